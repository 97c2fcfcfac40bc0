' Drives the form's once-per-tick housekeeping and runs the background game-server query. The tick
' handler restarts the server when it is due, shows countdowns in the labels and status bar, sends
' restart warnings over telnet or Discord, runs telnet broadcasts and the auto-update cycle, and
' then calls the backup and remote-maintenance checks. Restarts are coordinated through shared
' flags: a timed restart stops the server and sets either bolWaitForProgramToFinishBeforeRestart
' (maintenance program running in bgwRunBeforeStartCheck) or bolDelayBeforeRestartInProgress (a
' counted delay). Both flags are read again by the earlier blocks of this handler on later ticks,
' and those blocks start the server again. The query worker fills the shared serverD object and
' reports its outcome as a progress value instead of returning a result.
Imports System.ComponentModel
Imports System.IO
Imports System.Net.Mail
Imports System.Net.Sockets
Imports System.Threading
Imports _Game_Server_Manager.FreelancerQuery
Imports _Game_Server_Manager.ProgramSpecificFunctions
Imports System.Text.Encoding
Imports Microsoft.VisualBasic.Devices
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'var used for querying
    'bools getting server status
    'delay restart timer
    'auto update check
    'telnet broadcast timer

    Private Sub timRefresh_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timRefresh.Tick
        ' Any statement that raises an error is skipped and execution continues with the next one,
        ' so a failure in one block, such as a bad config value, does not stop the later blocks
        ' from running on this tick.
        On Error Resume Next
        Dim currentSeconds2 As Integer
        'check for delay before restart
        If bolDelayBeforeRestartInProgress = True Then
            ' The delay is counted in ticks, while the status text treats them as seconds. The
            ' counter is reset to -1 below, so the next delay with DelayBeforeRestart = 30 counts
            ' 0, 1 … 30 and starts the server on the 31st tick after the flag is set.
            intDelayBeforeRestart += 1
            If intDelayBeforeRestart >= CustomConfig.Config.GetOption("DelayBeforeRestart", "") Then
                'restart the server
                checkCount = 0
                ' The flag and counter are cleared before the server is started, so the next tick
                ' cannot begin a second start.
                bolDelayBeforeRestartInProgress = False
                intDelayBeforeRestart = -1
                UpTime = ""
                lblStatus.Text = "Restarting..."
                lblUpTime.Text = "-"
                lblStatus.ForeColor = Color.DarkRed
                StartServerProgram(False)
                ' Records the start time that the up-time display is measured from, once the
                ' "Restarting..." state has been shown.
                UpTime = Now
                timRefresh.Enabled = True
                'resume restart and auto update timers
                LoadAndSetupRestartTimer()
                LoadAndSetupAutoUpdateTimer()
                'When any of the 3 update methods are used:
                'To restart server normally (restart every x hrs, autoupdate, etc)
                'OR
                'To restart and sync it has been time for an update (START, bolAutoUpdateDelayInProgress=False)
                'OR
                'To restart after delaybeforerestart (this code)
                'When restarting the wrapper is re-started making a new instance,
                'and restartinit() is run to set the timer (to restart every 48 hrs and 4 updates) IF THE SERVER ISNT ALREADY RUNNING
                'when it's restarting, it waits x seconds (delaybeforerestart), calls startServerProgram(), which starts the server
                'we come back here, but that server is no longer in our proc list because we restarted the wrapper, and restartinit() reset the proc list (commands directory)
                'So, in start server program everytime we start the server we have to add the pid to the proc list here
            Else
                'delay is disabled, but we still don't want to display 'server up time' since it is down
                UpTime = ""
                ' Shows the remaining delay as a countdown computed from the current count and the
                ' configured total.
                lblStatus.Text = timeUntilSeconds(intDelayBeforeRestart, CustomConfig.Config.GetOption("DelayBeforeRestart", "")) & ""
                lblUpTime.Text = "-"
                lblStatus.ForeColor = Color.DarkRed
            End If
            ' The status file is written here only while a delayed restart is pending, so it
            ' records the "down" state between stopping and starting.
            If CustomConfig.Config.GetOption("OutputStatus", "") Then
                OutputStatusToFile(CustomConfig.Config.GetOption("OutputFile", ""), lblServername.Text, lblStatus.Text, intPlayersOnline, intMaxPlayers, lblUpTime.Text, strPlayerList, strPlayerScoreList, txtTelnetReceive.Text, lblServerVersion.Text)
            End If
        End If
        'check for bgwRunBeforeStartCheck
        If bolWaitForProgramToFinishBeforeRestart = True Then
            ' While the maintenance worker runs, the server stays down. When the worker is no
            ' longer busy, the flag is cleared and the server is started on that same tick.
            If bgwRunBeforeStartCheck.IsBusy = True Then
                'running backup commands still
                UpTime = ""
                lblStatus.Text = "Performing maintenance..."
                lblUpTime.Text = "-"
                lblStatus.ForeColor = Color.DarkRed
            Else
                bolWaitForProgramToFinishBeforeRestart = False
                UpTime = ""
                lblStatus.Text = "Restarting..."
                lblUpTime.Text = "-"
                lblStatus.ForeColor = Color.DarkRed
                StartServerProgram(False)
                UpTime = Now
                timRefresh.Enabled = True
            End If
        End If
        'Check Status
        If CustomConfig.Config.GetOption("CheckStatus", "") Then
            ' Snaps an out-of-range counter back to 0, for example after CheckStatusInterval has
            ' been lowered below the current count.
            If checkcount > CustomConfig.Config.GetOption("CheckStatusInterval", "") Then
                checkcount = 0
            End If
            ' A query still running holds the counter at 0, so the next interval starts only after
            ' the worker has finished.
            If bgwGetServerInfo.IsBusy Then
                SetStatusBarText2("Checking")
                checkcount = 0
            ElseIf checkcount = CustomConfig.Config.GetOption("CheckStatusInterval", "") Then
                'Start bgwGetServerInfo
                checkcount = 0
                SetStatusBarText2("Checking")
                ' Trace with an interval of 10: the counter climbs from 0 to 10 over ten ticks,
                ' showing "9 secs" down to "0 secs". On the next tick it equals the interval, is
                ' reset to 0 and the refresh starts, so a query begins every 11 ticks.
                RefreshServerStatus(True)
            Else
                checkcount += 1
                SetStatusBarText2((CustomConfig.Config.GetOption("CheckStatusInterval", "") - checkcount) & " secs")
            End If
        Else
            SetStatusBarText2("Disabled")
        End If

        'Restart if time elapsed or timed restart code
        Dim nextUpdate As DateTime
        Dim currentSeconds As Long
        If CustomConfig.Config.GetOption("AutoRestart", False) = True Then
            ' No countdown is shown while a stop, delay or maintenance cycle is already under way,
            ' because the restart it would announce is already happening.
            If bolWaitForProgramToFinishBeforeRestart = True Or
               bgwRunBeforeStartCheck.IsBusy = True Or
               bolDelayBeforeRestartInProgress = True Then
                SetStatusBarText("In progress")
                'Main form
            Else
                SetStatusBarText(monitorTimeUntilNextUpdate(CustomConfig.Config.GetOption("RestartHours", ""), CustomConfig.Config.GetOption("RestartMinutes", ""), ""))
            End If
            nextUpdate = monitorTimeNextUpdate(CustomConfig.Config.GetOption("RestartHours", ""), CustomConfig.Config.GetOption("RestartMinutes", ""))
            ' A positive value is the number of seconds until the scheduled restart time built
            ' from RestartHours and RestartMinutes. A value of zero or less means that time has
            ' been reached.
            currentSeconds = DateAndTime.DateDiff(DateInterval.Second, Now, nextUpdate)
            If currentSeconds < 1 Then
                ' The same guard stops a second restart from starting while the first is still in
                ' its maintenance or delay phase.
                If bolWaitForProgramToFinishBeforeRestart = True Or
                bgwRunBeforeStartCheck.IsBusy = True Or
                bolDelayBeforeRestartInProgress = True Then
                    SetStatusBarText("In progress")
                    'Main form
                Else
                    logAction("Performing timed restart.")
                    SetStatusBarText("In progress")
                    ' After the stop, control moves to the earlier blocks on later ticks. With
                    ' RunBeforeStart, the maintenance block waits for bgwRunBeforeStartCheck.
                    ' Without it, the delay block counts up to DelayBeforeRestart. Either block
                    ' then starts the server.
                    StopServer(False)
                    If CustomConfig.Config.GetOption("RunBeforeStart", "") = True Then
                        bolWaitForProgramToFinishBeforeRestart = True
                        logAction("Running maintenance program.")
                        StartRunBeforeStartProgram()
                        bgwRunBeforeStartCheck.RunWorkerAsync()
                    Else
                        logAction("Performing delay before server restart.")
                        bolDelayBeforeRestartInProgress = True
                    End If
                End If
            ElseIf currentSeconds = 10 * 60 And CustomConfig.Config.GetOption("Telnet10Mins", "") <> "" Then
                ' The same message text goes either to the Discord webhook or to the server over
                ' telnet, depending on DiscordNotifyRestartCommands, never to both.
                If CustomConfig.Config.GetOption("DiscordNotifyRestartCommands", False) = True Then
                    DiscordSend(CustomConfig.Config.GetOption("Telnet10Mins", ""), CustomConfig.Config.GetOption("DiscordWebhookURL", False))
                Else
                    TelnetSend(CustomConfig.Config.GetOption("Telnet10Mins", ""))
                End If
                SetStatusBarText("10 minute warning sent")
            ElseIf currentSeconds = 5 * 60 And CustomConfig.Config.GetOption("Telnet5Mins", "") <> "" Then
                If CustomConfig.Config.GetOption("DiscordNotifyRestartCommands", False) = True Then
                    DiscordSend(CustomConfig.Config.GetOption("Telnet5Mins", ""), CustomConfig.Config.GetOption("DiscordWebhookURL", False))
                Else
                    TelnetSend(CustomConfig.Config.GetOption("Telnet5Mins", ""))
                End If
                SetStatusBarText("5 minute warning sent")
            ElseIf currentSeconds = 1 * 60 And CustomConfig.Config.GetOption("Telnet1Min", "") <> "" Then
                If CustomConfig.Config.GetOption("DiscordNotifyRestartCommands", False) = True Then
                    DiscordSend(CustomConfig.Config.GetOption("Telnet1Min", ""), CustomConfig.Config.GetOption("DiscordWebhookURL", False))
                Else
                    TelnetSend(CustomConfig.Config.GetOption("Telnet1Min", ""))
                End If
                SetStatusBarText("1 minute warning sent")
            End If
        End If
        '
        'restart every x time
        Dim nowSeconds As Integer
        If CustomConfig.Config.GetOption("RestartEvery", False) = True Then
            ' Counts down to dteNextRestart, a fixed point in time rather than a time of day. When
            ' AutoRestart is also enabled, this block runs later and its status text overwrites
            ' the one written above.
            nowSeconds = DateAndTime.DateDiff(DateInterval.Second, Now, dteNextRestart)
            If bolWaitForProgramToFinishBeforeRestart = True Or 'not all of these cases are required but it is good practice to check for menu items being disabled when we disable them
               bgwRunBeforeStartCheck.IsBusy = True Or
               bolDelayBeforeRestartInProgress = True Then
                SetStatusBarText("In progress")
            Else
                SetStatusBarText(secondsToWhatever(nowSeconds))
            End If
            'Restart every x time
            If nowSeconds < 1 Then
                ' Same restart sequence as the scheduled restart above, except that neither branch
                ' writes a log entry before the maintenance program or the delay starts.
                If bolWaitForProgramToFinishBeforeRestart = True Or
                bgwRunBeforeStartCheck.IsBusy = True Or
                bolDelayBeforeRestartInProgress = True Then
                    SetStatusBarText("In progress")
                    'Main form
                Else
                    logAction("Performing timed restart.")
                    SetStatusBarText("In progress")
                    StopServer(False)
                    If CustomConfig.Config.GetOption("RunBeforeStart", "") = True Then
                        bolWaitForProgramToFinishBeforeRestart = True
                        StartRunBeforeStartProgram()
                        bgwRunBeforeStartCheck.RunWorkerAsync()
                    Else
                        bolDelayBeforeRestartInProgress = True
                    End If
                End If
            ElseIf nowSeconds = 10 * 60 And CustomConfig.Config.GetOption("Telnet10Mins", "") <> "" Then
                If CustomConfig.Config.GetOption("DiscordNotifyRestartCommands", False) = True Then
                    DiscordSend(CustomConfig.Config.GetOption("Telnet10Mins", ""), CustomConfig.Config.GetOption("DiscordWebhookURL", False))
                Else
                    TelnetSend(CustomConfig.Config.GetOption("Telnet10Mins", ""))
                End If
                SetStatusBarText("10 minute warning sent")
            ElseIf nowSeconds = 5 * 60 And CustomConfig.Config.GetOption("Telnet5Mins", "") <> "" Then
                If CustomConfig.Config.GetOption("DiscordNotifyRestartCommands", False) = True Then
                    DiscordSend(CustomConfig.Config.GetOption("Telnet5Mins", ""), CustomConfig.Config.GetOption("DiscordWebhookURL", False))
                Else
                    TelnetSend(CustomConfig.Config.GetOption("Telnet5Mins", ""))
                End If
                SetStatusBarText("5 minute warning sent")
            ElseIf nowSeconds = 1 * 60 And CustomConfig.Config.GetOption("Telnet1Min", "") <> "" Then
                If CustomConfig.Config.GetOption("DiscordNotifyRestartCommands", False) = True Then
                    DiscordSend(CustomConfig.Config.GetOption("Telnet1Min", ""), CustomConfig.Config.GetOption("DiscordWebhookURL", False))
                Else
                    TelnetSend(CustomConfig.Config.GetOption("Telnet1Min", ""))
                End If
                SetStatusBarText("1 minute warning sent")
            End If
        End If

        'Reset status bar if we aren't doing anything
        If CustomConfig.Config.GetOption("RestartEvery", False) = False And CustomConfig.Config.GetOption("AutoRestart", False) = False Then
            SetStatusBarText("Disabled")
        End If

        'telnet broadcast every x minutes
        If CustomConfig.Config.GetOption("TelnetBroadcastEnabled", False) = True And bolServerIsUp = True Then
            Dim nowSeconds2 As Integer
            nowSeconds2 = DateAndTime.DateDiff(DateInterval.Second, Now, dteNexTelnetBroadcast)
            If nowSeconds2 < 1 Then
                ' The telnet worker is started only if it is idle, so a connection already in use
                ' is not started again before the next broadcast command is sent.
                If bgwTelnet.IsBusy = False Then
                    TelnetStart(False, False)
                End If
                SendNextTelnetCommand()
                ' Schedules the next broadcast time, so the next tick does not see the broadcast
                ' as due again.
                LoadTelnetBroadcastNextTime()
            End If
        End If
        If CustomConfig.Config.GetOption("AutoUpdateCheck", False) = True Then
            ' A running maintenance program, which is also how a delayed update is applied, takes
            ' priority. The update countdown is paused and the server is shown as down until that
            ' program finishes.
            If bgwRunBeforeStartCheck.IsBusy = True Then
                'run backup commands still
                UpTime = ""
                lblStatus.Text = "Performing maintenance..."
                lblUpTime.Text = "-"
                lblStatus.ForeColor = Color.DarkRed
                SetStatusBarTextUpdate("Waiting for update to finish")
            Else
                currentSeconds2 = DateAndTime.DateDiff(DateInterval.Second, Now, dteAutoUpdate)
                If bgwUpdateCheck.IsBusy Then
                    SetStatusBarTextUpdate("In progress")
                ElseIf currentSeconds2 < 1 Then
                    SetStatusBarTextUpdate("In progress")
                Else 'currentseconds>0
                    If bolAutoUpdateDelayInProgress Then
                        SetStatusBarTextUpdate("Delayed update in " & secondsToWhatever(currentSeconds2))
                    Else
                        SetStatusBarTextUpdate(secondsToWhatever(currentSeconds2) & "")
                    End If
                End If
                If currentSeconds2 < 1 And bgwUpdateCheck.IsBusy = False Then
                    ' A pending delayed update is applied here. The server is stopped and the
                    ' maintenance program is started with the wait flag set, whether or not
                    ' RunBeforeStart is enabled, and the maintenance block above starts the server
                    ' again when the program ends.
                    If bolAutoUpdateDelayInProgress Then
                        logAction("Auto-update starting.")
                        bolAutoUpdateDelayInProgress = False
                        StopServer(False)
                        bolWaitForProgramToFinishBeforeRestart = True
                        StartRunBeforeStartProgram()
                        bgwRunBeforeStartCheck.RunWorkerAsync()
                    Else
                        ' Without a pending delay, only the update check worker runs. It is
                        ' started only when idle, so a due time that stays in the past does not
                        ' start it twice.
                        bgwUpdateCheck.RunWorkerAsync()
                    End If
                End If
            End If
        Else
            SetStatusBarTextUpdate("Disabled")
        End If
        ' These two checks run on every tick, after all the restart and update handling above.
        checkForBackup()
        CheckForRemoteMaintenance()
    End Sub

    ''' <summary>
    ''' Runs on a background thread and queries the game server at the host and port held in
    ''' splithost, with element 0 as the host and element 1 as the port. Results go into the shared
    ''' serverD object. The progress value tells the caller the outcome: 10 when query detection is
    ''' off, 100 when the query finished, and 50 when an exception was caught.
    ''' </summary>
    Private Sub bgwGetServerInfo_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwGetServerInfo.DoWork
        Try
            ' QueryType picks the query method: 3 and 4 use dedicated query classes, and any other
            ' number is cast directly to the aQueryLib GameType enumeration.
            Dim enServerType As Integer = CustomConfig.Config.GetOption("QueryType", "")
            ' With query-based detection turned off, no network query is made and serverD is left
            ' unchanged.
            If CustomConfig.Config.GetOption("DetectViaQuery", "") = False Then
                bgwGetServerInfo.ReportProgress(10) ' mark complete
                Exit Sub
            End If
            If enServerType = 3 Then
                Dim oNWNQuery As New NWNServerQuery()
                oNWNQuery.QueryServer(splithost(0).ToString, CType(splithost(1).ToString, Integer))
                serverD.Parameters = oNWNQuery.Parameters
                serverD.Players = oNWNQuery.Players
            ElseIf enServerType = 4 Then
                Dim oFLNetwork As New FreelancerQuery.Network()
                oFLNetwork.Port = CType(splithost(1).ToString, Integer)
                ' Only Parameters is rebuilt for this type. It is emptied even when the query
                ' fails, and Players keeps whatever an earlier query left there.
                serverD.Parameters.Clear()
                If oFLNetwork.QueryServer(splithost(0).ToString) = True Then
                    serverD.Parameters.Add("numplayers", oFLNetwork.PlayerCount)
                    serverD.Parameters.Add("maxplayers", oFLNetwork.PlayerMaximum)
                    serverD.Parameters.Add("hostname", oFLNetwork.Name)
                End If
            Else
                Dim gameType As aQueryLib.aQueryLib.GameType = enServerType
                Dim aqGameserver As New aQueryLib.aQueryLib.GameServer(splithost(0).ToString, CType(splithost(1).ToString, Integer), gameType)
                aqGameserver.QueryServer()
                serverD.Parameters = aqGameserver.Parameters
                serverD.Players = aqGameserver.Players
            End If
            ' Reports 100 even when the Freelancer query returned False, so an empty Parameters
            ' set can also arrive with this code.
            bgwGetServerInfo.ReportProgress(100)
        Catch ex As Exception
            bgwGetServerInfo.ReportProgress(50)
            ' exception  - try again
        End Try
    End Sub
End Class
