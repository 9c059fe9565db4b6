' These are the handlers of a list form. They close the form, open a customer-principal card from
' the selected grid row, and run a search chosen by the title in Label1. The search passes the
' customer ID and the two date text boxes to TrovaOrdini, TrovaFatture, TrovaPreventivi or
' TrovaBudget. FormMandCli is shared: ButtonNuovo stores its new card there, and a double-click
' reuses that card.
Imports ADODB
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub ButtonNuovo_Click(sender As Object, e As EventArgs) Handles ButtonNuovo.Click
        'verifico se siamo sulle griglie de sommario clienti 
        If GridListaMandCli.Visible Then
            Dim newfrm As New frmMandCli()
            ' Storing the card here lets a later double-click fill this same window instead of
            ' opening another.
            FormMandCli = newfrm
            newfrm.MdiParent = frmMain
            ' The card is shown first, and its fields are overwritten afterwards.
            newfrm.Show()
            ' These header values are the defaults and stay in place when no row is selected.
            newfrm.txtIDCli.Text = Me.txtIDCli.Text
            newfrm.txtRagSocC.Text = Me.Label6.Text
            Try
                If Me.GridListaMandCli.SelectedRows.Count > 0 Then
                    ' SelectedCells(12) is the thirteenth selected cell: with a whole row selected,
                    ' the row's customer ID.
                    newfrm.txtIDCli.Text = Me.GridListaMandCli.SelectedCells(12).Value.ToString
                    newfrm.txtRagSocC.Text = TrovaNomedaID("clienti", CInt(Me.GridListaMandCli.SelectedCells(12).Value.ToString))
                End If
                ' The card is put in new-record mode, with save on and new off, and focus starts
                ' on the principal combo.
                newfrm.cmdNuovo.Enabled = False
                newfrm.cmdSalva.Enabled = True
                newfrm.cbMandante.Focus()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub

#Region "DEFINE Events on DataGrid and STRIP MENU FUNCTION"

    Private Sub GridListaMandCli_DoubleClick1(sender As Object, e As EventArgs) Handles GridListaMandCli.DoubleClick
        ' This fills the open card (FormMandCli), made anew when it was closed, not a new window as ButtonNuovo does.
        If Me.GridListaMandCli.SelectedRows.Count = 0 Then Exit Sub
        If FormMandCli.IsDisposed Then FormMandCli = New frmMandCli
        ' Cell 0 and the customer ID in cell 12 select the record to display, and cell 13 fills
        ' txtIDCliente.
        FormMandCli.VisualizzaDati(Me.GridListaMandCli.SelectedCells(0).Value.ToString, Me.GridListaMandCli.SelectedCells(12).Value.ToString)
        FormMandCli.cmdModifica.Enabled = True
        FormMandCli.cmdElimina.Enabled = True
        FormMandCli.cmdSalva.Enabled = True
        FormMandCli.txtIDCliente.Text = Me.GridListaMandCli.SelectedCells(13).Value.ToString
    End Sub

#End Region
    Private Sub cmdCerca_Click(sender As Object, e As EventArgs) Handles cmdCerca.Click

        Dim myDataDal As String = txtData1.Text
        Dim myDataAl As String = txtData2.Text
        ' The title must match exactly. A title matching none of the four runs no search and only
        ' reaches Me.Show.
        If Me.Label1.Text = "Lista ORDINI" Then
            TrovaOrdini(Me.txtIDCli.Text, myDataDal, myDataAl, FM)
        End If
        If Me.Label1.Text = "Lista DOCUMENTI" Then
            TrovaFatture(Me.txtIDCli.Text, myDataDal, myDataAl, FM)
        End If
        If Me.Label1.Text = "Lista PREVENTIVI" Then
            TrovaPreventivi(Me.txtIDCli.Text, myDataDal, myDataAl, FM)
        End If
        If Me.Label1.Text = "BUDGET su Ordinato e Fatturato" Then
            GroupBox4.Visible = False
            ' An empty ID leaves GroupBox4 hidden and skips Me.Show.
            If Me.txtIDCli.Text = "" Then Exit Sub
            If Me.Chart1.Visible = False Then
                Me.Chart1.Visible = True
                Me.GroupPerc.Visible = True
            End If
            ' In the Mandanti context the budget view lists orders with a fixed "Mandanti" in
            ' place of FM.
            If FormAttivo = "Mandanti" Then
                TrovaOrdini(Me.txtIDCli.Text, myDataDal, myDataAl, "Mandanti")
            Else
                TrovaBudget(txtIDCli.Text, myDataDal, myDataAl, "Agenti", 0)
            End If

        End If
        Me.Show()
    End Sub
End Class
