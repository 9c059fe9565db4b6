' Handles the quote form's actions: save-then-export to PDF, print or email through Salva and
' PreparoDoc, setting a quote's state by hand from the list grid, and turning a quote into an
' order. The state icons write evaso and annullato to the preventivi row of the selected grid
' entry, copy the same values into the grid cells, then repaint each row's status image from those
' cells. Turning a quote into an order finds the next yearly order number, opens a frmOrdine,
' copies header fields and totals into it, then writes the order header and copies each quote line
' into dettordini over one connection.
Imports ADODB
Partial Public Class frmPreventivo
    Inherits System.Windows.Forms.Form

    Private Sub cmdInvia_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub Button15_Click_1(sender As Object, e As EventArgs) Handles Button15.Click
        ' The button only shows this warning; no XLS file is written here.
        MsgBox("ATTENZIONE !!! - Agenzia non abilitata all'utilizzo dell' Export in XLS. Contattaci per maggiori informazioni.", vbCritical + vbOKOnly)
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs)

        ' The PDF step and the state change run only when Salva(True) returns True.
        If Salva(True) = True Then

            ' The text is converted implicitly to Integer, so txtNumOrd must hold a number here.
            Dim NumOrd As Integer = txtNumOrd.Text
            'Siccome se l'ordine e' stato marcato come inviato, ugualmente rigenerando il pdf lo cancellerebbe 
            'decido di NON cambiare lo stato in questo caso
            If EsitoStatoOrdine(NumOrd) <> "inviat" Then AggiornaStatoOrdine(NumOrd, "pdf")

            ' PreparoDoc picks its output from the string: "pdf" here, "stampa" for printing and
            ' "email" for sending.
            PreparoDoc("pdf")

        End If

    End Sub

    Private Sub cmdPDF_MouseHover(sender As Object, e As EventArgs) Handles cmdPDF.MouseHover
        ' ShowAlways lets the tip appear even when the form is not the active window.
        Dim ToolTip1 As New System.Windows.Forms.ToolTip()
        ToolTip1.ShowAlways = True
        ToolTip1.SetToolTip(cmdPDF, "Esporta in formato PDF")
    End Sub

    Private Sub Button15_MouseHover(sender As Object, e As EventArgs) Handles Button15.MouseHover
        Dim ToolTip1 As New System.Windows.Forms.ToolTip()
        ToolTip1.ShowAlways = True
        ToolTip1.SetToolTip(Button15, "Esporta in formato XLS")
    End Sub
    Private Sub Button14_MouseHover(sender As Object, e As EventArgs) Handles Button14.MouseHover
        Dim ToolTip1 As New System.Windows.Forms.ToolTip()
        ToolTip1.ShowAlways = True
        ToolTip1.SetToolTip(Button14, "Esporta in formato CSV")
    End Sub

    Private Sub Button7_MouseHover(sender As Object, e As EventArgs) Handles Button7.MouseHover
        Dim ToolTip1 As New System.Windows.Forms.ToolTip()
        ToolTip1.ShowAlways = True
        ToolTip1.SetToolTip(Button7, "Visiualizza totali ordine")
    End Sub

    ''' <summary>
    ''' Sets the selected quote back to open: evaso 0 and annullato 0.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Dim condiz As String = ""
        Dim conn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim CurrRow As Integer = 0

        conn.ConnectionString = strConn
        conn.Open()

        ' The id comes from the tenth selected cell, while the grid update below uses CurrentRow,
        ' so both must point at the same row; a non-numeric cell makes CLng throw.
        condiz = "select * from preventivi where idordine=" & CLng(GridListaOrdini.SelectedCells(9).Value)
        ' A dynamic cursor with optimistic locking lets the fields be edited and written back by
        ' UpdateBatch; an id with no row leaves the recordset at EOF, where setting a field raises
        ' an error.
        rs.Open(condiz, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs.Fields("evaso").Value = 0
        rs.Fields("annullato").Value = 0
        rs.UpdateBatch(AffectEnum.adAffectAll)
        rs.Close()

        ' The new state goes into the grid cells so the repaint below shows it without reloading
        ' the list.
        CurrRow = GridListaOrdini.CurrentRow.Index
        GridListaOrdini.Rows(CurrRow).Cells("stato").Value = False
        GridListaOrdini.Rows(CurrRow).Cells("annullato").Value = False
        MsgBox("OK - Aggiornamento eseguito con successo.", vbOKOnly + vbInformation)


        ' Annullato takes priority: a row with annullato "True" gets the PictureBox4 image
        ' whatever its stato; otherwise stato "True" gives PictureBox1 and "False" gives
        ' PictureBox2, and any other value keeps the current image.
        For row As Integer = 0 To GridListaOrdini.RowCount - 1

            If GridListaOrdini.Rows(row).Cells("annullato").Value = "True" Then
                GridListaOrdini.Rows(row).Cells("statoimg").Value = PictureBox4.Image
            Else
                If GridListaOrdini.Rows(row).Cells("stato").Value = "True" Then
                    GridListaOrdini.Rows(row).Cells("statoimg").Value = PictureBox1.Image
                End If
                If GridListaOrdini.Rows(row).Cells("stato").Value = "False" Then
                    GridListaOrdini.Rows(row).Cells("statoimg").Value = PictureBox2.Image
                End If
            End If

        Next row

        ' The connection stays open through the repaint and is closed only here.
        conn.Close()

    End Sub

    ''' <summary>
    ''' Marks the selected quote as done: evaso 1 and annullato 0, then the same grid update and
    ''' repaint as PictureBox2_Click.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Dim condiz As String = ""
        Dim conn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim CurrRow As Integer = 0

        conn.ConnectionString = strConn
        conn.Open()

        condiz = "select * from preventivi where idordine=" & CLng(GridListaOrdini.SelectedCells(9).Value)
        rs.Open(condiz, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs.Fields("evaso").Value = 1
        rs.Fields("annullato").Value = 0
        rs.UpdateBatch(AffectEnum.adAffectAll)
        rs.Close()

        CurrRow = GridListaOrdini.CurrentRow.Index
        GridListaOrdini.Rows(CurrRow).Cells("stato").Value = True
        GridListaOrdini.Rows(CurrRow).Cells("annullato").Value = False
        MsgBox("OK - Aggiornamento eseguito con successo.", vbOKOnly + vbInformation)

        For row As Integer = 0 To GridListaOrdini.RowCount - 1

            If GridListaOrdini.Rows(row).Cells("annullato").Value = "True" Then
                GridListaOrdini.Rows(row).Cells("statoimg").Value = PictureBox4.Image
            Else
                If GridListaOrdini.Rows(row).Cells("stato").Value = "True" Then
                    GridListaOrdini.Rows(row).Cells("statoimg").Value = PictureBox1.Image
                End If
                If GridListaOrdini.Rows(row).Cells("stato").Value = "False" Then
                    GridListaOrdini.Rows(row).Cells("statoimg").Value = PictureBox2.Image
                End If
            End If

        Next row

        conn.Close()

    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        MsgBox("Per aggiornare manualmente lo stato di un preventivo, selezionalo e poi fai doppio click sull'icona dello stato che vuoi applicare.", vbInformation + vbOKOnly)
    End Sub

    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click
        CaricaElencoOrdini()
    End Sub

    ''' <summary>
    ''' Returns the highest numOrd of the given mandante in the current calendar year, or 0 when
    ''' there is none; the caller adds 1, so with orders 1 to 17 this year the next is 18, and the
    ''' first order of a new year is 1.
    ''' </summary>
    Function TrovaNumeroOrdine(IDMand As Integer) As Integer

        Dim MaxNum As Integer = 0
        Dim condiz As String = Nothing
        Dim conn As New ADODB.Connection
        Dim rs As New ADODB.Recordset

        conn.ConnectionString = strConn
        conn.Open()

        condiz = "SELECT max(numOrd) FROM ordini WHERE codman=" & CStr(IDMand) & " and year(dataord)=" & CStr(Now.Year)
        rs.Open(condiz, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If Not rs.EOF Then
            ' MAX over no rows still returns one row holding NULL, so the EOF check alone would
            ' not catch an empty year.
            If Not IsDBNull(rs(0).Value) Then MaxNum = rs(0).Value
        End If
        rs.Close()

        TrovaNumeroOrdine = MaxNum

    End Function

    Private Sub cmdTrasforma_Click(sender As Object, e As EventArgs) Handles cmdTrasforma.Click
        Dim res As MsgBoxResult
        Dim Ordine As frmOrdine

        res = MsgBox("Vuoi trasformare questo Preventivo in Ordine ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)

        If res = MsgBoxResult.Yes Then

            txtNum.Visible = True
            ' txtIDMan.Text is converted implicitly to Integer for the lookup.
            txtNum.Text = TrovaNumeroOrdine(txtIDMan.Text) + 1

            Ordine = New frmOrdine
            ' The order form opens as a child window of frmMain.
            Ordine.MdiParent = frmMain
            Ordine.Show()
            ' Nuovo opens the order's entry panel and enables its Salva.
            Ordine.Button6.PerformClick()
            Ordine.Top = 250
            Ordine.txtNumOrdMand.Text = txtNum.Text
            Ordine.txtIDMan.Text = txtIDMan.Text
            Ordine.txtDataOrd.Text = Today
            Ordine.cbMandante.Text = cbMandante.Text
            Ordine.txtIDCli.Text = txtIDCli.Text
            Ordine.EasycbCliente.Text = EasycbCliente.Text
            Ordine.txtIDAge.Text = txtIDAge.Text
            Ordine.cbAgente.Text = cbAgente.Text
            Ordine.txtIDPag.Text = txtIDPag.Text
            Ordine.cbPagamento.Text = cbPagamento.Text
            Ordine.txtIDSped.Text = txtIDSped.Text
            Ordine.cbSpedizione.Text = cbSpedizione.Text
            Ordine.txtTotImponibile.Text = txtTotImponibile.Text
            Ordine.txtTotIva.Text = txtTotIva.Text
            Ordine.txtTotTotale.Text = txtTotTotale.Text
            Ordine.txtTotNr.Text = txtTotNr.Text
            Ordine.txtTotImposte.Text = txtTotImposte.Text
            Ordine.txtTotTrasporto.Text = txtTotTrasporto.Text
            Ordine.txtIvaTrasp.Text = txtIvaTrasp.Text
            Ordine.txtTotSconto.Text = txtTotSconto.Text
            Ordine.txtPercSc.Text = txtPercSc.Text
            ' The order reference names the quote, e.g. quote 12 gives "Rif. Preventivo n. 12 del
            ' " followed by the quote's date text.
            Ordine.txtRifCli.Text = "Rif. Preventivo n. " & txtNumOrdMand.Text & " del " & txtDataOrd.Text
            Ordine.txtNoteOrd.Text = txtNoteOrd.Text
            ' frmOrdine, the order form, has no box for the quote id: the reference above names the quote.
            ' The order header and its lines are written now, as frmOrdine.InserisciRiga writes them for a new order.
            Dim Cn As New ADODB.Connection
            Cn.Open(strConn)
            ' The header is written with zero totals even though the form's totals are copied
            ' above; the placeholders take, in order, mandante, order number, client, today as
            ' DataOrd, and the order form's DataEva.
            ComandoSql(Cn, "INSERT INTO ordini (codman,numOrd,codcli,imponibile,iva,totaleord,DataOrd,DataEva) VALUES (?,?,?,0,0,0,?,?)",
                       txtIDMan.Text, txtNum.Text, txtIDCli.Text, DateMySql(Today), DateMySql(Ordine.txtDataEva.Text)).Execute()
            ' LAST_INSERT_ID is kept per connection, so it must run on this same Cn right after
            ' the insert; it gives the new ordini id shown in the order form.
            Ordine.txtNumOrd.Text = Cn.Execute("Select LAST_INSERT_ID()").Fields(0).Value

            For Each row As DataGridViewRow In DettOrdine.Rows

                ' A clone is added to the order grid because a row that already belongs to one
                ' DataGridView cannot be added to another; the loop fills it with this row's cell
                ' values.
                Dim clone As DataGridViewRow = DirectCast(row.Clone(), DataGridViewRow)

                For n As Integer = 0 To row.Cells.Count - 1
                    clone.Cells(n).Value = row.Cells(n).Value
                Next

                ' INSERT ... SELECT copies the quote line from dettpreventivi by its idriga, held
                ' in cell 0, while the new order id and number come from the parameters; appending
                ' "" turns an empty cell into an empty string.
                ComandoSql(Cn, "INSERT INTO dettordini (IDOrdine,NumOrd,codman,codcli,codart,Descrizione,um,Conf,Qnt,Nr,moltiplicatore,dettaglio,PrzListino,PercIva,PrzNetto,scontistica,totale,PercAz,PercAg,PercAg1,IDTaglia,IDColore) " &
                           "SELECT ?,?,codman,codcli,codart,Descrizione,um,Conf,Qnt,Nr,moltiplicatore,dettaglio,PrzListino,PercIva,PrzNetto,scontistica,totale,PercAz,PercAg,PercAg1,IDTaglia,IDColore FROM dettpreventivi WHERE idriga = ?",
                           Ordine.txtNumOrd.Text, txtNum.Text, row.Cells(0).Value & "").Execute()
                ' Cell 0 of the clone takes the new dettordini id, so the order grid points at
                ' order lines rather than quote lines.
                clone.Cells(0).Value = Cn.Execute("Select LAST_INSERT_ID()").Fields(0).Value.ToString
                Ordine.DettOrdine.Rows.Add(clone)
            Next
            Cn.Close()
        End If
    End Sub

    Private Sub cmdStampa_Click(sender As Object, e As EventArgs) Handles cmdStampa.Click
        If Salva(True) = True Then
            ' As in the PDF handler, txtNumOrd must hold a number for this conversion.
            Dim NumOrd As Integer = txtNumOrd.Text
            PreparoDoc("stampa")

        End If
    End Sub

    Private Sub cmdInvia_Click_1(sender As Object, e As EventArgs) Handles cmdInvia.Click
        Dim res As MsgBoxResult

        ' Nothing is sent unless the save succeeds and the user then confirms.
        If Salva(True) = True Then

            res = MsgBox("Vuoi inviare il preventivo per email ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)

            If res = MsgBoxResult.Yes Then

                PreparoDoc("email")
                ' After the email document is prepared, the overload of cmdInvia_Click with no
                ' arguments is called.
                cmdInvia_Click()

            Else
                Exit Sub
            End If
        End If
    End Sub

    Private Sub Trasporti_Click(sender As Object, e As EventArgs) Handles Trasporti.Click

        ' A LightGreen button means transport is already set: the transport box is shown and the
        ' grid is shrunk to 108 to make room for it.
        If Trasporti.BackColor = Color.LightGreen Then
            GroupBox7.Visible = True
            GroupBox7.Enabled = True
            DettOrdine.Height = 108

            txtTotTrasporto.Focus()
        Else
            Dim frmTras As New frmTrasporti
            frmTras.Show()
            ' Provenienza "P" and Documento = Me tell frmTrasporti which form it was opened from
            ' and give it this form to write back to.
            frmTras.Provenienza = "P"
            frmTras.Documento = Me
            frmTras.BringToFront()

            frmTras.cbMandante.Text = cbMandante.Text
            frmTras.txtIDMandante.Text = txtIDMan.Text
            frmTras.CaricaElencoTrasporti(0)
            frmTras.cmdApplica.Enabled = True
            frmTras.GroupBox3.Visible = False
            ' ImponibileOrdine is set only when the taxable total is filled in; the text is
            ' converted implicitly.
            If txtTotImponibile.Text <> "" Then ImponibileOrdine = txtTotImponibile.Text
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub cmdStampaE_Click(sender As Object, e As EventArgs)
    End Sub

End Class
