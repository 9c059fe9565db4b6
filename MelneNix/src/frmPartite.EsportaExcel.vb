' Exports the form's data to Excel by driving a live Excel instance, in one of two layouts chosen
' by whether GroupBox4 is visible. When it is visible, the Incasso.xls template from the Report
' folder is filled with a letterhead, the document number and date, the mandante's name and
' address, the client and a single payment line with its total, and the workbook is left open and
' unsaved. When it is hidden, every row of GridPartite is copied into a new five-column sheet
' styled by row kind, and the sheet is saved in a per-year folder next to the executable. Both
' paths leave Excel visible for the user.
Imports System.IO
Imports System.Data.OleDb
Imports ADODB
Imports Microsoft.Office.Interop
Imports System.Data.Entity

Partial Public Class frmPartite
    Inherits System.Windows.Forms.Form

    Private Sub cmdExcel_Click(sender As Object, e As EventArgs) Handles cmdExcel.Click


        ' strSQL, cn and rs are used only in the template layout, and only when no logo file
        ' exists.
        Dim strSQL As String = Nothing


        Dim cn = New ADODB.Connection
        Dim rs = New ADODB.Recordset


        ' CreateObject starts a separate Excel process. Because it is made visible, the user
        ' watches the sheet being filled and keeps the window afterwards.
        Dim excelApp As Microsoft.Office.Interop.Excel.Application = CreateObject("Excel.Application")
        excelApp.Visible = True
        Dim excelBook As Microsoft.Office.Interop.Excel.Workbook = excelApp.Workbooks.Add(Type.Missing)
        Dim excelSheet As Microsoft.Office.Interop.Excel.Worksheet = CType(excelBook.ActiveSheet, Microsoft.Office.Interop.Excel.Worksheet)

        excelSheet.Cells(1, 1).Value = ""

        Dim post As Integer = 1
        Dim col As Integer = 1

        Dim stringa As String

        Dim riga_partenza As Integer = 3

        ' The visible GroupBox4 selects the template layout. The blank workbook just created is
        ' discarded, because that layout writes into the template instead.
        If GroupBox4.Visible = True Then   '-- HO SCELTO DI FARE IL REPORT CON L'INCASSO MANUALE (PER STAMPA ADHOC)
            ' The first instance is closed without saving and quit before a second instance opens
            ' the template. The template branch never calls SaveAs, so its result exists only in
            ' the open window.
            excelBook.Close(False)
            excelApp.Quit()
            excelApp = CreateObject("Excel.Application")
            excelBook = excelApp.Workbooks.Open(Application.StartupPath & "\Report\" & "Incasso.xls")
            excelSheet = CType(excelBook.ActiveSheet, Microsoft.Office.Interop.Excel.Worksheet)
            excelSheet.Cells(1, 1).Value = ""
            excelApp.Visible = True


            Dim riga_inizio As Integer = 0
            Dim riga_massimo As Integer = 0
            Dim sIntestAgenzia As String
            Dim sDESC As String
            Dim ssoggettoEmissione As String
            Dim sData As String
            Dim sIDMan As String
            Dim sIDCli As String

            ' A logo file takes the place of the text letterhead. AddPicture places it at left 5,
            ' top 15, width 230 and height 105 points, and the agenzia table is then never read.
            If File.Exists(Application.StartupPath & "\Logo.jpg") Then
                excelApp.ActiveSheet.Shapes.AddPicture(Application.StartupPath & "\Logo.jpg", False, True, 5, 15, 230, 105)


            Else
                ' The bold "NewStyle" is added to the template workbook. The other branch adds a
                ' style with the same name, but only one branch runs per click, each on its own
                ' workbook.
                Dim styIntestazione As Excel.Style = excelApp.Application.ActiveWorkbook.Styles.Add("NewStyle")
                styIntestazione.Font.Bold = True
                excelApp.Range(excelApp.Cells(2, 1), excelApp.Cells(3, 5)).Style = "NewStyle"

                excelApp.Range(excelApp.Cells(2, 1), excelApp.Cells(3, 5)).HorizontalAlignment = Excel.Constants.xlCenter
                excelApp.Range(excelApp.Cells(2, 1), excelApp.Cells(3, 5)).VerticalAlignment = Excel.Constants.xlCenter
                excelApp.Range(excelApp.Cells(2, 1), excelApp.Cells(3, 5)).Font.Size = 12
                ' Rows 2 to 3 across columns A to E become one centred 12-point block for the
                ' agency name. Rows 4 and 5 are each merged across A to E for the description and
                ' the issuer line.
                excelApp.Range(excelApp.Cells(2, 1), excelApp.Cells(3, 5)).MergeCells = True
                excelApp.Range(excelApp.Cells(4, 1), excelApp.Cells(4, 5)).MergeCells = True

                excelApp.Range(excelApp.Cells(4, 1), excelApp.Cells(4, 5)).VerticalAlignment = Excel.Constants.xlCenter
                excelApp.Range(excelApp.Cells(5, 1), excelApp.Cells(5, 5)).MergeCells = True


                excelApp.Range(excelApp.Cells(5, 1), excelApp.Cells(5, 5)).VerticalAlignment = Excel.Constants.xlCenter

                cn.ConnectionString = strConn
                Try
                    cn.Open()
                    strSQL = "select * from agenzia"
                    ' Only the current first record of agenzia is read. Columns 0 and 1 give the
                    ' name and description, and columns 2, 3 and 4 are joined with " - " into the
                    ' issuer line.
                    rs.Open(strSQL, cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


                    sIntestAgenzia = rs(0).Value.ToString
                    sDESC = rs(1).Value.ToString
                    ssoggettoEmissione = rs(2).Value.ToString + " - " + rs(3).Value.ToString + " - " + rs(4).Value.ToString
                Catch ex As Exception
                    ' On any failure the connection and recordset are closed if they were opened
                    ' and the message is shown. Exit Sub then leaves the half-filled template open
                    ' in Excel.
                    If rs.State = ObjectStateEnum.adStateOpen Then rs.Close()
                    If cn.State = ObjectStateEnum.adStateOpen Then cn.Close()
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Exit Sub
                End Try

                excelApp.Cells(2, 1).Characters.Text = sIntestAgenzia
                excelApp.Cells(4, 1).Characters.Text = sDESC
                excelApp.Cells(5, 1).Characters.Text = ssoggettoEmissione

            End If


            sData = ""
            ' A typed document number wins. Otherwise the first cell of the first selected grid
            ' row is used, so a row must be selected when txtNumDoc is empty.
            If txtNumDoc.Text <> "" Then
                sData = txtNumDoc.Text
            Else
                sData = GridPartite.SelectedRows(0).Cells(0).Value
            End If
            excelApp.Cells(5, 8).Characters.Text = sData


            excelApp.Cells(6, 8).Characters.Text = txtDataDoc.Text


            excelApp.Cells(14, 7).Characters.Text = cbMandante.Text
            ' The mandante's address and its postcode, city and province line both come from the
            ' helpers keyed by txtIDMan.
            excelApp.Cells(15, 7).Characters.Text = TrovaIndirizzoMandante(txtIDMan.Text)
            excelApp.Cells(16, 7).Characters.Text = TrovaCapCittaProvMandante(txtIDMan.Text)


            ' The code linking the mandante and the client is looked up from both IDs. When it is
            ' empty, the sentence on row 18 omits the " - Cod. " suffix, for example "...del
            ' Cliente: Rossi" instead of "...del Cliente: Rossi - Cod. 42".
            sIDMan = TrovaDITCODinMandCli(txtIDMan.Text, txtIDCli.Text)


            sIDCli = cbCliente.Text

            If sIDMan = "" Then
                excelApp.Cells(18, 1).Characters.Text = "La presente per rimetterVi il pagamento del Cliente: " & sIDCli
            Else
                excelApp.Cells(18, 1).Characters.Text = "La presente per rimetterVi il pagamento del Cliente: " & sIDCli & " - Cod. " & sIDMan
            End If


            ' iDImpExp feeds both the detail amount and the total. When the grid has no rows, the
            ' detail block is skipped and the total prints as 0.00.
            Dim cdsIEXP As String = ""
            Dim iDImpExp As Double = 0


            ' --- DETTAGLIO MOVIMENTI ESCLUSI I CLIENTI ED I MANDANTI 
            If riga_inizio < GridPartite.Rows.Count Then

                ' riga_inizio is 0, so the single detail line lands on row 22. Its description is
                ' the selected grid row's second cell, when a row is selected, followed by " - "
                ' and the movement description. Its amount goes in column 10.
                excelApp.Cells(riga_inizio + 22, 1).Cells.Font.Size = 8
                excelApp.Cells(riga_inizio + 22, 1).Characters.Text = If(GridPartite.SelectedRows.Count > 0, GridPartite.SelectedRows(0).Cells(1).Value & " - ", "") & txtDescMov.Text
                ' The amount text is converted using the current culture. Text that is
                ' not a number leaves the amount at 0.
                Double.TryParse(txtImpMov.Text, iDImpExp)
                excelApp.Cells(riga_inizio + 22, 10).Characters.Text = Format(iDImpExp, "N2")

                excelApp.Range(excelApp.Cells(riga_inizio + 22, 1), excelApp.Cells(riga_inizio + 21, 1)).Font.Bold = False
                excelApp.Cells(riga_inizio + 22, 1).Cells.Font.Size = 8

            End If

            Dim riga_piede As Integer
            ' riga_piede is 24, so the total is on row 25, the greeting on row 31 and the signature line
            ' on row 33. The font change below covers rows 18 to 48, columns 1 to 10.
            riga_piede = riga_inizio + 24
            excelApp.Cells(riga_piede + 1, 6).Characters.Text = "TOTALE INCASSATO : "
            excelApp.Cells(riga_piede + 1, 10).Characters.Text = Format(iDImpExp, "N2")
            excelApp.Cells(riga_piede + 1, 6).Characters.Font.Bold = True
            excelApp.Cells(riga_piede + 1, 10).Characters.Font.Bold = True
            excelApp.Cells(riga_piede + 1, 6).Characters.Font.Italic = True
            excelApp.Cells(riga_piede + 1, 10).Characters.Font.Italic = True

            excelApp.Cells(riga_massimo + riga_piede + 7, 6).Characters.Text = "               Distinti Saluti "

            excelApp.Cells(riga_massimo + riga_piede + 9, 6).Characters.Text = "______________________________"
            excelApp.Cells(riga_massimo + riga_piede + 7, 6).Characters.Font.Italic = True
            excelApp.Cells(riga_massimo + riga_piede + 7, 10).Characters.Font.Italic = True


            excelApp.Range(excelApp.Cells(18, 1), excelApp.Cells(riga_massimo + riga_piede + 24, 10)).Font.Size = 8

            ' Closes the connection only if it was opened, which happens only on the letterhead
            ' path without a logo.
            If cn.State = ObjectStateEnum.adStateOpen Then cn.Close()


        Else

            ' Builds the title suffix from whichever filters are filled, in the order mandante,
            ' client, agent. For example, mandante "A" and agent "B" give " MANDANTE: A -  AGENTE:
            ' B", and no filters give an empty suffix.
            Dim trovaMC As String = ""


            If cbMan.Text <> "" Then
                trovaMC = " MANDANTE: " + cbMan.Text
            End If


            If cbCli.Text <> "" Then
                If trovaMC <> "" Then
                    trovaMC = trovaMC + " - CLIENTE: " + cbCli.Text
                Else
                    trovaMC = " CLIENTE: " + cbCli.Text
                End If

            End If


            If cbAge.Text <> "" Then
                If trovaMC <> "" Then
                    trovaMC = trovaMC + " -  AGENTE: " + cbAge.Text
                Else
                    trovaMC = " AGENTE: " + cbAge.Text
                End If
            End If


            ' Any automation or file error in the partitario layout is shown in a message box. The
            ' workbook then stays open and unsaved.
            Try

                '---- CENTRARE LA CELLA
                excelApp.Cells(1, 1).Characters.Text = "| PARTITARIO |" + NomeTitolare + "|" + trovaMC

                ' The title text is written into A1 and then merged across A to E further down.
                excelApp.Range(excelApp.Cells(1, 1), excelApp.Cells(1, 5)).RowHeight = 22


                excelApp.Cells(2, 1).Characters.Text = "SCADENZA"
                excelApp.Cells(2, 2).Characters.Text = "DESCRIZIONE"
                excelApp.Cells(2, 3).Characters.Text = "ENTRATA"
                excelApp.Cells(2, 4).Characters.Text = "USCITA"
                excelApp.Cells(2, 5).Characters.Text = "TOTALE"


                excelApp.Range(excelApp.Cells(1, 1), excelApp.Cells(2, 5)).Font.Bold = True

                ' The shared "NewStyle" is bold with a light grey fill. It colours the title row
                ' and every Cliente: and Mandante: row below.
                Dim stylHead As Excel.Style = excelApp.Application.ActiveWorkbook.Styles.Add("NewStyle")
                stylHead.Font.Bold = True
                stylHead.Interior.Color = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.LightGray)


                excelApp.Range(excelApp.Cells(1, 1), excelApp.Cells(1, 5)).Style = "NewStyle"

                excelApp.Range(excelApp.Cells(1, 1), excelApp.Cells(1, 5)).HorizontalAlignment = Excel.Constants.xlCenter
                excelApp.Range(excelApp.Cells(1, 1), excelApp.Cells(1, 5)).VerticalAlignment = Excel.Constants.xlCenter

                ' Only the column-header row gets borders here. Data rows stay unbordered unless
                ' they are client or mandante headings.
                excelApp.Range(excelApp.Cells(2, 1), excelApp.Cells(2, 5)).Borders.LineStyle = DataGridLineStyle.Solid
                excelApp.Range(excelApp.Cells(2, 1), excelApp.Cells(2, 5)).VerticalAlignment = Excel.Constants.xlCenter
                excelApp.Range(excelApp.Cells(1, 1), excelApp.Cells(1, 5)).MergeCells = True

                ' ColumnWidth is measured in characters. The wide column B holds the description,
                ' and C to E hold the amounts.
                excelApp.Range(excelApp.Cells(1, 1), excelApp.Cells(1, 1)).ColumnWidth = 7  'DATA
                excelApp.Range(excelApp.Cells(1, 2), excelApp.Cells(1, 2)).ColumnWidth = 45  'DES
                excelApp.Range(excelApp.Cells(1, 3), excelApp.Cells(1, 3)).ColumnWidth = 9
                excelApp.Range(excelApp.Cells(1, 4), excelApp.Cells(1, 4)).ColumnWidth = 9
                excelApp.Range(excelApp.Cells(1, 5), excelApp.Cells(1, 5)).ColumnWidth = 10  'TOTALE

                ' col is the grid row index, and sheet row = riga_partenza + col. Grid row 0 goes
                ' to sheet row 3, right under the title on row 1 and the headers on row 2.
                For col = 0 To GridPartite.RowCount - 1

                    ' Grid column 2 marks a heading row. A client heading is merged, centred and
                    ' grey, and shows the label and the name, such as "Cliente: Rossi".
                    If GridPartite.Rows(col).Cells(2).Value = "Cliente:" Then
                        excelApp.Range(excelApp.Cells(riga_partenza + col, 1), excelApp.Cells(riga_partenza + col, 5)).Style = "NewStyle"   'QUESTO SERVE PER COLORARE IL CAMPO
                        excelApp.Range(excelApp.Cells(riga_partenza + col, 1), excelApp.Cells(riga_partenza + col, 5)).HorizontalAlignment = Excel.Constants.xlCenter
                        excelApp.Range(excelApp.Cells(riga_partenza + col, 1), excelApp.Cells(riga_partenza + col, 5)).VerticalAlignment = Excel.Constants.xlCenter
                        excelApp.Cells(riga_partenza + col, 1).Characters.Text = GridPartite.Rows(col).Cells(2).Value & " " & GridPartite.Rows(col).Cells(3).Value
                        excelApp.Range(excelApp.Cells(riga_partenza + col, 1), excelApp.Cells(riga_partenza + col, 5)).MergeCells = True
                        excelApp.Range(excelApp.Cells(riga_partenza + col, 1), excelApp.Cells(riga_partenza + col, 5)).Borders.LineStyle = DataGridLineStyle.Solid

                    ElseIf GridPartite.Rows(col).Cells(2).Value = "Mandante:" Then

                        excelApp.Range(excelApp.Cells(riga_partenza + col, 1), excelApp.Cells(riga_partenza + col, 5)).Style = "NewStyle"   'QUESTO SERVE PER COLORARE IL CAMPO
                        ' The explicit light green fill overrides the grey of the style, so
                        ' mandante headings stand apart from client headings. Only the name in
                        ' column 3 is written.
                        excelApp.Range(excelApp.Cells(riga_partenza + col, 1), excelApp.Cells(riga_partenza + col, 5)).Interior.Color = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.LightGreen)
                        excelApp.Cells(riga_partenza + col, 1).Characters.Text = GridPartite.Rows(col).Cells(3).Value
                        excelApp.Range(excelApp.Cells(riga_partenza + col, 1), excelApp.Cells(riga_partenza + col, 5)).MergeCells = True
                        excelApp.Range(excelApp.Cells(riga_partenza + col, 1), excelApp.Cells(riga_partenza + col, 5)).Borders.LineStyle = DataGridLineStyle.Solid

                    ElseIf GridPartite.Rows(col).Cells(3).Value = "TOTALE CLIENTE" Then
                        excelApp.Range(excelApp.Cells(riga_partenza + col, 1), excelApp.Cells(riga_partenza + col, 5)).Font.Bold = True
                        excelApp.Range(excelApp.Cells(riga_partenza + col, 1), excelApp.Cells(riga_partenza + col, 5)).HorizontalAlignment = Excel.Constants.xlLeft
                        excelApp.Range(excelApp.Cells(riga_partenza + col, 1), excelApp.Cells(riga_partenza + col, 5)).VerticalAlignment = Excel.Constants.xlCenter

                        excelApp.Cells(riga_partenza + col, 1).Characters.Text = GridPartite.Rows(col).Cells(2).Value
                        excelApp.Cells(riga_partenza + col, 2).Characters.Text = GridPartite.Rows(col).Cells(3).Value
                        excelApp.Cells(riga_partenza + col, 3).Characters.Text = GridPartite.Rows(col).Cells(4).Value
                        excelApp.Cells(riga_partenza + col, 4).Characters.Text = GridPartite.Rows(col).Cells(5).Value
                        excelApp.Cells(riga_partenza + col, 5).Characters.Text = GridPartite.Rows(col).Cells(6).Value

                    Else
                        ' The comparison needs the trailing space exactly, so only a cell reading
                        ' "TOTALE GENERALE " gets the lime fill.
                        If GridPartite.Rows(col).Cells(3).Value = "TOTALE GENERALE " Then
                            excelApp.Range(excelApp.Cells(riga_partenza + col, 1), excelApp.Cells(riga_partenza + col, 5)).Interior.Color = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Lime)
                        End If
                        excelApp.Cells(riga_partenza + col, 1).Characters.Text = GridPartite.Rows(col).Cells(2).Value
                        excelApp.Cells(riga_partenza + col, 2).Characters.Text = GridPartite.Rows(col).Cells(3).Value
                        excelApp.Cells(riga_partenza + col, 3).Characters.Text = GridPartite.Rows(col).Cells(4).Value
                        excelApp.Cells(riga_partenza + col, 4).Characters.Text = GridPartite.Rows(col).Cells(5).Value
                        excelApp.Cells(riga_partenza + col, 5).Characters.Text = GridPartite.Rows(col).Cells(6).Value

                        ' Long descriptions wrap inside the 45-character column B instead of
                        ' spilling into the amount columns.
                        excelApp.Range(excelApp.Cells(riga_partenza + col, 2), excelApp.Cells(riga_partenza + col, 2)).WrapText = True


                    End If

                Next

                ' UserControl hands the instance to the user, so Excel stays open after the code
                ' drops its references.
                excelApp.UserControl = True
                ' After the loop, col holds RowCount. With 10 grid rows the last written row is
                ' 12, and the formatting reaches row 16, three rows past the data.
                excelApp.Range(excelApp.Cells(1, 1), excelApp.Cells(riga_partenza + col + 3, 5)).Font.Size = 8
                excelApp.Range(excelApp.Cells(1, 1), excelApp.Cells(riga_partenza + col + 3, 5)).VerticalAlignment = Excel.Constants.xlCenter
                excelApp.Range(excelApp.Cells(1, 3), excelApp.Cells(riga_partenza + col + 3, 5)).HorizontalAlignment = Excel.Constants.xlRight

                '-- Salvataggio
                'Creo cartella, se inesistente

                Dim sAnno As String
                Dim sNomeFile As String

                ' Output goes to a folder such as Partitari-<current year> beside the executable,
                ' which is created on first use.
                sAnno = Application.StartupPath & "\Partitari-" & Year(Today)
                If Not (Directory.Exists(sAnno)) Then
                    Directory.CreateDirectory(sAnno)
                End If

                ' Today is turned into text in the current culture, and its "/" separators become
                ' "-" because a file name cannot contain "/". Every export on the same day
                ' therefore targets the same file name.
                sNomeFile = "Partitario del " & Replace(Today, "/", "-")
                excelBook.SaveAs(sAnno & "\" & sNomeFile & ".xls")
                ' Only the local references are cleared, and the saved workbook stays open in the
                ' visible Excel window.
                excelSheet = Nothing
                excelBook = Nothing
                Dim ris As MsgBoxResult = MsgBox("Partitario salvato con successo. Vuoi aprire la cartella?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)

                If ris = MsgBoxResult.Yes Then
                    ' Starting a process on a folder path opens it in the shell's file browser.
                    Dim MyProc As Process = Process.Start(sAnno)
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        End If

    End Sub


End Class
