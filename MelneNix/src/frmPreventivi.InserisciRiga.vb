' Builds and saves quote lines and the quote header for the quote form, working on the preventivi
' and dettPreventivi tables through ADODB. Typing a quantity runs txtQnt_TextChanged, which fills
' the pieces, net price and discounted amount boxes. cmdIns_Click reads those boxes and writes a
' dettPreventivi row, first creating the header when the quote has no id yet, then mirrors the row
' in the DettOrdine grid. The grid's cell indexes (0 line id, 5 package, 6 quantity, 7 pieces, 11
' net price, 12 amount) follow the array built at insert time. Salva later writes the header
' fields and totals for that quote id.
Imports EASendMail
Imports ADODB
Imports FastReport
Imports System.Math
Imports excel = Microsoft.Office.Interop.Excel

Partial Public Class frmPreventivi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds a line to the open quote, or merges it into an existing line with the same article
    ''' code, keeping the database, the grid and the order totals in step.
    ''' </summary>
    Public Sub cmdIns_Click(sender As Object, e As EventArgs) Handles cmdIns.Click

        If txtQnt.Text = "" Then
            MsgBox("Inserire la quantità", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If txtCF.Text = "" Then
            MsgBox("Inserire la confezione", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim ScontiParz As String = Nothing
        Dim SqlArt As String = Nothing
        Dim Sql As String = Nothing
        Dim Conn As New ADODB.Connection
        Dim Rs As New ADODB.Recordset
        Dim RsArt As New ADODB.Recordset

        Dim qnt As Double
        Dim NR As Double
        Dim TotRiga As Double
        Dim PrezzoNetto As Double

        ' The duplicate check runs only for a line that has no id yet; an edited line skips it.
        If txtIDRiga.Text = "0" Or txtIDRiga.Text = "" Then
            Dim trovato As Boolean = False
            For Each row In DettOrdine.Rows
                If txtCodArticolo.Text = row.Cells("DataGridViewTextBoxColumn2").Value Then
                    DettOrdine.ClearSelection()
                    trovato = True
                    DettOrdine.Rows(row.Index).Selected = True
                    DettOrdine.Rows(row.Index).Cells(0).Selected = True
                    DettOrdine.FirstDisplayedScrollingRowIndex = row.Index
                    ' Setting CurrentCell makes the matching row DettOrdine.CurrentRow, which the
                    ' merge code below reads and writes.
                    DettOrdine.CurrentCell = DettOrdine(1, row.Index)
                    Exit For
                End If
            Next
            If trovato Then
                Dim risp As MsgBoxResult = MsgBox("L'articolo è già presente nell'ordine" & vbCrLf & vbCrLf & "Vuoi sommare la quantità (SI)" & vbCrLf & vbCrLf & "oppure aggiungere una nuova riga (NO) ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                If risp = MsgBoxResult.No Then
                    ' Answering No skips the merge and adds the article again as a separate line.
                    GoTo InserisciRiga
                End If
                ' The typed quantity and pieces are added to what the row already holds; the package
                ' stays as it is.
                DettOrdine.CurrentRow.Cells(6).Value = Convert.ToDouble(DettOrdine.CurrentRow.Cells(6).Value) + Convert.ToDouble(txtQnt.Text)
                DettOrdine.CurrentRow.Cells(7).Value = Convert.ToDouble(DettOrdine.CurrentRow.Cells(7).Value) + Convert.ToDouble(txtNR.Text)
                ' The line amount is the net price times the pieces, for example 14 × 30 = 420.
                DettOrdine.CurrentRow.Cells(12).Value = Convert.ToDouble(DettOrdine.CurrentRow.Cells(11).Value) * Convert.ToDouble(DettOrdine.CurrentRow.Cells(7).Value)
                Conn.ConnectionString = strConn
                Conn.Open()
                ' The merged values are written to the stored line whose id is in cell 0; the
                ' package comes unchanged from cell 5.
                Sql = "update dettPreventivi set Qnt =?, Conf =?, Nr =?, totale =? where idriga=?"
                RsArt.Open(ComandoSql(Conn, Sql, CDbl(DettOrdine.CurrentRow.Cells(6).Value), CDbl(DettOrdine.CurrentRow.Cells(5).Value), CDbl(DettOrdine.CurrentRow.Cells(7).Value), CDbl(DettOrdine.CurrentRow.Cells(12).Value), CLng(DettOrdine.CurrentRow.Cells(0).Value)), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                Conn.Close()

                svuotacampidettaglio()
                txtCodArticolo.Text = Nothing
                txtDesArticolo.Text = Nothing
                txtCodArticolo.Focus()
                CalcolaTotaliOrdine()
                Exit Sub

            End If
        End If
        ' When InserisciArticolo is set, InserisciArticoloNuovoInListino runs before the line is
        ' stored.
        If InserisciArticolo = True Then InserisciArticoloNuovoInListino()
        ' A line that already has an id is handed to ModificaRigaSelezionata and is not inserted
        ' again.
        If txtIDRiga.Text <> "0" And txtIDRiga.Text <> "" Then
            ModificaRigaSelezionata()
            Exit Sub
        End If
InserisciRiga:

        Conn.ConnectionString = strConn
        Conn.Open()

        ' The header is created once per quote: only while there is no quote id and a mandante is
        ' chosen.
        If txtNumOrd.Text = "" And txtIDMan.Text <> "" Then
            ' l'ordine non è ancora stato inizializzato
            Conn.BeginTrans()
            ' Numbering restarts for each mandante and year of the order date: if the highest
            ' number found is 7 the new quote gets 8, and with none found it gets 1.
            Sql = "SELECT max(numOrd) FROM preventivi WHERE codman=" & CLng(txtIDMan.Text) & " AND year(dataord) = " & Year(txtDataOrd.Text)
            Rs.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If IsDBNull(Rs.Fields(0).Value) Then
                txtNumOrdMand.Text = 1
            Else
                txtNumOrdMand.Text = Rs.Fields(0).Value + 1
            End If
            Rs.Close()
            Sql = "INSERT INTO preventivi (codman,numOrd) VALUES (" & CLng(txtIDMan.Text) & "," & CLng(txtNumOrdMand.Text) & ")"
            Rs.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            ' LAST_INSERT_ID on the same connection returns the key of the header just inserted;
            ' it becomes txtNumOrd, the quote id written into each line's IDOrdine and used by
            ' Salva.
            Sql = "Select LAST_INSERT_ID()"
            Rs.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            txtNumOrd.Text = Rs.Fields(0).Value
            Rs.Close()
            ' With no key returned, the header insert is rolled back and no line is written.
            If txtNumOrd.Text = "" Then
                MsgBox("Errore durante la generazione del preventivo", MsgBoxStyle.Critical)
                Conn.RollbackTrans()
                Exit Sub
            End If
            Conn.CommitTrans()
        End If
        If txtIDRiga.Text = "" Then
            txtIDRiga.Text = 0
        End If
        ' Id 0 opens the table and appends a new record; any other id opens just that record for
        ' editing.
        If txtIDRiga.Text = 0 Then
            SqlArt = "select * from dettPreventivi"
        Else
            SqlArt = "select * from dettPreventivi where idriga=" & CLng(txtIDRiga.Text)
        End If
        ' The line write stays inside this transaction until the commit after the grid is updated.
        Conn.BeginTrans()
        RsArt.Open(SqlArt, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If txtIDRiga.Text = 0 Then
            RsArt.AddNew()
        End If
        RsArt.Fields("IDOrdine").Value = txtNumOrd.Text
        RsArt.Fields("NumOrd").Value = txtNumOrdMand.Text
        RsArt.Fields("codman").Value = txtIDMan.Text
        RsArt.Fields("codcli").Value = txtIDCli.Text
        RsArt.Fields("codart").Value = txtCodArticolo.Text
        RsArt.Fields("Descrizione").Value = txtDesArticolo.Text
        RsArt.Fields("um").Value = cbUM.Text
        RsArt.Fields("Conf").Value = txtCF.Text
        RsArt.Fields("Qnt").Value = txtQnt.Text
        RsArt.Fields("Nr").Value = txtNR.Text

        ' With the multiplier box hidden, the stored multiplier is 1.
        If txtMolt.Visible = False Then txtMolt.Text = 1
        RsArt.Fields("moltiplicatore").Value = txtMolt.Text
        If optOmaggio.Checked Then
            RsArt.Fields("Dettaglio").Value = "OMAGGIO"
            txtNoteR.Text = "OMAGGIO"
        Else
            RsArt.Fields("Dettaglio").Value = Nothing
        End If
        ' The second test clears Dettaglio only when neither option is checked, so an OMAGGIO mark
        ' set above is kept.
        If optScontoM.Checked Then
            RsArt.Fields("Dettaglio").Value = "SCONTO MERCE"
            txtNoteR.Text = "SCONTO MERCE"
        ElseIf Not optOmaggio.Checked Then
            RsArt.Fields("Dettaglio").Value = Nothing
        End If


        ' PrzListino is written again after the price may have been zeroed for a free or
        ' goods-discount line.
        RsArt.Fields("PrzListino").Value = txtPrezzo.Text

        If txtSc1.Text = "" Then txtSc1.Text = 0
        If txtSc2.Text = "" Then txtSc2.Text = 0
        If txtSc3.Text = "" Then txtSc3.Text = 0
        If txtSc4.Text = "" Then txtSc4.Text = 0
        If txtSc5.Text = "" Then txtSc5.Text = 0
        ' Free and goods-discount lines are stored with zero VAT, price, amount and discounts.
        If optOmaggio.Checked = True Or optScontoM.Checked = True Then
            ScontiParz = 0
            txtPercIva.Text = 0
            txtPrezzo.Text = 0
            txtImporto.Text = 0
        Else
            ' Discounts are joined only while each one is non-zero: 10, 5, 0, 3 gives "10+5", and
            ' a later discount after a zero is dropped.
            If txtSc1.Text <> 0 Then
                ScontiParz = txtSc1.Text
                If txtSc2.Text <> 0 Then
                    ScontiParz = txtSc1.Text & "+" & txtSc2.Text
                    If txtSc3.Text <> 0 Then
                        ScontiParz = ScontiParz & "+" & txtSc3.Text
                        If txtSc4.Text <> 0 Then
                            ScontiParz = ScontiParz & "+" & txtSc4.Text
                            If txtSc5.Text <> 0 Then
                                ScontiParz = ScontiParz & "+" & txtSc5.Text
                            End If
                        End If
                    End If
                End If

            End If

        End If

        ' When the first discount is 0 the text is still unset here, and it is stored as "0".
        If ScontiParz = "" Then ScontiParz = 0

        RsArt.Fields("PercIva").Value = txtPercIva.Text
        RsArt.Fields("PrzListino").Value = txtPrezzo.Text

        RsArt.Fields("scontistica").Value = ScontiParz
        RsArt.Fields("totale").Value = txtImporto.Text
        ' Pieces and amount come from the boxes filled by txtQnt_TextChanged, already after
        ' discounts.
        NR = txtNR.Text
        TotRiga = txtImporto.Text
        qnt = NR * TotRiga
        ' Net unit price is the line amount divided by the pieces, for example 90 / 12 = 7.5. With
        ' 0 pieces the net price stays 0.
        If NR <> 0 Then PrezzoNetto = TotRiga / NR
        RsArt.Fields("PrzNetto").Value = PrezzoNetto
        If txtPercAz.Text <> "" Then
            RsArt.Fields("PercAz").Value = txtPercAz.Text
        Else
            RsArt.Fields("PercAz").Value = 0
        End If
        If txtPercAg.Text <> "" Then
            RsArt.Fields("PercAg").Value = txtPercAg.Text
        Else
            RsArt.Fields("PercAg").Value = 0
        End If
        If txtPercAg1.Text <> "" Then
            RsArt.Fields("PercAg1").Value = txtPercAg1.Text
        Else
            RsArt.Fields("PercAg1").Value = 0
        End If
        RsArt.UpdateBatch()
        RsArt.Close()
        ' The new line's database key is read back so the grid row carries it in cell 0, as the
        ' merge path expects.
        Sql = "Select LAST_INSERT_ID()"
        RsArt.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        txtIDRiga.Text = RsArt.Fields(0).Value
        RsArt.Close()
        ' The values follow the grid's column order, which the merge path relies on by cell index.
        DettOrdine.Rows.Insert(DettOrdine.RowCount, New String() {txtIDRiga.Text, txtCodArticolo.Text, txtDesArticolo.Text, cbUM.Text, txtMolt.Text, txtCF.Text, txtQnt.Text, txtNR.Text, txtPrezzo.Text, txtPercIva.Text, ScontiParz, PrezzoNetto, txtImporto.Text, txtNoteR.Text, txtPercAz.Text, txtPercAg.Text, txtPercAg1.Text})
        ' The row object is kept because the sort below changes its index.
        Dim nuovaRiga As DataGridViewRow = DettOrdine.Rows(DettOrdine.RowCount - 1)

        svuotacampidettaglio()
        txtCodArticolo.Text = Nothing
        txtDesArticolo.Text = Nothing
        Button4.Enabled = True
        ' Resetting the id to 0 makes the next insert add a fresh line.
        txtIDRiga.Text = 0
        txtCodArticolo.Tag = ""
        lblNumRigheOrdine.Text = DettOrdine.Rows.Count
        If DataGridView1.Visible Then
            DataGridView1.Focus()
        Else
            txtCodArticolo.Focus()
        End If
        Button1.BackColor = Color.LightGray

        Conn.CommitTrans()
        Conn.Close()
        ' Rows are sorted by the id column, so they appear in insert order.
        DettOrdine.Sort(Me.DettOrdine.Columns(0), System.ComponentModel.ListSortDirection.Ascending)

        ' Scrolling uses the row's index after the sort.
        DettOrdine.FirstDisplayedScrollingRowIndex = nuovaRiga.Index
        nuovaRiga.Selected = True
        CalcolaTotaliOrdine()
    End Sub
    ''' <summary>
    ''' Enter is consumed and moves focus to the insert button, so the line can be added from the
    ''' keyboard.
    ''' </summary>
    Private Sub txtQnt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQnt.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            cmdIns.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A typed point is turned into a comma while entering the price.
    ''' </summary>
    Private Sub txtPrezzo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrezzo.KeyPress
        If e.KeyChar = "." Then e.KeyChar = ","
    End Sub

    ''' <summary>
    ''' Recomputes pieces, amount and net price whenever the quantity changes, from package,
    ''' multiplier, price and the five cascading discounts.
    ''' </summary>
    Private Sub txtQnt_TextChanged(sender As Object, e As EventArgs) Handles txtQnt.TextChanged
        Dim conf As Double
        ' When the box was empty it gets 1, and that value is also used for this pass.
        If txtCF.Text = "" Then txtCF.Text = 1
        conf = txtCF.Text
        Dim qnt As Double
        If txtQnt.Text <> "" Then qnt = txtQnt.Text
        Dim mol As Double
        ' On a single line both statements after Else belong to it, so an empty multiplier box is
        ' set to 1 and 1 is used.
        If txtMolt.Text <> "" Then mol = txtMolt.Text Else txtMolt.Text = 1 : mol = 1
        Dim TotNR As Double
        Dim prezzo As Double
        If txtPrezzo.Text <> "" Then prezzo = txtPrezzo.Text

        ' With package 6, quantity 2 and multiplier 3: multiplier checked gives 36 pieces, package
        ' checked gives 2, otherwise 12.
        If CheckMoltiplicatore.Checked = True Then
            TotNR = conf * qnt * mol
        Else
            If CheckConfezione.Checked Then
                TotNR = qnt
            Else
                TotNR = conf * qnt
            End If

        End If
        txtNR.Text = TotNR

        txtPrzNetto.Text = Format(TotNR * prezzo, "N" & frmtDec)
        ' The gross amount is formatted to three decimals and read back as the base for the
        ' discounts.
        txtImporto.Text = Format(TotNR * prezzo, "N3")

        Dim sconto1 As Double = 0
        Dim sconto2 As Double = 0
        Dim sconto3 As Double = 0
        Dim sconto4 As Double = 0
        Dim sconto5 As Double = 0

        Dim valsconto1 As Double = 0
        Dim valsconto2 As Double = 0
        Dim valsconto3 As Double = 0
        Dim valsconto4 As Double = 0
        Dim valsconto5 As Double = 0

        Dim imponibile As Double = txtImporto.Text
        ' Each discount applies to what is left after the previous one: 100 with 10% then 5% gives
        ' 90, then 85.5, not 85.
        If txtSc1.Text <> "" Then
            sconto1 = txtSc1.Text
            valsconto1 = imponibile * sconto1 / 100
            imponibile = imponibile - valsconto1
        End If
        If txtSc2.Text <> "" Then
            sconto2 = txtSc2.Text
            valsconto2 = imponibile * sconto2 / 100
            imponibile = imponibile - valsconto2
        End If
        If txtSc3.Text <> "" Then
            sconto3 = txtSc3.Text
            valsconto3 = imponibile * sconto3 / 100
            imponibile = imponibile - valsconto3
        End If
        If txtSc4.Text <> "" Then
            sconto4 = txtSc4.Text
            valsconto4 = imponibile * sconto4 / 100
            imponibile = imponibile - valsconto4
        End If
        If txtSc5.Text <> "" Then
            sconto5 = txtSc5.Text
            valsconto5 = imponibile * sconto5 / 100
            imponibile = imponibile - valsconto5
        End If
        ' Net price per piece; with 0 pieces it is left as it was.
        If TotNR <> 0 Then txtPrzNetto.Text = Format(imponibile / TotNR, "N" & frmtDec)
        ' The box ends up holding the amount after all discounts, the value cmdIns_Click stores as
        ' the line total.
        txtImporto.Text = Format(imponibile, "N3")
    End Sub

    ''' <summary>
    ''' The save button runs the full save, with the confirmation message and the button changes.
    ''' </summary>
    Private Sub SalvaOrdine_Click(sender As Object, e As EventArgs) Handles cmdSalvaOrdine.Click
        Salva(False)
    End Sub
    ''' <summary>
    ''' Writes the header fields and totals of the current quote; returns True only when the record
    ''' was written.
    ''' </summary>
    Private Function Salva(SoloSalva As Boolean) As Boolean
        Salva = False
        Dim Conn As New ADODB.Connection
        Try

            ' A missing mandante, client, agent or payment stops the save before the connection is
            ' opened, so Finally finds it closed.
            If txtIDMan.Text = Nothing Then
                MsgBox("Selezionare la mandante", MsgBoxStyle.Exclamation)
                Exit Function
            End If
            If txtIDCli.Text = Nothing Then
                MsgBox("Selezionare il cliente", MsgBoxStyle.Exclamation)
                Exit Function
            End If
            If txtIDAge.Text = Nothing Then
                MsgBox("Selezionare l'agente", MsgBoxStyle.Exclamation)
                Exit Function
            End If
            If txtIDPag.Text = Nothing Then
                MsgBox("Selezionare il pagamento", MsgBoxStyle.Exclamation)
                Exit Function
            End If
            Dim Sql As String = Nothing
            Dim Rs As New ADODB.Recordset
            Dim Rs1 As New ADODB.Recordset
            Conn.ConnectionString = strConn
            Conn.Open()
            ' The header row is found by txtNumOrd, the key set when the header was created.
            Sql = "select * from preventivi where idordine=" & CLng(txtNumOrd.Text)
            Rs.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Rs.Fields("NumOrd").Value = txtNumOrdMand.Text
            Rs.Fields("codman").Value = txtIDMan.Text
            If txtDataOrd.Text <> "" Then Rs.Fields("DataOrd").Value = DateMySql(txtDataOrd.Text)
            If txtDataEva.Text <> "" Then Rs.Fields("DataEva").Value = DateMySql(txtDataEva.Text)
            Rs.Fields("codcli").Value = txtIDCli.Text
            Rs.Fields("codage").Value = txtIDAge.Text
            Rs.Fields("codpag").Value = txtIDPag.Text
            Rs.Fields("noteord").Value = txtNoteOrd.Text
            Rs.Fields("imponibile").Value = txtTotImponibile.Text
            Rs.Fields("iva").Value = txtTotIva.Text
            Rs.Fields("totaleord").Value = txtTotTotale.Text
            ' Each empty total box is stored as 0.
            If txtTotNr.Text = "" Then
                Rs.Fields("imponibiles").Value = 0
            Else
                Rs.Fields("imponibiles").Value = txtTotNr.Text
            End If
            If txtTotSconto.Text = "" Then
                Rs.Fields("scontocassa").Value = 0
            Else
                Rs.Fields("scontocassa").Value = txtTotSconto.Text
            End If
            If txtTotImposte.Text = "" Then
                Rs.Fields("ivas").Value = 0
            Else
                Rs.Fields("ivas").Value = txtTotImposte.Text
            End If
            If txtTotTrasporto.Text = "" Then
                Rs.Fields("SpeseTrasporto").Value = 0
            Else
                Rs.Fields("SpeseTrasporto").Value = txtTotTrasporto.Text
            End If
            If txtIvaTrasp.Text = "" Then
                Rs.Fields("PercIvaST").Value = 0
            Else
                Rs.Fields("PercIvaST").Value = txtIvaTrasp.Text
            End If
            If txtPercSc.Text = "" Then
                Rs.Fields("idrein").Value = 0
            Else
                Rs.Fields("idrein").Value = txtPercSc.Text
            End If
            ' A gray destination button sets the destination to 0; the field is written again from
            ' txtIDDest below.
            If Destinazioni.BackColor = Color.LightGray Then
                Rs.Fields("iddest").Value = 0
            End If
            If Destinazioni.BackColor = Color.GreenYellow Then
                Dim risposta As MsgBoxResult = MsgBox("Esiste destinazione diversa - Vuoi assegnarla ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                ' Yes opens the destination list and leaves without writing; the user saves again afterwards.
                If risposta = MsgBoxResult.Yes Then
                    Destinazioni_Click(Me, EventArgs.Empty)
                    Exit Function
                End If
            End If
            ' An empty destination or carrier id is stored as 0, and the box is set to 0 too.
            If txtIDDest.Text = "" Then
                txtIDDest.Text = 0
                Rs.Fields("iddest").Value = 0
            Else
                Rs.Fields("iddest").Value = txtIDDest.Text
            End If
            If txtIDSped.Text = "" Then
                txtIDSped.Text = 0
                Rs.Fields("idvet").Value = 0
            Else
                Rs.Fields("idvet").Value = txtIDSped.Text
            End If
            Rs.UpdateBatch()
            Rs.Close()
            ' With SoloSalva set, the function returns True without the message and without
            ' changing the buttons.
            If SoloSalva = True Then
                Salva = True
                Exit Function
            End If
            MsgBox("OK - Preventivo salvato con successo.", MsgBoxStyle.Information)
            cmdSalvaOrdine.Enabled = False
            ' After a full save the save button is disabled and the evade and new-quote buttons
            ' are enabled.
            cmdEvadi.Enabled = True
            cmdNuovoOrd.Enabled = True

            Salva = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' The connection is closed on every exit path where it was opened.
            If Conn.State <> ADODB.ObjectStateEnum.adStateClosed Then Conn.Close()
        End Try


    End Function

End Class
