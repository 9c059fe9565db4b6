' Declares part of a Windows Forms form, consisting only of fields and no logic. The fields are a
' grid's text columns, a label, a combo box and private form-level state. Because the controls are
' declared WithEvents, methods of this partial class can bind to their events with Handles
' clauses.
Imports System
Imports System.ComponentModel
Imports EASendMail
Imports Excel = Microsoft.Office.Interop.Excel
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBudget
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these fields reachable from any code in the same assembly. Each field stays
    ''' Nothing until a column object is assigned to it.
    ''' </summary>
    Friend WithEvents Data As DataGridViewTextBoxColumn
    Friend WithEvents Mand As DataGridViewTextBoxColumn
    Friend WithEvents Client As DataGridViewTextBoxColumn
    Friend WithEvents Agente As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Target1 to Target6, PercTar1 to PercTar6, TargetF1 to TargetF6 and PercTF1 to PercTF6 form
    ''' four parallel groups of six columns.
    ''' </summary>
    Friend WithEvents Target1 As DataGridViewTextBoxColumn
    Friend WithEvents Target2 As DataGridViewTextBoxColumn
    Friend WithEvents Target3 As DataGridViewTextBoxColumn
    Friend WithEvents Target4 As DataGridViewTextBoxColumn
    Friend WithEvents Target5 As DataGridViewTextBoxColumn
    Friend WithEvents Target6 As DataGridViewTextBoxColumn
    Friend WithEvents PercTar1 As DataGridViewTextBoxColumn
    Friend WithEvents PercTar2 As DataGridViewTextBoxColumn
    Friend WithEvents PercTar3 As DataGridViewTextBoxColumn
    Friend WithEvents PercTar4 As DataGridViewTextBoxColumn
    Friend WithEvents PercTar5 As DataGridViewTextBoxColumn
    Friend WithEvents PercTar6 As DataGridViewTextBoxColumn
    Friend WithEvents TargetF1 As DataGridViewTextBoxColumn
    Friend WithEvents TargetF2 As DataGridViewTextBoxColumn
    Friend WithEvents TargetF3 As DataGridViewTextBoxColumn
    Friend WithEvents TargetF4 As DataGridViewTextBoxColumn
    Friend WithEvents TargetF5 As DataGridViewTextBoxColumn
    Friend WithEvents TargetF6 As DataGridViewTextBoxColumn
    Friend WithEvents PercTF1 As DataGridViewTextBoxColumn
    Friend WithEvents PercTF2 As DataGridViewTextBoxColumn
    Friend WithEvents PercTF3 As DataGridViewTextBoxColumn
    Friend WithEvents PercTF4 As DataGridViewTextBoxColumn
    Friend WithEvents PercTF5 As DataGridViewTextBoxColumn
    Friend WithEvents PercTF6 As DataGridViewTextBoxColumn
    Friend WithEvents Label18 As Label
    Friend WithEvents cbCompetenza1 As ComboBox

#Region "Variables"

    ''' <summary>
    ''' m_arCharset is a two-dimensional String array that stays Nothing until dimensioned.
    ''' m_arAttachment is an untyped ArrayList that is also Nothing until created, so its items need
    ''' casting when read.
    ''' </summary>
    Private m_arCharset(,) As String, m_arAttachment As ArrayList
    ''' <summary>
    ''' m_bcancel starts as False and m_eventtick starts as 0, the language defaults for Boolean and
    ''' Long.
    ''' </summary>
    Private m_bcancel As Boolean
    Private m_eventtick As Long
    ''' <summary>
    ''' Dim at class level is Private. The key filter that Load hooks to the amount boxes.
    ''' </summary>
    Dim FiltraNumeri As New CKeyFilterPunto
    ''' <summary>
    ''' TOTALE and TOTALEF start at 0. As Doubles, sums kept in them can carry binary rounding
    ''' error, for example 0.1 + 0.2 gives 0.30000000000000004.
    ''' </summary>
    Dim TOTALE As Double
    Dim TOTALEF As Double

#End Region

End Class
