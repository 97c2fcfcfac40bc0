Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.barNICUL = New JProgressBar()
        Me.barNICDL = New JProgressBar()
        Me.lblIPAddress = New System.Windows.Forms.Label()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.barCPU = New JProgressBar()
        Me.lblPerformance = New System.Windows.Forms.Label()
        Me.barRAM = New JProgressBar()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.butRefresh = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.butStop = New System.Windows.Forms.Button()
        Me.chkAutoRestartIfNotRunning = New System.Windows.Forms.CheckBox()
        Me.butQuickAccess = New System.Windows.Forms.Button()
        Me.butStart = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lblUpTime = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.butRefreshStatus = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblServername = New System.Windows.Forms.Label()
        Me.lblServernameSep = New System.Windows.Forms.Label()
        Me.lblServerVersion = New System.Windows.Forms.Label()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPlayersOnline = New System.Windows.Forms.Label()
        Me.barPlayers = New JProgressBar()
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtTelnetReceive = New System.Windows.Forms.TextBox()
        Me.txtTelnetSend = New System.Windows.Forms.TextBox()
        Me.cmdTelnetSend = New System.Windows.Forms.Button()
        Me.butTelnetStart = New System.Windows.Forms.Button()
        Me.butTelnetStop = New System.Windows.Forms.Button()
        Me.butClear = New System.Windows.Forms.Button()
        Me.lblTelnetStatus = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.lstServerInfo = New ListViewFlickerFree()
        Me.Key = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Value = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.pnlSplitter1 = New SplitContainerEx()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.chtPlayers = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lstPlayers = New ListViewFlickerFree()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.pnlSplitter2 = New SplitContainerEx()
        Me.chtPerformance = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.chtNIC = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.butPerformFullMaintenance = New System.Windows.Forms.Button()
        Me.butRunMaintenanceProgram = New System.Windows.Forms.Button()
        Me.butBackupNow = New System.Windows.Forms.Button()
        Me.butSettings = New System.Windows.Forms.Button()
        Me.butPutty = New System.Windows.Forms.Button()
        Me.butServerSettings = New System.Windows.Forms.Button()
        Me.butFolder = New System.Windows.Forms.Button()
        Me.butAdminPanel = New System.Windows.Forms.Button()
        Me.butBrowseGameDataFolder = New System.Windows.Forms.Button()
        Me.butBrowseBackupFolder = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.butGravCommandLineGen = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.butINIParser = New System.Windows.Forms.Button()
        Me.butGRAVBrowseCfg = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.butEmpyrionPlayfields = New System.Windows.Forms.Button()
        Me.butEmpyrionPlayers = New System.Windows.Forms.Button()
        Me.butEmpyrionKick = New System.Windows.Forms.Button()
        Me.butEmpyrionBan = New System.Windows.Forms.Button()
        Me.butEmpyrionSay = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.butINIFileParser = New System.Windows.Forms.Button()
        Me.butNWNCommandLineGen = New System.Windows.Forms.Button()
        Me.butEmpyrionTelnetParser = New System.Windows.Forms.Button()
        Me.stsBar = New System.Windows.Forms.StatusStrip()
        Me.stsBarText = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stsBarTextBackup = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stsBarTextUpdate = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stsBarText2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.bgwIPAddress = New System.ComponentModel.BackgroundWorker()
        Me.dlgBrowse = New System.Windows.Forms.OpenFileDialog()
        Me.timRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.bgwGetServerInfo = New System.ComponentModel.BackgroundWorker()
        Me.bgwBackup = New System.ComponentModel.BackgroundWorker()
        Me.bgwRunBeforeStartCheck = New System.ComponentModel.BackgroundWorker()
        Me.bgwPerformMaintenance = New System.ComponentModel.BackgroundWorker()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.bgwProcessUsage = New System.ComponentModel.BackgroundWorker()
        Me.bgwTelnet = New System.ComponentModel.BackgroundWorker()
        Me.mnuQuickTasks = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuQuickTasksRestart = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuQuickTasksBackup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuQuickTasksRunNoCMD = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuQuickTasksMaintenance = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuQuickTasksRunMaintenance = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuQuickTasksCMD1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuQuickTasksCMD2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuQuickTasksProgramSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuQuickTasksServerSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuQuickTasksINIParser = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuQuickTasksViewLog = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuQuickTasksChangeProfile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuQuickTasksIsUpdateAvailable = New System.Windows.Forms.ToolStripMenuItem()
        Me.bgwUpdateCheck = New System.ComponentModel.BackgroundWorker()
        Me.bgwUpdateCheckManual = New System.ComponentModel.BackgroundWorker()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.tabMain.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.pnlSplitter1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSplitter1.Panel1.SuspendLayout()
        Me.pnlSplitter1.Panel2.SuspendLayout()
        Me.pnlSplitter1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.chtPlayers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.pnlSplitter2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSplitter2.Panel1.SuspendLayout()
        Me.pnlSplitter2.Panel2.SuspendLayout()
        Me.pnlSplitter2.SuspendLayout()
        CType(Me.chtPerformance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chtNIC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.stsBar.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        Me.mnuQuickTasks.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel8, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel6, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.butRefresh, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblStatus, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblUpTime, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel7, 2, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 4)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(795, 394)
        Me.TableLayoutPanel1.TabIndex = 61
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.TableLayoutPanel9, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.lblIPAddress, 0, 0)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(157, 296)
        Me.TableLayoutPanel8.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(638, 59)
        Me.TableLayoutPanel8.TabIndex = 62
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 2
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.barNICUL, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.barNICDL, 0, 0)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(287, 0)
        Me.TableLayoutPanel9.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 59.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(351, 59)
        Me.TableLayoutPanel9.TabIndex = 62
        '
        'barNICUL
        '
        Me.barNICUL.BarAvgSize = 0
        Me.barNICUL.BarValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.barNICUL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.barNICUL.ColourCodeProgress = True
        Me.barNICUL.DarkMode = False
        Me.barNICUL.DisplayDontDrawProgressBar = True
        Me.barNICUL.DisplayDrawValueText = True
        Me.barNICUL.DisplayFillGraph = True
        Me.barNICUL.DisplayGraph = True
        Me.barNICUL.DisplayGridlines = True
        Me.barNICUL.DisplayPeakBar = True
        Me.barNICUL.DisplayTextLocation = JProgressBar.TextLocation.BottomRight
        Me.barNICUL.DisplayTextPrefix = "▲ "
        Me.barNICUL.DisplayTextSuffix = " MBit"
        Me.barNICUL.DisplayVertical = False
        Me.barNICUL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.barNICUL.HistoryDataSize = 10
        Me.barNICUL.Location = New System.Drawing.Point(176, 3)
        Me.barNICUL.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.barNICUL.MaxValue = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.barNICUL.Name = "barNICUL"
        Me.barNICUL.Size = New System.Drawing.Size(172, 53)
        Me.barNICUL.TabIndex = 62
        '
        'barNICDL
        '
        Me.barNICDL.BarAvgSize = 0
        Me.barNICDL.BarValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.barNICDL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.barNICDL.ColourCodeProgress = True
        Me.barNICDL.DarkMode = False
        Me.barNICDL.DisplayDontDrawProgressBar = True
        Me.barNICDL.DisplayDrawValueText = True
        Me.barNICDL.DisplayFillGraph = True
        Me.barNICDL.DisplayGraph = True
        Me.barNICDL.DisplayGridlines = True
        Me.barNICDL.DisplayPeakBar = True
        Me.barNICDL.DisplayTextLocation = JProgressBar.TextLocation.BottomRight
        Me.barNICDL.DisplayTextPrefix = "▼ "
        Me.barNICDL.DisplayTextSuffix = " MBit"
        Me.barNICDL.DisplayVertical = False
        Me.barNICDL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.barNICDL.HistoryDataSize = 10
        Me.barNICDL.Location = New System.Drawing.Point(3, 3)
        Me.barNICDL.Margin = New System.Windows.Forms.Padding(3, 3, 1, 3)
        Me.barNICDL.MaxValue = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.barNICDL.Name = "barNICDL"
        Me.barNICDL.Size = New System.Drawing.Size(171, 53)
        Me.barNICDL.TabIndex = 57
        '
        'lblIPAddress
        '
        Me.lblIPAddress.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblIPAddress.AutoSize = True
        Me.lblIPAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIPAddress.Location = New System.Drawing.Point(4, 20)
        Me.lblIPAddress.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblIPAddress.Name = "lblIPAddress"
        Me.lblIPAddress.Size = New System.Drawing.Size(71, 18)
        Me.lblIPAddress.TabIndex = 56
        Me.lblIPAddress.Text = "Unknown"
        Me.lblIPAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 3
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 27.5!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 27.5!))
        Me.TableLayoutPanel6.Controls.Add(Me.barCPU, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.lblPerformance, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.barRAM, 1, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(157, 178)
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(638, 59)
        Me.TableLayoutPanel6.TabIndex = 63
        '
        'barCPU
        '
        Me.barCPU.BarAvgSize = 15
        Me.barCPU.BarValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.barCPU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.barCPU.ColourCodeProgress = True
        Me.barCPU.DarkMode = False
        Me.barCPU.DisplayDontDrawProgressBar = False
        Me.barCPU.DisplayDrawValueText = False
        Me.barCPU.DisplayFillGraph = False
        Me.barCPU.DisplayGraph = True
        Me.barCPU.DisplayGridlines = True
        Me.barCPU.DisplayPeakBar = True
        Me.barCPU.DisplayTextLocation = JProgressBar.TextLocation.Auto
        Me.barCPU.DisplayTextPrefix = ""
        Me.barCPU.DisplayTextSuffix = ""
        Me.barCPU.DisplayVertical = False
        Me.barCPU.Dock = System.Windows.Forms.DockStyle.Fill
        Me.barCPU.HistoryDataSize = 10
        Me.barCPU.Location = New System.Drawing.Point(463, 3)
        Me.barCPU.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.barCPU.MaxValue = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.barCPU.Name = "barCPU"
        Me.barCPU.Size = New System.Drawing.Size(172, 53)
        Me.barCPU.TabIndex = 64
        '
        'lblPerformance
        '
        Me.lblPerformance.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPerformance.AutoSize = True
        Me.lblPerformance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPerformance.Location = New System.Drawing.Point(4, 20)
        Me.lblPerformance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPerformance.Name = "lblPerformance"
        Me.lblPerformance.Size = New System.Drawing.Size(71, 18)
        Me.lblPerformance.TabIndex = 62
        Me.lblPerformance.Text = "Unknown"
        Me.lblPerformance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'barRAM
        '
        Me.barRAM.BarAvgSize = 15
        Me.barRAM.BarValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.barRAM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.barRAM.ColourCodeProgress = True
        Me.barRAM.DarkMode = False
        Me.barRAM.DisplayDontDrawProgressBar = False
        Me.barRAM.DisplayDrawValueText = False
        Me.barRAM.DisplayFillGraph = False
        Me.barRAM.DisplayGraph = True
        Me.barRAM.DisplayGridlines = True
        Me.barRAM.DisplayPeakBar = True
        Me.barRAM.DisplayTextLocation = JProgressBar.TextLocation.Auto
        Me.barRAM.DisplayTextPrefix = ""
        Me.barRAM.DisplayTextSuffix = ""
        Me.barRAM.DisplayVertical = False
        Me.barRAM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.barRAM.HistoryDataSize = 10
        Me.barRAM.Location = New System.Drawing.Point(290, 3)
        Me.barRAM.Margin = New System.Windows.Forms.Padding(3, 3, 1, 3)
        Me.barRAM.MaxValue = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.barRAM.Name = "barRAM"
        Me.barRAM.Size = New System.Drawing.Size(171, 53)
        Me.barRAM.TabIndex = 63
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(31, 315)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 20)
        Me.Label6.TabIndex = 55
        Me.Label6.Text = "Network:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'butRefresh
        '
        Me.butRefresh.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.butRefresh.Image = My.Resources.Resources.arrow_refresh
        Me.butRefresh.Location = New System.Drawing.Point(0, 312)
        Me.butRefresh.Margin = New System.Windows.Forms.Padding(0)
        Me.butRefresh.Name = "butRefresh"
        Me.butRefresh.Size = New System.Drawing.Size(29, 27)
        Me.butRefresh.TabIndex = 57
        Me.butRefresh.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel2, 3)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 355)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(795, 39)
        Me.Panel2.TabIndex = 1
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.butStop, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.chkAutoRestartIfNotRunning, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.butQuickAccess, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.butStart, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(795, 39)
        Me.TableLayoutPanel2.TabIndex = 52
        '
        'butStop
        '
        Me.butStop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butStop.Image = My.Resources.Resources.bullet_red
        Me.butStop.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butStop.Location = New System.Drawing.Point(280, 1)
        Me.butStop.Margin = New System.Windows.Forms.Padding(3, 1, 0, 0)
        Me.butStop.Name = "butStop"
        Me.butStop.Size = New System.Drawing.Size(235, 38)
        Me.butStop.TabIndex = 52
        Me.butStop.Text = "Stop Server"
        Me.butStop.UseVisualStyleBackColor = True
        '
        'chkAutoRestartIfNotRunning
        '
        Me.chkAutoRestartIfNotRunning.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkAutoRestartIfNotRunning.AutoSize = True
        Me.chkAutoRestartIfNotRunning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkAutoRestartIfNotRunning.Image = My.Resources.Resources.arrow_restart_disabled
        Me.chkAutoRestartIfNotRunning.Location = New System.Drawing.Point(241, 1)
        Me.chkAutoRestartIfNotRunning.Margin = New System.Windows.Forms.Padding(3, 1, 0, 0)
        Me.chkAutoRestartIfNotRunning.Name = "chkAutoRestartIfNotRunning"
        Me.chkAutoRestartIfNotRunning.Size = New System.Drawing.Size(36, 38)
        Me.chkAutoRestartIfNotRunning.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.chkAutoRestartIfNotRunning, "This gives quick access to the setting 'Automatically restart if server is not ru" &
        "nning (keep alive)'.")
        Me.chkAutoRestartIfNotRunning.UseVisualStyleBackColor = True
        '
        'butQuickAccess
        '
        Me.butQuickAccess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butQuickAccess.Location = New System.Drawing.Point(518, 1)
        Me.butQuickAccess.Margin = New System.Windows.Forms.Padding(3, 1, 1, 0)
        Me.butQuickAccess.Name = "butQuickAccess"
        Me.butQuickAccess.Size = New System.Drawing.Size(276, 38)
        Me.butQuickAccess.TabIndex = 0
        Me.butQuickAccess.Text = "Quick Tasks >>"
        Me.butQuickAccess.UseVisualStyleBackColor = True
        '
        'butStart
        '
        Me.butStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butStart.Image = My.Resources.Resources.bullet_green
        Me.butStart.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butStart.Location = New System.Drawing.Point(1, 1)
        Me.butStart.Margin = New System.Windows.Forms.Padding(1, 1, 0, 0)
        Me.butStart.Name = "butStart"
        Me.butStart.Size = New System.Drawing.Size(237, 38)
        Me.butStart.TabIndex = 51
        Me.butStart.Text = "Start Server"
        Me.butStart.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(161, 79)
        Me.lblStatus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(77, 20)
        Me.lblStatus.TabIndex = 1
        Me.lblStatus.Text = "Unknown"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUpTime
        '
        Me.lblUpTime.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUpTime.AutoSize = True
        Me.lblUpTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpTime.Location = New System.Drawing.Point(161, 257)
        Me.lblUpTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUpTime.Name = "lblUpTime"
        Me.lblUpTime.Size = New System.Drawing.Size(71, 18)
        Me.lblUpTime.TabIndex = 59
        Me.lblUpTime.Text = "Unknown"
        Me.lblUpTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(31, 79)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Status:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(31, 138)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 20)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "Players:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(31, 256)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 20)
        Me.Label7.TabIndex = 58
        Me.Label7.Text = "Up-time:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.butRefreshStatus)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 60)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.TableLayoutPanel1.SetRowSpan(Me.Panel3, 2)
        Me.Panel3.Size = New System.Drawing.Size(31, 118)
        Me.Panel3.TabIndex = 60
        '
        'butRefreshStatus
        '
        Me.butRefreshStatus.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.butRefreshStatus.Image = My.Resources.Resources.arrow_refresh
        Me.butRefreshStatus.Location = New System.Drawing.Point(1, 45)
        Me.butRefreshStatus.Margin = New System.Windows.Forms.Padding(0)
        Me.butRefreshStatus.Name = "butRefreshStatus"
        Me.butRefreshStatus.Size = New System.Drawing.Size(29, 27)
        Me.butRefreshStatus.TabIndex = 58
        Me.butRefreshStatus.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(31, 197)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 20)
        Me.Label2.TabIndex = 61
        Me.Label2.Text = "Performance:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.SetColumnSpan(Me.FlowLayoutPanel2, 3)
        Me.FlowLayoutPanel2.Controls.Add(Me.lblServername)
        Me.FlowLayoutPanel2.Controls.Add(Me.lblServernameSep)
        Me.FlowLayoutPanel2.Controls.Add(Me.lblServerVersion)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(795, 60)
        Me.FlowLayoutPanel2.TabIndex = 64
        '
        'lblServername
        '
        Me.lblServername.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblServername.AutoSize = True
        Me.lblServername.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServername.Location = New System.Drawing.Point(4, 4)
        Me.lblServername.Margin = New System.Windows.Forms.Padding(4, 2, 4, 0)
        Me.lblServername.Name = "lblServername"
        Me.lblServername.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.lblServername.Size = New System.Drawing.Size(268, 28)
        Me.lblServername.TabIndex = 54
        Me.lblServername.Text = " < Game Server Manager > "
        Me.lblServername.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblServernameSep
        '
        Me.lblServernameSep.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblServernameSep.AutoSize = True
        Me.lblServernameSep.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServernameSep.Location = New System.Drawing.Point(280, 6)
        Me.lblServernameSep.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.lblServernameSep.Name = "lblServernameSep"
        Me.lblServernameSep.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.lblServernameSep.Size = New System.Drawing.Size(16, 28)
        Me.lblServernameSep.TabIndex = 56
        Me.lblServernameSep.Text = " "
        Me.lblServernameSep.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblServerVersion
        '
        Me.lblServerVersion.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblServerVersion.AutoSize = True
        Me.lblServerVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServerVersion.Location = New System.Drawing.Point(304, 6)
        Me.lblServerVersion.Margin = New System.Windows.Forms.Padding(4, 6, 4, 0)
        Me.lblServerVersion.Name = "lblServerVersion"
        Me.lblServerVersion.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.lblServerVersion.Size = New System.Drawing.Size(16, 28)
        Me.lblServerVersion.TabIndex = 55
        Me.lblServerVersion.Text = " "
        Me.lblServerVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.lblPlayersOnline, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.barPlayers, 1, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(157, 119)
        Me.TableLayoutPanel7.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(638, 59)
        Me.TableLayoutPanel7.TabIndex = 65
        '
        'lblPlayersOnline
        '
        Me.lblPlayersOnline.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPlayersOnline.AutoSize = True
        Me.lblPlayersOnline.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayersOnline.Location = New System.Drawing.Point(4, 19)
        Me.lblPlayersOnline.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPlayersOnline.Name = "lblPlayersOnline"
        Me.lblPlayersOnline.Size = New System.Drawing.Size(77, 20)
        Me.lblPlayersOnline.TabIndex = 53
        Me.lblPlayersOnline.Text = "Unknown"
        Me.lblPlayersOnline.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'barPlayers
        '
        Me.barPlayers.BarAvgSize = 15
        Me.barPlayers.BarValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.barPlayers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.barPlayers.ColourCodeProgress = False
        Me.barPlayers.DarkMode = False
        Me.barPlayers.DisplayDontDrawProgressBar = False
        Me.barPlayers.DisplayDrawValueText = False
        Me.barPlayers.DisplayFillGraph = False
        Me.barPlayers.DisplayGraph = True
        Me.barPlayers.DisplayGridlines = True
        Me.barPlayers.DisplayPeakBar = True
        Me.barPlayers.DisplayTextLocation = JProgressBar.TextLocation.Auto
        Me.barPlayers.DisplayTextPrefix = ""
        Me.barPlayers.DisplayTextSuffix = ""
        Me.barPlayers.DisplayVertical = False
        Me.barPlayers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.barPlayers.HistoryDataSize = 10
        Me.barPlayers.Location = New System.Drawing.Point(290, 3)
        Me.barPlayers.MaxValue = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.barPlayers.Name = "barPlayers"
        Me.barPlayers.Size = New System.Drawing.Size(345, 53)
        Me.barPlayers.TabIndex = 54
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.TabPage1)
        Me.tabMain.Controls.Add(Me.TabPage7)
        Me.tabMain.Controls.Add(Me.TabPage4)
        Me.tabMain.Controls.Add(Me.TabPage2)
        Me.tabMain.Controls.Add(Me.TabPage6)
        Me.tabMain.Controls.Add(Me.TabPage3)
        Me.tabMain.Controls.Add(Me.TabPage5)
        Me.tabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabMain.Location = New System.Drawing.Point(0, 0)
        Me.tabMain.Margin = New System.Windows.Forms.Padding(4)
        Me.tabMain.Multiline = True
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(811, 431)
        Me.tabMain.TabIndex = 62
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Size = New System.Drawing.Size(803, 402)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Main"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.TableLayoutPanel5)
        Me.TabPage7.Location = New System.Drawing.Point(4, 25)
        Me.TabPage7.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(803, 402)
        Me.TabPage7.TabIndex = 7
        Me.TabPage7.Text = "Telnet/RCON"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 4
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.txtTelnetReceive, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.txtTelnetSend, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.cmdTelnetSend, 3, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.butTelnetStart, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.butTelnetStop, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.butClear, 2, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.lblTelnetStatus, 3, 2)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 3
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(803, 402)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'txtTelnetReceive
        '
        Me.txtTelnetReceive.AcceptsReturn = True
        Me.txtTelnetReceive.AcceptsTab = True
        Me.TableLayoutPanel5.SetColumnSpan(Me.txtTelnetReceive, 4)
        Me.txtTelnetReceive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTelnetReceive.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelnetReceive.Location = New System.Drawing.Point(4, 4)
        Me.txtTelnetReceive.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTelnetReceive.Multiline = True
        Me.txtTelnetReceive.Name = "txtTelnetReceive"
        Me.txtTelnetReceive.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtTelnetReceive.Size = New System.Drawing.Size(795, 326)
        Me.txtTelnetReceive.TabIndex = 0
        Me.txtTelnetReceive.WordWrap = False
        '
        'txtTelnetSend
        '
        Me.txtTelnetSend.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TableLayoutPanel5.SetColumnSpan(Me.txtTelnetSend, 3)
        Me.txtTelnetSend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTelnetSend.Location = New System.Drawing.Point(4, 338)
        Me.txtTelnetSend.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTelnetSend.Name = "txtTelnetSend"
        Me.txtTelnetSend.Size = New System.Drawing.Size(592, 22)
        Me.txtTelnetSend.TabIndex = 1
        '
        'cmdTelnetSend
        '
        Me.cmdTelnetSend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdTelnetSend.Image = My.Resources.Resources.arrow_right
        Me.cmdTelnetSend.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdTelnetSend.Location = New System.Drawing.Point(604, 335)
        Me.cmdTelnetSend.Margin = New System.Windows.Forms.Padding(4, 1, 4, 4)
        Me.cmdTelnetSend.Name = "cmdTelnetSend"
        Me.cmdTelnetSend.Size = New System.Drawing.Size(195, 29)
        Me.cmdTelnetSend.TabIndex = 2
        Me.cmdTelnetSend.Text = "Send"
        Me.cmdTelnetSend.UseVisualStyleBackColor = True
        '
        'butTelnetStart
        '
        Me.butTelnetStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butTelnetStart.Image = My.Resources.Resources.bullet_green
        Me.butTelnetStart.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butTelnetStart.Location = New System.Drawing.Point(4, 369)
        Me.butTelnetStart.Margin = New System.Windows.Forms.Padding(4, 1, 4, 4)
        Me.butTelnetStart.Name = "butTelnetStart"
        Me.butTelnetStart.Size = New System.Drawing.Size(192, 29)
        Me.butTelnetStart.TabIndex = 0
        Me.butTelnetStart.Text = "Connect"
        Me.butTelnetStart.UseVisualStyleBackColor = True
        '
        'butTelnetStop
        '
        Me.butTelnetStop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butTelnetStop.Image = My.Resources.Resources.bullet_red
        Me.butTelnetStop.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butTelnetStop.Location = New System.Drawing.Point(204, 369)
        Me.butTelnetStop.Margin = New System.Windows.Forms.Padding(4, 1, 4, 4)
        Me.butTelnetStop.Name = "butTelnetStop"
        Me.butTelnetStop.Size = New System.Drawing.Size(192, 29)
        Me.butTelnetStop.TabIndex = 1
        Me.butTelnetStop.Text = "Disconnect"
        Me.butTelnetStop.UseVisualStyleBackColor = True
        '
        'butClear
        '
        Me.butClear.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butClear.Image = My.Resources.Resources.page_white
        Me.butClear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butClear.Location = New System.Drawing.Point(404, 369)
        Me.butClear.Margin = New System.Windows.Forms.Padding(4, 1, 4, 4)
        Me.butClear.Name = "butClear"
        Me.butClear.Size = New System.Drawing.Size(192, 29)
        Me.butClear.TabIndex = 2
        Me.butClear.Text = "Clear"
        Me.butClear.UseVisualStyleBackColor = True
        '
        'lblTelnetStatus
        '
        Me.lblTelnetStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTelnetStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelnetStatus.ForeColor = System.Drawing.Color.DarkRed
        Me.lblTelnetStatus.Location = New System.Drawing.Point(600, 368)
        Me.lblTelnetStatus.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTelnetStatus.Name = "lblTelnetStatus"
        Me.lblTelnetStatus.Size = New System.Drawing.Size(203, 34)
        Me.lblTelnetStatus.TabIndex = 3
        Me.lblTelnetStatus.Text = "Disconnected"
        Me.lblTelnetStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.lstServerInfo)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(803, 402)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Detailed Info."
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'lstServerInfo
        '
        Me.lstServerInfo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Key, Me.Value})
        Me.lstServerInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstServerInfo.FullRowSelect = True
        Me.lstServerInfo.HideSelection = False
        Me.lstServerInfo.Location = New System.Drawing.Point(0, 0)
        Me.lstServerInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.lstServerInfo.Name = "lstServerInfo"
        Me.lstServerInfo.Size = New System.Drawing.Size(803, 402)
        Me.lstServerInfo.TabIndex = 0
        Me.lstServerInfo.UseCompatibleStateImageBehavior = False
        Me.lstServerInfo.View = System.Windows.Forms.View.Details
        '
        'Key
        '
        Me.Key.Text = "Key"
        Me.Key.Width = 200
        '
        'Value
        '
        Me.Value.Text = "Value"
        Me.Value.Width = 200
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.pnlSplitter1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(803, 402)
        Me.TabPage2.TabIndex = 4
        Me.TabPage2.Text = "Players Online"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'pnlSplitter1
        '
        Me.pnlSplitter1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSplitter1.Location = New System.Drawing.Point(0, 0)
        Me.pnlSplitter1.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlSplitter1.Name = "pnlSplitter1"
        Me.pnlSplitter1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'pnlSplitter1.Panel1
        '
        Me.pnlSplitter1.Panel1.Controls.Add(Me.Panel5)
        '
        'pnlSplitter1.Panel2
        '
        Me.pnlSplitter1.Panel2.Controls.Add(Me.Panel4)
        Me.pnlSplitter1.Size = New System.Drawing.Size(803, 402)
        Me.pnlSplitter1.SplitterDistance = 199
        Me.pnlSplitter1.TabIndex = 3
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.chtPlayers)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(803, 199)
        Me.Panel5.TabIndex = 0
        '
        'chtPlayers
        '
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea1.AxisX.MajorTickMark.LineColor = System.Drawing.Color.LightGray
        ChartArea1.AxisX.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea1.AxisX.MinorTickMark.LineColor = System.Drawing.Color.LightGray
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea1.AxisY.MajorTickMark.LineColor = System.Drawing.Color.LightGray
        ChartArea1.AxisY.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea1.AxisY.MinorTickMark.LineColor = System.Drawing.Color.LightGray
        ChartArea1.InnerPlotPosition.Auto = False
        ChartArea1.InnerPlotPosition.Height = 74.92021!
        ChartArea1.InnerPlotPosition.Width = 86.60645!
        ChartArea1.InnerPlotPosition.X = 6.69141!
        ChartArea1.InnerPlotPosition.Y = 6.70213!
        ChartArea1.Name = "ChartArea1"
        ChartArea1.Position.Auto = False
        ChartArea1.Position.Height = 94.0!
        ChartArea1.Position.Width = 94.0!
        ChartArea1.Position.X = 3.0!
        ChartArea1.Position.Y = 3.0!
        Me.chtPlayers.ChartAreas.Add(ChartArea1)
        Me.chtPlayers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chtPlayers.Location = New System.Drawing.Point(0, 0)
        Me.chtPlayers.Margin = New System.Windows.Forms.Padding(4)
        Me.chtPlayers.Name = "chtPlayers"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series1.Name = "Players"
        Series1.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
        Me.chtPlayers.Series.Add(Series1)
        Me.chtPlayers.Size = New System.Drawing.Size(803, 199)
        Me.chtPlayers.TabIndex = 0
        Me.chtPlayers.Text = "Chart1"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.lstPlayers)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(803, 198)
        Me.Panel4.TabIndex = 0
        '
        'lstPlayers
        '
        Me.lstPlayers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lstPlayers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstPlayers.FullRowSelect = True
        Me.lstPlayers.HideSelection = False
        Me.lstPlayers.Location = New System.Drawing.Point(0, 0)
        Me.lstPlayers.Margin = New System.Windows.Forms.Padding(4)
        Me.lstPlayers.Name = "lstPlayers"
        Me.lstPlayers.Size = New System.Drawing.Size(803, 198)
        Me.lstPlayers.TabIndex = 1
        Me.lstPlayers.UseCompatibleStateImageBehavior = False
        Me.lstPlayers.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Player"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Ping"
        Me.ColumnHeader2.Width = 50
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Score"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Time"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Team"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.pnlSplitter2)
        Me.TabPage6.Location = New System.Drawing.Point(4, 25)
        Me.TabPage6.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage6.Size = New System.Drawing.Size(803, 402)
        Me.TabPage6.TabIndex = 6
        Me.TabPage6.Text = "Performance"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'pnlSplitter2
        '
        Me.pnlSplitter2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSplitter2.Location = New System.Drawing.Point(4, 4)
        Me.pnlSplitter2.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlSplitter2.Name = "pnlSplitter2"
        Me.pnlSplitter2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'pnlSplitter2.Panel1
        '
        Me.pnlSplitter2.Panel1.Controls.Add(Me.chtPerformance)
        '
        'pnlSplitter2.Panel2
        '
        Me.pnlSplitter2.Panel2.Controls.Add(Me.chtNIC)
        Me.pnlSplitter2.Size = New System.Drawing.Size(795, 394)
        Me.pnlSplitter2.SplitterDistance = 186
        Me.pnlSplitter2.TabIndex = 3
        '
        'chtPerformance
        '
        ChartArea2.AxisX.MajorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea2.AxisX.MajorTickMark.LineColor = System.Drawing.Color.LightGray
        ChartArea2.AxisX.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea2.AxisX.MinorTickMark.LineColor = System.Drawing.Color.LightGray
        ChartArea2.AxisY.MajorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea2.AxisY.MajorTickMark.LineColor = System.Drawing.Color.LightGray
        ChartArea2.AxisY.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea2.AxisY.MinorTickMark.LineColor = System.Drawing.Color.LightGray
        ChartArea2.Name = "ChartArea1"
        Me.chtPerformance.ChartAreas.Add(ChartArea2)
        Me.chtPerformance.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Name = "Legend1"
        Me.chtPerformance.Legends.Add(Legend1)
        Me.chtPerformance.Location = New System.Drawing.Point(0, 0)
        Me.chtPerformance.Margin = New System.Windows.Forms.Padding(4)
        Me.chtPerformance.Name = "chtPerformance"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Legend = "Legend1"
        Series2.Name = "RAM"
        Series2.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.Legend = "Legend1"
        Series3.Name = "CPU"
        Series3.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
        Me.chtPerformance.Series.Add(Series2)
        Me.chtPerformance.Series.Add(Series3)
        Me.chtPerformance.Size = New System.Drawing.Size(795, 186)
        Me.chtPerformance.TabIndex = 2
        Me.chtPerformance.Text = "Chart1"
        '
        'chtNIC
        '
        ChartArea3.AxisX.MajorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea3.AxisX.MajorTickMark.LineColor = System.Drawing.Color.LightGray
        ChartArea3.AxisX.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea3.AxisX.MinorTickMark.LineColor = System.Drawing.Color.LightGray
        ChartArea3.AxisY.MajorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea3.AxisY.MajorTickMark.LineColor = System.Drawing.Color.LightGray
        ChartArea3.AxisY.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea3.AxisY.MinorTickMark.LineColor = System.Drawing.Color.LightGray
        ChartArea3.Name = "ChartArea1"
        Me.chtNIC.ChartAreas.Add(ChartArea3)
        Me.chtNIC.Dock = System.Windows.Forms.DockStyle.Fill
        Legend2.Name = "Legend1"
        Me.chtNIC.Legends.Add(Legend2)
        Me.chtNIC.Location = New System.Drawing.Point(0, 0)
        Me.chtNIC.Margin = New System.Windows.Forms.Padding(4)
        Me.chtNIC.Name = "chtNIC"
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4.Legend = "Legend1"
        Series4.Name = "MBits In"
        Series4.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series5.Legend = "Legend1"
        Series5.Name = "MBits Out"
        Series5.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
        Me.chtNIC.Series.Add(Series4)
        Me.chtNIC.Series.Add(Series5)
        Me.chtNIC.Size = New System.Drawing.Size(795, 203)
        Me.chtNIC.TabIndex = 5
        Me.chtNIC.Text = "chtNIC"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(803, 402)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Settings/Tools"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.butPerformFullMaintenance, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.butRunMaintenanceProgram, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.butBackupNow, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.butSettings, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.butPutty, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.butServerSettings, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.butFolder, 2, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.butAdminPanel, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.butBrowseGameDataFolder, 2, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.butBrowseBackupFolder, 2, 5)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 6
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(803, 402)
        Me.TableLayoutPanel3.TabIndex = 4
        '
        'butPerformFullMaintenance
        '
        Me.butPerformFullMaintenance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butPerformFullMaintenance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPerformFullMaintenance.Image = My.Resources.Resources.server_connect
        Me.butPerformFullMaintenance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butPerformFullMaintenance.Location = New System.Drawing.Point(4, 329)
        Me.butPerformFullMaintenance.Margin = New System.Windows.Forms.Padding(4)
        Me.butPerformFullMaintenance.Name = "butPerformFullMaintenance"
        Me.butPerformFullMaintenance.Size = New System.Drawing.Size(380, 69)
        Me.butPerformFullMaintenance.TabIndex = 7
        Me.butPerformFullMaintenance.Text = "Perform Maintenance"
        Me.ToolTip1.SetToolTip(Me.butPerformFullMaintenance, "This backs up game data and then performs a ""timed restart"" now, including running " &
        "any program specified under timed restart.")
        Me.butPerformFullMaintenance.UseVisualStyleBackColor = True
        '
        'butRunMaintenanceProgram
        '
        Me.butRunMaintenanceProgram.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butRunMaintenanceProgram.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butRunMaintenanceProgram.Image = My.Resources.Resources.application_xp_terminal
        Me.butRunMaintenanceProgram.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butRunMaintenanceProgram.Location = New System.Drawing.Point(4, 254)
        Me.butRunMaintenanceProgram.Margin = New System.Windows.Forms.Padding(4)
        Me.butRunMaintenanceProgram.Name = "butRunMaintenanceProgram"
        Me.butRunMaintenanceProgram.Size = New System.Drawing.Size(380, 67)
        Me.butRunMaintenanceProgram.TabIndex = 6
        Me.butRunMaintenanceProgram.Text = "Run Maintenance Program"
        Me.butRunMaintenanceProgram.UseVisualStyleBackColor = True
        '
        'butBackupNow
        '
        Me.butBackupNow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butBackupNow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butBackupNow.Image = My.Resources.Resources.disk
        Me.butBackupNow.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butBackupNow.Location = New System.Drawing.Point(4, 179)
        Me.butBackupNow.Margin = New System.Windows.Forms.Padding(4)
        Me.butBackupNow.Name = "butBackupNow"
        Me.butBackupNow.Size = New System.Drawing.Size(380, 67)
        Me.butBackupNow.TabIndex = 5
        Me.butBackupNow.Text = "Backup Game Data"
        Me.butBackupNow.UseVisualStyleBackColor = True
        '
        'butSettings
        '
        Me.butSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSettings.Image = My.Resources.Resources.cog
        Me.butSettings.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butSettings.Location = New System.Drawing.Point(4, 4)
        Me.butSettings.Margin = New System.Windows.Forms.Padding(4)
        Me.butSettings.Name = "butSettings"
        Me.butSettings.Size = New System.Drawing.Size(380, 67)
        Me.butSettings.TabIndex = 0
        Me.butSettings.Text = "Program Settings"
        Me.butSettings.UseVisualStyleBackColor = True
        '
        'butPutty
        '
        Me.butPutty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butPutty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPutty.Image = My.Resources.Resources.application_xp_terminal
        Me.butPutty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butPutty.Location = New System.Drawing.Point(419, 4)
        Me.butPutty.Margin = New System.Windows.Forms.Padding(4)
        Me.butPutty.Name = "butPutty"
        Me.butPutty.Size = New System.Drawing.Size(380, 67)
        Me.butPutty.TabIndex = 1
        Me.butPutty.Text = "Telnet to Server (external app)"
        Me.butPutty.UseVisualStyleBackColor = True
        '
        'butServerSettings
        '
        Me.butServerSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butServerSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butServerSettings.Image = My.Resources.Resources.cog
        Me.butServerSettings.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butServerSettings.Location = New System.Drawing.Point(4, 79)
        Me.butServerSettings.Margin = New System.Windows.Forms.Padding(4)
        Me.butServerSettings.Name = "butServerSettings"
        Me.butServerSettings.Size = New System.Drawing.Size(380, 67)
        Me.butServerSettings.TabIndex = 2
        Me.butServerSettings.Text = "Server Settings"
        Me.butServerSettings.UseVisualStyleBackColor = True
        '
        'butFolder
        '
        Me.butFolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFolder.Image = My.Resources.Resources.folder
        Me.butFolder.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butFolder.Location = New System.Drawing.Point(419, 179)
        Me.butFolder.Margin = New System.Windows.Forms.Padding(4)
        Me.butFolder.Name = "butFolder"
        Me.butFolder.Size = New System.Drawing.Size(380, 67)
        Me.butFolder.TabIndex = 3
        Me.butFolder.Text = "Browse Game Folder"
        Me.butFolder.UseVisualStyleBackColor = True
        '
        'butAdminPanel
        '
        Me.butAdminPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butAdminPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butAdminPanel.Image = My.Resources.Resources.page_white_world
        Me.butAdminPanel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butAdminPanel.Location = New System.Drawing.Point(419, 79)
        Me.butAdminPanel.Margin = New System.Windows.Forms.Padding(4)
        Me.butAdminPanel.Name = "butAdminPanel"
        Me.butAdminPanel.Size = New System.Drawing.Size(380, 67)
        Me.butAdminPanel.TabIndex = 4
        Me.butAdminPanel.Text = "Web Admin Panel"
        Me.butAdminPanel.UseVisualStyleBackColor = True
        '
        'butBrowseGameDataFolder
        '
        Me.butBrowseGameDataFolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butBrowseGameDataFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butBrowseGameDataFolder.Image = My.Resources.Resources.folder
        Me.butBrowseGameDataFolder.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butBrowseGameDataFolder.Location = New System.Drawing.Point(419, 254)
        Me.butBrowseGameDataFolder.Margin = New System.Windows.Forms.Padding(4)
        Me.butBrowseGameDataFolder.Name = "butBrowseGameDataFolder"
        Me.butBrowseGameDataFolder.Size = New System.Drawing.Size(380, 67)
        Me.butBrowseGameDataFolder.TabIndex = 8
        Me.butBrowseGameDataFolder.Text = "Browse Game Data Folder"
        Me.butBrowseGameDataFolder.UseVisualStyleBackColor = True
        '
        'butBrowseBackupFolder
        '
        Me.butBrowseBackupFolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butBrowseBackupFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butBrowseBackupFolder.Image = My.Resources.Resources.folder
        Me.butBrowseBackupFolder.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butBrowseBackupFolder.Location = New System.Drawing.Point(419, 329)
        Me.butBrowseBackupFolder.Margin = New System.Windows.Forms.Padding(4)
        Me.butBrowseBackupFolder.Name = "butBrowseBackupFolder"
        Me.butBrowseBackupFolder.Size = New System.Drawing.Size(380, 69)
        Me.butBrowseBackupFolder.TabIndex = 9
        Me.butBrowseBackupFolder.Text = "Browse Backups Folder"
        Me.butBrowseBackupFolder.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage5.Size = New System.Drawing.Size(803, 402)
        Me.TabPage5.TabIndex = 5
        Me.TabPage5.Text = "Game Specific Tools"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.butGravCommandLineGen, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label3, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.butINIParser, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.butGRAVBrowseCfg, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Label4, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.butEmpyrionPlayfields, 2, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.butEmpyrionPlayers, 2, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.butEmpyrionKick, 2, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.butEmpyrionBan, 2, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.butEmpyrionSay, 2, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.Label8, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.butINIFileParser, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.butNWNCommandLineGen, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.butEmpyrionTelnetParser, 2, 7)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(4, 4)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 8
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(795, 394)
        Me.TableLayoutPanel4.TabIndex = 5
        '
        'butGravCommandLineGen
        '
        Me.butGravCommandLineGen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butGravCommandLineGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butGravCommandLineGen.Location = New System.Drawing.Point(4, 116)
        Me.butGravCommandLineGen.Margin = New System.Windows.Forms.Padding(4)
        Me.butGravCommandLineGen.Name = "butGravCommandLineGen"
        Me.butGravCommandLineGen.Size = New System.Drawing.Size(376, 48)
        Me.butGravCommandLineGen.TabIndex = 8
        Me.butGravCommandLineGen.Text = "Command Line Generator"
        Me.ToolTip1.SetToolTip(Me.butGravCommandLineGen, "Quickly and easily create the correct command line parameters for a GRAV server.")
        Me.butGravCommandLineGen.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(162, 88)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 20)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "GRAV"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'butINIParser
        '
        Me.butINIParser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butINIParser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butINIParser.Location = New System.Drawing.Point(4, 172)
        Me.butINIParser.Margin = New System.Windows.Forms.Padding(4)
        Me.butINIParser.Name = "butINIParser"
        Me.butINIParser.Size = New System.Drawing.Size(376, 48)
        Me.butINIParser.TabIndex = 15
        Me.butINIParser.Text = "Advanced Settings - INI Parser"
        Me.ToolTip1.SetToolTip(Me.butINIParser, "Parses all configuration files for GRAV and displays them in a list." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "You can then sort, se" &
        "arch and edit every single configuration setting for GRAV.")
        Me.butINIParser.UseVisualStyleBackColor = True
        '
        'butGRAVBrowseCfg
        '
        Me.butGRAVBrowseCfg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butGRAVBrowseCfg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butGRAVBrowseCfg.Location = New System.Drawing.Point(4, 228)
        Me.butGRAVBrowseCfg.Margin = New System.Windows.Forms.Padding(4)
        Me.butGRAVBrowseCfg.Name = "butGRAVBrowseCfg"
        Me.butGRAVBrowseCfg.Size = New System.Drawing.Size(376, 48)
        Me.butGRAVBrowseCfg.TabIndex = 11
        Me.butGRAVBrowseCfg.Text = "Browse Config Folder"
        Me.butGRAVBrowseCfg.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(559, 88)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 20)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Empyrion"
        '
        'butEmpyrionPlayfields
        '
        Me.butEmpyrionPlayfields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butEmpyrionPlayfields.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butEmpyrionPlayfields.Location = New System.Drawing.Point(415, 172)
        Me.butEmpyrionPlayfields.Margin = New System.Windows.Forms.Padding(4)
        Me.butEmpyrionPlayfields.Name = "butEmpyrionPlayfields"
        Me.butEmpyrionPlayfields.Size = New System.Drawing.Size(376, 48)
        Me.butEmpyrionPlayfields.TabIndex = 18
        Me.butEmpyrionPlayfields.Text = "Playfield Information (Telnet)"
        Me.butEmpyrionPlayfields.UseVisualStyleBackColor = True
        '
        'butEmpyrionPlayers
        '
        Me.butEmpyrionPlayers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butEmpyrionPlayers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butEmpyrionPlayers.Location = New System.Drawing.Point(415, 116)
        Me.butEmpyrionPlayers.Margin = New System.Windows.Forms.Padding(4)
        Me.butEmpyrionPlayers.Name = "butEmpyrionPlayers"
        Me.butEmpyrionPlayers.Size = New System.Drawing.Size(376, 48)
        Me.butEmpyrionPlayers.TabIndex = 19
        Me.butEmpyrionPlayers.Text = "Players Online (Telnet)"
        Me.butEmpyrionPlayers.UseVisualStyleBackColor = True
        '
        'butEmpyrionKick
        '
        Me.butEmpyrionKick.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butEmpyrionKick.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butEmpyrionKick.Location = New System.Drawing.Point(415, 228)
        Me.butEmpyrionKick.Margin = New System.Windows.Forms.Padding(4)
        Me.butEmpyrionKick.Name = "butEmpyrionKick"
        Me.butEmpyrionKick.Size = New System.Drawing.Size(376, 48)
        Me.butEmpyrionKick.TabIndex = 20
        Me.butEmpyrionKick.Text = "Kick Player (Telnet)"
        Me.butEmpyrionKick.UseVisualStyleBackColor = True
        '
        'butEmpyrionBan
        '
        Me.butEmpyrionBan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butEmpyrionBan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butEmpyrionBan.Location = New System.Drawing.Point(415, 284)
        Me.butEmpyrionBan.Margin = New System.Windows.Forms.Padding(4)
        Me.butEmpyrionBan.Name = "butEmpyrionBan"
        Me.butEmpyrionBan.Size = New System.Drawing.Size(376, 48)
        Me.butEmpyrionBan.TabIndex = 21
        Me.butEmpyrionBan.Text = "Ban Player (Telnet)"
        Me.butEmpyrionBan.UseVisualStyleBackColor = True
        '
        'butEmpyrionSay
        '
        Me.butEmpyrionSay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butEmpyrionSay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butEmpyrionSay.Location = New System.Drawing.Point(415, 340)
        Me.butEmpyrionSay.Margin = New System.Windows.Forms.Padding(4)
        Me.butEmpyrionSay.Name = "butEmpyrionSay"
        Me.butEmpyrionSay.Size = New System.Drawing.Size(376, 50)
        Me.butEmpyrionSay.TabIndex = 22
        Me.butEmpyrionSay.Text = "Broadcast Server Message (Telnet)"
        Me.butEmpyrionSay.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(166, 312)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(52, 20)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "NWN"
        '
        'butINIFileParser
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.butINIFileParser, 3)
        Me.butINIFileParser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butINIFileParser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butINIFileParser.Location = New System.Drawing.Point(4, 4)
        Me.butINIFileParser.Margin = New System.Windows.Forms.Padding(4)
        Me.butINIFileParser.Name = "butINIFileParser"
        Me.butINIFileParser.Size = New System.Drawing.Size(787, 48)
        Me.butINIFileParser.TabIndex = 25
        Me.butINIFileParser.Text = "INI File Parser / Viewer / Editor"
        Me.ToolTip1.SetToolTip(Me.butINIFileParser, "Parses all INI files and displays them in a list." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "You can then sort, search and edit every" &
        " single configuration setting from one screen.")
        Me.butINIFileParser.UseVisualStyleBackColor = True
        '
        'butNWNCommandLineGen
        '
        Me.butNWNCommandLineGen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butNWNCommandLineGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butNWNCommandLineGen.Location = New System.Drawing.Point(4, 340)
        Me.butNWNCommandLineGen.Margin = New System.Windows.Forms.Padding(4)
        Me.butNWNCommandLineGen.Name = "butNWNCommandLineGen"
        Me.butNWNCommandLineGen.Size = New System.Drawing.Size(376, 50)
        Me.butNWNCommandLineGen.TabIndex = 24
        Me.butNWNCommandLineGen.Text = "Command Line Generator"
        Me.ToolTip1.SetToolTip(Me.butNWNCommandLineGen, "Quickly and easily create the correct command line parameters for a NWN server.")
        Me.butNWNCommandLineGen.UseVisualStyleBackColor = True
        '
        'butEmpyrionTelnetParser
        '
        Me.butEmpyrionTelnetParser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.butEmpyrionTelnetParser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butEmpyrionTelnetParser.Location = New System.Drawing.Point(388, 340)
        Me.butEmpyrionTelnetParser.Margin = New System.Windows.Forms.Padding(4)
        Me.butEmpyrionTelnetParser.Name = "butEmpyrionTelnetParser"
        Me.butEmpyrionTelnetParser.Size = New System.Drawing.Size(19, 39)
        Me.butEmpyrionTelnetParser.TabIndex = 17
        Me.butEmpyrionTelnetParser.Text = "Server Information"
        Me.ToolTip1.SetToolTip(Me.butEmpyrionTelnetParser, "This screen parses Telnet data to retrieve detailed information on the running se" &
        "rver.")
        Me.butEmpyrionTelnetParser.UseVisualStyleBackColor = True
        '
        'stsBar
        '
        Me.stsBar.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.stsBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stsBarText, Me.stsBarTextBackup, Me.stsBarTextUpdate, Me.stsBarText2})
        Me.stsBar.Location = New System.Drawing.Point(0, 431)
        Me.stsBar.Name = "stsBar"
        Me.stsBar.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.stsBar.Size = New System.Drawing.Size(811, 26)
        Me.stsBar.TabIndex = 63
        Me.stsBar.Text = "StatusStrip1"
        '
        'stsBarText
        '
        Me.stsBarText.Image = My.Resources.Resources.arrow_refresh
        Me.stsBarText.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stsBarText.Name = "stsBarText"
        Me.stsBarText.Size = New System.Drawing.Size(257, 20)
        Me.stsBarText.Spring = True
        Me.stsBarText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'stsBarTextBackup
        '
        Me.stsBarTextBackup.Image = My.Resources.Resources.disk
        Me.stsBarTextBackup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stsBarTextBackup.Name = "stsBarTextBackup"
        Me.stsBarTextBackup.Size = New System.Drawing.Size(257, 20)
        Me.stsBarTextBackup.Spring = True
        Me.stsBarTextBackup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'stsBarTextUpdate
        '
        Me.stsBarTextUpdate.Image = My.Resources.Resources.magnifier_zoom_in
        Me.stsBarTextUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stsBarTextUpdate.Name = "stsBarTextUpdate"
        Me.stsBarTextUpdate.Size = New System.Drawing.Size(257, 20)
        Me.stsBarTextUpdate.Spring = True
        Me.stsBarTextUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'stsBarText2
        '
        Me.stsBarText2.Image = My.Resources.Resources.magnifier
        Me.stsBarText2.Name = "stsBarText2"
        Me.stsBarText2.Size = New System.Drawing.Size(20, 20)
        Me.stsBarText2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.tabMain)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(811, 431)
        Me.pnlMain.TabIndex = 64
        '
        'bgwIPAddress
        '
        Me.bgwIPAddress.WorkerReportsProgress = True
        Me.bgwIPAddress.WorkerSupportsCancellation = True
        '
        'timRefresh
        '
        Me.timRefresh.Interval = 1000
        '
        'bgwGetServerInfo
        '
        Me.bgwGetServerInfo.WorkerReportsProgress = True
        Me.bgwGetServerInfo.WorkerSupportsCancellation = True
        '
        'bgwBackup
        '
        Me.bgwBackup.WorkerReportsProgress = True
        Me.bgwBackup.WorkerSupportsCancellation = True
        '
        'bgwRunBeforeStartCheck
        '
        Me.bgwRunBeforeStartCheck.WorkerReportsProgress = True
        Me.bgwRunBeforeStartCheck.WorkerSupportsCancellation = True
        '
        'bgwProcessUsage
        '
        Me.bgwProcessUsage.WorkerReportsProgress = True
        Me.bgwProcessUsage.WorkerSupportsCancellation = True
        '
        'bgwTelnet
        '
        Me.bgwTelnet.WorkerReportsProgress = True
        Me.bgwTelnet.WorkerSupportsCancellation = True
        '
        'mnuQuickTasks
        '
        Me.mnuQuickTasks.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.mnuQuickTasks.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuQuickTasksRestart, Me.mnuQuickTasksBackup, Me.mnuQuickTasksRunNoCMD, Me.mnuQuickTasksMaintenance, Me.mnuQuickTasksRunMaintenance, Me.mnuQuickTasksCMD1, Me.mnuQuickTasksCMD2, Me.ToolStripSeparator1, Me.mnuQuickTasksProgramSettings, Me.mnuQuickTasksServerSettings, Me.ToolStripSeparator3, Me.mnuQuickTasksINIParser, Me.mnuQuickTasksViewLog, Me.mnuQuickTasksChangeProfile, Me.ToolStripSeparator2, Me.mnuQuickTasksIsUpdateAvailable})
        Me.mnuQuickTasks.Name = "mnuQuickTasks"
        Me.mnuQuickTasks.Size = New System.Drawing.Size(291, 360)
        '
        'mnuQuickTasksRestart
        '
        Me.mnuQuickTasksRestart.Image = My.Resources.Resources.arrow_refresh
        Me.mnuQuickTasksRestart.Name = "mnuQuickTasksRestart"
        Me.mnuQuickTasksRestart.Size = New System.Drawing.Size(290, 26)
        Me.mnuQuickTasksRestart.Text = "Restart"
        '
        'mnuQuickTasksBackup
        '
        Me.mnuQuickTasksBackup.Image = My.Resources.Resources.disk
        Me.mnuQuickTasksBackup.Name = "mnuQuickTasksBackup"
        Me.mnuQuickTasksBackup.Size = New System.Drawing.Size(290, 26)
        Me.mnuQuickTasksBackup.Text = "Backup"
        '
        'mnuQuickTasksRunNoCMD
        '
        Me.mnuQuickTasksRunNoCMD.Image = My.Resources.Resources.bullet_green
        Me.mnuQuickTasksRunNoCMD.Name = "mnuQuickTasksRunNoCMD"
        Me.mnuQuickTasksRunNoCMD.Size = New System.Drawing.Size(290, 26)
        Me.mnuQuickTasksRunNoCMD.Text = "Start Server (no command-line)"
        '
        'mnuQuickTasksMaintenance
        '
        Me.mnuQuickTasksMaintenance.Image = My.Resources.Resources.server_connect
        Me.mnuQuickTasksMaintenance.Name = "mnuQuickTasksMaintenance"
        Me.mnuQuickTasksMaintenance.Size = New System.Drawing.Size(290, 26)
        Me.mnuQuickTasksMaintenance.Text = "Perform Maintenance"
        '
        'mnuQuickTasksRunMaintenance
        '
        Me.mnuQuickTasksRunMaintenance.Image = My.Resources.Resources.application_xp_terminal
        Me.mnuQuickTasksRunMaintenance.Name = "mnuQuickTasksRunMaintenance"
        Me.mnuQuickTasksRunMaintenance.Size = New System.Drawing.Size(290, 26)
        Me.mnuQuickTasksRunMaintenance.Text = "Run Maintenance Program"
        '
        'mnuQuickTasksCMD1
        '
        Me.mnuQuickTasksCMD1.Image = My.Resources.Resources.application_xp_terminal
        Me.mnuQuickTasksCMD1.Name = "mnuQuickTasksCMD1"
        Me.mnuQuickTasksCMD1.Size = New System.Drawing.Size(290, 26)
        Me.mnuQuickTasksCMD1.Text = "Switch to Parameter Set #1"
        '
        'mnuQuickTasksCMD2
        '
        Me.mnuQuickTasksCMD2.Image = My.Resources.Resources.application_xp_terminal
        Me.mnuQuickTasksCMD2.Name = "mnuQuickTasksCMD2"
        Me.mnuQuickTasksCMD2.Size = New System.Drawing.Size(290, 26)
        Me.mnuQuickTasksCMD2.Text = "Switch to Parameter Set #2"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(287, 6)
        '
        'mnuQuickTasksProgramSettings
        '
        Me.mnuQuickTasksProgramSettings.Image = My.Resources.Resources.cog
        Me.mnuQuickTasksProgramSettings.Name = "mnuQuickTasksProgramSettings"
        Me.mnuQuickTasksProgramSettings.Size = New System.Drawing.Size(290, 26)
        Me.mnuQuickTasksProgramSettings.Text = "GSM Settings"
        '
        'mnuQuickTasksServerSettings
        '
        Me.mnuQuickTasksServerSettings.Image = My.Resources.Resources.cog
        Me.mnuQuickTasksServerSettings.Name = "mnuQuickTasksServerSettings"
        Me.mnuQuickTasksServerSettings.Size = New System.Drawing.Size(290, 26)
        Me.mnuQuickTasksServerSettings.Text = "Server Settings"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(287, 6)
        '
        'mnuQuickTasksINIParser
        '
        Me.mnuQuickTasksINIParser.Image = My.Resources.Resources.magnifier
        Me.mnuQuickTasksINIParser.Name = "mnuQuickTasksINIParser"
        Me.mnuQuickTasksINIParser.Size = New System.Drawing.Size(290, 26)
        Me.mnuQuickTasksINIParser.Text = "INI Parser"
        '
        'mnuQuickTasksViewLog
        '
        Me.mnuQuickTasksViewLog.Image = My.Resources.Resources.page_white
        Me.mnuQuickTasksViewLog.Name = "mnuQuickTasksViewLog"
        Me.mnuQuickTasksViewLog.Size = New System.Drawing.Size(290, 26)
        Me.mnuQuickTasksViewLog.Text = "View GSM Logfile"
        '
        'mnuQuickTasksChangeProfile
        '
        Me.mnuQuickTasksChangeProfile.Image = My.Resources.Resources.folder1
        Me.mnuQuickTasksChangeProfile.Name = "mnuQuickTasksChangeProfile"
        Me.mnuQuickTasksChangeProfile.Size = New System.Drawing.Size(290, 26)
        Me.mnuQuickTasksChangeProfile.Text = "Change Profile"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(287, 6)
        '
        'mnuQuickTasksIsUpdateAvailable
        '
        Me.mnuQuickTasksIsUpdateAvailable.Image = My.Resources.Resources.magnifier_zoom_in
        Me.mnuQuickTasksIsUpdateAvailable.Name = "mnuQuickTasksIsUpdateAvailable"
        Me.mnuQuickTasksIsUpdateAvailable.Size = New System.Drawing.Size(290, 26)
        Me.mnuQuickTasksIsUpdateAvailable.Text = "Game Update Check"
        '
        'bgwUpdateCheck
        '
        Me.bgwUpdateCheck.WorkerReportsProgress = True
        Me.bgwUpdateCheck.WorkerSupportsCancellation = True
        '
        'bgwUpdateCheckManual
        '
        Me.bgwUpdateCheckManual.WorkerReportsProgress = True
        Me.bgwUpdateCheckManual.WorkerSupportsCancellation = True
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(811, 457)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.stsBar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Main"
        Me.Text = "Game Server Manager"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.tabMain.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.pnlSplitter1.Panel1.ResumeLayout(False)
        Me.pnlSplitter1.Panel2.ResumeLayout(False)
        CType(Me.pnlSplitter1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSplitter1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.chtPlayers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.pnlSplitter2.Panel1.ResumeLayout(False)
        Me.pnlSplitter2.Panel2.ResumeLayout(False)
        CType(Me.pnlSplitter2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSplitter2.ResumeLayout(False)
        CType(Me.chtPerformance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chtNIC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.stsBar.ResumeLayout(False)
        Me.stsBar.PerformLayout()
        Me.pnlMain.ResumeLayout(False)
        Me.mnuQuickTasks.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
