' Declares, as WithEvents fields of a Windows Forms form, the controls of a data-entry screen:
' check boxes, combo boxes paired with ID text boxes, numbered rows of amount and percentage text
' boxes, a date picker, command buttons, picture boxes, a tooltip, one DataGridView and a set of
' grid text-box columns. The code here only declares these fields. It creates no control, sets no
' property and handles no event, so each field holds Nothing until something assigns it. Because
' the class is Partial, these declarations merge with any other Partial frmBudgetM declarations
' into one class that derives from Form. Friend makes every field reachable from the same
' assembly, and WithEvents lets methods of the class bind to each field's events through Handles
' clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBudgetM
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A WithEvents field behaves as a property in VB. Assigning a new object detaches
    ''' Handles-clause handlers from the old object and attaches them to the new one, so event
    ''' methods follow a replaced control. Assigning Nothing leaves those handlers unbound.
    ''' </summary>
    Friend WithEvents CheckBox77 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox88 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox99 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox111 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The R-suffixed ID text boxes and the three R-suffixed combo boxes after them are separate
    ''' fields from txtIDAge, txtIDMan, txtIDCli and the unsuffixed combo boxes. Code that fills or
    ''' reads one set does not touch the other.
    ''' </summary>
    Friend WithEvents txtIDAgeR As System.Windows.Forms.TextBox
    Friend WithEvents txtIDManR As System.Windows.Forms.TextBox
    Friend WithEvents txtIDCliR As System.Windows.Forms.TextBox
    Friend WithEvents cbClienteR As System.Windows.Forms.ComboBox
    Friend WithEvents cbMandanteR As System.Windows.Forms.ComboBox
    Friend WithEvents cbAgenteR As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' GridTarget is the only DataGridView declared here. A column field declared below shows
    ''' nothing until it is added to a grid's Columns collection.
    ''' </summary>
    Friend WithEvents GridTarget As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Text property of txtTotO and txtTotF is a String. Any total shown through them, or read
    ''' back from them, has to be converted to or from a number.
    ''' </summary>
    Friend WithEvents txtTotF As System.Windows.Forms.TextBox
    Friend WithEvents txtTotO As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    ''' <summary>
    ''' The amount and percentage boxes come as numbered series: txtImporto1 to 6 with txtPerc1 to
    ''' 6, and txtImportoF1 to 6 with txtPercF1 to 6. They are separate fields, not an array, so
    ''' code that walks a series must name each box.
    ''' </summary>
    Friend WithEvents txtPercF6 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtPercF5 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtPercF4 As System.Windows.Forms.TextBox
    Friend WithEvents txtImportoF6 As System.Windows.Forms.TextBox
    Friend WithEvents txtImportoF5 As System.Windows.Forms.TextBox
    Friend WithEvents txtImportoF4 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtPerc6 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtPerc5 As System.Windows.Forms.TextBox
    Friend WithEvents txtPerc4 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtImporto6 As System.Windows.Forms.TextBox
    Friend WithEvents txtImporto5 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents txtIDAge As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Because the cmd buttons are WithEvents fields, their Click handling can be attached to
    ''' methods of this class with Handles clauses.
    ''' </summary>
    Friend WithEvents cmdCerca As System.Windows.Forms.Button
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
    Friend WithEvents cbAgente As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtImporto4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtPercF3 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtPercF2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtPercF1 As System.Windows.Forms.TextBox
    Friend WithEvents txtImportoF3 As System.Windows.Forms.TextBox
    Friend WithEvents txtImportoF2 As System.Windows.Forms.TextBox
    Friend WithEvents txtImportoF1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtPerc3 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtPerc2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtPerc1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtImporto3 As System.Windows.Forms.TextBox
    Friend WithEvents txtImporto2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtImporto1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdStampa As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtIDCli As System.Windows.Forms.TextBox
    Friend WithEvents cbCliente As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdAnnulla As System.Windows.Forms.Button
    Friend WithEvents cmdElimina As System.Windows.Forms.Button
    Friend WithEvents cmdModifica As System.Windows.Forms.Button
    Friend WithEvents cmdSalva As System.Windows.Forms.Button
    ''' <summary>
    ''' txtData is a DateTimePicker, not a TextBox. Its date is read from Value as a DateTime, while
    ''' Text gives only the formatted string.
    ''' </summary>
    Friend WithEvents txtData As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtIDMan As System.Windows.Forms.TextBox
    Friend WithEvents cbCompetenza As System.Windows.Forms.ComboBox
    Friend WithEvents cbMandante As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtIDRiga As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents cmdNuovo As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtPerc12 stands apart from the txtPerc1 to txtPerc6 series. Code that handles that series
    ''' box by box has to name it separately if it is meant to be covered.
    ''' </summary>
    Friend WithEvents txtPerc12 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' ToolTip1 is a component rather than a control. It shows text for a control only after
    ''' SetToolTip has been called with that control and its text.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The fields from here to the end are DataGridViewTextBoxColumn objects. Each one displays its
    ''' cell values as text, and only after it has been added to a grid. In a data-bound grid, its
    ''' DataPropertyName picks the source field it shows.
    ''' </summary>
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents numinc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Data As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Mand As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Client As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Agente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Target1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Target2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Target3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Target4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Target5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Target6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Target7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Target8 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The ninth column of the Target run is the field Torget9. Code that reaches this column
    ''' through its field must use that exact spelling, because the class declares no Target9.
    ''' </summary>
    Friend WithEvents Torget9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Target10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Target11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Target12 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' TotOrdinato sits between the twelve Target columns and the twelve PercTar columns. The order
    ''' of these field declarations does not set the on-screen order, which comes from each column's
    ''' DisplayIndex or from the order in which the columns are added to a grid.
    ''' </summary>
    Friend WithEvents TotOrdinato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercTar1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercTar2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercTar3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercTar4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercTar5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercTar6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercTar7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercTar8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercTar9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercTar10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercTar11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercTar12 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' TargetF1 to TargetF12 repeat the twelve-column pattern of Target1 to Target12, with
    ''' TotFatturato after them. Each numbered column in one run therefore has a counterpart with
    ''' the same number in the other.
    ''' </summary>
    Friend WithEvents TargetF1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TargetF2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TargetF3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TargetF4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TargetF5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TargetF6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TargetF7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TargetF8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TargetF9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TargetF10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TargetF11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TargetF12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotFatturato As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The percentage columns for the F run change prefix halfway: PercTF1 to PercTF6, then PercF7
    ''' to PercF12. A loop that builds field or column names from a single prefix would reach only
    ''' six of the twelve.
    ''' </summary>
    Friend WithEvents PercTF1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercTF2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercTF3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercTF4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercTF5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercTF6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercF7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercF8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercF9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercF10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercF11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercF12 As System.Windows.Forms.DataGridViewTextBoxColumn


End Class
