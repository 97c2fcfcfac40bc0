Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Namespace FreelancerQuery

    ''' <summary>
    ''' Asks a Freelancer server for its name and players with the DirectPlay 8 enumeration query it
    ''' answers on its UDP port.
    ''' </summary>
    Public Class Network
        Public Property Port As Integer = 2302
        Public Property Name As String = ""
        Public Property PlayerCount As Integer = 0
        Public Property PlayerMaximum As Integer = 0
        Public Property Timeout As Integer = 3000

        ''' <summary>
        ''' Sends the query (lead byte 0, command 2 for an enumeration, a two-byte payload tag, and
        ''' type 2 for no application GUID) and reads the answer; False when nothing answers.
        ''' </summary>
        Public Function QueryServer(ByVal strHost As String) As Boolean
            Try
                Using udpClient As New UdpClient()
                    udpClient.Client.ReceiveTimeout = Timeout
                    udpClient.Connect(strHost, Port)
                    Dim bytQuery As Byte() = {&H0, &H2, &H47, &H53, &H2}
                    udpClient.Send(bytQuery, bytQuery.Length)
                    Dim remote As New IPEndPoint(IPAddress.Any, 0)
                    Return ParseResponse(udpClient.Receive(remote))
                End Using
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Reads the enumeration answer (command 3): after its four-byte header come the reply and
        ''' application description fields, as little-endian DWORDs; offsets count from byte 4 and
        ''' the session name is UTF-16.
        ''' </summary>
        Private Function ParseResponse(ByVal bytReply As Byte()) As Boolean
            If bytReply.Length < 92 OrElse bytReply(0) <> &H0 OrElse bytReply(1) <> &H3 Then Return False
            PlayerMaximum = BitConverter.ToInt32(bytReply, 20)
            PlayerCount = BitConverter.ToInt32(bytReply, 24)
            Dim intNameOffset As Integer = BitConverter.ToInt32(bytReply, 28) + 4
            Dim intNameSize As Integer = BitConverter.ToInt32(bytReply, 32)
            Name = Encoding.Unicode.GetString(bytReply, intNameOffset, intNameSize).TrimEnd(vbNullChar)
            Return True
        End Function
    End Class

End Namespace
