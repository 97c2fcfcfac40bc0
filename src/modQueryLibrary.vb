Imports aQueryLib.aQueryLib
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Has the same Parameters and Players members as NWNServerQuery but no code to fill them.
''' </summary>
Public Class DummyQuery
    Public Parameters As New System.Collections.Specialized.StringDictionary
    Public Players As New aQueryLib.aQueryLib.PlayerCollection
End Class


Public Class NWNServerQuery
    Public Parameters As New System.Collections.Specialized.StringDictionary
    Public Players As New aQueryLib.aQueryLib.PlayerCollection

    ''' <summary>
    ''' strIPAddress must be a literal address, because IPAddress.Parse and Connect run before the
    ''' Try and their exceptions reach the caller. Failures inside the Try are swallowed, such as a
    ''' timeout, a short reply indexed past its end, or a duplicate key.
    ''' </summary>
    Sub QueryServer(ByVal strIPAddress As String, ByVal intPort As Integer)

        Dim udpClient As New UdpClient
        Dim udpBufferSize As Integer = 2048 'make a 2k buffer

        Dim bytesToSend() As Byte = {}
        Dim bytesToSend2() As Byte = {}
        Dim bytesToSend3() As Byte = {}
        Dim theFullAddress As System.Net.IPEndPoint

        theFullAddress = New System.Net.IPEndPoint(System.Net.IPAddress.Parse(strIPAddress), intPort)

        ' Connect sets the default remote host, so Send needs no endpoint and Receive only accepts
        ' datagrams from that host.
        udpClient.Connect(strIPAddress, intPort)


        Dim bndrRequest As New BNDR
        Dim bnerRequest As New BNER
        Dim bnxiRequest As New BNXR

        Dim recData(udpBufferSize) As Byte
        Dim recData2(udpBufferSize) As Byte
        Dim recData3(udpBufferSize) As Byte
        bytesToSend = System.Text.Encoding.ASCII.GetBytes(bndrRequest.SEND_DATA)
        bytesToSend2 = System.Text.Encoding.ASCII.GetBytes(bnerRequest.SEND_DATA)
        bytesToSend3 = System.Text.Encoding.ASCII.GetBytes(bnxiRequest.SEND_DATA)
        ' Each Receive blocks for at most 5000 ms, and a timeout throws a SocketException that the
        ' Catch below ignores.
        udpClient.Client.ReceiveTimeout = 5000
        Try

            ' Each request is followed at once by its Receive, so replies are matched to requests
            ' only by order.
            udpClient.Send(bytesToSend, bytesToSend.Length)

            ' Receive returns a new array sized to the datagram, replacing the preallocated
            ' buffer, and overwrites theFullAddress with the sender.
            recData = udpClient.Receive(theFullAddress)
            udpClient.Send(bytesToSend2, bytesToSend2.Length)
            recData2 = udpClient.Receive(theFullAddress)
            udpClient.Send(bytesToSend3, bytesToSend3.Length)
            recData3 = udpClient.Receive(theFullAddress)


            ' Parsing starts only after all three replies have arrived, so a timeout on any
            ' request leaves Parameters untouched.
            bndrRequest.ParseResponse(recData)
            bnerRequest.ParseResponse(recData2)
            bnxiRequest.ParseResponse(recData3)
            ' StringDictionary stores keys in lowercase and Add throws on an existing key, so a
            ' second call on the same instance stops at "hostname". Integer fields are turned into
            ' strings as they are added.
            With Parameters
                .Add("hostname", bnerRequest.sessionName)
                .Add("numplayers", bnxiRequest.currentPlayers)
                .Add("maxplayers", bnxiRequest.maxPlayers)
                .Add("version", bndrRequest.serverVersion)
                .Add("elc", bnxiRequest.elc)
                .Add("passworded", bnxiRequest.hasPassword)
                .Add("ilr", bnxiRequest.ilr)
                .Add("maxLevel", bnxiRequest.maxLevel)
                .Add("minLevel", bnxiRequest.minLevel)
                .Add("oneParty", bnxiRequest.oneParty)
                .Add("playerPause", bnxiRequest.playerPause)
                .Add("pvp", bnxiRequest.pvp)
                .Add("vaultMode", bnxiRequest.vaultMode)
                .Add("xp", bnxiRequest.xp)
                .Add("module", bnxiRequest.moduleName)
                .Add("description", bndrRequest.serverDescription)

            End With

        Catch ex As Exception

        End Try
        ' Runs after both success and caught failures, but not when Parse or Connect throw above.
        udpClient.Close()

    End Sub


End Class

Class BNDS 'request
    Public header As String = "BNDS"
    Public port As UInt16
End Class

Class BNDR 'response
    Public header As String = "BNDR"
    Public port As UInt16
    Public serverDescription As String
    Public moduleDescription As String
    Public serverVersion As String
    Public gameType As UInt16
    Public SEND_DATA As String = "BNDS" & vbNullChar

    ''' <summary>
    ''' Reads three strings, each preceded by a four-byte length field of which only the first byte
    ''' is used, so each length is 0–255. For example, a description length of 5 at byte 6 reads
    ''' bytes 10–14, giving endPoint 14. The module length is then read at byte 15, and its text
    ''' starts at 14+3+2=19.
    ''' </summary>
    Sub ParseResponse(ByVal theResponse() As Byte)
        Dim incrementer As Integer = 3
        Dim length As Integer = theResponse(6)
        Dim startPoint As Integer = 6 + incrementer + 1
        Dim endPoint As Integer = (startPoint + length) - 1
        serverDescription = System.Text.Encoding.ASCII.GetString(theResponse, startPoint, length)
        length = theResponse(endPoint + 1)
        ' Skips the four-byte length field that begins right after the previous string.
        startPoint = (endPoint + incrementer) + 2
        endPoint = (startPoint + length) - 1
        moduleDescription = System.Text.Encoding.ASCII.GetString(theResponse, startPoint, length)
        length = theResponse(endPoint + 1)
        startPoint = (endPoint + incrementer) + 2
        endPoint = (startPoint + length) - 1
        serverVersion = System.Text.Encoding.ASCII.GetString(theResponse, startPoint, length)
    End Sub
End Class

Class BNES
    Public header As String = "BNES"
    Public port As UInt16
    Public enumType As Byte
End Class

Public Class BNER 'response
    Public header As String = "BNER"
    Public protocol As Integer
    Public port As UInt16
    Public enumType As Byte
    Public sessionName As String
    Public SEND_DATA As String = "BNES" & vbNullChar & Chr(&H14)

    Sub ParseResponse(ByVal theResponse() As Byte)

        ' Uses a one-byte length at offset 8 with the name following it, so a length of 12 reads
        ' bytes 9–20.
        Dim length As Integer = theResponse(8)
        Dim startPoint As Integer = 9

        sessionName = System.Text.Encoding.ASCII.GetString(theResponse, startPoint, length)

    End Sub
End Class

Class BNXI  'request
    Public header As String = "BNXI"
    Public port As UInt16

    'request more info
End Class

Class BNXR  'response
    Public header As String = "BNXR"
    Public port As UInt16
    Public bnxiVersionNumber As Integer

    Public hasPassword As Integer
    Public minLevel As Integer
    Public maxLevel As Integer
    Public currentPlayers As Integer
    Public maxPlayers As Integer
    Public vaultMode As Integer
    Public pvp As Integer
    Public playerPause As Integer
    Public oneParty As Integer
    Public elc As Integer
    Public ilr As Integer
    Public xp As Integer
    Public moduleName As String

    Public SEND_DATA As String = "BNXI" & vbNullChar & Chr(&H14)
    ''' <summary>
    ''' Stores twelve single-byte settings from offsets 7–18, each as 0–255. The module name
    ''' follows, with a one-byte length at 19 and its text from 20.
    ''' </summary>
    Sub ParseResponse(ByVal theResponse() As Byte)

        hasPassword = theResponse(7)
        minLevel = theResponse(8)
        maxLevel = theResponse(9)
        currentPlayers = theResponse(10)
        maxPlayers = theResponse(11)
        vaultMode = theResponse(12)
        pvp = theResponse(13)
        playerPause = theResponse(14)
        oneParty = theResponse(15)
        elc = theResponse(16)
        ilr = theResponse(17)
        xp = theResponse(18)
        Dim length As Integer = theResponse(19)
        Dim startPoint As Integer = 20

        moduleName = System.Text.Encoding.ASCII.GetString(theResponse, startPoint, length)

    End Sub


End Class
