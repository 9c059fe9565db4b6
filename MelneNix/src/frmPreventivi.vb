<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPreventivi
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A WithEvents field is a property underneath. Assigning a new control to it detaches the
    ''' Handles-bound handlers from the old control and attaches them to the new one. Renaming a
    ''' field here also means renaming it in every Handles clause, or the build fails.
    ''' </summary>
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Declaration order here has no effect on the screen: position, tab order and nesting come
    ''' from properties such as Location, TabIndex and the Controls collection that each control is
    ''' added to when the form is built.
    ''' </summary>
    Friend WithEvents cmdStampaE As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    ''' <summary>
    ''' Any assignment to TextBox.Text raises TextChanged, whether the user typed it or code set it.
    ''' A handler on this box therefore also runs while the form fills it programmatically.
    ''' </summary>
    Friend WithEvents txtCerca2 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents NB As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' CurrentRow is Nothing when a DataGridView has no rows or no current cell. Changing
    ''' DataSource rebuilds the rows and can raise selection events partway through, so handlers
    ''' must check CurrentRow before reading cells.
    ''' </summary>
    Friend WithEvents GridListaOrdini As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' While no entry is chosen, SelectedIndex is -1 and SelectedItem is Nothing. Setting
    ''' DataSource or clearing Items changes the selection and raises SelectedIndexChanged, so
    ''' handlers can run during loading, before the form's other fields hold values.
    ''' </summary>
    Friend WithEvents cbAge As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbCli As System.Windows.Forms.ComboBox
    Friend WithEvents cbMan As System.Windows.Forms.ComboBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Ordine As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmdCan As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtIDPag As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtPercIva As System.Windows.Forms.TextBox
    ''' <summary>
    ''' CDbl, CDec and Double.Parse read these boxes' text with the current culture's decimal
    ''' separator. The same input, 1,5 or 1.5, can therefore give a different number, or fail, on
    ''' machines with different regional settings.
    ''' </summary>
    Friend WithEvents txtSc5 As System.Windows.Forms.TextBox
    Friend WithEvents txtSc4 As System.Windows.Forms.TextBox
    Friend WithEvents txtSc3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSc2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSc1 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtPrezzo As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Under the default DropDown style a ComboBox accepts typed text that matches no item. Its
    ''' Text can then hold a value while SelectedIndex stays -1, so code should not assume Text
    ''' names an entry in the list.
    ''' </summary>
    Friend WithEvents cbUM As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtDataEva As System.Windows.Forms.TextBox
    Friend WithEvents txtIDAge As System.Windows.Forms.TextBox
    Friend WithEvents txtIDCli As System.Windows.Forms.TextBox
    Friend WithEvents cbCliente As System.Windows.Forms.ComboBox
    Friend WithEvents cbMandante As System.Windows.Forms.ComboBox
    Friend WithEvents txtEmailAgente As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailCliente As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailMandante As System.Windows.Forms.TextBox
    Friend WithEvents cbAgente As System.Windows.Forms.ComboBox
    Friend WithEvents cmdModificaOrdine As System.Windows.Forms.Button
    Friend WithEvents cbPagamento As System.Windows.Forms.ComboBox
    Friend WithEvents txtNumOrd As System.Windows.Forms.TextBox
    Friend WithEvents cmdEliminaOrdine As System.Windows.Forms.Button
    Friend WithEvents txtDataOrd As System.Windows.Forms.TextBox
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
    ''' AllowUserToAddRows defaults to True. The grid then keeps a placeholder new row at the end,
    ''' and Rows.Count includes it, so a loop over all rows meets one row whose cells hold no values
    ''' unless the loop skips IsNewRow.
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
    ''' <summary>
    ''' RadioButtons that share one parent container are mutually exclusive. Checking one unchecks
    ''' the other and raises CheckedChanged on both, so a handler bound to both runs twice per
    ''' change and should test Checked before acting.
    ''' </summary>
    Friend WithEvents opt4 As System.Windows.Forms.RadioButton
    Friend WithEvents opt5 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents opt2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtTotTrasporto As System.Windows.Forms.TextBox
    Friend WithEvents txtTotImposte As System.Windows.Forms.TextBox
    Friend WithEvents txtTotSconto As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtTotIva As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' Formatting a number with a pattern such as N2 adds group separators from the current
    ''' culture. Text shown in these total boxes may therefore fail to parse back into the same
    ''' number, so totals are better recomputed from the row values than read back from these boxes.
    ''' </summary>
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
    ''' <summary>
    ''' Setting Checked from code also raises CheckedChanged. A handler that reacts by changing
    ''' another option can start a chain of events when the form loads or resets these buttons.
    ''' </summary>
    Friend WithEvents optOmaggio As System.Windows.Forms.RadioButton
    Friend WithEvents optScontoM As System.Windows.Forms.RadioButton
    Friend WithEvents lblGG As System.Windows.Forms.Label
    Friend WithEvents txtNumOrdMand As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A radio button whose AutoCheck is on changes its own Checked state on click. Code reading
    ''' which one is selected sees the new state only inside or after CheckedChanged, not before the
    ''' click finishes.
    ''' </summary>
    Friend WithEvents RadioDataEva As System.Windows.Forms.RadioButton
    Friend WithEvents RadioDataOrd As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' DateTimePicker.Value must lie between MinDate and MaxDate, or the setter throws
    ''' ArgumentOutOfRangeException. The control does not by itself keep DateDal at or before
    ''' DateAl.
    ''' </summary>
    Friend WithEvents DateAl As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' A DateTimePicker's Value includes a time of day; its default is the moment it was created.
    ''' Comparing or filtering on dates needs Value.Date, or records later in the day of the upper
    ''' bound fall outside a range that looks inclusive.
    ''' </summary>
    Friend WithEvents DateDal As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtSconto As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Assigning Checked in code raises CheckedChanged just as a click does. If ThreeState is on,
    ''' Checked is True both for Checked and for Indeterminate, and only CheckState tells them
    ''' apart.
    ''' </summary>
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents lblNumRigheOrdine As System.Windows.Forms.Label
    Friend WithEvents cmdInvia As System.Windows.Forms.Button
    Friend WithEvents cmdStampa As System.Windows.Forms.Button
    Friend WithEvents cmdPDF As System.Windows.Forms.Button
    ''' <summary>
    ''' This is a non-visual FastReport component. It sits in the component tray rather than in the
    ''' form's Controls collection, and only its own properties and events affect behaviour, not
    ''' layout.
    ''' </summary>
    Friend WithEvents EnvironmentSettings1 As FastReport.EnvironmentSettings
    Friend WithEvents opt3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents opt6 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckMoltiplicatore As System.Windows.Forms.CheckBox
    Friend WithEvents cbListino As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Trasporti As System.Windows.Forms.Button
    Friend WithEvents Destinazioni As System.Windows.Forms.Button
    Friend WithEvents txtIvaTrasp As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ProgressBar.Value must stay between Minimum and Maximum; setting it outside that range
    ''' throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents pgSending As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' Label text changed inside a long loop on the UI thread is not repainted until the loop
    ''' yields or Refresh is called. Without one of these, status updates appear only at the end.
    ''' </summary>
    Friend WithEvents sbStatus As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtIDDest As System.Windows.Forms.TextBox
    Friend WithEvents txtIDDVett As System.Windows.Forms.TextBox
    Friend WithEvents cmdPortoFranco As System.Windows.Forms.Button
    ''' <summary>
    ''' SelectedValue follows ValueMember only when the list is bound through DataSource. For
    ''' entries added through Items it returns Nothing, so a key from an Items-filled box has to
    ''' come from SelectedItem or SelectedIndex.
    ''' </summary>
    Friend WithEvents cbSpedizione As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtIDSped As System.Windows.Forms.TextBox
    Friend WithEvents cmdEvadi As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents txtPercSc As System.Windows.Forms.TextBox
    Friend WithEvents cmdPrezziNetti As System.Windows.Forms.Button
    Friend WithEvents ButtonChiudiGrid As System.Windows.Forms.Button
    Friend WithEvents cmdNuovoOrd As System.Windows.Forms.Button
    Friend WithEvents lblTot2 As System.Windows.Forms.Label
    Friend WithEvents lblTot1 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    ''' <summary>
    ''' Val, unlike CDbl, always treats a period as the decimal point and stops at the first
    ''' character it cannot read, without raising an error. For example, Val("1,5") returns 1 and
    ''' Val("2x") returns 2.
    ''' </summary>
    Friend WithEvents txtMolt As System.Windows.Forms.TextBox
    Friend WithEvents lblCaric1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Cells are reached by column Name, as in row.Cells("Name"), and bound values by
    ''' DataPropertyName. Renaming either breaks string lookups and binding, while renaming only the
    ''' field affects just code that uses the field.
    ''' </summary>
    Friend WithEvents IDMag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodiceArt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DesArt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Molt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CF As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' DefaultCellStyle.Format changes only how a cell's value is shown. The stored Value keeps its
    ''' full precision, so arithmetic on Value can differ in the last digits from what the user
    ''' sees.
    ''' </summary>
    Friend WithEvents PrezzoUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents cmdTrasforma As System.Windows.Forms.Button
    Friend WithEvents Label50 As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning a new Image to a PictureBox does not dispose the image it held before. Code that
    ''' replaces images repeatedly keeps the old bitmaps alive until they are disposed elsewhere.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' One ToolTip component serves every control it is given through SetToolTip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents txtNum As System.Windows.Forms.TextBox
    Friend WithEvents CheckConfezione As System.Windows.Forms.CheckBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents txtPrzNetto As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    ''' <summary>
    ''' Columns appear on screen in DisplayIndex order, which can differ from their position in the
    ''' Columns collection. Code that reads cells by number uses collection positions, so reordering
    ''' columns in the designer changes what such indexes point at.
    ''' </summary>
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
    ''' <summary>
    ''' Cells of an image column expect an Image, an Icon or image bytes as their value; a value of
    ''' another type fails when the cell is formatted.
    ''' </summary>
    Friend WithEvents statoimg As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Molt2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' While a cell is being edited, its Value still holds the old content and the pending text is
    ''' in EditedFormattedValue. Code that reads Value, for example to total quantities, sees the
    ''' new number only after the edit is committed, such as through CommitEdit or leaving the cell.
    ''' </summary>
    Friend WithEvents Qnt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Prezzo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Iva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sconti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrzNetto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents p1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents p2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents p3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button10 As System.Windows.Forms.Button
    ''' <summary>
    ''' A disabled or hidden Button raises no Click, and PerformClick does nothing for it either.
    ''' Turning Enabled off is therefore enough to stop its Handles-bound handler from running.
    ''' </summary>
    Friend WithEvents Button11 As System.Windows.Forms.Button

    ' Campi 

    ''' <summary>
    ''' A Boolean field starts as False until code sets it.
    ''' </summary>
    Dim InserisciArticolo As Boolean
    ''' <summary>
    ''' frmtDec starts at 0 until assigned.
    ''' </summary>
    Private frmtDec As Integer
    ''' <summary>
    ''' FDataSet is Nothing until assigned; reading any member of it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Private FDataSet As DataSet
End Class
