Imports ADODB

' The client's (or, with FM "Mandanti", the principal's) orders, documents and quotes in GridListaOrdini,
' and Button5/Button6 (print the chart) and Button8 (budget of the year in cbCompetenza).
Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists one client's orders, documents or quotes between two dates, or a principal's when FM
    ''' is "Mandanti", one grid row each, with the sum of their taxable amounts. The three public
    ''' methods differ only in the SQL they give CaricaLista and the panel they show afterwards.
    ''' Button5, Button6 and Button8 print the chart with its percentage panel or reload a calendar
    ''' year.
    ''' </summary>
    Public Sub TrovaOrdini(ByVal IDCli As String, ByVal d1 As String, ByVal d2 As String, ByVal FM As String)
        ' Every query returns eight columns in one order, because CaricaLista copies them to the
        ' grid by position; the three ? markers take the code, the start date and the end date.
        CaricaLista("Lista ORDINI", "SELECT o.idordine, o.numord, o.dataord, o.dataeva, m.ragsoc, o.imponibile, o.noteord, o.codban FROM ordini o LEFT JOIN mandanti m ON o.codman = m.codman WHERE o." & If(FM = "Mandanti", "codman", "codcli") & " = ? AND o.dataord BETWEEN ? AND ? ORDER BY o.dataord DESC, o.idordine DESC", IDCli, d1, d2)
        ' Set after the call, because CaricaLista hides GroupBox4 and GroupBox5.
        GroupBox4.Visible = True
    End Sub

    Public Sub TrovaFatture(ByVal IDCli As String, ByVal d1 As String, ByVal d2 As String, ByVal FM As String)
        ' NULL and '' fill the second date and the notes, which invoices lack, so the eight-column
        ' shape is kept.
        CaricaLista("Lista DOCUMENTI", "SELECT f.idfat, f.F_NumFat, f.F_DataFat, NULL, m.ragsoc, f.F_Imponibile, '', f.F_TipoDoc FROM fatture f LEFT JOIN mandanti m ON f.F_CodMan = m.codman WHERE f." & If(FM = "Mandanti", "F_CodMan", "F_CodCli") & " = ? AND f.F_DataFat BETWEEN ? AND ? ORDER BY f.F_DataFat DESC, f.idfat DESC", IDCli, d1, d2)
    End Sub

    Public Sub TrovaPreventivi(ByVal IDCli As String, ByVal d1 As String, ByVal d2 As String, ByVal FM As String)
        ' evaso = 1 gives "Trasformato in ordine"; any other value, NULL included, gives
        ' "Preventivo".
        CaricaLista("Lista PREVENTIVI", "SELECT p.idordine, p.numord, p.dataord, p.dataeva, m.ragsoc, p.imponibile, p.noteord, IF(p.evaso = 1, 'Trasformato in ordine', 'Preventivo') FROM preventivi p LEFT JOIN mandanti m ON p.codman = m.codman WHERE p." & If(FM = "Mandanti", "codman", "codcli") & " = ? AND p.dataord BETWEEN ? AND ? ORDER BY p.dataord DESC, p.idordine DESC", IDCli, d1, d2)
        GroupBox5.Visible = True
    End Sub

    Private Sub CaricaLista(ByVal titolo As String, ByVal sql As String, ByVal id As String, ByVal d1 As String, ByVal d2 As String)
        Dim Cn As New ADODB.Connection
        Dim Cmd As New ADODB.Command
        Dim Rs As New ADODB.Recordset
        Dim Tot As Double = 0
        Cn.Open(strConn)
        Cmd.ActiveConnection = Cn
        Cmd.CommandText = sql
        ' Val reads leading digits only, so "42abc" binds 42 and an empty code binds 0.
        Cmd.Parameters.Append(Cmd.CreateParameter("id", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, 0, Val(id)))
        Cmd.Parameters.Append(Cmd.CreateParameter("d1", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 10, DateMySql(d1)))
        Cmd.Parameters.Append(Cmd.CreateParameter("d2", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 10, DateMySql(d2)))
        Rs.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        GridListaOrdini.Rows.Clear()
        While Not Rs.EOF
            ' Mid keeps the first 10 characters, so a date with a time part shows only its
            ' dd/mm/yyyy part; a NULL date becomes an empty cell.
            GridListaOrdini.Rows.Add(Rs.Fields(0).Value.ToString, Rs.Fields(1).Value.ToString, Mid(Rs.Fields(2).Value.ToString, 1, 10), Mid(Rs.Fields(3).Value.ToString, 1, 10), Rs.Fields(4).Value.ToString, Format(Rs.Fields(5).Value, "N2"), Rs.Fields(6).Value.ToString, Rs.Fields(7).Value.ToString)
            ' IsNumeric is False for NULL, so amounts of 100.50, NULL and 49.50 total 150.00.
            If IsNumeric(Rs.Fields(5).Value) Then Tot = Tot + Rs.Fields(5).Value
            Rs.MoveNext()
        End While
        Rs.Close()
        Cn.Close()

        Label1.Text = titolo
        txtIDCli.Text = id
        Label6.Text = If(FM = "Mandanti", TrovaNomedaID("mandanti", id), TrovaNomedaID("clienti", id))
        lblTot1.Text = "Totale Imponibile: " & Format(Tot, "N2")
        lblTot1.Visible = True
        ' All other panels and the chart are hidden, leaving only the list and its total.
        GroupBox3.Visible = False
        GroupBox6.Visible = False
        GroupBox4.Visible = False
        GroupBox5.Visible = False
        Chart1.Visible = False
        GroupPerc.Visible = False
        GroupBox2.Location = New System.Drawing.Point(111, 6)
        GroupBox2.Visible = True
        GridListaOrdini.Visible = True
        Me.Show()
    End Sub

    ''' <summary>Prints the budget chart with the percentages beside it (Button5 and Button6, both "Stampa Grafic").</summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click, Button6.Click
        Dim bmp As New Bitmap(Chart1.Width, Chart1.Height)
        Chart1.DrawToBitmap(bmp, New Rectangle(0, 0, Chart1.Width, Chart1.Height))
        Dim bmpP As New Bitmap(GroupPerc.Width, GroupPerc.Height)
        GroupPerc.DrawToBitmap(bmpP, New Rectangle(0, 0, GroupPerc.Width, GroupPerc.Height))
        Dim doc As New Printing.PrintDocument
        doc.DocumentName = Label1.Text & " " & Label6.Text
        doc.DefaultPageSettings.Landscape = True
        ' One page is drawn and HasMorePages is never set, so the print is a single landscape
        ' page.
        AddHandler doc.PrintPage, Sub(s As Object, ev As Printing.PrintPageEventArgs)
                                      ev.Graphics.DrawString(Label1.Text & " - " & Label6.Text, Me.Font, Brushes.Black, ev.MarginBounds.Left, ev.MarginBounds.Top - 20)
                                      ev.Graphics.DrawImage(bmp, ev.MarginBounds.Left, ev.MarginBounds.Top)
                                      ' The panel goes 10 units to the right of the chart, and
                                      ' both are aligned to the top margin.
                                      ev.Graphics.DrawImage(bmpP, ev.MarginBounds.Left + bmp.Width + 10, ev.MarginBounds.Top)
                                  End Sub
        Dim anteprima As New PrintPreviewDialog
        anteprima.Document = doc
        anteprima.Show()
    End Sub

    ''' <summary>Budget of the year chosen in cbCompetenza (button beside "COMP.").</summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        If Not IsNumeric(cbCompetenza.Text) Then Exit Sub
        ' CDate reads these strings in the current culture's order, giving January 1 and December
        ' 31 under a day-first culture.
        txtData1.Value = CDate("01/01/" & cbCompetenza.Text)
        txtData2.Value = CDate("31/12/" & cbCompetenza.Text)
        ' The search handler reloads the chosen year with the new dates.
        cmdCerca_Click(sender, e)
    End Sub

End Class
