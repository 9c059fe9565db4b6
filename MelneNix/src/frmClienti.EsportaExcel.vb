' Exports the rows currently held by the GridOperatori grid to a new, visible Excel workbook
' through COM automation. The sheet gets a title row that repeats the active search filters, a
' bold header row, one numbered row per grid row and a closing total row. The whole job runs
' inside the Button3 click handler, which reads the filter controls and then the grid headers and
' cells, updating Label40 and Label41 as a progress count on Panel1. Whether grid columns 12 to 14
' are exported as separate sheet columns depends on column 12 having a width of exactly 180.
Imports Microsoft.Office.Interop

Partial Public Class frmClienti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the sheet cell by cell on the UI thread, so the wait cursor stays until the end, when
    ''' the previous cursor saved in curXls is put back.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Collects one " - Label: value" fragment for each non-empty filter control, in a fixed
        ' order; with Cap "20100" and Citta "Milano" it becomes " - Cap: 20100 - Citta: Milano",
        ' which is later appended to the title.
        Dim FiltroRicerca As String = ""
        Dim curXls As Cursor

        curXls = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        Panel1.Visible = True
        Button3.Enabled = False

        If txtCerca3.Text <> "" Then FiltroRicerca = FiltroRicerca & " - Cap: " & txtCerca3.Text
        If txtCerca4.Text <> "" Then FiltroRicerca = FiltroRicerca & " - Citta: " & txtCerca4.Text
        If txtCerca5.Text <> "" Then FiltroRicerca = FiltroRicerca & " - Provincia: " & txtCerca5.Text
        If cbZonaR.Text <> "" Then FiltroRicerca = FiltroRicerca & " - Zona:  " & cbZonaR.Text
        If cbAgentiR.Text <> "" Then FiltroRicerca = FiltroRicerca & " - Agente: " & cbAgentiR.Text
        If cbMandantiR.Text <> "" Then FiltroRicerca = FiltroRicerca & " - Mandante:  " & cbMandantiR.Text
        If cbCategoriaR.Text <> "" Then FiltroRicerca = FiltroRicerca & " - Categoria: " & cbCategoriaR.Text
        If cbCanaleR.Text <> "" Then FiltroRicerca = FiltroRicerca & " - Canale: " & cbCanaleR.Text

        Dim objApp As Excel.Application
        Dim objBook As Excel.Workbook
        Dim objSheet As Excel.Worksheet

        ' Late-bound creation starts a new Excel instance; making it visible right away lets the
        ' user watch the rows being filled.
        objApp = CreateObject("Excel.Application")
        objApp.Visible = True
        objBook = objApp.Workbooks.Add
        objSheet = objBook.ActiveSheet()

        objSheet.Cells(1, 1).Value = ""

        ' riga is the first data row, because row 1 holds the title and row 2 the headers.
        Dim offset As Integer = 1
        Dim col As Integer = 1
        Dim riga As Integer = 3

        'intestazione
        objApp.Cells(2, 1).Characters.Text = "NR."
        ' Sheet column n+1 takes the header of grid column n, because sheet column 1 holds the
        ' progressive number instead of grid column 0.
        objApp.Cells(2, 2).Characters.Text = GridOperatori.Columns(1).HeaderText
        objApp.Cells(2, 3).Characters.Text = GridOperatori.Columns(2).HeaderText
        objApp.Cells(2, 4).Characters.Text = GridOperatori.Columns(3).HeaderText
        objApp.Cells(2, 5).Characters.Text = GridOperatori.Columns(4).HeaderText
        objApp.Cells(2, 6).Characters.Text = GridOperatori.Columns(5).HeaderText
        objApp.Cells(2, 7).Characters.Text = GridOperatori.Columns(6).HeaderText
        objApp.Cells(2, 8).Characters.Text = GridOperatori.Columns(7).HeaderText
        objApp.Cells(2, 9).Characters.Text = GridOperatori.Columns(8).HeaderText
        objApp.Cells(2, 10).Characters.Text = GridOperatori.Columns(9).HeaderText
        objApp.Cells(2, 11).Characters.Text = GridOperatori.Columns(10).HeaderText
        objApp.Cells(2, 12).Characters.Text = GridOperatori.Columns(11).HeaderText

        ' A width of exactly 180 for grid column 12 switches on sheet columns 13 to 15 for grid
        ' columns 12 to 14; the same test is repeated for the column widths and for each data row,
        ' so all three places must change together.
        If GridOperatori.Columns(12).Width = 180 Then
            objApp.Cells(2, 13).Characters.Text = GridOperatori.Columns(12).HeaderText
            objApp.Cells(2, 14).Characters.Text = GridOperatori.Columns(13).HeaderText
            objApp.Cells(2, 15).Characters.Text = GridOperatori.Columns(14).HeaderText
            objApp.Range(objApp.Cells(1, 1), objApp.Cells(2, 15)).Font.Bold = True
        Else
            objApp.Range(objApp.Cells(1, 1), objApp.Cells(2, 12)).Font.Bold = True
        End If

        Dim righe As Integer = GridOperatori.RowCount() 'prendo numero reale di righe (che possono essere filtrate)

        'impostazioni colonne e styles
        objApp.Range(objApp.Cells(2, 1), objApp.Cells(riga + righe + 4, 15)).Font.Size = 8

        ' Label41 shows the total number of rows and Label40 the rows written so far, starting at
        ' zero.
        Label41.Text = righe
        Label40.Text = 0
        ' The named style is applied both to the title row and to the total row at the bottom.
        Dim oSt As Excel.Style = objApp.Application.ActiveWorkbook.Styles.Add("NewStyle")
        With oSt
            .Font.Bold = True
            .Interior.Color = ColorTranslator.ToOle(Color.DarkBlue)
            .Font.Color = ColorTranslator.ToOle(Color.White)
        End With

        'titolo

        objApp.Range(objApp.Cells(1, 1), objApp.Cells(1, 15)).Style = "NewStyle"
        objApp.Range(objApp.Cells(1, 1), objApp.Cells(1, 15)).RowHeight = 30
        objApp.Cells(1, 3).Characters.Text = "ELENCO CLIENTI" & FiltroRicerca

        objApp.Range(objApp.Cells(1, 1), objApp.Cells(1, 15)).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
        objApp.Range(objApp.Cells(2, 1), objApp.Cells(2, 15)).Borders.LineStyle = DataGridLineStyle.Solid
        objApp.Range(objApp.Cells(1, 1), objApp.Cells(1, 15)).MergeCells = True

        objApp.Range(objApp.Cells(1, 1), objApp.Cells(1, 1)).ColumnWidth = 4
        objApp.Range(objApp.Cells(1, 2), objApp.Cells(1, 2)).ColumnWidth = 25
        objApp.Range(objApp.Cells(1, 3), objApp.Cells(1, 3)).ColumnWidth = 20
        objApp.Range(objApp.Cells(1, 4), objApp.Cells(1, 4)).ColumnWidth = 5
        objApp.Range(objApp.Cells(1, 5), objApp.Cells(1, 5)).ColumnWidth = 18
        objApp.Range(objApp.Cells(1, 6), objApp.Cells(1, 6)).ColumnWidth = 3
        objApp.Range(objApp.Cells(1, 7), objApp.Cells(1, 7)).ColumnWidth = 10
        objApp.Range(objApp.Cells(1, 8), objApp.Cells(1, 8)).ColumnWidth = 14
        objApp.Range(objApp.Cells(1, 9), objApp.Cells(1, 9)).ColumnWidth = 12
        objApp.Range(objApp.Cells(1, 10), objApp.Cells(1, 10)).ColumnWidth = 15
        objApp.Range(objApp.Cells(1, 11), objApp.Cells(1, 11)).ColumnWidth = 15
        objApp.Range(objApp.Cells(1, 12), objApp.Cells(1, 12)).ColumnWidth = 20
        objApp.Range(objApp.Cells(1, 13), objApp.Cells(1, 13)).ColumnWidth = 5
        If GridOperatori.Columns(12).Width = 180 Then
            objApp.Range(objApp.Cells(1, 13), objApp.Cells(1, 13)).ColumnWidth = 10
            objApp.Range(objApp.Cells(1, 14), objApp.Cells(1, 14)).ColumnWidth = 10
            objApp.Range(objApp.Cells(1, 15), objApp.Cells(1, 15)).ColumnWidth = 10
        Else
            ' In the narrow layout, columns 14 and 15 are hidden by a zero width, while column 13
            ' keeps the width of 5 set just above.
            objApp.Range(objApp.Cells(1, 14), objApp.Cells(1, 14)).ColumnWidth = 0
            objApp.Range(objApp.Cells(1, 15), objApp.Cells(1, 15)).ColumnWidth = 0
        End If
        ' col runs over grid rows from 0, so grid row col lands on sheet row riga + col and is
        ' numbered col + 1.
        For col = 0 To GridOperatori.RowCount - 1
            objApp.Cells(riga + col, 1).Characters.Text = col + 1
            objApp.Cells(riga + col, 2).Characters.Text = GridOperatori.Rows(col).Cells(1).Value
            objApp.Cells(riga + col, 3).Characters.Text = GridOperatori.Rows(col).Cells(2).Value
            objApp.Cells(riga + col, 4).Characters.Text = GridOperatori.Rows(col).Cells(3).Value
            objApp.Cells(riga + col, 5).Characters.Text = GridOperatori.Rows(col).Cells(4).Value
            objApp.Cells(riga + col, 6).Characters.Text = GridOperatori.Rows(col).Cells(5).Value
            objApp.Cells(riga + col, 7).Characters.Text = GridOperatori.Rows(col).Cells(6).Value
            objApp.Cells(riga + col, 8).Characters.Text = GridOperatori.Rows(col).Cells(7).Value
            objApp.Cells(riga + col, 9).Characters.Text = GridOperatori.Rows(col).Cells(8).Value
            objApp.Cells(riga + col, 10).Characters.Text = GridOperatori.Rows(col).Cells(9).Value
            objApp.Cells(riga + col, 11).Characters.Text = GridOperatori.Rows(col).Cells(10).Value
            objApp.Cells(riga + col, 12).Characters.Text = GridOperatori.Rows(col).Cells(11).Value
            ' In the narrow layout, sheet column 13 gets grid column 14; in the wide layout, the
            ' block below overwrites it with grid column 12 and moves grid column 14 to sheet
            ' column 15.
            objApp.Cells(riga + col, 13).Characters.Text = GridOperatori.Rows(col).Cells(14).Value

            If GridOperatori.Columns(12).Width = 180 Then
                objApp.Cells(riga + col, 13).Characters.Text = GridOperatori.Rows(col).Cells(12).Value
                objApp.Cells(riga + col, 14).Characters.Text = GridOperatori.Rows(col).Cells(13).Value
                objApp.Cells(riga + col, 15).Characters.Text = GridOperatori.Rows(col).Cells(14).Value
            End If
            Label41.Text = righe
            Label40.Text = col + 1
        Next

        ' After the loop, col equals the row count, so riga + col is the row just below the last
        ' data row: with 5 grid rows, data fills rows 3 to 7 and riga + col is 8. With an empty
        ' grid, col stays 0 and that row is 3.
        objApp.Range(objApp.Cells(1, 1), objApp.Cells(riga + col + 4, 1)).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
        objApp.Range(objApp.Cells(1, 1), objApp.Cells(riga + col + 4, 15)).VerticalAlignment = Excel.XlHAlign.xlHAlignCenter

        objApp.Range(objApp.Cells(1, 2), objApp.Cells(riga + col, 2)).HorizontalAlignment = Excel.XlHAlign.xlHAlignLeft
        objApp.Range(objApp.Cells(1, 3), objApp.Cells(riga + col, 3)).HorizontalAlignment = Excel.XlHAlign.xlHAlignLeft
        objApp.Range(objApp.Cells(1, 4), objApp.Cells(riga + col, 4)).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter

        objApp.Range(objApp.Cells(1, 5), objApp.Cells(riga + col, 5)).HorizontalAlignment = Excel.XlHAlign.xlHAlignLeft
        objApp.Range(objApp.Cells(1, 6), objApp.Cells(riga + col, 6)).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter

        objApp.Range(objApp.Cells(1, 2), objApp.Cells(riga + col, 2)).WrapText = True
        objApp.Range(objApp.Cells(1, 3), objApp.Cells(riga + col, 3)).WrapText = True
        objApp.Range(objApp.Cells(1, 5), objApp.Cells(riga + col, 5)).WrapText = True
        objApp.Range(objApp.Cells(1, 8), objApp.Cells(riga + col, 15)).WrapText = True

        ' The row below the data becomes the total row, holding the grid's row count in column 1
        ' and styled like the title.
        objApp.Cells(riga + col + 1, 1).Characters.Text = GridOperatori.Rows.Count

        objApp.Range(objApp.Cells(riga + col + 1, 1), objApp.Cells(riga + col + 1, 1)).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
        objApp.Range(objApp.Cells(riga + col + 1, 1), objApp.Cells(riga + col + 1, 15)).Style = "NewStyle"
        objApp.Range(objApp.Cells(riga + col + 1, 1), objApp.Cells(riga + col + 1, 15)).RowHeight = 30
        objApp.Range(objApp.Cells(riga + col + 1, 1), objApp.Cells(riga + col + 1, 15)).VerticalAlignment = Excel.XlHAlign.xlHAlignCenter
        objApp.Range(objApp.Cells(riga + col + 1, 1), objApp.Cells(riga + col + 1, 15)).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter


        ' Handing control to the user keeps Excel open after this method drops its references to
        ' the sheet and workbook.
        objApp.UserControl = True

        objSheet = Nothing
        objBook = Nothing

        Cursor.Current = curXls
    End Sub

End Class
