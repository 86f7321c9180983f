''' <summary>
''' Applies shared look and behaviour settings to WinForms DataGridView controls. SetDgDezign sets
''' borders, colours, fonts, selection and auto-size modes for a whole grid. Set_Columns_Width then
''' turns the auto-sized column widths into fixed widths. SetDisplayIndex, PreventSorting and
''' Centering adjust column order, sorting and alignment. No state is kept between calls, and each
''' routine changes only the grid passed to it.
''' </summary>
Module modDataGrid

#Region "Design"
    ''' <summary>
    ''' Measures every column with AllCells auto-sizing, then switches auto-sizing off and writes
    ''' the measured widths back. Columns keep a width fitted to their content without being
    ''' measured again on later changes.
    ''' </summary>
    Public Sub Set_Columns_Width(ByRef dg As DataGridView, ByVal SelectViewOption As Byte) '(more than 100 line very slow)
        ' Grids with more than 100 rows are left untouched, because AllCells sizing measures every
        ' row. A grid of exactly 100 rows is still sized.
        If dg.Rows.Count > 100 Then Exit Sub

        With dg
            ' Holds one width per column. With zero columns the upper bound is -1, which gives an
            ' empty array, so neither loop runs.
            Dim AllCol(.Columns.Count - 1) As Single
            .Refresh()
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            For i As Short = 0 To AllCol.Length - 1
                AllCol(i) = .Columns(i).Width
            Next
            ' Auto-sizing is turned off before the widths are assigned. While AllCells mode is
            ' active, the grid sets column widths itself.
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            For i As Short = AllCol.Length - 1 To 0 Step -1
                ' The Single widths are converted back to the Integer Width property.
                .Columns(i).Width = AllCol(i)
            Next
        End With
    End Sub


    ''' <summary>
    ''' Builds new style objects and assigns them, replacing any grid-level styles set earlier.
    ''' Per-column styles set afterwards, as Centering does, take priority over these grid defaults.
    ''' </summary>
    Sub SetDgDezign(ByRef dg As DataGridView, ByVal fontSize As Integer)
        Dim AlternateCellStyle As New DataGridViewCellStyle
        Dim HeaderCellStyle As New DataGridViewCellStyle
        Dim CellStyle As New DataGridViewCellStyle
        Dim RowHeaderCellStyle As New DataGridViewCellStyle
        Dim TopLeftHeaderCellStyle As New DataGridViewCellStyle

        With dg
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False

            AlternateCellStyle.Padding = New Padding(0, 2, 0, 2)
            .AlternatingRowsDefaultCellStyle = AlternateCellStyle
            ' Here columns size only to the cells on screen. Set_Columns_Width later switches to
            ' AllCells for a full measurement.
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells

            .BackgroundColor = Color.White
            .GridColor = Color.FromArgb(220, 220, 220)
            .BorderStyle = BorderStyle.None
            .EnableHeadersVisualStyles = False
            .MultiSelect = False

            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            .RowHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single


            'כותרת משתנה
            HeaderCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            HeaderCellStyle.BackColor = Color.White
            HeaderCellStyle.Font = New Font("Arial", 8.25, FontStyle.Regular, GraphicsUnit.Point, CType(177, Byte))
            HeaderCellStyle.ForeColor = Color.FromArgb(71, 89, 106)
            HeaderCellStyle.Padding = New Padding(0, 2, 0, 2)
            HeaderCellStyle.SelectionBackColor = SystemColors.Highlight
            HeaderCellStyle.SelectionForeColor = SystemColors.HighlightText
            HeaderCellStyle.WrapMode = DataGridViewTriState.True
            .ColumnHeadersDefaultCellStyle = HeaderCellStyle

            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
            'כותרת משתנה e

            'עיצוב תאים
            CellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            CellStyle.BackColor = Color.White
            CellStyle.Font = New Font("Arial", 11)
            CellStyle.ForeColor = Color.FromArgb(0, 0, 0)
            CellStyle.Padding = New Padding(0, 2, 0, 2)
            CellStyle.SelectionBackColor = Color.FromArgb(141, 201, 255)
            CellStyle.SelectionForeColor = Color.FromArgb(0, 0, 0)
            CellStyle.WrapMode = DataGridViewTriState.False
            .DefaultCellStyle = CellStyle
            'תאים e

            .RowHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single

            'כותרת שורה 
            RowHeaderCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            RowHeaderCellStyle.BackColor = Color.White
            RowHeaderCellStyle.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular, GraphicsUnit.Point, CType(177, Byte))
            RowHeaderCellStyle.ForeColor = SystemColors.WindowText
            ' Row headers reuse the cell selection colours, so a selected row is highlighted in
            ' one colour across its header and its cells.
            RowHeaderCellStyle.SelectionBackColor = CellStyle.SelectionBackColor
            RowHeaderCellStyle.SelectionForeColor = CellStyle.SelectionForeColor
            RowHeaderCellStyle.WrapMode = DataGridViewTriState.True
            .RowHeadersDefaultCellStyle = RowHeaderCellStyle
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
            'כותרת שורה e 

            TopLeftHeaderCellStyle.Font = New Font("Arial", 12 * fontSize / 100)
            .RowsDefaultCellStyle = TopLeftHeaderCellStyle

            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End With
    End Sub

#End Region

    ''' <summary>
    ''' Reorders the shown columns to follow the bound DataTable's column order. DataSource must be
    ''' a DataTable, and every table column needs a grid column with the same name. The lookup is by
    ''' name, so the grid's own column order does not matter.
    ''' </summary>
    Public Sub SetDisplayIndex(dg As DataGridView)
        With dg
            Dim DT As DataTable = .DataSource
            For i As Int16 = 0 To DT.Columns.Count - 1
                .Columns.Item(DT.Columns(i).ColumnName).DisplayIndex = i
            Next
        End With
    End Sub

    Public Sub PreventSorting(ByVal dg As DataGridView)
        With dg
            For i As Int16 = 0 To .Columns.Count - 1
                .Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
        End With
    End Sub

    ''' <summary>
    ''' Centres the cells of every column and turns off sorting on each one. It then centres the
    ''' header text and left-aligns only the first column.
    ''' </summary>
    Sub Centering(ByVal dg As DataGridView)
        With dg
            Dim Col As Int16
            For Col = 0 To .Columns.Count - 1
                .Columns(Col).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(Col).SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            ' This guard keeps an empty grid from indexing Columns(0).
            If .Columns.Count > 0 Then
                .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End If
        End With
    End Sub
End Module
