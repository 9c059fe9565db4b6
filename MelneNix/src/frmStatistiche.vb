' Declares the statistics window's controls and a few state fields as the designer half of a
' partial form class, while the other half of the class supplies its behaviour. The constructor
' calls InitializeComponent, which has to run before any control field is used, because until then
' those fields are Nothing. Serie1, TipoStampa and Raggruppata are per-instance state shared with
' the rest of the class. Dispose releases the designer's component container before handing off to
' the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmStatistiche
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents so that handlers elsewhere in the class can bind to it
    ''' with Handles clauses. Assigning a new object to one of these fields moves those bindings to
    ''' the new object.
    ''' </summary>
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCerca As System.Windows.Forms.Button
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cbMandante As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cbAgente As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbCliente As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Elenco As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' GridOrdini is a grid, and the DataGridViewTextBoxColumn fields below are its column objects.
    ''' They are kept as fields so code can reach a column by name rather than by index.
    ''' </summary>
    Friend WithEvents GridOrdini As System.Windows.Forms.DataGridView
    Friend WithEvents lblTot2 As System.Windows.Forms.Label
    Friend WithEvents lblTot1 As System.Windows.Forms.Label
    Friend WithEvents NB As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents optFatture As System.Windows.Forms.RadioButton
    Friend WithEvents optOrdini As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbTipoStat As System.Windows.Forms.ComboBox
    Friend WithEvents txtCerca2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCerca1 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtData2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtData1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblCaric As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbCategoria As System.Windows.Forms.ComboBox
    Friend WithEvents CbZona As System.Windows.Forms.ComboBox
    Friend WithEvents Zona As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtProvincia As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents cbStagione As System.Windows.Forms.ComboBox
    Friend WithEvents chkDate As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents RaggruppaElencoArticoli As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Button7 As Button
    Friend WithEvents cbFamiglia As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Button8 As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents NumOrd As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents Cliente As DataGridViewTextBoxColumn
    Friend WithEvents Prov As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents Pagamento As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As DataGridViewTextBoxColumn
    Friend WithEvents IDOrdine As DataGridViewTextBoxColumn
    Friend WithEvents Target3 As DataGridViewTextBoxColumn
    Friend WithEvents difTar1 As DataGridViewTextBoxColumn
    Friend WithEvents difTar2 As DataGridViewTextBoxColumn
    Friend WithEvents difTar3 As DataGridViewTextBoxColumn
    Friend WithEvents chkCifre As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Button9 As Button
    Friend WithEvents Button10 As Button

    ''' <summary>
    ''' Set once per form instance from the system clock, so it holds the word Anno followed by the
    ''' current year. It does not change if the form stays open past the end of the year.
    ''' </summary>
    Dim Serie1 As String = "Anno " & Now.Date.Year
    ''' <summary>
    ''' Public, so a caller can set it before showing the form. It is Nothing until something
    ''' assigns it.
    ''' </summary>
    Public TipoStampa As String
    ''' <summary>
    ''' Starts False on every new form instance.
    ''' </summary>
    Dim Raggruppata As Boolean = False

    ''' <summary>
    ''' InitializeComponent has to be the first call here, so any setup added after it can rely on
    ''' the controls existing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form is disposed even if disposing the container
        ' throws.
        Try
            ' Container cleanup runs only on an explicit Dispose (disposing True), not during
            ' finalization. It is also skipped when no container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passes the same flag on, so the base Form does its own cleanup for the same case.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
