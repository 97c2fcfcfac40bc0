' Mirrors one folder into another by newest write time. It can also delete destination items
' missing from the source, sync back the other way, or pack the source into a zip archive in the
' destination. Sync is the entry point: it resets counters, checks paths, sets the archive path,
' counts files, walks the source through _FolderSync and _fileSync, runs either the delete pass or
' the reverse pass, then saves and disposes the archive. File, progress and error counters are
' shared by all recursive helpers; outcomes are reported through events, and the cancel flag is
' polled in each loop.
Imports System.IO
Imports Ionic.Zip
Public Class FolderSync

    Private _strSourceFolder As String = ""
    Private _strDestinationFolder As String = ""
    Private _zipFileLocation As String = ""
    Private _bolIncludeSubFolders As Boolean = True
    Private _bolDeleteFiles As Boolean = False
    Private _bolTwoWaySync As Boolean = False
    Private _bolZipFiles As Boolean = False
    Private _bolCancel As Boolean = False
    ''' <summary>
    ''' Total files expected for the run; SyncOperationPercentDone divides progress by it.
    ''' </summary>
    Private _lngFileCount As Long = 0
    ''' <summary>
    ''' Advanced once per file handled, whether copied, skipped, zipped, deleted or failed, so the
    ''' percentage can reach its end despite errors.
    ''' </summary>
    Private _lngFileProgress As Long = 0
    ''' <summary>
    ''' Any non-zero value at the end of Sync makes it return False.
    ''' </summary>
    Private _lngErrors As Long = 0
    ''' <summary>
    ''' Declared WithEvents so ZipProgressChanged receives SaveProgress while the archive is
    ''' written.
    ''' </summary>
    Private WithEvents _zip As ZipFile
    ''' <summary>
    ''' True when the archive was read from disk rather than created, which makes _AddFileToZip
    ''' update entries instead of adding them.
    ''' </summary>
    Private _bolZipFileExisted As Boolean = False
    ''' <summary>
    ''' Inserted into the archive name between the fixed prefix and the source folder's name when
    ''' not empty.
    ''' </summary>
    Private _strZipFileAdditionalName As String = ""

    ' Version 4 - 19/06/2022 - Added add sub folder name to zip if strZipFileAdditionalName is used so from different sources all sources don't get grouped in a zip file system
    ' Version 3 - 31/05/2022 - Added convert string to filename
    ' Version 2 - 16/06/2021 - Added Zip functionality
    ' Version 1 - 27/04/2021 - Added function Get Folder Size

    Public Property ZipFileAdditionalName()
        Get
            ' The property has no declared type, so any assigned value is converted to String when
            ' stored in the field.
            Return _strZipFileAdditionalName
        End Get
        Set(value)
            _strZipFileAdditionalName = value
        End Set
    End Property

    ''' <summary>
    ''' Zip mode, two-way sync and delete mode exclude one another: setting any of them to True
    ''' clears the other two, while setting one to False leaves the others unchanged.
    ''' </summary>
    Public Property ZipFiles As Boolean
        Get
            Return _bolZipFiles
        End Get
        Set(value As Boolean)
            _bolZipFiles = value
            If _bolZipFiles = True Then
                _bolDeleteFiles = False
                _bolTwoWaySync = False
            End If
        End Set
    End Property

    Public Property TwoWaySync As Boolean
        Get
            Return _bolTwoWaySync
        End Get
        Set(value As Boolean)
            _bolTwoWaySync = value
            If _bolTwoWaySync = True Then
                _bolDeleteFiles = False
                _bolZipFiles = False
            End If
        End Set
    End Property

    ''' <summary>
    ''' Polled inside each folder and file loop; setting it stops the walk at the next item, leaving
    ''' work partly done. Sync clears it at the start of each run.
    ''' </summary>
    Public Property CancelSync As Boolean
        Get
            Return _bolCancel
        End Get
        Set(value As Boolean)
            _bolCancel = value
        End Set
    End Property

    Public ReadOnly Property SyncOperationPercentDone As Integer
        Get
            'when error resume next cannot do anything no div by zero check!
            On Error Resume Next
            ' Progress can pass the count, for example when a folder holds more files in the
            ' destination than the halved estimate allowed, so the value is capped at 100.
            If _lngFileProgress > _lngFileCount Then
                SyncOperationPercentDone = 100
            Else
                ' Example: 30 of 120 files gives 25. With no files counted, the division or its
                ' conversion to Integer fails, the error is swallowed and the default 0 is
                ' returned.
                SyncOperationPercentDone = (_lngFileProgress / _lngFileCount) * 100
            End If
        End Get
    End Property

    Public Property DeleteRemovedFiles As Boolean
        Get
            Return _bolDeleteFiles
        End Get
        Set(value As Boolean)
            _bolDeleteFiles = value
            If _bolDeleteFiles = True Then
                _bolTwoWaySync = False
                _bolZipFiles = False
            End If
        End Set
    End Property

    Public Property IncludeSubFolders As Boolean
        Get
            Return _bolIncludeSubFolders
        End Get
        Set(value As Boolean)
            _bolIncludeSubFolders = value
        End Set
    End Property

    Public Property SourceFolder As String
        Get
            Return _strSourceFolder
        End Get
        Set(value As String)
            _strSourceFolder = value
        End Set
    End Property

    Public Property DestinationFolder As String
        Get
            Return _strDestinationFolder
        End Get
        Set(value As String)
            _strDestinationFolder = value
        End Set
    End Property

    Private Sub ZipProgressChanged(sender As Object, e As SaveProgressEventArgs) Handles _zip.SaveProgress
        'when error resume next cannot do anything no div by zero check!
        On Error Resume Next
        If e.BytesTransferred < e.TotalBytesToTransfer Then
            ' Only partial progress is reported; the final event where bytes equal the total is
            ' not forwarded. Example: 512 of 2048 bytes gives 25.
            RaiseEvent ZipProgress(e.CurrentEntry.FileName, Math.Round(CDbl(e.BytesTransferred) / CDbl(e.TotalBytesToTransfer) * 100, 4))
        End If
    End Sub

    ''' <summary>
    ''' All results reach the caller through these events; Sync itself only returns whether any
    ''' error was counted.
    ''' </summary>
    Public Event ZipProgress(ByVal strFileName As String, ByVal dblProgress As Double)
    Public Event Zipping(ByVal strFileName As String)
    Public Event FileNotZipped(ByVal strFileName As String)
    Public Event FileZipped(ByVal strFileName As String)
    Public Event SyncError(ByVal strError As String)
    Public Event FileNotCopied(ByVal strFileName As String)
    Public Event FileCopiedNew(ByVal strFileName As String)
    Public Event FileCopiedModified(ByVal strFileName As String)
    Public Event FileDeleted(ByVal strFileName As String)
    Public Event FileNotDeleted(ByVal strFileName As String)
    Public Event FolderCreated(ByVal strFolderName As String)
    Public Event FolderDeleted(ByVal strFolderName As String)
    Public Event FolderNotCopied(ByVal strFolderName As String)
    Public Event FolderNotDeleted(ByVal strFolderName As String)

    ''' <summary>
    ''' Returns the running total, not just this folder's count: without bolResetCounters the
    ''' folder's files are added to the existing count. Returns -1 when the walk throws, for example
    ''' on a missing folder.
    ''' </summary>
    Public Function FileCount(ByVal strFolder As String, Optional ByVal bolResetCounters As Boolean = False) As Long
        Try
            If bolResetCounters = True Then
                _lngFileCount = 0
                _lngFileProgress = 0
            End If
            ' The folder is passed as its own root so subfolder paths can be rebuilt from it
            ' during recursion.
            _FileCount(strFolder, strFolder)
            FileCount = _lngFileCount
        Catch ex As Exception
            RaiseEvent SyncError("Error performing file count: " & ex.Message)
            FileCount = -1
        End Try
    End Function

    Public Function Sync() As Boolean
        Dim strZipFileName As String = "" 'zip file name

        ' Counters are cleared before the path checks, so a rejected run also leaves them at zero.
        _lngErrors = 0
        _lngFileProgress = 0
        _lngFileCount = 0

        'check paths are set correctly
        If _strSourceFolder = "" Or _strDestinationFolder = "" Then
            Return False
        ElseIf _strSourceFolder = _strDestinationFolder Then
            Return False
        ElseIf _strDestinationFolder = "C:\" Or _strDestinationFolder = "C:" Then
            MsgBox("The destination folder is set as drive C:! Are you sure that is wise? The operation will be aborted for your safety.", vbExclamation)
            Return False
        End If

        _bolCancel = False

        'create zip name
        If _strZipFileAdditionalName = "" Then
            ' The archive is named after the last folder of the source path; for example,
            ' "D:\Games\Server" yields the prefix followed by "Server". The name is cut to 250
            ' characters before ".zip" is added.
            strZipFileName = Left("Game Server Backup - " & _getSubFolder(_properPath(_strSourceFolder)), 250) & ".zip"

        Else
            strZipFileName = Left("Game Server Backup - " & _strZipFileAdditionalName & " - " & _getSubFolder(_properPath(_strSourceFolder)), 250) & ".zip"
        End If

        ' Must be set before _OpenZipFile, which decides between reading and creating the archive
        ' from this path.
        _zipFileLocation = _properPath(_strDestinationFolder) & strZipFileName

        If _bolZipFiles And _bolDeleteFiles Then
            ' Removing the old archive makes _OpenZipFile start a new archive rather than update
            ' the existing one.
            If IO.File.Exists(_zipFileLocation) Then
                IO.File.Delete(_zipFileLocation)
            End If
        End If

        If _bolZipFiles Then
            _bolZipFileExisted = _OpenZipFile(_strSourceFolder)
        End If

        'first do source to destination 
        FileCount(_strSourceFolder)
        'if two way sync or delete then double the filecount to make room for possible file count from destination folder in case of removed folders
        'so progress bar looks nicer! :-)
        If (_bolTwoWaySync Or _bolDeleteFiles) And Not _bolZipFiles Then
            _lngFileCount *= 2
        End If
        ' Recursion keeps the source root and destination fixed and rebuilds each target path from
        ' them, so nested folders land at the same relative place.
        _FolderSync(_strSourceFolder, _strSourceFolder, _strDestinationFolder)

        'only one of these can run as if syncing both ways then it would delete backed up files from the other side so delete would do the other sides sync job!
        If _bolDeleteFiles And Not _bolZipFiles Then
            'reset file count to half of new file count
            _lngFileCount = _lngFileCount / 2
            ' The halved estimate plus the destination's own file count becomes the total: 100
            ' source files become 200, return to 100, and adding 80 destination files gives 180.
            FileCount(_strDestinationFolder)
            ' Subfolders are handled first, then the files lying directly in the destination root,
            ' which _DeleteRemovedFolders does not visit.
            _DeleteRemovedFolders(_strDestinationFolder, _strDestinationFolder)
            _DeleteRemovedFiles(_strDestinationFolder, _strDestinationFolder)
        ElseIf _bolTwoWaySync Then
            'now do the other side! :-) Only when two way sync is set and not delete files 
            'reset file count to half of new file count
            _lngFileCount = _lngFileCount / 2
            'reset the file count and counter without resetting the error count
            FileCount(_strDestinationFolder)
            ' Roles are swapped so files that are newer in the destination are copied back to the
            ' source by the same comparison.
            _FolderSync(_strDestinationFolder, _strDestinationFolder, _strSourceFolder)
        End If

        If _bolZipFiles Then
            _SaveZipFile()
        End If

        ' The archive object is released whether or not saving succeeded, so the next run reopens
        ' it from disk.
        If _zip IsNot Nothing Then
            _zip.Dispose()
            _zip = Nothing
        End If

        GC.Collect()

        ' Errors counted by any helper, including failed archive opening or saving, make the whole
        ' run report failure.
        If _lngErrors > 0 Then
            Sync = False
        Else
            Sync = True
        End If

    End Function

    Public Function ConvertStringToFilename(ByVal strString As String) As String
        Try
            ' Truncates to 254 characters, turns the path and wildcard characters \ / : * ? < > |
            ' into spaces, double quotes into single quotes, and drops line breaks. CRLF pairs are
            ' removed before lone LF and CR. If anything throws, the input is returned unchanged.
            ConvertStringToFilename = Replace(Replace(Replace(Replace(Replace(Replace(Replace(Replace(Replace(Replace(Replace(Replace(Left(strString, 254), "\", " "),
                                    "/", " "),
                                    ":", " "),
                                    "*", " "),
                                    "?", " "),
                                    "<", " "),
                                    ">", " "),
                                    "|", " "),
                                    """", "'"),
                                    vbCrLf, ""),
                                    vbLf, ""),
                                    vbCr, "")
        Catch ex As Exception
            ConvertStringToFilename = strString
        End Try
    End Function


    Private Sub _SaveZipFile()
        Try
            ' Raised before saving; per-entry progress then arrives through ZipProgressChanged
            ' while Save runs.
            RaiseEvent Zipping(_zipFileLocation)
            _zip.Save(_zipFileLocation)
        Catch ex As Exception
            _lngErrors += 1
            RaiseEvent SyncError("Error saving zip file: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when an existing archive was read from _zipFileLocation and False when a new
    ''' empty one was created or opening failed. The result is stored in _bolZipFileExisted.
    ''' </summary>
    Private Function _OpenZipFile(ByVal strSourceFolderRoot As String) As Boolean
        Try

            Dim strSourceFolder As String = _strSourceFolder

            If _zip IsNot Nothing Then
                _zip = Nothing
            End If

            If IO.File.Exists(_zipFileLocation) Then
                _zip = ZipFile.Read(_zipFileLocation)
                _OpenZipFile = True
            Else
                _zip = New ZipFile
                _OpenZipFile = False
            End If

        Catch ex As Exception
            _lngErrors += 1
            RaiseEvent SyncError("Error opening zip file: " & ex.Message)
            Return False
        End Try
    End Function

    Private Function _AddFileToZip(ByVal strFilename As String, ByVal strSourceFolderRoot As String)
        Try
            Dim strSourceFolder As String = _strSourceFolder
            ' The entry's folder inside the archive is the file's path relative to the root, so
            ' "D:\Src\a\b\f.txt" under root "D:\Src" is stored under "a\b", and a top-level file
            ' goes to the archive root.
            Dim strZipSubFolder As String = _getSubFolder(strFilename, strSourceFolderRoot)


            If _bolZipFileExisted = False Then
                _zip.AddItem(strFilename, strZipSubFolder)
            Else
                ' UpdateItem replaces an entry of the same name that the read archive already
                ' holds, which AddItem would reject.
                _zip.UpdateItem(strFilename, strZipSubFolder)
            End If
            _lngFileProgress += 1
            RaiseEvent FileZipped(strFilename)

            Return True

        Catch ex As Exception
            ' Failures still advance progress so the percentage stays in step with the count.
            _lngFileProgress += 1
            _lngErrors += 1
            RaiseEvent SyncError(strFilename & " : " & ex.Message)
            Return False
        End Try
    End Function

    Private Function _properPath(ByVal thePath As String) As String
        ' Ensures a trailing backslash so names can be appended directly. Sync rejects empty paths
        ' before this is reached.
        If Mid(thePath, Len(thePath)) = "\" Then
            _properPath = thePath
        Else
            _properPath = thePath & "\"
        End If
    End Function

    Public Function _getPath(ByVal strFullFilePath As String) As String

        Try
            ' Keeps everything up to and including the last backslash: "C:\a\b.txt" gives "C:\a\",
            ' and text with no backslash gives an empty string.
            _getPath = Mid(strFullFilePath, 1, InStrRev(strFullFilePath, "\"))
        Catch ex As Exception
            _getPath = ""
        End Try

    End Function

    Private Function _getSubFolder(ByVal strFileName As String, ByVal strRootFolder As String) As String

        Try

            ' Strips the root plus its trailing separator, leaving the path relative to the root.
            Dim strLiteSubFile As String = strFileName.Remove(0, Len(_properPath(strRootFolder)))
            ' One less than the last separator's position is the length of the relative folder
            ' part; a negative value means the file sits directly in the root.
            Dim i As Integer = InStrRev(strLiteSubFile, IO.Path.DirectorySeparatorChar) - 1
            If i < 0 Then
                _getSubFolder = ""
            Else
                _getSubFolder = Mid(strLiteSubFile, 1, i)
            End If


        Catch ex As Exception
            _getSubFolder = ""
        End Try

    End Function

    ''' <summary>
    ''' Returns the last folder name of a path ending in a backslash. Traced with
    ''' "D:\Games\Server\": the backslash before the final one is at 9, so i is 10; the next
    ''' backslash is at 16, so j is 6, giving "Server".
    ''' </summary>
    Private Function _getSubFolder(ByVal strFullFilePath As String) As String

        Try
            Dim strLiteFilePath As String = _getPath(strFullFilePath)
            Dim i As Integer = InStrRev(strLiteFilePath, "\", Len(strLiteFilePath) - 1) + 1
            Dim j As Integer = InStr(i, strLiteFilePath, "\") - i
            _getSubFolder = Mid(strLiteFilePath, i, j)
        Catch ex As Exception
            _getSubFolder = ""
        End Try

    End Function

    Private Function _fileDelete(ByVal strPath As String) As Boolean
        Try
            ' Attributes are reset first so read-only files can be deleted.
            IO.File.SetAttributes(strPath, IO.FileAttributes.Normal)
            IO.File.Delete(strPath)
            _lngFileProgress += 1
            RaiseEvent FileDeleted(strPath)
            Return True
        Catch ex As Exception
            _lngFileProgress += 1
            _lngErrors += 1
            RaiseEvent SyncError(strPath & " : " & ex.Message)
            Return False
        End Try
    End Function

    Private Function _folderDelete(ByVal strPath As String) As Boolean
        Try
            ' Directory.Delete without the recursive flag throws when the folder still has
            ' content, so callers empty it first; a failure is counted as an error.
            IO.Directory.Delete(strPath)
            'when folder deleted there will be no file progress and counter update as no files delete on that catch
            'the file count will just be < than the file counter as there will be no files to delete in the folder being deleted.
            RaiseEvent FolderDeleted(strPath)
            Return True
        Catch ex As Exception
            _lngErrors += 1
            RaiseEvent SyncError(strPath & " : " & ex.Message)
            Return False
        End Try
    End Function

    Private Function _folderCreate(ByVal strPath As String) As Boolean
        Try
            ' In zip mode no folders are created in the destination; the event still reports the
            ' folder as not copied.
            If _bolZipFiles = False Then
                If Not IO.Directory.Exists(strPath) Then
                    IO.Directory.CreateDirectory(strPath)
                    RaiseEvent FolderCreated(strPath)
                    Return True
                Else
                    RaiseEvent FolderNotCopied(strPath)
                    Return False
                End If
            Else
                RaiseEvent FolderNotCopied(strPath)
                Return False
            End If
        Catch ex As Exception
            _lngErrors += 1
            RaiseEvent SyncError(strPath & " : " & ex.Message)
            Return False
        End Try
    End Function

    Private Function _fileCopy(ByVal strSourcePath As String, ByVal strDestinationPath As String, ByVal bolNewFile As String) As Boolean
        Try

            ' Overwrite is allowed so modified files replace their older copies.
            IO.File.Copy(strSourcePath, strDestinationPath, True)

            ' The flag only chooses which event is raised; the copy is the same either way.
            If bolNewFile = True Then
                RaiseEvent FileCopiedNew(strSourcePath)
            Else
                RaiseEvent FileCopiedModified(strSourcePath)
            End If
            _lngFileProgress += 1

            Return True

        Catch ex As Exception
            _lngFileProgress += 1
            _lngErrors += 1
            RaiseEvent SyncError(strSourcePath & " : " & ex.Message)
            Return False
        End Try
    End Function

    Private Function _fileSync(ByVal strSourcePath As String, ByVal strSourcePathRoot As String, ByVal strDestinationPath As String) As Boolean
        Try
            Dim i As Integer = Len(strSourcePathRoot)
            Dim strLiteFileName As String
            Dim dtSource As Date
            Dim dtDestination As Date

            'create the new destination filename
            strLiteFileName = strSourcePath.Remove(0, i)

            If Not Microsoft.VisualBasic.Left(strLiteFileName, 1) = "\" Then
                strLiteFileName = "\" & strLiteFileName
            End If

            ' Example: root "D:\Src", file "D:\Src\a\f.txt" and destination "E:\Dst" give
            ' "E:\Dst\a\f.txt".
            strLiteFileName = strDestinationPath & strLiteFileName

            If IO.File.Exists(strSourcePath) Then
                'file exists so lets test which one is newer
                'if new then copy

                If _bolZipFiles Then
                    ' In zip mode every existing source file is added or updated without any date
                    ' comparison.
                    _AddFileToZip(strSourcePath, strSourcePathRoot)
                Else
                    If IO.File.Exists(strLiteFileName) Then
                        dtSource = IO.File.GetLastWriteTime(strSourcePath)
                        dtDestination = IO.File.GetLastWriteTime(strLiteFileName)

                        ' Only a strictly newer source overwrites; equal or older times count as
                        ' skipped. In two-way mode the reverse pass run by Sync carries newer
                        ' destination files back.
                        If dtSource > dtDestination Then
                            _fileCopy(strSourcePath, strLiteFileName, False)
                        Else
                            If dtSource > dtDestination Then
                                If _bolTwoWaySync = True Then
                                    _fileCopy(strLiteFileName, strSourcePath, True)
                                Else
                                    _lngFileProgress += 1
                                    RaiseEvent FileNotCopied(strSourcePath)
                                End If
                            Else
                                _lngFileProgress += 1
                                RaiseEvent FileNotCopied(strSourcePath)
                            End If
                        End If
                    Else
                        'file does not exist so copy it
                        If Not _bolZipFiles Then
                            _fileCopy(strSourcePath, strLiteFileName, True)
                        Else
                            _AddFileToZip(strSourcePath, strSourcePathRoot)
                        End If

                    End If

                End If
            Else
                ' The listed file no longer exists, so an error is counted without an event or a
                ' progress step.
                _lngErrors += 1
            End If

        Catch ex As Exception
            _lngErrors += 1
            RaiseEvent SyncError("Critical error performing file sync: " & ex.Message)
        End Try
    End Function

    Private Sub _FileCount(ByVal strFolderToCheck As String, ByVal strFolderRoot As String)
        'counts files in folders for total files to be synced

        Dim aryFolders As Array
        Dim strCurrentFolder As String
        Dim i As Integer = Len(strFolderRoot)

        ' Both branches count the current folder's files; only the first also descends into
        ' subfolders.
        If _bolIncludeSubFolders Then

            _lngFileCount += Directory.GetFiles(strFolderToCheck).Length

            'loop through sub-folders
            aryFolders = Directory.GetDirectories(strFolderToCheck)
            For Each strCurrentFolder In aryFolders

                If _bolCancel Then
                    Exit Sub
                End If

                ' Skips entries that do not compare greater than a single space, such as empty
                ' names.
                If strCurrentFolder > " " Then
                    ' The subfolder path is rebuilt as the root plus its relative part, which
                    ' gives the same folder back.
                    strCurrentFolder = strCurrentFolder.Remove(0, i)
                    _FileCount(strFolderRoot & strCurrentFolder, strFolderRoot)
                End If

            Next

        Else
            'loop through just files
            _lngFileCount += Directory.GetFiles(strFolderToCheck).Length
        End If
    End Sub

    Private Sub _FolderSync(ByVal strSyncSource As String, ByVal strSyncRootSourceFolder As String, ByVal strSyncDestination As String)
        'does the sync of files



        Dim i As Integer = Len(strSyncRootSourceFolder)
        Dim j As Integer = Len(strSyncDestination)

        Dim aryFolders As Array
        Dim aryFiles As Array

        Dim strCurrentFolder As String
        Dim strCurrentFile As String

        Try

            ' Failing this check ends this branch with an error; sibling folders are still
            ' processed by the caller's loop.
            If Not Directory.Exists(strSyncSource) Then
                _lngErrors += 1
                RaiseEvent SyncError("Source folder does not exist!")
                Exit Sub
            End If

            If _bolIncludeSubFolders Then
                ' The existing destination root must be present before subfolders are created
                ' inside it.
                If Directory.Exists(strSyncDestination) Then
                    'do all sub folders
                    'loop through sub folders recursivley
                    aryFolders = Directory.GetDirectories(strSyncSource)

                    For Each strCurrentFolder In aryFolders

                        If _bolCancel Then
                            Exit Sub
                        End If

                        If strCurrentFolder > " " Then
                            ' The relative part of the subfolder is appended to the fixed
                            ' destination root, which mirrors the source tree level by level.
                            strCurrentFolder = strCurrentFolder.Remove(0, i)
                            If Not Microsoft.VisualBasic.Left(strCurrentFolder, 1) = "\" Then
                                strCurrentFolder = "\" & strCurrentFolder
                            End If
                            _folderCreate(strSyncDestination & strCurrentFolder)
                            _FolderSync(strSyncRootSourceFolder & strCurrentFolder, strSyncRootSourceFolder, strSyncDestination)
                        End If

                    Next
                Else

                    ' Creates the missing destination root. In zip mode nothing is made, so the
                    ' check below fails and only this folder's files are processed.
                    _folderCreate(strSyncDestination)
                    ' Once made, the new destination is synced like an existing one, subfolders included.
                    If Directory.Exists(strSyncDestination) Then _FolderSync(strSyncSource, strSyncRootSourceFolder, strSyncDestination) : Exit Sub
                End If
            End If
            'do files in current folder
            'loop through files and sync them!

            aryFiles = Directory.GetFiles(strSyncSource)

            For Each strCurrentFile In aryFiles

                If _bolCancel Then
                    Exit Sub
                End If

                ' Each file gets its target from the fixed roots, so recursion depth does not
                ' change how paths are built.
                _fileSync(strCurrentFile, strSyncRootSourceFolder, strSyncDestination)

            Next
        Catch ex As Exception
            RaiseEvent SyncError("Critical error performing folder sync: " & ex.Message)
        End Try

    End Sub

    Private Sub _DeleteRemovedFolders(ByVal strDestinationFolder As String, ByVal strDestinationFolderRoot As String)
        'removes folders that no longer exist in the source folder

        Dim i As Integer = Len(strDestinationFolderRoot)
        Dim aryFolders As Array
        Dim strCurrentFolder As String

        Try

            ' Only subfolders are examined here; files in the folder passed in are removed by
            ' _DeleteRemovedFiles, called separately.
            If Directory.Exists(strDestinationFolder) Then
                If _bolIncludeSubFolders Then
                    'loop through sub folders recursivley
                    aryFolders = Directory.GetDirectories(strDestinationFolder)

                    For Each strCurrentFolder In aryFolders

                        If _bolCancel Then
                            Exit Sub
                        End If

                        If strCurrentFolder > " " Then
                            strCurrentFolder = strCurrentFolder.Remove(0, i)
                            ' The destination-relative path is appended to the source root, so
                            ' both roots must be written in the same style, with or without a
                            ' trailing backslash, for the paths to line up.
                            If Not Directory.Exists(_strSourceFolder & strCurrentFolder) Then
                                'folder is not in source folder so delete it
                                _DeleteRemovedFolders(strDestinationFolderRoot & strCurrentFolder, strDestinationFolderRoot)
                                _DeleteRemovedFiles(strDestinationFolderRoot & strCurrentFolder, strDestinationFolderRoot)
                                _folderDelete(strDestinationFolderRoot & strCurrentFolder)
                            Else
                                RaiseEvent FolderNotDeleted(strDestinationFolderRoot & strCurrentFolder)
                                ' Folders that still exist in the source are kept, but their
                                ' contents are still checked for removed items.
                                _DeleteRemovedFolders(strDestinationFolderRoot & strCurrentFolder, strDestinationFolderRoot)
                                _DeleteRemovedFiles(strDestinationFolderRoot & strCurrentFolder, strDestinationFolderRoot)

                            End If


                        End If


                    Next
                End If
            End If

        Catch ex As Exception
            RaiseEvent SyncError("Critical error performing folder remove: " & ex.Message)
        End Try

    End Sub

    Private Sub _DeleteRemovedFiles(ByVal strDelDir As String, ByVal strDestinationFolderRoot As String)
        'removes files that don't exist in the source directory
        Dim aryFiles As Array
        Dim strCurrentFile As String
        Dim i As Integer = Len(strDestinationFolderRoot)

        Try

            aryFiles = Directory.GetFiles(strDelDir)

            For Each strCurrentFile In aryFiles

                If _bolCancel Then
                    Exit Sub
                End If

                ' Each destination file is mapped to the same relative path under the source root;
                ' missing ones are deleted, others are kept. Both outcomes advance progress.
                If Not File.Exists(_strSourceFolder & strCurrentFile.Remove(0, i)) Then
                    _fileDelete(strCurrentFile)
                Else
                    _lngFileProgress += 1
                    RaiseEvent FileNotDeleted(strCurrentFile)
                End If

            Next
        Catch ex As Exception
            RaiseEvent SyncError("Critical error performing file remove: " & ex.Message)
        End Try

    End Sub

    Private Function _convertBytes(ByVal theBytes As String) As String

        Try
            ' Thresholds are strictly greater, so exactly 1024 stays "1024 bytes", while 1536
            ' becomes "1.5 KB". Text that is not a number falls into the catch and is returned
            ' unchanged.
            If CDbl(theBytes) > 1073741824 Then
                '1073741824
                _convertBytes = Math.Round((theBytes / 1073741824), 2) & " GB"
            ElseIf CDbl(theBytes) > 1048576 Then
                _convertBytes = Math.Round((theBytes / 1048576), 2) & " MB"
            ElseIf CDbl(theBytes) > 1024 Then
                _convertBytes = Math.Round((theBytes / 1024), 2) & " KB"
            Else
                _convertBytes = theBytes & " bytes"
            End If

        Catch ex As Exception
            _convertBytes = theBytes
        End Try
    End Function

    Public Function GetFolderSize(ByVal DirPath As String, ByVal includeSubFolders As Boolean) As Long
        'Version 1.1.

        Try
            Dim DirSize As Long = 0
            Dim dir As New IO.DirectoryInfo(DirPath)
            Dim fi As IO.FileInfo()

            If includeSubFolders Then
                ' AllDirectories gathers every file in the tree at once, so one unreadable
                ' subfolder makes the whole call fail and return -1.
                fi = dir.GetFiles("*", IO.SearchOption.AllDirectories)
            Else
                fi = dir.GetFiles("*", IO.SearchOption.TopDirectoryOnly)
            End If

            Dim i As System.Collections.IEnumerator = fi.GetEnumerator

            ' Setting CancelSync ends the loop early, and the partial sum is returned as if it
            ' were complete.
            While i.MoveNext And _bolCancel = False
                'exit loop if user is canceling 
                DirSize += CType(i.Current, IO.FileInfo).Length
            End While

            dir = Nothing

            fi = Nothing

            Return DirSize
        Catch ex As Exception
            RaiseEvent SyncError("Could not calculate folder size: " & ex.Message)
            Return -1
        End Try

    End Function


End Class
