''' <summary>
''' Edits the status file template (profile option OutputString) that OutputStatusToFile fills in.
''' </summary>
Public Class OutputFile

    Private Sub OutputFile_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtOutputString.Text = CustomConfig.Config.GetOption("OutputString", My.Settings.OutputString)
    End Sub

    Private Sub butSave_Click(sender As Object, e As EventArgs) Handles butSave.Click
        CustomConfig.Config.SetOption("OutputString", txtOutputString.Text)
        CustomConfig.Config.Store()
        Me.Close()
    End Sub

    Private Sub butClose_Click(sender As Object, e As EventArgs) Handles butClose.Click
        Me.Close()
    End Sub

End Class
