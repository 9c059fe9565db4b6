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

    Private Sub CaricaElencoAgentiConFatturato()
        Dim Conn As New ADODB.Connection ' ADODB.Connection 
        Dim rs As New ADODB.Recordset
        Dim Sql As String = "" 'Espressione SQL
        Dim MI As Integer = 0
        Dim LI As Integer = 0
        Dim TotImponibile As Double
        Dim TotNumeroDoc As Double
        Dim Condizione As String = ""

        GridOrdini.Rows.Clear()
        If cbMandante.Text <> "" Then
            Condizione = Condizione + "  and fatture.F_CodMan = " & cbMandante.SelectedValue
        End If

        If cbCliente.Text <> "" Then
            Condizione = Condizione + "  and fatture.F_Codcli = " & cbCliente.SelectedValue
        End If
        If cbAgente.Text <> "" Then
            Condizione = Condizione + " and fatture.F_CodAge = " & cbAgente.SelectedValue
        End If
        If cbStagione.Text <> "" Then
            Condizione = Condizione + "  and fatture.f_iddvet = " & cbStagione.SelectedValue
        End If


        If Me.txtCerca1.Text <> "" Then
            Condizione = Condizione + " and dattfatture.df_codart like '%" & Replace(Replace(Me.txtCerca1.Text, "\", "\\"), "'", "''") & "%'"
        End If
        If Me.txtCerca2.Text <> "" Then
            Condizione = Condizione + " and dettfatture.df_descrizione like '%" & Replace(Replace(Me.txtCerca2.Text, "\", "\\"), "'", "''") & "%'"
        End If
        If Me.txtData1.Text <> "" Then
            Condizione = Condizione + " and fatture.F_Datafat between '" & Module1.DateMySql(Me.txtData1.Text) & "' and '" & Module1.DateMySql(Me.txtData2.Text) & "'"
        End If

        If Me.cbCategoria.Text <> "" Then
            Condizione = Condizione + " and categoriaclienti.idcat = " & Me.cbCategoria.SelectedValue & ""
        End If
        '
        ' Visualizza il cursore di attesa
        '
        Dim MyCursor As System.Windows.Forms.Cursor
        MyCursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        Conn.ConnectionString = strConn
        Conn.Open()

        Sql = "SELECT fatture.idfat, fatture.f_CodCli, SUM(fatture.f_imponibile), count(fatture.f_NumFat), Max(fatture.f_DataFat), mandanti.ragsoc, clienti.ragsoc, clienti.ccitta, clienti.indiri, mand_cli.portofranco, agenti.ragsoc "
        Sql = Sql + "FROM fatture LEFT JOIN mandanti ON fatture.f_codman = mandanti.codman "
        Sql = Sql + "LEFT JOIN clienti ON fatture.f_codcli = clienti.codcli "
        Sql = Sql + "LEFT JOIN mand_cli ON fatture.f_codcli = mand_cli.codcli AND fatture.f_codman = mand_cli.codman "
        Sql = Sql + "LEFT JOIN target ON fatture.f_codcli = target.codcli "
        Sql = Sql + "LEFT JOIN agenti ON fatture.f_codage = agenti.codage "
        Sql = Sql + "LEFT JOIN categoriaclienti ON clienti.catcli = categoriaclienti.idcat "

        Sql = Sql + "LEFT JOIN tabzone ON clienti.czona = tabzone.codzon "
        Sql = Sql + "WHERE 1 " & Condizione & " "
        Sql = Sql + "GROUP BY agenti.ragsoc, mandanti.ragsoc "
        Sql = Sql + "ORDER BY SUM(fatture.f_imponibile), agenti.ragsoc desc, mandanti.ragsoc;"

        '
        ' Visualizza l'elenco clienti con filtro
        '

        rs.Open("SET session sql_big_selects=1;", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        '
        ' Visualizza l'elenco clienti con filtro
        '
        rs.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.EOF Then
            MsgBox("ATTENZIONE - Nessun ordine trovato!", MsgBoxStyle.Information)
        End If

        GridOrdini.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        GridOrdini.Columns(1).HeaderText = "Agente"
        GridOrdini.Columns(1).Width = 400

        GridOrdini.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GridOrdini.Columns(2).HeaderText = "Imponibile"
        GridOrdini.Columns(2).Width = 170

        GridOrdini.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridOrdini.Columns(3).HeaderText = "N°Doc."
        GridOrdini.Columns(3).Width = 60

        GridOrdini.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        GridOrdini.Columns(4).HeaderText = "Mandante"
        GridOrdini.Columns(4).Width = 400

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
            GridOrdini.Rows.Insert(0, rs.Fields("idfat").Value.ToString, rs.Fields(10).Value.ToString(), Format(rs.Fields(2).Value, "###,#0.00"), Format(rs.Fields(3).Value, "###,#0"), rs.Fields(5).Value.ToString())
            If IsNumeric(rs.Fields(2).Value) Then
                TotImponibile = TotImponibile + rs.Fields(2).Value
            End If
            If IsNumeric(rs.Fields(3).Value) Then
                TotNumeroDoc = TotNumeroDoc + rs.Fields(3).Value
            End If

            rs.MoveNext()
        Loop

        If TotNumeroDoc > 0 Then
            GridOrdini.ClearSelection()
            GridOrdini(1, 0).Selected = True
            NB.Text = "Numero documenti: " & TotNumeroDoc
            lblTot1.Text = "Totale Imponibile: " & Format(TotImponibile, "##,#0.00")
            lblTot2.Visible = False
        End If

        rs.Close()
        Conn.Close()
        GridOrdini.Visible = True
        Cursor.Current = MyCursor
    End Sub

    Private Sub CaricaElencoClientiConFatturatoZero()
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
            condizione2 = condizione2 + " AND fatture.f_CodMan = " & cbMandante.SelectedValue
        End If
        If cbCliente.Text <> "" Then
            condizione2 = condizione2 + " AND fatture.f_Codcli = " & cbCliente.SelectedValue
        End If
        If cbAgente.Text <> "" Then
            condizione2 = condizione2 + " AND fatture.f_CodAge = " & cbAgente.SelectedValue
        End If
        If cbStagione.Text <> "" Then
            condizione2 = condizione2 + " AND fatture.f_iddvet = " & cbStagione.SelectedValue
        End If
        If Me.txtCerca1.Text <> "" Then
            condizione2 = condizione2 + " and dettfatture.df_codart like '%" & Replace(Replace(Me.txtCerca1.Text, "\", "\\"), "'", "''") & "%'"
        End If
        If Me.txtCerca2.Text <> "" Then
            condizione2 = condizione2 + " and dettfatture.df_descrizione like '%" & Replace(Replace(Me.txtCerca2.Text, "\", "\\"), "'", "''") & "%'"
        End If
        If chkDate.Checked = False Then
            If Me.txtData1.Text <> "" Then
                condizione2 = condizione2 + " and fatture.f_datafat between '" & Module1.DateMySql(Me.txtData1.Text) & "' and '" & Module1.DateMySql(Me.txtData2.Text) & "'"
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

        Dim Condizione4 As String = " WHERE 1"
        If cbAgente.Text <> "" Then
            Condizione4 = " WHERE mand_cli.CODAGE = " & cbAgente.SelectedValue
        End If

        Sql = "SELECT clienti.codcli, clienti.RAGSOC, mand_cli.CODAGE, clienti.INDIRI, clienti.CODCAP, clienti.CCITTA, clienti.PROVIN, clienti.TELEF1, clienti.CEL_LU, clienti.EMAIL " &
        "FROM clienti RIGHT JOIN mand_cli ON clienti.CODCLI = mand_cli.CODCLI " &
        "" & Condizione4 & "" &
        " and NOT EXISTS (SELECT 1 FROM fatture WHERE fatture.f_codcli = clienti.codcli " & condizione2 & " ) " &
        "GROUP BY clienti.codcli, clienti.RAGSOC, clienti.INDIRI, clienti.CODCAP, clienti.CCITTA, clienti.PROVIN, clienti.TELEF1, clienti.CEL_LU, clienti.EMAIL"
        rs.Open("SET session sql_big_selects=1;", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        '
        ' Visualizza l'elenco clienti con filtro
        '
        rs.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.EOF Then
            MsgBox("ATTENZIONE - Nessun documento trovato!", MsgBoxStyle.Information)
            rs.Close()
            Conn.Close()
            Cursor.Current = MyCursor
            Exit Sub
        End If

        GridOrdini.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        GridOrdini.Columns(1).HeaderText = "Ragione Sociale"
        GridOrdini.Columns(1).Width = 250

        GridOrdini.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        GridOrdini.Columns(2).HeaderText = "Indirizzo"
        GridOrdini.Columns(2).Width = 200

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
            GridOrdini.Rows.Insert(0, rs.Fields("codcli").Value.ToString, rs.Fields("RagSoc").Value.ToString(), rs.Fields("indiri").Value.ToString(), rs.Fields("codcap").Value.ToString(), rs.Fields("ccitta").Value.ToString(), rs.Fields("provin").Value.ToString(), rs.Fields("telef1").Value.ToString(), rs.Fields("cel_lu").Value.ToString(), rs.Fields("email").Value.ToString())
            rs.MoveNext()
        Loop

        GridOrdini.ClearSelection()
        GridOrdini(1, 0).Selected = True
        NB.Text = "Numero Clienti con Fatturato ZERO: " & GridOrdini.Rows.Count
        lblTot1.Visible = False
        lblTot2.Visible = False

        rs.Close()
        Conn.Close()
        GridOrdini.Visible = True
        Cursor.Current = MyCursor
    End Sub

    Private Sub GridOrdini_SortCompare(ByVal sender As Object, ByVal e As DataGridViewSortCompareEventArgs) Handles GridOrdini.SortCompare
        ''
        ' DEVE ESSERE... IsNumeric(CellValue1)
        ' ALTRIMENTI GLI DA ERRORE TIPO MISMATCH
        '

        '
        ' ORDINATI - DIMISSIONATI
        '
        If Me.cbTipoStat.Text = "" Then
            If e.Column.Index = 2 Or e.Column.Index = 3 Or e.Column.Index = 4 Or e.Column.Index = 5 Then
                e.SortResult = Double.Parse(e.CellValue1.ToString()).CompareTo(Double.Parse(e.CellValue2.ToString()))
                e.Handled = True
            End If
        End If

        '
        ' ORDINATI ARTICOLI
        '
        If Me.cbTipoStat.Text = "ORDINATO" Then
            If e.Column.Index = 2 Or e.Column.Index = 3 Or e.Column.Index = 6 Then
                e.SortResult = Double.Parse(e.CellValue1.ToString()).CompareTo(Double.Parse(e.CellValue2.ToString()))
                e.Handled = True
            End If
            If e.Column.Index = 1 Then 'prova a convertirlo in data
                e.SortResult = DateTime.Parse(e.CellValue1.ToString()).CompareTo(DateTime.Parse(e.CellValue2.ToString()))
                e.Handled = True
            End If
        End If

        '
        ' ELENCO AGENTI CON ORDINATO
        '
        If Me.cbTipoStat.Text = "ELENCO AGENTI CON ORDINATO" Then
            If e.Column.Index = 2 Or e.Column.Index = 3 Then
                e.SortResult = Double.Parse(e.CellValue1.ToString()).CompareTo(Double.Parse(e.CellValue2.ToString()))
                e.Handled = True
            End If
        End If

        '
        ' ELENCO CLIENTI CON ORDINATO
        '
        If Me.cbTipoStat.Text = "ELENCO CLIENTI CON ORDINATO" Then
            If e.Column.Index = 3 Or e.Column.Index = 4 Or e.Column.Index = 5 Or e.Column.Index = 6 Or e.Column.Index = 7 Or e.Column.Index = 8 Or e.Column.Index = 9 Or e.Column.Index = 10 Then
                e.SortResult = Double.Parse(e.CellValue1.ToString()).CompareTo(Double.Parse(e.CellValue2.ToString()))
                e.Handled = True
            End If
        End If
        '
        ' ELENCO CLIIENTI CON ORDINATO ZERO
        '
        If Me.cbTipoStat.Text = "ELENCO CLIENTI CON ORDINATO ZERO" Then
            If e.Column.Index = 3 Or e.Column.Index = 4 Then
                e.SortResult = Double.Parse(e.CellValue1.ToString()).CompareTo(Double.Parse(e.CellValue2.ToString()))
                e.Handled = True
            End If
        End If


        '
        ' ELENCO ARTICOLI ORDINATI
        '
        If Me.cbTipoStat.Text = "ELENCO ARTICOLI ORDINATI" Then
            If e.Column.Index = 4 Or e.Column.Index = 5 Or e.Column.Index = 6 Then
                e.SortResult = Double.Parse(e.CellValue1.ToString()).CompareTo(Double.Parse(e.CellValue2.ToString()))
                e.Handled = True
            End If
        End If

        '
        ' FATTURATO
        '
        If Me.cbTipoStat.Text = "FATTURATO" Then
            If e.Column.Index = 3 Then
                e.SortResult = CInt(Replace(e.CellValue1, " ", "")).CompareTo(CInt(Replace(e.CellValue2, " ", "")))
                e.Handled = True
            End If
            If e.Column.Index = 6 Or e.Column.Index = 7 Or e.Column.Index = 8 Then
                e.SortResult = Double.Parse(e.CellValue1.ToString()).CompareTo(Double.Parse(e.CellValue2.ToString()))
                e.Handled = True
            End If
        End If
        '
        ' ELENCO AGENTE CON FATTURATO
        '
        If Me.cbTipoStat.Text = "ELENCO AGENTI CON FATTURATO" Then
            If e.Column.Index = 3 Or e.Column.Index = 4 Then
                e.SortResult = Double.Parse(e.CellValue1.ToString()).CompareTo(Double.Parse(e.CellValue2.ToString()))
                e.Handled = True
            End If
        End If

        '
        ' ELENCO CLIENTI CON FATTURATO
        '
        If Me.cbTipoStat.Text = "ELENCO CLIENTI CON FATTURATO" Then
            If e.Column.Index = 3 Or e.Column.Index = 4 Or e.Column.Index = 5 Or e.Column.Index = 7 Or e.Column.Index = 8 Or e.Column.Index = 9 Or e.Column.Index = 10 Then
                e.SortResult = Double.Parse(e.CellValue1.ToString()).CompareTo(Double.Parse(e.CellValue2.ToString()))
                e.Handled = True
            End If
        End If

        '
        ' ELENCO ARTICOLI FATTURATI
        '
        If Me.cbTipoStat.Text = "ELENCO ARTICOLI FATTURATI" Then
            If e.Column.Index = 4 Or e.Column.Index = 5 Or e.Column.Index = 6 Then
                e.SortResult = Double.Parse(e.CellValue1.ToString()).CompareTo(Double.Parse(e.CellValue2.ToString()))
                e.Handled = True
            End If
        End If
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub cmdCerca_Click(sender As Object, e As EventArgs) Handles cmdCerca.Click
        If Me.cbTipoStat.Text = "ELENCO AGENTI CON FATTURATO" Then CaricaElencoAgentiConFatturato()
        If Me.cbTipoStat.Text = "ELENCO CLIENTI CON FATTURATO ZERO" Then CaricaElencoClientiConFatturatoZero()
        If Me.cbTipoStat.Text = "ELENCO ARTICOLI ORDINATI" Then CaricaElencoArticoliOrdinati()
        Button1.Enabled = GridOrdini.Rows.Count > 0
        Button10.Enabled = GridOrdini.Rows.Count > 0
    End Sub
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

    Private Sub txtProvincia_LostFocus(sender As Object, e As EventArgs) Handles txtProvincia.LostFocus
        txtProvincia.Text = UCase(txtProvincia.Text)
    End Sub

    Private Sub cbTipoStat_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbTipoStat.SelectedValueChanged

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

    Private Sub frmStatistiche_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AggiungiEventoFocus(Me)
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

        If TipoOperatore = "Ag" Then
            cbAgente.SelectedValue = IDAgente
            cbAgente.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' ELENCO ARTICOLI ORDINATI: cells 1 Codice, 2 Descrizione, 3 UM, 4 Qta, 5 Prezzo medio, 6 Totale,
    ''' 7 Data, 8 Mandante, 9 Cliente. Raggruppata sums per article and principal (chkCifre: by amount).
    ''' </summary>
    Private Sub CaricaElencoArticoliOrdinati()
        Dim Conn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim Cmd As New ADODB.Command
        Dim Sql As String = ""
        Dim Condizione As String = ""
        Dim Valori As New List(Of String)
        Dim TotImponibile As Double
        Dim Intestazioni() As String = {"Codice Art.", "Descrizione Art.", "UM", "Q.ntà", "Prz. Medio", "Totale", "Data", "Mandante", "Cliente"}

        GridOrdini.Rows.Clear()
        If cbMandante.Text <> "" Then Condizione &= " and ordini.CodMan = ?" : Valori.Add(Convert.ToString(cbMandante.SelectedValue))
        If cbCliente.Text <> "" Then Condizione &= " and ordini.CodCli = ?" : Valori.Add(Convert.ToString(cbCliente.SelectedValue))
        If cbAgente.Text <> "" Then Condizione &= " and ordini.CodAge = ?" : Valori.Add(Convert.ToString(cbAgente.SelectedValue))
        If cbCategoria.Text <> "" Then Condizione &= " and categoriaclienti.idcat = ?" : Valori.Add(Convert.ToString(cbCategoria.SelectedValue))
        If CbZona.Text <> "" Then Condizione &= " and tabzone.codzon = ?" : Valori.Add(Convert.ToString(CbZona.SelectedValue))
        If txtProvincia.Text <> "" Then Condizione &= " and clienti.provin = ?" : Valori.Add(txtProvincia.Text)
        If txtCerca1.Text <> "" Then Condizione &= " and dettordini.CodArt like ?" : Valori.Add("%" & txtCerca1.Text & "%")
        If txtCerca2.Text <> "" Then Condizione &= " and dettordini.Descrizione like ?" : Valori.Add("%" & txtCerca2.Text & "%")
        If chkDate.Checked = False Then
            Condizione &= " and ordini.DataOrd between ? and ?"
            Valori.Add(Module1.DateMySql(txtData1.Text))
            Valori.Add(Module1.DateMySql(txtData2.Text))
        End If

        Dim MyCursor As System.Windows.Forms.Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        Conn.ConnectionString = strConn
        Conn.Open()

        If Raggruppata Then
            Sql = "SELECT dettordini.CodArt, dettordini.Descrizione, dettordini.um, SUM(dettordini.Qnt), AVG(dettordini.PrzNetto), SUM(dettordini.totale), MAX(ordini.DataOrd), mandanti.ragsoc, '' "
        Else
            Sql = "SELECT dettordini.CodArt, dettordini.Descrizione, dettordini.um, dettordini.Qnt, dettordini.PrzNetto, dettordini.totale, ordini.DataOrd, mandanti.ragsoc, clienti.ragsoc "
        End If
        Sql = Sql + "FROM dettordini LEFT JOIN ordini ON dettordini.IDOrdine = ordini.idordine "
        Sql = Sql + "LEFT JOIN mandanti ON ordini.CodMan = mandanti.codman "
        Sql = Sql + "LEFT JOIN clienti ON ordini.CodCli = clienti.codcli "
        Sql = Sql + "LEFT JOIN categoriaclienti ON clienti.catcli = categoriaclienti.idcat "
        Sql = Sql + "LEFT JOIN tabzone ON clienti.czona = tabzone.codzon "
        Sql = Sql + "WHERE 1 " & Condizione & " "
        If Raggruppata Then
            Sql = Sql + "GROUP BY dettordini.CodArt, ordini.CodMan " & If(chkCifre.Checked, "ORDER BY SUM(dettordini.totale) DESC", "ORDER BY dettordini.CodArt")
        Else
            Sql = Sql + "ORDER BY ordini.DataOrd, dettordini.CodArt"
        End If

        rs.Open("SET session sql_big_selects=1;", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Cmd.ActiveConnection = Conn
        Cmd.CommandText = Sql
        Cmd.CommandType = CommandTypeEnum.adCmdText
        For Each Valore As String In Valori
            Cmd.Parameters.Append(Cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Valore.Length), Valore))
        Next
        rs.Open(Cmd, Type.Missing, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.EOF Then
            MsgBox("ATTENZIONE - Nessun ordine trovato!", MsgBoxStyle.Information)
        End If

        For c = 1 To 14
            GridOrdini.Columns(c).Visible = (c <= 9)
            If c <= 9 Then GridOrdini.Columns(c).HeaderText = Intestazioni(c - 1)
        Next

        Do While Not rs.EOF
            GridOrdini.Rows.Add("", rs.Fields(0).Value.ToString, rs.Fields(1).Value.ToString, rs.Fields(2).Value.ToString, Format(rs.Fields(3).Value, "###,#0.00"), Format(rs.Fields(4).Value, "###,#0.00"), Format(rs.Fields(5).Value, "###,#0.00"), Format(rs.Fields(6).Value, "dd/MM/yyyy"), rs.Fields(7).Value.ToString, rs.Fields(8).Value.ToString)
            If IsNumeric(rs.Fields(5).Value) Then TotImponibile = TotImponibile + rs.Fields(5).Value
            rs.MoveNext()
        Loop

        NB.Text = "Numero articoli: " & GridOrdini.Rows.Count
        lblTot1.Text = "Totale Imponibile: " & Format(TotImponibile, "##,#0.00")
        lblTot1.Visible = True
        lblTot2.Visible = False

        rs.Close()
        Conn.Close()
        GridOrdini.Visible = True
        Cursor.Current = MyCursor
    End Sub

End Class
