' Code for the collections form: it loads the lookup lists, switches the form between the list
' view and the entry panels, and reads or writes ADODB records. Every database routine opens its
' own connection from strConn and closes it before returning. Values are put into SQL text through
' ValoreSql. The methods share module-level state: the client, principal and agent tables,
' TipoOperatore, IDAgente, AzioneCorrente and TotIncasso. They also share the form's text boxes,
' which carry IDs such as txtIDMan and txtIDRiga from one step to the next.
Imports ADODB
Partial Public Class frmIncassi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds the three entry combos and their three "R" counterparts, applies the agent
    ''' restriction, fills the list and attaches the numeric key filters to the amount boxes.
    ''' </summary>
    Private Sub FrmIncassi_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' Metodo utilizzato per tenere presente il TextBox che ha l'attenzione
        AggiungiEventoFocus(Me)

        ' DisplayMember and ValueMember are taken from the column objects here. The other combos
        ' use literal names. SelectedIndex = -1 leaves every combo with no selection, so an ID box
        ' stays empty until the user picks an entry.
        cbCliente.DisplayMember = TabellaClienti.Columns("RagSoc").ToString
        cbCliente.ValueMember = TabellaClienti.Columns("id").ToString
        cbCliente.DataSource = TabellaClienti
        cbCliente.SelectedIndex = -1
        txtIDCli.Text = ""
        txtIDCli.Tag = "OK"

        cbMandante.DataSource = TabellaMandanti
        cbMandante.DisplayMember = "RagSoc"
        cbMandante.ValueMember = "codman"
        cbMandante.SelectedIndex = -1
        txtIDMan.Text = ""


        cbAgente.DataSource = TabellaAgenti
        cbAgente.DisplayMember = "RagSoc"
        cbAgente.ValueMember = "codage"
        cbAgente.SelectedIndex = -1
        txtIDAge.Text = ""


        ' The R combos get copies because WinForms shares one CurrencyManager per data source
        ' within a form. Binding the same table twice would make choosing a client in one combo
        ' move the other.
        Dim TabClienti As DataTable = TabellaClienti.Copy
        Dim TabMandanti As DataTable = TabellaMandanti.Copy
        Dim TabAgenti As DataTable = TabellaAgenti.Copy

        cbClienteR.DataSource = TabClienti
        cbClienteR.DisplayMember = "RagSoc"
        cbClienteR.ValueMember = "id"
        cbClienteR.SelectedIndex = -1

        cbMandanteR.DataSource = TabMandanti
        cbMandanteR.DisplayMember = "RagSoc"
        cbMandanteR.ValueMember = "codman"
        cbMandanteR.SelectedIndex = -1

        cbAgenteR.DataSource = TabAgenti
        cbAgenteR.DisplayMember = "RagSoc"
        cbAgenteR.ValueMember = "codage"
        cbAgenteR.SelectedIndex = -1


        ' When the operator is an agent, both agent combos are fixed to that agent's ID and
        ' disabled, so the choice cannot be changed.
        If TipoOperatore = "Ag" Then
            cbAgente.SelectedValue = IDAgente
            cbAgente.Enabled = False

            cbAgenteR.SelectedValue = IDAgente
            cbAgenteR.Enabled = False
        End If


        ' The list is filled only after every combo is bound and any agent lock is applied.
        Call CaricalistaIncassi()
        cmdNuovo.Focus()


        cmdModificaRiga.Image = cmdModifica.Image
        ' Each amount box gets the same KeyPress filter, which limits typing to digits and the
        ' comma.
        AddHandler txtImportoT.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtImpAz.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtImpAg.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtImpSu.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma

        AddHandler TextBox3.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler TextBox4.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler TextBox5.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma

        AddHandler txtImpAzG.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtImpAgG.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtImpSuG.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
    End Sub
    ''' <summary>
    ''' Puts the form into new-collection mode. It clears the fields, sets today's date and its
    ''' year, zeroes the totals, shows and enables the entry panels, and disables New and Save until
    ''' the entry goes further.
    ''' </summary>
    Private Sub CmdNuovo_Click(sender As Object, e As EventArgs) Handles cmdNuovo.Click

        cmdCerca.Enabled = False

        GroupBox5.Visible = False
        GridPartite.Columns(12).Visible = True

        Call SvuotaCampiForm()

        ' The year comes back out of the date text through CDate. For example, a date typed in
        ' June 2024 gives "2024".
        txtDataInc.Text = Today
        txtAnnoInc.Text = Year(CDate(txtDataInc.Text))

        cmdNuovo.Enabled = False
        cmdSalvaIncasso.Enabled = False


        MandanteCliente.Visible = True
        GroupBox7.Visible = True
        Panel1.Visible = True
        cmdOK.Visible = True
        GroupBox1.Visible = True
        GroupBox3.Visible = True

        MandanteCliente.Enabled = True
        GroupBox7.Enabled = True
        GroupBox1.Enabled = True
        GroupBox3.Enabled = True


        lblTotaleIncasso.Text = 0
        lblTotalePartite.Text = 0
        lblResiduoPartite.Text = 0
        TotIncasso = 0

        txtImportoDoc.Text = ""
        txtImportoT.Text = ""

        cbMandante.Focus()


        ' imposto azione corrente=nuovo
        AzioneCorrente = "nuovo"
    End Sub
    ''' <summary>
    ''' Proposes the next number as MAX(idriga)+1 from incassi. If the table is empty, MAX returns
    ''' NULL and the number is 1; if the maximum is 41, the number is 42. The query runs only when
    ''' no row ID is loaded, so an existing collection keeps its number.
    ''' </summary>
    Private Sub TrovaNumeroUltimoIncasso()

        Dim ConnectionMy As ADODB.Connection
        Dim RecordsetMy As New ADODB.Recordset
        Dim SQLIns As String = ""


        ConnectionMy = New ADODB.Connection
        ConnectionMy.ConnectionString = strConn
        ConnectionMy.Open()

        If txtIDRiga.Text = "" Then

            SQLIns = "select max(idriga) from incassi "

            RecordsetMy.Open(SQLIns, ConnectionMy, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If IsDBNull(RecordsetMy.Fields(0).Value) Then
                txtNumeroInc.Text = 1

            Else
                txtNumeroInc.Text = RecordsetMy.Fields(0).Value + 1
            End If

            RecordsetMy.Close()

        End If
        ConnectionMy.Close()
    End Sub
    ''' <summary>
    ''' Fills the agent from the mand_cli link between a principal and a client. It does nothing
    ''' unless both IDs are non-empty. If no link row exists, the agent fields keep their current
    ''' values.
    ''' </summary>
    Public Sub TrovaAgente(ByVal IDMandante As String, ByVal IDCliente As String)
        If IDMandante = "" Or IDCliente = "" Then Exit Sub
        ' Cerco il codice dell'Agente Associato a questo mandante e a questo cliente
        '**************************************************************************
        Dim Connessione As New ADODB.Connection
        Dim SQL As String = ""
        Dim r As New ADODB.Recordset

        Connessione.Open(strConn)

        ' imposto la sql string + la clausola where con IDCliente e IDMandante

        SQL = "select * from mand_cli where codman = " & ValoreSql(IDMandante) & " AND codcli = " & ValoreSql(IDCliente) & ""


        ' eseguo la query

        r.Open(SQL, Connessione, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If Not r.EOF Then

            ' Appending "" turns a database Null into an empty string. The combo text is set from
            ' the name, which TrovaNomedaID looks up in the agenti table.
            txtIDAge.Text = r.Fields("codage").Value & ""
            cbAgente.Text = TrovaNomedaID("agenti", r.Fields("codage").Value)
        Else
        End If

        r.Close()
        Connessione.Close()


    End Sub
    Private Sub CbMandante_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbMandante.SelectedValueChanged
        ' The index check skips the event raised while SelectedIndex is -1, when SelectedValue is
        ' Nothing and ToString would throw.
        If cbMandante.SelectedIndex >= 0 Then txtIDMan.Text = cbMandante.SelectedValue.ToString
    End Sub
    Private Sub CbAgente_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbAgente.SelectedValueChanged
        If cbAgente.SelectedIndex >= 0 Then txtIDAge.Text = cbAgente.SelectedValue.ToString
    End Sub
    ''' <summary>
    ''' A visible GroupBox5 means the list view is showing, so Close hides the form. From an entry
    ''' view, Close instead returns to the list and reloads it.
    ''' </summary>
    Private Sub CmdChiudi_Click(sender As Object, e As EventArgs) Handles cmdChiudi.Click

        If GroupBox5.Visible = True Then
            Me.Hide()
            GroupBox7.Visible = False
            Panel1.Visible = False
        Else

            MandanteCliente.Visible = True
            GroupBox3.Visible = True
            GroupBox1.Visible = True
            GroupBox5.Visible = True
            GroupBox7.Visible = False
            Panel1.Visible = False
            Call CaricalistaIncassi()
        End If

    End Sub
    ''' <summary>
    ''' Writes the edited payment-line fields to the dettincassia row whose idrigainca is txtIDRiga.
    ''' It then copies the same values into the current DettIncasso grid row, so the grid matches
    ''' without a reload.
    ''' </summary>
    Private Sub ModificaRigaSelezionata()

        Dim nf As String = Nothing
        Dim sql As String = Nothing
        Dim SQLDoc As String
        Dim connessione As New ADODB.Connection
        Dim r As New ADODB.Recordset
        Dim r2 As New ADODB.Recordset


        connessione.ConnectionString = strConn
        connessione.Open()

        If txtIDRiga.Text = "" Then
            MsgBox("ATTENZIONE ! - Non hai selezionato nessuna riga.")
        Else

            SQLDoc = "select * from dettincassia where idrigainca=" & ValoreSql(txtIDRiga.Text)

            r2.Open(SQLDoc, connessione, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' Only the first character of the chosen type is stored.
            r2!tipomo = Mid(cbTipoT.Text, 1, 1)
            r2!numas = txtDescrizioneT.Text
            r2!valor = txtImportoT.Text
            r2!numass = txtNumeroT.Text
            r2!dataassegno = txtScadenzaT.Text
            r2!pathfile = txtFile.Text
            r2.UpdateBatch()

            r2.Close()

            ' The grid's column order differs from the field order above: column 4 holds the due
            ' date and column 5 the number.
            DettIncasso.CurrentRow.Cells(0).Value = txtIDRiga.Text
            DettIncasso.CurrentRow.Cells(1).Value = Mid(cbTipoT.Text, 1, 1)
            DettIncasso.CurrentRow.Cells(2).Value = txtDescrizioneT.Text
            DettIncasso.CurrentRow.Cells(3).Value = txtImportoT.Text
            DettIncasso.CurrentRow.Cells(4).Value = txtScadenzaT.Text
            DettIncasso.CurrentRow.Cells(5).Value = txtNumeroT.Text
            DettIncasso.CurrentRow.Cells(6).Value = txtFile.Text

        End If
        connessione.Close()


    End Sub
    ''' <summary>
    ''' For each GridPartite row with a value in column 7, finds the matching fattprovpag record by
    ''' type, number, principal and date. It stamps that record with the date from txtScadenzaT and
    ''' the three amounts from columns 9 to 11.
    ''' </summary>
    Public Sub AggiornaVelinatura()

        Dim sql As String = Nothing
        Dim connessione As New ADODB.Connection
        Dim r As New ADODB.Recordset


        connessione.ConnectionString = strConn
        connessione.Open()

        If txtIDRiga.Text = "" Then
            MsgBox("ATTENZIONE ! - Non hai selezionato nessuna riga.")
        Else

            ' One recordset object is reused, so it is opened and closed on each pass.
            For i As Integer = 0 To GridPartite.Rows.Count - 1

                If GridPartite.Rows(i).Cells(7).Value <> "" Then

                    Dim NumDoc As String = GridPartite.Rows(i).Cells(2).Value
                    Dim TipoDoc As String = GridPartite.Rows(i).Cells(1).Value
                    Dim DataDoc As String = GridPartite.Rows(i).Cells(3).Value

                    Dim tot As Double = 0
                    If GridPartite.Rows(i).Cells(6).Value <> "" Then
                        tot = GridPartite.Rows(i).Cells(6).Value
                    End If

                    Dim UltimoIncasso = txtScadenzaT.Text

                    sql = "SELECT * FROM fattprovpag "
                    ' "WHERE 1" is always true, which lets every filter begin with AND. The grid
                    ' date is converted by DateMySql before quoting.
                    sql = sql & "WHERE 1 AND tipo = " & ValoreSql(TipoDoc) & " AND numfat = " & ValoreSql(NumDoc) & " AND codman = " & ValoreSql(txtIDMan.Text) & " AND datafat = " & ValoreSql(DateMySql(DataDoc)) & ""

                    r.Open(sql, connessione, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                    If Not r.EOF Then
                        r!ultimopag = UltimoIncasso
                        r!impazL = GridPartite.Rows(i).Cells(9).Value
                        r!impagL = GridPartite.Rows(i).Cells(10).Value
                        r!impag1L = GridPartite.Rows(i).Cells(11).Value
                    End If

                    r.UpdateBatch()
                    r.Close()

                End If

            Next

            MsgBox("OK ! - Velinatura aggiornata con data incasso: " & txtScadenzaT.Text & "", MsgBoxStyle.Information)

        End If
        connessione.Close()
    End Sub

    ' Restituisce il valore racchiuso tra apici, con apici e backslash raddoppiati
    Private Function ValoreSql(ByVal valore As String) As String
        ' Backslashes are doubled and single quotes doubled, then the whole value is wrapped in
        ' quotes. For example, O'Brien becomes 'O''Brien' and a\b becomes 'a\\b'.
        Return "'" & Replace(Replace(valore, "\", "\\"), "'", "''") & "'"
    End Function

End Class
