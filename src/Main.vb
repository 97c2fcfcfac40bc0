' Holds the state of the main window form: server status flags, player counts and lists, restart,
' auto-update and broadcast schedules, telnet and RCON connection objects, chart datasets and the
' designer-declared controls. Field initialisers run when the form is constructed, after the base
' Form constructor and before InitializeComponent, so every list, dataset and client object
' created here already exists when the constructor builds the controls.
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Public serverD As New DummyQuery
    Public bolChangeProfile As Boolean = False
    Public iniParserGenericMode As Boolean = False

    Private _FormWindowSettings As New PersistForm(Me)  'Saves forms windows settings (size and location)
    Private bolFormIsLoaded As Boolean = False          'A flag to see if the form is currently loading or not. Helps reduce code execution while the form is loading.
    Public checkCount As Integer = 0
    Private strIPAddressInternal As String = ""
    Private strIPAddressExternal As String = ""
    Private splithost() As String
    Private intPlayersOnline As Integer = 0
    Private intMaxPlayers As Integer = 0
    Private freezeCount As Integer = 0

    Public bolServerIsUp As Boolean = False
    Public intDelayBeforeRestart As Integer = -1
    ''' <summary>
    ''' Declared without As, so the field is typed Object and holds a boxed False; the compiler will
    ''' not reject a non-Boolean value assigned to it.
    ''' </summary>
    Public bolDelayBeforeRestartInProgress = False
    Public bolWaitForProgramToFinishBeforeRestart As Boolean = False
    Public bolBakcupResponse As Boolean = False
    ''' <summary>
    ''' Both player lists are created at construction, so they start empty rather than Nothing.
    ''' </summary>
    Public strPlayerList As List(Of String) = New List(Of String)
    Public strPlayerScoreList As List(Of String) = New List(Of String)
    Public intAutoUpdateNextCheck As Integer = 30
    ''' <summary>
    ''' Until assigned, a Date field holds Date.MinValue, the earliest possible date, so any
    ''' comparison with Now finds it already passed.
    ''' </summary>
    Public dteAutoUpdate As Date
    Public bolAutoUpdateDelayInProgress As Boolean = False
    Public intRestartEvery As Integer = 12
    Public dteNextRestart As Date
    Private bolRemoteTriggered As Boolean = False
    Public playerListOnlinePrevious As Integer = 0
    Public playerListOnlinePreviousString As String = ""
    Public strWANIPPrevious As String = ""
    Public strLANIPPrevious As String = ""

    Private strStartupArguments As String()


    ' --------------------------PERFORMANCE STATISTICS start------------------------------
    Dim chartData As New DataSet
    Dim chartDataPerformance As New DataSet
    Dim chartDataNIC As New DataSet
    ' --------------------------PERFORMANCE STATISTICS ending------------------------------

    ' --------------------------TELNET PARSER start---------------------------------------
    Private strTelnetCommands As List(Of String)
    ''' <summary>
    ''' strTelnetCommands above has no initialiser, so it is Nothing until assigned, while this
    ''' command index starts at 0.
    ''' </summary>
    Private intCurrentCommand As Integer = 0

    Public intTelnetBroadcastEvery As Integer = 10
    Public dteNexTelnetBroadcast As Date

    ''' <summary>
    ''' Created unconnected at construction; a TcpClient that has been closed cannot connect again,
    ''' so another connection needs a new instance.
    ''' </summary>
    Private TelnetClient As New System.Net.Sockets.TcpClient
    Private TelnetStopCheck As Boolean = False

    ''' <summary>
    ''' ASCIIEncoding decodes any byte above 127 as "?", so non-ASCII text from the stream is lost.
    ''' </summary>
    Private encoding As New System.Text.ASCIIEncoding
    ''' <summary>
    ''' Stays Nothing until a stream is assigned.
    ''' </summary>
    Private netstream As System.Net.Sockets.NetworkStream

    Private prompt As String = ""

    Private TelnetAutoComplete As New AutoCompleteStringCollection
    Private RconClient As New RCON
    ' --------------------------TELNET PARSER ending------------------------------------

    Public Sub New()
        InitializeComponent()
    End Sub

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses attach to whatever control object is assigned
    ''' to these fields.
    ''' </summary>
    Friend WithEvents mnuQuickTasksRunNoCMD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents butINIFileParser As System.Windows.Forms.Button
    Friend WithEvents mnuQuickTasksServerSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQuickTasksINIParser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuQuickTasksViewLog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQuickTasksProgramSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pnlSplitter1 As _Game_Server_Manager.SplitContainerEx
    Friend WithEvents pnlSplitter2 As _Game_Server_Manager.SplitContainerEx
    Friend WithEvents mnuQuickTasksChangeProfile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQuickTasksRunMaintenance As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents barRAM As JProgressBar
    Friend WithEvents barCPU As JProgressBar
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents barPlayers As JProgressBar
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents barNICUL As JProgressBar
    Friend WithEvents barNICDL As JProgressBar
End Class
