Imports System.Data.OleDb
Imports ADODB
Imports MySql.Data.MySqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.ComponentModel


Partial Public Class frmPreventivi
    Inherits System.Windows.Forms.Form

    Private Sub cmdEliminaOrdine_Click(sender As Object, e As EventArgs) Handles cmdEliminaOrdine.Click
        Try
            Dim Risposta As MsgBoxResult = MsgBox("Sei sicuro di Cancellare il preventivo selezionato?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
            If Risposta = MsgBoxResult.No Then Exit Sub
            Dim Tabella1 As New Recordset
            Dim Conn As New Connection
            Conn.ConnectionString = strConn
            Conn.Open()
            Dim sql1 As String = ""
            ' CInt throws when txtNumOrd is empty or not numeric; the Catch below then shows the
            ' message, and nothing has been deleted yet because this runs before the first
            ' Execute.
            sql1 = "DELETE from preventivi WHERE idordine=" & CInt(txtNumOrd.Text)
            Conn.Execute(sql1)
            ' The header row is deleted first and the detail lines second. Both statements use the
            ' same idordine taken from txtNumOrd.
            sql1 = "DELETE FROM dettpreventivi WHERE idordine=" & CInt(txtNumOrd.Text)
            Conn.Execute(sql1)
            MsgBox("OK - Preventivo Cancellato.", MsgBoxStyle.Information)
            Conn.Close()
            ' ChiusuraOrdine is True only while the header and detail fields are being cleared,
            ' and goes back to False straight after. Code that checks it therefore sees True only
            ' during this clearing.
            ChiusuraOrdine = True
            svuotacampitestata()
            svuotacampidettaglio()
            ChiusuraOrdine = False
            ' The form returns to the list view and the quote panel is hidden. Delete stays
            ' disabled until another quote is opened. CaricaElencoOrdini reloads the list so the
            ' deleted quote no longer appears in it.
            GroupBox2.Visible = True
            Ordine.Visible = False
            cmdEliminaOrdine.Enabled = False
            cmdNuovoOrd.Enabled = True
            CaricaElencoOrdini()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub GridListaOrdini_DoubleClick(sender As Object, e As EventArgs) Handles GridListaOrdini.DoubleClick
        ' This reads the tenth entry of the SelectedCells collection, not a named column. It
        ' therefore relies on a whole row being selected and on that entry holding idordine. An
        ' empty value stops the load before anything is cleared.
        If GridListaOrdini.SelectedCells(9).Value = "" Then
            MsgBox("Selezionare un preventivo", MsgBoxStyle.Critical)
            Exit Sub
        End If
        lblCaric1.Visible = True
        Dim IDOrd As Integer
        Dim S1 As String
        Dim Tabella1 As String
        Dim moltiplicatore As Double

        ' The grid and all fields are cleared first so that nothing from a previously opened quote
        ' remains. The three buttons are reset to grey and turn green further down only when their
        ' data is present. The list is disabled while loading and re-enabled at the end.
        DettOrdine.Rows.Clear()
        svuotacampitestata()
        svuotacampidettaglio()
        Trasporti.BackColor = Color.LightGray
        Destinazioni.BackColor = Color.LightGray
        Button1.BackColor = Color.LightGray
        GridListaOrdini.Enabled = False

        Dim Tabella0 As New Recordset
        Dim Conn0 As New Connection
        Conn0.ConnectionString = strConn
        ' One connection serves both the header query and the detail query, and is closed only
        ' after the detail loop.
        Conn0.Open()
        'CARICO DATI TESTATA ORDINE
        S1 = "select * from preventivi where idordine=" & CInt(GridListaOrdini.SelectedCells(9).Value)
        Tabella0.Open(S1, Conn0, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Dim NumOrdine As Integer
        Dim CodMan1 As Integer
        ' NumOrdine and CodMan1 are kept for the fallback detail query below, which runs when no
        ' lines are found by idordine.
        IDOrd = Tabella0.Fields("IDOrdine").Value
        NumOrdine = Tabella0.Fields("NumOrd").Value
        CodMan1 = Tabella0.Fields("CodMan").Value
        txtNumOrdMand.Text = Tabella0.Fields("NumOrd").Value
        txtNumOrd.Text = Tabella0.Fields("IDOrdine").Value
        txtDataOrd.Text = Tabella0.Fields("DataOrd").Value
        If Not IsDBNull(Tabella0.Fields("DataEva").Value) Then txtDataEva.Text = Tabella0.Fields("DataEva").Value
        ' A null evaso is treated the same as not evaso, so the button reads "Evadi".
        If Not IsDBNull(Tabella0.Fields("evaso").Value) AndAlso Tabella0.Fields("evaso").Value = True Then
            cmdEvadi.BackColor = Color.MediumSpringGreen
            cmdEvadi.Text = "Evaso"
        Else
            cmdEvadi.BackColor = Color.LightGray
            cmdEvadi.Text = "Evadi"
        End If
        txtIDMan.Text = Tabella0.Fields("codman").Value
        ' TrovaNomedaID turns each stored id into the display name for its table. The id boxes
        ' keep the raw codes and the combos show the names.
        cbMandante.Text = TrovaNomedaID("mandanti", txtIDMan.Text)
        txtIDCli.Text = Tabella0.Fields("codcli").Value
        cbCliente.Text = TrovaNomedaID("clienti", txtIDCli.Text)

        txtIDAge.Text = Tabella0.Fields("codage").Value
        cbAgente.Text = TrovaNomedaID("agenti", txtIDAge.Text)
        txtIDPag.Text = Tabella0.Fields("codpag").Value
        cbPagamento.Text = TrovaNomedaID("tabpagamenti", txtIDPag.Text)
        If Not IsDBNull(Tabella0.Fields("idvet").Value) Then
            txtIDSped.Text = Tabella0.Fields("idvet").Value
            cbSpedizione.Text = TrovaNomedaID("tabspedi", txtIDSped.Text)
        End If
        If Not IsDBNull(Tabella0.Fields("noteord").Value) Then txtNoteOrd.Text = Tabella0.Fields("noteord").Value
        If Not IsDBNull(Tabella0.Fields("iddest").Value) Then txtIDDest.Text = Tabella0.Fields("iddest").Value
        ' frmtDec comes from the mandante and sets the decimals of PrzListino and PrzNetto in the
        ' line loop. For example, frmtDec = 3 gives "N3", so 12.5 is shown as 12.500.
        frmtDec = NumeroDecimali(txtIDMan.Text)
        If Not IsDBNull(Tabella0.Fields("imponibiles").Value) Then txtTotNr.Text = Tabella0.Fields("imponibiles").Value
        ' A non-zero scontocassa fills both discount boxes with two decimals. RadioButton6 is
        ' chosen here only when idrein is null; otherwise the idrein block below decides.
        If Not IsDBNull(Tabella0.Fields("scontocassa").Value) Then
            If Tabella0.Fields("scontocassa").Value <> 0 Then
                txtTotSconto.Text = Format(Tabella0.Fields("scontocassa").Value, "N2")
                txtSconto.Text = Format(Tabella0.Fields("scontocassa").Value, "N2")

                If IsDBNull(Tabella0.Fields("idrein").Value) Then
                    RadioButton6.Checked = True
                End If
            End If
        End If
        If Not IsDBNull(Tabella0.Fields("ivas").Value) Then txtTotImposte.Text = Format(Tabella0.Fields("ivas").Value, "N2")

        If Not IsDBNull(Tabella0.Fields("SpeseTrasporto").Value) Then txtTotTrasporto.Text = Format(Tabella0.Fields("SpeseTrasporto").Value, "N2")
        'caricaiva trasporto
        If Not IsDBNull(Tabella0.Fields("PercIvaST").Value) Then txtIvaTrasp.Text = Format(Tabella0.Fields("PercIvaST").Value, "N0")
        ' Trace idrein 10 and scontocassa 25: txtSconto first gets 25.00, then 10, and
        ' RadioButton5 is chosen. Trace idrein null and scontocassa 25: RadioButton6 is chosen and
        ' txtSconto is 25.00. When both are null, both boxes are emptied and both radio buttons
        ' are cleared. When idrein is 0, this block changes nothing.
        If Not IsDBNull(Tabella0.Fields("idrein").Value) Then
            If Tabella0.Fields("idrein").Value <> 0 Then
                txtPercSc.Text = Tabella0.Fields("idrein").Value
                txtSconto.Text = Tabella0.Fields("idrein").Value
                RadioButton5.Checked = True
            End If
        Else
            If Not IsDBNull(Tabella0.Fields("scontocassa").Value) Then
                If Tabella0.Fields("scontocassa").Value <> 0 Then
                    txtTotSconto.Text = Format(Tabella0.Fields("scontocassa").Value, "N2")
                    txtSconto.Text = Format(Tabella0.Fields("scontocassa").Value, "N2")
                    RadioButton6.Checked = True
                    If IsDBNull(Tabella0.Fields("idrein").Value) Then
                        RadioButton6.Checked = True
                        RadioButton5.Checked = False
                    End If
                Else
                    txtTotSconto.Text = ""
                    txtSconto.Text = ""
                End If
            Else
                txtTotSconto.Text = ""
                txtSconto.Text = ""
                RadioButton6.Checked = False
                RadioButton5.Checked = False
            End If
        End If
        'tOTALI
        txtTotImponibile.Text = Format(Tabella0.Fields("imponibile").Value, "N2")
        txtTotIva.Text = Format(Tabella0.Fields("iva").Value, "N2")
        txtTotTotale.Text = Format(Tabella0.Fields("totaleord").Value, "N2")


        ' Green marks a destination id or a transport cost above zero. Null leaves the grey set at
        ' the start of the load.
        If Not IsDBNull(Tabella0.Fields("IDDest").Value) Then
            If Tabella0.Fields("IDDest").Value > 0 Then
                Destinazioni.BackColor = Color.LightGreen
            Else
                Destinazioni.BackColor = Color.LightGray
            End If
        End If
        If Not IsDBNull(Tabella0.Fields("SpeseTrasporto").Value) Then
            If Tabella0.Fields("SpeseTrasporto").Value > 0 Then
                Trasporti.BackColor = Color.LightGreen
            Else
                Trasporti.BackColor = Color.LightGray
            End If
        End If

        ' The same Recordset object is closed here and reopened for the detail lines.
        Tabella0.Close()

        'CARICO RIGHE ORDINE --------------------------------------------
        Dim Scontist As String

        S1 = "select * from dettpreventivi where idordine=" & CInt(GridListaOrdini.SelectedCells(9).Value)

        Tabella0.Open(S1, Conn0, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' When no lines match idordine, the lines are looked up again by order number plus
        ' mandante, using the values read from the header.
        If Tabella0.EOF Then
            Tabella0.Close()
            S1 = "select * from dettPreventivi where numord=" & NumOrdine & " and codman=" & CodMan1
            Tabella0.Open(S1, Conn0, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        End If


        Do While Tabella0.EOF = False
            If IsDBNull(Tabella0.Fields("scontistica").Value) Then
                Scontist = ""
            Else
                Scontist = Tabella0.Fields("scontistica").Value
            End If
            If IsDBNull(Tabella0.Fields("dettaglio").Value) Then
                Tabella1 = ""
            Else
                Tabella1 = Tabella0.Fields("dettaglio").Value
            End If
            ' A null multiplier counts as 1 and unchecks the box. Otherwise EsisteMoltiplicatore
            ' queries mand_cli again for every line. The multiplier controls are shown when it
            ' returns True and the value is 1 or more. They are hidden when it returns False, the
            ' value is exactly 1 and the box is unchecked. Because CheckMoltiplicatore keeps its
            ' state between lines, a line that checks it stops later lines from hiding the
            ' controls.
            If IsDBNull(Tabella0.Fields("moltiplicatore").Value) Then
                CheckMoltiplicatore.Checked = False
                moltiplicatore = 1
            Else
                moltiplicatore = Tabella0.Fields("moltiplicatore").Value
                If EsisteMoltiplicatore(txtIDCli.Text, txtIDMan.Text) Then
                    If Tabella0.Fields("moltiplicatore").Value >= 1 Then
                        moltiplicatore = Tabella0.Fields("moltiplicatore").Value
                        CheckMoltiplicatore.Checked = True
                        txtCF.Visible = True
                        txtMolt.Visible = True
                        Label48.Visible = True
                        DettOrdine.Columns("Molt2").Visible = True
                        DataGridView1.Columns("Molt").Visible = True
                        CheckMoltiplicatore.Visible = True
                    End If
                Else
                    If Tabella0.Fields("moltiplicatore").Value = 1 And CheckMoltiplicatore.Checked = False Then
                        CheckMoltiplicatore.Checked = False
                        moltiplicatore = 1
                        txtMolt.Visible = False
                        Label48.Visible = False
                        CheckMoltiplicatore.Visible = False
                        DettOrdine.Columns("Molt2").Visible = False
                        DataGridView1.Columns("Molt").Visible = False

                    End If
                End If
            End If
            ' Each line is appended as 17 strings in the grid's column order. The multiplier is
            ' the local value, 1 when null. Listino and Netto use frmtDec decimals, while Totale
            ' always uses three decimals.
            DettOrdine.Rows.Insert(DettOrdine.RowCount(), New String() {
                                       Tabella0.Fields("IDRIGA").Value,
                                       Tabella0.Fields("codart").Value,
                                       Tabella0.Fields("Descrizione").Value,
                                       Tabella0.Fields("um").Value,
                                       moltiplicatore,
                                       Tabella0.Fields("Conf").Value,
                                       Tabella0.Fields("qnt").Value,
                                       Tabella0.Fields("Nr").Value,
                                       Format(Tabella0.Fields("PrzListino").Value, "N" & frmtDec),
                                       Tabella0.Fields("PercIva").Value,
                                       Scontist,
                                       Format(Tabella0.Fields("PrzNetto").Value, "N" & frmtDec),
                                       Format(Tabella0.Fields("Totale").Value, "N3"), Tabella1, Tabella0.Fields("PercAz").Value.ToString, Tabella0.Fields("PercAg").Value.ToString, Tabella0.Fields("PercAg1").Value.ToString})



            Tabella0.MoveNext()
        Loop
        Tabella0.Close()
        Conn0.Close()
        ' The article search grid and the list group boxes are hidden. Save stays disabled until
        ' ModificaOrdine_Click enables it, so an opened quote cannot be saved until Modifica is
        ' pressed.
        DataGridView1.Rows.Clear()
        DataGridView1.Visible = False
        GroupBox2.Visible = False
        GroupBox3.Visible = False

        cmdSalvaOrdine.Enabled = False
        cmdTrasforma.Enabled = True
        cmdModificaOrdine.Enabled = True
        cmdEliminaOrdine.Enabled = True
        cmdEvadi.Enabled = True
        lblNumRigheOrdine.Text = "# Righe: " & DettOrdine.Rows.Count
        GroupBox1.Visible = True
        Ordine.Visible = True
        Ordine.BringToFront()
        cbMandante.Focus()
        ' After loading, the lines are sorted on column 0, which holds IDRIGA.
        DettOrdine.Sort(DettOrdine.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        GridListaOrdini.Enabled = True
        ' DoEvents lets the form repaint before the loading label is hidden.
        Application.DoEvents()
        lblCaric1.Visible = False
        Application.DoEvents()

    End Sub
    Private Sub txtCodArticolo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodArticolo.KeyPress
        ' On Enter, when the search grid holds results, the code in column 1 of the last entry of
        ' SelectedRows is taken and loaded. Otherwise the typed code is looked up through
        ' TrovaArticolo.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            DataGridView1.Visible = False
            ButtonChiudiGrid.Visible = False

            If DataGridView1.Rows.Count >= 1 Then
                DataGridView1.SelectAll()
                Dim NrRigheDaApplicare As Integer
                NrRigheDaApplicare = DataGridView1.SelectedRows.Count - 1
                txtCodArticolo.Text = DataGridView1.SelectedRows(NrRigheDaApplicare).Cells(1).Value.ToString
                CaricaArticolo(txtCodArticolo.Text)

                ' CaricaArticolo writes txtDesArticolo.Text, which fires
                ' txtDesArticolo_TextChanged and shows DataGridView1 again. That is why the grid
                ' is hidden a second time here.
                DataGridView1.Visible = False
                ButtonChiudiGrid.Visible = False
                txtImporto.Text = "0"
                ' When TaglieEColori is "SI", focus goes to the price box; otherwise it goes to
                ' the quantity box.
                If TaglieEColori = "SI" Then
                    txtPrezzo.Focus()
                Else
                    txtQnt.Focus()
                End If
            Else
                If txtCodArticolo.Text = "" Then
                    MsgBox("ATTENZIONE !!! - Nessun articolo specificato", vbCritical)
                    Exit Sub
                End If
                DataGridView1.Visible = False
                ButtonChiudiGrid.Visible = False
                txtImporto.Text = "0"
                txtQnt.Focus()
                TrovaArticolo()
            End If
        End If
    End Sub

    Private Sub txtCodArticolo_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles txtCodArticolo.PreviewKeyDown
        ' F9 opens the article form already filtered on the current mandante. FromOrdini is set on
        ' that form after its list has been loaded.
        If e.KeyValue = Keys.F9 Then
            '+++++APRE LA SCHEDA ARTICOLI +++++++
            frmArticoli.MdiParent = frmMain
            frmArticoli.Show()

            frmArticoli.cbMan.Text = cbMandante.Text
            frmArticoli.txtCodArt.Focus()
            frmArticoli.CheckBox1.Checked = True
            frmArticoli.CaricaElencoArticoli()
            frmArticoli.FromOrdini = True
        End If

        ' Key value 9 is Tab. After the lookup, focus moves to the result grid when it is visible,
        ' back to the code box when it is empty, and otherwise to the quantity box. When
        ' InserisciArticolo is True, the handler leaves focus alone.
        If e.KeyValue = 9 Then
            txtDesArticolo.Text = ""
            TrovaArticolo()
            If InserisciArticolo = True Then
                Exit Sub
            End If

            If DataGridView1.Visible = True Then
                'CODICE AGGIUNTO PER LA SELEZIONEAUTOMATICA DELL'ARTICOLO SULL'ENTER
                DataGridView1.Focus()
            Else
                If DataGridView1.Rows.Count = 0 Then
                    txtCodArticolo.Focus()
                Else
                    txtQnt.Focus()
                End If
            End If
        End If

    End Sub
    Private Sub txtDesArticolo_TextChanged(sender As Object, e As EventArgs) Handles txtDesArticolo.TextChanged
        Try
            ' Every change to the text rebuilds the grid from scratch. Empty text hides the grid
            ' and stops there.
            DataGridView1.Rows.Clear()

            If txtDesArticolo.Text = "" Then
                DataGridView1.Visible = False
                ButtonChiudiGrid.Visible = False
                Exit Sub
            End If
            DataGridView1.Visible = True

            Dim rows() As DataRow
            ' The filter runs on TabellaListino in memory, not on the database. It matches the
            ' text anywhere in the description, limited to the current mandante. If txtIDMan is
            ' empty, the filter expression is invalid and the Catch shows the message.
            rows = TabellaListino.Select("descrizione like '*" & SPQ(txtDesArticolo.Text) & "*' and idman=" & txtIDMan.Text)
            Dim conta As Integer = 0
            Dim maxConta As Integer = 100
            Dim row As DataRow

            For Each row In rows
                If conta >= maxConta Then
                    Exit For
                End If
                ' At most 100 matches are shown. Insert(0, ...) puts each new row at the top, so
                ' the grid lists them in the reverse of the order Select returned. For example,
                ' matches A, B, C appear as C, B, A.
                DataGridView1.Rows.Insert(0, row("IDMag").ToString, row("CodiceArticolo").ToString, row("descrizione").ToString, row("unitadimisura").ToString, row("moltiplicatore").ToString, row("quantita").ToString, Format(row("listinoass"), "###,##0.00"), row("perciva").ToString)
                conta += 1
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Private Sub txtDesArticolo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDesArticolo.KeyPress
        If e.KeyChar = Chr(13) Then

            TrovaArticolo()

            ' Handled = True consumes the Enter key before focus moves to the quantity box.
            e.Handled = True
            txtQnt.Focus()
        End If
    End Sub

    Private Sub ModificaOrdine_Click(sender As Object, e As EventArgs) Handles cmdModificaOrdine.Click
        ' This only switches which button is active, so the Save button works after Modifica is
        ' pressed.
        cmdSalvaOrdine.Enabled = True
        cmdModificaOrdine.Enabled = False


    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim apriform As New frmStorico


        apriform.MdiParent = frmMain
        apriform.Show()
        apriform.cbMandanteS.Focus()
        ' The history form is given copies of the client and mandante tables. Its combos therefore
        ' do not share a binding position with this form's combos. The copied SelectedIndex picks
        ' the same entry only when this form's combos list the same rows in the same order.
        Dim ClientiSto As DataTable = TabellaClienti.Copy
        apriform.cbClienteS.DataSource = ClientiSto
        apriform.cbClienteS.DisplayMember = "RagSoc"
        apriform.cbClienteS.ValueMember = "Id"
        apriform.cbClienteS.SelectedIndex = cbCliente.SelectedIndex
        apriform.txtIDCliS.Text = cbCliente.SelectedValue
        Dim MandantiSto As DataTable = TabellaMandanti.Copy
        apriform.cbMandanteS.DataSource = MandantiSto
        apriform.cbMandanteS.DisplayMember = "RagSoc"
        apriform.cbMandanteS.ValueMember = "codman"
        apriform.cbMandanteS.SelectedIndex = cbMandante.SelectedIndex
        apriform.txtIDManS.Text = cbMandante.SelectedValue

        If txtCodArticolo.Text <> "" Then
            apriform.txtCerca1.Text = txtCodArticolo.Text
        End If
        ' The history list is loaded with the current client and mandante ids. Any article code
        ' already typed is placed in the search box first.
        apriform.CaricaListaArticoliOrdinati(txtIDCli.Text, txtIDMan.Text)
        apriform.txtCerca1.Focus()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' The price form needs an article code, so an empty code stops here with a warning.
        If txtCodArticolo.Text = "" Then
            MsgBox("ATTENZIONE ! - Devi specificare il codice dell'articolo, per conoscere i prezzi assegnati.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim apriform As New frmPrezzi

        apriform.MdiParent = frmMain
        apriform.Show()

        ' The price list is loaded for the typed code within the current mandante.
        apriform.CaricaListaPrezziArticolo(txtCodArticolo.Text, txtIDMan.Text)
    End Sub


End Class
