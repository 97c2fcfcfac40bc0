Imports System.IO
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Threading
Imports System.Net.Sockets
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Net.NetworkInformation

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Locals and constants"

#End Region 'Locals and constants

#Region "Startup and startup related"

    Private Sub ParseCommandLine()
        'command line will be:
        'gsm.exe -profile <path to profile file> (beginning of path and extension: ".cfg" will be assumed if only part of path is given)

        strStartupArguments = Environment.GetCommandLineArgs

        ' Index 0 is the executable path. The value after "-profile" is not skipped, so on the
        ' following pass it is also compared against "-profile".
        For intGetArgument = 1 To UBound(strStartupArguments) 'jump first entry as it is the EXE
            Select Case strStartupArguments(intGetArgument)
                Case "-profile"
                    If intGetArgument = UBound(strStartupArguments) Then Exit For
                    'deal with importing new id if given
                    If File.Exists(strStartupArguments(intGetArgument + 1)) Then
                        ' The path is saved to settings before loading, so later launches without
                        ' the argument use it too.
                        My.Settings.Profile = strStartupArguments(intGetArgument + 1)
                        My.Settings.Save()
                        CustomConfig.Config.Initialize(strStartupArguments(intGetArgument + 1))
                    Else
                        ' A missing file only warns. Settings and config are left unchanged.
                        MsgBox("Profile file '" & strStartupArguments(intGetArgument + 1) & "' was not found. Load aborted.", MsgBoxStyle.Exclamation)
                        'don't quit, just carry on
                    End If

            End Select
        Next
    End Sub

#End Region 'Startup and startup related

#Region "General sub routines"

    ''' <summary>
    ''' These four setters ignore any exception from setting the label, such as when the form is
    ''' already disposed.
    ''' </summary>
    Public Sub SetStatusBarText2(ByVal strText As String)
        On Error Resume Next
        stsBarText2.Text = strText
    End Sub

    Public Sub SetStatusBarText(ByVal strText As String)
        On Error Resume Next
        stsBarText.Text = strText
    End Sub

    Public Sub SetStatusBarTextUpdate(ByVal strText As String)
        On Error Resume Next
        stsBarTextUpdate.Text = strText
    End Sub

    Public Sub SetStatusBarTextBackup(ByVal strText As String)
        On Error Resume Next
        stsBarTextBackup.Text = strText
    End Sub

    Sub checkForBackup()

        ' TimedBackup must hold a Boolean string; a profile without it reads as False. With no Try
        ' here, any other text reaches the caller as an exception.
        If CBool(CustomConfig.Config.GetOption("TimedBackup", "False")) Then

            If bgwBackup.IsBusy Then
                SetStatusBarTextBackup("Backup in progress")
            Else

                SetStatusBarTextBackup(monitorTimeUntilNextUpdate(CType(CustomConfig.Config.GetOption("BackupHours", ""), Integer), CType(CustomConfig.Config.GetOption("BackupMinutes", ""), Integer), ""))

            End If

            Dim dteNextBackup As DateTime

            dteNextBackup = monitorTimeNextUpdate(CType(CustomConfig.Config.GetOption("BackupHours", ""), Integer), CType(CustomConfig.Config.GetOption("BackupMinutes", ""), Integer))

            ' This fires once the next scheduled time is less than one second away or already
            ' past. The IsBusy check keeps a second run from starting while one is in progress.
            If DateDiff(DateInterval.Second, Now, dteNextBackup) < 1 Then
                logAction("Automatic backup started.")
                'time to extract
                If Not bgwBackup.IsBusy Then bgwBackup.RunWorkerAsync()
            End If

        Else
            If bgwBackup.IsBusy Then
                SetStatusBarTextBackup("Backup in progress")
            Else
                SetStatusBarTextBackup("Disabled")
            End If
        End If

    End Sub

    Private Sub RefreshServerStatus(Optional bolFromTimer As Boolean = False)
        Try

            ' These checks run in order and stop at the first missing path, showing it in the
            ' second status panel. Nothing else is refreshed, including the performance reading.
            If CustomConfig.Config.GetOption("ProgramLocation", "") = "" Then
                SetStatusBarText2("Server executable file not set")
                Exit Sub
            End If

            If CBool(CustomConfig.Config.GetOption("CheckEXEEnabled", "False")) And CustomConfig.Config.GetOption("CheckEXE", "") = "" Then
                SetStatusBarText2("Check executable file not set")
                Exit Sub
            End If


            ' A nonzero freezeCount means the last refresh found the query worker still busy. The
            ' labels show "Timed out" and cancellation is requested. CancelAsync only sets
            ' CancellationPending, so the worker stops only if it checks that flag. CancelAsync
            ' also throws if the worker does not support cancellation, and the Catch below
            ' swallows that.
            If freezeCount > 0 Then

                'running a server process refresh in the background during an earlier attempt to get the a2sInfo results, it's looking like attempts to process a2sInfo call when the gameserver process is being destroyed are causing the freeze (and don't return). I think if I add a time-out feature and change the priority of the a2sinfo task then that will sort it for us. If we could identify when the gameserver process is also being destoyed then I think we'd have more control but I have no idea how to do that.

                bgwGetServerInfo.CancelAsync()
                lblPlayersOnline.Text = "Timed out"
                lblServername.Text = "Timed out"
                lblServerVersion.Text = ""
                lblServernameSep.Text = ""

            End If

            If CBool(CustomConfig.Config.GetOption("QueryServer", "")) Then 'only check server status periodically. Most servers don't have query server enabled.

                ' QueryIP is trimmed and split on ':'. A value with one colon gives two entries,
                ' and one without a colon gives a single entry. It is reassigned even while the
                ' previous query is still running.
                splithost = Strings.Split(Trim(CustomConfig.Config.GetOption("QueryIP", "")), ":")

                If Not bgwGetServerInfo.IsBusy Then
                    bgwGetServerInfo.RunWorkerAsync()
                    ' The count resets only when a new query actually starts. One stuck query
                    ' therefore shows "Timed out" on every later refresh until it finishes.
                    freezeCount = 0
                Else
                    freezeCount += 1
                End If
            Else

                ' Without server queries, the profile file name is shown as the server name and
                ' the player count shows "-".
                lblServername.Text = Path.GetFileNameWithoutExtension(My.Settings.Profile)
                lblServerVersion.Text = ""
                lblServernameSep.Text = ""

                lblPlayersOnline.Text = "-"

                CheckServer()

                ' The status file is written from this method only when querying is off.
                If CBool(CustomConfig.Config.GetOption("OutputStatus", "")) Then
                    OutputStatusToFile(CustomConfig.Config.GetOption("OutputFile", ""), lblServername.Text, lblStatus.Text, intPlayersOnline, intMaxPlayers, lblUpTime.Text, strPlayerList, strPlayerScoreList, txtTelnetReceive.Text, lblServerVersion.Text)
                End If

            End If

            'get performance of process

            If Not bgwProcessUsage.IsBusy Then

                ' "Analysing..." replaces only the initial "Unknown", so an existing reading stays
                ' visible until the worker reports.
                If lblPerformance.Text = "Unknown" Then lblPerformance.Text = "Analysing..."
                bgwProcessUsage.RunWorkerAsync()
            End If

        Catch ex As Exception
            'don't error the procedure
        End Try
    End Sub

    ''' <summary>
    ''' Call once per DataSet, and only after chartData has been created. A second call adds another
    ''' table named "chartData", which throws DuplicateNameException and shows the error box.
    ''' </summary>
    Public Sub SetupChartData()
        Try

            chartData.Tables.Add("chartData")
            chartData.Tables("chartData").Columns.Add("Time", Type.GetType("System.DateTime"))
            chartData.Tables("chartData").Columns.Add("Players", Type.GetType("System.Int32"))

            chtPlayers.Series("Players").XValueMember = "Time"
            chtPlayers.Series("Players").YValueMembers = "Players"
            chtPlayers.DataSource = chartData.Tables("chartData")

            chtPlayers.ChartAreas(0).AxisX.LabelStyle.Format = "HH:mm"

            Dim f As Single = 0.2 'Use a 20% darker color for the markers
            ' ApplyPaletteColors gives the series its palette colour now rather than at first
            ' paint, so the marker colour can be darkened from it on the next lines.
            chtPlayers.ApplyPaletteColors()
            chtPlayers.Series("Players").MarkerSize = 2
            chtPlayers.Series("Players").MarkerColor = ControlPaint.Dark(chtPlayers.Series("Players").Color, f)
            chtPlayers.Series("Players").MarkerStyle = MarkerStyle.Circle

        Catch ex As Exception
            MsgBox("Error setting up dataset for players graph: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub UpdatePlayersGraph(theTime As DateTime, theNoOfPlayers As Integer, Optional theMaxPlayers As Integer = -1)

        ' Any failure here, such as a non-numeric MaxPlayersGraphItems, drops this point without
        ' notice.
        Try

            ' MaxPlayersGraphItems also caps the performance and NIC tables. One row is dropped
            ' per call before adding, so with a setting of 100 the table settles at 101 rows.
            ' Lowering the setting shrinks the table by at most one row per update.
            If chartData.Tables("chartData").Rows.Count > CType(CustomConfig.Config.GetOption("MaxPlayersGraphItems", ""), Double) Then chartData.Tables("chartData").Rows.RemoveAt(0)

            Dim row As DataRow = chartData.Tables("chartData").NewRow

            row.Item(0) = theTime
            row.Item(1) = theNoOfPlayers
            chartData.Tables("chartData").Rows.Add(row)

            ' The default -1, or zero, keeps the axis maximum set by an earlier call.
            If theMaxPlayers > 0 Then
                chtPlayers.ChartAreas(0).AxisY.Maximum = theMaxPlayers
            End If

            chtPlayers.Series("Players").XValueMember = "Time"
            chtPlayers.Series("Players").YValueMembers = "Players"
            chtPlayers.DataSource = chartData.Tables("chartData")

            chtPlayers.Refresh()

            If CBool(CustomConfig.Config.GetOption("SaveChartPics", "")) Then
                SaveGraphToPicture(chtPlayers, CustomConfig.Config.GetOption("PlayerChartFilename", ""))
            End If

            row = Nothing

        Catch ex As Exception

        End Try

    End Sub

    Public Sub SetupPerformanceChartData()
        Try

            chartDataPerformance.Tables.Add("chartData")
            chartDataPerformance.Tables("chartData").Columns.Add("Time", Type.GetType("System.DateTime"))
            chartDataPerformance.Tables("chartData").Columns.Add("RAM", Type.GetType("System.Decimal"))
            chartDataPerformance.Tables("chartData").Columns.Add("CPU", Type.GetType("System.Decimal"))

            chtPerformance.Series("RAM").XValueMember = "Time"
            chtPerformance.Series("RAM").YValueMembers = "RAM"
            chtPerformance.Series("CPU").XValueMember = "Time"
            chtPerformance.Series("CPU").YValueMembers = "CPU"
            chtPerformance.DataSource = chartDataPerformance.Tables("chartData")

            chtPerformance.ChartAreas(0).AxisX.LabelStyle.Format = "HH:mm"

            Dim f As Single = 0.2 'Use a 20% darker color for the markers
            chtPerformance.ApplyPaletteColors()
            chtPerformance.Series("RAM").MarkerSize = 2
            chtPerformance.Series("RAM").MarkerColor = ControlPaint.Dark(chtPerformance.Series("RAM").Color, f)
            chtPerformance.Series("RAM").MarkerStyle = MarkerStyle.Circle
            chtPerformance.Series("CPU").MarkerSize = 2
            chtPerformance.Series("CPU").MarkerColor = ControlPaint.Dark(chtPerformance.Series("CPU").Color, f)
            chtPerformance.Series("CPU").MarkerStyle = MarkerStyle.Circle

        Catch ex As Exception
            MsgBox("Error setting up dataset for performance graph: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub UpdatePerformanceGraph(theTime As DateTime, theRAM As Double, theCPU As Double)

        Try

            If chartDataPerformance.Tables("chartData").Rows.Count > CType(CustomConfig.Config.GetOption("MaxPlayersGraphItems", ""), Double) Then chartDataPerformance.Tables("chartData").Rows.RemoveAt(0)

            Dim row As DataRow = chartDataPerformance.Tables("chartData").NewRow

            row.Item(0) = theTime
            row.Item(1) = theRAM
            row.Item(2) = theCPU
            chartDataPerformance.Tables("chartData").Rows.Add(row)

            ' RAM and CPU share one axis fixed at a maximum of 100, so values above 100 draw past
            ' the top.
            chtPerformance.ChartAreas(0).AxisY.Maximum = 100
            chtPerformance.Series("RAM").XValueMember = "Time"
            chtPerformance.Series("RAM").YValueMembers = "RAM"
            chtPerformance.Series("CPU").XValueMember = "Time"
            chtPerformance.Series("CPU").YValueMembers = "CPU"
            chtPerformance.DataSource = chartDataPerformance.Tables("chartData")

            chtPerformance.Refresh()

            If CBool(CustomConfig.Config.GetOption("SaveChartPics", "")) Then
                SaveGraphToPicture(chtPerformance, CustomConfig.Config.GetOption("CPUChartFilename", ""))
            End If

            row = Nothing

        Catch ex As Exception

        End Try

    End Sub

    Public Sub SetupNICChartData()
        Try

            chartDataNIC.Tables.Add("chartData")
            chartDataNIC.Tables("chartData").Columns.Add("Time", Type.GetType("System.DateTime"))
            chartDataNIC.Tables("chartData").Columns.Add("MBits In", Type.GetType("System.Decimal"))
            chartDataNIC.Tables("chartData").Columns.Add("MBits Out", Type.GetType("System.Decimal"))

            chtNIC.Series("MBits In").XValueMember = "Time"
            chtNIC.Series("MBits In").YValueMembers = "MBits In"
            chtNIC.Series("MBits Out").XValueMember = "Time"
            chtNIC.Series("MBits Out").YValueMembers = "MBits Out"

            chtNIC.DataSource = chartDataNIC.Tables("chartData")

            chtNIC.ChartAreas(0).AxisX.LabelStyle.Format = "HH:mm"

            Dim f As Single = 0.2 'Use a 20% darker color for the markers
            chtNIC.ApplyPaletteColors()
            chtNIC.Series("MBits In").MarkerSize = 2
            chtNIC.Series("MBits In").MarkerColor = ControlPaint.Dark(chtNIC.Series("MBits In").Color, f)
            chtNIC.Series("MBits In").MarkerStyle = MarkerStyle.Circle
            chtNIC.Series("MBits Out").MarkerSize = 2
            chtNIC.Series("MBits Out").MarkerColor = ControlPaint.Dark(chtNIC.Series("MBits Out").Color, f)
            chtNIC.Series("MBits Out").MarkerStyle = MarkerStyle.Circle

        Catch ex As Exception
            MsgBox("Error setting up dataset for NIC graph: " & ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' No conversion happens here. bytesIn and BytesOut go as given into the "MBits In" and "MBits
    ''' Out" columns, so callers must pass the values to be shown.
    ''' </summary>
    Public Sub UpdateNICGraph(theTime As DateTime, bytesIn As Double, BytesOut As Double)

        Try

            If chartDataNIC.Tables("chartData").Rows.Count > CType(CustomConfig.Config.GetOption("MaxPlayersGraphItems", ""), Double) Then chartDataNIC.Tables("chartData").Rows.RemoveAt(0)

            Dim row As DataRow = chartDataNIC.Tables("chartData").NewRow

            row.Item(0) = theTime
            row.Item(1) = bytesIn
            row.Item(2) = BytesOut
            chartDataNIC.Tables("chartData").Rows.Add(row)

            chtNIC.Series("MBits In").XValueMember = "Time"
            chtNIC.Series("MBits In").YValueMembers = "MBits In"
            chtNIC.Series("MBits Out").XValueMember = "Time"
            chtNIC.Series("MBits Out").YValueMembers = "MBits Out"

            chtNIC.DataSource = chartDataNIC.Tables("chartData")

            chtNIC.Refresh()

            If CBool(CustomConfig.Config.GetOption("SaveChartPics", "")) Then
                SaveGraphToPicture(chtNIC, CustomConfig.Config.GetOption("NICChartFilename", ""))
            End If

            row = Nothing

        Catch ex As Exception

        End Try

    End Sub

#End Region 'General sub routines

#Region "Process, restart, maintenance, backup"

    ''' <summary>
    ''' There is no Try. If StopServer or StartServerProgram throws, RestartIfNotRunning stays
    ''' False.
    ''' </summary>
    Public Sub RestartServer(Optional ByVal bolCrossThreadCompatible As Boolean = True)

        'to restart the server we do it using several steps:
        '1 stop the server
        '2 restart the server

        Dim bolRestart As Boolean = CBool(CustomConfig.Config.GetOption("RestartIfNotRunning", "False")) 'this is to prevent the server restarting thanks to the status check when we've deliberately shutdown the server program for an upgrade
        CustomConfig.Config.SetOption("RestartIfNotRunning", "False")

        StopServer(bolCrossThreadCompatible)

        ' The default True leaves lblStatus alone. Pass False only from the UI thread, since the
        ' label is set directly.
        If bolCrossThreadCompatible = False Then lblStatus.Text = "Restarting..."

        StartServerProgram(False)

        CustomConfig.Config.SetOption("RestartIfNotRunning", CStr(bolRestart))
    End Sub

    Public Sub DoMaintenanceNow(Optional ByVal bolCrossThreadCompatible As Boolean = True)

        'trigger maintenance
        If bolCrossThreadCompatible = False Then lblStatus.Text = "Performing maintenance..."
        logAction("Performing maintenance.")

        ' There is no IsBusy check here. RunWorkerAsync throws InvalidOperationException if
        ' maintenance is already running, so callers must ensure the worker is idle.
        bgwPerformMaintenance.RunWorkerAsync()

    End Sub

    Public Sub PerformBackupNow(Optional ByVal bolCompletionMessage As Boolean = True)
        'trigger backup

        If CustomConfig.Config.GetOption("BackupFolder", "") = "" Or CustomConfig.Config.GetOption("BackupDestination", "") = "" Then Exit Sub

        If Not bgwBackup.IsBusy Then
            ' This is set only when a backup actually starts, so a request made during a running
            ' backup leaves bolBakcupResponse unchanged.
            bolBakcupResponse = bolCompletionMessage
            logAction("Manual backup started.")
            bgwBackup.RunWorkerAsync()
        End If

    End Sub

#End Region 'Process, restart, maintenance, backup

#Region "Start & Stop Processes"


    Public Sub RestartWithParm1(Optional ByVal bolCrossThreadCompatible As Boolean = True)
        'to restart the server we do it using several steps:
        '1 stop the server
        '2 restart the server

        Dim bolRestart As Boolean = CBool(CustomConfig.Config.GetOption("RestartIfNotRunning", "False")) 'this is to prevent the server restarting thanks to the status check when we've deliberately shutdown the server program for an upgrade

        CustomConfig.Config.SetOption("RestartIfNotRunning", "False")
        StopServer(bolCrossThreadCompatible)
        If bolCrossThreadCompatible = False Then lblStatus.Text = "Restarting with parameter set #1..."
        ' The chosen parameter set replaces ProgramParameters and is saved, so later plain
        ' restarts also use it.
        CustomConfig.Config.SetOption("ProgramParameters", CustomConfig.Config.GetOption("TelnetCMDCL1CMD", ""))

        ' Store runs while RestartIfNotRunning is still False. The value restored afterwards is
        ' set only in memory, so the saved profile keeps False until the next Store.
        CustomConfig.Config.Store()
        StartServerProgram(False)
        CustomConfig.Config.SetOption("RestartIfNotRunning", CStr(bolRestart))

    End Sub

    Public Sub RestartWithParm2(Optional ByVal bolCrossThreadCompatible As Boolean = True)
        'to restart the server we do it using several steps:
        '1 stop the server
        '2 restart the server

        Dim bolRestart As Boolean = CBool(CustomConfig.Config.GetOption("RestartIfNotRunning", "False")) 'this is to prevent the server restarting thanks to the status check when we've deliberately shutdown the server program for an upgrade

        CustomConfig.Config.SetOption("RestartIfNotRunning", "False")
        StopServer(bolCrossThreadCompatible)
        If bolCrossThreadCompatible = False Then lblStatus.Text = "Restarting with parameter set #2..."
        CustomConfig.Config.SetOption("ProgramParameters", CustomConfig.Config.GetOption("TelnetCMDCL2CMD", ""))

        CustomConfig.Config.Store()
        StartServerProgram(False)
        CustomConfig.Config.SetOption("RestartIfNotRunning", CStr(bolRestart))

    End Sub

#End Region 'Start & Stop Processes'

#Region "Profile management"

    Sub ProfileSwitch(profileFilePath As String)
        Try
            Dim theProfile As String = ""

            ' Lookup order is the path as given, then that name in the Profiles folder, then the
            ' same with ".cfg" added. The first match wins. With no match the method exits without
            ' logging.
            If File.Exists(profileFilePath) Then
                theProfile = profileFilePath
            ElseIf File.Exists(ProgPath & "Profiles\" & profileFilePath) Then
                theProfile = ProgPath & "Profiles\" & profileFilePath
            ElseIf File.Exists(ProgPath & "Profiles\" & profileFilePath & ".cfg") Then
                theProfile = ProgPath & "Profiles\" & profileFilePath & ".cfg"
            Else
                Exit Sub
            End If

            logAction("Switching profile to '" & theProfile & "'.")
            My.Settings.Profile = theProfile
            My.Settings.Save()
            ' Settings are saved and the config loaded before timers and lists are rebuilt. The
            ' Catch swallows any later failure, leaving the new profile active with only some
            ' parts set up.
            CustomConfig.Config.Initialize(theProfile)

            'set up new switching profile elements
            AutoRestartButtonLoad()
            LoadAndSetupAutoUpdateTimer()
            LoadAndSetupRestartTimer()
            LoadTelnetCommandList()
            LoadTelnetBroadcastNextTime()
            Me.Text = "Game Server Manager v" & ProgVersion & " by Solmedex" & " - " & Path.GetFileNameWithoutExtension(My.Settings.Profile)

        Catch ex As Exception
            'quit silent
        End Try
    End Sub

#End Region 'Profile management

#Region "Telnet"

    Public Sub LoadTelnetBroadcastNextTime()

        Try

            Dim dteNow As DateTime
            ' This drops milliseconds, so the next broadcast falls on a whole second. At
            ' 10:04:07.850 with 10 minutes, it becomes 10:14:07. A non-numeric
            ' TelnetBroadcastEveryMins throws inside the Try and leaves both fields unchanged.
            dteNow = New DateTime(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)

            intTelnetBroadcastEvery = CInt(CustomConfig.Config.GetOption("TelnetBroadcastEveryMins", "10"))
            dteNexTelnetBroadcast = DateAdd(DateInterval.Minute, intTelnetBroadcastEvery, dteNow)

        Catch ex As Exception
            'quit silent
        End Try

    End Sub

    Public Sub LoadTelnetCommandList()
        Try
            Dim strCommandList As String = CustomConfig.Config.GetOption("TelnetBroadcastCommands", "")
            If strTelnetCommands IsNot Nothing Then strTelnetCommands.Clear()
            ' Splitting on CRLF has edge cases. An empty option gives one empty command, and a
            ' trailing newline adds an empty last entry. Lines separated by a lone LF stay as one
            ' command. intCurrentCommand is not reset here.
            strTelnetCommands = Split(strCommandList, vbCrLf).ToList
        Catch ex As Exception
            'quit silent
        End Try
    End Sub

    Private Sub SendNextTelnetCommand()

        'this method is for the command list timer. If a command list exists then send each command one at a time in the list, every period specified
        Try


            ' The index wraps to 0 on reaching Count, or past it when a shorter list was loaded.
            If intCurrentCommand >= strTelnetCommands.Count Then intCurrentCommand = 0

            TelnetSend(strTelnetCommands(intCurrentCommand))

            intCurrentCommand += 1
        Catch ex As Exception
            ' The index is not advanced on failure, so the same command is tried again next time.
            txtTelnetReceive.AppendText("> Error sending command: " & strTelnetCommands(intCurrentCommand))
        End Try

    End Sub


#End Region 'Telnet

#Region "Event handlers"

    Private Sub butTelnetStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTelnetStart.Click
        TelnetStart(True, False)
    End Sub

    Private Sub butTelnetStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTelnetStop.Click
        TelnetStop()
    End Sub

    Private Sub butClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClear.Click
        txtTelnetReceive.Clear()
    End Sub

#End Region 'Event handlers

End Class
