''' <summary>
''' Tests the main form's maintenance features by driving its menus and buttons on the UI thread and
''' then checking files, processes, the log and zip archives. SteamProfile builds an install layout:
''' it moves a game server copy into Binaries/win64, writes a steamapps manifest with a chosen build
''' id, and loads a profile whose auto-update and RunBeforeStart settings point steamcmd at that
''' install folder. The update tests assert that steamcmd reports build 1001, so a manifest at 1000
''' counts as outdated and one rewritten to 1001 counts as current.
''' </summary>
Public Class MaintenanceTests
    Inherits ProgramTest

    ''' <summary>The manifest in the install folder, two folders above the server in Binaries/win64.</summary>
    Private Function Manifest(server As String) As String
        ' The manifest's file name carries the same number that SteamProfile passes as
        ' AutoUpdateAppID.
        Return Path.Combine(InstallFolder(server), "steamapps", "appmanifest_294420.acf")
    End Function

    Private Function InstallFolder(server As String) As String
        ' Each GetDirectoryName drops one level, so "X/Binaries/win64/gameserver" gives
        ' "X/Binaries/win64", then "X/Binaries", then "X".
        Return Path.GetDirectoryName(Path.GetDirectoryName(Path.GetDirectoryName(server)))
    End Function

    Private Function SteamProfile(buildId As String, ParamArray options As String()) As String
        Dim copy As String = GameServerCopy()
        ' The server lands at <copy's folder>/Binaries/win64/gameserver, so InstallFolder(server)
        ' resolves to the folder the copy started in.
        Dim server As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetDirectoryName(copy), "Binaries", "win64")).FullName, "gameserver")
        File.Move(copy, server)
        ' File.WriteAllText does not create folders, so steamapps must exist before the manifest
        ' is written.
        Directory.CreateDirectory(Path.GetDirectoryName(Manifest(server)))
        ' The build id is written in quotes, which is what the later checks for "1001" in quotes
        ' rely on.
        File.WriteAllText(Manifest(server), """AppState""" & vbLf & "{" & vbLf & vbTab & """buildid""" & vbTab & vbTab & """" & buildId & """" & vbLf & "}" & vbLf)
        ' The profile is a flat list of name and value pairs, and steamcmd installs into
        ' InstallFolder(server), so an update rewrites the same manifest that Manifest reads.
        Dim all As New List(Of String) From {"ProgramLocation", server, "ProgramParameters", "-name Updated", "AutoUpdateAppID", "294420", "AutoUpdateBranch", "public",
            "RunBeforeStartProgram", SteamCmdPath, "RunBeforeStartCommand", "+login anonymous +force_install_dir """ & InstallFolder(server) & """ +app_update 294420 validate +quit"}
        ' Extra options come after the base pairs, so callers must pass them as whole name and
        ' value pairs.
        all.AddRange(options)
        UseProfile(all.ToArray())
        Return server
    End Function

    ''' <summary>Quick Tasks "Game update check" compares the manifest's build id with steamcmd's.</summary>
    <Fact>
    Public Sub GameUpdateCheckTellsWhetherAnUpdateIsThere()
        ' Manifest at 1000 against steamcmd's 1001 makes the first check report an available
        ' update.
        Dim server As String = SteamProfile("1000")
        Dim main = MainForm
        Ui(Sub() main.mnuQuickTasksIsUpdateAvailable.PerformClick())
        Dim answer As String = TakeMessageBox()
        Assert.Contains("A game update is available.", answer)
        Assert.Contains("SteamCMD game version: 1001", answer)
        ' "1000" appears only in the build id, so this sets the manifest to match steamcmd.
        File.WriteAllText(Manifest(server), File.ReadAllText(Manifest(server)).Replace("1000", "1001"))
        Ui(Sub() main.mnuQuickTasksIsUpdateAvailable.PerformClick())
        Assert.Contains("No game update is currently available.", TakeMessageBox())
    End Sub

    ''' <summary>The timed auto-update check finds the update, stops the server, runs steamcmd, waits for it and starts the server.</summary>
    <Fact>
    Public Sub AutoUpdateStopsUpdatesAndStartsServer()
        ' A delay of 0 and RunBeforeStart on make the update run steamcmd before the server starts
        ' again.
        Dim server As String = SteamProfile("1000", "AutoUpdateCheck", "True", "AutoUpdateDelay", "0", "RunBeforeStart", "True")
        Dim running As Process = StartProcess(server, "-name Old")
        Dim main = MainForm
        ' Setting the next check time to now makes the auto-update check due at once.
        Ui(Sub() main.dteAutoUpdate = Now)
        Assert.True(running.WaitForExit(20000))
        ' Both must hold: steamcmd rewrote the manifest, and exactly one server is running again.
        Expect(Function() File.ReadAllText(Manifest(server)).Contains("""1001""") AndAlso RunningServers(server) = 1, 30)
        Assert.Contains("Steam update available. Current version = 1000, new version = 1001", File.ReadAllText(strLogFilePath))
    End Sub

    ''' <summary>Perform maintenance backs up, stops the server, waits DelayBeforeRestart and starts it again.</summary>
    <Fact>
    Public Sub PerformMaintenanceBacksUpAndRestarts()
        Dim backups As String = Nothing
        ' BackupFolders fills backups, which is read below; RunBeforeStart is off, so no steamcmd
        ' run happens here.
        UseProfile({"ProgramParameters", "-name Maintained", "RunBeforeStart", "False", "DelayBeforeRestart", "2"}.Concat(BackupFolders("world.sav", backups)).ToArray())
        Dim running As Process = StartProcess(GameServerPath, "-name Old")
        Dim main = MainForm
        Click(main.butPerformFullMaintenance)
        Assert.True(running.WaitForExit(20000))
        Expect(Function() RunningServers() = 1, 30)
        ' Single fails unless exactly one archive was made.
        Dim zip As String = Directory.GetFiles(backups, "*.zip", SearchOption.AllDirectories).Single()
        Using archive As New Ionic.Zip.ZipFile(zip)
            Assert.Contains(archive.Entries, Function(entry) entry.FileName.EndsWith("world.sav"))
        End Using
    End Sub

    ''' <summary>Backup now zips each backup folder, with its subfolders, into the destination and says so.</summary>
    <Fact>
    Public Sub BackupNowZipsEachFolder()
        Dim first As String = NewFolder("gsm-data-")
        Dim second As String = Directory.CreateDirectory(first & "-two").FullName
        ' Both sibling folders take first's name plus a suffix, so each name stays unique.
        Dim backups As String = Directory.CreateDirectory(first & "-backups").FullName
        File.WriteAllText(Path.Combine(first, "a.txt"), "a")
        File.WriteAllText(Path.Combine(Directory.CreateDirectory(Path.Combine(first, "sub", "deeper")).FullName, "d.txt"), "d")
        File.WriteAllText(Path.Combine(first, "sub", "a.txt"), "sub a")
        File.WriteAllText(Path.Combine(second, "b.txt"), "b")
        UseProfile("BackupFolder", first.Replace("/", "\"), "BackupFolder2", second.Replace("/", "\"), "BackupDestination", backups.Replace("/", "\"))
        Dim main = MainForm
        Click(main.butBackupNow)
        Assert.Equal("Backup completed successfully!", TakeMessageBox())
        ' One zip per backup folder, two in all.
        Assert.Equal(2, Directory.GetFiles(backups, "*.zip", SearchOption.AllDirectories).Length)
        ' With first named "gsm-data-X", the pattern "*gsm-data-X.zip" matches only its archive
        ' and not the one for "gsm-data-X-two".
        Using archive As New Ionic.Zip.ZipFile(Directory.GetFiles(backups, "*" & Path.GetFileName(first) & ".zip").Single())
            ' Directory entries are left out and names are sorted, so only the three file paths,
            ' with forward slashes, are compared.
            Assert.Equal({"a.txt", "sub/a.txt", "sub/deeper/d.txt"}, archive.Entries.Where(Function(entry) Not entry.IsDirectory).Select(Function(entry) entry.FileName).OrderBy(Function(name) name))
        End Using
        ' Unzipped, into a destination not made yet, the subfolders come along too.
        Dim copy As String = Path.Combine(backups, "copy")
        Assert.True(New _Game_Server_Manager.FolderSync With {.SourceFolder = first, .DestinationFolder = copy, .IncludeSubFolders = True, .ZipFiles = False}.Sync())
        Assert.Equal("d", File.ReadAllText(Path.Combine(copy, "sub", "deeper", "d.txt")))
    End Sub

    ''' <summary>Quick Tasks "Run maintenance program" runs RunBeforeStartProgram with RunBeforeStartCommand.</summary>
    <Fact>
    Public Sub RunMaintenanceProgramRunsSteamCmd()
        ' The profile's RunBeforeStartCommand updates the install, which moves the manifest from
        ' 1000 to 1001.
        Dim server As String = SteamProfile("1000")
        Dim main = MainForm
        Ui(Sub() main.mnuQuickTasksRunMaintenance.PerformClick())
        Expect(Function() File.ReadAllText(Manifest(server)).Contains("""1001"""))
    End Sub
End Class
