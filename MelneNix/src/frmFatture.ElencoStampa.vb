Imports ADODB
Imports System.IO
Imports EASendMail

Partial Public Class frmFatture
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists commission and sales invoices (fattprov) matching the search boxes, as Caricalistaddt does for ddt.
    ''' </summary>
    Sub Caricalistafatture()
        Dim d As Cursor
        Dim elenco As Recordset = New Recordset
        Dim db As Connection = New Connection
        Dim TotImp As Double, TotIva As Double, TotEna As Double, TotRit As Double, TotFat As Double
        Dim RagSo As String
        Dim Filtri As String = ""
        Dim valori As New List(Of Object)
        Dim sSQL As String

        ' The current cursor is kept here and put back at the end, after the wait cursor shown
        ' during the query.
        d = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        db.Open(strConn)

        ' These two options set the causale filter; with neither checked, no causale filter comes
        ' from them. Each later filter appends its own ? and adds its value to valori in the same
        ' order, which keeps placeholders and values aligned.
        If optProvvigioni.Checked = True Then Filtri = " and fattprov.causale = 'PROVVIG'"
        If optVendite.Checked = True Then Filtri = " and fattprov.causale = 'VENDITA'"
        ' The combo's SelectedValue, the code, is what gets filtered on, not its text.
        If cbMandanteR.Text <> "" Then Filtri = Filtri & " and fattprov.codman = ?" : valori.Add(cbMandanteR.SelectedValue)
        If cbClienteR.Text <> "" Then Filtri = Filtri & " and fattprov.codcli = ?" : valori.Add(cbClienteR.SelectedValue)
        If cbAgenteR.Text <> "" Then Filtri = Filtri & " and fattprov.codage = ?" : valori.Add(cbAgenteR.SelectedValue)
        ' Val makes the number numeric; text that is not a number gives 0.
        If txtNumeroR.Text <> "" Then Filtri = Filtri & " and fattprov.numfat = ?" : valori.Add(Val(txtNumeroR.Text))
        If cbCompetenzaR.Text <> "" Then Filtri = Filtri & " and fattprov.datacom = ?" : valori.Add(cbCompetenzaR.Text)
        If cbTipoR.Text <> "" Then Filtri = Filtri & " and fattprov.causale = ?" : valori.Add(cbTipoR.Text)
        ' A start date switches on the range filter. Both dates pass through DateMySql, and
        ' between includes both ends.
        If txtData1R.Text <> "" Then
            Filtri = Filtri & " And fattprov.datafat between ? and ?" : valori.Add(DateMySql(txtData1R.Text)) : valori.Add(DateMySql(txtData2R.Text))
        End If

        sSQL = "SELECT fattprov.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC "
        sSQL = sSQL & "FROM fattprov "
        sSQL = sSQL & "LEFT JOIN mandanti ON fattprov.codman = mandanti.codman "
        sSQL = sSQL & "LEFT JOIN clienti ON fattprov.codcli = clienti.codcli "
        ' idfat >0 matches every saved row and gives the filters a where clause to follow, since
        ' each filter begins with and.
        sSQL = sSQL & "WHERE idfat >0 " & Filtri & " "
        ' Highest numbers first.
        sSQL = sSQL & "ORDER BY numfat DESC "

        elenco.Open(ComandoSql(db, sSQL, valori.ToArray()), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' On no match only a message appears; the grid and the totals boxes keep the previous
        ' search's content.
        If elenco.EOF Then
            MsgBox("ATTENZIONE ! - Nessuna fattura trovata.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        Else
            ' GroupBox9 holds the list; opening a document hides it again.
            GroupBox9.Visible = True
            GridElencoFatture.Rows.Clear()
            Do While elenco.EOF = False
                ' Headers still without tipodoc (not saved yet) are neither summed nor shown.
                If IsDBNull(elenco.Fields("tipodoc").Value) = False Then
                    ' Null amounts are skipped one by one, so a row with no totimp still counts in
                    ' the other totals.
                    If IsDBNull(elenco.Fields("totimp").Value) = False Then TotImp = TotImp + elenco.Fields("totimp").Value
                    If IsDBNull(elenco.Fields("totiva").Value) = False Then TotIva = TotIva + elenco.Fields("totiva").Value
                    If IsDBNull(elenco.Fields("totena").Value) = False Then TotEna = TotEna + elenco.Fields("totena").Value
                    If IsDBNull(elenco.Fields("totrit").Value) = False Then TotRit = TotRit + elenco.Fields("totrit").Value
                    If IsDBNull(elenco.Fields("totfat").Value) = False Then TotFat = TotFat + elenco.Fields("totfat").Value
                    RagSo = ""
                    ' The client name is taken first, and the principal name overrides it when
                    ' codman is set, so a row with both codes shows the principal. DBNull.ToString
                    ' is empty, so a missing code leaves the earlier choice.
                    If elenco.Fields("codcli").Value.ToString <> "" Then RagSo = elenco.Fields("ragsocC").Value.ToString
                    If elenco.Fields("codman").Value.ToString <> "" Then RagSo = elenco.Fields("ragsocM").Value.ToString
                    ' Column 0 is idfat and column 10 is tipodoc, a dash and causale; the
                    ' double-click handler reads both back. The five empty strings fill unused
                    ' columns, and the last cell is true when banca is S.
                    GridElencoFatture.Rows.Add(elenco.Fields("idfat").Value, elenco.Fields("numfat").Value, elenco.Fields("datafat").Value, elenco.Fields("datacom").Value, elenco.Fields("totimp").Value, elenco.Fields("totiva").Value, elenco.Fields("totena").Value, elenco.Fields("totrit").Value, elenco.Fields("totfat").Value, RagSo, elenco.Fields("tipodoc").Value & " - " & elenco.Fields("causale").Value,
                        "", "", "", "", "", elenco.Fields("banca").Value.ToString = "S")
                End If
                elenco.MoveNext()
            Loop
            ' ##,#0.00 groups thousands and keeps two decimals, e.g. 1234.5 → 1,234.50, with the
            ' separators of the current culture.
            txtC1.Text = Format(TotImp, "##,#0.00")
            txtC2.Text = Format(TotIva, "##,#0.00")
            txtC3.Text = Format(TotEna, "##,#0.00")
            txtC4.Text = Format(TotRit, "##,#0.00")
            txtC5.Text = Format(TotFat, "##,#0.00")
            GridElencoFatture.Focus()
        End If
        elenco.Close()
        db.Close()
        Cursor.Current = d
    End Sub

    ''' <summary>Opens the selected document of the list: header, lines and totals; editing waits for cmdModifica.</summary>
    Private Sub GridElencoFatture_DoubleClick(sender As Object, e As EventArgs) Handles GridElencoFatture.DoubleClick
        ' Nothing selected: no document to open.
        If GridElencoFatture.SelectedRows.Count = 0 Then Exit Sub
        Dim IdFattura As Long = CLng(GridElencoFatture.SelectedRows(0).Cells(0).Value)
        ' Column 10 reads like NC - PROVVIG. Mid from the sixth character drops a two-letter
        ' tipodoc and the separator, leaving PROVVIG.
        Dim Causale As String = Trim(Mid(GridElencoFatture.SelectedRows(0).Cells(10).Value.ToString, 6))
        Dim db As New Connection
        Dim rs As New Recordset
        Dim Nota As Boolean
        db.Open(strConn)

        ' The option decides which tables and which panel are used below. Any causale other than
        ' DDT and VENDITA opens as a commission invoice.
        If Causale = "DDT" Then
            optDdt.Checked = True
        ElseIf Causale = "VENDITA" Then
            optVendite.Checked = True
        Else
            optProvvigioni.Checked = True
        End If
        SvuotaCampiForm()

        If optProvvigioni.Checked = True Then
            rs.Open(ComandoSql(db, "select * from fattprov where idfat=?", IdFattura), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' Only tipodoc NC counts as a credit note; anything else, null included, opens as an
            ' invoice.
            Nota = (rs.Fields("tipodoc").Value.ToString = "NC")
            optNota.Checked = Nota
            optFattura.Checked = Not Nota
            txtNumero.Text = rs.Fields("numfat").Value.ToString
            txtData.Value = rs.Fields("datafat").Value
            cbCompetenza.Text = rs.Fields("datacom").Value.ToString
            ' Each code goes both to its combo and to its id box.
            cbPagamento.SelectedValue = rs.Fields("idpag").Value.ToString
            txtIDPag.Text = rs.Fields("idpag").Value.ToString
            cbMandante.SelectedValue = rs.Fields("codman").Value.ToString
            txtIDMan.Text = rs.Fields("codman").Value.ToString
            ' Credit notes are stored negated; the boxes show them positive, as Salva negates them again.
            txtTotImponibile.Text = Format(Math.Abs(Numero(rs.Fields("TotImp").Value.ToString)), "##,#0.00")
            txtTotIva.Text = Format(Math.Abs(Numero(rs.Fields("TotIva").Value.ToString)), "##,#0.00")
            txtTotIvato.Text = Format(Math.Abs(Numero(rs.Fields("TotIvato").Value.ToString)), "##,#0.00")
            txtTotEna.Text = Format(Math.Abs(Numero(rs.Fields("TotEna").Value.ToString)), "##,#0.00")
            txtTotRit.Text = Format(Math.Abs(Numero(rs.Fields("TotRit").Value.ToString)), "##,#0.00")
            txtTotTotale.Text = Format(Math.Abs(Numero(rs.Fields("TotFat").Value.ToString)), "##,#0.00")
            txtNoteFatt.Text = rs.Fields("Notes").Value.ToString
            ' Rates are shown as stored, without Math.Abs.
            txtPIva.Text = Format(Numero(rs.Fields("PercIva").Value.ToString), "##,#0.00")
            txtPRit.Text = Format(Numero(rs.Fields("PercRit").Value.ToString), "##,#0.00")
            txtPEna.Text = Format(Numero(rs.Fields("PercEna").Value.ToString), "##,#0.00")
            txtPRitS.Text = rs.Fields("PercSuRit").Value.ToString
            ' A nonzero MaxEna saved with the invoice shows the ceiling-reached label.
            lblMassimaleRaggiunto.Visible = (Val(rs.Fields("MaxEna").Value.ToString) <> 0)
            rs.Close()
            ' Set after the header read; save, delete, print and the line delete all read this
            ' box.
            txtIDFat.Text = IdFattura
            rs.Open(ComandoSql(db, "select * from dettfattprov where idfat=? order by idriga", IdFattura), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Do While Not rs.EOF
                ' Column 5 holds idriga, which DettFatt_DoubleClick and cmdElimRiga read; column 1
                ' is the description put back in the edit box.
                DettFatt.Rows.Add(rs.Fields("Descrizione").Value.ToString, rs.Fields("Descrizione").Value.ToString, Format(rs.Fields("importo").Value, "##,#0.00"), Format(rs.Fields("Iva").Value, "##,#0.00"), rs.Fields("PercIva").Value.ToString, rs.Fields("idriga").Value.ToString)
                rs.MoveNext()
            Loop
            rs.Close()
            GroupBoxProvv.Visible = True
            GroupBoxVend.Visible = False
        Else
            If optDdt.Checked = True Then
                ' DDT header and lines come from ddt and dettddt. Sales invoices share fattprov
                ' and dettfattprov with commission invoices.
                rs.Open(ComandoSql(db, "select * from ddt where idfat=?", IdFattura), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Else
                rs.Open(ComandoSql(db, "select * from fattprov where idfat=?", IdFattura), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            End If
            ' RadioButton2 marks a credit note and RadioButton1 an invoice; for a delivery note,
            ' RadioButton3 is then checked in their place.
            If rs.Fields("tipodoc").Value.ToString = "NC" Then RadioButton2.Checked = True Else RadioButton1.Checked = True
            If optDdt.Checked = True Then RadioButton3.Checked = True
            txtNumeroV.Text = rs.Fields("numfat").Value.ToString
            txtDataV.Value = rs.Fields("datafat").Value
            cbCompetenzaV.Text = rs.Fields("datacom").Value.ToString
            cbPagamentoV.SelectedValue = rs.Fields("idpag").Value.ToString
            txtIDPag.Text = rs.Fields("idpag").Value.ToString
            If optDdt.Checked = True Then
                ' Delivery notes keep the chosen code in codman (Salva), shown in the principals list.
                If Label41.Text <> "MANDANTI" Then cmdMandanti_Click(cmdMandanti, EventArgs.Empty)
                ' SelectedValue matches only values of the list bound at that moment, hence the
                ' switch to the principals above.
                cbMandanteD.SelectedValue = rs.Fields("codman").Value.ToString
                txtIDClienteV.Text = rs.Fields("codman").Value.ToString
                txtRagSocC.Text = rs.Fields("ragsoc").Value.ToString
                txtIndirizzo.Text = rs.Fields("indiri").Value.ToString
                txtCap.Text = rs.Fields("cap").Value.ToString
                txtCitta.Text = rs.Fields("citta").Value.ToString
                txtProv.Text = rs.Fields("prov").Value.ToString
            Else
                ' Sales invoices keep the client in codcli.
                cbCliente.SelectedValue = rs.Fields("codcli").Value.ToString
                txtIDClienteV.Text = rs.Fields("codcli").Value.ToString
            End If
            ' Unlike the commission branch, these totals are shown without Math.Abs.
            txtTotImponibileV.Text = Format(Numero(rs.Fields("TotImp").Value.ToString), "##,#0.00")
            txtTotIvaV.Text = Format(Numero(rs.Fields("TotIva").Value.ToString), "##,#0.00")
            txtTotTotaleV.Text = Format(Numero(rs.Fields("TotFat").Value.ToString), "##,#0.00")
            txtNoteFattV.Text = rs.Fields("Notes").Value.ToString
            rs.Close()
            txtIDFatV.Text = IdFattura
            If optDdt.Checked = True Then
                rs.Open(ComandoSql(db, "select * from dettddt where idfat=? order by idriga", IdFattura), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Else
                rs.Open(ComandoSql(db, "select * from dettfattprov where idfat=? order by idriga", IdFattura), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            End If
            Do While Not rs.EOF
                ' Column 0 holds idriga, read by DettFattV_DoubleClick and cmdElimRiga.
                DettFattV.Rows.Add(rs.Fields("idriga").Value.ToString, rs.Fields("codart").Value.ToString, rs.Fields("Descrizione").Value.ToString, Format(rs.Fields("prezzo").Value, "##,#0.00"), Format(rs.Fields("qnt").Value, "##,##.00"), Format(rs.Fields("importo").Value, "##,#0.00"), Format(rs.Fields("Iva").Value, "##,#0.00"), rs.Fields("PercIva").Value.ToString)
                rs.MoveNext()
            Loop
            rs.Close()
            ' CalcolaTotaliV runs here after the lines are loaded; the commission branch does not
            ' call CalcolaTotali and shows the stored totals.
            CalcolaTotaliV()
            GroupBoxProvv.Visible = False
            GroupBoxVend.Visible = True
        End If
        db.Close()

        ' The document opens read-only: save, line insert and line delete stay off until
        ' cmdModifica. The type options are locked, so the open document keeps its tables.
        GroupBox9.Visible = False
        txtNumero.Enabled = False
        txtNumeroV.Enabled = False
        cmdNuovo.Enabled = False
        cmdSalva.Enabled = False
        cmdIns.Enabled = False
        cmdInsV.Enabled = False
        cmdElimRiga.Enabled = False
        cmdAnnulla.Enabled = False
        cmdModifica.Enabled = True
        cmdElimina.Enabled = True
        cmdStampa.Enabled = True
        cmdPDF.Enabled = True
        cmdInvia.Enabled = True
        ' The XML export reads fattprov, so it is offered only for documents that are not DDT.
        cmdFattEl.Enabled = (optDdt.Checked = False)
        optProvvigioni.Enabled = False
        optVendite.Enabled = False
        OptTutte.Enabled = False
        optDdt.Enabled = False
    End Sub

    ''' <summary>Unlocks the opened document: lines can be added, changed or deleted and the document saved.</summary>
    Private Sub cmdModifica_Click(sender As Object, e As EventArgs) Handles cmdModifica.Click
        ' Turns on saving and line editing; opening a document turns cmdModifica back on.
        cmdModifica.Enabled = False
        cmdSalva.Enabled = True
        cmdIns.Enabled = True
        cmdInsV.Enabled = True
        cmdElimRiga.Enabled = True
        cbMandante.Enabled = True
        cbPagamento.Enabled = True
        cbPagamentoV.Enabled = True
    End Sub

    Private Sub cmdAnnulla_Click(sender As Object, e As EventArgs) Handles cmdAnnulla.Click
        AbilitaCerca()
    End Sub

    Private Sub cmdChiudi_Click(sender As Object, e As EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        GroupBox8.Visible = False
    End Sub

    Private Sub cbCliente_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbCliente.SelectedValueChanged
        ' SelectedIndex is -1 when the combo is cleared, so the client id empties with it.
        If cbCliente.SelectedIndex >= 0 Then
            txtIDClienteV.Text = cbCliente.SelectedValue.ToString
        Else
            txtIDClienteV.Text = ""
        End If
    End Sub

    ''' <summary>Enasarco so far, its ceiling and the rates for the competence year chosen.</summary>
    Private Sub cbCompetenza_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbCompetenza.SelectedValueChanged, Button3.Click, Button5.Click
        ' Runs only for commission invoices with a principal chosen; Button3 and Button5 also
        ' trigger it.
        If optProvvigioni.Checked = True And txtIDMan.Text <> "" Then
            txtValEnasarco.Text = Format(CalcolaTotaleEnasarco(txtIDMan.Text), "N2")
            Label18.Text = Format(TrovaSoloMaxEnasarcoInConfigurazione(cbCompetenza.Text), "N2")
            TrovaValoriProvvigionali2(cbCompetenza.Text)
            ' Compares the two N2 texts, so the label shows only when the Enasarco total equals
            ' the ceiling to the cent.
            lblMassimaleRaggiunto.Visible = (txtValEnasarco.Text = Label18.Text)
        End If
    End Sub

    Private Sub DettFatt_DoubleClick(sender As Object, e As EventArgs) Handles DettFatt.DoubleClick
        If DettFatt.SelectedRows.Count = 0 Then Exit Sub
        ' Cell indexes follow the Rows.Add order of the commission lines: 5 idriga, 1 description,
        ' 2 amount, 4 rate. The rate goes into txtPIva, the same box the header rate was loaded
        ' into.
        txtIDRiga.Text = DettFatt.SelectedRows(0).Cells(5).Value.ToString
        txtDesArticolo.Text = DettFatt.SelectedRows(0).Cells(1).Value.ToString
        txtImporto.Text = DettFatt.SelectedRows(0).Cells(2).Value.ToString
        txtPIva.Text = DettFatt.SelectedRows(0).Cells(4).Value.ToString
        cmdElimRiga.Enabled = True
    End Sub

    Private Sub DettFattV_DoubleClick(sender As Object, e As EventArgs) Handles DettFattV.DoubleClick
        If DettFattV.SelectedRows.Count = 0 Then Exit Sub
        Dim r As DataGridViewRow = DettFattV.SelectedRows(0)
        ' Indexes follow the Rows.Add order of sales and DDT lines: 0 idriga, 1 code, 2
        ' description, 3 price, 4 quantity, 5 amount, 7 rate. Column 6, the VAT amount, is not
        ' copied.
        txtIDRigaV.Text = r.Cells(0).Value.ToString
        txtCodArticolo.Text = r.Cells(1).Value.ToString
        ' The article suggestion grid is hidden when a saved line is loaded.
        DataGridView1.Visible = False
        ButtonChiudiGrid.Visible = False
        txtDesArtV.Text = r.Cells(2).Value.ToString
        txtPrz.Text = r.Cells(3).Value.ToString
        txtQntV.Text = r.Cells(4).Value.ToString
        txtImportoV.Text = r.Cells(5).Value.ToString
        txtPercIvaV.Text = r.Cells(7).Value.ToString
        cmdElimRiga.Enabled = True
    End Sub

    Private Sub cmdElimRiga_Click(sender As Object, e As EventArgs) Handles cmdElimRiga.Click
        ' Commission invoices edit DettFatt; sales invoices and DDT edit DettFattV.
        Dim Grid As DataGridView = If(optProvvigioni.Checked, DettFatt, DettFattV)
        If Grid.SelectedRows.Count = 0 Then
            MsgBox("Selezionare la riga da cancellare", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If MsgBox("Sei sicuro di cancellare la riga selezionata ?", vbQuestion + vbYesNo) = MsgBoxResult.No Then Exit Sub
        Dim db As New Connection
        db.Open(strConn)
        Dim Cmd As ADODB.Command
        If optProvvigioni.Checked = True Then
            ' idriga sits in column 5 of DettFatt and column 0 of DettFattV, and DDT lines live in
            ' dettddt.
            Cmd = ComandoSql(db, "DELETE FROM dettfattprov WHERE idriga=?", DettFatt.SelectedRows(0).Cells(5).Value)
        ElseIf optDdt.Checked = True Then
            Cmd = ComandoSql(db, "DELETE FROM dettddt WHERE idriga=?", DettFattV.SelectedRows(0).Cells(0).Value)
        Else
            Cmd = ComandoSql(db, "DELETE FROM dettfattprov WHERE idriga=?", DettFattV.SelectedRows(0).Cells(0).Value)
        End If
        Cmd.Execute()
        db.Close()
        ' The grid row is removed only after the database delete has run, so a delete that throws
        ' leaves it in place.
        Grid.Rows.Remove(Grid.SelectedRows(0))
        txtIDRiga.Text = ""
        txtIDRigaV.Text = ""
        ' Totals are recomputed from the remaining rows, and then Salva(True) runs with them.
        If optProvvigioni.Checked = True Then CalcolaTotali() Else CalcolaTotaliV()
        Salva(True)
    End Sub

    ''' <summary>Deletes the document: its lines, then its header.</summary>
    Private Sub cmdElimina_Click(sender As Object, e As EventArgs) Handles cmdElimina.Click
        If MsgBox("Sei sicuro di cancellare il documento ?", vbQuestion + vbYesNo) = MsgBoxResult.No Then Exit Sub
        Dim db As New Connection
        db.Open(strConn)
        If optProvvigioni.Checked = True Then
            ' Lines are deleted before their header. Commission documents are found by txtIDFat,
            ' the others by txtIDFatV.
            ComandoSql(db, "DELETE FROM dettfattprov WHERE idfat=?", txtIDFat.Text).Execute()
            ComandoSql(db, "DELETE FROM fattprov WHERE idfat=?", txtIDFat.Text).Execute()
        ElseIf optDdt.Checked = True Then
            ComandoSql(db, "DELETE FROM dettddt WHERE idfat=?", txtIDFatV.Text).Execute()
            ComandoSql(db, "DELETE FROM ddt WHERE idfat=?", txtIDFatV.Text).Execute()
        Else
            ComandoSql(db, "DELETE FROM dettfattprov WHERE idfat=?", txtIDFatV.Text).Execute()
            ComandoSql(db, "DELETE FROM fattprov WHERE idfat=?", txtIDFatV.Text).Execute()
        End If
        db.Close()
        MsgBox("OK - Documento cancellato.", MsgBoxStyle.Information)
        AbilitaCerca()
    End Sub

    ''' <summary>Totals from the boxes edited by hand (after PictureBox2 unlocks them), not from the lines.</summary>
    Private Sub cmdRicalcolo_Click(sender As Object, e As EventArgs) Handles cmdRicalcolo.Click, txtTotEna.LostFocus
        ' Removes the thousands dots, then turns the decimal comma into a point for Val, which
        ' reads only points: 1.234,56 → 1234,56 → 1234.56.
        Dim Imp As Double = Val(Replace(Replace(txtTotImponibile.Text, ".", ""), ",", "."))
        Dim Iva As Double = Val(Replace(Replace(txtTotIva.Text, ".", ""), ",", "."))
        Dim Rit As Double = Val(Replace(Replace(txtTotRit.Text, ".", ""), ",", "."))
        Dim Ena As Double = Val(Replace(Replace(txtTotEna.Text, ".", ""), ",", "."))
        txtTotImponibile.Text = Format(Imp, "##,#0.00")
        txtTotIva.Text = Format(Iva, "##,#0.00")
        txtTotRit.Text = Format(Rit, "##,#0.00")
        txtTotEna.Text = Format(Ena, "##,#0.00")
        ' Example: taxable 1000, VAT 220, withholding 230, Enasarco 85 give 1,220.00 with VAT and
        ' a total of 1000 + 220 - 230 - 85 = 905.00.
        txtTotIvato.Text = Format(Imp + Iva, "##,#0.00")
        txtTotTotale.Text = Format(Imp + Iva - Rit - Ena, "##,#0.00")
    End Sub

    ''' <summary>Enter takes the selected suggestion into the line and moves to the quantity.</summary>
    Private Sub txtCodArticolo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodArticolo.KeyPress
        ' Only Enter is handled; e.Handled keeps the key out of the text box.
        If e.KeyChar <> Chr(13) Then Exit Sub
        e.Handled = True
        ' With a suggestion selected, its code, description, price (cell 6) and rate (cell 7) are
        ' copied; otherwise the typed code stays as it is.
        If DataGridView1.Rows.Count > 0 AndAlso DataGridView1.SelectedRows.Count > 0 Then
            Dim r As DataGridViewRow = DataGridView1.SelectedRows(0)
            txtCodArticolo.Text = r.Cells(1).Value.ToString
            txtDesArtV.Text = r.Cells(2).Value.ToString
            txtPrz.Text = r.Cells(6).Value.ToString
            txtPercIvaV.Text = r.Cells(7).Value.ToString
        End If
        ' Either way the suggestions close and focus moves to the quantity.
        DataGridView1.Visible = False
        ButtonChiudiGrid.Visible = False
        txtQntV.Focus()
    End Sub

    Private Sub txtImporto_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtImporto.Validating, txtImportoV.Validating, txtPrz.Validating
        VerNumeric2(sender, True, 2)
    End Sub

    Private Sub txtPrz_LostFocus(sender As Object, e As EventArgs) Handles txtPrz.LostFocus, txtQntV.LostFocus
        ' Recomputed only when both boxes hold numbers, e.g. 2.5 × 4 → 10.00; otherwise the amount
        ' is left as it is. IsNumeric and CDbl follow the current culture.
        If IsNumeric(txtPrz.Text) And IsNumeric(txtQntV.Text) Then
            txtImportoV.Text = Format(CDbl(txtPrz.Text) * CDbl(txtQntV.Text), "##,#0.00")
        End If
    End Sub

    ' ---- print, PDF, mail, electronic invoice ----

    ''' <summary>The report of the open document, from report\Fattura.frx (data sources fattprov/ddt and the lines).</summary>
    Private Function ReportDocumento() As FastReport.Report
        ' Salva(True) runs before the report queries the database for the document.
        Salva(True)
        Dim report As New FastReport.Report()
        report.Load(Application.StartupPath & "\report\Fattura.frx")
        ' The first connection of the template takes strConnMySQL in place of the one stored in
        ' the file.
        If report.Dictionary.Connections.Count > 0 Then report.Dictionary.Connections(0).ConnectionString = strConnMySQL
        ' Val yields a number, so only a Long reaches the query texts built below.
        Dim IdFattura As Long = Val(If(optProvvigioni.Checked, txtIDFat.Text, txtIDFatV.Text))
        Dim Testata As String = If(optDdt.Checked, "ddt", "fattprov")
        Dim Righe As String = If(optDdt.Checked, "dettddt", "dettfattprov")
        ' The template's data source names stay fattprov and dettfattprov; for a DDT their queries
        ' point to ddt and dettddt instead. A data source the template lacks is left untouched.
        Dim ds = TryCast(report.GetDataSource("fattprov"), FastReport.Data.TableDataSource)
        If ds IsNot Nothing Then ds.SelectCommand = "select * from " & Testata & " where idfat=" & IdFattura
        Dim ds1 = TryCast(report.GetDataSource("dettfattprov"), FastReport.Data.TableDataSource)
        If ds1 IsNot Nothing Then ds1.SelectCommand = "select Descrizione, qnt, prezzo, importo, PercIva, Iva from " & Righe & " where idfat=" & IdFattura & " order by idriga"
        Dim ds2 = TryCast(report.GetDataSource("mandanti"), FastReport.Data.TableDataSource)
        ' The mandanti source takes txtIDMan for commission invoices and txtIDClienteV otherwise;
        ' DDT keep the principal code in that box.
        If ds2 IsNot Nothing Then ds2.SelectCommand = "select * from mandanti where codman=" & Val(If(optProvvigioni.Checked, txtIDMan.Text, txtIDClienteV.Text))
        ' The report's lblEnasarco copies the visibility and text of the form's label.
        Dim t = TryCast(report.FindObject("lblEnasarco"), FastReport.TextObject)
        If t IsNot Nothing Then
            t.Visible = lblEnasarco.Visible
            t.Text = lblEnasarco.Text
        End If
        ' Prepared here, so both Show and the PDF export get a built report.
        report.Prepare()
        Return report
    End Function

    Private Function NomePDF() As String
        If optProvvigioni.Checked = True Then
            ' Example: commission invoice 12 to principal ABCDEFGHIJKL → StartupPath\Fatture-<year
            ' of txtData>\Fattura-12-ABCDEFGHIJ.pdf. Only the first ten characters of the name are
            ' used.
            Return Application.StartupPath & "\Fatture-" & Year(txtData.Value) & "\Fattura-" & txtNumero.Text & "-" & Mid(cbMandante.Text, 1, 10) & ".pdf"
        End If
        ' Sales invoices and DDT use the V boxes and the prefix Fattura- or DDT-. The name comes
        ' from cbCliente when it is visible, otherwise from cbMandanteD. cmdInvia rebuilds this
        ' path to find the file, so a changed number, date or name after the PDF makes it report
        ' the PDF as missing.
        Return Application.StartupPath & "\Fatture-" & Year(txtDataV.Value) & "\" & If(optDdt.Checked, "DDT-", "Fattura-") & txtNumeroV.Text & "-" & Mid(If(cbCliente.Visible, cbCliente.Text, cbMandanteD.Text), 1, 10) & ".pdf"
    End Function

    Private Sub cmdStampa_Click(sender As Object, e As EventArgs) Handles cmdStampa.Click
        ReportDocumento().Show()
    End Sub

    Private Sub cmdPDF_Click(sender As Object, e As EventArgs) Handles cmdPDF.Click
        Dim report As FastReport.Report = ReportDocumento()
        Dim PathPDF As String = NomePDF()
        ' Creates the year folder when absent; an existing folder is left as it is.
        Directory.CreateDirectory(Path.GetDirectoryName(PathPDF))
        Dim export As New FastReport.Export.Pdf.PDFExport()
        export.SaveInitialDirectory = Path.GetDirectoryName(PathPDF)
        export.Name = Path.GetFileName(PathPDF)
        export.Export(report, PathPDF)
        report.Dispose()
        MsgBox("PDF Generato", MsgBoxStyle.Information)
    End Sub

    ''' <summary>Mails the PDF made by cmdPDF to the principal (commission invoice, DDT) or the client (sales invoice).</summary>
    Private Sub cmdInvia_Click(sender As Object, e As EventArgs) Handles cmdInvia.Click
        Dim PathPDF As String = NomePDF()
        Dim Email As String
        ' Sales invoices go to the client's address. Commission invoices and DDT look up mandanti,
        ' by txtIDMan or txtIDClienteV.
        If optVendite.Checked = True Then
            Email = TrovaEmaildaID("clienti", txtIDClienteV.Text)
        Else
            Email = TrovaEmaildaID("mandanti", If(optProvvigioni.Checked, txtIDMan.Text, txtIDClienteV.Text))
        End If
        If Email = "" Then
            MsgBox("Email del destinatario non presente", vbOKOnly + vbCritical)
            Exit Sub
        End If
        ' The PDF must exist under the same NomePDF path, so cmdPDF has to run first with the same
        ' number, date and name.
        If Not File.Exists(PathPDF) Then
            MsgBox("E' necessario prima generare il PDF", vbOKOnly + vbCritical)
            Exit Sub
        End If
        ' User, server and port are read with GetSetting from the PEC section, and all three are
        ' required; the password may be empty.
        If GetSetting(Application.ProductName, "PEC", "User", "") = "" Or GetSetting(Application.ProductName, "PEC", "Server", "") = "" Or GetSetting(Application.ProductName, "PEC", "Porta", "") = "" Then
            MsgBox("Configurare la posta in uscita", vbOKOnly + vbCritical)
            Exit Sub
        End If
        Try
            Dim oMail As New SmtpMail("TryIt")
            oMail.Reset()
            ' The sender address is the configured user name.
            oMail.From = New MailAddress(GetSetting(Application.ProductName, "PEC", "User", ""))
            oMail.To = New AddressCollection(Email)
            oMail.Subject = "Invio " & Path.GetFileNameWithoutExtension(PathPDF)
            oMail.TextBody = "In allegato si invia il documento " & Path.GetFileNameWithoutExtension(PathPDF) & vbCrLf & vbCrLf & "Distinti saluti" & vbCrLf & NomeTitolare
            oMail.AddAttachment(PathPDF)
            Dim oServer As New SmtpServer(GetSetting(Application.ProductName, "PEC", "Server", ""))
            oServer.Protocol = ServerProtocol.Smtp
            oServer.User = GetSetting(Application.ProductName, "PEC", "User", "")
            oServer.Password = GetSetting(Application.ProductName, "PEC", "Password", "")
            ' The port text is converted to a number here; a value that is not a number throws,
            ' and the Catch shows the message.
            oServer.Port = GetSetting(Application.ProductName, "PEC", "Porta", "")
            oServer.ConnectType = SmtpConnectType.ConnectSSLAuto
            pgSending.Visible = True
            Dim oSmtp As New SmtpClient()
            oSmtp.SendMail(oServer, oMail)
            MsgBox("OK !!! - Il messaggio è stato inviato correttamente", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Errore invio: " & ex.Message, MsgBoxStyle.Critical)
        End Try
        ' Hidden after both success and failure.
        pgSending.Visible = False
    End Sub

    ''' <summary>
    ''' Writes the open invoice as a FatturaPA XML file (plain form: header, lines, summary) under
    ''' StartupPath\FattureElettroniche; sending it to the exchange system is not part of this program.
    ''' </summary>
    Private Sub cmdFattEl_Click(sender As Object, e As EventArgs) Handles cmdFattEl.Click
        ' Salva(True) runs before the XML is built from the database.
        Salva(True)
        Dim Prov As Boolean = optProvvigioni.Checked
        ' Commission invoices use txtIDFat and sales invoices txtIDFatV; DDT never reach here,
        ' because cmdFattEl is off for them.
        Dim IdFattura As Long = Val(If(Prov, txtIDFat.Text, txtIDFatV.Text))
        Dim db As New Connection
        Dim rs As New Recordset
        db.Open(strConn)
        ' Header data come from fattprov in both cases.
        rs.Open(ComandoSql(db, "select * from fattprov where idfat=?", IdFattura), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' This local Numero hides the Numero helper, so from here on the helper is called as
        ' Module1.Numero.
        Dim Numero As String = rs.Fields("numfat").Value.ToString
        Dim Data As String = Format(CDate(rs.Fields("datafat").Value), "yyyy-MM-dd")
        ' FatturaPA type TD04 for a credit note (tipodoc NC), TD01 otherwise.
        Dim Tipo As String = If(rs.Fields("tipodoc").Value.ToString = "NC", "TD04", "TD01")
        ' Math.Abs makes a credit note's stored negative total positive. Format follows the
        ' current culture, so a decimal comma is replaced by the point FatturaPA needs; every
        ' amount below does the same.
        Dim Totale As String = Format(Math.Abs(Module1.Numero(rs.Fields("TotIvato").Value.ToString)), "0.00").Replace(",", ".")
        rs.Close()
        Dim Committente As String = If(Prov, TrovaNomedaID("mandanti", txtIDMan.Text), TrovaNomedaID("clienti", txtIDClienteV.Text))
        ' NomeTitolare is used when agenzia has no row; otherwise the ragsoc of its first row
        ' replaces it.
        Dim Cedente As String = NomeTitolare
        rs.Open("select * from agenzia", db, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If Not rs.EOF Then Cedente = rs.Fields("ragsoc").Value.ToString
        rs.Close()
        Dim Linee As New List(Of XElement)
        ' Keyed by VAT rate: element 0 sums the taxable amounts and element 1 the VAT of the lines
        ' at that rate.
        Dim Riepilogo As New Dictionary(Of Double, Double())
        rs.Open(ComandoSql(db, "select * from dettfattprov where idfat=? order by idriga", IdFattura), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Dim n As Integer = 0
        Do While Not rs.EOF
            n = n + 1
            Dim Imp As Double = Module1.Numero(rs.Fields("importo").Value.ToString)
            Dim Aliq As Double = Module1.Numero(rs.Fields("PercIva").Value.ToString)
            Dim Qnt As Double = Module1.Numero(rs.Fields("qnt").Value.ToString)
            ' A zero or missing quantity counts as 1, which keeps the division below away from
            ' zero and makes the unit price equal the amount. Otherwise, e.g. importo 50 and qnt 4
            ' give a unit price of 12.50.
            If Qnt = 0 Then Qnt = 1
            Linee.Add(<DettaglioLinee>
                          <NumeroLinea><%= n %></NumeroLinea>
                          <Descrizione><%= rs.Fields("Descrizione").Value.ToString %></Descrizione>
                          <Quantita><%= Format(Qnt, "0.00").Replace(",", ".") %></Quantita>
                          <PrezzoUnitario><%= Format(Imp / Qnt, "0.00").Replace(",", ".") %></PrezzoUnitario>
                          <PrezzoTotale><%= Format(Imp, "0.00").Replace(",", ".") %></PrezzoTotale>
                          <AliquotaIVA><%= Format(Aliq, "0.00").Replace(",", ".") %></AliquotaIVA>
                      </DettaglioLinee>)
            ' Example: lines of 100 and 50 at rate 22 and one of 30 at rate 0 give two summary
            ' entries, 22 → 150 and 0 → 30 taxable, each with the Iva of its lines summed.
            If Not Riepilogo.ContainsKey(Aliq) Then Riepilogo(Aliq) = {0, 0}
            Riepilogo(Aliq)(0) += Imp
            Riepilogo(Aliq)(1) += Module1.Numero(rs.Fields("Iva").Value.ToString)
            rs.MoveNext()
        Loop
        rs.Close()
        db.Close()
        ' Values enter through embedded expressions, which escape XML special characters in names
        ' and descriptions.
        Dim Xml = <?xml version="1.0" encoding="UTF-8"?>
                  <FatturaElettronica versione="FPR12">
                      <FatturaElettronicaHeader>
                          <CedentePrestatore><DatiAnagrafici><Anagrafica><Denominazione><%= Cedente %></Denominazione></Anagrafica></DatiAnagrafici></CedentePrestatore>
                          <CessionarioCommittente><DatiAnagrafici><Anagrafica><Denominazione><%= Committente %></Denominazione></Anagrafica></DatiAnagrafici></CessionarioCommittente>
                      </FatturaElettronicaHeader>
                      <FatturaElettronicaBody>
                          <DatiGenerali>
                              <DatiGeneraliDocumento>
                                  <TipoDocumento><%= Tipo %></TipoDocumento>
                                  <Divisa>EUR</Divisa>
                                  <Data><%= Data %></Data>
                                  <Numero><%= Numero %></Numero>
                                  <ImportoTotaleDocumento><%= Totale %></ImportoTotaleDocumento>
                              </DatiGeneraliDocumento>
                          </DatiGenerali>
                          <DatiBeniServizi>
                              <%= Linee %>
                              <%= From r In Riepilogo Select <DatiRiepilogo>
                                                                 <AliquotaIVA><%= Format(r.Key, "0.00").Replace(",", ".") %></AliquotaIVA>
                                                                 <ImponibileImporto><%= Format(r.Value(0), "0.00").Replace(",", ".") %></ImponibileImporto>
                                                                 <Imposta><%= Format(r.Value(1), "0.00").Replace(",", ".") %></Imposta>
                                                             </DatiRiepilogo> %>
                          </DatiBeniServizi>
                      </FatturaElettronicaBody>
                  </FatturaElettronica>
        Dim Cartella As String = Application.StartupPath & "\FattureElettroniche"
        Directory.CreateDirectory(Cartella)
        ' The name uses the number and the year, taken from the first four characters of Data
        ' (yyyy-MM-dd). Saving the same invoice again replaces the file.
        Dim NomeFile As String = Cartella & "\Fattura-" & Numero & "-" & Mid(Data, 1, 4) & ".xml"
        Xml.Save(NomeFile)
        MsgBox("Fattura elettronica generata: " & NomeFile, MsgBoxStyle.Information)
    End Sub

End Class
