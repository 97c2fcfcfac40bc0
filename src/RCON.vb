Imports System.Net
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' Client for the Source RCON protocol over TCP. Each packet is its little-endian size, id and type,
''' then the body and two NUL bytes. One instance is used again after Disconnect: Auth opens a new
''' connection each time.
''' </summary>
Public Class RCON
    Private Const SERVERDATA_AUTH As Integer = 3
    Private Const SERVERDATA_AUTH_RESPONSE As Integer = 2
    Private Const SERVERDATA_EXECCOMMAND As Integer = 2

    Private strPassword As String = ""
    Private ipServer As IPAddress = IPAddress.Loopback
    Private intPort As Integer = 27015
    Private tcpClient As TcpClient
    Private netStream As NetworkStream
    Private bolAuthenticated As Boolean = False
    Private intNextId As Integer = 1
    Private ReadOnly objLock As New Object

    Public Sub SetPassword(ByVal strNewPassword As String)
        strPassword = strNewPassword
    End Sub

    Public Sub SetServer(ByVal ipAddress As IPAddress, ByVal intServerPort As Integer)
        ipServer = ipAddress
        intPort = intServerPort
    End Sub

    ''' <summary>True while an authenticated connection is open and the server has not closed it.</summary>
    Public ReadOnly Property IsConnected As Boolean
        Get
            Dim client As TcpClient = tcpClient
            If client Is Nothing OrElse Not bolAuthenticated Then Return False
            Try
                If Not client.Connected Then Return False
                Return Not (client.Client.Poll(0, SelectMode.SelectRead) AndAlso client.Client.Available = 0)
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property

    ''' <summary>Connects and sends the password; False when the server refuses it or cannot be reached.</summary>
    Public Function Auth() As Boolean
        SyncLock objLock
            Disconnect()
            Try
                tcpClient = New TcpClient()
                tcpClient.Connect(ipServer, intPort)
                netStream = tcpClient.GetStream()
                netStream.ReadTimeout = 5000
                Dim intId As Integer = SendPacket(SERVERDATA_AUTH, strPassword)
                Do
                    Dim packet = ReadPacket()
                    If packet.Item2 = SERVERDATA_AUTH_RESPONSE Then
                        bolAuthenticated = (packet.Item1 = intId)
                        Exit Do
                    End If
                Loop
            Catch ex As Exception
                bolAuthenticated = False
            End Try
            If Not bolAuthenticated Then Disconnect()
            Return bolAuthenticated
        End SyncLock
    End Function

    Public Sub Disconnect()
        SyncLock objLock
            bolAuthenticated = False
            If tcpClient IsNot Nothing Then tcpClient.Close()
            tcpClient = Nothing
            netStream = Nothing
        End SyncLock
    End Sub

    ''' <summary>
    ''' Runs a command and returns the body of the answer. With bolMultiPacket, answer packets that
    ''' follow within a second are added to it.
    ''' </summary>
    Public Function SendCommand(ByVal strCommand As String, ByVal bolMultiPacket As Boolean) As String
        SyncLock objLock
            If Not IsConnected Then Throw New InvalidOperationException("RCON connection not established.")
            Try
                SendPacket(SERVERDATA_EXECCOMMAND, strCommand)
                Dim strReply As String = ReadPacket().Item3
                If bolMultiPacket Then
                    netStream.ReadTimeout = 1000
                    Try
                        Do
                            strReply &= ReadPacket().Item3
                        Loop
                    Catch ex As IO.IOException
                    End Try
                    netStream.ReadTimeout = 5000
                End If
                Return strReply
            Catch ex As Exception
                Disconnect()
                Throw
            End Try
        End SyncLock
    End Function

    Private Function SendPacket(ByVal intType As Integer, ByVal strBody As String) As Integer
        Dim intId As Integer = intNextId
        intNextId += 1
        Dim bytBody As Byte() = Encoding.UTF8.GetBytes(strBody)
        Dim packet As New List(Of Byte)
        packet.AddRange(BitConverter.GetBytes(bytBody.Length + 10))
        packet.AddRange(BitConverter.GetBytes(intId))
        packet.AddRange(BitConverter.GetBytes(intType))
        packet.AddRange(bytBody)
        packet.AddRange({0, 0})
        netStream.Write(packet.ToArray(), 0, packet.Count)
        Return intId
    End Function

    ''' <summary>Reads one packet: its id, type and body.</summary>
    Private Function ReadPacket() As Tuple(Of Integer, Integer, String)
        Dim intSize As Integer = BitConverter.ToInt32(ReadBytes(4), 0)
        Dim bytPacket As Byte() = ReadBytes(intSize)
        Return Tuple.Create(BitConverter.ToInt32(bytPacket, 0), BitConverter.ToInt32(bytPacket, 4), Encoding.UTF8.GetString(bytPacket, 8, Math.Max(0, intSize - 10)))
    End Function

    Private Function ReadBytes(ByVal intCount As Integer) As Byte()
        Dim bytData(intCount - 1) As Byte
        Dim intRead As Integer = 0
        Do While intRead < intCount
            Dim intGot As Integer = netStream.Read(bytData, intRead, intCount - intRead)
            If intGot = 0 Then Throw New IO.IOException("RCON connection closed.")
            intRead += intGot
        Loop
        Return bytData
    End Function
End Class
