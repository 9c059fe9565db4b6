' Imports a price list from an Excel worksheet into MySQL. Rows go to the listino table, or to
' listinoprezzinetti when a client is selected. The user picks a principal and an optional client,
' then a workbook through Button2 and the file dialog. A sheet is chosen from the list, and the
' seven mapping combos are filled with that sheet's column names. BtnOK then reads each sheet row
' through ADODB and, per row, updates a changed price or inserts a new article through
' MySqlCommand. txtIDMan and txtIDCli carry the selected keys between handlers, and FlagAnnulla
' lets btnAnnulla stop the row loop.
Imports MySql.Data.MySqlClient
Imports System.Math
Public Class frmImportExcel
    ''' <summary>
    ''' Set to True only by btnAnnulla_Click and reset to False at the start of each import; the row
    ''' loop in BtnOK_Click polls it once per row.
    ''' </summary>
    Dim FlagAnnulla As Boolean = False
    Private Sub frmImportExcel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = frmMain.Icon


        cbMandante.DataSource = TabellaMandanti
        cbMandante.DisplayMember = "RagSoc"
        cbMandante.ValueMember = "codman"
        cbMandante.SelectedIndex = cbMandante.SelectedIndex
        ' Binding a DataSource selects the first row and fires SelectedValueChanged, which copies
        ' that key into txtIDMan; resetting to -1 and clearing the text box leaves no principal
        ' preselected.
        cbMandante.SelectedIndex = -1
        txtIDMan.Text = ""

        cbCliente.DataSource = TabellaClienti
        cbCliente.DisplayMember = "RagSoc"
        cbCliente.ValueMember = "Id"
        cbCliente.SelectedIndex = -1
        ' An empty txtIDCli makes BtnOK_Click target listino; any non-empty value switches every
        ' query to listinoprezzinetti.
        txtIDCli.Text = Nothing

        AggiungiEventoFocus(Me)
        cbMandante.Focus()
    End Sub

    ''' <summary>
    ''' Clears the sheet list and every column mapping before a new workbook is chosen, so names
    ''' from a previous file cannot be reused; the workbook is read only in FileOk, which fires when
    ''' the user confirms the dialog.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        BtnChiudi.Enabled = True
        BtnOK.Enabled = True
        ComboCart.Items.Clear()
        ComboDes.Items.Clear()
        ComboCodice.Items.Clear()
        ComboPrezzo.Items.Clear()
        ComboPrezzo1.Items.Clear()
        ComboUnità.Items.Clear()
        ComboFam.Items.Clear()
        ListBoxTabelle.Items.Clear()
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "File Excel (*.xls;*.xlsx)|*.xls;*.xlsx"
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        'Da qua in poi selezioniamo le tabelle 
        txtFile.Text = OpenFileDialog1.FileName
        ' HDR=YES makes the first sheet row supply column names; each TABLE_NAME listed here is
        ' later placed inside brackets as the table name in BtnOK_Click and used to filter the
        ' column schema.
        Dim cnnOLEDB As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & txtFile.Text & ";Extended Properties=""Excel 12.0 Xml;HDR=YES"";")
        Dim dtb As DataTable
        cnnOLEDB.Open()
        dtb = cnnOLEDB.GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Tables, Nothing)
        For Each rwSheet As DataRow In dtb.Rows
            ListBoxTabelle.Items.Add(rwSheet.Item("TABLE_NAME").ToString)
        Next
        cnnOLEDB.Close()
    End Sub

    ''' <summary>
    ''' Any change of principal re-enables both buttons and restores OK in place of Annulla. On
    ''' index -1 the handler exits, so txtIDMan keeps the last key.
    ''' </summary>
    Private Sub cbMandante_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMandante.SelectedValueChanged
        BtnChiudi.Enabled = True
        BtnOK.Enabled = True
        btnAnnulla.Visible = False
        BtnOK.Visible = True
        If cbMandante.SelectedIndex < 0 Then Exit Sub
        txtIDMan.Text = cbMandante.SelectedValue.ToString
    End Sub

    Private Sub cbMandante_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMandante.SelectedIndexChanged
        ' The label is shown and hidden again at once; the DoEvents calls force the repaint in
        ' between.
        If IsNumeric(txtIDMan.Text) Then
            lblCaric.Visible = True
            Application.DoEvents()
            lblCaric.Visible = False
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Validates the selections, sizes the progress bar from a row count, and can delete the
    ''' existing list first (Ch1). Each row is then handled in one of three ways: it is skipped when
    ''' the price cell cannot be read, its price is updated when Ch2 finds the article, or it is
    ''' inserted. aggiunte and aggiornate are reported at the end.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Dim conn As New MySqlConnection
        Dim ConnExcel As New ADODB.Connection
        Dim rsxls As New ADODB.Recordset
        Dim conn2 As New ADODB.Connection
        Dim rs2 As New ADODB.Recordset
        Try
            FlagAnnulla = False
            Dim aggiunte As Integer = 0
            Dim aggiornate As Integer = 0
            If txtFile.Text = "" Then
                MsgBox("Selezionare il file da importare", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If cbMandante.SelectedIndex = -1 Then
                MsgBox("Selezionare la mandante", MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' Code, description and price are the only required mappings; the other combos fall
            ' back to defaults in the insert below.
            If ComboCodice.SelectedIndex = -1 Or ComboDes.SelectedIndex = -1 Or ComboPrezzo.SelectedIndex = -1 Then
                MsgBox("E' necessario associare codice, descrizione e prezzo", MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' These checks only show a message when the typed text is not one of the listed
            ' columns; the import still continues afterwards.
            If ComboCodice.Text <> "" And ComboCodice.Items.Contains(ComboCodice.Text) = False Then
                MsgBox("Associazione Codice non valida")
            End If
            If ComboDes.Text <> "" And ComboDes.Items.Contains(ComboDes.Text) = False Then
                MsgBox("Associazione Descrizione non valida")
            End If
            If ComboFam.Text <> "" And ComboFam.Items.Contains(ComboFam.Text) = False Then
                MsgBox("Associazione Famiglia non valida")
            End If
            If ComboCart.Text <> "" And ComboCart.Items.Contains(ComboCart.Text) = False Then
                MsgBox("Associazione Confezione non valida")
            End If
            If ComboUnità.Text <> "" And ComboUnità.Items.Contains(ComboUnità.Text) = False Then
                MsgBox("Associazione Unità non valida")
            End If
            If ComboPrezzo.Text <> "" And ComboPrezzo.Items.Contains(ComboPrezzo.Text) = False Then
                MsgBox("Associazione Prezzo non valida")
            End If
            If ComboPrezzo1.Text <> "" And ComboPrezzo1.Items.Contains(ComboPrezzo1.Text) = False Then
                MsgBox("Associazione Prezzo non valida")
            End If


            Label1.Text = 0

            'Prima di tutto mi connetto al DB
            conn.ConnectionString = strConnMySQL

            'Poi mi connetto al file excel e apro le connessioni che mi servono

            Dim StrSQL As String = ""

            ' HDR=Yes lets rsxls.Fields be indexed by the header names that the mapping combos
            ' hold.
            ConnExcel.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & OpenFileDialog1.FileName & ";Extended Properties=""Excel 8.0;HDR=Yes;"";"
            ConnExcel.Open()

            ' The count sizes the progress bar before any row is read. With 250 data rows,
            ' PB1.Maximum and Label2 become 250. Every row, including skipped ones, passes Prox
            ' once, so PB1 ends at exactly 250.
            rsxls.Open("select count(*) from [" & ListBoxTabelle.Text & "]", ConnExcel, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            PB1.Maximum = rsxls.Fields(0).Value
            Label2.Text = rsxls.Fields(0).Value
            PB1.Value = 0
            Label1.Text = 0
            ' Both buttons stay disabled during the import. They are re-enabled at the end, on
            ' cancel or on an error.
            BtnChiudi.Enabled = False
            BtnOK.Enabled = False

            Application.DoEvents()
            ' The same recordset object is reused for the row query, so the count result must be
            ' closed first.
            If rsxls.State = ADODB.ObjectStateEnum.adStateOpen Then rsxls.Close()
            rsxls.Open("select * from [" & ListBoxTabelle.Text & "]", ConnExcel, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)


            conn2.ConnectionString = strConn
            conn2.Open(strConn)



            If Ch1.Checked = True Then
                '19/12/2016 elimino il listino della mandante selezionata
                If txtIDCli.Text <> "" Then
                    StrSQL = "delete from listinoprezzinetti where idman=" & txtIDMan.Text & " AND idcli=" & txtIDCli.Text & ""
                    ' A delete returns no rows, so ADO leaves rs2 closed after running it, and rs2
                    ' can be opened again for the lookup below.
                    rs2.Open(StrSQL, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                Else
                    StrSQL = "delete from listino where idman=" & txtIDMan.Text
                    rs2.Open(StrSQL, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                End If
            End If

            If txtIDCli.Text <> "" Then
                ' The ? is an ADODB positional placeholder, filled by the single parameter
                ' appended to cmdEsiste.
                StrSQL = "select * from listinoprezzinetti where codart = ? AND idman = " & txtIDMan.Text & " AND idcli = " & txtIDCli.Text & ""
            Else
                StrSQL = "select * from listino where codicearticolo = ? AND idman = " & txtIDMan.Text & ""
            End If

            ' The parameter holds the code of the first sheet row, or an empty string for an empty
            ' sheet. The adVarChar size must be at least 1, so Math.Max gives size 4 for "A123"
            ' and size 1 for an empty code.
            Dim codiceEsiste As String = If(rsxls.EOF, "", Convert.ToString(rsxls.Fields(ComboCodice.Text).Value))
            Dim cmdEsiste As New ADODB.Command
            cmdEsiste.ActiveConnection = conn2
            cmdEsiste.CommandText = StrSQL
            cmdEsiste.Parameters.Append(cmdEsiste.CreateParameter("codart", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(codiceEsiste)), codiceEsiste))
            rs2.Open(cmdEsiste, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)



            ' The MySQL connection stays open for the whole loop; swapping OK for Annulla gives
            ' the user the only way to stop it.
            conn.Open()
            btnAnnulla.Visible = True
            BtnOK.Visible = False
            Application.DoEvents()
            aggiornate = 0
            aggiunte = 0
            While rsxls.EOF = False
                lblCaric.Visible = True
                Dim testo As String

                Dim cmdInserisci As MySqlCommand
                Dim affectedRows As Integer
                ' An empty price cell arrives as DBNull, and converting DBNull to String throws.
                ' Such rows, like rows whose mapped price column is missing, jump to Prox without
                ' a write but still advance the progress.
                Try
                    Dim testo2 As String = rsxls.Fields(ComboPrezzo.Text).Value
                Catch ex As Exception
                    GoTo Prox
                End Try
                'Se è attivo il Radio 2 controllo se il prezzo è cambiato
                testo = ""
                ' With Ch2 checked, the current stored price is looked up first. A found, non-null
                ' price leads to an update or to no change, never to an insert.
                If Ch2.Checked = True Then
                    If txtIDCli.Text <> "" Then
                        testo = "select prezzo from listinoprezzinetti where codart=@codart and idman=@idman and idcli=@idcli"
                    Else
                        testo = "select listinoass from listino where codicearticolo=@codicearticolo and idman=@idman"
                    End If

                    Dim cmdPrezzo As New MySqlCommand
                    If txtIDCli.Text <> "" Then
                        cmdPrezzo.Parameters.AddWithValue("@codart", rsxls.Fields(ComboCodice.Text).Value)
                        cmdPrezzo.Parameters.AddWithValue("@idcli", txtIDCli.Text)
                    Else
                        cmdPrezzo.Parameters.AddWithValue("@codicearticolo", rsxls.Fields(ComboCodice.Text).Value.ToString)
                    End If

                    cmdPrezzo.Parameters.AddWithValue("@idman", txtIDMan.Text)
                    cmdPrezzo.CommandText = testo
                    cmdPrezzo.Connection = conn
                    Dim num As Object
                    num = cmdPrezzo.ExecuteScalar
                    ' ExecuteScalar gives Nothing when no row matches and DBNull when the stored
                    ' price is NULL; both cases fall through to the insert below.
                    If Not IsDBNull(num) And Not IsNothing(num) Then
                        ' Se il record esiste
                        cmdPrezzo.Parameters().Clear()

                        ' The sheet price is converted with "." turned into "," before comparison.
                        ' The write-back turns "," into ".", so a cell "12,50" is stored as
                        ' "12.50". Only a differing price counts as aggiornate.
                        If num <> Convert.ToDouble(Replace(rsxls.Fields(ComboPrezzo.Text).Value, ".", ",")) Then
                            'Se il prezzo e' cambiato
                            If txtIDCli.Text <> "" Then
                                cmdPrezzo.Parameters.AddWithValue("@prezzo", Replace(rsxls.Fields(ComboPrezzo.Text).Value, ",", "."))
                                cmdPrezzo.Parameters.AddWithValue("@codart", rsxls.Fields(ComboCodice.Text).Value)

                                testo = "update listinoprezzinetti set prezzo=@prezzo where codart = @codart and idman=" & txtIDMan.Text & " and idcli=" & txtIDCli.Text & ""
                            Else
                                cmdPrezzo.Parameters.AddWithValue("@listinoass", Replace(rsxls.Fields(ComboPrezzo.Text).Value, ",", "."))
                                cmdPrezzo.Parameters.AddWithValue("@codicearticolo", rsxls.Fields(ComboCodice.Text).Value.ToString)

                                testo = "update listino set listinoass=@listinoass where codicearticolo = @codicearticolo and idman=" & txtIDMan.Text
                            End If
                            cmdPrezzo.CommandText = testo
                            cmdPrezzo.ExecuteNonQuery()
                            aggiornate += 1
                        End If
                        ' An existing article always skips the insert, whether its price changed
                        ' or not.
                        GoTo Prox
                    End If
                End If


                ' CheckBox2 changes the insert. For the client table it writes the pack size into
                ' quantita instead of confezione. For listino it adds datalistino2. moltiplicatore
                ' is always written as 1.
                testo = ""
                If txtIDCli.Text <> "" Then
                    testo = "insert into listinoprezzinetti(idman,codart,descrizione,prezzo,unitamisura,confezione,perciva,idcli) values (@idman,@codart,@descrizione,@prezzo,@unitadimisura,@quantita,@perciva,@idcli)"
                    If CheckBox2.Checked = True Then
                        testo = "insert into listinoprezzinetti(idman,codart,descrizione,prezzo,unitamisura,quantita,perciva,idcli) values (@idman,@codart,@descrizione,@prezzo,@unitadimisura,@quantita,@perciva,@idcli)"
                    End If
                Else
                    testo = "insert into listino(idman,codicearticolo, descrizione, listinoass,listinoriv,unitadimisura,quantita,perciva,famiglia,moltiplicatore) values (@idman,@codicearticolo, @descrizione, @listinoass, @listinoriv,@unitadimisura,@quantita,@perciva,@famiglia,1)"
                    If CheckBox2.Checked = True Then
                        testo = "insert into listino(idman,codicearticolo, descrizione, listinoass,listinoriv,unitadimisura,quantita,perciva,famiglia,moltiplicatore,datalistino2) values (@idman,@codicearticolo,@descrizione,@listinoass,@listinoriv,@unitadimisura,@quantita,@perciva,@famiglia,1,@datalistino2)"
                    End If
                End If


                cmdInserisci = New MySqlCommand(testo, conn)
                cmdInserisci.Parameters.AddWithValue("@idman", txtIDMan.Text)
                cmdInserisci.Parameters.AddWithValue("@descrizione", rsxls.Fields(ComboDes.Text).Value)
                If txtIDCli.Text <> "" Then
                    cmdInserisci.Parameters.AddWithValue("@codart", rsxls.Fields(ComboCodice.Text).Value)
                    cmdInserisci.Parameters.AddWithValue("@prezzo", Replace(rsxls.Fields(ComboPrezzo.Text).Value, ",", "."))
                    cmdInserisci.Parameters.AddWithValue("@idcli", txtIDCli.Text)
                Else
                    cmdInserisci.Parameters.AddWithValue("@codicearticolo", rsxls.Fields(ComboCodice.Text).Value)
                    cmdInserisci.Parameters.AddWithValue("@listinoass", Replace(rsxls.Fields(ComboPrezzo.Text).Value, ",", "."))
                    ' The second price column is used only when it is mapped and the cell is
                    ' numeric; otherwise listinoriv is 0. An unmapped family is written as an
                    ' empty string.
                    If ComboPrezzo1.SelectedIndex >= 0 Then
                        If IsNumeric(rsxls.Fields(ComboPrezzo1.Text).Value) Then
                            cmdInserisci.Parameters.AddWithValue("@listinoriv", rsxls.Fields(ComboPrezzo1.Text).Value)
                        Else
                            cmdInserisci.Parameters.AddWithValue("@listinoriv", 0)
                        End If
                    Else
                        cmdInserisci.Parameters.AddWithValue("@listinoriv", 0)
                    End If
                    If ComboFam.SelectedIndex >= 0 Then
                        cmdInserisci.Parameters.AddWithValue("@famiglia", rsxls.Fields(ComboFam.Text).Value)
                    Else
                        cmdInserisci.Parameters.AddWithValue("@famiglia", "")
                    End If
                End If

                ' Pack size defaults to 1 when unmapped, non-numeric, or unreadable. A cell
                ' holding 12 gives 12, and a cell holding text gives 1.
                If ComboCart.SelectedIndex >= 0 Then
                    Try
                        If IsNumeric(rsxls.Fields(ComboCart.Text).Value) Then
                            cmdInserisci.Parameters.AddWithValue("@quantita", rsxls.Fields(ComboCart.Text).Value)
                        Else
                            cmdInserisci.Parameters.AddWithValue("@quantita", 1)
                        End If
                    Catch ex As Exception
                        cmdInserisci.Parameters.AddWithValue("@quantita", 1)
                    End Try
                Else
                    cmdInserisci.Parameters.AddWithValue("@quantita", 1)
                End If

                If txtIDCli.Text <> "" Then
                    ' AndAlso keeps the comparison with "" from running on a DBNull cell. An empty
                    ' or null unit becomes "PZ", the same in both branches.
                    If ComboUnità.SelectedIndex >= 0 AndAlso Not IsDBNull(rsxls.Fields(ComboUnità.Text).Value) Then
                        If rsxls.Fields(ComboUnità.Text).Value <> "" Then
                            cmdInserisci.Parameters.AddWithValue("@unitadimisura", rsxls.Fields(ComboUnità.Text).Value)
                        Else
                            cmdInserisci.Parameters.AddWithValue("@unitadimisura", "PZ")
                        End If
                    Else
                        cmdInserisci.Parameters.AddWithValue("@unitadimisura", "PZ")
                    End If
                Else
                    If ComboUnità.SelectedIndex >= 0 AndAlso Not IsDBNull(rsxls.Fields(ComboUnità.Text).Value) Then
                        If rsxls.Fields(ComboUnità.Text).Value <> "" Then
                            cmdInserisci.Parameters.AddWithValue("@unitadimisura", rsxls.Fields(ComboUnità.Text).Value)
                        Else
                            cmdInserisci.Parameters.AddWithValue("@unitadimisura", "PZ")
                        End If
                    Else
                        cmdInserisci.Parameters.AddWithValue("@unitadimisura", "PZ")
                    End If
                    ' Exactly one of "1" or "0" is added for @datalistino2, following CheckBox2,
                    ' and only in the listino branch.
                    If CheckBox2.Checked = True Then
                        cmdInserisci.Parameters.AddWithValue("@datalistino2", "1")
                    End If
                    If CheckBox2.Checked = False Then
                        cmdInserisci.Parameters.AddWithValue("@datalistino2", "0")
                    End If
                End If
                ' The same VAT percentage from txtPercIva is applied to every inserted row.
                cmdInserisci.Parameters.AddWithValue("@perciva", txtPercIva.Text)

                ' Any insert failure leaves the loop for the outer Catch, ending the whole import.
                ' No transaction is used here, so rows already written stay in place.
                affectedRows = cmdInserisci.ExecuteNonQuery()
                aggiunte += 1
' All three per-row outcomes meet here, so progress and the cancel check run once per sheet row.
Prox:
                PB1.Value = PB1.Value + 1
                Label1.Text = PB1.Value & " / "
                Application.DoEvents()
                ' The DoEvents just above lets a click on btnAnnulla run and set the flag. The
                ' current row is finished before stopping, and Exit Sub still runs the Finally
                ' block that closes the connections.
                If FlagAnnulla Then
                    MsgBox("Operazione interrotta", MsgBoxStyle.Exclamation)
                    BtnChiudi.Enabled = True
                    BtnOK.Enabled = True
                    BtnOK.Visible = True
                    btnAnnulla.Visible = False
                    Exit Sub
                End If
                Application.DoEvents()
                ' Advancing here is what ends the loop at EOF; every path through the row reaches
                ' this MoveNext.
                rsxls.MoveNext()
            End While
            lblCaric.Visible = False
            MsgBox("Importazione terminata !" & vbNewLine &
                   "Articoli aggiunti: " & aggiunte & vbNewLine &
                   "Articoli aggiornati: " & aggiornate, MsgBoxStyle.Information)

            BtnChiudi.Enabled = True
            BtnOK.Enabled = True
            BtnOK.Visible = True
            btnAnnulla.Visible = False

            If ConnExcel.State = ADODB.ObjectStateEnum.adStateOpen Then ConnExcel.Close()
            If conn.State = ConnectionState.Open Then conn.Close()
        Catch ex As Exception
            ' The error text is shown and the buttons are restored, but the counts of added and
            ' updated rows are not reported.
            MessageBox.Show(ex.Message)
            BtnChiudi.Enabled = True
            BtnOK.Enabled = True
            BtnOK.Visible = True
            btnAnnulla.Visible = False
        Finally
            ' Each object is closed only if its State shows it open. Early validation exits and
            ' errors thrown before a connection opened also pass here without trying to close
            ' unopened objects.
            If rs2.State = ADODB.ObjectStateEnum.adStateOpen Then rs2.Close()
            If rsxls.State = ADODB.ObjectStateEnum.adStateOpen Then rsxls.Close()
            If conn2.State = ADODB.ObjectStateEnum.adStateOpen Then conn2.Close()
            If ConnExcel.State = ADODB.ObjectStateEnum.adStateOpen Then ConnExcel.Close()
            If conn.State = ConnectionState.Open Then conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the column names of the selected sheet into all seven mapping combos. A previous
    ''' sheet's mappings are cleared first. Any error, such as no file yet, is shown and leaves the
    ''' combos empty.
    ''' </summary>
    Private Sub ListBoxTabelle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxTabelle.SelectedIndexChanged
        ComboCart.Items.Clear()
        ComboDes.Items.Clear()
        ComboCodice.Items.Clear()
        ComboPrezzo.Items.Clear()
        ComboPrezzo1.Items.Clear()
        ComboUnità.Items.Clear()
        ComboFam.Items.Clear()
        lblColonne.Text = ""
        Try
            Dim cnnOLEDB As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & OpenFileDialog1.FileName & ";Extended Properties=""Excel 8.0;HDR=Yes;"";")
            Dim dtb As DataTable
            cnnOLEDB.Open()
            ' In the Columns restriction array the third element is the table name, so only the
            ' selected sheet's columns are returned.
            dtb = cnnOLEDB.GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Columns, New Object() {Nothing, Nothing, ListBoxTabelle.Text})
            ' Sorting by ORDINAL_POSITION lists columns in the sheet's left-to-right order rather
            ' than the provider's default order.
            dtb.DefaultView.Sort = "ORDINAL_POSITION ASC"
            dtb = dtb.DefaultView.ToTable
            For i As Integer = 0 To dtb.Rows.Count - 1
                ComboCodice.Items.Add(dtb.Rows(i)("COLUMN_NAME").ToString)
                ComboCart.Items.Add(dtb.Rows(i)("COLUMN_NAME").ToString)
                ComboDes.Items.Add(dtb.Rows(i)("COLUMN_NAME").ToString)
                ComboUnità.Items.Add(dtb.Rows(i)("COLUMN_NAME").ToString)
                ComboPrezzo.Items.Add(dtb.Rows(i)("COLUMN_NAME").ToString)
                ComboPrezzo1.Items.Add(dtb.Rows(i)("COLUMN_NAME").ToString)
                ComboFam.Items.Add(dtb.Rows(i)("COLUMN_NAME").ToString)
            Next
            cnnOLEDB.Close()

            ' All seven combos receive the same names, so ComboCodice's count is the sheet's
            ' column count.
            lblColonne.Text = "Colonne: " & ComboCodice.Items.Count
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BtnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChiudi.Click
        Me.Close()
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        ' Only sets the flag; the row loop in BtnOK_Click checks it after its own DoEvents and
        ' does the stopping and cleanup.
        FlagAnnulla = True
        Application.DoEvents()
    End Sub

    Private Sub cbCliente_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCliente.SelectedIndexChanged
        ' Mirrors cbMandante_SelectedIndexChanged for the client key.
        If IsNumeric(txtIDCli.Text) Then
            lblCaric.Visible = True
            Application.DoEvents()
            lblCaric.Visible = False
            Application.DoEvents()
        End If
    End Sub

    Private Sub cbCliente_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCliente.SelectedValueChanged
        BtnChiudi.Enabled = True
        BtnOK.Enabled = True
        btnAnnulla.Visible = False
        BtnOK.Visible = True
        ' Selecting a client makes the import target listinoprezzinetti. An index of -1 exits
        ' before this line, so txtIDCli keeps the previous key.
        If cbCliente.SelectedIndex < 0 Then Exit Sub
        txtIDCli.Text = cbCliente.SelectedValue.ToString
    End Sub


End Class
