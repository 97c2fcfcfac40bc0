<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GRAVINIParserEditField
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GRAVINIParserEditField))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.butSave = New System.Windows.Forms.Button
        Me.butClose = New System.Windows.Forms.Button
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.txtSection = New System.Windows.Forms.TextBox
        Me.txtKey = New System.Windows.Forms.TextBox
        Me.txtValue = New System.Windows.Forms.TextBox
        Me.txtOccurrence = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtFriendlyName = New System.Windows.Forms.TextBox
        Me.butAddFriendly = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 65)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Config File:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 121)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Section:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 149)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3, 0, 3, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Key:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 205)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3, 0, 3, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Value:"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(0, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(610, 24)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "Edit Configuration Value"
        '
        'butSave
        '
        Me.butSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSave.Location = New System.Drawing.Point(176, 244)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(118, 36)
        Me.butSave.TabIndex = 5
        Me.butSave.Text = "Save && Close"
        Me.butSave.UseVisualStyleBackColor = True
        '
        'butClose
        '
        Me.butClose.Location = New System.Drawing.Point(310, 244)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(118, 36)
        Me.butClose.TabIndex = 6
        Me.butClose.Text = "Close"
        Me.butClose.UseVisualStyleBackColor = True
        '
        'txtFileName
        '
        Me.txtFileName.Enabled = False
        Me.txtFileName.Location = New System.Drawing.Point(99, 66)
        Me.txtFileName.Multiline = True
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(490, 46)
        Me.txtFileName.TabIndex = 7
        '
        'txtSection
        '
        Me.txtSection.Enabled = False
        Me.txtSection.Location = New System.Drawing.Point(99, 118)
        Me.txtSection.Name = "txtSection"
        Me.txtSection.Size = New System.Drawing.Size(490, 20)
        Me.txtSection.TabIndex = 8
        '
        'txtKey
        '
        Me.txtKey.Enabled = False
        Me.txtKey.Location = New System.Drawing.Point(99, 146)
        Me.txtKey.Name = "txtKey"
        Me.txtKey.Size = New System.Drawing.Size(490, 20)
        Me.txtKey.TabIndex = 9
        '
        'txtValue
        '
        Me.txtValue.Location = New System.Drawing.Point(99, 202)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(490, 20)
        Me.txtValue.TabIndex = 10
        '
        'txtOccurrence
        '
        Me.txtOccurrence.Enabled = False
        Me.txtOccurrence.Location = New System.Drawing.Point(99, 174)
        Me.txtOccurrence.Name = "txtOccurrence"
        Me.txtOccurrence.Size = New System.Drawing.Size(490, 20)
        Me.txtOccurrence.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(13, 177)
        Me.Label5.Margin = New System.Windows.Forms.Padding(3, 0, 3, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Occurrence:"
        '
        'txtFriendlyName
        '
        Me.txtFriendlyName.Enabled = False
        Me.txtFriendlyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFriendlyName.Location = New System.Drawing.Point(13, 31)
        Me.txtFriendlyName.Name = "txtFriendlyName"
        Me.txtFriendlyName.Size = New System.Drawing.Size(540, 26)
        Me.txtFriendlyName.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.txtFriendlyName, "You can enter a friendly name to easily identify this setting later. Once done, c" & _
                "lick the ""+"" button to add it.")
        '
        'butAddFriendly
        '
        Me.butAddFriendly.Location = New System.Drawing.Point(559, 31)
        Me.butAddFriendly.Name = "butAddFriendly"
        Me.butAddFriendly.Size = New System.Drawing.Size(30, 26)
        Me.butAddFriendly.TabIndex = 15
        Me.butAddFriendly.Text = "+"
        Me.ToolTip1.SetToolTip(Me.butAddFriendly, "Enter a friendly name in the textbox and click this button to add it.")
        Me.butAddFriendly.UseVisualStyleBackColor = True
        '
        'GRAVINIParserEditField
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(605, 299)
        Me.Controls.Add(Me.butAddFriendly)
        Me.Controls.Add(Me.txtFriendlyName)
        Me.Controls.Add(Me.txtOccurrence)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtValue)
        Me.Controls.Add(Me.txtKey)
        Me.Controls.Add(Me.txtSection)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.butSave)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GRAVINIParserEditField"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Configuration Value"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents butSave As System.Windows.Forms.Button
    Friend WithEvents butClose As System.Windows.Forms.Button
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents txtSection As System.Windows.Forms.TextBox
    Friend WithEvents txtKey As System.Windows.Forms.TextBox
    Friend WithEvents txtValue As System.Windows.Forms.TextBox
    Friend WithEvents txtOccurrence As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtFriendlyName As System.Windows.Forms.TextBox
    Friend WithEvents butAddFriendly As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
