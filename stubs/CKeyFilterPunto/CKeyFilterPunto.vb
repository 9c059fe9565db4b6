' A stand-in for CKeyFilterPunto, the key filter that MelneNix's forms attach to their text boxes'
' KeyPress events (the class came from a file ClEventoKeyPres.vb that the tree does not hold);
' written for MelneNix from its callers. The forms call it through fields that are often never set
' (Dim FiltraNumeri As CKeyFilterPunto), so the filters are Shared.
Public Class CKeyFilterPunto

    ' Lets digits, control keys (Backspace, ...) and one decimal comma through; '.' becomes ','.
    Public Shared Sub OnlyNumbersAndComma(sender As Object, e As KeyPressEventArgs)
        If e.KeyChar = "."c Then e.KeyChar = ","c
        If Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) Then Return
        Dim box = TryCast(sender, TextBoxBase)
        If e.KeyChar = ","c AndAlso (box Is Nothing OrElse Not box.Text.Contains(",") OrElse box.SelectedText.Contains(",")) Then Return
        e.Handled = True
    End Sub

    ' Lets only digits and control keys through.
    Public Shared Sub OnlyNumbers(sender As Object, e As KeyPressEventArgs)
        e.Handled = Not (Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar))
    End Sub

End Class
