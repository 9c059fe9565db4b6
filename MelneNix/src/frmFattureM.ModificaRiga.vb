' Editing and article lookup for one detail line of an invoice form, all through ADODB against the
' connection string strConn. ModificaRigaSelezionata reads the line editor's text boxes, writes
' them to the dettfatture row named by txtIDRiga, mirrors them into the current DettOrdine grid
' row, then writes the recalculated totals to the fatture header and recomputes the instalments.
' Typing in txtCodArticolo fills DataGridView1 with matching price-list articles. Pressing Enter
' there takes the selected grid row into the editor, or calls TrovaArticolo when the grid is
' empty.
Imports ADODB

Partial Public Class frmFattureM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the edited line in one connection. The line is written first, then the screen totals
    ''' are recalculated, and only then are the fatture header totals written, because those are
    ''' read from the total boxes after CalcolaTotaliOrdine.
    ''' </summary>
    Private Sub ModificaRigaSelezionata()
        Dim sc As String = vbNullString
        Dim sql As String = vbNullString
        Dim sqlfatrh As String = vbNullString
        Dim rh As New ADODB.Connection
        Dim rhsc As New ADODB.Recordset
        Dim rhfat As New ADODB.Recordset

        ' Empty boxes become 0 so the later numeric comparisons such as txtSc1.Text <> 0 and the
        ' Double conversions do not fail on empty text.
        If txtSc1.Text = "" Then
            txtSc1.Text = 0
        End If

        If txtSc2.Text = "" Then
            txtSc2.Text = 0
        End If

        If txtSc3.Text = "" Then
            txtSc3.Text = 0
        End If

        If txtSc4.Text = "" Then
            txtSc4.Text = 0
        End If

        If txtSc5.Text = "" Then
            txtSc5.Text = 0
        End If

        If txtPercAg.Text = "" Then
            txtPercAg.Text = 0
        End If


        If txtPercAz.Text = "" Then
            txtPercAz.Text = 0
        End If

        If txtPercAg1.Text = "" Then
            txtPercAg1.Text = 0
        End If

        ' The connection is opened outside the Try, and the Finally below closes it whether the
        ' line or the header update fails.
        rh.ConnectionString = strConn
        rh.Open()
        Try
        ' txtIDRiga must hold a number, or CLng throws before anything is written.
        sql = "select * from dettfatture where df_idriga=" & CLng(txtIDRiga.Text)
        rhsc.Open(sql, rh, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        rhsc.Fields("df_codart").Value = txtCodArticolo.Text


        rhsc.Fields("df_Descrizione").Value = txtDesArticolo.Text

        rhsc.Fields("df_um").Value = cbUM.Text
        rhsc.Fields("df_Conf").Value = txtCF.Text
        rhsc.Fields("df_Qnt").Value = txtQnt.Text
        rhsc.Fields("df_Nr").Value = txtNR.Text
        ' The two option branches only decide what txtNoteR holds. df_dettaglio is overwritten
        ' with the note text a few lines below, so it always ends up equal to txtNoteR.
        If optOmaggio.Checked = True Then
            rhsc.Fields("df_dettaglio").Value = "OMAGGIO"
            txtNoteR.Text = "OMAGGIO"
        Else
            rhsc.Fields("df_dettaglio").Value = Nothing
        End If

        If optScontoM.Checked = True Then
            rhsc.Fields("df_dettaglio").Value = "SCONTO MERCE"
            txtNoteR.Text = "SCONTO MERCE"
        Else
            rhsc.Fields("df_dettaglio").Value = Nothing
        End If

        rhsc.Fields("df_dettaglio").Value = txtNoteR.Text

        ' A free item or goods discount has no VAT rate, price or amount. sc stays Nothing here
        ' and becomes 0 below, because Nothing equals an empty string in VB.
        If optOmaggio.Checked = True Or optScontoM.Checked = True Then
            sc = Nothing
            txtPercIva.Text = 0
            txtPrezzo.Text = 0
            txtImporto.Text = 0
        Else
            ' The "Prz. Netto" marker in the first discount box counts as no discount.
            If txtSc1.Text = "Prz. Netto" Then
                txtSc1.Text = 0
            End If

            ' Discounts are joined only while each box is nonzero. For example, 10, 5, 0 and 3
            ' give "10+5", and the 3 after the zero is dropped.
            If txtSc1.Text <> 0 Then
                sc = txtSc1.Text
                If txtSc2.Text <> 0 Then
                    sc = txtSc1.Text & "+" & txtSc2.Text
                    If txtSc3.Text <> 0 Then
                        sc = sc & "+" & txtSc3.Text
                        If txtSc4.Text <> 0 Then
                            sc = sc & "+" & txtSc4.Text
                            If txtSc5.Text <> 0 Then
                                sc = sc & "+" & txtSc5.Text
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If sc = "" Then
            sc = 0
        End If


        rhsc.Fields("df_PercIva").Value = txtPercIva.Text
        rhsc.Fields("df_PrzListino").Value = txtPrezzo.Text
        rhsc.Fields("df_scontistica").Value = sc
        Dim netto As Double

        Dim nr As Double = txtNR.Text
        Dim imp As Double = txtImporto.Text

        ' The net unit price is the amount divided by the piece count, for example 120 / 4 = 30. A
        ' count of 0 leaves the net price at 0.
        If nr <> 0 Then netto = imp / nr
        rhsc.Fields("DF_PrzNetto").Value = netto
        ' When the count is not 0, the total gives back the amount, for example 4 * 30 = 120. A
        ' count of 0 stores 0.
        rhsc.Fields("DF_Totale").Value = nr * netto


        If txtPercAz.Text <> "" Then
            rhsc.Fields("df_PercAz").Value = txtPercAz.Text
        Else
            rhsc.Fields("df_PercAz").Value = 0
        End If

        If txtPercAg.Text <> "" Then
            rhsc.Fields("df_PercAg").Value = txtPercAg.Text
        Else
            rhsc.Fields("df_PercAg").Value = 0
        End If

        If txtPercAg1.Text <> "" Then
            rhsc.Fields("df_PercAg1").Value = txtPercAg1.Text
        Else
            rhsc.Fields("df_PercAg1").Value = 0
        End If

        ' Writes the edited fields of the single row opened above back to dettfatture.
        rhsc.UpdateBatch(AffectEnum.adAffectAll)
        rhsc.Close()

        ' Mirrors the saved values into the grid row the user is editing. Cell 9 shows the net
        ' price rounded to two decimals.
        DettOrdine.CurrentRow.Cells(1).Value = txtCodArticolo.Text
        DettOrdine.CurrentRow.Cells(2).Value = txtDesArticolo.Text
        DettOrdine.CurrentRow.Cells(3).Value = cbUM.Text
        DettOrdine.CurrentRow.Cells(4).Value = txtCF.Text
        DettOrdine.CurrentRow.Cells(5).Value = txtQnt.Text
        DettOrdine.CurrentRow.Cells(5).Value = txtNR.Text
        DettOrdine.CurrentRow.Cells(6).Value = txtPrezzo.Text
        DettOrdine.CurrentRow.Cells(7).Value = txtPercIva.Text
        DettOrdine.CurrentRow.Cells(8).Value = sc
        DettOrdine.CurrentRow.Cells(9).Value = Format(netto, "N2")
        DettOrdine.CurrentRow.Cells(10).Value = txtImporto.Text
        DettOrdine.CurrentRow.Cells(11).Value = txtPercAz.Text
        DettOrdine.CurrentRow.Cells(12).Value = txtPercAg.Text
        DettOrdine.CurrentRow.Cells(13).Value = txtPercAg1.Text
        cmdIns.Enabled = True

        'AGGIORNO IL TOTALE DELL'ORDINE
        CalcolaTotaliOrdine()

        ' The editor is cleared only after the grid and totals have been updated from its values.
        svuotacampidettaglio()
        txtCodArticolo.Text = Nothing
        txtDesArticolo.Text = Nothing

        ' txtNumOrd holds the invoice id. Its header gets the taxable amount, VAT and total that
        ' are now shown on the form.
        sqlfatrh = "select * from fatture where idfat =" & CLng(txtNumOrd.Text)
        rhfat.Open(sqlfatrh, rh, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rhfat.Fields("f_imponibile").Value = txtTotImponibile.Text
        rhfat.Fields("f_iva").Value = txtTotIva.Text
        rhfat.Fields("f_totalefat").Value = txtTotTotale.Text
        rhfat.UpdateBatch(AffectEnum.adAffectAll)
        rhfat.Close()
        Finally
            rh.Close()
        End Try
        ' The row id is cleared after the connection closes, so the next save does not target the
        ' same line.
        txtIDRiga.Text = ""
        svuotacampidettaglio()

        ' An empty box becomes 0 before it is passed to CalcolaDateERate with the new total and
        ' the payment terms.
        If txtAQuantiG.Text = "" Then txtAQuantiG.Text = 0

        CalcolaDateERate(txtTotTotale.Text, txtDataOrd.Text, txtNumR.Text, txtPrima.Text, txtInt.Text, txtMeseEscluso.Text, cbFineMese.Text, cbIvaPrimaR.Text, txtAQuantiG.Text, txtTotIva.Text)


    End Sub

    Private Sub txtCodArticolo_GotFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.GotFocus
        lblF9.Visible = True


    End Sub

    Private Sub txtCodArticolo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodArticolo.KeyPress
        ' Only Enter is handled, and it is swallowed so that no character reaches the box.
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            Dim p As Integer

            DataGridView1.Visible = False
            ButtonChiudiGrid.Visible = False

            ' With no search results, the article is looked up through TrovaArticolo. Otherwise
            ' the selected result is used.
            If DataGridView1.Rows.Count < 1 Then
                TrovaArticolo(True)
            Else
                ' Uses the last entry in SelectedRows, so at least one grid row must be selected.
                ' Cell 1 holds the article code.
                p = DataGridView1.SelectedRows.Count - 1
                txtCodArticolo.Text = DataGridView1.SelectedRows(p).Cells(1).Value.ToString
                CaricaArticolo(txtCodArticolo.Text)
                DataGridView1.Visible = False
                ButtonChiudiGrid.Visible = False
                ' After loading the article, the amount restarts at 0 and focus moves to the
                ' quantity.
                txtImporto.Text = "0"
                txtQnt.Focus()
            End If
        End If

    End Sub

    Private Sub txtCodArticolo_TextChanged(sender As Object, e As EventArgs) Handles txtCodArticolo.TextChanged

        Try
            ' While a line is being edited ("modifica"), typing in the code box does not trigger a
            ' search.
            If AzioneCorrente <> "modifica" Then
                DataGridView1.Rows.Clear()
                If txtCodArticolo.Text = "" Then
                    DataGridView1.Visible = False
                    ButtonChiudiGrid.Visible = False
                    Exit Sub
                Else
                    DataGridView1.Visible = True
                    ButtonChiudiGrid.Visible = True
                    Dim sql As String
                    Dim where As String = ""
                    Dim rsF As New ADODB.Recordset
                    Dim rC As New ADODB.Connection


                    If txtCodArticolo.Text <> "" Then
                        ' Backslashes are doubled and quotes doubled so the typed text works as a
                        ' literal prefix in the LIKE pattern.
                        where = where & " and listino.codicearticolo like '" & Replace(Replace(txtCodArticolo.Text, "\", "\\"), "'", "''") & "%'"
                    End If

                    If txtDesArticolo.Text <> "" Then
                        where = where & " and listino.descrizione like '" & Replace(Replace(txtDesArticolo.Text, "\", "\\"), "'", "''") & "%'"
                    End If


                    sql = "SELECT *"
                    sql = sql & " FROM listino"
                    ' The search is limited to the manufacturer in txtIDMan and returns at most
                    ' 100 articles, one per code, in code order.
                    sql = sql & " WHERE  idman = " & CLng(txtIDMan.Text) & where & " group by codicearticolo order by codicearticolo limit 100"


                    rC.Open(strConn)
                    rsF.Open(sql, rC, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                    ' Processes pending window messages so the grid and button just shown are
                    ' painted before the rows load.
                    Application.DoEvents()

                    ' frmtDec sets the number of decimals used to format the price column.
                    frmtDec = NumeroDecimali(txtIDMan.Text)

                    Dim pr As Double = 0

                    Do While rsF.EOF = False

                        pr = 0

                        Dim listino As String = cbListino.Text

                        ' The string is compared with the numeric cases by VB conversion. The
                        ' values 1 to 4 pick the price column, and any other value leaves the
                        ' price at 0.
                        Select Case listino
                            Case 1
                                pr = (CDbl(rsF.Fields("listinoass").Value.ToString))
                            Case 2
                                pr = (CDbl(rsF.Fields("listinoriv").Value.ToString))
                            Case 3
                                pr = (CDbl(rsF.Fields("listinocli").Value.ToString))
                            Case 4
                                pr = (CDbl(rsF.Fields("listinopub").Value.ToString))
                        End Select

                        ' Each article is appended as one row. The code is in column 1, which the
                        ' Enter handler reads, and the price is formatted with frmtDec decimals.
                        DataGridView1 _
    .Rows.Insert(DataGridView1.Rows.Count, CStr(rsF.Fields("IDMag").Value), rsF.Fields("CodiceArticolo").Value.ToString,
    rsF.Fields("descrizione").Value.ToString, rsF.Fields("unitadimisura").Value.ToString,
    rsF.Fields("moltiplicatore").Value.ToString, CStr(rsF.Fields("quantita").Value),
                     Format(pr, "N" & frmtDec), rsF.Fields("perciva").Value.ToString,
                     rsF.Fields("scontoarticolo1").Value.ToString, rsF.Fields("scontoarticolo2").Value.ToString,
                     rsF.Fields("scontoarticolo3").Value.ToString,
    rsF.Fields("scontoarticolo4").Value.ToString,
    rsF.Fields("scontoarticolo5").Value.ToString, rsF.Fields("soglia").Value.ToString,
                     rsF.Fields("idpos").Value.ToString, rsF.Fields("idcat").Value.ToString)

                        rsF.MoveNext()
                    Loop
                    rsF.Close()
                    rC.Close()
                End If


            End If

        Catch ex As Exception
            ' Any failure, including a non-numeric txtIDMan, is shown as a message and the search
            ' stops.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)


        End Try

    End Sub

    ''' <summary>
    ''' Resets the five discounts, the three percentages and the note, and unchecks both free-item
    ''' options.
    ''' </summary>
    Private Sub svuotacampidettaglioScontiProvv()
        txtSc1.Text = 0
        txtSc2.Text = 0
        txtSc3.Text = 0
        txtSc4.Text = 0
        txtSc5.Text = 0
        txtNoteR.Text = Nothing
        txtPercAz.Text = 0
        txtPercAg.Text = 0
        txtPercAg1.Text = 0
        optOmaggio.Checked = False
        optScontoM.Checked = False

    End Sub

End Class
