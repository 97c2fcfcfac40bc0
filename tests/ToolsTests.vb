Public Class ToolsTests
    Inherits ProgramTest

    Private Function Form(Of T As Form)(make As Func(Of T)) As T
        Return Ui(Function()
                      Dim f As T = make()
                      f.Show()
                      Return f
                  End Function)
    End Function

    ''' <summary>Clicks a column header of a list, as a user does to sort by it.</summary>
    Private Sub ClickColumn(list As ListView, column As Integer)
        Ui(Sub() list.GetType().GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(list, {New ColumnClickEventArgs(column)}))
    End Sub

    ''' <summary>The INI parser reads a folder, filters, sorts every column both ways (Occurrence too), and its edit window saves a value into the file.</summary>
    <Fact>
    Public Sub IniParserSortsAndSavesEditedValue()
        Dim folder As String = NewFolder("gsm-ini-")
        Dim ini As String = Path.Combine(folder, "Game.ini")
        File.WriteAllText(ini, "[Server]" & vbCrLf & "Mod=alpha" & vbCrLf & "Mod=beta" & vbCrLf & "Name=Alpha" & vbCrLf)
        UseProfile("ServerSettingsFile", ini, "ProgramLocation", Path.Combine(folder, "gameserver"))
        Dim main = MainForm
        Ui(Sub() main.iniParserGenericMode = True)
        Dim parser = Form(Function() _Game_Server_Manager.My.MyProject.Forms.GRAVINIParser)
        Expect(Function() parser.lstINI.Items.Count = 3)
        ' The filter boxes combine: key Mod and a value holding "l" leave alpha alone, not Name=Alpha.
        Ui(Sub()
               parser.txtFilterKey.Text = "Mod"
               parser.txtFilterValue.Text = "l"
           End Sub)
        Assert.Equal("alpha", Ui(Function() parser.lstINI.Items.Cast(Of ListViewItem).Single().SubItems(3).Text))
        Ui(Sub()
               parser.txtFilterKey.Text = ""
               parser.txtFilterValue.Text = ""
           End Sub)
        For column As Integer = 0 To parser.lstINI.Columns.Count - 1
            ClickColumn(parser.lstINI, column)
            ClickColumn(parser.lstINI, column)
            Assert.Equal(3, Ui(Function() parser.lstINI.Items.Count))
        Next
        Assert.Equal("2", Ui(Function() parser.lstINI.Items(0).SubItems(5).Text))
        Ui(Sub() parser.lstINI.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(3).Text = "beta").Selected = True)
        Dim editor = Form(Function() _Game_Server_Manager.My.MyProject.Forms.GRAVINIParserEditField)
        Ui(Sub() editor.txtValue.Text = "gamma")
        Post(Sub() editor.butSave.PerformClick())
        Assert.Equal("Value saved successfully!", TakeMessageBox())
        Assert.Equal("[Server]" & vbCrLf & "Mod=alpha" & vbCrLf & "Mod=gamma" & vbCrLf & "Name=Alpha" & vbCrLf, File.ReadAllText(ini))
        ' Browse while a parse runs is refused.
        Post(Sub()
                 parser.ParseFiles()
                 parser.butBrowse.PerformClick()
             End Sub)
        Assert.Equal("Please wait until parsing is complete.", TakeMessageBox())
        ' A file with LF line ends and no newline at its end, where the section's name and the key's name appear first inside another key.
        Dim other As String = Path.Combine(folder, "Other.ini")
        File.WriteAllText(other, "[Main]" & vbLf & "ServerName=Server" & vbLf & "[Server]" & vbLf & "Name=Beta")
        Expect(Function() Not parser.bgwProcessFiles.IsBusy)
        Ui(Sub() parser.ParseFiles())
        Expect(Function() parser.lstINI.Items.Count = 5)
        Ui(Sub() parser.lstINI.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(3).Text = "Beta").Selected = True)
        editor = Form(Function() _Game_Server_Manager.My.MyProject.Forms.GRAVINIParserEditField)
        Ui(Sub() editor.txtValue.Text = "Gamma")
        Post(Sub() editor.butSave.PerformClick())
        Assert.Equal("Value saved successfully!", TakeMessageBox())
        Assert.Equal("[Main]" & vbLf & "ServerName=Server" & vbLf & "[Server]" & vbLf & "Name=Gamma", File.ReadAllText(other))
        Ui(Sub() parser.Close())
    End Sub

    ''' <summary>In GRAV mode the parser finds CAGGame\Config from a server under Binaries\win64, and says so when the server is elsewhere; a friendly name is added, exported, and an import writes the value back.</summary>
    <Fact>
    Public Sub IniParserFriendlyNamesExportAndImport()
        Dim folder As String = NewFolder("gsm-grav-")
        Dim ini As String = Path.Combine(Directory.CreateDirectory(Path.Combine(folder, "CAGGame", "Config")).FullName, "Game.ini")
        File.WriteAllText(ini, "[Server]" & vbCrLf & "Name=Alpha" & vbCrLf & "Port=7777" & vbCrLf & "Port=7778" & vbCrLf)
        File.Delete(Common.ProgPath & "GRAVConfigList.txt")
        UseProfile("ProgramLocation", Path.Combine(folder, "gameserver").Replace("/", "\"))
        Dim main = MainForm
        Ui(Sub() main.iniParserGenericMode = False)
        Post(Sub() _Game_Server_Manager.My.MyProject.Forms.GRAVINIParser.Show())
        Assert.StartsWith("Could not locate the GRAV config folder.", TakeMessageBox())
        Ui(Sub()
               _Game_Server_Manager.My.MyProject.Forms.GRAVINIParser.Close()
               Config.SetOption("ProgramLocation", Path.Combine(folder, "Binaries", "win64", "gameserver").Replace("/", "\"))
           End Sub)
        Dim parser = Form(Function() _Game_Server_Manager.My.MyProject.Forms.GRAVINIParser)
        Ui(Sub() parser.chkShowFriendlyOnly.Checked = False)
        Expect(Function() parser.lstINI.Items.Count = 3)
        Ui(Sub() parser.lstINI.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(2).Text = "Port").Selected = True)
        Dim editor = Form(Function() _Game_Server_Manager.My.MyProject.Forms.GRAVINIParserEditField)
        Ui(Sub() editor.txtFriendlyName.Text = "Server port")
        Post(Sub() editor.butAddFriendly.PerformClick())
        Assert.Equal("Friendly name added!", TakeMessageBox())
        Ui(Sub() editor.Close())
        Ui(Sub() parser.chkShowFriendlyOnly.Checked = True)
        Expect(Function() parser.lstINI.Items.Count = 2 AndAlso parser.lstINI.Items(0).Text = "Server port")
        ' Sorted by value, highest first, the export still names each duplicate key by its place in the file.
        ClickColumn(parser.lstINI, 3)
        ClickColumn(parser.lstINI, 3)
        Assert.Equal("7778", Ui(Function() parser.lstINI.Items(0).SubItems(3).Text))
        Dim export As String = Path.Combine(folder, "settings.gex")
        Post(Sub() parser.butExport.PerformClick())
        TakeMessageBox()
        AnswerFileDialog(export)
        Assert.Equal("Export completed successfully!", TakeMessageBox())
        Assert.Equal("Server,,Port,," & ini & ",,7778,,2" & vbCrLf & "Server,,Port,," & ini & ",,7777,,1", File.ReadAllText(export))
        File.WriteAllText(ini, "[Server]" & vbCrLf & "Name=Alpha" & vbCrLf & "Port=1" & vbCrLf & "Port=2" & vbCrLf)
        Post(Sub() parser.butImport.PerformClick())
        AnswerFileDialog(export)
        Assert.Equal("Import completed successfully!", TakeMessageBox())
        Assert.Equal("[Server]" & vbCrLf & "Name=Alpha" & vbCrLf & "Port=7777" & vbCrLf & "Port=7778" & vbCrLf, File.ReadAllText(ini))
        Ui(Sub() parser.Close())
    End Sub

    ''' <summary>The GRAV command line generator reads ProgramParameters into its controls, rebuilds the line as they change; Set stores it and Copy puts it on the clipboard.</summary>
    <Fact>
    Public Sub GravCommandLineReadsRebuildsAndSets()
        UseProfile("ProgramParameters", "brokerstart?steamsockets?Port=7777?PeerPort=7778?QueryPort=27015?MaxPlayers=32?ServerName=""Alpha - EU?""?allowpvp=1?DoBaseDecay=0 -seekfreeloadingserver")
        Dim generator = Form(Function() _Game_Server_Manager.My.MyProject.Forms.GravCommandLine)
        Ui(Sub()
               Assert.Equal(7777D, generator.numPort.Value)
               Assert.Equal("Alpha - EU?", generator.txtServerName.Text)
               Assert.True(generator.chkPVP.Checked)
               generator.numMaxPlayers.Value = 40
               Assert.Contains("?MaxPlayers=40?", generator.txtCommandLine.Text)
           End Sub)
        Post(Sub() generator.butSet.PerformClick())
        TakeMessageBox()
        Assert.Equal(Ui(Function() generator.txtCommandLine.Text), Config.GetOption("ProgramParameters"))
        Post(Sub() generator.butCopy.PerformClick())
        TakeMessageBox()
        Assert.Equal(Config.GetOption("ProgramParameters"), Ui(Function() Clipboard.GetText()))
        Ui(Sub() generator.Close())
    End Sub

    ''' <summary>The NWN command line generator lists the modules beside the server and does the same for Neverwinter Nights options.</summary>
    <Fact>
    Public Sub NwnCommandLineReadsAndRebuilds()
        Dim nwn As String = NewFolder("gsm-nwn-")
        Dim modules As String = Directory.CreateDirectory(Path.Combine(nwn, "modules")).FullName
        File.WriteAllText(Path.Combine(modules, "Alpha.mod"), "")
        File.WriteAllText(Path.Combine(modules, "Beta.mod"), "")
        UseProfile("ProgramParameters", "-servername ""Alpha"" -port 5121 -maxclients 12 -minlevel 1 -maxlevel 20", "ProgramLocation", Path.Combine(nwn, "nwserver"))
        Dim generator = Form(Function() _Game_Server_Manager.My.MyProject.Forms.NWNCommandLine)
        Ui(Sub()
               Assert.Equal({"Alpha", "Beta"}, generator.cboModule.Items.Cast(Of String))
               Assert.Equal("Alpha", generator.txtServerName.Text)
               Assert.Equal(12D, generator.numMaxPlayers.Value)
               generator.numPort.Value = 5122
               Assert.Contains("-port 5122", generator.txtCommandLine.Text)
               Assert.Contains("-maxclients 12", generator.txtCommandLine.Text)
               generator.Close()
           End Sub)
    End Sub

    ''' <summary>A server window for a local server ends that server when it closes, and keeps its place and size.</summary>
    <Fact>
    Public Sub ServerWindowKillsItsServerOnClose()
        UseProfile()
        Dim running As Process = StartProcess(GameServerPath, "-name Windowed")
        Dim window = Form(Function() New ServerWindow(New Server(True) With {._FilePath = GameServerPath}))
        Ui(Sub()
               window.Left = 123
               window.Close()
           End Sub)
        Assert.True(running.WaitForExit(10000))
        Assert.Equal(123, _Game_Server_Manager.My.MySettings.Default.Main_Left)
    End Sub

    ''' <summary>Settings shows the profile's values; Save &amp; Close stores a change, Close keeps the old one; the next restart label follows the boxes.</summary>
    <Fact>
    Public Sub SettingsLoadsSavesAndCloses()
        Dim profile As String = UseProfile("ProgramParameters", "-name Before", "AutoRestart", "True", "RestartHours", "4", "RestartMinutes", "30")
        Dim main = MainForm
        Dim settings = Form(Function() _Game_Server_Manager.My.MyProject.Forms.Settings)
        Expect(Function() settings.Visible AndAlso settings.txtParameters.Text = "-name Before")
        Ui(Sub()
               settings.numMinute.Value = 45
               Assert.Contains(":45", settings.lblNextRestart.Text)
               settings.txtParameters.Text = "-name After"
               settings.butClose.PerformClick()
           End Sub)
        Assert.Equal("-name Before", Config.GetOption("ProgramParameters"))
        settings = Form(Function() _Game_Server_Manager.My.MyProject.Forms.Settings)
        Expect(Function() settings.Visible AndAlso settings.txtParameters.Text = "-name Before")
        Ui(Sub()
               settings.txtParameters.Text = "-name After"
               settings.butOK.PerformClick()
           End Sub)
        Expect(Function() Not settings.Visible)
        Assert.Contains("-name After", File.ReadAllText(profile))
    End Sub

    ''' <summary>Quick Tasks "Change profile" loads the chosen profile into Settings; Create New Profile writes the form's values to a new profile and switches to it.</summary>
    <Fact>
    Public Sub ProfilesAreChangedAndCreated()
        Dim other As String = UseProfile("ProgramParameters", "-name Other")
        UseProfile("ProgramParameters", "-name First")
        Dim main = MainForm
        Post(Sub() main.mnuQuickTasksChangeProfile.PerformClick())
        AnswerFileDialog(other)
        Dim settings = Ui(Function() _Game_Server_Manager.My.MyProject.Forms.Settings)
        Expect(Function() settings.txtParameters.Text = "-name Other")
        Assert.Equal(other, _Game_Server_Manager.My.MySettings.Default.Profile)
        Dim created As String = Path.Combine(NewFolder("gsm-profile-"), "Created")
        Ui(Sub() settings.txtParameters.Text = "-name Created")
        Post(Sub() settings.butSaveSettingsToProfile.PerformClick())
        AnswerFileDialog(created)
        Expect(Function() _Game_Server_Manager.My.MySettings.Default.Profile = created & ".cfg" AndAlso File.ReadAllText(created & ".cfg").Contains("-name Created"))
        Assert.DoesNotContain("-name Created", File.ReadAllText(other))
        Ui(Sub() settings.butOK.PerformClick())
        Expect(Function() main.Text.EndsWith(" - Created"))
    End Sub

    ''' <summary>With SaveChartPics, each query and performance reading writes the chart images; Clear Graph History empties the charts.</summary>
    <Fact>
    Public Sub ChartsAreSavedAndCleared()
        Dim q As Integer = FreePort(), c As Integer = FreePort() : FreePort()
        Dim folder As String = NewFolder("gsm-charts-")
        UseProfile("QueryIP", "127.0.0.1:" & q, "QueryType", "1", "QueryServer", "True", "DetectViaQuery", "True", "SaveChartPics", "True",
                   "PlayerChartFilename", Path.Combine(folder, "players.jpg"), "CPUChartFilename", Path.Combine(folder, "cpu.jpg"), "NICChartFilename", Path.Combine(folder, "nic.jpg"))
        StartGameServer(q, c)
        Dim main = MainForm
        Click(main.butRefreshStatus)
        Expect(Function() {"players.jpg", "cpu.jpg", "nic.jpg"}.All(Function(name) File.Exists(Path.Combine(folder, name))))
        Using image As Image = Image.FromFile(Path.Combine(folder, "players.jpg"))
            Assert.True(image.Width > 100)
        End Using
        Post(Sub() main.ClearChartData())
        Assert.Equal("Graph history cleared successfully.", TakeMessageBox())
    End Sub

    ''' <summary>A bar with MaxValue at or below 0 scales to the highest value in its history; BarAvgSize averages the last values.</summary>
    <Fact>
    Public Sub ProgressBarScalesToPeakAndAverages()
        Dim bar As New JProgressBar With {.MaxValue = -1, .HistoryDataSize = 3, .BarAvgSize = 2}
        bar.BarValue = 10
        bar.BarValue = 40
        Assert.Equal(40D, bar.ScaleMaximum)
        Assert.Equal(25D, bar.DisplayValue)
        bar.BarValue = 20
        bar.BarValue = 5
        bar.BarValue = 6
        Assert.Equal(20D, bar.ScaleMaximum)
        bar.MaxValue = 100
        Assert.Equal(100D, bar.ScaleMaximum)
    End Sub

    ''' <summary>With no profile yet, a start writes Profiles/Default Profile.cfg from the saved settings, which keep the program's defaults, and loads it.</summary>
    <Fact>
    Public Sub FirstStartWritesDefaultProfile()
        UseProfile()
        Dim defaultProfile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Profiles", "Default Profile.cfg")
        If File.Exists(defaultProfile) Then File.Delete(defaultProfile)
        Ui(Sub()
               _Game_Server_Manager.My.MySettings.Default.Reload()
               _Game_Server_Manager.My.MySettings.Default.Profile = ""
               OpenSettings()
           End Sub)
        Assert.True(File.Exists(defaultProfile))
        Assert.Equal(defaultProfile.Replace("/", ""), _Game_Server_Manager.My.MySettings.Default.Profile.Replace("/", "").Replace("\", ""))
        Assert.Equal(_Game_Server_Manager.My.MySettings.Default.Properties("MaxPlayersGraphItems").DefaultValue, Config.GetOption("MaxPlayersGraphItems"))
    End Sub

    ''' <summary>Moving or sizing the main window stores its place and size in the profile.</summary>
    <Fact>
    Public Sub MainWindowPlaceAndSizeAreStored()
        Dim profile As String = UseProfile()
        Dim main = MainForm
        Ui(Sub()
               main.Width = 901
               main.Left = 37
           End Sub)
        Assert.Equal("901", Config.GetOption("Main_Width"))
        Assert.Contains("<OptionValue>37</OptionValue>", File.ReadAllText(profile))
    End Sub
End Class
