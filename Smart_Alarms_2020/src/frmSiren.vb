''' <summary>
''' Shown by frmMain while the siren plays (audio state 5) and closed by it when the alert clears.
''' It shows the alert's area in large text under a title in the interface language.
''' </summary>
Public Class frmSiren

    ''' <summary>
    ''' The area of the alert. frmMain sets it before Show and whenever the chosen area changes.
    ''' </summary>
    Public WriteOnly Property prYishuv() As String
        Set(ByVal value As String)
            lblYishuv.Text = value
        End Set
    End Property

    Private Sub frmSiren_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim InterfaceLanguage As Byte = pSettings.InterfaceLanguage
        Me.Text = Trans.gTrans(Trans.סירנה, InterfaceLanguage)
        lblTitle.Text = Trans.gTrans(Trans.אזור_התרעה, InterfaceLanguage)
        ' Hebrew and Arabic read right to left; English keeps the layout as designed.
        Select Case InterfaceLanguage
            Case cLanguage.Hebrew, cLanguage.Arabic
                Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Case Else
                Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        End Select
    End Sub
End Class
