' Declares the state of a Windows Forms form whose class is split into partial parts. There is one
' field per control: text boxes, combo boxes, buttons, labels, a data grid with typed columns, and
' print, tooltip and progress components. A few plain fields follow them. No code runs here, so
' every field holds its default (Nothing, False or 0) until something assigns it. Because the
' controls are declared WithEvents, any method of the class can bind to their events with a
' Handles clause, and assigning a new object to such a field moves those handlers to it.
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports FastReport
Imports EASendMail

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmClienti
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes the grid and every other control declared this way reachable from any code in
    ''' the same assembly, not only from this form.
    ''' </summary>
    Friend WithEvents GridOperatori As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Cliente As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCellulare As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtTelefono2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTelefono1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtProv As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCitta As System.Windows.Forms.TextBox
    Friend WithEvents txtCap As System.Windows.Forms.TextBox
    Friend WithEvents txtIndirizzo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNaz As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtRagSoc As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' The preview dialog shows pages only once a PrintDocument is set as its Document;
    ''' PrintDocument1 is the only PrintDocument declared on the form.
    ''' </summary>
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    ''' <summary>
    ''' A PrintDocument produces output by raising PrintPage once per page, so the code that draws
    ''' pages must handle that event, which WithEvents allows through Handles
    ''' PrintDocument1.PrintPage.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents txtInterlocutore As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtSitoInternet As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtMaxFido As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtParIva As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtCodFis As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtEmailPec As System.Windows.Forms.TextBox
    ''' <summary>
    ''' From here on, control types are written without the System.Windows.Forms prefix; that
    ''' resolves only through a project-wide import, since this file does not import the namespace
    ''' itself.
    ''' </summary>
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label24 As Label
    Friend WithEvents txtCerca1 As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents txtNaz1 As TextBox
    Friend WithEvents txtCciaa As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents txtIban As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents txtNoteInterne As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents txtDataFine As TextBox
    Friend WithEvents txtDataInizio As TextBox
    Friend WithEvents txtCerca As TextBox
    Friend WithEvents txtCerca2 As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents SchedeMandCli As Button
    Friend WithEvents txtIDCliente As TextBox
    Friend WithEvents Destinazioni As Button
    Friend WithEvents cbZona As ComboBox
    Friend WithEvents cbCanale As ComboBox
    Friend WithEvents cbCategoria As ComboBox
    Friend WithEvents txtCerca4 As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents txtCerca3 As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents txtCerca5 As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents ButtonOrdini As Button
    Friend WithEvents ButtonPreventivi As Button
    Friend WithEvents ButtonFatture As Button
    Friend WithEvents cmdBudget As Button
    Friend WithEvents cmdPrezziNetti As Button
    Friend WithEvents cbZonaR As ComboBox
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents txtCU As TextBox
    Friend WithEvents cbAgentiR As ComboBox
    Friend WithEvents cbMandantiR As ComboBox
    Friend WithEvents Label37 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents cbCategoriaR As ComboBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Trasporti As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Label38 As Label
    Friend WithEvents cbCanaleR As ComboBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents cmdStampa As Button
    Friend WithEvents cmdPrezziParticolari As Button
    Friend WithEvents txtInterlocutore2 As TextBox
    Friend WithEvents Label39 As Label
    ''' <summary>
    ''' A ToolTip keeps tip text per control through SetToolTip; ToolTip2 is a separate component,
    ''' so each can carry its own delays and display settings.
    ''' </summary>
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents cbCompetenza As ComboBox
    Friend WithEvents NB As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label42 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents cmdGiri As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Label46 As Label
    Friend WithEvents cbAnnoR As ComboBox
    Friend WithEvents cmdOttimizza As Button
    Friend WithEvents Button133 As Button
    Friend WithEvents cmdPDF As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents ToolTip2 As ToolTip
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents Label51 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents txtUsername As TextBox
    Friend WithEvents Label49 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents txtDataC As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents txtDataI As TextBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents Label27 As Label
    Friend WithEvents cmdStampaWeb As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents txtPassword As TextBox
    Friend WithEvents Label54 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents PictureBox3 As PictureBox
    ''' <summary>
    ''' These are ordinary controls, so changing their values from a thread other than the one that
    ''' created the form must go through Invoke.
    ''' </summary>
    Friend WithEvents pgSending As ProgressBar
    Friend WithEvents sbStatus As Label
    Friend WithEvents cmdBudgetStep As Button
    ''' <summary>
    ''' These twenty fields are column objects; a column appears in a grid only after it is added to
    ''' that grid's Columns collection, and its DataPropertyName decides which source field it shows
    ''' when the grid is data-bound.
    ''' </summary>
    Friend WithEvents ID As DataGridViewTextBoxColumn
    Friend WithEvents ragsoc As DataGridViewTextBoxColumn
    Friend WithEvents Indirizzo As DataGridViewTextBoxColumn
    Friend WithEvents Tipologia As DataGridViewTextBoxColumn
    Friend WithEvents Citta As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents ParIva As DataGridViewTextBoxColumn
    Friend WithEvents Codfis As DataGridViewTextBoxColumn
    Friend WithEvents Telefono1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Email As DataGridViewTextBoxColumn
    Friend WithEvents Categoria As DataGridViewTextBoxColumn
    Friend WithEvents Pagamento As DataGridViewTextBoxColumn
    Friend WithEvents Scontistica As DataGridViewTextBoxColumn
    Friend WithEvents PortoFranco As DataGridViewTextBoxColumn
    Friend WithEvents Agente As DataGridViewTextBoxColumn
    Friend WithEvents username As DataGridViewTextBoxColumn
    Friend WithEvents password As DataGridViewTextBoxColumn
    Friend WithEvents EmailPec As DataGridViewTextBoxColumn
    Friend WithEvents CU As DataGridViewTextBoxColumn
    Friend WithEvents txtNazioneR As TextBox
    Friend WithEvents Label55 As Label

    ''' <summary>
    ''' Public and not initialized, so it reads False until a caller sets it; code holding a
    ''' reference to the form can set it after creating the form and before showing it.
    ''' </summary>
    Public DaBordero As Boolean
    ''' <summary>
    ''' Starts as Nothing; Visual Basic's = comparison on strings treats Nothing like an empty
    ''' string, so comparing an unset value does not throw, while calling a method on it does.
    ''' </summary>
    Public Azionecorrente As String
    ''' <summary>
    ''' Two-dimensional string array that stays Nothing until allocated with ReDim or New; indexing
    ''' it before that throws NullReferenceException.
    ''' </summary>
    Private m_arCharset As String(,)
    ''' <summary>
    ''' ArrayList stores items as Object, so each read needs a cast back to the real type; the field
    ''' is Nothing until an instance is created and assigned.
    ''' </summary>
    Private m_arAttachment As ArrayList
    ''' <summary>
    ''' Private flag starting False; it is shared by every method of the same form instance, so one
    ''' handler can set it and another can read it later.
    ''' </summary>
    Private m_bcancel As Boolean
    ''' <summary>
    ''' Long is a 64-bit integer starting at 0, so it holds values past the 32-bit range of Integer
    ''' without overflow.
    ''' </summary>
    Private m_eventtick As Long
    ''' <summary>
    ''' Private field of type DataGridViewPrinter; it holds Nothing until an instance is assigned,
    ''' so any use before then throws NullReferenceException.
    ''' </summary>
    Private MyDataGridViewPrinter As DataGridViewPrinter
End Class
