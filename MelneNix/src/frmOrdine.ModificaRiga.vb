' Lets the order form edit its detail lines and move between related screens. Pressing Enter in
' the article code box looks the article up and loads its price and promotion. Double-clicking a
' saved line in DettOrdine copies its columns into the edit fields and splits its discount string
' into up to five boxes. ModificaRigaSelezionata then writes those fields back to dettordini,
' refreshes the same grid row and saves the order totals into ordini. The edit fields, txtIDRiga
' and the ChiusuraOrdine flag are shared by these handlers, so a line must be double-clicked
' before it is saved.
Imports adodb
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.Office.Interop
Imports System.Math
Imports System.Data.OleDb

Partial Public Class frmOrdine
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' On Enter, the typed code is looked up anew: a single match is loaded at once, several stay in
    ''' the search grid for a double-click. With no matches the typed code is looked up directly.
    ''' </summary>
    Private Sub TxtCodArticolo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodArticolo.KeyPress
        ' Chr(13) is the Enter key; other keys pass through untouched.
        If e.KeyChar = Chr(13) Then
            Dim ric As Integer
            txtCodArticolo.Text = Trim(txtCodArticolo.Text)
            ' Marking the key handled keeps the TextBox from processing the Enter character
            ' itself.
            e.Handled = True
            '
            DataGridView1.Visible = False
            ButtonChiudiGrid.Visible = False
            GroupBoxPezzature.Visible = False
            txtDesArticolo.Text = ""
            TrovaArticolo(False)
            ' Exactly one row means a unique match. Zero or several rows fall through to the Else
            ' branch.
            If DataGridView1.Rows.Count = 1 Then
                DataGridView1.SelectAll()
                ' After SelectAll on a one-row grid, the count minus one is index 0, the only row;
                ' column 1 holds the code.
                ric = DataGridView1.SelectedRows.Count - 1
                txtCodArticolo.Text = DataGridView1.SelectedRows(ric).Cells(1).Value.ToString
                CaricaArticolo(txtCodArticolo.Text)
                EsistePROMO(txtCodArticolo.Text, txtIDMan.Text, txtIDCli.Text) 'fz che calcola se l'articolo funge da promozione
                ' txtIDMan and txtIDCli must hold integers, because CInt converts their text and
                ' throws otherwise.
                Call CaricaSingoloPrezzoNetto(CInt(txtIDMan.Text), CInt(txtIDCli.Text), txtCodArticolo.Text, True)
                txtImporto.Text = "0"
                DataGridView1.Visible = False
                ButtonChiudiGrid.Visible = False
                txtImporto.Text = "0"
                FormAttivo = "Ordini"
                ' Articles with variants open the variants dialog straight away; the others go to
                ' the quantity box.
                If cmdVarianti.Visible = True Then
                    cmdVarianti_Click(Me, System.EventArgs.Empty)
                Else
                    txtQnt.Focus()
                End If
            Else
                ' A blank code is rejected before any price lookup runs.
                If txtCodArticolo.Text = "" Then
                    MsgBox("ATTENZIONE !!! - Nessun articolo specificato", MsgBoxStyle.Critical)
                    Exit Sub
                End If
                Call CaricaSingoloPrezzoNetto(CInt(txtIDMan.Text), CInt(txtIDCli.Text), txtCodArticolo.Text, True)
                DataGridView1.Visible = False
                ButtonChiudiGrid.Visible = False
                txtImporto.Text = "0"
                ' Salta is a form-level flag. When it is set, the search is not repeated.
                If Salta Then Exit Sub
                TrovaArticolo(True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reopens a closed order for editing. Clearing ChiusuraOrdine lets
    ''' cbPagamento_SelectedValueChanged copy payment changes into txtIDPag again.
    ''' </summary>
    Private Sub ModificaOrdine_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdModificaOrdine.Click
        cmdSalvaOrdine.Enabled = True
        cmdModificaOrdine.Enabled = False
        ChiusuraOrdine = False
    End Sub
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        GroupBox1.Visible = True
        ' FormStorico is used as the default instance, so repeated clicks reuse the same history
        ' window.
        FormStorico.ButtonFast.Enabled = True
        FormStorico.MdiParent = frmMain
        FormStorico.GroupOrdineFast.Visible = False ''''27.11.09
        FormStorico.GroupBox1.Visible = True
        FormStorico.Show()
        FormStorico.cbMandanteS.Focus()
        FormStorico.BringToFront()


        ' The history combo boxes get copies of the client and principal tables, so they are bound
        ' independently of this form's combos. They then start on the same selections.
        Dim dtC As DataTable = TabellaClienti.Copy
        FormStorico.cbClienteS.DataSource = dtC
        FormStorico.cbClienteS.DisplayMember = "RagSoc"
        FormStorico.cbClienteS.ValueMember = "Id"
        FormStorico.cbClienteS.SelectedIndex = EasycbCliente.SelectedIndex
        FormStorico.txtIDCliS.Text = EasycbCliente.SelectedValue

        Dim dtM As DataTable = TabellaMandanti.Copy
        FormStorico.cbMandanteS.DataSource = dtM
        FormStorico.cbMandanteS.DisplayMember = "RagSoc"
        FormStorico.cbMandanteS.ValueMember = "codman"
        FormStorico.cbMandanteS.SelectedIndex = cbMandante.SelectedIndex
        FormStorico.txtIDManS.Text = cbMandante.SelectedValue
        ' The search boxes are filled only when an article is being entered; otherwise the history
        ' opens unfiltered.
        If Not txtCodArticolo.Text = "" Then
            FormStorico.txtCerca1.Text = txtCodArticolo.Text
            FormStorico.txtCerca2.Text = txtDesArticolo.Text
        End If
        ' Lets the history window paint before the article list is loaded.
        Application.DoEvents()
        FormStorico.CaricaListaArticoliOrdinati(CInt(txtIDCli.Text), CInt(txtIDMan.Text))
        FormStorico.txtCerca1.Focus()
    End Sub
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ' The price list is per article, so a code is required first.
        If txtCodArticolo.Text = "" Then
            MsgBox("ATTENZIONE ! - Devi specificare il codice dell'articolo, per conoscere i prezzi assegnati.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Each click opens a new frmPrezzi, loaded for this article and principal.
        Dim f7 As New frmPrezzi
        f7.MdiParent = frmMain
        f7.Show()
        f7.CaricaListaPrezziArticolo(txtCodArticolo.Text, CInt(txtIDMan.Text))
    End Sub
    Private Sub txtSconto_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtSconto.TextChanged
        ' Emptying the discount box also clears both discount-type options.
        If txtSconto.Text = "" Then
            RadioButton5.Checked = False
            RadioButton6.Checked = False
        End If
    End Sub
    Private Sub cbPagamento_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbPagamento.SelectedValueChanged
        ' While the order is closed, payment selections are ignored and txtIDPag keeps its value.
        If ChiusuraOrdine Then
            Exit Sub
        End If
        ' With no item selected, SelectedValue has no value to copy, so the handler returns.
        If cbPagamento.SelectedIndex < 0 Then
            Exit Sub
        End If
        txtIDPag.Text = cbPagamento.SelectedValue.ToString
    End Sub
    Private Sub cbSpedizione_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbSpedizione.SelectedValueChanged
        If cbSpedizione.SelectedIndex < 0 Then
            Exit Sub
        End If
        txtIDSped.Text = cbSpedizione.SelectedValue.ToString
        ' The extra button appears only for the exact text "PORTO FRANCO".
        If cbSpedizione.Text = "PORTO FRANCO" Then
            cmdPortoFranco.Visible = True
        Else
            cmdPortoFranco.Visible = False
        End If
    End Sub
    Private Sub DettOrdine_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles DettOrdine.DoubleClick
        Dim staz As String
        If DettOrdine.SelectedRows.Count = 0 Then
            MsgBox("E' necessario selezionare una riga", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' A row whose id column reads "0" is not in the database yet, so there is no idriga to
        ' update.
        If DettOrdine.CurrentRow.Cells(0).Value = "0" Then
            MsgBox("E' necessario salvare l'ordine prima di poter apportare modifiche sui dettagli", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        svuotacampidettaglio()
        ' The row id is kept in txtIDRiga. ModificaRigaSelezionata uses it to find the dettordini
        ' record and this grid row again.
        txtIDRiga.Text = DettOrdine.CurrentRow.Cells(0).Value
        'questo cancella il testo dai campi 
        txtCodArticolo.Text = Nothing
        txtDesArticolo.Text = Nothing
        'fine cancellazione
        txtCodArticolo.Text = DettOrdine.SelectedRows(0).Cells(1).Value.ToString
        txtDesArticolo.Text = DettOrdine.SelectedRows(0).Cells(2).Value.ToString
        cbUM.Text = DettOrdine.SelectedRows(0).Cells(3).Value.ToString
        txtMolt.Text = DettOrdine.SelectedRows(0).Cells(4).Value.ToString
        txtPrezzo.Text = DettOrdine.SelectedRows(0).Cells(8).Value.ToString
        txtPercIva.Text = DettOrdine.SelectedRows(0).Cells(9).Value.ToString
        txtPrzNetto.Text = DettOrdine.SelectedRows(0).Cells(11).Value.ToString
        txtNoteR.Text = DettOrdine.SelectedRows(0).Cells(13).Value.ToString
        txtPercAz.Text = DettOrdine.SelectedRows(0).Cells(14).Value.ToString
        txtPercAg.Text = DettOrdine.SelectedRows(0).Cells(15).Value.ToString '''28.10.09
        txtPercAg1.Text = DettOrdine.SelectedRows(0).Cells(16).Value.ToString '''28.10.09
        'estraggo la scontistica
        staz = DettOrdine.SelectedRows(0).Cells(10).Value.ToString
        ' An empty discount string returns here, so the family, pack, quantity, pieces and amount
        ' below are not loaded into the fields.
        If staz = "" Then
            Exit Sub
        End If

        Select Case staz
            ' "Prz. Netto" marks a line with no percentage discount, so only the first box is set,
            ' to 0.
            Case "", "Prz. Netto"
                If staz = "Prz. Netto" Then
                    txtSc1.Text = 0
                Else
                    txtSc1.Text = staz
                End If
            ' These lines also return before the pack, quantity and amount fields are loaded.
            Case "P.Netto", "OMAGGIO"
                'nessuna scontistica applicata (calcolata in automatico dalla prog.
                'sono solamente indicazioni informative
                Exit Sub
            Case Else
                ' The number of "+" signs gives the number of chained discounts. For example
                ' "10+5+2" has 2, so it fills txtSc1 "10", txtSc2 "5" and txtSc3 "2". A string
                ' with more than four "+" signs fills no box.
                Select Case ContaSegniPiu(staz, "+")
                    Case 0
                        If staz <> "P.Netto" Then
                            txtSc1.Text = staz
                        Else
                            txtSc1.Text = 0
                        End If
                    Case 1
                        Dim pos1 As Integer = InStr(staz, "+")
                        ' Mid with Len(staz) as its length takes everything after the sign, so the
                        ' rest of the string becomes the last part.
                        txtSc1.Text = Mid(staz, 1, pos1 - 1)
                        txtSc2.Text = Mid(staz, pos1 + 1, Len(staz))
                    Case 2
                        Dim pos1 As Integer = InStr(staz, "+")
                        txtSc1.Text = Mid(staz, 1, pos1 - 1)
                        ' Each step drops the part already read, so InStr finds the next "+" in
                        ' the shortened string.
                        staz = Mid(staz, pos1 + 1, Len(staz))
                        Dim pos2 As Integer = InStr(staz, "+")
                        txtSc2.Text = Mid(staz, 1, pos2 - 1)
                        txtSc3.Text = Mid(staz, pos2 + 1, Len(staz))
                    Case 3
                        Dim pos1 As Integer = InStr(staz, "+")
                        txtSc1.Text = Mid(staz, 1, pos1 - 1)
                        staz = Mid(staz, pos1 + 1, Len(staz))
                        Dim pos2 As Integer = InStr(staz, "+")
                        txtSc2.Text = Mid(staz, 1, pos2 - 1)
                        staz = Mid(staz, pos2 + 1, Len(staz))
                        Dim pos3 As Integer = InStr(staz, "+")
                        txtSc3.Text = Mid(staz, 1, pos3 - 1)
                        txtSc4.Text = Mid(staz, pos3 + 1, Len(staz))
                    Case 4
                        Dim pos1 As Integer = InStr(staz, "+")
                        txtSc1.Text = Mid(staz, 1, pos1 - 1)
                        staz = Mid(staz, pos1 + 1, Len(staz))
                        Dim pos2 As Integer = InStr(staz, "+")
                        txtSc2.Text = Mid(staz, 1, pos2 - 1)
                        staz = Mid(staz, pos2 + 1, Len(staz))
                        Dim pos3 As Integer = InStr(staz, "+")
                        txtSc3.Text = Mid(staz, 1, pos3 - 1)
                        staz = Mid(staz, pos3 + 1, Len(staz))
                        Dim pos4 As Integer = InStr(staz, "+")
                        txtSc4.Text = Mid(staz, 1, pos4 - 1)
                        txtSc5.Text = Mid(staz, pos4 + 1, Len(staz))
                End Select
        End Select

        ' Column 19 may hold no value, in which case txtFamiglia keeps what svuotacampidettaglio
        ' left.
        If Not IsNothing(DettOrdine.SelectedRows(0).Cells(19).Value) Then
            txtFamiglia.Text = DettOrdine.SelectedRows(0).Cells(19).Value.ToString '23.12.08
        End If
        ' A line whose pieces equal its quantity while its pack is not 1 was priced by pack: "Non
        ' considerare la CF" is ticked so, and a changed quantity counts its pieces the same way.
        CheckConfezione.Checked = (Numero(DettOrdine.SelectedRows(0).Cells(7).Value.ToString) = Numero(DettOrdine.SelectedRows(0).Cells(6).Value.ToString) And Numero(DettOrdine.SelectedRows(0).Cells(5).Value.ToString) <> 1)
        txtCF.Text = DettOrdine.SelectedRows(0).Cells(5).Value.ToString
        txtQnt.Text = DettOrdine.SelectedRows(0).Cells(6).Value.ToString
        ' Pieces are the line's own (column 7): a line priced by pack ("Non considerare la CF") has as
        ' many pieces as packs, not quantity times pack.
        txtNR.Text = DettOrdine.SelectedRows(0).Cells(7).Value.ToString
        txtImporto.Text = DettOrdine.SelectedRows(0).Cells(12).Value.ToString   ''8.06.10
        cmdCan.Enabled = True
        DataGridView1.Visible = False
        ButtonChiudiGrid.Visible = False
        DettStorico.Visible = False
        ButtonChiudiGrid2.Visible = False
        txtMolt.Focus()
        ' While a line is being edited, the variants button gives way to the insert button.
        If cmdVarianti.Visible = True Then
            cmdVarianti.Visible = False
            cmdIns.Visible = True
        End If
    End Sub
    Private Sub cmdCan_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCan.Click
        CancellaRigaSelezionata()
    End Sub
    ''' <summary>
    ''' Counts how often car occurs in stringa by comparing one character at a time. For example
    ''' "10+5" with "+" gives 1, and an empty string gives 0. A car longer than one character can
    ''' never match.
    ''' </summary>
    Public Function ContaSegniPiu(ByVal stringa As String, ByVal car As String) As Integer
        Dim ne As Integer
        Dim x As Integer = 1
        Dim lung As Integer = Len(stringa)
        Do While x <= lung
            If Mid(stringa, x, 1) = car Then
                ne += 1
            End If
            x += 1
        Loop
        Return ne
    End Function
    ''' <summary>
    ''' Writes the edited line back to dettordini by its idriga, then copies the recalculated order
    ''' totals into ordini. The field updates need the ADO dynamic cursor and optimistic lock.
    ''' </summary>
    Private Sub ModificaRigaSelezionata()
        ' scnt stays Nothing unless a discount or an omaggio/sconto merce option sets it. The
        ' check further down turns that into "0".
        Dim scnt As String = Nothing
        Dim stringa As String = Nothing
        Dim qery As String = Nothing
        Dim cnn As New Connection
        Dim rs As New Recordset
        Dim rsT As New Recordset
        ' The Finally block closes this connection even when a field write or CLng fails.
        cnn.ConnectionString = strConn
        cnn.Open()
        Try
        ' txtIDRiga must hold a number, because CLng converts it for the query.
        stringa = "select * from dettordini where idriga=" & CLng(txtIDRiga.Text)
        ' A dynamic cursor with optimistic locking makes the recordset updatable, so the field
        ' assignments below can be saved by UpdateBatch.
        rsT.Open(stringa, cnn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        rsT("codart").Value = txtCodArticolo.Text
        rsT("Descrizione").Value = txtDesArticolo.Text
        rsT("um").Value = cbUM.Text 'um
        rsT("moltiplicatore").Value = txtMolt.Text 'non inserito in lista dagli altri punti di aggiornamento
        rsT("Conf").Value = txtCF.Text 'ok
        rsT("Qnt").Value = txtQnt.Text
        rsT("Nr").Value = txtNR.Text
        ' A hidden multiplier box counts as 1, and the field is written again with that value.
        If txtMolt.Visible = False Then txtMolt.Text = 1
        rsT("moltiplicatore").Value = txtMolt.Text
        ' Free-gift and goods-discount lines get a label in front of their note. For example a
        ' note "urgent" becomes "OMAGGIO - urgent", and an empty note becomes just "OMAGGIO".
        If optOmaggio.Checked = True Then
            If Not txtNoteR.Text = "" Then txtNoteR.Text = "OMAGGIO" & " - " & txtNoteR.Text
            If txtNoteR.Text = "" Then txtNoteR.Text = "OMAGGIO"
        ElseIf optScontoM.Checked = True Then
            If Not txtNoteR.Text = "" Then txtNoteR.Text = "SCONTO MERCE" & " - " & txtNoteR.Text
            If txtNoteR.Text = "" Then txtNoteR.Text = "SCONTO MERCE"
        Else

            txtNoteR.Text = txtNoteR.Text
        End If
        rsT("dettaglio").Value = txtNoteR.Text
        'gestione sconti
        If optOmaggio.Checked = True Or optScontoM.Checked = True Then
            ' Gift and goods-discount lines are stored with zero VAT, prices and amount.
            scnt = 0
            txtPercIva.Text = 0
            txtPrezzo.Text = 0
            txtPrzNetto.Text = 0
            txtImporto.Text = 0
        Else
            ' Each box is added only while every box before it is non-zero. For example 10, 5, 0,
            ' 3 gives "10+5", because the test for box 4 sits inside the test for box 3. The boxes
            ' must hold numeric text for these comparisons to work.
            If txtSc1.Text <> 0 Then
                scnt = txtSc1.Text
                If txtSc2.Text <> 0 Then
                    scnt = txtSc1.Text & "+" & txtSc2.Text
                    If txtSc3.Text <> 0 Then
                        scnt = scnt & "+" & txtSc3.Text
                        If txtSc4.Text <> 0 Then
                            scnt = scnt & "+" & txtSc4.Text
                            If txtSc5.Text <> 0 Then
                                scnt = scnt & "+" & txtSc5.Text
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' In VB a Nothing string equals "", so a line with no discount stores "0".
        If scnt = "" Then scnt = 0
        rsT("PrzListino").Value = txtPrezzo.Text ''25.10.10
        If txtPercIva.Text = "" Then
            txtPercIva.Text = 0
        End If
        rsT("PercIva").Value = txtPercIva.Text
        rsT("PrzNetto").Value = txtPrzNetto.Text ''25.10.10
        rsT("scontistica").Value = scnt
        Dim impn As Double, impnp As Double, nr As Double
        ' A decimal setting of 0 falls back to two decimals.
        If frmtDec = 0 Then frmtDec = 2
        ' Both branches compute the amount the same way: pieces times net price. For example 12
        ' pieces at 3.5 give 42, and "N2" formats this as 42.00 with the current culture's
        ' separators.
        If scnt = "0" Then
            impn = txtPrzNetto.Text
            nr = CDbl(txtNR.Text)
            impnp = nr * impn
            txtImporto.Text = Format(impnp, "N" & frmtDec)
        Else
            impn = txtPrzNetto.Text
            nr = CDbl(txtNR.Text)
            impnp = nr * impn
            txtImporto.Text = Format(impnp, "N" & frmtDec)
        End If
        rsT("totale").Value = txtImporto.Text
        'impostazione percentuali provvigioni

        If txtPercAz.Text <> "" Then
            rsT("PercAz").Value = txtPercAz.Text
        Else
            rsT("PercAz").Value = 0
        End If
        If txtPercAg.Text <> "" Then
            rsT("PercAg").Value = txtPercAg.Text
        Else
            rsT("PercAg").Value = 0
        End If
        '''''28.10.09
        If txtPercAg1.Text <> "" Then
            rsT("PercAg1").Value = txtPercAg1.Text
        Else
            rsT("PercAg1").Value = 0
        End If
        '''''
        rsT("famiglia").Value = txtFamiglia.Text
        ' A blank tax box is saved as 0. The blank order-level tax and pieces totals are also set
        ' to 0 before the ordini write.
        Dim imposte As Double = 0
        If txtImposta.Text = "" Then
            txtImposta.Text = 0
        End If
        imposte = txtImposta.Text
        rsT("imposta").Value = imposte
        If txtTotImposte.Text = "" Then txtTotImposte.Text = 0
        If txtTotNr.Text = "" Then txtTotNr.Text = 0



        ' UpdateBatch sends the changed fields of the open record to dettordini under the
        ' optimistic lock.
        rsT.UpdateBatch()
        rsT.Close()
        'aggiorno griglia

        ' The edited line (txtIDRiga) is made the current row again, as another row may have been
        ' clicked since its double-click.
        DettOrdine.CurrentCell = DettOrdine.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = txtIDRiga.Text).Cells(1)
        ' The grid row is changed directly rather than reloaded, so it shows the same text values
        ' just saved.
        DettOrdine.CurrentRow.Cells(1).Value = txtCodArticolo.Text
        DettOrdine.CurrentRow.Cells(2).Value = txtDesArticolo.Text
        DettOrdine.CurrentRow.Cells(3).Value = cbUM.Text
        DettOrdine.CurrentRow.Cells(4).Value = txtMolt.Text
        DettOrdine.CurrentRow.Cells(5).Value = txtCF.Text
        DettOrdine.CurrentRow.Cells(6).Value = txtQnt.Text
        DettOrdine.CurrentRow.Cells(7).Value = txtNR.Text
        DettOrdine.CurrentRow.Cells(8).Value = txtPrezzo.Text
        DettOrdine.CurrentRow.Cells(9).Value = txtPercIva.Text
        DettOrdine.CurrentRow.Cells(10).Value = scnt
        ' Column 11 gets the net price in the same decimal format as the amount.
        DettOrdine.CurrentRow.Cells(11).Value = Format(impn, "N" & frmtDec)
        DettOrdine.CurrentRow.Cells(12).Value = txtImporto.Text
        DettOrdine.CurrentRow.Cells(13).Value = txtNoteR.Text
        DettOrdine.CurrentRow.Cells(14).Value = txtPercAz.Text
        DettOrdine.CurrentRow.Cells(15).Value = txtPercAg.Text ''''28.10.09
        DettOrdine.CurrentRow.Cells(16).Value = txtPercAg1.Text ''''28.10.09
        cmdIns.Enabled = True
        ' Totals are recalculated before the ordini record is opened, because that write reads the
        ' txtTot* boxes.
        CalcolaTotaliOrdine()
        svuotacampidettaglio() '22/02/08
        txtCodArticolo.Text = Nothing ''22/02/08
        txtDesArticolo.Text = Nothing '22/02/08

        'HO PRESO QUESTE RIGHE DALLA SUB CalcolaTotale- (2.08.2010)
        qery = "select * from ordini where idordine =" & CLng(txtNumOrd.Text)
        rs.Open(qery, cnn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rs("imponibile").Value = txtTotImponibile.Text
        rs("iva").Value = txtTotIva.Text
        rs("totaleord").Value = txtTotTotale.Text
        ' A blank total is stored as 0 in each of these optional fields.
        If txtTotNr.Text = "" Then
            rs("imponibiles").Value = 0
        Else
            rs("imponibiles").Value = txtTotNr.Text
        End If

        If txtTotSconto.Text = "" Then
            rs("scontocassa").Value = 0
        Else
            rs("scontocassa").Value = txtTotSconto.Text
        End If

        If txtTotImposte.Text = "" Then   '23.11.07
            rs("ivas").Value = 0
        Else
            rs("ivas").Value = txtTotImposte.Text
        End If

        If txtTotTrasporto.Text = "" Then
            rs("SpeseTrasporto").Value = 0
        Else
            rs("SpeseTrasporto").Value = txtTotTrasporto.Text
        End If
        If txtIvaTrasp.Text = "" Then  ''29.12.16
            rs("PercIvaST").Value = 0
        Else
            rs("PercIvaST").Value = txtIvaTrasp.Text ''29.12.16
        End If
        rs.UpdateBatch()
        rs.Close()
        ' Clearing txtIDRiga ends the edit, so the next save needs another double-click on a line.
        txtIDRiga.Text = ""
        svuotacampidettaglio()
        Finally
            cnn.Close()
        End Try

    End Sub
End Class
