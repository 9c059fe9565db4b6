' Windows form that keeps one client's attachments in a per-client folder on an FTP server, under
' the shared PathFtpAllegati root. Files picked with the dialog or dropped on the form are
' uploaded by InviaFile and added to the top of the grid. CaricaFile fills the grid from a
' directory listing, a double-click opens the selected name, and Button4 deletes it on the server.
' The load handler must fill PathFtpAllegati before any of these build a URL, and IDCliente picks
' the folder for upload, open and delete.
Imports System.IO
Imports System.Net

Public Class frmAllegatiClienti
    ''' <summary>
    ''' Folder number used by upload, open and delete; CaricaFile takes its own Cliente argument, so
    ''' both should match for the grid and the actions to refer to the same folder.
    ''' </summary>
    Public IDCliente As Integer

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Unlike drag and drop, files picked here face no PDF or size check.
        OpenFileDialog1.Multiselect = True
        OpenFileDialog1.Filter = "All Files (*.*)|*.*"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()

        ' FileName was reset above, so Cancel leaves it empty and nothing is uploaded.
        If OpenFileDialog1.FileName = "" Then Exit Sub
        For Each nomefile As String In OpenFileDialog1.FileNames
            InviaFile(nomefile)
        Next

    End Sub

    Private Sub GroupBox1_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles GroupBox1.DragDrop, txtFile.DragDrop
        Dim FileList() As String

        'caso multi file
        FileList = e.Data.GetData(DataFormats.FileDrop)
        ' Files are handled one at a time; txtFile ends up showing the last name reached.
        For Each nomefile As String In FileList
            txtFile.Text = nomefile
            If Path.GetExtension(nomefile) = ".pdf" Then
                '--------------------
                'istruzioni solo per file .pdf
                '---------------------
                Dim fi As New IO.FileInfo(nomefile)
                ' An oversized file ends the whole drop: for a.pdf (100 KB), b.pdf (300 KB),
                ' c.pdf, a is uploaded, b is rejected and c is never reached.
                If fi.Length > 200000 Then
                    MsgBox("Il file supera la dimensione massima consentita", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                InviaFile(nomefile)
            Else
                MsgBox("Sono ammessi solo file PDF", MsgBoxStyle.Critical)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Reads the whole file into memory and writes it through one upload request; any failure on
    ''' the way shows one generic message and leaves the grid unchanged.
    ''' </summary>
    Private Sub InviaFile(ByVal nomefile As String)
        Try
            Dim fullpath As String = PathFtpAllegati & "/" & IDCliente & "/" & Path.GetFileName(nomefile)
            'Create ftp Request
            Dim ftp As FtpWebRequest = CType(WebRequest.Create("ftp://" & Replace(fullpath, "\", "/")), FtpWebRequest)
            ftp.Credentials = New NetworkCredential("<FTP_USER>", "<FTP_PASSWORD>")
            ftp.Method = WebRequestMethods.Ftp.UploadFile
            'readAllBytes contiene tutto il contenuto del file
            Dim fileArray As Byte() = File.ReadAllBytes(nomefile)
            ' Create new stream and write the bytes 
            Dim s As Stream = ftp.GetRequestStream()
            s.Write(fileArray, 0, fileArray.Length)
            ' Closing the request stream ends the upload before the success message and the new
            ' row.
            s.Close()
            s.Dispose()

            MsgBox("file inserito correttamente", MsgBoxStyle.Question)
            ' The new row holds only the file name, matching what CaricaFile lists.
            DataGridView1.Rows.Insert(0, {Path.GetFileName(Replace(nomefile, "\", "/"))})

        Catch ex As Exception
            MsgBox("Errore durante l'invio del file", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub GroupBox1_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles GroupBox1.DragEnter, txtFile.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Without the Copy effect the drop is refused and DragDrop is not raised.
            e.Effect = DragDropEffects.Copy
        Else
            Return
        End If

    End Sub

    Private Sub frmAllegatiClienti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The FTP host and folder of the files come from the program's settings.
        If PathFtpAllegati = "" Then PathFtpAllegati = My.Settings.PathFtpAllegati
        ' AllowDrop must be set for the drag events of both controls to fire.
        GroupBox1.AllowDrop = True
        txtFile.AllowDrop = True
    End Sub

    ''' <summary>
    ''' Rows are added without clearing the grid, so a second call lists the names again; any error
    ''' is swallowed, leaving the grid as it was.
    ''' </summary>
    Public Sub CaricaFile(ByVal Age As String, ByVal Cliente As Integer)

        Dim ListheaderFooter As List(Of String) = New List(Of String)

        Try
            '***********************************ftp
            ' The client's folder, where InviaFile puts the files.
            Dim request As FtpWebRequest = DirectCast(WebRequest.Create("ftp://" & Replace(PathFtpAllegati & "/" & Cliente & "/", "\", "/")), FtpWebRequest)
            request.Credentials = New System.Net.NetworkCredential("<FTP_USER>", "<FTP_PASSWORD>")
            ' ListDirectory returns names only, one per line, read below until the stream ends.
            request.Method = WebRequestMethods.Ftp.ListDirectory
            Dim ftpStream As System.IO.Stream
            Dim ftpResponse As System.Net.FtpWebResponse
            Dim sr As System.IO.StreamReader
            ftpResponse = CType(request.GetResponse(), FtpWebResponse)
            ftpStream = ftpResponse.GetResponseStream()
            sr = New System.IO.StreamReader(ftpStream)
            Dim str As String
            Do While sr.EndOfStream = False
                str = sr.ReadLine
                'test campo vuoto
                If str <> "" Then
                    ' Servers list the names with or without the folder; only the file name is kept.
                    ' Inserting at row 0 shows the server order reversed.
                    DataGridView1.Rows.Insert(0, {Path.GetFileName(str)})
                End If
            Loop
            sr.Close()
            ftpResponse.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the selected name through the shell, which picks the program for the resulting
    ''' address.
    ''' </summary>
    Private Sub DataGridView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
        If DataGridView1.SelectedRows(0).Cells(0).Value = "" Then
            MsgBox("Nessun allegato selezionato", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            ' The address is the fixed prefix plus root, client folder and file name, e.g.
            ' ".../allegati/42/a.pdf".
            Process.Start("<URL_FTP>" & PathFtpAllegati & "/" & IDCliente & "/" & DataGridView1.SelectedRows(0).Cells(0).Value)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' "Cancella": deletes the selected attachment on the server and then removes it from the
    ''' list, after the user confirms.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim Risposta As MsgBoxResult

        ' Only the top row is tested here; the file deleted is the one in the selected row.
        If DataGridView1.Rows(0).Cells(0).Value = "" Then
            Exit Sub
        End If
        Risposta = MsgBox("Sicuro di voler cancellare l'allegato", vbQuestion + vbYesNo)
        If Risposta = vbNo Then Exit Sub

        Try
            Dim Richiesta As System.Net.FtpWebRequest
            Dim RispostaFtp As System.Net.FtpWebResponse
            Dim Streamdati As System.IO.Stream
            Dim Fileftp As System.IO.StreamReader

            ' Same layout as InviaFile: root, then IDCliente, then the name shown in the grid.
            Richiesta = WebRequest.Create("ftp://" & PathFtpAllegati & "/" & IDCliente & "/" & DataGridView1.SelectedRows(0).Cells(0).Value)
            Richiesta.Credentials = New System.Net.NetworkCredential("<FTP_USER>", "<FTP_PASSWORD>")
            'Attraverso la Proprieta Method dobbiamo specificare quale operazione vogliamo
            'effettuare sul server FTP.
            Richiesta.Method = Net.WebRequestMethods.Ftp.DeleteFile

            Dim strcontenutofile As String = String.Empty

            ' GetResponse sends the delete; a server refusal raises an exception, whose message is
            ' shown below while the row stays.
            RispostaFtp = Richiesta.GetResponse
            Dim dimensioneFile As Long = RispostaFtp.ContentLength

            Streamdati = RispostaFtp.GetResponseStream
            Fileftp = New StreamReader(Streamdati)

            strcontenutofile = Fileftp.ReadToEnd
            ' Reader, stream and response are closed in that order before the row is removed.
            Fileftp.Close()
            Streamdati.Close()
            RispostaFtp.Close()

            ' The row is removed only after the server has deleted the file.
            DataGridView1.Rows.Remove(DataGridView1.SelectedRows(0))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try


    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' "Esci" closes the window.
        Me.Close()
    End Sub

    ''' <summary>
    ''' No Handles clause, so this runs only if attached with AddHandler.
    ''' </summary>
    Private Sub ChiudiForm(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
End Class
