Public Class ServerTests
    Inherits ProgramTest

    Private Function ServerProfile(ParamArray options As String()) As Process
        Dim q As Integer = FreePort(), c As Integer = FreePort() : FreePort()
        Dim all As New List(Of String) From {"ProgramParameters", ServerParameters(q, c), "QueryIP", "127.0.0.1:" & q, "TelnetPort", CStr(c), "TelnetPassword", "pw", "TelnetProtocol", "0"}
        all.AddRange(options)
        UseProfile(all.ToArray())
        Return StartGameServer(q, c)
    End Function

    ''' <summary>Stop Server with TelnetShutdown sends the shutdown command, and the server ends by it.</summary>
    <Fact>
    Public Sub StopServerSendsShutdownCommand()
        Dim server As Process = ServerProfile("TelnetShutdown", "True", "TelnetShutdownCMD", "saveandexit", "ServerShutdownViaCommandWait", "3")
        Dim main = MainForm
        Click(main.butStop)
        Assert.True(server.WaitForExit(10000))
        Expect(Function() OutputOf(server).Contains("Shut down by console command."))
    End Sub

    ''' <summary>Stop Server without a shutdown command kills the server after the grace period.</summary>
    <Fact>
    Public Sub StopServerWithoutCommandKillsServer()
        Dim server As Process = ServerProfile("TelnetShutdown", "False")
        Dim main = MainForm
        Click(main.butStop)
        Assert.True(server.WaitForExit(10000))
        Assert.DoesNotContain("Shut down by console command.", OutputOf(server))
        Assert.Equal("Offline", Ui(Function() main.lblStatus.Text))
    End Sub

    ''' <summary>With keep-alive on, a server killed from outside is started again by the status check, and the uptime counts.</summary>
    <Fact>
    Public Sub KeepAliveStartsKilledServerAgain()
        Dim server As Process = ServerProfile("RestartIfNotRunning", "True", "CheckStatus", "True", "CheckStatusInterval", "1", "DetectViaQuery", "False")
        Dim main = MainForm
        Ui(Sub() main.AutoRestartButtonLoad())
        Expect(Function() main.lblStatus.Text = "Online" AndAlso main.lblUpTime.Text.Contains("("))
        server.Kill()
        server.WaitForExit()
        Expect(Function() RunningServers() = 1)
    End Sub

    ''' <summary>Run without command line starts the server with no ProgramParameters.</summary>
    <Fact>
    Public Sub RunWithoutCommandLineStartsServerBare()
        UseProfile("ProgramParameters", "-name Bare")
        Dim main = MainForm
        Ui(Sub() main.mnuQuickTasksRunNoCMD.PerformClick())
        Expect(Function() RunningServers() = 1)
        Dim p As Process = Process.GetProcesses().First(Function(x)
                                                             Try
                                                                 Return x.MainModule.FileName = GameServerPath
                                                             Catch ex As Exception
                                                                 Return False
                                                             End Try
                                                         End Function)
        Assert.DoesNotContain("Bare", File.ReadAllText("/proc/" & p.Id & "/cmdline"))
    End Sub

    ''' <summary>Parameter set #1 replaces ProgramParameters, stores it, and restarts the server with it.</summary>
    <Fact>
    Public Sub ParameterSetOneRestartsWithItsParameters()
        Dim server As Process = ServerProfile("TelnetCMDCL1CMD", "-name SetOne")
        Dim main = MainForm
        Ui(Sub() main.mnuQuickTasksCMD1.PerformClick())
        Assert.True(server.HasExited)
        Expect(Function() RunningServers() = 1)
        Assert.Equal("-name SetOne", Config.GetOption("ProgramParameters"))
        Assert.Contains("-name SetOne", File.ReadAllText(_Game_Server_Manager.My.MySettings.Default.Profile))
    End Sub

    ''' <summary>Quick Tasks Restart stops the server and starts it again.</summary>
    <Fact>
    Public Sub QuickTasksRestartStartsServerAgain()
        Dim server As Process = ServerProfile("TelnetShutdown", "False")
        Dim main = MainForm
        Ui(Sub() main.mnuQuickTasksRestart.PerformClick())
        Assert.True(server.HasExited)
        Expect(Function() RunningServers() = 1)
    End Sub

    ''' <summary>RestartEvery: the one-minute warning goes to Discord, then the server is stopped and, after DelayBeforeRestart, started again.</summary>
    <Fact>
    Public Sub TimedRestartWarnsThenRestarts()
        Dim web As Process = Nothing
        Dim port As Integer = StartWebStandIn(web)
        Dim server As Process = ServerProfile("TelnetShutdown", "False", "RestartEvery", "True", "DelayBeforeRestart", "2", "Telnet1Min", "Restart in one minute",
                                              "DiscordNotifyRestartCommands", "True", "DiscordWebhookURL", "http://127.0.0.1:" & port & "/hook")
        Dim main = MainForm
        Ui(Sub() main.dteNextRestart = Now.AddSeconds(62))
        Expect(Function() OutputOf(web).Contains("Webhook /hook: Restart in one minute"), 10)
        Assert.False(server.HasExited)
        Assert.True(server.WaitForExit(80000))
        Expect(Function() RunningServers() = 1)
    End Sub

    ''' <summary>Daily schedules: the server restarts at its hour and minute after the one-minute warning, and the timed backup runs at its own, a minute later.</summary>
    <Fact>
    Public Sub DailyRestartAndBackupRunAtTheirTime()
        Dim web As Process = Nothing
        Dim port As Integer = StartWebStandIn(web)
        Dim backups As String = Nothing
        Dim at As Date = Now.AddSeconds(65)
        at = New Date(at.Year, at.Month, at.Day, at.Hour, at.Minute, 0).AddMinutes(1)
        Dim server As Process = ServerProfile({"TelnetShutdown", "False", "AutoRestart", "True", "RestartHours", CStr(at.Hour), "RestartMinutes", CStr(at.Minute), "DelayBeforeRestart", "2",
                                               "Telnet1Min", "Daily restart in one minute", "DiscordNotifyRestartCommands", "True", "DiscordWebhookURL", "http://127.0.0.1:" & port & "/hook",
                                               "TimedBackup", "True", "BackupHours", CStr(at.AddMinutes(1).Hour), "BackupMinutes", CStr(at.AddMinutes(1).Minute)}.Concat(BackupFolders("a.txt", backups)).ToArray())
        Dim main = MainForm
        Expect(Function() OutputOf(web).Contains("Webhook /hook: Daily restart in one minute"), 130)
        Assert.False(server.HasExited)
        Assert.True(server.WaitForExit(70000))
        Expect(Function() RunningServers() = 1)
        Expect(Function() Directory.GetFiles(backups, "*.zip").Length = 1, 70)
    End Sub
End Class
