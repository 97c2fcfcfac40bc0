Imports System.IO
''' <summary>
''' Reads config files in Windows INI style into a datset.
''' </summary>
Public Class ConfigParser
    Private vConfigFolder As String
    Private vDataSet As New DataSet
    Private vConfigDataTableName As String = "ConfigData"
    Private vExportDelimiter As String = ",,"
    Private vFriendlyNames As New DataSet
    Private vFriendlyNamesFile As String = ""

    ''' <summary>
    ''' Constructor. 
    ''' </summary>
    ''' <param name="FriendlyNamesFile">Parameter with filename for dataset containing friendly names.</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal FriendlyNamesFile As String)
        'set up the data table
        With vDataSet
            ' Column order here sets the list column order and the fixed widths in
            ' LoadDatasetIntoListView.
            .Tables.Add(vConfigDataTableName)
            .Tables(vConfigDataTableName).Columns.Add("Friendly Name")
            .Tables(vConfigDataTableName).Columns.Add("Section")
            .Tables(vConfigDataTableName).Columns.Add("Key")
            .Tables(vConfigDataTableName).Columns.Add("Value")
            .Tables(vConfigDataTableName).Columns.Add("Filename")
            .Tables(vConfigDataTableName).Columns.Add("Occurrence")
        End With

        'load the friendly name data if there is any
        With vFriendlyNames
            .Tables.Add(vConfigDataTableName)
            .Tables(vConfigDataTableName).Columns.Add("Friendly Name")
            .Tables(vConfigDataTableName).Columns.Add("Section")
            .Tables(vConfigDataTableName).Columns.Add("Key")
            .Tables(vConfigDataTableName).Columns.Add("Filename")
        End With
        If File.Exists(FriendlyNamesFile) Then
            vFriendlyNamesFile = FriendlyNamesFile
            LoadFriendlyNameData(vFriendlyNamesFile)
        Else
            Try
                File.Create(FriendlyNamesFile).Close()
                vFriendlyNamesFile = FriendlyNamesFile
                LoadFriendlyNameData(vFriendlyNamesFile)
            Catch ex As Exception
                ' An empty name turns friendly-name lookups off; GetFriendlyName then always
                ' returns "".
                vFriendlyNamesFile = ""
            End Try
        End If
    End Sub

    'Used to escape some illegal SQL chars in a string
    Private Function SQLString(ByVal strString As String) As String
        ' Single quotes are doubled so the value can sit inside a quoted RowFilter literal:
        ' "O'Brien" becomes "O''Brien".
        Return Replace(Replace(strString, "'", "''"), """", """""")
    End Function

    ''' <summary>
    ''' Updates a friendly name on the dataset
    ''' </summary>
    Public Sub UpdateFriendlyName(ByVal strFriendlyName As String, ByVal ConfigFile As String, ByVal Section As String, ByVal Key As String)
        Dim intCount As Integer

        'clear any active filters
        vDataSet.Tables(vConfigDataTableName).DefaultView.RowFilter = ""
        vDataSet.Tables(vConfigDataTableName).DefaultView.Sort = ""

        vDataSet.Tables(vConfigDataTableName).DefaultView.RowFilter = "(" & _
        "[Section] = '" & SQLString(Section) & "')" & _
        " AND ([Key] = '" & SQLString(Key) & "')" & _
        " AND ([Filename] = '" & SQLString(ConfigFile) & "') "

        'now load the friendly name and section into the dataset
        If vDataSet.Tables(vConfigDataTableName).DefaultView.Count > 0 Then
            For intCount = 0 To vDataSet.Tables(vConfigDataTableName).DefaultView.Count - 1
                ' "Friendly Name" is not part of the filter, so editing it does not drop rows
                ' from the view while the loop indexes it. Every occurrence of the key gets
                ' the name.
                vDataSet.Tables(vConfigDataTableName).DefaultView.Item(intCount).Item("Friendly Name") = strFriendlyName
            Next
            ' Only the in-memory config table changes. The friendly-name table and its file
            ' are left as they are, and the filter stays applied.
            vDataSet.Tables(vConfigDataTableName).AcceptChanges()
        End If

    End Sub

    ''' <summary>
    ''' Loads friendly name data from a file on disk
    ''' </summary>
    Public Sub LoadFriendlyNameData(ByVal strFilename As String)
        ' The reader is opened outside the Try, so a missing or locked file throws to the
        ' caller instead of showing the message.
        Dim reader As StreamReader = New StreamReader(strFilename)
        Dim CurRow(3) As String
        Try
            vFriendlyNames.Tables(vConfigDataTableName).Clear()
            While reader.Peek <> -1
                ' Each line is filename,section,key,friendly name. A line with fewer than four
                ' fields throws, and the rows read before it are kept. Text after a fourth
                ' comma is ignored, so a friendly name cannot contain a comma.
                CurRow = Split(Trim(reader.ReadLine()), ",")
                Dim DR As DataRow = vFriendlyNames.Tables(vConfigDataTableName).NewRow()
                DR.Item("Friendly Name") = CurRow(3)
                DR.Item("Section") = CurRow(1)
                DR.Item("Key") = CurRow(2)
                ' Only the bare file name is stored here. GetFriendlyName matches it against
                ' Path.GetFileName of the config path.
                DR.Item("Filename") = CurRow(0)
                vFriendlyNames.Tables(vConfigDataTableName).Rows.Add(DR)
            End While
        Catch ex As Exception
            MsgBox("Error reading friendly name data: " & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            reader.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the filename of the friendly names source file
    ''' </summary>
    Public ReadOnly Property GetFriendlyNameFilename()
        Get
            Return vFriendlyNamesFile
        End Get
    End Property


    ''' <summary>
    ''' Gets config data dataset
    ''' </summary>
    Public ReadOnly Property ConfigDataset()
        Get
            Return vDataSet
        End Get
    End Property

    ''' <summary>
    ''' Main path that config data files reside in
    ''' </summary>
    Public Property ConfigFolder()
        Get
            Return vConfigFolder
        End Get
        Set(ByVal Value)
            vConfigFolder = Common.ProperPath(Value)
        End Set
    End Property

    ''' <summary>
    ''' Parse all the files in a config directory.
    ''' </summary>
    Public Sub ParseAllConfigFiles(Optional ByVal IncludeDefaultFiles As Boolean = False)
        Dim curFi As FileInfo
        'cler the data table
        vDataSet.Tables(vConfigDataTableName).Clear()

        'check the folder actually exists
        Dim fiDir As DirectoryInfo = New DirectoryInfo(vConfigFolder)
        If Not Directory.Exists(vConfigFolder) Then
            MsgBox("The configuration folder '" & vConfigFolder & "' could not be found.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'find all the relevant files
        For Each curFi In fiDir.GetFiles()
            If curFi.Extension = ".ini" Then
                If IncludeDefaultFiles Then
                    ParseConfigFile(curFi.FullName)
                Else
                    ParseConfigFile(curFi.FullName)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Parse a single config file in Windows INI style. This function makes a number of assumptions and has some important limitations:
    ''' 1. Duplicate key names in the same section are OK, but only if they are unique in different source files
    ''' 2. All values are assumed to be strings or numbers.
    ''' </summary>
    Public Sub ParseConfigFile(ByVal ConfigFileName As String)
        Dim CurSection As String = ""
        Dim CurKey As String = ""
        Dim CurValue As String = ""
        Dim thisline As String = ""

        Dim reader As StreamReader = New StreamReader(ConfigFileName)

        Do While reader.Peek() <> -1
            CurKey = ""
            CurValue = ""
            thisline = Trim(reader.ReadLine())

            If Mid(thisline, 1, 1) = "[" Then
                ' Assumes the line ends in "]". For "[Server]" (length 8), this takes 6
                ' characters from position 2, giving "Server".
                CurSection = Mid(thisline, 2, thisline.Length - 2)

            ElseIf thisline = "" Then
                'do nothing on a blank line

            ElseIf (Mid(thisline, 1, 1) = "#") Or (Mid(thisline, 1, 1) = ";") Then
                'do nothing on a comment line

            ElseIf InStr(thisline, "=") > 0 Then
                'this should be a key=value line. Other lines will be ignored.
                CurKey = Mid(thisline, 1, InStr(thisline, "=") - 1)
                CurValue = Mid(thisline, InStr(thisline, "=") + 1)

                'now try to fetch the friendly name
                Dim DR As DataRow = vDataSet.Tables(vConfigDataTableName).NewRow()
                DR.Item("Friendly Name") = GetFriendlyName(ConfigFileName, CurSection, CurKey)
                DR.Item("Section") = CurSection
                DR.Item("Key") = CurKey
                DR.Item("Value") = CurValue
                DR.Item("Filename") = ConfigFileName
                ' Rows are counted before this row is added, so the row does not count itself.
                ' This gives a 1-based number: the third "Mod=" in one section of one file
                ' gets 3. SaveConfigSetting takes this same number as Occurrance.
                DR.Item("Occurrence") = GetKeyOccurrence(ConfigFileName, CurSection, CurKey) + 1
                vDataSet.Tables(vConfigDataTableName).Rows.Add(DR)
            End If
        Loop

        reader.Close()
    End Sub

    'return the number of additional occurrences of a key.
    Private Function GetKeyOccurrence(ByVal ConfigFile As String, ByVal Section As String, ByVal Key As String) As Integer
        ' This filter stays on the default view after the call. Callers that show or index the
        ' view set their own filter first.
        vDataSet.Tables(vConfigDataTableName).DefaultView.RowFilter = "(" & _
        "[Section] = '" & SQLString(Section) & "')" & _
        " AND ([Key] = '" & SQLString(Key) & "')" & _
        " AND ([Filename] = '" & SQLString(ConfigFile) & "') "

        Return vDataSet.Tables(vConfigDataTableName).DefaultView.Count

    End Function

    'Look up a friendly name in the config
    Public Function GetFriendlyName(ByVal ConfigFile As String, ByVal Section As String, ByVal Key As String) As String
        If vFriendlyNamesFile = "" Then
            Return ""
        End If
        ' The friendly-name table keys on bare file names, so the folder part of the config
        ' path is dropped.
        Dim ConfigFileFileName As String = Path.GetFileName(ConfigFile)

        vFriendlyNames.Tables(vConfigDataTableName).DefaultView.RowFilter = "(" & _
        "[Section] = '" & SQLString(Section) & "')" & _
        " AND ([Key] = '" & SQLString(Key) & "')" & _
        " AND ([Filename] = '" & SQLString(ConfigFileFileName) & "') "

        If vFriendlyNames.Tables(vConfigDataTableName).DefaultView.Count > 0 Then
            ' Column 0 is "Friendly Name". With several matches, the first row in the view
            ' wins.
            Return CStr(vFriendlyNames.Tables(vConfigDataTableName).DefaultView.Item(0).Item(0))
        Else
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Display the dataset in the listview provided.
    ''' </summary>
    ''' <param name="theListView">The listview control we will be loading data into.</param>
    ''' <param name="generateHeaders">Set to true to regenerate headers from the dataset or false to leave the header alone.</param>
    ''' <param name="autoSizeColumns">Set to true to automatically size the columns according to the data or false to not set column widths.</param>
    ''' <remarks></remarks>
    Public Function LoadDatasetIntoListView(ByRef theListView As ListView, Optional ByVal generateHeaders As Boolean = True, Optional ByVal autoSizeColumns As Boolean = True, Optional ByRef lngListviewMaxItemsToDisplay As Long = -1, Optional ByVal strOptionalSortingAndFiltering As String = "", Optional ByVal strOptionalFiltering As String = "") As Long
        Dim intCounter, intCurSelectedIndex As Integer

        'Get the index of the selected item, we want to preserve this
        If theListView.Items.Count > 0 Then
            If theListView.SelectedItems.Count = 1 Then
                ' With no single selection, the index stays 0, so the first item is selected
                ' after a reload whenever the list is not empty.
                intCurSelectedIndex = theListView.SelectedItems.Item(0).Index
            End If
        End If

        LoadDatasetIntoListView = 0

        'start updating the listview
        theListView.BeginUpdate()

        'first clear it
        theListView.Items.Clear()

        'set any optional filtering
        If strOptionalFiltering <> "" Then
            ' Tables(0) is the config table, since the constructor adds it first.
            vDataSet.Tables(0).DefaultView.RowFilter = strOptionalFiltering
        Else
            vDataSet.Tables(0).DefaultView.RowFilter = ""
        End If

        'now apply the requested sort order
        vDataSet.Tables(0).DefaultView.Sort = strOptionalSortingAndFiltering


        'only need to generate the headers once, but we should do
        'this before we generate the data so the columns are correct
        If generateHeaders Then
            Dim chead As ColumnHeader
            theListView.Columns.Clear()
            For intCounter = 0 To vDataSet.Tables(0).Columns.Count - 1
                'we will loop throiugh all columns in the dataset and add each one
                ' to the grid as a column.
                ' we can use the ColumnName property of the dataset column
                'as the listview column name and the caption
                'ColumnHeader is the listview class used to define the column
                chead = New ColumnHeader
                chead.Text = Convert.ToString(vDataSet.Tables(0).Columns(intCounter))
                theListView.Columns.Add(chead)
            Next intCounter

            ' These fixed widths assume the six columns built in the constructor.
            theListView.Columns(0).Width = 200
            theListView.Columns(1).Width = 200
            theListView.Columns(2).Width = 200
            theListView.Columns(3).Width = 120
            theListView.Columns(4).Width = 200
            theListView.Columns(5).Width = 60
            chead = Nothing
        End If

        'Now we need to loop through the data rows and create a listview item for each row.
        'the ListViewItem represents a row in our listview
        Dim LastRowToDisplay As Long
        If lngListviewMaxItemsToDisplay = -1 Then
            LastRowToDisplay = vDataSet.Tables(0).DefaultView.Count - 1
        Else
            'check that this value is less than the count of returned rows
            If vDataSet.Tables(0).DefaultView.Count < lngListviewMaxItemsToDisplay Then
                LastRowToDisplay = vDataSet.Tables(0).DefaultView.Count - 1
            Else
                ' With a cap, at most that many rows are shown. With 50 rows and a cap of 20,
                ' this is 19, the array holds 20 items and the function returns 20.
                LastRowToDisplay = lngListviewMaxItemsToDisplay - 1
            End If
        End If

        'create our array of listview items
        Dim LVItems(LastRowToDisplay) As ListViewItem

        For intCounter = 0 To LastRowToDisplay
            LVItems(intCounter) = New ListViewItem
            'dataset row index is a zero based integer, same as a 
            'listview item index
            'attach our dataset index to the listview item
            LVItems(intCounter).Tag = vDataSet.Tables(0).DefaultView(intCounter).Item(0)

            LVItems(intCounter).ImageIndex = 0


            'Now loop thtough the columns (the datacolumns parallel the listview.subitems)
            Dim intColCounter As Short
            For intColCounter = 0 To vDataSet.Tables(0).Columns.Count - 1

                If intColCounter = 0 Then
                    'we set the listitem.text on the first column of each line which adds
                    'the first subitem and the listitem itself
                    If IsDBNull(vDataSet.Tables(0).DefaultView(intCounter).Item(0)) Then
                        LVItems(intCounter).Text = ""
                    Else
                        Select Case vDataSet.Tables(0).Columns(0).DataType.ToString
                            Case "System.DateTime"
                                LVItems(intCounter).Text = Format$(vDataSet.Tables(0).DefaultView(intCounter).Item(intColCounter), "dd/MM/yyyy hh:mm:ss tt")
                            Case "System.Double", "System.Decimal"
                                LVItems(intCounter).Text = Format$(vDataSet.Tables(0).DefaultView(intCounter).Item(intColCounter), "##,##0")
                            Case Else
                                LVItems(intCounter).Text = vDataSet.Tables(0).DefaultView(intCounter).Item(intColCounter).ToString
                        End Select
                    End If
                    If vDataSet.Tables(0).DefaultView(intCounter).Item(0).ToString <> "" Then
                        ' Icon 1 marks rows that have a friendly name, and icon 0 marks rows
                        ' without one.
                        LVItems(intCounter).ImageIndex = 1
                    Else
                        LVItems(intCounter).ImageIndex = 0
                    End If
                Else
                    'this adds additional subitems, which represent
                    'additional columns in a listview
                    If IsDBNull(vDataSet.Tables(0).DefaultView(intCounter).Item(intColCounter)) Then
                        LVItems(intCounter).SubItems.Add("")
                    Else
                        Select Case vDataSet.Tables(0).Columns(intColCounter).DataType.ToString
                            Case "System.DateTime"
                                LVItems(intCounter).SubItems.Add(Format$(vDataSet.Tables(0).DefaultView(intCounter).Item(intColCounter), "dd/MM/yyyy hh:mm:ss tt"))
                            Case "System.Double", "System.Decimal"
                                LVItems(intCounter).SubItems.Add(Format$(vDataSet.Tables(0).DefaultView(intCounter).Item(intColCounter), "##,##0"))
                            Case Else
                                LVItems(intCounter).SubItems.Add(vDataSet.Tables(0).DefaultView(intCounter).Item(intColCounter).ToString)
                        End Select
                    End If
                End If
            Next

        Next intCounter

        theListView.Items.AddRange(LVItems.ToArray())

        ' After the loop, the counter is one past the last index, which is the number of items
        ' added.
        LoadDatasetIntoListView = intCounter

        'Set the column width based on the data in it

        If autoSizeColumns Then
            Dim colHead As ColumnHeader
            For Each colHead In theListView.Columns
                ' A width of -2 makes the ListView fit each column to the wider of its header
                ' and its contents.
                colHead.Width = -2
            Next
        End If ' autosizecolumns


        'now reselect the selected index if we had one before
        If theListView.Items.Count > 0 And intCurSelectedIndex < theListView.Items.Count Then
            theListView.Items(intCurSelectedIndex).Selected = True
            theListView.Items(intCurSelectedIndex).Focused = True
            theListView.Items(intCurSelectedIndex).EnsureVisible()
        End If

        'now release screen updating
        theListView.EndUpdate()

    End Function

    ''' <summary>
    ''' Saves a single config file value
    ''' </summary>
    Public Function SaveConfigSetting(ByVal ConfigFile As String, ByVal Section As String, ByVal Key As String, ByVal Value As String, ByVal Occurrance As Integer, Optional ByVal ListViewIndex As Integer = -1) As Boolean
        Try
            'check that we can fetch the section
            Dim SectionStartsAt As Long = 0
            Dim OccurranceStartAt As Long = 1
            Dim NextCRStartsAt As Long = 0
            Dim StringToReplace As String = ""
            Dim NewSection As String = ""
            Dim ConfigFileData As String = My.Computer.FileSystem.ReadAllText(ConfigFile)
            SectionStartsAt = InStr(ConfigFileData, If(Section = "", "", "[" & Section & "]"))

            If SectionStartsAt < 1 Then
                ' ListViewIndex -1 means a silent save: lookup failures return False without a
                ' message, and the dataset is not touched. Unexpected errors still show the
                ' catch message.
                If ListViewIndex <> -1 Then MsgBox("Could not locate the section '" & Section & "' in the config file. Save failed.", MsgBoxStyle.Exclamation)
                Return False
            End If
            OccurranceStartAt = SectionStartsAt
            ' Each pass finds the next place the key and "=" start a line, after blanks only, past
            ' the previous hit, starting from the section's header; text inside a longer key, a
            ' value or a comment is passed over. Occurrance 2 therefore skips the first match.
            For count = 1 To Occurrance
                Do
                    OccurranceStartAt = InStr(CInt(OccurranceStartAt + 1), ConfigFileData, Key & "=")
                Loop Until OccurranceStartAt < 1 OrElse Trim(Mid(ConfigFileData, InStrRev(ConfigFileData, vbLf, OccurranceStartAt) + 1, OccurranceStartAt - InStrRev(ConfigFileData, vbLf, OccurranceStartAt) - 1)) = ""
                If OccurranceStartAt < 1 Then
                    If ListViewIndex <> -1 Then MsgBox("Could not locate occurrance " & Occurrance & " of the key '" & Key & "' in the config file. Save failed.", MsgBoxStyle.Exclamation)
                    Return False
                End If
            Next

            'get the end of the key's line: its CRLF or LF, or the end of a file with no newline after it
            NextCRStartsAt = InStr(CInt(OccurranceStartAt), ConfigFileData, vbLf)
            If NextCRStartsAt < 1 Then NextCRStartsAt = Len(ConfigFileData) + 1
            If Mid(ConfigFileData, NextCRStartsAt - 1, 1) = vbCr Then NextCRStartsAt -= 1

            If NextCRStartsAt < 1 Then
                If ListViewIndex <> -1 Then MsgBox("Could not locate the end of the key '" & Key & "' in the config file. Save failed.", MsgBoxStyle.Exclamation)
                Return False
            End If

            'make our updated data
            StringToReplace = Key & "=" & Value
            ' The key's whole line up to its line end is replaced, so text after the old value,
            ' such as a trailing comment, is dropped. With "Port=7777 ;x" and Value "8000",
            ' the line becomes "Port=8000".
            NewSection = Mid(ConfigFileData, 1, OccurranceStartAt - 1) & StringToReplace & Mid(ConfigFileData, NextCRStartsAt)
            My.Computer.FileSystem.WriteAllText(ConfigFile, NewSection, False)

            If ListViewIndex <> -1 Then
                ' ListViewIndex indexes the default view as currently filtered and sorted, so
                ' it must come from the list built from that same view.
                vDataSet.Tables(vConfigDataTableName).DefaultView.Item(ListViewIndex).Item("Value") = Value
                vDataSet.AcceptChanges()
            End If
            Return True

        Catch ex As Exception
            MsgBox("Error saving configuration value: " & ex.Message, MsgBoxStyle.Exclamation)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Imports a list of configuration settings from a file.
    ''' </summary>
    Public Sub ImportConfigSettings(Optional ByVal strFileName As String = "", Optional ByVal bolGenericMode As Boolean = False)
        Try
            Dim strAllLinesRead() As String, strCurLine(4) As String
            Dim ErrorString As String = ""
            Dim ImportFileName As String = ""
            Select Case strFileName
                Case ""
                    Dim new_dialog As New OpenFileDialog()
                    If Not bolGenericMode Then
                        new_dialog.DefaultExt = ".gex"
                        new_dialog.Filter = "GRAV Settings Export (*.gex)|*.gex"
                    Else
                        new_dialog.DefaultExt = ".iex"
                        new_dialog.Filter = "INI Settings Export (*.iex)|*.iex"
                    End If
                    new_dialog.Title = "Select the import file"
                    If new_dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        If File.Exists(new_dialog.FileName) Then
                            ImportFileName = new_dialog.FileName
                        Else
                            MsgBox("Import file was not found. Aborted.", MsgBoxStyle.Exclamation)
                            Exit Sub
                        End If
                    Else
                        Exit Sub
                    End If
                Case Else
                    'our import name is what was specified
                    ImportFileName = strFileName
                    If Not File.Exists(ImportFileName) Then
                        MsgBox("Import file was not found. Aborted.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If

            End Select

            strAllLinesRead = Split(My.Computer.FileSystem.ReadAllText(ImportFileName), vbCrLf)
            For count = 0 To UBound(strAllLinesRead)
                ' A line with fewer than five fields throws and ends the whole import through
                ' the outer handler. Settings already written stay written.
                strCurLine = Split(strAllLinesRead(count), vExportDelimiter)
                ' Passing -1 makes each save silent, so failures are collected into one
                ' message instead of one box per line.
                If SaveConfigSetting(strCurLine(2), strCurLine(0), strCurLine(1), strCurLine(3), CInt(strCurLine(4)), -1) = False Then
                    ErrorString = ErrorString & System.IO.Path.GetFileName(strCurLine(2)) & " - " & strCurLine(0) & " - " & strCurLine(1) & " - " & strCurLine(3) & vbCrLf
                End If
            Next
            If ErrorString <> "" Then
                MsgBox("Some settings failed to import. Import encountered errors with the following values:" & vbCrLf & vbCrLf & ErrorString, MsgBoxStyle.Exclamation)
            Else
                MsgBox("Import completed successfully!", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox("Error importing config values: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Exports a list of configuration settings to a file.
    ''' </summary>
    Public Sub ExportConfigSettings(Optional ByVal strFileName As String = "", Optional ByVal bolGenericMode As Boolean = False)
        Try
            Dim strFileContent As String = ""
            Dim ExportFileName As String = ""
            Select Case strFileName
                Case ""
                    Dim new_dialog As New SaveFileDialog()
                    If Not bolGenericMode Then
                        new_dialog.DefaultExt = ".gex"
                        new_dialog.Filter = "GRAV Settings Export (*.gex)|*.gex"
                    Else
                        new_dialog.DefaultExt = ".iex"
                        new_dialog.Filter = "INI Settings Export (*.iex)|*.iex"
                    End If
                    new_dialog.Title = "Select where to export to"
                    If new_dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        If File.Exists(new_dialog.FileName) Then Kill(new_dialog.FileName)
                        ExportFileName = new_dialog.FileName
                    Else
                        Exit Sub
                    End If
                Case Else
                    'our export name is what was specified
                    ExportFileName = strFileName

            End Select

            For count = 0 To vFriendlyNames.Tables(vConfigDataTableName).Rows.Count - 1

                ' Config rows hold full paths while the friendly-name table holds bare file
                ' names, so the folder is prefixed to match. Only settings that have a
                ' friendly-name entry are exported.
                vDataSet.Tables(vConfigDataTableName).DefaultView.RowFilter = " [Section] = '" & SQLString(vFriendlyNames.Tables(vConfigDataTableName).Rows(count).Item("Section").ToString) & "'" & " AND [Key] = '" & SQLString(vFriendlyNames.Tables(vConfigDataTableName).Rows(count).Item("Key").ToString) & "'" & " AND [Filename] = '" & SQLString(vConfigFolder & vFriendlyNames.Tables(vConfigDataTableName).Rows(count).Item("Filename").ToString) & "'"
                For rowcount = 0 To vDataSet.Tables(vConfigDataTableName).DefaultView.Count - 1
                    ' CRLF goes between lines only, so the file never ends in a blank line for
                    ' the importer to split on. With no matching rows, an empty file is
                    ' written and success is still reported.
                    If strFileContent <> "" Then strFileContent = strFileContent & vbCrLf
                    With vDataSet.Tables(vConfigDataTableName).DefaultView.Item(rowcount)
                        ' Each line is Section,,Key,,Filename,,Value,,Occurrence, the order
                        ' ImportConfigSettings reads back. The filename is the full path, so
                        ' an import writes to that exact path.
                        strFileContent = strFileContent & .Item("Section") & vExportDelimiter & .Item("Key") & vExportDelimiter & .Item("Filename") & vExportDelimiter & .Item("Value") & vExportDelimiter & .Item("Occurrence")
                    End With
                Next

            Next

            My.Computer.FileSystem.WriteAllText(ExportFileName, strFileContent, False)
            MsgBox("Export completed successfully!", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Error exporting config values: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

End Class
