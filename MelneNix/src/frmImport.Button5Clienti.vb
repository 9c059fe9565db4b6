' Reads a semicolon-separated text file into memory, then writes one document per run of
' consecutive rows that share the client code in column 3, summing column 39 and applying the VAT
' rate typed in txtPercIva. A second pass over the same in-memory lines adds one row to Movimenti
' per data row. After a Yes/No prompt, a third pass walks the listaFatture grid filled by the
' first pass and builds the installment entries for each document from its ID_Cessionario
' settings. Every loop yields to the UI and checks importAnnullato, jumping to one shared exit
' label that closes the connection and restores the buttons.
Imports System.IO
Imports System.Text.RegularExpressions

Partial Public Class frmImport
    Inherits Form

    ''' <summary>
    ''' Runs the whole import on the UI thread. Progress labels and the cancel flag only stay live
    ''' because each loop calls Application.DoEvents.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button5.Click
        Dim cn As ADODB.Connection
        ' rs is reused across passes: first for the documents, then for the final flush, then for
        ' the per-document lookup in the third pass. rs1 holds Movimenti, and rs2 is only ever
        ' passed to the cleanup helper.
        Dim rs, rs1, rs2 As ADODB.Recordset
        Try
            ' save_cursor is declared inside the Try, so the Catch block cannot see it and
            ' restores Cursors.Default instead.
            Dim save_cursor As Cursor = Cursor.Current
            Cursor.Current = Cursors.WaitCursor
            ' Cleared first so that a stop requested in an earlier run does not end this one at
            ' its first check.
            importAnnullato = False
            Button1.Enabled = False

            cn = New ADODB.Connection
            rs = New ADODB.Recordset
            rs1 = New ADODB.Recordset
            rs2 = New ADODB.Recordset

            Dim sSQL, sSQL1, sSQL2 As String

            sSQL = Nothing
            sSQL1 = Nothing
            sSQL2 = Nothing

            Dim ricga As Double = 0
            Dim totale As Double = 0
            Dim tottot As Double = 0

            Dim car As Integer = 0

            Dim totimp As Double = 0
            Dim totiva As Double = 0
            Dim totpro As Double = 0

            Dim datad As Double = 0.0
            Dim datad1 As Double = 0.0

            Dim IVApercent As Double
            Dim AGEpercent As Double

            ' Implicit String-to-Double conversion: a blank or non-numeric percentage throws
            ' InvalidCastException here, before any file or database work, and lands in the Catch.
            IVApercent = txtPercIva.Text
            AGEpercent = txtPercAge.Text

            Dim id_cli As String = ""
            Dim id_cli1 As String = ""
            Dim nuovocliente As Boolean = False

            Dim etxdb5 As String = ""
            Dim etxlg5 As String = ""
            Dim etxtb5 As String = ""

            ' Reading the file and the first two passes run only when the form caption equals
            ' rxPar(169). Otherwise control falls straight to the prompt with car still 0.
            If Text = rxPar(169) Then
                If txtFile.Text = "" Then
                    MsgBox(rxPar(170), MsgBoxStyle.Critical)
                    Button1.Enabled = True
                    Exit Sub
                End If
                If cbMandante.SelectedIndex = -1 Then
                    MsgBox(rxPar(167), MsgBoxStyle.Critical)
                    Button1.Enabled = True
                    Exit Sub
                End If

                Dim lastcode As String = ""
                Dim nriga As Integer = 0
                ' The whole file is loaded into myArray and closed before any database write, so
                ' both passes can iterate the same cleaned lines twice.
                Dim sFile As StreamReader = New StreamReader(txtFile.Text)
                Dim sLine As String = ""
                Dim myArray As ArrayList = New ArrayList()

                Label1.Text = 1
                Application.DoEvents()

                Do
                    sLine = sFile.ReadLine()
                    If sLine IsNot Nothing Then
                        ' Double quotes and "&quot" are stripped so quoted fields reach the
                        ' split without their delimiters.
                        sLine = Replace(sLine, """", "")
                        sLine = Replace(sLine, "&quot", "")
                        ' Removes every run of non-ASCII characters rather than replacing it, so
                        ' "città" arrives as "citt" and field positions after the split are
                        ' unaffected.
                        sLine = Regex.Replace(sLine, "[^\u0000-\u007F]+", String.Empty)

                        myArray.Add(sLine)
                        ' nriga only sizes the progress bar. It counts lines longer than 10
                        ' characters, while the passes keep lines of exactly 10 characters and
                        ' skip "D" rows, so the count and the processed rows can differ.
                        If Len(sLine) > 10 Then
                            nriga = nriga + 1
                        End If
                    End If
                Loop Until sLine Is Nothing
                sFile.Close()
                PB1.Value = 1
                PB1.Maximum = nriga
                Label2.Text = nriga
                Application.DoEvents()

                cn.ConnectionString = CnAz
                cn.Open(CnAz)

                ' Each delete is an action query, which returns no rows, so rs stays closed and
                ' can be opened again on the next line.
                If CheckBox1.Checked = True Then
                    rs.Open("Delete From anagrafica_clienti", CnAz, 2, 3)
                    rs.Open("Delete From cessionari_clienti", CnAz, 2, 3)
                    rs.Open("Delete From movimenti", CnAz, 2, 3)
                End If

                sSQL = "Select * from cessionari_clienti"
                ' ADO cursor type 2 (dynamic) and lock type 3 (optimistic) make the recordset
                ' updatable, which AddNew and UpdateBatch below need.
                rs.Open(sSQL, CnAz, 2, 3)

                Dim importo As Double = 0
                ' importo reads the same text box as IVApercent, so it is the VAT percentage used
                ' in every total below.
                importo = txtPercIva.Text
                Dim lastcode3 As String = ""

                '****************************************************************
                'documenti per cliente
                '****************************************************************
                For Each sLine In myArray
                    If Len(sLine) < 10 Then Continue For
                    If sLine <> "" Then
                        Dim sString As String = sLine
                        Dim separatore As Char = ";"c
                        Dim arr As String() = sString.Split(separatore)
                        Dim codiceRiga As String = ""

                        ' Rows whose first field is "D" are ignored by both passes. Every other
                        ' row must have at least 40 fields, or arr(39) throws into the Catch.
                        If arr(0).ToString = "D" Then Continue For

                        id_cli = arr(3).ToString

                        ' Flush for the previous client. When the code in column 3 changes and a
                        ' document is pending, the record is reopened by previous client, txtIDMan
                        ' and the column-4 value of its first row, and the accumulated totimp
                        ' replaces the single-row amount written at creation.
                        If id_cli1 <> id_cli And nuovocliente Then
                            rs.Close()
                            sSQL = "" & EscapeSqlText(id_cli1) & "" & EscapeSqlText(txtIDMan.Text) & "" & DataSql(lastcode3) & ""
                            rs.Open(sSQL, CnAz, 2, 3)
                            rs.Fields("ImportoEuro").Value = totimp
                            ' Worked example: totimp 100 and importo 22 give ImportoEuroIVA 22 and
                            ' TotDocEuro 122.
                            Dim ivaCliente As Double = totimp * importo / 100
                            rs.Fields("ImportoEuroIVA").Value = Format(ivaCliente, "")
                            Dim totaleCliente As Double = totimp + totimp * importo / 100
                            rs.Fields("TotDocEuro").Value = Format(totaleCliente, "")
                            rs.Fields("").Value = Format(totimp, "")
                            nuovocliente = False
                            totimp = 0
                        End If

                        ' Only the first row of each client creates a document. Later rows of
                        ' the same client go to the Else branch and add to the running
                        ' values.
                        If id_cli1 <> id_cli Then
                            rs.AddNew()

                            If arr(1) = "" Then rs.Fields("").Value = ""
                            If arr(1) = "" Then rs.Fields("").Value = ""
                            If arr(1) = "" Then rs.Fields("").Value = ""
                            If arr(1) = "" Then rs.Fields("").Value = ""

                            rs.Fields("").Value = id_cli
                            rs.Fields("").Value = txtIDMan.Text
                            rs.Fields("ID_Man").Value = arr(4).ToString

                            ' The running sum starts from this first row's column-39 amount. The
                            ' Else branch adds the later rows of the same client to it.
                            totimp = CDbl(arr(39))
                            lastcode3 = arr(4).ToString
                            ' Val drops leading zeros and stops at the first non-numeric
                            ' character, so "00123" becomes "123" and "A1" becomes "0" before the
                            ' client lookup.
                            Dim codiceFile As String = CStr(Val(arr(13)))
                            Dim idCliente As Integer = CodiceCliente(codiceFile, CInt(txtIDMan.Text))

                            rs.Fields("").Value = idCliente
                            rs.Fields("ID_Cessionario").Value = IdCessionario(CStr(idCliente), CInt(txtIDMan.Text))

                            If arr(31).ToString = "" Then
                                rs.Fields("").Value = 2
                            Else
                                rs.Fields("").Value = 1
                            End If

                            If arr(10) = "" Then rs.Fields("").Value = 3
                            If arr(10) = "" Then rs.Fields("").Value = 4
                            If arr(10) = "" Then rs.Fields("").Value = 5

                            ' A zero or negative amount is stored sign-flipped: -50 at 22% gives
                            ' ImportoEuro 50, ImportoEuroIVA 11 and TotDocEuro 61. totimp itself
                            ' keeps -50, so later rows add to the negative value.
                            If CDbl(arr(39)) > 0 Then
                                rs.Fields("ImportoEuro").Value = totimp
                                Dim ivaRiga As Double = totimp * importo / 100
                                rs.Fields("ImportoEuroIVA").Value = Format(ivaRiga, "")
                                Dim totaleRiga As Double = totimp + totimp * importo / 100
                                rs.Fields("TotDocEuro").Value = Format(totaleRiga, "")
                                rs.Fields("").Value = Format(totimp, "")
                            Else
                                rs.Fields("ImportoEuro").Value = totimp * -1
                                rs.Fields("ImportoEuroIVA").Value = totimp * importo / 100 * -1
                                rs.Fields("TotDocEuro").Value = (totimp + totimp * importo / 100) * -1
                                rs.Fields("").Value = totimp * -1
                            End If

                            ' Grouping depends only on consecutive rows. A client code that
                            ' reappears after another client starts a second document.
                            id_cli1 = id_cli

                            ' Each row is inserted at the top with number Count+1, so the grid
                            ' lists documents newest first. The third pass reads cells 1, 2 and 3
                            ' (a document field, the client code, ID_Man) to find each document
                            ' again.
                            listaFatture.Rows.Insert(0, New String() {CStr(listaFatture.Rows.Count + 1), CStr(rs.Fields("").Value), id_cli1, CStr(rs.Fields("ID_Man").Value), Format(rs.Fields("ImportoEuro").Value, ""), CStr(idCliente), arr(14)})
                            ' Saves the new document at once, so the later reopen by query can
                            ' find it.
                            rs.UpdateBatch()

                            car = car + 1
                            PB1.Value = Math.Min(PB1.Value + 1, PB1.Maximum)
                            Label1.Text = PB1.Value
                            ' Marks a document as open for a flush, either on the next client
                            ' change or after the loop.
                            nuovocliente = True
                        Else
                            ' Later rows add their amount to totimp. The sum left here is what
                            ' the flush for this client writes.
                            If CDbl(arr(37)) > 0 Then
                                totimp = totimp + CDbl(arr(39))
                                totiva = totimp * importo / 100
                                totpro = totimp + totimp * importo / 100
                                datad = totimp
                            Else
                                ' The sign comes from column 37, not 39. With totimp 100 and
                                ' column 39 equal to 30, a non-positive column 37 gives 70 instead
                                ' of 130.
                                totimp = totimp + CDbl(arr(39)) * -1
                                totiva = totimp * importo / 100 * -1
                                totpro = (totimp + totimp * importo / 100) * -1
                                datad = totimp * -1
                            End If
                        End If

                        Application.DoEvents()
                        ' The cancel check comes after DoEvents, because only then can a click
                        ' handled in that call have set the flag.
                        If importAnnullato Then GoTo ImportFermato
                    End If
                Next

                PB1.Value = 0
                Application.DoEvents()

                ' The in-loop flush only fires on a client change, so the last client's total is
                ' written here after the loop.
                rs.Close()
                sSQL = "" & EscapeSqlText(id_cli1) & "" & EscapeSqlText(txtIDMan.Text) & "" & DataSql(lastcode3) & ""
                rs.Open(sSQL, CnAz, 2, 3)
                rs.Fields("ImportoEuro").Value = totimp
                rs.Fields("ImportoEuroIVA").Value = totimp * importo / 100
                rs.Fields("TotDocEuro").Value = totimp + totimp * importo / 100
                rs.Fields("").Value = Format(totimp, "")
                nuovocliente = False
                totimp = 0
                rs.UpdateBatch()
                rs.Close()

                '****************************************************************
                'movimenti da file
                '****************************************************************
                sSQL1 = "Movimenti"
                ' As in the first pass, short lines (under 10 characters), empty lines and
                ' "D" rows are skipped. Every other row adds one movement.
                rs1.Open(sSQL1, CnAz, 2, 3)

                For Each sLine In myArray
                    If Len(sLine) < 10 Then Continue For
                    If sLine <> "" Then
                        Dim sString As String = sLine
                        Dim separatore As Char = ";"c
                        Dim arr As String() = sString.Split(separatore)
                        Dim codiceRiga As String = ""

                        If arr(0) = "D" Then Continue For

                        ' One movement per data row, unlike the first pass, which makes one
                        ' document per client run.
                        rs1.AddNew()

                        id_cli = arr(3).ToString
                        lastcode3 = arr(4).ToString

                        If arr(1) = "" Then rs1.Fields("").Value = ""
                        If arr(1) = "" Then rs1.Fields("").Value = ""
                        If arr(1) = "" Then rs1.Fields("").Value = ""
                        If arr(1) = "" Then rs1.Fields("").Value = ""

                        rs1.Fields("").Value = arr(3).ToString
                        rs1.Fields("Mandante").Value = txtIDMan.Text
                        rs1.Fields("").Value = 1
                        rs1.Fields("").Value = 1
                        rs1.Fields("AnagVoce").Value = "CLI"
                        rs1.Fields("").Value = 1

                        ' Amounts are stored as absolute values: "-12,5" becomes 12.5. CDbl parses
                        ' with the current culture, so the decimal separator in the file must
                        ' match it.
                        If CDbl(arr(39)) > 0 Then
                            rs1.Fields("").Value = arr(39)
                            rs1.Fields("").Value = arr(39)
                        Else
                            rs1.Fields("").Value = CDbl(arr(39)) * -1
                            rs1.Fields("").Value = CDbl(arr(39)) * -1
                        End If

                        ' The note joins columns 42 to 45, stopping at the first one that is not
                        ' positive. With 42=5, 43=0 and 44=7, only column 42 is kept. An empty
                        ' column makes CDbl throw into the Catch.
                        If CDbl(arr(42)) > 0 Then
                            Dim note As String = ""
                            note = arr(42)
                            If CDbl(arr(43)) > 0 Then
                                note = note & "" & arr(43)
                                If CDbl(arr(44)) > 0 Then
                                    note = note & "" & arr(44)
                                    If CDbl(arr(45)) > 0 Then
                                        note = note & "" & arr(45)
                                    End If
                                End If
                            End If
                            rs1.Fields("").Value = note
                        End If

                        ' The test is on column 39, but the value stored is column 37. An empty
                        ' column 39 stores 0.
                        If arr(39) <> "" Then
                            rs1.Fields("").Value = arr(37)
                        Else
                            rs1.Fields("").Value = 0
                        End If

                        If arr(39) <> "" Then
                            rs1.Fields("").Value = arr(37)
                        Else
                            rs1.Fields("").Value = 0
                        End If

                        rs1.Fields("IVA").Value = txtPercIva.Text
                        rs1.Fields("Descrizione").Value = "Conto deposito"
                        rs1.Fields("").Value = ""
                        rs1.Fields("").Value = 4
                        rs1.Fields("").Value = 4
                        rs1.Fields("").Value = 0
                        ' The voice is looked up from the raw client code, the txtIDMan number and
                        ' the column-4 value of this row.
                        rs1.Fields("").Value = VoceCliente(id_cli, CInt(txtIDMan.Text), lastcode3)

                        rs1.UpdateBatch()

                        ' PB1 was reset to 0 after the first pass, so this bar counts movements
                        ' from zero against the same Maximum.
                        PB1.Value = PB1.Value + 1
                        Label1.Text = PB1.Value
                        Application.DoEvents()
                        If importAnnullato Then GoTo ImportFermato
                    End If
                Next
                rs1.Close()

                Cursor.Current = save_cursor
                ' car counts documents created in the first pass, not movements.
                MsgBox("Trasferiti n." & CStr(car) & " Documenti", MsgBoxStyle.Information)
                etxdb5 = ""
            End If

            ' Asked even when the caption check skipped the import. Answering No leaves the
            ' documents and movements already saved and creates no installments.
            Dim risposta As MsgBoxResult = MsgBox("" & CStr(car) & "", MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
            If risposta = MsgBoxResult.No Then
                Button1.Enabled = True
                Cursor.Current = save_cursor
                Exit Sub
            End If

            Cursor.Current = Cursors.WaitCursor

            '****************************************************************
            'partite e rate dei documenti
            '****************************************************************
            For riga As Integer = 0 To listaFatture.RowCount - 1
                ' Cells follow the order used in the first pass: cell 1 is a document field, cell
                ' 2 the client code, cell 3 the ID_Man value.
                Dim tipoDoc As String = listaFatture.Rows(riga).Cells(1).Value.ToString
                Dim codCliente As String = listaFatture.Rows(riga).Cells(2).Value.ToString
                Dim dataRiga As String = listaFatture.Rows(riga).Cells(3).Value.ToString

                ' Each grid row reopens its document by client, txtIDMan, the ID_Man value as a
                ' date and the cell-1 value. rs is closed at the end of each iteration so it can
                ' be opened again.
                sSQL = "" & EscapeSqlText(codCliente) & "" & EscapeSqlText(txtIDMan.Text) & "" & DataSql(dataRiga) & "" & EscapeSqlText(tipoDoc) & ""
                rs.Open(sSQL, CnAz, 2, 3)

                Dim importoPartita As Double = 0
                ' The payee id on the document selects every payment setting read below:
                ' parameter, multiple due dates, count, first-day offset, interval and due type.
                Dim codCess As Integer = CInt(rs.Fields("ID_Cessionario").Value)
                Dim parametroPag As String = LeggiParametroCessionario("", codCess)
                Dim conRate As Boolean = CBool(ScadenzeMultiple(CStr(codCess)))
                Dim numRate As Integer = NumeroRate(CStr(codCess))
                Dim giorniRate As Integer = GiorniPrimaRata(CStr(codCess))
                Dim intervalloRate As Integer = GiorniTraRate(CStr(codCess))
                Dim tipoScad As String = TipoScadenza(CStr(codCess))
                Dim dataDocStr As String = CStr(rs.Fields("ID_Man").Value)
                ' ID_Man must be parseable by CDate; otherwise the conversion throws into the
                ' Catch.
                Dim annoDoc As String = CStr(Year(CDate(rs.Fields("ID_Man").Value)))
                Dim rataIniziale As Integer = 0
                Dim descrRata As String = ""
                importoPartita = CDbl(rs.Fields("TotDocEuro").Value)

                ' Called with the document total and the payee's installment settings before the
                ' branch, whichever kind of entry is then written.
                CalcolaDateERate1(importoPartita, dataDocStr, numRate, intervalloRate, giorniRate, rataIniziale, tipoScad, descrRata, 0, 0)

                ' With multiple due dates, a first row and the following rows are written.
                ' Otherwise a single call writes the whole amount.
                If conRate Then
                    AggPart_PrimaRiga1(codCliente, txtIDMan.Text, CStr(rs.Fields("").Value), annoDoc, CDate(rs.Fields("ID_Man").Value), importoPartita, CStr(rs.Fields("").Value), CStr(rs.Fields("").Value), CStr(rs.Fields("ID_Cessionario").Value), parametroPag)
                    AggPart_SuccRiga1(codCliente, txtIDMan.Text, CStr(rs.Fields("").Value), numRate, annoDoc, CDate(rs.Fields("ID_Man").Value), importoPartita, CStr(rs.Fields("").Value), CStr(rs.Fields("").Value), CStr(rs.Fields("ID_Cessionario").Value), parametroPag)
                Else
                    AggPart_ConPareggiatoNo1(codCliente, txtIDMan.Text, CStr(rs.Fields("").Value), annoDoc, numRate, importoPartita, CDate(rs.Fields("ID_Man").Value), CStr(rs.Fields("").Value), CStr(rs.Fields("").Value), CStr(rs.Fields("ID_Cessionario").Value), parametroPag)
                End If

                Application.DoEvents()
                rs.Close()
                If importAnnullato Then GoTo ImportFermato
            Next

            etxlg5 = ""
            ' importAnnullato is reset at the start; each import loop checks it after its DoEvents
            ' and jumps here once it is set. What was written before the stop stays.
ImportFermato:
            ' State 0 is ADO's closed state, so Close is only called on an open connection.
            If cn.State <> 0 Then cn.Close()

            ' A stopped run restores the controls and leaves before the log insert, so nothing is
            ' logged for it.
            If importAnnullato Then
                MsgBox("", MsgBoxStyle.Exclamation)
                Button23.Enabled = True
                Button1.Enabled = True
                btnAnnulla.Visible = False
                Exit Sub
            End If

            Application.DoEvents()
            Cursor.Current = save_cursor
            MsgBox("", MsgBoxStyle.Exclamation)
            Button1.Enabled = True

            ' The connection was closed above, so it is reopened just for this single log
            ' statement.
            Dim etxLog As String = "" & etxdb5 & "" & etxlg5 & "" & etxtb5
            Dim sqlLog As String = "" & CStr(IdUtente) & "" & EscapeSqlText(NomeUtente) & "" & EscapeSqlText(txtIDMan.Text) & etxLog & ""
            cn.Open(CnAz)
            cn.Execute(sqlLog)
            cn.Close()

        Catch ex As Exception
            ' Every failure ends here. The recordsets are closed through the helper, which skips
            ' any that are closed or were never opened, such as rs2.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            ChiudiSeAperto(rs)
            ChiudiSeAperto(rs1)
            ChiudiSeAperto(rs2)
            If cn IsNot Nothing AndAlso cn.State <> 0 Then cn.Close()
            Button1.Enabled = True
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Doubles backslashes and then single quotes for use inside quoted SQL text: a\b'c becomes
    ''' a\\b''c.
    ''' </summary>
    Private Function EscapeSqlText(ByVal value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Cancels a pending AddNew or edit (EditMode 0 means none) before Close, because ADO will not
    ''' close a recordset with an edit in progress. Errors are swallowed so the rest of the cleanup
    ''' in the Catch still runs.
    ''' </summary>
    Private Sub ChiudiSeAperto(ByVal rec As ADODB.Recordset)
        If rec Is Nothing OrElse rec.State = 0 Then Exit Sub
        Try
            If rec.EditMode <> 0 Then rec.CancelUpdate()
            rec.Close()
        Catch
        End Try
    End Sub

End Class
