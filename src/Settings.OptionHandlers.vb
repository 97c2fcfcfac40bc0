Imports System.ComponentModel
Imports System.IO

Partial Public Class Settings
    Inherits System.Windows.Forms.Form

    Private Sub chkCheckEXEEnabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCheckEXEEnabled.CheckedChanged
        ' Changes made while the form is still loading are ignored, so this only reacts to the
        ' user once bolFormIsLoaded is True.
        If bolFormIsLoaded = True Then
            If chkCheckEXEEnabled.Checked = False Then
                chkDetectViaQuery.Enabled = True
            Else
                ' Query detection and the CheckEXE option cannot both be on, so the box is
                ' unchecked before it is disabled and cannot keep a checked state it can no longer
                ' change.
                chkDetectViaQuery.Checked = False
                chkDetectViaQuery.Enabled = False
            End If
        End If
    End Sub
    Private Sub butBrowseCheckEXE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBrowseCheckEXE.Click
        ' An empty or malformed path in the text box can make the Path calls throw, so On Error
        ' Resume Next skips those lines and the dialog still opens with its previous folder and
        ' name.
        On Error Resume Next

        ' Set the dialogue box parameters
        dlgBrowse.Title = "Select the location of the executable"
        dlgBrowse.Filter = "Executable File *.exe|*.exe"
        dlgBrowse.InitialDirectory = Path.GetDirectoryName(txtCheckEXE.Text)
        dlgBrowse.FileName = Path.GetFileName(txtCheckEXE.Text)

        ' Show the dialogue box
        If dlgBrowse.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtCheckEXE.Text = dlgBrowse.FileName
        End If

    End Sub

    ' Graph information
    Private Sub butBrowseSavePlayers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBrowseSavePlayers.Click
        On Error Resume Next

        ' Set the dialogue box parameters
        dlgSaveFile.Title = "Select save location and filename"
        dlgSaveFile.Filter = "Image File *.jpg|*.jpg"
        dlgSaveFile.InitialDirectory = Path.GetDirectoryName(txtChartSavePlayers.Text)
        dlgSaveFile.FileName = Path.GetFileName(txtChartSavePlayers.Text)

        ' Show the dialogue box
        If dlgSaveFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The extension check is case sensitive, so "players.JPG" is saved as
            ' "players.JPG.jpg". A name without an extension, such as "players", becomes
            ' "players.jpg".
            If Path.GetExtension(dlgSaveFile.FileName) <> ".jpg" Then
                txtChartSavePlayers.Text = dlgSaveFile.FileName & ".jpg"
            Else
                txtChartSavePlayers.Text = dlgSaveFile.FileName
            End If
        End If
    End Sub
    Private Sub butBrowseSaveCPU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBrowseSaveCPU.Click
        On Error Resume Next

        ' Set the dialogue box parameters
        dlgSaveFile.Title = "Select save location and filename"
        dlgSaveFile.Filter = "Image File *.jpg|*.jpg"
        dlgSaveFile.InitialDirectory = Path.GetDirectoryName(txtChartSaveCPU.Text)
        dlgSaveFile.FileName = Path.GetFileName(txtChartSaveCPU.Text)

        ' Show the dialogue box
        If dlgSaveFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The same extension rule applies to the CPU chart. Only an exact lower-case ".jpg" is
            ' kept as typed.
            If Path.GetExtension(dlgSaveFile.FileName) <> ".jpg" Then
                txtChartSaveCPU.Text = dlgSaveFile.FileName & ".jpg"
            Else
                txtChartSaveCPU.Text = dlgSaveFile.FileName
            End If
        End If

    End Sub
    Private Sub butBrowseSaveNIC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBrowseSaveNIC.Click
        On Error Resume Next

        ' Set the dialogue box parameters
        dlgSaveFile.Title = "Select save location and filename"
        dlgSaveFile.Filter = "Image File *.jpg|*.jpg"
        dlgSaveFile.InitialDirectory = Path.GetDirectoryName(txtChartSaveNIC.Text)
        dlgSaveFile.FileName = Path.GetFileName(txtChartSaveNIC.Text)

        ' Show the dialogue box
        If dlgSaveFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The same extension rule applies to the network chart. Only an exact lower-case
            ' ".jpg" is kept as typed.
            If Path.GetExtension(dlgSaveFile.FileName) <> ".jpg" Then
                txtChartSaveNIC.Text = dlgSaveFile.FileName & ".jpg"
            Else
                txtChartSaveNIC.Text = dlgSaveFile.FileName
            End If
        End If

    End Sub

    ' Shutdowns
    Private Sub chkTelnetShutdown_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTelnetShutdown.CheckedChanged
        ' Like the other handlers, this acts only after loading, so the starting enabled state of
        ' the text box is not changed here.
        If bolFormIsLoaded = True Then
            If chkTelnetShutdown.Checked = False Then
                txtTelnetShutdownCMD.Enabled = False
            Else
                txtTelnetShutdownCMD.Enabled = True
            End If
        End If
    End Sub

    ' SteamCMD
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        ' Inform SteamCMD help topic
        ProcessManipulationFunctions.OpenFile("http://steamcommunity.com/sharedfiles/filedetails/?id=690899777")
    End Sub
    Private Sub butGenerateSteamCMD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butGenerateSteamCMD.Click

        ' To make this function work we need values from other settings, saved settings, and, set some defaults if the user doesn't have those options set.

        ' Save our settings so the CustomConfig.Config.GetOption("") mimics what we have on the form.
        SaveSettings()

        ' AutoUpdate is based on this additional format
        ' "C:\games\teknogods\EmuTest\steamcmd.exe" +login LOGIN PASSWORD +force_install_dir "C:\games\teknogods\EmuTest\pax\" +app_update 438100 validate +quit

        ' Create the basic string (look above)

        ' Grab the current legacy (older version) AutoUpdateAppID if it exists and if it doesn't set a default.
        ' Grab the current legacy (older version) Program Location if it exists and if it doesn't set a default.
        ' Grab the current legacy (older version) AutoUpdateUserName
        ' Grab the current legacy (older version) AutoUpdateUserPassword

        Dim strAutoUpdateAppID As String = "<appid>"
        ' Each placeholder stays in the generated command when its setting is empty, and the
        ' message below asks the user to replace it.
        Dim strProgramLocation As String = "<path>"
        Dim strAutoUpdateUserName As String = "<username>"
        Dim strAutoUpdateUserPassword As String = "<password>"

        ' force_install_dir needs the folder, not the executable, and the quotes keep spaces in
        ' the path together. For example, C:\games\srv\server.exe becomes "C:\games\srv". If no
        ' location is saved, the "<path>" placeholder stays in the command.
        If CustomConfig.Config.GetOption("ProgramLocation", "") <> "" Then
            strProgramLocation = """" & Path.GetDirectoryName(CustomConfig.Config.GetOption("ProgramLocation", "")) & """"
        End If

        If CustomConfig.Config.GetOption("AutoUpdateUserName", "") <> "" Then
            strAutoUpdateUserName = CustomConfig.Config.GetOption("AutoUpdateUserName", "")
        End If

        If CustomConfig.Config.GetOption("AutoUpdatePassword", "") <> "" Then
            strAutoUpdateUserPassword = CustomConfig.Config.GetOption("AutoUpdatePassword", "")
        End If

        ' The App ID is read straight from the text box, while the other values come from the
        ' settings saved above.
        If txtAutoUpdateAppID.Text <> "" Then
            strAutoUpdateAppID = txtAutoUpdateAppID.Text
        End If


        ' Set the Steam CMD function with a help entry
        txtRunBeforeStartCommand.Text = "+login " & strAutoUpdateUserName & " " & strAutoUpdateUserPassword & " +force_install_dir " & strProgramLocation & " +app_update " & strAutoUpdateAppID & " validate +quit"


        ' Inform the user
        MsgBox("A default SteamCMD parameter list has been added for you. Please fill out any fields that require it, such as your Steam <username> and <password>.", MsgBoxStyle.Information)

    End Sub

    ' Restart
    Private Sub chkRestartEvery_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRestartEvery.CheckedChanged
        ' This handler has no bolFormIsLoaded check, so it also runs while loading. A checked
        ' RestartEvery always leaves AutoRestart unchecked and disabled.
        If chkRestartEvery.Checked = True Then
            chkAutoRestart.Checked = False
            chkAutoRestart.Enabled = False
        Else
            chkAutoRestart.Enabled = True
        End If
    End Sub

    ' SendKeys Shutdown
    Private Sub chkShutdownSendKeys_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShutdownSendKeys.CheckedChanged
        If bolFormIsLoaded = True Then
            If chkShutdownSendKeys.Checked = False Then
                txtShutdownSendKeys.Enabled = False
            Else
                txtShutdownSendKeys.Enabled = True
            End If
        End If
    End Sub

    ' Telnet Command Override
    Private Sub chkTelnetCommandsOverride_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTelnetCommandsOverride.CheckedChanged
        ' The warning label is shown only while the override is checked, and only changes once the
        ' form has loaded.
        If bolFormIsLoaded = True Then
            If chkTelnetCommandsOverride.Checked = False Then
                lblOverrideWarning.Visible = False
            Else
                lblOverrideWarning.Visible = True
            End If
        End If
    End Sub

    ' ActivateGraphs
    Private Sub cmdClearGraphs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClearGraphs.Click

        ' If the user clearly wants to remove the data we have for the graphs, then lets :D
        My.Forms.Main.ClearChartData()

    End Sub
    Private Sub numGraphMaxItems_KeyUp1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numGraphMaxItems.KeyUp
        ' Typing in a NumericUpDown does not change its Value until the entry is committed, so the
        ' time is also recalculated on each key release.
        calculateGraphTime()
    End Sub
    Private Sub numGraphMaxItems_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numGraphMaxItems.ValueChanged
        calculateGraphTime()
    End Sub
    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        ProcessManipulationFunctions.OpenFile("http://steamcommunity.com/sharedfiles/filedetails/?id=902987590")
    End Sub

    ' Backup Folders
    Private Sub butBackupFolder2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBackupFolder2.Click
        On Error Resume Next

        dlgFolder.Description = "Select the folder to backup"
        ' The dialog starts from the saved setting, not from the text box, so an unsaved edit in
        ' the box is not used as the starting folder.
        dlgFolder.SelectedPath = CustomConfig.Config.GetOption("BackupFolder2", "")


        ' Show the dialogue box
        If dlgFolder.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtBackupFolder2.Text = dlgFolder.SelectedPath
        End If

    End Sub
    Private Sub butBackupFolder3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBackupFolder3.Click
        On Error Resume Next

        dlgFolder.Description = "Select the folder to backup"
        ' The dialog starts from the saved setting, not from the text box.
        dlgFolder.SelectedPath = CustomConfig.Config.GetOption("BackupFolder3", "")


        ' Show the dialogue box
        If dlgFolder.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtBackupFolder3.Text = dlgFolder.SelectedPath
        End If

    End Sub
    Private Sub butBackupFolder4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBackupFolder4.Click
        On Error Resume Next

        dlgFolder.Description = "Select the folder to backup"
        ' The dialog starts from the saved setting, not from the text box.
        dlgFolder.SelectedPath = CustomConfig.Config.GetOption("BackupFolder4", "")


        ' Show the dialogue box
        If dlgFolder.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtBackupFolder4.Text = dlgFolder.SelectedPath
        End If

    End Sub
    Private Sub butBackupFolder5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBackupFolder5.Click
        On Error Resume Next

        dlgFolder.Description = "Select the folder to backup"
        ' The dialog starts from the saved setting, not from the text box.
        dlgFolder.SelectedPath = CustomConfig.Config.GetOption("BackupFolder5", "")


        ' Show the dialogue box
        If dlgFolder.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtBackupFolder5.Text = dlgFolder.SelectedPath
        End If

    End Sub
    ''' <summary>
    ''' Clearing only empties the text box. The stored folder changes only when the settings are
    ''' saved.
    ''' </summary>
    Private Sub butClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClear.Click
        txtBackupFolder.Text = ""
    End Sub
    Private Sub butClear2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClear2.Click
        txtBackupFolder2.Text = ""
    End Sub
    Private Sub butClear3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClear3.Click
        txtBackupFolder3.Text = ""
    End Sub
    Private Sub butClear4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClear4.Click
        txtBackupFolder4.Text = ""
    End Sub
    Private Sub butClear5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClear5.Click
        txtBackupFolder5.Text = ""
    End Sub


    ' SetWindowPos
    Private Sub LinkLabel5_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        ProcessManipulationFunctions.OpenFile("https://steamcommunity.com/sharedfiles/filedetails/?id=1302872809")
    End Sub

    ' SetWindowTitle
    Private Sub LinkLabel7_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        ProcessManipulationFunctions.OpenFile("https://steamcommunity.com/sharedfiles/filedetails/?id=1387080424")
    End Sub
    Private Sub LinkLabel9_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel9.LinkClicked
        ProcessManipulationFunctions.OpenFile("https://steamcommunity.com/sharedfiles/filedetails/?id=1223901403")
    End Sub
    Private Sub LinkLabel8_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        ProcessManipulationFunctions.OpenFile("https://steamcommunity.com/sharedfiles/filedetails/?id=722893557")
    End Sub

    ''' <summary>
    ''' Reads the position, size and title of the watched program's window into the form fields. Any
    ''' failure is shown in a message box instead of being raised.
    ''' </summary>
    Private Sub butSetWindowGetNow_Click(sender As System.Object, e As System.EventArgs) Handles butSetWindowGetNow.Click

        ' Try and get the current window details
        Try
            ' Create our variables
            Dim EXE As String = ""

            ' These start from the current form values and are written back after the call, so any
            ' value the call leaves unchanged keeps what the form already had.
            Dim lngWindowLeft As Integer = 0
            Dim lngWindowTop As Integer = 0
            Dim lngWindowWidth As Integer = 0
            Dim lngWindowHeight As Integer = 0
            Dim bolMatchTitle As Boolean = False
            Dim strWindowTitle As String = ""

            ' Try and grab the current exe details

            ' Check if this user was using the CheckEXE field or the ExeLocation field, and use that depending on whether it's
            ' enabled or disabled.
            If chkCheckEXEEnabled.Checked = True Then
                ' The CheckEXE path is used when that option is on. Otherwise the main executable
                ' location is used.
                EXE = txtCheckEXE.Text

                ' Try to grab the current window details
                lngWindowLeft = CInt(numSetWindowLeft.Value)
                lngWindowTop = CInt(numSetWindowTop.Value)
                lngWindowWidth = CInt(numSetWindowWidth.Value)
                lngWindowHeight = CInt(numSetWindowHeight.Value)
                bolMatchTitle = chkSetWindowMatchTitle.Checked
                strWindowTitle = txtSetWindowTitle.Text

                ' Try and get the window details
                WindowManip.ProcessGetWindowPosAndSize(EXE, lngWindowLeft, lngWindowTop, lngWindowWidth, lngWindowHeight, bolMatchTitle, strWindowTitle)

                ' Set the returns
                ' Set the values based on the CheckEXE field.
                txtSetWindowTitle.Text = strWindowTitle
                chkSetWindowMatchTitle.Checked = bolMatchTitle
                ' Setting a NumericUpDown outside its Minimum and Maximum throws. The Catch then
                ' reports it, and any fields already assigned above keep their new values. For
                ' example, an invalid width leaves the new title, match flag and height in place.
                numSetWindowHeight.Value = lngWindowHeight
                numSetWindowWidth.Value = lngWindowWidth
                numSetWindowTop.Value = lngWindowTop
                numSetWindowLeft.Value = lngWindowLeft
            Else
                EXE = txtExeLocation.Text


                ' Try to grab the current window details
                lngWindowLeft = CInt(numSetWindowLeft.Value)
                lngWindowTop = CInt(numSetWindowTop.Value)
                lngWindowWidth = CInt(numSetWindowWidth.Value)
                lngWindowHeight = CInt(numSetWindowHeight.Value)
                bolMatchTitle = chkSetWindowMatchTitle.Checked
                strWindowTitle = txtSetWindowTitle.Text

                ' Try and get the window details
                WindowManip.ProcessGetWindowPosAndSize(EXE, lngWindowLeft, lngWindowTop, lngWindowWidth, lngWindowHeight, bolMatchTitle, strWindowTitle)

                ' Set the returns
                txtSetWindowTitle.Text = strWindowTitle
                chkSetWindowMatchTitle.Checked = bolMatchTitle
                ' The same range rule applies here. Fields are assigned in order, so a failure
                ' part way through leaves the earlier fields updated.
                numSetWindowHeight.Value = lngWindowHeight
                numSetWindowWidth.Value = lngWindowWidth
                numSetWindowTop.Value = lngWindowTop
                numSetWindowLeft.Value = lngWindowLeft
            End If
        Catch ex As Exception
            MsgBox("Error getting window details: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' This runs on a worker thread, so it must not touch controls. Results are left in
    ''' UpdateChecker's fields for the completed handler to read.
    ''' </summary>
    Private Sub bgwVersionCheck_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwVersionCheck.DoWork
        ' Try connecting to the web API
        UpdateChecker.WebsiteVersion = UpdateChecker.GetWebsiteVersion()

        ' Try and detect whether we CAN detect whether we have an update available or not.
        UpdateChecker.WebsiteUpgradeAvailable = UpdateChecker.IsUpdateAvailable(UpdateChecker.GetWebsiteVersion())
    End Sub

    ''' <summary>
    ''' This runs on the UI thread after DoWork finishes, which makes it the place where controls
    ''' can be updated.
    ''' </summary>
    Private Sub bgwVersionCheck_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwVersionCheck.RunWorkerCompleted
        ' The label text is set before the error check, so an error message from the version
        ' lookup is still shown to the user.
        lblUpdate01.Text = UpdateChecker.GetVersionInfoText(UpdateChecker.WebsiteVersion)

        ' A version string starting with "Error:" means the lookup failed. The link stays hidden
        ' in that case, whatever WebsiteUpgradeAvailable holds.
        If UpdateChecker.WebsiteVersion.StartsWith("Error:", StringComparison.Ordinal) Then
            ' Hide the update links
            lblUpdate02.Visible = False
            Exit Sub
        End If

        ' Check if we have an update link
        If UpdateChecker.WebsiteUpgradeAvailable = True Then
            lblUpdate02.Visible = True
        Else
            lblUpdate02.Visible = False
        End If
    End Sub


    Private Sub lblUpdate02_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblUpdate02.LinkClicked
        ' Open the latest release manually
        UpdateChecker.DownloadUpdate()
    End Sub

End Class
