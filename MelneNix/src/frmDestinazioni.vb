Imports ADODB

''' <summary>
''' Delivery destinations of a client (destinazioni). The caller lists a client's destinations with
''' CaricaElencoDestinazioni (Trova does it for the client chosen here); new, save (insert, or update of the
''' row opened by double-click), delete, close. Applica hands the opened destination to the open order,
''' quote or invoice of the same client, whose save stores it as iddest.
''' cbCompetenzaV and txtNumeroV hold the DDT that frmFatture opens this for; nothing here reads them.
''' </summary>
Public Class frmDestinazioni

    Private Sub frmDestinazioni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AggiungiEventoFocus(Me)
        Lega(cbMandante, TabellaMandanti.Copy, "RagSoc", "codman")
        Lega(cbCliente, TabellaClienti.Copy, "RagSoc", "ID")
    End Sub

    Private Sub cbMandante_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMandante.SelectionChangeCommitted
        txtIDMan.Text = cbMandante.SelectedValue.ToString
    End Sub

    Private Sub cbCliente_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCliente.SelectionChangeCommitted
        txtIDCliente.Text = cbCliente.SelectedValue.ToString
        txtIDCli.Text = txtIDCliente.Text
    End Sub

    Private Sub cmdCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCerca.Click
        CaricaElencoDestinazioni(CInt(Val(txtIDCliente.Text)))
    End Sub

    ''' <summary>Lists the destinations of a client (all of them for 0); that client gets the new ones.</summary>
    Public Sub CaricaElencoDestinazioni(ByVal IDCliente As Integer)
        If IDCliente > 0 Then
            txtIDCliente.Text = IDCliente
            txtIDCli.Text = IDCliente
        End If
        Dim ADOcn As New ADODB.Connection
        GridDestinazioni.Rows.Clear()
        ADOcn.Open(strConn)
        Dim RS As ADODB.Recordset = ComandoSql(ADOcn, "select * from destinazioni where (? = 0 or codcli = ?) order by Nominativo", IDCliente, IDCliente).Execute()
        Do While Not RS.EOF
            GridDestinazioni.Rows.Add(RS("idriga").Value.ToString, RS("nominativo").Value.ToString, RS("indiri").Value.ToString, RS("codcap").Value.ToString,
                                      RS("ccitta").Value.ToString, RS("provin").Value.ToString, RS("telefo").Value.ToString)
            RS.MoveNext()
        Loop
        RS.Close()
        ADOcn.Close()
    End Sub

    Private Sub cmdNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuovo.Click
        ' Clearing the ID makes the next save an insert, for the same client.
        SvuotaCampi()
        cmdNuovo.Enabled = False
        cmdSalva.Enabled = True
        txtNominativo.Focus()
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        If txtIDCliente.Text = "" Or txtNominativo.Text = "" Then
            MsgBox("Inserire almeno cliente e nominativo !", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim Valori() As Object = {CInt(txtIDCliente.Text), CInt(Val(txtIDMan.Text)), txtNominativo.Text, txtIndirizzo.Text, txtCap.Text, txtCitta.Text,
                                  txtProvincia.Text, txtTelefono.Text}
        If txtIDDest.Text = "" Then
            EseguiSql("insert into destinazioni (codcli, codman, nominativo, indiri, codcap, ccitta, provin, telefo) values (?, ?, ?, ?, ?, ?, ?, ?)", Valori)
        Else
            EseguiSql("update destinazioni set codcli = ?, codman = ?, nominativo = ?, indiri = ?, codcap = ?, ccitta = ?, provin = ?, telefo = ? where idriga = ?",
                       Valori.Concat({CInt(txtIDDest.Text)}).ToArray())
        End If
        MsgBox("OK - Destinazione salvata.", MsgBoxStyle.Information)
        SvuotaCampi()
        CaricaElencoDestinazioni(CInt(txtIDCliente.Text))
    End Sub

    Private Sub GridDestinazioni_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridDestinazioni.DoubleClick
        If GridDestinazioni.CurrentRow Is Nothing Then Exit Sub
        VisualizzaDati(CInt(GridDestinazioni.CurrentRow.Cells(0).Value))
    End Sub

    Public Sub VisualizzaDati(ByVal IDRiga As Integer)
        Dim ADOcn As New ADODB.Connection
        ADOcn.Open(strConn)
        Dim RS As ADODB.Recordset = ComandoSql(ADOcn, "select * from destinazioni where idriga = ?", IDRiga).Execute()
        If Not RS.EOF Then
            txtIDDest.Text = RS("idriga").Value.ToString
            txtIDCliente.Text = RS("codcli").Value.ToString
            txtIDCli.Text = txtIDCliente.Text
            txtNominativo.Text = RS("nominativo").Value.ToString
            txtIndirizzo.Text = RS("indiri").Value.ToString
            txtCap.Text = RS("codcap").Value.ToString
            txtCitta.Text = RS("ccitta").Value.ToString
            txtProvincia.Text = RS("provin").Value.ToString
            txtTelefono.Text = RS("telefo").Value.ToString
            cmdSalva.Enabled = True
            cmdElimina.Enabled = True
        End If
        RS.Close()
        ADOcn.Close()
    End Sub

    Private Sub cmdApplica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApplica.Click
        ' The document is found by its controls: the open window with txtIDDest whose txtIDCli is this client.
        For Each f As Form In Application.OpenForms
            Dim Dest() As Control = f.Controls.Find("txtIDDest", True)
            Dim Cli() As Control = f.Controls.Find("txtIDCli", True)
            If f IsNot Me And Dest.Length > 0 And Cli.Length > 0 AndAlso Cli(0).Text = txtIDCliente.Text Then Dest(0).Text = txtIDDest.Text
        Next
        cmdApplica.Enabled = False
    End Sub

    Private Sub cmdElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdElimina.Click
        If MsgBox("Sei Sicuro di cancellare la riga selezionata ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        EseguiSql("delete from destinazioni where idriga = ?", CInt(txtIDDest.Text))
        MsgBox("OK - Destinazione cancellata.", MsgBoxStyle.Information)
        SvuotaCampi()
        CaricaElencoDestinazioni(CInt(Val(txtIDCliente.Text)))
    End Sub

    Private Sub cmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub

    ''' <summary>Clears the destination, keeping principal and client.</summary>
    Private Sub SvuotaCampi()
        SvuotaScheda({txtIDDest, txtNominativo, txtIndirizzo, txtCap, txtCitta, txtProvincia, txtTelefono}, cmdNuovo, cmdSalva, cmdElimina)
    End Sub
End Class
