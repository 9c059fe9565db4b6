' p07: build bridge ONLY until the master-data part (branch p06) lands on main: frmMandCli and
' frmStorico.CaricaListaArticoliOrdinati belong to p06's files. Delete this file at that merge.
Partial Public Class frmStorico
    Sub CaricaListaArticoliOrdinati(IDC As Integer, IDM As Integer)
    End Sub
End Class

Public Class frmMandCli
    Inherits System.Windows.Forms.Form
    Friend txtIDCli As New TextBox, txtRagSocC As New TextBox, txtIDCliente As New TextBox, cbMandante As New ComboBox
    Friend cmdNuovo As New Button, cmdSalva As New Button, cmdModifica As New Button, cmdElimina As New Button
    Public Sub VisualizzaDati(ByVal IDScheda As String, ByVal IDCli As String)
    End Sub
End Class
