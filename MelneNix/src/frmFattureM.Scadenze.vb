' Handles the payment side of an invoice form. It writes a row of totals, percentages and amounts
' into fattprovpag, loads a payment term into the instalment panel, applies a discount to the
' totals, takes an article picked in the search grid, and deletes a document together with its
' linked rows. Instalments follow one path: the button calls CalcolaScadenze, which reloads the
' chosen term through TrovaDatiPagamento (after SvuotaCampiFormTipodiPagamento blanks the panel)
' and reads the refilled boxes. It passes them to CalcolaDateERate, whose shared form writes each
' due date and amount into Lista and uses UltimaRata to settle the last one. Each database method
' opens its own ADODB connection from strConn.
Imports ADODB
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Net.Mail

Partial Public Class frmFattureM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends one row to fattprovpag holding the invoice's key fields, its signed total and the
    ''' three percentage/amount pairs passed in.
    ''' </summary>
    Public Sub AggRiga_FattProvPag(ByVal NumFat As String, ByVal CodMan As String, ByVal tipodoc As String, ByVal Anno As String, ByVal DataFattura As Date, ByVal TotaleFattura As Double, ByVal IDAge As String, ByVal IDCli As String, ByVal idPag As String, ByVal percaz As Double, ByVal percag As Double, ByVal percag1 As Double, ByVal impaz As Double, ByVal impag As Double, ByVal impag1 As Double)
        Dim MySql As String = Nothing
        Dim cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim rs1 As New ADODB.Recordset
        cn.ConnectionString = strConn
        cn.Open()
        MySql = "select * from fattprovpag"
        ' Selecting the whole table only provides a cursor to append to. AddNew followed by
        ' UpdateBatch on this dynamic, optimistic recordset inserts the new row.
        rs.Open(MySql, cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs.AddNew()
        rs.Fields("NumFat").Value = NumFat
        rs.Fields("tipo").Value = Trim(tipodoc)
        rs.Fields("datafat").Value = DataFattura
        rs.Fields("CodMan").Value = CodMan
        rs.Fields("codage").Value = IDAge
        rs.Fields("codcli").Value = IDCli
        rs.Fields("idpagam").Value = idPag
        ' The sign of the total depends on the document type. "FA" stores the absolute value and
        ' any other code stores it negative, so -150 with "FA" becomes 150, and 150 with another
        ' code becomes -150. Trim also matches type codes padded with spaces.
        If Trim(tipodoc) = "FA" Then
            rs.Fields("totimp").Value = Math.Abs(TotaleFattura)
        Else
            rs.Fields("totimp").Value = Math.Abs(TotaleFattura) * -1
        End If
        rs.Fields("mediaAz").Value = percaz
        rs.Fields("mediaAg").Value = percag
        rs.Fields("mediaAg1").Value = percag1
        rs.Fields("impaz").Value = impaz
        rs.Fields("impag").Value = impag
        rs.Fields("impag1").Value = impag1
        rs.UpdateBatch()
        rs.Close()
        cn.Close()
    End Sub

    ''' <summary>
    ''' Fills the payment-term panel from the tabpagamenti row whose codpag matches. An ID of 0
    ''' leaves the panel untouched.
    ''' </summary>
    Public Sub TrovaDatiPagamento(ByVal IDPag As Integer)
        If IDPag = 0 Then
            Exit Sub
        End If
        Me.Show() 'per risolvere Bug in mandante/cliente
        MandanteCliente.Visible = True
        MandanteCliente.BringToFront()
        ' Blanking first means a column that is null in the record leaves its box empty, instead
        ' of keeping the previous term's value.
        SvuotaCampiFormTipodiPagamento()
        Dim Mysql As String
        Dim CN As New ADODB.Connection
        Dim RSPag As New ADODB.Recordset
        Dim RS As New ADODB.Recordset
        Dim s As String = ""
        CN.ConnectionString = strConn
        CN.Open()
        If txtIDPag.Text = "" Then Exit Sub
        ' The SQL is built by concatenation, but IDPag is an Integer, so only a number can reach
        ' the query text.
        Mysql = "select * from tabpagamenti where codpag =" & IDPag
        RSPag.Open(Mysql, CN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If Not RSPag.EOF Then
            If Not IsDBNull(RSPag.Fields("despag").Value) Then txtDescrizione.Text = RSPag.Fields("despag").Value
            If Not IsDBNull(RSPag.Fields("codpag").Value) Then txtCod.Text = RSPag.Fields("codpag").Value
            If Not IsDBNull(RSPag.Fields("numrat").Value) Then txtNumR.Text = RSPag.Fields("numrat").Value
            If Not IsDBNull(RSPag.Fields("int_rata").Value) Then txtInt.Text = RSPag.Fields("int_rata").Value
            If Not IsDBNull(RSPag.Fields("rata_1").Value) Then txtPrima.Text = RSPag.Fields("rata_1").Value
            If Not IsDBNull(RSPag.Fields("paregg").Value) Then
                If RSPag.Fields("paregg").Value = False Then
                    chkPareggiato.Checked = False
                Else
                    chkPareggiato.Checked = True
                End If
            End If
            If Not IsDBNull(RSPag.Fields("mes_es").Value) Then txtMeseEscluso.Text = RSPag.Fields("mes_es").Value
            If Not IsDBNull(RSPag.Fields("fine_m").Value) Then
                ' "S" shows "Si" and anything else shows "No". CalcolaDateERate compares these
                ' texts with "Si".
                If RSPag.Fields("fine_m").Value = "S" Then cbFineMese.Text = "Si" Else cbFineMese.Text = "No"
            End If
            If Not IsDBNull(RSPag.Fields("ivapri").Value) Then
                If RSPag.Fields("ivapri").Value = "S" Then cbIvaPrimaR.Text = "Si" Else cbIvaPrimaR.Text = "No"
            End If
            If Not IsDBNull(RSPag.Fields("ggiva").Value) Then txtAQuantiG.Text = RSPag.Fields("ggiva").Value

            ' A null scontocassa means no cash discount, so the checkbox and the percentage are
            ' cleared. Any stored value, even zero, checks the box.
            If Not IsDBNull(RSPag.Fields("scontocassa").Value) Then
                chkScontoCassa.Checked = True
                txtPercScontoC.Text = RSPag.Fields("scontocassa").Value

            Else
                chkScontoCassa.Checked = False
                txtPercScontoC.Text = Nothing

            End If

        End If
        RSPag.Close()
        CN.Close()
    End Sub

    ''' <summary>
    ''' There are two discount modes. With RadioButton5, txtSconto is a percentage taken off both
    ''' taxable and VAT. With RadioButton6, it is a fixed amount taken off the taxable only.
    ''' </summary>
    Private Sub cmdApplicaSconto_Click(sender As System.Object, e As EventArgs) Handles cmdApplicaSconto.Click
        If RadioButton5.Checked = True And txtSconto.Text <> "" Then
            Dim PercSconto As Double, totimponibile As Double, totIVA As Double, TotSconto As Double, TotScontoIVA As Double
            PercSconto = 0
            TotSconto = 0
            TotScontoIVA = 0
            totimponibile = 0
            totIVA = 0

            ' The discount always starts from the totals recomputed from the lines, so applying it
            ' again replaces it instead of compounding it.
            Dim Sconto As String = txtSconto.Text
            txtSconto.Text = "" : txtTotSconto.Text = ""
            CalcolaTotaliOrdine()
            txtSconto.Text = Sconto
            totimponibile = CDbl(txtTotImponibile.Text)
            totIVA = CDbl(txtTotIva.Text)
            If txtSconto.Text <> "" Then
                PercSconto = CDbl(txtSconto.Text)
                ' Example: taxable 1000, VAT 220 and 10% give a discount of 100 and a VAT discount
                ' of 22, so the totals become 900 + 198 = 1098.
                TotSconto = totimponibile * PercSconto / 100
                TotScontoIVA = totIVA * PercSconto / 100
                txtTotSconto.Text = TotSconto
                txtTotImponibile.Text = totimponibile - TotSconto
                txtTotIva.Text = totIVA - TotScontoIVA
                txtTotSconto.Text = Format(TotSconto, "N2")
            End If

        ElseIf RadioButton6.Checked = True And txtSconto.Text <> "" Then
            Dim ImportoSconto As Double, totimponibile As Double
            ImportoSconto = 0
            totimponibile = 0
            Dim Sconto As String = txtSconto.Text
            txtSconto.Text = "" : txtTotSconto.Text = ""
            CalcolaTotaliOrdine()
            txtSconto.Text = Sconto
            totimponibile = CDbl(txtTotImponibile.Text)
            If txtSconto.Text <> "" Then
                ImportoSconto = CDbl(txtSconto.Text)
                ' A fixed amount leaves VAT untouched. Taxable 1000, VAT 220 and an amount of 50
                ' give 950 + 220 = 1170.
                txtTotImponibile.Text = totimponibile - ImportoSconto
                txtTotSconto.Text = Format(ImportoSconto, "N2")
            End If

        ElseIf txtSconto.Text = "" Then
            ' With an empty discount box, the totals are simply recomputed from the lines and the
            ' discount fields cleared.
            CalcolaTotaliOrdine()
            txtSconto.Text = ""
            txtTotSconto.Text = ""
        End If
        ' Every branch ends here. The totals are reformatted with thousands separators and the
        ' grand total is rebuilt as taxable plus VAT, so the boxes must parse under the current
        ' culture.
        txtTotIva.Text = Format(System.Convert.ToDouble(txtTotIva.Text), "###,##0.00")
        txtTotImponibile.Text = Format(System.Convert.ToDouble(txtTotImponibile.Text), "###,##0.00")
        txtTotTotale.Text = Format(System.Convert.ToDouble(txtTotImponibile.Text) + System.Convert.ToDouble(txtTotIva.Text), "###,##0.00")
    End Sub

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        DataGridView1.Visible = False
        ButtonChiudiGrid.Visible = False
        If DataGridView1.Rows.Count >= 1 Then
            Dim PosizioneRiga As Integer
            ' The article code is read from the second cell (index 1) of the last row in the
            ' selected-rows collection.
            PosizioneRiga = DataGridView1.SelectedRows.Count - 1
            txtCodArticolo.Text = DataGridView1.SelectedRows(PosizioneRiga).Cells(1).Value.ToString
            ' CaricaArticolo fills the line from the code. The amount is then reset and focus
            ' moves to the quantity so entry can continue.
            CaricaArticolo(txtCodArticolo.Text)
            DataGridView1.Visible = False
            ButtonChiudiGrid.Visible = False
            txtImporto.Text = "0"
            txtQnt.Focus()
        Else
            ' When the grid has no rows to pick from, the search runs again.
            TrovaArticolo(True)
        End If
    End Sub

    Sub Button5_Click(sender As System.Object, e As EventArgs) Handles Button5.Click
        CalcolaScadenze()
    End Sub

    ''' <summary>
    ''' Nothing happens until a payment entry is selected in the combo. A missing payment ID gets a
    ''' warning instead.
    ''' </summary>
    Private Sub CalcolaScadenze()
        If cbPagamento.SelectedIndex < 0 Then Exit Sub
        If txtIDPag.Text = "" Then
            MsgBox("Selezionare la modalità di pagamento", MsgBoxStyle.Critical)
            Exit Sub
        Else
            ' The term is reloaded before the boxes are read, because TrovaDatiPagamento clears
            ' and refills exactly the boxes used below. The text of txtIDPag is converted to
            ' Integer for the call.
            Call TrovaDatiPagamento(txtIDPag.Text)
        End If
        Dim ImportoFattura As Double, Numrate As Integer, DataDecorrenza As String, PrimaRata As Integer, IntervalloRate As Integer, MeseEscluso As Integer, FineMese As String, IvaSuPR As String, AQuantiGG As Integer
        Dim TotaleIva As Double
        If txtTotTotale.Text = "" Then Exit Sub
        ImportoFattura = CDbl(txtTotTotale.Text)
        TotaleIva = CDbl(txtTotIva.Text)
        DataDecorrenza = txtDataOrd.Text
        Numrate = txtNumR.Text
        ' Empty boxes count as 0. txtNumR has no such default and must hold a number.
        If txtPrima.Text <> "" Then
            PrimaRata = txtPrima.Text
        Else
            PrimaRata = 0
        End If
        If txtInt.Text <> "" Then
            IntervalloRate = txtInt.Text
        Else
            IntervalloRate = 0
        End If
        If txtMeseEscluso.Text <> "" Then
            MeseEscluso = txtMeseEscluso.Text
        Else
            MeseEscluso = 0
        End If
        FineMese = cbFineMese.Text
        IvaSuPR = cbIvaPrimaR.Text
        If txtAQuantiG.Text <> "" Then
            AQuantiGG = txtAQuantiG.Text
        Else
            AQuantiGG = 0
        End If
        CalcolaDateERate(ImportoFattura, DataDecorrenza, Numrate, PrimaRata, IntervalloRate, MeseEscluso, FineMese, IvaSuPR, AQuantiGG, TotaleIva)
    End Sub
    Private Sub Button8_Click(sender As System.Object, e As EventArgs)
        GroupBoxRate.Visible = False
    End Sub

    Public Sub CalcolaDateERate(ByVal ImportoFattura As Double, ByVal DataDecorrenza As String, ByVal Numrate As Integer, ByVal PrimaRata As Integer, ByVal IntervalloRate As Integer, ByVal MeseEscluso As Integer, ByVal FineMese As String, ByVal IvaSuPR As String, ByVal AQuantiGG As Integer, ByVal TotaleIva As Double)
        ' Passes this form's own grid and first-instalment box to the shared form.
        CalcolaDateERate(Lista, txtPrima, ImportoFattura, DataDecorrenza, Numrate, PrimaRata, IntervalloRate, MeseEscluso, FineMese, IvaSuPR, AQuantiGG, TotaleIva)
    End Sub

    ''' <summary>The instalments of a payment term into the given grid, the first instalment's days read from the given box (frmFattureM's, and frmEvasionePiu's).</summary>
    Public Shared Sub CalcolaDateERate(ByVal Lista As DataGridView, ByVal txtPrima As TextBox, ByVal ImportoFattura As Double, ByVal DataDecorrenza As String, ByVal Numrate As Integer, ByVal PrimaRata As Integer, ByVal IntervalloRate As Integer, ByVal MeseEscluso As Integer, ByVal FineMese As String, ByVal IvaSuPR As String, ByVal AQuantiGG As Integer, ByVal TotaleIva As Double)
        Dim mese As String = ""
        Dim giorno As String = ""
        Dim anno As String = ""
        Dim MeseNum As Integer
        Dim meseEsatto As Double
        Dim datascad As String = ""
        ' Each call replaces the whole schedule.
        Lista.Rows.Clear()
        ' DataDecorrenza is read as dd/mm/yyyy: characters 4-5 give the month, 7-10 the year, and
        ' further down 1-2 the day.
        If DataDecorrenza <> "" Then
            MeseNum = Mid(DataDecorrenza, 4, 2)
            anno = Mid(DataDecorrenza, 7, 4)
        End If
        Dim Rata1 As Double, TotCFR As Double, RataIva As Double
        ' The loop bound is evaluated once, so lowering Numrate inside the loop only changes the
        ' divisor for later instalments, not how many rows are written.
        For i As Integer = 1 To Numrate
            If i = 1 Then
                If IvaSuPR = "Si" Then
                    ' With VAT on the first instalment and AQuantiGG set, the first instalment is
                    ' exactly the VAT and the net amount is spread over one fewer instalment.
                    ' Example: total 1220, VAT 220, 3 instalments give 220, then 500 and 500.
                    If AQuantiGG <> 0 Then
                        Rata1 = TotaleIva
                        TotCFR = ImportoFattura - TotaleIva
                        ImportoFattura = TotCFR
                        Numrate = Numrate - 1
                    Else
                        ' Otherwise the VAT is added on top of an equal share of the net amount.
                        ' Example: 1220 with VAT 220 over 3 gives 553.33, then 333.33 and 333.34.
                        RataIva = TotaleIva
                        TotCFR = ImportoFattura - TotaleIva

                        Rata1 = TotCFR / Numrate + RataIva
                        ImportoFattura = TotCFR
                    End If
                Else
                    ' Without VAT first, the first instalment is an equal share of the full total,
                    ' rounded to three decimals.
                    Rata1 = CDbl(Format(ImportoFattura / Numrate, "##,#0.000"))
                End If
                ' The first due month adds whole 30-day blocks to the starting month, using
                ' AQuantiGG days when set and PrimaRata otherwise. From 15/11 with 60 days, 11 + 2
                ' = 13 wraps to month 1 of the next year; with 45 days, Int(12.5) stays 12.
                If AQuantiGG <> 0 Then
                    PrimaRata = AQuantiGG
                    mese = Int(Val(Val(MeseNum) + Val(PrimaRata) / 30))
                    If CDbl(mese) > 12 Then
                        mese = Val(mese) - 12
                        anno = CDbl(anno) + 1
                    End If
                Else
                    mese = Int(Val(Val(MeseNum) + Val(PrimaRata) / 30))
                    If CDbl(mese) > 12 Then
                        mese = Val(mese) - 12
                        anno = CDbl(anno) + 1
                    End If

                End If
                ' A two-digit month is needed both for the "01"…"12" comparisons below and for the
                ' date text.
                If Len(mese) = 1 Then
                    mese = "0" & mese
                End If

                If Len(mese) > 2 Then
                    mese = Int(mese)
                End If

                ' At end of month, the day becomes the last day of the due month. February is
                ' always given 28 here.
                If FineMese = "Si" Or FineMese = "S" Then
                    If mese = "01" Or mese = "03" Or mese = "05" Or mese = "07" Or mese = "08" Or mese = "10" Or mese = "12" Then
                        giorno = "31"
                    End If
                    If mese = "04" Or mese = "06" Or mese = "09" Or mese = "11" Then
                        giorno = "30"
                    End If
                    If mese = "02" Then
                        giorno = "28"
                    End If
                Else
                    ' Otherwise the starting date's day is kept, lowered to 28 in February and to
                    ' 30 in 30-day months.
                    giorno = Mid(DataDecorrenza, 1, 2)
                    If (giorno = "29" Or giorno = "30" Or giorno = "31") And mese = "02" Then
                        giorno = "28"
                    End If
                    If giorno = "31" And (mese = "04" Or mese = "06" Or mese = "09" Or mese = "11") Then
                        giorno = "30"
                    End If
                    If (giorno = "31" Or giorno = "30") And mese = "02" Then
                        giorno = "28"
                    End If
                End If
                datascad = giorno & "/" & mese & "/" & anno
                ' Each row holds the due date, the formatted amount and the due date again.
                Lista.Rows.Insert(Lista.RowCount, {datascad, Format(Rata1, "###,##0.00"), datascad})
                ' The part of a month that the truncation above drops is carried into the next
                ' instalments.
                meseEsatto = CDbl(mese) + (PrimaRata Mod 30) / 30
            End If

            If i > 1 Then
                ' The last instalment is at index Numrate, or Numrate + 1 when the VAT-first
                ' branch took one off. UltimaRata makes the amounts add up to the net total.
                If i = If(IvaSuPR = "Si" And AQuantiGG <> 0, Numrate + 1, Numrate) Then
                    Rata1 = (UltimaRata(ImportoFattura, (ImportoFattura / Numrate), Numrate))
                Else
                    ' The other instalments are an unrounded equal share, rounded to two decimals
                    ' only when displayed.
                    Rata1 = ImportoFattura / Numrate
                End If
                If AQuantiGG <> 0 Then
                    ' With AQuantiGG set, the second instalment restarts from the starting date at
                    ' the txtPrima days (which must hold a number) and resets the year. Example:
                    ' from 10/03/2024 with AQuantiGG 15, txtPrima 60 and interval 30, the dates
                    ' are 10/03/2024, 10/05/2024 and 10/06/2024.
                    If i = 2 Then
                        PrimaRata = CInt(txtPrima.Text)
                        anno = Mid(DataDecorrenza, 7, 4)
                        meseEsatto = Val(Val(MeseNum) + Val(PrimaRata) / 30)
                    Else
                        meseEsatto = meseEsatto + Val(IntervalloRate) / 30
                    End If
                Else
                    ' Otherwise each instalment adds interval/30 to the fractional month, so 12.5
                    ' with a 30-day interval becomes 13.5.
                    meseEsatto = meseEsatto + Val(IntervalloRate) / 30
                End If
                ' A month past 12 wraps and the year increases, so 13.5 becomes 1.5, giving month
                ' "01" of the next year.
                If meseEsatto >= 13 Then
                    meseEsatto = meseEsatto - 12
                    anno = CDbl(anno) + 1
                End If
                mese = Int(meseEsatto)
                If Len(mese) = 1 Then
                    mese = "0" & mese
                End If

                If Len(mese) > 2 Then
                    mese = Int(mese)
                End If

                If FineMese = "Si" Or FineMese = "S" Then
                    If mese = "01" Or mese = "03" Or mese = "05" Or mese = "07" Or mese = "08" Or mese = "10" Or mese = "12" Then
                        giorno = "31"
                    End If
                    If mese = "04" Or mese = "06" Or mese = "09" Or mese = "11" Then
                        giorno = "30"
                    End If
                    If mese = "02" Then
                        giorno = "28"
                    End If
                Else
                    giorno = Mid(DataDecorrenza, 1, 2)
                    If (giorno = "29" Or giorno = "30" Or giorno = "31") And mese = "02" Then
                        giorno = "28"
                    End If
                    If giorno = "31" And (mese = "04" Or mese = "06" Or mese = "09" Or mese = "11") Then
                        giorno = 30
                    End If
                    If (giorno = "31" Or giorno = "30") And mese = "02" Then
                        giorno = "28"
                    End If
                End If
                datascad = giorno & "/" & mese & "/" & anno
                Lista.Rows.Insert(Lista.RowCount, {datascad, Format(Rata1, "###,##0.00"), datascad})
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Returns a last instalment that absorbs rounding. The share is rounded to cents, and whatever
    ''' Numrate rounded shares exceed the total by is subtracted. Example: 1000 over 3 gives 333.33,
    ''' 3 × 333.33 − 1000 = −0.01, so 333.34. The formatted texts are converted back to Double under
    ''' the current culture.
    ''' </summary>
    Public Shared Function UltimaRata(ByVal TotaleRate As Double, ByVal ImportoRata As Double, ByVal Numrate As Integer) As Double
        Dim importoRataR As Double
        Dim tot As Double

        importoRataR = Format(ImportoRata, "##,#0.00")

        tot = Format(Numrate * importoRataR - TotaleRate, "##,#0.00")

        Return importoRataR - tot
    End Function

    ''' <summary>
    ''' Shows the instalment panel and empties its grid and every term field, so the next load
    ''' starts from blank.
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

    Private Sub ButtonChiudiGrid_Click(sender As System.Object, e As EventArgs) Handles ButtonChiudiGrid.Click
        ' Hides the article search grid without choosing a row.
        DataGridView1.Hide()
        ButtonChiudiGrid.Visible = False
    End Sub

    Private Sub cmdEliminaOrdine_Click(sender As System.Object, e As EventArgs) Handles cmdEliminaOrdine.Click
        Dim Risposta As MsgBoxResult
        ' Deletion needs a first confirmation. A second question decides whether the linked
        ' partite and fattprovpag rows go as well.
        Risposta = MsgBox("Sei Sicuro di cancellare il documento selezionato ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If Risposta = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim mySql As String = ""
        Dim cnOrd As New ADODB.Connection
        Dim rsOrd As New ADODB.Recordset
        cnOrd.ConnectionString = strConn
        cnOrd.Open()
        'cancello le due tabelle, partitario ecc...
        mySql = "DELETE FROM fatture WHERE idfat = ?"
        EseguiComandoParametri(cnOrd, mySql, txtNumOrd.Text)
        mySql = "DELETE FROM dettfatture WHERE idfat = ?"
        EseguiComandoParametri(cnOrd, mySql, txtNumOrd.Text)
        Risposta = MsgBox("Vuoi cancellare anche tutti i riferimenti nel partitario e in velinatura ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        ' Answering No stops here, keeping the partite and fattprovpag rows and leaving the form
        ' as it is.
        If Risposta = MsgBoxResult.No Then
            cnOrd.Close()
            Exit Sub
        End If
        ' Linked rows are matched on codman, codcli, document number, the date converted by
        ' DateMySql and the first two characters of the type. These are the same fields
        ' AggRiga_FattProvPag writes into fattprovpag.
        mySql = "DELETE FROM partite WHERE codman=? AND codcli=? AND numfat=? AND datafat=? AND tipodoc=?"
        EseguiComandoParametri(cnOrd, mySql, txtIDMan.Text, txtIDCli.Text, txtNumOrdMan.Text, DateMySql(txtDataOrd.Text), Mid(cbTipoDoc.Text, 1, 2))
        mySql = "DELETE FROM fattprovpag WHERE codman=? AND codcli=? AND numfat=? AND datafat=? AND tipo=?"
        EseguiComandoParametri(cnOrd, mySql, txtIDMan.Text, txtIDCli.Text, txtNumOrdMan.Text, DateMySql(txtDataOrd.Text), Mid(cbTipoDoc.Text, 1, 2))
        ' The form goes back to the document list, which is reloaded so the deleted document no
        ' longer appears.
        svuotacampitestata()
        svuotacampidettaglio()
        GroupBox2.Visible = True
        GroupBox3.Visible = True
        GroupBox1.Visible = False
        Ordine.Visible = False
        cmdEliminaOrdine.Enabled = False
        cmdNuovoOrd.Enabled = True
        MsgBox("OK - Documento cancellato con successo.", MsgBoxStyle.Information)
        CaricaElencoOrdini()
        cnOrd.Close()
        cmdEliminaOrdine.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs SQL with ? placeholders, binding values by position. Each value is sent through CStr as
    ''' a varchar of up to 255 characters, so argument order must match placeholder order, and the
    ''' database converts each text to the column's type.
    ''' </summary>
    Private Sub EseguiComandoParametri(ByVal cn As ADODB.Connection, ByVal sql As String, ByVal ParamArray valori() As Object)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = cn
        cmd.CommandText = sql
        For Each valore As Object In valori
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, CStr(valore)))
        Next
        cmd.Execute()
    End Sub

End Class
