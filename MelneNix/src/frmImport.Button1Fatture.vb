' Imports an invoice text file into header and detail records, then builds instalment records for
' each imported header. Button1_Click reads the whole file into memory, cleans each line and
' counts the long ones to size the progress bar. The first pass merges consecutive rows with the
' same customer code into one header on rsImportazione and lists each header in the listaFatture
' grid. The second pass writes one detail record per row on rsFT. After a Yes answer, each grid
' row reopens its header and hands its total to CalcolaDateERate1 and to one of the AggPart_
' routines; hjk, reset at the start, can stop any loop through the ImportFermato label.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient

Partial Public Class frmImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every step runs on the UI thread; the Application.DoEvents calls keep the form responsive
    ''' and are the only points where hjk can change during the import.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' When ad.khx(2640) returns True, the handler leaves before the cursor, the button or any
        ' record is touched.
        If ad.khx(2640) = True Then
            Exit Sub
        End If

        ' The ADODB connection is declared outside the Try so both the Catch block and the
        ' ImportFermato path can close it whatever step failed.
        Dim conn As New ADODB.Connection

        Try
            ' The previous cursor is kept so it can be put back after each pass; the first early
            ' exits do not put it back.
            Dim vecchioCursore As System.Windows.Forms.Cursor = System.Windows.Forms.Cursor.Current

            'Imposto il cursore a clessidra per far capire all'utente che sta avvenendo qualcosa
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            ' hjk is cleared before any loop starts, so a stop left over from an earlier run does
            ' not end this one at its first check.
            hjk = False
            Button1.Enabled = False

            Dim rsImportazione As New ADODB.Recordset
            Dim rsFT As New ADODB.Recordset
            Dim rscerca As New ADODB.Recordset
            Dim cercaSql As String = Nothing
            Dim sqlFT As String = Nothing
            Dim insertSql As String = Nothing
            Dim anagCond As Double = 0
            Dim ivaCond As Double = 0
            Dim bolloVirtuale As Double = 0
            Dim riga As Integer = 0
            Dim imponibileRiga As Double = 0
            Dim ivaRiga As Double = 0
            Dim totRiga As Double = 0
            Dim imponibilePrec As Double = 0
            Dim totalePrec As Double = 0
            ' These conversions from text to Double are implicit, so a non-numeric rate in the
            ' text box throws here and the Catch block reports it.
            Dim percIva As Double = txtPercIva.Text
            Dim percAge As Double = txtPercAge.Text
            Dim codCliente As String
            Dim codClienteOld As String
            Dim DBprovenienza As String
            Dim DBtipo As String
            Dim DBdata As String

            codCliente = ""
            codClienteOld = ""

            Dim alqIvaRiga As Boolean = False

            DBprovenienza = ad.khz(13332)
            DBtipo = ad.khz(13336)
            DBdata = ad.khz(13340)

            ' The whole file import runs only when the form caption equals this string; otherwise
            ' control goes straight to the confirmation question with riga still 0 and an empty
            ' grid.
            If Text = ad.khz(19148) Then
                'Caricamento fatture
                'Verifico che tutti i dati siano inseriti
                If txtFile.Text = "" Then
                    MsgBox(ad.khz(9604), MsgBoxStyle.Critical)
                    Button1.Enabled = True
                    Exit Sub
                End If

                If cbMandante.SelectedIndex = -1 Then
                    MsgBox(ad.khz(2216), MsgBoxStyle.Critical)
                    Button1.Enabled = True
                    Exit Sub
                End If

                'Apro il file da importare e lo scorro 2 volte: la prima per verificare la correttezza dei dati, la seconda per l'inserimento in tabelle temp
                Dim linea As String = ""
                Dim linee As Integer = 0
                Dim reader As System.IO.StreamReader
                ' The file is read fully into lista before any database work, so both passes walk
                ' the same cleaned lines and the file is closed before the first write.
                reader = New System.IO.StreamReader(txtFile.Text)

                Dim testo As String = ""
                Dim lista As New ArrayList

                'Mi prendo il numero di righe del files
                Label1.Text = 1
                Application.DoEvents()
                Do
                    testo = reader.ReadLine()
                    If Not (testo Is Nothing) Then
                        ' Three fixed substrings and one regex pattern are removed from every line
                        ' before it is stored; short lines are stored too and skipped later.
                        testo = Replace(testo, ad.khz(18868), "")
                        testo = Replace(testo, ad.khz(18872), "")
                        testo = Replace(testo, ad.khz(18876), "")
                        testo = System.Text.RegularExpressions.Regex.Replace(testo, ad.khz(18880), System.String.Empty)
                        lista.Add(testo)
                        ' Only lines longer than 10 characters count towards the progress bar
                        ' maximum, while the passes keep lines of 10 or more, so a line of exactly
                        ' 10 characters is processed without being counted; the guards before each
                        ' increment keep the bar at its maximum.
                        If Len(testo) > 10 Then
                            linee = linee + 1
                        End If
                    End If
                Loop Until testo Is Nothing
                reader.Close()

                PB1.Value = 1
                PB1.Maximum = linee
                Label2.Text = linee
                Application.DoEvents()

                ' The same t.kba string serves as the connection string here and as the active
                ' connection for every Recordset.Open below.
                conn.ConnectionString = t.kba
                conn.Open(t.kba)

                If CheckBox1.Checked = True Then

                    rsImportazione.Open(ad.khz(19152), t.kba, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    rsImportazione.Open(ad.khz(19156), t.kba, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    rsImportazione.Open(ad.khz(19160), t.kba, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                End If

                ' rsImportazione stays open on this query for the whole first pass, so AddNew adds
                ' each new header to this recordset.
                cercaSql = ad.khz(12936)
                rsImportazione.Open(cercaSql, t.kba, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                'Recupero l'aliquota iva delle spese non indicata dal cliente
                Dim alqSpeseNonDich As Double
                alqSpeseNonDich = 0
                ' The same text box that gave percIva supplies the rate applied to every header
                ' total, for example 22 for 22 per cent.
                alqSpeseNonDich = txtPercIva.Text

                Dim fatturaOld As String = ""
                Dim impFattura As Double = 0
                Dim totFattura As Double = 0

                For Each testo In lista

                    ' Lines shorter than 10 characters are skipped in both passes.
                    If Len(testo) < 10 Then
                        Continue For
                    End If

                    If testo <> "" Then

                        Dim rigaFile As String = testo
                        Dim separatore As Char = ";"c
                        Dim colonne() As String
                        ' Columns are split on semicolons with no quoting; a row with fewer than
                        ' seven fields makes colonne(6) throw, which ends the import in the Catch
                        ' block with the records already written kept.
                        colonne = rigaFile.Split(separatore)
                        Dim tipoDocumento As String
                        tipoDocumento = ""

                        ' A row whose first column equals this fixed marker is skipped here and
                        ' again in the second pass.
                        If colonne(0).ToString = ad.khz(2920) Then
                            Continue For
                        End If

                        codCliente = colonne(3).ToString

                        ' Grouping relies on file order: a header is closed only when the customer
                        ' code differs from the previous data row, so a customer that appears
                        ' again after another one gets a second header.
                        If codClienteOld <> codCliente And alqIvaRiga Then

                            'Chiudo la fattura del cliente precedente aggiornando i totali
                            rsImportazione.Close()
                            cercaSql = ad.khz(19164) & t.kdm(codClienteOld) & ad.khz(19168) & t.kdm(txtIDMan.Text) & ad.khz(19172) & t.kdm(fatturaOld) & ad.khz(2072)
                            rsImportazione.Open(cercaSql, t.kba, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                            ' The header is reopened by customer, mandante and the invoice value
                            ' from the first row of its group, then rewritten with the summed
                            ' taxable amount; for rows of 100 and 50 at a rate of 22 this gives
                            ' 150, 33 and a total of 183.
                            rsImportazione.Fields(ad.khz(7580)).Value = imponibileRiga
                            impFattura = 0
                            impFattura = imponibileRiga * alqSpeseNonDich / 100
                            rsImportazione.Fields(ad.khz(7584)).Value = Format(impFattura, ad.khz(460))
                            totFattura = 0
                            totFattura = imponibileRiga + imponibileRiga * alqSpeseNonDich / 100
                            rsImportazione.Fields(ad.khz(7588)).Value = Format(totFattura, ad.khz(460))
                            rsImportazione.Fields(ad.khz(7592)).Value = Format(imponibileRiga, ad.khz(460))

                            alqIvaRiga = False
                            imponibileRiga = 0

                        End If

                        ' A new header is started for the first row of each customer group; later
                        ' rows of the group only add to imponibileRiga in the Else branch.
                        If codClienteOld <> codCliente Then

                            rsImportazione.AddNew()

                            'Inserisco le varie voci nella riga da inserire
                            If colonne(5) = ad.khz(19328) Then
                                rsImportazione.Fields(ad.khz(5044)).Value = ad.khz(6440)
                            End If

                            If colonne(5) = ad.khz(19332) Then
                                rsImportazione.Fields(ad.khz(5044)).Value = ad.khz(6456)
                            End If

                            rsImportazione.Fields(ad.khz(5052)).Value = codCliente
                            rsImportazione.Fields(ad.khz(5060)).Value = txtIDMan.Text
                            rsImportazione.Fields(ad.khz(5048)).Value = colonne(4).ToString

                            ' The header is first saved with the amount of its first row only; the
                            ' full sum replaces it when the group is closed, either on the next
                            ' customer change or after the loop.
                            imponibileRiga = colonne(6)
                            fatturaOld = colonne(4)

                            Dim tipoC As String
                            Dim rigaCont As Integer

                            ' Column 1 goes through Val before t.kcm, so a non-numeric value there
                            ' is passed on as 0 rather than failing.
                            tipoC = Val(colonne(1))
                            rigaCont = t.kcm(tipoC, txtIDMan.Text)
                            rsImportazione.Fields(ad.khz(5064)).Value = rigaCont

                            ' The value from t.kct is stored on the header and is read back as
                            ' rigaPar in the instalment loop to fetch the remaining parameters.
                            rsImportazione.Fields(ad.khz(5076)).Value = t.kct(rigaCont, txtIDMan.Text)
                            rsImportazione.Fields(ad.khz(5072)).Value = 1

                            rsImportazione.Fields(ad.khz(7580)).Value = imponibileRiga
                            impFattura = 0
                            impFattura = imponibileRiga * alqSpeseNonDich / 100
                            rsImportazione.Fields(ad.khz(7584)).Value = Format(impFattura, ad.khz(460))
                            totFattura = 0
                            totFattura = imponibileRiga + imponibileRiga * alqSpeseNonDich / 100
                            rsImportazione.Fields(ad.khz(7588)).Value = Format(totFattura, ad.khz(460))
                            rsImportazione.Fields(ad.khz(7592)).Value = Format(imponibileRiga, ad.khz(460))

                            codClienteOld = codCliente

                            ' Inserting at index 0 puts the newest header at the top of the grid;
                            ' cells 1 to 3 hold the document type, customer code and column 4
                            ' value that the instalment loop uses as its lookup keys.
                            listaFatture.Rows.Insert(0, New String() {listaFatture.Rows.Count + 1, rsImportazione.Fields(ad.khz(5044)).Value, codClienteOld, rsImportazione.Fields(ad.khz(5048)).Value})
                            rsImportazione.UpdateBatch(ADODB.AffectEnum.adAffectAll)

                            ' riga counts headers, not file lines, and is the number shown in both
                            ' closing messages; the progress bar also moves only once per header
                            ' in this pass.
                            riga = riga + 1
                            If PB1.Value < PB1.Maximum Then PB1.Value = PB1.Value + 1
                            Label1.Text = PB1.Value

                            alqIvaRiga = True

                        Else

                            ' Only imponibileRiga feeds the totals written when the group closes;
                            ' the sum uses CDbl, so an empty amount in a later row throws.
                            imponibileRiga = imponibileRiga + CDbl(colonne(6))
                            ivaRiga = imponibileRiga * alqSpeseNonDich / 100
                            totRiga = imponibileRiga + imponibileRiga * alqSpeseNonDich / 100
                            imponibilePrec = imponibileRiga

                        End If

                        Application.DoEvents()
                        If hjk = True Then GoTo ImportFermato

                    End If

                Next

                ' The progress bar restarts at 1 so the second pass can count the same lines
                ' again.
                PB1.Value = 1
                Application.DoEvents()

                rsImportazione.Close()

                'Aggiorno i totali dell'ultima fattura
                cercaSql = ad.khz(19164) & t.kdm(codClienteOld) & ad.khz(19168) & t.kdm(txtIDMan.Text) & ad.khz(19172) & t.kdm(fatturaOld) & ad.khz(2072)
                ' The last customer group never sees a customer change, so its totals are written
                ' here with the same formulas, followed by UpdateBatch.
                rsImportazione.Open(cercaSql, t.kba, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                rsImportazione.Fields(ad.khz(7580)).Value = imponibileRiga
                impFattura = 0
                impFattura = imponibileRiga * alqSpeseNonDich / 100
                rsImportazione.Fields(ad.khz(7584)).Value = Format(impFattura, ad.khz(460))
                totFattura = 0
                totFattura = imponibileRiga + imponibileRiga * alqSpeseNonDich / 100
                rsImportazione.Fields(ad.khz(7588)).Value = Format(totFattura, ad.khz(460))
                rsImportazione.Fields(ad.khz(7592)).Value = Format(imponibileRiga, ad.khz(460))

                alqIvaRiga = False
                imponibileRiga = 0

                rsImportazione.UpdateBatch(ADODB.AffectEnum.adAffectAll)
                rsImportazione.Close()

                ' Fatture
                sqlFT = ad.khz(7616)
                ' rsFT stays open on this query for the whole second pass and receives one AddNew
                ' and UpdateBatch per data row.
                rsFT.Open(sqlFT, t.kba, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                ' The second pass writes one detail record for every row of 10 or more characters, including each
                ' row of a customer that already has a header.
                For Each testo In lista

                    If Len(testo) < 10 Then
                        Continue For
                    End If

                    Dim rigaFile As String = testo
                    Dim separatore As Char = ";"c
                    Dim colonne() As String
                    colonne = rigaFile.Split(separatore)
                    Dim tipoDocumento As String
                    tipoDocumento = ""

                    If colonne(0) = ad.khz(2920) Then
                        Continue For
                    End If

                    'I dati della ft
                    rsFT.AddNew()

                    codCliente = colonne(3).ToString
                    ' fatturaOld is reused as the invoice value of the current row so t.kcy gets
                    ' the same customer, mandante and column 4 key that identifies the header.
                    fatturaOld = colonne(4).ToString

                    If colonne(5) = ad.khz(19328) Then
                        rsFT.Fields(ad.khz(7628)).Value = ad.khz(6440)
                    End If

                    If colonne(5) = ad.khz(19332) Then
                        rsFT.Fields(ad.khz(7628)).Value = ad.khz(6456)
                    End If

                    rsFT.Fields(ad.khz(7620)).Value = colonne(3).ToString

                    rsFT.Fields(ad.khz(7624)).Value = txtIDMan.Text
                    rsFT.Fields(ad.khz(12948)).Value = 1
                    rsFT.Fields(ad.khz(12952)).Value = 1

                    rsFT.Fields(ad.khz(7640)).Value = ad.khz(5640)
                    rsFT.Fields(ad.khz(12956)).Value = 1

                    rsFT.Fields(ad.khz(12960)).Value = colonne(6)
                    rsFT.Fields(ad.khz(19280)).Value = colonne(6)

                    rsFT.Fields(ad.khz(7664)).Value = 0

                    ' When column 6 is empty these two fields get 0, while the two fields above
                    ' receive the empty text as it is.
                    If colonne(6) <> "" Then
                        rsFT.Fields(ad.khz(12964)).Value = colonne(6)
                    Else
                        rsFT.Fields(ad.khz(12964)).Value = 0
                    End If

                    If colonne(6) <> "" Then
                        rsFT.Fields(ad.khz(12968)).Value = colonne(6)
                    Else
                        rsFT.Fields(ad.khz(12968)).Value = 0
                    End If

                    rsFT.Fields(ad.khz(12972)).Value = txtPercIva.Text

                    rsFT.Fields(ad.khz(7632)).Value = ad.khz(18904)
                    rsFT.Fields(ad.khz(19176)).Value = ad.khz(19320)

                    rsFT.Fields(ad.khz(19180)).Value = 5
                    rsFT.Fields(ad.khz(19184)).Value = 5
                    rsFT.Fields(ad.khz(19188)).Value = 0

                    ' t.kcy gets the same customer, mandante and column 4 values that were used to
                    ' find the header in the first pass.
                    rsFT.Fields(ad.khz(5068)).Value = t.kcy(codCliente, txtIDMan.Text, fatturaOld)

                    rsFT.UpdateBatch(ADODB.AffectEnum.adAffectAll)

                    If PB1.Value < PB1.Maximum Then PB1.Value = PB1.Value + 1
                    Label1.Text = PB1.Value

                    Application.DoEvents()
                    If hjk = True Then GoTo ImportFermato

                Next

                rsFT.Close()

                System.Windows.Forms.Cursor.Current = vecchioCursore

                ' DBprovenienza gets a new value only after both passes finish, so the log line
                ' written at the end records different values depending on whether the file import
                ' ran.
                DBprovenienza = ad.khz(13380)

                MsgBox(ad.khz(19192) & riga & ad.khz(19196), MsgBoxStyle.Information)

            End If

            ' The question is asked even when the file import was skipped, in which case riga is 0
            ' and the loop below walks whatever listaFatture already holds.
            Dim risposta As MsgBoxResult = MsgBox(ad.khz(19200) & riga & ad.khz(19204), MsgBoxStyle.YesNo + MsgBoxStyle.Question)

            ' A No answer ends the run with the file records kept and no log line written.
            If risposta = MsgBoxResult.No Then
                If conn.State <> ADODB.ObjectStateEnum.adStateClosed Then conn.Close()
                System.Windows.Forms.Cursor.Current = vecchioCursore
                Button1.Enabled = True
                Exit Sub
            Else

                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

                Dim numeroRighe As Integer
                Dim conta As Integer

                ' RowCount minus 1 is the last row index; an empty grid gives -1 and the loop body
                ' never runs.
                numeroRighe = listaFatture.RowCount - 1

                For conta = 0 To numeroRighe
                    ' Recupero il numero
                    Dim campoColonna As String = listaFatture.Rows(conta).Cells(1).Value.ToString
                    Dim codFisc As String = listaFatture.Rows(conta).Cells(2).Value.ToString
                    Dim parIva As String = listaFatture.Rows(conta).Cells(3).Value.ToString

                    cercaSql = ad.khz(19164) & t.kdm(codFisc) & ad.khz(19208) & t.kdm(txtIDMan.Text) & ad.khz(19212) & t.kdm(parIva) & ad.khz(19216) & t.kdm(campoColonna) & ad.khz(2072)

                    ' The header is found by customer, mandante, column 4 value and document type,
                    ' the four values taken from the grid row.
                    rsImportazione.Open(cercaSql, t.kba, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    Dim imponibileOriginale As Double

                    imponibileOriginale = 0

                    'Verifico se l'anagrafica esiste

                    Dim esiste As Boolean
                    Dim idAnagrafica As Integer
                    Dim pagParteAnticipo As Integer
                    Dim tipoPar As Integer
                    Dim titolo As Integer
                    Dim dataRif As String
                    Dim codicePagamento As String
                    Dim annoVar As String
                    Dim rigaPar As Integer
                    Dim QualeFattura As String
                    Dim tipoDataPagamentoFatt As String

                    ' Recupero i dati della riga aggregata
                    rigaPar = rsImportazione.Fields(ad.khz(5076)).Value
                    QualeFattura = t.kdp(ad.khz(7544), rigaPar)        ' Riga cosi come era 1 volta

                    esiste = t.keq(rigaPar)

                    idAnagrafica = t.ker(rigaPar)

                    pagParteAnticipo = t.kes(rigaPar)

                    tipoPar = t.ket(rigaPar)

                    tipoDataPagamentoFatt = t.keu(rigaPar)

                    ' Recupero la data scadenza prima rata
                    dataRif = rsImportazione.Fields(ad.khz(5048)).Value

                    ' Recupero l'anno
                    annoVar = Year(rsImportazione.Fields(ad.khz(5048)).Value)

                    ' Non ho una condizione di pagamento
                    titolo = 0
                    codicePagamento = ad.khz(496)

                    ' Recupero parteImporto
                    imponibileOriginale = rsImportazione.Fields(ad.khz(7588)).Value

                    ' Richiamo la funzione date
                    CalcolaDateERate1(imponibileOriginale, dataRif, idAnagrafica, tipoPar, pagParteAnticipo, titolo, tipoDataPagamentoFatt, codicePagamento, 0, 0)

                    ' The branch follows t.keq for rigaPar: True calls the first-row and
                    ' following-rows routines in that order, False calls the single alternative
                    ' routine; all three receive the same header fields.
                    If esiste = True Then

                        AggPart_PrimaRiga1(codFisc, txtIDMan.Text, rsImportazione.Fields(ad.khz(5044)).Value, annoVar, rsImportazione.Fields(ad.khz(5048)).Value, imponibileOriginale, rsImportazione.Fields(ad.khz(5072)).Value, rsImportazione.Fields(ad.khz(5064)).Value, rsImportazione.Fields(ad.khz(5076)).Value, QualeFattura)
                        AggPart_SuccRiga1(codFisc, txtIDMan.Text, rsImportazione.Fields(ad.khz(5044)).Value, idAnagrafica, annoVar, rsImportazione.Fields(ad.khz(5048)).Value, imponibileOriginale, rsImportazione.Fields(ad.khz(5072)).Value, rsImportazione.Fields(ad.khz(5064)).Value, rsImportazione.Fields(ad.khz(5076)).Value, QualeFattura)

                    Else

                        ' Se è il caso inserisco la nuova riga
                        AggPart_ConPareggiatoNo1(codFisc, txtIDMan.Text, rsImportazione.Fields(ad.khz(5044)).Value, annoVar, idAnagrafica, imponibileOriginale, rsImportazione.Fields(ad.khz(5048)).Value, rsImportazione.Fields(ad.khz(5072)).Value, rsImportazione.Fields(ad.khz(5064)).Value, rsImportazione.Fields(ad.khz(5076)).Value, QualeFattura)

                    End If

                    Application.DoEvents()
                    ' The recordset is closed before the stop check so it can be opened again for
                    ' the next grid row.
                    rsImportazione.Close()
                    If hjk = True Then GoTo ImportFermato

                Next

                ' DBtipo is updated only when the instalment loop runs to its end, since a stop
                ' jumps past this line.
                DBtipo = ad.khz(13404)

                ' The two file passes and the instalment loop check hjk after their DoEvents and jump here once
                ' it is set; what was written before the stop stays.
ImportFermato:
                ' Both a finished run and a stop reach this point, so the connection is closed
                ' here in either case.
                If conn.State <> ADODB.ObjectStateEnum.adStateClosed Then conn.Close()

                ' A stopped run shows its own message, enables Button23 and Button1 again, hides
                ' btnAnnulla and leaves without restoring the cursor or writing the log.
                If hjk = True Then
                    MsgBox(ad.khz(9764), MsgBoxStyle.Exclamation)
                    Button23.Enabled = True
                    Button1.Enabled = True
                    btnAnnulla.Visible = False
                    Exit Sub
                Else
                    Application.DoEvents()

                    'Riporto il cursore a quello impostato in precedenza
                    System.Windows.Forms.Cursor.Current = vecchioCursore
                    MsgBox(ad.khz(19232), MsgBoxStyle.Exclamation)

                    Button1.Enabled = True
                End If

                ' Scrivo nel log la conclusione della procedura

                Dim importazioneEffettuata As String

                ' The log text is the three DB values joined with the same fixed separator, and it
                ' is appended to the statement built on the next line.
                importazioneEffettuata = ad.khz(128) & DBprovenienza & ad.khz(128) & DBtipo & ad.khz(128) & DBdata

                Dim cerca1 As String

                cerca1 = ad.khz(11688) & t.kbd & ad.khz(11692) & t.kbf & ad.khz(19324) & t.kdm(txtIDMan.Text) & importazioneEffettuata & ad.khz(11700)

                ' The connection was closed above, so it is reopened only to run the log statement
                ' and is closed right after it.
                If conn.State = ADODB.ObjectStateEnum.adStateClosed Then conn.Open(t.kba)
                conn.Execute(cerca1)
                conn.Close()
            End If

        Catch Ex As Exception
            ' Any error lands here with the records already written kept; the cursor is set to the
            ' default rather than the saved one, and Button23 and btnAnnulla are left as they
            ' were.
            If conn.State <> ADODB.ObjectStateEnum.adStateClosed Then conn.Close()
            System.Windows.Forms.Cursor.Current = Cursors.Default
            Button1.Enabled = True
            MsgBox(Ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

End Class
