' Lets a remote process trigger actions by dropping command files into ProgPath, and wires the
' main form's buttons, quick-task menu and background workers. CheckForRemoteMaintenance runs in
' two passes: one pass acts on whatever command files it finds and sets bolRemoteTriggered, and
' the next pass deletes all of those files and clears the flag. The background workers gather
' performance figures and Steam build information off the UI thread and pass results through
' ReportProgress, so the matching ProgressChanged handlers can update controls, log warnings or
' schedule updates. Splitter and auto-restart settings are written to Config only once
' bolFormIsLoaded is True, so values assigned while the form loads are not saved back.
Imports System.IO
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.Logging
Imports System.Threading.Thread
Imports System.ComponentModel
Imports System.Net.Mail
Imports System.Net.NetworkInformation
Imports System.Runtime.CompilerServices

Imports _Game_Server_Manager.CustomConfig
Imports _Game_Server_Manager.ProcessManipulationFunctions
Imports _Game_Server_Manager.ProgramSpecificFunctions

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call either acts or cleans up, never both. On an acting call, every command file
    ''' present is handled in turn: update, backup, start, stop, restart, parm1, parm2, telnetsend,
    ''' profileswitch. Files are not deleted then, so the flag is what stops them being handled
    ''' twice. The next call deletes all nine names, including any file that arrived in between;
    ''' such a file is never acted on.
    ''' </summary>
    Public Sub CheckForRemoteMaintenance()
        On Error Resume Next

        'This handles scheduled tasks or user initiated actions sent remotely by creating a text file to activate the event
        If bolRemoteTriggered Then
            'Only do this stuff once
            If File.Exists(ProgPath & "update.txt") Then Kill(ProgPath & "update.txt")
            If File.Exists(ProgPath & "backup.txt") Then Kill(ProgPath & "backup.txt")
            If File.Exists(ProgPath & "start.txt") Then Kill(ProgPath & "start.txt")
            If File.Exists(ProgPath & "stop.txt") Then Kill(ProgPath & "stop.txt")
            If File.Exists(ProgPath & "restart.txt") Then Kill(ProgPath & "restart.txt")
            If File.Exists(ProgPath & "parm1.txt") Then Kill(ProgPath & "parm1.txt")
            If File.Exists(ProgPath & "parm2.txt") Then Kill(ProgPath & "parm2.txt")
            If File.Exists(ProgPath & "telnetsend.txt") Then Kill(ProgPath & "telnetsend.txt")
            If File.Exists(ProgPath & "profileswitch.txt") Then Kill(ProgPath & "profileswitch.txt")
            ' Clearing the flag only after the deletes means the following call goes back to
            ' looking for files.
            bolRemoteTriggered = False
        Else

            If File.Exists(ProgPath & "update.txt") Then
                'Remote perform maintenance
                bolRemoteTriggered = True
                logAction("Remote command: update")
                ' If the worker is already running, the request is only logged, and the file is
                ' still deleted on the next pass.
                If Not bgwPerformMaintenance.IsBusy Then bgwPerformMaintenance.RunWorkerAsync()
            End If

            If File.Exists(ProgPath & "backup.txt") Then
                'Remote perform backup
                bolRemoteTriggered = True
                logAction("Remote command: backup")
                If Not bgwBackup.IsBusy Then bgwBackup.RunWorkerAsync()
            End If

            If File.Exists(ProgPath & "start.txt") Then
                'Remote start server
                bolRemoteTriggered = True
                logAction("Remote command: start")
                StartServerProgram(False)
                CheckServer()
            End If

            If File.Exists(ProgPath & "stop.txt") Then
                'Remote stop server
                bolRemoteTriggered = True
                logAction("Remote command: stop")
                ' Auto-restart is switched off and stored before the server stops, so the saved
                ' option is already off when StopServer and CheckServer run. Only the stored
                ' option changes; chkAutoRestartIfNotRunning is not updated here.
                Config.SetOption("RestartIfNotRunning", False)
                Config.Store()
                StopServer(False)
                CheckServer()
            End If

            If File.Exists(ProgPath & "restart.txt") Then
                'Remote restart server
                logAction("Remote command: restart")
                bolRemoteTriggered = True
                RestartServer(False)
            End If

            If File.Exists(ProgPath & "parm1.txt") Then
                'Remote restart server with parm1
                bolRemoteTriggered = True
                logAction("Remote command: parm1")
                RestartWithParm1(False)
            End If

            If File.Exists(ProgPath & "parm2.txt") Then
                'Remote restart server with parm2
                bolRemoteTriggered = True
                logAction("Remote command: parm2")
                RestartWithParm2(False)
            End If

            If File.Exists(ProgPath & "telnetsend.txt") Then
                'Send a command to the telnet client
                Dim strSendCommand As String
                bolRemoteTriggered = True
                ' The whole file text is taken as the command, including any trailing line break,
                ' and is logged and sent unchanged.
                strSendCommand = File.ReadAllText(ProgPath & "telnetsend.txt")
                logAction("Remote command: telnetsend. Command: '" & strSendCommand & "'")
                TelnetSend(strSendCommand)
            End If

            If File.Exists(ProgPath & "profileswitch.txt") Then
                'Switch to different profile
                Dim strSendCommand As String

                bolRemoteTriggered = True
                ' The file's full text is used as the profile name passed to ProfileSwitch.
                strSendCommand = File.ReadAllText(ProgPath & "profileswitch.txt")
                logAction("Remote command: profileswitch. Profile: '" & strSendCommand & "'")
                ProfileSwitch(strSendCommand)
            End If
        End If
    End Sub

    Private Sub butGravCommandLineGen_Click(sender As Object, e As EventArgs) Handles butGravCommandLineGen.Click
        On Error Resume Next
        ' If Show fails, the error is ignored and nothing is reported.
        GravCommandLine.Show()
    End Sub

    Private Sub butBrowseBackupFolder_Click(sender As Object, e As EventArgs) Handles butBrowseBackupFolder.Click
        Try
            Dim strLoc As String
            ' An empty value is treated as "not configured" and only a warning is shown.
            strLoc = Config.GetOption("BackupDestination", "")
            If strLoc = "" Then
                MsgBox("You have not yet set a backup destination.", MsgBoxStyle.Exclamation)
            Else
                OpenFile(strLoc)
            End If
        Catch ex As Exception
            ' Inside a Catch block, Err.Description holds the message of the caught exception.
            MsgBox("Error browsing backup destination folder: " & Err.Description, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub butBrowseGameDataFolder_Click(sender As Object, e As EventArgs) Handles butBrowseGameDataFolder.Click
        Try
            Dim strLoc As String
            ' The game data folder is read from the "BackupFolder" key, which is the folder that
            ' gets backed up, not where backups go (that is "BackupDestination").
            strLoc = Config.GetOption("BackupFolder", "")
            If strLoc = "" Then
                MsgBox("You have not yet set a game data folder.", MsgBoxStyle.Exclamation)
            Else
                OpenFile(strLoc)
            End If
        Catch ex As Exception
            MsgBox("Error browsing game data folder: " & Err.Description, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    'Grabbing performance (CPU/RAM/NIC) info in background so the GUI doesn't pause.
    Private Sub bgwProcessUsage_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwProcessUsage.DoWork
        On Error Resume Next

        ' A VB array bound of 7 gives eight slots, indexes 0 through 7, matching the layout listed
        ' below.
        Dim strString(7) As String

        '0: memory
        '1: CPU
        '2: strRAMUse
        '3: strCPUUsage
        '4: lngTotalPageNum
        '5: lngPeakPageNum
        '6: NIC UL
        '7: NIC DL
        GetProcessUsage(strString(0), strString(1), strString(2), strString(3), strString(4), strString(5))
        ' The NIC to measure is chosen by the index stored under "NIC", with 0 used when that
        ' option is absent.
        GetNICTraffic(strString(6), strString(7), Config.GetOption("NIC", 0))
        ' The array is passed through ReportProgress so the control updates run on the UI thread
        ' in the ProgressChanged handler.
        bgwProcessUsage.ReportProgress(0, strString)

    End Sub

    Private Sub bgwProcessUsage_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwProcessUsage.ProgressChanged
        On Error Resume Next

        ' Slots 0 and 1 hold display text, while slots 2 and 3 hold the numeric percentages used
        ' for the graph and bars.
        lblPerformance.Text = "RAM: " & e.UserState(0).ToString & ", CPU: " & e.UserState(1).ToString
        UpdatePerformanceGraph(Now, CDbl(e.UserState(2)), CDbl(e.UserState(3)))
        ' Download (slot 7) is passed before upload (slot 6), which is the reverse of their order
        ' in the array.
        UpdateNICGraph(Now, CDbl(e.UserState(7)), CDbl(e.UserState(6)))

        ' RAM and CPU bars are capped at 100 because their values are percentages. The NIC bars'
        ' maximum is not set here.
        barRAM.MaxValue = 100
        barCPU.MaxValue = 100
        barRAM.BarValue = CDec(e.UserState(2))
        barCPU.BarValue = CDec(e.UserState(3))
        barNICDL.BarValue = CDec(e.UserState(7))
        barNICUL.BarValue = CDec(e.UserState(6))

        'Send performance warnings
        If e.UserState(2) >= 95 Then logAction("Performance warning: RAM usage >= 95%")
        ' The string slot is converted to a number for the comparison, so "96.5" >= 95 is True.
        ' The warning is logged again on every report while usage stays at or above 95.
        If e.UserState(3) >= 95 Then logAction("Performance warning: CPU usage >= 95%")
    End Sub

    Public Sub SaveSplitterDistances()
        ' Saving is skipped until the form has finished loading, so distances set during load are
        ' not written back.
        If bolFormIsLoaded Then
            Config.SetOption("Splitter1", pnlSplitter1.SplitterDistance)
            Config.SetOption("Splitter2", pnlSplitter2.SplitterDistance)
        End If
    End Sub

    ''' <summary>
    ''' Only this panel's distance is saved; pnlSplitter2 has a matching handler.
    ''' </summary>
    Private Sub pnlSplitter1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles pnlSplitter1.SplitterMoved
        'Save this only
        If bolFormIsLoaded Then
            Config.SetOption("Splitter1", pnlSplitter1.SplitterDistance)
        End If
    End Sub

    Private Sub LoadSplitterDistance()
        'Do this to prevent an error
        tabMain.SelectedIndex = 3
        ' The stored value or the "120" default is converted to an Integer for SplitterDistance.
        ' With no error handler here, a bad value raises an exception to the caller.
        pnlSplitter1.SplitterDistance = Config.GetOption("Splitter1", "120")
        tabMain.SelectedIndex = 4
        pnlSplitter2.SplitterDistance = Config.GetOption("Splitter2", "120")
        ' Returning to tab 0 leaves the first tab showing after loading, whichever tabs were
        ' visited.
        tabMain.SelectedIndex = 0
    End Sub

    Private Sub butGRAVBrowseCfg_Click(sender As Object, e As EventArgs) Handles butGRAVBrowseCfg.Click
        Try
            OpenFile(GRAVGetConfigFolderFromServerPath())
        Catch ex As Exception
            ' ex.ToString includes the stack trace, unlike the message-only text in the other
            ' browse handlers.
            MsgBox("Error opening GRAV config folder: " & ex.ToString, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Private Sub chkAutoRestartIfNotRunning_CheckedChanged(sender As Object, e As EventArgs) Handles chkAutoRestartIfNotRunning.CheckedChanged
        ' Every toggle is saved, including ones made in code, once the form has loaded.
        AutoRestartIconChange()
    End Sub

    Public Sub AutoRestartIconChange()
        ' Does nothing until bolFormIsLoaded is True, so AutoRestartButtonLoad sets the image on
        ' its own.
        If bolFormIsLoaded Then
            Config.SetOption("RestartIfNotRunning", chkAutoRestartIfNotRunning.Checked)

            If chkAutoRestartIfNotRunning.Checked Then
                chkAutoRestartIfNotRunning.Image = My.Resources.arrow_restart
            Else
                chkAutoRestartIfNotRunning.Image = My.Resources.arrow_restart_disabled
            End If
        End If
    End Sub

    Public Sub AutoRestartButtonLoad()
        ' The stored value, or the "False" default, is converted to a Boolean for Checked. This
        ' also raises CheckedChanged.
        chkAutoRestartIfNotRunning.Checked = Config.GetOption("RestartIfNotRunning", "False")
        If chkAutoRestartIfNotRunning.Checked Then
            chkAutoRestartIfNotRunning.Image = My.Resources.arrow_restart
        Else
            chkAutoRestartIfNotRunning.Image = My.Resources.arrow_restart_disabled
        End If
    End Sub

    Private Sub pnlSplitter2_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles pnlSplitter2.SplitterMoved
        'Save this only
        If bolFormIsLoaded Then
            Config.SetOption("Splitter2", pnlSplitter2.SplitterDistance)
        End If
    End Sub

    Private Sub butINIParser_Click(sender As Object, e As EventArgs) Handles butINIParser.Click
        'Open ini parser
        iniParserGenericMode = False
        GRAVINIParser.Show()
    End Sub

    Private Sub butQuickAccess_Click(sender As Object, e As EventArgs) Handles butQuickAccess.Click
        ' Offsets (0, Height) place the menu's top-left corner at the button's bottom-left, so it
        ' drops down below the button.
        mnuQuickTasks.Show(butQuickAccess, 0, butQuickAccess.Height)
    End Sub

    Private Sub mnuQuickTasksCMD1_Click(sender As Object, e As EventArgs) Handles mnuQuickTasksCMD1.Click
        RestartWithParm1(False)
    End Sub

    Private Sub mnuQuickTasksCMD2_Click(sender As Object, e As EventArgs) Handles mnuQuickTasksCMD2.Click
        RestartWithParm2(False)
    End Sub

    Private Sub mnuQuickTasksRestart_Click(sender As Object, e As EventArgs) Handles mnuQuickTasksRestart.Click
        RestartServer(False)
    End Sub

    Private Sub mnuQuickTasksBackup_Click(sender As Object, e As EventArgs) Handles mnuQuickTasksBackup.Click
        'Backup now
        PerformBackupNow(True)
    End Sub

    Private Sub mnuQuickTasksMaintenance_Click(sender As Object, e As EventArgs) Handles mnuQuickTasksMaintenance.Click
        'Maintenance now
        DoMaintenanceNow(False)
    End Sub

    Private Sub butEmpyrionTelnetParser_Click(sender As Object, e As EventArgs) Handles butEmpyrionTelnetParser.Click
        On Error Resume Next
        ' If a parser window of this type is already open, no other window is shown.
        If Application.OpenForms.OfType(Of EmpyrionTelnetParser).Any Then Exit Sub

        EmpyrionTelnetParser.Show()
    End Sub

    Private Sub butEmpyrionPlayers_Click(sender As Object, e As EventArgs) Handles butEmpyrionPlayers.Click
        TelnetSend("plys")
        tabMain.SelectedIndex = 1
    End Sub

    Private Sub butEmpyrionPlayfields_Click(sender As Object, e As EventArgs) Handles butEmpyrionPlayfields.Click
        TelnetSend("servers")
        tabMain.SelectedIndex = 1
    End Sub

    Private Sub butEmpyrionKick_Click(sender As Object, e As EventArgs) Handles butEmpyrionKick.Click
        Dim strPlayerName As String = ""
        Dim strMessage As String = ""
        ' InputBox returns "" on Cancel, so both Cancel and the unchanged placeholder count as no
        ' input.
        strPlayerName = InputBox("Enter the player name to kick:", "Kick Player", "<Enter Player Name Here>")

        If strPlayerName <> "" And strPlayerName <> "<Enter Player Name Here>" Then
            'They wanted to kick a player
            strMessage = InputBox("Enter message to send to player upon kick (or leave blank for none):", "Message", "")

            If strMessage <> "" Then
                ' Both the name and the message are wrapped in single quotes. For example, Bob
                ' with "bye" sends kick 'Bob' 'bye'.
                TelnetSend("kick '" & strPlayerName & "' '" & strMessage & "'")
            Else
                TelnetSend("kick '" & strPlayerName & "'")
            End If

            ' Switches to tab 1 so the server's reply can be seen.
            tabMain.SelectedIndex = 1
        End If
    End Sub

    Private Sub butEmpyrionBan_Click(sender As Object, e As EventArgs) Handles butEmpyrionBan.Click
        Dim strPlayerName As String = ""
        Dim strDuration As String = ""
        strPlayerName = InputBox("Enter the player name to ban:", "Ban Player", "<Enter Player Name Here>")

        If strPlayerName <> "" And strPlayerName <> "<Enter Player Name Here>" Then
            'They wanted to ban a player
            strDuration = InputBox("Enter the duration of the ban in the format: Xh (X amount of hours), Xd (X amount of days) or Xm (X amount of months)", "Ban Player", "7d")

            ' Cancelling the duration prompt sends nothing. Otherwise Bob with the default sends
            ' ban 'Bob' 7d, where the duration is not quoted.
            If strDuration <> "" Then
                TelnetSend("ban '" & strPlayerName & "' " & strDuration)
                tabMain.SelectedIndex = 1
            End If
        End If
    End Sub

    Private Sub butEmpyrionSay_Click(sender As Object, e As EventArgs) Handles butEmpyrionSay.Click
        Dim strMessage As String = ""
        strMessage = InputBox("Enter the message (will be visible by everyone logged on):", "Broadcast", "<Enter Message Here>")

        If strMessage <> "" And strMessage <> "<Enter Message Here>" Then
            ' For example, hello sends say 'hello', and the view then moves to tab 1.
            TelnetSend("say '" & strMessage & "'")
            tabMain.SelectedIndex = 1
        End If
    End Sub

    Private Sub bgwUpdateCheck_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwUpdateCheck.DoWork
        'Do the check different since this is multi-threaded
        Dim bolUpdate As Boolean
        ' All config values are read on the worker thread, and the Boolean result goes to
        ' ProgressChanged for any UI or timer work.
        bolUpdate = IsSteamUpdateAvailable(Config.GetOption("ProgramLocation", ""), Config.GetOption("AutoUpdateAppID", ""), Config.GetOption("RunBeforeStartProgram", ""), Config.GetOption("AutoUpdateBranch", ""))
        bgwUpdateCheck.ReportProgress(100, bolUpdate)
    End Sub

    Private Sub bgwUpdateCheck_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwUpdateCheck.ProgressChanged
        If e.UserState = True Then
            ' AutoUpdateDelay is taken as a number of minutes. A value above zero delays the
            ' update instead of running it now.
            If CDbl(Config.GetOption("AutoUpdateDelay", "")) > 0 Then
                'Check to see if an update is available. If it is and they want a delay, display the delay message and begin the countdown
                bolAutoUpdateDelayInProgress = True
                ' The delay is added to the current dteAutoUpdate, not to Now. For example, a
                ' delay of 10 moves the scheduled time 10 minutes past its existing value.
                dteAutoUpdate = DateAdd(DateInterval.Minute, CDbl(Config.GetOption("AutoUpdateDelay", "")), dteAutoUpdate)
                If Config.GetOption("AutoUpdateTelnetCommand", "") <> "" Then
                    ' When Discord notifications are on, the command text goes to the Discord
                    ' webhook instead of the telnet client, not to both.
                    If Config.GetOption("DiscordNotifyAutoUpdateCommands", False) Then
                        DiscordSend(Config.GetOption("AutoUpdateTelnetCommand", ""), Config.GetOption("DiscordWebhookURL", False))
                    Else
                        TelnetSend(Config.GetOption("AutoUpdateTelnetCommand", ""))
                    End If
                End If
            Else
                'No update delay time. Perform the update now.
                StopServer(False)
                bolWaitForProgramToFinishBeforeRestart = True
                StartRunBeforeStartProgram()
                bgwRunBeforeStartCheck.RunWorkerAsync()
            End If
        Else
            ' When no update is found, the auto-update timer is set up again so that checks
            ' continue.
            LoadAndSetupAutoUpdateTimer()
        End If
    End Sub

    Private Sub bgwRunBeforeStartCheck_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwRunBeforeStartCheck.RunWorkerCompleted
        ' Runs after the run-before-start wait ends, so normal scheduling resumes only after the
        ' update step.
        LoadAndSetupAutoUpdateTimer()
        LoadAndSetupRestartTimer()
    End Sub

    Private Sub mnuQuickTasksIsUpdateAvailable_Click(sender As Object, e As EventArgs) Handles mnuQuickTasksIsUpdateAvailable.Click
        ' Refuses a second manual check while one is still running.
        If bgwUpdateCheckManual.IsBusy Then
            MsgBox("A game update check is already in progress. Please wait until it is complete before trying again.", MsgBoxStyle.Exclamation)
        Else
            bgwUpdateCheckManual.RunWorkerAsync()
        End If
    End Sub

    Private Sub bgwUpdateCheckManual_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwUpdateCheckManual.DoWork
        'This function checks local vs. steamcmd app versions and returns details.

        Dim strOutput As String = ""

        Try

            'Get the local app ID
            Dim strLocalAppID As String
            Dim strSteamCMDAppID As String

            ' The installed build ID is read from the Steam manifest, and the available one is
            ' parsed from SteamCMD output for the configured branch.
            strLocalAppID = GetProgramBuildIDFromManifest(GetSteamAppsFolderFromFullPath(Config.GetOption("ProgramLocation", ""), Config.GetOption("AutoUpdateAppID", "")))
            strSteamCMDAppID = GetBuildIDFromSteamCMDOutput(GetSteamCMDOutput(Config.GetOption("RunBeforeStartProgram", ""), Config.GetOption("AutoUpdateAppID", "")), Config.GetOption("AutoUpdateBranch", ""))

            ' The string is converted to a number to compare with -1. A non-numeric ID would throw
            ' here, and the Catch turns that into the error message text.
            If strLocalAppID = -1 Then
                strOutput = "Error performing update check: Could not retrieve local game version."
            ElseIf strSteamCMDAppID = -1 Then
                strOutput = "Error performing update check: Could not retrieve game version via SteamCMD."
            ElseIf strLocalAppID = strSteamCMDAppID Then
                'No update available
                strOutput = "No game update is currently available." + vbCrLf + vbCrLf + "Local game version: " + strLocalAppID + vbCrLf + "SteamCMD game version: " + strSteamCMDAppID
            Else
                'An update is available
                strOutput = "A game update is available." + vbCrLf + vbCrLf + "Local game version: " + strLocalAppID + vbCrLf + "SteamCMD game version: " + strSteamCMDAppID
            End If

        Catch ex As Exception
            strOutput = "Error performing update check: " + ex.Message
        End Try

        ' The message goes to the UI thread through ReportProgress, and the box is shown in the
        ' ProgressChanged handler.
        bgwUpdateCheckManual.ReportProgress(0, strOutput)

    End Sub

    Private Sub bgwUpdateCheckManual_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwUpdateCheckManual.ProgressChanged
        MsgBox(e.UserState, MsgBoxStyle.Information)
    End Sub

    Private Sub butNWNCommandLineGen_Click(sender As Object, e As EventArgs) Handles butNWNCommandLineGen.Click
        On Error Resume Next
        NWNCommandLine.Show()
    End Sub

    Private Sub mnuQuickTasksRunNoCMD_Click(sender As Object, e As EventArgs) Handles mnuQuickTasksRunNoCMD.Click
        ' Same sequence as the remote start command, but StartServerProgram is passed True instead
        ' of False.
        StartServerProgram(True)
        CheckServer()
    End Sub

    Private Sub butINIFileParser_Click(sender As Object, e As EventArgs) Handles butINIFileParser.Click, mnuQuickTasksINIParser.Click
        'Open ini parser
        iniParserGenericMode = True
        GRAVINIParser.Show()
    End Sub

    Private Sub mnuQuickTasksViewLog_Click(sender As Object, e As EventArgs) Handles mnuQuickTasksViewLog.Click
        ' strLogFilePath is handed to OpenFile, the same helper the folder buttons use.
        OpenFile(strLogFilePath)
    End Sub

    Private Sub mnuQuickTasksProgramSettings_Click(sender As Object, e As EventArgs) Handles mnuQuickTasksProgramSettings.Click
        Settings.ShowDialog()
    End Sub

    Private Sub mnuQuickTasksChangeProfile_Click(sender As Object, e As EventArgs) Handles mnuQuickTasksChangeProfile.Click
        ' The flag is set before the modal dialog opens, so it is already in place while Settings
        ' runs.
        bolChangeProfile = True
        Settings.ShowDialog()
    End Sub

    Private Sub mnuQuickTasksRunMaintenance_Click(sender As Object, e As EventArgs) Handles mnuQuickTasksRunMaintenance.Click
        ' Only launches the run-before-start program. Unlike the auto-update path, it does not
        ' stop the server or start bgwRunBeforeStartCheck, so the timers are not reloaded
        ' afterwards.
        StartRunBeforeStartProgram()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Contained components are released only on an explicit dispose, not during
            ' finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placing this in Finally means the base form is disposed even if components.Dispose
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
