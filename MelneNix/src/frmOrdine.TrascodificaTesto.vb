' Reduces text to plain ASCII: accented Latin letters fold to their base letter, square brackets
' become parentheses, a few symbols become spaces, and anything else outside ASCII becomes a
' space. Every replacement swaps one character for one, so the result keeps the input's length.
Imports System.Data.SqlClient
Imports System.Data.OleDb

Partial Public Class frmOrdine
    Inherits System.Windows.Forms.Form


    ' Mi serve per togliere ogni carattere speciale
    Private Function TrascodificaTesto(pTesto As String) As String

        ' The passes run in order on the reassigned parameter, and a Nothing argument makes
        ' Regex.Replace throw. The ligature æ also folds to a single "a".
        pTesto = System.Text.RegularExpressions.Regex.Replace(pTesto, "[åàáâãäæ]", "a")
        pTesto = System.Text.RegularExpressions.Regex.Replace(pTesto, "[ÁÀÄÃÅÂ]", "A")
        pTesto = System.Text.RegularExpressions.Regex.Replace(pTesto, "[èéêë]", "e")
        pTesto = System.Text.RegularExpressions.Regex.Replace(pTesto, "[ÈÉËÊ]", "E")
        pTesto = System.Text.RegularExpressions.Regex.Replace(pTesto, "[ìíîï]", "i")
        pTesto = System.Text.RegularExpressions.Regex.Replace(pTesto, "[ÍÌÏÎ]", "I")
        pTesto = System.Text.RegularExpressions.Regex.Replace(pTesto, "[òóôõö]", "o")
        pTesto = System.Text.RegularExpressions.Regex.Replace(pTesto, "[ÓÒÖÔÕ]", "O")
        pTesto = System.Text.RegularExpressions.Regex.Replace(pTesto, "[ùúûü]", "u")
        pTesto = System.Text.RegularExpressions.Regex.Replace(pTesto, "[ÚÙÛÜ]", "U")
        pTesto = System.Text.RegularExpressions.Regex.Replace(pTesto, "[¥]", "N")
        pTesto = System.Text.RegularExpressions.Regex.Replace(pTesto, "[ý]", "y")
        pTesto = System.Text.RegularExpressions.Regex.Replace(pTesto, "[Š]", "S")
        pTesto = System.Text.RegularExpressions.Regex.Replace(pTesto, "[š]", "s")
        pTesto = System.Text.RegularExpressions.Regex.Replace(pTesto, "[ç]", "c")
        pTesto = System.Text.RegularExpressions.Regex.Replace(pTesto, "[ñ]", "n")
        pTesto = System.Text.RegularExpressions.Regex.Replace(pTesto, "[Ñ]", "N")
        pTesto = System.Text.RegularExpressions.Regex.Replace(pTesto, "[ž]", "z")
        ' The classes "[[]" and "[]]" each match a literal bracket, so "[A1]" becomes "(A1)".
        pTesto = System.Text.RegularExpressions.Regex.Replace(pTesto, "[[]", "(")
        pTesto = System.Text.RegularExpressions.Regex.Replace(pTesto, "[]]", ")")
        pTesto = System.Text.RegularExpressions.Regex.Replace(pTesto, "[@]", " ")
        pTesto = System.Text.RegularExpressions.Regex.Replace(pTesto, "[#]", " ")
        pTesto = System.Text.RegularExpressions.Regex.Replace(pTesto, "[ø]", " ")
        ' This must stay last because it catches only what the earlier passes left, so "Città"
        ' gives "Citta" while an unlisted letter such as ß becomes a space.
        pTesto = System.Text.RegularExpressions.Regex.Replace(pTesto, "[^\u0000-\u007F]", " ")
        Return pTesto
    End Function


End Class
