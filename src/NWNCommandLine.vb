' Edits the server's launch parameter string through a form: the stored "ProgramParameters" option
' is split into form controls, and the string is rebuilt from those controls whenever one of them
' changes. On load the module combo box is filled from module files found near the configured
' program location and in the user's documents, and then the stored line is parsed. The parse
' happens while bolFormLoaded is still False, so the change events it raises cannot overwrite the
' text being parsed. After loading, every change handler calls BuildCommandLineFromForm, and the
' result can be copied to the clipboard or saved back to the same option.
Option Explicit On
Imports System.IO
Imports _Game_Server_Manager.Common

Public Class NWNCommandLine

    ''' <summary>
    ''' Gate for BuildCommandLineFromForm. While False, control change events do nothing, so the
    ''' defaults and parsed values pushed into controls during load leave txtCommandLine untouched.
    ''' It becomes True at the end of the Load handler, or earlier when parsing finds no options or
    ''' fails.
    ''' </summary>
    Dim bolFormLoaded As Boolean = False


    ' --- returns the parent folder of the passed folder
    Private Function RecursiveFolder(ByVal strFolder As String) As String
        ' The result keeps its trailing backslash: "C:\A\B\" and "C:\A\B" both give "C:\A\". In
        ' the trailing-slash case the search starts one character before the end, so the final
        ' backslash is skipped. A path with no backslash gives an empty string.
        Try
            Dim strRetVal As String
            If strFolder.Substring(strFolder.Length - 1) = "\" Then
                strRetVal = strFolder.Substring(0, InStrRev(strFolder, "\", strFolder.Length - 1))
            Else
                strRetVal = strFolder.Substring(0, InStrRev(strFolder, "\"))
            End If
            ' now return the result
            Return strRetVal
        Catch ex As Exception
            ' An empty input makes Substring(-1) throw, and the input comes back unchanged.
            Return strFolder
        End Try
    End Function


    ''' <summary>
    ''' Appends to theList the base names of every ".mod" or ".nwm" file in up to seven candidate
    ''' folders, then sorts the list. Names found in more than one folder are added once per folder.
    ''' On Error Resume Next lets a failing folder read continue with the following statements
    ''' instead of aborting the scan.
    ''' </summary>
    Private Sub GetModulesList(ByRef theList As List(Of String), ByVal strBaseNWNFolder As String)
        On Error Resume Next

        Dim FilePath As String
        Dim myDocs As String = ProperPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        ' For a program path like "C:\G\bin\win\server.exe", this is "C:\G\bin\win" and the next
        ' line goes two levels up to "C:\G\". Folder names are appended directly to both values,
        ' so they must end with a backslash for the Exists checks to match.
        Dim strNWNFolder As String = ProperPath(System.IO.Path.GetDirectoryName(strBaseNWNFolder))
        Dim strBaseDataFolder As String = ProperPath(RecursiveFolder(RecursiveFolder(System.IO.Path.GetDirectoryName(strBaseNWNFolder))))

        If Directory.Exists(myDocs & "Neverwinter Nights\modules") Then
            FilePath = myDocs & "Neverwinter Nights\modules"

            For Each strFileEntry As String In Directory.GetFiles(FilePath)
                ' Case-sensitive test on the last four characters of the full path, so ".MOD" or
                ' ".Nwm" files are not listed.
                If strFileEntry.Substring(strFileEntry.Length - 4, 4) = ".mod" Or strFileEntry.Substring(strFileEntry.Length - 4, 4) = ".nwm" Then
                    theList.Add(System.IO.Path.GetFileNameWithoutExtension(strFileEntry))
                End If
            Next

        End If


        If Directory.Exists(strNWNFolder & "modules") Then
            FilePath = strNWNFolder & "modules"

            For Each strFileEntry As String In Directory.GetFiles(FilePath)
                If strFileEntry.Substring(strFileEntry.Length - 4, 4) = ".mod" Or strFileEntry.Substring(strFileEntry.Length - 4, 4) = ".nwm" Then
                    theList.Add(System.IO.Path.GetFileNameWithoutExtension(strFileEntry))
                End If
            Next

        End If

        If Directory.Exists(strNWNFolder & "nwm") Then
            FilePath = strNWNFolder & "nwm"

            For Each strFileEntry As String In Directory.GetFiles(FilePath)
                If strFileEntry.Substring(strFileEntry.Length - 4, 4) = ".mod" Or strFileEntry.Substring(strFileEntry.Length - 4, 4) = ".nwm" Then
                    theList.Add(System.IO.Path.GetFileNameWithoutExtension(strFileEntry))
                End If
            Next

        End If


        If Directory.Exists(strNWNFolder & "mod") Then
            FilePath = strNWNFolder & "mod"

            For Each strFileEntry As String In Directory.GetFiles(FilePath)
                If strFileEntry.Substring(strFileEntry.Length - 4, 4) = ".mod" Or strFileEntry.Substring(strFileEntry.Length - 4, 4) = ".nwm" Then
                    theList.Add(System.IO.Path.GetFileNameWithoutExtension(strFileEntry))
                End If
            Next

        End If


        If Directory.Exists(strBaseDataFolder & "data\mod") Then
            FilePath = strBaseDataFolder & "data\mod"

            For Each strFileEntry As String In Directory.GetFiles(FilePath)
                If strFileEntry.Substring(strFileEntry.Length - 4, 4) = ".mod" Or strFileEntry.Substring(strFileEntry.Length - 4, 4) = ".nwm" Then
                    theList.Add(System.IO.Path.GetFileNameWithoutExtension(strFileEntry))
                End If
            Next

        End If


        If Directory.Exists(strBaseDataFolder & "data\nwm") Then
            FilePath = strBaseDataFolder & "data\nwm"

            For Each strFileEntry As String In Directory.GetFiles(FilePath)
                If strFileEntry.Substring(strFileEntry.Length - 4, 4) = ".mod" Or strFileEntry.Substring(strFileEntry.Length - 4, 4) = ".nwm" Then
                    theList.Add(System.IO.Path.GetFileNameWithoutExtension(strFileEntry))
                End If
            Next

        End If


        If Directory.Exists(strBaseDataFolder & "data\modules") Then
            FilePath = strBaseDataFolder & "data\modules"

            For Each strFileEntry As String In Directory.GetFiles(FilePath)
                If strFileEntry.Substring(strFileEntry.Length - 4, 4) = ".mod" Or strFileEntry.Substring(strFileEntry.Length - 4, 4) = ".nwm" Then
                    theList.Add(System.IO.Path.GetFileNameWithoutExtension(strFileEntry))
                End If
            Next

        End If

        ' Sorting happens once, after all folders are merged, so the combo box shows one
        ' alphabetical list regardless of which folder each name came from.
        theList.Sort()

    End Sub

    ''' <summary>
    ''' Existing combo items are not cleared, so calling this twice would list every module twice.
    ''' </summary>
    Private Sub LoadModuleListIntoCombobox(ByRef theComboBox As ComboBox, ByVal strBaseNWNFolder As String)
        On Error Resume Next

        Dim temp As New List(Of String)
        GetModulesList(temp, strBaseNWNFolder)
        If temp.Count > 0 Then
            Dim x As Integer
            For x = 0 To temp.Count - 1
                theComboBox.Items.Add(temp.Item(x))
            Next

        End If

    End Sub

    ' Command line example
    '-module "GQ_6IV_BloodlineQuest" 

    ' build combo boxes from possible commands here
    Private Sub BuildFormControlValuesFromCommandLine()
        ' Any exception here, such as a non-numeric value in CDec/CInt or an out-of-range Value or
        ' SelectedIndex, jumps to the Catch. The Catch marks the form loaded and rebuilds the line
        ' from whatever the controls hold at that point.
        Try
            Dim iPosn As Integer = -1
            Dim iPosnEnd As Integer = -1
            Dim sOption As String = ""
            Dim sValue As String = ""

            ' The leading space lets the first option, which has no space before its dash, still
            ' be split on " -". For example, " -port 5121 -elc 1" splits into "", "port 5121" and
            ' "elc 1".
            txtCommandLine.Text = " " & CustomConfig.Config.GetOption("ProgramParameters", "")

            Dim iStrLength As Integer = txtCommandLine.Text.Length
            Dim strCommandLine As String = Mid(txtCommandLine.Text, 1, iStrLength)
            Dim aStr() As String
            ' Element 0 is always the text before the first " -" (empty for a well-formed line). A
            ' UBound of 0 therefore means no option was found at all.
            aStr = Split(strCommandLine, " -")
            ' too short, no parameters.
            If UBound(aStr) = 0 Then
                ' No options stored: enable building and write a fresh line from the form
                ' defaults.
                bolFormLoaded = True
                BuildCommandLineFromForm()
            Else

                Dim x As Integer
                For x = 0 To UBound(aStr)
                    ' Each piece is "name value". A piece with no space (element 0, or an option
                    ' without a value) gives 0 and is ignored.
                    iPosn = InStr(aStr(x), " ")
                    If iPosn > 0 Then
                        ' The option name is lower-cased, so "-Port" and "-port" match the same
                        ' case. The value keeps its case and only loses surrounding spaces.
                        sOption = LCase$(Mid(aStr(x), 1, iPosn - 1))
                        sValue = Trim$(Mid(aStr(x), iPosn + 1))

                        ' choose action based on option - sort of like a case statement
                        Select Case sOption

                            Case "servername"
                                txtServerName.Text = Replace(sValue, """", "") ' strip quotes out of text

                            Case "maxclients"
                                numMaxPlayers.Value = CDec(sValue)

                            Case "minlevel"
                                numMinLevel.Value = CDec(sValue)

                            Case "maxlevel"
                                numMaxLevel.Value = CDec(sValue)

                            Case "port"
                                numPort.Value = CDec(sValue)

                            Case "playerpassword"
                                If sValue <> "" Then
                                    chkGamePassword.Checked = True
                                    txtGamePassword.Text = sValue
                                End If

                            Case "dmpassword"
                                If sValue <> "" Then
                                    chkDMPassword.Checked = True
                                    txtDMPassword.Text = sValue
                                End If

                            Case "adminpassword"
                                If sValue <> "" Then
                                    chkAdminPassword.Checked = True
                                    txtAdminPassword.Text = sValue
                                End If

                            Case "pauseandplay"
                                ' The string value goes through VB's String-to-Boolean conversion,
                                ' so "1" checks the box and "0" clears it, matching the 1/0 that
                                ' BuildCommandLineFromForm writes.
                                chkPauseAndPlay.Checked = sValue

                            Case "servervault"
                                chkServervault.Checked = sValue

                            Case "elc"
                                chkELC.Checked = sValue

                            Case "ilr"
                                chkILR.Checked = sValue

                            Case "oneparty"
                                chkOneParty.Checked = sValue

                            Case "publicserver"
                                chkPublic.Checked = sValue

                            Case "reloadwhenempty"
                                chkReloadWhenEmpty.Checked = sValue

                            Case "pvp"
                                cboPVP.SelectedIndex = CInt(sValue)

                            Case "gametype"
                                cboGameType.SelectedIndex = CInt(sValue)

                            Case "difficulty"
                                ' Difficulty is stored 1-based and the combo is 0-based:
                                ' "-difficulty 2" selects index 1. The builder adds 1 back when
                                ' writing.
                                cboDifficulty.SelectedIndex = CInt(sValue - 1)

                            Case "autosaveinterval"
                                numAutoSaveInterval.Value = CDec(sValue)

                            Case "load"
                                ' An empty value leaves the checkbox and slot at their defaults
                                ' instead of failing on CDec("").
                                If sValue = "" Then Exit Select
                                chkLoadSaveSlot.Checked = True
                                numLoadSaveSlot.Value = CDec(sValue)

                            Case "module"
                                If sValue = "" Then Exit Select
                                chkModule.Checked = True
                                cboModule.Text = Replace(sValue, """", "") ' strip quotes out of text


                        End Select
                    End If
                Next

            End If


            ' The server name is extracted again from the unsplit line, because a quoted name
            ' containing spaces or " -" would be cut wrongly by the Split above. InStr is 1-based,
            ' so adding 11 (the length of "servername ") gives the 1-based position of the value's
            ' first character, which is index iPosn-1 in Substring.
            iPosn = InStr(strCommandLine, "servername ") + 11

            ' Trace for ` -servername "ab" -port 1`: "servername " is found at 3, so iPosn is 14,
            ' the opening quote. The closing quote is at 17, so iPosnEnd is 16 and Substring(14,
            ' 2) returns "ab" without the quotes.
            If strCommandLine.Substring(iPosn - 1, 1) = """" Then
                ' has quotes around it
                iPosnEnd = InStr(iPosn + 1, strCommandLine, """") - 1
            Else
                ' doesn't have quotes
                iPosnEnd = InStr(iPosn + 1, strCommandLine, " -") - 1
                ' Trace for ` -servername ab -port 1`: iPosn is 14 and " -" is found at 16, so
                ' iPosnEnd is 15. iPosn drops to 13, so Substring(13, 2) returns "ab". If the name
                ' is the last option, no " -" follows, the length goes negative, and the Catch
                ' runs.
                iPosn = iPosn - 1
            End If

            txtServerName.Text = strCommandLine.Substring(iPosn, iPosnEnd - iPosn)

            ' Done only when the loop saw a non-empty -module option. The same quote and no-quote
            ' arithmetic is used, with 7 being the length of "module ".
            If chkModule.Checked = True Then

                ' Command line example
                '-module "GQ_6IV_BloodlineQuest" 
                ' Find the module in the command line
                iPosn = InStr(strCommandLine, "module ") + 7

                If strCommandLine.Substring(iPosn - 1, 1) = """" Then
                    ' has quotes around it
                    iPosnEnd = InStr(iPosn + 1, strCommandLine, """") - 1
                Else
                    ' doesn't have quotes
                    iPosnEnd = InStr(iPosn + 1, strCommandLine, " -") - 1
                    iPosn = iPosn - 1
                End If

                cboModule.Text = strCommandLine.Substring(iPosn, iPosnEnd - iPosn)

            End If

        Catch ex As Exception
            ' The text box may still hold the partly parsed stored line, and rebuilding replaces
            ' it with a line matching the controls.
            bolFormLoaded = True
            BuildCommandLineFromForm()
        End Try

    End Sub

    ' build the command line from the form values
    Private Sub BuildCommandLineFromForm()
        ' Every control event lands here, including those fired while Load sets defaults and
        ' parsed values. Returning early keeps the stored line intact until parsing has finished.
        If bolFormLoaded = False Then Exit Sub

        Dim startCommandLine As String = ""
        Dim endCommandLine As String = ""
        Dim mystring As String = " "
        Dim ModuleList As String = ""
        Dim ModName As String = ""

        ' -servername "test"-port 5151-maxclients 64-minlevel 1-maxlevel 40-playerpassword testp-dmpassword testd-adminpassword testa-elc 1-ilr 1-oneparty 1-pauseandplay 1-publicserver 1-reloadwhenempty 1-servervault 1-autosaveinterval 1-load 1-module "GQ_6IV_BloodlineQuest"-pvp 1-gametype 1-difficulty 1

        ModuleList = ModuleList & mystring & "-servername " & """" & txtServerName.Text & """"
        ' Each option is prefixed with a space, and Trim at the end removes the one before the
        ' first option.
        ModuleList = ModuleList & mystring & "-port " & numPort.Value
        ModuleList = ModuleList & mystring & "-maxclients " & numMaxPlayers.Value
        ModuleList = ModuleList & mystring & "-minlevel " & numMinLevel.Value
        ModuleList = ModuleList & mystring & "-maxlevel " & numMaxLevel.Value
        ' Password, save slot and module options are written only when their checkbox is ticked.
        ' The password text is not quoted.
        If chkGamePassword.Checked = True Then ModuleList = ModuleList & mystring & "-playerpassword " & txtGamePassword.Text
        If chkDMPassword.Checked = True Then ModuleList = ModuleList & mystring & "-dmpassword " & txtDMPassword.Text
        If chkAdminPassword.Checked = True Then ModuleList = ModuleList & mystring & "-adminpassword " & txtAdminPassword.Text
        ' Flag options are always written, as 1 or 0, so the parser can restore either state.
        If chkELC.Checked = True Then ModuleList = ModuleList & mystring & "-elc 1" Else ModuleList = ModuleList & mystring & "-elc 0"
        If chkILR.Checked = True Then ModuleList = ModuleList & mystring & "-ilr 1" Else ModuleList = ModuleList & mystring & "-ilr 0"
        If chkOneParty.Checked = True Then ModuleList = ModuleList & mystring & "-oneparty 1" Else ModuleList = ModuleList & mystring & "-oneparty 0"
        If chkPauseAndPlay.Checked = True Then ModuleList = ModuleList & mystring & "-pauseandplay 1" Else ModuleList = ModuleList & mystring & "-pauseandplay 0"
        If chkPublic.Checked = True Then ModuleList = ModuleList & mystring & "-publicserver 1" Else ModuleList = ModuleList & mystring & "-publicserver 0"
        If chkReloadWhenEmpty.Checked = True Then ModuleList = ModuleList & mystring & "-reloadwhenempty 1" Else ModuleList = ModuleList & mystring & "-reloadwhenempty 0"
        If chkServervault.Checked = True Then ModuleList = ModuleList & mystring & "-servervault 1" Else ModuleList = ModuleList & mystring & "-servervault 0"
        ModuleList = ModuleList & mystring & "-autosaveinterval " & numAutoSaveInterval.Value
        ' The numeric Value is concatenated as a Decimal, so a slot of 3 yields "-load 3".
        If chkLoadSaveSlot.Checked = True Then ModuleList = ModuleList & mystring & "-load " & numLoadSaveSlot.Value
        If chkModule.Checked = True Then
            ModuleList = ModuleList & mystring & "-module " & """" & cboModule.Text & """"

        End If
        ModuleList = ModuleList & mystring & "-pvp " & cboPVP.SelectedIndex
        ' Converts the 0-based combo index back to the 1-based value the parser expects.
        ModuleList = ModuleList & mystring & "-difficulty " & (cboDifficulty.SelectedIndex + 1)
        ModuleList = ModuleList & mystring & "-gametype " & cboGameType.SelectedIndex

        ' startCommandLine, endCommandLine and ModName stay empty here, so the result is the
        ' trimmed option list alone.
        txtCommandLine.Text = Trim(startCommandLine & ModuleList & endCommandLine & ModName)

    End Sub

    ' copy text to clipboard
    Private Sub butCopy_Click(sender As System.Object, e As System.EventArgs) Handles butCopy.Click

        ' Put text onto Clipboard.
        System.Windows.Forms.Clipboard.SetText(txtCommandLine.Text)

        ' Copying only places the text on the clipboard. The Set button is what writes it to the
        ' "ProgramParameters" option.
        MsgBox("Command line copied to clipboard. You can now paste it in the command line box in server settings.", MsgBoxStyle.Information)

    End Sub

    ' close form
    Private Sub butClose_Click(sender As System.Object, e As System.EventArgs) Handles butClose.Click

        Me.Close()

    End Sub

    ' retrieve command line content if one already exists.
    ' retrieve modules too.
    Private Sub GravCommandLine_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Defaults are set before parsing, so options missing from the stored line keep these
        ' selections. Their change events do nothing yet, because bolFormLoaded is still False.
        cboDifficulty.SelectedIndex = 1
        cboPVP.SelectedIndex = 1
        cboGameType.SelectedIndex = 0

        ' Modules are loaded before parsing so the combo already holds the list when the parsed
        ' module name is written into its text.
        LoadModuleListIntoCombobox(cboModule, CustomConfig.Config.GetOption("ProgramLocation", ""))

        BuildFormControlValuesFromCommandLine()
        ' From here on every control change rewrites txtCommandLine. Until the user changes
        ' something, it keeps the stored line with its added leading space.
        bolFormLoaded = True

    End Sub

    ' set command line from form
    Private Sub butSet_Click(sender As System.Object, e As System.EventArgs) Handles butSet.Click

        ' Saves to the same option that BuildFormControlValuesFromCommandLine reads when the form
        ' next opens.
        CustomConfig.Config.SetOption("ProgramParameters", txtCommandLine.Text)
        MsgBox("Command line has now been set.", MsgBoxStyle.Information)

    End Sub

    ' form trigger events below here

    Private Sub txtServerName_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtServerName.TextChanged

        ' Each handler below simply rebuilds the whole line. None of them edits just its own
        ' option in place.
        BuildCommandLineFromForm()

    End Sub

    Private Sub numMaxPlayers_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numMaxPlayers.ValueChanged

        BuildCommandLineFromForm()

    End Sub

    Private Sub numMinLevel_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numMinLevel.ValueChanged

        BuildCommandLineFromForm()

    End Sub

    Private Sub numMaxLevel_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numMaxLevel.ValueChanged

        BuildCommandLineFromForm()

    End Sub

    Private Sub numPort_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numPort.ValueChanged

        BuildCommandLineFromForm()

    End Sub

    Private Sub numAutoSaveInterval_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numAutoSaveInterval.ValueChanged

        BuildCommandLineFromForm()

    End Sub

    Private Sub chkGamePassword_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkGamePassword.CheckedChanged

        BuildCommandLineFromForm()
        ' Clearing the password fires its TextChanged handler, which rebuilds the line once more.
        ' The password is already left out because the box is unchecked.
        If chkGamePassword.Checked = False Then
            txtGamePassword.Enabled = False
            txtGamePassword.Text = ""
        Else
            txtGamePassword.Enabled = True
        End If

    End Sub

    Private Sub txtGamePassword_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtGamePassword.TextChanged

        BuildCommandLineFromForm()

    End Sub

    Private Sub chkDMPassword_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkDMPassword.CheckedChanged

        BuildCommandLineFromForm()
        If chkDMPassword.Checked = False Then
            txtDMPassword.Enabled = False
            txtDMPassword.Text = ""
        Else
            txtDMPassword.Enabled = True
        End If

    End Sub

    Private Sub txtDMPassword_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtDMPassword.TextChanged

        BuildCommandLineFromForm()

    End Sub

    Private Sub chkAdminPassword_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkAdminPassword.CheckedChanged

        BuildCommandLineFromForm()
        If chkAdminPassword.Checked = False Then
            txtAdminPassword.Enabled = False
            txtAdminPassword.Text = ""
        Else
            txtAdminPassword.Enabled = True
        End If

    End Sub

    Private Sub txtAdminPassword_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtAdminPassword.TextChanged

        BuildCommandLineFromForm()

    End Sub

    Private Sub chkPauseAndPlay_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPauseAndPlay.CheckedChanged

        BuildCommandLineFromForm()

    End Sub

    Private Sub chkServervault_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkServervault.CheckedChanged

        BuildCommandLineFromForm()

    End Sub

    Private Sub chkELC_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkELC.CheckedChanged

        BuildCommandLineFromForm()

    End Sub

    Private Sub chkILR_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkILR.CheckedChanged

        BuildCommandLineFromForm()

    End Sub

    Private Sub chkOneParty_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkOneParty.CheckedChanged

        BuildCommandLineFromForm()

    End Sub

    Private Sub chkPublic_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPublic.CheckedChanged

        BuildCommandLineFromForm()

    End Sub

    Private Sub chkReloadWhenEmpty_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkReloadWhenEmpty.CheckedChanged

        BuildCommandLineFromForm()

    End Sub

    Private Sub cboPVP_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboPVP.SelectedIndexChanged

        BuildCommandLineFromForm()

    End Sub

    Private Sub cboGameType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboGameType.SelectedIndexChanged

        BuildCommandLineFromForm()

    End Sub

    Private Sub cboDifficulty_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboDifficulty.SelectedIndexChanged

        BuildCommandLineFromForm()

    End Sub

    Private Sub numLoadSaveSlot_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numLoadSaveSlot.ValueChanged

        BuildCommandLineFromForm()

    End Sub

    Private Sub txtModule_TextChanged(sender As System.Object, e As System.EventArgs)

        BuildCommandLineFromForm()

    End Sub

    Private Sub chkLoadSaveSlot_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkLoadSaveSlot.CheckedChanged

        BuildCommandLineFromForm()

        ' Resetting the slot to 0 fires ValueChanged and another rebuild. With the box unchecked,
        ' "-load" is omitted.
        If chkLoadSaveSlot.Checked = False Then
            numLoadSaveSlot.Enabled = False
            numLoadSaveSlot.Value = 0
        Else
            numLoadSaveSlot.Enabled = True
        End If

    End Sub

    Private Sub chkModule_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkModule.CheckedChanged

        BuildCommandLineFromForm()

        ' Clearing the combo text fires cboModule_TextChanged, which rebuilds again without
        ' "-module", since the box is unchecked.
        If chkModule.Checked = False Then
            cboModule.Enabled = False
            cboModule.Text = ""
        Else
            cboModule.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Fires for typed text as well as list selections, so a module name that is not in the scanned
    ''' list still ends up in the line.
    ''' </summary>
    Private Sub cboModule_TextChanged(sender As Object, e As EventArgs) Handles cboModule.TextChanged

        BuildCommandLineFromForm()

    End Sub
End Class
