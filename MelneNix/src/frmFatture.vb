' Declares the controls of a Windows Forms form so that designer code and event handlers can reach
' them: data grid columns, panels, picture boxes, buttons, labels and address text boxes. It also
' declares a few private fields that keep state between calls. Each field starts at its default
' value, and no code in this file sets any of them.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports Microsoft.Office.Interop
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.ComponentModel
Imports System.Net.Mail

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFatture
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses receive this control's events, and assigning a
    ''' new instance to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents CF As DataGridViewTextBoxColumn
    Friend WithEvents PrezzoUnit As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents lblF9 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Destinazioni As Button
    Friend WithEvents GroupBoxDest As GroupBox
    Friend WithEvents Label46 As Label
    Friend WithEvents txtProv As TextBox
    Friend WithEvents Label58 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents txtCitta As TextBox
    Friend WithEvents txtCap As TextBox
    Friend WithEvents txtIndirizzo As TextBox
    Friend WithEvents Label64 As Label
    Friend WithEvents txtRagSocC As TextBox
    Friend WithEvents Label67 As Label
    Friend WithEvents Label68 As Label
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents iiii As DataGridViewTextBoxColumn
    Friend WithEvents Imponibile As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents Totale As DataGridViewTextBoxColumn
    Friend WithEvents Mandante As DataGridViewTextBoxColumn
    Friend WithEvents Tipo As DataGridViewTextBoxColumn
    Friend WithEvents Destinazione As DataGridViewTextBoxColumn
    Friend WithEvents Desinazione1 As DataGridViewTextBoxColumn
    Friend WithEvents Destinazione3 As DataGridViewTextBoxColumn
    Friend WithEvents Destinazione4 As DataGridViewTextBoxColumn
    Friend WithEvents Provincia As DataGridViewTextBoxColumn
    ''' <summary>
    ''' This is the only check box column declared here, so its cells hold check values rather than
    ''' text.
    ''' </summary>
    Friend WithEvents Pagata As DataGridViewCheckBoxColumn

    ''' <summary>
    ''' Declared without bounds, this two-dimensional array stays Nothing until code sizes it with
    ''' ReDim or assigns one.
    ''' </summary>
    Dim m_arCharset(,) As [String]
    ''' <summary>
    ''' An ArrayList stores items as Object, so entries read back need a cast; it stays Nothing
    ''' until created.
    ''' </summary>
    Dim m_arAttachment As System.Collections.ArrayList
    ''' <summary>
    ''' Starts as False.
    ''' </summary>
    Dim m_bcancel As Boolean
    ''' <summary>
    ''' A 64-bit value that starts at 0.
    ''' </summary>
    Dim m_eventtick As Long
    ''' <summary>
    ''' Stays Nothing until an instance is assigned, so using it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Dim FiltraNumeri as CKeyFilterPunto
End Class
