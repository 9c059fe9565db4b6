' Whenever the cbAgente selection changes, the partial frmImport form copies the selected item's
' value into txtIDAge.
Imports System.Drawing.Imaging
Imports BLL = BusinessLogicLayer
Imports ENT = Entities
Imports FastReport
Imports FastReport.Utils
Imports System.Media
Imports DevComponents.DotNetBar
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop

Partial Public Class frmImport
    Inherits System.Windows.Forms.Form

    Private Sub cbAgente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbAgente.SelectedIndexChanged
        ' A cleared selection reports index -1, so this guard leaves txtIDAge unchanged instead of
        ' reading SelectedValue.
        If cbAgente.SelectedIndex >= 0 Then
            txtIDAge.Text = cbAgente.SelectedValue.ToString
        End If
    End Sub

End Class
