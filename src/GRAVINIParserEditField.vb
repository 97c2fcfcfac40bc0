Public Class GRAVINIParserEditField

#Region " Variables "

    Public intListViewSelectedItem As Integer = 0

#End Region

#Region " Methods "

    ''' <summary>
    ''' Retrieves data from the selected item of the configuration listview, and populates the corresponding textboxes in this form.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RetrieveData()
        ' The list must have a selected row when this form loads, since SelectedItems(0) is read
        ' directly. Columns: 0 friendly name, 1 section, 2 key, 3 value, 4 file path, 5
        ' occurrence.
        txtFileName.Text = GRAVINIParser.lstINI.SelectedItems(0).SubItems(4).Text
        txtKey.Text = GRAVINIParser.lstINI.SelectedItems(0).SubItems(2).Text
        txtSection.Text = GRAVINIParser.lstINI.SelectedItems(0).SubItems(1).Text
        txtValue.Text = GRAVINIParser.lstINI.SelectedItems(0).SubItems(3).Text
        txtFriendlyName.Text = GRAVINIParser.lstINI.SelectedItems(0).Text
        txtOccurrence.Text = GRAVINIParser.lstINI.SelectedItems(0).SubItems(5).Text

        ' A friendly name can only be added when the row has none yet.
        If txtFriendlyName.Text = "" Then
            txtFriendlyName.Enabled = True
            butAddFriendly.Enabled = True
        Else
            txtFriendlyName.Enabled = False
            butAddFriendly.Enabled = False
        End If
    End Sub

#End Region

#Region " Form Events "

    Private Sub GRAVINIParserEditField_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call RetrieveData()
    End Sub

#End Region

#Region " Button Clicks "

    Private Sub butClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClose.Click
        Me.Close()
    End Sub

    Private Sub butSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSave.Click
        If GRAVINIParser.configReader.SaveConfigSetting(txtFileName.Text, txtSection.Text, txtKey.Text, txtValue.Text, CInt(txtOccurrence.Text), GRAVINIParser.lstINI.SelectedItems(0).Index) = True Then
            ' Only the value column is updated, and only when the save returns True.
            GRAVINIParser.lstINI.SelectedItems(0).SubItems(3).Text = txtValue.Text
            MsgBox("Value saved successfully!", vbInformation)
            Me.Close()
        End If
    End Sub

    Private Sub butAddFriendly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddFriendly.Click
        Try
            'Check if there is a friendly name to add here
            If Trim(txtFriendlyName.Text) = "" Then
                MsgBox("Enter a friendly name first!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            'Add the friendly name to the list of config settings in the txt file
            Dim FriendlyNameFilename = GRAVINIParser.configReader.GetFriendlyNameFilename
            ' Opened in append mode, so each add adds one line and earlier entries are kept.
            Dim sw As New IO.StreamWriter(FriendlyNameFilename, True)
            ' Line format is file name without directory, section, key, friendly name, separated
            ' by commas.
            sw.WriteLine(IO.Path.GetFileName(txtFileName.Text) & "," & txtSection.Text & "," & txtKey.Text & "," & txtFriendlyName.Text)
            ' Closing flushes the line before LoadFriendlyNameData reads the file back.
            sw.Close()

            'Disable the friendly name add textbox and buttons
            txtFriendlyName.Enabled = False
            ' Disabled straight after writing so a second click cannot append a duplicate line.
            butAddFriendly.Enabled = False

            'Load the setting into the in-memory list
            Call GRAVINIParser.configReader.UpdateFriendlyName(txtFriendlyName.Text, txtFileName.Text, txtSection.Text, txtKey.Text)

            'Reload the file, and refresh the UI list
            Call GRAVINIParser.configReader.LoadFriendlyNameData(FriendlyNameFilename)
            Call GRAVINIParser.LoadDataIntoListView()

            MsgBox("Friendly name added!", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Error adding friendly name: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

#End Region

End Class
