<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GRAVINIParser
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GRAVINIParser))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtFilterFriendlyName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtFilterSection = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtFilterKey = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtFilterValue = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtFilterFilename = New System.Windows.Forms.TextBox
        Me.chkAutosizeColumns = New System.Windows.Forms.CheckBox
        Me.chkShowFriendlyOnly = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblLoading = New System.Windows.Forms.Label
        Me.lstINI = New _Game_Server_Manager.ListViewFlickerFree
        Me.mnuContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.imlIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.Label22 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.butExport = New System.Windows.Forms.Button
        Me.butImport = New System.Windows.Forms.Button
        Me.butBrowse = New System.Windows.Forms.Button
        Me.bgwProcessFiles = New System.ComponentModel.BackgroundWorker
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.TableLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.mnuContext.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(861, 564)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Label6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel1.Controls.Add(Me.txtFilterFriendlyName)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel1.Controls.Add(Me.txtFilterSection)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label3)
        Me.FlowLayoutPanel1.Controls.Add(Me.txtFilterKey)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label4)
        Me.FlowLayoutPanel1.Controls.Add(Me.txtFilterValue)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label5)
        Me.FlowLayoutPanel1.Controls.Add(Me.txtFilterFilename)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkAutosizeColumns)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkShowFriendlyOnly)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 27)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(861, 50)
        Me.FlowLayoutPanel1.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 6)
        Me.Label6.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 16)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Filters > "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(76, 6)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Friendly name:"
        '
        'txtFilterFriendlyName
        '
        Me.txtFilterFriendlyName.Location = New System.Drawing.Point(171, 3)
        Me.txtFilterFriendlyName.Margin = New System.Windows.Forms.Padding(3, 3, 6, 3)
        Me.txtFilterFriendlyName.Name = "txtFilterFriendlyName"
        Me.txtFilterFriendlyName.Size = New System.Drawing.Size(125, 20)
        Me.txtFilterFriendlyName.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtFilterFriendlyName, "You can type text in here to filter the list.")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(305, 6)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Section:"
        '
        'txtFilterSection
        '
        Me.txtFilterSection.Location = New System.Drawing.Point(365, 3)
        Me.txtFilterSection.Margin = New System.Windows.Forms.Padding(3, 3, 6, 3)
        Me.txtFilterSection.Name = "txtFilterSection"
        Me.txtFilterSection.Size = New System.Drawing.Size(119, 20)
        Me.txtFilterSection.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtFilterSection, "You can type text in here to filter the list.")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(493, 6)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Key:"
        '
        'txtFilterKey
        '
        Me.txtFilterKey.Location = New System.Drawing.Point(531, 3)
        Me.txtFilterKey.Margin = New System.Windows.Forms.Padding(3, 3, 6, 3)
        Me.txtFilterKey.Name = "txtFilterKey"
        Me.txtFilterKey.Size = New System.Drawing.Size(115, 20)
        Me.txtFilterKey.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txtFilterKey, "You can type text in here to filter the list.")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(655, 6)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Value:"
        '
        'txtFilterValue
        '
        Me.txtFilterValue.Location = New System.Drawing.Point(704, 3)
        Me.txtFilterValue.Margin = New System.Windows.Forms.Padding(3, 3, 6, 3)
        Me.txtFilterValue.Name = "txtFilterValue"
        Me.txtFilterValue.Size = New System.Drawing.Size(93, 20)
        Me.txtFilterValue.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txtFilterValue, "You can type text in here to filter the list.")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 32)
        Me.Label5.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Filename:"
        '
        'txtFilterFilename
        '
        Me.txtFilterFilename.Location = New System.Drawing.Point(70, 29)
        Me.txtFilterFilename.Margin = New System.Windows.Forms.Padding(3, 3, 6, 3)
        Me.txtFilterFilename.Name = "txtFilterFilename"
        Me.txtFilterFilename.Size = New System.Drawing.Size(438, 20)
        Me.txtFilterFilename.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.txtFilterFilename, "You can type text in here to filter the list.")
        '
        'chkAutosizeColumns
        '
        Me.chkAutosizeColumns.AutoSize = True
        Me.chkAutosizeColumns.Checked = True
        Me.chkAutosizeColumns.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutosizeColumns.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutosizeColumns.Location = New System.Drawing.Point(517, 29)
        Me.chkAutosizeColumns.Name = "chkAutosizeColumns"
        Me.chkAutosizeColumns.Size = New System.Drawing.Size(124, 17)
        Me.chkAutosizeColumns.TabIndex = 10
        Me.chkAutosizeColumns.Text = "Autosize columns"
        Me.chkAutosizeColumns.UseVisualStyleBackColor = True
        '
        'chkShowFriendlyOnly
        '
        Me.chkShowFriendlyOnly.AutoSize = True
        Me.chkShowFriendlyOnly.Checked = True
        Me.chkShowFriendlyOnly.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowFriendlyOnly.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowFriendlyOnly.Location = New System.Drawing.Point(647, 29)
        Me.chkShowFriendlyOnly.Name = "chkShowFriendlyOnly"
        Me.chkShowFriendlyOnly.Size = New System.Drawing.Size(166, 17)
        Me.chkShowFriendlyOnly.TabIndex = 11
        Me.chkShowFriendlyOnly.Text = "Show known values only"
        Me.chkShowFriendlyOnly.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblLoading)
        Me.Panel1.Controls.Add(Me.lstINI)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 77)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(861, 487)
        Me.Panel1.TabIndex = 6
        '
        'lblLoading
        '
        Me.lblLoading.AutoSize = True
        Me.lblLoading.BackColor = System.Drawing.Color.White
        Me.lblLoading.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLoading.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblLoading.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoading.Location = New System.Drawing.Point(0, 465)
        Me.lblLoading.Name = "lblLoading"
        Me.lblLoading.Size = New System.Drawing.Size(282, 22)
        Me.lblLoading.TabIndex = 2
        Me.lblLoading.Text = "Parsing all INI files - please wait..."
        '
        'lstINI
        '
        Me.lstINI.ContextMenuStrip = Me.mnuContext
        Me.lstINI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstINI.FullRowSelect = True
        Me.lstINI.Location = New System.Drawing.Point(0, 0)
        Me.lstINI.MultiSelect = False
        Me.lstINI.Name = "lstINI"
        Me.lstINI.Size = New System.Drawing.Size(861, 487)
        Me.lstINI.SmallImageList = Me.imlIcons
        Me.lstINI.TabIndex = 0
        Me.lstINI.UseCompatibleStateImageBehavior = False
        Me.lstINI.View = System.Windows.Forms.View.Details
        '
        'mnuContext
        '
        Me.mnuContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEdit, Me.ToolStripSeparator1, Me.mnuOpen})
        Me.mnuContext.Name = "mnuContext"
        Me.mnuContext.Size = New System.Drawing.Size(126, 54)
        '
        'mnuEdit
        '
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(125, 22)
        Me.mnuEdit.Text = "Edit Value"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(122, 6)
        '
        'mnuOpen
        '
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.Size = New System.Drawing.Size(125, 22)
        Me.mnuOpen.Text = "Open File"
        '
        'imlIcons
        '
        Me.imlIcons.ImageStream = CType(resources.GetObject("imlIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlIcons.TransparentColor = System.Drawing.Color.Transparent
        Me.imlIcons.Images.SetKeyName(0, "blank.ico")
        Me.imlIcons.Images.SetKeyName(1, "bullet_green.png")
        Me.imlIcons.Images.SetKeyName(2, "arrow_up.png")
        Me.imlIcons.Images.SetKeyName(3, "arrow_down.png")
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label22, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel2, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(861, 27)
        Me.TableLayoutPanel2.TabIndex = 7
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(0, 0)
        Me.Label22.Margin = New System.Windows.Forms.Padding(0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(711, 27)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "GRAV Advanced Settings - INI Parser"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.butExport)
        Me.Panel2.Controls.Add(Me.butImport)
        Me.Panel2.Controls.Add(Me.butBrowse)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(711, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(150, 27)
        Me.Panel2.TabIndex = 5
        '
        'butExport
        '
        Me.butExport.Image = My.Resources.Resources.disk
        Me.butExport.Location = New System.Drawing.Point(1, 1)
        Me.butExport.Name = "butExport"
        Me.butExport.Size = New System.Drawing.Size(24, 24)
        Me.butExport.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.butExport, "Export all configuration settings with a friendly name to a file.")
        Me.butExport.UseVisualStyleBackColor = True
        '
        'butImport
        '
        Me.butImport.Image = My.Resources.Resources.folder1
        Me.butImport.Location = New System.Drawing.Point(25, 1)
        Me.butImport.Name = "butImport"
        Me.butImport.Size = New System.Drawing.Size(24, 24)
        Me.butImport.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.butImport, "Import configuration settings made by the export feature.")
        Me.butImport.UseVisualStyleBackColor = True
        '
        'butBrowse
        '
        Me.butBrowse.Location = New System.Drawing.Point(52, 1)
        Me.butBrowse.Margin = New System.Windows.Forms.Padding(0, 3, 6, 3)
        Me.butBrowse.Name = "butBrowse"
        Me.butBrowse.Size = New System.Drawing.Size(92, 23)
        Me.butBrowse.TabIndex = 12
        Me.butBrowse.Text = "Change Folder"
        Me.butBrowse.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'GRAVINIParser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(861, 564)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "GRAVINIParser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GRAV Advanced Settings - INI Parser"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.mnuContext.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lstINI As _Game_Server_Manager.ListViewFlickerFree
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents bgwProcessFiles As System.ComponentModel.BackgroundWorker
    Friend WithEvents imlIcons As System.Windows.Forms.ImageList
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFilterFriendlyName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtFilterSection As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFilterKey As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtFilterValue As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtFilterFilename As System.Windows.Forms.TextBox
    Friend WithEvents mnuContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblLoading As System.Windows.Forms.Label
    Friend WithEvents chkAutosizeColumns As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents butExport As System.Windows.Forms.Button
    Friend WithEvents butImport As System.Windows.Forms.Button
    Friend WithEvents chkShowFriendlyOnly As System.Windows.Forms.CheckBox
    Friend WithEvents butBrowse As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
