Imports ADODB
Imports System.IO
Imports System.Text.RegularExpressions


Partial Public Class frmImport
    Inherits Form


    ''' <summary>
    ''' Runs the invoice import in three passes over one in-memory copy of the file. The first pass
    ''' writes one header per run of adjacent rows that share field 4, and the second pass writes
    ''' one detail record per row. After a confirmation, the third pass reopens each header listed
    ''' in listaFatture and builds its ledger entries.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' The handler does nothing at all when the resource check for 2632 reports a block.
        If Globals.Res.IsBlocked(2632) Then Exit Sub

        Try
            ' The caller's cursor is saved here so it can be restored before the message boxes are
            ' shown.
            Dim v As Cursor
            v = Cursor.Current
            Cursor.Current = Cursors.WaitCursor
            ' The flag is cleared at the start and checked by every loop below after its DoEvents,
            ' so only a stop requested during this run ends it.
            importAnnullato = False
            ' Every path out of this method, including the Catch, enables Button1 again.
            Button1.Enabled = False
            ' The import runs only when the form caption equals resource text 19148. Otherwise
            ' control falls through to the closing message and nothing is read or written.
            If Text = Globals.Res.GetText(19148) Then


                'inizio importazione fatture 
                If txtFile.Text = "" Then
                    MsgBox(Globals.Res.GetText(9604), MsgBoxStyle.Critical)
                    Button1.Enabled = True
                    Exit Sub
                End If
                If cbMandante.SelectedIndex = -1 Then
                    MsgBox(Globals.Res.GetText(2216), MsgBoxStyle.Critical)
                    Button1.Enabled = True
                    Exit Sub
                End If

                'IMPORTA DATI DAL FILE CSV
                Dim sLine As String = ""
                ' Only lines longer than 10 characters are counted here, and this count becomes
                ' the progress bar maximum.
                Dim lenTotFile As Integer = 0

                ' The whole file is read into arrData before any database work starts, so all
                ' three passes see the same lines.
                Dim sr As New StreamReader(txtFile.Text)
                'riga letta
                Dim sNow As String = ""
                'array delle righe
                Dim arrData As New ArrayList()

                Label1.Text = 1
                Application.DoEvents()

                'leggo tutti i dati del file csv e popolo l'array
                Do
                    sNow = sr.ReadLine

                    If (sNow Is Nothing) = False Then
                        ' Three resource-text substrings are removed, and then every match of the
                        ' resource-text pattern, before the line is split on semicolons.
                        sNow = Replace(sNow, Globals.Res.GetText(18868), "")
                        sNow = Replace(sNow, Globals.Res.GetText(18872), "")
                        sNow = Replace(sNow, Globals.Res.GetText(18876), "")

                        sNow = Regex.Replace(sNow, Globals.Res.GetText(18880), String.Empty)


                        ' Every line that was read is kept, including short ones. Each pass
                        ' filters out the short lines itself.
                        arrData.Add(sNow)
                        If Len(sNow) > 10 Then
                            lenTotFile = lenTotFile + 1
                        End If
                    End If
                Loop Until (sNow Is Nothing)
                sr.Close()

                PB1.Value = 1
                PB1.Maximum = lenTotFile
                Label2.Text = lenTotFile
                Application.DoEvents()

                Dim myConn As New Connection()
                Dim rs, rsExport, rsDelete As New Recordset
                Dim SQL As String = Nothing
                Dim SQLExport As String = Nothing
                Dim SQLDelete As String = Nothing
                Dim Totale As Double = 0
                Dim imponibile As Double = 0
                Dim imposta As Double = 0
                Dim ncont As Integer = 0
                Dim caxbTotRiga As Double = 0
                Dim caxbIvaRiga As Double = 0
                Dim caxbTotFatt As Double = 0
                Dim caxbImponibile As Double = 0
                Dim myIva As Double = 0
                ' These are implicit String-to-Double conversions. Non-numeric text throws here
                ' and reaches the Catch before the connection is opened.
                Dim PercentualeIva As Double = txtPercIva.Text
                Dim PercentualeAge As Double = txtPercAge.Text
                Dim caxbTipoProv As String = ""
                Dim caxbNumFattCorr As String = ""
                Dim caxbCaus As String = ""
                Dim caxbTipoDoc As Boolean = False
                myConn.ConnectionString = Globals.Db.ConnectionString
                ' The recordsets below receive the connection string rather than myConn, so ADO
                ' opens a separate connection for each of them. myConn is only closed at the end.
                myConn.Open(Globals.Db.ConnectionString)
                ' When the box is checked, resource statements 19152 to 19160 are run before the
                ' file is processed.
                If CheckBox1.Checked Then
                    rs.Open(Globals.Res.GetText(19152), Globals.Db.ConnectionString, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.Open(Globals.Res.GetText(19156), Globals.Db.ConnectionString, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.Open(Globals.Res.GetText(19160), Globals.Db.ConnectionString, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                End If
                SQL = Globals.Res.GetText(12936)
                ' The first pass adds its headers through this recordset. Each invoice flush
                ' closes it and reopens it on a single header.
                rs.Open(SQL, Globals.Db.ConnectionString, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                Dim caxbPercIva As Double = 0
                ' This holds the same value as PercentualeIva, and it is the rate behind every VAT
                ' figure in the first pass.
                caxbPercIva = txtPercIva.Text
                ' This keeps field 3 of the current invoice's first row. It is needed with the key
                ' and the mandante to find that header again at the flush.
                Dim caxbAgenzia As String = ""
                For Each sNow In arrData
                    If Len(sNow) < 10 Then
                        Continue For
                    End If
                    If sNow = "" Then
                        Continue For
                    End If

                    ' Every row that reaches this point must have at least 7 fields. A shorter row
                    ' throws IndexOutOfRange, and the Catch ends the import.
                    Dim data() As String = sNow.Split(";"c)
                    Dim cNote As String = ""

                    'salto la riga di intestazione
                    If data(0).ToString() = Globals.Res.GetText(2084) Then
                        Continue For
                    End If

                    ' Field 4 is the invoice key. Grouping depends on the rows of one invoice
                    ' being adjacent, so an invoice split across the file gets one header per run.
                    caxbNumFattCorr = data(4).ToString()

                    'cambio fattura: aggiorno i totali della fattura precedente
                    If caxbCaus <> caxbNumFattCorr And caxbTipoDoc Then
                        rs.Close()
                        SQL = Globals.Res.GetText(19164) + caxbCaus + Globals.Res.GetText(19168) + txtIDMan.Text + Globals.Res.GetText(19172) + Globals.Db.DataSql(caxbAgenzia) + Globals.Res.GetText(2072)
                        rs.Open(SQL, Globals.Db.ConnectionString, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                        ' For example, a sum of 1000 at 22 percent writes 1000, 220, 1220 and
                        ' 1000, each formatted with resource format 460.
                        rs.Fields(Globals.Res.GetText(7580)).Value = Format(caxbTotRiga, Globals.Res.GetText(460))
                        rs.Fields(Globals.Res.GetText(7584)).Value = Format(caxbTotRiga * caxbPercIva / 100, Globals.Res.GetText(460))
                        rs.Fields(Globals.Res.GetText(7588)).Value = Format(caxbTotRiga + caxbTotRiga * caxbPercIva / 100, Globals.Res.GetText(460))
                        rs.Fields(Globals.Res.GetText(7592)).Value = Format(caxbTotRiga, Globals.Res.GetText(460))
                        ' Clearing the flag and the sum makes the flush run once per invoice.
                        caxbTipoDoc = False
                        caxbTotRiga = 0
                    End If

                    ' Only the first row of each key creates a header. Later rows with the same
                    ' key take the Else branch.
                    If caxbCaus <> caxbNumFattCorr Then
                        'nuova fattura
                        rs.AddNew()
                        ' The sign of field 6 chooses between two type values. CDbl throws on
                        ' empty or non-numeric text.
                        If CDbl(data(6)) > 0 Then
                            caxbTipoProv = Globals.Res.GetText(6440)
                        Else
                            caxbTipoProv = Globals.Res.GetText(6456)
                        End If
                        rs.Fields(Globals.Res.GetText(5044)).Value = caxbTipoProv
                        rs.Fields(Globals.Res.GetText(5052)).Value = caxbNumFattCorr
                        rs.Fields(Globals.Res.GetText(5060)).Value = txtIDMan.Text
                        rs.Fields(Globals.Res.GetText(5048)).Value = data(3).ToString()
                        ' The running sum starts from field 6 of the invoice's first row.
                        caxbTotRiga = CDbl(data(6))
                        caxbAgenzia = data(3)

                        ' When fields 1 and 2 are equal, the document type is looked up through
                        ' CercaValore and the next two fields are derived from that type.
                        ' Otherwise all three fields are derived from field 1 as a code.
                        If data(1).ToString() = data(2).ToString() Then
                            rs.Fields(Globals.Res.GetText(5064)).Value = Globals.Db.CercaValore(Globals.Res.GetText(2312), data(1).ToString(), "")
                            rs.Fields(Globals.Res.GetText(5072)).Value = Globals.Db.CodiceDaTipoDoc(rs.Fields(Globals.Res.GetText(5064)).Value, txtIDMan.Text)
                            rs.Fields(Globals.Res.GetText(5076)).Value = Globals.Db.IdDaTipoDoc(rs.Fields(Globals.Res.GetText(5064)).Value, txtIDMan.Text)
                        Else
                            rs.Fields(Globals.Res.GetText(5064)).Value = Globals.Db.TipoDocDaCodice(data(1).ToString(), txtIDMan.Text)   'tipo documento
                            rs.Fields(Globals.Res.GetText(5072)).Value = Globals.Db.CodiceDaCodiceDoc(data(1).ToString(), txtIDMan.Text)
                            rs.Fields(Globals.Res.GetText(5076)).Value = Globals.Db.IdDaCodiceDoc(data(1).ToString(), txtIDMan.Text)
                        End If

                        ' These totals cover the first row only. The flush for this invoice
                        ' overwrites them with the sum of all its rows.
                        rs.Fields(Globals.Res.GetText(7580)).Value = caxbTotRiga
                        rs.Fields(Globals.Res.GetText(7584)).Value = Format(caxbTotRiga * caxbPercIva / 100, Globals.Res.GetText(460))
                        rs.Fields(Globals.Res.GetText(7588)).Value = Format(caxbTotRiga + caxbTotRiga * caxbPercIva / 100, Globals.Res.GetText(460))
                        rs.Fields(Globals.Res.GetText(7592)).Value = Format(caxbTotRiga, Globals.Res.GetText(460))

                        ' caxbCaus keeps the current key, and every later row is compared against
                        ' it.
                        caxbCaus = caxbNumFattCorr
                        ' Inserting at index 0 lists the newest header first, and its number is
                        ' the row count before the insert plus one. Cells 1 to 3 hold the type,
                        ' the key and field 5048, which the third pass reads back to find the
                        ' header.
                        listaFatture.Rows.Insert(0, New String() {CStr(listaFatture.Rows.Count + 1), CStr(rs.Fields(Globals.Res.GetText(5044)).Value), caxbCaus, CStr(rs.Fields(Globals.Res.GetText(5048)).Value), Format(caxbTotRiga, Globals.Res.GetText(460)), CStr(rs.Fields(Globals.Res.GetText(5064)).Value), data(2)})
                        ' The header is written at once, so both the flush and the third pass can
                        ' find it again with a query.
                        rs.UpdateBatch(AffectEnum.adAffectAll)
                        ' ncont counts headers and is reported in both messages after the detail
                        ' pass.
                        ncont = ncont + 1
                        ' The progress value is capped at the maximum because it is advanced once
                        ' per header against a count of lines.
                        PB1.Value = Math.Min(PB1.Value + 1, PB1.Maximum)
                        Label1.Text = PB1.Value
                        caxbTipoDoc = True
                    Else
                        'stessa fattura: sommo la riga
                        caxbTotRiga = caxbTotRiga + CDbl(data(6))
                        caxbIvaRiga = caxbTotRiga * caxbPercIva / 100
                        caxbTotFatt = caxbTotRiga + caxbTotRiga * caxbPercIva / 100
                        caxbImponibile = caxbTotRiga
                    End If

                    Application.DoEvents()
                    ' A stop skips the final flush, so the current invoice keeps the totals of its
                    ' first row.
                    If importAnnullato Then GoTo ImportFermato
                Next

                PB1.Value = 1
                Application.DoEvents()
                ' The loop flushes only when the key changes, so the last invoice is reopened and
                ' its totals are written here.
                rs.Close()
                SQL = Globals.Res.GetText(19164) + caxbCaus + Globals.Res.GetText(19168) + txtIDMan.Text + Globals.Res.GetText(19172) + Globals.Db.DataSql(caxbAgenzia) + Globals.Res.GetText(2072)
                rs.Open(SQL, Globals.Db.ConnectionString, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


                rs.Fields(Globals.Res.GetText(7580)).Value = Format(caxbTotRiga, Globals.Res.GetText(460))
                rs.Fields(Globals.Res.GetText(7584)).Value = Format(caxbTotRiga * caxbPercIva / 100, Globals.Res.GetText(460))
                rs.Fields(Globals.Res.GetText(7588)).Value = Format(caxbTotRiga + (caxbTotRiga * caxbPercIva / 100), Globals.Res.GetText(460))
                rs.Fields(Globals.Res.GetText(7592)).Value = Format(caxbTotRiga, Globals.Res.GetText(460))

                caxbTipoDoc = False
                caxbTotRiga = 0


                rs.UpdateBatch(AffectEnum.adAffectAll)
                rs.Close()
                '...........................
                '    import dettaglio
                SQLExport = Globals.Res.GetText(7616)
                ' The second pass adds one detail record per remaining row through rsExport.
                rsExport.Open(SQLExport, Globals.Db.ConnectionString, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                For Each sNow In arrData
                    If Len(sNow) < 10 Then
                        Continue For
                    End If
                    If sNow = "" Then
                        Continue For
                    End If

                    ' A row with fewer than 8 fields throws at the check of field 7 and ends the
                    ' import through the Catch.
                    Dim arrSplit() As String = sNow.Split(";"c)
                    Dim cNoteFatt As String = ""

                    ' A row with an empty field 7 still counted towards its header's total in the
                    ' first pass, but it gets no detail record.
                    If arrSplit(7) = "" Then
                        Continue For
                    End If
                    If arrSplit(0).ToString() = Globals.Res.GetText(2084) Then
                        Continue For
                    End If

                    rsExport.AddNew()
                    If CDbl(arrSplit(6)) > 0 Then
                        caxbTipoProv = Globals.Res.GetText(6440)
                    Else
                        caxbTipoProv = Globals.Res.GetText(6456)
                    End If
                    caxbNumFattCorr = arrSplit(4).ToString()
                    caxbAgenzia = arrSplit(3).ToString()

                    rsExport.Fields(Globals.Res.GetText(7628)).Value = caxbTipoProv
                    rsExport.Fields(Globals.Res.GetText(7620)).Value = caxbNumFattCorr
                    rsExport.Fields(Globals.Res.GetText(7624)).Value = txtIDMan.Text
                    rsExport.Fields(Globals.Res.GetText(12948)).Value = 1
                    rsExport.Fields(Globals.Res.GetText(12952)).Value = 1
                    rsExport.Fields(Globals.Res.GetText(7640)).Value = Globals.Res.GetText(2060)
                    rsExport.Fields(Globals.Res.GetText(12956)).Value = 1
                    ' The raw text of field 6 is stored unchanged in two fields.
                    rsExport.Fields(Globals.Res.GetText(12960)).Value = arrSplit(6)
                    rsExport.Fields(Globals.Res.GetText(19280)).Value = arrSplit(6)
                    rsExport.Fields(Globals.Res.GetText(7664)).Value = 0

                    If arrSplit(6) <> "" Then
                        rsExport.Fields(Globals.Res.GetText(12964)).Value = arrSplit(6)
                    Else
                        rsExport.Fields(Globals.Res.GetText(12964)).Value = 0
                    End If

                    If arrSplit(6) = "" Then
                        rsExport.Fields(Globals.Res.GetText(12968)).Value = 0
                    Else
                        rsExport.Fields(Globals.Res.GetText(12968)).Value = arrSplit(6)
                    End If

                    ' The VAT percentage is stored as the text from the box, not as the parsed
                    ' caxbPercIva.
                    rsExport.Fields(Globals.Res.GetText(12972)).Value = txtPercIva.Text
                    rsExport.Fields(Globals.Res.GetText(7632)).Value = arrSplit(0)
                    rsExport.Fields(Globals.Res.GetText(19176)).Value = arrSplit(0)
                    ' Val keeps only the leading numeric part, so "150abc" becomes 150. At 10 in
                    ' txtPercAge, that row's field 19184 becomes 15.
                    rsExport.Fields(Globals.Res.GetText(19180)).Value = Val(arrSplit(5))
                    rsExport.Fields(Globals.Res.GetText(19184)).Value = Val(arrSplit(5)) * CDbl(txtPercAge.Text) / 100

                    ' A zero second percentage stores 0 directly. Non-numeric text in txtPercAge1
                    ' throws into the Catch.
                    If CDbl(txtPercAge1.Text) = 0 Then
                        rsExport.Fields(Globals.Res.GetText(19188)).Value = 0
                    Else
                        rsExport.Fields(Globals.Res.GetText(19188)).Value = Val(arrSplit(5)) * CDbl(txtPercAge1.Text) / 100
                    End If

                    ' The detail is linked to its header through field 4, the mandante and field
                    ' 3, the same three values the flush query uses.
                    rsExport.Fields(Globals.Res.GetText(5068)).Value = Globals.Db.IdProvvigione(caxbNumFattCorr, txtIDMan.Text, caxbAgenzia)
                    rsExport.UpdateBatch(AffectEnum.adAffectAll)

                    PB1.Value = Math.Min(PB1.Value + 1, PB1.Maximum)
                    Label1.Text = PB1.Value

                    Application.DoEvents()
                    If importAnnullato Then GoTo ImportFermato
                Next

                Cursor.Current = v
                ' The first message reports ncont. The second asks whether to go on, and answering
                ' No leaves the headers and details already written.
                MsgBox(Globals.Res.GetText(19192) & ncont & Globals.Res.GetText(19196), MsgBoxStyle.Information)
                Dim risposta As MsgBoxResult
                risposta = MsgBox(Globals.Res.GetText(19200) & ncont & Globals.Res.GetText(19204), MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
                If risposta = MsgBoxResult.No Then
                    Button1.Enabled = True
                    Exit Sub
                End If
                Cursor.Current = Cursors.WaitCursor

                ' The third pass goes through every row currently in listaFatture. Each row is
                ' used to reopen its header, this time also matched on the type in cell 1.
                For iSel As Integer = 0 To listaFatture.RowCount - 1

                    Dim ProviderOr As String = listaFatture.Rows(iSel).Cells(1).Value.ToString
                    Dim CausaleOr As String = listaFatture.Rows(iSel).Cells(2).Value.ToString
                    Dim AnagOr As String = listaFatture.Rows(iSel).Cells(3).Value.ToString

                    SQL = Globals.Res.GetText(19164) + CausaleOr + Globals.Res.GetText(19208) + txtIDMan.Text + Globals.Res.GetText(19212) + Globals.Db.DataSql(AnagOr) + Globals.Res.GetText(19216) + ProviderOr + Globals.Res.GetText(2072)

                    rs.Open(SQL, Globals.Db.ConnectionString, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                    Dim KKimporto As Double = 0

                    ' calcolo acconto+saldo

                    Dim KKidtitolo As Integer = rs.Fields(Globals.Res.GetText(5076)).Value
                    Dim KKtipo As String = Globals.Db.TipoTitolo(Globals.Res.GetText(7544), KKidtitolo)
                    ' A nonzero value from Pareggiato selects the two-call write below. Zero
                    ' selects the single call.
                    Dim KKpareggiato As Boolean = (Globals.Db.Pareggiato(KKidtitolo) <> 0)
                    Dim KKprovmandante As Integer = Globals.Db.ProvMandante(KKidtitolo)
                    Dim KKprovagente As Integer = Globals.Db.ProvAgente(KKidtitolo)
                    Dim KKpercmandante As Integer = Globals.Db.PercMandante(KKidtitolo)
                    Dim KKpercagente As String = Globals.Db.PercAgente(KKidtitolo)

                    Dim KKanagrafica As String = rs.Fields(Globals.Res.GetText(5048)).Value
                    ' Year needs field 5048 to hold a date. Any other value throws into the Catch.
                    Dim KKannocompetenza As String = Year(rs.Fields(Globals.Res.GetText(5048)).Value)
                    Dim KKtipocust As Integer = 0
                    Dim xx1basedpretaC As String = Globals.Res.GetText(496)
                    ' This is the total including VAT that was written at the flush, for example
                    ' 1220 for a sum of 1000 at 22 percent.
                    KKimporto = rs.Fields(Globals.Res.GetText(7588)).Value


                    CalcolaDateERate1(KKimporto, KKanagrafica, KKprovmandante, KKpercmandante, KKprovagente, KKtipocust, KKpercagente, xx1basedpretaC, 0, 0)


                    ' The first and following rows are written with separate calls. Otherwise a
                    ' single AggPart_ConPareggiatoNo1 call is made.
                    If KKpareggiato = True Then

                        AggPart_PrimaRiga1(CausaleOr, txtIDMan.Text, rs.Fields(Globals.Res.GetText(5044)).Value, KKannocompetenza, rs.Fields(Globals.Res.GetText(5048)).Value, KKimporto, rs.Fields(Globals.Res.GetText(5072)).Value, rs.Fields(Globals.Res.GetText(5064)).Value, rs.Fields(Globals.Res.GetText(5076)).Value, KKtipo)
                        AggPart_SuccRiga1(CausaleOr, txtIDMan.Text, rs.Fields(Globals.Res.GetText(5044)).Value, KKprovmandante, KKannocompetenza, rs.Fields(Globals.Res.GetText(5048)).Value, KKimporto, rs.Fields(Globals.Res.GetText(5072)).Value, rs.Fields(Globals.Res.GetText(5064)).Value, rs.Fields(Globals.Res.GetText(5076)).Value, KKtipo)

                    Else
                        AggPart_ConPareggiatoNo1(CausaleOr, txtIDMan.Text, rs.Fields(Globals.Res.GetText(5044)).Value, KKannocompetenza, KKprovmandante, KKimporto, rs.Fields(Globals.Res.GetText(5048)).Value, rs.Fields(Globals.Res.GetText(5072)).Value, rs.Fields(Globals.Res.GetText(5064)).Value, rs.Fields(Globals.Res.GetText(5076)).Value, KKtipo)

                    End If
                    Application.DoEvents()
                    ' rs is closed before the stop check so that the next iteration can open it
                    ' again.
                    rs.Close()
                    If importAnnullato Then GoTo ImportFermato


                Next
                ' Each import loop checks importAnnullato after its DoEvents and jumps here once it
                ' is set; what was written before the stop stays.
ImportFermato:
                ' myConn is closed both after a normal finish and after a jump from any of the
                ' three loops.
                myConn.Close()

            End If


            ' A stop leaves in place everything written so far. It re-enables Button23 and Button1
            ' and hides btnAnnulla.
            If importAnnullato Then
                MsgBox(Globals.Res.GetText(9764), MsgBoxStyle.Exclamation)
                Button23.Enabled = True
                Button1.Enabled = True
                btnAnnulla.Visible = False
            Else
                Application.DoEvents()
                Cursor.Current = v
                MsgBox(Globals.Res.GetText(19232), MsgBoxStyle.Exclamation)
                Button1.Enabled = True
            End If

        Catch ex As Exception
            ' Any failure, such as a bad number, a missing field or a database error, is shown as
            ' a message. Records written before the failure remain.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Button1.Enabled = True
        End Try


    End Sub



End Class
