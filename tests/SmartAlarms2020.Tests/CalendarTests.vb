''' <summary>
''' The Hebrew and civil calendar, as the day cells, the events and the tables call it.
''' </summary>
Public Class CalendarTests

    Private Jerusalem As PlaceProperties = PlaceDataByNumber(0)

    Private Function HebrewOf(Year As Short, Month As Short, Day As Short) As Hebrew_Date
        Return CivilDateToHebrew_Date(CivilDate(Year, Month, Day, 12), Jerusalem.nTimeZone)
    End Function

    <Fact>
    Public Sub CivilAndHebrewDatesConvertBothWays()
        ' Rosh Hashana 5785, and Pesach 5784, when Nisan is month 8 of a leap year.
        Dim H As Hebrew_Date = HebrewOf(2024, 10, 3)
        Assert.Equal({5785S, 1S, 1S}, {H.Year, H.Month, H.Day})
        H = HebrewOf(2024, 4, 23)
        Assert.Equal({5784S, 8S, 15S}, {H.Year, H.Month, H.Day})

        Dim C As Civil_Date = HebDateToCivilDate(HebrewDate(5785, 1, 1, 12), Jerusalem.nTimeZone)
        Assert.Equal({2024S, 10S, 3S}, {C.Year, C.Month, C.Day})
        C = HebDateToCivilDate(HebrewDate(5784, 8, 15, 12), Jerusalem.nTimeZone)
        Assert.Equal({2024S, 4S, 23S}, {C.Year, C.Month, C.Day})
    End Sub

    <Fact>
    Public Sub ParashaOfAPlainAndOfALeapYear()
        ' 5785 is plain and its outside column is blank for Shemot, so outside reads as Israel.
        Assert.Equal("שמות", Parasha(HebrewOf(2025, 1, 18), False))
        Assert.Equal("שמות", Parasha(HebrewOf(2025, 1, 18), True))
        ' 5784 is leap; Matot and Masei are read together.
        Assert.Equal("מטות-מסעי", Parasha(HebrewOf(2024, 8, 3), False))
    End Sub

    <Fact>
    Public Sub ParashaDiffersInIsraelAndOutside()
        ' 23 April 2022 is the eighth day of Pesach, a holy day only outside Israel.
        Assert.Equal("אחרי מות", Parasha(HebrewOf(2022, 4, 23), False))
        Assert.Equal("אחרון של פסח", Parasha(HebrewOf(2022, 4, 23), True))
    End Sub

    <Fact>
    Public Sub HolidayTextOfYomKippurAndItsEve()
        ' Yom Kippur 5784 fell on Monday 25 September 2023.
        Assert.Equal(Ch_Chol_Chag_Shabat, Chag_Shabat_By_CivilDate(CivilDateToJD(CivilDate(2023, 9, 24, 12), Jerusalem.nTimeZone), Jerusalem))
        Assert.Equal(Ch_Chag_Shabat_Chol, Chag_Shabat_By_CivilDate(CivilDateToJD(CivilDate(2023, 9, 25, 12), Jerusalem.nTimeZone), Jerusalem))
    End Sub

    <Fact>
    Public Sub SecondDayOfPesachIsAHolyDayOnlyOutsideIsrael()
        ' 14 April 2025 is 16 Nisan 5785: the intermediate days in Jerusalem, a holy day in London.
        Dim London As PlaceProperties = PlaceDataByNumber(17)
        Assert.Equal(Ch_Chol_Chol, Chag_Shabat_By_CivilDate(CivilDateToJD(CivilDate(2025, 4, 14, 12), Jerusalem.nTimeZone), Jerusalem))
        Assert.Equal(Ch_Chag_Shabat_Chol, Chag_Shabat_By_CivilDate(CivilDateToJD(CivilDate(2025, 4, 14, 12), London.nTimeZone), London))
    End Sub

    ''' <summary>
    ''' As the day cell does it: the summer offset of the date, the sun at -0.833°, the local time shown.
    ''' </summary>
    Private Function SunsetShown(Year As Short, Month As Short, Day As Short) As TimeSpan
        Dim TP As PlaceProperties = PlaceDataByNumber(0)
        Dim JD As Double = CivilDateToJD(CivilDate(Year, Month, Day, 12), TP.nTimeZone)
        TP.nSummer = AutoSummerTime(JD, TP)
        Dim Sunset As Double = Set_Rise_JD(JD, TP, Star_Sun, -0.833, "Setting")
        Return TimeSpan.Parse(JdToTime(Sunset, TP.nTimeZone + TP.nSummer, "H:mm"))
    End Function

    <Fact>
    Public Sub SunsetInJerusalemInSummerAndInWinter()
        ' Published: 19:47 Israel summer time on 21 June 2024, 16:39 Israel standard time on 21 December 2024.
        Assert.InRange(Math.Abs((SunsetShown(2024, 6, 21) - New TimeSpan(19, 47, 0)).TotalMinutes), 0, 2)
        Assert.InRange(Math.Abs((SunsetShown(2024, 12, 21) - New TimeSpan(16, 39, 0)).TotalMinutes), 0, 2)
    End Sub

End Class
