Imports System.Data.OleDb
Imports adodb
Imports System.Data.SqlClient
Imports MelneNix.General
Imports System.Data.Entity
Imports System.Windows.Forms.DataVisualization
Imports System.Data.Common
Imports SergeUtils

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMandanti
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are declared WithEvents so handlers can bind to them through a Handles clause.
    ''' Removing WithEvents from a field makes every Handles clause that names it fail to compile.
    ''' </summary>
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Friend access makes these control fields reachable from any code in the same assembly, not
    ''' only from this form, so another form that holds a reference to a frmMandanti instance can
    ''' read or change these controls directly.
    ''' </summary>
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The order of these field declarations has no effect on where the controls appear or on their
    ''' tab order; both come from properties such as Location and TabIndex set on each control.
    ''' </summary>
    Friend WithEvents txtCerca5 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtCerca4 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtCerca3 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtCerca2 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtCerca As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtCerca1 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' Visual Basic identifiers are case-insensitive, so a new member named, for example, mandante
    ''' or MANDANTE would collide with this field at compile time.
    ''' </summary>
    Friend WithEvents Mandante As System.Windows.Forms.GroupBox
    Friend WithEvents txtIDMandante As System.Windows.Forms.TextBox
    Friend WithEvents txtSedeOperativa As System.Windows.Forms.TextBox
    Friend WithEvents txtIban As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtInterlocutore2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' txtNaz1, txtNaz and txtNazioneR are three separate controls; writing one box's Text does not
    ''' change the others.
    ''' </summary>
    Friend WithEvents txtNaz1 As System.Windows.Forms.TextBox
    Friend WithEvents txtInterlocutore As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtSitoInternet As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtParIva As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtCodFis As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtEmailPec As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtNumFat As System.Windows.Forms.TextBox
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
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' These dates live in plain TextBoxes rather than date pickers, so the control itself does no
    ''' date validation, and code that needs a Date must parse the text; DateTime.TryParse returns
    ''' False on input such as an empty string instead of throwing.
    ''' </summary>
    Friend WithEvents txtDataC As System.Windows.Forms.TextBox
    Friend WithEvents txtDataI As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' When ThreeState is enabled, a CheckBox's Checked property is True for both the Checked and
    ''' Indeterminate states, so code that must tell those two apart reads CheckState instead.
    ''' </summary>
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtDataFine As System.Windows.Forms.TextBox
    Friend WithEvents txtDataInizio As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Text of a TextBox is a String, so a numeric entry here must be converted before use:
    ''' CInt("12") gives 12, while CInt("") on an empty box throws InvalidCastException.
    ''' </summary>
    Friend WithEvents txtMinOrd As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtNumDec As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtGGConsegna As System.Windows.Forms.TextBox
    Friend WithEvents txtCU As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' One handler can serve several of these buttons by naming each in its Handles clause, and its
    ''' sender argument then identifies which button was clicked.
    ''' </summary>
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents cmdCerca As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Trasporti As System.Windows.Forms.Button
    ''' <summary>
    ''' The short type names from here on, such as GroupBox, resolve only through a project-wide
    ''' import of System.Windows.Forms. None of the Imports at the top of this file supply that
    ''' namespace.
    ''' </summary>
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents Label26 As Label
    Friend WithEvents txtTaglieEColori As TextBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Articoli As GroupBox
    ''' <summary>
    ''' When a DataGridView is bound to a data source, a cell whose field is NULL in the database
    ''' holds DBNull.Value rather than Nothing, so conversions on cell values fail unless that case
    ''' is tested first.
    ''' </summary>
    Friend WithEvents GridArticoli As DataGridView
    ''' <summary>
    ''' A column field gives a stable way to address cells: row.Cells(IDMag.Index) keeps pointing at
    ''' this column if other columns are inserted ahead of it, whereas row.Cells(0) would then read
    ''' a different column.
    ''' </summary>
    Friend WithEvents IDMag As DataGridViewTextBoxColumn
    Friend WithEvents CodiceArt As DataGridViewTextBoxColumn
    Friend WithEvents DesArt As DataGridViewTextBoxColumn
    Friend WithEvents UM As DataGridViewTextBoxColumn
    Friend WithEvents CF As DataGridViewTextBoxColumn
    Friend WithEvents Molt As DataGridViewTextBoxColumn
    Friend WithEvents Prezzo1 As DataGridViewTextBoxColumn
    Friend WithEvents Prezzo2 As DataGridViewTextBoxColumn
    Friend WithEvents Prezzo3 As DataGridViewTextBoxColumn
    Friend WithEvents Prezzo4 As DataGridViewTextBoxColumn
    Friend WithEvents PercIva As DataGridViewTextBoxColumn
    Friend WithEvents sc1 As DataGridViewTextBoxColumn
    Friend WithEvents sc2 As DataGridViewTextBoxColumn
    Friend WithEvents sc3 As DataGridViewTextBoxColumn
    Friend WithEvents sc4 As DataGridViewTextBoxColumn
    Friend WithEvents sc5 As DataGridViewTextBoxColumn
    Friend WithEvents PercAz As DataGridViewTextBoxColumn
    Friend WithEvents PercAg As DataGridViewTextBoxColumn
    Friend WithEvents PercAg1 As DataGridViewTextBoxColumn
    Friend WithEvents IDMan As DataGridViewTextBoxColumn
    Friend WithEvents Famiglia As DataGridViewTextBoxColumn
    Friend WithEvents Immagine As DataGridViewTextBoxColumn
    ''' <summary>
    ''' This is the only image column in GridArticoli. Every other column is a text column, so any
    ''' code that reads its cell value gets an image rather than a string.
    ''' </summary>
    Friend WithEvents Picture As DataGridViewImageColumn
    Friend WithEvents ButtonChiudiGrid As Button
    ''' <summary>
    ''' Assigning a new Image to a PictureBox's Image property does not dispose the image it
    ''' replaces; disposing that image is left to the code that created it.
    ''' </summary>
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label35 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents lblCaric As Label
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents txtDesc As TextBox
    Friend WithEvents NB As Label
    Friend WithEvents cmdBudget As Button
    Friend WithEvents GridOperatori As DataGridView
    Friend WithEvents cmdOttimizza As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents cmdPDF As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button8 As Button
    ''' <summary>
    ''' ToolTip is a component rather than a control: it has no visible surface of its own and
    ''' supplies a tip for each control through SetToolTip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Eleven text column fields follow, nine named by number and two, ParIva and Codfis, by name;
    ''' these are distinct from the txtParIva and txtCodFis text boxes above, so changing a cell
    ''' does not change those boxes.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents ParIva As DataGridViewTextBoxColumn
    Friend WithEvents Codfis As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents GroupBox7 As GroupBox
    ''' <summary>
    ''' With nothing selected, a ComboBox reports SelectedIndex as -1 and SelectedItem as Nothing,
    ''' so code reading this box must handle that case before using the selection.
    ''' </summary>
    Friend WithEvents cbModOrd As ComboBox
    Friend WithEvents Label38 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents txtNazioneR As TextBox

    ''' <summary>
    ''' These fields are Public, so code outside this form can read and write them directly. They
    ''' are plain fields and raise no event when changed.
    ''' </summary>
    Public DaBordero As Boolean
    ''' <summary>
    ''' An unassigned String field is Nothing; the Visual Basic = operator treats Nothing and "" as
    ''' equal, so Azionecorrente = "" is True before any assignment, but calling a member such as
    ''' Azionecorrente.Length then throws NullReferenceException.
    ''' </summary>
    Public Azionecorrente As String

    ''' <summary>
    ''' Dim at class level declares a Private field. It is not declared WithEvents, so a Handles
    ''' clause cannot handle its events.
    ''' </summary>
    Dim FiltraNumeri As CKeyFilterPunto

End Class
