Imports ADODB

' Fulfilment of the client's orders into an invoice: the instalment dates (frmFattureM's CalcolaDateERate, into this
' form's grid), the payment fields cleared, the open-orders list (F9), the chosen orders' lines, totals, discount, saving.
Partial Public Class frmEvasionePiu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The instalment computation is frmFattureM's. Passing Lista and txtPrima makes it fill this
    ''' form's grid and first-instalment box.
    ''' </summary>
    Public Sub CalcolaDateERate(ByVal ImportoFattura As Double, ByVal DataDecorrenza As String, ByVal Numrate As Integer, ByVal PrimaRata As Integer, ByVal IntervalloRate As Integer, ByVal MeseEscluso As Integer, ByVal FineMese As String, ByVal IvaSuPR As String, ByVal AQuantiGG As Integer, ByVal TotaleIva As Double)
        frmFattureM.CalcolaDateERate(Lista, txtPrima, ImportoFattura, DataDecorrenza, Numrate, PrimaRata, IntervalloRate, MeseEscluso, FineMese, IvaSuPR, AQuantiGG, TotaleIva)
    End Sub

    ''' <summary>
    ''' Shows the instalments group and empties the instalment list and every payment field, so the
    ''' next payment starts from blank values.
    ''' </summary>
    Private Sub SvuotaCampiFormTipodiPagamento()
        GroupBoxRate.Visible = True
        Lista.Rows.Clear()
        txtDescrizione.Text = ""
        txtCod.Text = ""
        txtNumR.Text = ""
        txtInt.Text = ""
        txtPrima.Text = ""
        chkPareggiato.Checked = False
        txtMeseEscluso.Text = ""
        cbFineMese.Text = ""
        cbIvaPrimaR.Text = ""
        txtAQuantiG.Text = ""
        chkScontoCassa.Checked = False
        txtPercScontoC.Text = ""
    End Sub

    ''' <summary>The client's orders still open (evaso 0) or partly invoiced (evaso 2), as frmInevaso lists them.</summary>
    Public Sub CaricaElencoOrdiniNonEvasi(ByVal CodMan As Integer, ByVal CodCli As Integer)
        Dim Cnn As New ADODB.Connection
        Dim Cmd As New ADODB.Command
        Dim Rs As New ADODB.Recordset
        Cnn.Open(strConn)
        Cmd.ActiveConnection = Cnn
        ' Fully invoiced orders have evaso 1, which cmdSalva sets, so they drop out of this list.
        ' The parameters bind in ? order: principal, then client.
        Cmd.CommandText = "SELECT idordine, numord, dataord, imponibile, codpag, codage, evaso FROM ordini WHERE codman = ? AND codcli = ? AND (evaso = 0 OR evaso = 2) ORDER BY idordine"
        Cmd.Parameters.Append(Cmd.CreateParameter("codman", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, 0, CodMan))
        Cmd.Parameters.Append(Cmd.CreateParameter("codcli", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, 0, CodCli))
        Rs.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        listaOrdini.Rows.Clear()
        ' With no rows, the message is shown and the list group still opens, empty.
        If Rs.EOF Then MsgBox("ATTENZIONE ! - Nessun ordine da evadere.", vbInformation)
        While Not Rs.EOF
            ' Mid keeps only the first 10 characters of the date's text.
            listaOrdini.Rows.Add(Rs.Fields("idordine").Value.ToString, Rs.Fields("numord").Value.ToString, Mid(Rs.Fields("dataord").Value.ToString, 1, 10), Format(Rs.Fields("imponibile").Value, "N2"), Rs.Fields("codpag").Value.ToString, Rs.Fields("codage").Value.ToString, Rs.Fields("evaso").Value.ToString)
            Rs.MoveNext()
        End While
        Rs.Close()
        Cnn.Close()
        ' The status image is set after all rows exist, from the text of the "evaso" cell: "0"
        ' gets PictureBox8's image and "2" gets PictureBox9's.
        For r As Integer = 0 To listaOrdini.RowCount - 1
            If listaOrdini.Rows(r).Cells("evaso").Value = "0" Then listaOrdini.Rows(r).Cells("evasoimg").Value = PictureBox8.Image
            If listaOrdini.Rows(r).Cells("evaso").Value = "2" Then listaOrdini.Rows(r).Cells("evasoimg").Value = PictureBox9.Image
        Next
        GroupBox4.Visible = True
        listaOrdini.Visible = True
        GroupBox4.BringToFront()
    End Sub

    ''' <summary>Imponibile, IVA and total of the invoice from the lines (Importo, Iva %).</summary>
    Private Sub RicalcolaTotali()
        ' The amounts are read as Italian-formatted text. Dots are stripped, then the comma
        ' becomes a dot for Val. For example, "1.234,50" becomes "1234.50", which is 1234.5.
        Dim imp As Double = 0, iva As Double = 0
        For Each r As DataGridViewRow In DettOrdine.Rows
            imp += Val(Replace(Replace(r.Cells(13).Value & "", ".", ""), ",", "."))
            ' VAT is the amount times the rate divided by 100. For example, 1234.5 at a rate of 22
            ' gives 271.59. An empty cell reads as 0 through Val.
            iva += Val(Replace(Replace(r.Cells(13).Value & "", ".", ""), ",", ".")) * Val(Replace(r.Cells(10).Value & "", ",", ".")) / 100
        Next
        ' txtNettoMerce and TextBox2 start equal. cmdApplicaSconto later lowers only TextBox2 to
        ' TextBox4, so the goods total that is saved stays undiscounted.
        txtNettoMerce.Text = Format(imp, "N2")
        TextBox2.Text = Format(imp, "N2")
        TextBox3.Text = Format(iva, "N2")
        TextBox4.Text = Format(imp + iva, "N2")
    End Sub

    ''' <summary>
    ''' Zeroes the quantity to invoice and the amount of every line. cmdSalva skips lines with 0 in
    ''' column 8, so only lines set again through the panel get invoiced.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        For Each r As DataGridViewRow In DettOrdine.Rows
            r.Cells(8).Value = 0
            r.Cells(13).Value = Format(0, "N2")
        Next
        RicalcolaTotali()
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        If DettOrdine.CurrentRow Is Nothing Then Exit Sub
        ' The price is parsed like the grid amounts. The quantity only has its comma replaced, so
        ' a dot in it is taken as the decimal point.
        Dim prz As Double = Val(Replace(Replace(txtPrezzo.Text, ".", ""), ",", "."))
        Dim nr As Double = Val(Replace(txtNR.Text, ",", "."))
        Dim sconti As String = ""
        ' Discounts apply in cascade, each on the price left by the previous one. For example, 100
        ' with 10 and 5 gives 90, then 85.50, and the text "10+5".
        For Each t As TextBox In {txtSc1, txtSc2, txtSc3, txtSc4, txtSc5}
            Dim sc As Double = Val(Replace(t.Text, ",", "."))
            If sc <> 0 Then
                prz = prz - prz * sc / 100
                sconti = sconti & If(sconti = "", "", "+") & t.Text
            End If
        Next
        txtPrzNetto.Text = Format(prz, "N2")
        txtImporto.Text = Format(prz * nr, "N2")
        With DettOrdine.CurrentRow
            .Cells(8).Value = nr
            .Cells(9).Value = txtPrezzo.Text
            ' "0" marks a line without discounts, the same marker that DettOrdine_DoubleClick
            ' reads back.
            .Cells(11).Value = If(sconti = "", "0", sconti)
            .Cells(12).Value = txtPrzNetto.Text
            .Cells(13).Value = txtImporto.Text
        End With
        ' Recomputing overwrites any discount already applied to TextBox2 to TextBox4 with
        ' cmdApplicaSconto.
        RicalcolaTotali()
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        ' Hides the line panel without writing anything back to the line.
        GroupBox5.Visible = False
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        ' Toggles GroupBox6 and brings it on top only when it becomes visible.
        GroupBox6.Visible = Not GroupBox6.Visible
        If GroupBox6.Visible Then GroupBox6.BringToFront()
    End Sub

    Private Sub cmdApplicaSconto_Click(sender As System.Object, e As EventArgs) Handles cmdApplicaSconto.Click
        ' A non-empty discount with RadioButton5 unchecked changes neither taxable nor VAT. Only
        ' the total below is re-summed.
        If txtSconto.Text = "" Then
            ' An empty discount restores the totals recomputed from the lines.
            RicalcolaTotali()
            txtTotSconto.Text = ""
            txtIvaSconto.Text = ""
        ElseIf RadioButton5.Checked = True Then
            ' The percentage cuts both taxable and VAT. For example, 1000 and 220 at 10 give
            ' discounts of 100 and 22, leaving 900, 198 and a total of 1098. Each press works on
            ' the current TextBox2 and TextBox3.
            Dim PercSconto As Double = Numero(txtSconto.Text)
            Dim totimponibile As Double = Numero(TextBox2.Text), totIVA As Double = Numero(TextBox3.Text)
            Dim TotSconto As Double = totimponibile * PercSconto / 100
            Dim TotScontoIVA As Double = totIVA * PercSconto / 100
            txtTotSconto.Text = Format(TotSconto, "N2")
            txtIvaSconto.Text = Format(TotScontoIVA, "N2")
            TextBox2.Text = Format(totimponibile - TotSconto, "###,##0.00")
            TextBox3.Text = Format(totIVA - TotScontoIVA, "###,##0.00")
        End If
        ' In every branch the total is re-summed from the taxable and VAT boxes.
        TextBox4.Text = Format(Numero(TextBox2.Text) + Numero(TextBox3.Text), "###,##0.00")
    End Sub

    Private Sub txtPrezzo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPrezzo.Validating
        ' The decimals allowed for the price are the principal's.
        VerNumeric2(sender, True, NumeroDecimali(cbMandante.SelectedValue))
    End Sub

    ''' <summary>Choosing the client brings the agent and payment of its card with the principal.</summary>
    Private Sub cbCliente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbCliente.SelectedIndexChanged
        ' Concatenating with "" passes a missing selected value as an empty string instead of
        ' Nothing.
        TrovaDatiDaMandCli(cbMandante.SelectedValue & "", cbCliente.SelectedValue & "")
    End Sub

    ''' <summary>The boxes holding the ids of the orders chosen for the invoice.</summary>
    Private ReadOnly Property IDOrdini As TextBox()
        Get
            ' Returns a new array of the same eight boxes on each call. Index i pairs with
            ' txtNumOrd(i+1) in listaOrdini_DoubleClick, which limits an invoice to eight orders.
            Return {txtIDOrd1, txtIDOrd2, txtIDOrd3, txtIDOrd4, txtIDOrd5, txtIDOrd6, txtIDOrd7, txtIDOrd8}
        End Get
    End Property

    ''' <summary>The order double-clicked in the list goes into the first free box of the orders to fulfil.</summary>
    Private Sub listaOrdini_DoubleClick(sender As Object, e As EventArgs) Handles listaOrdini.DoubleClick
        If listaOrdini.CurrentRow Is Nothing Then Exit Sub
        Dim Numeri() As TextBox = {txtNumOrd1, txtNumOrd2, txtNumOrd3, txtNumOrd4, txtNumOrd5, txtNumOrd6, txtNumOrd7, txtNumOrd8}
        Dim IDs() As TextBox = IDOrdini
        ' an order already chosen is not put in again
        If IDs.Any(Function(t) t.Text = listaOrdini.CurrentRow.Cells(0).Value & "") Then Exit Sub
        ' When all eight boxes are full the order is simply not added, and no message is shown.
        For i As Integer = 0 To 7
            If IDs(i).Text = "" Then
                Numeri(i).Text = listaOrdini.CurrentRow.Cells(1).Value
                IDs(i).Text = listaOrdini.CurrentRow.Cells(0).Value
                Exit For
            End If
        Next
    End Sub

    ''' <summary>Inserisci: the lines of the chosen orders into DettOrdine, each with what is still to invoice
    ''' (Nr less the quantity already invoiced), then the totals.</summary>
    Private Sub cmdIns_Click(sender As Object, e As EventArgs) Handles cmdIns.Click
        Dim Cn As New ADODB.Connection
        Dim Rs As New ADODB.Recordset
        Cn.Open(strConn)
        ' The grid is rebuilt from scratch, so quantities and prices edited through the panel are
        ' lost on each press.
        DettOrdine.Rows.Clear()
        For Each t As TextBox In IDOrdini
            If t.Text = "" Then Continue For
            ' One connection serves every order. The single recordset is reopened for each filled
            ' id box and closed before the next.
            Rs.Open(ComandoSql(Cn, "select * from dettordini where idordine = ? order by idriga", CInt(t.Text)), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            While Not Rs.EOF
                Dim fatturato As Double = If(IsDBNull(Rs.Fields("fatturato").Value), 0, Rs.Fields("fatturato").Value)
                ' A null fatturato counts as 0. For example, Nr 10 with 4 already invoiced gives 6
                ' to invoice, and a fully invoiced line comes in as 0.
                Dim nr As Double = Rs.Fields("Nr").Value - fatturato
                ' Column layout used elsewhere: 0 line id, 7 ordered Nr, 8 to invoice, 9 list
                ' price, 10 VAT %, 11 discounts, 12 net price, 13 amount (net times column 8), 18
                ' order id, 19 already invoiced.
                DettOrdine.Rows.Add(Rs.Fields("idriga").Value.ToString, Rs.Fields("codart").Value & "", Rs.Fields("Descrizione").Value & "", Rs.Fields("um").Value & "", Rs.Fields("moltiplicatore").Value & "",
                                    Rs.Fields("Conf").Value & "", Rs.Fields("Qnt").Value & "", Rs.Fields("Nr").Value & "", nr, Format(Rs.Fields("PrzListino").Value, "N2"), Rs.Fields("PercIva").Value & "",
                                    Rs.Fields("scontistica").Value & "", Format(Rs.Fields("PrzNetto").Value, "N2"), Format(Rs.Fields("PrzNetto").Value * nr, "N2"), Rs.Fields("dettaglio").Value & "",
                                    Rs.Fields("PercAz").Value & "", Rs.Fields("PercAg").Value & "", Rs.Fields("PercAg1").Value & "", t.Text, fatturato)
                Rs.MoveNext()
            End While
            Rs.Close()
        Next
        Cn.Close()
        RicalcolaTotali()
        ' Azzera is enabled only when at least one line was loaded.
        Button14.Enabled = DettOrdine.Rows.Count > 0
    End Sub

    ''' <summary>Writes the invoice and its lines as frmFattureM does, its ledger rows (partite) from the instalments,
    ''' the quantity invoiced on each order line, and marks each order fulfilled (evaso 1) or partly (evaso 2).</summary>
    Private Sub cmdSalva_Click(sender As Object, e As EventArgs) Handles cmdSalva.Click
        ' Both checks run before any write, so a refused save leaves the database untouched.
        If TextBox1.Text = "" Then
            MsgBox("Inserire il numero del documento", vbOKOnly + MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtIDPag.Text = "" Then
            MsgBox("Selezionare il pagamento", vbOKOnly + MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim mycn As New ADODB.Connection
        Dim miorec As New ADODB.Recordset
        mycn.ConnectionString = strConn
        mycn.Open()
        ' The recordset is opened only to AddNew the invoice row through it.
        miorec.Open("select * from fatture where idfat=0", mycn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        miorec.AddNew()
        miorec.Fields("F_TipoDoc").Value = "FA"
        miorec.Fields("F_NumFat").Value = TextBox1.Text
        miorec.Fields("F_DataFat").Value = DateTimeF.Value.Date
        miorec.Fields("F_CodMan").Value = cbMandante.SelectedValue
        miorec.Fields("F_CodCli").Value = cbCliente.SelectedValue
        miorec.Fields("F_CodAge").Value = Val(txtIDAge.Text)
        miorec.Fields("F_CodPag").Value = Val(txtIDPag.Text)
        ' With no cbStagione choice, F_iddvet is stored as 0.
        miorec.Fields("F_iddvet").Value = If(cbStagione.SelectedIndex >= 0, cbStagione.SelectedValue, 0)
        miorec.Fields("F_totalemerce").Value = Numero(txtNettoMerce.Text)
        miorec.Fields("F_imponibile").Value = Numero(TextBox2.Text)
        miorec.Fields("F_iva").Value = Numero(TextBox3.Text)
        miorec.Fields("F_Totalefat").Value = Numero(TextBox4.Text)
        miorec.Fields("F_SpeseTrasporto").Value = Numero(txtTotTrasporto.Text)
        miorec.Fields("F_PercIvaST").Value = Numero(txtIvaTrasp.Text)
        miorec.Fields("F_Spese").Value = Numero(txtTotSpese.Text)
        miorec.Fields("F_PercIvaSpese").Value = Numero(txtIvaSpese.Text)
        ' F_ScontoCassa stores the discount amount computed by cmdApplicaSconto, or 0 when it is
        ' empty.
        miorec.Fields("F_ScontoCassa").Value = Numero(txtTotSconto.Text)
        miorec.UpdateBatch(AffectEnum.adAffectAll)
        miorec.Close()
        ' LAST_INSERT_ID is per connection, so it must run on mycn right after the insert. The new
        ' invoice id is kept in txtNumOrd and becomes idfat of every line.
        miorec.Open("Select LAST_INSERT_ID()", mycn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        txtNumOrd.Text = miorec.Fields(0).Value.ToString
        miorec.Close()

        For Each r As DataGridViewRow In DettOrdine.Rows
            ' A line with 0 to invoice gets no invoice line, and its order line is not updated.
            If Numero(r.Cells(8).Value & "") = 0 Then Continue For
            miorec.Open("select * from dettfatture where df_idriga=0", mycn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            miorec.AddNew()
            miorec.Fields("idfat").Value = txtNumOrd.Text
            miorec.Fields("df_codart").Value = r.Cells(1).Value
            miorec.Fields("df_Descrizione").Value = r.Cells(2).Value
            miorec.Fields("df_um").Value = r.Cells(3).Value
            miorec.Fields("df_Conf").Value = Numero(r.Cells(5).Value & "")
            miorec.Fields("df_Qnt").Value = Numero(r.Cells(6).Value & "")
            miorec.Fields("df_Nr").Value = Numero(r.Cells(8).Value & "")
            miorec.Fields("df_dettaglio").Value = r.Cells(14).Value
            miorec.Fields("df_PercIva").Value = Numero(r.Cells(10).Value & "")
            miorec.Fields("df_PrzListino").Value = Numero(r.Cells(9).Value & "")
            miorec.Fields("df_scontistica").Value = r.Cells(11).Value
            miorec.Fields("DF_PrzNetto").Value = Numero(r.Cells(12).Value & "")
            miorec.Fields("DF_Totale").Value = Numero(r.Cells(13).Value & "")
            miorec.Fields("df_PercAz").Value = Numero(r.Cells(15).Value & "")
            miorec.Fields("df_PercAg").Value = Numero(r.Cells(16).Value & "")
            miorec.Fields("df_PercAg1").Value = Numero(r.Cells(17).Value & "")
            miorec.Fields("DF_CodMan").Value = cbMandante.SelectedValue
            miorec.UpdateBatch(AffectEnum.adAffectAll)
            miorec.Close()
            ' Adds the quantity and amount just invoiced to the order line, starting from 0 when
            ' null. The next Inserisci then offers Nr minus the new total.
            ComandoSql(mycn, "UPDATE dettordini SET fatturato = IFNULL(fatturato, 0) + ?, ImpFatturato = IFNULL(ImpFatturato, 0) + ? WHERE idriga = ?",
                       Numero(r.Cells(8).Value & ""), Numero(r.Cells(13).Value & ""), CInt(r.Cells(0).Value)).Execute()
        Next
        For Each t As TextBox In IDOrdini
            ' This runs after all lines are updated, so it sees the new fatturato. The order gets
            ' 2 if any line still has fatturato below Nr, otherwise 1.
            If t.Text <> "" Then ComandoSql(mycn, "UPDATE ordini SET evaso = IF(EXISTS(SELECT 1 FROM dettordini WHERE idordine = ? AND IFNULL(fatturato, 0) < Nr), 2, 1) WHERE idordine = ?", CInt(t.Text), CInt(t.Text)).Execute()
        Next
        mycn.Close()

        ' The ledger rows of the invoice, from the instalments of its payment, as frmFattureM writes them.
        CalcolaScadenze()
        ' The grid's blank new-row line is not counted as an instalment. With no instalments, no
        ' ledger rows are written.
        Dim NumRate As Integer = Lista.Rows.Count - If(Lista.AllowUserToAddRows, 1, 0)
        If NumRate > 0 Then
            ' With Pareggiato checked, the ledger is written as a first row plus the following
            ' rows. Otherwise it is written in a single call. Both take the invoice total from
            ' TextBox4.
            If chkPareggiato.Checked = True Then
                AggPart_PrimaRiga(TextBox1.Text, cbMandante.SelectedValue, "FA", Year(DateTimeF.Value), DateTimeF.Value.Date, Numero(TextBox4.Text), txtIDAge.Text, cbCliente.SelectedValue, txtIDPag.Text, cbPagamento.Text)
                AggPart_SuccRiga(TextBox1.Text, cbMandante.SelectedValue, "FA", NumRate, Year(DateTimeF.Value), DateTimeF.Value.Date, Numero(TextBox4.Text), txtIDAge.Text, cbCliente.SelectedValue, txtIDPag.Text, cbPagamento.Text)
            Else
                AggPart_ConPareggiatoNo(TextBox1.Text, cbMandante.SelectedValue, "FA", Year(DateTimeF.Value), NumRate, Numero(TextBox4.Text), DateTimeF.Value.Date, txtIDAge.Text, cbCliente.SelectedValue, txtIDPag.Text, cbPagamento.Text)
            End If
        End If
        MsgBox("OK ! Documento salvato con successo", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        ' Save is disabled after success, so the same invoice cannot be written twice before
        ' Nuovo.
        cmdSalva.Enabled = False
        cmdNuovo.Enabled = True
    End Sub

    ''' <summary>A double-click on a line fills the panel "Imposta Valori riga selezionata" (quantity to invoice, price,
    ''' discounts, net price, amount) from it and shows it; Calcola writes the values back into the line.</summary>
    Private Sub DettOrdine_DoubleClick(sender As Object, e As EventArgs) Handles DettOrdine.DoubleClick
        If DettOrdine.CurrentRow Is Nothing Then Exit Sub
        With DettOrdine.CurrentRow
            txtNR.Text = .Cells(8).Value & ""
            txtPrezzo.Text = .Cells(9).Value & ""
            ' The discount text is split on "+", and the "0" marker gives no parts. For example,
            ' "10+5" fills txtSc1 and txtSc2 and clears the rest, and parts beyond the fifth are
            ' dropped.
            Dim sconti() As String = Split(If(.Cells(11).Value & "" = "0", "", .Cells(11).Value & ""), "+")
            Dim caselle() As TextBox = {txtSc1, txtSc2, txtSc3, txtSc4, txtSc5}
            For i As Integer = 0 To 4
                caselle(i).Text = If(i < sconti.Length, sconti(i), "")
            Next
            txtPrzNetto.Text = .Cells(12).Value & ""
            txtImporto.Text = .Cells(13).Value & ""
        End With
        ' The panel is shown on top so Calcola can write its values back into this same current
        ' row.
        GroupBox5.Visible = True
        GroupBox5.BringToFront()
    End Sub
End Class
