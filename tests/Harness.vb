Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's windows on one UI thread with its own message loop, starts the stand-ins in
''' stubs/, and writes profiles that point the program at them on 127.0.0.1.
''' </summary>
Public Module Harness
    Private uiForm As Form
    Private settingsCleared As Boolean = False
    Private ReadOnly Started As New List(Of Process)
    Private nextPort As Integer = 27300 + (Process.GetCurrentProcess().Id Mod 200) * 10

    Public ReadOnly RepoRoot As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
    Public ReadOnly GameServerPath As String = StandIn("GameServer", "gameserver")
    Public ReadOnly SteamCmdPath As String = StandIn("SteamCmd", "steamcmd")

    Private Function StandIn(project As String, file As String) As String
        Return Path.Combine(RepoRoot, "stubs", project, "bin", "Debug", "net48", file)
    End Function

    Public Function FreePort() As Integer
        nextPort += 1
        Return nextPort
    End Function

    ''' <summary>Runs the action on the UI thread and returns its result.</summary>
    Public Function Ui(Of T)(work As Func(Of T)) As T
        If uiForm Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim failure As Exception = Nothing
            Dim thread As New Thread(Sub()
                                         Try
                                             uiForm = New Form With {.ShowInTaskbar = False}
                                             Dim unused = uiForm.Handle
                                         Catch ex As Exception
                                             ' Now and then Mono cannot open the X display here, and WinForms stays broken in this process.
                                             uiForm = Nothing
                                             failure = ex
                                         End Try
                                         ready.Set()
                                         If failure Is Nothing Then Application.Run()
                                     End Sub)
            thread.SetApartmentState(ApartmentState.STA)
            thread.IsBackground = True
            thread.Start()
            ready.WaitOne()
            If failure IsNot Nothing Then Throw New InvalidOperationException("The UI thread did not start: " & failure.GetBaseException().Message)
        End If
        Dim result As IAsyncResult = uiForm.BeginInvoke(work)
        If Not result.AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(60)) Then Throw New TimeoutException("The UI thread is blocked, as by a message box.")
        Return CType(uiForm.EndInvoke(result), T)
    End Function

    Public Sub Ui(work As Action)
        Ui(Function()
               work()
               Return True
           End Function)
    End Sub

    ''' <summary>Clicks a button as a user does: its tab page is brought to the front first. Without wait, for a button that opens a modal window.</summary>
    Public Sub Click(button As Button, Optional wait As Boolean = True)
        Ui(Sub()
               Dim parent As Control = button.Parent
               Do While parent IsNot Nothing
                   If TypeOf parent Is TabPage Then CType(parent.Parent, TabControl).SelectedTab = CType(parent, TabPage)
                   parent = parent.Parent
               Loop
               If wait Then button.PerformClick() Else uiForm.BeginInvoke(New Action(AddressOf button.PerformClick))
           End Sub)
    End Sub


    ''' <summary>Starts the action on the UI thread without waiting, for one that opens a modal window.</summary>
    Public Sub Post(work As Action)
        Ui(Sub() uiForm.BeginInvoke(work))
    End Sub

    ''' <summary>Waits for a message box, closes it and returns its text.</summary>
    Public Function TakeMessageBox() As String
        Dim text As String = Nothing
        WaitFor(Function()
                    For Each form As Form In Application.OpenForms
                        If form.GetType().Name = "MessageBoxForm" Then
                            text = CStr(form.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form))
                            form.Close()
                            Return True
                        End If
                    Next
                    Return False
                End Function)
        Return text
    End Function

    ''' <summary>Waits for a file dialog, enters the file name and clicks its Open or Save button.</summary>
    Public Sub AnswerFileDialog(fileName As String)
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Assert.True(WaitFor(Function()
                                For Each form As Form In Application.OpenForms
                                    Dim owner As Reflection.FieldInfo = form.GetType().GetField("owner", flags)
                                    If form.Visible AndAlso owner IsNot Nothing AndAlso TypeOf owner.GetValue(form) Is FileDialog Then
                                        CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(owner.GetValue(form)), ComboBox).Text = fileName
                                        CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(owner.GetValue(form)), Button).PerformClick()
                                        Return True
                                    End If
                                Next
                                Return False
                            End Function), "No file dialog opened.")
    End Sub

    ''' <summary>Starts the web stand-in on a free port.</summary>
    Public Function StartWebStandIn(ByRef standIn As Process) As Integer
        Dim port As Integer = FreePort()
        standIn = StartProcess("mono", """" & Path.Combine(RepoRoot, "stubs", "WebStandIn", "bin", "Debug", "net48", "WebStandIn.exe") & """ " & port)
        Return port
    End Function

    ''' <summary>A new empty folder under the temporary folder.</summary>
    Public Function NewFolder(prefix As String) As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), prefix & Guid.NewGuid().ToString("N"))).FullName
    End Function

    ''' <summary>
    ''' A new data folder holding the file, and an empty backup destination beside it. Returns the profile
    ''' options that name them, with backslashes, as the program names each zip after the last "\" part.
    ''' </summary>
    Public Function BackupFolders(file As String, ByRef destination As String) As String()
        Dim data As String = NewFolder("gsm-data-")
        destination = Directory.CreateDirectory(data & "-backups").FullName
        IO.File.WriteAllText(Path.Combine(data, file), file)
        Return {"BackupFolder", data.Replace("/", "\"), "BackupDestination", destination.Replace("/", "\")}
    End Function

    ''' <summary>True once no remote trigger file waits in the program folder.</summary>
    Public Function TriggerFilesRead() As Boolean
        Return {"update", "backup", "start", "stop", "restart", "parm1", "parm2", "telnetsend", "profileswitch"}.All(Function(name) Not File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name & ".txt")))
    End Function

    ''' <summary>A new folder holding a copy of the game server stand-in, for tests that write beside it.</summary>
    Public Function GameServerCopy() As String
        Dim folder As String = NewFolder("gsm-server-")
        Dim copy As String = Path.Combine(folder, "gameserver")
        File.Copy(GameServerPath, copy)
        Process.Start("chmod", "+x """ & copy & """").WaitForExit()
        Return copy
    End Function
    ''' <summary>Waits, with the UI thread running, until the condition (read on the UI thread) holds.</summary>
    Public Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 20) As Boolean
        Dim deadline As Date = Now.AddSeconds(seconds)
        Do
            If Ui(condition) Then Return True
            Thread.Sleep(200)
        Loop While Now < deadline
        Return False
    End Function

    ''' <summary>Waits for the condition; on failure the message shows the main window's state and the log's last lines.</summary>
    Public Sub Expect(condition As Func(Of Boolean), Optional seconds As Integer = 20)
        If WaitFor(condition, seconds) Then Return
        Dim state As String = Ui(Function()
                                     Dim main = _Game_Server_Manager.My.MyProject.Forms.m_Main
                                     Dim forms As String = String.Join(",", Application.OpenForms.Cast(Of Form).Select(Function(f) f.GetType().Name & ":" & f.Text))
                                     If main Is Nothing Then Return forms
                                     Return forms & " | " & main.lblStatus.Text & " | " & main.lblServername.Text & " | " & main.lblTelnetStatus.Text & " busy=" & main.bgwTelnet.IsBusy & " | " & Right(main.txtTelnetReceive.Text, 300)
                                 End Function)
        Dim log As String = If(File.Exists(strLogFilePath), String.Join(" / ", File.ReadAllLines(strLogFilePath).Reverse().Take(6).Reverse()), "")
        Assert.True(False, (state & " || " & log).Replace(vbCr, " ").Replace(vbLf, " "))
    End Sub

    ''' <summary>The program's main window, started once as the program starts it.</summary>
    Public ReadOnly Property MainForm As _Game_Server_Manager.Main
        Get
            Return Ui(Function()
                          Dim form = _Game_Server_Manager.My.MyProject.Forms.Main
                          If Not form.Visible Then form.Show()
                          Return form
                      End Function)
        End Get
    End Property

    ''' <summary>
    ''' Writes a new profile from the program's defaults with the given options, quiet ones for the
    ''' timers unless given, makes it the current profile and loads it.
    ''' </summary>
    Public Function UseProfile(ParamArray options As String()) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), "gsm-test-" & Guid.NewGuid().ToString("N") & ".cfg")
        Ui(Sub()
               If Not settingsCleared Then
                   ' Settings saved by an earlier run would carry over; start from the program's defaults, as a first start does.
                   For Each setting As Configuration.SettingsProperty In _Game_Server_Manager.My.MySettings.Default.Properties
                       _Game_Server_Manager.My.MySettings.Default.PropertyValues.Remove(setting.Name)
                       _Game_Server_Manager.My.MySettings.Default.PropertyValues.Add(New Configuration.SettingsPropertyValue(setting))
                   Next
                   settingsCleared = True
               End If
               For Each setting As Configuration.SettingsProperty In _Game_Server_Manager.My.MySettings.Default.Properties
                   Dim unused = _Game_Server_Manager.My.MySettings.Default(setting.Name)
               Next
               ExportSettings(file, True)
               Dim values As New Dictionary(Of String, String) From {
                   {"CheckStatus", "False"}, {"AutoRestart", "False"}, {"RestartEvery", "False"}, {"AutoUpdateCheck", "False"},
                   {"TimedBackup", "False"}, {"TelnetBroadcastEnabled", "False"}, {"RestartIfNotRunning", "False"}, {"StartServerOnRun", "False"},
                   {"TelnetAutoConnect", "False"}, {"DiscordSendLogs", "False"}, {"QueryServer", "False"}, {"GracePeriod", "1"},
                   {"ProgramLocation", GameServerPath}}
               For i As Integer = 0 To options.Length - 2 Step 2
                   values(options(i)) = options(i + 1)
               Next
               For Each kv In values
                   Config.SetOption(kv.Key, kv.Value)
               Next
               Config.Store()
               _Game_Server_Manager.My.MySettings.Default.Profile = file
               _Game_Server_Manager.My.MySettings.Default.Save()
           End Sub)
        Return file
    End Function

    ''' <summary>Game server stand-in options for a server on the given ports.</summary>
    Public Function ServerParameters(queryPort As Integer, consolePort As Integer, Optional extra As String = "") As String
        Return "-name Alpha -version 2.5 -maxplayers 8 -players Ann:5,Bo:3 -queryport " & queryPort & " -telnetport " & consolePort & " -telnetpassword pw -rconport " & consolePort + 1 & " -rconpassword pw " & extra
    End Function

    Private ReadOnly Outputs As New Dictionary(Of Process, List(Of String))

    ''' <summary>Starts a stand-in; what it prints gathers for OutputOf.</summary>
    Public Function StartProcess(file As String, arguments As String) As Process
        Dim info As New ProcessStartInfo(file, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Dim p As New Process With {.StartInfo = info}
        Dim lines As New List(Of String)
        Outputs(p) = lines
        AddHandler p.OutputDataReceived, Sub(sender, e)
                                             If e.Data IsNot Nothing Then SyncLock lines : lines.Add(e.Data) : End SyncLock
                                         End Sub
        p.Start()
        p.BeginOutputReadLine()
        Started.Add(p)
        WaitFor(Function() lines.Count > 0)
        Return p
    End Function

    Public Function OutputOf(p As Process) As String
        SyncLock Outputs(p)
            Return String.Join(vbLf, Outputs(p))
        End SyncLock
    End Function

    Public Function StartGameServer(queryPort As Integer, consolePort As Integer, Optional extra As String = "") As Process
        Return StartProcess(GameServerPath, ServerParameters(queryPort, consolePort, extra))
    End Function

    Public Function RunningServers(Optional file As String = Nothing) As Integer
        Return Process.GetProcesses().Count(Function(p)
                                                Try
                                                    Return p.MainModule.FileName = If(file, GameServerPath)
                                                Catch ex As Exception
                                                    Return False
                                                End Try
                                            End Function)
    End Function

    ''' <summary>Ends every stand-in a test started, and every game server stand-in the program started.</summary>
    Public Sub StopStandIns()
        For Each p As Process In Started
            Try
                p.Kill()
            Catch ex As Exception
            End Try
        Next
        Started.Clear()
        For Each p As Process In Process.GetProcesses()
            Try
                If Path.GetFileName(p.MainModule.FileName) = "gameserver" OrElse p.MainModule.FileName = SteamCmdPath Then p.Kill()
            Catch ex As Exception
            End Try
        Next
    End Sub
End Module

''' <summary>Base of the tests that run the program: each ends the stand-ins it started.</summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    ''' <summary>Ends the stand-ins, then waits until the main window's workers are idle and its trigger files are read.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        StopStandIns()
        Dim main = Ui(Function() _Game_Server_Manager.My.MyProject.Forms.m_Main)
        If main Is Nothing Then Return
        WaitFor(Function() Not (main.bgwTelnet.IsBusy OrElse main.bgwBackup.IsBusy OrElse main.bgwGetServerInfo.IsBusy OrElse main.bgwPerformMaintenance.IsBusy OrElse main.bgwRunBeforeStartCheck.IsBusy) AndAlso
                            TriggerFilesRead(), 30)
    End Sub
End Class
