' Declares designer-managed members of a Windows Forms form: a data grid text column whose events
' handlers can bind to, and two private fields for form state.
Imports System

Imports System.Data.SqlClient
Imports SergeUtils.EasyCompressor
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports FastReport
Imports Microsoft.Office.Interop


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmFattureM
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents IDOrdine As System.Windows.Forms.DataGridViewTextBoxColumn

    Private frmtDec As Integer 'formato delle decimali
    ''' <summary>
    ''' Starts as False, the Boolean default, until assigned.
    ''' </summary>
    Private InserisciArticolo As Boolean

End Class
