' Exports the rows shown in GridOperatori to a new, visible Excel workbook, together with each
' client's username and password, when cmdStampaWeb is clicked. The handler first turns the
' non-empty search fields into a filter description for the title. It then writes a styled title
' row, a header row copied from the grid's column headers, one numbered sheet row per grid row,
' and a final totals row. Excel is driven through automation with CreateObject, so it must be
' installed on the machine. Label40 and Label41 show progress while rows are written, and the
' earlier cursor is put back at the end.
Partial Class frmClienti
    Inherits System.Windows.Forms.Form

    Private Sub cmdStampaWeb_Click(sender As Object, e As EventArgs) Handles cmdStampaWeb.Click
        Dim filtro As String = ""
        ' Kept so the cursor shown before the export can be restored when the handler finishes.
        Dim cur As Cursor = Cursor.Current
        'cambia forma al cursore
        Cursor.Current = Cursors.WaitCursor
        Panel1.Visible = True
        Button3.Enabled = False
        ' Each non-empty field appends a " - Label: value" piece. With Cap 20100 and Citta Milano
        ' the result is " - Cap: 20100 - Citta: Milano". With every field empty it stays empty, so
        ' the title carries no filter text.
        If txtCerca3.Text <> "" Then filtro &= " - Cap: " & txtCerca3.Text
        If txtCerca4.Text <> "" Then filtro &= " - Citta: " & txtCerca4.Text
        If txtCerca5.Text <> "" Then filtro &= " - Provincia: " & txtCerca5.Text
        If cbZonaR.Text <> "" Then filtro &= " - Zona:  " & cbZonaR.Text
        If cbAgentiR.Text <> "" Then filtro &= " - Agente: " & cbAgentiR.Text
        If cbMandantiR.Text <> "" Then filtro &= " - Mandante:  " & cbMandantiR.Text
        If cbCategoriaR.Text <> "" Then filtro &= " - Categoria: " & cbCategoriaR.Text
        If cbCanaleR.Text <> "" Then filtro &= " - Canale: " & cbCanaleR.Text
        Dim oXls As Microsoft.Office.Interop.Excel.Application
        Dim oWb As Microsoft.Office.Interop.Excel.Workbook
        Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
        ' Starts a new Excel instance by late binding and makes it visible, so the user watches
        ' the sheet fill. The workbook added next becomes the active one that the Cells and Range
        ' calls on oXls write to.
        oXls = CreateObject("Excel.Application")
        oXls.Visible = True
        oWb = oXls.Workbooks.Add
        oSheet = oWb.ActiveSheet()

        oSheet.Cells(1, 1).Value = ""
        Dim rowCount As Integer = 1
        Dim index As Integer = 1
        ' riga is the first data row, because row 1 holds the title and row 2 the headers.
        Dim riga As Integer = 3
        Dim totale As Integer
        'intestazione GridOperatori
        oXls.Cells(2, 1).Characters.Text = "NR."
        ' Grid column k goes to sheet column k+1 because sheet column 1 holds the row number; grid
        ' column 0 is not exported.
        oXls.Cells(2, 2).Characters.Text = GridOperatori.Columns(1).HeaderText
        oXls.Cells(2, 3).Characters.Text = GridOperatori.Columns(2).HeaderText
        oXls.Cells(2, 4).Characters.Text = GridOperatori.Columns(3).HeaderText
        oXls.Cells(2, 5).Characters.Text = GridOperatori.Columns(4).HeaderText
        oXls.Cells(2, 6).Characters.Text = GridOperatori.Columns(5).HeaderText
        oXls.Cells(2, 7).Characters.Text = GridOperatori.Columns(6).HeaderText
        oXls.Cells(2, 8).Characters.Text = GridOperatori.Columns(7).HeaderText
        oXls.Cells(2, 9).Characters.Text = GridOperatori.Columns(8).HeaderText
        oXls.Cells(2, 10).Characters.Text = GridOperatori.Columns(9).HeaderText
        ' The last two headers are fixed text because their data comes from grid cells 15 and 16,
        ' not from the columns whose headers are copied above.
        oXls.Cells(2, 11).Characters.Text = "USERNAME"
        oXls.Cells(2, 12).Characters.Text = "PASSWORD"
        'formatta
        oXls.Range(oXls.Cells(1, 1), oXls.Cells(2, 12)).Font.Bold = True
        totale = GridOperatori.RowCount()
        ' The font size covers rows from the header down to riga + totale + 4. With 10 grid rows
        ' that is row 17, past the totals row at 14.
        oXls.Range(oXls.Cells(2, 1), oXls.Cells(riga + totale + 4, 12)).Font.Size = 8
        Label41.Text = totale
        Label40.Text = 0
        'colora sfondo - uso uno STILE cosi non sbaglio
        Dim oStyle As Microsoft.Office.Interop.Excel.Style
        ' A named style is added to the new workbook so the title row and the totals row share the
        ' same bold white-on-dark-blue look. The name only has to be unique within this workbook,
        ' which is new on each click.
        oStyle = oXls.Application.ActiveWorkbook.Styles.Add("NewStyle")
        oStyle.Font.Bold = True
        ' ToOle turns the .NET colour into the OLE colour number that Excel expects.
        oStyle.Interior.Color = System.Drawing.ColorTranslator.ToOle(Drawing.Color.DarkBlue)
        oStyle.Font.Color = System.Drawing.ColorTranslator.ToOle(Drawing.Color.White)
        oXls.Range(oXls.Cells(1, 1), oXls.Cells(1, 12)).Style = "NewStyle"
        oXls.Range(oXls.Cells(1, 1), oXls.Cells(1, 12)).RowHeight = 30
        oXls.Cells(1, 3).Characters.Text = "ELENCO CLIENTI con USERNAME e PASSWORD" & filtro
        'allineamenti
        oXls.Range(oXls.Cells(1, 1), oXls.Cells(1, 12)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter       'CENTER
        oXls.Range(oXls.Cells(2, 1), oXls.Cells(2, 12)).Borders.LineStyle = DataGridLineStyle.Solid
        oXls.Range(oXls.Cells(1, 1), oXls.Cells(1, 12)).MergeCells = True
        'larghezza colonne
        oXls.Range(oXls.Cells(1, 1), oXls.Cells(1, 1)).ColumnWidth = 4
        oXls.Range(oXls.Cells(1, 2), oXls.Cells(1, 2)).ColumnWidth = 25
        oXls.Range(oXls.Cells(1, 3), oXls.Cells(1, 3)).ColumnWidth = 20
        oXls.Range(oXls.Cells(1, 4), oXls.Cells(1, 4)).ColumnWidth = 5
        oXls.Range(oXls.Cells(1, 5), oXls.Cells(1, 5)).ColumnWidth = 18
        oXls.Range(oXls.Cells(1, 6), oXls.Cells(1, 6)).ColumnWidth = 3
        oXls.Range(oXls.Cells(1, 7), oXls.Cells(1, 7)).ColumnWidth = 10
        oXls.Range(oXls.Cells(1, 8), oXls.Cells(1, 8)).ColumnWidth = 14
        oXls.Range(oXls.Cells(1, 9), oXls.Cells(1, 9)).ColumnWidth = 12
        oXls.Range(oXls.Cells(1, 10), oXls.Cells(1, 10)).ColumnWidth = 12
        oXls.Range(oXls.Cells(1, 11), oXls.Cells(1, 11)).ColumnWidth = 10
        oXls.Range(oXls.Cells(1, 12), oXls.Cells(1, 12)).ColumnWidth = 10

        ' Grid row index lands on sheet row riga + index. When the loop ends, index equals
        ' RowCount, so below riga + index is the first row after the data and riga + index + 1 is
        ' the totals row. With 5 grid rows the data fills rows 3 to 7, row 8 stays blank and the
        ' totals go in row 9. With no rows, index stays 0 and the totals land in row 4.
        For index = 0 To GridOperatori.RowCount() - 1          ' FISSO -  StampaWeb
            oXls.Cells(riga + index, 1).Characters.Text = index + 1
            oXls.Cells(riga + index, 2).Characters.Text = GridOperatori.Rows(index).Cells(1).Value
            oXls.Cells(riga + index, 3).Characters.Text = GridOperatori.Rows(index).Cells(2).Value
            oXls.Cells(riga + index, 4).Characters.Text = GridOperatori.Rows(index).Cells(3).Value
            oXls.Cells(riga + index, 5).Characters.Text = GridOperatori.Rows(index).Cells(4).Value
            oXls.Cells(riga + index, 6).Characters.Text = GridOperatori.Rows(index).Cells(5).Value
            oXls.Cells(riga + index, 7).Characters.Text = GridOperatori.Rows(index).Cells(6).Value
            oXls.Cells(riga + index, 8).Characters.Text = GridOperatori.Rows(index).Cells(7).Value
            oXls.Cells(riga + index, 9).Characters.Text = GridOperatori.Rows(index).Cells(8).Value
            oXls.Cells(riga + index, 10).Characters.Text = GridOperatori.Rows(index).Cells(9).Value

            ' Grid cells 15 and 16 fill the USERNAME and PASSWORD columns; grid columns 10 to 14
            ' are skipped.
            oXls.Cells(riga + index, 11).Characters.Text = GridOperatori.Rows(index).Cells(15).Value
            oXls.Cells(riga + index, 12).Characters.Text = GridOperatori.Rows(index).Cells(16).Value

            Label41.Text = totale
            ' Progress counter: the number of rows written so far, shown against the total in
            ' Label41.
            Label40.Text = index + 1
        Next

        'allineamenti testo verticali e orizzontali
        oXls.Range(oXls.Cells(1, 1), oXls.Cells(riga + index + 4, 1)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter        'CENTER  (orizzontale)
        oXls.Range(oXls.Cells(1, 1), oXls.Cells(riga + index + 4, 12)).VerticalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter            'CENTER (verticale)
        ' Text columns are aligned only down to riga + index, the blank row right after the data.
        oXls.Range(oXls.Cells(1, 2), oXls.Cells(riga + index, 2)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
        oXls.Range(oXls.Cells(1, 3), oXls.Cells(riga + index, 3)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
        oXls.Range(oXls.Cells(1, 4), oXls.Cells(riga + index, 4)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
        oXls.Range(oXls.Cells(1, 5), oXls.Cells(riga + index, 5)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft    'sx
        oXls.Range(oXls.Cells(1, 6), oXls.Cells(riga + index, 6)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
        'colonne che vanno a capo
        oXls.Range(oXls.Cells(1, 2), oXls.Cells(riga + index, 2)).WrapText = True
        oXls.Range(oXls.Cells(1, 3), oXls.Cells(riga + index, 3)).WrapText = True
        oXls.Range(oXls.Cells(1, 5), oXls.Cells(riga + index, 5)).WrapText = True
        oXls.Range(oXls.Cells(1, 8), oXls.Cells(riga + index, 10)).WrapText = True

        'TOTALE
        oXls.Cells(riga + index + 1, 1).Characters.Text = GridOperatori.Rows.Count       ' FISSO - StampaWeb
        oXls.Range(oXls.Cells(riga + index + 1, 1), oXls.Cells(riga + index + 1, 1)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
        oXls.Range(oXls.Cells(riga + index + 1, 1), oXls.Cells(riga + index + 1, 12)).Style = "NewStyle"
        oXls.Range(oXls.Cells(riga + index + 1, 1), oXls.Cells(riga + index + 1, 12)).RowHeight = 30
        oXls.Range(oXls.Cells(riga + index + 1, 1), oXls.Cells(riga + index + 1, 12)).VerticalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
        oXls.Range(oXls.Cells(riga + index + 1, 1), oXls.Cells(riga + index + 1, 12)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
        ' Bolds the username and password columns from the title down to the totals row.
        oXls.Range(oXls.Cells(1, 11), oXls.Cells(riga + index + 1, 12)).Font.Bold = True
        ' Hands the Excel instance to the user, so it stays open after this method drops its
        ' references to the sheet and workbook.
        oXls.UserControl = True
        oSheet = Nothing
        oWb = Nothing
        'ripristina il cursore al valore originale
        Cursor.Current = cur
    End Sub
End Class
