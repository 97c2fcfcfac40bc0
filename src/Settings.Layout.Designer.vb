Partial Class Settings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.butOK = New System.Windows.Forms.Button()
        Me.butClose = New System.Windows.Forms.Button()
        Me.dlgBrowse = New System.Windows.Forms.OpenFileDialog()
        Me.dlgSaveFile = New System.Windows.Forms.SaveFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkDetectViaQuery = New System.Windows.Forms.CheckBox()
        Me.chkTelnetCommands = New System.Windows.Forms.CheckBox()
        Me.dlgFolder = New System.Windows.Forms.FolderBrowserDialog()
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtQueryIP = New System.Windows.Forms.TextBox()
        Me.ToolTip3 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtConfigFile = New System.Windows.Forms.TextBox()
        Me.butConfigBrowse = New System.Windows.Forms.Button()
        Me.chkCheckEXEEnabled = New System.Windows.Forms.CheckBox()
        Me.butBrowseCheckEXE = New System.Windows.Forms.Button()
        Me.chkQueryServer = New System.Windows.Forms.CheckBox()
        Me.chkSaveGraphs = New System.Windows.Forms.CheckBox()
        Me.chkRunBeforeStart = New System.Windows.Forms.CheckBox()
        Me.numWebAdminPanelPort = New System.Windows.Forms.NumericUpDown()
        Me.bgwVersionCheck = New System.ComponentModel.BackgroundWorker()
        Me.tabMain = New _Game_Server_Manager.DotNetBarTabcontrol()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.chkStartWhenGSMRuns = New System.Windows.Forms.CheckBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cboQueryType = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtExeLocation = New System.Windows.Forms.TextBox()
        Me.butBrowse = New System.Windows.Forms.Button()
        Me.txtParameters = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtCheckEXE = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.chkRestartIfNotRunning = New System.Windows.Forms.CheckBox()
        Me.chkCheckStatus = New System.Windows.Forms.CheckBox()
        Me.numCheckFrequency = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkWriteToFile = New System.Windows.Forms.CheckBox()
        Me.txtOutputFile = New System.Windows.Forms.TextBox()
        Me.butEditOutput = New System.Windows.Forms.Button()
        Me.butBrowseTextFile = New System.Windows.Forms.Button()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.numShutdownCommandWait = New System.Windows.Forms.NumericUpDown()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.numGracePeriod = New System.Windows.Forms.NumericUpDown()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.txtShutdownSendKeys = New System.Windows.Forms.TextBox()
        Me.chkShutdownSendKeys = New System.Windows.Forms.CheckBox()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.lblOverrideWarning = New System.Windows.Forms.Label()
        Me.cboTelnetProtocol = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtTelnetShutdownCMD = New System.Windows.Forms.TextBox()
        Me.chkTelnetShutdown = New System.Windows.Forms.CheckBox()
        Me.numTelnetClear = New System.Windows.Forms.NumericUpDown()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtTelnetPassword = New System.Windows.Forms.TextBox()
        Me.txtTelnetUsername = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.chkTelnetAutoConnect = New System.Windows.Forms.CheckBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.numTelnetPort = New System.Windows.Forms.NumericUpDown()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtTelnetCMDCL2CMD = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtTelnetCMDCL1CMD = New System.Windows.Forms.TextBox()
        Me.txtTelnetCMDBackup = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtTelnetCMDCL2 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txtTelnetCMDCL1 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtTelnetCMDMaintenance = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtTelnetCMDRestart = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.chkShutdownSendKeysExe = New System.Windows.Forms.CheckBox()
        Me.chkTelnetCommandsOverride = New System.Windows.Forms.CheckBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.txtTelnetBroadcastCommands = New System.Windows.Forms.TextBox()
        Me.numTelnetBroadcastEveryMins = New System.Windows.Forms.NumericUpDown()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.chkTelnetBroadcastEnabled = New System.Windows.Forms.CheckBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtTelnet1Min = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtTelnet5Mins = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtTelnet10Mins = New System.Windows.Forms.TextBox()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.chkDiscordSendLogs = New System.Windows.Forms.CheckBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.chkDiscordNotifyAutoUpdateCommands = New System.Windows.Forms.CheckBox()
        Me.chkDiscordNotifyRestartCommands = New System.Windows.Forms.CheckBox()
        Me.chkDiscordNotifyPlayers = New System.Windows.Forms.CheckBox()
        Me.chkDiscordNotify = New System.Windows.Forms.CheckBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.txtDiscordWebhookURL = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cboNIC = New System.Windows.Forms.ComboBox()
        Me.cmdClearGraphs = New System.Windows.Forms.Button()
        Me.chkLogarithmic = New System.Windows.Forms.CheckBox()
        Me.lblGraphTime = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.numGraphMaxItems = New System.Windows.Forms.NumericUpDown()
        Me.butBrowseSaveNIC = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtChartSaveNIC = New System.Windows.Forms.TextBox()
        Me.butBrowseSaveCPU = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtChartSaveCPU = New System.Windows.Forms.TextBox()
        Me.butBrowseSavePlayers = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtChartSavePlayers = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.numRestartEveryHours = New System.Windows.Forms.NumericUpDown()
        Me.chkRestartEvery = New System.Windows.Forms.CheckBox()
        Me.butGenerateSteamCMD = New System.Windows.Forms.Button()
        Me.lblNextRestart = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtRunBeforeStartProgram = New System.Windows.Forms.TextBox()
        Me.butRunBeforeStartBrowse = New System.Windows.Forms.Button()
        Me.txtRunBeforeStartCommand = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.numDelayBeforeRestart = New System.Windows.Forms.NumericUpDown()
        Me.chkAutoRestart = New System.Windows.Forms.CheckBox()
        Me.numMinute = New System.Windows.Forms.NumericUpDown()
        Me.numHour = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.txtAutoUpdatePassword = New System.Windows.Forms.TextBox()
        Me.txtAutoUpdateUserName = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.txtAutoUpdateTelnetCommand = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.numAutoUpdateDelay = New System.Windows.Forms.NumericUpDown()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtAutoUpdateAppID = New System.Windows.Forms.TextBox()
        Me.txtAutoUpdateBranch = New System.Windows.Forms.TextBox()
        Me.numAutoUpdateInterval = New System.Windows.Forms.NumericUpDown()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.chkAutoUpdateCheck = New System.Windows.Forms.CheckBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.butClear5 = New System.Windows.Forms.Button()
        Me.butClear4 = New System.Windows.Forms.Button()
        Me.butClear3 = New System.Windows.Forms.Button()
        Me.butClear2 = New System.Windows.Forms.Button()
        Me.butClear = New System.Windows.Forms.Button()
        Me.butBackupFolder5 = New System.Windows.Forms.Button()
        Me.butBackupFolder4 = New System.Windows.Forms.Button()
        Me.txtBackupFolder5 = New System.Windows.Forms.TextBox()
        Me.txtBackupFolder4 = New System.Windows.Forms.TextBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.txtBackupFolder3 = New System.Windows.Forms.TextBox()
        Me.butBackupFolder3 = New System.Windows.Forms.Button()
        Me.txtBackupFolder2 = New System.Windows.Forms.TextBox()
        Me.butBackupFolder2 = New System.Windows.Forms.Button()
        Me.lblNextBackup = New System.Windows.Forms.Label()
        Me.chkBackup = New System.Windows.Forms.CheckBox()
        Me.numBackupMinutes = New System.Windows.Forms.NumericUpDown()
        Me.numBackupHours = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtBackupDestination = New System.Windows.Forms.TextBox()
        Me.butBackupDestination = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtBackupFolder = New System.Windows.Forms.TextBox()
        Me.butBackupFolder = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.butSetWindowGetNow = New System.Windows.Forms.Button()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.numSetWindowHeight = New System.Windows.Forms.NumericUpDown()
        Me.numSetWindowWidth = New System.Windows.Forms.NumericUpDown()
        Me.numSetWindowTop = New System.Windows.Forms.NumericUpDown()
        Me.numSetWindowLeft = New System.Windows.Forms.NumericUpDown()
        Me.txtSetWindowTitle = New System.Windows.Forms.TextBox()
        Me.chkSetWindowMatchTitle = New System.Windows.Forms.CheckBox()
        Me.chkWindowSetPosSize = New System.Windows.Forms.CheckBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtPutty = New System.Windows.Forms.TextBox()
        Me.butPuttyBrowse = New System.Windows.Forms.Button()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.butSaveSettingsToProfile = New System.Windows.Forms.Button()
        Me.txtProfileName = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtProfile = New System.Windows.Forms.TextBox()
        Me.txtBrowseProfile = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.lblUpdate02 = New System.Windows.Forms.LinkLabel()
        Me.lblUpdate01 = New System.Windows.Forms.Label()
        Me.LinkLabel9 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        CType(Me.numWebAdminPanelPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMain.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.numCheckFrequency, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage13.SuspendLayout()
        CType(Me.numShutdownCommandWait, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numGracePeriod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage10.SuspendLayout()
        CType(Me.numTelnetClear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTelnetPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        CType(Me.numTelnetBroadcastEveryMins, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage12.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        CType(Me.numGraphMaxItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.numRestartEveryHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDelayBeforeRestart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMinute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHour, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage11.SuspendLayout()
        CType(Me.numAutoUpdateDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAutoUpdateInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.numBackupMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBackupHours, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.numSetWindowHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSetWindowWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSetWindowTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSetWindowLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'butOK
        '
        Me.butOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butOK.Location = New System.Drawing.Point(412, 465)
        Me.butOK.Margin = New System.Windows.Forms.Padding(4)
        Me.butOK.Name = "butOK"
        Me.butOK.Size = New System.Drawing.Size(147, 47)
        Me.butOK.TabIndex = 73
        Me.butOK.Text = "Save && Close"
        Me.butOK.UseVisualStyleBackColor = True
        '
        'butClose
        '
        Me.butClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butClose.Location = New System.Drawing.Point(576, 465)
        Me.butClose.Margin = New System.Windows.Forms.Padding(4)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(147, 47)
        Me.butClose.TabIndex = 74
        Me.butClose.Text = "Close"
        Me.butClose.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Warning
        Me.ToolTip1.ToolTipTitle = "Warning"
        '
        'chkDetectViaQuery
        '
        Me.chkDetectViaQuery.AutoSize = True
        Me.chkDetectViaQuery.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDetectViaQuery.Location = New System.Drawing.Point(37, 213)
        Me.chkDetectViaQuery.Margin = New System.Windows.Forms.Padding(4)
        Me.chkDetectViaQuery.Name = "chkDetectViaQuery"
        Me.chkDetectViaQuery.Size = New System.Drawing.Size(149, 21)
        Me.chkDetectViaQuery.TabIndex = 83
        Me.chkDetectViaQuery.Text = "Detect via query"
        Me.ToolTip1.SetToolTip(Me.chkDetectViaQuery, resources.GetString("chkDetectViaQuery.ToolTip"))
        Me.chkDetectViaQuery.UseVisualStyleBackColor = True
        '
        'chkTelnetCommands
        '
        Me.chkTelnetCommands.AutoSize = True
        Me.chkTelnetCommands.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTelnetCommands.Location = New System.Drawing.Point(15, 91)
        Me.chkTelnetCommands.Margin = New System.Windows.Forms.Padding(4)
        Me.chkTelnetCommands.Name = "chkTelnetCommands"
        Me.chkTelnetCommands.Size = New System.Drawing.Size(168, 21)
        Me.chkTelnetCommands.TabIndex = 147
        Me.chkTelnetCommands.Text = "Enable this feature"
        Me.ToolTip1.SetToolTip(Me.chkTelnetCommands, "Ensure you make the commands unique enough so that the related actions are not tr" &
        "iggered by accident!")
        Me.chkTelnetCommands.UseVisualStyleBackColor = True
        '
        'ToolTip2
        '
        Me.ToolTip2.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip2.ToolTipTitle = "Port Guide"
        '
        'txtQueryIP
        '
        Me.txtQueryIP.Location = New System.Drawing.Point(15, 199)
        Me.txtQueryIP.Margin = New System.Windows.Forms.Padding(4)
        Me.txtQueryIP.Name = "txtQueryIP"
        Me.txtQueryIP.Size = New System.Drawing.Size(296, 22)
        Me.txtQueryIP.TabIndex = 77
        Me.ToolTip2.SetToolTip(Me.txtQueryIP, "7 Days to Die: 25001" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Avorion: 27020" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Empyrion: 30001" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Freelancer: 2302" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Grav: 27019" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Space Engineers: 27016")
        '
        'ToolTip3
        '
        Me.ToolTip3.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip3.ToolTipTitle = "Information"
        '
        'txtConfigFile
        '
        Me.txtConfigFile.Enabled = False
        Me.txtConfigFile.Location = New System.Drawing.Point(16, 303)
        Me.txtConfigFile.Margin = New System.Windows.Forms.Padding(4)
        Me.txtConfigFile.Name = "txtConfigFile"
        Me.txtConfigFile.Size = New System.Drawing.Size(781, 22)
        Me.txtConfigFile.TabIndex = 110
        Me.ToolTip3.SetToolTip(Me.txtConfigFile, "If the game has a server configuration file then you can select it here for easy " &
        "access under the ""Settings/Tools"" tab.")
        '
        'butConfigBrowse
        '
        Me.butConfigBrowse.Location = New System.Drawing.Point(807, 303)
        Me.butConfigBrowse.Margin = New System.Windows.Forms.Padding(4)
        Me.butConfigBrowse.Name = "butConfigBrowse"
        Me.butConfigBrowse.Size = New System.Drawing.Size(37, 25)
        Me.butConfigBrowse.TabIndex = 111
        Me.butConfigBrowse.Text = "..."
        Me.ToolTip3.SetToolTip(Me.butConfigBrowse, "If the game has a server configuration file then you can select it here for easy " &
        "access under the ""Settings/Tools"" tab.")
        Me.butConfigBrowse.UseVisualStyleBackColor = True
        '
        'chkCheckEXEEnabled
        '
        Me.chkCheckEXEEnabled.AutoSize = True
        Me.chkCheckEXEEnabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCheckEXEEnabled.Location = New System.Drawing.Point(15, 281)
        Me.chkCheckEXEEnabled.Margin = New System.Windows.Forms.Padding(4)
        Me.chkCheckEXEEnabled.Name = "chkCheckEXEEnabled"
        Me.chkCheckEXEEnabled.Size = New System.Drawing.Size(651, 21)
        Me.chkCheckEXEEnabled.TabIndex = 115
        Me.chkCheckEXEEnabled.Text = "Check the following program is running to determine server status (other executab" &
    "le):"
        Me.ToolTip3.SetToolTip(Me.chkCheckEXEEnabled, "This is useful if your 'Server Executable' is a batch file or script and you want " &
        "to check for the existance of another program. e.g. cmd.exe")
        Me.chkCheckEXEEnabled.UseVisualStyleBackColor = True
        '
        'butBrowseCheckEXE
        '
        Me.butBrowseCheckEXE.Location = New System.Drawing.Point(805, 347)
        Me.butBrowseCheckEXE.Margin = New System.Windows.Forms.Padding(4)
        Me.butBrowseCheckEXE.Name = "butBrowseCheckEXE"
        Me.butBrowseCheckEXE.Size = New System.Drawing.Size(37, 25)
        Me.butBrowseCheckEXE.TabIndex = 114
        Me.butBrowseCheckEXE.Text = "..."
        Me.ToolTip3.SetToolTip(Me.butBrowseCheckEXE, "This is useful if your 'Server Executable' is a batch file or script and you want " &
        "to check for the existance of another program. e.g. cmd.exe")
        Me.butBrowseCheckEXE.UseVisualStyleBackColor = True
        '
        'chkQueryServer
        '
        Me.chkQueryServer.AutoSize = True
        Me.chkQueryServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQueryServer.Location = New System.Drawing.Point(15, 185)
        Me.chkQueryServer.Margin = New System.Windows.Forms.Padding(4)
        Me.chkQueryServer.Name = "chkQueryServer"
        Me.chkQueryServer.Size = New System.Drawing.Size(125, 21)
        Me.chkQueryServer.TabIndex = 85
        Me.chkQueryServer.Text = "Query server"
        Me.ToolTip3.SetToolTip(Me.chkQueryServer, "Query the server for additional information such as player numbers and server name" &
        ".")
        Me.chkQueryServer.UseVisualStyleBackColor = True
        '
        'chkSaveGraphs
        '
        Me.chkSaveGraphs.AutoSize = True
        Me.chkSaveGraphs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSaveGraphs.Location = New System.Drawing.Point(15, 16)
        Me.chkSaveGraphs.Margin = New System.Windows.Forms.Padding(4)
        Me.chkSaveGraphs.Name = "chkSaveGraphs"
        Me.chkSaveGraphs.Size = New System.Drawing.Size(313, 21)
        Me.chkSaveGraphs.TabIndex = 120
        Me.chkSaveGraphs.Text = "Save graphs to image with every check"
        Me.ToolTip3.SetToolTip(Me.chkSaveGraphs, "Query the server for additional information such as player numbers and server name" &
        ".")
        Me.chkSaveGraphs.UseVisualStyleBackColor = True
        '
        'chkRunBeforeStart
        '
        Me.chkRunBeforeStart.AutoSize = True
        Me.chkRunBeforeStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRunBeforeStart.Location = New System.Drawing.Point(15, 137)
        Me.chkRunBeforeStart.Margin = New System.Windows.Forms.Padding(4)
        Me.chkRunBeforeStart.Name = "chkRunBeforeStart"
        Me.chkRunBeforeStart.Size = New System.Drawing.Size(301, 21)
        Me.chkRunBeforeStart.TabIndex = 103
        Me.chkRunBeforeStart.Text = "Run a program before starting server"
        Me.ToolTip3.SetToolTip(Me.chkRunBeforeStart, "Example: SteamCMD to update your server automatically.")
        Me.chkRunBeforeStart.UseVisualStyleBackColor = True
        '
        'numWebAdminPanelPort
        '
        Me.numWebAdminPanelPort.Location = New System.Drawing.Point(15, 123)
        Me.numWebAdminPanelPort.Margin = New System.Windows.Forms.Padding(4)
        Me.numWebAdminPanelPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numWebAdminPanelPort.Name = "numWebAdminPanelPort"
        Me.numWebAdminPanelPort.Size = New System.Drawing.Size(107, 22)
        Me.numWebAdminPanelPort.TabIndex = 115
        Me.ToolTip3.SetToolTip(Me.numWebAdminPanelPort, "If the game has a built-in web admin panel, you can enter the port here for easy " &
        "access from the ""Settings/Tools"" tab.")
        '
        'bgwVersionCheck
        '
        Me.bgwVersionCheck.WorkerReportsProgress = True
        Me.bgwVersionCheck.WorkerSupportsCancellation = True
        '
        'tabMain
        '
        Me.tabMain.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.tabMain.Controls.Add(Me.TabPage1)
        Me.tabMain.Controls.Add(Me.TabPage2)
        Me.tabMain.Controls.Add(Me.TabPage13)
        Me.tabMain.Controls.Add(Me.TabPage10)
        Me.tabMain.Controls.Add(Me.TabPage7)
        Me.tabMain.Controls.Add(Me.TabPage14)
        Me.tabMain.Controls.Add(Me.TabPage12)
        Me.tabMain.Controls.Add(Me.TabPage9)
        Me.tabMain.Controls.Add(Me.TabPage4)
        Me.tabMain.Controls.Add(Me.TabPage11)
        Me.tabMain.Controls.Add(Me.TabPage5)
        Me.tabMain.Controls.Add(Me.TabPage3)
        Me.tabMain.Controls.Add(Me.TabPage8)
        Me.tabMain.Controls.Add(Me.TabPage6)
        Me.tabMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabMain.ItemSize = New System.Drawing.Size(24, 200)
        Me.tabMain.Location = New System.Drawing.Point(0, 0)
        Me.tabMain.Margin = New System.Windows.Forms.Padding(4)
        Me.tabMain.Multiline = True
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(1135, 447)
        Me.tabMain.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tabMain.TabIndex = 86
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.chkStartWhenGSMRuns)
        Me.TabPage1.Controls.Add(Me.Label90)
        Me.TabPage1.Controls.Add(Me.Label60)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.txtConfigFile)
        Me.TabPage1.Controls.Add(Me.butConfigBrowse)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.cboQueryType)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtExeLocation)
        Me.TabPage1.Controls.Add(Me.butBrowse)
        Me.TabPage1.Controls.Add(Me.txtParameters)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtQueryIP)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Location = New System.Drawing.Point(204, 4)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Size = New System.Drawing.Size(927, 439)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Server Details"
        '
        'chkStartWhenGSMRuns
        '
        Me.chkStartWhenGSMRuns.AutoSize = True
        Me.chkStartWhenGSMRuns.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStartWhenGSMRuns.Location = New System.Drawing.Point(15, 346)
        Me.chkStartWhenGSMRuns.Margin = New System.Windows.Forms.Padding(4)
        Me.chkStartWhenGSMRuns.Name = "chkStartWhenGSMRuns"
        Me.chkStartWhenGSMRuns.Size = New System.Drawing.Size(243, 21)
        Me.chkStartWhenGSMRuns.TabIndex = 120
        Me.chkStartWhenGSMRuns.Text = "Start server when GSM starts"
        Me.chkStartWhenGSMRuns.UseVisualStyleBackColor = True
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(15, 283)
        Me.Label90.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(476, 16)
        Me.Label90.TabIndex = 119
        Me.Label90.Text = "Allows quick access to a configuration file of your choosing from the ""Tools"" tab" &
    "."
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(15, 228)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(297, 22)
        Me.Label60.TabIndex = 115
        Me.Label60.Text = "Example: 127.0.0.1:30001"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(12, 267)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(218, 17)
        Me.Label10.TabIndex = 112
        Me.Label10.Text = "Server Config File (optional):"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(320, 229)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(523, 22)
        Me.Label34.TabIndex = 109
        Me.Label34.Text = "If you are having problems retrieving server info, try out a different query type" &
    "."
        '
        'cboQueryType
        '
        Me.cboQueryType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboQueryType.FormattingEnabled = True
        Me.cboQueryType.Items.AddRange(New Object() {"Common", "Source", "Unknown", "Neverwinter Nights", "Freelancer"})
        Me.cboQueryType.Location = New System.Drawing.Point(320, 199)
        Me.cboQueryType.Margin = New System.Windows.Forms.Padding(4)
        Me.cboQueryType.Name = "cboQueryType"
        Me.cboQueryType.Size = New System.Drawing.Size(293, 24)
        Me.cboQueryType.TabIndex = 98
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(319, 180)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(98, 17)
        Me.Label33.TabIndex = 97
        Me.Label33.Text = "Query Type:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(11, 14)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(145, 17)
        Me.Label2.TabIndex = 72
        Me.Label2.Text = "Server Executable:"
        '
        'txtExeLocation
        '
        Me.txtExeLocation.Enabled = False
        Me.txtExeLocation.Location = New System.Drawing.Point(15, 33)
        Me.txtExeLocation.Margin = New System.Windows.Forms.Padding(4)
        Me.txtExeLocation.Name = "txtExeLocation"
        Me.txtExeLocation.Size = New System.Drawing.Size(781, 22)
        Me.txtExeLocation.TabIndex = 58
        '
        'butBrowse
        '
        Me.butBrowse.Location = New System.Drawing.Point(805, 33)
        Me.butBrowse.Margin = New System.Windows.Forms.Padding(4)
        Me.butBrowse.Name = "butBrowse"
        Me.butBrowse.Size = New System.Drawing.Size(37, 25)
        Me.butBrowse.TabIndex = 59
        Me.butBrowse.Text = "..."
        Me.butBrowse.UseVisualStyleBackColor = True
        '
        'txtParameters
        '
        Me.txtParameters.Location = New System.Drawing.Point(15, 85)
        Me.txtParameters.Margin = New System.Windows.Forms.Padding(4)
        Me.txtParameters.Multiline = True
        Me.txtParameters.Name = "txtParameters"
        Me.txtParameters.Size = New System.Drawing.Size(827, 84)
        Me.txtParameters.TabIndex = 75
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(15, 65)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(278, 17)
        Me.Label1.TabIndex = 76
        Me.Label1.Text = "Command-line Parameters (optional):"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(15, 180)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(215, 17)
        Me.Label5.TabIndex = 78
        Me.Label5.Text = "IP:PORT of Server to Query:"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.Label59)
        Me.TabPage2.Controls.Add(Me.chkCheckEXEEnabled)
        Me.TabPage2.Controls.Add(Me.txtCheckEXE)
        Me.TabPage2.Controls.Add(Me.butBrowseCheckEXE)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.chkQueryServer)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.chkDetectViaQuery)
        Me.TabPage2.Controls.Add(Me.chkRestartIfNotRunning)
        Me.TabPage2.Controls.Add(Me.chkCheckStatus)
        Me.TabPage2.Controls.Add(Me.numCheckFrequency)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.chkWriteToFile)
        Me.TabPage2.Controls.Add(Me.txtOutputFile)
        Me.TabPage2.Controls.Add(Me.butEditOutput)
        Me.TabPage2.Controls.Add(Me.butBrowseTextFile)
        Me.TabPage2.Location = New System.Drawing.Point(204, 4)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Size = New System.Drawing.Size(927, 439)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Monitoring"
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(33, 41)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(809, 26)
        Me.Label59.TabIndex = 116
        Me.Label59.Text = "It is highly reccommended to tick the option above, since a lot of automation feat" &
    "ures require it to function."
        '
        'txtCheckEXE
        '
        Me.txtCheckEXE.Enabled = False
        Me.txtCheckEXE.Location = New System.Drawing.Point(15, 347)
        Me.txtCheckEXE.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCheckEXE.Name = "txtCheckEXE"
        Me.txtCheckEXE.Size = New System.Drawing.Size(781, 22)
        Me.txtCheckEXE.TabIndex = 113
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(15, 305)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(704, 32)
        Me.Label11.TabIndex = 86
        Me.Label11.Text = resources.GetString("Label11.Text")
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(33, 238)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(685, 39)
        Me.Label15.TabIndex = 84
        Me.Label15.Text = "If this is checked, the status of the server (detecting if it is online or not) w" &
    "ill be checked via the server query results, rather than checking for if the ser" &
    "ver process is running on the machine."
        '
        'chkRestartIfNotRunning
        '
        Me.chkRestartIfNotRunning.AutoSize = True
        Me.chkRestartIfNotRunning.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRestartIfNotRunning.Location = New System.Drawing.Point(37, 70)
        Me.chkRestartIfNotRunning.Margin = New System.Windows.Forms.Padding(4)
        Me.chkRestartIfNotRunning.Name = "chkRestartIfNotRunning"
        Me.chkRestartIfNotRunning.Size = New System.Drawing.Size(440, 21)
        Me.chkRestartIfNotRunning.TabIndex = 67
        Me.chkRestartIfNotRunning.Text = "Automatically restart if server is not running (keep alive)"
        Me.chkRestartIfNotRunning.UseVisualStyleBackColor = True
        '
        'chkCheckStatus
        '
        Me.chkCheckStatus.AutoSize = True
        Me.chkCheckStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCheckStatus.Location = New System.Drawing.Point(15, 16)
        Me.chkCheckStatus.Margin = New System.Windows.Forms.Padding(4)
        Me.chkCheckStatus.Name = "chkCheckStatus"
        Me.chkCheckStatus.Size = New System.Drawing.Size(224, 21)
        Me.chkCheckStatus.TabIndex = 64
        Me.chkCheckStatus.Text = "Check server status, every"
        Me.chkCheckStatus.UseVisualStyleBackColor = True
        '
        'numCheckFrequency
        '
        Me.numCheckFrequency.Location = New System.Drawing.Point(253, 15)
        Me.numCheckFrequency.Margin = New System.Windows.Forms.Padding(4)
        Me.numCheckFrequency.Maximum = New Decimal(New Integer() {86400, 0, 0, 0})
        Me.numCheckFrequency.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numCheckFrequency.Name = "numCheckFrequency"
        Me.numCheckFrequency.Size = New System.Drawing.Size(75, 22)
        Me.numCheckFrequency.TabIndex = 65
        Me.numCheckFrequency.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(336, 17)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 17)
        Me.Label3.TabIndex = 66
        Me.Label3.Text = "seconds"
        '
        'chkWriteToFile
        '
        Me.chkWriteToFile.AutoSize = True
        Me.chkWriteToFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWriteToFile.Location = New System.Drawing.Point(37, 96)
        Me.chkWriteToFile.Margin = New System.Windows.Forms.Padding(4)
        Me.chkWriteToFile.Name = "chkWriteToFile"
        Me.chkWriteToFile.Size = New System.Drawing.Size(219, 21)
        Me.chkWriteToFile.TabIndex = 68
        Me.chkWriteToFile.Text = "Write information to a file:"
        Me.chkWriteToFile.UseVisualStyleBackColor = True
        '
        'txtOutputFile
        '
        Me.txtOutputFile.Enabled = False
        Me.txtOutputFile.Location = New System.Drawing.Point(60, 122)
        Me.txtOutputFile.Margin = New System.Windows.Forms.Padding(4)
        Me.txtOutputFile.Name = "txtOutputFile"
        Me.txtOutputFile.Size = New System.Drawing.Size(736, 22)
        Me.txtOutputFile.TabIndex = 69
        '
        'butEditOutput
        '
        Me.butEditOutput.Location = New System.Drawing.Point(60, 149)
        Me.butEditOutput.Margin = New System.Windows.Forms.Padding(4)
        Me.butEditOutput.Name = "butEditOutput"
        Me.butEditOutput.Size = New System.Drawing.Size(208, 28)
        Me.butEditOutput.TabIndex = 71
        Me.butEditOutput.Text = "Edit Output"
        Me.butEditOutput.UseVisualStyleBackColor = True
        '
        'butBrowseTextFile
        '
        Me.butBrowseTextFile.Location = New System.Drawing.Point(805, 122)
        Me.butBrowseTextFile.Margin = New System.Windows.Forms.Padding(4)
        Me.butBrowseTextFile.Name = "butBrowseTextFile"
        Me.butBrowseTextFile.Size = New System.Drawing.Size(37, 25)
        Me.butBrowseTextFile.TabIndex = 70
        Me.butBrowseTextFile.Text = "..."
        Me.butBrowseTextFile.UseVisualStyleBackColor = True
        '
        'TabPage13
        '
        Me.TabPage13.BackColor = System.Drawing.Color.White
        Me.TabPage13.Controls.Add(Me.Label86)
        Me.TabPage13.Controls.Add(Me.Label84)
        Me.TabPage13.Controls.Add(Me.Label85)
        Me.TabPage13.Controls.Add(Me.numShutdownCommandWait)
        Me.TabPage13.Controls.Add(Me.Label82)
        Me.TabPage13.Controls.Add(Me.Label8)
        Me.TabPage13.Controls.Add(Me.Label7)
        Me.TabPage13.Controls.Add(Me.Label6)
        Me.TabPage13.Controls.Add(Me.numGracePeriod)
        Me.TabPage13.Controls.Add(Me.Label81)
        Me.TabPage13.Controls.Add(Me.txtShutdownSendKeys)
        Me.TabPage13.Controls.Add(Me.chkShutdownSendKeys)
        Me.TabPage13.Location = New System.Drawing.Point(204, 4)
        Me.TabPage13.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage13.Size = New System.Drawing.Size(927, 439)
        Me.TabPage13.TabIndex = 13
        Me.TabPage13.Text = "Server Shutdown"
        '
        'Label86
        '
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(11, 305)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(828, 55)
        Me.Label86.TabIndex = 159
        Me.Label86.Text = resources.GetString("Label86.Text")
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(332, 279)
        Me.Label84.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(73, 17)
        Me.Label84.TabIndex = 158
        Me.Label84.Text = "seconds."
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(11, 279)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(239, 17)
        Me.Label85.TabIndex = 157
        Me.Label85.Text = "Delay after shutdown command:"
        '
        'numShutdownCommandWait
        '
        Me.numShutdownCommandWait.Location = New System.Drawing.Point(269, 277)
        Me.numShutdownCommandWait.Margin = New System.Windows.Forms.Padding(4)
        Me.numShutdownCommandWait.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.numShutdownCommandWait.Name = "numShutdownCommandWait"
        Me.numShutdownCommandWait.Size = New System.Drawing.Size(55, 22)
        Me.numShutdownCommandWait.TabIndex = 156
        Me.numShutdownCommandWait.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label82
        '
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(11, 231)
        Me.Label82.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(828, 41)
        Me.Label82.TabIndex = 153
        Me.Label82.Text = "NOTE: There is a similar setting under ""Built-in Telnet Client (1)"" tab that will" &
    " send commands via Telnet or RCON. That feature will have priority if both are s" &
    "elected."
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(11, 38)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(828, 38)
        Me.Label8.TabIndex = 152
        Me.Label8.Text = "When shutting down the server, the program will wait for this many seconds before" &
    " attempting a forced shutdown. A setting of 0 will always perform a forced shutd" &
    "own."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(332, 14)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 17)
        Me.Label7.TabIndex = 151
        Me.Label7.Text = "seconds."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(11, 14)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(233, 17)
        Me.Label6.TabIndex = 150
        Me.Label6.Text = "Forced shutdown grace period:"
        '
        'numGracePeriod
        '
        Me.numGracePeriod.Location = New System.Drawing.Point(269, 11)
        Me.numGracePeriod.Margin = New System.Windows.Forms.Padding(4)
        Me.numGracePeriod.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.numGracePeriod.Name = "numGracePeriod"
        Me.numGracePeriod.Size = New System.Drawing.Size(55, 22)
        Me.numGracePeriod.TabIndex = 149
        Me.numGracePeriod.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label81
        '
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(11, 188)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(828, 41)
        Me.Label81.TabIndex = 148
        Me.Label81.Text = resources.GetString("Label81.Text")
        '
        'txtShutdownSendKeys
        '
        Me.txtShutdownSendKeys.AcceptsReturn = True
        Me.txtShutdownSendKeys.Location = New System.Drawing.Point(15, 121)
        Me.txtShutdownSendKeys.Margin = New System.Windows.Forms.Padding(4)
        Me.txtShutdownSendKeys.Multiline = True
        Me.txtShutdownSendKeys.Name = "txtShutdownSendKeys"
        Me.txtShutdownSendKeys.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtShutdownSendKeys.Size = New System.Drawing.Size(359, 63)
        Me.txtShutdownSendKeys.TabIndex = 147
        '
        'chkShutdownSendKeys
        '
        Me.chkShutdownSendKeys.AutoSize = True
        Me.chkShutdownSendKeys.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShutdownSendKeys.Location = New System.Drawing.Point(15, 92)
        Me.chkShutdownSendKeys.Margin = New System.Windows.Forms.Padding(4)
        Me.chkShutdownSendKeys.Name = "chkShutdownSendKeys"
        Me.chkShutdownSendKeys.Size = New System.Drawing.Size(281, 21)
        Me.chkShutdownSendKeys.TabIndex = 146
        Me.chkShutdownSendKeys.Text = "Send keys to shutdown the server:"
        Me.chkShutdownSendKeys.UseVisualStyleBackColor = True
        '
        'TabPage10
        '
        Me.TabPage10.BackColor = System.Drawing.Color.White
        Me.TabPage10.Controls.Add(Me.Label89)
        Me.TabPage10.Controls.Add(Me.lblOverrideWarning)
        Me.TabPage10.Controls.Add(Me.cboTelnetProtocol)
        Me.TabPage10.Controls.Add(Me.Label49)
        Me.TabPage10.Controls.Add(Me.txtTelnetShutdownCMD)
        Me.TabPage10.Controls.Add(Me.chkTelnetShutdown)
        Me.TabPage10.Controls.Add(Me.numTelnetClear)
        Me.TabPage10.Controls.Add(Me.Label44)
        Me.TabPage10.Controls.Add(Me.txtTelnetPassword)
        Me.TabPage10.Controls.Add(Me.txtTelnetUsername)
        Me.TabPage10.Controls.Add(Me.Label43)
        Me.TabPage10.Controls.Add(Me.chkTelnetAutoConnect)
        Me.TabPage10.Controls.Add(Me.Label42)
        Me.TabPage10.Controls.Add(Me.Label41)
        Me.TabPage10.Controls.Add(Me.Label14)
        Me.TabPage10.Controls.Add(Me.numTelnetPort)
        Me.TabPage10.Location = New System.Drawing.Point(204, 4)
        Me.TabPage10.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(927, 439)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "Telnet / RCON Client"
        '
        'Label89
        '
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(11, 352)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(828, 41)
        Me.Label89.TabIndex = 154
        Me.Label89.Text = "NOTE: This has priority over the similar setting under the ""Server Shutdown"" tab."
        '
        'lblOverrideWarning
        '
        Me.lblOverrideWarning.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOverrideWarning.ForeColor = System.Drawing.Color.Red
        Me.lblOverrideWarning.Location = New System.Drawing.Point(316, 15)
        Me.lblOverrideWarning.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOverrideWarning.Name = "lblOverrideWarning"
        Me.lblOverrideWarning.Size = New System.Drawing.Size(531, 54)
        Me.lblOverrideWarning.TabIndex = 145
        Me.lblOverrideWarning.Text = "WARNING: Telnet / RCON override is in place. All commands will currently be sent " &
    "directly to the server program and not via Telnet / RCON. See the ""Automatic Com" &
    "mands"" tab to disable this."
        Me.lblOverrideWarning.Visible = False
        '
        'cboTelnetProtocol
        '
        Me.cboTelnetProtocol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTelnetProtocol.FormattingEnabled = True
        Me.cboTelnetProtocol.Items.AddRange(New Object() {"Telnet", "RCON"})
        Me.cboTelnetProtocol.Location = New System.Drawing.Point(75, 15)
        Me.cboTelnetProtocol.Margin = New System.Windows.Forms.Padding(4)
        Me.cboTelnetProtocol.Name = "cboTelnetProtocol"
        Me.cboTelnetProtocol.Size = New System.Drawing.Size(232, 24)
        Me.cboTelnetProtocol.TabIndex = 144
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(11, 300)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(836, 57)
        Me.Label49.TabIndex = 142
        Me.Label49.Text = resources.GetString("Label49.Text")
        '
        'txtTelnetShutdownCMD
        '
        Me.txtTelnetShutdownCMD.AcceptsReturn = True
        Me.txtTelnetShutdownCMD.Location = New System.Drawing.Point(15, 233)
        Me.txtTelnetShutdownCMD.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTelnetShutdownCMD.Multiline = True
        Me.txtTelnetShutdownCMD.Name = "txtTelnetShutdownCMD"
        Me.txtTelnetShutdownCMD.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTelnetShutdownCMD.Size = New System.Drawing.Size(396, 63)
        Me.txtTelnetShutdownCMD.TabIndex = 141
        '
        'chkTelnetShutdown
        '
        Me.chkTelnetShutdown.AutoSize = True
        Me.chkTelnetShutdown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTelnetShutdown.Location = New System.Drawing.Point(15, 208)
        Me.chkTelnetShutdown.Margin = New System.Windows.Forms.Padding(4)
        Me.chkTelnetShutdown.Name = "chkTelnetShutdown"
        Me.chkTelnetShutdown.Size = New System.Drawing.Size(321, 21)
        Me.chkTelnetShutdown.TabIndex = 140
        Me.chkTelnetShutdown.Text = "Use a command to shutdown the server:"
        Me.chkTelnetShutdown.UseVisualStyleBackColor = True
        '
        'numTelnetClear
        '
        Me.numTelnetClear.Location = New System.Drawing.Point(272, 172)
        Me.numTelnetClear.Margin = New System.Windows.Forms.Padding(4)
        Me.numTelnetClear.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numTelnetClear.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numTelnetClear.Name = "numTelnetClear"
        Me.numTelnetClear.Size = New System.Drawing.Size(89, 22)
        Me.numTelnetClear.TabIndex = 132
        Me.numTelnetClear.Value = New Decimal(New Integer() {50000, 0, 0, 0})
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(11, 177)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(228, 17)
        Me.Label44.TabIndex = 131
        Me.Label44.Text = "Clear when text length is over:"
        '
        'txtTelnetPassword
        '
        Me.txtTelnetPassword.Location = New System.Drawing.Point(108, 108)
        Me.txtTelnetPassword.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTelnetPassword.Name = "txtTelnetPassword"
        Me.txtTelnetPassword.Size = New System.Drawing.Size(199, 22)
        Me.txtTelnetPassword.TabIndex = 130
        '
        'txtTelnetUsername
        '
        Me.txtTelnetUsername.Location = New System.Drawing.Point(108, 76)
        Me.txtTelnetUsername.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTelnetUsername.Name = "txtTelnetUsername"
        Me.txtTelnetUsername.Size = New System.Drawing.Size(199, 22)
        Me.txtTelnetUsername.TabIndex = 129
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(11, 21)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(52, 17)
        Me.Label43.TabIndex = 128
        Me.Label43.Text = "Mode:"
        '
        'chkTelnetAutoConnect
        '
        Me.chkTelnetAutoConnect.AutoSize = True
        Me.chkTelnetAutoConnect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTelnetAutoConnect.Location = New System.Drawing.Point(15, 48)
        Me.chkTelnetAutoConnect.Margin = New System.Windows.Forms.Padding(4)
        Me.chkTelnetAutoConnect.Name = "chkTelnetAutoConnect"
        Me.chkTelnetAutoConnect.Size = New System.Drawing.Size(190, 21)
        Me.chkTelnetAutoConnect.TabIndex = 127
        Me.chkTelnetAutoConnect.Text = "Connect Automatically"
        Me.chkTelnetAutoConnect.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(11, 112)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(82, 17)
        Me.Label42.TabIndex = 126
        Me.Label42.Text = "Password:"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(11, 80)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(86, 17)
        Me.Label41.TabIndex = 125
        Me.Label41.Text = "Username:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(11, 145)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(43, 17)
        Me.Label14.TabIndex = 124
        Me.Label14.Text = "Port:"
        '
        'numTelnetPort
        '
        Me.numTelnetPort.Location = New System.Drawing.Point(108, 140)
        Me.numTelnetPort.Margin = New System.Windows.Forms.Padding(4)
        Me.numTelnetPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numTelnetPort.Name = "numTelnetPort"
        Me.numTelnetPort.Size = New System.Drawing.Size(107, 22)
        Me.numTelnetPort.TabIndex = 123
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.White
        Me.TabPage7.Controls.Add(Me.Label58)
        Me.TabPage7.Controls.Add(Me.txtTelnetCMDCL2CMD)
        Me.TabPage7.Controls.Add(Me.Label57)
        Me.TabPage7.Controls.Add(Me.txtTelnetCMDCL1CMD)
        Me.TabPage7.Controls.Add(Me.txtTelnetCMDBackup)
        Me.TabPage7.Controls.Add(Me.Label56)
        Me.TabPage7.Controls.Add(Me.txtTelnetCMDCL2)
        Me.TabPage7.Controls.Add(Me.Label55)
        Me.TabPage7.Controls.Add(Me.txtTelnetCMDCL1)
        Me.TabPage7.Controls.Add(Me.Label54)
        Me.TabPage7.Controls.Add(Me.txtTelnetCMDMaintenance)
        Me.TabPage7.Controls.Add(Me.Label53)
        Me.TabPage7.Controls.Add(Me.chkTelnetCommands)
        Me.TabPage7.Controls.Add(Me.Label52)
        Me.TabPage7.Controls.Add(Me.txtTelnetCMDRestart)
        Me.TabPage7.Controls.Add(Me.Label51)
        Me.TabPage7.Location = New System.Drawing.Point(204, 4)
        Me.TabPage7.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(927, 439)
        Me.TabPage7.TabIndex = 10
        Me.TabPage7.Text = "Telnet Remote Commands"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(277, 332)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(146, 17)
        Me.Label58.TabIndex = 159
        Me.Label58.Text = "Parameters to use:"
        '
        'txtTelnetCMDCL2CMD
        '
        Me.txtTelnetCMDCL2CMD.Location = New System.Drawing.Point(436, 329)
        Me.txtTelnetCMDCL2CMD.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTelnetCMDCL2CMD.Name = "txtTelnetCMDCL2CMD"
        Me.txtTelnetCMDCL2CMD.Size = New System.Drawing.Size(388, 22)
        Me.txtTelnetCMDCL2CMD.TabIndex = 158
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(277, 257)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(146, 17)
        Me.Label57.TabIndex = 157
        Me.Label57.Text = "Parameters to use:"
        '
        'txtTelnetCMDCL1CMD
        '
        Me.txtTelnetCMDCL1CMD.Location = New System.Drawing.Point(436, 254)
        Me.txtTelnetCMDCL1CMD.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTelnetCMDCL1CMD.Name = "txtTelnetCMDCL1CMD"
        Me.txtTelnetCMDCL1CMD.Size = New System.Drawing.Size(388, 22)
        Me.txtTelnetCMDCL1CMD.TabIndex = 156
        '
        'txtTelnetCMDBackup
        '
        Me.txtTelnetCMDBackup.Location = New System.Drawing.Point(291, 140)
        Me.txtTelnetCMDBackup.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTelnetCMDBackup.Name = "txtTelnetCMDBackup"
        Me.txtTelnetCMDBackup.Size = New System.Drawing.Size(253, 22)
        Me.txtTelnetCMDBackup.TabIndex = 155
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(287, 121)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(152, 17)
        Me.Label56.TabIndex = 154
        Me.Label56.Text = "Backup Game Data:"
        '
        'txtTelnetCMDCL2
        '
        Me.txtTelnetCMDCL2.Location = New System.Drawing.Point(15, 329)
        Me.txtTelnetCMDCL2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTelnetCMDCL2.Name = "txtTelnetCMDCL2"
        Me.txtTelnetCMDCL2.Size = New System.Drawing.Size(253, 22)
        Me.txtTelnetCMDCL2.TabIndex = 153
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(11, 309)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(499, 17)
        Me.Label55.TabIndex = 152
        Me.Label55.Text = "Restart Server With Specific Command-Line Parameters - Setup #2:"
        '
        'txtTelnetCMDCL1
        '
        Me.txtTelnetCMDCL1.Location = New System.Drawing.Point(15, 254)
        Me.txtTelnetCMDCL1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTelnetCMDCL1.Name = "txtTelnetCMDCL1"
        Me.txtTelnetCMDCL1.Size = New System.Drawing.Size(253, 22)
        Me.txtTelnetCMDCL1.TabIndex = 151
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(11, 234)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(499, 17)
        Me.Label54.TabIndex = 150
        Me.Label54.Text = "Restart Server With Specific Command-Line Parameters - Setup #1:"
        '
        'txtTelnetCMDMaintenance
        '
        Me.txtTelnetCMDMaintenance.Location = New System.Drawing.Point(15, 188)
        Me.txtTelnetCMDMaintenance.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTelnetCMDMaintenance.Name = "txtTelnetCMDMaintenance"
        Me.txtTelnetCMDMaintenance.Size = New System.Drawing.Size(253, 22)
        Me.txtTelnetCMDMaintenance.TabIndex = 149
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(11, 169)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(453, 17)
        Me.Label53.TabIndex = 148
        Me.Label53.Text = "Stop, Backup, Perform Maintenance and then Restart Server:"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(11, 121)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(119, 17)
        Me.Label52.TabIndex = 146
        Me.Label52.Text = "Restart Server:"
        '
        'txtTelnetCMDRestart
        '
        Me.txtTelnetCMDRestart.Location = New System.Drawing.Point(15, 140)
        Me.txtTelnetCMDRestart.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTelnetCMDRestart.Name = "txtTelnetCMDRestart"
        Me.txtTelnetCMDRestart.Size = New System.Drawing.Size(253, 22)
        Me.txtTelnetCMDRestart.TabIndex = 145
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(11, 14)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(815, 74)
        Me.Label51.TabIndex = 144
        Me.Label51.Text = resources.GetString("Label51.Text")
        '
        'TabPage14
        '
        Me.TabPage14.BackColor = System.Drawing.Color.White
        Me.TabPage14.Controls.Add(Me.Label88)
        Me.TabPage14.Controls.Add(Me.chkShutdownSendKeysExe)
        Me.TabPage14.Controls.Add(Me.chkTelnetCommandsOverride)
        Me.TabPage14.Controls.Add(Me.Label80)
        Me.TabPage14.Controls.Add(Me.Label79)
        Me.TabPage14.Controls.Add(Me.txtTelnetBroadcastCommands)
        Me.TabPage14.Controls.Add(Me.numTelnetBroadcastEveryMins)
        Me.TabPage14.Controls.Add(Me.Label78)
        Me.TabPage14.Controls.Add(Me.Label77)
        Me.TabPage14.Controls.Add(Me.chkTelnetBroadcastEnabled)
        Me.TabPage14.Controls.Add(Me.Label50)
        Me.TabPage14.Controls.Add(Me.txtTelnet1Min)
        Me.TabPage14.Controls.Add(Me.Label48)
        Me.TabPage14.Controls.Add(Me.txtTelnet5Mins)
        Me.TabPage14.Controls.Add(Me.Label47)
        Me.TabPage14.Controls.Add(Me.Label46)
        Me.TabPage14.Controls.Add(Me.Label45)
        Me.TabPage14.Controls.Add(Me.txtTelnet10Mins)
        Me.TabPage14.Location = New System.Drawing.Point(204, 4)
        Me.TabPage14.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage14.Size = New System.Drawing.Size(927, 439)
        Me.TabPage14.TabIndex = 14
        Me.TabPage14.Text = "Automatic Commands"
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(36, 81)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(415, 20)
        Me.Label88.TabIndex = 161
        Me.Label88.Text = "Specified in the ""Monitoring"" tab."
        '
        'chkShutdownSendKeysExe
        '
        Me.chkShutdownSendKeysExe.AutoSize = True
        Me.chkShutdownSendKeysExe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShutdownSendKeysExe.Location = New System.Drawing.Point(15, 60)
        Me.chkShutdownSendKeysExe.Margin = New System.Windows.Forms.Padding(4)
        Me.chkShutdownSendKeysExe.Name = "chkShutdownSendKeysExe"
        Me.chkShutdownSendKeysExe.Size = New System.Drawing.Size(250, 21)
        Me.chkShutdownSendKeysExe.TabIndex = 160
        Me.chkShutdownSendKeysExe.Text = "Send keys to other executable"
        Me.chkShutdownSendKeysExe.UseVisualStyleBackColor = True
        '
        'chkTelnetCommandsOverride
        '
        Me.chkTelnetCommandsOverride.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTelnetCommandsOverride.Location = New System.Drawing.Point(15, 12)
        Me.chkTelnetCommandsOverride.Margin = New System.Windows.Forms.Padding(4)
        Me.chkTelnetCommandsOverride.Name = "chkTelnetCommandsOverride"
        Me.chkTelnetCommandsOverride.Size = New System.Drawing.Size(412, 41)
        Me.chkTelnetCommandsOverride.TabIndex = 159
        Me.chkTelnetCommandsOverride.Text = "Override all Telnet/RCON commands sent from GSM (send keys to program instead)"
        Me.chkTelnetCommandsOverride.UseVisualStyleBackColor = True
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(11, 300)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(492, 87)
        Me.Label80.TabIndex = 158
        Me.Label80.Text = resources.GetString("Label80.Text")
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(11, 185)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(109, 17)
        Me.Label79.TabIndex = 157
        Me.Label79.Text = "Command List"
        '
        'txtTelnetBroadcastCommands
        '
        Me.txtTelnetBroadcastCommands.AcceptsReturn = True
        Me.txtTelnetBroadcastCommands.Location = New System.Drawing.Point(15, 206)
        Me.txtTelnetBroadcastCommands.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTelnetBroadcastCommands.Multiline = True
        Me.txtTelnetBroadcastCommands.Name = "txtTelnetBroadcastCommands"
        Me.txtTelnetBroadcastCommands.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTelnetBroadcastCommands.Size = New System.Drawing.Size(435, 90)
        Me.txtTelnetBroadcastCommands.TabIndex = 156
        '
        'numTelnetBroadcastEveryMins
        '
        Me.numTelnetBroadcastEveryMins.Location = New System.Drawing.Point(311, 119)
        Me.numTelnetBroadcastEveryMins.Margin = New System.Windows.Forms.Padding(4)
        Me.numTelnetBroadcastEveryMins.Maximum = New Decimal(New Integer() {86400, 0, 0, 0})
        Me.numTelnetBroadcastEveryMins.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numTelnetBroadcastEveryMins.Name = "numTelnetBroadcastEveryMins"
        Me.numTelnetBroadcastEveryMins.Size = New System.Drawing.Size(75, 22)
        Me.numTelnetBroadcastEveryMins.TabIndex = 154
        Me.numTelnetBroadcastEveryMins.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(393, 123)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(64, 17)
        Me.Label78.TabIndex = 155
        Me.Label78.Text = "minutes"
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(36, 145)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(415, 44)
        Me.Label77.TabIndex = 153
        Me.Label77.Text = "Enables sending commands via Telnet/RCON or direct to program at regular intervals" &
    "."
        '
        'chkTelnetBroadcastEnabled
        '
        Me.chkTelnetBroadcastEnabled.AutoSize = True
        Me.chkTelnetBroadcastEnabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTelnetBroadcastEnabled.Location = New System.Drawing.Point(15, 122)
        Me.chkTelnetBroadcastEnabled.Margin = New System.Windows.Forms.Padding(4)
        Me.chkTelnetBroadcastEnabled.Name = "chkTelnetBroadcastEnabled"
        Me.chkTelnetBroadcastEnabled.Size = New System.Drawing.Size(274, 21)
        Me.chkTelnetBroadcastEnabled.TabIndex = 152
        Me.chkTelnetBroadcastEnabled.Text = "Enable periodic commands, every"
        Me.chkTelnetBroadcastEnabled.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(507, 36)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(329, 63)
        Me.Label50.TabIndex = 151
        Me.Label50.Text = "These commands all relate to the ""Timed Restart"" feature. These will be sent at t" &
    "he specified interval before a timed restart is sheduled."
        '
        'txtTelnet1Min
        '
        Me.txtTelnet1Min.AcceptsReturn = True
        Me.txtTelnet1Min.Location = New System.Drawing.Point(511, 297)
        Me.txtTelnet1Min.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTelnet1Min.Multiline = True
        Me.txtTelnet1Min.Name = "txtTelnet1Min"
        Me.txtTelnet1Min.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTelnet1Min.Size = New System.Drawing.Size(324, 51)
        Me.txtTelnet1Min.TabIndex = 150
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(507, 277)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(158, 17)
        Me.Label48.TabIndex = 149
        Me.Label48.Text = "1 Min Before Restart"
        '
        'txtTelnet5Mins
        '
        Me.txtTelnet5Mins.AcceptsReturn = True
        Me.txtTelnet5Mins.Location = New System.Drawing.Point(511, 207)
        Me.txtTelnet5Mins.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTelnet5Mins.Multiline = True
        Me.txtTelnet5Mins.Name = "txtTelnet5Mins"
        Me.txtTelnet5Mins.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTelnet5Mins.Size = New System.Drawing.Size(324, 51)
        Me.txtTelnet5Mins.TabIndex = 148
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(507, 187)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(166, 17)
        Me.Label47.TabIndex = 147
        Me.Label47.Text = "5 Mins Before Restart"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(507, 102)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(175, 17)
        Me.Label46.TabIndex = 146
        Me.Label46.Text = "10 Mins Before Restart"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(507, 15)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(273, 17)
        Me.Label45.TabIndex = 145
        Me.Label45.Text = "Timed Restart Commands (optional):"
        '
        'txtTelnet10Mins
        '
        Me.txtTelnet10Mins.AcceptsReturn = True
        Me.txtTelnet10Mins.Location = New System.Drawing.Point(511, 122)
        Me.txtTelnet10Mins.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTelnet10Mins.Multiline = True
        Me.txtTelnet10Mins.Name = "txtTelnet10Mins"
        Me.txtTelnet10Mins.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTelnet10Mins.Size = New System.Drawing.Size(324, 51)
        Me.txtTelnet10Mins.TabIndex = 144
        '
        'TabPage12
        '
        Me.TabPage12.BackColor = System.Drawing.Color.White
        Me.TabPage12.Controls.Add(Me.chkDiscordSendLogs)
        Me.TabPage12.Controls.Add(Me.Label94)
        Me.TabPage12.Controls.Add(Me.Label91)
        Me.TabPage12.Controls.Add(Me.chkDiscordNotifyAutoUpdateCommands)
        Me.TabPage12.Controls.Add(Me.chkDiscordNotifyRestartCommands)
        Me.TabPage12.Controls.Add(Me.chkDiscordNotifyPlayers)
        Me.TabPage12.Controls.Add(Me.chkDiscordNotify)
        Me.TabPage12.Controls.Add(Me.Label93)
        Me.TabPage12.Controls.Add(Me.txtDiscordWebhookURL)
        Me.TabPage12.Controls.Add(Me.Label92)
        Me.TabPage12.Location = New System.Drawing.Point(204, 4)
        Me.TabPage12.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage12.Size = New System.Drawing.Size(927, 439)
        Me.TabPage12.TabIndex = 15
        Me.TabPage12.Text = "Discord"
        '
        'chkDiscordSendLogs
        '
        Me.chkDiscordSendLogs.AutoSize = True
        Me.chkDiscordSendLogs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiscordSendLogs.Location = New System.Drawing.Point(15, 284)
        Me.chkDiscordSendLogs.Margin = New System.Windows.Forms.Padding(4)
        Me.chkDiscordSendLogs.Name = "chkDiscordSendLogs"
        Me.chkDiscordSendLogs.Size = New System.Drawing.Size(102, 21)
        Me.chkDiscordSendLogs.TabIndex = 175
        Me.chkDiscordSendLogs.Text = "Send logs"
        Me.chkDiscordSendLogs.UseVisualStyleBackColor = True
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(11, 145)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(200, 17)
        Me.Label94.TabIndex = 174
        Me.Label94.Text = "Events to send to Discord:"
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(11, 58)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(828, 34)
        Me.Label91.TabIndex = 173
        Me.Label91.Text = "Required. You must first set up a webhook in your Discord server. Once done, ente" &
    "r the URL below so that GSM knows where to post."
        '
        'chkDiscordNotifyAutoUpdateCommands
        '
        Me.chkDiscordNotifyAutoUpdateCommands.AutoSize = True
        Me.chkDiscordNotifyAutoUpdateCommands.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiscordNotifyAutoUpdateCommands.Location = New System.Drawing.Point(15, 256)
        Me.chkDiscordNotifyAutoUpdateCommands.Margin = New System.Windows.Forms.Padding(4)
        Me.chkDiscordNotifyAutoUpdateCommands.Name = "chkDiscordNotifyAutoUpdateCommands"
        Me.chkDiscordNotifyAutoUpdateCommands.Size = New System.Drawing.Size(723, 21)
        Me.chkDiscordNotifyAutoUpdateCommands.TabIndex = 172
        Me.chkDiscordNotifyAutoUpdateCommands.Text = "Send ""Update Delay Commands"" (""SteamCMD Auto-Updates"" tab) to Discord, instead (ove" &
    "rride)"
        Me.chkDiscordNotifyAutoUpdateCommands.UseVisualStyleBackColor = True
        '
        'chkDiscordNotifyRestartCommands
        '
        Me.chkDiscordNotifyRestartCommands.AutoSize = True
        Me.chkDiscordNotifyRestartCommands.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiscordNotifyRestartCommands.Location = New System.Drawing.Point(15, 228)
        Me.chkDiscordNotifyRestartCommands.Margin = New System.Windows.Forms.Padding(4)
        Me.chkDiscordNotifyRestartCommands.Name = "chkDiscordNotifyRestartCommands"
        Me.chkDiscordNotifyRestartCommands.Size = New System.Drawing.Size(699, 21)
        Me.chkDiscordNotifyRestartCommands.TabIndex = 171
        Me.chkDiscordNotifyRestartCommands.Text = "Send ""Timed Restart Commands"" (""Automatic Commands"" tab) to Discord, instead (override)"
        Me.chkDiscordNotifyRestartCommands.UseVisualStyleBackColor = True
        '
        'chkDiscordNotifyPlayers
        '
        Me.chkDiscordNotifyPlayers.AutoSize = True
        Me.chkDiscordNotifyPlayers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiscordNotifyPlayers.Location = New System.Drawing.Point(15, 199)
        Me.chkDiscordNotifyPlayers.Margin = New System.Windows.Forms.Padding(4)
        Me.chkDiscordNotifyPlayers.Name = "chkDiscordNotifyPlayers"
        Me.chkDiscordNotifyPlayers.Size = New System.Drawing.Size(252, 21)
        Me.chkDiscordNotifyPlayers.TabIndex = 170
        Me.chkDiscordNotifyPlayers.Text = "Send player change messages"
        Me.chkDiscordNotifyPlayers.UseVisualStyleBackColor = True
        '
        'chkDiscordNotify
        '
        Me.chkDiscordNotify.AutoSize = True
        Me.chkDiscordNotify.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiscordNotify.Location = New System.Drawing.Point(15, 171)
        Me.chkDiscordNotify.Margin = New System.Windows.Forms.Padding(4)
        Me.chkDiscordNotify.Name = "chkDiscordNotify"
        Me.chkDiscordNotify.Size = New System.Drawing.Size(294, 21)
        Me.chkDiscordNotify.TabIndex = 169
        Me.chkDiscordNotify.Text = "Send server state change messages"
        Me.chkDiscordNotify.UseVisualStyleBackColor = True
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(11, 42)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(124, 17)
        Me.Label93.TabIndex = 168
        Me.Label93.Text = "Webhooks URL:"
        '
        'txtDiscordWebhookURL
        '
        Me.txtDiscordWebhookURL.Location = New System.Drawing.Point(15, 96)
        Me.txtDiscordWebhookURL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDiscordWebhookURL.Name = "txtDiscordWebhookURL"
        Me.txtDiscordWebhookURL.Size = New System.Drawing.Size(808, 22)
        Me.txtDiscordWebhookURL.TabIndex = 167
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(11, 14)
        Me.Label92.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(735, 16)
        Me.Label92.TabIndex = 166
        Me.Label92.Text = "This tab contains settings that allow GSM to send messages to a Discord server (v" &
    "ia webhooks) when certain events occurr."
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.Color.White
        Me.TabPage9.Controls.Add(Me.Label32)
        Me.TabPage9.Controls.Add(Me.cboNIC)
        Me.TabPage9.Controls.Add(Me.cmdClearGraphs)
        Me.TabPage9.Controls.Add(Me.chkLogarithmic)
        Me.TabPage9.Controls.Add(Me.lblGraphTime)
        Me.TabPage9.Controls.Add(Me.Label25)
        Me.TabPage9.Controls.Add(Me.numGraphMaxItems)
        Me.TabPage9.Controls.Add(Me.butBrowseSaveNIC)
        Me.TabPage9.Controls.Add(Me.Label40)
        Me.TabPage9.Controls.Add(Me.txtChartSaveNIC)
        Me.TabPage9.Controls.Add(Me.butBrowseSaveCPU)
        Me.TabPage9.Controls.Add(Me.Label39)
        Me.TabPage9.Controls.Add(Me.txtChartSaveCPU)
        Me.TabPage9.Controls.Add(Me.butBrowseSavePlayers)
        Me.TabPage9.Controls.Add(Me.Label38)
        Me.TabPage9.Controls.Add(Me.Label37)
        Me.TabPage9.Controls.Add(Me.Label12)
        Me.TabPage9.Controls.Add(Me.txtChartSavePlayers)
        Me.TabPage9.Controls.Add(Me.chkSaveGraphs)
        Me.TabPage9.Location = New System.Drawing.Point(204, 4)
        Me.TabPage9.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(927, 439)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "Graphs"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(11, 327)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(252, 17)
        Me.Label32.TabIndex = 138
        Me.Label32.Text = "NIC To Monitor (for traffic graph):"
        '
        'cboNIC
        '
        Me.cboNIC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNIC.FormattingEnabled = True
        Me.cboNIC.Location = New System.Drawing.Point(15, 347)
        Me.cboNIC.Margin = New System.Windows.Forms.Padding(4)
        Me.cboNIC.Name = "cboNIC"
        Me.cboNIC.Size = New System.Drawing.Size(444, 24)
        Me.cboNIC.TabIndex = 137
        '
        'cmdClearGraphs
        '
        Me.cmdClearGraphs.Location = New System.Drawing.Point(15, 277)
        Me.cmdClearGraphs.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdClearGraphs.Name = "cmdClearGraphs"
        Me.cmdClearGraphs.Size = New System.Drawing.Size(187, 28)
        Me.cmdClearGraphs.TabIndex = 136
        Me.cmdClearGraphs.Text = "Clear Graph History"
        Me.cmdClearGraphs.UseVisualStyleBackColor = True
        '
        'chkLogarithmic
        '
        Me.chkLogarithmic.AutoSize = True
        Me.chkLogarithmic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLogarithmic.Location = New System.Drawing.Point(209, 282)
        Me.chkLogarithmic.Margin = New System.Windows.Forms.Padding(4)
        Me.chkLogarithmic.Name = "chkLogarithmic"
        Me.chkLogarithmic.Size = New System.Drawing.Size(166, 21)
        Me.chkLogarithmic.TabIndex = 135
        Me.chkLogarithmic.Text = "Logarithmic Charts"
        Me.chkLogarithmic.UseVisualStyleBackColor = True
        Me.chkLogarithmic.Visible = False
        '
        'lblGraphTime
        '
        Me.lblGraphTime.AutoSize = True
        Me.lblGraphTime.Location = New System.Drawing.Point(129, 251)
        Me.lblGraphTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblGraphTime.Name = "lblGraphTime"
        Me.lblGraphTime.Size = New System.Drawing.Size(65, 16)
        Me.lblGraphTime.TabIndex = 134
        Me.lblGraphTime.Text = "(24 hours)"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(11, 225)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(506, 17)
        Me.Label25.TabIndex = 133
        Me.Label25.Text = "Maximum Items Stored in ""Players Online"" and ""Performance"" Graph:"
        '
        'numGraphMaxItems
        '
        Me.numGraphMaxItems.Location = New System.Drawing.Point(15, 245)
        Me.numGraphMaxItems.Margin = New System.Windows.Forms.Padding(4)
        Me.numGraphMaxItems.Maximum = New Decimal(New Integer() {86400, 0, 0, 0})
        Me.numGraphMaxItems.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numGraphMaxItems.Name = "numGraphMaxItems"
        Me.numGraphMaxItems.Size = New System.Drawing.Size(107, 22)
        Me.numGraphMaxItems.TabIndex = 132
        Me.numGraphMaxItems.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'butBrowseSaveNIC
        '
        Me.butBrowseSaveNIC.Location = New System.Drawing.Point(797, 176)
        Me.butBrowseSaveNIC.Margin = New System.Windows.Forms.Padding(4)
        Me.butBrowseSaveNIC.Name = "butBrowseSaveNIC"
        Me.butBrowseSaveNIC.Size = New System.Drawing.Size(37, 25)
        Me.butBrowseSaveNIC.TabIndex = 131
        Me.butBrowseSaveNIC.Text = "..."
        Me.butBrowseSaveNIC.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(11, 180)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(38, 17)
        Me.Label40.TabIndex = 130
        Me.Label40.Text = "NIC:"
        '
        'txtChartSaveNIC
        '
        Me.txtChartSaveNIC.Enabled = False
        Me.txtChartSaveNIC.Location = New System.Drawing.Point(141, 176)
        Me.txtChartSaveNIC.Margin = New System.Windows.Forms.Padding(4)
        Me.txtChartSaveNIC.Name = "txtChartSaveNIC"
        Me.txtChartSaveNIC.Size = New System.Drawing.Size(647, 22)
        Me.txtChartSaveNIC.TabIndex = 129
        '
        'butBrowseSaveCPU
        '
        Me.butBrowseSaveCPU.Location = New System.Drawing.Point(797, 138)
        Me.butBrowseSaveCPU.Margin = New System.Windows.Forms.Padding(4)
        Me.butBrowseSaveCPU.Name = "butBrowseSaveCPU"
        Me.butBrowseSaveCPU.Size = New System.Drawing.Size(37, 25)
        Me.butBrowseSaveCPU.TabIndex = 128
        Me.butBrowseSaveCPU.Text = "..."
        Me.butBrowseSaveCPU.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(11, 143)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(97, 17)
        Me.Label39.TabIndex = 127
        Me.Label39.Text = "CPU && RAM:"
        '
        'txtChartSaveCPU
        '
        Me.txtChartSaveCPU.Enabled = False
        Me.txtChartSaveCPU.Location = New System.Drawing.Point(141, 139)
        Me.txtChartSaveCPU.Margin = New System.Windows.Forms.Padding(4)
        Me.txtChartSaveCPU.Name = "txtChartSaveCPU"
        Me.txtChartSaveCPU.Size = New System.Drawing.Size(647, 22)
        Me.txtChartSaveCPU.TabIndex = 126
        '
        'butBrowseSavePlayers
        '
        Me.butBrowseSavePlayers.Location = New System.Drawing.Point(797, 101)
        Me.butBrowseSavePlayers.Margin = New System.Windows.Forms.Padding(4)
        Me.butBrowseSavePlayers.Name = "butBrowseSavePlayers"
        Me.butBrowseSavePlayers.Size = New System.Drawing.Size(37, 25)
        Me.butBrowseSavePlayers.TabIndex = 125
        Me.butBrowseSavePlayers.Text = "..."
        Me.butBrowseSavePlayers.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(39, 38)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(711, 23)
        Me.Label38.TabIndex = 124
        Me.Label38.Text = "This allows you to export the graphs as jpeg images at the 'check interval' (set " &
    "in the 'Monitoring' tab)."
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(11, 70)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(174, 17)
        Me.Label37.TabIndex = 123
        Me.Label37.Text = "Graph Save Locations:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(11, 105)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(119, 17)
        Me.Label12.TabIndex = 122
        Me.Label12.Text = "Players Online:"
        '
        'txtChartSavePlayers
        '
        Me.txtChartSavePlayers.Enabled = False
        Me.txtChartSavePlayers.Location = New System.Drawing.Point(141, 101)
        Me.txtChartSavePlayers.Margin = New System.Windows.Forms.Padding(4)
        Me.txtChartSavePlayers.Name = "txtChartSavePlayers"
        Me.txtChartSavePlayers.Size = New System.Drawing.Size(647, 22)
        Me.txtChartSavePlayers.TabIndex = 121
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.Label76)
        Me.TabPage4.Controls.Add(Me.Label75)
        Me.TabPage4.Controls.Add(Me.numRestartEveryHours)
        Me.TabPage4.Controls.Add(Me.chkRestartEvery)
        Me.TabPage4.Controls.Add(Me.butGenerateSteamCMD)
        Me.TabPage4.Controls.Add(Me.lblNextRestart)
        Me.TabPage4.Controls.Add(Me.Label24)
        Me.TabPage4.Controls.Add(Me.chkRunBeforeStart)
        Me.TabPage4.Controls.Add(Me.Label22)
        Me.TabPage4.Controls.Add(Me.txtRunBeforeStartProgram)
        Me.TabPage4.Controls.Add(Me.butRunBeforeStartBrowse)
        Me.TabPage4.Controls.Add(Me.txtRunBeforeStartCommand)
        Me.TabPage4.Controls.Add(Me.Label23)
        Me.TabPage4.Controls.Add(Me.Label18)
        Me.TabPage4.Controls.Add(Me.Label17)
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Controls.Add(Me.numDelayBeforeRestart)
        Me.TabPage4.Controls.Add(Me.chkAutoRestart)
        Me.TabPage4.Controls.Add(Me.numMinute)
        Me.TabPage4.Controls.Add(Me.numHour)
        Me.TabPage4.Controls.Add(Me.Label4)
        Me.TabPage4.Location = New System.Drawing.Point(204, 4)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(927, 439)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Timed Restart & Maintenance"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(576, 17)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(49, 17)
        Me.Label76.TabIndex = 110
        Me.Label76.Text = "hours"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(328, 17)
        Me.Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(23, 17)
        Me.Label75.TabIndex = 109
        Me.Label75.Text = "or"
        '
        'numRestartEveryHours
        '
        Me.numRestartEveryHours.Location = New System.Drawing.Point(509, 14)
        Me.numRestartEveryHours.Margin = New System.Windows.Forms.Padding(4)
        Me.numRestartEveryHours.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.numRestartEveryHours.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numRestartEveryHours.Name = "numRestartEveryHours"
        Me.numRestartEveryHours.Size = New System.Drawing.Size(59, 22)
        Me.numRestartEveryHours.TabIndex = 108
        Me.numRestartEveryHours.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'chkRestartEvery
        '
        Me.chkRestartEvery.AutoSize = True
        Me.chkRestartEvery.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRestartEvery.Location = New System.Drawing.Point(360, 16)
        Me.chkRestartEvery.Margin = New System.Windows.Forms.Padding(4)
        Me.chkRestartEvery.Name = "chkRestartEvery"
        Me.chkRestartEvery.Size = New System.Drawing.Size(133, 21)
        Me.chkRestartEvery.TabIndex = 107
        Me.chkRestartEvery.Text = "Restart, every"
        Me.chkRestartEvery.UseVisualStyleBackColor = True
        '
        'butGenerateSteamCMD
        '
        Me.butGenerateSteamCMD.Location = New System.Drawing.Point(20, 348)
        Me.butGenerateSteamCMD.Margin = New System.Windows.Forms.Padding(4)
        Me.butGenerateSteamCMD.Name = "butGenerateSteamCMD"
        Me.butGenerateSteamCMD.Size = New System.Drawing.Size(815, 30)
        Me.butGenerateSteamCMD.TabIndex = 106
        Me.butGenerateSteamCMD.Text = "Generate SteamCMD update parameters from details in the ""Auto-Updates"" tab"
        Me.butGenerateSteamCMD.UseVisualStyleBackColor = True
        '
        'lblNextRestart
        '
        Me.lblNextRestart.AutoSize = True
        Me.lblNextRestart.Location = New System.Drawing.Point(509, 122)
        Me.lblNextRestart.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNextRestart.Name = "lblNextRestart"
        Me.lblNextRestart.Size = New System.Drawing.Size(91, 16)
        Me.lblNextRestart.TabIndex = 105
        Me.lblNextRestart.Text = "Next restart at "
        Me.lblNextRestart.Visible = False
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(11, 161)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(824, 32)
        Me.Label24.TabIndex = 104
        Me.Label24.Text = resources.GetString("Label24.Text")
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(12, 207)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(310, 17)
        Me.Label22.TabIndex = 100
        Me.Label22.Text = "Program location (maintenance program):"
        '
        'txtRunBeforeStartProgram
        '
        Me.txtRunBeforeStartProgram.Enabled = False
        Me.txtRunBeforeStartProgram.Location = New System.Drawing.Point(16, 226)
        Me.txtRunBeforeStartProgram.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRunBeforeStartProgram.Name = "txtRunBeforeStartProgram"
        Me.txtRunBeforeStartProgram.Size = New System.Drawing.Size(777, 22)
        Me.txtRunBeforeStartProgram.TabIndex = 98
        '
        'butRunBeforeStartBrowse
        '
        Me.butRunBeforeStartBrowse.Location = New System.Drawing.Point(803, 226)
        Me.butRunBeforeStartBrowse.Margin = New System.Windows.Forms.Padding(4)
        Me.butRunBeforeStartBrowse.Name = "butRunBeforeStartBrowse"
        Me.butRunBeforeStartBrowse.Size = New System.Drawing.Size(37, 25)
        Me.butRunBeforeStartBrowse.TabIndex = 99
        Me.butRunBeforeStartBrowse.Text = "..."
        Me.butRunBeforeStartBrowse.UseVisualStyleBackColor = True
        '
        'txtRunBeforeStartCommand
        '
        Me.txtRunBeforeStartCommand.Location = New System.Drawing.Point(16, 278)
        Me.txtRunBeforeStartCommand.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRunBeforeStartCommand.Multiline = True
        Me.txtRunBeforeStartCommand.Name = "txtRunBeforeStartCommand"
        Me.txtRunBeforeStartCommand.Size = New System.Drawing.Size(823, 68)
        Me.txtRunBeforeStartCommand.TabIndex = 101
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(16, 258)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(278, 17)
        Me.Label23.TabIndex = 102
        Me.Label23.Text = "Command-line Parameters (optional):"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(11, 59)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(144, 17)
        Me.Label18.TabIndex = 97
        Me.Label18.Text = "Delay before start:"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(11, 82)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(829, 39)
        Me.Label17.TabIndex = 96
        Me.Label17.Text = resources.GetString("Label17.Text")
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(265, 59)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(68, 17)
        Me.Label16.TabIndex = 95
        Me.Label16.Text = "seconds"
        '
        'numDelayBeforeRestart
        '
        Me.numDelayBeforeRestart.Location = New System.Drawing.Point(168, 57)
        Me.numDelayBeforeRestart.Margin = New System.Windows.Forms.Padding(4)
        Me.numDelayBeforeRestart.Maximum = New Decimal(New Integer() {86400, 0, 0, 0})
        Me.numDelayBeforeRestart.Name = "numDelayBeforeRestart"
        Me.numDelayBeforeRestart.Size = New System.Drawing.Size(89, 22)
        Me.numDelayBeforeRestart.TabIndex = 94
        '
        'chkAutoRestart
        '
        Me.chkAutoRestart.AutoSize = True
        Me.chkAutoRestart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutoRestart.Location = New System.Drawing.Point(15, 16)
        Me.chkAutoRestart.Margin = New System.Windows.Forms.Padding(4)
        Me.chkAutoRestart.Name = "chkAutoRestart"
        Me.chkAutoRestart.Size = New System.Drawing.Size(151, 21)
        Me.chkAutoRestart.TabIndex = 64
        Me.chkAutoRestart.Text = "Timed restart, at"
        Me.chkAutoRestart.UseVisualStyleBackColor = True
        '
        'numMinute
        '
        Me.numMinute.Location = New System.Drawing.Point(261, 12)
        Me.numMinute.Margin = New System.Windows.Forms.Padding(4)
        Me.numMinute.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.numMinute.Name = "numMinute"
        Me.numMinute.Size = New System.Drawing.Size(59, 22)
        Me.numMinute.TabIndex = 67
        '
        'numHour
        '
        Me.numHour.Location = New System.Drawing.Point(181, 12)
        Me.numHour.Margin = New System.Windows.Forms.Padding(4)
        Me.numHour.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.numHour.Name = "numHour"
        Me.numHour.Size = New System.Drawing.Size(59, 22)
        Me.numHour.TabIndex = 65
        Me.numHour.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(243, 16)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 17)
        Me.Label4.TabIndex = 66
        Me.Label4.Text = ":"
        '
        'TabPage11
        '
        Me.TabPage11.BackColor = System.Drawing.Color.White
        Me.TabPage11.Controls.Add(Me.Label74)
        Me.TabPage11.Controls.Add(Me.Label73)
        Me.TabPage11.Controls.Add(Me.txtAutoUpdatePassword)
        Me.TabPage11.Controls.Add(Me.txtAutoUpdateUserName)
        Me.TabPage11.Controls.Add(Me.Label72)
        Me.TabPage11.Controls.Add(Me.Label71)
        Me.TabPage11.Controls.Add(Me.Label70)
        Me.TabPage11.Controls.Add(Me.Label69)
        Me.TabPage11.Controls.Add(Me.Label68)
        Me.TabPage11.Controls.Add(Me.Label67)
        Me.TabPage11.Controls.Add(Me.Label66)
        Me.TabPage11.Controls.Add(Me.txtAutoUpdateTelnetCommand)
        Me.TabPage11.Controls.Add(Me.Label65)
        Me.TabPage11.Controls.Add(Me.Label64)
        Me.TabPage11.Controls.Add(Me.numAutoUpdateDelay)
        Me.TabPage11.Controls.Add(Me.Label63)
        Me.TabPage11.Controls.Add(Me.Label62)
        Me.TabPage11.Controls.Add(Me.txtAutoUpdateAppID)
        Me.TabPage11.Controls.Add(Me.txtAutoUpdateBranch)
        Me.TabPage11.Controls.Add(Me.numAutoUpdateInterval)
        Me.TabPage11.Controls.Add(Me.Label61)
        Me.TabPage11.Controls.Add(Me.chkAutoUpdateCheck)
        Me.TabPage11.Location = New System.Drawing.Point(204, 4)
        Me.TabPage11.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(927, 439)
        Me.TabPage11.TabIndex = 11
        Me.TabPage11.Text = "SteamCMD Auto-Updates"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(305, 110)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(82, 17)
        Me.Label74.TabIndex = 147
        Me.Label74.Text = "Password:"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(11, 110)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(86, 17)
        Me.Label73.TabIndex = 146
        Me.Label73.Text = "Username:"
        '
        'txtAutoUpdatePassword
        '
        Me.txtAutoUpdatePassword.Location = New System.Drawing.Point(400, 106)
        Me.txtAutoUpdatePassword.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAutoUpdatePassword.Name = "txtAutoUpdatePassword"
        Me.txtAutoUpdatePassword.Size = New System.Drawing.Size(179, 22)
        Me.txtAutoUpdatePassword.TabIndex = 145
        '
        'txtAutoUpdateUserName
        '
        Me.txtAutoUpdateUserName.Location = New System.Drawing.Point(105, 106)
        Me.txtAutoUpdateUserName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAutoUpdateUserName.Name = "txtAutoUpdateUserName"
        Me.txtAutoUpdateUserName.Size = New System.Drawing.Size(179, 22)
        Me.txtAutoUpdateUserName.TabIndex = 144
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(11, 59)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(832, 43)
        Me.Label72.TabIndex = 143
        Me.Label72.Text = "NOTE 1: Your SteamCMD executable (and parameters) must be set in ""Timed Restart &" &
    "& Maintenance"" for this to work."
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(11, 41)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(832, 18)
        Me.Label71.TabIndex = 142
        Me.Label71.Text = "Enables periodic checking for updates to your game via SteamCMD. If one is found " &
    "it will then update and restart the server."
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(273, 144)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(331, 16)
        Me.Label70.TabIndex = 141
        Me.Label70.Text = "This can be found in the URL of the game's store page."
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(347, 175)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(496, 39)
        Me.Label69.TabIndex = 140
        Me.Label69.Text = "The build ""branch"" to check for version updates. This is usually ""public"", but fo" &
    "r betas and experimental builds, you may need to alter this."
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(376, 235)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(412, 16)
        Me.Label68.TabIndex = 139
        Me.Label68.Text = "When an update is found, it will delay updating by this amount of time."
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(31, 354)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(587, 16)
        Me.Label67.TabIndex = 138
        Me.Label67.Text = "Allows you, for example, to broadcast a message to players on the server of an imp" &
    "ending update."
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(31, 267)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(387, 17)
        Me.Label66.TabIndex = 137
        Me.Label66.Text = "Telnet command(s) to send when update is delayed:"
        '
        'txtAutoUpdateTelnetCommand
        '
        Me.txtAutoUpdateTelnetCommand.AcceptsReturn = True
        Me.txtAutoUpdateTelnetCommand.Location = New System.Drawing.Point(35, 287)
        Me.txtAutoUpdateTelnetCommand.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAutoUpdateTelnetCommand.Multiline = True
        Me.txtAutoUpdateTelnetCommand.Name = "txtAutoUpdateTelnetCommand"
        Me.txtAutoUpdateTelnetCommand.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAutoUpdateTelnetCommand.Size = New System.Drawing.Size(407, 63)
        Me.txtAutoUpdateTelnetCommand.TabIndex = 136
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(272, 235)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(64, 17)
        Me.Label65.TabIndex = 75
        Me.Label65.Text = "minutes"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(11, 235)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(161, 17)
        Me.Label64.TabIndex = 74
        Me.Label64.Text = "Delay before update:"
        '
        'numAutoUpdateDelay
        '
        Me.numAutoUpdateDelay.Location = New System.Drawing.Point(187, 233)
        Me.numAutoUpdateDelay.Margin = New System.Windows.Forms.Padding(4)
        Me.numAutoUpdateDelay.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numAutoUpdateDelay.Name = "numAutoUpdateDelay"
        Me.numAutoUpdateDelay.Size = New System.Drawing.Size(75, 22)
        Me.numAutoUpdateDelay.TabIndex = 73
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(11, 178)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(130, 17)
        Me.Label63.TabIndex = 72
        Me.Label63.Text = "Branch to check:"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(11, 143)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(61, 17)
        Me.Label62.TabIndex = 71
        Me.Label62.Text = "App ID:"
        '
        'txtAutoUpdateAppID
        '
        Me.txtAutoUpdateAppID.Location = New System.Drawing.Point(85, 140)
        Me.txtAutoUpdateAppID.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAutoUpdateAppID.Name = "txtAutoUpdateAppID"
        Me.txtAutoUpdateAppID.Size = New System.Drawing.Size(179, 22)
        Me.txtAutoUpdateAppID.TabIndex = 70
        '
        'txtAutoUpdateBranch
        '
        Me.txtAutoUpdateBranch.Location = New System.Drawing.Point(159, 175)
        Me.txtAutoUpdateBranch.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAutoUpdateBranch.Name = "txtAutoUpdateBranch"
        Me.txtAutoUpdateBranch.Size = New System.Drawing.Size(179, 22)
        Me.txtAutoUpdateBranch.TabIndex = 69
        Me.txtAutoUpdateBranch.Text = "public"
        '
        'numAutoUpdateInterval
        '
        Me.numAutoUpdateInterval.Location = New System.Drawing.Point(293, 15)
        Me.numAutoUpdateInterval.Margin = New System.Windows.Forms.Padding(4)
        Me.numAutoUpdateInterval.Maximum = New Decimal(New Integer() {1440, 0, 0, 0})
        Me.numAutoUpdateInterval.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numAutoUpdateInterval.Name = "numAutoUpdateInterval"
        Me.numAutoUpdateInterval.Size = New System.Drawing.Size(75, 22)
        Me.numAutoUpdateInterval.TabIndex = 67
        Me.numAutoUpdateInterval.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(376, 17)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(64, 17)
        Me.Label61.TabIndex = 68
        Me.Label61.Text = "minutes"
        '
        'chkAutoUpdateCheck
        '
        Me.chkAutoUpdateCheck.AutoSize = True
        Me.chkAutoUpdateCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutoUpdateCheck.Location = New System.Drawing.Point(15, 16)
        Me.chkAutoUpdateCheck.Margin = New System.Windows.Forms.Padding(4)
        Me.chkAutoUpdateCheck.Name = "chkAutoUpdateCheck"
        Me.chkAutoUpdateCheck.Size = New System.Drawing.Size(256, 21)
        Me.chkAutoUpdateCheck.TabIndex = 0
        Me.chkAutoUpdateCheck.Text = "Check for game updates, every"
        Me.chkAutoUpdateCheck.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.White
        Me.TabPage5.Controls.Add(Me.butClear5)
        Me.TabPage5.Controls.Add(Me.butClear4)
        Me.TabPage5.Controls.Add(Me.butClear3)
        Me.TabPage5.Controls.Add(Me.butClear2)
        Me.TabPage5.Controls.Add(Me.butClear)
        Me.TabPage5.Controls.Add(Me.butBackupFolder5)
        Me.TabPage5.Controls.Add(Me.butBackupFolder4)
        Me.TabPage5.Controls.Add(Me.txtBackupFolder5)
        Me.TabPage5.Controls.Add(Me.txtBackupFolder4)
        Me.TabPage5.Controls.Add(Me.Label95)
        Me.TabPage5.Controls.Add(Me.txtBackupFolder3)
        Me.TabPage5.Controls.Add(Me.butBackupFolder3)
        Me.TabPage5.Controls.Add(Me.txtBackupFolder2)
        Me.TabPage5.Controls.Add(Me.butBackupFolder2)
        Me.TabPage5.Controls.Add(Me.lblNextBackup)
        Me.TabPage5.Controls.Add(Me.chkBackup)
        Me.TabPage5.Controls.Add(Me.numBackupMinutes)
        Me.TabPage5.Controls.Add(Me.numBackupHours)
        Me.TabPage5.Controls.Add(Me.Label21)
        Me.TabPage5.Controls.Add(Me.Label20)
        Me.TabPage5.Controls.Add(Me.txtBackupDestination)
        Me.TabPage5.Controls.Add(Me.butBackupDestination)
        Me.TabPage5.Controls.Add(Me.Label19)
        Me.TabPage5.Controls.Add(Me.txtBackupFolder)
        Me.TabPage5.Controls.Add(Me.butBackupFolder)
        Me.TabPage5.Location = New System.Drawing.Point(204, 4)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage5.Size = New System.Drawing.Size(927, 439)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Backup"
        '
        'butClear5
        '
        Me.butClear5.Location = New System.Drawing.Point(741, 236)
        Me.butClear5.Margin = New System.Windows.Forms.Padding(4)
        Me.butClear5.Name = "butClear5"
        Me.butClear5.Size = New System.Drawing.Size(55, 25)
        Me.butClear5.TabIndex = 105
        Me.butClear5.Text = "Clear"
        Me.butClear5.UseVisualStyleBackColor = True
        '
        'butClear4
        '
        Me.butClear4.Location = New System.Drawing.Point(741, 204)
        Me.butClear4.Margin = New System.Windows.Forms.Padding(4)
        Me.butClear4.Name = "butClear4"
        Me.butClear4.Size = New System.Drawing.Size(55, 25)
        Me.butClear4.TabIndex = 104
        Me.butClear4.Text = "Clear"
        Me.butClear4.UseVisualStyleBackColor = True
        '
        'butClear3
        '
        Me.butClear3.Location = New System.Drawing.Point(741, 172)
        Me.butClear3.Margin = New System.Windows.Forms.Padding(4)
        Me.butClear3.Name = "butClear3"
        Me.butClear3.Size = New System.Drawing.Size(55, 25)
        Me.butClear3.TabIndex = 103
        Me.butClear3.Text = "Clear"
        Me.butClear3.UseVisualStyleBackColor = True
        '
        'butClear2
        '
        Me.butClear2.Location = New System.Drawing.Point(741, 140)
        Me.butClear2.Margin = New System.Windows.Forms.Padding(4)
        Me.butClear2.Name = "butClear2"
        Me.butClear2.Size = New System.Drawing.Size(55, 25)
        Me.butClear2.TabIndex = 102
        Me.butClear2.Text = "Clear"
        Me.butClear2.UseVisualStyleBackColor = True
        '
        'butClear
        '
        Me.butClear.Location = New System.Drawing.Point(741, 108)
        Me.butClear.Margin = New System.Windows.Forms.Padding(4)
        Me.butClear.Name = "butClear"
        Me.butClear.Size = New System.Drawing.Size(55, 25)
        Me.butClear.TabIndex = 101
        Me.butClear.Text = "Clear"
        Me.butClear.UseVisualStyleBackColor = True
        '
        'butBackupFolder5
        '
        Me.butBackupFolder5.Location = New System.Drawing.Point(804, 236)
        Me.butBackupFolder5.Margin = New System.Windows.Forms.Padding(4)
        Me.butBackupFolder5.Name = "butBackupFolder5"
        Me.butBackupFolder5.Size = New System.Drawing.Size(37, 25)
        Me.butBackupFolder5.TabIndex = 100
        Me.butBackupFolder5.Text = "..."
        Me.butBackupFolder5.UseVisualStyleBackColor = True
        '
        'butBackupFolder4
        '
        Me.butBackupFolder4.Location = New System.Drawing.Point(804, 204)
        Me.butBackupFolder4.Margin = New System.Windows.Forms.Padding(4)
        Me.butBackupFolder4.Name = "butBackupFolder4"
        Me.butBackupFolder4.Size = New System.Drawing.Size(37, 25)
        Me.butBackupFolder4.TabIndex = 99
        Me.butBackupFolder4.Text = "..."
        Me.butBackupFolder4.UseVisualStyleBackColor = True
        '
        'txtBackupFolder5
        '
        Me.txtBackupFolder5.Enabled = False
        Me.txtBackupFolder5.Location = New System.Drawing.Point(13, 236)
        Me.txtBackupFolder5.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBackupFolder5.Name = "txtBackupFolder5"
        Me.txtBackupFolder5.Size = New System.Drawing.Size(719, 22)
        Me.txtBackupFolder5.TabIndex = 98
        '
        'txtBackupFolder4
        '
        Me.txtBackupFolder4.Enabled = False
        Me.txtBackupFolder4.Location = New System.Drawing.Point(13, 204)
        Me.txtBackupFolder4.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBackupFolder4.Name = "txtBackupFolder4"
        Me.txtBackupFolder4.Size = New System.Drawing.Size(719, 22)
        Me.txtBackupFolder4.TabIndex = 97
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(11, 59)
        Me.Label95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(205, 16)
        Me.Label95.TabIndex = 96
        Me.Label95.Text = "Choose up to 5 folders to backup:"
        '
        'txtBackupFolder3
        '
        Me.txtBackupFolder3.Enabled = False
        Me.txtBackupFolder3.Location = New System.Drawing.Point(13, 172)
        Me.txtBackupFolder3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBackupFolder3.Name = "txtBackupFolder3"
        Me.txtBackupFolder3.Size = New System.Drawing.Size(719, 22)
        Me.txtBackupFolder3.TabIndex = 90
        '
        'butBackupFolder3
        '
        Me.butBackupFolder3.Location = New System.Drawing.Point(804, 172)
        Me.butBackupFolder3.Margin = New System.Windows.Forms.Padding(4)
        Me.butBackupFolder3.Name = "butBackupFolder3"
        Me.butBackupFolder3.Size = New System.Drawing.Size(37, 25)
        Me.butBackupFolder3.TabIndex = 91
        Me.butBackupFolder3.Text = "..."
        Me.butBackupFolder3.UseVisualStyleBackColor = True
        '
        'txtBackupFolder2
        '
        Me.txtBackupFolder2.Enabled = False
        Me.txtBackupFolder2.Location = New System.Drawing.Point(13, 140)
        Me.txtBackupFolder2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBackupFolder2.Name = "txtBackupFolder2"
        Me.txtBackupFolder2.Size = New System.Drawing.Size(719, 22)
        Me.txtBackupFolder2.TabIndex = 84
        '
        'butBackupFolder2
        '
        Me.butBackupFolder2.Location = New System.Drawing.Point(804, 140)
        Me.butBackupFolder2.Margin = New System.Windows.Forms.Padding(4)
        Me.butBackupFolder2.Name = "butBackupFolder2"
        Me.butBackupFolder2.Size = New System.Drawing.Size(37, 25)
        Me.butBackupFolder2.TabIndex = 85
        Me.butBackupFolder2.Text = "..."
        Me.butBackupFolder2.UseVisualStyleBackColor = True
        '
        'lblNextBackup
        '
        Me.lblNextBackup.AutoSize = True
        Me.lblNextBackup.Location = New System.Drawing.Point(327, 16)
        Me.lblNextBackup.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNextBackup.Name = "lblNextBackup"
        Me.lblNextBackup.Size = New System.Drawing.Size(99, 16)
        Me.lblNextBackup.TabIndex = 83
        Me.lblNextBackup.Text = "Next backup at "
        '
        'chkBackup
        '
        Me.chkBackup.AutoSize = True
        Me.chkBackup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBackup.Location = New System.Drawing.Point(15, 16)
        Me.chkBackup.Margin = New System.Windows.Forms.Padding(4)
        Me.chkBackup.Name = "chkBackup"
        Me.chkBackup.Size = New System.Drawing.Size(144, 21)
        Me.chkBackup.TabIndex = 79
        Me.chkBackup.Text = "Backup data, at"
        Me.chkBackup.UseVisualStyleBackColor = True
        '
        'numBackupMinutes
        '
        Me.numBackupMinutes.Location = New System.Drawing.Point(260, 12)
        Me.numBackupMinutes.Margin = New System.Windows.Forms.Padding(4)
        Me.numBackupMinutes.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.numBackupMinutes.Name = "numBackupMinutes"
        Me.numBackupMinutes.Size = New System.Drawing.Size(59, 22)
        Me.numBackupMinutes.TabIndex = 82
        '
        'numBackupHours
        '
        Me.numBackupHours.Location = New System.Drawing.Point(180, 12)
        Me.numBackupHours.Margin = New System.Windows.Forms.Padding(4)
        Me.numBackupHours.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.numBackupHours.Name = "numBackupHours"
        Me.numBackupHours.Size = New System.Drawing.Size(59, 22)
        Me.numBackupHours.TabIndex = 80
        Me.numBackupHours.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(241, 16)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(13, 17)
        Me.Label21.TabIndex = 81
        Me.Label21.Text = ":"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(15, 273)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(90, 17)
        Me.Label20.TabIndex = 78
        Me.Label20.Text = "Backup To:"
        '
        'txtBackupDestination
        '
        Me.txtBackupDestination.Enabled = False
        Me.txtBackupDestination.Location = New System.Drawing.Point(13, 293)
        Me.txtBackupDestination.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBackupDestination.Name = "txtBackupDestination"
        Me.txtBackupDestination.Size = New System.Drawing.Size(781, 22)
        Me.txtBackupDestination.TabIndex = 76
        '
        'butBackupDestination
        '
        Me.butBackupDestination.Location = New System.Drawing.Point(804, 293)
        Me.butBackupDestination.Margin = New System.Windows.Forms.Padding(4)
        Me.butBackupDestination.Name = "butBackupDestination"
        Me.butBackupDestination.Size = New System.Drawing.Size(37, 25)
        Me.butBackupDestination.TabIndex = 77
        Me.butBackupDestination.Text = "..."
        Me.butBackupDestination.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(9, 89)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(156, 17)
        Me.Label19.TabIndex = 75
        Me.Label19.Text = "Folder(s) to Backup:"
        '
        'txtBackupFolder
        '
        Me.txtBackupFolder.Enabled = False
        Me.txtBackupFolder.Location = New System.Drawing.Point(13, 108)
        Me.txtBackupFolder.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBackupFolder.Name = "txtBackupFolder"
        Me.txtBackupFolder.Size = New System.Drawing.Size(719, 22)
        Me.txtBackupFolder.TabIndex = 73
        '
        'butBackupFolder
        '
        Me.butBackupFolder.Location = New System.Drawing.Point(804, 108)
        Me.butBackupFolder.Margin = New System.Windows.Forms.Padding(4)
        Me.butBackupFolder.Name = "butBackupFolder"
        Me.butBackupFolder.Size = New System.Drawing.Size(37, 25)
        Me.butBackupFolder.TabIndex = 74
        Me.butBackupFolder.Text = "..."
        Me.butBackupFolder.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.butSetWindowGetNow)
        Me.TabPage3.Controls.Add(Me.Label99)
        Me.TabPage3.Controls.Add(Me.Label98)
        Me.TabPage3.Controls.Add(Me.Label97)
        Me.TabPage3.Controls.Add(Me.Label96)
        Me.TabPage3.Controls.Add(Me.numSetWindowHeight)
        Me.TabPage3.Controls.Add(Me.numSetWindowWidth)
        Me.TabPage3.Controls.Add(Me.numSetWindowTop)
        Me.TabPage3.Controls.Add(Me.numSetWindowLeft)
        Me.TabPage3.Controls.Add(Me.txtSetWindowTitle)
        Me.TabPage3.Controls.Add(Me.chkSetWindowMatchTitle)
        Me.TabPage3.Controls.Add(Me.chkWindowSetPosSize)
        Me.TabPage3.Controls.Add(Me.Label87)
        Me.TabPage3.Controls.Add(Me.Label83)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.numWebAdminPanelPort)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.txtPutty)
        Me.TabPage3.Controls.Add(Me.butPuttyBrowse)
        Me.TabPage3.Location = New System.Drawing.Point(204, 4)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage3.Size = New System.Drawing.Size(927, 439)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Misc."
        '
        'butSetWindowGetNow
        '
        Me.butSetWindowGetNow.Location = New System.Drawing.Point(649, 207)
        Me.butSetWindowGetNow.Margin = New System.Windows.Forms.Padding(4)
        Me.butSetWindowGetNow.Name = "butSetWindowGetNow"
        Me.butSetWindowGetNow.Size = New System.Drawing.Size(189, 25)
        Me.butSetWindowGetNow.TabIndex = 130
        Me.butSetWindowGetNow.Text = "Get these details now"
        Me.butSetWindowGetNow.UseVisualStyleBackColor = True
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(159, 209)
        Me.Label99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(41, 17)
        Me.Label99.TabIndex = 129
        Me.Label99.Text = "Top:"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(469, 209)
        Me.Label98.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(60, 17)
        Me.Label98.TabIndex = 128
        Me.Label98.Text = "Height:"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(307, 209)
        Me.Label97.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(54, 17)
        Me.Label97.TabIndex = 127
        Me.Label97.Text = "Width:"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(11, 209)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(41, 17)
        Me.Label96.TabIndex = 126
        Me.Label96.Text = "Left:"
        '
        'numSetWindowHeight
        '
        Me.numSetWindowHeight.Location = New System.Drawing.Point(541, 207)
        Me.numSetWindowHeight.Margin = New System.Windows.Forms.Padding(4)
        Me.numSetWindowHeight.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.numSetWindowHeight.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.numSetWindowHeight.Name = "numSetWindowHeight"
        Me.numSetWindowHeight.Size = New System.Drawing.Size(88, 22)
        Me.numSetWindowHeight.TabIndex = 125
        '
        'numSetWindowWidth
        '
        Me.numSetWindowWidth.Location = New System.Drawing.Point(373, 207)
        Me.numSetWindowWidth.Margin = New System.Windows.Forms.Padding(4)
        Me.numSetWindowWidth.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.numSetWindowWidth.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.numSetWindowWidth.Name = "numSetWindowWidth"
        Me.numSetWindowWidth.Size = New System.Drawing.Size(88, 22)
        Me.numSetWindowWidth.TabIndex = 124
        '
        'numSetWindowTop
        '
        Me.numSetWindowTop.Location = New System.Drawing.Point(211, 207)
        Me.numSetWindowTop.Margin = New System.Windows.Forms.Padding(4)
        Me.numSetWindowTop.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.numSetWindowTop.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.numSetWindowTop.Name = "numSetWindowTop"
        Me.numSetWindowTop.Size = New System.Drawing.Size(88, 22)
        Me.numSetWindowTop.TabIndex = 123
        '
        'numSetWindowLeft
        '
        Me.numSetWindowLeft.Location = New System.Drawing.Point(63, 207)
        Me.numSetWindowLeft.Margin = New System.Windows.Forms.Padding(4)
        Me.numSetWindowLeft.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.numSetWindowLeft.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.numSetWindowLeft.Name = "numSetWindowLeft"
        Me.numSetWindowLeft.Size = New System.Drawing.Size(88, 22)
        Me.numSetWindowLeft.TabIndex = 122
        '
        'txtSetWindowTitle
        '
        Me.txtSetWindowTitle.Location = New System.Drawing.Point(204, 239)
        Me.txtSetWindowTitle.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSetWindowTitle.Name = "txtSetWindowTitle"
        Me.txtSetWindowTitle.Size = New System.Drawing.Size(633, 22)
        Me.txtSetWindowTitle.TabIndex = 121
        '
        'chkSetWindowMatchTitle
        '
        Me.chkSetWindowMatchTitle.AutoSize = True
        Me.chkSetWindowMatchTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSetWindowMatchTitle.Location = New System.Drawing.Point(15, 241)
        Me.chkSetWindowMatchTitle.Margin = New System.Windows.Forms.Padding(4)
        Me.chkSetWindowMatchTitle.Name = "chkSetWindowMatchTitle"
        Me.chkSetWindowMatchTitle.Size = New System.Drawing.Size(166, 21)
        Me.chkSetWindowMatchTitle.TabIndex = 120
        Me.chkSetWindowMatchTitle.Text = "Match window title:"
        Me.chkSetWindowMatchTitle.UseVisualStyleBackColor = True
        '
        'chkWindowSetPosSize
        '
        Me.chkWindowSetPosSize.AutoSize = True
        Me.chkWindowSetPosSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWindowSetPosSize.Location = New System.Drawing.Point(15, 178)
        Me.chkWindowSetPosSize.Margin = New System.Windows.Forms.Padding(4)
        Me.chkWindowSetPosSize.Name = "chkWindowSetPosSize"
        Me.chkWindowSetPosSize.Size = New System.Drawing.Size(425, 21)
        Me.chkWindowSetPosSize.TabIndex = 119
        Me.chkWindowSetPosSize.Text = "Set server executable window position && size on check"
        Me.chkWindowSetPosSize.UseVisualStyleBackColor = True
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(11, 28)
        Me.Label87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(496, 16)
        Me.Label87.TabIndex = 118
        Me.Label87.Text = "Allows quick access to an external Telnet client (like Putty) from the ""Tools"" sec" &
    "tion."
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(11, 103)
        Me.Label83.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(500, 16)
        Me.Label83.TabIndex = 117
        Me.Label83.Text = "Allows quick access to your game's web panel from the ""Tools"" section if it has o" &
    "ne."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(11, 87)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(250, 17)
        Me.Label13.TabIndex = 116
        Me.Label13.Text = "Web Admin Panel Port (optional):"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(11, 12)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(134, 17)
        Me.Label9.TabIndex = 85
        Me.Label9.Text = "Putty Executable:"
        '
        'txtPutty
        '
        Me.txtPutty.Enabled = False
        Me.txtPutty.Location = New System.Drawing.Point(15, 48)
        Me.txtPutty.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPutty.Name = "txtPutty"
        Me.txtPutty.Size = New System.Drawing.Size(777, 22)
        Me.txtPutty.TabIndex = 83
        '
        'butPuttyBrowse
        '
        Me.butPuttyBrowse.Location = New System.Drawing.Point(801, 48)
        Me.butPuttyBrowse.Margin = New System.Windows.Forms.Padding(4)
        Me.butPuttyBrowse.Name = "butPuttyBrowse"
        Me.butPuttyBrowse.Size = New System.Drawing.Size(37, 25)
        Me.butPuttyBrowse.TabIndex = 84
        Me.butPuttyBrowse.Text = "..."
        Me.butPuttyBrowse.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.White
        Me.TabPage8.Controls.Add(Me.butSaveSettingsToProfile)
        Me.TabPage8.Controls.Add(Me.txtProfileName)
        Me.TabPage8.Controls.Add(Me.Label36)
        Me.TabPage8.Controls.Add(Me.txtProfile)
        Me.TabPage8.Controls.Add(Me.txtBrowseProfile)
        Me.TabPage8.Controls.Add(Me.Label35)
        Me.TabPage8.Location = New System.Drawing.Point(204, 4)
        Me.TabPage8.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage8.Size = New System.Drawing.Size(927, 439)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Profile"
        '
        'butSaveSettingsToProfile
        '
        Me.butSaveSettingsToProfile.Location = New System.Drawing.Point(15, 91)
        Me.butSaveSettingsToProfile.Margin = New System.Windows.Forms.Padding(4)
        Me.butSaveSettingsToProfile.Name = "butSaveSettingsToProfile"
        Me.butSaveSettingsToProfile.Size = New System.Drawing.Size(251, 39)
        Me.butSaveSettingsToProfile.TabIndex = 98
        Me.butSaveSettingsToProfile.Text = "Create New Profile"
        Me.butSaveSettingsToProfile.UseVisualStyleBackColor = True
        '
        'txtProfileName
        '
        Me.txtProfileName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtProfileName.Enabled = False
        Me.txtProfileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProfileName.Location = New System.Drawing.Point(15, 33)
        Me.txtProfileName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtProfileName.Name = "txtProfileName"
        Me.txtProfileName.Size = New System.Drawing.Size(659, 19)
        Me.txtProfileName.TabIndex = 76
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(11, 11)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(199, 17)
        Me.Label36.TabIndex = 75
        Me.Label36.Text = "Currently Selected Profile:"
        '
        'txtProfile
        '
        Me.txtProfile.Enabled = False
        Me.txtProfile.Location = New System.Drawing.Point(15, 59)
        Me.txtProfile.Margin = New System.Windows.Forms.Padding(4)
        Me.txtProfile.Name = "txtProfile"
        Me.txtProfile.Size = New System.Drawing.Size(779, 22)
        Me.txtProfile.TabIndex = 73
        '
        'txtBrowseProfile
        '
        Me.txtBrowseProfile.Location = New System.Drawing.Point(803, 59)
        Me.txtBrowseProfile.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBrowseProfile.Name = "txtBrowseProfile"
        Me.txtBrowseProfile.Size = New System.Drawing.Size(37, 25)
        Me.txtBrowseProfile.TabIndex = 74
        Me.txtBrowseProfile.Text = "..."
        Me.txtBrowseProfile.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(11, 229)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(779, 113)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = resources.GetString("Label35.Text")
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.White
        Me.TabPage6.Controls.Add(Me.lblUpdate02)
        Me.TabPage6.Controls.Add(Me.lblUpdate01)
        Me.TabPage6.Controls.Add(Me.LinkLabel9)
        Me.TabPage6.Controls.Add(Me.LinkLabel8)
        Me.TabPage6.Controls.Add(Me.LinkLabel7)
        Me.TabPage6.Controls.Add(Me.LinkLabel5)
        Me.TabPage6.Controls.Add(Me.LinkLabel4)
        Me.TabPage6.Controls.Add(Me.PictureBox1)
        Me.TabPage6.Controls.Add(Me.LinkLabel3)
        Me.TabPage6.Controls.Add(Me.LinkLabel2)
        Me.TabPage6.Controls.Add(Me.Label31)
        Me.TabPage6.Controls.Add(Me.LinkLabel1)
        Me.TabPage6.Controls.Add(Me.Label30)
        Me.TabPage6.Controls.Add(Me.Label29)
        Me.TabPage6.Controls.Add(Me.Label28)
        Me.TabPage6.Controls.Add(Me.Label27)
        Me.TabPage6.Controls.Add(Me.Label26)
        Me.TabPage6.Location = New System.Drawing.Point(204, 4)
        Me.TabPage6.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage6.Size = New System.Drawing.Size(927, 439)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Help & About"
        '
        'lblUpdate02
        '
        Me.lblUpdate02.Location = New System.Drawing.Point(27, 95)
        Me.lblUpdate02.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUpdate02.Name = "lblUpdate02"
        Me.lblUpdate02.Size = New System.Drawing.Size(387, 16)
        Me.lblUpdate02.TabIndex = 18
        Me.lblUpdate02.TabStop = True
        Me.lblUpdate02.Text = "Click here to download latest version"
        Me.lblUpdate02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUpdate02.Visible = False
        '
        'lblUpdate01
        '
        Me.lblUpdate01.Location = New System.Drawing.Point(21, 79)
        Me.lblUpdate01.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUpdate01.Name = "lblUpdate01"
        Me.lblUpdate01.Size = New System.Drawing.Size(387, 16)
        Me.lblUpdate01.TabIndex = 17
        Me.lblUpdate01.Text = "Checking for updates..."
        Me.lblUpdate01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel9
        '
        Me.LinkLabel9.AutoSize = True
        Me.LinkLabel9.Location = New System.Drawing.Point(323, 305)
        Me.LinkLabel9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel9.Name = "LinkLabel9"
        Me.LinkLabel9.Size = New System.Drawing.Size(185, 16)
        Me.LinkLabel9.TabIndex = 16
        Me.LinkLabel9.TabStop = True
        Me.LinkLabel9.Text = "Steam Guide for Killing Floor 2"
        '
        'LinkLabel8
        '
        Me.LinkLabel8.AutoSize = True
        Me.LinkLabel8.Location = New System.Drawing.Point(27, 325)
        Me.LinkLabel8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(165, 16)
        Me.LinkLabel8.TabIndex = 15
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "Steam Guide for Eden Star"
        '
        'LinkLabel7
        '
        Me.LinkLabel7.AutoSize = True
        Me.LinkLabel7.Location = New System.Drawing.Point(323, 346)
        Me.LinkLabel7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(168, 16)
        Me.LinkLabel7.TabIndex = 14
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "Steam Guide for Starbound"
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.Location = New System.Drawing.Point(323, 325)
        Me.LinkLabel5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(218, 16)
        Me.LinkLabel5.TabIndex = 11
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "Steam Guide for Neverwinter Nights"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Location = New System.Drawing.Point(27, 305)
        Me.LinkLabel4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(152, 16)
        Me.LinkLabel4.TabIndex = 10
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Steam Guide for Avorion"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global._Game_Server_Manager.My.Resources.Resources.NewIcon864
        Me.PictureBox1.Location = New System.Drawing.Point(732, 17)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(88, 80)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(27, 346)
        Me.LinkLabel3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(269, 16)
        Me.LinkLabel3.TabIndex = 8
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Steam Guide for Empyrion: Galactic Survival"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(27, 366)
        Me.LinkLabel2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(144, 16)
        Me.LinkLabel2.TabIndex = 7
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Steam Guide for GRAV"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(21, 268)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(799, 32)
        Me.Label31.TabIndex = 6
        Me.Label31.Text = "You can also view a guide to help you with setting up the program and detailed in" &
    "formation of some of the additional features that this program offers:"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(27, 238)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(187, 16)
        Me.LinkLabel1.TabIndex = 5
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "http://www.solmedex.example"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(21, 219)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(461, 16)
        Me.Label30.TabIndex = 4
        Me.Label30.Text = "You can find updates to the program, along with other freeware at my website:"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(21, 128)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(799, 79)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = resources.GetString("Label29.Text")
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(21, 44)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(16, 17)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "v"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(21, 63)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(181, 16)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "by Solmedex 2014-2022"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(15, 17)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(230, 25)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Game Server Manager"
        '
        'Settings
        '
        Me.AcceptButton = Me.butOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.butClose
        Me.ClientSize = New System.Drawing.Size(1135, 528)
        Me.Controls.Add(Me.tabMain)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.butOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        CType(Me.numWebAdminPanelPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMain.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.numCheckFrequency, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        CType(Me.numShutdownCommandWait, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numGracePeriod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        CType(Me.numTelnetClear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTelnetPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        CType(Me.numTelnetBroadcastEveryMins, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        CType(Me.numGraphMaxItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.numRestartEveryHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDelayBeforeRestart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMinute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHour, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        CType(Me.numAutoUpdateDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAutoUpdateInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.numBackupMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBackupHours, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.numSetWindowHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSetWindowWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSetWindowTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSetWindowLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
