' Provides file helpers for a Windows Forms program: it converts DataTables to and from a
' tab-delimited Unicode text format, loads Excel sheets through OLE DB, downloads files over HTTP
' and FTP, and wraps the open and save dialogs. Saving goes from a ConvertDataTableToString
' variant to SaveUnicodeTextFile, and loading goes from OpenUnicodeTextFile to the matching
' Convert...ToDataTable parser, so writer and reader must be paired by format. In the old format,
' the first line holds column names, the next line holds type names and each later line holds one
' row. The new format puts a "<Table Name:>" line before these lines. In cells, "$$" stands for a
' CrLf, and the old writer stores an empty cell as "^^". The private ShowMsgBox flag is shared by
' the readers and writers and decides whether failures prompt the user to retry.
Imports System.Data
Imports System.Data.OleDb
Imports System.IO
Imports System.Net
Imports Smart_Alarms_2020.modMathematics
Imports TagLib


Public Module ModFiles
    Private P As String = "٠١٢٣٤٥٦٧٨٩"
    ''' <summary>
    ''' Is False and is never assigned elsewhere in this module, so OpenUnicodeTextFile and
    ''' SaveUnicodeTextFile fail silently instead of offering a retry, and ReadDataFileTabDelimited
    ''' shows no error box.
    ''' </summary>
    Private ShowMsgBox As Boolean = False
    ''' <summary>
    ''' Reads a whole worksheet or named range into a new DataTable, or returns Nothing when the
    ''' file is missing. IMEX=1 makes the Jet driver read mixed-type columns as text. A "]" in
    ''' TableName is doubled so that the bracketed identifier stays closed. Fill opens and closes
    ''' the connection itself.
    ''' </summary>
    Public Function GetDataTableFromExcelFile(Filename As String, TableName As String) As DataTable

        If FileExist(Filename) Then
            Dim dbConnection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Filename & ";Extended Properties='Excel 8.0;IMEX=1'")
            Dim Da As New OleDbDataAdapter("select * from [" + Replace(TableName, "]", "]]") + "]", dbConnection)
            Dim Dt As New DataTable
            Da.Fill(Dt)
            Return Dt
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Returns the body of the URL as a string, or an empty string on any failure, so callers
    ''' cannot tell a failed download from an empty page.
    ''' </summary>
    Friend Function Get_String_From_Url(URL_address As String) As String
        Try
            Using webClient As New WebClient()
                Return webClient.DownloadString(URL_address)
            End Using
        Catch ex As Exception
            ex = ex
            Return ""
        End Try



    End Function

    ''' <summary>
    ''' Builds a one-extension filter from Filter, so "txt" gives "txt Files (*.txt)|*.txt". Only a
    ''' path that contains InitialDirectory as a case-sensitive substring is accepted. A path
    ''' outside it gets a beep and a Hebrew warning naming DirName, and returns an empty string, as
    ''' Cancel also does.
    ''' </summary>
    Friend Function GetFilenameForSaveAs(FileName As String, Filter As String, InitialDirectory As String, SaveFileDialog1 As SaveFileDialog, DirName As String) As String
        With SaveFileDialog1
            .InitialDirectory = InitialDirectory
            .Filter = Filter & " Files (*." & Filter & ")|*." & Filter
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                If Not .FileName.Contains(.InitialDirectory) Then
                    Beep()
                    MsgBox("אתה מחוייב לשמור בספריה" & vbCrLf & "Main Path \ " & DirName, MsgBoxStyle.Critical)
                    Return ""
                Else
                    Return .FileName
                End If
            End If
            Return ""
        End With
    End Function

    ''' <summary>
    ''' Lets the user pick a file and returns only its name, without the folder. If the file lies
    ''' outside InitialDirectory, the user is asked with Msg, and any answer other than Yes returns
    ''' an empty string. Otherwise the file is copied into InitialDirectory, so later code can find
    ''' it there by name alone.
    ''' </summary>
    Friend Function SelectFileName(FileName As String, Filter As String, InitialDirectory As String, OpenFileDialog1 As OpenFileDialog, Msg As String) As String
        With OpenFileDialog1
            .InitialDirectory = InitialDirectory
            .FileName = FileName.Replace(.InitialDirectory, "")
            .Filter = Filter + " Files (*." + Filter + ")|*." + Filter
            .InitialDirectory = InitialDirectory
            ' This second assignment replaces the relative name set a few lines above, so the
            ' dialog opens with the full FileName that was passed in.
            .FileName = FileName

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                If Not .FileName.Contains(.InitialDirectory) AndAlso MsgBox(Msg, MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.YesNoCancel) <> MsgBoxResult.Yes Then Return ""
                Call CopyFileToSelectDir(.FileName, .InitialDirectory)


                Dim f = New FileInfo(.FileName)
                Return f.Name
            End If
            Return ""
        End With
    End Function


    ''' <summary>
    ''' Exchanges the values of the first FieldsCount columns of two rows by index, calling Swap
    ''' once for each column. FieldsCount must not exceed the column count of either row.
    ''' </summary>
    Public Sub SwapDataTableRows(ByRef Dr1 As DataRow, ByRef Dr2 As DataRow,
                                 FieldsCount As Short)
        For i As Short = 0 To FieldsCount - 1
            Swap(Dr1(i), Dr2(i))
        Next

    End Sub
    ''' <summary>
    ''' Returns a string grid that has one more row than the table. Row 0 holds the column names
    ''' with CrLf replaced by a space, and row i+1 holds table row i. For example, a table of 3 rows
    ''' and 2 columns gives a 4×2 array.
    ''' </summary>
    Public Function convertDataTableToDataArray(ByVal DT As DataTable) As String(,)
        Dim DA(DT.Rows.Count, DT.Columns.Count - 1) As String
        For j As Integer = 0 To DT.Columns.Count - 1
            DA(0, j) = DT.Columns(j).ColumnName.ToString.Replace(vbCrLf, " ")
        Next
        For i As Integer = 0 To DT.Rows.Count - 1
            For j As Integer = 0 To DT.Columns.Count - 1
                DA(i + 1, j) = DT.Rows(i)(j).ToString
            Next
        Next
        convertDataTableToDataArray = DA
    End Function
    ''' <summary>
    ''' Renames a file on disk so that its name has underscores in place of spaces, and returns the
    ''' new path. A missing file, or a name with no spaces, returns the input unchanged. The
    ''' returned path joins the folder and the name with "/", so "C:\a\my file.txt" gives
    ''' "C:\a/my_file.txt".
    ''' </summary>
    Public Function ReplaceSpaceWith_(FileName As String) As String

        Dim f = New FileInfo(FileName)
        If Not f.Exists Then Return FileName
        ReplaceSpaceWith_ = FileName
        Dim DirName = f.DirectoryName
        Dim fileonly = f.Name
        Try
            If fileonly.Contains(" ") Then
                ReplaceSpaceWith_ = DirName & "/" & fileonly.Replace(" ", "_")
                ' RenameFile takes only the new file name, not a path, so the file stays in its
                ' folder.
                My.Computer.FileSystem.RenameFile(FileName, fileonly.Replace(" ", "_"))
            End If
        Catch ex As Exception
            MsgBox("ReplaceSpaceWith_ " & vbCrLf & ex.Message)
        End Try

    End Function
    Public Function ConvertStringToDataTable_Old(AllText As String) As DataTable
        If AllText.ToString = "" Then Return Nothing
        Dim Dt As New DataTable
        Dim Lines() As String = Split(AllText, Chr(13) & Chr(10))
        If Lines.Length = 1 Then Return Nothing
        Dim FieldsString() As String = Split(Lines(0), vbTab)

        Dim TypesString() As String = Split(Lines(1), vbTab)
        Dim i, k As Short
        For i = 0 To UBound(FieldsString)
            ' Only a name equal to the one just before it gets "A" appended, so "Qty, Qty" becomes
            ' "Qty, QtyA".
            If i > 0 AndAlso FieldsString(i) = FieldsString(i - 1) Then FieldsString(i) &= "A"

            Dim DataType As Type = Type.GetType("System.String")
            Try
                ' Type names are written as DataType.Name, for example "Int32" or "DateTime", so
                ' the "System." prefix rebuilds a type that Type.GetType can resolve. An unknown
                ' name gives Nothing, and a missing type cell throws; both cases fall back to
                ' String.
                DataType = Type.GetType("System." + TypesString(i))
            Catch ex As Exception
                DataType = Type.GetType("System.String")

            End Try
            If DataType Is Nothing Then DataType = Type.GetType("System.String")
            Dt.Columns.Add(FieldsString(i), DataType)
        Next
        For i = 2 To UBound(Lines)
            Dim Cells() As String = Split(Lines(i), vbTab)
            ' Reading stops at the first line with fewer cells than there are fields. With two or
            ' more columns, this includes the empty last line left by SaveUnicodeTextFile.
            If UBound(Cells) < UBound(FieldsString) Then Exit For

            Dim Dr As DataRow = Dt.NewRow
            For k = 0 To FieldsString.Length - 1

                Dim ColumnType As String = Dt.Columns(k).DataType.ToString
                ' An empty cell becomes False in a Boolean column and 0 in an Int16 column. In
                ' columns of any other type the cell is left unset, so it keeps the row's default
                ' value.
                If Cells(k).ToString = "" Then
                    Select Case ColumnType
                        Case "System.Boolean"
                            Cells(k) = "False"
                            Dr(k) = CBool(Cells(k))
                        Case "System.Int16"
                            Cells(k) = "0"
                            Dr(k) = CShort(0)

                    End Select
                Else
                    If Dt.Columns(k).DataType Is GetType(DateTime) Then
                        Dr(k) = ConvertStrToDate(Cells(k), "dmy")
                    Else
                        ' Reverses the old writer's encoding: "^^" becomes an empty string and
                        ' "$$" becomes a CrLf.
                        If Cells(k) = "^^" Then Cells(k) = ""
                        Cells(k) = Cells(k).Replace("$$", vbCrLf)
                        Dr(k) = Cells(k)
                    End If
                End If
            Next
            Dt.Rows.Add(Dr)
        Next
        Return Dt
    End Function
    ''' <summary>
    ''' Parses a "-"-separated date whose year has two digits and is counted from 2000. With "dmy",
    ''' "05-03-21" gives 5 March 2021, and with "ymd", "21-03-05" gives the same date. Any parse or
    ''' range failure returns 9 September 2999 instead of throwing.
    ''' </summary>
    Public Function ConvertStrToDate(str As String, Optional Order As String = "dmy") As Date
        Try
            Dim S() As String = str.Split("-")
            Select Case Order
                Case "ymd"
                    Return New Date(CInt(S(0)) + 2000, S(1), S(2))
                Case Else
                    Return New Date(CInt(S(2)) + 2000, S(1), S(0))

            End Select
        Catch ex As Exception
            Return New Date(2999, 9, 9)
        End Try
    End Function
    ''' <summary>
    ''' Downloads Source to Dest and overwrites Dest if it exists. ShowProcess shows the framework's
    ''' progress dialog, and connectionTimeout is in milliseconds. On failure, a message naming the
    ''' source is shown and False is returned.
    ''' </summary>
    Public Function DownloadFile_To(Source As String, Dest As String, Optional ShowProcess As Boolean = True, Optional connectionTimeout As Integer = 10000) As Boolean
        Try
            My.Computer.Network.DownloadFile(Source, Dest, "", "", ShowProcess, connectionTimeout, True, FileIO.UICancelOption.DoNothing)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & Source, , "DownloadFile_To")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' DestPath is joined to FileName with no separator, so DestPath must end with one. A file
    ''' missing on the server returns False without a message. Other errors show the user name and
    ''' file name and return False. The connection timeout is fixed at 500 ms.
    ''' </summary>
    Public Function FtpDownloadFile_To(ftp_Address As String, Username As String, Password As String, FileName As String, DestPath As String) As Boolean
        Dim FieldName = DestPath & FileName
        Dim ShowProcess = False
        Dim ShowErrMsg = True
        Try
            If Not CheckIfFtpFileExists(ftp_Address, Username, Password, FileName) Then Return False
            Dim Source = ftp_Address & "/" & FileName
            My.Computer.Network.DownloadFile(Source, FieldName, Username, Password,
                             ShowProcess, 500, True, FileIO.UICancelOption.DoNothing)
            Return True
        Catch ex As Exception
            If ShowErrMsg Then MsgBox(ex.Message & vbCrLf & "Username: " & Username & vbCrLf & "FileName: " & FileName)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Asks the server for the file size to test whether the file exists. Only a WebException whose
    ''' FTP status is ActionNotTakenFileUnavailable gives False. A successful reply or any other
    ''' WebException gives True, and other exceptions reach the caller.
    ''' </summary>
    Public Function CheckIfFtpFileExists(ftp_Address As String, Username As String, Password As String, FileName As String) As Boolean
        Dim req As FtpWebRequest = DirectCast(WebRequest.Create(ftp_Address & "/" & FileName), System.Net.FtpWebRequest)
        req.Credentials = New NetworkCredential(Username, Password)

        req.Method = System.Net.WebRequestMethods.Ftp.GetFileSize
        Try
            Dim response As FtpWebResponse = DirectCast(req.GetResponse, FtpWebResponse)
        Catch ex As System.Net.WebException
            Dim ftpRes As FtpWebResponse = DirectCast(ex.Response, FtpWebResponse)
            If FtpStatusCode.ActionNotTakenFileUnavailable = ftpRes.StatusCode Then
                Return False
            End If
        End Try
        Return True

    End Function

    Public Function ConvertStringToDataTable_New(AllText As String) As DataTable
        Dim Dt As New DataTable

        Dim Lines() As String = Split(AllText, Chr(13) & Chr(10))
        Dim FieldsString() As String = Split(Lines(0), vbTab)
        Dim TypesString() As String = Split(Lines(1), vbTab)
        If FieldsString.Length = TypesString.Length Then
            AllText = "<Table Name:> blablabla" & ControlChars.NewLine & AllText
            Lines = Split(AllText, Chr(13) & Chr(10))
        End If
        Dim TableName = Lines(0).Replace("<Table Name:>", "")
        Dt.TableName = TableName

        FieldsString = Split(Lines(1), vbTab)
        TypesString = Split(Lines(2), vbTab)
        Dim i, k As Short
        For i = 0 To UBound(FieldsString)
            If i > 0 AndAlso FieldsString(i) = FieldsString(i - 1) Then FieldsString(i) &= "A"

            Dim DataType As Type = Type.GetType("System.String")
            Try
                DataType = Type.GetType("System." + TypesString(i))
            Catch ex As Exception
                DataType = Type.GetType("System.String")

            End Try
            If DataType Is Nothing Then DataType = Type.GetType("System.String")
            Dt.Columns.Add(FieldsString(i), DataType)
        Next
        For i = 3 To UBound(Lines)
            Dim Cells() As String = Split(Lines(i), vbTab)
            If UBound(Cells) < UBound(FieldsString) Then Exit For

            Dim Dr As DataRow = Dt.NewRow
            For k = 0 To UBound(FieldsString)
                Dim ColumnType As String = Dt.Columns(k).DataType.ToString
                If Cells(k).ToString = "" Then
                    Select Case ColumnType
                        Case "System.Boolean"
                            Cells(k) = "False"
                            Dr(k) = CBool(Cells(k))
                        Case "System.Int16"
                            Cells(k) = "0"
                            Dr(k) = CShort(0)

                    End Select
                Else
                    ' Still decodes "^^", so files written by the old writer load with empty
                    ' cells. Unlike the old reader, date cells are assigned as text here rather
                    ' than through ConvertStrToDate.
                    If Cells(k) = "^^" Then Cells(k) = ""
                    Cells(k) = Cells(k).Replace("$$", vbCrLf)
                    Dr(k) = Cells(k)
                End If
            Next
            Dt.Rows.Add(Dr)
        Next
        Return Dt
    End Function
    ''' <summary>
    ''' Writes DT in the old format. The file is meant to be read back with OpenSimpleDataTable_Old.
    ''' </summary>
    Public Sub SaveSimpleDataTable_Old(Filename As String, DT As DataTable)
        Dim AllText As String = ConvertDataTableToString_Old(DT)
        SaveUnicodeTextFile(Filename, AllText)
    End Sub
    ''' <summary>
    ''' Writes DT in the new format, with a table-name line. The file is meant to be read back with
    ''' OpenSimpleDataTable_New or ImportSimpleDataTable.
    ''' </summary>
    Public Sub SaveSimpleDataTable_New(Filename As String, DT As DataTable)
        Dim AllText As String = ConvertDataTableToString_New(DT)
        SaveUnicodeTextFile(Filename, AllText)
    End Sub
    ''' <summary>
    ''' Serialises DT as a "&lt;Table Name:&gt;" line, a tab-separated line of column names, a line
    ''' of DataType.Name values and one line per row. Each value is written with ToString, and CrLf
    ''' inside a value is written as "$$".
    ''' </summary>
    Public Function ConvertDataTableToString_New(DT As DataTable) As String
        Dim AllText As String
        AllText = "<Table Name:>" & DT.TableName & vbCrLf

        Dim Cells As String = ""
        Dim Line As String = ""
        Dim ColumnTitles As String = ""
        Dim FieldsType As String = ""
        Dim i, j As Short

        For i = 0 To DT.Columns.Count - 1
            ColumnTitles &= DT.Columns(i).ColumnName
            Dim StrType = DT.Columns(i).DataType.Name
            FieldsType &= StrType
            If i < DT.Columns.Count - 1 Then
                ColumnTitles &= vbTab
                FieldsType &= vbTab
            End If
        Next
        AllText &= ColumnTitles & vbCrLf & FieldsType
        For i = 0 To DT.Rows.Count - 1
            ' Rows marked Deleted are skipped, since reading their current values throws.
            If DT.Rows(i).RowState = DataRowState.Deleted Then Continue For
            Line = ""
            AllText &= vbCrLf
            For j = 0 To DT.Columns.Count - 1
                Cells = DT.Rows(i)(j).ToString

                Cells = Cells.Replace(vbCrLf, "$$")
                If Cells = "" Then Cells = ""
                Line &= Cells
                If j < DT.Columns.Count - 1 Then Line &= vbTab
            Next
            AllText &= Line
        Next

        Return AllText

    End Function
    ''' <summary>
    ''' Writes the old format, which has no table-name line. A date cell is formatted by
    ''' StringsFunctions.ConvertDateToStr, and it must come out in the "-"-separated day-month-year
    ''' form that ConvertStrToDate reads back. An empty cell is written as "^^", so the reader can
    ''' tell it apart from a missing cell.
    ''' </summary>
    Public Function ConvertDataTableToString_Old(DT As DataTable) As String
        Dim AllText As String = ""
        AllText = ""
        Dim Cells As String = ""
        Dim Line As String = ""
        Dim ColumnTitles As String = ""
        Dim FieldsType As String = ""
        Dim i, j As Short

        For i = 0 To DT.Columns.Count - 1
            ColumnTitles &= DT.Columns(i).ColumnName
            FieldsType &= DT.Columns(i).DataType.Name
            If i < DT.Columns.Count - 1 Then
                ColumnTitles &= vbTab
                FieldsType &= vbTab
            End If
        Next
        AllText &= ColumnTitles & vbCrLf & FieldsType
        For i = 0 To DT.Rows.Count - 1
            If DT.Rows(i).RowState = DataRowState.Deleted Then Continue For
            Line = ""
            AllText &= vbCrLf
            For j = 0 To DT.Columns.Count - 1
                If DT.Columns(j).DataType Is GetType(DateTime) Then
                    ' CDate throws on a DBNull date, so every date cell must hold a value before
                    ' saving.
                    Cells = StringsFunctions.ConvertDateToStr(CDate(DT.Rows(i)(j)))
                Else
                    Cells = DT.Rows(i)(j).ToString

                    Cells = Cells.Replace(vbCrLf, "$$")
                    If Cells = "" Then Cells = "^^"
                End If
                Line &= Cells
                If j < DT.Columns.Count - 1 Then Line &= vbTab
            Next
            AllText &= Line
        Next
        Return AllText
    End Function
    ''' <summary>
    ''' Serialises DT the same way as the old writer, but without the type line. Column names have
    ''' CrLf replaced by a space so that each header stays on one line. The output suits
    ''' ConvertSimpleTextToDataTable.
    ''' </summary>
    Public Function ConvertDataTableToSimpleString(DT As DataTable) As String
        Dim AllText As String = ""
        AllText = ""
        Dim Cells As String = ""
        Dim Line As String = ""
        Dim ColumnTitles As String = ""
        Dim i, j As Short

        For i = 0 To DT.Columns.Count - 1
            ColumnTitles &= DT.Columns(i).ColumnName.Replace(vbCrLf, " ")
            If i < DT.Columns.Count - 1 Then
                ColumnTitles &= vbTab
            End If
        Next
        AllText &= ColumnTitles
        For i = 0 To DT.Rows.Count - 1
            If DT.Rows(i).RowState = DataRowState.Deleted Then Continue For
            Line = ""
            AllText &= vbCrLf
            For j = 0 To DT.Columns.Count - 1
                If DT.Columns(j).DataType Is GetType(DateTime) Then
                    Cells = StringsFunctions.ConvertDateToStr(CDate(DT.Rows(i)(j)))
                Else
                    Cells = DT.Rows(i)(j).ToString

                    Cells = Cells.Replace(vbCrLf, "$$")
                    If Cells = "" Then Cells = "^^"
                End If
                Line &= Cells
                If j < DT.Columns.Count - 1 Then Line &= vbTab
            Next
            AllText &= Line
        Next
        Return AllText


    End Function

    ''' <summary>
    ''' Replaces DT with the parsed table, or leaves DT unchanged when the file is empty.
    ''' OpenUnicodeTextFile creates a missing file, so a wrong path also leaves DT unchanged.
    ''' </summary>
    Public Sub OpenSimpleDataTable_Old(Filename As String, ByRef DT As DataTable)
        Dim AllText = OpenUnicodeTextFile(Filename)
        If AllText = "" Or AllText Is Nothing Then Exit Sub
        DT = ConvertStringToDataTable_Old(AllText)

    End Sub
    Public Sub OpenSimpleDataTable_New(Filename As String, ByRef DT As DataTable)
        Dim AllText = OpenUnicodeTextFile(Filename)
        If AllText = "" Or AllText Is Nothing Then Exit Sub
        DT = ConvertStringToDataTable_New(AllText)

    End Sub

    ''' <summary>
    ''' Returns True when the path is free, or when the user agrees to overwrite the existing file.
    ''' Returns False only when the user refuses.
    ''' </summary>
    Public Function AlaramReplace(Filename As String) As Boolean
        Dim Fi As New FileInfo(Filename)
        If Not Fi.Exists Then Return True
        If MsgBox("A file with this name exists already. Replace it?",
        MsgBoxStyle.YesNo, Fi.Name) = vbYes Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Adds a column and sets DefaultValue in each existing row. If a column with that name already
    ''' exists, nothing changes, not even its values.
    ''' </summary>
    Public Sub AddColumnToTable(ByRef Dt As DataTable, NewColumnName As String,
                                NewType As Type, DefaultValue As Object)
        If Dt.Columns.Contains(NewColumnName) Then Exit Sub
        Dt.Columns.Add(NewColumnName, NewType)
        For i As Short = 0 To Dt.Rows.Count - 1
            Dt.Rows(i)(NewColumnName) = DefaultValue
        Next
    End Sub
    ''' <summary>
    ''' Loads text that has a header line but no type line: every column is a String and every line
    ''' after the header is a row. The table name is always "None". Parsing stops at the first line
    ''' with fewer cells than there are headers.
    ''' </summary>
    Public Function ConvertSimpleTextToDataTable(AllText As String) As DataTable
        Dim Dt As New DataTable
        Dim Lines() As String = Split(AllText, Chr(13) & Chr(10))
        Dt.TableName = "None"

        Dim FieldsString() As String = Split(Lines(0), vbTab)

        Dim i, k As Short
        For i = 0 To FieldsString.Length - 1

            If i > 0 AndAlso FieldsString(i) = FieldsString(i - 1) Then FieldsString(i) &= "A"

            Dim DataType As Type
            DataType = Type.GetType("System.String")
            Dt.Columns.Add(FieldsString(i), DataType)
        Next
        For i = 1 To Lines.Length - 1
            Dim Cells() As String = Split(Lines(i), vbTab)
            If UBound(Cells) < UBound(FieldsString) Then
                Cells = Cells
                Exit For
            End If

            Dim Dr As DataRow = Dt.NewRow
            For k = 0 To UBound(FieldsString)
                Dim ColumnType As String = Dt.Columns(k).DataType.ToString
                Dr(k) = Cells(k)
            Next
            i = i
            Dt.Rows.Add(Dr)
        Next
        Return Dt
    End Function
    Public Function ConvertTextToDataTable(AllText As String, withTypes As Boolean, WithTableName As Boolean) As DataTable
        Dim Dt As New DataTable
        Dim Lines() As String = Split(AllText, Chr(13) & Chr(10))

        If WithTableName Then
            Dt.TableName = Lines(0).Replace("<Table Name:>", "")
        Else
            Dt.TableName = "No Name"
        End If

        Dim n, k As Integer

        Dim TypesString() As String = {"String"}
        Dim First As Short
        If WithTableName Then First = 1 Else First = 0

        Dim FieldsString() As String = Split(Lines(First), vbTab)
        Dim NextRow As Short = CShort(First + 1)


        If withTypes Then
            TypesString = Split(Lines(NextRow), vbTab)
        End If
        For n = 0 To UBound(FieldsString)
            ' Appends "A" until the name is unique, so "X, X, X" becomes "X, XA, XAA". This covers
            ' duplicates that are not next to each other, unlike the other parsers.
            Do While Dt.Columns.Contains(FieldsString(n))
                FieldsString(n) &= "A"
            Loop

            Dim DataType As System.Type = Type.GetType("System.String")
            Try
                If withTypes Then
                    DataType = Type.GetType("System." & TypesString(n))
                Else
                    DataType = Type.GetType("System.String")
                End If

            Catch ex As Exception
                DataType = Type.GetType("System.String")
            End Try
            If DataType Is Nothing Then DataType = Type.GetType("System.String")
            Dt.Columns.Add(FieldsString(n), DataType)
        Next

        For n = 3 To UBound(Lines)
            ' A row that fails to convert is dropped by the empty Catch, and reading goes on with
            ' the next line. A short line still ends the loop, because Exit For leaves the loop
            ' from inside the Try.
            Try
                Dim Cells() As String = Split(Lines(n), vbTab)
                If UBound(Cells) < UBound(FieldsString) Then
                    Cells = Cells
                    Exit For
                End If

                Dim Dr As DataRow = Dt.NewRow
                For k = 0 To UBound(FieldsString)
                    Dim ColumnType As String = Dt.Columns(k).DataType.ToString

                    If Cells(k).ToString = "" Then
                        Select Case ColumnType
                            Case "System.Boolean"
                                Cells(k) = "False"
                                Dr(k) = CBool(Cells(k))
                            Case "System.Int16"
                                Cells(k) = "0"
                                Dr(k) = CShort(0)

                        End Select
                    Else
                        If Cells(k) = "^^" Then Cells(k) = ""
                        Cells(k) = Cells(k).Replace("$$", vbCrLf)
                        Dr(k) = Cells(k)
                    End If
                Next
                n = n
                Dt.Rows.Add(Dr)
            Catch ex As Exception
                ex = ex
            End Try
        Next
        Return Dt

    End Function
    ''' <summary>
    ''' Same layout as ConvertDataTableToString_New, but a Nothing table gives an empty string.
    ''' </summary>
    Public Function ConvertDataTableToString(DT As DataTable) As String
        If DT Is Nothing Then Return ""
        Dim AllText As String = "<Table Name:>" & DT.TableName & vbCrLf
        Dim Cells As String = ""
        Dim Line As String = ""
        Dim ColumnTitles As String = ""
        Dim FieldsType As String = ""
        Dim i, j As Integer

        For j = 0 To DT.Columns.Count - 1
            ColumnTitles &= DT.Columns(j).ColumnName
            Dim StrType = DT.Columns(j).DataType.Name
            FieldsType &= StrType
            If j < DT.Columns.Count - 1 Then
                ColumnTitles &= vbTab
                FieldsType &= vbTab
            End If
        Next
        AllText &= ColumnTitles & vbCrLf & FieldsType
        For i = 0 To DT.Rows.Count - 1
            If DT.Rows(i).RowState = DataRowState.Deleted Then Continue For
            Line = ""
            AllText &= vbCrLf
            For j = 0 To DT.Columns.Count - 1

                Cells = DT.Rows(i)(j).ToString
                Cells = Cells.Replace(vbCrLf, "$$")
                If Cells = "" Then Cells = ""
                Line &= Cells
                If j < DT.Columns.Count - 1 Then Line &= vbTab
            Next
            AllText &= Line
        Next
        Return AllText
    End Function
    ''' <summary>
    ''' Writes nothing when the table is Nothing or has no columns, so an existing file is never
    ''' replaced by an empty one.
    ''' </summary>
    Public Sub SaveSimpleDataTable(Filename As String, DT As DataTable)
        If DT Is Nothing OrElse DT.Columns.Count = 0 Then Exit Sub
        Dim AllText As String = ConvertDataTableToString(DT)
        If AllText.Trim.Length = 0 Then Exit Sub
        SaveUnicodeTextFile(Filename, AllText)
    End Sub

    ''' <summary>
    ''' Returns an empty table, and never Nothing, for empty or very short files.
    ''' OpenUnicodeTextFile creates a missing file, so a wrong path ends in the Hebrew "empty file"
    ''' message rather than an error.
    ''' </summary>
    Public Function ImportSimpleDataTable(Filename As String, withTypes As Boolean, WithTableName As Boolean) As DataTable
        Dim Dt As New DataTable
        Dim AllText As String = OpenUnicodeTextFile(Filename)
        If AllText.Trim = "" Then
            MsgBox(Filename & vbCrLf & "הקובץ ריק", , "ImportSimpleDataTable")
            Return Dt
        End If
        If AllText.Trim = "" Or AllText.Length < 10 Or AllText Is Nothing Then Return Dt
        Dt = ConvertTextToDataTable(AllText, withTypes, WithTableName)
        Return Dt
    End Function
    Public Sub ReadDataFileTabDelimited(FileName As String, ByRef DataArr(,) As String, ByRef ErrorCase As Boolean)
        ' The bounds are fixed, so a line with more than 15 cells, or a file too short, raises an
        ' error. The error jumps to L0, which sets ErrorCase to True and leaves the rows read so
        ' far in place.
        ReDim DataArr(35, 14)
        On Error GoTo L0
        ErrorCase = False

        Dim All() As String = Split(OpenUnicodeTextFile(FileName), vbCrLf)
        Dim i, j, k As Short

        For i = 0 To 10
            If InStr(1, All(i), "אלול") > 0 Then Exit For
        Next
        For j = 1 To 30
            Dim Day() As String = Split(All(j + i), vbTab)
            For k = 0 To UBound(Day)
                DataArr(j, k) = Day(UBound(Day) - k)
                On Error GoTo L0
            Next
        Next
        Exit Sub
L0:
        If ShowMsgBox Then MsgBox(Str(Err.Number) & " " & Err.Description & vbCrLf & FileName, MsgBoxStyle.MsgBoxRight, "Read Data File Tab Delimited")
        ErrorCase = True
        Exit Sub

    End Sub
    ''' <summary>
    ''' Copies the file into Dir under the same name, unless the source path already equals the
    ''' target. An existing target is replaced only after the user confirms. Dir is compared with
    ''' "/" as the separator, so a source path written with "\" never matches and the copy is
    ''' attempted.
    ''' </summary>
    Sub CopyFileToSelectDir(Filename As String, Dir As String)

        Dim F As New FileInfo(Filename)
        ' A trailing slash is added so the target is Dir plus the file name whether or not Dir
        ' ended with one.
        If Right(Dir, 1) <> "/" Then Dir = Dir & "/"
        If Filename <> Dir & F.Name Then
            If Not FileExist(Dir & F.Name) Then
                Try
                    FileCopy(Filename, Dir & F.Name)
                Catch ex As Exception
                    MsgBox(ex.Message & vbCrLf & Filename & vbCrLf & Dir & F.Name, , "CopyFileToSelectDir")
                End Try
            Else
                If MsgBox("File already exist . do you want to replace?", MsgBoxStyle.YesNo, F.Name) = MsgBoxResult.Yes Then
                    FileCopy(Filename, Dir & F.Name)
                End If

            End If
        End If

    End Sub

    Public Function FileExist(Filename As String) As Boolean
        Return My.Computer.FileSystem.FileExists(Filename)

    End Function
    ''' <summary>
    ''' Returns the name and extension without the folder, or an empty string for an empty input.
    ''' </summary>
    Public Function FileNameOnly(FileName As String) As String
        If FileName = "" Then Return ""
        Dim Fi As New FileInfo(FileName)
        Return Fi.Name

    End Function
    ''' <summary>
    ''' Returns the whole file as a string, using StreamReader's default UTF-8 decoding with
    ''' byte-order-mark detection. FileMode.OpenOrCreate creates an empty file when the path does
    ''' not exist, so a missing file reads as an empty string. With ShowMsgBox False, any error also
    ''' gives an empty string.
    ''' </summary>
    Public Function OpenUnicodeTextFile(FileName As String) As String
        Dim S As String = ""

        While True
            Try
                Dim Fs As New FileStream(FileName, FileMode.OpenOrCreate, FileAccess.Read)
                Dim Sr As New StreamReader(Fs)
                Dim All As String = Sr.ReadToEnd
                Fs.Close()
                Sr.Close()
                Sr.Dispose()
                Fs.Dispose()
                S = All
            Catch ex As Exception
                If ShowMsgBox AndAlso MsgBox(ex.Message & vbCrLf & FileName & vbCrLf & "Try again?",
        MsgBoxStyle.YesNo) = vbYes Then Continue While
            End Try
            Exit While
        End While
        Return S
    End Function
    ''' <summary>
    ''' Replaces the file's contents with Str, written in StreamWriter's default UTF-8 encoding. Any
    ''' error is dropped unless ShowMsgBox allows the user to retry.
    ''' </summary>
    Public Sub SaveUnicodeTextFile(FileName As String, Str As String)

        While True
            Try
                ' FileMode.Create truncates an existing file. WriteLine adds a final CrLf, as on
                ' Windows, which readers see as an empty last line.
                Dim Fs As New FileStream(FileName, FileMode.Create, FileAccess.Write)
                Dim Sw As New StreamWriter(Fs)
                Sw.NewLine = vbCrLf
                Sw.WriteLine(Str)
                Sw.Close()
                Fs.Close()
                Fs = Nothing
            Catch ex As Exception
                If ShowMsgBox AndAlso MsgBox(ex.Message & vbCrLf & "SaveUnicodeTextFile" & vbCrLf & FileName & vbCrLf & "Try again?",
        MsgBoxStyle.YesNo) = vbYes Then Continue While
            End Try
            Exit While
        End While
    End Sub

    ''' <summary>
    ''' Puts the names of the files in Path that match "*.Ext" into B, growing the array as needed.
    ''' B must already have at least one element. B(0) is an empty string when nothing matches.
    ''' ChDir changes the process's current directory, and that change stays after the call.
    ''' </summary>
    Public Sub FileList(Path As String, Ext As String, ByRef B() As String)
        Dim A As String = ""
        ChDir(Path)
        A = Dir("*." + Ext)
        B(0) = A
        Dim I As Short
        Do While A <> ""
            A = Dir()
            If A = Nothing Then Exit Do
            I += 1
            ReDim Preserve B(I)
            B(I) = A
        Loop
    End Sub

    ''' <summary>
    ''' Returns everything after the first dot, so "a.tar.gz" gives "tar.gz" and a name with no dot
    ''' gives an empty string. A dot in a folder name counts too, so a full path may give a wrong
    ''' result.
    ''' </summary>
    Public Function Ext(FileName As String) As String
        Dim Index As Short
        Ext = ""
        Index = InStr(FileName, ".")
        If Index > 0 Then
            Ext = Mid(FileName, Index + 1)
        End If
    End Function
End Module
