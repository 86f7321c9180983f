' Converts between Julian day numbers, Hebrew dates and civil DateTime values, applying the
' place's time zone plus summer offset. It also parses colon-separated time strings into day
' fractions and encodes text as four-digit hex code points and back. It classifies a Hebrew date
' as weekday, holiday or intermediate day, splits a phrase into up to three words, and resets a
' month-by-day grid table. The date routines only add up their offsets and pass them to the
' ModCivilDate and ModHebDate converters; the other routines stand alone.
Imports Smart_Alarms_2020.ModCivilDate
Imports Smart_Alarms_2020.ModHebDate

Module ModChangesFunctions

    ''' <summary>
    ''' Passes the summed offset in hours (nSummer + nTimeZone) so JdToDate shifts the Julian day
    ''' into local time; for example, zone 2 with summer 1 gives an offset of 3.
    ''' </summary>
    Public Function NjdToDateTime(ByVal JD As Double, ByVal TP As CSS.PlaceProperties) As DateTime
        NjdToDateTime = JdToDate(JD, TP.nSummer + TP.nTimeZone)
    End Function

    ''' <summary>
    ''' Returns its result through the ByRef JD. Hrs is the time of day packed into the Hebrew_Date
    ''' before conversion, and the same zone-plus-summer offset as NjdToDateTime is applied.
    ''' </summary>
    Public Sub HDTNJD(ByRef JD As Double, ByVal TimeZone As Single, ByVal Summer As Int16, ByVal Hy As Int16, ByVal Hm As Int16, ByVal Hd As Int16, ByVal Hrs As Single)

        Dim HebDate As CSS.Hebrew_Date

        HebDate.Year = Hy
        HebDate.Month = Hm
        HebDate.Day = Hd
        HebDate.Hours = Hrs

        JD = HebDateToJd(HebDate, TimeZone + Summer)
    End Sub

    ''' <summary>
    ''' Has no declared return type, so it returns whatever JdToDay yields as an Object, using the
    ''' same local offset.
    ''' </summary>
    Public Function NjdToDay(ByVal JD As Double, ByVal TP As CSS.PlaceProperties)
        NjdToDay = JdToDay(JD, TP.nSummer + TP.nTimeZone)
    End Function

    ''' <summary>
    ''' The result is a fraction of a day, not hours: field i is divided by 24 and by 60^i, so
    ''' "06:30" gives 6/24 + 30/1440 ≈ 0.2708. A third field adds seconds over 86400, and
    ''' non-numeric fields count as 0 through Val.
    ''' </summary>
    Public Function TimeString_To_Hours(ByVal MyTimeString As String) As Single
        Dim i As Int16
        Dim myTimeStringArr() As String
        Dim Tots As Single
        myTimeStringArr = Split(MyTimeString, ":")

        Tots = 0
        For i = 0 To UBound(myTimeStringArr)

            Tots = CSng(Tots + Val(myTimeStringArr(i)) / 24 / (60 ^ i))

        Next


        Return Tots
    End Function

    Public Function HexToUnicode(ByRef H As String) As String
        Dim s As String
        Dim a As Int16
        Dim b As Int16

        s = ""
        ' Reads four hex digits per step, so a trailing group shorter than four characters is
        ' dropped.
        For a = 0 To CShort(Len(H)) - 4 Step 4
            b = CShort(Val("&H" & Mid(H, a + 1, 4)))
            ' Hebrew gershayim (U+05F4) and the caret both become an ASCII double quote, and
            ' geresh (U+05F3) becomes an apostrophe.
            If b = &H5F4& Then b = &H22&
            If b = &H5F3& Then b = &H27&
            If b = &H5E& Then b = &H22&
            s = s + ChrW(b)
        Next
        HexToUnicode = s

    End Function

    ''' <summary>
    ''' Each character becomes its UTF-16 code unit in hex, left-padded with spaces to four
    ''' characters; for example, "A" becomes "  41".
    ''' </summary>
    Public Function UnicodeToHex(ByRef t As String) As String
        Dim s As String
        Dim a As Int16
        Dim b, c As String

        s = ""
        For a = 1 To CShort(Len(t))
            b = Hex(AscW(Mid(t, a, 1)))
            c = Space(CShort(4 - Len(b))) & b
            s = s & c
        Next
        UnicodeToHex = s
    End Function



    ''' <summary>
    ''' Starts as "חול", and only the listed days of the four named months change it, so any other
    ''' month or day returns "חול". Chool turns days 16 and 23 of Tishrei, 16 and 22 of Nisan, and 7
    ''' of Sivan into "חג"; without it, day 16 is "חוה^מ" and the others stay "חול".
    ''' </summary>
    Friend Function Hag(ByVal Hy As Int16, ByVal Hm As Int16, ByVal Hd As Int16, ByVal Chool As Boolean) As String
        Dim MonthName As String

        Hag = "חול"


        ' The month is matched by name from HebMonthName, so these Case labels must spell the
        ' names exactly as that function returns them.
        MonthName = HebMonthName(Hy, Hm)

        Select Case MonthName
            Case Is = "תשרי"
                Select Case Hd
                    Case 1
                        Hag = "חג"
                    Case 2
                        Hag = "חג"
                    Case 9
                        Hag = "חול"
                    Case 10
                        Hag = "חג"
                    Case 14
                        Hag = "חול"
                    Case 15
                        Hag = "חג"
                    Case 16
                        If Chool Then Hag = "חג" Else Hag = "חוה^מ"
                    Case 17 To 21
                        Hag = "חוה^מ"
                    Case 22
                        Hag = "חג"
                    Case 23
                        If Chool Then Hag = "חג"
                End Select
            Case Is = "ניסן"
                Select Case Hd
                    Case 14
                        Hag = "חול"
                    Case 15
                        Hag = "חג"
                    Case 16
                        If Chool Then Hag = "חג" Else Hag = "חוה^מ"
                    Case 17 To 20
                        Hag = "חוה^מ"
                    Case 21
                        Hag = "חג"
                    Case 22
                        If Chool Then Hag = "חג"
                End Select

            Case Is = "סיוון"
                Select Case Hd
                    Case 6
                        Hag = "חג"
                    Case 5
                        Hag = "חול"
                    Case 7
                        If Chool Then Hag = "חג"
                End Select

            Case Is = "אלול"
                Select Case Hd
                    Case 29
                        Hag = "חול"
                End Select

        End Select

    End Function

    ''' <summary>
    ''' The outputs come in reverse order: a gets the first word, b the second and c everything
    ''' after it, so "x y z w" gives a="x", b="y", c="z w". Outputs that are not reached keep their
    ''' incoming values: an empty string sets none, and a single word sets only a.
    ''' </summary>
    Public Sub LongTo3(ByRef LongString As String, ByRef c As String, ByRef b As String, ByRef a As String)

        Dim d, e As Int16

        LongString = Trim(LongString)

        For i As Int16 = 0 To 10

            ' Each pass roughly halves every run of spaces, so eleven passes reduce runs of up to
            ' 2048 spaces to one. Without this, the single-space InStr searches below would leave
            ' extra spaces inside b and c.
            LongString = Replace(LongString, "  ", " ")

        Next


        If LongString <> "" Then


            d = CShort(InStr(1, LongString, " "))

            If d = 0 Then
                a = LongString
                Exit Sub
            Else
                a = Mid(LongString, 1, d - 1)
            End If


            e = d
            e = CShort(InStr(e + 1, LongString, " "))

            If e = 0 Then
                b = Mid(LongString, d + 1, Len(LongString) - d)
            Else
                b = Mid(LongString, d + 1, CShort(e - d - 1))
                c = Mid(LongString, e + 1, Len(LongString) - e)
            End If
        End If

    End Sub

    Public Sub CreateNewDtPersonal(ByRef DT As DataTable)

        Try
            With DT
                .Rows.Clear()
                .Columns.Clear()
                .Columns.Add("תשרי", System.Type.GetType("System.String"))
                .Columns.Add("מרחשוון", System.Type.GetType("System.String"))
                .Columns.Add("כסליו", System.Type.GetType("System.String"))
                .Columns.Add("טבת", System.Type.GetType("System.String"))
                .Columns.Add("שבט", System.Type.GetType("System.String"))
                .Columns.Add("אדר", System.Type.GetType("System.String"))
                .Columns.Add("אדר א'", System.Type.GetType("System.String"))
                .Columns.Add("אדר ב'", System.Type.GetType("System.String"))
                .Columns.Add("ניסן", System.Type.GetType("System.String"))
                .Columns.Add("אייר", System.Type.GetType("System.String"))
                .Columns.Add("סיוון", System.Type.GetType("System.String"))
                .Columns.Add("תמוז", System.Type.GetType("System.String"))
                .Columns.Add("מנחם אב", System.Type.GetType("System.String"))
                .Columns.Add("אלול", System.Type.GetType("System.String"))
                For i As Int16 = 1 To 30
                    .Rows.Add()
                Next
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Module
