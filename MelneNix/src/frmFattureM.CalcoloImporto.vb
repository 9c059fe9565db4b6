' Computes a row amount on the form as the user edits it: CF, quantity and price give a gross
' amount, which is then cut by up to five chained percentage discounts. Key handlers adjust input
' first, turning "." into "," and sending focus to cmdIns on Enter in the quantity box. Price or
' quantity text changes, and focus leaving the quantity or any discount box, fill empty discounts
' with 0 and call CalcolaImporto, which rebuilds txtNR and txtImporto from scratch each time. The
' save button calls Salva and then reloads the order list.
Imports MySql.Data.MySqlClient
Imports Microsoft.Office.Interop


Partial Public Class frmFattureM
    Inherits System.Windows.Forms.Form

    Private Sub txtQnt_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtQnt.GotFocus
        txtQnt.Focus()
    End Sub

    Private Sub txtQnt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQnt.KeyPress
        ' Marking the key as handled keeps the Enter character out of the box, and moving focus
        ' fires the LostFocus recalculation for quantity.
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            cmdIns.Focus()
        End If
    End Sub

    Private Sub txtPrezzo_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtPrezzo.GotFocus
        txtPrezzo.SelectAll()
    End Sub

    Private Sub txtPrezzo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSconto.KeyPress, txtCF.KeyPress, txtPercAg1.KeyPress, txtQnt.KeyPress, txtPercAz.KeyPress, txtPercAg.KeyPress, txtPrezzo.KeyPress, txtSc1.KeyPress, txtSc2.KeyPress, txtSc3.KeyPress, txtSc4.KeyPress, txtSc5.KeyPress, txtTotSpese.KeyPress
        ' Typed points become commas, so the text uses the comma that CDbl expects as the decimal
        ' separator under a comma-decimal culture.
        If e.KeyChar = "." Then e.KeyChar = ","
    End Sub

    Private Sub txtQnt_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtSc5.LostFocus, txtSc4.LostFocus, txtSc3.LostFocus, txtSc2.LostFocus, txtSc1.LostFocus, txtPrezzo.TextChanged, txtQnt.TextChanged, txtQnt.LostFocus
        ' Blank discount boxes get 0, so CalcolaImporto finds a number there and skips that step
        ' instead of applying a discount.
        If txtSc1.Text = "" Then txtSc1.Text = 0
        If txtSc2.Text = "" Then txtSc2.Text = 0
        If txtSc3.Text = "" Then txtSc3.Text = 0
        If txtSc4.Text = "" Then txtSc4.Text = 0
        If txtSc5.Text = "" Then txtSc5.Text = 0
        CalcolaImporto()

    End Sub

    Private Sub CalcolaImporto()
        Dim CF As Double, CL As Double, Prz As Double, ImpOrdin As Double, ImpNetto As Double
        Dim Molt As Double
        Dim Sc1 As Double, Sc2 As Double, sc3 As Double, sc4 As Double, sc5 As Double
        Dim Imp1 As Double, Imp2 As Double, imp3 As Double, imp4 As Double, imp5 As Double
        ' frmtDec is set once, while it still holds its default value, from NumeroDecimali on
        ' txtIDMan's text, and then gives the decimal count in the N format.
        If frmtDec = Nothing Then frmtDec = NumeroDecimali(txtIDMan.Text)
        ' In a single-line If, both statements after Else run, so an empty box is written back as
        ' 1. For txtQnt that write fires TextChanged and re-enters the calculation.
        If txtCF.Text <> "" Then CF = CDbl(txtCF.Text) Else CF = 1 : txtCF.Text = 1
        If txtQnt.Text <> "" Then CL = CDbl(txtQnt.Text) Else CL = 1 : txtQnt.Text = 1
        Molt = 1
        If txtPrezzo.Text <> "" Then Prz = CDbl(txtPrezzo.Text) Else Prz = 1
        ' Molt is 1 here, so both branches give CF * CL.
        If CheckMoltiplicatore.Checked = True Then
            ImpOrdin = CF * CL * Molt
        Else
            ImpOrdin = CF * CL

        End If
        txtNR.Text = ImpOrdin
        txtImporto.Text = Format(ImpOrdin * Prz, "N" & frmtDec)
        Sc1 = 0 : Sc2 = 0 : sc3 = 0 : sc4 = 0 : sc5 = 0
        Imp1 = 0 : Imp2 = 0 : imp3 = 0 : imp4 = 0 : imp5 = 0
        ' The discounts start from the gross read back from its formatted text, so they work on
        ' the amount already rounded to frmtDec decimals.
        ImpNetto = txtImporto.Text

        ' Each discount applies to what the previous ones left, so they compound rather than add.
        ' For example CF 2, quantity 3 and price 10 give 60. Sc1 = 10 leaves 54, and Sc2 = 5 then
        ' takes 2.70, leaving 51.30. That is 14.5% off in total, not 15%.
        If txtSc1.Text <> "" And txtSc1.Text <> 0 Then
            Sc1 = CDbl(txtSc1.Text)
            Imp1 = ImpNetto * Sc1 / 100
            ImpNetto = ImpNetto - Imp1
        End If
        If txtSc2.Text <> "" And txtSc2.Text <> 0 Then
            Sc2 = CDbl(txtSc2.Text)
            Imp2 = ImpNetto * Sc2 / 100
            ImpNetto = ImpNetto - Imp2
        End If
        If txtSc3.Text <> "" And txtSc3.Text <> 0 Then
            sc3 = CDbl(txtSc3.Text)
            imp3 = ImpNetto * sc3 / 100
            ImpNetto = ImpNetto - imp3
        End If
        If txtSc4.Text <> "" And txtSc4.Text <> 0 Then
            sc4 = CDbl(txtSc4.Text)
            imp4 = ImpNetto * sc4 / 100
            ImpNetto = ImpNetto - imp4
        End If
        If txtSc5.Text <> "" And txtSc5.Text <> 0 Then
            sc5 = CDbl(txtSc5.Text)
            imp5 = ImpNetto * sc5 / 100
            ImpNetto = ImpNetto - imp5
        End If
        ' The net result overwrites the gross shown at the earlier write, so txtImporto only ever
        ' shows the gross during this call.
        txtImporto.Text = Format(ImpNetto, "N" & frmtDec)
    End Sub

    ' txtSc1..5_LostFocus handle no event: txtQnt_TextChanged already recomputes the whole discount chain on
    ' these LostFocus events, so applying the discount of the field left again would count it twice.
    Private Sub txtSc1_LostFocus(ByVal sender As Object, ByVal e As EventArgs)
        Dim Sc1 As Double = 0
        Dim Imp1 As Double = 0
        Dim ImpNetto As Double = 0
        If txtImporto.Text = "" Then Exit Sub
            ImpNetto = CDbl(txtImporto.Text)
            If txtSc1.Text <> "" And txtSc1.Text <> "0" Then
                Sc1 = CDbl(txtSc1.Text)
                Imp1 = ImpNetto * Sc1 / 100
                ' Uses a fixed two-decimal pattern instead of frmtDec.
                txtImporto.Text = Format(ImpNetto - Imp1, "###,#0.00")

            End If
    End Sub

    Private Sub txtSc2_LostFocus(ByVal sender As Object, ByVal e As EventArgs)
        Dim Sc2 As Double = 0
        Dim Imp2 As Double = 0
        Dim ImpNetto As Double = 0

            ImpNetto = CDbl(txtImporto.Text)
            If txtSc2.Text <> "" And txtSc2.Text <> "0" Then
                Sc2 = CDbl(txtSc2.Text)
                Imp2 = ImpNetto * Sc2 / 100

                txtImporto.Text = Format(ImpNetto - Imp2, "###,#0.00")

            End If

    End Sub

    Private Sub txtSc3_LostFocus(ByVal sender As Object, ByVal e As EventArgs)
        Dim sc3 As Double = 0
        Dim imp3 As Double = 0
        Dim ImpNetto As Double = 0
            ImpNetto = CDbl(txtImporto.Text)
            If txtSc3.Text <> "" And txtSc3.Text <> "0" Then
                sc3 = CDbl(txtSc3.Text)
                imp3 = ImpNetto * sc3 / 100

                txtImporto.Text = Format(ImpNetto - imp3, "###,#0.00")

            End If

    End Sub

    Private Sub txtSc4_LostFocus(ByVal sender As Object, ByVal e As EventArgs)
        Dim sc4 As Double = 0
        Dim imp4 As Double = 0
        Dim ImpNetto As Double = 0
            ImpNetto = CDbl(txtImporto.Text)
            If txtSc4.Text <> "" And txtSc4.Text <> "0" Then
                sc4 = CDbl(txtSc4.Text)
                imp4 = ImpNetto * sc4 / 100

                txtImporto.Text = Format(ImpNetto - imp4, "###,#0.00")

            End If

    End Sub

    Private Sub txtSc5_LostFocus(ByVal sender As Object, ByVal e As EventArgs)
        Dim sc5 As Double = 0
        Dim imp5 As Double = 0
        Dim ImpNetto As Double = 0

            ImpNetto = CDbl(txtImporto.Text)
            ' Only emptiness is tested here, so a "0" discount still passes and just reformats the
            ' amount.
            If txtSc5.Text <> "" Then
                sc5 = CDbl(txtSc5.Text)
                imp5 = ImpNetto * sc5 / 100
                txtImporto.Text = Format(ImpNetto - imp5, "###,#0.00")

            End If

    End Sub

    Private Sub SalvaOrdine_Click(sender As Object, e As EventArgs) Handles cmdSalvaOrdine.Click
        ' The order list is reloaded only after Salva returns, so it reflects the save.
        Salva(False)
        CaricaElencoOrdini()
    End Sub

End Class
