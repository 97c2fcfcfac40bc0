''' <summary>
''' A form that sends the telnet commands "servers" and "plys" through Main.TelnetSend, on load and
''' from two buttons, and shows the parsed replies. Each reply chunk must be passed in through
''' UpdateServerInformation, which calls ParseForServerDetails. That method uses two helpers that
''' find a marker and read the text after it. A label is written only when its value is found, so
''' fields missing from one chunk keep the values from earlier chunks.
''' </summary>
Public Class EmpyrionTelnetParser

    ''' <summary>
    ''' Returns the trimmed text from just after the marker to the end of the string, or "" if the
    ''' marker is absent or an error occurs; for example "= Port:     30000" gives start 1+12=13,
    ''' end 18, so Mid reads 5 characters, "30000".
    ''' </summary>
    Private Function GetServerInfoLine(strToFind As String, strTelnetString As String) As String
        Dim intPosStart As Integer = 0
        Dim intPosEnd As Integer = 0

        Try
            intPosStart = InStr(strTelnetString, strToFind)
            If intPosStart > 0 Then
                intPosStart += strToFind.Length
                intPosEnd = strTelnetString.Length + 1
                Return Trim(Mid(strTelnetString, intPosStart, intPosEnd - intPosStart))
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Reads a single token: the text after the marker up to the next space, for example "fps=59.8
    ''' heap=..." gives "59.8".
    ''' </summary>
    Private Function GetServerExtendedInfoLine(strToFind As String, strTelnetString As String) As String
        Dim intPosStart As Integer = 0
        Dim intPosEnd As Integer = 0

        Try
            intPosStart = InStr(strTelnetString, strToFind)
            If intPosStart > 0 Then
                intPosStart += strToFind.Length
                intPosEnd = InStr(intPosStart, strTelnetString, " ")
                ' With no space after the value, the value runs to the end of the string.
                If intPosEnd = 0 Then intPosEnd = strTelnetString.Length + 1
                Return Trim(Mid(strTelnetString, intPosStart, intPosEnd - intPosStart))
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Private Sub ParseForServerDetails(strTelnetString As String)
        Dim strTemp As String = ""

        ' Skipping empty results keeps a label's old value when this chunk lacks that field.
        strTemp = GetServerInfoLine("= Version:  ", strTelnetString)
        If strTemp <> "" Then lblVersion.Text = strTemp

        strTemp = GetServerInfoLine("= Port:     ", strTelnetString)
        If strTemp <> "" Then lblPort.Text = strTemp

        strTemp = GetServerInfoLine("= Mode:     ", strTelnetString)
        If strTemp <> "" Then lblMode.Text = strTemp

        strTemp = GetServerInfoLine("= Name:     ", strTelnetString)
        If strTemp <> "" Then lblName.Text = strTemp

        strTemp = GetServerInfoLine("= Seed:     ", strTelnetString)
        If strTemp <> "" Then lblSeed.Text = strTemp

        'Extended Details
        If InStr(strTelnetString, "Uptime=") > 0 And
           InStr(strTelnetString, "heap=") > 0 And
           InStr(strTelnetString, "fps=") > 0 And
           InStr(strTelnetString, "players=") > 0 And
           InStr(strTelnetString, "pfs=") > 0 Then

            ' Reached only when all five keys appear in the same chunk; "pfs=" is required here
            ' but never displayed.
            strTemp = GetServerExtendedInfoLine("Uptime=", strTelnetString)
            If strTemp <> "" Then lblUptime.Text = strTemp

            strTemp = GetServerExtendedInfoLine("heap=", strTelnetString)
            If strTemp <> "" Then lblHeap.Text = strTemp

            strTemp = GetServerExtendedInfoLine("fps=", strTelnetString)
            If strTemp <> "" Then lblFPS.Text = strTemp

            strTemp = GetServerExtendedInfoLine("players=", strTelnetString)
            If strTemp <> "" Then lblPlayers.Text = strTemp
        End If

        'Playfields
        If InStr(strTelnetString, "Playfield servers connected") > 0 Then
            lblPF01.Text = strTelnetString
        End If

        If InStr(strTelnetString, "Reserve processes: available: ") > 0 Then
            ' Shows the trimmed chunk without its first two characters.
            lblPF02.Text = Trim(strTelnetString).Substring(2, Trim(strTelnetString).Length - 2)
        End If

        'Players
        If InStr(strTelnetString, "Players connected ") > 0 Then
            txtPlayers.Text = strTelnetString
        End If

    End Sub
    Public Sub UpdateServerInformation(strTelnetString As String)
        'If this gets called to parse details from Telnet output

        ParseForServerDetails(strTelnetString)
    End Sub

    ''' <summary>
    ''' Both queries are sent at load so the labels fill without a button click.
    ''' </summary>
    Private Sub EmpyrionTelnetParser_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Request Information from Telnet
        Main.TelnetSend("servers")
        Main.TelnetSend("plys")
    End Sub
    Private Sub butGetInfo_Click(sender As Object, e As EventArgs) Handles butGetInfo.Click
        'Manual Request Information from Telnet

        Main.TelnetSend("servers")
    End Sub

    Private Sub butRetrievePlayers_Click(sender As Object, e As EventArgs) Handles butRetrievePlayers.Click
        Main.TelnetSend("plys")
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub
End Class
