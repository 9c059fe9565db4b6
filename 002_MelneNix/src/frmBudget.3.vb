Partial Public Class frmBudget
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds the field's current value to TOTALE, shows the new total, then mirrors the raw text
    ''' into the matching final field.
    ''' </summary>
    Private Sub txtImporto5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImporto5.LostFocus
        Dim importo As Double = 0
        ' An empty field counts as 0. CDbl parses with the current culture, so under an Italian
        ' culture "1.234,50" gives 1234.5. Non-numeric text raises an InvalidCastException.
        If (txtImporto5.Text <> "") Then importo = CDbl(txtImporto5.Text)
        TOTALE += importo
        ' "N2" shows two decimals with group separators in the current culture, e.g. 1234.5
        ' becomes "1,234.50" under en-US.
        txtTotO.Text = Format(TOTALE, "N2")
        ' The text is copied as typed, not the parsed value, so the final field keeps the user's
        ' own formatting.
        txtImportoF5.Text = txtImporto5.Text
    End Sub
    Private Sub txtImporto6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImporto6.LostFocus
        Dim importo As Double = 0
        If (txtImporto6.Text <> "") Then importo = CDbl(txtImporto6.Text)
        TOTALE += importo
        txtTotO.Text = Format(TOTALE, "N2")
        txtImportoF6.Text = txtImporto6.Text
    End Sub
    ''' <summary>
    ''' Final-column handlers only update TOTALEF and txtTotF; they copy nothing back to the planned
    ''' fields.
    ''' </summary>
    Private Sub txtImporto1F_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImportoF1.LostFocus
        Dim importo As Double = 0
        If (txtImportoF1.Text <> "") Then importo = CDbl(txtImportoF1.Text)
        TOTALEF += importo
        txtTotF.Text = Format(TOTALEF, "N2")
    End Sub
    Private Sub txtImportof2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImportoF2.LostFocus
        Dim importo As Double = 0
        If (txtImportoF2.Text <> "") Then importo = CDbl(txtImportoF2.Text)
        TOTALEF += importo
        txtTotF.Text = Format(TOTALEF, "N2")
    End Sub
    Private Sub txtImportof3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImportoF3.LostFocus
        Dim importo As Double = 0
        If (txtImportoF3.Text <> "") Then importo = CDbl(txtImportoF3.Text)
        TOTALEF += importo
        txtTotF.Text = Format(TOTALEF, "N2")
    End Sub
    Private Sub txtImportoF4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImportoF4.LostFocus
        Dim importo As Double = 0
        If (txtImportoF4.Text <> "") Then importo = CDbl(txtImportoF4.Text)
        TOTALEF += importo
        txtTotF.Text = Format(TOTALEF, "N2")
    End Sub
    Private Sub txtImportof5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImportoF5.LostFocus
        Dim importo As Double = 0
        If (txtImportoF5.Text <> "") Then importo = CDbl(txtImportoF5.Text)
        TOTALEF += importo
        txtTotF.Text = Format(TOTALEF, "N2")
    End Sub
    Private Sub txtImportof6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImportoF6.LostFocus
        Dim importo As Double = 0
        If (txtImportoF6.Text <> "") Then importo = CDbl(txtImportoF6.Text)
        TOTALEF += importo
        txtTotF.Text = Format(TOTALEF, "N2")
    End Sub
    ''' <summary>
    ''' Recomputes the planned total from all six fields without reading or changing TOTALE.
    ''' Example: 100, 250,5 and four empty fields give 350.5, shown as "350,50" under an Italian
    ''' culture.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Dim tot As Double = 0
        Dim imp1 As Double = 0
        Dim imp2 As Double = 0
        Dim imp3 As Double = 0
        Dim imp4 As Double = 0
        Dim imp5 As Double = 0
        Dim imp6 As Double = 0
        If (txtImporto1.Text <> "") Then imp1 = CDbl(txtImporto1.Text)
        If (txtImporto2.Text <> "") Then imp2 = CDbl(txtImporto2.Text)
        If (txtImporto3.Text <> "") Then imp3 = CDbl(txtImporto3.Text)
        If (txtImporto4.Text <> "") Then imp4 = CDbl(txtImporto4.Text)
        If (txtImporto5.Text <> "") Then imp5 = CDbl(txtImporto5.Text)
        If (txtImporto6.Text <> "") Then imp6 = CDbl(txtImporto6.Text)
        tot = imp1 + imp2 + imp3 + imp4 + imp5 + imp6
        txtTotO.Text = Format(tot, "N2")
    End Sub
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' The Integer 0 becomes the text "0", which is not in the "N2" format used elsewhere.
        ' TOTALE is left unchanged.
        txtTotO.Text = 0
    End Sub
    ''' <summary>
    ''' Same recalculation as PictureBox1_Click, but for the final column, shown in txtTotF.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Dim tot As Double = 0
        Dim imp1 As Double = 0
        Dim imp2 As Double = 0
        Dim imp3 As Double = 0
        Dim imp4 As Double = 0
        Dim imp5 As Double = 0
        Dim imp6 As Double = 0
        If (txtImportoF1.Text <> "") Then imp1 = CDbl(txtImportoF1.Text)
        If (txtImportoF2.Text <> "") Then imp2 = CDbl(txtImportoF2.Text)
        If (txtImportoF3.Text <> "") Then imp3 = CDbl(txtImportoF3.Text)
        If (txtImportoF4.Text <> "") Then imp4 = CDbl(txtImportoF4.Text)
        If (txtImportoF5.Text <> "") Then imp5 = CDbl(txtImportoF5.Text)
        If (txtImportoF6.Text <> "") Then imp6 = CDbl(txtImportoF6.Text)
        tot = imp1 + imp2 + imp3 + imp4 + imp5 + imp6
        txtTotF.Text = Format(tot, "N2")
    End Sub
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        ' Sets only the displayed text; TOTALEF is left unchanged.
        txtTotF.Text = 0
    End Sub
    ''' <summary>
    ''' Each percentage is mirrored into its final field when the planned field loses focus.
    ''' </summary>
    Private Sub txtPerc1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPerc1.LostFocus
        txtPercF1.Text = txtPerc1.Text
    End Sub
    Private Sub txtPerc2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPerc2.LostFocus
        txtPercF2.Text = txtPerc2.Text
    End Sub
    Private Sub txtPerc3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPerc3.LostFocus
        txtPercF3.Text = txtPerc3.Text
    End Sub
    Private Sub txtPerc4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPerc4.LostFocus
        txtPercF4.Text = txtPerc4.Text
    End Sub
    Private Sub txtPerc5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPerc5.LostFocus
        txtPercF5.Text = txtPerc5.Text
    End Sub
    ''' <summary>
    ''' This handler runs on every text change, so txtPercF6 follows each keystroke rather than
    ''' waiting for focus to leave.
    ''' </summary>
    Private Sub txtPerc6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPerc6.TextChanged
        txtPercF6.Text = txtPerc6.Text
    End Sub
    Private Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        AbilitaCerca()
    End Sub
    ''' <summary>
    ''' Returns the form to its starting state. Button states are set first, and SvuotaCampiForm
    ''' runs last.
    ''' </summary>
    Private Sub AbilitaCerca()

        AggiungiEventoFocus(Me)
        cmdNuovo.Enabled = True
        cmdSalva.Enabled = False
        cmdStampa.Enabled = True
        cmdAnnulla.Enabled = False
        cmdElimina.Enabled = False
        cmdModifica.Enabled = False
        cmdAnnulla.Enabled = True
        cbMandante.Enabled = True
        SvuotaCampiForm()
    End Sub
End Class
