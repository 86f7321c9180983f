' Provides a localized dialog for editing an events table's name, calendar type, start and end day
' and month, priority and enabled flag. Choosing a calendar type goes through ResetCombo, which
' refills the day and month combo boxes for Hebrew or civil dates. The language setter, run on
' Load, translates the labels, fills the priority choices and sets right-to-left layout. Pressing
' OK runs the date-range check and then FileNameCheck, which may delete and rewrite .Events files
' under MainPath before the form closes with IsOkExit set.
Imports CSS

Public Class frmEditTableProperties
    ''' <summary>
    ''' Set to True only when OK passes both checks, just before the form closes.
    ''' </summary>
    Public IsOkExit As Boolean
    Private InterfaceLanguage As Byte
    Public LastName As String

    Private myIsJewish As Boolean
    ''' <summary>
    ''' Year passed to HebMonthsCount and HebMonthName when listing Hebrew months; nothing in this
    ''' class changes it from 1.
    ''' </summary>
    Private Hyear As Short = 1
    ''' <summary>
    ''' Index into cmbPriority: 0 is the default entry, 1 is first priority.
    ''' </summary>
    Private myPriority As Integer = 0

    Public Property prPriority As Integer
        Get
            Return myPriority
        End Get
        Set(ByVal value As Integer)
            myPriority = value
        End Set
    End Property

    Public Property conIsJewish As Boolean
        Get
            Return myIsJewish
        End Get
        Set(ByVal value As Boolean)
            myIsJewish = value
            cmbCalendarType.Visible = myIsJewish
            lblCalendarType.Visible = myIsJewish
            ' When the Hebrew calendar is not offered, the selection is forced to civil (item
            ' index 1) so the day and month lists still hold civil values.
            If myIsJewish = True Then Exit Property
            cmbCalendarType.SelectedIndex = 1 'civil
            ' Setting SelectedIndex already raises the change handler, which calls ResetCombo;
            ' this second call does nothing if the text matches the last type built.
            Call ResetCombo(cmbCalendarType.Items(1)) ' civil 
        End Set
    End Property

    Public WriteOnly Property conInterfaceLanguage As Byte
        Set(ByVal value As Byte)
            InterfaceLanguage = value
            ' Cleared first so that setting the language again does not add the two priority
            ' entries twice.
            cmbPriority.Items.Clear()
            lblName.Text = cDictionary.SelectValue("שם הטבלה", InterfaceLanguage)
            lblCalendarType.Text = cDictionary.SelectValue("סוג הלוח", InterfaceLanguage)
            lblEndDate.Text = cDictionary.SelectValue("תאריך סיום", InterfaceLanguage)
            lblPriority.Text = cDictionary.SelectValue("עדיפות", InterfaceLanguage)
            lblStartDate.Text = cDictionary.SelectValue("תאריך התחלה", InterfaceLanguage)
            chkEnable.Text = cDictionary.SelectValue("הטבלה פעילה", InterfaceLanguage)
            Me.Text = cDictionary.SelectValue("עריכת נתוני הטבלה", InterfaceLanguage)
            btnOK.Text = cDictionary.SelectValue("אשר", InterfaceLanguage)
            cmbPriority.Items.AddRange(New Object() {cDictionary.SelectValue("ברירת המחדל", InterfaceLanguage), cDictionary.SelectValue("עדיפות ראשונה", InterfaceLanguage)})
            Select Case InterfaceLanguage
                Case cLanguage.Hebrew
                    Me.RightToLeft = RightToLeft.Yes
                    Call changeFontName("Arial", 1, Me)
                Case cLanguage.Arabic
                    Me.RightToLeft = RightToLeft.Yes
                    Call changeFontName("Sakkal majalla", 1, Me)
                Case cLanguage.English
                    Me.RightToLeft = RightToLeft.Yes
                    Call changeFontName("Arial", 1, Me)
            End Select
        End Set
    End Property


    Private Sub ResetCombo(ByVal CalendarType As String)
        ' Static, so the last type built persists between calls on the same form, and the lists
        ' are rebuilt only when the type actually changes.
        Static LastCalendarText As String = ""

        If CalendarType <> LastCalendarText Then
            cmbDayStart.Items.Clear()
            cmbDayEnd.Items.Clear()

            ' The comparison is case-sensitive: an item text other than exactly "Hebrew" or
            ' "Civil" clears the day lists and leaves them empty.
            Select Case CalendarType
                Case "Hebrew"
                    For i As Short = 1 To 30
                        cmbDayStart.Items.Add(Gim(i, False))
                        cmbDayEnd.Items.Add(Gim(i, False))
                    Next
                    Call setHmonthNames()

                Case "Civil"
                    For i As Short = 1 To 31
                        cmbDayStart.Items.Add(i.ToString)
                        cmbDayEnd.Items.Add(i.ToString)
                    Next
                    cmbMonthStart.Items.Clear()
                    cmbMonthEnd.Items.Clear()
                    For i As Short = 1 To 12
                        cmbMonthStart.Items.Add(LmonthNameEng(i))
                        cmbMonthEnd.Items.Add(LmonthNameEng(i))
                    Next
            End Select
            LastCalendarText = CalendarType
        End If
    End Sub
    Public Sub setHmonthNames()

        cmbMonthStart.Items.Clear()
        cmbMonthEnd.Items.Clear()

        ' The number of months listed depends on HebMonthsCount for the year in Hyear.
        For i As Short = 1 To HebMonthsCount(Hyear)
            cmbMonthStart.Items.Add(HebMonthName(Hyear, i))
            cmbMonthEnd.Items.Add(HebMonthName(Hyear, i))
        Next
    End Sub

    Private Sub cmb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCalendarType.SelectedIndexChanged
        ResetCombo(cmbCalendarType.Text)
        ' A focus check separates a user's choice from a programmatic change; only a user change
        ' resets the range to the whole year, e.g. Civil gives day 1 of the first month to day 31
        ' of the twelfth.
        If cmbCalendarType.Focused = True Then 'cklicked by mouse
            cmbDayStart.SelectedIndex = 0
            cmbDayEnd.SelectedIndex = cmbDayEnd.Items.Count - 1
            cmbMonthStart.SelectedIndex = 0
            cmbMonthEnd.SelectedIndex = cmbMonthEnd.Items.Count - 1
        End If
    End Sub

    Public Function FileNameCheck(ByVal NewName As String, ByRef OldName As String) As Boolean
        Dim OldFullPath As String
        Dim NewFullPath As String
        ' An empty or whitespace-only name is rejected; only English and Hebrew get a message
        ' here.
        If NewName.Trim = "" Then
            Select Case InterfaceLanguage
                Case cLanguage.English
                    MsgBox("No Name")
                Case cLanguage.Hebrew
                    MsgBox("אין שם")
            End Select
            Return False
        End If

        ' An unchanged name returns at once, so no file is deleted or saved.
        If NewName = OldName Then
            Return True
        End If

        ' The limit is checked before trimming, so leading and trailing spaces count toward the 40
        ' characters.
        If NewName.Length > 40 Then
            MsgBox(cDictionary.SelectValue("השם ארוך מדי", InterfaceLanguage))
            Return False
        End If

        If NewName = OldName Then
            MsgBox(cDictionary.SelectValue("לא הוקלד שם חדש", InterfaceLanguage))
            Return False
        End If
        NewName = NewName.Trim

        ' Example: name "Work" gives MainPath & "EventsTables/Work.Events"; the old path is built
        ' the same way from OldName.
        NewFullPath = MainPath & "EventsTables/" & NewName & ".Events"
        OldFullPath = MainPath & "EventsTables/" & OldName & ".Events"
        If FileExist(NewFullPath) Then
            Dim res As MsgBoxResult
            ' If the user declines to replace an existing file, nothing is deleted and the dialog
            ' stays open.
            res = MsgBox(cDictionary.SelectValue("כבר יש קובץ בשם זה, האם להחליפו?", InterfaceLanguage), MsgBoxStyle.MsgBoxRtlReading Or MsgBoxStyle.YesNo, cDictionary.SelectValue("שינוי השם", InterfaceLanguage))
            If res = MsgBoxResult.Yes Then
                IO.File.Delete(NewFullPath)
            Else
                Return False
            End If
        End If
        ' The old file is removed before the table is saved under the new name, so at the end only
        ' the new file holds dtEvents.
        If FileExist(OldFullPath) Then IO.File.Delete(OldFullPath)
        frmMain.ucMain1.ucEvents1.Save_Events_Table(NewFullPath, dtEvents)
        Return True

    End Function

    Private Function CheckDateRange(ByRef TableName As String) As Boolean
        Dim HebDate As Hebrew_Date = CivilDateToHebrew_Date(frmMain.ucMain1.conCivilDate, frmMain.conLocation.nTimeZone)

        ' Converts the selected start and end month and day to numbers, using the Hebrew year of
        ' the main form's current civil date.
        convertMonthAndDayToNumber(HebDate.Year, cmbMonthStart.Text, cmbDayStart.Text, cmbCalendarType.Text)
        convertMonthAndDayToNumber(HebDate.Year, cmbMonthEnd.Text, cmbDayEnd.Text, cmbCalendarType.Text)

        Dim rowView As DataRowView

        For i As Short = 0 To DvEventsTables.Count - 1
            rowView = DvEventsTables(i)
            rowView.Item("MonthNameStart").ToString()
            rowView.Item("DayStart").ToString()
            rowView.Item("MonthNameEnd").ToString()
            rowView.Item("DayEnd").ToString()
            rowView.Item("CalendarType").ToString()
            TableName = CStr(rowView.Item("Name"))
            rowView = Nothing
        Next

        ' Returns True whatever the rows contain, so the overlap message in btnOK_Click is never
        ' shown.
        Return True

    End Function

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim TableName As String = ""

        If CheckDateRange(TableName) = False Then
            MsgBox("יש חפיפה בין הטבלה החדשה לטבלה  " & TableName)
            Exit Sub
        End If

        ' LastName is passed as the old name; FileNameCheck reads it but does not change it.
        If FileNameCheck(txtName.Text, LastName) = True Then
            IsOkExit = True
            Me.Close()
        End If

    End Sub


    Private Sub cmbCalendarType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCalendarType.SelectedIndexChanged
        If cmbCalendarType.Focused = True Then
        End If
    End Sub

    Private Sub frmEditTableProperties_Load(sender As Object, e As EventArgs) Handles Me.Load
        conInterfaceLanguage = pSettings.InterfaceLanguage
    End Sub

    Private Sub lblPriority_Click(sender As Object, e As EventArgs) Handles lblPriority.Click

    End Sub

    Private Sub cmbPriority_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPriority.SelectedIndexChanged
        If cmbPriority.Focused = True Then
            ' Only a user change while the combo has focus updates the priority; programmatic
            ' changes leave myPriority as set through prPriority.
            myPriority = cmbPriority.SelectedIndex
        End If
    End Sub
End Class
