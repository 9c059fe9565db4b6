' Imports the rows of a semicolon-separated text file into invoice tables through ADO, then
' optionally builds payment entries for each new invoice. The whole file is read and cleaned into
' memory first. A first pass groups consecutive lines by their fourth field into one
' Tab_Fatturazione row each, summing the sixth field and writing VAT and totals when the group
' ends. A second pass writes one Tab_FatturePer row per line, linked back to its invoice. After
' the user confirms, each invoice listed in the listaFatture grid is reread and handed to the
' payment routines, and annullaImport is polled after each DoEvents so the run can stop between
' rows.
Imports System.IO
Imports Microsoft.Office.Interop
Imports ADODB

Partial Public Class frmImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does its work only when the form caption matches the import caption, and every early exit
    ''' re-enables Button1. The recordsets and the connection are declared outside the Try so that
    ''' Finally can close whatever was opened.
    ''' </summary>
    Private Sub Button1_Click(ByVal e As System.Object, ByVal s As System.EventArgs)
        Dim Conn As Connection = Nothing
        Dim rsScad As Recordset = Nothing
        Dim rsFatture As Recordset = Nothing
        Dim rsTitoliMan As Recordset = Nothing
        Try
            Dim cursore As Cursor = Cursor.Current
            Cursor.Current = Cursors.WaitCursor

            ' Reset so that a cancel left over from an earlier run does not stop this one at its
            ' first row.
            annullaImport = False
            ' Disabled because the DoEvents calls below pump messages, which would otherwise let a
            ' second click restart the import mid-run.
            Button1.Enabled = False

            'IMPORT ELETTRICITA'
            If Text = "Import Dati Elettricita'" Then
                If txtFile.Text = "" Then
                    MsgBox("Specificare un file da importare!", MsgBoxStyle.Critical)
                    Button1.Enabled = True
                    Exit Sub
                End If

                If (cbMandante.SelectedIndex = -1) Then
                    MsgBox("Specificare un soggeto di riferimento.", MsgBoxStyle.Critical)
                    Button1.Enabled = True
                    Exit Sub
                End If

                Dim stringa_recordset As String = ""
                Dim cont_file As Integer = 0

                ' The file is read completely before any database work so the progress bar maximum
                ' is known; a missing file throws here and ends in the Catch.
                Dim sReader As New StreamReader(txtFile.Text)
                Dim linea As String = ""
                Dim listaRighe As New ArrayList
                Label1.Text = 1
                Application.DoEvents()

                Do
                    linea = sReader.ReadLine
                    If Not linea Is Nothing Then
                        linea = Replace(linea, """", "")
                        linea = Replace(linea, "€", "")
                        linea = Replace(linea, "'", "")

                        ' This deletes every digits-comma-digits run, not just the comma:
                        ' "A;12,50;B" becomes "A;;B".
                        linea = System.Text.RegularExpressions.Regex.Replace(linea, "(\d+)\,(\d+)", String.Empty)

                        listaRighe.Add(linea)
                        ' Only lines longer than 10 characters are counted, while the passes below
                        ' skip only lines shorter than 10. A line of exactly 10 characters is
                        ' therefore processed but not counted, which is why each increment of PB1
                        ' is guarded.
                        If Len(linea) > 10 Then
                            cont_file += 1
                        End If
                    End If
                Loop Until linea Is Nothing
                sReader.Close()
                PB1.Value = 1
                PB1.Maximum = cont_file
                Label2.Text = cont_file
                Application.DoEvents()

                Conn = New Connection
                rsScad = New Recordset
                rsFatture = New Recordset
                rsTitoliMan = New Recordset

                Dim strSQL As String = Nothing
                Dim strSQL1 As String = Nothing
                Dim strSQL2 As String = Nothing

                Dim campo1 As Double = 0
                Dim campo12 As Double = 0
                Dim campo13 As Double = 0
                Dim campo2 As Integer = 0
                Dim campo4 As Double = 0
                Dim campo5 As Double = 0
                Dim campo6 As Double = 0
                Dim campo7 As Double = 0
                Dim campo10 As Double = 0
                ' CDbl throws InvalidCastException on non-numeric text, which ends the import in
                ' the Catch before the connection opens.
                Dim campo14 As Double = CDbl(txtPercIva.Text) 'Double
                Dim campo15 As Double = CDbl(txtPercAge.Text) 'Double
                Dim campo8 As String = ""
                Dim campo9 As String = ""
                Dim campo3 As String = ""
                Dim flag_riga1 As Boolean = False '1° riga

                Conn.ConnectionString = StringaConnessione
                Conn.Open(StringaConnessione)

                If (CheckBox1.Checked = True) Then
                    rsFatture.Open("select * from Tab_Scadenzario", StringaConnessione, 2, 3)
                    rsFatture.Close()
                    rsFatture.Open("select * from Tab_FatturePer", StringaConnessione, 2, 3)
                    rsFatture.Close()
                    rsFatture.Open("select * from Tab_CoEle", StringaConnessione, 2, 3)
                    rsFatture.Close()
                End If

                strSQL = "SELECT * FROM Tab_Fatturazione"
                ' Modes 2 and 3 are adOpenDynamic and adLockOptimistic, allowing AddNew; the
                ' recordset is reopened with a filter whenever a group's totals are written back.
                rsFatture.Open(strSQL, StringaConnessione, 2, 3)

                Dim perc_iva As Double = 0
                perc_iva = txtPercIva.Text

                Dim com_id As String = ""

                ' campo3 is the current group key, campo4 its running sum of the sixth field,
                ' com_id the date of its row, and flag_riga1 marks a created row still awaiting
                ' totals. For keys A, A, B with amounts 10, 5, 7, A's row is created with 10 and
                ' grows to 15; on B, A's row is reopened and given totals from 15, then B's row
                ' starts at 7.
                For Each linea In listaRighe
                    If Len(linea) < 10 Then
                        Continue For
                    End If

                    If linea = "" Then
                        Continue For
                    End If

                    Dim fldLinea() As String = linea.Split(";"c)
                    Dim mandante As String = ""

                    If fldLinea(0).ToString = "" Then
                        Continue For
                    End If

                    campo9 = fldLinea(3)

                    ' On the first usable line campo3 is empty and flag_riga1 is False, so no
                    ' group is finalized.
                    If campo3 <> campo9 And flag_riga1 Then
                        rsFatture.Close()

                        ' Filters on the previous group's key, the mandante id and that group's
                        ' date; the totals go to the first matching record by fat_id.
                        strSQL = "SELECT * FROM Tab_Fatturazione WHERE Fat_NumeroPR='" & Replace(campo3, "'", "''") & "' AND Fat_Mandante=" & CInt(txtIDMan.Text) & " AND Fat_DataCar='" & FormattaDataSQL(com_id) & "' ORDER BY fat_id"
                        rsFatture.Open(strSQL, StringaConnessione, 2, 3)

                        rsFatture.Fields("Fat_ImponibileCalc").Value = Format(campo4, "#.00")

                        ' With campo4 = 150 and 22 percent, the VAT is 33 and the total is 183,
                        ' formatted "183.00". Values below 1 lose the leading zero, so 0.5 becomes
                        ' ".50".
                        Dim iva As Double = (campo4 * perc_iva / 100)
                        rsFatture.Fields("Fat_IVACalc").Value = Format(iva, "#.00")

                        Dim totale As Double = campo4 + (campo4 * perc_iva / 100)
                        rsFatture.Fields("Fat_TotImponibileFatAtt").Value = Format(totale, "#.00")

                        rsFatture.Fields("Fat_ImponibileConAge").Value = Format(campo4, "#.00")

                        flag_riga1 = False
                        campo4 = 0
                    End If

                    ' A first usable line with an empty fourth field equals the initial empty
                    ' campo3, so its amount is added to campo4 without creating a row.
                    If campo3 = campo9 Then
                        campo4 += CDbl(fldLinea(5))
                        campo5 = (campo4 * perc_iva / 100)
                        campo6 = campo4 + (campo4 * perc_iva / 100)
                        campo7 = campo4
                    Else
                        rsFatture.AddNew()

                        If CDbl(fldLinea(4)) > 0 Then
                            campo8 = ""
                        Else
                            campo8 = ""
                        End If

                        rsFatture.Fields("Fat_Numero").Value = campo8
                        rsFatture.Fields("").Value = campo9
                        rsFatture.Fields("").Value = txtIDMan.Text
                        rsFatture.Fields("Fat_DataCar").Value = fldLinea(2).ToString
                        com_id = fldLinea(2)
                        campo4 = CDbl(fldLinea(5))

                        Dim id_cliente As Integer = 0
                        ' An 11-character first field makes the lookup use the second field. A
                        ' 13-character one drops its first two characters, so "XX12345678901"
                        ' becomes "12345678901". Any other length leaves the customer id 0.
                        If Len(fldLinea(0).ToString) = 11 Then
                            id_cliente = IdClienteDaPartitaIva(fldLinea(1).ToString)
                        End If
                        If Len(fldLinea(0).ToString) = 13 Then
                            id_cliente = IdClienteDaPartitaIva(Mid(fldLinea(0).ToString, 3, 11))
                        End If
                        rsFatture.Fields("Fat_Scadenza").Value = id_cliente

                        rsFatture.Fields("Fat_NumeroPR").Value = LeggiRiferimentoCliente(CStr(id_cliente), CInt(txtIDMan.Text))
                        ' The confirmation pass reads Fat_DataPR back as the payment id.
                        rsFatture.Fields("Fat_DataPR").Value = LeggiPagamentoCliente(CStr(id_cliente), CInt(txtIDMan.Text))

                        rsFatture.Fields("Fat_ImponibileCalc").Value = Format(campo4, "#.00")

                        Dim iva As Double = (campo4 * perc_iva / 100)
                        rsFatture.Fields("Fat_IVACalc").Value = Format(iva, "#.00")

                        Dim totale As Double = campo4 + (campo4 * perc_iva / 100)
                        rsFatture.Fields("Fat_TotImponibileFatAtt").Value = Format(totale, "#.00")

                        rsFatture.Fields("Fat_ImponibileConAge").Value = Format(campo4, "#.00")

                        campo3 = campo9
                        ' Inserting at index 0 lists the newest invoice first; the first cell is
                        ' the row count plus one, and cells 1 to 3 are read back by the
                        ' confirmation pass.
                        listaFatture.Rows.Insert(0, New String() {listaFatture.Rows.Count + 1, rsFatture.Fields("Fat_Numero").Value, campo3, rsFatture.Fields("Fat_DataCar").Value, Format(campo4, "#.00"),
                            rsFatture.Fields("Fat_Scadenza").Value, fldLinea(2)})

                        rsFatture.UpdateBatch()

                        ' campo2 counts the invoice rows created and is shown in both message
                        ' boxes.
                        campo2 += 1
                        If PB1.Value < PB1.Maximum Then PB1.Value += 1
                        Label1.Text = PB1.Value
                        flag_riga1 = True
                    End If

                    Application.DoEvents()
                    If annullaImport Then GoTo ImportAnnullato
                Next
                ' The progress bar restarts for the second pass.
                PB1.Value = 1
                Application.DoEvents()

                rsFatture.Close()

                ' The last group never meets a key change inside the loop, so its totals are
                ' written here using the com_id of the last created row; if no line was usable,
                ' campo3 and com_id are still empty.
                strSQL = "SELECT * FROM Tab_Fatturazione WHERE Fat_NumeroPR='" & Replace(campo3, "'", "''") & "' AND Fat_Mandante=" & CInt(txtIDMan.Text) & " AND Fat_DataCar='" & FormattaDataSQL(com_id) & "' ORDER BY fat_id"

                rsFatture.Open(strSQL, StringaConnessione, 2, 3)

                rsFatture.Fields("Fat_ImponibileCalc").Value = Format(campo4, "#.00")

                Dim iva_finale As Double = (campo4 * perc_iva / 100)
                rsFatture.Fields("Fat_IVACalc").Value = Format(iva_finale, "#.00")

                Dim totale_finale As Double = campo4 + (campo4 * perc_iva / 100)
                rsFatture.Fields("Fat_TotImponibileFatAtt").Value = Format(totale_finale, "#.00")

                rsFatture.Fields("Fat_ImponibileConAge").Value = Format(campo4, "#.00")

                flag_riga1 = False
                campo4 = 0

                rsFatture.UpdateBatch()
                rsFatture.Close()

                strSQL1 = "SELECT * FROM Tab_FatturePer;"
                rsScad.Open(strSQL1, StringaConnessione, 2, 3)
                ' This second pass skips the same short lines as the invoice pass, so every line
                ' with a non-empty first field that the invoice pass read gets a detail row.
                For Each linea In listaRighe
                    If Len(linea) < 10 Then
                        Continue For
                    End If

                    ' Applies the same skip rules as the first pass but no grouping, so each
                    ' remaining line gets its own detail row.
                    Dim fldLinea2() As String = linea.Split(";"c)
                    Dim cod_esenzione As String = ""

                    If fldLinea2(0).ToString = "" Then
                        Continue For
                    End If

                    rsScad.AddNew()

                    campo8 = ""
                    campo9 = fldLinea2(3).ToString
                    ' com_id now holds this line's own date, which is used below to find its
                    ' invoice.
                    com_id = fldLinea2(2).ToString

                    rsScad.Fields("").Value = campo8
                    rsScad.Fields("").Value = campo9
                    rsScad.Fields("").Value = txtIDMan.Text
                    rsScad.Fields("").Value = 1
                    rsScad.Fields("").Value = 1
                    rsScad.Fields("").Value = ""
                    rsScad.Fields("").Value = 1
                    rsScad.Fields("").Value = fldLinea2(5)
                    rsScad.Fields("").Value = fldLinea2(5)
                    rsScad.Fields("").Value = 0

                    ' An empty sixth field is stored as 0 rather than as an empty string.
                    If (fldLinea2(5) <> "") Then
                        rsScad.Fields("FPer_IDTesForPrinc").Value = fldLinea2(5)
                    Else
                        rsScad.Fields("FPer_IDTesForPrinc").Value = 0
                    End If

                    If (fldLinea2(5) <> "") Then
                        rsScad.Fields("").Value = fldLinea2(5)
                    Else
                        rsScad.Fields("").Value = 0
                    End If

                    rsScad.Fields("FPer_Perc_Iva").Value = txtPercIva.Text
                    rsScad.Fields("").Value = ""
                    rsScad.Fields("").Value = ""

                    rsScad.Fields("").Value = Val(fldLinea2(6))
                    rsScad.Fields("").Value = Val(fldLinea2(6)) * CDbl(txtPercAge.Text) / 100

                    ' The agent percentage is set to 0 only when txtPercAge1 is zero; otherwise
                    ' this pass does not set it.
                    If CDbl(txtPercAge1.Text) = 0 Then
                        rsScad.Fields("FPer_Perc_Age").Value = 0
                    End If

                    ' Links the detail row to its invoice by key, mandante id and line date.
                    rsScad.Fields("").Value = IdFatturaDaNumero(campo9, CInt(txtIDMan.Text), com_id)

                    rsScad.UpdateBatch()

                    If PB1.Value < PB1.Maximum Then PB1.Value += 1
                    Label1.Text = PB1.Value
                    Application.DoEvents()
                    If annullaImport Then GoTo ImportAnnullato
                Next
                rsScad.Close()

                Cursor.Current = cursore
                ' The saved cursor is restored before the modal boxes.
                MsgBox("" & campo2 & "", MsgBoxStyle.Information)

                Dim risposta As MsgBoxResult = MsgBox("" & campo2 & "", MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
                ' On No, the invoices and detail rows stay written and only the payment step is
                ' skipped; the recordsets are closed in Finally.
                If risposta = MsgBoxResult.No Then
                    Button1.Enabled = True
                    Conn.Close()
                    Exit Sub
                End If

                Cursor.Current = Cursors.WaitCursor

                For i As Integer = 0 To listaFatture.RowCount - 1
                    Dim numero_fattura As String = listaFatture.Rows(i).Cells(1).Value.ToString
                    Dim numero_pr As String = listaFatture.Rows(i).Cells(2).Value.ToString
                    Dim data_fattura As String = listaFatture.Rows(i).Cells(3).Value.ToString

                    strSQL = "SELECT * FROM Tab_Fatturazione WHERE Fat_NumeroPR='" & Replace(numero_pr, "'", "''") & "" & CInt(txtIDMan.Text) & "" & FormattaDataSQL(data_fattura) & "" & Replace(numero_fattura, "'", "''") & "' ORDER BY fat_id"
                    rsFatture.Open(strSQL, StringaConnessione, 2, 3)

                    Dim importo As Double = 0
                    ' The payment id is read from Fat_DataPR, which was filled from
                    ' LeggiPagamentoCliente when the invoice was created.
                    Dim id_pagamento As Integer = CInt(rsFatture.Fields("Fat_DataPR").Value)
                    Dim desc_pagamento As String = DescrizioneDaId("", id_pagamento)
                    Dim pareggiato As Boolean = PagamentoPareggiato(CStr(id_pagamento)) <> 0
                    Dim num_rate As Integer = PagamentoNumRate(CStr(id_pagamento))
                    Dim valore1 As Integer = PagamentoValore1(CStr(id_pagamento))
                    Dim valore2 As Integer = PagamentoValore2(CStr(id_pagamento))
                    Dim tipo_pagamento As String = PagamentoTipo(CStr(id_pagamento))
                    Dim data_doc As String = CStr(rsFatture.Fields("Fat_DataCar").Value)
                    Dim anno As String = CStr(Year(CDate(rsFatture.Fields("Fat_DataCar").Value)))
                    Dim giorni_extra As Integer = 0
                    Dim note As String = ""

                    ' Payments are computed on the total including VAT, not on the taxable amount.
                    importo = CDbl(rsFatture.Fields("Fat_TotImponibileFatAtt").Value)

                    CalcolaDateERate1(importo, data_doc, num_rate, valore2, valore1, giorni_extra, tipo_pagamento, note, 0, 0)

                    ' A balanced payment writes a first entry plus the following instalments;
                    ' otherwise a single routine handles all instalments.
                    If pareggiato Then
                        AggPart_PrimaRiga1(numero_pr, txtIDMan.Text, CStr(rsFatture.Fields("Fat_Numero").Value), anno, CDate(rsFatture.Fields("Fat_DataCar").Value), importo,
                            CStr(rsFatture.Fields("Fat_NumeroPR").Value), CStr(rsFatture.Fields("Fat_Scadenza").Value), CStr(rsFatture.Fields("Fat_DataPR").Value), desc_pagamento)
                        AggPart_SuccRiga1(numero_pr, txtIDMan.Text, CStr(rsFatture.Fields("Fat_Numero").Value), num_rate, anno, CDate(rsFatture.Fields("Fat_DataCar").Value), importo,
                            CStr(rsFatture.Fields("Fat_NumeroPR").Value), CStr(rsFatture.Fields("Fat_Scadenza").Value), CStr(rsFatture.Fields("Fat_DataPR").Value), desc_pagamento)
                    Else
                        AggPart_ConPareggiatoNo1(numero_pr, txtIDMan.Text, CStr(rsFatture.Fields("Fat_Numero").Value), anno, num_rate, importo, CDate(rsFatture.Fields("Fat_DataCar").Value),
                            CStr(rsFatture.Fields("Fat_NumeroPR").Value), CStr(rsFatture.Fields("Fat_Scadenza").Value), CStr(rsFatture.Fields("Fat_DataPR").Value), desc_pagamento)
                    End If

                    Application.DoEvents()
                    ' Closed on every iteration because the next grid row reopens it with a new
                    ' filter, and it is closed before the cancel check so the jump leaves nothing
                    ' open.
                    rsFatture.Close()
                    If annullaImport Then GoTo ImportAnnullato
                Next

                Conn.Close()
            End If

            ' Each import loop checks annullaImport after its DoEvents and jumps here once it is
            ' set; what was written before the stop stays.
ImportAnnullato:
            ' On cancel, Button23 is also re-enabled and btnAnnulla hidden, and the final message
            ' is skipped; rows already written remain.
            If annullaImport Then
                MsgBox("", MsgBoxStyle.Exclamation)
                Button23.Enabled = True
                Button1.Enabled = True
                btnAnnulla.Visible = False
                Exit Sub
            End If

            ' Reached after a full run and also when the caption does not match, in which case the
            ' click shows only this box.
            Application.DoEvents()
            Cursor.Current = cursore
            MsgBox("", MsgBoxStyle.Exclamation)
            Button1.Enabled = True
        Catch ex As Exception
            ' Any failure, such as a bad number or a missing file, lands here; rows already
            ' written remain, and Button23 and btnAnnulla are left as they were.
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Button1.Enabled = True
        Finally
            ' Finally runs on every exit, including the Exit Sub paths above.
            ChiudiRecordset(rsScad)
            ChiudiRecordset(rsFatture)
            ' State is a bit mask, so the open bit is tested with And instead of by equality.
            If Conn IsNot Nothing AndAlso (Conn.State And CInt(ObjectStateEnum.adStateOpen)) <> 0 Then Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Closes only an open recordset, so it can be passed Nothing or an already closed one; ADO
    ''' raises an error when Close is called on a closed recordset.
    ''' </summary>
    Private Sub ChiudiRecordset(ByVal rs As Recordset)
        If rs IsNot Nothing AndAlso (rs.State And CInt(ObjectStateEnum.adStateOpen)) <> 0 Then rs.Close()
    End Sub

End Class
