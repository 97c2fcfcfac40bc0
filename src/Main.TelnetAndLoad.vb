Imports System.ComponentModel
Imports System.Text
Imports System.Windows.Forms.DataVisualization.Charting
Imports _Game_Server_Manager.ProgramSpecificFunctions
Imports System.Net.Sockets
Imports System.Net

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'ConfigFile Window Settings

    'Boolean True Only After Form Loaded To Prevent Disk Wear From Event Actions During Loading

    'Checking for IP address changes

    'Automatically update the game server

    'Automatically restart the game server

    'Detecting a change in IP address

    'Charts for status

    'Telnet console

    'RCON client for use with Telnet protocol

    Public Sub TelnetSend(msg As String)

        ' When the TelnetSendCommandOverride option is on, the text is sent as keystrokes to the
        ' server program and the method returns at once, so neither Telnet nor RCON is touched.
        ' Any error reading the option or sending keys is swallowed, and the code falls through to
        ' the normal protocol path below.
        Try
            'Retrieve response from application if TelnetSendCommandOverride is set correctly
            If CustomConfig.Config.GetOption("TelnetSendCommandOverride", False) = True Then
                SendKeyCommand(msg)
                logAction("Keys sent to program: '" & msg & "'.")
                Exit Sub
            End If
        Catch ex As Exception
        End Try
        Try

            'If telnet mode
            If CustomConfig.Config.GetOption("TelnetProtocol", 0) = 1 Then
                ' In RCON mode an idle worker means no session is being watched. TelnetStart is
                ' forced to connect and start the worker, then the command is sent once. If the
                ' worker is already running, the command is sent straight away, and only a failure
                ' triggers a reconnect and one retry.
                If Not bgwTelnet.IsBusy Then
                    Try
                        'Start Telnet/RCON resource
                        TelnetStart(True, False)
                        ' Send command to server to handle
                        Dim strReply As String = RconClient.SendCommand(msg, False)
                        ' Replies use bare LF line breaks, which are turned into the platform
                        ' newline so the multi-line text box shows them as separate lines.
                        txtTelnetReceive.AppendText(vbNewLine & Replace(strReply, vbLf, vbNewLine))
                        UpdateEmpyrionTelnetParser(strReply)
                        logAction("RCON command sent: '" & msg & "'.")
                    Catch ex As Exception
                        txtTelnetReceive.AppendText(vbNewLine & "> Error sending: RCON connection not established.")
                        logAction("RCON command failed: '" & msg & "'. RCON connection not established.")
                    End Try
                Else
                    Try
                        ' Send command to server to handle
                        Dim strReply As String = RconClient.SendCommand(msg, False)
                        txtTelnetReceive.AppendText(vbNewLine & Replace(strReply, vbLf, vbNewLine))
                        UpdateEmpyrionTelnetParser(strReply)
                        logAction("RCON command sent: '" & msg & "'.")
                    Catch ex As Exception
                        ' The retry path repeats the connect sequence from TelnetStart inline. It
                        ' starts the monitoring worker only if the worker has stopped in the
                        ' meantime, so a second RunWorkerAsync cannot be raised on a busy worker.
                        ShowTelnetConnecting()
                        'Get IP and Port
                        Dim strSplitIP() As String
                        strSplitIP = Split(Trim(CustomConfig.Config.GetOption("QueryIP", "")), ":")
                        'Connect
                        RconClient.SetPassword(CustomConfig.Config.GetOption("TelnetPassword", ""))
                        RconClient.SetServer(System.Net.IPAddress.Parse(strSplitIP(0)), CustomConfig.Config.GetOption("TelnetPort", ""))
                        If RconClient.Auth() Then
                            ShowTelnetConnected()
                            If Not bgwTelnet.IsBusy Then
                                bgwTelnet.RunWorkerAsync()
                            End If
                        Else
                            ShowTelnetDisconnected()
                        End If
                        ' Send command to server to handle
                        If RconClient.IsConnected Then
                            Dim strReply As String = RconClient.SendCommand(msg, False)
                            txtTelnetReceive.AppendText(vbNewLine & Replace(strReply, vbLf, vbNewLine))
                            UpdateEmpyrionTelnetParser(strReply)
                            logAction("RCON command sent: '" & msg & "'.")
                        Else
                            txtTelnetReceive.AppendText(vbNewLine & "> Error sending: RCON connection not established.")
                            logAction("RCON command failed: '" & msg & "'. RCON connection not established.")
                        End If
                    End Try
                End If
            Else

                ' In Telnet mode the worker owns the read loop and sets netstream. While the
                ' worker is not busy there is no stream to write to, so the command is reported as
                ' failed instead of being written.
                If Not bgwTelnet.IsBusy Then
                    txtTelnetReceive.AppendText(vbNewLine & "> Error sending: Telnet connection not established.")
                    logAction("Telnet command failed: '" & msg & "'. Telnet connection not established.")
                Else
                    ' Each command is terminated with CR LF so the remote side treats it as a
                    ' completed line. The echoed reply is not appended here, because it arrives
                    ' through the worker's read loop.
                    Dim Data As [Byte]() = encoding.GetBytes(msg & vbNewLine)
                    netstream.Write(Data, 0, Data.Length)
                    logAction("Telnet command sent: '" & msg & "'.")
                End If

            End If

        Catch ex As Exception
            txtTelnetReceive.AppendText(vbNewLine & "> Error sending: " & ex.Message)
            logAction("Telnet/RCON command failed: '" & msg & "'. " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the two-byte Telnet IAC WONT sequence straight to the current stream. It relies on
    ''' netstream already having been set by the worker.
    ''' </summary>
    Public Sub TelnetSendWont()

        Dim Data As [Byte]() = New [Byte]() {&HFF, &HFC}
        netstream.Write(Data, 0, Data.Length)

    End Sub

    ''' <summary>
    ''' bolForceStart connects even when TelnetAutoConnect is off. bolCrossThreadCompatible only
    ''' suppresses the error text in the receive box; the status label is still updated on failure.
    ''' Nothing happens while the worker is busy, which stops a second connection from being opened
    ''' over a live one.
    ''' </summary>
    Public Sub TelnetStart(Optional bolForceStart As Boolean = False, Optional bolCrossThreadCompatible As Boolean = False)

        'Connect to telnet
        If CustomConfig.Config.GetOption("TelnetAutoConnect", "") Or bolForceStart Then
            If Not bgwTelnet.IsBusy Then
                Try
                    'If telnet mode
                    If CustomConfig.Config.GetOption("TelnetProtocol", 0) = 1 Then

                        ShowTelnetConnecting()
                        ' The stop flag must be cleared before the worker starts, otherwise a flag
                        ' left by an earlier TelnetStop would end the new loop at once.
                        TelnetStopCheck = False
                        'Get IP and Port
                        Dim strSplitIP() As String
                        strSplitIP = Split(Trim(CustomConfig.Config.GetOption("QueryIP", "")), ":")
                        'Connect
                        RconClient.SetPassword(CustomConfig.Config.GetOption("TelnetPassword", ""))
                        RconClient.SetServer(System.Net.IPAddress.Parse(strSplitIP(0)), CustomConfig.Config.GetOption("TelnetPort", ""))

                        If RconClient.Auth() Then
                            ShowTelnetConnected()
                            'Start the async work
                            bgwTelnet.RunWorkerAsync()
                        Else
                            ShowTelnetDisconnected()
                        End If

                    Else
                        ShowTelnetConnecting()
                        TelnetStopCheck = False
                        ' A fresh TcpClient is created for every connection, because
                        ' RunWorkerCompleted closes the previous one and a closed client cannot be
                        ' reconnected.
                        TelnetClient = New TcpClient
                        'Get IP
                        Dim strSplitIP() As String
                        strSplitIP = Split(Trim(CustomConfig.Config.GetOption("QueryIP", "")), ":")
                        'Connect
                        TelnetClient.Connect(strSplitIP(0), CustomConfig.Config.GetOption("TelnetPort", ""))
                        ' Connected is shown as soon as the TCP connect succeeds. Any login prompt
                        ' is answered later by the worker, not here.
                        ShowTelnetConnected()
                        'Start the async work
                        bgwTelnet.RunWorkerAsync()
                    End If
                Catch ex As Exception
                    If Not bolCrossThreadCompatible Then txtTelnetReceive.AppendText(vbNewLine & "> Unable to connect: " & ex.Message)
                    ShowTelnetDisconnected()
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' The button and the Enter key both send through TelnetSend. Only the Enter path adds the text
    ''' to the autocomplete history.
    ''' </summary>
    Private Sub cmdTelnetSend_Click(sender As Object, e As EventArgs) Handles cmdTelnetSend.Click

        TelnetSend(txtTelnetSend.Text)

        txtTelnetSend.Text = ""

    End Sub

    Public Sub TelnetStop()
        ' The flag is set first so that either worker loop exits on its next check. In RCON mode
        ' that check comes within the two-second poll; in Telnet mode closing the stream makes the
        ' blocking Read throw, which ends the loop.
        TelnetStopCheck = True
        Try
            'If mode is RCON
            If CustomConfig.Config.GetOption("TelnetProtocol", 0) = 1 Then
                If RconClient.IsConnected Then
                    RconClient.Disconnect()
                Else
                    txtTelnetReceive.AppendText(vbNewLine & "> Error disconnecting: RCON connection never established.")
                End If
            Else
                ' Telnet mode
                If netstream Is Nothing Then
                    txtTelnetReceive.AppendText(vbNewLine & "> Error disconnecting: Telnet connection never established.")
                Else
                    netstream.Close()
                End If
            End If
        Catch ex As Exception
            txtTelnetReceive.AppendText(vbNewLine & "> Error disconnecting: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread from ProgressChanged for every received chunk. Each of the five
    ''' configured trigger texts is tested on its own, so one chunk containing several triggers
    ''' fires each matching action in turn. An error is reported back through the worker's progress
    ''' channel.
    ''' </summary>
    Private Sub TelnetCommands(ByVal theTelnetString As String)

        Try
            Dim strTelnetCommand As String = ""

            If CustomConfig.Config.GetOption("TelnetCommands", "") Then

                'Restart server
                strTelnetCommand = CustomConfig.Config.GetOption("TelnetCMDRestart", "")
                ' An empty trigger must be skipped, because InStr with an empty search string
                ' returns 1. Without this check the action would fire on every chunk received.
                If strTelnetCommand <> "" Then

                    If InStr(theTelnetString, strTelnetCommand) <> 0 Then
                        'Restart
                        RestartServer(False)
                    End If

                End If

                'Run maintenance
                strTelnetCommand = CustomConfig.Config.GetOption("TelnetCMDMaintenance", "")
                If strTelnetCommand <> "" Then

                    If InStr(theTelnetString, strTelnetCommand) <> 0 Then
                        'Run maintenance
                        DoMaintenanceNow(False)
                    End If

                End If

                'Run backup
                strTelnetCommand = CustomConfig.Config.GetOption("TelnetCMDBackup", "")
                If strTelnetCommand <> "" Then

                    If InStr(theTelnetString, strTelnetCommand) <> 0 Then
                        'Run backup
                        PerformBackupNow(False)
                    End If

                End If

                'Run command line 1
                strTelnetCommand = CustomConfig.Config.GetOption("TelnetCMDCL1", "")
                If strTelnetCommand <> "" Then

                    If InStr(theTelnetString, strTelnetCommand) <> 0 Then
                        'Run command line 1
                        RestartWithParm1(False)
                    End If

                End If

                'Run command line 2
                strTelnetCommand = CustomConfig.Config.GetOption("TelnetCMDCL2", "")
                If strTelnetCommand <> "" Then

                    If InStr(theTelnetString, strTelnetCommand) <> 0 Then
                        'Run command line 2
                        RestartWithParm2(False)
                    End If

                End If

            End If

        Catch ex As Exception
            bgwTelnet.ReportProgress(0, "> Error performing Telnet command: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' In RCON mode this loop only watches the session, polling every two seconds until a stop is
    ''' requested or the client drops; replies are handled by TelnetSend itself. In Telnet mode it
    ''' reads the socket, cleans the bytes and reports each chunk as progress so the UI thread can
    ''' display it.
    ''' </summary>
    Private Sub bgwTelnet_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwTelnet.DoWork

        'If mode is RCON
        If CustomConfig.Config.GetOption("TelnetProtocol", 0) = 1 Then
            'Loop until shutdown
            While Not RconClient Is Nothing
                If TelnetStopCheck = True Or Not RconClient.IsConnected Then
                    Exit While
                End If
                System.Threading.Thread.Sleep(2000)
            End While
        Else
            'Keep reference here in case value changes
            netstream = TelnetClient.GetStream()
            ' A VB array declared with upper bound 1024 holds 1025 bytes, so one Read returns at
            ' most 1025 bytes.
            Dim data As Byte() = New [Byte](1024) {}
            Dim bytesRead As Int32
            Dim bolTelnetIAC As Boolean = False
            Dim streamDataString As String = ""

            ' Collect the response.
            While TelnetStopCheck = False
                If TelnetStopCheck = True Then
                    'Clean exit
                    Exit While
                End If
                'Reset the string
                streamDataString = ""
                Try
                    ' Read blocks until data arrives. An exception here, such as the one raised
                    ' when TelnetStop closes the stream, ends the loop quietly.
                    bytesRead = netstream.Read(data, 0, data.Length)
                Catch ex As Exception
                    Exit While
                End Try
                ' A read of zero bytes means the remote side closed the connection.
                If bytesRead = 0 Then
                    bgwTelnet.ReportProgress(0, vbNewLine & "> No data returned.")
                    Exit While
                End If
                'Strip data not in use
                For index As Integer = 0 To bytesRead - 1
                    bolTelnetIAC = False
                    ' Bytes above 240 and the byte 3 are overwritten with zero rather than
                    ' removed, so the indexes stay valid. The zeros are then stripped as null
                    ' characters after decoding.
                    If data(index) > 0 Then
                        'Remove IAC codes
                        If data(index) > 240 Then
                            bolTelnetIAC = True
                        End If
                    End If
                    If data(index) = &H3 Then
                        'Remove break characters
                        bolTelnetIAC = True
                    End If
                    If bolTelnetIAC Then data(index) = 0
                Next
                'Convert to string for processing
                streamDataString = encoding.GetString(data, 0, bytesRead)

                streamDataString = streamDataString.Replace(vbNullChar, "")
                ' CR is removed before LF is expanded. If the order were reversed, the CRs
                ' inserted by the expansion would be stripped again and only bare LFs would
                ' remain. For example, "a" CR LF "b" becomes "a" CR LF "b" in the box with exactly
                ' one break.
                streamDataString = streamDataString.Replace(vbCr, "")
                streamDataString = streamDataString.Replace(vbLf, vbNewLine)
                streamDataString = streamDataString.Replace(vbFormFeed, "")

                'Look for prompt at the end of a new string
                If streamDataString.Trim.Length > 0 Then
                    ' The prompt is taken only once, as the last non-space character of the first
                    ' non-empty chunk. For example, "Welcome" followed by a newline and "> " gives
                    ' ">".
                    If prompt = "" Then
                        prompt = streamDataString.Trim.Substring(streamDataString.Trim.Length - 1)
                    End If
                End If

                bgwTelnet.ReportProgress(0, streamDataString)

                ' Locals declared without an initializer inside a VB loop keep their values across
                ' iterations. Each login prompt is therefore answered at most once per worker run,
                ' but the flags start false again whenever the worker is restarted.
                Dim blnUsernameSent As Boolean
                Dim blnPasswordSent As Boolean
                ' The whole buffer is decoded here rather than just bytesRead bytes. The match is
                ' case-insensitive, so "Login:" and "PASSWORD:" also trigger the reply.
                If InStr(encoding.GetString(data), "login:", CompareMethod.Text) And blnUsernameSent = False Then
                    TelnetSend(CustomConfig.Config.GetOption("TelnetUsername", ""))
                    blnUsernameSent = True
                ElseIf InStr(encoding.GetString(data), "password:", CompareMethod.Text) And blnPasswordSent = False Then
                    TelnetSend(CustomConfig.Config.GetOption("TelnetPassword", ""))
                    blnPasswordSent = True
                End If

            End While
        End If

    End Sub

    Private Sub bgwTelnet_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwTelnet.ProgressChanged

        'Auto clear the text box
        If txtTelnetReceive.Text.Length >= CustomConfig.Config.GetOption("TelnetClear", 50000) Then
            txtTelnetReceive.Clear()
        End If

        txtTelnetReceive.AppendText(e.UserState.ToString)
        UpdateEmpyrionTelnetParser(e.UserState.ToString)

        ' Triggers are checked after display, so the text that caused an action is already visible
        ' when that action runs.
        TelnetCommands(e.UserState.ToString)

    End Sub

    Private Sub bgwTelnet_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwTelnet.RunWorkerCompleted

        ' In RCON mode TelnetClient may never have been created, so Close can fail. On Error
        ' Resume Next lets the disconnected message and the status update still run.
        On Error Resume Next

        TelnetClient.Close()
        txtTelnetReceive.AppendText(vbNewLine & "> Disconnected.")

        ShowTelnetDisconnected()

    End Sub

    ''' <summary>
    ''' Hands console output, line by line, to the Empyrion Server Information window while it is open.
    ''' </summary>
    Private Sub UpdateEmpyrionTelnetParser(ByVal strText As String)
        ' Returns at once unless the parser window is open. Otherwise CRs are removed and the text
        ' is split on LF, so "a" CR LF "b" is passed on as the lines "a" and "b".
        If Not Application.OpenForms.OfType(Of EmpyrionTelnetParser).Any Then Exit Sub
        For Each strLine As String In Split(Replace(strText, vbCr, ""), vbLf)
            EmpyrionTelnetParser.UpdateServerInformation(strLine)
        Next
    End Sub

    Private Sub ShowTelnetDisconnected()
        'Show disconnected state
        lblTelnetStatus.Text = "Disconnected"
        lblTelnetStatus.ForeColor = Drawing.Color.DarkRed
        ' Refresh repaints the label right away. These status calls come just before blocking
        ' calls such as Auth and Connect, during which the UI thread cannot paint.
        lblTelnetStatus.Refresh()
        logAction("Telnet/RCON disconnected.")
    End Sub

    Private Sub ShowTelnetConnected()
        'Show connected state
        lblTelnetStatus.Text = "Connected"
        lblTelnetStatus.ForeColor = Drawing.Color.DarkGreen
        lblTelnetStatus.Refresh()
        logAction("Telnet/RCON connected.")
    End Sub

    Private Sub ShowTelnetConnecting()
        'Show connecting state
        lblTelnetStatus.Text = "Connecting..."
        lblTelnetStatus.ForeColor = Drawing.Color.Black
        lblTelnetStatus.Refresh()
    End Sub

    Private Sub txtTelnetSend_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTelnetSend.KeyUp

        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key stops the Enter from being handled as normal input. The text is
            ' added to the same collection that Main_Load assigns as the autocomplete source, so
            ' it is offered again later.
            e.SuppressKeyPress = True
            'Run command
            TelnetAutoComplete.Add(txtTelnetSend.Text)
            TelnetSend(txtTelnetSend.Text)
            txtTelnetSend.Text = ""
        End If

    End Sub

    Public Sub LoadAndSetupRestartTimer()

        Try
            ' Rebuilding now from its parts drops the milliseconds, so the scheduled time falls on
            ' a whole second.
            Dim dteTempNow As New DateTime(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
            'Load auto restart time span for real time restart
            intRestartEvery = CustomConfig.Config.GetOption("RestartEveryHours", 12)

            ' For example, with the default 12 hours, calling this at 08:15:30.7 gives a next
            ' restart at 20:15:30. Any failure leaves the previous schedule unchanged.
            dteNextRestart = DateAdd(DateInterval.Hour, intRestartEvery, dteTempNow)

        Catch ex As Exception

        End Try

    End Sub

    Public Sub LoadAndSetupAutoUpdateTimer()

        Try
            Dim dteTempNow As New DateTime(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
            'Load auto update time span for real time update
            intAutoUpdateNextCheck = CustomConfig.Config.GetOption("AutoUpdateInterval", 30)

            ' With the default 30 minutes, a call at 10:00:05 schedules the next update check for
            ' 10:30:05. Errors are swallowed, so the old time is kept.
            dteAutoUpdate = DateAdd(DateInterval.Minute, intAutoUpdateNextCheck, dteTempNow)

        Catch ex As Exception

        End Try

    End Sub

    Public Sub ClearChartData()
        Try
            ' All three chart histories are cleared together, and success is reported only if none
            ' of the Clear calls threw.
            chartData.Clear()
            chartDataPerformance.Clear()
            chartDataNIC.Clear()
            MsgBox("Graph history cleared successfully.", vbInformation)
        Catch ex As Exception
            MsgBox("Error clearing graph data: " & ex.ToString, vbCritical)
        End Try
    End Sub

    Private Sub butSettings_Click(sender As Object, e As EventArgs) Handles butSettings.Click
        Settings.ShowDialog()
    End Sub

    Private Sub Main_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The configuration is stored on every close. Errors are ignored so that a failed save
        ' never blocks the form from closing.
        On Error Resume Next
        CustomConfig.Config.Store()
        logAction("GSM closing.")
    End Sub

    Private Sub Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' With On Error Resume Next, a failing step is skipped and loading goes on with the next
        ' one. The order matters: settings are upgraded and the command line is parsed before the
        ' profile is opened, and the title, window layout and timers depend on that loaded
        ' profile.
        On Error Resume Next

        'Setup version name
        Me.Text = "Game Server Manager v" & ProgVersion(False) & " by Solmedex"
        SetStatusBarText("Initialising...")
        logAction("GSM v" & ProgVersion(False) & " initialising.")
        'Upgrade the my settings object as required
        progSettingsUpgrade()

        'Figure out what to do based on command line args
        ParseCommandLine()

        'Load the profile on launch 
        OpenSettings()

        'Set form name after loading settings
        Me.Text = Me.Text & " - " & System.IO.Path.GetFileNameWithoutExtension(My.Settings.Profile)
        lblServername.Text = "Profile Loaded: " & System.IO.Path.GetFileNameWithoutExtension(My.Settings.Profile)

        _FormWindowSettings.LoadSettings(True)

        'Load main page layout
        LoadSplitterDistance()

        'Set up chart
        SetupChartData()
        SetupPerformanceChartData()
        SetupNICChartData()

        'load ip address (via separate thread as slow to load
        lblIPAddress.Text = "Retrieving..."
        ' The IP lookup runs on a worker thread so that a slow external lookup does not hold up
        ' the form while it opens.
        bgwIPAddress.RunWorkerAsync()

        'If this is the first time running, ask where the game is located
        If CustomConfig.Config.GetOption("ProgramLocation", "") = "" Then
            'Show the browse dialog
            dlgBrowse.Title = "Select the location of the server executable"
            dlgBrowse.Filter = "Executable File *.exe|*.exe|Batch File *.bat|*.bat|All Files *.*|*.*"

            'Error if file does not exist or run again
            If dlgBrowse.ShowDialog = Windows.Forms.DialogResult.OK Then
                CustomConfig.Config.SetOption("ProgramLocation", dlgBrowse.FileName)
                CustomConfig.Config.Store()
            End If

        End If

        'Setup auto restart button
        AutoRestartButtonLoad()

        'Setup auto update 
        LoadAndSetupAutoUpdateTimer()

        'Setup auto restart timer
        LoadAndSetupRestartTimer()

        LoadTelnetCommandList()

        LoadTelnetBroadcastNextTime()

        'Setup telnet auto complete
        txtTelnetSend.AutoCompleteCustomSource = TelnetAutoComplete
        txtTelnetSend.AutoCompleteSource = AutoCompleteSource.CustomSource

        'Run the server if not running - before form load set
        StartIfNotRunning()

        ' The loaded flag and the refresh timer are set last, so periodic work and load-sensitive
        ' handlers only run once every earlier step has finished.
        bolFormIsLoaded = True

        'Start the main refresh tiemr after loading completed
        timRefresh.Enabled = True

    End Sub

    Private Sub StartIfNotRunning()
        Try
            'If auto start set to true start the application if not running
            If CustomConfig.Config.GetOption("StartServerOnRun", False) Then

                Dim strTempPath As String = ""

                'Use crash handler program if enabled
                If CustomConfig.Config.GetOption("CheckEXEEnabled", False) Then
                    strTempPath = CustomConfig.Config.GetOption("CheckEXE", "")
                Else
                    strTempPath = CustomConfig.Config.GetOption("ProgramLocation", "")
                End If

                'Check if program running
                If Not IsProcessRunning(strTempPath) Then

                    'Start the application
                    If StartServerProgram(False) Then
                        'Remember that status is loading
                        UpTime = ""
                        lblStatus.Text = "Starting server..."
                        lblStatus.ForeColor = Drawing.Color.DarkRed
                    Else
                        'error starting server
                        UpTime = ""
                        lblStatus.Text = "Offline"
                        lblUpTime.Text = "-"
                        lblStatus.ForeColor = Drawing.Color.DarkRed
                    End If

                End If

            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Main_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged
        ' The window position and size are handed to the window settings helper on every move or
        ' resize.
        _FormWindowSettings.SaveSettings(True)
    End Sub

    Private Sub Main_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        _FormWindowSettings.SaveSettings(True)
    End Sub

    Private Sub bgwIPAddress_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwIPAddress.DoWork
        On Error Resume Next

        'Setup default
        strIPAddressInternal = "Retrieving..."
        strIPAddressExternal = "Retrieving..."

        'get internal data
        strIPAddressInternal = GetIP4Address()
        bgwIPAddress.ReportProgress(0)

        'Get external data
        strIPAddressExternal = GetExternalIp()

    End Sub

    Private Sub bgwIPAddress_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwIPAddress.ProgressChanged
        lblIPAddress.Text = "LAN: " & strIPAddressInternal & ", WAN: " & strIPAddressExternal
    End Sub

    Private Sub bgwIPAddress_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwIPAddress.RunWorkerCompleted
        lblIPAddress.Text = "LAN: " & strIPAddressInternal & ", WAN: " & strIPAddressExternal

        ' Each address is compared with the value from the previous lookup, so repeated lookups
        ' are only logged when an address has actually changed.
        If strWANIPPrevious <> strIPAddressExternal Then logAction("WAN IP address: " & strIPAddressExternal)
        If strLANIPPrevious <> strIPAddressInternal Then logAction("LAN IP address: " & strIPAddressInternal)

        strWANIPPrevious = strIPAddressExternal
        strLANIPPrevious = strIPAddressInternal

    End Sub

End Class
