Imports FastReport
Imports MySql.Data.MySqlClient
Imports EASendMail

Partial Public Class frmBudgetM
    ''' <summary>
    ''' Array bounds are inclusive in VB, so this holds 28 rows of two strings.
    ''' </summary>
    Private m_arCharset(27, 1) As String
    Private m_arAttachment As New ArrayList
    Private m_bcancel As Boolean = False
    Private m_eventtick As Long = 0

    Dim FiltraNumeri As New CKeyFilterPunto
    Private TOTALE As Double = 0
    Private TOTALEF As Double = 0

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
