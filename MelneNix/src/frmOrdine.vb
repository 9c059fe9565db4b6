' Declares the fields of a Windows Forms window: text boxes, grids with named columns, date
' pickers, radio buttons, check boxes, autocompleting combo boxes, progress bars and a FastReport
' settings component, followed by a block of private working state. Every control is a Friend
' WithEvents field, so any method of the class can bind its events through a Handles clause and
' any code in the assembly can read or set it. The private fields hold Double totals, Boolean
' flags, a DataSet and untyped arrays, each starting at its type default (0, False or Nothing)
' until code assigns it. A Win32 import of GetAsyncKeyState lets the form read the live keyboard
' state outside the usual key events.
Imports System.Net.Mail
Imports EASendMail
Imports MySql.Data.MySqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Imports MelneNix.ClsFattureCloud
Imports FastReport
Imports MelneNix.ClsClickly

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmOrdine
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes every control reachable from anywhere in the assembly, so renaming or removing
    ''' one breaks any outside reference to it. WithEvents means assigning a new control to a field
    ''' detaches the Handles-bound handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtCerca2 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents NB As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A DataGridView holds each cell value as an Object. When the grid is bound to database data,
    ''' empty cells come back as DBNull and must be checked before conversion.
    ''' </summary>
    Friend WithEvents GridListaOrdini As System.Windows.Forms.DataGridView
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Ordine As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmdCan As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtIDPag As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtPercIva As System.Windows.Forms.TextBox
    Friend WithEvents txtSc5 As System.Windows.Forms.TextBox
    Friend WithEvents txtSc4 As System.Windows.Forms.TextBox
    Friend WithEvents txtSc3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSc2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSc1 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    ''' <summary>
    ''' Its Text is a String, so a numeric price needs a conversion. CDbl follows the current
    ''' culture's decimal separator: under an Italian culture "1,5" reads as 1.5.
    ''' </summary>
    Friend WithEvents txtPrezzo As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtIDAge As System.Windows.Forms.TextBox
    Friend WithEvents txtIDCli As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailAgente As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailCliente As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailMandante As System.Windows.Forms.TextBox
    Friend WithEvents cmdModificaOrdine As System.Windows.Forms.Button
    Friend WithEvents txtNumOrd As System.Windows.Forms.TextBox
    Friend WithEvents cmdEliminaOrdine As System.Windows.Forms.Button
    Friend WithEvents txtNoteR As System.Windows.Forms.TextBox
    Friend WithEvents cmdSalvaOrdine As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtNoteOrd As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtIDMan As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPercAz As System.Windows.Forms.TextBox
    Friend WithEvents txtPercAg As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtImporto As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Grid fields like this one are separate from the column fields declared further down. Which
    ''' columns belong to which grid is set where the controls are built, not by declaration order.
    ''' </summary>
    Friend WithEvents DettOrdine As System.Windows.Forms.DataGridView
    Friend WithEvents lblCaric As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents txtCodArticolo As System.Windows.Forms.TextBox
    Friend WithEvents txtDesArticolo As System.Windows.Forms.TextBox
    Friend WithEvents cmdIns As System.Windows.Forms.Button
    Friend WithEvents txtPercAg1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNR As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents opt4 As System.Windows.Forms.RadioButton
    Friend WithEvents opt5 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents opt2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtTotImposte As System.Windows.Forms.TextBox
    Friend WithEvents txtTotSconto As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtTotIva As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtTotImponibile As System.Windows.Forms.TextBox
    Friend WithEvents txtTotNr As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtTotTotale As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtIDRiga As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtCF As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtQnt As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents optOmaggio As System.Windows.Forms.RadioButton
    Friend WithEvents optScontoM As System.Windows.Forms.RadioButton
    Friend WithEvents lblGG As System.Windows.Forms.Label
    Friend WithEvents txtNumOrdMand As System.Windows.Forms.TextBox
    Friend WithEvents RadioDataEva As System.Windows.Forms.RadioButton
    Friend WithEvents RadioDataOrd As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' A DateTimePicker's Value is always a full DateTime that keeps the time of day. A range check
    ''' against date-only values therefore needs .Date, or an end date picked at 15:30 would exclude
    ''' records later that day.
    ''' </summary>
    Friend WithEvents DateAl As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateDal As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtSconto As System.Windows.Forms.TextBox
    Friend WithEvents lblNumRigheOrdine As System.Windows.Forms.Label
    Friend WithEvents cmdInvia As System.Windows.Forms.Button
    Friend WithEvents cmdStampa As System.Windows.Forms.Button
    Friend WithEvents EnvironmentSettings1 As FastReport.EnvironmentSettings
    Friend WithEvents opt3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents opt6 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckMoltiplicatore As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Trasporti As System.Windows.Forms.Button
    Friend WithEvents Destinazioni As System.Windows.Forms.Button
    ''' <summary>
    ''' A ProgressBar's Value must stay within Minimum..Maximum (0..100 by default). Setting 101
    ''' throws ArgumentOutOfRangeException, so a value computed from a count must be clamped or the
    ''' Maximum set to that count first.
    ''' </summary>
    Friend WithEvents pgSending As System.Windows.Forms.ProgressBar
    Friend WithEvents sbStatus As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtIDDest As System.Windows.Forms.TextBox
    Friend WithEvents txtIDDVett As System.Windows.Forms.TextBox
    Friend WithEvents cmdPortoFranco As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtIDSped As System.Windows.Forms.TextBox
    Friend WithEvents cmdEvadi As System.Windows.Forms.Button
    Friend WithEvents txtPercSc As System.Windows.Forms.TextBox
    Friend WithEvents cmdPrezziNetti As System.Windows.Forms.Button
    Friend WithEvents cmdNuovoOrd As System.Windows.Forms.Button
    Friend WithEvents lblTot2 As System.Windows.Forms.Label
    Friend WithEvents lblTot1 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtMolt As System.Windows.Forms.TextBox
    Friend WithEvents lblCaric1 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents lblF9 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtPrzNetto As System.Windows.Forms.TextBox
    Friend WithEvents CheckConfezione As System.Windows.Forms.CheckBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtRifCli As System.Windows.Forms.TextBox
    Friend WithEvents cmdDuplicaOrd As System.Windows.Forms.Button
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdPrezziNettiDitta As System.Windows.Forms.Button
    Friend WithEvents chkWeb As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite the txt prefix, this and the next field are DateTimePicker controls. Read their
    ''' Value to get a DateTime; Text gives only the formatted string.
    ''' </summary>
    Friend WithEvents txtDataOrd As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDataEva As System.Windows.Forms.DateTimePicker
    Friend WithEvents ButtonChiudiGrid As System.Windows.Forms.Button
    Friend WithEvents txtTotTrasporto As System.Windows.Forms.TextBox
    Friend WithEvents txtIvaTrasp As System.Windows.Forms.TextBox
    Friend WithEvents CheckBlok As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' From here the types are written without namespace and resolve through the file and project
    ''' imports. Adding an import that exposes another type called Button, Label, TextBox or
    ''' PictureBox would make these declarations ambiguous.
    ''' </summary>
    Friend WithEvents Button10 As Button
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents PictureBox8 As PictureBox
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents Label54 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents CheckBlok1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDate As System.Windows.Forms.CheckBox
    Friend WithEvents cmdVarianti As System.Windows.Forms.Button
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label59 As Label
    Friend WithEvents lblTipoTrasporto As Label
    Friend WithEvents chkDataEvasione As System.Windows.Forms.CheckBox
    Friend WithEvents Label62 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents lblMin As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents txtCerca3 As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents PictureBox10 As PictureBox
    Friend WithEvents Label64 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents CmdPrezziParticolari As System.Windows.Forms.Button
    Friend WithEvents PictureBox11 As PictureBox
    Friend WithEvents txtDestinazione As TextBox
    Friend WithEvents Label57 As Label
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents Button12 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents txtFamiglia As TextBox
    Friend WithEvents ButtonPROMO As Button
    Friend WithEvents ButtonFast As Button
    Friend WithEvents Label58 As Label
    Friend WithEvents PictureBox12 As PictureBox
    Friend WithEvents PictureBox13 As PictureBox
    Friend WithEvents Label65 As Label
    Friend WithEvents Button13 As Button
    ''' <summary>
    ''' The library combo box adds completion while typing. Its selection is still read through the
    ''' usual ComboBox members, so a typed string that matches no item leaves no selected item.
    ''' </summary>
    Friend WithEvents EasycbCliente As SergeUtils.EasyCompletionComboBox
    Friend WithEvents cbAge As SergeUtils.EasyCompletionComboBox
    Friend WithEvents cbCli As SergeUtils.EasyCompletionComboBox
    Friend WithEvents cbMan As SergeUtils.EasyCompletionComboBox
    Friend WithEvents cbUM As SergeUtils.EasyCompletionComboBox
    Friend WithEvents cbListino As SergeUtils.EasyCompletionComboBox
    Friend WithEvents cbPagamento As SergeUtils.EasyCompletionComboBox
    Friend WithEvents cbAgente As SergeUtils.EasyCompletionComboBox
    Friend WithEvents cbSpedizione As SergeUtils.EasyCompletionComboBox
    Friend WithEvents cbSta As SergeUtils.EasyCompletionComboBox
    Friend WithEvents cbStagione As SergeUtils.EasyCompletionComboBox
    Friend WithEvents Label66 As Label
    Friend WithEvents txtNoteRic As TextBox
    Friend WithEvents DettStorico As DataGridView
    ''' <summary>
    ''' Column fields let code refer to a column directly instead of by index. That keeps lookups
    ''' correct when the designer reorders columns, but only if the Name used in code matches the
    ''' field.
    ''' </summary>
    Friend WithEvents ID As DataGridViewTextBoxColumn
    Friend WithEvents NumLis As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As DataGridViewTextBoxColumn
    Friend WithEvents PrezzoList As DataGridViewTextBoxColumn
    Friend WithEvents Scontistica As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As DataGridViewTextBoxColumn
    Friend WithEvents PercAz As DataGridViewTextBoxColumn
    Friend WithEvents PercAg As DataGridViewTextBoxColumn
    Friend WithEvents PercAg1 As DataGridViewTextBoxColumn
    Friend WithEvents CodArt As DataGridViewTextBoxColumn
    Friend WithEvents GroupBoxPezzature As GroupBox
    Friend WithEvents ButtonChiudiGrid2 As Button
    Friend WithEvents IDMag As DataGridViewTextBoxColumn
    Friend WithEvents CodiceArt As DataGridViewTextBoxColumn
    Friend WithEvents DesArt As DataGridViewTextBoxColumn
    Friend WithEvents UM As DataGridViewTextBoxColumn
    Friend WithEvents Molt As DataGridViewTextBoxColumn
    Friend WithEvents CF As DataGridViewTextBoxColumn
    Friend WithEvents PrezzoUnit As DataGridViewTextBoxColumn
    Friend WithEvents PercIva As DataGridViewTextBoxColumn
    ''' <summary>
    ''' A ContextMenuStrip only appears on a control whose ContextMenuStrip property points to it,
    ''' and its item Click events are bound the same way as any other WithEvents control.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents EsportoInCsvToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms a file. Any other result
    ''' means FileName must not be used as a fresh choice.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Button14 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button15 As Button
    Friend WithEvents cmdPDF As Button
    ''' <summary>
    ''' A single ToolTip serves many controls; text is attached per control with SetToolTip, not
    ''' through a property on the control itself.
    ''' </summary>
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents PictureBox14 As PictureBox
    Friend WithEvents Label67 As Label
    Friend WithEvents txtImposta As TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents Molt2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents Qnt As DataGridViewTextBoxColumn
    Friend WithEvents NR As DataGridViewTextBoxColumn
    Friend WithEvents Prezzo As DataGridViewTextBoxColumn
    Friend WithEvents Iva As DataGridViewTextBoxColumn
    Friend WithEvents Sconti As DataGridViewTextBoxColumn
    Friend WithEvents PrzNetto As DataGridViewTextBoxColumn
    Friend WithEvents Importo As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents p1 As DataGridViewTextBoxColumn
    Friend WithEvents p2 As DataGridViewTextBoxColumn
    Friend WithEvents p3 As DataGridViewTextBoxColumn
    Friend WithEvents IDTaglia As DataGridViewTextBoxColumn
    Friend WithEvents IDColore As DataGridViewTextBoxColumn
    Friend WithEvents Famiglia As DataGridViewTextBoxColumn
    Friend WithEvents imposta As DataGridViewTextBoxColumn
    Friend WithEvents totaleImposta As DataGridViewTextBoxColumn
    Friend WithEvents txtTotQnt As System.Windows.Forms.TextBox
    Friend WithEvents Button17 As Button
    Friend WithEvents GroupBox11 As GroupBox
    Friend WithEvents Label71 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents Label73 As Label
    ''' <summary>
    ''' Same Minimum..Maximum range rule as the other progress bar: a Value outside it throws.
    ''' </summary>
    Friend WithEvents PB1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents txtCerca4 As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents cbMandante As SergeUtils.EasyCompletionComboBox
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumOrd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDOrdine As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Stato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Evaso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AppId As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Image columns show the object in each cell's Value as a picture. A cell with no image shows
    ''' the column's default placeholder unless the column is told otherwise.
    ''' </summary>
    Friend WithEvents appimg As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents statoimg As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents evasoimg As System.Windows.Forms.DataGridViewImageColumn

    ''' <summary>
    ''' Public, unlike the other fields, so code outside the class can read or set it. Being a
    ''' String it starts as Nothing, and a comparison with "" in VB treats Nothing and an empty
    ''' string as equal.
    ''' </summary>
    Public Azionecorrente As String
    ''' <summary>
    ''' A two-dimensional array declared without bounds, so it is Nothing until a ReDim or
    ''' assignment gives it a shape. Indexing it before then throws NullReferenceException.
    ''' </summary>
    Private m_arCharset(,) As String
    ''' <summary>
    ''' ArrayList stores its items as Object, so each one read back needs a cast. The field is
    ''' Nothing until an instance is created.
    ''' </summary>
    Private m_arAttachment As ArrayList
    ''' <summary>
    ''' Booleans start False, so this flag and the ones below are off until code sets them.
    ''' </summary>
    Private m_bcancel As Boolean
    ''' <summary>
    ''' A Long starts at 0. Differences taken against it before its first assignment measure from
    ''' zero rather than from a real earlier value.
    ''' </summary>
    Private m_eventtick As Long

    ''' <summary>
    ''' The Double fields from here onward start at 0.0. Doubles are binary, so sums of decimal
    ''' amounts drift (0.1 + 0.2 gives 0.30000000000000004), and totals meant to match to the cent
    ''' have to be rounded before display or comparison.
    ''' </summary>
    Private InserisciNuovoArticoloFlag As Boolean
    Private ImportoOld As Double
    Private IvaOld As Double
    Private TotaleOld As Double
    Private TotNr As Double
    Private TotIva As Double
    Private TotImponibile As Double
    Private TotTotale As Double
    Private TotImposta As Double
    Private TotSconto As Double
    Private TotTrasporto As Double

    Private InserisciArticolo As Boolean
    ''' <summary>
    ''' Holds an instance of a type whose code is not shown here. It is Nothing until assigned, so
    ''' any use before then throws.
    ''' </summary>
    Private FiltraNumeri As CKeyFilterPunto
    ''' <summary>
    ''' An Integer, 0 until set. Passed as a digit count to Math.Round or a format string, 0 means
    ''' no decimals.
    ''' </summary>
    Private frmtDec As Integer
    Private IDAssegnati As Boolean
    Private Salta As Boolean
    ''' <summary>
    ''' MsgBoxResult members start at Ok = 1, so this field's default 0 matches no member. Before
    ''' the first assignment, a test against Yes or No is False either way.
    ''' </summary>
    Private rispCli As MsgBoxResult
    Private ChiusuraOrdine As Boolean
    Private StopQuery As Boolean

    ''' <summary>
    ''' Nothing until a DataSet is created or assigned. Reaching its Tables before that throws
    ''' NullReferenceException.
    ''' </summary>
    Private FDataSet As DataSet

    Private AvvisoCli As Boolean

    ''' <summary>
    ''' Returns a Short whose high bit is set while the key is physically down, whatever control has
    ''' focus. A pressed key therefore yields a negative value (for example &amp;H8000, which is
    ''' -32768), and testing result &lt; 0 is the reliable check. Pass plain key codes such as
    ''' Keys.ControlKey, not modifier flags such as Keys.Control, whose value &amp;H20000 is not a
    ''' virtual-key code. Ansi has no effect here because no strings are marshalled.
    ''' </summary>
    Private Declare Ansi Function GetAsyncKeyState Lib "user32" (ByVal vKey As System.Windows.Forms.Keys) As Short
End Class
