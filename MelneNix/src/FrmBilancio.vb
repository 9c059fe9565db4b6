Imports ADODB

''' <summary>
''' Bilancio: the prima nota entries of a period (primanota) summed by voce di bilancio (tabvocibilancio), with
''' income, expenses and balance for each voce and for the whole period.
''' </summary>
Public Class FrmBilancio

    Private Sub FrmBilancio_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        AggiungiEventoFocus(Me)
        ' The default period runs from 1 January to 31 December of the current year.
        DateDal.Value = New Date(Now.Year, 1, 1)
        DateAl.Value = New Date(Now.Year, 12, 31)
        CaricaBilancio()
    End Sub

    ''' <summary>
    ''' The left join keeps entries whose idvb has no match in tabvocibilancio. Ifnull gives those a
    ''' blank voce, so they still count in the totals. Rows are grouped by idvb and sorted by the
    ''' voce name.
    ''' </summary>
    Public Sub CaricaBilancio()
        Try
            Dim cn As New Connection
            Dim rs As New Recordset
            Dim cmd As New Command
            Dim Entrate As Double = 0
            Dim Uscite As Double = 0
            GridBilancio.Rows.Clear()
            cn.Open(strConn)
            cmd.ActiveConnection = cn
            cmd.CommandText = "select ifnull(tabvocibilancio.descrizione, '') as voce, sum(primanota.entrate) as entrate, sum(primanota.uscite) as uscite " &
                "from primanota left join tabvocibilancio on primanota.idvb = tabvocibilancio.idvb " &
                "where primanota.data between ? and ? group by primanota.idvb order by voce"
            ' Both dates go as 10-character yyyy-MM-dd text. Between includes both ends, so
            ' entries dated on either day are counted.
            cmd.Parameters.Append(cmd.CreateParameter("dal", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 10, DateMySql(DateDal.Value)))
            cmd.Parameters.Append(cmd.CreateParameter("al", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 10, DateMySql(DateAl.Value)))
            rs.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Do While Not rs.EOF
                ' The balance of a row is income minus expenses. For example, 1200.5 in and 300
                ' out shows 900.50, with the separators of the current culture.
                GridBilancio.Rows.Add(rs("voce").Value.ToString, Format(rs("entrate").Value, "N2"), Format(rs("uscite").Value, "N2"), Format(rs("entrate").Value - rs("uscite").Value, "N2"))
                ' These running sums feed lblTotale, whose Saldo is computed the same way as each
                ' row's balance.
                Entrate = Entrate + rs("entrate").Value
                Uscite = Uscite + rs("uscite").Value
                rs.MoveNext()
            Loop
            rs.Close()
            cn.Close()
            lblTotale.Text = "Entrate: " & Format(Entrate, "N2") & "   Uscite: " & Format(Uscite, "N2") & "   Saldo: " & Format(Entrate - Uscite, "N2")
        Catch ex As Exception
            ' Any exception in the load ends up here as a message.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub cmdCerca_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCerca.Click
        ' Cerca reruns the query with the dates now in the pickers.
        CaricaBilancio()
    End Sub

    Private Sub cmdChiudi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub
End Class
