' Saves the document being edited on the invoice form into the fattprov or ddt table through
' ADODB, then returns the form to search mode with a refreshed list. Salva chooses its branches
' from the option buttons. Each branch opens a recordset on the existing row, copies the text
' boxes into its fields and commits them with UpdateBatch. When SoloSalva is True, Salva leaves
' after the first matching branch, with no message and no button reset. Otherwise it resets the
' buttons and calls AbilitaCerca, which hides the edit panels, clears the fields and reloads the
' matching list. TestoSql escapes every text value placed inside quotes in these queries.
Imports ADODB
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.FileIO
Imports FastReport
Imports FastReport.Utils
Imports EASendMail
Imports FastReport.Data
Imports FastReport.Export.OoXML
Imports FastReport.Design.StandardDesigner
Imports FastReport.Export.Pdf
Imports FastReport.Engine

Partial Public Class frmFatture
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each branch edits the current row of a recordset opened on the existing record; it does not
    ''' add a new one. The ADODB connection stays open across the branches and is closed either by
    ''' an early SoloSalva exit or at the end.
    ''' </summary>
    Private Sub Salva(SoloSalva As Boolean)
        Dim TotaleProv As Double = 0
        Dim TotVend As Double = 0
        Dim rsp As Recordset
        Dim rsv As Recordset
        Dim rspAR As Recordset
        Dim sql As String = Nothing
        Dim db As Connection = New Connection
        Dim rsFat As Recordset = New Recordset
        Dim rsFatt As Recordset = New Recordset
        Dim rsGA As Recordset = New Recordset
        Dim mySql As String = Nothing
        Dim due As Date
        Dim primariga As Boolean
        Dim messa As String = Nothing

        db.ConnectionString = strConn
        db.Open()

        ' The commission branch finds its row by the numeric id in txtIDFat. Val turns an empty or
        ' non-numeric box into 0.
        If optProvvigioni.Checked = True Then
            mySql = "select * from fattprov where IDfat=" & Val(txtIDFat.Text)
            rsFat.Open(mySql, db, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If optFattura.Checked = True Then
                rsFat.Fields("TipoDoc").Value = "FA"
                messa = " FATTURA "
            End If
            If optNota.Checked = True Then
                rsFat.Fields("TipoDoc").Value = "NC"
                messa = " NOTA CREDITO "
            End If
            rsFat.Fields("NumFat").Value = txtNumero.Text
            rsFat.Fields("CodMan").Value = txtIDMan.Text
            rsFat.Fields("DataFat").Value = txtData.Text
            rsFat.Fields("DataCom").Value = cbCompetenza.Text
            ' Credit notes store every total negated, so their amounts carry the opposite sign of
            ' invoices in the same table. Unary minus converts the box text to a number first, so
            ' "120,50" under Italian culture is stored as -120.5.
            If optNota.Checked = True Then
                rsFat.Fields("TotImp").Value = -txtTotImponibile.Text
                rsFat.Fields("TotIva").Value = -txtTotIva.Text
                If txtTotIvato.Text <> "" Then
                    rsFat.Fields("TotIvato").Value = -txtTotIvato.Text
                Else
                    rsFat.Fields("TotIvato").Value = 0
                End If
                ' The match is on the exact label text, trailing space included. When the ceiling
                ' is reached the Enasarco total is stored as 0.
                If lblEnasarco.Text = "Raggiunto massimale " Then
                    rsFat.Fields("TotEna").Value = 0
                Else
                    ' When the user edited the Enasarco box so that it differs from the computed
                    ' label, the box wins. For example, label "150,00" and box "120,00" store -120
                    ' here. An empty box stores 0, and an unchanged box stores the label value.
                    If txtTotEna.Text <> lblEnasarco.Text Then
                        If txtTotEna.Text <> "" Then
                            rsFat.Fields("TotEna").Value = -txtTotEna.Text
                        Else
                            rsFat.Fields("TotEna").Value = 0
                        End If
                    Else
                        rsFat.Fields("TotEna").Value = -lblEnasarco.Text
                    End If
                End If
                rsFat.Fields("TotRit").Value = -txtTotRit.Text
                rsFat.Fields("TotFat").Value = -txtTotTotale.Text
            Else
                rsFat.Fields("TotImp").Value = txtTotImponibile.Text
                rsFat.Fields("TotIva").Value = txtTotIva.Text
                If txtTotIvato.Text <> "" Then
                    rsFat.Fields("TotIvato").Value = txtTotIvato.Text
                Else
                    rsFat.Fields("TotIvato").Value = 0
                End If
                If lblEnasarco.Text = "Raggiunto massimale " Then
                    rsFat.Fields("TotEna").Value = 0
                Else
                    ' Same Enasarco rule as the credit note branch, without negation. Label
                    ' "150,00" with box "120,00" stores 120.
                    If txtTotEna.Text <> lblEnasarco.Text Then
                        If txtTotEna.Text <> "" Then
                            rsFat.Fields("TotEna").Value = txtTotEna.Text
                        Else
                            rsFat.Fields("TotEna").Value = 0
                        End If
                    Else
                        rsFat.Fields("TotEna").Value = lblEnasarco.Text
                    End If
                End If
                rsFat.Fields("TotRit").Value = txtTotRit.Text
                rsFat.Fields("TotFat").Value = txtTotTotale.Text
            End If
            rsFat.Fields("causale").Value = "PROVVIG"
            If txtNoteFatt.Text <> "" Then
                rsFat.Fields("Notes").Value = txtNoteFatt.Text

            Else
                rsFat.Fields("Notes").Value = Nothing
            End If
            ' The flag mirrors whether the ceiling warning label is currently shown.
            If lblMassimaleRaggiunto.Visible = True Then
                rsFat.Fields("MaxEna").Value = True
            Else
                rsFat.Fields("MaxEna").Value = False
            End If
            ' Empty percentage boxes are stored as 0, because an empty string cannot be converted
            ' to a number.
            If txtPIva.Text <> "" Then
                rsFat.Fields("PercIva").Value = txtPIva.Text
            Else
                rsFat.Fields("PercIva").Value = 0
            End If
            If txtPRit.Text <> "" Then
                rsFat.Fields("PercRit").Value = txtPRit.Text
            Else
                rsFat.Fields("PercRit").Value = 0
            End If
            If txtPEna.Text <> "" Then
                rsFat.Fields("PercEna").Value = txtPEna.Text
            Else
                rsFat.Fields("PercEna").Value = 0
            End If
            If txtPRitS.Text <> "" Then
                rsFat.Fields("PercSuRit").Value = txtPRitS.Text
            Else
                rsFat.Fields("PercSuRit").Value = 0
            End If
            rsFat.Fields("Dove").Value = Nothing
            rsFat.Fields("IDBan").Value = 0
            ' The 0 is also written back into the box, so the form shows 0 after saving.
            If txtIDPag.Text = "" Then txtIDPag.Text = 0
            rsFat.Fields("IDPag").Value = txtIDPag.Text

            ' adAffectAll commits the pending field changes of the whole recordset to the
            ' database.
            rsFat.UpdateBatch(AffectEnum.adAffectAll)
            rsFat.Close()
            ' The early exit skips the confirmation and the button reset, and also skips the sales
            ' and DDT branches.
            If SoloSalva = True Then db.Close() : Exit Sub
            MsgBox("OK !" & messa & " Provvigioni salvata con successo", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)

        End If
        ' Sales invoices are located by invoice number plus competence period, not by id. The
        ' period is escaped with TestoSql because it is placed inside quotes.
        If optVendite.Checked = True Then
            mySql = "select * from fattprov where numfat =" & Val(txtNumeroV.Text) & " and datacom = '" & TestoSql(cbCompetenzaV.Text) & "'"
            rsFat.Open(mySql, db, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            rsFat.Fields("Notes").Value = txtNoteFatt.Text
            If txtIDPag.Text <> "" Then
                rsFat.Fields("idpag").Value = txtIDPag.Text
            Else
                rsFat.Fields("idpag").Value = 0
            End If
            ' If neither radio button is checked, TipoDoc keeps the value already stored in the
            ' row.
            If RadioButton1.Checked = True Then rsFat.Fields("TipoDoc").Value = "FA"
            If RadioButton2.Checked = True Then rsFat.Fields("TipoDoc").Value = "NC"
            rsFat.Fields("NumFat").Value = txtNumeroV.Text
            rsFat.Fields("datacom").Value = cbCompetenzaV.Text
            rsFat.Fields("codcli").Value = txtIDClienteV.Text
            rsFat.Fields("DataFat").Value = txtDataV.Text
            rsFat.Fields("DataCom").Value = cbCompetenzaV.Text
            rsFat.Fields("TotImp").Value = txtTotImponibileV.Text
            rsFat.Fields("TotIva").Value = txtTotIvaV.Text
            ' Sales invoices carry no Enasarco or withholding, so these totals and the matching
            ' percentages below are forced to 0.
            rsFat.Fields("TotEna").Value = 0
            rsFat.Fields("TotRit").Value = 0
            rsFat.Fields("TotFat").Value = txtTotTotaleV.Text
            rsFat.Fields("causale").Value = "VENDITA"
            If txtNoteFattV.Text <> "" Then
                rsFat.Fields("Notes").Value = txtNoteFattV.Text
            Else
                rsFat.Fields("Notes").Value = Nothing
            End If
            rsFat.Fields("MaxEna").Value = False
            If txtPercIvaV.Text <> "" Then
                rsFat.Fields("PercIva").Value = txtPercIvaV.Text
            Else
                rsFat.Fields("PercIva").Value = 0
            End If
            rsFat.Fields("PercRit").Value = 0
            rsFat.Fields("PercEna").Value = 0
            rsFat.Fields("PercSuRit").Value = 0
            rsFat.Fields("Dove").Value = Nothing
            rsFat.Fields("IDBan").Value = 0
            rsFat.UpdateBatch(AffectEnum.adAffectAll)
            rsFat.Close()
            If SoloSalva = True Then db.Close() : Exit Sub
            MsgBox("OK ! Fattura Vendita salvata con successo", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        End If
        ' DDT rows live in the ddt table but use the same number-plus-period lookup as sales
        ' invoices. TipoDoc is always "DT" and causale is always "DDT".
        If optDdt.Checked = True Then
            mySql = "select * from ddt where numfat =" & Val(txtNumeroV.Text) & " and datacom = '" & TestoSql(cbCompetenzaV.Text) & "'"
            rsFat.Open(mySql, db, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            rsFat.Fields("Notes").Value = txtNoteFatt.Text
            If txtIDPag.Text <> "" Then
                rsFat.Fields("idpag").Value = txtIDPag.Text
            Else
                rsFat.Fields("idpag").Value = 0
            End If
            rsFat.Fields("TipoDoc").Value = "DT"

            rsFat.Fields("NumFat").Value = txtNumeroV.Text
            rsFat.Fields("datacom").Value = cbCompetenzaV.Text
            ' The id from the customer box is written into the codman column of the ddt row.
            rsFat.Fields("codman").Value = txtIDClienteV.Text
            rsFat.Fields("DataFat").Value = txtDataV.Text
            rsFat.Fields("DataCom").Value = cbCompetenzaV.Text
            rsFat.Fields("TotImp").Value = txtTotImponibileV.Text
            rsFat.Fields("TotIva").Value = txtTotIvaV.Text
            rsFat.Fields("TotEna").Value = 0
            rsFat.Fields("TotRit").Value = 0
            rsFat.Fields("TotFat").Value = txtTotTotaleV.Text
            rsFat.Fields("causale").Value = "DDT"
            If txtNoteFattV.Text <> "" Then
                rsFat.Fields("Notes").Value = txtNoteFattV.Text
            Else
                rsFat.Fields("Notes").Value = Nothing
            End If
            rsFat.Fields("MaxEna").Value = False
            If txtPercIvaV.Text <> "" Then
                rsFat.Fields("PercIva").Value = txtPercIvaV.Text
            Else
                rsFat.Fields("PercIva").Value = 0
            End If
            rsFat.Fields("PercRit").Value = 0
            rsFat.Fields("PercEna").Value = 0
            rsFat.Fields("PercSuRit").Value = 0
            rsFat.Fields("Dove").Value = Nothing
            rsFat.Fields("IDBan").Value = 0
            ' The destination name and address are stored on the ddt row itself. Caricalistaddt
            ' later shows them in the last grid columns.
            rsFat.Fields("ragsoc").Value = txtRagSocC.Text
            rsFat.Fields("indiri").Value = txtIndirizzo.Text
            rsFat.Fields("cap").Value = txtCap.Text
            rsFat.Fields("citta").Value = txtCitta.Text
            rsFat.Fields("prov").Value = txtProv.Text

            rsFat.UpdateBatch(AffectEnum.adAffectAll)
            rsFat.Close()
            If SoloSalva = True Then db.Close() : Exit Sub
            MsgBox("OK ! Documento di Trasporto salvato con successo", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        End If

        ' cmdAnnulla is set twice here, and AbilitaCerca sets it again, so the value it assigns
        ' last is the one that remains.
        db.Close()
        cmdNuovo.Enabled = True
        cmdSalva.Enabled = False
        cmdStampa.Enabled = True
        cmdAnnulla.Enabled = False
        cmdElimina.Enabled = False
        cmdModifica.Enabled = False
        cmdAnnulla.Enabled = True
        AbilitaCerca()
    End Sub

    ''' <summary>
    ''' Passing False makes Salva show its confirmation and put the form back into search mode.
    ''' </summary>
    Private Sub cmdSalva_Click(sender As Object, e As EventArgs) Handles cmdSalva.Click
        Call Salva(False)
    End Sub
    Private Sub cmdCerca_Click(sender As Object, e As EventArgs) Handles cmdCerca.Click
        Call AbilitaCerca()
    End Sub

    ''' <summary>
    ''' Puts the form into search mode: the edit panels are hidden, the list panel GroupBox9 is
    ''' shown, the fields are cleared and the list is reloaded.
    ''' </summary>
    Private Sub AbilitaCerca()
        GroupBoxVend.Visible = False
        GroupBoxProvv.Visible = False
        GroupBox9.Visible = True
        AggiungiEventoFocus(Me)
        Call SvuotaCampiForm()
        ' Commission, sales and "all" selections load the invoice list, while the DDT option loads
        ' the DDT list.
        If optProvvigioni.Checked = True Or optVendite.Checked = True Then
            Call Caricalistafatture()
        End If
        If optDdt.Checked = True Then
            Call Caricalistaddt()
        End If
        If OptTutte.Checked = True Then
            Call Caricalistafatture()
        End If

        cmdNuovo.Enabled = True
        cmdSalva.Enabled = False
        cmdStampa.Enabled = True
        cmdAnnulla.Enabled = False
        cmdElimina.Enabled = False
        cmdModifica.Enabled = False
        cmdAnnulla.Enabled = True
        cmdElimRiga.Enabled = False
        cmdIns.Enabled = True
        cmdStampa.Enabled = True
        cbMandante.Enabled = True
        cmdInvia.Enabled = False
        cmdFattEl.Enabled = False
        ' This assignment comes after the earlier cmdAnnulla settings, so cmdAnnulla ends up
        ' disabled.
        cmdAnnulla.Enabled = False
        cmdCerca.Enabled = True
    End Sub

    ''' <summary>
    ''' Lists the DDT rows that match the search boxes, fills GridElencoFatture and writes column
    ''' totals into txtC1 to txtC5. The previous mouse cursor is saved and restored on both the
    ''' empty and the non-empty path.
    ''' </summary>
    Sub Caricalistaddt()

        Dim d As Cursor
        Dim mando As String = ""
        Dim elenco As Recordset = New Recordset
        Dim db As Connection = New Connection
        Dim TotImp As Double
        Dim TotIva As Double
        Dim TotEna As Double
        Dim TotRit As Double
        Dim TotFat As Double
        Dim RagSo As String
        Dim Filtri As String = ""
        Dim sSQL As String

        d = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        db.Open(strConn)

        ' Each filled search box appends one " and ..." clause. The combo SelectedValue is
        ' concatenated unquoted as a number. For example, mandante 5 and number "12" give " and
        ' ddt.codman = 5 and ddt.numfat = 12".
        If cbMandanteR.Text <> "" Then
            Filtri = " and ddt.codman = " & cbMandanteR.SelectedValue & ""
        End If
        If cbClienteR.Text <> "" Then
            Filtri = Filtri & " and ddt.codcli = " & cbClienteR.SelectedValue & ""
        End If
        If cbAgenteR.Text <> "" Then
            Filtri = Filtri & " and ddt.codage = " & cbAgenteR.SelectedValue & ""
        End If
        If txtNumeroR.Text <> "" Then
            Filtri = Filtri & " and ddt.numfat = " & Val(txtNumeroR.Text) & ""
        End If
        If cbCompetenzaR.Text <> "" Then
            Filtri = Filtri & " and ddt.datacom = '" & TestoSql(cbCompetenzaR.Text) & "'"
        End If
        If cbTipoR.Text <> "" Then
            Filtri = Filtri & " and ddt.causale = '" & TestoSql(cbTipoR.Text) & "'"
        End If
        ' The date range is applied only when the start date is filled, and it uses the end date
        ' as given. DateMySql formats both dates.
        If txtData1R.Text <> "" Then
            Filtri = Filtri & " And ddt.datafat between '" & DateMySql(txtData1R.Text) & "' and '" & DateMySql(txtData2R.Text) & "'"
        End If

        sSQL = "SELECT ddt.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC "
        sSQL = sSQL & "FROM ddt "
        ' LEFT JOINs keep DDT rows that have no matching mandante or customer; their joined names
        ' come back as null.
        sSQL = sSQL & "LEFT JOIN mandanti ON ddt.codman = mandanti.codman "
        sSQL = sSQL & "LEFT JOIN clienti ON ddt.codcli = clienti.codcli "
        ' "idfat >0" gives the WHERE clause a fixed first condition, so every filter can begin
        ' with "and".
        sSQL = sSQL & "WHERE idfat >0 " & Filtri & " "
        sSQL = sSQL & "ORDER BY numfat DESC "

        elenco.Open(sSQL, db, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' With no rows, the grid and the totals keep whatever they showed before.
        If elenco.EOF Then
            MsgBox("ATTENZIONE ! - Nessun DDT trovato.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            elenco.Close()
            db.Close()
            Cursor.Current = d

        Else
            GroupBox9.Visible = True
            GridElencoFatture.Rows.Clear()
            RagSo = ""
            Do While elenco.EOF = False
                ' Rows without a tipodoc are neither added to the totals nor shown. Null amounts
                ' are skipped, so they count as 0 in the sums.
                If IsDBNull(elenco.Fields("tipodoc").Value) = False Then
                    If IsDBNull(elenco.Fields("totimp").Value) = False Then TotImp = TotImp + elenco.Fields("totimp").Value
                    If IsDBNull(elenco.Fields("totiva").Value) = False Then TotIva = TotIva + elenco.Fields("totiva").Value
                    If IsDBNull(elenco.Fields("totena").Value) = False Then TotEna = TotEna + elenco.Fields("totena").Value
                    If IsDBNull(elenco.Fields("totrit").Value) = False Then TotRit = TotRit + elenco.Fields("totrit").Value
                    If IsDBNull(elenco.Fields("totfat").Value) = False Then TotFat = TotFat + elenco.Fields("totfat").Value
                End If
                ' DBNull.ToString gives an empty string, so a missing code fails the test. When
                ' both codes are present, the mandante name overrides the customer name.
                If elenco.Fields("codcli").Value.ToString <> "" Then
                    RagSo = elenco.Fields("ragsocC").Value.ToString
                End If
                If elenco.Fields("codman").Value.ToString <> "" Then
                    RagSo = elenco.Fields("ragsocM").Value.ToString
                End If
                If IsDBNull(elenco.Fields("tipodoc").Value) = False Then
                    ' The sixteen values must follow the grid column order. The eleventh value
                    ' joins type and reason, for example "DT - DDT".
                    GridElencoFatture.Rows.Add(elenco.Fields("idfat").Value, elenco.Fields("numfat").Value, elenco.Fields("datafat").Value, elenco.Fields("datacom").Value, elenco.Fields("totimp").Value, elenco.Fields("totiva").Value, elenco.Fields("totena").Value, elenco.Fields("totrit").Value, elenco.Fields("totfat").Value, RagSo, elenco.Fields("tipodoc").Value & " - " & elenco.Fields("causale").Value,
                        elenco.Fields("ragsoc").Value, elenco.Fields("indiri").Value, elenco.Fields("cap").Value, elenco.Fields("citta").Value, elenco.Fields("prov").Value)
                End If

                elenco.MoveNext()
            Loop

            ' The format groups thousands and keeps two decimals using current culture separators.
            ' Under Italian settings, 1234.5 shows as "1.234,50".
            txtC1.Text = Format(TotImp, "##,#0.00")
            txtC2.Text = Format(TotIva, "##,#0.00")
            txtC3.Text = Format(TotEna, "##,#0.00")
            txtC4.Text = Format(TotRit, "##,#0.00")
            txtC5.Text = Format(TotFat, "##,#0.00")

            elenco.Close()
            db.Close()

            Cursor.Current = d
            GridElencoFatture.Focus()
        End If
    End Sub

    Private Function TestoSql(valore As String) As String
        ' Backslashes are doubled first, then single quotes are doubled, so the value stays inside
        ' a quoted SQL literal. "L'Aquila" becomes "L''Aquila" and "a\b" becomes "a\\b". Doubling
        ' the backslash serves servers that read it as an escape character in literals.
        Return Replace(Replace(valore, "\", "\\"), "'", "''")
    End Function
End Class
