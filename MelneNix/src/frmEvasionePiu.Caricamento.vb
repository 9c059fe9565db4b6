' Prepares a form whose load handler binds four combo boxes to shared tables with nothing
' selected, defaults a date range to the current year so far, sorts the order grid by its first
' column and tints three of its column headers. Pressing F9 in the order-number box passes the
' selected principal and customer codes to CaricaElencoOrdiniNonEvasi, but only when a customer is
' entered.
Partial Public Class frmEvasionePiu
    Inherits System.Windows.Forms.Form

    Private Sub cmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChiudi.Click
        Close()
    End Sub

    Private Sub frmEvasionePiu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AggiungiEventoFocus(Me)
        cbMandante.Focus()

        chkDate.Checked = False
        ' In 2024, for example, this yields "01/01/2024".
        txtData1.Text = "01/01/" & Now.Year
        txtData2.Text = Now.Date

        cbMandante.DataSource = TabellaMandanti
        cbMandante.DisplayMember = "RagSoc"
        cbMandante.ValueMember = "codman"
        ' Resetting the index after binding clears the first row that binding would otherwise
        ' leave selected.
        cbMandante.SelectedIndex = -1

        cbCliente.DataSource = TabellaClienti
        cbCliente.DisplayMember = "RagSoc"
        cbCliente.ValueMember = "Id"
        cbCliente.SelectedIndex = -1

        cbAgente.DataSource = TabellaAgenti
        cbAgente.DisplayMember = "RagSoc"
        cbAgente.ValueMember = "codage"
        cbAgente.SelectedIndex = -1

        txtIDAge.Text = ""

        cbStagione.DataSource = TabellaStagioni
        cbStagione.DisplayMember = "deslinea"
        cbStagione.ValueMember = "codlinea"
        cbStagione.SelectedIndex = -1

        DettOrdine.Sort(DettOrdine.Columns(0), System.ComponentModel.ListSortDirection.Ascending)

        DettOrdine.EnableHeadersVisualStyles = False 'mi permette di colorare il backcolor delle intestazioni
        DettOrdine.Columns(8).HeaderCell.Style.BackColor = Color.LimeGreen
        DettOrdine.Columns(9).HeaderCell.Style.BackColor = Color.LimeGreen
        DettOrdine.Columns(11).HeaderCell.Style.BackColor = Color.LimeGreen

    End Sub

    Private Sub txtNumOrd1_KeyUp(sender As Object, e As KeyEventArgs) Handles txtNumOrd1.KeyUp
        ' F9 in this box loads the open orders.
        If e.KeyValue = Keys.F9 Then
            ' The test is on the typed text, so an unselected principal still reaches the call,
            ' where CInt of Nothing gives 0.
            If cbCliente.Text <> "" Then
                CaricaElencoOrdiniNonEvasi(CInt(cbMandante.SelectedValue), CInt(cbCliente.SelectedValue))
            Else
                MsgBox("ATTENZIONE ! - Non pui evadere ordini se non specifichi anche il cliente", MsgBoxStyle.Critical)
            End If
        End If
    End Sub

End Class
