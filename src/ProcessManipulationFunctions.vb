Imports _Game_Server_Manager.CustomConfig

Module ProcessManipulationFunctions
    ''' <summary>
    ''' Returns a the process Id for the specified filename/path.
    ''' </summary>
    ''' <param name="strFileName">A string of the server filename/path.</param>
    ''' <returns>Returns an integer PID corresponding to the first process found with the complete file path 'strFileName'.</returns>
    Public Function GetProcessIDFromFilename(strFileName As String) As Integer
        ' Returns -1 when no running process has this path; only the first match is returned.
        Dim p As Process, lngID As Integer
        lngID = -1
        For Each p In Process.GetProcesses
            Try
                ' Reading MainModule throws for processes this program can't inspect, so those are
                ' skipped rather than ending the search. The path match ignores case.
                If LCase(p.MainModule.FileName.ToString) = LCase(strFileName) Then
                    lngID = p.Id
                    Exit For
                End If
            Catch ex As Exception
            End Try
        Next
        Return lngID
    End Function

    ''' <summary>
    ''' In SendKeys "+" means Shift, so these characters are sent as their keypad key names. None of
    ''' the replacement names contain these characters, so the order of replacements doesn't matter.
    ''' </summary>
    Function CleanupSendKeysCommands(strCmd) As String
        Dim strTmp As String
        strTmp = strCmd

        strTmp = Replace(strTmp, "/", "{DIVIDE}")
        strTmp = Replace(strTmp, "*", "{MULTIPLY}")
        strTmp = Replace(strTmp, "-", "{SUBTRACT}")
        strTmp = Replace(strTmp, "+", "{ADD}")

        Return strTmp
    End Function


    ''' <summary>
    ''' Makes the command window active and then sends the keystrokes given in 'strKeys'.
    ''' </summary>
    ''' <param name="strKeys">A string containing the commands to be sent.</param>
    Public Sub SendKeyCommand(strKeys As String)
        Try

            ' ShutdownSendKeysExe picks the process that gets the keystrokes: CheckEXE when set,
            ' otherwise the server program itself.
            If CBool(Config.GetOption("ShutdownSendKeysExe", CStr(False))) = True Then
                SendShutDownKeysToProcess(strKeys, Config.GetOption("CheckEXE", ""))
            Else
                SendShutDownKeysToProcess(strKeys, Config.GetOption("ProgramLocation", ""))
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Makes the process specified window active and then sends the keystrokes given in 'strKeys'.
    ''' </summary>
    ''' <param name="strKeys">A string containing the commands to be sent.</param>
    ''' <param name="strFilename">A string containing the executable name/process to send the keystrokes to.</param>
    Public Sub SendShutDownKeysToProcess(strKeys As String, strFilename As String)
        Try
            Dim lngPID As Integer
            Dim arrCmds() As String
            Dim i As Integer

            'Get the process based on either the check exe or program location specified in the config.
            'The set filename specified in 'strFilename' typically came from here anyway so the check is redundant.

            lngPID = GetProcessIDFromFilename(strFilename)

            ' No matching process means there is no window to type into, so nothing is sent.
            If lngPID = -1 Then Exit Sub

            ' SendKeys types into whichever window has focus, so the server window must be
            ' activated before any keys go out.
            Call AppActivate(lngPID)

            ' Each CRLF-separated line becomes one command followed by Enter. An empty string
            ' still yields one element, which sends a lone Enter.
            arrCmds = Split(strKeys, vbCrLf)

            For i = 0 To UBound(arrCmds)
                ' Wait is True, so each line is processed before the next one is sent.
                My.Computer.Keyboard.SendKeys(arrCmds(i) & "{Enter}", True)
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Checks to see if the server process is running. If SQL checking is enabled it validates that the server is responding via query. Also
    ''' starts/restarts the server if it is not running.
    ''' </summary>
    Public Sub CheckServer()
        Try
            Dim strEXEPath As String = ""

            ' CheckEXEEnabled allows watching a different executable than the one that gets
            ' launched.
            If CBool(Config.GetOption("CheckEXEEnabled", CStr(False))) = True Then
                strEXEPath = Config.GetOption("CheckEXE", "")
            Else
                strEXEPath = Config.GetOption("ProgramLocation", "")
            End If

            ' A restart delay or a run-before-start program in progress owns the server state, so
            ' this check leaves the form untouched.
            If Main.bolDelayBeforeRestartInProgress = True Or Main.bgwRunBeforeStartCheck.IsBusy = True Then
                Exit Sub
            End If

            'If 'DetectViaQuery' is selected then update server up/down status on form based on 'bolServerIsUp'
            If CBool(Config.GetOption("DetectViaQuery", "")) = False Then
                If Not IsProcessRunning(strEXEPath) Then
                    UpTime = ""
                    Main.lblUpTime.Text = "-"
                    Main.lblStatus.Text = "Offline"
                    Main.lblStatus.ForeColor = Drawing.Color.DarkRed

                    'Only attempt to restart if 'Restart if not running' is selected, the cooldown time before restarts after a manual stop
                    ' has finished, and a maintenance stop/restart isn't happening.
                    If CBool(Config.GetOption("RestartIfNotRunning", "False")) = True And Main.bolDelayBeforeRestartInProgress = False And Not Main.bgwPerformMaintenance.IsBusy And Not Main.bgwRunBeforeStartCheck.IsBusy Then
                        'Forcibly restart server if it's not running since the process manager detected it as offline.
                        KillProcessWithFileName(strEXEPath)

                        If StartServerProgram() = True Then
                            UpTime = "" 'A new time value will be retrieved in CheckServer() so force it to blank here.
                            Main.lblStatus.Text = "Restarting..." 'Displayed momentarily until CheckServer() runs and updates the form.
                            Main.lblStatus.ForeColor = Drawing.Color.DarkRed
                        Else
                            UpTime = ""
                            Main.lblStatus.Text = "Offline"
                            Main.lblUpTime.Text = "-"
                            Main.lblStatus.ForeColor = Drawing.Color.DarkRed
                        End If
                    End If
                Else
                    'Check if server uptime hasn't been set. If not set it to the current time.
                    If UpTime = "" Then UpTime = Now()

                    'Determine uptime of server
                    GetUpTime()

                    Main.lblStatus.Text = "Online"
                    Main.lblStatus.ForeColor = Drawing.Color.DarkGreen

                    If CBool(Config.GetOption("SetWindowPosSize", "")) = True Then
                        ProcessSetWindowPosAndSize(strEXEPath,
                                CInt(Config.GetOption("SetWindowLeft", "")),
                                CInt(Config.GetOption("SetWindowTop", "")),
                                CInt(Config.GetOption("SetWindowWidth", "")),
                                CInt(Config.GetOption("SetWindowHeight", "")),
                                CBool(Config.GetOption("SetWindowMatchTitle", "")),
                                Config.GetOption("SetWindowTitle", ""))
                    End If
                End If
            Else
                'Display server is offline if 'DetectViaQuery' is selected but the server isn't responding to query.
                If Main.bolServerIsUp = False Then
                    UpTime = ""
                    Main.lblUpTime.Text = "-"
                    Main.lblStatus.Text = "Offline"
                    Main.lblStatus.ForeColor = Drawing.Color.DarkRed

                    'Only attempt to restart if 'Restart if not running' is selected and the cooldown time before restarts after a manual stop
                    ' has finished, and a maintenance stop/restart isn't happening.
                    If CBool(Config.GetOption("RestartIfNotRunning", "False")) = True And Main.bolDelayBeforeRestartInProgress = False And Not Main.bgwPerformMaintenance.IsBusy And Not Main.bgwRunBeforeStartCheck.IsBusy Then
                        'Forcibly restart server if it's not running since the process manager detected it as offline.
                        KillProcessWithFileName(strEXEPath)

                        If StartServerProgram() = True Then
                            UpTime = "" 'A new time value will be retrieved in CheckServer() so force it to blank here.
                            Main.lblStatus.Text = "Restarting..." 'Displayed momentarily until CheckServer() runs and updates the form.
                            Main.lblStatus.ForeColor = Drawing.Color.DarkRed
                        Else
                            UpTime = ""
                            Main.lblStatus.Text = "Offline"
                            Main.lblUpTime.Text = "-"
                            Main.lblStatus.ForeColor = Drawing.Color.DarkRed
                        End If
                    End If
                Else
                    'Check if server uptime hasn't been set. If not set it to the current time.
                    If UpTime = "" Then UpTime = Now()

                    'Determine uptime of server
                    GetUpTime()

                    Main.lblStatus.Text = "Online"
                    Main.lblStatus.ForeColor = Drawing.Color.DarkGreen

                    If CBool(Config.GetOption("SetWindowPosSize", "")) = True Then
                        ProcessSetWindowPosAndSize(strEXEPath,
                                CInt(Config.GetOption("SetWindowLeft", "")),
                                CInt(Config.GetOption("SetWindowTop", "")),
                                CInt(Config.GetOption("SetWindowWidth", "")),
                                CInt(Config.GetOption("SetWindowHeight", "")),
                                CBool(Config.GetOption("SetWindowMatchTitle", "")),
                                Config.GetOption("SetWindowTitle", ""))
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any conversion or lookup error, such as a config value that CBool or CInt can't
            ' parse, shows the server as Offline without trying a restart.
            UpTime = ""
            Main.lblUpTime.Text = "-"
            Main.lblStatus.Text = "Offline"
            Main.lblStatus.ForeColor = Drawing.Color.DarkRed
        End Try
    End Sub

    ''' <summary>
    ''' Checks if the server program is running at a particular file location.
    ''' </summary>
    ''' <param name="strFileName">A string of the file location of the server program/executable.</param>
    ''' <returns>Returns true if the process with the location in 'strFileName' is running and false if it's not running or an error is raised.</returns>
    Public Function IsProcessRunning(strFileName As String) As Boolean
        Try
            Dim p As Process

            For Each p In Process.GetProcesses
                Try
                    ' A process whose module can't be read counts as no match, so it is never
                    ' reported as the server.
                    If LCase(p.MainModule.FileName.ToString) = LCase(strFileName) Then
                        Return True
                    End If
                Catch ex As Exception
                End Try
            Next

            IsProcessRunning = False
        Catch ex As Exception
            Main.SetStatusBarText("Error checking server status: " & Err.Description)
            Return False
        End Try
    End Function

    Public Sub KillProcessWithFileName(strFileName As String)
        Dim p As Process
        Dim allProcess() As Process = Process.GetProcesses()

        ' GracePeriod is in seconds but this value is in milliseconds. For example, "2.5" gives
        ' 2500.
        Dim intWaitForSeconds As Integer = CInt(CDbl(Config.GetOption("GracePeriod", "")) * 1000)

        For Each p In allProcess
            Try
                ' Every process with this path is ended, one after another, so the total wait can
                ' reach the grace period times the number of matches.
                If LCase(p.MainModule.FileName.ToString) = LCase(strFileName) Then
                    If intWaitForSeconds > 0 Then
                        ' CloseMainWindow asks the process to close. A process with no main window
                        ' ignores it and is killed once the wait runs out.
                        p.CloseMainWindow()
                        If p.WaitForExit(intWaitForSeconds) = False Then
                            p.Kill()
                        End If
                    Else
                        ' A grace period of zero or less kills the process at once.
                        p.Kill()
                    End If

                End If
            Catch ex As Exception
            End Try
        Next
    End Sub


    ''' <summary>
    ''' Displays the server web admin panel by opening it in the user's default web browser.
    ''' </summary>
    Public Sub ViewWebAdminPanel()
        Try
            Dim psi As New ProcessStartInfo
            Dim strURL As String

            strURL = Split(Trim(Config.GetOption("QueryIP", "")), ":")(0).ToString & ":" & Config.GetOption("WebAdminPanelPort", "")

            If Left(strURL, 7) <> "http://" Then strURL = "http://" & strURL

            psi.FileName = strURL
            ' The URL is opened through the shell, which uses the default browser.
            Process.Start(psi)
        Catch ex As Exception
            MsgBox("Error viewing web admin panel: " & Err.Description, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Sub TelnetToServer()
        Try
            Dim psi As New ProcessStartInfo
            Dim strExePath As String
            Dim arrTelnet() As String

            strExePath = Config.GetOption("PuttyLocation", "")

            arrTelnet = Split(Trim(Config.GetOption("QueryIP", "")), ":")

            ' Putty's path is checked first so a missing executable gets a clear message instead
            ' of a generic start error.
            If Not IO.File.Exists(strExePath) Then
                MsgBox("The Putty executable was not found at '" & strExePath & "'.", MsgBoxStyle.Exclamation)
            Else
                psi.WorkingDirectory = getFolderFromFullFilePath(strExePath)
                psi.FileName = strExePath
                ' Putty is given the host from QueryIP, without its port, and the separate
                ' TelnetPort.
                psi.Arguments = "-telnet " & arrTelnet(0).ToString & " " & Config.GetOption("TelnetPort", "")
                Process.Start(psi)
            End If

        Catch ex As Exception
            MsgBox("Error opening Putty: " & Err.Description, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Sub OpenFile(strFileName As String)
        Try
            Dim psi As New ProcessStartInfo
            psi.WorkingDirectory = getFolderFromFullFilePath(strFileName)
            psi.FileName = strFileName

            ' Opening through the shell lets a document start in its associated program.
            Process.Start(psi)
        Catch ex As Exception
            MsgBox("Error opening '" & strFileName & "': " & Err.Description, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Function StartRunBeforeStartProgram() As Boolean
        Try
            ' Since this program opens another program and then exists itself, nothing else needs to be done. The new program doesn't need
            ' to be added to a job or any other function running under this program because it becomes a separate process unconnected to GSMWM.

            Dim psi As New ProcessStartInfo
            psi.WorkingDirectory = getFolderFromFullFilePath(Config.GetOption("RunBeforeStartProgram", ""))
            psi.FileName = Config.GetOption("RunBeforeStartProgram", "")
            psi.Arguments = Config.GetOption("RunBeforeStartCommand", "")
            ' Process.Start doesn't wait, so True means only that the program was launched.
            Process.Start(psi)

            Return True
        Catch ex As Exception
            Main.SetStatusBarText("Error starting program: " & Err.Description)
            Return False
        End Try
    End Function

    Public Function StartServerProgram(Optional NoCMDLine As Boolean = False) As Boolean
        Try
            ' Since this program opens another program and then exists itself, nothing else needs to be done. The new program doesn't need
            ' to be added to a job or any other function running under this program because it becomes a separate process unconnected to GSMWM.

            ' Reset the check count since a new server program is being started.
            Main.checkCount = 0

            Dim psi As New ProcessStartInfo
            psi.WorkingDirectory = getFolderFromFullFilePath(Config.GetOption("ProgramLocation", ""))
            psi.FileName = Config.GetOption("ProgramLocation", "")

            ' With NoCMDLine set, the server starts without ProgramParameters.
            If NoCMDLine = False Then psi.Arguments = Config.GetOption("ProgramParameters", "")

            logAction("Starting server executable '" & Config.GetOption("ProgramLocation", "") & "'.")

            Process.Start(psi)
            ' True only means the executable was launched. Whether the server is up is decided by
            ' the next CheckServer.
            Return True
        Catch ex As Exception
            Main.SetStatusBarText("Error starting server: " & Err.Description)
            Return False
        End Try
    End Function
End Module
