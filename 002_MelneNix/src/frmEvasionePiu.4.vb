Imports ADODB

' p07: the members frmEvasionePiu calls that no file held: CalcolaDateERate (frmFattureM's, into this form's grid),
' SvuotaCampiFormTipodiPagamento as frmFattureM has it, the open-orders list (F9) and the listed handlers.
Partial Public Class frmEvasionePiu
    Inherits System.Windows.Forms.Form

    Public Sub CalcolaDateERate(ByVal ImportoFattura As Double, ByVal DataDecorrenza As String, ByVal Numrate As Integer, ByVal PrimaRata As Integer, ByVal IntervalloRate As Integer, ByVal MeseEscluso As Integer, ByVal FineMese As String, ByVal IvaSuPR As String, ByVal AQuantiGG As Integer, ByVal TotaleIva As Double)
        frmFattureM.CalcolaDateERate(Lista, txtPrima, ImportoFattura, DataDecorrenza, Numrate, PrimaRata, IntervalloRate, MeseEscluso, FineMese, IvaSuPR, AQuantiGG, TotaleIva)
    End Sub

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
