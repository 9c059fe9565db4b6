' Compares two date periods customer by customer, for either orders or invoices depending on which
' option button is checked, and fills GridListaOrdini with each customer's amount and document
' count per period, the percent change, the category and the discount string. Button5_Click builds
' two sets of SQL filter clauses from the same form filters, one with each date range, and runs
' one grouped query per period through ApriRecordset. It copies each result into in-memory
' DataTables keyed by customer code. It then walks the alphabetical customer list read from
' clienti, looks each code up in both period tables, and writes one grid row for each customer
' with documents in either period, adding up the totals shown in the summary labels. ApriRecordset
' binds its value list to the ? placeholders in list order, so each filter clause and its values
' must be appended together.
Imports ADODB

Partial Public Class frmConfronti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole comparison on each click: resets the grid layout, queries both periods,
    ''' rebuilds the grid rows from scratch and recomputes the summary labels.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Grid column 1 holds the customer name. Columns 7 and 8, made visible below, receive
        ' category and discount from the row arrays inserted later.
        GridListaOrdini.Columns(1).HeaderText = "Cliente"
        Chart1.Visible = False
        Label9.Text = "Dettaglio per Cliente"
        lblTipoStampa.Visible = True
        lblTipoStampa.Text = "X Cliente con Categoria e Scontistica"
        GridListaOrdini.Columns("Categoria").Visible = True
        GridListaOrdini.Columns("Scontistica").Visible = True
        ' The check against 676 stops later clicks from widening the grid again once it has
        ' reached that width: one click adds 500 to the grid and 215 to the name column.
        If GridListaOrdini.Width < 676 Then
            GridListaOrdini.Width = GridListaOrdini.Width + 250 + 250
            GridListaOrdini.Columns(1).Width = GridListaOrdini.Columns(1).Width + 215
        End If
        ' One connection serves the customer list and both period queries. It is opened inside
        ' whichever document branch runs.
        Dim conn As ADODB.Connection
        conn = New ADODB.Connection

        ' Rs_Mand carries the customer list and then the period-1 results, and mrs_riporto carries
        ' the period-2 results, so the two result sets never share a recordset.
        Dim Rs_Mand As ADODB.Recordset
        Rs_Mand = New ADODB.Recordset

        Dim mrs_riporto As ADODB.Recordset
        mrs_riporto = New ADODB.Recordset

        Dim SqlOrd01 As String = ""

        'Variabili
        Dim mTotImpP1 As Integer = 0
        Dim mTotImpoP1 As Integer = 0
        Dim mTotOrdiP1 As Integer = 0

        ' wQuery1/wParam1 hold the period-1 clauses and values, and wQuery/wParam hold the
        ' period-2 ones. Each list must receive its values in the same order as the ? marks in its
        ' clause string.
        Dim wQuery As String = ""
        Dim wQuery1 As String = ""
        Dim wParam As New List(Of String)
        Dim wParam1 As New List(Of String)

        ' Master customer list (name, code) in company-name order. Its row order becomes the
        ' grid's row order, and its codes are the keys looked up in the period tables.
        Dim TabRiep01 As New DataTable

        TabRiep01.Columns.Add("Cliente")
        TabRiep01.Columns.Add("CodCli")

        ' Columns added with a name only are String columns, so amounts and counts are stored as
        ' text and converted back to numbers when the grid rows are built.
        Dim TabOrdini_01 As New DataTable
        Dim TabOrdini_02 As New DataTable
        Dim TabFatture_01 As New DataTable
        Dim TabFatture_02 As New DataTable

        Dim QuanteRighe As Integer = 0

        If optOrdini.Checked Then
            ' The column order must match the Rows.Add calls in the period loops: name, amount,
            ' count, category, discount string, code.
            TabOrdini_01.Columns.Add("Cliente")
            TabOrdini_01.Columns.Add("Importo")
            TabOrdini_01.Columns.Add("Ordini")

            TabOrdini_01.Columns.Add("Categoria")
            TabOrdini_01.Columns.Add("Scontistica")
            TabOrdini_01.Columns.Add("CodCli")


            TabOrdini_02.Columns.Add("Cliente")
            TabOrdini_02.Columns.Add("Importo")
            TabOrdini_02.Columns.Add("Ordini")
            TabOrdini_02.Columns.Add("Categoria")
            TabOrdini_02.Columns.Add("Scontistica")
            TabOrdini_02.Columns.Add("CodCli")
        End If

        If optFatture.Checked Then
            TabFatture_01.Columns.Add("Cliente")
            TabFatture_01.Columns.Add("Importo")
            TabFatture_01.Columns.Add("Fatture")
            TabFatture_01.Columns.Add("Categoria")
            TabFatture_01.Columns.Add("Scontistica")
            TabFatture_01.Columns.Add("CodCli")

            TabFatture_02.Columns.Add("Cliente")
            TabFatture_02.Columns.Add("Importo")
            TabFatture_02.Columns.Add("Fatture")
            TabFatture_02.Columns.Add("Categoria")
            TabFatture_02.Columns.Add("Scontistica")
            TabFatture_02.Columns.Add("CodCli")
        End If

        If optOrdini.Checked Then
            'ORDINI PERIODO 01
            If cbMandante.Text <> "" Then
                ' Each clause starts with "and" because the query's WHERE begins with the constant
                ' 1, which is true with or without filters.
                wQuery1 = wQuery1 & " and ordini.CodMan = ?"
                ' A filter is on when the combo shows text, but the bound value is SelectedValue,
                ' not the visible text.
                wParam1.Add(Convert.ToString(cbMandante.SelectedValue))
            End If
            If cbCliente.Text <> "" Then
                wQuery1 = wQuery1 & " and ordini.Codcli = ?"
                wParam1.Add(Convert.ToString(cbCliente.SelectedValue))
            End If
            If cbAgente.Text <> "" Then
                wQuery1 = wQuery1 & " and ordini.CodAge = ?"
                wParam1.Add(Convert.ToString(cbAgente.SelectedValue))
            End If
            If cbCategoria.Text <> "" Then
                wQuery1 = wQuery1 & " and categoriaclienti.idcat = ?"
                wParam1.Add(Convert.ToString(cbCategoria.SelectedValue))
            End If
            If CbZona.Text <> "" Then
                wQuery1 = wQuery1 & " and tabzone.codzon = ?"
                wParam1.Add(Convert.ToString(CbZona.SelectedValue))
            End If
            If txtProvincia.Text <> "" Then
                wQuery1 = wQuery1 & " and clienti.provin = ?"
                wParam1.Add(txtProvincia.Text)
            End If
            If txtData1.Text <> "" Then
                ' The range is applied only when the start date is filled. The end date is then
                ' taken from txtData2 as it stands, and both pass through Module1.DateMySql before
                ' binding.
                wQuery1 = wQuery1 & " and ordini.DataOrd between ? and ?"
                wParam1.Add(Convert.ToString(Module1.DateMySql(txtData1.Text)))
                wParam1.Add(Convert.ToString(Module1.DateMySql(txtData2.Text)))
            End If

            ' The wait cursor is shown while the queries run.
            Dim StoreCursor1 As Cursor
            StoreCursor1 = Cursor.Current

            Cursor.Current = Cursors.WaitCursor


            conn.ConnectionString = strConn
            conn.Open()

            ' MySQL session setting that lets large joins run instead of failing against the
            ' server's join-size limit.
            Rs_Mand.Open("SET session sql_big_selects=1;", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' This sorted list of all company names fixes the row order of the grid. Customers are
            ' matched to the period tables by code, so two customers with one name keep their own
            ' rows. Documents whose customer code has no clienti row are never shown.
            Rs_Mand.Open("Select ragsoc, codcli from clienti order by ragsoc", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Every customer is listed, including those with no documents. Those are dropped later
            ' when neither period table holds their code.
            Do While Not Rs_Mand.EOF = True
                TabRiep01.Rows.Add(Rs_Mand.Fields(0).Value, Rs_Mand.Fields(1).Value)

                Rs_Mand.MoveNext()
            Loop
            Rs_Mand.Close()

            ' The loops below read columns by position: 0 amount sum, 1 customer code, 2 document
            ' count, 3 company name, 4 category, 5 to 9 discounts. The order of this select list must
            ' not change.
            SqlOrd01 = "SELECT SUM(ordini.imponibile), ordini.codcli, count(numord), clienti.RAGSOC, categoriaclienti.categoria as categoria, mand_cli.SC_1_01, mand_cli.SC_1_02, mand_cli.SC_1_03, mand_cli.SC_1_04, mand_cli.SC_1_05 "
            SqlOrd01 = SqlOrd01 & "FROM ordini "
            SqlOrd01 = SqlOrd01 & "LEFT JOIN clienti ON ordini.codcli = clienti.codcli "
            SqlOrd01 = SqlOrd01 & "LEFT JOIN categoriaclienti ON clienti.catcli = categoriaclienti.idcat "
            SqlOrd01 = SqlOrd01 & "LEFT JOIN tabzone ON clienti.czona = tabzone.codzon "
            SqlOrd01 = SqlOrd01 & "LEFT JOIN mand_cli ON mand_cli.CODCLI = clienti.CODCLI AND mand_cli.CODMAN = ordini.CodMan "
            ' WHERE 1 followed by the optional clauses, e.g. with a principal and dates: WHERE 1
            ' and ordini.CodMan = ? and ordini.DataOrd between ? and ?, which needs three values
            ' in wParam1.
            SqlOrd01 = SqlOrd01 & "WHERE 1 " & wQuery1 & " "
            ' Grouping by customer code gives one row per customer, so each later lookup by code
            ' finds at most one row per period.
            SqlOrd01 = SqlOrd01 & "GROUP BY ordini.codcli order by clienti.RAGSOC;"


            Rs_Mand.Open("SET session sql_big_selects=1;", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Opens the period-1 result with the wParam1 values bound to the ? marks in order.
            ApriRecordset(Rs_Mand, conn, SqlOrd01, wParam1)

            Dim wPercSconto As String

            ' An empty period only shows a message. Processing continues, and every customer found
            ' in the other period then counts as present in that period alone.
            If Rs_Mand.EOF = True Then
                MsgBox("ATTENZIONE - Nessun ordine trovato nel PERIODO 1.", MsgBoxStyle.Information)
            Else
                Do While Not Rs_Mand.EOF
                    wPercSconto = ""
                    ' A row is written only when the first discount column is not null, which
                    ' needs a matching mand_cli row. Groups without one leave the customer out of
                    ' this period's table.
                    If IsDBNull(Rs_Mand.Fields(5).Value) = False Then
                        ' Non-zero discounts are joined with "+", e.g. SC_1_01=10, SC_1_02=5 and
                        ' the rest 0 give "10+5".
                        If Rs_Mand.Fields(5).Value <> 0 Then wPercSconto = Rs_Mand.Fields(5).Value
                        If Rs_Mand.Fields(6).Value <> 0 Then wPercSconto = wPercSconto & "+" & Rs_Mand.Fields(6).Value
                        If Rs_Mand.Fields(7).Value <> 0 Then wPercSconto = wPercSconto & "+" & Rs_Mand.Fields(7).Value
                        ' The last two discounts are first compared as text so that an empty value
                        ' is skipped before the zero test.
                        If Rs_Mand.Fields(8).Value.ToString <> "" AndAlso Rs_Mand.Fields(8).Value.ToString <> 0 Then wPercSconto = wPercSconto & "+" & Rs_Mand.Fields(8).Value
                        If Rs_Mand.Fields(9).Value.ToString <> "" AndAlso Rs_Mand.Fields(9).Value.ToString <> 0 Then wPercSconto = wPercSconto & "+" & Rs_Mand.Fields(9).Value
                        'WRITE THE DATA IN THE TABLE
                        TabOrdini_01.Rows.Add(Rs_Mand.Fields(3).Value, Rs_Mand.Fields(0).Value, Rs_Mand.Fields(2).Value, Rs_Mand.Fields(4).Value, wPercSconto, Rs_Mand.Fields(1).Value)
                    End If
                    ' Advances to the next customer group of period 1.
                    Rs_Mand.MoveNext()
                Loop
            End If


            'ORDINI PERIODO 02
            If cbMandante.Text <> "" Then
                ' Period 2 repeats the same filters with its own clause and value lists, so the
                ' two periods differ only in their date range.
                wQuery = wQuery & " and ordini.CodMan = ?"
                wParam.Add(Convert.ToString(cbMandante.SelectedValue))
            End If
            If cbCliente.Text <> "" Then
                wQuery = wQuery & " and ordini.Codcli = ?"
                wParam.Add(Convert.ToString(cbCliente.SelectedValue))
            End If
            If cbAgente.Text <> "" Then
                wQuery = wQuery & " and ordini.CodAge = ?"
                wParam.Add(Convert.ToString(cbAgente.SelectedValue))
            End If
            If cbCategoria.Text <> "" Then
                wQuery = wQuery & " and categoriaclienti.idcat = ?"
                wParam.Add(Convert.ToString(cbCategoria.SelectedValue))
            End If
            If CbZona.Text <> "" Then
                wQuery = wQuery & " and tabzone.codzon = ?"
                wParam.Add(Convert.ToString(CbZona.SelectedValue))
            End If
            If txtProvincia.Text <> "" Then
                wQuery = wQuery & " and clienti.provin = ?"
                wParam.Add(txtProvincia.Text)
            End If
            ' Period-2 dates come from txtData3 and txtData4, under the same rule: the range
            ' applies only when the start date is filled.
            If txtData3.Text <> "" Then
                wQuery = wQuery & " and ordini.DataOrd between ? and ?"
                wParam.Add(Convert.ToString(Module1.DateMySql(txtData3.Text)))
                wParam.Add(Convert.ToString(Module1.DateMySql(txtData4.Text)))
            End If

            ' Same select list and column positions as period 1, so the loop below reads fields by
            ' the same indexes.
            SqlOrd01 = "SELECT SUM(ordini.imponibile), ordini.codcli, count(numord), clienti.RAGSOC, categoriaclienti.categoria as categoria, mand_cli.SC_1_01, mand_cli.SC_1_02, mand_cli.SC_1_03, mand_cli.SC_1_04, mand_cli.SC_1_05 "
            SqlOrd01 = SqlOrd01 & "FROM ordini "
            SqlOrd01 = SqlOrd01 & "LEFT JOIN clienti On ordini.codcli = clienti.codcli "
            SqlOrd01 = SqlOrd01 & "LEFT JOIN categoriaclienti On clienti.catcli = categoriaclienti.idcat "
            SqlOrd01 = SqlOrd01 & "LEFT JOIN tabzone On clienti.czona = tabzone.codzon "
            SqlOrd01 = SqlOrd01 & "LEFT JOIN mand_cli On mand_cli.CODCLI = clienti.CODCLI AND mand_cli.CODMAN = ordini.CodMan "
            SqlOrd01 = SqlOrd01 & "WHERE 1 " & wQuery & " "
            SqlOrd01 = SqlOrd01 & "GROUP BY ordini.codcli order by clienti.RAGSOC;"

            ' Applies the same big-selects session setting before the period-2 query.
            mrs_riporto.Open("Set session sql_big_selects=1;", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' Opens the period-2 result with the wParam values.
            ApriRecordset(mrs_riporto, conn, SqlOrd01, wParam)

            Dim wPercSconto01 As String

            ' An empty period 2 shows its own message. Customers found in period 1 then all count
            ' as period-1 only.
            If mrs_riporto.EOF = True Then
                MsgBox("ATTENZIONE - Nessun ordine trovato nel PERIODO 2.", MsgBoxStyle.Information)
            Else
                Do While Not mrs_riporto.EOF
                    wPercSconto01 = ""
                    ' Same rule as period 1: only groups with a non-null first discount enter
                    ' TabOrdini_02, and zero discounts are left out of the string.
                    If IsDBNull(mrs_riporto.Fields(5).Value) = False Then
                        If mrs_riporto.Fields(5).Value <> 0 Then wPercSconto01 = mrs_riporto.Fields(5).Value
                        If mrs_riporto.Fields(6).Value <> 0 Then wPercSconto01 = wPercSconto01 & "+" & mrs_riporto.Fields(6).Value
                        If mrs_riporto.Fields(7).Value <> 0 Then wPercSconto01 = wPercSconto01 & "+" & mrs_riporto.Fields(7).Value
                        If mrs_riporto.Fields(8).Value.ToString <> "" AndAlso mrs_riporto.Fields(8).Value.ToString <> 0 Then wPercSconto01 = wPercSconto01 & "+" & mrs_riporto.Fields(8).Value
                        If mrs_riporto.Fields(9).Value.ToString <> "" AndAlso mrs_riporto.Fields(9).Value.ToString <> 0 Then wPercSconto01 = wPercSconto01 & "+" & mrs_riporto.Fields(9).Value
                        'WRITE THE DATA IN THE TABLE
                        TabOrdini_02.Rows.Add(mrs_riporto.Fields(3).Value, mrs_riporto.Fields(0).Value, mrs_riporto.Fields(2).Value, mrs_riporto.Fields(4).Value, wPercSconto01, mrs_riporto.Fields(1).Value)
                    End If
                    ' Advances to the next customer group of period 2.
                    mrs_riporto.MoveNext()
                Loop
            End If
        End If

        ' The invoice branch filters only by principal, customer, agent and date. Category, zone
        ' and province are not applied to invoices.
        If optFatture.Checked Then
            'FATTURE PERIODO 01
            If cbMandante.Text <> "" Then
                ' Clauses are appended to the same wQuery1/wParam1 lists used by the orders
                ' branch, so a clause and its value must still be added together.
                wQuery1 = wQuery1 & " And fatture.f_CodMan = ?"
                wParam1.Add(Convert.ToString(cbMandante.SelectedValue))
            End If
            If cbCliente.Text <> "" Then
                wQuery1 = wQuery1 & " And fatture.f_Codcli = ?"
                wParam1.Add(Convert.ToString(cbCliente.SelectedValue))
            End If
            If cbAgente.Text <> "" Then
                wQuery1 = wQuery1 & " And fatture.f_CodAge = ?"
                wParam1.Add(Convert.ToString(cbAgente.SelectedValue))
            End If
            ' The invoice date is filtered on f_datafat with the same start-date rule as orders.
            If txtData1.Text <> "" Then
                wQuery1 = wQuery1 & " And fatture.f_datafat between ? and ?"
                wParam1.Add(Convert.ToString(Module1.DateMySql(txtData1.Text)))
                wParam1.Add(Convert.ToString(Module1.DateMySql(txtData2.Text)))
            End If


            ' The wait cursor is shown while the invoice queries run.
            Dim StoreCursor1 As Cursor
            StoreCursor1 = Cursor.Current

            Cursor.Current = Cursors.WaitCursor


            ' The connection is opened here when only invoices are selected.
            conn.ConnectionString = strConn
            conn.Open()

            Rs_Mand.Open("SET session sql_big_selects=1;", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' Loads the same alphabetical customer list used as the grid order for invoices.
            Rs_Mand.Open("Select ragsoc, codcli from clienti order by ragsoc", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Do While Not Rs_Mand.EOF = True
                TabRiep01.Rows.Add(Rs_Mand.Fields(0).Value, Rs_Mand.Fields(1).Value)
                Rs_Mand.MoveNext()
            Loop
            Rs_Mand.Close()

            ' Same positional layout as the order queries: 0 sum, 1 code, 2 count, 3 name, 4
            ' category, 5 to 9 discounts.
            SqlOrd01 = "SELECT SUM(fatture.f_imponibile), fatture.f_Codcli, count(f_numfat), clienti.RAGSOC, categoriaclienti.categoria as categoria, mand_cli.SC_1_01, mand_cli.SC_1_02, mand_cli.SC_1_03, mand_cli.SC_1_04, mand_cli.SC_1_05 "
            SqlOrd01 = SqlOrd01 & "FROM fatture "
            SqlOrd01 = SqlOrd01 & "LEFT JOIN clienti ON fatture.f_Codcli = clienti.codcli "
            SqlOrd01 = SqlOrd01 & "LEFT JOIN categoriaclienti ON clienti.catcli = categoriaclienti.idcat "
            SqlOrd01 = SqlOrd01 & "LEFT JOIN tabzone ON clienti.czona = tabzone.codzon "
            SqlOrd01 = SqlOrd01 & "LEFT JOIN mand_cli On mand_cli.CODCLI = clienti.CODCLI AND  mand_cli.CODMAN = fatture.F_CodMan "
            SqlOrd01 = SqlOrd01 & "WHERE 1 " & wQuery1 & " "
            SqlOrd01 = SqlOrd01 & "GROUP BY fatture.f_Codcli order by clienti.RAGSOC ;"

            ' Opens the invoice period-1 result with the wParam1 values.
            ApriRecordset(Rs_Mand, conn, SqlOrd01, wParam1)

            Dim wPercSconto As String
            Dim wPercSconto01 As String

            If Rs_Mand.EOF = True Then
                MsgBox("ATTENZIONE - Nessun documento trovato nel PERIODO 1.", MsgBoxStyle.Information)
            Else
                ' Walks every invoice group of period 1.
                Do While Not Rs_Mand.EOF
                    wPercSconto = ""
                    ' Here every group is written, with or without a mand_cli row, and each
                    ' non-null discount is appended even when zero, e.g. 10, 0 and three nulls
                    ' give "10+0".
                    If IsDBNull(Rs_Mand.Fields(5).Value) = False Then wPercSconto = Rs_Mand.Fields(5).Value
                    If IsDBNull(Rs_Mand.Fields(6).Value) = False Then wPercSconto = wPercSconto & "+" & Rs_Mand.Fields(6).Value
                    If IsDBNull(Rs_Mand.Fields(7).Value) = False Then wPercSconto = wPercSconto & "+" & Rs_Mand.Fields(7).Value
                    If IsDBNull(Rs_Mand.Fields(8).Value) = False Then wPercSconto = wPercSconto & "+" & Rs_Mand.Fields(8).Value
                    If IsDBNull(Rs_Mand.Fields(9).Value) = False Then wPercSconto = wPercSconto & "+" & Rs_Mand.Fields(9).Value
                    'WRITE THE DATA IN THE TABLE
                    TabFatture_01.Rows.Add(Rs_Mand.Fields(3).Value, Rs_Mand.Fields(0).Value, Rs_Mand.Fields(2).Value, Rs_Mand.Fields(4).Value, wPercSconto, Rs_Mand.Fields(1).Value)
                    Rs_Mand.MoveNext()
                Loop
            End If


            'FATTURE PERIODO 02
            If cbMandante.Text <> "" Then
                ' Invoice period-2 clauses use the f_ prefixed columns and fill the wQuery/wParam
                ' lists.
                wQuery = wQuery & " and fatture.f_CodMan = ?"
                wParam.Add(Convert.ToString(cbMandante.SelectedValue))
            End If
            If cbCliente.Text <> "" Then
                wQuery = wQuery & " and fatture.f_Codcli = ?"
                wParam.Add(Convert.ToString(cbCliente.SelectedValue))
            End If
            If cbAgente.Text <> "" Then
                wQuery = wQuery & " and fatture.f_CodAge = ?"
                wParam.Add(Convert.ToString(cbAgente.SelectedValue))
            End If
            ' Invoice period-2 dates come from txtData3 and txtData4.
            If txtData3.Text <> "" Then
                wQuery = wQuery & " and fatture.f_datafat between ? and ?"
                wParam.Add(Convert.ToString(Module1.DateMySql(txtData3.Text)))
                wParam.Add(Convert.ToString(Module1.DateMySql(txtData4.Text)))
            End If

            ' Same select list and column positions as invoice period 1.
            SqlOrd01 = "SELECT SUM(fatture.f_imponibile), fatture.f_Codcli, count(f_numfat), clienti.RAGSOC, categoriaclienti.categoria as categoria, mand_cli.SC_1_01, mand_cli.SC_1_02, mand_cli.SC_1_03, mand_cli.SC_1_04, mand_cli.SC_1_05 "
            SqlOrd01 = SqlOrd01 & "FROM fatture "
            SqlOrd01 = SqlOrd01 & "LEFT JOIN clienti ON fatture.f_Codcli = clienti.codcli "
            SqlOrd01 = SqlOrd01 & "LEFT JOIN categoriaclienti ON clienti.catcli = categoriaclienti.idcat "
            SqlOrd01 = SqlOrd01 & "LEFT JOIN tabzone ON clienti.czona = tabzone.codzon "
            SqlOrd01 = SqlOrd01 & "LEFT JOIN mand_cli On mand_cli.CODCLI = clienti.CODCLI AND  mand_cli.CODMAN = fatture.F_CodMan "
            SqlOrd01 = SqlOrd01 & "WHERE 1 " & wQuery & " "
            SqlOrd01 = SqlOrd01 & "GROUP BY fatture.f_Codcli order by clienti.RAGSOC ;"

            ' Opens the invoice period-2 result with the wParam values.
            ApriRecordset(mrs_riporto, conn, SqlOrd01, wParam)

            If mrs_riporto.EOF = True Then
                MsgBox("ATTENZIONE - Nessun documento trovato nel PERIODO 2.", MsgBoxStyle.Information)
            Else
                Do While Not mrs_riporto.EOF
                    wPercSconto01 = ""
                    ' Invoice period 2 uses the order rule instead: the row needs a non-null first
                    ' discount, and zero discounts are left out of the string.
                    If IsDBNull(mrs_riporto.Fields(5).Value) = False Then
                        If mrs_riporto.Fields(5).Value <> 0 Then wPercSconto01 = mrs_riporto.Fields(5).Value
                        If mrs_riporto.Fields(6).Value <> 0 Then wPercSconto01 = wPercSconto01 & "+" & mrs_riporto.Fields(6).Value
                        If mrs_riporto.Fields(7).Value <> 0 Then wPercSconto01 = wPercSconto01 & "+" & mrs_riporto.Fields(7).Value
                        If mrs_riporto.Fields(8).Value.ToString <> "" AndAlso mrs_riporto.Fields(8).Value.ToString <> 0 Then wPercSconto01 = wPercSconto01 & "+" & mrs_riporto.Fields(8).Value
                        If mrs_riporto.Fields(9).Value.ToString <> "" AndAlso mrs_riporto.Fields(9).Value.ToString <> 0 Then wPercSconto01 = wPercSconto01 & "+" & mrs_riporto.Fields(9).Value
                        TabFatture_02.Rows.Add(mrs_riporto.Fields(3).Value, mrs_riporto.Fields(0).Value, mrs_riporto.Fields(2).Value, mrs_riporto.Fields(4).Value, wPercSconto01, mrs_riporto.Fields(1).Value)
                    End If
                    mrs_riporto.MoveNext()
                Loop
            End If

        End If

        'PROCESSO AUTOMATICO CHE RIEMPE LA MIA DATAGRID1 DEL PRIMO PERIODO
        'z Array ordini
        Dim z As String = ""

        ' Running totals summed over the grid rows. Invoices reuse the order counters, so both
        ' modes feed the same labels.
        Dim qQuantiOrdiniS01 As Integer = 0
        Dim qQuantiOrdiniS02 As Integer = 0
        Dim qQuantiFattiniS01 As Integer = 0
        Dim qQuantiFattiniS02 As Integer = 0

        Dim qTotaleImportoS01 As Double = 0
        Dim qTotaleImportoS02 As Double = 0
        Dim qTotaleImporto01 As Double = 0
        Dim qTotaleImporto02 As Double = 0

        ' DATAGRID VUOTO
        GridListaOrdini.Rows.Clear()

        ' Makes the summary box with the total labels visible.
        GroupBox2.Visible = True

        Dim TotaleOrdini01 As Integer
        Dim TotaleOrdini02 As Integer

        If optOrdini.Checked Then
            TotaleOrdini01 = TabOrdini_01.Rows.Count()
            TotaleOrdini02 = TabOrdini_02.Rows.Count()
        End If

        Dim TotaleFatture01 As Integer
        Dim TotaleFatture02 As Integer

        If optFatture.Checked Then
            TotaleFatture01 = TabFatture_01.Rows.Count()
            TotaleFatture02 = TabFatture_02.Rows.Count()
        End If


        ' Walks the master customer list in name order. A customer gets a grid row only if its
        ' code is found in at least one period table.
        Dim xq As Integer = TabRiep01.Rows.Count - 1

        For ww As Integer = 0 To xq
            ' Current customer from the master list.
            Dim Riga3 As DataRow = TabRiep01.Rows(ww)
            Dim fClienteR = TabRiep01.Columns("Cliente")

            ' Customers with a null company name are skipped.
            If IsDBNull(Riga3(fClienteR)) = True Then
                ' Customers whose company name is null get no grid row.
                Continue For
            End If

            If optOrdini.Checked Then
                Dim fCliente01 = TabOrdini_01.Columns("Cliente")
                Dim fImporto01 = TabOrdini_01.Columns("Importo")
                Dim fOrdini01 = TabOrdini_01.Columns("Ordini")

                Dim fImportoF02 = TabOrdini_02.Columns("Importo")
                Dim fOrdiniF02 = TabOrdini_02.Columns("Ordini")

                Dim fCategoriaT01 = TabOrdini_01.Columns("Categoria")
                Dim fScontisticaR12 = TabRiep01.Columns("Scontistica")

                'Cerca Cliente su Primo Periodo
                Dim TrovaOrd01() = TabOrdini_01.Select("CodCli='" & Riga3("CodCli") & "'")

                'Cerca Cliente sul 2 periodo
                Dim TrovaOrd02() = TabOrdini_02.Select("CodCli='" & Riga3("CodCli") & "'")

                'Se il Cliente non ha ordini nel Primo periodo e non ha ordini nel secondo periodo allora va avanti senza scrivere nulla.
                If TrovaOrd01.Count = 0 And TrovaOrd02.Count = 0 Then
                    ' A customer with no rows in either period produces no grid row and no totals.
                    Continue For
                End If

                'SE Esiste il cliente nel primo o nel secondo periodo
                Dim CliImporto01 As Double = 0
                Dim CliRagSoc01 As String = ""
                ' Counts default to "0" so that a missing period still adds zero when summed.
                Dim CliOrdini01 As String = "0"

                Dim CliCategoria01 As String = ""
                Dim CliScontistica01 As String = ""


                Dim CliImporto02 As Double = 0
                Dim CliOrdini02 As String = "0"

                ' Name, category and discount come from period 1 when present, otherwise from
                ' period 2. A missing period keeps amount 0 and count "0".
                If TrovaOrd01.Count > 0 Then
                    ' The stored text is converted back to Double by implicit conversion, under
                    ' the current culture's number format.
                    CliImporto01 = TrovaOrd01(0)("Importo").ToString
                    CliRagSoc01 = TrovaOrd01(0)("Cliente").ToString
                    CliOrdini01 = TrovaOrd01(0)("ordini").ToString
                    CliCategoria01 = TrovaOrd01(0)("categoria").ToString
                    CliScontistica01 = TrovaOrd01(0)("scontistica").ToString
                Else
                    CliRagSoc01 = TrovaOrd02(0)("Cliente").ToString
                    CliCategoria01 = TrovaOrd02(0)("categoria").ToString
                    CliScontistica01 = TrovaOrd02(0)("scontistica").ToString
                End If



                ' The period-2 amount and count are filled only when the customer has a period-2
                ' row.
                If TrovaOrd02.Count > 0 Then
                    CliImporto02 = TrovaOrd02(0)("Importo").ToString
                    CliOrdini02 = TrovaOrd02(0)("ordini").ToString
                End If

                'CALCOLO PERCENTUALE DI SCOSTAMENTO


                Dim PercDiScosta As Double = 0


                If TrovaOrd01.Count = 0 And TrovaOrd02.Count = 0 Then
                    PercDiScosta = 0
                End If

                'ESISTE IL CLIENTE SIA NEL PRIMO CHE NEL SECONDO PERIODO
                If TrovaOrd01.Count > 0 And TrovaOrd02.Count > 0 And CliImporto01 <> 0 Then
                    ' Relative change of period 2 against period 1, e.g. 1000 then 1250 gives
                    ' (1250/1000 - 1)*100 = 25. A period-1 amount of 0 keeps the default 0.
                    PercDiScosta = (CliImporto02 / CliImporto01 - 1) * 100
                End If

                'ESISTE IL CLIENTE SOLO NEL PRIMO PERIODO
                If TrovaOrd01.Count > 0 And TrovaOrd02.Count = 0 Then
                    ' A customer present only in period 1 shows -100%.
                    PercDiScosta = -100
                End If

                'ESISTE IL CLIENTE SOLO NEL SECONDO PERIODO
                If TrovaOrd01.Count = 0 And TrovaOrd02.Count > 0 Then
                    ' A customer present only in period 2 shows 100% for orders.
                    PercDiScosta = 100
                End If


                ' aggiunge la riga l'inserimento delle colonne
                GridListaOrdini.Rows.Insert(GridListaOrdini.RowCount, New String() {"", CliRagSoc01, Format(CliImporto01, "###,#0.00"), CliOrdini01, Format(CliImporto02, "###,#0.00"), CliOrdini02, CInt(PercDiScosta) & "%", CliCategoria01, CliScontistica01})

                ' Adds this customer's amounts to the period totals shown in Label11 and Label18.
                qTotaleImporto01 = qTotaleImporto01 + CliImporto01
                qTotaleImporto02 = qTotaleImporto02 + CliImporto02

                ' The text counts are implicitly converted to Integer when added.
                qQuantiOrdiniS01 = qQuantiOrdiniS01 + CliOrdini01
                qQuantiOrdiniS02 = qQuantiOrdiniS02 + CliOrdini02

                CliImporto01 = 0
                CliImporto02 = 0


                ' Counts the grid rows written, shown in Label21.
                QuanteRighe = QuanteRighe + 1
            End If

            ' Invoice mode repeats the order lookup against the invoice tables, reading the
            ' "Fatture" count column.
            If optFatture.Checked Then

                Dim fCliente01 = TabFatture_01.Columns("Cliente")
                Dim fImporto01 = TabFatture_01.Columns("Importo")
                Dim fFatture01 = TabFatture_01.Columns("Fatture")

                Dim fImportoF02 = TabFatture_02.Columns("Importo")
                Dim fFattureF02 = TabFatture_02.Columns("Fatture")

                Dim fCategoriaT01 = TabFatture_01.Columns("Categoria")
                Dim fScontisticaR12 = TabRiep01.Columns("Scontistica")

                'Cerca Cliente su Primo Periodo
                Dim TrovaOrd01() = TabFatture_01.Select("CodCli='" & Riga3("CodCli") & "'")

                'Cerca Cliente sul 2 periodo
                Dim TrovaOrd02() = TabFatture_02.Select("CodCli='" & Riga3("CodCli") & "'")

                'Se il Cliente non ha ordini nel Primo periodo e non ha ordini nel secondo periodo allora va avanti senza scrivere nulla.
                If TrovaOrd01.Count = 0 And TrovaOrd02.Count = 0 Then
                    ' A customer with no invoices in either period is skipped.
                    Continue For
                End If

                'SE Esiste il cliente nel primo o nel secondo periodo
                Dim CliImporto01 As Double = 0
                Dim CliRagSoc01 As String = ""
                Dim CliOrdini01 As String = "0"

                Dim CliCategoria01 As String = ""
                Dim CliScontistica01 As String = ""


                Dim CliImporto02 As Double = 0
                Dim CliOrdini02 As String = "0"

                If TrovaOrd01.Count > 0 Then
                    ' Period-1 invoice values win when present; otherwise name, category and
                    ' discount come from period 2.
                    CliImporto01 = TrovaOrd01(0)("Importo").ToString
                    CliRagSoc01 = TrovaOrd01(0)("Cliente").ToString
                    CliOrdini01 = TrovaOrd01(0)("fatture").ToString
                    CliCategoria01 = TrovaOrd01(0)("categoria").ToString
                    CliScontistica01 = TrovaOrd01(0)("scontistica").ToString
                Else
                    CliRagSoc01 = TrovaOrd02(0)("Cliente").ToString
                    CliCategoria01 = TrovaOrd02(0)("categoria").ToString
                    CliScontistica01 = TrovaOrd02(0)("scontistica").ToString
                End If

                ' The period-2 invoice amount and count are filled only when a period-2 row
                ' exists.
                If TrovaOrd02.Count > 0 Then
                    CliImporto02 = TrovaOrd02(0)("Importo").ToString
                    CliOrdini02 = TrovaOrd02(0)("fatture").ToString
                End If

                'CALCOLO PERCENTUALE DI SCOSTAMENTO


                Dim PercDiScosta As Double = 0

                ' With a zero period-1 amount and a positive period-2 amount, as for a customer
                ' invoiced only in period 2, invoices show 0% rather than the 100% used for
                ' orders.
                If CliImporto01 = 0 And CliImporto02 > 0 Then
                    PercDiScosta = 0
                Else
                    'Se il Cliente non ha ordini nel Primo periodo e non ha ordini nel secondo periodo allora va avanti senza scrivere nulla.
                    If TrovaOrd01.Count = 0 And TrovaOrd02.Count = 0 Then
                        PercDiScosta = 0
                    End If

                    'ESISTE IL CLIENTE SIA NEL PRIMO CHE NEL SECONDO PERIODO
                    If TrovaOrd01.Count > 0 And TrovaOrd02.Count > 0 And CliImporto01 <> 0 Then
                        ' Same relative change as orders, e.g. 800 then 600 gives (600/800 -
                        ' 1)*100 = -25.
                        PercDiScosta = (CliImporto02 / CliImporto01 - 1) * 100
                    End If

                    'ESISTE IL CLIENTE SOLO NEL PRIMO PERIODO
                    If TrovaOrd01.Count > 0 And TrovaOrd02.Count = 0 Then
                        ' A customer invoiced only in period 1 shows -100%.
                        PercDiScosta = -100
                    End If

                    'ESISTE IL CLIENTE SOLO NEL SECONDO PERIODO
                    If TrovaOrd01.Count = 0 And TrovaOrd02.Count > 0 Then
                        PercDiScosta = 100
                    End If
                End If

                ' aggiunge la riga l'inserimento delle colonne
                GridListaOrdini.Rows.Insert(GridListaOrdini.RowCount, New String() {"", CliRagSoc01, Format(CliImporto01, "###,#0.00"), CliOrdini01, Format(CliImporto02, "###,#0.00"), CliOrdini02, CInt(PercDiScosta) & "%", CliCategoria01, CliScontistica01})

                ' Invoice amounts go into the same period totals as order amounts.
                qTotaleImporto01 = qTotaleImporto01 + CliImporto01
                qTotaleImporto02 = qTotaleImporto02 + CliImporto02

                ' Invoice counts go into the order counters, so Label15 and Label19 show invoice
                ' counts in this mode.
                qQuantiOrdiniS01 = qQuantiOrdiniS01 + CliOrdini01
                qQuantiOrdiniS02 = qQuantiOrdiniS02 + CliOrdini02

                CliImporto01 = 0
                CliImporto02 = 0


                ' Counts the invoice rows written to the grid.
                QuanteRighe = QuanteRighe + 1

            End If
        Next

        ' The "###,#0.00" format gives grouped thousands and two decimals, e.g. 1234.5 becomes
        ' 1,234.50 with the current culture's separators.
        Label11.Text = Format(qTotaleImporto01, "###,#0.00")
        Label15.Text = Format(qQuantiOrdiniS01, "N0")
        Label18.Text = Format(qTotaleImporto02, "###,#0.00")
        Label19.Text = Format(qQuantiOrdiniS02, "N0")

        Dim PercDiScostaS As Double = 0

        ' The overall change is computed only when the period-1 total is positive, e.g. 10000 then
        ' 8000 gives -20. Otherwise it stays 0%.
        If qTotaleImporto01 > 0 Then
            PercDiScostaS = (qTotaleImporto02 / qTotaleImporto01 - 1) * 100
        End If

        Label3.Visible = True
        ' CInt rounds half to even, so 12.5 displays as 12% and 13.5 as 14%.
        Label3.Text = CInt(PercDiScostaS) & "%"
        ' Number of customers written to the grid.
        Label21.Text = Format(QuanteRighe, "N0")

    End Sub

    ''' <summary>
    ''' Runs a parameterised text command on conn and opens the result into rs, which the caller
    ''' then reads from the current position.
    ''' </summary>
    Private Sub ApriRecordset(ByVal rs As ADODB.Recordset, ByVal conn As ADODB.Connection, ByVal sql As String, ByVal valori As List(Of String))
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = conn
        cmd.CommandText = sql
        cmd.CommandType = CommandTypeEnum.adCmdText
        ' The values are appended in list order, and ADO binds them positionally to the ? marks,
        ' so the list order must match the clause order in the SQL.
        For Each valore As String In valori
            ' A Nothing value is bound as an empty string. Every value is sent as adVarChar text,
            ' and the size is kept at 1 or more even for an empty string.
            Dim testo As String = If(valore, "")
            cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, testo.Length), testo))
        Next
        ' The connection comes from the command, so the source-connection argument is left missing.
        rs.Open(cmd, Type.Missing, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub
End Class
