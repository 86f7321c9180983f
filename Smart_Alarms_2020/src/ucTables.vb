' A user control that lists the event tables in DvEventsTables, a view over DtEventsTables, in a
' grid, and lets the user add, edit, delete, import and find them. Each table is stored as a file
' named <Name>.Events in MainPath's EventsTables folder. Selection runs through conSelRowIndex,
' whose setter raises Table_Changed with the selected file's path. For that reason, each action
' that reloads the list (RefreshDtEventsTables with Hyear, then RefreshBinding) ends by setting
' the index again or by calling FindTable. The add and edit dialogs use frmEditTableProperties:
' the row is copied into the form before ShowDialog and copied back only when IsOkExit is set.
Option Explicit On
Option Infer On

Imports System.IO

Public Class ucTables

    ''' <summary>
    ''' Carries the full path of the newly selected table file, or No_File_Found when a delete
    ''' leaves no table that fits the current date.
    ''' </summary>
    Public Event Table_Changed(selFileName As String)

#Region "Properties"

    ''' <summary>
    ''' The Hebrew year of the current civil date, computed once in Load and passed to every
    ''' RefreshDtEventsTables call after that.
    ''' </summary>
    Private Hyear As Int16

    ''' <summary>
    ''' The value set here chooses the language of the toolbar texts. The layout direction and the
    ''' font below follow ModPro.pSettings.InterfaceLanguage instead, so these two only agree when
    ''' the setting matches the value passed.
    ''' </summary>
    Public WriteOnly Property conInterfaceLanguage As Byte
        Set(value As Byte)
            InterfaceLanguage = value

            tsbAddTable.Text = Trans.gTrans(Trans.הוסף, InterfaceLanguage)
            tsbDelete.Text = Trans.gTrans(Trans.מחק, InterfaceLanguage)
            tsbFindTable.Text = Trans.gTrans(Trans.מצא, InterfaceLanguage)
            tsbImport.Text = Trans.gTrans(Trans.ייבא, InterfaceLanguage)
            tsbAddTable.ToolTipText = Trans.gTrans(Trans.הוסף_טבלת_אירועים, InterfaceLanguage)
            tsbEdit.Text = Trans.gTrans(Trans.ערוך, InterfaceLanguage)
            tsbDelete.ToolTipText = Trans.gTrans(Trans.מחק_את_טבלת_האירועים_המסומנת, InterfaceLanguage)
            tsbFindTable.ToolTipText = Trans.gTrans(Trans.מצא_את_הטבלה_התואמת_לזמן_הנוכחי, InterfaceLanguage)
            tsbImport.ToolTipText = Trans.gTrans(Trans.ייבא_טבלת_אירועים_ממקום_אחר, InterfaceLanguage)

            ' Any language other than these three leaves RightToLeft and the fonts as they were.
            Select Case ModPro.pSettings.InterfaceLanguage
                Case cLanguage.Hebrew
                    RightToLeft = RightToLeft.Yes
                    changeFontName("Arial", 1, Me)
                Case cLanguage.Arabic
                    RightToLeft = RightToLeft.Yes
                    changeFontName("Sakkal majalla", 1, Me)
                Case cLanguage.English
                    RightToLeft = RightToLeft.No
                    changeFontName("Arial", 1, Me)
            End Select

            ' The toolbar copies the control's direction. setColumnsCaptions then translates the
            ' headers again, but it does nothing until binding has created the grid columns.
            tsTables.RightToLeft = RightToLeft
            setColumnsCaptions()
        End Set
    End Property
    Private InterfaceLanguage As Byte

#End Region

    ''' <summary>
    ''' Sets header texts, display order and visibility by column name, so it can only run after
    ''' DvEventsTables is bound. Every name used here must exist as a column, or the by-name lookup
    ''' returns Nothing and the property access throws.
    ''' </summary>
    Friend Sub setColumnsCaptions()
        With dgTables
            If dgTables.Columns.Count = 0 Then Exit Sub
            .Columns("Name").HeaderText = Trans.gTrans(Trans.שם, InterfaceLanguage)
            .Columns("CalendarType").HeaderText = Trans.gTrans(Trans.סוג, InterfaceLanguage)
            .Columns("Priority").HeaderText = Trans.gTrans(Trans.עדיפות, InterfaceLanguage)
            ' Spaces become line breaks so that two-word headers wrap onto two lines in a narrow
            ' column.
            .Columns("DayStart").HeaderText = Trans.gTrans(Trans.תאריך_התחלה, InterfaceLanguage).Replace(" ", System.Environment.NewLine)
            .Columns("DayEnd").HeaderText = Trans.gTrans(Trans.תאריך_סיום, InterfaceLanguage).Replace(" ", System.Environment.NewLine)
            .Columns("MonthNameStart").HeaderText = Trans.gTrans(Trans.תאריך_התחלה, InterfaceLanguage).Replace(" ", System.Environment.NewLine)
            .Columns("MonthNameEnd").HeaderText = Trans.gTrans(Trans.תאריך_סיום, InterfaceLanguage).Replace(" ", System.Environment.NewLine)
            .Columns("Enable").HeaderText = Trans.gTrans(Trans.פעילות, InterfaceLanguage)
            .Columns("Period_String").HeaderText = Trans.gTrans(Trans.תקופה, InterfaceLanguage)

            ' c runs from 0 to 8, giving the order Name, DayStart, MonthNameStart, Period_String,
            ' DayEnd, MonthNameEnd, CalendarType, Priority, Enable.
            Dim c As Int16 = 0
            .Columns("Name").DisplayIndex = c : c += CShort(1)
            .Columns("DayStart").DisplayIndex = c : c += CShort(1)
            .Columns("MonthNameStart").DisplayIndex = c : c += CShort(1)
            .Columns("Period_String").DisplayIndex = c : c += CShort(1)
            .Columns("DayEnd").DisplayIndex = c : c += CShort(1)
            .Columns("MonthNameEnd").DisplayIndex = c : c += CShort(1)
            .Columns("CalendarType").DisplayIndex = c : c += CShort(1)
            .Columns("Priority").DisplayIndex = c : c += CShort(1)
            .Columns("Enable").DisplayIndex = c

            ' Only Name, Period_String, Priority and Enable stay shown. Period_String is filled
            ' from the other date fields by GetPeriodString when a row is saved from the form.
            .Columns("Name").Visible = True
            .Columns("DayStart").Visible = False
            .Columns("MonthNameStart").Visible = False
            .Columns("Period_String").Visible = True
            .Columns("DayEnd").Visible = False
            .Columns("MonthNameEnd").Visible = False
            ' This hides CalendarType even if conIsJewish had shown it, so each RefreshBinding
            ' hides that column again.
            .Columns("CalendarType").Visible = False
            .Columns("Priority").Visible = True
            .Columns("Enable").Visible = True
            .Columns("Day_a_Month_Start_Calc").Visible = False
            .Columns("ID").Visible = False

            .RowHeadersVisible = False
        End With
    End Sub

    ''' <summary>
    ''' Turns off header-click sorting so the grid keeps the row order the view supplies.
    ''' SelRowIndex, SignRow and FindRowIndex all use one index for both grid rows and view rows.
    ''' </summary>
    Public Sub DisableOrdering(ByRef dg As DataGridView)
        With dg
            For i As Int16 = 0 To .Columns.Count - 1
                .Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
        End With
    End Sub

    ''' <summary>
    ''' Binds the grid to DvEventsTables and reapplies the column setup. It returns at once when
    ''' DtEventsTables is Nothing. Any exception is caught and dropped without a message, which can
    ''' leave the grid only partly set up.
    ''' </summary>
    Public Sub RefreshBinding()
        If DtEventsTables Is Nothing Then Exit Sub
        Try
            ' Mono rebinds a grid when its handle is made, dropping the column setup below, so it is made first.
            Dim h As IntPtr = dgTables.Handle
            dgTables.DataSource = DvEventsTables

            dgTables.ScrollBars = ScrollBars.Both

            setColumnsCaptions()
            DisableOrdering(dgTables)

            ' Both handlers have empty bodies.
            AddHandler DtEventsTables.RowChanged, AddressOf OnRowChanged
            AddHandler DtEventsTables.RowDeleted, AddressOf OnRowDeleted

        Catch ex As Exception
            Dim EX1 As Exception = ex
            EX1 = EX1
        End Try
    End Sub

    ''' <summary>
    ''' Exchanges the contents of two rows of DtEventsTables one column at a time, using Swap. The
    ''' indices are positions in the table, not in the view.
    ''' </summary>
    Private Sub SwapRows(ByVal Index1 As Int16, ByVal Index2 As Int16)
        With DtEventsTables
            For i As Int16 = 0 To .Columns.Count - 1
                Dim cIndex1 As Object = .Rows(Index1)(i)
                Dim cIndex2 As Object = .Rows(Index2)(i)
                Call Swap(cIndex1, cIndex2)
                .Rows(Index1)(i) = cIndex1
                .Rows(Index2)(i) = cIndex2
            Next

        End With
    End Sub

    ''' <summary>
    ''' Exchanges the two caller variables through the ByRef parameters and a temporary.
    ''' </summary>
    Friend Sub Swap(ByRef value1 As Object, ByRef value2 As Object)
        Dim c As Object = value1
        value1 = value2
        value2 = c
    End Sub

    Private Shared Sub OnRowChanged(ByVal sender As Object, ByVal args As DataRowChangeEventArgs)

    End Sub

    Private Shared Sub OnRowDeleted(ByVal sender As Object, ByVal args As DataRowChangeEventArgs)

    End Sub

    ''' <summary>
    ''' Add is always enabled. Edit and Delete are enabled only when the view holds more than one
    ''' row, so with one table they stay disabled. Colors are applied only when DtEventsTables
    ''' exists.
    ''' </summary>
    Public Sub UpdateTitle()
        tsbAddTable.Enabled = True

        If DtEventsTables Is Nothing Then GoTo DoNothing
        If DvEventsTables.Count > 1 Then
            tsbEdit.Enabled = True
            tsbDelete.Enabled = True
        Else
            tsbEdit.Enabled = False
            tsbDelete.Enabled = False
        End If

        Set_Colors(tsTables)
DoNothing:
    End Sub

    ''' <summary>
    ''' Selecting through conSelRowIndex raises Table_Changed. A header click gives RowIndex -1,
    ''' which only clears the current cell.
    ''' </summary>
    Private Sub DG1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgTables.CellClick
        conSelRowIndex = CShort(e.RowIndex)
    End Sub

    Private Sub DG1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgTables.CellDoubleClick

    End Sub

    Private Sub DG1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgTables.CellContentClick
        conSelRowIndex = CShort(e.RowIndex)
    End Sub

    ''' <summary>
    ''' Converts the current civil date to a Hebrew date and asks Suitable_Table_Index with a second
    ''' argument of 1, then 0, stopping at the first non-negative row. For example, if the call with
    ''' 1 returns -1 and the call with 0 returns 2, row 2 is selected. If both return -1, the
    ''' selection is cleared.
    ''' </summary>
    Public Sub FindTable()
        Dim Hd As CSS.Hebrew_Date
        Hd = CivilDateToHebrew_Date(frmMain.ucMain1.conCivilDate, frmMain.conLocation.nTimeZone)
        Dim n As Int16 = -1
        Dim ii As Int16 = 1
        Do
            n = Suitable_Table_Index(Hd, ii)
            If n >= 0 Then Exit Do
            ii -= 1
            If ii < 0 Then Exit Do
        Loop
        conSelRowIndex = n
        Exit Sub
    End Sub

    ''' <summary>
    ''' The null check is needed because the CalendarType column exists only after binding. Until
    ''' then the flag is stored but has no visible effect.
    ''' </summary>
    Public Property conIsJewish As Boolean
        Get
            Return myIsJewish
        End Get
        Set(ByVal value As Boolean)
            myIsJewish = value
            If dgTables.Columns("CalendarType") IsNot Nothing Then dgTables.Columns("CalendarType").Visible = myIsJewish
        End Set
    End Property
    Private myIsJewish As Boolean

    Private Sub tsbDeleteTable_Click(sender As Object, e As EventArgs) Handles tsbDelete.Click
        ' Deletes the file EventsTables\<Name>.Events of the selected row, so SelRowIndex must
        ' point into DvEventsTables. Afterwards the events view leaves the deleted file for the
        ' table of the date, as Find does, or for no file when none fits.
        If MsgBox(Trans.gTrans(Trans.הטבלה_הנבחרת_תמחק, InterfaceLanguage) & "!", cDictionary.MsgBoxStyle_Fun(MsgBoxStyle.YesNo, InterfaceLanguage), DvEventsTables(SelRowIndex)("Name")) = MsgBoxResult.Yes Then
            Try
                ' After the file is deleted, the list is rebuilt from disk, and FindTable picks
                ' the table that fits the current date.
                Kill(MainPath + "EventsTables/" + DvEventsTables(SelRowIndex)("Name") + ".Events")
                RefreshDtEventsTables(Hyear)
                RefreshBinding()
                FindTable()
                ' A negative index makes the conSelRowIndex setter raise nothing, so the event is
                ' raised here to tell listeners that no file applies.
                If SelRowIndex < 0 Then RaiseEvent Table_Changed(No_File_Found)
            Catch ex As Exception
                Dim EX1 As Exception = ex
                MsgBox(EX1.Message)
            End Try
            UpdateTitle()
        End If
    End Sub

    ''' <summary>
    ''' Saves the events table currently open before adding, so its edits are written before the
    ''' selection moves to the new table.
    ''' </summary>
    Private Sub tsbAddTable_Click(sender As Object, e As EventArgs) Handles tsbAddTable.Click
        Dim dr As DataRow
        If DvEventsTables.Count > 0 Then
            With frmMain.ucMain1.ucEvents1
                .Save_Events_Table(.prFileName, dtEvents)
                .prFileChanged = False
            End With
        End If

        Dim EventsName As String = ""
        ' The new row starts with an empty name and the calendar type from the settings, and the
        ' form is filled from it.
        dr = modTables.NewDataRowEvent(EventsName, ModPro.pSettings.sel_Calendar_Type)
        BindDataRowViewToForm(dr)

        With frmEditTableProperties
            .IsOkExit = False
            .conIsJewish = myIsJewish
            .ShowDialog()
            If .IsOkExit Then
                BindDataRowView_From_Form(dr)
                EventsName = CStr(dr("Name"))
                ' No creates an empty events table for the new file. Yes copies an existing file
                ' under the new name. Cancel leaves without writing anything.
                Dim Answer As MsgBoxResult = MsgBox(Trans.gTrans(Trans.האם_לדמות_את_הטבלה_החדשה_לטבלה_אחרת, InterfaceLanguage) + " ?", cDictionary.MsgBoxStyle_Fun(MsgBoxStyle.YesNo, InterfaceLanguage), "")
                Select Case Answer
                    Case MsgBoxResult.Cancel
                        Exit Sub

                    Case MsgBoxResult.No
                        Dim dt As DataTable = modEvents.CreateNewTable(EventsName)
                        ' The converted row is stored as TableName before saving, so the new file
                        ' holds the properties entered in the form.
                        dt.TableName = ConvertRowToTableName(dr)

                        frmMain.ucMain1.ucEvents1.Save_Events_Table(MainPath & "EventsTables/" & EventsName & ".Events", dt)

                    Case MsgBoxResult.Yes
                        Dim Selected_table As String = SelectEventsFile()
                        If Selected_table = "" Then
                            MsgBox(Trans.gTrans(Trans.לא_נבחר_קובץ, InterfaceLanguage))
                            Exit Sub
                        End If
                        ' Refuses to copy a file onto itself. The comparison ignores case and adds
                        ' the extension to the new name, so "Shabbat.Events" matches a new name of
                        ' "shabbat".
                        If (Selected_table.ToLower = (EventsName.ToLower & ".events")) Then
                            MsgBox(Trans.gTrans(Trans.השם_החדש_זהה_לשם_הישן, InterfaceLanguage))
                            Exit Sub
                        End If
                        Try
                            Dim FileName As String = MainPath & "EventsTables/" & EventsName & ".Events"
                            FileCopy(MainPath & "EventsTables/" & Selected_table, FileName)
                            Dim dt As DataTable = Open_Events_Table(FileName)
                            dt.TableName = ConvertRowToTableName(dr)
                            frmMain.ucMain1.ucEvents1.Save_Events_Table(FileName, dt)
                        Catch ex As Exception
                            Dim EX1 As Exception = ex
                            MsgBox(EX1.Message)
                        End Try

                End Select

                ' Both branches end here: the list is rebuilt and the new table is selected by
                ' name. If the name is not found, the setter receives -1 and clears the selection.
                RefreshDtEventsTables(Hyear)
                RefreshBinding()
                conSelRowIndex = FindRowIndex(EventsName)

                UpdateTitle()

            End If
        End With
    End Sub

    Private Sub tsbFindTable_Click(sender As Object, e As EventArgs) Handles tsbFindTable.Click
        FindTable()
    End Sub

    Private Sub ucAllTables_Load(sender As Object, e As EventArgs) Handles Me.Load
        Hyear = CivilDateToHebrew_Date(frmMain.ucMain1.conCivilDate, frmMain.conLocation.nTimeZone).Year
        If Not Directory.Exists(MainPath & "EventsTables/") Then Directory.CreateDirectory(MainPath & "EventsTables/")
        RefreshBinding()
        FindTable()
        UpdateTitle()
    End Sub

    Public WriteOnly Property conAllBackColor As Color
        Set(value As Color)
            BackColor = value
            dgTables.BackgroundColor = value
            tsTables.BackColor = value
        End Set
    End Property

    ''' <summary>
    ''' Copies the chosen .Events file into EventsTables under the same file name, then selects it
    ''' and points the events view at the copy.
    ''' </summary>
    Private Sub tsbImport_Click(sender As Object, e As EventArgs) Handles tsbImport.Click
        Dim ofdi As New OpenFileDialog()
        ofdi.FileName = ""

        ofdi.Filter = "Events Files (*.Events)|*.Events"
        ofdi.InitialDirectory = ""

        If ofdi.ShowDialog() = DialogResult.OK Then
            Dim fi As FileInfo
            Try

                fi = New FileInfo(ofdi.FileName)
                FileCopy(ofdi.FileName, MainPath & "EventsTables/" + fi.Name)
                RefreshDtEventsTables(Hyear)
                RefreshBinding()
                ' Removes the extension to get the row name, for example "Week.Events" becomes
                ' "Week". Replace removes every occurrence of that text in the name.
                conSelRowIndex = FindRowIndex(fi.Name.Replace(fi.Extension, ""))
                frmMain.ucMain1.ucEvents1.prFileName = MainPath & "EventsTables/" + fi.Name
            Catch ex As Exception
                Dim EX1 As Exception = ex
                MsgBox(EX1.Message)
            End Try
            ofdi = Nothing
        End If
    End Sub

    Private Sub tsbRefresh_Click(sender As Object, e As EventArgs) Handles tsbRefresh.Click
        RefreshDtEventsTables(Hyear)
        RefreshBinding()
    End Sub

    Private Sub tsbEdit_Click(sender As Object, e As EventArgs) Handles tsbEdit.Click
        Edit_Table_Sub(Mode_Edit)
    End Sub

    ''' <summary>
    ''' tsbEdit passes Mode_Edit. In Mode_Add, a cancelled dialog deletes the selected row.
    ''' </summary>
    Private Const Mode_Edit As Byte = 0
    Private Const Mode_Add As Byte = 1

    Private Sub Edit_Table_Sub(ByVal Mode As Byte)
        ' Leaves when nothing valid is selected, because every step below indexes DvEventsTables
        ' with SelRowIndex.
        If conSelRowIndex < 0 Or conSelRowIndex > DvEventsTables.Count - 1 Then Exit Sub
        DtEventsTables.AcceptChanges()

        With frmEditTableProperties
            Call BindDataRowViewToForm(DvEventsTables(SelRowIndex))
            .IsOkExit = False
            .TopMost = True
            .conIsJewish = myIsJewish
            .ShowDialog()

            If Not .IsOkExit And Mode = Mode_Add Then
                DvEventsTables(SelRowIndex).Delete()
                DtEventsTables.AcceptChanges()
                Exit Sub
            End If

            If .IsOkExit Then
                Call BindDataRowView_From_Form(DvEventsTables(SelRowIndex))
                ' The file name comes from the name typed in the form, so a renamed table is saved
                ' under its new name. This method writes only that file.
                Dim FileName As String = MainPath & "EventsTables/" & .txtName.Text & ".Events"
                ' dtEvents is the events table held by the application and is saved as the table
                ' of the selected row, with the row's properties stored in TableName.
                dtEvents.TableName = ConvertRowToTableName(DvEventsTables(SelRowIndex))
                Call frmMain.ucMain1.ucEvents1.Save_Events_Table(FileName, dtEvents)

                RefreshDtEventsTables(Hyear)
                RefreshBinding()
                If DvEventsTables.Count > 0 Then conSelRowIndex = FindRowIndex(.txtName.Text)
            End If
        End With
    End Sub

    ''' <summary>
    ''' A negative value clears the grid's current cell and raises nothing. Any other value must be
    ''' a valid view index; the setter raises Table_Changed with that row's file path, marks the row
    ''' and refreshes the buttons.
    ''' </summary>
    Public Property conSelRowIndex As Int16
        Get
            Return SelRowIndex
        End Get
        Set(value As Int16)
            SelRowIndex = value
            If SelRowIndex < 0 Then
                dgTables.CurrentCell = Nothing
            Else
                Dim FileName As String = CStr(DvEventsTables(SelRowIndex)("Name"))
                RaiseEvent Table_Changed(MainPath & "EventsTables/" & FileName & ".Events")
                SignRow(SelRowIndex)
                UpdateTitle()
            End If
        End Set
    End Property

    Private SelRowIndex As Int16 = -1

    ''' <summary>
    ''' Searches the view in order and returns the first row whose Name equals the given text. A
    ''' blank name, or one that is not found, returns -1.
    ''' </summary>
    Private Function FindRowIndex(ByVal TableName As String) As Int16
        If TableName.Trim = "" Then Return -1
        For I As Int16 = 0 To DvEventsTables.Count - 1
            If DvEventsTables(I)("Name") = TableName Then
                Return I
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' -1 clears the grid's current cell. An index past the last view row is ignored, and any other
    ''' index moves the current cell to that row's Name cell.
    ''' </summary>
    Public Sub SignRow(ByVal index As Int16)
        If index = -1 Then
            dgTables.CurrentCell = Nothing
        Else
            If index > DvEventsTables.Count - 1 Then GoTo DoNothing
            dgTables.CurrentCell = dgTables.Item("Name", index)
        End If
DoNothing:
    End Sub

    ''' <summary>
    ''' The DataRowView and DataRow overloads copy the same fields. Period_String is computed last,
    ''' from the values just written into the row.
    ''' </summary>
    Private Sub BindDataRowView_From_Form(ByRef Drv As DataRowView)
        With frmEditTableProperties
            Drv("Name") = .txtName.Text
            Drv("Enable") = .chkEnable.Checked
            Drv("DayEnd") = .cmbDayEnd.Text
            Drv("DayStart") = .cmbDayStart.Text
            Drv("MonthNameEnd") = .cmbMonthEnd.Text
            Drv("MonthNameStart") = .cmbMonthStart.Text
            Drv("Priority") = .prPriority
            Drv("CalendarType") = .cmbCalendarType.Text
            Drv("Period_String") = GetPeriodString(Drv)

        End With
    End Sub

    ''' <summary>
    ''' LastName keeps the name the row had before the dialog, so the form can tell whether it was
    ''' changed.
    ''' </summary>
    Private Sub BindDataRowViewToForm(ByVal Drv As DataRowView)
        With frmEditTableProperties
            .LastName = CStr(Drv("Name"))
            .txtName.Text = CStr(Drv("Name"))
            .chkEnable.Checked = CBool(Drv("Enable"))
            .cmbDayEnd.Text = CStr(Drv("DayEnd"))
            .cmbDayStart.Text = CStr(Drv("DayStart"))
            .cmbMonthEnd.Text = CStr(Drv("MonthNameEnd"))
            .cmbMonthStart.Text = CStr(Drv("MonthNameStart"))
            .prPriority = CInt(Drv("Priority"))
            .cmbPriority.SelectedIndex = CInt(Drv("Priority"))
            .cmbCalendarType.Text = CStr(Drv("CalendarType"))
        End With
    End Sub

    Private Sub BindDataRowView_From_Form(ByRef Dr As DataRow)
        With frmEditTableProperties
            Dr("Name") = .txtName.Text
            Dr("Enable") = .chkEnable.Checked
            Dr("DayEnd") = .cmbDayEnd.Text
            Dr("DayStart") = .cmbDayStart.Text
            Dr("MonthNameEnd") = .cmbMonthEnd.Text
            Dr("MonthNameStart") = .cmbMonthStart.Text
            Dr("Priority") = .prPriority
            Dr("CalendarType") = .cmbCalendarType.Text
            Dr("Period_String") = GetPeriodString(Dr)

        End With
    End Sub

    Private Sub BindDataRowViewToForm(ByVal Dr As DataRow)
        With frmEditTableProperties
            .LastName = CStr(Dr("Name"))
            .txtName.Text = CStr(Dr("Name"))
            .chkEnable.Checked = CBool(Dr("Enable"))
            .cmbDayEnd.Text = CStr(Dr("DayEnd"))
            .cmbDayStart.Text = CStr(Dr("DayStart"))
            .cmbMonthEnd.Text = CStr(Dr("MonthNameEnd"))
            .cmbMonthStart.Text = CStr(Dr("MonthNameStart"))
            ' Both overloads set prPriority and select the priority combo by index, so Priority
            ' must be a valid item index.
            .prPriority = CInt(Dr("Priority"))
            .cmbPriority.SelectedIndex = CInt(Dr("Priority"))
            .cmbCalendarType.Text = CStr(Dr("CalendarType"))
        End With
    End Sub

    ''' <summary>
    ''' The grid font is set after InitializeComponent, so it replaces the font chosen in the
    ''' designer.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dgTables.Font = New Font("Arial", 11)
    End Sub

End Class
