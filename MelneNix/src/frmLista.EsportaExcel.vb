' Exports whichever of the form's two grids is visible into a new, visible Excel workbook, driving
' Excel through late-bound COM automation. A single click handler builds the sheet in three parts.
' Row 1 is a merged, bold, light-gray title made from two labels and an optional date range. Row 2
' holds wrapped, bordered column headers copied from the grid, and row 3 onward holds the grid's
' cell values copied row by row. The order grid exports seven columns and writes a document count
' below the data, while the budget grid exports twenty columns with per-column alignment; Excel is
' then handed to the user with the workbook still open.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports EASendMail
Imports ADODB
Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs both export blocks in sequence, each guarded only by its grid's Visible flag; both
    ''' write to the same sheet starting at the same rows, and the locals j, r and cont are shared
    ''' by the blocks and by the final font-size step.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click


        ' Holds the date-range suffix for the title; it stays empty unless the first date box has
        ' text.
        Dim frm As String = ""
        Dim cont As Integer = 0

        If txtData1.Text <> "" Then
            ' Only txtData1 is tested, so txtData2 is appended as is, even when it is empty.
            frm = frm & " - dal:  " & txtData1.Text & " al: " & txtData2.Text & ""
        End If

        ' Start Excel and get Application object. 
        Dim oXL As Excel.Application
        Dim oWB As Excel.Workbook
        Dim oSheet As Excel.Worksheet
        ' CreateObject starts a new Excel instance by ProgID, and making it visible right away
        ' lets the user watch each cell being written.
        oXL = CreateObject("Excel.Application")
        oXL.Visible = True

        ' Add a new workbook. 
        oWB = oXL.Workbooks.Add
        ' The new workbook's active sheet is also what oXL.Cells and oXL.Range address below, so
        ' every write through oXL lands on this sheet.
        oSheet = oWB.ActiveSheet
        ' Sets A1, the cell that later becomes the top-left of the merged title range, to an empty
        ' string.
        oSheet.Cells(1, 1).Value = ""

        'adesso trasformo la griglia in excel
        Dim j = 1

        ' Row 1 is the title and row 2 the headers, so data begins at r = 3 and grid row j is
        ' written to sheet row r + j.
        Dim i = 1
        Dim r As Integer = 3


        'intestazione

        If GridListaOrdini.Visible = True Then

            ' Header texts come from grid columns 1 to 7, so grid column 0 is not exported and
            ' sheet column n shows grid column n.
            oXL.Cells(2, 1).Characters.Text = GridListaOrdini.Columns(1).HeaderCell.Value
            oXL.Cells(2, 2).Characters.Text = GridListaOrdini.Columns(2).HeaderCell.Value
            oXL.Cells(2, 3).Characters.Text = GridListaOrdini.Columns(3).HeaderCell.Value
            oXL.Cells(2, 4).Characters.Text = GridListaOrdini.Columns(4).HeaderCell.Value
            oXL.Cells(2, 5).Characters.Text = GridListaOrdini.Columns(5).HeaderCell.Value
            oXL.Cells(2, 6).Characters.Text = GridListaOrdini.Columns(6).HeaderCell.Value
            oXL.Cells(2, 7).Characters.Text = GridListaOrdini.Columns(7).HeaderCell.Value

            oXL.Range(oXL.Cells(2, 1), oXL.Cells(2, 7)).WrapText = True

            oXL.Range(oXL.Cells(1, 1), oXL.Cells(2, 7)).Font.Bold = True

            ' Registers a workbook-level named style (bold with a light-gray fill, converted to an
            ' OLE color) and applies it to the title row by name.
            Dim mystyle = oXL.Application.ActiveWorkbook.Styles.Add("NewStyle")
            mystyle.Font.Bold = True
            mystyle.Interior.Color = ColorTranslator.ToOle(Color.LightGray)
            oXL.Range(oXL.Cells(1, 1), oXL.Cells(1, 7)).Style = "NewStyle"

            ' Composes the title text from Label1, Label2 and the date suffix built at the top of
            ' the handler.
            oXL.Cells(1, 3).Characters.Text = Label1.Text & " " & Label2.Text & frm


            oXL.Range(oXL.Cells(1, 1), oXL.Cells(1, 7)).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter

            oXL.Range(oXL.Cells(2, 1), oXL.Cells(2, 7)).Borders.LineStyle = DataGridLineStyle.Solid


            ' larghezze
            oXL.Range(oXL.Cells(1, 1), oXL.Cells(1, 7)).MergeCells = True
            ' ColumnWidth set through a single cell in row 1 applies to that whole column, so
            ' these lines size columns A to G for every row.
            oXL.Range(oXL.Cells(1, 1), oXL.Cells(1, 1)).ColumnWidth = 4
            oXL.Range(oXL.Cells(1, 2), oXL.Cells(1, 2)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 3), oXL.Cells(1, 3)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 4), oXL.Cells(1, 4)).ColumnWidth = 20
            oXL.Range(oXL.Cells(1, 5), oXL.Cells(1, 5)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 6), oXL.Cells(1, 6)).ColumnWidth = 25
            oXL.Range(oXL.Cells(1, 7), oXL.Cells(1, 7)).ColumnWidth = 5


            'inserimento dei dati'


            For j = 0 To GridListaOrdini.RowCount - 1

                ' Each row value is written as text through Characters.Text, so values arrive in
                ' Excel as they appear in the grid rather than as typed numbers or dates.
                oXL.Cells(r + j, 1).Characters.Text = GridListaOrdini.Rows(j).Cells(1).Value

                ' Counts a row only when its first exported cell is non-empty; with the late-bound
                ' comparison, Nothing compares equal to "", so empty cells are not counted either.
                If GridListaOrdini.Rows(j).Cells(1).Value <> "" Then

                    cont = cont + 1

                End If


                oXL.Cells(r + j, 2).Characters.Text = GridListaOrdini.Rows(j).Cells(2).Value
                oXL.Cells(r + j, 3).Characters.Text = GridListaOrdini.Rows(j).Cells(3).Value
                oXL.Cells(r + j, 4).Characters.Text = GridListaOrdini.Rows(j).Cells(4).Value
                oXL.Cells(r + j, 5).Characters.Text = GridListaOrdini.Rows(j).Cells(5).Value
                oXL.Cells(r + j, 6).Characters.Text = GridListaOrdini.Rows(j).Cells(6).Value
                oXL.Cells(r + j, 7).Characters.Text = GridListaOrdini.Rows(j).Cells(7).Value

                ' Only columns 4 and 6, the two widest (20 and 25), wrap their text, so long
                ' entries grow the row height instead of spilling over.
                oXL.Range(oXL.Cells(r + j, 4), oXL.Cells(r + j, 4)).WrapText = True
                oXL.Range(oXL.Cells(r + j, 6), oXL.Cells(r + j, 6)).WrapText = True


                ' Columns 1 to 3 are centered, 4 and 6 left-aligned, 5 right-aligned and 7
                ' centered, one data row at a time.
                oXL.Range(oXL.Cells(r + j, 1), oXL.Cells(r + j, 3)).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                oXL.Range(oXL.Cells(r + j, 4), oXL.Cells(r + j, 4)).HorizontalAlignment = Excel.XlHAlign.xlHAlignLeft
                oXL.Range(oXL.Cells(r + j, 5), oXL.Cells(r + j, 5)).HorizontalAlignment = Excel.XlHAlign.xlHAlignRight
                oXL.Range(oXL.Cells(r + j, 6), oXL.Cells(r + j, 6)).HorizontalAlignment = Excel.XlHAlign.xlHAlignLeft
                oXL.Range(oXL.Cells(r + j, 7), oXL.Cells(r + j, 7)).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter

                oXL.Range(oXL.Cells(r + j, 1), oXL.Cells(r + j, 7)).Borders.LineStyle = DataGridLineStyle.Solid

            Next

            ' After the For loop j equals RowCount, so with 5 grid rows the data ends at row 3+4 =
            ' 7, row 8 stays empty, and the count goes to row 3+5+1 = 9.
            oXL.Cells(r + j + 1, 1).Characters.Text = "Num.Documenti: " & cont

        End If


        ' grglia budget ordini '

        If DataGridBudgetO.Visible = True Then


            'intestazione

            oXL.Cells(2, 1).Characters.Text = DataGridBudgetO.Columns(0).HeaderCell.Value
            ' Unlike the order grid, the budget grid is exported from column 0, so sheet column n
            ' shows grid column n-1 for all twenty columns.
            oXL.Cells(2, 2).Characters.Text = DataGridBudgetO.Columns(1).HeaderCell.Value
            oXL.Cells(2, 3).Characters.Text = DataGridBudgetO.Columns(2).HeaderCell.Value
            oXL.Cells(2, 4).Characters.Text = DataGridBudgetO.Columns(3).HeaderCell.Value
            oXL.Cells(2, 5).Characters.Text = DataGridBudgetO.Columns(4).HeaderCell.Value
            oXL.Cells(2, 6).Characters.Text = DataGridBudgetO.Columns(5).HeaderCell.Value
            oXL.Cells(2, 7).Characters.Text = DataGridBudgetO.Columns(6).HeaderCell.Value
            oXL.Cells(2, 8).Characters.Text = DataGridBudgetO.Columns(7).HeaderCell.Value
            oXL.Cells(2, 9).Characters.Text = DataGridBudgetO.Columns(8).HeaderCell.Value
            oXL.Cells(2, 10).Characters.Text = DataGridBudgetO.Columns(9).HeaderCell.Value
            oXL.Cells(2, 11).Characters.Text = DataGridBudgetO.Columns(10).HeaderCell.Value
            oXL.Cells(2, 12).Characters.Text = DataGridBudgetO.Columns(11).HeaderCell.Value
            oXL.Cells(2, 13).Characters.Text = DataGridBudgetO.Columns(12).HeaderCell.Value
            oXL.Cells(2, 14).Characters.Text = DataGridBudgetO.Columns(13).HeaderCell.Value
            oXL.Cells(2, 15).Characters.Text = DataGridBudgetO.Columns(14).HeaderCell.Value
            oXL.Cells(2, 16).Characters.Text = DataGridBudgetO.Columns(15).HeaderCell.Value
            oXL.Cells(2, 17).Characters.Text = DataGridBudgetO.Columns(16).HeaderCell.Value
            oXL.Cells(2, 18).Characters.Text = DataGridBudgetO.Columns(17).HeaderCell.Value
            oXL.Cells(2, 19).Characters.Text = DataGridBudgetO.Columns(18).HeaderCell.Value
            oXL.Cells(2, 20).Characters.Text = DataGridBudgetO.Columns(19).HeaderCell.Value

            oXL.Range(oXL.Cells(2, 1), oXL.Cells(2, 20)).WrapText = True

            oXL.Range(oXL.Cells(1, 1), oXL.Cells(2, 20)).Font.Bold = True

            ' Applies the same named style as the order block, here stretched over the twenty
            ' title cells.
            Dim mystyle = oXL.Application.ActiveWorkbook.Styles.Add("NewStyle")
            mystyle.Font.Bold = True
            mystyle.Interior.Color = ColorTranslator.ToOle(Color.LightGray)
            oXL.Range(oXL.Cells(1, 1), oXL.Cells(1, 20)).Style = "NewStyle"

            oXL.Cells(1, 3).Characters.Text = Label1.Text & " " & Label2.Text & frm

            oXL.Range(oXL.Cells(2, 1), oXL.Cells(2, 20)).Borders.LineStyle = DataGridLineStyle.Solid

            ' Merges the title row across all twenty columns; the widths below are again set
            ' through row-1 cells and apply to whole columns.
            oXL.Range(oXL.Cells(1, 1), oXL.Cells(1, 20)).MergeCells = True

            ' Column 1 is widest (15), and from column 2 on widths mostly alternate 8 and 4,
            ' except column 10 at 9 and column 11 at 8.
            oXL.Range(oXL.Cells(1, 1), oXL.Cells(1, 1)).ColumnWidth = 15
            oXL.Range(oXL.Cells(1, 2), oXL.Cells(1, 2)).ColumnWidth = 8
            oXL.Range(oXL.Cells(1, 3), oXL.Cells(1, 3)).ColumnWidth = 4
            oXL.Range(oXL.Cells(1, 4), oXL.Cells(1, 4)).ColumnWidth = 8
            oXL.Range(oXL.Cells(1, 5), oXL.Cells(1, 5)).ColumnWidth = 4
            oXL.Range(oXL.Cells(1, 6), oXL.Cells(1, 6)).ColumnWidth = 8
            oXL.Range(oXL.Cells(1, 7), oXL.Cells(1, 7)).ColumnWidth = 4
            oXL.Range(oXL.Cells(1, 8), oXL.Cells(1, 8)).ColumnWidth = 8
            oXL.Range(oXL.Cells(1, 9), oXL.Cells(1, 9)).ColumnWidth = 4
            oXL.Range(oXL.Cells(1, 10), oXL.Cells(1, 10)).ColumnWidth = 9
            oXL.Range(oXL.Cells(1, 11), oXL.Cells(1, 11)).ColumnWidth = 8
            oXL.Range(oXL.Cells(1, 12), oXL.Cells(1, 12)).ColumnWidth = 4
            oXL.Range(oXL.Cells(1, 13), oXL.Cells(1, 13)).ColumnWidth = 8
            oXL.Range(oXL.Cells(1, 14), oXL.Cells(1, 14)).ColumnWidth = 4
            oXL.Range(oXL.Cells(1, 15), oXL.Cells(1, 15)).ColumnWidth = 8
            oXL.Range(oXL.Cells(1, 16), oXL.Cells(1, 16)).ColumnWidth = 4
            oXL.Range(oXL.Cells(1, 17), oXL.Cells(1, 17)).ColumnWidth = 8
            oXL.Range(oXL.Cells(1, 18), oXL.Cells(1, 18)).ColumnWidth = 4
            oXL.Range(oXL.Cells(1, 19), oXL.Cells(1, 19)).ColumnWidth = 8
            oXL.Range(oXL.Cells(1, 20), oXL.Cells(1, 20)).ColumnWidth = 4
            'inserimento dei dati'

            For j = 0 To DataGridBudgetO.RowCount - 1

                ' Grid row j goes to sheet row 3 + j, the same row layout as in the order block.
                oXL.Cells(r + j, 1).Characters.Text = DataGridBudgetO.Rows(j).Cells(0).Value

                ' The count tests grid cell 1, the second exported column, rather than the first;
                ' cont is not written to the sheet in this block.
                If DataGridBudgetO.Rows(j).Cells(1).Value <> "" Then

                    cont = cont + 1

                End If

                oXL.Cells(r + j, 2).Characters.Text = DataGridBudgetO.Rows(j).Cells(1).Value
                oXL.Cells(r + j, 3).Characters.Text = DataGridBudgetO.Rows(j).Cells(2).Value
                oXL.Cells(r + j, 4).Characters.Text = DataGridBudgetO.Rows(j).Cells(3).Value
                oXL.Cells(r + j, 5).Characters.Text = DataGridBudgetO.Rows(j).Cells(4).Value
                oXL.Cells(r + j, 6).Characters.Text = DataGridBudgetO.Rows(j).Cells(5).Value
                oXL.Cells(r + j, 7).Characters.Text = DataGridBudgetO.Rows(j).Cells(6).Value
                oXL.Cells(r + j, 8).Characters.Text = DataGridBudgetO.Rows(j).Cells(7).Value
                oXL.Cells(r + j, 9).Characters.Text = DataGridBudgetO.Rows(j).Cells(8).Value
                oXL.Cells(r + j, 10).Characters.Text = DataGridBudgetO.Rows(j).Cells(9).Value
                oXL.Cells(r + j, 11).Characters.Text = DataGridBudgetO.Rows(j).Cells(10).Value
                oXL.Cells(r + j, 12).Characters.Text = DataGridBudgetO.Rows(j).Cells(11).Value
                oXL.Cells(r + j, 13).Characters.Text = DataGridBudgetO.Rows(j).Cells(12).Value
                oXL.Cells(r + j, 14).Characters.Text = DataGridBudgetO.Rows(j).Cells(13).Value
                oXL.Cells(r + j, 15).Characters.Text = DataGridBudgetO.Rows(j).Cells(14).Value
                oXL.Cells(r + j, 16).Characters.Text = DataGridBudgetO.Rows(j).Cells(15).Value
                oXL.Cells(r + j, 17).Characters.Text = DataGridBudgetO.Rows(j).Cells(16).Value
                oXL.Cells(r + j, 18).Characters.Text = DataGridBudgetO.Rows(j).Cells(17).Value
                oXL.Cells(r + j, 19).Characters.Text = DataGridBudgetO.Rows(j).Cells(18).Value
                oXL.Cells(r + j, 20).Characters.Text = DataGridBudgetO.Rows(j).Cells(19).Value

            Next

            'principale
            oXL.Range(oXL.Cells(1, 1), oXL.Cells(r + j, 1)).HorizontalAlignment = Excel.XlHAlign.xlHAlignLeft

            'interni

            oXL.Range(oXL.Cells(1, 2), oXL.Cells(r + j, 2)).HorizontalAlignment = Excel.XlHAlign.xlHAlignRight

            ' Across the remaining columns, even columns are mostly right-aligned and odd columns
            ' centered, except columns 10 and 11, which are both right-aligned.
            oXL.Range(oXL.Cells(1, 3), oXL.Cells(r + j, 3)).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter

            oXL.Range(oXL.Cells(1, 4), oXL.Cells(r + j, 4)).HorizontalAlignment = Excel.XlHAlign.xlHAlignRight

            oXL.Range(oXL.Cells(1, 5), oXL.Cells(r + j, 5)).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter

            oXL.Range(oXL.Cells(1, 6), oXL.Cells(r + j, 6)).HorizontalAlignment = Excel.XlHAlign.xlHAlignRight
            oXL.Range(oXL.Cells(1, 7), oXL.Cells(r + j, 7)).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter

            oXL.Range(oXL.Cells(1, 8), oXL.Cells(r + j, 8)).HorizontalAlignment = Excel.XlHAlign.xlHAlignRight
            oXL.Range(oXL.Cells(1, 9), oXL.Cells(r + j, 9)).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter


            oXL.Range(oXL.Cells(1, 10), oXL.Cells(r + j, 10)).HorizontalAlignment = Excel.XlHAlign.xlHAlignRight
            oXL.Range(oXL.Cells(1, 11), oXL.Cells(r + j, 11)).HorizontalAlignment = Excel.XlHAlign.xlHAlignRight


            oXL.Range(oXL.Cells(1, 12), oXL.Cells(r + j, 12)).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            oXL.Range(oXL.Cells(1, 13), oXL.Cells(r + j, 13)).HorizontalAlignment = Excel.XlHAlign.xlHAlignRight


            oXL.Range(oXL.Cells(1, 14), oXL.Cells(r + j, 14)).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            oXL.Range(oXL.Cells(1, 15), oXL.Cells(r + j, 15)).HorizontalAlignment = Excel.XlHAlign.xlHAlignRight

            oXL.Range(oXL.Cells(1, 16), oXL.Cells(r + j, 16)).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            oXL.Range(oXL.Cells(1, 17), oXL.Cells(r + j, 17)).HorizontalAlignment = Excel.XlHAlign.xlHAlignRight


            oXL.Range(oXL.Cells(1, 18), oXL.Cells(r + j, 18)).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            oXL.Range(oXL.Cells(1, 19), oXL.Cells(r + j, 19)).HorizontalAlignment = Excel.XlHAlign.xlHAlignRight


            oXL.Range(oXL.Cells(1, 20), oXL.Cells(r + j, 20)).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter

            ' Sets a fixed 30-point height for the header row and every data row, down to the same
            ' r + j bound used above.
            oXL.Range(oXL.Cells(2, 1), oXL.Cells(r + j, 20)).RowHeight = 30
            ' Sets vertical alignment, passing the center member of the horizontal-alignment enum.
            oXL.Range(oXL.Cells(2, 1), oXL.Cells(r + j, 20)).VerticalAlignment = Excel.XlHAlign.xlHAlignCenter
            ' Because this runs after the per-column settings, it replaces their horizontal
            ' alignment for rows 2 onward, so the per-column choices stay in effect only on row 1.
            oXL.Range(oXL.Cells(2, 1), oXL.Cells(r + j, 20)).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter

        End If


        ' The bottom row is r + j + r + j + 3, with j left by whichever loop ran last; with 5 rows
        ' that is 3+5+3+5+3 = 19, and if neither grid was visible j is still 1, giving row 11. All
        ' twenty columns get 8-point text.
        oXL.Range(oXL.Cells(1, 1), oXL.Cells(r + j + r + j + 3, 20)).Font.Size = 8

        ' Setting UserControl hands the instance to the user, so Excel stays open after the
        ' references below are released.
        oXL.UserControl = True

        ' Release object references. 
        oSheet = Nothing
        oWB = Nothing
        oXL = Nothing

    End Sub


End Class
