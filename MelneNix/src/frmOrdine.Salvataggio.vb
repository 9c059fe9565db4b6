' Prices an order line, saves the order header and deletes or abandons an order. Editing the
' quantity recomputes the line amount from pack, quantity, multiplier, price and up to five
' cascading discounts. Salva checks the header, asks for confirmation on a new order, then writes
' the form fields into the existing ordini row through an ADODB recordset. The delete handler
' removes the order from ordini and dettordini, clears the form and reloads the order list.
' Azionecorrente equal to "nuovo" turns on the new-order prompts, and a full save clears it.
Imports System.Data.OleDb
Imports ADODB
Imports Microsoft.Office.Interop
Imports System.Data.Common
Imports System.Math
Imports System.Data.SqlTypes
Imports MySql.Data.MySqlClient
Imports System.Data.Entity
Imports SergeUtils.NumberFormatting
Imports SergeUtils

Partial Public Class frmOrdine
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' A typed dot is replaced by a comma as it is entered; pasted text is not changed.
  ''' </summary>
  Private Sub txtPrezzo_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrezzo.KeyPress
    If e.KeyChar = "." Then
      e.KeyChar() = ","
    End If
  End Sub

  ''' <summary>
  ''' Every edit of the quantity recomputes the line, including while a number is still being typed.
  ''' </summary>
  Private Sub txtQnt_TextChanged(sender As Object, e As EventArgs) Handles txtQnt.TextChanged
    CalcolaImporto()
  End Sub

  ''' <summary>
  ''' The line amount is units times price, reduced by up to five discounts in order. Each discount
  ''' applies to what is left after the previous one. For example, 100 with 10 and 5 gives 90 and
  ''' then 85.5, not 85. A pack, quantity, multiplier or price that is no number counts as 0 here;
  ''' Inserisci reports it.
  ''' </summary>
  Public Sub CalcolaImporto()
    Dim Cf As Double
    If txtCF.Text <> "" Then
      Cf = Numero(txtCF.Text)
    Else
      txtCF.Text = 1
      Cf = 1
    End If
    Dim Qnt As Double
    If txtQnt.Text <> "" Then
      Qnt = Numero(txtQnt.Text)
    End If
    Dim Mlt As Double
    ' Like the pack, an empty multiplier is written back as 1.
    If txtMolt.Text <> "" Then
      Mlt = Numero(txtMolt.Text)
    Else
      txtMolt.Text = 1
      Mlt = 1
    End If
    Dim NR As Double
    Dim Prz As Double
    If txtPrezzo.Text <> "" Then
      Prz = Numero(txtPrezzo.Text)
    End If


    ' With the multiplier ticked, units are pack × quantity × multiplier; with only the pack box
    ' ticked, quantity alone; otherwise pack × quantity. Pack 6, quantity 2 and multiplier 3 give
    ' 36, 2 and 12. The multiplier check wins when both boxes are ticked.
    If CheckMoltiplicatore.Checked = True Then

      NR = (Cf * Qnt * Mlt)
    Else
      If CheckConfezione.Checked = True Then

        NR = Qnt

      Else
        NR = (Cf * Qnt)

      End If

    End If
    txtNR.Text = NR
    ' Until the discounts are applied, txtPrzNetto holds the whole gross amount, not a unit price.
    txtPrzNetto.Text = Format((NR * Prz), "N" & frmtDec)
    txtImporto.Text = Format((NR * Prz), "N3")

    Dim Sc1 As Double
    Dim Sc2 As Double
    Dim Sc3 As Double
    Dim Sc4 As Double
    Dim Sc5 As Double
    Dim NetSc1 As Double
    Dim NetSc2 As Double
    Dim NetSc3 As Double
    Dim NetSc4 As Double
    Dim NetSc5 As Double
    Dim PrzImp As Double

    ' Discounts start from the amount as displayed, already rounded to three decimals, not from
    ' the raw product.
    PrzImp = CDbl(txtImporto.Text)
    ' Empty discount boxes are written back as 0, so the numeric check below passes for them.
    If txtSc1.Text = "" Then txtSc1.Text = 0
    If txtSc2.Text = "" Then txtSc2.Text = 0
    If txtSc3.Text = "" Then txtSc3.Text = 0
    If txtSc4.Text = "" Then txtSc4.Text = 0
    If txtSc5.Text = "" Then txtSc5.Text = 0
    ' When any discount is not numeric the method stops here, and both txtImporto and txtPrzNetto
    ' keep the undiscounted gross amount.
    If Not (IsNumeric(txtSc1.Text) And IsNumeric(txtSc2.Text) And IsNumeric(txtSc3.Text) And IsNumeric(txtSc4.Text) And IsNumeric(txtSc5.Text)) Then
      MsgBox("Sconto non valido", vbOKOnly + MsgBoxStyle.Exclamation)
      Exit Sub
    End If
    ' From here on, a runtime error moves on to the next statement instead of leaving the method.
    On Error Resume Next
    ' Each discount is a percentage of the running amount and a zero discount is skipped. For
    ' example, 200 with 10 takes 20 off, leaving 180, and a following 50 takes 90 off that.
    If txtSc1.Text <> "" And CDbl(txtSc1.Text) <> 0 Then
      Sc1 = CDbl(txtSc1.Text)
      NetSc1 = (PrzImp * Sc1) / 100
      PrzImp = PrzImp - NetSc1
    End If
    If txtSc2.Text <> "" And CDbl(txtSc2.Text) <> 0 Then
      Sc2 = CDbl(txtSc2.Text)
      NetSc2 = (PrzImp * Sc2) / 100
      PrzImp = PrzImp - NetSc2
    End If
    If txtSc3.Text <> "" And CDbl(txtSc3.Text) <> 0 Then
      Sc3 = CDbl(txtSc3.Text)
      NetSc3 = (PrzImp * Sc3) / 100
      PrzImp = PrzImp - NetSc3
    End If
    If txtSc4.Text <> "" And CDbl(txtSc4.Text) <> 0 Then
      Sc4 = CDbl(txtSc4.Text)
      NetSc4 = (PrzImp * Sc4) / 100
      PrzImp = PrzImp - NetSc4
    End If
    If txtSc5.Text <> "" And CDbl(txtSc5.Text) <> 0 Then
      Sc5 = CDbl(txtSc5.Text)
      NetSc5 = (PrzImp * Sc5) / 100
      PrzImp = PrzImp - NetSc5
    End If

    ' The net unit price is the discounted amount divided by units. When units are 0, it is
    ' left as it is.
    If NR <> 0 Then txtPrzNetto.Text = Format(PrzImp / NR, "N" & frmtDec)
    txtImporto.Text = Format(PrzImp, "N3")
  End Sub

  Private Sub SalvaOrdine_Click(sender As System.Object, e As System.EventArgs) Handles cmdSalvaOrdine.Click
    Salva(False)
  End Sub

  ''' <summary>
  ''' Returns True only after the row is written. Every failed check, a declined prompt, the
  ''' destination detour and any exception return False. With SoloSalva True it returns right after
  ''' writing, skipping the message, the button changes and the updates to IDAssegnati and
  ''' Azionecorrente.
  ''' </summary>
  Private Function Salva(SoloSalva As Boolean) As Boolean
    Salva = False
    Dim mycn As ADODB.Connection = Nothing
    Try
      Dim miorec As ADODB.Recordset
      Dim dr1 As ADODB.Recordset
      Dim strSQL As String = Nothing
      mycn = New ADODB.Connection
      miorec = New ADODB.Recordset
      dr1 = New ADODB.Recordset
      mycn.ConnectionString = strConn
      ' The connection opens before the checks run, and the Finally block closes it on every exit,
      ' early ones included.
      mycn.Open()

      ' Checks stop at the first failure: order lines first, then txtIDMan, txtIDCli, txtIDAge and
      ' txtIDPag. Comparing a string to Nothing also matches an empty box.
      If DettOrdine.RowCount = 0 Then
        MsgBox("Non sono presenti righe nell'ordine", vbOKOnly + MsgBoxStyle.Exclamation)
        Exit Function
      End If

      If txtIDMan.Text = Nothing Then
        MsgBox("Selezionare la mandante", vbOKOnly + MsgBoxStyle.Exclamation)
        Exit Function
      End If

      If txtIDCli.Text = Nothing Then
        MsgBox("Selezionare il cliente", vbOKOnly + MsgBoxStyle.Exclamation)
        Exit Function
      End If

      If txtIDAge.Text = Nothing Then
        MsgBox("Selezionare l'agente", vbOKOnly + MsgBoxStyle.Exclamation)
        Exit Function
      End If

      If txtIDPag.Text = Nothing Then
        MsgBox("Selezionare il pagamento", vbOKOnly + MsgBoxStyle.Exclamation)
        Exit Function
      End If

      'conferma data evasione
      If Azionecorrente = "nuovo" And chkDataEvasione.Checked = True Then
        Dim risp As MsgBoxResult
        ' Declining the delivery date puts focus on the date box and saves nothing.
        risp = MsgBox("Confermi la Data Evasione dell'ordine : " + txtDataEva.Text, MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If risp = MsgBoxResult.No Then
          txtDataEva.Focus()
          Exit Function
        End If
      End If

      'ControlloMinimo
      If Azionecorrente = "nuovo" And (lblMin.Visible = True And lblMin.Text <> "MinOrd") Then
        ' This check runs only for a new order whose lblMin is visible and holds a value instead
        ' of its placeholder "MinOrd". A minimum of 150 with a total of 120 asks whether to save
        ' anyway, and No returns focus to the article code.
        Dim MinimoImponibile As Double = CDbl(lblMin.Text)
        Dim TotaleImponibile As Double = CDbl(txtTotTotale.Text)
        If TotaleImponibile < MinimoImponibile Then
          Dim rsp As MsgBoxResult
          rsp = MsgBox("ATTENZIONE !!! - Importo ordine inferiore al minimo impostato. Vuoi confermare comunque ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
          If rsp = MsgBoxResult.No Then
            txtCodArticolo.Focus()
            Exit Function
          End If
        End If
      End If

      ' The recordset edits the row already stored under this order number. No row is added, so
      ' the header must exist before saving.
      strSQL = "select * from ordini where idordine=" & CLng(txtNumOrd.Text)
      miorec.Open(strSQL, mycn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


      miorec.Fields("codman").Value = txtIDMan.Text

      ' Dates are written only when filled, so an empty box leaves the stored date unchanged.
      If txtDataOrd.Text <> "" Then miorec.Fields("DataOrd").Value = DateMySql(txtDataOrd.Text)
      If txtDataEva.Text <> "" Then miorec.Fields("DataEva").Value = DateMySql(txtDataEva.Text)
      miorec.Fields("codcli").Value = txtIDCli.Text
      miorec.Fields("codage").Value = txtIDAge.Text
      miorec.Fields("codpag").Value = txtIDPag.Text

      miorec.Fields("noteord").Value = txtNoteOrd.Text

      miorec.Fields("imponibile").Value = txtTotImponibile.Text
      miorec.Fields("iva").Value = txtTotIva.Text
      miorec.Fields("totaleord").Value = txtTotTotale.Text

      ' Empty totals are stored as 0 rather than as empty text.
      If txtTotNr.Text = "" Then
        miorec.Fields("imponibiles").Value = 0
      Else
        miorec.Fields("imponibiles").Value = txtTotNr.Text

      End If
      If txtTotSconto.Text = "" Then
        miorec.Fields("scontocassa").Value = 0
      Else
        miorec.Fields("scontocassa").Value = txtTotSconto.Text

      End If
      If txtTotImposte.Text = "" Then
        miorec.Fields("ivas").Value = 0
      Else
        miorec.Fields("ivas").Value = txtTotImposte.Text

      End If
      If txtTotTrasporto.Text = "" Then
        miorec.Fields("SpeseTrasporto").Value = 0
      Else
        miorec.Fields("SpeseTrasporto").Value = txtTotTrasporto.Text

      End If
      If txtIvaTrasp.Text = "" Then
        miorec.Fields("PercIvaST").Value = 0
      Else
        miorec.Fields("PercIvaST").Value = txtIvaTrasp.Text

      End If


      ' The cash-discount choice overrides the ivas value set above: type 0 stores txtSconto there
      ' and type 1 stores 0.
      If RadioButton5.Checked = True Then
        miorec.Fields("tiposcontocassa").Value = 0
        If txtSconto.Text <> "" Then
          miorec.Fields("ivas").Value = txtSconto.Text
        Else
          miorec.Fields("ivas").Value = 0
        End If

      End If
      If RadioButton6.Checked = True Then
        miorec.Fields("tiposcontocassa").Value = 1
        miorec.Fields("ivas").Value = 0
      End If
      ' The Destinazioni button colour carries state. Light grey sets iddest to 0, and
      ' green-yellow prompts to assign a different destination.
      If Destinazioni.BackColor = Color.LightGray Then
        miorec.Fields("iddest").Value = 0
      End If

      If Destinazioni.BackColor = Color.GreenYellow Then
        Dim risp As MsgBoxResult
        risp = MsgBox("Esiste destinazione diversa - Vuoi assegnarla ?", vbYesNo + MsgBoxStyle.Question)
        ' Yes opens the destination list for this customer and returns without writing anything,
        ' so the order has to be saved again.
        If risp = vbYes Then
          frmDestinazioni.MdiParent = frmMain
          frmDestinazioni.CaricaElencoDestinazioni(CInt(txtIDCli.Text))
          frmDestinazioni.txtIDCli.Text = txtIDCli.Text
          frmDestinazioni.cmdApplica.Enabled = True
          frmDestinazioni.Show()
          frmDestinazioni.BringToFront()
          Return False
        Else
          miorec.Fields("iddest").Value = 0
        End If
      End If
      ' iddest is finally taken from txtIDDest, replacing any 0 set by the colour checks above. An
      ' empty box becomes 0 on both the form and the row.
      If txtIDDest.Text = "" Then
        txtIDDest.Text = 0
        miorec.Fields("iddest").Value = 0
      Else
        miorec.Fields("iddest").Value = txtIDDest.Text
      End If

      If txtIDSped.Text = "" Then
        txtIDSped.Text = 0
        miorec.Fields("idvet").Value = 0
      Else
        miorec.Fields("idvet").Value = txtIDSped.Text
      End If

      If txtRifCli.Text <> "" Then
        miorec.Fields("rifcli").Value = txtRifCli.Text
      Else
        miorec.Fields("rifcli").Value = txtRifCli.Text
      End If

      ' txtTotQnt is only normalised on the form; no field is written from it.
      If txtTotQnt.Text = "" Then
        txtTotQnt.Text = 0
      End If


      ' An empty cbStagione stores 0 in iddvet; otherwise the combo's selected value is stored.
      If cbStagione.Text = "" Then
        txtIDDVett.Text = 0
        miorec.Fields("iddvet").Value = 0
      Else
        miorec.Fields("iddvet").Value = Me.cbStagione.SelectedValue
      End If


      ' All field changes reach the database here in one batch; nothing was written before this
      ' line.
      miorec.UpdateBatch(AffectEnum.adAffectAll)
      miorec.Close()


      If SoloSalva = True Then
        Return True
      End If

      MsgBox("OK - Ordine salvato con successo.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)

      ' After a full save the save button is disabled, and clearing Azionecorrente makes a later
      ' save skip the new-order prompts.
      cmdSalvaOrdine.Enabled = False
      cmdEvadi.Enabled = True
      cmdNuovoOrd.Enabled = True
      cmdDuplicaOrd.Enabled = True
      Salva = True
      IDAssegnati = True
      Azionecorrente = ""
    Catch ex As Exception
      ' Any failure, such as an order number that CLng cannot convert, shows its message and
      ' leaves the result False.
      MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
    Finally
      If mycn IsNot Nothing AndAlso mycn.State <> ObjectStateEnum.adStateClosed Then mycn.Close()
    End Try
  End Function



  ''' <summary>
  ''' The button caption chooses the prompt: "Cancella" asks to delete, and any other caption asks
  ''' to cancel. Cancelling with no order number skips the database and only clears the form.
  ''' </summary>
  Private Sub cmdEliminaOrdine_Click(sender As System.Object, e As System.EventArgs) Handles cmdEliminaOrdine.Click
    Try
      Dim risp As MsgBoxResult
      If cmdEliminaOrdine.Text = "Cancella" Then
        risp = MsgBox("Sei sicuro di voler Cancellare l'ordine selezionato ?", vbYesNo + MsgBoxStyle.Question)
      Else
        risp = MsgBox("Sei sicuro di voler Annullare l'ordine selezionato ?", vbYesNo + MsgBoxStyle.Question)
        If risp = vbYes And txtNumOrd.Text = "" Then GoTo svuota
      End If
      If risp = vbNo Then Exit Sub

      Dim strsql As String
      Dim miorec As ADODB.Recordset
      miorec = New ADODB.Recordset
      Dim miacnString As ADODB.Connection
      miacnString = New ADODB.Connection
      miacnString.ConnectionString = strConn
      miacnString.Open()

      strsql = ""
      ' The header row is deleted first, then its lines in dettordini, both selected by the same
      ' order number.
      strsql = "DELETE FROM ordini WHERE idordine=" & CLng(txtNumOrd.Text)
      miacnString.Execute(strsql)
      strsql = "DELETE FROM dettordini WHERE idordine=" & CLng(txtNumOrd.Text)
      miacnString.Execute(strsql)

      MsgBox("OK - Ordine Cancellato.", vbOKOnly + vbInformation)
      miacnString.Close()
svuota:
      ' ChiusuraOrdine is True only while the header and detail fields are being emptied.
      ChiusuraOrdine = True
      svuotacampitestata()
      svuotacampidettaglio()
      txtCodArticolo.Text = Nothing
      txtDesArticolo.Text = Nothing
      ChiusuraOrdine = False
      ' The form goes back to its list view: list groups shown, order panels hidden, orders
      ' reloaded and frmArticoli closed.
      GroupBox2.Visible = True
      GroupBox3.Visible = True
      Ordine.Visible = False
      GroupBox1.Visible = False
      PictureBox11.Visible = False

      cmdEliminaOrdine.Enabled = False
      cmdNuovoOrd.Enabled = True

      CaricaElencoOrdini()

      frmArticoli.Close()
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
    End Try
  End Sub

End Class
