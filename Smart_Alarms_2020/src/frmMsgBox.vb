''' <summary>
''' Shows a message dialog that reports whether the user confirmed it, and reopens where it was last
''' moved. Load resets prExitOK to False, places the form at the shared LocMsgBoxFrm and applies the
''' language from pSettings. Moving the form writes its position back. The OK button, the Cancel
''' button or Timer1 close it, and only OK leaves prExitOK True.
''' </summary>
Public Class frmMsgBox


    Private InterfaceLanguage As Byte
    Public WriteOnly Property prInterfaceLanguage() As Byte
        Set(ByVal value As Byte)
            InterfaceLanguage = value
            ' Codes 0 and 1 use Arial and code 2 uses Sakkal majalla, all right-to-left; any other
            ' value leaves layout and font unchanged.
            Select Case InterfaceLanguage
                Case 0
                    Me.RightToLeft = RightToLeft.Yes
                    changeFontName("Arial", 1, Me)
                Case 1
                    Me.RightToLeft = RightToLeft.Yes
                    changeFontName("Arial", 1, Me)
                Case 2
                    Me.RightToLeft = RightToLeft.Yes
                    changeFontName("Sakkal majalla", 1, Me)
                Case Else
            End Select



        End Set
    End Property


    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Close()
    End Sub

    Private myExitOK As Boolean = False
    Public Property prExitOK() As Boolean
        Get
            Return myExitOK
        End Get
        Set(ByVal value As Boolean)
            myExitOK = value
        End Set
    End Property


    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.Close()
        prExitOK = True
    End Sub

    Private Sub frmMsgBox_Load(sender As Object, e As EventArgs) Handles Me.Load
        prExitOK = False
        Me.Location = LocMsgBoxFrm

        prInterfaceLanguage = pSettings.InterfaceLanguage
    End Sub


    Private Sub frmMsgBox_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged
        LocMsgBoxFrm = Me.Location
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
        prExitOK = False

    End Sub
End Class
