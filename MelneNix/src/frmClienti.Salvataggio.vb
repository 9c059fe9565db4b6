Imports System.Net.Dns
Imports ADODB

Partial Public Class frmClienti
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Handles three actions on the client card. Button4 either cancels a new entry or deletes the
    ''' current client, depending on its caption. Button10 checks the required fields and writes the
    ''' card to clienti inside a transaction. For a new client it then reads the generated id and
    ''' copies it into codcli, and afterwards it links the client to the order form, offers to open
    ''' a mand_cli card, or returns to the list. Button8 opens the card for editing and sets
    ''' Azionecorrente, which Button10 reads to decide whether the relationship dates are written.
    ''' </summary>
    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click
        Dim resp As MsgBoxResult
        Dim sqlupd As String
        Dim rsCliente As ADODB.Recordset
        Dim Conn As ADODB.Connection

        ' The caption "Annulla" marks an insertion in progress, and answering Yes discards it;
        ' with any other caption the button deletes the client.
        If Button4.Text = "Annulla" Then
            resp = MsgBox("Annullare l'inserimento del cliente ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
            If resp = vbNo Then
                Exit Sub
            Else
                ' Emptying the text boxes matters because CaricaClienti adds a condition only for
                ' non-empty boxes, so the reload ignores them; the zone, category, channel, agent
                ' and principal combos still filter.
                SvuotaCampiFormClienti()
                txtCerca.Text = ""
                txtCerca1.Text = ""
                txtCerca2.Text = ""
                txtCerca3.Text = ""
                txtCerca4.Text = ""
                txtCerca5.Text = ""
                Button4.Text = "Elimina"
                Cliente.Visible = False
                GroupBox5.Visible = False
                CaricaClienti()
            End If

        Else
            ' With no card open, the name in the question comes from the grid's second selected
            ' cell; otherwise it comes from the card.
            resp = MsgBox("Sei Sicuro di cancellare il cliente " & If(txtIDCliente.Text = "", GridOperatori.SelectedCells(1).Value, txtRagSoc.Text) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
            If resp = vbNo Then
                Exit Sub
            End If
            ' A second, critical-style question is asked because the deletes below also reach
            ' principal cards, delivery addresses, orders and invoices.
            resp = MsgBox("ATTENZIONE ! - Verranno cancellate le schede mandante_cliente, le eventuali destinazioni merci presenti, gli ordini e le fatture." + vbCr + vbCr +
                          "Sei sicuro di voler procedere ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo)
            If resp = vbNo Then
                Exit Sub
            End If

            Dim CODMAX As String = ""
            Conn = New ADODB.Connection
            rsCliente = New ADODB.Recordset

            Conn.ConnectionString = strConn
            Conn.Open()
            ' With no card open, the id is taken from the first selected grid cell and written
            ' into the card box, which the deletes below read.
            If txtIDCliente.Text = "" Then
                txtIDCliente.Text = GridOperatori.SelectedCells(0).Value
            End If

            ' CLng turns the id text into a number before it goes into the SQL text, so a
            ' non-numeric id raises an error before any delete runs.
            sqlupd = "DELETE FROM clienti WHERE codcli = " + CLng(txtIDCliente.Text).ToString()
            Conn.Execute(sqlupd) 'tabella cliente
            sqlupd = "DELETE FROM mand_cli WHERE codcli = " + CLng(txtIDCliente.Text).ToString()
            Conn.Execute(sqlupd) 'tabella anagrafiche mandante-cliente
            sqlupd = "DELETE FROM destinazioni WHERE codcli = " + CLng(txtIDCliente.Text).ToString()
            Conn.Execute(sqlupd) 'tabella destinazioni merci
            sqlupd = "DELETE FROM ordini WHERE codcli = " + CLng(txtIDCliente.Text).ToString()
            Conn.Execute(sqlupd) 'tabella ordini
            sqlupd = "DELETE FROM fatture WHERE f_codcli = " + CLng(txtIDCliente.Text).ToString()
            Conn.Execute(sqlupd) 'tabella fatture
            MsgBox("OK - Cliente Cancellato.", MsgBoxStyle.Information)
            SvuotaCampiFormClienti()
            txtCerca.Text = ""
            txtCerca1.Text = ""
            txtCerca2.Text = ""
            txtCerca3.Text = ""
            txtCerca4.Text = ""
            txtCerca5.Text = ""
            Cliente.Visible = False
            GroupBox5.Visible = False
            ' CaricaClienti opens and closes its own connection, so Conn is still open here and is
            ' closed only afterwards.
            CaricaClienti()
            Conn.Close()
        End If


    End Sub

    ''' <summary>
    ''' Saves the client card; what follows the save depends on FormAttivo and on the colour of
    ''' SchedeMandCli.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim rsCliente As ADODB.Recordset
        Dim Conn As ADODB.Connection
        Dim sqlupd As String
        Dim rsMC As ADODB.Recordset
        Dim CODMAX As String


        ' Name and category are the only required fields, and both are checked before any
        ' connection is opened.
        If txtRagSoc.Text = "" Then
            MsgBox("Inserire almeno la ragione sociale !", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If cbCategoria.Text = "" Then
            MsgBox("ATTENZIONE ! - La categoria ciente non può essere vuota.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        CODMAX = ""
        sqlupd = ""
        Conn = New ADODB.Connection
        rsCliente = New ADODB.Recordset
        rsMC = New ADODB.Recordset

        Conn.ConnectionString = strConn
        Conn.Open()
        ' An empty id becomes "0", which the rest of the method treats as the mark of a new
        ' client.
        If txtIDCliente.Text = "" Then
            txtIDCliente.Text = 0
        End If
        ' For a new client the whole table is opened only to get an updatable recordset for
        ' AddNew; an existing client is found by id, not by codcli.
        If txtIDCliente.Text = "0" Then
            sqlupd = "select * from clienti" 'cerco nella tabella clienti
        Else
            sqlupd = "select * from clienti where id=" + CLng(txtIDCliente.Text).ToString() 'cerco nella tabella clienti
        End If


        Try
        ' If any step up to UpdateBatch throws, the catch rolls back, closes the connection, shows
        ' the message and leaves the method, so the later steps never run.
        Conn.BeginTrans()
        rsCliente.Open(sqlupd, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If txtIDCliente.Text = "0" Then
            rsCliente.AddNew()
        End If
        ' Mid from 1 for 100 keeps at most the first 100 characters of the name.
        rsCliente!RagSoc = Mid(txtRagSoc.Text, 1, 100)
        rsCliente!Indiri = txtIndirizzo.Text
        rsCliente!nazione = txtNaz.Text
        rsCliente!provin = txtProv.Text
        rsCliente!codcap = txtCap.Text
        rsCliente!ccitta = txtCitta.Text
        rsCliente!telef1 = txtTelefono1.Text
        rsCliente!telef2 = txtTelefono2.Text
        rsCliente!cel_lu = txtCellulare.Text
        rsCliente!email = txtEmail.Text
        rsCliente!CodFis = txtCodFis.Text
        rsCliente!ParIva = txtParIva.Text
        rsCliente!emailpec = txtEmailPec.Text
        rsCliente!iban = txtIban.Text
        rsCliente!Interl = txtInterlocutore.Text
        rsCliente!Interl2 = txtInterlocutore2.Text
        ' The combos are bound in frmClienti_Load with the id as value, so SelectedValue is the
        ' id; with nothing selected, 0 is stored.
        If cbCategoria.SelectedIndex >= 0 Then
            rsCliente!CatCli = cbCategoria.SelectedValue.ToString
        Else
            rsCliente!CatCli = 0
        End If
        If cbCanale.SelectedIndex >= 0 Then
            rsCliente!Canale = cbCanale.SelectedValue.ToString
        Else
            rsCliente!Canale = 0
        End If
        If cbZona.SelectedIndex >= 0 Then
            rsCliente!czona = cbZona.SelectedValue.ToString
        Else
            rsCliente!czona = 0
        End If

        rsCliente!sito = txtSitoInternet.Text
        rsCliente!cci_aa = txtCciaa.Text
        ' An empty credit limit is stored as 0; any other text is assigned as it is.
        If txtMaxFido.Text = Nothing Then
            rsCliente!maxfid = 0
        Else
            rsCliente!maxfid = txtMaxFido.Text
        End If
        ' The two check boxes are stored as "S" for checked and "N" otherwise.
        If CheckBox1.Checked = True Then
            rsCliente!Informativa = "S"
        Else
            rsCliente!Informativa = "N"
        End If
        If CheckBox2.Checked = True Then
            rsCliente!Consenso = "S"
        Else
            rsCliente!Consenso = "N"
        End If

        rsCliente!Conseg = txtNote.Text
        rsCliente!note = txtNoteInterne.Text
        rsCliente!CU = Me.txtCU.Text
        ' Dates are written only when their box is filled, so on an update an empty box leaves the
        ' stored value as it was.
        If txtDataI.Text <> "" Then rsCliente!DataI = txtDataI.Text

        If txtDataC.Text <> "" Then rsCliente!DataC = txtDataC.Text
        ' The relationship dates are written only when Azionecorrente is "Modifica", as Button8
        ' sets it; an empty start box takes the current date and time.
        If Azionecorrente = "Modifica" Then
            If txtDataInizio.Text <> "" Then
                rsCliente!DataInizRap = txtDataInizio.Text
            Else
                rsCliente!DataInizRap = Now
            End If

            If txtDataFine.Text <> "" Then
                rsCliente!DataFineRap = txtDataFine.Text
            Else
                rsCliente!DataFineRap = Nothing
            End If
        Else

        End If

        If txtUsername.Text <> "" Then
            rsCliente!username = txtUsername.Text
        Else
            rsCliente!username = ""
        End If
        If txtPassword.Text <> "" Then
            rsCliente!password = txtPassword.Text
        Else
            rsCliente!password = ""
        End If

        ' UpdateBatch sends the pending row before CommitTrans makes it permanent.
        rsCliente.UpdateBatch()
        Conn.CommitTrans()
        Catch ex As Exception
            Conn.RollbackTrans()
            Conn.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        rsCliente.Close()

        ' A new client still shows 0 here. LAST_INSERT_ID is read on the same open connection, and
        ' codcli is then set equal to id, so other code that looks clients up by codcli finds the
        ' row; a new row with id 57 gets codcli 57.
        If txtIDCliente.Text = 0 Or txtIDCliente.Text = "" Then
            sqlupd = "Select LAST_INSERT_ID()"
            rsCliente.Open(sqlupd, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            txtIDCliente.Text = rsCliente(0).Value
            rsCliente.Close()
            sqlupd = "UPDATE CLIENTI SET CODCLI=" + txtIDCliente.Text + " WHERE id=" + txtIDCliente.Text
            rsCliente.Open(sqlupd, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        End If

        MsgBox("OK - Cliente Salvato.", MsgBoxStyle.Information)
        Button4.Text = "Elimina"

        ' When the card was opened from the order form, the new client is put on the order with
        ' agent 1 and payment 1. The code then makes sure a mand_cli card exists for the order's
        ' principal and this client.
        If FormAttivo = "Ordini" Then 'se provengo dal form ordini, automaticamente nel riferimento dell'ordine associo il cliente appena creato
            FormOrdine.txtIDCli.Text = txtIDCliente.Text
            FormOrdine.EasycbCliente.Text = txtRagSoc.Text
            FormOrdine.txtIDAge.Text = 1 'associo l'agente con ID 1
            FormOrdine.cbAgente.Text = TrovaNomedaID("agenti", 1) 'associo l'agente con ID 1
            FormOrdine.txtIDPag.Text = 1
            FormOrdine.cbPagamento.Text = TrovaNomedaID("tabpagamenti", 1)
            FormOrdine.txtEmailCliente.Text = Me.txtEmail.Text
            Conn.BeginTrans()
            sqlupd = "select * from mand_cli where codman=" + CLng(FormOrdine.txtIDMan.Text).ToString() + " and CodCli=" + CLng(FormOrdine.txtIDCli.Text).ToString()
            rsCliente.Open(sqlupd, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            ' If a card already exists for this principal and client, the order form gets the
            ' focus and this form stays open.
            If rsCliente.EOF = False Then
                rsCliente.Close()
                Conn.Close()
                FormOrdine.cbSpedizione.Focus()
                Exit Sub
            Else
                rsCliente.Close()
                ' A new card is written with defaults: agent 1, price list 1, payment 1, all
                ' discounts and percentages 0, and "N" flags. These match the agent and payment
                ' just placed on the order.
                sqlupd = "select * from mand_cli"
                rsCliente.Open(sqlupd, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                rsCliente.AddNew()
                rsCliente!Codman = FormOrdine.txtIDMan.Text
                rsCliente!CodCli = FormOrdine.txtIDCli.Text
                rsCliente!codage = 1
                rsCliente!listin = 1
                rsCliente!ditcod = ""
                rsCliente!maxfid = 0
                rsCliente!CodBan = Nothing
                rsCliente!ageban = Nothing
                rsCliente!abiban = Nothing
                rsCliente!cabban = Nothing
                rsCliente!SC_1_01 = 0
                rsCliente!SC_1_02 = 0
                rsCliente!SC_1_03 = 0
                rsCliente!SC_1_04 = 0
                rsCliente!SC_1_05 = 0
                rsCliente!SC_2_01 = 0
                rsCliente!SC_2_02 = 0
                rsCliente!SC_2_03 = 0
                rsCliente!SC_2_04 = 0
                rsCliente!SC_2_05 = 0
                rsCliente!SC_3_01 = 0
                rsCliente!SC_3_02 = 0
                rsCliente!SC_3_03 = 0
                rsCliente!SC_3_04 = 0
                rsCliente!SC_3_05 = 0
                rsCliente!SC_4_01 = 0
                rsCliente!SC_4_02 = 0
                rsCliente!SC_4_03 = 0
                rsCliente!SC_4_04 = 0
                rsCliente!SC_4_05 = 0
                rsCliente!CliPercAz = 0
                rsCliente!CliPercAg = 0
                rsCliente!CliPercAg1 = 0
                rsCliente!Interl = ""
                rsCliente!idvett = 0
                rsCliente!notes = ""
                rsCliente!notef = ""
                rsCliente!tipos = "D"
                rsCliente!tipop = "D"
                rsCliente!pagam = 1
                rsCliente!moltiplicatore = "N"
                rsCliente!portofranco = "N"

                rsCliente.UpdateBatch()
                Conn.CommitTrans()
                rsCliente.Close()
                Conn.Close()

                ' This form closes once the card is committed, and the focus goes back to the
                ' order's shipping combo.
                Close()
                FormOrdine.cbSpedizione.Focus()
            End If

        ElseIf SchedeMandCli.BackColor = Color.LightGray Then 'vuol dire che non esiste alcuna riga associata nella mand_cli
            ' A light gray SchedeMandCli marks a client with no mand_cli card; the connection is
            ' closed first because no further database work follows on this path.
            Conn.Close()

            Dim resp = MsgBox("Nessuna scheda MandCli associata al cliente selezionato. Vuoi Caricarla ora ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            If resp = vbNo Then
                Exit Sub
            Else
                ' The new card form opens as an MDI child already filled with this client's id and
                ' name, with cmdNuovo off and cmdSalva on.
                FormMandCli = New frmMandCli
                FormMandCli.MdiParent = frmMain
                FormMandCli.Show()
                FormMandCli.txtIDCli.Text = txtIDCliente.Text
                FormMandCli.txtRagSocC.Text = txtRagSoc.Text
                FormMandCli.cmdNuovo.Enabled = False
                FormMandCli.cmdSalva.Enabled = True
                FormMandCli.cbMandante.Focus()
            End If
        Else
            ' On the plain path the card is hidden and cleared, and the list groups are shown
            ' again; Button10 stays disabled until Button8 reopens the card.
            Cliente.Visible = False
            GroupBox5.Visible = False
            GroupBox2.Visible = True
            GroupBox3.Visible = True
            SvuotaCampiFormClienti()
            Button10.Enabled = False
            Button11.Enabled = True
            Conn.Close()
        End If

    End Sub

    ''' <summary>
    ''' Shows the card in front, hides the list group, enables delete and save and disables itself;
    ''' Button10 checks the "Modifica" value set here.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Cliente.Visible = True
        Cliente.BringToFront()
        GroupBox2.Visible = False
        txtRagSoc.Focus()
        Button4.Enabled = True
        Button8.Enabled = False
        Button10.Enabled = True
        Azionecorrente = "Modifica"
    End Sub

End Class
