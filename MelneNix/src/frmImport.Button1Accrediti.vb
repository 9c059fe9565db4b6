Imports PrivaVio

Partial Public Class frmImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the same three passes as Button11_Click for a layout with the amount in column 10, a
    ''' payment code in column 4 and a code in column 17. StoppaTutto is the stop flag. Only on a
    ''' run that is not stopped does the method end by executing a statement built from pTag1 to
    ''' pTag3.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)

        ' Returns before the cursor or any button is touched when Res.Check(2648) is true.
        If Res.Check(2648) Then Exit Sub

        Dim oldCursor As Windows.Forms.Cursor
        Dim cn As New ADODB.Connection
        ' Declared outside the Try so the Catch can close the reader if reading throws.
        Dim oReader As System.IO.StreamReader = Nothing

        Try
            oldCursor = Cursor.Current
            Cursor.Current = Cursors.WaitCursor

            StoppaTutto = False
            Button1.Enabled = False
            Dim rs As New ADODB.Recordset
            Dim rsVers As New ADODB.Recordset
            Dim rsBil As New ADODB.Recordset
            Dim sSql As String = Nothing
            Dim sSqlAuth As String = Nothing
            Dim sSqlVers As String = Nothing
            Dim TotDoc As Double = Nothing
            Dim TotIVA As Double = Nothing
            Dim TotAGE As Double = Nothing
            Dim cnti As Integer = 0
            Dim TotDocB As Double = 0
            Dim TotIVAb As Double = 0
            Dim TotAGEB As Double = 0
            Dim TotDocC As Double = 0
            Dim TotIVAc As Double = 0

            Dim PercIva As Double = CDbl(txtPercIva.Text)
            Dim PercAge As Double = CDbl(txtPercAge.Text)

            Dim cur_id As String = ""
            Dim prima_fat As String = ""

            Dim erroreT As Boolean = False

            ' pTag1 and pTag2 are replaced after the detail and posting passes, so the final
            ' statement records how far the run got. If the caption check fails, pTag1 keeps
            ' Res.Str(13332) while pTag2 still becomes Res.Str(13404).
            Dim pTag1 As String = Res.Str(13332)
            Dim pTag2 As String = Res.Str(13336)
            Dim pTag3 As String = Res.Str(13340)

            ' Only reading, headers and details depend on the caption; the confirmation and
            ' posting below run in either case over whatever rows listaFatture holds.
            If Me.Text = Res.Str(19148) Then

                If txtFile.Text = "" Then
                    MsgBox(Res.Str(9604), MsgBoxStyle.Critical)
                    Button1.Enabled = True
                    Exit Sub
                End If

                If Me.cbMandante.SelectedIndex = -1 Then
                    MsgBox(Res.Str(2216), MsgBoxStyle.Critical)
                    Button1.Enabled = True
                    Exit Sub
                End If


                Dim id_made As String = ""
                Dim cnt_tot As Integer = 0

                Dim art As String

                oReader = New System.IO.StreamReader(txtFile.Text)

                art = ""

                Dim cnt_ar As New ArrayList

                Label1.Text = 1

                Application.DoEvents()

                Do
                    art = oReader.ReadLine
                    If Not art Is Nothing Then 'If it is nothing then we will
                        ' reach the end of the file
                        art = Replace(art, Res.Str(18868), "")
                        art = Replace(art, Res.Str(18872), "")
                        art = Replace(art, Res.Str(18876), "")


                        art = System.Text.RegularExpressions.Regex.Replace(art, Res.Str(18880), String.Empty)


                        cnt_ar.Add(art)
                        ' Lines over 10 characters are counted, while the passes skip only lines
                        ' under 10, so the progress steps clamp with Math.Min.
                        If Len(art) > 10 Then
                            cnt_tot = cnt_tot + 1
                        End If

                    End If


                Loop Until art Is Nothing

                oReader.Close()

                PB1.Value = 1

                PB1.Maximum = cnt_tot

                Label2.Text = cnt_tot

                Application.DoEvents()


                cn.ConnectionString = Db.ConnectionString

                cn.Open(Db.ConnectionString)

                If CheckBox1.Checked Then
                    rs.Open(Res.Str(19152), Db.ConnectionString, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    rs.Open(Res.Str(19156), Db.ConnectionString, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    rs.Open(Res.Str(19160), Db.ConnectionString, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                End If


                sSql = Res.Str(12936)
                rs.Open(sSql, Db.ConnectionString, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                Dim percIvaT As Double = 0

                percIvaT = CDbl(txtPercIva.Text)

                Dim tp_doc As String = ""

                Dim tokens() As String


                ' First pass, grouping adjacent lines by column 2. A first line with an empty
                ' column 2 matches the empty prima_fat, so its amount goes into TotDocB without
                ' any header being added.
                For Each art In cnt_ar

                    If Len(art) < 10 Then Continue For

                    If art = "" Then Continue For

                    tokens = art.Split(";")

                    Dim lastStr As String = ""

                    ' Lines whose first column equals Res.Str(2944) are skipped in both passes.
                    If tokens(0).ToString = Res.Str(2944) Then Continue For

                    cur_id = tokens(2).ToString

                    If prima_fat <> cur_id And erroreT Then
                        rs.Close()

                        ' Finds the previous header by prima_fat, txtIDMan.Text and tp_doc (column
                        ' 3); the key and tp_doc pass through Db.SqlText.
                        sSql = Res.Str(19164) & Db.SqlText(prima_fat) & Res.Str(19168) & txtIDMan.Text & Res.Str(19172) & Db.SqlText(tp_doc) & Res.Str(2072)
                        rs.Open(sSql, Db.ConnectionString, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                        ' With TotDocB 250 and percIvaT 10, field 7584 gets 25 and field 7588 gets
                        ' 275. Fields 7580 and 7592 get 250, and only 7592 is formatted.
                        rs.Fields(Res.Str(7580)).Value = TotDocB
                        Dim ivaPrec As Double = TotDocB * percIvaT / 100
                        rs.Fields(Res.Str(7584)).Value = Format(ivaPrec, Res.Str(460))
                        Dim totPrec As Double = TotDocB + TotDocB * percIvaT / 100
                        rs.Fields(Res.Str(7588)).Value = Format(totPrec, Res.Str(460))
                        rs.Fields(Res.Str(7592)).Value = Format(TotDocB, Res.Str(460))

                        erroreT = False
                        TotDocB = 0
                    End If

                    If prima_fat = cur_id Then

                        TotDocB = TotDocB + CDbl(tokens(10))
                        TotIVAb = TotDocB * percIvaT / 100
                        TotAGEB = TotDocB + TotDocB * percIvaT / 100
                        TotDocC = TotDocB

                    Else

                        rs.AddNew()

                        ' The type is set only when column 0 equals one of these two texts;
                        ' otherwise field 5044 keeps whatever the new record holds, and the grid
                        ' row shows it.
                        If tokens(0) = Res.Str(19340) Then rs.Fields(Res.Str(5044)).Value = Res.Str(6440)
                        If tokens(0) = Res.Str(19344) Then rs.Fields(Res.Str(5044)).Value = Res.Str(6456)

                        rs.Fields(Res.Str(5052)).Value = cur_id
                        rs.Fields(Res.Str(5060)).Value = txtIDMan.Text
                        rs.Fields(Res.Str(5048)).Value = tokens(3).ToString

                        TotDocB = CDbl(tokens(10))

                        tp_doc = tokens(3).ToString
                        ' The column-4 code becomes an id for txtIDMan.Text. The id goes into 5064
                        ' and, through Db.PaymentTypeId, into 5076, which the posting pass later
                        ' reads.
                        Dim cod_pag As String = tokens(4)
                        Dim id_pag As Integer = Db.PaymentId(cod_pag, CInt(txtIDMan.Text))

                        rs.Fields(Res.Str(5064)).Value = id_pag
                        rs.Fields(Res.Str(5076)).Value = Db.PaymentTypeId(CStr(id_pag), CInt(txtIDMan.Text))
                        rs.Fields(Res.Str(5072)).Value = 1

                        ' Column 17 maps to field 13376: the first two texts give 1, the third
                        ' gives 2, and the fourth gives 6. Any other value leaves the field unset.
                        If tokens(17) = Res.Str(19348) Then rs.Fields(Res.Str(13376)).Value = 1
                        If tokens(17) = Res.Str(19352) Then rs.Fields(Res.Str(13376)).Value = 1
                        If tokens(17) = Res.Str(19356) Then rs.Fields(Res.Str(13376)).Value = 2
                        If tokens(17) = Res.Str(19360) Then rs.Fields(Res.Str(13376)).Value = 6

                        rs.Fields(Res.Str(7580)).Value = TotDocB
                        Dim ivaRiga As Double = TotDocB * percIvaT / 100
                        rs.Fields(Res.Str(7584)).Value = Format(ivaRiga, Res.Str(460))
                        Dim totRiga As Double = TotDocB + TotDocB * percIvaT / 100
                        rs.Fields(Res.Str(7588)).Value = Format(totRiga, Res.Str(460))
                        rs.Fields(Res.Str(7592)).Value = Format(TotDocB, Res.Str(460))

                        prima_fat = cur_id

                        ' Newest row on top, with cells 1 to 3 holding type, key and date for the
                        ' posting pass.
                        listaFatture.Rows.Insert(0, New String() {CStr(listaFatture.Rows.Count + 1), CStr(rs.Fields(Res.Str(5044)).Value), prima_fat, CStr(rs.Fields(Res.Str(5048)).Value), Format(rs.Fields(Res.Str(7580)).Value, Res.Str(460)), CStr(id_pag), tokens(5)})

                        rs.UpdateBatch(ADODB.AffectEnum.adAffectAll)

                        cnti = cnti + 1

                        PB1.Value = Math.Min(PB1.Value + 1, PB1.Maximum)
                        Label1.Text = PB1.Value

                        ' Marks a header added in this pass as waiting for its total rewrite.
                        erroreT = True

                    End If

                    Application.DoEvents()
                    If StoppaTutto = True Then GoTo ImportFermato

                Next

                PB1.Value = 1

                Application.DoEvents()

                rs.Close()

                ' The last document has no key change, so it is rewritten here. The EOF checks
                ' skip the field writes and UpdateBatch when the query finds nothing.
                sSql = Res.Str(19164) & Db.SqlText(prima_fat) & Res.Str(19168) & txtIDMan.Text & Res.Str(19172) & Db.SqlText(tp_doc) & Res.Str(2072)

                rs.Open(sSql, Db.ConnectionString, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If Not rs.EOF Then
                    rs.Fields(Res.Str(7580)).Value = TotDocB
                    rs.Fields(Res.Str(7584)).Value = Format(TotDocB * percIvaT / 100, Res.Str(460))
                    rs.Fields(Res.Str(7588)).Value = Format(TotDocB + TotDocB * percIvaT / 100, Res.Str(460))
                    rs.Fields(Res.Str(7592)).Value = Format(TotDocB, Res.Str(460))
                End If

                erroreT = False
                TotDocB = 0

                If Not rs.EOF Then rs.UpdateBatch(ADODB.AffectEnum.adAffectAll)

                rs.Close()

                sSqlVers = Res.Str(7616)
                ' Second pass: one detail record per qualifying line, with no grouping.
                rsVers.Open(sSqlVers, Db.ConnectionString, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


                For Each art In cnt_ar

                    If Len(art) < 10 Then Continue For

                    If art = "" Then Continue For

                    Dim tok() As String = art.Split(";")

                    Dim lastStrV As String = ""

                    If tok(0) = Res.Str(2944) Then Continue For

                    rsVers.AddNew()

                    cur_id = tok(2).ToString

                    tp_doc = tok(3).ToString

                    If tok(0) = Res.Str(19340) Then rsVers.Fields(Res.Str(7628)).Value = Res.Str(6440)
                    If tok(0) = Res.Str(19344) Then rsVers.Fields(Res.Str(7628)).Value = Res.Str(6456)

                    rsVers.Fields(Res.Str(7620)).Value = cur_id
                    rsVers.Fields(Res.Str(7624)).Value = txtIDMan.Text
                    rsVers.Fields(Res.Str(12948)).Value = 1
                    rsVers.Fields(Res.Str(12952)).Value = 1
                    rsVers.Fields(Res.Str(7640)).Value = Res.Str(5640)

                    rsVers.Fields(Res.Str(12956)).Value = 1

                    ' Column 10 is stored as text. An empty value gives 0 for 12964 and 12968,
                    ' while 12960 and 19280 take the empty text.
                    rsVers.Fields(Res.Str(12960)).Value = tok(10)
                    rsVers.Fields(Res.Str(19280)).Value = tok(10)
                    rsVers.Fields(Res.Str(7664)).Value = 0

                    If tok(10) = "" Then
                        rsVers.Fields(Res.Str(12964)).Value = 0
                    Else
                        rsVers.Fields(Res.Str(12964)).Value = tok(10)
                    End If

                    If tok(10) <> "" Then
                        rsVers.Fields(Res.Str(12968)).Value = tok(10)
                    Else
                        rsVers.Fields(Res.Str(12968)).Value = 0
                    End If

                    rsVers.Fields(Res.Str(12972)).Value = txtPercIva.Text
                    rsVers.Fields(Res.Str(7632)).Value = Res.Str(18904)

                    rsVers.Fields(Res.Str(19176)).Value = Res.Str(19320) ' flg accredito

                    rsVers.Fields(Res.Str(19180)).Value = 4
                    rsVers.Fields(Res.Str(19184)).Value = 4
                    rsVers.Fields(Res.Str(19188)).Value = 0

                    ' Field 5068 comes from Db.DocumentKey with the key, txtIDMan.Text as Integer,
                    ' and column 3.
                    rsVers.Fields(Res.Str(5068)).Value = Db.DocumentKey(cur_id, CInt(txtIDMan.Text), tp_doc)

                    rsVers.UpdateBatch(ADODB.AffectEnum.adAffectAll)
                    PB1.Value = Math.Min(PB1.Value + 1, PB1.Maximum)
                    Label1.Text = PB1.Value
                    Application.DoEvents()
                    If StoppaTutto = True Then GoTo ImportFermato

                Next

                rsVers.Close()

                pTag1 = Res.Str(13380)

                Cursor.Current = oldCursor

                MsgBox(Res.Str(19192) & cnti & Res.Str(19196), MsgBoxStyle.Information)

            End If


            ' Shown even when the caption check failed; cnti is then 0.
            Dim dialogResult As MsgBoxResult = MsgBox(Res.Str(19200) & cnti & Res.Str(19204), MsgBoxStyle.Question Or MsgBoxStyle.YesNo)

            If dialogResult = MsgBoxResult.No Then
                If cn.State = ADODB.ObjectStateEnum.adStateOpen Then cn.Close()
                Cursor.Current = oldCursor
                Button1.Enabled = True
                Exit Sub
            End If

            Cursor.Current = Cursors.WaitCursor


            ' Posting pass: each grid row is found again by key, type and date from cells 1 to 3.
            For i As Integer = 0 To listaFatture.RowCount - 1
                Dim id_acc As String = listaFatture.Rows(i).Cells(1).Value.ToString
                Dim id_bill As String = listaFatture.Rows(i).Cells(2).Value.ToString
                Dim tp_doc As String = listaFatture.Rows(i).Cells(3).Value.ToString

                sSql = Res.Str(19164) & Db.SqlText(id_bill) & Res.Str(19208) & txtIDMan.Text & Res.Str(19212) & Db.SqlText(tp_doc) & Res.Str(19216) & Db.SqlText(id_acc) & Res.Str(2072)

                rs.Open(sSql, Db.ConnectionString, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                Dim sogg_imp As Double = 0

                ' If the lookup returns no row, reading Fields throws and the Catch ends the run.
                ' Field 5076 is the argument for every Db lookup that follows.
                Dim idp As Integer = rs.Fields(Res.Str(5076)).Value
                Dim codE As String = Db.LookupCode(Res.Str(7544), idp)
                Dim richE As Boolean = Db.HasInstalments(idp)
                Dim richE_scad As Integer = Db.DueTerm(idp)
                Dim giorni_scad1 As Integer = Db.DueDays(idp)
                Dim dec_scad1 As Integer = Db.DueDecade(idp)
                Dim fis_imm1 As String = Db.DueFlag(idp)

                Dim cod_iva As String = rs.Fields(Res.Str(5048)).Value
                Dim anno_bil As String = Year(rs.Fields(Res.Str(5048)).Value)


                Dim giorni_scad As Integer = 0
                Dim mese_scad As String = Res.Str(496)
                sogg_imp = rs.Fields(Res.Str(7588)).Value

                ' Passes the gross from field 7588 with the looked-up values; giorni_scad starts
                ' at 0 and mese_scad at Res.Str(496).
                CalcolaDateERate1(sogg_imp, cod_iva, richE_scad, dec_scad1, giorni_scad1, giorni_scad, fis_imm1, mese_scad, 0, 0)

                ' richE chooses between the AggPart_PrimaRiga1 and AggPart_SuccRiga1 pair and
                ' AggPart_ConPareggiatoNo1.
                If richE = True Then
                    AggPart_PrimaRiga1(id_bill, txtIDMan.Text, rs.Fields(Res.Str(5044)).Value, anno_bil, rs.Fields(Res.Str(5048)).Value, sogg_imp, _
                         CStr(rs.Fields(Res.Str(5072)).Value), _
                         CStr(rs.Fields(Res.Str(5064)).Value), CStr(rs.Fields(Res.Str(5076)).Value), codE)

                    AggPart_SuccRiga1(id_bill, txtIDMan.Text, rs.Fields(Res.Str(5044)).Value, richE_scad, anno_bil, rs.Fields(Res.Str(5048)).Value, sogg_imp, _
                                 CStr(rs.Fields(Res.Str(5072)).Value), _
                                 CStr(rs.Fields(Res.Str(5064)).Value), CStr(rs.Fields(Res.Str(5076)).Value), codE)
                Else

                    AggPart_ConPareggiatoNo1(id_bill, txtIDMan.Text, rs.Fields(Res.Str(5044)).Value, anno_bil, richE_scad, _
                                             sogg_imp, rs.Fields(Res.Str(5048)).Value, _
                                            CStr(rs.Fields(Res.Str(5072)).Value), _
                                             CStr(rs.Fields(Res.Str(5064)).Value), CStr(rs.Fields(Res.Str(5076)).Value), codE)

                End If


                Application.DoEvents()

                ' Closed on each row so the next query can reopen rs.
                rs.Close()
                If StoppaTutto = True Then GoTo ImportFermato
            Next

            pTag2 = Res.Str(13404)
            ' Each import loop checks StoppaTutto after its DoEvents and jumps here once it is set;
            ' what was written before the stop stays.
ImportFermato:
            ' Closed on both the stop path and the normal path before anything is reported.
            If cn.State = ADODB.ObjectStateEnum.adStateOpen Then cn.Close()

            If StoppaTutto = True Then

                MsgBox(Res.Str(9764), MsgBoxStyle.Exclamation)
                Button23.Enabled = True
                Button1.Enabled = True
                btnAnnulla.Visible = False
                Exit Sub
            End If


            Application.DoEvents()

            Cursor.Current = oldCursor

            MsgBox(Res.Str(19232), MsgBoxStyle.Exclamation)

            Button1.Enabled = True


            ' Res.Str(128) goes before each of the three tags.
            Dim pT As String = Res.Str(128) & pTag1 & Res.Str(128) & pTag2 & Res.Str(128) & pTag3

            ' Combines Db.CurrentUserId, Db.CurrentUserName, txtIDMan.Text and pT. cn was closed
            ' at ImportFermato, so it is reopened just for this statement.
            Dim sSqlSistema As String = Res.Str(11688) & Db.CurrentUserId & Res.Str(11692) & Db.CurrentUserName & Res.Str(19324) & txtIDMan.Text & pT & Res.Str(11700)
            cn.Open(Db.ConnectionString)
            cn.Execute(sSqlSistema)
            cn.Close()


        Catch ex As Exception
            ' Closes the reader and connection if they are still open, so a failure partway
            ' through the run does not leave them in use.
            If oReader IsNot Nothing Then oReader.Close()
            If cn.State = ADODB.ObjectStateEnum.adStateOpen Then cn.Close()
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Button1.Enabled = True

        End Try


    End Sub

End Class
