Imports ADODB

''' <summary>
''' A client's budget by steps (targets): for each principal of the client's targets of the year, the four steps
''' against what the client ordered (RadioButton1, ordini.imponibile by dataord) or was invoiced (RadioButton2,
''' fatture.F_imponibile by F_datafat) in the year, with the gap as in frmLista's month grid (frmLista.GrigliaMesi.vb): ((actual / step) - 1)
''' * 100, "0" when either is not positive.
''' </summary>
Public Class frmListaS
    ''' <summary>
    ''' IDScelto, Data1 and Data2 keep the last call's client and year bounds so the radio button
    ''' handler can reload the grid. IDScelto stays empty until TrovaBudgetMensile has run once.
    ''' </summary>
    Dim IDScelto As String, Data1 As String, Data2 As String

    ''' <summary>
    ''' Adds four grid rows (STEP 1 to STEP 4) for each target row of client ID for the year of d1.
    ''' Each row compares that step's amount with the client's total for the principal over the year
    ''' window. The optional parameters are not read in the body.
    ''' </summary>
    Public Sub TrovaBudgetMensile(ByVal ID As String, ByVal d1 As String, ByVal d2 As String, Optional ByVal formattivo As String = "", Optional ByVal RigaSelezionata As Integer = 0)
        ' Only the years of d1 and d2 are kept. Any d1 and d2 in the same year give the whole of
        ' that year, and the target year is taken from Data1 alone.
        IDScelto = ID : Data1 = "01/01/" & Year(d1) : Data2 = "31/12/" & Year(d2)
        Dim Cn As New ADODB.Connection, Cmd As New ADODB.Command
        ' Suff picks the step columns that match the chosen source: Imp01F to Imp04F for invoices,
        ' Imp01O to Imp04O for orders.
        Dim Suff As String = If(RadioButton2.Checked, "F", "O")
        Cn.Open(strConn)
        Cmd.ActiveConnection = Cn
        If RadioButton2.Checked Then
            Cmd.CommandText = "select targets.*, mandanti.ragsoc as ragsocM, (select sum(F_imponibile) from fatture where F_codcli = targets.codcli and F_codman = targets.codman and F_datafat between ? and ?) as importo "
        Else
            Cmd.CommandText = "select targets.*, mandanti.ragsoc as ragsocM, (select sum(imponibile) from ordini where ordini.codcli = targets.codcli and ordini.codman = targets.codman and dataord between ? and ?) as importo "
        End If
        ' The left join keeps targets whose principal has no mandanti row. ragsocM is then null
        ' and shows as an empty name.
        Cmd.CommandText &= "from targets left join mandanti on targets.codman = mandanti.codman where targets.codcli = ? and targets.periodo = ? order by mandanti.ragsoc"
        ' ADODB binds these by position to the ? marks, so the append order must stay d1, d2 (the
        ' subquery), then client, then year.
        Cmd.Parameters.Append(Cmd.CreateParameter("d1", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 10, DateMySql(Data1)))
        Cmd.Parameters.Append(Cmd.CreateParameter("d2", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 10, DateMySql(Data2)))
        Cmd.Parameters.Append(Cmd.CreateParameter("cli", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, 4, CInt(ID)))
        Cmd.Parameters.Append(Cmd.CreateParameter("anno", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, 4, Year(Data1)))
        Dim rs As ADODB.Recordset = Cmd.Execute()
        Label1.Text = "Budget a STEP - " & TrovaNomedaID("clienti", ID) & " - " & Year(Data1)
        GridListaOrdini.Rows.Clear()
        Do While Not rs.EOF
            Dim Importo As Double = If(IsDBNull(rs.Fields("importo").Value), 0, rs.Fields("importo").Value)
            For s = 1 To 4
                Dim Budget As Double = If(IsDBNull(rs.Fields("Imp0" & s & Suff).Value), 0, rs.Fields("Imp0" & s & Suff).Value)
                ' Scosto is a String, so the Integer 0 becomes "0" with no percent sign.
                Dim Scosto As String = 0
                ' Importo 1200 against step 1000 gives (1.2 - 1) * 100 = 20, so "20%". Importo 800
                ' gives "-20%".
                If Importo > 0 And Budget > 0 Then Scosto = CInt(((Importo / Budget) - 1) * 100) & "%"
                GridListaOrdini.Rows.Add(rs.Fields("ragsocM").Value.ToString, "STEP " & s, Format(Budget, "N2"), Format(Importo, "N2"), Scosto)
                ' Importo 1200 against steps 1000 and 1500 colours only the STEP 1 row. A zero
                ' step is never coloured.
                If Importo >= Budget And Budget > 0 Then GridListaOrdini.Rows(GridListaOrdini.RowCount - 1).DefaultCellStyle.BackColor = Color.Aquamarine
            Next
            rs.MoveNext()
        Loop
        rs.Close()
        Cn.Close()
    End Sub

    ''' <summary>
    ''' Only RadioButton1's change is handled. The reload reads RadioButton2.Checked to choose
    ''' orders or invoices, and gets back the stored year bounds.
    ''' </summary>
    Private Sub RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton1.CheckedChanged
        If IDScelto <> "" Then TrovaBudgetMensile(IDScelto, Data1, Data2)
    End Sub

    Private Sub cmdChiudi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub
End Class
