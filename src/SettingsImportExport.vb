' Keeps the application's settings in step with .cfg profile files through the shared Config
' object. OpenSettings makes sure a profile file exists, writing the current My.Settings into it
' on first run or when the file is gone, then points Config at it. ExportSettings writes every
' My.Settings property into a target file that it deletes first. ImportSettings reads a chosen
' file back into the Settings form's controls and a few My.Settings values. Each method here calls
' Config.Initialize on the last file it touched, so after an export or import Config refers to
' that file rather than to My.Settings.Profile.
Imports System.IO
Imports System.Configuration
Imports _Game_Server_Manager.CustomConfig

Module SettingsImportExport
    Public Sub OpenSettings()
        Try
            ' The folder name is appended directly onto Common.ProgPath; no separator is inserted
            ' here.
            Dim ProfileDirectory$ = Common.ProgPath & "Profiles"
            Dim DefaultProfile$ = ProfileDirectory & "\Default Profile.cfg"

            If Not Directory.Exists(ProfileDirectory) Then MkDir(ProfileDirectory)

            ' An empty Profile means no profile has been chosen yet. The current settings are
            ' written to Default Profile.cfg without a message, that path becomes the profile, and
            ' it is saved at once so the stored Profile is no longer empty.
            If My.Settings.Profile = "" Then
                ExportSettings(DefaultProfile, True)
                My.Settings.Profile = DefaultProfile
                My.Settings.Save()
            End If
            ' Covers a profile path that is set but whose file no longer exists, recreating the
            ' file from the current in-memory settings.
            If Not File.Exists(My.Settings.Profile) Then ExportSettings(My.Settings.Profile, True)

            ' This must come after any ExportSettings call above, because ExportSettings itself
            ' re-initializes Config on the export path; this line points Config back at the
            ' profile.
            Config.Initialize(My.Settings.Profile)

            My.Settings.Save()

            Call ProgramSpecificFunctions.logAction("Profile loaded: '" & My.Settings.Profile & "'")
        Catch ex As Exception
            ' Failures are reported in a message box and not rethrown, so the caller carries on
            ' with Config in whatever state the failing step left it.
            MsgBox("Error opening profile '" & My.Settings.Profile & "': " & vbNewLine & ex.ToString, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Writes all My.Settings properties to a .cfg file. An empty strFileName means the user picks
    ''' the path in a save dialog; otherwise the given path is used without prompting.
    ''' bolDontShowMessage hides only the success box, and the catch below shows errors either way.
    ''' </summary>
    Public Sub ExportSettings(Optional strFileName$ = "", Optional bolDontShowMessage As Boolean = False)

        Try

            If strFileName = "" Then

                Dim dlgSave As New SaveFileDialog
                dlgSave.DefaultExt = ".cfg"
                dlgSave.Filter = "Application Settings (*.cfg)|*.cfg"
                dlgSave.Title = "Select where to export to"

                ' Cancelling the dialog leaves silently, with no message and without touching
                ' Config.
                If dlgSave.ShowDialog = DialogResult.OK Then

                    ' The target is deleted before Config is initialized on it, so Config starts
                    ' on a path with no existing file, and it stays initialized on this path after
                    ' the export.
                    If File.Exists(dlgSave.FileName) Then Kill(dlgSave.FileName)
                    Config.Initialize(dlgSave.FileName)

                    ' Each value is stored under the property's name as its ToString text; for
                    ' example, a Boolean setting that is true is written as "True". A property
                    ' whose value is Nothing makes ToString throw, which ends the export in the
                    ' catch below.
                    For Each prop As SettingsPropertyValue In My.Settings.PropertyValues
                        Config.SetOption(prop.Name, prop.PropertyValue.ToString())
                    Next

                    ' All options are set first and then stored with a single call.
                    Config.Store()

                Else
                    Exit Sub
                End If
            Else

                ' Same steps as the dialog branch, for a caller-supplied path such as the profile
                ' from OpenSettings; any existing file there is deleted and rebuilt from the
                ' current settings.
                If File.Exists(strFileName) Then Kill(strFileName)
                Config.Initialize(strFileName)

                For Each prop As SettingsPropertyValue In My.Settings.PropertyValues
                    Config.SetOption(prop.Name, prop.PropertyValue.ToString())
                Next

                Config.Store()
            End If

            If bolDontShowMessage = False Then MsgBox("Settings exported successfully.", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Error exporting settings: " & vbNewLine & ex.ToString, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Loads a chosen .cfg file into the Settings form after a confirmation prompt. Errors before
    ''' the field loading jump to ErrorHandler, errors while assigning individual fields are
    ''' skipped, and the final Save is trapped again.
    ''' </summary>
    Public Sub ImportSettings()
        On Error GoTo ErrorHandler
        Dim dlgOpen As New OpenFileDialog
        dlgOpen.Filter = "Application Settings (*.cfg)|*cfg"

        If dlgOpen.ShowDialog() = DialogResult.OK Then
            ' DefaultButton2 makes No the default, so pressing Enter on the prompt cancels the
            ' import.
            Dim Test = MsgBox("Are you sure you want to import this settings file. It will overwrite all current settings and is not reversible!", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Are you sure?")
            If Test = MsgBoxResult.No Then Exit Sub

            ' From here on Config refers to the imported file, not the profile.
            Config.Initialize(dlgOpen.FileName)

            ' Each assignment below that fails is skipped and leaves that control with its
            ' previous value while the rest still load. For example, an empty value cannot convert
            ' to a Boolean for Checked or to a number for Value, and a number outside a
            ' NumericUpDown's Minimum to Maximum range raises an error.
            On Error Resume Next

            ' Values go into the Settings form's controls, not into My.Settings. A value is found
            ' only when its key here matches the property name that ExportSettings wrote.
            With Settings
                .chkAutoRestart.Checked = Config.GetOption("AutoRestart", "")
                .numHour.Value = Config.GetOption("RestartHours", "")
                .numMinute.Value = Config.GetOption("RestartMinutes", "")
                .txtExeLocation.Text = Config.GetOption("ProgramLocation", "")
                .txtParameters.Text = Config.GetOption("ProgramParameters", "")
                .chkRestartIfNotRunning.Checked = Config.GetOption("RestartIfNotRunning", "False")
                .chkCheckStatus.Checked = Config.GetOption("CheckStatus", "")
                .numCheckFrequency.Value = Config.GetOption("CheckStatusInterval", "")
                .txtOutputFile.Text = Config.GetOption("OutputFile", "")
                .chkWriteToFile.Checked = Config.GetOption("OutputStatus", "")
                .txtQueryIP.Text = Config.GetOption("QueryIP", "")
                .numGracePeriod.Value = Config.GetOption("GracePeriod", "")
                .txtPutty.Text = Config.GetOption("PuttyLocation", "")
                .txtConfigFile.Text = Config.GetOption("ServerSettingsFile", "")
                .numWebAdminPanelPort.Value = Config.GetOption("WebAdminPanelPort", "")
                .numTelnetPort.Value = Config.GetOption("TelnetPort", "")
                .chkDetectViaQuery.Checked = Config.GetOption("DetectViaQuery", "")
                .numDelayBeforeRestart.Value = Config.GetOption("DelayBeforeRestart", "")
                .chkBackup.Checked = Config.GetOption("TimedBackup", "False")
                .numBackupHours.Value = Config.GetOption("BackupHours", "")
                .numBackupMinutes.Value = Config.GetOption("BackupMinutes", "")
                .txtBackupFolder.Text = Config.GetOption("BackupFolder", "")
                .txtBackupDestination.Text = Config.GetOption("BackupDestination", "")
                .txtBackupFolder2.Text = Config.GetOption("BackupFolder2", "")
                .txtBackupFolder3.Text = Config.GetOption("BackupFolder3", "")
                .txtBackupFolder4.Text = Config.GetOption("BackupFolder4", "")
                .txtBackupFolder5.Text = Config.GetOption("BackupFolder5", "")
                .chkRunBeforeStart.Checked = Config.GetOption("RunBeforeStart", "")
                .txtRunBeforeStartProgram.Text = Config.GetOption("RunBeforeStartProgram", "")
                .txtRunBeforeStartCommand.Text = Config.GetOption("RunBeforeStartCommand", "")
                .numGraphMaxItems.Value = Config.GetOption("MaxPlayersGraphItems", "")
                ' The 0 default selects the first item; an index beyond the item count throws and
                ' is skipped like any other failed field.
                .cboQueryType.SelectedIndex = Config.GetOption("QueryType", 0)
                .cboNIC.SelectedIndex = Config.GetOption("NIC", 0)
                .chkQueryServer.Checked = Config.GetOption("QueryServer", True)
                .chkCheckEXEEnabled.Checked = Config.GetOption("CheckEXEEnabled", False)
                .txtCheckEXE.Text = Config.GetOption("CheckEXE", "")
                .chkSaveGraphs.Checked = Config.GetOption("SaveChartPics", False)
                .txtChartSavePlayers.Text = Config.GetOption("PlayerChartFilename", "")
                .txtChartSaveCPU.Text = Config.GetOption("CPUChartFilename", "")
                .txtChartSaveNIC.Text = Config.GetOption("NICChartFilename", "")
                .txtTelnetUsername.Text = Config.GetOption("TelnetUsername", "")
                .txtTelnetPassword.Text = Config.GetOption("TelnetPassword", "")
                .chkTelnetAutoConnect.Checked = Config.GetOption("TelnetAutoConnect", False)
                .numTelnetClear.Value = Config.GetOption("TelnetClear", 50000)
                .txtTelnet10Mins.Text = Config.GetOption("Telnet10Mins", "")
                .txtTelnet5Mins.Text = Config.GetOption("Telnet5Mins", "")
                .txtTelnet1Min.Text = Config.GetOption("Telnet1Min", "")
                .chkTelnetShutdown.Checked = Config.GetOption("TelnetShutdown", False)
                .txtTelnetShutdownCMD.Text = Config.GetOption("TelnetShutdownCMD", "")
                .chkTelnetCommands.Checked = Config.GetOption("TelnetCommands", False)
                .txtTelnetCMDRestart.Text = Config.GetOption("TelnetCMDRestart", "")
                .txtTelnetCMDMaintenance.Text = Config.GetOption("TelnetCMDMaintenance", "")
                .txtTelnetCMDCL1.Text = Config.GetOption("TelnetCMDCL1", "")
                .txtTelnetCMDCL2.Text = Config.GetOption("TelnetCMDCL2", "")
                .txtTelnetCMDBackup.Text = Config.GetOption("TelnetCMDBackup", "")
                .txtTelnetCMDCL1CMD.Text = Config.GetOption("TelnetCMDCL1CMD", "")
                .txtTelnetCMDCL2CMD.Text = Config.GetOption("TelnetCMDCL2CMD", "")
                .chkAutoUpdateCheck.Checked = Config.GetOption("AutoUpdateCheck", False)
                .numAutoUpdateInterval.Value = Config.GetOption("AutoUpdateInterval", 30)
                .txtAutoUpdateAppID.Text = Config.GetOption("AutoUpdateAppID", "")
                .txtAutoUpdateBranch.Text = Config.GetOption("AutoUpdateBranch", "public")
                .numAutoUpdateDelay.Value = Config.GetOption("AutoUpdateDelay", 0)
                .txtAutoUpdateTelnetCommand.Text = Config.GetOption("AutoUpdateTelnetCommand", "")
                .cboTelnetProtocol.SelectedIndex = Config.GetOption("TelnetProtocol", 0)
                .txtAutoUpdateUserName.Text = Config.GetOption("AutoUpdateUserName", "")
                .txtAutoUpdatePassword.Text = Config.GetOption("AutoUpdatePassword", "")
                .chkRestartEvery.Checked = Config.GetOption("RestartEvery", False)
                .numRestartEveryHours.Value = Config.GetOption("RestartEveryHours", 12)
                .chkTelnetBroadcastEnabled.Checked = Config.GetOption("TelnetBroadcastEnabled", False)
                .numTelnetBroadcastEveryMins.Value = Config.GetOption("TelnetBroadcastEveryMins", 10)
                .txtTelnetBroadcastCommands.Text = Config.GetOption("TelnetBroadcastCommands", "")
                .chkShutdownSendKeys.Checked = Config.GetOption("ShutdownSendKeysBol", False)
                .txtShutdownSendKeys.Text = Config.GetOption("ShutdownSendKeysCommands", "")
                .chkShutdownSendKeysExe.Checked = Config.GetOption("ShutdownSendKeysExe", False)
                .numShutdownCommandWait.Value = Config.GetOption("ServerShutdownViaCommandWait", 2)
                .chkTelnetCommandsOverride.Checked = Config.GetOption("TelnetSendCommandOverride", False)
                .chkDiscordNotify.Checked = Config.GetOption("DiscordNotify", False)
                .txtDiscordWebhookURL.Text = Config.GetOption("DiscordWebhookURL", "")
                .chkDiscordNotifyPlayers.Checked = Config.GetOption("DiscordNotifyPlayers", False)
                .chkDiscordNotifyRestartCommands.Checked = Config.GetOption("DiscordNotifyRestartCommands", False)
                .chkDiscordNotifyAutoUpdateCommands.Checked = Config.GetOption("DiscordNotifyAutoUpdateCommands", False)
                .chkDiscordSendLogs.Checked = Config.GetOption("DiscordSendLogs", False)
                .chkWindowSetPosSize.Checked = Config.GetOption("SetWindowPosSize", False)
                .chkSetWindowMatchTitle.Checked = Config.GetOption("SetWindowMatchTitle", False)
                .txtSetWindowTitle.Text = Config.GetOption("SetWindowTitle", "")
                .numSetWindowLeft.Value = Config.GetOption("SetWindowLeft", 0)
                .numSetWindowTop.Value = Config.GetOption("SetWindowTop", 0)
                .numSetWindowWidth.Value = Config.GetOption("SetWindowWidth", 0)
                .numSetWindowHeight.Value = Config.GetOption("SetWindowHeight", 0)
                .chkStartWhenGSMRuns.Checked = Config.GetOption("StartServerOnRun", False)
                ' Keeps the dependent options consistent with the status check. With checking off,
                ' restart-if-not-running and write-to-file are cleared and disabled regardless of
                ' what the file held; with it on, both are enabled and keep their loaded values.
                If .chkCheckStatus.Checked = False Then
                    .chkRestartIfNotRunning.Checked = False
                    .chkRestartIfNotRunning.Enabled = False

                    .chkWriteToFile.Checked = False
                    .chkWriteToFile.Enabled = False
                Else
                    .chkRestartIfNotRunning.Enabled = True
                    .chkWriteToFile.Enabled = True
                End If
            End With

            ' splitter locations
            My.Settings.Splitter1 = Config.GetOption("Splitter1", "")
            ' The value is stored in My.Settings and then applied to the Main form's splitter. A
            ' value that fails to convert or to apply is skipped under Resume Next and leaves the
            ' splitter as it was.
            Main.pnlSplitter1.SplitterDistance = My.Settings.Splitter1
            My.Settings.Splitter2 = Config.GetOption("Splitter2", "")
            Main.pnlSplitter2.SplitterDistance = My.Settings.Splitter2

            ' output string
            My.Settings.OutputString = Config.GetOption("OutputString", "")

            'save all settings
            On Error GoTo ErrorHandler
            ' Error trapping is restored just before this line so a failed Save reaches
            ' ErrorHandler. Of My.Settings, only Splitter1, Splitter2 and OutputString were
            ' assigned in this method.
            My.Settings.Save()

            MsgBox("Settings imported.", MsgBoxStyle.Information)
        End If
        ' Keeps the normal path, including a cancelled file dialog, from falling into
        ' ErrorHandler.
        Exit Sub
ErrorHandler:
        ' Err.Description carries the message of whichever trapped error jumped here.
        MsgBox("Error importing settings: " & vbNewLine & Err.Description, MsgBoxStyle.Exclamation)
    End Sub
End Module
