' Declares one part of the frmPromozioni form class: its control references and a block of
' form-level state fields, with no methods. Each Friend WithEvents field gives code in the same
' assembly direct access to a control, and lets event handlers attach to it through Handles
' clauses. The fields after the control list hold flags, running totals and helper objects. Each
' starts at its type default (False, 0 or Nothing) until something assigns it. The Imports bring
' database, printing, interop, cryptography and mail namespaces into scope, and alias the Excel
' interop namespace as Excel so its types are written as Excel.Application and the like.
Imports System.IO.IsolatedStorage
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports EASendMail
Imports Excel = Microsoft.Office.Interop.Excel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPromozioni
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is Nothing until it is created and assigned. Because each is declared
    ''' WithEvents, assigning a new control to one of these fields detaches Handles-bound handlers
    ''' from the old instance and attaches them to the new one, so replacing a control at run time
    ''' keeps its event wiring.
    ''' </summary>
    Friend WithEvents lblF9 As System.Windows.Forms.Label
    Friend WithEvents CheckConfezione As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtMolt As System.Windows.Forms.TextBox
    Friend WithEvents cmdPortoFranco As System.Windows.Forms.Button
    Friend WithEvents CheckMoltiplicatore As System.Windows.Forms.CheckBox
    Friend WithEvents DettOrdine As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtIDRiga As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtCF As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtQnt As System.Windows.Forms.TextBox
    Friend WithEvents txtNR As System.Windows.Forms.TextBox
    Friend WithEvents txtCodArticolo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSE As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtDesArticolo As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Column objects are held as fields so code can reach a column directly, for example
    ''' DataGridView1.Columns(CodiceArt.Index), instead of by a position number or name string that
    ''' breaks when columns are reordered or renamed. Which grid each column belongs to is decided
    ''' where the columns are added to a grid, not by the order of these declarations.
    ''' </summary>
    Friend WithEvents IDMag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodiceArt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DesArt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Molt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrezzoUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtIDDVett As System.Windows.Forms.TextBox
    Friend WithEvents CmdPrezziParticolari As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmdPrezziNettiDitta As System.Windows.Forms.Button
    Friend WithEvents cmdAzzera As System.Windows.Forms.Button
    Friend WithEvents cmdPrezziNetti As System.Windows.Forms.Button
    Friend WithEvents txtIDDest As System.Windows.Forms.TextBox
    Friend WithEvents cmdVarianti As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmdIns As System.Windows.Forms.Button
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents txtNumOrd As System.Windows.Forms.TextBox
    Friend WithEvents txtNumOrdMand As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCan As System.Windows.Forms.Button
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtPercIva As System.Windows.Forms.TextBox
    Friend WithEvents txtPrezzo As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtSc1 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtSc2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSc3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSc4 As System.Windows.Forms.TextBox
    Friend WithEvents txtNoteR As System.Windows.Forms.TextBox
    Friend WithEvents txtSc5 As System.Windows.Forms.TextBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents cmdStampaE As System.Windows.Forms.Button
    Friend WithEvents cmdNuovaP As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents cmdDuplicaOrd As System.Windows.Forms.Button
    Friend WithEvents cmdNuovoOrd As System.Windows.Forms.Button
    Friend WithEvents txtDataOrd As System.Windows.Forms.DateTimePicker
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdEliminaOrdine As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents cmdSalvaOrdine As System.Windows.Forms.Button
    Friend WithEvents cmdModificaOrdine As System.Windows.Forms.Button
    Friend WithEvents CheckBlok As System.Windows.Forms.CheckBox
    Friend WithEvents txtIDCli As System.Windows.Forms.TextBox
    Friend WithEvents txtIDMan As System.Windows.Forms.TextBox
    Friend WithEvents cmdStampa As System.Windows.Forms.Button
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonChiudiGrid As System.Windows.Forms.Button
    ''' <summary>
    ''' Named with its full FastReport namespace because no Imports in this file brings that
    ''' namespace into scope.
    ''' </summary>
    Friend WithEvents EnvironmentSettings1 As FastReport.EnvironmentSettings
    Friend WithEvents GridListaOrdini As System.Windows.Forms.DataGridView
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents txtCerca3 As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents NB As System.Windows.Forms.Label
    Friend WithEvents lblCaric1 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DateAl As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateDal As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbCli As System.Windows.Forms.ComboBox
    Friend WithEvents cbMan As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtCerca2 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Ordine As System.Windows.Forms.GroupBox
    Friend WithEvents lblCaric As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents txtTitoloPromo As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtDataSell_Out2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDataSell_Out1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtDataSell_In2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDataSell_In1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtNoteOrd As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbUM As System.Windows.Forms.ComboBox
    Friend WithEvents cbListino As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Molt2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qnt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Prezzo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Iva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sconti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents p1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdEvadi As System.Windows.Forms.Button
    Friend WithEvents pgSending As System.Windows.Forms.ProgressBar
    Friend WithEvents sbStatus As System.Windows.Forms.Label
    Friend WithEvents Destinazioni As System.Windows.Forms.Button
    Friend WithEvents Trasporti As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents cmdPDF As System.Windows.Forms.Button
    Friend WithEvents cmdInvia As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTitoloP As System.Windows.Forms.TextBox
    Friend WithEvents cbTipoP As System.Windows.Forms.ComboBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cbTipoPromo As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumOrd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' From here the types are written without the System.Windows.Forms prefix. That compiles only
    ''' because the namespace is imported at project level, since this file has no Imports for it.
    ''' Removing that project import would break these declarations but not the fully qualified ones
    ''' above.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents IDOrdine As DataGridViewTextBoxColumn
    ''' <summary>
    ''' A check box column's cell Value is not always a Boolean: it can be Nothing on a new row or
    ''' DBNull when the grid is data-bound. Code that reads Attiva must allow for those cases before
    ''' converting the value.
    ''' </summary>
    Friend WithEvents Attiva As DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As DataGridViewTextBoxColumn
    Friend WithEvents codman As DataGridViewTextBoxColumn

    'Control Codes
    Public Azionecorrente As String
    ''' <summary>
    ''' A two-dimensional String array that stays Nothing until it is allocated with ReDim or
    ''' assigned. Reading an element before that throws NullReferenceException, and after allocation
    ''' the bounds of both dimensions come from that ReDim.
    ''' </summary>
    Private m_arCharset(,) As String
    ''' <summary>
    ''' ArrayList stores items as Object, so each item needs a cast when read. The field is Nothing
    ''' until a New ArrayList is assigned, so calling Add before that throws.
    ''' </summary>
    Private m_arAttachment As ArrayList
    ''' <summary>
    ''' Starts False. Being a plain field, a value set once persists for the form's lifetime until
    ''' it is explicitly reset.
    ''' </summary>
    Private m_bcancel As Boolean
    ''' <summary>
    ''' A 64-bit integer starting at 0. It can hold tick counts beyond Integer's range of about 2.1
    ''' billion without overflowing.
    ''' </summary>
    Private m_eventtick As Long
    ''' <summary>
    ''' This flag and InserisciArticolo further down are separate fields. Setting one leaves the
    ''' other unchanged, so code relying on either must set the one it reads.
    ''' </summary>
    Private InserisciNuovoArticoloFlag As Boolean
    ''' <summary>
    ''' A class-level Dim is Private, so these values are visible only inside frmPromozioni. All
    ''' three start at 0.0.
    ''' </summary>
    Dim ImportoOld As Double
    Dim IvaOld As Double
    Dim TotaleOld As Double
    ''' <summary>
    ''' The totals are binary Double, not Decimal, so repeated money sums carry rounding error: 0.1
    ''' + 0.2 gives 0.30000000000000004. Round to the wanted decimals before comparing totals for
    ''' equality or displaying them.
    ''' </summary>
    Dim TotNr As Double
    Dim TotIva As Double
    Dim TotImponibile As Double
    Dim TotTotale As Double
    Dim TotImposta As Double
    Dim TotSconto As Double
    ''' <summary>
    ''' Starts at 0.0 like the other totals. Nothing in these declarations resets any total, so a
    ''' reset between uses has to be done explicitly.
    ''' </summary>
    Dim TotTrasporto As Double
    Dim InserisciArticolo As Boolean
    ''' <summary>
    ''' Only declared here, so it is Nothing until an instance is created and assigned. Any use
    ''' before then throws NullReferenceException.
    ''' </summary>
    Dim FiltraNumeri As CKeyFilterPunto
    ''' <summary>
    ''' An Integer starting at 0. If used as a decimal-places count before being set, it gives zero
    ''' decimals, so 12.345 would show as 12.
    ''' </summary>
    Dim frmtDec As Integer
    ''' <summary>
    ''' Starts False and stays False until explicitly set to True.
    ''' </summary>
    Dim IDAssegnati As Boolean

    ''' <summary>
    ''' Starts False and is shared by every member of the form, so a value left True from one action
    ''' is still True at the next until it is reset.
    ''' </summary>
    Dim Salta As Boolean
    ''' <summary>
    ''' The default value of this enum field is 0, which matches no MsgBoxResult member (Ok is 1,
    ''' Yes is 6, No is 7). Until a MsgBox result is stored here, comparing it with Yes or No gives
    ''' False in both cases.
    ''' </summary>
    Dim rispCli As MsgBoxResult

End Class
