''' <summary>
''' Loads the saved server launch line into the form's controls, keeps that line in step with the
''' controls as the user edits them, and can store it back or copy it. On load,
''' BuildFormControlValuesFromCommandLine reads the "ProgramParameters" option, splits it into the
''' "?"-separated key=value part and the " -" switch part, and sets the matching controls. If the
''' line cannot be read, it builds a new one from the controls instead. Each control's change
''' handler calls BuildCommandLineFromForm, which rewrites txtCommandLine from scratch. The shared
''' flag bolFormLoaded stops those handlers from overwriting the saved text while the loader is
''' still setting controls, and butSet writes the text back to the same option.
''' </summary>
Public Class GravCommandLine

    ''' <summary>
    ''' Stays False while the loader sets controls, so each change event they fire reaches
    ''' BuildCommandLineFromForm as a no-op. Once True, any control change regenerates the whole
    ''' line and drops parameters this form does not know.
    ''' </summary>
    Private bolFormLoaded As Boolean = False

    ''' <summary>
    ''' Only recognised keys change a control. Keys are matched after LCase, and parts without "="
    ''' (such as "brokerstart" and "steamsockets") are skipped. An option missing from the line
    ''' leaves its control at its designer value, and only "localaddress" is read from the switch
    ''' part. Any exception, such as CDec on a non-number or a NumericUpDown value outside its
    ''' Minimum..Maximum, abandons the parse partway and regenerates the line from whatever the
    ''' controls hold at that point.
    ''' </summary>
    Private Sub BuildFormControlValuesFromCommandLine()
        Try
            Dim ctr As Integer = -1
            Dim strParameter As String = ""
            Dim strValue As String = ""
            txtCommandLine.Text = CustomConfig.Config.GetOption("ProgramParameters", "")
            Dim strQuestionMarkString As String
            Dim strSpaceString As String
            Dim intQuestionMark As Integer
            ' The switches start at the first " -" after the last quote, so a quoted value may hold
            ' " -". An empty saved line, or one with no " -", gives 0 here; Mid then gets a length
            ' of -1 and throws, so the catch block rebuilds the line from the form defaults.
            intQuestionMark = InStr(InStrRev(txtCommandLine.Text, Chr(34)) + 1, txtCommandLine.Text, " -")
            ' For "a?Port=7777 -seekfreeloadingserver -localaddress", intQuestionMark is 12 (the
            ' blank before "-seek"), so this takes "a?Port=7777" and the next line takes "
            ' -seekfreeloadingserver -localaddress".
            strQuestionMarkString = Mid(txtCommandLine.Text, 1, intQuestionMark - 1)
            strSpaceString = Mid(txtCommandLine.Text, intQuestionMark)
            Dim intCounter As Integer
            ' Splits on each "?" that is not inside quotes.
            Dim strSplitQuestionMarks() As String = System.Text.RegularExpressions.Regex.Split(strQuestionMarkString, "\?(?=(?:[^""]*""[^""]*"")*[^""]*$)")
            ' A single element means there is no "?" outside quotes, so there are no key=value
            ' pairs to read; the controls keep their defaults and the rebuilt line replaces the
            ' saved text.
            If UBound(strSplitQuestionMarks) = 0 Then
                bolFormLoaded = True
                BuildCommandLineFromForm()
            Else
                For intCounter = 0 To UBound(strSplitQuestionMarks)
                    ' Only the first "=" counts, so a value may itself contain "=".
                    ctr = InStr(strSplitQuestionMarks(intCounter), "=")
                    If (ctr > 0) Then
                        ' For ServerName="My Server" this gives "servername" and a value still
                        ' wrapped in its quotes; the servername case below strips them.
                        strParameter = LCase(Mid(strSplitQuestionMarks(intCounter), 1, ctr - 1))
                        strValue = Mid(strSplitQuestionMarks(intCounter), ctr + 1)
                        Select Case strParameter
                            Case "port"
                                ' CDec throws on a non-numeric value and the Value setter throws
                                ' outside the control's range; either way the catch block rebuilds
                                ' the line from the form.
                                numPort.Value = CDec(strValue)
                            Case "peerport"
                                numClientPort.Value = CDec(strValue)
                            Case "queryport"
                                numQueryPort.Value = CDec(strValue)
                            Case "maxplayers"
                                numMaxPlayers.Value = CDec(strValue)
                            Case "servername"
                                ' Replace removes every quote in the value, not just the outer
                                ' pair that the builder adds around it.
                                txtServerName.Text = Replace(strValue, Chr(34), "")
                            Case "gamepassword"
                                ' Checking the box first fires its handler, which enables the text
                                ' box before the value is filled in; with bolFormLoaded still
                                ' False, that handler's rebuild does nothing.
                                chkGamePassword.Checked = True
                                txtGamePassword.Text = strValue
                            Case "adminpassword"
                                chkAdminPassword.Checked = True
                                txtAdminPassword.Text = strValue
                            Case "allowpvp"
                                ' Only a value that converts to exactly 1 checks the box; 0 or 2
                                ' clears it, and a non-number throws to the catch block.
                                If CDbl(strValue) = 1 Then
                                    chkPVP.Checked = True
                                Else
                                    chkPVP.Checked = False
                                End If
                            Case "clouddir"
                                chkCloudFolder.Checked = True
                                txtCloudFolder.Text = Replace(strValue, Chr(34), "")
                            Case "multihome"
                                chkMultihome.Checked = True
                                txtMultiHome.Text = strValue
                            Case "planetmanagername"
                                chkMetaverse.Checked = True
                                txtMetaverse.Text = Replace(strValue, Chr(34), "")
                            Case "planetportoffset"
                                chkMetaversePortOffset.Checked = True
                                numPortOffset.Value = CDec(strValue)
                            Case "planetcdo"
                                chkPlanetCDO.Checked = True
                                txtPlanetCDO.Text = Replace(strValue, Chr(34), "")
                            Case "steamdontadvertise"
                                If CDbl(strValue) = 1 Then
                                    chkDontAdvertiseOnSteam.Checked = True
                                Else
                                    chkDontAdvertiseOnSteam.Checked = False
                                End If
                            Case "homeplanetonly"
                                If CDbl(strValue) = 1 Then
                                    chkOnlyStartHomePlanet.Checked = True
                                Else
                                    chkOnlyStartHomePlanet.Checked = False
                                End If
                            Case "numhomeplanets"
                                chkMultipleHomePlanets.Checked = True
                                numMultipleHomePlanets.Value = CDec(strValue)
                            Case "dobasedecay"
                                If CDbl(strValue) = 1 Then
                                    chkBasesDecay.Checked = True
                                Else
                                    chkBasesDecay.Checked = False
                                End If
                        End Select
                    End If
                Next
            End If
            ' strSpaceString always begins with " -" here, so the first element is empty and the
            ' switch names follow, e.g. "", "seekfreeloadingserver", "localaddress".
            Dim strSpaceSplit() As String = Split(strSpaceString, " -")
            If UBound(strSpaceSplit) = 0 Then
                bolFormLoaded = True
                BuildCommandLineFromForm()
            Else

                For intCounter = 0 To UBound(strSpaceSplit)
                    ' Matching is exact and case-sensitive, so a switch with extra text or
                    ' different case is ignored; "localaddress" can only check its box, never
                    ' clear it.
                    Select Case strSpaceSplit(intCounter)
                        Case "localaddress"
                            chkLocalAddress.Checked = True
                        Case "seekfreeloadingserver"

                        Case "unattended"

                    End Select
                Next
            End If
        Catch ex As Exception
            ' Also reached when the saved line is empty or has no " -". Setting the flag first
            ' lets the rebuild run, and the rebuilt line replaces the saved text.
            bolFormLoaded = True
            BuildCommandLineFromForm()
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the whole line on every call: a fixed head, the "?" parameters in a fixed order,
    ''' then the fixed " -seekfreeloadingserver" switch and the optional " -localaddress". Port,
    ''' PeerPort, QueryPort, MaxPlayers, ServerName, allowpvp and DoBaseDecay are always written;
    ''' the rest only when their box is checked. SteamDontAdvertise and HomePlanetOnly are written
    ''' only as =1, so an unchecked box leaves them out rather than writing 0, and the loader then
    ''' keeps that box's designer value.
    ''' </summary>
    Private Sub BuildCommandLineFromForm()
        If bolFormLoaded = True Then
            Dim strStartingPart As String = "brokerstart?steamsockets"
            ' This leading " -" is what the loader searches for to find where the "?" part ends.
            Dim strEndingPart As String = " -seekfreeloadingserver"
            Dim strQuestionMark As String = "?"
            Dim strMiddlePart As String = ""
            Dim strSpacesPart As String = ""
            ' Written straight after the head, ahead of Port; the loader matches keys by name, so
            ' their order does not matter to it.
            If chkPlanetCDO.Checked = True Then
                strMiddlePart += strQuestionMark & "PlanetCDO=" & Chr(34) & txtPlanetCDO.Text & Chr(34)
            End If
            ' The NumericUpDown Decimal becomes text through string concatenation; the loader
            ' reads it back with CDec.
            strMiddlePart += strQuestionMark & "Port=" & numPort.Value
            strMiddlePart += strQuestionMark & "PeerPort=" & numClientPort.Value
            strMiddlePart += strQuestionMark & "QueryPort=" & numQueryPort.Value
            strMiddlePart += strQuestionMark & "MaxPlayers=" & numMaxPlayers.Value
            ' Quoted so the value may contain "?" or " -" without breaking the loader's splits; a
            ' quote typed into the name would break that pairing.
            strMiddlePart += strQuestionMark & "ServerName=" & Chr(34) & txtServerName.Text & Chr(34)
            ' Passwords and MultiHome are written without quotes, so they may not contain "?" or "
            ' -": the reader splits on both outside quotes.
            If chkGamePassword.Checked = True Then strMiddlePart += strQuestionMark & "GamePassword=" & txtGamePassword.Text
            If chkAdminPassword.Checked = True Then strMiddlePart += strQuestionMark & "AdminPassword=" & txtAdminPassword.Text
            If chkCloudFolder.Checked = True Then strMiddlePart += strQuestionMark & "CloudDir=" & Chr(34) & txtCloudFolder.Text & Chr(34)
            If chkMultihome.Checked = True Then strMiddlePart += strQuestionMark & "MultiHome=" & txtMultiHome.Text
            If chkMetaverse.Checked = True Then strMiddlePart += strQuestionMark & "PlanetManagerName=" & Chr(34) & txtMetaverse.Text & Chr(34)
            If chkMetaversePortOffset.Checked = True Then strMiddlePart += strQuestionMark & "PlanetPortOffset=" & numPortOffset.Value
            If chkDontAdvertiseOnSteam.Checked = True Then strMiddlePart += strQuestionMark & "SteamDontAdvertise=1"
            If chkPVP.Checked = True Then
                strMiddlePart += strQuestionMark & "allowpvp=1"
            Else
                strMiddlePart += strQuestionMark & "allowpvp=0"
            End If
            If chkOnlyStartHomePlanet.Checked = True Then strMiddlePart += strQuestionMark & "HomePlanetOnly=1"
            If chkMultipleHomePlanets.Checked = True Then strMiddlePart += strQuestionMark & "NumHomePlanets=" & numMultipleHomePlanets.Value
            If chkBasesDecay.Checked = True Then
                strMiddlePart += strQuestionMark & "DoBaseDecay=1"
            Else
                strMiddlePart += strQuestionMark & "DoBaseDecay=0"
            End If
            If chkLocalAddress.Checked = True Then strSpacesPart += " -localaddress"
            ' With every optional box unchecked this gives
            ' brokerstart?steamsockets?Port=..?PeerPort=..?QueryPort=..?MaxPlayers=..?ServerName=".."?allowpvp=0?DoBaseDecay=0
            ' -seekfreeloadingserver.
            txtCommandLine.Text = strStartingPart & strMiddlePart & strEndingPart & strSpacesPart
        End If
    End Sub

    Private Sub butCopy_Click(sender As Object, e As EventArgs) Handles butCopy.Click
        Clipboard.SetText(txtCommandLine.Text)
        MsgBox("Command line copied to clipboard. You can now paste it in the command line box in server settings.", vbInformation)
    End Sub

    Private Sub butClose_Click(sender As Object, e As EventArgs) Handles butClose.Click
        Me.Close()
    End Sub

    Private Sub GravCommandLine_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setting the index fires its handler, which does nothing yet because bolFormLoaded is
        ' still False.
        cboPlanetMoon.SelectedIndex = 0
        ' Must run before the flag is set so that change events cannot overwrite the saved line
        ' mid-parse. On success the saved text stays shown as is, including unknown parameters,
        ' until the first control change regenerates it.
        BuildFormControlValuesFromCommandLine()
        ' From here on, every handler regenerates the line.
        bolFormLoaded = True
    End Sub

    Private Sub txtServerName_TextChanged(sender As Object, e As EventArgs) Handles txtServerName.TextChanged
        BuildCommandLineFromForm()
    End Sub

    Private Sub numMaxPlayers_ValueChanged(sender As Object, e As EventArgs) Handles numMaxPlayers.ValueChanged
        BuildCommandLineFromForm()
    End Sub

    Private Sub chkGamePassword_CheckedChanged(sender As Object, e As EventArgs) Handles chkGamePassword.CheckedChanged
        BuildCommandLineFromForm()
        ' Clearing the text fires txtGamePassword_TextChanged, which rebuilds once more; the
        ' rebuild above already leaves GamePassword out because the box is unchecked.
        If chkGamePassword.Checked = False Then
            txtGamePassword.Enabled = False
            txtGamePassword.Text = ""
        Else
            txtGamePassword.Enabled = True
        End If
    End Sub

    Private Sub txtGamePassword_TextChanged(sender As Object, e As EventArgs) Handles txtGamePassword.TextChanged
        BuildCommandLineFromForm()
    End Sub

    Private Sub txtAdminPassword_TextChanged(sender As Object, e As EventArgs) Handles txtAdminPassword.TextChanged
        BuildCommandLineFromForm()
    End Sub

    Private Sub numPort_ValueChanged(sender As Object, e As EventArgs) Handles numPort.ValueChanged
        BuildCommandLineFromForm()
    End Sub

    Private Sub numClientPort_ValueChanged(sender As Object, e As EventArgs) Handles numClientPort.ValueChanged
        BuildCommandLineFromForm()
    End Sub

    Private Sub numQueryPort_ValueChanged(sender As Object, e As EventArgs) Handles numQueryPort.ValueChanged
        BuildCommandLineFromForm()
    End Sub

    Private Sub chkPVP_CheckedChanged(sender As Object, e As EventArgs) Handles chkPVP.CheckedChanged
        BuildCommandLineFromForm()
    End Sub


    Private Sub chkAdminPassword_CheckedChanged(sender As Object, e As EventArgs) Handles chkAdminPassword.CheckedChanged
        BuildCommandLineFromForm()
        ' Same pattern as the game password: clearing the text triggers a second rebuild, and
        ' AdminPassword is already omitted.
        If chkAdminPassword.Checked = False Then
            txtAdminPassword.Enabled = False
            txtAdminPassword.Text = ""
        Else
            txtAdminPassword.Enabled = True
        End If
    End Sub

    Private Sub chkCloudFolder_CheckedChanged(sender As Object, e As EventArgs) Handles chkCloudFolder.CheckedChanged
        BuildCommandLineFromForm()
        If chkCloudFolder.Checked = False Then
            txtCloudFolder.Enabled = False
            txtCloudFolder.Text = ""
        Else
            txtCloudFolder.Enabled = True
        End If
    End Sub

    Private Sub chkMultihome_CheckedChanged(sender As Object, e As EventArgs) Handles chkMultihome.CheckedChanged
        BuildCommandLineFromForm()
        If chkMultihome.Checked = False Then
            txtMultiHome.Enabled = False
            txtMultiHome.Text = ""
        Else
            txtMultiHome.Enabled = True
        End If
    End Sub

    Private Sub txtCloudFolder_TextChanged(sender As Object, e As EventArgs) Handles txtCloudFolder.TextChanged
        BuildCommandLineFromForm()

    End Sub

    Private Sub txtMultiHome_TextChanged(sender As Object, e As EventArgs) Handles txtMultiHome.TextChanged
        BuildCommandLineFromForm()
    End Sub

    Private Sub butSet_Click(sender As Object, e As EventArgs) Handles butSet.Click
        ' Stores exactly what the box shows; the next time this form loads, it parses that text
        ' back into controls.
        CustomConfig.Config.SetOption("ProgramParameters", txtCommandLine.Text)
        MsgBox("Command line has now been set.", vbInformation)
    End Sub

    Private Sub chkMetaverse_CheckedChanged(sender As Object, e As EventArgs) Handles chkMetaverse.CheckedChanged
        BuildCommandLineFromForm()
        If chkMetaverse.Checked = False Then
            txtMetaverse.Enabled = False
            txtMetaverse.Text = ""
        Else
            txtMetaverse.Enabled = True
        End If
    End Sub

    Private Sub txtMetaverse_TextChanged(sender As Object, e As EventArgs) Handles txtMetaverse.TextChanged
        BuildCommandLineFromForm()
    End Sub

    Private Sub chkLocalAddress_CheckedChanged(sender As Object, e As EventArgs) Handles chkLocalAddress.CheckedChanged
        BuildCommandLineFromForm()
    End Sub

    Private Sub chkMetaversePortOffset_CheckedChanged(sender As Object, e As EventArgs) Handles chkMetaversePortOffset.CheckedChanged
        BuildCommandLineFromForm()
        If chkMetaversePortOffset.Checked = False Then
            ' The offset keeps its value while disabled. The builder leaves it out anyway, since
            ' it tests the check box and not the number control.
            numPortOffset.Enabled = False
        Else
            numPortOffset.Enabled = True
        End If
    End Sub

    Private Sub numPortOffset_ValueChanged(sender As Object, e As EventArgs) Handles numPortOffset.ValueChanged
        BuildCommandLineFromForm()
    End Sub

    Private Sub txtPlanetCDO_TextChanged(sender As Object, e As EventArgs) Handles txtPlanetCDO.TextChanged
        BuildCommandLineFromForm()
    End Sub

    Private Sub chkPlanetCDO_CheckedChanged(sender As Object, e As EventArgs) Handles chkPlanetCDO.CheckedChanged
        BuildCommandLineFromForm()
        If chkPlanetCDO.Checked = False Then
            txtPlanetCDO.Enabled = False
            txtPlanetCDO.Text = ""
        Else
            txtPlanetCDO.Enabled = True
        End If
    End Sub

    Private Sub chkDontAdvertiseOnSteam_CheckedChanged(sender As Object, e As EventArgs) Handles chkDontAdvertiseOnSteam.CheckedChanged
        BuildCommandLineFromForm()
    End Sub


    Private Sub cboPlanetMoon_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPlanetMoon.SelectedIndexChanged
        BuildCommandLineFromForm()
    End Sub

    Private Sub chkOnlyStartHomePlanet_CheckedChanged(sender As Object, e As EventArgs) Handles chkOnlyStartHomePlanet.CheckedChanged
        BuildCommandLineFromForm()
    End Sub

    Private Sub chkMultipleHomePlanets_CheckedChanged(sender As Object, e As EventArgs) Handles chkMultipleHomePlanets.CheckedChanged
        BuildCommandLineFromForm()
        ' As with the port offset, the count is kept while disabled and is written only when the
        ' box is checked.
        If chkMultipleHomePlanets.Checked = False Then
            numMultipleHomePlanets.Enabled = False
        Else
            numMultipleHomePlanets.Enabled = True
        End If
    End Sub

    Private Sub numMultipleHomePlanets_ValueChanged(sender As Object, e As EventArgs) Handles numMultipleHomePlanets.ValueChanged
        BuildCommandLineFromForm()
    End Sub

    Private Sub chkBasesDecay_CheckedChanged(sender As Object, e As EventArgs) Handles chkBasesDecay.CheckedChanged
        BuildCommandLineFromForm()
    End Sub

End Class
