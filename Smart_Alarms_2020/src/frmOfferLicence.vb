''' <summary>
''' Collects licence-request details in an embedded ucLicenceData control and submits them through
''' selws. The constructor adds the control, and the language property localizes captions and passes
''' the language on to it. The request button checks the e-mail, contact name, client code and phone
''' number in that order, and the first failed check shows a message and stops. The send result
''' becomes the form's DialogResult, and every close runs uc1.GetData.
''' </summary>
Public Class frmOfferLicence
    ''' <summary>
    ''' Defaults to 1, so the two-entry message arrays below pick their second, Hebrew text until
    ''' the property is set.
    ''' </summary>
    Private InterfaceLanguage As Byte = 1

    Public uc1 As ucLicenceData = New ucLicenceData()

    Public WriteOnly Property prInterfaceLanguage() As Byte
        Set(ByVal value As Byte)
            InterfaceLanguage = value
            uc1.prInterfaceLanguage = value
            ' Captions are looked up by their Hebrew text, with the language code choosing the
            ' translation.
            Me.Text = cDictionary.SelectValue("הצעה לחידוש או לרכישת רישיון", InterfaceLanguage)
            btnClose.Text = cDictionary.SelectValue("סגור", InterfaceLanguage)
            btnLicenceRequest.Text = cDictionary.SelectValue("שלח בקשה", InterfaceLanguage)

            ' Codes 0 and 1 use Arial and code 2 uses Sakkal majalla, all right-to-left; other
            ' values keep the current layout.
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

    Private Sub btnLicenceRequest_Click(sender As Object, e As EventArgs) Handles btnLicenceRequest.Click
        ' Message arrays hold English at index 0 and Hebrew at index 1, and InterfaceLanguage
        ' picks the entry.
        Dim Err1() As String = {"illegal email address", "כתובת דוא^ל לא חוקית"}
        Dim Err3() As String = {"Request has been successfully submitted", "הבקשה נשלחה בהצלחה"}

        With uc1
            ' The e-mail check sits outside the Try, so it runs first, and its message box uses
            ' the typed address as caption.
            If Not IsValidEmail(.txtMailAddress.Text) Then
                MsgBox(Err1(InterfaceLanguage), , .txtMailAddress.Text)
                Exit Sub
            End If
            Try
                If .txtContactName.Text.Trim = "" Then
                    MsgBox(({"Contact name is missing", "אין שם איש קשר"})(InterfaceLanguage))
                    Exit Sub
                End If
                If .txtMacAddresCode.Text.Trim = "" Then
                    MsgBox(({"Client code is missing", "אין קוד לקוח"})(InterfaceLanguage))
                    Exit Sub
                End If
                If .txtPhoneNum.Text.Trim = "" Then
                    MsgBox(({"Phone number is missing", "אין מספר טלפון"})(InterfaceLanguage))
                    Exit Sub
                End If
                Dim Body As String = ""


                Body = Body & .lblCityName.Text & ": " + .txtCityName.Text + "/" + .txtClientState.Text + "~"
                Body = Body & .lblClientName.Text & ": " + .txtClientName.Text + "~"
                Body = Body & .lblContactName.Text & ": " + .txtContactName.Text + "~"
                Body = Body & .lblMacAddresCode.Text & ": " + .txtMacAddresCode.Text + "~"
                Body = Body & .lblMailAddress.Text & ": " + .txtMailAddress.Text + "~"
                Body = Body & .lblPhoneNum.Text & ": " + .txtPhoneNum.Text + "~"
                Dim txtComments As String = .txtComments.Text
                ' The comments sent are prefixed by product; for example, kind "Alarm_IL" with
                ' "renew" gives "SA 2020/renew". Other kinds send the text unchanged.
                Select Case prog_Kind
                    Case "Alarm_Pub"
                        txtComments = "Smart_Bell" + "/" + txtComments
                    Case "Alarm_IL"
                        txtComments = "SA 2020" + "/" + txtComments
                End Select
                Body = Body & .lblComments.Text & ": " + txtComments
                Dim ErrMsg As String
                ErrMsg = ""
                ' City and state are joined with "/" as one argument, and ErrMsg is passed for the
                ' call to fill. True sets DialogResult to OK after the success message, and False
                ' sets it to Cancel; on a form shown with ShowDialog, either value closes it.
                If selws.SendLicenseRequestMailWithErrMsg(.txtMacAddresCode.Text, .txtCityName.Text + "/" + .txtClientState.Text, .txtClientName.Text, .txtContactName.Text, .txtPhoneNum.Text, .txtMailAddress.Text, txtComments, ErrMsg) Then
                    MsgBox(Err3(InterfaceLanguage), , "SA 2020")
                    DialogResult = Windows.Forms.DialogResult.OK '  "Request has been successfully submitted"
                Else
                    DialogResult = Windows.Forms.DialogResult.Cancel
                End If
            Catch ex As Exception
                ' A thrown exception is shown with the handler name as caption and leaves
                ' DialogResult as it was.
                MsgBox(ex.Message, , "btnLicenceRequest")

            End Try
            ' Reached only after a send attempt or a caught exception; every validation failure
            ' exits before this line.
            myMailAddress = .txtMailAddress.Text
        End With
    End Sub
    Private myMailAddress As String

    Private Sub Label1_Click(sender As Object, e As EventArgs)

    End Sub


    Private Sub frmOfferLicence_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        uc1.GetData()
    End Sub


    Private Sub frmOfferLicence_GiveFeedback(sender As Object, e As GiveFeedbackEventArgs) Handles Me.GiveFeedback
    End Sub

    Private Sub frmOfferLicence_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub txtCityName_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Controls.Add(uc1)
        ' Placed at the top-left and laid out left-to-right whatever the form's direction, then
        ' brought to front so it draws above the designer controls it overlaps.
        uc1.Location = New Point(0, 0)
        uc1.RightToLeft = Windows.Forms.RightToLeft.No
        uc1.BringToFront()
    End Sub



    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub tmrCloseAfterSend_Tick(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub chkOfferLicence_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub frmOfferLicence_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
    End Sub
End Class
