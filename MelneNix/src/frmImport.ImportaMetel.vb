' Imports a fixed-width text file into a database table, one record per usable line, and shows
' progress on the form. ImportaFile first checks that a file and a mandante are chosen and that
' the file's header matches a stored marker. It then reads the file once to count its lines for
' PB1, and optionally deletes the rows already stored for the current txtIDMan. A second read then
' adds the rows through an ADO recordset.
Imports System.IO
Imports System.Text

Partial Public Class frmImport
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button

    Private Sub ImportaFile()
        Dim RS As ADODB.Recordset
        Dim StrSQL As String
        Dim CodiceArticolo As String
        Dim Descrizione As String
        Dim cod As String
        Dim NumDocumento As Integer
        Dim ImportoDocumento As Double
        Dim sr As StreamReader
        Dim stringa As String
        Dim incr As StreamReader

        ' The whole import runs only when this flag is on; otherwise the method returns without
        ' any message.
        If Stringhe.Attivo(2596) Then
            Dim cn As ADODB.Connection
            Dim CentroDiCosto As String
            Try
                cn = New ADODB.ConnectionClass
                RS = New ADODB.RecordsetClass
                StrSQL = Nothing
                CodiceArticolo = ""
                Descrizione = ""
                cod = ""
                NumDocumento = 1
                ImportoDocumento = 0
                If txtFile.Text = "" Then
                    MsgBox(Stringhe.Testo(9604), MsgBoxStyle.Critical)
                    Exit Sub
                End If
                If cbMandante.SelectedIndex = -1 Then
                    MsgBox(Stringhe.Testo(2216), MsgBoxStyle.Critical)
                    Exit Sub
                End If
                Dim Riga As String = ""
                Dim Contatore As Integer = 0
                sr = New StreamReader(txtFile.Text)
                stringa = ""
                stringa = sr.ReadLine()
                ' Only the first 13 characters of the header are compared. An empty file gives
                ' Nothing here, which Mid turns into an empty string, so it is rejected with the
                ' same message.
                If Mid(stringa, 1, 13) <> Stringhe.Testo(9800) Then
                    MsgBox(Stringhe.Testo(9804), MsgBoxStyle.Critical)
                    sr.Close()
                    Exit Sub
                End If

                ' This pass only counts lines. Its last read is the Nothing that ends the loop, so
                ' a header plus 10 lines gives a Maximum of 11, matching the 11 passes of the
                ' import loop below.
                PB1.Maximum = 0
                lblCaric.Visible = True
                Application.DoEvents()
                Do
                    stringa = sr.ReadLine()
                    PB1.Maximum = PB1.Maximum + 1
                Loop Until stringa Is Nothing
                Label2.Text = PB1.Maximum
                PB1.Value = 0
                stringa = ""
                sr.Close()
                sr.Dispose()

                ' The file is reopened with the system ANSI encoding for the real import. The read
                ' below consumes the header so the loop starts at the first data line.
                incr = New StreamReader(txtFile.Text, Encoding.Default)
                stringa = incr.ReadLine()
                Application.DoEvents()
                If CheckBox1.Checked Then
                    StrSQL = Stringhe.Testo(9808) & "?"
                    Dim cmdCanc As ADODB.Command = New ADODB.CommandClass
                    cmdCanc.let_ActiveConnection(strConn)
                    cmdCanc.CommandText = StrSQL
                    ' The size is kept at 1 or more so an empty txtIDMan still gives a valid size
                    ' for the variable-length parameter.
                    cmdCanc.Parameters.Append(cmdCanc.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, txtIDMan.Text.Length), txtIDMan.Text))
                    cmdCanc.Execute()
                End If
                StrSQL = Stringhe.Testo(9812)
                RS.Open(StrSQL, strConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                Do
                    stringa = incr.ReadLine()
                    If stringa IsNot Nothing Then
                        ' Mid is 1-based, so the fields are fixed columns. Here it takes columns 4
                        ' to 19, then 33 to 75 for the description, 76 to 80 for the number and
                        ' 129 to 131 for cod. Short lines yield shorter or empty strings.
                        CodiceArticolo = RTrim(Mid(stringa, 4, 16))
                        Descrizione = RTrim(Mid(stringa, 33, 43))
                        CentroDiCosto = RTrim(Mid(stringa, 98, 9))
                        ImportoDocumento = CDbl(RTrim(Mid(stringa, 98, 9)) + CDbl(Stringhe.Testo(9816) + Mid(Mid(stringa, 98, 11), 10, 2)))
                        cod = RTrim(Mid(stringa, 129, 3))
                        NumDocumento = CInt(RTrim(Mid(stringa, 76, 5)))
                        If IsNumeric(NumDocumento) Then
                            NumDocumento = CDbl(NumDocumento)
                        End If
                        If Not IsNumeric(ImportoDocumento) Then
                            ' Continue Do jumps straight to the Loop Until test, so a skipped line
                            ' does not advance PB1 or Label1.
                            Continue Do
                        End If
                        If CodiceArticolo = "" Then
                            Continue Do
                        End If
                        If Descrizione = "" Then
                            Continue Do
                        End If

                        ' Each accepted line becomes a new row: the mandante id, the parsed values
                        ' and three fixed constants. UpdateBatch writes it before the next line is
                        ' read.
                        RS.AddNew()
                        RS.Fields(Stringhe.Testo(9296)).Value = txtIDMan.Text
                        RS.Fields(Stringhe.Testo(2084)).Value = CodiceArticolo
                        RS.Fields(Stringhe.Testo(764)).Value = Descrizione
                        RS.Fields(Stringhe.Testo(2000)).Value = cod
                        RS.Fields(Stringhe.Testo(2008)).Value = 1
                        RS.Fields(Stringhe.Testo(1980)).Value = ImportoDocumento
                        RS.Fields(Stringhe.Testo(2012)).Value = 22
                        RS.Fields(Stringhe.Testo(2004)).Value = 1
                        RS.UpdateBatch(ADODB.AffectEnum.adAffectAll)
                    End If
                    ' This also runs on the final pass where stringa is Nothing, which brings PB1
                    ' to its Maximum when no line was skipped.
                    PB1.Value = PB1.Value + 1
                    Label1.Text = PB1.Value
                    Application.DoEvents()
                Loop Until stringa Is Nothing

                incr.Close()
                Application.DoEvents()
                RS.Close()
                If cn.State = ADODB.ObjectStateEnum.adStateOpen Then
                    cn.Close()
                End If
                lblCaric.Visible = False
                MsgBox(Stringhe.Testo(9820), MsgBoxStyle.Information)
            Catch ex As Exception
                ' In a Catch block Err reflects the caught exception. The reader and recordset are
                ' closed only if they were created or opened.
                MsgBox(Err.Description, MsgBoxStyle.Critical)
                If incr IsNot Nothing Then
                    incr.Close()
                End If
                If RS IsNot Nothing AndAlso RS.State = ADODB.ObjectStateEnum.adStateOpen Then
                    RS.Close()
                End If
            End Try
        End If
    End Sub
End Class
