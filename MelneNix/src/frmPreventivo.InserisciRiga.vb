Imports ADODB
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports MySql.Data.MySqlClient
Imports System
Imports System.Math
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar
Imports Microsoft.Office.Interop

Partial Public Class frmPreventivo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the line being entered in the quote. If txtIDRiga is empty or 0 the line is inserted.
    ''' Otherwise the edit is passed to ModificaRigaSelezionata. A new quote gets its header row and
    ''' number on the first insert.
    ''' </summary>
    Public Sub InserisciRiga() Handles cmdIns.Click

    ' --------------------------------------------------------------------------------
    ' Se ho modificato la riga di un ordine
    ' reimposto il cmdIns su visible e cmdvarianti su invisible
    ' --------------------------------------------------------------------------------
    If txtIDMan.Tag = "V" Then
      ' A variant row cannot be edited, so only cmdVarianti is shown, in the same spot cmdIns
      ' uses.
      cmdIns.Visible = False
      cmdVarianti.Visible = True
      cmdVarianti.Location = New Point(1103, 71)
    Else
      txtIDMan.Tag = ""
      ' se è variante non può essere modificata la riga quindi reimposto invisible e ricolloco
      cmdIns.Visible = True
      cmdVarianti.Visible = False
      cmdIns.Location = New Point(1103, 71)
    End If

    ' These checks only test for empty text. Non-numeric quantity, pack or price text fails later,
    ' when it is converted.
    If txtCodArticolo.Text = "" Then
      MsgBox("Inserire il codice", MsgBoxStyle.Critical)
      Exit Sub
    End If

    If txtDesArticolo.Text = "" Then
      MsgBox("Inserire la descrizione", MsgBoxStyle.Critical)
      Exit Sub
    End If

    If txtQnt.Text = "" Then
      MsgBox("Inserire la quantità", MsgBoxStyle.Critical)
      Exit Sub
    End If

    If txtCF.Text = "" Then
      MsgBox("Inserire la confezione", MsgBoxStyle.Critical)
      Exit Sub
    End If

    If txtPrezzo.Text = "" Then
      MsgBox("Inserire il prezzo", MsgBoxStyle.Critical)
      Exit Sub
    End If
    ' ----------------------------------------------------------
    ' Eseguo la stringa di connessione al db
    ' ----------------------------------------------------------

    Dim SQL As String = Nothing
    Dim SQLDett As String = Nothing
    Dim Cn As New ADODB.Connection
    Dim rec As New ADODB.Recordset
    Dim RecDett As New ADODB.Recordset
    Dim Prz, Qt, Importo As Double
    Dim ScontoTot As String = Nothing
    Dim TransAperta As Boolean = False
    Try

        ' --------------------------------------------------------------------------------
        ' se mi trovo in inserimento riga e non in modifica verifico che l'articolo non sia
        ' già stato inserito nella griglia; in caso affermativo chiedo se voglio sommare
        ' la quantità sulla riga già esistente
        ' --------------------------------------------------------------------------------


        If txtIDRiga.Text = "0" Or txtIDRiga.Text = "" Then
      Dim ControlloTrovato As Boolean = False
      ' Only the first grid row with the same article code is taken, because of the Exit For.
      For Each row In DettOrdine.Rows
        If txtCodArticolo.Text = row.Cells("DataGridViewTextBoxColumn2").Value Then
          ' seleziono la riga corrispondente per indicare il record trovato
          DettOrdine.ClearSelection()

          ControlloTrovato = True
          DettOrdine.Rows(row.Index).Selected = True
          DettOrdine.Rows(row.Index).Cells(0).Selected = True

          ' effettuo lo scroll programmatico della griglia posizionando la riga trovata in prima posizione
          DettOrdine.FirstDisplayedScrollingRowIndex = row.Index
          ' aumento di uno il cursore della griglia visualizzata per evitare che faccia uno scroll indietro e mostri la row precedente come prima dei visualizzati
          DettOrdine.CurrentCell = DettOrdine(1, row.Index)
          Exit For
        End If
      Next

      If ControlloTrovato = True Then
                ' For a free-gift line the duplicate question is skipped, and the line is always
                ' added as a new row.
                If optOmaggio.Checked = False Then
                    Dim Risposta As MsgBoxResult = MsgBox("L'articolo è già presente nell'ordine" & vbCrLf & vbCrLf & "Vuoi sommare la quantità (SI)" & vbCrLf & vbCrLf & "oppure aggiungere una nuova riga (NO) ?", MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question + MsgBoxStyle.OkCancel)
                    If Risposta = MsgBoxResult.No Then
                        ' The jump skips the Open further down, so the connection is opened here.
                        ' It also skips new-article insertion, the edit branch and quote
                        ' numbering.
                        Cn.ConnectionString = strConn
                        Cn.Open()
                        GoTo ControlloTrovatoNO
                    ElseIf Risposta = MsgBoxResult.Yes Then


                        ' Grid cells are read by position in the order used by Rows.Insert below:
                        ' 4 multiplier, 5 pack, 6 quantity, 7 Nr, 11 net price, 12 total.
                        DettOrdine.CurrentRow.Cells(6).Value = Convert.ToDouble(DettOrdine.CurrentRow.Cells(6).Value) + Convert.ToDouble(txtQnt.Text)

                        ' se è variazione, so gia i colli e il nr e non li calcolo perchè è sbagliato
                        DettOrdine.CurrentRow.Cells(5).Value = Convert.ToDouble(DettOrdine.CurrentRow.Cells(5).Value)
                        If CheckConfezione.Checked = False Then
                            ' Nr = multiplier × pack × quantity. Example: 1 × 6 × (3 + 2) = 30.
                            ' With CheckConfezione set, the pack is left out: 1 × 5 = 5.
                            DettOrdine.CurrentRow.Cells(7).Value = Convert.ToDouble(DettOrdine.CurrentRow.Cells(4).Value) * Convert.ToDouble(DettOrdine.CurrentRow.Cells(5).Value) * Convert.ToDouble(DettOrdine.CurrentRow.Cells(6).Value)
                        Else
                            ' se reparto galleria porta sempre qnt a 0 quindi qui va modificato, nr * qnt
                            DettOrdine.CurrentRow.Cells(7).Value = Convert.ToDouble(DettOrdine.CurrentRow.Cells(4).Value) * Convert.ToDouble(DettOrdine.CurrentRow.Cells(6).Value)
                        End If
                        ' Total = net price × Nr. Example: 2.50 × 30 = 75.
                        DettOrdine.CurrentRow.Cells(12).Value = Convert.ToDouble(DettOrdine.CurrentRow.Cells(11).Value) * Convert.ToDouble(DettOrdine.CurrentRow.Cells(7).Value)

                        Cn.ConnectionString = strConn
                        Cn.Open()
                        ' The placeholders are positional. Parameters must be appended in the same
                        ' order as the ? marks.
                        SQL = "update dettpreventivi set " &
                            "Qnt =?, " &
                            "Conf =? , " &
                            "Nr =?, " &
                            "totale =? " &
                            "where idriga=?"

                        Dim cmdAgg As New ADODB.Command
                        cmdAgg.ActiveConnection = Cn
                        cmdAgg.CommandText = SQL
                        cmdAgg.Parameters.Append(cmdAgg.CreateParameter("Qnt", DataTypeEnum.adDouble, ParameterDirectionEnum.adParamInput, 0, DettOrdine.CurrentRow.Cells(6).Value))
                        cmdAgg.Parameters.Append(cmdAgg.CreateParameter("Conf", DataTypeEnum.adDouble, ParameterDirectionEnum.adParamInput, 0, DettOrdine.CurrentRow.Cells(5).Value))
                        cmdAgg.Parameters.Append(cmdAgg.CreateParameter("Nr", DataTypeEnum.adDouble, ParameterDirectionEnum.adParamInput, 0, DettOrdine.CurrentRow.Cells(7).Value))
                        cmdAgg.Parameters.Append(cmdAgg.CreateParameter("totale", DataTypeEnum.adDouble, ParameterDirectionEnum.adParamInput, 0, DettOrdine.CurrentRow.Cells(12).Value))
                        cmdAgg.Parameters.Append(cmdAgg.CreateParameter("idriga", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, DettOrdine.CurrentRow.Cells(0).Value))

                        rec.Open(cmdAgg, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


                        Cn.Close()

                        ' This path returns before the row count label is refreshed; the row count
                        ' does not change.
                        svuotacampidettaglio()
                        txtCodArticolo.Text = Nothing
                        txtDesArticolo.Text = Nothing
                        txtCodArticolo.Focus()
                        CalcolaTotaliOrdine()
                        Exit Sub
                    ElseIf Risposta = MsgBoxResult.Cancel Then
                        Exit Sub
                    End If
                End If
            End If

        End If

    ' se avveniva la creazione di un nuovo articolo ora viene inserito 
    If InserisciArticolo = True Then
      InserisciArticoloNuovoInListino()
    End If

    ' lo faccio dopo l'inserimento del nuovo articolo nella tabella listini
    ' se sto modificando una riga, riporto i dati dalle textbox nella griglia e nella tabella listini
    ' entro qui in quanto se l'articolo è nuovo non ha l'idriga
    If txtIDRiga.Text <> "0" And txtIDRiga.Text <> "" Then
      ModificaRigaSelezionata()
      Exit Sub
    End If
    ' Fine modifica riga, da qui in basso riga nuova

    Cn.ConnectionString = strConn
    Cn.Open()
    ' ---------------------------------------------
    ' ricerco l'ultimo nummero dell'ordine cliente
    ' ---------------------------------------------

    ' 2016-01-14
    ' RECUPERO DEL NUMERO ORDINE 
    ' LA CONDIZIONE GIUSTA E' SE NON E' COMPILATO E SE E' COMPILATA LA TABELLA NORD 
    ' ES: USER=CODMAN
    ' 2020-08-07 manca il controllo che non sia già qualcosa nel txtnumordmand
    If txtNumOrd.Text = "" And txtIDMan.Text <> "" Then

      ' The max lookup and the header insert share one transaction, so a failure rolls back the
      ' header row.
      Cn.BeginTrans()
      TransAperta = True
      ' Numbering restarts each year for each codman: max + 1, or 1 when the year has no quotes.
      ' Example: a max of 41 gives 42.
      SQL = "SELECT max(numOrd) FROM preventivi WHERE codman=? AND year(dataord) = " & Year(CDate(txtDataOrd.Text))
      Dim cmdMax As New ADODB.Command
      cmdMax.ActiveConnection = Cn
      cmdMax.CommandText = SQL
      cmdMax.Parameters.Append(cmdMax.CreateParameter("codman", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, txtIDMan.Text))
      rec.Open(cmdMax, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
      If IsDBNull(rec.Fields(0).Value) Then
        txtNumOrdMand.Text = 1
      Else
        txtNumOrdMand.Text = rec.Fields(0).Value + 1
      End If

      rec.Close()

      SQL = "INSERT INTO preventivi (codman,numOrd) VALUES (?,?)"
      Dim cmdNuovo As New ADODB.Command
      cmdNuovo.ActiveConnection = Cn
      cmdNuovo.CommandText = SQL
      cmdNuovo.Parameters.Append(cmdNuovo.CreateParameter("codman", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, txtIDMan.Text))
      cmdNuovo.Parameters.Append(cmdNuovo.CreateParameter("numOrd", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, txtNumOrdMand.Text))
      rec.Open(cmdNuovo, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

      ' LAST_INSERT_ID is per connection, so it must run on the same Cn as the insert. It returns
      ' the header's id, stored in txtNumOrd. The yearly number stays in txtNumOrdMand.
      SQL = "Select LAST_INSERT_ID()"
      rec.Open(SQL, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
      txtNumOrd.Text = rec.Fields(0).Value
      rec.Close()

      If txtNumOrd.Text = "" Then
        MsgBox("Errore durante la generazione del preventivo.", MsgBoxStyle.Critical)
        Cn.RollbackTrans()
        TransAperta = False
        Exit Sub
      End If

      Cn.CommitTrans()
      TransAperta = False

    End If
' The "add as new row" answer resumes here with Cn already open.
ControlloTrovatoNO:

    ' An empty idriga is treated as 0, which means a new row.
    If txtIDRiga.Text = "" Then
      txtIDRiga.Text = 0
    End If


    Dim cmdDett As New ADODB.Command
    If txtIDRiga.Text = 0 Then
      ' With idriga 0, this recordset only serves to AddNew the new row.
      SQLDett = "select * from dettpreventivi"
    Else
      SQLDett = "select * from dettpreventivi where idriga=?"
      cmdDett.Parameters.Append(cmdDett.CreateParameter("idriga", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, txtIDRiga.Text))
    End If

    Cn.BeginTrans()
    TransAperta = True

    cmdDett.ActiveConnection = Cn
    cmdDett.CommandText = SQLDett
    RecDett.Open(cmdDett, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
    If txtIDRiga.Text = 0 Then
      RecDett.AddNew()
    End If

    ' IDOrdine links the line to the header id, and NumOrd holds the yearly quote number.
    RecDett.Fields("IDOrdine").Value = txtNumOrd.Text

    RecDett.Fields("NumOrd").Value = txtNumOrdMand.Text

    ' 2016-01-14

    RecDett.Fields("codman").Value = txtIDMan.Text

    ' 2016-01-14 fine

    RecDett.Fields("codcli").Value = txtIDCli.Text
    RecDett.Fields("codart").Value = txtCodArticolo.Text
    RecDett.Fields("Descrizione").Value = txtDesArticolo.Text
    RecDett.Fields("um").Value = Trim(cbUM.Text)

    RecDett.Fields("Conf").Value = txtCF.Text

    RecDett.Fields("Qnt").Value = txtQnt.Text
    RecDett.Fields("Nr").Value = txtNR.Text
    ' A hidden multiplier is forced to 1, so it does not change the stored value.
    If txtMolt.Visible = False Then
      txtMolt.Text = 1
    End If
    RecDett.Fields("moltiplicatore").Value = txtMolt.Text
    ' se è scontomerce o omaggio aggiungo la voce nel  dettaglio del prodotto
    If optOmaggio.Checked = True Then
      If txtNoteR.Text <> "" Then
        txtNoteR.Text = "OMAGGIO - " & txtNoteR.Text
      End If
      If txtNoteR.Text = "" Then
        txtNoteR.Text = "OMAGGIO"
      End If
    Else
      If optScontoM.Checked = True Then
        If txtNoteR.Text <> "" Then
          txtNoteR.Text = "SCONTO MERCE - " & txtNoteR.Text
        End If
        If txtNoteR.Text = "" Then
          txtNoteR.Text = "SCONTO MERCE"
        End If
      Else
        ' modificato perchè se elimina le note spariscono
        txtNoteR.Text = txtNoteR.Text
      End If
    End If
    RecDett.Fields("dettaglio").Value = txtNoteR.Text

    ' And evaluates both sides, so the "<> 0" tests below convert the text to a number. These
    ' defaults keep empty boxes from reaching that conversion.
    If txtSc1.Text = "" Then txtSc1.Text = 0
    If txtSc2.Text = "" Then txtSc2.Text = 0
    If txtSc3.Text = "" Then txtSc3.Text = 0
    If txtSc4.Text = "" Then txtSc4.Text = 0
    If txtSc5.Text = "" Then txtSc5.Text = 0


    ' Gift and goods-discount lines are saved with zero VAT, price, net price and total.
    If optOmaggio.Checked = True Or optScontoM.Checked = True Then
      ScontoTot = 0 ' serve per settarlo a prz. netto per la griglia
      txtPercIva.Text = 0
      txtPrezzo.Text = 0
      txtPrzNetto.Text = 0
      txtImporto.Text = 0
    Else
      Dim xsc1 As Double = 0
      Dim xsc2 As Double = 0
      Dim xsc3 As Double = 0
      Dim xsc4 As Double = 0
      Dim xsc5 As Double = 0
      Dim sc1 As Double = 0
      Dim sc2 As Double = 0
      Dim sc3 As Double = 0
      Dim sc4 As Double = 0
      Dim sc5 As Double = 0
      ' The discounts only build the text label, for example 10, 5, 2 gives "10+5+2". The amount
      ' below is taken from txtPrzNetto, not from these values.
      If txtSc1.Text <> "" And txtSc1.Text <> 0 Then
        ScontoTot = txtSc1.Text
        xsc1 = CDbl(txtSc1.Text)
      End If
      If txtSc2.Text <> "" And txtSc2.Text <> 0 Then
        ' This rebuilds the label from Sc1, so a zero Sc1 gives a label starting "0+".
        ScontoTot = txtSc1.Text & "+" & txtSc2.Text
        sc2 = CDbl(txtSc2.Text)
      End If

      If txtSc3.Text <> "" And txtSc3.Text <> 0 Then
        ScontoTot = ScontoTot & "+" & txtSc3.Text
        sc3 = CDbl(txtSc3.Text)
      End If

      If txtSc4.Text <> "" And txtSc4.Text <> 0 Then
        ScontoTot = ScontoTot & "+" & txtSc4.Text
        sc4 = CDbl(txtSc4.Text)
      End If

      If txtSc5.Text <> "" And txtSc5.Text <> 0 Then
        ScontoTot = ScontoTot & "+" & txtSc5.Text
        sc5 = CDbl(txtSc5.Text)
      End If

    End If

    ' "0" marks a line with no discount. It is tested again after the save.
    If ScontoTot = "" Then ScontoTot = 0

    RecDett.Fields("PrzListino").Value = txtPrezzo.Text

    If txtPercIva.Text = "" Then txtPercIva.Text = 0
    RecDett.Fields("PercIva").Value = txtPercIva.Text
    RecDett.Fields("PrzNetto").Value = txtPrzNetto.Text
    RecDett.Fields("scontistica").Value = ScontoTot
    If frmtDec = 0 Then frmtDec = 2

    ' Amount = Nr × net price. Example: 30 × 2.50 = 75, formatted with frmtDec decimals in the
    ' current culture.
    If ScontoTot = "0" Then
      Prz = txtPrzNetto.Text
      Qt = txtNR.Text
      Importo = Qt * Prz

      txtImporto.Text = Format(Importo, "N" & frmtDec)
    Else
      Prz = txtPrzNetto.Text
      Qt = txtNR.Text
      Importo = Qt * Prz
      txtImporto.Text = Format(Importo, "N" & frmtDec)
    End If

    RecDett.Fields("totale").Value = txtImporto.Text

    If txtPercAz.Text <> "" Then
      RecDett.Fields("PercAz").Value = txtPercAz.Text
    Else
      RecDett.Fields("PercAz").Value = 0
    End If

    If txtPercAg.Text <> "" Then
      RecDett.Fields("PercAg").Value = txtPercAg.Text
    Else
      RecDett.Fields("PercAg").Value = 0
    End If

    If txtPercAg1.Text <> "" Then
      RecDett.Fields("PercAg1").Value = txtPercAg1.Text
    Else
      RecDett.Fields("PercAg1").Value = 0
    End If

    RecDett.UpdateBatch(AffectEnum.adAffectAll)
    RecDett.Close()

    'salvo l'idriga che sicuramente e aumentata rispetto al precedente inserimento del record

    SQL = "Select LAST_INSERT_ID()"
    RecDett.Open(SQL, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
    txtIDRiga.Text = RecDett.Fields(0).Value
    RecDett.Close()
    Cn.CommitTrans()
    TransAperta = False
    ' se avevo uno sconto puntuale messo in pratica INT lo rimetto a PRZ. NETTO
    If ScontoTot = "0" Then
      ScontoTot = "Prz. Netto"
    End If
    If ScontoTot = "Prz. Netto" And (optOmaggio.Checked = True Or optScontoM.Checked = True) Then
      ScontoTot = 0
    End If

    ' The value order must match the column order of DettOrdine. The cell indexes used when
    ' summing quantities depend on it.
    DettOrdine.Rows.Insert(DettOrdine.RowCount, txtIDRiga.Text, txtCodArticolo.Text,
                         txtDesArticolo.Text, cbUM.Text, txtMolt.Text, txtCF.Text, txtQnt.Text, txtNR.Text, txtPrezzo.Text,
                         txtPercIva.Text, ScontoTot, Format(Prz, "N" & frmtDec), txtImporto.Text, txtNoteR.Text, txtPercAz.Text, txtPercAg.Text, txtPercAg1.Text, "", "", txtFamiglia.Text)
    Dim nuovaRiga As DataGridViewRow = DettOrdine.Rows(DettOrdine.RowCount - 1)

    ' se è già presente l'articolo lo inserisco come nuovo con alcuni parametri diversi
    If InserisciNuovoArticoloFlag = True Then
      InserisciArticoloNuovoInListino()
    End If

    svuotacampidettaglio()
    txtCodArticolo.Text = Nothing
    txtDesArticolo.Text = Nothing
    Button4.Enabled = True
    ' Reset to 0 so the next call inserts instead of editing.
    txtIDRiga.Text = 0
    txtCodArticolo.Tag = ""
    lblNumRigheOrdine.Text = DettOrdine.Rows.Count
    If DataGridView1.Visible = True Then
      DataGridView1.Focus()
    Else
      txtCodArticolo.Focus()
    End If

    Button1.BackColor = Drawing.Color.LightGray ' imposta il pulsante dei prezzi nuovo su grigio
    ButtonPROMO.BackColor = Drawing.Color.LightGray
    Cn.Close()

    ' disattivo la modifica della data dell'ordine dopo il primo inserimento
    txtDataOrd.Enabled = False
    txtDataEva.Enabled = False

    ' ordino per positionald
    DettOrdine.Sort(DettOrdine.Columns(0), System.ComponentModel.ListSortDirection.Ascending)

    DettOrdine.FirstDisplayedScrollingRowIndex = nuovaRiga.Index
    nuovaRiga.Selected = True

    ' aggiorno i campi 
    CalcolaTotaliOrdine()

    Finally
      If TransAperta Then Cn.RollbackTrans()
      If Cn.State = ObjectStateEnum.adStateOpen Then Cn.Close()
    End Try

    End Sub

    Private Sub txtQnt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQnt.KeyPress
    ' Enter moves focus to the insert button. Handled stops the key from also reaching the text
    ' box.
    If e.KeyChar = ChrW(13) Then
      e.Handled = True
      cmdIns.Focus()
    End If
  End Sub

  ''' <summary>
  ''' A typed point is entered as a comma, so the price text always uses the comma as its decimal
  ''' mark.
  ''' </summary>
  Private Sub txtPrezzo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrezzo.KeyPress
    ' sostituzione virgola/punto ripristinata 16/05/2019
    If e.KeyChar = "." Then e.KeyChar = ","
  End Sub

  ''' <summary>
  ''' The amount is recalculated on every change of quantity, including partial input.
  ''' </summary>
  Private Sub txtQnt_TextChanged(sender As Object, e As EventArgs) Handles txtQnt.TextChanged
    CalcolaImporto()
  End Sub

End Class
