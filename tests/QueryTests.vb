Public Class QueryTests
    Inherits ProgramTest

    ''' <summary>Start Server starts the stand-in; Refresh status queries it and shows its name, version and players.</summary>
    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    <InlineData(2)>
    Public Sub StartServerThenQueryShowsServerAndPlayers(queryType As Integer)
        Dim q As Integer = FreePort(), c As Integer = FreePort() : FreePort()
        UseProfile("ProgramParameters", ServerParameters(q, c), "QueryServer", "True", "DetectViaQuery", "True", "QueryIP", "127.0.0.1:" & q, "QueryType", CStr(queryType))
        Dim main = MainForm
        Ui(Sub() main.butStart.PerformClick())
        Assert.True(WaitFor(Function() RunningServers() = 1))
        Threading.Thread.Sleep(500)
        Ui(Sub() main.butRefreshStatus.PerformClick())
        Assert.True(WaitFor(Function() main.lblServername.Text = "Alpha" AndAlso main.lstPlayers.Items.Count = 2))
        Ui(Sub()
               Assert.Equal("2 / 8", main.lblPlayersOnline.Text)
               Assert.Equal("2.5", main.lblServerVersion.Text)
               Assert.Equal("Ann", main.lstPlayers.Items(0).Text)
               Assert.Equal("5", main.lstPlayers.Items(0).SubItems(2).Text)
           End Sub)
    End Sub
End Class
