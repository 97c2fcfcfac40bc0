''' <summary>
''' Starts or queries a local server through the main form and checks what Refresh status shows. The
''' theory covers query types 0 to 4, and types 3 and 4 are only checked for server name and player
''' count. The second test kills the server and expects the error text with both lists emptied.
''' </summary>
Public Class QueryTests
    Inherits ProgramTest

    ''' <summary>Start Server starts the stand-in; Refresh status queries it and shows its name, version and players.</summary>
    <Theory>
    <InlineData(0, True)>
    <InlineData(1, True)>
    <InlineData(2, True)>
    <InlineData(3, False)>
    <InlineData(4, False)>
    Public Sub StartServerThenQueryShowsServerAndPlayers(queryType As Integer, carriesPlayers As Boolean)
        ' Three free ports are taken: q for queries, c for the server's console, and the third is
        ' discarded.
        Dim q As Integer = FreePort(), c As Integer = FreePort() : FreePort()
        UseProfile("ProgramParameters", ServerParameters(q, c), "QueryServer", "True", "DetectViaQuery", "True", "QueryIP", "127.0.0.1:" & q, "QueryType", CStr(queryType))
        Dim main = MainForm
        Click(main.butStart)
        Expect(Function() RunningServers() = 1)
        ' The server gets half a second after it shows as running before the status query.
        Threading.Thread.Sleep(500)
        Click(main.butRefreshStatus)
        ' Name and "2 / 8" players must appear for every query type.
        Expect(Function() main.lblServername.Text = "Alpha" AndAlso main.lblPlayersOnline.Text = "2 / 8")
        ' For types 3 and 4 the test stops here, without checking version or player rows.
        If Not carriesPlayers Then Return
        Expect(Function() main.lstPlayers.Items.Count = 2)
        Ui(Sub()
               Assert.Equal("2.5", main.lblServerVersion.Text)
               Assert.Equal("Ann", main.lstPlayers.Items(0).Text)
               Assert.Equal("5", main.lstPlayers.Items(0).SubItems(2).Text)
           End Sub)
    End Sub

    ''' <summary>Once the server no longer answers, Refresh status shows the error and empties the lists.</summary>
    <Fact>
    Public Sub QueryWithNoServerShowsError()
        Dim q As Integer = FreePort(), c As Integer = FreePort() : FreePort()
        UseProfile("QueryServer", "True", "DetectViaQuery", "True", "QueryIP", "127.0.0.1:" & q, "QueryType", "1")
        Dim server As Process = StartGameServer(q, c)
        Dim main = MainForm
        Click(main.butRefreshStatus)
        Expect(Function() main.lstPlayers.Items.Count = 2)
        ' Waiting for exit makes sure the next refresh finds no server.
        server.Kill()
        server.WaitForExit()
        Click(main.butRefreshStatus)
        Expect(Function() main.lblServername.Text = "Error retrieving server info" AndAlso main.lstPlayers.Items.Count = 0 AndAlso main.lstServerInfo.Items.Count = 0)
    End Sub
End Class
