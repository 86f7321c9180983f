''' <summary>
''' A user control that shows one calendar day as a civil day number, a Hebrew day, sun times and a
''' description, with the layout chosen by conPeriod and conIsMaxLetterSize. Setting conCivilDate
''' runs SetCaption, which converts the date with ModHebDate using the offsets in myPlace, fills the
''' cached strings (sHebDay, sDescription, sTitle, sTimes) and the bIsChagOrShabat flag, and
''' overwrites myPlace.nSummer from conClock. It then stores the holiday name for the tooltip and
''' the background colour. The Paint handler and conBitmap both pass the cached strings to PaintMe,
''' which lays out rectangles and draws each string through DrawTextOnRectangle, with the font
''' scaled to the rectangle's size. Because SetCaption reads myPlace, conClock, InterfaceLanguage
''' and conDayNameProperties, these should be set before conCivilDate. ConvertTextToDataTable is a
''' standalone parser for tab-separated text.
''' </summary>
Public Class ucOneDay
    ''' <summary>
    ''' Raised for every mouse button with the current date. ObjType is the runtime type of the
    ''' sender, which for the MouseClick handler below is this control.
    ''' </summary>
    Public Event ucOneDay_Click(ByVal selCivilDate As CSS.Civil_Date, ByVal ObjType As Type)
    Public Event uc_DoubleClick(ByVal selCivilDate As CSS.Civil_Date)

    ''' <summary>
    ''' Cached by SetCaption and read by PaintMe and conBitmap, so they change only when SetCaption
    ''' runs again.
    ''' </summary>
    Private sHebDay, sHebDate, sDescription As String
    ''' <summary>
    ''' When true, SetCaption appends a line break after a non-blank description.
    ''' </summary>
    Public ShowPrivateEvents As Boolean = True
    Private sTimes, sTitle As String
    Private bIsChagOrShabat As Boolean

    Private FontSize As Single = 14  'used as max..
    Private Rectangles() As RectangleF
    Private RectBrushs() As Brush
    Private RctTollTip() As String
    Private P As String = "٠١٢٣٤٥٦٧٨٩"

    Private clcShabatName As Collection
    Private CmbHmonth As Collection
    Private InterfaceLanguage As Byte
    Private MyColRow As Point
    Private Password_Is_True As Boolean = True
    Private Wd As Short

    Private NumWeeks As Short
    Private NoEvents As Boolean = True
    Private MyMonthlyColRow As Point
    Public dvDailyEvents As DataView

    Public SelIndex As Short

    Private HolidayName As String
    Private clrLine As Color = SystemColors.ControlDark
    Private mySelColor As Color
    Private Const lEnglish As Byte = 0
    Private Const lHebrew As Byte = 1
    Private Const lRussian As Byte = 2
    Private Const lFrench As Byte = 3
    Private Const lSpanish As Byte = 4
    Private Const lYiddish As Byte = 5
    Private Const lPersian As Byte = 6
    Private myOutOfMonth As Boolean
    Private myCivilDate As CSS.Civil_Date
    Private myCalendarType As String = "Hebrew"
    ''' <summary>
    ''' Selects the PaintMe layout. Rectangles are laid out only for Period_Week, unless
    ''' conIsMaxLetterSize is set.
    ''' </summary>
    Private myPeriod As String = Period_Week
    Private myShabat_Chag_BackColor As Color
    Private myShabat_Chag_ForeColor As Color
    ''' <summary>
    ''' Replaced in the constructor by PlaceDataByNumber(0). SetCaption also writes its nSummer
    ''' field on every call.
    ''' </summary>
    Private myPlace As CSS.PlaceProperties = New CSS.PlaceProperties
    Private myIsSelected As Boolean
    Private myIsDrawDividerLines As Boolean
    Private myIsMaxLetterSize As Boolean = False
    Private myHebAndCivil As Boolean = True

    ''' <summary>
    ''' A value of 2 makes SetCaption compute the summer offset with AutoSummerTime. Any other value
    ''' is used directly as the summer offset added to the time zone.
    ''' </summary>
    Private myClock As Byte
    Public Property conDayNameProperties As String
        Get
            Return myDayNameProStr
        End Get
        Set(value As String)
            myDayNameProStr = value
        End Set
    End Property
        ''' <summary>
        ''' The setter recomputes the captions at once, because the summer offset shifts the sun
        ''' times that are shown.
        ''' </summary>
        Public Property conClock As Byte
            Get
                Return myClock
            End Get
            Set(value As Byte)
                myClock = value
                SetCaption()
                Refresh()
            End Set
        End Property
    ''' <summary>
    ''' Read by PaintMe only in max-letter mode. True splits the width into a civil half and a
    ''' Hebrew half; false gives both the full width.
    ''' </summary>
    Public Property conHebAndCivil As Boolean
        Get
            Return myHebAndCivil
        End Get
        Set(value As Boolean)
            myHebAndCivil = value
        End Set
    End Property

    ''' <summary>
    ''' The setter does not rerun SetCaption, so a new place affects the captions only after the
    ''' next date, clock or language change.
    ''' </summary>
    Public Property conPlace As CSS.PlaceProperties
        Get
            Return myPlace
        End Get
        Set(value As CSS.PlaceProperties)
            myPlace = value
        End Set
    End Property
    Public Property conShabat_Chag_BackColor As Color
        Get
            Return myShabat_Chag_BackColor
        End Get
        Set(value As Color)
            myShabat_Chag_BackColor = value
        End Set
    End Property
    Public Property conShabat_Chag_ForeColor As Color
        Get
            Return myShabat_Chag_ForeColor
        End Get
        Set(value As Color)
            myShabat_Chag_ForeColor = value
        End Set
    End Property

    ''' <summary>
    ''' Password_Is_True records whether the argument equals a fixed constant. The default place is
    ''' the entry at index 0.
    ''' </summary>
    Public Sub New(ByVal PasswordNum As Long)
        Password_Is_True = PasswordNum = 2345604793847321
        InitializeComponent()
        myPlace = PlaceDataByNumber(0)
    End Sub
    ''' <summary>
    ''' Used by PaintMe only when conIsMaxLetterSize is true and conHebAndCivil is false. "Civil"
    ''' draws the civil day, "Hebrew" draws the Hebrew day, and any other value draws only the
    ''' holiday name. The control repaints only while it is visible.
    ''' </summary>
    Public Property conCalendarType As String
        Get
            Return myCalendarType
        End Get
        Set(value As String)
            myCalendarType = value
            If Me.Visible Then Me.Refresh()
        End Set
    End Property

    Public Property conPeriod As String
        Get
            Return myPeriod
        End Get
        Set(value As String)
            myPeriod = value
        End Set
    End Property

    Public Property conMonthlyRowCol As Point
        Get
            Return MyMonthlyColRow
        End Get
        Set(value As Point)
            MyMonthlyColRow = value
        End Set
    End Property

    Public Property conColRow() As Point
        Get
            Return MyColRow
        End Get
        Set(ByVal value As Point)
            MyColRow = value
        End Set
    End Property


    ''' <summary>
    ''' A control in row 0 (conColRow.Y = 0) stays visible even when out of month, but PaintMe then
    ''' draws only the background. Controls in later rows are hidden instead.
    ''' </summary>
    Public Property conOutOfMonth As Boolean
        Get
            Return myOutOfMonth
        End Get
        Set(ByVal value As Boolean)
            myOutOfMonth = value
            Dim i As Short = myOutOfMonth
            If conColRow.Y > 0 Then
                Me.Visible = Not (value)
            Else
                Me.Visible = True
            End If
            Me.Refresh()
        End Set
    End Property

    Public Property conIsMaxLetterSize As Boolean
        Get
            Return myIsMaxLetterSize
        End Get
        Set(value As Boolean)
            myIsMaxLetterSize = value
        End Set
    End Property

    Public Property conIsDrawDividerLines As Boolean
        Get
            Return myIsDrawDividerLines
        End Get
        Set(value As Boolean)
            myIsDrawDividerLines = value
        End Set
    End Property

    Public Property conIsSelected As Boolean
        Get
            Return myIsSelected
        End Get
        Set(value As Boolean)
            ' Returns early on an unchanged value, which avoids showing the same controls again
            ' and repainting. r0, r1, c0 and c1 are visible only while the day is selected.
            If myIsSelected = value Then Exit Property
            myIsSelected = value
            r0.Visible = value
            r1.Visible = value
            c0.Visible = value
            c1.Visible = value
            Me.Refresh()
        End Set
    End Property

    Public Property conForeColor As Color
        Get
            Return Me.ForeColor
        End Get
        Set(value As Color)
            Me.ForeColor = value
        End Set
    End Property
    Public Property conSelColor As Color
        Get
            Return mySelColor
        End Get
        Set(value As Color)
            mySelColor = value
        End Set
    End Property

    ''' <summary>
    ''' Renders the cached captions into a new bitmap the size of the control, without going through
    ''' the screen. The control does not keep the bitmap.
    ''' </summary>
    Public ReadOnly Property conBitmap() As Bitmap
        Get
            Dim bm As New Bitmap(Width, Height)
            Dim g As Graphics
            g = Graphics.FromImage(bm)
            PaintMe(g, sHebDay, sDescription, bIsChagOrShabat)
            g.Dispose()
            Return bm
        End Get
    End Property

    ''' <summary>
    ''' Reruns SetCaption because sHebDay is formatted by language: Gim for Hebrew, a plain number
    ''' otherwise.
    ''' </summary>
    Public WriteOnly Property conInterfaceLanguage() As Byte
        Set(ByVal Value As Byte)
            InterfaceLanguage = Value
            SetCaption()
            Refresh()
        End Set
    End Property
    Public Property conFont() As Font
        Get
            Return Me.Font
        End Get
        Set(ByVal Value As Font)
            Me.Font = Value
        End Set
    End Property

    ''' <summary>
    ''' Changes only the hour. The captions are not recomputed, so they keep the values from the
    ''' last SetCaption call.
    ''' </summary>
    Public Sub SetHours(ByVal Hours As Double)
        myCivilDate.Hours = Hours
    End Sub


    ''' <summary>
    ''' SetCaption runs first. Then the holiday name is stored; PaintMe uses it to choose between
    ''' the Shabat/Chag colour pair and the normal colours.
    ''' </summary>
    Public Property conCivilDate() As CSS.Civil_Date
        Get
            Return myCivilDate
        End Get
        Set(ByVal Value As CSS.Civil_Date)
            myCivilDate = Value
            SetCaption()
            HolidayName = Get_Holiday_Name(Value)

            ToolTip1.SetToolTip(Me, HolidayName)
        End Set
    End Property
    Private myDayNameProStr As String
    Private Sub SetCaption()
        Dim Gtime As String
        Dim hSun As String
        Dim HDay As CSS.Hebrew_Date

        ' The offset used here is the nSummer already in myPlace, because the new summer offset is
        ' assigned further down in this method. The first call after a conClock change therefore
        ' still converts with the previous offset.
        HDay = ModHebDate.CivilDateToHebrew_Date(myCivilDate, myPlace.nSummer + myPlace.nTimeZone)

        ' Hebrew shows the day in Hebrew letters. Every other language shows it as a number.
        Select Case InterfaceLanguage
            Case lHebrew
                sHebDay = StringsFunctions.Gim(HDay.Day, False)
            Case Else
                sHebDay = HDay.Day.ToString
        End Select
        sHebDate = StringsFunctions.Gim(HDay.Day, True) & " " & ModHebDate.HebMonthName(HDay.Year, HDay.Month) & " " & StringsFunctions.Gim(HDay.Year, True)

        ' A value of 7 skips the day-name lookup, leaves the description empty and forces
        ' bIsChagOrShabat to true. Values 6 and 7 also add a third line of times below.
        Dim dayinweek As Short = ModCivilDate.JdToDay(CivilDateToJD(myCivilDate, myPlace.nSummer + myPlace.nTimeZone), myPlace.nSummer + myPlace.nTimeZone)
        If dayinweek = 7 Then
            sDescription = ""
            If sDescription.Length < 7 Then sDescription = ""
            bIsChagOrShabat = True
        Else
            sDescription = ModHebDate.HebDayName(HDay, dayinweek, IsChool(myPlace), "אשכנז", conDayNameProperties)
            ' The flag is true only when Hag returns that exact Hebrew string.
            bIsChagOrShabat = Hag(HDay.Year, HDay.Month, HDay.Day, IsChool(myPlace)) = "חג"

        End If
        If ShowPrivateEvents AndAlso sDescription.Trim <> "" Then
            sDescription &= vbCrLf
        End If

        Dim height As Single
        Dim sunset As Double
        Dim sunrise As Double
        Dim JD As Double
        Dim buf As String
        Dim hRise As Single
        ' -0.833 degrees is the usual altitude of the sun's centre at visible rise and set. A
        ' positive iHeight lowers it further: with 100 the correction is 0.0353*10 = 0.353, giving
        ' hRise = -1.186. Multiplying by the sign keeps the square root's argument positive, so
        ' -100 gives hRise = -0.48.
        hRise = -0.833
        With myPlace
            If .ConsiderHeightOnSunset Then
                height = Math.Sign(.iHeight) * 0.0353 * Math.Sqrt(Math.Sign(.iHeight) * .iHeight)
                hRise -= height
            End If
            ' JD is taken with the old nSummer, before the lines below replace it. The displayed
            ' times are then formatted with the new value.
            JD = CivilDateToJD(myCivilDate, .nSummer + .nTimeZone)
            If conClock = 2 Then
                .nSummer = AutoSummerTime(JD, myPlace)
            Else
                .nSummer = conClock
            End If
            If .nSummer = 1 Then .nSummer = 1
            If .nSummer = 0 Then .nSummer = 0
            ' Both events use the same altitude, so a height correction moves sunrise earlier and
            ' sunset later by similar amounts.
            sunrise = Set_Rise_JD(JD, myPlace, "Sun", hRise, "Rising")
            sunset = Set_Rise_JD(JD, myPlace, "Sun", hRise, "Setting")
            hSun = JdToTime(sunrise, .nTimeZone + .nSummer, "H:mm")
            Gtime = JdToTime(sunset, .nTimeZone + .nSummer, "H:mm")
            sTitle = "זריחה " & vbCrLf & "שקיעה "
            sTimes = hSun & vbCrLf & Gtime
            ' On day 6 the middle line is sunset minus Candle_Light_Time minutes. Dividing by 60
            ' and then by 24 turns minutes into the day fraction that JD uses, so 18 minutes gives
            ' 0.0125.
            If dayinweek = 6 Then
                buf = JdToTime(sunset - .Candle_Light_Time / 60 / 24, .nTimeZone + .nSummer, "H:mm")
                sTitle = "זריחה " & vbCrLf & "הד״נ" & vbCrLf & "שקיעה "
                sTimes = hSun & vbCrLf & buf & vbCrLf & Gtime
            End If
            ' On day 7 the third line is the sun setting at -8.5 degrees, a deeper altitude than
            ' ordinary sunset, so it is always later.
            If dayinweek = 7 Then
                sunset = Set_Rise_JD(JD, myPlace, "Sun", -8.5, "Setting")
                Dim GtimeMm As String
                GtimeMm = JdToTime(sunset, .nTimeZone + .nSummer, "H:mm")
                sTitle = "זריחה " & vbCrLf & "שקיעה " & vbCrLf & "מוצ״ש "
                sTimes = hSun & vbCrLf & Gtime & vbCrLf & GtimeMm
            End If
        End With
    End Sub

    Public Sub SetTime(ByVal SelHours As Double)
        myCivilDate.Hours = SelHours
    End Sub

    Public Function ConvertTextToDataTable(ByVal AllText As String) As DataTable
        ConvertTextToDataTable = New DataTable
        Dim L() As String = Split(AllText, vbCrLf)
        Dim FieldsName() As String = Split(L(0), vbTab)
        Dim DataTypes() As String = Split(L(1), vbTab)
        If FieldsName.Length = DataTypes.Length And False Then
            AllText = "<Table Name:> blablabla" & vbCrLf & AllText
            L = Split(AllText, vbCrLf)
        End If
        Dim TableName As String = L(0).Replace("<Table Name:>", "")
        ConvertTextToDataTable.TableName = TableName

        FieldsName = Split(L(1), vbTab)
        DataTypes = Split(L(2), vbTab)
        Dim i, J As Short
        For i = 0 To UBound(FieldsName)
            ' A name already used by an earlier column gets "A" appended until it is unique.
            ' "X","X" becomes "X","XA".
            Do While ConvertTextToDataTable.Columns.Contains(FieldsName(i))
                FieldsName(i) &= "A"
            Loop
            ' Type.GetType returns Nothing for unknown names, so "Int32" gives System.Int32 while
            ' an unknown name such as "Foo" falls back to String.
            Dim myType As Type = Type.GetType("System.String")
            Try
                myType = Type.GetType("System." & DataTypes(i))
            Catch ex As Exception
                myType = Type.GetType("System.String")
            End Try
            If myType Is Nothing Then myType = Type.GetType("System.String")
            ConvertTextToDataTable.Columns.Add(FieldsName(i), myType)
        Next
        ' Reading stops at the first line with fewer fields than there are columns, including an
        ' empty line left by a trailing CRLF. Fields beyond the column count are ignored.
        For i = 3 To UBound(L)
            Dim Fields() As String = Split(L(i), vbTab)
            If UBound(Fields) < UBound(FieldsName) Then
                Fields = Fields
                Exit For
            End If
            Dim R1 As DataRow = ConvertTextToDataTable.NewRow
            For J = 0 To UBound(FieldsName)
                Dim sTp As String = ConvertTextToDataTable.Columns(J).DataType.ToString
                ' An empty field becomes False in a Boolean column and 0 in an Int16 column. In
                ' any other column it stays DBNull, as NewRow left it.
                If Fields(J).ToString = "" Then
                    If sTp = "System.Boolean" Then
                        Fields(J) = "False"
                        R1(J) = CBool(Fields(J))
                        Continue For
                    ElseIf sTp = "System.Int16" Then
                        Fields(J) = "0"
                        R1(J) = 0
                    End If
                Else
                    ' "^^" encodes an empty string and "$$" encodes a line break, so "a$$b" is
                    ' stored as "a", CRLF, "b". The text is converted to the column's type on
                    ' assignment, and a value that does not convert raises an exception out of the
                    ' function.
                    If Fields(J) = "^^" Then Fields(J) = ""
                    Fields(J) = Fields(J).Replace("$$", vbCrLf)
                    R1(J) = Fields(J)
                End If
            Next
            ConvertTextToDataTable.Rows.Add(R1)
        Next
    End Function

    Private Sub ucDayView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Both branches raise the same event, so the button does not change what listeners receive.
    ''' </summary>
    Private Sub ucDayView_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Right
                RaiseEvent ucOneDay_Click(conCivilDate, sender.GetType)

            Case Else
                RaiseEvent ucOneDay_Click(conCivilDate, sender.GetType)
        End Select
    End Sub

    Private Sub ucOneDay_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDoubleClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Right
                RaiseEvent uc_DoubleClick(conCivilDate)

            Case Else
                RaiseEvent uc_DoubleClick(conCivilDate)
        End Select
    End Sub

    Private Sub ucDayView_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        PaintMe(e.Graphics, sHebDay, sDescription, bIsChagOrShabat)
    End Sub

    ''' <summary>
    ''' The size is the smaller of Max*Height/60 and 1.4*Max*Width/120, clamped to [Min, Max]. Max
    ''' 30 in a 70x40 rectangle gives 20 and 24.5, so 20 is used. The first measurement at the
    ''' maximum size is overwritten and does not affect placement. The text is not clipped to the
    ''' rectangle.
    ''' </summary>
    Private Sub DrawTextOnRectangle(ByRef grObj As Graphics, ByVal Rect As RectangleF, ByVal Txt As String, ByVal MinFontSize As Single, ByVal MaxFontSize As Single, ByVal FontName As String, ByVal Rtl As Boolean, ByVal Alignment As ContentAlignment, ByVal Bold As Boolean, ByVal SelForeColor As Color)
        Dim FontSty As System.Drawing.FontStyle
        If Bold Then FontSty = Drawing.FontStyle.Bold Else FontSty = Drawing.FontStyle.Regular
        Dim s1 As SizeF
        Using ftMax As New Font(FontName, MaxFontSize, FontSty)
            s1 = grObj.MeasureString(Txt, ftMax)
        End Using
        Dim ha As Single = (MaxFontSize * Rect.Height) / 60

        Dim wa As Single = 1.4 * MaxFontSize * Rect.Width / 120
        If wa < ha Then ha = wa

        ha = CheckMinMax(ha, MinFontSize, MaxFontSize)
        Dim ft1 As New Font(FontName, ha, FontSty)
        s1 = grObj.MeasureString(Txt, ft1)

        Dim sf As New StringFormat()
        Dim NewX, NewY As Single
        ' With right-to-left direction, Near is the right-hand side, which is why right alignment
        ' maps to Near below.
        If Rtl = True Then
            sf.FormatFlags = System.Drawing.StringFormatFlags.DirectionRightToLeft
        End If
        Select Case Alignment
            Case ContentAlignment.TopLeft, ContentAlignment.MiddleLeft, ContentAlignment.BottomLeft
                sf.Alignment = StringAlignment.Near
                ' Left text is pulled left by a quarter of its height, and right text is pulled in
                ' from the right edge by a fifth of its height.
                NewX = Rect.Left - (s1.Height / 4)
            Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                If Rtl = True Then
                    sf.Alignment = StringAlignment.Near
                Else
                    sf.Alignment = StringAlignment.Far
                End If
                NewX = Rect.Right - (s1.Height / 5)
            Case Else
                sf.Alignment = StringAlignment.Center
                NewX = Rect.Left + Rect.Width / 2 - 1
        End Select

        Select Case Alignment
            Case ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight
                NewY = Rect.Top
            Case ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight
                ' Vertical centring uses the height measured at the font actually chosen.
                NewY = Rect.Top + ((Rect.Height - s1.Height) / 2)
            Case Else
                NewY = Rect.Bottom - s1.Height
        End Select

        ' Text whose clamped size is 6 or less is skipped unless max-letter mode is on. Because
        ' Min can be 3, small rectangles simply show nothing.
        If ft1.Size > 6 Or myIsMaxLetterSize Then
            Using br As New SolidBrush(SelForeColor)
                grObj.DrawString(Txt, ft1, br, NewX, NewY, sf)
            End Using
        End If
        ft1.Dispose()

    End Sub
    ''' <summary>
    ''' Clamps a size into [Min, Max]. For example, (35, 3, 25) returns 25 and (2, 3, 25) returns 3.
    ''' </summary>
    Private Function CheckMinMax(ByVal NewFontSize As Single, ByVal MinFontSize As Single, ByVal MaxFontSize As Single) As Single
        If NewFontSize > MaxFontSize Then
            CheckMinMax = MaxFontSize
        ElseIf NewFontSize < MinFontSize Then
            CheckMinMax = MinFontSize
        Else
            CheckMinMax = NewFontSize
        End If
    End Function
    Private Sub PaintMe(ByRef Gr As Graphics, ByVal Hd As String, ByVal Description As String, ByVal IsChagOrShabat As Boolean)
        Dim c As Color
        Const Productive As Boolean = True
        Try
            ' The four selection controls are reset to one pixel thick on every paint.
            c0.Width = 1
            c1.Width = 1
            r0.Height = 1
            r1.Height = 1

            Dim H As Single = Me.Height
            Dim W As Single = Me.Width
            Dim From As Single = 0
            Dim HebRect, ClRect, WeekRect As RectangleF
            Dim DayRect, TzitRect, EventRect As RectangleF
            If myIsMaxLetterSize = False Then
                ' In week layout the columns take 7%, 7%, 5%, 5% and 64% of the width, from the
                ' left. The weekday name sits separately at 90% to 98% of the width, starting 5%
                ' down.
                If myPeriod = Period_Week Then
                    DayRect = New RectangleF(From, H * 0, CSng(W * 0.07), CSng(H * 1))
                    From += DayRect.Width
                    HebRect = New RectangleF(From, H * 0, CSng(W * 0.07), CSng(H * 1))
                    From += HebRect.Width
                    ClRect = New RectangleF(From, H * 0,
                                              CSng(W * 0.05), H * 1)
                    From += ClRect.Width + (W * 0)
                    TzitRect = New RectangleF(From, H * 0, CSng(W * 0.05), CSng(H * 1))

                    From += TzitRect.Width
                    EventRect = New RectangleF(From, H * 0, CSng(W * 0.64), CSng(H * 1))
                    From += EventRect.Width
                    WeekRect = New RectangleF(W * 0.9, H * 0.05,
                            CSng(W * 0.08), CSng(H * 1))
                End If
            Else
                If myHebAndCivil = True Then
                    DayRect = New RectangleF(CSng(W * 0), CSng(H * 0), CSng(W * 0.5), CSng(H * 1))
                    HebRect = New RectangleF(CSng(W * 0.5), CSng(H * 0), CSng(W * 0.5), CSng(H * 1))
                Else
                    DayRect = New RectangleF(CSng(W * 0), CSng(H * 0), CSng(W * 1), CSng(H * 1))
                    HebRect = New RectangleF(CSng(W * 0), CSng(H * 0), CSng(W * 1), CSng(H * 1))
                End If
            End If
            ' Holds the civil day of the month, despite the name.
            Dim hebDate As String = myCivilDate.Day.ToString.Trim
            Dim CivilWeekDay As Short = CivilDateToDay(myCivilDate, myPlace.nTimeZone)
            Dim DayName As String = ModCivilDate.WeekDayNameLang(CivilWeekDay, 1) & " "
            Dim CivilMonthName As String = ModCivilDate.WeekDayNameLang(CivilWeekDay, 0).Substring(0, 3) & " "
            Dim Is_Jewish As Boolean = pSettings.Is_Jewish


            ' The colour pair depends only on whether Get_Holiday_Name returned text. The
            ' IsChagOrShabat argument is not consulted here.
            Select Case String.IsNullOrEmpty(HolidayName) = False
                Case True
                    Gr.Clear(conShabat_Chag_BackColor)
                    c = conShabat_Chag_ForeColor
                Case Else
                    Gr.Clear(BackColor)
                    c = ForeColor
            End Select
            ' Lines are drawn at the left edges of HebRect, ClRect and WeekRect, in a fixed light
            ' grey.
            If conIsDrawDividerLines Then
                From = HebRect.X
                Dim pen1 As New Pen(Color.FromArgb(205, 212, 218))
                Gr.DrawLine(pen1, From, 0, From, H)
                From = ClRect.X
                Gr.DrawLine(pen1, From, 0, From, H)
                From = WeekRect.X
                Gr.DrawLine(pen1, From, 0, From, H)
                pen1.Dispose()
            End If

            ' An out-of-month day gets only its background and divider lines.
            If conOutOfMonth Then Exit Sub

            If myIsMaxLetterSize = False Then
                Select Case myPeriod
                    Case Period_Month
                        DrawTextOnRectangle(Gr, DayRect, hebDate, 3, 5,
                            Font.Name, False, ContentAlignment.TopLeft, False, c)
                        DrawTextOnRectangle(Gr, HebRect, Hd,
                            3, 5, Font.Name, True, ContentAlignment.TopRight, False, c)
                        ' The sun-time labels and values are drawn only when pSettings.Is_Jewish
                        ' is set.
                        If Is_Jewish Then
                            DrawTextOnRectangle(Gr, TzitRect, sTitle, 3, 25, "Tahoma", False, ContentAlignment.TopRight, False, c)
                            DrawTextOnRectangle(Gr, ClRect, sTimes, 3, 25, "Tahoma", False, ContentAlignment.TopRight, False, c)
                        End If
                        DrawTextOnRectangle(Gr, EventRect, Description, 3, 25, Font.Name, False, ContentAlignment.MiddleRight, False, c)
                    Case Period_Week
                        DrawTextOnRectangle(Gr, DayRect, hebDate, 3, 30,
                      "Tahoma", False, ContentAlignment.MiddleCenter, False, c)
                        DrawTextOnRectangle(Gr, HebRect, Hd, 3,
                          30, "Tahoma", True, ContentAlignment.MiddleCenter, False, c)
                        If Is_Jewish Then
                            DrawTextOnRectangle(Gr, TzitRect, sTitle, 3, 17, "Tahoma", False, ContentAlignment.MiddleRight, False, c)
                            DrawTextOnRectangle(Gr, ClRect, sTimes, 3, 17, "Tahoma", False, ContentAlignment.MiddleRight, False, c)
                        End If
                        DrawTextOnRectangle(Gr, EventRect, Description, 3, 15, Font.Name, False, ContentAlignment.MiddleRight, False, c)
                        DrawTextOnRectangle(Gr, WeekRect, DayName, 3, 22, Font.Name, True, ContentAlignment.MiddleRight, False, c)
                End Select
            Else
                If myHebAndCivil Then
                    DrawTextOnRectangle(Gr, DayRect, hebDate, 3, 25,
                                "Tahoma", False, ContentAlignment.MiddleCenter, False, c)
                    DrawTextOnRectangle(Gr, HebRect, Hd, 3,
                                25, "Tahoma", True, ContentAlignment.MiddleCenter, False, c)
                Else
                    Select Case myCalendarType
                        Case "Civil"
                            DrawTextOnRectangle(Gr, DayRect, hebDate, 3, 20,
                                "Tahoma", False, ContentAlignment.TopCenter, False, c)
                        Case "Hebrew"
                            DrawTextOnRectangle(Gr, HebRect, Hd, 3,
                                22, "Tahoma", True, ContentAlignment.TopCenter, False, c)
                    End Select
                    ' The holiday name shares DayRect, anchored at the bottom centre. Its minimum
                    ' of 6 is enough to draw in this branch, because max-letter mode is on.
                    DrawTextOnRectangle(Gr, DayRect, HolidayName, 6,
                                          14, "Tahoma", False, ContentAlignment.BottomCenter, False, c)
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Font sizes are derived from the rectangles, which scale with the control, so a resize needs
    ''' a full repaint.
    ''' </summary>
    Private Sub ucDayView_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        Refresh()
    End Sub

End Class
