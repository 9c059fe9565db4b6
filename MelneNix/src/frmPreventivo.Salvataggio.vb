' Computes one quote row's quantity and amount from the entry fields with up to five cascading
' percentage discounts, saves the quote header into the preventivi table, and deletes or annuls a
' quote. Salva checks for detail rows and the four required IDs before writing anything. Its
' SoloSalva flag lets a caller save without the success message or the button changes. Saving and
' deleting each open their own ADODB connection from strConn. After a deletion, or an annulment
' with no quote number, the form is cleared with ChiusuraOrdine set to True around the clearing
' calls, and the quote list is reloaded.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports ADODB
Imports MySql.Data.MySqlClient
Imports System.Math
Imports FastReport.Export.RichText
Imports FastReport.Export.Pdf
Imports FastReport.Export.Html
Imports EASendMail
Imports FastReport.Export.OoXML

Partial Public Class frmPreventivo
    Inherits System.Windows.Forms.Form

    Public Sub CalcolaImporto()
        Dim nCF As Double
        ' An empty factor is written back as 1 so the field shows the value used, while an empty
        ' quantity or price stays 0.
        If txtCF.Text <> "" Then nCF = CDbl(txtCF.Text) Else txtCF.Text = 1 : nCF = 1
        Dim nQNT As Double
        If txtQnt.Text <> "" Then nQNT = CDbl(txtQnt.Text)

        Dim nMolt As Double
        If txtMolt.Text <> "" Then nMolt = CDbl(txtMolt.Text) Else txtMolt.Text = 1 : nMolt = 1

        Dim nPrz As Double
        If txtPrezzo.Text <> "" Then nPrz = CDbl(txtPrezzo.Text)
        Dim Nr As Double
        ' The multiplier checkbox wins over the package checkbox. With CF 6, Qnt 2 and Molt 3:
        ' multiplier gives 36, package alone gives 2, neither gives 12.
        If CheckMoltiplicatore.Checked = True Then
            Nr = nCF * nQNT * nMolt
        Else
            If CheckConfezione.Checked = True Then
                Nr = nQNT
            Else
                Nr = nCF * nQNT
            End If
        End If
        txtNR.Text = Nr
        ' This holds the undiscounted total for now and is replaced by the net unit price once the
        ' discounts are applied.
        txtPrzNetto.Text = Format(Nr * nPrz, "N" & frmtDec)
        txtImporto.Text = Format(Nr * nPrz, "N3")

        Dim Sc1 As Double = 0
        Dim ImpSc1 As Double = 0
        Dim Sc2 As Double = 0
        Dim ImpSc2 As Double = 0
        Dim Sc3 As Double = 0
        Dim ImpSc3 As Double = 0
        Dim Sc4 As Double = 0
        Dim ImpSc4 As Double = 0
        Dim Sc5 As Double = 0
        Dim ImpSc5 As Double = 0

        ' Discounts start from the three-decimal text just written, so they work on the rounded
        ' amount.
        Dim vImporto As Double = txtImporto.Text

        ' Blank discounts become 0 before the checks below; And evaluates both sides, so CDbl
        ' would otherwise run on empty text.
        If txtSc1.Text = "" Then txtSc1.Text = 0
        If txtSc2.Text = "" Then txtSc2.Text = 0
        If txtSc3.Text = "" Then txtSc3.Text = 0
        If txtSc4.Text = "" Then txtSc4.Text = 0
        If txtSc5.Text = "" Then txtSc5.Text = 0

        'campo codsconto2 sc1 sconto1
        If txtSc1.Text <> "" And CDbl(txtSc1.Text) <> 0 Then
            Sc1 = CDbl(txtSc1.Text)
            ' Each discount applies to what is left after the previous ones. For example, 100 with
            ' 10 and then 5 gives 90 and then 85.5, not 85.
            ImpSc1 = vImporto * Sc1 / 100
            vImporto = vImporto - ImpSc1
        End If

        'campo codsconto3 sc2 sconto2
        If txtSc2.Text <> "" And CDbl(txtSc2.Text) <> 0 Then
            Sc2 = CDbl(txtSc2.Text)
            ImpSc2 = vImporto * Sc2 / 100
            vImporto = vImporto - ImpSc2
        End If

        'campo codsconto4 sc3 sconto3
        If txtSc3.Text <> "" And CDbl(txtSc3.Text) <> 0 Then
            Sc3 = CDbl(txtSc3.Text)
            ImpSc3 = vImporto * Sc3 / 100
            vImporto = vImporto - ImpSc3
        End If

        'campo codsconto5 sc4 sconto4
        If txtSc4.Text <> "" And CDbl(txtSc4.Text) <> 0 Then
            Sc4 = CDbl(txtSc4.Text)
            ImpSc4 = vImporto * Sc4 / 100
            vImporto = vImporto - ImpSc4
        End If

        'campo codsconto6 sc5 sconto5
        If txtSc5.Text <> "" And CDbl(txtSc5.Text) <> 0 Then
            Sc5 = CDbl(txtSc5.Text)
            ImpSc5 = vImporto * Sc5 / 100
            vImporto = vImporto - ImpSc5
        End If

        'riporto ed arrotondo
        If Nr <> 0 Then txtPrzNetto.Text = Format(vImporto / Nr, "N" & frmtDec)
        ' The net unit price has just become the discounted total divided by Nr, for example 85.5
        ' over 12 units. When Nr is 0 it keeps the earlier value, which is 0.
        txtImporto.Text = Format(vImporto, "N3")

    End Sub
    ''' <summary>
    ''' A normal save, with the success message and the button changes.
    ''' </summary>
    Private Sub SalvaOrdine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvaOrdine.Click
        Salva(False)
    End Sub
    ''' <summary>
    ''' Returns True only after UpdateBatch succeeds. A failed check or a caught exception leaves it
    ''' False.
    ''' </summary>
    Private Function Salva(SoloSalva As Boolean) As Boolean
        Salva = False
        Dim Cnn As New ADODB.Connection
        Try
            Dim Sql As String = Nothing

            Dim rsRighe As New ADODB.Recordset
            Dim rsTmp As New ADODB.Recordset

            Cnn.ConnectionString = strConn
            ' The connection opens before the checks, and the Finally block closes it even when a
            ' check exits early.
            Cnn.Open()

            If DettOrdine.RowCount = 0 Then
                MsgBox("Non sono presenti righe nel Preventivo.", vbExclamation)
                Exit Function
            End If

            If txtIDMan.Text = Nothing Then
                MsgBox("Selezionare la mandante", vbExclamation)
                Exit Function
            End If

            If txtIDCli.Text = Nothing Then
                MsgBox("Selezionare il cliente", vbExclamation)
                Exit Function
            End If

            If txtIDAge.Text = Nothing Then
                MsgBox("Selezionare l'agente", vbExclamation)
                Exit Function
            End If

            If txtIDPag.Text = Nothing Then
                MsgBox("Selezionare il pagamento", vbExclamation)
                Exit Function
            End If

            ' CLng raises an error on a non-numeric number, which the Catch shows. No AddNew is
            ' called, so the fields below update the row already stored under this number.
            Sql = "select * from preventivi where idordine=" & CLng(txtNumOrd.Text)
            rsRighe.Open(Sql, Cnn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            rsRighe.Fields("codman").Value = txtIDMan.Text

            If txtDataOrd.Text <> "" Then rsRighe.Fields("DataOrd").Value = DateMySql(txtDataOrd.Text)
            If txtDataEva.Text <> "" Then rsRighe.Fields("DataEva").Value = DateMySql(txtDataEva.Text)

            rsRighe.Fields("codcli").Value = txtIDCli.Text
            rsRighe.Fields("codage").Value = txtIDAge.Text
            rsRighe.Fields("codpag").Value = txtIDPag.Text
            rsRighe.Fields("noteord").Value = txtNoteOrd.Text


            rsRighe.Fields("imponibile").Value = txtTotImponibile.Text
            rsRighe.Fields("iva").Value = txtTotIva.Text
            rsRighe.Fields("totaleord").Value = txtTotTotale.Text
            ' Blank totals are stored as 0, not as empty text.
            If txtTotNr.Text = "" Then rsRighe.Fields("imponibiles").Value = 0 Else rsRighe.Fields("imponibiles").Value = txtTotNr.Text

            If txtTotSconto.Text = "" Then rsRighe.Fields("scontocassa").Value = 0 Else rsRighe.Fields("scontocassa").Value = txtTotSconto.Text

            If txtTotImposte.Text = "" Then rsRighe.Fields("ivas").Value = 0 Else rsRighe.Fields("ivas").Value = txtTotImposte.Text

            If txtTotTrasporto.Text = "" Then rsRighe.Fields("SpeseTrasporto").Value = 0 Else rsRighe.Fields("SpeseTrasporto").Value = txtTotTrasporto.Text
            If txtIvaTrasp.Text = "" Then rsRighe.Fields("PercIvaST").Value = 0 Else rsRighe.Fields("PercIvaST").Value = txtIvaTrasp.Text

            ' The cash-discount option overrides the ivas value set just above: option 5 stores
            ' txtSconto and type 0, and option 6 stores 0 and type 1. With neither option checked,
            ' the type is left as it was and ivas keeps txtTotImposte.
            If RadioButton5.Checked = True Then
                rsRighe.Fields("tiposcontocassa").Value = 0
                If txtSconto.Text <> "" Then rsRighe.Fields("ivas").Value = txtSconto.Text Else rsRighe.Fields("ivas").Value = 0
            End If

            If RadioButton6.Checked = True Then
                rsRighe.Fields("tiposcontocassa").Value = 1
                rsRighe.Fields("ivas").Value = 0
            End If

            ' A blank destination or carrier becomes 0 both in the record and in its text box.
            If txtIDDest.Text = "" Then
                txtIDDest.Text = 0
                rsRighe.Fields("iddest").Value = 0
            Else
                rsRighe.Fields("iddest").Value = txtIDDest.Text
            End If

            If txtIDSped.Text = "" Then
                txtIDSped.Text = 0
                rsRighe.Fields("idvet").Value = 0
            Else
                rsRighe.Fields("idvet").Value = txtIDSped.Text
            End If

            If txtRifCli.Text <> "" Then rsRighe.Fields("rifcli").Value = txtRifCli.Text Else rsRighe.Fields("rifcli").Value = txtRifCli.Text


            ' The value comes from the combo's SelectedValue, not its text. A blank combo stores 0
            ' and also zeroes txtIDDVett.
            If cbStagione.Text = "" Then
                txtIDDVett.Text = 0
                rsRighe.Fields("iddvet").Value = 0
            Else
                rsRighe.Fields("iddvet").Value = cbStagione.SelectedValue
            End If

            ' Writes the pending field changes under the optimistic lock the recordset was opened
            ' with.
            rsRighe.UpdateBatch()
            rsRighe.Close()

            ' A silent save stops here, before any message box or button change.
            If SoloSalva = True Then
                Salva = True
                Exit Function
            End If

            MsgBox("OK - Preventivo salvato con successo.", MsgBoxStyle.Information)
            ' After a save, only the actions that need a stored quote are enabled. IDAssegnati is
            ' set and Azionecorrente is cleared for the rest of the form.
            cmdSalvaOrdine.Enabled = False
            cmdEvadi.Enabled = True
            cmdNuovoOrd.Enabled = True
            cmdDuplicaOrd.Enabled = True
            cmdTrasforma.Enabled = True
            Salva = True
            IDAssegnati = True
            Azionecorrente = ""
        Catch ex As Exception
            ' Any error is shown and the function returns False.
            MsgBox(ex.Message, vbExclamation)
        Finally
            If Cnn.State <> ADODB.ObjectStateEnum.adStateClosed Then Cnn.Close()
        End Try
    End Function

    ''' <summary>
    ''' The button caption decides the wording: "Cancella" asks to delete, and any other caption
    ''' asks to annul.
    ''' </summary>
    Private Sub cmdEliminaOrdine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEliminaOrdine.Click
        Dim Rsp As MsgBoxResult
        Try
            If cmdEliminaOrdine.Text = "Cancella" Then
                Rsp = MsgBox("Sei sicuro di voler Cancellare il preventivo selezionato?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            Else
                Rsp = MsgBox("Sei sicuro di voler Annullare il preventivo selezionato?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
                ' With no quote number, nothing is deleted and control jumps straight to clearing
                ' the form. The answer is checked before the jump.
                If Rsp = MsgBoxResult.No Then Exit Sub
                If txtNumOrd.Text = Nothing Then GoTo Svuota
            End If

            ' Reached on the delete path, or on the annul path when a number exists.
            If Rsp = MsgBoxResult.No Then Exit Sub

            Dim RS As New ADODB.Recordset
            Dim Sql As String
            Dim CNN As New ADODB.Connection
            CNN.ConnectionString = strConn
            CNN.Open()

            Sql = ""
            ' The header and the detail rows are removed by two separate statements on one
            ' connection, header first.
            Sql = "DELETE FROM preventivi WHERE idordine=" & CLng(txtNumOrd.Text)
            CNN.Execute(Sql)

            Sql = "DELETE FROM dettpreventivi WHERE idordine=" & CLng(txtNumOrd.Text)
            CNN.Execute(Sql)

            MsgBox("OK - Preventivo cancellato.", MsgBoxStyle.Information)
            CNN.Close()

' Reached after a deletion, or directly from an annulment that has no quote number.
Svuota:
            ' ChiusuraOrdine is True only while the header and detail fields are being emptied.
            ChiusuraOrdine = True
            svuotacampitestata()
            svuotacampidettaglio()
            txtCodArticolo.Text = Nothing
            txtDesArticolo.Text = Nothing
            ChiusuraOrdine = False
            GroupBox2.Visible = True
            GroupBox3.Visible = True


            ' Hides the quote panels and leaves only the start of a new quote available.
            Ordine.Visible = False
            GroupBox1.Visible = False
            PictureBox11.Visible = False
            cmdEliminaOrdine.Enabled = False
            cmdNuovoOrd.Enabled = True
            ' Reloads the list so a deleted quote no longer appears in it.
            CaricaElencoOrdini()

            frmArticoli.Close()
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub

End Class
