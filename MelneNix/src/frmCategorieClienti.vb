Imports ADODB

''' <summary>
''' Client categories (categoriaclienti): list, new, save (insert, or update of the row opened by double-click), delete, close.
''' </summary>
Public Class frmCategorieClienti

    Private Sub frmCategorieClienti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AggiungiEventoFocus(Me)
        CaricaElencoCategorie()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch: old rows are cleared, then each category is added with its
    ''' ID in column 0 and its name in column 1, sorted by name. The double-click handler reads the
    ''' ID back from column 0.
    ''' </summary>
    Public Sub CaricaElencoCategorie()
        Dim ADOcn As New ADODB.Connection
        Dim RS As New ADODB.Recordset
        GridCategorie.Rows.Clear()
        ADOcn.Open(strConn)
        RS.Open("select * from categoriaclienti order by categoria", ADOcn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do While Not RS.EOF
            GridCategorie.Rows.Add(RS("idcat").Value.ToString, RS("categoria").Value.ToString)
            RS.MoveNext()
        Loop
        RS.Close()
        ADOcn.Close()
    End Sub

    Private Sub cmdNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuovo.Click
        ' Clearing the ID makes the next save an insert.
        SvuotaCampi()
        cmdNuovo.Enabled = False
        cmdSalva.Enabled = True
        txtNome.Focus()
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        If txtNome.Text = "" Then
            MsgBox("Inserire almeno la descrizione !", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' An empty ID box means no row is open, so the save inserts a new category. Otherwise it
        ' updates the row whose ID is shown.
        If txtIDCat.Text = "" Then
            EseguiSql("insert into categoriaclienti (categoria) values (?)", txtNome.Text)
        Else
            EseguiSql("update categoriaclienti set categoria = ? where idcat = ?", txtNome.Text, CInt(txtIDCat.Text))
        End If
        MsgBox("OK - Categoria cliente salvata.", MsgBoxStyle.Information)
        ' Clearing the fields after each save empties the ID box, so the next save is an insert
        ' unless another row is opened.
        SvuotaCampi()
        CaricaElencoCategorie()
    End Sub

    Private Sub GridCategorie_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridCategorie.DoubleClick
        ' A double-click with no current row does nothing. CInt needs column 0 to hold a numeric
        ' ID, which CaricaElencoCategorie puts there.
        If GridCategorie.CurrentRow Is Nothing Then Exit Sub
        VisualizzaDati(CInt(GridCategorie.CurrentRow.Cells(0).Value))
    End Sub

    Public Sub VisualizzaDati(ByVal IDRiga As Integer)
        Dim ADOcn As New ADODB.Connection
        ADOcn.Open(strConn)
        ' The ID goes in as a query parameter. If no row matches, the fields and buttons keep
        ' whatever state they had before.
        Dim RS As ADODB.Recordset = ComandoSql(ADOcn, "select * from categoriaclienti where idcat = ?", IDRiga).Execute()
        If Not RS.EOF Then
            txtIDCat.Text = RS("idcat").Value.ToString
            txtNome.Text = RS("categoria").Value.ToString
            cmdSalva.Enabled = True
            cmdElimina.Enabled = True
        End If
        RS.Close()
        ADOcn.Close()
    End Sub

    Private Sub cmdElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdElimina.Click
        If MsgBox("Sei Sicuro di cancellare la riga selezionata ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' CInt needs a number in txtIDCat, which VisualizzaDati fills when it finds a row. After
        ' the delete, the fields are cleared and the list is reloaded, so the deleted row
        ' disappears.
        EseguiSql("delete from categoriaclienti where idcat = ?", CInt(txtIDCat.Text))
        MsgBox("OK - Categoria cliente cancellata.", MsgBoxStyle.Information)
        SvuotaCampi()
        CaricaElencoCategorie()
    End Sub

    Private Sub cmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub

    Private Sub SvuotaCampi()
        SvuotaScheda(MandanteCliente.Controls, cmdNuovo, cmdSalva, cmdElimina)
    End Sub
End Class
