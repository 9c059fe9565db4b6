Imports ADODB

Partial Public Class frmFattureM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the document header (fatture): inserts it when txtNumOrd is empty (txtNumOrd then holds the new idfat),
    ''' else updates it. Unless SoloSalva, the ledger rows (partite) of the document are rewritten from the instalments
    ''' in Lista and the form goes back to the list.
    ''' </summary>
    Private Function Salva(SoloSalva As Boolean) As Boolean
        ' Every early exit on a missing field returns False. cmdIns_Click relies on this to stop
        ' before it inserts a line when the header could not be written.
        Salva = False
        If txtIDMan.Text = "" Then
            MsgBox("Selezionare la mandante", vbOKOnly + MsgBoxStyle.Exclamation)
            Exit Function
        End If
        If txtIDCli.Text = "" Then
            MsgBox("Selezionare il cliente", vbOKOnly + MsgBoxStyle.Exclamation)
            Exit Function
        End If
        If txtNumOrdMan.Text = "" Then
            MsgBox("Inserire il numero del documento", vbOKOnly + MsgBoxStyle.Exclamation)
            Exit Function
        End If
        ' A payment is required only for a full save. Salva(True), called by cmdIns_Click on the
        ' first line, can create the header before a payment has been chosen.
        If Not SoloSalva And txtIDPag.Text = "" Then
            MsgBox("Selezionare il pagamento", vbOKOnly + MsgBoxStyle.Exclamation)
            Exit Function
        End If

        Dim mycn As New ADODB.Connection
        Dim miorec As New ADODB.Recordset
        ' Only the first two characters of the combo text are stored as the type, so "FA -
        ' Fattura" is stored as "FA".
        Dim TipoDoc As String = Mid(cbTipoDoc.Text, 1, 2)
        mycn.ConnectionString = strConn
        mycn.Open()
        ' An empty txtNumOrd means the header does not exist yet. The recordset opened here serves
        ' only as the target for AddNew, and UpdateBatch below writes the new row.
        If txtNumOrd.Text = "" Then
            miorec.Open("select * from fatture where idfat=0", mycn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            miorec.AddNew()
        Else
            ' An existing header is reopened by its id, which is passed to ComandoSql for the ?
            ' placeholder, so the field writes below update that row.
            miorec.Open(ComandoSql(mycn, "select * from fatture where idfat=?", CLng(txtNumOrd.Text)), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        End If
        miorec.Fields("F_TipoDoc").Value = TipoDoc
        miorec.Fields("F_NumFat").Value = txtNumOrdMan.Text
        miorec.Fields("F_DataFat").Value = txtDataOrd.Value.Date
        miorec.Fields("F_CodMan").Value = txtIDMan.Text
        miorec.Fields("F_CodCli").Value = txtIDCli.Text
        ' Val turns a blank or partly numeric ID into a number, so Val("") gives 0 and Val("12x")
        ' gives 12. Agent, payment, destination and shipper may therefore be left empty.
        miorec.Fields("F_CodAge").Value = Val(txtIDAge.Text)
        miorec.Fields("F_CodPag").Value = Val(txtIDPag.Text)
        miorec.Fields("F_NoteFat").Value = txtNoteOrd.Text
        ' With no season selected, SelectedIndex is -1 and 0 is stored instead of SelectedValue.
        miorec.Fields("F_iddvet").Value = If(cbStagione.SelectedIndex >= 0, cbStagione.SelectedValue, 0)
        miorec.Fields("F_IDDest").Value = Val(txtIDDest.Text)
        miorec.Fields("F_IDVet").Value = Val(txtIDSped.Text)
        ' Each empty total is stored as 0. A filled one is handed to the field as text, and ADO
        ' converts it to the column type.
        miorec.Fields("F_totalemerce").Value = If(txtNettoMerce.Text = "", 0, txtNettoMerce.Text)
        miorec.Fields("F_imponibile").Value = If(txtTotImponibile.Text = "", 0, txtTotImponibile.Text)
        miorec.Fields("F_iva").Value = If(txtTotIva.Text = "", 0, txtTotIva.Text)
        miorec.Fields("F_Totalefat").Value = If(txtTotTotale.Text = "", 0, txtTotTotale.Text)
        miorec.Fields("F_SpeseTrasporto").Value = If(txtTotTrasporto.Text = "", 0, txtTotTrasporto.Text)
        miorec.Fields("F_PercIvaST").Value = If(txtIvaTrasp.Text = "", 0, txtIvaTrasp.Text)
        miorec.Fields("F_Spese").Value = If(txtTotSpese.Text = "", 0, txtTotSpese.Text)
        miorec.Fields("F_PercIvaSpese").Value = If(txtIvaSpese.Text = "", 0, txtIvaSpese.Text)
        miorec.Fields("F_ScontoCassa").Value = If(txtTotSconto.Text = "", 0, txtTotSconto.Text)
        miorec.UpdateBatch(AffectEnum.adAffectAll)
        miorec.Close()
        ' LAST_INSERT_ID() is read on the same connection as the insert, so it returns that
        ' insert's idfat. Storing it in txtNumOrd makes every later Salva and cmdIns_Click update
        ' this header instead of inserting another one.
        If txtNumOrd.Text = "" Then
            miorec.Open("Select LAST_INSERT_ID()", mycn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            txtNumOrd.Text = miorec.Fields(0).Value.ToString
            miorec.Close()
        End If
        ' From here on, the header is saved. The result is True whether or not the ledger part
        ' below runs.
        Salva = True
        ' With SoloSalva, the function stops after the header and leaves the ledger and the form
        ' as they are. cmdIns_Click uses this to create the header for the first line.
        If SoloSalva Then
            mycn.Close()
            Exit Function
        End If

        ' The ledger rows of this document are written again from the instalments shown in Lista.
        If Lista.Rows.Count = 0 Then CalcolaScadenze()
        ' Every ledger row matching this principal, client, number, date and type is deleted
        ' before the rows are rebuilt, so saving twice does not duplicate instalments. A type of
        ' "NCP" is matched as "NC", and any other type as it stands.
        EseguiComandoParametri(mycn, "DELETE FROM partite WHERE codman=? AND codcli=? AND numfat=? AND datafat=? AND tipodoc=?", txtIDMan.Text, txtIDCli.Text, txtNumOrdMan.Text, DateMySql(txtDataOrd.Value), If(TipoDoc = "NCP", "NC", TipoDoc))
        ' The connection is closed before the AggPart_ calls, which receive only plain values and
        ' not this connection.
        mycn.Close()
        ' When the grid allows new rows, its last row is the empty placeholder and is not counted.
        ' For example, 4 rows with AllowUserToAddRows give NumRate = 3.
        Dim NumRate As Integer = Lista.Rows.Count - If(Lista.AllowUserToAddRows, 1, 0)
        ' With no instalments, the ledger stays empty after the delete above.
        If NumRate > 0 Then
            ' A checked chkPareggiato writes the ledger in two calls, first the opening row and
            ' then the NumRate following ones. Unchecked, a single call receives NumRate.
            If chkPareggiato.Checked = True Then
                AggPart_PrimaRiga(txtNumOrdMan.Text, txtIDMan.Text, TipoDoc, Year(txtDataOrd.Value), txtDataOrd.Value.Date, CDbl(txtTotTotale.Text), Val(txtIDAge.Text), txtIDCli.Text, txtIDPag.Text, cbPagamento.Text)
                AggPart_SuccRiga(txtNumOrdMan.Text, txtIDMan.Text, TipoDoc, NumRate, Year(txtDataOrd.Value), txtDataOrd.Value.Date, CDbl(txtTotTotale.Text), Val(txtIDAge.Text), txtIDCli.Text, txtIDPag.Text, cbPagamento.Text)
            Else
                AggPart_ConPareggiatoNo(txtNumOrdMan.Text, txtIDMan.Text, TipoDoc, Year(txtDataOrd.Value), NumRate, CDbl(txtTotTotale.Text), txtDataOrd.Value.Date, Val(txtIDAge.Text), txtIDCli.Text, txtIDPag.Text, cbPagamento.Text)
            End If
        End If
        MsgBox("OK ! Documento salvato con successo", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        ' Button23's handler is called directly with an empty EventArgs. Because MsgBox is modal,
        ' this runs only after the user closes the message.
        Button23_Click(Button23, EventArgs.Empty)
    End Function

    ''' <summary>
    ''' Resets the header for a new document. Clearing txtNumOrd is what makes the next Salva insert
    ''' rather than update. Setting each combo's SelectedIndex to -1 fires its SelectedValueChanged
    ''' handler, but those handlers act only when SelectedIndex &gt;= 0, which is why the ID boxes
    ''' are also cleared explicitly below.
    ''' </summary>
    Private Sub svuotacampitestata()
        txtNumOrd.Text = ""
        txtNumOrdMan.Text = ""
        txtDataOrd.Value = Today
        cbTipoDoc.Text = "FA - Fattura"
        cbMandante.SelectedIndex = -1
        cbCliente.SelectedIndex = -1
        cbAgente.SelectedIndex = -1
        cbPagamento.SelectedIndex = -1
        cbSpedizione.SelectedIndex = -1
        cbStagione.SelectedIndex = -1
        txtIDMan.Text = ""
        txtIDCli.Text = ""
        txtIDAge.Text = ""
        txtIDPag.Text = ""
        txtIDSped.Text = ""
        txtIDDest.Text = ""
        txtIDDVett.Text = ""
        txtNoteOrd.Text = ""
        txtNettoMerce.Text = ""
        txtTotImponibile.Text = ""
        txtTotIva.Text = ""
        txtTotTotale.Text = ""
        txtTotNr.Text = ""
        txtTotSconto.Text = ""
        txtSconto.Text = ""
        txtTotTrasporto.Text = ""
        txtIvaTrasp.Text = ""
        txtTotSpese.Text = ""
        txtIvaSpese.Text = ""
        txtTotImposte.Text = ""
        DettOrdine.Rows.Clear()
        Lista.Rows.Clear()
        lblNumRigheOrdine.Text = "# Righe: 0"
        cmdModificaOrdine.Enabled = False
        cmdEliminaOrdine.Enabled = False
    End Sub

    ''' <summary>
    ''' Clearing txtIDRiga is what sends the next cmdIns_Click down the insert path instead of
    ''' ModificaRigaSelezionata. Article code and description are not cleared here, so callers clear
    ''' them themselves.
    ''' </summary>
    Private Sub svuotacampidettaglio()
        txtIDRiga.Text = ""
        cbUM.Text = ""
        txtCF.Text = ""
        txtQnt.Text = ""
        txtNR.Text = ""
        txtPrezzo.Text = ""
        txtPercIva.Text = ""
        txtImporto.Text = ""
        svuotacampidettaglioScontiProvv()
    End Sub

    ''' <summary>Enter with no suggestion: loads the article whose code is typed; with none, offers the article list (F9).</summary>
    Private Sub TrovaArticolo(ByVal Avvisa As Boolean)
        ' Whether the article was found is judged only by CaricaArticolo filling txtDesArticolo.
        ' With Avvisa False, focus moves to the quantity even when nothing was found.
        CaricaArticolo(txtCodArticolo.Text)
        If txtDesArticolo.Text = "" And Avvisa Then
            MsgBox("Articolo non trovato. Premere F9 per l'elenco articoli.", MsgBoxStyle.Exclamation)
            txtCodArticolo.Focus()
        Else
            txtQnt.Focus()
        End If
    End Sub

    ''' <summary>Inserts the line typed (creating the header on the first line) or, after a double click, updates it.</summary>
    Private Sub cmdIns_Click(sender As Object, e As EventArgs) Handles cmdIns.Click
        ' A filled txtIDRiga means an existing line is being edited. That path skips the checks
        ' below, which apply only to new lines.
        If txtIDRiga.Text <> "" Then
            ModificaRigaSelezionata()
            Exit Sub
        End If
        If txtDesArticolo.Text = "" Then
            MsgBox("Inserire l'articolo", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Both the piece count and the amount must be numeric. An empty field fails IsNumeric, so
        ' the Double conversions below never see "".
        If Not IsNumeric(txtNR.Text) Or Not IsNumeric(txtImporto.Text) Then
            MsgBox("Inserire la quantità e il prezzo", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' On the first line of a new document, the header is created here and txtNumOrd receives
        ' its id. If the header checks fail, nothing is inserted.
        If txtNumOrd.Text = "" Then
            If Salva(True) = False Then Exit Sub
        End If
        ' Empty discount, commission and VAT fields become 0. The comparisons with 0 below and the
        ' numeric columns then get a number instead of "".
        For Each t As TextBox In {txtSc1, txtSc2, txtSc3, txtSc4, txtSc5, txtPercAz, txtPercAg, txtPercAg1, txtPercIva}
            If t.Text = "" Then t.Text = 0
        Next
        Dim sc As String = ""
        ' A free gift or a goods discount stores its label as the note and zeroes VAT, price and
        ' amount. sc stays "" and becomes 0 below. If both options are checked, OMAGGIO is the
        ' label.
        If optOmaggio.Checked = True Or optScontoM.Checked = True Then
            txtNoteR.Text = If(optOmaggio.Checked, "OMAGGIO", "SCONTO MERCE")
            txtPercIva.Text = 0
            txtPrezzo.Text = 0
            txtImporto.Text = 0
        ElseIf txtSc1.Text <> 0 Then
            sc = txtSc1.Text
            If txtSc2.Text <> 0 Then
                sc = sc & "+" & txtSc2.Text
                If txtSc3.Text <> 0 Then
                    sc = sc & "+" & txtSc3.Text
                    If txtSc4.Text <> 0 Then
                        sc = sc & "+" & txtSc4.Text
                        If txtSc5.Text <> 0 Then sc = sc & "+" & txtSc5.Text
                    End If
                End If
            End If
        End If
        ' An empty discount string is stored as "0", the same as in ModificaRigaSelezionata.
        If sc = "" Then sc = 0
        Dim nr As Double = txtNR.Text
        Dim imp As Double = txtImporto.Text
        ' The net unit price is the amount over the piece count, for example 50 / 8 = 6.25. A
        ' count of 0 gives 0 rather than dividing by zero.
        Dim netto As Double = If(nr = 0, 0, imp / nr)

        Dim cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        cn.ConnectionString = strConn
        cn.Open()
        rs.Open("select * from dettfatture where df_idriga=0", cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs.AddNew()
        ' idfat ties the line to the header that Salva created or that was loaded by double click.
        rs.Fields("idfat").Value = txtNumOrd.Text
        rs.Fields("df_codart").Value = txtCodArticolo.Text
        rs.Fields("df_Descrizione").Value = txtDesArticolo.Text
        rs.Fields("df_um").Value = cbUM.Text
        rs.Fields("df_Conf").Value = Numero(txtCF.Text)
        rs.Fields("df_Qnt").Value = If(txtQnt.Text = "", 0, txtQnt.Text)
        rs.Fields("df_Nr").Value = nr
        rs.Fields("df_dettaglio").Value = txtNoteR.Text
        rs.Fields("df_PercIva").Value = txtPercIva.Text
        rs.Fields("df_PrzListino").Value = If(txtPrezzo.Text = "", 0, txtPrezzo.Text)
        rs.Fields("df_scontistica").Value = sc
        rs.Fields("DF_PrzNetto").Value = netto
        rs.Fields("DF_Totale").Value = imp
        rs.Fields("df_PercAz").Value = txtPercAz.Text
        rs.Fields("df_PercAg").Value = txtPercAg.Text
        rs.Fields("df_PercAg1").Value = txtPercAg1.Text
        rs.Fields("DF_CodMan").Value = txtIDMan.Text
        rs.UpdateBatch(AffectEnum.adAffectAll)
        rs.Close()
        ' LAST_INSERT_ID() on the same connection returns the df_idriga just generated. It becomes
        ' the grid's first cell, so the row carries its database id.
        rs.Open("Select LAST_INSERT_ID()", cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Dim IDRiga As String = rs.Fields(0).Value.ToString
        rs.Close()
        ' The values follow the column order used when GridListaOrdini_DoubleClick loads lines:
        ' id, code, description, UM, conf, count, price, VAT, discounts, net (two decimals),
        ' amount and the three commissions.
        DettOrdine.Rows.Add(IDRiga, txtCodArticolo.Text, txtDesArticolo.Text, cbUM.Text, txtCF.Text, txtNR.Text, txtPrezzo.Text, txtPercIva.Text, sc, Format(netto, "N2"), txtImporto.Text, txtPercAz.Text, txtPercAg.Text, txtPercAg1.Text)

        ' Totals are recomputed from the grid first, and the recordset below copies the fresh text
        ' box values into the header. Reversing these two steps would store the old totals.
        CalcolaTotaliOrdine()
        rs.Open(ComandoSql(cn, "select * from fatture where idfat=?", CLng(txtNumOrd.Text)), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs.Fields("f_totalemerce").Value = txtNettoMerce.Text
        rs.Fields("f_imponibile").Value = txtTotImponibile.Text
        rs.Fields("f_iva").Value = txtTotIva.Text
        rs.Fields("f_totalefat").Value = txtTotTotale.Text
        rs.UpdateBatch(AffectEnum.adAffectAll)
        rs.Close()
        cn.Close()
        svuotacampidettaglio()
        txtCodArticolo.Text = ""
        txtDesArticolo.Text = ""
        lblNumRigheOrdine.Text = "# Righe: " & DettOrdine.Rows.Count
        cmdEliminaOrdine.Enabled = True
        txtCodArticolo.Focus()
    End Sub

    ''' <summary>Opens the document double clicked in the list: header, lines, totals and its instalments in the ledger.</summary>
    Private Sub GridListaOrdini_DoubleClick(sender As Object, e As EventArgs) Handles GridListaOrdini.DoubleClick
        ' A double click with no current row, for example on an empty list, does nothing.
        If GridListaOrdini.CurrentRow Is Nothing Then Exit Sub
        ' Cell 0 of the document list holds idfat.
        Dim IdFattura As Long = CLng(GridListaOrdini.CurrentRow.Cells(0).Value)
        Dim cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        cn.ConnectionString = strConn
        cn.Open()
        ' While ChiusuraOrdine is True, cbCliente_SelectedIndexChanged and
        ' cbPagamento_SelectedValueChanged return at once, so filling the combos below runs no
        ' lookup and does not rewrite txtIDPag. It is reset to False after loading.
        ChiusuraOrdine = True
        ' Both clears come first, so the grids and fields keep nothing from the previously shown
        ' document.
        svuotacampitestata()
        svuotacampidettaglio()
        rs.Open(ComandoSql(cn, "select * from fatture where idfat=?", IdFattura), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        txtNumOrd.Text = IdFattura
        txtNumOrdMan.Text = rs.Fields("F_NumFat").Value.ToString
        txtDataOrd.Value = rs.Fields("F_DataFat").Value
        ' The stored type is the short code. The item that starts with that code plus a space is
        ' selected, so "FA" matches "FA - Fattura". With no match, the type stays as
        ' svuotacampitestata set it.
        For Each it As String In cbTipoDoc.Items
            If it.StartsWith(rs.Fields("F_TipoDoc").Value.ToString & " ") Then cbTipoDoc.Text = it
        Next
        ' Each combo and its ID box are set separately. The ID boxes are written directly because
        ' the payment handler is muted during the load.
        cbMandante.SelectedValue = rs.Fields("F_CodMan").Value.ToString
        txtIDMan.Text = rs.Fields("F_CodMan").Value.ToString
        cbCliente.SelectedValue = rs.Fields("F_CodCli").Value.ToString
        txtIDCli.Text = rs.Fields("F_CodCli").Value.ToString
        cbAgente.SelectedValue = rs.Fields("F_CodAge").Value.ToString
        txtIDAge.Text = rs.Fields("F_CodAge").Value.ToString
        cbPagamento.SelectedValue = rs.Fields("F_CodPag").Value.ToString
        txtIDPag.Text = rs.Fields("F_CodPag").Value.ToString
        ' A stored 0 means none was chosen, and the combo is left with no selection.
        If Val(rs.Fields("F_iddvet").Value.ToString) <> 0 Then cbStagione.SelectedValue = rs.Fields("F_iddvet").Value.ToString
        If Val(rs.Fields("F_IDVet").Value.ToString) <> 0 Then cbSpedizione.SelectedValue = rs.Fields("F_IDVet").Value.ToString
        txtIDSped.Text = rs.Fields("F_IDVet").Value.ToString
        txtIDDest.Text = rs.Fields("F_IDDest").Value.ToString
        txtNoteOrd.Text = rs.Fields("F_NoteFat").Value.ToString
        ' Amounts are shown with two decimals and the group separators of the current culture.
        txtNettoMerce.Text = Format(Numero(rs.Fields("F_totalemerce").Value.ToString), "N2")
        txtTotImponibile.Text = Format(Numero(rs.Fields("F_imponibile").Value.ToString), "N2")
        txtTotIva.Text = Format(Numero(rs.Fields("F_iva").Value.ToString), "N2")
        txtTotTotale.Text = Format(Numero(rs.Fields("F_Totalefat").Value.ToString), "N2")
        txtTotTrasporto.Text = Format(Numero(rs.Fields("F_SpeseTrasporto").Value.ToString), "N2")
        txtIvaTrasp.Text = rs.Fields("F_PercIvaST").Value.ToString
        txtTotSpese.Text = Format(Numero(rs.Fields("F_Spese").Value.ToString), "N2")
        txtIvaSpese.Text = rs.Fields("F_PercIvaSpese").Value.ToString
        txtTotSconto.Text = Format(Numero(rs.Fields("F_ScontoCassa").Value.ToString), "N2")
        rs.Close()
        ' Lines are read in df_idriga order and added in the column layout that cmdIns_Click also
        ' uses.
        rs.Open(ComandoSql(cn, "select * from dettfatture where idfat=? order by df_idriga", IdFattura), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do While Not rs.EOF
            DettOrdine.Rows.Add(rs.Fields("df_idriga").Value.ToString, rs.Fields("df_codart").Value.ToString, rs.Fields("df_Descrizione").Value.ToString, rs.Fields("df_um").Value.ToString, rs.Fields("df_Conf").Value.ToString, rs.Fields("df_Nr").Value.ToString, rs.Fields("df_PrzListino").Value.ToString, rs.Fields("df_PercIva").Value.ToString, rs.Fields("df_scontistica").Value.ToString, Format(Numero(rs.Fields("DF_PrzNetto").Value.ToString), "N2"), Format(Numero(rs.Fields("DF_Totale").Value.ToString), "N2"), rs.Fields("df_PercAz").Value.ToString, rs.Fields("df_PercAg").Value.ToString, rs.Fields("df_PercAg1").Value.ToString)
            rs.MoveNext()
        Loop
        rs.Close()
        cn.Close()
        lblNumRigheOrdine.Text = "# Righe: " & DettOrdine.Rows.Count
        ' Price decimals follow the principal of the loaded document.
        frmtDec = NumeroDecimali(txtIDMan.Text)
        ' the payment terms (pareggiato ...) that Salva writes the ledger by
        TrovaDatiPagamento(Val(txtIDPag.Text))
        ' Instalments are looked up with the same keys that Salva uses to delete ledger rows:
        ' date, number, principal, client and two-letter type.
        TrovaDateERateInPartitario(txtDataOrd.Text, txtNumOrdMan.Text, Val(txtIDMan.Text), Val(txtIDCli.Text), Mid(cbTipoDoc.Text, 1, 2))
        ' Loading is finished, so the combo handlers react to the user again.
        ChiusuraOrdine = False
        GroupBox2.Visible = False
        GroupBox3.Visible = False
        Ordine.Visible = True
        GroupBox1.Visible = True
        Ordine.BringToFront()
        cmdModificaOrdine.Enabled = True
        cmdEliminaOrdine.Enabled = True
        ' An empty AzioneCorrente lets txtCodArticolo_TextChanged show suggestions, since only
        ' "modifica" suppresses them.
        AzioneCorrente = ""
        FormAttivo = "FattureM"
    End Sub

    ''' <summary>Warns when the principal already has a document of this type and number in the year.</summary>
    Private Sub txtNumOrdMan_LostFocus(sender As Object, e As EventArgs) Handles txtNumOrdMan.LostFocus
        ' The check runs only when both the number and the principal are filled.
        If txtNumOrdMan.Text = "" Or txtIDMan.Text = "" Then Exit Sub
        Dim cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim cm As New ADODB.Command
        cn.ConnectionString = strConn
        cn.Open()
        cm.ActiveConnection = cn
        ' idfat<>? excludes the document being edited, so reopening one does not warn about
        ' itself. A new document passes Val("") = 0.
        cm.CommandText = "select idfat from fatture where F_CodMan=? and F_NumFat=? and F_TipoDoc=? and year(F_DataFat)=? and idfat<>?"
        ' The five values fill the ? placeholders in order, each passed as a varchar of up to 255
        ' characters.
        For Each v As Object In {txtIDMan.Text, txtNumOrdMan.Text, Mid(cbTipoDoc.Text, 1, 2), Year(txtDataOrd.Value), Val(txtNumOrd.Text)}
            cm.Parameters.Append(cm.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, CStr(v)))
        Next
        rs.Open(cm, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' This is only a warning. Saving is not blocked.
        If Not rs.EOF Then MsgBox("ATTENZIONE ! - Numero documento già presente per la mandante.", MsgBoxStyle.Exclamation)
        rs.Close()
        cn.Close()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        ' Recomputes the instalments on demand. Salva also calls CalcolaScadenze when Lista is
        ' empty.
        CalcolaScadenze()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Runs the new-document handler with the same sender and arguments.
        cmdNuovoOrd_Click(sender, e)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' As frmPreventivo's Button7: shows or hides the totals, giving their room to the lines.
        If GroupBox7.Visible = True Then
            GroupBox7.Visible = False
            ' The grid grows and shrinks by the same GroupBox7 height, so two clicks restore the
            ' original layout.
            DettOrdine.Height = DettOrdine.Height + GroupBox7.Height
        Else
            GroupBox7.Visible = True
            DettOrdine.Height = DettOrdine.Height - GroupBox7.Height
        End If
    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        ' Switches between two fixed layouts that differ by 279 pixels each way: top 284 to 5, box
        ' height 446 to 725, grid 309 to 588.
        If GroupBox4.Top = 284 Then
            GroupBox4.Top = 5
            GroupBox4.Height = 725
            DettOrdine.Height = 588
        Else
            GroupBox4.Top = 284
            GroupBox4.Height = 446
            DettOrdine.Height = 309
        End If
        GroupBox4.BringToFront()
    End Sub

    ''' <summary>Exports the visible list (columns 1-10) to a new Excel workbook.</summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' The progress box is shown and DoEvents lets it paint before the long Excel loop blocks
        ' the UI thread.
        GroupBox11.Visible = True
        GroupBox11.BringToFront()
        Application.DoEvents()
        ' CreateObject late-binds to the installed Excel, and a new workbook receives the data.
        Dim excelApp As Microsoft.Office.Interop.Excel.Application = CreateObject("Excel.Application")
        Dim excelBook As Microsoft.Office.Interop.Excel.Workbook = excelApp.Workbooks.Add(Type.Missing)
        Dim excelSheet As Microsoft.Office.Interop.Excel.Worksheet = CType(excelBook.ActiveSheet, Microsoft.Office.Interop.Excel.Worksheet)
        ' Excel cells are 1-based. Grid columns 1 to 10 go to sheet columns 1 to 10, and column 0,
        ' the id, is not exported.
        For c As Integer = 1 To 10
            excelSheet.Cells(1, c).Value = GridListaOrdini.Columns(c).HeaderText
        Next
        ' Math.Max keeps Maximum at least 1 when the list is empty.
        PB1.Maximum = Math.Max(GridListaOrdini.Rows.Count, 1)
        ' Grid row r goes to sheet row r + 2, under the header row 1.
        For r As Integer = 0 To GridListaOrdini.Rows.Count - 1
            For c As Integer = 1 To 10
                excelSheet.Cells(r + 2, c).Value = GridListaOrdini.Rows(r).Cells(c).Value
            Next
            PB1.Value = r + 1
        Next
        GroupBox11.Visible = False
        ' Excel is shown and handed to the user. The workbook is not saved here.
        excelApp.Visible = True
        excelApp.UserControl = True
    End Sub

    ''' <summary>
    ''' Clearing a filter combo's text also clears its hidden ID box. The SelectedValueChanged
    ''' handler below sets the ID when an item is picked.
    ''' </summary>
    Private Sub cbMan_LostFocus(sender As Object, e As EventArgs) Handles cbMan.LostFocus
        If cbMan.Text = "" Then txtIDMan1.Text = ""
    End Sub

    Private Sub cbMan_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbMan.SelectedValueChanged
        If cbMan.SelectedIndex >= 0 Then txtIDMan1.Text = cbMan.SelectedValue.ToString
    End Sub

    Private Sub cbCli_LostFocus(sender As Object, e As EventArgs) Handles cbCli.LostFocus
        If cbCli.Text = "" Then txtIDCli1.Text = ""
    End Sub

    Private Sub cbCli_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbCli.SelectedValueChanged
        If cbCli.SelectedIndex >= 0 Then txtIDCli1.Text = cbCli.SelectedValue.ToString
    End Sub

    Private Sub cbAge_LostFocus(sender As Object, e As EventArgs) Handles cbAge.LostFocus
        If cbAge.Text = "" Then txtIDAge1.Text = ""
    End Sub

    Private Sub cbAge_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbAge.SelectedValueChanged
        If cbAge.SelectedIndex >= 0 Then txtIDAge1.Text = cbAge.SelectedValue.ToString
    End Sub

    Private Sub cbMandante_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbMandante.SelectedValueChanged
        ' Changing the principal also resets frmtDec, the number of price decimals used when
        ' suggestions are listed.
        If cbMandante.SelectedIndex >= 0 Then
            txtIDMan.Text = cbMandante.SelectedValue.ToString
            frmtDec = NumeroDecimali(txtIDMan.Text)
        End If
    End Sub

    Private Sub cbCliente_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbCliente.SelectedValueChanged
        If cbCliente.SelectedIndex >= 0 Then txtIDCli.Text = cbCliente.SelectedValue.ToString
    End Sub

    ''' <summary>The destinations button turns green when the client has destinations.</summary>
    Private Sub cbCliente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbCliente.SelectedIndexChanged
        ' During a load, the destinations lookup is skipped.
        If ChiusuraOrdine Then Exit Sub
        If IsNumeric(txtIDMan.Text) And IsNumeric(txtIDCli.Text) Then
            Dim cn As New ADODB.Connection
            Dim rs As New ADODB.Recordset
            cn.Open(strConn)
            rs.Open(ComandoSql(cn, "select * from destinazioni where codcli=?", CLng(txtIDCli.Text)), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' Any destination row for the client colours the button GreenYellow, and none leaves
            ' it LightGray.
            Destinazioni.BackColor = If(rs.EOF, Color.LightGray, Color.GreenYellow)
            rs.Close()
            cn.Close()
        End If
    End Sub

    Private Sub cbAgente_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbAgente.SelectedValueChanged
        If cbAgente.SelectedIndex >= 0 Then txtIDAge.Text = cbAgente.SelectedValue.ToString
    End Sub

    Private Sub cbPagamento_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbPagamento.SelectedValueChanged
        ' During a load the handler is skipped, and the loader writes txtIDPag itself.
        If ChiusuraOrdine Then Exit Sub
        If cbPagamento.SelectedIndex >= 0 Then txtIDPag.Text = cbPagamento.SelectedValue.ToString
    End Sub

    Private Sub cbSpedizione_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbSpedizione.SelectedValueChanged
        If cbSpedizione.SelectedIndex >= 0 Then txtIDSped.Text = cbSpedizione.SelectedValue.ToString
        ' The free-port button is shown only when the shipping text is exactly "PORTO FRANCO".
        cmdPortoFranco.Visible = (cbSpedizione.Text = "PORTO FRANCO")
    End Sub

    Private Sub cmdApplicaSpesa_Click(sender As Object, e As EventArgs) Handles cmdApplicaSpesa.Click
        CalcolaTotaliOrdine3()
    End Sub

    Private Sub txtTotSpese_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtTotSpese.Validating
        VerNumeric2(sender, True, 2)
    End Sub

    ''' <summary>F9 on the price: the prices given to the article (frmPrezzi).</summary>
    Private Sub txtPrezzo_KeyUp(sender As Object, e As KeyEventArgs) Handles txtPrezzo.KeyUp
        ' Only F9 opens the price window. Other keys are ignored.
        If e.KeyCode <> Keys.F9 Then Exit Sub
        ' The principal must be numeric because CInt converts it below. An empty code also stops
        ' here.
        If txtCodArticolo.Text = "" Or Not IsNumeric(txtIDMan.Text) Then
            MsgBox("ATTENZIONE ! - Devi specificare il codice dell'articolo, per conoscere i prezzi assegnati.", vbOKOnly + vbCritical)
            Exit Sub
        End If
        Dim frm As New frmPrezzi
        ' The price window opens as an MDI child of frmMain and is shown before its list is loaded
        ' for this article and principal.
        frm.MdiParent = frmMain
        frm.Show()
        frm.CaricaListaPrezziArticolo(txtCodArticolo.Text, CInt(txtIDMan.Text))
    End Sub

End Class
