''' <summary>
''' Defines the columns of the emergency-sounds table, and creates, fills and loads that table.
''' CreateNewTable builds an empty table with AlarmName, FileName, Loop_Count and ID columns.
''' OpenEmergencySoundsTable loads a table from a file, adds Loop_Count and renumbers the rows with
''' SetID.
''' </summary>
Module modEmergencySounds


    'DB sounds
    Public Const Em_FileName As String = "FileName"
    Public Const Em_AlarmName As String = "AlarmName"
    Public Const Em_Loop_Count As String = "Loop_Count"
    Public Const Em_ID As String = "ID"

    Public Const EmergencySoundsFileName As String = "EmergencySounds.txt"
    Public Const EmergencySoundsDirName As String = "Emergency Sounds"

    Public dtEmergencySounds As DataTable
    Public dvEmergencySounds As DataView


    Friend Function CreateNewTable(ByVal TableName As String) As DataTable

        Dim DT As New DataTable
        With DT.Columns
            .Add(Em_AlarmName, GetType(String))
            .Add(Em_FileName, GetType(String))
            .Add(Em_Loop_Count, GetType(Integer))
            .Add(Em_ID, GetType(Integer))
        End With
        DT.TableName = TableName
        Return DT

    End Function

    ''' <summary>
    ''' Returns a row that is not yet in the table, so the caller must add it to DT.Rows. Loop_Count
    ''' defaults to 5, the same default OpenEmergencySoundsTable passes for the column it adds.
    ''' </summary>
    Public Function NewDataRowEvent(ByVal DT As DataTable, ID As Integer) As DataRow
        Dim NewRow As DataRow = DT.NewRow
        With NewRow
            .Item(Em_AlarmName) = ""
            .Item(Em_FileName) = ""
            .Item(Em_Loop_Count) = 5 'Default
            .Item(Em_ID) = ID
        End With
        Return NewRow
    End Function

    ''' <summary>
    ''' Overwrites ID with each row's current position, so after inserts or deletions the IDs run 0,
    ''' 1, 2 and so on with no gaps.
    ''' </summary>
    Public Sub SetID(ByRef DT As DataTable)
        For i As Int16 = 0 To DT.Rows.Count - 1
            DT.Rows(i)(Em_ID) = i
        Next
    End Sub

    Public Function OpenEmergencySoundsTable(ByVal FileName As String) As DataTable

        Dim DT As DataTable = ModFiles.ImportSimpleDataTable(FileName, True, True)
        ModFiles.AddColumnToTable(DT, Em_Loop_Count, GetType(Integer), 5)
        SetID(DT)

        Return DT

    End Function

End Module
