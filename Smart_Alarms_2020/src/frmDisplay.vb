' Shows one day's scheduled events as a stack of ucOneRecord rows below a clock and date strip, or
' a holiday message in place of the rows. prCount builds the row controls and sizes them.
' SetNextEvent filters DvEventsDaily to the current weekday and fills the rows from a window
' placed around the next event. The resize and visibility handlers keep row heights, the clock
' font and the date font in proportion to the space available, and frmDisplay_visible tracks
' whether the form is shown. Records is created only when prCount is set, so prCount must be
' assigned before rows are filled or sized.
Imports Smart_Alarms_2020.modEvents

Public Class frmDisplay
    Dim myFont As Font
    ''' <summary>
    ''' Number of rows shown; it is 8 until prCount replaces it.
    ''' </summary>
    Dim myCount As Int16 = 8
    Dim Records() As ucOneRecord
    Dim myProgress As Short

    Dim myIsCurrent As Boolean
    Dim myDayOfWeek As Integer
    Dim myHolidayName As String

    Public Property prProgress As Short
        Get
            Return myProgress
        End Get
        Set(value As Short)
            myProgress = value
        End Set
    End Property

    Public Property prHolidayName As String
        Get
            Return myHolidayName
        End Get
        Set(value As String)
            myHolidayName = value
            ' There is no Case Else, so for any other interface language the label keeps its
            ' previous text.
            Select Case pSettings.InterfaceLanguage

                Case cLanguage.Hebrew
                    lblHoliday.Text = "אין אירועים היום" & vbCrLf & myHolidayName
                Case cLanguage.Arabic
                    lblHoliday.Text = "لا توجد أحداث لليوم" & vbCrLf & myHolidayName
                Case cLanguage.English
                    lblHoliday.Text = "There are no events today" & vbCrLf & myHolidayName
            End Select
        End Set
    End Property

    Dim myIsHoliday As Boolean

    'This overrides the createParams to set the double buffer property.
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' The composited style covers the form and every child control, so the many row
            ' controls repaint together instead of one by one.
            cp.ExStyle = cp.ExStyle Or &H2000000 ' WS_EX_COMPOSITED
            Return cp
        End Get
    End Property

    Dim myState As Byte

    Public Property prState As Byte
        Get
            Return myState
        End Get
        Set(value As Byte)
            myState = value
            pnlRecords.Focus()
        End Set
    End Property

    Public Property prIsHoliday As Boolean
        Get
            Return myIsHoliday
        End Get
        Set(value As Boolean)
            myIsHoliday = value
            ' The holiday label and the record panel are kept mutually exclusive.
            lblHoliday.Visible = myIsHoliday
            pnlRecords.Visible = Not myIsHoliday


        End Set
    End Property

    Public Property prDayOfWeek As Integer
        Get
            Return myDayOfWeek
        End Get
        Set(value As Integer)
            myDayOfWeek = value
        End Set
    End Property

    Public Sub SetNextEvent(ByVal NextEvent As Int16, ByVal CurrentTimeSpan As TimeSpan)
        'This sub will determine the next event according to time
        Dim NextIndex As Int16
        Dim CurIndex As Int16
        Dim curEvtIdx As Int16 = -1


        Dim StartIndex As Int16 = 0
        ' A hidden form is not updated; it is refreshed on a later call once it is visible.
        If Not Me.Visible Then Exit Sub

        NextIndex = -1
        CurIndex = -1

        Try

            ' On a holiday every row is cleared, and the daily filter is left unchanged.
            If myIsHoliday Then
                For I As Int16 = 0 To myCount - 1
                    Records(I).Clear()
                Next I
                Exit Sub
            End If

            Try
                ' Keeps only the events flagged for this weekday; for example, myDayOfWeek 3 gives
                ' the filter "w3 = 'True' ". If the filter throws, the previous filter stays in
                ' effect.
                DvEventsDaily.RowFilter = $"{"w" & myDayOfWeek.ToString} = 'True' "

            Catch ex As Exception

            End Try

            ' NextEvent indexes DvEvents, not the daily view, so its ID is looked up to find its
            ' position in DvEventsDaily; if no row matches, curEvtIdx stays -1.
            If NextEvent >= 0 Then
                For I As Int16 = 0 To DvEventsDaily.Count - 1
                    If DvEventsDaily.Item(I).Item("ID") = DvEvents.Item(NextEvent).Item("ID") Then
                        curEvtIdx = I
                        Exit For
                    End If
                Next I
            Else
                curEvtIdx = -1
            End If

            ' Picks the first row to show. With 12 events and 8 rows, a next event at 2 gives
            ' 2+8=10<12, so rows 2..9 are shown; at 6, 14 is not below 12, so the start becomes 4
            ' and rows 4..11 are shown. With no next event, the last 8 events are shown.
            If DvEventsDaily.Count <= myCount Then
                StartIndex = 0
            Else
                If curEvtIdx = -1 Then
                    curEvtIdx = DvEventsDaily.Count - 1
                End If

                If curEvtIdx + myCount < DvEventsDaily.Count Then
                    StartIndex = curEvtIdx
                Else
                    StartIndex = DvEventsDaily.Count - myCount
                End If
            End If

            ' Rows past the end of the daily view are skipped and keep whatever they showed
            ' before.
            For I As Int16 = 0 To myCount - 1
                With Records(I)
                    Dim Idx As Int16
                    Dim IsCancel As Boolean

                    Idx = StartIndex + I
                    If Idx <= DvEventsDaily.Count - 1 Then
                        IsCancel = CBool(DvEventsDaily.Item(Idx).Item("Cancel"))
                        ' A row is highlighted only when the form is in current mode, the row is
                        ' the next event, and that event is not cancelled.
                        If myIsCurrent And Idx = curEvtIdx And Not IsCancel Then
                            .prIsCurrent = True
                        Else
                            .prIsCurrent = False
                        End If
                        .prEventIndex = StartIndex
                        .prEventName = DvEventsDaily.Item(Idx).Item("EventText")
                        .prTimeStart = StringToTimeSpan(DvEventsDaily.Item(Idx).Item("Start").ToString)
                        .prTimeEnd = StringToTimeSpan(DvEventsDaily.Item(Idx).Item("End").ToString)
                        ' An event counts as passed once the current time is later than its end
                        ' time.
                        .prIsPassed = CurrentTimeSpan > .prTimeEnd
                        .SetTimeString()

                        .prIconFileName = MainPath + "Icons/" + DvEventsDaily.Item(Idx).Item("Icon_FN")
                    End If
                End With
            Next I


        Catch ex As Exception

        End Try


    End Sub

    Public Property prIsCurrent As Boolean
        Get
            Return myIsCurrent
        End Get
        Set(value As Boolean)
            myIsCurrent = value
        End Set
    End Property

    Public Property prCount As Int16
        Get
            Return myCount
        End Get
        Set(value As Int16)
            myCount = value

            ' A count of zero is replaced by 4 rows.
            If myCount = 0 Then myCount = 4

            ' Old rows are discarded and rebuilt. Each new top-docked row is brought to the front
            ' so that it docks after the earlier ones: Records(0) ends up at the top and the later
            ' rows stack beneath it.
            pnlRecords.Controls.Clear()
            ReDim Records(myCount - 1)
            For I As Int16 = 0 To myCount - 1
                Records(I) = New ucOneRecord
                Records(I).Dock = DockStyle.Top
                pnlRecords.Controls.Add(Records(I))
                Records(I).BringToFront()
            Next I

            set_Records_height(myCount)
        End Set
    End Property

    Private Sub pnlRecords_Paint(sender As Object, e As PaintEventArgs) Handles pnlRecords.Paint

    End Sub

    Dim my_On_Building As Boolean
    Public Property prOn_Building As Boolean
        Get
            Return my_On_Building
        End Get
        Set(value As Boolean)
            my_On_Building = value

            ' Before prCount has run there are no rows, so only the flag is stored.
            If Records Is Nothing Then Exit Property

            For I As Short = 0 To Records.Length - 1
                Records(I).prOn_Building = my_On_Building
            Next I
        End Set
    End Property

    Private Sub pnlRecords_Resize(sender As Object, e As EventArgs) Handles pnlRecords.Resize
        ' The building flag is raised on every row while heights change, then lowered.
        prOn_Building = True
        'resize the records
        set_Records_height(myCount)
        prOn_Building = False
    End Sub

    Private Sub set_Records_height(ByVal Count As Short)
        Dim TotalHeight As Int32
        ' Heights are set only when the form is visible and the panel is over 200 pixels tall;
        ' VisibleChanged calls this again. For example, 650 / 8 = 81.25 gives rows 81 pixels high.
        If Not Me.Visible Then Exit Sub
        If pnlRecords.Height <= 200 Then Exit Sub
        TotalHeight = pnlRecords.Height / myCount


        For I As Short = 0 To myCount - 1

            Records(I).Height = TotalHeight
        Next I
    End Sub

    Private Sub frmDisplay_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Shared flag telling other code whether this form is on screen; Closed resets it.
        frmDisplay_visible = Visible
        If frmDisplay_visible Then
            set_Records_height(myCount)
        End If
    End Sub

    Private Sub frmDisplay_Resize(sender As Object, e As EventArgs) Handles Me.Resize

    End Sub

    Private Sub frmDisplay_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        frmDisplay_visible = False
    End Sub

    Private Sub pctIcon_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub pctIcon_DoubleClick(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub pnlClock_Paint(sender As Object, e As PaintEventArgs) Handles pnlClock.Paint

    End Sub

    Private Sub lblDate_TextChanged(sender As Object, e As EventArgs) Handles lblDate.TextChanged
        ' The date font is recomputed whenever the date text changes.
        SetlblDate_font()
    End Sub

    Private Sub SetlblDate_font()
        Dim fSize As Single
        Dim gSize As SizeF


        ' Measures the date text, plus three padding characters, in the clock font and scales that
        ' font to the label width. A 40pt font measuring 600 pixels in a 300-pixel label gives
        ' 20pt; the result is never larger than the clock font.
        gSize = CreateGraphics.MeasureString(lblDate.Text & "###", lblClock.Font)
        fSize = lblClock.Font.Size * lblDate.Width / gSize.Width

        If fSize > lblClock.Font.Size Then
            fSize = lblClock.Font.Size
        End If

        ' Measurements under 10 pixels, for example while sizing, leave the font unchanged.
        If gSize.Height < 10 Or gSize.Width < 10 Then
            Exit Sub
        End If

        lblDate.Font = New Font(lblClock.Font.Name, fSize, FontStyle.Bold)

    End Sub

    Private Sub frmDisplay_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        If Me.Size.Height <= 200 Then Exit Sub
        ' The time strip gets 1.3 row heights out of myCount+2 shares; a height of 1000 with 8
        ' rows gives 1.3*1000/10 = 130.
        pnlTime_a_Date.Height = 1.3 * Me.Size.Height / (myCount + 2)

    End Sub

    Private Sub lblDate_Resize(sender As Object, e As EventArgs) Handles lblDate.Resize

    End Sub

    Private Sub pnlTime_a_Date_Resize(sender As Object, e As EventArgs) Handles pnlTime_a_Date.Resize
        If pnlTime_a_Date.Size.Height <= 50 Then Exit Sub


        ' The clock font is 48% of the strip height; a 130-pixel strip gives 62.4pt.
        lblClock.Font = New Font(lblClock.Font.Name, pnlTime_a_Date.Size.Height * 0.48F, FontStyle.Bold)

        ' The sample string "55:55:555" sets the clock panel width so the time text fits; the
        ' label height is 90% of the sample's height.
        pnlClock.Width = pnlTime_a_Date.CreateGraphics.MeasureString("55:55:555", font:=lblClock.Font).Width

        lblClock.Height = pnlTime_a_Date.CreateGraphics.MeasureString("55:55:555", font:=lblClock.Font).Height * 0.9
        lblClock.Width = pnlClock.Width
        ' Insets the clock 4% of the panel width from the left and centres it vertically.
        lblClock.Left = pnlClock.Width * 0.04

        lblClock.Top = (pnlClock.Height - lblClock.Height) / 2


        ' The date label takes whatever width remains after the clock and the separator.
        lblDate.Width = pnlTime_a_Date.Width - pnlClock.Width - pctSep.Width
        lblDate.TextAlign = ContentAlignment.MiddleCenter

        SetlblDate_font()
    End Sub

    Private Sub pnlTime_a_Date_Paint(sender As Object, e As PaintEventArgs) Handles pnlTime_a_Date.Paint

    End Sub


End Class
