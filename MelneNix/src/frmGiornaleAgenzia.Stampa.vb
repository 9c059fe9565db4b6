' Prints the order grid's monthly figures through a FastReport template and adjusts how that grid
' sorts and takes typed input. The print handler copies every grid row into a fresh DataTable,
' registers it with the report and opens the preview. Whether the agent combo is empty decides
' both the template and whether four extra text objects are shown. The remaining routines open
' their own ADO connection with strConn, run one query on the Partite or fattprovpag1 tables and
' close it again, and three validating handlers share one numeric check.
Imports FastReport
Imports ADODB

Partial Public Class frmGiornaleAgenzia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the report data from what the grid currently shows, not from the database, so any
    ''' edits or sorting made in the grid are what gets printed.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        ' With no rows the report is never loaded, so an empty printout is not possible.
        If GridOrdini.Rows.Count = 0 Then
            MsgBox("L'elenco è vuoto", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' A non-empty agent combo selects velinaturaAg.frx; otherwise velinatura.frx is used. Both
        ' are read from the report folder under the program's startup directory.
        Dim report As New FastReport.Report
        If cbAgente.Text <> "" Then
            report.Load(Application.StartupPath & "\report\velinaturaAg.frx")
        Else
            report.Load(Application.StartupPath & "\report\velinatura.frx")
        End If
        Dim MyDataSet As New DataSet
        Dim MyDataTable As New DataTable
        Dim Dr As DataRow
        Dim Col As DataColumn
        Dim Col1 As DataColumn
        Dim Col2 As DataColumn
        Dim Col3 As DataColumn
        Dim Col4 As DataColumn
        Dim Col5 As DataColumn
        Dim Col6 As DataColumn
        Dim Col7 As DataColumn
        Dim Col8 As DataColumn
        Dim Col9 As DataColumn
        Dim Col10 As DataColumn
        Dim Col11 As DataColumn
        Dim Col12 As DataColumn
        Dim Col13 As DataColumn

        ' All fourteen columns are strings, so the report receives each cell's ToString text
        ' rather than a number. For example, a Double of 1234.5 arrives as "1234,5" under an
        ' Italian culture.
        Col = New DataColumn("Nome", Type.GetType("System.String"))
        Col1 = New DataColumn("Gennaio", Type.GetType("System.String"))
        Col2 = New DataColumn("Febbraio", Type.GetType("System.String"))
        Col3 = New DataColumn("Marzo", Type.GetType("System.String"))
        Col4 = New DataColumn("Aprile", Type.GetType("System.String"))
        Col5 = New DataColumn("Maggio", Type.GetType("System.String"))
        Col6 = New DataColumn("Giugno", Type.GetType("System.String"))
        Col7 = New DataColumn("Luglio", Type.GetType("System.String"))
        Col8 = New DataColumn("Agosto", Type.GetType("System.String"))
        Col9 = New DataColumn("Settembre", Type.GetType("System.String"))
        Col10 = New DataColumn("Ottobre", Type.GetType("System.String"))
        Col11 = New DataColumn("Novembre", Type.GetType("System.String"))
        Col12 = New DataColumn("Dicembre", Type.GetType("System.String"))
        Col13 = New DataColumn("Totale", Type.GetType("System.String"))


        MyDataTable.Columns.Add(Col)
        MyDataTable.Columns.Add(Col1)
        MyDataTable.Columns.Add(Col2)
        MyDataTable.Columns.Add(Col3)
        MyDataTable.Columns.Add(Col4)
        MyDataTable.Columns.Add(Col5)
        MyDataTable.Columns.Add(Col6)
        MyDataTable.Columns.Add(Col7)
        MyDataTable.Columns.Add(Col8)
        MyDataTable.Columns.Add(Col9)
        MyDataTable.Columns.Add(Col10)
        MyDataTable.Columns.Add(Col11)
        MyDataTable.Columns.Add(Col12)
        MyDataTable.Columns.Add(Col13)
        For i As Integer = 0 To GridOrdini.Rows.Count - 1
            Dr = MyDataTable.NewRow
            ' Grid cell 0 (the code) is never printed; cells 1 to 14 are the name, the twelve months and
            ' the total. A cell holding Nothing leaves its field null rather than empty.
            If Not IsNothing(GridOrdini.Rows(i).Cells(1).Value) Then Dr("Nome") = GridOrdini.Rows(i).Cells(1).Value.ToString
            If Not IsNothing(GridOrdini.Rows(i).Cells(2).Value) Then Dr("Gennaio") = GridOrdini.Rows(i).Cells(2).Value.ToString
            If Not IsNothing(GridOrdini.Rows(i).Cells(3).Value) Then Dr("Febbraio") = GridOrdini.Rows(i).Cells(3).Value.ToString
            If Not IsNothing(GridOrdini.Rows(i).Cells(4).Value) Then Dr("Marzo") = GridOrdini.Rows(i).Cells(4).Value.ToString
            If Not IsNothing(GridOrdini.Rows(i).Cells(5).Value) Then Dr("Aprile") = GridOrdini.Rows(i).Cells(5).Value.ToString
            If Not IsNothing(GridOrdini.Rows(i).Cells(6).Value) Then Dr("Maggio") = GridOrdini.Rows(i).Cells(6).Value.ToString
            If Not IsNothing(GridOrdini.Rows(i).Cells(7).Value) Then Dr("Giugno") = GridOrdini.Rows(i).Cells(7).Value.ToString
            If Not IsNothing(GridOrdini.Rows(i).Cells(8).Value) Then Dr("Luglio") = GridOrdini.Rows(i).Cells(8).Value.ToString
            If Not IsNothing(GridOrdini.Rows(i).Cells(9).Value) Then Dr("Agosto") = GridOrdini.Rows(i).Cells(9).Value.ToString
            If Not IsNothing(GridOrdini.Rows(i).Cells(10).Value) Then Dr("Settembre") = GridOrdini.Rows(i).Cells(10).Value.ToString
            If Not IsNothing(GridOrdini.Rows(i).Cells(11).Value) Then Dr("Ottobre") = GridOrdini.Rows(i).Cells(11).Value.ToString
            If Not IsNothing(GridOrdini.Rows(i).Cells(12).Value) Then Dr("Novembre") = GridOrdini.Rows(i).Cells(12).Value.ToString
            If Not IsNothing(GridOrdini.Rows(i).Cells(13).Value) Then Dr("Dicembre") = GridOrdini.Rows(i).Cells(13).Value.ToString
            If Not IsNothing(GridOrdini.Rows(i).Cells(14).Value) Then Dr("Totale") = GridOrdini.Rows(i).Cells(14).Value.ToString
            MyDataTable.Rows.Add(Dr)
        Next
        MyDataSet.Tables.Add(MyDataTable)
        ' The report templates must bind to a data source named "Array"; renaming it here breaks
        ' the binding.
        report.RegisterData(MyDataSet.Tables(0), "Array")
        ' Only the template without an agent gets the four extra text objects. TextA receives the
        ' grand total from lblTot1. If any of these objects is missing from velinatura.frx, the
        ' cast yields Nothing and setting Visible throws.
        If cbAgente.Text = "" Then
            Dim textobj As TextObject = CType(report.FindObject("TextA"), TextObject)
            textobj.Visible = True
            textobj.Text = lblTot1.Text
            Dim textobj2 As TextObject = CType(report.FindObject("TextC"), TextObject)
            textobj2.Visible = True
            Dim textobj3 As TextObject = CType(report.FindObject("TextB"), TextObject)
            textobj3.Visible = True
            Dim textobj4 As TextObject = CType(report.FindObject("TextD"), TextObject)
            textobj4.Visible = True
        End If
        ' Show opens the report preview window.
        report.Show()
    End Sub
    ''' <summary>
    ''' Sorts column 0 numerically instead of as text, so "9" sorts before "10". Every cell in that
    ''' column must hold text that Double.Parse accepts in the current culture, or the sort throws.
    ''' Every other column is left to the grid's default comparison because Handled stays False.
    ''' </summary>
    Private Sub GridOrdini_SortCompare(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewSortCompareEventArgs) Handles GridOrdini.SortCompare
        If e.Column.Index = 0 Then
            e.SortResult = Double.Parse(e.CellValue1.ToString()).CompareTo(Double.Parse(e.CellValue2.ToString()))
            e.Handled = True
        End If
    End Sub
    Private Sub GridOrdini_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GridOrdini.KeyPress
        ' Turns a typed period into a comma, the decimal separator that culture-aware parsing such
        ' as Double.Parse expects under an Italian culture.
        If e.KeyChar = "."c Then
            e.KeyChar = ","c
        End If

    End Sub
    ''' <summary>
    ''' The grid's own KeyPress does not see keys typed into a cell editor, so the handler is
    ''' attached to the editing control each time editing starts. The editing control can be reused
    ''' from cell to cell. Removing the handler first keeps it attached only once, and RemoveHandler
    ''' does nothing when the handler is not yet attached.
    ''' </summary>
    Private Sub GridOrdini_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles GridOrdini.EditingControlShowing
        RemoveHandler e.Control.KeyPress, AddressOf GridOrdini_KeyPress
        AddHandler e.Control.KeyPress, AddressOf GridOrdini_KeyPress
    End Sub


    Private Sub TrovaDataUltimaScadenza(ByVal numfat As String, ByVal datafat As String, ByVal codman As Integer)
        Dim Conn As Connection = New Connection
        Dim Rec As Recordset = New Recordset
        Dim strSql As String = ""

        Conn.ConnectionString = strConn
        Conn.Open()

        ' Backslashes and single quotes in the invoice number are doubled so they stay literal
        ' inside the quoted SQL value. The date is passed through Module1.DateMySql before being
        ' quoted. Max returns a single row even when no row matches.
        strSql = "SELECT Max(datasca) as scadenza FROM Partite WHERE NumFat = '" & Replace(Replace(numfat, "\", "\\"), "'", "''") & "' AND datafat = '" & Module1.DateMySql(datafat) & "' AND codman = " & codman & ""
        Rec.Open(strSql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If Not Rec.EOF Then
        End If
        Rec.Close()
        Conn.Close()

    End Sub

    Private Sub TrovaInFattProv1(ByVal numdoc As String, ByVal datadoc As String)
        Dim Conn As Connection = New Connection
        Dim Rec As Recordset = New Recordset
        Dim strSql As String = ""

        Conn.ConnectionString = strConn
        Conn.Open()

        ' The document number is escaped the same way as in TrovaDataUltimaScadenza, and the query
        ' matches on both number and date.
        strSql = "select * from fattprovpag1 where numfat = '" & Replace(Replace(numdoc, "\", "\\"), "'", "''") & "' and datafat = '" & Module1.DateMySql(datadoc) & "' "
        Rec.Open(strSql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Dim ImpoModf As Double = 0
        Dim ImpoModi As Double = 0
        Dim ImpoFrn As Double = 0
        Dim ImpoSt As Double = 0
        Dim ImpoPr As Double = 0
        Dim ImpoPrI As Double = 0
        Dim ImpoPr1 As Double = 0
        Dim ImpoPr1I As Double = 0
        Dim ImpoProv As Double = 0
        Dim ImpoProvI As Double = 0
        Dim ImpoProvStr As Double = 0
        Dim ImpoStI As Double = 0
        Dim ImpoProvExp As Double = 0
        Dim Perc2T As Double = 0
        Dim Imp2T As Double = 0
        Dim Perc3T As Double = 0
        Dim Imp3T As Double = 0
        Dim ImpoProvEnasarco As Double = 0
        Dim ImpoProvEnasarcoI As Double = 0
        Dim ImpoENPAIA As Double = 0
        Dim ImpoContr As Double = 0
        Dim ImpoIVA As Double = 0
        Dim ImpoDoc As Double = 0
        Dim MontanteProvvigionabile As Double = 0
        Dim ScontoSuIntermediazione As Double = 0
        Dim MontanteImponibile As Double = 0
        Dim ImponibileATT As Double = 0
        Dim Perc4T As Double = 0
        Dim Imp4T As Double = 0
        Dim Perc5T As Double = 0
        Dim Imp5T As Double = 0
        Dim TotDaPagare As Double = 0
        Dim ImportoContributo As Double = 0
        Dim Detrazione1 As Double = 0
        Dim Detrazione2 As Double = 0
        Dim ImpoRitenuta As Double = 0

        Rec.Close()
        Conn.Close()

    End Sub

    ''' <summary>
    ''' These three handlers have identical bodies, each passing the sender to VerNumeric2 with True
    ''' and 2, so any change to the check must be repeated in all three.
    ''' </summary>
    Private Sub TextBox1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Call VerNumeric2(sender, True, 2)
    End Sub
    Private Sub TextBox13_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Call VerNumeric2(sender, True, 2)
    End Sub

    Private Sub TextBox25_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Call VerNumeric2(sender, True, 2)
    End Sub
End Class
