' Monitors a game server and handles the main form's buttons. The query worker's progress report
' rebuilds the server-info and player lists, works out whether the server is up, and compares the
' result with values captured at the start of the report. From that comparison it starts telnet,
' sends Discord notices, writes log entries, writes the optional status file and adds a point to
' the players graph. StopServer tries one graceful shutdown route, either a telnet command or
' keystrokes, and falls back to killing the process. Maintenance runs the backup worker and waits
' for it, stops the server, and then sets the flags that govern the restart. The handlers share
' state through bolServerIsUp, the player counters, strPlayerList and the previous-roster fields.
Imports Ionic.Zip
Imports System.IO
Imports System.IO.File
Imports System.Threading
Imports System.Timers
Imports System.Security.Cryptography
Imports System.Data.OleDb


Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'Server Query Section

    Private Sub bgwGetServerInfo_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwGetServerInfo.ProgressChanged
        'Also used in SQ Section
        Try

            ' Holds the selected row index so the selection can be restored after the list is
            ' rebuilt; if nothing was selected it stays 0, so the first row ends up selected.
            Dim intSelectedItem As Integer

            ' Once an eden_ key has been read, any later hostname, numplayers or players key can
            ' no longer overwrite the name or count; keys read before it are simply overwritten by
            ' the eden values.
            Dim bolEdenNameFound As Boolean = False
            ' Makes "version" take priority: if it comes first, "gameversion" is ignored, and if
            ' "gameversion" comes first, a later "version" overwrites it.
            Dim bolGameVersionFound As Boolean = False

            ' Snapshot of the previous players label, used further down to detect a change for
            ' Discord and the log.
            Dim strPlayersOnline As String
            strPlayersOnline = lblPlayersOnline.Text
            ' The up/down state before this report, kept so only transitions trigger Discord
            ' messages and log entries.
            Dim bolSQServerIsUpBefore As Boolean
            bolSQServerIsUpBefore = bolServerIsUp


            ' Reset so the error branches report 0 players to the progress bar, the status file
            ' and the graph.
            intPlayersOnline = 0 'Reset Players Online counter
            intMaxPlayers = 0

            ' Progress code 50 is treated as a query error; code 10 shows the profile's file name
            ' instead (e.g. "C:\Servers\Main.cfg" shows "Main"); any other code means results are
            ' ready.
            If e.ProgressPercentage = 50 Then
                bolServerIsUp = False

                lblServername.Text = "Error retrieving server info"
                lblServernameSep.Text = ""
                lblServerVersion.Text = ""
                lblPlayersOnline.Text = "-"
                strPlayerList.Clear()
                strPlayerScoreList.Clear()

            ElseIf e.ProgressPercentage = 10 Then
                bolServerIsUp = False

                lblServername.Text = Path.GetFileNameWithoutExtension(My.Settings.Profile)
                lblServernameSep.Text = ""
                lblServerVersion.Text = ""
                lblPlayersOnline.Text = "-"
                strPlayerList.Clear()
                strPlayerScoreList.Clear()

            Else

                'If Query failed
                If serverD.Parameters.Count = 0 Then
                    lblServername.Text = "Error retrieving server info"
                    lblServernameSep.Text = ""
                    lblServerVersion.Text = ""
                    bolServerIsUp = False
                Else
                    bolServerIsUp = True
                End If

                If lstServerInfo.Items.Count > 0 Then
                    If lstServerInfo.SelectedItems.Count = 1 Then
                        intSelectedItem = lstServerInfo.SelectedItems(0).Index
                    End If
                End If

                'Server Info Tab 
                lstServerInfo.Items.Clear()
                ' Every key/value pair is shown in the list, while the known keys also feed the
                ' header labels and counters as they are encountered.
                For Each kvp As DictionaryEntry In serverD.Parameters

                    Dim itm As ListViewItem
                    itm = New ListViewItem(New String() {kvp.Key.ToString(), kvp.Value.ToString()})
                    lstServerInfo.Items.Add(itm)
                    If kvp.Key.ToString() = "hostname" And bolEdenNameFound = False Then lblServername.Text = kvp.Value.ToString()
                    ' These String values are converted implicitly to Integer; a non-numeric value
                    ' throws, and the outer Catch logs it and skips the rest of the status update.
                    If kvp.Key.ToString() = "numplayers" And bolEdenNameFound = False Then intPlayersOnline = kvp.Value.ToString()
                    If kvp.Key.ToString() = "players" And bolEdenNameFound = False Then intPlayersOnline = kvp.Value.ToString()
                    If kvp.Key.ToString() = "maxplayers" Then intMaxPlayers = kvp.Value.ToString()

                    If kvp.Key.ToString() = "version" Then
                        lblServerVersion.Text = kvp.Value.ToString()
                        lblServernameSep.Text = "-"
                        bolGameVersionFound = True
                    ElseIf kvp.Key.ToString() = "gameversion" And bolGameVersionFound = False Then
                        lblServerVersion.Text = kvp.Value.ToString()
                        lblServernameSep.Text = "-"
                    End If

                    If kvp.Key.ToString() = "eden_servername_s" Then
                        bolEdenNameFound = True
                        lblServername.Text = kvp.Value.ToString()
                    End If

                    If kvp.Key.ToString() = "eden_playeronline_i" Then
                        bolEdenNameFound = True
                        intPlayersOnline = kvp.Value.ToString()
                    End If

                Next

                ' Restores the earlier selection only if that index still exists; e.g. if row 7
                ' was selected and only 5 rows came back, nothing is selected.
                If lstServerInfo.Items.Count > 0 And intSelectedItem < lstServerInfo.Items.Count Then lstServerInfo.Items(intSelectedItem).Selected = True : lstServerInfo.Items(intSelectedItem).Focused = True : lstServerInfo.Items(intSelectedItem).EnsureVisible()

                If serverD.Parameters.Count = 0 Then
                    lblPlayersOnline.Text = "-"
                Else
                    ' Shows a value such as "12 / 64"; this text is also what the Discord and log
                    ' change checks compare.
                    lblPlayersOnline.Text = intPlayersOnline & " / " & intMaxPlayers
                End If

                'Console > Players
                intSelectedItem = 0
                If lstPlayers.Items.Count > 0 Then
                    If lstPlayers.SelectedItems.Count = 1 Then
                        intSelectedItem = lstPlayers.SelectedItems(0).Index
                    End If
                End If
                lstPlayers.Items.Clear()
                strPlayerList.Clear()
                strPlayerScoreList.Clear()

                ' strPlayerList and strPlayerScoreList are filled in the same order, so index i in
                ' each refers to the same player when both are passed to the status file.
                For Each player As aQueryLib.aQueryLib.Player In serverD.Players
                    Dim itm As New ListViewItem()
                    itm.Text = player.Name
                    itm.SubItems.Add(player.Ping)
                    itm.SubItems.Add(player.Score)
                    itm.SubItems.Add(player.Time.ToString())
                    itm.SubItems.Add(player.Team)
                    lstPlayers.Items.Add(itm)
                    strPlayerList.Add(player.Name)
                    strPlayerScoreList.Add(player.Score)
                Next

                If lstPlayers.Items.Count > 0 And intSelectedItem < lstPlayers.Items.Count Then lstPlayers.Items(intSelectedItem).Selected = True : lstPlayers.Items(intSelectedItem).Focused = True : lstPlayers.Items(intSelectedItem).EnsureVisible()

                For Each column As ColumnHeader In lstPlayers.Columns
                    ' A width of -2 makes each column fit the larger of its header and its
                    ' contents.
                    column.Width = -2
                Next

            End If

            'If Server Status is showing as online then ensure Max Value of Progress Bar is 100 (Open Stream tells you if you have a server of max 200 online, for eample)
            Try
                ' Shown as a percentage, e.g. 12 of 64 players gives 18.75. Any exception from
                ' this calculation or from the bar resets it to an empty bar.
                barPlayers.MaxValue = 100
                barPlayers.BarValue = (intPlayersOnline / intMaxPlayers) * 100
            Catch ex As Exception
                barPlayers.MaxValue = 100
                barPlayers.BarValue = 0
            End Try


            'See if the server is up, and update status
            CheckServer()

            ' The status label set by CheckServer overrides the query result; any other label text
            ' leaves bolServerIsUp as the query set it.
            If lblStatus.Text = "Online" Then
                bolServerIsUp = True
            ElseIf lblStatus.Text = "Offline" Then
                bolServerIsUp = False
            End If


            'Try and connect to the server telnet (if enabled) if we have a server online
            If bolServerIsUp = True Then TelnetStart(False, False)


            'Send to Discord
            If CBool(CustomConfig.Config.GetOption("DiscordNotify", False)) = True Then
                ' Messages only on a transition, measured against the state captured at the start
                ' of this handler.
                If bolServerIsUp <> bolSQServerIsUpBefore Then
                    If bolServerIsUp = True Then
                        DiscordSend("Server is **Online**.", CustomConfig.Config.GetOption("DiscordWebhookURL", False))
                    Else
                        DiscordSend("Server is **Offline**.", CustomConfig.Config.GetOption("DiscordWebhookURL", False))
                    End If
                End If
            End If

            'Send to Discord
            If CBool(CustomConfig.Config.GetOption("DiscordNotifyPlayers", False)) = True Then
                ' Compares the whole "online / max" text, so a change in the max value alone also
                ' sends a message; nothing is sent while the server is down.
                If lblPlayersOnline.Text <> strPlayersOnline Then
                    If bolServerIsUp = True Then
                        DiscordSend("Players Online: **" & lblPlayersOnline.Text & "**", CustomConfig.Config.GetOption("DiscordWebhookURL", ""))
                    End If
                End If
            End If

            'Log events if status has changed
            If bolServerIsUp <> bolSQServerIsUpBefore Then
                If bolServerIsUp = True Then
                    logAction("Server is Online.")
                Else
                    logAction("Server is Offline.")
                End If
            End If

            'Build player list
            Dim strPlayerListString As String = ""
            ' Joins the names into one line, e.g. "Ann, Bob".
            For Each player As String In strPlayerList
                If strPlayerListString <> "" Then strPlayerListString = strPlayerListString & ", "
                strPlayerListString = strPlayerListString & player
            Next

            'Log events if players have come online/offline
            If lblPlayersOnline.Text <> strPlayersOnline Or strPlayerList.Count <> playerListOnlinePrevious Or playerListOnlinePreviousString <> strPlayerListString Then

                ' Stored so the next report compares against this roster; the string comparison
                ' catches swaps where the count stays the same.
                playerListOnlinePreviousString = strPlayerListString
                playerListOnlinePrevious = strPlayerList.Count

                If bolServerIsUp = True Then
                    If strPlayerList.Count <> 0 Then
                        logAction("Players Online: " & lblPlayersOnline.Text & " - " & strPlayerListString)
                    Else
                        logAction("Players Online: " & lblPlayersOnline.Text)
                    End If
                End If

            End If


        Catch ex As Exception
            ' Only the message is logged; the status file output and the graph below still run
            ' because they are outside this Try.
            logAction("Error updating server info: " & ex.Message)
        End Try

        'Perform Output for other software to use
        If CBool(CustomConfig.Config.GetOption("OutputStatus", "")) = True Then
            ' Outside the Try, so an exception while writing the status file is not handled in
            ' this handler.
            OutputStatusToFile(CustomConfig.Config.GetOption("OutputFile", ""), lblServername.Text, lblStatus.Text, intPlayersOnline, intMaxPlayers, lblUpTime.Text, strPlayerList, strPlayerScoreList, txtTelnetReceive.Text, lblServerVersion.Text)
        End If

        ' Records a point every time a report arrives, including failed queries, where the counts
        ' are usually the 0 set at the start.
        UpdatePlayersGraph(Now(), intPlayersOnline, intMaxPlayers)


    End Sub

    Private Sub butRefreshStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRefreshStatus.Click
        RefreshServerStatus(False)
    End Sub

    Private Sub butRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRefresh.Click
        ' If the worker is already busy, RunWorkerAsync throws; that error is ignored here and the
        ' label stays at "Retrieving..." until the running lookup finishes.
        On Error Resume Next
        lblIPAddress.Text = "Retrieving..."
        bgwIPAddress.RunWorkerAsync()
    End Sub

    Private Sub butStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butStart.Click
        ' Checking right after the start refreshes the status label without waiting for the next
        ' periodic check.
        StartServerProgram(False)
        CheckServer()
    End Sub

    Private Sub butPutty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPutty.Click
        ' Catches two cases separately: no Putty location set at all, and a location set to a file
        ' that does not exist.
        If CustomConfig.Config.GetOption("PuttyLocation", "") = "" Then
            MsgBox("Please select the location of your Putty executable in settings before attempting this.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Not IO.File.Exists(CustomConfig.Config.GetOption("PuttyLocation", "")) Then
            MsgBox("Putty executable '" & CustomConfig.Config.GetOption("PuttyLocation", "") & "' was not found. Please check and ammend as necessary.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        TelnetToServer()
    End Sub

    Private Sub butServerSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butServerSettings.Click, mnuQuickTasksServerSettings.Click
        Try

            Dim strServerSettingsFile As String
            strServerSettingsFile = CustomConfig.Config.GetOption("ServerSettingsFile", "")

            ' Also covers an empty setting, because File.Exists returns False for an empty path.
            If File.Exists(strServerSettingsFile) = False Then 'Check existance
                MsgBox("The settings file was not found at '" & strServerSettingsFile & "'.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            OpenFile(strServerSettingsFile)

        Catch ex As Exception
            ' Inside a Catch, Err.Description holds the message of the caught exception.
            MsgBox("Error opening server settings file: " & Err.Description, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub butFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFolder.Click
        Try
            ' Opens the folder that contains the configured server program, not the program
            ' itself.
            OpenFile(getFolderFromFullFilePath(CustomConfig.Config.GetOption("ProgramLocation", "")))
        Catch ex As Exception
            MsgBox("Error browsing game folder: " & Err.Description, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub butStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butStop.Click
        'Turn off 'Restart If Not Running' setting (keep alive)
        If CBool(CustomConfig.Config.GetOption("RestartIfNotRunning", "False")) = True Then
            Dim intMsgBox As Integer
            ' DefaultButton3 makes Cancel the default. Cancel aborts the stop, Yes turns
            ' keep-alive off and then stops, and No stops without changing the setting.
            intMsgBox = MsgBox("Do you want to disable 'Automatically restart if server is not running (keep alive)'?" & vbNewLine & vbNewLine & "Not doing so will mean the program will restart the server again when it next checks and see's it is down. Don't forget to turn it back on again when you are finished!", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton3, "Disable auto-restart?")
            'Yes = 6
            'No = 7
            'Cancel = 2

            If intMsgBox = MsgBoxResult.Cancel Then
                Exit Sub
            ElseIf intMsgBox = MsgBoxResult.Yes Then
                chkAutoRestartIfNotRunning.Checked = False
                ' Saved right away so the keep-alive check sees the new value before it next runs.
                CustomConfig.Config.SetOption("RestartIfNotRunning", False)
                CustomConfig.Config.Store()
            End If

        End If

        StopServer(False)
        CheckServer()
    End Sub

    ''' <summary>
    ''' The parameter has no declared type and defaults to True, which leaves the form label
    ''' untouched; only a UI-thread caller passes False. PerformMaintenance calls this from a worker
    ''' thread with the default.
    ''' </summary>
    Public Sub StopServer(Optional ByVal bolCrossThreadCompatible = True)


        If bolCrossThreadCompatible = False Then lblStatus.Text = "Attempting server shutdown..."


        logAction("Attempting server shutdown.")

        Dim bolTelnetShutdown As Boolean = False
        Dim bolShutdownSendKeys As Boolean = False

        'Telnet
        If CBool(CustomConfig.Config.GetOption("TelnetShutdown", False)) = True And CustomConfig.Config.GetOption("TelnetShutdownCMD", "") <> "" Then bolTelnetShutdown = True

        'SendKeys

        If CBool(CustomConfig.Config.GetOption("ShutdownSendKeysBol", False)) = True And CustomConfig.Config.GetOption("ShutdownSendKeysCommands", "") <> "" Then bolShutdownSendKeys = True

        'Start Telnet if we need to (This won't do anything if it's already running)
        Try
            ' Telnet is only started when shutdown via telnet is configured and the worker is
            ' idle; the one-second sleep gives it time to connect before the check below.
            If bolTelnetShutdown = True And bgwTelnet.IsBusy = False Then
                TelnetStart(True, True)
                Thread.Sleep(1000)
            End If
        Catch ex As Exception
        End Try

        'Check telnet has been turned on finished starting, then try using this method first
        If bolTelnetShutdown = True And bgwTelnet.IsBusy = True Then
            ' Priority order: a telnet command, then keystrokes sent to the CheckEXE process, then
            ' keystrokes sent to the program location, and otherwise a kill. Each graceful route
            ' then sleeps ServerShutdownViaCommandWait seconds, 2 by default, e.g. a setting of 5
            ' blocks for 5000 ms.
            TelnetSend(CustomConfig.Config.GetOption("TelnetShutdownCMD", ""))
            'Wait before we do anything else to allow app to shutdown
            Thread.Sleep(CDbl(CustomConfig.Config.GetOption("ServerShutdownViaCommandWait", 2)) * 1000)
        ElseIf bolShutdownSendKeys = True And CBool(CustomConfig.Config.GetOption("ShutdownSendKeysExe", False)) Then
            ' ShutdownSendKeysExe chooses which executable gets the keystrokes: CheckEXE when set,
            ' otherwise the program location.
            SendShutDownKeysToProcess(CustomConfig.Config.GetOption("ShutdownSendKeysCommands", ""), CustomConfig.Config.GetOption("CheckEXE", ""))
            'Wait before we do anyhting else to allow app to shutdown
            Thread.Sleep(CDbl(CustomConfig.Config.GetOption("ServerShutdownViaCommandWait", 2)) * 1000)
        ElseIf bolShutdownSendKeys = True And CBool(CustomConfig.Config.GetOption("ShutdownSendKeysExe", False)) = False Then
            SendShutDownKeysToProcess(CustomConfig.Config.GetOption("ShutdownSendKeysCommands", ""), CustomConfig.Config.GetOption("ProgramLocation", ""))
            'Wait before we do anyhting else to allow app to shutdown
            Thread.Sleep(CDbl(CustomConfig.Config.GetOption("ServerShutdownViaCommandWait", 2)) * 1000)
        Else
            'Else use the Kill Process method
            If CBool(CustomConfig.Config.GetOption("CheckEXEEnabled", False)) = True Then
                ' CheckEXEEnabled chooses the process name for the kill route.
                KillProcessWithFileName(CustomConfig.Config.GetOption("CheckEXE", ""))
            Else
                KillProcessWithFileName(CustomConfig.Config.GetOption("ProgramLocation", ""))
            End If
            ' The kill route returns at once, with no wait and no follow-up check.
            Exit Sub
        End If

        ' After any graceful attempt, a process still running is killed. The target is chosen by
        ' ShutdownSendKeysExe even when the telnet route was used.
        If CBool(CustomConfig.Config.GetOption("ShutdownSendKeysExe", False)) = True Then
            If IsProcessRunning(CustomConfig.Config.GetOption("CheckEXE", "")) = True Then KillProcessWithFileName(CustomConfig.Config.GetOption("CheckEXE", ""))
        Else
            If IsProcessRunning(CustomConfig.Config.GetOption("ProgramLocation", "")) = True Then KillProcessWithFileName(CustomConfig.Config.GetOption("ProgramLocation", ""))
        End If

    End Sub

    Private Sub butAdminPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAdminPanel.Click
        ViewWebAdminPanel()
    End Sub

    Private Sub bgwBackup_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwBackup.DoWork
        ' One FolderSync instance is reused: the destination and options are set once, and only
        ' the source folder and zip name change for each of the five passes.
        Dim objFolderSync As New FolderSync()

        objFolderSync.SourceFolder = CustomConfig.Config.GetOption("BackupFolder", "")
        objFolderSync.DestinationFolder = CustomConfig.Config.GetOption("BackupDestination", "")
        objFolderSync.DeleteRemovedFiles = True
        objFolderSync.IncludeSubFolders = True
        objFolderSync.TwoWaySync = False
        objFolderSync.ZipFiles = True
        ' The zip name is the pass number followed by the current time as yyyy-MM-dd HH-mm-ss; the
        ' number prefix keeps names distinct when passes run within the same second.
        objFolderSync.ZipFileAdditionalName = "1 - " & Format(Now(), "yyyy-MM-dd HH-mm-ss")
        objFolderSync.Sync()

        ' Passes 2 to 5 run whatever their folder settings hold; they are not skipped when a
        ' setting is unset.
        objFolderSync.SourceFolder = CustomConfig.Config.GetOption("BackupFolder2", "")
        objFolderSync.ZipFileAdditionalName = "2 - " & Format(Now(), "yyyy-MM-dd HH-mm-ss")
        objFolderSync.Sync()

        objFolderSync.SourceFolder = CustomConfig.Config.GetOption("BackupFolder3", "")
        objFolderSync.ZipFileAdditionalName = "3 - " & Format(Now(), "yyyy-MM-dd HH-mm-ss")
        objFolderSync.Sync()

        objFolderSync.SourceFolder = CustomConfig.Config.GetOption("BackupFolder4", "")
        objFolderSync.ZipFileAdditionalName = "4 - " & Format(Now(), "yyyy-MM-dd HH-mm-ss")
        objFolderSync.Sync()

        objFolderSync.SourceFolder = CustomConfig.Config.GetOption("BackupFolder5", "")
        objFolderSync.ZipFileAdditionalName = "5 - " & Format(Now(), "yyyy-MM-dd HH-mm-ss")
        objFolderSync.Sync()
    End Sub

    Private Sub bgwBackup_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwBackup.RunWorkerCompleted
        ' The message box is shown only when a caller asked for it; the flag is then cleared so
        ' later backups, such as those run by maintenance, finish silently.
        If bolBakcupResponse = True Then
            MsgBox("Backup completed successfully!", MsgBoxStyle.Information)
        End If

        bolBakcupResponse = False

        logAction("Backup completed.")

    End Sub

    Private Sub butBackupNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBackupNow.Click
        PerformBackupNow(True)
    End Sub

    Private Sub bgwRunBeforeStartCheck_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwRunBeforeStartCheck.DoWork
        ' Polls once a second until the configured program has exited; the worker's completion
        ' marks that point.
        Do While IsProcessRunning(CustomConfig.Config.GetOption("RunBeforeStartProgram", "")) = True
            Thread.Sleep(1000)
        Loop
    End Sub

    Private Sub bgwPerformMaintenance_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwPerformMaintenance.DoWork
        ' Runs on the worker thread, so StopServer is called with its default and does not touch
        ' the status label.
        PerformMaintenance()
    End Sub

    Sub PerformMaintenance()
        Try

            ' If a backup is already running, the whole maintenance run is abandoned, not only the
            ' backup step.
            If bgwBackup.IsBusy = False Then
                bgwBackup.RunWorkerAsync()
                ' Blocks this worker thread until the backup worker finishes, so the server is
                ' never stopped while files are still being copied.
                Do While bgwBackup.IsBusy = True
                    Thread.Sleep(1000)
                Loop
            Else
                Exit Sub
            End If

            'Stop The Server (and ensure it's closed)
            StopServer()

            If CBool(CustomConfig.Config.GetOption("RunBeforeStart", "")) = True Then
                ' Signals that the restart must wait for the pre-start program;
                ' bgwRunBeforeStartCheck keeps running until that program exits.
                bolWaitForProgramToFinishBeforeRestart = True ' Will wait for program before restarting
                StartRunBeforeStartProgram()
                bgwRunBeforeStartCheck.RunWorkerAsync()
            Else
                ' Without a pre-start program, the restart goes through the delay path instead.
                bolDelayBeforeRestartInProgress = True
            End If

            ' Sets the restart delay counter to -1, which is what the restart logic that reads
            ' these flags starts from.
            intDelayBeforeRestart = -1

        Catch ex As Exception

        End Try
    End Sub

    Private Sub butPerformFullMaintenance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPerformFullMaintenance.Click
        ' Passes False to DoMaintenanceNow for a manual run started from this button.
        DoMaintenanceNow(False)
    End Sub

    Private Sub butRunMaintenanceProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRunMaintenanceProgram.Click
        ' Runs only the pre-start program, without the backup, stop or restart steps of full
        ' maintenance.
        StartRunBeforeStartProgram()
    End Sub

End Class
