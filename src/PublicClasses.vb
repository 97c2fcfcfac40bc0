' Holds three small helpers for the main program: a list view subclass that turns on double
' buffering, an update checker that reads a published version string and compares it with the
' running version, and Win32 wrappers that find another process's main window by its executable
' path and then read or set its screen rectangle. GetWebsiteVersion produces the string, including
' an error text beginning "Error:", that IsUpdateAvailable and GetVersionInfoText take as input.
' The window wrappers first call GetProcessHandle to find a handle, then call GetWindowRect or
' SetWindowPos on it. Failures are logged, shown or swallowed rather than thrown to the caller.
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices


Public Class ListViewFlickerFree
    Inherits ListView

    Public Sub New()
        ' DoubleBuffered is a protected Control property, so a subclass is needed to switch it on;
        ' painting then goes to an off-screen buffer before it is shown.
        Me.DoubleBuffered = True ' make it flicker free
    End Sub

End Class

Module UpdateChecker
    ''' <summary>
    ''' DownloadUpdate opens LatestVersionURL, and GetWebsiteVersion reads only the first line found
    ''' at LatestVersionInfoURL.
    ''' </summary>
    Public LatestVersionURL As String = "https://www.solmedex.com/files/gameservermanagersetup.zip"
    Public LatestVersionInfoURL As String = "https://www.solmedex.com/files/gameservermanager.txt"
    ''' <summary>
    ''' A plain-HTTP service that answers with the caller's address; GetExternalIp asks it.
    ''' </summary>
    Public ExternalIPURL As String = "http://checkip.amazonaws.com/"
    Public WebsiteVersion As String
    Public WebsiteUpgradeAvailable As Boolean
    ''' <summary>
    ''' Passes the download address straight to Process.Start, so the system's default handler for
    ''' the address opens it and the program does not fetch the file itself. Any failure is shown to
    ''' the user in a message box instead of propagating.
    ''' </summary>
    Public Sub DownloadUpdate()
        Try
            System.Diagnostics.Process.Start(LatestVersionURL)
        Catch ex As Exception
            MsgBox("Error downloading latest version: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Function GetWebsiteVersion() As String
        Try
            Dim Url As String = LatestVersionInfoURL
            Dim Client As New Net.WebClient()
            ' Only the first line of the response is read and trimmed, so anything after the
            ' version number is ignored. On failure the exception text is returned behind an
            ' "Error: " prefix rather than thrown, and that prefix is the marker the two
            ' comparison functions test for.
            Return Trim(New IO.StreamReader(Client.OpenRead(Url)).ReadLine())
        Catch ex As Exception
            Return "Error: " & ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the string parses as a Version strictly greater than the running one.
    ''' Error markers, text that Version cannot parse (a blank line, for example) and any other
    ''' exception all give False, so a failed check reads as "no update".
    ''' </summary>
    Public Function IsUpdateAvailable(ByVal versionToCompareTo As String) As Boolean
        Try
            If versionToCompareTo.StartsWith("Error:") Then
                Return False
            End If
            ' Version compares component by component as numbers, so 1.10.0 counts as newer than
            ' 1.9.0, which a plain string comparison would get wrong.
            Dim CurrentVersion As New Version(ProgVersion(False))
            Dim UpgradeVersion As New Version(versionToCompareTo)
            'Compare the Versions
            If UpgradeVersion > CurrentVersion Then
                'Return that is newer.
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Uses the same parse and comparison as IsUpdateAvailable but turns the three outcomes into
    ''' user-facing text. For example, site 2.0.0 against running 2.1.0 gives the "newer version"
    ''' message.
    ''' </summary>
    Public Function GetVersionInfoText(ByVal versionToCompareTo As String) As String
        Try
            If versionToCompareTo.StartsWith("Error:") Then
                Return "Unable to check for updates."
            End If
            Dim CurrentVersion As New Version(ProgVersion(False))
            Dim UpgradeVersion As New Version(versionToCompareTo)
            'Compare the Versions
            If UpgradeVersion > CurrentVersion Then
                'Return that is newer.
                Return "A program update is available (" & Trim(versionToCompareTo) & ")."
            ElseIf UpgradeVersion = CurrentVersion Then
                Return "You are running the latest version."
            Else
                Return "You are running a newer version than is currently available."
            End If
        Catch ex As Exception
            Return "Unable to check for updates."
        End Try
    End Function
End Module

Module WindowManip
    ''' <summary>
    ''' GetWindowRect fills a RECT of left, top, right and bottom, which is marshaled here into a
    ''' Rectangle. The Width and Height fields therefore hold right and bottom until
    ''' GetWindowPosAndSize converts them.
    ''' </summary>
    Public Declare Function GetWindowRect Lib "user32.dll" (ByVal hwnd As IntPtr, <Out()> ByRef rect As Rectangle) As Integer
    Public Declare Function SetWindowPos Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal hWndInsertAfter As IntPtr, ByVal X As Int32, ByVal Y As Int32, ByVal cx As Int32, ByVal cy As Int32, ByVal uFlags As Int32) As Boolean
    ''' <summary>
    ''' These are SetWindowPos flag bits from the Win32 API. DRAWFRAME shares its value with
    ''' FRAMECHANGED, and NOOWNERZORDER with NOREPOSITION, because the API defines them as aliases.
    ''' </summary>
    Public ReadOnly NOSIZE As Int32 = &H1
    Public ReadOnly NOMOVE As Int32 = &H2
    Public ReadOnly NOZORDER As Int32 = &H4
    Public ReadOnly NOREDRAW As Int32 = &H8
    Public ReadOnly NOACTIVATE As Int32 = &H10
    Public ReadOnly DRAWFRAME As Int32 = &H20
    Public ReadOnly FRAMECHANGED As Int32 = &H20
    Public ReadOnly SHOWWINDOW As Int32 = &H40
    Public ReadOnly HIDEWINDOW As Int32 = &H80
    Public ReadOnly NOCOPYBITS As Int32 = &H100
    Public ReadOnly NOOWNERZORDER As Int32 = &H200
    Public ReadOnly NOREPOSITION As Int32 = &H200
    Public ReadOnly NOSENDCHANGING As Int32 = &H400
    Public ReadOnly DEFERERASE As Int32 = &H2000
    Public ReadOnly ASYNCWINDOWPOS As Int32 = &H4000

    ''' <summary>
    ''' Finds the window of a running process by full executable path, and by exact title when
    ''' bolMatchWindowTitle is set, then moves and resizes it to the given screen coordinates. If no
    ''' process matches, nothing happens, and errors are logged rather than thrown.
    ''' </summary>
    Public Sub ProcessSetWindowPosAndSize(ByVal strFilename As String, ByVal intLeft As Integer, ByVal intTop As Integer, ByVal intWidth As Integer, ByVal intHeight As Integer, Optional bolMatchWindowTitle As Boolean = False, Optional strWindowTitle As String = "")
        Try
            Dim theWindowPosAndSize As Rectangle
            theWindowPosAndSize.X = intLeft
            theWindowPosAndSize.Y = intTop
            theWindowPosAndSize.Width = intWidth
            theWindowPosAndSize.Height = intHeight

            Dim theProcessHandle As IntPtr
            theProcessHandle = GetProcessHandle(strFilename, bolMatchWindowTitle, strWindowTitle)
            If theProcessHandle <> Nothing Then
                SetWindowPosAndSize2(theProcessHandle, theWindowPosAndSize.X, theWindowPosAndSize.Y, theWindowPosAndSize.Width, theWindowPosAndSize.Height)
            End If
        Catch ex As Exception
            ProgramSpecificFunctions.logAction("Error setting window position and size: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the matched window's left, top, width and height through the ByRef arguments. When
    ''' no window matches, they keep whatever values the caller passed in. strWindowTitle is ByRef
    ''' here, so it receives the title of the window found.
    ''' </summary>
    Public Sub ProcessGetWindowPosAndSize(ByVal strFilename As String, ByRef intLeft As Integer, ByRef intTop As Integer, ByRef intWidth As Integer, ByRef intHeight As Integer, Optional ByRef bolMatchWindowTitle As Boolean = False, Optional ByRef strWindowTitle As String = "")
        Try
            Dim theProcessHandle As IntPtr
            theProcessHandle = GetProcessHandle(strFilename, bolMatchWindowTitle, strWindowTitle)
            If theProcessHandle <> Nothing Then
                Dim theWindowPosAndSize As Rectangle = GetWindowPosAndSize(theProcessHandle)
                intLeft = theWindowPosAndSize.Left
                intTop = theWindowPosAndSize.Top
                intWidth = theWindowPosAndSize.Width
                intHeight = theWindowPosAndSize.Height
            End If
        Catch ex As Exception
            ProgramSpecificFunctions.logAction("Error getting window position and size: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the main window handle of the first process whose main module path equals
    ''' strProcessPath, compared case-insensitively, or IntPtr.Zero when none qualifies. Processes
    ''' without a main window are skipped, and when title matching is on the title must equal
    ''' strWindowTitle exactly.
    ''' </summary>
    Private Function GetProcessHandle(ByVal strProcessPath As String, Optional ByVal bolMatchWindowTitle As Boolean = False, Optional ByRef strWindowTitle As String = "") As IntPtr
        Try
            'declare an array of processes
            Dim myProcessesList As Process() = Process.GetProcesses
            'iterate through list
            For Each thisprocess As Process In myProcessesList
                ' Reading MainModule throws for processes this program cannot inspect, so this
                ' inner Try skips just that process and the search goes on to the next one.
                Try
                    'check if path matches
                    If LCase(thisprocess.MainModule.FileName.ToString) = LCase(strProcessPath) Then
                        If bolMatchWindowTitle Then
                            If thisprocess.MainWindowTitle = strWindowTitle Then
                                If thisprocess.MainWindowHandle = Nothing Then
                                Else
                                    ' The title is written back through the ByRef parameter, so a
                                    ' caller that passed its own variable learns which window was
                                    ' chosen.
                                    strWindowTitle = thisprocess.MainWindowTitle
                                    Return thisprocess.MainWindowHandle
                                End If
                            End If
                        Else
                            If thisprocess.MainWindowHandle = Nothing Then
                            Else
                                strWindowTitle = thisprocess.MainWindowTitle
                                Return thisprocess.MainWindowHandle
                            End If
                        End If
                    End If
                Catch ex As Exception
                End Try
            Next
            Return Nothing ' return empty handle in case match was not found
        Catch ex As Exception
            Return Nothing ' return empty handle in case match was not found
        End Try
    End Function

    Private Function GetWindowPosAndSize(ByVal theProcessHandle As IntPtr) As Rectangle
        Try
            Dim theWindowPosAndSize As Rectangle
            ' Worked example: a window at left 100, top 50, right 900, bottom 650 arrives as X
            ' 100, Y 50, Width 900, Height 650. The two subtractions then give the real size of
            ' 800 by 600.
            GetWindowRect(theProcessHandle, theWindowPosAndSize)
            theWindowPosAndSize.Width -= theWindowPosAndSize.X
            theWindowPosAndSize.Height -= theWindowPosAndSize.Y
            Return theWindowPosAndSize
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Private Function SetWindowPosAndSize(ByVal theProcessHandle As IntPtr, ByVal theWindow As Rectangle) As Boolean
        Try
            SetWindowPos(theProcessHandle, Main.Handle, theWindow.Left, theWindow.Top, theWindow.Width, theWindow.Height, NOZORDER)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Private Function SetWindowPosAndSize2(ByVal theProcessHandle As IntPtr, ByVal winX As Integer, ByVal winY As Integer, ByVal winWidth As Integer, ByVal winHeight As Integer) As Boolean
        Try
            ' With NOZORDER set, SetWindowPos ignores the insert-after handle, so only position
            ' and size change and the window keeps its place in the stacking order.
            SetWindowPos(theProcessHandle, New IntPtr(-2), winX, winY, winWidth, winHeight, NOZORDER)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Module
