<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutputFile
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtOutputString = New System.Windows.Forms.TextBox()
        Me.lblPlaceholders = New System.Windows.Forms.Label()
        Me.butSave = New System.Windows.Forms.Button()
        Me.butClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtOutputString
        '
        Me.txtOutputString.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOutputString.Location = New System.Drawing.Point(12, 12)
        Me.txtOutputString.Multiline = True
        Me.txtOutputString.Name = "txtOutputString"
        Me.txtOutputString.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtOutputString.Size = New System.Drawing.Size(560, 250)
        Me.txtOutputString.TabIndex = 0
        '
        'lblPlaceholders
        '
        Me.lblPlaceholders.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPlaceholders.Location = New System.Drawing.Point(12, 270)
        Me.lblPlaceholders.Name = "lblPlaceholders"
        Me.lblPlaceholders.Size = New System.Drawing.Size(560, 60)
        Me.lblPlaceholders.TabIndex = 1
        Me.lblPlaceholders.Text = "Placeholders: %Name% %Players% %MaxPlayers% %Status% %UpTime% %Telnet% %Version% %PlayerList% %PlayerCommaList% %PlayerHTMLList% %PlayerScoreList% %PlayerScoreCommaList% %PlayerScoreHTMLList%"
        '
        'butSave
        '
        Me.butSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSave.Location = New System.Drawing.Point(386, 336)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(90, 28)
        Me.butSave.TabIndex = 2
        Me.butSave.Text = "Save"
        Me.butSave.UseVisualStyleBackColor = True
        '
        'butClose
        '
        Me.butClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butClose.Location = New System.Drawing.Point(482, 336)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(90, 28)
        Me.butClose.TabIndex = 3
        Me.butClose.Text = "Close"
        Me.butClose.UseVisualStyleBackColor = True
        '
        'OutputFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 376)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.butSave)
        Me.Controls.Add(Me.lblPlaceholders)
        Me.Controls.Add(Me.txtOutputString)
        Me.Name = "OutputFile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Output"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtOutputString As System.Windows.Forms.TextBox
    Friend WithEvents lblPlaceholders As System.Windows.Forms.Label
    Friend WithEvents butSave As System.Windows.Forms.Button
    Friend WithEvents butClose As System.Windows.Forms.Button
End Class
