Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel

Partial Public Class frmVelinatura1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Exports GridOrdini to a new, visible Excel workbook: the title in row 1, headers in row 2,
    ''' data from row 3, then a row count. Label64.Visible chooses between 70 and 15 columns.
    ''' CheckBox1 to 3 only choose which header groups are written; the data loop always writes
    ''' every column of the chosen layout.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Filtro collects each active filter as a " - label: value" piece for the title. With no
        ' filters set, the title is just the fixed text.
        Dim Filtro As String = ""
        If cbMandante.Text <> "" Then
            Filtro = Filtro & " - Mandante: " & cbMandante.Text & ""
        End If
        If cbCliente.Text <> "" Then
            Filtro = Filtro & " - Cliente: " & cbCliente.Text & ""
        End If
        If cbAgente.Text <> "" Then
            Filtro = Filtro & " - Agente: " & cbAgente.Text & ""
        End If
        If txtData1.Text <> "" Then
            ' Only the start date is checked. The end date text is appended as it stands, so an
            ' empty end date gives a title ending in " al: ".
            Filtro = Filtro & " - dal: " & " " & txtData1.Text & " al: " & txtData2.Text & ""
        End If

        ' StlSheet_ stays unset until the header rows are written. It is then bound to a workbook
        ' style rather than to a range, and ranges pick that style up by its name.
        Dim StlSheet_ As Excel.Style
        ' oSheet is used only to clear A1 and is released at the end. All other writes go through
        ' oXL.Cells and oXL.Range, which Excel resolves against the active sheet at the moment of
        ' each call. Right after Workbooks.Add, that is the first sheet of the new workbook.
        Dim oSheet As Excel.Worksheet

        Dim oXL As Excel.Application
        Dim oWB As Excel.Workbook
        ' CreateObject starts a new Excel instance through COM rather than attaching to one
        ' already open, so each click opens another Excel window. If Excel cannot be created, the
        ' call throws here, before the wait cursor is set or any workbook exists.
        oXL = CreateObject("Excel.Application")
        ' Excel is shown before any cell is written, so the user watches it fill. The workbook is
        ' never saved here.
        oXL.Visible = True
        ' Workbooks.Add with no template argument creates a blank workbook and makes it the active
        ' one. ActiveSheet, ActiveWorkbook and the unqualified oXL.Cells calls below all rely on
        ' that.
        oWB = oXL.Workbooks.Add
        ' ActiveSheet comes back as a plain Object and is converted to Worksheet on assignment. It
        ' is the first sheet of the workbook just added.
        oSheet = oWB.ActiveSheet
        ' A1 is set to empty text. The title for row 1 is written into C1 further down, not into
        ' A1.
        oSheet.Cells(1, 1).Value = ""

        Dim col As Integer = 1
        ' riga becomes the For loop variable further down. The For assigns 0 at its start, so the
        ' initial 1 is never read. Declaring it here instead of in the For statement keeps its
        ' final value readable after Next, where the count row and the closing formats use it.
        Dim riga As Integer = 1
        ' riga1 is the first data row. Every data address and every row after the loop is computed
        ' from it, so changing it moves data, count, borders and fonts together. The title row 1
        ' and header row 2 stay hard-coded.
        Dim riga1 As Integer = 3

        ' The previous cursor is kept so it can be put back at the end. The wait cursor is set
        ' only after Excel has started.
        Dim CursorePrec As System.Windows.Forms.Cursor = Cursor.Current
        ' The UI thread stays inside this method until the last line, so the form neither repaints
        ' nor responds while Excel fills. Nothing in between catches exceptions, so a failing COM
        ' call ends the method before the cursor is restored.
        Cursor.Current = Cursors.WaitCursor


        ' Headers 1 to 6 are written on every run, whatever the check boxes say. Sheet column N
        ' always takes the header of grid column N, so the header of grid column 0 is never
        ' exported. The grid needs at least 7 columns even for this part.
        oXL.Cells(2, 1).Characters.Text = GridOrdini.Columns(1).HeaderCell.Value
        oXL.Cells(2, 2).Characters.Text = GridOrdini.Columns(2).HeaderCell.Value
        oXL.Cells(2, 3).Characters.Text = GridOrdini.Columns(3).HeaderCell.Value
        oXL.Cells(2, 4).Characters.Text = GridOrdini.Columns(4).HeaderCell.Value
        oXL.Cells(2, 5).Characters.Text = GridOrdini.Columns(5).HeaderCell.Value
        oXL.Cells(2, 6).Characters.Text = GridOrdini.Columns(6).HeaderCell.Value

        ' IntestazioneCompleta records whether the full wide header row was written. It is the
        ' only link between the CheckBox1 block and the CheckBox2/3 block below.
        Dim IntestazioneCompleta As Boolean = False

        ' With Label64 visible, CheckBox1 writes every header up to column 70. Setting
        ' IntestazioneCompleta then skips the CheckBox2/3 groups, whose columns all fall inside
        ' that range.
        If CheckBox1.Checked = True Then
            ' CheckBox1 adds headers 7 to 9 in both layouts. Only in the wide layout does it go on
            ' to fill the rest of the row.
            oXL.Cells(2, 7).Characters.Text = GridOrdini.Columns(7).HeaderCell.Value
            oXL.Cells(2, 8).Characters.Text = GridOrdini.Columns(8).HeaderCell.Value
            oXL.Cells(2, 9).Characters.Text = GridOrdini.Columns(9).HeaderCell.Value
            If Label64.Visible = True Then
                oXL.Cells(2, 10).Characters.Text = GridOrdini.Columns(10).HeaderCell.Value
                oXL.Cells(2, 11).Characters.Text = GridOrdini.Columns(11).HeaderCell.Value
                oXL.Cells(2, 12).Characters.Text = GridOrdini.Columns(12).HeaderCell.Value
                oXL.Cells(2, 13).Characters.Text = GridOrdini.Columns(13).HeaderCell.Value
                oXL.Cells(2, 14).Characters.Text = GridOrdini.Columns(14).HeaderCell.Value
                oXL.Cells(2, 15).Characters.Text = GridOrdini.Columns(15).HeaderCell.Value
                oXL.Cells(2, 16).Characters.Text = GridOrdini.Columns(16).HeaderCell.Value
                oXL.Cells(2, 17).Characters.Text = GridOrdini.Columns(17).HeaderCell.Value
                oXL.Cells(2, 18).Characters.Text = GridOrdini.Columns(18).HeaderCell.Value
                oXL.Cells(2, 19).Characters.Text = GridOrdini.Columns(19).HeaderCell.Value
                oXL.Cells(2, 20).Characters.Text = GridOrdini.Columns(20).HeaderCell.Value
                oXL.Cells(2, 21).Characters.Text = GridOrdini.Columns(21).HeaderCell.Value
                oXL.Cells(2, 22).Characters.Text = GridOrdini.Columns(22).HeaderCell.Value
                oXL.Cells(2, 23).Characters.Text = GridOrdini.Columns(23).HeaderCell.Value
                oXL.Cells(2, 24).Characters.Text = GridOrdini.Columns(24).HeaderCell.Value
                oXL.Cells(2, 25).Characters.Text = GridOrdini.Columns(25).HeaderCell.Value
                oXL.Cells(2, 26).Characters.Text = GridOrdini.Columns(26).HeaderCell.Value
                oXL.Cells(2, 27).Characters.Text = GridOrdini.Columns(27).HeaderCell.Value
                oXL.Cells(2, 28).Characters.Text = GridOrdini.Columns(28).HeaderCell.Value
                oXL.Cells(2, 29).Characters.Text = GridOrdini.Columns(29).HeaderCell.Value
                oXL.Cells(2, 30).Characters.Text = GridOrdini.Columns(30).HeaderCell.Value
                oXL.Cells(2, 31).Characters.Text = GridOrdini.Columns(31).HeaderCell.Value
                oXL.Cells(2, 32).Characters.Text = GridOrdini.Columns(32).HeaderCell.Value
                oXL.Cells(2, 33).Characters.Text = GridOrdini.Columns(33).HeaderCell.Value
                oXL.Cells(2, 34).Characters.Text = GridOrdini.Columns(34).HeaderCell.Value
                oXL.Cells(2, 35).Characters.Text = GridOrdini.Columns(35).HeaderCell.Value
                oXL.Cells(2, 36).Characters.Text = GridOrdini.Columns(36).HeaderCell.Value
                oXL.Cells(2, 37).Characters.Text = GridOrdini.Columns(37).HeaderCell.Value
                oXL.Cells(2, 38).Characters.Text = GridOrdini.Columns(38).HeaderCell.Value
                oXL.Cells(2, 39).Characters.Text = GridOrdini.Columns(39).HeaderCell.Value
                oXL.Cells(2, 40).Characters.Text = GridOrdini.Columns(40).HeaderCell.Value
                oXL.Cells(2, 41).Characters.Text = GridOrdini.Columns(41).HeaderCell.Value
                oXL.Cells(2, 42).Characters.Text = GridOrdini.Columns(42).HeaderCell.Value
                oXL.Cells(2, 43).Characters.Text = GridOrdini.Columns(43).HeaderCell.Value
                oXL.Cells(2, 44).Characters.Text = GridOrdini.Columns(44).HeaderCell.Value
                oXL.Cells(2, 45).Characters.Text = GridOrdini.Columns(45).HeaderCell.Value
                oXL.Cells(2, 46).Characters.Text = GridOrdini.Columns(46).HeaderCell.Value
                oXL.Cells(2, 47).Characters.Text = GridOrdini.Columns(47).HeaderCell.Value
                oXL.Cells(2, 48).Characters.Text = GridOrdini.Columns(48).HeaderCell.Value
                oXL.Cells(2, 49).Characters.Text = GridOrdini.Columns(49).HeaderCell.Value
                oXL.Cells(2, 50).Characters.Text = GridOrdini.Columns(50).HeaderCell.Value
                oXL.Cells(2, 51).Characters.Text = GridOrdini.Columns(51).HeaderCell.Value
                oXL.Cells(2, 52).Characters.Text = GridOrdini.Columns(52).HeaderCell.Value
                oXL.Cells(2, 53).Characters.Text = GridOrdini.Columns(53).HeaderCell.Value
                oXL.Cells(2, 54).Characters.Text = GridOrdini.Columns(54).HeaderCell.Value
                oXL.Cells(2, 55).Characters.Text = GridOrdini.Columns(55).HeaderCell.Value
                oXL.Cells(2, 56).Characters.Text = GridOrdini.Columns(56).HeaderCell.Value
                oXL.Cells(2, 57).Characters.Text = GridOrdini.Columns(57).HeaderCell.Value
                oXL.Cells(2, 58).Characters.Text = GridOrdini.Columns(58).HeaderCell.Value
                oXL.Cells(2, 59).Characters.Text = GridOrdini.Columns(59).HeaderCell.Value
                oXL.Cells(2, 60).Characters.Text = GridOrdini.Columns(60).HeaderCell.Value
                oXL.Cells(2, 61).Characters.Text = GridOrdini.Columns(61).HeaderCell.Value
                oXL.Cells(2, 62).Characters.Text = GridOrdini.Columns(62).HeaderCell.Value
                oXL.Cells(2, 63).Characters.Text = GridOrdini.Columns(63).HeaderCell.Value
                oXL.Cells(2, 64).Characters.Text = GridOrdini.Columns(64).HeaderCell.Value
                oXL.Cells(2, 65).Characters.Text = GridOrdini.Columns(65).HeaderCell.Value
                oXL.Cells(2, 66).Characters.Text = GridOrdini.Columns(66).HeaderCell.Value
                oXL.Cells(2, 67).Characters.Text = GridOrdini.Columns(67).HeaderCell.Value
                oXL.Cells(2, 68).Characters.Text = GridOrdini.Columns(68).HeaderCell.Value
                oXL.Cells(2, 69).Characters.Text = GridOrdini.Columns(69).HeaderCell.Value
                oXL.Cells(2, 70).Characters.Text = GridOrdini.Columns(70).HeaderCell.Value
                ' This formatting matches the 70 headers just written: wrap on row 2, and bold and
                ' size 8 on rows 1 and 2. The other branch below does the same only up to column
                ' 15.
                oXL.Range(oXL.Cells(2, 1), oXL.Cells(2, 70)).WrapText = True
                oXL.Range(oXL.Cells(1, 1), oXL.Cells(2, 70)).Font.Bold = True
                oXL.Range(oXL.Cells(1, 1), oXL.Cells(2, 70)).Font.Size = 8
                ' Once this is set, the whole CheckBox2/3 block is skipped, including its own
                ' formatting over columns 1 to 15.
                IntestazioneCompleta = True
            End If
        End If

        ' Reached when CheckBox1 is unchecked or Label64 is hidden. In the second case the headers
        ' 7 to 9 written for CheckBox1 stay, and the CheckBox2/3 groups are added beside them.
        If IntestazioneCompleta = False Then
            ' CheckBox2 adds headers 10 to 12 in both layouts, and 22 to 33 in the wide one.
            ' Neither this group nor CheckBox3 writes headers 16 to 21 or 46 to 70, so on this
            ' path those wide-layout data columns sit under an empty header. Example: wide layout
            ' with only CheckBox2 checked gives headers 1 to 6, 10 to 12 and 22 to 33.
            If CheckBox2.Checked = True Then
                oXL.Cells(2, 10).Characters.Text = GridOrdini.Columns(10).HeaderCell.Value
                oXL.Cells(2, 11).Characters.Text = GridOrdini.Columns(11).HeaderCell.Value
                oXL.Cells(2, 12).Characters.Text = GridOrdini.Columns(12).HeaderCell.Value
                ' Label64.Visible is checked again inside each group. As a result the same check
                ' box writes 3 headers in the narrow layout and 15 in the wide one.
                If Label64.Visible = True Then
                    oXL.Cells(2, 22).Characters.Text = GridOrdini.Columns(22).HeaderCell.Value
                    oXL.Cells(2, 23).Characters.Text = GridOrdini.Columns(23).HeaderCell.Value
                    oXL.Cells(2, 24).Characters.Text = GridOrdini.Columns(24).HeaderCell.Value
                    oXL.Cells(2, 25).Characters.Text = GridOrdini.Columns(25).HeaderCell.Value
                    oXL.Cells(2, 26).Characters.Text = GridOrdini.Columns(26).HeaderCell.Value
                    oXL.Cells(2, 27).Characters.Text = GridOrdini.Columns(27).HeaderCell.Value
                    oXL.Cells(2, 28).Characters.Text = GridOrdini.Columns(28).HeaderCell.Value
                    oXL.Cells(2, 29).Characters.Text = GridOrdini.Columns(29).HeaderCell.Value
                    oXL.Cells(2, 30).Characters.Text = GridOrdini.Columns(30).HeaderCell.Value
                    oXL.Cells(2, 31).Characters.Text = GridOrdini.Columns(31).HeaderCell.Value
                    oXL.Cells(2, 32).Characters.Text = GridOrdini.Columns(32).HeaderCell.Value
                    oXL.Cells(2, 33).Characters.Text = GridOrdini.Columns(33).HeaderCell.Value
                End If
            End If

            ' CheckBox3 is tested independently of CheckBox2, so both groups can be written in the
            ' same run. It adds headers 13 to 15 in both layouts. Example: narrow layout with
            ' CheckBox2 and CheckBox3 but not CheckBox1 fills headers 1 to 6 and 10 to 15, leaving
            ' 7 to 9 blank above their data.
            If CheckBox3.Checked = True Then
                oXL.Cells(2, 13).Characters.Text = GridOrdini.Columns(13).HeaderCell.Value
                oXL.Cells(2, 14).Characters.Text = GridOrdini.Columns(14).HeaderCell.Value
                oXL.Cells(2, 15).Characters.Text = GridOrdini.Columns(15).HeaderCell.Value
                If Label64.Visible = True Then
                    ' In this block the headers for sheet columns 34 to 45 come from grid columns
                    ' 34 to 45. Every other header, and every data cell in the loop below, also
                    ' uses the same index on both sides.
                    oXL.Cells(2, 34).Characters.Text = GridOrdini.Columns(34).HeaderCell.Value
                    oXL.Cells(2, 35).Characters.Text = GridOrdini.Columns(35).HeaderCell.Value
                    oXL.Cells(2, 36).Characters.Text = GridOrdini.Columns(36).HeaderCell.Value
                    oXL.Cells(2, 37).Characters.Text = GridOrdini.Columns(37).HeaderCell.Value
                    oXL.Cells(2, 38).Characters.Text = GridOrdini.Columns(38).HeaderCell.Value
                    oXL.Cells(2, 39).Characters.Text = GridOrdini.Columns(39).HeaderCell.Value
                    oXL.Cells(2, 40).Characters.Text = GridOrdini.Columns(40).HeaderCell.Value
                    oXL.Cells(2, 41).Characters.Text = GridOrdini.Columns(41).HeaderCell.Value
                    oXL.Cells(2, 42).Characters.Text = GridOrdini.Columns(42).HeaderCell.Value
                    oXL.Cells(2, 43).Characters.Text = GridOrdini.Columns(43).HeaderCell.Value
                    oXL.Cells(2, 44).Characters.Text = GridOrdini.Columns(44).HeaderCell.Value
                    oXL.Cells(2, 45).Characters.Text = GridOrdini.Columns(45).HeaderCell.Value
                End If
            End If

            ' Wrap, bold and size here reach only columns 1 to 15, even when the blocks above
            ' wrote headers out to column 45.
            oXL.Range(oXL.Cells(2, 1), oXL.Cells(2, 15)).WrapText = True
            oXL.Range(oXL.Cells(1, 1), oXL.Cells(2, 15)).Font.Bold = True
            oXL.Range(oXL.Cells(1, 1), oXL.Cells(2, 15)).Font.Size = 8
        End If


        ' A style name must be unique within a workbook. This runs on the workbook just added, so
        ' "NewStyle" is not there yet.
        StlSheet_ = oXL.Application.ActiveWorkbook.Styles.Add("NewStyle")

        ' Bold and the light gray fill are set on the style object before any range uses it.
        ' Because ranges refer to the style by name, changing the style later would also change
        ' every range already carrying it.
        StlSheet_.Font.Bold = True
        ' ColorTranslator.ToOle turns the .NET color into the OLE color integer that Excel's
        ' Interior.Color takes.
        StlSheet_.Interior.Color = ColorTranslator.ToOle(Color.LightGray)

        ' The style covers only row 1, columns 1 to 11, whichever layout is active.
        oXL.Range(oXL.Cells(1, 1), oXL.Cells(1, 11)).Style = "NewStyle"

        ' The title goes into C1, which lies inside the styled, bold row 1. The fixed text ends in
        ' a space and every Filtro piece starts with " - ", so the first piece follows after two
        ' spaces. Example: Cliente Y alone gives "VELINATURA SALDO PROVVIGIONI  - Cliente: Y".
        ' With no filter, the title ends in the trailing space.
        oXL.Cells(1, 3).Characters.Text = "VELINATURA SALDO PROVVIGIONI " & Filtro

        ' Label64 visible selects the 70-column layout for the rest of the formatting and for the
        ' data; hidden selects 15 columns.
        If Label64.Visible = True Then
            ' Centering covers row 1 across the same 70 columns that are merged further down.
            oXL.Range(oXL.Cells(1, 1), oXL.Cells(1, 70)).HorizontalAlignment = XlHAlign.xlHAlignCenter
            ' DataGridLineStyle is a Windows Forms enum, and its Solid member is the number 1.
            ' Borders.LineStyle takes that number, which Excel reads as a continuous line.
            oXL.Range(oXL.Cells(2, 1), oXL.Cells(2, 70)).Borders.LineStyle = DataGridLineStyle.Solid
        Else
            ' In the narrow layout, row 1 centering and row 2 borders stop at column 15, the last
            ' column the narrow data loop writes. Data borders are added after the loop with the
            ' same column limit.
            oXL.Range(oXL.Cells(1, 1), oXL.Cells(1, 15)).HorizontalAlignment = XlHAlign.xlHAlignCenter
            oXL.Range(oXL.Cells(2, 1), oXL.Cells(2, 15)).Borders.LineStyle = DataGridLineStyle.Solid

        End If

        If Label64.Visible = True Then
            ' Row 1 is merged across the full layout width: 70 columns here and 15 in the other
            ' branch. This matches the centering range set above.
            oXL.Range(oXL.Cells(1, 1), oXL.Cells(1, 70)).MergeCells = True
            ' A width set through a cell in row 1 applies to the whole column.
            oXL.Range(oXL.Cells(1, 1), oXL.Cells(1, 1)).ColumnWidth = 4
            ' Columns 1 to 6 get the same widths in both layouts: 4, 10, 15, 20, 20 and 12. Only
            ' columns from 7 on differ. Columns 4 and 5, the widest, are the ones the data loop
            ' wraps and left-aligns.
            oXL.Range(oXL.Cells(1, 2), oXL.Cells(1, 2)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 3), oXL.Cells(1, 3)).ColumnWidth = 15
            oXL.Range(oXL.Cells(1, 4), oXL.Cells(1, 4)).ColumnWidth = 20
            oXL.Range(oXL.Cells(1, 5), oXL.Cells(1, 5)).ColumnWidth = 20
            oXL.Range(oXL.Cells(1, 6), oXL.Cells(1, 6)).ColumnWidth = 12
            ' Widths repeat every 17 columns: the run 2, 6, 12, 10, 2 starts at columns 7, 24 and
            ' 41, and the narrow 2 comes back at 58. The data loop centers 24–25, 41–42 and 58–59,
            ' the same narrow columns.
            oXL.Range(oXL.Cells(1, 7), oXL.Cells(1, 7)).ColumnWidth = 2
            oXL.Range(oXL.Cells(1, 8), oXL.Cells(1, 8)).ColumnWidth = 6
            oXL.Range(oXL.Cells(1, 9), oXL.Cells(1, 9)).ColumnWidth = 12
            oXL.Range(oXL.Cells(1, 10), oXL.Cells(1, 10)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 11), oXL.Cells(1, 11)).ColumnWidth = 2
            ' Between the narrow runs, columns 12 to 23, 29 to 40 and 46 to 57 are all 10 wide.
            ' Columns 59 to 70 continue at 10 after the last narrow column.
            oXL.Range(oXL.Cells(1, 12), oXL.Cells(1, 12)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 13), oXL.Cells(1, 13)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 14), oXL.Cells(1, 14)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 15), oXL.Cells(1, 15)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 16), oXL.Cells(1, 16)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 17), oXL.Cells(1, 17)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 18), oXL.Cells(1, 18)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 19), oXL.Cells(1, 19)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 20), oXL.Cells(1, 20)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 21), oXL.Cells(1, 21)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 22), oXL.Cells(1, 22)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 23), oXL.Cells(1, 23)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 24), oXL.Cells(1, 24)).ColumnWidth = 2
            oXL.Range(oXL.Cells(1, 25), oXL.Cells(1, 25)).ColumnWidth = 6
            oXL.Range(oXL.Cells(1, 26), oXL.Cells(1, 26)).ColumnWidth = 12
            oXL.Range(oXL.Cells(1, 27), oXL.Cells(1, 27)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 28), oXL.Cells(1, 28)).ColumnWidth = 2
            oXL.Range(oXL.Cells(1, 29), oXL.Cells(1, 29)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 30), oXL.Cells(1, 30)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 31), oXL.Cells(1, 31)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 32), oXL.Cells(1, 32)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 33), oXL.Cells(1, 33)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 34), oXL.Cells(1, 34)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 35), oXL.Cells(1, 35)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 36), oXL.Cells(1, 36)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 37), oXL.Cells(1, 37)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 38), oXL.Cells(1, 38)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 39), oXL.Cells(1, 39)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 40), oXL.Cells(1, 40)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 41), oXL.Cells(1, 41)).ColumnWidth = 2
            oXL.Range(oXL.Cells(1, 42), oXL.Cells(1, 42)).ColumnWidth = 6
            oXL.Range(oXL.Cells(1, 43), oXL.Cells(1, 43)).ColumnWidth = 12
            oXL.Range(oXL.Cells(1, 44), oXL.Cells(1, 44)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 45), oXL.Cells(1, 45)).ColumnWidth = 2
            oXL.Range(oXL.Cells(1, 46), oXL.Cells(1, 46)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 47), oXL.Cells(1, 47)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 48), oXL.Cells(1, 48)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 49), oXL.Cells(1, 49)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 50), oXL.Cells(1, 50)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 51), oXL.Cells(1, 51)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 52), oXL.Cells(1, 52)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 53), oXL.Cells(1, 53)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 54), oXL.Cells(1, 54)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 55), oXL.Cells(1, 55)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 56), oXL.Cells(1, 56)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 57), oXL.Cells(1, 57)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 58), oXL.Cells(1, 58)).ColumnWidth = 2
            oXL.Range(oXL.Cells(1, 59), oXL.Cells(1, 59)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 60), oXL.Cells(1, 60)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 61), oXL.Cells(1, 61)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 62), oXL.Cells(1, 62)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 63), oXL.Cells(1, 63)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 64), oXL.Cells(1, 64)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 65), oXL.Cells(1, 65)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 66), oXL.Cells(1, 66)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 67), oXL.Cells(1, 67)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 68), oXL.Cells(1, 68)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 69), oXL.Cells(1, 69)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 70), oXL.Cells(1, 70)).ColumnWidth = 10
        Else
            ' The narrow layout merges row 1 over columns 1 to 15. Widths are set only up to
            ' column 14, so column 15 keeps the sheet's default width.
            oXL.Range(oXL.Cells(1, 1), oXL.Cells(1, 15)).MergeCells = True
            oXL.Range(oXL.Cells(1, 1), oXL.Cells(1, 1)).ColumnWidth = 4
            oXL.Range(oXL.Cells(1, 2), oXL.Cells(1, 2)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 3), oXL.Cells(1, 3)).ColumnWidth = 15
            oXL.Range(oXL.Cells(1, 4), oXL.Cells(1, 4)).ColumnWidth = 20
            oXL.Range(oXL.Cells(1, 5), oXL.Cells(1, 5)).ColumnWidth = 20
            oXL.Range(oXL.Cells(1, 6), oXL.Cells(1, 6)).ColumnWidth = 12
            ' From column 7 on, the narrow layout has no 2-wide spacer columns; columns 7 to 9 are
            ' 8, 12 and 12 wide.
            oXL.Range(oXL.Cells(1, 7), oXL.Cells(1, 7)).ColumnWidth = 8
            oXL.Range(oXL.Cells(1, 8), oXL.Cells(1, 8)).ColumnWidth = 12
            oXL.Range(oXL.Cells(1, 9), oXL.Cells(1, 9)).ColumnWidth = 12
            oXL.Range(oXL.Cells(1, 10), oXL.Cells(1, 10)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 11), oXL.Cells(1, 11)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 12), oXL.Cells(1, 12)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 13), oXL.Cells(1, 13)).ColumnWidth = 10
            oXL.Range(oXL.Cells(1, 14), oXL.Cells(1, 14)).ColumnWidth = 10
        End If

        ' Grid row i goes to sheet row riga1 + i, so data starts at row 3, under the title in row
        ' 1 and the headers in row 2. Every cell is a separate COM call into the visible Excel, so
        ' the time grows with rows times columns.
        For riga = 0 To GridOrdini.RowCount - 1
            ' Label64.Visible is read again on each row, but nothing in the loop changes it. Every
            ' row therefore takes the same branch as the headers and widths above. With an empty
            ' grid the loop body never runs.
            If Label64.Visible = True Then

                ' Sheet column N takes grid cell N, so grid column 0 is never exported. The grid
                ' needs at least 71 columns in this layout and 16 in the narrow one, or the cell
                ' index is out of range.
                oXL.Cells(riga1 + riga, 1).Characters.Text = GridOrdini.Rows(riga).Cells(1).Value
                ' Each row is written cell by cell at the same offset from riga1. Example: grid
                ' row 0, cell 5 lands in E3; grid row 4, cell 70 lands in row 7, column BR.
                oXL.Cells(riga1 + riga, 2).Characters.Text = GridOrdini.Rows(riga).Cells(2).Value
                oXL.Cells(riga1 + riga, 3).Characters.Text = GridOrdini.Rows(riga).Cells(3).Value
                oXL.Cells(riga1 + riga, 4).Characters.Text = GridOrdini.Rows(riga).Cells(4).Value
                oXL.Cells(riga1 + riga, 5).Characters.Text = GridOrdini.Rows(riga).Cells(5).Value
                oXL.Cells(riga1 + riga, 6).Characters.Text = GridOrdini.Rows(riga).Cells(6).Value
                oXL.Cells(riga1 + riga, 7).Characters.Text = GridOrdini.Rows(riga).Cells(7).Value
                oXL.Cells(riga1 + riga, 8).Characters.Text = GridOrdini.Rows(riga).Cells(8).Value
                oXL.Cells(riga1 + riga, 9).Characters.Text = GridOrdini.Rows(riga).Cells(9).Value
                oXL.Cells(riga1 + riga, 10).Characters.Text = GridOrdini.Rows(riga).Cells(10).Value
                oXL.Cells(riga1 + riga, 11).Characters.Text = GridOrdini.Rows(riga).Cells(11).Value
                oXL.Cells(riga1 + riga, 12).Characters.Text = GridOrdini.Rows(riga).Cells(12).Value
                oXL.Cells(riga1 + riga, 13).Characters.Text = GridOrdini.Rows(riga).Cells(13).Value
                oXL.Cells(riga1 + riga, 14).Characters.Text = GridOrdini.Rows(riga).Cells(14).Value
                oXL.Cells(riga1 + riga, 15).Characters.Text = GridOrdini.Rows(riga).Cells(15).Value
                oXL.Cells(riga1 + riga, 16).Characters.Text = GridOrdini.Rows(riga).Cells(16).Value
                oXL.Cells(riga1 + riga, 17).Characters.Text = GridOrdini.Rows(riga).Cells(17).Value
                oXL.Cells(riga1 + riga, 18).Characters.Text = GridOrdini.Rows(riga).Cells(18).Value
                oXL.Cells(riga1 + riga, 19).Characters.Text = GridOrdini.Rows(riga).Cells(19).Value
                oXL.Cells(riga1 + riga, 20).Characters.Text = GridOrdini.Rows(riga).Cells(20).Value
                oXL.Cells(riga1 + riga, 21).Characters.Text = GridOrdini.Rows(riga).Cells(21).Value
                oXL.Cells(riga1 + riga, 22).Characters.Text = GridOrdini.Rows(riga).Cells(22).Value
                oXL.Cells(riga1 + riga, 23).Characters.Text = GridOrdini.Rows(riga).Cells(23).Value
                oXL.Cells(riga1 + riga, 24).Characters.Text = GridOrdini.Rows(riga).Cells(24).Value
                oXL.Cells(riga1 + riga, 25).Characters.Text = GridOrdini.Rows(riga).Cells(25).Value
                oXL.Cells(riga1 + riga, 26).Characters.Text = GridOrdini.Rows(riga).Cells(26).Value
                oXL.Cells(riga1 + riga, 27).Characters.Text = GridOrdini.Rows(riga).Cells(27).Value
                oXL.Cells(riga1 + riga, 28).Characters.Text = GridOrdini.Rows(riga).Cells(28).Value
                oXL.Cells(riga1 + riga, 29).Characters.Text = GridOrdini.Rows(riga).Cells(29).Value
                oXL.Cells(riga1 + riga, 30).Characters.Text = GridOrdini.Rows(riga).Cells(30).Value
                oXL.Cells(riga1 + riga, 31).Characters.Text = GridOrdini.Rows(riga).Cells(31).Value
                oXL.Cells(riga1 + riga, 32).Characters.Text = GridOrdini.Rows(riga).Cells(32).Value
                oXL.Cells(riga1 + riga, 33).Characters.Text = GridOrdini.Rows(riga).Cells(33).Value
                oXL.Cells(riga1 + riga, 34).Characters.Text = GridOrdini.Rows(riga).Cells(34).Value
                oXL.Cells(riga1 + riga, 35).Characters.Text = GridOrdini.Rows(riga).Cells(35).Value
                oXL.Cells(riga1 + riga, 36).Characters.Text = GridOrdini.Rows(riga).Cells(36).Value
                oXL.Cells(riga1 + riga, 37).Characters.Text = GridOrdini.Rows(riga).Cells(37).Value
                oXL.Cells(riga1 + riga, 38).Characters.Text = GridOrdini.Rows(riga).Cells(38).Value
                oXL.Cells(riga1 + riga, 39).Characters.Text = GridOrdini.Rows(riga).Cells(39).Value
                oXL.Cells(riga1 + riga, 40).Characters.Text = GridOrdini.Rows(riga).Cells(40).Value
                oXL.Cells(riga1 + riga, 41).Characters.Text = GridOrdini.Rows(riga).Cells(41).Value
                oXL.Cells(riga1 + riga, 42).Characters.Text = GridOrdini.Rows(riga).Cells(42).Value
                oXL.Cells(riga1 + riga, 43).Characters.Text = GridOrdini.Rows(riga).Cells(43).Value
                oXL.Cells(riga1 + riga, 44).Characters.Text = GridOrdini.Rows(riga).Cells(44).Value
                oXL.Cells(riga1 + riga, 45).Characters.Text = GridOrdini.Rows(riga).Cells(45).Value
                oXL.Cells(riga1 + riga, 46).Characters.Text = GridOrdini.Rows(riga).Cells(46).Value
                oXL.Cells(riga1 + riga, 47).Characters.Text = GridOrdini.Rows(riga).Cells(47).Value
                oXL.Cells(riga1 + riga, 48).Characters.Text = GridOrdini.Rows(riga).Cells(48).Value
                oXL.Cells(riga1 + riga, 49).Characters.Text = GridOrdini.Rows(riga).Cells(49).Value
                oXL.Cells(riga1 + riga, 50).Characters.Text = GridOrdini.Rows(riga).Cells(50).Value
                oXL.Cells(riga1 + riga, 51).Characters.Text = GridOrdini.Rows(riga).Cells(51).Value
                oXL.Cells(riga1 + riga, 52).Characters.Text = GridOrdini.Rows(riga).Cells(52).Value
                oXL.Cells(riga1 + riga, 53).Characters.Text = GridOrdini.Rows(riga).Cells(53).Value
                oXL.Cells(riga1 + riga, 54).Characters.Text = GridOrdini.Rows(riga).Cells(54).Value
                oXL.Cells(riga1 + riga, 55).Characters.Text = GridOrdini.Rows(riga).Cells(55).Value
                oXL.Cells(riga1 + riga, 56).Characters.Text = GridOrdini.Rows(riga).Cells(56).Value
                oXL.Cells(riga1 + riga, 57).Characters.Text = GridOrdini.Rows(riga).Cells(57).Value
                ' Column 58 is always written empty, and the grid cell at index 58 is never read.
                oXL.Cells(riga1 + riga, 58).Characters.Text = ""
                ' Column 59 resumes the one-to-one mapping and reads grid cell 59.
                oXL.Cells(riga1 + riga, 59).Characters.Text = GridOrdini.Rows(riga).Cells(59).Value
                oXL.Cells(riga1 + riga, 60).Characters.Text = GridOrdini.Rows(riga).Cells(60).Value
                oXL.Cells(riga1 + riga, 61).Characters.Text = GridOrdini.Rows(riga).Cells(61).Value
                oXL.Cells(riga1 + riga, 62).Characters.Text = GridOrdini.Rows(riga).Cells(62).Value
                oXL.Cells(riga1 + riga, 63).Characters.Text = GridOrdini.Rows(riga).Cells(63).Value
                oXL.Cells(riga1 + riga, 64).Characters.Text = GridOrdini.Rows(riga).Cells(64).Value
                oXL.Cells(riga1 + riga, 65).Characters.Text = GridOrdini.Rows(riga).Cells(65).Value
                oXL.Cells(riga1 + riga, 66).Characters.Text = GridOrdini.Rows(riga).Cells(66).Value
                oXL.Cells(riga1 + riga, 67).Characters.Text = GridOrdini.Rows(riga).Cells(67).Value
                oXL.Cells(riga1 + riga, 68).Characters.Text = GridOrdini.Rows(riga).Cells(68).Value
                oXL.Cells(riga1 + riga, 69).Characters.Text = GridOrdini.Rows(riga).Cells(69).Value
                oXL.Cells(riga1 + riga, 70).Characters.Text = GridOrdini.Rows(riga).Cells(70).Value

                ' Wrapping on columns 4 and 5 pairs with their 20-wide columns set above, so long
                ' text grows the row height instead of running into the next cell.
                oXL.Range(oXL.Cells(riga1 + riga, 4), oXL.Cells(riga1 + riga, 5)).WrapText = True
                ' Alignment is set per row on fixed column bands. Columns 1 to 3 are centered, 4
                ' and 5 left, 6 and 7 right, and 8 centered. After that, right-aligned bands 9 to
                ' 23, 26 to 40, 43 to 57 and 60 to 70 are separated by centered pairs.
                oXL.Range(oXL.Cells(riga1 + riga, 1), oXL.Cells(riga1 + riga, 3)).HorizontalAlignment = XlHAlign.xlHAlignCenter
                oXL.Range(oXL.Cells(riga1 + riga, 4), oXL.Cells(riga1 + riga, 5)).HorizontalAlignment = XlHAlign.xlHAlignLeft
                oXL.Range(oXL.Cells(riga1 + riga, 6), oXL.Cells(riga1 + riga, 7)).HorizontalAlignment = XlHAlign.xlHAlignRight
                oXL.Range(oXL.Cells(riga1 + riga, 8), oXL.Cells(riga1 + riga, 8)).HorizontalAlignment = XlHAlign.xlHAlignCenter
                oXL.Range(oXL.Cells(riga1 + riga, 9), oXL.Cells(riga1 + riga, 23)).HorizontalAlignment = XlHAlign.xlHAlignRight
                oXL.Range(oXL.Cells(riga1 + riga, 24), oXL.Cells(riga1 + riga, 25)).HorizontalAlignment = XlHAlign.xlHAlignCenter
                oXL.Range(oXL.Cells(riga1 + riga, 26), oXL.Cells(riga1 + riga, 40)).HorizontalAlignment = XlHAlign.xlHAlignRight
                oXL.Range(oXL.Cells(riga1 + riga, 41), oXL.Cells(riga1 + riga, 42)).HorizontalAlignment = XlHAlign.xlHAlignCenter
                oXL.Range(oXL.Cells(riga1 + riga, 43), oXL.Cells(riga1 + riga, 57)).HorizontalAlignment = XlHAlign.xlHAlignRight
                oXL.Range(oXL.Cells(riga1 + riga, 58), oXL.Cells(riga1 + riga, 59)).HorizontalAlignment = XlHAlign.xlHAlignCenter
                oXL.Range(oXL.Cells(riga1 + riga, 60), oXL.Cells(riga1 + riga, 70)).HorizontalAlignment = XlHAlign.xlHAlignRight

            Else
                ' The narrow branch writes grid cells 1 to 15 only. Any grid columns past 15 are
                ' left out of the sheet.
                oXL.Cells(riga1 + riga, 1).Characters.Text = GridOrdini.Rows(riga).Cells(1).Value
                oXL.Cells(riga1 + riga, 2).Characters.Text = GridOrdini.Rows(riga).Cells(2).Value
                oXL.Cells(riga1 + riga, 3).Characters.Text = GridOrdini.Rows(riga).Cells(3).Value
                oXL.Cells(riga1 + riga, 4).Characters.Text = GridOrdini.Rows(riga).Cells(4).Value
                oXL.Cells(riga1 + riga, 5).Characters.Text = GridOrdini.Rows(riga).Cells(5).Value
                oXL.Cells(riga1 + riga, 6).Characters.Text = GridOrdini.Rows(riga).Cells(6).Value
                oXL.Cells(riga1 + riga, 7).Characters.Text = GridOrdini.Rows(riga).Cells(7).Value
                oXL.Cells(riga1 + riga, 8).Characters.Text = GridOrdini.Rows(riga).Cells(8).Value
                oXL.Cells(riga1 + riga, 9).Characters.Text = GridOrdini.Rows(riga).Cells(9).Value
                oXL.Cells(riga1 + riga, 10).Characters.Text = GridOrdini.Rows(riga).Cells(10).Value
                oXL.Cells(riga1 + riga, 11).Characters.Text = GridOrdini.Rows(riga).Cells(11).Value
                oXL.Cells(riga1 + riga, 12).Characters.Text = GridOrdini.Rows(riga).Cells(12).Value
                oXL.Cells(riga1 + riga, 13).Characters.Text = GridOrdini.Rows(riga).Cells(13).Value
                oXL.Cells(riga1 + riga, 14).Characters.Text = GridOrdini.Rows(riga).Cells(14).Value
                oXL.Cells(riga1 + riga, 15).Characters.Text = GridOrdini.Rows(riga).Cells(15).Value
                ' This is the same wrap on columns 4 and 5 as in the wide branch; those columns
                ' have the same width in both layouts.
                oXL.Range(oXL.Cells(riga1 + riga, 4), oXL.Cells(riga1 + riga, 5)).WrapText = True
                oXL.Range(oXL.Cells(riga1 + riga, 1), oXL.Cells(riga1 + riga, 3)).HorizontalAlignment = XlHAlign.xlHAlignCenter
                oXL.Range(oXL.Cells(riga1 + riga, 4), oXL.Cells(riga1 + riga, 5)).HorizontalAlignment = XlHAlign.xlHAlignLeft
                ' Here the first column of each three-column header group is centered and the
                ' other two are right-aligned. Columns 7, 10 and 13 are centered; 8 to 9, 11 to 12
                ' and 14 to 15 are right-aligned.
                oXL.Range(oXL.Cells(riga1 + riga, 6), oXL.Cells(riga1 + riga, 6)).HorizontalAlignment = XlHAlign.xlHAlignRight
                oXL.Range(oXL.Cells(riga1 + riga, 7), oXL.Cells(riga1 + riga, 7)).HorizontalAlignment = XlHAlign.xlHAlignCenter
                oXL.Range(oXL.Cells(riga1 + riga, 8), oXL.Cells(riga1 + riga, 9)).HorizontalAlignment = XlHAlign.xlHAlignRight
                oXL.Range(oXL.Cells(riga1 + riga, 10), oXL.Cells(riga1 + riga, 10)).HorizontalAlignment = XlHAlign.xlHAlignCenter
                oXL.Range(oXL.Cells(riga1 + riga, 11), oXL.Cells(riga1 + riga, 12)).HorizontalAlignment = XlHAlign.xlHAlignRight
                oXL.Range(oXL.Cells(riga1 + riga, 13), oXL.Cells(riga1 + riga, 13)).HorizontalAlignment = XlHAlign.xlHAlignCenter
                oXL.Range(oXL.Cells(riga1 + riga, 14), oXL.Cells(riga1 + riga, 15)).HorizontalAlignment = XlHAlign.xlHAlignRight
            End If

        Next riga
        ' After the loop riga equals RowCount, one past the last index, so the count goes two rows
        ' below the last data row and leaves one blank row between. Example: 10 grid rows fill
        ' sheet rows 3 to 12, and the count lands in row 14.
        oXL.Cells(riga1 + riga + 1, 1).Characters.Text = "N°Righe: " & GridOrdini.Rows.Count
        If Label64.Visible = True Then
            ' riga1 + riga - 1 is the last data row, so borders cover the data but not the count
            ' row. With an empty grid riga is 0 and the corners are rows 3 and 2; Excel takes the
            ' rectangle between the two corners, so the header row gets these borders.
            oXL.Range(oXL.Cells(riga1, 1), oXL.Cells(riga1 + riga - 1, 70)).Borders.LineStyle = DataGridLineStyle.Solid
            ' Size 8 runs to riga1 + riga + 3, two rows past the count row, so the count line is
            ' small as well.
            oXL.Range(oXL.Cells(riga1, 1), oXL.Cells(riga1 + riga + 3, 70)).Font.Size = 8
            ' Only the last data row is bold; rows above it keep the normal weight.
            oXL.Range(oXL.Cells(riga1 + riga - 1, 1), oXL.Cells(riga1 + riga - 1, 70)).Font.Bold = True
        Else
            ' This uses the same row arithmetic as the wide branch, over 15 columns. Example: 10
            ' grid rows give borders on rows 3 to 12, size 8 on rows 3 to 16, and bold on row 12.
            oXL.Range(oXL.Cells(riga1, 1), oXL.Cells(riga1 + riga - 1, 15)).Borders.LineStyle = DataGridLineStyle.Solid
            oXL.Range(oXL.Cells(riga1, 1), oXL.Cells(riga1 + riga + 3, 15)).Font.Size = 8
            ' With an empty grid, riga1 + riga - 1 is 2. The bold then goes to the header row,
            ' which is already bold.
            oXL.Range(oXL.Cells(riga1 + riga - 1, 1), oXL.Cells(riga1 + riga - 1, 15)).Font.Bold = True
        End If

        ' UserControl = True hands the Excel instance to the user, so it stays open when this
        ' method's references are dropped instead of closing with them.
        oXL.UserControl = True

        ' Clearing these variables drops only the .NET references. The COM objects are freed when
        ' the runtime releases its wrappers.
        oSheet = Nothing
        oWB = Nothing

        ' This restores the cursor saved before the export. It is reached only if every step above
        ' completed without an exception.
        Cursor.Current = CursorePrec
    End Sub

End Class
