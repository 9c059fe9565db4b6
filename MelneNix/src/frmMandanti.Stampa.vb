' Builds and outputs a printed sheet for one mandante record from FastReport templates. Each
' button passes a mode string to PreparoDoc: "stampa" previews the filled sheet, "pdf" exports it
' to a dated folder, and "stampavuota" previews a blank template that carries only the agency
' header. PreparoDoc loads the template, points the report's own data connection at strConnMySQL,
' and opens a separate ADO connection on strConn to fill the agency header and, except in blank
' mode, the mandante fields. One Recordset is reused for every query, so each result must be
' closed before the next Open. Another button opens the attachments form for a mandante that
' already has an ID.
Imports FastReport.Export.Pdf
Partial Public Class frmMandanti
    Inherits System.Windows.Forms.Form

    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click
        ' FormAttivo is assigned before the ID check, so it changes even when the user is told to
        ' save first.
        FormAttivo = "Mandanti"
        ' An empty ID means the record has not been saved yet, so there is no key to attach files
        ' to.
        If txtIDMandante.Text = "" Then
            MsgBox("E' necessario prima salvare", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The child form is shown before its fields are set. CaricaFile then receives the same ID
        ' as IDCliente, together with the agency code.
        FrmAllegatiClienti.MdiParent = frmMain
        FrmAllegatiClienti.Show()
        FrmAllegatiClienti.BringToFront()
        FrmAllegatiClienti.IDCliente = txtIDMandante.Text
        FrmAllegatiClienti.txtCliente.Text = txtRagSoc.Text
        FrmAllegatiClienti.CaricaFile(CodiceAgenzia, txtIDMandante.Text)
    End Sub

    ''' <summary>
    ''' Previews the filled sheet for the mandante currently loaded on the form.
    ''' </summary>
    Private Sub Button5_Click_1(sender As Object, e As EventArgs) Handles Button5.Click
        If txtIDMandante.Text = "" Then
            MsgBox("ATTENZIONE !!! - Devi selezionare la Mandante.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        PreparoDoc("stampa")
    End Sub

    ''' <summary>
    ''' Takes the same path as the preview, but the "pdf" mode sends the report to a file instead of
    ''' a viewer.
    ''' </summary>
    Private Sub cmdPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPDF.Click
        If txtIDMandante.Text = "" Then
            MsgBox("ATTENZIONE !!! - Devi selezionare la Mandante.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        PreparoDoc("pdf")

    End Sub

    ''' <summary>
    ''' tipodoc takes one of three values: "stampa", "pdf" or "stampavuota". Any other string fills
    ''' the full template but neither shows it nor exports it.
    ''' </summary>
    Private Sub PreparoDoc(ByVal tipodoc As String)
        Dim report1 As New FastReport.Report

        ' The blank template gets the same agency header, but the mandante block is skipped
        ' further down.
        If tipodoc = "stampavuota" Then
            report1.Load(Application.StartupPath & "\report\SchedaMandanteVuotaA.frx")
        Else
            report1.Load(Application.StartupPath & "\report\SchedaMandanteA.frx")
        End If

        ' Only the first connection in the report dictionary is retargeted. A template with no
        ' connections is left as it is.
        If report1.Dictionary.Connections.Count > 0 Then
            report1.Dictionary.Connections(0).ConnectionString = ""
            report1.Dictionary.Connections(0).ConnectionString = strConnMySQL
        End If

        '---------LOGO-----------
        Dim NomeLogoA As String = "LogoAgenzia" & CodiceAgenzia & ".jpg"
        Dim url As String = "http://www.logos.example/" & NomeLogoA

        Dim myFileRequest As System.Net.WebRequest
        myFileRequest = System.Net.WebRequest.Create(url)
        ' A HEAD request checks whether the logo exists without downloading the image. Any
        ' failure, such as no network or an error status, ends up in the Catch.
        myFileRequest.Method = "HEAD"
        Dim myFileResponse As System.Net.WebResponse
        Dim FILELENGH As Long
        Dim sql, sql2 As String
        sql = ""
        sql2 = ""

        Dim cn As ADODB.Connection
        Dim rs As ADODB.Recordset
        Dim obj As ADODB.Command
        cn = New ADODB.Connection
        rs = New ADODB.Recordset
        With cn
            .ConnectionString = strConn
            .Open()
        End With

        'Carico logo dal sito - se ho connessione
        Try
            myFileResponse = myFileRequest.GetResponse()
            FILELENGH = myFileResponse.ContentLength
            myFileResponse.Close()
            Dim foto As FastReport.PictureObject
            ' When the logo is reachable, the picture object loads it straight from the URL rather
            ' than from a local copy.
            foto = report1.FindObject("Logo")
            foto.ImageLocation = url
            foto.FillColor = Color.White

        Catch ex As Exception
            'carico da DB Mysql
            sql = "select * from agenzia"
            ' This leaves rs open, so it is closed before the same query is reopened below.
            rs.Open(sql, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Without a logo, the agency's first column is shown in text87 as a text fallback.
            Dim nomeagenzia As FastReport.TextObject = report1.FindObject("text87")
            nomeagenzia.Visible = True
            nomeagenzia.Text = rs.Fields(0).Value
        End Try
        '----- fine logo -----

        If rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()

        sql = "select * from agenzia"
        ' Only the first row of agenzia is read, so the header assumes the table holds the current
        ' agency's data in that row.
        rs.Open(sql, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim codiceage As FastReport.TextObject = report1.FindObject("text8")
        codiceage.Visible = True
        ' Fields(0) is read by position, so the header depends on the column order of agenzia.
        codiceage.Text = rs.Fields(0).Value.ToString

        Dim indiriage As FastReport.TextObject = report1.FindObject("text65")
        indiriage.Visible = True
        indiriage.Text = rs.Fields("indiri").Value.ToString

        Dim capage As FastReport.TextObject = report1.FindObject("text76")
        capage.Visible = True
        capage.Text = rs.Fields("codcap").Value.ToString

        Dim ccittaage As FastReport.TextObject = report1.FindObject("text78")
        ccittaage.Visible = True
        ccittaage.Text = rs.Fields("ccitta").Value.ToString

        Dim provinage As FastReport.TextObject = report1.FindObject("text77")
        provinage.Visible = True
        provinage.Text = rs.Fields("provin").Value.ToString

        Dim cellage As FastReport.TextObject = report1.FindObject("text43")
        cellage.Visible = True
        ' Or evaluates both sides. ToString on DBNull gives an empty string, so the second test
        ' does not throw, and a null or empty value hides the field entirely.
        If IsDBNull(rs.Fields("cellul").Value) Or rs.Fields("cellul").Value.ToString = "" Then
            cellage.Text = ""
            cellage.Visible = False
        Else
            cellage.Visible = True
            ' A label is prefixed only when a value exists. For example, a stored value "333"
            ' becomes "Mobile: 333", and a missing one leaves text43 hidden.
            cellage.Text = "Mobile: " & rs.Fields("cellul").Value.ToString
        End If

        Dim teleage As FastReport.TextObject = report1.FindObject("text19")
        If IsDBNull(rs.Fields("telefo").Value) Or rs.Fields("telefo").Value.ToString = "" Then
            teleage.Text = ""
            teleage.Visible = False
        Else
            teleage.Visible = True
            teleage.Text = "Telefono: " & rs.Fields("telefo").Value.ToString
        End If

        Dim faxage As FastReport.TextObject = report1.FindObject("text59")
        If IsDBNull(rs.Fields("numfax").Value) Or rs.Fields("numfax").Value.ToString = "" Then
            faxage.Text = ""
            faxage.Visible = True
        Else
            faxage.Visible = True
            faxage.Text = "Fax: " & rs.Fields("numfax").Value.ToString
        End If

        Dim EmailAge As FastReport.TextObject = report1.FindObject("text61")
        If IsDBNull(rs.Fields("email").Value) Or rs.Fields("email").Value.ToString = "" Then
            EmailAge.Text = ""
            EmailAge.Visible = False
        Else
            EmailAge.Visible = True
            EmailAge.Text = rs.Fields("email").Value.ToString
        End If

        'PEC AGE
        Dim PECAge As FastReport.TextObject = report1.FindObject("text54")
        If IsDBNull(rs.Fields("emailpec").Value) Or rs.Fields("emailpec").Value.ToString = "" Then
            PECAge.Text = ""
            PECAge.Visible = False
        Else
            PECAge.Visible = True
            PECAge.Text = rs.Fields("emailpec").Value.ToString
        End If

        ' The agenzia recordset is closed before the parameterised query reuses the same Recordset
        ' object.
        If tipodoc <> "stampavuota" Then
            rs.Close()
            ' The ? placeholder is bound to the appended parameter, so the ID text is passed as a
            ' value rather than spliced into the SQL.
            sql = "select * from mandanti where CODMAN=?"
            obj = New ADODB.Command
            obj.ActiveConnection = cn
            obj.CommandText = sql
            ' The parameter is declared as adVarChar with size 255, and its value comes from the
            ' ID text box.
            obj.Parameters.Append(obj.CreateParameter("codman", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txtIDMandante.Text))
            rs.Open(obj, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Only the first matching row is read. The fields below assume the query returned
            ' exactly one mandante.
            Dim codmandante As FastReport.TextObject = report1.FindObject("text1")
            codmandante.Visible = True
            codmandante.Text = rs.Fields("codman").Value.ToString

            Dim ragsocmandante As FastReport.TextObject = report1.FindObject("text20")
            ragsocmandante.Visible = True
            ragsocmandante.Text = rs.Fields("ragsoc").Value.ToString

            Dim indiri As FastReport.TextObject = report1.FindObject("text21")
            indiri.Visible = True
            indiri.Text = rs.Fields("indiri").Value.ToString

            Dim cap As FastReport.TextObject = report1.FindObject("text23")
            cap.Visible = True
            cap.Text = rs.Fields("codcap").Value.ToString

            Dim ccitta As FastReport.TextObject = report1.FindObject("text24")
            ccitta.Visible = True
            ccitta.Text = rs.Fields("ccitta").Value.ToString

            Dim provin As FastReport.TextObject = report1.FindObject("text26")
            provin.Visible = True
            provin.Text = rs.Fields("provin").Value.ToString

            Dim telef1 As FastReport.TextObject = report1.FindObject("text137")
            ' For these mandante fields, an empty value blanks the text but keeps the object
            ' visible, so the template's layout stays in place.
            If IsDBNull(rs.Fields("telef1").Value) Or rs.Fields("telef1").Value.ToString = "" Then
                telef1.Visible = True
                telef1.Text = ""
            Else
                telef1.Visible = True
                telef1.Text = rs.Fields("telef1").Value
            End If

            Dim telef2 As FastReport.TextObject = report1.FindObject("text138")
            If IsDBNull(rs.Fields("telef2").Value) Or rs.Fields("telef2").Value.ToString = "" Then
                telef2.Visible = True
                telef2.Text = ""
            Else
                telef2.Visible = True
                telef2.Text = rs.Fields("telef2").Value
            End If

            Dim email As FastReport.TextObject = report1.FindObject("text27")
            If IsDBNull(rs.Fields("email").Value) Or rs.Fields("email").Value.ToString = "" Then
                email.Text = ""
                email.Visible = True
            Else
                email.Visible = True
                email.Text = rs.Fields("email").Value.ToString
            End If

            Dim PEC As FastReport.TextObject = report1.FindObject("text28")
            If IsDBNull(rs.Fields("emailpec").Value) Or rs.Fields("emailpec").Value.ToString = "" Then
                PEC.Text = ""
                PEC.Visible = True
            Else
                PEC.Visible = True
                PEC.Text = rs.Fields("emailpec").Value.ToString
            End If

            Dim pariva As FastReport.TextObject = report1.FindObject("text29")
            If IsDBNull(rs.Fields("pariva").Value) Or rs.Fields("pariva").Value.ToString = "" Then
                pariva.Text = ""
                pariva.Visible = True
            Else
                pariva.Visible = True
                ' The VAT number is prefixed with the country. For example, nazione "IT" and
                ' pariva "12345" give "IT 12345".
                pariva.Text = rs.Fields("nazione").Value.ToString & " " & rs.Fields("pariva").Value.ToString
            End If

            Dim codfis As FastReport.TextObject = report1.FindObject("text30")
            If IsDBNull(rs.Fields("codfis").Value) Or rs.Fields("codfis").Value.ToString = "" Then
                codfis.Text = ""
                codfis.Visible = True
            Else
                codfis.Visible = True
                codfis.Text = rs.Fields("codfis").Value.ToString
            End If

            Dim cu As FastReport.TextObject = report1.FindObject("text31")
            If IsDBNull(rs.Fields("cu").Value) Or rs.Fields("cu").Value.ToString = "" Then
                cu.Text = ""
                cu.Visible = True
            Else
                cu.Visible = True
                cu.Text = rs.Fields("cu").Value.ToString
            End If

            Dim iban As FastReport.TextObject = report1.FindObject("text33")
            If IsDBNull(rs.Fields("iban").Value) Or rs.Fields("iban").Value.ToString = "" Then
                iban.Text = ""
                iban.Visible = True
            Else
                iban.Visible = True
                iban.Text = rs.Fields("iban").Value.ToString
            End If

            Dim intel As FastReport.TextObject = report1.FindObject("text165")
            If IsDBNull(rs.Fields("INTERL").Value) Or rs.Fields("INTERL").Value.ToString = "" Then
                intel.Text = ""
                intel.Visible = True
            Else
                intel.Visible = True
                intel.Text = rs.Fields("INTERL").Value.ToString
            End If

            Dim intel2 As FastReport.TextObject = report1.FindObject("text166")
            If IsDBNull(rs.Fields("INTERLocutore2").Value) Or rs.Fields("INTERLocutore2").Value.ToString = "" Then
                intel2.Text = ""
                intel2.Visible = True
            Else
                intel2.Visible = True
                intel2.Text = rs.Fields("INTERLocutore2").Value.ToString
            End If

            Dim impminord As FastReport.TextObject = report1.FindObject("text38")
            ' Only DBNull is tested here, and visibility is not set in the null case, so the
            ' object keeps whatever visibility the template gives it.
            If IsDBNull(rs.Fields("impminord").Value) = True Then
                impminord.Text = ""
            Else
                impminord.Visible = True
                impminord.Text = rs.Fields("impminord").Value.ToString
            End If

            Dim sedeoper As FastReport.TextObject = report1.FindObject("text168")
            If IsDBNull(rs.Fields("sedeoperativa").Value) Then
                sedeoper.Text = ""
            Else
                sedeoper.Visible = True
                sedeoper.Text = rs.Fields("sedeoperativa").Value.ToString
            End If

            Dim note As FastReport.TextObject = report1.FindObject("text171")
            If IsDBNull(rs.Fields("note").Value) = True Then
                note.Text = ""
            Else
                note.Visible = True
                note.Text = rs.Fields("note").Value.ToString
            End If
        End If

        ' Show prepares and displays the report in the FastReport preview window, for both the
        ' filled and the blank sheet.
        If tipodoc = "stampa" Or tipodoc = "stampavuota" Then
            report1.Show()
        End If

        If tipodoc = "pdf" Then
            ' The export needs prepared pages, and this branch does not go through Show, so
            ' Prepare is called explicitly first.
            report1.Prepare()

            Dim PDFExport1 As New FastReport.Export.Pdf.PDFExport()

            Dim pathPDF As String
            ' The folder name comes from the startup path plus today's date, with slashes replaced
            ' by dashes so the date is valid in a path. One folder is therefore shared by all
            ' exports made on the same day.
            pathPDF = Application.StartupPath & "\" & "SchedaMandante-" & Replace(CStr(Today()), "/", "-")
            If System.IO.Directory.Exists(pathPDF) = False Then System.IO.Directory.CreateDirectory(pathPDF)
            PDFExport1.SaveInitialDirectory = pathPDF

            ' Apostrophes become spaces, and then only the first ten characters are kept. For
            ' example, ID "123" with "L'Arte del Vino" gives "SchedaMandante-123-L Arte del.pdf".
            PDFExport1.Name = "SchedaMandante-" & txtIDMandante.Text & "-" & Mid(Replace(txtRagSoc.Text, "'", " "), 1, 10) & ".pdf"
            ' Export writes to the full path given here. SaveInitialDirectory only sets the
            ' starting folder for a save dialog.
            PDFExport1.Export(report1, pathPDF & "\" & PDFExport1.Name)
            report1.Dispose()


            If MsgBox("PDF Generato" & vbNewLine & "Aprire la cartella ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' Passing a folder path to Process.Start opens it in the system file browser.
                Process.Start(pathPDF)
            End If
        End If

        ' Cleanup runs for every mode. The recordset is closed only if still open, because the
        ' blank mode leaves the agenzia result open.
        If rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()
        cn.Close()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' Blank mode needs no selected mandante, so unlike the other two buttons it has no ID
        ' check.
        PreparoDoc("stampavuota")
    End Sub
End Class
