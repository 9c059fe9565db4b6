' Exports the rows of GridOrdini into a new, visible Excel workbook through COM interop. Row 1
' holds a gray title line, row 2 the column headers, and each grid row becomes one sheet row
' starting at row 3. Label64's visibility picks the layout throughout: hidden gives a wide sheet
' of grid columns 1 to 70, visible gives a narrow sheet of columns 1 to 15, and each header,
' width, alignment and border step branches on it again. CheckBox1 to CheckBox3 only decide which
' header cells in row 2 get text. The workbook is left open and unsaved for the user, and the
' saved cursor is restored at the end.
Imports System.Data.SqlClient
Imports System.Runtime
Imports System.Security.Cryptography
Imports Microsoft.Office.Interop
Imports EASendMail
Imports System.Windows.Forms.DataVisualization.Charting
Imports FastReport
Imports FastReport.Design
Imports FastReport.Utils
Imports FastReport.Data
Imports MySql.Data.MySqlClient
Imports Microsoft.Office.Interop.Excel

Partial Public Class frmVelinatura1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds the whole sheet in one pass: title text, headers, formatting, column widths, one
    ''' sheet row per grid row, then a row-count footer. Every write goes through xlApp.Cells and
    ''' xlApp.Range, which target the active sheet of the active workbook. That is the sheet just
    ''' created, so the export depends on that workbook staying active while the method runs.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs)
        ' Filter description appended to the title in row 1. Each non-empty field adds a " -
        ' Label: value" piece in a fixed order. For example, cbCliente "X" plus txtData1 "A" and
        ' txtData2 "B" gives " - Cliente: X - dal:  A al: B".
        Dim Filtro1 As String = ""
        If cbMandante.Text <> "" Then Filtro1 &= " - Mandante: " & cbMandante.Text
        If cbCliente.Text <> "" Then Filtro1 &= " - Cliente: " & cbCliente.Text

        If cbAgente.Text <> "" Then Filtro1 &= " - Agente: " & cbAgente.Text
        ' txtData2 appears only together with txtData1. If only the second date box is filled, no
        ' date range is added, and if only the first is filled the text ends with " al: " and
        ' nothing after it.
        If txtData1.Text <> "" Then Filtro1 &= " - dal:  " & txtData1.Text & " al: " & txtData2.Text

        ' Excel is made visible before any cell is written, so the user watches the sheet fill and
        ' the instance stays on screen after the method returns.
        Dim xlApp As New Excel.Application
        xlApp.Visible = True
        ' Creo una nuova cartella di lavoro
        Dim xlWb As Excel.Workbook
        xlWb = xlApp.Workbooks.Add()

        ' Scelgo il primo dei fogli di lavoro
        ' Potrei ovviamente scegliere qualsiasi
        ' altro tra quelli disponibili
        Dim xlWs As Excel.Worksheet
        ' A new workbook's active sheet is its first sheet; this reference is used only for the
        ' blank write into A1 below.
        xlWs = xlWb.ActiveSheet()

        ' Clears A1, which is the upper-left cell of the title range that is later styled and
        ' merged.
        xlWs.Cells(1, 1).Value = ""
        Dim i, j, vr As Integer
        i = 1
        j = 1
        ' vr is the first data row: row 1 is the title and row 2 the headers, so grid row j lands
        ' on sheet row vr + j.
        vr = 3
        ' The current cursor is saved so it can be put back once the export finishes; the wait
        ' cursor stays up while Excel is filled cell by cell.
        Dim cr As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor


        ' Headers for sheet columns 1 to 6 are written in every case. Grid column 0 is never
        ' exported, so sheet column k lines up with grid column k from 1 upward.
        xlApp.Cells(2, 1).Characters.Text = GridOrdini.Columns.Item(1).HeaderCell.Value
        xlApp.Cells(2, 2).Characters.Text = GridOrdini.Columns.Item(2).HeaderCell.Value
        xlApp.Cells(2, 3).Characters.Text = GridOrdini.Columns.Item(3).HeaderCell.Value
        xlApp.Cells(2, 4).Characters.Text = GridOrdini.Columns.Item(4).HeaderCell.Value
        xlApp.Cells(2, 5).Characters.Text = GridOrdini.Columns.Item(5).HeaderCell.Value
        xlApp.Cells(2, 6).Characters.Text = GridOrdini.Columns.Item(6).HeaderCell.Value

        ' CheckBox1 adds headers 7 to 9. In the wide layout it also writes every header from 10 to
        ' 70 and then jumps past the other checkbox blocks, so CheckBox2 and CheckBox3 have no
        ' effect in that case.
        If CheckBox1.Checked = True Then
            xlApp.Cells(2, 7).Characters.Text = GridOrdini.Columns.Item(7).HeaderCell.Value
            xlApp.Cells(2, 8).Characters.Text = GridOrdini.Columns.Item(8).HeaderCell.Value
            xlApp.Cells(2, 9).Characters.Text = GridOrdini.Columns.Item(9).HeaderCell.Value
            ' Wide layout: all 70 headers are filled here, so nothing the later blocks would add
            ' is missing.
            If Label64.Visible = False Then
                xlApp.Cells(2, 10).Characters.Text = GridOrdini.Columns.Item(10).HeaderCell.Value
                xlApp.Cells(2, 11).Characters.Text = GridOrdini.Columns.Item(11).HeaderCell.Value
                xlApp.Cells(2, 12).Characters.Text = GridOrdini.Columns.Item(12).HeaderCell.Value
                xlApp.Cells(2, 13).Characters.Text = GridOrdini.Columns.Item(13).HeaderCell.Value
                xlApp.Cells(2, 14).Characters.Text = GridOrdini.Columns.Item(14).HeaderCell.Value
                xlApp.Cells(2, 15).Characters.Text = GridOrdini.Columns.Item(15).HeaderCell.Value
                xlApp.Cells(2, 16).Characters.Text = GridOrdini.Columns.Item(16).HeaderCell.Value
                xlApp.Cells(2, 17).Characters.Text = GridOrdini.Columns.Item(17).HeaderCell.Value
                xlApp.Cells(2, 18).Characters.Text = GridOrdini.Columns.Item(18).HeaderCell.Value
                xlApp.Cells(2, 19).Characters.Text = GridOrdini.Columns.Item(19).HeaderCell.Value
                xlApp.Cells(2, 20).Characters.Text = GridOrdini.Columns.Item(20).HeaderCell.Value
                xlApp.Cells(2, 21).Characters.Text = GridOrdini.Columns.Item(21).HeaderCell.Value
                xlApp.Cells(2, 22).Characters.Text = GridOrdini.Columns.Item(22).HeaderCell.Value
                xlApp.Cells(2, 23).Characters.Text = GridOrdini.Columns.Item(23).HeaderCell.Value
                xlApp.Cells(2, 24).Characters.Text = GridOrdini.Columns.Item(24).HeaderCell.Value
                xlApp.Cells(2, 25).Characters.Text = GridOrdini.Columns.Item(25).HeaderCell.Value
                xlApp.Cells(2, 26).Characters.Text = GridOrdini.Columns.Item(26).HeaderCell.Value
                xlApp.Cells(2, 27).Characters.Text = GridOrdini.Columns.Item(27).HeaderCell.Value
                xlApp.Cells(2, 28).Characters.Text = GridOrdini.Columns.Item(28).HeaderCell.Value
                xlApp.Cells(2, 29).Characters.Text = GridOrdini.Columns.Item(29).HeaderCell.Value
                xlApp.Cells(2, 30).Characters.Text = GridOrdini.Columns.Item(30).HeaderCell.Value
                xlApp.Cells(2, 31).Characters.Text = GridOrdini.Columns.Item(31).HeaderCell.Value
                xlApp.Cells(2, 32).Characters.Text = GridOrdini.Columns.Item(32).HeaderCell.Value
                xlApp.Cells(2, 33).Characters.Text = GridOrdini.Columns.Item(33).HeaderCell.Value
                xlApp.Cells(2, 34).Characters.Text = GridOrdini.Columns.Item(34).HeaderCell.Value
                xlApp.Cells(2, 35).Characters.Text = GridOrdini.Columns.Item(35).HeaderCell.Value
                xlApp.Cells(2, 36).Characters.Text = GridOrdini.Columns.Item(36).HeaderCell.Value
                xlApp.Cells(2, 37).Characters.Text = GridOrdini.Columns.Item(37).HeaderCell.Value
                xlApp.Cells(2, 38).Characters.Text = GridOrdini.Columns.Item(38).HeaderCell.Value
                xlApp.Cells(2, 39).Characters.Text = GridOrdini.Columns.Item(39).HeaderCell.Value
                xlApp.Cells(2, 40).Characters.Text = GridOrdini.Columns.Item(40).HeaderCell.Value
                xlApp.Cells(2, 41).Characters.Text = GridOrdini.Columns.Item(41).HeaderCell.Value
                xlApp.Cells(2, 42).Characters.Text = GridOrdini.Columns.Item(42).HeaderCell.Value
                xlApp.Cells(2, 43).Characters.Text = GridOrdini.Columns.Item(43).HeaderCell.Value
                xlApp.Cells(2, 44).Characters.Text = GridOrdini.Columns.Item(44).HeaderCell.Value
                xlApp.Cells(2, 45).Characters.Text = GridOrdini.Columns.Item(45).HeaderCell.Value
                xlApp.Cells(2, 46).Characters.Text = GridOrdini.Columns.Item(46).HeaderCell.Value
                xlApp.Cells(2, 47).Characters.Text = GridOrdini.Columns.Item(47).HeaderCell.Value
                xlApp.Cells(2, 48).Characters.Text = GridOrdini.Columns.Item(48).HeaderCell.Value
                xlApp.Cells(2, 49).Characters.Text = GridOrdini.Columns.Item(49).HeaderCell.Value
                xlApp.Cells(2, 50).Characters.Text = GridOrdini.Columns.Item(50).HeaderCell.Value
                xlApp.Cells(2, 51).Characters.Text = GridOrdini.Columns.Item(51).HeaderCell.Value
                xlApp.Cells(2, 52).Characters.Text = GridOrdini.Columns.Item(52).HeaderCell.Value
                xlApp.Cells(2, 53).Characters.Text = GridOrdini.Columns.Item(53).HeaderCell.Value
                xlApp.Cells(2, 54).Characters.Text = GridOrdini.Columns.Item(54).HeaderCell.Value
                xlApp.Cells(2, 55).Characters.Text = GridOrdini.Columns.Item(55).HeaderCell.Value
                xlApp.Cells(2, 56).Characters.Text = GridOrdini.Columns.Item(56).HeaderCell.Value
                xlApp.Cells(2, 57).Characters.Text = GridOrdini.Columns.Item(57).HeaderCell.Value
                xlApp.Cells(2, 58).Characters.Text = GridOrdini.Columns.Item(58).HeaderCell.Value
                xlApp.Cells(2, 59).Characters.Text = GridOrdini.Columns.Item(59).HeaderCell.Value
                xlApp.Cells(2, 60).Characters.Text = GridOrdini.Columns.Item(60).HeaderCell.Value
                xlApp.Cells(2, 61).Characters.Text = GridOrdini.Columns.Item(61).HeaderCell.Value
                xlApp.Cells(2, 62).Characters.Text = GridOrdini.Columns.Item(62).HeaderCell.Value
                xlApp.Cells(2, 63).Characters.Text = GridOrdini.Columns.Item(63).HeaderCell.Value
                xlApp.Cells(2, 64).Characters.Text = GridOrdini.Columns.Item(64).HeaderCell.Value
                xlApp.Cells(2, 65).Characters.Text = GridOrdini.Columns.Item(65).HeaderCell.Value
                xlApp.Cells(2, 66).Characters.Text = GridOrdini.Columns.Item(66).HeaderCell.Value
                xlApp.Cells(2, 67).Characters.Text = GridOrdini.Columns.Item(67).HeaderCell.Value
                xlApp.Cells(2, 68).Characters.Text = GridOrdini.Columns.Item(68).HeaderCell.Value
                xlApp.Cells(2, 69).Characters.Text = GridOrdini.Columns.Item(69).HeaderCell.Value
                xlApp.Cells(2, 70).Characters.Text = GridOrdini.Columns.Item(70).HeaderCell.Value

                ' Header formatting spans all 70 columns here. The GoTo below skips the 15-column
                ' formatting that the other paths get after the checkbox blocks.
                xlApp.Range(xlApp.Cells(2, 1), xlApp.Cells(2, 70)).WrapText = True
                xlApp.Range(xlApp.Cells(1, 1), xlApp.Cells(2, 70)).Font.Bold = True
                xlApp.Range(xlApp.Cells(1, 1), xlApp.Cells(2, 70)).Font.Size = 8
                ' Jumps straight to the title and style steps, bypassing the CheckBox2 and
                ' CheckBox3 blocks and the 15-column header formatting.
                GoTo uscita

            End If
        End If
        ' CheckBox2 adds headers 10 to 12, plus 22 to 33 in the wide layout. Blocks that are not
        ' chosen leave their header cells blank, while the data loop still writes those columns.
        If CheckBox2.Checked = True Then
            xlApp.Cells(2, 10).Characters.Text = GridOrdini.Columns.Item(10).HeaderCell.Value
            xlApp.Cells(2, 11).Characters.Text = GridOrdini.Columns.Item(11).HeaderCell.Value
            xlApp.Cells(2, 12).Characters.Text = GridOrdini.Columns.Item(12).HeaderCell.Value
            ' Only the wide layout has grid columns beyond 15, so the extra header group is tied
            ' to Label64 being hidden.
            If Label64.Visible = False Then
                xlApp.Cells(2, 22).Characters.Text = GridOrdini.Columns.Item(22).HeaderCell.Value
                xlApp.Cells(2, 23).Characters.Text = GridOrdini.Columns.Item(23).HeaderCell.Value
                xlApp.Cells(2, 24).Characters.Text = GridOrdini.Columns.Item(24).HeaderCell.Value
                xlApp.Cells(2, 25).Characters.Text = GridOrdini.Columns.Item(25).HeaderCell.Value
                xlApp.Cells(2, 26).Characters.Text = GridOrdini.Columns.Item(26).HeaderCell.Value
                xlApp.Cells(2, 27).Characters.Text = GridOrdini.Columns.Item(27).HeaderCell.Value
                xlApp.Cells(2, 28).Characters.Text = GridOrdini.Columns.Item(28).HeaderCell.Value
                xlApp.Cells(2, 29).Characters.Text = GridOrdini.Columns.Item(29).HeaderCell.Value
                xlApp.Cells(2, 30).Characters.Text = GridOrdini.Columns.Item(30).HeaderCell.Value
                xlApp.Cells(2, 31).Characters.Text = GridOrdini.Columns.Item(31).HeaderCell.Value
                xlApp.Cells(2, 32).Characters.Text = GridOrdini.Columns.Item(32).HeaderCell.Value
                xlApp.Cells(2, 33).Characters.Text = GridOrdini.Columns.Item(33).HeaderCell.Value

            End If
        End If
        ' CheckBox3 adds headers 13 to 15, plus 34 to 45 in the wide layout. The checkbox blocks
        ' do not exclude one another, so any combination fills the union of their columns.
        If CheckBox3.Checked = True Then
            xlApp.Cells(2, 13).Characters.Text = GridOrdini.Columns.Item(13).HeaderCell.Value
            xlApp.Cells(2, 14).Characters.Text = GridOrdini.Columns.Item(14).HeaderCell.Value
            xlApp.Cells(2, 15).Characters.Text = GridOrdini.Columns.Item(15).HeaderCell.Value
            ' Header group 34 to 45 exists only in the wide layout, just like 22 to 33 under
            ' CheckBox2.
            If Label64.Visible = False Then
                ' Like every other header line, sheet column k takes the header of grid column k.
                xlApp.Cells(2, 34).Characters.Text = GridOrdini.Columns.Item(34).HeaderCell.Value
                xlApp.Cells(2, 35).Characters.Text = GridOrdini.Columns.Item(35).HeaderCell.Value
                xlApp.Cells(2, 36).Characters.Text = GridOrdini.Columns.Item(36).HeaderCell.Value
                xlApp.Cells(2, 37).Characters.Text = GridOrdini.Columns.Item(37).HeaderCell.Value
                xlApp.Cells(2, 38).Characters.Text = GridOrdini.Columns.Item(38).HeaderCell.Value
                xlApp.Cells(2, 39).Characters.Text = GridOrdini.Columns.Item(39).HeaderCell.Value
                xlApp.Cells(2, 40).Characters.Text = GridOrdini.Columns.Item(40).HeaderCell.Value
                xlApp.Cells(2, 41).Characters.Text = GridOrdini.Columns.Item(41).HeaderCell.Value
                xlApp.Cells(2, 42).Characters.Text = GridOrdini.Columns.Item(42).HeaderCell.Value
                xlApp.Cells(2, 43).Characters.Text = GridOrdini.Columns.Item(43).HeaderCell.Value
                xlApp.Cells(2, 44).Characters.Text = GridOrdini.Columns.Item(44).HeaderCell.Value
                xlApp.Cells(2, 45).Characters.Text = GridOrdini.Columns.Item(45).HeaderCell.Value

            End If
        End If

        ' Reached by every path except wide with CheckBox1. It formats only columns 1 to 15 of
        ' rows 1 and 2, even in the wide layout, so wide headers from 16 up keep Excel's default
        ' wrap, weight and size.
        xlApp.Range(xlApp.Cells(2, 1), xlApp.Cells(2, 15)).WrapText = True
        xlApp.Range(xlApp.Cells(1, 1), xlApp.Cells(2, 15)).Font.Bold = True
        xlApp.Range(xlApp.Cells(1, 1), xlApp.Cells(2, 15)).Font.Size = 8
' Both header paths join here, and from this point the layout choice rests on Label64 alone.
uscita:


        Dim grdStyle As Excel.Style
        ' Registers a named workbook style, bold on light gray, so it can be applied by name to a
        ' range. Each click creates a new workbook, so the name is added once per workbook.
        grdStyle = xlApp.ActiveWorkbook.Styles.Add("NewStyle")
        grdStyle.Font.Bold = True
        grdStyle.Interior.Color = ColorTranslator.ToOle(Color.LightGray)
        ' The gray title style covers columns 1 to 11 in both layouts, regardless of how wide the
        ' sheet is.
        xlApp.Range(xlApp.Cells(1, 1), xlApp.Cells(1, 11)).Style = "NewStyle"
        ' The title is written into C1, with the filter text from the start of the method
        ' appended.
        xlApp.Cells(1, 3).Characters.Text = "VELINATURA SALDO PROVVIGIONI " & Filtro1

        ' -4108 is Excel's centered horizontal alignment. Row 1 is centered across the sheet's
        ' full width, and row 2 gets borders across the same width.
        If Label64.Visible = False Then
            xlApp.Range(xlApp.Cells(1, 1), xlApp.Cells(1, 70)).HorizontalAlignment = -4108
            ' DataGridLineStyle.Solid is a Windows Forms enum; its integer value is what Excel
            ' receives as the border line style.
            xlApp.Range(xlApp.Cells(2, 1), xlApp.Cells(2, 70)).Borders.LineStyle = DataGridLineStyle.Solid

        Else
            xlApp.Range(xlApp.Cells(1, 1), xlApp.Cells(1, 15)).HorizontalAlignment = -4108
            xlApp.Range(xlApp.Cells(2, 1), xlApp.Cells(2, 15)).Borders.LineStyle = DataGridLineStyle.Solid

        End If
        ' Merges row 1 across the layout's width, then sets column widths. ColumnWidth set through
        ' a row-1 cell applies to the whole sheet column, so these widths hold for every data row.
        If Label64.Visible = False Then
            xlApp.Range(xlApp.Cells(1, 1), xlApp.Cells(1, 70)).MergeCells = True
            ' Columns 1 to 6 use the same widths in both layouts: 4, 10, 15, 20, 20, 12.
            xlApp.Range(xlApp.Cells(1, 1), xlApp.Cells(1, 1)).ColumnWidth = 4
            xlApp.Range(xlApp.Cells(1, 2), xlApp.Cells(1, 2)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 3), xlApp.Cells(1, 3)).ColumnWidth = 15
            xlApp.Range(xlApp.Cells(1, 4), xlApp.Cells(1, 4)).ColumnWidth = 20
            xlApp.Range(xlApp.Cells(1, 5), xlApp.Cells(1, 5)).ColumnWidth = 20
            xlApp.Range(xlApp.Cells(1, 6), xlApp.Cells(1, 6)).ColumnWidth = 12
            ' Wide layout widths repeat every 17 columns after column 6. Width-2 columns sit at 7,
            ' 24, 41 and 58, and at 11, 28 and 45. Each group also has a 6 followed by a 12 (8/9,
            ' 25/26, 42/43). This matches the alignment blocks applied to each data row.
            xlApp.Range(xlApp.Cells(1, 7), xlApp.Cells(1, 7)).ColumnWidth = 2
            xlApp.Range(xlApp.Cells(1, 8), xlApp.Cells(1, 8)).ColumnWidth = 6
            xlApp.Range(xlApp.Cells(1, 9), xlApp.Cells(1, 9)).ColumnWidth = 12
            xlApp.Range(xlApp.Cells(1, 10), xlApp.Cells(1, 10)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 11), xlApp.Cells(1, 11)).ColumnWidth = 2
            xlApp.Range(xlApp.Cells(1, 12), xlApp.Cells(1, 12)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 13), xlApp.Cells(1, 13)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 14), xlApp.Cells(1, 14)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 15), xlApp.Cells(1, 15)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 16), xlApp.Cells(1, 16)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 17), xlApp.Cells(1, 17)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 18), xlApp.Cells(1, 18)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 19), xlApp.Cells(1, 19)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 20), xlApp.Cells(1, 20)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 21), xlApp.Cells(1, 21)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 22), xlApp.Cells(1, 22)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 23), xlApp.Cells(1, 23)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 24), xlApp.Cells(1, 24)).ColumnWidth = 2
            xlApp.Range(xlApp.Cells(1, 25), xlApp.Cells(1, 25)).ColumnWidth = 6
            xlApp.Range(xlApp.Cells(1, 26), xlApp.Cells(1, 26)).ColumnWidth = 12
            xlApp.Range(xlApp.Cells(1, 27), xlApp.Cells(1, 27)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 28), xlApp.Cells(1, 28)).ColumnWidth = 2
            xlApp.Range(xlApp.Cells(1, 29), xlApp.Cells(1, 29)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 30), xlApp.Cells(1, 30)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 31), xlApp.Cells(1, 31)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 32), xlApp.Cells(1, 32)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 33), xlApp.Cells(1, 33)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 34), xlApp.Cells(1, 34)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 35), xlApp.Cells(1, 35)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 36), xlApp.Cells(1, 36)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 37), xlApp.Cells(1, 37)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 38), xlApp.Cells(1, 38)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 39), xlApp.Cells(1, 39)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 40), xlApp.Cells(1, 40)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 41), xlApp.Cells(1, 41)).ColumnWidth = 2
            xlApp.Range(xlApp.Cells(1, 42), xlApp.Cells(1, 42)).ColumnWidth = 6
            xlApp.Range(xlApp.Cells(1, 43), xlApp.Cells(1, 43)).ColumnWidth = 12
            xlApp.Range(xlApp.Cells(1, 44), xlApp.Cells(1, 44)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 45), xlApp.Cells(1, 45)).ColumnWidth = 2
            xlApp.Range(xlApp.Cells(1, 46), xlApp.Cells(1, 46)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 47), xlApp.Cells(1, 47)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 48), xlApp.Cells(1, 48)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 49), xlApp.Cells(1, 49)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 50), xlApp.Cells(1, 50)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 51), xlApp.Cells(1, 51)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 52), xlApp.Cells(1, 52)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 53), xlApp.Cells(1, 53)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 54), xlApp.Cells(1, 54)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 55), xlApp.Cells(1, 55)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 56), xlApp.Cells(1, 56)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 57), xlApp.Cells(1, 57)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 58), xlApp.Cells(1, 58)).ColumnWidth = 2
            xlApp.Range(xlApp.Cells(1, 59), xlApp.Cells(1, 59)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 60), xlApp.Cells(1, 60)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 61), xlApp.Cells(1, 61)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 62), xlApp.Cells(1, 62)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 63), xlApp.Cells(1, 63)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 64), xlApp.Cells(1, 64)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 65), xlApp.Cells(1, 65)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 66), xlApp.Cells(1, 66)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 67), xlApp.Cells(1, 67)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 68), xlApp.Cells(1, 68)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 69), xlApp.Cells(1, 69)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 70), xlApp.Cells(1, 70)).ColumnWidth = 10
        Else
            ' Narrow layout: row 1 is merged over 15 columns. Widths are set only up to column 14,
            ' so column 15 keeps Excel's default width.
            xlApp.Range(xlApp.Cells(1, 1), xlApp.Cells(1, 15)).MergeCells = True
            xlApp.Range(xlApp.Cells(1, 1), xlApp.Cells(1, 1)).ColumnWidth = 4
            xlApp.Range(xlApp.Cells(1, 2), xlApp.Cells(1, 2)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 3), xlApp.Cells(1, 3)).ColumnWidth = 15
            xlApp.Range(xlApp.Cells(1, 4), xlApp.Cells(1, 4)).ColumnWidth = 20
            xlApp.Range(xlApp.Cells(1, 5), xlApp.Cells(1, 5)).ColumnWidth = 20
            xlApp.Range(xlApp.Cells(1, 6), xlApp.Cells(1, 6)).ColumnWidth = 12
            ' From here the narrow widths differ from the wide ones: column 7 is 8 instead of 2
            ' and column 8 is 12 instead of 6.
            xlApp.Range(xlApp.Cells(1, 7), xlApp.Cells(1, 7)).ColumnWidth = 8
            xlApp.Range(xlApp.Cells(1, 8), xlApp.Cells(1, 8)).ColumnWidth = 12
            xlApp.Range(xlApp.Cells(1, 9), xlApp.Cells(1, 9)).ColumnWidth = 12
            xlApp.Range(xlApp.Cells(1, 10), xlApp.Cells(1, 10)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 11), xlApp.Cells(1, 11)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 12), xlApp.Cells(1, 12)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 13), xlApp.Cells(1, 13)).ColumnWidth = 10
            xlApp.Range(xlApp.Cells(1, 14), xlApp.Cells(1, 14)).ColumnWidth = 10
        End If


        ' Index of the last grid row. When the grid is empty this is -1, and the loop below does
        ' not run.
        Dim NumeroRiga As Integer = GridOrdini.RowCount - 1
        j = 0
ins:
        ' Grid row j (from 0) goes to sheet row vr + j. With 10 grid rows, j runs 0 to 9, sheet
        ' rows 3 to 12 are filled, and j ends at 10 for the footer steps.
        While j <= NumeroRiga
            If Label64.Visible = False Then
                ' Characters.Text receives each grid cell's Value as text. Columns 1 to 57 and 59
                ' to 70 copy grid column k into sheet column k.
                xlApp.Cells(vr + j, 1).Characters.Text = GridOrdini.Rows(j).Cells(1).Value
                xlApp.Cells(vr + j, 2).Characters.Text = GridOrdini.Rows(j).Cells(2).Value
                xlApp.Cells(vr + j, 3).Characters.Text = GridOrdini.Rows(j).Cells(3).Value
                xlApp.Cells(vr + j, 4).Characters.Text = GridOrdini.Rows(j).Cells(4).Value
                xlApp.Cells(vr + j, 5).Characters.Text = GridOrdini.Rows(j).Cells(5).Value
                xlApp.Cells(vr + j, 6).Characters.Text = GridOrdini.Rows(j).Cells(6).Value
                xlApp.Cells(vr + j, 7).Characters.Text = GridOrdini.Rows(j).Cells(7).Value
                xlApp.Cells(vr + j, 8).Characters.Text = GridOrdini.Rows(j).Cells(8).Value
                xlApp.Cells(vr + j, 9).Characters.Text = GridOrdini.Rows(j).Cells(9).Value
                xlApp.Cells(vr + j, 10).Characters.Text = GridOrdini.Rows(j).Cells(10).Value
                xlApp.Cells(vr + j, 11).Characters.Text = GridOrdini.Rows(j).Cells(11).Value
                xlApp.Cells(vr + j, 12).Characters.Text = GridOrdini.Rows(j).Cells(12).Value
                xlApp.Cells(vr + j, 13).Characters.Text = GridOrdini.Rows(j).Cells(13).Value
                xlApp.Cells(vr + j, 14).Characters.Text = GridOrdini.Rows(j).Cells(14).Value
                xlApp.Cells(vr + j, 15).Characters.Text = GridOrdini.Rows(j).Cells(15).Value
                xlApp.Cells(vr + j, 16).Characters.Text = GridOrdini.Rows(j).Cells(16).Value
                xlApp.Cells(vr + j, 17).Characters.Text = GridOrdini.Rows(j).Cells(17).Value
                xlApp.Cells(vr + j, 18).Characters.Text = GridOrdini.Rows(j).Cells(18).Value
                xlApp.Cells(vr + j, 19).Characters.Text = GridOrdini.Rows(j).Cells(19).Value
                xlApp.Cells(vr + j, 20).Characters.Text = GridOrdini.Rows(j).Cells(20).Value
                xlApp.Cells(vr + j, 21).Characters.Text = GridOrdini.Rows(j).Cells(21).Value
                xlApp.Cells(vr + j, 22).Characters.Text = GridOrdini.Rows(j).Cells(22).Value
                xlApp.Cells(vr + j, 23).Characters.Text = GridOrdini.Rows(j).Cells(23).Value
                xlApp.Cells(vr + j, 24).Characters.Text = GridOrdini.Rows(j).Cells(24).Value
                xlApp.Cells(vr + j, 25).Characters.Text = GridOrdini.Rows(j).Cells(25).Value
                xlApp.Cells(vr + j, 26).Characters.Text = GridOrdini.Rows(j).Cells(26).Value
                xlApp.Cells(vr + j, 27).Characters.Text = GridOrdini.Rows(j).Cells(27).Value
                xlApp.Cells(vr + j, 28).Characters.Text = GridOrdini.Rows(j).Cells(28).Value
                xlApp.Cells(vr + j, 29).Characters.Text = GridOrdini.Rows(j).Cells(29).Value
                xlApp.Cells(vr + j, 30).Characters.Text = GridOrdini.Rows(j).Cells(30).Value
                xlApp.Cells(vr + j, 31).Characters.Text = GridOrdini.Rows(j).Cells(31).Value
                xlApp.Cells(vr + j, 32).Characters.Text = GridOrdini.Rows(j).Cells(32).Value
                xlApp.Cells(vr + j, 33).Characters.Text = GridOrdini.Rows(j).Cells(33).Value
                xlApp.Cells(vr + j, 34).Characters.Text = GridOrdini.Rows(j).Cells(34).Value
                xlApp.Cells(vr + j, 35).Characters.Text = GridOrdini.Rows(j).Cells(35).Value
                xlApp.Cells(vr + j, 36).Characters.Text = GridOrdini.Rows(j).Cells(36).Value
                xlApp.Cells(vr + j, 37).Characters.Text = GridOrdini.Rows(j).Cells(37).Value
                xlApp.Cells(vr + j, 38).Characters.Text = GridOrdini.Rows(j).Cells(38).Value
                xlApp.Cells(vr + j, 39).Characters.Text = GridOrdini.Rows(j).Cells(39).Value
                xlApp.Cells(vr + j, 40).Characters.Text = GridOrdini.Rows(j).Cells(40).Value
                xlApp.Cells(vr + j, 41).Characters.Text = GridOrdini.Rows(j).Cells(41).Value
                xlApp.Cells(vr + j, 42).Characters.Text = GridOrdini.Rows(j).Cells(42).Value
                xlApp.Cells(vr + j, 43).Characters.Text = GridOrdini.Rows(j).Cells(43).Value
                xlApp.Cells(vr + j, 44).Characters.Text = GridOrdini.Rows(j).Cells(44).Value
                xlApp.Cells(vr + j, 45).Characters.Text = GridOrdini.Rows(j).Cells(45).Value
                xlApp.Cells(vr + j, 46).Characters.Text = GridOrdini.Rows(j).Cells(46).Value
                xlApp.Cells(vr + j, 47).Characters.Text = GridOrdini.Rows(j).Cells(47).Value
                xlApp.Cells(vr + j, 48).Characters.Text = GridOrdini.Rows(j).Cells(48).Value
                xlApp.Cells(vr + j, 49).Characters.Text = GridOrdini.Rows(j).Cells(49).Value
                xlApp.Cells(vr + j, 50).Characters.Text = GridOrdini.Rows(j).Cells(50).Value
                xlApp.Cells(vr + j, 51).Characters.Text = GridOrdini.Rows(j).Cells(51).Value
                xlApp.Cells(vr + j, 52).Characters.Text = GridOrdini.Rows(j).Cells(52).Value
                xlApp.Cells(vr + j, 53).Characters.Text = GridOrdini.Rows(j).Cells(53).Value
                xlApp.Cells(vr + j, 54).Characters.Text = GridOrdini.Rows(j).Cells(54).Value
                xlApp.Cells(vr + j, 55).Characters.Text = GridOrdini.Rows(j).Cells(55).Value
                xlApp.Cells(vr + j, 56).Characters.Text = GridOrdini.Rows(j).Cells(56).Value
                xlApp.Cells(vr + j, 57).Characters.Text = GridOrdini.Rows(j).Cells(57).Value

                ' Column 58 is written as empty for every row instead of taking grid column 58,
                ' though its header is still copied in the wide layout.
                xlApp.Cells(vr + j, 58).Characters.Text = ""
                xlApp.Cells(vr + j, 59).Characters.Text = GridOrdini.Rows(j).Cells(59).Value
                xlApp.Cells(vr + j, 60).Characters.Text = GridOrdini.Rows(j).Cells(60).Value
                xlApp.Cells(vr + j, 61).Characters.Text = GridOrdini.Rows(j).Cells(61).Value
                xlApp.Cells(vr + j, 62).Characters.Text = GridOrdini.Rows(j).Cells(62).Value
                xlApp.Cells(vr + j, 63).Characters.Text = GridOrdini.Rows(j).Cells(63).Value
                xlApp.Cells(vr + j, 64).Characters.Text = GridOrdini.Rows(j).Cells(64).Value
                xlApp.Cells(vr + j, 65).Characters.Text = GridOrdini.Rows(j).Cells(65).Value
                xlApp.Cells(vr + j, 66).Characters.Text = GridOrdini.Rows(j).Cells(66).Value
                xlApp.Cells(vr + j, 67).Characters.Text = GridOrdini.Rows(j).Cells(67).Value
                xlApp.Cells(vr + j, 68).Characters.Text = GridOrdini.Rows(j).Cells(68).Value
                xlApp.Cells(vr + j, 69).Characters.Text = GridOrdini.Rows(j).Cells(69).Value
                xlApp.Cells(vr + j, 70).Characters.Text = GridOrdini.Rows(j).Cells(70).Value

                ' ZR is the sheet row just written; the alignment runs are applied to that row
                ' only.
                Dim ZR As Integer = vr + j
                xlApp.Range(xlApp.Cells(ZR, 4), xlApp.Cells(ZR, 5)).WrapText = True
                ' Alignment runs for each wide row: centered 1 to 3 (-4108), left 4 to 5 (-4131,
                ' wrapped), right 6 to 7 (-4152), centered 8. Then the sheet repeats a right run
                ' of 15 followed by a centered pair, at 9 to 25, 26 to 42 and 43 to 59, and ends
                ' with right 60 to 70.
                xlApp.Range(xlApp.Cells(ZR, 1), xlApp.Cells(ZR, 3)).HorizontalAlignment = -4108
                xlApp.Range(xlApp.Cells(ZR, 4), xlApp.Cells(ZR, 5)).HorizontalAlignment = -4131
                xlApp.Range(xlApp.Cells(ZR, 6), xlApp.Cells(ZR, 7)).HorizontalAlignment = -4152
                xlApp.Range(xlApp.Cells(ZR, 8), xlApp.Cells(ZR, 8)).HorizontalAlignment = -4108
                ' Columns 9 to 23 are right-aligned as one block; the pattern repeats at 26 to 40
                ' and 43 to 57 with the centered pairs between them.
                xlApp.Range(xlApp.Cells(ZR, 9), xlApp.Cells(ZR, 23)).HorizontalAlignment = -4152
                xlApp.Range(xlApp.Cells(ZR, 24), xlApp.Cells(ZR, 25)).HorizontalAlignment = -4108
                xlApp.Range(xlApp.Cells(ZR, 26), xlApp.Cells(ZR, 40)).HorizontalAlignment = -4152
                xlApp.Range(xlApp.Cells(ZR, 41), xlApp.Cells(ZR, 42)).HorizontalAlignment = -4108
                xlApp.Range(xlApp.Cells(ZR, 43), xlApp.Cells(ZR, 57)).HorizontalAlignment = -4152
                xlApp.Range(xlApp.Cells(ZR, 58), xlApp.Cells(ZR, 59)).HorizontalAlignment = -4108
                xlApp.Range(xlApp.Cells(ZR, 60), xlApp.Cells(ZR, 70)).HorizontalAlignment = -4152

            Else
                ' Narrow layout writes grid columns 1 to 15 into sheet columns 1 to 15 for every
                ' row, whatever the checkboxes are set to.
                xlApp.Cells(vr + j, 1).Characters.Text = GridOrdini.Rows(j).Cells(1).Value
                xlApp.Cells(vr + j, 2).Characters.Text = GridOrdini.Rows(j).Cells(2).Value
                xlApp.Cells(vr + j, 3).Characters.Text = GridOrdini.Rows(j).Cells(3).Value
                xlApp.Cells(vr + j, 4).Characters.Text = GridOrdini.Rows(j).Cells(4).Value
                xlApp.Cells(vr + j, 5).Characters.Text = GridOrdini.Rows(j).Cells(5).Value
                xlApp.Cells(vr + j, 6).Characters.Text = GridOrdini.Rows(j).Cells(6).Value
                xlApp.Cells(vr + j, 7).Characters.Text = GridOrdini.Rows(j).Cells(7).Value
                xlApp.Cells(vr + j, 8).Characters.Text = GridOrdini.Rows(j).Cells(8).Value
                xlApp.Cells(vr + j, 9).Characters.Text = GridOrdini.Rows(j).Cells(9).Value
                xlApp.Cells(vr + j, 10).Characters.Text = GridOrdini.Rows(j).Cells(10).Value
                xlApp.Cells(vr + j, 11).Characters.Text = GridOrdini.Rows(j).Cells(11).Value
                xlApp.Cells(vr + j, 12).Characters.Text = GridOrdini.Rows(j).Cells(12).Value
                xlApp.Cells(vr + j, 13).Characters.Text = GridOrdini.Rows(j).Cells(13).Value
                xlApp.Cells(vr + j, 14).Characters.Text = GridOrdini.Rows(j).Cells(14).Value
                xlApp.Cells(vr + j, 15).Characters.Text = GridOrdini.Rows(j).Cells(15).Value
                ' Narrow alignment: centered 1 to 3, left and wrapped 4 to 5, and then single
                ' centered columns 7, 10 and 13 between right-aligned runs 6, 8 to 9, 11 to 12 and
                ' 14 to 15.
                Dim ZR As Integer = vr + j
                xlApp.Range(xlApp.Cells(ZR, 4), xlApp.Cells(ZR, 5)).WrapText = True
                xlApp.Range(xlApp.Cells(ZR, 1), xlApp.Cells(ZR, 3)).HorizontalAlignment = -4108
                xlApp.Range(xlApp.Cells(ZR, 4), xlApp.Cells(ZR, 5)).HorizontalAlignment = -4131
                xlApp.Range(xlApp.Cells(ZR, 6), xlApp.Cells(ZR, 6)).HorizontalAlignment = -4152
                xlApp.Range(xlApp.Cells(ZR, 7), xlApp.Cells(ZR, 7)).HorizontalAlignment = -4108
                xlApp.Range(xlApp.Cells(ZR, 8), xlApp.Cells(ZR, 9)).HorizontalAlignment = -4152
                xlApp.Range(xlApp.Cells(ZR, 10), xlApp.Cells(ZR, 10)).HorizontalAlignment = -4108
                xlApp.Range(xlApp.Cells(ZR, 11), xlApp.Cells(ZR, 12)).HorizontalAlignment = -4152
                xlApp.Range(xlApp.Cells(ZR, 13), xlApp.Cells(ZR, 13)).HorizontalAlignment = -4108
                xlApp.Range(xlApp.Cells(ZR, 14), xlApp.Cells(ZR, 15)).HorizontalAlignment = -4152

            End If


            ' After the last pass j equals the number of rows written, and the footer and range
            ' steps below use it as that count.
            j = j + 1
        End While

        ' The footer goes one blank row below the data. With 10 rows, data ends on row 12 and
        ' "N°Righe: 10" lands in row 14. It shows Rows.Count, which equals the number of rows the
        ' loop wrote.
        xlApp.Cells(vr + j + 1, 1).Characters.Text = "N°Righe: " & GridOrdini.Rows.Count
        If Label64.Visible = False Then
            ' Borders cover the data block, rows vr to vr + j - 1. With an empty grid this is rows
            ' 3 to 2, which Excel treats as rows 2 to 3.
            xlApp.Range(xlApp.Cells(vr, 1), xlApp.Cells(vr + j - 1, 70)).Borders.LineStyle = DataGridLineStyle.Solid
            ' Font size 8 runs to vr + j + 3, two rows past the footer, so the footer text is also
            ' small.
            xlApp.Range(xlApp.Cells(vr, 1), xlApp.Cells(vr + j + 3, 70)).Font.Size = 8
            ' The last data row is set bold. With an empty grid, vr + j - 1 is row 2, so the
            ' bolding falls on the header row.
            xlApp.Range(xlApp.Cells(vr + j - 1, 1), xlApp.Cells(vr + j - 1, 70)).Font.Bold = True

        Else
            ' Same border, size and bold steps as the wide case, limited to columns 1 to 15.
            xlApp.Range(xlApp.Cells(vr, 1), xlApp.Cells(vr + j - 1, 15)).Borders.LineStyle = DataGridLineStyle.Solid
            xlApp.Range(xlApp.Cells(vr, 1), xlApp.Cells(vr + j + 3, 15)).Font.Size = 8
            xlApp.Range(xlApp.Cells(vr + j - 1, 1), xlApp.Cells(vr + j - 1, 15)).Font.Bold = True

        End If
        ' Hands the Excel instance to the user, so it stays open with the unsaved workbook after
        ' this code drops its references.
        xlApp.UserControl = True


        ' Only the .NET references to the sheet and workbook are dropped; the workbook stays open
        ' in Excel.
        xlWs = Nothing
        xlWb = Nothing
        ' Restores the cursor saved at the start, replacing the wait cursor.
        Cursor.Current = cr
    End Sub

End Class
