Imports Microsoft.Office.Interop
Imports System.Drawing.Imaging
Imports MelneNix.CustomType
Imports MelneNix.Module1C

Partial Public Class frmVelinatura1
    Inherits System.Windows.Forms.Form

    Private Sub frmVelinatura_Load(sender As Object, e As EventArgs)


        Label2.Visible = False
        Label64.Visible = False

        AggiungiEventoFocus(Me)

        ' CDate parses with the current culture, so "31/12/" only converts where the day comes
        ' first. The default range covers 1 January to 31 December of the current year.
        txtData1.Value = CDate("01/01/" & Now.Year)
        txtData2.Value = CDate("31/12/" & Now.Year)

        ' Binding a DataSource selects the first row and raises SelectedValueChanged, which fills
        ' the ID box. Clearing the index and then the ID afterwards leaves the filter empty.
        cbCliente.DataSource = TabellaClienti
        cbCliente.DisplayMember = "RagSoc"
        cbCliente.ValueMember = "Id"
        cbCliente.SelectedIndex = -1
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

        ' Agents get their own code preselected and the combo locked, so searches stay limited to
        ' their records. Setting SelectedValue also fills txtIDAge through SelectedValueChanged.
        If TipoOperatore = "Ag" Then
            cbAgente.SelectedValue = IDAgente
            cbAgente.Enabled = False
        End If

        ' Header BackColor is ignored while visual styles are enabled for headers, so this must be
        ' off before colouring columns 7 to 15.
        GridOrdini.EnableHeadersVisualStyles = False
        GridOrdini.Columns(7).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(8).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(9).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(10).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(11).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(12).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(13).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(14).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(15).HeaderCell.Style.BackColor = Color.LimeGreen

        AddHandler txtImponibileTotale.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtPercAz.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtImportoAz.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma

    End Sub

    ''' <summary>
    ''' SelectedValueChanged only writes the ID when a row is selected, so blanking the combo text
    ''' would otherwise leave the old ID in the filter.
    ''' </summary>
    Private Sub cbCliente_LostFocus(sender As Object, e As EventArgs) Handles cbCliente.LostFocus
        If cbCliente.Text = "" Then
            txtIDCli.Text = ""
        End If
    End Sub

    Private Sub cbMandante_LostFocus(sender As Object, e As EventArgs) Handles cbMandante.LostFocus
        If cbMandante.Text = "" Then
            txtIDMan.Text = ""
        End If
    End Sub

    Private Sub cbAgente_LostFocus(sender As Object, e As EventArgs) Handles cbAgente.LostFocus
        If cbAgente.Text = "" Then
            txtIDAge.Text = ""
        End If
    End Sub

    Private Sub cbCliente_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbCliente.SelectedValueChanged
        ' The index check keeps ToString from running on a null SelectedValue when nothing is
        ' selected.
        If cbCliente.SelectedIndex >= 0 Then txtIDCli.Text = cbCliente.SelectedValue.ToString
    End Sub

    Private Sub cbMandante_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbMandante.SelectedValueChanged
        If cbMandante.SelectedIndex >= 0 Then txtIDMan.Text = cbMandante.SelectedValue.ToString
    End Sub

    Private Sub cbAgente_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbAgente.SelectedValueChanged
        If cbAgente.SelectedIndex >= 0 Then txtIDAge.Text = cbAgente.SelectedValue.ToString
    End Sub

    ''' <summary>
    ''' The window state is restored before hiding so the next Show does not reopen minimised or
    ''' maximised. Hiding keeps this instance and its filter values for reuse.
    ''' </summary>
    Private Sub cmdChiudi_Click(sender As Object, e As EventArgs) Handles cmdChiudi.Click
        Me.WindowState = FormWindowState.Normal
        Me.Hide()
    End Sub

    Private Sub cmdCerca_Click(sender As Object, e As EventArgs) Handles cmdCerca.Click
        CaricaElencoFatture()
        ' Label2 is hidden at load and only shown once a search has run.
        Label2.Visible = True
    End Sub

End Class
