Partial Public Class frmVelinatura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pickers start blank so the first search is limited only by the date range; agent operators
    ''' then get their own agent preset.
    ''' </summary>
    Private Sub FrmVelinatura_Load(sender As Object, e As EventArgs)
        Label2.Visible = False
        AggiungiEventoFocus(Me)
        ' The default range covers the whole current calendar year, first to last day.
        txtData1.Value = "01/01/" & Now.Year
        txtData2.Value = "31/12/" & Now.Year


        cbCliente.DataSource = TabellaClienti
        cbCliente.DisplayMember = "RagSoc"
        cbCliente.ValueMember = "Id"
        cbCliente.SelectedIndex = -1
        ' Binding the DataSource selects the first row and fills the ID box through
        ' SelectedValueChanged; resetting the index to -1 does not clear it, so it is cleared
        ' here.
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

        txtIDFat.Text = ""
        txtIDRiga.Text = ""

        ' Agent users are fixed to their own agent: setting SelectedValue fills txtIDAge through
        ' the change handler, and disabling the combo stops them choosing another.
        If TipoOperatore = "Ag" Then
            cbAgente.SelectedValue = IDAgente
            cbAgente.Enabled = False
        End If

        ' modifica dei colori delle colonne
        GridOrdini.EnableHeadersVisualStyles = False
        ' Columns are addressed by position, so adding or reordering grid columns changes which
        ' headers turn green. Header BackColor only shows with visual styles off.
        GridOrdini.Columns(6).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(7).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(8).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(10).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(13).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(9).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(12).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(15).HeaderCell.Style.BackColor = Color.LimeGreen

    End Sub

    ''' <summary>
    ''' Emptying the combo text does not raise a usable SelectedValueChanged, so the ID filter is
    ''' dropped here instead.
    ''' </summary>
    Private Sub CbCliente_LostFocus(sender As Object, e As EventArgs) Handles cbCliente.LostFocus
        If cbCliente.Text = "" Then txtIDCli.Text = ""
    End Sub
    Private Sub CbMandante_LostFocus(sender As Object, e As EventArgs) Handles cbMandante.LostFocus
        If cbMandante.Text = "" Then txtIDMan.Text = ""
    End Sub
    Private Sub CbAgente_LostFocus(sender As Object, e As EventArgs) Handles cbAgente.LostFocus
        If cbAgente.Text = "" Then txtIDAge.Text = ""
    End Sub

    Private Sub CbCliente_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbCliente.SelectedValueChanged
        ' At index -1 SelectedValue is Nothing, and ToString would throw; the ID box keeps its
        ' last value until LostFocus clears it.
        If cbCliente.SelectedIndex >= 0 Then
            txtIDCli.Text = cbCliente.SelectedValue.ToString()
        End If
    End Sub
    Private Sub CbMandante_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbMandante.SelectedValueChanged
        If cbMandante.SelectedIndex >= 0 Then
            txtIDMan.Text = cbMandante.SelectedValue.ToString()
        End If
    End Sub
    Private Sub CbAgente_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbAgente.SelectedValueChanged
        If cbAgente.SelectedIndex >= 0 Then
            txtIDAge.Text = cbAgente.SelectedValue.ToString()
        End If
    End Sub

    Private Sub CmdChiudi_Click(sender As System.Object, e As System.EventArgs) Handles cmdChiudi.Click
        ' Hide keeps the instance alive, so filters and results are still there when the form is
        ' shown again; the window state is reset first.
        Me.WindowState = FormWindowState.Normal
        Me.Hide()
    End Sub

    Private Sub CmdCerca_Click(sender As Object, e As EventArgs) Handles cmdCerca.Click
        CaricaElencoFatture()
        ' Label2 stays hidden until a search has run.
        Label2.Visible = True
    End Sub

End Class
