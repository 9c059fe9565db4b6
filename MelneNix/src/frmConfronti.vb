' Compares, customer by customer, the taxable totals and document counts of orders or invoices
' across two date ranges, and shows them in a grid with overall totals in labels. Clicking Button2
' switches the grid to its per-customer layout and loads the full customer list. It then runs one
' grouped query per period against the table chosen by optOrdini or optFatture, applying the same
' filters to both. Each period's result is held in a DataTable keyed by customer code. The tables
' are merged by walking the customer list in name order, giving one grid row for each customer
' with documents in either period.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmConfronti
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' optOrdini and optFatture choose the source table, and each phase of the click handler tests
    ''' them separately. With neither checked, no query runs, the grid is only cleared and every
    ''' total label shows zero.
    ''' </summary>
    Friend WithEvents optFatture As System.Windows.Forms.RadioButton
    Friend WithEvents optOrdini As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' cbCategoria, CbZona and txtProvincia narrow only the orders queries; the invoice queries
    ''' ignore them.
    ''' </summary>
    Friend WithEvents cbCategoria As System.Windows.Forms.ComboBox
    Friend WithEvents txtData2 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' txtData1 and txtData2 bound period 1, and txtData3 and txtData4 bound period 2; SQL BETWEEN
    ''' includes both ends.
    ''' </summary>
    Friend WithEvents txtData1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbMandante As System.Windows.Forms.ComboBox
    Friend WithEvents cbCliente As System.Windows.Forms.ComboBox
    Friend WithEvents cbAgente As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label11 and Label15 receive period 1's amount and document count, and Label18 and Label19
    ''' receive period 2's. Label3 gets the overall percent change and Label21 the number of
    ''' customers listed.
    ''' </summary>
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' Rows are inserted as seven positional values: blank, customer, amount 1, count 1, amount 2,
    ''' count 2, percent. The column order must stay in step with the two Insert calls.
    ''' </summary>
    Friend WithEvents GridListaOrdini As System.Windows.Forms.DataGridView
    Friend WithEvents txtData4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtData3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtProvincia As System.Windows.Forms.TextBox
    Friend WithEvents CbZona As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblTipoStampa As System.Windows.Forms.Label
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Categoria As DataGridViewTextBoxColumn
    Friend WithEvents Scontistica As DataGridViewTextBoxColumn
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cmdCerca As System.Windows.Forms.Button
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCerca1 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Zona As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumOrd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Diff As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Target As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Builds the per-customer comparison. It runs in two phases: a query phase that fills the
    ''' period DataTables, then a merge phase that walks the customer list and writes grid rows and
    ''' totals. An exception in the query phase has no Catch here and leaves the handler after the
    ''' Finally cleanup. Merge-phase errors are shown in a message box.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click

        GridListaOrdini.Columns(1).HeaderText = "Cliente"
        Chart1.Visible = False
        Label9.Text = "Dettaglio per Cliente"
        lblTipoStampa.Visible = True
        lblTipoStampa.Text = "X Cliente"
        GridListaOrdini.Columns("Categoria").Visible = False
        GridListaOrdini.Columns("Scontistica").Visible = False
        ' Widening happens only while the grid is narrower than 676. For example, width 500
        ' becomes 732, and a later click leaves it unchanged.
        If GridListaOrdini.Width < 676 Then
            GridListaOrdini.Width = GridListaOrdini.Width + 232
            GridListaOrdini.Columns(1).Width = GridListaOrdini.Columns(1).Width + 212
        End If

        ' Rs serves the customer list and then period 1, and Rs2 serves period 2. Both stay open
        ' together with Cn until the Finally block closes whatever is still open.
        Dim Cn As New ADODB.Connection
        Dim Rs As New ADODB.Recordset

        Dim Rs2 As New ADODB.Recordset

        Try


        Dim cmd As String = ""
        ' SommaImponbile counts the customers written to the grid, not an amount; its final value
        ' goes to Label21.
        Dim SommaImponbile As Integer = 0
        Dim SommaOrdini As Integer = 0
        Dim SommaImponbile2 As Integer = 0
        Dim SommaOrdiniBis As Integer = 0
        ' Where and Where2 carry the same filters and differ only in the date range, so the two
        ' periods stay comparable.
        Dim Where As String = ""
        Dim Where2 As String = ""

        ' TabellaDati receives every customer in name order and drives the merge loop, so grid
        ' rows follow that order.
        Dim TabellaDati As New DataTable
        TabellaDati.Columns.Add("Cliente")
        TabellaDati.Columns.Add("CodCli")

        Dim TabellaDatiOrdini1 As New DataTable
        Dim TabellaDatiOrdini2 As New DataTable

        Dim TabellaDatiFatture1 As New DataTable
        Dim TabellaDatiFatture2 As New DataTable

        '-------------------------------------------------------------------------------
        ' optOrdini
        '-------------------------------------------------------------------------------

        If optOrdini.Checked = True Then

            ' The columns are added without a type, so they hold values as strings. Amounts and
            ' counts are converted back to numbers in the merge phase.
            TabellaDatiOrdini1.Columns.Add("Cliente")
            TabellaDatiOrdini1.Columns.Add("Importo")
            TabellaDatiOrdini1.Columns.Add("Ordini")
            TabellaDatiOrdini1.Columns.Add("CodCli")

            TabellaDatiOrdini2.Columns.Add("Cliente")
            TabellaDatiOrdini2.Columns.Add("Importo")
            TabellaDatiOrdini2.Columns.Add("Ordini")
            TabellaDatiOrdini2.Columns.Add("CodCli")

        End If

        '-------------------------------------------------------------------------------
        ' optFatture
        '-------------------------------------------------------------------------------

        If optFatture.Checked = True Then

            TabellaDatiFatture1.Columns.Add("Cliente")
            TabellaDatiFatture1.Columns.Add("Importo")
            TabellaDatiFatture1.Columns.Add("Fatture")
            TabellaDatiFatture1.Columns.Add("CodCli")

            TabellaDatiFatture2.Columns.Add("Cliente")
            TabellaDatiFatture2.Columns.Add("Importo")
            TabellaDatiFatture2.Columns.Add("Fatture")
            TabellaDatiFatture2.Columns.Add("CodCli")

        End If

        '-------------------------------------------------------------------------------
        ' optOrdini
        '-------------------------------------------------------------------------------

        If optOrdini.Checked = True Then

            ' A filter is added only when its combo box shows text. Its SelectedValue is appended
            ' unquoted, so these codes are compared as numbers.
            If cbMandante.Text <> "" Then Where = Where & " and ordini.CodMan = " & cbMandante.SelectedValue
            If cbCliente.Text <> "" Then Where = Where & " and ordini.Codcli = " & cbCliente.SelectedValue
            If cbAgente.Text <> "" Then Where = Where & " and ordini.CodAge = " & cbAgente.SelectedValue
            If cbCategoria.Text <> "" Then Where = Where & " and categoriaclienti.idcat = " & cbCategoria.SelectedValue & ""
            If CbZona.Text <> "" Then Where = Where & " and tabzone.codzon = " & CbZona.SelectedValue & ""
            ' Backslashes and single quotes in the province are doubled before the value is
            ' wrapped in quotes, keeping the SQL string literal intact.
            If txtProvincia.Text <> "" Then Where = Where & " and clienti.provin = '" & txtProvincia.Text.Replace("\", "\\").Replace("'", "''") & "'"

            ' Only txtData1's text is tested, but the range uses both pickers, formatted by
            ' DateMySql and quoted.
            If txtData1.Text <> "" Then Where = Where & " and ordini.DataOrd between '" & DateMySql(txtData1.Text) & "' and '" & DateMySql(txtData2.Text) & "'"

            Dim FrmCursor As System.Windows.Forms.Cursor = System.Windows.Forms.Cursor.Current
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            ' Opened once per click from the module-level strConn; each later Open in this branch
            ' reuses this connection.
            Cn.ConnectionString = strConn
            Cn.Open()

            ' Sets a MySQL session option on Cn before the multi-join queries. Because it is a
            ' session setting, it also applies to later statements on the same connection.
            Rs.Open("SET session sql_big_selects=1;", Cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Loads every customer, including those with no documents. Customers without documents
            ' are dropped later in the merge loop.
            Rs.Open("Select ragsoc, codcli from clienti order by ragsoc", Cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            Do While Rs.EOF = False

                TabellaDati.Rows.Add(Rs.Fields(0).Value, Rs.Fields(1).Value)

                Rs.MoveNext()
            Loop
            Rs.Close()

            ' Field order is SUM, codcli, count, RAGSOC. The loop below stores fields 3, 0, 2 and 1
            ' as Cliente, Importo, Ordini and CodCli, so changing this select list means changing
            ' those indexes.
            cmd = "SELECT SUM(ordini.imponibile), ordini.codcli, count(numord), clienti.RAGSOC "
            cmd = cmd & "FROM ordini "
            ' These are LEFT JOINs, so a document whose customer is missing from clienti gets a
            ' null RAGSOC. It then matches no code in the customer list and is left out of the
            ' grid and the totals.
            cmd = cmd & "LEFT JOIN clienti ON ordini.codcli = clienti.codcli "
            cmd = cmd & "LEFT JOIN categoriaclienti ON clienti.catcli = categoriaclienti.idcat "
            cmd = cmd & "LEFT JOIN tabzone ON clienti.czona = tabzone.codzon "
            ' WHERE 1 is always true, which lets every filter clause begin with " and" whatever
            ' combination is active.
            cmd = cmd & "WHERE 1 " & Where & " "
            ' Grouping by customer code yields at most one row per customer per period, so the
            ' merge loop reads only the first matching row.
            cmd = cmd & "GROUP BY ordini.codcli order by clienti.RAGSOC;"

            Rs.Open("SET session sql_big_selects=1;", Cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Rs.Open(cmd, Cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' An empty period only triggers a notice. The handler carries on, and the merge treats
            ' every customer as absent from that period.
            If Rs.EOF = True Then
                MsgBox("ATTENZIONE - Nessun ordine trovato nel PERIODO 1.", MsgBoxStyle.Information)
            Else
                Do While Rs.EOF = False
                    TabellaDatiOrdini1.Rows.Add(Rs.Fields(3).Value, Rs.Fields(0).Value, Rs.Fields(2).Value, Rs.Fields(1).Value)

                    Rs.MoveNext()
                Loop
            End If

            ' Rebuilt from the same controls, so period 2 uses exactly period 1's filters with the
            ' second date range.
            If cbMandante.Text <> "" Then Where2 = Where2 & " and ordini.CodMan = " & cbMandante.SelectedValue
            If cbCliente.Text <> "" Then Where2 = Where2 & " and ordini.Codcli = " & cbCliente.SelectedValue
            If cbAgente.Text <> "" Then Where2 = Where2 & " and ordini.CodAge = " & cbAgente.SelectedValue
            If cbCategoria.Text <> "" Then Where2 = Where2 & " and categoriaclienti.idcat = " & cbCategoria.SelectedValue & ""
            If CbZona.Text <> "" Then Where2 = Where2 & " and tabzone.codzon = " & CbZona.SelectedValue & ""
            If txtProvincia.Text <> "" Then Where2 = Where2 & " and clienti.provin = '" & txtProvincia.Text.Replace("\", "\\").Replace("'", "''") & "'"

            If txtData3.Text <> "" Then Where2 = Where2 & " and ordini.DataOrd between '" & DateMySql(txtData3.Text) & "' and '" & DateMySql(txtData4.Text) & "'"

            cmd = "SELECT SUM(ordini.imponibile), ordini.codcli, count(numord), clienti.RAGSOC "
            cmd = cmd & "FROM ordini "
            cmd = cmd & "LEFT JOIN clienti ON ordini.codcli = clienti.codcli "
            cmd = cmd & "LEFT JOIN categoriaclienti ON clienti.catcli = categoriaclienti.idcat "
            cmd = cmd & "LEFT JOIN tabzone ON clienti.czona = tabzone.codzon "
            cmd = cmd & "WHERE 1 " & Where2 & " "
            cmd = cmd & "GROUP BY ordini.codcli order by clienti.RAGSOC;"


            ' Rs2 is a separate recordset because Rs is still open over period 1's rows.
            Rs2.Open("SET session sql_big_selects=1;", Cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Rs2.Open(cmd, Cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


            If Rs2.EOF = True Then
                MsgBox("ATTENZIONE - Nessun ordine trovato nel PERIODO 2.", MsgBoxStyle.Information)
            Else
                Do While Rs2.EOF = False
                    TabellaDatiOrdini2.Rows.Add(Rs2.Fields(3).Value, Rs2.Fields(0).Value, Rs2.Fields(2).Value, Rs2.Fields(1).Value)

                    Rs2.MoveNext()
                Loop
            End If

        End If

        '-------------------------------------------------------------------------------
        ' optfatture
        '-------------------------------------------------------------------------------

        If optFatture.Checked = True Then

            ' Invoices are filtered only by principal, customer and agent codes plus the date
            ' range.
            If cbMandante.Text <> "" Then Where = Where & " and fatture.f_CodMan = " & cbMandante.SelectedValue
            If cbCliente.Text <> "" Then Where = Where & " and fatture.f_Codcli = " & cbCliente.SelectedValue
            If cbAgente.Text <> "" Then Where = Where & " and fatture.f_CodAge = " & cbAgente.SelectedValue

            If txtData1.Text <> "" Then Where = Where & " and fatture.f_datafat between '" & DateMySql(txtData1.Text) & "' and '" & DateMySql(txtData2.Text) & "'"

            Dim FrmCursor As System.Windows.Forms.Cursor = System.Windows.Forms.Cursor.Current
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            Cn.ConnectionString = strConn
            Cn.Open()

            ' In this branch the session option is set only here. It stays in force on Cn for both
            ' invoice queries that follow.
            Rs.Open("SET session sql_big_selects=1;", Cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Rs.Open("Select ragsoc, codcli from clienti order by ragsoc", Cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            Do While Rs.EOF = False

                TabellaDati.Rows.Add(Rs.Fields(0).Value, Rs.Fields(1).Value)

                Rs.MoveNext()
            Loop
            Rs.Close()

            ' The select list has the same shape as the orders query: sum, code, count, name. The
            ' loops below use the same field indexes.
            cmd = "SELECT SUM(fatture.f_imponibile), fatture.f_Codcli, count(f_numfat), clienti.RAGSOC  "
            cmd = cmd & "FROM fatture "
            cmd = cmd & "LEFT JOIN clienti ON fatture.f_Codcli = clienti.codcli "
            cmd = cmd & "LEFT JOIN categoriaclienti ON clienti.catcli = categoriaclienti.idcat "
            cmd = cmd & "LEFT JOIN tabzone ON clienti.czona = tabzone.codzon "
            cmd = cmd & "WHERE 1 " & Where & " "
            cmd = cmd & "GROUP BY fatture.f_Codcli order by clienti.RAGSOC ;"

            ' Rs can be reopened here because the customer list was closed just above.
            Rs.Open(cmd, Cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If Rs.EOF = True Then
                MsgBox("ATTENZIONE - Nessun documento trovato nel PERIODO 1.", MsgBoxStyle.Information)
            Else
                Do While Rs.EOF = False
                    TabellaDatiFatture1.Rows.Add(Rs.Fields(3).Value, Rs.Fields(0).Value, Rs.Fields(2).Value, Rs.Fields(1).Value)

                    Rs.MoveNext()
                Loop
            End If

            If cbMandante.Text <> "" Then Where2 = Where2 & " and fatture.f_CodMan = " & cbMandante.SelectedValue
            If cbCliente.Text <> "" Then Where2 = Where2 & " and fatture.f_Codcli = " & cbCliente.SelectedValue
            If cbAgente.Text <> "" Then Where2 = Where2 & " and fatture.f_CodAge = " & cbAgente.SelectedValue

            If txtData3.Text <> "" Then Where2 = Where2 & " and fatture.f_datafat between '" & DateMySql(txtData3.Text) & "' and '" & DateMySql(txtData4.Text) & "'"

            cmd = "SELECT SUM(fatture.f_imponibile), fatture.f_Codcli, count(f_numfat), clienti.RAGSOC  "
            cmd = cmd & "FROM fatture "
            cmd = cmd & "LEFT JOIN clienti ON fatture.f_Codcli = clienti.codcli "
            cmd = cmd & "LEFT JOIN categoriaclienti ON clienti.catcli = categoriaclienti.idcat "
            cmd = cmd & "LEFT JOIN tabzone ON clienti.czona = tabzone.codzon "
            cmd = cmd & "WHERE 1 " & Where2 & " "
            cmd = cmd & "GROUP BY fatture.f_Codcli order by clienti.RAGSOC ;"
            Rs2.Open(cmd, Cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


            If Rs2.EOF = True Then
                MsgBox("ATTENZIONE - Nessun documento trovato nel PERIODO 2.", MsgBoxStyle.Information)
            Else
                Do While Rs2.EOF = False
                    TabellaDatiFatture2.Rows.Add(Rs2.Fields(3).Value, Rs2.Fields(0).Value, Rs2.Fields(2).Value, Rs2.Fields(1).Value)

                    Rs2.MoveNext()
                Loop
            End If

        End If

        ' The merge phase has its own Catch, so a conversion error is reported in a message box
        ' without leaving connections open.
        Try

            Dim Where3 As String = ""

            Dim SommaOrdini1 As Integer = 0
            Dim SommaImporto1 As Integer = 0
            Dim SommaOrdini2 As Integer = 0
            Dim SommaImporto2 As Integer = 0

            Dim SommaOrdini10 As Double = 0
            Dim SommaImporto10 As Double = 0
            Dim SommaOrdini22 As Double = 0
            Dim SommaImporto22 As Double = 0


            Dim NumClientiFiltrati As Integer

            ' Cleared before rebuilding so repeated clicks do not stack rows.
            GridListaOrdini.Rows.Clear()

            GroupBox2.Visible = True

            If optOrdini.Checked = True Then

                NumClientiFiltrati = TabellaDatiOrdini1.Rows.Count

                NumClientiFiltrati = TabellaDatiOrdini2.Rows.Count

            End If

            If optFatture.Checked = True Then

                NumClientiFiltrati = TabellaDatiFatture1.Rows.Count

                NumClientiFiltrati = TabellaDatiFatture2.Rows.Count

            End If

            ' Iterates customers in name order and looks up each one in both period tables by
            ' code.
            For i As Integer = 0 To TabellaDati.Rows.Count - 1

                Dim row1 As DataRow
                Dim column1 As DataColumn


                row1 = TabellaDati.Rows(i)
                column1 = TabellaDati.Columns("Cliente")

                ' Customers whose name is null in clienti are skipped entirely, even if they have
                ' documents.
                If IsDBNull(row1(column1)) = False Then


                    '-------------------------------------------------------------------------------
                    ' optOrdini
                    '-------------------------------------------------------------------------------

                    If optOrdini.Checked = True Then

                        Dim column11, column12, column13 As DataColumn
                        Dim column21, column22 As DataColumn


                        column11 = TabellaDatiOrdini1.Columns("Cliente")
                        column12 = TabellaDatiOrdini1.Columns("Importo")
                        column13 = TabellaDatiOrdini1.Columns("Ordini")

                        Dim rowsPeriodo1 As DataRow()
                        ' Periods are matched to the customer list by customer code, so two
                        ' customers with one name keep their own rows.
                        rowsPeriodo1 = TabellaDatiOrdini1.Select("CodCli='" & row1("CodCli") & "'")

                        column21 = TabellaDatiOrdini2.Columns("Importo")
                        column22 = TabellaDatiOrdini2.Columns("Ordini")

                        Dim rowsPeriodo2 As DataRow()
                        rowsPeriodo2 = TabellaDatiOrdini2.Select("CodCli='" & row1("CodCli") & "'")

                        ' A customer with no documents in either period gets no row and does not
                        ' count toward Label21.
                        If rowsPeriodo1.Count = 0 And rowsPeriodo2.Count = 0 Then
                            Continue For
                        End If

                        Dim ImportoPeriodo1 As Double = 0
                        Dim ClienteOrdini1 As String = ""
                        Dim SommaOrdini1_ As String = "0"

                        Dim ImportoPeriodo2 As Double = 0
                        Dim SommaOrdini2_ As String = "0"

                        ' The displayed name comes from the period 1 row, or from period 2 when
                        ' the customer appears only there.
                        If rowsPeriodo1.Count > 0 Then

                            ' The stored string is converted implicitly to Double using the
                            ' current culture's number format.
                            ImportoPeriodo1 = rowsPeriodo1(0).Item("Importo").ToString
                            ClienteOrdini1 = rowsPeriodo1(0).Item("Cliente").ToString
                            SommaOrdini1_ = rowsPeriodo1(0).Item("ordini").ToString

                        Else
                            ClienteOrdini1 = rowsPeriodo2(0).Item("Cliente").ToString
                        End If

                        If rowsPeriodo2.Count > 0 Then
                            ImportoPeriodo2 = rowsPeriodo2(0).Item("Importo").ToString
                            SommaOrdini2_ = rowsPeriodo2(0).Item("ordini").ToString
                        End If

                        Dim TotPerc As Double = 0

                        If rowsPeriodo1.Count = 0 And rowsPeriodo2.Count = 0 Then TotPerc = 0
                        ' Percent change relative to period 1: 1000 then 1250 gives (1.25 - 1) *
                        ' 100 = 25, and 800 then 600 gives -25. If both periods exist but period
                        ' 1's amount is 0, the value stays 0.
                        If rowsPeriodo1.Count > 0 And rowsPeriodo2.Count > 0 And ImportoPeriodo1 <> 0 Then TotPerc = (ImportoPeriodo2 / ImportoPeriodo1 - 1) * 100
                        ' Present only in period 1 is shown as -100%, and present only in period 2
                        ' as 100%.
                        If rowsPeriodo1.Count > 0 And rowsPeriodo2.Count = 0 Then TotPerc = -100
                        If rowsPeriodo1.Count = 0 And rowsPeriodo2.Count > 0 Then TotPerc = 100

                        ' Inserting at RowCount appends the row. CInt rounds the percent half to
                        ' even, so 12.5 shows as 12%.
                        GridListaOrdini.Rows.Insert(GridListaOrdini.RowCount, "", ClienteOrdini1, Format(ImportoPeriodo1, "###,#0.00"), SommaOrdini1_, Format(ImportoPeriodo2, "###,#0.00"), SommaOrdini2_, CInt(TotPerc) & "%")

                        SommaImporto10 = SommaImporto10 + ImportoPeriodo1
                        SommaImporto22 = SommaImporto22 + ImportoPeriodo2

                        ' The count strings are converted implicitly to Integer when added; a
                        ' missing period contributes its default "0".
                        SommaOrdini1 = SommaOrdini1 + SommaOrdini1_
                        SommaOrdini2 = SommaOrdini2 + SommaOrdini2_

                        ImportoPeriodo1 = 0
                        ImportoPeriodo2 = 0

                        ' One increment per customer row written, in either branch.
                        SommaImponbile = SommaImponbile + 1

                    End If

                    '-------------------------------------------------------------------------------
                    ' optfatture
                    '-------------------------------------------------------------------------------

                    If optFatture.Checked = True Then

                        Dim column11, column12, column13 As DataColumn
                        Dim column21, column22 As DataColumn


                        column11 = TabellaDatiFatture1.Columns("Cliente")
                        column12 = TabellaDatiFatture1.Columns("Importo")
                        column13 = TabellaDatiFatture1.Columns("Fatture")

                        Dim rowsPeriodo1 As DataRow()
                        ' The same code-based lookup against the invoice tables, with the count
                        ' read from the Fatture column.
                        rowsPeriodo1 = TabellaDatiFatture1.Select("CodCli='" & row1("CodCli") & "'")

                        column21 = TabellaDatiFatture2.Columns("Importo")
                        column22 = TabellaDatiFatture2.Columns("Fatture")

                        Dim rowsPeriodo2 As DataRow()
                        rowsPeriodo2 = TabellaDatiFatture2.Select("CodCli='" & row1("CodCli") & "'")

                        If rowsPeriodo1.Count = 0 And rowsPeriodo2.Count = 0 Then
                            Continue For
                        End If

                        Dim ImportoPeriodo1 As Double = 0
                        Dim ClienteOrdini1 As String = ""
                        Dim SommaOrdini1_ As String = "0"

                        Dim ImportoPeriodo2 As Double = 0
                        Dim SommaOrdini2_ As String = "0"

                        If rowsPeriodo1.Count > 0 Then

                            ImportoPeriodo1 = rowsPeriodo1(0).Item("Importo").ToString
                            ClienteOrdini1 = rowsPeriodo1(0).Item("Cliente").ToString
                            SommaOrdini1_ = rowsPeriodo1(0).Item("fatture").ToString

                        Else
                            ClienteOrdini1 = rowsPeriodo2(0).Item("Cliente").ToString
                        End If

                        If rowsPeriodo2.Count > 0 Then
                            ImportoPeriodo2 = rowsPeriodo2(0).Item("Importo").ToString
                            SommaOrdini2_ = rowsPeriodo2(0).Item("fatture").ToString
                        End If

                        Dim TotPerc As Double = 0

                        If rowsPeriodo1.Count = 0 And rowsPeriodo2.Count = 0 Then TotPerc = 0
                        ' Uses the same percent rules as the orders branch: the ratio when both
                        ' periods exist, and -100 or 100 when only one does.
                        If rowsPeriodo1.Count > 0 And rowsPeriodo2.Count > 0 And ImportoPeriodo1 <> 0 Then TotPerc = (ImportoPeriodo2 / ImportoPeriodo1 - 1) * 100
                        If rowsPeriodo1.Count > 0 And rowsPeriodo2.Count = 0 Then TotPerc = -100
                        If rowsPeriodo1.Count = 0 And rowsPeriodo2.Count > 0 Then TotPerc = 100

                        GridListaOrdini.Rows.Insert(GridListaOrdini.RowCount, "", ClienteOrdini1, Format(ImportoPeriodo1, "###,#0.00"), SommaOrdini1_, Format(ImportoPeriodo2, "###,#0.00"), SommaOrdini2_, CInt(TotPerc) & "%")

                        SommaImporto10 = SommaImporto10 + ImportoPeriodo1
                        SommaImporto22 = SommaImporto22 + ImportoPeriodo2

                        SommaOrdini1 = SommaOrdini1 + SommaOrdini1_
                        SommaOrdini2 = SommaOrdini2 + SommaOrdini2_

                        ImportoPeriodo1 = 0
                        ImportoPeriodo2 = 0

                        SommaImponbile = SommaImponbile + 1

                    End If

                End If

            Next

            ' Amounts use a grouped two-decimal format and counts use N0, matching the grid's
            ' amount style.
            Label11.Text = Format(SommaImporto10, "###,#0.00")
            Label15.Text = Format(SommaOrdini1, "N0")

            Label18.Text = Format(SommaImporto22, "###,#0.00")
            Label19.Text = Format(SommaOrdini2, "N0")

            Dim TTPercImporti As Double = 0

            ' The overall change is computed from the summed amounts, not by averaging the row
            ' percents, and stays 0% when period 1's total is not positive. For example, 10,000
            ' then 9,000 gives -10%.
            If SommaImporto10 > 0 Then
                TTPercImporti = (SommaImporto22 / SommaImporto10 - 1) * 100
            End If

            Label3.Visible = True
            Label3.Text = CInt(TTPercImporti) & "%"

            Label21.Text = Format(SommaImponbile, "N0")

        Catch ex As Exception
            ' Only the message text is shown; the grid keeps whatever rows were written before the
            ' error.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)

        End Try

        Finally
            ' Each object is closed only when still open, because an empty branch or an early
            ' failure can leave any of them closed or never opened.
            If Rs.State <> ADODB.ObjectStateEnum.adStateClosed Then Rs.Close()
            If Rs2.State <> ADODB.ObjectStateEnum.adStateClosed Then Rs2.Close()
            If Cn.State <> ADODB.ObjectStateEnum.adStateClosed Then Cn.Close()
        End Try

    End Sub


End Class
