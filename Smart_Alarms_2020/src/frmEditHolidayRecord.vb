Public Class frmEditHolidayRecord
    ''' <summary>
    ''' Set by OK only; the caller clears it before ShowDialog, so Cancel or closing the window leaves
    ''' it False.
    ''' </summary>
    Public IsOkExit As Boolean
    Private InterfaceLanguage As Byte

    Public WriteOnly Property conInterfaceLanguage() As Byte
        Set(value As Byte)
            InterfaceLanguage = value
            Me.Text = Trans.gTrans(Trans.ערוך_חופשה, InterfaceLanguage)
            lblName.Text = Trans.gTrans(Trans.שם, InterfaceLanguage)
            lblStart.Text = Trans.gTrans(Trans.תאריך_התחלה, InterfaceLanguage)
            lblEnd.Text = Trans.gTrans(Trans.תאריך_סיום, InterfaceLanguage)
            btnOK.Text = Trans.gTrans(Trans.אשר, InterfaceLanguage)
            btnCancel.Text = Trans.gTrans(Trans.בטל, InterfaceLanguage)

            ' Hebrew and Arabic read right to left; any other language value keeps the current
            ' layout and fonts.
            Select Case InterfaceLanguage
                Case cLanguage.Hebrew
                    Me.RightToLeft = RightToLeft.Yes
                    changeFontName("Arial", 1, Me)
                Case cLanguage.Arabic
                    Me.RightToLeft = RightToLeft.Yes
                    changeFontName("Sakkal majalla", 1, Me)
                Case cLanguage.English
                    Me.RightToLeft = RightToLeft.No
                    changeFontName("Arial", 1, Me)
            End Select
            ShowDateRange()
        End Set
    End Property

    ''' <summary>
    ''' Shows how many days the range holds, counting both ends (2 Oct to 12 Oct is 11 days). OK is
    ''' allowed only when the end is not before the start.
    ''' </summary>
    Public Sub ShowDateRange()
        Dim Days As Integer = TicksToDays(dtpEnd.Value.Date.Ticks - dtpStart.Value.Date.Ticks) + 1
        lblDateRange.Text = Days.ToString & " " & Trans.gTrans(Trans.ימים, InterfaceLanguage)
        btnOK.Enabled = Days >= 1
    End Sub

    Private Sub dtp_ValueChanged(sender As Object, e As EventArgs) Handles dtpStart.ValueChanged, dtpEnd.ValueChanged
        ShowDateRange()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        IsOkExit = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        IsOkExit = False
        Me.Close()
    End Sub
End Class
