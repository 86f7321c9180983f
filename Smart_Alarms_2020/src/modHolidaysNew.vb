Module modHolidaysNew

    'DB holidays
    Private Const Hol_Name As String = "Name"
    Private Const Hol_Day As String = "Day"
    Private Const Hol_Month As String = "Month"
    Private Const Hol_Year As String = "Year"
    Private Const Hol_DaysDuration As String = "DaysDuration"
    Private Const Hol_Days As String = "Days"
    Private Const Hol_StartStr As String = "StartStr"
    Private Const Hol_EndStr As String = "EndStr"

    Private Const HolidaysDirName As String = "Holidays/"
    Private Const HolidaysExtension As String = ".hol"

    Public HolidaysFileChanged As Boolean
    ''' <summary>
    ''' Row index in dvHolidaysNew of the holiday selected in frmHolidays.
    ''' </summary>
    Public HolidaysIndex As Integer

    Public dtHolidaysNew As DataTable
    Public dvHolidaysNew As DataView

    ''' <summary>
    ''' Name is the holiday's name; Day, Month and Year its first civil day; DaysDuration the number
    ''' of days counting the first one; Days the first day as whole days since 1 January 0001 (the key
    ''' the view is sorted on and searched with); StartStr and EndStr the first and last day as short
    ''' dates, for display.
    ''' </summary>
    Public Function CreateNewHolidaysNewTable(ByVal TableName As String) As DataTable
        Dim DT As New DataTable
        With DT.Columns
            .Add(Hol_Name, GetType(String))
            .Add(Hol_Day, GetType(Integer))
            .Add(Hol_Month, GetType(Integer))
            .Add(Hol_Year, GetType(Integer))
            .Add(Hol_DaysDuration, GetType(Integer))
            .Add(Hol_Days, GetType(Integer))
            .Add(Hol_StartStr, GetType(String))
            .Add(Hol_EndStr, GetType(String))
        End With
        DT.TableName = TableName
        Return DT
    End Function

    ''' <summary>
    ''' A one-day holiday on today's date, not yet added to DT.
    ''' </summary>
    Public Function NewDataRowHolidaysNew(ByVal DT As DataTable) As DataRow
        Dim NewRow As DataRow = DT.NewRow
        SetHolidayDates(NewRow, Today, 1)
        NewRow.Item(Hol_Name) = ""
        Return NewRow
    End Function

    ''' <summary>
    ''' Loads a holidays file into dtHolidaysNew. A missing file gives an empty table and is not
    ''' created. Columns the file lacks are added, other columns are dropped, and Days is worked out
    ''' again from Day, Month and Year so the key always matches the date shown.
    ''' </summary>
    Public Sub OpenHolidaysNewTable(ByVal FileName As String)
        Dim NewDT As DataTable = CreateNewHolidaysNewTable("Holidays")
        FileName = ExistingFileName(FileName)

        If FileExist(FileName) Then
            Try
                Dim FileDT As DataTable = ModFiles.ImportSimpleDataTable(FileName, True, True)
                If FileDT.TableName <> "" Then NewDT.TableName = FileDT.TableName
                For Each FileRow As DataRow In FileDT.Rows
                    Dim NewRow As DataRow = NewDT.NewRow
                    For Each Col As DataColumn In NewDT.Columns
                        If FileDT.Columns.Contains(Col.ColumnName) AndAlso Not IsDBNull(FileRow.Item(Col.ColumnName)) Then
                            Try
                                NewRow.Item(Col.ColumnName) = FileRow.Item(Col.ColumnName)
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                    Dim StartDate As Date
                    If GetStartDate(NewRow, StartDate) Then
                        NewRow.Item(Hol_Days) = TicksToDays(StartDate.Ticks)
                        If IsDBNull(NewRow.Item(Hol_DaysDuration)) Then NewRow.Item(Hol_DaysDuration) = 1
                        If IsDBNull(NewRow.Item(Hol_StartStr)) OrElse IsDBNull(NewRow.Item(Hol_EndStr)) Then
                            SetHolidayDates(NewRow, StartDate, CInt(NewRow.Item(Hol_DaysDuration)))
                        End If
                    End If
                    If IsDBNull(NewRow.Item(Hol_Name)) Then NewRow.Item(Hol_Name) = ""
                    NewDT.Rows.Add(NewRow)
                Next
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & FileName, , "OpenHolidaysNewTable")
            End Try
        End If

        NewDT.AcceptChanges()
        dtHolidaysNew = NewDT
        dvHolidaysNew = dtHolidaysNew.DefaultView
        dvHolidaysNew.Sort = Hol_Days
        HolidaysFileChanged = False
    End Sub

    ''' <summary>
    ''' Writes dtHolidaysNew to the selected holidays file (pSettings.HolidaysFilename in the
    ''' Holidays folder), making the folder when it is missing.
    ''' </summary>
    Public Sub Save_Holidays_File()
        If dtHolidaysNew Is Nothing Then Exit Sub
        If pSettings.HolidaysFilename Is Nothing OrElse pSettings.HolidaysFilename.Trim = "" Then Exit Sub
        Try
            If Not IO.Directory.Exists(MainPath & HolidaysDirName) Then IO.Directory.CreateDirectory(MainPath & HolidaysDirName)
            SaveSimpleDataTable(ExistingFileName(MainPath & HolidaysDirName & pSettings.HolidaysFilename), dtHolidaysNew)
            HolidaysFileChanged = False
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & pSettings.HolidaysFilename, , "Save_Holidays_File")
        End Try
    End Sub

    ''' <summary>
    ''' When the holidays table has unsaved changes, asks whether to save it and saves on Yes.
    ''' </summary>
    Public Function Holidays_AlramAboutChange(ByVal Changed As Boolean) As MsgBoxResult
        Holidays_AlramAboutChange = MsgBoxResult.Ok
        If Changed Then
            Dim lang As Byte = pSettings.InterfaceLanguage
            Dim ret = MsgBox(pSettings.HolidaysFilename & vbCrLf & gTrans(שמור, lang) & " " & gTrans(חופשות, lang) & "?",
                cDictionary.MsgBoxStyle_Fun(MsgBoxStyle.YesNo, lang))
            If ret = MsgBoxResult.Yes Then
                Save_Holidays_File()
                Holidays_AlramAboutChange = MsgBoxResult.Ok
            Else
                Holidays_AlramAboutChange = MsgBoxResult.No
            End If
        End If
    End Function

    ''' <summary>
    ''' The holidays files (extension .hol, in any case) of a folder, by name. A missing folder gives
    ''' an empty array.
    ''' </summary>
    Public Function getTableList(ByVal Dir As String) As IO.FileInfo()
        Dim di As New IO.DirectoryInfo(Dir)
        If Not di.Exists Then Return New IO.FileInfo() {}
        Dim List As New List(Of IO.FileInfo)
        For Each fi As IO.FileInfo In di.GetFiles()
            If fi.Extension.ToLower = HolidaysExtension Then List.Add(fi)
        Next
        List.Sort(Function(a, b) String.Compare(a.Name, b.Name, StringComparison.CurrentCultureIgnoreCase))
        Return List.ToArray
    End Function

    ''' <summary>
    ''' True when the date (its hour is ignored) falls on a holiday: from its first day through
    ''' DaysDuration days.
    ''' </summary>
    Public Function Is_Holiday_New(ByVal selCivilDate As CSS.Civil_Date) As Boolean
        Return FindHoliday(selCivilDate) IsNot Nothing
    End Function

    ''' <summary>
    ''' The name of the holiday the date falls on, or "". Of overlapping holidays, the one that starts
    ''' first.
    ''' </summary>
    Public Function Get_Holiday_Name(ByVal selCivilDate As CSS.Civil_Date) As String
        Dim dr As DataRow = FindHoliday(selCivilDate)
        If dr Is Nothing Then Return ""
        Return dr.Item(Hol_Name).ToString
    End Function

    Private Function FindHoliday(ByVal selCivilDate As CSS.Civil_Date) As DataRow
        If dtHolidaysNew Is Nothing OrElse Not dtHolidaysNew.Columns.Contains(Hol_DaysDuration) Then Return Nothing
        Dim selDate As Date
        Try
            selDate = New Date(selCivilDate.Year, selCivilDate.Month, selCivilDate.Day)
        Catch ex As Exception
            Return Nothing
        End Try

        Dim Found As DataRow = Nothing
        Dim FoundStart As Date
        For Each dr As DataRow In dtHolidaysNew.Rows
            If dr.RowState = DataRowState.Deleted Then Continue For
            Dim StartDate As Date
            If Not GetStartDate(dr, StartDate) Then Continue For
            If IsDBNull(dr.Item(Hol_DaysDuration)) Then Continue For
            Dim Duration As Integer = CInt(dr.Item(Hol_DaysDuration))
            If selDate >= StartDate AndAlso selDate <= StartDate.AddDays(Duration - 1) Then
                If Found Is Nothing OrElse StartDate < FoundStart Then
                    Found = dr
                    FoundStart = StartDate
                End If
            End If
        Next
        Return Found
    End Function

    ''' <summary>
    ''' The holiday's first day from its Day, Month and Year; False when they do not make a date.
    ''' </summary>
    Private Function GetStartDate(ByVal dr As DataRow, ByRef StartDate As Date) As Boolean
        Try
            StartDate = New Date(CInt(dr.Item(Hol_Year)), CInt(dr.Item(Hol_Month)), CInt(dr.Item(Hol_Day)))
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sets the date columns the way frmHolidays writes them.
    ''' </summary>
    Private Sub SetHolidayDates(ByVal dr As DataRow, ByVal StartDate As Date, ByVal DaysDuration As Integer)
        With dr
            .Item(Hol_Day) = StartDate.Day
            .Item(Hol_Month) = StartDate.Month
            .Item(Hol_Year) = StartDate.Year
            .Item(Hol_DaysDuration) = DaysDuration
            .Item(Hol_Days) = TicksToDays(StartDate.Date.Ticks)
            .Item(Hol_StartStr) = FormatDateTime(StartDate, DateFormat.ShortDate)
            .Item(Hol_EndStr) = FormatDateTime(StartDate.AddDays(DaysDuration - 1), DateFormat.ShortDate)
        End With
    End Sub

    ''' <summary>
    ''' The name of an existing file in the same folder that differs only in letter case (an older
    ''' Setting.txt may hold "No Holidays.Hol" for "No Holidays.hol"); otherwise FileName unchanged.
    ''' </summary>
    Private Function ExistingFileName(ByVal FileName As String) As String
        Try
            If FileExist(FileName) Then Return FileName
            Dim fi As New IO.FileInfo(FileName)
            If Not fi.Directory.Exists Then Return FileName
            For Each f As IO.FileInfo In fi.Directory.GetFiles()
                If String.Compare(f.Name, fi.Name, StringComparison.OrdinalIgnoreCase) = 0 Then Return f.FullName
            Next
        Catch ex As Exception
        End Try
        Return FileName
    End Function

End Module
