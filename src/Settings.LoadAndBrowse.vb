' Loads stored options into the settings form's controls and keeps dependent check boxes
' consistent. It also lets the user pick files, folders and profiles, and on OK saves and has the
' main window reload its timers and lists. LoadSettings reads the options from CustomConfig.Config
' and then applies the enable/check rules once, while the CheckedChanged handlers apply the same
' rules as the user clicks. Settings_Load fills the NIC list, calls LoadSettings and starts the
' version-check worker, and only then sets bolFormIsLoaded, which the query-related handlers test
' before acting. Switching or saving a profile points CustomConfig.Config at another file and
' reloads or rewrites the form from it.
Partial Public Class Settings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills every control from the current CustomConfig.Config, then enforces the dependencies
    ''' between controls, and finally refreshes the schedule display. It is called on form load and
    ''' again after a profile switch, so it must work from whatever file Config was last initialized
    ''' with.
    ''' </summary>
    Private Sub LoadSettings()
        ' Each assignment is independent: if a stored value can't be converted to the control's
        ' type (for example "" into a Boolean or a NumericUpDown), or lies outside a
        ' NumericUpDown's Minimum/Maximum, that line is skipped and the control keeps its prior
        ' value.
        On Error Resume Next
        chkAutoRestart.Checked = CustomConfig.Config.GetOption("AutoRestart", "")
        numHour.Value = CustomConfig.Config.GetOption("RestartHours", "")
        numMinute.Value = CustomConfig.Config.GetOption("RestartMinutes", "")
        txtExeLocation.Text = CustomConfig.Config.GetOption("ProgramLocation", "")
        txtParameters.Text = CustomConfig.Config.GetOption("ProgramParameters", "")
        ' Loaded before chkCheckStatus; assigning chkCheckStatus next can raise its CheckedChanged
        ' handler, and the block after loading clears this box again if status checking is off.
        chkRestartIfNotRunning.Checked = CustomConfig.Config.GetOption("RestartIfNotRunning", "False")
        chkCheckStatus.Checked = CustomConfig.Config.GetOption("CheckStatus", "")
        numCheckFrequency.Value = CustomConfig.Config.GetOption("CheckStatusInterval", 30)
        txtOutputFile.Text = CustomConfig.Config.GetOption("OutputFile", "")
        chkWriteToFile.Checked = CustomConfig.Config.GetOption("OutputStatus", "")
        txtQueryIP.Text = CustomConfig.Config.GetOption("QueryIP", "")
        numGracePeriod.Value = CustomConfig.Config.GetOption("GracePeriod", "")
        txtPutty.Text = CustomConfig.Config.GetOption("PuttyLocation", "")
        txtConfigFile.Text = CustomConfig.Config.GetOption("ServerSettingsFile", "")
        numWebAdminPanelPort.Value = CustomConfig.Config.GetOption("WebAdminPanelPort", "")
        numTelnetPort.Value = CustomConfig.Config.GetOption("TelnetPort", "")
        chkDetectViaQuery.Checked = CustomConfig.Config.GetOption("DetectViaQuery", "")
        numDelayBeforeRestart.Value = CustomConfig.Config.GetOption("DelayBeforeRestart", "")
        chkBackup.Checked = CustomConfig.Config.GetOption("TimedBackup", "False")
        numBackupHours.Value = CustomConfig.Config.GetOption("BackupHours", "")
        numBackupMinutes.Value = CustomConfig.Config.GetOption("BackupMinutes", "")
        txtBackupFolder.Text = CustomConfig.Config.GetOption("BackupFolder", "")
        txtBackupFolder2.Text = CustomConfig.Config.GetOption("BackupFolder2", "")
        txtBackupFolder3.Text = CustomConfig.Config.GetOption("BackupFolder3", "")
        txtBackupFolder4.Text = CustomConfig.Config.GetOption("BackupFolder4", "")
        txtBackupFolder5.Text = CustomConfig.Config.GetOption("BackupFolder5", "")
        txtBackupDestination.Text = CustomConfig.Config.GetOption("BackupDestination", "")
        chkRunBeforeStart.Checked = CustomConfig.Config.GetOption("RunBeforeStart", "")
        txtRunBeforeStartProgram.Text = CustomConfig.Config.GetOption("RunBeforeStartProgram", "")
        txtRunBeforeStartCommand.Text = CustomConfig.Config.GetOption("RunBeforeStartCommand", "")
        numGraphMaxItems.Value = CustomConfig.Config.GetOption("MaxPlayersGraphItems", "")
        ' SelectedIndex takes the stored number as a position in the list, so an index past the
        ' item count fails and is skipped by On Error Resume Next.
        cboQueryType.SelectedIndex = CustomConfig.Config.GetOption("QueryType", "")
        ' Relies on Settings_Load having filled cboNIC before this runs, otherwise no index would
        ' be valid.
        cboNIC.SelectedIndex = CustomConfig.Config.GetOption("NIC", 0)
        chkQueryServer.Checked = CustomConfig.Config.GetOption("QueryServer", True)
        chkCheckEXEEnabled.Checked = CustomConfig.Config.GetOption("CheckEXEEnabled", False)
        txtCheckEXE.Text = CustomConfig.Config.GetOption("CheckEXE", "")
        chkSaveGraphs.Checked = CustomConfig.Config.GetOption("SaveChartPics", False)
        txtChartSavePlayers.Text = CustomConfig.Config.GetOption("PlayerChartFilename", "")
        txtChartSaveCPU.Text = CustomConfig.Config.GetOption("CPUChartFilename", "")
        txtChartSaveNIC.Text = CustomConfig.Config.GetOption("NICChartFilename", "")
        txtTelnetUsername.Text = CustomConfig.Config.GetOption("TelnetUsername", "")
        txtTelnetPassword.Text = CustomConfig.Config.GetOption("TelnetPassword", "")
        chkTelnetAutoConnect.Checked = CustomConfig.Config.GetOption("TelnetAutoConnect", False)
        numTelnetClear.Value = CustomConfig.Config.GetOption("TelnetClear", 50000)
        txtTelnet10Mins.Text = CustomConfig.Config.GetOption("Telnet10Mins", "")
        txtTelnet5Mins.Text = CustomConfig.Config.GetOption("Telnet5Mins", "")
        txtTelnet1Min.Text = CustomConfig.Config.GetOption("Telnet1Min", "")
        chkTelnetShutdown.Checked = CustomConfig.Config.GetOption("TelnetShutdown", False)
        txtTelnetShutdownCMD.Text = CustomConfig.Config.GetOption("TelnetShutdownCMD", "")
        chkTelnetCommands.Checked = CustomConfig.Config.GetOption("TelnetCommands", False)
        txtTelnetCMDRestart.Text = CustomConfig.Config.GetOption("TelnetCMDRestart", "")
        txtTelnetCMDMaintenance.Text = CustomConfig.Config.GetOption("TelnetCMDMaintenance", "")
        txtTelnetCMDCL1.Text = CustomConfig.Config.GetOption("TelnetCMDCL1", "")
        txtTelnetCMDCL2.Text = CustomConfig.Config.GetOption("TelnetCMDCL2", "")
        txtTelnetCMDBackup.Text = CustomConfig.Config.GetOption("TelnetCMDBackup", "")
        txtTelnetCMDCL1CMD.Text = CustomConfig.Config.GetOption("TelnetCMDCL1CMD", "")
        txtTelnetCMDCL2CMD.Text = CustomConfig.Config.GetOption("TelnetCMDCL2CMD", "")
        chkAutoUpdateCheck.Checked = CustomConfig.Config.GetOption("AutoUpdateCheck", False)
        numAutoUpdateInterval.Value = CustomConfig.Config.GetOption("AutoUpdateInterval", 30)
        txtAutoUpdateAppID.Text = CustomConfig.Config.GetOption("AutoUpdateAppID", "")
        txtAutoUpdateBranch.Text = CustomConfig.Config.GetOption("AutoUpdateBranch", "public")
        numAutoUpdateDelay.Value = CustomConfig.Config.GetOption("AutoUpdateDelay", 0)
        txtAutoUpdateTelnetCommand.Text = CustomConfig.Config.GetOption("AutoUpdateTelnetCommand", "")
        cboTelnetProtocol.SelectedIndex = CustomConfig.Config.GetOption("TelnetProtocol", 0)
        txtAutoUpdateUserName.Text = CustomConfig.Config.GetOption("AutoUpdateUserName", "")
        txtAutoUpdatePassword.Text = CustomConfig.Config.GetOption("AutoUpdatePassword", "")
        chkRestartEvery.Checked = CustomConfig.Config.GetOption("RestartEvery", False)
        numRestartEveryHours.Value = CustomConfig.Config.GetOption("RestartEveryHours", 12)
        chkTelnetBroadcastEnabled.Checked = CustomConfig.Config.GetOption("TelnetBroadcastEnabled", False)
        numTelnetBroadcastEveryMins.Value = CustomConfig.Config.GetOption("TelnetBroadcastEveryMins", 10)
        txtTelnetBroadcastCommands.Text = CustomConfig.Config.GetOption("TelnetBroadcastCommands", "")
        chkShutdownSendKeys.Checked = CustomConfig.Config.GetOption("ShutdownSendKeysBol", False)
        txtShutdownSendKeys.Text = CustomConfig.Config.GetOption("ShutdownSendKeysCommands", "")
        chkShutdownSendKeysExe.Checked = CustomConfig.Config.GetOption("ShutdownSendKeysExe", False)
        numShutdownCommandWait.Value = CustomConfig.Config.GetOption("ServerShutdownViaCommandWait", 2)
        chkTelnetCommandsOverride.Checked = CustomConfig.Config.GetOption("TelnetSendCommandOverride", False)

        chkDiscordNotify.Checked = CustomConfig.Config.GetOption("DiscordNotify", False)
        chkDiscordNotifyPlayers.Checked = CustomConfig.Config.GetOption("DiscordNotifyPlayers", False)
        txtDiscordWebhookURL.Text = CustomConfig.Config.GetOption("DiscordWebhookURL", "")
        chkDiscordNotifyRestartCommands.Checked = CustomConfig.Config.GetOption("DiscordNotifyRestartCommands", False)
        chkDiscordNotifyAutoUpdateCommands.Checked = CustomConfig.Config.GetOption("DiscordNotifyAutoUpdateCommands", False)
        chkDiscordSendLogs.Checked = CustomConfig.Config.GetOption("DiscordSendLogs", False)

        chkWindowSetPosSize.Checked = CustomConfig.Config.GetOption("SetWindowPosSize", False)
        chkSetWindowMatchTitle.Checked = CustomConfig.Config.GetOption("SetWindowMatchTitle", False)

        txtSetWindowTitle.Text = CustomConfig.Config.GetOption("SetWindowTitle", "")
        numSetWindowLeft.Value = CustomConfig.Config.GetOption("SetWindowLeft", 0)
        numSetWindowTop.Value = CustomConfig.Config.GetOption("SetWindowTop", 0)
        numSetWindowWidth.Value = CustomConfig.Config.GetOption("SetWindowWidth", 0)
        numSetWindowHeight.Value = CustomConfig.Config.GetOption("SetWindowHeight", 0)

        chkStartWhenGSMRuns.Checked = CustomConfig.Config.GetOption("StartServerOnRun", False)


        'Disable and check parameters for status checking
        If chkCheckStatus.Checked = False Then
            chkRestartIfNotRunning.Checked = False
            chkRestartIfNotRunning.Enabled = False
            chkWriteToFile.Checked = False
            chkWriteToFile.Enabled = False
        Else
            chkRestartIfNotRunning.Enabled = True
            chkWriteToFile.Enabled = True
        End If

        'Enable disable settings dependencies
        txtProfile.Text = My.Settings.Profile
        ' Shows only the file name of the profile path, e.g. "server.cfg" becomes "server".
        txtProfileName.Text = System.IO.Path.GetFileNameWithoutExtension(txtProfile.Text)
        ' These three blocks run in order and each can undo the previous one. Example: QueryServer
        ' True and DetectViaQuery True gives CheckEXE unchecked and disabled, then DetectViaQuery
        ' enabled. QueryServer False unchecks DetectViaQuery, which lets CheckEXE stay enabled.
        ' The end result never has DetectViaQuery and CheckEXEEnabled both checked.
        If chkQueryServer.Checked = True Then
            chkDetectViaQuery.Enabled = True
        Else
            chkDetectViaQuery.Checked = False
            chkDetectViaQuery.Enabled = False
        End If
        If chkDetectViaQuery.Checked = False Then
            chkCheckEXEEnabled.Enabled = True
        Else
            chkCheckEXEEnabled.Checked = False
            chkCheckEXEEnabled.Enabled = False
            ' Query detection needs the server query, so it is forced on here even if the stored
            ' QueryServer value was False.
            chkQueryServer.Checked = True
        End If
        If chkCheckEXEEnabled.Checked = False Then
            chkDetectViaQuery.Enabled = True
        Else
            chkDetectViaQuery.Checked = False
            chkDetectViaQuery.Enabled = False
        End If
        If chkTelnetShutdown.Checked = False Then
            txtTelnetShutdownCMD.Enabled = False
        Else
            txtTelnetShutdownCMD.Enabled = True
        End If
        If chkShutdownSendKeys.Checked = False Then
            txtShutdownSendKeys.Enabled = False
        Else
            txtShutdownSendKeys.Enabled = True
        End If

        ' The warning label is visible exactly when the override box is checked.
        If chkTelnetCommandsOverride.Checked = False Then
            lblOverrideWarning.Visible = False
        Else
            lblOverrideWarning.Visible = True
        End If
        ' Called last so the schedule calculation sees the restart and backup hours and minutes
        ' just loaded.
        calculateNextSheduledStuff()
    End Sub

    Private Sub Settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Errors in any step are skipped so the form still opens. For instance, if the NIC list
        ' can't be filled, LoadSettings still runs.
        On Error Resume Next
        Label28.Text = "v" & Common.ProgVersion

        ' Must precede LoadSettings so the stored NIC index has items to select.
        ProgramSpecificFunctions.PopulateComboboxWithNICs(cboNIC)

        'Load previous values into boxes
        LoadSettings()

        'Check of the latest version
        bgwVersionCheck.RunWorkerAsync()

        ' A one-shot request from the main window: the flag is cleared first so it triggers only
        ' once, then the profile tab is shown and the profile chooser opens.
        If Main.bolChangeProfile = True Then
            Main.bolChangeProfile = False
            tabMain.SelectedTab = TabPage8
            ChangeProfile()
        End If

        ' Set last so the query/detect CheckedChanged handlers ignore the changes LoadSettings
        ' made while filling the form.
        bolFormIsLoaded = True
    End Sub

    ''' <summary>
    ''' SaveSettings must run before the Main reload calls so the timers, telnet lists and broadcast
    ''' time are rebuilt from the new values.
    ''' </summary>
    Private Sub butOK_Click(sender As Object, e As EventArgs) Handles butOK.Click
        'Save the changed settings
        SaveSettings()

        'Refresh the timers
        Main.AutoRestartButtonLoad()
        Main.LoadAndSetupAutoUpdateTimer()
        Main.LoadAndSetupRestartTimer()

        Main.LoadTelnetCommandList()

        Main.LoadTelnetBroadcastNextTime()

        ' Main's title carries the program version and the active profile's file name without
        ' extension.
        Main.Text = "Game Server Manager v" & Common.ProgVersion & " by Solmedex - " & System.IO.Path.GetFileNameWithoutExtension(My.Settings.Profile)

        'Close the form
        Close()
    End Sub

    Private Sub butClose_Click(sender As Object, e As EventArgs) Handles butClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' Turning status checking off clears and locks its dependent boxes. Turning it back on only
    ''' unlocks them and does not restore their earlier checked state.
    ''' </summary>
    Private Sub chkCheckStatus_CheckedChanged(sender As Object, e As EventArgs) Handles chkCheckStatus.CheckedChanged
        'Disable and check parameters for status checking
        If chkCheckStatus.Checked = False Then
            chkRestartIfNotRunning.Checked = False
            chkRestartIfNotRunning.Enabled = False
            chkWriteToFile.Checked = False
            chkWriteToFile.Enabled = False
        Else
            chkRestartIfNotRunning.Enabled = True
            chkWriteToFile.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' dlgBrowse is shared with several other buttons, so Title, Filter and the start location are
    ''' set fresh each time. The filter string is description|pattern pairs.
    ''' </summary>
    Private Sub butBrowse_Click(sender As Object, e As EventArgs) Handles butBrowse.Click
        On Error Resume Next
        'Select the server exe
        dlgBrowse.Title = "Select the location of the server executable"
        dlgBrowse.Filter = "Executable File *.exe|*.exe|Batch File *.bat|*.bat|All Files *.*|*.*"
        ' Starts where the current path points: "C:\Game\srv.exe" gives folder "C:\Game" and file
        ' "srv.exe". If the text can't be parsed as a path, the assignment is skipped and the
        ' dialog keeps earlier values.
        dlgBrowse.InitialDirectory = System.IO.Path.GetDirectoryName(txtExeLocation.Text)
        dlgBrowse.FileName = System.IO.Path.GetFileName(txtExeLocation.Text)
        ' The text box changes only on OK, so Cancel leaves the path as it was.
        If (dlgBrowse.ShowDialog() = DialogResult.OK) Then
            txtExeLocation.Text = (dlgBrowse.FileName)
        End If
    End Sub

    Private Sub butBrowseTextFile_Click(sender As Object, e As EventArgs) Handles butBrowseTextFile.Click
        On Error Resume Next
        'Select the text output file
        dlgSaveFile.Title = "Select the location of the text file"
        dlgSaveFile.Filter = "All Files *.*|*.*|Text File *.txt|*.txt"
        ' Same start-location logic as the executable browser, applied to the output file path.
        dlgSaveFile.InitialDirectory = System.IO.Path.GetDirectoryName(txtOutputFile.Text)
        dlgSaveFile.FileName = System.IO.Path.GetFileName(txtOutputFile.Text)
        If (dlgSaveFile.ShowDialog() = DialogResult.OK) Then
            txtOutputFile.Text = (dlgSaveFile.FileName)
        End If
    End Sub

    Private Sub butEditOutput_Click(sender As Object, e As EventArgs) Handles butEditOutput.Click
        'Open outputfile dialog
        OutputFile.Show()
    End Sub

    Private Sub butPuttyBrowse_Click(sender As Object, e As EventArgs) Handles butPuttyBrowse.Click
        On Error Resume Next
        'Select the putty exe
        dlgBrowse.Title = "Select the location of the putty executable"
        dlgBrowse.Filter = "Executable File *.exe|*.exe|All Files *.*|*.*"
        dlgBrowse.InitialDirectory = System.IO.Path.GetDirectoryName(txtPutty.Text)
        dlgBrowse.FileName = System.IO.Path.GetFileName(txtPutty.Text)
        If (dlgBrowse.ShowDialog() = DialogResult.OK) Then
            txtPutty.Text = (dlgBrowse.FileName)
        End If
    End Sub

    Private Sub butConfigBrowse_Click(sender As Object, e As EventArgs) Handles butConfigBrowse.Click
        On Error Resume Next
        'Select the config file
        dlgBrowse.Title = "Select the location of the server config file"
        dlgBrowse.Filter = "All Files *.*|*.*"
        dlgBrowse.InitialDirectory = System.IO.Path.GetDirectoryName(txtConfigFile.Text)
        dlgBrowse.FileName = System.IO.Path.GetFileName(txtConfigFile.Text)
        If (dlgBrowse.ShowDialog() = DialogResult.OK) Then
            txtConfigFile.Text = (dlgBrowse.FileName)
        End If
    End Sub

    Private Sub butBackupFolder_Click(sender As Object, e As EventArgs) Handles butBackupFolder.Click
        On Error Resume Next
        'Choose a folder to backup
        dlgFolder.Description = "Select the folder to backup"
        ' Starts from the stored BackupFolder option, not the text box, so an unsaved edit in the
        ' box is not where the dialog opens.
        dlgFolder.SelectedPath = CustomConfig.Config.GetOption("BackupFolder", "")
        If dlgFolder.ShowDialog = DialogResult.OK Then
            txtBackupFolder.Text = dlgFolder.SelectedPath
        End If
    End Sub

    Private Sub butBackupDestination_Click(sender As Object, e As EventArgs) Handles butBackupDestination.Click
        On Error Resume Next
        'Choose the folder where the backups go
        dlgFolder.Description = "Select the folder where the backups will be placed"
        ' Like the backup folder picker, this starts from the stored option rather than the
        ' current text.
        dlgFolder.SelectedPath = CustomConfig.Config.GetOption("BackupDestination", "")
        If dlgFolder.ShowDialog = DialogResult.OK Then
            txtBackupDestination.Text = dlgFolder.SelectedPath
        End If
    End Sub

    Private Sub butRunBeforeStartBrowse_Click(sender As Object, e As EventArgs) Handles butRunBeforeStartBrowse.Click
        On Error Resume Next
        'Pre start application chosen
        dlgBrowse.Title = "Select the location of the program"
        dlgBrowse.Filter = "All Files *.*|*.*"
        dlgBrowse.InitialDirectory = System.IO.Path.GetDirectoryName(txtRunBeforeStartProgram.Text)
        dlgBrowse.FileName = System.IO.Path.GetFileName(txtRunBeforeStartProgram.Text)
        If (dlgBrowse.ShowDialog() = DialogResult.OK) Then
            txtRunBeforeStartProgram.Text = (dlgBrowse.FileName)
        End If
    End Sub

    Private Sub numGraphMaxItems_KeyUp(sender As Object, e As KeyEventArgs)
        calculateGraphTime()
    End Sub

    Private Sub numGraphMaxItems_ValueChanged(sender As Object, e As EventArgs)
        calculateGraphTime()
    End Sub

    ''' <summary>
    ''' Shows how long the graph spans: check interval times item count. Example: 30 seconds × 100
    ''' items = 3000 seconds, which secondsToWhatever formats.
    ''' </summary>
    Private Sub calculateGraphTime()
        On Error Resume Next
        'Calculate the amount of time we are displaying on the graph
        Dim secInTotal As Integer = numCheckFrequency.Value * numGraphMaxItems.Value
        lblGraphTime.Text = secondsToWhatever(secInTotal) & " (going by check interval of " & numCheckFrequency.Value & " seconds)"
    End Sub

    ''' <summary>
    ''' One handler serves the four schedule spin boxes, so typing in any of them refreshes the
    ''' next-run display.
    ''' </summary>
    Private Sub numMinute_KeyUp(sender As Object, e As KeyEventArgs) Handles numMinute.KeyUp, numHour.KeyUp, numBackupMinutes.KeyUp, numBackupHours.KeyUp
        calculateNextSheduledStuff()
    End Sub

    ''' <summary>
    ''' Covers changes made by the spin arrows or in code, including those during LoadSettings.
    ''' </summary>
    Private Sub numMinute_ValueChanged(sender As Object, e As EventArgs) Handles numMinute.ValueChanged, numHour.ValueChanged, numBackupMinutes.ValueChanged, numBackupHours.ValueChanged
        calculateNextSheduledStuff()
    End Sub

    ''' <summary>
    ''' Also wired to chkBackup, but only chkAutoRestart's state decides the outcome. While
    ''' automatic restart is on, the fixed-interval restart is unchecked and locked.
    ''' </summary>
    Private Sub chkAutoRestart_CheckedChanged(sender As Object, e As EventArgs) Handles chkAutoRestart.CheckedChanged, chkBackup.CheckedChanged
        'Can't use automatic interval with regular intervals
        If chkAutoRestart.Checked = True Then
            chkRestartEvery.Checked = False
            chkRestartEvery.Enabled = False
        Else
            chkRestartEvery.Enabled = True
        End If
    End Sub

    Private Sub butImportSettings_Click(sender As Object, e As EventArgs)
        SettingsImportExport.ImportSettings()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ProcessManipulationFunctions.OpenFile("www.solmedex.com")
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ProcessManipulationFunctions.OpenFile("http://steamcommunity.com/sharedfiles/filedetails/?id=378392488")
    End Sub

    ''' <summary>
    ''' Store is called while Config still refers to the old profile, before Initialize points it at
    ''' the chosen file. The form is refilled only if the user confirms with OK.
    ''' </summary>
    Private Sub ChangeProfile()
        On Error Resume Next
        CustomConfig.Config.Store()
        dlgBrowse.Title = "Select the profile to use"
        dlgBrowse.Filter = "Configuration Files *.cfg|*.cfg"
        dlgBrowse.InitialDirectory = System.IO.Path.GetDirectoryName(txtProfile.Text)
        dlgBrowse.FileName = System.IO.Path.GetFileName(txtProfile.Text)
        If (dlgBrowse.ShowDialog() = DialogResult.OK) Then
            txtProfile.Text = (dlgBrowse.FileName)
            txtProfileName.Text = System.IO.Path.GetFileNameWithoutExtension(txtProfile.Text)
            ' Saving My.Settings.Profile makes the chosen file the profile used the next time it
            ' is read, such as by Main's title in butOK_Click.
            My.Settings.Profile = txtProfile.Text
            My.Settings.Save()
            CustomConfig.Config.Initialize(txtProfile.Text)
            LoadSettings()
        End If
    End Sub

    Private Sub txtBrowseProfile_Click(sender As Object, e As EventArgs) Handles txtBrowseProfile.Click
        ChangeProfile()
    End Sub

    ''' <summary>
    ''' Store is called and OutputString is read from the current profile before the switch. It is
    ''' then set on the new profile after Initialize, so that value carries over while SaveSettings
    ''' writes the form's values.
    ''' </summary>
    Private Sub butSaveSettingsToProfile_Click(sender As Object, e As EventArgs) Handles butSaveSettingsToProfile.Click
        On Error Resume Next
        'Save the profile to a new name
        CustomConfig.Config.Store()
        Dim output As String = CustomConfig.Config.GetOption("OutputString", "")
        dlgSaveFile.Title = "Select the profile to use"
        dlgSaveFile.Filter = "Configuration Files *.cfg|*.cfg"
        dlgSaveFile.InitialDirectory = System.IO.Path.GetDirectoryName(txtProfile.Text)
        dlgSaveFile.FileName = System.IO.Path.GetFileName(txtProfile.Text)
        If (dlgSaveFile.ShowDialog() = DialogResult.OK) Then
            ' Appends the extension when the chosen name lacks it, e.g. "server" becomes
            ' "server.cfg". The comparison is exact text.
            If System.IO.Path.GetExtension(dlgSaveFile.FileName) <> ".cfg" Then
                txtProfile.Text = dlgSaveFile.FileName & (".cfg")
            Else
                txtProfile.Text = (dlgSaveFile.FileName)
            End If
            txtProfileName.Text = System.IO.Path.GetFileNameWithoutExtension(txtProfile.Text)
            My.Settings.Profile = txtProfile.Text
            My.Settings.Save()
            CustomConfig.Config.Initialize(txtProfile.Text)
            CustomConfig.Config.SetOption("OutputString", output)
            SaveSettings()
        End If
    End Sub

    ''' <summary>
    ''' The graph span depends on the check interval too, so changing it recomputes the label.
    ''' </summary>
    Private Sub numCheckFrequency_ValueChanged(sender As Object, e As EventArgs) Handles numCheckFrequency.ValueChanged
        calculateGraphTime()
    End Sub

    Private Sub chkQueryServer_CheckedChanged(sender As Object, e As EventArgs) Handles chkQueryServer.CheckedChanged
        ' Skipped until loading finishes, because LoadSettings applies this rule itself.
        ' Unchecking QueryServer also unchecks DetectViaQuery, which raises that box's handler and
        ' re-enables CheckEXE.
        If bolFormIsLoaded = True Then
            If chkQueryServer.Checked = True Then
                chkDetectViaQuery.Enabled = True
            Else
                chkDetectViaQuery.Checked = False
                chkDetectViaQuery.Enabled = False
            End If
        End If
    End Sub

    Private Sub chkDetectViaQuery_CheckedChanged(sender As Object, e As EventArgs) Handles chkDetectViaQuery.CheckedChanged
        ' Checking DetectViaQuery clears and locks CheckEXE and turns QueryServer on. That in turn
        ' raises QueryServer's handler, which keeps DetectViaQuery enabled.
        If bolFormIsLoaded = True Then
            If chkDetectViaQuery.Checked = False Then
                chkCheckEXEEnabled.Enabled = True
            Else
                chkCheckEXEEnabled.Checked = False
                chkCheckEXEEnabled.Enabled = False
                chkQueryServer.Checked = True
            End If
        End If
    End Sub

End Class
