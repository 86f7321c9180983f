''' <summary>
''' Shows modProtocol's log (DtProtocol, a ring of 200 rows) read-only. The grid is bound to a copy
''' taken when the window opens, so nothing here can change the log, and rows written while it is
''' open appear the next time it opens.
''' </summary>
Public Class frmProtocol

    Private Sub frmProtocol_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dgProtocol.DataSource = Nothing
        If DtProtocol Is Nothing Then Exit Sub
        Dim dv As New DataView(DtProtocol.Copy())
        ' The ring starts as 200 empty rows; only the rows written so far are shown.
        dv.RowFilter = "ISNULL([" & pr_Date & "], '') <> ''"
        dgProtocol.DataSource = dv
    End Sub
End Class
