Imports System.Data.OleDb
Imports ADODB
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices.Marshal
Imports EASendMail

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTicket
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, any Handles clause naming one binds to whatever control
    ''' the field holds at the time. Assigning a new control to the field detaches the handlers from
    ''' the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' This field, cbAgente and EasycbCliente share a combo box type from the SergeUtils library,
    ''' so they expose whatever events that type raises. A Handles clause can name only those
    ''' events.
    ''' </summary>
    Friend WithEvents cbMandante As SergeUtils.EasyCompletionComboBox
    Friend WithEvents cbAgente As SergeUtils.EasyCompletionComboBox
    Friend WithEvents Label44 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents Label47 As Label
    ''' <summary>
    ''' Friend gives other code in the same assembly direct access to this text box. Renaming the
    ''' field breaks those references and every Handles clause that names it.
    ''' </summary>
    Friend WithEvents txtIDAge As TextBox
    Friend WithEvents txtIDCli As TextBox
    Friend WithEvents txtIDMan As TextBox
    Friend WithEvents EasycbCliente As SergeUtils.EasyCompletionComboBox
    Friend WithEvents DateAl As DateTimePicker
    Friend WithEvents DateDal As DateTimePicker
    Friend WithEvents Label33 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents NB As Label
    ''' <summary>
    ''' This is one of four grids declared here, along with listaOrdini, listaArticoli and
    ''' DataGridView1. The field type alone does not decide which column fields below belong to
    ''' which grid.
    ''' </summary>
    Friend WithEvents GridListaTicket As DataGridView
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtDescrizione As TextBox
    Friend WithEvents txtRifOrdine As TextBox
    Friend WithEvents txtCodArticolo As TextBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents cmdPDF As Button
    Friend WithEvents CmdStampa As Button
    Friend WithEvents CmdExcel As Button
    Friend WithEvents CmdElimina As Button
    Friend WithEvents CmdModifica As Button
    Friend WithEvents CmdSalva As Button
    Friend WithEvents CmdNuovo As Button
    Friend WithEvents CmdCerca As Button
    Friend WithEvents Button16 As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents txtID As TextBox
    Friend WithEvents Label4 As Label
    ''' <summary>
    ''' Assigning a Value outside the picker's MinDate to MaxDate range throws
    ''' ArgumentOutOfRangeException. The same applies to DateDal and DateAl.
    ''' </summary>
    Friend WithEvents DataTicket As DateTimePicker
    Friend WithEvents txtFile As TextBox
    ''' <summary>
    ''' This is a component rather than a visible control. It shows its dialog only when ShowDialog
    ''' is called, and its result must be checked before FileName is read.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents Label52 As Label
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents PictureBox8 As PictureBox
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents Label22 As Label
    Friend WithEvents listaOrdini As DataGridView
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents PictureBox10 As PictureBox
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents PictureBox11 As PictureBox
    Friend WithEvents listaArticoli As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents IDORD As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' The column field is named Data, the same as the date picker prefix words. Code referring to
    ''' it should qualify with Me where another Data identifier could be in scope.
    ''' </summary>
    Friend WithEvents Data As DataGridViewTextBoxColumn
    Friend WithEvents Imponibile As DataGridViewTextBoxColumn
    Friend WithEvents CodPag As DataGridViewTextBoxColumn
    Friend WithEvents CodAge As DataGridViewTextBoxColumn
    Friend WithEvents evaso As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Cells in an image column hold Image values. A null value shows the column's default error
    ''' image unless DefaultCellStyle.NullValue is set, so rows without a picture still display
    ''' something.
    ''' </summary>
    Friend WithEvents evasoimg As DataGridViewImageColumn
    Friend WithEvents Button4 As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents txtNumOrdine As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents cmdInvia As Button
    Friend WithEvents txtEmailM As TextBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Label51 As Label
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents txtEmailA As TextBox
    Friend WithEvents txtEmailC As TextBox
    ''' <summary>
    ''' Setting Value outside Minimum to Maximum throws ArgumentOutOfRangeException. Like every
    ''' control here, it must be updated on the thread that created the form, or through Invoke.
    ''' </summary>
    Friend WithEvents pgSending As ProgressBar
    ''' <summary>
    ''' Status text is shown through a plain Label, so it is updated by assigning its Text property.
    ''' It repaints only when the UI thread is free to process messages.
    ''' </summary>
    Friend WithEvents sbStatus As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents NumOrd As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents Codice As DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents Cliente As DataGridViewTextBoxColumn
    Friend WithEvents Agente As DataGridViewTextBoxColumn
    Friend WithEvents statoticket As DataGridViewTextBoxColumn
    Friend WithEvents NomeAllegato As DataGridViewTextBoxColumn
    ''' <summary>
    ''' This is a second image column beside evasoimg. The same null-image behaviour applies to each
    ''' of its cells.
    ''' </summary>
    Friend WithEvents statoimg As DataGridViewImageColumn
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Allegato As DataGridViewTextBoxColumn
    ''' <summary>
    ''' The column field is named ID, while txtID is a separate text box. Code should not confuse
    ''' the grid column with the input field when reading the current record's key.
    ''' </summary>
    Friend WithEvents ID As DataGridViewTextBoxColumn

End Class
