' Handles the invoice form's recipient selection, article search, manual editing of totals,
' delivery destinations and the paid flag on invoices. Label41 holds the recipient mode
' ("MANDANTI" or "CLIENTI") and decides which combo is shown and read. txtIDClienteV holds the
' selected recipient id: the combo handlers write it, and Destinazioni_Click and the destination
' check read it. Typing in txtCodArticolo runs a parameterised ADODB query against listino and
' fills DataGridView1, and F2 then moves the user into that grid. The global FormAttivo is set
' before frmArticoli or the destination form is opened.
Imports ADODB.Recordset
Imports ADODB.CursorTypeEnum
Imports ADODB.LockTypeEnum
Imports ADODB

Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports Microsoft.Office.Interop
Imports SSUGlob

Partial Public Class frmFatture
    Inherits System.Windows.Forms.Form


    Private Sub PictureBox1_DoubleClick(sender As Object, e As EventArgs) Handles PictureBox1.DoubleClick

        ' The label toggles only when the Enasarco total reads exactly "0,00". Any other text,
        ' such as "0" or an empty box, leaves it unchanged, and each double-click flips its
        ' visibility.
        If txtTotEna.Text = "0,00" Then

            If lblEnasarco.Visible = False Then
                lblEnasarco.Visible = True
                lblEnasarco.Text = "MASSIMALE RAGGIUNTO"
            Else
                lblEnasarco.Visible = False
            End If

        End If

    End Sub

    Private Sub PictureBox1_MouseHover(sender As Object, e As EventArgs) Handles PictureBox1.MouseHover

        ' Each hover creates a new ToolTip and attaches it to PictureBox1. Chr(13) puts a carriage
        ' return between the two sentences of the hint.
        Dim ToolTip1 As New ToolTip

        ToolTip1.ShowAlways = True
        ToolTip1.SetToolTip(PictureBox1, "Solo se l'importo Enasarco è 0,00 puoi decidere se far comparire in stampa la scritta 'MASSIMALE RAGGIUNTO' " + Chr(13) + "facendo doppio click su questa icona.")

    End Sub

    Private Sub cmdMandanti_Click(sender As Object, e As EventArgs) Handles cmdMandanti.Click


        ' Label41 is both the caption and the toggle state: when it reads "MANDANTI" the form
        ' switches to customers, otherwise to principals. After each click the button shows the
        ' opposite mode. Both branches clear the selection and txtIDClienteV, so no id from the
        ' other list is left behind.
        If Label41.Text = "MANDANTI" Then
            cmdMandanti.Text = "MANDANTI"
            Label41.Text = "CLIENTI"

            cbMandanteD.Visible = False
            cbCliente.Visible = True
            cbCliente.DataSource = TabellaClienti
            cbCliente.DisplayMember = "RagSoc"
            cbCliente.ValueMember = "id"
            cbCliente.SelectedIndex = -1
            txtIDClienteV.Text = Nothing


        Else
            cmdMandanti.Text = "CLIENTI"
            Label41.Text = "MANDANTI"


            cbMandanteD.Visible = True
            cbCliente.Visible = False

            cbMandanteD.DataSource = TabellaMandanti
            cbMandanteD.DisplayMember = "RagSoc"
            cbMandanteD.ValueMember = "codman"
            cbMandanteD.SelectedIndex = -1
            txtIDClienteV.Text = Nothing

        End If

        cbCliente.Focus()

    End Sub

    Private Sub cbMandanteD_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbMandanteD.SelectedValueChanged

        ' After rebinding, SelectedIndex is -1. This guard avoids reading SelectedValue when
        ' nothing is chosen and empties the id instead.
        If cbMandanteD.SelectedIndex >= 0 Then

            txtIDClienteV.Text = cbMandanteD.SelectedValue.ToString

        Else

            txtIDClienteV.Text = ""

        End If

    End Sub


    Private Sub optDdt_CheckedChanged(sender As Object, e As EventArgs) Handles optDdt.CheckedChanged

        ' GroupBoxVend is shown only while GroupBox9 is hidden, but it is moved to (111, 3) in
        ' every case.
        If GroupBox9.Visible = False Then
            GroupBoxProvv.Visible = False
            GroupBoxVend.Visible = True
        End If
        GroupBoxVend.Left = 111
        GroupBoxVend.Top = 3

        ' The competence year is set from the date just reset to today.
        txtData.Value = Today
        cbCompetenza.Text = Year(txtData.Value)

        ' Both combos are rebound with no selection and their id boxes are cleared, so the
        ' document starts with no customer or payment chosen.
        cbCliente.DataSource = TabellaClienti
        cbCliente.DisplayMember = "RagSoc"
        cbCliente.ValueMember = "id"
        cbCliente.SelectedIndex = -1
        txtIDClienteV.Text = Nothing


        cbPagamentoV.DataSource = TabellaPagamenti
        cbPagamentoV.DisplayMember = "despag"
        cbPagamentoV.ValueMember = "codpag"
        cbPagamentoV.SelectedIndex = -1
        txtIDPagV.Text = ""


    End Sub

    Private Sub txtPercIvaV_LostFocus(sender As Object, e As EventArgs) Handles txtPercIvaV.LostFocus

        ' An empty VAT percentage becomes 0 when the box loses focus, so later numeric reads never
        ' see an empty string.
        If txtPercIvaV.Text = "" Then txtPercIvaV.Text = 0

    End Sub


    Private Sub txtCodArticolo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodArticolo.KeyUp

        Dim popola As Boolean = False
        Dim NSelez As Integer = -1
        ' F9 opens the article list filtered on the current principal and marks this form as the
        ' caller.
        If e.KeyValue = Keys.F9 Then
            frmArticoli.MdiParent = frmMain
            frmArticoli.Show()
            frmArticoli.cbMan.Text = cbMandante.Text
            frmArticoli.txtCodArt.Focus()
            frmArticoli.CheckBox1.Checked = True
            frmArticoli.CaricaElencoArticoli()
            frmArticoli.FromOrdini = True
            frmArticoli.BringToFront()
            ' FormAttivo records "Fatture" as the caller. Destinazioni_Click sets the same global
            ' to "DDT".
            FormAttivo = "Fatture"

        End If

        If e.KeyCode = Keys.F2 Then


            ' SuppressKeyPress keeps F2 from reaching the text box. The first row is made current
            ' only when the grid holds one.
            e.SuppressKeyPress = True
            Me.DataGridView1.Focus()
            ' Cells(1) is the article code column. Column 0 holds IDMag, following the row layout
            ' built in txtCodArticolo_TextChanged.
            If Me.DataGridView1.Rows.Count > 0 Then Me.DataGridView1.CurrentCell = Me.DataGridView1.Rows(0).Cells(1)

        End If

    End Sub

    Private Sub txtCodArticolo_TextChanged(sender As Object, e As EventArgs) Handles txtCodArticolo.TextChanged

        ' Every change clears the grid and runs the query again. An empty code hides the grid and
        ' its close button without touching the database.
        DataGridView1.Rows.Clear()
        If txtCodArticolo.Text = "" Then
            DataGridView1.Visible = False
            ButtonChiudiGrid.Visible = False
        Else
            DataGridView1.Visible = True
            ButtonChiudiGrid.Visible = True

            Dim Condizione As String
            Dim Condizione1 As String = ""

            Dim myConnS As New MySqlConnection()
            Dim mycomS As MySqlCommand = myConnS.CreateCommand()


            Dim mydataSet As DataSet


            Dim ElencoArticoli As Boolean = False

            Dim Articoli As String
            Dim ArticoliR As Recordset

            Dim objConnection As New ADODB.Connection
            Dim objRecordset As New ADODB.Recordset
            Dim cmdArticoli As New ADODB.Command

            Dim TestoRicerca As String = ""


            ' Each non-empty filter adds one "?" placeholder. ADODB matches placeholders by
            ' position, so the parameters below must be appended in the same order: idman, code,
            ' then description.
            If txtCodArticolo.Text <> "" Then Condizione1 = Condizione1 & " and listino.codicearticolo like ?"
            If txtDesArticolo.Text <> "" Then Condizione1 = Condizione1 & " and listino.descrizione like ?"
            Articoli = "SELECT *"
            Articoli = Articoli & " FROM listino"

            ' "group by codicearticolo" keeps one row per article code, and "limit 100" caps how
            ' many rows reach the grid.
            Articoli = Articoli & " WHERE " & " idman = ?" & Condizione1 & " group by codicearticolo order by codicearticolo limit 100"


            objConnection.Open(strConn)
            cmdArticoli.ActiveConnection = objConnection
            cmdArticoli.CommandText = Articoli
            ' Each parameter's size is the text length plus one. The LIKE parameters add two to
            ' fit the trailing "%", which makes them prefix matches: typing "AB" searches for
            ' "AB%".
            cmdArticoli.Parameters.Append(cmdArticoli.CreateParameter("idman", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(txtIDMan.Text) + 1, txtIDMan.Text))
            If txtCodArticolo.Text <> "" Then cmdArticoli.Parameters.Append(cmdArticoli.CreateParameter("codicearticolo", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(txtCodArticolo.Text) + 2, txtCodArticolo.Text & "%"))
            If txtDesArticolo.Text <> "" Then cmdArticoli.Parameters.Append(cmdArticoli.CreateParameter("descrizione", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(txtDesArticolo.Text) + 2, txtDesArticolo.Text & "%"))
            objRecordset.Open(cmdArticoli, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' DoEvents lets the form process pending messages before the grid is filled row by
            ' row.
            Application.DoEvents()

            Do While Not objRecordset.EOF


                Dim prezzoconiva As Double

                ' listinoass goes through its string form into a Double. A DBNull gives "", and
                ' that conversion throws InvalidCastException.
                prezzoconiva = CType(objRecordset.Fields("listinoass").Value.ToString, Double)
                ' The row's column order is IDMag, code, description, unit, multiplier, quantity,
                ' price, VAT percent and five discounts. The F2 handler depends on this order.
                DataGridView1.Rows.Insert(DataGridView1.Rows.Count, New String() {objRecordset.Fields("IDMag").Value, objRecordset.Fields("CodiceArticolo").Value.ToString, objRecordset.Fields("descrizione").Value.ToString, objRecordset.Fields("unitadimisura").Value.ToString, objRecordset.Fields("moltiplicatore").Value.ToString, objRecordset.Fields("quantita").Value, CType(prezzoconiva, String), objRecordset.Fields("perciva").Value.ToString, objRecordset.Fields("scontoarticolo1").Value.ToString, objRecordset.Fields("scontoarticolo2").Value.ToString, objRecordset.Fields("scontoarticolo3").Value.ToString, objRecordset.Fields("scontoarticolo4").Value.ToString, objRecordset.Fields("scontoarticolo5").Value.ToString})
                prezzoconiva = 0
                objRecordset.MoveNext()
            Loop

        End If

    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click

        ' Unlocks the six total boxes and the recalculation button for manual editing. PictureBox4
        ' replaces PictureBox2 as the icon that locks them again.
        txtTotImponibile.ReadOnly = False
        txtTotIva.ReadOnly = False
        txtTotIvato.ReadOnly = False
        txtTotEna.ReadOnly = False
        txtTotRit.ReadOnly = False
        txtTotTotale.ReadOnly = False
        cmdRicalcolo.Enabled = True
        txtTotImponibile.Focus()
        PictureBox4.Visible = True
        PictureBox2.Visible = False

    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click

        ' Undoes PictureBox2_Click step by step. The two icons swap visibility, so only one of
        ' them is shown at a time.
        txtTotImponibile.ReadOnly = True
        txtTotIva.ReadOnly = True
        txtTotIvato.ReadOnly = True
        txtTotEna.ReadOnly = True
        txtTotRit.ReadOnly = True
        txtTotTotale.ReadOnly = True
        cmdRicalcolo.Enabled = False
        PictureBox4.Visible = False
        PictureBox2.Visible = True

    End Sub


    Private Sub Destinazioni_Click(sender As Object, e As EventArgs) Handles Destinazioni.Click

        Dim msgDest As MsgBoxResult

        ' Without a recipient id there is nothing to look up.
        If txtIDClienteV.Text = "" Then Exit Sub

        FormAttivo = "DDT"
        ' The check also recolours the Destinazioni button as a side effect.
        If EsistonoDestinazioni(txtIDClienteV.Text) = True Then
            ' When destinations exist, the default frmDestinazioni instance loads that customer's
            ' list along with the document's year and number. Otherwise, after confirmation, a new
            ' instance opens prefilled for entry, with New disabled and Save enabled.
            frmDestinazioni.CaricaElencoDestinazioni(txtIDClienteV.Text)
            frmDestinazioni.MdiParent = frmMain
            frmDestinazioni.cbCompetenzaV.Text = cbCompetenzaV.Text
            frmDestinazioni.txtNumeroV.Text = txtNumeroV.Text
            frmDestinazioni.Show()

        Else

            msgDest = MsgBox("Nessuna DESTINAZIONE assegnata per il cliente selezionato. Vuoi caricarla ora ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)

            If msgDest = vbNo Then Exit Sub
            Dim f2 As New frmDestinazioni()

            f2.MdiParent = frmMain
            f2.Show()
            f2.txtIDCliente.Text = txtIDClienteV.Text
            ' The name is taken from the combo of the current list mode (principals or customers).
            f2.txtRagSocC.Text = If(Label41.Text = "MANDANTI", cbMandanteD.Text, cbCliente.Text)
            f2.cbCliente.Text = f2.txtRagSocC.Text
            f2.txtIDCli.Text = txtIDClienteV.Text
            f2.cbCompetenzaV.Text = cbCompetenzaV.Text
            f2.txtNumeroV.Text = txtNumeroV.Text
            f2.cmdNuovo.Enabled = False
            f2.cmdSalva.Enabled = True
            f2.cbMandante.Focus()
        End If

    End Sub

    ''' <summary>
    ''' The result starts as True and becomes False only when the query returns no rows. The button
    ''' turns GreenYellow or LightGray to match. Callers passing txtIDClienteV.Text rely on VB
    ''' converting it to Integer, so non-numeric text throws before the query runs.
    ''' </summary>
    Private Function EsistonoDestinazioni(ByVal IDCliente As Integer) As Boolean

        Dim DestinazioniT As ADODB.Recordset
        Dim objConnection As New ADODB.Connection
        Dim objRecordset As New ADODB.Recordset
        Dim sSQL As String = ""

        EsistonoDestinazioni = True

        Dim CursoreCorrente As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        objConnection.ConnectionString = strConn
        objConnection.Open()
        sSQL = "select * from destinazioni where destinazioni.codcli =" & IDCliente & " ORDER BY Nominativo"
        objRecordset.Open(sSQL, objConnection, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If objRecordset.EOF Then EsistonoDestinazioni = False
        If EsistonoDestinazioni = True Then
            Destinazioni.BackColor = Color.GreenYellow
        Else
            Destinazioni.BackColor = Color.LightGray
        End If
        objRecordset.Close()
        objConnection.Close()

    End Function


    Private Sub cbMandanteD_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbMandanteD.SelectedIndexChanged

        Dim IDClinte As Integer = 0

        ' With VB's "=", an empty string equals Nothing. The handler therefore exits while either
        ' the combo text or the id box is empty.
        If cbMandanteD.Text = Nothing Or txtIDClienteV.Text = Nothing Then Exit Sub

        If cbMandanteD.SelectedIndex >= 0 Then
            ' CInt requires the selected codman to be numeric, because it is used as the customer
            ' id in the destination lookup.
            IDClinte = CInt(cbMandanteD.SelectedValue)
            Call EsistonoDestinazioni(IDClinte)
        End If

    End Sub

    Private Sub cbCliente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbCliente.SelectedIndexChanged

        Dim IDClinte As Integer = 0

        If cbCliente.Text = Nothing Or txtIDClienteV.Text = Nothing Then Exit Sub

        If cbCliente.SelectedIndex >= 0 Then
            IDClinte = CInt(cbCliente.SelectedValue)
            Call EsistonoDestinazioni(IDClinte)
        End If
    End Sub


    Private Sub GridElencoFatture_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridElencoFatture.CellContentClick


        ' Column 16 acts as the "mark paid" button. After confirmation, banca is set to 'S' for
        ' the invoice id in cell 0 of the first selected row, not the row given by e.RowIndex.
        If e.ColumnIndex = 16 Then

            Dim msgResult As MsgBoxResult
            Dim IdFattura As Integer = 0

            msgResult = MsgBox("ATTENZIONE !!! - Stai cambiando lo stato del pagamento di questo documento mettendolo pagato." & vbCrLf + vbCrLf & "Sei sicuro di continuare ?", vbQuestion + vbYesNo)

            Dim objConnection As New ADODB.Connection
            Dim objRecordset As New ADODB.Recordset
            objConnection.ConnectionString = strConn
            objConnection.Open()

            If msgResult = vbYes Then
                IdFattura = CInt(GridElencoFatture.SelectedRows(0).Cells(0).Value.ToString)

                objConnection.Execute("update fattprov Set banca='S' where idfat=" & IdFattura)

                MsgBox("OK - Riga aggiornata.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)

            Else
                Exit Sub
            End If

        End If

    End Sub

    Private Sub DettFattV_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DettFattV.CellContentClick

    End Sub

    ''' <summary>
    ''' The delegate signatures match a progress callback (items sent, total) and a status-text
    ''' callback.
    ''' </summary>
    Private Delegate Sub SetProgressDelegate(ByVal sent As Integer, ByVal total As Integer)

    Private Delegate Sub SetStatusDelegate(ByVal v As String)
End Class
