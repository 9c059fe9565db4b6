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

    ''' <summary>The codes of the principal, client and agent chosen on the card show in txtIDMan, txtIDCli, txtIDAge.</summary>
    Public Sub New()
        InitializeComponent()
        txtIDMan.DataBindings.Add("Text", cbMandante, "SelectedValue", True, DataSourceUpdateMode.Never)
        txtIDCli.DataBindings.Add("Text", cbCliente, "SelectedValue", True, DataSourceUpdateMode.Never)
        txtIDAge.DataBindings.Add("Text", cbAgente, "SelectedValue", True, DataSourceUpdateMode.Never)
    End Sub

End Class
