Imports System.Data.OleDb
Imports iTalk.iTalk_TextBox_Small2
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.Windows.Forms
Imports System.Drawing.Imaging
Imports System.Windows.Forms.DataVisualization.Charting
Imports ADODB

Partial Public Class frmStatistiche
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills GridOrdini with the statistic chosen in cbTipoStat, for orders (ordini) or invoices
    ''' (fatture), filtered by the form's combos, search boxes and date range. cmdCerca_Click picks
    ''' the loader. The two older loaders build their SQL by concatenating the filter values and
    ''' fill the grid row by row. The newer loaders pass a field list and a tail to Documenti, which
    ''' collects the filter values as positional ? parameters in a shared Valori list; Riempi then
    ''' runs the query and fills the grid and totals. Nomi's names replace the placeholders {0}-{5}
    ''' in every query, and GridOrdini_SortCompare sorts the numeric columns of each statistic.
    ''' </summary>
    Private Sub CaricaElencoAgentiConFatturato(Optional Fatture As Boolean = True)
        ' N(1) is the column prefix, so N(1) & "CodMan" gives "fatture.F_CodMan" for invoices and
        ' "ordini.CodMan" for orders.
        Dim N() As Object = Nomi(Fatture)
        Dim Conn As New ADODB.Connection ' ADODB.Connection 
        Dim rs As New ADODB.Recordset
        Dim Sql As String = "" 'Espressione SQL
        Dim MI As Integer = 0
        Dim LI As Integer = 0
        Dim TotImponibile As Double
        Dim TotNumeroDoc As Double
        ' Each filter adds a clause that starts with " and ", so the clauses follow the "WHERE 1"
        ' below in any combination, and an empty Condizione keeps every document.
        Dim Condizione As String = ""

        GridOrdini.Rows.Clear()
        ' A filter applies only when its combo shows text, and its SelectedValue goes into the SQL
        ' as it stands.
        If cbMandante.Text <> "" Then
            Condizione = Condizione + "  and " & N(1) & "CodMan = " & cbMandante.SelectedValue
        End If

        If cbCliente.Text <> "" Then
            Condizione = Condizione + "  and " & N(1) & "Codcli = " & cbCliente.SelectedValue
        End If
        If cbAgente.Text <> "" Then
            Condizione = Condizione + " and " & N(1) & "CodAge = " & cbAgente.SelectedValue
        End If
        If cbStagione.Text <> "" Then
            Condizione = Condizione + "  and " & N(1) & "iddvet = " & cbStagione.SelectedValue
        End If


        If Me.txtCerca1.Text <> "" Then
            ' Articolo opens an "exists" clause that ends in "like ". Here the quoted pattern and
            ' the closing ")" are appended, with backslashes and single quotes doubled, so "AB'1"
            ' becomes '%AB''1%'.
            Condizione = Condizione + Articolo(Fatture, "codart") & "'%" & Replace(Replace(Me.txtCerca1.Text, "\", "\\"), "'", "''") & "%')"
        End If
        If Me.txtCerca2.Text <> "" Then
            Condizione = Condizione + Articolo(Fatture, "descrizione") & "'%" & Replace(Replace(Me.txtCerca2.Text, "\", "\\"), "'", "''") & "%')"
        End If
        If Me.txtData1.Text <> "" Then
            ' The range uses only txtData1 to decide and takes txtData2 as its end. chkDate is not
            ' read here, unlike in the zero list and Documenti.
            Condizione = Condizione + " and " & N(2) & " between '" & Module1.DateMySql(Me.txtData1.Text) & "' and '" & Module1.DateMySql(Me.txtData2.Text) & "'"
        End If

        If Me.cbCategoria.Text <> "" Then
            ' categoriaclienti is reachable because the query below joins it through
            ' clienti.catcli.
            Condizione = Condizione + " and categoriaclienti.idcat = " & Me.cbCategoria.SelectedValue & ""
        End If
        '
        ' Visualizza il cursore di attesa
        '
        Dim MyCursor As System.Windows.Forms.Cursor
        ' The current cursor is kept so the last line can restore it after the query.
        MyCursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        Conn.ConnectionString = strConn
        Conn.Open()

        ' N is passed as the format arguments, so {0} is the table, {1} the prefix, {2} the date,
        ' {3} the number and {5} the key. The loop reads fields by position: 0 the key, 2 the sum,
        ' 3 the count, 5 mandanti.ragsoc and 10 agenti.ragsoc.
        Sql = String.Format("SELECT {0}.{5}, {1}CodCli, SUM({1}imponibile), count({3}), Max({2}), mandanti.ragsoc, clienti.ragsoc, clienti.ccitta, clienti.indiri, mand_cli.portofranco, agenti.ragsoc ", N)
        Sql = Sql + String.Format("FROM {0} LEFT JOIN mandanti ON {1}codman = mandanti.codman ", N)
        Sql = Sql + String.Format("LEFT JOIN clienti ON {1}codcli = clienti.codcli ", N)
        Sql = Sql + String.Format("LEFT JOIN mand_cli ON {1}codcli = mand_cli.codcli AND {1}codman = mand_cli.codman ", N)
        Sql = Sql + String.Format("LEFT JOIN target ON {1}codcli = target.codcli ", N)
        Sql = Sql + String.Format("LEFT JOIN agenti ON {1}codage = agenti.codage ", N)
        Sql = Sql + "LEFT JOIN categoriaclienti ON clienti.catcli = categoriaclienti.idcat "

        Sql = Sql + "LEFT JOIN tabzone ON clienti.czona = tabzone.codzon "
        ' "WHERE 1" is always true and lets every clause in Condizione begin with " and ".
        Sql = Sql + "WHERE 1 " & Condizione & " "
        ' Grouping by agent and principal name gives one row per pair, with its total taxable
        ' amount and document count.
        Sql = Sql + "GROUP BY agenti.ragsoc, mandanti.ragsoc "
        ' The sort is ascending by sum, but each row is inserted at index 0, so the grid shows the
        ' largest total first.
        Sql = Sql + String.Format("ORDER BY SUM({1}imponibile), agenti.ragsoc desc, mandanti.ragsoc;", N)

        '
        ' Visualizza l'elenco clienti con filtro
        '

        rs.Open("SET session sql_big_selects=1;", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        '
        ' Visualizza l'elenco clienti con filtro
        '
        rs.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' On an empty result only the message is shown. Headers are still set, and the totals
        ' block below is skipped.
        If rs.EOF Then
            MsgBox("ATTENZIONE - Nessun ordine trovato!", MsgBoxStyle.Information)
        End If

        ' Column 0 receives field 0 and is not configured here. Columns 1 to 4 show agent, amount,
        ' count and principal.
        GridOrdini.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        GridOrdini.Columns(1).HeaderText = "Agente"
        GridOrdini.Columns(1).Width = 400

        GridOrdini.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GridOrdini.Columns(2).HeaderText = "Imponibile"
        GridOrdini.Columns(2).Width = 170
        GridOrdini.Columns(2).Visible = True

        GridOrdini.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridOrdini.Columns(3).HeaderText = "N°Doc."
        GridOrdini.Columns(3).Width = 60

        GridOrdini.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        GridOrdini.Columns(4).HeaderText = "Mandante"
        GridOrdini.Columns(4).Width = 400

        ' The grid must have at least 15 columns, since indexes up to 14 are set. The unused ones
        ' are hidden for this list.
        GridOrdini.Columns(5).Visible = False
        GridOrdini.Columns(6).Visible = False
        GridOrdini.Columns(7).Visible = False
        GridOrdini.Columns(8).Visible = False
        GridOrdini.Columns(9).Visible = False
        GridOrdini.Columns(10).Visible = False
        GridOrdini.Columns(11).Visible = False
        GridOrdini.Columns(12).Visible = False
        GridOrdini.Columns(13).Visible = False
        GridOrdini.Columns(14).Visible = False

        Do While Not rs.EOF
            ' "###,#0.00" gives grouped thousands and two decimals in the current culture, so
            ' 1234.5 shows as 1,234.50 or 1.234,50.
            GridOrdini.Rows.Insert(0, rs.Fields(0).Value.ToString, rs.Fields(10).Value.ToString(), Format(rs.Fields(2).Value, "###,#0.00"), Format(rs.Fields(3).Value, "###,#0"), rs.Fields(5).Value.ToString())
            ' IsNumeric skips a Null SUM or COUNT, so one empty group does not stop the totals.
            If IsNumeric(rs.Fields(2).Value) Then
                TotImponibile = TotImponibile + rs.Fields(2).Value
            End If
            If IsNumeric(rs.Fields(3).Value) Then
                TotNumeroDoc = TotNumeroDoc + rs.Fields(3).Value
            End If

            rs.MoveNext()
        Loop

        ' A positive count means at least one row was added, so cell (1, 0) exists. With no
        ' documents, NB and lblTot1 keep their previous text.
        If TotNumeroDoc > 0 Then
            GridOrdini.ClearSelection()
            GridOrdini(1, 0).Selected = True
            NB.Text = "Numero documenti: " & TotNumeroDoc
            lblTot1.Text = "Totale Imponibile: " & Format(TotImponibile, "##,#0.00")
            lblTot1.Visible = True
            lblTot2.Visible = False
        End If

        rs.Close()
        Conn.Close()
        GridOrdini.Visible = True
        Cursor.Current = MyCursor
    End Sub

    ''' <summary>
    ''' Lists the clients linked to a principal in mand_cli that have no order or invoice matching
    ''' the filters.
    ''' </summary>
    Private Sub CaricaElencoClientiConFatturatoZero(Optional Fatture As Boolean = True)
        Dim N() As Object = Nomi(Fatture)
        Dim Conn As New ADODB.Connection ' ADODB.Connection 
        Dim rs As New ADODB.Recordset
        Dim Sql As String = "" 'Espressione SQL
        Dim MI As Integer = 0
        Dim LI As Integer = 0
        Dim condizione2 As String = ""
        GridOrdini.Rows.Clear()

        '
        'FILTRIA PER MANDANTE / AGENTE
        '
        If cbMandante.Text <> "" Then
            ' These clauses go inside the NOT EXISTS subquery below, so they narrow which
            ' documents count, not which clients appear. With a principal chosen, a client who has
            ' documents only with other principals is still listed.
            condizione2 = condizione2 + " AND " & N(1) & "CodMan = " & cbMandante.SelectedValue
        End If
        If cbCliente.Text <> "" Then
            condizione2 = condizione2 + " AND " & N(1) & "Codcli = " & cbCliente.SelectedValue
        End If
        If cbAgente.Text <> "" Then
            condizione2 = condizione2 + " AND " & N(1) & "CodAge = " & cbAgente.SelectedValue
        End If
        If cbStagione.Text <> "" Then
            condizione2 = condizione2 + " AND " & N(1) & "iddvet = " & cbStagione.SelectedValue
        End If
        If Me.txtCerca1.Text <> "" Then
            condizione2 = condizione2 + Articolo(Fatture, "codart") & "'%" & Replace(Replace(Me.txtCerca1.Text, "\", "\\"), "'", "''") & "%')"
        End If
        If Me.txtCerca2.Text <> "" Then
            condizione2 = condizione2 + Articolo(Fatture, "descrizione") & "'%" & Replace(Replace(Me.txtCerca2.Text, "\", "\\"), "'", "''") & "%')"
        End If
        ' The date range applies only when chkDate is unchecked.
        If chkDate.Checked = False Then
            If Me.txtData1.Text <> "" Then
                condizione2 = condizione2 + " and " & N(2) & " between '" & Module1.DateMySql(Me.txtData1.Text) & "' and '" & Module1.DateMySql(Me.txtData2.Text) & "'"
            End If
        End If


        If Me.cbCategoria.Text <> "" Then
            condizione2 = condizione2 + " and categoriaclienti.idcat = " & Me.cbCategoria.SelectedValue & ""
        End If

        '
        ' Visualizza il cursore di attesa
        '
        Dim MyCursor As System.Windows.Forms.Cursor
        MyCursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        Conn.ConnectionString = strConn
        Conn.Open()

        ' The agent filter is also applied to the outer client list through mand_cli.CODAGE.
        ' Without it, "WHERE 1" lets the " and NOT EXISTS" that follows still parse.
        Dim Condizione4 As String = " WHERE 1"
        If cbAgente.Text <> "" Then
            Condizione4 = " WHERE mand_cli.CODAGE = " & cbAgente.SelectedValue
        End If

        ' The RIGHT JOIN starts from mand_cli, so only clients with at least one principal link
        ' are candidates. GROUP BY on the client columns collapses the links, so each client
        ' appears once. The subquery is correlated on the client code.
        Sql = "SELECT clienti.codcli, clienti.RAGSOC, mand_cli.CODAGE, clienti.INDIRI, clienti.CODCAP, clienti.CCITTA, clienti.PROVIN, clienti.TELEF1, clienti.CEL_LU, clienti.EMAIL " &
        "FROM clienti RIGHT JOIN mand_cli ON clienti.CODCLI = mand_cli.CODCLI " &
        "" & Condizione4 & "" &
        " and NOT EXISTS (SELECT 1 FROM " & N(0) & " WHERE " & N(1) & "codcli = clienti.codcli " & condizione2 & " ) " &
        "GROUP BY clienti.codcli, clienti.RAGSOC, clienti.INDIRI, clienti.CODCAP, clienti.CCITTA, clienti.PROVIN, clienti.TELEF1, clienti.CEL_LU, clienti.EMAIL"
        rs.Open("SET session sql_big_selects=1;", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        '
        ' Visualizza l'elenco clienti con filtro
        '
        rs.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' Here the grid stays cleared, and the connection and cursor are released before leaving.
        If rs.EOF Then
            MsgBox("ATTENZIONE - Nessun documento trovato!", MsgBoxStyle.Information)
            rs.Close()
            Conn.Close()
            Cursor.Current = MyCursor
            Exit Sub
        End If

        ' Columns 1 to 8 show the client's address and contacts, and columns 9 to 14 are hidden.
        GridOrdini.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        GridOrdini.Columns(1).HeaderText = "Ragione Sociale"
        GridOrdini.Columns(1).Width = 250

        GridOrdini.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        GridOrdini.Columns(2).HeaderText = "Indirizzo"
        GridOrdini.Columns(2).Width = 200
        GridOrdini.Columns(2).Visible = True

        GridOrdini.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridOrdini.Columns(3).HeaderText = "Cap"
        GridOrdini.Columns(3).Width = 50

        GridOrdini.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        GridOrdini.Columns(4).HeaderText = "Citta"
        GridOrdini.Columns(4).Width = 200

        GridOrdini.Columns(5).Visible = True
        GridOrdini.Columns(6).Visible = True
        GridOrdini.Columns(7).Visible = True

        GridOrdini.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridOrdini.Columns(5).HeaderText = "Prov."
        GridOrdini.Columns(5).Width = 50

        GridOrdini.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        GridOrdini.Columns(6).HeaderText = "Telefono"
        GridOrdini.Columns(6).Width = 100

        GridOrdini.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        GridOrdini.Columns(7).HeaderText = "Cellulare"
        GridOrdini.Columns(7).Width = 100

        GridOrdini.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        GridOrdini.Columns(8).HeaderText = "E-Mail"
        GridOrdini.Columns(8).Width = 150

        GridOrdini.Columns(8).Visible = True
        GridOrdini.Columns(9).Visible = False
        GridOrdini.Columns(10).Visible = False
        GridOrdini.Columns(11).Visible = False
        GridOrdini.Columns(12).Visible = False
        GridOrdini.Columns(13).Visible = False
        GridOrdini.Columns(14).Visible = False

        Do While Not rs.EOF
            ' Fields are read by name, and column 0 gets codcli. Inserting at index 0 reverses the
            ' order of the query.
            GridOrdini.Rows.Insert(0, rs.Fields("codcli").Value.ToString, rs.Fields("RagSoc").Value.ToString(), rs.Fields("indiri").Value.ToString(), rs.Fields("codcap").Value.ToString(), rs.Fields("ccitta").Value.ToString(), rs.Fields("provin").Value.ToString(), rs.Fields("telef1").Value.ToString(), rs.Fields("cel_lu").Value.ToString(), rs.Fields("email").Value.ToString())
            rs.MoveNext()
        Loop

        ' The empty case exited above, so row 0 exists here.
        GridOrdini.ClearSelection()
        GridOrdini(1, 0).Selected = True
        ' The label counts grid rows, which is one per client because of the GROUP BY.
        NB.Text = "Numero Clienti con " & If(Fatture, "Fatturato", "Ordinato") & " ZERO: " & GridOrdini.Rows.Count
        lblTot1.Visible = False
        lblTot2.Visible = False

        rs.Close()
        Conn.Close()
        GridOrdini.Visible = True
        Cursor.Current = MyCursor
    End Sub

    ''' <summary>
    ''' Makes numeric or date columns sort by value rather than as text. Only the statistics and
    ''' columns named below are handled; the others keep the grid's default comparison of the cell
    ''' text. Each handled cell must parse, or Double.Parse, DateTime.Parse or CInt throws. Parsing
    ''' uses the current culture, which also reads the grouped "###,#0.00" text that Riempi writes.
    ''' </summary>
    Private Sub GridOrdini_SortCompare(ByVal sender As Object, ByVal e As DataGridViewSortCompareEventArgs) Handles GridOrdini.SortCompare
        ''
        ' DEVE ESSERE... IsNumeric(CellValue1)
        ' ALTRIMENTI GLI DA ERRORE TIPO MISMATCH
        '

        '
        ' ORDINATI - DIMISSIONATI
        '
        If Me.cbTipoStat.Text = "" Then
            ' An empty cbTipoStat selects this set of columns.
            If e.Column.Index = 2 Or e.Column.Index = 3 Or e.Column.Index = 4 Or e.Column.Index = 5 Then
                e.SortResult = Double.Parse(e.CellValue1.ToString()).CompareTo(Double.Parse(e.CellValue2.ToString()))
                e.Handled = True
            End If
        End If

        '
        ' ORDINATI ARTICOLI
        '
        If Me.cbTipoStat.Text = "ORDINATO" Then
            ' For ORDINATO from CaricaDocumenti, column 3 is Num.Ord. and column 6 is Imponibile.
            If e.Column.Index = 3 Or e.Column.Index = 6 Then
                e.SortResult = Double.Parse(e.CellValue1.ToString()).CompareTo(Double.Parse(e.CellValue2.ToString()))
                e.Handled = True
            End If
            ' Column 1 holds the order date, which Riempi writes as dd/MM/yyyy.
            If e.Column.Index = 1 Then 'prova a convertirlo in data
                e.SortResult = DateTime.Parse(e.CellValue1.ToString()).CompareTo(DateTime.Parse(e.CellValue2.ToString()))
                e.Handled = True
            End If
        End If

        '
        ' ELENCO AGENTI CON ORDINATO
        '
        If Me.cbTipoStat.Text = "ELENCO AGENTI CON ORDINATO" Then
            ' Columns 2 and 3 of the agent list hold the amount and the document count.
            If e.Column.Index = 2 Or e.Column.Index = 3 Then
                e.SortResult = Double.Parse(e.CellValue1.ToString()).CompareTo(Double.Parse(e.CellValue2.ToString()))
                e.Handled = True
            End If
        End If

        '
        ' ELENCO CLIENTI CON ORDINATO
        '
        If Me.cbTipoStat.Text = "ELENCO CLIENTI CON ORDINATO" Then
            ' CaricaElencoClienti puts Imponibile in column 3 and the count in column 4.
            If e.Column.Index = 3 Or e.Column.Index = 4 Then
                e.SortResult = Double.Parse(e.CellValue1.ToString()).CompareTo(Double.Parse(e.CellValue2.ToString()))
                e.Handled = True
            End If
        End If
        '
        ' ELENCO CLIIENTI CON ORDINATO ZERO
        '
        If Me.cbTipoStat.Text = "ELENCO CLIENTI CON ORDINATO ZERO" Then
            ' Column 3 of the zero list is the postal code, so "00100" is compared as 100.
            If e.Column.Index = 3 Then
                e.SortResult = Double.Parse(e.CellValue1.ToString()).CompareTo(Double.Parse(e.CellValue2.ToString()))
                e.Handled = True
            End If
        End If


        '
        ' ELENCO ARTICOLI ORDINATI
        '
        If Me.cbTipoStat.Text = "ELENCO ARTICOLI ORDINATI" Then
            ' Columns 4 to 6 are the quantity, the price and the line total.
            If e.Column.Index = 4 Or e.Column.Index = 5 Or e.Column.Index = 6 Then
                e.SortResult = Double.Parse(e.CellValue1.ToString()).CompareTo(Double.Parse(e.CellValue2.ToString()))
                e.Handled = True
            End If
        End If

        '
        ' FATTURATO
        '
        If Me.cbTipoStat.Text = "FATTURATO" Then
            ' Column 3 is Num.Doc.; spaces are removed before CInt, so "12 " sorts as 12.
            If e.Column.Index = 3 Then
                e.SortResult = CInt(Replace(e.CellValue1, " ", "")).CompareTo(CInt(Replace(e.CellValue2, " ", "")))
                e.Handled = True
            End If
            ' Columns 6, 7 and 8 are Imponibile, IVA and Totale of the invoice list.
            If e.Column.Index = 6 Or e.Column.Index = 7 Or e.Column.Index = 8 Then
                e.SortResult = Double.Parse(e.CellValue1.ToString()).CompareTo(Double.Parse(e.CellValue2.ToString()))
                e.Handled = True
            End If
        End If
        '
        ' ELENCO AGENTE CON FATTURATO
        '
        If Me.cbTipoStat.Text = "ELENCO AGENTI CON FATTURATO" Then
            ' Same amount and count columns as the orders version of the agent list.
            If e.Column.Index = 2 Or e.Column.Index = 3 Then
                e.SortResult = Double.Parse(e.CellValue1.ToString()).CompareTo(Double.Parse(e.CellValue2.ToString()))
                e.Handled = True
            End If
        End If

        '
        ' ELENCO CLIENTI CON FATTURATO
        '
        If Me.cbTipoStat.Text = "ELENCO CLIENTI CON FATTURATO" Then
            ' Matches the column layout of CaricaElencoClienti(True).
            If e.Column.Index = 3 Or e.Column.Index = 4 Then
                e.SortResult = Double.Parse(e.CellValue1.ToString()).CompareTo(Double.Parse(e.CellValue2.ToString()))
                e.Handled = True
            End If
        End If

        '
        ' ELENCO ARTICOLI FATTURATI
        '
        If Me.cbTipoStat.Text = "ELENCO ARTICOLI FATTURATI" Then
            ' Same layout as ELENCO ARTICOLI ORDINATI, since both come from
            ' CaricaElencoArticoliOrdinati.
            If e.Column.Index = 4 Or e.Column.Index = 5 Or e.Column.Index = 6 Then
                e.SortResult = Double.Parse(e.CellValue1.ToString()).CompareTo(Double.Parse(e.CellValue2.ToString()))
                e.Handled = True
            End If
        End If
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Each test compares the whole cbTipoStat text, and the texts are distinct, so at most one
    ''' loader runs. Text matching no item leaves the grid as it was.
    ''' </summary>
    Private Sub cmdCerca_Click(sender As Object, e As EventArgs) Handles cmdCerca.Click
        If Me.cbTipoStat.Text = "ELENCO AGENTI CON FATTURATO" Then CaricaElencoAgentiConFatturato()
        If Me.cbTipoStat.Text = "ELENCO CLIENTI CON FATTURATO ZERO" Then CaricaElencoClientiConFatturatoZero()
        If Me.cbTipoStat.Text = "ELENCO ARTICOLI ORDINATI" Then CaricaElencoArticoliOrdinati()
        If Me.cbTipoStat.Text = "ELENCO ARTICOLI ORDINATI CON CLIENTI" Then CaricaElencoArticoliOrdinatiConClienti()
        If Me.cbTipoStat.Text = "ELENCO AGENTI CON ORDINATO" Then CaricaElencoAgentiConFatturato(False)
        If Me.cbTipoStat.Text = "ELENCO CLIENTI CON ORDINATO ZERO" Then CaricaElencoClientiConFatturatoZero(False)
        ' Invoiced articles reuse the ordered-articles loader with Fatture = True.
        If Me.cbTipoStat.Text = "ELENCO ARTICOLI FATTURATI" Then CaricaElencoArticoliOrdinati(True)
        If Me.cbTipoStat.Text = "ELENCO CLIENTI CON ORDINATO" Then CaricaElencoClienti(False)
        If Me.cbTipoStat.Text = "ELENCO CLIENTI CON FATTURATO" Then CaricaElencoClienti(True)
        If Me.cbTipoStat.Text = "ELENCO DITTE CON ORDINATO" Then CaricaElencoDitte(False)
        If Me.cbTipoStat.Text = "ELENCO DITTE CON FATTURATO" Then CaricaElencoDitte(True)
        If Me.cbTipoStat.Text = "ORDINATO" Then CaricaDocumenti(False)
        If Me.cbTipoStat.Text = "FATTURATO" Then CaricaDocumenti(True)
        If Me.cbTipoStat.Text = "ELENCO CLIENTI CON ORDINATO DETTAGLIATO" Then CaricaElencoClientiDettagliato()
        If Me.cbTipoStat.Text = "ELENCO CLIENTI CON DATA ULTIMO ORDINE" Then CaricaElencoClientiUltimoOrdine()
        ' The two buttons are enabled only when the last search left rows in the grid.
        Button1.Enabled = GridOrdini.Rows.Count > 0
        Button10.Enabled = GridOrdini.Rows.Count > 0
    End Sub
    ''' <summary>
    ''' Swaps the statistics offered for invoices. Setting Text to "FATTURATO" selects that item.
    ''' </summary>
    Private Sub optFatture_CheckedChanged(sender As Object, e As EventArgs) Handles optFatture.CheckedChanged
        cbTipoStat.Items.Clear()
        cbTipoStat.Items.Add("ELENCO AGENTI CON FATTURATO")
        cbTipoStat.Items.Add("ELENCO CLIENTI CON FATTURATO")
        cbTipoStat.Items.Add("ELENCO DITTE CON FATTURATO")
        cbTipoStat.Items.Add("ELENCO CLIENTI CON FATTURATO ZERO")
        cbTipoStat.Items.Add("ELENCO ARTICOLI FATTURATI")
        cbTipoStat.Items.Add("FATTURATO")
        cbTipoStat.Text = "FATTURATO"
    End Sub

    ''' <summary>
    ''' Swaps the statistics offered for orders and preselects ORDINATO.
    ''' </summary>
    Private Sub optOrdini_CheckedChanged(sender As Object, e As EventArgs) Handles optOrdini.CheckedChanged

        cbTipoStat.Items.Clear()
        cbTipoStat.Items.Add("ELENCO AGENTI CON ORDINATO")
        cbTipoStat.Items.Add("ELENCO CLIENTI CON ORDINATO")
        cbTipoStat.Items.Add("ELENCO CLIENTI CON ORDINATO DETTAGLIATO")
        cbTipoStat.Items.Add("ELENCO CLIENTI CON DATA ULTIMO ORDINE")
        cbTipoStat.Items.Add("ELENCO DITTE CON ORDINATO")
        cbTipoStat.Items.Add("ELENCO CLIENTI CON ORDINATO ZERO")
        cbTipoStat.Items.Add("ELENCO ARTICOLI ORDINATI")
        cbTipoStat.Items.Add("ORDINATO")
        cbTipoStat.Text = "ORDINATO"
    End Sub

    ''' <summary>
    ''' Upper-casing matters because the province filter in Documenti compares clienti.provin with
    ''' this text for equality.
    ''' </summary>
    Private Sub txtProvincia_LostFocus(sender As Object, e As EventArgs) Handles txtProvincia.LostFocus
        txtProvincia.Text = UCase(txtProvincia.Text)
    End Sub

    Private Sub cbTipoStat_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbTipoStat.SelectedValueChanged

        ' The zero lists let the user choose only the agent among these filters; all the others
        ' are disabled.
        If Me.cbTipoStat.Text = "ELENCO CLIENTI CON ORDINATO ZERO" Or Me.cbTipoStat.Text = "ELENCO CLIENTI CON FATTURATO ZERO" Then

            Me.cbAgente.Enabled = True
            Me.cbMandante.Enabled = False
            Me.cbCliente.Enabled = False
            Me.CbZona.Enabled = False
            Me.cbCategoria.Enabled = False
            Me.txtProvincia.Enabled = False

            Me.txtCerca1.Enabled = False
            Me.txtCerca2.Enabled = False
        Else
            ' An agent operator ("Ag") always sees only their own data, so the agent combo is
            ' forced to IDAgente and locked.
            If (TipoOperatore = "Ag") Then
                Me.cbAgente.SelectedValue = IDAgente
                Me.cbAgente.Enabled = False
            End If
            Me.cbMandante.Enabled = True
            Me.cbCliente.Enabled = True
            Me.CbZona.Enabled = True
            Me.cbCategoria.Enabled = True
            Me.txtProvincia.Enabled = True

            Me.txtCerca1.Enabled = True
            Me.txtCerca2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Binds the filter combos to the shared tables with nothing selected, so their Text is empty
    ''' and no filter applies at first.
    ''' </summary>
    Private Sub frmStatistiche_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AggiungiEventoFocus(Me)
        ' The default date range is the whole current year.
        txtData1.Value = CDate("01/01/" & Now.Year)
        txtData2.Value = CDate("31/12/" & Now.Year)

        cbMandante.DataSource = TabellaMandanti
        cbMandante.DisplayMember = "RagSoc"
        cbMandante.ValueMember = "codman"
        cbMandante.SelectedIndex = -1

        cbCliente.DataSource = TabellaClienti
        cbCliente.DisplayMember = "RagSoc"
        cbCliente.ValueMember = "Id"
        cbCliente.SelectedIndex = -1

        cbAgente.DataSource = TabellaAgenti
        cbAgente.DisplayMember = "RagSoc"
        cbAgente.ValueMember = "codage"
        cbAgente.SelectedIndex = -1

        CbZona.DataSource = TabellaZone
        CbZona.DisplayMember = "deszon"
        CbZona.ValueMember = "codzon"
        CbZona.SelectedIndex = -1

        cbCategoria.DataSource = TabellaCategorie
        cbCategoria.DisplayMember = "categoria"
        cbCategoria.ValueMember = "idcat"
        cbCategoria.SelectedIndex = -1

        cbStagione.DataSource = TabellaStagioni
        cbStagione.DisplayMember = "deslinea"
        cbStagione.ValueMember = "codlinea"
        cbStagione.SelectedIndex = -1

        ' The same agent lock as in cbTipoStat_SelectedValueChanged, applied on opening.
        If TipoOperatore = "Ag" Then
            cbAgente.SelectedValue = IDAgente
            cbAgente.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' ELENCO ARTICOLI ORDINATI / FATTURATI: cells 1 Codice, 2 Descrizione, 3 UM, 4 Qta, 5 Prezzo medio, 6 Totale,
    ''' 7 Data, 8 Mandante, 9 Cliente. Raggruppata sums per article and principal (chkCifre: by amount).
    ''' </summary>
    Private Sub CaricaElencoArticoliOrdinati(Optional Fatture As Boolean = False)
        ' Documenti fills Valori while the first argument of Riempi is evaluated, so the list is
        ' complete when Riempi binds it.
        Dim Valori As New List(Of String)
        Dim Campi As String = "dett{0}.{4}CodArt, dett{0}.{4}Descrizione, dett{0}.{4}um, "
        ' When grouped, the fields are totals per article and principal, and the client field
        ' becomes '' so the column count does not change.
        If Raggruppata Then
            Campi &= "SUM(dett{0}.{4}Qnt), AVG(dett{0}.{4}PrzNetto), SUM(dett{0}.{4}totale), MAX({2}), mandanti.ragsoc, ''"
        Else
            Campi &= "dett{0}.{4}Qnt, dett{0}.{4}PrzNetto, dett{0}.{4}totale, {2}, mandanti.ragsoc, clienti.ragsoc"
        End If
        ' Righe = True reads from the line table. Totale = 5 sums the line totals and Numero = -1
        ' counts the rows. The tail orders grouped rows by total or code and plain lines by date
        ' and code.
        Riempi(Documenti(Fatture, Campi, If(Raggruppata, "GROUP BY dett{0}.{4}CodArt, {1}CodMan " & If(chkCifre.Checked, "ORDER BY SUM(dett{0}.{4}totale) DESC", "ORDER BY dett{0}.{4}CodArt"), "ORDER BY {2}, dett{0}.{4}CodArt"), Valori, True),
               Valori, {"Codice Art.", "Descrizione Art.", "UM", "Q.ntà", "Prz. Medio", "Totale", "Data", "Mandante", "Cliente"}, 5, -1, "Numero articoli: ")
    End Sub

    ''' <summary>ELENCO ARTICOLI ORDINATI CON CLIENTI, one row per order line: cells 1 Codice Art., 2 Descrizione Art., 3 UM, 4 Q.ntà,
    ''' 5 Prezzo, 6 NumOrd, 7 DataOrd, 8 Mandante, 9 Cliente; lblTot1 adds up the lines' totals.</summary>
    Private Sub CaricaElencoArticoliOrdinatiConClienti()
        Dim Valori As New List(Of String)
        ' Ten fields but nine headers: field 9, the line total, is not shown, yet Totale = 9 sums
        ' it into lblTot1.
        Riempi(Documenti(False, "dettordini.CodArt, dettordini.Descrizione, dettordini.um, dettordini.Qnt, dettordini.PrzNetto, ordini.NumOrd, ordini.DataOrd, mandanti.ragsoc, clienti.ragsoc, dettordini.totale",
               "ORDER BY ordini.DataOrd, ordini.NumOrd, dettordini.idriga", Valori, True), Valori, {"Codice Art.", "Descrizione Art.", "UM", "Q.ntà", "Prezzo", "NumOrd", "DataOrd", "Mandante", "Cliente"}, 9, -1, "Numero articoli: ")
    End Sub

    ''' <summary>ELENCO CLIENTI CON ORDINATO / FATTURATO, per client and principal: cells 1 Cliente, 2 Mandante, 3 Imponibile, 4 N° documenti,
    ''' 5 Città, then for orders 6 Pagamento, 7 Porto Franco, 14 Scontistica; for invoices 6 Prov., 7 Pagamento, 8 Porto Franco.</summary>
    Private Sub CaricaElencoClienti(Fatture As Boolean)
        Dim Valori As New List(Of String)
        ' For orders, six '' fields with empty headers hide columns 8 to 13 and push Scontistica
        ' to cell 14. Totale = 2 and Numero = 3 add up the amounts and the document counts.
        Riempi(Documenti(Fatture, "clienti.ragsoc, mandanti.ragsoc, SUM({1}Imponibile), COUNT(*), clienti.ccitta, " & If(Fatture, "clienti.provin, tabpagamenti.despag, mand_cli.portofranco", "tabpagamenti.despag, mand_cli.portofranco, '', '', '', '', '', '', " & Scontistica),
               "GROUP BY {1}CodCli, {1}CodMan ORDER BY clienti.ragsoc, mandanti.ragsoc", Valori), Valori,
               If(Fatture, {"Cliente", "Mandante", "Imponibile", "N°Doc.", "Città", "Prov.", "Pagamento", "Porto Franco"}, {"Cliente", "Mandante", "Imponibile", "N°Ord.", "Città", "Pagamento", "Porto Franco", "", "", "", "", "", "", "Scontistica"}), 2, 3)
    End Sub

    ''' <summary>ELENCO DITTE CON ORDINATO / FATTURATO, per principal: cells 1 Mandante, 3 Imponibile, 4 N° documenti, 5 Città, 6 Indirizzo.</summary>
    Private Sub CaricaElencoDitte(Fatture As Boolean)
        Dim Valori As New List(Of String)
        ' The '' in field 1 keeps Imponibile at index 2 and the count at 3, as Riempi's Totale and
        ' Numero expect. Its empty header hides column 2.
        Riempi(Documenti(Fatture, "mandanti.ragsoc, '', SUM({1}Imponibile), COUNT(*), mandanti.ccitta, mandanti.indiri", "GROUP BY {1}CodMan ORDER BY mandanti.ragsoc", Valori), Valori,
               {"Mandante", "", "Imponibile", If(Fatture, "N°Doc.", "N°Ord."), "Città", "Indirizzo"}, 2, 3)
    End Sub

    ''' <summary>ORDINATO / FATTURATO, one row per document by date. Orders: cells 1 Data Ord., 2 Data Eva., 3 Num.Ord., 4 Mandante,
    ''' 5 Cliente, 6 Imponibile, 7 Pagamento, 8 Note. Invoices: 1 Data Doc., 2 Tipo Doc., 3 Num.Doc., 4-6 the same, 7 IVA, 8 Totale,
    ''' 9 Pagamento, 11 Note.</summary>
    Private Sub CaricaDocumenti(Fatture As Boolean)
        Dim Valori As New List(Of String)
        ' For invoices, {2} becomes fatture.F_DataFat and {3} fatture.F_NumFat. The '' field hides
        ' column 10, and Totale = 5 sums Imponibile.
        Riempi(Documenti(Fatture, "{2}, " & If(Fatture, "fatture.F_TipoDoc", "ordini.DataEva") & ", {3}, mandanti.ragsoc, clienti.ragsoc, {1}Imponibile, " &
               If(Fatture, "fatture.F_iva, fatture.F_Totalefat, tabpagamenti.despag, '', fatture.F_NoteFat", "tabpagamenti.despag, ordini.noteord"), "ORDER BY {2}, {3}", Valori), Valori,
               If(Fatture, {"Data Doc.", "Tipo Doc.", "Num.Doc.", "Mandante", "Cliente", "Imponibile", "IVA", "Totale", "Pagamento", "", "Note"}, {"Data Ord.", "Data Eva.", "Num.Ord.", "Mandante", "Cliente", "Imponibile", "Pagamento", "Note"}), 5, -1)
    End Sub

    ''' <summary>ELENCO CLIENTI CON ORDINATO DETTAGLIATO, one row per order by client and date: cells 1 Cliente, 2 Mandante, 3 Imponibile,
    ''' 4 Num.Ord., 5 Data Ord., 6 Città, 7 Pagamento, 8 Porto Franco, 9 Scontistica, 10 Note.</summary>
    Private Sub CaricaElencoClientiDettagliato()
        Dim Valori As New List(Of String)
        ' Each order is a row, so Numero = -1 counts orders and Totale = 2 sums their taxable
        ' amounts.
        Riempi(Documenti(False, "clienti.ragsoc, mandanti.ragsoc, ordini.Imponibile, ordini.NumOrd, ordini.DataOrd, clienti.ccitta, tabpagamenti.despag, mand_cli.portofranco, " & Scontistica & ", ordini.noteord",
               "ORDER BY clienti.ragsoc, ordini.DataOrd", Valori), Valori, {"CLIENTE", "MANDANTE", "IMPONIBILE", "NUMORD.", "DATAORD", "CITTA", "PAGAMENTO", "P.F.", "SCONTISTICA", "NOTE"}, 2, -1)
    End Sub

    ''' <summary>ELENCO CLIENTI CON DATA ULTIMO ORDINE, per client and principal: cells 1 Nr. (its orders), 2 Cliente, 3 Mandante,
    ''' 4 date of the last order, 5 Imponibile, 6 GG (days from the last order to today).</summary>
    Private Sub CaricaElencoClientiUltimoOrdine()
        Dim Valori As New List(Of String)
        ' Numero = 0 adds up each group's COUNT(*), so NB shows the total number of orders.
        ' DATEDIFF(CURDATE(), ...) gives the days since the last order, and the rows whose last
        ' order is oldest come first.
        Riempi(Documenti(False, "COUNT(*), clienti.ragsoc, mandanti.ragsoc, MAX(ordini.DataOrd), SUM(ordini.Imponibile), DATEDIFF(CURDATE(), MAX(ordini.DataOrd))",
               "GROUP BY ordini.CodCli, ordini.CodMan ORDER BY MAX(ordini.DataOrd)", Valori), Valori, {"Nr.", "CLIENTE", "MANDANTE", "DATAORD.", "IMPONIBILE", "GG"}, 4, 0)
    End Sub

    ''' <summary>The discounts of the client with the principal (mand_cli), as "10+5".</summary>
    Private Const Scontistica As String = "CONCAT_WS('+', NULLIF(mand_cli.SC_1_01, 0), NULLIF(mand_cli.SC_1_02, 0), NULLIF(mand_cli.SC_1_03, 0), NULLIF(mand_cli.SC_1_04, 0), NULLIF(mand_cli.SC_1_05, 0))"

    ''' <summary>Names for the orders or the invoices: {0} the table, {1} its column prefix, {2} its date, {3} its number,
    ''' {4} the column prefix of its lines (table dett{0}), {5} the key that joins the two.</summary>
    Private Function Nomi(Fatture As Boolean) As Object()
        ' The array is used as String.Format arguments, by index. For orders, "dett{0}.{4}CodArt"
        ' becomes "dettordini.CodArt"; for invoices it becomes "dettfatture.DF_CodArt".
        Return If(Fatture, {"fatture", "fatture.F_", "fatture.F_DataFat", "fatture.F_NumFat", "DF_", "idfat"}, {"ordini", "ordini.", "ordini.DataOrd", "ordini.NumOrd", "", "idordine"})
    End Function

    ''' <summary>The start of the filter that keeps the documents holding a line whose Campo (codart, descrizione) is like the value
    ''' that follows it; a ")" closes it. The documents' sums do not change.</summary>
    Private Function Articolo(Fatture As Boolean, Campo As String) As String
        ' Formatting is done before Campo is appended, and the result holds no braces, so
        ' Documenti's final String.Format leaves it unchanged. For orders with "CodArt" it ends in
        ' "dettordini.CodArt like ", and the caller adds the pattern and ")".
        Return String.Format(" and exists (select 1 from dett{0} where dett{0}.{5} = {0}.{5} and dett{0}.{4}", Nomi(Fatture)) & Campo & " like "
    End Function

    ''' <summary>
    ''' SELECT Campi FROM the orders (or the invoices; with Righe, their lines) with client, principal, agent, client terms (mand_cli)
    ''' and payment, WHERE the form's filters (their values go to Valori, as ? parameters), then Resto. The names {0}-{5} of Nomi
    ''' stand in Campi and Resto. The article code and description keep the documents that hold such an article (with Righe, the lines).
    ''' </summary>
    Private Function Documenti(Fatture As Boolean, Campi As String, Resto As String, Valori As List(Of String), Optional Righe As Boolean = False) As String
        ' The placeholders stay literal until the String.Format at the end. With Righe, every
        ' document line becomes a row, joined to its document.
        Dim Sql As String = "SELECT " & Campi & " FROM " & If(Righe, "dett{0} LEFT JOIN {0} ON dett{0}.{5} = {0}.{5}", "{0}") & " LEFT JOIN clienti ON {1}CodCli = clienti.codcli " &
            "LEFT JOIN mandanti ON {1}CodMan = mandanti.codman LEFT JOIN agenti ON {1}CodAge = agenti.codage LEFT JOIN tabpagamenti ON {1}CodPag = tabpagamenti.codpag " &
            "LEFT JOIN mand_cli ON {1}CodCli = mand_cli.codcli AND {1}CodMan = mand_cli.codman WHERE 1"
        ' Each entry holds the text that enables the filter, the clause and the value. Clauses and
        ' values are added in the same order, which matters because ADO binds ? by position. With
        ' principal and agent set, Valori becomes [codman, codage].
        For Each f In {New Object() {cbMandante.Text, " and {1}CodMan = ?", cbMandante.SelectedValue}, New Object() {cbCliente.Text, " and {1}CodCli = ?", cbCliente.SelectedValue},
                       New Object() {cbAgente.Text, " and {1}CodAge = ?", cbAgente.SelectedValue}, New Object() {cbStagione.Text, " and {1}iddvet = ?", cbStagione.SelectedValue},
                       New Object() {cbCategoria.Text, " and clienti.catcli = ?", cbCategoria.SelectedValue}, New Object() {CbZona.Text, " and clienti.czona = ?", CbZona.SelectedValue},
                       New Object() {txtProvincia.Text, " and clienti.provin = ?", txtProvincia.Text},
                       New Object() {txtCerca1.Text, If(Righe, " and dett{0}.{4}CodArt like ?", Articolo(Fatture, "CodArt") & "?)"), "%" & txtCerca1.Text & "%"},
                       New Object() {txtCerca2.Text, If(Righe, " and dett{0}.{4}Descrizione like ?", Articolo(Fatture, "Descrizione") & "?)"), "%" & txtCerca2.Text & "%"}}
            ' The ":" keeps both statements under the If, so a clause is never added without its
            ' value. Convert.ToString turns a Nothing SelectedValue into "".
            If f(0) <> "" Then Sql &= f(1) : Valori.Add(Convert.ToString(f(2)))
        Next
        ' The date bounds are added last, so they are always the last two values.
        If chkDate.Checked = False Then
            Sql &= " and {2} between ? and ?"
            Valori.Add(Module1.DateMySql(txtData1.Text))
            Valori.Add(Module1.DateMySql(txtData2.Text))
        End If
        ' The user's values travel only in Valori, so braces typed in the search boxes never reach
        ' String.Format.
        Return String.Format(Sql & " " & Resto, Nomi(Fatture))
    End Function

    ''' <summary>
    ''' Runs Sql with its ? values into GridOrdini: field i goes to cell i + 1 under Intestazioni(i) (an empty header hides the
    ''' column), amounts as ###,#0.00, dates as dd/MM/yyyy. NB adds up field Numero (counts the rows when it is -1), lblTot1 field Totale.
    ''' </summary>
    Private Sub Riempi(Sql As String, Valori As List(Of String), Intestazioni() As String, Totale As Integer, Numero As Integer, Optional Voce As String = "Numero documenti: ")
        ' Runs a query from Documenti, with Valori in clause order, and lists its first
        ' Intestazioni.Length fields.
        Dim Conn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim Cmd As New ADODB.Command
        Dim TotImponibile, TotNumero As Double

        GridOrdini.Rows.Clear()
        Dim MyCursor As System.Windows.Forms.Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        Conn.ConnectionString = strConn
        Conn.Open()
        ' The session variable is set on the same connection that runs the main query, because it
        ' lasts only for that session.
        rs.Open("SET session sql_big_selects=1;", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Cmd.ActiveConnection = Conn
        Cmd.CommandText = Sql
        Cmd.CommandType = CommandTypeEnum.adCmdText
        For Each Valore As String In Valori
            ' Parameters have no name and are bound by position. Each value is sent as text, and
            ' the size is at least 1 so an empty value still gets a positive size.
            Cmd.Parameters.Append(Cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Valore.Length), Valore))
        Next
        ' The Command already carries the connection, so none is passed here.
        rs.Open(Cmd, Type.Missing, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' The method continues after the message, so headers are reset and the totals show 0.
        If rs.EOF Then
            MsgBox("ATTENZIONE - Nessun documento trovato!", MsgBoxStyle.Information)
        End If

        ' Column c shows Intestazioni(c - 1), and an empty or missing header hides it. With six
        ' headers, columns 1 to 6 are shown and the rest hidden; column 0 is not touched.
        For c = 1 To GridOrdini.Columns.Count - 1
            GridOrdini.Columns(c).Visible = c <= Intestazioni.Length AndAlso Intestazioni(c - 1) <> ""
            If GridOrdini.Columns(c).Visible Then GridOrdini.Columns(c).HeaderText = Intestazioni(c - 1)
        Next

        Do While Not rs.EOF
            ' The leading "" fills column 0, so field i lands in cell i + 1.
            Dim Celle As New List(Of String) From {""}
            For i = 0 To Intestazioni.Length - 1
                Dim v As Object = rs.Fields(i).Value
                ' Double and Decimal values are formatted as amounts and dates as dd/MM/yyyy. Any
                ' other value, such as an integer COUNT, goes through ToString, so counts have no
                ' decimals and a Null becomes "".
                Celle.Add(If(TypeOf v Is Double OrElse TypeOf v Is Decimal, Format(v, "###,#0.00"), If(TypeOf v Is Date, Format(v, "dd/MM/yyyy"), v.ToString)))
            Next
            ' Rows.Add keeps the order of the query's ORDER BY, unlike the older loaders that
            ' insert at index 0.
            GridOrdini.Rows.Add(Celle.ToArray())
            ' IsNumeric skips Null amounts so they add nothing.
            If IsNumeric(rs.Fields(Totale).Value) Then TotImponibile = TotImponibile + rs.Fields(Totale).Value
            ' A negative Numero counts one per row; otherwise the field's value is added, for
            ' example each group's COUNT(*).
            TotNumero = TotNumero + If(Numero < 0, 1, rs.Fields(Numero).Value)
            rs.MoveNext()
        Loop

        ' For example, with Voce "Numero articoli: " and 12 rows, NB shows "Numero articoli: 12".
        NB.Text = Voce & TotNumero
        lblTot1.Text = "Totale Imponibile: " & Format(TotImponibile, "##,#0.00")
        lblTot1.Visible = True
        lblTot2.Visible = False

        rs.Close()
        Conn.Close()
        GridOrdini.Visible = True
        Cursor.Current = MyCursor
    End Sub

End Class
