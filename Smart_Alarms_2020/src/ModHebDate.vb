' Converts between Julian day numbers and Hebrew calendar dates, and builds Hebrew text about
' those dates: holiday status, day descriptions, the weekly Torah portion, the molad time and the
' Omer count. Year starts come from the JdFirstDayOfYear table. SetJdFirstDayOfYear fills it on
' the first call to JdToHebDate or HebDateToJd by summing YearDaysCount, which combines IsLeap
' with the per-year code from Siman_Year; SetNumDaysMonth turns the same two inputs into month
' lengths. The two converters use opposite offsets (Hours − 12 − TimeZone going in, TimeZone plus
' half a day coming out), so a date built with Hours 12 and zone 0 lands on a whole day number.
' Most of the holiday and description logic matches month names rather than numbers, so leap and
' common years share one set of rules. Static caches (the year-code string, one year of month
' lengths, the portion table) last for the whole process.
Imports Smart_Alarms_2020.CSS
Public Module ModHebDate

    Public Const YorAdarA As Byte = 0
    Public Const YorAdarB As Byte = 1
    Public Const YorAdarAB As Byte = 2
    Public Const AddParashat As String = "Add Parashat"
    ''' <summary>
    ''' Spelled like the DayNamePro fields that StringToDayNamePro fills and HebDayName tests.
    ''' </summary>
    Public Const W_Zioni As String = "Zioni"
    Public Const W_EruvTavshilin As String = "EruvTavshilin"
    Public Const W_YmeRoshChodesh As String = "YmeRoshChodesh"
    Public Const W_ShabatMevarchin As String = "ShabatMevarchin"
    Public Const W_Hilulot As String = "Hilulot"
    Public Const W_Nesieem As String = "Nesieem"
    Public Const W_Shovavim As String = "Shovavim"
    Public Const Omer_NumOnly As String = "NumOnly"
    Public Const Omer_DaysAndWeeks As String = "DaysAndWords"
    Public Const Omer_DaysLaomer As String = "DaysAndWords"

#Region "Siman"
    ''' <summary>
    ''' Returns the year's length code as −1, 0 or +1: the digit at 1-based position Hy of the
    ''' Static string S, minus one. YearDaysCount adds it to 354 or 384, and SetNumDaysMonth uses it
    ''' to make months 2 and 3 both 29 (−1) or both 30 (+1). So a digit 2 at position Hy gives a
    ''' 355-day common year. Years of 0 or less return 0 without touching S.
    ''' </summary>
    Private Function Siman_Year(ByVal Hy As Short) As Short

        If Hy <= 0 Then
            Return 0
        End If
        ' S is Static, so the concatenation below runs only on the first call, while S is still
        ' Nothing; later calls index the finished string directly.
        Static S As String
        If S = Nothing Then
            S = "22012210210212012201202120122012210210212021201220122102012210212012201220120122102210212012021201220122102102120212012021201220122102102120212012201220120122102120122012021221020122102120120212012021221021022102120120212012201221021202120120122012201221021021201220120212012201221021021202120120212210201221021201220122012012210221021201201220122012210210212021201202120122012210210212021201220122012012210212012201202122102012210212012021201202122102102210212012021201220122102102210212"
            S &= "01220122012210210212012201202120122012210210212021201202122102012210210212021201220122102210212012012201220122102102120212012021201220122102102120212012201220120122102120122012012201220122102120120212012021221021022102120120212012201221021022102120122012201201221021201220120212012201221021021202120120212210201221021021202120122012210221021201201220122012210210212021201202120122012210210212021201202120122012210212012201201220122012210212012012201202122102102210212012021201220122102102210212012201220120122102120122012021201220122102"
            S &= "102120212012021221020122102102120212012201221020122102120122012201221021021202120120212012201221021021202120120212012201221021201220120122012201221021201201220120212210210221021201202120122012210210221021201220122012012210212012201201220122012210210212021201202122102012210210212021201220122102012210212012201220122102102120212012021201220122102102120212012021201220122102102120212012201220122102120120122012021221021022102120120212012201221021022102120120212012201221021201220120122012201221021021202120120212210201221021021202120122012"
            S &= "21020122102120122012201201221021202120120212012201221021021202120120212012201221021021202120122012201201221021201220120212210210221021201202120122012210210221021201202120122012210212012201201220122012210210212012201202122102012210210212021201202122102012210212012201220120122102120212012012201220122102102120212012021201220122102102120212012201220120122102120122012021221021022102120120212012201221021022102120120212012201221021021202120122012201221021021201220120212210201221021021202120"
            S &= "120212210201221021201220122012012210212021201201220122012210210212021201202120122012210210212021201220122012012210212012201201220122102210212012021201220122102102210212012021201220122102102120212012201220122102102120122012021221020122102102120212012021221020122102120120212012201221021202120120122012201221021021202120120212012201221021021202120120212012201221021201220120122012210221021201202120122012210210221021201202120122012210210212021201220122012012210212012201202122102012210210212"
            S &= "02120120212210201221021201202120122012210210221021201220122012210210212021201202120122012210210212021201202120122012210212012201201220122102210212012012201220122102102210212012021201220122102102120212012201220120122102120122012012201220122102102120212012021221020122102120120212012201221021022102120122012201221021021202120120212012201221021021202120120212012201221021021202120122012210221021201201220122012210210221021201202120122012210210212021201220120122012210212012201201220122012210210212021201202122102012210212012021201220122102"
            S &= "102210212012201220120122102120212012021201220122102102120212012021201220122102102120212012201221022102102120122012201221021022102120120212012201221021021202120120212012201221021201220120122012201221021021201220120212210201221021201202120120212210210221021201220122012012210212021201201220122012210210212021201202120122012210210212021201220122102012210212012201220122102102210212012021201220122102102120212012021201220122102102120212012201220122102102120122012021221020122102120120212012021"
            S &= "22102102210212012201220120122102120212012012201220122102102120212012021201220122102102120212012201221020122102120122012201201221022102120120212012201221021021202120120212012201221021021202120122012201221021021201220120212210201221021201202120120212210210221021201202120122012210212021201201220122012210210212012201202120122012210210212021201202122102012210212012201220120122102210212012021201220122102102120212012021201220122102102120212012201220120122102120122012021221020122102120120212012021221021022102120120212012201221021022102120"
            S &= "1220122012210210212012201202120122012210210212021201202122102012210212012201220120122102210212012012201220122102102120212012021201220122102102120212012201220120122102120122012012201220122102120120212012021221021022102120120212012201221021022102120122012201221021021201220120212012201221021021202120120212210201221021021202120122012210221021201201220122012210210212021201202120122012210210212021201220122012012210212012201201220122012210212012021201202122102102210212012021201220122102102210212"
            S &= "0122012201201221021201220120212012201221021021202120120212210201221021021202120122012210221021201201220122012210210212021201202120122012210210212021201202120122012210212012201201220122012210212012012201202122102102210212012021201220122102102210212012201220120122102120122012021201220122102102120212012021221020122102102120212012201221020122102120122012201221021021202120120212012201221021021202120120212012201221021021202120122012201221021201201220120212210210221021201202120122012210210221021201220122012012210212012201201220122012"
            S &= "210210212021201202122102012210210212021201220122102012210212012201220120122102120212012021201220122102102120212012021201220122102102120212012201220122102120120122012021221021022102120120212012201221021022102120120212012201221021201220120122012201221021021201220120212210201221021021202120122012210201221021201220122012012210212021201202120122012210210212021201202120122012210210212021201220122012012210212012201202122102102210212012021201220122102102210212012021201220122102120122012012201"
            S &= "22012210210212012201202122102012210210212021201202122102012210212012201220120122102120212012012201220122102102120212012021201220122102102120212012201220120122102120122012021221021022102120120212012201221021022102120120212012201221021021202120122012201221021021201220120212210201221021021202120120212210201221021201202120122012210212021201201220122012210210212021201202120122012210210212021201220122012012210212012201201220122102210212012021201220122102102210212012021201220122102102120212012201220120122102120122012021221020122102102120"
            S &= "2120120212210201221021201202120122012210212021201201220122012210210212021201202120122012210210212021201202120122012210212012201201220122102210212012012201220122102102210212012021201220122102102120212012201220120122102120122012021221020122102102120212012021221020122102120120212012201221021022102120122012201221021021202120120212012201221021021202120120212012201221021201220120122012210221021201201220122012210210221021201202120122012210210212021201220122012012210212012201201220122012210210"
            S &= "2120212012021221020122102120120212012201221021022102120122012201221021021202120120212012201221021021202120120212012201221021021202120122012210221021201201220122012210210221021201202120122012210210212021201202120122012210212012201201220122012210210212021201202122102012210212012021201220122102102210212012201220120122102120212012021201220122102102120212012021201"
        End If

        ' Mid takes one character, Val turns it into a number, and the minus one shifts the digit
        ' into the signed code.
        Return CShort(Val(Mid(S, Hy, 1)) - 1)
    End Function

    ''' <summary>
    ''' Leap years follow the 19-year cycle: seven of the nineteen remainders give a 13-month year.
    ''' Example: 5784 Mod 19 = 8, so 5784 is leap and Adar splits into months 6 and 7.
    ''' </summary>
    Function IsLeap(ByVal Hy As Short) As Boolean
        Select Case Hy Mod 19
            Case 0, 3, 6, 8, 11, 14, 17
                Return True
            Case Else
                Return False
        End Select
    End Function
#End Region

#Region "Chag Shabat"
    'Get The CivilDate exact time only value (time zone and summer time handle)
    Friend Function Chag_Shabat_By_CivilDate_Time_TP(SelJD As Double, TP As PlaceProperties) As String
        ' Labels the civil moment SelJD at place TP by comparing the Hebrew dates of SelJD and
        ' SelJD + 1 (the same clock time on the next civil day), both converted with TP's summer
        ' and zone offsets. TodayRise is the −0.833° setting time moved 30 minutes (30/24/60 of a
        ' day) earlier. TodaySet is the −8.5° setting time.
        Dim TodayRise As Double = Set_Rise_JD(SelJD, TP, "Sun", -0.833, "Setting") - 30 / 24 / 60
        Dim TodaySet As Double = Set_Rise_JD(SelJD, TP, "Sun", -8.5, "Setting")
        Dim HdateToday As Hebrew_Date = JdToHebDate(SelJD, TP.nSummer + TP.nTimeZone)
        Dim HdateTonight As Hebrew_Date = JdToHebDate(SelJD + 1, TP.nSummer + TP.nTimeZone)

        Dim HagToday As String = Chag_Shabat(HdateToday, TP)
        Dim HagTonight As String = Chag_Shabat(HdateTonight, TP)
        ' When today is ordinary or Chol Hamoed and tomorrow is also ordinary, today's label holds
        ' all day. When tomorrow is holy, the label switches to tomorrow's once SelJD reaches
        ' TodayRise.
        If HagToday = "חול" Or HagToday = "חוה^מ" Then
            If HagTonight = "חול" Or HagTonight = "חוה^מ" Then
                Return HagToday
            Else
                If TodayRise > SelJD Then
                    Return HagToday
                Else
                    Return HagTonight
                End If

            End If
        Else
            ' When today is already a festival or Shabbat, its label holds until the later −8.5°
            ' time. Together with the branch above, a holy day is entered 30 minutes before the
            ' −0.833° time and left only after −8.5°.
            If TodaySet > SelJD Then
                Return HagToday
            Else
                Return HagTonight
            End If
        End If
    End Function

    'Get The CivilDate exact time only value (time zone and summer time handle)
    Friend Function Chag_Shabat_By_CivilDate(SelJD As Double, TP As PlaceProperties) As String
        ' Same today/tomorrow comparison with no time cut-off. The four Ch_ constants encode
        ' whether each of the two days is ordinary ("חול" or "חוה^מ") or holy (anything else),
        ' today first.
        Dim TodaySet As Double = Set_Rise_JD(SelJD, TP, "Sun", -0.833, "Setting")
        Dim HdateToday As Hebrew_Date = JdToHebDate(SelJD, TP.nSummer + TP.nTimeZone) : Dim HdateTonight As Hebrew_Date = JdToHebDate(SelJD + 1, TP.nSummer + TP.nTimeZone)

        Dim HagToday As String = Chag_Shabat(HdateToday, TP) : Dim HagTonight As String = Chag_Shabat(HdateTonight, TP)
        If HagToday = "חול" Or HagToday = "חוה^מ" Then
            If HagTonight = "חול" Or HagTonight = "חוה^מ" Then
                Return Ch_Chol_Chol
            Else
                Return Ch_Chol_Chag_Shabat
            End If
        Else
            If HagTonight = "חול" Or HagTonight = "חוה^מ" Then
                Return Ch_Chag_Shabat_Chol
            Else
                Return Ch_Chag_Shabat_Chag_Shabat
            End If
        End If
    End Function

    'Chag_Shabat is small function that say if the day of tkufa is Chag , shabat , Chol or Chol Hamoed
    Friend Function Chag_Shabat(SelHebDate As Hebrew_Date, TP As PlaceProperties) As String
        ' Festival status from Chag wins over the weekday. Only an ordinary or Chol Hamoed day
        ' falling on weekday 7 is relabelled "שבת". IsChool(TP) decides whether second festival
        ' days count, and the weekday is taken at the Hours stored in SelHebDate.
        Dim wd As Short
        wd = HebDateToDay(SelHebDate, TP.nSummer + TP.nTimeZone)
        Dim AnsChag As String
        AnsChag = Chag(SelHebDate.Year, SelHebDate.Month, SelHebDate.Day, IsChool(TP))
        If AnsChag = "חג" Then
            Return AnsChag
        ElseIf AnsChag = "חוה^מ" Or AnsChag = "חול" Then
            Select Case wd
                Case 7
                    Return "שבת"
                Case Else
                    Return AnsChag
            End Select
        Else
            Return AnsChag
        End If
    End Function
    ''' <summary>
    ''' Day-pair codes returned by Chag_Shabat_By_CivilDate: today's part, then "&amp;", then
    ''' tomorrow's part.
    ''' </summary>
    Public Const Ch_Chol_Chol = "חול&חול"
    Public Const Ch_Chol_Chag_Shabat = "חול&חג-שבת"
    Public Const Ch_Chag_Shabat_Chol = "חג-שבת&חול"
    Public Const Ch_Chag_Shabat_Chag_Shabat = "חג-שבת&חג-שבת"
    'Chag is a small function that say if the day of tkufa is Chag , Chol , or Chol Hamoed
    Friend Function Chag(Hy As Short, Hm As Short, Hd As Short, Chool As Boolean) As String
        Dim Hag As String = "חול"
        Dim C As String

        C = HebMonthName(Hy, Hm)
        Select Case C
            Case "תשרי"
                Select Case Hd
                    Case 1 : Hag = "חג"
                    Case 2 : Hag = "חג"
                    Case 9 : Hag = "חול"
                    Case 10 : Hag = "חג"
                    Case 14 : Hag = "חול"
                    Case 15 : Hag = "חג"
                    Case 16 : If Chool Then Hag = "חג" Else Hag = "חוה^מ"
                    Case 17, 18, 19, 20, 21 : Hag = "חוה^מ"
                    Case 22 : Hag = "חג"
                    Case 23 : If Chool Then Hag = "חג"
                End Select
            Case "ניסן"
                Select Case Hd
                    Case 14 : Hag = "חול"
                    Case 15 : Hag = "חג"
                    Case 16 : If Chool Then Hag = "חג" Else Hag = "חוה^מ"
                    Case 17, 18, 19, 20 : Hag = "חוה^מ"
                    Case 21 : Hag = "חג"
                    Case 22 : If Chool Then Hag = "חג"
                End Select
            Case "סיוון"
                Select Case Hd
                    Case 6 : Hag = "חג"
                    Case 5 : Hag = "חול"
                    Case 7 : If Chool Then Hag = "חג"
                End Select
            Case "אלול" : If Hd = 29 Then Hag = "חול"
        End Select
        Return Hag
    End Function
    ''' <summary>
    ''' Returns the holiday name for a date, or "אין" when none applies. Chool adds the second days
    ''' and changes the names given to Tishrei 22 and 23.
    ''' </summary>
    Public Function HagNameByDate(MyHebDate As Hebrew_Date, Chool As Boolean) As String
        Dim Hag As String
        Hag = "אין"
        ' Leap years have one extra month from Adar II on, so months above 6 are shifted down by
        ' one. Afterwards 7 is Nisan, 9 Sivan and 11 Av in both year types; for example, Nisan in
        ' a leap year is 8 and becomes 7.
        If IsLeap(MyHebDate.Year) And MyHebDate.Month > 6 Then MyHebDate.Month -= 1
        Select Case MyHebDate.Month
            Case 1 'Tishrey
                If MyHebDate.Day = 1 Then Hag = "א׳ דר״ה"
                If MyHebDate.Day = 2 Then Hag = "ב׳ דר״ה"
                If MyHebDate.Day = 10 Then Hag = "יום כיפור"
                If MyHebDate.Day = 15 Then Hag = "א׳ דסוכות"
                If MyHebDate.Day = 16 And Chool Then Hag = "ב׳ דסוכות"
                If Chool Then
                    If MyHebDate.Day = 22 Then Hag = "שמ״ע"
                    If MyHebDate.Day = 23 Then Hag = "שמ״ת"
                Else
                    If MyHebDate.Day = 22 Then Hag = "שמ״ת"
                End If
            Case 7 'Nisan
                If MyHebDate.Day = 15 Then Hag = "א׳ דפסח"
                If MyHebDate.Day = 16 And Chool Then Hag = "ב׳ דפסח"
                If MyHebDate.Day = 21 Then Hag = "ז׳ דפסח"
                If MyHebDate.Day = 22 And Chool Then Hag = "ח׳ דפסח"
            Case 9 'Sivan
                If MyHebDate.Day = 6 Then Hag = "א׳ דשבועות"
                If MyHebDate.Day = 7 And Chool Then Hag = "ב׳ דשבועות"
            Case 11 'Av
                ' The leap offset is added back before the weekday is computed, because HebrewDate
                ' and HebDateToDay work with the year's own month numbers.
                Dim Wd As Short = HebDateToDay(HebrewDate(MyHebDate.Year, MyHebDate.Month + If(IsLeap(MyHebDate.Year), 1, 0), MyHebDate.Day, MyHebDate.Hours), 0) '  Wd = 7 then its Shabbat
                ' The fast falls on 9 Av unless that is Saturday (weekday 7); in that case 10 Av,
                ' a Sunday (weekday 1), carries it instead.
                If MyHebDate.Day = 9 And Wd <> 7 Then Hag = "צום תשעה באב"
                If MyHebDate.Day = 10 And Wd = 1 Then Hag = "צום תשעה באב"
        End Select

        Return Hag
    End Function

#End Region

#Region "Chumashim"
    ''' <summary>
    ''' Returns a book name for row index of DV. Oleh chooses the column holding the book number:
    ''' "7book", "4book", "MafBook", or "Book" for any other value. "ByNum" treats index itself as
    ''' the book number, and Eng selects the transliterated list.
    ''' </summary>
    Public Function GetChumash(ByVal DV As DataView, ByVal index As Int16, ByVal Oleh As String, ByVal Eng As Boolean) As String
        Dim AnsC() As String = {"", "בראשית", "שמות", "ויקרא", "במדבר", "דברים"}
        Dim AnsC2() As String = {"", "Bereshit", "Shemot", "Vayikra", "Bamidbar", "Devarim"}
        Dim indexInt As Int16

        Select Case Oleh
            Case "7"
                indexInt = Val(DV.Item(index)("7book").ToString())
            Case "4"
                indexInt = Val(DV.Item(index)("4book").ToString())
            Case "Maftir"
                indexInt = Val(DV.Item(index)("MafBook").ToString())
            Case "ByNum"
                indexInt = index
            Case Else
                indexInt = Val(DV.Item(index)("Book").ToString())
        End Select

        ' A zero book number, which Val also returns for empty or non-numeric text, falls back to
        ' the row's "Book" column.
        If indexInt = 0 Then indexInt = Val(DV.Item(index)("Book").ToString())

        ' Numbers 1–5 map to the five books and 0 to an empty string; any number outside 0–5
        ' raises an index exception.
        If Eng Then
            Return AnsC2(indexInt)
        Else
            Return AnsC(indexInt)
        End If
    End Function
#End Region

#Region "Translate"
    Public Function Translate_Oleh(Str As String) As String
        Const EnOleh1 As String = "aaa"
        Select Case Str
            Case "ראשון" : Return EnOleh1
            Case "שני" : Return EnOleh1
            Case Else : Return EnOleh1
        End Select
    End Function
#End Region
    ''' <summary>
    ''' Day number of the first day of each Hebrew year, indexed by year (1–7000). Element 1 stays 0
    ''' until SetJdFirstDayOfYear runs, and the converters use that to detect an unfilled table.
    ''' </summary>
    Private JdFirstDayOfYear(7000) As Integer
    ''' <summary>
    ''' Common years get 354 days and leap years 384, each adjusted by Siman_Year, giving
    ''' 353/354/355 or 383/384/385. These equal the month sums that SetNumDaysMonth produces for the
    ''' same year.
    ''' </summary>
    Public Function YearDaysCount(Hyear As Short) As Short
        Dim L As Boolean = IsLeap(Hyear)
        If Not L Then
            Return 354 + Siman_Year(Hyear)
        Else
            Return 384 + Siman_Year(Hyear)
        End If
    End Function

    ''' <summary>
    ''' Caches one year of month lengths in Static storage and refills it only when Hyear changes;
    ''' the −9999 start value forces the first fill. Month 0 is never written and returns 0, as does
    ''' month 13 in a common year. Alternating calls for two different years refill the cache every
    ''' time.
    ''' </summary>
    Public Function HebMonthDaysCount(Hyear As Short, Hmonth As Short) As Short
        Static LastYear As Short = -9999
        Static MonthsNum(13) As Short
        If LastYear <> Hyear Then
            SetNumDaysMonth(Hyear, MonthsNum)
            LastYear = Hyear
        End If
        Return MonthsNum(Hmonth)
    End Function
    ''' <summary>
    ''' Fills MonthDaysNum(1..13) for year Hy, so the array's upper bound must be at least 13. In a
    ''' common year odd months get 30 and even months 29, totalling 354. In a leap year the same
    ''' pattern runs through month 5, then month 6 gets 30 and the alternation restarts, giving 13
    ''' months totalling 384.
    ''' </summary>
    Public Sub SetNumDaysMonth(Hy As Short, ByRef MonthDaysNum As Short())
        Dim Temp As Boolean = True
        Dim I As Short
        Dim tm = IsLeap(Hy)
        If tm = False Then
            For I = 1 To 12
                If I Mod 2 = 0 Then MonthDaysNum(I) = 29
                If I Mod 2 = 1 Then MonthDaysNum(I) = 30
            Next
            ' Element 13 is cleared because the array may be reused after a leap year
            ' (HebMonthDaysCount keeps one). A stale value would otherwise give a common year a
            ' 13th month.
            MonthDaysNum(13) = 0
        ElseIf tm = Temp Then
            For I = 1 To 13
                Dim k As Short = 0
                ' k shifts the parity from month 6 on: month 6 computes (6+1) Mod 2 = 1 and gets
                ' 30, month 7 gets 29, and so on up to month 13 with 29.
                If I < 6 Then k = 0 Else k = 1
                If (I + k) Mod 2 = 0 Then MonthDaysNum(I) = 29
                If (I + k) Mod 2 = 1 Then MonthDaysNum(I) = 30
            Next
        End If
        ' The year code touches only months 2 and 3, which is how the 353/355 and 383/385 variants
        ' arise.
        Dim t As Short = Siman_Year(Hy)
        If t = -1 Then
            MonthDaysNum(2) = 29
            MonthDaysNum(3) = 29
        ElseIf t = 1 Then
            MonthDaysNum(2) = 30
            MonthDaysNum(3) = 30
        End If
    End Sub

    ''' <summary>
    ''' Builds the year-start table by accumulation. Year 1 starts on day 347998 and each later year
    ''' starts YearDaysCount days after the one before, so year 2 starts on 347998 +
    ''' YearDaysCount(1). Indexes run up to 7000, the table's upper bound.
    ''' </summary>
    Private Sub SetJdFirstDayOfYear()
        Dim I As Short

        JdFirstDayOfYear(1) = 347998
        I = 1
        Do While I <= 6999
            JdFirstDayOfYear(I + 1) = JdFirstDayOfYear(I) + YearDaysCount(I)
            I = I + 1
        Loop

    End Sub
    Private PPP As String = "٠١٢٣٤٥٦٧٨٩"
    ''' <summary>
    ''' Builds the three-part key that Parasha uses as a column name. The parts are the Gim text of
    ''' the weekday of 1 Tishrei, a letter for the Siman_Year code (−1 "ח", 0 "כ", +1 "ש"), and the
    ''' Gim text of the weekday of 15 Nisan. Every "׳" is then removed.
    ''' </summary>
    Public Function YearSimanString(Hy As Short) As String
        Dim ss1 As Short = Siman_Year(Hy)
        Dim ss As String = ""
        Select Case ss1
            Case -1
                ss = "ח"
            Case 0
                ss = "כ"
            Case 1
                ss = "ש"
        End Select

        ' Hours 12 with zone 0 makes HebDateToJd return a whole day number, so JdToDay is given
        ' the middle of the day rather than a day boundary.
        Dim d1 As Short = JdToDay(HebDateToJd(HebrewDate(Hy, 1, 1, 12), 0), 0)
        Dim d2 As Short

        ' Nisan is month 8 in a leap year and month 7 in a common one, so 15 Nisan needs a
        ' different month number in each case.
        Select Case IsLeap(Hy)
            Case True
                d2 = JdToDay(HebDateToJd(HebrewDate(Hy, 8, 15, 12), 0), 0)
            Case False
                d2 = JdToDay(HebDateToJd(HebrewDate(Hy, 7, 15, 12), 0), 0)
        End Select
        Return (Gim(d1, True) + ss + Gim(d2, True)).Replace("׳", "")
    End Function

    ''' <summary>
    ''' Converts a day number to a Hebrew date, with the time of day in Hours. JD is first clamped
    ''' into 347997.5–2540000, which keeps the year estimate a little above 6000 at most, inside the
    ''' 7000-entry table.
    ''' </summary>
    Public Function JdToHebDate(JD As Double, TimeZone As Single) As Hebrew_Date
        If JdFirstDayOfYear(1) = 0 Then SetJdFirstDayOfYear()
        Dim tReturn As Hebrew_Date
        Dim JD_Max As Double = 2540000
        Dim JD_Min As Double = 347997.5

        If JD >= JD_Max Then JD = JD_Max
        If JD < JD_Min Then JD = JD_Min

        Dim Days As Integer

        ' TimeZone hours are added before the split, so the date and Hours are local. Hours is
        ' Fnw1 of JD + 0.5 scaled by 24. Days counts whole days from the first day of year 1, so
        ' Days 0 is 1 Tishrei of year 1.
        JD = JD + TimeZone / 24
        tReturn.Hours = Fnw1(JD + 0.5) * 24
        Days = Int(JD + 0.5) - 347998
        Dim Y As Double
        Dim Move As Double
        Dim HYear As Short
        Dim MonthDays(13) As Short
        Dim HMonth As Short
        Dim DayOfMonthEnd As Integer
        Dim MonthEnd As Short

        Y = 365.2422118946605

        ' The year is estimated from an average year length of 365.2422… days. The +2 matters
        ' because the loop below can only step backwards, so an estimate below the true year would
        ' never be corrected. Example: Days 0 gives an estimate of 2, and the loop steps back to
        ' year 1, where Move is 0.
        HYear = CInt(Days / Y) + 2
        tReturn.Year = HYear
        Move = JdFirstDayOfYear(tReturn.Year) - 347998


        Do While Days < Move
            tReturn.Year -= 1
            Move = JdFirstDayOfYear(tReturn.Year) - 347998
        Loop
        ' Months are then walked from 1, adding each month's length to DayOfMonthEnd until Days
        ' falls inside one. MonthEnd stops the walk at 12 or 13 depending on the year type.
        SetNumDaysMonth(tReturn.Year, MonthDays)

        DayOfMonthEnd = Move

        If IsLeap(tReturn.Year) Then MonthEnd = 13 Else MonthEnd = 12

        For HMonth = 1 To MonthEnd
            tReturn.Month = HMonth
            If Days < DayOfMonthEnd + MonthDays(HMonth) Then Exit For

            DayOfMonthEnd = DayOfMonthEnd + MonthDays(HMonth)
        Next

        ' Day is the 1-based offset of Days into the month found.
        tReturn.Day = Days - DayOfMonthEnd + 1

        Return tReturn

    End Function

    ''' <summary>
    ''' Splits JdToHebDate's result into ByRef parts, adding Summer to TimeZone. A JD of exactly
    ''' 1.0E+50 returns at once and leaves every output as the caller set it.
    ''' </summary>
    Public Sub NJDTHD(JD As Double, TimeZone As Single, Summer As Short, ByRef Hy As Short, ByRef Hm As Short, ByRef Hd As Short, ByRef Hrs As Single)
        If JD = 1.0E+50 Then Exit Sub
        Dim Ans As Hebrew_Date = JdToHebDate(JD, TimeZone + Summer)
        Hy = Ans.Year
        Hm = Ans.Month
        Hd = Ans.Day
        Hrs = Ans.Hours
    End Sub

    ''' <summary>
    ''' Inverse of JdToHebDate. It takes the year's first day number, adds the lengths of all
    ''' earlier months and then Day − 1, and finally adds (Hours − 12 − TimeZone)/24. Example: 1
    ''' Tishrei of year 2 at Hours 12, zone 0 gives exactly JdFirstDayOfYear(2). Days past a month's
    ''' end are not checked and simply run into later days; years outside 1–7000 raise an index
    ''' exception.
    ''' </summary>
    Public Function HebDateToJd(HebDate As Hebrew_Date, TimeZone As Single) As Double
        If JdFirstDayOfYear(1) = 0 Then
            SetJdFirstDayOfYear()
        End If
        Dim d As Double = JdFirstDayOfYear(HebDate.Year)
        Dim m As Short
        Dim monthC(13) As Short

        SetNumDaysMonth(HebDate.Year, monthC)
        For m = 1 To HebDate.Month - 1
            d = d + monthC(m)
        Next

        d = d + HebDate.Day - 1
        d = d + (HebDate.Hours - 12 - TimeZone) / 24
        Return d

    End Function

    ''' <summary>
    ''' TimeZone is applied twice: once when the day number is built and again when JdToDate turns
    ''' it back into local time.
    ''' </summary>
    Public Function HebDateToDate(HebDate As Hebrew_Date, TimeZone As Single) As Date
        Return JdToDate(HebDateToJd(HebDate, TimeZone), TimeZone)

    End Function
    ''' <summary>
    ''' Keeps a month number pointing at the same month when moving between years of different
    ''' types. From leap to common, months above 6 go down one (Adar II 7 → Adar 6, Nisan 8 → 7).
    ''' From common to leap, months above 5 go up one (Adar 6 → Adar II 7). A leap year's Adar I (6)
    ''' stays 6 in a common year.
    ''' </summary>
    Public Function KeepSameHebMonth(LastHyear As Short, NewHyear As Short, Hmonth As Short) As Short
        Const IsLeapYear = "מעוברת"
        Const NotLeapYear = "פשוטה"

        If SignYear(NewHyear) = NotLeapYear And SignYear(LastHyear) = IsLeapYear And Hmonth > 6 Then
            Return Hmonth - 1
        ElseIf SignYear(NewHyear) = IsLeapYear And SignYear(LastHyear) = NotLeapYear And Hmonth > 5 Then
            Return Hmonth + 1
        Else
            Return Hmonth
        End If

    End Function
    Public Function HebDateToCivilDate(HebDate As Hebrew_Date, TimeZone As Single) As Civil_Date
        Return JdToCivilDate(HebDateToJd(HebDate, TimeZone), TimeZone)
    End Function

    Public Function HebDateToDay(HebDate As Hebrew_Date, TimeZone As Single) As Short
        Return JdToDay(HebDateToJd(HebDate, TimeZone), TimeZone)
    End Function

    Public Function HebrewDate(Hy As Short, Hm As Short, Hd As Short, Hrs As Double) As Hebrew_Date
        Dim tReturn As Hebrew_Date
        tReturn.Year = Hy
        tReturn.Month = Hm
        tReturn.Day = Hd
        tReturn.Hours = Hrs

        Return tReturn

    End Function


    ''' <summary>
    ''' Formats the Hebrew date of JD at TP. NJDTHD fills its outputs in year, month, day order, so
    ''' Wdd receives the day of the month, not a weekday. Mode 0 includes the year, Mode 1 leaves it
    ''' out, and any other Mode returns an empty string. Years of 0 or less give the fixed text
    ''' "לפני הבריאה".
    ''' </summary>
    Public Function HebDate(JD As Double, TP As PlaceProperties, Mode As Short) As String
        Dim YY, Wdd, MH As Short
        Dim H As Single = 0
        NJDTHD(JD, TP.nTimeZone, TP.nSummer, YY, MH, Wdd, H)
        Dim C As String = ""
        If YY <= 0 Then
            C = "לפני הבריאה"
            Return C
        End If
        Dim Temp As String, Temp1 As String
        Temp = HebMonthName(YY, MH)
        Temp1 = Gim(YY, True)

        Select Case Mode

            Case 0
                C = Gim(Wdd, True) & " ב" & Temp & " " & Temp1
            Case 1
                C = Gim(Wdd, True) & " ב" & Temp
        End Select
        Return C

    End Function

    ''' <summary>
    ''' Returns the month name followed by the Gim(…, False) year text, with a leading "התש" in that
    ''' text shortened to "תש".
    ''' </summary>
    Public Function Heb_Month_a_Year(JD As Double, TP As PlaceProperties) As String
        Dim YY, Wdd, MH As Short, H As Single = 0
        NJDTHD(JD, TP.nTimeZone, TP.nSummer, YY, MH, Wdd, H)
        Dim C As String = ""
        If YY <= 0 Then
            C = "לפני הבריאה"
            Return C
        End If
        Dim Ans As String
        Dim B As String
        Dim Temp As String, ss As String
        Temp = HebMonthName(YY, MH)
        B = Gim(YY, False)
        Ans = Temp
        ss = Ans & " " & B.Replace("התש", "תש")
        Return ss


    End Function
#Region "diffrent lang"

    ''' <summary>
    ''' Scans dtDescriptionDictionary for the first row whose trimmed Source equals the trimmed Str.
    ''' SelLanguage 1 takes the Hebrew column and 0 the English one. No match, or any other language
    ''' value, returns Str unchanged.
    ''' </summary>
    Friend Function Translate_Day_Description(Str As String, SelLanguage As Byte) As String
        Dim Ans As String = Str
        For index As Short = 0 To dtDescriptionDictionary.Rows.Count - 1
            Dim dr As DataRow = dtDescriptionDictionary.Rows(index)
            If dr("Source").ToString().Trim = Str.Trim Then
                Select Case SelLanguage
                    Case 1 : Ans = dr("Hebrew")
                    Case 0 : Ans = dr("English")
                End Select
                Exit For
            End If
        Next
        Return Ans
    End Function

#End Region

#Region "HebDate"

    ''' <summary>
    ''' KeepSameHebMonth compares these two return words against its own constants, so the texts
    ''' must stay identical in both places.
    ''' </summary>
    Public Function SignYear(Hyear As Short) As String
        If IsLeap(Hyear) Then
            Return "מעוברת"
        Else
            Return "פשוטה"
        End If
    End Function
    ''' <summary>
    ''' vbEmpty is 0, so both conversions use zone 0. Language 1 gives "day month year" in Hebrew,
    ''' with the first two characters of the year text removed, so that text must be at least two
    ''' characters long. Any other value gives "day-EnglishMonth-year", e.g. "15-Nisan-5785".
    ''' </summary>
    Public Function DateToHebDateStr(MyDate As Date, Language As Byte) As String
        Dim H As Hebrew_Date = JdToHebDate(DateToJD(MyDate, vbEmpty), vbEmpty)
        Select Case Language
            Case 1
                Dim B As String = Gim(H.Year, True)
                Return Gim(H.Day, True) & " " & HebMonthName(H.Year, H.Month) & " " & B.Substring(2, B.Length - 2)
            Case Else

                Return H.Day.ToString() & "-" & HebMonthNameEng(H.Year, H.Month) & "-" & H.Year.ToString()
        End Select
    End Function
    Public Function DateToHebrew_Date(MyDate As Date, TimeZone As Single) As Hebrew_Date
        Return JdToHebDate(DateToJD(MyDate, TimeZone), TimeZone)
    End Function
    Public Function CivilDateToHebrew_Date(MyDate As Civil_Date, TimeZone As Single) As Hebrew_Date
        Return JdToHebDate(CivilDateToJD(MyDate, TimeZone), TimeZone)
    End Function

    'MonthsCount is the month number in this year
    Public Function GetMonthsInYear(Hyear As Short) As Short
        If Not IsLeap(Hyear) Then Return 12 Else Return 13
    End Function

    ''' <summary>
    ''' Builds a title for a span of days. It shows the start month, then " - " and the end month
    ''' when they differ. If withYear is set it adds the start year text, plus "-" and the last
    ''' three characters of the end year text when that differs. "מנחם " and "ה׳" are removed so
    ''' that Av and the year appear in short form.
    ''' </summary>
    Public Function HebrewMonthTitle(FirstDayHebDate As Hebrew_Date, LastDayHebDate As Hebrew_Date, withYear As Boolean) As String

        Dim MStr As String = HebMonthName(FirstDayHebDate.Year, FirstDayHebDate.Month).Replace("מנחם ", "")
        Dim YStr As String = Gim(FirstDayHebDate.Year, True).Replace("ה׳", "")

        Dim MStrOrg As String = MStr
        MStr = HebMonthName(LastDayHebDate.Year, LastDayHebDate.Month).Replace("מנחם ", "")
        Dim YStrEnd As String = Gim(LastDayHebDate.Year, True).Replace("ה׳", "")
        If YStrEnd = YStr Then YStrEnd = "" Else YStrEnd = "-" & Right(YStrEnd, 3)

        If MStrOrg <> MStr Then MStrOrg = MStrOrg & " - " & MStr
        If withYear Then MStrOrg = MStrOrg & " " & YStr & YStrEnd
        Return MStrOrg

    End Function

    ''' <summary>
    ''' Index 0 holds the generic word and the last element is blank, so month 13 in a common year
    ''' or month 14 in a leap year returns "". The Static arrays are built once per process.
    ''' </summary>
    Public Function HebMonthName(Hyear As Short, Hmonth As Short) As String
        Static MonthStr() As String = {"חודש", "תשרי", "מרחשוון", "כסליו", "טבת", "שבט", "אדר", "ניסן", "אייר", "סיוון",
                                       "תמוז", "מנחם אב", "אלול", ""}
        Static MonthStrLeap() As String = {"חודש", "תשרי", "מרחשוון", "כסליו", "טבת", "שבט", "אדר א'", "אדר ב'",
                                           "ניסן", "אייר", "סיוון", "תמוז", "מנחם אב", "אלול", ""}
        If IsLeap(Hyear) Then
            Return MonthStrLeap(Hmonth)
        Else
            Return MonthStr(Hmonth)
        End If
    End Function


    ''' <summary>
    ''' Reverse of HebMonthName using the same lists. A name that is not found returns 0, the same
    ''' index as the generic entry.
    ''' </summary>
    Public Function HebMonthNumber(Hyear As Short, HmonthName As String) As Short
        Static MonthStr() As String = {"חודש", "תשרי", "מרחשוון", "כסליו", "טבת", "שבט", "אדר", "ניסן", "אייר", "סיוון",
                                       "תמוז", "מנחם אב", "אלול", ""}
        Static MonthStrLeap() As String = {"חודש", "תשרי", "מרחשוון", "כסליו", "טבת", "שבט", "אדר א'", "אדר ב'",
                                           "ניסן", "אייר", "סיוון", "תמוז", "מנחם אב", "אלול", ""}
        If IsLeap(Hyear) Then
            For l As Short = 0 To MonthStrLeap.Length - 1
                If HmonthName = MonthStrLeap(l) Then Return l
            Next
        Else
            For c As Short = 0 To MonthStr.Length - 1
                If HmonthName = MonthStr(c) Then Return c
            Next
        End If

        Return 0

    End Function

    ''' <summary>
    ''' In a leap year months 7–12 move up one slot. The copy runs from the top down so that each
    ''' entry is read before it is overwritten. Adar A and Adar B then fill slots 6 and 7, so leap
    ''' month 8 returns "Nisan".
    ''' </summary>
    Public Function HebMonthNameEng(Hyear As Short, Hmonth As Short) As String
        Dim MonthStr(14) As String
        MonthStr(0) = "Month"
        MonthStr(1) = "Tishre"
        MonthStr(2) = "Heshvan"
        MonthStr(3) = "Kislev"
        MonthStr(4) = "Teveth"
        MonthStr(5) = "Shevat"
        MonthStr(6) = "Adar"
        MonthStr(7) = "Nisan"
        MonthStr(8) = "Iyyar"
        MonthStr(9) = "Sivan"
        MonthStr(10) = "Tamuz"
        MonthStr(11) = "Av"
        MonthStr(12) = "Elul"
        MonthStr(13) = ""
        If IsLeap(Hyear) Then
            For I As Short = 13 To 8 Step -1
                MonthStr(I) = MonthStr(I - 1)
            Next
            MonthStr(6) = "Adar A"
            MonthStr(7) = "Adar B"
            MonthStr(14) = ""
        End If

        Return MonthStr(Hmonth)
    End Function
    Public Function HebMonthsCount(Hyear As Short)
        If IsLeap(Hyear) Then
            Return 13
        Else
            Return 12
        End If
    End Function

    ''' <summary>
    ''' Parses a "|"-separated string into the seven DayNamePro flags. An empty string returns
    ''' MyDayNamePro untouched, and fewer than 14 parts turns on EruvTavshilin only. Otherwise only
    ''' positions 1, 3, …, 13 are read with CBool, in the order EruvTavshilin, Hilulot, Nesieem,
    ''' ShabatMevarchin, YmeRoshChodesh, Zioni, Shovavim. The even positions are ignored, and text
    ''' that CBool cannot convert raises an exception.
    ''' </summary>
    Public Function StringToDayNamePro(str As String) As DayNamePro
        Dim MyDayNamePro As DayNamePro
        Dim strs() As String = Split(str, "|")
        If str = "" Then
            Return MyDayNamePro
        End If
        If strs.Length < 14 Then
            MyDayNamePro.EruvTavshilin = True
            MyDayNamePro.Hilulot = False
            MyDayNamePro.Nesieem = False
            MyDayNamePro.ShabatMevarchin = False
            MyDayNamePro.YmeRoshChodesh = False
            MyDayNamePro.Zioni = False
            MyDayNamePro.Shovavim = False
            Return MyDayNamePro
        End If
        MyDayNamePro.EruvTavshilin = CBool(strs(1))
        MyDayNamePro.Hilulot = CBool(strs(3))
        MyDayNamePro.Nesieem = CBool(strs(5))
        MyDayNamePro.ShabatMevarchin = CBool(strs(7))
        MyDayNamePro.YmeRoshChodesh = CBool(strs(9))
        MyDayNamePro.Zioni = CBool(strs(11))
        MyDayNamePro.Shovavim = CBool(strs(13))
        Return MyDayNamePro
    End Function

    ''' <summary>
    ''' Appends the eruv text to C when weekday Wd (7 is Saturday) marks an eve whose festival days
    ''' run into Saturday. By Chag's rules, with Chool a Wednesday 14 Tishrei is followed by
    ''' festival days on Thursday and Friday (15–16). Without Chool only Thursday is a festival, so
    ''' the Wednesday cases need Chool while the Thursday cases (20 Nisan, 5 Sivan) apply in both
    ''' settings. Apostrophes are removed from the month name before matching.
    ''' </summary>
    Public Function EruvTavshilin(Hdate As Hebrew_Date, Wd As Short, Chool As Boolean, C As String) As String

        Dim NewMonthStr As String = Replace(HebMonthName(Hdate.Year, Hdate.Month), "'", "")

        Select Case NewMonthStr
            Case "תשרי"
                If Chool And Wd = 4 Then
                    Select Case Hdate.Day
                        Case 14, 21 : C = AddComma(C, "עירוב תבשילין")
                    End Select
                End If
            Case "ניסן"
                If Chool Then
                    If Wd = 4 Then
                        Select Case Hdate.Day
                            Case 14, 20 : C = AddComma(C, "עירוב תבשילין")
                        End Select
                    End If
                End If

                If Wd = 5 Then
                    Select Case Hdate.Day
                        Case 20 : C = AddComma(C, "עירוב תבשילין")
                    End Select
                End If

            Case "סיוון", "סיון"
                If Wd = 5 Then
                    Select Case Hdate.Day
                        Case 5 : C = AddComma(C, "עירוב תבשילין")
                    End Select
                End If
            Case "אלול"
                If Wd = 4 Then
                    Select Case Hdate.Day
                        Case 29 : C = AddComma(C, "עירוב תבשילין")
                    End Select
                End If

        End Select

        Return C
    End Function

    ''' <summary>
    ''' Adds the blessing text on a Saturday falling on day 23 to 29 of any month except Elul; day
    ''' 30 is excluded. Example: a Saturday on 25 Kislev adds it.
    ''' </summary>
    Public Function Mevarchin(Hdate As Hebrew_Date, Wd As Short, C As String) As String


        Dim NewMonthStr As String = HebMonthName(Hdate.Year, Hdate.Month)

        Select Case NewMonthStr

            Case "אלול" : C = C

            Case Else : If Hdate.Day >= 23 And Hdate.Day <> 30 And Wd = 7 Then C = AddComma(C, "מברכין החודש")
        End Select


        Return C
    End Function

    ''' <summary>
    ''' Appends memorial texts from a fixed list of days for each month. Some months accept two
    ''' spellings of their name, and months with empty cases add nothing.
    ''' </summary>
    Public Function Hilulot(Hdate As Hebrew_Date, Wd As Short, C As String) As String
        Dim NewMonthStr As String = Replace(HebMonthName(Hdate.Year, Hdate.Month), "'", "")

        Select Case NewMonthStr

            Case "תשרי"

            Case "מרחשוון", "חשוון"
                Select Case Hdate.Day
                    Case 11 : C = AddComma(C, "יום פטירת רחל אמנו")
                    Case 20 : C = AddComma(C, "הילו' רבי מרדכי שרעבי זיע״א")
                End Select
            Case "כסליו", "כסלו"
            Case "טבת"
                Select Case Hdate.Day : Case 20 : C = AddComma(C, "הילולת הרמב״ם זיע״א")
                End Select
            Case "שבט"
                Select Case Hdate.Day
                    Case 4 : C = AddComma(C, "הילולת הבבא סאלי זיע״א")
                    Case 10 : C = AddComma(C, "הילולת הרש״ש זיע״א")
                End Select
            Case "אדר א"
            Case "אדר", "אדר ב"
            Case "ניסן"
                Select Case Hdate.Day
                    Case 1
                    Case 13 : C = AddComma(C, "הילולת מרן הבית יוסף זיע״א")
                End Select
            Case "אייר"
                Select Case Hdate.Day
                    Case 14 : C = AddComma(C, "הילולת רבי מאיר בעל הנס זיע״א")
                    Case 18 : C = AddComma(C, "הילולת רשב״י זיע״א")
                End Select
            Case "סיוון", "סיון"
            Case "תמוז"
                Select Case Hdate.Day
                    Case 15 : C = AddComma(C, "הילולת ״אור החיים״ הקדוש זיע״א")
                    Case 21 : C = AddComma(C, "הילולת הצדיק משטפנשט זיע״א")
                End Select
            Case "מנחם אב", "אב"
                Select Case Hdate.Day : Case 5 : C = AddComma(C, "הילולת האר״י הקדוש זיע״א")
                End Select
            Case "אלול"
                Select Case Hdate.Day
                    Case 13 : C = AddComma(C, "הילולת הבן איש חי זיע״א")
                    Case 24 : C = AddComma(C, "הילולת החפץ חיים זיע״א")
                End Select

        End Select


        Return C
    End Function
    ''' <summary>
    ''' On a Saturday from day 23 onwards (Elul excluded), appends the weekday or weekdays of the
    ''' coming new month, found with HebDateToDay at Hours 12, zone 0. A 29-day month gives one day,
    ''' day 1 of the next month; a 30-day month gives day 30 and day 1. Elul is the last month in
    ''' both year types, so excluding it keeps Month + 1 inside the same year.
    ''' </summary>
    Public Function YmeRoshChodedh(Hdate As Hebrew_Date, Wd As Short, Chool As Boolean, C As String) As String
        Dim Hdate1 As New Hebrew_Date
        With Hdate

            Hdate1.Year = Hdate.Year
            Hdate1.Hours = 12

            Dim NewMonthStr As String = HebMonthName(Hdate.Year, Hdate.Month)

            Select Case NewMonthStr

                Case "אלול" : YmeRoshChodedh = C

                Case Else
                    If Hdate.Day >= 23 And Wd = 7 Then
                        If HebMonthDaysCount(Hdate.Year, Hdate.Month) = 29 Then
                            Hdate1.Month = Hdate.Month + 1
                            Hdate1.Day = 1
                            Dim strAddComma As String = "ר""ח ביום " & Gim(HebDateToDay(Hdate1, 0), True)
                            C = AddComma(C, strAddComma)
                        Else
                            Dim d As Byte
                            Dim strAddComma As String
                            Hdate1.Month = Hdate.Month
                            Hdate1.Day = 30
                            d = HebDateToDay(Hdate1, 0)
                            strAddComma = "ר""ח ביום " & Gim(d, True)
                            Hdate1.Month = Hdate.Month + 1
                            Hdate1.Day = 1
                            d = HebDateToDay(Hdate1, 0)
                            strAddComma = strAddComma & " וביום " & Gim(d, True)
                            C = AddComma(C, strAddComma)
                        End If
                    End If
            End Select


        End With
        YmeRoshChodedh = C
    End Function
    ''' <summary>
    ''' Return Hebrew Custom like Rosh Chodesh, Hanukkah, Purim, Pesach, Holocaust...
    ''' </summary>
    ''' <param name="Hdate">Hebrew_Date</param>
    ''' <param name="Wd">day num 1-7</param>
    ''' <param name="Chool"></param>
    ''' <param name="SelNusach">Nusach abbreviation</param>
    ''' <param name="DayNameProString">string = DayNamePro</param>
    ''' <returns>Hebrew string that descript the day by its Custom</returns>
    Public Function HebDayName(Hdate As Hebrew_Date, Wd As Short, Chool As Boolean, Optional SelNusach As String = "אשכנז",
                               Optional DayNameProString As String = "") As String

        ' Builds the day label in X in stages: generic new-month labels by day number, then
        ' month-specific cases that replace X, then the optional additions selected by
        ' DayNameProString. Each later stage overwrites or appends to the earlier ones, so the
        ' order of these steps decides the final text.
        Dim X As String
        Dim D1 As Short
        Dim HebMonth As String
        Dim DayNamePro As CSS.DayNamePro = ModHebDate.StringToDayNamePro(DayNameProString)

        X = ""
        With Hdate

            ' Day 1 checks the previous month's length: after a 30-day month, day 30 was the first
            ' day of the new month, so day 1 is labelled as the second. Day 29 is labelled as the
            ' eve whatever the month's length. The month-specific cases below may replace any of
            ' these labels.
            Select Case .Day
                Case 29
                    X = "ערב ר״ח"
                Case 30
                    X = "א׳ דר״ח"
                    If Wd = 7 Then X = "שבת ר״ח"
                Case 1
                    D1 = HebMonthDaysCount(.Year, .Month - 1)
                    If D1 = 30 Then X = "ב׳ דר״ח" Else X = "ר״ח"
                    If Wd = 7 Then X = "שבת ר״ח"
            End Select

            ' Removing the apostrophes turns "אדר א'" and "אדר ב'" into the "אדר א" and "אדר ב"
            ' cases below.
            HebMonth = Replace(HebMonthName(.Year, .Month), "'", "")
            Select Case HebMonth
                Case "תשרי"
                    Select Case .Day
                        Case 1 : If Wd = 7 Then X = "א׳ דר״ה בשבת" Else X = "א׳ דר״ה"
                        Case 2 : X = "ב׳ דר״ה"
                        ' Tishrei 3 on a Saturday gets an empty label, and Tishrei 4 on a Sunday
                        ' (weekday 1) gets the postponed fast instead.
                        Case 3 : If Wd = 7 Then X = "" Else X = "צום גדליה"
                        Case 4 : If Wd <> 1 Then X = "" Else X = "צום גדליה נדחה"
                        Case 9 : X = "ערב יום כיפור"
                        Case 10 : X = "יום כיפור"
                        Case 14 : X = "ערב סוכות"
                        Case 15 : If Wd = 7 Then X = "א׳ דסוכות בשבת" Else X = "א׳ דסוכות"
                        Case 16, 17, 18, 19, 20
                            If .Day = 16 And Chool Then
                                X = "ב׳ דסוכות"
                            Else
                                If Wd = 7 Then X = "שבת חוה״מ סוכות" Else X = "חוה״מ סוכות"
                            End If
                        Case 21 : X = "הושענא רבא"
                        Case 22 : If Chool Then X = "שמ״ע" Else X = "שמ״ת"
                        Case 23 : If Chool Then X = "שמ״ת" Else X = "אסרו חג"
                    End Select

                Case "מרחשוון", "חשוון"
                    ' Uses Contains rather than equality, so any nusach text that includes "אשכנז"
                    ' qualifies. Monday (2) and Thursday (5) each have their own list of days.
                    If SelNusach.Contains("אשכנז") Then
                        Select Case Wd
                            Case 2
                                Select Case .Day
                                    Case 5, 6, 8, 10 : X = "תענית שני קמא"
                                    Case 12, 13, 15, 17 : X = "תענית שני בתרא"
                                End Select
                            Case 5
                                Select Case .Day
                                    Case 8, 9, 11, 13 : X = "תענית חמישי"
                                End Select
                        End Select
                    End If

                    Select Case .Day
                        Case 7 : If Not Chool Then X = "שאילת גשמים בא״י"
                        Case 61
                            If SelNusach = "ספרדי" Then
                                X = "בערב אומרים ברך עלינו"
                            Else
                                X = "בערב אומרים ותן טל ומטר"
                            End If

                    End Select
                Case "כסליו", "כסלו"
                    Select Case .Day
                        Case 19
                            If SelNusach = "חבד" Then X = "חג הגאולה"
                        ' Day − 24 gives the Hanukkah day number: 25 → 1, up to 30 → 6.
                        Case 25, 26, 27, 28 : X = Gim(Hdate.Day - 24, True) & " דחנוכה"
                        Case 29 : X = Gim(Hdate.Day - 24, True) & " דחנוכה ערב ר״ח"
                        Case 30 : X = Gim(Hdate.Day - 24, True) & " דחנוכה ר״ח"
                    End Select

                Case "טבת"
                    ' Tevet continues the Hanukkah count from Kislev's length D; DN is 1 when
                    ' Kislev had 30 days. With D = 30, Tevet 1 is day 7 (1 + 1 + 5) and Tevet 2 is
                    ' the eighth day. With D = 29, Tevet 1 is day 6, Tevet 2 the seventh and Tevet
                    ' 3 the eighth.
                    Dim D As Short = HebMonthDaysCount(.Year, 3)
                    Dim DN As Short = D - 29
                    Select Case .Day
                        Case 1 : X = Gim(Hdate.Day + DN + 5, True) & " דחנוכה ר״ח"
                        Case 2 : If D = 30 Then X = "זאת חנוכה" Else X = "ז׳ דחנוכה"
                        Case 3 : If D = 30 Then X = "" Else X = "זאת חנוכה"
                        Case 10 : X = "צום העשירי"
                    End Select
                Case "שבט"
                    Select Case .Day : Case 15 : X = "ראש השנה לאילנות"
                    End Select
                Case "אדר א"
                    Select Case .Day
                        Case 14 : X = "פורים קטן"
                        Case 15 : X = "שושן פורים קטן"
                    End Select
                Case "אדר", "אדר ב"
                    Select Case .Day
                        ' 11 Adar on a Thursday gets the early fast, and 13 Adar is skipped when
                        ' it falls on a Saturday.
                        Case 11 : If Wd = 5 Then X = "תענית אסתר מוקדם"
                        Case 13 : If Wd <> 7 Then X = "תענית אסתר"
                        Case 14 : X = "פורים"
                        Case 15 : X = "שושן פורים"
                    End Select
                Case "ניסן"
                    Select Case .Day
                        Case 1
                            If DayNamePro.Nesieem Then
                                X = "ר״ח, ברכת האילנות, פרשת הנשיאים יום א׳"
                            Else

                                X = "ר״ח"
                            End If
                        Case 2 To 11
                            If DayNamePro.Nesieem Then X = "פ. הנשיאים יום " & Gim(.Day, True)

                        Case 12
                            If Wd = 5 Then
                                If DayNamePro.Nesieem Then X = "פ. הנשיאים יום י״ב, בערב ביעור חמץ"
                            Else
                                If DayNamePro.Nesieem Then X = "פ. הנשיאים יום י״ב"
                            End If
                        Case 13 : If Wd <> 6 Then X = "בערב בדיקת חמץ"
                        Case 14 : If Wd = 7 Then X = "ערב פסח שחל בשבת" Else X = "ערב פסח"
                        Case 15 : If Wd = 7 Then X = "א׳ דפסח בשבת" Else X = "א׳ דפסח"
                        Case 16, 17, 18, 19, 20
                            If .Day = 16 And Chool Then
                                X = "ב׳ דפסח"
                            Else
                                If Wd = 7 Then X = "שבת חוה״מ פסח" Else X = "חוה״מ פסח"
                            End If
                        Case 21 : X = "ז׳ דפסח"
                        Case 22 : If Chool Then X = "ח׳ דפסח" Else X = "אסרו חג"
                        ' "Not Wd = 7" parses as Not (Wd = 7), and And binds tighter than AndAlso,
                        ' so the test reads Zioni AndAlso (Wd ≠ 7 And Wd ≠ 1). So 27 Nisan is
                        ' marked unless it falls on Saturday or Sunday, and 28 Nisan only when it
                        ' is a Monday.
                        Case 27 : If DayNamePro.Zioni AndAlso Not Wd = 7 And Not Wd = 1 Then X = "יום השואה והגבורה"
                        Case 28 : If DayNamePro.Zioni AndAlso Wd = 2 Then X = "יום השואה והגבורה"
                    End Select
                Case "אייר"
                    If SelNusach.Contains("אשכנז") Then
                        Select Case Wd
                            Case 2
                                Select Case .Day
                                    Case 5, 7, 8, 10 : X = "תענית שני קמא"
                                    Case 12, 14, 15, 17 : X = "תענית שני בתרא"
                                End Select
                            Case 5
                                Select Case .Day
                                    Case 8, 10, 11, 13 : X = "תענית חמישי"
                                End Select
                        End Select
                    End If
                    ' Moves the memorial and independence days according to the weekday. For
                    ' example, 4 Iyar on a Thursday (5) becomes the early independence day, and 5
                    ' Iyar on a Monday the late memorial day. Day 28 is marked whatever the
                    ' weekday.
                    If DayNamePro.Zioni Then
                        Select Case .Day
                            Case 2 : If Wd = 4 Then X = "יום הזכרון מוקדם"
                            Case 3 : Select Case Wd : Case 4 : X = "יום הזכרון מוקדם" : Case 5 : X = "יום העצמאות מוקדם"
                                End Select
                            Case 4
                                Select Case Wd : Case 2, 3, 4 : X = "יום הזכרון" : Case 5 : X = "יום העצמאות מוקדם"
                                End Select
                            Case 5 : Select Case Wd : Case 2 : X = "יום הזכרון מאוחר" : Case 4 : X = "יום העצמאות"
                                End Select
                            Case 6 : If Wd = 3 Then X = "יום העצמאות"
                            Case 28 : X = "יום שחרור ירושלים"
                        End Select
                    End If
                    ' Runs last within the month, so 14 and 18 Iyar replace any fast or Zioni
                    ' label set above; a Monday 14 Iyar, for example, ends as "פסח שני".
                    Select Case .Day
                        Case 14 : X = "פסח שני"
                        Case 18 : X = "ל״ג בעומר"
                    End Select

                Case "סיוון", "סיון"
                    Select Case .Day
                        Case 5 : X = "ערב שבועות"
                        Case 6 : X = "א׳ דשבועות"
                        Case 7 : If Chool Then X = "ב׳ דשבועות" Else X = "אסרו חג"

                    End Select

                Case "תמוז"
                    Select Case .Day
                        ' These cases append to X rather than replace it, keeping any generic
                        ' label already set.
                        Case 17 : If Wd <> 7 Then X = X & "צום י״ז בתמוז"

                        Case 18 : If Wd = 1 Then X = X & "צום י״ז בתמוז נדחה"

                    End Select
                Case "מנחם אב", "אב"
                    Select Case .Day
                        Case 8 : If Wd <> 7 Then X = X & "ערב תשעה באב"
                        Case 9 : If Wd <> 7 Then X = X & "צום תשעה באב"
                        Case 10 : If Wd = 1 Then X = X & "צום תשעה באב נדחה"
                        Case 15 : X = "ט״ו באב"
                    End Select
                Case "אלול"
                    Select Case .Day
                        ' Sephardi selichot start on 2 Elul, or on 3 Elul when 2 Elul is a
                        ' Saturday (3 Elul is then a Sunday).
                        Case 2 : If Wd <> 7 And SelNusach = "ספרדי" Then X = "התחלת סליחות לספרדים"
                        Case 3 : If Wd = 1 And SelNusach = "ספרדי" Then X = "התחלת סליחות לספרדים"

                        ' For any other nusach value, the first selichot day is the Sunday that
                        ' falls on 21–26 Elul.
                        Case 21, 22, 23, 24, 25, 26
                            If Wd = 1 And SelNusach <> "ספרדי" Then X = "א׳ דסליחות"
                        Case 29 : X = "ערב ראש השנה"

                    End Select
            End Select


        End With
        ' The optional additions run in this fixed order and each appends through AddComma, so
        ' their texts follow the base label in this order.
        If DayNamePro.EruvTavshilin Then X = EruvTavshilin(Hdate, Wd, Chool, X)
        If DayNamePro.ShabatMevarchin Then X = Mevarchin(Hdate, Wd, X)
        If DayNamePro.Hilulot Then X = Hilulot(Hdate, Wd, X)
        If DayNamePro.YmeRoshChodesh Then X = YmeRoshChodedh(Hdate, Wd, Chool, X)


        ' Shovavim is added only on a Monday or Thursday, and only when the first word of the
        ' week's portion, taken from Parasha, is one of the six listed.
        If DayNamePro.Shovavim And (Wd = 2 Or Wd = 5) Then
            Dim parasha As String = Split(ModHebDate.Parasha(Hdate, Chool), " ")(0)
            Select Case parasha
                Case "שמות", "וארא", "בא", "בשלח", "יתרו", "משפטים"
                    X = AddComma(X, "שובבי״ם")
            End Select
        End If
        Return X
    End Function

    ''' <summary>
    ''' Joins with ", " unless SrcStr is empty, so the first addition gets no leading comma.
    ''' </summary>
    Public Function AddComma(SrcStr As String, AddStr As String) As String
        If SrcStr <> "" Then
            SrcStr = SrcStr & ", " & AddStr

        Else
            SrcStr = AddStr
        End If
        Return SrcStr
    End Function

#End Region

#Region "Parasha"
    ''' <summary>
    ''' Number of the week in the Hebrew year of the given date.
    ''' </summary>
    Public Function HebWeeksNum(MyHebDate As Hebrew_Date) As Short
        ' Counts whole weeks since 1 Tishrei, with weeks turning over on Sunday. W is the weekday
        ' of 1 Tishrei, and adding W − 1 to the day offset aligns the count. Example: with 1
        ' Tishrei on a Monday (W = 2), offset 5, a Saturday, gives Int(6/7) = 0, and offset 6, the
        ' Sunday, gives 1. Both dates use Hours 12 and zone 0, so the offsets are whole days.
        Dim W As Short

        Dim NewYearFirstDayDate As Integer = HebDateToJd(HebrewDate(MyHebDate.Year, 1, 1, 12), 0)
        W = JdToDay(NewYearFirstDayDate, 0)
        Return Int((HebDateToJd(HebrewDate(MyHebDate.Year, MyHebDate.Month, MyHebDate.Day, 12), 0) -
                NewYearFirstDayDate + W - 1) / 7)
    End Function

    ''' <summary>
    ''' Looks up the weekly portion in a table whose rows are HebWeeksNum values and whose columns
    ''' are YearSimanString plus the year-type word. The table is parsed from the resource once and
    ''' kept in a Static variable. With Chool, the column with " חו״ל" appended overrides the result
    ''' when it is not blank, and the result is trimmed.
    ''' </summary>
    Public Function Parasha(MyHebDate As Hebrew_Date, Chool As Boolean) As String

        Static dTable As DataTable
        If dTable Is Nothing Then
            dTable = ModFiles.ConvertTextToDataTable(My.Resources.Parashot_14_Kinds1, False, False)
        End If


        Dim C As String
        Dim b As Short
        b = HebWeeksNum(MyHebDate)
        C = YearSimanString(MyHebDate.Year)
        Select Case IsLeap(MyHebDate.Year)
            Case Is = False
                C = C & " פשוטה"

            Case Is = True
                C = C & " מעוברת"

        End Select
        Parasha = dTable.Rows(b)(C)
        If Chool Then
            Dim CTemp As String
            CTemp = dTable.Rows(b).Item(C & " חו״ל").ToString()
            If CTemp.Trim <> "" Then Parasha = CTemp
        End If
        Parasha = Parasha.Trim

    End Function

#End Region

#Region "Sphirot HaOmer"

    ''' <summary>
    ''' Counts the months from month 1 of year 1 to month Hm of year Hy, multiplies by LunaDays and
    ''' adds J1_1_1. Each full 19-year cycle has 235 months (12 × 19 plus the 7 leap months from
    ''' IsLeap). Each completed year of the current cycle adds 12, plus one more for each leap
    ''' position. Example: Hy 20, Hm 1 gives 235 months.
    ''' </summary>
    Public Function MoladCivilTime(ByRef Hy As Short, ByRef Hm As Short) As Double
        Const J1_1_1 = 347997.38287037
        Const LunaDays As Double = 29.53059413580247


        Dim YMahzor As Short
        Dim YinM As Short
        YMahzor = Int((Hy - 1) / 19)

        Dim fuzzy As Single

        Dim I As Short
        Dim ChegNum As Short
        fuzzy = Hy - 1 - YMahzor * 19

        ChegNum = 0
        ' The completed years in the current cycle leave remainders 1 to fuzzy when divided by 19,
        ' so IsLeap(I) on the position gives the same answer as IsLeap on the real year.
        For I = 1 To fuzzy
            ChegNum = ChegNum + 12
            If IsLeap(I) Then ChegNum = ChegNum + 1
        Next

        YinM = YMahzor * 235 + ChegNum + Hm - 1
        MoladCivilTime = J1_1_1 + (YinM * (LunaDays))

    End Function

    ''' <summary>
    ''' Uses the same month count as MoladCivilTime, but DaysF1 adds 5 hours and 204 parts to the
    ''' month total instead of J1_1_1. A part is 1/1080 of an hour, so 204 parts are 204/25920 of a
    ''' day. The fraction of DaysF1 yields the hours and parts, and the weekday comes from JdToDay
    ''' at zone 2, summer 0.
    ''' </summary>
    Public Sub MoladLuah(ByRef Hy As Short, ByRef Hm As Short, ByRef DayMol As Short, ByRef HoursMol As Short,
                         ByRef HelekMol As Short, ByRef DaysF1 As Double)
        Const LunaDays As Double = 29.53059413580247

        Dim YMahzor As Short
        Dim YinM As Short
        YMahzor = Int((Hy - 1) / 19)

        Dim fuzzy As Single
        Dim I As Short
        Dim ChegNum As Short

        fuzzy = Hy - 1 - YMahzor * 19
        ChegNum = 0
        For I = 1 To fuzzy
            ChegNum = ChegNum + 12
            If IsLeap(I) Then ChegNum = ChegNum + 1
        Next
        YinM = YMahzor * 235 + ChegNum + Hm - 1


        DaysF1 = (YinM * LunaDays) + 5 / 24 + 204 / 25920
        Dim TP As PlaceProperties = Nothing
        TP.nTimeZone = 2
        TP.nSummer = vbEmpty
        DayMol = JdToDay(DaysF1 + 1.41666666 - 2, TP.nSummer + TP.nTimeZone)

        Dim F As Double = Fnw1(DaysF1)

        HoursMol = Int((F) * 24)


        ' The remainder after the whole hours is converted into parts. Assigning the Double to a
        ' Short rounds it, so the value can reach 1080.
        HelekMol = (F - HoursMol / 24) * 24 * 1080


        ' Rounding up to 1080 parts carries into the hour, 24 hours carries into the next weekday,
        ' and weekday 8 wraps to 1.
        If HelekMol = 1080 Then
            HelekMol = 0
            HoursMol = HoursMol + 1
        End If

        If HoursMol = 24 Then
            HoursMol = 0
            DayMol = DayMol + 1
        End If
        If DayMol = 8 Then DayMol = 1

    End Sub

    ''' <summary>
    ''' Maps an Omer day 1–49 to two names: the day within its week (Num Mod 7, with 0 taken as 7)
    ''' and the week (Int((Num − 1)/7) + 1). Example: Num 10 gives week 2 and day 3, "תפארת
    ''' שבגבורה". Only 0 and values above 49 are rejected.
    ''' </summary>
    Public Function Sphirot(Num As Short) As String

        If Num = 0 Or Num > 49 Then Return ""
        Dim SelSphira As Short
        Dim EtZayn As Short
        Dim ChSphira() As String = {"", "חסד", "גבורה", "תפארת", "נצח", "הוד", "יסוד", "מלכות"}
        EtZayn = Int((Num - 1) / 7) + 1
        SelSphira = Num Mod 7
        If SelSphira = 0 Then SelSphira = 7
        Return ChSphira(SelSphira) & " שב" & ChSphira(EtZayn)
    End Function

#Region "Sphirat HaOmer"
    ''' <summary>
    ''' Builds the Omer count sentence. Days below 20 come from AW; from 20 on they are a tens word
    ''' from AW3 plus "ו" and a unit from AW4. From day 7 on, the weeks and leftover days are added
    ''' after "שהם". Example: 23 gives "עשרים ושלושה יום", three weeks and two days. נוסח chooses
    ''' the final word and the word order; any other value returns an empty string.
    ''' </summary>
    Public Function SphiratHaomer(Num As Short, נוסח As String) As String
        Dim Ans As String = ""
        If Num = 0 Or Num > 49 Then Return ""

        Dim AW1() As String = {"", "שבוע אחד", "שני שבועות", "שלשה שבועות", "ארבעה שבועות", "חמשה שבועות", "ששה שבועות", "שבעה שבועות"}
        Dim AW() As String = {"", "יום אחד", "שני ימים", "שלשה ימים", "ארבעה ימים", "חמשה ימים", "ששה ימים", "שבעה ימים",
                              "שמנה ימים", "תשעה ימים", "עשרה ימים",
                              "אחד עשר יום", "שנים עשר יום",
                              "שלשה עשר יום", "ארבעה עשר יום", "חמשה עשר יום", "ששה עשר יום", "שבעה עשר יום", "שמונה עשר יום",
                              "תשעה עשר יום"}
        Dim AW3() As String = {"", "עשר", "עשרים", "שלושים", "ארבעים"}
        Dim AW4() As String = {"", "אחד", "שנים", "שלושה", "ארבעה", "חמשה", "ששה", "שבעה", "שמונה", "תשעה"}
        Dim EtZayn As Short, YaneySemen As Short
        Dim Aw2 As Short

        Dim Ans1 As String = ""
        Dim ans2 As String = ""
        Dim Ans3 As String = ""
        Dim Spaces As String = " "
        EtZayn = Int(Num / 7)
        YaneySemen = Num Mod 7

        Ans1 = "היום "
        If Num < 20 Then
            Ans1 = Ans1 & AW(Num)
        Else
            Ans1 = Ans1 & Spaces & AW3(Int(Num / 10))
            Aw2 = Num Mod 10
            If Aw2 > 0 Then Ans1 = Ans1 & Spaces & "ו" & AW4(Aw2)
            Ans1 = Ans1 & Spaces & "יום"
        End If


        If Num > 6 Then
            ans2 = "שהם" & Spaces
            Ans3 = AW1(EtZayn) & Spaces
            If YaneySemen > 0 Then Ans3 = Ans3 & "ו" & AW(YaneySemen) & Spaces
        End If


        Select Case נוסח
            Case "ספרד", "חבד"
                Ans = Ans1 & Spaces & ans2 & Ans3 & Spaces & "לעומר"
            Case "אשכנז"
                Ans = Ans1 & Spaces & ans2 & Ans3 & Spaces & "בעומר"
            Case "ספרדי"
                Ans = Ans1 & Spaces & "לעומר" & Spaces & ans2 & Spaces & Ans3
        End Select
        ' The pieces are joined with fixed spaces, which double or triple when a piece is empty.
        ' One pass of each Replace collapses them to single spaces.
        Ans = Ans.Replace("   ", " ")
        Ans = Ans.Replace("  ", " ")


        Return Ans
    End Function
#End Region
#End Region


#Region "Luah Math"
    ''' <summary>
    ''' Formats the molad from MoladLuah. HelekMol is split at 18 parts per minute: Hours holds the
    ''' whole minutes and Minutes the leftover parts, so 500 parts gives 27 and 14. The hour shown
    ''' is HoursMol moved by six (3 → 21, 14 → 8). The prefix is "יום" when HoursMol is 12 or more
    ''' and "ליל" below that. Languages 1 and 5 use the Hebrew wording.
    ''' </summary>
    Public Function MoladString(Hy As Short, Hm As Short, MyLanguage As Byte, Optional ucDaily As Boolean = False) As String
        Dim DayMol As Short, HoursMol As Short, HelekMol As Short, DaysF1 As Double
        MoladLuah(Hy, Hm, DayMol, HoursMol, HelekMol, DaysF1)
        Dim Hours As Short = Int(HelekMol / 18)
        Dim Minutes As Short = HelekMol - Hours * 18
        Dim Hour As Short
        If HoursMol <= 6 Then
            Hour = HoursMol + 18
        Else
            Hour = HoursMol - 6
        End If

        Dim Day As String
        If HoursMol >= 12 Then
            Day = "יום"
        Else
            Day = "ליל"
        End If

        Dim ss As String
        Dim TimeD As Date
        If Not ucDaily Then
            ss = "מולד  " & HebMonthName(Hy, Hm) & vbCrLf
            Select Case MyLanguage
                Case 1, 5
                    ss = ss & Day & " " & ModCivilDate.WeekDayNameLang(Int(DayMol), MyLanguage)
                Case Else
                    ss = ss & ModCivilDate.WeekDayNameLang(Int(DayMol), MyLanguage) & vbCrLf
            End Select
            ' A Date on a fixed day is used only so that the hour and minutes can be formatted as
            ' H:mm.
            TimeD = New Date(2000, 1, 1)
            TimeD = TimeD.AddHours(Hour)

            TimeD = TimeD.AddMinutes(Hours)
            ss = ss & Format(TimeD, " H:mm")
            ss = ss & "  " & CStr(Minutes) & " חלק'"
        Else
            ss = "המולד "
            Select Case MyLanguage
                Case 1, 5
                    ss = ss & Day & " " & ModCivilDate.WeekDayNameLang(Int(DayMol), MyLanguage) & " "
                Case Else
                    ss = ss & "will be on " & ModCivilDate.WeekDayNameLang(Int(DayMol), MyLanguage) & " "
            End Select

            TimeD = New Date(2000, 1, 1)
            TimeD = TimeD.AddHours(Hour)
            TimeD = TimeD.AddMinutes(Hours)

            Select Case MyLanguage
                Case 1, 5
                    ss = ss & vbCrLf & "בשעה" & Format(TimeD, " H:mm") & " "
                    ss = ss & "ו - " & CStr(Minutes) & " חלקים"
                Case Else
                    ss = ss & Format(TimeD, "H:mm") & "o'clock "
                    ss = ss & CStr(Minutes) & " chalakim"
            End Select

        End If
        Return ss
    End Function

#End Region

End Module
