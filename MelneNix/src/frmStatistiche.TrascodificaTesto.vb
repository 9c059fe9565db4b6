' Turns free text into plain 7-bit ASCII. Known accented letters become their base letter, square
' brackets become parentheses, and a few symbols become spaces. Any other non-ASCII character then
' becomes a space.
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.DataVisualization.Charting
Imports SergeUtils.Extensions
Imports Microsoft.Office.Interop
Imports System.Text.RegularExpressions
Imports System.Net.Mime.MediaTypeNames
Imports System.Net.Mail
Imports System.Security.Cryptography


Partial Public Class frmStatistiche
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every replacement swaps one UTF-16 unit for one character, so the output keeps the input's
    ''' length. For example, "Çàö" becomes " ao" because Ç has no mapping. A null input makes
    ''' Regex.Replace throw.
    ''' </summary>
    Private Function TrascodificaTesto(ByVal pTesto As String) As String
        pTesto = Regex.Replace(pTesto, "[åàáâãäæ]", "a")
        pTesto = Regex.Replace(pTesto, "[ÁÀÄÃÅÂ]", "A")
        pTesto = Regex.Replace(pTesto, "[èéêë]", "e")
        pTesto = Regex.Replace(pTesto, "[ÈÉËÊ]", "E")
        pTesto = Regex.Replace(pTesto, "[ìíîï]", "i")
        pTesto = Regex.Replace(pTesto, "[ÍÌÏÎ]", "I")
        pTesto = Regex.Replace(pTesto, "[òóôõö]", "o")
        pTesto = Regex.Replace(pTesto, "[ÓÒÖÔÕ]", "O")
        pTesto = Regex.Replace(pTesto, "[ùúûü]", "u")
        pTesto = Regex.Replace(pTesto, "[ÚÙÛÜ]", "U")
        pTesto = Regex.Replace(pTesto, "[¥]", "N")
        pTesto = Regex.Replace(pTesto, "[ý]", "y")
        pTesto = Regex.Replace(pTesto, "[Š]", "S")
        pTesto = Regex.Replace(pTesto, "[š]", "s")
        pTesto = Regex.Replace(pTesto, "[ç]", "c")
        pTesto = Regex.Replace(pTesto, "[ñ]", "n")
        pTesto = Regex.Replace(pTesto, "[Ñ]", "N")
        pTesto = Regex.Replace(pTesto, "[ž]", "z")
        pTesto = Regex.Replace(pTesto, "[[]", "(")
        pTesto = Regex.Replace(pTesto, "[]]", ")")
        pTesto = Regex.Replace(pTesto, "[@]", " ")
        pTesto = Regex.Replace(pTesto, "[#]", " ")
        pTesto = Regex.Replace(pTesto, "[ø]", " ")
        ' Must stay last, because it turns every remaining non-ASCII unit into a space, which
        ' would hide the mappings above. Each half of a surrogate pair becomes its own space.
        pTesto = Regex.Replace(pTesto, "[^\u0000-\u007F]", " ")
        Return pTesto
    End Function

End Class
