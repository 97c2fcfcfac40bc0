' Stand-in for Valve's steamcmd, a client of a host that can't be had here. It reads the current build
' id of each app and branch from builds.txt beside it ("APPID BRANCH BUILDID" a line) and runs the
' commands that Game Server Manager gives it, in order:
'   +login USER [PASSWORD]   +force_install_dir DIR   +app_info_update 1
'   +app_info_print ID       prints the app's info in Steam's quoted key/value layout
'   +app_update ID [validate] writes DIR/steamapps/appmanifest_ID.acf with the current public build id
'   +quit
Imports System.IO

Module SteamCmd
    Sub Main(args As String())
        Dim folder As String = Path.GetDirectoryName(Process.GetCurrentProcess().MainModule.FileName)
        Dim builds As New List(Of String())
        For Each line As String In File.ReadAllLines(Path.Combine(folder, "builds.txt"))
            Dim parts As String() = line.Split({" "c, vbTab}, StringSplitOptions.RemoveEmptyEntries)
            If parts.Length = 3 AndAlso Not line.StartsWith("#") Then builds.Add(parts)
        Next
        Dim installDir As String = Directory.GetCurrentDirectory()
        Dim i As Integer = 0
        Do While i < args.Length
            Dim arg As String = If(i + 1 < args.Length, args(i + 1), "")
            Select Case args(i).ToLower()
                Case "+login"
                    Console.WriteLine("Logging in user '" & arg & "' to Steam Public...OK")
                Case "+force_install_dir"
                    installDir = arg.Replace("\", "/")
                Case "+app_info_update"
                    Console.WriteLine("AppInfo update finished.")
                Case "+app_info_print"
                    Console.WriteLine("""" & arg & """" & vbLf & "{" & vbLf & vbTab & """common""" & vbLf & vbTab & "{" & vbLf & vbTab & vbTab & """gameid""" & vbTab & vbTab & """" & arg & """" & vbLf & vbTab & "}" & vbLf & vbTab & """depots""" & vbLf & vbTab & "{" & vbLf & vbTab & vbTab & """branches""" & vbLf & vbTab & vbTab & "{")
                    For Each build As String() In builds.Where(Function(b) b(0) = arg).OrderBy(Function(b) If(b(1) = "public", 0, 1))
                        Console.WriteLine(vbTab & vbTab & vbTab & """" & build(1) & """" & vbLf & vbTab & vbTab & vbTab & "{" & vbLf & vbTab & vbTab & vbTab & vbTab & """buildid""" & vbTab & vbTab & """" & build(2) & """" & vbLf & vbTab & vbTab & vbTab & "}")
                    Next
                    Console.WriteLine(vbTab & vbTab & "}" & vbLf & vbTab & "}" & vbLf & "}")
                Case "+app_update"
                    Dim build As String() = builds.FirstOrDefault(Function(b) b(0) = arg AndAlso b(1) = "public")
                    If build Is Nothing Then
                        Console.WriteLine("ERROR! Failed to install app '" & arg & "' (No subscription)")
                    Else
                        Console.WriteLine("Updating app " & arg & " in '" & installDir & "'...")
                        Threading.Thread.Sleep(2000)
                        Directory.CreateDirectory(Path.Combine(installDir, "steamapps"))
                        File.WriteAllText(Path.Combine(installDir, "steamapps", "appmanifest_" & arg & ".acf"), """AppState""" & vbLf & "{" & vbLf & vbTab & """appid""" & vbTab & vbTab & """" & arg & """" & vbLf & vbTab & """buildid""" & vbTab & vbTab & """" & build(2) & """" & vbLf & "}" & vbLf)
                        Console.WriteLine("Success! App '" & arg & "' fully installed.")
                    End If
                Case "+quit"
                    Exit Do
            End Select
            i += 1
        Loop
    End Sub
End Module
