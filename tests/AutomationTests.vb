Public Class AutomationTests
    Inherits ProgramTest

    ''' <summary>Writes a trigger file once the program has read the last one.</summary>
    Private Function Trigger(name As String, Optional text As String = "") As String
        Expect(AddressOf TriggerFilesRead)
        Dim file As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name)
        IO.File.WriteAllText(file, text)
        Return file
    End Function

    ''' <summary>A profile for a running game server stand-in, its console by telnet, or by RCON when rcon is set.</summary>
    Private Sub ServerProfile(ByRef server As Process, rcon As Boolean, ParamArray options As String())
        Dim q As Integer = FreePort(), c As Integer = FreePort() : FreePort()
        Dim all As New List(Of String) From {"ProgramParameters", ServerParameters(q, c), "QueryIP", "127.0.0.1:" & q, "QueryType", "1", "TelnetPort", CStr(If(rcon, c + 1, c)), "TelnetPassword", "pw", "TelnetProtocol", If(rcon, "1", "0")}
        all.AddRange(options)
        UseProfile(all.ToArray())
        server = StartGameServer(q, c)
    End Sub

    ''' <summary>stop.txt stops the server and start.txt starts it again; each file is removed once acted on.</summary>
    <Fact>
    Public Sub RemoteStopAndStartFiles()
        Dim server As Process = Nothing
        ServerProfile(server, False)
        Dim main = MainForm
        Dim stopFile As String = Trigger("stop.txt")
        Assert.True(server.WaitForExit(15000))
        Expect(Function() Not File.Exists(stopFile))
        Dim startFile As String = Trigger("start.txt")
        Expect(Function() RunningServers() = 1)
        Expect(Function() Not File.Exists(startFile))
    End Sub

    ''' <summary>telnetsend.txt sends its text to the server console (RCON here).</summary>
    <Fact>
    Public Sub RemoteTelnetSendFile()
        Dim server As Process = Nothing
        ServerProfile(server, True)
        Dim main = MainForm
        Trigger("telnetsend.txt", "say 'from a file'")
        Expect(Function() OutputOf(server).Contains("Command: say 'from a file'"))
    End Sub

    ''' <summary>profileswitch.txt switches to the named profile, one that lacks the keep-alive and timed backup options too, and back.</summary>
    <Fact>
    Public Sub RemoteProfileSwitchFile()
        Dim other As String = UseProfile("CheckStatusInterval", "7")
        File.WriteAllText(other, Text.RegularExpressions.Regex.Replace(File.ReadAllText(other), "<ConfigValues>\s*<OptionName>(RestartIfNotRunning|TimedBackup)</OptionName>.*?</ConfigValues>", "", Text.RegularExpressions.RegexOptions.Singleline))
        Dim first As String = UseProfile()
        Dim main = MainForm
        Trigger("profileswitch.txt", other)
        Expect(Function() _Game_Server_Manager.My.MySettings.Default.Profile = other AndAlso main.Text.EndsWith(Path.GetFileNameWithoutExtension(other)))
        Assert.Equal("7", Config.GetOption("CheckStatusInterval"))
        Trigger("profileswitch.txt", first)
        Expect(Function() _Game_Server_Manager.My.MySettings.Default.Profile = first)
    End Sub

    ''' <summary>A console line holding TelnetCMDBackup starts a backup.</summary>
    <Fact>
    Public Sub ConsoleOutputTriggersBackup()
        Dim backups As String = Nothing
        Dim server As Process = Nothing
        ServerProfile(server, False, {"TelnetCommands", "True", "TelnetCMDBackup", "backup please"}.Concat(BackupFolders("a.txt", backups)).ToArray())
        Dim main = MainForm
        Click(main.butClear)
        Click(main.butTelnetStart)
        Expect(Function() main.txtTelnetReceive.Text.Contains("Logged in."))
        Ui(Sub() main.txtTelnetSend.Text = "say 'backup please'")
        Click(main.cmdTelnetSend)
        Expect(Function() Directory.GetFiles(backups, "*.zip").Length = 1)
        Click(main.butTelnetStop)
        Expect(Function() main.lblTelnetStatus.Text = "Disconnected")
    End Sub

    ''' <summary>The timed broadcast sends the next command of TelnetBroadcastCommands while the server is up.</summary>
    <Fact>
    Public Sub TimedBroadcastSendsNextCommand()
        Dim server As Process = Nothing
        ServerProfile(server, True, "QueryServer", "True", "DetectViaQuery", "True", "TelnetBroadcastEnabled", "True", "TelnetBroadcastCommands", "say 'first'" & vbCrLf & "say 'second'")
        Dim main = MainForm
        Ui(Sub() main.LoadTelnetCommandList())
        Click(main.butRefreshStatus)
        Expect(Function() main.lblStatus.Text = "Online")
        Ui(Sub() main.dteNexTelnetBroadcast = Now)
        Expect(Function() OutputOf(server).Contains("Command: say 'first'"))
        Ui(Sub() main.dteNexTelnetBroadcast = Now)
        Expect(Function() OutputOf(server).Contains("Command: say 'second'"))
        ' A shorter list loaded after the second command starts again from its first.
        Ui(Sub()
               Config.SetOption("TelnetBroadcastCommands", "say 'only'")
               main.LoadTelnetCommandList()
               main.dteNexTelnetBroadcast = Now
           End Sub)
        Expect(Function() OutputOf(server).Contains("Command: say 'only'"))
    End Sub

    ''' <summary>Discord gets the online and players notices, log lines, and the offline notice.</summary>
    <Fact>
    Public Sub DiscordNoticesFollowTheServer()
        Dim web As Process = Nothing
        Dim port As Integer = StartWebStandIn(web)
        Dim q As Integer = FreePort(), c As Integer = FreePort() : FreePort()
        UseProfile("ProgramParameters", ServerParameters(q, c), "QueryIP", "127.0.0.1:" & q, "QueryType", "1", "QueryServer", "True", "DetectViaQuery", "True", "DiscordNotify", "True", "DiscordNotifyPlayers", "True", "DiscordSendLogs", "True", "DiscordWebhookURL", "http://127.0.0.1:" & port & "/webhook")
        Dim main = MainForm
        Click(main.butRefreshStatus)
        Expect(Function() main.lblServername.Text = "Error retrieving server info" AndAlso Not main.bgwGetServerInfo.IsBusy)
        Dim server As Process = StartGameServer(q, c)
        Click(main.butRefreshStatus)
        Expect(Function() OutputOf(web).Contains("Webhook /webhook: Server is **Online**.") AndAlso OutputOf(web).Contains("Players Online: **2 / 8**"))
        Expect(Function() OutputOf(web).Contains(" - Server is Online.") AndAlso Not main.bgwGetServerInfo.IsBusy)
        server.Kill()
        server.WaitForExit()
        Click(main.butRefreshStatus)
        Expect(Function() OutputOf(web).Contains("Server is **Offline**."))
    End Sub

    ''' <summary>The network line shows the LAN address and the IP echo's answer, reached by a host name, and logs a change.</summary>
    <Fact>
    Public Sub NetworkLineShowsLanAndWanAddresses()
        Dim web As Process = Nothing
        Dim port As Integer = StartWebStandIn(web)
        UseProfile()
        Dim main = MainForm
        ExternalIPURL = "http://localhost:" & port & "/"
        Click(main.butRefresh)
        Expect(Function() main.lblIPAddress.Text.StartsWith("LAN: ") AndAlso main.lblIPAddress.Text.EndsWith(", WAN: 127.0.0.1"))
        Expect(Function() File.ReadAllText(strLogFilePath).Contains("WAN IP address: 127.0.0.1"))
    End Sub

    ''' <summary>A template saved in Edit Output is filled with the server's values in the status file.</summary>
    <Fact>
    Public Sub StatusFileFollowsEditedTemplate()
        Dim output As String = Path.Combine(Path.GetTempPath(), "gsm-status-" & Guid.NewGuid().ToString("N") & ".html")
        Dim server As Process = Nothing
        ServerProfile(server, False, "QueryServer", "True", "DetectViaQuery", "True", "OutputStatus", "True", "OutputFile", output)
        Dim main = MainForm
        Dim editor = Ui(Function() _Game_Server_Manager.My.MyProject.Forms.OutputFile)
        Ui(Sub()
               editor.Show()
               editor.txtOutputString.Text = "%Name% %Status%: %Players%/%MaxPlayers% %PlayerScoreCommaList%"
           End Sub)
        Click(editor.butSave)
        Click(main.butRefreshStatus)
        Expect(Function() File.Exists(output) AndAlso File.ReadAllText(output) = "Alpha Online: 2/8 Ann (5), Bo (3)")
        ' A query that fails leaves no players behind.
        Ui(Sub() Config.SetOption("QueryIP", "127.0.0.1"))
        Click(main.butRefreshStatus)
        Expect(Function() File.ReadAllText(output).StartsWith("Error retrieving server info"))
        Assert.DoesNotContain("Ann", File.ReadAllText(output))
    End Sub

    ''' <summary>backup.txt backs up; restart.txt restarts the server; parm2.txt restarts it with parameter set #2; update.txt runs maintenance.</summary>
    <Fact>
    Public Sub RemoteBackupRestartAndParameterFiles()
        Dim backups As String = Nothing
        Dim server As Process = Nothing
        ServerProfile(server, False, {"TelnetCMDCL2CMD", "-name SetTwo", "DelayBeforeRestart", "2"}.Concat(BackupFolders("a.txt", backups)).ToArray())
        Dim main = MainForm
        Trigger("backup.txt")
        Expect(Function() Directory.GetFiles(backups, "*.zip").Length = 1)
        Trigger("restart.txt")
        Assert.True(server.WaitForExit(15000))
        Expect(Function() RunningServers() = 1)
        Trigger("parm2.txt")
        Expect(Function() Config.GetOption("ProgramParameters") = "-name SetTwo" AndAlso RunningServers() = 1)
        Trigger("update.txt")
        Expect(Function() Directory.GetFiles(backups, "*.zip").Length = 2 AndAlso File.ReadAllText(strLogFilePath).Contains("Remote command: update"))
        Expect(Function() Not main.bgwPerformMaintenance.IsBusy AndAlso Not main.bolDelayBeforeRestartInProgress AndAlso RunningServers() = 1)
    End Sub

    ''' <summary>PuTTY is started with -telnet, the QueryIP host and the TelnetPort.</summary>
    <Fact>
    Public Sub PuttyButtonStartsPuttyWithTheConsoleAddress()
        Dim folder As String = NewFolder("gsm-putty-")
        Dim putty As String = Path.Combine(folder, "putty")
        File.WriteAllText(putty, "#!/bin/sh" & vbLf & "echo ""$@"" > """ & folder & "/args""" & vbLf)
        Process.Start("chmod", "+x """ & putty & """").WaitForExit()
        UseProfile("PuttyLocation", putty, "QueryIP", "127.0.0.1:27015", "TelnetPort", "27016")
        Dim main = MainForm
        Click(main.butPutty)
        Expect(Function() File.Exists(Path.Combine(folder, "args")) AndAlso File.ReadAllText(Path.Combine(folder, "args")).Trim() = "-telnet 127.0.0.1 27016")
    End Sub
End Class
