' Turns the order list into report output. The grouping button sets the Raggruppata flag, reloads
' the list through CaricaElencoArticoliOrdinati and shows chkCifre, after which the button stays
' hidden and disabled. The print button copies the visible rows of GridOrdini into a DataTable
' made only of string columns. It registers that table with a FastReport template loaded from the
' report folder under the startup path. It then builds the Text12 heading from the customer,
' principal and agent boxes and shows the preview.
Partial Public Class frmStatistiche
    Inherits System.Windows.Forms.Form

    Private Sub Button9_Click_1(sender As Object, e As EventArgs) Handles Button9.Click
        ' The flag is set before the reload call, so that call already sees Raggruppata as True.
        Raggruppata = True
        CaricaElencoArticoliOrdinati()
        chkCifre.Visible = True
        RaggruppaElencoArticoli.Enabled = False
        Button9.Visible = False
        Button9.Enabled = False
        Button9.Left = 380
        Button9.Top = 124
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub GridOrdini_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridOrdini.CellContentClick

    End Sub

    Private Sub Button10_Click_1(sender As Object, e As EventArgs) Handles Button10.Click
        ' An empty grid stops here with a message, so no template is loaded and no preview opens.
        If GridOrdini.Rows.Count = 0 Then
            MsgBox("L'elenco è vuoto", MsgBoxStyle.Information)
        Else
            Dim rptDoc As New FastReport.Report()
            rptDoc.Load(Application.StartupPath & "\report\statistiche.frx")
            Dim Tmp As New DataSet()
            Dim dt As New DataTable()
            Dim dr As DataRow
            Dim TestoCliente As FastReport.TextObject

            ' Every column is typed String, so Imponibile reaches the report as the grid's text,
            ' not as a number.
            Dim Colonna1 As DataColumn = New DataColumn("Data1", Type.GetType("System.String"))
            Dim Colonna12 As DataColumn = New DataColumn("Data2", Type.GetType("System.String"))
            Dim Colonna2 As DataColumn = New DataColumn("Mandante", Type.GetType("System.String"))
            Dim Colonna3 As DataColumn = New DataColumn("numdoc", Type.GetType("System.String"))
            Dim Colonna4 As DataColumn = New DataColumn("cliente", Type.GetType("System.String"))
            Dim Colonna5 As DataColumn = New DataColumn("Imponibile", Type.GetType("System.String"))

            dt.Columns.Add(Colonna1)
            dt.Columns.Add(Colonna12)
            dt.Columns.Add(Colonna2)
            dt.Columns.Add(Colonna3)
            dt.Columns.Add(Colonna4)
            dt.Columns.Add(Colonna5)
            For I = 0 To GridOrdini.Rows.Count - 1 Step 1
                dr = dt.NewRow

                ' Cells holding Nothing are skipped and leave that field DBNull. Grid cell 4 feeds
                ' Mandante and cell 3 feeds numdoc. Names such as "data1" still find "Data1"
                ' because lookup by column name ignores case when names are unique.
                If Not IsNothing(GridOrdini.Rows(I).Cells(1).Value) Then
                    dr("data1") = GridOrdini.Rows(I).Cells(1).Value.ToString
                End If
                If Not IsNothing(GridOrdini.Rows(I).Cells(2).Value) Then
                    dr("data2") = GridOrdini.Rows(I).Cells(2).Value.ToString
                End If
                If Not IsNothing(GridOrdini.Rows(I).Cells(4).Value) Then
                    dr("Mandante") = GridOrdini.Rows(I).Cells(4).Value.ToString
                End If
                If Not IsNothing(GridOrdini.Rows(I).Cells(3).Value) Then
                    dr("numdoc") = GridOrdini.Rows(I).Cells(3).Value.ToString
                End If
                If Not IsNothing(GridOrdini.Rows(I).Cells(5).Value) Then
                    dr("Cliente") = GridOrdini.Rows(I).Cells(5).Value.ToString
                End If
                If Not IsNothing(GridOrdini.Rows(I).Cells(6).Value) Then
                    dr("Imponibile") = GridOrdini.Rows(I).Cells(6).Value.ToString
                End If
                dt.Rows.Add(dr)
            Next

            Tmp.Tables.Add(dt)

            ' "Array" is the data source name through which the template reaches this table.
            rptDoc.RegisterData(Tmp.Tables(0), "Array")
            TestoCliente = rptDoc.FindObject("Text12")

            TestoCliente.Visible = True
            ' Example: customer Rossi, principal X and agent Y give "Cliente: Rossi - Mandante: X"
            ' with "Agente: Y" on the next line. With no customer, the later parts are appended to
            ' the template's own text.
            If cbCliente.Text <> "" Then
                TestoCliente.Text = "Cliente: " & cbCliente.Text
                TestoCliente.Visible = True
            End If
            ' With a principal set, the principal is appended to the text Text12 holds.
            If cbMandante.Text <> "" Then
                TestoCliente.Text &= " - Mandante: " & cbMandante.Text
            Else
                If cbMandante.Text = "" Then
                    TestoCliente.Visible = True
                End If
                If cbCliente.Text = "" Then
                    TestoCliente.Visible = True
                End If
            End If
            If cbAgente.Text <> "" Then
                TestoCliente.Text &= vbCrLf & "Agente: " & cbAgente.Text
            End If
            rptDoc.Show()
        End If
    End Sub
End Class
