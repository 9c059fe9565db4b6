' Windows Forms ticket form whose Load handler binds three combo boxes to the shared tables
' TabellaMandanti, TabellaClienti and TabellaAgenti, showing RagSoc and keeping each row's code or
' id as the value. Each selection and its ID text box start empty. The date range runs from the
' first day of the current year to today, and the ticket grid starts empty. Dispose frees the
' designer components before the base form.
Partial Public Class frmTicket
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components can be Nothing, and Finally still runs base disposal if this throws.
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#Region "private field"

#End Region

#Region "private field"
    ''' <summary>
    ''' Upper bounds are inclusive, so this is 28 rows by 2 columns.
    ''' </summary>
    Dim m_arCharset(27, 1) As String
    Dim m_arAttachment As New ArrayList
    Dim m_bcancel As Boolean = False
    Dim m_eventtick As Long = 0
#End Region

    Private Sub frmTicket_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = frmMain.Icon
        cbMandante.DataSource = TabellaMandanti
        cbMandante.DisplayMember = "RagSoc"
        cbMandante.ValueMember = "codman"
        ' Binding a DataSource selects the first row, so -1 clears that selection.
        cbMandante.SelectedIndex = -1
        txtIDMan.Text = Nothing
        EasycbCliente.DataSource = TabellaClienti
        EasycbCliente.DisplayMember = "RagSoc"
        EasycbCliente.ValueMember = "id"
        EasycbCliente.SelectedIndex = -1
        txtIDCli.Text = Nothing
        cbAgente.DataSource = TabellaAgenti
        cbAgente.DisplayMember = "RagSoc"
        cbAgente.ValueMember = "codage"
        cbAgente.SelectedIndex = -1
        txtIDAge.Text = Nothing
        'periodo: dall'inizio dell'anno a oggi (nessuna tabella dei ticket nel codice, la lista resta vuota)
        DateDal.Value = "01/01/" & Now.Year
        DateAl.Value = Today
        GridListaTicket.Rows.Clear()
        AggiungiEventoFocus(Me)
    End Sub

End Class
