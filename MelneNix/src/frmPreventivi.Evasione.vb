' Marks the selected order as fulfilled in the preventivi table and refreshes the grid's status
' icons. It also toggles the order-detail panel between an expanded and a normal layout, and hides
' the secondary grid along with its close button. The marking handler opens its own ADODB
' connection and releases it in Finally.
Imports VB = Microsoft.VisualBasic


Partial Public Class frmPreventivi
    Inherits System.Windows.Forms.Form

    Private Delegate Sub SetProgressDelegate(sent As Integer, total As Integer)

    Private Delegate Sub SetStatusDelegate(v As String)

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click


        Dim query As String = ""

        Dim Connection As New ADODB.Connection
        Dim RC As New ADODB.Recordset

        Connection.ConnectionString = strConn
        Connection.Open()
        Try


        ' The order id comes from index 9 of SelectedCells, so the result depends on which cells
        ' the user has selected; CLng throws on a non-numeric value before any query runs.
        query = "select * from preventivi where idordine=" & CLng(GridListaOrdini.SelectedCells(9).Value)
        RC.Open(query, Connection, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' Only the recordset's current (first) record gets evaso set; UpdateBatch then writes it
        ' back.
        RC("evaso").Value = 1

        RC.UpdateBatch()
        RC.Close()

        Dim index As Integer = GridListaOrdini.CurrentRow.Index
        ' The grid cell is set locally instead of reloading the data, so the icon loop below sees
        ' the new state.
        GridListaOrdini.Rows(index).Cells("stato").Value = True
        MsgBox("OK - Aggiornamento eseguito con successo.", MsgBoxStyle.Information)

        ' Each row's icon is recomputed from its stato text: "True" takes PictureBox1's image,
        ' "False" takes PictureBox2's, and any other value leaves the icon unchanged.
        For i = 0 To GridListaOrdini.RowCount - 1

            If GridListaOrdini.Rows(i).Cells("stato").Value = "True" Then
                GridListaOrdini.Rows(i).Cells("statoimg").Value = PictureBox1.Image
            End If
            If GridListaOrdini.Rows(i).Cells("stato").Value = "False" Then
                GridListaOrdini.Rows(i).Cells("statoimg").Value = PictureBox2.Image
            End If



        Next

        Finally
            ' The success path has already closed RC, so it is closed here only when an error
            ' interrupted the update.
            If RC.State <> ADODB.ObjectStateEnum.adStateClosed Then RC.Close()
            Connection.Close()
        End Try

    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        ' A Top of 282 marks the normal layout; any other position falls to Else, which restores
        ' that layout.
        If GroupBox4.Top = 282 Then
            GroupBox4.Top = 5
            GroupBox4.Height = 540
            DettOrdine.Height = 515
        Else
            GroupBox4.Top = 282
            GroupBox4.Height = 262
            DettOrdine.Height = 153

        End If

    End Sub

    Private Sub ButtonChiudiGrid_Click_1(sender As Object, e As EventArgs) Handles ButtonChiudiGrid.Click
        ButtonChiudiGrid.Visible = False
        DataGridView1.Visible = False
    End Sub
End Class
