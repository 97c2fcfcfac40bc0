''' <summary>
''' Holds shared helpers with no shared state: properties that read the running assembly's folder
''' and version, where the revision number is decoded as a build date, plus date formatting, path,
''' byte-size and null helpers, a text-icon drawer, a log appender and a one-time settings upgrade.
''' ProgPath relies on ProperPath for its trailing separator. Errors are mostly swallowed: the date
''' formatters return "Error", other helpers return an empty or unchanged value, and the On Error
''' Resume Next routines skip failing lines.
''' </summary>
Public Class Common

    Shared ReadOnly Property ProgPath As String
        Get
            Return ProperPath(My.Application.Info.DirectoryPath)
        End Get
    End Property
    Shared ReadOnly Property ProgVersion(Optional bolShortVersion As Boolean = False) As String
        Get
            If bolShortVersion = True Then
                Return My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString
            Else
                Return My.Application.Info.Version.ToString
            End If

        End Get
    End Property

    Shared ReadOnly Property ProgBuild As Integer
        Get
            Return My.Application.Info.Version.Build
        End Get
    End Property

    Shared ReadOnly Property ProgBuildDate As Date
        Get
            Dim strBuildDate As String = My.Application.Info.Version.Revision.ToString
            ' The revision is read as a two-digit year followed by a day of the year: 24123 splits
            ' into "24" and "123", and adding 122 days to 1 January gives the 123rd day of that
            ' year.
            Dim strBuildYear As String = Left(strBuildDate, 2)
            Dim strBuildDay As String = Mid(strBuildDate, 3, Len(strBuildDate) - 2)
            ' DateSerial reads a two-digit year as CDate does, whatever the culture's date order.
            Dim theDate As Date = DateSerial(CInt(strBuildYear), 1, 1)
            theDate = theDate.AddDays(CDbl(strBuildDay) - 1)
            Return theDate

        End Get
    End Property

    Shared Function MediumDate(ByVal theDate As Date, Optional ByVal dateSeperator As String = "-") As String

        Try
            ' MMM gives the current culture's abbreviated month name, so the text varies with the
            ' culture.
            Dim newFormat As String = "dd" & dateSeperator & "MMM" & dateSeperator & "yyyy"
            Return Format(theDate, newFormat)
        Catch myexception As Exception
            Return "Error"
        End Try

    End Function


    Shared Function usDate(ByVal theDate As Date, Optional ByVal dateSeperator As String = "/") As String

        Try
            ' The separator is quoted, so "/" stays "/" whatever the culture's date separator.
            Dim newFormat As String = "MM'" & dateSeperator & "'dd'" & dateSeperator & "'yyyy"
            Return Format(theDate, newFormat)
        Catch myexception As Exception
            Return "Error"
        End Try

    End Function

    Shared Function ukDate(ByVal theDate As Date, Optional ByVal dateSeperator As String = "/") As String

        Try
            Dim newFormat As String = "dd'" & dateSeperator & "'MM'" & dateSeperator & "'yyyy"
            Return Format(theDate, newFormat)
        Catch myexception As Exception
            Return "Error"
        End Try

    End Function

    Shared Function getFolderFromFullFilePath(ByVal strFullFilePath As String) As String

        Try
            ' InStrRev gives the position of the last backslash, and the result keeps that
            ' backslash, so "C:\a\b.txt" gives "C:\a\"; with no backslash the position is 0 and
            ' the result is empty.
            Return Mid(strFullFilePath, 1, InStrRev(strFullFilePath, "\"))
        Catch ex As Exception
            Return ""
        End Try

    End Function


    Shared Function CreateTextIcon(ByVal Text As String, ByVal Font As Drawing.Font, ByVal Colour As Color, Optional ByVal BackgroundIcon As Icon = Nothing, Optional ByVal IconWidth As Integer = 16, Optional ByVal IconHeight As Integer = 16) As Icon

        Dim Brush As Brush = New SolidBrush(Colour)
        Dim Bitmap As New Bitmap(IconWidth, IconHeight)
        Dim Graphics As Graphics = Graphics.FromImage(Bitmap)

        ' The background is scaled to the full icon size before the text is drawn on top of it.
        If IsNothing(BackgroundIcon) = False Then
            Graphics.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            Graphics.DrawImage(BackgroundIcon.ToBitmap, 0, 0, IconWidth, IconHeight)
        Else
            Graphics = Graphics.FromImage(Bitmap)
        End If

        Graphics.DrawString(Text, Font, Brush, 0, 0)
        ' The icon is made from the bitmap's handle before the bitmap, graphics and brush are
        ' disposed.
        CreateTextIcon = Icon.FromHandle(Bitmap.GetHicon)

        Graphics.Dispose()
        Bitmap.Dispose()
        Brush.Dispose()
    End Function


    Shared Sub addToLog(strText As String, strFileName As String, Optional strHeader As String = "")

        On Error Resume Next

        Dim intFileId As Int16
        Dim bolIsNewFile As Boolean = False

        ' The header is written only when one is given and the file does not exist yet, so it
        ' appears once, at the top of a new log.
        If strHeader <> "" Then
            If Not System.IO.File.Exists(strFileName) Then
                bolIsNewFile = True
            End If
        End If

        ' FreeFile supplies an unused file number, which the FileOpen, PrintLine and FileClose
        ' calls share.
        intFileId = FreeFile()

        FileOpen(intFileId, strFileName, OpenMode.Append, OpenAccess.Default, OpenShare.Default, -1)

        If bolIsNewFile = True Then
            PrintLine(intFileId, strHeader)
        End If

        ' Each entry is the current date and time, a tab, then the text, on its own line.
        PrintLine(intFileId, Now & vbTab & strText)

        FileClose(intFileId)

    End Sub

    Shared Function ConvertBytes(ByVal theBytes As String) As String

        Try

            ' The string is compared and divided as a number, and the thresholds are strict, so
            ' "1024" stays "1024 bytes" while "1536" gives "1.5 KB".
            If theBytes > 1024 * 1024 * 1024 Then
                Return Math.Round(theBytes / (1024 * 1024 * 1024), 2) & " GB"
            ElseIf theBytes > 1024 * 1024 Then
                Return Math.Round(theBytes / (1024 * 1024), 2) & " MB"
            ElseIf theBytes > 1024 Then
                Return Math.Round(theBytes / (1024), 2) & " KB"
            End If

            Return theBytes & " bytes"

        Catch ex As Exception
            ' Text that cannot be read as a number fails the comparison and comes back unchanged.
            Return theBytes
        End Try

    End Function

    Shared Function nZ(ByVal valueToCheck As Object, Optional ByVal valueToReturnIfNull As Object = 0) As Object

        On Error Resume Next

        ' Only DBNull is replaced; Nothing and every other value pass through as they are, and the
        ' default replacement is 0.
        If IsDBNull(valueToCheck) Then
            Return valueToReturnIfNull
        Else
            Return valueToCheck
        End If

    End Function

    Shared Function ProperPath(ByVal thePath As String) As String

        On Error Resume Next

        ' Callers append file names straight onto the result, so it must end with the system's
        ' path separator. Backslashes become that separator, so the result matches the paths
        ' that the file system gives back. An empty path stays empty.
        thePath = thePath.Replace("\", IO.Path.DirectorySeparatorChar)
        If Mid(thePath, Len(thePath)) = IO.Path.DirectorySeparatorChar Then
            Return thePath
        Else
            Return thePath & IO.Path.DirectorySeparatorChar
        End If

    End Function

    Shared Sub progSettingsUpgrade()

        On Error Resume Next

        ' CallUpgrade acts as a once-only flag: settings from the previous version are carried
        ' over, then the flag is cleared so later calls skip the upgrade.
        If My.Settings.CallUpgrade = True Then

            My.Settings.Upgrade()
            My.Settings.CallUpgrade = False

        End If

    End Sub

End Class
