' Stand-in for the aQueryLib game server query library, which cannot be had. It holds only what Game
' Server Manager calls: GameServer.QueryServer asks a server over UDP by Valve's Source queries
' (A2S_INFO, A2S_PLAYER, A2S_RULES) or by the plain-text backslash status query, and fills Parameters
' and Players from the answers.
Imports System.Collections.Specialized
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' QueryServer empties Parameters and Players, then runs QuerySource unless the type is Common, and
''' runs QueryCommon unless the type is Source, but only when QuerySource filled no Parameters, so
''' Unknown falls back to the status query. A SocketException, such as a receive timeout, ends only
''' that query. Each query opens its own UdpClient connected to the host and port, with Timeout as
''' its receive timeout. When an answer's type byte is 0x41, SourceRequest sends the request once
''' more with the four challenge bytes, then drops the four-byte header.
''' </summary>
Public Class aQueryLib

    Public Enum GameType
        Common = 0
        Source = 1
        Unknown = 2
    End Enum

    Public Class Player
        Public Property Name As String = ""
        Public Property Ping As Integer
        Public Property Score As Integer
        Public Property Time As TimeSpan
        Public Property Team As String = ""
    End Class

    Public Class PlayerCollection
        Inherits List(Of Player)
    End Class

    Public Class GameServer
        Private ReadOnly _Host As String
        Private ReadOnly _Port As Integer
        Private ReadOnly _Type As GameType
        Public Property Parameters As New StringDictionary
        Public Property Players As New PlayerCollection
        Public Property Timeout As Integer = 3000

        Public Sub New(host As String, port As Integer, type As GameType)
            _Host = host
            _Port = port
            _Type = type
        End Sub

        ''' <summary>Asks the server; with no answer Parameters and Players stay empty.</summary>
        Public Sub QueryServer()
            Parameters.Clear()
            Players.Clear()
            Try
                If _Type <> GameType.Common Then QuerySource()
            Catch ex As SocketException
            End Try
            Try
                If _Type <> GameType.Source AndAlso Parameters.Count = 0 Then QueryCommon()
            Catch ex As SocketException
            End Try
        End Sub

        Private Function Exchange(client As UdpClient, request As Byte()) As Byte()
            client.Send(request, request.Length)
            Dim remote As New IPEndPoint(IPAddress.Any, 0)
            Return client.Receive(remote)
        End Function

        ''' <summary>Sends a Source query with its challenge step and returns the answer past its four-byte header.</summary>
        Private Function SourceRequest(client As UdpClient, header As Byte, payload As Byte(), challenge As Byte()) As Byte()
            Dim request As New List(Of Byte)({&HFF, &HFF, &HFF, &HFF, header})
            request.AddRange(payload)
            If challenge IsNot Nothing Then request.AddRange(challenge)
            Dim reply As Byte() = Exchange(client, request.ToArray())
            If reply.Length >= 9 AndAlso reply(4) = &H41 Then
                request = New List(Of Byte)({&HFF, &HFF, &HFF, &HFF, header})
                request.AddRange(payload)
                request.AddRange(reply.Skip(5).Take(4))
                reply = Exchange(client, request.ToArray())
            End If
            Return reply.Skip(4).ToArray()
        End Function

        Private Shared Function ReadString(data As Byte(), ByRef pos As Integer) As String
            Dim start As Integer = pos
            Do While pos < data.Length AndAlso data(pos) <> 0
                pos += 1
            Loop
            Dim text As String = Encoding.UTF8.GetString(data, start, pos - start)
            pos += 1
            Return text
        End Function

        Private Sub QuerySource()
            Using client As New UdpClient()
                client.Client.ReceiveTimeout = Timeout
                client.Connect(_Host, _Port)
                Dim info As Byte() = SourceRequest(client, &H54, Encoding.ASCII.GetBytes("Source Engine Query" & vbNullChar), Nothing)
                If info(0) <> &H49 Then Exit Sub
                Dim pos As Integer = 2
                Parameters("hostname") = ReadString(info, pos)
                Parameters("map") = ReadString(info, pos)
                Parameters("folder") = ReadString(info, pos)
                Parameters("game") = ReadString(info, pos)
                pos += 2
                Parameters("numplayers") = info(pos).ToString()
                Parameters("maxplayers") = info(pos + 1).ToString()
                Parameters("bots") = info(pos + 2).ToString()
                pos += 7
                Parameters("version") = ReadString(info, pos)

                Dim unset As Byte() = {&HFF, &HFF, &HFF, &HFF}
                Dim playerData As Byte() = SourceRequest(client, &H55, {}, unset)
                If playerData(0) = &H44 Then
                    pos = 2
                    For i As Integer = 1 To playerData(1)
                        pos += 1
                        Dim p As New Player With {.Name = ReadString(playerData, pos), .Score = BitConverter.ToInt32(playerData, pos)}
                        p.Time = TimeSpan.FromSeconds(Math.Floor(BitConverter.ToSingle(playerData, pos + 4)))
                        pos += 8
                        Players.Add(p)
                    Next
                End If

                Dim rules As Byte() = SourceRequest(client, &H56, {}, unset)
                If rules(0) = &H45 Then
                    pos = 3
                    For i As Integer = 1 To BitConverter.ToInt16(rules, 1)
                        Dim key As String = ReadString(rules, pos)
                        Parameters(key) = ReadString(rules, pos)
                    Next
                End If
            End Using
        End Sub

        Private Sub QueryCommon()
            Using client As New UdpClient()
                client.Client.ReceiveTimeout = Timeout
                client.Connect(_Host, _Port)
                Dim reply As String = Encoding.UTF8.GetString(Exchange(client, Encoding.ASCII.GetBytes("\status\")))
                Dim parts As String() = reply.Trim(vbNullChar).Split("\"c)
                Dim values As New Dictionary(Of String, String)
                For i As Integer = 1 To parts.Length - 2 Step 2
                    values(parts(i)) = parts(i + 1)
                Next
                For n As Integer = 0 To 999
                    Dim name As String = Nothing
                    If Not values.TryGetValue("player_" & n, name) Then Exit For
                    Dim p As New Player With {.Name = name}
                    If values.ContainsKey("score_" & n) Then p.Score = Val(values("score_" & n))
                    If values.ContainsKey("ping_" & n) Then p.Ping = Val(values("ping_" & n))
                    If values.ContainsKey("team_" & n) Then p.Team = values("team_" & n)
                    Players.Add(p)
                Next
                For Each kv In values
                    If Not System.Text.RegularExpressions.Regex.IsMatch(kv.Key, "^(player|score|ping|team)_\d+$") AndAlso kv.Key <> "final" AndAlso kv.Key <> "queryid" Then Parameters(kv.Key) = kv.Value
                Next
            End Using
        End Sub
    End Class
End Class
