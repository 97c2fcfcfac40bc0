' Stand-in for a game's server, which is not rebuilt here. It lets Game Server Manager start, watch,
' query and talk to a server on 127.0.0.1: it answers the UDP queries (Source A2S_INFO, A2S_PLAYER and
' A2S_RULES with their challenge, the plain-text \status\ query, Neverwinter Nights BNDS/BNES/BNXI and
' the Freelancer DirectPlay enumeration) on its query port, a telnet console with login and password,
' and the Source RCON protocol, and it prints each command it gets. It ends on a kill or its shutdown
' command.
'
' Options: -name N -version V -maxplayers M -players "Ann:5,Bo:3" -mode M -seed S -queryport P
'          -telnetport P -telnetpassword W -rconport P -rconpassword W -shutdown CMD
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module GameServer
    Private ReadOnly Options As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"name", "Stand-in Server"}, {"version", "1.0"}, {"maxplayers", "16"}, {"players", ""}, {"mode", "Survival"},
        {"seed", "1234"}, {"queryport", "0"}, {"telnetport", "0"}, {"telnetpassword", ""}, {"rconport", "0"},
        {"rconpassword", ""}, {"shutdown", "saveandexit"}}
    Private ReadOnly Players As New List(Of KeyValuePair(Of String, Integer))
    Private ReadOnly Banned As New List(Of String)
    Private ReadOnly Started As Date = Now
    Private ReadOnly Challenge As Byte() = {&H11, &H22, &H33, &H44}
    Private ReadOnly StateLock As New Object

    Sub Main(args As String())
        For i As Integer = 0 To args.Length - 2
            If args(i).StartsWith("-") Then Options(args(i).Substring(1)) = args(i + 1)
        Next
        For Each entry As String In Options("players").Split({","c}, StringSplitOptions.RemoveEmptyEntries)
            Dim parts As String() = entry.Split(":"c)
            Players.Add(New KeyValuePair(Of String, Integer)(parts(0).Trim(), If(parts.Length > 1, CInt(Val(parts(1))), 0)))
        Next
        Console.WriteLine("Game server stand-in '" & Options("name") & "' started: " & String.Join(" ", args))
        If CInt(Options("queryport")) > 0 Then StartThread(AddressOf ServeQueries)
        If CInt(Options("telnetport")) > 0 Then StartThread(Sub() Listen(CInt(Options("telnetport")), AddressOf ServeTelnet))
        If CInt(Options("rconport")) > 0 Then StartThread(Sub() Listen(CInt(Options("rconport")), AddressOf ServeRcon))
        Thread.Sleep(Timeout.Infinite)
    End Sub

    Private Sub StartThread(work As ThreadStart)
        Dim t As New Thread(work) With {.IsBackground = True}
        t.Start()
    End Sub

    Private Sub Listen(port As Integer, serve As Action(Of TcpClient))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            StartThread(Sub()
                            Try
                                serve(client)
                            Catch ex As Exception
                            End Try
                            client.Close()
                        End Sub)
        Loop
    End Sub

    ''' <summary>Runs one console command against the server's state and returns its answer lines.</summary>
    Function RunCommand(command As String) As List(Of String)
        Console.WriteLine("Command: " & command)
        Dim words As List(Of String) = SplitQuoted(command)
        Dim answer As New List(Of String)
        If words.Count = 0 Then Return answer
        SyncLock StateLock
            Select Case words(0).ToLower()
                Case Options("shutdown").ToLower()
                    answer.Add("Server is shutting down.")
                    StartThread(Sub()
                                    Thread.Sleep(300)
                                    Console.WriteLine("Shut down by console command.")
                                    Environment.Exit(0)
                                End Sub)
                Case "say"
                    answer.Add("Message sent: " & If(words.Count > 1, words(1), ""))
                Case "kick", "ban"
                    Dim name As String = If(words.Count > 1, words(1), "")
                    Dim found As Integer = Players.RemoveAll(Function(p) p.Key = name)
                    If words(0).ToLower() = "ban" Then Banned.Add(name)
                    answer.Add(If(found > 0, "Player '" & name & "' " & If(words(0).ToLower() = "ban", "banned for " & If(words.Count > 2, words(2), ""), "kicked") & ".", "No player named '" & name & "'."))
                Case "plys"
                    answer.Add("Players connected (" & Players.Count & "): " & String.Join(", ", Players.Select(Function(p) p.Key)))
                    For i As Integer = 0 To Players.Count - 1
                        answer.Add("  id=" & (i + 1) & " name=" & Players(i).Key & " score=" & Players(i).Value)
                    Next
                Case "servers"
                    answer.Add("= Version:  " & Options("version"))
                    answer.Add("= Port:     " & Options("queryport"))
                    answer.Add("= Mode:     " & Options("mode"))
                    answer.Add("= Name:     " & Options("name"))
                    answer.Add("= Seed:     " & Options("seed"))
                    answer.Add("Uptime=" & CInt((Now - Started).TotalSeconds) & "s heap=64MB fps=30 players=" & Players.Count & " pfs=1 ")
                    answer.Add("Playfield servers connected: 1 (Akua)")
                    answer.Add("  - Reserve processes: available: 1")
                Case Else
                    answer.Add("Unknown command: " & words(0))
            End Select
        End SyncLock
        Return answer
    End Function

    ''' <summary>Splits on spaces, keeping text in single quotes together.</summary>
    Private Function SplitQuoted(text As String) As List(Of String)
        Dim words As New List(Of String)
        For Each m As RegularExpressions.Match In RegularExpressions.Regex.Matches(text.Trim(), "'([^']*)'|(\S+)")
            words.Add(If(m.Groups(1).Success, m.Groups(1).Value, m.Groups(2).Value))
        Next
        Return words
    End Function

    Private Sub ServeTelnet(client As TcpClient)
        Dim stream As NetworkStream = client.GetStream()
        Dim reader As New IO.StreamReader(stream, Encoding.ASCII)
        Dim send = Sub(text As String)
                       Dim bytes As Byte() = Encoding.ASCII.GetBytes(text)
                       stream.Write(bytes, 0, bytes.Length)
                       Thread.Sleep(50)
                   End Sub
        ' Like a telnet server, it opens with option negotiation (IAC WILL SUPPRESS-GO-AHEAD) ahead of the prompt.
        Dim greeting As Byte() = Encoding.GetEncoding("iso-8859-1").GetBytes(ChrW(255) & ChrW(251) & ChrW(3) & "login: ")
        stream.Write(greeting, 0, greeting.Length)
        Dim user As String = reader.ReadLine()
        send("password: ")
        If reader.ReadLine() <> Options("telnetpassword") Then
            send("Login failed." & vbCrLf)
            Exit Sub
        End If
        Console.WriteLine("Telnet login: " & user)
        send("Logged in." & vbCrLf)
        Do
            Dim line As String = reader.ReadLine()
            If line Is Nothing Then Exit Do
            Dim answer As List(Of String) = RunCommand(line)
            If answer.Count > 0 AndAlso answer(0).StartsWith("Players connected") Then
                send(String.Join(vbCrLf, answer) & vbCrLf)
            Else
                For Each text As String In answer
                    send(text & vbCrLf)
                Next
            End If
        Loop
    End Sub

    Private Sub ServeRcon(client As TcpClient)
        Dim stream As NetworkStream = client.GetStream()
        Dim reader As New IO.BinaryReader(stream)
        Dim authed As Boolean = False
        Do
            Dim size As Integer = reader.ReadInt32()
            Dim id As Integer = reader.ReadInt32()
            Dim type As Integer = reader.ReadInt32()
            Dim body As String = Encoding.UTF8.GetString(reader.ReadBytes(size - 8)).TrimEnd(vbNullChar)
            If type = 3 Then
                authed = (body = Options("rconpassword"))
                Console.WriteLine("RCON login " & If(authed, "accepted", "refused"))
                WriteRcon(stream, id, 0, "")
                WriteRcon(stream, If(authed, id, -1), 2, "")
            ElseIf type = 2 AndAlso authed Then
                WriteRcon(stream, id, 0, String.Join(vbLf, RunCommand(body)))
            End If
        Loop
    End Sub

    Private Sub WriteRcon(stream As NetworkStream, id As Integer, type As Integer, body As String)
        Dim data As New List(Of Byte)
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(body)
        data.AddRange(BitConverter.GetBytes(bytes.Length + 10))
        data.AddRange(BitConverter.GetBytes(id))
        data.AddRange(BitConverter.GetBytes(type))
        data.AddRange(bytes)
        data.AddRange({0, 0})
        stream.Write(data.ToArray(), 0, data.Count)
    End Sub

    Private Sub ServeQueries()
        Dim udp As New UdpClient(New IPEndPoint(IPAddress.Loopback, CInt(Options("queryport"))))
        Do
            Dim remote As New IPEndPoint(IPAddress.Any, 0)
            Dim request As Byte() = udp.Receive(remote)
            Dim reply As Byte()
            SyncLock StateLock
                reply = AnswerQuery(request)
            End SyncLock
            If reply IsNot Nothing Then udp.Send(reply, reply.Length, remote)
        Loop
    End Sub

    Private Function AnswerQuery(request As Byte()) As Byte()
        Dim out As New List(Of Byte)
        Dim text As String = Encoding.ASCII.GetString(request)
        Dim addString = Sub(s As String)
                       out.AddRange(Encoding.UTF8.GetBytes(s))
                       out.Add(0)
                   End Sub
        Dim addPascal = Sub(s As String)
                         out.Add(CByte(s.Length))
                         out.AddRange({0, 0, 0})
                         out.AddRange(Encoding.ASCII.GetBytes(s))
                     End Sub
        If request.Length >= 5 AndAlso request.Take(4).All(Function(b) b = &HFF) Then
            Dim given As Byte() = request.Skip(request.Length - 4).ToArray()
            ' A2S_INFO is let through once it is 29 bytes long, and its last four bytes are not
            ' compared with Challenge, while a Source server answers a wrong challenge with a
            ' fresh challenge reply.
            If request(4) = &H54 AndAlso request.Length < 29 OrElse request(4) <> &H54 AndAlso Not given.SequenceEqual(Challenge) Then
                out.AddRange({&HFF, &HFF, &HFF, &HFF, &H41})
                out.AddRange(Challenge)
                Return out.ToArray()
            End If
            out.AddRange({&HFF, &HFF, &HFF, &HFF})
            Select Case request(4)
                Case &H54
                    out.AddRange({&H49, 17})
                    addString(Options("name")) : addString("standin_map") : addString("standin") : addString("Stand-in Game")
                    out.AddRange({0, 0, CByte(Players.Count), CByte(CInt(Options("maxplayers"))), 0, Asc("d"), Asc("l"), 0, 0})
                    addString(Options("version"))
                Case &H55
                    out.AddRange({&H44, CByte(Players.Count)})
                    For i As Integer = 0 To Players.Count - 1
                        out.Add(CByte(i))
                        addString(Players(i).Key)
                        out.AddRange(BitConverter.GetBytes(Players(i).Value))
                        ' Every player gets the server's uptime as its connection time, while a
                        ' Source server reports how long each player has been connected.
                        out.AddRange(BitConverter.GetBytes(CSng((Now - Started).TotalSeconds)))
                    Next
                Case &H56
                    out.Add(&H45)
                    out.AddRange(BitConverter.GetBytes(CShort(2)))
                    addString("mode") : addString(Options("mode"))
                    addString("seed") : addString(Options("seed"))
            End Select
        ElseIf text.StartsWith("\status\") Then
            Dim status As New StringBuilder("\hostname\" & Options("name") & "\version\" & Options("version") & "\numplayers\" & Players.Count & "\maxplayers\" & Options("maxplayers") & "\mode\" & Options("mode"))
            For i As Integer = 0 To Players.Count - 1
                status.Append("\player_" & i & "\" & Players(i).Key & "\score_" & i & "\" & Players(i).Value & "\ping_" & i & "\" & (20 + i) & "\team_" & i & "\" & (i Mod 2 + 1))
            Next
            status.Append("\final\")
            addString(status.ToString())
        ElseIf text.StartsWith("BNDS") Then
            out.AddRange(Encoding.ASCII.GetBytes("BNDR")) : out.AddRange({0, 0})
            addPascal(Options("name") & " description") : addPascal(Options("mode")) : addPascal(Options("version"))
        ElseIf text.StartsWith("BNES") Then
            out.AddRange(Encoding.ASCII.GetBytes("BNER")) : out.AddRange({0, 0, 0, 0})
            out.Add(CByte(Options("name").Length)) : out.AddRange(Encoding.ASCII.GetBytes(Options("name")))
        ElseIf text.StartsWith("BNXI") Then
            out.AddRange(Encoding.ASCII.GetBytes("BNXR")) : out.AddRange({0, 0, 1})
            out.AddRange({0, 1, 40, CByte(Players.Count), CByte(CInt(Options("maxplayers"))), 0, 1, 0, 0, 0, 0, 100})
            out.Add(CByte(Options("mode").Length)) : out.AddRange(Encoding.ASCII.GetBytes(Options("mode")))
        ElseIf request.Length >= 2 AndAlso request(0) = 0 AndAlso request(1) = 2 Then
            Dim name As Byte() = Encoding.Unicode.GetBytes(Options("name") & vbNullChar)
            out.AddRange({0, 3, request(2), request(3)})
            For Each value As Integer In {0, 0, 88, 0, CInt(Options("maxplayers")), Players.Count, 88, name.Length, 0, 0, 0, 0, 0, 0}
                out.AddRange(BitConverter.GetBytes(value))
            Next
            out.AddRange(New Byte(31) {})
            out.AddRange(name)
        Else
            Return Nothing
        End If
        Return out.ToArray()
    End Function
End Module
