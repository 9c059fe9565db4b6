' Takes the rows of the GridOrdini grid out of the form in two ways: it prints them through a
' FastReport template, and it appends them as records to the fattprovpag table over an ADODB
' connection. Both handlers read the same fixed grid layout, in which each cell index maps to one
' report column or table field, so moving a grid column means updating both. Printing builds an
' in-memory table of string columns, registers it with the report and, for the general report,
' fills the total boxes from the form labels. Saving runs only when DaFatture is checked and
' writes each qualifying row as soon as it is filled.
Imports FastReport
Imports ADODB
Partial Public Class frmVelinatura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the report from the grid's current contents and opens it.
    ''' </summary>
    Private Sub CmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click

    ' An empty grid stops here, before any report file is loaded.
    If GridOrdini.Rows.Count = 0 Then
        MsgBox("L'elenco è vuoto", MsgBoxStyle.Information)
        exit sub
    end if

        Dim objApplication As New Report               ' creazione report al volo
        ' Choosing an agent selects the agent-specific template. With no agent, the general
        ' template is used, and it also receives the totals below.
        If cbAgente.Text <> "" Then
        objApplication.Load(Application.StartupPath & "\report\velinaturaAg.frx") ' definisce il path del report
        Else
            objApplication.Load(Application.StartupPath & "\report\velinatura.frx") ' definisce il path del report
        End If
        Dim d As New DataSet
        Dim dt As New DataTable
        Dim dr As DataRow
        ' Every column is a string, so numbers and dates reach the report as text rather than
        ' typed values. A grid cell with no value leaves its field DBNull.
        Dim Col1 As New DataColumn("Tipo", Type.GetType("System.String"))
        Dim Col2 As New DataColumn("NumDoc", Type.GetType("System.String"))
        Dim Col3 As New DataColumn("DataDoc", Type.GetType("System.String"))
        Dim Col4 As New DataColumn("Mand", Type.GetType("System.String"))
        Dim Col5 As New DataColumn("Cli", Type.GetType("System.String"))
        Dim Col6 As New DataColumn("Impo", Type.GetType("System.String"))
        Dim Col7 As New DataColumn("PercAz", Type.GetType("System.String"))
        Dim Col8 As New DataColumn("ImpAz", Type.GetType("System.String"))
        Dim Col9 As New DataColumn("ImpAzI", Type.GetType("System.String"))
        Dim Col10 As New DataColumn("PercAg", Type.GetType("System.String"))
        Dim Col11 As New DataColumn("ImpAg", Type.GetType("System.String"))
        Dim Col12 As New DataColumn("ImpAgI", Type.GetType("System.String"))
        Dim Col13 As New DataColumn("PercAg1", Type.GetType("System.String"))
        Dim Col14 As New DataColumn("ImpAg1", Type.GetType("System.String"))
        Dim Col15 As New DataColumn("ImpAg1I", Type.GetType("System.String"))

        dt.Columns.Add(Col1)
        dt.Columns.Add(Col2)
        dt.Columns.Add(Col3)
        dt.Columns.Add(Col4)
        dt.Columns.Add(Col5)
        dt.Columns.Add(Col6)
        dt.Columns.Add(Col7)
        dt.Columns.Add(Col8)
        dt.Columns.Add(Col9)
        dt.Columns.Add(Col10)
        dt.Columns.Add(Col11)
        dt.Columns.Add(Col12)
        dt.Columns.Add(Col13)
        dt.Columns.Add(Col14)
        dt.Columns.Add(Col15)
        ' Each grid row becomes one table row, in grid order.
        For i As Integer = 0 To GridOrdini.Rows.Count - 1
            dr = dt.NewRow
            If Not IsNothing(GridOrdini.Rows(i).Cells(1).Value) Then
                dr("Tipo") = GridOrdini.Rows(i).Cells(1).Value.ToString
            End If
            If Not IsNothing(GridOrdini.Rows(i).Cells(3).Value) Then
                dr("NumDoc") = GridOrdini.Rows(i).Cells(3).Value.ToString
            End If
            ' The date comes from cell 2 and the number from cell 3, the reverse of their order
            ' among the table columns.
            If Not IsNothing(GridOrdini.Rows(i).Cells(2).Value) Then
                dr("DataDoc") = GridOrdini.Rows(i).Cells(2).Value.ToString
            End If
            If Not IsNothing(GridOrdini.Rows(i).Cells(4).Value) Then
                dr("Mand") = GridOrdini.Rows(i).Cells(4).Value.ToString
            End If
            If Not IsNothing(GridOrdini.Rows(i).Cells(5).Value) Then
                dr("Cli") = GridOrdini.Rows(i).Cells(5).Value.ToString
            End If
            If Not IsNothing(GridOrdini.Rows(i).Cells(6).Value) Then
                dr("Impo") = GridOrdini.Rows(i).Cells(6).Value.ToString
            End If
            If Not IsNothing(GridOrdini.Rows(i).Cells(7).Value) Then
                dr("PercAz") = GridOrdini.Rows(i).Cells(7).Value.ToString
            End If
            If Not IsNothing(GridOrdini.Rows(i).Cells(8).Value) Then
                dr("ImpAz") = GridOrdini.Rows(i).Cells(8).Value.ToString
            End If
            If Not IsNothing(GridOrdini.Rows(i).Cells(9).Value) Then
                dr("ImpAzI") = GridOrdini.Rows(i).Cells(9).Value.ToString
            End If
            If Not IsNothing(GridOrdini.Rows(i).Cells(10).Value) Then
                dr("PercAg") = GridOrdini.Rows(i).Cells(10).Value.ToString
            End If
            If Not IsNothing(GridOrdini.Rows(i).Cells(11).Value) Then
                dr("ImpAg") = GridOrdini.Rows(i).Cells(11).Value.ToString
            End If
            If Not IsNothing(GridOrdini.Rows(i).Cells(12).Value) Then
                dr("ImpAgI") = GridOrdini.Rows(i).Cells(12).Value.ToString
            End If
            If Not IsNothing(GridOrdini.Rows(i).Cells(13).Value) Then
                dr("PercAg1") = GridOrdini.Rows(i).Cells(13).Value.ToString
            End If
            If Not IsNothing(GridOrdini.Rows(i).Cells(14).Value) Then
                dr("ImpAg1") = GridOrdini.Rows(i).Cells(14).Value.ToString
            End If
            If Not IsNothing(GridOrdini.Rows(i).Cells(15).Value) Then
                dr("ImpAg1I") = GridOrdini.Rows(i).Cells(15).Value.ToString
            End If

            dt.Rows.Add(dr)
        Next

        d.Tables.Add(dt)                                        ' imposta la tabella del report
        ' The .frx templates must refer to the data source by the name "Array".
        objApplication.RegisterData(d.Tables(0), "Array")

        ' Only the general report gets totals. Each box is made visible and filled from a label,
        ' and the pairing is not sequential: TextC takes lblTot2 and TextB takes lblTot3.
        If cbAgente.Text = "" Then
            Dim nome As TextObject = objApplication.FindObject("TextA")
            nome.Visible = True
            nome.Text = lblTot1.Text

            Dim nome1 As TextObject = objApplication.FindObject("TextC")
            nome1.Visible = True
            nome1.Text = lblTot2.Text

            Dim nome2 As TextObject = objApplication.FindObject("TextB")
            nome2.Visible = True
            nome2.Text = lblTot3.Text

            Dim nome3 As TextObject = objApplication.FindObject("TextD")
            nome3.Visible = True
            nome3.Text = lblTot4.Text
        End If
        ' Opens the report on screen.
        objApplication.Show()                                   ' mostra il report

    End Sub

    ''' <summary>
    ''' Appends every grid row that has a type to fattprovpag.
    ''' </summary>
    Private Sub CmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        If DaFatture.Checked = False Then
            MsgBox("ATTENZIONE !!! - Non puoi spostare nessun documento perchè non hai selezionato le fatture dalla tabella Fatture.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim cn3 As New ADODB.Connection
        Dim rsC3 As New ADODB.Recordset
        Dim filtro4 As String = ""

        cn3.ConnectionString = strConn
        cn3.Open()
        Try


        ' The condition "where 0" is never true, so the recordset opens empty and is used only to
        ' append new records with the table's field layout.
        filtro4 = "select * from fattprovpag where 0"
        rsC3.Open(filtro4, cn3, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        For k As Integer = 0 To GridOrdini.Rows.Count - 1
            ' A row whose type cell is empty is skipped, and VB compares Nothing equal to "", so a
            ' row whose type cell holds no value is skipped too. Every other row needs values in
            ' cells 1 to 17, 19 and 20, because ToString is called on each of them.
            If GridOrdini.Rows(k).Cells(1).Value <> "" Then
                rsC3.AddNew()
                ' Cells 16, 17, 19 and 20 hold codes that the report does not show. Cell 18 is not
                ' read.
                rsC3.Fields.Item("codman").Value = GridOrdini.Rows(k).Cells(16).Value.ToString
                rsC3.Fields.Item("codcli").Value = GridOrdini.Rows(k).Cells(17).Value.ToString
                rsC3.Fields.Item("codage").Value = GridOrdini.Rows(k).Cells(19).Value.ToString
                rsC3.Fields.Item("idpagam").Value = GridOrdini.Rows(k).Cells(20).Value.ToString
                rsC3.Fields.Item("tipo").Value = GridOrdini.Rows(k).Cells(1).Value.ToString
                rsC3.Fields.Item("numfat").Value = GridOrdini.Rows(k).Cells(3).Value.ToString
                rsC3.Fields.Item("datafat").Value = GridOrdini.Rows(k).Cells(2).Value.ToString
                rsC3.Fields.Item("totimp").Value = GridOrdini.Rows(k).Cells(6).Value.ToString
                ' A percentage cell can read "NaN", and that value is stored as 0. For example, if
                ' cell 7 shows "NaN", mediaaz is set to 0. Any other text is passed through for
                ' the field to convert.
                If GridOrdini.Rows(k).Cells(7).Value.ToString = "NaN" Then
                    rsC3.Fields.Item("mediaaz").Value = 0
                Else
                    rsC3.Fields.Item("mediaaz").Value = GridOrdini.Rows(k).Cells(7).Value.ToString
                End If
                rsC3.Fields.Item("impaz").Value = GridOrdini.Rows(k).Cells(8).Value.ToString
                rsC3.Fields.Item("impazl").Value = GridOrdini.Rows(k).Cells(9).Value.ToString
                If GridOrdini.Rows(k).Cells(10).Value.ToString = "NaN" Then
                    rsC3.Fields.Item("mediaag").Value = 0
                Else
                    rsC3.Fields.Item("mediaag").Value = GridOrdini.Rows(k).Cells(10).Value.ToString
                End If
                rsC3.Fields.Item("impag").Value = GridOrdini.Rows(k).Cells(11).Value.ToString
                rsC3.Fields.Item("impagl").Value = GridOrdini.Rows(k).Cells(12).Value.ToString
                If GridOrdini.Rows(k).Cells(13).Value.ToString = "NaN" Then
                    rsC3.Fields.Item("mediaag1").Value = 0
                Else
                    rsC3.Fields.Item("mediaag1").Value = GridOrdini.Rows(k).Cells(13).Value.ToString
                End If
                rsC3.Fields.Item("impag1").Value = GridOrdini.Rows(k).Cells(14).Value.ToString
                rsC3.Fields.Item("impag1l").Value = GridOrdini.Rows(k).Cells(15).Value.ToString

                ' Calling UpdateBatch after each AddNew writes every row immediately, so if a
                ' later row fails, the rows before it stay saved.
                rsC3.UpdateBatch()
            End If
        Next
        rsC3.Close()
        ' This message is reached only after every qualifying row has been written.
        MsgBox("Ok ! Operazione eseguita con successo.", MsgBoxStyle.Exclamation)
        Finally
            ' Finally closes the connection whether the loop completes or throws.
            cn3.Close()
        End Try

    End Sub

End Class
