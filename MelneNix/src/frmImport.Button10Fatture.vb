' Imports invoices from a semicolon-separated text file into database tables through ADODB and
' StrConnessione, for the mandante id in txtIDMan. The whole file is first read and cleaned into
' an in-memory list, and its count sizes the progress bar. A first pass adds one header record for
' each run of consecutive rows sharing the invoice number in field 5, summing field 14 and writing
' the totals when the number changes and once more after the loop. A second pass adds one line
' record per row and links it to its header through CercaIDFattura, so it can only run after the
' headers are saved. The fermaImport flag, polled after each DoEvents, can stop either pass.
Imports System.IO
Imports System.Text.RegularExpressions

Partial Public Class frmImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Button1 and Button10 stay disabled for the whole run, so the import cannot start twice while
    ''' DoEvents hands control back to the form.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button10.Click

        If p.ld("12") Then

            Try

                ' The cursor in use before the run is kept so it can be restored on a normal end.
                Dim pointer As Cursor = Cursor.Current
                Cursor.Current = Cursors.WaitCursor
                ' The stop flag is reset so that a stop from an earlier run does not end this one.
                fermaImport = False
                Button1.Enabled = False
                Button10.Enabled = False
                If Me.Text = "Importazione Fatture" Then
                    ' Both validation exits happen inside the Try, so the Finally block still
                    ' re-enables Button10.
                    If txtFile.Text = "" Then
                        MsgBox("Nome File di destinazione mancante!", MsgBoxStyle.Critical)
                        Button1.Enabled = True
                        Exit Sub
                    End If
                    If cbMandante.SelectedIndex = -1 Then
                        MsgBox("Mandante non indicato!", MsgBoxStyle.Critical)
                        Button1.Enabled = True
                        Exit Sub
                    End If

                    Dim DataRiferimento As String = ""
                    Dim NumRecord As Integer
                    Dim input As System.IO.StreamReader

                    NumRecord = 0
                    ' The whole file is read before any database work, so the loops below run over
                    ' the cleaned list and not over the file.
                    input = New System.IO.StreamReader(txtFile.Text)
                    Dim LineReaded As String = ""
                    Dim Fields As New ArrayList
                    Label1.Text = 1

                    Application.DoEvents()
                    Do
                        LineReaded = input.ReadLine()

                        If Not LineReaded Is Nothing Then
                            ' Quotes and carriage returns are removed before the split on ";", so
                            ' quoted values lose their quote marks and no field keeps a stray CR.
                            LineReaded = Replace(LineReaded, Chr(34), "")
                            LineReaded = Replace(LineReaded, Chr(39), "")
                            LineReaded = Replace(LineReaded, Chr(13), "")
                            ' Any character outside the listed class is deleted, so accented
                            ' letters are dropped from the stored values.
                            LineReaded = Regex.Replace(LineReaded, "[^A-Za-z0-9 \t().€!?@&_=<>#*%^|~;:'\n\r,+-/" & vbTab & "]", String.Empty)
                            Fields.Add(LineReaded)
                            ' Only lines longer than 10 characters are counted, while both passes
                            ' process lines of 10 or more; progress steps are clamped with
                            ' Math.Min for that reason.
                            If Len(LineReaded) > 10 Then NumRecord = NumRecord + 1
                        End If
                    Loop While Not LineReaded Is Nothing
                    input.Close()

                    PB1.Value = 1
                    ' The progress maximum is the line count, while the first pass advances it
                    ' once per invoice and the second once per written row.
                    PB1.Maximum = NumRecord
                    Label2.Text = NumRecord
                    Application.DoEvents()

                    Dim conn As New ADODB.Connection
                    Dim rs As New ADODB.Recordset
                    Dim rs1 As New ADODB.Recordset
                    Dim rs2 As New ADODB.Recordset
                    Dim rs99 As New ADODB.Recordset

                    Dim SQL, sqlclie, sqlCount, strQuery As String
                    Dim impostotot As Double = 0
                    Dim totfat As Double = 0
                    Dim TOPIMP As Double = 0
                    Dim NumFat As Integer = 0
                    Dim ImportoMerce As Double = 0
                    Dim ImpostaMerce As Double = 0
                    Dim TotaleMerce As Double = 0
                    Dim TotImportoMerce As Double = 0
                    Dim Netto As Double = 0
                    Dim IvaPerc As Double = CDbl(txtPercIva.Text)
                    Dim Percentuale As Double = CDbl(txtPercAge.Text)
                    Dim TipoDoc As String = ""
                    Dim NumFattura As String = ""
                    Dim CoseNuoveComeFatt As String = ""
                    Dim NewFatt As Boolean = False

                    conn.ConnectionString = StrConnessione
                    conn.Open(StrConnessione)

                    ' When CheckBox1 is checked, three commands run on the same recordset before
                    ' the main table is opened.
                    If CheckBox1.Checked Then
                        rs.Open("Sql19152", StrConnessione, 2, 3)
                        rs.Open("Sql19156", StrConnessione, 2, 3)
                        rs.Open("Sql19160", StrConnessione, 2, 3)
                    End If

                    SQL = "Select * From Fatture_Mandanti"
                    ' Cursor type 2 is adOpenDynamic and lock type 3 is adLockOptimistic, giving
                    ' an updatable recordset that AddNew and UpdateBatch can write to.
                    rs.Open(SQL, StrConnessione, 2, 3)
                    Dim IvaPercFat As Double
                    IvaPercFat = 0
                    ' The VAT percent comes from the text box through an implicit conversion; a
                    ' non-numeric entry raises an error that the Catch reports.
                    IvaPercFat = txtPercIva.Text
                    Dim DataFatt As String = ""
                    Dim IDAge As Integer = 0

                    ' First pass: rows of one invoice must be consecutive, because grouping only
                    ' compares each row's number with that of the previous invoice.
                    For Each LineReaded In Fields

                        If Len(LineReaded) < 10 Then

                        Else
                            If LineReaded = "" Then

                            Else
                                Dim allDati As String = LineReaded
                                Dim singleDati() As String = allDati.Split(";")
                                Dim rowIns As String = ""

                                ' A row whose first field equals this marker is skipped in both
                                ' passes.
                                If singleDati(0).ToString = "Valore19364" Then

                                Else
                                    ' Field 5 is the invoice number; CoseNuoveComeFatt holds the
                                    ' number of the invoice currently being summed and NewFatt is
                                    ' True once its header has been added.
                                    NumFattura = singleDati(5).ToString
                                    IDAge = CInt(txtIDAge.Text)

                                    ' The invoice number has changed, so the previous invoice is
                                    ' reopened by number, mandante and the date taken from its
                                    ' first row, and its amounts are rewritten from the running
                                    ' sum.
                                    If CoseNuoveComeFatt <> NumFattura And NewFatt Then
                                        rs.Close()
                                        SQL = "Sql19164" & CoseNuoveComeFatt & "Sql19168" & Replace(txtIDMan.Text, "'", "''") & "Sql19172" & DataSQL(DataFatt) & "Sql2072"
                                        rs.Open(SQL, StrConnessione, 2, 3)
                                        ' These edits are not saved here; the AddNew that always
                                        ' follows in the same iteration saves the pending changes
                                        ' before creating the new row.
                                        rs.Fields("Campo7580").Value = Format(ImportoMerce, "#.00")
                                        Dim ImpostaChiusura As Double = ImportoMerce * IvaPercFat / 100
                                        rs.Fields("Campo7584").Value = Format(ImpostaChiusura, "#.00")
                                        ' Example: with IvaPercFat 22 and rows of 100 and 50,
                                        ' ImportoMerce is 150, the tax is 33 and the total 183,
                                        ' written as "150.00", "33.00" and "183.00".
                                        Dim TotaleChiusura As Double = ImportoMerce + ImportoMerce * IvaPercFat / 100
                                        rs.Fields("Campo7588").Value = Format(TotaleChiusura, "#.00")
                                        rs.Fields("Campo7592").Value = Format(ImportoMerce, "#.00")
                                        NewFatt = False
                                        ImportoMerce = 0
                                    End If

                                    If CoseNuoveComeFatt = NumFattura Then
                                        ' A further row of the same invoice only adds its field 14
                                        ' amount to the running sum; the row itself is written in
                                        ' the second pass.
                                        ImportoMerce = ImportoMerce + CDbl(singleDati(14))
                                        ImpostaMerce = ImportoMerce * IvaPercFat / 100
                                        TotaleMerce = ImportoMerce + ImportoMerce * IvaPercFat / 100
                                        TotImportoMerce = ImportoMerce
                                    Else
                                        ' First row of a new invoice: its header is created with
                                        ' the amounts of this row alone, and later rows are added
                                        ' in when the invoice is closed.
                                        rs.AddNew()
                                        ' Field 4 equal to zero chooses the first document type,
                                        ' any other number the second; CDbl raises an error on
                                        ' non-numeric text, which ends the run in the Catch.
                                        If CDbl(singleDati(4)) = 0 Then
                                            TipoDoc = "Valore6440"
                                        Else
                                            TipoDoc = "Valore6456"
                                        End If
                                        rs.Fields("Numero").Value = TipoDoc
                                        rs.Fields("Campo5052").Value = NumFattura
                                        rs.Fields("Campo5060").Value = txtIDMan.Text
                                        rs.Fields("PartitaIva").Value = singleDati(2).ToString
                                        ' DataFatt is taken from field 2, the same field stored as
                                        ' PartitaIva, and it is the value later used to find this
                                        ' invoice again.
                                        DataFatt = singleDati(2)
                                        ImportoMerce = CDbl(singleDati(14))
                                        ' The value from field 12 is stored in Pagamento and also
                                        ' used as the key of the rs99 lookup and of
                                        ' CalcolaProvvigione.
                                        Dim prov As Integer = ConvertiIntero(singleDati(12).ToString)
                                        rs.Fields("Pagamento").Value = prov

                                        strQuery = "Sql19368" & Replace(txtIDMan.Text, "'", "''") & "Sql2460" & CStr(prov)
                                        rs99.Open(strQuery, StrConnessione, 2, 3)
                                        ' When no rs99 row exists for this mandante and value, one
                                        ' is added with fixed defaults, so each pair is created at
                                        ' most once.
                                        If rs99.EOF Then
                                            rs99.AddNew()
                                            rs99.Fields("Campo1520").Value = txtIDMan.Text
                                            rs99.Fields("Provvigione").Value = prov
                                            rs99.Fields("Campo2408").Value = IDAge
                                            rs99.Fields("Campo10204").Value = "Valore10116"
                                            rs99.Fields("Campo10208").Value = "Valore10116"
                                            rs99.Fields("Campo2004").Value = "Valore496"
                                            rs99.Fields("Campo10200").Value = "Valore496"
                                            rs99.Fields("Campo19372").Value = 0
                                            rs99.Fields("Campo7808").Value = 0
                                            rs99.Fields("Campo10188").Value = 0
                                            rs99.Fields("Campo10388").Value = 0
                                            rs99.Fields("Campo10392").Value = 0
                                            rs99.Fields("Campo10396").Value = 0
                                            rs99.Fields("Campo10196").Value = 1
                                            rs99.UpdateBatch(3)
                                            rs99.Close()
                                        Else
                                            rs99.Close()
                                        End If

                                        rs.Fields("Campo5072").Value = IDAge
                                        rs.Fields("Campo5076").Value = CalcolaProvvigione(CStr(prov), CInt(txtIDMan.Text))
                                        rs.Fields("Campo7580").Value = Format(ImportoMerce, "#.00")
                                        Dim ImpostaNuova As Double = ImportoMerce * IvaPercFat / 100
                                        rs.Fields("Campo7584").Value = Format(ImpostaNuova, "#.00")
                                        Dim TotaleNuovo As Double = ImportoMerce + ImportoMerce * IvaPercFat / 100
                                        rs.Fields("Campo7588").Value = Format(TotaleNuovo, "#.00")
                                        rs.Fields("Campo7592").Value = Format(ImportoMerce, "#.00")
                                        CoseNuoveComeFatt = NumFattura
                                        ' Each new invoice is shown at the top of listaFatture,
                                        ' numbered by the grid's row count plus one.
                                        listaFatture.Rows.Insert(0, New String() {listaFatture.Rows.Count + 1, rs.Fields("Numero").Value, CoseNuoveComeFatt, rs.Fields("PartitaIva").Value, Format(ImportoMerce, "#.00"), rs.Fields("Pagamento").Value, singleDati(2)})
                                        ' UpdateBatch(3) is adAffectAll, writing the new header
                                        ' together with any pending edits made to this recordset.
                                        rs.UpdateBatch(3)
                                        NumFat = NumFat + 1
                                        PB1.Value = Math.Min(PB1.Value + 1, PB1.Maximum)
                                        Label1.Text = PB1.Value
                                        NewFatt = True
                                    End If

                                    Application.DoEvents()
                                    ' A stop in the first pass skips the closing update below, so
                                    ' the current invoice keeps only its first row's amount, and
                                    ' no line records are written.
                                    If fermaImport = True Then GoTo ImportFermato
                                End If
                            End If
                        End If
                    Next

                    ' The progress bar is reset so the second pass counts from the start.
                    PB1.Value = 1
                    Application.DoEvents()
                    rs.Close()
                    ' The last invoice is never closed inside the loop because no later number
                    ' follows it, so it is closed here with the final running sum.
                    SQL = "Sql19376" & CoseNuoveComeFatt & "Sql19168" & Replace(txtIDMan.Text, "'", "''") & "Sql19172" & DataSQL(DataFatt) & "Sql2072"
                    rs.Open(SQL, StrConnessione, 2, 3)
                    rs.Fields("Campo7580").Value = Format(ImportoMerce, "#.00")
                    rs.Fields("Campo7584").Value = Format(ImportoMerce * IvaPercFat / 100, "#.00")
                    rs.Fields("Campo7588").Value = Format(ImportoMerce + ImportoMerce * IvaPercFat / 100, "#.00")
                    rs.Fields("Campo7592").Value = Format(ImportoMerce, "#.00")
                    NewFatt = False
                    ImportoMerce = 0
                    rs.UpdateBatch(3)
                    rs.Close()

                    sqlclie = "Sql7616"
                    ' Cursor type 2 and lock type 3 again give an updatable recordset for adding
                    ' line records.
                    rs1.Open(sqlclie, StrConnessione, 2, 3)

                    ' The second pass skips the same short lines as the first. It writes one line record for every
                    ' row whose field 7 is not empty and that is not the marker row.
                    For Each LineReaded In Fields

                        If Len(LineReaded) < 10 Then

                        Else
                            Dim allDati As String = LineReaded
                            Dim singleDati() As String = allDati.Split(";")
                            Dim rowIns As String = ""

                            ' Rows with an empty field 7 get no line record, although the first
                            ' pass still counted their amount in the invoice total.
                            If singleDati(7) <> "" Then
                                If singleDati(0).ToString = "Valore19364" Then

                                Else
                                    rs1.AddNew()
                                    If CDbl(singleDati(4)) = 0 Then
                                        TipoDoc = "Valore6440"
                                    Else
                                        TipoDoc = "Valore6456"
                                    End If
                                    NumFattura = singleDati(5).ToString
                                    DataFatt = singleDati(2).ToString
                                    rs1.Fields("Campo7628").Value = TipoDoc
                                    rs1.Fields("Campo7620").Value = NumFattura
                                    rs1.Fields("Campo7624").Value = txtIDMan.Text
                                    rs1.Fields("Campo12948").Value = 1
                                    rs1.Fields("Campo12952").Value = 1
                                    rs1.Fields("Campo7640").Value = "Valore2060"
                                    rs1.Fields("Campo12956").Value = 1
                                    ' Field 14 is copied as text; only the next two fields fall
                                    ' back to 0 when it is empty.
                                    rs1.Fields("Campo12960").Value = singleDati(14)
                                    rs1.Fields("Campo19280").Value = singleDati(14)
                                    rs1.Fields("Campo7664").Value = 0
                                    If singleDati(14) <> "" Then
                                        rs1.Fields("Campo12964").Value = singleDati(14)
                                    Else
                                        rs1.Fields("Campo12964").Value = 0
                                    End If
                                    If singleDati(14) <> "" Then
                                        rs1.Fields("Campo12968").Value = singleDati(14)
                                    Else
                                        rs1.Fields("Campo12968").Value = 0
                                    End If
                                    rs1.Fields("Campo12972").Value = txtPercIva.Text
                                    rs1.Fields("Campo7632").Value = "Valore7916"
                                    rs1.Fields("Campo19176").Value = "Valore19380"
                                    ' Val reads the leading number of field 13 with a dot as
                                    ' decimal separator and gives 0 for text that does not start
                                    ' with a number, so it never raises an error as CDbl can.
                                    rs1.Fields("Campo19180").Value = Val(singleDati(13))
                                    rs1.Fields("Campo19184").Value = Val(singleDati(13))
                                    rs1.Fields("Campo19188").Value = 0
                                    ' The invoice number, mandante and field 2 date find the
                                    ' header saved in the first pass and store its id on the line.
                                    rs1.Fields("Campo5068").Value = CercaIDFattura(NumFattura, CInt(txtIDMan.Text), DataFatt)
                                    rs1.UpdateBatch(3)
                                    PB1.Value = Math.Min(PB1.Value + 1, PB1.Maximum)
                                    Label1.Text = PB1.Value
                                    Application.DoEvents()
                                    If fermaImport = True Then GoTo ImportFermato
                                End If
                            End If
                        End If
                    Next

                    rs1.Close()
                    Cursor.Current = pointer
                    ' The count shown is NumFat, the number of headers added, not the number of
                    ' line records.
                    MsgBox("Msg19192" & NumFat & "Msg19196", MsgBoxStyle.Information)
                    ' Each import loop checks fermaImport after its DoEvents and jumps here once it is
                    ' set; what was written before the stop stays.
ImportFermato:
                    ' Both a normal end and a stop arrive here and close the connection.
                    conn.Close()
                End If


                ' On a stop, Button23 and Button1 are re-enabled and btnAnnulla hidden, and the
                ' sub leaves before the completion message.
                If fermaImport = True Then
                    MsgBox("Aggiornamento fermato!", MsgBoxStyle.Exclamation)
                    Button23.Enabled = True
                    Button1.Enabled = True
                    btnAnnulla.Visible = False
                    Exit Sub
                End If
                ' When the form title is not "Importazione Fatture", the import block is skipped
                ' and only this completion message appears.
                Application.DoEvents()
                Cursor.Current = pointer
                MsgBox("Aggiornamento concluso!", MsgBoxStyle.Exclamation)

                Button1.Enabled = True
            Catch ex As Exception
                ' Records saved before the error stay in the database, since each UpdateBatch
                ' writes on its own and nothing is rolled back.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Button1.Enabled = True
                Cursor.Current = Cursors.Default
            Finally
                ' Runs on every exit from the Try, including the validation exits and the stop
                ' exit, so Button10 is always usable again.
                Button10.Enabled = True
            End Try
        End If
    End Sub


End Class
