<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GravCommandLine
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GravCommandLine))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCommandLine = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtServerName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.numMaxPlayers = New System.Windows.Forms.NumericUpDown()
        Me.txtGamePassword = New System.Windows.Forms.TextBox()
        Me.txtAdminPassword = New System.Windows.Forms.TextBox()
        Me.chkGamePassword = New System.Windows.Forms.CheckBox()
        Me.numPort = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.numClientPort = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.numQueryPort = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.butClose = New System.Windows.Forms.Button()
        Me.butCopy = New System.Windows.Forms.Button()
        Me.chkPVP = New System.Windows.Forms.CheckBox()
        Me.txtCloudFolder = New System.Windows.Forms.TextBox()
        Me.chkCloudFolder = New System.Windows.Forms.CheckBox()
        Me.chkAdminPassword = New System.Windows.Forms.CheckBox()
        Me.chkMultihome = New System.Windows.Forms.CheckBox()
        Me.txtMultiHome = New System.Windows.Forms.TextBox()
        Me.butSet = New System.Windows.Forms.Button()
        Me.chkMetaverse = New System.Windows.Forms.CheckBox()
        Me.txtMetaverse = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkLocalAddress = New System.Windows.Forms.CheckBox()
        Me.numPortOffset = New System.Windows.Forms.NumericUpDown()
        Me.chkMetaversePortOffset = New System.Windows.Forms.CheckBox()
        Me.chkPlanetCDO = New System.Windows.Forms.CheckBox()
        Me.txtPlanetCDO = New System.Windows.Forms.TextBox()
        Me.chkDontAdvertiseOnSteam = New System.Windows.Forms.CheckBox()
        Me.chkOnlyStartHomePlanet = New System.Windows.Forms.CheckBox()
        Me.chkMultipleHomePlanets = New System.Windows.Forms.CheckBox()
        Me.numMultipleHomePlanets = New System.Windows.Forms.NumericUpDown()
        Me.chkBasesDecay = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboPlanetMoon = New System.Windows.Forms.ComboBox()
        CType(Me.numMaxPlayers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numClientPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numQueryPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPortOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMultipleHomePlanets, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(474, 36)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "You can use this screen to quickly and easily generate the desired command line p" &
    "arameters for a GRAV server."
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(501, 24)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "GRAV Server - Command Line Generator"
        '
        'txtCommandLine
        '
        Me.txtCommandLine.Location = New System.Drawing.Point(12, 470)
        Me.txtCommandLine.Multiline = True
        Me.txtCommandLine.Name = "txtCommandLine"
        Me.txtCommandLine.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCommandLine.Size = New System.Drawing.Size(474, 55)
        Me.txtCommandLine.TabIndex = 22
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Server Name:"
        '
        'txtServerName
        '
        Me.txtServerName.Location = New System.Drawing.Point(108, 76)
        Me.txtServerName.Name = "txtServerName"
        Me.txtServerName.Size = New System.Drawing.Size(311, 20)
        Me.txtServerName.TabIndex = 3
        Me.txtServerName.Text = "My GRAV Dedicated Server"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Max Players:"
        '
        'numMaxPlayers
        '
        Me.numMaxPlayers.Location = New System.Drawing.Point(108, 102)
        Me.numMaxPlayers.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.numMaxPlayers.Name = "numMaxPlayers"
        Me.numMaxPlayers.Size = New System.Drawing.Size(68, 20)
        Me.numMaxPlayers.TabIndex = 6
        Me.numMaxPlayers.Value = New Decimal(New Integer() {64, 0, 0, 0})
        '
        'txtGamePassword
        '
        Me.txtGamePassword.Enabled = False
        Me.txtGamePassword.Location = New System.Drawing.Point(141, 128)
        Me.txtGamePassword.Name = "txtGamePassword"
        Me.txtGamePassword.Size = New System.Drawing.Size(341, 20)
        Me.txtGamePassword.TabIndex = 8
        '
        'txtAdminPassword
        '
        Me.txtAdminPassword.Enabled = False
        Me.txtAdminPassword.Location = New System.Drawing.Point(141, 154)
        Me.txtAdminPassword.Name = "txtAdminPassword"
        Me.txtAdminPassword.Size = New System.Drawing.Size(341, 20)
        Me.txtAdminPassword.TabIndex = 10
        '
        'chkGamePassword
        '
        Me.chkGamePassword.AutoSize = True
        Me.chkGamePassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGamePassword.Location = New System.Drawing.Point(15, 131)
        Me.chkGamePassword.Name = "chkGamePassword"
        Me.chkGamePassword.Size = New System.Drawing.Size(120, 17)
        Me.chkGamePassword.TabIndex = 7
        Me.chkGamePassword.Text = "Game Password:"
        Me.chkGamePassword.UseVisualStyleBackColor = True
        '
        'numPort
        '
        Me.numPort.Location = New System.Drawing.Point(52, 180)
        Me.numPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numPort.Name = "numPort"
        Me.numPort.Size = New System.Drawing.Size(94, 20)
        Me.numPort.TabIndex = 12
        Me.numPort.Value = New Decimal(New Integer() {7785, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 182)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Port:"
        '
        'numClientPort
        '
        Me.numClientPort.Location = New System.Drawing.Point(219, 180)
        Me.numClientPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numClientPort.Name = "numClientPort"
        Me.numClientPort.Size = New System.Drawing.Size(94, 20)
        Me.numClientPort.TabIndex = 14
        Me.numClientPort.Value = New Decimal(New Integer() {7786, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(149, 182)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Peer Port:"
        '
        'numQueryPort
        '
        Me.numQueryPort.Location = New System.Drawing.Point(388, 180)
        Me.numQueryPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numQueryPort.Name = "numQueryPort"
        Me.numQueryPort.Size = New System.Drawing.Size(94, 20)
        Me.numQueryPort.TabIndex = 16
        Me.numQueryPort.Value = New Decimal(New Integer() {27019, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(318, 182)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Query Port:"
        '
        'butClose
        '
        Me.butClose.Location = New System.Drawing.Point(209, 531)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(80, 25)
        Me.butClose.TabIndex = 25
        Me.butClose.Text = "Close"
        Me.butClose.UseVisualStyleBackColor = True
        '
        'butCopy
        '
        Me.butCopy.Location = New System.Drawing.Point(14, 531)
        Me.butCopy.Name = "butCopy"
        Me.butCopy.Size = New System.Drawing.Size(189, 25)
        Me.butCopy.TabIndex = 23
        Me.butCopy.Text = "Copy to Clipboard"
        Me.butCopy.UseVisualStyleBackColor = True
        '
        'chkPVP
        '
        Me.chkPVP.AutoSize = True
        Me.chkPVP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPVP.Location = New System.Drawing.Point(425, 78)
        Me.chkPVP.Name = "chkPVP"
        Me.chkPVP.Size = New System.Drawing.Size(57, 17)
        Me.chkPVP.TabIndex = 4
        Me.chkPVP.Text = "PVP?"
        Me.chkPVP.UseVisualStyleBackColor = True
        '
        'txtCloudFolder
        '
        Me.txtCloudFolder.Enabled = False
        Me.txtCloudFolder.Location = New System.Drawing.Point(121, 208)
        Me.txtCloudFolder.Name = "txtCloudFolder"
        Me.txtCloudFolder.Size = New System.Drawing.Size(361, 20)
        Me.txtCloudFolder.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.txtCloudFolder, "Specifies the cloud folder to use for this server instance.")
        '
        'chkCloudFolder
        '
        Me.chkCloudFolder.AutoSize = True
        Me.chkCloudFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCloudFolder.Location = New System.Drawing.Point(15, 210)
        Me.chkCloudFolder.Name = "chkCloudFolder"
        Me.chkCloudFolder.Size = New System.Drawing.Size(101, 17)
        Me.chkCloudFolder.TabIndex = 17
        Me.chkCloudFolder.Text = "Cloud Folder:"
        Me.ToolTip1.SetToolTip(Me.chkCloudFolder, "Specifies the cloud folder to use for this server instance.")
        Me.chkCloudFolder.UseVisualStyleBackColor = True
        '
        'chkAdminPassword
        '
        Me.chkAdminPassword.AutoSize = True
        Me.chkAdminPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAdminPassword.Location = New System.Drawing.Point(15, 156)
        Me.chkAdminPassword.Name = "chkAdminPassword"
        Me.chkAdminPassword.Size = New System.Drawing.Size(122, 17)
        Me.chkAdminPassword.TabIndex = 9
        Me.chkAdminPassword.Text = "Admin Password:"
        Me.chkAdminPassword.UseVisualStyleBackColor = True
        '
        'chkMultihome
        '
        Me.chkMultihome.AutoSize = True
        Me.chkMultihome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMultihome.Location = New System.Drawing.Point(15, 236)
        Me.chkMultihome.Name = "chkMultihome"
        Me.chkMultihome.Size = New System.Drawing.Size(93, 17)
        Me.chkMultihome.TabIndex = 19
        Me.chkMultihome.Text = "Multi Home:"
        Me.ToolTip1.SetToolTip(Me.chkMultihome, "Specifies the IP address the server should bind to.")
        Me.chkMultihome.UseVisualStyleBackColor = True
        '
        'txtMultiHome
        '
        Me.txtMultiHome.Enabled = False
        Me.txtMultiHome.Location = New System.Drawing.Point(121, 234)
        Me.txtMultiHome.Name = "txtMultiHome"
        Me.txtMultiHome.Size = New System.Drawing.Size(361, 20)
        Me.txtMultiHome.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.txtMultiHome, "Specifies the IP address the server should bind to.")
        '
        'butSet
        '
        Me.butSet.Location = New System.Drawing.Point(295, 531)
        Me.butSet.Name = "butSet"
        Me.butSet.Size = New System.Drawing.Size(189, 25)
        Me.butSet.TabIndex = 24
        Me.butSet.Text = "Set Command Line to This Now"
        Me.butSet.UseVisualStyleBackColor = True
        '
        'chkMetaverse
        '
        Me.chkMetaverse.AutoSize = True
        Me.chkMetaverse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMetaverse.Location = New System.Drawing.Point(19, 303)
        Me.chkMetaverse.Name = "chkMetaverse"
        Me.chkMetaverse.Size = New System.Drawing.Size(125, 17)
        Me.chkMetaverse.TabIndex = 26
        Me.chkMetaverse.Text = "Metaverse Name:"
        Me.ToolTip1.SetToolTip(Me.chkMetaverse, "Tells the server which ""metaverse"" it belongs to, for sharing planets and moons b" &
        "etween servers.")
        Me.chkMetaverse.UseVisualStyleBackColor = True
        '
        'txtMetaverse
        '
        Me.txtMetaverse.Enabled = False
        Me.txtMetaverse.Location = New System.Drawing.Point(145, 301)
        Me.txtMetaverse.Name = "txtMetaverse"
        Me.txtMetaverse.Size = New System.Drawing.Size(341, 20)
        Me.txtMetaverse.TabIndex = 27
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Information"
        '
        'chkLocalAddress
        '
        Me.chkLocalAddress.AutoSize = True
        Me.chkLocalAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLocalAddress.Location = New System.Drawing.Point(219, 328)
        Me.chkLocalAddress.Name = "chkLocalAddress"
        Me.chkLocalAddress.Size = New System.Drawing.Size(106, 17)
        Me.chkLocalAddress.TabIndex = 28
        Me.chkLocalAddress.Text = "Local Address"
        Me.ToolTip1.SetToolTip(Me.chkLocalAddress, resources.GetString("chkLocalAddress.ToolTip"))
        Me.chkLocalAddress.UseVisualStyleBackColor = True
        '
        'numPortOffset
        '
        Me.numPortOffset.Enabled = False
        Me.numPortOffset.Location = New System.Drawing.Point(116, 326)
        Me.numPortOffset.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numPortOffset.Name = "numPortOffset"
        Me.numPortOffset.Size = New System.Drawing.Size(94, 20)
        Me.numPortOffset.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.numPortOffset, resources.GetString("numPortOffset.ToolTip"))
        Me.numPortOffset.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'chkMetaversePortOffset
        '
        Me.chkMetaversePortOffset.AutoSize = True
        Me.chkMetaversePortOffset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMetaversePortOffset.Location = New System.Drawing.Point(19, 328)
        Me.chkMetaversePortOffset.Name = "chkMetaversePortOffset"
        Me.chkMetaversePortOffset.Size = New System.Drawing.Size(91, 17)
        Me.chkMetaversePortOffset.TabIndex = 31
        Me.chkMetaversePortOffset.Text = "Port Offset:"
        Me.ToolTip1.SetToolTip(Me.chkMetaversePortOffset, resources.GetString("chkMetaversePortOffset.ToolTip"))
        Me.chkMetaversePortOffset.UseVisualStyleBackColor = True
        '
        'chkPlanetCDO
        '
        Me.chkPlanetCDO.AutoSize = True
        Me.chkPlanetCDO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPlanetCDO.Location = New System.Drawing.Point(19, 354)
        Me.chkPlanetCDO.Name = "chkPlanetCDO"
        Me.chkPlanetCDO.Size = New System.Drawing.Size(96, 17)
        Me.chkPlanetCDO.TabIndex = 33
        Me.chkPlanetCDO.Text = "Planet CDO:"
        Me.ToolTip1.SetToolTip(Me.chkPlanetCDO, "Name of planet to launch this server instance for.")
        Me.chkPlanetCDO.UseVisualStyleBackColor = True
        '
        'txtPlanetCDO
        '
        Me.txtPlanetCDO.Enabled = False
        Me.txtPlanetCDO.Location = New System.Drawing.Point(116, 352)
        Me.txtPlanetCDO.Name = "txtPlanetCDO"
        Me.txtPlanetCDO.Size = New System.Drawing.Size(370, 20)
        Me.txtPlanetCDO.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.txtPlanetCDO, "Name of planet to launch this server instance for.")
        '
        'chkDontAdvertiseOnSteam
        '
        Me.chkDontAdvertiseOnSteam.AutoSize = True
        Me.chkDontAdvertiseOnSteam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDontAdvertiseOnSteam.Location = New System.Drawing.Point(306, 103)
        Me.chkDontAdvertiseOnSteam.Name = "chkDontAdvertiseOnSteam"
        Me.chkDontAdvertiseOnSteam.Size = New System.Drawing.Size(176, 17)
        Me.chkDontAdvertiseOnSteam.TabIndex = 37
        Me.chkDontAdvertiseOnSteam.Text = "Don't advertise on Steam?"
        Me.ToolTip1.SetToolTip(Me.chkDontAdvertiseOnSteam, "Tick this if you do not want the server to be advertised.")
        Me.chkDontAdvertiseOnSteam.UseVisualStyleBackColor = True
        '
        'chkOnlyStartHomePlanet
        '
        Me.chkOnlyStartHomePlanet.AutoSize = True
        Me.chkOnlyStartHomePlanet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOnlyStartHomePlanet.Location = New System.Drawing.Point(19, 379)
        Me.chkOnlyStartHomePlanet.Name = "chkOnlyStartHomePlanet"
        Me.chkOnlyStartHomePlanet.Size = New System.Drawing.Size(158, 17)
        Me.chkOnlyStartHomePlanet.TabIndex = 39
        Me.chkOnlyStartHomePlanet.Text = "Only Start Home Planet"
        Me.ToolTip1.SetToolTip(Me.chkOnlyStartHomePlanet, "You can limit your broker to only start the home planet with this option.")
        Me.chkOnlyStartHomePlanet.UseVisualStyleBackColor = True
        '
        'chkMultipleHomePlanets
        '
        Me.chkMultipleHomePlanets.AutoSize = True
        Me.chkMultipleHomePlanets.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMultipleHomePlanets.Location = New System.Drawing.Point(19, 403)
        Me.chkMultipleHomePlanets.Name = "chkMultipleHomePlanets"
        Me.chkMultipleHomePlanets.Size = New System.Drawing.Size(202, 17)
        Me.chkMultipleHomePlanets.TabIndex = 40
        Me.chkMultipleHomePlanets.Text = "Launch Multiple Home Planets:"
        Me.ToolTip1.SetToolTip(Me.chkMultipleHomePlanets, "If you want to launch multiple home planets like the official servers do.")
        Me.chkMultipleHomePlanets.UseVisualStyleBackColor = True
        '
        'numMultipleHomePlanets
        '
        Me.numMultipleHomePlanets.Enabled = False
        Me.numMultipleHomePlanets.Location = New System.Drawing.Point(227, 400)
        Me.numMultipleHomePlanets.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.numMultipleHomePlanets.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numMultipleHomePlanets.Name = "numMultipleHomePlanets"
        Me.numMultipleHomePlanets.Size = New System.Drawing.Size(94, 20)
        Me.numMultipleHomePlanets.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.numMultipleHomePlanets, "If you want to launch multiple home planets like the official servers do.")
        Me.numMultipleHomePlanets.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'chkBasesDecay
        '
        Me.chkBasesDecay.AutoSize = True
        Me.chkBasesDecay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBasesDecay.Location = New System.Drawing.Point(193, 103)
        Me.chkBasesDecay.Name = "chkBasesDecay"
        Me.chkBasesDecay.Size = New System.Drawing.Size(107, 17)
        Me.chkBasesDecay.TabIndex = 42
        Me.chkBasesDecay.Text = "Bases Decay?"
        Me.ToolTip1.SetToolTip(Me.chkBasesDecay, "Specifies the IP address the server should bind to.")
        Me.chkBasesDecay.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 270)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(501, 20)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "  Metaverse Settings"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(0, 438)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(501, 20)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "  Command Line"
        '
        'cboPlanetMoon
        '
        Me.cboPlanetMoon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPlanetMoon.FormattingEnabled = True
        Me.cboPlanetMoon.Items.AddRange(New Object() {"Planet", "Moon"})
        Me.cboPlanetMoon.Location = New System.Drawing.Point(379, 328)
        Me.cboPlanetMoon.Name = "cboPlanetMoon"
        Me.cboPlanetMoon.Size = New System.Drawing.Size(107, 21)
        Me.cboPlanetMoon.TabIndex = 38
        Me.cboPlanetMoon.Visible = False
        '
        'GravCommandLine
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(498, 561)
        Me.Controls.Add(Me.chkBasesDecay)
        Me.Controls.Add(Me.numMultipleHomePlanets)
        Me.Controls.Add(Me.chkMultipleHomePlanets)
        Me.Controls.Add(Me.chkOnlyStartHomePlanet)
        Me.Controls.Add(Me.cboPlanetMoon)
        Me.Controls.Add(Me.chkDontAdvertiseOnSteam)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtPlanetCDO)
        Me.Controls.Add(Me.chkPlanetCDO)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.chkMetaversePortOffset)
        Me.Controls.Add(Me.numPortOffset)
        Me.Controls.Add(Me.chkLocalAddress)
        Me.Controls.Add(Me.chkMetaverse)
        Me.Controls.Add(Me.txtMetaverse)
        Me.Controls.Add(Me.butSet)
        Me.Controls.Add(Me.chkMultihome)
        Me.Controls.Add(Me.txtMultiHome)
        Me.Controls.Add(Me.chkAdminPassword)
        Me.Controls.Add(Me.chkCloudFolder)
        Me.Controls.Add(Me.txtCloudFolder)
        Me.Controls.Add(Me.chkPVP)
        Me.Controls.Add(Me.butCopy)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.numQueryPort)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.numClientPort)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.numPort)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.chkGamePassword)
        Me.Controls.Add(Me.txtAdminPassword)
        Me.Controls.Add(Me.txtGamePassword)
        Me.Controls.Add(Me.numMaxPlayers)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtServerName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtCommandLine)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "GravCommandLine"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Grav Command Line Generator"
        CType(Me.numMaxPlayers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numClientPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numQueryPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPortOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMultipleHomePlanets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtCommandLine As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtServerName As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents numMaxPlayers As NumericUpDown
    Friend WithEvents txtGamePassword As TextBox
    Friend WithEvents txtAdminPassword As TextBox
    Friend WithEvents chkGamePassword As CheckBox
    Friend WithEvents numPort As NumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents numClientPort As NumericUpDown
    Friend WithEvents Label7 As Label
    Friend WithEvents numQueryPort As NumericUpDown
    Friend WithEvents Label8 As Label
    Friend WithEvents butClose As Button
    Friend WithEvents butCopy As Button
    Friend WithEvents chkPVP As CheckBox
    Friend WithEvents txtCloudFolder As TextBox
    Friend WithEvents chkCloudFolder As CheckBox
    Friend WithEvents chkAdminPassword As CheckBox
    Friend WithEvents chkMultihome As CheckBox
    Friend WithEvents txtMultiHome As TextBox
    Friend WithEvents butSet As Button
    Friend WithEvents chkMetaverse As CheckBox
    Friend WithEvents txtMetaverse As TextBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents chkLocalAddress As CheckBox
    Friend WithEvents numPortOffset As NumericUpDown
    Friend WithEvents chkMetaversePortOffset As CheckBox
    Friend WithEvents Label6 As Label
    Friend WithEvents chkPlanetCDO As CheckBox
    Friend WithEvents txtPlanetCDO As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents chkDontAdvertiseOnSteam As CheckBox
    Friend WithEvents cboPlanetMoon As ComboBox
    Friend WithEvents chkOnlyStartHomePlanet As CheckBox
    Friend WithEvents chkMultipleHomePlanets As CheckBox
    Friend WithEvents numMultipleHomePlanets As NumericUpDown
    Friend WithEvents chkBasesDecay As CheckBox
End Class
