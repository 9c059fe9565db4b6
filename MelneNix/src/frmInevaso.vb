' Lists orders whose evaso is 0 or 2 from MySQL through ADODB, filtered by the cbMan, cbCli,
' cbAge, cbSta, chkWeb, txtCerca2 and date controls. It can show them two ways: as a summary grid
' (GridListaOrdini) or as a detailed grid (DettOrdine). Load binds the combos to copies of shared
' tables and then calls CaricaElencoOrdini, which the search button also calls. Button3_Click
' builds the same filter on its own and fills DettOrdine with a yellow header row per order,
' followed by that order's open lines. Both routines open one connection per run, sum order
' imponibile and open line totals into the three total labels, and close everything on exit. Load
' sets FormAttivo to "Ordini" and FormClosed clears it.
Imports System.Net.Mail
Imports MySql.Data.MySqlClient
Imports System.Math
Imports System.Drawing.Printing
Imports System.IO
Imports System.Transactions
Imports System.Windows.Forms.ListView


Public Class frmInevaso
    Public Azionecorrente As String = ""
    ''' <summary>
    ''' Declared with upper bounds 27 and 1, so it holds 28 rows of two strings each.
    ''' </summary>
    Private m_arCharset(27, 1) As String

    ' fields values
    Private m_arAttachment As New ArrayList
    Private m_bcancel As Boolean = False
    Private m_eventtick As Long = 0
    Dim InserisciNuovoArticoloFlag As Boolean = False
    Dim ImportoOld As Double
    Dim IvaOld As Double
    Dim TotaleOld As Double
    Dim TotNr As Double
    Dim TotIva As Double
    Dim TotImponibile As Double
    Dim TotTotale As Double
    Dim TotImposta As Double
    Dim TotSconto As Double
    Dim TotTrasporto As Double
    Dim InserisciArticolo As Boolean
    Dim FiltraNumeri As New CKeyFilterPunto
    ''' <summary>
    ''' Set per order in Button3_Click from the order's codman and used as the decimal count when
    ''' formatting PrzListino and PrzNetto.
    ''' </summary>
    Dim frmtDec As Integer
    Dim IDAssegnati As Boolean = False
    Dim Salta As Boolean = False
    Dim rispCli As MsgBoxResult

    Public Property WrapMode As DataGridViewTriState


    ''' <summary>
    ''' Rebuilds GridListaOrdini with one row per matching order. Each row's open amount is the sum
    ''' of Totale over the order's dettordini lines whose NR differs from fatturato, and these sums,
    ''' together with each order's imponibile, feed the three total labels.
    ''' </summary>
    Public Sub CaricaElencoOrdini()
        Dim Cnn As New ADODB.Connection
        Dim RsOrdini As New ADODB.Recordset
        Dim Rs As New ADODB.Recordset
        Try
            Dim StringaSql As String = ""

            ' Each condition starts with AND, so Criteri can be appended straight after "WHERE
            ' idordine>0"; a filter control left empty adds nothing.
            Dim Criteri As String = ""


            ' DoEvents lets the loading label paint before the blocking queries start.
            lblCaric1.Visible = True
            Application.DoEvents()
            GridListaOrdini.Rows.Clear()


            ' A combo is ignored while its Text is empty, which is the state Load leaves by
            ' setting SelectedIndex to -1; SelectedValue is concatenated without quotes.
            If cbMan.Text <> "" Then Criteri &= "  AND ordini.CodMan = " & cbMan.SelectedValue
            If cbCli.Text <> "" Then Criteri &= "  AND ordini.Codcli = " & cbCli.SelectedValue

            If chkWeb.Checked = True Then Criteri &= "  AND ordini.web = 1 "
            If cbSta.Text <> "" Then Criteri &= "  AND ordini.iddvet = " & cbSta.SelectedValue


            ' For an operator of type "Ag" the agent combo is forced to IDAgente and locked, so
            ' the codage condition below limits the list to that agent whenever IDAgente is among
            ' the combo's values.
            If Module1.TipoOperatore = "Ag" Then
                cbAge.SelectedValue = IDAgente
                cbAge.SelectedValue = IDAgente
                cbAge.Enabled = False
            End If


            If cbAge.Text <> "" Then Criteri &= " AND ordini.codage = " & cbAge.SelectedValue
            ' Backslashes and single quotes are doubled so the typed text stays inside the MySQL
            ' string literal, e.g. O'12 becomes '%O''12%'; % and _ are left as they are and still
            ' act as LIKE wildcards.
            If txtCerca2.Text <> "" Then Criteri &= " AND ordini.numord like '%" & Replace(Replace(txtCerca2.Text, "\", "\\"), "'", "''") & "%'"

            ' A checked chkDate means no date condition; otherwise the radio buttons pick whether
            ' the DateDal to DateAl range applies to DataOrd or DataEva, and BETWEEN includes both
            ' ends.
            If chkDate.Checked = False Then
                If RadioDataOrd.Checked = True Then
                    Criteri &= " AND ordini.DataOrd between '" & DateMySql(DateDal.Value) & "' AND '" & DateMySql(DateAl.Value) & "'"
                End If
                If RadioDataEva.Checked = True Then
                    Criteri &= " AND ordini.DataEva between '" & DateMySql(DateDal.Value) & "' AND '" & DateMySql(DateAl.Value) & "'"
                End If
            End If

            ' The previous cursor is kept for the normal exit; the error path resets to the
            ' default cursor instead.
            Dim Old1 As System.Windows.Forms.Cursor = System.Windows.Forms.Cursor.Current
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            Cnn.ConnectionString = strConn
            Cnn.Open()

            StringaSql = "SELECT ordini.CodMan, ordini.NumOrd, ordini.DataOrd, ordini.DataEva, ordini.noteord, ordini.imponibile, ordini.totaleord, ordini.idordine, mandanti.ragsoc, clienti.ragsoc, ordini.evaso, ordini.codban, ordini.iddest, destinazioni.nominativo, destinazioni.indiri "
            StringaSql &= "FROM ordini LEFT JOIN mandanti ON ordini.codman = mandanti.codman "
            StringaSql &= "LEFT JOIN clienti ON ordini.codcli = clienti.codcli "
            StringaSql &= "LEFT JOIN destinazioni ON ordini.iddest = destinazioni.idriga "
            ' Only evaso 0 and 2 pass, newest idordine first. Later code reads fields by position
            ' (8 mandanti.ragsoc, 9 clienti.ragsoc, 13 destinazioni.nominativo, 14
            ' destinazioni.indiri), so reordering this select list changes what those cells show.
            StringaSql &= "WHERE idordine>0 " & Criteri & " AND (evaso = 0 or evaso = 2)  ORDER BY ordini.idordine DESC"

            ' sql_big_selects is a session variable, so it is set on this same connection before
            ' the join. Without it, MySQL can refuse a join it estimates above max_join_size.
            RsOrdini.Open("SET session sql_big_selects=1;", Cnn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            RsOrdini.Open(StringaSql, Cnn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' An empty result shows a message but still runs on, leaving the grid cleared and the
            ' totals at zero.
            If RsOrdini.EOF Then
                MsgBox("ATTENZIONE ! - Nessun ordine trovato.", vbInformation)
            End If

            Dim TotaleImponibile As Double = 0
            Dim TotaleInevaso As Double = 0
            While RsOrdini.EOF = False
                Dim Importo As Double = 0

                Dim NomeCli As String = ""


                ' Rs is reused for every order, and an ADODB recordset cannot be opened while it
                ' is already open, so it is closed first.
                If Rs.State = ADODB.ObjectStateEnum.adStateOpen Then Rs.Close()
                ' The full Totale of each line with NR different from fatturato is added; e.g.
                ' lines with Totale 120 and 80, where only the first has NR different from
                ' fatturato, give Importo 120.
                StringaSql = "select * from dettordini where idordine=" & RsOrdini.Fields("idordine").Value & " AND NR <> fatturato"
                Rs.Open(StringaSql, Cnn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                While Rs.EOF = False
                    Importo = Importo + Rs.Fields("Totale").Value
                    Rs.MoveNext()
                End While

                ' With a destination name the client cell reads client / destination - address;
                ' otherwise it is just the client name.
                If RsOrdini.Fields(13).Value.ToString <> "" Then
                    NomeCli = RsOrdini.Fields(9).Value.ToString & " / " & RsOrdini.Fields(13).Value.ToString & " - " & RsOrdini.Fields(14).Value.ToString
                Else
                    NomeCli = RsOrdini.Fields(9).Value.ToString
                End If

                ' Dates are cut to the first 10 characters of their string form, and the last
                ' value, evaso, is read back by the icon loop below.
                GridListaOrdini.Rows.Insert(GridListaOrdini.RowCount, RsOrdini.Fields("numord").Value.ToString, RsOrdini.Fields("numord").Value.ToString, Mid(RsOrdini.Fields("DataOrd").Value.ToString, 1, 10), Mid(RsOrdini.Fields("DataEva").Value.ToString, 1, 10), RsOrdini.Fields(8).Value.ToString,
                                                            NomeCli, Format(RsOrdini.Fields("imponibile").Value, "###,#0.00"), Format(RsOrdini.Fields("totaleord").Value, "##,#0.00"), RsOrdini.Fields("noteord").Value.ToString, CStr(RsOrdini.Fields("idordine").Value),
                                                            RsOrdini.Fields("codban").Value.ToString, RsOrdini.Fields("evaso").Value.ToString)
                ' A null imponibile is left out of the total, while its grid cell is still
                ' formatted as it stands.
                If IsNumeric(RsOrdini.Fields("imponibile").Value) Then TotaleImponibile = TotaleImponibile + RsOrdini.Fields("imponibile").Value

                TotaleInevaso = TotaleInevaso + Importo

                RsOrdini.MoveNext()
            End While

            ' Icons are set once all rows exist: evaso 0 gets PictureBox8's image and evaso 2 gets
            ' PictureBox9's.
            For r As Integer = 0 To GridListaOrdini.RowCount - 1
                If GridListaOrdini.Rows(r).Cells("evaso").Value = 0 Then GridListaOrdini.Rows(r).Cells("evasoimg").Value = PictureBox8.Image
                If GridListaOrdini.Rows(r).Cells("evaso").Value = 2 Then GridListaOrdini.Rows(r).Cells("evasoimg").Value = PictureBox9.Image
            Next


            NB.Text = "N° : " & GridListaOrdini.Rows.Count
            lblTot1.Text = "Totale Imponibile Ordinato: " & Format(TotaleImponibile, "N2")
            lblTot2.Text = "Totale Inevaso: " & Format(TotaleInevaso, "N2")
            ' The third total is ordered imponibile minus the open sum; e.g. 5000 ordered and 1200
            ' open shows 3800.
            lblTot3.Text = "Totale da evadere: " & Format(TotaleImponibile - TotaleInevaso, "N2")

            lblTot1.Visible = True
            lblTot2.Visible = True
            lblTot3.Visible = True

            RsOrdini.Close()
            Cnn.Close()

            GridListaOrdini.Visible = True


            System.Windows.Forms.Cursor.Current = Old1
            Application.DoEvents()
            lblCaric1.Visible = False
            Application.DoEvents()
        Catch ex As Exception
            ' Closes whatever is still open, in reverse order of opening, before showing the
            ' message; rows already inserted stay in the grid.
            If Rs.State = ADODB.ObjectStateEnum.adStateOpen Then Rs.Close()
            If RsOrdini.State = ADODB.ObjectStateEnum.adStateOpen Then RsOrdini.Close()
            If Cnn.State = ADODB.ObjectStateEnum.adStateOpen Then Cnn.Close()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            lblCaric1.Visible = False
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the FormAttivo value that Load set.
    ''' </summary>
    Private Sub frmInevaso_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormAttivo = ""
    End Sub
    ''' <summary>
    ''' Binds the filter combos, sets the default date range and loads the list once, so the form
    ''' opens already filled.
    ''' </summary>
    Private Sub frmInevaso_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call AggiungiEventoFocus(Me)
        FormAttivo = "Ordini"


        ' Sets 1 January of the current year; day and month are both 01, so the string reads the
        ' same whether the culture puts day or month first.
        DateDal.Value = "01/01/" & Now.Year
        DateAl.Value = Now.Date

        chkWeb.Checked = False
        chkDate.Checked = False

        ' Each combo gets its own copy of the shared table, so its current position is not tied to
        ' other controls on this form bound to the same table.
        Dim TC As DataTable = TabellaClienti.Copy
        cbCli.DataSource = TC
        cbCli.DisplayMember = "RagSoc"
        cbCli.ValueMember = "Id"
        cbCli.SelectedIndex = -1

        Dim TB = TabellaMandanti.Copy
        Dim TD = TabellaAgenti.Copy
        Dim TM = TabellaStagioni.Copy

        ' The combo is bound to the shared table and then rebound to its copy; only the last
        ' binding stays, and SelectedIndex -1 leaves it blank.
        cbMan.DataSource = TabellaMandanti
        cbMan.DisplayMember = "RagSoc"
        cbMan.ValueMember = "codman"
        cbMan.SelectedIndex = -1

        cbMan.DataSource = TB
        cbMan.DisplayMember = "RagSoc"
        cbMan.ValueMember = "codman"
        cbMan.SelectedIndex = -1

        cbAge.DataSource = TabellaAgenti
        cbAge.DisplayMember = "RagSoc"
        cbAge.ValueMember = "codage"
        cbAge.SelectedIndex = -1

        cbAge.DataSource = TD
        cbAge.DisplayMember = "RagSoc"
        cbAge.ValueMember = "codage"
        cbAge.SelectedIndex = -1

        cbSta.DataSource = TabellaStagioni
        cbSta.DisplayMember = "deslinea"
        cbSta.ValueMember = "codlinea"
        cbSta.SelectedIndex = -1
        ' The filters test Text rather than SelectedIndex, so the text is cleared as well.
        cbSta.Text = Nothing

        cbSta.DataSource = TM
        cbSta.DisplayMember = "deslinea"
        cbSta.ValueMember = "codlinea"
        cbSta.SelectedIndex = -1
        cbSta.Text = Nothing

        ' On this first load only the date range (if a radio is checked) and, for agents, the
        ' agent filter apply.
        CaricaElencoOrdini()

        Try
            ' Any failure here, such as a missing file, is ignored.
            File.SetLastWriteTime(Application.StartupPath & "\EASendMail40.dll", Date.Now)

        Catch ex As Exception

        End Try

    End Sub
    Private Sub cmdChiudi_Click(sender As Object, e As EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub
    Private Sub cmdCerca_Click(sender As Object, e As EventArgs) Handles cmdCerca.Click
        ' Hides the detail grid so the refreshed summary grid is what shows.
        DettOrdine.Visible = False
        CaricaElencoOrdini()
    End Sub
    ''' <summary>
    ''' Fills DettOrdine with a bold yellow header row per matching order, followed by one row per
    ''' line whose NR differs from fatturato, and recomputes the total labels. The filter is rebuilt
    ''' here and must be kept in step by hand with the one in CaricaElencoOrdini.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        DettOrdine.Visible = True
        DettOrdine.Rows.Clear()
        DettOrdine.Left = 9
        DettOrdine.Top = 36
        Dim StringaDescrizione As String
        Dim StringaScontistica As String
        Dim Molt As Double
        Dim Fatt As Double
        Dim Cnn As New ADODB.Connection
        Dim RsDett As New ADODB.Recordset
        Dim Rs1 As New ADODB.Recordset
        Dim Rs As New ADODB.Recordset
        Dim StringaSql As String = ""
        Dim TotaleImponibile As Double = 0
        Dim TotaleInevaso As Double = 0
        Dim Criteri As String = ""

        If cbMan.Text <> "" Then Criteri &= "  AND ordini.CodMan = " & cbMan.SelectedValue
        If cbCli.Text <> "" Then Criteri &= "  AND ordini.Codcli = " & cbCli.SelectedValue

        If chkWeb.Checked = True Then Criteri &= "  AND ordini.web = 1 "

        If cbSta.Text <> "" Then Criteri &= "  AND ordini.iddvet = " & cbSta.SelectedValue

        If Module1.TipoOperatore = "Ag" Then
            cbAge.SelectedValue = IDAgente
            cbAge.SelectedValue = IDAgente
            cbAge.Enabled = False
        End If
        If cbAge.Text <> "" Then Criteri &= " AND ordini.codage = " & cbAge.SelectedValue

        If txtCerca2.Text <> "" Then Criteri &= " AND ordini.numord like '%" & Replace(Replace(txtCerca2.Text, "\", "\\"), "'", "''") & "%'"

        If chkDate.Checked = False Then
            If RadioDataOrd.Checked = True Then
                Criteri &= " AND ordini.DataOrd between '" & DateMySql(DateDal.Value) & "' AND '" & DateMySql(DateAl.Value) & "'"
            End If
            If RadioDataEva.Checked = True Then
                Criteri &= " AND ordini.DataEva between '" & DateMySql(DateDal.Value) & "' AND '" & DateMySql(DateAl.Value) & "'"
            End If
        End If

        ' The connection opens before the Try, so the Finally cleanup only covers failures after
        ' this point.
        Cnn.ConnectionString = strConn
        Cnn.Open()
        lblCaric.Visible = True

        Dim Old1 As System.Windows.Forms.Cursor = System.Windows.Forms.Cursor.Current
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Try

        StringaSql = "SELECT ordini.CodMan, ordini.NumOrd, ordini.DataOrd, ordini.DataEva, ordini.noteord, ordini.imponibile, ordini.totaleord, ordini.idordine, mandanti.ragsoc, clienti.ragsoc, ordini.evaso, ordini.codban, ordini.iddest, destinazioni.nominativo, destinazioni.indiri "
        StringaSql = StringaSql & "FROM ordini LEFT JOIN mandanti ON ordini.codman = mandanti.codman "
        StringaSql = StringaSql & "LEFT JOIN clienti ON ordini.codcli = clienti.codcli "
        StringaSql = StringaSql & "LEFT JOIN destinazioni ON ordini.iddest = destinazioni.idriga "
        StringaSql = StringaSql & "WHERE idordine>0 " & Criteri & " AND (evaso = 0 or evaso = 2)  ORDER BY ordini.idordine DESC"

        RsDett.Open("SET session sql_big_selects=1;", Cnn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        RsDett.Open(StringaSql, Cnn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' Creo una tabella separata
        Dim tab As New DataTable

        ' tab is used to count the matching orders; it stores field 0 of each result row.
        tab.Columns.Add("idordine")

        While RsDett.EOF = False

            tab.Rows.Add(RsDett.Fields(0).Value)

            RsDett.MoveNext()

        End While
        RsDett.Close()
        ' This count is overwritten by the assignment after the loop.
        NB.Text = "N° : " & tab.Rows.Count - 1

        ' Rs1 reruns the same list query and is walked in step with the loop, one MoveNext per
        ' pass.
        Rs1.Open(StringaSql, Cnn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' VB evaluates the For bound once, so the rows added to tab inside the loop add no passes;
        ' there is one pass per order counted above.
        For r As Integer = 0 To tab.Rows.Count - 1

            tab.Rows.Add(Rs1.Fields(0).Value)

            StringaSql = "SELECT ordini.CodMan, ordini.NumOrd, ordini.DataOrd, ordini.DataEva, ordini.noteord, ordini.imponibile, ordini.totaleord, ordini.idordine, mandanti.ragsoc, clienti.ragsoc, ordini.evaso, ordini.codban, ordini.iddest, destinazioni.nominativo, destinazioni.indiri "
            StringaSql = StringaSql & "FROM ordini LEFT JOIN mandanti ON ordini.codman = mandanti.codman "
            StringaSql = StringaSql & "LEFT JOIN clienti ON ordini.codcli = clienti.codcli "
            StringaSql = StringaSql & "LEFT JOIN destinazioni ON ordini.iddest = destinazioni.idriga "
            ' Rereads just this order's header row by idordine.
            StringaSql = StringaSql & "WHERE idordine>0 AND ordini.idordine= " & Rs1.Fields("idordine").Value

            RsDett.Open("SET session sql_big_selects=1;", Cnn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            RsDett.Open(StringaSql, Cnn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            Dim NomeCli As String = ""
            Dim NRTotale As Double = 0
            Dim NRFatturato As Double = 0


            If RsDett.Fields(13).Value.ToString <> "" Then
                NomeCli = RsDett.Fields(9).Value.ToString & "/" & RsDett.Fields(13).Value.ToString & " - " & RsDett.Fields(14).Value.ToString
            Else
                NomeCli = RsDett.Fields(9).Value.ToString
            End If

            ' Header rows are 50 high and wrap column 2 so the long date, mandante and client text
            ' fits; RowTemplate only affects rows added after it changes, and line rows are set to
            ' 30 below.
            DettOrdine.RowTemplate.Height = 50
            DettOrdine.Columns(2).DefaultCellStyle.WrapMode = DataGridViewTriState.True

            ' ImponibileOrdine is declared outside this method; a null imponibile counts as 0.
            If Not IsDBNull(RsDett.Fields("imponibile").Value) Then
                ImponibileOrdine = RsDett.Fields("imponibile").Value
            Else
                ImponibileOrdine = 0
            End If

            If Rs.State = ADODB.ObjectStateEnum.adStateOpen Then Rs.Close()

            ' NRTotale sums Totale over lines with NR different from fatturato; the next query
            ' sums ImpFatturato into NRFatturato over lines where it is nonzero.
            StringaSql = "select * from dettordini where idordine=" & Rs1.Fields("idordine").Value & " AND NR <> fatturato"
            Rs.Open(StringaSql, Cnn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            While Rs.EOF = False
                NRTotale = NRTotale + Rs.Fields("Totale").Value
                Rs.MoveNext()
            End While

            If Rs.State = ADODB.ObjectStateEnum.adStateOpen Then Rs.Close()

            StringaSql = "select * from dettordini where idordine=" & Rs1.Fields("idordine").Value & " AND ImpFatturato<>0"
            Rs.Open(StringaSql, Cnn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            While Rs.EOF = False
                NRFatturato = NRFatturato + Rs.Fields("ImpFatturato").Value
                Rs.MoveNext()
            End While

            ' Once anything is invoiced, the header shows imponibile against imponibile minus
            ' invoiced (e.g. 1000 and 300 give 1000 / 700 in N2 format); otherwise it shows
            ' imponibile against the open line total.
            If NRFatturato <> 0 Then
                DettOrdine.Rows.Insert(DettOrdine.RowCount, RsDett.Fields("numord").Value.ToString, "N° Ordine: " & RsDett.Fields("numord").Value.ToString, "Data Ordine: " & Mid(RsDett.Fields("DataOrd").Value.ToString, 1, 10) & " - Data Evasione: " & Mid(RsDett.Fields("DataEva").Value.ToString, 1, 10) & " Mandante: " & RsDett.Fields(8).Value.ToString & " - Cliente: " & NomeCli,
                           "", "", "", "", "", "", "", "", "", "",
                             Format(ImponibileOrdine, "N2") & " / " & Format(ImponibileOrdine - NRFatturato, "N2"), RsDett.Fields("noteord").Value.ToString)

            Else
                DettOrdine.Rows.Insert(DettOrdine.RowCount, RsDett.Fields("numord").Value.ToString, "N° Ordine: " & RsDett.Fields("numord").Value.ToString, "Data Ordine: " & Mid(RsDett.Fields("DataOrd").Value.ToString, 1, 10) & " - Data Evasione: " & Mid(RsDett.Fields("DataEva").Value.ToString, 1, 10) & " Mandante: " & RsDett.Fields(8).Value.ToString & " - Cliente: " & NomeCli,
                             "", "", "", "", "", "", "", "", "", "",
                             Format(ImponibileOrdine, "N2") & " / " & Format(NRTotale, "N2"), RsDett.Fields("noteord").Value.ToString)
            End If

            ' Rows are appended at RowCount, so Rows.Count - 1 is the header just inserted.
            DettOrdine.Rows(DettOrdine.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Yellow
            DettOrdine.Rows(DettOrdine.Rows.Count - 1).DefaultCellStyle.Font = New Drawing.Font("Arial", 9, FontStyle.Bold, GraphicsUnit.Point)

            If IsNumeric(RsDett.Fields("imponibile").Value) Then TotaleImponibile = TotaleImponibile + RsDett.Fields("imponibile").Value

            TotaleInevaso = TotaleInevaso + NRTotale

            ' The order's codman picks the decimal places used for this order's line prices.
            frmtDec = Module1.NumeroDecimali(CInt(RsDett.Fields("codman").Value))

            RsDett.Close()

            ' Lists the same open lines that made up NRTotale, each as a row under the header.
            StringaSql = "select * from dettordini where idordine=" & Rs1.Fields("idordine").Value & " AND NR <> fatturato"

            RsDett.Open(StringaSql, Cnn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            While RsDett.EOF = False


                ' Nulls become an empty text, a multiplier of 1 or an invoiced figure of 0, so the
                ' formatting and subtraction below never meet DBNull.
                If IsDBNull(RsDett.Fields("scontistica").Value) Then
                    StringaScontistica = ""
                Else
                    StringaScontistica = RsDett.Fields("scontistica").Value
                End If

                If IsDBNull(RsDett.Fields("dettaglio").Value) Then
                    StringaDescrizione = ""
                Else
                    StringaDescrizione = RsDett.Fields("dettaglio").Value
                End If


                If IsDBNull(RsDett.Fields("moltiplicatore").Value) Then
                    Molt = 1
                Else
                    Molt = RsDett.Fields("moltiplicatore").Value
                End If

                If Not IsDBNull(RsDett.Fields("fatturato").Value) Then
                    Fatt = RsDett.Fields("fatturato").Value
                Else
                    Fatt = 0
                End If

                DettOrdine.RowTemplate.Height = 30
                ' A scontistica of exactly "0" is shown as "Prz. Netto".
                If StringaScontistica = "0" Then StringaScontistica = "Prz. Netto"
                ' The ninth value is the remaining quantity Nr minus fatturato (e.g. Nr 10 with
                ' fatturato 4 shows 6); the last two carry the order id and the fatturato figure.
                DettOrdine.Rows.Insert(DettOrdine.RowCount, CStr(RsDett.Fields("IDRIGA").Value), CStr(RsDett.Fields("codart").Value),
                               CStr(RsDett.Fields("Descrizione").Value), CStr(RsDett.Fields("um").Value), CStr(Molt), CStr(RsDett.Fields("Conf").Value), CStr(RsDett.Fields("qnt").Value), CStr(RsDett.Fields("Nr").Value), CStr(RsDett.Fields("Nr").Value - Fatt), Format(RsDett.Fields("PrzListino").Value, "N" & frmtDec),
                               CStr(RsDett.Fields("PercIva").Value), StringaScontistica, Format(RsDett.Fields("PrzNetto").Value, "N" & frmtDec), Format(RsDett.Fields("Totale").Value, "N2"), StringaDescrizione, RsDett.Fields("PercAz").Value.ToString,
                               RsDett.Fields("PercAg").Value.ToString, RsDett.Fields("PercAg1").Value.ToString, CStr(Rs1.Fields("idordine").Value), CStr(Fatt))

                RsDett.MoveNext()
            End While
            RsDett.Close()

            Rs1.MoveNext()

        Next


        ' NB ends up showing GridListaOrdini's row count, not the number of orders in DettOrdine.
        NB.Text = "N° : " & GridListaOrdini.Rows.Count
        lblTot1.Text = "Totale Imponibile Ordinato: " & Format(TotaleImponibile, "##,#0.00")
        lblTot2.Text = "Totale Inevaso: " & Format(TotaleInevaso, "##,#0.00")
        lblTot3.Text = "Totale da evadere: " & Format(TotaleImponibile - TotaleInevaso, "##,#0.00")
        lblTot1.Visible = True
        lblTot2.Visible = True
        lblTot3.Visible = True

        Finally
            ' Runs whether or not the loop threw: it closes every recordset and the connection and
            ' restores the cursor; no message is shown, so an exception goes on to the caller.
            If Rs.State = ADODB.ObjectStateEnum.adStateOpen Then Rs.Close()
            If RsDett.State = ADODB.ObjectStateEnum.adStateOpen Then RsDett.Close()
            If Rs1.State = ADODB.ObjectStateEnum.adStateOpen Then Rs1.Close()
            If Cnn.State = ADODB.ObjectStateEnum.adStateOpen Then Cnn.Close()
            System.Windows.Forms.Cursor.Current = Old1
            lblCaric.Visible = False
        End Try
    End Sub
    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        ' Explains that the list holds orders with lines not fulfilled or only partly fulfilled;
        ' the hover handler shows the same text as a tooltip.
        MsgBox("Elenco ordini con articoli non evasi e evasi parzialmente.", MsgBoxStyle.Information)

    End Sub
    Private Sub PictureBox6_MouseHover(sender As Object, e As EventArgs) Handles PictureBox6.MouseHover
        ' Static keeps one ToolTip across hovers instead of creating a new one on each event.
        Static ToolTip1 As New ToolTip()
        ToolTip1.ShowAlways = True
        ToolTip1.SetToolTip(PictureBox6, "Elenco ordini con articoli non evasi e evasi parzialmente.")
    End Sub
End Class
