Imports ADODB

' p07: the members frmEvasionePiu calls that no file held: CalcolaDateERate, UltimaRata and
' SvuotaCampiFormTipodiPagamento as frmFattureM has them, the open-orders list (F9) and the listed handlers.
Partial Public Class frmEvasionePiu
    Inherits System.Windows.Forms.Form

    Public Sub CalcolaDateERate(ByVal ImportoFattura As Double, ByVal DataDecorrenza As String, ByVal Numrate As Integer, ByVal PrimaRata As Integer, ByVal IntervalloRate As Integer, ByVal MeseEscluso As Integer, ByVal FineMese As String, ByVal IvaSuPR As String, ByVal AQuantiGG As Integer, ByVal TotaleIva As Double)
        Dim mese As String = ""
        Dim giorno As String = ""
        Dim anno As String = ""
        Dim MeseNum As Integer
        Dim datascad As String = ""
        Lista.Rows.Clear()
        If DataDecorrenza <> "" Then
            ' DataDecorrenza must be dd/mm/yyyy, because the month and year are read by fixed
            ' position.
            MeseNum = Mid(DataDecorrenza, 4, 2)
            anno = Mid(DataDecorrenza, 7, 4)
        End If
        Dim Rata1 As Double, TotCFR As Double, RataIva As Double
        For i As Integer = 1 To Numrate
            If i = 1 Then
                If IvaSuPR = "Si" Then
                    If AQuantiGG <> 0 Then
                        Rata1 = TotaleIva
                        TotCFR = ImportoFattura - TotaleIva
                        ImportoFattura = TotCFR
                        ' With VAT on the first instalment and AQuantiGG set, the first instalment
                        ' is only the VAT. The net amount is split over the remaining instalments.
                        ' Example: total 1220, VAT 220, 3 instalments gives 220, then 1000/2 = 500
                        ' each.
                        Numrate = Numrate - 1
                    Else
                        RataIva = TotaleIva
                        TotCFR = ImportoFattura - TotaleIva

                        ' Without AQuantiGG, the VAT is added to the first share of the net
                        ' amount. Example: 1220 and 220 over 2 instalments gives 500 + 220 = 720
                        ' first.
                        Rata1 = TotCFR / Numrate + RataIva
                        ImportoFattura = TotCFR
                    End If
                Else
                    ' The share is rounded to three decimals here and to two only when shown.
                    Rata1 = CDbl(Format(ImportoFattura / Numrate, "##,#0.000"))
                End If
                If AQuantiGG <> 0 Then
                    PrimaRata = AQuantiGG
                    ' Days are turned into months by dividing by 30 and truncating. Example: month
                    ' 11 plus 60 days gives 13, which rolls to month 1 of the next year.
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
                If Len(mese) = 1 Then
                    mese = "0" & mese
                End If

                If Len(mese) > 2 Then
                    mese = Int(mese)
                End If

                ' At month end the last day of the month is used, and February always gets day 28.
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
                    ' Otherwise the day of the start date is kept, clamped to the length of the
                    ' target month.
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
                ' The due date fills both the first and third columns, and the formatted amount
                ' goes in the second.
                Lista.Rows.Insert(Lista.RowCount, {datascad, Format(Rata1, "###,##0.00"), datascad})
            End If

            If i > 1 Then
                If i = Numrate Then
                    ' The For bound was fixed on entry, so lowering Numrate above does not shorten
                    ' the loop. Later instalments are still divided by the reduced count.
                    Rata1 = (UltimaRata(ImportoFattura, (ImportoFattura / Numrate), Numrate))
                Else
                    Rata1 = ImportoFattura / Numrate
                End If
                If AQuantiGG <> 0 Then
                    If i = 2 Then
                        PrimaRata = CInt(txtPrima.Text)
                        mese = Val(Val(MeseNum) + Val(PrimaRata) / 30)
                    Else
                        ' From the third instalment on, the interval in days is added as a
                        ' fraction of a month and carried into the next step.
                        mese = CDbl(mese) + Val(IntervalloRate) / 30
                    End If
                Else
                    mese = CDbl(mese) + Val(IntervalloRate) / 30
                End If
                ' Only 12 is subtracted, and only once per step, so each offset must stay under a
                ' year.
                If CDbl(mese) > 12 Then
                    mese = Val(mese) - 12
                    anno = CDbl(anno) + 1
                End If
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
    ''' Returns the last instalment so that it absorbs the rounding. Example: 100 over 3 gives
    ''' 33.33, 3 × 33.33 − 100 = −0.01, so the last instalment is 33.34.
    ''' </summary>
    Public Function UltimaRata(ByVal TotaleRate As Double, ByVal ImportoRata As Double, ByVal Numrate As Integer) As Double
        Dim importoRataR As Double
        Dim tot As Double

        importoRataR = Format(ImportoRata, "##,#0.00")

        tot = Format(Numrate * importoRataR - TotaleRate, "##,#0.00")

        Return importoRataR - tot
    End Function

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
        Cmd.CommandText = "SELECT idordine, numord, dataord, imponibile, codpag, codage, evaso FROM ordini WHERE codman = ? AND codcli = ? AND (evaso = 0 OR evaso = 2) ORDER BY idordine"
        Cmd.Parameters.Append(Cmd.CreateParameter("codman", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, 0, CodMan))
        Cmd.Parameters.Append(Cmd.CreateParameter("codcli", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, 0, CodCli))
        Rs.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        listaOrdini.Rows.Clear()
        If Rs.EOF Then MsgBox("ATTENZIONE ! - Nessun ordine da evadere.", vbInformation)
        While Not Rs.EOF
            listaOrdini.Rows.Add(Rs.Fields("idordine").Value.ToString, Rs.Fields("numord").Value.ToString, Mid(Rs.Fields("dataord").Value.ToString, 1, 10), Format(Rs.Fields("imponibile").Value, "N2"), Rs.Fields("codpag").Value.ToString, Rs.Fields("codage").Value.ToString, Rs.Fields("evaso").Value.ToString)
            Rs.MoveNext()
        End While
        Rs.Close()
        Cnn.Close()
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
        Dim imp As Double = 0, iva As Double = 0
        For Each r As DataGridViewRow In DettOrdine.Rows
            imp += Val(Replace(Replace(r.Cells(13).Value & "", ".", ""), ",", "."))
            iva += Val(Replace(Replace(r.Cells(13).Value & "", ".", ""), ",", ".")) * Val(Replace(r.Cells(10).Value & "", ",", ".")) / 100
        Next
        txtNettoMerce.Text = Format(imp, "N2")
        TextBox2.Text = Format(imp, "N2")
        TextBox3.Text = Format(iva, "N2")
        TextBox4.Text = Format(imp + iva, "N2")
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        For Each r As DataGridViewRow In DettOrdine.Rows
            r.Cells(8).Value = 0
            r.Cells(13).Value = Format(0, "N2")
        Next
        RicalcolaTotali()
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        If DettOrdine.CurrentRow Is Nothing Then Exit Sub
        Dim prz As Double = Val(Replace(Replace(txtPrezzo.Text, ".", ""), ",", "."))
        Dim nr As Double = Val(Replace(txtNR.Text, ",", "."))
        Dim sconti As String = ""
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
            .Cells(11).Value = If(sconti = "", "0", sconti)
            .Cells(12).Value = txtPrzNetto.Text
            .Cells(13).Value = txtImporto.Text
        End With
        RicalcolaTotali()
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        GroupBox5.Visible = False
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        GroupBox6.Visible = Not GroupBox6.Visible
        If GroupBox6.Visible Then GroupBox6.BringToFront()
    End Sub

    Private Sub cmdApplicaSconto_Click(sender As System.Object, e As EventArgs) Handles cmdApplicaSconto.Click
        If txtSconto.Text = "" Then
            ' An empty discount restores the totals recomputed from the lines.
            RicalcolaTotali()
            txtTotSconto.Text = ""
            txtIvaSconto.Text = ""
        ElseIf RadioButton5.Checked = True Then
            Dim PercSconto As Double = CDbl(txtSconto.Text)
            Dim totimponibile As Double = CDbl(TextBox2.Text), totIVA As Double = CDbl(TextBox3.Text)
            Dim TotSconto As Double = totimponibile * PercSconto / 100
            Dim TotScontoIVA As Double = totIVA * PercSconto / 100
            txtTotSconto.Text = Format(TotSconto, "N2")
            txtIvaSconto.Text = Format(TotScontoIVA, "N2")
            TextBox2.Text = Format(totimponibile - TotSconto, "###,##0.00")
            TextBox3.Text = Format(totIVA - TotScontoIVA, "###,##0.00")
        End If
        TextBox4.Text = Format(CDbl(TextBox2.Text) + CDbl(TextBox3.Text), "###,##0.00")
    End Sub

    Private Sub txtPrezzo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPrezzo.Validating
        ' The decimals allowed for the price are the principal's.
        VerNumeric2(sender, True, NumeroDecimali(cbMandante.SelectedValue))
    End Sub

End Class
