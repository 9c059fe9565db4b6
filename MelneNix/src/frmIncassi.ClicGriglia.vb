Imports SergeUtils
Partial Public Class frmIncassi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Bound to the grid's CellContentClick event through Handles; with an empty body, clicking
    ''' cell content does nothing.
    ''' </summary>
    Private Sub GridIncassi_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridIncassi.CellContentClick

    End Sub
End Class
