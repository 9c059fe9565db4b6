' Fills the quote form's article fields from the price list when an article is loaded. One MySQL
' query over listino supplies the code, description, unit, multiplier, quantity, family, price,
' VAT rate and package flag. ADODB queries chosen by the option buttons then fill the five
' discount boxes and the three percentage boxes. The discount source follows opt1, opt2 or opt3
' (none, mand_cli by price-list number, or famiglie), and the percentage source follows opt4, opt5
' or opt6 (listino columns, mand_cli, or famiglie only with opt3). The family text written by the
' MySQL step drives the famiglie lookups, so that step must run first.
Imports MySql.Data.MySqlClient
Partial Public Class frmPreventivo
    Inherits System.Windows.Forms.Form

#Region "Carico Articolo in scheda"
    ''' <summary>
    ''' Unless the code or description box has text and txtIDMan holds a number, this only hides the
    ''' panels. txtIDMan is concatenated unquoted into every query below, so that numeric check
    ''' keeps the WHERE clauses well formed.
    ''' </summary>
    Public Sub CaricaArticolo(CodiceArticolo As String)
        ' Clearing runs before any lookup, so a box that no branch below writes keeps what
        ' svuotacampidettaglioScontiProvv left in it. For example, opt1 with opt4 sets no discount
        ' box.
        svuotacampidettaglioScontiProvv()
        DataGridView1.Visible = False
        ButtonChiudiGrid.Visible = False
        GroupBoxPezzature.Visible = False
        ' Lets the form repaint the hidden controls before the blocking database calls start.
        Application.DoEvents()

        If (txtCodArticolo.Text <> "" Or txtDesArticolo.Text <> "") And IsNumeric(txtIDMan.Text) Then
            Dim conn As New MySqlConnection
            Dim cmd As MySqlCommand = conn.CreateCommand
            Dim ADDWHERE As String
            ADDWHERE = ""

            Dim strSQL As String

            Dim conn1 As New ADODB.Connection
            Dim rs2 As New ADODB.Recordset
            Dim stringa3 As String
            stringa3 = ""
            Dim rs As MySqlDataReader
            Dim prezzo As Double
            conn.ConnectionString = strConnMySQL
            conn.Open()
            Try

            ' The filter is added only when the code box has text, but the value it compares is
            ' the CodiceArticolo argument, not the box. Backslashes and single quotes are doubled
            ' so they stay literal inside the quoted MySQL string: O'B\1 becomes O''B\\1.
            If txtCodArticolo.Text <> "" Then
                ADDWHERE = ADDWHERE & " and listino.codicearticolo ='" & Replace(Replace(CodiceArticolo, "\", "\\"), "'", "''") & "'"
            End If

            strSQL = "SELECT *"
            strSQL = strSQL & " FROM listino"
            ' Without the code filter this returns up to 100 articles of the manufacturer, ordered
            ' by code. ADDWHERE is reused unchanged by the listino queries further down, so they
            ' all see the same set.
            strSQL = strSQL & " WHERE listino.idman = " & txtIDMan.Text & ADDWHERE & " order by listino.codicearticolo limit 100"

            cmd = New MySqlCommand(strSQL, conn)
            rs = cmd.ExecuteReader
            ' The loading label is shown once the reader is open, and DoEvents paints it while
            ' rows are read.
            lblCaric.Visible = True
            Application.DoEvents()
            ' Each row overwrites the same boxes, so when several rows match, the boxes end up
            ' holding the last row read. With no rows the boxes keep their previous text and
            ' txtPrezzo is not set.
            Do While rs.Read
                txtCodArticolo.Text = rs.GetString("codicearticolo")
                txtDesArticolo.Text = rs.GetString("Descrizione")
                cbUM.Text = rs.GetString("unitadimisura")
                ' An empty price-list selector defaults to 1. Its text is then compared with
                ' integers, so it must hold a number or those comparisons raise a conversion
                ' error.
                If cbListino.Text = "" Then
                    cbListino.Text = 1
                End If
                txtMolt.Text = rs.GetString("moltiplicatore")
                txtCF.Text = rs.GetString("Quantita")
                txtQnt.Text = 1
                ' ToString turns a NULL family into an empty string, and an empty family later
                ' selects the famiglie query without the Descrizione filter.
                txtFamiglia.Text = rs("famiglia").ToString

                ' Price-list numbers map to columns: 1 to listinoass, 2 to listinoriv, 3 to
                ' listinocli, 4 to listinopub. Any other number leaves prezzo as it was, which is
                ' 0 on the first row or the previous row's price after that.
                If (cbListino.Text = 1) Then
                    prezzo = rs.GetDouble("listinoass").ToString
                End If
                If (cbListino.Text = 2) Then
                    prezzo = rs.GetDouble("listinoriv").ToString
                End If
                If (cbListino.Text = 3) Then
                    prezzo = rs.GetDouble("listinocli").ToString
                End If
                If (cbListino.Text = 4) Then
                    prezzo = rs.GetDouble("listinopub").ToString
                End If
                Application.DoEvents()
                ' The decimal count comes from NumeroDecimali for this manufacturer and is kept in
                ' frmtDec, which is declared outside this method. With frmtDec = 2 and prezzo =
                ' 1234.5, the "N2" format gives 1,234.50 under an English culture or 1.234,50
                ' under an Italian one.
                frmtDec = NumeroDecimali(txtIDMan.Text)
                txtPrezzo.Text = Format(prezzo, "N" & frmtDec)


                txtPercIva.Text = rs.GetString("PercIva")
                ' datalistino2 is read as text and compared numerically with 0: a value of 0
                ' clears CheckConfezione and any other number sets it.
                If rs.GetString("datalistino2") = 0 Then
                    CheckConfezione.Checked = False
                Else
                    CheckConfezione.Checked = True
                End If
                ' Quantity was set to 1 above and the amount is reset to 0 here, so the previous
                ' line's amount is not kept for the new article.
                txtImporto.Text = 0


            Loop
            rs.Close()
            Finally
                ' Closes the MySQL connection even when a query or a column read throws, which
                ' also ends the open reader. In that case none of the ADODB steps below run.
                conn.Close()
            End Try

            ' From here each block opens conn1 itself and none closes it before the end of the
            ' method, so at most one option pair may be true; a second Open on the already open
            ' connection would fail. opt1 with opt6 and opt2 with opt6 match no block, so those
            ' pairs fill only the listino fields.
            If opt2.Checked = True And opt4.Checked = True Then


                conn1.Open(strConn)
                stringa3 = "SELECT * FROM mand_cli"
                ' Val turns a non-numeric client id into 0, so in that case the query searches for
                ' codcli = 0.
                stringa3 = stringa3 & " WHERE codman = " & txtIDMan.Text & " AND codcli =  " & Val(txtIDCli.Text) & ""
                rs2.Open(stringa3, conn1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If Not rs2.EOF Then
                    ' The five discounts come from the Sc_<list>_01 to _05 columns for the
                    ' selected price list; for example, list 3 reads Sc_3_01 through Sc_3_05. A
                    ' list number outside 1 to 4 leaves the discount boxes unchanged.
                    If cbListino.Text = "1" Then
                        txtSc1.Text = rs2.Fields("Sc_1_01").Value
                        txtSc2.Text = rs2.Fields("Sc_1_02").Value
                        txtSc3.Text = rs2.Fields("Sc_1_03").Value
                        txtSc4.Text = rs2.Fields("Sc_1_04").Value
                        txtSc5.Text = rs2.Fields("Sc_1_05").Value
                    End If
                    If cbListino.Text = "2" Then
                        txtSc1.Text = rs2.Fields("Sc_2_01").Value
                        txtSc2.Text = rs2.Fields("Sc_2_02").Value
                        txtSc3.Text = rs2.Fields("Sc_2_03").Value
                        txtSc4.Text = rs2.Fields("Sc_2_04").Value
                        txtSc5.Text = rs2.Fields("Sc_2_05").Value
                    End If
                    If cbListino.Text = "3" Then
                        txtSc1.Text = rs2.Fields("Sc_3_01").Value
                        txtSc2.Text = rs2.Fields("Sc_3_02").Value
                        txtSc3.Text = rs2.Fields("Sc_3_03").Value
                        txtSc4.Text = rs2.Fields("Sc_3_04").Value
                        txtSc5.Text = rs2.Fields("Sc_3_05").Value
                    End If
                    If cbListino.Text = "4" Then
                        txtSc1.Text = rs2.Fields("Sc_4_01").Value
                        txtSc2.Text = rs2.Fields("Sc_4_02").Value
                        txtSc3.Text = rs2.Fields("Sc_4_03").Value
                        txtSc4.Text = rs2.Fields("Sc_4_04").Value
                        txtSc5.Text = rs2.Fields("Sc_4_05").Value
                    End If
                End If
                ' rs2 is closed before being reopened, because an ADODB recordset cannot open a
                ' new query while it is still open.
                rs2.Close()
                ' Of this column list only soglia, idpos and idcat are used, filling txtPercAz,
                ' txtPercAg and txtPercAg1 in that order. Only the first row in code order is
                ' read.
                strSQL = "SELECT listino.IDMag, listino.CodiceArticolo, listino.Descrizione, listino.`ListinoASS`, listino.`ListinoRIV`, listino.`ListinoCLI`, listino.`Quantita`, listino.Soglia, listino.IDpos, listino.IDcat, listino.Var1, listino.Var2, listino.Var3, listino.Var4, listino.`Singola unita misura`, listino.`Codice Barre`, listino.IDFam, listino.Costo, listino.IDprov, listino.IDMan, listino.ScontoArticolo1, listino.ScontoArticolo2, listino.ScontoArticolo3, listino.ScontoArticolo4, listino.ScontoArticolo5, listino.`Unitadimisura`, listino.Confezione, listino.IDNote, listino.Pezzatura, listino.`Pezzatura unica`, listino.AccettaSconto, listino.IDMis, listino.IDPez, listino.`NoteArticolo`, listino.IDColoriture, listino.`Prezzo banco`, listino.`Prezzo installatore`, listino.`Coloritura unica`, listino.`Tipo confezione`, listino.IDschel, listino.`Blocca sconto`, listino.IDLin, listino.Bloccastampa, listino.PercIva, listino.SubDescrizione, listino.Imposta, listino.DataListino1, listino.DataListino2"
                strSQL = strSQL & " FROM listino"
                strSQL = strSQL & " WHERE  listino.idman = " & txtIDMan.Text & ADDWHERE & " order by listino.codicearticolo limit 100"
                rs2.Open(strSQL, conn1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If Not rs2.EOF Then
                    Application.DoEvents()

                    ' A NULL column is shown as 0. The same handling repeats for each of the three
                    ' percentage boxes in every listino and mand_cli branch.
                    If Not IsDBNull(rs2.Fields("soglia").Value) Then
                        txtPercAz.Text = rs2.Fields("soglia").Value
                    Else
                        txtPercAz.Text = 0
                    End If


                    If Not IsDBNull(rs2.Fields("idpos").Value) Then
                        txtPercAg.Text = rs2.Fields("idpos").Value
                    Else
                        txtPercAg.Text = 0
                    End If


                    If Not IsDBNull(rs2.Fields("idcat").Value) Then
                        txtPercAg1.Text = rs2.Fields("idcat").Value
                    Else
                        txtPercAg1.Text = 0
                    End If
                End If
                rs2.Close()
            End If


            ' Same discount lookup as the opt2/opt4 branch. Here the three percentages come from
            ' clipercaz, clipercag and clipercag1 on the same mand_cli row instead of from
            ' listino.
            If opt2.Checked = True And opt5.Checked = True Then
                conn1.Open(strConn)
                stringa3 = "SELECT *"
                stringa3 = stringa3 & " FROM mand_cli"
                stringa3 = stringa3 & " WHERE codman = " & txtIDMan.Text & " AND codcli =  " & Val(txtIDCli.Text) & ""
                rs2.Open(stringa3, conn1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If Not rs2.EOF Then
                    If cbListino.Text = "1" Then
                        txtSc1.Text = rs2.Fields("Sc_1_01").Value
                        txtSc2.Text = rs2.Fields("Sc_1_02").Value
                        txtSc3.Text = rs2.Fields("Sc_1_03").Value
                        txtSc4.Text = rs2.Fields("Sc_1_04").Value
                        txtSc5.Text = rs2.Fields("Sc_1_05").Value
                    End If
                    If cbListino.Text = "2" Then
                        txtSc1.Text = rs2.Fields("Sc_2_01").Value
                        txtSc2.Text = rs2.Fields("Sc_2_02").Value
                        txtSc3.Text = rs2.Fields("Sc_2_03").Value
                        txtSc4.Text = rs2.Fields("Sc_2_04").Value
                        txtSc5.Text = rs2.Fields("Sc_2_05").Value
                    End If
                    If cbListino.Text = "3" Then
                        txtSc1.Text = rs2.Fields("Sc_3_01").Value
                        txtSc2.Text = rs2.Fields("Sc_3_02").Value
                        txtSc3.Text = rs2.Fields("Sc_3_03").Value
                        txtSc4.Text = rs2.Fields("Sc_3_04").Value
                        txtSc5.Text = rs2.Fields("Sc_3_05").Value
                    End If
                    If cbListino.Text = "4" Then
                        txtSc1.Text = rs2.Fields("Sc_4_01").Value
                        txtSc2.Text = rs2.Fields("Sc_4_02").Value
                        txtSc3.Text = rs2.Fields("Sc_4_03").Value
                        txtSc4.Text = rs2.Fields("Sc_4_04").Value
                        txtSc5.Text = rs2.Fields("Sc_4_05").Value
                    End If

                    If Not IsDBNull(rs2.Fields("clipercaz").Value) Then
                        txtPercAz.Text = rs2.Fields("clipercaz").Value
                    Else
                        txtPercAz.Text = 0
                    End If


                    If Not IsDBNull(rs2.Fields("clipercag").Value) Then
                        txtPercAg.Text = rs2.Fields("clipercag").Value
                    Else
                        txtPercAg.Text = 0
                    End If


                    If Not IsDBNull(rs2.Fields("clipercag1").Value) Then
                        txtPercAg1.Text = rs2.Fields("clipercag1").Value
                    Else
                        txtPercAg1.Text = 0
                    End If
                End If
                rs2.Close()
            End If

            ' Only the percentages are set here, from the first matching listino row. The discount
            ' boxes keep the values left by the clearing call at the start.
            If opt1.Checked = True And opt4.Checked = True Then

                conn1.Open(strConn)
                strSQL = "SELECT *"
                strSQL = strSQL & " FROM listino"
                strSQL = strSQL & " WHERE  listino.idman = " & txtIDMan.Text & ADDWHERE & " order by listino.codicearticolo limit 100"
                rs2.Open(strSQL, conn1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                lblCaric.Visible = True
                Application.DoEvents()
                If Not rs2.EOF Then

                    If Not IsDBNull(rs2.Fields("soglia").Value) Then
                        txtPercAz.Text = rs2.Fields("soglia").Value
                    Else
                        txtPercAz.Text = 0
                    End If


                    If Not IsDBNull(rs2.Fields("idpos").Value) Then
                        txtPercAg.Text = rs2.Fields("idpos").Value
                    Else
                        txtPercAg.Text = 0
                    End If


                    If Not IsDBNull(rs2.Fields("idcat").Value) Then
                        txtPercAg1.Text = rs2.Fields("idcat").Value
                    Else
                        txtPercAg1.Text = 0
                    End If
                End If
                rs2.Close()
            End If

            ' Only the percentages are set, from the client's mand_cli row; no discount is loaded.
            If opt1.Checked = True And opt5.Checked = True Then
                conn1.Open(strConn)
                stringa3 = "SELECT *"
                stringa3 = stringa3 & " FROM mand_cli"
                stringa3 = stringa3 & " WHERE codman = " & txtIDMan.Text & " AND codcli =  " & Val(txtIDCli.Text) & ""
                rs2.Open(stringa3, conn1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If Not rs2.EOF Then
                    ' A NULL in these three columns is shown as 0, as in the other client
                    ' branches.
                    If Not IsDBNull(rs2.Fields("clipercaz").Value) Then
                        txtPercAz.Text = rs2.Fields("clipercaz").Value
                    Else
                        txtPercAz.Text = 0
                    End If
                    If Not IsDBNull(rs2.Fields("clipercag").Value) Then
                        txtPercAg.Text = rs2.Fields("clipercag").Value
                    Else
                        txtPercAg.Text = 0
                    End If
                    If Not IsDBNull(rs2.Fields("clipercag1").Value) Then
                        txtPercAg1.Text = rs2.Fields("clipercag1").Value
                    Else
                        txtPercAg1.Text = 0
                    End If
                End If
                rs2.Close()
            End If

            ' Discounts and percentages both come from a single famiglie row for this manufacturer
            ' and client. provvaz, provvag and provvag1 are copied directly into the three
            ' percentage boxes.
            If opt3.Checked = True And opt6.Checked = True Then
                conn1.Open(strConn)
                ' With a family, the row must match its description. Without one, any famiglie row
                ' of the manufacturer and client qualifies, and the first one returned is used.
                If txtFamiglia.Text <> "" Then
                    strSQL = "SELECT * FROM famiglie"
                    strSQL = strSQL & " WHERE  idman = " & txtIDMan.Text & " AND idcli = " & Val(txtIDCli.Text) & " AND Descrizione = '" & Replace(Replace(txtFamiglia.Text, "\", "\\"), "'", "''") & "'"
                Else
                    strSQL = "SELECT * FROM famiglie"
                    strSQL = strSQL & " WHERE  idman = " & txtIDMan.Text & " AND idcli = " & Val(txtIDCli.Text) & ""
                End If
                rs2.Open(strSQL, conn1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                Application.DoEvents()
                ' If no famiglie row matches, all eight boxes keep the values they had before this
                ' block.
                If Not rs2.EOF Then
                    txtSc1.Text = rs2.Fields("sconto1").Value
                    txtSc2.Text = rs2.Fields("sconto2").Value
                    txtSc3.Text = rs2.Fields("sconto3").Value
                    txtSc4.Text = rs2.Fields("sconto4").Value
                    txtSc5.Text = rs2.Fields("sconto5").Value
                    txtPercAz.Text = rs2.Fields("provvaz").Value
                    txtPercAg.Text = rs2.Fields("provvag").Value
                    txtPercAg1.Text = rs2.Fields("provvag1").Value
                End If

                rs2.Close()
            End If
            ' Family discounts first, then the client's mand_cli percentages, read through the
            ' same recordset after it is closed.
            If opt3.Checked = True And opt5.Checked = True Then
                conn1.Open(strConn)
                If txtFamiglia.Text <> "" Then
                    strSQL = "SELECT * FROM famiglie"
                    strSQL = strSQL & " WHERE  idman = " & txtIDMan.Text & " AND idcli = " & Val(txtIDCli.Text) & " AND Descrizione = '" & Replace(Replace(txtFamiglia.Text, "\", "\\"), "'", "''") & "'"
                Else
                    strSQL = "SELECT * FROM famiglie"
                    strSQL = strSQL & " WHERE  idman = " & txtIDMan.Text & " AND idcli = " & Val(txtIDCli.Text) & ""
                End If
                rs2.Open(strSQL, conn1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                Application.DoEvents()
                If Not rs2.EOF Then
                    txtSc1.Text = rs2.Fields("sconto1").Value
                    txtSc2.Text = rs2.Fields("sconto2").Value
                    txtSc3.Text = rs2.Fields("sconto3").Value
                    txtSc4.Text = rs2.Fields("sconto4").Value
                    txtSc5.Text = rs2.Fields("sconto5").Value

                End If
                rs2.Close()
                ' The mand_cli row is looked up by manufacturer and client only, so the
                ' percentages do not depend on the family found above.
                stringa3 = "SELECT *"
                stringa3 = stringa3 & " FROM mand_cli"
                stringa3 = stringa3 & " WHERE codman = " & txtIDMan.Text & " AND codcli =  " & Val(txtIDCli.Text) & ""
                rs2.Open(stringa3, conn1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If Not rs2.EOF Then
                    If Not IsDBNull(rs2.Fields("clipercaz").Value) Then
                        txtPercAz.Text = rs2.Fields("clipercaz").Value
                    Else
                        txtPercAz.Text = 0
                    End If
                    If Not IsDBNull(rs2.Fields("clipercag").Value) Then
                        txtPercAg.Text = rs2.Fields("clipercag").Value
                    Else
                        txtPercAg.Text = 0
                    End If
                    If Not IsDBNull(rs2.Fields("clipercag1").Value) Then
                        txtPercAg1.Text = rs2.Fields("clipercag1").Value
                    Else
                        txtPercAg1.Text = 0
                    End If
                End If
                rs2.Close()
            End If

            ' Family discounts, then the percentages from listino as in the opt2/opt4 branch,
            ' again taken from the first row matching ADDWHERE.
            If opt3.Checked = True And opt4.Checked = True Then
                conn1.Open(strConn)
                If txtFamiglia.Text <> "" Then
                    strSQL = "SELECT * FROM famiglie"
                    strSQL = strSQL & " WHERE  idman = " & txtIDMan.Text & " AND idcli = " & Val(txtIDCli.Text) & " AND Descrizione = '" & Replace(Replace(txtFamiglia.Text, "\", "\\"), "'", "''") & "'"
                Else
                    strSQL = "SELECT * FROM famiglie"
                    strSQL = strSQL & " WHERE  idman = " & txtIDMan.Text & " AND idcli = " & Val(txtIDCli.Text) & ""
                End If
                rs2.Open(strSQL, conn1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                Application.DoEvents()
                If Not rs2.EOF Then
                    txtSc1.Text = rs2.Fields("sconto1").Value
                    txtSc2.Text = rs2.Fields("sconto2").Value
                    txtSc3.Text = rs2.Fields("sconto3").Value
                    txtSc4.Text = rs2.Fields("sconto4").Value
                    txtSc5.Text = rs2.Fields("sconto5").Value
                End If
                rs2.Close()

                strSQL = "SELECT listino.IDMag, listino.CodiceArticolo, listino.Descrizione, listino.`ListinoASS`, listino.`ListinoRIV`, listino.`ListinoCLI`, listino.`Quantita`, listino.Soglia, listino.IDpos, listino.IDcat, listino.Var1, listino.Var2, listino.Var3, listino.Var4, listino.`Singola unita misura`, listino.`Codice Barre`, listino.IDFam, listino.Costo, listino.IDprov, listino.IDMan, listino.ScontoArticolo1, listino.ScontoArticolo2, listino.ScontoArticolo3, listino.ScontoArticolo4, listino.ScontoArticolo5, listino.`Unitadimisura`, listino.Confezione, listino.IDNote, listino.Pezzatura, listino.`Pezzatura unica`, listino.AccettaSconto, listino.IDMis, listino.IDPez, listino.`NoteArticolo`, listino.IDColoriture, listino.`Prezzo banco`, listino.`Prezzo installatore`, listino.`Coloritura unica`, listino.`Tipo confezione`, listino.IDschel, listino.`Blocca sconto`, listino.IDLin, listino.Bloccastampa, listino.PercIva, listino.SubDescrizione, listino.Imposta, listino.DataListino1, listino.DataListino2"
                strSQL = strSQL & " FROM listino"
                strSQL = strSQL & " WHERE  listino.idman = " & txtIDMan.Text & ADDWHERE & " order by listino.codicearticolo limit 100"

                rs2.Open(strSQL, conn1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If Not rs2.EOF Then
                    Application.DoEvents()


                    If Not IsDBNull(rs2.Fields("soglia").Value) Then
                        txtPercAz.Text = rs2.Fields("soglia").Value
                    Else
                        txtPercAz.Text = 0
                    End If


                    If Not IsDBNull(rs2.Fields("idpos").Value) Then
                        txtPercAg.Text = rs2.Fields("idpos").Value
                    Else
                        txtPercAg.Text = 0
                    End If


                    If Not IsDBNull(rs2.Fields("idcat").Value) Then
                        txtPercAg1.Text = rs2.Fields("idcat").Value
                    Else
                        txtPercAg1.Text = 0
                    End If
                End If
                rs2.Close()
            End If
            ' A state of 0 means closed, so this closes conn1 only when one of the blocks above
            ' opened it. When no option pair matched, it was never opened.
            If conn1.State <> 0 Then conn1.Close()
            ' Runs with the code box as the MySQL loop left it. When only the description was
            ' filled in, that can differ from the CodiceArticolo argument.
            EsistonoPezzature(txtCodArticolo.Text, txtIDMan.Text)
            Application.DoEvents()
            ' The loading label is hidden only here. If any step above throws, it stays visible.
            lblCaric.Visible = False
            Application.DoEvents()
        End If
    End Sub
#End Region

End Class
