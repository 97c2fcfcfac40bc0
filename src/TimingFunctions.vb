''' <summary>
''' Turns times and durations into short English phrases for display: the next daily occurrence of a
''' clock time and the countdown to it, a seconds count split into days, hours, minutes and seconds,
''' the time left between two progress counters, and the age of a past timestamp.
''' monitorTimeUntilNextUpdate builds on monitorTimeNextUpdate and secondsToWhatever, while the
''' other functions stand alone. Each function uses On Error Resume Next, so errors do not reach
''' callers.
''' </summary>
Module TimingFunctions

    Public Function monitorTimeNextUpdate(ByVal intHour As Integer, ByVal intMinute As Integer) As DateTime
        On Error Resume Next
        Dim datTimeOfTheUpdate As Date
        Dim dtNow As Date

        dtNow = Now

        ' Builds today's date at the requested hour and minute with zero seconds, and uses the
        ' next day instead if that moment has already passed. Example: at 14:30, a request for
        ' 9:00 gives tomorrow at 9:00, while 15:00 gives today.
        datTimeOfTheUpdate = New DateTime(dtNow.Year, dtNow.Month, dtNow.Day, intHour, intMinute, 0)
        If datTimeOfTheUpdate < Now() Then
            datTimeOfTheUpdate = DateAdd(DateInterval.Day, 1, datTimeOfTheUpdate)
        End If

        Return datTimeOfTheUpdate

    End Function

    Public Function monitorTimeUntilNextUpdate(ByVal intHour As Integer, ByVal intMinute As Integer, Optional ByVal strText As String = "") As String
        On Error Resume Next
        Dim lngSecondsUntilNextUpdate As Long

        Dim datTimeOfTheUpdate As Date

        datTimeOfTheUpdate = monitorTimeNextUpdate(intHour, intMinute)
        ' Example: at 14:30:00 with a target of 15:00, the difference is 1800 seconds, which
        ' secondsToWhatever renders as "30 mins" behind the strText prefix.
        lngSecondsUntilNextUpdate = DateDiff(DateInterval.Second, Now(), datTimeOfTheUpdate)

        Return strText & secondsToWhatever(CInt(lngSecondsUntilNextUpdate))
    End Function

    Public Function secondsToWhatever(ByVal intNoOfSeconds As Integer) As String
        On Error Resume Next
        Dim lngTotalSecs As Long
        lngTotalSecs = intNoOfSeconds

        Dim lngSecs As Long
        Dim lngMins As Long
        Dim lngHrs As Long
        Dim lngDays As Long


        Dim strTimeString As String = ""
        ' Splits the total into whole days, hours, minutes and seconds by repeated integer
        ' division and remainder. Example: 90061 seconds gives 1 day, 1 hr, 1 min and 1 sec.
        lngDays = lngTotalSecs \ 86400
        lngTotalSecs = lngTotalSecs Mod 86400
        lngHrs = lngTotalSecs \ 3600
        lngTotalSecs = lngTotalSecs Mod 3600
        lngMins = lngTotalSecs \ 60
        lngSecs = lngTotalSecs Mod 60

        ' Each nonzero part is appended after a comma separator and gets an "s" only when its
        ' count is above one. Zero parts are left out, so 0 seconds yields an empty string.
        If lngDays > 0 Then
            If strTimeString <> "" Then strTimeString = strTimeString & ", "
            strTimeString = strTimeString & lngDays & " day"
            If lngDays > 1 Then
                strTimeString = strTimeString & "s"
            End If
        End If

        If lngHrs > 0 Then
            If strTimeString <> "" Then strTimeString = strTimeString & ", "
            strTimeString = strTimeString & lngHrs & " hr"
            If lngHrs > 1 Then
                strTimeString = strTimeString & "s"
            End If
        End If

        If lngMins > 0 Then
            If strTimeString <> "" Then strTimeString = strTimeString & ", "
            strTimeString = strTimeString & lngMins & " min"
            If lngMins > 1 Then
                strTimeString = strTimeString & "s"
            End If
        End If

        ' Seconds are dropped whenever the hours part is nonzero, which keeps long durations
        ' short: 3725 seconds reads "1 hr, 2 mins", and 90061 reads "1 day, 1 hr, 1 min".
        If lngSecs > 0 And lngHrs < 1 Then
            If strTimeString <> "" Then strTimeString = strTimeString & ", "
            strTimeString = strTimeString & lngSecs & " sec"
            If lngSecs > 1 Then
                strTimeString = strTimeString & "s"
            End If
        End If

        If strTimeString Is Nothing Then strTimeString = ""

        Return strTimeString
    End Function

    Public Function timeUntilSeconds(
        ByVal intSecondsDone As Integer,
        ByVal intSecondsTotal As Integer) _
        As String
        On Error Resume Next
        Dim lngSecondsUntil As Long
        Dim lngTotalSecs As Long
        Dim lngSecs As Long
        Dim lngMins As Long
        Dim lngHrs As Long
        Dim theTime As String

        ' The remaining time is the total minus the part done, so callers pass seconds already
        ' elapsed and the overall length.
        lngSecondsUntil = intSecondsTotal - intSecondsDone
        lngTotalSecs = lngSecondsUntil

        lngHrs = lngTotalSecs \ 3600
        lngTotalSecs = lngTotalSecs Mod 3600 'seconds remaining
        lngMins = lngTotalSecs \ 60
        lngSecs = lngTotalSecs Mod 60

        ' Labels are always plural, and parts above the largest nonzero one are dropped while
        ' lower ones are kept even at zero. Example: 3900 seconds remaining gives "1 hrs, 5 mins,
        ' 0 secs".
        If lngHrs > 0 Then
            theTime = lngHrs & " hrs, " & lngMins & " mins, " & lngSecs & " secs"
        ElseIf lngMins > 0 Then
            theTime = lngMins & " mins, " & lngSecs & " secs"
        Else
            theTime = lngSecs & " secs"
        End If

        Return theTime

    End Function

    Public Function GetTimeSince(ByVal theDateTime As System.DateTime) As String
        On Error Resume Next
        Dim theDuration As String = ""
        ' These locals are declared without a type, so they are Object and the arithmetic below
        ' relies on late binding.
        Dim yrs, dys, hrs, mins, secs, theNumSecs

        'get number of seconds difference
        theNumSecs = DateDiff("s", theDateTime, Now)
        ' A year is counted as 365 days of seconds, and any age of a year or more is reported only
        ' as "Over N years".
        yrs = theNumSecs \ 31536000 'years
        theNumSecs = theNumSecs Mod 31536000 'seconds remaining
        dys = theNumSecs \ 86400 'days
        theNumSecs = theNumSecs Mod 86400 'seconds remaining
        hrs = theNumSecs \ 3600 'hours
        theNumSecs = theNumSecs Mod 3600 'seconds remaining
        mins = theNumSecs \ 60 'minutes
        secs = theNumSecs Mod 60 'seconds remaining
        If yrs > 0 Then
            If yrs > 1 Then
                theDuration = "Over " & yrs & " years"
            Else
                theDuration = "Over 1 year"
            End If
        Else
            ' Below a year, the detail narrows as the age grows: hours are shown only under 3
            ' days, minutes only under 1 day, and seconds only under a minute. Example: 2 days 5
            ' hours 10 minutes gives "2 days, 5 hours", and 45 minutes 20 seconds gives "45
            ' minutes".
            If dys > 0 Then
                If dys > 1 Then
                    If theDuration <> "" Then theDuration = theDuration & ", "
                    theDuration = theDuration & dys & " days"
                Else
                    If theDuration <> "" Then theDuration = theDuration & ", "
                    theDuration = theDuration & dys & " day"
                End If
            End If
            If dys < 3 And hrs > 0 Then
                If hrs > 1 Then
                    If theDuration <> "" Then theDuration = theDuration & ", "
                    theDuration = theDuration & hrs & " hours"
                Else
                    If theDuration <> "" Then theDuration = theDuration & ", "
                    theDuration = theDuration & hrs & " hour"
                End If
            End If
            If dys < 1 And mins > 0 Then
                If mins > 1 Then
                    If theDuration <> "" Then theDuration = theDuration & ", "
                    theDuration = theDuration & mins & " minutes"
                Else
                    If theDuration <> "" Then theDuration = theDuration & ", "
                    theDuration = theDuration & mins & " minute"
                End If
            End If
            If dys < 1 And hrs < 1 And mins < 1 And secs > 0 Then
                If secs > 1 Then
                    If theDuration <> "" Then theDuration = theDuration & ", "
                    theDuration = theDuration & secs & " seconds"
                Else
                    If theDuration <> "" Then theDuration = theDuration & ", "
                    theDuration = theDuration & secs & " second"
                End If
            Else
                ' This branch is reached for an age of zero and also for a future timestamp, whose
                ' negative parts all fall below one, so both read "Less than 1 second".
                If dys < 1 And hrs < 1 And mins < 1 And secs < 1 Then
                    theDuration = "Less than 1 second"
                End If
            End If
        End If

        Return theDuration

    End Function

End Module
