' Converts between civil calendar dates and Julian Day numbers (JD), and formats dates, times,
' month names and weekday names. LDTNJD and NJDTLD are the core pair: LDTNJD turns a local year,
' month, day and hours into a JD counted from Greenwich, using the Julian calendar before October
' 1582 and the Gregorian calendar after it, and NJDTLD reverses that. Most other functions wrap
' these two, or JdToDay, which maps a JD to 1 (Sunday) through 7 (Saturday). AutoSummerTime builds
' each region's summer-time boundaries from these conversions and keeps its working values in
' module fields that every call overwrites. Conversions that fail return the sentinel date
' 9999-09-09 instead of raising.
Option Explicit On
Imports System.Globalization
Imports CSS

Public Module ModCivilDate


    ' May be used to store Locals of some functions
    Dim hDays As Short

    ''' <summary>
    ''' Scratch values for AutoSummerTime: the summer-time boundary JDs of the year being tested and
    ''' the intermediate dates used to find them. They hold the last call's values.
    ''' </summary>
    Dim juNow, juFirstSummerDay, jeStartSecondSummer, Jt, tJDsumStart As Double

    ''' <summary>
    ''' AutoSummerTime fills these from NJDTLD with the year, month and day of the tested JD. fc
    ''' receives the hours.
    ''' </summary>
    Dim Lyear, mDays, sDay As Short

    Dim fc As Single


    Private P As String = "٠١٢٣٤٥٦٧٨٩"
    Dim myCal As Calendar = CultureInfo.InvariantCulture.Calendar

    Friend dtDescriptionDictionary As New DataTable

    ''' <summary>
    ''' Converts a .NET Date, read as local time at TimeZone hours east of Greenwich, to a JD, with
    ''' no summer offset.
    ''' </summary>
    Public Function DateToJD(ByVal MyDate As Date, TimeZone As Single) As Double
        Dim JD As Double
        Dim TheHour = MyDate.TimeOfDay.TotalHours

        ' The 1.0E-10 hour keeps an exact-midnight time from producing a JD ending in exactly .5.
        ' At that value the CInt rounding in NJDTLD rounds half to even and can land on the
        ' previous day.
        LDTNJD(JD, TimeZone, 0, MyDate.Year, MyDate.Month, MyDate.Day, TheHour + 1.0E-10)
        Return JD
    End Function
    ''' <summary>
    ''' Civil_Date function to JD
    ''' </summary>
    ''' <param name="MyDate"></param>
    ''' <param name="TimeZone"></param>
    ''' <returns></returns>
    Public Function CivilDateToJD(ByVal MyDate As Civil_Date, TimeZone As Single) As Double
        ' Same conversion as DateToJD for a Civil_Date, using its fractional Hours directly.
        Dim JD As Double
        LDTNJD(JD, TimeZone, 0, MyDate.Year, MyDate.Month, MyDate.Day, MyDate.Hours)
        Return JD

    End Function
    ''' <summary>
    '''  Convert civil date to short day number of the week
    ''' </summary>
    ''' <param name="MyDate"></param>
    ''' <param name="TimeZone"></param>
    ''' <returns></returns>
    Public Function CivilDateToDay(ByVal MyDate As Civil_Date, TimeZone As Single) As Short
        ' Goes through the JD, so the result uses JdToDay's numbering: 1 = Sunday through 7 =
        ' Saturday.
        Dim JD As Double
        LDTNJD(JD, TimeZone, 0, MyDate.Year, MyDate.Month, MyDate.Day, MyDate.Hours)
        Return JdToDay(JD, TimeZone)
    End Function
    ''' <summary>
    ''' Month title of a range, both month names when the two dates differ in month
    ''' </summary>
    ''' <param name="FirstDayCivilDate"></param>
    ''' <param name="LastDayCivilDate"></param>
    ''' <returns></returns>
    Public Function CivilMonthTitle(ByVal FirstDayCivilDate As Civil_Date, ByVal LastDayCivilDate As Civil_Date)
        ' Both names use language 1, which LangLoaziMonthName maps to the Hebrew table. Identical
        ' names, and therefore identical months, give a single name. Otherwise the result is
        ' "first - last".
        Dim ReturnStr As String = LangLoaziMonthName(FirstDayCivilDate.Month, 1)
        Dim ReturnStr1 = ReturnStr

        ReturnStr = LangLoaziMonthName(LastDayCivilDate.Month, 1)
        If (ReturnStr1 <> ReturnStr) Then
            ReturnStr1 = ReturnStr1 + " - " + ReturnStr
        End If
        Return ReturnStr1

    End Function

    ''' <summary>
    ''' Converts at time zone 0 in both directions, so Hours survives the round trip. AddDays may be
    ''' fractional or negative, and overflow into another month or year comes from the JD
    ''' arithmetic.
    ''' </summary>
    Public Function AddDaysToCivilDate(ByVal MyDate As Civil_Date, AddDays As Single) As Civil_Date
        Dim JD As Double
        Dim TimeZone As Integer = 0
        LDTNJD(JD, TimeZone, 0, MyDate.Year, MyDate.Month, MyDate.Day, MyDate.Hours)
        JD = JD + AddDays
        Return JdToCivilDate(JD, TimeZone)
    End Function
    ''' <summary>
    ''' Handles one wrap in each direction, so the month stays within 1 to 12 only for AddMonths
    ''' between -12 and 12. Example: month 11 + 3 = 14 becomes month 2 of the next year. Day and
    ''' Hours are carried over unchanged.
    ''' </summary>
    Public Function AddMonthsToCivilDate(ByVal MyDate As Civil_Date, AddMonths As Single) As Civil_Date

        MyDate.Month += AddMonths
        If MyDate.Month <= 0 Then
            MyDate.Month += 12
            MyDate.Year -= 1

        End If
        If MyDate.Month > 12 Then
            MyDate.Month -= 12
            MyDate.Year += 1

        End If

        Return MyDate


    End Function


    ''' <summary>
    ''' Total offset from Greenwich in hours: the standard zone plus the place's summer shift.
    ''' </summary>
    Friend Function Tz_Sm(ByVal TP As PlaceProperties) As Single
        Tz_Sm = TP.nTimeZone + TP.nSummer
    End Function




    ''' <summary>
    ''' Maps a day between two month tables of the same year. mD holds the ordinary month lengths,
    ''' and nD alternates 31/30 starting at 31, with the leap day in month 11. Both tables total
    ''' 365, or 366 in a leap year. When OldToNew is True, Old is converted to New; otherwise New is
    ''' converted to Old. Only the outputs of the chosen direction are written.
    ''' </summary>
    Friend Sub NewLdate(ByVal Lyear As Short, ByRef OldMonth As Short, ByRef OldDay As Short, ByRef NewMonth As Short, ByRef NewDay As Short, ByRef OldToNew As Boolean) 'Old date to new Date
		Dim i, Arrows As Short, CbOtN As Boolean
		CbOtN = True

		' Index 0 of both arrays stays unused, so months are indexed 1 to 12. The Lyear parameter
		' hides the module field of the same name.
		Dim mD(12), nD(12) As Short
		Dim DiffDays As String = "31 28 31 30 31 30 31 31 30 31 30 31 "
		For i = 1 To 12
			Dim j As Short = CShort(Val(Mid$(DiffDays, i * 3 - 2, 2)))
			If i = 2 Then
				If Lyear Mod 4 = 0 Then j = 29
				If Lyear Mod 100 = 0 Then j = 28
				If Lyear Mod 400 = 0 Then j = 29
			End If
			mD(i) = j
		Next
		' Mod binds tighter than +, so j = 30 + (i Mod 2): odd months get 31 and even months get
		' 30. Month 11 is then reset to 30, or to 31 in a Gregorian leap year.
		For i = 1 To 12
			Dim j As Short = CShort(30 + i Mod 2)
			If i = 11 Then
				j = 30
				If Lyear Mod 4 = 0 Then j = 31
				If Lyear Mod 100 = 0 Then j = 30
				If Lyear Mod 400 = 0 Then j = 31
			End If
			nD(i) = j
		Next

		Dim tM As Short
		tM = 0
		' Case CbOtN matches only when OldToNew is True.
		Select Case OldToNew
			Case CbOtN
				Arrows = 0
				' Turns the source date into a day of the year. The loop then adds target month
				' lengths until the running total reaches that day. Example, common year: 1 March
				' gives 31 + 28 + 1 = 60; nD totals 31 and then 61 ≥ 60, so the result is month 2,
				' day 60 - 31 = 29.
				For i = 1 To OldMonth - 1
					Arrows = CShort(Arrows + mD(i))
				Next
				Arrows = CShort(Arrows + OldDay)
				For i = 0 To 12
					tM = CShort(tM + nD(i + 1))
					If tM >= Arrows Then
						NewMonth = CShort(i + 1)
						NewDay = CShort(Arrows - (tM - nD(i + 1)))
						Exit For
					End If
				Next i
			Case Else
				Arrows = 0
				For i = 1 To NewMonth - 1
					Arrows = CShort(Arrows + nD(i))
				Next
				Arrows = CShort(Arrows + NewDay)
				For i = 0 To 12
					tM = CShort(tM + mD(i + 1))
					If tM >= Arrows Then
						OldMonth = CShort(i + 1)
						OldDay = CShort(Arrows - (tM - mD(i + 1)))
						Exit For
					End If
				Next i
		End Select
	End Sub

    ''' <summary>
    ''' Packs the four parts into a Civil_Date without validating them.
    ''' </summary>
    Public Function CivilDate(Year As Short, Month As Short, Day As Short, Hrs As Double) As Civil_Date
        Dim TempDate As Civil_Date
        With TempDate
            .Year = Year
            .Month = Month
            .Day = Day
            .Hours = Hrs
        End With
        Return TempDate
    End Function

    Public Function JdToDate(JD As Double, TimeZone As Single) As Date
        Dim Year As Short
        Dim Month As Short
        Dim day1 As Short
        Dim Hrs As Single
        ' Any error in the conversion or in building the Date jumps to L0. A JD that NJDTLD
        ' rejects leaves Year, Month and day1 at 0, so New Date throws and the sentinel is
        ' returned.
        On Error GoTo L0

        NJDTLD(JD, TimeZone, 0, Year, Month, day1, Hrs)

        Return New Date(Year, Month, day1).AddHours(Hrs)

' Sentinel result: 9 September 9999, midnight.
L0:
        Return New Date(9999, 9, 9)

    End Function

    ''' <summary>
    ''' Convert JD into CivilDate 
    ''' </summary>
    ''' <param name="JD"></param>
    ''' <param name="TimeZone"></param>
    ''' <returns></returns>
    Public Function JdToCivilDate(JD As Double, TimeZone As Single) As Civil_Date
        Dim Year As Short
        Dim Month As Short
        Dim day1 As Short
        Dim Hrs As Single
        ' If NJDTLD exits early, no error is raised and the result is year 0, month 0, day 0 with
        ' Hours 0. Only a raised error reaches the 9999-09-09 12:00 sentinel.
        On Error GoTo L0

        NJDTLD(JD, TimeZone, 0, Year, Month, day1, Hrs)

        Return CivilDate(Year, Month, day1, Hrs)

L0:
        Return CivilDate(9999, 9, 9, 12)

    End Function


    ' New Date and Time Functions do not Calculate Summer Time
    Public Function Date_To_Hour(ByVal D As Date) As Single
        ' Example: 13:30:36 gives 13 + 0.5 + 0.01 = 13.51.
        Date_To_Hour = CSng(D.Hour + D.Minute / 60 + D.Second / (3600))
    End Function

    ''' <summary>
    ''' Day index i runs from 1 = Sunday to 7 = Saturday, matching JdToDay. Language 0 selects
    ''' English, 6 and 5 select their own tables, and any other value selects the final table. An
    ''' index outside 1 to 7 returns the fallback text, except in table 5, which has no Case Else
    ''' and so returns an empty string.
    ''' </summary>
    Public Function WeekDayNameLang(ByVal i As Short, MyLanguage As Byte) As String
        WeekDayNameLang = ""
        Select Case MyLanguage
            Case 0 'English
                Select Case i
                    Case 1
                        WeekDayNameLang = "Sunday"
                    Case 2
                        WeekDayNameLang = "Monday"
                    Case 3
                        WeekDayNameLang = "Tuesday"
                    Case 4
                        WeekDayNameLang = "Wednesday"
                    Case 5
                        WeekDayNameLang = "Thursday"
                    Case 6
                        WeekDayNameLang = "Friday"
                    Case 7
                        WeekDayNameLang = "Saturday "

                    Case Else
                        WeekDayNameLang = "אין"

                End Select

            Case 6
                Select Case i
                    Case 1
                        WeekDayNameLang = "یکشنبه"
                    Case 2
                        WeekDayNameLang = "دوشنبه"
                    Case 3
                        WeekDayNameLang = "سه شنبه"
                    Case 4
                        WeekDayNameLang = "چهارشنبه"
                    Case 5
                        WeekDayNameLang = "پنجشنبه"
                    Case 6
                        WeekDayNameLang = "جمعه"
                    Case 7
                        WeekDayNameLang = "شبات"
                    Case Else
                        WeekDayNameLang = "אין"
                End Select
            Case 5
                Select Case i
                    Case 1
                        WeekDayNameLang = "זונטאג"
                    Case 2
                        WeekDayNameLang = "מאנטאג"
                    Case 3
                        WeekDayNameLang = "דינסטאג"
                    Case 4
                        WeekDayNameLang = "מיטוואך"
                    Case 5
                        WeekDayNameLang = "דאנערשטאג"
                    Case 6
                        WeekDayNameLang = "פרייטאג"
                    Case 7
                        ' GM turns the ^ into a double-quote character.
                        WeekDayNameLang = GM("שב^ק")
                End Select

            Case Else
                Select Case i
                    Case 1

                        WeekDayNameLang = "ראשון"

                    Case 2
                        WeekDayNameLang = "שני"
                    Case 3
                        WeekDayNameLang = "שלישי"
                    Case 4
                        WeekDayNameLang = "רביעי"
                    Case 5
                        WeekDayNameLang = "חמישי"
                    Case 6
                        WeekDayNameLang = "שישי"
                    Case 7
                        WeekDayNameLang = "שבת "
                    Case Else
                        WeekDayNameLang = "אין"

                End Select
        End Select



    End Function

    ''' <summary>
    ''' Returns 1 when summer time applies at JD in the region of the place, otherwise 0
    ''' </summary>
    ''' <param name="JD"></param>
    ''' <param name="TP"></param>
    ''' <returns></returns>
    Public Function AutoSummerTime(ByVal JD As Double, ByVal TP As PlaceProperties) As Short
        ' The regions US/Canada, Europe and Cairo set a start and end boundary and fall through to
        ' the test at the end of the function. Australasia and Israel return from inside their
        ' branches. All boundaries are built with LDTNJD at TP.nTimeZone and no summer offset, so
        ' an hour such as 2 means 2:00 local standard time, and they are compared against JD
        ' directly.
        Dim tDs, tJD As Double
        Dim TempTP As New PlaceProperties

        TempTP.nTimeZone = TP.nTimeZone
        TempTP.nSummer = 0 'Because just wnat Jd without summertime
        ' A JD of 0 is treated as a special marker, and 0 is returned.
        If JD = 0 Then Return 0 'אם התאריך אפס סימן מיוחד

        ' Only Lyear is used afterwards. It selects the year whose boundaries are built.
        NJDTLD(JD, TP.nTimeZone, 0, Lyear, mDays, sDay, fc)
        Select Case TP.sRegion
            Case "US", "Canada" 'America & Canada
                ' Start: hDays is the weekday of 1 March. juFirstSummerDay - hDays + 1 is the
                ' Sunday on or before it, and adding 14, or 7 when 1 March is itself Sunday, gives
                ' the second Sunday of March. Example: 1 March a Tuesday (3) gives 27 February +
                ' 14 = 13 March.
                LDTNJD(juFirstSummerDay, TP.nTimeZone, 0, Lyear, 3, 1, 2)

                hDays = JdToDay(juFirstSummerDay, TempTP.nSummer + TempTP.nTimeZone) 'hDays
                If hDays > 1 Then
                    jeStartSecondSummer = juFirstSummerDay - hDays + 1 + 14
                Else
                    jeStartSecondSummer = juFirstSummerDay - hDays + 1 + 7
                End If

                ' End: the Sunday on or before 31 October, plus 7, which is the first Sunday of
                ' November.
                LDTNJD(juNow, TP.nTimeZone, 0, Lyear, 10, 31, 2)

                hDays = JdToDay(juNow, TempTP.nSummer + TempTP.nTimeZone) 'hDays
                Jt = juNow - hDays + 1 + 7


            Case "Europe" 'Europe
                ' Both boundaries are the Sunday on or before the 31st, that is, the last Sunday
                ' of March and the last Sunday of October.
                LDTNJD(juFirstSummerDay, TP.nTimeZone, 0, Lyear, 3, 31, 2)
                hDays = JdToDay(juFirstSummerDay, TempTP.nSummer + TempTP.nTimeZone)
                jeStartSecondSummer = juFirstSummerDay - hDays + 1

                LDTNJD(juNow, TP.nTimeZone, 0, Lyear, 10, 31, 2)
                hDays = JdToDay(juNow, TempTP.nSummer + TempTP.nTimeZone)

                Jt = juNow - hDays + 1
            Case "Cairo" 'Cairo
                LDTNJD(juFirstSummerDay, TP.nTimeZone, 0, Lyear, 4, 30, 2)
                hDays = JdToDay(juFirstSummerDay, TempTP.nSummer + TempTP.nTimeZone)
                ' Day 6 is Friday. The Friday of 30 April's week falls after the 30th when hDays <
                ' 6, so a week is taken off, giving the last Friday of April. The end boundary is
                ' found the same way with day 5 (Thursday) for the last Thursday of September.
                jeStartSecondSummer = juFirstSummerDay - hDays + 6
                If hDays < 6 Then jeStartSecondSummer = jeStartSecondSummer - 7 'לחישוב המעבר לקיץ אצל מת מ'ש

                LDTNJD(tJDsumStart, TP.nTimeZone, 0, Lyear, 9, 30, 2)
                hDays = JdToDay(tJDsumStart, TempTP.nSummer + TempTP.nTimeZone)
                Jt = tJDsumStart - hDays + 5
                If hDays < 5 Then Jt = Jt - 7 'לחישוב המעבר לקיץ אצל מת מ'ש
            Case "Australasia" 'New Zeland
                ' Jt is the last Sunday of March at 3:00, and jeStartSecondSummer is the last
                ' Sunday of October at 2:00. Between them the function returns 0 through Exit
                ' Function (the default Short value), and outside them it returns 1.
                LDTNJD(tJD, TP.nTimeZone, 0, Lyear, 3, 31, 3)
                hDays = JdToDay(tJD, TempTP.nSummer + TempTP.nTimeZone)
                Jt = tJD - hDays + 1


                LDTNJD(juNow, TP.nTimeZone, 0, Lyear, 10, 31, 2)
                hDays = JdToDay(juNow, TempTP.nSummer + TempTP.nTimeZone)
                jeStartSecondSummer = juNow - hDays + 1
                If JD > Jt And JD < jeStartSecondSummer Then Exit Function
                Return 1

            Case "Israel" 'Israel
                ' The year comes from JdToCivilDate instead of from the module field Lyear.
                Dim GregDate As Civil_Date = JdToCivilDate(JD, TempTP.nTimeZone)
                tDs = CivilDateToJD(CivilDate(GregDate.Year, 3, 31, 2), TempTP.nTimeZone)
                hDays = JdToDay(tDs, TempTP.nSummer + TempTP.nTimeZone)
                ' tDs - hDays + 1 would be the last Sunday of March. Subtracting hDays + 1 instead
                ' lands two days earlier, on the Friday before it. Example: 31 March a Sunday (1)
                ' gives 29 March, a Friday.
                jeStartSecondSummer = tDs - (hDays + 1)
                Dim tDe = CivilDateToJD(CivilDate(GregDate.Year, 10, 31, 2), TempTP.nTimeZone)
                hDays = JdToDay(tDe, TempTP.nSummer + TempTP.nTimeZone)
                Jt = tDe - hDays + 1


                If JD > jeStartSecondSummer And JD < Jt Then Return 1
                Return 0
            Case Else
                Return 0
        End Select


        ' The comparison is strict at both ends. CInt(True) is -1 in VB, so Math.Abs turns the
        ' result into 1 or 0.
        Return Math.Abs(CInt(JD > jeStartSecondSummer And JD < Jt))
    End Function
    ''' <summary>
    ''' Convert Julian day number into civil year, month, day and hours
    ''' </summary>
    ''' <param name="JD"></param>
    ''' <param name="TimeZone"></param>
    ''' <param name="Summer"></param>
    ''' <param name="Ly"></param>
    ''' <param name="Lm"></param>
    ''' <param name="Ld"></param>
    ''' <param name="Hours"></param>
    Public Sub NJDTLD(JD As Double, TimeZone As Single, Summer As Short, ByRef Ly As Short, ByRef Lm As Short, ByRef Ld As Short, ByRef Hours As Single)
        ' A JD this large, or one whose rounding overflows below, makes the routine exit without
        ' setting Ly, Lm and Ld, so the callers' variables keep their previous values.
        If Math.Abs(JD) > 1.0E+10 Then
            Exit Sub

        End If
        ' Adding 0.5 moves the day's start from noon to midnight. The fraction times 24, plus the
        ' offsets, gives local hours, which are then passed through FNW24.
        Hours = CSng(Fnw1(JD + 0.5) * 24 + TimeZone + Summer)
        Hours = CSng(FNW24(Hours))

        Dim m, D, j1, A, b, C, E, F, ly1, lm1, ld1 As Integer
        Try

            ' Every local time within a civil day gives a value between n - 0.5 and n + 0.5, where
            ' n is the JD of that day's noon, so rounding to the nearest integer yields n. Integer
            ' overflow is caught here.
            F = CInt(JD + (TimeZone + Summer) / 24)
        Catch ex As Exception
            Exit Sub
        End Try

        ' 2299161 is the day number of 15 October 1582. From that day on, A adds back the skipped
        ' century leap days. Example: F = 2451545 gives A = 15, b = 2451545 + 1 + 15 - 3 = 2451558
        ' and C = 2453082. Then D = 6715, j1 = 2452653, m = 14, ld1 = 1, month 13 - 12 = 1 and
        ' year 6715 - 4715 = 2000, which is 1 January 2000.
        E = 2299161
        If F >= E Then
            A = Math.Floor((F - 1867216 - 0.25) / 36524.25)
            b = F + 1 + A - Math.Floor(1 / 4 * A)
        Else
            b = F
        End If
        C = b + 1524
        ' 6680 × 365.25 is exactly 2439870, so this equals Floor((C - 122.1) / 365.25) while
        ' keeping the divided value small.
        D = Math.Floor(6680 + ((C - 2439870) - 122.1) / 365.25)
        j1 = 365 * D + Math.Floor(1 / 4 * D)
        m = Math.Floor((C - j1) / 30.6001)
        ld1 = C - j1 - Math.Floor(30.6001 * m)
        ' m of 14 or 15 means January or February of the year D - 4715. Later months take one year
        ' less.
        lm1 = CInt(m - 1)
        If lm1 > 12 Then lm1 = lm1 - 12
        ly1 = CInt(D - 4715)
        If lm1 > 2 Then ly1 = ly1 - 1
        Lm = lm1
        Ld = ld1
        Ly = ly1
    End Sub

    ''' <summary>
    ''' Return the week number since the designated beginning weekofyear as set in CalendardateTime
    ''' </summary>
    ''' <param name="SelCivilDate"></param>
    ''' <returns></returns>
    Public Function GetWeekNumber(SelCivilDate As Civil_Date, CalendarWeekRule As CalendarWeekRule) As Short
        ' Days are counted from 1 January at noon in time zone 0. DaysSinceBeginningWeek is 1
        ' January's weekday (1 = Sunday), and TotalDays is 0 on 1 January.
        Dim DaysSinceBeginningWeek, DaysSinceBeginningOfYear, TotalDays As Short
        Dim JD As Double
        'get first day of the year 
        JD = CivilDateToJD(CivilDate(SelCivilDate.Year, 1, 1, 12), 0)
        DaysSinceBeginningWeek = JdToDay(JD, 0)
        TotalDays = CShort(CivilDateToJD(CivilDate(SelCivilDate.Year, SelCivilDate.Month, SelCivilDate.Day, 12), 0) - JD)
        DaysSinceBeginningOfYear = TotalDays


        Select Case CalendarWeekRule
            ' Weeks start on Sunday, and the partial first week is week 1. Example: 1 January a
            ' Saturday (7) gives 0 + 13 → week 1, and 2 January gives 14 → week 2.
            Case CalendarWeekRule.FirstDay
                DaysSinceBeginningOfYear = DaysSinceBeginningOfYear + (DaysSinceBeginningWeek + 7 - 1)
            Case CalendarWeekRule.FirstFourDayWeek
                ' A first week with at least four days (1 January Sunday to Wednesday) counts as
                ' week 1. Otherwise those days fall in week 0. Example: 1 January a Thursday gives
                ' 0 + 4 → week 0, and 4 January, a Sunday, gives 3 + 4 = 7 → week 1.
                If DaysSinceBeginningWeek <= 4 Then

                    DaysSinceBeginningOfYear = DaysSinceBeginningOfYear + DaysSinceBeginningWeek + 6

                Else
                    DaysSinceBeginningOfYear = CShort(DaysSinceBeginningOfYear + (DaysSinceBeginningWeek - 1))
                End If
            Case CalendarWeekRule.FirstFullWeek
                ' Only a year starting on Sunday has week 1 on 1 January. Otherwise the days
                ' before the first Sunday form week 0.
                If DaysSinceBeginningWeek = 1 Then
                    DaysSinceBeginningOfYear = DaysSinceBeginningOfYear + 7
                Else
                    DaysSinceBeginningOfYear = DaysSinceBeginningOfYear + DaysSinceBeginningWeek - 1
                End If
        End Select
        ' Any other rule value adds no offset, giving the plain day of the year divided by 7.
        Return CShort(Int(DaysSinceBeginningOfYear / 7))
    End Function

    ''' <summary>
    ''' NJDTLD writes the year into D, the month into l and the day into Dad.
    ''' </summary>
    Public Function Ldate(JD As Double, TimeZone As Single, Summer As Short, Format As String) As String
		Dim l, D, Dad As Short, h As Single
		NJDTLD(JD, TimeZone, Summer, D, l, Dad, h)
		Dim tDate, s, t, yearr As String

		t = " DEC NOV OCT SEP AUG JUL JUN MAY APR MAR FEB JAN"

		tDate = Dad.ToString
		' The month string is listed backwards, 4 characters per entry, so 50 - 4 × l is the start
		' of month l. Example: l = 1 gives position 46, "JAN", and l = 12 gives position 2, "DEC".
		s = Mid$(t, 50 - l * 4, 3)
		yearr = D.ToString

		Select Case Format
			Case "dd/mmm/yyyy"
				Ldate = tDate & "/" & s & "/" & yearr
			Case "dd/mmm"
				Ldate = tDate & "/" & s
			Case "mmm/dd/yyyy"
				Ldate = s & "/" & tDate & "/" & yearr
			Case "mmm/dd"
				Ldate = s & "/" & tDate
			Case "mmm/yyyy"
				Ldate = s & " " & yearr
			Case Else
				' Any unlisted format gives dd-mm-yyyy with a zero-padded day and month and an
				' unpadded year.
				s = l.ToString
				If l < 10 Then s = "0" & s
				If Dad < 10 Then tDate = "0" & tDate
				Ldate = tDate & "-" & s & "-" & yearr
		End Select
	End Function

    ''' <summary>
    ''' Gregorian date to JD at 0:00 UT. January and February count as months 13 and 14 of the
    ''' previous year, and because the arguments are ByVal the caller's values are untouched.
    ''' Example: 1 January 2000 gives 1 + 306 + 730134 - 19 + 4 + 1721118.5 = 2451544.5.
    ''' </summary>
    Friend Function JDg(Ly As Short, Lm As Short, Ld As Short) As Double 'גרגוריאני
		If Lm < 3 Then
			Lm += CShort(12)
			Ly -= CShort(1)
		End If
        Return CDbl((Ld + (153 * Lm - 457) \ 5 + Int(365.25 * Ly) - Int(Ly * 0.01) + Int(Ly * 0.0025) + 1721118.5))
    End Function
    ''' <summary>
    ''' Julian-calendar counterpart of JDg, without the century corrections and with a constant two
    ''' days smaller.
    ''' </summary>
    Friend Function JDj(Ly As Short, Lm As Short, Ld As Short) As Double  'יוליאני
		If Lm < 3 Then
			Lm += CShort(12)
			Ly -= CShort(1)
		End If
        Return CDbl(Ld + (153 * Lm - 457) \ 5 + Int(365.25 * Ly) + 1721116.5)
    End Function

    ''' <summary>
    ''' ממיר תאריך לועזי ויהודי לתאריך ג'וליאני  
    ''' </summary>
    ''' <param name="JD"></param>
    ''' <param name="TimeZone"></param>
    ''' <param name="Summer"></param>
    ''' <param name="Ly"></param>
    ''' <param name="Lm"></param>
    ''' <param name="Ld"></param>
    ''' <param name="hrs"></param>
    Public Sub LDTNJD(ByRef JD As Double, TimeZone As Single, Summer As Short, Ly As Short, Lm As Short, Ld As Short, hrs As Single)
        ' Dates after 4 October 1582, encoded as year.MMDD (for example 1582.1015), use the
        ' Gregorian formula, and earlier dates use the Julian one.
        If Ly + Lm / 100 + Ld / 10000 > 1582.1003999999998# Then
            JD = JDg(Ly, Lm, Ld)
        Else
            JD = JDj(Ly, Lm, Ld)
        End If
        ' Example: 1 January 2000, 14:00 at TimeZone 2 adds (14 - 2) / 24 = 0.5 to 2451544.5,
        ' giving 2451545.0.
        JD = JD + (hrs - TimeZone - Summer) / 24
    End Sub

    Friend Function HoursToDate(Hrs As Single) As Date ' Convert regular hours to hh:mm

        ' The result is always on 1 January 2000. Minutes are truncated and seconds dropped, for
        ' example 7.75 gives 07:45. Hrs must be between 0 and less than 24, or the Date
        ' constructor throws.
        Return New Date(2000, 1, 1, CInt(Int(Hrs)), CInt(Int(60 * (Hrs - Int(Hrs)))), 0)

    End Function

    ''' <summary>
    ''' Same table and Gregorian leap rule as mD in NewLdate. Lm must be between 1 and 12.
    ''' </summary>
    Public Function MonthDays(Ly As Short, Lm As Short) As Short
        Dim j As Short = CShort(Val(Mid$("31 28 31 30 31 30 31 31 30 31 30 31 ", Lm * 3 - 2, 2)))
        If Lm = 2 Then
            If Ly Mod 4 = 0 Then j = 29
            If Ly Mod 100 = 0 Then j = 28
            If Ly Mod 400 = 0 Then j = 29
        End If
        Return j
    End Function

    Public Function LmonthNameEng(l As Short) As String
        If l = 13 Then
            Return ""
        Else
            ' Same backwards lookup as in Ldate, but with mixed-case names such as "Jan". Month 13
            ' gives an empty string.
            Return Mid(" Dec Nov Oct Sep Aug Jul Jun May Apr Mar Feb Jan", 50 - l * 4, 3)
        End If
    End Function
    ''' <summary>
    ''' Find The Month Number from its English name
    ''' </summary>
    ''' <param name="LmonthStr"></param>
    ''' <returns></returns>
    Public Function ConvertLmonthNameEng_To_Num(LmonthStr As String) As Short
        Dim i As Short
        ' The comparison is against the mixed-case names from LmonthNameEng. 99 marks a name that
        ' was not found.
        For i = 1 To 12
            If LmonthNameEng(i) = LmonthStr Then Return i

        Next

        Return 99

    End Function

    ''' <summary>
    ''' Only language 1 uses the Hebrew names. Every other value returns the English abbreviation.
    ''' </summary>
    Public Function LangLoaziMonthName(Month As Short, MyLanguage As Byte) As String

        Select Case MyLanguage
            Case 1 'Hebrew

                Return LmonthNameHeb(Month)
            Case 0 'English

                Return LmonthNameEng(Month)
            Case Else
                Return LmonthNameEng(Month)

        End Select



    End Function


    ''' <summary>
    ''' Months outside 1 to 12 return the fallback text.
    ''' </summary>
    Public Function LmonthNameHeb(i As Short) As String ' Return The Hebrew Text Of Month Number
        Select Case i
            Case 1
                Return "ינואר"
            Case 2
                Return "פברואר"
            Case 3
                Return "מרס"
            Case 4
                Return "אפריל"
            Case 5
                Return "מאי"
            Case 6
                Return "יוני"
            Case 7
                Return "יולי"
            Case 8
                Return "אוגוסט"
            Case 9
                Return "ספטמבר"
            Case 10
                Return "אוקטובר"
            Case 11
                Return "נובמבר"
            Case 12
                Return "דצמבר"
            Case Else
                Return "אין כזה חודש"
        End Select
    End Function

    ''' <summary>
    ''' Subtracting 0.5 moves the day's start from noon to midnight, and TimeZone / 24 shifts to
    ''' local time before the value becomes an OLE Automation date.
    ''' </summary>
    Public Function JdToTime(x As Double, TimeZone As Single, FormatStr As String) As String
        ' Note that the function has a bug with minutes only when Time value = xxx:59:51 to xxx:59:59
        Dim dt As DateTime = DateTime.FromOADate(Fnw1(x - 0.5 + TimeZone / 24))
        ' Without a seconds field, the minutes would be truncated. Adding a minute when seconds
        ' exceed 30 rounds them to the nearest minute.
        If Not FormatStr.Contains("ss") AndAlso dt.Second > 30 Then ' Here we decide when to add one minute when DATETIME.SECOND =60
            dt = dt.AddMinutes(1)
        End If

        ' If the JD is past: 25/12/9999 12:00 then function won't work
        JdToTime = Format(dt, FormatStr)
    End Function
    ''' <summary>
    ''' Same conversion as JdToTime, but seconds are always shown and no rounding is done.
    ''' </summary>
    Friend Function JdToLongTime(x As Double, TimeZone As Single) As String
        JdToLongTime = Format(DateTime.FromOADate(Fnw1(x - 0.5 + TimeZone / 24)), "HH:mm:ss")
    End Function

    Friend Function LdateWeekly(JD As Double, TP As PlaceProperties) As String

        ' t is the weekday of JD including the summer offset. JD + 1 - t is that week's Sunday and
        ' JD + 7 - t its Saturday. The dates themselves are computed without the summer offset.
        Dim t As Integer = JdToDay(JD, TP.nSummer + TP.nTimeZone)
        Dim wYd(1) As String
        Dim DD, dm, dy As Short

        Dim hrs As Single
        For i As Integer = 1 To 7 Step 6
            NJDTLD(JD + i - t, TP.nTimeZone, 0, DD, dm, dy, hrs)
            ' Int(i / 6) maps i = 1 to slot 0 (Sunday) and i = 7 to slot 1 (Saturday). Each slot
            ' holds "month day".
            wYd(CInt(Int(i / 6))) = LmonthNameHeb(dm) & " " & Trim(Str(dy))
        Next
        Dim w As String
        Dim s0() As String = Split(wYd(0), " ", , CompareMethod.Binary)
        Dim s1() As String = Split(wYd(1), " ", , CompareMethod.Binary)

        ' The split relies on the month name being a single word. In the same month the result is
        ' "Saturday-day - Sunday-day month"; across months, both days keep their month names.
        If s0(0) = s1(0) Then 'Same month name
            w = s1(1) & " - " & s0(1) & " " & s0(0)
        Else
            w = s0(1) & " " & s0(0) & " - " & s1(1) & " " & s1(0)
        End If
        LdateWeekly = w
    End Function

    ''' <summary>
    ''' Returns the text unchanged.
    ''' </summary>
    ''' <param name="Str"></param>
    ''' <returns></returns>
    Function GG(Str As String) As String

        ' Returns its input unchanged.
        Return Str

    End Function
    ''' <summary>
    ''' Replace the ^ character with a double quote (gershayim).
    ''' </summary>
    ''' <param name="Str"></param>
    ''' <returns></returns>
    Function GM(Str As String) As String

        ' Lets a double-quote character be written as ^ inside string literals.
        Dim x As String = Replace(Str, "^", """")

        Return x


    End Function

    ''' <summary>
    '''   Get Day number from Julian Time
    ''' </summary>
    ''' <param name="JD"></param>
    ''' <param name="TimeZone"></param>
    ''' <returns></returns>
    Public Function JdToDay(JD As Double, TimeZone As Single) As Short

        ' Int(JD - 0.5 + TimeZone / 24) is the local day number, and subtracting 4 before Mod 7
        ' aligns 0 with Saturday, which is then reported as 7. Example: JD 2451545.0 at zone 0
        ' gives (2451544 - 4) Mod 7 = 0 → 7, Saturday 1 January 2000.
        Dim r As Short = CShort((Int(JD - 0.5 + TimeZone / 24) - 4) Mod 7)

        If r = 0 Then JdToDay = 7 Else JdToDay = r


    End Function

    ''' <summary>
    ''' Returns False only when the region, after trimming, is exactly "Israel".
    ''' </summary>
    Public Function IsChool(TP As PlaceProperties) As Boolean
        If Trim(TP.sRegion) = "Israel" Then

            IsChool = False
        Else
            IsChool = True
        End If

    End Function
End Module
