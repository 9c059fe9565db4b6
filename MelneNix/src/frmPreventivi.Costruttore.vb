' Sets up the form's constructor, its disposal and the private fields the rest of the partial
' class shares, with every numeric field starting at zero.
Imports EASendMail40

Partial Public Class frmPreventivi
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private m_arCharset(27, 1) As String
    Private m_arAttachment As New ArrayList()
    Private m_bcancel As Boolean = False
    Private m_eventtick As Long = 0

    Private ImportoOld As Double = 0
    Private IvaOld As Double = 0
    Private TotaleOld As Double = 0
    Private TotNr As Double = 0
    Private TotIva As Double = 0
    Private TotImponibile As Double = 0
    Private TotTotale As Double = 0
    Private TotImposta As Double = 0
    Private TotSconto As Double = 0
    Private TotTrasporto As Double = 0
    Dim FiltraNumeri As New CKeyFilterPunto
    Dim ChiusuraOrdine As Boolean = False
    Dim StopQuery As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False, the managed components container is left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base disposal still runs even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
