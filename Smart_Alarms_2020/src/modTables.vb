' Keeps an in-memory catalogue of event tables, one row per "*.Events" file in the tables folder,
' and finds which table applies to a given date. RefreshDtEventsTables rebuilds the shared
' DtEventsTables from the files. It turns each table's TableName, a "~"-separated list of
' column-name/value pairs, into a row through ConvertTableNameToRow, and ConvertRowToTableName
' builds that string back. It then fills each row's start key (month*100+day) for the given year
' and publishes DvEventsTables sorted on that key. Get_Suitable_Table searches that view and
' returns the index of the first enabled table whose date range contains the date. The refresh
' must run before any lookup, because the lookup returns No_Suitable_Table while the view is
' Nothing.
Option Strict Off
Option Explicit On
Imports CSS

Module modTables
    ''' <summary>
    ''' Shared catalogue of tables; each refresh builds a new DataTable and assigns it here instead
    ''' of reusing the old one.
    ''' </summary>
    Public DtEventsTables As DataTable
    ''' <summary>
    ''' Default view of the catalogue, sorted by start key; the indices returned by the lookups
    ''' refer to this sorted order, not to the table's row order.
    ''' </summary>
    Public DvEventsTables As DataView
    Public Const PathEventsTables = "EventsTables/"
    Public Const Et_name = "Name" 'ShortString
    Public Const Et_DayStart = "DayStart" 'string
    Public Const Et_DayEnd = "DayEnd" 'string
    Public Const Et_Period_String = "Period_String" 'string
    Public Const Et_MonthNameStart = "MonthNameStart" 'string
    Public Const Et_MonthNameEnd = "MonthNameEnd" 'string
    Public Const Et_Enable = "Enable" 'boolean
    Public Const Et_CalendarType = "CalendarType" 'string

    ''' <summary>
    ''' Holds month*100+day of the start date for the year last passed to
    ''' Calc_Day_a_Month_Start_Calc, and serves as the view's sort key.
    ''' </summary>
    Public Const Et_Day_a_Month_Start_Calc = "Day_a_Month_Start_Calc" 'int
    Public Const Et_Priority = "Priority" 'int
    Public Const Et_ID = "ID" 'int

    ''' <summary>
    ''' Returned by the lookups when no table matches or the view has not been built yet.
    ''' </summary>
    Public Const No_Suitable_Table As Short = -1
    Public Const No_File_Found As String = "No_File_Found.Events"
    Public CurrentEventsFilename As String

    ''' <summary>
    ''' Parts alternate name, value, name, value. Values are stored by column position, not by name,
    ''' so the pairs must follow CreateNewTable's column order. For example, "Name~x~DayEnd~31~..."
    ''' puts "x" in column 0 and "31" in column 1; the names in the string are never read.
    ''' </summary>
    Public Function ConvertTableNameToRow(TableName As String, FileName As String) As Data.DataRow
        Dim c() As String = TableName.Split("~"c)
        Dim nc = c.Length
        Dim dr As DataRow

        ' Fewer than eight parts (four pairs) is treated as an outdated format: a default
        ' whole-year civil row is used and the user is told to set the properties again.
        If nc < 8 Then
            dr = NewDataRowEvent(TableName, "Civil")
            MsgBox(cDictionary.SelectValue("מאפייני הטבלה השתנו , אנא קבע אותם מחדש", frmMain.conInterfaceLanguage), , FileName)
        Else
            dr = DtEventsTables.NewRow
            Dim i As Short
            For i = 0 To nc - 1 Step 2
                Try
                    ' The raw string is tried first; typed columns such as Enable (Boolean) or
                    ' Priority (Integer) can reject it.
                    dr(i \ 2) = c(i + 1)
                Catch ex As Exception
                    Try
                        ' Val keeps only the leading numeric part of the text, e.g. "3abc" becomes
                        ' 3.
                        dr(i \ 2) = Val(c(i + 1))
                    Catch ex2 As Exception
                        ' If even Val fails, the row falls back to civil defaults, and any later
                        ' pairs are written over those defaults.
                        dr = NewDataRowEvent(TableName, "Civil")
                    End Try
                End Try
            Next
        End If

        ' The Name column always ends up as the file name without extension, whatever the string
        ' held.
        dr(Et_name) = FileName
        Return dr
    End Function

    ''' <summary>
    ''' Inverse of ConvertTableNameToRow: writes every column as name~value in column order, joined
    ''' by "~", e.g. "Name~A~DayEnd~31~...". The round trip only holds when no value contains "~",
    ''' since parsing splits on it.
    ''' </summary>
    Public Function ConvertRowToTableName(Row As DataRow) As String
        Dim TableName As String = ""
        Dim sColName As String
        Dim i As Short

        For i = 0 To DtEventsTables.Columns.Count - 1
            If TableName <> "" Then
                TableName &= "~"
            End If
            sColName = DtEventsTables.Columns(i).ColumnName
            TableName &= sColName & "~" & Row(sColName).ToString
        Next
        Return TableName
    End Function
    ''' <summary>
    ''' Same serialization as the DataRow overload, for a row reached through a view.
    ''' </summary>
    Public Function ConvertRowToTableName(RowView As DataRowView) As String
        Dim TableName As String = ""
        Dim sColName As String
        Dim i As Short

        For i = 0 To DtEventsTables.Columns.Count - 1
            If TableName <> "" Then
                TableName &= "~"
            End If
            sColName = DtEventsTables.Columns(i).ColumnName
            TableName &= sColName & "~" & RowView(sColName).ToString
        Next
        Return TableName
    End Function

    Public Sub RefreshDtEventsTables(Hyear As Short)
        Try
            ' The folder is listed before the old table is touched, so if listing fails the outer
            ' handler reports it and the previous catalogue stays in place.
            Dim FilesEvents = IO.Directory.GetFiles(MainPath & PathEventsTables, "*.Events")
            ' Empties the old table, and with it any view still bound to it, before a new one
            ' replaces it.
            DtEventsTables?.Clear()
            DtEventsTables = CreateNewTable("EventsTables")

            Dim dr As Data.DataRow
            Dim i As Short, j As Integer
            Dim FileNoEx, Ext As String

            j = 0 : Ext = "" : FileNoEx = ""
            For i = 0 To FilesEvents.Length - 1
                Try
                    Dim f As New IO.FileInfo(FilesEvents(i))
                    Ext = f.Extension
                    ' Replace removes every occurrence of the extension text in the name, not only
                    ' the trailing one.
                    FileNoEx = f.Name.Replace(Ext, "")
                    ' The table opened from the file carries its properties in its TableName
                    ' string.
                    dr = ConvertTableNameToRow(modEvents.Open_Events_Table(FilesEvents(i)).TableName, FileNoEx)
                    dr(Et_Period_String) = GetPeriodString(dr)
                    ' IDs count only rows actually added, so they stay consecutive when a file is
                    ' skipped.
                    dr(Et_ID) = j
                    DtEventsTables.Rows.Add(dr)
                    j += 1
                Catch ex As Exception
                    ' A file that fails to load is reported; Yes deletes it from disk, while No or
                    ' Cancel just skip it.
                    If MsgBox(ex.Message & vbCrLf & "הקובץ פגום האם למוחקו", vbYesNoCancel, "RefreshDtEventsTables " & FilesEvents(i).Replace(MainPath, "")) = vbYes Then
                        FileIO.FileSystem.DeleteFile(FilesEvents(i))
                    End If
                End Try
            Next
            ' Marks the loaded rows as unchanged, so later edits are the only pending changes.
            DtEventsTables.AcceptChanges()
            DvEventsTables = DtEventsTables.DefaultView
            DvEventsTables.Sort = Et_Day_a_Month_Start_Calc
            ' Start keys are filled after the view's sort is set; the sorted view reflects the
            ' values once they are written.
            Calc_Day_a_Month_Start_Calc(Hyear)

        Catch ex As Exception
            MsgBox(ex.Message, , "RefreshDtEventsTables")
        End Try
    End Sub

    Friend Function SelectEventsFile() As String
        Dim dgOpen As New OpenFileDialog
        dgOpen.FileName = ""
        dgOpen.Filter = "Events Files (*.Events)|*.Events"
        dgOpen.InitialDirectory = MainPath & PathEventsTables.Replace("\", "")

        If dgOpen.ShowDialog <> DialogResult.OK Then Return ""

        ' A file picked outside the tables folder is copied only after the user answers Yes; any
        ' other answer returns "".
        If Not dgOpen.FileName.Contains(dgOpen.InitialDirectory) Then
            If MsgBox("הקובץ הנבחר הוא מספריה אחרת. העתק לספריית הטבלאות?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading) <> MsgBoxResult.Yes Then Return ""
        End If
        CopyFileToSelectDir(dgOpen.FileName, dgOpen.InitialDirectory)

        Dim f As New IO.FileInfo(dgOpen.FileName)
        ' Returns only the file name with extension, not the full path.
        SelectEventsFile = f.Name

    End Function
    Public Sub AlarmAboutFreeVersion()
        MsgBox("זוהי גירסא חינמית, לשימוש מסחרי או מוסדי רכוש את גירסת הפרמיום.", MsgBoxStyle.MsgBoxRtlReading)
    End Sub

    ''' <summary>
    ''' Encodes a month and day as month*100+day; for example, month 3 and day "15" give 315. Hebrew
    ''' month numbers depend on the year through HebMonthNumber. An unrecognised calendar type
    ''' leaves both parts at 0 and returns 0.
    ''' </summary>
    Function convertMonthAndDayToNumber(Hy As Short, MonthStr As String, DayStr As String, selCalendar As String) As Short
        Dim mn, d As Short
        Select Case selCalendar
            Case "Hebrew"
                mn = HebMonthNumber(Hy, MonthStr)
                d = ArcGimNoElef(DayStr)

            Case "Civil"
                mn = ConvertLmonthNameEng_To_Num(MonthStr)
                d = Val(DayStr)
        End Select
        Return (mn * 100 + d)
    End Function

    Public Function Get_Suitable_Table(selHebrewDate As Hebrew_Date) As Short
        Dim j As Short
        ' Priority 1 tables are searched before priority 0; a table with any other priority is
        ' never matched.
        For i As Short = 1 To 0 Step -1
            j = Suitable_Table_Index(selHebrewDate, i)
            If j >= 0 Then Return j
        Next
        Return No_Suitable_Table
    End Function

    Function Suitable_Table_Index(selHebDate As Hebrew_Date, Priority As Integer) As Short
        Dim sMonthNameStart, sMonthNameEnd, sDayStart, sDayEnd, sCalendarType As String
        Dim SelMonthDay, StartTBLMonth, EndTBLMonth As Integer
        Dim IsHY_leap As Boolean
        Const isEnable = True
        ' The flag is always True, so in leap years the Adar mapping below is always applied.
        IsHY_leap = True

        If DvEventsTables Is Nothing Then Return No_Suitable_Table

        For i As Short = 0 To DvEventsTables.Count - 1
            With DvEventsTables(i)
                sMonthNameStart = .Item(Et_MonthNameStart).ToString
                sDayStart = .Item(Et_DayStart).ToString
                sMonthNameEnd = .Item(Et_MonthNameEnd).ToString
                sDayEnd = .Item(Et_DayEnd).ToString
                sCalendarType = .Item(Et_CalendarType).ToString

                Select Case sCalendarType
                    Case "Hebrew"
                        Select Case IsLeap(selHebDate.Year)
                            Case True ' IsLeap
                                If IsHY_leap = True Then
                                    If sMonthNameStart = "אדר" Then sMonthNameStart = "אדר ב'"
                                    If sMonthNameEnd = "אדר" Then sMonthNameEnd = "אדר ב'"
                                End If
                            Case False  ' NotLeap
                                If sMonthNameStart = "אדר ב'" Then sMonthNameStart = "אדר"
                                If sMonthNameStart = "אדר א'" Then
                                    sMonthNameStart = "אדר"
                                    sDayStart = "א"
                                End If
                                If sMonthNameEnd = "אדר ב'" Then sMonthNameEnd = "אדר"
                                If sMonthNameEnd = "אדר א'" Then
                                    sMonthNameEnd = "שבט"
                                    sDayEnd = "ל"
                                End If
                        End Select

                        If .Item(Et_Enable) = isEnable And .Item(Et_Priority) = Priority Then
                            StartTBLMonth = convertMonthAndDayToNumber(selHebDate.Year, sMonthNameStart, sDayStart, .Item(Et_CalendarType).ToString)
                            EndTBLMonth = convertMonthAndDayToNumber(selHebDate.Year, sMonthNameEnd, sDayEnd, .Item(Et_CalendarType).ToString)
                            ' Hebrew tables are compared with the selected Hebrew month and day.
                            SelMonthDay = selHebDate.Month * 100 + selHebDate.Day
                        End If

                    Case "Civil"
                        ' Civil tables are compared with the civil date converted from the Hebrew
                        ' date, using the configured time zone.
                        Dim selCivilDate = HebDateToCivilDate(selHebDate, frmMain.conLocation.nTimeZone)

                        If .Item(Et_Enable) = isEnable And .Item(Et_Priority) = Priority Then
                            StartTBLMonth = convertMonthAndDayToNumber(selCivilDate.Year, sMonthNameStart, sDayStart, sCalendarType)
                            EndTBLMonth = convertMonthAndDayToNumber(selCivilDate.Year, sMonthNameEnd, sDayEnd, sCalendarType)
                            SelMonthDay = selCivilDate.Month * 100 + selCivilDate.Day
                        End If

                End Select

                ' SelMonthDay stays 0 until some row passes the enable and priority check.
                If SelMonthDay > 0 Then
                    ' Non-wrapping range, inclusive at both ends: start 301 and end 515 match 410.
                    If StartTBLMonth <= EndTBLMonth Then
                        If StartTBLMonth <= SelMonthDay And SelMonthDay <= EndTBLMonth Then Return i
                    Else
                        ' The range wraps past year end. With start 1101 and end 215, dates 1225
                        ' and 110 match but 500 does not.
                        If SelMonthDay <= EndTBLMonth Or SelMonthDay >= StartTBLMonth Then Return i
                    End If
                End If
            End With
        Next
        Return No_Suitable_Table
    End Function

    ''' <summary>
    ''' Recomputes every row's start key for the given Hebrew year; civil rows ignore the year,
    ''' because the civil branch does not use it.
    ''' </summary>
    Public Sub Calc_Day_a_Month_Start_Calc(Hyear As Short)
        Dim i As Short, sM, sD, sT As String

        If Not DtEventsTables Is Nothing Then
            For i = 0 To DtEventsTables.Rows.Count - 1
                sM = DtEventsTables.Rows(i).Item(Et_MonthNameStart).ToString
                sD = DtEventsTables.Rows(i).Item(Et_DayStart).ToString
                sT = DtEventsTables.Rows(i).Item(Et_CalendarType).ToString

                Dim NewDayMonth As Integer = convertMonthAndDayToNumber(Hyear, sM, sD, sT)
                DtEventsTables.Rows(i).Item(Et_Day_a_Month_Start_Calc) = NewDayMonth
            Next
        End If
    End Sub
    ''' <summary>
    ''' Builds the eleven catalogue columns; their order is the positional layout that
    ''' ConvertTableNameToRow relies on.
    ''' </summary>
    Friend Function CreateNewTable(TableName As String) As DataTable
        Dim NewTable As New DataTable
        With NewTable.Columns
            .Add(Et_name, GetType(String))
            .Add(Et_DayEnd, GetType(String))
            .Add(Et_DayStart, GetType(String))
            .Add(Et_Enable, GetType(Boolean))
            .Add(Et_MonthNameEnd, GetType(String))
            .Add(Et_CalendarType, GetType(String))
            .Add(Et_MonthNameStart, GetType(String))
            .Add(Et_Day_a_Month_Start_Calc, GetType(Integer))
            .Add(Et_Priority, GetType(Integer))
            .Add(Et_Period_String, GetType(String))
            .Add(Et_ID, GetType(Integer))
        End With
        NewTable.TableName = TableName
        Return NewTable
    End Function

    ''' <summary>
    ''' Creates a whole-year default row but does not add it to the table; DtEventsTables must
    ''' already exist. Hebrew rows cover 1 Tishrei to 29 Elul, and civil rows cover day 1 of month 1
    ''' to day 31 of month 12.
    ''' </summary>
    Public Function NewDataRowEvent(TableName As String, CalendarType As String) As DataRow
        Dim dr As DataRow = DtEventsTables.NewRow

        With dr
            Select Case CalendarType
                Case "Hebrew"

                    .Item(Et_DayEnd) = Gim(29, False)
                    .Item(Et_DayStart) = Gim(1, False)
                    .Item(Et_MonthNameEnd) = "אלול"
                    .Item(Et_MonthNameStart) = "תשרי"
                    .Item(Et_CalendarType) = "Hebrew"
                Case "Civil"
                    .Item(Et_DayEnd) = "31"
                    .Item(Et_DayStart) = "1"
                    .Item(Et_MonthNameEnd) = LmonthNameEng(12)
                    .Item(Et_MonthNameStart) = LmonthNameEng(1)
                    .Item(Et_CalendarType) = "Civil"
            End Select

            ' The period text is built only after the dates above are set, since it reads them.
            .Item(Et_Period_String) = GetPeriodString(dr)
            .Item(Et_name) = TableName
            .Item(Et_Enable) = True
            .Item(Et_Priority) = 1
            ' The ID is the current row count, which matches the next consecutive ID when the row
            ' is later added.
            .Item(Et_ID) = dr.Table.Rows.Count

        End With
        Return dr
    End Function

    ''' <summary>
    ''' Produces "start day, start month - end day, end month", for example "1 &lt;start month&gt; -
    ''' 31 &lt;end month&gt;". The values are joined with + on Object values, which with Option
    ''' Strict Off concatenates them as strings.
    ''' </summary>
    Function GetPeriodString(dr As DataRow) As String
        With dr
            Return .Item(Et_DayStart) + " " + .Item(Et_MonthNameStart) + " - " + .Item(Et_DayEnd) + " " + .Item(Et_MonthNameEnd)
        End With

    End Function
    ''' <summary>
    ''' Same text as the DataRow overload, built from a row reached through a view.
    ''' </summary>
    Function GetPeriodString(dr As DataRowView) As String
        With dr
            Return .Item(Et_DayStart) + " " + .Item(Et_MonthNameStart) + " - " + .Item(Et_DayEnd) + " " + .Item(Et_MonthNameEnd)
        End With

    End Function

End Module
