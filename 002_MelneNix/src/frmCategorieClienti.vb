Imports ADODB

''' <summary>
''' Client categories (categoriaclienti): list, new, save (insert, or update of the row opened by double-click), delete, close.
''' </summary>
Public Class frmCategorieClienti

    Private Sub frmCategorieClienti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AggiungiEventoFocus(Me)
        CaricaElencoCategorie()
    End Sub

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
        Dim ADOcn As New ADODB.Connection
        ADOcn.Open(strConn)
        If txtIDCat.Text = "" Then
            ComandoSql(ADOcn, "insert into categoriaclienti (categoria) values (?)", txtNome.Text).Execute()
        Else
            ComandoSql(ADOcn, "update categoriaclienti set categoria = ? where idcat = ?", txtNome.Text, CInt(txtIDCat.Text)).Execute()
        End If
        ADOcn.Close()
        MsgBox("OK - Categoria cliente salvata.", MsgBoxStyle.Information)
        SvuotaCampi()
        CaricaElencoCategorie()
    End Sub

    Private Sub GridCategorie_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridCategorie.DoubleClick
        If GridCategorie.CurrentRow Is Nothing Then Exit Sub
        VisualizzaDati(CInt(GridCategorie.CurrentRow.Cells(0).Value))
    End Sub

    Public Sub VisualizzaDati(ByVal IDRiga As Integer)
        Dim ADOcn As New ADODB.Connection
        ADOcn.Open(strConn)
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
        Dim ADOcn As New ADODB.Connection
        ADOcn.Open(strConn)
        ComandoSql(ADOcn, "delete from categoriaclienti where idcat = ?", CInt(txtIDCat.Text)).Execute()
        ADOcn.Close()
        MsgBox("OK - Categoria cliente cancellata.", MsgBoxStyle.Information)
        SvuotaCampi()
        CaricaElencoCategorie()
    End Sub

    Private Sub cmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub

    Private Sub SvuotaCampi()
        For Each c As Control In MandanteCliente.Controls
            If TypeOf c Is TextBox Or TypeOf c Is ComboBox Then c.Text = ""
        Next
        cmdNuovo.Enabled = True
        cmdSalva.Enabled = False
        cmdElimina.Enabled = False
    End Sub

    ''' <summary>A text command whose ? are bound, in order, to the values: numbers as numbers, the rest as text.</summary>
    Private Function ComandoSql(ByVal AdoConn As ADODB.Connection, ByVal sSql As String, ByVal ParamArray Valori() As Object) As ADODB.Command
        Dim AdoCmd As New ADODB.Command
        AdoCmd.ActiveConnection = AdoConn
        AdoCmd.CommandText = sSql
        For Each Valore As Object In Valori
            AdoCmd.Parameters.Append(AdoCmd.CreateParameter("", If(TypeOf Valore Is Integer, DataTypeEnum.adInteger, If(TypeOf Valore Is Double, DataTypeEnum.adDouble, DataTypeEnum.adVarChar)), ParameterDirectionEnum.adParamInput, 255, Valore))
        Next
        Return AdoCmd
    End Function
End Class
