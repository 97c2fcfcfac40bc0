Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "17.11.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property CallUpgrade() As Boolean
            Get
                Return CType(Me("CallUpgrade"),Boolean)
            End Get
            Set (value As Boolean)
                Me("CallUpgrade") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")>  _
        Public Property Main_Left() As Integer
            Get
                Return CType(Me("Main_Left"),Integer)
            End Get
            Set (value As Integer)
                Me("Main_Left") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")>  _
        Public Property Main_Top() As Integer
            Get
                Return CType(Me("Main_Top"),Integer)
            End Get
            Set (value As Integer)
                Me("Main_Top") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")>  _
        Public Property Main_Height() As Integer
            Get
                Return CType(Me("Main_Height"),Integer)
            End Get
            Set (value As Integer)
                Me("Main_Height") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")>  _
        Public Property Main_Width() As Integer
            Get
                Return CType(Me("Main_Width"),Integer)
            End Get
            Set (value As Integer)
                Me("Main_Width") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property Main_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("Main_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set (value As Global.System.Windows.Forms.FormWindowState)
                Me("Main_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("6")>  _
        Public Property RestartHours() As Integer
            Get
                Return CType(Me("RestartHours"),Integer)
            End Get
            Set (value As Integer)
                Me("RestartHours") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property RestartMinutes() As Integer
            Get
                Return CType(Me("RestartMinutes"),Integer)
            End Get
            Set (value As Integer)
                Me("RestartMinutes") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AutoRestart() As Boolean
            Get
                Return CType(Me("AutoRestart"),Boolean)
            End Get
            Set (value As Boolean)
                Me("AutoRestart") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ProgramLocation() As String
            Get
                Return CType(Me("ProgramLocation"),String)
            End Get
            Set (value As String)
                Me("ProgramLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RestartIfNotRunning() As Boolean
            Get
                Return CType(Me("RestartIfNotRunning"),Boolean)
            End Get
            Set (value As Boolean)
                Me("RestartIfNotRunning") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CheckStatus() As Boolean
            Get
                Return CType(Me("CheckStatus"),Boolean)
            End Get
            Set (value As Boolean)
                Me("CheckStatus") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("30")>  _
        Public Property CheckStatusInterval() As Integer
            Get
                Return CType(Me("CheckStatusInterval"),Integer)
            End Get
            Set (value As Integer)
                Me("CheckStatusInterval") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property OutputFile() As String
            Get
                Return CType(Me("OutputFile"),String)
            End Get
            Set (value As String)
                Me("OutputFile") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OutputStatus() As Boolean
            Get
                Return CType(Me("OutputStatus"),Boolean)
            End Get
            Set (value As Boolean)
                Me("OutputStatus") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<p class=""head2"">%Name% Server</p>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<p><strong>Status:</s"& _ 
            "trong>%Status%<br>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<strong>Players "& _ 
            "Online: </strong>%Players% / %MaxPlayers%</strong></p>")>  _
        Public Property OutputString() As String
            Get
                Return CType(Me("OutputString"),String)
            End Get
            Set (value As String)
                Me("OutputString") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ProgramParameters() As String
            Get
                Return CType(Me("ProgramParameters"),String)
            End Get
            Set (value As String)
                Me("ProgramParameters") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property QueryIP() As String
            Get
                Return CType(Me("QueryIP"),String)
            End Get
            Set (value As String)
                Me("QueryIP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("20")>  _
        Public Property GracePeriod() As Integer
            Get
                Return CType(Me("GracePeriod"),Integer)
            End Get
            Set (value As Integer)
                Me("GracePeriod") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PuttyLocation() As String
            Get
                Return CType(Me("PuttyLocation"),String)
            End Get
            Set (value As String)
                Me("PuttyLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ServerSettingsFile() As String
            Get
                Return CType(Me("ServerSettingsFile"),String)
            End Get
            Set (value As String)
                Me("ServerSettingsFile") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("8080")>  _
        Public Property WebAdminPanelPort() As Integer
            Get
                Return CType(Me("WebAdminPanelPort"),Integer)
            End Get
            Set (value As Integer)
                Me("WebAdminPanelPort") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("8081")>  _
        Public Property TelnetPort() As Integer
            Get
                Return CType(Me("TelnetPort"),Integer)
            End Get
            Set (value As Integer)
                Me("TelnetPort") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DetectViaQuery() As Boolean
            Get
                Return CType(Me("DetectViaQuery"),Boolean)
            End Get
            Set (value As Boolean)
                Me("DetectViaQuery") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property DelayBeforeRestart() As Integer
            Get
                Return CType(Me("DelayBeforeRestart"),Integer)
            End Get
            Set (value As Integer)
                Me("DelayBeforeRestart") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TimedBackup() As Boolean
            Get
                Return CType(Me("TimedBackup"),Boolean)
            End Get
            Set (value As Boolean)
                Me("TimedBackup") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property BackupHours() As Integer
            Get
                Return CType(Me("BackupHours"),Integer)
            End Get
            Set (value As Integer)
                Me("BackupHours") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("50")>  _
        Public Property BackupMinutes() As Integer
            Get
                Return CType(Me("BackupMinutes"),Integer)
            End Get
            Set (value As Integer)
                Me("BackupMinutes") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BackupFolder() As String
            Get
                Return CType(Me("BackupFolder"),String)
            End Get
            Set (value As String)
                Me("BackupFolder") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BackupDestination() As String
            Get
                Return CType(Me("BackupDestination"),String)
            End Get
            Set (value As String)
                Me("BackupDestination") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RunBeforeStart() As Boolean
            Get
                Return CType(Me("RunBeforeStart"),Boolean)
            End Get
            Set (value As Boolean)
                Me("RunBeforeStart") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property RunBeforeStartProgram() As String
            Get
                Return CType(Me("RunBeforeStartProgram"),String)
            End Get
            Set (value As String)
                Me("RunBeforeStartProgram") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property RunBeforeStartCommand() As String
            Get
                Return CType(Me("RunBeforeStartCommand"),String)
            End Get
            Set (value As String)
                Me("RunBeforeStartCommand") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("8640")>  _
        Public Property MaxPlayersGraphItems() As String
            Get
                Return CType(Me("MaxPlayersGraphItems"),String)
            End Get
            Set (value As String)
                Me("MaxPlayersGraphItems") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property QueryType() As Integer
            Get
                Return CType(Me("QueryType"),Integer)
            End Get
            Set (value As Integer)
                Me("QueryType") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("120")>  _
        Public Property Splitter1() As Integer
            Get
                Return CType(Me("Splitter1"),Integer)
            End Get
            Set (value As Integer)
                Me("Splitter1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Profile() As String
            Get
                Return CType(Me("Profile"),String)
            End Get
            Set (value As String)
                Me("Profile") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("120")>  _
        Public Property Splitter2() As Integer
            Get
                Return CType(Me("Splitter2"),Integer)
            End Get
            Set (value As Integer)
                Me("Splitter2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property NIC() As Integer
            Get
                Return CType(Me("NIC"),Integer)
            End Get
            Set (value As Integer)
                Me("NIC") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property QueryServer() As Boolean
            Get
                Return CType(Me("QueryServer"),Boolean)
            End Get
            Set (value As Boolean)
                Me("QueryServer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CheckEXEEnabled() As Boolean
            Get
                Return CType(Me("CheckEXEEnabled"),Boolean)
            End Get
            Set (value As Boolean)
                Me("CheckEXEEnabled") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CheckEXE() As String
            Get
                Return CType(Me("CheckEXE"),String)
            End Get
            Set (value As String)
                Me("CheckEXE") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SaveChartPics() As Boolean
            Get
                Return CType(Me("SaveChartPics"),Boolean)
            End Get
            Set (value As Boolean)
                Me("SaveChartPics") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PlayerChartFilename() As String
            Get
                Return CType(Me("PlayerChartFilename"),String)
            End Get
            Set (value As String)
                Me("PlayerChartFilename") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CPUChartFilename() As String
            Get
                Return CType(Me("CPUChartFilename"),String)
            End Get
            Set (value As String)
                Me("CPUChartFilename") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NICChartFilename() As String
            Get
                Return CType(Me("NICChartFilename"),String)
            End Get
            Set (value As String)
                Me("NICChartFilename") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TelnetUsername() As String
            Get
                Return CType(Me("TelnetUsername"),String)
            End Get
            Set (value As String)
                Me("TelnetUsername") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TelnetPassword() As String
            Get
                Return CType(Me("TelnetPassword"),String)
            End Get
            Set (value As String)
                Me("TelnetPassword") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TelnetAutoConnect() As Boolean
            Get
                Return CType(Me("TelnetAutoConnect"),Boolean)
            End Get
            Set (value As Boolean)
                Me("TelnetAutoConnect") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("50000")>  _
        Public Property TelnetClear() As Integer
            Get
                Return CType(Me("TelnetClear"),Integer)
            End Get
            Set (value As Integer)
                Me("TelnetClear") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Telnet10Mins() As String
            Get
                Return CType(Me("Telnet10Mins"),String)
            End Get
            Set (value As String)
                Me("Telnet10Mins") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Telnet5Mins() As String
            Get
                Return CType(Me("Telnet5Mins"),String)
            End Get
            Set (value As String)
                Me("Telnet5Mins") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Telnet1Min() As String
            Get
                Return CType(Me("Telnet1Min"),String)
            End Get
            Set (value As String)
                Me("Telnet1Min") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TelnetShutdown() As Boolean
            Get
                Return CType(Me("TelnetShutdown"),Boolean)
            End Get
            Set (value As Boolean)
                Me("TelnetShutdown") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TelnetShutdownCMD() As String
            Get
                Return CType(Me("TelnetShutdownCMD"),String)
            End Get
            Set (value As String)
                Me("TelnetShutdownCMD") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TelnetCommands() As Boolean
            Get
                Return CType(Me("TelnetCommands"),Boolean)
            End Get
            Set (value As Boolean)
                Me("TelnetCommands") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TelnetCMDRestart() As String
            Get
                Return CType(Me("TelnetCMDRestart"),String)
            End Get
            Set (value As String)
                Me("TelnetCMDRestart") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TelnetCMDMaintenance() As String
            Get
                Return CType(Me("TelnetCMDMaintenance"),String)
            End Get
            Set (value As String)
                Me("TelnetCMDMaintenance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TelnetCMDCL1() As String
            Get
                Return CType(Me("TelnetCMDCL1"),String)
            End Get
            Set (value As String)
                Me("TelnetCMDCL1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TelnetCMDCL2() As String
            Get
                Return CType(Me("TelnetCMDCL2"),String)
            End Get
            Set (value As String)
                Me("TelnetCMDCL2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TelnetCMDBackup() As String
            Get
                Return CType(Me("TelnetCMDBackup"),String)
            End Get
            Set (value As String)
                Me("TelnetCMDBackup") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TelnetCMDCL1CMD() As String
            Get
                Return CType(Me("TelnetCMDCL1CMD"),String)
            End Get
            Set (value As String)
                Me("TelnetCMDCL1CMD") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TelnetCMDCL2CMD() As String
            Get
                Return CType(Me("TelnetCMDCL2CMD"),String)
            End Get
            Set (value As String)
                Me("TelnetCMDCL2CMD") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AutoUpdateCheck() As Boolean
            Get
                Return CType(Me("AutoUpdateCheck"),Boolean)
            End Get
            Set (value As Boolean)
                Me("AutoUpdateCheck") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("30")>  _
        Public Property AutoUpdateInterval() As Integer
            Get
                Return CType(Me("AutoUpdateInterval"),Integer)
            End Get
            Set (value As Integer)
                Me("AutoUpdateInterval") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property AutoUpdateAppID() As String
            Get
                Return CType(Me("AutoUpdateAppID"),String)
            End Get
            Set (value As String)
                Me("AutoUpdateAppID") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("public")>  _
        Public Property AutoUpdateBranch() As String
            Get
                Return CType(Me("AutoUpdateBranch"),String)
            End Get
            Set (value As String)
                Me("AutoUpdateBranch") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property AutoUpdateDelay() As Integer
            Get
                Return CType(Me("AutoUpdateDelay"),Integer)
            End Get
            Set (value As Integer)
                Me("AutoUpdateDelay") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property AutoUpdateTelnetCommand() As String
            Get
                Return CType(Me("AutoUpdateTelnetCommand"),String)
            End Get
            Set (value As String)
                Me("AutoUpdateTelnetCommand") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property TelnetProtocol() As Integer
            Get
                Return CType(Me("TelnetProtocol"),Integer)
            End Get
            Set (value As Integer)
                Me("TelnetProtocol") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property AutoUpdateUserName() As String
            Get
                Return CType(Me("AutoUpdateUserName"),String)
            End Get
            Set (value As String)
                Me("AutoUpdateUserName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property AutoUpdatePassword() As String
            Get
                Return CType(Me("AutoUpdatePassword"),String)
            End Get
            Set (value As String)
                Me("AutoUpdatePassword") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("12")>  _
        Public Property RestartEveryHours() As Integer
            Get
                Return CType(Me("RestartEveryHours"),Integer)
            End Get
            Set (value As Integer)
                Me("RestartEveryHours") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RestartEvery() As Boolean
            Get
                Return CType(Me("RestartEvery"),Boolean)
            End Get
            Set (value As Boolean)
                Me("RestartEvery") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TelnetBroadcastCommands() As String
            Get
                Return CType(Me("TelnetBroadcastCommands"),String)
            End Get
            Set (value As String)
                Me("TelnetBroadcastCommands") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property TelnetBroadcastEveryMins() As String
            Get
                Return CType(Me("TelnetBroadcastEveryMins"),String)
            End Get
            Set (value As String)
                Me("TelnetBroadcastEveryMins") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TelnetBroadcastEnabled() As Boolean
            Get
                Return CType(Me("TelnetBroadcastEnabled"),Boolean)
            End Get
            Set (value As Boolean)
                Me("TelnetBroadcastEnabled") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ShutdownSendKeysBol() As Boolean
            Get
                Return CType(Me("ShutdownSendKeysBol"),Boolean)
            End Get
            Set (value As Boolean)
                Me("ShutdownSendKeysBol") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ShutdownSendKeysCommands() As String
            Get
                Return CType(Me("ShutdownSendKeysCommands"),String)
            End Get
            Set (value As String)
                Me("ShutdownSendKeysCommands") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ShutdownSendKeysExe() As Boolean
            Get
                Return CType(Me("ShutdownSendKeysExe"),Boolean)
            End Get
            Set (value As Boolean)
                Me("ShutdownSendKeysExe") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property ServerShutdownViaCommandWait() As Integer
            Get
                Return CType(Me("ServerShutdownViaCommandWait"),Integer)
            End Get
            Set (value As Integer)
                Me("ServerShutdownViaCommandWait") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TelnetSendCommandOverride() As Boolean
            Get
                Return CType(Me("TelnetSendCommandOverride"),Boolean)
            End Get
            Set (value As Boolean)
                Me("TelnetSendCommandOverride") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BackupFolder2() As String
            Get
                Return CType(Me("BackupFolder2"),String)
            End Get
            Set (value As String)
                Me("BackupFolder2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BackupFolder3() As String
            Get
                Return CType(Me("BackupFolder3"),String)
            End Get
            Set (value As String)
                Me("BackupFolder3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BackupFolder4() As String
            Get
                Return CType(Me("BackupFolder4"),String)
            End Get
            Set (value As String)
                Me("BackupFolder4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BackupFolder5() As String
            Get
                Return CType(Me("BackupFolder5"),String)
            End Get
            Set (value As String)
                Me("BackupFolder5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DiscordNotify() As Boolean
            Get
                Return CType(Me("DiscordNotify"),Boolean)
            End Get
            Set (value As Boolean)
                Me("DiscordNotify") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DiscordWebhookURL() As String
            Get
                Return CType(Me("DiscordWebhookURL"),String)
            End Get
            Set (value As String)
                Me("DiscordWebhookURL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DiscordNotifyPlayers() As Boolean
            Get
                Return CType(Me("DiscordNotifyPlayers"),Boolean)
            End Get
            Set (value As Boolean)
                Me("DiscordNotifyPlayers") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DiscordNotifyRestartCommands() As Boolean
            Get
                Return CType(Me("DiscordNotifyRestartCommands"),Boolean)
            End Get
            Set (value As Boolean)
                Me("DiscordNotifyRestartCommands") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DiscordNotifyAutoUpdateCommands() As Boolean
            Get
                Return CType(Me("DiscordNotifyAutoUpdateCommands"),Boolean)
            End Get
            Set (value As Boolean)
                Me("DiscordNotifyAutoUpdateCommands") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DiscordSendLogs() As Boolean
            Get
                Return CType(Me("DiscordSendLogs"),Boolean)
            End Get
            Set (value As Boolean)
                Me("DiscordSendLogs") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SetWindowPosSize() As Boolean
            Get
                Return CType(Me("SetWindowPosSize"),Boolean)
            End Get
            Set (value As Boolean)
                Me("SetWindowPosSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property SetWindowLeft() As Integer
            Get
                Return CType(Me("SetWindowLeft"),Integer)
            End Get
            Set (value As Integer)
                Me("SetWindowLeft") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property SetWindowTop() As Integer
            Get
                Return CType(Me("SetWindowTop"),Integer)
            End Get
            Set (value As Integer)
                Me("SetWindowTop") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property SetWindowWidth() As Integer
            Get
                Return CType(Me("SetWindowWidth"),Integer)
            End Get
            Set (value As Integer)
                Me("SetWindowWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property SetWindowHeight() As Integer
            Get
                Return CType(Me("SetWindowHeight"),Integer)
            End Get
            Set (value As Integer)
                Me("SetWindowHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SetWindowTitle() As String
            Get
                Return CType(Me("SetWindowTitle"),String)
            End Get
            Set (value As String)
                Me("SetWindowTitle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SetWindowMatchTitle() As Boolean
            Get
                Return CType(Me("SetWindowMatchTitle"),Boolean)
            End Get
            Set (value As Boolean)
                Me("SetWindowMatchTitle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property StartServerOnRun() As Boolean
            Get
                Return CType(Me("StartServerOnRun"),Boolean)
            End Get
            Set (value As Boolean)
                Me("StartServerOnRun") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property StatBarHistory() As Integer
            Get
                Return CType(Me("StatBarHistory"),Integer)
            End Get
            Set (value As Integer)
                Me("StatBarHistory") = value
            End Set
        End Property
    End Class
End Namespace
