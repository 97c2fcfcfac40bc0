' Reads every settings file in one folder into a data set held by configReader, then shows the
' rows in a list view that can be filtered and sorted. Load picks the folder and calls ParseFiles,
' which starts a background worker. The worker runs ParseAllConfigFiles, and when it finishes,
' LoadDataIntoListView turns the filter boxes and sort state into SQL-style WHERE and ORDER BY
' text and asks configReader to refill lstINI. The bolFormIsLoaded flag and the worker's IsBusy
' state gate every reload, so nothing is loaded before Load ends or while parsing runs. Browsing
' to another folder or importing settings starts a new parse.
Imports aQueryLib

Public Class GRAVINIParser
    ''' <summary>
    ''' Shared by every handler: it holds the folder being read (ConfigFolder), the parsed rows, and
    ''' the import, export and list-view loading routines.
    ''' </summary>
    Public configReader As New ConfigParser(Common.ProgPath & ProgramSpecificFunctions.GetFriendlyNameFile())
    ''' <summary>
    ''' Base window title. Status suffixes are appended to it, and generic mode replaces it in Load.
    ''' </summary>
    Private strFormText As String = "GRAV Advanced Settings - INI Parser"
    ''' <summary>
    ''' Stays False until the last step of Load. Until then, LoadDataIntoListView and
    ''' SetupColumnIcon do nothing, so TextChanged events raised while Load fills txtFilterFilename
    ''' cause no load.
    ''' </summary>
    Private bolFormIsLoaded As Boolean = False

    'Column sorting
    Private sortedColumn As Integer = 0
    ''' <summary>
    ''' sortedColumn is a list view column index from 0 to 5, matched to a data column in
    ''' GenerateSortSQL. sortedAsc applies one direction to every ORDER BY term.
    ''' </summary>
    Private sortedAsc As Boolean = True

    ''' <summary>
    ''' Ascending adds no keyword and relies on the default ORDER BY direction. Any other value adds
    ''' "DESC".
    ''' </summary>
    Public Function GetOrderByDirectionFromBol(ByVal bolAsc As Boolean) As String
        If bolAsc Then
            GetOrderByDirectionFromBol = ""
        Else
            GetOrderByDirectionFromBol = "DESC"
        End If
    End Function

    ''' <summary>
    ''' Doubles single quotes so the text stays inside the quoted LIKE literal, for example "it's"
    ''' becomes "it''s".
    ''' </summary>
    Private Function EscapeFilterText(ByVal strText As String) As String
        Return Replace(strText, "'", "''")
    End Function

    ''' <summary>
    ''' Each non-empty box adds a substring match "[Column] LIKE '%text%'", and the clauses are
    ''' joined with AND. For example, Filename "cfg" and Key "port" give " [Filename] LIKE '%cfg%'
    ''' AND [Key] LIKE '%port%'". With no boxes filled and the checkbox cleared, the result is "",
    ''' meaning no filter.
    ''' </summary>
    Private Function GenerateFilterSQL() As String
        Dim strFilterSQL As String = ""
        Try
            If txtFilterFilename.Text <> "" Then
                If strFilterSQL <> "" Then
                    strFilterSQL += " AND [Filename] LIKE '%" & EscapeFilterText(txtFilterFilename.Text) & "%'"
                Else
                    strFilterSQL += " [Filename] LIKE '%" & EscapeFilterText(txtFilterFilename.Text) & "%'"
                End If
            End If

            If txtFilterFriendlyName.Text <> "" Then
                If strFilterSQL <> "" Then
                    strFilterSQL += " AND [Friendly Name] LIKE '%" & EscapeFilterText(txtFilterFriendlyName.Text) & "%'"
                Else
                    strFilterSQL += " [Friendly Name] LIKE '%" & EscapeFilterText(txtFilterFriendlyName.Text) & "%'"
                End If
            End If

            If txtFilterKey.Text <> "" Then
                If strFilterSQL <> "" Then
                    strFilterSQL += " AND [Key] LIKE '%" & EscapeFilterText(txtFilterKey.Text) & "%'"
                Else
                    strFilterSQL += " [Key] LIKE '%" & EscapeFilterText(txtFilterKey.Text) & "%'"
                End If
            End If

            If txtFilterSection.Text <> "" Then
                If strFilterSQL <> "" Then
                    strFilterSQL += " AND [Section] LIKE '%" & EscapeFilterText(txtFilterSection.Text) & "%'"
                Else
                    strFilterSQL += " [Section] LIKE '%" & EscapeFilterText(txtFilterSection.Text) & "%'"
                End If
            End If

            If txtFilterValue.Text <> "" Then
                If strFilterSQL <> "" Then
                    strFilterSQL += " AND [Value] LIKE '%" & EscapeFilterText(txtFilterValue.Text) & "%'"
                Else
                    strFilterSQL += " [Value] LIKE '%" & EscapeFilterText(txtFilterValue.Text) & "%'"
                End If
            End If

            ' Keeps only rows that have a friendly name, which are the rows the export message
            ' says get exported.
            If chkShowFriendlyOnly.Checked Then
                If strFilterSQL <> "" Then
                    strFilterSQL += " AND [Friendly Name] <> ''"
                Else
                    strFilterSQL += " [Friendly Name] <> ''"
                End If
            End If

            GenerateFilterSQL = strFilterSQL
        Catch ex As Exception
            ' Any failure falls back to no filter instead of stopping the reload.
            GenerateFilterSQL = ""
        End Try
    End Function

    ''' <summary>
    ''' Sorts by the chosen column first, then by two fixed tie-breaker columns in the same
    ''' direction. For example, sortedColumn 2 with sortedAsc False gives " [Key] DESC, [Friendly
    ''' Name] DESC, [Section] DESC". Index 1 uses Section, then Friendly Name, then Key. A value
    ''' outside 0 to 5 matches no Case and returns "".
    ''' </summary>
    Private Function GenerateSortSQL() As String
        Dim strSortSQL As String = ""
        Try
            Select Case CInt(sortedColumn)
                Case 0
                    'Name
                    strSortSQL = " [Friendly Name] " & GetOrderByDirectionFromBol(sortedAsc) & ", [Section] " & GetOrderByDirectionFromBol(sortedAsc) & ", [Key] " & GetOrderByDirectionFromBol(sortedAsc)
                Case 1
                    strSortSQL = " [Section] " & GetOrderByDirectionFromBol(sortedAsc) & ", [Friendly Name] " & GetOrderByDirectionFromBol(sortedAsc) & ", [Key] " & GetOrderByDirectionFromBol(sortedAsc)
                Case 2
                    'Key
                    strSortSQL = " [Key] " & GetOrderByDirectionFromBol(sortedAsc) & ", [Friendly Name] " & GetOrderByDirectionFromBol(sortedAsc) & ", [Section] " & GetOrderByDirectionFromBol(sortedAsc)
                Case 3
                    strSortSQL = " [Value] " & GetOrderByDirectionFromBol(sortedAsc) & ", [Friendly Name] " & GetOrderByDirectionFromBol(sortedAsc) & ", [Section] " & GetOrderByDirectionFromBol(sortedAsc)
                Case 4
                    strSortSQL = " [Filename] " & GetOrderByDirectionFromBol(sortedAsc) & ", [Friendly Name] " & GetOrderByDirectionFromBol(sortedAsc) & ", [Section] " & GetOrderByDirectionFromBol(sortedAsc)
                Case 5
                    strSortSQL = " [Occurrence] " & GetOrderByDirectionFromBol(sortedAsc) & ", [Friendly Name] " & GetOrderByDirectionFromBol(sortedAsc) & ", [Section] " & GetOrderByDirectionFromBol(sortedAsc)
            End Select

            GenerateSortSQL = strSortSQL
        Catch ex As Exception
            GenerateSortSQL = ""
        End Try
    End Function

    ''' <summary>
    ''' Image 2 marks an ascending header and image 3 a descending one. These are the same indexes
    ''' ColumnClick and LoadDataIntoListView use.
    ''' </summary>
    Private Sub SetupColumnIcon()
        If bolFormIsLoaded Then
            If sortedAsc Then
                lstINI.Columns.Item(CInt(sortedColumn)).ImageIndex = 2
            Else
                lstINI.Columns.Item(CInt(sortedColumn)).ImageIndex = 3
            End If
        End If
    End Sub

    Private Sub lstINI_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstINI.ColumnClick
        Dim i As Integer

        ' Clicking a new column starts ascending, and clicking the current column again flips the
        ' direction.
        If e.Column <> sortedColumn Then
            'set the sort column to the new column value
            sortedAsc = True
            sortedColumn = e.Column
        Else
            'reverse the sort
            sortedAsc = Not sortedAsc
            sortedColumn = e.Column
        End If

        'Remove all col images
        For i = 0 To lstINI.Columns.Count - 1
            lstINI.Columns(i).ImageIndex = -1
            lstINI.Columns(i).TextAlign = HorizontalAlignment.Left
        Next

        If sortedAsc Then
            lstINI.Columns(CInt(sortedColumn)).ImageIndex = 2
        Else
            lstINI.Columns(CInt(sortedColumn)).ImageIndex = 3
        End If

        'Do the re-sort
        LoadDataIntoListView()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from configReader's data each time instead of sorting items in place, so
    ''' the filter and sort changes both take effect in one query.
    ''' </summary>
    Public Sub LoadDataIntoListView()
        ' Skipped while the worker is parsing, because the data is being rebuilt.
        ' RunWorkerCompleted calls this method again when parsing ends.
        If bolFormIsLoaded AndAlso bgwProcessFiles.IsBusy = False Then
            Text = strFormText + " - Loading data into listview..."

            ' An empty column set means this is the first load, so True is passed to create the
            ' columns. Later loads pass False and keep the existing headers.
            If lstINI.Columns.Count > 0 Then
                configReader.LoadDatasetIntoListView(lstINI, False, chkAutosizeColumns.Checked, -1, GenerateSortSQL(), GenerateFilterSQL())
            Else
                'Need to build the lstINI columns
                configReader.LoadDatasetIntoListView(lstINI, True, chkAutosizeColumns.Checked, -1, GenerateSortSQL(), GenerateFilterSQL())

                'Remove all col images
                For i As Integer = 0 To lstINI.Columns.Count - 1
                    lstINI.Columns(i).ImageIndex = -1
                    lstINI.Columns(i).TextAlign = HorizontalAlignment.Left
                Next

                If sortedAsc Then
                    lstINI.Columns(CInt(sortedColumn)).ImageIndex = 2
                Else
                    lstINI.Columns(CInt(sortedColumn)).ImageIndex = 3
                End If
            End If

            ' Replaces the loading status with the folder being shown.
            Text = strFormText + " (" & configReader.ConfigFolder & ")"
        End If
    End Sub

    Private Sub GRAVINIParser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Generic mode shows all rows. It reads the folder of the ServerSettingsFile option when
        ' that folder exists, and otherwise the folder of the ProgramLocation option.
        If My.Forms.Main.iniParserGenericMode Then
            chkShowFriendlyOnly.Checked = False

            If CustomConfig.Config.GetOption("ServerSettingsFile", "") <> "" Then
                If System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(CustomConfig.Config.GetOption("ServerSettingsFile", ""))) Then
                    configReader.ConfigFolder = System.IO.Path.GetDirectoryName(CustomConfig.Config.GetOption("ServerSettingsFile", ""))
                Else
                    configReader.ConfigFolder = System.IO.Path.GetDirectoryName(CustomConfig.Config.GetOption("ProgramLocation", ""))
                End If
            Else
                configReader.ConfigFolder = System.IO.Path.GetDirectoryName(CustomConfig.Config.GetOption("ProgramLocation", ""))
            End If

            ' Seeds the filename filter with the folder path, so the first list shows rows whose
            ' Filename contains that path.
            txtFilterFilename.Text = configReader.ConfigFolder
            Text = "INI File Parser"
            strFormText = "INI File Parser"
            Label22.Text = "INI File Parser"
            ParseFiles()
        Else
            ' If the config folder lookup returns "", the form falls back to the ProgramLocation
            ' folder, clears the friendly-only filter and warns the user.
            configReader.ConfigFolder = ProgramSpecificFunctions.GRAVGetConfigFolderFromServerPath()
            txtFilterFilename.Text = configReader.ConfigFolder

            If configReader.ConfigFolder = "" Then
                chkShowFriendlyOnly.Checked = False
                configReader.ConfigFolder = System.IO.Path.GetDirectoryName(CustomConfig.Config.GetOption("ProgramLocation", ""))
                txtFilterFilename.Text = configReader.ConfigFolder
                MsgBox("Could not locate the GRAV config folder. Please ensure you have set the server executable correctly. The current path has been set to your server executable's folder instead.", MsgBoxStyle.Exclamation)
            End If

            ParseFiles()
        End If

        ' The flag is set last. RunWorkerCompleted is raised on the UI thread after Load returns,
        ' so it finds the flag True and fills the list.
        Text = strFormText + " (" & configReader.ConfigFolder & ")"
        bolFormIsLoaded = True
    End Sub

    Private Sub bgwProcessFiles_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwProcessFiles.DoWork
        ' Runs on the worker thread and touches no controls. The list is filled later on the UI
        ' thread.
        configReader.ParseAllConfigFiles(False)
    End Sub

    Private Sub bgwProcessFiles_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwProcessFiles.RunWorkerCompleted
        LoadDataIntoListView()

        lblLoading.Visible = False
    End Sub

    Private Sub lstINI_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lstINI.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Attaches the context menu to the form when the list is right-clicked.
            Me.ContextMenuStrip = mnuContext
        End If
    End Sub

    Private Sub lstINI_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lstINI.MouseDoubleClick
        EditValue()
    End Sub

    Private Sub txtFilterFilename_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFilterFilename.TextChanged, txtFilterFriendlyName.TextChanged, txtFilterKey.TextChanged, txtFilterSection.TextChanged, txtFilterValue.TextChanged
        LoadDataIntoListView()
    End Sub

    Private Sub mnuEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEdit.Click
        EditValue()
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        If lstINI.SelectedItems.Count <> 0 Then
            ' Opens the text in column index 4 of the first selected row.
            ProcessManipulationFunctions.OpenFile(lstINI.SelectedItems.Item(0).SubItems.Item(4).Text)
        End If
    End Sub

    Private Sub butExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butExport.Click

        ' The reminder appears before the busy check, so it shows even when the export is then
        ' refused.
        MsgBox("Remember: Only settings that have been assigned a 'Friendly Name' will be exported." & vbNewLine & vbNewLine & "If you need to do so, you can add them yourself by right-clicking a value, selecting 'Edit Value' then typing a name in the top text box and clicking the plus '+' button.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)

        'Begin the export function
        If bgwProcessFiles.IsBusy = True Then
            MsgBox("Please wait until parsing is complete.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' Generic mode passes True to the export. Exit Sub stops the non-generic call from also
        ' running.
        If My.Forms.Main.iniParserGenericMode Then
            configReader.ExportConfigSettings("", True)
            Exit Sub
        End If

        configReader.ExportConfigSettings("", False)
    End Sub

    Private Sub butImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butImport.Click

        If bgwProcessFiles.IsBusy = True Then
            MsgBox("Please wait until parsing is complete.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        If My.Forms.Main.iniParserGenericMode Then
            configReader.ImportConfigSettings("", True)
        Else
            configReader.ImportConfigSettings("", False)
        End If

        ' Reparses after importing so the list shows the imported values. The busy check above
        ' keeps RunWorkerAsync from being called while the worker is still running.
        ParseFiles()
    End Sub

    Private Sub EditValue()
        If lstINI.SelectedItems.Count <> 0 Then
            ' Passes the row index to the edit dialog through its shared field, then shows the
            ' dialog modally.
            GRAVINIParserEditField.intListViewSelectedItem = lstINI.SelectedItems.Item(0).Index
            GRAVINIParserEditField.ShowDialog()
        End If
    End Sub

    Private Sub chkShowFriendlyOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowFriendlyOnly.CheckedChanged
        LoadDataIntoListView()
    End Sub

    Private Sub butBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBrowse.Click
        If bgwProcessFiles.IsBusy = True Then
            MsgBox("Please wait until parsing is complete.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' Opens the dialog at the current folder. If the user cancels, SelectedPath keeps that
        ' folder, so the same folder is parsed again.
        FolderBrowserDialog1.SelectedPath = configReader.ConfigFolder
        FolderBrowserDialog1.ShowDialog()

        If FolderBrowserDialog1.SelectedPath <> "" Then
            configReader.ConfigFolder = FolderBrowserDialog1.SelectedPath
            Text = strFormText + " (" & configReader.ConfigFolder & ")"
            txtFilterFilename.Text = FolderBrowserDialog1.SelectedPath
            ParseFiles()
        End If
    End Sub

    Public Sub ParseFiles()
        ' Refresh repaints the label right away, before the worker starts. RunWorkerAsync throws
        ' if the worker is already busy, which is why Browse and Import check IsBusy before
        ' calling here.
        Text = strFormText + " - Parsing files..."
        lblLoading.Visible = True
        lblLoading.Refresh()
        bgwProcessFiles.RunWorkerAsync()
    End Sub
End Class
