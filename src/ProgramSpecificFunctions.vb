' Shared helpers for a game-server manager: machine load from performance counters, Steam build
' checks through SteamCMD and the app manifest, GRAV config file paths, logging with optional
' Discord forwarding, and a status file filled from a template. The update check starts in
' IsSteamUpdateAvailable. It finds the manifest by walking up from the program folder, reads the
' installed build id, runs SteamCMD and parses the remote build id for a branch. The module-level
' counters are shared state: GetNICTraffic re-points bs and br on every call, and GetProcessUsage
' configures cpu each time. Failures mostly come back as -1, "-1" or "" rather than exceptions,
' and UI-facing routines report errors in message boxes. Both metric routines block their caller
' for about a second.
Imports System.Data.Common
Imports System.IO
Imports Ionic.Zip
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Threading
Imports aQueryLib

Module ProgramSpecificFunctions
    ''' <summary>
    ''' Starts empty; bs and br below are built with it when the module loads, and GetNICTraffic
    ''' later sets their real instance name before reading them.
    ''' </summary>
    Public instance As String = ""
    ''' <summary>
    ''' Set to the total processor counter on each GetProcessUsage call rather than here.
    ''' </summary>
    Public cpu As New PerformanceCounter
    Public PlayerListHTML As String = ""

    ''' <summary>
    ''' Read by GetUpTime, which shows it together with the time elapsed since it.
    ''' </summary>
    Public UpTime As String = ""
    Public Enum bytesConversion
        convertToMBytes = 0
        convertToMBits = 1
    End Enum
    ''' <summary>
    ''' GetNICTraffic indexes this category's instance names, and PopulateComboboxWithNICs fills its
    ''' list from the same GetInstanceNames call, so a combo box index can be passed as intNIC.
    ''' </summary>
    Public pc As New PerformanceCounterCategory("Network Interface")
    Public bs As New PerformanceCounter("Network Interface", "Bytes Sent/sec", instance)
    Public br As New PerformanceCounter("Network Interface", "Bytes Received/sec", instance)

	''' <summary>
	''' A field initialiser runs once, so this path is built from ProgPath when the module first
	''' loads.
	''' </summary>
	Public strLogFilePath As String = ProgPath & "GSMLog.txt"

	''' <summary>
	''' RAM use is total minus available physical memory; for example, 16 GiB total with 4 GiB free
	''' gives RAMpct 75. CPU is sampled twice, one second apart, because the first NextValue of a
	''' rate counter has no earlier sample and reads 0. The call therefore blocks for that second.
	''' </summary>
	Public Sub GetProcessUsage(ByRef strRAM As String, ByRef strCPU As String, ByRef RAMpct As Double, ByRef CPUpct As Double, ByRef bytesOut As Long, ByRef bytesIn As Long)
		RAMpct = Math.Round((My.Computer.Info.TotalPhysicalMemory - My.Computer.Info.AvailablePhysicalMemory) / My.Computer.Info.TotalPhysicalMemory * 100, 0)
		strRAM = ConvertBytes(My.Computer.Info.TotalPhysicalMemory - My.Computer.Info.AvailablePhysicalMemory) & " (" & RAMpct & "%)"

		With cpu
			.CategoryName = "Processor"
			.CounterName = "% Processor Time"
			.InstanceName = "_Total"
		End With

		' Stored in a Long, so the CPU percentage loses its fraction through the Single-to-Long
		' conversion.
		Dim ramCount As Long = cpu.NextValue
		Threading.Thread.Sleep(1000)
		ramCount = cpu.NextValue
		strCPU = ramCount & "%"
		CPUpct = ramCount
	End Sub

	Public Enum GRAVconfig
		GRAVWorldEvents = 0
		GRAVSpeedAndFood = 1
		GRAVDropRatesAndAmmo = 2
		GRAVXP = 3
		GRAVWeapons = 4
		GRAVResources = 5
		GRAVBuildings = 6
	End Enum

	''' <summary>
	''' MBytes divides by 1048576, which gives binary megabytes. MBits multiplies by 8 and divides
	''' by 1000000, which gives decimal megabits. For example, 2097152 gives 2 MB, and 125000
	''' bytes/s gives 1 Mbit/s. Both round to two places, and the string argument is converted to a
	''' number implicitly.
	''' </summary>
	Public Function ConvertBytesTo(ByVal theBytes As String, ByVal conversionType As bytesConversion) As Double
		Try
			Select Case conversionType
				Case bytesConversion.convertToMBytes
					Return Math.Round(theBytes / 1048576, 2)
				Case bytesConversion.convertToMBits
					Return Math.Round((theBytes * 8) / 1000000, 2)
			End Select
		Catch ex As Exception
			Return theBytes
		End Try
	End Function

	''' <summary>
	''' The combo box is cleared first, so a failure while listing can leave it empty or partly
	''' filled.
	''' </summary>
	Public Sub PopulateComboboxWithNICs(ByRef cboComboBox As ComboBox)
		Try
			cboComboBox.Items.Clear()
			Dim instanceNames As String()
			Dim PerfCounter As New System.Diagnostics.PerformanceCounterCategory("Network Interface")
			instanceNames = PerfCounter.GetInstanceNames()
			For Each NICCard In instanceNames
				cboComboBox.Items.Add(NICCard)
			Next
		Catch ex As Exception
			MsgBox("Error retrieving NIC card list: " & ex.ToString, MsgBoxStyle.Exclamation)
		End Try
	End Sub

	''' <summary>
	''' Reads the send and receive counters for the interface at index intNIC and reports megabits
	''' per second. The first pair of readings is replaced after a one-second wait because rate
	''' counters need two samples.
	''' </summary>
	Public Sub GetNICTraffic(ByRef bytesOut As Double, ByRef bytesIn As Double, intNIC As Integer)
		Try
			br.InstanceName = pc.GetInstanceNames()(intNIC)
			bs.InstanceName = pc.GetInstanceNames()(intNIC)

			bytesOut = ConvertBytesTo(bs.NextValue, bytesConversion.convertToMBits)
			bytesIn = ConvertBytesTo(br.NextValue, bytesConversion.convertToMBits)

			Thread.Sleep(1000)

			bytesOut = ConvertBytesTo(bs.NextValue, bytesConversion.convertToMBits)
			bytesIn = ConvertBytesTo(br.NextValue, bytesConversion.convertToMBits)

		Catch ex As Exception
			' On any failure, including an index past the end of the instance list, both rates
			' become 0. The NIC setting is also reset to 0 and saved, so the next run uses the
			' first interface.
			bytesOut = 0
			bytesIn = 0
			Config.SetOption("NIC", 0)
			Config.Store()
			MsgBox("Error getting NIC traffic. Please ensure you have selected a valid NIC card in settings and restart the program.: " & ex.ToString, MsgBoxStyle.Exclamation)
		End Try
	End Sub

	''' <summary>
	''' Runs SteamCMD hidden with the configured login, anonymous with an empty password by default.
	''' It refreshes and prints the app's info, then returns all of standard output.
	''' </summary>
	Public Function GetSteamCMDOutput(ByVal strSteamCMDLocation As String, ByVal strAPPID As String) As String
		Try
			Dim p As Process
			Dim psi As ProcessStartInfo
			Dim strDir As String = ProperPath(Path.GetDirectoryName(strSteamCMDLocation))

			If File.Exists(strDir & "appcache\appinfo.vdf") Then
				Kill(strDir & "appcache\appinfo.vdf")
			End If

			p = New Process
			psi = New ProcessStartInfo(strSteamCMDLocation, "+login " & Config.GetOption("AutoUpdateUserName", "anonymous") & " " & Config.GetOption("AutoUpdatePassword", "") & " +app_info_update 1 +app_info_print """ & strAPPID & """ +app_info_print """ & strAPPID & """ +quit")
			psi.UseShellExecute = False

			psi.RedirectStandardOutput = True
			psi.CreateNoWindow = True
			p.StartInfo = psi
			p.Start()

			Dim strWholeOutput As String
			' Create stream reader for full output
			Using sReader As System.IO.StreamReader = p.StandardOutput
				' ReadToEnd returns only when SteamCMD closes its output after +quit, so this
				' blocks for the whole SteamCMD run.
				strWholeOutput = sReader.ReadToEnd()
			End Using
			p.Dispose()

			Return strWholeOutput
		Catch ex As Exception
			' The Integer -1 becomes the text "-1". GetBuildIDFromSteamCMDOutput finds no
			' "branches" in that text and returns -1 as well.
			Return -1
		End Try
	End Function

	''' <summary>
	''' Narrows the search step by step: the first "branches" key, then the quoted branch name after
	''' it, then the next "buildid" after that. It returns the text between the following tab-quote
	''' pair and the next quote. Example: with "buildid", two tabs and then "123", the tab-quote
	''' match is the second tab, pos2 + 2 lands on 1, and the result is 123. A missing step returns
	''' -1, which the String return type turns into "-1".
	''' </summary>
	Public Function GetBuildIDFromSteamCMDOutput(ByVal strSteamCMDOutput As String, Optional strBranch As String = "public") As String
		Try
			Dim pos1 As Integer = 0
			Dim pos2 As Integer = 0
			Dim pos3 As Integer = 0
			Dim currentVersion As String

			pos1 = InStr(strSteamCMDOutput, """branches""")
			If pos1 < 1 Then
				Return -1
			End If

			pos1 = InStr(pos1, strSteamCMDOutput, """" & strBranch & """")
			If pos1 < 1 Then
				Return -1
			End If

			pos1 = InStr(pos1, strSteamCMDOutput, """buildid""")
			If pos1 < 1 Then
				Return -1
			End If

			pos2 = InStr(pos1, strSteamCMDOutput, "" & vbTab & """")
			If pos2 < 1 Then
				Return -1
			End If
			' Skips past the tab and the opening quote matched above.
			pos2 = pos2 + 2
			pos3 = InStr(pos2, strSteamCMDOutput, """")
			If pos3 < 1 Then
				Return -1
			End If

			If pos3 < pos2 Then
				Return -1
			End If

			currentVersion = Mid(strSteamCMDOutput, pos2, pos3 - pos2)
			Return currentVersion
		Catch ex As Exception
			Return -1
		End Try
	End Function

	''' <summary>
	''' Uses the same tab-quote parsing on the manifest's first "buildid" key. A missing or
	''' unreadable file, including the "-1" path from GetSteamAppsFolderFromFullPath, ends in the
	''' Catch and returns -1.
	''' </summary>
	Public Function GetProgramBuildIDFromManifest(ByVal strAppManifestLocation As String) As String
		Try
			Dim pos1 As Integer = 0
			Dim pos2 As Integer = 0
			Dim pos3 As Integer = 0
			Dim records As String = File.ReadAllText(strAppManifestLocation)
			Dim currentVersion As String

			pos3 = InStr(records, """buildid""")
			If pos3 < 1 Then
				Return -1
			End If

			pos1 = InStr(pos3, records, "" & vbTab & """")
			If pos1 < 1 Then
				Return -1
			End If
			pos1 = pos1 + 2
			pos2 = InStr(pos1, records, """")
			If pos2 < 1 Then
				Return -1
			End If

			If pos2 < pos1 Then
				Return -1
			End If

			currentVersion = Mid(records, pos1, pos2 - pos1)
			Return currentVersion
		Catch ex As Exception
			Return -1
		End Try
	End Function

	''' <summary>
	''' Looks for steamapps\appmanifest_&lt;appid&gt;.acf in the program's folder and then in each
	''' ancestor folder, nearest first. It returns the first path that exists, or "-1".
	''' </summary>
	Public Function GetSteamAppsFolderFromFullPath(ByVal strProgramLocation As String, ByVal strAppID As String) As String
		Try
			Dim strFolder As String = ProperPath(Path.GetDirectoryName(strProgramLocation))
			Dim strAPPIDFile = "steamapps\appmanifest_" & strAppID & ".acf"
			Dim strPartialPath = strFolder & strAPPIDFile
			Dim x = 1

			If File.Exists(strFolder & strAPPIDFile) Then
				Return strFolder & strAPPIDFile
			End If

			' Walks up one folder at a time; Mid keeps the trailing separator, so each candidate
			' is "<parent>\steamapps\appmanifest_<id>.acf".
			x = InStrRev(strFolder, Path.DirectorySeparatorChar)
			Do While x > 0
				strPartialPath = Mid(strFolder, 1, x) & strAPPIDFile
				If File.Exists(strPartialPath) Then
					Return strPartialPath
				End If
				x = InStrRev(strFolder, Path.DirectorySeparatorChar, x - 1)
			Loop
			Return "-1"
		Catch ex As Exception
			Return "-1"
		End Try
	End Function

	''' <summary>
	''' Any difference between the installed and remote build ids counts as an update, not only a
	''' higher one. Both ids are fetched before either is checked, so SteamCMD runs even when the
	''' manifest lookup failed. The comparisons with -1 are numeric, so an id that is not a number
	''' throws and the Catch returns False.
	''' </summary>
	Public Function IsSteamUpdateAvailable(ByVal strProgramLocation As String, ByVal strAppID As String, ByVal strSteamCMDLocation As String, Optional strBranch As String = "public") As Boolean
		Try

			Dim currentVersion As String = GetProgramBuildIDFromManifest(GetSteamAppsFolderFromFullPath(strProgramLocation, strAppID))
			Dim recentVersion As String = GetBuildIDFromSteamCMDOutput(GetSteamCMDOutput(strSteamCMDLocation, strAppID), strBranch)

			If currentVersion = -1 Then
				Return False
			End If
			If recentVersion = -1 Then
				Return False
			End If

			If currentVersion = recentVersion Then
				Return False
			End If

			logAction("Steam update available. Current version = " & currentVersion & ", new version = " & recentVersion)

			Return True
		Catch ex As Exception
			Return False
		End Try
	End Function

	''' <summary>
	''' The match ignores case. Any other text, such as "1" or "yes", gives False.
	''' </summary>
	Public Function INIStringToBoolean(ByVal strINIString As String) As Boolean
		If LCase(strINIString) = "true" Then
			Return True
		End If
		Return False
	End Function

	Public Function BooleanToINIString(ByVal bolBoolean As Boolean) As String
		If bolBoolean = True Then
			Return "true"
		End If
		Return "false"
	End Function

	''' <summary>
	''' Copies a default file into place beside strConfigFile: first Default&lt;name&gt;, otherwise
	''' Default plus the name without its first three characters. Example: C:\cfg\CAGPawn.ini tries
	''' C:\cfg\DefaultCAGPawn.ini, then C:\cfg\DefaultPawn.ini. It returns False for a path without
	''' a backslash, when no default exists, or when the target already exists, since File.Copy does
	''' not overwrite.
	''' </summary>
	Public Function GRAVCopyOverDefaultINIFile(ByVal strConfigFile As String) As Boolean
		Try
			Dim strInitialFile As String = strConfigFile
			Dim lastPos As Integer = InStrRev(strConfigFile, "\")
			Dim filename As String = Path.GetFileName(strConfigFile)
			If lastPos > 0 Then
				strInitialFile = Mid(strConfigFile, 1, lastPos) & "Default" & filename
				If File.Exists(strInitialFile) Then
					File.Copy(strInitialFile, strConfigFile)
				Else
					strInitialFile = Mid(strConfigFile, 1, lastPos) & "Default" & Mid(filename, 4)
					If File.Exists(strInitialFile) Then
						File.Copy(strInitialFile, strConfigFile)
					Else
						Return False
					End If
				End If
				Return True
			End If
			Return False
		Catch ex As Exception
			Return False
		End Try
	End Function

    ''' <summary>
    ''' Maps each enum value to a file in the folder from GRAVGetConfigFolderFromServerPath. It
    ''' returns "" after a message box when that folder cannot be derived, and "-1" for a value
    ''' outside the enum.
    ''' </summary>
    Public Function GRAVConfigFile(ByVal configFile As GRAVconfig) As String
        Dim strGRAVFolder As String
        strGRAVFolder = GRAVGetConfigFolderFromServerPath()

        If strGRAVFolder = "" Then
            MsgBox("Could not seem to find your GRAV config folder. Ensure you have set up the server executable correctly.", MsgBoxStyle.Exclamation)
            Return ""
        End If

        Select Case configFile
            Case GRAVconfig.GRAVWorldEvents
                Return strGRAVFolder & "CAGWorldEvents.ini"
            Case GRAVconfig.GRAVSpeedAndFood
                Return strGRAVFolder & "CAGLili.ini"
            Case GRAVconfig.GRAVDropRatesAndAmmo
                Return strGRAVFolder & "CAGGlobalCostParams.ini"
            Case GRAVconfig.GRAVXP
                Return strGRAVFolder & "CAGPawn.ini"
            Case GRAVconfig.GRAVWeapons
                Return strGRAVFolder & "CAGWeapon.ini"
		Case GRAVconfig.GRAVResources
			Return strGRAVFolder & "ResourceList.txt"
		Case GRAVconfig.GRAVBuildings
                Return strGRAVFolder & "CAGDataObject_PlayerBaseItems.ini"
        End Select
        Return -1
    End Function

    ''' <summary>
    ''' Opens a named file from the same config folder with OpenFile. A missing folder, a missing
    ''' file or an error is reported in a message box instead of being thrown.
    ''' </summary>
    Public Sub GRAVOpenGRAVConfigFile(strFileName As String)
        Try
            Dim strGRAVFolder As String
            strGRAVFolder = GRAVGetConfigFolderFromServerPath()

            If strGRAVFolder = "" Then
                MsgBox("Could not seem to find your GRAV config folder. Ensure you have set up the server executable correctly.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            If File.Exists(strGRAVFolder & strFileName) Then
                OpenFile(strGRAVFolder & strFileName)
            Else
                MsgBox("Could not find the GRAV config file '" & strFileName & "' in '" & strGRAVFolder & "'.", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
            MsgBox("Error opening GRAV config file '" & strFileName & "': " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

	''' <summary>
	''' Derives the config folder from the ProgramLocation setting by cutting the path just before
	''' Binaries\win32, or else Binaries\win64, matched without regard to case. Example:
	''' D:\Srv\Binaries\Win64\Server.exe gives D:\Srv\CAGGame\Config\. A path containing neither
	''' returns "".
	''' </summary>
	Public Function GRAVGetConfigFolderFromServerPath() As String
		Try
			Dim strServerPath As String = Config.GetOption("ProgramLocation", "")
            Dim strConfigPath As String = "CAGGame\Config\"
			Dim lastPos As Integer = -1

			lastPos = InStr(strServerPath, "Binaries\win32", CompareMethod.Text)
            If lastPos <= 0 Then
                lastPos = InStr(strServerPath, "Binaries\win64", CompareMethod.Text)
            End If
            If lastPos <= 0 Then
                Return ""
            End If

            ' InStr is 1-based, so taking lastPos - 1 characters keeps the backslash before
            ' Binaries.
            Return Mid(strServerPath, 1, lastPos - 1) & strConfigPath
		Catch ex As Exception
			Return ""
		End Try
	End Function

	''' <summary>
	''' Appends a tab-separated line with the profile name through addToLog, and forwards the same
	''' text to Discord when DiscordSendLogs is on. On Error Resume Next keeps any failure here from
	''' reaching callers.
	''' </summary>
	Public Sub logAction(ByVal strAction As String)
		On Error Resume Next
		Dim strProfileName As String = ""
		Const strLogFileHeading As String = "Date/Time" & vbTab & "Profile" & vbTab & "Log"
		strProfileName = Path.GetFileNameWithoutExtension(My.Settings.Profile)

		addToLog(strProfileName & vbTab & strAction, strLogFilePath, strLogFileHeading)

		If Config.GetOption("DiscordSendLogs", False) Then
			DiscordSend(strProfileName & " - " & strAction, Config.GetOption("DiscordWebhookURL", False))
		End If
	End Sub

	''' <summary>
	''' Posts the message to a Discord webhook as JSON {"content": message}. A URL that is not http
	''' or https sends nothing. Errors are swallowed and never logged, since logAction calls this.
	''' </summary>
	Public Sub DiscordSend(ByVal strMessage As String, ByVal strWebhookURL As String)
		Try
			If Not (strWebhookURL Like "http://*" Or strWebhookURL Like "https://*") Then Exit Sub
			Using client As New System.Net.WebClient
				client.Headers(System.Net.HttpRequestHeader.ContentType) = "application/json"
				client.Encoding = System.Text.Encoding.UTF8
				' JavaScriptStringEncode with True escapes the message and wraps it in double
				' quotes, so quotes, backslashes and newlines keep the body valid JSON.
				client.UploadString(strWebhookURL, "{""content"":" & System.Web.HttpUtility.JavaScriptStringEncode(strMessage, True) & "}")
			End Using
		Catch ex As Exception
		End Try
	End Sub

	''' <summary>
	''' This machine's first IPv4 address that is not a loopback address, or "Unknown".
	''' </summary>
	Public Function GetIP4Address() As String
		Try
			For Each nic As System.Net.NetworkInformation.NetworkInterface In System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
				' Interfaces that are not up are skipped; the rest are checked in the order the
				' system lists them.
				If nic.OperationalStatus <> System.Net.NetworkInformation.OperationalStatus.Up Then Continue For
				For Each addr In nic.GetIPProperties().UnicastAddresses
					If addr.Address.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork AndAlso Not System.Net.IPAddress.IsLoopback(addr.Address) Then Return addr.Address.ToString()
				Next
			Next
		Catch ex As Exception
		End Try
		Return "Unknown"
	End Function

	''' <summary>
	''' Asks the IP-echo service at ExternalIPURL for this machine's outside address; on failure the
	''' answer is an error text.
	''' </summary>
	Public Function GetExternalIp() As String
		Try
			Using client As New System.Net.WebClient
				' Trim drops surrounding whitespace, such as a trailing newline, from the
				' response.
				Return client.DownloadString(ExternalIPURL).Trim()
			End Using
		Catch ex As Exception
			Return "Error: " & ex.Message
		End Try
	End Function

	''' <summary>
	''' Returns the generic INI list file when Main is in generic parser mode, and the GRAV list
	''' otherwise.
	''' </summary>
	Public Function GetFriendlyNameFile() As String
		If Main.iniParserGenericMode = True Then
			Return "INIConfigList.txt"
		End If

		Return "GRAVConfigList.txt"
	End Function

	''' <summary>
	''' Saves as JPEG whatever the path's extension is. An empty path does nothing, and save errors
	''' are ignored.
	''' </summary>
	Public Sub SaveGraphToPicture(theCht As Chart, strSavePath As String)
		Dim SaveFileDialog As New SaveFileDialog
		Try
			If strSavePath <> "" Then
				theCht.SaveImage(strSavePath, System.Drawing.Imaging.ImageFormat.Jpeg)
			End If

		Catch ex As Exception

		End Try
	End Sub

	''' <summary>
	''' Any exception while formatting, including one from GetTimeSince, shows Unknown / Error in
	''' the label instead.
	''' </summary>
	Public Sub GetUpTime()
		Try
			Main.lblUpTime.Text = UpTime & " (" & GetTimeSince(UpTime) & ")"
		Catch ex As Exception
			Main.lblUpTime.Text = "Unknown / Error"
		End Try
	End Sub

	''' <summary>
	''' Fills the OutputString template from settings and overwrites strOutputFilename with the
	''' result. Placeholders match without regard to case. Any error returns False and the file is
	''' not written.
	''' </summary>
	Public Function OutputStatusToFile(ByVal strOutputFilename As String, ByVal strServerName As String, ByVal strStatus As String, ByVal strPlayers As String, ByVal strMaxPlayers As String, ByVal strUpTime As String, ByVal strPlayerList As List(Of String), ByVal strPlayerScoreList As List(Of String), ByVal strTelnetText As String, ByVal strVersionText As String) As Boolean
		Try

			Dim strOutputContents = Config.GetOption("OutputString", "")
			strOutputContents = Replace(strOutputContents, "%Name%", strServerName, , , CompareMethod.Text)
			strOutputContents = Replace(strOutputContents, "%Players%", strPlayers, , , CompareMethod.Text)
			strOutputContents = Replace(strOutputContents, "%MaxPlayers%", strMaxPlayers, , , CompareMethod.Text)
			strOutputContents = Replace(strOutputContents, "%Status%", strStatus, , , CompareMethod.Text)
			strOutputContents = Replace(strOutputContents, "%UpTime%", strUpTime, , , CompareMethod.Text)
			strOutputContents = Replace(strOutputContents, "%Telnet%", strTelnetText, , , CompareMethod.Text)
			strOutputContents = Replace(strOutputContents, "%Version%", strVersionText, , , CompareMethod.Text)

			Dim strPlayerListFormatted As String = ""
			Dim strPlayerCommaListFormatted As String = ""
			Dim strPlayerHTMLCommaListFormatted As String = ""
			Dim strPlayerScoreListFormatted As String = ""
			Dim strPlayerScoreCommaListFormatted As String = ""
			Dim strPlayerScoreHTMLCommaListFormatted As String = ""

			Dim x As Integer = 0
			' Builds six lists in one pass, adding a separator before each entry after the first.
			' strPlayerScoreList is read by position, so it needs at least as many entries as
			' strPlayerList; otherwise the index fails and the function returns False. Example:
			' players A and B with scores 5 and 7 give PlayerScoreCommaList "A (5), B (7)".
			For Each player In strPlayerList
				If strPlayerListFormatted <> "" Then
					strPlayerListFormatted = strPlayerListFormatted & vbCrLf
				End If
				If strPlayerCommaListFormatted <> "" Then
					strPlayerCommaListFormatted = strPlayerCommaListFormatted & ", "
				End If
				If strPlayerHTMLCommaListFormatted <> "" Then
					strPlayerHTMLCommaListFormatted = strPlayerHTMLCommaListFormatted & "<br>"
				End If
				If strPlayerScoreListFormatted <> "" Then
					strPlayerScoreListFormatted = strPlayerScoreListFormatted & vbCrLf
				End If
				If strPlayerScoreCommaListFormatted <> "" Then
					strPlayerScoreCommaListFormatted = strPlayerScoreCommaListFormatted & ", "
				End If
				If strPlayerScoreHTMLCommaListFormatted <> "" Then
					strPlayerScoreHTMLCommaListFormatted = strPlayerScoreHTMLCommaListFormatted & "<br>"
				End If
				strPlayerListFormatted = strPlayerListFormatted & player
				strPlayerCommaListFormatted = strPlayerCommaListFormatted & player
				' The HTML lists encode each entry but keep <br> between entries as markup.
				strPlayerHTMLCommaListFormatted = strPlayerHTMLCommaListFormatted & System.Net.WebUtility.HtmlEncode(player)
				strPlayerScoreListFormatted = strPlayerScoreListFormatted & player & " (" & strPlayerScoreList(x) & ")"
				strPlayerScoreCommaListFormatted = strPlayerScoreCommaListFormatted & player & " (" & strPlayerScoreList(x) & ")"
				strPlayerScoreHTMLCommaListFormatted = strPlayerScoreHTMLCommaListFormatted & System.Net.WebUtility.HtmlEncode(player & " (" & strPlayerScoreList(x) & ")")
				x = x + 1
			Next
			strOutputContents = Replace(strOutputContents, "%PlayerList%", strPlayerListFormatted, , , CompareMethod.Text)
			strOutputContents = Replace(strOutputContents, "%PlayerCommaList%", strPlayerCommaListFormatted, , , CompareMethod.Text)
			strOutputContents = Replace(strOutputContents, "%PlayerHTMLList%", strPlayerHTMLCommaListFormatted, , , CompareMethod.Text)
			strOutputContents = Replace(strOutputContents, "%PlayerScoreList%", strPlayerScoreListFormatted, , , CompareMethod.Text)
			strOutputContents = Replace(strOutputContents, "%PlayerScoreCommaList%", strPlayerScoreCommaListFormatted, , , CompareMethod.Text)
			strOutputContents = Replace(strOutputContents, "%PlayerScoreHTMLList%", strPlayerScoreHTMLCommaListFormatted, , , CompareMethod.Text)

			File.WriteAllText(strOutputFilename, strOutputContents)
			Return True
		Catch ex As Exception
			Return False
		End Try
	End Function

End Module
