''' <summary>
''' A month-view calendar control that builds a 7×6 grid of ucOneDay cells, lays them out under
''' seven weekday header labels and keeps them in step with one selected civil date held in
''' MyCivilDate. Setting conCivilDate is the central path. It pushes the hours into the time picker
''' and every cell. When the day itself changed, it reruns Refresh_Monthly_Sch to redate every cell,
''' then resyncs the Hebrew and civil year and month combo boxes and moves the selection frame. Cell
''' clicks, arrow keys, combos and the now button only raise CivilDate_Changed with a proposed date;
''' the timer tick both assigns conCivilDate and raises the event. Layout and grid work do nothing
''' until the host sets AfterLoad, and the calendar type is read from and written to the shared
''' pSettings rather than held here.
''' </summary>
Public Class ucMonthlyCal_A

    Private ucTimePicker1 As New ucTimePickerNew

    ''' <summary>
    ''' Indexed (column, row): the first index 0..6 is the weekday column and the second 0..5 is the
    ''' week row. New fills all 42 slots, and every loop in the class assumes these bounds.
    ''' </summary>
    Public DaysArr(6, 5) As ucOneDay
    Public Point As Point
    ''' <summary>
    ''' When True, SetFrame moves keyboard focus to txtBrowseKeys, so the arrow keys browse days
    ''' after each selection change.
    ''' </summary>
    Public IsFocused As Boolean = True
    ''' <summary>
    ''' Upper bound of the year combos. New adds entries from 5751 up to here, and
    ''' conInterfaceLanguage rewrites the same range by index I - 5751, so both loops must use the
    ''' same bounds.
    ''' </summary>
    Const MaxHebYear = CShort(5850)
    ''' <summary>
    ''' Guard for layout and grid refresh. Until the host sets it, Refresh_Monthly_Sch,
    ''' uc_SizeChanged and SetMonthNameFontAndVisible return without touching controls.
    ''' </summary>
    Public AfterLoad As Boolean = False


    ''' <summary>
    ''' The selected date. Hours is a fractional hour of the day, for example 13.5 for half past
    ''' one, and it is replaced as a whole on every conCivilDate set.
    ''' </summary>
    Private MyCivilDate As CSS.Civil_Date
    ''' <summary>
    ''' Hebrew form of the selected date, recomputed only when conCivilDate changes the day. The
    ''' Hebrew combo handlers edit it in place before converting it back.
    ''' </summary>
    Private myHebDate As CSS.Hebrew_Date
    Private MySelDayColRow As Point
    Private myBackColor As Color
    Private myShabat_Chag_BackColor As Color
    Private myShabat_Chag_ForeColor As Color
    Private myFont As New Font("Arial", 12)
    ''' <summary>
    ''' Values 0 and 3 stop tmrCalendar; any other value runs it. Value 1 makes each tick step the
    ''' stored time forward instead of reading the clock.
    ''' </summary>
    Private myState As Byte = 2
    Private myEnable As Boolean = True
    ''' <summary>
    ''' Only the exact text "LeftToRight" gives left-to-right columns. Any other value, including
    ''' this default, mirrors the columns and reverses the Left and Right arrow keys.
    ''' </summary>
    Private myRightToLeft As String = "RightToLeft"
    Private myChool As Boolean = False
    Private myPlace As CSS.PlaceProperties = Nothing
    Private myHebAndCivil As Boolean
    ''' <summary>
    ''' Value 1 selects the Hebrew-numeral year items and HebMonthName. Values 0 and 2 select plain
    ''' year numbers and HebMonthNameEng.
    ''' </summary>
    Private InterfaceLanguage As Byte = 1
    Const Browse_Cmb = "Browse_Cmb"
    Const Browse_Key = "Browse_Key"
    ''' <summary>
    ''' Browse_Cmb is set when any year or month combo gets focus and makes arrow keys in
    ''' txtBrowseKeys do nothing. A day-cell click sets it back to Browse_Key.
    ''' </summary>
    Private BrowseState As String = Browse_Key
    ''' <summary>
    ''' Scales the weekday header font: 2.5% of the control width, capped at 3.5% of its height. For
    ''' example, width 400 and height 300 give 10 against a cap of 10.5, so the size is 10 bold. A
    ''' result above 20 is replaced by a regular 18.
    ''' </summary>
    Private Sub SetMonthNameFontAndVisible()

        If AfterLoad Then
            ' A zero or negative font size makes the Font constructor throw, so degenerate sizes
            ' leave the headers untouched.
            If Me.Width = 0 Then Exit Sub
            If Me.Height <= 0 Then Exit Sub
            Dim myFontsize As Single
            Dim myFontname As String
            myFontsize = CSng(Me.Width * 2.5 / 100)
            myFontname = myFont.Name.ToString
            If (myFontname = "") Then myFontname = "Arial"
            Dim VarRatio As Single = 0.035
            If myFontsize > Me.Height * VarRatio Then myFontsize = Me.Height * VarRatio

            Dim MyFont1 As New Font(myFontname, myFontsize, FontStyle.Bold)
            If MyFont1.Size > 20 Then
                MyFont1 = New Font(myFont.Name, 18)
            End If

            For C = 0 To 6
                DirectCast(Me.pnlDays.Controls("lbl" & (C + 1).ToString), Label).Font = MyFont1
            Next C
        End If
    End Sub

    ''' <summary>
    ''' Finds the first and last day of the shown month in whichever calendar is active, then dates
    ''' all 42 cells starting from the week that contains the first day. Cells from neighbouring
    ''' months are flagged out-of-month.
    ''' </summary>
    Public Sub Refresh_Monthly_Sch()

        If Not AfterLoad Then Exit Sub


        Dim AdaysCountCivil As Short
        Dim AdaysCountHeb As Short
        Dim FirstDayOfCalendar_Heb As CSS.Hebrew_Date
        Dim FirstDayOfCalendar_Civil As CSS.Civil_Date
        Dim LastDayOfCalendar_Civil As CSS.Civil_Date
        Dim LastDayOfCalendar_Heb As CSS.Hebrew_Date
        Dim adayNumber, C, R As Short
        Dim j2000 As Single
        Dim i As Short
        Dim iAdar2, iAdar1, iMarHeshvan, iKislev As Boolean
        Dim tmpDate As CSS.Hebrew_Date


        Dim myH, myL As String

        j2000 = 0
        Dim lowMonth As String = ""
        Dim lowMonth1 As String = ""
        Dim HighMonth As String = ""
        Dim Highmonth1 As String = ""
        ' This writes back into the stored selection, so an exact-midnight time becomes 0.0001
        ' hours before any conversion.
        If MyCivilDate.Hours = 0 Then MyCivilDate.Hours = 0.0001

        ' Conversions in this method pass j2000 (always 0) as the last argument, whereas
        ' conCivilDate and the combo handlers pass myPlace.nTimeZone in that position.
        Dim MyHebDateFromCivil As CSS.Hebrew_Date = CivilDateToHebrew_Date(MyCivilDate, j2000)

        ' Any value other than "Civil" takes the Hebrew branch, which bounds the month by the
        ' Hebrew month that contains the selected day.
        Select Case pSettings.sel_Calendar_Type
            Case "Civil"   'Civil


                FirstDayOfCalendar_Civil = CivilDate(MyCivilDate.Year, MyCivilDate.Month, 1, MyCivilDate.Hours)
                FirstDayOfCalendar_Heb = CivilDateToHebrew_Date(FirstDayOfCalendar_Civil, j2000)
                AdaysCountCivil = MonthDays(MyCivilDate.Year, MyCivilDate.Month)
                LastDayOfCalendar_Civil = CivilDate(MyCivilDate.Year, MyCivilDate.Month, AdaysCountCivil, MyCivilDate.Hours)
                LastDayOfCalendar_Heb = CivilDateToHebrew_Date(LastDayOfCalendar_Civil, j2000)
            Case Else  'Hebrew
                FirstDayOfCalendar_Heb = HebrewDate(MyHebDateFromCivil.Year, MyHebDateFromCivil.Month, 1, MyHebDateFromCivil.Hours)
                FirstDayOfCalendar_Civil = HebDateToCivilDate(FirstDayOfCalendar_Heb, j2000)
                AdaysCountHeb = HebMonthDaysCount(MyHebDateFromCivil.Year, MyHebDateFromCivil.Month)
                LastDayOfCalendar_Heb = HebrewDate(MyHebDateFromCivil.Year, MyHebDateFromCivil.Month, AdaysCountHeb, MyHebDateFromCivil.Hours)
                LastDayOfCalendar_Civil = HebDateToCivilDate(LastDayOfCalendar_Heb, j2000)

        End Select

        ' Zero-based column of the month's first day. If it falls in column 3, then adayNumber is
        ' 3, cell (0,0) gets the first day minus 3 and cell (3,0) gets the first day itself.
        adayNumber = JdToDay(CivilDateToJD(FirstDayOfCalendar_Civil, j2000), j2000) - 1

        For C = 0 To 5
            For R = 0 To 6
                Dim d As ucOneDay = Me.DaysArr(R, C)

                ' The offset grows by 1 per column and 7 per row, so the grid is 42 consecutive
                ' days counted from column 0 of the first week.
                d.conCivilDate = AddDaysToCivilDate(FirstDayOfCalendar_Civil, R + (C * 7) - adayNumber)

                Dim day2 As CSS.Civil_Date = d.conCivilDate
                Dim h2 As CSS.Hebrew_Date

                ' Only "Civil" and "Hebrew" are matched here. With any other type value,
                ' conOutOfMonth keeps whatever the cell held before.
                Select Case pSettings.sel_Calendar_Type
                    Case "Civil"
                        d.conOutOfMonth = Not (d.conCivilDate.Month = MyCivilDate.Month)

                    Case "Hebrew"
                        h2 = CivilDateToHebrew_Date(d.conCivilDate, j2000)
                        d.conOutOfMonth = Not (h2.Month = MyHebDateFromCivil.Month)
                End Select

                d.Refresh()
            Next
        Next

        Dim TmpFstDay As CSS.Hebrew_Date = FirstDayOfCalendar_Heb
        Dim TmpLstDay As CSS.Hebrew_Date = LastDayOfCalendar_Heb
        Dim myTmpMonth1 As String
        myTmpMonth1 = HebMonthName(TmpFstDay.Year, TmpFstDay.Month).Replace("מנחם ", "")
        myL = Gim(TmpFstDay.Year, True).Replace("ה׳", "")
        Dim myTmpMonth2 As String
        myTmpMonth2 = HebMonthName(TmpLstDay.Year, TmpLstDay.Month).Replace("מנחם ", "")
        myH = Gim(TmpLstDay.Year, True).Replace("ה׳", "")
        Dim strTmpLstDay As String
        ' When the first and last days fall in different Hebrew years, myH becomes a dash plus the
        ' last three characters of the later year's text. Otherwise it is empty.
        If myH = myL Then myH = "" Else myH = "-" & Strings.Right(myH, 3)

        Dim mytmpMonth, myTmpYear As String
        lowMonth1 = LmonthNameEng(FirstDayOfCalendar_Civil.Month)
        myTmpYear = FirstDayOfCalendar_Civil.Year.ToString
        mytmpMonth = LmonthNameEng(LastDayOfCalendar_Civil.Month)
        strTmpLstDay = LastDayOfCalendar_Civil.Year.ToString
        If strTmpLstDay = myTmpYear Then strTmpLstDay = "" Else strTmpLstDay = " - " & strTmpLstDay.Replace(strTmpLstDay.Substring(0, 2), "")

        ' Run after the grid refresh so the headers are sized for the current control dimensions.
        SetMonthNameFontAndVisible()

    End Sub

    ''' <summary>
    ''' Changes only the time of day. The day is unchanged, so the grid is not redated; the new
    ''' hours are simply pushed into each of the 42 cells.
    ''' </summary>
    Public Sub SetTime(ByVal SelHours As Double)
        Dim i, j As Short
        MyCivilDate.Hours = SelHours
        For i = 0 To 6
            For j = 0 To 5
                Me.DaysArr(i, j).SetTime(SelHours)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Each header label is first given its translated name and then overwritten in the loop. With
    ''' ShortName, it shows a one-letter Hebrew numeral or a digit. Otherwise language 0 keeps the
    ''' first three characters of WeekDayNameLang and language 1 the full name. Language 2 keeps the
    ''' translated text set above.
    ''' </summary>
    Private Sub SetWeeklyDaysCaptions(ByVal ShortName As Boolean)

        Dim SpNewLine As String = ""
        Dim I As Short
        lbl1.Text = gTrans(ראשון, InterfaceLanguage)
        lbl2.Text = gTrans(שני, InterfaceLanguage)
        lbl3.Text = gTrans(שלישי, InterfaceLanguage)
        lbl4.Text = gTrans(רביעי, InterfaceLanguage)
        lbl5.Text = gTrans(חמישי, InterfaceLanguage)
        lbl6.Text = gTrans(שישי, InterfaceLanguage)
        lbl7.Text = gTrans(שבת, InterfaceLanguage)

        For I = 0 To 6

            Dim lbl As Label
            lbl = New Label
            lbl = DirectCast(pnlDays.Controls("lbl" & (I + 1).ToString), Label)
            Select Case ShortName
                Case True
                    If pSettings.sel_Calendar_Type = "Hebrew" Then
                        lbl.Text = Gim(CShort(I + 1), True).Chars(0)
                        lbl.Text = lbl.Text.Replace("ז", "ש")
                    Else
                        lbl.Text = (I + 1).ToString
                    End If
                Case Else
                    Select Case InterfaceLanguage
                        Case 0
                            lbl.Text = WeekDayNameLang(CShort(I + 1), 0).Substring(0, 3)
                        Case 1
                            lbl.Text = WeekDayNameLang(CShort(I + 1), 1)
                        Case Else
                    End Select
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Setting this relays out the columns at once. Before AfterLoad, uc_SizeChanged returns
    ''' without effect.
    ''' </summary>
    Public Property conRightToLeft As String
        Get
            Return myRightToLeft
        End Get

        Set(ByVal value As String)
            myRightToLeft = value
            uc_SizeChanged()
        End Set
    End Property
    Public Event CivilDate_Changed As CivilDate_ChangedEventHandler
    Public Event CalendarType_Changed As CalendarType_ChangedEventHandler

    ''' <summary>
    ''' Pushes the language to every cell, the tooltips, the year items, the Hebrew month names and
    ''' the long weekday captions. The font family is chosen from pSettings.InterfaceLanguage, not
    ''' from the new value.
    ''' </summary>
    Public WriteOnly Property conInterfaceLanguage As Byte
        Set(value As Byte)
            Dim AforKey As Boolean
            Dim I, J As Short
            InterfaceLanguage = value
            For I = 0 To 6
                For J = 0 To 5
                    Me.DaysArr(I, J).conInterfaceLanguage = InterfaceLanguage
                Next
            Next

            ToolTip1.SetToolTip(Me.btnNowRight, gTrans(זמן_נוכחי, InterfaceLanguage))
            ToolTip1.SetToolTip(Me.chkTimer, gTrans(הפעל_הפסק, InterfaceLanguage))

            Select Case pSettings.InterfaceLanguage
                Case 1
                    Call changeFontName("Arial", 1, Me)
                Case 2
                    Call changeFontName("Sakkal majalla", 1, Me)
                Case 0
                    Call changeFontName("Arial", 1.0, Me)
            End Select

            ' Items are replaced by index, not added, so this relies on New having already filled
            ' exactly 5751..MaxHebYear.
            For I = 5751 To MaxHebYear
                Select Case InterfaceLanguage
                    Case Is = 1
                        Me.cmbHyear.Items(I - 5751) = Gim(CShort(I - 5000), False)
                    Case Is = 0, 2
                        Me.cmbHyear.Items(I - 5751) = I.ToString
                End Select
            Next
            ' Rebuilding the month list clears the combo's selection, so the current month index
            ' must be reapplied afterwards. The SelectedIndexChanged handler ignores it because
            ' the combo is not focused.
            setHmonthNames(myHebDate.Year)
            cmbHmonth.SelectedIndex = myHebDate.Month - 1
            AforKey = False
            SetWeeklyDaysCaptions(AforKey)

        End Set
    End Property
    ''' <summary>
    ''' ObjType carries the type of the control that caused the change. It is Nothing when the
    ''' change comes from the time picker.
    ''' </summary>
    Public Delegate Sub CivilDate_ChangedEventHandler(ByVal selCivilDate As CSS.Civil_Date, ByVal ObjType As Type)

    Public Delegate Sub CalendarType_ChangedEventHandler(ByVal CalendarType As String)
    Public Event On_Off As On_OffEventHandler

    Public Delegate Sub On_OffEventHandler(ByVal ON_OFF As Boolean)
    ''' <summary>
    ''' Called by the time picker. It keeps the day, replaces only the hours and assigns through
    ''' conCivilDate, which skips the grid refresh because the day is equal.
    ''' </summary>
    Public Sub Time_Changed_Sub(ByVal selTimeSpan As TimeSpan)
        Dim NewCivilDate As CSS.Civil_Date = Me.conCivilDate
        NewCivilDate.Hours = selTimeSpan.TotalHours
        Me.conCivilDate = NewCivilDate
        RaiseEvent CivilDate_Changed(Me.conCivilDate, Nothing)

    End Sub

    ''' <summary>
    ''' The month count comes from HebMonthsCount for the given year, so the list must be rebuilt
    ''' whenever the Hebrew year changes. A month index is meaningful only against the list built
    ''' for that year.
    ''' </summary>
    Public Sub setHmonthNames(ByVal Hyear As Short)
        'עדכון שמות חודשים עבריים
        Dim iHmonth As Short
        cmbHmonth.Items.Clear()
        For iHmonth = 1 To HebMonthsCount(Hyear)
            Select Case InterfaceLanguage
                Case Is = 1
                    cmbHmonth.Items.Add(HebMonthName(Hyear, iHmonth))
                Case Is = 0, 2
                    cmbHmonth.Items.Add(HebMonthNameEng(Hyear, iHmonth))
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Wired to every day cell's click in New. It returns arrow-key browsing to txtBrowseKeys and
    ''' forwards the clicked date unchanged.
    ''' </summary>
    Public Sub CivilDate_Changed_Sub(ByVal selCivildate As CSS.Civil_Date, ByVal ObjType As Type)
        BrowseState = Browse_Key
        RaiseEvent CivilDate_Changed(selCivildate, ObjType)
    End Sub

    ''' <summary>
    ''' Scans the grid for the cell whose day, month and year match MyCivilDate. If there is no
    ''' match, both loops run out and it returns (7, 6), which matches no cell, so SetFrame then
    ''' clears every selection.
    ''' </summary>
    Private Function GetPoint(ByVal selCivildate As CSS.Civil_Date) As Point
        Dim I, J As Short
        For I = 0 To 6
            For J = 0 To 5
                With Me.DaysArr(I, J)
                    If MyCivilDate.Day = .conCivilDate.Day And MyCivilDate.Month = .conCivilDate.Month And MyCivilDate.Year = .conCivilDate.Year Then
                        Return New Point(I, J)
                    End If
                End With
            Next
        Next
        Return New Point(I, J)
    End Function

    ''' <summary>
    ''' Exactly one cell, the one at SelPoint, ends up selected, and all others are cleared. A point
    ''' outside 0..6 by 0..5 leaves none selected.
    ''' </summary>
    Public Sub SetFrame(ByVal SelPoint As Point)
        If IsFocused AndAlso BrowseState = Browse_Key Then
            txtBrowseKeys.Focus()
        End If
        Dim I, J As Short
        For I = 0 To 6
            For J = 0 To 5
                Me.DaysArr(I, J).conIsSelected = SelPoint.X = I And SelPoint.Y = J
            Next
        Next
    End Sub

    ''' <summary>
    ''' The shared setting is written first because Refresh_Monthly_Sch reads
    ''' pSettings.sel_Calendar_Type to choose the month bounds. Only after that are the combos
    ''' swapped and the cells told the new type.
    ''' </summary>
    Public Property conCalendarType As String
        Get
            Return pSettings.sel_Calendar_Type
        End Get
        Set(ByVal value As String)
            pSettings.sel_Calendar_Type = value
            Refresh_Monthly_Sch()
            cmbHmonth.Visible = value <> "Civil"
            cmbHyear.Visible = value <> "Civil"
            cmbLmonth.Visible = value = "Civil"
            cmbLyear.Visible = value = "Civil"

            For I = 0 To 6
                For J = 0 To 5
                    Me.DaysArr(I, J).conCalendarType = pSettings.sel_Calendar_Type
                Next
            Next
            SetFrame(GetPoint(MyCivilDate))

        End Set
    End Property


    Public Property conShabat_Chag_BackColor() As Color
        Get
            Return myShabat_Chag_BackColor
        End Get
        Set(ByVal value As Color)
            myShabat_Chag_BackColor = value
            For I = 0 To 6
                For J = 0 To 5
                    Me.DaysArr(I, J).conShabat_Chag_BackColor = value
                Next
            Next
        End Set
    End Property

    Public Property conShabat_Chag_ForeColor() As Color
        Get
            Return myShabat_Chag_ForeColor
        End Get
        Set(ByVal value As Color)
            myShabat_Chag_ForeColor = value
            For I = 0 To 6
                For J = 0 To 5
                    Me.DaysArr(I, J).conShabat_Chag_ForeColor = value
                Next
            Next
        End Set
    End Property


    Public WriteOnly Property conAllBackColor() As Color

        Set(ByVal value As Color)
        End Set
    End Property


    Public Property conBackColor As Color
        Get
            Return myBackColor
        End Get
        Set(ByVal value As Color)
            myBackColor = value
            For I = 0 To 6
                For J = 0 To 5
                    Me.DaysArr(I, J).BackColor = Color.White
                Next
            Next
            For R = 0 To 6
                DirectCast(Me.pnlDays.Controls("lbl" & (R + 1).ToString), Label).BackColor = Color.LightGray
            Next R
        End Set
    End Property

    ''' <summary>
    ''' The stored font is pushed to the cells, and its Name is reused by SetMonthNameFontAndVisible
    ''' for the header labels.
    ''' </summary>
    Public Property conFont() As Font
        Get
            Return myFont
        End Get

        Set(ByVal value As Font)
            myFont = value

            For I = 0 To 6
                For J = 0 To 5
                    Me.DaysArr(I, J).conFont = myFont
                Next
            Next
        End Set
    End Property

    ''' <summary>
    ''' The combos and cells follow the new colour, but the header labels are always set to black.
    ''' </summary>
    Public Property conForeColor() As Color
        Get
            Return Me.ForeColor
        End Get
        Set(ByVal value As Color)
            Me.ForeColor = value
            Me.cmbHmonth.ForeColor = value

            Me.cmbHyear.ForeColor = value
            Me.cmbLmonth.ForeColor = value

            Me.cmbLyear.ForeColor = value

            For I = 0 To 6
                For J = 0 To 5
                    Me.DaysArr(I, J).conForeColor = value
                Next
            Next
            For R = 0 To 6
                DirectCast(Me.pnlDays.Controls("lbl" & (R + 1).ToString), Label).ForeColor = Color.Black
            Next R

        End Set
    End Property

    Public Property conEnable As Boolean
        Get
            Return myEnable
        End Get
        Set(value As Boolean)
            myEnable = value
            For I = 0 To 6
                For J = 0 To 5
                    Me.DaysArr(I, J).Enabled = value
                Next
            Next
            Me.pnlMonth.Enabled = value
            Me.ucTimePicker1.Enabled = value
            Me.txtBrowseKeys.Enabled = value
        End Set
    End Property
    ''' <summary>
    ''' Only the timer and the chkTimer colour and text follow the state; chkTimer.Checked itself is
    ''' not changed here.
    ''' </summary>
    Public Property conState As Byte
        Get
            conState = myState
        End Get
        Set(value As Byte)
            myState = value
            Select Case myState
                Case Is = 0, 3
                    tmrCalendar.Enabled = False
                Case Else
                    tmrCalendar.Enabled = True
            End Select
            SetColorsChkTimers(Me.tmrCalendar.Enabled)
        End Set
    End Property


    ''' <summary>
    ''' After the place reaches every cell, the grid is refreshed so the cells redraw with it.
    ''' </summary>
    Public Property conPlace() As CSS.PlaceProperties
        Get
            Return myPlace
        End Get
        Set(ByVal value As CSS.PlaceProperties)
            myPlace = value
            For I = 0 To 6
                For J = 0 To 5
                    Me.DaysArr(I, J).conPlace = myPlace
                Next
            Next
            Refresh_Monthly_Sch()
        End Set
    End Property


    Public Property conSelDayRowCol As Point
        Get
            Return MySelDayColRow
        End Get
        Set(value As Point)
            MySelDayColRow = value
        End Set
    End Property
    ''' <summary>
    ''' The getter returns the stored structure, and the setter replaces it whole and drives every
    ''' dependent control.
    ''' </summary>
    Public Property conCivilDate As CSS.Civil_Date
        Get
            Return MyCivilDate
        End Get

        Set(ByVal value As CSS.Civil_Date)
            Dim Equal As Boolean = True

            ucTimePicker1.prTimeSpan = TimeSpan.FromHours(value.Hours)
            ' Caps the year at 2089, the last civil year New puts in cmbLyear (5850 - 3761), so
            ' its index stays within the list.
            If value.Year > 2089 Then value.Year = 2089
            ' Equal stays True only if day, month and year all match the previous selection. A
            ' time-only change therefore skips the refresh and combo resync below.
            Equal = Equal And MyCivilDate.Day = value.Day

            Equal = Equal And MyCivilDate.Month = value.Month
            Equal = Equal And MyCivilDate.Year = value.Year

            MyCivilDate = value
            For I = 0 To 6
                For J = 0 To 5
                    Me.DaysArr(I, J).SetHours(value.Hours)
                Next
            Next
            If Equal = False Then

                Refresh_Monthly_Sch()

                myHebDate = CivilDateToHebrew_Date(MyCivilDate, myPlace.nTimeZone)
                ' Item k of cmbHyear holds year 5751 + k, so year 5761 maps to index 10. Years
                ' before 5751 clamp to -1, meaning no selection.
                Me.cmbHyear.SelectedIndex = Math.Max(-1, CInt(myHebDate.Year - 1 - 5750))
                ' The month list must be rebuilt for the new year before cmbHmonth.SelectedIndex
                ' is set below, since the month count depends on the year.
                setHmonthNames(myHebDate.Year)
                ' Item k of cmbLyear holds civil year 1990 + k, so this works out to Year - 1990;
                ' for example, 2000 maps to index 10.
                cmbLyear.SelectedIndex = Math.Max(-1, CInt(MyCivilDate.Year + 3760 - 5750))

                cmbLmonth.SelectedIndex = CInt(MyCivilDate.Month - 1)
                cmbHmonth.SelectedIndex = CInt(myHebDate.Month - 1)
            End If
            ' Runs even when only the time changed, so the frame and focus are reasserted on every
            ' set.
            SetFrame(GetPoint(MyCivilDate))
        End Set


    End Property


    Private Sub ucMonthlyCal_DragDrop(sender As Object, e As DragEventArgs) Handles Me.DragDrop


    End Sub

    Private Sub UcMonth_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub UcMonth_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        If AfterLoad Then
            uc_SizeChanged()
        End If
    End Sub

    ''' <summary>
    ''' Lays out seven header labels of width pnlDays.Width / 7, mirrored unless conRightToLeft is
    ''' "LeftToRight", then sizes and places each cell under its column's label. Selection, header
    ''' font and long captions are reapplied at the end.
    ''' </summary>
    Public Sub uc_SizeChanged()

        If Not AfterLoad Then Exit Sub

        Me.pnlMonth.Height = Me.cmbHmonth.Height


        Dim dayW As Integer = CInt(Me.pnlDays.Width / 7)
        Dim maxrow As Short = 5
        If Me.DaysArr(0, 5).conOutOfMonth = False Then
            maxrow = 6
        Else
            maxrow = 6

        End If


        ' The header strip takes 10% of the control height. Rows share the rest of pnlMonthDays;
        ' for example, a height of 304 gives (304 - 4) / 6 = 50 per box.
        Me.pnlDays.Height = CInt(Me.Height * 0.1)
        Dim BoxHeigth As Integer = CInt((Me.pnlMonthDays.Height - 4) / maxrow)


        Dim TmpLbl As Label
        For C = 0 To 6
            TmpLbl = CType(Me.pnlDays.Controls("lbl" & (C + 1).ToString), Label)
            TmpLbl.Top = 0
            TmpLbl.Width = dayW
            TmpLbl.Height = Me.pnlDays.Height

            Dim myLeft As Integer = 0
            Select Case myRightToLeft
                Case Is = "LeftToRight"
                    ' Adjacent columns overlap by one pixel so their borders coincide. With dayW
                    ' 50, column 2 lands at 98 left-to-right and at 196 when mirrored.
                    myLeft = (dayW - 1) * C + 1
                Case Else
                    myLeft = (dayW - 1) * (6 - C) + 1
            End Select
            TmpLbl.Left = myLeft - 1
            TmpLbl.BringToFront()
        Next C

        For I = 0 To 6
            Dim TmpLbl1 As Label = CType(Me.pnlDays.Controls("lbl" & (I + 1).ToString), Label)
            For J = 0 To 5
                Me.DaysArr(I, J).Size = New Size(dayW, BoxHeigth)
                ' Each cell takes its column label's Left, so the mirroring above carries over to
                ' the grid. Rows step by BoxHeigth - 1 so horizontal borders overlap too.
                Me.DaysArr(I, J).Location = New Point(TmpLbl1.Left, (J * (BoxHeigth - 1)) - 1)
                Me.DaysArr(I, J).BorderStyle = BorderStyle.FixedSingle

                Me.DaysArr(I, J).BringToFront()

            Next
        Next

        SetFrame(GetPoint(MyCivilDate))
        SetMonthNameFontAndVisible()

        Dim AfromCalType As Boolean = False
        SetWeeklyDaysCaptions(AfromCalType)
    End Sub


    ''' <summary>
    ''' Creates the 42 cells, records each one's column and row and routes its click to
    ''' CivilDate_Changed_Sub. It fills both year combos over the same 5751..MaxHebYear range, so
    ''' index k means Hebrew year 5751 + k in one and civil year 1990 + k in the other, and it docks
    ''' the time picker.
    ''' </summary>
    Public Sub New()

        ' זומנה על ידי המעצב. נדרש עבור גורם המעצב
        InitializeComponent()

        Dim NoDate As New Point(999, 999)
        MyCivilDate = CivilDate(2020, 1, 1, 12)
        For iday = 0 To 6
            For ihour = 0 To 5

                DaysArr(iday, ihour) = New ucOneDay(2345604793847321)
                With DaysArr(iday, ihour)
                    .conColRow = New Point(iday, ihour)
                    .conMonthlyRowCol = NoDate
                    .conIsMaxLetterSize = True
                    .conPeriod = Period_Month

                    .ShowPrivateEvents = False
                    AddHandler .ucOneDay_Click, AddressOf CivilDate_Changed_Sub
                    Me.pnlMonthDays.Controls.Add(DaysArr(iday, ihour))

                End With
            Next
        Next
        Dim i As Short
        For i = 5751 To MaxHebYear
            cmbHyear.Items.Add(Gim(CShort(i - 5000), False))
            cmbLyear.Items.Add((i - 3761).ToString)
        Next i

        ' Civil month items are the three-letter forms, so index 0..11 maps to month 1..12 in
        ' cmbLmonth_SelectedIndexChanged.
        For i = 1 To 12
            cmbLmonth.Items.Add(LmonthNameEng(i).Substring(0, 3))
        Next
        With ucTimePicker1
            .Dock = DockStyle.Left
            pnlClock.AutoSize = True

            AddHandler .TimeChanged, AddressOf Time_Changed_Sub
            pnlClock.Controls.Add(ucTimePicker1)
        End With

    End Sub
    Private Sub lbl1_Click(sender As Object, e As EventArgs) Handles Me.Click, lbl1.Click, lbl2.Click, lbl3.Click, lbl4.Click, lbl5.Click, lbl6.Click, lbl7.Click
    End Sub


    Private Sub lbl1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lbl1.MouseDoubleClick, lbl7.MouseDoubleClick


    End Sub


    Private Sub lblCivilMonth_MouseDoubleClick(sender As Object, e As MouseEventArgs)

    End Sub

    ''' <summary>
    ''' Left and Right move one day and Up and Down move one week. Left and Right are sign-flipped
    ''' when the layout is not "LeftToRight", so Right always moves toward the next column on
    ''' screen. Other keys still raise the event, with the current date.
    ''' </summary>
    Private Sub txtBrowseKeys_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBrowseKeys.KeyDown
        txtBrowseKeys.Text = e.KeyCode.ToString
        Dim RightTimeDirectionByLanguage As Short
        If BrowseState = Browse_Cmb Then Exit Sub
        If conRightToLeft = "LeftToRight" Then
            RightTimeDirectionByLanguage = 1
        Else
            RightTimeDirectionByLanguage = -1

        End If


        Dim SelDay As CSS.Civil_Date = conCivilDate

        With e
            Select Case .KeyCode
                Case Keys.Left
                    SelDay = AddDaysToCivilDate(MyCivilDate, -1 * RightTimeDirectionByLanguage)
                Case Keys.Right
                    SelDay = AddDaysToCivilDate(MyCivilDate, 1 * RightTimeDirectionByLanguage)
                Case Keys.Up
                    SelDay = AddDaysToCivilDate(MyCivilDate, -7)
                Case Keys.Down
                    SelDay = AddDaysToCivilDate(MyCivilDate, 7)
            End Select
        End With
        RaiseEvent CivilDate_Changed(SelDay, sender.GetType)
    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtBrowseKeys.KeyPress

    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles txtBrowseKeys.TextChanged

    End Sub

    Public Property conHebAndCivil As Boolean
        Get
            Return myHebAndCivil
        End Get
        Set(value As Boolean)
            myHebAndCivil = value
            For I = 0 To 6
                For J = 0 To 5
                    Me.DaysArr(I, J).conHebAndCivil = myHebAndCivil
                Next
            Next
        End Set
    End Property
    ''' <summary>
    ''' Reacts only when the user has focus on the combo, so index changes made by conCivilDate do
    ''' not feed back. KeepSameHebMonth maps the month number between years whose month counts
    ''' differ before the date is converted and proposed.
    ''' </summary>
    Private Sub cmbHyear_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHyear.SelectedIndexChanged
        If sender.Focused Then
            Dim OldHyear As Short = myHebDate.Year
            With myHebDate
                .Year = CShort(cmbHyear.SelectedIndex + 5751)
                .Month = KeepSameHebMonth(OldHyear, .Year, .Month)
            End With
            Dim NewSelectedCivilDate As CSS.Civil_Date
            NewSelectedCivilDate = HebDateToCivilDate(myHebDate, myPlace.nTimeZone)
            RaiseEvent CivilDate_Changed(NewSelectedCivilDate, sender.GetType)
        End If
    End Sub

    ''' <summary>
    ''' The index maps to civil year index + 1990, keeping the stored month and day.
    ''' </summary>
    Private Sub cmbLyear_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLyear.SelectedIndexChanged
        If sender.Focused Then

            Dim SelCivilDate As CSS.Civil_Date = MyCivilDate
            SelCivilDate.Year = CShort(cmbLyear.SelectedIndex - 3760 + 5750)
            RaiseEvent CivilDate_Changed(SelCivilDate, sender.GetType)

        End If
    End Sub

    ''' <summary>
    ''' The day is clamped to the new month's length, for example day 31 becomes 30 when a 30-day
    ''' month is picked.
    ''' </summary>
    Private Sub cmbLmonth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLmonth.SelectedIndexChanged
        If sender.Focused Then

            Dim SelCivilDate As CSS.Civil_Date = MyCivilDate
            SelCivilDate.Month = CShort(cmbLmonth.SelectedIndex + 1)
            SelCivilDate.Day = Math.Min(SelCivilDate.Day, MonthDays(SelCivilDate.Year, SelCivilDate.Month))

            RaiseEvent CivilDate_Changed(SelCivilDate, sender.GetType)

        End If
    End Sub
    Private Sub cmb_GotFocus(sender As Object, e As EventArgs) Handles cmbHmonth.GotFocus, cmbHyear.GotFocus, cmbLmonth.GotFocus, cmbLyear.GotFocus
        BrowseState = Browse_Cmb
    End Sub
    Private Sub cmb_KeyDown(sender As ComboBox, e As KeyEventArgs) Handles cmbHmonth.KeyDown, cmbHyear.KeyDown, cmbLmonth.KeyDown, cmbLyear.KeyDown
        cmb_SetIndexByTextOnEnter(sender, e)
    End Sub
    ''' <summary>
    ''' On Enter, the typed text is matched case-insensitively against the items, and the first
    ''' match becomes the selection. Because the combo is focused, that selection fires its date
    ''' handler. If nothing matches, the index is left as it was.
    ''' </summary>
    Private Sub cmb_SetIndexByTextOnEnter(ByRef Cmb As ComboBox, e As KeyEventArgs)

        With Cmb
            If e.KeyCode = Keys.Enter Then
                For I = 0 To .Items.Count() - 1
                    If (.Text.ToLower() = .Items(I).ToLower()) Then
                        Cmb.SelectedIndex = I
                        Exit For
                    End If
                Next
            End If

        End With

    End Sub

    Private Sub cmbHmonth_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbHmonth.KeyPress

    End Sub

    ''' <summary>
    ''' The month index is applied to the year already held in myHebDate, so it assumes the month
    ''' list was built for that year.
    ''' </summary>
    Private Sub cmbHmonth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHmonth.SelectedIndexChanged

        If sender.Focused Then


            myHebDate.Month = CShort(cmbHmonth.SelectedIndex + 1)
            Dim SelCivilDate As CSS.Civil_Date
            SelCivilDate = HebDateToCivilDate(myHebDate, myPlace.nTimeZone)

            RaiseEvent CivilDate_Changed(SelCivilDate, sender.GetType)

        End If


    End Sub
    ''' <summary>
    ''' Proposes the local clock's current date and time of day; the control's own date is not
    ''' assigned here.
    ''' </summary>
    Private Sub btnNow_Click(sender As Object, e As EventArgs) Handles btnNowRight.Click
        Dim SelDate As CSS.Civil_Date
        Dim dt As Date = Now
        SelDate = CivilDate(dt.Year, dt.Month, dt.Day, dt.TimeOfDay.TotalHours)
        RaiseEvent CivilDate_Changed(SelDate, sender.GetType)
    End Sub

    Private Sub pnlMonth_VisibleChanged(sender As Object, e As EventArgs) Handles pnlMonth.VisibleChanged

    End Sub

    ''' <summary>
    ''' In state 1, each tick adds 1/3600 hour to the stored time and rolls to hour 0 of the next
    ''' day once the sum would reach 23.99999999. Other states read the clock. Unlike the other
    ''' inputs, the tick assigns conCivilDate itself before raising the event.
    ''' </summary>
    Private Sub tmrCalendar_Tick(sender As Object, e As EventArgs) Handles tmrCalendar.Tick
        If pSettings.Is_Hide = True Then frmMain.conIsHide = pSettings.Is_Hide
        Dim SelDate As CSS.Civil_Date
        Select Case Me.conState
            Case Is = 1 'counter

                With MyCivilDate
                    If .Hours + (1 / 3600) < 23.99999999 Then
                        SelDate = CivilDate(.Year, .Month, .Day, .Hours + (1 / 3600))
                    Else
                        SelDate = ModCivilDate.AddDaysToCivilDate(MyCivilDate, 1)
                        SelDate.Hours = 0
                    End If

                End With
            Case Else
                Dim UnivTime As Date = Now
                ' At the top of each hour, the cached time-zone data is cleared so Now reflects
                ' any offset change.
                If Now.Minute = 0 And Now.Second = 0 Then
                    TimeZoneInfo.ClearCachedData()
                End If

                SelDate = CivilDate(UnivTime.Year, UnivTime.Month, UnivTime.Day, UnivTime.TimeOfDay.TotalHours)
        End Select


        conCivilDate = SelDate
        RaiseEvent CivilDate_Changed(conCivilDate, sender.GetType)
    End Sub

    Private Sub ntfINewVersion_BalloonTipClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles ntfINewVersion.BalloonTipClicked
        Close_And_Download()
    End Sub

    Private Sub ntfINewVersion_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ntfINewVersion.MouseDoubleClick
        Close_And_Download()
    End Sub

    ''' <summary>
    ''' Asks for confirmation in the interface language: index 1 for language 1 and index 0
    ''' otherwise. It then opens the download page that matches Prog_Kind, hides the tray icon and
    ''' ends the process. Errors are shown in a message box and the program keeps running.
    ''' </summary>
    Private Sub Close_And_Download()
        Dim A As String
        Dim dt As Date

        A = New String() {"Close the program and download an update", "סגור את התוכנה והורד עדכון מהאתר"}(If(InterfaceLanguage = 1, 1, 0))
        If MsgBox(A, MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            Try

                Select Case Prog_Kind
                    Case Is = "Alarm_Pub"
                        System.Diagnostics.Process.Start("http://www.vendor-one.example/Download.aspx")
                    Case Is = "Alarm_IL"
                        System.Diagnostics.Process.Start("http://www.vendor-two.example/Download.aspx")
                End Select
                ntfINewVersion.Visible = False
                End
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If
    End Sub


    Private Sub ucMonthlyCal_A_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
        If Not Me.Enabled Then
            ucTimePicker1.setFonts(Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The timer follows the checkbox directly. Unchecking also calls bsp.CloseClip, and On_Off is
    ''' raised only when the box is turned on.
    ''' </summary>
    Private Sub chkTimer_CheckedChanged(sender As Object, e As EventArgs) Handles chkTimer.CheckedChanged
        With chkTimer
            tmrCalendar.Enabled = .Checked
            If .Checked = False Then
                bsp.CloseClip()
            End If
            SetColorsChkTimers(tmrCalendar.Enabled)
            If .Checked Then
                RaiseEvent On_Off(.Checked)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Shows the running state as green "ON" or pink "OFF", with black text in both cases.
    ''' </summary>
    Private Sub SetColorsChkTimers(ByVal Enabled As Boolean)
        With chkTimer
            Select Case Enabled
                Case True
                    .BackColor = Color.LightGreen
                    .Text = "ON"
                Case Else
                    .BackColor = Color.LightPink
                    .Text = "OFF"
            End Select
            .ForeColor = Color.Black
        End With

    End Sub


End Class
