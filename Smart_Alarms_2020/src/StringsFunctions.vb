' Shared string helpers for parsing and formatting clock times, converting between numbers and
' Hebrew numerals, converting digits to Arabic-Indic digits, converting text to and from hex and
' ANSI, splitting words and checking email addresses. The Hebrew numeral code rests on HebLetters,
' indexed by position: 1-based through Mid in Gim and 0-based through the string indexer in
' Gim_0_to_99. UnicodeToHex and HexToUnicode pair up through fixed four-character chunks, and
' LongTo3Advance builds on LongTo3. Apart from the module-level tables, nothing is kept between
' calls.
Imports System.Text.RegularExpressions

Module StringsFunctions
    Public sLanguage() As String = {"English", "Hebrew", "Russian", "French", "Spanish", "Yiddish", "Persian"}
    ''' <summary>
    ''' The 22 Hebrew base letters in alphabet order, with no final forms.
    ''' </summary>
    Const HebLetters As String = "אבגדהוזחטיכלמנסעפצקרשת"

    ''' <summary>
    ''' Hundreds indexed by count of hundreds, so index 5 is 400+100. MeotGeresh holds the same
    ''' entries with gershayim before the last letter of multi-letter ones.
    ''' </summary>
    Private Meot() As String = {"", "ק", "ר", "ש", "ת", "תק", "תר", "תש", "תת", "תתק"}
    Private MeotGeresh() As String = {"", "ק", "ר", "ש", "ת", "ת״ק", "ת״ר", "ת״ש", "ת״ת", "תת״ק"}

    ''' <summary>
    ''' Parts are not zero-padded, so 9:05:03 gives "9:5:3".
    ''' </summary>
    Public Function TimeToString(DateTime As Date) As String
        TimeToString = DateTime.Hour.ToString & ":" & DateTime.Minute.ToString & ":" & DateTime.Second.ToString
    End Function

    ''' <summary>
    ''' The date is fixed at 1 Jan 2000 so only the clock part matters. Text with no colon gives
    ''' midnight; otherwise hours, minutes and seconds come from Val on the first three parts.
    ''' </summary>
    Public Function StringToTime(ByVal Str As String) As Date
        Dim MyA() As String = Split(Str, ":")
        If MyA.Length = 1 Then
            StringToTime = New Date(2000, 1, 1, 0, 0, 0)
        Else
            StringToTime = New Date(2000, 1, 1, Val(MyA(0)), Val(MyA(1)), Val(MyA(2)))
        End If

    End Function

    Public Function StringToTimeSpan(ByVal Str As String) As TimeSpan
        ' After lowercasing, "am" is dropped and "pm" adds 12 hours: "2:30 PM" gives 14:30. The
        ' twelve o'clock hour reads as 0 with "am" and as 12 with "pm".
        Str = Str.ToLower
        Dim IsAm As Boolean = Str.Contains("am")
        Str = Str.Replace("am", "").Trim
        Dim MyAdd As Int16 = 0
        If Str.Contains("pm") Then
            MyAdd = 12
            Str = Str.Replace("pm", "").Trim
        End If
        Dim MyA() As String = Split(Str, ":")
        If Val(MyA(0)) = 12 AndAlso (MyAdd = 12 OrElse IsAm) Then MyAdd = MyAdd - 12
        ' One part is hours, two parts are hours and minutes, and three are h:m:s, so "7" gives
        ' 7:00:00. Four or more parts give zero.
        Select Case MyA.Length
            Case 1
                StringToTimeSpan = New TimeSpan(Val(MyA(0)) + MyAdd, 0, 0)
            Case 2
                StringToTimeSpan = New TimeSpan(Val(MyA(0)) + MyAdd, Val(MyA(1)), 0)
            Case 3
                StringToTimeSpan = New TimeSpan(Val(MyA(0)) + MyAdd, Val(MyA(1)), Val(MyA(2)))
            Case Else
                StringToTimeSpan = New TimeSpan(0, 0, 0)
        End Select

    End Function

    Public Function ConvertDateToStr(ByVal selDate As Date) As String
        ' The year is counted from 2000 and nothing is padded, so 5 March 2021 gives "5-3-21".
        ConvertDateToStr = selDate.Day.ToString & "-" & selDate.Month.ToString & "-" & (selDate.Year - 2000).ToString
    End Function

    ''' <summary>
    ''' Each decimal digit is replaced by the character at position digit+1 in MyHex, so 42 gives
    ''' "٤٢". Str adds a leading space to non-negative numbers, which Trim removes.
    ''' </summary>
    Public Function ParsiNumbers(ByVal I As Int16) As String
        Dim MyHex As String = "٠١٢٣٤٥٦٧٨٩"
        Dim MyLetter As String = ""
        Dim MyString As String = ""
        Dim MyStr As String = ""
        MyString = Trim(Str(I))
        For i1 As Int16 = 1 To Len(MyString)
            MyLetter = Mid(MyString, i1, 1)
            MyStr = MyStr & Mid(MyHex, Val(MyLetter) + 1, 1)
        Next
        Return (MyStr)
    End Function

    ''' <summary>
    ''' Removes one trailing CR+LF pair only. A lone LF stays, and empty input is returned as is.
    ''' </summary>
    Function DeleteLastEnter(ByVal Str As String)
        If Str = "" Then
            DeleteLastEnter = Str
            Exit Function
        End If
        With Str
            If .Length >= 2 AndAlso .Substring(.Length - 2, 2) = vbCrLf Then
                DeleteLastEnter = .Substring(0, .Length - 2)
            Else
                DeleteLastEnter = .ToString
            End If

        End With
    End Function

    ''' <summary>
    ''' Returns the text after the last backslash: "C:\a\b.txt" gives "b.txt", and text with no
    ''' backslash comes back whole.
    ''' </summary>
    Public Function LastDirectory(ByVal FileName As String) As String
        Dim FirstPos As Int16 = 1
        Dim MyPos As Int16 = 1
        Do
            MyPos = InStr(FirstPos, FileName, "\")
            If MyPos = 0 Then
                Exit Do
            End If
            FirstPos = MyPos + 1
        Loop
        LastDirectory = Mid(FileName, FirstPos)
    End Function

    ''' <summary>
    ''' Reverses UnicodeToHex by reading four hex characters per code unit; a trailing chunk shorter
    ''' than four is dropped. The codes 1523 and 1524 that AnsiToUnicode produces become an
    ''' apostrophe and a double quote again.
    ''' </summary>
    Public Function HexToUnicode(ByRef H As String) As String
        HexToUnicode = ""
        Dim i As Int16
        Dim uName As Int16 = 0
        For i = 0 To Len(H) - 4 Step 4
            uName = Val("&H" & Mid(H, i + 1, 4))
            If uName = 1524 Then uName = 34
            If uName = 1523 Then uName = 39
            If uName = 94 Then uName = 34 ' There is a bug...that is why
            HexToUnicode = HexToUnicode & ChrW(uName)
        Next
    End Function

    ''' <summary>
    ''' Each code is left-padded with spaces to four characters, so "A" gives "  41". This keeps the
    ''' chunks that HexToUnicode reads aligned.
    ''' </summary>
    Public Function UnicodeToHex(ByRef t As String) As String
        UnicodeToHex = ""
        Dim Str As String
        For i As Int16 = 1 To Len(t)
            Str = Hex(AscW(Mid(t, i, 1)))
            Str = Space(4 - Len(Str)) & Str 'So that we always have 4 characters per letter
            UnicodeToHex = UnicodeToHex & Str
        Next
    End Function

    ''' <summary>
    ''' Codes are joined with single spaces, and those under 10 get a leading zero: "AB" gives "65
    ''' 66".
    ''' </summary>
    Public Function EnglishLettersToNumeric(ByVal EnglishLetters As String) As String
        EnglishLettersToNumeric = ""
        Dim i As Int16
        Dim asc As Int16
        For i = 1 To Len(EnglishLetters)
            asc = Strings.Asc(Mid(EnglishLetters, i, 1))
            EnglishLettersToNumeric = EnglishLettersToNumeric & Format(asc, " 00")
        Next
        Return EnglishLettersToNumeric.Trim()
    End Function

    ''' <summary>
    ''' The local part is either a quoted string or characters that start and end with a letter or
    ''' digit and never hold two dots in a row. The domain is either a bracketed dotted IPv4 literal
    ''' or labels ending in a top-level name of 2 to 6 letters.
    ''' </summary>
    Public Function IsValidEmail(ByVal strIn As String) As Boolean
        Return Regex.IsMatch(strIn, "^(?(" & """" & ")(" & """" & ".+?" & """" & "@)|(([0-9a-zA-Z]((\.(?!\.))|[-!#\$%&'\*\+/=\?\^`\{\}\|~\w])*)(?<=[0-9a-zA-Z])@))" & "(?(\[)(\[(\d{1,3}\.){3}\d{1,3}\])|(([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,6}))$")
    End Function

    ''' <summary>
    ''' Fills a, b and c in reading order, with up to two words each in a and b. "A B C" gives "A",
    ''' "B", "C"; "A B C D" gives "A B", "C", "D"; "A B C D E F" gives "A B", "C D", "E F". The
    ''' first call sets a1 to word one, c1 to word two and b1 to the rest. The second call splits
    ''' that rest into b2, a2 and c2 the same way.
    ''' </summary>
    Public Sub LongTo3Advance(ByVal LongString As String, ByRef c As String, ByRef b As String, ByRef a As String)
        Dim c1 As String = ""
        Dim b1 As String = ""
        Dim a1 As String = ""
        Dim c2 As String = ""
        Dim b2 As String = ""
        Dim a2 As String = ""
        Call LongTo3(LongString, b1, c1, a1)
        If InStr(b1, " ") > 0 Then
            Call LongTo3(b1, c2, a2, b2)
        Else
            c2 = ""
            a2 = ""
            b2 = ""
        End If
        If b2 = "" Then
            a = a1
            b = c1
            c = b1
            Exit Sub
        End If

        If a2 = "" Then
            a = a1 & " " & c1
            b = b1
            c = b2
            Exit Sub
        End If
        If c2 = "" Then
            a = a1 & " " & c1
            b = b2
            c = a2
            Exit Sub
        End If
        a = a1 & " " & c1
        b = b2 & " " & a2
        c = c2

    End Sub
    ''' <summary>
    ''' Trims, then collapses runs of spaces over eleven passes, each of which halves a run. The
    ''' first word goes to a, the second to b and the remainder to c. The cleaned text is written
    ''' back through LongString, and outputs that are not reached keep their incoming values, so
    ''' empty input leaves all three unchanged.
    ''' </summary>
    Public Sub LongTo3(ByRef LongString As String, ByRef c As String, ByRef b As String, ByRef a As String)
        LongString = Trim(LongString)
        Dim f As Int16
        Dim i As Int16 = 0
        Do
            LongString = Replace(LongString, "  ", " ")
            i = i + 1
        Loop While (i <= 10)
        If LongString = "" Then Exit Sub

        f = InStr(1, LongString, " ")
        If f = 0 Then
            a = LongString
            Exit Sub
        End If
        a = Mid(LongString, 1, f - 1)
        Dim f2 As Int16
        f2 = InStr(f + 1, LongString, " ")
        If f2 = 0 Then
            b = Mid(LongString, f + 1, Len(LongString) - f)
            Exit Sub
        End If
        b = Mid(LongString, f + 1, f2 - f - 1)
        c = Mid(LongString, f2 + 1, Len(LongString) - f2)
    End Sub

    ''' <summary>
    ''' Sums LetterValue over each character, so "תשפ" gives 400+300+80 = 780. Thousands are not
    ''' scaled, and marks, spaces and final letter forms count as 0.
    ''' </summary>
    Public Function ArcGimNoElef(ByVal GimStr As String) As Int16
        Dim total As Int16 = 0
        For i As Int16 = 0 To GimStr.Length - 1
            total = total + LetterValue(GimStr(i))
        Next
        Return (total)
    End Function
    Public Function LetterValue(ByVal Letter As String) As Int16
        Select Case Letter
            Case "" : Return (0)
            Case "א" : Return (1)
            Case "ב" : Return (2)
            Case "ג" : Return (3)
            Case "ד" : Return (4)
            Case "ה" : Return (5)
            Case "ו" : Return (6)
            Case "ז" : Return (7)
            Case "ח" : Return (8)
            Case "ט" : Return (9)
            Case "י" : Return (10)
            Case "כ" : Return (20)
            Case "ל" : Return (30)
            Case "מ" : Return (40)
            Case "נ" : Return (50)
            Case "ס" : Return (60)
            Case "ע" : Return (70)
            Case "פ" : Return (80)
            Case "צ" : Return (90)
            Case "ק" : Return (100)
            Case "ר" : Return (200)
            Case "ש" : Return (300)
            Case "ת" : Return (400)
            Case Else : Return (0)
        End Select
    End Function

    ''' <summary>
    ''' Each octal digit becomes three bits, so leading zeros can appear: 8 is octal 10 and gives
    ''' "001000".
    ''' </summary>
    Public Function Binary(ByVal Num As Int16) As String
        Dim s As String = Oct(Num)
        Dim d As String
        Binary = ""
        For i As Int16 = 0 To s.Length - 1
            d = s.Substring(i, 1)
            Select Case d
                Case "0" : Binary = Binary & "000"
                Case "1" : Binary = Binary & "001"
                Case "2" : Binary = Binary & "010"
                Case "3" : Binary = Binary & "011"
                Case "4" : Binary = Binary & "100"
                Case "5" : Binary = Binary & "101"
                Case "6" : Binary = Binary & "110"
                Case "7" : Binary = Binary & "111"
            End Select
        Next
    End Function
    ''' <summary>
    ''' Thousands become the letter at that position of HebLetters plus a geresh. One ת is taken for
    ''' remainders of 400 or more, then each Heb value from 400 down is taken once if it still fits.
    ''' Tracing 5781: ה׳, then ת leaves 381, ש, פ and א give ה׳תשפא, and gershayim makes it ה׳תשפ״א.
    ''' Negative numbers use the absolute value with "-" appended.
    ''' </summary>
    Public Function Gim(ByVal Number As Short, Optional ByVal WithGeresh As Boolean = True) As String
        Dim N As Int16
        Dim Elef As Int16
        Dim A As Int16
        Dim Heb(22) As String
        Dim G As String = ""
        Dim H As Int16
        Dim Neg As Int16
        N = Number
        If N > 9999 Then
            Gim = "####"
            Exit Function
        End If
        If N = 0 Then
            Gim = "לפני הבריאה"
            Exit Function
        End If
        If N < 0 Then
            Neg = -1
            N = Math.Abs(N)
        End If
        ' Heb holds the value of each HebLetters position: 1 to 9 at 1 to 9, tens at 10 to 18, and
        ' 100 to 400 at 19 to 22.
        For i As Int16 = 1 To 9
            Heb(i) = CStr(i)
        Next
        For i As Int16 = 1 To 9
            Heb((i + 9)) = CStr((i * 10))
        Next
        For i As Int16 = 1 To 4
            Heb((i + 18)) = CStr((i * 100))
        Next
        Elef = Int(N / 1000)
        If Elef >= 1 Then
            G = Mid(HebLetters, Elef, 1)
        End If
        If (WithGeresh And (G.Length > 0)) Then
            G = G & "׳"
        End If
        A = (N Mod 1000)
        If A = 0 Then
            If Elef = 1 Then G = " אלף"
            If (Elef > 1) Then G = G & " אלפים"
            If (Neg = -1) Then G = G + "-"
            Gim = G
            Exit Function
        End If
        If (A >= 400) Then
            G = (G & "ת")
            A = (A - 400)
        End If
        Dim k As Int16 = 22
        Do
            H = Heb(k)
            If k = 0 Then Exit Do
            If A >= H Then
                G = (G & Mid(HebLetters, k, 1))
                A = (A - H)
            End If
            k = k - 1
        Loop
        ' The endings י+ה (15) and י+ו (16) are rewritten as ט+ו and ט+ז.
        If (Len(G) > 1) Then
            If ((Mid(G, Len(G), 1) = "ה") And (Mid(G, (Len(G) - 1), 1) = "י")) Then
                G = (Left(G, (Len(G) - 2)) & "טו")
            End If
            If ((Mid(G, Len(G), 1) = "ו") And (Mid(G, (Len(G) - 1), 1) = "י")) Then
                G = (Left(G, (Len(G) - 2)) & "טז")
            End If
        End If
        ' If no geresh is present, or at least two letters follow it, gershayim goes before the
        ' last letter, so 15 gives ט״ו. A lone letter gets a geresh instead.
        If WithGeresh Then
            Dim geresh As Int16 = InStr(G, "׳")
            If (Len(G) - geresh >= 2) Then
                G = Left(G, (Len(G) - 1)) & "״" & Right(G, 1)
            End If
            If (Len(G) = 1) Then G = G & "׳"
        End If
        If (Neg = -1) Then G = G & "-"
        Gim = G
    End Function
    ''' <summary>
    ''' N is expected to be a whole number of hundreds from 0 to 900, so 700 gives ת״ש with
    ''' gershayim.
    ''' </summary>
    Public Function Gim100_to_900(ByVal N As Int16, ByVal WithGeresh As Boolean) As String
        If WithGeresh Then
            Gim100_to_900 = MeotGeresh(N / 100)
        Else
            Gim100_to_900 = Meot(N / 100)
        End If
    End Function

    ''' <summary>
    ''' The tens letter is HebLetters at a+8 (zero-based, so 2 gives כ), and the units letter is at
    ''' b-1. For 15 and 16 the tens letter becomes ט and the unit moves up one. Gershayim goes only
    ''' between tens and units, so 42 gives מ״ב.
    ''' </summary>
    Public Function Gim_0_to_99(ByVal N As Byte, ByVal WithGeresh As Boolean) As String
        Dim a As Byte
        Dim b As Byte
        Dim Str As String = ""
        If N > 99 Then
            MsgBox("N=" & N.ToString)
        End If
        a = Int(N / 10)
        b = (N - (a * 10))
        Select Case a
            Case 0 : Str = ""
            Case 1
                If b = 5 Or b = 6 Then
                    Str = "ט"
                    b = b + 1
                Else
                    Str = "י"
                End If
            Case Else
                Str = HebLetters(a + 8)
        End Select
        If b <> 0 Then
            If a > 0 Then
                If WithGeresh Then Str = Str & ("״")
            End If
            Str = Str & HebLetters(b - 1)
        End If
        Return (Str)

    End Function

    ''' <summary>
    ''' The result is a fraction of a day: part i is divided by 24 and by 60 to the power i. So
    ''' "6:30" gives 0.25 + 30/1440 ≈ 0.2708.
    ''' </summary>
    Public Function TimeString_To_Hours(ByVal MyTimeString As String) As Single
        Dim MyA() As String = Split(MyTimeString, ":")
        TimeString_To_Hours = 0
        For i As Int16 = 0 To UBound(MyA)
            TimeString_To_Hours = TimeString_To_Hours + Val(MyA(i)) / 24 / (60 ^ i)
        Next
    End Function
    ''' <summary>
    ''' Characters with codes of 256 or more pass through unchanged. Others are re-read with Asc in
    ''' the system ANSI code page, and codes 224 to 250 move up 1264 to 1488 to 1514, the Unicode
    ''' Hebrew letters.
    ''' </summary>
    Public Function AnsiToUnicode(ByRef a As String) As String
        AnsiToUnicode = ""
        Dim MyLetter As String
        Dim i As Int16
        Dim UcodeLetter As Int16
        For i = 1 To Len(a)
            MyLetter = Mid(a, i, 1)
            UcodeLetter = AscW(MyLetter)
            If UcodeLetter < 256 Then
                UcodeLetter = Asc(MyLetter)
                Select Case UcodeLetter
                    Case 224 To 250
                        UcodeLetter = UcodeLetter + 1264
                    Case 39 ' apostroph
                        UcodeLetter = 1523 ' Hebrew Punctuation
                    Case 34, 94
                        UcodeLetter = 1524 ' Hebrew Punctuation
                    Case 58 ' Colon
                        UcodeLetter = 1475 ' Hebrew Punctuation
                    Case Else
                        UcodeLetter = UcodeLetter
                End Select
            End If
            AnsiToUnicode = AnsiToUnicode & ChrW(UcodeLetter)
        Next
        Return (AnsiToUnicode)
    End Function
End Module
