' Adds an order line from the detail fields, or folds its quantity into a grid row that already
' has the same article code. txtIDRiga selects the mode: empty or "0" means a new line, and any
' other value sends the edit to ModificaRigaSelezionata. If the order has no id yet, the next
' yearly number for the mandante is reserved and an ordini header is inserted in one transaction.
' The dettordini row is then written in a second transaction and appended to DettOrdine, after
' which CalcolaTotaliOrdine recomputes the totals. Every parameterized query is built by
' ComandoSql.
Partial Public Class frmOrdine
    Inherits Form

    Public Sub InserisciRiga()
        ' Tag "V" on txtIDMan shows cmdVarianti in place of cmdIns at the same spot; any other tag
        ' is cleared and cmdIns is shown.
        If txtIDMan.Tag = "V" Then
            cmdIns.Visible = False
            cmdVarianti.Visible = True
            cmdVarianti.Location = New Point(1103, 71)
        Else
            txtIDMan.Tag = ""
            cmdIns.Visible = True
            cmdVarianti.Visible = False
            cmdIns.Location = New Point(1103, 71)
        End If
        ' Required fields are checked in this order, and the first empty one ends the method
        ' before any connection is opened.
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

        Dim strsql As String = Nothing
        Dim strsql1 As String = Nothing

        ' cn0 is opened separately on each path that reaches the database, and closed on success
        ' or at ErroreRiga.
        Dim cn0 As New ADODB.Connection
        Dim rs0 As New ADODB.Recordset
        Dim rsDett As New ADODB.Recordset

        Dim Scontistica As String = Nothing
        Dim fPrezzoTot As Double
        Dim fPrezzoNetto As Double
        Dim fPZ As Double

        'tolgo posizionamento sulla griglia
        If txtIDRiga.Text = "0" Or txtIDRiga.Text = "" Then
            'controllo se ho già caricato stesso articolo lato guestione ordini
            '----------------------------------
            Dim trovato As Boolean = False
            ' The first row whose code column matches is selected, scrolled into view and made
            ' current, because the merge below works on DettOrdine.CurrentRow.
            For Each row In DettOrdine.Rows
                If txtCodArticolo.Text = row.Cells("DataGridViewTextBoxColumn2").Value Then
                    DettOrdine.ClearSelection()
                    trovato = True
                    DettOrdine.Rows(row.Index).Selected = True
                    DettOrdine.FirstDisplayedScrollingRowIndex = row.Index
                    DettOrdine.CurrentCell = DettOrdine.Item(1, row.Index)
                    Exit For
                End If
            Next
            If trovato = True Then
                ' Gift and goods-discount lines are never merged: they skip the question and go on
                ' to be saved as a new line.
                If Not optOmaggio.Checked And Not optScontoM.Checked And (txtIDRiga.Text = "" Or txtIDRiga.Text = "0") Then
                    Dim risask As MsgBoxResult = MsgBox("L'articolo è già presente nell'ordine" & vbCrLf &
                                    vbCrLf & "Vuoi sommare la quantità (SI)" & vbCrLf & vbCrLf &
                                    "oppure aggiungere una nuova riga (NO) ?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question)

                    ' "No" opens the connection and jumps to jump, bypassing the listino insert,
                    ' the edit check and the header block.
                    If risask = MsgBoxResult.No Then
                        With cn0
                            .ConnectionString = strConn
                            .Open()
                        End With
                        GoTo jump
                    End If

                    If risask = MsgBoxResult.Yes Then
                        DettOrdine.CurrentRow.Cells(6).Value = Convert.ToDouble(DettOrdine.CurrentRow.Cells(6).Value) + Convert.ToDouble(txtQnt.Text)
                        ' Cell 5 is stored back as a Double, so text held in the cell becomes a
                        ' number.
                        DettOrdine.CurrentRow.Cells(5).Value = Convert.ToDouble(DettOrdine.CurrentRow.Cells(5).Value)
                        If CheckConfezione.Checked = False Then
                            ' With the layout built at the Rows.Insert below, 4 is multiplier, 5
                            ' pack, 6 quantity, 7 pieces, 11 net price and 12 amount. Example:
                            ' molt 1, conf 6, qnt 3+2=5 gives 30 pieces (5 if CheckConfezione is
                            ' checked), and net 1.5 gives amount 45.
                            DettOrdine.CurrentRow.Cells(7).Value = Convert.ToDouble(DettOrdine.CurrentRow.Cells(4).Value) * Convert.ToDouble(DettOrdine.CurrentRow.Cells(5).Value) * Convert.ToDouble(DettOrdine.CurrentRow.Cells(6).Value)
                        Else
                            DettOrdine.CurrentRow.Cells(7).Value = Convert.ToDouble(DettOrdine.CurrentRow.Cells(4).Value) * Convert.ToDouble(DettOrdine.CurrentRow.Cells(6).Value)
                        End If
                        DettOrdine.CurrentRow.Cells(12).Value = Convert.ToDouble(DettOrdine.CurrentRow.Cells(11).Value) * Convert.ToDouble(DettOrdine.CurrentRow.Cells(7).Value)
                        With cn0
                            .ConnectionString = strConn
                            .Open()
                        End With
                        strsql = "update dettordini set Qnt =?, Conf =? , Nr =?, totale =? where idriga=?"
                        ' Values are bound by position and must follow the placeholders: Qnt,
                        ' Conf, Nr, totale, idriga. The total goes as a number, with its cents.
                        rsDett.Open(ComandoSql(cn0, strsql, DettOrdine.CurrentRow.Cells(6).Value, DettOrdine.CurrentRow.Cells(5).Value, DettOrdine.CurrentRow.Cells(7).Value, DettOrdine.CurrentRow.Cells(12).Value, DettOrdine.CurrentRow.Cells(0).Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                        ' The merge updates the row in place, so the fields are cleared, totals
                        ' recomputed and the method ends without adding a row.
                        cn0.Close()
                        svuotacampidettaglio()
                        txtCodArticolo.Text = Nothing
                        txtDesArticolo.Text = Nothing
                        txtCodArticolo.Focus()
                        CalcolaTotaliOrdine()
                        Exit Sub
                    End If

                    If risask = MsgBoxResult.Cancel Then
                        Exit Sub
                    End If
                End If
            End If

        End If
        '--------------------------------------
        '*************************************************************************
        If InserisciArticolo = True Then
            ' This runs before the edit check, so it applies to edited lines as well as new ones.
            InserisciArticoloNuovoInListino()
        End If

        ' A non-zero id means an existing row is being edited. ModificaRigaSelezionata does all of
        ' that work, and cn0 is never opened here.
        If txtIDRiga.Text <> "0" And txtIDRiga.Text <> "" Then
            ModificaRigaSelezionata()
            Exit Sub
        End If

        With cn0
            .ConnectionString = strConn
            .Open()
        End With

        'se il numOrd è nullo verifico se esiste il max numero d'ordine por vedere se è nuovo
        If txtNumOrd.Text = "" And txtIDMan.Text <> "" Then
            ' The yearly number is read and the header inserted inside one transaction; numbering
            ' is per codman and per calendar year of txtDataOrd.
            cn0.BeginTrans()
            strsql1 = "SELECT max(numOrd) FROM ordini WHERE codman=? AND year(dataord) = ?"
            rs0.Open(ComandoSql(cn0, strsql1, txtIDMan.Text, Year(txtDataOrd.Text)), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' max() over no rows is NULL, so the first order of the year gets 1; otherwise, for
            ' example, max 17 gives 18.
            If IsDBNull(rs0.Fields(0).Value) = True Then
                txtNumOrdMand.Text = 1 'primo ordine nel'anno x il mandante
            Else
                txtNumOrdMand.Text = rs0.Fields(0).Value + 1
            End If
            rs0.Close()
            strsql1 = "INSERT INTO ordini " &
                        "(codman,numOrd,codcli,imponibile,iva,totaleord,DataOrd,DataEva) " &
                        "VALUES (?,?,?,0,0,0,?,?)"
            ' The header is created with zero imponibile, iva and totaleord.
            rs0.Open(ComandoSql(cn0, strsql1, txtIDMan.Text, txtNumOrdMand.Text, txtIDCli.Text, DateMySql(txtDataOrd.Text),
                        DateMySql(txtDataEva.Text)), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            strsql1 = "Select LAST_INSERT_ID()"
            rs0.Open(strsql1, cn0, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' LAST_INSERT_ID on the same connection yields the header's generated id. It goes into
            ' txtNumOrd and is written to IDOrdine below, while txtNumOrdMand keeps the yearly
            ' number.
            txtNumOrd.Text = rs0.Fields(0).Value
            rs0.Close()

            ' If no id came back, the header insert is undone and no line is written.
            If txtNumOrd.Text = "" Then
                MsgBox("Errore durante la generazione dell'ordine", MsgBoxStyle.Critical)
                cn0.RollbackTrans()
                Exit Sub
            Else
                cn0.CommitTrans()
            End If

        End If


jump:
        ' Both the header path and the "No" answer arrive here with cn0 open; an empty id is
        ' treated as a new line.
        If txtIDRiga.Text = "" Then txtIDRiga.Text = 0

        cn0.BeginTrans()
        If txtIDRiga.Text = 0 Then
            ' A new line opens dettordini only to call AddNew on it; an existing id opens just
            ' that row.
            strsql = "select * from dettordini"
            rsDett.Open(strsql, cn0, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            strsql = "select * from dettordini where idriga=?"
            rsDett.Open(ComandoSql(cn0, strsql, txtIDRiga.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End If

        If txtIDRiga.Text = 0 Then rsDett.AddNew()

        rsDett.Fields("IDOrdine").Value = txtNumOrd.Text
        rsDett.Fields("NumOrd").Value = txtNumOrdMand.Text
        rsDett.Fields("codman").Value = txtIDMan.Text
        rsDett.Fields("codcli").Value = txtIDCli.Text
        rsDett.Fields("codart").Value = txtCodArticolo.Text
        rsDett.Fields("Descrizione").Value = txtDesArticolo.Text
        rsDett.Fields("um").Value = Trim(cbUM.Text)
        rsDett.Fields("Conf").Value = txtCF.Text
        rsDett.Fields("Qnt").Value = txtQnt.Text
        rsDett.Fields("Nr").Value = txtNR.Text

        ' A hidden multiplier box counts as 1, so the stored multiplier never comes from a stale
        ' hidden value.
        If txtMolt.Visible = False Then txtMolt.Text = 1
        rsDett.Fields("moltiplicatore").Value = txtMolt.Text

        'gestione omaggio
        If optOmaggio.Checked = True Then
            ' The two lines run in this order, so a note gets a prefix ("urgente" becomes "OMAGGIO
            ' - urgente") and an empty note becomes just the label.
            If txtNoteR.Text <> "" Then txtNoteR.Text = "OMAGGIO - " & txtNoteR.Text
            If txtNoteR.Text = "" Then txtNoteR.Text = "OMAGGIO"
        ElseIf optScontoM.Checked = True Then
            If txtNoteR.Text <> "" Then txtNoteR.Text = "SCONTO MERCE - " & txtNoteR.Text
            If txtNoteR.Text = "" Then txtNoteR.Text = "SCONTO MERCE"
        Else
            txtNoteR.Text = txtNoteR.Text
        End If

        rsDett.Fields("dettaglio").Value = txtNoteR.Text
        '--------------------------------------------------------------------------------------------
        If txtSc1.Text = "" Then txtSc1.Text = 0
        If txtSc2.Text = "" Then txtSc2.Text = 0
        If txtSc3.Text = "" Then txtSc3.Text = 0
        If txtSc4.Text = "" Then txtSc4.Text = 0
        If txtSc5.Text = "" Then txtSc5.Text = 0


        ' Gift and goods-discount lines are saved with zero price, VAT, net price and amount, and
        ' discount text 0.
        If optOmaggio.Checked Or optScontoM.Checked = True Then
            Scontistica = 0
            txtPercIva.Text = 0
            txtPrezzo.Text = 0
            txtPrzNetto.Text = 0
            txtImporto.Text = 0
        Else
            Dim fSc1 As Double = 0
            Dim fSc2 As Double = 0
            Dim fSc3 As Double = 0
            Dim fSc4 As Double = 0
            Dim fSc5 As Double = 0

            Dim fV1 As Double = 0
            Dim fV2 As Double = 0
            Dim fV3 As Double = 0
            Dim fV4 As Double = 0
            Dim FV5 As Double = 0

            ' From here until the line is committed, a failing statement undoes the line and shows
            ' the error (ErroreRiga).
            On Error GoTo ErroreRiga

            ' "Prz. Netto" in the first box means a net price, so no discount text is built;
            ' Scontistica stays Nothing and becomes 0 at the check after this block.
            If txtSc1.Text = "Prz. Netto" Then
            Else
                If txtSc1.Text <> "" And txtSc1.Text <> 0 Then
                    Scontistica = txtSc1.Text
                    fSc1 = txtSc1.Text
                End If
                If txtSc2.Text <> "" And txtSc2.Text <> 0 Then
                    ' The text is rebuilt from box 1 instead of being appended. Example: 10, 5, 0,
                    ' 2 gives "10+5+2"; zero boxes are left out.
                    Scontistica = txtSc1.Text & "+" & txtSc2.Text
                    fSc2 = txtSc2.Text
                End If
                If txtSc3.Text <> "" And txtSc3.Text <> 0 Then
                    Scontistica = Scontistica & "+" & txtSc3.Text
                    fSc3 = txtSc3.Text
                End If
                If txtSc4.Text <> "" And txtSc4.Text <> 0 Then
                    Scontistica = Scontistica & "+" & txtSc4.Text
                    fSc4 = txtSc4.Text
                End If
                If txtSc5.Text <> "" And txtSc5.Text <> 0 Then
                    Scontistica = Scontistica & "+" & txtSc5.Text
                    fSc5 = txtSc5.Text
                End If
            End If
        End If
        ' VB treats a Nothing string as equal to "", so a line with no discounts stores "0".
        If Scontistica = "" Then Scontistica = 0
        rsDett.Fields("PrzListino").Value = txtPrezzo.Text
        If txtPercIva.Text = "" Then txtPercIva.Text = 0
        rsDett.Fields("PercIva").Value = txtPercIva.Text
        rsDett.Fields("PrzNetto").Value = txtPrzNetto.Text
        rsDett.Fields("scontistica").Value = Scontistica

        ' frmtDec 0 is treated as unset, giving two decimals.
        If frmtDec = 0 Then frmtDec = 2
        ' Both branches compute the same thing: amount = pieces × net price. Example: NR 12 and
        ' net 3.5 give 42, shown with frmtDec decimals in the current culture's format.
        If Scontistica = "0" Then
            fPrezzoNetto = txtPrzNetto.Text
            fPZ = txtNR.Text
            fPrezzoTot = fPZ * fPrezzoNetto
            txtImporto.Text = Format(fPrezzoTot, "N" & frmtDec)
        Else
            fPrezzoNetto = txtPrzNetto.Text
            fPZ = txtNR.Text
            fPrezzoTot = fPZ * fPrezzoNetto
            txtImporto.Text = Format(fPrezzoTot, "N" & frmtDec)
        End If

        ' totale is taken from the formatted text, not from fPrezzoTot.
        rsDett.Fields("totale").Value = txtImporto.Text

        ' Empty commission percentages are stored as 0.
        If txtPercAz.Text <> "" Then
            rsDett.Fields("PercAz").Value = txtPercAz.Text
        Else
            rsDett.Fields("PercAz").Value = 0
        End If

        If txtPercAg.Text <> "" Then
            rsDett.Fields("PercAg").Value = txtPercAg.Text
        Else
            rsDett.Fields("PercAg").Value = 0
        End If

        If txtPercAg1.Text <> "" Then
            rsDett.Fields("PercAg1").Value = txtPercAg1.Text
        Else
            rsDett.Fields("PercAg1").Value = 0
        End If

        rsDett.Fields("famiglia").Value = txtFamiglia.Text

        Dim ftmpImposta As Double = 0

        ' The per-unit imposta is stored. The grid shows it both per unit and multiplied by the
        ' pieces fPZ.
        If txtImposta.Text = "" Then txtImposta.Text = 0
        ftmpImposta = txtImposta.Text
        rsDett.Fields("imposta").Value = ftmpImposta
        If txtTotImposte.Text = "" Then txtTotImposte.Text = 0
        If txtTotNr.Text = "" Then txtTotNr.Text = 0
        If txtTotQnt.Text = "" Then txtTotQnt.Text = 0

        ' UpdateBatch writes the row; LAST_INSERT_ID then supplies the new idriga, which becomes
        ' the grid row's first cell.
        rsDett.UpdateBatch()
        rsDett.Close()

        strsql1 = "Select LAST_INSERT_ID()"
        rsDett.Open(strsql1, cn0, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        txtIDRiga.Text = rsDett.Fields(0).Value
        rsDett.Close()

        ' _______________________________________
        cn0.CommitTrans()
        ' From the commit to the end of the method, a failing statement is skipped and execution
        ' goes on with the next one.
        On Error Resume Next

        '-----------------------------------------INSERIMENTO NUMORD

        If DettOrdine.Rows.Count = 0 Then
            ' This runs only while the grid is empty, that is, for the order's first line. The max
            ' excludes this order's own id. Example: if another order already has 18 and this one
            ' has 18, it becomes 19 in both ordini and dettordini.
            Dim tmpNumOrd As Integer
            strsql1 = "SELECT max(numOrd) FROM ordini WHERE codman=? AND year(dataord) = ? and idordine<>?"
            rs0.Open(ComandoSql(cn0, strsql1, txtIDMan.Text, Year(txtDataOrd.Text), txtNumOrd.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If Not IsDBNull(rs0.Fields(0).Value) Then tmpNumOrd = rs0.Fields(0).Value
            ' Another order already holds this yearly number: this one takes the next.
            If txtNumOrdMand.Text = tmpNumOrd Then
                txtNumOrdMand.Text = tmpNumOrd + 1
                strsql1 = "update ordini set numord=? where idordine=?"
                rsDett.Open(ComandoSql(cn0, strsql1, txtNumOrdMand.Text, txtNumOrd.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                strsql1 = "update dettordini set numord=? where idordine=?"
                rsDett.Open(ComandoSql(cn0, strsql1, txtNumOrdMand.Text, txtNumOrd.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End If
        End If


        ' The grid shows "Prz. Netto" for undiscounted lines, but 0 for gift and goods-discount
        ' lines.
        If Scontistica = "0" Then Scontistica = "Prz. Netto"
        If Scontistica = "Prz. Netto" And (optOmaggio.Checked = True Or optScontoM.Checked = True) Then
            Scontistica = 0
        End If

        DettOrdine.Rows.Insert(DettOrdine.RowCount, txtIDRiga.Text, txtCodArticolo.Text, txtDesArticolo.Text, cbUM.Text,
                         txtMolt.Text, txtCF.Text, txtQnt.Text, txtNR.Text, txtPrezzo.Text, txtPercIva.Text, Scontistica, Format(fPrezzoNetto, "N" & frmtDec),
                         txtImporto.Text, txtNoteR.Text, txtPercAz.Text, txtPercAg.Text, txtPercAg1.Text, "", "", txtFamiglia.Text, Format(ftmpImposta, "N2"), Format(ftmpImposta * fPZ, "N2"))
        ' The row object is kept so its position can still be found after the Sort below moves it.
        Dim nuovaRiga As DataGridViewRow = DettOrdine.Rows(DettOrdine.RowCount - 1)


        ' Once a line exists, mandante, cliente and the order dates are locked.
        cbMandante.Enabled = False
        EasycbCliente.Enabled = False

        ' The caret is placed at the end of the client text.
        EasycbCliente.Select(Len(EasycbCliente.Text), Len(EasycbCliente.Text) + 1)
        If InserisciNuovoArticoloFlag = True Then
            InserisciArticoloNuovoInListino()
        End If

        svuotacampidettaglio()
        txtCodArticolo.Text = Nothing
        txtDesArticolo.Text = Nothing

        Button4.Enabled = True
        ' The id is reset to 0 so the next call adds a new line.
        txtIDRiga.Text = 0
        txtCodArticolo.Tag = ""
        lblNumRigheOrdine.Text = "# Righe: " & DettOrdine.Rows.Count
        ' Focus goes to DataGridView1 when it is visible, otherwise back to the code box for the
        ' next article.
        If DataGridView1.Visible = True Then
            DataGridView1.Focus()
        Else
            txtCodArticolo.Focus()
        End If
        Button1.BackColor = Color.LightGray
        ButtonPROMO.BackColor = Color.LightGray
        cn0.Close()

        txtDataOrd.Enabled = False
        txtDataEva.Enabled = False

        ' The ids sort as text, so the new row need not be last; the next two lines scroll to it
        ' and select it.
        DettOrdine.Sort(DettOrdine.Columns(0), ComponentModel.ListSortDirection.Ascending)
        DettOrdine.FirstDisplayedScrollingRowIndex = nuovaRiga.Index
        nuovaRiga.Selected = True
        CalcolaTotaliOrdine()
        Exit Sub

' The normal path ends at Exit Sub above, so this block runs only through the error handler armed
' before the discount parsing.
ErroreRiga:
        cn0.RollbackTrans()
        cn0.Close()
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Values become unnamed input parameters in argument order: Double maps to adDouble, Integer
    ''' to adInteger, and anything else is converted to text as adVarWChar. Example: Year(...) is
    ''' bound as adInteger and a text box value as text. Callers pass the returned command to
    ''' Recordset.Open as its source.
    ''' </summary>
    Private Function ComandoSql(cn As ADODB.Connection, sql As String, ParamArray valori() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = cn
        cmd.CommandText = sql
        For Each valore As Object In valori
            If TypeOf valore Is Double Then
                cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adDouble, ADODB.ParameterDirectionEnum.adParamInput, 0, valore))
            ElseIf TypeOf valore Is Integer Then
                cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, valore))
            Else
                Dim testo As String = Convert.ToString(valore)
                ' The size is at least 1, so empty or Nothing values, which convert to "", still
                ' get a valid parameter size.
                cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, testo.Length), testo))
            End If
        Next
        Return cmd
    End Function


    Private Sub txtQnt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQnt.KeyPress
        ' Enter (code 13) is marked handled, so the box does not process it, and focus moves to
        ' cmdIns.
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            cmdIns.Focus()

        End If
    End Sub

End Class
