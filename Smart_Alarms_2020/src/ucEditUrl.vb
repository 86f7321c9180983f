''' <summary>
''' Lets the user test the typed URL: the button shows the awaited goto_Url result, and editing the
''' text clears the old result.
''' </summary>
Public Class ucEditUrl

    Private Sub txtUrl_TextChanged(sender As Object, e As EventArgs) Handles txtUrl.TextChanged

        lblResponse.Text = ""
    End Sub

    Private Async Sub btnTest_Click(sender As Object, e As EventArgs) Handles btnTest.Click
        Dim ResponseTxt = Await goto_Url(txtUrl.Text)
        lblResponse.Text = ResponseTxt
    End Sub

End Class
