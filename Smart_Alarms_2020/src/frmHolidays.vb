' Shows the holiday table loaded from a .hol file in a grid sorted by start day, marks the
' selected holiday's range on a month calendar, and lets the user add, edit, delete, import, save,
' create, remove and download holiday files. Grid rows come from the dtHolidaysNew table through
' the dvHolidaysNew view. HolidaysIndex, set through conIndex, is the row position that every edit
' and delete uses. RefreshBinding must run after the table is replaced or rows change, so the
' view, sort and headers are rebuilt. Edits go through the frmEditHolidayRecord dialog:
' BindDataRowToForm copies a row into it and BindDataRow_From_Form writes the result back, while
' conFileChanged and conFileName keep the state line, file combo and main window in step with
' pSettings.
Option Strict Off
Option Explicit On
Public Class frmHolidays
    ''' <summary>
    ''' Language code set through conInterfaceLanguage; RefreshBinding compares it with 1 and 2 to
    ''' pick headers, and the new-file prompt compares it with 1.
    ''' </summary>
    Private InterfaceLanguage As Byte
    ''' <summary>
    ''' Dirty flag backed by HolidaysFileChanged; setting it also refreshes the state line so the
    ''' label always shows the value just set.
    ''' </summary>
    Public Property conFileChanged() As Boolean
        Get
            conFileChanged = HolidaysFileChanged
        End Get
        Set(ByVal Value As Boolean)
            HolidaysFileChanged = Value
            SetStateLine()
        End Set
    End Property

    ''' <summary>
    ''' Shows the current file name and the dirty flag as text, for example the file name followed
    ''' by " / True" after an edit.
    ''' </summary>
    Sub SetStateLine()
        lblStateLine.Text = pSettings.HolidaysFilename & " / " & HolidaysFileChanged.ToString
    End Sub

    ''' <summary>
    ''' Setting stores the full name in pSettings, then strips ".Hol" or ".hol" for display in the
    ''' combo, the main toolbar tooltip and the main window title, so "School.hol" shows as
    ''' "School". Only those two casings are stripped.
    ''' </summary>
    Public Property conFileName() As String
        Get
            conFileName = pSettings.HolidaysFilename
        End Get
        Set(ByVal Value As String)
            pSettings.HolidaysFilename = Value
            SetStateLine()
            ' Value is changed only for display; the settings already hold the name with its
            ' extension.
            Value = Value.Replace(".Hol", "")
            Value = Value.Replace(".hol", "")
            cmbTables.Text = Value
            frmMain.tsbHolidays.ToolTipText = Value
            frmMain.SetMeText(InterfaceLanguage)

        End Set
    End Property

    ''' <summary>
    ''' The setter stores the row position and selects the holiday's range on mc1, from
    ''' Year/Month/Day to start plus DaysDuration minus 1: a 3-day holiday starting on the 10th
    ''' selects the 10th to the 12th. A position of -1, one past the rows, or an invalid date throws
    ''' inside the Try and is ignored, leaving the calendar as it was while HolidaysIndex still
    ''' takes the new value.
    ''' </summary>
    Private Property conIndex() As Integer ' holidays index in Dataview
        Get
            conIndex = HolidaysIndex
        End Get
        Set(ByVal Value As Integer)
            HolidaysIndex = Value
            Try
                With dvHolidaysNew.Item(HolidaysIndex)
                    Dim tmpDate As Date = New Date(.Item("Year"), .Item("Month"), .Item("Day"))
                    mc1.SelectionStart = tmpDate
                    Dim d As Short = .Item("DaysDuration")
                    mc1.SelectionEnd = tmpDate.AddDays(d - 1)

                End With
            Catch ex As Exception
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Moves the current holiday and the calendar selection to the clicked row; a header click
    ''' gives -1, which the conIndex setter swallows.
    ''' </summary>
    Private Sub DG1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dg1.CellClick
        conIndex = e.RowIndex

    End Sub
    ''' <summary>
    ''' A double-click opens the dialog only while advanced mode is on; with EditMode True a cancel
    ''' leaves the row as it was.
    ''' </summary>
    Private Sub DG1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dg1.CellDoubleClick
        conIndex = e.RowIndex
        Dim EditMode As Boolean = True
        If chkAdvance.Checked Then
            With dvHolidaysNew.Item(HolidaysIndex)
                EditHoliday_Sub(dvHolidaysNew.Item(HolidaysIndex), EditMode)
            End With
        End If

    End Sub

    Private Sub DG1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dg1.CellContentClick
        conIndex = e.RowIndex

    End Sub

    ''' <summary>
    ''' Translates every caption and tooltip through gTrans, then mirrors the layout for
    ''' right-to-left languages by setting RightToLeft and docking pnlLeft on the right, and picks
    ''' the font per language. The same language is passed to the edit dialog so it matches this
    ''' form.
    ''' </summary>
    WriteOnly Property conInterfaceLanguage() As Byte
        Set(ByVal Value As Byte)
            InterfaceLanguage = Value
            Me.Text = "  " & gTrans(רשימת_החופשות, InterfaceLanguage)
            tsbAdd.Text = gTrans(הוסף, InterfaceLanguage)
            tsbDelete.Text = gTrans(מחק, InterfaceLanguage)
            tsbDeleteAll.Text = gTrans(מחק_הכל, InterfaceLanguage)
            tsbEdit.Text = gTrans(ערוך, InterfaceLanguage)
            tsbImports.Text = gTrans(טען, InterfaceLanguage)
            tsbSave.Text = gTrans(שמור, InterfaceLanguage)
            tsbSaveAs.Text = gTrans(שמור_כ, InterfaceLanguage)
            tsbNewFile.Text = gTrans(חדש, InterfaceLanguage)
            btnOK.Text = gTrans(אשר, InterfaceLanguage)
            chkAdvance.Text = gTrans(מתקדם, InterfaceLanguage)
            lblSelect.Text = gTrans(בחר, InterfaceLanguage)
            lblUpdatedAt.Text = gTrans(מעודכן_לתאריך, InterfaceLanguage)
            lblCurrent.Text = gTrans(תאריך_נוכחי, InterfaceLanguage)
            lblMessage.Text = gTrans(כדי_לשנות_את_ימי_החופשות_לחץ_על_כפתור_מתקדם_ואח_כ_על_כפתור_ערוך, InterfaceLanguage)
            btnDownloadUpdateHolidays.Text = gTrans(עדכן_את_החופשות, InterfaceLanguage)
            tsbDeleteFile.Text = gTrans(מחק_קובץ, InterfaceLanguage)

            tsbAdd.ToolTipText = gTrans(הוסף_חופשה, InterfaceLanguage)
            tsbDelete.ToolTipText = gTrans(מחק_חופשה, InterfaceLanguage)
            tsbDeleteAll.ToolTipText = gTrans(מחק_את_כל_החופשות, InterfaceLanguage)

            tsbEdit.ToolTipText = gTrans(ערוך_את_תאריך_החופשה, InterfaceLanguage)
            tsbImports.ToolTipText = gTrans(טען_קובץ_חופשות, InterfaceLanguage)
            tsbSave.ToolTipText = gTrans(שמור_קובץ_נוכחי, InterfaceLanguage)
            tsbSaveAs.ToolTipText = gTrans(שמור_קובץ_נוכחי_בשם_אחר, InterfaceLanguage)

            ToolTip1.SetToolTip(btnOK, gTrans(שמור_וסגור, InterfaceLanguage))
            ToolTip1.SetToolTip(chkAdvance, gTrans(הצג_כלי_עריכה, InterfaceLanguage))
            ToolTip1.SetToolTip(btnToday, gTrans(הצג_תאריך_נוכחי, InterfaceLanguage))


            ' A value other than the three listed languages leaves direction, docking and font
            ' unchanged.
            Select Case InterfaceLanguage
                Case cLanguage.Hebrew
                    Me.RightToLeft = Windows.Forms.RightToLeft.Yes
                    pnlLeft.Dock = DockStyle.Right
                    changeFontName("Arial", 1, Me)
                Case cLanguage.Arabic
                    Me.RightToLeft = Windows.Forms.RightToLeft.Yes
                    pnlLeft.Dock = DockStyle.Right
                    changeFontName("Sakkal majalla", 1, Me)
                Case cLanguage.English
                    Me.RightToLeft = Windows.Forms.RightToLeft.No
                    pnlLeft.Dock = DockStyle.Left
                    changeFontName("Arial", 1, Me)
            End Select
            frmEditHolidayRecord.conInterfaceLanguage = InterfaceLanguage

        End Set
    End Property


    ''' <summary>
    ''' Holidays_AlramAboutChange is given the dirty flag as the form closes.
    ''' </summary>
    Private Sub frmHolidaysNew_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Holidays_AlramAboutChange(conFileChanged)
    End Sub

    ''' <summary>
    ''' Order matters: the binding must exist before conIndex = 0 reads row 0 of dvHolidaysNew, and
    ''' conFileName is set before RefreshTableList so the combo text matches the loaded file. The
    ''' editing toolbar starts hidden until advanced mode is checked.
    ''' </summary>
    Private Sub frmHolidaysNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RefreshBinding()
        ts1.Visible = False
        conFileName = pSettings.HolidaysFilename
        dg1.Font = New Font("Arial", 12)
        mc1.Font = New Font("Arial", 12)
        conIndex = 0
        RefreshTableList()
        btnDownloadUpdateHolidays.Enabled = True

    End Sub
    ''' <summary>
    ''' Fills the combo with the base names of the files getTableList returns for the Holidays
    ''' folder, skipping empty files and names containing either of two fixed markers, then sets the
    ''' combo text to the current file without its extension.
    ''' </summary>
    Private Sub RefreshTableList()
        Dim List() As IO.FileInfo = getTableList(MainPath & "Holidays/")
        cmbTables.Items.Clear()
        For indx As Short = 0 To List.Length - 1
            If Not List(indx).Name.Contains("תשעג") And Not List(indx).Name.Contains("5773") Then
                ' Replace removes every occurrence of the extension text, not only the trailing
                ' one; a 2 KB "School.hol" is listed as "School".
                If List(indx).Length > 0 Then cmbTables.Items.Add(List(indx).Name.Replace(List(indx).Extension, ""))
            End If
        Next
        cmbTables.Text = pSettings.HolidaysFilename.Replace(".Hol", "").Replace(".hol", "")
    End Sub

    ''' <summary>
    ''' Adds a placeholder row named New_ plus the new row count (New_5 when the table had 4 rows),
    ''' commits and rebinds it, selects it by its Days value, then opens the dialog with EditMode
    ''' False so a cancel deletes it.
    ''' </summary>
    Private Sub tsbAdd_Click(sender As Object, e As EventArgs) Handles tsbAdd.Click
        Dim dr As DataRow = NewDataRowHolidaysNew(dtHolidaysNew)
        dr.Item("Name") = "New_" & dtHolidaysNew.Rows.Count.ToString
        dtHolidaysNew.Rows.Add(dr)
        dtHolidaysNew.AcceptChanges()
        RefreshBinding()
        ' Re-sorting can move the new row, and another holiday may start on its day, so the row
        ' itself is edited.
        SignRow(dr.Item("Days"))
        Dim EditMode As Boolean = False
        EditHoliday_Sub(dvHolidaysNew.Cast(Of DataRowView)().First(Function(v) v.Row Is dr), EditMode)

    End Sub

    Private Sub tsbEdit_Click(sender As Object, e As EventArgs) Handles tsbEdit.Click
        Dim EditMode As Boolean = True
        ' A position past the last row, for example after rows were deleted, beeps instead of
        ' opening the dialog.
        If HolidaysIndex <= dvHolidaysNew.Count - 1 Then
            EditHoliday_Sub(dvHolidaysNew.Item(HolidaysIndex), EditMode)
        Else
            Beep()
        End If
    End Sub
    ''' <summary>
    ''' Runs the edit dialog modally for one row view; EditMode False marks a row that was just
    ''' added. On OK the form values are written back and committed, the file is marked changed, and
    ''' the row is reselected by its new Days value because the Days sort may have moved it.
    ''' </summary>
    Private Sub EditHoliday_Sub(ByRef Dv As DataRowView, EditMode As Boolean)
        BindDataRowToForm(Dv)
        With frmEditHolidayRecord
            .conInterfaceLanguage = InterfaceLanguage
            .IsOkExit = False
            .ShowDialog()
            ' A cancelled add removes the placeholder row itself.
            If Not .IsOkExit And Not EditMode Then
                Dv.Delete()
                dtHolidaysNew.AcceptChanges()
            ElseIf .IsOkExit Then
                BindDataRow_From_Form(Dv)
                dtHolidaysNew.AcceptChanges()
                conFileChanged = True
                SignRow(Dv.Item("Days"))
            End If
        End With

    End Sub
    ''' <summary>
    ''' Loads the dialog with the start date, the end date as start plus DaysDuration minus 1, and
    ''' the name; a DaysDuration of 1 gives an end equal to the start.
    ''' </summary>
    Private Sub BindDataRowToForm(Dv As DataRowView)
        With frmEditHolidayRecord
            Dim tmpDate As Date = New Date(Dv.Item("Year"), Dv.Item("Month"), Dv.Item("Day"))
            .dtpStart.Value = tmpDate
            Dim d As Short = Dv.Item("DaysDuration")
            .dtpEnd.Value = tmpDate.AddDays(d - 1)
            .txtName.Text = Dv.Item("Name")
            .ShowDateRange()
        End With

    End Sub
    ''' <summary>
    ''' Writes the dialog values back. DaysDuration counts both ends: start on the 10th and end on
    ''' the 12th is 2 days of ticks plus 1, so 3. Days holds the start as a day count taken from its
    ''' ticks and is the key the view sorts on and SignRow searches; StartStr and EndStr are the
    ''' short-date display columns rebuilt from the stored fields.
    ''' </summary>
    Private Sub BindDataRow_From_Form(ByRef Dv As DataRowView)
        With frmEditHolidayRecord
            Dv.Item("Name") = .txtName.Text
            Dv.Item("Day") = .dtpStart.Value.Day
            Dv.Item("Month") = .dtpStart.Value.Month
            Dv.Item("Year") = .dtpStart.Value.Year
            Dv.Item("DaysDuration") = TicksToDays(.dtpEnd.Value.Ticks - .dtpStart.Value.Ticks) + 1
            Dv.Item("Days") = TicksToDays(.dtpStart.Value.Ticks)
            Dim tmpDate As Date = New Date(Dv.Item("Year"), Dv.Item("Month"), Dv.Item("Day"))
            Dv.Item("StartStr") = FormatDateTime(tmpDate, DateFormat.ShortDate)
            Dv.Item("EndStr") = FormatDateTime(tmpDate.AddDays(Dv.Item("DaysDuration") - 1), DateFormat.ShortDate)
        End With

    End Sub
    ''' <summary>
    ''' Finds a row whose Days key equals the value in the Days-sorted view and makes its Name cell
    ''' current; if several holidays start that day Find returns one of them. With no match the
    ''' current cell is cleared and conIndex gets -1.
    ''' </summary>
    Public Sub SignRow(Days As Integer)
        Dim RowIndex As Short = -1
        RowIndex = dvHolidaysNew.Find(Days)
        If RowIndex = -1 Then dg1.CurrentCell = Nothing Else dg1.CurrentCell = dg1.Item("Name", RowIndex)
        conIndex = RowIndex
    End Sub

    ''' <summary>
    ''' Rebinds the grid to the table's DefaultView sorted by Days, which the Find in SignRow needs
    ''' and which puts rows in start order. Helper columns are hidden and headers are set for
    ''' language code 1, 2 or any other value.
    ''' </summary>
    Private Sub RefreshBinding()
        dvHolidaysNew = dtHolidaysNew.DefaultView
        dvHolidaysNew.Sort = "Days"
        dg1.DataSource = dvHolidaysNew
        dg1.Columns("Days").Visible = False
        dg1.Columns("Day").Visible = False
        dg1.Columns("Month").Visible = False
        dg1.Columns("Year").Visible = False
        dg1.Columns("DaysDuration").Visible = False

        Select Case InterfaceLanguage
            Case 1
                dg1.Columns("DaysDuration").HeaderText = "משך"
                dg1.Columns("Year").HeaderText = "שנה"
                dg1.Columns("Month").HeaderText = "חודש"
                dg1.Columns("Day").HeaderText = "יום"
                dg1.Columns("Name").HeaderText = "שם החופשה"
                dg1.Columns("StartStr").HeaderText = "התחלה"
                dg1.Columns("EndStr").HeaderText = "סיום"
            Case 2
                dg1.Columns("DaysDuration").HeaderText = "Duration"
                dg1.Columns("Year").HeaderText = "Year"
                dg1.Columns("Month").HeaderText = "Month"
                dg1.Columns("Day").HeaderText = "Day"
                dg1.Columns("Name").HeaderText = "اسم اجازة"
                dg1.Columns("StartStr").HeaderText = "بدايه"
                dg1.Columns("EndStr").HeaderText = "انهاء"
            Case Else
                dg1.Columns("DaysDuration").HeaderText = "Duration"
                dg1.Columns("Year").HeaderText = "Year"
                dg1.Columns("Month").HeaderText = "Month"
                dg1.Columns("Day").HeaderText = "Day"
                dg1.Columns("Name").HeaderText = "Holiday Name"
                dg1.Columns("StartStr").HeaderText = "Start"
                dg1.Columns("EndStr").HeaderText = "End"

        End Select
        ' Grid column sorting is turned off so the grid order stays the view's Days order, which
        ' the positions in conIndex refer to.
        For i As Short = 0 To dg1.Columns.Count - 1
            dg1.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

    End Sub


    Private Sub tsbDelete_Click(sender As Object, e As EventArgs) Handles tsbDelete.Click
        ' After confirmation, titled with the holiday's name, deletes the selected row, saves the
        ' file at once, rebinds and moves the selection up one row, so deleting row 3 selects row
        ' 2.
        If HolidaysIndex < 0 Or dvHolidaysNew.Count <= 0 Then Exit Sub
        Dim CurIndex As Short = HolidaysIndex
        Dim BoxMsg As String
        Try
            ' If the name cannot be read, a fixed title is used instead.
            BoxMsg = dvHolidaysNew.Item(HolidaysIndex).Item("Name")
        Catch ex As Exception
            BoxMsg = "Nothing"
        End Try

        If MsgBox(cDictionary.SelectValue("החופשה הנבחרת תמחק!", InterfaceLanguage), MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, BoxMsg) = MsgBoxResult.Yes Then
            dvHolidaysNew.Item(HolidaysIndex).Delete()
            dtHolidaysNew.AcceptChanges()
            Save_Holidays_File()
            RefreshBinding()
            If CurIndex > 0 Then conIndex = CurIndex - 1 Else conIndex = 1
        End If

    End Sub

    ''' <summary>
    ''' Deletes from the last position down, because each Delete drops the row from the view and
    ''' shifts the positions after it. Unlike the single delete, the file is not saved here; only
    ''' the dirty flag is set.
    ''' </summary>
    Private Sub tsbDeleteAll_Click(sender As Object, e As EventArgs) Handles tsbDeleteAll.Click
        If MsgBox(cDictionary.SelectValue("כל החופשות ימחקו!", InterfaceLanguage), MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "") = MsgBoxResult.Yes Then
            For i As Short = dvHolidaysNew.Count - 1 To 0 Step -1
                dvHolidaysNew.Item(i).Delete()
            Next
            dtHolidaysNew.AcceptChanges()
            conFileChanged = True
            RefreshBinding()
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a .hol file; one outside the Holidays folder is copied in first so it
    ''' appears in the combo list. The table is then loaded from the picked path, rebound, marked
    ''' clean and set to its first row. Any failure shows its message and skips the remaining steps.
    ''' </summary>
    Private Sub tsbImports_Click(sender As Object, e As EventArgs) Handles tsbImports.Click
        Dim FInfo As IO.FileInfo
        ' The current file's changes are handled before the dialog opens, even if the user then
        ' cancels it.
        Holidays_AlramAboutChange(conFileChanged)

        Dim OpenFileDialog1 As New OpenFileDialog
        With OpenFileDialog1
            .FileName = ""
            .Filter = "Holidyas Files (*.hol)|*.hol"
            .InitialDirectory = MainPath & "Holidays"
            If .ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        End With
        Try
            FInfo = New IO.FileInfo(OpenFileDialog1.FileName)
            If FInfo.DirectoryName <> MainPath & "Holidays" Then
                FileCopy(OpenFileDialog1.FileName, MainPath & "Holidays/" & FInfo.Name)
            End If
            OpenHolidaysNewTable(OpenFileDialog1.FileName)
            RefreshBinding()
            conFileChanged = False
            conIndex = 0
            conFileName = FInfo.Name
            RefreshTableList()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves only into the Holidays folder: the chosen file's folder must equal InitialDirectory as
    ''' text, otherwise a message appears and nothing is written. After a save the list is refreshed
    ''' and the saved name becomes current with a clean flag.
    ''' </summary>
    Private Sub tsbSaveAs_Click(sender As Object, e As EventArgs) Handles tsbSaveAs.Click
        Dim FInfo As IO.FileInfo
        Dim SaveFileDialog1 As New SaveFileDialog
        With SaveFileDialog1
            .FileName = ""
            .Filter = "Holidays Files (*.hol)|*.hol"
            .InitialDirectory = MainPath & "Holidays"
            If .ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        End With
        FInfo = New IO.FileInfo(SaveFileDialog1.FileName)
        If FInfo.Directory.FullName <> SaveFileDialog1.InitialDirectory Then
            MsgBox("Save only in Holidays directory")
        Else
            SaveSimpleDataTable(SaveFileDialog1.FileName, dtHolidaysNew)
            RefreshTableList()
            conFileChanged = False
            conFileName = FInfo.Name
        End If
    End Sub

    Private Sub mc1_DateChanged(sender As Object, e As DateRangeEventArgs) Handles mc1.DateChanged
    End Sub

    Private Sub mc1_DateSelected(sender As Object, e As DateRangeEventArgs) Handles mc1.DateSelected
        ' Assigning conIndex to itself reruns its setter, putting the calendar selection back on
        ' the current holiday when the user picks a date with the calendar focused.
        If mc1.Focused Then conIndex = conIndex
    End Sub

    Private Sub tsbToday_Click(sender As Object, e As EventArgs)
        mc1.SetDate(Now)
    End Sub

    Private Sub tsbSave_Click(sender As Object, e As EventArgs) Handles tsbSave.Click
        Save_Holidays_File()
        SetStateLine()
    End Sub

    Private Sub chkAdvance_CheckedChanged(sender As Object, e As EventArgs) Handles chkAdvance.CheckedChanged
        ' The editing toolbar shows only in advanced mode; double-click editing checks the same
        ' box.
        ts1.Visible = chkAdvance.Checked
    End Sub

    Private Sub btnToday_Click(sender As Object, e As EventArgs) Handles btnToday.Click
        mc1.SetDate(Now)
    End Sub

    ''' <summary>
    ''' Loads the combo text plus ".hol" from the Holidays folder, shows the file's last write date,
    ''' rebinds and selects the first row with a clean flag. A selection of -1, as after
    ''' Items.Clear, is ignored.
    ''' </summary>
    Private Sub cmbTables_SelectedIndexChanged_Sub()
        Dim NewFileName As String
        Dim FInfo As IO.FileInfo
        If cmbTables.SelectedIndex < 0 Then Exit Sub
        NewFileName = cmbTables.Text & ".hol"
        conFileName = NewFileName
        Dim tmp As String = MainPath & "Holidays/" & conFileName
        FInfo = New IO.FileInfo(tmp)

        OpenHolidaysNewTable(tmp)
        txtUpdatedAt.Text = FormatDateTime(FInfo.LastWriteTime, DateFormat.ShortDate)

        RefreshBinding()
        conFileChanged = False
        conIndex = 0
    End Sub
    Private Sub cmbTables_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTables.SelectedIndexChanged
            cmbTables_SelectedIndexChanged_Sub()

    End Sub

    Private Sub tsbNew_Click(sender As Object, e As EventArgs) Handles tsbNewFile.Click
        Dim NewName As String
        If InterfaceLanguage = 1 Then
            NewName = InputBox("הקלד שם חדש")
        Else
            NewName = InputBox("Type a new name")
        End If

        ' Blank or whitespace-only input, including a cancelled prompt, does nothing.
        If NewName.Trim <> "" Then

            NewName &= ".hol"
            ' The current file's changes are asked about first; then the new name is set before the
            ' empty table is saved, so it is the current name when the save runs.
            Holidays_AlramAboutChange(conFileChanged)
            conFileName = NewName
            dtHolidaysNew = CreateNewHolidaysNewTable("Holidays")
            Save_Holidays_File()
            RefreshBinding()
            RefreshTableList()

        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Saves before closing, whether or not anything changed.
        Save_Holidays_File()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Deletes the file named by conFileName, then reselects the previous combo entry or the first
    ''' one; each selection reloads that file. The Try swallows the error when no entries remain.
    ''' </summary>
    Private Sub tsbDeleteFile_Click(sender As Object, e As EventArgs) Handles tsbDeleteFile.Click
        If cmbTables.SelectedIndex < 0 Or cmbTables.Items.Count <= 0 Then Exit Sub


        Dim BoxMsg As String
        Try
            BoxMsg = cmbTables.Text
        Catch ex As Exception
            BoxMsg = "Nothing"
        End Try

        If MsgBox(cDictionary.SelectValue("הקובץ הנבחר ימחק!", InterfaceLanguage), MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, BoxMsg) = MsgBoxResult.Yes Then
            FileIO.FileSystem.DeleteFile(MainPath & "Holidays/" & conFileName)
            Dim tmp As Short = cmbTables.SelectedIndex
            RefreshTableList()
            If tmp > 0 Then
                cmbTables.SelectedIndex = tmp - 1
            Else
                Try
                    cmbTables.SelectedIndex = 0
                Catch ex As Exception
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' After OK, downloads the fixed file set for the current Prog_Kind. re is And-ed across the
    ''' calls, so one failure gives the failure message, yet every download is still attempted
    ''' because And does not short-circuit. For any other Prog_Kind re stays False. On success the
    ''' selected file is reloaded from disk.
    ''' </summary>
    Private Sub btnDownloadUpdateHolidays_Click(sender As Object, e As EventArgs) Handles btnDownloadUpdateHolidays.Click
        Dim re As Boolean
        If MsgBox("עדכון חופשות ימחק את עדכוני החופשות שהוזנו ידנית", MsgBoxStyle.OkCancel, "אזהרה") = MsgBoxResult.Cancel Then Exit Sub
        Select Case Prog_Kind
            Case "Alarm_Pub"
                re = UpdateHolidayFile("No Holidays", "")
                re = re And UpdateHolidayFile("USA School Vacation", "")
                re = re And UpdateHolidayFile("USA Jewish Vacation", "")
            Case "Alarm_IL"
                re = UpdateHolidayFile("druzi", "המגזר הדרוזי")
                re = re And UpdateHolidayFile("charedi banot", "המגזר החרדי בנות")
                re = re And UpdateHolidayFile("charedi banim", "המגזר החרדי בנים")
                re = re And UpdateHolidayFile("yehudi", "המגזר היהודי")
                re = re And UpdateHolidayFile("aravi", "الوسط العربي")
                re = re And UpdateHolidayFile("dati leumi", "ישיבות תיכוניות ואולפנות")
        End Select
        If re Then
            Select Case pSettings.InterfaceLanguage
                Case cLanguage.Hebrew
                    showMsg("החופשות עודכנו בהצלחה", pSettings.InterfaceLanguage, "עדכון חופשות")
                Case cLanguage.English
                    showMsg("Holidays were successfully updated", pSettings.InterfaceLanguage, "Holidays update")
                Case cLanguage.Arabic
                    showMsg("تم تحديث العطل بنجاح", pSettings.InterfaceLanguage, "تحديث للعطلات")
            End Select
            cmbTables_SelectedIndexChanged_Sub()

        Else
            Select Case pSettings.InterfaceLanguage
                Case cLanguage.Hebrew
                    showMsg("עדכון החופשות נכשל", pSettings.InterfaceLanguage, "עדכון חופשות")
                Case cLanguage.English
                    showMsg("Holidays updated failed", pSettings.InterfaceLanguage, "Holidays update")
                Case cLanguage.Arabic
                    showMsg("فشل التحديث للعطلات", pSettings.InterfaceLanguage, "تحديث للعطلات")
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Downloads WebFilename plus ".txt" from the folder for Prog_Kind into the Holidays folder as
    ''' LocalFilename plus ".hol". An empty LocalFilename reuses the web name, so "No Holidays" is
    ''' saved as "No Holidays.hol".
    ''' </summary>
    Private Function UpdateHolidayFile(WebFilename As String, LocalFilename As String) As Boolean
        Dim WebPath As String = ""
        If LocalFilename = "" Then LocalFilename = WebFilename
        Select Case Prog_Kind
            Case "Alarm_Pub"
                WebPath = "https://www.pub-updates.example/storage/holidays/"
            Case "Alarm_IL"
                WebPath = "http://www.il-updates.example/storage/holidays/"
        End Select
        Return DownloadFile_To(WebPath & WebFilename & ".txt", MainPath & "Holidays/" & LocalFilename & ".hol", False, 10000)

    End Function

    ''' <summary>
    ''' Copies a local .hol file to the .txt name used for downloads, inside the Holidays folder.
    ''' Any copy error gives False, including an existing target, since CopyFile without the
    ''' overwrite argument throws in that case.
    ''' </summary>
    Private Function SaveWebHolidayFile(WebFilename As String, LocalFilename As String) As Boolean
        Dim re As Boolean
        Try
            My.Computer.FileSystem.CopyFile(MainPath & "Holidays/" & LocalFilename & ".hol", MainPath & "Holidays/" & WebFilename & ".txt")
            re = True
        Catch ex As Exception
            re = False
        End Try
        Return re
    End Function

    ''' <summary>
    ''' Removes holidays that start before a fixed cutoff date, then commits, saves and rebinds.
    ''' </summary>
    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        For i As Short = 0 To dvHolidaysNew.Count - 1
            For Each rv As DataRowView In dvHolidaysNew
                With rv
                    If New Date(.Item("Year"), .Item("Month"), .Item("Day")) < New Date(2017, 7, 1) Then
                        rv.Delete()
                    End If
                End With
            Next

        Next
        dtHolidaysNew.AcceptChanges()
        Save_Holidays_File()
        RefreshBinding()


    End Sub
    Private Sub lblUpdatedAt_Click(sender As Object, e As EventArgs) Handles lblUpdatedAt.Click

    End Sub

    ''' <summary>
    ''' After OK on double-clicking the label, copies six local files to their download names; And
    ''' evaluates every copy, and a beep signals that all of them succeeded.
    ''' </summary>
    Private Sub lblUpdatedAt_DoubleClick(sender As Object, e As EventArgs) Handles lblUpdatedAt.DoubleClick
        If MsgBox("SAVE", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        If SaveWebHolidayFile("druzi", "המגזר הדרוזי") And SaveWebHolidayFile("charedi banot", "המגזר החרדי בנות") And SaveWebHolidayFile("charedi banim", "המגזר החרדי בנים") And SaveWebHolidayFile("yehudi", "המגזר היהודי") And SaveWebHolidayFile("aravi", "الوسط العربي") And SaveWebHolidayFile("dati leumi", "ישיבות תיכוניות ואולפנות") Then
            Beep()
        End If

    End Sub

End Class
