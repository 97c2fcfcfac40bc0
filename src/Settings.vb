' Backs the settings window. One routine shows when the next timed backup and the next automatic
' restart will happen. The other copies each listed control's value into the shared
' CustomConfig.Config store and then persists it. Both read the form's controls directly. Saving
' is gated on the form-level flag bolFormIsLoaded, so any call made before that flag is True
' writes nothing. The profile name goes to My.Settings rather than the custom config, and each of
' the two stores is persisted by its own call.
Partial Public Class Settings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills lblNextBackup and lblNextRestart from the hour and minute spinners, passing them as
    ''' whole numbers to TimingFunctions.monitorTimeNextUpdate. A cleared checkbox blanks its label,
    ''' so no old time stays on screen for a disabled schedule.
    ''' </summary>
    Private Sub calculateNextSheduledStuff()
        ' With Resume Next, a failure on any line, such as in the time calculation or a CInt
        ' conversion, skips just that line. The affected label keeps its previous text, and the
        ' restart check below still runs.
        On Error Resume Next
        If chkBackup.Checked = True Then
            ' CInt rounds the Decimal spinner value to the nearest integer, with halves going to
            ' the even neighbour (2.5 becomes 2, 3.5 becomes 4), so whole-number spinner values
            ' pass through unchanged.
            lblNextBackup.Text = "Next backup: " & TimingFunctions.monitorTimeNextUpdate(CInt(numBackupHours.Value), CInt(numBackupMinutes.Value))
        Else
            lblNextBackup.Text = ""
        End If
        If chkAutoRestart.Checked = True Then
            ' Same calculation as the backup line, but fed from numHour and numMinute, the
            ' spinners that SaveSettings stores as RestartHours and RestartMinutes.
            lblNextRestart.Text = "Next restart: " & TimingFunctions.monitorTimeNextUpdate(CInt(numHour.Value), CInt(numMinute.Value))
        Else
            lblNextRestart.Text = ""
        End If
    End Sub

    Private Sub SaveSettings() 'This sub writes our settings to file
        ' An exception from any write stops every write after it, including the final Store. It is
        ' reported in a message box and not rethrown, so the caller cannot tell that saving
        ' failed.
        Try
            ' While the flag is False the method returns without writing, storing or showing any
            ' message.
            If bolFormIsLoaded = True Then 'Write our settings
                CustomConfig.Config.SetOption("AutoRestart", chkAutoRestart.Checked)
                ' Keys from here through QueryType end with a space exactly as written. Code that
                ' reads these options back must use the identical string, because the space is
                ' part of the key passed to SetOption.
                CustomConfig.Config.SetOption("RestartHours ", numHour.Value)
                CustomConfig.Config.SetOption("RestartMinutes ", numMinute.Value)
                CustomConfig.Config.SetOption("ProgramLocation ", txtExeLocation.Text)
                CustomConfig.Config.SetOption("ProgramParameters ", txtParameters.Text)
                CustomConfig.Config.SetOption("RestartIfNotRunning ", chkRestartIfNotRunning.Checked)
                CustomConfig.Config.SetOption("CheckStatus ", chkCheckStatus.Checked)
                CustomConfig.Config.SetOption("CheckStatusInterval ", numCheckFrequency.Value)
                CustomConfig.Config.SetOption("OutputFile ", txtOutputFile.Text)
                CustomConfig.Config.SetOption("OutputStatus ", chkWriteToFile.Checked)
                CustomConfig.Config.SetOption("QueryIP ", txtQueryIP.Text)
                CustomConfig.Config.SetOption("GracePeriod ", numGracePeriod.Value)
                CustomConfig.Config.SetOption("PuttyLocation ", txtPutty.Text)
                CustomConfig.Config.SetOption("ServerSettingsFile ", txtConfigFile.Text)
                CustomConfig.Config.SetOption("WebAdminPanelPort ", numWebAdminPanelPort.Value)
                CustomConfig.Config.SetOption("TelnetPort ", numTelnetPort.Value)
                CustomConfig.Config.SetOption("DetectViaQuery ", chkDetectViaQuery.Checked)
                CustomConfig.Config.SetOption("DelayBeforeRestart ", numDelayBeforeRestart.Value)
                CustomConfig.Config.SetOption("TimedBackup ", chkBackup.Checked)
                CustomConfig.Config.SetOption("BackupHours ", numBackupHours.Value)
                CustomConfig.Config.SetOption("BackupMinutes ", numBackupMinutes.Value)
                CustomConfig.Config.SetOption("BackupFolder ", txtBackupFolder.Text)
                CustomConfig.Config.SetOption("BackupFolder2 ", txtBackupFolder2.Text)
                CustomConfig.Config.SetOption("BackupFolder3 ", txtBackupFolder3.Text)
                CustomConfig.Config.SetOption("BackupFolder4 ", txtBackupFolder4.Text)
                CustomConfig.Config.SetOption("BackupFolder5 ", txtBackupFolder5.Text)
                CustomConfig.Config.SetOption("BackupDestination ", txtBackupDestination.Text)
                CustomConfig.Config.SetOption("RunBeforeStart ", chkRunBeforeStart.Checked)
                CustomConfig.Config.SetOption("RunBeforeStartProgram ", txtRunBeforeStartProgram.Text)
                CustomConfig.Config.SetOption("RunBeforeStartCommand ", txtRunBeforeStartCommand.Text)
                CustomConfig.Config.SetOption("MaxPlayersGraphItems ", numGraphMaxItems.Value)
                ' SelectedIndex is stored as a position, not as item text. Reordering the combo's
                ' items therefore changes what a saved number means, and with nothing selected the
                ' stored value is -1.
                CustomConfig.Config.SetOption("QueryType ", cboQueryType.SelectedIndex)
                ' The profile goes to application settings and is saved at once. It is persisted
                ' even if a later SetOption or the final Store throws.
                My.Settings.Profile = txtProfile.Text
                My.Settings.Save()

                ' Stored by position like QueryType, so it is -1 when no adapter is selected and
                ' depends on the adapter list keeping the same order.
                CustomConfig.Config.SetOption("NIC", cboNIC.SelectedIndex)
                CustomConfig.Config.SetOption("QueryServer", chkQueryServer.Checked)
                CustomConfig.Config.SetOption("CheckEXEEnabled", chkCheckEXEEnabled.Checked)
                CustomConfig.Config.SetOption("CheckEXE", txtCheckEXE.Text)
                CustomConfig.Config.SetOption("SaveChartPics", chkSaveGraphs.Checked)
                CustomConfig.Config.SetOption("PlayerChartFilename", txtChartSavePlayers.Text)
                CustomConfig.Config.SetOption("CPUChartFilename", txtChartSaveCPU.Text)
                CustomConfig.Config.SetOption("NICChartFilename", txtChartSaveNIC.Text)

                CustomConfig.Config.SetOption("TelnetUsername", txtTelnetUsername.Text)
                CustomConfig.Config.SetOption("TelnetPassword", txtTelnetPassword.Text)
                CustomConfig.Config.SetOption("TelnetAutoConnect", chkTelnetAutoConnect.Checked)
                CustomConfig.Config.SetOption("TelnetClear", numTelnetClear.Value)
                CustomConfig.Config.SetOption("Telnet10Mins", txtTelnet10Mins.Text)
                CustomConfig.Config.SetOption("Telnet5Mins", txtTelnet5Mins.Text)
                CustomConfig.Config.SetOption("Telnet1Min", txtTelnet1Min.Text)
                CustomConfig.Config.SetOption("TelnetShutdown", chkTelnetShutdown.Checked)
                CustomConfig.Config.SetOption("TelnetShutdownCMD", txtTelnetShutdownCMD.Text)
                CustomConfig.Config.SetOption("TelnetCommands", chkTelnetCommands.Checked)
                CustomConfig.Config.SetOption("TelnetCMDRestart", txtTelnetCMDRestart.Text)
                CustomConfig.Config.SetOption("TelnetCMDMaintenance", txtTelnetCMDMaintenance.Text)
                CustomConfig.Config.SetOption("TelnetCMDCL1", txtTelnetCMDCL1.Text)
                CustomConfig.Config.SetOption("TelnetCMDCL2", txtTelnetCMDCL2.Text)
                CustomConfig.Config.SetOption("TelnetCMDBackup", txtTelnetCMDBackup.Text)
                CustomConfig.Config.SetOption("TelnetCMDCL1CMD", txtTelnetCMDCL1CMD.Text)
                CustomConfig.Config.SetOption("TelnetCMDCL2CMD", txtTelnetCMDCL2CMD.Text)

                CustomConfig.Config.SetOption("AutoUpdateCheck", chkAutoUpdateCheck.Checked)
                CustomConfig.Config.SetOption("AutoUpdateInterval", numAutoUpdateInterval.Value)
                CustomConfig.Config.SetOption("AutoUpdateAppID", txtAutoUpdateAppID.Text)
                CustomConfig.Config.SetOption("AutoUpdateBranch", txtAutoUpdateBranch.Text)
                CustomConfig.Config.SetOption("AutoUpdateDelay", numAutoUpdateDelay.Value)
                CustomConfig.Config.SetOption("AutoUpdateTelnetCommand", txtAutoUpdateTelnetCommand.Text)
                ' Also saved by index, so the meaning of the stored number follows the order of
                ' items in cboTelnetProtocol.
                CustomConfig.Config.SetOption("TelnetProtocol", cboTelnetProtocol.SelectedIndex)
                CustomConfig.Config.SetOption("AutoUpdateUserName", txtAutoUpdateUserName.Text)
                CustomConfig.Config.SetOption("AutoUpdatePassword", txtAutoUpdatePassword.Text)

                CustomConfig.Config.SetOption("RestartEvery", chkRestartEvery.Checked)
                CustomConfig.Config.SetOption("RestartEveryHours", numRestartEveryHours.Value)
                CustomConfig.Config.SetOption("TelnetBroadcastEnabled", chkTelnetBroadcastEnabled.Checked)
                CustomConfig.Config.SetOption("TelnetBroadcastEveryMins", numTelnetBroadcastEveryMins.Value)
                CustomConfig.Config.SetOption("TelnetBroadcastCommands", txtTelnetBroadcastCommands.Text)
                CustomConfig.Config.SetOption("ShutdownSendKeysBol", chkShutdownSendKeys.Checked)
                CustomConfig.Config.SetOption("ShutdownSendKeysCommands", txtShutdownSendKeys.Text)
                CustomConfig.Config.SetOption("ShutdownSendKeysExe", chkShutdownSendKeysExe.Checked)
                CustomConfig.Config.SetOption("ServerShutdownViaCommandWait", numShutdownCommandWait.Value)
                CustomConfig.Config.SetOption("TelnetSendCommandOverride", chkTelnetCommandsOverride.Checked)

                ' The Discord options are six independent flags and one text value. Each is
                ' written whether or not DiscordNotify is checked, so disabled features keep their
                ' last entered values.
                CustomConfig.Config.SetOption("DiscordNotify", chkDiscordNotify.Checked)
                CustomConfig.Config.SetOption("DiscordNotifyPlayers", chkDiscordNotifyPlayers.Checked)
                CustomConfig.Config.SetOption("DiscordWebhookURL", txtDiscordWebhookURL.Text)
                CustomConfig.Config.SetOption("DiscordNotifyRestartCommands", chkDiscordNotifyRestartCommands.Checked)
                CustomConfig.Config.SetOption("DiscordNotifyAutoUpdateCommands", chkDiscordNotifyAutoUpdateCommands.Checked)
                CustomConfig.Config.SetOption("DiscordSendLogs", chkDiscordSendLogs.Checked)

                ' The window position and size come from four spinners and are stored as their
                ' Decimal values, unconverted, unlike the CInt use in calculateNextSheduledStuff.
                CustomConfig.Config.SetOption("SetWindowPosSize", chkWindowSetPosSize.Checked)
                CustomConfig.Config.SetOption("SetWindowMatchTitle", chkSetWindowMatchTitle.Checked)
                CustomConfig.Config.SetOption("SetWindowTitle", txtSetWindowTitle.Text)
                CustomConfig.Config.SetOption("SetWindowLeft", numSetWindowLeft.Value)
                CustomConfig.Config.SetOption("SetWindowTop", numSetWindowTop.Value)
                CustomConfig.Config.SetOption("SetWindowWidth", numSetWindowWidth.Value)
                CustomConfig.Config.SetOption("SetWindowHeight", numSetWindowHeight.Value)

                'Save other settings
                CustomConfig.Config.SetOption("StartServerOnRun", chkStartWhenGSMRuns.Checked)
                'Save the config
                CustomConfig.Config.Store()
            End If
        Catch ex As Exception
            ' Err.Description holds the caught exception's message here, because Visual Basic
            ' fills the Err object when a Catch block is entered.
            MsgBox("Error saving settings: " & Err.Description, MsgBoxStyle.Exclamation)
        End Try
    End Sub

End Class
