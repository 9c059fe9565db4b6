' Handles the comparison form's period pickers, its close button and its Excel export. Choosing a
' year in either period combo fills that period's from and to dates. The export button picks a
' title from the grid's second column header, then copies the grid and its total labels into a new
' workbook. TrovaBudget reads an agent's quarterly target through its own ADODB connection, which
' it opens and closes within each call.
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.Office.Interop

Partial Public Class frmConfronti
    Inherits System.Windows.Forms.Form

    Friend WithEvents cbPeriodo2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbPeriodo1 As System.Windows.Forms.ComboBox

    Private Sub cmdChiudi_Click(sender As Object, e As EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub

    Private Sub frmConfronti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Lega(cbMandante, TabellaMandanti, "RagSoc", "codman")
        Lega(cbCliente, TabellaClienti, "RagSoc", "ID")
        Lega(cbAgente, TabellaAgenti, "RagSoc", "codage")
        Lega(CbZona, TabellaZone, "deszon", "codzon")
        Lega(cbCategoria, TabellaCategorie, "categoria", "idcat")
    End Sub

    Private Sub cbPeriodo1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPeriodo1.SelectedIndexChanged
        ' The dates are built from the year, so they do not depend on the culture's date order.
        txtData1.Value = New Date(CInt(cbPeriodo1.Text), 1, 1)
        ' Period 1 spans the whole chosen calendar year; if the Text is not a whole number, CInt
        ' throws.
        txtData2.Value = New Date(CInt(cbPeriodo1.Text), 12, 31)
    End Sub

    Private Sub cbPeriodo2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPeriodo2.SelectedIndexChanged
        txtData3.Value = New Date(CInt(cbPeriodo2.Text), 1, 1)
        txtData4.Value = New Date(CInt(cbPeriodo2.Text), 12, 31)
    End Sub

    ''' <summary>
    ''' Returns 0 when the agent has no target row or Trimestre is outside 1 to 4. Otherwise it
    ''' returns the tarN field of the first row ordered by codman, so when an agent has several rows
    ''' only the lowest codman is read.
    ''' </summary>
    Public Function TrovaBudget(IDAgente As Integer, Trimestre As Integer) As Double
        Dim connessione As New ADODB.Connection, CMD1 As String = "", RS1 As New ADODB.Recordset

        connessione.ConnectionString = strConn
        connessione.Open()
        TrovaBudget = 0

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

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Column 1's header shows which grouping the grid holds; with any other header nothing is
        ' exported.
        If GridListaOrdini.Columns(1).HeaderText = "Mese" Then Esporta("mese")
        If GridListaOrdini.Columns(1).HeaderText = "Cliente" Then Esporta("clienti")
        If GridListaOrdini.Columns(1).HeaderText = "Mandante" Then Esporta("ditta")
    End Sub

    ''' <summary>
    ''' Exports GridListaOrdini to a new, visible Excel workbook, as frmStatistiche does: title in
    ''' row 1, headers in row 2, rows from row 4 (grid column 0 and hidden columns are skipped),
    ''' then the TOTALI line from the total labels.
    ''' </summary>
    Private Sub Esporta(tipo As String)
        Dim appExcel As Excel.Application = CreateObject("Excel.Application")
        appExcel.Visible = True
        Dim wbExcel As Excel.Workbook = appExcel.Workbooks.Add
        ' Grid rows start at Excel row 4, leaving row 3 blank under the headers.
        Dim R As Integer = 4
        Dim Titolo As String = "CONFRONTO " & IIf(optFatture.Checked, "FATTURATO", "ORDINATO")
        If tipo = "mese" Then Titolo = Titolo & " PER MESE"
        If tipo = "clienti" Then Titolo = Titolo & " PER CLIENTE"
        If tipo = "ditta" Then Titolo = Titolo & " PER MANDANTE"
        appExcel.Cells(1, 1).Characters.Text = Titolo & " - PERIODO 1 DAL " & txtData1.Text & " AL " & txtData2.Text & " - PERIODO 2 DAL " & txtData3.Text & " AL " & txtData4.Text

        Dim Colonne As New List(Of Integer)
        ' For example, with seven grid columns and column 3 hidden, Colonne is {1,2,4,5,6}, which
        ' map to Excel columns 1 to 5.
        For c = 1 To GridListaOrdini.ColumnCount - 1
            If GridListaOrdini.Columns(c).Visible Then Colonne.Add(c)
        Next
        For k = 0 To Colonne.Count - 1
            appExcel.Cells(2, k + 1).Characters.Text = GridListaOrdini.Columns(Colonne(k)).HeaderText
            ' The width is set through a row 1 cell but applies to the whole Excel column: 35 for
            ' the first exported column and 12 for the rest.
            appExcel.Range(appExcel.Cells(1, k + 1), appExcel.Cells(1, k + 1)).ColumnWidth = IIf(k = 0, 35, 12)
            For riga = 0 To GridListaOrdini.RowCount - 1
                appExcel.Cells(R + riga, k + 1).Characters.Text = GridListaOrdini.Rows(riga).Cells(Colonne(k)).Value
            Next
        Next
        ' With 10 grid rows, data fills rows 4 to 13, row 14 stays empty and TOTALI goes on row
        ' 15.
        Dim Ultima As Integer = R + GridListaOrdini.RowCount + 1
        appExcel.Cells(Ultima, 1).Characters.Text = "TOTALI"
        ' The totals go into fixed Excel columns 2 to 6, whatever columns Colonne exported.
        appExcel.Cells(Ultima, 2).Characters.Text = Label11.Text
        appExcel.Cells(Ultima, 3).Characters.Text = Label15.Text
        appExcel.Cells(Ultima, 4).Characters.Text = Label18.Text
        appExcel.Cells(Ultima, 5).Characters.Text = Label19.Text
        appExcel.Cells(Ultima, 6).Characters.Text = Label3.Text

        appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(2, Colonne.Count)).Font.Bold = True
        appExcel.Range(appExcel.Cells(Ultima, 1), appExcel.Cells(Ultima, 6)).Font.Bold = True
        appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, Colonne.Count)).MergeCells = True
        ' Borders cover rows 2 to R + RowCount - 1, which is the last data row, so the TOTALI line
        ' has no border.
        appExcel.Range(appExcel.Cells(2, 1), appExcel.Cells(R + GridListaOrdini.RowCount - 1, Colonne.Count)).Borders.LineStyle = 1
        ' Excel stays open and under the user's control after the sub returns.
        appExcel.UserControl = True
    End Sub

End Class
