Imports ADODB

''' <summary>
''' Ottimizzazione tabelle: runs OPTIMIZE TABLE on the chosen tables of the agency database (all of them when
''' none is chosen) and shows the server's answer for each.
''' </summary>
Public Class frmOttimizza

    Private Sub frmOttimizza_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim cn As New Connection
        Dim rs As New Recordset
        cn.Open(strConn)
        rs.Open("show full tables where Table_type = 'BASE TABLE'", cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do While Not rs.EOF
            ListBox1.Items.Add(rs.Fields(0).Value)
            rs.MoveNext()
        Loop
        rs.Close()
        cn.Close()
    End Sub

    Private Sub cmdOttimizza_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOttimizza.Click
        Dim Tabelle As IList = ListBox1.Items
        If ListBox1.SelectedItems.Count > 0 Then Tabelle = ListBox1.SelectedItems
        Dim cn As New Connection
        Dim rs As New Recordset
        lblCaric.Visible = True
        GridEsito.Rows.Clear()
        Application.DoEvents()
        Try
            cn.Open(strConn)
            For Each t As String In Tabelle
                ' The table names come from "show tables", so they go into the statement as they are. The server's
                ' last line for a table is its outcome (InnoDB first notes that it recreates the table).
                rs.Open("OPTIMIZE TABLE `" & t & "`", cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                Dim Esito As String = ""
                Do While Not rs.EOF
                    Esito = rs.Fields("Msg_text").Value.ToString
                    rs.MoveNext()
                Loop
                rs.Close()
                GridEsito.Rows.Add(t, Esito)
                Application.DoEvents()
            Next
            cn.Close()
            MsgBox("OK - Ottimizzazione tabelle terminata.", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
        lblCaric.Visible = False
    End Sub

    Private Sub cmdChiudi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub
End Class
