' Sets up a data-entry form whose combo boxes for mandante, agente, cliente and pagamento are
' bound to shared lookup tables, and whose second set (cbMan, cbAge, cbCli) serves the provvigione
' section. Each wired SelectedValueChanged handler copies the chosen key into a companion ID text
' box, and the LostFocus handlers clear that ID when the combo text is blanked. SvuotaCampiForm
' resets the entry fields between documents. On load, an operator of type "Ag" has the provvigione
' agent fixed to their own IDAgente.
Imports System.Data.SqlClient
Imports FastReport
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Math
Imports FastReport.Export
Imports FastReport.Export.Pdf
Imports FastReport.Export.RichText
Imports MySql.Data.MySqlClient
Imports EASendMail
Imports System.Net.Mail

Partial Public Class frmPartite
    Inherits System.Windows.Forms.Form

    Public Sub frmPartite_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call AggiungiEventoFocus(Me)
        GroupBox6.Top = 0
        GroupBox6.Left = 113
        ' riprendo per caricare la combo utilizando le tabelle che non filtrano sul DB tramite ADO
        Dim TA1, TM1, TC1 As DataTable
        ' The second set of combos gets its own copies because two combos bound to the same
        ' DataTable share one position on the form's BindingContext, so picking a row in one would
        ' move the other.
        TC1 = TabellaClienti.Copy
        TM1 = TabellaMandanti.Copy
        TA1 = TabellaAgenti.Copy
        cbMandante.DataSource = TabellaMandanti
        cbMandante.DisplayMember = "RagSoc"
        cbMandante.ValueMember = "codman"
        ' Binding selects the first row and fires SelectedValueChanged, which fills txtIDMan.
        ' Going back to -1 makes the handler exit early without clearing it, so the ID box is
        ' emptied by hand on the next line.
        cbMandante.SelectedIndex = -1
        txtIDMan.Text = ""
        Application.DoEvents()
        cbAgente.DataSource = TabellaAgenti
        cbAgente.DisplayMember = "RagSoc"
        cbAgente.ValueMember = "codage"
        cbAgente.SelectedIndex = -1
        txtIDAge.Text = ""
        cbCliente.DataSource = TabellaClienti
        cbCliente.DisplayMember = "RagSoc"
        cbCliente.ValueMember = "id"
        cbCliente.SelectedIndex = -1
        txtIDCli.Text = ""
        cbPagamento.DataSource = TabellaPagamenti
        cbPagamento.DisplayMember = "despag"
        cbPagamento.ValueMember = "codpag"
        cbPagamento.SelectedIndex = -1
        txtIDPag.Text = Nothing

        ' provvigione
        cbAge.DataSource = TA1
        cbAge.DisplayMember = "RagSoc"
        cbAge.ValueMember = "codage"
        cbAge.SelectedIndex = -1
        txtIDAge1.Text = ""

        cbCli.DataSource = TC1
        cbCli.DisplayMember = "RagSoc"
        cbCli.ValueMember = "id"
        cbCli.SelectedIndex = -1
        txtIDCli1.Text = ""
        cbMan.DataSource = TM1
        cbMan.DisplayMember = "RagSoc"
        cbMan.ValueMember = "codman"
        cbMan.SelectedIndex = -1
        txtIDMan1.Text = ""


        ' The date is turned into text using the current culture's short date format.
        txtDataDoc.Text = Today
        ' Setting SelectedValue raises cbAge_SelectedValueChanged, which fills txtIDAge1.
        ' Disabling the combo afterwards stops an agent from choosing another agent.
        If TipoOperatore = "Ag" Then
            cbAge.SelectedValue = IDAgente
            cbAge.Enabled = False
        End If
    End Sub
    Private Sub cbAgente_SelectedValueChanged(sender As Object, e As EventArgs)

        If cbAgente.SelectedIndex < 0 Then Exit Sub
        txtIDAge.Text = cbAgente.SelectedValue.ToString

    End Sub

    Private Sub cbCliente_SelectedValueChanged(sender As Object, e As EventArgs)


        If cbCliente.SelectedIndex < 0 Then Exit Sub
        txtIDCli.Text = cbCliente.SelectedValue.ToString
    End Sub

    Private Sub cbMandante_SelectedValueChanged(sender As Object, e As EventArgs)

        If cbMandante.SelectedIndex < 0 Then Exit Sub
        txtIDMan.Text = cbMandante.SelectedValue.ToString
    End Sub
    ''' <summary>
    ''' Clears the header, movement and rate fields so the next document starts empty.
    ''' </summary>
    Private Sub SvuotaCampiForm()

        ' When CheckBox1 is ticked, the mandante is kept so that several documents can be entered
        ' in a row for the same one.
        If CheckBox1.Checked = False Then
            txtIDMan.Text = Nothing
            cbMandante.Text = Nothing
        End If

        cbTipoDoc.Text = Nothing
        txtAnnoDoc.Text = Nothing
        txtDataDoc.Text = Nothing
        txtDataRata.Text = Nothing
        txtIDAge.Text = Nothing
        cbAgente.Text = Nothing
        cbPagamento.Text = Nothing
        txtIDPag.Text = Nothing
        txtIDCli.Text = Nothing
        cbCliente.Text = Nothing
        cbTipoMov.Text = Nothing
        txtDescMov.Text = Nothing
        txtImpMov.Text = Nothing
        txtImp2Mov.Text = Nothing
        txtNoteOrd.Text = Nothing
        txtPagamento.Text = Nothing
        txtIDPag.Text = Nothing
        txtNumR.Text = Nothing
        txtNumDoc.Text = Nothing
        ' Removes the grid rows and hides both rate panels along with the text fields.
        Lista.Rows.Clear()
        GroupBoxRate.Visible = False
        GroupBoxRate2.Visible = False

    End Sub
    Private Sub cbMan_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbMan.SelectedValueChanged


        If cbMan.SelectedIndex < 0 Then Exit Sub
        txtIDMan1.Text = cbMan.SelectedValue.ToString

    End Sub
    ''' <summary>
    ''' The user can erase the combo text without changing the selected row, which raises no
    ''' SelectedValueChanged, so the ID is cleared here instead.
    ''' </summary>
    Private Sub cbCli_LostFocus(sender As Object, e As EventArgs) Handles cbCli.LostFocus
        If cbCli.Text = "" Then
            txtIDCli1.Text = ""
        End If
    End Sub
    Private Sub cbMan_LostFocus(sender As Object, e As EventArgs) Handles cbMan.LostFocus
        If cbMan.Text = "" Then
            txtIDMan1.Text = ""
        End If
    End Sub
    Private Sub cbAge_LostFocus(sender As Object, e As EventArgs) Handles cbAge.LostFocus
        If cbAge.Text = "" Then
            txtIDAge1.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' At index -1 SelectedValue is Nothing, and calling ToString on it would throw. This guard
    ''' also runs during binding, when the index is reset.
    ''' </summary>
    Private Sub cbcli_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbCli.SelectedValueChanged
        If cbCli.SelectedIndex < 0 Then Exit Sub
        txtIDCli1.Text = cbCli.SelectedValue.ToString
    End Sub

    Private Sub cbAge_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbAge.SelectedValueChanged
        If cbAge.SelectedIndex < 0 Then Exit Sub
        txtIDAge1.Text = cbAge.SelectedValue.ToString
    End Sub

    ''' <summary>
    ''' This is the handler wired to cbMandante.SelectedValueChanged and keeps txtIDMan in step with
    ''' the selected codman.
    ''' </summary>
    Private Sub cbMandante_SelectedValueChanged1(sender As Object, e As EventArgs) Handles cbMandante.SelectedValueChanged
        If cbMandante.SelectedIndex < 0 Then Exit Sub
        txtIDMan.Text = cbMandante.SelectedValue.ToString
    End Sub
    Private Sub cbCliente_SelectedValueChanged1(sender As Object, e As EventArgs) Handles cbCliente.SelectedValueChanged
        If cbCliente.SelectedIndex < 0 Then Exit Sub
        txtIDCli.Text = cbCliente.SelectedValue.ToString
    End Sub

    ''' <summary>
    ''' Mirrors the selected codage into txtIDAge. The value is left unchanged when the selection is
    ''' cleared to -1.
    ''' </summary>
    Private Sub cbAgente_SelectedValueChanged1(sender As Object, e As EventArgs) Handles cbAgente.SelectedValueChanged

        If cbAgente.SelectedIndex < 0 Then Exit Sub
        txtIDAge.Text = cbAgente.SelectedValue.ToString

    End Sub
End Class
