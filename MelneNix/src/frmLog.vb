' Loads the 100 newest log entries into the grid through ADODB when the form opens, and closes the
' form from the close button.
Imports ADODB

Public Class frmLog

    Private Sub frmLog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim conn As Connection
        Dim rs As Recordset
        Dim stringa As String
        conn = New Connection
        rs = New Recordset
        ' apro la connessione col db
        conn.Open(strConn, "", "", -1)

        ' Sorting by date descending before the limit keeps the latest 100 entries, not the
        ' oldest.
        stringa = "SELECT * from log order by data desc limit 100"

        rs.Open(stringa, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1)

        While Not rs.EOF
            ' Grid columns must stay in the order date, user, operation.
            GridDettagli.Rows.Add(rs.Fields("data").Value, rs.Fields("username").Value, rs.Fields("operazione").Value)
            rs.MoveNext()
        End While
        rs.Close()

        conn.Close()


    End Sub

    Private Sub cmdChiudi_Click(sender As Object, e As EventArgs) Handles cmdChiudi.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
