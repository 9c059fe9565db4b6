' Lists principal records from the mandanti table in a grid and opens a detail card to view,
' create, edit, save or delete one. CaricaMandanti turns the search boxes into extra WHERE clauses
' and refills GridOperatori. A double click passes the id in column 0 to ApriScheda, which clears
' the card, loads the row, and colours two buttons by whether related tabtrasporti and listino
' rows exist. The list groups and the Mandante panel sit at the same position, so visibility
' decides which mode shows. Azionecorrente, Button7's caption and the enabled state of Button2,
' Button6 and Button13 carry the current new, edit or delete mode between handlers.
Partial Public Class frmMandanti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles backslashes and then single quotes so the text can sit inside a single-quoted SQL
    ''' literal; for example O'Neil\x becomes O''Neil\\x. A Nothing argument throws, because Replace
    ''' is called on it.
    ''' </summary>
    Private Function TestoSql(ByVal testo As String) As String
        Return testo.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Rebuilds the whole grid on every call from load, each keystroke in txtCerca, cmdCerca and
    ''' Button7. Each call opens and closes its own connection.
    ''' </summary>
    Private Sub CaricaMandanti()

        ' Kept so the cursor in use before the query comes back at the end.
        Dim precedente As Cursor = Cursor.Current

        Cursor.Current = Cursors.WaitCursor

        GroupBox2.Visible = True
        GroupBox3.Visible = True

        ' Cleared first so a repeated search replaces the rows instead of appending to them.
        GridOperatori.Rows.Clear()

        Dim cn As ADODB.Connection
        Dim rs As ADODB.Recordset

        cn = New ADODB.Connection
        rs = New ADODB.Recordset

        cn.Open(strConn)

        ' Starts empty, and each filled box appends a clause that begins with " and", so the
        ' clauses chain after the fixed "where 1" in any combination.
        Dim StringaRiceca As String = ""

        If txtCerca.Text <> "" Then

            StringaRiceca = " and RagSoc like '%" & SPQ(txtCerca.Text) & "%'"

        Else

        End If
        If txtCerca1.Text <> "" Then

            ' Wrapped in % on both sides, so this is a contains match; typing 123 adds " and
            ' ParIva like '%123%'".
            StringaRiceca = StringaRiceca & " and ParIva like '%" & TestoSql(txtCerca1.Text) & "%'"

        Else

        End If
        If txtCerca2.Text <> "" Then

            StringaRiceca = StringaRiceca & " and codman like '%" & TestoSql(txtCerca2.Text) & "%'"

        Else

        End If
        If txtCerca3.Text <> "" Then

            StringaRiceca = StringaRiceca & " and codcap like '%" & TestoSql(txtCerca3.Text) & "%'"

        Else

        End If
        If txtCerca4.Text <> "" Then

            StringaRiceca = StringaRiceca & " and ccitta like '%" & TestoSql(txtCerca4.Text) & "%'"

        Else

        End If
        If txtCerca5.Text <> "" Then

            ' Only a leading % is used here, so the province must end with the typed text.
            StringaRiceca = StringaRiceca & " and provin like '%" & TestoSql(txtCerca5.Text) & "'"

        Else

        End If
        If txtNazioneR.Text <> "" Then

            ' The nation is an equality test, not a pattern; txtNazioneR is upper-cased when it
            ' validates.
            StringaRiceca = StringaRiceca & " and nazione = '" & TestoSql(txtNazioneR.Text) & "'"

        Else

        End If

        ' "where 1" lets every optional clause start with "and". With 123 in txtCerca1 and IT in
        ' txtNazioneR the text is "select * from mandanti where 1  and ParIva like '%123%' and
        ' nazione = 'IT' order by RagSoc".
        Dim sqlmandanti As String = "select * from mandanti where 1 " & StringaRiceca & " order by RagSoc"

        rs.Open(sqlmandanti, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' With no rows the grid stays empty, and the header colouring and first-row selection
        ' below are skipped.
        If rs.EOF Then

            MsgBox("ATTENZIONE ! - Nessuna Mandante presente in archivio.", MsgBoxStyle.Information)

        Else

            ' Indexes 0 to 10 are used here and by the Rows.Add below, so the grid must define at
            ' least eleven columns.
            GridOperatori.Columns(0).HeaderCell.Style.BackColor = Color.Yellow
            GridOperatori.Columns(1).HeaderCell.Style.BackColor = Color.Yellow
            GridOperatori.Columns(2).HeaderCell.Style.BackColor = Color.Yellow
            GridOperatori.Columns(3).HeaderCell.Style.BackColor = Color.Yellow
            GridOperatori.Columns(4).HeaderCell.Style.BackColor = Color.Yellow
            GridOperatori.Columns(5).HeaderCell.Style.BackColor = Color.Yellow
            GridOperatori.Columns(6).HeaderCell.Style.BackColor = Color.Yellow
            GridOperatori.Columns(7).HeaderCell.Style.BackColor = Color.Yellow
            GridOperatori.Columns(8).HeaderCell.Style.BackColor = Color.Yellow
            GridOperatori.Columns(9).HeaderCell.Style.BackColor = Color.Yellow
            GridOperatori.Columns(10).HeaderCell.Style.BackColor = Color.Yellow

            Do While Not rs.EOF

                ' The argument order fixes the column layout: id goes in column 0, which the
                ' double click and Button7 read back. A NULL field becomes an empty string through
                ' DBNull's ToString.
                GridOperatori.Rows.Add(rs.Fields("id").Value.ToString(),
                                       rs.Fields("RagSoc").Value.ToString(),
                                    rs.Fields("indiri").Value.ToString(),
                                    rs.Fields("codcap").Value.ToString(),
                                    rs.Fields("ccitta").Value.ToString(),
                                    rs.Fields("provin").Value.ToString(),
                                    rs.Fields("pariva").Value.ToString(),
                                    rs.Fields("codfis").Value.ToString(),
                                    rs.Fields("telef1").Value.ToString(),
                                    rs.Fields("telef2").Value.ToString(),
                                    rs.Fields("email").Value.ToString())

                ' The height is set on the last row, which is the one just added.
                GridOperatori.Rows(GridOperatori.Rows.Count - 1).Height = 30
                rs.MoveNext()


            Loop

            ' Only reached when at least one row was added, so cell (0, 0) exists.
            GridOperatori.ClearSelection()
            GridOperatori(0, 0).Selected = True
            ' Counts the grid rows, one for each record read.
            NB.Text = "Numero Mandanti: " & GridOperatori.Rows.Count

        End If

        ' Both the empty and the filled branch reach this point, so the recordset and connection
        ' are closed either way.
        rs.Close()
        cn.Close()

        Cursor.Current = precedente

    End Sub
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs)

        Me.Close()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Runs on every close, including the one from Button1, so the start form's principal table is
    ''' reloaded after changes made here.
    ''' </summary>
    Private Sub frmMandanti_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        frmAvvio.CaricaTabellaMandanti()

    End Sub

    ''' <summary>
    ''' Sets up the form. The card and GroupBox2 are placed at the same point (1, 112) so that they
    ''' overlap.
    ''' </summary>
    Private Sub frmMandanti_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        AggiungiEventoFocus(Me)

        Mandante.Top = 1
        Mandante.Left = 112

        GroupBox2.Top = 1
        GroupBox2.Left = 112

        Mandante.BringToFront()

        Button3.Height = 42
        Button3.Width = 135
        Button3.Left = 1057


        ' The two DaBordero tests are exclusive. When it is false the list loads; when it is true
        ' a blank card opens for entry with the focus on the company name.
        If Not DaBordero Then
            CaricaMandanti()
        End If

        If DaBordero Then
            txtRagSoc.Tag = ""
            GroupBox2.Visible = False
            Mandante.Visible = True
            Mandante.BringToFront()
            txtRagSoc.Focus()
        End If

        ' These handlers are attached on each load and filter what may be typed into the decimals
        ' and minimum-order boxes.
        AddHandler txtNumDec.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtMinOrd.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma

    End Sub

    ''' <summary>
    ''' Clears the card, then loads one principal by id into it, then switches the form to card
    ''' mode. The clearing matters because several fields below are assigned only when the column is
    ''' not NULL and would otherwise keep the previous principal's values.
    ''' </summary>
    Public Sub ApriScheda(ByVal IDMandante As Integer)

        SvuotaCampiFormMandanti()


        Dim cn As ADODB.Connection
        Dim rs As ADODB.Recordset
        Dim sql As String

        cn = New ADODB.Connection
        rs = New ADODB.Recordset

        cn.ConnectionString = strConn
        cn.Open()

        ' The id is an Integer, so it is concatenated without quotes.
        sql = "select * from mandanti where id =" & IDMandante

        rs.Open(sql, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' When the id matches no row the card still opens, with the fields left empty by the
        ' clearing above.
        If Not rs.EOF Then

            Button3.Enabled = True

            txtIDMandante.Text = rs.Fields("id").Value
            txtRagSoc.Text = rs.Fields("RagSoc").Value

            If Not IsDBNull(rs.Fields("Indiri").Value) Then
                txtIndirizzo.Text = rs.Fields("Indiri").Value
            End If

            ' A NULL nation defaults to IT. txtNaz1 below is filled from the same column with the
            ' same default.
            If Not IsDBNull(rs.Fields("nazione").Value) Then
                txtNaz.Text = rs.Fields("nazione").Value
            Else
                txtNaz.Text = "IT"
            End If

            If Not IsDBNull(rs.Fields("provin").Value) Then
                txtProv.Text = rs.Fields("provin").Value
            Else
                txtProv.Text = ""
            End If

            If Not IsDBNull(rs.Fields("codcap").Value) Then
                txtCap.Text = rs.Fields("codcap").Value
            Else
                txtCap.Text = ""
            End If

            If Not IsDBNull(rs.Fields("ccitta").Value) Then
                txtCitta.Text = rs.Fields("ccitta").Value
            Else
                txtCitta.Text = ""
            End If

            If Not IsDBNull(rs.Fields("telef1").Value) Then
                txtTelefono1.Text = rs.Fields("telef1").Value
            Else
                txtTelefono1.Text = ""
            End If

            If Not IsDBNull(rs.Fields("telef2").Value) Then
                txtTelefono2.Text = rs.Fields("telef2").Value
            Else
                txtTelefono2.Text = ""
            End If

            If Not IsDBNull(rs.Fields("numfax").Value) Then
                txtNumFat.Text = rs.Fields("numfax").Value
            Else
                txtNumFat.Text = ""
            End If

            If Not IsDBNull(rs.Fields("email").Value) Then
                txtEmail.Text = rs.Fields("email").Value
            Else
                txtEmail.Text = ""
            End If

            If Not IsDBNull(rs.Fields("CodFis").Value) Then
                txtCodFis.Text = rs.Fields("CodFis").Value
            Else
                txtCodFis.Text = ""
            End If

            If Not IsDBNull(rs.Fields("nazione").Value) Then
                txtNaz1.Text = rs.Fields("nazione").Value
            Else
                txtNaz1.Text = "IT"
            End If

            If Not IsDBNull(rs.Fields("ParIva").Value) Then
                txtParIva.Text = rs.Fields("ParIva").Value
            Else
                txtParIva.Text = ""
            End If

            If Not IsDBNull(rs.Fields("emailpec").Value) Then
                txtEmailPec.Text = rs.Fields("emailpec").Value
            Else
                txtEmailPec.Text = ""
            End If

            If Not IsDBNull(rs.Fields("sedeoperativa").Value) Then
                txtSedeOperativa.Text = rs.Fields("sedeoperativa").Value
            End If

            If Not IsDBNull(rs.Fields("iban").Value) Then
                txtIban.Text = rs.Fields("iban").Value
            End If
            If Not IsDBNull(rs.Fields("Interl").Value) Then
                txtInterlocutore.Text = rs.Fields("Interl").Value
            End If
            If Not IsDBNull(rs.Fields("Interlocutore2").Value) Then
                txtInterlocutore2.Text = rs.Fields("Interlocutore2").Value
            End If
            If Not IsDBNull(rs.Fields("sito").Value) Then
                txtSitoInternet.Text = rs.Fields("sito").Value
            End If

            If Not IsDBNull(rs.Fields("impminord").Value) Then
                ' Shown with two decimals in the current culture, so 1500 becomes 1,500.00 or
                ' 1.500,00 depending on the regional settings.
                txtMinOrd.Text = Format(Convert.ToDouble(rs.Fields("impminord").Value), "N2")
            End If
            If Not IsDBNull(rs.Fields("decimali").Value) Then
                txtNumDec.Text = rs.Fields("decimali").Value
            End If
            If Not IsDBNull(rs.Fields("ggconsegna").Value) Then
                txtGGConsegna.Text = rs.Fields("ggconsegna").Value
            End If
            If Not IsDBNull(rs.Fields("CU").Value) Then
                txtCU.Text = rs.Fields("CU").Value
            End If

            If Not IsDBNull(rs.Fields("note").Value) Then
                txtNote.Text = rs.Fields("note").Value
            End If

            If Not IsDBNull(rs.Fields("DataInizRap").Value) Then
                txtDataInizio.Text = rs.Fields("DataInizRap").Value
            End If

            If Not IsDBNull(rs.Fields("DataFineRap").Value) Then
                txtDataFine.Text = rs.Fields("DataFineRap").Value
            End If

            ' A NULL TC column shows as NO.
            If Not IsDBNull(rs.Fields("TC").Value) Then
                txtTaglieEColori.Text = rs.Fields("TC").Value
            Else
                txtTaglieEColori.Text = "NO"
            End If

            If Not IsDBNull(rs.Fields("ultord").Value) Then
                cbModOrd.Text = rs.Fields("ultord").Value
            Else
                cbModOrd.Text = ""
            End If

        End If


        ' Closed before the two checks, each of which opens its own connection.
        rs.Close()
        cn.Close()

        ' These checks use the requested id, so an id with no row simply finds nothing for
        ' either of them.
        EsistonoTrasporti(IDMandante)
        EsisteListino(IDMandante)

        ' Card mode: the list groups are hidden, and Button7 is set to delete rather than cancel.
        Mandante.Visible = True
        Mandante.BringToFront()

        GroupBox2.Visible = False
        GroupBox3.Visible = False

        Button7.Enabled = True
        Button7.Text = "Elimina"
        Button13.Enabled = True

    End Sub

    ''' <summary>
    ''' Reloads on every change of the text, so each typed character runs a full query.
    ''' </summary>
    Private Sub txtCerca_TextChanged_1(sender As System.Object, e As System.EventArgs) Handles txtCerca.TextChanged

        CaricaMandanti()


    End Sub

    ''' <summary>
    ''' Empties the card's text boxes and dates and unchecks both check boxes. Assigning Nothing to
    ''' a TextBox's Text leaves it as an empty string.
    ''' </summary>
    Private Sub SvuotaCampiFormMandanti()

        txtIDMandante.Text = Nothing
        txtRagSoc.Text = Nothing

        txtNaz.Text = Nothing
        txtEmail.Text = Nothing

        txtNote.Text = Nothing
        txtIndirizzo.Text = Nothing

        txtCap.Text = Nothing
        txtCitta.Text = Nothing
        txtProv.Text = Nothing

        txtNumFat.Text = Nothing
        txtTelefono1.Text = Nothing
        txtTelefono2.Text = Nothing

        txtCodFis.Text = Nothing
        txtNaz1.Text = Nothing
        txtParIva.Text = Nothing

        txtEmailPec.Text = Nothing

        txtIban.Text = Nothing

        txtInterlocutore.Text = Nothing
        txtInterlocutore2.Text = Nothing

        txtGGConsegna.Text = Nothing
        txtCU.Text = Nothing
        txtNumDec.Text = Nothing
        txtMinOrd.Text = Nothing

        txtSitoInternet.Text = Nothing
        txtNote.Text = Nothing

        CheckBox1.Checked = False
        CheckBox2.Checked = False

        txtDataI.Text = Nothing
        txtDataC.Text = Nothing
        txtDataInizio.Text = Nothing
        txtDataFine.Text = Nothing

        txtTaglieEColori.Text = Nothing

    End Sub


    ''' <summary>
    ''' True when at least one listino row has this idman. Button3 turns GreenYellow when one exists
    ''' and LightGray when none does; ApriScheda ignores the returned value.
    ''' </summary>
    Private Function EsisteListino(ByVal IDMandante As Integer) As Boolean

        Dim _Esiste As Boolean = True

        Dim cn As ADODB.Connection
        Dim rs As ADODB.Recordset
        Dim sql As String = ""

        cn = New ADODB.Connection
        rs = New ADODB.Recordset

        cn.ConnectionString = strConn
        cn.Open()

        sql = "select * from listino where idman =" & IDMandante

        rs.Open(sql, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If rs.EOF Then
            _Esiste = False
        End If

        Button3.BackColor = Color.GreenYellow

        If _Esiste Then
            Button3.BackColor = Color.GreenYellow
        Else
            Button3.BackColor = Color.LightGray
        End If

        rs.Close()
        cn.Close()

        Return _Esiste

    End Function


    ''' <summary>
    ''' Same check as EsisteListino, but against tabtrasporti, and it colours the Trasporti button
    ''' instead.
    ''' </summary>
    Private Function EsistonoTrasporti(ByVal IDMandante As Integer) As Boolean

        Dim _Esiste As Boolean = True

        Dim cn As ADODB.Connection
        Dim rs As ADODB.Recordset
        Dim sql As String = ""

        Dim precedente As Cursor = Cursor.Current

        Cursor.Current = Cursors.WaitCursor

        cn = New ADODB.Connection
        rs = New ADODB.Recordset

        cn.ConnectionString = strConn
        cn.Open()

        sql = "select * from tabtrasporti where idman =" & IDMandante & " ORDER BY vettore"

        rs.Open(sql, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If rs.EOF Then
            _Esiste = False
        End If

        Trasporti.BackColor = Color.GreenYellow

        If _Esiste Then
            Trasporti.BackColor = Color.GreenYellow
        Else
            Trasporti.BackColor = Color.LightGray
        End If

        rs.Close()
        cn.Close()

        Return _Esiste

    End Function

    ''' <summary>
    ''' Suggests IT when the nation box is entered empty.
    ''' </summary>
    Private Sub txtNaz_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtNaz.GotFocus

        If txtNaz.Text = Nothing Then
            txtNaz.Text = "IT"
        End If

    End Sub

    ''' <summary>
    ''' Copies the nation into txtNaz1 only when that box is empty, so a value typed there by hand
    ''' is kept.
    ''' </summary>
    Private Sub txtNaz_LostFocus(sender As System.Object, e As System.EventArgs) Handles txtNaz.LostFocus

        If txtNaz1.Text = Nothing Then
            txtNaz1.Text = txtNaz.Text
        End If

    End Sub

    Private Sub Button3_Click_1(sender As System.Object, e As System.EventArgs)

        Me.Close()

    End Sub

    ''' <summary>
    ''' Works as a back or exit button. From the list it refreshes the start form and closes; from
    ''' the card it returns to the list and clears the main contact fields.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        If GroupBox2.Visible Then

            frmAvvio.CaricaTabellaMandanti()

            Me.Close()

        Else

            GroupBox2.Visible = True
            GroupBox3.Visible = True

            Mandante.Visible = False

            Articoli.Visible = False

            txtRagSoc.Text = ""
            txtNaz.Text = ""
            txtEmail.Text = ""
            txtNote.Text = ""
            txtIndirizzo.Text = ""
            txtCap.Text = ""
            txtCitta.Text = ""
            txtProv.Text = ""
            txtNumFat.Text = ""
            txtTelefono1.Text = ""
            txtTelefono2.Text = ""

        End If

        If Not Button6.Enabled Then
            Button6.Enabled = True
        End If

        ' Resets the mode so the title below reverts to the plain list caption.
        Azionecorrente = ""

        Me.Text = "Elenco - Mandanti"
        If Azionecorrente <> "" Then
            Me.Text = Me.Text & " - " & Azionecorrente
        End If

    End Sub

    ''' <summary>
    ''' Starts a new principal. Disabling Button6 blocks a second start, and Button7 becomes Annulla
    ''' so that it cancels instead of deleting. Button1 later restores Button6 and the title.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click

        SvuotaCampiFormMandanti()

        GroupBox2.Visible = False
        Mandante.Visible = True

        Mandante.BringToFront()
        txtRagSoc.Focus()

        Button2.Enabled = True
        Button6.Enabled = False
        Azionecorrente = "NUOVA"
        Button7.Text = "Annulla"

        Me.Text = Me.Text & " - " & Azionecorrente

    End Sub

    Private Sub txtNazioneR_Validated(sender As Object, e As EventArgs) Handles txtNazioneR.Validated
        txtNazioneR.Text = UCase(txtNazioneR.Text)
    End Sub

    ''' <summary>
    ''' Column 0 holds the id written by CaricaMandanti; CInt throws if that cell is not numeric.
    ''' </summary>
    Private Sub GridOperatori_DoubleClick(sender As Object, e As EventArgs) Handles GridOperatori.DoubleClick
        If GridOperatori.CurrentRow Is Nothing Then Exit Sub
        ApriScheda(CInt(GridOperatori.CurrentRow.Cells(0).Value))
    End Sub

    ''' <summary>
    ''' Hides the card so the refreshed list is what the user sees.
    ''' </summary>
    Private Sub cmdCerca_Click(sender As Object, e As EventArgs) Handles cmdCerca.Click
        If Mandante.Visible = True Then
            Mandante.Visible = False
        End If
        CaricaMandanti()
    End Sub

    ''' <summary>
    ''' Edit mode. The fields are not cleared, so the values ApriScheda loaded stay in place for
    ''' editing.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Mandante.Visible = True
        Mandante.BringToFront()
        GroupBox2.Visible = False
        txtRagSoc.Focus()
        Button7.Enabled = True
        Button13.Enabled = False
        Button2.Enabled = True
        Azionecorrente = "Modifica"
    End Sub

    ''' <summary>
    ''' Saves the card: a new principal when no id is shown, else the opened one; then back to the list.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The company name is the only required field; without it nothing is written.
        If txtRagSoc.Text = "" Then
            MsgBox("Inserire almeno la ragione sociale !", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        cn.Open(strConn)
        ' Val turns an empty id box into 0, so a new card looks up 0. When no row matches, AddNew
        ' below starts a new record instead of editing.
        rs.Open(ComandoSql(cn, "select * from mandanti where codman = ?", CInt(Val(txtIDMandante.Text))), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF Then
            rs.AddNew()
        End If
        ' Mid keeps at most the first 100 characters of the name.
        rs!RagSoc = Mid(txtRagSoc.Text, 1, 100)
        rs!Indiri = txtIndirizzo.Text
        rs!nazione = txtNaz.Text
        rs!provin = txtProv.Text
        rs!codcap = txtCap.Text
        rs!ccitta = txtCitta.Text
        rs!telef1 = txtTelefono1.Text
        rs!telef2 = txtTelefono2.Text
        rs!numfax = txtNumFat.Text
        rs!email = txtEmail.Text
        rs!CodFis = txtCodFis.Text
        rs!ParIva = txtParIva.Text
        rs!emailpec = txtEmailPec.Text
        rs!sedeoperativa = txtSedeOperativa.Text
        rs!iban = txtIban.Text
        rs!Interl = txtInterlocutore.Text
        rs!Interlocutore2 = txtInterlocutore2.Text
        rs!sito = txtSitoInternet.Text
        rs!impminord = txtMinOrd.Text
        rs!decimali = txtNumDec.Text
        rs!ggconsegna = txtGGConsegna.Text
        rs!CU = txtCU.Text
        rs!note = txtNote.Text
        rs!DataInizRap = txtDataInizio.Text
        rs!DataFineRap = txtDataFine.Text
        rs!TC = txtTaglieEColori.Text
        rs!ultord = cbModOrd.Text
        ' Writes the pending change, whether it is the added row or the edited one.
        rs.UpdateBatch()
        rs.Close()
        cn.Close()

        MsgBox("OK - Mandante Salvata.", MsgBoxStyle.Information)

        ' Returns to list mode without reloading the grid, so the grid still shows the rows from
        ' the last search.
        Mandante.Visible = False
        GroupBox2.Visible = True
        GroupBox3.Visible = True
        SvuotaCampiFormMandanti()
        Button2.Enabled = False
        Button6.Enabled = True
        Button7.Text = "Elimina"
    End Sub

    ''' <summary>
    ''' Button7's caption selects its role. Annulla asks before abandoning a new entry; otherwise it
    ''' deletes after confirmation. Both paths then reset to list mode and reload the grid.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        If Button7.Text = "Annulla" Then
            If MsgBox("Annullare l'inserimento della mandante ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
            Button7.Text = "Elimina"
        Else
            ' With no card open, the principal chosen in the list is deleted.
            Dim IDMandante As String = txtIDMandante.Text
            Dim RagSoc As String = txtRagSoc.Text
            ' With no card open, the id and name come from column 0 and column 1 of the current
            ' grid row.
            If IDMandante = "" Then
                IDMandante = GridOperatori.CurrentRow.Cells(0).Value
                RagSoc = GridOperatori.CurrentRow.Cells(1).Value
            End If
            If MsgBox("Sei Sicuro di cancellare la mandante " & RagSoc & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
            ' The text id is converted with CInt, so a non-numeric value throws before any delete
            ' runs.
            EseguiSql("DELETE FROM mandanti WHERE codman = ?", CInt(IDMandante))
            MsgBox("OK - Mandante Cancellata.", MsgBoxStyle.Information)
        End If
        ' Shared by cancel and delete: the card is cleared, the list is shown again, and the rows
        ' are reloaded so a deleted principal disappears from the grid.
        SvuotaCampiFormMandanti()
        Mandante.Visible = False
        GroupBox2.Visible = True
        GroupBox3.Visible = True
        Button2.Enabled = False
        Button6.Enabled = True
        CaricaMandanti()
    End Sub

End Class
