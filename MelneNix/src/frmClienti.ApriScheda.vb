' Loads one row of the clienti table into the detail panel and switches the form between its list
' view and that panel. ApriScheda reads the row through ADODB with the shared strConn, fills the
' controls, then runs the Esistono* checks on the loaded code. SvuotaCampiFormClienti resets the
' same controls before a new entry or when leaving the panel. The two views are toggled by showing
' Cliente and GroupBox5 against GroupBox2 and GroupBox3, and Azionecorrente carries the current
' mode into the window title. Other handlers prefill related fields or open the budget and
' net-price forms for the loaded code.
Imports System.Security.Cryptography
Imports ADODB
Imports MySql.Data.MySqlClient
Imports EASendMail
Imports System.Data.Odbc

Partial Public Class frmClienti
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills the detail panel for the row whose codcli equals IDCliente and switches the form to
    ''' the panel. If no row matches, the controls are left as they were. The later calls then use
    ''' whatever code is already in txtIDCliente, and an empty one makes CInt throw into the Catch.
    ''' </summary>
    Public Sub ApriScheda(ByVal IDCliente As Integer)
        Dim sSQL As String

        Dim Cnn As New ADODB.Connection
        Dim rsT As New ADODB.Recordset
        Cnn.ConnectionString = strConn
        Cnn.Open()
        ' IDCliente is concatenated as a number, so at most one row is expected for a given code.
        sSQL = "select * from clienti where codcli =" & IDCliente
        rsT.Open(sSQL, Cnn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        Try
            If rsT.EOF = False Then
                txtIDCliente.Text = rsT.Fields("codcli").Value
                txtRagSoc.Text = rsT.Fields("RagSoc").Value

                ' A null column skips its assignment, so the control keeps its previous text.
                ' Callers that need an empty panel rely on SvuotaCampiFormClienti having run
                ' first. nazione and cu are the exceptions and are blanked explicitly.
                If Not IsDBNull(rsT.Fields("Indiri").Value) Then txtIndirizzo.Text = rsT.Fields("Indiri").Value
                If Not IsDBNull(rsT.Fields("nazione").Value) Then txtNaz.Text = rsT.Fields("nazione").Value Else txtNaz.Text = ""
                If Not IsDBNull(rsT.Fields("provin").Value) Then txtProv.Text = rsT.Fields("provin").Value
                If Not IsDBNull(rsT.Fields("codcap").Value) Then txtCap.Text = rsT.Fields("codcap").Value
                If Not IsDBNull(rsT.Fields("ccitta").Value) Then txtCitta.Text = rsT.Fields("ccitta").Value
                If Not IsDBNull(rsT.Fields("telef1").Value) Then txtTelefono1.Text = rsT.Fields("telef1").Value
                If Not IsDBNull(rsT.Fields("telef2").Value) Then txtTelefono2.Text = rsT.Fields("telef2").Value
                If Not IsDBNull(rsT.Fields("cel_lu").Value) Then txtCellulare.Text = rsT.Fields("cel_lu").Value
                If Not IsDBNull(rsT.Fields("email").Value) Then txtEmail.Text = rsT.Fields("email").Value
                If Not IsDBNull(rsT.Fields("CodFis").Value) Then txtCodFis.Text = rsT.Fields("CodFis").Value
                ' The same nazione value feeds both txtNaz and txtNaz1, so on load the two always
                ' match.
                If Not IsDBNull(rsT.Fields("nazione").Value) Then txtNaz1.Text = rsT.Fields("nazione").Value Else txtNaz1.Text = ""
                If Not IsDBNull(rsT.Fields("ParIva").Value) Then txtParIva.Text = rsT.Fields("ParIva").Value
                If Not IsDBNull(rsT.Fields("emailpec").Value) Then txtEmailPec.Text = rsT.Fields("emailpec").Value
                If Not IsDBNull(rsT.Fields("iban").Value) Then txtIban.Text = rsT.Fields("iban").Value
                If Not IsDBNull(rsT.Fields("Interl").Value) Then txtInterlocutore.Text = rsT.Fields("Interl").Value
                If Not IsDBNull(rsT.Fields("Interl2").Value) Then txtInterlocutore2.Text = rsT.Fields("Interl2").Value
                ' The stored value is passed to TrovaNomedaID together with a table name, and the
                ' result becomes the combo's display text rather than a selected index.
                If Not IsDBNull(rsT.Fields("CatCli").Value) Then cbCategoria.Text = TrovaNomedaID("categoriaclienti", rsT.Fields("CatCli").Value)
                If Not IsDBNull(rsT.Fields("Canale").Value) Then cbCanale.Text = TrovaNomedaID("canalidistributivi", rsT.Fields("Canale").Value)
                If Not IsDBNull(rsT.Fields("czona").Value) Then cbZona.Text = TrovaNomedaID("tabzone", rsT.Fields("czona").Value)
                If Not IsDBNull(rsT.Fields("sito").Value) Then txtSitoInternet.Text = rsT.Fields("sito").Value
                If Not IsDBNull(rsT.Fields("cci_aa").Value) Then txtCciaa.Text = rsT.Fields("cci_aa").Value
                If Not IsDBNull(rsT.Fields("maxfid").Value) Then txtMaxFido.Text = rsT.Fields("maxfid").Value
                If Not IsDBNull(rsT.Fields("Conseg").Value) Then txtNote.Text = rsT.Fields("conseg").Value
                If Not IsDBNull(rsT.Fields("note").Value) Then txtNoteInterne.Text = rsT.Fields("note").Value
                If Not IsDBNull(rsT.Fields("cu").Value) Then txtCU.Text = rsT.Fields("cu").Value Else txtCU.Text = ""
                If Not IsDBNull(rsT.Fields("Informativa").Value) Then
                    ' Only the exact value "S" ticks the box; any other non-null value clears it,
                    ' and null leaves it unchanged.
                    If rsT.Fields("Informativa").Value = "S" Then CheckBox1.Checked = True Else CheckBox1.Checked = False
                End If
                If Not IsDBNull(rsT.Fields("Consenso").Value) Then
                    If rsT.Fields("Consenso").Value = "S" Then CheckBox2.Checked = True Else CheckBox2.Checked = False
                End If

                If Not IsDBNull(rsT.Fields("DataI").Value) Then txtDataI.Text = rsT.Fields("DataI").Value
                If Not IsDBNull(rsT.Fields("DataC").Value) Then txtDataC.Text = rsT.Fields("DataC").Value
                If Not IsDBNull(rsT.Fields("DataInizRap").Value) Then txtDataInizio.Text = rsT.Fields("DataInizRap").Value
                If Not IsDBNull(rsT.Fields("DataFineRap").Value) Then txtDataFine.Text = rsT.Fields("DataFineRap").Value

                If Not IsDBNull(rsT.Fields("username").Value) Then txtUsername.Text = rsT.Fields("username").Value
                If Not IsDBNull(rsT.Fields("password").Value) Then txtPassword.Text = rsT.Fields("password").Value
                ' Button133 is shown only when appid and cin are both non-null and cin is
                ' numerically zero. Otherwise it is hidden.
                ' A non-numeric cin makes CDbl throw, and the Catch reports it.
                If Not IsDBNull(rsT.Fields("appid").Value) And Not IsDBNull(rsT.Fields("cin").Value) Then
                    If CDbl((rsT.Fields("cin").Value).ToString) = 0 Then
                        Button133.Visible = True
                    Else
                        Button133.Visible = False
                    End If
                Else
                    Button133.Visible = False
                End If

            End If
            ' The recordset and connection are closed before the Esistono* calls. If one of those
            ' calls throws, the state checks in the Catch skip objects that are already closed.
            rsT.Close()
            Cnn.Close()

            ' Each check takes the code from txtIDCliente rather than from IDCliente, so it always
            ' uses what was actually loaded into the panel.
            EsistonoSchedeMandCli(CInt(txtIDCliente.Text))

            EsistonoDestinazioni(CInt(txtIDCliente.Text))

            EsistonoBudget(CInt(txtIDCliente.Text))

            EsistonoBudgetStep(CInt(txtIDCliente.Text))

            EsistonoPrezziNetti(CInt(txtIDCliente.Text))

            EsistonoPrezziParticolari(CInt(txtIDCliente.Text))

            EsistonoGiri(CInt(txtIDCliente.Text))

            EsistonoOrdini(CInt(txtIDCliente.Text))

            EsistonoFatture(CInt(txtIDCliente.Text))

            EsistonoPreventivi(CInt(txtIDCliente.Text))

            ' Shows the detail panel. Button4 becomes "Elimina" here but "Annulla" in
            ' Button11_Click, and Button10 is disabled here but enabled for a new entry.
            Cliente.Visible = True
            Cliente.BringToFront()
            GroupBox5.Visible = True
            GroupBox2.Visible = False
            GroupBox3.Visible = False
            Button4.Enabled = True
            Button4.Text = "Elimina"
            Button8.Enabled = True
            Button10.Enabled = False

        Catch ex As Exception
            ' Closes only what is still open, because the exception may come before or after the
            ' Close calls above.
            If rsT.State = ADODB.ObjectStateEnum.adStateOpen Then rsT.Close()
            If Cnn.State = ADODB.ObjectStateEnum.adStateOpen Then Cnn.Close()
            MsgBox(ex.Message, vbExclamation)
        End Try


    End Sub


    ''' <summary>
    ''' Clears every text, combo and check box that ApriScheda fills, plus the R-suffixed combos.
    ''' Button133 is not touched, so its visibility stays as the last loaded row left it.
    ''' </summary>
    Private Sub SvuotaCampiFormClienti()

        txtIDCliente.Text = vbNullString
        txtRagSoc.Text = vbNullString
        txtNaz.Text = vbNullString
        txtEmail.Text = vbNullString
        txtNote.Text = vbNullString
        txtIndirizzo.Text = vbNullString
        txtCap.Text = vbNullString
        txtCitta.Text = vbNullString
        txtProv.Text = vbNullString
        txtCellulare.Text = vbNullString
        txtTelefono1.Text = vbNullString
        txtTelefono2.Text = vbNullString
        txtCodFis.Text = vbNullString
        txtNaz1.Text = vbNullString
        txtParIva.Text = vbNullString
        txtEmailPec.Text = vbNullString
        txtIban.Text = vbNullString
        txtCciaa.Text = vbNullString

        txtInterlocutore.Text = vbNullString
        txtInterlocutore2.Text = vbNullString

        cbCategoria.Text = vbNullString : cbZona.Text = vbNullString : cbCanale.Text = vbNullString
        cbZonaR.Text = vbNullString : cbCategoriaR.Text = vbNullString : cbCanaleR.Text = vbNullString

        txtSitoInternet.Text = vbNullString : txtMaxFido.Text = vbNullString : txtNote.Text = vbNullString
        txtNoteInterne.Text = vbNullString

        CheckBox1.Checked = False : CheckBox2.Checked = False
        txtDataI.Text = vbNullString : txtDataC.Text = vbNullString : txtDataInizio.Text = vbNullString : txtDataFine.Text = vbNullString
        txtCU.Text = vbNullString
        txtUsername.Text = vbNullString : txtPassword.Text = vbNullString

    End Sub
    ''' <summary>
    ''' Overwrites province and postal code from the city on every exit from the field, even if the
    ''' user had typed them by hand.
    ''' </summary>
    Private Sub txtCitta_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCitta.LostFocus
        txtProv.Text = TrovaProvincia(txtCitta.Text)
        txtCap.Text = TrovaCap(txtCitta.Text)
    End Sub
    ''' <summary>
    ''' Defaults the country to "IT" only when the field is empty on entry, so an existing value is
    ''' never replaced.
    ''' </summary>
    Private Sub txtNaz_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNaz.GotFocus
        If txtNaz.Text = vbNullString Then
            txtNaz.Text = "IT"
        End If
    End Sub
    ''' <summary>
    ''' Copies the country into txtNaz1 only while that field is empty, so a value the user set
    ''' there survives later country edits.
    ''' </summary>
    Private Sub txtNaz_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNaz.LostFocus
        If txtNaz1.Text = vbNullString Then
            txtNaz1.Text = txtNaz.Text
        End If

    End Sub

    ''' <summary>
    ''' Opens the budget list for the loaded code over one whole year taken from cbCompetenza.
    ''' </summary>
    Private Sub cmdBudget_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBudget.Click
        Dim data1 As String
        Dim data2 As String
        If cbCompetenza.Text = "" Then
            MsgBox("ATTENZIONE ! - Devi specificare l'anno di competenza per visualizzare il budget.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Builds day/month/year strings as "01/01/" and "31/12/" followed by the year text. The
        ' year is not validated, so any text in cbCompetenza ends up in both bounds.
        data1 = "01/01/" + cbCompetenza.Text
        data2 = "31/12/" + cbCompetenza.Text

        ' With no code loaded the click does nothing, without any message.
        If txtIDCliente.Text = "" Then
            Exit Sub
        Else
            If EsistonoBudget(CInt(txtIDCliente.Text)) Then
                frmLista.TrovaBudget(txtIDCliente.Text, data1, data2, "Clienti", 0)
            Else
                MsgBox("ATTENZIONE! - Non esistono BUDGET per il cliente selezionato.", MsgBoxStyle.Critical)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Opens the net-price form for the loaded code. It uses the default frmPrezziN instance when
    ''' prices exist and a new instance when the user agrees to create them.
    ''' </summary>
    Private Sub cmdPrezziNetti_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrezziNetti.Click
        Dim Reply As MsgBoxResult

        If txtIDCliente.Text = "" Then
            Exit Sub
        Else
            If EsistonoPrezziNetti(CInt(txtIDCliente.Text)) Then
                ' The list is loaded before Show, and the code and name fields are set after it.
                frmPrezziN.CaricaListaPrezziNetti(0, CInt(txtIDCliente.Text))
                frmPrezziN.MdiParent = frmMain
                frmPrezziN.Show()
                frmPrezziN.txtIDCli.Text = txtIDCliente.Text
                frmPrezziN.cbCliente.Text = txtRagSoc.Text
                frmPrezziN.Label10.Visible = False
                frmPrezziN.Label35.Visible = False
                frmPrezziN.Label34.Visible = False
                frmPrezziN.Label32.Visible = False
                frmPrezziN.Label15.Visible = False
                ' Hides the five discount boxes and their labels. Columns 10 to 15 of DettStorico
                ' must exist, or Item throws.
                frmPrezziN.txtSc1.Visible = False
                frmPrezziN.txtSc2.Visible = False
                frmPrezziN.txtSc3.Visible = False
                frmPrezziN.txtSc4.Visible = False
                frmPrezziN.txtSc5.Visible = False
                frmPrezziN.DettStorico.Columns.Item(10).Visible = False
                frmPrezziN.DettStorico.Columns.Item(11).Visible = False
                frmPrezziN.DettStorico.Columns.Item(12).Visible = False
                frmPrezziN.DettStorico.Columns.Item(13).Visible = False
                frmPrezziN.DettStorico.Columns.Item(14).Visible = False
                frmPrezziN.DettStorico.Columns.Item(15).Visible = False

            Else

                Reply = MsgBox("Nessun Prezzo Netto associato al cliente selezionato. Vuoi Caricarlo ora ?", vbQuestion + vbYesNo)
                If Reply = vbNo Then
                    Exit Sub
                Else
                    ' A new instance opens on every Yes answer, so repeated clicks open several
                    ' windows.
                    Dim Form4 As New frmPrezziN
                    Form4.MdiParent = frmMain
                    Form4.Show()
                    Form4.txtIDCli.Text = txtIDCliente.Text
                    Form4.cbCliente.Text = txtRagSoc.Text
                    Form4.Label10.Visible = False
                    Form4.Label35.Visible = False
                    Form4.Label34.Visible = False
                    Form4.Label32.Visible = False
                    Form4.Label15.Visible = False
                    Form4.txtSc1.Visible = False
                    Form4.txtSc2.Visible = False
                    Form4.txtSc3.Visible = False
                    Form4.txtSc4.Visible = False
                    Form4.txtSc5.Visible = False
                    Form4.DettStorico.Columns.Item(10).Visible = False
                    Form4.DettStorico.Columns.Item(11).Visible = False
                    Form4.DettStorico.Columns.Item(12).Visible = False
                    Form4.DettStorico.Columns.Item(13).Visible = False
                    Form4.DettStorico.Columns.Item(14).Visible = False
                    Form4.DettStorico.Columns.Item(15).Visible = False
                    ' Disables cmdNuovo and enables cmdSalva, so the new window opens ready to
                    ' save for this code.
                    Form4.cmdNuovo.Enabled = False
                    Form4.cmdSalva.Enabled = True


                End If
            End If

        End If

    End Sub
    ''' <summary>
    ''' Rebuilds TabellaCategorie from scratch on each call. Clearing the rows and columns first
    ''' keeps repeated calls from duplicating columns.
    ''' </summary>
    Public Sub CaricaTabellaCategorie()
        TabellaCategorie.Rows.Clear()
        TabellaCategorie.Columns.Clear()
        TabellaCategorie.Columns.Add("idcat")
        TabellaCategorie.Columns.Add("categoria")

        Dim Cnn As New ADODB.Connection
        Dim rsT As New ADODB.Recordset

        Cnn.Open(strConn)
        Dim sSQL As String = ""

        sSQL = "select * from categoriaclienti order by categoria"
        rsT.Open(sSQL, Cnn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        While Not rsT.EOF
            ' Fields are read by position, so the table's column order decides what lands in idcat
            ' and categoria. Rows keep the order of categoria.
            TabellaCategorie.Rows.Add(rsT.Fields(0).Value, rsT.Fields(1).Value)

            rsT.MoveNext()
        End While
        rsT.Close()
        Cnn.Close()

    End Sub
    ''' <summary>
    ''' Reloads the list through CaricaClienti and nothing else.
    ''' </summary>
    Private Sub cmdCerca_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        CaricaClienti()

    End Sub

    ''' <summary>
    ''' Acts as a two-stage back button. From the detail panel it returns to the list and clears the
    ''' fields. From the list it closes the form.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        If Cliente.Visible = True Then
            GroupBox2.Visible = True
            GroupBox3.Visible = True
            GroupBox5.Visible = False
            Cliente.Visible = False
            If Button11.Enabled = False Then Button11.Enabled = True
            SvuotaCampiFormClienti()
            ' Resets the title and re-appends Azionecorrente, which is not cleared on this path,
            ' so a "NUOVO" mode stays in the title.
            Text = "Elenco - Clienti"
            If Azionecorrente <> "" Then
                Text = Text & " - " & Azionecorrente
            End If
            Exit Sub

        Else
            ' Azionecorrente is cleared only after Close, so a title rebuilt later starts without
            ' a mode.
            Me.Close()
            Azionecorrente = ""
        End If

    End Sub
    ''' <summary>
    ''' Prepares the panel for a new entry. It starts from cleared fields and appends "NUOVO" to the
    ''' current title.
    ''' </summary>
    Sub Button11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button11.Click
        SvuotaCampiFormClienti()
        GroupBox2.Visible = False
        Cliente.Visible = True
        GroupBox5.Visible = True
        Cliente.BringToFront()
        txtRagSoc.Focus()
        ' Disabling Button11 prevents a second click from appending the mode to the title again.
        ' Button12_Click and Button14_Click enable it once more when returning to the list.
        Button11.Enabled = False
        Button10.Enabled = True


        ' Resets the related-data buttons to light gray, since a new entry has no linked data.
        ButtonOrdini.BackColor = Color.LightGray
        ButtonFatture.BackColor = Color.LightGray
        ButtonPreventivi.BackColor = Color.LightGray
        cmdPrezziNetti.BackColor = Color.LightGray
        cmdBudget.BackColor = Color.LightGray
        SchedeMandCli.BackColor = Color.LightGray
        Destinazioni.BackColor = Color.LightGray

        Azionecorrente = "NUOVO"
        Text = Text & " - " & Azionecorrente
        Button4.Text = "Annulla"
    End Sub

    ''' <summary>
    ''' Returns to the list if the panel is open and then always reloads it. Unlike Button14_Click,
    ''' it leaves the fields and the title as they are.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click

        If Cliente.Visible = True Then
            Cliente.Visible = False
            GroupBox5.Visible = False
            GroupBox2.Visible = True
            GroupBox3.Visible = True
            If Button11.Enabled = False Then Button11.Enabled = True
        End If
        CaricaClienti()
    End Sub


End Class
