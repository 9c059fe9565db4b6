' Keeps a table of attached files (pdf, jpg, png) in the allegati database table through ADODB
' connections opened from strConn, and lets the user add, list, open and delete them. Files come
' in by drag-and-drop onto GroupBox1, GroupBox2 or txtFile, or through the file dialog. Every add
' path first writes the full path into txtFile and then calls Aggiungi with the bare file name,
' because Aggiungi reads the path from txtFile. CaricaAllegati fills DataGridView2 from the table.
' A double-click stores a row id in txtIDRiga, which cmdElimina then deletes.
Imports System.IO
Imports ADODB
Public Class frmAllegati

    Private Sub GroupBox1_DragDrop(sender As Object, e As DragEventArgs) Handles GroupBox1.DragDrop, txtFile.DragDrop
        Dim s() As String
        s = e.Data.GetData(DataFormats.FileDrop)
        For Each file As String In s
            txtFile.Text = file
            ' The comparison is exact and case-sensitive, so a file ending in ".PDF" is rejected
            ' with the error message. Each file in a multi-file drop is checked and added on its
            ' own.
            If Path.GetExtension(file) = ".pdf" Or Path.GetExtension(file) = ".jpg" Or Path.GetExtension(file) = ".png" Then
                Aggiungi(Path.GetFileName(file))
            Else
                MsgBox("File non valido (solo pdf, jpg, png)", 16)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Inserts one allegati row for the file named nomefile, then puts the new id and name at the top of
    ''' DataGridView1.
    ''' </summary>
    Private Sub Aggiungi(nomefile As String)
        Dim strSQL As String
        Dim rs As Recordset
        Dim cn As Connection
        cn = New ADODB.Connection
        rs = New ADODB.Recordset
        cn.ConnectionString = strConn
        cn.Open()
        strSQL = "select * from allegati"
        ' A dynamic cursor with optimistic locking lets the recordset take AddNew.
        rs.Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Try
            rs.AddNew()
            ' An empty date box leaves the data column unset, so the database decides its value.
            If txtData.Text <> "" Then
                rs!data = txtData.Text
            End If
            rs!allegato = nomefile
            rs!path = txtFile.Text
            rs!idincasso = 0
            rs.UpdateBatch()
            rs.Close()
            ' LAST_INSERT_ID is read on the same connection cn, so it returns the id generated by
            ' the insert just done. On a different connection it would not give this row's id.
            strSQL = "Select LAST_INSERT_ID()"
            rs.Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Dim idx As Integer = rs(0).Value
            ' New rows go to the top, so the latest addition shows first in DataGridView1.
            DataGridView1.Rows.Insert(0, New String() {idx, nomefile})
            cn.Close()
        Catch ex As Exception
            MsgBox(ex.Message, 48)
        End Try

    End Sub

    Private Sub GroupBox1_DragEnter(sender As Object, e As DragEventArgs) Handles GroupBox1.DragEnter, txtFile.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Without this effect the drop is refused and the DragDrop handler never runs.
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    Private Sub frmAllegati_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Drag events fire only on controls with AllowDrop set, so this has to happen at load
        ' time.
        GroupBox1.AllowDrop = True
        txtFile.AllowDrop = True
        txtData.Text = Today()
        CaricaAllegati()
    End Sub

    Private Sub cmdChiudi_Click(sender As Object, e As EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub

    Private Sub cmdAllega_Click_1(sender As Object, e As EventArgs) Handles cmdAllega.Click
        OpenFileDialog1.Multiselect = True
        OpenFileDialog1.Filter = "File PDF JPG PNG (*.pdf;*.jpg;*.png)|*.pdf;*.jpg;*.png"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        ' A cancelled dialog leaves FileName empty because it was cleared above. In that case
        ' nothing is added.
        If OpenFileDialog1.FileName = "" Then Exit Sub
        Dim files As String() = OpenFileDialog1.FileNames
        For Each file As String In files
            ' Aggiungi takes the stored path from txtFile, so it must be set for each file before
            ' the call.
            txtFile.Text = file
            Aggiungi(Path.GetFileName(file))
        Next
    End Sub

    Private Sub cmdCerca_Click(sender As Object, e As EventArgs) Handles cmdCerca.Click
        CaricaAllegati()


    End Sub
    Private Sub CaricaAllegati()
        ' carica gli allegati
        Dim oldCursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        GroupBox3.Visible = True
        ' The grid is cleared first, so an empty result leaves it empty rather than stale.
        DataGridView2.Rows.Clear()

        Dim rs2 As Recordset
        Dim cn As Connection
        cn = New ADODB.Connection
        rs2 = New ADODB.Recordset
        cn.Open(strConn)

        Dim Ricerca As String = ""
        Dim strSQL As String = ""

        ' With Ricerca empty, "WHERE 1" keeps every row. A search clause starting with " AND"
        ' could be appended without changing the query's shape.
        strSQL = "SELECT * FROM allegati WHERE 1 " & Ricerca & " ORDER BY data"
        rs2.Open(strSQL, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If rs2.EOF Then
            MsgBox("Nessuna corrispondenza trovata in archivio.", vbInformation)
            rs2.Close()
            cn.Close()
            Cursor.Current = oldCursor
            Exit Sub
        End If
        Do While Not rs2.EOF
            ' The rows are read in ascending data order, but each one is inserted at index 0, so
            ' the grid ends up with the latest date first. Mid keeps only the first ten characters
            ' of the date text, which drops the time part.
            DataGridView2.Rows.Insert(0, New String() {rs2!id.Value.ToString, Mid(rs2!data.Value.ToString, 1, 10), rs2!allegato.Value.ToString, rs2!path.Value.ToString})
            rs2.MoveNext()
        Loop
        Label3.Text = "Numero allegati: " & DataGridView2.Rows.Count


        rs2.Close()
        cn.Close()
        Cursor.Current = oldCursor

    End Sub

    Private Sub DataGridView2_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellEndEdit


        ' Column 3 holds the stored full path, and Process.Start opens it with the associated
        ' program.
        If e.ColumnIndex = 3 Then
            Dim myPath As String = DataGridView2.Rows(e.RowIndex).Cells(3).Value
            System.Diagnostics.Process.Start(myPath)


        End If
    End Sub

    Private Sub DataGridView2_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView2.DoubleClick
        Me.cmdElimina.Enabled = True
        ' Column 0 is the row id. It is kept in txtIDRiga for cmdElimina.
        txtIDRiga.Text = DataGridView2.CurrentRow.Cells(0).Value

    End Sub

    Private Sub cmdElimina_Click(sender As Object, e As EventArgs) Handles cmdElimina.Click
        Dim sql As String = ""
        Dim Msg As MsgBoxResult

        ' 36 is the question icon plus Yes/No buttons, so any answer other than No goes on to the
        ' delete.
        Msg = MsgBox("Sei Sicuro di cancellare la riga selezionata " & txtIDRiga.Text & " ?", 36)
        If Msg = vbNo Then Exit Sub

        Dim rs3 As Recordset
        Dim cn3 As Connection
        cn3 = New ADODB.Connection
        rs3 = New ADODB.Recordset
        cn3.ConnectionString = strConn
        cn3.Open()

        sql = "DELETE FROM allegati WHERE id = ?"
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = cn3
        cmd.CommandText = sql
        ' The id is passed as a bound text parameter of up to 50 characters, rather than
        ' concatenated into the SQL.
        cmd.Parameters.Append(cmd.CreateParameter("id", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 50, txtIDRiga.Text))
        cmd.Execute()

        MsgBox("OK - Allegato Cancellato.", vbInformation)
        txtIDRiga.Text = Nothing
        ' The grid is reloaded and the button disabled, so a new double-click is needed before the
        ' next delete.
        CaricaAllegati()
        Me.cmdElimina.Enabled = False
        cn3.Close()


    End Sub

    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        If e.ColumnIndex = 3 Then
            Dim myPath As String = DataGridView2.Rows(e.RowIndex).Cells(3).Value
            Try
                System.Diagnostics.Process.Start(myPath)
            Catch ex As Exception
                ' This handler runs on a single click and catches a missing or unopenable file.
                ' The CellEndEdit handler opens the same column after an edit.
                MsgBox("Impossibile trovare il file", 16)
                Exit Sub
            End Try
        End If

    End Sub

    Private Sub GroupBox2_DragDrop(sender As Object, e As DragEventArgs) Handles GroupBox2.DragDrop
        Dim s() As String
        s = e.Data.GetData(DataFormats.FileDrop)
        For Each file As String In s
            txtFile.Text = file
            If Path.GetExtension(file) = ".pdf" Or Path.GetExtension(file) = ".jpg" Or Path.GetExtension(file) = ".png" Then
                Aggiungi(Path.GetFileName(file))
            Else
                MsgBox("File non valido (solo pdf, jpg, png)", 16)
            End If
        Next

    End Sub

    Private Sub GroupBox2_DragEnter(sender As Object, e As DragEventArgs) Handles GroupBox2.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If

    End Sub

    Private Sub cmdSalva_Click(sender As Object, e As EventArgs) Handles cmdSalva.Click

    End Sub
End Class
