Imports System.Data.OleDb
Imports EASendMail
Imports System.IO
Imports MySql.Data.MySqlClient
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports ADODB
Imports System.Text.RegularExpressions
Imports System.Math
Partial Public Class frmImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Imports a semicolon-separated file for the client in txtIDMan in stages that share the
    ''' recordsets, PB1 and the bAnnulla flag. The file is cleaned and held in memory. A first pass
    ''' writes one header row for each run of consecutive lines with the same ID in field 4, sums
    ''' field 13 into its taxable amount, and lists each header in listaFatture. A second pass
    ''' writes one detail row per data line. After the user confirms, each listed header is reopened
    ''' and passed to CalcolaDateERate1 and the AggPart routines, and a log statement records which
    ''' stages finished.
    ''' </summary>
    Private Sub ImportaSottoscorta(ByVal e As Object, ByVal s As System.EventArgs)

        ' When Risorse.Verifica(2644) returns true, nothing runs: the cursor, Button1 and bAnnulla
        ' stay as they are.
        If _Module_Utility.Risorse.Verifica(2644) Then
            Exit Sub
        End If
        Dim Cn As New ADODB.Connection
        Dim RDett1 As New ADODB.Recordset
        Try
            Dim OldCursor As Windows.Forms.Cursor
            OldCursor = Cursor.Current
            Cursor.Current = Cursors.WaitCursor

            bAnnulla = False

            Button1.Enabled = False

            Dim RDett As New ADODB.Recordset
            Dim RsRigheFatt As New ADODB.Recordset
            Dim StrSQLDett As String = Nothing
            Dim strSqlRigFat As String = Nothing
            Dim strs As String = Nothing
            Dim MySc As Double = Nothing
            Dim MySc1 As Double = Nothing
            Dim MySc2 As Double = Nothing
            Dim car As Integer = Nothing
            Dim Imponibile As Double = Nothing
            Dim ImportoIva As Double = Nothing
            Dim ImportoTot As Double = Nothing
            Dim ImpPrec As Double = Nothing
            Dim ImpAppoggio As Double = Nothing

            ' These conversions run inside the Try, so a non-numeric percentage in the text boxes
            ' ends in the Catch before the file is opened.
            Dim PerciIva As Double = txtPercIva.Text
            Dim Percage As Double = txtPercAge.Text

            Dim strIDCliente As String = ""
            Dim strIDClientePrec As String = ""

            Dim RecAperto As Boolean = False

            ' These three texts are joined into the log statement at the end; each is replaced
            ' only when its stage completes, so the log shows how far the run got.
            Dim sSQLUpd As String = _Module_Utility.Risorse.Testo(13332)
            Dim sSQLUpd1 As String = _Module_Utility.Risorse.Testo(13336)
            Dim sSQLUpd2 As String = _Module_Utility.Risorse.Testo(13340)
            ' When the form title does not match, the file is not read, and the run goes straight
            ' to the confirmation over whatever rows listaFatture already holds.
            If Me.Text = _Module_Utility.Risorse.Testo(19148) Then
                If txtFile.Text = "" Then
                    MsgBox(_Module_Utility.Risorse.Testo(9604), MsgBoxStyle.Critical)
                    Button1.Enabled = True
                    Exit Sub
                End If
                If cbMandante.SelectedIndex = -1 Then
                    MsgBox(_Module_Utility.Risorse.Testo(2216), MsgBoxStyle.Critical)
                    Button1.Enabled = True
                    Exit Sub
                End If

                Dim strnew As String = ""
                Dim NumRighe As Integer = 0

                Dim file As New IO.StreamReader(txtFile.Text)

                Dim Str As String = ""
                Dim List As New ArrayList

                Label1.Text = 1

                Windows.Forms.Application.DoEvents()

                Do
                    Str = file.ReadLine()

                    If Not Str Is Nothing Then
                        ' Three literal texts and one regex pattern from the resources are
                        ' stripped from every line before it is stored, so both passes below see
                        ' only the cleaned text.
                        Str = Replace(Str, _Module_Utility.Risorse.Testo(18868), "")
                        Str = Replace(Str, _Module_Utility.Risorse.Testo(18872), "")
                        Str = Replace(Str, _Module_Utility.Risorse.Testo(18876), "")
                        Str = Regex.Replace(Str, _Module_Utility.Risorse.Testo(18880), String.Empty)
                        List.Add(Str)
                        ' Only lines longer than 10 characters are counted, but both passes also
                        ' process lines of exactly 10. The Math.Min on each progress step keeps
                        ' PB1.Value within Maximum in that case.
                        If Len(Str) > 10 Then
                            NumRighe = NumRighe + 1
                        End If
                    End If
                Loop Until Str Is Nothing

                file.Close()
                PB1.Value = 1
                PB1.Maximum = NumRighe
                Label2.Text = NumRighe

                Windows.Forms.Application.DoEvents()

                Cn.ConnectionString = _Module_Utility.Dati.StringaConnessione

                Cn.Open(_Module_Utility.Dati.StringaConnessione)

                ' When CheckBox1 is checked, three resource statements are run through RDett
                ' before the header table is opened for adding rows.
                If CheckBox1.Checked = True Then
                    RDett.Open(_Module_Utility.Risorse.Testo(19152), _Module_Utility.Dati.StringaConnessione, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    RDett.Open(_Module_Utility.Risorse.Testo(19156), _Module_Utility.Dati.StringaConnessione, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    RDett.Open(_Module_Utility.Risorse.Testo(19160), _Module_Utility.Dati.StringaConnessione, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                End If

                StrSQLDett = _Module_Utility.Risorse.Testo(12936)

                RDett.Open(StrSQLDett, _Module_Utility.Dati.StringaConnessione, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                Dim IvaTot As Double = 0

                IvaTot = txtPercIva.Text

                Dim myOldID As String = ""
                ' For example, lines for client A with 100 and 50, then client B with 20, give a
                ' header for A holding 100 that grows to 150. When B arrives, A's row is reopened
                ' and rewritten with 150, and a new header for B starts at 20.
                For Each Str In List
                    If Len(Str) < 10 Then Continue For
                    If Str = "" Then Continue For

                    Dim sStr As String = Str
                    Dim Separatore As Char = ";"c
                    Dim myLine As String() = sStr.Split(Separatore)

                    Dim idsottoscorta As String = ""
                    ' Every data line needs at least 14 fields, because field 13 is read below. A
                    ' shorter line throws and ends the import in the Catch, and rows already
                    ' written stay. Only field 0 is checked to spot the header line.
                    Dim IsIntestazione As Boolean = myLine(0).ToString = _Module_Utility.Risorse.Testo(19336)

                    If IsIntestazione = True Then Continue For

                    strIDCliente = myLine(4).ToString

                    ' A change of client ID while a header is open means the previous client's
                    ' total is final. Grouping follows line order only, so a client that appears
                    ' again later gets a second header.
                    If strIDClientePrec <> strIDCliente And RecAperto = True Then
                        RDett.Close()
                        StrSQLDett = _Module_Utility.Risorse.Testo(19164) + strIDClientePrec + _Module_Utility.Risorse.Testo(19168) + txtIDMan.Text
                        RDett.Open(StrSQLDett, _Module_Utility.Dati.StringaConnessione, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        ' With IvaTot 22 and Imponibile 150, the VAT is 33 and the total is 183.
                        ' There is no UpdateBatch in this block; ADO saves a pending edit when
                        ' AddNew is called, which happens just below.
                        RDett.Fields(_Module_Utility.Risorse.Testo(7580)).Value = Imponibile
                        Dim IvaPrec As Double = Imponibile * IvaTot / 100
                        RDett.Fields(_Module_Utility.Risorse.Testo(7584)).Value = Format(IvaPrec, _Module_Utility.Risorse.Testo(460))
                        Dim TotPrec As Double = Imponibile + Imponibile * IvaTot / 100
                        RDett.Fields(_Module_Utility.Risorse.Testo(7588)).Value = Format(TotPrec, _Module_Utility.Risorse.Testo(460))
                        RDett.Fields(_Module_Utility.Risorse.Testo(7592)).Value = Format(Imponibile, _Module_Utility.Risorse.Testo(460))
                        RecAperto = False
                        Imponibile = 0
                    End If

                    ' The first line of each client creates its header row. Later lines of the
                    ' same client only add to Imponibile in the Else branch.
                    If strIDClientePrec <> strIDCliente Then
                        RDett.AddNew()

                        ' The sign of the first amount picks the document type. An amount of
                        ' exactly zero leaves that field unset.
                        If CDbl(myLine(13)) > 0 Then
                            RDett.Fields(_Module_Utility.Risorse.Testo(5044)).Value = _Module_Utility.Risorse.Testo(6440)
                        End If
                        If CDbl(myLine(13)) < 0 Then
                            RDett.Fields(_Module_Utility.Risorse.Testo(5044)).Value = _Module_Utility.Risorse.Testo(6456)
                        End If

                        RDett.Fields(_Module_Utility.Risorse.Testo(5052)).Value = strIDCliente
                        RDett.Fields(_Module_Utility.Risorse.Testo(5060)).Value = txtIDMan.Text
                        RDett.Fields(_Module_Utility.Risorse.Testo(5048)).Value = _Module_Utility.Dati.FormattaData(myLine(7).ToString)
                        Imponibile = myLine(13)
                        myOldID = myLine(7)

                        Dim CodRiga As String = myLine(0)
                        Dim Codac As Integer = _Module_Utility.Dati.CodiceRiga(CodRiga, txtIDMan.Text)

                        RDett.Fields(_Module_Utility.Risorse.Testo(5064)).Value = Codac
                        ' The value from CodiceDocumento is read back later as MeseFile, when the
                        ' listed headers are processed.
                        RDett.Fields(_Module_Utility.Risorse.Testo(5076)).Value = _Module_Utility.Dati.CodiceDocumento(Codac, txtIDMan.Text)
                        RDett.Fields(_Module_Utility.Risorse.Testo(5072)).Value = 1
                        RDett.Fields(_Module_Utility.Risorse.Testo(7580)).Value = Imponibile
                        Dim IvaRiga As Double = Imponibile * IvaTot / 100
                        RDett.Fields(_Module_Utility.Risorse.Testo(7584)).Value = Format(IvaRiga, _Module_Utility.Risorse.Testo(460))
                        Dim TotRiga As Double = Imponibile + Imponibile * IvaTot / 100
                        RDett.Fields(_Module_Utility.Risorse.Testo(7588)).Value = Format(TotRiga, _Module_Utility.Risorse.Testo(460))
                        RDett.Fields(_Module_Utility.Risorse.Testo(7592)).Value = Format(Imponibile, _Module_Utility.Risorse.Testo(460))

                        strIDClientePrec = strIDCliente

                        ' Inserting at index 0 puts the grid in reverse import order. The
                        ' confirmation loop relies on this cell layout: 1 is the type, 2 the
                        ' client ID, 3 the date.
                        listaFatture.Rows.Insert(0, New String() {listaFatture.Rows.Count + 1, RDett.Fields(_Module_Utility.Risorse.Testo(5044)).Value, strIDClientePrec, RDett.Fields(_Module_Utility.Risorse.Testo(5048)).Value, Format(RDett.Fields(_Module_Utility.Risorse.Testo(7580)).Value, _Module_Utility.Risorse.Testo(460)), Codac, myLine(5)})

                        RDett.UpdateBatch()

                        car = car + 1
                        ' car counts header rows, not file lines, and it is the number shown in
                        ' both messages.
                        PB1.Value = Math.Min(PB1.Value + 1, PB1.Maximum)
                        Label1.Text = PB1.Value
                        RecAperto = True
                    Else
                        ' Only Imponibile feeds the header rewrite. ImportoIva, ImportoTot and
                        ' ImpPrec are refreshed here but are not read again in this method.
                        Imponibile = Imponibile + CDbl(myLine(13))
                        ImportoIva = Imponibile * IvaTot / 100
                        ImportoTot = Imponibile + Imponibile * IvaTot / 100
                        ImpPrec = Imponibile
                    End If

                    Windows.Forms.Application.DoEvents()
                    ' Checked after DoEvents, so a click that sets bAnnulla during that call stops
                    ' the pass before the next line.
                    If bAnnulla = True Then GoTo ImportFermato
                Next

                ' The bar restarts here so the detail pass can show its own progress over the same
                ' count.
                PB1.Value = 1
                Windows.Forms.Application.DoEvents()

                RDett.Close()

                ' The last client never meets a change of ID in the loop, so its accumulated total
                ' is written here and saved with UpdateBatch.
                StrSQLDett = _Module_Utility.Risorse.Testo(19164) + strIDClientePrec + _Module_Utility.Risorse.Testo(19168) + txtIDMan.Text
                RDett.Open(StrSQLDett, _Module_Utility.Dati.StringaConnessione, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                RDett.Fields(_Module_Utility.Risorse.Testo(7580)).Value = Imponibile
                RDett.Fields(_Module_Utility.Risorse.Testo(7584)).Value = (Imponibile * IvaTot / 100)
                RDett.Fields(_Module_Utility.Risorse.Testo(7588)).Value = Imponibile + (Imponibile * IvaTot / 100)
                RDett.Fields(_Module_Utility.Risorse.Testo(7592)).Value = Format(Imponibile, _Module_Utility.Risorse.Testo(460))
                RecAperto = False
                Imponibile = 0
                RDett.UpdateBatch()

                RDett.Close()

                strSqlRigFat = _Module_Utility.Risorse.Testo(7616)

                RDett1.Open(strSqlRigFat, _Module_Utility.Dati.StringaConnessione, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                ' The detail pass walks the same list again and writes one row per data line
                ' without grouping. Header lines are skipped by their field 0.
                For Each Str In List
                    If Str <> "" AndAlso Len(Str) >= 10 Then
                        Dim sStr As String = Str
                        Dim Separatore As Char = ";"c
                        Dim myLine As String() = sStr.Split(Separatore)

                        Dim idsottoscorta As String = ""

                        If myLine(0) <> _Module_Utility.Risorse.Testo(19336) Then
                            RDett1.AddNew()

                            strIDCliente = myLine(4).ToString
                            myOldID = myLine(7).ToString

                            If CDbl(myLine(13)) > 0 Then RDett1.Fields(_Module_Utility.Risorse.Testo(7628)).Value = _Module_Utility.Risorse.Testo(6440)
                            If CDbl(myLine(13)) < 0 Then
                                RDett1.Fields(_Module_Utility.Risorse.Testo(7628)).Value = _Module_Utility.Risorse.Testo(6456)
                            End If

                            RDett1.Fields(_Module_Utility.Risorse.Testo(7620)).Value = strIDCliente
                            RDett1.Fields(_Module_Utility.Risorse.Testo(7624)).Value = txtIDMan.Text
                            RDett1.Fields(_Module_Utility.Risorse.Testo(12948)).Value = 1
                            RDett1.Fields(_Module_Utility.Risorse.Testo(12952)).Value = 1
                            RDett1.Fields(_Module_Utility.Risorse.Testo(7640)).Value = _Module_Utility.Risorse.Testo(5640)
                            RDett1.Fields(_Module_Utility.Risorse.Testo(12956)).Value = 1
                            ' Field 13 is stored as text in these fields, and the record
                            ' conversion does the rest.
                            RDett1.Fields(_Module_Utility.Risorse.Testo(12960)).Value = myLine(13)
                            RDett1.Fields(_Module_Utility.Risorse.Testo(19280)).Value = myLine(13)
                            RDett1.Fields(_Module_Utility.Risorse.Testo(7664)).Value = 0

                            If myLine(13) <> "" Then
                                RDett1.Fields(_Module_Utility.Risorse.Testo(12964)).Value = myLine(13)
                            Else
                                RDett1.Fields(_Module_Utility.Risorse.Testo(12964)).Value = 0
                            End If

                            If myLine(13) <> "" Then
                                RDett1.Fields(_Module_Utility.Risorse.Testo(12968)).Value = myLine(13)
                            Else
                                RDett1.Fields(_Module_Utility.Risorse.Testo(12968)).Value = 0
                            End If

                            RDett1.Fields(_Module_Utility.Risorse.Testo(12972)).Value = txtPercIva.Text
                            RDett1.Fields(_Module_Utility.Risorse.Testo(7632)).Value = _Module_Utility.Risorse.Testo(18904)
                            RDett1.Fields(_Module_Utility.Risorse.Testo(19176)).Value = _Module_Utility.Risorse.Testo(19320)
                            RDett1.Fields(_Module_Utility.Risorse.Testo(19180)).Value = 4
                            RDett1.Fields(_Module_Utility.Risorse.Testo(19184)).Value = 4
                            RDett1.Fields(_Module_Utility.Risorse.Testo(19188)).Value = 0

                            ' Progressivo gets the client, txtIDMan and the line's field 7, so
                            ' lines of one client with different field 7 values can get different
                            ' values here.
                            RDett1.Fields(_Module_Utility.Risorse.Testo(5068)).Value = _Module_Utility.Dati.Progressivo(strIDCliente, txtIDMan.Text, myOldID)
                            RDett1.UpdateBatch()

                            PB1.Value = Math.Min(PB1.Value + 1, PB1.Maximum)
                            Label1.Text = PB1.Value
                            ' Prossimo record
                            Application.DoEvents()
                            If bAnnulla = True Then GoTo ImportFermato
                        End If
                    End If
                Next
                Cursor.Current = OldCursor
                MsgBox(_Module_Utility.Risorse.Testo(19192) & car & _Module_Utility.Risorse.Testo(19196), MsgBoxStyle.Information)
                ' Marks the file import as finished for the log.
                sSQLUpd = _Module_Utility.Risorse.Testo(13380)
            End If

            ' This confirmation is asked even when the import branch was skipped. Answering No
            ' leaves the imported rows in place, and the Finally still closes RDett1 and Cn.
            Dim myRes As MsgBoxResult = MsgBox(_Module_Utility.Risorse.Testo(19200) & car & _Module_Utility.Risorse.Testo(19204), MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
            If myRes = MsgBoxResult.No Then
                Button1.Enabled = True
                Cursor.Current = OldCursor
                Exit Sub
            End If

            Cursor.Current = Cursors.WaitCursor
            ' Each grid row identifies one header by client, date and type. Its row is reopened so
            ' the values saved during import are read back.
            For i As Integer = 0 To Me.listaFatture.RowCount - 1
                Dim DescCausImp As String = Me.listaFatture.Rows(i).Cells(1).Value.ToString
                Dim CodiceFiltro As String = Me.listaFatture.Rows(i).Cells(2).Value.ToString
                Dim NomeMandaFatt As String = Me.listaFatture.Rows(i).Cells(3).Value.ToString
                ' The date goes through FormattaData again, because the grid holds the value as it
                ' was read from the recordset.
                StrSQLDett = _Module_Utility.Risorse.Testo(19164) & CodiceFiltro & _Module_Utility.Risorse.Testo(19208) & txtIDMan.Text & _Module_Utility.Risorse.Testo(19212) & _Module_Utility.Dati.FormattaData(NomeMandaFatt) & _Module_Utility.Risorse.Testo(19216) & DescCausImp & _Module_Utility.Risorse.Testo(2072)
                RDett.Open(StrSQLDett, _Module_Utility.Dati.StringaConnessione, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                Dim PrezzoTA As Double = 0

                ' MeseFile is the value CodiceDocumento stored on the header. Every date helper
                ' below is keyed on it.
                Dim MeseFile As Integer = RDett.Fields(_Module_Utility.Risorse.Testo(5076)).Value

                Dim strLett As String = _Module_Utility.Dati.LetteraMese(_Module_Utility.Risorse.Testo(7544), MeseFile)

                Dim PersInLiq As Boolean = _Module_Utility.Dati.PersInLiquidazione(MeseFile) <> 0

                Dim MeseA As Integer = _Module_Utility.Dati.MeseA(MeseFile)

                Dim GiornoA As Integer = _Module_Utility.Dati.GiornoA(MeseFile)
                Dim GiornoDA As Integer = _Module_Utility.Dati.GiornoDA(MeseFile)
                Dim MeseDA As String = _Module_Utility.Dati.MeseDA(MeseFile)

                Dim myData As String = RDett.Fields(_Module_Utility.Risorse.Testo(5048)).Value
                Dim AnnoA As String = Year(RDett.Fields(_Module_Utility.Risorse.Testo(5048)).Value)
                Dim ID_Prodotto As Integer = 0
                Dim MeseAnno As String = _Module_Utility.Risorse.Testo(496)

                ' PrezzoTA is the header's total including VAT, not the taxable amount. With the
                ' example above, that is 183 rather than 150.
                PrezzoTA = RDett.Fields(_Module_Utility.Risorse.Testo(7588)).Value

                ' ID_Prodotto, the 0 and 0 arguments and MeseAnno are passed as fixed starting
                ' values for every header.
                CalcolaDateERate1(PrezzoTA, myData, MeseA, GiornoDA, GiornoA, ID_Prodotto, MeseDA, MeseAnno, 0, 0)

                ' A nonzero PersInLiquidazione result selects the pair of calls for the first and
                ' following rows. Otherwise a single call is made.
                If PersInLiq = True Then
                    AggPart_PrimaRiga1(CodiceFiltro, txtIDMan.Text, RDett.Fields(_Module_Utility.Risorse.Testo(5044)).Value, AnnoA, RDett.Fields(_Module_Utility.Risorse.Testo(5048)).Value, PrezzoTA, RDett.Fields(_Module_Utility.Risorse.Testo(5072)).Value, RDett.Fields(_Module_Utility.Risorse.Testo(5064)).Value, RDett.Fields(_Module_Utility.Risorse.Testo(5076)).Value, strLett)

                    AggPart_SuccRiga1(CodiceFiltro, txtIDMan.Text, RDett.Fields(_Module_Utility.Risorse.Testo(5044)).Value, MeseA, AnnoA, RDett.Fields(_Module_Utility.Risorse.Testo(5048)).Value, PrezzoTA, RDett.Fields(_Module_Utility.Risorse.Testo(5072)).Value, RDett.Fields(_Module_Utility.Risorse.Testo(5064)).Value, RDett.Fields(_Module_Utility.Risorse.Testo(5076)).Value, strLett)

                Else
                    AggPart_ConPareggiatoNo1(CodiceFiltro, txtIDMan.Text, RDett.Fields(_Module_Utility.Risorse.Testo(5044)).Value, AnnoA, MeseA, PrezzoTA, RDett.Fields(_Module_Utility.Risorse.Testo(5048)).Value, RDett.Fields(_Module_Utility.Risorse.Testo(5072)).Value, RDett.Fields(_Module_Utility.Risorse.Testo(5064)).Value, RDett.Fields(_Module_Utility.Risorse.Testo(5076)).Value, strLett)

                End If
                Windows.Forms.Application.DoEvents()
                RDett.Close()
                ' RDett is closed before this check, so a stop leaves no recordset open from this
                ' loop.
                If bAnnulla = True Then GoTo ImportFermato
            Next
            ' Set only when every listed header was processed, so a cancelled run keeps the
            ' initial text.
            sSQLUpd1 = _Module_Utility.Risorse.Testo(13404)

            ' Each import loop checks bAnnulla after its DoEvents and jumps here once it is set;
            ' what was written before the stop stays.
ImportFermato:
            ' A cancelled run exits here, before the log statement, so only completed runs are
            ' logged.
            If bAnnulla = True Then

                MsgBox(_Module_Utility.Risorse.Testo(9764), MsgBoxStyle.Exclamation)
                Button23.Enabled = True
                Button1.Enabled = True
                btnAnnulla.Visible = False
                Exit Sub

            Else

                Windows.Forms.Application.DoEvents()
                Cursor.Current = OldCursor
                MsgBox(_Module_Utility.Risorse.Testo(19232), MsgBoxStyle.Exclamation)
                Button1.Enabled = True

            End If

            ' The log holds the three stage texts, each preceded by the separator text, followed
            ' by the user ID, user name and txtIDMan.
            Dim SqlLog2 As String = _Module_Utility.Risorse.Testo(128) + sSQLUpd + _Module_Utility.Risorse.Testo(128) + sSQLUpd1 + _Module_Utility.Risorse.Testo(128) + sSQLUpd2
            Dim sSQLUpdLog As String = _Module_Utility.Risorse.Testo(11688) + CStr(_Module_Utility.Dati.IDUtente) + _Module_Utility.Risorse.Testo(11692) + _Module_Utility.Dati.NomeUtente + _Module_Utility.Risorse.Testo(19324) + txtIDMan.Text + SqlLog2 + _Module_Utility.Risorse.Testo(11700)
            ' Executed on Cn, which is opened only in the import branch.
            Cn.Execute(sSQLUpdLog)

        Catch ex As Exception
            ' Any failure, such as a bad number in field 13, too few fields or a database error,
            ' lands here. Rows saved before the failure stay, and no log is written.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Button1.Enabled = True
        Finally
            ' Only RDett1 and Cn are closed here, each only if it is still open, so exits and
            ' errors release them alike.
            If RDett1.State <> ADODB.ObjectStateEnum.adStateClosed Then RDett1.Close()
            If Cn.State <> ADODB.ObjectStateEnum.adStateClosed Then Cn.Close()
        End Try
    End Sub


End Class
