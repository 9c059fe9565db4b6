Imports ADODB
Public Class frmComuni


    Private Sub frmComuni_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AggiungiEventoFocus(Me)
        CaricaElenco()

    End Sub
    ''' <summary>
    ''' Rebuilds the grid from the codici table. Each non-empty search box adds one AND clause.
    ''' Comune and Provincia match anywhere in the value, while Cap and COD_COMUNE match only as a
    ''' prefix; for example "20" in txtCerca3 gives " and Cap like '20%'".
    ''' </summary>
    Private Sub CaricaElenco()
        ' The current cursor is saved so it can be restored on both the empty and non-empty
        ' branches.
        Dim cur As Cursor
        cur = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        GridOperatori.Rows.Clear()
        Dim cn As ADODB.Connection
        Dim rs As ADODB.Recordset
        cn = New ADODB.Connection
        rs = New ADODB.Recordset
        Dim Filtro As String = Nothing
        cn.Open(strConn)
        If txtCerca.Text <> "" Then
            Filtro = " and Comune like '%" & SPQ(txtCerca.Text) & "%'"
        End If
        If txtCerca2.Text <> "" Then
            Filtro = Filtro & " and Provincia like '%" & SPQ(txtCerca2.Text) & "%'"
        End If
        If txtCerca3.Text <> "" Then
            Filtro = Filtro & " and Cap like '" & SPQ(txtCerca3.Text) & "%'"
        End If
        If txtCerca4.Text <> "" Then
            Filtro = Filtro & " and COD_COMUNE like '" & SPQ(txtCerca4.Text) & "%'"
        End If
        ' "where 1" lets every clause start with " and". When all boxes are empty, Filtro stays
        ' Nothing, which concatenates as an empty string, so every row is returned.
        Dim Query As String = "select * from codici where 1 " & Filtro & " order by Provincia"
        rs.Open(Query, cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' The grid was already cleared, so on no match the count label shows 0 and the cursor is
        ' restored before the modal message.
        If rs.EOF Then
            rs.Close()
            cn.Close()
            Label12.Text = GridOperatori.RowCount
            Cursor.Current = cur
            MsgBox("Nessuna corrispondenza trovata", MsgBoxStyle.Information)
        Else
            Do While Not rs.EOF
                ' Inserting at index 0 reverses the recordset order, so the SQL ordering by
                ' Provincia does not survive into the grid.
                GridOperatori.Rows.Insert(0, New String() {rs.Fields("ID").Value, rs.Fields("Comune").Value, rs.Fields("Provincia").Value, rs.Fields("Cap").Value, rs.Fields("COD_COMUNE").Value})
                rs.MoveNext()
            Loop
            rs.Close()
            cn.Close()
            Label12.Text = GridOperatori.RowCount
            ' The final order is by column 1, the Comune value, ascending, whatever the query
            ' order was.
            GridOperatori.Sort(GridOperatori.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            Cursor.Current = cur
        End If
    End Sub
    Private Sub txtDescrizione_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = ChrW(Keys.Enter) Then
            CaricaElenco()
        End If
    End Sub

    Private Sub txtCerca_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCerca.KeyPress, txtCerca2.KeyPress, txtCerca3.KeyPress, txtCerca4.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            CaricaElenco()
        End If
    End Sub

    ''' <summary>
    ''' Every keystroke in any search box runs a full new query and grid reload.
    ''' </summary>
    Private Sub txtCerca_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtCerca.TextChanged, txtCerca2.TextChanged, txtCerca3.TextChanged, txtCerca4.TextChanged
        CaricaElenco()
    End Sub

    Private Sub cmdCerca_Click(sender As System.Object, e As System.EventArgs) Handles cmdCerca.Click
        CaricaElenco()
    End Sub

    Private Sub cmdChiudi_Click(sender As System.Object, e As System.EventArgs) Handles cmdChiudi.Click
        Close()
    End Sub

  
End Class
