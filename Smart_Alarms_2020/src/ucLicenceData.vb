''' <summary>
''' Shows and edits customer licence details that are held in pSettings. The host sets
''' prInterfaceLanguage to translate the labels and choose text direction and font. It then calls
''' SetData to fill the boxes from pSettings, and GetData to write the edited text back. The MAC
''' code box is filled by SetData, but GetData does not copy it back. Clicking the code label puts
''' every label and its value on the clipboard as plain text.
''' </summary>
Public Class ucLicenceData
    Dim InterfaceLanguage As Byte

    'Load Translation'.

    Public WriteOnly Property prInterfaceLanguage() As Byte
        Set(value As Byte)
            ' The language is stored so that the clipboard click handler can later show its
            ' messages in the same language.
            InterfaceLanguage = value

            lblCityName.Text = gTrans(Trans.שם_העיר, InterfaceLanguage)
            lblState.Text = gTrans(Trans.שם_המדינה, InterfaceLanguage)
            lblClientName.Text = gTrans(Trans.שם_המוסד, InterfaceLanguage)
            lblComments.Text = gTrans(Trans.הערות, InterfaceLanguage)
            lblContactName.Text = gTrans(Trans.איש_קשר, InterfaceLanguage)
            lblMacAddresCode.Text = gTrans(Trans.קוד_לקוח, InterfaceLanguage)
            lblMailAddress.Text = gTrans(Trans.כתובת_מייל, InterfaceLanguage)
            lblPhoneNum.Text = gTrans(Trans.מספר_טלפון, InterfaceLanguage)

            ' Languages 1 and 2 make the free-text boxes right to left, while mail and phone stay
            ' left to right in every handled case. A value other than 0, 1 or 2 leaves the box
            ' directions unchanged.
            Select Case InterfaceLanguage
                Case 1, 2
                    txtClientState.RightToLeft = RightToLeft.Yes
                    txtCityName.RightToLeft = RightToLeft.Yes
                    txtClientName.RightToLeft = RightToLeft.Yes
                    txtComments.RightToLeft = RightToLeft.Yes
                    txtContactName.RightToLeft = RightToLeft.Yes
                    txtMailAddress.RightToLeft = RightToLeft.No
                    txtPhoneNum.RightToLeft = RightToLeft.No
                Case 0
                    txtClientState.RightToLeft = RightToLeft.No
                    txtCityName.RightToLeft = RightToLeft.No
                    txtClientName.RightToLeft = RightToLeft.No
                    txtComments.RightToLeft = RightToLeft.No
                    txtContactName.RightToLeft = RightToLeft.No
                    txtMailAddress.RightToLeft = RightToLeft.No
                    txtPhoneNum.RightToLeft = RightToLeft.No
            End Select

            ' changeFontName is applied to Me, the whole control, after each box's direction has
            ' been set.
            Select Case InterfaceLanguage
                Case 1
                    Me.RightToLeft = RightToLeft.Yes
                    changeFontName("Arial", 1, Me)
                Case 2
                    Me.RightToLeft = RightToLeft.Yes
                    changeFontName("Sakkal majalla", 1, Me)
                Case 0
                    Me.RightToLeft = RightToLeft.Yes
                    changeFontName("Arial", 1, Me)
            End Select

        End Set
    End Property

    Public Sub SetData(MacAddresCode As String)
        ' A blank or whitespace-only code falls back to the first entry returned by
        ' frmMain.sc1.GetMacAddress.
        If MacAddresCode.Trim = "" Then
            MacAddresCode = frmMain.sc1.GetMacAddress()(0)
        End If

        txtMacAddresCode.Text = MacAddresCode

        With pSettings
            txtCityName.Text = .CityName
            txtClientName.Text = .ClientName
            txtClientState.Text = .ClientState
            txtContactName.Text = .ContactName
            txtMailAddress.Text = .MailAddress
            txtPhoneNum.Text = .PhoneNum
            txtComments.Text = .Comments
        End With
    End Sub

    Public Sub GetData()
        With pSettings
            .CityName = txtCityName.Text
            .ClientName = txtClientName.Text
            .ClientState = txtClientState.Text
            .ContactName = txtContactName.Text
            .MailAddress = txtMailAddress.Text
            .PhoneNum = txtPhoneNum.Text
            .Comments = txtComments.Text

        End With
    End Sub

    Private Sub lblMacAddresCode_Click(sender As Object, e As EventArgs) Handles lblMacAddresCode.Click
        Dim Texts As String = ""

        ' A tilde marks the end of each entry, and each label is followed by ": ".
        Texts &= lblCityName.Text & ": " & txtCityName.Text & " " & txtClientState.Text & "~" &
                 lblClientName.Text & ": " & txtClientName.Text & "~" &
                 lblContactName.Text & ": " & txtContactName.Text & "~" &
                 lblMacAddresCode.Text & ": " & txtMacAddresCode.Text & "~" &
                 lblMailAddress.Text & ": " & txtMailAddress.Text & "~" &
                 lblPhoneNum.Text & ": " & txtPhoneNum.Text & "~" &
                 lblComments.Text & ": " & txtComments.Text

        ' Both the tildes and every ": " become line breaks, so "Phone: 555" turns into "Phone"
        ' and "555" on separate lines. A ": " typed inside a value is split the same way.
        Texts = Texts.Replace("~", vbCrLf)
        Texts = Texts.Replace(": ", vbCrLf)

        ' If clearing or setting the clipboard throws, the exception message is shown instead of
        ' the translated success message.
        Try
            With My.Computer.Clipboard
                .Clear()
                .SetText(Texts)
            End With
            MsgBox(
                gTrans(Trans.הטופס_הועתק_בהצלחה_ללוח_המחשב, InterfaceLanguage) & vbCrLf &
                gTrans(Trans.אתה_יכול_להדביק_את_הטופס_בכל_תוכנה_אחרת, InterfaceLanguage))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
