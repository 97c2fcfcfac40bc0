<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NWNCommandLine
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NWNCommandLine))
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
        Me.butClose = New System.Windows.Forms.Button()
        Me.butCopy = New System.Windows.Forms.Button()
        Me.chkAdminPassword = New System.Windows.Forms.CheckBox()
        Me.butSet = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chkDMPassword = New System.Windows.Forms.CheckBox()
        Me.txtDMPassword = New System.Windows.Forms.TextBox()
        Me.numMinLevel = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.numMaxLevel = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkPauseAndPlay = New System.Windows.Forms.CheckBox()
        Me.chkServervault = New System.Windows.Forms.CheckBox()
        Me.chkELC = New System.Windows.Forms.CheckBox()
        Me.chkILR = New System.Windows.Forms.CheckBox()
        Me.chkOneParty = New System.Windows.Forms.CheckBox()
        Me.chkPublic = New System.Windows.Forms.CheckBox()
        Me.chkReloadWhenEmpty = New System.Windows.Forms.CheckBox()
        Me.cboPVP = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboDifficulty = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.chkModule = New System.Windows.Forms.CheckBox()
        Me.chkLoadSaveSlot = New System.Windows.Forms.CheckBox()
        Me.numLoadSaveSlot = New System.Windows.Forms.NumericUpDown()
        Me.numAutoSaveInterval = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cboGameType = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cboModule = New System.Windows.Forms.ComboBox()
        CType(Me.numMaxPlayers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMinLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMaxLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLoadSaveSlot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAutoSaveInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(474, 36)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "You can use this screen to quickly and easily generate the desired command line p" &
    "arameters for a NWN server."
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(501, 24)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "NWN Server - Command Line Generator"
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
        Me.txtServerName.Size = New System.Drawing.Size(374, 20)
        Me.txtServerName.TabIndex = 3
        Me.txtServerName.Text = "My NWN Dedicated Server"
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
        Me.txtGamePassword.Location = New System.Drawing.Point(141, 154)
        Me.txtGamePassword.Name = "txtGamePassword"
        Me.txtGamePassword.Size = New System.Drawing.Size(341, 20)
        Me.txtGamePassword.TabIndex = 8
        '
        'txtAdminPassword
        '
        Me.txtAdminPassword.Enabled = False
        Me.txtAdminPassword.Location = New System.Drawing.Point(141, 206)
        Me.txtAdminPassword.Name = "txtAdminPassword"
        Me.txtAdminPassword.Size = New System.Drawing.Size(341, 20)
        Me.txtAdminPassword.TabIndex = 10
        '
        'chkGamePassword
        '
        Me.chkGamePassword.AutoSize = True
        Me.chkGamePassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGamePassword.Location = New System.Drawing.Point(15, 157)
        Me.chkGamePassword.Name = "chkGamePassword"
        Me.chkGamePassword.Size = New System.Drawing.Size(120, 17)
        Me.chkGamePassword.TabIndex = 7
        Me.chkGamePassword.Text = "Game Password:"
        Me.chkGamePassword.UseVisualStyleBackColor = True
        '
        'numPort
        '
        Me.numPort.Location = New System.Drawing.Point(108, 128)
        Me.numPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numPort.Name = "numPort"
        Me.numPort.Size = New System.Drawing.Size(94, 20)
        Me.numPort.TabIndex = 12
        Me.numPort.Value = New Decimal(New Integer() {5121, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(13, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Port:"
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
        'chkAdminPassword
        '
        Me.chkAdminPassword.AutoSize = True
        Me.chkAdminPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAdminPassword.Location = New System.Drawing.Point(15, 208)
        Me.chkAdminPassword.Name = "chkAdminPassword"
        Me.chkAdminPassword.Size = New System.Drawing.Size(122, 17)
        Me.chkAdminPassword.TabIndex = 9
        Me.chkAdminPassword.Text = "Admin Password:"
        Me.chkAdminPassword.UseVisualStyleBackColor = True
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
        'ToolTip1
        '
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Information"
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
        'chkDMPassword
        '
        Me.chkDMPassword.AutoSize = True
        Me.chkDMPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDMPassword.Location = New System.Drawing.Point(15, 182)
        Me.chkDMPassword.Name = "chkDMPassword"
        Me.chkDMPassword.Size = New System.Drawing.Size(107, 17)
        Me.chkDMPassword.TabIndex = 43
        Me.chkDMPassword.Text = "DM Password:"
        Me.chkDMPassword.UseVisualStyleBackColor = True
        '
        'txtDMPassword
        '
        Me.txtDMPassword.Enabled = False
        Me.txtDMPassword.Location = New System.Drawing.Point(141, 180)
        Me.txtDMPassword.Name = "txtDMPassword"
        Me.txtDMPassword.Size = New System.Drawing.Size(341, 20)
        Me.txtDMPassword.TabIndex = 44
        '
        'numMinLevel
        '
        Me.numMinLevel.Location = New System.Drawing.Point(316, 102)
        Me.numMinLevel.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numMinLevel.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numMinLevel.Name = "numMinLevel"
        Me.numMinLevel.Size = New System.Drawing.Size(68, 20)
        Me.numMinLevel.TabIndex = 46
        Me.numMinLevel.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(220, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 13)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "Level Range:"
        '
        'numMaxLevel
        '
        Me.numMaxLevel.Location = New System.Drawing.Point(414, 102)
        Me.numMaxLevel.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numMaxLevel.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numMaxLevel.Name = "numMaxLevel"
        Me.numMaxLevel.Size = New System.Drawing.Size(68, 20)
        Me.numMaxLevel.TabIndex = 48
        Me.numMaxLevel.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(390, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(18, 13)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "to"
        '
        'chkPauseAndPlay
        '
        Me.chkPauseAndPlay.AutoSize = True
        Me.chkPauseAndPlay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPauseAndPlay.Location = New System.Drawing.Point(15, 232)
        Me.chkPauseAndPlay.Name = "chkPauseAndPlay"
        Me.chkPauseAndPlay.Size = New System.Drawing.Size(114, 17)
        Me.chkPauseAndPlay.TabIndex = 49
        Me.chkPauseAndPlay.Text = "Pause and Play"
        Me.chkPauseAndPlay.UseVisualStyleBackColor = True
        '
        'chkServervault
        '
        Me.chkServervault.AutoSize = True
        Me.chkServervault.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkServervault.Location = New System.Drawing.Point(15, 255)
        Me.chkServervault.Name = "chkServervault"
        Me.chkServervault.Size = New System.Drawing.Size(91, 17)
        Me.chkServervault.TabIndex = 50
        Me.chkServervault.Text = "Servervault"
        Me.chkServervault.UseVisualStyleBackColor = True
        '
        'chkELC
        '
        Me.chkELC.AutoSize = True
        Me.chkELC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkELC.Location = New System.Drawing.Point(15, 278)
        Me.chkELC.Name = "chkELC"
        Me.chkELC.Size = New System.Drawing.Size(170, 17)
        Me.chkELC.TabIndex = 51
        Me.chkELC.Text = "Enforce Legal Characters"
        Me.chkELC.UseVisualStyleBackColor = True
        '
        'chkILR
        '
        Me.chkILR.AutoSize = True
        Me.chkILR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkILR.Location = New System.Drawing.Point(15, 301)
        Me.chkILR.Name = "chkILR"
        Me.chkILR.Size = New System.Drawing.Size(156, 17)
        Me.chkILR.TabIndex = 52
        Me.chkILR.Text = "Item Level Restrictions"
        Me.chkILR.UseVisualStyleBackColor = True
        '
        'chkOneParty
        '
        Me.chkOneParty.AutoSize = True
        Me.chkOneParty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOneParty.Location = New System.Drawing.Point(209, 232)
        Me.chkOneParty.Name = "chkOneParty"
        Me.chkOneParty.Size = New System.Drawing.Size(82, 17)
        Me.chkOneParty.TabIndex = 53
        Me.chkOneParty.Text = "One Party"
        Me.chkOneParty.UseVisualStyleBackColor = True
        '
        'chkPublic
        '
        Me.chkPublic.AutoSize = True
        Me.chkPublic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPublic.Location = New System.Drawing.Point(209, 255)
        Me.chkPublic.Name = "chkPublic"
        Me.chkPublic.Size = New System.Drawing.Size(102, 17)
        Me.chkPublic.TabIndex = 54
        Me.chkPublic.Text = "Public Server"
        Me.chkPublic.UseVisualStyleBackColor = True
        '
        'chkReloadWhenEmpty
        '
        Me.chkReloadWhenEmpty.AutoSize = True
        Me.chkReloadWhenEmpty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReloadWhenEmpty.Location = New System.Drawing.Point(209, 278)
        Me.chkReloadWhenEmpty.Name = "chkReloadWhenEmpty"
        Me.chkReloadWhenEmpty.Size = New System.Drawing.Size(141, 17)
        Me.chkReloadWhenEmpty.TabIndex = 55
        Me.chkReloadWhenEmpty.Text = "Reload When Empty"
        Me.chkReloadWhenEmpty.UseVisualStyleBackColor = True
        '
        'cboPVP
        '
        Me.cboPVP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPVP.FormattingEnabled = True
        Me.cboPVP.Items.AddRange(New Object() {"None", "Party", "Full"})
        Me.cboPVP.Location = New System.Drawing.Point(108, 324)
        Me.cboPVP.Name = "cboPVP"
        Me.cboPVP.Size = New System.Drawing.Size(126, 21)
        Me.cboPVP.TabIndex = 56
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 327)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 57
        Me.Label8.Text = "PVP:"
        '
        'cboDifficulty
        '
        Me.cboDifficulty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDifficulty.FormattingEnabled = True
        Me.cboDifficulty.Items.AddRange(New Object() {"Easy", "Normal", "D&D Hardcore", "Very Difficult"})
        Me.cboDifficulty.Location = New System.Drawing.Point(108, 351)
        Me.cboDifficulty.Name = "cboDifficulty"
        Me.cboDifficulty.Size = New System.Drawing.Size(163, 21)
        Me.cboDifficulty.TabIndex = 58
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 354)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 13)
        Me.Label10.TabIndex = 59
        Me.Label10.Text = "Difficulty:"
        '
        'chkModule
        '
        Me.chkModule.AutoSize = True
        Me.chkModule.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkModule.Location = New System.Drawing.Point(15, 406)
        Me.chkModule.Name = "chkModule"
        Me.chkModule.Size = New System.Drawing.Size(71, 17)
        Me.chkModule.TabIndex = 60
        Me.chkModule.Text = "Module:"
        Me.chkModule.UseVisualStyleBackColor = True
        '
        'chkLoadSaveSlot
        '
        Me.chkLoadSaveSlot.AutoSize = True
        Me.chkLoadSaveSlot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLoadSaveSlot.Location = New System.Drawing.Point(15, 381)
        Me.chkLoadSaveSlot.Name = "chkLoadSaveSlot"
        Me.chkLoadSaveSlot.Size = New System.Drawing.Size(117, 17)
        Me.chkLoadSaveSlot.TabIndex = 61
        Me.chkLoadSaveSlot.Text = "Load Save Slot:"
        Me.chkLoadSaveSlot.UseVisualStyleBackColor = True
        '
        'numLoadSaveSlot
        '
        Me.numLoadSaveSlot.Location = New System.Drawing.Point(141, 378)
        Me.numLoadSaveSlot.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numLoadSaveSlot.Name = "numLoadSaveSlot"
        Me.numLoadSaveSlot.Size = New System.Drawing.Size(68, 20)
        Me.numLoadSaveSlot.TabIndex = 62
        '
        'numAutoSaveInterval
        '
        Me.numAutoSaveInterval.Location = New System.Drawing.Point(414, 128)
        Me.numAutoSaveInterval.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numAutoSaveInterval.Name = "numAutoSaveInterval"
        Me.numAutoSaveInterval.Size = New System.Drawing.Size(68, 20)
        Me.numAutoSaveInterval.TabIndex = 64
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(260, 130)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(148, 13)
        Me.Label11.TabIndex = 65
        Me.Label11.Text = "Autosave Interval (mins):"
        '
        'cboGameType
        '
        Me.cboGameType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGameType.FormattingEnabled = True
        Me.cboGameType.Items.AddRange(New Object() {"Action", "Story", "Story lite", "Role Play", "Team", "Melee", "Arena", "Social", "Alternative", "PW Action", "PW Story", "Solo", "Tech Support"})
        Me.cboGameType.Location = New System.Drawing.Point(321, 324)
        Me.cboGameType.Name = "cboGameType"
        Me.cboGameType.Size = New System.Drawing.Size(163, 21)
        Me.cboGameType.TabIndex = 66
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(240, 327)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 13)
        Me.Label12.TabIndex = 67
        Me.Label12.Text = "Game Type:"
        '
        'cboModule
        '
        Me.cboModule.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboModule.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboModule.FormattingEnabled = True
        Me.cboModule.Location = New System.Drawing.Point(108, 404)
        Me.cboModule.Name = "cboModule"
        Me.cboModule.Size = New System.Drawing.Size(374, 21)
        Me.cboModule.TabIndex = 68
        '
        'NWNCommandLine
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(498, 561)
        Me.Controls.Add(Me.cboModule)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cboGameType)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.numAutoSaveInterval)
        Me.Controls.Add(Me.numLoadSaveSlot)
        Me.Controls.Add(Me.chkLoadSaveSlot)
        Me.Controls.Add(Me.chkModule)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cboDifficulty)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cboPVP)
        Me.Controls.Add(Me.chkReloadWhenEmpty)
        Me.Controls.Add(Me.chkPublic)
        Me.Controls.Add(Me.chkOneParty)
        Me.Controls.Add(Me.chkILR)
        Me.Controls.Add(Me.chkELC)
        Me.Controls.Add(Me.chkServervault)
        Me.Controls.Add(Me.chkPauseAndPlay)
        Me.Controls.Add(Me.numMaxLevel)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.numMinLevel)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.chkDMPassword)
        Me.Controls.Add(Me.txtDMPassword)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.butSet)
        Me.Controls.Add(Me.chkAdminPassword)
        Me.Controls.Add(Me.butCopy)
        Me.Controls.Add(Me.butClose)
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
        Me.Name = "NWNCommandLine"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NWN Command Line Generator"
        CType(Me.numMaxPlayers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMinLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMaxLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLoadSaveSlot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAutoSaveInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCommandLine As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtServerName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents numMaxPlayers As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtGamePassword As System.Windows.Forms.TextBox
    Friend WithEvents txtAdminPassword As System.Windows.Forms.TextBox
    Friend WithEvents chkGamePassword As System.Windows.Forms.CheckBox
    Friend WithEvents numPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents butClose As System.Windows.Forms.Button
    Friend WithEvents butCopy As System.Windows.Forms.Button
    Friend WithEvents chkAdminPassword As System.Windows.Forms.CheckBox
    Friend WithEvents butSet As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkDMPassword As System.Windows.Forms.CheckBox
    Friend WithEvents txtDMPassword As System.Windows.Forms.TextBox
    Friend WithEvents numMinLevel As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents numMaxLevel As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkPauseAndPlay As System.Windows.Forms.CheckBox
    Friend WithEvents chkServervault As System.Windows.Forms.CheckBox
    Friend WithEvents chkELC As System.Windows.Forms.CheckBox
    Friend WithEvents chkILR As System.Windows.Forms.CheckBox
    Friend WithEvents chkOneParty As System.Windows.Forms.CheckBox
    Friend WithEvents chkPublic As System.Windows.Forms.CheckBox
    Friend WithEvents chkReloadWhenEmpty As System.Windows.Forms.CheckBox
    Friend WithEvents cboPVP As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboDifficulty As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents chkModule As System.Windows.Forms.CheckBox
    Friend WithEvents chkLoadSaveSlot As System.Windows.Forms.CheckBox
    Friend WithEvents numLoadSaveSlot As System.Windows.Forms.NumericUpDown
    Friend WithEvents numAutoSaveInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboGameType As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboModule As System.Windows.Forms.ComboBox
End Class
