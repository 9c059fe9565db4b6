Imports ADODB
Partial Public Class frmImport
    Inherits System.Windows.Forms.Form

#Region "Import Rettifiche Liquidazioni"
    Private Sub Button3_Click(ByVal e As Object, ByVal s As System.EventArgs) Handles Button3.Click

        ' The method does nothing when the blocking check for text 2668 is true.
        If AppCore.Texts.IsBlocked(2668) = True Then Exit Sub

        Try

            ' The current cursor is saved here. It is put back before the summary messages and in
            ' the completion branch at the end.
            Dim cursore As Cursor = Cursor.Current

            Cursor.Current = Cursors.WaitCursor
            ' annullato is cleared so that a cancel from an earlier run does not stop this one. It
            ' is only re-read after Application.DoEvents calls, which let pending UI events run
            ' during the import.
            Me.annullato = False
            Button1.Enabled = False

            ' The form caption picks the import mode. This block and the one guarded by text 19220
            ' are separate If statements, each comparing Me.Text with a different text entry.
            If Me.Text = AppCore.Texts.Read(19148) Then


                ' Both the file path and a mandante selection must be present before anything is
                ' read. If either check fails, Button1 is re-enabled and the method returns
                ' without touching the database.
                If txtFile.Text = "" Then

                    MsgBox(AppCore.Texts.Read(9604), MsgBoxStyle.Critical)
                    Button1.Enabled = True
                    Exit Sub

                End If


                If cbMandante.SelectedIndex = -1 Then

                    MsgBox(AppCore.Texts.Read(2216), MsgBoxStyle.Critical)
                    Button1.Enabled = True
                    Exit Sub

                End If

                ' The whole file is loaded into tmp before any database work, so the three passes
                ' below can walk the same cleaned lines more than once.
                Dim elidom As String = ""
                Dim cont As Integer = 0
                Dim StreamFile As New System.IO.StreamReader(txtFile.Text)

                Dim readData As String = ""
                Dim tmp As New ArrayList

                Label1.Text = 1
                Application.DoEvents()

                Do

                    readData = StreamFile.ReadLine

                    If readData IsNot Nothing Then

                        ' Each line has three literal substrings and one regex pattern from the
                        ' text table removed before it is stored. Every later Split(";") works on
                        ' this cleaned text.
                        readData = Replace(readData, AppCore.Texts.Read(18868), "")
                        readData = Replace(readData, AppCore.Texts.Read(18872), "")
                        readData = Replace(readData, AppCore.Texts.Read(18876), "")

                        readData = System.Text.RegularExpressions.Regex.Replace(readData, AppCore.Texts.Read(18880), String.Empty)

                        tmp.Add(readData)

                        ' cont counts only lines longer than 10 characters. It becomes the
                        ' progress bar maximum, which both later loops clamp against.
                        If Len(readData) > 10 Then
                            cont = cont + 1
                        End If

                    End If

                Loop While readData IsNot Nothing
                StreamFile.Close()


                PB1.Value = 1

                PB1.Maximum = cont
                Label2.Text = cont
                Application.DoEvents()

                Dim cn As New ADODB.Connection
                Dim rs As New ADODB.Recordset
                Dim rs2 As New ADODB.Recordset
                Dim rs4 As New ADODB.Recordset

                Dim sKey As String = Nothing
                Dim sKey2 As String = Nothing
                Dim sKey4 As String = Nothing

                Dim imprLiq As Double = 0
                Dim baseAgeTotale As Double = 0
                Dim ivaTotale As Double = 0
                Dim ccont As Integer = 0
                Dim imprLiqParziale As Double = 0
                Dim ivaParziale As Double = 0
                Dim baseAgeParziale As Double = 0
                Dim imprLiqParzialePerIva As Double = 0
                Dim baseAgeParzialePerIva As Double = 0
                ' These conversions from the text boxes throw on non-numeric input. The outer
                ' Catch then shows the message and re-enables Button1 before any database work
                ' starts.
                Dim ivaDicGen As Double = txtPercIva.Text
                Dim ageDicGen As Double = txtPercAge.Text
                Dim protDichiaraz As String = ""
                Dim protPrecedente As String = ""
                Dim dich As Boolean = False
                Dim percIvaLan As Double
                Dim dataDichiaraz As String


                cn.ConnectionString = AppCore.Db.ConnectionString
                cn.Open(AppCore.Db.ConnectionString, "", "", -1)

                ' When CheckBox1 is ticked, three statements from the text table run before the
                ' import, each through rs.Open.
                If CheckBox1.Checked Then


                    rs.Open(AppCore.Texts.Read(19152), AppCore.Db.ConnectionString, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.Open(AppCore.Texts.Read(19156), AppCore.Db.ConnectionString, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.Open(AppCore.Texts.Read(19160), AppCore.Db.ConnectionString, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                End If


                sKey = AppCore.Texts.Read(12936)

                ' rs is opened on the primary target of the first pass. New header records are
                ' added through it, and it is closed and reopened on single records when totals
                ' are rewritten.
                rs.Open(sKey, AppCore.Db.ConnectionString, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                percIvaLan = 0
                percIvaLan = txtPercIva.Text

                dataDichiaraz = ""


                ' First pass, a control break on campi(0). The first line of each new protocol
                ' adds one record; the following lines with the same protocol only accumulate
                ' campi(5) into imprLiqParziale. Lines shorter than 10 characters, empty lines and
                ' the header line matching text 19412 are skipped.
                For Each readData In tmp

                    If Len(readData) < 10 Then Continue For

                    If readData = "" Then Continue For

                    Dim campi() As String = readData.Split(";")
                    Dim rigaNote As String = ""

                    If campi(0).ToString = AppCore.Texts.Read(19412) Then Continue For

                    protDichiaraz = campi(0).ToString

                    'break di controllo: aggiorno i totali della dichiarazione precedente
                    If protPrecedente <> protDichiaraz And dich Then

                        rs.Close()

                        ' The previous protocol has its single quotes doubled so it can sit inside
                        ' a quoted SQL literal. The record is found again by protocol, mandante id
                        ' and the date of that group.
                        sKey = AppCore.Texts.Read(19164) + Replace(protPrecedente, "'", "''") + AppCore.Texts.Read(19168) + txtIDMan.Text + AppCore.Texts.Read(19172) + AppCore.Db.SqlDate(dataDichiaraz) + AppCore.Texts.Read(2072)

                        rs.Open(sKey, AppCore.Db.ConnectionString, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                        rs.Fields(AppCore.Texts.Read(7580)).Value = Format(imprLiqParziale, AppCore.Texts.Read(460))

                        ' Worked example at percIvaLan 22 and total 150: field 7584 gets 150 * 22
                        ' / 100 = 33, and field 7588 gets 150 + 33 = 183. Fields 7580 and 7592
                        ' both receive the plain total 150.
                        Dim ivaRigaDic As Double = imprLiqParziale * percIvaLan / 100

                        rs.Fields(AppCore.Texts.Read(7584)).Value = Format(ivaRigaDic, AppCore.Texts.Read(460))

                        Dim baseAgeRigaDic As Double = imprLiqParziale + (imprLiqParziale * percIvaLan / 100)

                        rs.Fields(AppCore.Texts.Read(7588)).Value = Format(baseAgeRigaDic, AppCore.Texts.Read(460))

                        rs.Fields(AppCore.Texts.Read(7592)).Value = Format(imprLiqParziale, AppCore.Texts.Read(460))

                        ' Clearing dich and the running total closes the group, so the next break
                        ' does not rewrite the same record.
                        dich = False
                        imprLiqParziale = 0

                    End If

                    If protPrecedente <> protDichiaraz Then

                        'AddNew delle Colonne Anagrafiche
                        rs.AddNew()

                        ' campi(1) equal to 0 selects the text-6440 value for field 5044; any
                        ' other value selects text 6456.
                        If campi(1).ToString = 0 Then
                            rs.Fields(AppCore.Texts.Read(5044)).Value = AppCore.Texts.Read(6440)
                        Else
                            rs.Fields(AppCore.Texts.Read(5044)).Value = AppCore.Texts.Read(6456)
                        End If

                        rs.Fields(AppCore.Texts.Read(5052)).Value = protDichiaraz

                        rs.Fields(AppCore.Texts.Read(5060)).Value = txtIDMan.Text

                        rs.Fields(AppCore.Texts.Read(5048)).Value = campi(2).ToString

                        Dim cli As Integer = 0

                        ' The client key is chosen by the length of campi(4). A length of 11 is
                        ' used as is; lengths 10, 9 and 8 get the prefix from text 736, 18904 or
                        ' 18908. Any other length leaves cli at 0.
                        If Len(campi(4).ToString) = 11 Then
                            cli = AppCore.Db.GetClientId(campi(4).ToString)
                        End If

                        If Len(campi(4).ToString) = 10 Then
                            cli = AppCore.Db.GetClientId(AppCore.Texts.Read(736) + campi(4).ToString)
                        End If

                        If Len(campi(4)) = 9 Then
                            cli = AppCore.Db.GetClientId(AppCore.Texts.Read(18904) + campi(4).ToString)
                        End If

                        If Len(campi(4)) = 8 Then
                            cli = AppCore.Db.GetClientId(AppCore.Texts.Read(18908) + campi(4).ToString)
                        End If

                        rs.Fields(AppCore.Texts.Read(5064)).Value = cli

                        ' Both lookups take the resolved client id and the mandante id. CInt
                        ' throws if txtIDMan does not hold an integer.
                        rs.Fields(AppCore.Texts.Read(5076)).Value = AppCore.Db.GetClientRef(cli, CInt(txtIDMan.Text))

                        rs.Fields(AppCore.Texts.Read(5072)).Value = AppCore.Db.GetClientCode(cli, CInt(txtIDMan.Text))

                        ' The new record starts with this line's own amount. CDbl throws on a
                        ' non-numeric campi(5), which ends the whole import in the outer Catch;
                        ' records already committed stay in place.
                        imprLiqParziale = CDbl(campi(5).ToString)

                        dataDichiaraz = campi(2).ToString

                        'Update delle Colonne Importo
                        rs.Fields(AppCore.Texts.Read(7580)).Value = Format(imprLiqParziale, AppCore.Texts.Read(460))

                        Dim ivaRiga As Double = imprLiqParziale * percIvaLan / 100

                        rs.Fields(AppCore.Texts.Read(7584)).Value = Format(ivaRiga, AppCore.Texts.Read(460))

                        Dim baseAgeRiga As Double = imprLiqParziale + (imprLiqParziale * percIvaLan / 100)

                        rs.Fields(AppCore.Texts.Read(7588)).Value = Format(baseAgeRiga, AppCore.Texts.Read(460))

                        rs.Fields(AppCore.Texts.Read(7592)).Value = Format(imprLiqParziale, AppCore.Texts.Read(460))

                        protPrecedente = protDichiaraz

                        ' Each new group is inserted at the top of listaFatture. Cells 1, 2 and 3
                        ' carry the field-5044 value, the protocol and the date, which the third
                        ' pass reads back as its keys.
                        listaFatture.Rows.Insert(0, New String() {CStr(listaFatture.Rows.Count + 1), CStr(rs.Fields(AppCore.Texts.Read(5044)).Value), protPrecedente, CStr(rs.Fields(AppCore.Texts.Read(5048)).Value), CStr(imprLiqParziale), CStr(rs.Fields(AppCore.Texts.Read(5064)).Value), campi(2)})

                        ' The header is committed at once so that the break query and GetPrimaryId
                        ' in the second pass can find it.
                        rs.UpdateBatch()

                        ccont = ccont + 1

                        ' Math.Min keeps Value at or below Maximum, because ProgressBar throws
                        ' when Value is set beyond Maximum. This loop only advances once per new
                        ' group.
                        PB1.Value = Math.Min(PB1.Value + 1, PB1.Maximum)
                        Label1.Text = PB1.Value

                        ' dich marks an open group whose totals still have to be written at the
                        ' next break or after the loop.
                        dich = True

                    Else

                        'CALCOLA Totale Importo Liquidato e Base Age
                        imprLiqParziale = imprLiqParziale + campi(5)

                        ivaParziale = imprLiqParziale * percIvaLan / 100

                        baseAgeParziale = imprLiqParziale + (imprLiqParziale * percIvaLan / 100)

                        imprLiqParzialePerIva = imprLiqParziale

                    End If

                    Application.DoEvents()
                    ' A cancel seen here skips the rest of the first pass and both later passes.
                    If annullato Then GoTo ImportFermato

                Next


                ' The progress bar is reset for the second pass over the same lines.
                PB1.Value = 1

                Application.DoEvents()
                rs.Close()

                ' The last group is finished here with the same query and formulas as the break.
                ' This step is needed because no following protocol triggers the update for it.
                sKey = AppCore.Texts.Read(19164) + Replace(protPrecedente, "'", "''") + AppCore.Texts.Read(19168) + txtIDMan.Text + AppCore.Texts.Read(19172) + AppCore.Db.SqlDate(dataDichiaraz) + AppCore.Texts.Read(2072)

                rs.Open(sKey, AppCore.Db.ConnectionString, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                rs.Fields(AppCore.Texts.Read(7580)).Value = Format(imprLiqParziale, AppCore.Texts.Read(460))

                Dim Ivaparz As Double = imprLiqParziale * percIvaLan / 100

                rs.Fields(AppCore.Texts.Read(7584)).Value = Format(Ivaparz, AppCore.Texts.Read(460))


                Dim BaseAgeParz = imprLiqParziale + (imprLiqParziale * percIvaLan / 100)

                rs.Fields(AppCore.Texts.Read(7588)).Value = Format(BaseAgeParz, AppCore.Texts.Read(460))


                rs.Fields(AppCore.Texts.Read(7592)).Value = Format(imprLiqParziale, AppCore.Texts.Read(460))


                'UPDATE MULTIPLO DELL'ULTIMO RECORD NEL CASO DI BREAK SULLE ULTIME RIGHE DEL FILE
                dich = False
                imprLiqParziale = 0

                rs.UpdateBatch()
                rs.Close()

                'table prima riga

                sKey2 = AppCore.Texts.Read(7616)
                ' rs2 is the target of the second pass, which writes one detail record per
                ' accepted input line, not one per protocol.
                rs2.Open(sKey2, AppCore.Db.ConnectionString, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


                Dim progr As String
                Dim idRiga As String
                Dim campi2() As String

                ' The second pass uses the same skip rules as the first: short lines, empty lines
                ' and the header line matching text 19412 are ignored.
                For Each readData In tmp

                    If Len(readData) < 10 Then Continue For

                    If readData = "" Then Continue For

                    campi2 = readData.Split(";")
                    progr = ""

                    If campi2(0).ToString = AppCore.Texts.Read(19412) Then Continue For

                    'AddNew delle Colonne Anagrafiche
                    rs2.AddNew()

                    protDichiaraz = campi2(0).ToString

                    If campi2(1) = 0 Then
                        rs2.Fields(AppCore.Texts.Read(7628)).Value = AppCore.Texts.Read(6440)
                    Else
                        rs2.Fields(AppCore.Texts.Read(7628)).Value = AppCore.Texts.Read(6456)
                    End If

                    rs2.Fields(AppCore.Texts.Read(7620)).Value = protDichiaraz
                    rs2.Fields(AppCore.Texts.Read(7624)).Value = txtIDMan.Text

                    rs2.Fields(AppCore.Texts.Read(12948)).Value = 1

                    '### PROGR
                    rs2.Fields(AppCore.Texts.Read(12952)).Value = 1
                    '#####

                    rs2.Fields(AppCore.Texts.Read(7640)).Value = AppCore.Texts.Read(2060)
                    rs2.Fields(AppCore.Texts.Read(12956)).Value = 1

                    ' The raw campi(5) of this single line goes into four amount fields. The VAT
                    ' rate is copied from txtPercIva as text.
                    rs2.Fields(AppCore.Texts.Read(12960)).Value = campi2(5)
                    rs2.Fields(AppCore.Texts.Read(19280)).Value = campi2(5)

                    idRiga = 0
                    rs2.Fields(AppCore.Texts.Read(7664)).Value = idRiga

                    rs2.Fields(AppCore.Texts.Read(12964)).Value = campi2(5)

                    rs2.Fields(AppCore.Texts.Read(12968)).Value = campi2(5)

                    rs2.Fields(AppCore.Texts.Read(12972)).Value = txtPercIva.Text

                    'Aggiungo l'Id della riga rispettiva alla Primaria
                    rs2.Fields(AppCore.Texts.Read(7632)).Value = AppCore.Texts.Read(7916)

                    'Aggiungo l'ID nella tabella relativa alle Aliquote IVA
                    rs2.Fields(AppCore.Texts.Read(19176)).Value = AppCore.Texts.Read(19380)

                    ' The detail is linked to its header by protocol, mandante and date. This
                    ' relies on the first pass having already committed that header.
                    rs2.Fields(AppCore.Texts.Read(5068)).Value = AppCore.Db.GetPrimaryId(protDichiaraz, CInt(txtIDMan.Text), campi2(2).ToString)

                    rs2.Fields(AppCore.Texts.Read(19180)).Value = campi2(6)
                    rs2.Fields(AppCore.Texts.Read(19184)).Value = 0

                    rs2.Fields(AppCore.Texts.Read(19188)).Value = 0
                    rs2.UpdateBatch()

                    ' Progress is clamped here as well, since this pass can see more lines than
                    ' the number of groups counted earlier.
                    PB1.Value = Math.Min(PB1.Value + 1, PB1.Maximum)

                    Label1.Text = PB1.Value
                    Application.DoEvents()
                    If annullato Then GoTo ImportFermato

                Next


                rs2.Close()

                ' The cursor is restored before the two prompts. Both report ccont, the number of
                ' header records added in the first pass.
                Cursor.Current = cursore

                MsgBox(AppCore.Texts.Read(19192) + CType(ccont, String) + AppCore.Texts.Read(19196), MsgBoxStyle.Information)
                Dim messag As MsgBoxResult

                messag = MsgBox(AppCore.Texts.Read(19200) + CType(ccont, String) + AppCore.Texts.Read(19204), MsgBoxStyle.YesNo + MsgBoxStyle.Question)

                ' Answering No closes the connection, re-enables Button1 and returns. The rate
                ' update is skipped, and so is the final message.
                If messag = MsgBoxResult.No Then
                    cn.Close()
                    Button1.Enabled = True
                    Exit Sub
                End If

                Cursor.Current = Cursors.WaitCursor


                'ho già estratto tutte le chiavi: prot, data, macro. Le ciclo e aggiorno le rate
                Dim j As Integer
                Dim macro As String
                Dim prot123 As String
                Dim dataDic As String

                Dim idSBF As Integer
                Dim msg1 As String
                Dim bDich1 As Boolean
                Dim prot01 As Integer
                Dim data01 As Integer
                Dim progr01 As Integer
                Dim macro01 As String
                Dim protDic1 As String
                Dim Anno As String
                Dim num01 As Integer
                Dim causale724 As String


                ' Third pass: every row currently in listaFatture supplies the field-5044 value,
                ' the protocol and the date. These are used to reopen the matching header record.
                For j = 0 To listaFatture.RowCount - 1

                    macro = listaFatture.Rows(j).Cells(1).Value.ToString
                    prot123 = listaFatture.Rows(j).Cells(2).Value.ToString
                    dataDic = listaFatture.Rows(j).Cells(3).Value.ToString

                    ' This query uses one more key than the break query, namely the macro from
                    ' grid cell 1.
                    sKey = AppCore.Texts.Read(19164) + Replace(prot123, "'", "''") + AppCore.Texts.Read(19208) + txtIDMan.Text + AppCore.Texts.Read(19212) + AppCore.Db.SqlDate(dataDic) + AppCore.Texts.Read(19216) + macro + AppCore.Texts.Read(2072)


                    rs.Open(sKey, AppCore.Db.ConnectionString, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


                    Dim importoLiqLoc As Double = 0

                    ' Field 5076, written in the first pass from GetClientRef, is the id that
                    ' drives the message, count, protocol, date, progressive and macro lookups
                    ' below.
                    idSBF = rs.Fields(AppCore.Texts.Read(5076)).Value
                    msg1 = AppCore.Db.GetMessage(AppCore.Texts.Read(7544), idSBF)
                    bDich1 = (AppCore.Db.GetDeclCount(idSBF) <> 0)

                    prot01 = AppCore.Db.GetProtocol(idSBF)
                    data01 = AppCore.Db.GetDate(idSBF)
                    progr01 = AppCore.Db.GetProgressive(idSBF)
                    macro01 = AppCore.Db.GetMacro(idSBF)

                    protDic1 = rs.Fields(AppCore.Texts.Read(5048)).Value
                    ' Anno is the year of the header's date field, and it is passed to each of the
                    ' update routines.
                    Anno = Year(rs.Fields(AppCore.Texts.Read(5048)).Value)

                    num01 = 0

                    causale724 = AppCore.Texts.Read(496)

                    ' The amount handed to CalcolaDateERate1 is field 7588. That is the total plus
                    ' VAT, for example 183 for a total of 150 at 22.
                    importoLiqLoc = rs.Fields(AppCore.Texts.Read(7588)).Value

                    CalcolaDateERate1(importoLiqLoc, protDic1, prot01, progr01, data01, num01, macro01, causale724, 0, 0)

                    ' When GetDeclCount is not 0, both AggPart_PrimaRiga1 and AggPart_SuccRiga1
                    ' run in that order. Otherwise only AggPart_ConPareggiatoNo1 runs.
                    If bDich1 Then

                        AggPart_PrimaRiga1(prot123, txtIDMan.Text, rs.Fields(AppCore.Texts.Read(5044)).Value, Anno, rs.Fields(AppCore.Texts.Read(5048)).Value, importoLiqLoc, rs.Fields(AppCore.Texts.Read(5072)).Value, rs.Fields(AppCore.Texts.Read(5064)).Value, rs.Fields(AppCore.Texts.Read(5076)).Value, msg1)
                        AggPart_SuccRiga1(prot123, txtIDMan.Text, rs.Fields(AppCore.Texts.Read(5044)).Value, prot01, Anno, rs.Fields(AppCore.Texts.Read(5048)).Value, importoLiqLoc, rs.Fields(AppCore.Texts.Read(5072)).Value, rs.Fields(AppCore.Texts.Read(5064)).Value, rs.Fields(AppCore.Texts.Read(5076)).Value, msg1)

                    Else
                        AggPart_ConPareggiatoNo1(prot123, txtIDMan.Text, rs.Fields(AppCore.Texts.Read(5044)).Value, Anno, prot01, importoLiqLoc, rs.Fields(AppCore.Texts.Read(5048)).Value, rs.Fields(AppCore.Texts.Read(5072)).Value, rs.Fields(AppCore.Texts.Read(5064)).Value, rs.Fields(AppCore.Texts.Read(5076)).Value, msg1)

                    End If

                    Application.DoEvents()

                    ' rs is closed on every iteration before the cancel check, so the next Open
                    ' starts on a closed recordset and a jump out leaves nothing open on it.
                    rs.Close()
                    If annullato Then GoTo ImportFermato
                Next

                ' Each import loop checks annullato after its DoEvents and jumps here once it is set;
                ' what was written before the stop stays.
ImportFermato:
                cn.Close()

            End If

            ' Second mode. Each non-empty line becomes one record through rs, with no grouping and
            ' no follow-up passes.
            If Me.Text = AppCore.Texts.Read(19220) Then


                If txtFile.Text = "" Then

                    MsgBox(AppCore.Texts.Read(9604), MsgBoxStyle.Critical)
                    Button1.Enabled = True
                    Exit Sub

                End If


                If cbMandante.SelectedIndex = -1 Then

                    MsgBox(AppCore.Texts.Read(2216), MsgBoxStyle.Critical)
                    Button1.Enabled = True
                    Exit Sub

                End If


                Dim elidom As String = ""
                Dim cont As Integer = 0
                Dim StreamFile As New System.IO.StreamReader(txtFile.Text)

                Dim readData As String = ""
                Dim tmp As New ArrayList

                Do

                    readData = StreamFile.ReadLine

                    If readData IsNot Nothing Then

                        readData = Replace(readData, AppCore.Texts.Read(18868), "")
                        readData = Replace(readData, AppCore.Texts.Read(18872), "")
                        readData = Replace(readData, AppCore.Texts.Read(18876), "")

                        readData = System.Text.RegularExpressions.Regex.Replace(readData, AppCore.Texts.Read(18880), String.Empty)
                        tmp.Add(readData)

                    End If

                    ' Here cont is incremented on every loop turn, including the final read that
                    ' returns Nothing. A file of 3 lines therefore gives cont = 4, and Label2
                    ' shows 3.
                    cont = cont + 1

                Loop While readData IsNot Nothing

                StreamFile.Close()


                PB1.Value = 1

                PB1.Maximum = cont
                Label2.Text = cont - 1

                Label1.Text = 0

                Dim cn As New ADODB.Connection
                Dim rs As New ADODB.Recordset
                Dim sKey As String = Nothing


                cn.ConnectionString = AppCore.Db.ConnectionString
                cn.Open(AppCore.Db.ConnectionString, "", "", -1)


                If CheckBox1.Checked Then
                    ' In this mode the first pre-import statement has the mandante id appended
                    ' before it runs.
                    sKey = AppCore.Texts.Read(19224) + txtIDMan.Text

                    rs.Open(sKey, AppCore.Db.ConnectionString, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                    sKey = AppCore.Texts.Read(19228)

                    rs.Open(sKey, AppCore.Db.ConnectionString, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                End If


                sKey = AppCore.Texts.Read(18652)

                rs.Open(sKey, AppCore.Db.ConnectionString, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


                For Each readData In tmp

                    ' The per-line Try reports a failing line and moves on to the next one. An
                    ' error is shown and the line is skipped when, for example, it has fewer than
                    ' eight fields.
                    Try

                        If readData = "" Then Continue For

                        Dim campi() As String = readData.Split(";")
                        Dim descr As String = ""

                        ' The header line matching text 2084 is skipped, and so is any line whose
                        ' campi(6) is empty.
                        If campi(0).ToString = AppCore.Texts.Read(2084) Then Continue For

                        If campi(6).ToString = "" Then Continue For

                        'SCRITURA ANAGRAFICA###########################
                        rs.AddNew()

                        rs.Fields(AppCore.Texts.Read(9296)).Value = txtIDMan.Text

                        ' The client id field is only set when txtIDCli is filled. Otherwise it is
                        ' left to the recordset's default.
                        If txtIDCli.Text <> "" Then
                            rs.Fields(AppCore.Texts.Read(9300)).Value = txtIDCli.Text
                        End If

                        rs.Fields(AppCore.Texts.Read(1996)).Value = CType(campi(0).ToString, String)
                        rs.Fields(AppCore.Texts.Read(18644)).Value = 32

                        rs.Fields(AppCore.Texts.Read(2120)).Value = CType(campi(7).ToString, String)
                        rs.Fields(AppCore.Texts.Read(2284)).Value = CType(campi(6).ToString, String)

                        ' Eight numeric fields of each new record are set to 0.
                        rs.Fields(AppCore.Texts.Read(2124)).Value = 0
                        rs.Fields(AppCore.Texts.Read(12432)).Value = 0
                        rs.Fields(AppCore.Texts.Read(12436)).Value = 0
                        rs.Fields(AppCore.Texts.Read(12448)).Value = 0
                        rs.Fields(AppCore.Texts.Read(12452)).Value = 0
                        rs.Fields(AppCore.Texts.Read(12456)).Value = 0
                        rs.Fields(AppCore.Texts.Read(12460)).Value = 0
                        rs.Fields(AppCore.Texts.Read(12464)).Value = 0
                        rs.UpdateBatch()

                        ' The grid row is built from the values just committed, so it shows what
                        ' was stored rather than the raw line.
                        listaFatture.Rows.Insert(0, New String() {CStr(listaFatture.Rows.Count + 1), CStr(rs.Fields(AppCore.Texts.Read(1996)).Value), CStr(rs.Fields(AppCore.Texts.Read(18644)).Value), CStr(rs.Fields(AppCore.Texts.Read(2120)).Value)})

                        PB1.Value = PB1.Value + 1

                        Label1.Text = PB1.Value
                        Application.DoEvents()

                    Catch ex As Exception

                        MsgBox(ex.Message, MsgBoxStyle.Exclamation)

                    End Try
                    ' The cancel check sits outside the inner Try. Exit For still reaches the
                    ' rs.Close and cn.Close below, unlike the jump in the first mode.
                    If annullato Then Exit For
                Next

                rs.Close()
                cn.Close()
            End If

            ' When the run was cancelled, the user is told and Button23 and Button1 are
            ' re-enabled. btnAnnulla is hidden as well.
            If annullato Then

                MsgBox(AppCore.Texts.Read(9764), MsgBoxStyle.Exclamation)


                Button23.Enabled = True
                Button1.Enabled = True


                btnAnnulla.Visible = False

            Else

                Application.DoEvents()
                ' On normal completion of either mode, the cursor is restored before the final
                ' message and Button1 is enabled again.
                Cursor.Current = cursore

                MsgBox(AppCore.Texts.Read(19232), MsgBoxStyle.Exclamation)


                Button1.Enabled = True
            End If

        Catch ex As Exception

            ' Any error not handled by the per-line Try in the second mode ends up here, which
            ' stops the import and re-enables Button1.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Button1.Enabled = True


        End Try

    End Sub

#End Region

End Class
