' Declares the designer-maintained fields of frmIncassi: the grid columns, picture box, labels and
' buttons the form shows. Each field is Friend, so code elsewhere in the assembly can reach it.
' Each is also WithEvents, so any method in the class can attach to its events with a Handles
' clause. The Imports at the top apply only to this file's code.
Imports System.Data.Common
Imports System.ComponentModel
Imports System.Data.OleDb
Imports MySql.Data.Entity
Imports System.Net.Mail
Imports SergeUtils.clsFile
Imports FastReport
Imports FastReport.Blobs
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmIncassi
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Text box columns show each cell value as text and let the user edit it, unless the column or
    ''' grid is read-only.
    ''' </summary>
    Friend WithEvents DataScadenza As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumAssegno As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A link column draws its cells as hyperlinks. A click only raises the owning grid's
    ''' CellContentClick event; the column opens nothing by itself.
    ''' </summary>
    Friend WithEvents Allegato As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents numinc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Anno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumListino As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotInc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Mandante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Agente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumRim As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataRim As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotRim As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents linkimg As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' An image column draws the cell's value as a picture instead of text.
    ''' </summary>
    Friend WithEvents Img As System.Windows.Forms.DataGridViewImageColumn
    ''' <summary>
    ''' A button raises Click, which a Handles clause on this WithEvents field can catch.
    ''' </summary>
    Friend WithEvents cmdEliminaRiga As System.Windows.Forms.Button
    Friend WithEvents cmdModificaRiga As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents numdoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImportoDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Acconto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Residuo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A check box column holds a Boolean in each cell, unless its ThreeState property is set, in
    ''' which case its values are CheckState.
    ''' </summary>
    Friend WithEvents Sel As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents IDRigaPartite As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents cmdStampaRimessa2 As System.Windows.Forms.Button

End Class
