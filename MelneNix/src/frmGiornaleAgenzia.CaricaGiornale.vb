' Builds a monthly journal of ordered and invoiced taxable amounts for a date range, grouped by
' mandante, cliente or agente, and can export it to Excel. The load handler binds the three lookup
' combos, and their handlers keep the hidden ID text boxes in step with the selection.
' CaricaGiornale reads only those text boxes as filters. It runs one grouped query against ordini
' and one against fatture, fills GridOrdini and the total labels, and enables printing. Button3
' copies the filled grid and the total labels to a new Excel workbook.
Imports ADODB

Partial Public Class frmGiornaleAgenzia
    Inherits System.Windows.Forms.Form

    Private Sub frmGiornaleAgenzia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AggiungiEventoFocus(Me)

        ' The default range is the whole current year.
        txtData1.Value = CDate("01/01/" & Now.Year)
        txtData2.Value = CDate("31/12/" & Now.Year)

        cbCliente.DataSource = TabellaClienti
        cbCliente.DisplayMember = "RagSoc"
        cbCliente.ValueMember = "Id"
        ' Each combo starts with no selection and an empty ID box, so no filter applies until the
        ' user picks an entry.
        cbCliente.SelectedIndex = -1
        txtIDCli.Text = Nothing

        cbMandante.DataSource = TabellaMandanti
        cbMandante.DisplayMember = "RagSoc"
        cbMandante.ValueMember = "codman"
        cbMandante.SelectedIndex = -1
        txtIDMan.Text = Nothing

        cbAgente.DataSource = TabellaAgenti
        cbAgente.DisplayMember = "RagSoc"
        cbAgente.ValueMember = "codage"
        cbAgente.SelectedIndex = -1
        txtIDAge.Text = Nothing
        ' Setting SelectedValue raises SelectedValueChanged, which fills txtIDAge when IDAgente
        ' matches an entry. The disabled combo then keeps every query limited to that agent.
        If TipoOperatore = "Ag" Then
            cbAgente.SelectedValue = IDAgente
            cbAgente.Enabled = False
        End If
        GridOrdini.EnableHeadersVisualStyles = False
    End Sub

    Private Sub cbCliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCliente.LostFocus
        ' Clearing the text leaves the old ID in place, because the SelectedValueChanged guard
        ' skips index -1. This handler therefore drops the filter.
        If cbCliente.Text = "" Then txtIDCli.Text = ""
    End Sub

    Private Sub cbMandante_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMandante.LostFocus
        If cbMandante.Text = "" Then txtIDMan.Text = ""
    End Sub

    Private Sub cbAgente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAgente.LostFocus
        If cbAgente.Text = "" Then txtIDAge.Text = ""
    End Sub

    Private Sub cbCliente_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCliente.SelectedValueChanged
        ' The index is -1 while the combo is bound or reset, and SelectedValue is then Nothing, so
        ' ToString would throw.
        If cbCliente.SelectedIndex >= 0 Then
            txtIDCli.Text = cbCliente.SelectedValue.ToString
        End If
    End Sub

    Private Sub cbMandante_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMandante.SelectedValueChanged
        If cbMandante.SelectedIndex >= 0 Then
            txtIDMan.Text = cbMandante.SelectedValue.ToString
        End If
    End Sub

    Private Sub cbAgente_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAgente.SelectedValueChanged
        If cbAgente.SelectedIndex >= 0 Then
            txtIDAge.Text = cbAgente.SelectedValue.ToString
        End If
    End Sub

    Private Sub cmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChiudi.Click
        ' The form is hidden, not closed, so the instance and its filters stay available for
        ' reuse.
        Me.WindowState = FormWindowState.Normal
        Me.Hide()
    End Sub

    Private Sub cmdCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCerca.Click
        CaricaGiornale("Mandante")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CaricaGiornale("Cliente")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        CaricaGiornale("Agente")
    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Panel1.Paint
        ' The panel draws itself: colour and border are set in the designer.
    End Sub

    ''' <summary>
    ''' Monthly ORDINATO (ordini) and FATTURATO (fatture) of txtData1..txtData2 per mandante, cliente or
    ''' agente (Per), filtered by txtIDMan/txtIDCli/txtIDAge: one row per group and kind, cells 2-13 the
    ''' months, 14 the total; the totals go to Panel2 (ordinato) and Panel1 (fatturato).
    ''' </summary>
    Private Sub CaricaGiornale(ByVal Per As String)
        ' Row 0 describes orders and row 1 invoices. Columns are: table, date field, amount field,
        ' then the mandante, cliente and agente code fields (indexes 3 to 5), and the row-label
        ' suffix.
        Dim Campi(,) As String = {{"ordini", "DataOrd", "Imponibile", "CodMan", "CodCli", "CodAge", " - ORDINATO"}, {"fatture", "F_DataFat", "F_Imponibile", "F_CodMan", "F_CodCli", "F_CodAge", " - FATTURATO"}}
        ' Any value other than "Mandante" or "Cliente" falls through to the agent columns.
        Dim Indice As Integer = IIf(Per = "Mandante", 3, IIf(Per = "Cliente", 4, 5))
        Dim Anagrafica As String = IIf(Per = "Mandante", "mandanti.codman", IIf(Per = "Cliente", "clienti.codcli", "agenti.codage"))
        Dim Conn As New ADODB.Connection
        Dim Totale(1) As Double
        Dim Numero(1) As Integer

        GridOrdini.Rows.Clear()
        GridOrdini.Columns(1).HeaderText = Per
        lblTipoStampa.Text = "PER " & UCase(Per)
        lblTipoStampa.Visible = True
        GroupBox8.Visible = True
        PB1.Maximum = 2
        Label7.Text = "2"
        Dim MyCursor As System.Windows.Forms.Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        Conn.ConnectionString = strConn
        Conn.Open()

        For k = 0 To 1
            Dim T As String = Campi(k, 0)
            ' For example, with Per = "Cliente" and k = 0 this gives: SELECT ordini.CodCli,
            ' clienti.RagSoc, MONTH(ordini.DataOrd), SUM(ordini.Imponibile), COUNT(*) FROM ordini
            ' LEFT JOIN clienti ON ordini.CodCli = clienti.codcli.
            Dim Sql As String = "SELECT " & T & "." & Campi(k, Indice) & ", " & Split(Anagrafica, ".")(0) & ".RagSoc, MONTH(" & T & "." & Campi(k, 1) & "), SUM(" & T & "." & Campi(k, 2) & "), COUNT(*) "
            Sql = Sql & "FROM " & T & " LEFT JOIN " & Split(Anagrafica, ".")(0) & " ON " & T & "." & Campi(k, Indice) & " = " & Anagrafica & " "
            Sql = Sql & "WHERE " & T & "." & Campi(k, 1) & " between ? and ?"
            Dim Valori As New List(Of String) From {Module1.DateMySql(txtData1.Text), Module1.DateMySql(txtData2.Text)}
            ' Each added "?" has its value appended in the same order, because ADO binds
            ' parameters by position.
            If txtIDMan.Text <> "" Then Sql = Sql & " and " & T & "." & Campi(k, 3) & " = ?" : Valori.Add(txtIDMan.Text)
            If txtIDCli.Text <> "" Then Sql = Sql & " and " & T & "." & Campi(k, 4) & " = ?" : Valori.Add(txtIDCli.Text)
            If txtIDAge.Text <> "" Then Sql = Sql & " and " & T & "." & Campi(k, 5) & " = ?" : Valori.Add(txtIDAge.Text)
            ' Grouping by code and month gives one record per entity per month, ordered by name
            ' and then month.
            Sql = Sql & " GROUP BY 1, 3 ORDER BY 2, 3"

            Dim Cmd As New ADODB.Command
            Dim rs As New ADODB.Recordset
            Cmd.ActiveConnection = Conn
            Cmd.CommandText = Sql
            Cmd.CommandType = CommandTypeEnum.adCmdText
            For Each Valore As String In Valori
                ' The declared size is kept at least 1, so an empty string still gets a positive
                ' parameter size.
                Cmd.Parameters.Append(Cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Valore.Length), Valore))
            Next
            rs.Open(Cmd, Type.Missing, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' Riga is reset for each k, so orders and invoices for the same entity get separate
            ' grid rows.
            Dim Riga As DataGridViewRow = Nothing
            Do While Not rs.EOF
                ' A new grid row starts whenever the code differs from the previous record's code.
                ' Cell 0 holds the code, and cell 1 holds the name plus " - ORDINATO" or " -
                ' FATTURATO". An unmatched LEFT JOIN name is DBNull, which ToString turns into "".
                If Riga Is Nothing OrElse Riga.Cells(0).Value <> rs.Fields(0).Value.ToString Then
                    Riga = GridOrdini.Rows(GridOrdini.Rows.Add(rs.Fields(0).Value.ToString, rs.Fields(1).Value.ToString & Campi(k, 6)))
                    Riga.Cells(14).Value = Format(0, "###,#0.00")
                End If
                ' Month m goes to cell 1 + m, so January lands in cell 2 and December in cell 13.
                ' For example, March 100 and May 50 fill cells 4 and 6, and cell 14 becomes
                ' 150,00.
                Riga.Cells(1 + rs.Fields(2).Value).Value = Format(rs.Fields(3).Value, "###,#0.00")
                Riga.Cells(14).Value = Format(CDbl(Riga.Cells(14).Value) + rs.Fields(3).Value, "###,#0.00")
                ' Totale holds the sum of amounts and Numero the count of documents, kept
                ' separately for orders (0) and invoices (1).
                Totale(k) = Totale(k) + rs.Fields(3).Value
                Numero(k) = Numero(k) + rs.Fields(4).Value
                rs.MoveNext()
            Loop
            rs.Close()
            ' PB1 has a maximum of 2, so it advances one step per completed query.
            PB1.Value = k + 1
            Label6.Text = k + 1
        Next
        Conn.Close()

        ' Sorting by the label column places an entity's FATTURATO and ORDINATO rows next to each
        ' other.
        GridOrdini.Sort(GridOrdini.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
        ' This counts grid rows, which are entity and kind pairs, not documents.
        NB.Text = "Numero: " & GridOrdini.Rows.Count
        NB.Visible = True
        lblTot1.Text = "Imponibile: " & Format(Totale(0), "###,#0.00")
        lblTot2.Text = "N° Ordini: " & Numero(0)
        lbltot4.Text = "Imponibile: " & Format(Totale(1), "###,#0.00")
        lbltot3.Text = "N° Documenti: " & Numero(1)
        lblTot1.Visible = True
        lblTot2.Visible = True
        lbltot3.Visible = True
        lbltot4.Visible = True
        GroupBox8.Visible = False
        cmdStampa.Enabled = True
        ' The cursor saved before the queries is restored here.
        Cursor.Current = MyCursor
        If GridOrdini.Rows.Count = 0 Then MsgBox("ATTENZIONE - Nessun documento trovato!", MsgBoxStyle.Information)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If GridOrdini.Rows.Count = 0 Then
            MsgBox("L'elenco è vuoto", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim appExcel As Microsoft.Office.Interop.Excel.Application = CreateObject("Excel.Application")
        appExcel.Visible = True
        appExcel.Workbooks.Add()
        ' Row 1 holds the title, row 2 the headers, row 3 stays blank and data starts at row 4.
        Dim R As Integer = 4
        appExcel.Cells(1, 1).Characters.Text = "GIORNALE AGENZIA " & lblTipoStampa.Text & " DAL " & txtData1.Text & " AL " & txtData2.Text
        ' Starting at column 1 skips the code column. Grid column c then lands in Excel column c:
        ' the name in column 1, months in 2 to 13 and the total in 14, matching the ranges
        ' formatted below.
        For c = 1 To GridOrdini.ColumnCount - 1
            appExcel.Cells(2, c).Characters.Text = GridOrdini.Columns(c).HeaderText
            For riga = 0 To GridOrdini.RowCount - 1
                appExcel.Cells(R + riga, c).Characters.Text = GridOrdini.Rows(riga).Cells(c).Value
            Next
        Next
        ' One blank row follows the data. For example, 5 grid rows occupy Excel rows 4 to 8, so
        ' the totals go in rows 10 and 11.
        Dim Ultima As Integer = R + GridOrdini.RowCount + 1
        appExcel.Cells(Ultima, 1).Characters.Text = "ORDINATO " & lblTot1.Text & " - " & lblTot2.Text
        appExcel.Cells(Ultima + 1, 1).Characters.Text = "FATTURATO " & lbltot4.Text & " - " & lbltot3.Text
        appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(2, 14)).Font.Bold = True
        appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 14)).MergeCells = True
        appExcel.Range(appExcel.Cells(1, 1), appExcel.Cells(1, 1)).ColumnWidth = 35
        ' Control of the Excel instance is handed to the user, who can save or close the workbook.
        appExcel.UserControl = True
    End Sub

End Class
