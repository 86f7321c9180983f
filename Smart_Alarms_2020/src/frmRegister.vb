''' <summary>
''' Shows the program's own registry values, the special code and the grace-period warning
''' counter, read-only. It only reads them; nothing here writes the licence or the counter.
''' </summary>
Public Class frmRegister

    Private Sub frmRegister_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            txtSpecialCode.Text = Read_Special_Code()
        Catch ex As Exception
            txtSpecialCode.Text = ex.Message
        End Try
        Try
            txtWarningCounter.Text = Read_Warning_Counter().ToString
        Catch ex As Exception
            txtWarningCounter.Text = ex.Message
        End Try
    End Sub
End Class
