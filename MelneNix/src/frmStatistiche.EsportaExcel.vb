' Exports the rows of the grid GridOrdini into a new, visible Excel workbook through Office
' interop, writing a title row, a header row and then one sheet row per grid row. A single click
' handler picks the layout. TipoStampa chooses the two ordered/invoiced summaries or the
' per-family report; in all other cases the exact text of cbTipoStat decides, and each recognised
' text has its own headers, column widths, alignments and mapping from grid columns to sheet
' columns. Every layout writes data from sheet row 4 onward and reads grid cells starting at index
' 1, so grid column 0 is never exported. After the table the handler places the totals labels
' below the last data row, using the loop counter left by whichever branch ran, and then sets font
' size and vertical centring over the whole block.
Imports System.Data.SqlClient
Imports System.Data.Entity
Imports MySql.Data.MySqlClient

Partial Public Class frmStatistiche
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs synchronously on the UI thread and makes a separate interop call for every cell, so the
    ''' time taken grows with rows times columns. The data comes only from the grid and the form
    ''' controls (TipoStampa, cbTipoStat, txtData1/2, cbMandante, cbCliente, cbAgente, lblTot1/2,
    ''' NB). Nothing is queried here, so the grid must already hold the statistic the user selected.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim appExcel As Microsoft.Office.Interop.Excel.Application            'Definisce l'applicazione Excel
        ' CreateObject starts a new Excel instance through COM late binding. Making it visible
        ' before any cell is filled lets the user watch the rows appear.
        appExcel = CreateObject("Excel.Application")       'crea l'oggetto Excel
        appExcel.Visible = True                             'rende Excel visibile
        Dim wbExcel As Microsoft.Office.Interop.Excel.Workbook
        ' Workbooks.Add creates a fresh workbook, which becomes the active one. All later writes
        ' go through appExcel.Cells and appExcel.Range, which address the active sheet, so they
        ' land on the sheet captured just below.
        wbExcel = appExcel.Workbooks.Add
        Dim excelSheetStampa As Microsoft.Office.Interop.Excel.Worksheet
        excelSheetStampa = wbExcel.ActiveSheet
        excelSheetStampa.Cells(1, 1).Value = ""

        Dim col As Integer = 1
        ' riga is the loop counter of whichever table branch runs. After that loop ends, it also
        ' gives the number of rows written, and the totals section at the end relies on it. Its
        ' initial value of 1 only survives when no branch runs a loop.
        Dim riga As Integer = 1

        ' R is the sheet row of the first data record. Rows 1 and 2 hold the title and headers
        ' (row 3 as well in the per-family layout), so grid row i lands on sheet row R + i. For
        ' example, grid row 0 goes to row 4 and grid row 9 to row 13.
        Dim R As Integer = 4

        ' The two summaries share one five-column layout. They differ only in the title and in the
        ' first header label, Mandante or Cliente.
        If TipoStampa = "OrdinatoFatturatoM" Or TipoStampa = "OrdinatoFatturatoC" Then
            If TipoStampa = "OrdinatoFatturatoM" Then
                appExcel.Cells(1, 1).Characters.Text = "ORDINATO/FATTURATO MANDANTI"
                appExcel.Cells(2, 1).Characters.Text = "Mandante"
            End If
            If TipoStampa = "OrdinatoFatturatoC" Then
                appExcel.Cells(1, 1).Characters.Text = "ORDINATO/FATTURATO CLIENTI"
                appExcel.Cells(2, 1).Characters.Text = "Cliente"
            End If
            ' These headers, for the amount and count of orders and then of documents, line up
            ' with grid cells 2 to 5 copied in the loop below.
            appExcel.Cells(2, 2).Characters.Text = "Importo Ord."
            appExcel.Cells(2, 3).Characters.Text = "N°.Ord."
            appExcel.Cells(2, 4).Characters.Text = "Importo Doc."
            appExcel.Cells(2, 5).Characters.Text = "N°.Doc."

            ' Bold is set on both the title and header rows here; the named style added next is
            ' applied only to row 1 and adds the grey fill there.
            appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(2, 5)).Font.Bold = True

            ' The workbook is cast to the _Workbook interface to reach its Styles collection, and
            ' a named style is added. Each click builds a new workbook and the branches test
            ' mutually exclusive values, so this name is added once per workbook. Assigning the
            ' style name to a range then applies bold and the light grey fill.
            Dim style As Microsoft.Office.Interop.Excel.Style = DirectCast(appExcel.Application.ActiveWorkbook, Microsoft.Office.Interop.Excel._Workbook).Styles.Add("NewStyle")
            style.Font.Bold = True
            ' ColorTranslator.ToOle turns the .NET colour into the OLE colour integer that Excel's
            ' Color property expects.
            style.Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.LightGray)
            appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 5)).Style = "NewStyle"

            ' Centring is set on the title cells before they are merged below, so the merged title
            ' shows centred across all five columns.
            appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 5)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter

            ' Only the header row gets a border here; each data row gets its own border inside the
            ' loop.
            appExcel.Range(appExcel.Cells(2, 1), appExcel.Cells(2, 5)).Borders.LineStyle = DataGridLineStyle.Solid
            ' Merging A1:E1 turns the title into one cell spanning the table width; the text
            ' written into A1 stays visible.
            appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 5)).MergeCells = True

            ' A ColumnWidth set through a single cell of row 1 applies to the whole column, so
            ' these widths also hold for every data row.
            appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 1)).ColumnWidth = 35
            appExcel.Range(appExcel.Cells(1, 2), appExcel.Cells(1, 2)).ColumnWidth = 12
            appExcel.Range(appExcel.Cells(1, 3), appExcel.Cells(1, 3)).ColumnWidth = 8
            appExcel.Range(appExcel.Cells(1, 4), appExcel.Cells(1, 4)).ColumnWidth = 12
            appExcel.Range(appExcel.Cells(1, 5), appExcel.Cells(1, 5)).ColumnWidth = 8

            ' With an empty grid the loop body never runs and riga ends at 0, so only the headers
            ' and totals are written. After a normal exit riga equals RowCount, one past the last
            ' index used.
            For riga = 0 To GridOrdini.RowCount - 1

                ' Grid cell 1 goes to sheet column A and so on up to cell 5 in column E. Each
                ' value is assigned as the cell's text through Characters.Text.
                appExcel.Cells(R + riga, 1).Characters.Text = GridOrdini.Rows(riga).Cells(1).Value
                appExcel.Cells(R + riga, 2).Characters.Text = GridOrdini.Rows(riga).Cells(2).Value
                appExcel.Cells(R + riga, 3).Characters.Text = GridOrdini.Rows(riga).Cells(3).Value
                appExcel.Cells(R + riga, 4).Characters.Text = GridOrdini.Rows(riga).Cells(4).Value
                appExcel.Cells(R + riga, 5).Characters.Text = GridOrdini.Rows(riga).Cells(5).Value

                ' Only the name column wraps, so a long name grows the row height instead of
                ' spilling over the amount. Amounts are right-aligned and counts centred.
                appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 1)).WrapText = True
                appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 1)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
                appExcel.Range(appExcel.Cells(R + riga, 2), appExcel.Cells(R + riga, 2)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignRight
                appExcel.Range(appExcel.Cells(R + riga, 3), appExcel.Cells(R + riga, 3)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                appExcel.Range(appExcel.Cells(R + riga, 4), appExcel.Cells(R + riga, 4)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignRight
                appExcel.Range(appExcel.Cells(R + riga, 5), appExcel.Cells(R + riga, 5)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                ' Each data row gets its own border across A to E, so the bordered block ends
                ' exactly at the last exported row.
                appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 5)).Borders.LineStyle = DataGridLineStyle.Solid
            Next
        Else
            ' The per-family report uses three header rows: the title with the date range, an
            ' optional filter line, and the column headers in row 3. Its data still starts at row
            ' R = 4.
            If TipoStampa = "Ordinato per Famiglie" Then
                ' The dates are copied as typed in txtData1 and txtData2; if the boxes hold A and
                ' B, the title reads "ORDINATO PER FAMIGLIA DAL A AL B".
                appExcel.Cells(1, 1).Characters.Text = "ORDINATO PER FAMIGLIA DAL " & txtData1.Text & " AL " & txtData2.Text

                Dim cliente As String = ""
                ' The filter line names the principal, and names the client only together with it.
                ' With cbMandante "X" and cbCliente "Y" it reads "Ditta Mandante: X - Cliente: Y".
                ' With only "X" it reads "Ditta Mandante: X". With cbMandante empty it stays empty
                ' even when a client is chosen.
                If cbMandante.Text <> "" Then
                    If cbMandante.Text <> "" Then
                        cliente = "Ditta Mandante: " & cbMandante.Text
                    End If
                    If cbCliente.Text <> "" Then
                        cliente = cliente + " - Cliente: " & cbCliente.Text
                    End If

                End If
                ' Row 2 receives the filter text even when it is empty, so the grey, merged row 2
                ' still appears.
                appExcel.Cells(2, 1).Characters.Text = cliente

                appExcel.Cells(3, 1).Characters.Text = "Famiglia scontistica"
                appExcel.Cells(3, 2).Characters.Text = "Importo"
                appExcel.Cells(3, 3).Characters.Text = "%"

                ' Grid column 4 is exported only while it is visible in the grid. Its header reads
                ' Cliente only when no single client was chosen; otherwise the header cell stays
                ' blank while the column is still filled and formatted.
                If GridOrdini.Columns(4).Visible = True Then
                    If cbCliente.Text = "" Then
                        appExcel.Cells(3, 4).Characters.Text = "Cliente"
                    End If
                End If
                appExcel.Range(appExcel.Cells(3, 1), appExcel.Cells(3, 1)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
                appExcel.Range(appExcel.Cells(3, 2), appExcel.Cells(3, 2)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignRight
                appExcel.Range(appExcel.Cells(3, 3), appExcel.Cells(3, 3)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter

                ' Bold covers rows 1 to 3 up to the last exported column: D when the client column
                ' is visible, C otherwise. The same visibility test decides every width, merge and
                ' border that follows.
                If GridOrdini.Columns(4).Visible = True Then
                    appExcel.Range(appExcel.Cells(3, 4), appExcel.Cells(3, 4)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(3, 4)).Font.Bold = True
                Else
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(3, 3)).Font.Bold = True

                End If


                ' In this layout the grey style goes on rows 1 and 2 (title and filter line), not
                ' on the column headers in row 3.
                Dim style As Microsoft.Office.Interop.Excel.Style = DirectCast(appExcel.Application.ActiveWorkbook, Microsoft.Office.Interop.Excel._Workbook).Styles.Add("NewStyle")
                style.Font.Bold = True
                style.Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.LightGray)
                If GridOrdini.Columns(4).Visible = True Then
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(2, 4)).Style = "NewStyle"
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(2, 4)).Style = "NewStyle"

                    ' Rows 1 and 2 are centred and bordered, and each is merged across the table
                    ' width. That width is A:D or A:C depending on column 4.
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(2, 4)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(2, 4)).Borders.LineStyle = DataGridLineStyle.Solid
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 4)).MergeCells = True
                    appExcel.Range(appExcel.Cells(2, 1), appExcel.Cells(2, 4)).MergeCells = True
                Else
                    ' Without the client column the same treatment stops at column C, so no styled
                    ' cell extends past the table.
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(2, 3)).Style = "NewStyle"
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(2, 3)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(2, 3)).Borders.LineStyle = DataGridLineStyle.Solid
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 3)).MergeCells = True
                    appExcel.Range(appExcel.Cells(2, 1), appExcel.Cells(2, 3)).MergeCells = True

                End If
                ' Column D is widened to 35 only when the client column is exported; otherwise it
                ' keeps Excel's default width.
                appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 1)).ColumnWidth = 30
                appExcel.Range(appExcel.Cells(1, 2), appExcel.Cells(1, 2)).ColumnWidth = 12
                appExcel.Range(appExcel.Cells(1, 3), appExcel.Cells(1, 3)).ColumnWidth = 9
                If GridOrdini.Columns(4).Visible = True Then
                    appExcel.Range(appExcel.Cells(1, 4), appExcel.Cells(1, 4)).ColumnWidth = 35
                End If

                ' Grid cells 1 to 3 go to sheet columns A to C, plus cell 4 to D when it is
                ' visible. This layout sets no text wrapping on its data rows.
                For riga = 0 To GridOrdini.RowCount - 1

                    appExcel.Cells(R + riga, 1).Characters.Text = GridOrdini.Rows(riga).Cells(1).Value
                    appExcel.Cells(R + riga, 2).Characters.Text = GridOrdini.Rows(riga).Cells(2).Value
                    appExcel.Cells(R + riga, 3).Characters.Text = GridOrdini.Rows(riga).Cells(3).Value
                    If GridOrdini.Columns(4).Visible = True Then
                        appExcel.Cells(R + riga, 4).Characters.Text = GridOrdini.Rows(riga).Cells(4).Value
                    End If

                    ' The family name is left-aligned, the amount right-aligned and the percentage
                    ' centred, matching the header alignment of row 3.
                    appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 1)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
                    appExcel.Range(appExcel.Cells(R + riga, 2), appExcel.Cells(R + riga, 2)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignRight
                    appExcel.Range(appExcel.Cells(R + riga, 3), appExcel.Cells(R + riga, 3)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                    If GridOrdini.Columns(4).Visible = True Then
                        appExcel.Range(appExcel.Cells(R + riga, 4), appExcel.Cells(R + riga, 4)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
                    End If
                    ' The border spans four or three columns to match what was written, so no
                    ' empty bordered cell sits beside the row.
                    If GridOrdini.Columns(4).Visible = True Then
                        appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 4)).Borders.LineStyle = DataGridLineStyle.Solid
                    Else
                        appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 3)).Borders.LineStyle = DataGridLineStyle.Solid
                    End If

                Next
            Else
                ' From here on the layout depends on the exact text of cbTipoStat. The blocks are
                ' separate If statements, but each tests different strings, so at most one of them
                ' writes a table; if nothing matches, riga keeps its initial 1. This first block
                ' lists clients with no orders or no invoices as eight contact columns. Its title
                ' carries the agent name when cbAgente is set, for example "ELENCO CLIENTI CON
                ' ORDINATO ZERO - X".
                If cbTipoStat.Text = "ELENCO CLIENTI CON ORDINATO ZERO" Or cbTipoStat.Text = "ELENCO CLIENTI CON FATTURATO ZERO" Then
                    If cbAgente.Text <> "" Then
                        appExcel.Cells(1, 1).Characters.Text = cbTipoStat.Text + " - " + cbAgente.Text
                    Else
                        appExcel.Cells(1, 1).Characters.Text = cbTipoStat.Text
                    End If

                    ' Contact headers: name, address, postcode, city, province, phone, mobile and
                    ' e-mail, filled from grid cells 1 to 8.
                    appExcel.Cells(2, 1).Characters.Text = "Cliente"
                    appExcel.Cells(2, 2).Characters.Text = "Indirizzo"
                    appExcel.Cells(2, 3).Characters.Text = "Cap"
                    appExcel.Cells(2, 4).Characters.Text = "Città"
                    appExcel.Cells(2, 5).Characters.Text = "Pr."
                    appExcel.Cells(2, 6).Characters.Text = "Telefono"
                    appExcel.Cells(2, 7).Characters.Text = "Cellulare"
                    appExcel.Cells(2, 8).Characters.Text = "E-mail"

                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(2, 8)).Font.Bold = True
                    ' Title and headers are set to size 8; the final formatting at the end applies
                    ' size 8 to the whole block again.
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(2, 8)).Font.Size = 8

                    Dim style As Microsoft.Office.Interop.Excel.Style = DirectCast(appExcel.Application.ActiveWorkbook, Microsoft.Office.Interop.Excel._Workbook).Styles.Add("NewStyle")
                    style.Font.Bold = True
                    style.Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.LightGray)
                    ' Grey fill and bold apply to the title row only; the header row keeps a plain
                    ' background with a border.
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 8)).Style = "NewStyle"

                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 8)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter

                    appExcel.Range(appExcel.Cells(2, 1), appExcel.Cells(2, 8)).Borders.LineStyle = DataGridLineStyle.Solid
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 8)).MergeCells = True

                    ' Widths follow the content: narrow for postcode (5) and province (3), wider
                    ' for name, address and e-mail.
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 1)).ColumnWidth = 25
                    appExcel.Range(appExcel.Cells(1, 2), appExcel.Cells(1, 2)).ColumnWidth = 25
                    appExcel.Range(appExcel.Cells(1, 3), appExcel.Cells(1, 3)).ColumnWidth = 5
                    appExcel.Range(appExcel.Cells(1, 4), appExcel.Cells(1, 4)).ColumnWidth = 15
                    appExcel.Range(appExcel.Cells(1, 5), appExcel.Cells(1, 5)).ColumnWidth = 3
                    appExcel.Range(appExcel.Cells(1, 6), appExcel.Cells(1, 6)).ColumnWidth = 12
                    appExcel.Range(appExcel.Cells(1, 7), appExcel.Cells(1, 7)).ColumnWidth = 12
                    appExcel.Range(appExcel.Cells(1, 8), appExcel.Cells(1, 8)).ColumnWidth = 20

                    ' Grid cells 1 to 8 map one to one onto columns A to H.
                    For riga = 0 To GridOrdini.RowCount - 1

                        appExcel.Cells(R + riga, 1).Characters.Text = GridOrdini.Rows(riga).Cells(1).Value
                        appExcel.Cells(R + riga, 2).Characters.Text = GridOrdini.Rows(riga).Cells(2).Value
                        appExcel.Cells(R + riga, 3).Characters.Text = GridOrdini.Rows(riga).Cells(3).Value
                        appExcel.Cells(R + riga, 4).Characters.Text = GridOrdini.Rows(riga).Cells(4).Value
                        appExcel.Cells(R + riga, 5).Characters.Text = GridOrdini.Rows(riga).Cells(5).Value
                        appExcel.Cells(R + riga, 6).Characters.Text = GridOrdini.Rows(riga).Cells(6).Value
                        appExcel.Cells(R + riga, 7).Characters.Text = GridOrdini.Rows(riga).Cells(7).Value
                        appExcel.Cells(R + riga, 8).Characters.Text = GridOrdini.Rows(riga).Cells(8).Value

                        ' All eight columns wrap, so a long address or e-mail grows the row height
                        ' instead of being cut at the column edge.
                        appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 8)).WrapText = True
                        ' Postcode and province are centred and every other column is
                        ' left-aligned, because these rows hold text rather than amounts.
                        appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 2)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
                        appExcel.Range(appExcel.Cells(R + riga, 3), appExcel.Cells(R + riga, 3)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                        appExcel.Range(appExcel.Cells(R + riga, 4), appExcel.Cells(R + riga, 4)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
                        appExcel.Range(appExcel.Cells(R + riga, 5), appExcel.Cells(R + riga, 5)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                        appExcel.Range(appExcel.Cells(R + riga, 6), appExcel.Cells(R + riga, 8)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
                        ' Each exported row is bordered from A to H, so the grid of lines ends
                        ' with the data.
                        appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 8)).Borders.LineStyle = DataGridLineStyle.Solid

                    Next
                End If

                ' The last-order list shows the date range in its title and uses six columns: a
                ' row number, client, principal, order date, taxable amount and the GG column.
                If cbTipoStat.Text = "ELENCO CLIENTI CON DATA ULTIMO ORDINE" Then
                    appExcel.Cells(1, 1).Characters.Text = cbTipoStat.Text + " Dal : " + txtData1.Text + " Al : " + txtData2.Text

                    ' Column A carries the number from grid cell 1 and is kept narrow (width 6).
                    appExcel.Cells(2, 1).Characters.Text = "Nr."
                    appExcel.Cells(2, 2).Characters.Text = "CLIENTE"
                    appExcel.Cells(2, 3).Characters.Text = "MANDANTE"
                    appExcel.Cells(2, 4).Characters.Text = "DATAORD."
                    appExcel.Cells(2, 5).Characters.Text = "IMPONIBILE"
                    appExcel.Cells(2, 6).Characters.Text = "GG"

                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(2, 6)).Font.Bold = True

                    Dim style As Microsoft.Office.Interop.Excel.Style = DirectCast(appExcel.Application.ActiveWorkbook, Microsoft.Office.Interop.Excel._Workbook).Styles.Add("NewStyle")
                    style.Font.Bold = True
                    style.Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.LightGray)
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 6)).Style = "NewStyle"
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 6)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter

                    ' Only the header row is bordered; the data rows of this layout get alignment
                    ' and wrapping but no borders.
                    appExcel.Range(appExcel.Cells(2, 1), appExcel.Cells(2, 6)).Borders.LineStyle = DataGridLineStyle.Solid
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 6)).MergeCells = True

                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 1)).ColumnWidth = 6
                    appExcel.Range(appExcel.Cells(1, 2), appExcel.Cells(1, 2)).ColumnWidth = 25
                    appExcel.Range(appExcel.Cells(1, 3), appExcel.Cells(1, 3)).ColumnWidth = 25
                    appExcel.Range(appExcel.Cells(1, 4), appExcel.Cells(1, 4)).ColumnWidth = 10
                    appExcel.Range(appExcel.Cells(1, 5), appExcel.Cells(1, 5)).ColumnWidth = 9
                    appExcel.Range(appExcel.Cells(1, 6), appExcel.Cells(1, 6)).ColumnWidth = 6

                    ' Grid cells 1 to 6 map onto A to F.
                    For riga = 0 To GridOrdini.RowCount - 1

                        appExcel.Cells(R + riga, 1).Characters.Text = GridOrdini.Rows(riga).Cells(1).Value
                        appExcel.Cells(R + riga, 2).Characters.Text = GridOrdini.Rows(riga).Cells(2).Value
                        appExcel.Cells(R + riga, 3).Characters.Text = GridOrdini.Rows(riga).Cells(3).Value
                        appExcel.Cells(R + riga, 4).Characters.Text = GridOrdini.Rows(riga).Cells(4).Value
                        appExcel.Cells(R + riga, 5).Characters.Text = GridOrdini.Rows(riga).Cells(5).Value
                        appExcel.Cells(R + riga, 6).Characters.Text = GridOrdini.Rows(riga).Cells(6).Value

                        ' Only the client and principal names wrap; the number, date, amount and
                        ' GG stay on one line.
                        appExcel.Range(appExcel.Cells(R + riga, 2), appExcel.Cells(R + riga, 2)).WrapText = True
                        appExcel.Range(appExcel.Cells(R + riga, 3), appExcel.Cells(R + riga, 3)).WrapText = True
                        ' The number, date and GG are centred and the amount is right-aligned.
                        appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 1)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                        appExcel.Range(appExcel.Cells(R + riga, 2), appExcel.Cells(R + riga, 3)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
                        appExcel.Range(appExcel.Cells(R + riga, 4), appExcel.Cells(R + riga, 4)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                        appExcel.Range(appExcel.Cells(R + riga, 5), appExcel.Cells(R + riga, 5)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignRight
                        appExcel.Range(appExcel.Cells(R + riga, 6), appExcel.Cells(R + riga, 6)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                    Next
                End If

                ' Both variants share an eight-column frame, but the headers of columns D, F and G
                ' differ. Invoices show N°Doc., Prov. and Pagamento; orders show N°Ord., Pagamento
                ' and Scontistica. Column H is Porto Franco in both.
                If cbTipoStat.Text = "ELENCO CLIENTI CON ORDINATO" Or cbTipoStat.Text = "ELENCO CLIENTI CON FATTURATO" Then
                    appExcel.Cells(1, 1).Characters.Text = cbTipoStat.Text
                    appExcel.Cells(2, 1).Characters.Text = "Cliente"
                    appExcel.Cells(2, 2).Characters.Text = "Mandante"
                    appExcel.Cells(2, 3).Characters.Text = "Imponibile"
                    If cbTipoStat.Text = "ELENCO CLIENTI CON FATTURATO" Then
                        appExcel.Cells(2, 4).Characters.Text = "N°Doc."
                    End If
                    If cbTipoStat.Text = "ELENCO CLIENTI CON ORDINATO" Then
                        appExcel.Cells(2, 4).Characters.Text = "N°Ord."
                    End If
                    appExcel.Cells(2, 5).Characters.Text = "Città"
                    If cbTipoStat.Text = "ELENCO CLIENTI CON FATTURATO" Then
                        appExcel.Cells(2, 6).Characters.Text = "Prov."
                    End If
                    If cbTipoStat.Text = "ELENCO CLIENTI CON ORDINATO" Then
                        appExcel.Cells(2, 6).Characters.Text = "Pagamento"
                    End If
                    If cbTipoStat.Text = "ELENCO CLIENTI CON FATTURATO" Then
                        appExcel.Cells(2, 7).Characters.Text = "Pagamento"
                    End If
                    If cbTipoStat.Text = "ELENCO CLIENTI CON ORDINATO" Then
                        appExcel.Cells(2, 7).Characters.Text = "Scontistica"
                    End If
                    appExcel.Cells(2, 8).Characters.Text = "Porto Franco"

                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(2, 8)).Font.Bold = True
                    ' Size 7 is set on the title and headers here, but the final block formatting
                    ' later sets size 8 from row 1 onward, and since it runs last, size 8 is what
                    ' remains.
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(2, 8)).Font.Size = 7

                    Dim style As Microsoft.Office.Interop.Excel.Style = DirectCast(appExcel.Application.ActiveWorkbook, Microsoft.Office.Interop.Excel._Workbook).Styles.Add("NewStyle")
                    style.Font.Bold = True
                    style.Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.LightGray)
                    ' As in the other grey layouts, the named style colours only the merged title
                    ' row.
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 8)).Style = "NewStyle"

                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 8)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter

                    appExcel.Range(appExcel.Cells(2, 1), appExcel.Cells(2, 8)).Borders.LineStyle = DataGridLineStyle.Solid
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 8)).MergeCells = True

                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 1)).ColumnWidth = 25
                    appExcel.Range(appExcel.Cells(1, 2), appExcel.Cells(1, 2)).ColumnWidth = 25
                    appExcel.Range(appExcel.Cells(1, 3), appExcel.Cells(1, 3)).ColumnWidth = 10
                    appExcel.Range(appExcel.Cells(1, 4), appExcel.Cells(1, 4)).ColumnWidth = 7
                    appExcel.Range(appExcel.Cells(1, 5), appExcel.Cells(1, 5)).ColumnWidth = 15
                    ' Column F holds Pagamento for orders, so it is wider (15) than for invoices,
                    ' where it holds the province (6).
                    If cbTipoStat.Text = "ELENCO CLIENTI CON ORDINATO" Then
                        appExcel.Range(appExcel.Cells(1, 6), appExcel.Cells(1, 6)).ColumnWidth = 15
                    End If
                    If cbTipoStat.Text = "ELENCO CLIENTI CON FATTURATO" Then
                        appExcel.Range(appExcel.Cells(1, 6), appExcel.Cells(1, 6)).ColumnWidth = 6
                    End If
                    appExcel.Range(appExcel.Cells(1, 7), appExcel.Cells(1, 7)).ColumnWidth = 20
                    appExcel.Range(appExcel.Cells(1, 8), appExcel.Cells(1, 8)).ColumnWidth = 6

                    For riga = 0 To GridOrdini.RowCount - 1

                        ' Sheet columns A to F take grid cells 1 to 6 in both variants.
                        appExcel.Cells(R + riga, 1).Characters.Text = GridOrdini.Rows(riga).Cells(1).Value
                        appExcel.Cells(R + riga, 2).Characters.Text = GridOrdini.Rows(riga).Cells(2).Value
                        appExcel.Cells(R + riga, 3).Characters.Text = GridOrdini.Rows(riga).Cells(3).Value
                        appExcel.Cells(R + riga, 4).Characters.Text = GridOrdini.Rows(riga).Cells(4).Value
                        appExcel.Cells(R + riga, 5).Characters.Text = GridOrdini.Rows(riga).Cells(5).Value
                        appExcel.Cells(R + riga, 6).Characters.Text = GridOrdini.Rows(riga).Cells(6).Value
                        ' For orders the grid holds these values at other positions: sheet G
                        ' (Scontistica) comes from grid cell 14 and H (Porto Franco) from grid
                        ' cell 7. For invoices, G and H come from cells 7 and 8. Any change to the
                        ' grid's column order must be mirrored here.
                        If cbTipoStat.Text = "ELENCO CLIENTI CON ORDINATO" Then
                            appExcel.Cells(R + riga, 7).Characters.Text = GridOrdini.Rows(riga).Cells(14).Value
                        End If
                        If cbTipoStat.Text = "ELENCO CLIENTI CON FATTURATO" Then
                            appExcel.Cells(R + riga, 7).Characters.Text = GridOrdini.Rows(riga).Cells(7).Value
                        End If
                        If cbTipoStat.Text = "ELENCO CLIENTI CON ORDINATO" Then
                            appExcel.Cells(R + riga, 8).Characters.Text = GridOrdini.Rows(riga).Cells(7).Value
                        End If
                        If cbTipoStat.Text = "ELENCO CLIENTI CON FATTURATO" Then
                            appExcel.Cells(R + riga, 8).Characters.Text = GridOrdini.Rows(riga).Cells(8).Value
                        End If

                        ' Names in A and B wrap, as do F to H, whose payment and discount texts
                        ' can be longer than their widths.
                        appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 2)).WrapText = True
                        appExcel.Range(appExcel.Cells(R + riga, 6), appExcel.Cells(R + riga, 8)).WrapText = True
                        ' The amount in C is right-aligned, the count in D and the flag in H are
                        ' centred, and all remaining text is left-aligned.
                        appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 2)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
                        appExcel.Range(appExcel.Cells(R + riga, 3), appExcel.Cells(R + riga, 3)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignRight
                        appExcel.Range(appExcel.Cells(R + riga, 4), appExcel.Cells(R + riga, 4)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                        appExcel.Range(appExcel.Cells(R + riga, 5), appExcel.Cells(R + riga, 7)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
                        appExcel.Range(appExcel.Cells(R + riga, 8), appExcel.Cells(R + riga, 8)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                        appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 8)).Borders.LineStyle = DataGridLineStyle.Solid

                    Next
                End If

                ' Agent totals use four columns for both the ordered and invoiced variant, with
                ' the same header N°Ord.ni. Grid cells 1 to 4 map onto A to D.
                If cbTipoStat.Text = "ELENCO AGENTI CON ORDINATO" Or cbTipoStat.Text = "ELENCO AGENTI CON FATTURATO" Then

                    appExcel.Cells(1, 1).Characters.Text = cbTipoStat.Text
                    appExcel.Cells(2, 1).Characters.Text = "Agente"
                    appExcel.Cells(2, 2).Characters.Text = "Imponibile"
                    appExcel.Cells(2, 3).Characters.Text = "N°Ord.ni"
                    appExcel.Cells(2, 4).Characters.Text = "Mandante"

                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(2, 4)).Font.Bold = True

                    Dim style As Microsoft.Office.Interop.Excel.Style = DirectCast(appExcel.Application.ActiveWorkbook, Microsoft.Office.Interop.Excel._Workbook).Styles.Add("NewStyle")
                    style.Font.Bold = True
                    style.Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.LightGray)
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 4)).Style = "NewStyle"

                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 4)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter

                    appExcel.Range(appExcel.Cells(2, 1), appExcel.Cells(2, 4)).Borders.LineStyle = DataGridLineStyle.Solid
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 4)).MergeCells = True

                    ' The agent name and principal get the wide columns (30 and 27); the amount
                    ' and count stay narrow.
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 1)).ColumnWidth = 30
                    appExcel.Range(appExcel.Cells(1, 2), appExcel.Cells(1, 2)).ColumnWidth = 12
                    appExcel.Range(appExcel.Cells(1, 3), appExcel.Cells(1, 3)).ColumnWidth = 9
                    appExcel.Range(appExcel.Cells(1, 4), appExcel.Cells(1, 4)).ColumnWidth = 27


                    For riga = 0 To GridOrdini.RowCount - 1

                        appExcel.Cells(R + riga, 1).Characters.Text = GridOrdini.Rows(riga).Cells(1).Value
                        appExcel.Cells(R + riga, 2).Characters.Text = GridOrdini.Rows(riga).Cells(2).Value
                        appExcel.Cells(R + riga, 3).Characters.Text = GridOrdini.Rows(riga).Cells(3).Value
                        appExcel.Cells(R + riga, 4).Characters.Text = GridOrdini.Rows(riga).Cells(4).Value

                        ' The agent name is left-aligned, the amount right-aligned, the count
                        ' centred and the principal left-aligned; each row is bordered from A to
                        ' D.
                        appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 1)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
                        appExcel.Range(appExcel.Cells(R + riga, 2), appExcel.Cells(R + riga, 2)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignRight
                        appExcel.Range(appExcel.Cells(R + riga, 3), appExcel.Cells(R + riga, 3)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                        appExcel.Range(appExcel.Cells(R + riga, 4), appExcel.Cells(R + riga, 4)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
                        appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 4)).Borders.LineStyle = DataGridLineStyle.Solid

                    Next
                End If


                ' The detailed order or invoice listing uses a dark blue header with white text
                ' instead of the grey style, and inside the loop it highlights group rows with
                ' that same style.
                If cbTipoStat.Text = "ORDINATO" Or cbTipoStat.Text = "FATTURATO" Then
                    ' The title reads "ELENCO " plus the statistic and the date range, for example
                    ' "ELENCO FATTURATO Dal : A Al : B" when the boxes hold A and B.
                    appExcel.Cells(1, 1).Characters.Text = "ELENCO " + cbTipoStat.Text + " Dal : " + txtData1.Text + " Al : " + txtData2.Text
                    ' Columns A to C change meaning with the variant. Invoices show date, type and
                    ' number of the document; orders show the headers Data Ord., Data Eva. and
                    ' Num.Ord.
                    If cbTipoStat.Text = "FATTURATO" Then
                        appExcel.Cells(2, 1).Characters.Text = "Data Doc."
                        appExcel.Cells(2, 2).Characters.Text = "Tipo Doc."
                        appExcel.Cells(2, 3).Characters.Text = "Num.Doc."
                    End If
                    If cbTipoStat.Text = "ORDINATO" Then
                        appExcel.Cells(2, 1).Characters.Text = "Data Ord."
                        appExcel.Cells(2, 2).Characters.Text = "Data Eva."
                        appExcel.Cells(2, 3).Characters.Text = "Num.Ord."
                    End If

                    ' RowHeight on part of row 1 sets the height of the whole row, giving the
                    ' merged title 30 points.
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 3)).RowHeight = 30
                    ' Columns D to H share the same headers in both variants: principal, client,
                    ' taxable amount, payment and notes.
                    appExcel.Cells(2, 4).Characters.Text = "Mandante"
                    appExcel.Cells(2, 5).Characters.Text = "Cliente"
                    appExcel.Cells(2, 6).Characters.Text = "Imponibile"
                    appExcel.Cells(2, 7).Characters.Text = "Pagamento"
                    appExcel.Cells(2, 8).Characters.Text = "Note"

                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(2, 8)).Font.Bold = True

                    ' The style is kept in a variable because the loop below reuses it for group
                    ' rows. Its Italic is false, so the title stays upright, while group rows add
                    ' italic directly on their own cells.
                    Dim style As Microsoft.Office.Interop.Excel.Style = DirectCast(appExcel.Application.ActiveWorkbook, Microsoft.Office.Interop.Excel._Workbook).Styles.Add("NewStyle")
                    style.Font.Bold = True
                    style.Font.Italic = False
                    style.Font.Color = System.Drawing.ColorTranslator.ToOle(Color.White)
                    style.Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.DarkBlue)
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 8)).Style = "NewStyle"

                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 8)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter

                    appExcel.Range(appExcel.Cells(2, 1), appExcel.Cells(2, 8)).Borders.LineStyle = DataGridLineStyle.Solid
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 8)).MergeCells = True

                    ' The three narrow columns (7) hold dates and numbers; the client column is
                    ' the widest (27).
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 1)).ColumnWidth = 7
                    appExcel.Range(appExcel.Cells(1, 2), appExcel.Cells(1, 2)).ColumnWidth = 7
                    appExcel.Range(appExcel.Cells(1, 3), appExcel.Cells(1, 3)).ColumnWidth = 7
                    appExcel.Range(appExcel.Cells(1, 4), appExcel.Cells(1, 4)).ColumnWidth = 20
                    appExcel.Range(appExcel.Cells(1, 5), appExcel.Cells(1, 5)).ColumnWidth = 27
                    appExcel.Range(appExcel.Cells(1, 6), appExcel.Cells(1, 6)).ColumnWidth = 8
                    appExcel.Range(appExcel.Cells(1, 7), appExcel.Cells(1, 7)).ColumnWidth = 18
                    appExcel.Range(appExcel.Cells(1, 8), appExcel.Cells(1, 8)).ColumnWidth = 20

                    For riga = 0 To GridOrdini.RowCount - 1
                        ' A row with no value in grid cell 1 but a value in cell 4, the Mandante
                        ' column, is formatted as a group row. It takes the dark blue style,
                        ' italic and a 25-point height, while the other rows keep plain
                        ' formatting. The style is applied before the values are written, and
                        ' writing the text afterwards leaves it in place.
                        If GridOrdini.Rows(riga).Cells(1).Value = "" And GridOrdini.Rows(riga).Cells(4).Value <> "" Then
                            ' These assignments repeat the values already set on the style above,
                            ' so every highlighted row looks like the title row.
                            style.Font.Bold = True
                            style.Font.Color = System.Drawing.ColorTranslator.ToOle(Color.White)
                            style.Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.DarkBlue)
                            appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 8)).Style = "NewStyle"
                            appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 8)).Font.Italic = True
                            appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 8)).RowHeight = 25

                        End If

                        ' Columns A to F take grid cells 1 to 6 in both variants.
                        appExcel.Cells(R + riga, 1).Characters.Text = GridOrdini.Rows(riga).Cells(1).Value
                        appExcel.Cells(R + riga, 2).Characters.Text = GridOrdini.Rows(riga).Cells(2).Value
                        appExcel.Cells(R + riga, 3).Characters.Text = GridOrdini.Rows(riga).Cells(3).Value
                        appExcel.Cells(R + riga, 4).Characters.Text = GridOrdini.Rows(riga).Cells(4).Value
                        appExcel.Cells(R + riga, 5).Characters.Text = GridOrdini.Rows(riga).Cells(5).Value
                        appExcel.Cells(R + riga, 6).Characters.Text = GridOrdini.Rows(riga).Cells(6).Value

                        ' Columns G and H come from different grid cells per variant: cells 7 and
                        ' 8 for orders, cells 9 and 11 for invoices.
                        If cbTipoStat.Text = "ORDINATO" Then
                            appExcel.Cells(R + riga, 7).Characters.Text = GridOrdini.Rows(riga).Cells(7).Value
                            appExcel.Cells(R + riga, 8).Characters.Text = GridOrdini.Rows(riga).Cells(8).Value
                        End If
                        If cbTipoStat.Text = "FATTURATO" Then
                            appExcel.Cells(R + riga, 7).Characters.Text = GridOrdini.Rows(riga).Cells(9).Value
                            appExcel.Cells(R + riga, 8).Characters.Text = GridOrdini.Rows(riga).Cells(11).Value
                        End If

                        ' The principal, client, amount, payment and notes may wrap; the dates and
                        ' numbers in A to C stay on one line.
                        appExcel.Range(appExcel.Cells(R + riga, 4), appExcel.Cells(R + riga, 5)).WrapText = True
                        appExcel.Range(appExcel.Cells(R + riga, 8), appExcel.Cells(R + riga, 8)).WrapText = True
                        ' A to C are centred and the amount in F is right-aligned; the names and
                        ' texts are left-aligned.
                        appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 3)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                        appExcel.Range(appExcel.Cells(R + riga, 4), appExcel.Cells(R + riga, 5)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
                        appExcel.Range(appExcel.Cells(R + riga, 6), appExcel.Cells(R + riga, 6)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignRight
                        appExcel.Range(appExcel.Cells(R + riga, 7), appExcel.Cells(R + riga, 8)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
                        appExcel.Range(appExcel.Cells(R + riga, 6), appExcel.Cells(R + riga, 7)).WrapText = True
                        ' Every row, group rows included, is bordered from A to H.
                        appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 8)).Borders.LineStyle = DataGridLineStyle.Solid

                    Next

                End If

                ' The principals list shows the amount, the count of documents or orders, city and
                ' address for each principal, with the date range in the title.
                If cbTipoStat.Text = "ELENCO DITTE CON ORDINATO" Or cbTipoStat.Text = "ELENCO DITTE CON FATTURATO" Then

                    appExcel.Cells(1, 1).Characters.Text = cbTipoStat.Text + " Dal : " + txtData1.Text + " Al : " + txtData2.Text
                    appExcel.Cells(2, 1).Characters.Text = "Mandante"
                    appExcel.Cells(2, 2).Characters.Text = "Imponibile"
                    ' Only the count header differs between the variants: N°Doc. for invoices,
                    ' N°Ord. for orders.
                    If cbTipoStat.Text = "ELENCO DITTE CON FATTURATO" Then
                        appExcel.Cells(2, 3).Characters.Text = "N°Doc."
                    End If
                    If cbTipoStat.Text = "ELENCO DITTE CON ORDINATO" Then
                        appExcel.Cells(2, 3).Characters.Text = "N°Ord."
                    End If
                    appExcel.Cells(2, 4).Characters.Text = "Città"
                    appExcel.Cells(2, 5).Characters.Text = "Indirizzo"

                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(2, 5)).Font.Bold = True

                    Dim style As Microsoft.Office.Interop.Excel.Style = DirectCast(appExcel.Application.ActiveWorkbook, Microsoft.Office.Interop.Excel._Workbook).Styles.Add("NewStyle")
                    style.Font.Bold = True
                    style.Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.LightGray)
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 5)).Style = "NewStyle"

                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 5)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter

                    appExcel.Range(appExcel.Cells(2, 1), appExcel.Cells(2, 5)).Borders.LineStyle = DataGridLineStyle.Solid
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 5)).MergeCells = True

                    ' The principal name gets the widest column (35), and the address the second
                    ' widest (25).
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 1)).ColumnWidth = 35
                    appExcel.Range(appExcel.Cells(1, 2), appExcel.Cells(1, 2)).ColumnWidth = 12
                    appExcel.Range(appExcel.Cells(1, 3), appExcel.Cells(1, 3)).ColumnWidth = 9
                    appExcel.Range(appExcel.Cells(1, 4), appExcel.Cells(1, 4)).ColumnWidth = 20
                    appExcel.Range(appExcel.Cells(1, 5), appExcel.Cells(1, 5)).ColumnWidth = 25

                    For riga = 0 To GridOrdini.RowCount - 1

                        ' This layout skips grid cell 2: A takes cell 1, and B to E take cells 3
                        ' to 6. A change to the grid's columns must keep this offset.
                        appExcel.Cells(R + riga, 1).Characters.Text = GridOrdini.Rows(riga).Cells(1).Value
                        appExcel.Cells(R + riga, 2).Characters.Text = GridOrdini.Rows(riga).Cells(3).Value
                        appExcel.Cells(R + riga, 3).Characters.Text = GridOrdini.Rows(riga).Cells(4).Value
                        appExcel.Cells(R + riga, 4).Characters.Text = GridOrdini.Rows(riga).Cells(5).Value
                        appExcel.Cells(R + riga, 5).Characters.Text = GridOrdini.Rows(riga).Cells(6).Value

                        ' Only the principal name wraps; the amount is right-aligned, the count
                        ' centred, and the city and address left-aligned.
                        appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 1)).WrapText = True
                        appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 1)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
                        appExcel.Range(appExcel.Cells(R + riga, 2), appExcel.Cells(R + riga, 2)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignRight
                        appExcel.Range(appExcel.Cells(R + riga, 3), appExcel.Cells(R + riga, 3)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                        appExcel.Range(appExcel.Cells(R + riga, 4), appExcel.Cells(R + riga, 5)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
                        ' Each row is bordered from A to E.
                        appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 5)).Borders.LineStyle = DataGridLineStyle.Solid

                    Next
                End If


                ' The detailed client list is the widest layout, with ten columns from CLIENTE to
                ' NOTE; the final formatting over columns A to J covers all of it.
                If cbTipoStat.Text = "ELENCO CLIENTI CON ORDINATO DETTAGLIATO" Then
                    appExcel.Cells(1, 1).Characters.Text = cbTipoStat.Text + " Dal : " + txtData1.Text + " Al : " + txtData2.Text

                    appExcel.Cells(2, 1).Characters.Text = "CLIENTE"
                    appExcel.Cells(2, 2).Characters.Text = "MANDANTE"
                    appExcel.Cells(2, 3).Characters.Text = "IMPONIBILE"
                    appExcel.Cells(2, 4).Characters.Text = "NUMORD."
                    appExcel.Cells(2, 5).Characters.Text = "DATAORD"
                    appExcel.Cells(2, 6).Characters.Text = "CITTA"
                    appExcel.Cells(2, 7).Characters.Text = "PAGAMENTO"
                    appExcel.Cells(2, 8).Characters.Text = "P.F."
                    appExcel.Cells(2, 9).Characters.Text = "SCONTISTICA"
                    appExcel.Cells(2, 10).Characters.Text = "NOTE"

                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(2, 10)).Font.Bold = True

                    Dim style As Microsoft.Office.Interop.Excel.Style = DirectCast(appExcel.Application.ActiveWorkbook, Microsoft.Office.Interop.Excel._Workbook).Styles.Add("NewStyle")
                    style.Font.Bold = True
                    style.Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.LightGray)
                    ' The grey style and the merge span all ten columns of row 1.
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 10)).Style = "NewStyle"

                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 10)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter

                    appExcel.Range(appExcel.Cells(2, 1), appExcel.Cells(2, 10)).Borders.LineStyle = DataGridLineStyle.Solid
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 10)).MergeCells = True

                    ' Columns that only hold short codes stay narrow, such as the order number (6)
                    ' and P.F. (4); NOTE gets 20 because it wraps.
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 1)).ColumnWidth = 25
                    appExcel.Range(appExcel.Cells(1, 2), appExcel.Cells(1, 2)).ColumnWidth = 15
                    appExcel.Range(appExcel.Cells(1, 3), appExcel.Cells(1, 3)).ColumnWidth = 9
                    appExcel.Range(appExcel.Cells(1, 4), appExcel.Cells(1, 4)).ColumnWidth = 6
                    appExcel.Range(appExcel.Cells(1, 5), appExcel.Cells(1, 5)).ColumnWidth = 8
                    appExcel.Range(appExcel.Cells(1, 6), appExcel.Cells(1, 6)).ColumnWidth = 15
                    appExcel.Range(appExcel.Cells(1, 7), appExcel.Cells(1, 7)).ColumnWidth = 10
                    appExcel.Range(appExcel.Cells(1, 8), appExcel.Cells(1, 8)).ColumnWidth = 4
                    appExcel.Range(appExcel.Cells(1, 9), appExcel.Cells(1, 9)).ColumnWidth = 15
                    appExcel.Range(appExcel.Cells(1, 10), appExcel.Cells(1, 10)).ColumnWidth = 20

                    For riga = 0 To GridOrdini.RowCount - 1

                        ' Grid cells 1 to 10 map one to one onto columns A to J.
                        appExcel.Cells(R + riga, 1).Characters.Text = GridOrdini.Rows(riga).Cells(1).Value
                        appExcel.Cells(R + riga, 2).Characters.Text = GridOrdini.Rows(riga).Cells(2).Value
                        appExcel.Cells(R + riga, 3).Characters.Text = GridOrdini.Rows(riga).Cells(3).Value
                        appExcel.Cells(R + riga, 4).Characters.Text = GridOrdini.Rows(riga).Cells(4).Value
                        appExcel.Cells(R + riga, 5).Characters.Text = GridOrdini.Rows(riga).Cells(5).Value
                        appExcel.Cells(R + riga, 6).Characters.Text = GridOrdini.Rows(riga).Cells(6).Value
                        appExcel.Cells(R + riga, 7).Characters.Text = GridOrdini.Rows(riga).Cells(7).Value
                        appExcel.Cells(R + riga, 8).Characters.Text = GridOrdini.Rows(riga).Cells(8).Value
                        appExcel.Cells(R + riga, 9).Characters.Text = GridOrdini.Rows(riga).Cells(9).Value
                        ' Notes are cut to their first 200 characters with Mid; a 350-character
                        ' note keeps characters 1 to 200, and shorter notes pass unchanged.
                        appExcel.Cells(R + riga, 10).Characters.Text = Mid(GridOrdini.Rows(riga).Cells(10).Value, 1, 200)

                        ' Client, principal, city, payment and notes wrap, which makes a row
                        ' taller when any of them is long.
                        appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 1)).WrapText = True
                        appExcel.Range(appExcel.Cells(R + riga, 2), appExcel.Cells(R + riga, 2)).WrapText = True
                        appExcel.Range(appExcel.Cells(R + riga, 6), appExcel.Cells(R + riga, 6)).WrapText = True
                        appExcel.Range(appExcel.Cells(R + riga, 7), appExcel.Cells(R + riga, 7)).WrapText = True
                        appExcel.Range(appExcel.Cells(R + riga, 10), appExcel.Cells(R + riga, 10)).WrapText = True

                        ' The amount is right-aligned, and the number, date, P.F. and discount are
                        ' centred; the texts are left-aligned.
                        appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 1)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
                        appExcel.Range(appExcel.Cells(R + riga, 2), appExcel.Cells(R + riga, 2)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
                        appExcel.Range(appExcel.Cells(R + riga, 3), appExcel.Cells(R + riga, 3)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignRight
                        appExcel.Range(appExcel.Cells(R + riga, 4), appExcel.Cells(R + riga, 5)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                        appExcel.Range(appExcel.Cells(R + riga, 6), appExcel.Cells(R + riga, 7)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
                        appExcel.Range(appExcel.Cells(R + riga, 8), appExcel.Cells(R + riga, 9)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                        appExcel.Range(appExcel.Cells(R + riga, 10), appExcel.Cells(R + riga, 10)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
                        appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 10)).Borders.LineStyle = DataGridLineStyle.Solid
                        ' Every cell of the row is vertically centred, so short values line up
                        ' with wrapped text in taller rows.
                        appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 10)).VerticalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter

                    Next
                End If

                ' The item lists use nine columns: code, description, unit, quantity, average
                ' price, total, date, principal and client, with grid cells 1 to 9 mapping one to
                ' one.
                If cbTipoStat.Text = "ELENCO ARTICOLI ORDINATI" Or cbTipoStat.Text = "ELENCO ARTICOLI FATTURATI" Then

                    appExcel.Cells(1, 1).Characters.Text = cbTipoStat.Text + " Dal : " + txtData1.Text + " Al : " + txtData2.Text

                    appExcel.Cells(2, 1).Characters.Text = "Codice Art."
                    appExcel.Cells(2, 2).Characters.Text = "Descrizione Art."
                    appExcel.Cells(2, 3).Characters.Text = "UM"
                    appExcel.Cells(2, 4).Characters.Text = "Q.ntà"
                    appExcel.Cells(2, 5).Characters.Text = "Prz. Medio"
                    appExcel.Cells(2, 6).Characters.Text = "Totale"
                    appExcel.Cells(2, 7).Characters.Text = "Data"
                    appExcel.Cells(2, 8).Characters.Text = "Mandante"
                    appExcel.Cells(2, 9).Characters.Text = "Cliente"

                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(2, 9)).Font.Bold = True

                    ' Grey fill and bold apply only to the merged title row.
                    Dim style As Microsoft.Office.Interop.Excel.Style = DirectCast(appExcel.Application.ActiveWorkbook, Microsoft.Office.Interop.Excel._Workbook).Styles.Add("NewStyle")
                    style.Font.Bold = True
                    style.Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.LightGray)
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 9)).Style = "NewStyle"

                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 9)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter

                    appExcel.Range(appExcel.Cells(2, 1), appExcel.Cells(2, 9)).Borders.LineStyle = DataGridLineStyle.Solid
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 9)).MergeCells = True

                    ' The description (20) and principal (20) get the widest columns; the unit
                    ' column is 4.
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 1)).ColumnWidth = 15
                    appExcel.Range(appExcel.Cells(1, 2), appExcel.Cells(1, 2)).ColumnWidth = 20
                    appExcel.Range(appExcel.Cells(1, 3), appExcel.Cells(1, 3)).ColumnWidth = 4
                    appExcel.Range(appExcel.Cells(1, 4), appExcel.Cells(1, 4)).ColumnWidth = 8
                    appExcel.Range(appExcel.Cells(1, 5), appExcel.Cells(1, 5)).ColumnWidth = 12
                    appExcel.Range(appExcel.Cells(1, 6), appExcel.Cells(1, 6)).ColumnWidth = 15
                    appExcel.Range(appExcel.Cells(1, 7), appExcel.Cells(1, 7)).ColumnWidth = 10
                    appExcel.Range(appExcel.Cells(1, 8), appExcel.Cells(1, 8)).ColumnWidth = 20
                    appExcel.Range(appExcel.Cells(1, 9), appExcel.Cells(1, 9)).ColumnWidth = 15

                    ' Data rows of this layout get no borders.
                    For riga = 0 To GridOrdini.RowCount - 1

                        appExcel.Cells(R + riga, 1).Characters.Text = GridOrdini.Rows(riga).Cells(1).Value
                        appExcel.Cells(R + riga, 2).Characters.Text = GridOrdini.Rows(riga).Cells(2).Value
                        appExcel.Cells(R + riga, 3).Characters.Text = GridOrdini.Rows(riga).Cells(3).Value
                        appExcel.Cells(R + riga, 4).Characters.Text = GridOrdini.Rows(riga).Cells(4).Value
                        appExcel.Cells(R + riga, 5).Characters.Text = GridOrdini.Rows(riga).Cells(5).Value
                        appExcel.Cells(R + riga, 6).Characters.Text = GridOrdini.Rows(riga).Cells(6).Value
                        appExcel.Cells(R + riga, 7).Characters.Text = GridOrdini.Rows(riga).Cells(7).Value
                        appExcel.Cells(R + riga, 8).Characters.Text = GridOrdini.Rows(riga).Cells(8).Value
                        appExcel.Cells(R + riga, 9).Characters.Text = GridOrdini.Rows(riga).Cells(9).Value

                        ' Alignment covers columns A to H: text left, unit and quantity centred,
                        ' prices right. Column I, the client, keeps Excel's default alignment.
                        appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 2)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
                        appExcel.Range(appExcel.Cells(R + riga, 3), appExcel.Cells(R + riga, 4)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                        appExcel.Range(appExcel.Cells(R + riga, 5), appExcel.Cells(R + riga, 6)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignRight
                        appExcel.Range(appExcel.Cells(R + riga, 7), appExcel.Cells(R + riga, 8)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft

                    Next


                End If

                ' The per-client item list reuses the item layout and widths, but shows the single
                ' price, order number and order date instead of the average price, total and date.
                If cbTipoStat.Text = "ELENCO ARTICOLI ORDINATI CON CLIENTI" Or cbTipoStat.Text = "ELENCO ARTICOLI FATTURATI CON CLIENTI" Then

                    appExcel.Cells(1, 1).Characters.Text = cbTipoStat.Text + " Dal : " + txtData1.Text + " Al : " + txtData2.Text

                    ' The headers differ from the item list only in columns E to G: Prezzo, NumOrd
                    ' and DataOrd.
                    appExcel.Cells(2, 1).Characters.Text = "Codice Art."
                    appExcel.Cells(2, 2).Characters.Text = "Descrizione Art."
                    appExcel.Cells(2, 3).Characters.Text = "UM"
                    appExcel.Cells(2, 4).Characters.Text = "Q.ntà"
                    appExcel.Cells(2, 5).Characters.Text = "Prezzo"
                    appExcel.Cells(2, 6).Characters.Text = "NumOrd"
                    appExcel.Cells(2, 7).Characters.Text = "DataOrd"
                    appExcel.Cells(2, 8).Characters.Text = "Mandante"
                    appExcel.Cells(2, 9).Characters.Text = "Cliente"

                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(2, 9)).Font.Bold = True

                    Dim style As Microsoft.Office.Interop.Excel.Style = DirectCast(appExcel.Application.ActiveWorkbook, Microsoft.Office.Interop.Excel._Workbook).Styles.Add("NewStyle")
                    style.Font.Bold = True
                    style.Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.LightGray)
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 9)).Style = "NewStyle"

                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 9)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter

                    appExcel.Range(appExcel.Cells(2, 1), appExcel.Cells(2, 9)).Borders.LineStyle = DataGridLineStyle.Solid
                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 9)).MergeCells = True

                    appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 1)).ColumnWidth = 15
                    appExcel.Range(appExcel.Cells(1, 2), appExcel.Cells(1, 2)).ColumnWidth = 20
                    appExcel.Range(appExcel.Cells(1, 3), appExcel.Cells(1, 3)).ColumnWidth = 4
                    appExcel.Range(appExcel.Cells(1, 4), appExcel.Cells(1, 4)).ColumnWidth = 8
                    appExcel.Range(appExcel.Cells(1, 5), appExcel.Cells(1, 5)).ColumnWidth = 12
                    appExcel.Range(appExcel.Cells(1, 6), appExcel.Cells(1, 6)).ColumnWidth = 15
                    appExcel.Range(appExcel.Cells(1, 7), appExcel.Cells(1, 7)).ColumnWidth = 10
                    appExcel.Range(appExcel.Cells(1, 8), appExcel.Cells(1, 8)).ColumnWidth = 20
                    appExcel.Range(appExcel.Cells(1, 9), appExcel.Cells(1, 9)).ColumnWidth = 15

                    ' Grid cells 1 to 9 map one to one, and like the item list, the rows get no
                    ' borders.
                    For riga = 0 To GridOrdini.RowCount - 1

                        appExcel.Cells(R + riga, 1).Characters.Text = GridOrdini.Rows(riga).Cells(1).Value
                        appExcel.Cells(R + riga, 2).Characters.Text = GridOrdini.Rows(riga).Cells(2).Value
                        appExcel.Cells(R + riga, 3).Characters.Text = GridOrdini.Rows(riga).Cells(3).Value
                        appExcel.Cells(R + riga, 4).Characters.Text = GridOrdini.Rows(riga).Cells(4).Value
                        appExcel.Cells(R + riga, 5).Characters.Text = GridOrdini.Rows(riga).Cells(5).Value
                        appExcel.Cells(R + riga, 6).Characters.Text = GridOrdini.Rows(riga).Cells(6).Value
                        appExcel.Cells(R + riga, 7).Characters.Text = GridOrdini.Rows(riga).Cells(7).Value
                        appExcel.Cells(R + riga, 8).Characters.Text = GridOrdini.Rows(riga).Cells(8).Value
                        appExcel.Cells(R + riga, 9).Characters.Text = GridOrdini.Rows(riga).Cells(9).Value


                        appExcel.Range(appExcel.Cells(R + riga, 1), appExcel.Cells(R + riga, 2)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft
                        appExcel.Range(appExcel.Cells(R + riga, 3), appExcel.Cells(R + riga, 4)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                        appExcel.Range(appExcel.Cells(R + riga, 5), appExcel.Cells(R + riga, 6)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignRight
                        appExcel.Range(appExcel.Cells(R + riga, 7), appExcel.Cells(R + riga, 8)).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignLeft

                    Next


                End If
            End If


        End If

        ' UserControl hands the running Excel instance to the user, and the sheet and workbook
        ' references are then released. appExcel is still used afterwards, writing through its
        ' active sheet.
        appExcel.UserControl = True                     'rende Excel visibile
        excelSheetStampa = Nothing
        wbExcel = Nothing

        ' The totals go below the table, using riga as left by the loop. With 10 grid rows the
        ' data fills rows 4 to 13 and riga is 10, so the first totals line is row 15 and row 14
        ' stays blank. The per-family report writes only lblTot1.
        If TipoStampa = "Ordinato per Famiglie" Then
            appExcel.Cells(R + riga + 1, 1).Characters.Text = lblTot1.Text
        Else
            ' When lblTot2 still reads just "Totale", no totals are written. Otherwise NB, lblTot1
            ' and lblTot2 fill three consecutive rows, from top to bottom in that order, even
            ' though the statements below are written in a different order.
            If lblTot2.Text = "Totale" Then
            Else
                appExcel.Cells(R + riga + 1, 1).Characters.Text = NB.Text
                appExcel.Cells(R + riga + 3, 1).Characters.Text = lblTot2.Text
                appExcel.Cells(R + riga + 2, 1).Characters.Text = lblTot1.Text
            End If
        End If

        ' Font size 8 and vertical centring apply over columns A to J, from row 1 down to R + riga
        ' + 3, the last totals row. With 10 grid rows that range is A1:J17. When no table branch
        ' ran, riga is still 1 and the range stops at row 8.
        appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(R + riga + 3, 10)).Font.Size = 8
        appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(R + riga + 3, 10)).VerticalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter

    End Sub

End Class
