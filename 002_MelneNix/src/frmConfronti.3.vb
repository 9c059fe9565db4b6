Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.Office.Interop

Partial Public Class frmConfronti
    Inherits System.Windows.Forms.Form

    Friend WithEvents cbPeriodo2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbPeriodo1 As System.Windows.Forms.ComboBox

    Private Sub cbPeriodo1_SelectedIndexChanged(sender As Object, e As EventArgs)
        ' CDate parses with the current culture, so "31/12/" converts only where the day comes
        ' before the month; otherwise it throws.
        txtData1.Value = CDate("01/01/" & cbPeriodo1.Text)
        txtData2.Value = CDate("31/12/" & cbPeriodo1.Text)
    End Sub

    Private Sub cbPeriodo2_SelectedIndexChanged(sender As Object, e As EventArgs)
        txtData3.Value = CDate("01/01/" & cbPeriodo2.Text)
        txtData4.Value = CDate("31/12/" & cbPeriodo2.Text)
    End Sub

    ''' <summary>
    ''' Returns 0 when the agent has no target row or Trimestre is outside 1 to 4.
    ''' </summary>
    Public Function TrovaBudget(IDAgente As Integer, Trimestre As Integer) As Double
        Dim connessione As New ADODB.Connection, CMD1 As String = "", RS1 As New ADODB.Recordset

        connessione.ConnectionString = strConn
        connessione.Open()
        TrovaBudget = 0

        ' Only the first row is read, so when the agent has several target rows the budget comes
        ' from the one with the lowest codman.
        CMD1 = "SELECT target.* FROM target WHERE idriga > 0 AND target.codage = " & IDAgente & " ORDER BY codman"
        RS1.Open(CMD1, connessione, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If Not RS1.EOF Then
            If Trimestre = 1 Then TrovaBudget = CDbl(RS1.Fields("tar1").Value)
            If Trimestre = 2 Then TrovaBudget = CDbl(RS1.Fields("tar2").Value)
            If Trimestre = 3 Then TrovaBudget = CDbl(RS1.Fields("tar3").Value)
            If Trimestre = 4 Then TrovaBudget = CDbl(RS1.Fields("tar4").Value)
        End If
        RS1.Close()

        connessione.Close()
    End Function

    Private Sub Button6_Click(sender As Object, e As EventArgs)
        ' The second column's header picks the export; any other header exports nothing.
        If GridListaOrdini.Columns(1).HeaderText = "Mese" Then Esporta("mese")
        If GridListaOrdini.Columns(1).HeaderText = "Cliente" Then Esporta("clienti")
        If GridListaOrdini.Columns(1).HeaderText = "Mandante" Then Esporta("ditta")
    End Sub

End Class
