' Sets up the budget form's selection lists and keeps each list's paired ID box from holding a
' code after its name is cleared. On load, every list is bound to a table that shows RagSoc and
' uses a code column as its value, then starts with no selection and an empty ID box. Leaving a
' list whose text is empty blanks its paired ID box. The close button works as a back step between
' group boxes before it closes the form.
Partial Class frmBudgetM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This handler and the five like it clear only the ID box, and only when the list's text is
    ''' empty on losing focus, so a typed-over but non-empty name keeps its ID.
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

    Private Sub cbMandanteR_LostFocus(sender As Object, e As EventArgs) Handles cbMandanteR.LostFocus
        If cbMandanteR.Text = "" Then
            txtIDManR.Text = ""
        End If
    End Sub

    Private Sub cbClienteR_LostFocus(sender As Object, e As EventArgs) Handles cbClienteR.LostFocus
        If cbClienteR.Text = "" Then
            txtIDCliR.Text = ""
        End If
    End Sub

    Private Sub cbAgenteR_LostFocus(sender As Object, e As EventArgs) Handles cbAgenteR.LostFocus
        If cbAgenteR.Text = "" Then
            txtIDAgeR.Text = ""
        End If
    End Sub

    Private Sub frmBudgetM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = frmMain.Icon
        txtData.Text = CStr(Today)
        ' The year is read from the date control's Value, not its text, so a date in 2024 yields
        ' "2024".
        cbCompetenza.Text = CStr(Year(txtData.Value))
        cbMandante.DataSource = TabellaMandanti
        cbMandante.DisplayMember = "RagSoc"
        cbMandante.ValueMember = "codman"
        ' Binding a data source selects its first row by default, so -1 resets it and the ID box
        ' is emptied to match.
        cbMandante.SelectedIndex = -1
        txtIDMan.Text = Nothing
        cbCliente.DataSource = TabellaClienti
        cbCliente.DisplayMember = "RagSoc"
        cbCliente.ValueMember = "id"
        cbCliente.SelectedIndex = -1
        txtIDCli.Text = Nothing
        cbAgente.DataSource = TabellaAgenti
        cbAgente.DisplayMember = "RagSoc"
        cbAgente.ValueMember = "codage"
        cbAgente.SelectedIndex = -1
        txtIDAge.Text = Nothing
        ' The lists ending in R use copies of the same tables (each keeps its own choice) and the same
        ' display and value columns as the entry lists above them.
        cbMandanteR.DataSource = TabellaMandanti.Copy
        cbMandanteR.DisplayMember = "RagSoc"
        cbMandanteR.ValueMember = "codman"
        cbMandanteR.SelectedIndex = -1
        txtIDManR.Text = Nothing
        cbClienteR.DataSource = TabellaClienti.Copy
        cbClienteR.DisplayMember = "RagSoc"
        cbClienteR.ValueMember = "id"
        cbClienteR.SelectedIndex = -1
        txtIDCliR.Text = Nothing
        cbAgenteR.DataSource = TabellaAgenti.Copy
        cbAgenteR.DisplayMember = "RagSoc"
        cbAgenteR.ValueMember = "codage"
        cbAgenteR.SelectedIndex = -1
        txtIDAgeR.Text = Nothing

        ' One shared key filter restricts the three amount boxes and the row ID box to digits and
        ' comma.
        AddHandler txtImporto1.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtImporto2.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtImporto3.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtIDRiga.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        CaricalistaTarget()
        AggiungiEventoFocus(Me)
        cbMandante.Focus()
    End Sub
    Private Sub cmdChiudi_Click(sender As Object, e As EventArgs) Handles cmdChiudi.Click
        ' When GroupBox5 is visible the form closes; otherwise the click hides GroupBox6 and
        ' GroupBox3 and shows GroupBox5, so a second click closes.
        If GroupBox5.Visible = True Then
            Me.Close()
        Else
            GroupBox6.Visible = False
            GroupBox3.Visible = False
            GroupBox5.Visible = True
        End If
    End Sub
End Class
