Imports System.ComponentModel

Partial Public Class frmBudgetM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When focus leaves an order month, the order total is redrawn first and then the month is
    ''' mirrored into the invoicing month with the same number. Months 7 to 12 below repeat these
    ''' same two steps.
    ''' </summary>
    Private Sub txtImporto6_LostFocus(sender As Object, e As EventArgs) Handles txtImporto6.LostFocus
        ' PictureBox1_Click reads neither argument, so passing this handler's sender and e through
        ' works the same as calling it with Nothing, as TrovaDatiBudgetDaIDRiga does.
        PictureBox1_Click(sender, e)
        ' The invoicing month receives the order text exactly as typed, not reformatted. This code
        ' assignment raises no LostFocus on txtImportoF6, so TOTALEF does not include the copied
        ' value until that field itself loses focus or PictureBox7 recomputes.
        txtImportoF6.Text = txtImporto6.Text
    End Sub

    ''' <summary>
    ''' PictureBox1_Click rereads all twelve order boxes, so the total is right whichever month was
    ''' edited. Only the mirrored invoicing value lags, until its own box loses focus.
    ''' </summary>
    Private Sub txtImporto7_LostFocus(sender As Object, e As EventArgs) Handles txtImporto7.LostFocus
        PictureBox1_Click(sender, e)
        ' This overwrites whatever was typed in txtImportoF7. An invoicing figure entered before
        ' its order month is lost the next time focus leaves txtImporto7, even when the order
        ' value did not change.
        txtImportoF7.Text = txtImporto7.Text
    End Sub

    Private Sub txtImporto8_LostFocus(sender As Object, e As EventArgs) Handles txtImporto8.LostFocus
        PictureBox1_Click(sender, e)
        txtImportoF8.Text = txtImporto8.Text
    End Sub

    Private Sub txtImporto9_LostFocus(sender As Object, e As EventArgs) Handles txtImporto9.LostFocus
        PictureBox1_Click(sender, e)
        txtImportoF9.Text = txtImporto9.Text
    End Sub

    Private Sub txtImporto10_LostFocus(sender As Object, e As EventArgs) Handles txtImporto10.LostFocus
        PictureBox1_Click(sender, e)
        txtImportoF10.Text = txtImporto10.Text
    End Sub

    Private Sub txtImporto11_LostFocus(sender As Object, e As EventArgs) Handles txtImporto11.LostFocus
        PictureBox1_Click(sender, e)
        txtImportoF11.Text = txtImporto11.Text
    End Sub

    Private Sub txtImporto12_LostFocus(sender As Object, e As EventArgs) Handles txtImporto12.LostFocus
        PictureBox1_Click(sender, e)
        txtImportoF12.Text = txtImporto12.Text
    End Sub
    Private Sub txtImporto1F_LostFocus(sender As Object, e As EventArgs) Handles txtImportoF1.LostFocus
        ' This handler only updates the invoicing total and copies nothing back to the order side.
        PictureBox7_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Every invoicing month goes through PictureBox7_Click, so editing any one of them refreshes
    ''' both txtTotF and TOTALEF from all twelve boxes.
    ''' </summary>
    Private Sub txtImportof2_LostFocus(sender As Object, e As EventArgs) Handles txtImportoF2.LostFocus
        PictureBox7_Click(sender, e)
    End Sub

    Private Sub txtImportof3_LostFocus(sender As Object, e As EventArgs) Handles txtImportoF3.LostFocus
        PictureBox7_Click(sender, e)
    End Sub

    Private Sub txtImportoF4_LostFocus(sender As Object, e As EventArgs) Handles txtImportoF4.LostFocus
        PictureBox7_Click(sender, e)
    End Sub

    Private Sub txtImportof5_LostFocus(sender As Object, e As EventArgs) Handles txtImportoF5.LostFocus
        PictureBox7_Click(sender, e)
    End Sub

    Private Sub txtImportof6_LostFocus(sender As Object, e As EventArgs) Handles txtImportoF6.LostFocus
        PictureBox7_Click(sender, e)
    End Sub

    Private Sub txtImportof7_LostFocus(sender As Object, e As EventArgs) Handles txtImportoF7.LostFocus
        PictureBox7_Click(sender, e)
    End Sub

    Private Sub txtImportof8_LostFocus(sender As Object, e As EventArgs) Handles txtImportoF8.LostFocus
        PictureBox7_Click(sender, e)
    End Sub

    Private Sub txtImportof9_LostFocus(sender As Object, e As EventArgs) Handles txtImportoF9.LostFocus
        PictureBox7_Click(sender, e)
    End Sub

    Private Sub txtImportof10_LostFocus(sender As Object, e As EventArgs) Handles txtImportoF10.LostFocus
        PictureBox7_Click(sender, e)
    End Sub

    Private Sub txtImportof11_LostFocus(sender As Object, e As EventArgs) Handles txtImportoF11.LostFocus
        PictureBox7_Click(sender, e)
    End Sub

    Private Sub txtImportof12_LostFocus(sender As Object, e As EventArgs) Handles txtImportoF12.LostFocus
        PictureBox7_Click(sender, e)
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' All twelve values start at 0, so a blank or non-numeric month adds nothing. Example:
        ' 100, blank and "abc" in the first three months, with the rest empty, give a total of 100
        ' shown with two decimals.
        Dim xTotO As Double = 0.0
        Dim xIMP1 As Double = 0.0
        Dim xIMP2 As Double = 0.0
        Dim xIMP3 As Double = 0.0
        Dim xIMP4 As Double = 0.0
        Dim xIMP5 As Double = 0.0
        Dim xIMP6 As Double = 0.0
        Dim xIMP7 As Double = 0.0
        Dim xIMP8 As Double = 0.0
        Dim xIMP9 As Double = 0.0
        Dim xIMP10 As Double = 0.0
        Dim xIMP11 As Double = 0.0
        Dim xIMP12 As Double = 0.0
        ' IsNumeric and CDbl both follow the current culture. Text written by Format(..., "N2")
        ' elsewhere on this form, thousands separator included, therefore reads back as the same
        ' number.
        If IsNumeric(txtImporto1.Text) Then xIMP1 = CDbl(txtImporto1.Text)
        If IsNumeric(txtImporto2.Text) Then xIMP2 = CDbl(txtImporto2.Text)
        If IsNumeric(txtImporto3.Text) Then xIMP3 = CDbl(txtImporto3.Text)
        If IsNumeric(txtImporto4.Text) Then xIMP4 = CDbl(txtImporto4.Text)
        If IsNumeric(txtImporto5.Text) Then xIMP5 = CDbl(txtImporto5.Text)
        If IsNumeric(txtImporto6.Text) Then xIMP6 = CDbl(txtImporto6.Text)
        If IsNumeric(txtImporto7.Text) Then xIMP7 = CDbl(txtImporto7.Text)
        If IsNumeric(txtImporto8.Text) Then xIMP8 = CDbl(txtImporto8.Text)
        If IsNumeric(txtImporto9.Text) Then xIMP9 = CDbl(txtImporto9.Text)
        If IsNumeric(txtImporto10.Text) Then xIMP10 = CDbl(txtImporto10.Text)
        If IsNumeric(txtImporto11.Text) Then xIMP11 = CDbl(txtImporto11.Text)
        If IsNumeric(txtImporto12.Text) Then xIMP12 = CDbl(txtImporto12.Text)
        txtTotO.Text = Format(xTotO, "N2")
        ' Recomputes from scratch over all twelve order fields, with empty or non-numeric ones as
        ' 0. Only the display changes; the order months' LostFocus shows the total through here.
        xTotO = xIMP1 + xIMP2 + xIMP3 + xIMP4 + xIMP5 + xIMP6 + xIMP7 + xIMP8 + xIMP9 + xIMP10 + xIMP11 + xIMP12
        txtTotO.Text = Format(xTotO, "N2")
    End Sub

    ''' <summary>
    ''' Blank strings are what PictureBox1_Click and cmdSalva's Valore read as 0, so a card cleared
    ''' here saves twelve zero order months.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        txtImporto1.Text = ""
        txtImporto2.Text = ""
        txtImporto3.Text = ""
        txtImporto4.Text = ""
        txtImporto5.Text = ""
        txtImporto6.Text = ""
        txtImporto7.Text = ""
        txtImporto8.Text = ""
        txtImporto9.Text = ""
        txtImporto10.Text = ""
        txtImporto11.Text = ""
        txtImporto12.Text = ""
        ' The Integer 0 is implicitly converted to the text "0", which PictureBox5's CDbl can read
        ' back. Neither TOTALE nor the invoicing months are cleared here.
        txtTotO.Text = 0
    End Sub

    ''' <summary>
    ''' Unlike the other sums, this one skips only empty strings. Text such as "abc" reaches CDbl
    ''' and raises InvalidCastException, and nothing here catches it.
    ''' </summary>
    Private Sub PictureBox4_Click(sender As Object, e As EventArgs)
        Dim xTotF As Double = 0.0
        Dim xIMP1 As Double = 0.0
        Dim xIMP2 As Double = 0.0
        Dim xIMP3 As Double = 0.0
        Dim xIMP4 As Double = 0.0
        Dim xIMP5 As Double = 0.0
        Dim xIMP6 As Double = 0.0
        Dim xIMP7 As Double = 0.0
        Dim xIMP8 As Double = 0.0
        Dim xIMP9 As Double = 0.0
        Dim xIMP10 As Double = 0.0
        Dim xIMP11 As Double = 0.0
        Dim xIMP12 As Double = 0.0
        If txtImportoF1.Text <> "" Then xIMP1 = CDbl(txtImportoF1.Text)
        If txtImportoF2.Text <> "" Then xIMP2 = CDbl(txtImportoF2.Text)
        If txtImportoF3.Text <> "" Then xIMP3 = CDbl(txtImportoF3.Text)
        If txtImportoF4.Text <> "" Then xIMP4 = CDbl(txtImportoF4.Text)
        If txtImportoF5.Text <> "" Then xIMP5 = CDbl(txtImportoF5.Text)
        If txtImportoF6.Text <> "" Then xIMP6 = CDbl(txtImportoF6.Text)
        If txtImportoF7.Text <> "" Then xIMP7 = CDbl(txtImportoF7.Text)
        If txtImportoF8.Text <> "" Then xIMP8 = CDbl(txtImportoF8.Text)
        If txtImportoF9.Text <> "" Then xIMP9 = CDbl(txtImportoF9.Text)
        If txtImportoF10.Text <> "" Then xIMP10 = CDbl(txtImportoF10.Text)
        If txtImportoF11.Text <> "" Then xIMP11 = CDbl(txtImportoF11.Text)
        If txtImportoF12.Text <> "" Then xIMP12 = CDbl(txtImportoF12.Text)
        ' Only txtTotF changes here; TOTALEF keeps its running value, unlike the recompute in
        ' PictureBox7.
        xTotF = xIMP1 + xIMP2 + xIMP3 + xIMP4 + xIMP5 + xIMP6 + xIMP7 + xIMP8 + xIMP9 + xIMP10 + xIMP11 + xIMP12
        txtTotF.Text = Format(xTotF, "N2")
    End Sub

    ''' <summary>
    ''' Blanking the boxes, rather than writing 0, lets Valore in cmdSalva_Click turn each invoicing
    ''' month into 0 without calling CDbl.
    ''' </summary>
    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        txtImportoF1.Text = ""
        txtImportoF2.Text = ""
        txtImportoF3.Text = ""
        txtImportoF4.Text = ""
        txtImportoF5.Text = ""
        txtImportoF6.Text = ""
        txtImportoF7.Text = ""
        txtImportoF8.Text = ""
        txtImportoF9.Text = ""
        txtImportoF10.Text = ""
        txtImportoF11.Text = ""
        txtImportoF12.Text = ""
        ' TOTALEF keeps its value here, and txtTotF shows 0 until the next invoicing LostFocus
        ' sums the months again.
        txtTotF.Text = 0
    End Sub

    Private Sub txtPerc1_LostFocus(sender As Object, e As EventArgs) Handles txtPerc1.LostFocus
        ' Percentages are copied as raw text with no numeric check and no total. The invoicing
        ' percentage is overwritten each time focus leaves the order one, discarding any separate
        ' edit made to it.
        txtPercF1.Text = txtPerc1.Text
    End Sub

    Private Sub txtPerc2_LostFocus(sender As Object, e As EventArgs) Handles txtPerc2.LostFocus
        txtPercF2.Text = txtPerc2.Text
    End Sub

    Private Sub txtPerc3_LostFocus(sender As Object, e As EventArgs) Handles txtPerc3.LostFocus
        txtPercF3.Text = txtPerc3.Text
    End Sub

    Private Sub txtPerc4_LostFocus(sender As Object, e As EventArgs) Handles txtPerc4.LostFocus
        txtPercF4.Text = txtPerc4.Text
    End Sub

    Private Sub txtPerc5_LostFocus(sender As Object, e As EventArgs) Handles txtPerc5.LostFocus
        txtPercF5.Text = txtPerc5.Text
    End Sub

    Private Sub txtPerc6_TextChanged(sender As Object, e As EventArgs) Handles txtPerc6.TextChanged
        ' Copies on every text change, while the other months copy when focus leaves, so month 6's
        ' invoicing percentage follows each keystroke.
        txtPercF6.Text = txtPerc6.Text
    End Sub

    Private Sub txtPerc7_LostFocus(sender As Object, e As EventArgs) Handles txtPerc7.LostFocus
        txtPercF7.Text = txtPerc7.Text
    End Sub

    Private Sub txtPerc8_LostFocus(sender As Object, e As EventArgs) Handles txtPerc8.LostFocus
        txtPercF8.Text = txtPerc8.Text
    End Sub

    Private Sub txtPerc9_LostFocus(sender As Object, e As EventArgs) Handles txtPerc9.LostFocus
        txtPercF9.Text = txtPerc9.Text
    End Sub

    Private Sub txtPerc10_LostFocus(sender As Object, e As EventArgs) Handles txtPerc10.LostFocus
        txtPercF10.Text = txtPerc10.Text
    End Sub

    Private Sub txtPerc11_LostFocus(sender As Object, e As EventArgs) Handles txtPerc11.LostFocus
        txtPercF11.Text = txtPerc11.Text
    End Sub

    Private Sub txtPerc12_LostFocus(sender As Object, e As EventArgs) Handles txtPerc12.LostFocus
        txtPercF12.Text = txtPerc12.Text
    End Sub

    ''' <summary>
    ''' Cancel goes straight back to selection mode. Any unsaved values on the card are discarded,
    ''' because AbilitaCerca ends by clearing every field.
    ''' </summary>
    Private Sub cmdAnnulla_Click(sender As Object, e As EventArgs) Handles cmdAnnulla.Click
        AbilitaCerca()
    End Sub

    ''' <summary>
    ''' Puts the form back into selection mode. At the end, the principal combo, Nuovo, Stampa and
    ''' Annulla are enabled, and Salva, Elimina and Modifica are disabled.
    ''' </summary>
    Private Sub AbilitaCerca()
        AggiungiEventoFocus(Me)
        cmdNuovo.Enabled = True
        cmdSalva.Enabled = False
        cmdStampa.Enabled = True
        cmdAnnulla.Enabled = False
        cmdElimina.Enabled = False
        cmdModifica.Enabled = False
        ' This later assignment is the one that holds, so Annulla stays enabled after the reset.
        cmdAnnulla.Enabled = True
        cbMandante.Enabled = True
        ' Clearing comes last, after the buttons are set. It also resets txtIDRiga to 0, so a
        ' Salva after this would insert a row rather than update one.
        SvuotaCampiForm()
    End Sub

    Private Sub txtPerc4_TextChanged(sender As Object, e As EventArgs) Handles txtPerc4.TextChanged

    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        ' An empty total, or one that is not a number in the current culture, is spread as 0.
        Dim xTot As Double = 0.0
        If IsNumeric(txtTotO.Text) Then xTot = CDbl(txtTotO.Text)
        Dim xImp1 As Double = 0.0
        Dim xImp2 As Double = 0.0
        Dim xImp3 As Double = 0.0
        Dim xImp4 As Double = 0.0
        Dim xImp5 As Double = 0.0
        Dim xImp6 As Double = 0.0
        Dim xImp7 As Double = 0.0
        Dim xImp8 As Double = 0.0
        Dim xImp9 As Double = 0.0
        Dim xImp10 As Double = 0.0
        Dim xImp11 As Double = 0.0
        Dim xImp12 As Double = 0.0
        ' Each month gets one twelfth of the total, unrounded; rounding happens only in Format
        ' below. Example: 1000 / 12 = 83.333..., shown as 83.33, and twelve of those add to
        ' 999.96, so the months sum 0.04 below the total they were spread from.
        xImp1 = xTot / 12
        xImp2 = xTot / 12
        xImp3 = xTot / 12
        xImp4 = xTot / 12
        xImp5 = xTot / 12
        xImp6 = xTot / 12
        xImp7 = xTot / 12
        xImp8 = xTot / 12
        xImp9 = xTot / 12
        xImp10 = xTot / 12
        xImp11 = xTot / 12
        xImp12 = xTot / 12
        ' Setting Text from code does not raise LostFocus, so this spread updates neither TOTALE
        ' nor the invoicing months.
        txtImporto1.Text = Format(xImp1, "N2")
        txtImporto2.Text = Format(xImp2, "N2")
        txtImporto3.Text = Format(xImp3, "N2")
        txtImporto4.Text = Format(xImp4, "N2")
        txtImporto5.Text = Format(xImp5, "N2")
        txtImporto6.Text = Format(xImp6, "N2")
        txtImporto7.Text = Format(xImp7, "N2")
        txtImporto8.Text = Format(xImp8, "N2")
        txtImporto9.Text = Format(xImp9, "N2")
        txtImporto10.Text = Format(xImp10, "N2")
        txtImporto11.Text = Format(xImp11, "N2")
        txtImporto12.Text = Format(xImp12, "N2")
    End Sub

    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        ' An empty or non-numeric txtTotF is spread as 0, as on the order side.
        Dim xTotF As Double = 0.0
        If IsNumeric(txtTotF.Text) Then xTotF = CDbl(txtTotF.Text)
        Dim xImp1 As Double = 0.0
        Dim xImp2 As Double = 0.0
        Dim xImp3 As Double = 0.0
        Dim xImp4 As Double = 0.0
        Dim xImp5 As Double = 0.0
        Dim xImp6 As Double = 0.0
        Dim xImp7 As Double = 0.0
        Dim xImp8 As Double = 0.0
        Dim xImp9 As Double = 0.0
        Dim xImp10 As Double = 0.0
        Dim xImp11 As Double = 0.0
        Dim xImp12 As Double = 0.0
        ' Same one-twelfth split as the order side. Example: 500 / 12 = 41.666..., shown as 41.67,
        ' and twelve of those make 500.04, so rounding can land above the total as well as below.
        xImp1 = xTotF / 12
        xImp2 = xTotF / 12
        xImp3 = xTotF / 12
        xImp4 = xTotF / 12
        xImp5 = xTotF / 12
        xImp6 = xTotF / 12
        xImp7 = xTotF / 12
        xImp8 = xTotF / 12
        xImp9 = xTotF / 12
        xImp10 = xTotF / 12
        xImp11 = xTotF / 12
        xImp12 = xTotF / 12
        ' These boxes are written from code, so no LostFocus fires and TOTALEF keeps its old value
        ' until PictureBox7_Click runs or one of the boxes loses focus.
        txtImportoF1.Text = Format(xImp1, "N2")
        txtImportoF2.Text = Format(xImp2, "N2")
        txtImportoF3.Text = Format(xImp3, "N2")
        txtImportoF4.Text = Format(xImp4, "N2")
        txtImportoF5.Text = Format(xImp5, "N2")
        txtImportoF6.Text = Format(xImp6, "N2")
        txtImportoF7.Text = Format(xImp7, "N2")
        txtImportoF8.Text = Format(xImp8, "N2")
        txtImportoF9.Text = Format(xImp9, "N2")
        txtImportoF10.Text = Format(xImp10, "N2")
        txtImportoF11.Text = Format(xImp11, "N2")
        txtImportoF12.Text = Format(xImp12, "N2")
    End Sub

    ''' <summary>
    ''' Only the invoicing boxes are read. The order side and TOTALE are untouched, so the two
    ''' totals are kept independently of each other.
    ''' </summary>
    Private Sub PictureBox7_Click(sender As Object, e As EventArgs) Handles PictureBox7.Click
        Dim xTotF As Double = 0.0
        Dim xIMP1 As Double = 0.0
        Dim xIMP2 As Double = 0.0
        Dim xIMP3 As Double = 0.0
        Dim xIMP4 As Double = 0.0
        Dim xIMP5 As Double = 0.0
        Dim xIMP6 As Double = 0.0
        Dim xIMP7 As Double = 0.0
        Dim xIMP8 As Double = 0.0
        Dim xIMP9 As Double = 0.0
        Dim xIMP10 As Double = 0.0
        Dim xIMP11 As Double = 0.0
        Dim xIMP12 As Double = 0.0
        If IsNumeric(txtImportoF1.Text) Then xIMP1 = CDbl(txtImportoF1.Text)
        If IsNumeric(txtImportoF2.Text) Then xIMP2 = CDbl(txtImportoF2.Text)
        If IsNumeric(txtImportoF3.Text) Then xIMP3 = CDbl(txtImportoF3.Text)
        If IsNumeric(txtImportoF4.Text) Then xIMP4 = CDbl(txtImportoF4.Text)
        If IsNumeric(txtImportoF5.Text) Then xIMP5 = CDbl(txtImportoF5.Text)
        If IsNumeric(txtImportoF6.Text) Then xIMP6 = CDbl(txtImportoF6.Text)
        If IsNumeric(txtImportoF7.Text) Then xIMP7 = CDbl(txtImportoF7.Text)
        If IsNumeric(txtImportoF8.Text) Then xIMP8 = CDbl(txtImportoF8.Text)
        If IsNumeric(txtImportoF9.Text) Then xIMP9 = CDbl(txtImportoF9.Text)
        If IsNumeric(txtImportoF10.Text) Then xIMP10 = CDbl(txtImportoF10.Text)
        If IsNumeric(txtImportoF11.Text) Then xIMP11 = CDbl(txtImportoF11.Text)
        If IsNumeric(txtImportoF12.Text) Then xIMP12 = CDbl(txtImportoF12.Text)
        txtTotF.Text = Format(xTotF, "N2")
        ' This stores the sum in TOTALEF as well as showing it; the invoicing months' LostFocus
        ' shows the total through here.
        TOTALEF = xIMP1 + xIMP2 + xIMP3 + xIMP4 + xIMP5 + xIMP6 + xIMP7 + xIMP8 + xIMP9 + xIMP10 + xIMP11 + xIMP12
        txtTotF.Text = Format(TOTALEF, "N2")
    End Sub

    Private Sub PictureBox4_Click_2(sender As Object, e As EventArgs) Handles PictureBox4.Click
        ' Resets only the total, not the month fields. The next order LostFocus shows the sum of
        ' the months again.
        txtTotO.Text = 0
        TOTALE = 0
    End Sub

    Private Sub PictureBox8_Click(sender As Object, e As EventArgs) Handles PictureBox8.Click
        ' Resets only the invoicing total: the months stay as they are, and the next invoicing
        ' LostFocus shows their sum again.
        txtTotF.Text = 0
        TOTALEF = 0
    End Sub

    ''' <summary>
    ''' VerNumeric receives only the box itself. The CancelEventArgs is not passed on, so this
    ''' handler never sets e.Cancel and never holds focus in the box.
    ''' </summary>
    Private Sub txtTotO_Validating(sender As Object, e As CancelEventArgs) Handles txtTotO.Validating
        VerNumeric(sender, True)
    End Sub

    ''' <summary>
    ''' Same as for txtTotO: VerNumeric gets only the box, and e.Cancel is left as it is.
    ''' </summary>
    Private Sub txtTotF_Validating(sender As Object, e As CancelEventArgs) Handles txtTotF.Validating
        VerNumeric(sender, True)
    End Sub
    ' il punto del tastierino numerico diventa virgola
    Private Sub txtImporto7_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtImporto7.KeyPress, txtImporto8.KeyPress, txtImporto9.KeyPress, txtImporto10.KeyPress, txtImporto11.KeyPress, txtImporto12.KeyPress,
            txtImportoF7.KeyPress, txtImportoF8.KeyPress, txtImportoF9.KeyPress, txtImportoF10.KeyPress, txtImportoF11.KeyPress, txtImportoF12.KeyPress,
            txtPerc7.KeyPress, txtPerc8.KeyPress, txtPerc9.KeyPress, txtPerc10.KeyPress, txtPerc11.KeyPress, txtPercF7.KeyPress, txtPercF8.KeyPress, txtPercF9.KeyPress, txtPercF10.KeyPress, txtPercF11.KeyPress, txtPercF12.KeyPress
        ' The comparison is with the character whose code equals Keys.Delete (46, a period). A
        ' period typed on either the main keyboard or the keypad is therefore replaced with a
        ' comma before it reaches the box.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Delete) Then e.KeyChar = ","
    End Sub

    ''' <summary>
    ''' For months 7 to 12 both LostFocus and Validating are handled. With the keyboard, Validating
    ''' runs before LostFocus; with the mouse, LostFocus comes first. So the total may be summed
    ''' before or after VerNumeric sees the value.
    ''' </summary>
    Private Sub txtImporto7_Validating(sender As Object, e As CancelEventArgs) Handles txtImporto7.Validating, txtImporto8.Validating, txtImporto9.Validating, txtImporto10.Validating, txtImporto11.Validating, txtImporto12.Validating,
            txtImportoF7.Validating, txtImportoF8.Validating, txtImportoF9.Validating, txtImportoF10.Validating, txtImportoF11.Validating, txtImportoF12.Validating
        VerNumeric(sender, True)
    End Sub

    ''' <summary>
    ''' Index 0 is month 1 and index 11 is month 12. The loops in TrovaDatiBudgetDaIDRiga and
    ''' cmdSalva_Click rely on this order when they pair column tar &amp; i with element i - 1. Each
    ''' call builds a new array.
    ''' </summary>
    Private Function Mesi() As TextBox()
        Return {txtImporto1, txtImporto2, txtImporto3, txtImporto4, txtImporto5, txtImporto6, txtImporto7, txtImporto8, txtImporto9, txtImporto10, txtImporto11, txtImporto12}
    End Function
    ''' <summary>
    ''' The month order is the same as in Mesi, so MesiF()(i - 1) pairs with column tar &amp; i
    ''' &amp; "f".
    ''' </summary>
    Private Function MesiF() As TextBox()
        Return {txtImportoF1, txtImportoF2, txtImportoF3, txtImportoF4, txtImportoF5, txtImportoF6, txtImportoF7, txtImportoF8, txtImportoF9, txtImportoF10, txtImportoF11, txtImportoF12}
    End Function
    ''' <summary>
    ''' Pairs element i - 1 with column Perctar &amp; i.
    ''' </summary>
    Private Function PercMesi() As TextBox()
        Return {txtPerc1, txtPerc2, txtPerc3, txtPerc4, txtPerc5, txtPerc6, txtPerc7, txtPerc8, txtPerc9, txtPerc10, txtPerc11, txtPerc12}
    End Function
    ''' <summary>
    ''' Pairs element i - 1 with column Perctarf &amp; i. In this column name the f comes before the
    ''' month number, whereas in tar &amp; i &amp; "f" it comes after.
    ''' </summary>
    Private Function PercMesiF() As TextBox()
        Return {txtPercF1, txtPercF2, txtPercF3, txtPercF4, txtPercF5, txtPercF6, txtPercF7, txtPercF8, txtPercF9, txtPercF10, txtPercF11, txtPercF12}
    End Function

    ''' <summary>
    ''' Puts the card back to a new, unsaved state. txtIDRiga becomes the text "0", which
    ''' cmdSalva_Click treats as having no existing row, and both running totals return to 0.
    ''' </summary>
    Private Sub SvuotaCampiForm()
        txtIDRiga.Text = 0
        txtIDMan.Text = Nothing
        txtIDAge.Text = Nothing
        cbMandante.Text = Nothing
        cbAgente.Text = Nothing
        ' Concat joins the four 12-box arrays into one sequence of 48 boxes, so amounts and
        ' percentages of both groups are emptied in one pass.
        For Each t In Mesi().Concat(MesiF()).Concat(PercMesi()).Concat(PercMesiF())
            t.Text = ""
        Next
        ' The totals are set to empty rather than "0". The spread buttons read an empty total as 0
        ' through IsNumeric.
        txtTotO.Text = ""
        txtTotF.Text = ""
        TOTALE = 0
        TOTALEF = 0
    End Sub

    ' carico la griglia con la lista dei target mensili
    Sub CaricalistaTarget()
        ' Any failure, from opening the connection to filling the grid, ends in a message box
        ' instead of being passed to the caller.
        Try
            GroupBox5.Visible = True
            Dim Db As New ADODB.Connection
            Dim rs As New ADODB.Recordset
            Dim ssql As String
            Dim filtroricerca As String = ""
            Dim Cmd As New ADODB.Command
            Db.Open(strConn)
            Cmd.ActiveConnection = Db
            ' Placeholders are positional, so each parameter is appended in the same statement
            ' that adds its "?" and in the same order as the SQL text. The principal filter always
            ' comes before the agent filter. The check reads Text, but the value sent is
            ' SelectedValue.
            If Not cbMandanteR.Text = "" Then filtroricerca = "  And targetm.CodMan = ?" : Cmd.Parameters.Append(Cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, cbMandanteR.SelectedValue))
            If Not cbAgenteR.Text = "" Then filtroricerca = filtroricerca & "  And targetm.Codage = ?" : Cmd.Parameters.Append(Cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, cbAgenteR.SelectedValue))
            ssql = "SELECT targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA "
            ssql = ssql & "FROM targetm LEFT JOIN mandanti ON targetm.codman = mandanti.codman "
            ssql = ssql & "LEFT JOIN clienti ON targetm.codcli = clienti.codcli "
            ssql = ssql & "LEFT JOIN agenti ON targetm.codage = agenti.codage "
            ' The fixed condition idriga > 0 lets both optional filters start with And, whether or
            ' not the other one is present. Example: with only an agent chosen, the clause reads
            ' WHERE idriga >0 And targetm.Codage = ? ORDER BY agenti.ragsoc.
            ssql = ssql & "WHERE idriga >0 " & filtroricerca & " ORDER BY agenti.ragsoc "
            Cmd.CommandText = ssql
            rs.Open(Cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Rows are cleared only after the query has opened, so a failure while connecting or
            ' opening leaves the previous list on screen.
            GridTarget.Rows.Clear()
            Do Until rs.EOF
                ' colonne 6-55 della targetm nello stesso ordine della griglia
                Dim riga As New List(Of Object) From {rs.Fields(0).Value, rs.Fields(0).Value, rs.Fields("data").Value, rs.Fields("ragsocM").Value.ToString(), rs.Fields("ragsocC").Value.ToString(), rs.Fields("ragsocA").Value.ToString()}
                ' The six fixed cells plus fields 6 to 55 inclusive (50 values) make 56 values per
                ' row, placed in the grid's column order.
                For i = 6 To 55
                    riga.Add(rs.Fields(i).Value)
                Next
                GridTarget.Rows.Add(riga.ToArray())
                rs.MoveNext()
            Loop
            rs.Close()
            Db.Close()
        Catch ex As Exception
            ' Only the exception message is shown. The grid keeps whatever rows were added before
            ' the failure.
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub

    Private Sub cmdCerca_Click(sender As Object, e As EventArgs) Handles cmdCerca.Click
        CaricalistaTarget()
    End Sub

    Private Sub cmdNuovo_Click(sender As Object, e As EventArgs) Handles cmdNuovo.Click
        GroupBox5.Visible = False
        GroupBox6.Visible = True
        GroupBox3.Visible = True
        cmdNuovo.Enabled = False
        cmdSalva.Enabled = True
        cmdAnnulla.Enabled = True
        SvuotaCampiForm()
        cbMandante.Focus()
        ' Year returns an Integer, which becomes its text in the combo. The year of competence
        ' therefore defaults to the year of the date picker.
        cbCompetenza.Text = Year(txtData.Value)
    End Sub

    ''' <summary>
    ''' This only unlocks Salva. txtIDRiga still holds the loaded row's id, so the save that follows
    ''' updates that row instead of adding one.
    ''' </summary>
    Private Sub cmdModifica_Click(sender As Object, e As EventArgs) Handles cmdModifica.Click
        cmdModifica.Enabled = False
        cmdSalva.Enabled = True
    End Sub

    Private Sub GridTarget_DoubleClick(sender As Object, e As EventArgs) Handles GridTarget.DoubleClick
        If GridTarget.SelectedRows.Count > 0 Then
            ' Cell 1 is the second copy of idriga written by CaricalistaTarget. A double-click
            ' with no selected row does nothing.
            TrovaDatiBudgetDaIDRiga(CInt(GridTarget.SelectedRows(0).Cells(1).Value))
        End If
    End Sub

    ''' <summary>The targetm row into the card: principal, client, agent, year and the 12 months of both groups.</summary>
    Sub TrovaDatiBudgetDaIDRiga(ByVal idriga As Integer)
        GroupBox6.Visible = True
        GroupBox3.Visible = True
        ' Clearing must come before txtIDRiga is set below, because SvuotaCampiForm writes 0 into
        ' it. In the other order, Salva would insert a copy instead of updating the row.
        SvuotaCampiForm()
        Dim Db As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim Cmd As New ADODB.Command
        Db.Open(strConn)
        txtIDRiga.Text = idriga
        Cmd.ActiveConnection = Db
        Cmd.CommandText = "select * from targetm where idriga = ?"
        Cmd.Parameters.Append(Cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 4, idriga))
        ' The row is read without an EOF check. An idriga with no matching row makes the first
        ' field access raise an error, which this method does not catch.
        rs.Open(Cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If Not IsDBNull(rs.Fields("data").Value) Then txtData.Value = rs.Fields("data").Value
        If Not IsDBNull(rs.Fields("competenza").Value) Then cbCompetenza.Text = rs.Fields("competenza").Value.ToString
        ' Setting the combos' Text selects the matching entry by name. The ID boxes bound in the
        ' constructor then follow SelectedValue.
        If Not IsDBNull(rs.Fields("codman").Value) Then cbMandante.Text = TrovaNomedaID("mandanti", rs.Fields("codman").Value)
        If Not IsDBNull(rs.Fields("codcli").Value) Then cbCliente.Text = TrovaNomedaID("clienti", rs.Fields("codcli").Value)
        If Not IsDBNull(rs.Fields("codage").Value) Then cbAgente.Text = TrovaNomedaID("agenti", rs.Fields("codage").Value)
        For i = 1 To 12
            ' Field names are built from the month number. For i = 3 the reads are tar3, tar3f,
            ' Perctar3 and Perctarf3, landing in element 2 of each box array. Amounts use N2;
            ' percentages use N with the culture's default decimals.
            If Not IsDBNull(rs.Fields("tar" & i).Value) Then Mesi()(i - 1).Text = Format(rs.Fields("tar" & i).Value, "N2")
            If Not IsDBNull(rs.Fields("tar" & i & "f").Value) Then MesiF()(i - 1).Text = Format(rs.Fields("tar" & i & "f").Value, "N2")
            If Not IsDBNull(rs.Fields("Perctar" & i).Value) Then PercMesi()(i - 1).Text = Format(rs.Fields("Perctar" & i).Value, "N")
            If Not IsDBNull(rs.Fields("Perctarf" & i).Value) Then PercMesiF()(i - 1).Text = Format(rs.Fields("Perctarf" & i).Value, "N")
        Next
        rs.Close()
        Db.Close()
        ' The totals are recomputed from the boxes just filled, not read from tottar and tottarf.
        ' Of the two calls, only PictureBox7_Click also sets TOTALEF.
        PictureBox1_Click(Nothing, Nothing)
        PictureBox7_Click(Nothing, Nothing)
        GroupBox5.Visible = False
        ' A loaded card starts with Salva disabled until Modifica is pressed, while Elimina and
        ' Stampa are ready at once.
        cmdSalva.Enabled = False
        cmdModifica.Enabled = True
        cmdElimina.Enabled = True
        cmdStampa.Enabled = True
        cbMandante.Focus()
    End Sub

    ''' <summary>Salva: the card into its targetm row (a new row while txtIDRiga is 0), with the yearly totals.</summary>
    Private Sub cmdSalva_Click(sender As Object, e As EventArgs) Handles cmdSalva.Click
        ' The first check fires only when all three codes are empty. The second then makes the
        ' principal mandatory on its own, so a client or an agent alone is never enough.
        If txtIDMan.Text = "" And txtIDCli.Text = "" And txtIDAge.Text = "" Then
            MsgBox("ATTENZIONE ! - Devi inserire almeno uno dei tre campi Mandante, Cliente o Agente.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If txtIDMan.Text = "" Then
            MsgBox("La ditta Mandante non può essere vuota.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' A blank id becomes 0 so that CLng below receives a number.
        If txtIDRiga.Text = "" Then txtIDRiga.Text = 0
        ' Empty boxes count as 0. Any other text goes through CDbl, which raises
        ' InvalidCastException for non-numeric text; nothing in this method catches it, so the
        ' save stops before UpdateBatch.
        Dim Valore As Func(Of TextBox, Double) = Function(t) If(t.Text = "", 0, CDbl(t.Text))
        Dim Conn As New ADODB.Connection
        Dim Rec As New ADODB.Recordset
        Dim Cmd As New ADODB.Command
        Conn.Open(strConn)
        Cmd.ActiveConnection = Conn
        Cmd.CommandText = "select * from targetm where idriga = ?"
        Cmd.Parameters.Append(Cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 4, CLng(txtIDRiga.Text)))
        Rec.Open(Cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Any id with no matching row adds a new record, 0 included when no row has that id.
        ' Otherwise the fetched row is overwritten in place.
        If Rec.EOF Then Rec.AddNew()
        Rec("codman").Value = txtIDMan.Text
        If txtIDCli.Text <> "" Then Rec("codcli").Value = txtIDCli.Text Else Rec("codcli").Value = DBNull.Value
        If txtIDAge.Text <> "" Then Rec("codage").Value = txtIDAge.Text Else Rec("codage").Value = DBNull.Value
        ' .Date drops the time of day taken from the picker.
        Rec("data").Value = txtData.Value.Date
        Rec("competenza").Value = cbCompetenza.Text
        For i = 1 To 12
            Rec("tar" & i).Value = Valore(Mesi()(i - 1))
            Rec("tar" & i & "f").Value = Valore(MesiF()(i - 1))
            Rec("Perctar" & i).Value = Valore(PercMesi()(i - 1))
            Rec("Perctarf" & i).Value = Valore(PercMesiF()(i - 1))
        Next
        ' The totals are summed again from the month boxes, not taken from txtTotO, txtTotF or
        ' TOTALE. Example: after spreading 1000, each month holds 83.33 in the current culture's
        ' format, so tottar stores 999.96 while txtTotO still shows 1000.
        Rec("tottar").Value = Mesi().Sum(Valore)
        Rec("tottarf").Value = MesiF().Sum(Valore)
        ' UpdateBatch writes the pending insert or edit. Before this line nothing reaches the
        ' table.
        Rec.UpdateBatch()
        Rec.Close()
        Conn.Close()
        MsgBox("OK ! Budget salvato con successo.", MsgBoxStyle.Exclamation)
        ' Clearing puts txtIDRiga back to 0, and Salva is then disabled until Nuovo or Modifica,
        ' so the saved row is not written again from the emptied card.
        SvuotaCampiForm()
        cmdNuovo.Enabled = True
        cmdSalva.Enabled = False
    End Sub

    Private Sub cmdElimina_Click(sender As Object, e As EventArgs) Handles cmdElimina.Click
        ' Comparing the text with 0 converts it to a number, and an empty string would raise
        ' InvalidCastException. OrElse stops after the first test, so the empty case never reaches
        ' that conversion.
        If txtIDRiga.Text = "" OrElse txtIDRiga.Text = 0 Then
            MsgBox("Devi selezionare la riga da eliminare", vbInformation)
            Exit Sub
        End If
        ' Only an explicit No stops here; Yes goes on to delete.
        If MsgBox("Sei Sicuro di cancellare il target selezionato ?", vbYesNo + vbQuestion) = MsgBoxResult.No Then Exit Sub
        Dim Db As New ADODB.Connection
        Dim Cmd As New ADODB.Command
        Db.Open(strConn)
        Cmd.ActiveConnection = Db
        Cmd.CommandText = "DELETE FROM targetm WHERE idriga = ?"
        Cmd.Parameters.Append(Cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 4, CLng(txtIDRiga.Text)))
        Cmd.Execute()
        Db.Close()
        MsgBox("OK - Target cancellato con successo.", vbInformation)
        ' The card is emptied and the list reloaded with the current search filters, which also
        ' makes the list group visible again.
        SvuotaCampiForm()
        CaricalistaTarget()
        cmdNuovo.Enabled = True
        cmdElimina.Enabled = False
        cmdModifica.Enabled = False
    End Sub
End Class
