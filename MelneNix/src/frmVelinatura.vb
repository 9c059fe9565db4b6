' Searches commission statements and lists them in GridOrdini. The Load handler binds the client,
' principal and agent combos, and each combo's selection is copied into an ID textbox that the
' search reads. Cerca turns the filled-in IDs, date ranges and document number into ? conditions
' with a matching list of values. ElencoDocumenti then runs either the grouped invoice query or
' the fattprovpag query for the chosen status over ADO. Rows arrive ordered by principal name, so
' a change of name marks where RigaTotale inserts a subtotal row, and Totali fills every total row
' and the summary labels from the document cells. ElencoDocumenti and Totali are shared and take
' the grid, radio buttons and labels as arguments rather than reading them from this form.
Partial Public Class frmVelinatura
    Inherits System.Windows.Forms.Form

    Private Sub FrmVelinatura_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label2.Visible = False
        AggiungiEventoFocus(Me)
        ' Sets the default range to 1 January through 31 December of the current year, written day
        ' first.
        txtData1.Value = "01/01/" & Now.Year
        txtData2.Value = "31/12/" & Now.Year


        ' Binding the DataSource can raise SelectedValueChanged and copy the first row's Id into
        ' txtIDCli. SelectedIndex = -1 only blanks the combo, so the textbox is cleared afterwards
        ' to keep a client filter from surviving the binding.
        cbCliente.DataSource = TabellaClienti
        cbCliente.DisplayMember = "RagSoc"
        cbCliente.ValueMember = "Id"
        cbCliente.SelectedIndex = -1
        txtIDCli.Text = Nothing

        ' Same pattern as the client combo, keyed by codman.
        cbMandante.DataSource = TabellaMandanti
        cbMandante.DisplayMember = "RagSoc"
        cbMandante.ValueMember = "codman"
        cbMandante.SelectedIndex = -1
        txtIDMan.Text = Nothing

        ' Same pattern again, keyed by codage.
        cbAgente.DataSource = TabellaAgenti
        cbAgente.DisplayMember = "RagSoc"
        cbAgente.ValueMember = "codage"
        cbAgente.SelectedIndex = -1
        txtIDAge.Text = Nothing

        txtIDFat.Text = ""
        txtIDRiga.Text = ""

        ' An agent operator is held to their own documents: setting SelectedValue raises
        ' SelectedValueChanged, which writes IDAgente into txtIDAge, and the disabled combo keeps
        ' it from being changed.
        If TipoOperatore = "Ag" Then
            cbAgente.SelectedValue = IDAgente
            cbAgente.Enabled = False
        End If

        ' modifica dei colori delle colonne
        GridOrdini.EnableHeadersVisualStyles = False
        ' Header BackColor takes effect only because EnableHeadersVisualStyles is False; the
        ' highlighted columns are the figure cells 6 to 10, 12, 13 and 15.
        GridOrdini.Columns(6).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(7).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(8).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(10).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(13).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(9).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(12).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(15).HeaderCell.Style.BackColor = Color.LimeGreen

    End Sub

    ''' <summary>
    ''' SelectedValueChanged ignores index -1, so emptying a combo would leave its old ID in place.
    ''' The ID is cleared here when focus leaves an empty combo, which drops that filter from the
    ''' search.
    ''' </summary>
    Private Sub CbCliente_LostFocus(sender As Object, e As EventArgs) Handles cbCliente.LostFocus
        If cbCliente.Text = "" Then txtIDCli.Text = ""
    End Sub
    Private Sub CbMandante_LostFocus(sender As Object, e As EventArgs) Handles cbMandante.LostFocus
        If cbMandante.Text = "" Then txtIDMan.Text = ""
    End Sub
    Private Sub CbAgente_LostFocus(sender As Object, e As EventArgs) Handles cbAgente.LostFocus
        If cbAgente.Text = "" Then txtIDAge.Text = ""
    End Sub

    ''' <summary>
    ''' Only a real selection copies its value; index -1, set during Load or by emptying the combo,
    ''' leaves the textbox untouched.
    ''' </summary>
    Private Sub CbCliente_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbCliente.SelectedValueChanged
        If cbCliente.SelectedIndex >= 0 Then
            txtIDCli.Text = cbCliente.SelectedValue.ToString()
        End If
    End Sub
    Private Sub CbMandante_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbMandante.SelectedValueChanged
        If cbMandante.SelectedIndex >= 0 Then
            txtIDMan.Text = cbMandante.SelectedValue.ToString()
        End If
    End Sub
    Private Sub CbAgente_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbAgente.SelectedValueChanged
        If cbAgente.SelectedIndex >= 0 Then
            txtIDAge.Text = cbAgente.SelectedValue.ToString()
        End If
    End Sub

    Private Sub CmdChiudi_Click(sender As System.Object, e As System.EventArgs) Handles cmdChiudi.Click
        ' Hides instead of closing, so the form instance and its grid are kept for the next Show;
        ' the window state is reset first.
        Me.WindowState = FormWindowState.Normal
        Me.Hide()
    End Sub

    Private Sub CmdCerca_Click(sender As Object, e As EventArgs) Handles cmdCerca.Click
        CaricaElencoFatture()
        Label2.Visible = True
    End Sub

    ''' <summary>The search behind Cerca: the filters into ? conditions, then the list.</summary>
    Private Sub CaricaElencoFatture()
        ' Invoices use f_-prefixed columns on fatture, while statements use the plain names on
        ' fattprovpag; one prefix lets each filter serve both queries.
        Dim p As String = If(DaFatture.Checked, "fatture.f_", "fattprovpag.")
        Dim condizione As String = ""
        Dim parametri As New List(Of String)
        ' Each condition and its value are added in the same statement, so the Nth ? matches the
        ' Nth value. For example, principal 5 with the default dates gives " AND fatture.f_codman
        ' = ? AND fatture.f_datafat BETWEEN ? AND ?" with {"5", date1, date2}.
        If txtIDMan.Text <> "" Then condizione &= " AND " & p & "codman = ?" : parametri.Add(txtIDMan.Text)
        If txtIDCli.Text <> "" Then condizione &= " AND " & p & "codcli = ?" : parametri.Add(txtIDCli.Text)
        If txtIDAge.Text <> "" Then condizione &= " AND " & p & "codage = ?" : parametri.Add(txtIDAge.Text)
        ' The document date range is added unconditionally, so every search is bounded by txtData1
        ' and txtData2.
        condizione &= " AND " & p & "datafat BETWEEN ? AND ?" : parametri.Add(DateMySql(txtData1.Value)) : parametri.Add(DateMySql(txtData2.Value))
        If txtNumDocRic.Text <> "" Then condizione &= " AND " & p & "numfat = ?" : parametri.Add(txtNumDocRic.Text)
        ' The last-payment range applies only to the statement table, which is the one with
        ' ultimopag.
        If CheckBox1.Checked And Not DaFatture.Checked Then condizione &= " AND fattprovpag.ultimopag BETWEEN ? AND ?" : parametri.Add(DateMySql(txtData3.Value)) : parametri.Add(DateMySql(txtData4.Value))
        ' Save, print and Button5 are enabled only after a list with rows has loaded; a failed or
        ' empty search leaves them as they were.
        If ElencoDocumenti(GridOrdini, DaFatture, {NonComputate, ComputateP, ComputateT, ComputateAll}, condizione, parametri, {NB, lblTot1, lblTot2, lblTot3, lblTot4}) Then
            cmdSalva.Enabled = True
            cmdStampa.Enabled = True
            Button5.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The list of both statement forms: the invoices (fatture with their commission lines) or the fattprovpag
    ''' rows of the chosen status (stati: non computate, P, T, P and T), in the 25-column layout the rest of the
    ''' code reads, a subtotal row per principal and the totals (count and totals in etichette: NB, lblTot1-4).
    ''' </summary>
    Friend Shared Function ElencoDocumenti(ByVal grid As DataGridView, ByVal daFatture As RadioButton, ByVal stati() As RadioButton, ByVal condizione As String, ByVal parametri As List(Of String), ByVal etichette() As Label) As Boolean
        Dim strSQL As String
        ' Invoice branch: one row per invoice (GROUP BY idfat) with the detail totals and the Az,
        ' Ag and Ag1 amounts summed from dettfatture by percentage. Ordering by principal name
        ' keeps each principal's documents together for the subtotals.
        If daFatture.Checked Then
            strSQL = "SELECT fatture.*, mandanti.ragsoc AS nomemandante, clienti.ragsoc AS nomecliente, SUM(dettfatture.df_totale) AS sommatotalefat, " &
                "SUM(dettfatture.df_totale * dettfatture.df_percaz / 100) AS sommaimpaz, SUM(dettfatture.df_totale * dettfatture.df_percag / 100) AS sommaimpag, " &
                "SUM(dettfatture.df_totale * dettfatture.df_percag1 / 100) AS sommaimpag1 FROM fatture LEFT JOIN dettfatture ON dettfatture.idfat = fatture.idfat " &
                "LEFT JOIN mandanti ON fatture.f_codman = mandanti.codman LEFT JOIN clienti ON fatture.f_codcli = clienti.codcli " &
                "WHERE fatture.idfat > 0 " & condizione & " GROUP BY fatture.idfat ORDER BY mandanti.ragsoc, fatture.f_datafat, fatture.f_numfat"
        ElseIf stati.Any(Function(r) r.Checked) Then
            ' Entries follow the order of stati, and the first checked radio picks the clause.
            ' These clauses have no ?, so appending them after condizione keeps the parameter
            ' order intact.
            Dim stato() As String = {" AND ISNULL(computata)", " AND computata = 'P'", " AND computata = 'T'", " AND (computata = 'T' OR computata = 'P')"}
            strSQL = "SELECT fattprovpag.*, mandanti.ragsoc AS nomemandante, clienti.ragsoc AS nomecliente FROM fattprovpag " &
                "LEFT JOIN mandanti ON fattprovpag.codman = mandanti.codman LEFT JOIN clienti ON fattprovpag.codcli = clienti.codcli " &
                "WHERE fattprovpag.idriga > 0 " & condizione & stato(Array.FindIndex(stati, Function(r) r.Checked)) & " ORDER BY mandanti.ragsoc, fattprovpag.datafat, fattprovpag.numfat"
        Else
            MsgBox("ATTENZIONE - Devi specificare almeno uno dei tre parametri di ricerca", MsgBoxStyle.Critical)
            Return False
        End If
        Dim cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim cmd As New ADODB.Command
        cn.ConnectionString = strConn
        cn.Open()
        cmd.ActiveConnection = cn
        cmd.CommandText = strSQL
        ' Values are appended positionally in the order of the ? marks. The size is at least 1
        ' because a variable-length ADO parameter needs a positive size.
        For Each valore As String In parametri
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valore)), valore))
        Next
        rs.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The grid is emptied before the EOF test, so a search with no rows leaves an empty grid
        ' and returns False.
        grid.Rows.Clear()
        If rs.EOF Then
            MsgBox("ATTENZIONE ! - Nessun documento trovato.", MsgBoxStyle.Information)
            rs.Close()
            cn.Close()
            Return False
        End If
        ' v: cells 6 to 15
        Dim v(9) As Double
        ' prec holds the previous principal name. A change of name closes the previous group with
        ' a subtotal row before the new principal's first document.
        Dim prec As String = Nothing
        Dim n As Integer = 0
        Do Until rs.EOF
            If prec IsNot Nothing AndAlso prec <> rs("nomemandante").Value.ToString Then RigaTotale(grid, "TOTALE Mandante")
            prec = rs("nomemandante").Value.ToString
            Dim c() As String
            If daFatture.Checked Then
                ' %, importo and incassato (0) for Az, Ag, Ag1; the % is the share of the imponibile
                v(0) = If(IsDBNull(rs("sommatotalefat").Value), 0, rs("sommatotalefat").Value)
                For k = 0 To 2
                    Dim s = rs(Choose(k + 1, "sommaimpaz", "sommaimpag", "sommaimpag1")).Value
                    v(2 + k * 3) = If(IsDBNull(s), 0, s)
                    ' Percent is amount*100/imponibile: a total of 1000 with sommaimpag 50 gives
                    ' v(4)=5 and v(5)=50. A null sum gives 0 for both.
                    v(1 + k * 3) = If(IsDBNull(s), 0, (v(2 + k * 3) * 100) / v(0))
                    v(3 + k * 3) = 0
                Next
                ' c fills cells 1-3 and 16-24. Invoices carry idfat in cell 18 and leave status,
                ' idriga and last payment empty; Mid keeps the first ten characters of the date
                ' text.
                c = {rs("f_tipodoc").Value.ToString, Mid(rs("f_datafat").Value.ToString, 1, 10), rs("f_numfat").Value.ToString, rs("f_codman").Value.ToString, rs("f_codcli").Value.ToString, rs("idfat").Value.ToString, rs("f_codage").Value.ToString, rs("f_codpag").Value.ToString, "", "", "", ""}
            Else
                ' Statements store the ten figures already computed, listed here in the order of
                ' cells 6-15.
                Dim campi() As String = {"totimp", "mediaaz", "impaz", "impazl", "mediaag", "impag", "impagl", "mediaag1", "impag1", "impag1l"}
                For k = 0 To 9
                    v(k) = If(IsDBNull(rs(campi(k)).Value), 0, rs(campi(k)).Value)
                Next
                ' Cell 22 gets computata, 23 idriga and 24 the last payment date, while idfat
                ' (cell 18) stays empty.
                c = {rs("tipo").Value.ToString, Mid(rs("datafat").Value.ToString, 1, 10), rs("numfat").Value.ToString, rs("codman").Value.ToString, rs("codcli").Value.ToString, "", rs("codage").Value.ToString, rs("idpagam").Value.ToString, "", rs("computata").Value.ToString, rs("idriga").Value.ToString, Mid(rs("ultimopag").Value.ToString, 1, 10)}
            End If
            n = n + 1
            ' n numbers document rows only. Amounts and percentages (cells 7, 10, 13) are both
            ' shown with grouping and two decimals.
            grid.Rows.Add(New String() {n, c(0), c(1), c(2), rs("nomemandante").Value.ToString, rs("nomecliente").Value.ToString, Format(v(0), "###,##0.00"),
                Format(v(1), "##,#0.00"), Format(v(2), "###,##0.00"), Format(v(3), "###,##0.00"), Format(v(4), "##,#0.00"), Format(v(5), "###,##0.00"), Format(v(6), "###,##0.00"),
                Format(v(7), "##,#0.00"), Format(v(8), "###,##0.00"), Format(v(9), "###,##0.00"), c(3), c(4), c(5), c(6), c(7), c(8), c(9), c(10), c(11)})
            ' each cell keeps its figure in the Tag too: a wrong edit gets it back (ModificaRiga)
            For Each cella As DataGridViewCell In grid.Rows(grid.RowCount - 1).Cells
                cella.Tag = cella.Value
            Next
            rs.MoveNext()
        Loop
        rs.Close()
        cn.Close()
        ' Closes the last principal's group, which the change test inside the loop never reaches,
        ' then adds the grand total row.
        RigaTotale(grid, "TOTALE Mandante")
        RigaTotale(grid, "TOTALI")
        Totali(grid, etichette)
        Return True
    End Function

    ''' <summary>
    ''' The figures of the TOTALE rows (a principal's documents above its subtotal, all of them in TOTALI) and the
    ''' count and totals in etichette (NB, lblTot1-4), from the document rows as the grid shows them: after the
    ''' search and after an edit of a row.
    ''' </summary>
    Friend Shared Sub Totali(ByVal grid As DataGridView, ByVal etichette() As Label)
        ' tot / mand: imponibile, Az, Ag, Ag1 (cells 6, 8, 11, 14) of all documents / of the current principal
        Dim tot(3), mand(3) As Double
        Dim n As Integer = 0
        For Each r As DataGridViewRow In grid.Rows
            ' Total rows have an empty cell 1 (see RigaTotale), so they are neither counted nor
            ' summed; appending "" turns a Nothing cell into an empty string.
            Dim documento As Boolean = r.Cells(1).Value & "" <> ""
            If documento Then n = n + 1
            For k = 0 To 3
                Dim c As Integer = {6, 8, 11, 14}(k)
                ' CDbl reads back the formatted text of the cells, so values edited in the grid
                ' are included.
                If documento Then mand(k) += CDbl(r.Cells(c).Value) : tot(k) += CDbl(r.Cells(c).Value)
                ' A total row takes the grand total when cell 4 reads TOTALI, otherwise the
                ' principal's running sum, which then restarts. For example, principal A with 100
                ' and 200 and principal B with 50 give subtotals 300 and 50 and TOTALI 350.
                If Not documento Then r.Cells(c).Value = Format(If(r.Cells(4).Value = "TOTALI", tot(k), mand(k)), "###,##0.00") : mand(k) = 0
            Next
        Next
        ' n counts document rows, not subtotal or total rows.
        etichette(0).Text = "Numero documenti: " & n
        etichette(1).Text = "Totale Imponibile: " & Format(tot(0), "##,#0.00")
        etichette(2).Text = "Totale Importo Az: " & Format(tot(1), "##,#0.00")
        etichette(3).Text = "Totale Importo Ag: " & Format(tot(2), "##,#0.00")
        etichette(4).Text = "Totale Importo Ag1: " & Format(tot(3), "##,#0.00")
        etichette(4).Visible = True
    End Sub

    ''' <summary>A bold total row; Totali writes its figures (imponibile, Az, Ag, Ag1 under their columns).</summary>
    Private Shared Sub RigaTotale(ByVal grid As DataGridView, ByVal testo As String)
        ' Cell 0 continues the grid's row numbering and cell 4 carries the text Totali looks for;
        ' the figure cells start empty until Totali runs.
        grid.Rows.Add(New String() {grid.RowCount + 1, "", "", "", testo, "", "", "", "", "", "", "", "", "", "", ""})
        grid.Rows(grid.RowCount - 1).DefaultCellStyle.BackColor = If(testo = "TOTALI", Color.Aquamarine, Color.Aqua)
        grid.Rows(grid.RowCount - 1).DefaultCellStyle.Font = New Font(grid.Font, FontStyle.Bold)
    End Sub

End Class
