Public Class ConsoleTests
    Inherits ProgramTest

    Private Function ConsoleProfile(protocol As Integer, Optional password As String = "pw") As Integer
        Dim q As Integer = FreePort(), c As Integer = FreePort() : FreePort()
        StartGameServer(q, c)
        UseProfile("QueryIP", "127.0.0.1:" & q, "TelnetProtocol", CStr(protocol), "TelnetPort", CStr(If(protocol = 1, c + 1, c)), "TelnetUsername", "admin", "TelnetPassword", password)
        Return c
    End Function

    Private Sub Send(main As _Game_Server_Manager.Main, command As String)
        ' The text is set in its own UI call, so it is in the box before Click presses the button.
        Ui(Sub()
               main.txtTelnetSend.Text = command
           End Sub)
        Click(main.cmdTelnetSend)
    End Sub

    ''' <summary>Telnet: Connect answers login and password after the server's option negotiation, whose bytes are not shown; a sent command shows its answer, Disconnect closes.</summary>
    <Fact>
    Public Sub TelnetConsoleLogsInSendsAndDisconnects()
        ConsoleProfile(0)
        Dim main = MainForm
        Click(main.butClear)
        Click(main.butTelnetStart)
        Expect(Function() main.txtTelnetReceive.Text.Contains("Logged in."))
        Assert.Equal("Connected", Ui(Function() main.lblTelnetStatus.Text))
        ' The option-negotiation bytes must not reach the box as NUL characters.
        Assert.DoesNotContain(vbNullChar, Ui(Function() main.txtTelnetReceive.Text))
        Send(main, "plys")
        Expect(Function() main.txtTelnetReceive.Text.Contains("Players connected (2): Ann, Bo"))
        Click(main.butTelnetStop)
        Expect(Function() main.lblTelnetStatus.Text = "Disconnected")
    End Sub

    ''' <summary>RCON: Connect authenticates, a command's reply is shown, and the client connects again after Disconnect.</summary>
    <Fact>
    Public Sub RconConsoleSendsAndReconnects()
        ConsoleProfile(1)
        Dim main = MainForm
        Click(main.butClear)
        Click(main.butTelnetStart)
        Expect(Function() main.lblTelnetStatus.Text = "Connected")
        Send(main, "say 'hello all'")
        Expect(Function() main.txtTelnetReceive.Text.Contains("Message sent: hello all"))
        Click(main.butTelnetStop)
        Expect(Function() main.lblTelnetStatus.Text = "Disconnected")
        ' This second Connect on the same window checks that the console reconnects after a
        ' disconnect.
        Click(main.butTelnetStart)
        Expect(Function() main.lblTelnetStatus.Text = "Connected")
        Send(main, "plys")
        Expect(Function() main.txtTelnetReceive.Text.Contains("Players connected (2)"))
        Click(main.butTelnetStop)
        Expect(Function() main.lblTelnetStatus.Text = "Disconnected")
    End Sub

    <Fact>
    Public Sub RconWithWrongPasswordStaysDisconnected()
        ConsoleProfile(1, "wrong")
        Dim main = MainForm
        Click(main.butClear)
        Click(main.butTelnetStart)
        Expect(Function() main.lblTelnetStatus.Text = "Disconnected")
    End Sub

    ''' <summary>The Empyrion Server Information window shows what the console answers.</summary>
    <Fact>
    Public Sub EmpyrionWindowShowsConsoleAnswers()
        ConsoleProfile(0)
        Dim main = MainForm
        Click(main.butClear)
        Click(main.butTelnetStart)
        Expect(Function() main.txtTelnetReceive.Text.Contains("Logged in."))
        Click(main.butEmpyrionTelnetParser)
        Dim parser = Ui(Function() _Game_Server_Manager.My.MyProject.Forms.EmpyrionTelnetParser)
        ' Expect re-reads these labels every 200 ms for up to 20 seconds, so the window may fill
        ' in after it has opened.
        Expect(Function() parser.lblName.Text = "Alpha" AndAlso parser.lblPlayers.Text = "2" AndAlso parser.txtPlayers.Text.Contains("Ann, Bo"))
        ' These asserts run inside Ui because they read controls. A failing assert throws on the
        ' UI thread, and EndInvoke rethrows it to the test.
        Ui(Sub()
               Assert.Equal("2.5", parser.lblVersion.Text)
               Assert.Equal("Survival", parser.lblMode.Text)
               Assert.Equal("Reserve processes: available: 1", parser.lblPF02.Text)
               ' This checks that the button is wider than its caption as measured in the button's
               ' own font.
               Assert.True(main.butEmpyrionTelnetParser.Width > TextRenderer.MeasureText(main.butEmpyrionTelnetParser.Text, main.butEmpyrionTelnetParser.Font).Width)
               parser.Close()
           End Sub)
        Click(main.butTelnetStop)
        Expect(Function() main.lblTelnetStatus.Text = "Disconnected")
    End Sub
End Class
