Imports ADODB

''' <summary>
''' Consuntivo su ordinato: the orders of a period (ordini, by DataOrd) summed by mandante, optionally for one
''' agent: number of orders, taxable amount and total. An agent operator sees only his own orders.
''' </summary>
Public Class frmConsuntivoO

    ''' <summary>
    ''' Sets the default period to the whole current year. For an operator of type "Ag" it locks the
    ''' agent combo on his own agent, so CaricaConsuntivo always filters on that agent.
    ''' </summary>
    Private Sub frmConsuntivoO_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        AggiungiEventoFocus(Me)
        DateDal.Value = New Date(Now.Year, 1, 1)
        DateAl.Value = New Date(Now.Year, 12, 31)
        cbAgente.DataSource = TabellaAgenti
        cbAgente.DisplayMember = "RagSoc"
        cbAgente.ValueMember = "codage"
        ' Binding a DataSource selects the first row. Resetting the index to -1 leaves the combo
        ' empty, and CaricaConsuntivo reads empty text as no agent filter.
        cbAgente.SelectedIndex = -1
        If TipoOperatore = "Ag" Then
            cbAgente.SelectedValue = IDAgente
            cbAgente.Enabled = False
        End If
    End Sub

    Public Sub CaricaConsuntivo()
        Try
            Dim cn As New Connection
            Dim rs As New Recordset
            Dim cmd As New Command
            Dim Imponibile As Double = 0
            GridConsuntivo.Rows.Clear()
            cn.Open(strConn)
            cmd.ActiveConnection = cn
            ' The left join keeps orders whose codman has no row in mandanti. They are summed
            ' under an empty mandante name.
            cmd.CommandText = "select ifnull(mandanti.ragsoc, '') as mandante, count(*) as nordini, sum(ordini.imponibile) as imponibile, sum(ordini.totaleord) as totale " &
                "from ordini left join mandanti on ordini.codman = mandanti.codman where ordini.DataOrd between ? and ? "
            ' The parameters are positional and follow the order of the ? marks: the two dates
            ' first, then the agent.
            cmd.Parameters.Append(cmd.CreateParameter("dal", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 10, DateMySql(DateDal.Value)))
            cmd.Parameters.Append(cmd.CreateParameter("al", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 10, DateMySql(DateAl.Value)))
            ' The agent clause goes after "between ? and ?" and before the group by, so its
            ' parameter has to be appended third.
            If cbAgente.Text <> "" Then
                cmd.CommandText &= "and ordini.codage = ? "
                cmd.Parameters.Append(cmd.CreateParameter("age", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, 0, CInt(cbAgente.SelectedValue)))
            End If
            cmd.CommandText &= "group by ordini.codman order by mandante"
            rs.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.EOF Then MsgBox("ATTENZIONE ! - Nessun ordine trovato.", vbInformation)
            Do While Not rs.EOF
                GridConsuntivo.Rows.Add(rs("mandante").Value.ToString, rs("nordini").Value.ToString, Format(rs("imponibile").Value, "N2"), Format(rs("totale").Value, "N2"))
                ' IsNumeric skips a DBNull sum, so a group with no imponibile still shows a row
                ' but adds nothing to the total. For example, groups of 100 and 250.5 give 350.5.
                If IsNumeric(rs("imponibile").Value) Then Imponibile = Imponibile + rs("imponibile").Value
                rs.MoveNext()
            Loop
            rs.Close()
            cn.Close()
            lblTotale.Text = "Totale Imponibile Ordinato: " & Format(Imponibile, "N2")
        Catch ex As Exception
            ' Any failure is only reported. The grid keeps the rows already added, and lblTotale
            ' keeps its previous text.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub cmdCerca_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCerca.Click
        CaricaConsuntivo()
    End Sub

    Private Sub cmdChiudi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub
End Class
