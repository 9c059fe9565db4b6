' Sets up the import form when it loads, then reacts to changes in the mandante and cliente combo
' boxes. On load, the three combo boxes are bound to their tables with no item selected. The user
' name then decides which one of five group boxes is shown at the top left, and whether Button1 is
' enabled. When the mandante selection changes, its value is copied into txtIDMan, and the
' selection handler reads that numeric id to enable or disable the import buttons allowed for the
' current user.
Partial Public Class frmImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The five user-name checks run in sequence. Each block hides the other four group boxes, so
    ''' when more than one check matches, the last matching block decides which group box stays
    ''' visible and what state Button1 is in.
    ''' </summary>
    Private Sub frmImport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AggiungiEventoFocus(Me)
        cbMandante.Focus()
        cbMandante.DataSource = TabellaMandanti
        cbMandante.DisplayMember = ""
        cbMandante.ValueMember = ""
        cbMandante.SelectedIndex = cbMandante.SelectedIndex
        ' Starting at -1 leaves no mandante selected, so the ID box stays empty and the selection
        ' handler skips its button logic until the user picks an entry.
        cbMandante.SelectedIndex = -1
        txtIDMan.Text = Nothing
        cbCliente.DataSource = TabellaClienti
        cbCliente.DisplayMember = ""
        cbCliente.ValueMember = ""
        cbCliente.SelectedIndex = -1
        txtIDCli.Text = Nothing
        cbAgente.DataSource = TabellaAgenti
        cbAgente.DisplayMember = ""
        cbAgente.ValueMember = ""
        cbAgente.SelectedIndex = -1
        txtIDAge.Text = Nothing

        If UserNameAccess = "" Or UserNameAccess = "" Then
            Button1.Enabled = True
            GroupBoxPromo.Visible = True
            GroupBoxPromo.Top = 0
            GroupBoxPromo.Left = 20
            GroupBoxTornedor.Visible = False
            GroupBoxWelnevio.Visible = False
            GroupBoxZalmeto.Visible = False
            GroupBoxElvirix.Visible = False
        End If
        If UserNameAccess = "" Then
            Button1.Enabled = True
            GroupBoxWelnevio.Visible = True
            GroupBoxWelnevio.Top = 0
            GroupBoxWelnevio.Left = 20
            GroupBoxTornedor.Visible = False
            GroupBoxZalmeto.Visible = False
            GroupBoxPromo.Visible = False
            GroupBoxElvirix.Visible = False
        End If
        ' Unlike the other blocks, this one disables Button1.
        If UserNameAccess = "" Then
            Button1.Enabled = False
            GroupBoxZalmeto.Visible = True
            GroupBoxZalmeto.Top = 0
            GroupBoxZalmeto.Left = 20
            GroupBoxTornedor.Visible = False
            GroupBoxWelnevio.Visible = False
            GroupBoxPromo.Visible = False
            GroupBoxElvirix.Visible = False
        End If
        If UserNameAccess = "" Or UserNameAccess = "" Then
            Button1.Enabled = True
            GroupBoxElvirix.Visible = True
            GroupBoxElvirix.Top = 0
            GroupBoxElvirix.Left = 20
            GroupBoxTornedor.Visible = False
            GroupBoxZalmeto.Visible = False
            GroupBoxWelnevio.Visible = False
            GroupBoxPromo.Visible = False
        End If
        If UserNameAccess = "" Then
            Button1.Enabled = True
            GroupBoxTornedor.Visible = True
            GroupBoxTornedor.Top = 0
            GroupBoxTornedor.Left = 20
            GroupBoxElvirix.Visible = False
            GroupBoxZalmeto.Visible = False
            GroupBoxWelnevio.Visible = False
            GroupBoxPromo.Visible = False
        End If
    End Sub

    Private Sub cbMandante_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbMandante.SelectedIndexChanged
        ' The id is read from txtIDMan, which cbMandante_SelectedValueChanged fills. A cleared or
        ' non-numeric value skips every button change below and leaves the buttons as they were.
        If IsNumeric(txtIDMan.Text) Then
            ' Showing and then hiding the label, with DoEvents after each step, lets the form
            ' repaint so the label flashes briefly.
            lblCaric.Visible = True
            Application.DoEvents()
            lblCaric.Visible = False
            Application.DoEvents()

            If UserNameAccess = "" Then
                GroupBoxPromo.Enabled = True
                Button1.Enabled = True
                ' CDbl turns the id text into a number for the comparison. For id 7 this block
                ' enables Button3 and disables Button9, for id 12 it does the reverse, and any
                ' other id disables both.
                If CDbl(txtIDMan.Text) = 7 Then
                    Button3.Enabled = True
                Else
                    Button3.Enabled = False
                End If
                If CDbl(txtIDMan.Text) = 12 Then
                    Button9.Enabled = True
                Else
                    Button9.Enabled = False
                End If
            End If

            If UserNameAccess = "" Then
                GroupBoxPromo.Enabled = True
                Button1.Enabled = True
                If CDbl(txtIDMan.Text) = 7 Then
                    Button3.Enabled = True
                Else
                    Button3.Enabled = False
                End If
                If CDbl(txtIDMan.Text) = 12 Then
                    Button9.Enabled = True
                Else
                    Button9.Enabled = False
                End If
                If CDbl(txtIDMan.Text) = 3 Then
                    Button12.Enabled = True
                Else
                    Button12.Enabled = False
                End If
            End If

            If UserNameAccess = "" Then
                Button1.Enabled = True
                If CDbl(txtIDMan.Text) = 7 Then
                    Button4.Enabled = True
                Else
                    Button4.Enabled = False
                End If
            End If

            If UserNameAccess = "" Then
                GroupBoxZalmeto.Enabled = True
                Button1.Enabled = False
                ' Button5 covers three mandanti, so ids 5, 1 or 25 enable it. Id 3 disables
                ' Button5 but enables Button6.
                If CDbl(txtIDMan.Text) = 5 Or CDbl(txtIDMan.Text) = 1 Or CDbl(txtIDMan.Text) = 25 Then
                    Button5.Enabled = True
                Else
                    Button5.Enabled = False
                End If
                If CDbl(txtIDMan.Text) = 3 Then
                    Button6.Enabled = True
                Else
                    Button6.Enabled = False
                End If
                If CDbl(txtIDMan.Text) = 28 Then
                    Button7.Enabled = True
                Else
                    Button7.Enabled = False
                End If
                If CDbl(txtIDMan.Text) = 30 Then
                    Button8.Enabled = True
                Else
                    Button8.Enabled = False
                End If
            End If

            If UserNameAccess = "" Or UserNameAccess = "" Then
                ' Whether the Elvirix group box is visible depends on the form's title, compared
                ' against a fixed text.
                If Me.Text = "" Then
                    GroupBoxElvirix.Visible = False
                Else
                    GroupBoxElvirix.Visible = True
                End If
                Button1.Enabled = True
                If CDbl(txtIDMan.Text) = 1 Then
                    Button10.Enabled = True
                Else
                    Button10.Enabled = False
                End If
            End If
        End If
    End Sub

    Private Sub cbMandante_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbMandante.SelectedValueChanged
        ' An index below zero, as set on load, clears the id text, so the numeric check in the
        ' SelectedIndexChanged handler fails.
        If cbMandante.SelectedIndex < 0 Then
            Me.txtIDMan.Text = Nothing
        Else
            Me.txtIDMan.Text = Me.cbMandante.SelectedValue.ToString
        End If
    End Sub

    ''' <summary>
    ''' Empty handler: the id text affects the buttons only through cbMandante_SelectedIndexChanged.
    ''' </summary>
    Private Sub txtIDMan_TextChanged(sender As Object, e As EventArgs) Handles txtIDMan.TextChanged
    End Sub

    Private Sub cbCliente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbCliente.SelectedIndexChanged
        ' With no cliente selected, the method returns and txtIDCli keeps its previous text,
        ' whereas the mandante handler clears its id box in the same case.
        If cbCliente.SelectedIndex < 0 Then
            Return
        End If
        Me.txtIDCli.Text = Me.cbCliente.SelectedValue.ToString

    End Sub

End Class
