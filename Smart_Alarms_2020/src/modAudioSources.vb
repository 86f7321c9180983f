''' <summary>
''' Keeps a table of six audio sources. Each row holds a name, six Boolean flags in columns "0" to
''' "5", a volume and a two-digit ID. OpenAudioSourcesTableFile loads the table from the file, or
''' builds default rows and saves them when the file is missing or empty. It then sets
''' dvAudioSourcesEnable to the table's default view sorted by ID, so view row n is the source with
''' ID "0n", which is what eAudioSource indexes. NewDataRowAudioSource reads dtAudioSources, so the
''' table must be assigned before it is called.
''' </summary>
Module modAudioSources
    Public dtAudioSources As DataTable
    Public dvAudioSourcesEnable As DataView

    Public Const AS_Name = "Name"
    Public Const AS_0 = "0"
    Public Const AS_1 = "1"
    Public Const AS_2 = "2"
    Public Const AS_3 = "3"
    Public Const AS_4 = "4"
    Public Const AS_5 = "5"
    Public Const AS_Volume = "Volume"
    Public Const AS_ID = "ID"
    Public Const AudioSourcesFileName = "GeneralData\AudioSources.dat"

    ''' <summary>Row indexes of dvAudioSourcesEnable: 3 the manual bell, 5 the siren.</summary>
    Public Enum eAudioSource
        ManuelBell = 3
        Alarms = 5
    End Enum

    Public Sub SaveAudioSourcesFile(ByVal FileName As String, ByVal DT As DataTable)
        SaveSimpleDataTable_Old(FileName, DT)
    End Sub

    Public Sub OpenAudioSourcesTableFile(ByVal FileName As String)
        Dim MyFile As System.IO.FileInfo

        MyFile = New System.IO.FileInfo(FileName)

        ' An empty file is deleted and Refresh re-reads its state, so Exists turns false and the
        ' defaults below are built instead of loading nothing.
        If MyFile.Exists AndAlso MyFile.Length = 0 Then
            MyFile.Delete()
            MyFile.Refresh()
        End If


        If MyFile.Exists Then
            OpenSimpleDataTable_Old(FileName, dtAudioSources)
            ' Ensures a table loaded from an older file also has the Name column.
            AddColumnToTable(dtAudioSources, AS_Name, System.Type.GetType("System.String"), 0)
        Else
            ' Must be assigned before the rows are made, because NewDataRowAudioSource calls
            ' NewRow on dtAudioSources.
            dtAudioSources = CreateNewTable("AudioSources")


            With dtAudioSources
                Dim DR0, DR1, DR2, DR3, DR4, DR5 As DataRow

                DR0 = NewDataRowAudioSource("Bell", "00")
                DR1 = NewDataRowAudioSource("Microphone", "01")
                DR2 = NewDataRowAudioSource("Emergency_Sound", "02")
                DR3 = NewDataRowAudioSource("User_Alarm", "03")
                DR4 = NewDataRowAudioSource("Play_Dir", "04")
                DR5 = NewDataRowAudioSource("Siren", "05")

                For i As Int16 = 0 To 5
                    ' Choose is one-based, so i+1 picks DR0 through DR5 in ID order.
                    dtAudioSources.Rows.Add(CType(Choose(i + 1, DR0, DR1, DR2, DR3, DR4, DR5), DataRow))
                Next

            End With

            ' Writing the defaults at once means the next open loads this file instead of
            ' rebuilding the table.
            SaveSimpleDataTable_Old(FileName, dtAudioSources)
        End If

        dvAudioSourcesEnable = dtAudioSources.DefaultView()
        ' IDs are zero-padded strings, so text sorting keeps "00" to "05" in numeric order.
        dvAudioSourcesEnable.Sort = AS_ID


    End Sub

    Friend Function CreateNewTable(ByVal TableName As String) As DataTable
        Dim DT As New DataTable()

        With DT.Columns
            .Add(AS_Name, GetType(String))
            .Add(AS_0, GetType(Boolean))
            .Add(AS_1, GetType(Boolean))
            .Add(AS_2, GetType(Boolean))
            .Add(AS_3, GetType(Boolean))
            .Add(AS_4, GetType(Boolean))
            .Add(AS_5, GetType(Boolean))
            .Add(AS_Volume, GetType(String))
            .Add(AS_ID, GetType(String))
        End With
        DT.TableName = TableName

        Return DT

    End Function


    ''' <summary>
    ''' Builds a detached row with every flag True and volume "100"; the caller must add it to the
    ''' table.
    ''' </summary>
    Public Function NewDataRowAudioSource(ByVal Name As String, ByVal ID As String) As DataRow
        Dim DR As DataRow

        DR = dtAudioSources.NewRow()

        DR.Item(AS_Name) = Name
        DR.Item(AS_0) = True
        DR.Item(AS_1) = True
        DR.Item(AS_2) = True
        DR.Item(AS_3) = True
        DR.Item(AS_4) = True
        DR.Item(AS_5) = True
        DR.Item(AS_Volume) = "100"
        DR.Item(AS_ID) = ID


        Return DR
    End Function

End Module
