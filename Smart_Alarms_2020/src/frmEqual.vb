''' <summary>
''' ucEvents' "copy sub-events" dialog. The caller loads the current row's three sub-events into
''' ucSubEvents, and on OK copies them to every ticked row.
''' </summary>
Public Class frmEqual
    Dim InterfaceLanguage As Byte
    Friend ucSubEvents(2) As ucSubEvent

    Sub New()

        InitializeComponent()
        ' Slot 0 is the start ring, 1 the background music and 2 the end ring, as in frmEditEvent,
        ' and only slot 1 picks a folder.
        ucSubEvents(0) = ucSubEvent0
        ucSubEvents(1) = ucSubEvent1
        ucSubEvents(2) = ucSubEvent2
        ucSubEvents(0).prIsFolder = False
        ucSubEvents(1).prIsFolder = True
        ucSubEvents(2).prIsFolder = False
        ' The order of the tunes is not part of PropertiesStr, so it is not copied.
        For n As Int16 = 0 To 2
            ucSubEvents(n).cmbOrder.Visible = False
            ucSubEvents(n).lblOrder.Visible = False
        Next

    End Sub

    WriteOnly Property prInterfaceLanguage As Byte
        Set(ByVal value As Byte)
            InterfaceLanguage = value

            ucSubEvents(0).prInterfaceLanguage = value
            ucSubEvents(1).prInterfaceLanguage = value
            ucSubEvents(2).prInterfaceLanguage = value
            ucSubEvents(0).chkEnable.Text = Trans.gTrans(Trans.צלצול_התחלה, InterfaceLanguage)
            ucSubEvents(1).chkEnable.Text = Trans.gTrans(Trans.מוסיקת_רקע, InterfaceLanguage)
            ucSubEvents(2).chkEnable.Text = Trans.gTrans(Trans.צלצול_סיום, InterfaceLanguage)
            ucSubEvents(0).btnImports.Text = ""
            ucSubEvents(1).btnImports.Text = ""
            ucSubEvents(2).btnImports.Text = ""
            btnOK.Text = Trans.gTrans(Trans.אשר, InterfaceLanguage)
            btnCancel.Text = Trans.gTrans(Trans.בטל, InterfaceLanguage)
            Me.Text = Trans.gTrans(Trans.השווה_אירועים, InterfaceLanguage)
            ' Every language sets right-to-left, as in frmEditEvent, and only the font differs.
            Select Case InterfaceLanguage
                Case 1
                    Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
                    changeFontName("Arial", 1, Me)
                Case 0
                    Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
                    changeFontName("Arial", 1, Me)
                Case 2
                    Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
                    changeFontName("Sakkal majalla", 1, Me)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Fills the file lists, keeping the names the caller has put in the boxes. A missing Media
    ''' folder leaves a list empty.
    ''' </summary>
    Private Sub frmEqual_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For n As Int16 = 0 To 2
            Dim FileName As String = ucSubEvents(n).cmbFileName.Text
            Try
                ucSubEvents(n).SetFileList()
            Catch ex As Exception
            End Try
            ucSubEvents(n).cmbFileName.Text = FileName
        Next
    End Sub

    ''' <summary>
    ''' Stops any preview playback so sound does not go on after the dialog closes.
    ''' </summary>
    Private Sub frmEqual_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ucSubEvents(0).StopPlay()
        ucSubEvents(1).StopPlay()
        ucSubEvents(2).StopPlay()
    End Sub
End Class
