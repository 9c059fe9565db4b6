Imports System.IO
Imports System.Text.RegularExpressions
Imports ADODB

Partial Public Class frmImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the file named in txtFile.Text into memory, then makes three passes over the stored
    ''' lines. The first writes one header record per run of adjacent lines that share column 2. The
    ''' second writes one detail record per line. After the user confirms, the third posts every row
    ''' in listaFatture. hjk is the stop flag checked after each DoEvents. An exception at any point
    ''' ends in the Catch, and records already written stay.
    ''' </summary>
    Private Sub Button11_Click(ByVal e As Object, ByVal s As EventArgs) Handles Button11.Click
        ' Returns before the cursor or any button is touched when ad.khx(2656) is true.
        If ad.khx(2656) Then Exit Sub

        Try

            Dim prev As System.Windows.Forms.Cursor = System.Windows.Forms.Cursor.Current
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            ' Cleared here so that a stop requested during an earlier run does not end this run at
            ' its first check.
            hjk = False
            ' Each later exit, including the early validation exits and the Catch, turns Button1
            ' back on.
            Button1.Enabled = False


            ' The reading, header, detail and posting steps run only when the form caption equals
            ' this text; otherwise control drops straight to the final message with nothing
            ' written.
            If Me.Text = ad.khz(19148) Then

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

                Dim str_sessione As String = ""
                Dim Ln As Integer = 0
                Dim objStreamReader As New StreamReader(txtFile.Text)
                Dim strLine As String = ""
                Dim arr As New ArrayList()
                Label1.Text = 1
                Application.DoEvents()
                ' Every line, short or empty ones included, goes into arr once the three Replace
                ' calls and the regex have removed their matches; each pass does its own
                ' filtering.
                Do
                    strLine = objStreamReader.ReadLine()
                    If strLine IsNot Nothing Then
                        strLine = Replace(strLine, ad.khz(18868), "", , , CompareMethod.Binary)
                        strLine = Replace(strLine, ad.khz(18872), "", , , CompareMethod.Binary)
                        strLine = Replace(strLine, ad.khz(18876), "", , , CompareMethod.Binary)
                        strLine = Regex.Replace(strLine, ad.khz(18880), String.Empty)
                        arr.Add(strLine)
                        ' Ln counts lines over 10 characters, while the passes skip only lines
                        ' under 10. A line of exactly 10 characters is processed but not counted,
                        ' which is why every progress step clamps PB1.Value with Math.Min.
                        If Len(strLine) > 10 Then
                            Ln = Ln + 1
                        End If
                    End If
                Loop Until strLine Is Nothing
                objStreamReader.Close()

                PB1.Value = 1
                PB1.Maximum = Ln
                Label2.Text = Ln
                Application.DoEvents()

                Dim Connessione As Connection = New Connection
                Dim myrec As Recordset = New Recordset
                Dim myrec1 As Recordset = New Recordset
                Dim mySysRec As Recordset = New Recordset
                Dim sql As String = Nothing
                Dim sql1 As String = Nothing
                Dim sql2 As String = Nothing
                Dim sumAmmontare1 As Double = 0
                Dim sumPlusIva As Double = 0
                Dim sumAmmontareRed As Double = 0
                Dim contaDocNonInseriti As Integer = 0
                Dim sumImportoTotale As Double = 0
                Dim sumIva As Double = 0
                Dim sumImportoPlusIva As Double = 0
                Dim sumImportoPlusAge As Double = 0
                Dim sumAge As Double = 0
                ' Implicit conversions from the text boxes; a non-numeric value throws and the
                ' Catch shows its message.
                Dim percIva As Double = txtPercIva.Text
                Dim percAge As Double = txtPercAge.Text
                Dim ultdoc As String = ""
                Dim posCur As String = ""
                Dim ultdocPos As String = ""
                Dim soloRigaDiVendita As Boolean = False

                Connessione.ConnectionString = t.kba
                Connessione.Open(t.kba)
                If Me.CheckBox1.Checked Then
                    myrec.Open(ad.khz(19152), t.kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    myrec.Open(ad.khz(19156), t.kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    myrec.Open(ad.khz(19160), t.kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                End If

                ' After a header rewrite, myrec is reopened on that header's query, and the next
                ' AddNew is made on that recordset.
                sql = ad.khz(12936)
                myrec.Open(sql, t.kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                Dim douPercIva As Double = 0
                douPercIva = txtPercIva.Text
                Dim strTotKTotAgeVero As String = ""
                ' First pass. Rows of one document must be adjacent, because only a change in
                ' column 2 ends a run. With keys A, A, B: header A is added with the first amount,
                ' and the second amount is added to sumImportoTotale. When B arrives, header A is
                ' rewritten and header B is added; B is rewritten after the loop.
                For Each strLine In arr
                    If Len(strLine) < 10 Then Continue For
                    If strLine = "" Then Continue For

                    Dim nextLine As String = strLine
                    Dim Separator As Char = ";"
                    Dim Stringa() As String = nextLine.Split(Separator)
                    Dim IDcliGiorno As String = ""
                    ' Lines whose first column equals this text are skipped in both passes.
                    If Stringa(0).ToString = ad.khz(19384) Then Continue For

                    posCur = Stringa(2).ToString

                    ' soloRigaDiVendita is True only after a header was added in this pass, so the
                    ' first line, while ultdocPos is still empty, cannot trigger a rewrite.
                    If ultdocPos <> posCur And soloRigaDiVendita Then
                        myrec.Close()
                        ' Finds the previous header by its column-2 key, txtIDMan.Text and the
                        ' column-3 value passed through t.kdm. Single quotes in the key are
                        ' doubled before the key goes into the SQL text.
                        sql = ad.khz(19164) & Replace(ultdocPos, "'", "''") & ad.khz(19168) & txtIDMan.Text & ad.khz(19172) & t.kdm(strTotKTotAgeVero) & ad.khz(2072)
                        myrec.Open(sql, t.kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                        myrec.Fields(ad.khz(7580)).Value = Format(sumImportoTotale, ad.khz(460))
                        ' Totals come from the running net sum. With sumImportoTotale 100 and
                        ' douPercIva 22, ivaDoc is 22 and lordoDoc is 122, and fields 7580 and
                        ' 7592 both receive 100 formatted with ad.khz(460).
                        Dim ivaDoc As Double = sumImportoTotale * douPercIva / 100
                        myrec.Fields(ad.khz(7584)).Value = Format(ivaDoc, ad.khz(460))
                        Dim lordoDoc As Double = sumImportoTotale + sumImportoTotale * douPercIva / 100
                        myrec.Fields(ad.khz(7588)).Value = Format(lordoDoc, ad.khz(460))
                        myrec.Fields(ad.khz(7592)).Value = Format(sumImportoTotale, ad.khz(460))
                        soloRigaDiVendita = False
                        ' Reset so the next document starts from its own first amount.
                        sumImportoTotale = 0
                    End If

                    If ultdocPos <> posCur Then
                        myrec.AddNew()
                        ' The sign of column 4, after removing matches of ad.khz(19388), picks the
                        ' type. Above zero gives ad.khz(6440); zero or below gives ad.khz(6456). A
                        ' non-numeric value makes CDbl throw.
                        If CDbl(Replace(Stringa(4), ad.khz(19388), "", , , CompareMethod.Binary)) > 0 Then
                            ultdoc = ad.khz(6440)
                        Else
                            ultdoc = ad.khz(6456)
                        End If
                        myrec.Fields(ad.khz(5044)).Value = ultdoc
                        myrec.Fields(ad.khz(5052)).Value = posCur
                        myrec.Fields(ad.khz(5060)).Value = txtIDMan.Text
                        myrec.Fields(ad.khz(5048)).Value = Stringa(3).ToString

                        ' The first line of the document seeds the running sum, and its column 3
                        ' is kept for the rewrite query.
                        sumImportoTotale = CDbl(Replace(Stringa(4), ad.khz(19388), "", , , CompareMethod.Binary))
                        strTotKTotAgeVero = Stringa(3)

                        myrec.Fields(ad.khz(5064)).Value = t.kcm(Stringa(0).ToString, CInt(txtIDMan.Text))
                        myrec.Fields(ad.khz(5072)).Value = t.kcq(Stringa(0).ToString, CInt(txtIDMan.Text))
                        myrec.Fields(ad.khz(5076)).Value = t.kcs(Stringa(0).ToString, CInt(txtIDMan.Text))
                        ' This field gets the raw Double here; the formatted sum replaces it when
                        ' the header is rewritten.
                        myrec.Fields(ad.khz(7580)).Value = sumImportoTotale
                        Dim ivaRiga As Double = sumImportoTotale * douPercIva / 100
                        myrec.Fields(ad.khz(7584)).Value = Format(ivaRiga, ad.khz(460))
                        Dim lordoRiga As Double = sumImportoTotale + sumImportoTotale * douPercIva / 100
                        myrec.Fields(ad.khz(7588)).Value = Format(lordoRiga, ad.khz(460))
                        myrec.Fields(ad.khz(7592)).Value = Format(sumImportoTotale, ad.khz(460))

                        ultdocPos = posCur

                        ' Row 0 puts the newest header on top. The counter is Rows.Count + 1
                        ' before the insert, so it is 3 when two rows exist. The posting pass
                        ' reads back cells 1 to 3: type, key and date.
                        listaFatture.Rows.Insert(0, New String() {listaFatture.Rows.Count + 1, myrec.Fields(ad.khz(5044)).Value, ultdocPos, myrec.Fields(ad.khz(5048)).Value, Format(sumImportoTotale, ad.khz(460)), myrec.Fields(ad.khz(5064)).Value, Stringa(1)})

                        myrec.UpdateBatch()
                        ' Counts headers added in the first pass; both messages after the detail
                        ' pass show this figure.
                        contaDocNonInseriti = contaDocNonInseriti + 1

                        PB1.Value = Math.Min(PB1.Value + 1, PB1.Maximum)
                        Label1.Text = PB1.Value

                        ' Marks that the header just added still waits for its total rewrite.
                        soloRigaDiVendita = True
                    Else
                        ' Later lines of the same document only add to the running sum.
                        sumImportoTotale = sumImportoTotale + CDbl(Replace(Stringa(4), ad.khz(19388), "", , , CompareMethod.Binary))
                        sumIva = sumImportoTotale * douPercIva / 100
                        sumImportoPlusIva = sumImportoTotale + sumImportoTotale * douPercIva / 100
                        sumImportoPlusAge = sumImportoTotale
                    End If

                    Application.DoEvents()
                    If hjk Then GoTo ImportFermato
                Next


                ' The detail pass restarts the bar at 1 and advances it once per processed line.
                PB1.Value = 1
                Application.DoEvents()
                ' The last document never sees a key change, so its header is rewritten here with
                ' the final sum. If no line was processed, ultdocPos and strTotKTotAgeVero are
                ' still empty when this query is built.
                myrec.Close()
                sql = ad.khz(19164) & Replace(ultdocPos, "'", "''") & ad.khz(19168) & txtIDMan.Text & ad.khz(19172) & t.kdm(strTotKTotAgeVero) & ad.khz(2072)
                myrec.Open(sql, t.kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                myrec.Fields(ad.khz(7580)).Value = Format(sumImportoTotale, ad.khz(460))
                myrec.Fields(ad.khz(7584)).Value = Format((sumImportoTotale * douPercIva / 100), ad.khz(460))
                myrec.Fields(ad.khz(7588)).Value = Format((sumImportoTotale + sumImportoTotale * douPercIva / 100), ad.khz(460))
                myrec.Fields(ad.khz(7592)).Value = Format(sumImportoTotale, ad.khz(460))

                soloRigaDiVendita = False
                sumImportoTotale = 0
                myrec.UpdateBatch()
                myrec.Close()

                ' Second pass: one detail record for each qualifying line, with no grouping.
                sql1 = ad.khz(7616)
                myrec1.Open(sql1, t.kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                For Each strLine In arr
                    If Len(strLine) < 10 Then Continue For
                    If strLine = "" Then Continue For

                    Dim nextLine As String = strLine
                    Dim Separator As Char = ";"
                    Dim Stringa() As String = nextLine.Split(Separator)
                    Dim IDcliGiorno As String = ""
                    If Stringa(0).ToString = ad.khz(19384) Then Continue For

                    myrec1.AddNew()
                    If CDbl(Replace(Stringa(4).ToString, ad.khz(19388), "", , , CompareMethod.Binary)) > 0 Then
                        ultdoc = ad.khz(6440)
                    Else
                        ultdoc = ad.khz(6456)
                    End If
                    posCur = Stringa(2).ToString
                    strTotKTotAgeVero = Stringa(3).ToString

                    myrec1.Fields(ad.khz(7628)).Value = ultdoc
                    myrec1.Fields(ad.khz(7620)).Value = posCur
                    myrec1.Fields(ad.khz(7624)).Value = txtIDMan.Text
                    myrec1.Fields(ad.khz(12948)).Value = 1
                    myrec1.Fields(ad.khz(12952)).Value = 1
                    myrec1.Fields(ad.khz(7640)).Value = ad.khz(2060)
                    myrec1.Fields(ad.khz(12956)).Value = 1
                    ' Column 4 is stored as text after the Replace. When the Replace leaves an
                    ' empty string, fields 12964 and 12968 get 0, while these two fields get the
                    ' empty text.
                    myrec1.Fields(ad.khz(12960)).Value = Replace(Stringa(4), ad.khz(19388), "", , , CompareMethod.Binary)
                    myrec1.Fields(ad.khz(19280)).Value = Replace(Stringa(4), ad.khz(19388), "", , , CompareMethod.Binary)
                    myrec1.Fields(ad.khz(7664)).Value = 0
                    If Replace(Stringa(4), ad.khz(19388), "", , , CompareMethod.Binary) <> "" Then
                        myrec1.Fields(ad.khz(12964)).Value = Replace(Stringa(4), ad.khz(19388), "", , , CompareMethod.Binary)
                    Else
                        myrec1.Fields(ad.khz(12964)).Value = 0
                    End If
                    If Replace(Stringa(4), ad.khz(19388), "", , , CompareMethod.Binary) <> "" Then
                        myrec1.Fields(ad.khz(12968)).Value = Replace(Stringa(4), ad.khz(19388), "", , , CompareMethod.Binary)
                    Else
                        myrec1.Fields(ad.khz(12968)).Value = 0
                    End If
                    myrec1.Fields(ad.khz(12972)).Value = txtPercIva.Text
                    myrec1.Fields(ad.khz(7632)).Value = ad.khz(7916)
                    myrec1.Fields(ad.khz(19176)).Value = ad.khz(19392)
                    myrec1.Fields(ad.khz(19180)).Value = 4
                    myrec1.Fields(ad.khz(19184)).Value = 4
                    If CDbl(txtPercAge1.Text) = 0 Then
                        myrec1.Fields(ad.khz(19188)).Value = 0
                    Else
                        myrec1.Fields(ad.khz(19188)).Value = 0
                    End If
                    ' Field 5068 comes from t.kcy with the line's column-2 key, txtIDMan.Text as
                    ' Integer, and column 3.
                    myrec1.Fields(ad.khz(5068)).Value = t.kcy(posCur, CInt(txtIDMan.Text), strTotKTotAgeVero)

                    myrec1.UpdateBatch()
                    PB1.Value = Math.Min(PB1.Value + 1, PB1.Maximum)
                    Label1.Text = PB1.Value
                    Application.DoEvents()
                    If hjk Then GoTo ImportFermato
                Next
                myrec1.Close()

                System.Windows.Forms.Cursor.Current = prev

                ' The count is of headers from the first pass, not of detail lines.
                MsgBox(ad.khz(19192) & contaDocNonInseriti & ad.khz(19196), MsgBoxStyle.Information)


                Dim Buttone7 As MsgBoxResult = MsgBox(ad.khz(19200) & contaDocNonInseriti & ad.khz(19204), vbQuestion + vbYesNo)


                ' Answering No leaves headers and details stored but not posted.
                If Buttone7 = vbNo Then
                    Connessione.Close()
                    Button1.Enabled = True
                    Exit Sub
                End If


                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

                ' Posting pass over every row currently in listaFatture.
                For i As Integer = 0 To listaFatture.RowCount - 1

                    Dim k As String = listaFatture.Rows(i).Cells(1).Value.ToString
                    Dim campos As String = listaFatture.Rows(i).Cells(2).Value.ToString
                    Dim campod As String = listaFatture.Rows(i).Cells(3).Value.ToString

                    ' Unlike the rewrite query, this lookup also filters on the type from cell 1.
                    sql = ad.khz(19164) & Replace(campos, "'", "''") & ad.khz(19208) & txtIDMan.Text & ad.khz(19212) & t.kdm(campod) & ad.khz(19216) & Replace(k, "'", "''") & ad.khz(2072)

                    myrec.Open(sql, t.kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    Dim imp As Double = 0
                    ' If the query returns no row, reading Fields throws and the Catch ends the
                    ' import. The Integer in field 5076 is the argument for each t lookup that
                    ' follows.
                    Dim vers As Integer = myrec.Fields(ad.khz(5076)).Value
                    Dim verso As String = t.kdp(ad.khz(7544), vers)
                    Dim conAgg As Boolean = t.keq(vers) 'se vero il conto e' aggregabile
                    Dim ClieFor As Integer = t.ker(vers)
                    Dim PdcD As Integer = t.kes(vers)
                    Dim PdcDI As Integer = t.ket(vers)
                    Dim PdcDP As String = t.keu(vers)


                    Dim dataReg As String = myrec.Fields(ad.khz(5048)).Value
                    Dim annoReg As String = Year(myrec.Fields(ad.khz(5048)).Value)
                    Dim numRegIniziale As Integer = 0
                    Dim VersoIniziale As String = ad.khz(496)
                    imp = myrec.Fields(ad.khz(7588)).Value 'Z1.DF.Lordo
                    ' Passes the gross from field 7588 with the values looked up above;
                    ' numRegIniziale starts at 0 and VersoIniziale at ad.khz(496).
                    CalcolaDateERate1(imp, dataReg, ClieFor, PdcDI, PdcD, numRegIniziale, PdcDP, VersoIniziale, 0, 0.0)
                    ' conAgg picks between the AggPart_PrimaRiga1 and AggPart_SuccRiga1 pair and
                    ' AggPart_ConPareggiatoNo1. Each receives the header's key, type, date, gross
                    ' and the fields 5072, 5064 and 5076.
                    If conAgg Then
                        AggPart_PrimaRiga1(campos, txtIDMan.Text, myrec.Fields(ad.khz(5044)).Value, annoReg, myrec.Fields(ad.khz(5048)).Value, imp, myrec.Fields(ad.khz(5072)).Value, myrec.Fields(ad.khz(5064)).Value, myrec.Fields(ad.khz(5076)).Value, verso)
                        AggPart_SuccRiga1(campos, txtIDMan.Text, myrec.Fields(ad.khz(5044)).Value, ClieFor, annoReg, myrec.Fields(ad.khz(5048)).Value, imp, myrec.Fields(ad.khz(5072)).Value, myrec.Fields(ad.khz(5064)).Value, myrec.Fields(ad.khz(5076)).Value, verso)
                    Else
                        AggPart_ConPareggiatoNo1(campos, txtIDMan.Text, myrec.Fields(ad.khz(5044)).Value, annoReg, ClieFor, imp, myrec.Fields(ad.khz(5048)).Value, myrec.Fields(ad.khz(5072)).Value, myrec.Fields(ad.khz(5064)).Value, myrec.Fields(ad.khz(5076)).Value, verso)
                    End If
                    Application.DoEvents()
                    ' Closed on each row so the next row's query can reopen myrec.
                    myrec.Close()
                    If hjk Then GoTo ImportFermato
                Next

                ' Each import loop checks hjk after its DoEvents and jumps here once it is set; what
                ' was written before the stop stays.
ImportFermato:
                Connessione.Close()

            End If


            ' After a stop, this reports it, enables Button23 and Button1, and hides btnAnnulla.
            If hjk Then
                MsgBox(ad.khz(9764), MsgBoxStyle.Exclamation)
                Button23.Enabled = True
                Button1.Enabled = True
                Me.btnAnnulla.Visible = False
                Exit Sub
            End If


            Application.DoEvents()


            ' Normal end, also reached when the caption check at the top fails.
            System.Windows.Forms.Cursor.Current = prev
            MsgBox(ad.khz(19232), MsgBoxStyle.Exclamation)

            Button1.Enabled = True
        Catch ex As Exception
            ' The Catch sets the default cursor rather than the one saved in prev.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Button1.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try

    End Sub

End Class
