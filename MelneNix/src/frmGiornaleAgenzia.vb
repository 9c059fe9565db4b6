' Holds the designer-managed half of a partial Windows Forms class. It declares the control fields
' for a window with agent, client and mandante combo boxes, two date pickers, command buttons, a
' progress bar, and a grid whose columns are named for the twelve months plus a total. The
' constructor builds these controls through InitializeComponent. The Dispose override releases the
' designer's component container before handing off to the base form. One CKeyFilterPunto instance
' is kept alongside the controls.
Imports FastReport
Imports FastReport.Preview
Imports FastReport.Export
Imports FastReport.Export.Pdf

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGiornaleAgenzia
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents so handlers in the partial class can attach with
    ''' Handles clauses; each field stays Nothing until InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents Elenco As System.Windows.Forms.GroupBox
    Friend WithEvents lblTot1 As System.Windows.Forms.Label
    Friend WithEvents NB As System.Windows.Forms.Label
    Friend WithEvents GridOrdini As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cbMandante As System.Windows.Forms.ComboBox
    Friend WithEvents txtIDCli As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtIDMan As System.Windows.Forms.TextBox
    Friend WithEvents cbCliente As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtIDAge As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbAgente As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdStampa As System.Windows.Forms.Button
    Friend WithEvents cmdCerca As System.Windows.Forms.Button
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
    Friend WithEvents txtData2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtData1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblCaric As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents lblTot2 As System.Windows.Forms.Label
    Friend WithEvents lbltot3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents PB1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lblTipoStampa As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Mandante As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Holding the month and Totale columns as fields lets code reach them by reference rather than
    ''' by index, so reordering columns in the designer does not shift which column is meant.
    ''' </summary>
    Friend WithEvents Gennaio As DataGridViewTextBoxColumn
    Friend WithEvents Febbraio As DataGridViewTextBoxColumn
    Friend WithEvents Marzo As DataGridViewTextBoxColumn
    Friend WithEvents Aprile As DataGridViewTextBoxColumn
    Friend WithEvents Maggio As DataGridViewTextBoxColumn
    Friend WithEvents Giugno As DataGridViewTextBoxColumn
    Friend WithEvents Luglio As DataGridViewTextBoxColumn
    Friend WithEvents Agosto As DataGridViewTextBoxColumn
    Friend WithEvents Settembre As DataGridViewTextBoxColumn
    Friend WithEvents Ottobre As DataGridViewTextBoxColumn
    Friend WithEvents Novembre As DataGridViewTextBoxColumn
    Friend WithEvents Dicembre As DataGridViewTextBoxColumn
    Friend WithEvents Totale As DataGridViewTextBoxColumn
    Friend WithEvents lbltot4 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label9 As Label
    Friend WithEvents Label2 As Label

    ''' <summary>
    ''' Created by its field initializer, which runs before the constructor body, so it exists
    ''' before InitializeComponent builds the controls.
    ''' </summary>
    Private FiltraNumeri As New CKeyFilterPunto

    ''' <summary>
    ''' InitializeComponent must run first: until it does, every control field is Nothing and
    ''' touching one would throw a NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally ensures MyBase.Dispose still runs if releasing the container throws, so
        ' the form's own handle and child controls are still released.
        Try
            ' A False disposing means the call comes from the finalizer, where managed objects may
            ' already be gone, so the container is disposed only on an explicit Dispose; the
            ' Nothing check covers a form that never created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
