' The holidays table, the holiday lookups and the bells left silent on a holiday.
Public Class HolidaysTests

    Private Shared Function Civil(d As Date) As CSS.Civil_Date
        Return New CSS.Civil_Date With {.Year = CShort(d.Year), .Month = CShort(d.Month), .Day = CShort(d.Day), .Hours = 10.5}
    End Function

    ' A new table holding the holidays given as (name, first day, days), filled as frmHolidays does.
    Friend Shared Sub SetHolidays(ParamArray holidays As (Name As String, Start As Date, Days As Integer)())
        dtHolidaysNew = CreateNewHolidaysNewTable("Holidays")
        For Each h In holidays
            Dim dr As DataRow = NewDataRowHolidaysNew(dtHolidaysNew)
            dr("Name") = h.Name
            dr("Day") = h.Start.Day
            dr("Month") = h.Start.Month
            dr("Year") = h.Start.Year
            dr("DaysDuration") = h.Days
            dr("Days") = cls_Check_Client_Status.TicksToDays(h.Start.Ticks)
            dr("StartStr") = FormatDateTime(h.Start, DateFormat.ShortDate)
            dr("EndStr") = FormatDateTime(h.Start.AddDays(h.Days - 1), DateFormat.ShortDate)
            dtHolidaysNew.Rows.Add(dr)
        Next
    End Sub

    <Fact>
    Public Sub SavedTableOpensAgainWithItsRows()
        MainPath = Path.Combine(Path.GetTempPath(), "holidays_" & Guid.NewGuid.ToString("N")) & "/"
        pSettings.HolidaysFilename = "Test Holidays.hol"
        SetHolidays(("Sukkot", New Date(2024, 10, 16), 10), ("Hanukka", New Date(2024, 12, 25), 8))
        Save_Holidays_File()

        dtHolidaysNew = Nothing
        OpenHolidaysNewTable(MainPath & "Holidays/Test Holidays.hol")
        Dim rows As DataRowCollection = dtHolidaysNew.Rows
        Assert.Equal(2, rows.Count)
        Assert.Equal({"Sukkot", "16", "10", "2024", "10"}, {rows(0)("Name"), rows(0)("Day"), rows(0)("Month"), rows(0)("Year"), rows(0)("DaysDuration")}.Select(Function(v) v.ToString))
        Assert.Equal("Hanukka", rows(1)("Name"))
        ' The holidays window finds a holiday in the view by its Days key.
        Assert.Equal(1, dvHolidaysNew.Find(cls_Check_Client_Status.TicksToDays(New Date(2024, 12, 25).Ticks)))
    End Sub

    <Fact>
    Public Sub IsHolidayFromFirstToLastDay()
        SetHolidays(("Sukkot", New Date(2024, 10, 16), 10))
        Assert.True(Is_Holiday_New(Civil(New Date(2024, 10, 16))))
        Assert.True(Is_Holiday_New(Civil(New Date(2024, 10, 25))))
        Assert.False(Is_Holiday_New(Civil(New Date(2024, 10, 26))))
    End Sub

    <Fact>
    Public Sub HolidayNameOnlyOnItsDays()
        SetHolidays(("Sukkot", New Date(2024, 10, 16), 10))
        Assert.Equal("Sukkot", Get_Holiday_Name(Civil(New Date(2024, 10, 20))))
        Assert.Equal("", Get_Holiday_Name(Civil(New Date(2024, 10, 26))))
    End Sub

    <Fact>
    Public Sub EventsOfAHolidayAreLeftOut()
        SetHolidays(("Sukkot", New Date(2024, 10, 16), 10))
        ' One event from 10:00 to 11:00 on every weekday, added as ucEvents.Sub_Add_Event does.
        dtEvents = modEvents.CreateNewTable("T")
        DvEvents = dtEvents.DefaultView
        Dim ev As DataRowView = DvEvents.AddNew
        SetDefaultEvent(ev, False, False)
        ev(Ev_Start) = "10:00"
        ev(Ev_End) = "11:00"
        ev.EndEdit()
        Dim place As CSS.PlaceProperties = ModAstroFunction.PlaceDataByNumber(17)
        Dim isHoliday As Boolean, nextEvent As Integer
        ' At 10:30 the event runs on an ordinary day and is left out on the holiday's last day.
        Assert.Equal(0, GetFirstEnableEvent_By_Start_a_End(Civil(New Date(2024, 10, 26)), place, isHoliday, nextEvent))
        Assert.False(isHoliday)
        Assert.Equal(-1, GetFirstEnableEvent_By_Start_a_End(Civil(New Date(2024, 10, 25)), place, isHoliday, nextEvent))
        Assert.True(isHoliday)
    End Sub
End Class
