Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports System.Windows.Forms.DataVisualization.Charting
Imports ADODB
Imports EASendMail
Imports Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports FastReport
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmArticoli
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control is declared WithEvents, so a Handles clause can bind to it. Assigning a new
    ''' object to one of these fields moves those handlers onto the new object and off the old one.
    ''' </summary>
    Friend WithEvents Cliente As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A Button raises Click once per press, whether clicked with the mouse, triggered with Enter
    ''' while it is the form's AcceptButton, or fired from code through PerformClick, so a handler
    ''' bound to any button here runs in all three cases.
    ''' </summary>
    Friend WithEvents ButtonFatture As System.Windows.Forms.Button
    Friend WithEvents txtIDCliente As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox.Text is always a String, so the price, VAT, discount and percentage boxes need
    ''' parsing before any arithmetic, and CDbl or Double.Parse throw when the text does not form a
    ''' number under the current culture's decimal separator.
    ''' </summary>
    Friend WithEvents txtPrezzo4 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtPrezzo2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPercIva As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtConf As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPrezzo3 As System.Windows.Forms.TextBox
    Friend WithEvents txtPrezzo1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDesArt As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCodArt As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' ShowDialog on a PrintPreviewDialog blocks until the user closes it, and it builds its pages
    ''' by running the PrintPage handlers of the document it is given, so any state those handlers
    ''' read must be ready before the call.
    ''' </summary>
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    ''' <summary>
    ''' A PrintDocument raises PrintPage once per page and stops when a handler leaves HasMorePages
    ''' False. The preview dialog shows only the document its Document property refers to.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' txtIDMan and the IDMan grid column further down are separate objects, and writing to one
    ''' never updates the other unless code copies the value across.
    ''' </summary>
    Friend WithEvents txtIDMan As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Setting Enabled to False on a GroupBox disables every control placed inside it, and setting
    ''' Visible to False hides them all, so a whole section can be locked or shown with one
    ''' assignment.
    ''' </summary>
    Friend WithEvents Articoli As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextChanged fires on each keystroke and also whenever code assigns Text, so a handler
    ''' attached to txtCerca1, txtCerca2 or txtCercaF also runs when the form itself clears or fills
    ''' these boxes.
    ''' </summary>
    Friend WithEvents txtCerca1 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents NB As System.Windows.Forms.Label
    Friend WithEvents lblCaric As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox reports SelectedIndex -1 and SelectedItem Nothing while no entry is chosen, so
    ''' code reading cbMan, cbFamiglia or cbFamigliaScontistica has to handle that state before it
    ''' casts or uses the selection.
    ''' </summary>
    Friend WithEvents cbMan As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtCerca2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' CurrentRow is Nothing when a DataGridView holds no rows, and while AllowUserToAddRows is
    ''' True the grid keeps one extra blank row that Rows.Count includes and whose IsNewRow is True.
    ''' </summary>
    Friend WithEvents GridArticoli As System.Windows.Forms.DataGridView
    Friend WithEvents txtSc1 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSc2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSc3 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtSc4 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtSc5 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtPercAg1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPercAz As System.Windows.Forms.TextBox
    Friend WithEvents txtPercAg As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    ''' <summary>
    ''' CheckedChanged is raised whenever Checked changes, including when code sets it, so assigning
    ''' CheckBox1 or the other check boxes from stored data triggers their handlers just as a click
    ''' would.
    ''' </summary>
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtUM As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdAnnulla As System.Windows.Forms.Button
    Friend WithEvents cmdStampa As System.Windows.Forms.Button
    Friend WithEvents cmdElimina As System.Windows.Forms.Button
    Friend WithEvents cmdModifica As System.Windows.Forms.Button
    Friend WithEvents cmdSalva As System.Windows.Forms.Button
    Friend WithEvents cmdNuovo As System.Windows.Forms.Button
    Friend WithEvents cmdCerca As System.Windows.Forms.Button
    ''' <summary>
    ''' If the form was shown with ShowDialog, Close hides it and returns control to the caller
    ''' without disposing it, so the caller can still read the public fields below afterwards.
    ''' </summary>
    Friend WithEvents cmdChiudi As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtImposta As System.Windows.Forms.TextBox
    Friend WithEvents txtMolt As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CheckConfezione As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cbFamigliaScontistica As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmdVarianti As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms a file, so FileName holds a
    ''' chosen path only after that result.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Assigning a new Image to PictureBox.Image does not dispose the previous one, and with the
    ''' default SizeMode of Normal a large picture is drawn unscaled from the top-left corner and
    ''' clipped at the control's edges.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtLinkImage As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cbFamiglia As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupVarianti As System.Windows.Forms.GroupBox
    Friend WithEvents txtDesc As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GridOperatori As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' ID and Descrizione are column objects, not values, so a cell is read through a row, for
    ''' example row.Cells(ID.Index).Value, and that Value is an Object that can be DBNull when the
    ''' grid is bound to a table.
    ''' </summary>
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Looking up a column by its Name string stops working if that Name changes, while references
    ''' through these fields keep pointing at the same column object, so reading cells through the
    ''' fields is the sturdier choice.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents txtCercaF As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents LabelCarica As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    ''' <summary>
    ''' With ThreeState False, the default, a CheckBox toggles only between checked and unchecked,
    ''' so Checked alone describes it, whereas with ThreeState True the Indeterminate state also
    ''' reports Checked as True.
    ''' </summary>
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The columns from here down share names with the article text boxes, such as Prezzo1 beside
    ''' txtPrezzo1 and PercIva beside txtPercIva, and a name without the txt prefix refers to a grid
    ''' column, not a text box.
    ''' </summary>
    Friend WithEvents IDMag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodiceArt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DesArt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Molt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Prezzo1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Prezzo2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Prezzo3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Prezzo4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sc1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sc2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sc3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sc4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sc5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercAz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercAg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercAg1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDMan As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Famiglia is a grid column and a separate object from the cbFamiglia combo box, so choosing
    ''' an entry in the combo box changes no cell.
    ''' </summary>
    Friend WithEvents Famiglia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Immagine As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This column draws Image values in its cells, while Immagine beside it is a plain text
    ''' column.
    ''' </summary>
    Friend WithEvents Picture As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' The column fields above stop at Prezzo4, so no grid column field in these declarations
    ''' shares a name with txtPrezzo5 or txtPrezzo6.
    ''' </summary>
    Friend WithEvents txtPrezzo6 As System.Windows.Forms.TextBox
    Friend WithEvents txtPrezzo5 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button

    ''' <summary>
    ''' These fields are Public so a caller can set them on the instance before showing the form.
    ''' Booleans start False and Strings start Nothing, so a caller that sets none of them leaves
    ''' all three flags False and Azionecorrente Nothing.
    ''' </summary>
    Public FromOrdini As Boolean
    ''' <summary>
    ''' Nothing in these declarations makes the three flags exclusive, so more than one can be True
    ''' at once, and code that branches on them with If and ElseIf gives priority to whichever flag
    ''' it tests first.
    ''' </summary>
    Public FromFattureM As Boolean
    Public FromPreventivi As Boolean
    ''' <summary>
    ''' In Visual Basic, Azionecorrente = "" evaluates to True while the field is still Nothing,
    ''' because the = operator treats a Nothing string as empty, but calling a member such as
    ''' Azionecorrente.Length on Nothing throws a NullReferenceException.
    ''' </summary>
    Public Azionecorrente As String
    ''' <summary>
    ''' Dim at class level makes these three fields Private, so only code inside frmArticoli can
    ''' read or set them, unlike the Public fields above.
    ''' </summary>
    Dim FiltraNumeri As CKeyFilterPunto
    ''' <summary>
    ''' Starts at 0 until something assigns it.
    ''' </summary>
    Dim frmtDec As Integer
    ''' <summary>
    ''' Starts False until something assigns it.
    ''' </summary>
    Dim SoloSalva As Boolean
End Class
