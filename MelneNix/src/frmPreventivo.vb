Imports MySql.Data.MySqlClient
Imports System.Net.Mail
Imports MySql.Data.MySqlClient.MySqlConnection
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports EASendMailObjLib
Imports EASendMail
Imports FastReport
Imports FastReport.Data
Imports FastReport.Barcode
Imports FastReport.MyReflection
Imports System.Math
Imports SergeUtils


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPreventivo
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Shown again, together with GroupBox2, once a quote has been deleted or abandoned and the
    ''' form has been cleared.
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
    ''' The quote list. The status handlers take the quote id from SelectedCells(9), so a whole row
    ''' must be selected. They then update its "stato" and "annullato" cells in place and redraw
    ''' every row's "statoimg" icon.
    ''' </summary>
    Friend WithEvents GridListaOrdini As DataGridView
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' The quote panel, hidden after a delete. Inside cmdTrasforma_Click a local variable of type
    ''' frmOrdine has the same name and hides this field.
    ''' </summary>
    Friend WithEvents Ordine As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmdCan As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' Salva refuses to save while this is empty and writes it to the codpag column.
    ''' </summary>
    Friend WithEvents txtIDPag As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtPercIva As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The five discount boxes apply in chain order, 1 to 5. CalcolaImporto fills an empty one with
    ''' 0, which then skips it.
    ''' </summary>
    Friend WithEvents txtSc5 As System.Windows.Forms.TextBox
    Friend WithEvents txtSc4 As System.Windows.Forms.TextBox
    Friend WithEvents txtSc3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSc2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSc1 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    ''' <summary>
    ''' The unit price. When empty it counts as 0 in CalcolaImporto, so the line amount becomes 0.
    ''' </summary>
    Friend WithEvents txtPrezzo As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    ''' <summary>
    ''' Salva requires the agent id (codage) and the client id below (codcli) before writing
    ''' anything.
    ''' </summary>
    Friend WithEvents txtIDAge As System.Windows.Forms.TextBox
    Friend WithEvents txtIDCli As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailAgente As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailCliente As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailMandante As System.Windows.Forms.TextBox
    Friend WithEvents cmdModificaOrdine As System.Windows.Forms.Button
    ''' <summary>
    ''' Holds the idordine of the preventivi row. Salva, the delete handler and the print and PDF
    ''' paths convert it to a number, so a non-numeric value raises an error.
    ''' </summary>
    Friend WithEvents txtNumOrd As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Its caption picks the confirmation wording. With any caption other than "Cancella", an empty
    ''' quote number skips the deletes and only clears the form. It is disabled after a delete.
    ''' </summary>
    Friend WithEvents cmdEliminaOrdine As System.Windows.Forms.Button
    Friend WithEvents txtNoteR As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Disabled by a full Salva, which at the same time enables cmdEvadi, cmdNuovoOrd,
    ''' cmdDuplicaOrd and cmdTrasforma.
    ''' </summary>
    Friend WithEvents cmdSalvaOrdine As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Label42 As System.Windows.Forms.Label
    ''' <summary>
    ''' Saved to noteord and copied unchanged into the new order by cmdTrasforma_Click.
    ''' </summary>
    Friend WithEvents txtNoteOrd As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    ''' <summary>
    ''' The principal id. Salva requires it, and TrovaNumeroOrdine receives it as an Integer, so it
    ''' must hold a whole number.
    ''' </summary>
    Friend WithEvents txtIDMan As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    ''' <summary>
    ''' Hidden together with the quote panel and PictureBox11 after a delete.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPercAz As System.Windows.Forms.TextBox
    Friend WithEvents txtPercAg As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Written with three decimals ("N3") and then read back as the starting value for the
    ''' discounts. For example, a product of 10.12345 continues as 10.123.
    ''' </summary>
    Friend WithEvents txtImporto As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The quote's detail lines. Salva refuses an empty grid. cmdTrasforma_Click uses cell 0 of
    ''' each row as the dettpreventivi idriga, and in the copied row it replaces that cell with the
    ''' new dettordini id.
    ''' </summary>
    Friend WithEvents DettOrdine As DataGridView
    Friend WithEvents lblCaric As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Cleared along with the description box when the form is emptied after a delete.
    ''' </summary>
    Friend WithEvents txtCodArticolo As System.Windows.Forms.TextBox
    Friend WithEvents txtDesArticolo As System.Windows.Forms.TextBox
    Friend WithEvents cmdIns As System.Windows.Forms.Button
    Friend WithEvents txtPercAg1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' Receives the piece count Nr computed by CalcolaImporto; the net unit price is divided by it
    ''' only when it is not 0.
    ''' </summary>
    Friend WithEvents txtNR As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents opt4 As System.Windows.Forms.RadioButton
    Friend WithEvents opt5 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents opt2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The totals panel. Trasporti shows and enables it when its button is green, and shrinks
    ''' DettOrdine to a height of 108 to make room.
    ''' </summary>
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' Saved to ivas, unless RadioButton5 or RadioButton6 is checked: their blocks run later in
    ''' Salva and overwrite that column.
    ''' </summary>
    Friend WithEvents txtTotImposte As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Saved to scontocassa, with 0 stored when empty.
    ''' </summary>
    Friend WithEvents txtTotSconto As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtTotIva As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' Saved as imponibile. When not empty, Trasporti also copies it into ImponibileOrdine before
    ''' opening the transport form.
    ''' </summary>
    Friend WithEvents txtTotImponibile As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Saved into the imponibiles column, with 0 when empty, and copied as is to the new order.
    ''' </summary>
    Friend WithEvents txtTotNr As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' Saved as totaleord without an empty check, unlike the neighbouring totals.
    ''' </summary>
    Friend WithEvents txtTotTotale As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtIDRiga As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' The pack size. An empty box is set to 1 in CalcolaImporto, so with no other input Nr equals
    ''' the quantity.
    ''' </summary>
    Friend WithEvents txtCF As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    ''' <summary>
    ''' The quantity. When empty it stays 0, so Nr and the amount are 0 whichever checkbox is set.
    ''' </summary>
    Friend WithEvents txtQnt As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents optOmaggio As System.Windows.Forms.RadioButton
    Friend WithEvents optScontoM As System.Windows.Forms.RadioButton
    Friend WithEvents lblGG As System.Windows.Forms.Label
    ''' <summary>
    ''' Goes into the new order's reference text, for example "Rif. Preventivo n. 12 del" followed
    ''' by the quote date.
    ''' </summary>
    Friend WithEvents txtNumOrdMand As System.Windows.Forms.TextBox
    Friend WithEvents RadioDataEva As System.Windows.Forms.RadioButton
    Friend WithEvents RadioDataOrd As System.Windows.Forms.RadioButton
    Friend WithEvents DateAl As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateDal As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    ''' <summary>
    ''' With this checked, tiposcontocassa is 1 and ivas is forced to 0.
    ''' </summary>
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' With this checked, tiposcontocassa is 0 and ivas takes txtSconto, or 0 when that box is
    ''' empty.
    ''' </summary>
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtSconto As System.Windows.Forms.TextBox
    Friend WithEvents lblNumRigheOrdine As System.Windows.Forms.Label
    Friend WithEvents EnvironmentSettings1 As FastReport.EnvironmentSettings
    Friend WithEvents opt3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents opt6 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Takes precedence over CheckConfezione: when checked, Nr = pack × quantity × multiplier.
    ''' </summary>
    Friend WithEvents CheckMoltiplicatore As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents pgSending As System.Windows.Forms.ProgressBar
    Friend WithEvents sbStatus As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' An empty destination is saved as 0 in iddest, and the box is set to 0 as well.
    ''' </summary>
    Friend WithEvents txtIDDest As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Set to 0 only when cbStagione is empty. When a season is chosen this box is left unchanged,
    ''' and iddvet takes the combo's SelectedValue.
    ''' </summary>
    Friend WithEvents txtIDDVett As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' Stored in the idvet column, with 0 written both to the box and the column when empty.
    ''' </summary>
    Friend WithEvents txtIDSped As System.Windows.Forms.TextBox
    Friend WithEvents cmdEvadi As System.Windows.Forms.Button
    Friend WithEvents txtPercSc As System.Windows.Forms.TextBox
    Friend WithEvents cmdPrezziNetti As System.Windows.Forms.Button
    Friend WithEvents cmdNuovoOrd As System.Windows.Forms.Button
    Friend WithEvents lblTot2 As System.Windows.Forms.Label
    Friend WithEvents lblTot1 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    ''' <summary>
    ''' The multiplier. An empty box is set to 1, and it only counts when CheckMoltiplicatore is
    ''' checked.
    ''' </summary>
    Friend WithEvents txtMolt As System.Windows.Forms.TextBox
    Friend WithEvents lblCaric1 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents lblF9 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    ''' <summary>
    ''' CalcolaImporto first writes the undiscounted amount here. Then, when Nr is not 0, it
    ''' overwrites it with the discounted amount divided by Nr.
    ''' </summary>
    Friend WithEvents txtPrzNetto As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Consulted only when CheckMoltiplicatore is clear. When checked, Nr is the quantity alone,
    ''' ignoring the pack size.
    ''' </summary>
    Friend WithEvents CheckConfezione As CheckBox
    Friend WithEvents Label30 As Label
    Friend WithEvents txtRifCli As TextBox
    Friend WithEvents cmdDuplicaOrd As Button
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents cmdPrezziNettiDitta As Button
    Friend WithEvents chkWeb As CheckBox
    ''' <summary>
    ''' Salva writes DataOrd only when this control's Text is not empty, converting it with
    ''' DateMySql; the delivery date below follows the same rule.
    ''' </summary>
    Friend WithEvents txtDataOrd As DateTimePicker
    Friend WithEvents txtDataEva As DateTimePicker
    Friend WithEvents ButtonChiudiGrid As Button
    ''' <summary>
    ''' Saved as SpeseTrasporto, and the VAT rate below as PercIvaST, each stored as 0 when empty.
    ''' </summary>
    Friend WithEvents txtTotTrasporto As TextBox
    Friend WithEvents txtIvaTrasp As TextBox
    Friend WithEvents CheckBlok As CheckBox
    Friend WithEvents Button10 As Button
    Friend WithEvents Label55 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents CheckBlok1 As CheckBox
    Friend WithEvents chkDate As CheckBox
    Friend WithEvents cmdVarianti As Button
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents Label59 As Label
    Friend WithEvents lblTipoTrasporto As Label
    Friend WithEvents chkDataEvasione As CheckBox
    Friend WithEvents Label62 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents lblMin As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents txtCerca3 As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents CmdPrezziParticolari As Button
    Friend WithEvents PictureBox11 As PictureBox
    Friend WithEvents txtDestinazione As TextBox
    Friend WithEvents Label57 As Label
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents Button12 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents txtFamiglia As TextBox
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
    Friend WithEvents ButtonPROMO As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents EasycbCliente As EasyCompletionComboBox
    Friend WithEvents cbMandante As EasyCompletionComboBox
    Friend WithEvents cbAgente As EasyCompletionComboBox
    Friend WithEvents cbPagamento As EasyCompletionComboBox
    Friend WithEvents cbSpedizione As EasyCompletionComboBox
    Friend WithEvents cbAge As EasyCompletionComboBox
    Friend WithEvents cbCli As EasyCompletionComboBox
    Friend WithEvents cbMan As EasyCompletionComboBox
    Friend WithEvents cbUM As EasyCompletionComboBox
    Friend WithEvents cbListino As EasyCompletionComboBox
    Friend WithEvents cbSta As EasyCompletionComboBox
    ''' <summary>
    ''' Its SelectedValue, not its Text, is what Salva stores in iddvet.
    ''' </summary>
    Friend WithEvents cbStagione As EasyCompletionComboBox
    Friend WithEvents Label66 As Label
    Friend WithEvents txtNoteRic As TextBox
    Friend WithEvents DettStorico As DataGridView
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
    Friend WithEvents GroupBoxPezzature As Windows.Forms.GroupBox
    Friend WithEvents ButtonChiudiGrid2 As Button
    Friend WithEvents IDMag As DataGridViewTextBoxColumn
    Friend WithEvents CodiceArt As DataGridViewTextBoxColumn
    Friend WithEvents DesArt As DataGridViewTextBoxColumn
    Friend WithEvents UM As DataGridViewTextBoxColumn
    Friend WithEvents Molt As DataGridViewTextBoxColumn
    Friend WithEvents CF As DataGridViewTextBoxColumn
    Friend WithEvents PrezzoUnit As DataGridViewTextBoxColumn
    Friend WithEvents PercIva As DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStrip1 As Windows.Forms.ContextMenuStrip
    Friend WithEvents EsportoInCsvToolStripMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As Windows.Forms.OpenFileDialog
    Friend WithEvents TextBox1 As Windows.Forms.TextBox
    Friend WithEvents Button14 As Windows.Forms.Button
    Friend WithEvents Button5 As Windows.Forms.Button
    ''' <summary>
    ''' Clicking only shows a message; hovering sets the XLS tooltip.
    ''' </summary>
    Friend WithEvents Button15 As Windows.Forms.Button
    Friend WithEvents cmdPDF As Windows.Forms.Button
    ''' <summary>
    ''' The hover handlers each build a new local ToolTip1 on every hover, which hides this field
    ''' inside them.
    ''' </summary>
    Friend WithEvents ToolTip1 As ToolTip
    ''' <summary>
    ''' Asks for confirmation, numbers the order, opens a frmOrdine, then inserts the order header
    ''' and copies each detail row through SQL.
    ''' </summary>
    Friend WithEvents cmdTrasforma As Button
    ''' <summary>
    ''' Shows how to change a status by hand: select a quote, then click a status icon.
    ''' </summary>
    Friend WithEvents PictureBox3 As Windows.Forms.PictureBox
    Friend WithEvents Label51 As Windows.Forms.Label
    ''' <summary>
    ''' Clicking sets evaso and annullato to 0. Its image is the icon for pending quotes.
    ''' </summary>
    Friend WithEvents PictureBox2 As Windows.Forms.PictureBox
    Friend WithEvents Label50 As Windows.Forms.Label
    ''' <summary>
    ''' Clicking sets evaso to 1 and annullato to 0. Its image is the icon for processed quotes.
    ''' </summary>
    Friend WithEvents PictureBox1 As Windows.Forms.PictureBox
    Friend WithEvents Button4 As Windows.Forms.Button
    ''' <summary>
    ''' Made visible and set to the next order number for the principal in the current year, for
    ''' example 42 after 41, or 1 for the first order of a year.
    ''' </summary>
    Friend WithEvents txtNum As Windows.Forms.TextBox
    Friend WithEvents cmdPortoFranco As Windows.Forms.Button
    ''' <summary>
    ''' Print and send both call Salva(True) first and do nothing further when it returns False.
    ''' </summary>
    Friend WithEvents cmdStampa As Windows.Forms.Button
    Friend WithEvents cmdInvia As Windows.Forms.Button
    ''' <summary>
    ''' Its BackColor chooses the path: LightGreen opens the in-form totals panel, any other colour
    ''' opens frmTrasporti with Provenienza "P".
    ''' </summary>
    Friend WithEvents Trasporti As Windows.Forms.Button
    Friend WithEvents Button17 As Windows.Forms.Button
    Friend WithEvents GroupBox10 As Windows.Forms.GroupBox
    Friend WithEvents Label71 As Windows.Forms.Label
    Friend WithEvents Label72 As Windows.Forms.Label
    Friend WithEvents Label73 As Windows.Forms.Label
    Friend WithEvents PB1 As Windows.Forms.ProgressBar
    Friend WithEvents Label74 As Windows.Forms.Label
    Friend WithEvents ButtonFast As Windows.Forms.Button
    Friend WithEvents Label34 As Windows.Forms.Label
    ''' <summary>
    ''' Its image marks cancelled quotes; a cancelled flag wins over the processed or pending state
    ''' when icons are drawn.
    ''' </summary>
    Friend WithEvents PictureBox4 As Windows.Forms.PictureBox
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents NumOrd As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents Cliente As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As DataGridViewTextBoxColumn
    Friend WithEvents IDOrdine As DataGridViewTextBoxColumn
    Friend WithEvents Stato As DataGridViewTextBoxColumn
    Friend WithEvents Annullato As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Filled by the status handlers with the image from PictureBox4, PictureBox1 or PictureBox2.
    ''' Rows whose "stato" text is neither "True" nor "False" keep their previous icon.
    ''' </summary>
    Friend WithEvents statoimg As DataGridViewImageColumn

    ''' <summary>
    ''' Cleared to "" at the end of a full Salva; Salva(True) leaves it unchanged.
    ''' </summary>
    Public Azionecorrente As String

    Private m_arCharset As String(,)
    Private m_arAttachment As ArrayList
    Private m_bcancel As Boolean
    Private m_eventtick As Long

    Dim InserisciNuovoArticoloFlag As Boolean
    Dim ImportoOld, IvaOld, TotaleOld, TotNr, TotIva, TotImponibile, TotTotale, TotImposta, TotSconto, TotTrasporto As Double
    Dim InserisciArticolo As Boolean
    Private FiltraNumeri As CKeyFilterPunto
    ''' <summary>
    ''' The decimals for the net unit price, used to build the format string in CalcolaImporto: 2
    ''' gives "N2", while the amount always keeps "N3".
    ''' </summary>
    Dim frmtDec As Integer
    ''' <summary>
    ''' Set to True at the end of a full save; Salva(True) returns before reaching that line.
    ''' </summary>
    Dim IDAssegnati As Boolean
    Dim Salta As Boolean
    Dim rispCli As MsgBoxResult
    ''' <summary>
    ''' True only while the clearing routines run during a delete, then set back to False straight
    ''' after them.
    ''' </summary>
    Private ChiusuraOrdine As Boolean
    Private StopQuery As Boolean
    Private FDataSet As DataSet

    ''' <summary>
    ''' Win32 call returning a key's state; the high bit of the Short is set while that key is held
    ''' down.
    ''' </summary>
    Private Declare Function GetAsyncKeyState Lib "user32" (ByVal vKey As Keys) As Short
End Class
