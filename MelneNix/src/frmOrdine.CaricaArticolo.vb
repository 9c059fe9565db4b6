Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.Text
Imports FastReport

Partial Public Class frmOrdine
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads one listino article into the line fields, then fills the five discounts and the three
    ''' percentages from the source chosen by the checked option pair, and finally colours the
    ''' quantity-price button. In each pair, opt1, opt2 or opt3 picks the discounts (none, the
    ''' mand_cli columns of the current list, or famiglie), and opt4, opt5 or opt6 picks the
    ''' percentages (listino, mand_cli or famiglie). Only opt3 is ever paired with opt6, so opt1 or
    ''' opt2 together with opt6 leaves every discount and percentage at the zeros set below.
    ''' </summary>
    Public Sub CaricaArticolo(ByVal CodiceArticolo As String)


        ' se non ho già cliccato su DataGrid allora chiudo il groupbox e ridisegno il datagrid
        svuotacampidettaglioScontiProvv()

        ' The search grid and the sizes box are hidden first; DoEvents repaints them before the
        ' queries below hold the UI thread.
        DataGridView1.Visible = False
        ButtonChiudiGrid.Visible = False

        GroupBoxPezzature.Visible = False
        System.Windows.Forms.Application.DoEvents()

        ' Nothing loads unless there is a code or a description and txtIDMan is numeric. That text
        ' is placed unquoted into every WHERE clause built below, so a non-numeric principal would
        ' break each query.
        If (txtCodArticolo.Text <> "" Or txtDesArticolo.Text <> "") And IsNumeric(txtIDMan.Text) Then
            Dim connessione As MySqlConnection = New MySqlConnection
            Dim comando As MySqlCommand = connessione.CreateCommand
            Dim testosql As String
            Dim testsql2 As String = ""
            ' cn and rs2 serve all the option blocks below: each block opens cn and reopens rs2
            ' after every Close, and cn is closed once at the end.
            Dim cn As New ADODB.Connection
            Dim rs2 As New ADODB.Recordset
            Dim testo As String = ""
            ' Empty means no bound parameter. With one element it supplies the single ? of the
            ' description filter, both to the MySQL command here and to ComandoSql in the later
            ' blocks.
            Dim descrizione() As Object = {}


            ' The article itself is read through MySqlClient with strConnMySQL; the option blocks
            ' below go through ADODB with strConn.
            connessione.ConnectionString = strConnMySQL
            connessione.Open()
            Try

            ' The test is on the text box but the value matched is the argument.
            ' DataGridView1_DoubleClick copies the chosen code into the box before passing it, so
            ' the two agree on that path.
            If txtCodArticolo.Text <> "" Then
                ' Exact match on the code. Backslashes are doubled because MySQL by default reads
                ' a backslash in a string literal as an escape, and quotes are doubled, so ab'c\d
                ' becomes ab''c\\d. testsql2 is reused by the listino queries of the option
                ' blocks, so those find the same article.
                testsql2 = testsql2 & " and listino.codicearticolo ='" & Replace(Replace(CodiceArticolo, "\", "\\"), "'", "''") & "'"
            Else
                ' With only a description, the article of that description.
                testsql2 = testsql2 & " and listino.descrizione = ?"
                descrizione = {txtDesArticolo.Text}
            End If


            testosql = "SELECT *"
            testosql = testosql & " FROM listino"

            ' The order by and limit 100 bound the rows. The loop below copies every row into the
            ' same fields, so with several matches the last code in order is the one left on
            ' screen.
            testosql = testosql & " WHERE listino.idman = " & txtIDMan.Text & testsql2 & " order by listino.codicearticolo limit 100"
            comando = New MySqlCommand(testosql, connessione)
            ' A parameter is added only when the description branch filled descrizione; in the
            ' code branch the value is already in the text.
            If descrizione.Length > 0 Then comando.Parameters.AddWithValue("?", descrizione(0))

            ' Stays 0 when cbListino holds a number other than 1 to 4, so such a list shows a
            ' price of 0.
            Dim provdblist As Double

            Dim reader As MySqlDataReader = comando.ExecuteReader()
            lblCaric.Visible = True
            System.Windows.Forms.Application.DoEvents()
            While reader.Read()

                txtCodArticolo.Text = reader.GetString("codicearticolo")
                txtDesArticolo.Text = reader.GetString("Descrizione")
                cbUM.Text = reader.GetString("unitadimisura")
                ' A null tax leaves the box empty rather than showing 0.00.
                If Not IsDBNull(reader.Item("imposta")) Then
                    txtImposta.Text = Format(reader.Item("imposta"), "N2")
                Else
                    txtImposta.Text = ""
                End If

                ' With no list chosen, the first list is assumed. The option blocks below compare
                ' cbListino as the text "1" to "4", so this default also selects the Sc_1_ columns
                ' of mand_cli.
                If cbListino.Text = "" Then
                    cbListino.Text = 1
                End If


                txtMolt.Text = reader.GetString("moltiplicatore")
                txtCF.Text = reader.GetString("Quantita")
                ' Each newly loaded article starts at a quantity of 1.
                txtQnt.Text = 1
                ' ToString turns a null family into an empty string. That empty value makes the
                ' famiglie queries below take any family row of the principal and client instead
                ' of the one matching a description.
                txtFamiglia.Text = reader.Item("famiglia").ToString


                ' The list number picks the price column: 1 listinoass, 2 listinoriv, 3
                ' listinocli, 4 listinopub, so with cbListino "3" the price is listinocli. CDbl
                ' makes a non-numeric list text raise an error.
                If CDbl(cbListino.Text) = 1 Then
                    provdblist = CDbl(reader.GetDouble("listinoass").ToString)
                End If
                If CDbl(cbListino.Text) = 2 Then
                    provdblist = CDbl(reader.GetDouble("listinoriv").ToString)
                End If
                If CDbl(cbListino.Text) = 3 Then
                    provdblist = CDbl(reader.GetDouble("listinocli").ToString)
                End If
                If CDbl(cbListino.Text) = 4 Then
                    provdblist = CDbl(reader.GetDouble("listinopub").ToString)
                End If


                System.Windows.Forms.Application.DoEvents()

                ' frmtDec, shared with the rest of the form, is refreshed for this principal. With
                ' frmtDec 3, a price of 12.5 shows as 12.500, with separators following the
                ' current culture.
                frmtDec = NumeroDecimali(txtIDMan.Text)
                txtPrezzo.Text = Format(provdblist, "N" & frmtDec)

                txtPercIva.Text = reader.GetString("PercIva")
                ' datalistino2 sets the packaging check: null or any non-zero value checks it, and
                ' 0 clears it. A change of state raises CheckedChanged, which runs CalcolaImporto.
                If IsDBNull(reader.Item("datalistino2")) Then
                    CheckConfezione.Checked = True
                Else
                    If reader.Item("datalistino2") = 0 Then
                        CheckConfezione.Checked = False
                    Else
                        CheckConfezione.Checked = True
                    End If
                End If

                ' The line amount is reset to 0 for the newly loaded article.
                txtImporto.Text = 0

            End While
            reader.Close()
            Finally
                ' Finally closes the MySQL connection even when a read or a conversion above
                ' fails; the exception still leaves the method.
                connessione.Close()
            End Try


            ' Discounts come from mand_cli for the current list, and percentages from the
            ' article's listino row. Like every block below, this is a separate If, so if several
            ' pairs were checked at once the later blocks would overwrite the fields set here.
            If opt2.Checked And opt4.Checked Then


                cn.Open(strConn)


                testo = "SELECT * FROM mand_cli"
                ' Val turns an empty or non-numeric client id into 0 and stops at the first
                ' non-digit, so "12a" looks up client 12.
                testo = testo & " WHERE codman = " & txtIDMan.Text & " AND codcli =  " & Val(txtIDCli.Text) & ""

                rs2.Open(testo, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                ' Only the first mand_cli row is read; with none, the discounts keep the zeros set
                ' at the start.
                If rs2.EOF = False Then


                    ' The list number names the columns, so list 2 reads Sc_2_01 to Sc_2_05 into
                    ' txtSc1 to txtSc5. A list text other than "1" to "4" leaves the discounts at
                    ' 0.
                    If cbListino.Text = "1" Then
                        txtSc1.Text = rs2.Fields.Item("Sc_1_01").Value
                        txtSc2.Text = rs2.Fields.Item("Sc_1_02").Value
                        txtSc3.Text = rs2.Fields.Item("Sc_1_03").Value
                        txtSc4.Text = rs2.Fields.Item("Sc_1_04").Value
                        txtSc5.Text = rs2.Fields.Item("Sc_1_05").Value

                    End If
                    If cbListino.Text = "2" Then
                        txtSc1.Text = rs2.Fields.Item("Sc_2_01").Value
                        txtSc2.Text = rs2.Fields.Item("Sc_2_02").Value
                        txtSc3.Text = rs2.Fields.Item("Sc_2_03").Value
                        txtSc4.Text = rs2.Fields.Item("Sc_2_04").Value
                        txtSc5.Text = rs2.Fields.Item("Sc_2_05").Value

                    End If
                    If cbListino.Text = "3" Then
                        txtSc1.Text = rs2.Fields.Item("Sc_3_01").Value
                        txtSc2.Text = rs2.Fields.Item("Sc_3_02").Value
                        txtSc3.Text = rs2.Fields.Item("Sc_3_03").Value
                        txtSc4.Text = rs2.Fields.Item("Sc_3_04").Value
                        txtSc5.Text = rs2.Fields.Item("Sc_3_05").Value

                    End If
                    If cbListino.Text = "4" Then
                        txtSc1.Text = rs2.Fields.Item("Sc_4_01").Value
                        txtSc2.Text = rs2.Fields.Item("Sc_4_02").Value
                        txtSc3.Text = rs2.Fields.Item("Sc_4_03").Value
                        txtSc4.Text = rs2.Fields.Item("Sc_4_04").Value
                        txtSc5.Text = rs2.Fields.Item("Sc_4_05").Value

                    End If


                End If
                rs2.Close()

                ' Of the many columns listed, only soglia, idpos and idcat are read, into the
                ' three percentage boxes.
                testosql = "SELECT listino.IDMag, listino.CodiceArticolo, listino.Descrizione, listino.`ListinoASS`, listino.`ListinoRIV`, listino.`ListinoCLI`, listino.`Quantita`, listino.Soglia, listino.IDpos, listino.IDcat, listino.Var1, listino.Var2, listino.Var3, listino.Var4, listino.`Singola unita misura`, listino.`Codice Barre`, listino.IDFam, listino.Costo, listino.IDprov, listino.IDMan, listino.ScontoArticolo1, listino.ScontoArticolo2, listino.ScontoArticolo3, listino.ScontoArticolo4, listino.ScontoArticolo5, listino.`Unitadimisura`, listino.Confezione, listino.IDNote, listino.Pezzatura, listino.`Pezzatura unica`, listino.AccettaSconto, listino.IDMis, listino.IDPez, listino.`NoteArticolo`, listino.IDColoriture, listino.`Prezzo banco`, listino.`Prezzo installatore`, listino.`Coloritura unica`, listino.`Tipo confezione`, listino.IDschel, listino.`Blocca sconto`, listino.IDLin, listino.Bloccastampa, listino.PercIva, listino.SubDescrizione, listino.Imposta, listino.DataListino1, listino.DataListino2"
                testosql = testosql & " FROM listino"


                testosql = testosql & " WHERE  listino.idman = " & txtIDMan.Text & testsql2 & " order by listino.codicearticolo limit 100"

                ' The command built by ComandoSql is the source, so the connection argument is
                ' left empty. descrizione supplies the ? when the article was found by
                ' description.
                rs2.Open(ComandoSql(cn, testosql, descrizione), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If rs2.EOF = False Then
                    System.Windows.Forms.Application.DoEvents()


                    ' Each of the three values falls back to 0 when null.
                    If IsDBNull(rs2.Fields.Item("soglia").Value) = False Then
                        txtPercAz.Text = rs2.Fields.Item("soglia").Value
                    Else
                        txtPercAz.Text = 0
                    End If
                    If IsDBNull(rs2.Fields.Item("idpos").Value) = False Then
                        txtPercAg.Text = rs2.Fields.Item("idpos").Value
                    Else
                        txtPercAg.Text = 0
                    End If
                    If IsDBNull(rs2.Fields.Item("idcat").Value) = False Then
                        txtPercAg1.Text = rs2.Fields.Item("idcat").Value
                    Else
                        txtPercAg1.Text = 0
                    End If

                End If
                rs2.Close()

            End If

            ' Same discounts from mand_cli, but here the percentages also come from mand_cli
            ' (clipercaz, clipercag, clipercag1).
            If opt2.Checked And opt5.Checked Then

                cn.Open(strConn)
                testo = "SELECT *"
                testo = testo & " FROM mand_cli"
                testo = testo & " WHERE codman = " & txtIDMan.Text & " AND codcli =  " & Val(txtIDCli.Text) & ""

                rs2.Open(testo, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If rs2.EOF = False Then

                    If cbListino.Text = "1" Then
                        txtSc1.Text = rs2.Fields.Item("Sc_1_01").Value
                        txtSc2.Text = rs2.Fields.Item("Sc_1_02").Value
                        txtSc3.Text = rs2.Fields.Item("Sc_1_03").Value
                        ' For list 1, a null fourth or fifth discount becomes 0.
                        If IsDBNull(rs2.Fields.Item("Sc_1_04").Value) = False Then
                            txtSc4.Text = rs2.Fields.Item("Sc_1_04").Value
                        Else
                            txtSc4.Text = 0
                        End If
                        If IsDBNull(rs2.Fields.Item("Sc_1_05").Value) = False Then
                            txtSc5.Text = rs2.Fields.Item("Sc_1_05").Value
                        Else
                            txtSc5.Text = 0
                        End If
                    End If
                    If cbListino.Text = "2" Then
                        txtSc1.Text = rs2.Fields.Item("Sc_2_01").Value
                        txtSc2.Text = rs2.Fields.Item("Sc_2_02").Value
                        txtSc3.Text = rs2.Fields.Item("Sc_2_03").Value
                        txtSc4.Text = rs2.Fields.Item("Sc_2_04").Value
                        txtSc5.Text = rs2.Fields.Item("Sc_2_05").Value

                    End If
                    If cbListino.Text = "3" Then
                        txtSc1.Text = rs2.Fields.Item("Sc_3_01").Value
                        txtSc2.Text = rs2.Fields.Item("Sc_3_02").Value
                        txtSc3.Text = rs2.Fields.Item("Sc_3_03").Value
                        txtSc4.Text = rs2.Fields.Item("Sc_3_04").Value
                        txtSc5.Text = rs2.Fields.Item("Sc_3_05").Value

                    End If
                    If cbListino.Text = "4" Then
                        txtSc1.Text = rs2.Fields.Item("Sc_4_01").Value
                        txtSc2.Text = rs2.Fields.Item("Sc_4_02").Value
                        txtSc3.Text = rs2.Fields.Item("Sc_4_03").Value
                        txtSc4.Text = rs2.Fields.Item("Sc_4_04").Value
                        txtSc5.Text = rs2.Fields.Item("Sc_4_05").Value

                    End If
                    ' The percentages come from the same mand_cli row, with null giving 0.
                    If IsDBNull(rs2.Fields.Item("clipercaz").Value) = False Then
                        txtPercAz.Text = rs2.Fields.Item("clipercaz").Value
                    Else

                        txtPercAz.Text = 0
                    End If
                    If IsDBNull(rs2.Fields.Item("clipercag").Value) = False Then
                        txtPercAg.Text = rs2.Fields.Item("clipercag").Value
                    Else
                        txtPercAg.Text = 0
                    End If
                    If IsDBNull(rs2.Fields.Item("clipercag1").Value) = False Then
                        txtPercAg1.Text = rs2.Fields.Item("clipercag1").Value
                    Else
                        txtPercAg1.Text = 0
                    End If


                End If
                rs2.Close()

            End If

            ' This pair has no discount source: the discounts stay at 0, and only the percentages
            ' are taken from the article's listino row.
            If opt1.Checked And opt4.Checked Then
                cn.Open(strConn)
                testosql = "SELECT *"
                testosql = testosql & " FROM listino"


                testosql = testosql & " WHERE  listino.idman = " & txtIDMan.Text & testsql2 & " order by listino.codicearticolo limit 100"

                rs2.Open(ComandoSql(cn, testosql, descrizione), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                lblCaric.Visible = True
                System.Windows.Forms.Application.DoEvents()
                If rs2.EOF = False Then


                    If IsDBNull(rs2.Fields.Item("soglia").Value) = False Then
                        txtPercAz.Text = rs2.Fields.Item("soglia").Value
                    Else
                        txtPercAz.Text = 0
                    End If
                    If IsDBNull(rs2.Fields.Item("idpos").Value) = False Then
                        txtPercAg.Text = rs2.Fields.Item("idpos").Value
                    Else
                        txtPercAg.Text = 0
                    End If
                    If IsDBNull(rs2.Fields.Item("idcat").Value) = False Then
                        txtPercAg1.Text = rs2.Fields.Item("idcat").Value
                    Else
                        txtPercAg1.Text = 0
                    End If

                End If
                rs2.Close()

            End If
            ' Only percentages are set here, from the mand_cli row of principal and client; the
            ' discounts stay at 0.
            If opt1.Checked And opt5.Checked Then

                cn.Open(strConn)
                testo = "SELECT *"
                testo = testo & " FROM mand_cli"
                testo = testo & " WHERE codman = " & txtIDMan.Text & " AND codcli =  " & Val(txtIDCli.Text) & ""

                rs2.Open(testo, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If rs2.EOF = False Then

                    If IsDBNull(rs2.Fields.Item("clipercaz").Value) = False Then
                        txtPercAz.Text = rs2.Fields.Item("clipercaz").Value
                    Else
                        txtPercAz.Text = 0
                    End If
                    If IsDBNull(rs2.Fields.Item("clipercag").Value) = False Then
                        txtPercAg.Text = rs2.Fields.Item("clipercag").Value
                    Else
                        txtPercAg.Text = 0
                    End If
                    If IsDBNull(rs2.Fields.Item("clipercag1").Value) = False Then
                        txtPercAg1.Text = rs2.Fields.Item("clipercag1").Value
                    Else
                        txtPercAg1.Text = 0
                    End If

                End If
                rs2.Close()

            End If
            ' Both discounts and percentages come from a single famiglie row.
            If opt3.Checked = True And opt6.Checked = True Then

                cn.Open(strConn)

                ' With a family taken from the article, the query finds the row with that
                ' description for this principal and client. With none, it takes any of their
                ' rows, and the first one returned is used.
                If txtFamiglia.Text <> "" Then
                    testosql = "SELECT * FROM famiglie"
                    testosql = testosql & " WHERE  idman = " & txtIDMan.Text & " AND idcli = " & Val(txtIDCli.Text) & " AND Descrizione = '" & Replace(Replace(txtFamiglia.Text, "\", "\\"), "'", "''") & "'"
                Else

                    testosql = "SELECT * FROM famiglie"
                    testosql = testosql & " WHERE  idman = " & txtIDMan.Text & " AND idcli = " & Val(txtIDCli.Text) & ""

                End If
                rs2.Open(testosql, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                System.Windows.Forms.Application.DoEvents()
                If rs2.EOF = False Then


                    ' sconto1 to sconto5 fill the five discount boxes, and provvaz, provvag and
                    ' provvag1 fill the three percentages.
                    txtSc1.Text = rs2.Fields.Item("sconto1").Value
                    txtSc2.Text = rs2.Fields.Item("sconto2").Value
                    txtSc3.Text = rs2.Fields.Item("sconto3").Value
                    txtSc4.Text = rs2.Fields.Item("sconto4").Value
                    txtSc5.Text = rs2.Fields.Item("sconto5").Value

                    txtPercAz.Text = rs2.Fields.Item("provvaz").Value
                    txtPercAg.Text = rs2.Fields.Item("provvag").Value
                    txtPercAg1.Text = rs2.Fields.Item("provvag1").Value

                End If
                rs2.Close()


            End If

            ' Discounts come from famiglie and percentages from mand_cli; cn stays open for both
            ' queries.
            If opt3.Checked = True And opt5.Checked = True Then

                cn.Open(strConn)

                If txtFamiglia.Text <> "" Then
                    testosql = "SELECT * FROM famiglie"
                    testosql = testosql & " WHERE  idman = " & txtIDMan.Text & " AND idcli = " & Val(txtIDCli.Text) & " AND Descrizione = '" & Replace(Replace(txtFamiglia.Text, "\", "\\"), "'", "''") & "'"
                Else

                    testosql = "SELECT * FROM famiglie"
                    testosql = testosql & " WHERE  idman = " & txtIDMan.Text & " AND idcli = " & Val(txtIDCli.Text) & ""

                End If
                rs2.Open(testosql, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                System.Windows.Forms.Application.DoEvents()
                If rs2.EOF = False Then

                    txtSc1.Text = rs2.Fields.Item("sconto1").Value
                    txtSc2.Text = rs2.Fields.Item("sconto2").Value
                    txtSc3.Text = rs2.Fields.Item("sconto3").Value
                    txtSc4.Text = rs2.Fields.Item("sconto4").Value
                    txtSc5.Text = rs2.Fields.Item("sconto5").Value

                End If
                rs2.Close()

                testo = "SELECT *"
                testo = testo & " FROM mand_cli"
                testo = testo & " WHERE codman = " & txtIDMan.Text & " AND codcli =  " & Val(txtIDCli.Text) & ""

                rs2.Open(testo, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If rs2.EOF = False Then

                    If IsDBNull(rs2.Fields.Item("clipercaz").Value) = False Then
                        txtPercAz.Text = rs2.Fields.Item("clipercaz").Value
                    Else
                        txtPercAz.Text = 0
                    End If
                    If IsDBNull(rs2.Fields.Item("clipercag").Value) = False Then
                        txtPercAg.Text = rs2.Fields.Item("clipercag").Value
                    Else
                        txtPercAg.Text = 0
                    End If
                    If IsDBNull(rs2.Fields.Item("clipercag1").Value) = False Then
                        txtPercAg1.Text = rs2.Fields.Item("clipercag1").Value
                    Else
                        txtPercAg1.Text = 0
                    End If

                End If
                rs2.Close()

            End If
            ' Discounts come from famiglie, and percentages from the article's listino row, found
            ' with the same filter as the article query.
            If opt3.Checked And opt4.Checked Then
                cn.Open(strConn)

                If txtFamiglia.Text <> "" Then
                    testosql = "SELECT * FROM famiglie"
                    testosql = testosql & " WHERE  idman = " & txtIDMan.Text & " AND idcli = " & Val(txtIDCli.Text) & " AND Descrizione = '" & Replace(Replace(txtFamiglia.Text, "\", "\\"), "'", "''") & "'"
                Else

                    testosql = "SELECT * FROM famiglie"
                    testosql = testosql & " WHERE  idman = " & txtIDMan.Text & " AND idcli = " & Val(txtIDCli.Text) & ""

                End If
                rs2.Open(testosql, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                System.Windows.Forms.Application.DoEvents()
                If rs2.EOF = False Then

                    txtSc1.Text = rs2.Fields.Item("sconto1").Value
                    txtSc2.Text = rs2.Fields.Item("sconto2").Value
                    txtSc3.Text = rs2.Fields.Item("sconto3").Value
                    txtSc4.Text = rs2.Fields.Item("sconto4").Value
                    txtSc5.Text = rs2.Fields.Item("sconto5").Value

                End If
                rs2.Close()

                testosql = "SELECT listino.IDMag, listino.CodiceArticolo, listino.Descrizione, listino.`ListinoASS`, listino.`ListinoRIV`, listino.`ListinoCLI`, listino.`Quantita`, listino.Soglia, listino.IDpos, listino.IDcat, listino.Var1, listino.Var2, listino.Var3, listino.Var4, listino.`Singola unita misura`, listino.`Codice Barre`, listino.IDFam, listino.Costo, listino.IDprov, listino.IDMan, listino.ScontoArticolo1, listino.ScontoArticolo2, listino.ScontoArticolo3, listino.ScontoArticolo4, listino.ScontoArticolo5, listino.`Unitadimisura`, listino.Confezione, listino.IDNote, listino.Pezzatura, listino.`Pezzatura unica`, listino.AccettaSconto, listino.IDMis, listino.IDPez, listino.`NoteArticolo`, listino.IDColoriture, listino.`Prezzo banco`, listino.`Prezzo installatore`, listino.`Coloritura unica`, listino.`Tipo confezione`, listino.IDschel, listino.`Blocca sconto`, listino.IDLin, listino.Bloccastampa, listino.PercIva, listino.SubDescrizione, listino.Imposta, listino.DataListino1, listino.DataListino2"
                testosql = testosql & " FROM listino"

                testosql = testosql & " WHERE  listino.idman = " & txtIDMan.Text & testsql2 & " order by listino.codicearticolo limit 100"

                rs2.Open(ComandoSql(cn, testosql, descrizione), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If rs2.EOF = False Then
                    System.Windows.Forms.Application.DoEvents()
                    If IsDBNull(rs2.Fields.Item("soglia").Value) = False Then
                        txtPercAz.Text = rs2.Fields.Item("soglia").Value
                    Else
                        txtPercAz.Text = 0
                    End If
                    If IsDBNull(rs2.Fields.Item("idpos").Value) = False Then
                        txtPercAg.Text = rs2.Fields.Item("idpos").Value
                    Else
                        txtPercAg.Text = 0
                    End If
                    If IsDBNull(rs2.Fields.Item("idcat").Value) = False Then
                        txtPercAg1.Text = rs2.Fields.Item("idcat").Value
                    Else
                        txtPercAg1.Text = 0
                    End If

                End If
                rs2.Close()

            End If

            ' cn was opened only if one of the blocks above ran, hence the state check before
            ' closing.
            If cn.State = ADODB.ObjectStateEnum.adStateOpen Then cn.Close()

            ' Uses the code now in the box, which the article query may have replaced. The call is
            ' made for its effect on Button1, which turns green when quantity prices exist for
            ' this code and principal.
            EsistonoPezzature(txtCodArticolo.Text, txtIDMan.Text)
            System.Windows.Forms.Application.DoEvents()
            ' The loading label, shown since the article query, is hidden only here, after all
            ' lookups.
            lblCaric.Visible = False
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub

End Class
