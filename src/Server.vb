''' <summary>
''' Holds one server's settings as public fields with no checks. _local decides whether closing the
''' window kills a local process or sends a remote console command.
''' </summary>
Public Class Server
    Public _local As Boolean = False

    Public _Status As String
    Public _Name As String
    Public _FilePath As String
    Public _OtherParams As String = ""

    Public _SaveLogs As Boolean 'Save Logs
    Public _LogDir As String 'Directory for logs
    Public _LogMaxIfEnabled As Boolean = False
    Public _LogMax As Integer = 30
    ''' <summary>
    ''' Besides the numbered tokens below, the default name also uses {servername}, {date} and
    ''' {time}.
    ''' </summary>
    Public _LogFileName As String = "{servername}_{2}_{4}_{date}{time}.txt"
    'Possible commands:
    '{0} is year
    '{1} is month
    '{2} is day
    '{3} is hour
    '{4} is minute
    '{5} is second

    Public _ConsoleIP As String
    Public _ConsolePort As Integer
    Public _ConsolePassword As String
    Public _ConsoleType As Integer 'None, ARK, Minecraft, site quake3 as example

    Public _MinecraftForgeVanillaAPI As String 'String to call from api to run commands to minecraft server

    Public _SavesDir As String 'Saves directory

    Public _Enabled As Boolean = True 'Start on run

    Public _Query_QueryType As Integer = 0 'none, minecraft, Half-Life/Source Engine Servers
    Public _Query_CheckServerViaQuery As Boolean = True
    ''' <summary>
    ''' The default of 30 matches the CheckStatusInterval setting default.
    ''' </summary>
    Public _Query_CheckStatusInterval As Integer = 30
    ''' <summary>
    ''' Same template as the OutputString setting default. %Name%, %Status%, %Players% and
    ''' %MaxPlayers% are the placeholders, so change both together.
    ''' </summary>
    Public _Query_OutputString As String = "<p class=""head2"">%Name% Server</p>
<p><strong>Status:</strong>%Status%<br>
<strong>Players Online: </strong>%Players% / %MaxPlayers%</strong></p>"
    Public _Query_OutputFile As String = ""
    Public _Query_OutputStatus As Boolean = False
    Public _Query_CPU As Double = 0
    Public _Query_NIC As Double = 0

    Public _Query_Server As String 'Query or NIC to monitor
    Public _Query_IP As String 'Query IP of server if custom is checked
    Public _Query_Player As Integer 'Players on server
    Public _Query_PlayerMax As Integer 'Max player capacity of server

    Public _Query_CheckEXEOnTimer As Boolean = False 'By default dont check exe file
    Public _Query_CheckEXE As String

    Public _Query_SaveCharts As Boolean = False
    Public _Query_CPUFilename As String
    Public _Query_PlayerFilename As String
    Public _Query_NICFilename As String

    ''' <summary>
    ''' 120 matches the Splitter1 and Splitter2 setting defaults.
    ''' </summary>
    Public _Query_SplitterDistance1 As Integer = 120 'Default settings
    Public _Query_SplitterDistance2 As Integer = 120 'Default settings

    Public _Timer_CheckExeInterval As Integer = 1 'Grace Period to check exe when server starts

    'Telnet
    Public _Telnet_User As String 'Telnet Username
    Public _Telnet_Pass As String 'Telnet Password
    Public _Telnet_ConnAuto As Boolean = False 'Auto Connect telent on Server Manager Launch
    ''' <summary>
    ''' 50000 matches the TelnetClear setting default.
    ''' </summary>
    Public _Telnet_RAM_Clear As Integer = 50000 'Character size to start clearing ram
    Public _Telnet_10Mins As String 'Message for ten minutes
    Public _Telnet_10MinsTime As String 'Internal to store time
    Public _Telnet_10MinsUsed As Boolean = False '10 mins not used yet
    Public _Telnet_5Mins As String 'Message for five minutes
    Public _Telnet_5MinsTime As String 'Internal to store time
    Public _Telnet_5MinsUsed As Boolean = False '5 mins not used yet
    Public _Telnet_1Min As String 'Message for 1 minute
    Public _Telnet_1MinTime As String 'Internal to store time
    Public _Telnet_1MinUsed As Boolean = False '1 minuite not used yet
    Public _Telnet_ShutdownToggle As Boolean = False 'per server shutdown toggle
    Public _Telnet_ShutdownCMD As String 'per server shutdown command


    ''' <summary>
    ''' Only _local is set here. Every other field keeps its declared default, and strings without
    ''' one stay Nothing until they are filled in.
    ''' </summary>
    Public Sub New(serverLocal As Boolean)
        'Constructor for server
        'Determine if server is local or external
        If serverLocal = True Then
            _local = True
        Else
            _local = False
        End If

    End Sub

End Class
