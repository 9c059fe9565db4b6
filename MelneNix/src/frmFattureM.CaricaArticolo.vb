' Fills the form's article detail fields from the MySQL price-list table listino. Depending on
' which option pairs are checked, it also reads the per-client table mand_cli through ADODB.
' CaricaArticolo first runs one listino query that loads code, description, unit, quantity, price
' and VAT. It then re-runs the same listino query, or a mand_cli query, to fill the five discount
' boxes and the three commission boxes. With opt1, discounts come from listino; with opt2, they
' come from mand_cli for the client in txtIDCli and the price list in cbListino. Commissions come
' from mand_cli only when opt2 and opt5 are both checked, and otherwise from listino. All listino
' queries share one MySQL connection, so each reader is closed before the next command runs.
Imports MySql.Data.MySqlClient
Imports ADODB
Imports System.Math

Partial Public Class frmFattureM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the article with code CodiceArticolo (with no code typed, the article of the typed
    ''' description) for the manufacturer in txtIDMan into the detail fields. It then fills discounts and commissions according to the opt1/opt2 and opt4/opt5 pairing. When
    ''' both code and description are empty, or the manufacturer is not numeric, it only clears the
    ''' fields and hides the grid.
    ''' </summary>
    Private Sub CaricaArticolo(CodiceArticolo As String)

        ' Called first and unconditionally, so whatever it resets is reset even when the test
        ' below skips the lookup.
        svuotacampidettaglioScontiProvv()

        '****************************************
        DataGridView1.Rows.Clear()
        ' The search grid is emptied and hidden together with its close button, so the loaded
        ' article appears only in the detail fields.
        DataGridView1.Visible = False
        ButtonChiudiGrid.Visible = False
        '****************************************

        Application.DoEvents()

        ' The test reads the text boxes, not the argument, so a call with an empty CodiceArticolo
        ' still queries when a description is typed. IsNumeric matters because the manufacturer id
        ' is pasted into the SQL text unquoted, both here and in the mand_cli query.
        If (txtCodArticolo.Text <> "" Or txtDesArticolo.Text <> "") And IsNumeric(txtIDMan.Text) Then

            ' One MySQL connection serves every listino query in this block; it is opened once
            ' below and closed at the end.
            Dim ConnectionMySQL As New MySqlConnection
            Dim CmdMySQL As MySqlCommand = ConnectionMySQL.CreateCommand
            '*************************************
            Dim SqlMySQL As String
            ' ncX collects extra WHERE conditions appended after the manufacturer filter: the code,
            ' or with no code typed the description.
            Dim ncX As String
            ncX = ""
            ' Captured before the first reader loop overwrites txtDesArticolo, so every query
            ' binds the description as typed, not the one loaded from the row.
            Dim Descrizione As String = txtDesArticolo.Text
            '*************************************
            Dim cn As New ADODB.Connection
            ' The ADODB connection and recordset are used only for mand_cli in the opt2 branches;
            ' cn stays closed otherwise, which the state check at the end relies on.
            Dim rs As New ADODB.Recordset
            Dim SQL As String = ""

            ConnectionMySQL.ConnectionString = strConnMySQL
            ConnectionMySQL.Open()


            ' With only a description typed, the article of that description is loaded.
            If txtCodArticolo.Text <> "" Then
                ' ncX is built once, from the boxes as they are before any row is read. The later
                ' queries reuse it even though the first loop fills txtCodArticolo with the loaded
                ' code.
                ncX = ncX & " and listino.codicearticolo = @codicearticolo"
            Else
                ncX = ncX & " and listino.descrizione = @descrizione"
            End If

            ' Selects the whole listino row, although each loop below reads only a handful of its
            ' columns.
            SqlMySQL = "SELECT " &
                "listino.IDMag, " &
                "listino.CodiceArticolo, " &
                "listino.Descrizione, " &
                "listino.`ListinoASS`, " &
                "listino.`ListinoRIV`, " &
                "listino.`ListinoCLI`, " &
                "listino.`Quantita`, " &
                "listino.Soglia, " &
                "listino.IDpos, " &
                "listino.IDcat, " &
                "listino.Var1, " &
                "listino.Var2, " &
                "listino.Var3, " &
                "listino.Var4, " &
                "listino.`Singola unita misura`, " &
                "listino.`Codice Barre`, " &
                "listino.IDFam, " &
                "listino.Costo, " &
                "listino.IDprov, " &
                "listino.IDMan, " &
                "listino.ScontoArticolo1, " &
                "listino.ScontoArticolo2, " &
                "listino.ScontoArticolo3, " &
                "listino.ScontoArticolo4, " &
                "listino.ScontoArticolo5, " &
                "listino.`Unitadimisura`, " &
                "listino.Confezione, " &
                "listino.IDNote, " &
                "listino.Pezzatura, " &
                "listino.`Pezzatura unica`, " &
                "listino.AccettaSconto, " &
                "listino.IDMis, " &
                "listino.IDPez, " &
                "listino.`NoteArticolo`, " &
                "listino.IDColoriture, " &
                "listino.`Prezzo banco`, " &
                "listino.`Prezzo installatore`, " &
                "listino.`Coloritura unica`, " &
                "listino.`Tipo confezione`, " &
                "listino.IDschel, " &
                "listino.`Blocca sconto`, " &
                "listino.IDLin, " &
                "listino.Bloccastampa, " &
                "listino.PercIva, " &
                "listino.SubDescrizione, " &
                "listino.Imposta, " &
                "listino.DataListino1, " &
                "listino.DataListino2, " &
                "listino.moltiplicatore"

            SqlMySQL = SqlMySQL & " FROM listino"

            ' With txtIDMan holding 12 and a code typed, the text ends in WHERE  listino.idman =
            ' 12 and listino.codicearticolo = @codicearticolo order by listino.codicearticolo
            ' limit 100. The ordering and the 100-row cap decide which matches reach the loop.
            SqlMySQL = SqlMySQL & " WHERE  listino.idman = " & txtIDMan.Text & ncX & " order by listino.codicearticolo limit 100"

            CmdMySQL = New MySqlCommand(SqlMySQL, ConnectionMySQL)
            ' The filter compares against the argument CodiceArticolo, not the text box. Both
            ' parameters are added even when ncX holds only one of the placeholders.
            CmdMySQL.Parameters.AddWithValue("@codicearticolo", CodiceArticolo)
            CmdMySQL.Parameters.AddWithValue("@descrizione", Descrizione)

            '*****************************************
            Dim myReaderMySQLx As MySqlDataReader
            ' The parameters are matched by name, so only the placeholder that ncX actually
            ' contains takes part in the filter.
            myReaderMySQLx = CmdMySQL.ExecuteReader()

            ' lblCaric stays visible while the queries run and is hidden at the end. DoEvents lets
            ' the form repaint so the label appears before the reads block the UI thread.
            lblCaric.Visible = True
            Application.DoEvents()

            ' Holds the ListinoASS price as a number so that Format can apply two decimals.
            Dim xPrezzo As Double

            ' Each matching row overwrites the same boxes, so when several rows match, the last
            ' one in codicearticolo order stays on screen. With no match the body never runs, and
            ' the typed code and description remain.
            Do While myReaderMySQLx.Read()

                txtCodArticolo.Text = myReaderMySQLx.GetString("codicearticolo").ToString
                'DESCRIZIONE ARTICOLO ****************************************************************
                txtDesArticolo.Text = myReaderMySQLx.GetString("Descrizione").ToString
                'UNITA' DI MISURA ****************************************************************
                cbUM.Text = myReaderMySQLx.GetString("unitadimisura").ToString
                '************************************
                'giacenza 
                txtCF.Text = myReaderMySQLx.GetString("Quantita").ToString
                ' Quantita fills both txtCF and txtQnt, so the quantity box starts equal to the
                ' value shown in txtCF.
                txtQnt.Text = myReaderMySQLx.GetString("Quantita").ToString

                'prezzo      
                xPrezzo = myReaderMySQLx.GetDouble("listinoass").ToString
                ' N2 gives two decimals with group separators in the current culture: 1234.5 shows
                ' as 1,234.50 under en-US and as 1.234,50 under it-IT.
                txtPrezzo.Text = Format(xPrezzo, "N2")

                'iva                
                txtPercIva.Text = myReaderMySQLx.GetString("PercIva").ToString
                ' The integer 0 is converted to the text "0", so the amount box starts at zero for
                ' each article loaded.
                txtImporto.Text = 0

            Loop
            ' A MySQL connection allows only one open reader at a time, so this reader must be
            ' closed before any branch below runs its own command on ConnectionMySQL.
            myReaderMySQLx.Close()

            ' With opt1 and opt4, discounts and commissions both come from the listino row. The
            ' same query is rebuilt and run again because the first reader is already closed.
            If opt1.Checked = True And opt4.Checked = True Then
                SqlMySQL = "SELECT " &
                "listino.IDMag, " &
                "listino.CodiceArticolo, " &
                "listino.Descrizione, " &
                "listino.`ListinoASS`, " &
                "listino.`ListinoRIV`, " &
                "listino.`ListinoCLI`, " &
                "listino.`Quantita`, " &
                "listino.Soglia, " &
                "listino.IDpos, " &
                "listino.IDcat, " &
                "listino.Var1, " &
                "listino.Var2, " &
                "listino.Var3, " &
                "listino.Var4, " &
                "listino.`Singola unita misura`, " &
                "listino.`Codice Barre`, " &
                "listino.IDFam, " &
                "listino.Costo, " &
                "listino.IDprov, " &
                "listino.IDMan, " &
                "listino.ScontoArticolo1, " &
                "listino.ScontoArticolo2, " &
                "listino.ScontoArticolo3, " &
                "listino.ScontoArticolo4, " &
                "listino.ScontoArticolo5, " &
                "listino.`Unitadimisura`, " &
                "listino.Confezione, " &
                "listino.IDNote, " &
                "listino.Pezzatura, " &
                "listino.`Pezzatura unica`, " &
                "listino.AccettaSconto, " &
                "listino.IDMis, " &
                "listino.IDPez, " &
                "listino.`NoteArticolo`, " &
                "listino.IDColoriture, " &
                "listino.`Prezzo banco`, " &
                "listino.`Prezzo installatore`, " &
                "listino.`Coloritura unica`, " &
                "listino.`Tipo confezione`, " &
                "listino.IDschel, " &
                "listino.`Blocca sconto`, " &
                "listino.IDLin, " &
                "listino.Bloccastampa, " &
                "listino.PercIva, " &
                "listino.SubDescrizione, " &
                "listino.Imposta, " &
                "listino.DataListino1, " &
                "listino.DataListino2, " &
                "listino.moltiplicatore"

                SqlMySQL = SqlMySQL & " FROM listino"

                SqlMySQL = SqlMySQL & " WHERE  listino.idman = " & txtIDMan.Text & ncX & " order by listino.codicearticolo limit 100"

                CmdMySQL = New MySqlCommand(SqlMySQL, ConnectionMySQL)
                ' The parameters are added again because each New MySqlCommand starts with an
                ' empty parameter collection.
                CmdMySQL.Parameters.AddWithValue("@codicearticolo", CodiceArticolo)
                CmdMySQL.Parameters.AddWithValue("@descrizione", Descrizione)

                '*****************************************
                Dim myReaderMySQLa As MySqlDataReader
                myReaderMySQLa = CmdMySQL.ExecuteReader()

                lblCaric.Visible = True
                Application.DoEvents()

                Do While myReaderMySQLa.Read()

                    ' ScontoArticolo1 through ScontoArticolo5 fill txtSc1 through txtSc5 in order.
                    txtSc1.Text = myReaderMySQLa.GetString("ScontoArticolo1").ToString
                    txtSc2.Text = myReaderMySQLa.GetString("ScontoArticolo2").ToString
                    txtSc3.Text = myReaderMySQLa.GetString("ScontoArticolo3").ToString
                    txtSc4.Text = myReaderMySQLa.GetString("ScontoArticolo4").ToString
                    txtSc5.Text = myReaderMySQLa.GetString("ScontoArticolo5").ToString

                    ' Soglia goes to txtPercAz, IDPos to txtPercAg and IDCat to txtPercAg1. A NULL
                    ' column shows 0 instead of raising on GetString.
                    If Not myReaderMySQLa.IsDBNull(myReaderMySQLa.GetOrdinal("Soglia")) Then
                        txtPercAz.Text = myReaderMySQLa.GetString("Soglia").ToString
                    Else
                        txtPercAz.Text = 0
                    End If

                    If Not myReaderMySQLa.IsDBNull(myReaderMySQLa.GetOrdinal("IDPos")) Then
                        txtPercAg.Text = myReaderMySQLa.GetString("IDPos").ToString
                    Else
                        txtPercAg.Text = 0
                    End If

                    If Not myReaderMySQLa.IsDBNull(myReaderMySQLa.GetOrdinal("IDCat")) Then
                        txtPercAg1.Text = myReaderMySQLa.GetString("IDCat").ToString
                    Else
                        txtPercAg1.Text = 0
                    End If

                Loop

                ' Closed so the connection is free for the next command and for the final Close.
                myReaderMySQLa.Close()

            End If

            ' With opt2 and opt4, discounts come from the client's mand_cli row for this
            ' manufacturer, while commissions still come from listino.
            If opt2.Checked = True And opt4.Checked = True Then
                ' cn is opened with strConn only inside the opt2 branches, on a connection
                ' separate from the MySQL one.
                cn.Open(strConn)

                SQL = "SELECT *"
                SQL = SQL & " FROM mand_cli"
                ' The manufacturer id, already checked as numeric, is concatenated into the text.
                ' The client code fills the ? placeholder through the parameter appended below.
                SQL = SQL & " WHERE codman = " & txtIDMan.Text & " AND codcli = ?"

                Dim cmdMand As New ADODB.Command
                cmdMand.ActiveConnection = cn
                cmdMand.CommandText = SQL
                ' Binds txtIDCli.Text as an input varchar of up to 255 characters. ADODB matches ?
                ' placeholders by position, so this single parameter supplies codcli.
                cmdMand.Parameters.Append(cmdMand.CreateParameter("codcli", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txtIDCli.Text))

                rs.Open(cmdMand, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' Only the first matching mand_cli row is read. With no row, the discount boxes
                ' keep whatever the reset at the start left in them.
                If rs.EOF = False Then
                    ' cbListino selects which group of five columns is read. For example, price
                    ' list 3 copies Sc_3_01 through Sc_3_05 into txtSc1 through txtSc5. Any text
                    ' other than 1 to 4 leaves the discounts unchanged.
                    If cbListino.Text = "1" Then
                        txtSc1.Text = rs.Fields("Sc_1_01").Value
                        txtSc2.Text = rs.Fields("Sc_1_02").Value
                        txtSc3.Text = rs.Fields("Sc_1_03").Value
                        txtSc4.Text = rs.Fields("Sc_1_04").Value
                        txtSc5.Text = rs.Fields("Sc_1_05").Value
                    End If
                    If cbListino.Text = "2" Then
                        txtSc1.Text = rs.Fields("Sc_2_01").Value
                        txtSc2.Text = rs.Fields("Sc_2_02").Value
                        txtSc3.Text = rs.Fields("Sc_2_03").Value
                        txtSc4.Text = rs.Fields("Sc_2_04").Value
                        txtSc5.Text = rs.Fields("Sc_2_05").Value
                    End If
                    If cbListino.Text = "3" Then
                        txtSc1.Text = rs.Fields("Sc_3_01").Value
                        txtSc2.Text = rs.Fields("Sc_3_02").Value
                        txtSc3.Text = rs.Fields("Sc_3_03").Value
                        txtSc4.Text = rs.Fields("Sc_3_04").Value
                        txtSc5.Text = rs.Fields("Sc_3_05").Value
                    End If
                    If cbListino.Text = "4" Then
                        txtSc1.Text = rs.Fields("Sc_4_01").Value
                        txtSc2.Text = rs.Fields("Sc_4_02").Value
                        txtSc3.Text = rs.Fields("Sc_4_03").Value
                        txtSc4.Text = rs.Fields("Sc_4_04").Value
                        txtSc5.Text = rs.Fields("Sc_4_05").Value
                    End If

                End If
                ' rs must be closed before the same Recordset object can be opened again.
                rs.Close()

                ' The same listino query runs again, now only for the three commission boxes. This
                ' loop does not touch the discounts just taken from mand_cli.
                SqlMySQL = "SELECT " &
                "listino.IDMag, " &
                "listino.CodiceArticolo, " &
                "listino.Descrizione, " &
                "listino.`ListinoASS`, " &
                "listino.`ListinoRIV`, " &
                "listino.`ListinoCLI`, " &
                "listino.`Quantita`, " &
                "listino.Soglia, " &
                "listino.IDpos, " &
                "listino.IDcat, " &
                "listino.Var1, " &
                "listino.Var2, " &
                "listino.Var3, " &
                "listino.Var4, " &
                "listino.`Singola unita misura`, " &
                "listino.`Codice Barre`, " &
                "listino.IDFam, " &
                "listino.Costo, " &
                "listino.IDprov, " &
                "listino.IDMan, " &
                "listino.ScontoArticolo1, " &
                "listino.ScontoArticolo2, " &
                "listino.ScontoArticolo3, " &
                "listino.ScontoArticolo4, " &
                "listino.ScontoArticolo5, " &
                "listino.`Unitadimisura`, " &
                "listino.Confezione, " &
                "listino.IDNote, " &
                "listino.Pezzatura, " &
                "listino.`Pezzatura unica`, " &
                "listino.AccettaSconto, " &
                "listino.IDMis, " &
                "listino.IDPez, " &
                "listino.`NoteArticolo`, " &
                "listino.IDColoriture, " &
                "listino.`Prezzo banco`, " &
                "listino.`Prezzo installatore`, " &
                "listino.`Coloritura unica`, " &
                "listino.`Tipo confezione`, " &
                "listino.IDschel, " &
                "listino.`Blocca sconto`, " &
                "listino.IDLin, " &
                "listino.Bloccastampa, " &
                "listino.PercIva, " &
                "listino.SubDescrizione, " &
                "listino.Imposta, " &
                "listino.DataListino1, " &
                "listino.DataListino2, " &
                "listino.moltiplicatore"

                SqlMySQL = SqlMySQL & " FROM listino"

                SqlMySQL = SqlMySQL & " WHERE  listino.idman = " & txtIDMan.Text & ncX & " order by listino.codicearticolo limit 100"

                CmdMySQL = New MySqlCommand(SqlMySQL, ConnectionMySQL)
                CmdMySQL.Parameters.AddWithValue("@codicearticolo", CodiceArticolo)
                CmdMySQL.Parameters.AddWithValue("@descrizione", Descrizione)

                '*****************************************
                Dim myReaderMySQLa As MySqlDataReader
                ' The earlier listino reader was closed, so this command can open its own reader
                ' on the shared connection.
                myReaderMySQLa = CmdMySQL.ExecuteReader()

                lblCaric.Visible = True
                Application.DoEvents()

                Do While myReaderMySQLa.Read()

                    If Not myReaderMySQLa.IsDBNull(myReaderMySQLa.GetOrdinal("Soglia")) Then
                        txtPercAz.Text = myReaderMySQLa.GetString("Soglia").ToString
                    Else
                        txtPercAz.Text = 0
                    End If

                    If Not myReaderMySQLa.IsDBNull(myReaderMySQLa.GetOrdinal("IDPos")) Then
                        txtPercAg.Text = myReaderMySQLa.GetString("IDPos").ToString
                    Else
                        txtPercAg.Text = 0
                    End If

                    If Not myReaderMySQLa.IsDBNull(myReaderMySQLa.GetOrdinal("IDCat")) Then
                        txtPercAg1.Text = myReaderMySQLa.GetString("IDCat").ToString
                    Else
                        txtPercAg1.Text = 0
                    End If

                Loop

                ' Released before the final Close of ConnectionMySQL.
                myReaderMySQLa.Close()

            End If

            ' With opt2 and opt5, both discounts and commissions come from mand_cli, and no
            ' listino query runs in this branch.
            If opt2.Checked = True And opt5.Checked = True Then
                cn.Open(strConn)

                SQL = "SELECT *"
                SQL = SQL & " FROM mand_cli"
                SQL = SQL & " WHERE codman = " & txtIDMan.Text & " AND codcli = ?"

                Dim cmdMand As New ADODB.Command
                cmdMand.ActiveConnection = cn
                cmdMand.CommandText = SQL
                cmdMand.Parameters.Append(cmdMand.CreateParameter("codcli", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txtIDCli.Text))

                rs.Open(cmdMand, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' As in the opt4 branch, only the first row counts, and a missing row leaves all
                ' eight boxes as they were.
                If rs.EOF = False Then
                    If cbListino.Text = "1" Then
                        txtSc1.Text = rs.Fields("Sc_1_01").Value
                        txtSc2.Text = rs.Fields("Sc_1_02").Value
                        txtSc3.Text = rs.Fields("Sc_1_03").Value
                        txtSc4.Text = rs.Fields("Sc_1_04").Value
                        txtSc5.Text = rs.Fields("Sc_1_05").Value
                    End If
                    If cbListino.Text = "2" Then
                        txtSc1.Text = rs.Fields("Sc_2_01").Value
                        txtSc2.Text = rs.Fields("Sc_2_02").Value
                        txtSc3.Text = rs.Fields("Sc_2_03").Value
                        txtSc4.Text = rs.Fields("Sc_2_04").Value
                        txtSc5.Text = rs.Fields("Sc_2_05").Value
                    End If
                    If cbListino.Text = "3" Then
                        txtSc1.Text = rs.Fields("Sc_3_01").Value
                        txtSc2.Text = rs.Fields("Sc_3_02").Value
                        txtSc3.Text = rs.Fields("Sc_3_03").Value
                        txtSc4.Text = rs.Fields("Sc_3_04").Value
                        txtSc5.Text = rs.Fields("Sc_3_05").Value
                    End If
                    If cbListino.Text = "4" Then
                        txtSc1.Text = rs.Fields("Sc_4_01").Value
                        txtSc2.Text = rs.Fields("Sc_4_02").Value
                        txtSc3.Text = rs.Fields("Sc_4_03").Value
                        txtSc4.Text = rs.Fields("Sc_4_04").Value
                        txtSc5.Text = rs.Fields("Sc_4_05").Value
                    End If

                    ' clipercaz, clipercag and clipercag1 fill the same three boxes that the
                    ' listino branches fill from Soglia, IDPos and IDCat. A DBNull value shows 0.
                    If Not IsDBNull(rs.Fields("clipercaz").Value) Then
                        txtPercAz.Text = rs.Fields("clipercaz").Value
                    Else
                        txtPercAz.Text = 0
                    End If

                    If Not IsDBNull(rs.Fields("clipercag").Value) Then
                        txtPercAg.Text = rs.Fields("clipercag").Value
                    Else
                        txtPercAg.Text = 0
                    End If

                    If Not IsDBNull(rs.Fields("clipercag1").Value) Then
                        txtPercAg1.Text = rs.Fields("clipercag1").Value
                    Else
                        txtPercAg1.Text = 0
                    End If
                End If
                ' Closing the recordset leaves cn open; it is closed by the state check after the
                ' branches.
                rs.Close()

            End If

            ' With opt1 and opt5, the work is the same as with opt1 and opt4: discounts and
            ' commissions both come from the listino row.
            If opt1.Checked = True And opt5.Checked = True Then

                SqlMySQL = "SELECT " &
                "listino.IDMag, " &
                "listino.CodiceArticolo, " &
                "listino.Descrizione, " &
                "listino.`ListinoASS`, " &
                "listino.`ListinoRIV`, " &
                "listino.`ListinoCLI`, " &
                "listino.`Quantita`, " &
                "listino.Soglia, " &
                "listino.IDpos, " &
                "listino.IDcat, " &
                "listino.Var1, " &
                "listino.Var2, " &
                "listino.Var3, " &
                "listino.Var4, " &
                "listino.`Singola unita misura`, " &
                "listino.`Codice Barre`, " &
                "listino.IDFam, " &
                "listino.Costo, " &
                "listino.IDprov, " &
                "listino.IDMan, " &
                "listino.ScontoArticolo1, " &
                "listino.ScontoArticolo2, " &
                "listino.ScontoArticolo3, " &
                "listino.ScontoArticolo4, " &
                "listino.ScontoArticolo5, " &
                "listino.`Unitadimisura`, " &
                "listino.Confezione, " &
                "listino.IDNote, " &
                "listino.Pezzatura, " &
                "listino.`Pezzatura unica`, " &
                "listino.AccettaSconto, " &
                "listino.IDMis, " &
                "listino.IDPez, " &
                "listino.`NoteArticolo`, " &
                "listino.IDColoriture, " &
                "listino.`Prezzo banco`, " &
                "listino.`Prezzo installatore`, " &
                "listino.`Coloritura unica`, " &
                "listino.`Tipo confezione`, " &
                "listino.IDschel, " &
                "listino.`Blocca sconto`, " &
                "listino.IDLin, " &
                "listino.Bloccastampa, " &
                "listino.PercIva, " &
                "listino.SubDescrizione, " &
                "listino.Imposta, " &
                "listino.DataListino1, " &
                "listino.DataListino2, " &
                "listino.moltiplicatore"

                SqlMySQL = SqlMySQL & " FROM listino"

                SqlMySQL = SqlMySQL & " WHERE  listino.idman = " & txtIDMan.Text & ncX & " order by listino.codicearticolo limit 100"

                CmdMySQL = New MySqlCommand(SqlMySQL, ConnectionMySQL)
                CmdMySQL.Parameters.AddWithValue("@codicearticolo", CodiceArticolo)
                CmdMySQL.Parameters.AddWithValue("@descrizione", Descrizione)

                '*****************************************
                Dim myReaderMySQLa As MySqlDataReader
                myReaderMySQLa = CmdMySQL.ExecuteReader()

                lblCaric.Visible = True
                Application.DoEvents()

                ' As in the other listino branches, the last matching row in codicearticolo order
                ' decides what stays in the boxes.
                Do While myReaderMySQLa.Read()

                    txtSc1.Text = myReaderMySQLa.GetString("ScontoArticolo1").ToString
                    txtSc2.Text = myReaderMySQLa.GetString("ScontoArticolo2").ToString
                    txtSc3.Text = myReaderMySQLa.GetString("ScontoArticolo3").ToString
                    txtSc4.Text = myReaderMySQLa.GetString("ScontoArticolo4").ToString
                    txtSc5.Text = myReaderMySQLa.GetString("ScontoArticolo5").ToString

                    If Not myReaderMySQLa.IsDBNull(myReaderMySQLa.GetOrdinal("Soglia")) Then
                        txtPercAz.Text = myReaderMySQLa.GetString("Soglia").ToString
                    Else
                        txtPercAz.Text = 0
                    End If

                    If Not myReaderMySQLa.IsDBNull(myReaderMySQLa.GetOrdinal("IDPos")) Then
                        txtPercAg.Text = myReaderMySQLa.GetString("IDPos").ToString
                    Else
                        txtPercAg.Text = 0
                    End If

                    If Not myReaderMySQLa.IsDBNull(myReaderMySQLa.GetOrdinal("IDCat")) Then
                        txtPercAg1.Text = myReaderMySQLa.GetString("IDCat").ToString
                    Else
                        txtPercAg1.Text = 0
                    End If

                Loop

                ' Closed before the connection is closed below.
                myReaderMySQLa.Close()

            End If

            ' ConnectionMySQL is open at this point in every path through the block. cn is open
            ' only if an opt2 branch ran, hence the state check on the next line.
            ConnectionMySQL.Close()
            If cn.State <> ADODB.ObjectStateEnum.adStateClosed Then cn.Close()

            Application.DoEvents()

            ' The loading label is hidden last, after DoEvents has let the filled fields repaint.
            lblCaric.Visible = False
            Application.DoEvents()

        End If

    End Sub

End Class
