<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRimesse
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control is declared WithEvents so that Handles clauses elsewhere in the class bind to
    ''' it. Assigning a new object to one of these fields moves its handlers from the old control to
    ''' the new one. Setting the field to Nothing detaches them.
    ''' </summary>
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Friend access lets any code in the same assembly, not only this form, read these buttons or
    ''' replace them through a frmRimesse instance.
    ''' </summary>
    Friend WithEvents cmdPartite As System.Windows.Forms.Button
    Friend WithEvents cmdStampa As System.Windows.Forms.Button
    Friend WithEvents cmdElimina As System.Windows.Forms.Button
    Friend WithEvents cmdModifica As System.Windows.Forms.Button
    Friend WithEvents cmdSalvaIncasso As System.Windows.Forms.Button
    Friend WithEvents cmdNuovo As System.Windows.Forms.Button
    Friend WithEvents cmdCerca As System.Windows.Forms.Button
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A TextBox Text property returns text even for a blank box, and converting a blank or
    ''' non-numeric entry with CInt or CDbl throws InvalidCastException, while Integer.TryParse
    ''' returns False instead.
    ''' </summary>
    Friend WithEvents txtIDAgeR As System.Windows.Forms.TextBox
    Friend WithEvents txtIDManR As System.Windows.Forms.TextBox
    Friend WithEvents txtIDCliR As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A ComboBox reports SelectedIndex -1 and SelectedItem Nothing when no entry is chosen, and in
    ''' DropDown style its Text can hold typed words that match no item, so Text and SelectedItem
    ''' can disagree.
    ''' </summary>
    Friend WithEvents cbClienteR As System.Windows.Forms.ComboBox
    Friend WithEvents cbMandanteR As System.Windows.Forms.ComboBox
    Friend WithEvents cbAgenteR As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtNumIncR As System.Windows.Forms.TextBox
    ''' <summary>
    ''' DataGridView rows are numbered from zero, and while AllowUserToAddRows is True, its default,
    ''' the last row is the blank new-row entry whose IsNewRow is True, so a loop to Rows.Count - 1
    ''' visits it and finds Nothing in its cells.
    ''' </summary>
    Friend WithEvents GridIncassi As System.Windows.Forms.DataGridView
    Friend WithEvents GridPartite As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NB As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmdStampaRimessa As System.Windows.Forms.Button
    Friend WithEvents cmdEliminaRimessa As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents cmdSalvaRimessa As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelCo As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LabelAs As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents DettIncasso As System.Windows.Forms.DataGridView
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' TabControl.SelectedIndex is zero-based and is -1 only when the control has no pages, and
    ''' controls on a page that is not selected still exist and keep their values; they are only
    ''' hidden.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblTotaleIncasso As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents AnnoIncasso As System.Windows.Forms.Label
    Friend WithEvents cbMandante As System.Windows.Forms.ComboBox
    Friend WithEvents txtIDMan As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtAnnoInc As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNumeroInc As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A date kept as TextBox text must be parsed, and Date.Parse follows the current culture, so
    ''' "01/02" is read as the first of February under one culture and the second of January under
    ''' another.
    ''' </summary>
    Friend WithEvents txtDataInc As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents NumIncasso As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtIDAge As System.Windows.Forms.TextBox
    Friend WithEvents cbAgente As System.Windows.Forms.ComboBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents txtIDCli As System.Windows.Forms.TextBox
    Friend WithEvents cbCliente As System.Windows.Forms.ComboBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtIDRiga As System.Windows.Forms.TextBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents txtNumeroRim As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LabelAl As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ListBox holds objects in Items, not strings, and shows each one through ToString;
    ''' SelectedIndex is -1 when nothing is chosen, so reading Items(SelectedIndex) then throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    ''' <summary>
    ''' PictureBox.Image may be Nothing, in which case the box draws only its background.
    ''' </summary>
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Cells of a DataGridViewCheckBoxColumn hold Nothing until set, then a Boolean, or a
    ''' CheckState when ThreeState is True; a click changes Value only after the edit is committed,
    ''' by leaving the cell or calling CommitEdit, so reading it inside CellContentClick can see the
    ''' old state.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' Each column field refers to the same object kept in its grid's Columns collection, so its
    ''' Index gives the cell position in any row, as in row.Cells(Importo.Index), and it stays
    ''' correct when the user reorders columns, since that changes only DisplayIndex.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A text box column cell Value holds whatever object was stored, such as a Double, a String,
    ''' or DBNull.Value when bound to a DataTable null, while FormattedValue is the shown text, so
    ''' totals must convert Value rather than parse the displayed string.
    ''' </summary>
    Friend WithEvents Importo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataScadenza As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumAssegno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents numinc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Anno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumRim As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataRim As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotRim As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Mandante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Agente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents stato As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Cells of an image column in rows that have no image draw a default placeholder picture
    ''' unless DefaultCellStyle.NullValue is set to Nothing.
    ''' </summary>
    Friend WithEvents statoimg As System.Windows.Forms.DataGridViewImageColumn
    ''' <summary>
    ''' cmdStampaRimessa, cmdStampaRimessa1 and cmdStampaRimessa2 are three distinct controls, and a
    ''' Handles clause naming one of them does not cover the others.
    ''' </summary>
    Friend WithEvents cmdStampaRimessa1 As System.Windows.Forms.Button
    Friend WithEvents cmdStampaRimessa2 As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImportoDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Acconto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataScad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccontoOSaldo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumIn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Setting Text from code raises TextChanged just as typing does, so any handler on these boxes
    ''' also runs while values are being loaded into them.
    ''' </summary>
    Friend WithEvents txtProv As System.Windows.Forms.TextBox
    Friend WithEvents txtCitta As System.Windows.Forms.TextBox
    Friend WithEvents txtCap As System.Windows.Forms.TextBox
    Friend WithEvents txtIndirizzoM As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This uses the short type name, so it resolves only through an import of System.Windows.Forms
    ''' at project or file level. The other fields use full names and do not depend on that import.
    ''' </summary>
    Friend WithEvents ToolTip1 As ToolTip

    ''' <summary>
    ''' These fields are private to the form, and the designer code never touches them. They start
    ''' at zero for each new instance and keep their values until code in the form assigns them
    ''' again. Any total built by adding into one must be reset first, or a second pass adds on top
    ''' of the first.
    ''' </summary>
    Dim TotIncasso As Double
    ''' <summary>
    ''' A Double field cannot hold Nothing, and an unset one reads as 0.0, so a total of zero cannot
    ''' be told apart from one that was never computed.
    ''' </summary>
    Dim TotPartite As Double
    Dim RiportoIncasso As Double
    ''' <summary>
    ''' This holds Nothing until the form assigns it, and reading a member through it before then
    ''' raises a NullReferenceException.
    ''' </summary>
    Dim FiltraNumeri As CKeyFilterPunto
    ''' <summary>
    ''' Double arithmetic raises no overflow exception: a result too large becomes Infinity and 0.0
    ''' / 0.0 gives NaN, and NaN compares unequal to every value, itself included, so a NaN total
    ''' silently fails every check made on it.
    ''' </summary>
    Dim TotaleIncassoP As Double
    Dim TotalePartiteP As Double
    Dim TotaleResiduoP As Double

    ''' <summary>
    ''' These hold the payment total split by means: cheques, cash and everything else. Double is
    ''' binary floating point, so adding 0.1 and 0.2 gives 0.30000000000000004. Round before
    ''' comparing these parts with a total or with zero.
    ''' </summary>
    Dim TotaleAssegni As Double
    ''' <summary>
    ''' Math.Round on a Double uses banker's rounding by default, sending halves to the even
    ''' neighbour: Math.Round(0.5) is 0, Math.Round(1.5) is 2 and Math.Round(2.5) is 2, so pass
    ''' MidpointRounding.AwayFromZero where halves must always round up in size.
    ''' </summary>
    Dim TotaleContanti As Double
    ''' <summary>
    ''' The sum of the three parts can depend on the order of addition: (0.1 + 0.2) + 0.3 gives
    ''' 0.6000000000000001, while 0.1 + (0.2 + 0.3) gives 0.6, so two sums of the same parts may
    ''' differ in the last bit.
    ''' </summary>
    Dim TotaleAltro As Double
End Class
