Imports System.Data.OleDb


Imports System.Net.Mail


Imports FastReport
Imports FastReport.Data
Imports FastReport.Export.PdfSimple

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEvasionePiu
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' Every control below is declared WithEvents, so any handler in the form that uses a Handles
    ''' clause is attached through its field. If a field is assigned a new control, those handlers
    ''' move to the new instance and the old one stops raising them. The DesignerGenerated attribute
    ''' marks this class as one the Windows Forms designer maintains, so hand edits to these
    ''' declarations can be replaced when the form is saved in the designer.
    ''' </summary>
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Friend access lets any code in the same assembly, such as another form, read and change this
    ''' button and every control declared below directly, not only code inside this form.
    ''' </summary>
    Friend WithEvents cmdElimRiga As System.Windows.Forms.Button
    Friend WithEvents cmdInvia As System.Windows.Forms.Button
    Friend WithEvents cmdPDF As System.Windows.Forms.Button
    Friend WithEvents cmdAnnulla As System.Windows.Forms.Button
    Friend WithEvents cmdStampa As System.Windows.Forms.Button
    Friend WithEvents cmdElimina As System.Windows.Forms.Button
    Friend WithEvents cmdModifica As System.Windows.Forms.Button
    Friend WithEvents cmdSalva As System.Windows.Forms.Button
    Friend WithEvents cmdNuovo As System.Windows.Forms.Button
    Friend WithEvents cmdCerca As System.Windows.Forms.Button
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A DateTimePicker's Value is always a DateTime and is never empty. It also carries a
    ''' time-of-day part, so comparing it with stored dates may need .Date to ignore the time.
    ''' </summary>
    Friend WithEvents txtData2 As DateTimePicker
    Friend WithEvents Label4 As Label
    Friend WithEvents txtData1 As DateTimePicker
    Friend WithEvents Label5 As Label
    Friend WithEvents Label23 As Label
    ''' <summary>
    ''' When nothing is chosen, a ComboBox has SelectedIndex -1 and SelectedItem Nothing. Code that
    ''' reads the selection has to handle that case before using the value.
    ''' </summary>
    Friend WithEvents cbMandante As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents cbCliente As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    ''' <summary>
    ''' txtNumOrd1 to txtNumOrd8, like txtIDOrd1 to txtIDOrd8 and Button1 to Button8, are separate
    ''' fields, not an array. Code that walks them must name each one or look it up through a
    ''' Controls collection.
    ''' </summary>
    Friend WithEvents txtNumOrd8 As TextBox
    Friend WithEvents txtNumOrd7 As TextBox
    Friend WithEvents txtNumOrd6 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtNumOrd5 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents txtNumOrd4 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtNumOrd3 As TextBox
    Friend WithEvents txtNumOrd2 As TextBox
    Friend WithEvents txtNumOrd1 As TextBox
    ''' <summary>
    ''' Setting Enabled or Visible to False on a GroupBox also disables or hides every control
    ''' placed inside it, so one assignment on the group affects its whole set of inputs.
    ''' </summary>
    Friend WithEvents GroupOrdineFast As GroupBox
    Friend WithEvents Label16 As Label
    Friend WithEvents txtIDAge As TextBox
    Friend WithEvents cbAgente As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents FATTURA As GroupBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents DateTimeF As DateTimePicker
    Friend WithEvents Label17 As Label
    Friend WithEvents TextBox1 As TextBox
    ''' <summary>
    ''' A grid cell's Value is an Object. When rows come from a DataTable filled through OleDb,
    ''' empty database fields show up as DBNull.Value rather than Nothing, and converting them
    ''' directly fails.
    ''' </summary>
    Friend WithEvents DettOrdine As DataGridView
    Friend WithEvents Label12 As Label
    Friend WithEvents GroupBox4 As GroupBox
    ''' <summary>
    ''' With AllowUserToAddRows on, the last entry in Rows is the empty new-row placeholder
    ''' (IsNewRow is True). A loop over Rows meets that row too.
    ''' </summary>
    Friend WithEvents listaOrdini As DataGridView
    Friend WithEvents Label22 As Label
    Friend WithEvents ButtonChiudiGrid As Button
    ''' <summary>
    ''' A TextBox's Text is a String and is empty rather than Nothing when blank. An empty Text
    ''' cannot be converted with CInt or CDec.
    ''' </summary>
    Friend WithEvents txtIDOrd8 As TextBox
    Friend WithEvents txtIDOrd7 As TextBox
    Friend WithEvents txtIDOrd6 As TextBox
    Friend WithEvents txtIDOrd5 As TextBox
    Friend WithEvents txtIDOrd4 As TextBox
    Friend WithEvents txtIDOrd3 As TextBox
    Friend WithEvents txtIDOrd2 As TextBox
    Friend WithEvents txtIDOrd1 As TextBox
    ''' <summary>
    ''' The order in which fields are declared has no effect on layout or tab order. Those come from
    ''' the designer's Location and TabIndex settings and the order controls are added.
    ''' </summary>
    Friend WithEvents Button1 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents txtIDPag As TextBox
    Friend WithEvents cbPagamento As ComboBox
    Friend WithEvents Label24 As Label
    Friend WithEvents txtNumOrd As TextBox
    ''' <summary>
    ''' Text in these total boxes is a String. CDec and Decimal.Parse follow the current culture, so
    ''' a comma or a point is read as the decimal separator depending on the machine's regional
    ''' settings.
    ''' </summary>
    Friend WithEvents txtTotSconto As TextBox
    Friend WithEvents txtNettoMerce As TextBox
    Friend WithEvents GroupBoxRate As GroupBox
    Friend WithEvents Label61 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents Button12 As Button
    Friend WithEvents Label57 As Label
    Friend WithEvents MandanteCliente As GroupBox
    Friend WithEvents txtCod As TextBox
    Friend WithEvents TextBox5 As TextBox
    ''' <summary>
    ''' Checked is a Boolean. Changing it from code raises CheckedChanged just as a click does, so
    ''' any handler also runs while values are loaded programmatically.
    ''' </summary>
    Friend WithEvents chkScontoCassa As CheckBox
    Friend WithEvents Label48 As Label
    Friend WithEvents txtPercScontoC As TextBox
    Friend WithEvents Label49 As Label
    Friend WithEvents cbIvaPrimaR As ComboBox
    Friend WithEvents Label50 As Label
    Friend WithEvents cbFineMese As ComboBox
    Friend WithEvents txtInt As TextBox
    Friend WithEvents Label51 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents txtMeseEscluso As TextBox
    Friend WithEvents txtAQuantiG As TextBox
    Friend WithEvents txtPrima As TextBox
    Friend WithEvents Label54 As Label
    Friend WithEvents txtDescrizione As TextBox
    Friend WithEvents Label56 As Label
    Friend WithEvents Lista As DataGridView
    ''' <summary>
    ''' Holding a column in a field lets code reach cells through column.Index or column.Name
    ''' instead of a fixed position, so moving columns in the grid does not break those lookups.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As DataGridViewTextBoxColumn
    Friend WithEvents chkPareggiato As CheckBox
    Friend WithEvents txtNumR As TextBox
    Friend WithEvents Label55 As Label
    Friend WithEvents Button9 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Label25 As Label
    Friend WithEvents cmdIns As Button
    Friend WithEvents Label28 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents txtIvaTrasp As TextBox
    Friend WithEvents txtIvaSpese As TextBox
    Friend WithEvents Label59 As Label
    Friend WithEvents txtTotSpese As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents txtTotTrasporto As TextBox
    Friend WithEvents Button11 As Button
    ''' <summary>
    ''' This is the Windows Forms timer, not a threading timer. Its Tick event is raised on the UI
    ''' thread, so a handler can read and update the form's controls directly. A long-running
    ''' handler blocks the form while it runs.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label29 As Label
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents Button13 As Button
    ''' <summary>
    ''' A PictureBox draws nothing while its Image is Nothing. Its SizeMode decides whether an image
    ''' larger than the box is clipped or scaled.
    ''' </summary>
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents PictureBox8 As PictureBox
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents Label31 As Label
    ''' <summary>
    ''' Unless DropDownStyle is DropDownList, the user can type text that matches no item, so Text
    ''' can hold a value while SelectedIndex stays -1.
    ''' </summary>
    Friend WithEvents cbStagione As ComboBox
    Friend WithEvents chkDate As CheckBox
    Friend WithEvents Label30 As Label
    ''' <summary>
    ''' CheckBlok1 and CheckBlok are independent CheckBox fields, each with its own Checked value
    ''' and events.
    ''' </summary>
    Friend WithEvents CheckBlok1 As CheckBox
    Friend WithEvents CheckBlok As CheckBox
    Friend WithEvents Button14 As Button
    Friend WithEvents IDORD As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents Data As DataGridViewTextBoxColumn
    Friend WithEvents Imponibile As DataGridViewTextBoxColumn
    Friend WithEvents CodPag As DataGridViewTextBoxColumn
    Friend WithEvents CodAge As DataGridViewTextBoxColumn
    Friend WithEvents evaso As DataGridViewTextBoxColumn
    ''' <summary>
    ''' An image column expects an Image or Icon as each cell's Value. A cell with no value shows
    ''' the column's standard error image unless DefaultCellStyle.NullValue is changed.
    ''' </summary>
    Friend WithEvents evasoimg As DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents Molt2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents Qnt As DataGridViewTextBoxColumn
    Friend WithEvents NR As DataGridViewTextBoxColumn
    ''' <summary>
    ''' QtaFatturato here and QtaFatturata below are distinct column fields whose names differ by
    ''' one letter, as are IDORD and IDOrdine. Code must use the field that belongs to the grid it
    ''' reads.
    ''' </summary>
    Friend WithEvents QtaFatturato As DataGridViewTextBoxColumn
    Friend WithEvents Prezzo As DataGridViewTextBoxColumn
    Friend WithEvents Iva As DataGridViewTextBoxColumn
    Friend WithEvents Sconti As DataGridViewTextBoxColumn
    Friend WithEvents PrzNetto As DataGridViewTextBoxColumn
    Friend WithEvents Importo As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents p1 As DataGridViewTextBoxColumn
    Friend WithEvents p2 As DataGridViewTextBoxColumn
    Friend WithEvents p3 As DataGridViewTextBoxColumn
    Friend WithEvents IDOrdine As DataGridViewTextBoxColumn
    Friend WithEvents QtaFatturata As DataGridViewTextBoxColumn
    Friend WithEvents txtSc1 As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents txtSc2 As TextBox
    Friend WithEvents txtSc3 As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents txtSc4 As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents txtSc5 As TextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    ''' <summary>
    ''' A ReadOnly TextBox still lets the user select and copy its text, while one with Enabled set
    ''' to False is greyed out and takes no focus.
    ''' </summary>
    Friend WithEvents txtPrezzo As TextBox
    Friend WithEvents txtPrzNetto As TextBox
    Friend WithEvents txtImporto As TextBox
    Friend WithEvents txtNR As TextBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Button15 As Button
    Friend WithEvents Label37 As Label
    Friend WithEvents Button16 As Button
    Friend WithEvents Label38 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents txtIvaSconto As TextBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents cmdApplicaSconto As Button
    Friend WithEvents txtSconto As TextBox
    ''' <summary>
    ''' With AutoCheck on, checking a RadioButton clears the other radio buttons in the same parent
    ''' container, so only one per container stays checked.
    ''' </summary>
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents Label41 As Label
    ''' <summary>
    ''' A button runs code only through a Handles clause or AddHandler. A disabled button raises no
    ''' Click event when pressed.
    ''' </summary>
    Friend WithEvents Button17 As Button

    ''' <summary>
    ''' Dim at class level declares a Private field shared by all methods of the form. It is 0 until
    ''' some code assigns it.
    ''' </summary>
    Dim frmtDec As Integer
End Class
