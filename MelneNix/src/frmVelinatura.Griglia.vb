' Handles the GridOrdini invoice list: selecting a row, moving an invoice into fattprovpag,
' deleting or duplicating a fattprovpag row, editing the percentage and amount columns, sorting,
' and exporting to Excel. A double-click copies the row's id from cell 23 into txtIDRiga and
' enables the two buttons; Elimina and Duplica then read that id. Each database step opens its own
' ADODB connection on strConn and closes it before returning. The Shared helpers read only their
' arguments and strConn, not the form's controls.
Imports System.Data.SqlClient
Imports EASendMail
Imports MelneNix.modGeneric
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmVelinatura
    Inherits System.Windows.Forms.Form

    Private Sub GridOrdini_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridOrdini.CellContentClick

    End Sub


    ''' <summary>Selects the statement row: its id for Elimina / Duplica.</summary>
    Private Sub GridOrdini_DoubleClick(sender As Object, e As EventArgs) Handles GridOrdini.DoubleClick
        If GridOrdini.CurrentRow Is Nothing Then Exit Sub
        ' Cell 23 holds the fattprovpag idriga, the same index ModificaRiga gets as colID.
        ' Appending an empty string turns a null cell into empty text, which leaves both buttons
        ' disabled.
        txtIDRiga.Text = GridOrdini.CurrentRow.Cells(23).Value & ""
        txtIDFat.Text = GridOrdini.CurrentRow.Cells(18).Value & ""
        cmdElimina.Enabled = txtIDRiga.Text <> ""
        cmdDuplica.Enabled = txtIDRiga.Text <> ""
    End Sub

    ''' <summary>Sposta S.: moves the selected invoice into fattprovpag, as Sposta T. does for all of them.</summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        SpostaSelezionata(DaFatture.Checked, GridOrdini.CurrentRow)
    End Sub

    Friend Shared Sub SpostaSelezionata(ByVal daFatture As Boolean, ByVal r As DataGridViewRow)
        ' Moving is allowed only when the list comes from the invoice table (the DaFatture
        ' option). The row must also have a value in cell 1, which SpostaRiga stores as tipo.
        If daFatture = False Then
            MsgBox("ATTENZIONE !!! - Non puoi spostare nessun documento perchè non hai selezionato le fatture dalla tabella Fatture.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If r Is Nothing OrElse r.Cells(1).Value & "" = "" Then
            MsgBox("Selezionare la riga", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        cn.ConnectionString = strConn
        cn.Open()
        ' The WHERE 0 filter returns no rows; the recordset is opened only so SpostaRiga can
        ' append a new row to it with optimistic locking.
        rs.Open("select * from fattprovpag where 0", cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        SpostaRiga(rs, r)
        rs.Close()
        cn.Close()
        MsgBox("Ok ! Operazione eseguita con successo.", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>One list row into fattprovpag (the fields CmdSalva_Click writes; "NaN" % as 0).</summary>
    Friend Shared Sub SpostaRiga(ByVal rs As ADODB.Recordset, ByVal r As DataGridViewRow)
        ' campi and celle are parallel arrays: field campi(k) takes the text of cell celle(k), for
        ' example numfat from cell 3 and totimp from cell 6. Their lengths must stay equal.
        Dim campi() As String = {"codman", "codcli", "codage", "idpagam", "tipo", "numfat", "datafat", "totimp", "mediaaz", "impaz", "impazl", "mediaag", "impag", "impagl", "mediaag1", "impag1", "impag1l"}
        Dim celle() As Integer = {16, 17, 19, 20, 1, 3, 2, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15}
        rs.AddNew()
        For k = 0 To campi.Length - 1
            ' A cell showing NaN is written as 0; every other value is written as its text.
            rs.Fields.Item(campi(k)).Value = If(r.Cells(celle(k)).Value.ToString = "NaN", "0", r.Cells(celle(k)).Value.ToString)
        Next
        ' UpdateBatch sends the added row to the table.
        rs.UpdateBatch()
    End Sub

    ''' <summary>Elimina R.: deletes the selected fattprovpag row.</summary>
    Private Sub cmdElimina_Click(sender As Object, e As EventArgs) Handles cmdElimina.Click
        ' EliminaRiga returns True only after the row is deleted, so the selection is cleared and
        ' the list reloaded only then. A refused confirmation leaves everything as it was.
        If EliminaRiga(txtIDRiga.Text, GridOrdini) Then
            txtIDRiga.Text = ""
            cmdElimina.Enabled = False
            cmdDuplica.Enabled = False
            CaricaElencoFatture()
        End If
    End Sub

    Friend Shared Function EliminaRiga(ByVal idriga As String, ByVal grid As DataGridView) As Boolean
        If idriga = "" Then
            MsgBox("Selezionare la riga", MsgBoxStyle.Exclamation)
            Return False
        End If
        If MsgBox("Sei Sicuro di cancellare la riga selezionata ?", vbQuestion + vbYesNo) = vbNo Then Return False
        Dim cn As New ADODB.Connection
        Dim cmd As New ADODB.Command
        cn.ConnectionString = strConn
        cn.Open()
        cmd.ActiveConnection = cn
        cmd.CommandText = "DELETE FROM fattprovpag WHERE idriga = ?"
        ' The id text is converted with CLng and passed as a parameter rather than joined into the
        ' SQL.
        cmd.Parameters.Append(cmd.CreateParameter("idriga", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, , CLng(idriga)))
        cmd.Execute()
        cn.Close()
        ' The grid's current row is removed directly, so it disappears from the grid even before
        ' the caller reloads the list.
        grid.Rows.Remove(grid.CurrentRow)
        MsgBox("OK - Riga Cancellata.", vbInformation)
        Return True
    End Function

    ''' <summary>Duplica R.: a copy of the selected fattprovpag row; the list is then searched again.</summary>
    Private Sub cmdDuplica_Click(sender As Object, e As EventArgs) Handles cmdDuplica.Click
        If txtIDRiga.Text = "" Then
            MsgBox("Selezionare la riga", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim rsN As New ADODB.Recordset
        Dim cmd As New ADODB.Command
        cn.ConnectionString = strConn
        cn.Open()
        cmd.ActiveConnection = cn
        cmd.CommandText = "select * from fattprovpag where idriga = ?"
        cmd.Parameters.Append(cmd.CreateParameter("idriga", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, , CLng(txtIDRiga.Text)))
        rs.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' A second recordset with no rows receives the copy.
        rsN.Open("select * from fattprovpag where 0", cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rsN.AddNew()
        For i = 0 To rs.Fields.Count - 1
            ' Every field except idriga is copied by name, compared case-insensitively, so the
            ' copy does not reuse the source row's id.
            If LCase(rs.Fields(i).Name) <> "idriga" Then rsN.Fields(rs.Fields(i).Name).Value = rs.Fields(i).Value
        Next
        rsN.UpdateBatch()
        rs.Close()
        rsN.Close()
        cn.Close()
        MsgBox("Ok ! Operazione eseguita con successo.", MsgBoxStyle.Exclamation)
        CaricaElencoFatture()
    End Sub

    ''' <summary>
    ''' The green columns: a new % gives its amount on the imponibile; on a fattprovpag row the figures are stored.
    ''' </summary>
    Private Sub GridOrdini_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GridOrdini.CellEndEdit
        ModificaRiga(GridOrdini.Rows(e.RowIndex), e.ColumnIndex, 23)
        ' the TOTALE rows and the labels follow the edit, on a stored row and on an invoice of the list alike
        Totali(GridOrdini, {NB, lblTot1, lblTot2, lblTot3, lblTot4})
    End Sub

    ''' <summary>Cells 6 to 15 of the list row r (id of the fattprovpag row in cell colID) after cell col was edited.</summary>
    Friend Shared Sub ModificaRiga(ByVal r As DataGridViewRow, ByVal col As Integer, ByVal colID As Integer)
        ' Only cells 6 to 15 (totimp through impag1l in the field list below) are handled; edits
        ' to other cells change nothing.
        If col < 6 Or col > 15 Then Exit Sub
        If Not IsNumeric(r.Cells(col).Value) Then
            ' the cell gets back the figure it showed before (its Tag) and nothing is stored
            MsgBox("Valore non numerico", MsgBoxStyle.Exclamation)
            r.Cells(col).Value = r.Cells(col).Tag
            Exit Sub
        End If
        ' The value is rewritten with two decimals and thousands separators in the current
        ' culture's number format.
        r.Cells(col).Value = Format(CDbl(r.Cells(col).Value), "###,##0.00")
        ' Cells 7, 10 and 13 hold percentages; editing one recomputes the amount to its right from
        ' the imponibile in cell 6. For example, 1000 in cell 6 and 5 typed in cell 7 puts 50 with
        ' two decimals in cell 8. Editing an amount, or cell 6 itself, recomputes nothing.
        If col = 7 Or col = 10 Or col = 13 Then r.Cells(col + 1).Value = Format(CDbl(r.Cells(6).Value) * CDbl(r.Cells(col).Value) / 100, "###,##0.00")
        ' Both Tags take the accepted values, which the non-numeric branch above restores on the
        ' next bad entry.
        r.Cells(col).Tag = r.Cells(col).Value : r.Cells(col + 1).Tag = r.Cells(col + 1).Value
        ' Without an idriga in colID the edit stays in the grid only and nothing is stored.
        If r.Cells(colID).Value & "" = "" Then Exit Sub
        Dim campi() As String = {"totimp", "mediaaz", "impaz", "impazl", "mediaag", "impag", "impagl", "mediaag1", "impag1", "impag1l"}
        Dim cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim cmd As New ADODB.Command
        cn.ConnectionString = strConn
        cn.Open()
        cmd.ActiveConnection = cn
        cmd.CommandText = "select * from fattprovpag where idriga = ?"
        cmd.Parameters.Append(cmd.CreateParameter("idriga", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, , CLng(r.Cells(colID).Value)))
        rs.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If Not rs.EOF Then
            ' All ten cells are written in order, from cell 6 to totimp through cell 15 to
            ' impag1l, not just the edited one. If no row has that id, nothing is written.
            For k = 0 To 9
                rs.Fields(campi(k)).Value = CDbl(r.Cells(6 + k).Value)
            Next
            rs.UpdateBatch()
        End If
        rs.Close()
        cn.Close()
    End Sub

    ''' <summary>Keys typed on the grid: numbers and the decimal comma only.</summary>
    Private Sub GridOrdini_KeyPress(sender As Object, e As KeyPressEventArgs) Handles GridOrdini.KeyPress
        FiltraNumeri.OnlyNumbersAndComma(sender, e)
    End Sub

    ''' <summary>Numbers and dates sort by value, not as text.</summary>
    Private Sub GridOrdini_SortCompare(sender As Object, e As DataGridViewSortCompareEventArgs) Handles GridOrdini.SortCompare
        OrdinaCelle(e)
    End Sub

    Friend Shared Sub OrdinaCelle(ByVal e As DataGridViewSortCompareEventArgs)
        ' Null cells become empty strings. Values compare as numbers only when both are numeric,
        ' e.g. 9 sorts before 10, where text order would put 10 first. They compare as dates when
        ' both are dates, and otherwise as text, so a number and a non-number compare as text.
        Dim a As String = e.CellValue1 & "", b As String = e.CellValue2 & ""
        If IsNumeric(a) And IsNumeric(b) Then
            e.SortResult = CDbl(a).CompareTo(CDbl(b))
        ElseIf IsDate(a) And IsDate(b) Then
            e.SortResult = CDate(a).CompareTo(CDate(b))
        Else
            e.SortResult = String.Compare(a, b)
        End If
        ' Setting Handled stops the grid from applying its own comparison.
        e.Handled = True
    End Sub

    ''' <summary>The Excel print of the list: the visible columns, with the date of the last payment.</summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If GridOrdini.Rows.Count = 0 Then
            MsgBox("L'elenco è vuoto", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Excel is created late-bound through COM, so it must be installed, but no interop
        ' reference is needed.
        Dim oExcel As Object = CreateObject("Excel.Application")
        Dim oBook As Object = oExcel.Workbooks.Add
        Dim oSheet As Object = oBook.ActiveSheet
        ' c counts only visible columns, so the sheet has no gaps where grid columns are hidden;
        ' headers go in row 1 and data starts at row 2.
        Dim c As Integer = 0
        For Each col As DataGridViewColumn In GridOrdini.Columns
            If col.Visible Then
                c = c + 1
                oSheet.Cells(1, c).Value = col.HeaderText
                oSheet.Cells(1, c).Font.Bold = True
                For i = 0 To GridOrdini.Rows.Count - 1
                    oSheet.Cells(i + 2, c).Value = GridOrdini.Rows(i).Cells(col.Index).Value & ""
                Next
            End If
        Next
        ' The workbook is shown and handed to the user unsaved; the code does not close Excel.
        oExcel.Visible = True
        oExcel.UserControl = True
    End Sub

End Class
