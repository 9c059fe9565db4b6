' Handles the printing and document-entry events of frmPartite. The print handler copies the rows
' of GridPartite into a five-column string DataTable, registers it with a FastReport layout loaded
' from the report folder under the startup path, and writes a heading built from the radio buttons
' and the client, principal and agent combo boxes. Losing focus on the document date composes a
' movement description and year and runs the duplicate check. Two buttons pass the principal id,
' date and number to the search routines, and two more clear date ranges.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports FastReport

Partial Public Class frmPartite
    Inherits System.Windows.Forms.Form

    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        If GridPartite.Rows.Count = 0 Then
            MsgBox("L'elenco è vuoto", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim myReport As New FastReport.Report
        ' The layout is loaded before any data is registered, from a path relative to the
        ' program's startup directory.
        myReport.Load(Application.StartupPath + "\report\partitario.frx")
        Dim dbDataSet As New DataSet
        Dim dbTable As New DataTable
        Dim Row As DataRow
        ' Every column is a string, so values reach the report as the grid's ToString text with no
        ' numeric type of their own.
        Dim colData As New DataColumn("Data", Type.GetType("System.String"))
        Dim colDesc As New DataColumn("Descrizione", Type.GetType("System.String"))
        Dim colEntrata As New DataColumn("Entrata", Type.GetType("System.String"))
        Dim colUscita As New DataColumn("Uscita", Type.GetType("System.String"))
        Dim colTot As New DataColumn("Totale", Type.GetType("System.String"))
        dbTable.Columns.Add(colData)
        dbTable.Columns.Add(colDesc)
        dbTable.Columns.Add(colEntrata)
        dbTable.Columns.Add(colUscita)
        dbTable.Columns.Add(colTot)
        Dim myTesto As FastReport.TextObject
        ' Cells 2 to 6 map in order to Data, Descrizione, Entrata, Uscita and Totale; a null cell
        ' leaves that column DBNull in the row.
        For I As Integer = 0 To GridPartite.Rows.Count - 1
            Row = dbTable.NewRow
            If Not IsNothing(GridPartite.Rows(I).Cells(2).Value) Then
                Row("data") = GridPartite.Rows(I).Cells(2).Value.ToString
            End If
            ' When both client and principal are chosen, heading rows whose cell 2 reads
            ' "Cliente:" or "Mandante:" are left out: Continue For skips dbTable.Rows.Add, so the
            ' new row is discarded.
            If Not cbMan.Text = "" And Not cbCli.Text = "" Then
                If GridPartite.Rows(I).Cells(2).Value = "Cliente:" Or GridPartite.Rows(I).Cells(2).Value = "Mandante:" Then Continue For
            End If
            If Not IsNothing(GridPartite.Rows(I).Cells(3).Value) Then
                Row("Descrizione") = GridPartite.Rows(I).Cells(3).Value.ToString
            End If
            If Not IsNothing(GridPartite.Rows(I).Cells(4).Value) Then
                Row("Entrata") = GridPartite.Rows(I).Cells(4).Value.ToString
            End If
            If Not IsNothing(GridPartite.Rows(I).Cells(5).Value) Then
                Row("Uscita") = GridPartite.Rows(I).Cells(5).Value.ToString
            End If
            If Not IsNothing(GridPartite.Rows(I).Cells(6).Value) Then
                Row("Totale") = GridPartite.Rows(I).Cells(6).Value.ToString
            End If
            dbTable.Rows.Add(Row)
        Next
        dbDataSet.Tables.Add(dbTable)
        ' The layout must refer to its data source by the name "Array".
        myReport.RegisterData(dbDataSet.Tables(0), "Array")
        myTesto = myReport.FindObject("Text12")
        myTesto.Visible = True
        If RadioPerClienti.Checked = True Then
            myTesto.Text = NomeTitolare & " | PER CLIENTI"
        End If
        If RadioPerDitta.Checked = True Then
            myTesto.Text = NomeTitolare & " | PER DITTA MANDANTE "
        End If
        ' The steps below overwrite or extend the heading, so their order matters: a chosen client
        ' replaces the radio title. For example, client "A" with no principal gives "Cliente: A -
        ' Mandante: ", while principal "B" alone appends " - Mandante: B" to the radio title.
        If Not cbCli.Text = "" Then
            myTesto.Text = "Cliente: " & cbCli.Text
            myTesto.Visible = True
        End If
        If Not cbMan.Text = "" Or Not cbCli.Text = "" Then
            myTesto.Text = myTesto.Text & " - Mandante: " & cbMan.Text
        Else
            If cbMan.Text = "" Then
                myTesto.Visible = True
            End If
            If cbCli.Text = "" Then
                myTesto.Visible = True
            End If
        End If
        If Not cbAge.Text = "" Then
            ' The agent goes on a second line under whatever heading the earlier steps produced.
            myTesto.Text = myTesto.Text & vbCrLf & "Agente: " & cbAge.Text
        End If
        myReport.Show()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' CDate raises if the date box does not hold a valid date, including when it is empty.
        RicercaTuttiIMovimenti(txtIDMan.Text, CDate(txtDataDoc.Text), txtNumDoc.Text)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only invoice documents, whose type begins with "IN", trigger the search, and only when
        ' id, number and date are all filled. frmFattureM is hidden first, then both routines
        ' receive the same arguments.
        If Not txtIDMan.Text = "" And Not txtNumDoc.Text = "" And Not txtDataDoc.Text = "" And Mid(cbTipoDoc.Text, 1, 2) = "IN" Then
            If frmFattureM.Visible = True Then frmFattureM.Visible = False
            RicercaScadenzeFattura(txtIDMan.Text, CDate(txtDataDoc.Text), txtNumDoc.Text)
            RicercaScadenzeFattura2(txtIDMan.Text, CDate(txtDataDoc.Text), txtNumDoc.Text)
        End If
    End Sub

    Private Sub txtDataDoc_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDataDoc.LostFocus

        txtDescMov.Text = ""
        ' Only the first two characters of the type matter. An unknown prefix leaves the
        ' description empty, as it was cleared above. For example, type "NC" and number 7 give
        ' "NC. n. 7 del " followed by the date text as typed.
        If Mid(cbTipoDoc.Text, 1, 2) = "FA" Then
            txtDescMov.Text = "FA. n. " & txtNumDoc.Text & " del " & txtDataDoc.Text
        End If
        If Mid(cbTipoDoc.Text, 1, 2) = "FS" Then
            txtDescMov.Text = "FS. n. " & txtNumDoc.Text & " del " & txtDataDoc.Text
        End If
        If Mid(cbTipoDoc.Text, 1, 2) = "ND" Then
            txtDescMov.Text = "ND. n. " & txtNumDoc.Text & " del " & txtDataDoc.Text
        End If
        If Mid(cbTipoDoc.Text, 1, 2) = "IN" Then
            txtDescMov.Text = "IN. n. " & txtNumDoc.Text & " del " & txtDataDoc.Text
        End If
        If Mid(cbTipoDoc.Text, 1, 2) = "NC" Then
            txtDescMov.Text = "NC. n. " & txtNumDoc.Text & " del " & txtDataDoc.Text
        End If
        If Mid(cbTipoDoc.Text, 1, 2) = "AC" Then
            txtDescMov.Text = "AC. n. " & txtNumDoc.Text & " del " & txtDataDoc.Text
        End If
        ' CDate raises on non-empty text that is not a date, before the duplicate check runs.
        If Not txtDataDoc.Text = "" Then txtAnnoDoc.Text = CStr(Year(CDate(txtDataDoc.Text)))
        ' An empty txtIDMan skips the check; otherwise CInt requires it to hold an integer and
        ' raises. A duplicate only triggers a warning and refocuses the number; nothing is
        ' cleared or blocked here.
        If Not txtIDMan.Text = "" AndAlso ControllaDocumento(CInt(txtIDMan.Text), txtNumDoc.Text, txtDataDoc.Text, Mid(cbTipoDoc.Text, 1, 2)) = True Then
            MsgBox("ATTENZIONE!!! - Documento già presente in archivio.", MsgBoxStyle.Critical)
            txtNumDoc.Focus()
        End If

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Both bounds of the first date range are emptied; no search is rerun here.
        txtData1.Text = ""
        txtData2.Text = ""
    End Sub

    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Same as above for the second date range fields.
        txtDataS1.Text = ""
        txtDataS2.Text = ""
    End Sub
End Class
