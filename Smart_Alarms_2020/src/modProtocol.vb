' Keeps an event log of 200 rows that is used as a ring buffer and saved to a file.
' OpenProtocolFile must run first: it loads the file and adds any missing columns, or, if the file
' is missing or fails to load, builds 200 blank rows, saves them and resets the write index.
' WriteProtocolRow then overwrites the next row in the cycle, stamps it with the current date and
' time, and saves the whole table.
Option Explicit On

Imports System.Data.OleDb
Module modProtocol
    Public DtProtocol As DataTable
    Public Const ProtocolFileName As String = "Protocol.txt"
    Public Const pr_Date As String = "Date"
    Public Const pr_TimeStr As String = "TimeStr"
    Public Const pr_File As String = "File"
    Public Const pr_Error As String = "Error"
    Public Const pr_Name As String = "Name"


    Public Sub SaveProtocolFile(ByVal FileName As String, ByVal DT As DataTable)
        SaveSimpleDataTable_Old(FileName, DT)
    End Sub
    Public Sub OpenProtocolFile(ByVal FileName As String)
        ' Columns are added after loading so that older files missing a column still work with
        ' WriteProtocolRow.
        If FileExist(FileName) Then
            Try
                OpenSimpleDataTable_Old(FileName, DtProtocol)
                AddColumnToTable(DtProtocol, pr_Date, GetType(String), "")
                AddColumnToTable(DtProtocol, pr_Error, GetType(String), "")
                AddColumnToTable(DtProtocol, pr_File, GetType(String), "")
                AddColumnToTable(DtProtocol, pr_TimeStr, GetType(String), "")
                AddColumnToTable(DtProtocol, pr_Name, GetType(String), "")
            Catch ex As Exception
                GoTo NewProtocol
            End Try
            Exit Sub
        End If
NewProtocol:
        DtProtocol = CreateNewTable("Protocol")

        For i = 0 To 200 - 1 Step 1
            DtProtocol.Rows.Add(NewDataRowProtocol())
        Next
        SaveSimpleDataTable_Old(FileName, DtProtocol)
        ' Setting -1 makes the next WriteProtocolRow, which increments first, write to row 0.
        ModPro.pSettings.ProtocolIndex = -1
    End Sub
    ''' <summary>
    ''' Does nothing until the table has been loaded. After row 199 it wraps to row 0, replacing the
    ''' oldest entry. The whole table is written to disk on every call. Any error is swallowed, so
    ''' logging never interrupts the caller.
    ''' </summary>
    Friend Sub WriteProtocolRow(ByVal FileName As String, ByVal ErrorStr As String, ByVal Name As String)

        Try
            If DtProtocol Is Nothing Then Exit Sub

            ModPro.pSettings.ProtocolIndex += 1
            If ModPro.pSettings.ProtocolIndex > 200 - 1 Then
                ModPro.pSettings.ProtocolIndex = 0
            End If

            Dim s_Date As String = Format(Now, "dd-MM-yyyy")
            Dim s_Time As String = Format(Now, "HH:mm:ss")

            With DtProtocol.Rows(ModPro.pSettings.ProtocolIndex)
                .Item(pr_Date) = s_Date
                .Item(pr_TimeStr) = s_Time
                .Item(pr_File) = FileName
                .Item(pr_Error) = ErrorStr
                .Item(pr_Name) = Name
            End With

            SaveProtocolFile(MainPath & DirNameGeneralData & ProtocolFileName, DtProtocol)

        Catch ex As Exception
        End Try
    End Sub
    Friend Function CreateNewTable(ByVal TableName As String) As DataTable
        Dim dt As New DataTable With {.TableName = TableName
        }
        dt.Columns.Add(pr_Date, GetType(String))
        dt.Columns.Add(pr_TimeStr, GetType(String))
        dt.Columns.Add(pr_File, GetType(String))
        dt.Columns.Add(pr_Error, GetType(String))
        dt.Columns.Add(pr_Name, GetType(String))
        Return dt
    End Function

    ''' <summary>
    ''' Needs DtProtocol to be assigned already, because the new row takes its columns from that
    ''' table.
    ''' </summary>
    Public Function NewDataRowProtocol() As DataRow
        Return DtProtocol.NewRow()
    End Function

End Module
