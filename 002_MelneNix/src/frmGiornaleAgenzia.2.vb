Partial Public Class frmGiornaleAgenzia
    Inherits System.Windows.Forms.Form

    Private Sub frmGiornaleAgenzia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AggiungiEventoFocus(Me)

        ' CDate reads these strings with the current culture, so they give 1 January and 31
        ' December only under a day-first date format. Under a month-first format "31/12" does not
        ' parse.
        txtData1.Value = CDate("01/01/" & Now.Year)
        txtData2.Value = CDate("31/12/" & Now.Year)

        cbCliente.DataSource = TabellaClienti
        cbCliente.DisplayMember = "RagSoc"
        cbCliente.ValueMember = "Id"
        ' Binding a DataSource selects the first row. Resetting to -1 starts the screen with no
        ' customer filter.
        cbCliente.SelectedIndex = -1
        ' Binding raised SelectedValueChanged and copied the first row's Id here, so the ID is
        ' cleared after the reset, not before.
        txtIDCli.Text = Nothing

        cbMandante.DataSource = TabellaMandanti
        cbMandante.DisplayMember = "RagSoc"
        cbMandante.ValueMember = "codman"
        cbMandante.SelectedIndex = -1
        txtIDMan.Text = Nothing

        cbAgente.DataSource = TabellaAgenti
        cbAgente.DisplayMember = "RagSoc"
        cbAgente.ValueMember = "codage"
        cbAgente.SelectedIndex = -1
        txtIDAge.Text = Nothing
        ' An agent operator is pinned to their own code and the combo is locked, so searches cover
        ' only their figures. This must come after txtIDAge is cleared, because setting
        ' SelectedValue refills it through SelectedValueChanged.
        If TipoOperatore = "Ag" Then
            cbAgente.SelectedValue = IDAgente
            cbAgente.Enabled = False
        End If
        ' Without this, the visual style overrides any header colours set on the grid.
        GridOrdini.EnableHeadersVisualStyles = False
    End Sub

    Private Sub cbCliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCliente.LostFocus
        ' Erasing the text does not always change SelectedIndex, and the handler below never
        ' clears the ID. Without this, a stale customer ID would still filter the search.
        If cbCliente.Text = "" Then txtIDCli.Text = ""
    End Sub

    Private Sub cbMandante_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMandante.LostFocus
        If cbMandante.Text = "" Then txtIDMan.Text = ""
    End Sub

    Private Sub cbAgente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAgente.LostFocus
        If cbAgente.Text = "" Then txtIDAge.Text = ""
    End Sub

    Private Sub cbCliente_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCliente.SelectedValueChanged
        ' SelectedValue is Nothing when no row is selected, and calling ToString on it would
        ' throw. A cleared selection therefore leaves the ID as is.
        If cbCliente.SelectedIndex >= 0 Then
            txtIDCli.Text = cbCliente.SelectedValue.ToString
        End If
    End Sub

    Private Sub cbMandante_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMandante.SelectedValueChanged
        If cbMandante.SelectedIndex >= 0 Then
            txtIDMan.Text = cbMandante.SelectedValue.ToString
        End If
    End Sub

    Private Sub cbAgente_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAgente.SelectedValueChanged
        If cbAgente.SelectedIndex >= 0 Then
            txtIDAge.Text = cbAgente.SelectedValue.ToString
        End If
    End Sub

    Private Sub cmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChiudi.Click
        ' The form is hidden, not closed, so the instance and its filters survive. Restoring
        ' Normal first means it reappears at normal size.
        Me.WindowState = FormWindowState.Normal
        Me.Hide()
    End Sub

End Class
