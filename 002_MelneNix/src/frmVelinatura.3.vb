Imports System.Data.SqlClient
Imports EASendMail
Imports MelneNix.modGeneric
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmVelinatura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fires only for clicks on cell content; column header clicks arrive with RowIndex -1.
    ''' </summary>
    Private Sub GridOrdini_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridOrdini.CellContentClick

    End Sub

End Class
