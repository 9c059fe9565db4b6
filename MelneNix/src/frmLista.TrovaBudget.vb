Partial Public Class frmLista
    Inherits Form

    ''' <summary>
    ''' Fills DataGridBudgetO with one row per target of an agent or customer: quarterly targets
    ''' against orders or invoices, with differences and percentages. It then charts one selected
    ''' row. FormAttivo chooses agent, customer or principal mode, and RigaSelezionata chooses the
    ''' row to chart.
    ''' </summary>
    Sub TrovaBudget(ByVal IDCliente As String, ByVal data1 As String, ByVal data2 As String, Optional FormAttivo As String = "", Optional RigaSelezionata As Integer = 0)
        ' Principal mode is handled entirely by TrovaBudgetM. Only the hiding of the panels at the
        ' end runs for both modes.
        If FormAttivo = "Mandanti" Then
            ' Principal mode hands off with the caller's raw IDCliente and date strings, before
            ' the Val and year normalising done in the other branch. It always passes 0 as the row
            ' argument, whatever RigaSelezionata holds.
            Call TrovaBudgetM(IDCliente, data1, data2, "Mandanti", 0)
            ' The form is shown after TrovaBudgetM returns. The panel hiding at the end of this
            ' method then runs for this mode as well.
            Me.Show()
        Else
            ' Label2 still holds the caption written by a previous run at the customer line below.
            ' If it names a customer, customer mode wins over the FormAttivo passed in.
            If InStr(Label2.Text, "CLIENTE") Then FormAttivo = "Clienti"
            ' The id is spliced into SQL unquoted as a number. Val keeps only the leading numeric
            ' part, so "00042abc" becomes "42", and text with no leading digits becomes "0".
            IDCliente = CStr(Val(IDCliente))
            ' One connection serves every recordset opened in this method. It is opened inside the
            ' Try below and closed in its Finally, so an exception from any query still releases
            ' it.
            Dim cn2 As New ADODB.Connection
            ' rs2 holds the single aggregate row for the principal being processed. The same
            ' object is reopened for each target row of rsman, which is why its state is checked
            ' before every Open.
            Dim rs2 As New ADODB.Recordset
            ' Rebuilt on every pass of the outer loop, starting from the SELECT list chosen by the
            ' radio buttons.
            Dim strSQLTotale As String = ""
            ' Stays empty when neither radio button is checked. Both radio lines assign it rather
            ' than append to it, so at most one date condition is present.
            Dim Condizionedata As String = ""
            Dim strSQLTotaleO As String = ""
            ' rsman drives the outer loop, one pass per target row found for the agent or
            ' customer. Its field 1 keys each per-principal query built inside the loop.
            Dim rsman As New ADODB.Recordset
            ' data1i and data2i hold the bounds of the quarter being summed. Each quarter query
            ' sets them just before use.
            Dim data1i As String
            Dim data2i As String

            ' A supplied data1 or data2 contributes only its year, and day and month are
            ' discarded. An empty data1 means the current year, whatever data2 holds.
            If data1 = "" Then
                ' No start date means the whole current calendar year, from 1 January to 31
                ' December, before the quarter check boxes narrow it. Whatever data2 holds is
                ' ignored in this branch.
                data1 = "01/01/" & Now.Year
                data2 = "31/12/" & Now.Year
            Else
                ' Year() first converts the string to a Date under the current culture, so text
                ' that is not a date throws here, before the Try, and no connection is opened.
                ' Example: "15/03/Y" and "10/05/Y" become "01/01/Y" and "31/12/Y".
                data1 = "01/01/" & Year(data1)
                ' data2 must also be a date here: with data1 set and data2 empty, this conversion
                ' throws.
                data2 = "31/12/" & Year(data2)
            End If
            ' The form is shown before any query runs, so it is on screen while the budget is
            ' computed.
            Me.Show()
            ' The boxes are tested in order and each later checked box overwrites the end date, so
            ' the highest checked quarter sets the end, and the start is always 1 January.
            ' Example: boxes 1 and 3 checked give 01/01 to 30/09. With none checked, the full year
            ' from above is kept.
            If CheckBox1.Checked = True Then
                data1 = "01/01/" & Year(data1)
                data2 = "31/03/" & Year(data2)
            End If
            If CheckBox2.Checked = True Then
                data1 = "01/01/" & Year(data1)
                data2 = "30/06/" & Year(data2)
            End If
            If CheckBox3.Checked = True Then
                data1 = "01/01/" & Year(data1)
                data2 = "30/09/" & Year(data2)
            End If
            ' With box 4 checked, the range is the full year again, whichever other boxes are also
            ' checked.
            If CheckBox4.Checked = True Then
                data1 = "01/01/" & Year(data1)
                data2 = "31/12/" & Year(data2)
            End If
            ' The date filter sits in the WHERE clause on a LEFT JOINed column, so target rows
            ' with no order or invoice in the range are dropped. The later NULL checks rely on
            ' this to detect "no match". If neither radio button is checked, no date filter is
            ' added.
            If RadioButton1.Checked = True Then Condizionedata = " AND ordini.dataord between '" & DateMySql(data1) & "' AND '" & DateMySql(data2) & "'"
            ' Invoice mode filters on the invoice date F_datafat. DateMySql converts the day-first
            ' strings built above before they are quoted.
            If RadioButton2.Checked = True Then Condizionedata = " AND fatture.F_datafat between '" & DateMySql(data1) & "' AND '" & DateMySql(data2) & "'"
            ' The Try has no Catch. Any error in the queries or while filling the grid and chart
            ' leaves the method once the Finally has closed what is open, and then the panels at
            ' the end of the method are not hidden.
            Try
            cn2.ConnectionString = strConn                        'ConnectionString
            ' The open happens inside the Try, so a failed open also goes through the Finally,
            ' where each State check skips the objects that never opened.
            cn2.Open()
            ' Switches the form to the budget view before any row is loaded. The budget grid,
            ' GroupBox6 and Button2 are shown, and the other group boxes, NB and the total label
            ' are hidden.
            DataGridBudgetO.Visible = True
            ' The grid is rebuilt from scratch on every call.
            DataGridBudgetO.Rows.Clear()
            GroupBox2.Visible = False
            GroupBox4.Visible = False
            GroupBox5.Visible = False
            GroupBox6.Visible = True
            Button2.Visible = True
            NB.Visible = False
            lblTot1.Visible = False

            ' Windows Forms applies a header cell's BackColor only when EnableHeadersVisualStyles
            ' is False. Without this line, the colours set below are not shown.
            DataGridBudgetO.EnableHeadersVisualStyles = False
            ' Green marks the range total in column 9 and the quarterly percentages in columns 11,
            ' 13, 15 and 17. Yellow marks the annual target, the remaining amount and the overall
            ' percentage in columns 18 to 20.
            DataGridBudgetO.Columns(9).HeaderCell.Style.BackColor = Color.LimeGreen
            DataGridBudgetO.Columns(11).HeaderCell.Style.BackColor = Color.LimeGreen
            DataGridBudgetO.Columns(13).HeaderCell.Style.BackColor = Color.LimeGreen
            DataGridBudgetO.Columns(15).HeaderCell.Style.BackColor = Color.LimeGreen
            DataGridBudgetO.Columns(17).HeaderCell.Style.BackColor = Color.LimeGreen
            DataGridBudgetO.Columns(18).HeaderCell.Style.BackColor = Color.Yellow
            DataGridBudgetO.Columns(19).HeaderCell.Style.BackColor = Color.Yellow
            DataGridBudgetO.Columns(20).HeaderCell.Style.BackColor = Color.Yellow
            ' Header captions follow the mode, so the same columns show either invoiced or ordered
            ' amounts.
            If RadioButton2.Checked = True Then
                ' With neither radio button checked, both caption blocks are skipped and the
                ' headers keep whatever the last run wrote.
                DataGridBudgetO.Columns(9).HeaderCell.Value = "FATTURATO AD OGGI"
                DataGridBudgetO.Columns(21).HeaderCell.Value = "FATTURATO I TRIM."
                DataGridBudgetO.Columns(22).HeaderCell.Value = "FATTURATO II TRIM."
                DataGridBudgetO.Columns(23).HeaderCell.Value = "FATTURATO III TRIM."
                DataGridBudgetO.Columns(24).HeaderCell.Value = "FATTURATO IV TRIM."

            End If
            If RadioButton1.Checked = True Then
                DataGridBudgetO.Columns(9).HeaderCell.Value = "ORDINATO AD OGGI"
                DataGridBudgetO.Columns(21).HeaderCell.Value = "ORDINATO I TRIM."
                DataGridBudgetO.Columns(22).HeaderCell.Value = "ORDINATO II TRIM."
                DataGridBudgetO.Columns(23).HeaderCell.Value = "ORDINATO III TRIM."
                DataGridBudgetO.Columns(24).HeaderCell.Value = "ORDINATO IV TRIM."
            End If
            ' Agent-level targets are the rows with no customer (codcli IS NULL), while customer
            ' mode takes every target row of that customer. With any other FormAttivo the query
            ' text stays empty.
            If FormAttivo = "Agenti" Then
                ' IDCliente is numeric text after the Val step, so it is spliced bare. Input with
                ' no leading digits therefore selects agent code 0.
                strSQLTotaleO = "SELECT target.* FROM target WHERE idriga > 0 AND target.codage = " & IDCliente & " AND codcli IS NULL ORDER BY codman"
            End If
            If FormAttivo = "Clienti" Then
                ' A customer's target rows are taken whatever agent they carry, while the agent
                ' query excludes every row that names a customer.
                strSQLTotaleO = "SELECT target.* FROM target WHERE idriga > 0 AND target.codcli = " & IDCliente & " ORDER BY codman"
            End If
            ' Each target row found here drives its own aggregate query, filtered by its field 1
            ' compared with target.codman.
            rsman.Open(strSQLTotaleO, cn2, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Each pass ends at the Successivo label with rsman.MoveNext. This holds whether the
            ' pass added a row or left through one of the GoTo Successivo jumps, so every jump
            ' still moves on to the next target row.
            Do While Not rsman.EOF
                If RadioButton1.Checked = True Then
                    ' The names are aliased ragsocM, ragsocC and ragsocA because the three joined
                    ' tables share the column ragsoc. Later code reads the names by these aliases
                    ' and reads the target values by position in target.*.
                    strSQLTotale = "SELECT target.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(ordini.imponibile) as totaleordini "
                End If
                If RadioButton2.Checked = True Then
                    ' Invoice mode sums F_imponibile under the same alias, totaleordini, so the
                    ' code after the query reads one field name in both modes.
                    strSQLTotale = "SELECT target.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(fatture.F_imponibile) as totaleordini "
                End If
                strSQLTotale = strSQLTotale & "FROM target "
                ' The principals join is present in both modes. It supplies ragsocM, the name
                ' written to grid column 0 and later used to look up the principal's id.
                strSQLTotale = strSQLTotale & "LEFT JOIN mandanti ON target.codman = mandanti.codman "
                If RadioButton1.Checked = True Then
                    If FormAttivo = "Agenti" Then
                        strSQLTotale = strSQLTotale & "LEFT JOIN clienti ON target.codcli = clienti.codcli "
                        strSQLTotale = strSQLTotale & "LEFT JOIN agenti ON target.codage = agenti.codage "
                        ' Orders are matched on agent and principal only, so an agent's total
                        ' covers all of that agent's orders for the principal, across every
                        ' customer.
                        strSQLTotale = strSQLTotale & "LEFT JOIN ordini ON target.codage = ordini.codage AND ordini.codman = target.codman "
                        ' The codcli IS NULL condition repeats the rsman filter, so only
                        ' agent-level target rows for this principal take part in the sum.
                        strSQLTotale = strSQLTotale & "WHERE idriga >0 " & Condizionedata & " AND target.codage = " & IDCliente & " AND target.codman = " & rsman.Fields(1).Value & " AND target.codcli IS NULL "
                    End If
                    If FormAttivo = "Clienti" Then
                        strSQLTotale = strSQLTotale & "LEFT JOIN clienti ON target.codcli = clienti.codcli "
                        strSQLTotale = strSQLTotale & "LEFT JOIN agenti ON target.codage = agenti.codage "
                        ' Customer orders are matched on customer and principal, so the customer's
                        ' total includes orders for this principal placed under any agent.
                        strSQLTotale = strSQLTotale & "LEFT JOIN ordini ON target.codcli = ordini.codcli AND ordini.codman = target.codman "
                        ' There is no codcli IS NULL condition here: every target row of this
                        ' customer for this principal takes part.
                        strSQLTotale = strSQLTotale & "WHERE idriga >0 " & Condizionedata & " AND target.codcli = " & IDCliente & " AND target.codman = " & rsman.Fields(1).Value & " "
                    End If
                End If
                If RadioButton2.Checked = True Then
                    If FormAttivo = "Agenti" Then
                        strSQLTotale = strSQLTotale & "LEFT JOIN clienti ON target.codcli = clienti.codcli "
                        strSQLTotale = strSQLTotale & "LEFT JOIN agenti ON target.codage = agenti.codage "
                        ' Invoices are matched through F_codage and F_codman, the invoice table's
                        ' agent and principal columns, in the same way as the order join.
                        strSQLTotale = strSQLTotale & "LEFT JOIN fatture ON target.codage = fatture.F_codage AND fatture.F_codman = target.codman "
                        strSQLTotale = strSQLTotale & "WHERE idriga >0 " & Condizionedata & " AND target.codage = " & IDCliente & " AND target.codman = " & rsman.Fields(1).Value & " AND target.codcli IS NULL "
                    End If
                    If FormAttivo = "Clienti" Then
                        strSQLTotale = strSQLTotale & "LEFT JOIN clienti ON target.codcli = clienti.codcli "
                        strSQLTotale = strSQLTotale & "LEFT JOIN agenti ON target.codage = agenti.codage "
                        ' Customer invoices are matched through F_codcli and F_codman, in the same
                        ' way as the customer order join.
                        strSQLTotale = strSQLTotale & "LEFT JOIN fatture ON target.codcli = fatture.F_codcli AND fatture.F_codman = target.codman "
                        strSQLTotale = strSQLTotale & "WHERE idriga >0 " & Condizionedata & " AND target.codcli = " & IDCliente & " AND target.codman = " & rsman.Fields(1).Value & " "
                    End If
                End If
                ' cmdCerca picks its search by Label1's text, so this caption sends the next Cerca
                ' click to the budget branch. It is written only inside the loop, so when rsman
                ' finds no target rows, Label1 keeps its old caption.
                Label1.Text = "BUDGET su Ordinato e Fatturato"
                ' The query returns a single aggregate row, so this ordering does not change what
                ' is read.
                strSQLTotale = strSQLTotale & "ORDER BY data,idriga desc, mandanti.ragsoc "
                ' rs2 is reused for every principal, so it is closed first if it is still open
                ' from the previous pass.
                If rs2.State = ADODB.ObjectStateEnum.adStateOpen Then rs2.Close()
                ' Every recordset in this method is only read. No field is written back through
                ' the optimistic, dynamic cursor requested here.
                rs2.Open(strSQLTotale, cn2, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' Read from the single aggregate row right after opening. In customer mode, the
                ' name is not checked for NULL here.
                If FormAttivo = "Clienti" Then Label2.Text = "CLIENTE : " & rs2.Fields("ragsocC").Value
                ' Customer mode has no such name check. For customers, the NULL test on field 0
                ' inside the loop below is what catches an empty result.
                If FormAttivo = "Agenti" Then
                    ' In agent mode a NULL agent name means the one aggregate row matched nothing.
                    ' The chart is cleared and hidden, and the next principal is taken.
                    If IsDBNull(rs2.Fields("ragsocA").Value) Then
                        ' One message box appears for each principal without a match, so several
                        ' empty principals give several dialogs in a row.
                        MsgBox("ATTENZIONE ! - Nessuna corrispondenza trovata.", vbCritical)
                        Chart1.Series("Target").Points.Clear()
                        ' This uses the same rename recovery as the Try after the loop. After an
                        ' invoice run the series is called "Fatturato", so clearing "Ordinato"
                        ' throws and the catch clears the renamed series instead.
                        Try
                            Chart1.Series("Ordinato").Points.Clear()
                        Catch ex As Exception
                            Chart1.Series("Fatturato").Points.Clear()
                        End Try
                        ' The chart stays hidden for the rest of this call, even if a later
                        ' principal fills the grid. cmdCerca makes it visible again before its
                        ' next budget search.
                        If Chart1.Visible = True Then
                            Chart1.Visible = False
                            GroupPerc.Visible = False
                        End If
                        ' Leaving here skips the NULL, zero-target and quarter steps below, and
                        ' Label2 keeps its caption from an earlier principal or run.
                        GoTo Successivo
                    Else
                        ' The start of this method looks only for "CLIENTE" in Label2, so this
                        ' agent caption does not change the mode of the next call.
                        Label2.Text = "AGENTE : " & rs2.Fields("ragsocA").Value
                    End If
                End If
                ' Writes the normalised id back, so "00042abc" typed in the box shows "42"
                ' afterwards. The next Cerca click then searches with that value.
                txtIDCli.Text = IDCliente
                Dim totalefat As String = ""
                Dim sommatotali As Double = 0
                ' With the single-row aggregate, this body runs once per principal. The quarter
                ' totals below are fetched by separate queries per quarter.
                Do While Not rs2.EOF
                    ' Declared inside the loop, so each aggregate row starts from 0.
                    Dim ictotor As Double = 0
                    ' ictotor is the actual total over the selected range. A NULL sum (no rows)
                    ' counts as 0.
                    If Not IsDBNull(rs2.Fields("totaleordini").Value) Then ictotor = rs2.Fields("totaleordini").Value
                    Dim totori1 As Double = 0
                    ' Declared as String so that a percentage can later be stored with its "%"
                    ' sign. The Integer 0 becomes the text "0".
                    Dim perori1 As String = 0
                    Dim totori2 As Double = 0
                    Dim perori2 As String = 0
                    Dim totori3 As Double = 0
                    Dim perori3 As String = 0
                    Dim totori4 As Double = 0
                    Dim perori4 As String = 0
                    ' totord holds the overall percentage shown in grid column 20 and later in
                    ' Label17.
                    Dim totord As String = 0
                    Dim totoo As Double = 0
                    ' Fields 5 to 8 are the four quarterly targets. They feed totoo, the
                    ' percentages, and grid columns 1, 3, 5 and 7.
                    If Not IsDBNull(rs2.Fields(5).Value) Then
                        ' The target value is converted implicitly to Double. The Else branches
                        ' only restate the initial 0.
                        totori1 = rs2.Fields(5).Value
                    Else
                        totori1 = 0
                    End If
                    If Not IsDBNull(rs2.Fields(6).Value) Then
                        totori2 = rs2.Fields(6).Value
                    Else
                        totori2 = 0
                    End If
                    If Not IsDBNull(rs2.Fields(7).Value) Then
                        totori3 = rs2.Fields(7).Value
                    Else
                        totori3 = 0
                    End If
                    If Not IsDBNull(rs2.Fields(8).Value) Then
                        totori4 = rs2.Fields(8).Value
                    Else
                        totori4 = 0
                    End If
                    ' totoo is the full-year target, the sum of the four quarters, whichever
                    ' quarters are checked. Example: targets 10,000 + 12,000 + 8,000 + 10,000 =
                    ' 40,000. With 30,000 ordered, column 19 shows 10,000 and totord is ((30,000 /
                    ' 40,000) - 1) * 100 = -25, shown as "-25%".
                    totoo = totori1 + totori2 + totori3 + totori4
                    ' The aggregate queries have SUM but no GROUP BY, so they always return
                    ' exactly one row. When nothing matches, its target columns come back NULL. In
                    ' invoice mode that row hides the chart and percentage box without any
                    ' message. GoTo Successivo lists no row for this principal and goes on with the
                    ' next one.
                    If RadioButton2.Checked = True And IsDBNull(rs2.Fields(0).Value) = True Then Chart1.Visible = False : GroupPerc.Visible = False : GoTo Successivo
                    ' Customer mode depends on this test, because it has no name check before it.
                    ' In invoice mode the line above has already left for an empty row.
                    If IsDBNull(rs2.Fields(0).Value) Then
                        MsgBox("ATTENZIONE - Nessuna corrispondenza trovata nel periodo corrente!", vbInformation)
                        GoTo Successivo
                    End If

                    ' A zero first-quarter target leaves this principal out of the listing. This check
                    ' is what lets the first-quarter percentage divide by totori1 without testing it,
                    ' unlike quarters 2 to 4.
                    If totori1 = 0 Then
                        ' The message repeats for each principal whose first-quarter target is
                        ' zero or NULL, and none of them gets a grid row.
                        MsgBox("ATTENZIONE - Devi inserire gli importi nei 4 trimestri indicati nella sezione Budget!", vbInformation)
                        GoTo Successivo
                    End If
                    ' rsOT1, strSQL1 and totaleT1 are declared before the mode branch so both
                    ' branches share them. rsOT2 to rsOT4 are declared separately inside each
                    ' branch.
                    Dim rsOT1 As New ADODB.Recordset
                    ' These first-quarter bounds are set before the mode branch. The invoice
                    ' branch below reuses data1i, data2i, rsOT1, strSQL1 and totaleT1 from
                    ' here.
                    data1i = "01/01/" & Year(data1)
                    data2i = "31/03/" & Year(data2)
                    Dim strSQL1 As String = ""
                    Dim totaleT1 As Double = 0
                    ' Order mode runs four separate queries, one per quarter. Each has the same
                    ' joins as the range query but its own date bounds.
                    If RadioButton1.Checked = True Then
                        strSQL1 = "Select target.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(ordini.imponibile) as totaleordiniT "
                        strSQL1 = strSQL1 & "From target Left Join mandanti ON target.codman = mandanti.codman "
                        strSQL1 = strSQL1 & "Left Join clienti ON target.codcli = clienti.codcli "
                        strSQL1 = strSQL1 & "Left Join agenti ON target.codage = agenti.codage "
                        If FormAttivo = "Agenti" Then strSQL1 = strSQL1 & "Left Join ordini ON target.codage = ordini.codage And ordini.codman = target.codman "
                        If FormAttivo = "Clienti" Then strSQL1 = strSQL1 & "Left Join ordini ON target.codcli = ordini.codcli And ordini.codman = target.codman "
                        ' BETWEEN includes both ends, so the last day of the quarter counts. The
                        ' day-first strings pass through DateMySql before they are spliced.
                        strSQL1 = strSQL1 & "WHERE idriga > 0 AND ordini.dataord between '" & DateMySql(data1i) & "' AND '" & DateMySql(data2i) & "'"
                        If FormAttivo = "Agenti" Then strSQL1 = strSQL1 & "And target.codage = " & IDCliente & "" & " And target.codman = " & rsman.Fields(1).Value & " AND target.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                        If FormAttivo = "Clienti" Then strSQL1 = strSQL1 & "And target.codcli = " & IDCliente & " And target.codman = " & rsman.Fields(1).Value & " ORDER BY data, idriga desc, mandanti.ragsoc"
                        ' rsOT1 is new and has not been opened at this point, so this check closes
                        ' nothing. Each quarter recordset is closed right after its total is read.
                        If rsOT1.State = ADODB.ObjectStateEnum.adStateOpen Then rsOT1.Close()
                        rsOT1.Open(strSQL1, cn2, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        ' A quarter with no matching orders yields a NULL sum and leaves the
                        ' actual at 0. The percentage then shows -100% when that quarter's target
                        ' is positive.
                        If Not IsDBNull(rsOT1.Fields("totaleordiniT").Value) Then totaleT1 = rsOT1.Fields("totaleordiniT").Value
                        rsOT1.Close()

                        Dim rsOT2 As New ADODB.Recordset
                        ' Second quarter: 1 April to 30 June, inclusive at both ends.
                        data1i = "01/04/" & Year(data1)
                        data2i = "30/06/" & Year(data2)
                        Dim strSQL2 As String = ""
                        Dim totaleT2 As Double = 0
                        strSQL2 = "Select target.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(ordini.imponibile) as totaleordiniT "
                        strSQL2 = strSQL2 & "From target Left Join mandanti ON target.codman = mandanti.codman "
                        strSQL2 = strSQL2 & "Left Join clienti ON target.codcli = clienti.codcli "
                        strSQL2 = strSQL2 & "Left Join agenti ON target.codage = agenti.codage "
                        If FormAttivo = "Agenti" Then strSQL2 = strSQL2 & "Left Join ordini ON target.codage = ordini.codage And ordini.codman = target.codman "
                        If FormAttivo = "Clienti" Then strSQL2 = strSQL2 & "Left Join ordini ON target.codcli = ordini.codcli And ordini.codman = target.codman "
                        strSQL2 = strSQL2 & "WHERE idriga > 0 AND ordini.dataord between '" & DateMySql(data1i) & "' AND '" & DateMySql(data2i) & "'"
                        If FormAttivo = "Agenti" Then strSQL2 = strSQL2 & "And target.codage = " & IDCliente & "" & " And target.codman = " & rsman.Fields(1).Value & " AND target.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                        If FormAttivo = "Clienti" Then strSQL2 = strSQL2 & "And target.codcli = " & IDCliente & " And target.codman = " & rsman.Fields(1).Value & " ORDER BY data, idriga desc, mandanti.ragsoc"
                        If rsOT2.State = ADODB.ObjectStateEnum.adStateOpen Then rsOT2.Close()
                        rsOT2.Open(strSQL2, cn2, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        ' Same NULL rule as the first quarter: a quarter with no orders leaves
                        ' totaleT2 at 0.
                        If Not IsDBNull(rsOT2.Fields("totaleordiniT").Value) Then totaleT2 = rsOT2.Fields("totaleordiniT").Value
                        rsOT2.Close()
                        Dim rsOT3 As New ADODB.Recordset
                        ' Third quarter: 1 July to 30 September.
                        data1i = "01/07/" & Year(data1)
                        data2i = "30/09/" & Year(data2)
                        Dim strSQL3 As String = ""
                        Dim totaleT3 As Double = 0
                        strSQL3 = "Select target.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(ordini.imponibile) as totaleordiniT "
                        strSQL3 = strSQL3 & "From target Left Join mandanti ON target.codman = mandanti.codman "
                        strSQL3 = strSQL3 & "Left Join clienti ON target.codcli = clienti.codcli "
                        strSQL3 = strSQL3 & "Left Join agenti ON target.codage = agenti.codage "
                        If FormAttivo = "Agenti" Then strSQL3 = strSQL3 & "Left Join ordini ON target.codage = ordini.codage And ordini.codman = target.codman "
                        If FormAttivo = "Clienti" Then strSQL3 = strSQL3 & "Left Join ordini ON target.codcli = ordini.codcli And ordini.codman = target.codman "
                        strSQL3 = strSQL3 & "WHERE idriga > 0 AND ordini.dataord between '" & DateMySql(data1i) & "' AND '" & DateMySql(data2i) & "'"
                        If FormAttivo = "Agenti" Then strSQL3 = strSQL3 & "And target.codage = " & IDCliente & "" & " And target.codman = " & rsman.Fields(1).Value & " AND target.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                        If FormAttivo = "Clienti" Then strSQL3 = strSQL3 & "And target.codcli = " & IDCliente & " And target.codman = " & rsman.Fields(1).Value & " ORDER BY data, idriga desc, mandanti.ragsoc"
                        If rsOT3.State = ADODB.ObjectStateEnum.adStateOpen Then rsOT3.Close()
                        rsOT3.Open(strSQL3, cn2, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If Not IsDBNull(rsOT3.Fields("totaleordiniT").Value) Then
                            ' The text from ToString is converted back to Double under the current
                            ' culture when it is assigned.
                            totaleT3 = rsOT3.Fields("totaleordiniT").Value.ToString
                        Else
                            totaleT3 = 0
                        End If
                        rsOT3.Close()
                        Dim rsOT4 As New ADODB.Recordset
                        ' Fourth quarter: 1 October to 31 December. These quarterly actuals always
                        ' cover the whole year, while column 9 still shows the range total from
                        ' the first query.
                        data1i = "01/10/" & Year(data1)
                        data2i = "31/12/" & Year(data2)
                        Dim strSQL4 As String = ""
                        Dim totaleT4 As Double = 0
                        strSQL4 = "Select target.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(ordini.imponibile) as totaleordiniT "
                        strSQL4 = strSQL4 & "From target Left Join mandanti ON target.codman = mandanti.codman "
                        strSQL4 = strSQL4 & "Left Join clienti ON target.codcli = clienti.codcli "
                        strSQL4 = strSQL4 & "Left Join agenti ON target.codage = agenti.codage "
                        If FormAttivo = "Agenti" Then strSQL4 = strSQL4 & "Left Join ordini ON target.codage = ordini.codage And ordini.codman = target.codman "
                        If FormAttivo = "Clienti" Then strSQL4 = strSQL4 & "Left Join ordini ON target.codcli = ordini.codcli And ordini.codman = target.codman "
                        strSQL4 = strSQL4 & "WHERE idriga > 0 AND ordini.dataord between '" & DateMySql(data1i) & "' AND '" & DateMySql(data2i) & "'"
                        If FormAttivo = "Agenti" Then strSQL4 = strSQL4 & "And target.codage = " & IDCliente & "" & " And target.codman = " & rsman.Fields(1).Value & "  AND target.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                        If FormAttivo = "Clienti" Then strSQL4 = strSQL4 & "And target.codcli = " & IDCliente & " And target.codman = " & rsman.Fields(1).Value & " ORDER BY data, idriga desc, mandanti.ragsoc"
                        If rsOT4.State = ADODB.ObjectStateEnum.adStateOpen Then rsOT4.Close()
                        rsOT4.Open(strSQL4, cn2, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If Not IsDBNull(rsOT4.Fields("totaleordiniT").Value) Then
                            totaleT4 = rsOT4.Fields("totaleordiniT").Value.ToString
                        Else
                            totaleT4 = 0
                        End If
                        rsOT4.Close()
                        ' percordif is reused for every percentage. Each result is turned into
                        ' text at once, so the reuse carries nothing over between quarters.
                        Dim percordif As Double = 0
                        ' Percentages are computed only when the selected-range total is positive.
                        ' Otherwise perori1..4 and totord keep their initial text "0", without a
                        ' percent sign.
                        If ictotor > 0 Then
                            ' The percentage is the gap between actual and target. Example: target
                            ' 10,000 and actual 12,500 give ((12,500 / 10,000) - 1) * 100 = 25,
                            ' shown as "25%". CInt uses banker's rounding, so 2.5 becomes 2 and
                            ' 3.5 becomes 4.
                            percordif = ((totaleT1 / totori1) - 1) * 100
                            ' CInt throws OverflowException outside the Integer range. For
                            ' example, a first-quarter target of 1 with an actual of 30,000,000
                            ' throws, and the Finally then closes everything before the exception
                            ' leaves the method.
                            perori1 = CInt(percordif) & "%"
                        End If
                        ' Quarters 2 to 4 test their own target first, so a zero target leaves "0"
                        ' there instead of dividing by zero.
                        If ictotor > 0 And totori2 > 0 Then
                            percordif = ((totaleT2 / totori2) - 1) * 100
                            perori2 = CInt(percordif) & "%"
                        End If
                        If ictotor > 0 And totori3 > 0 Then
                            percordif = ((totaleT3 / totori3) - 1) * 100
                            perori3 = CInt(percordif) & "%"
                        End If
                        If ictotor > 0 And totori4 > 0 Then
                            percordif = ((totaleT4 / totori4) - 1) * 100
                            perori4 = CInt(percordif) & "%"
                        End If
                        ' The overall figure compares the range total with the full-year target,
                        ' whatever boxes are checked. Example: only box 1 checked, first-quarter
                        ' actual 10,000 and annual target 40,000 give -75, shown as "-75%". An
                        ' actual of 45,000 against 40,000 gives 12.5, shown as "12%".
                        If ictotor > 0 And totoo > 0 Then
                            percordif = ((ictotor / totoo) - 1) * 100
                            totord = CInt(percordif) & "%"
                        End If
                        ' A row is added only for the cumulative selections I; I+II; I+II+III; all
                        ' four. Any other combination of boxes adds no row for this principal.
                        ' Differences and percentages of unselected quarters stay blank, but
                        ' columns 21-24 always hold all four quarterly actuals.
                        If CheckBox1.Checked = True And CheckBox2.Checked = False And CheckBox3.Checked = False And CheckBox4.Checked = False Then
                            ' Column order matters: 0 principal, 1-8 quarter targets each followed
                            ' by field 11-14, 9 range total, 10-17 difference and percentage per
                            ' quarter, 18 annual target, 19 annual target minus range total, 20
                            ' overall percentage, 21-24 quarterly actuals. The header colouring,
                            ' chart and labels below read these indexes.
                            DataGridBudgetO.Rows.Add(rs2.Fields("ragsocM").Value.ToString,
                                               Format(rs2.Fields(5).Value, "N2"),
                                                Format(rs2.Fields(11).Value, "N"),
                                                Format(rs2.Fields(6).Value, "N2"),
                                                Format(rs2.Fields(12).Value, "N"),
                                                Format(rs2.Fields(7).Value, "N2"),
                                                Format(rs2.Fields(13).Value, "N"),
                                                Format(rs2.Fields(8).Value, "N2"),
                                                Format(rs2.Fields(14).Value, "N"),
                                                Format(rs2.Fields("totaleordini").Value, "N"),
                                                Format(totaleT1 - rs2.Fields(5).Value, "N2"),
                                                perori1, "", "", "", "", "", "",
                                                Format(totoo, "N2"),
                                                Format(totoo - ictotor, "N2"),
                                                totord,
                                                Format(totaleT1, "N2"),
                                                Format(totaleT2, "N2"),
                                                Format(totaleT3, "N2"),
                                                Format(totaleT4, "N2"))
                        End If
                        ' Boxes 1 and 2 only: the second quarter's difference and percentage fill
                        ' columns 12 and 13, and columns 14 to 17 are blank.
                        If CheckBox1.Checked = True And CheckBox2.Checked = True And CheckBox3.Checked = False And CheckBox4.Checked = False Then
                            ' Column 10 subtracts field 5 itself rather than totori1. The totori1
                            ' = 0 exit above ensures field 5 holds that same non-zero value here,
                            ' so both give the same figure.
                            DataGridBudgetO.Rows.Add(rs2.Fields("ragsocM").Value.ToString,
                                               Format(rs2.Fields(5).Value, "N2"),
                                                Format(rs2.Fields(11).Value, "N"),
                                                Format(rs2.Fields(6).Value, "N2"),
                                                Format(rs2.Fields(12).Value, "N"),
                                                Format(rs2.Fields(7).Value, "N2"),
                                                Format(rs2.Fields(13).Value, "N"),
                                                Format(rs2.Fields(8).Value, "N2"),
                                                Format(rs2.Fields(14).Value, "N"),
                                                Format(rs2.Fields("totaleordini").Value, "N"),
                                                Format(totaleT1 - rs2.Fields(5).Value, "N2"),
                                                perori1,
                                                Format(totaleT2 - totori2, "N2"),
                                                perori2, "", "", "", "",
                                                Format(totoo, "N2"),
                                                Format(totoo - ictotor, "N2"),
                                                totord,
                                                Format(totaleT1, "N2"),
                                                Format(totaleT2, "N2"),
                                                Format(totaleT3, "N2"),
                                                Format(totaleT4, "N2"))
                        End If
                        ' Boxes 1 to 3: columns 10 to 15 are filled, and columns 16 and 17 are
                        ' blank.
                        If CheckBox1.Checked = True And CheckBox2.Checked = True And CheckBox3.Checked = True And CheckBox4.Checked = False Then
                            DataGridBudgetO.Rows.Add(rs2.Fields("ragsocM").Value.ToString,
                                               Format(rs2.Fields(5).Value, "N2"),
                                                Format(rs2.Fields(11).Value, "N"),
                                                Format(rs2.Fields(6).Value, "N2"),
                                                Format(rs2.Fields(12).Value, "N"),
                                                Format(rs2.Fields(7).Value, "N2"),
                                                Format(rs2.Fields(13).Value, "N"),
                                                Format(rs2.Fields(8).Value, "N2"),
                                                Format(rs2.Fields(14).Value, "N"),
                                                Format(rs2.Fields("totaleordini").Value, "N"),
                                                Format(totaleT1 - rs2.Fields(5).Value, "N2"),
                                                perori1,
                                                Format(totaleT2 - totori2, "N2"),
                                                perori2,
                                                Format(totaleT3 - totori3, "N2"),
                                                perori3,
                                                "", "",
                                                Format(totoo, "N2"),
                                                Format(totoo - ictotor, "N2"),
                                                totord,
                                                Format(totaleT1, "N2"),
                                                Format(totaleT2, "N2"),
                                                Format(totaleT3, "N2"),
                                                Format(totaleT4, "N2"))
                        End If
                        ' All four boxes: every difference and percentage column is filled, and
                        ' the range is the full year.
                        If CheckBox1.Checked = True And CheckBox2.Checked = True And CheckBox3.Checked = True And CheckBox4.Checked = True Then
                            DataGridBudgetO.Rows.Add(rs2.Fields("ragsocM").Value.ToString,
                                               Format(rs2.Fields(5).Value, "N2"),
                                                Format(rs2.Fields(11).Value, "N"),
                                                Format(rs2.Fields(6).Value, "N2"),
                                                Format(rs2.Fields(12).Value, "N"),
                                                Format(rs2.Fields(7).Value, "N2"),
                                                Format(rs2.Fields(13).Value, "N"),
                                                Format(rs2.Fields(8).Value, "N2"),
                                                Format(rs2.Fields(14).Value, "N"),
                                                Format(rs2.Fields("totaleordini").Value, "N"),
                                                Format(totaleT1 - rs2.Fields(5).Value, "N2"),
                                                perori1,
                                                Format(totaleT2 - totori2, "N2"),
                                                perori2,
                                                Format(totaleT3 - totori3, "N2"),
                                                perori3,
                                                Format(totaleT4 - totori4, "N2"),
                                                perori4,
                                                Format(totoo, "N2"),
                                                Format(totoo - ictotor, "N2"),
                                                totord,
                                                Format(totaleT1, "N2"),
                                                Format(totaleT2, "N2"),
                                                Format(totaleT3, "N2"),
                                                Format(totaleT4, "N2"))
                        End If
                    End If
                    ' Same steps as the order branch, but summing fatture.F_imponibile and
                    ' filtering on F_datafat.
                    If RadioButton2.Checked = True Then
                        ' Invoice mode runs the same four quarter queries against fatture, keyed
                        ' by the F_ columns.
                        strSQL1 = "Select target.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(fatture.F_imponibile) as totaleordiniT "
                        strSQL1 = strSQL1 & "From target Left Join mandanti ON target.codman = mandanti.codman "
                        strSQL1 = strSQL1 & "Left Join clienti ON target.codcli = clienti.codcli "
                        strSQL1 = strSQL1 & "Left Join agenti ON target.codage = agenti.codage "
                        If FormAttivo = "Agenti" Then strSQL1 = strSQL1 & "Left Join fatture ON target.codage = fatture.F_codage And fatture.F_codman = target.codman "
                        If FormAttivo = "Clienti" Then strSQL1 = strSQL1 & "Left Join fatture ON target.codcli = fatture.F_codcli And fatture.F_codman = target.codman "
                        ' data1i and data2i still hold the first-quarter bounds set before the
                        ' mode branch.
                        strSQL1 = strSQL1 & "WHERE idriga > 0 AND fatture.F_datafat between '" & DateMySql(data1i) & "' AND '" & DateMySql(data2i) & "'"
                        If FormAttivo = "Agenti" Then strSQL1 = strSQL1 & "And target.codage = " & IDCliente & "" & " And target.codman = " & rsman.Fields(1).Value & " AND target.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                        If FormAttivo = "Clienti" Then strSQL1 = strSQL1 & "And target.codcli = " & IDCliente & " And target.codman = " & rsman.Fields(1).Value & " ORDER BY data, idriga desc, mandanti.ragsoc"
                        If rsOT1.State = ADODB.ObjectStateEnum.adStateOpen Then rsOT1.Close()
                        rsOT1.Open(strSQL1, cn2, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        ' As in order mode, a NULL sum for the quarter leaves the actual at 0.
                        If Not IsDBNull(rsOT1.Fields("totaleordiniT").Value) Then totaleT1 = rsOT1.Fields("totaleordiniT").Value
                        rsOT1.Close()

                        ' This rsOT2, and each quarter object after it, is a separate variable
                        ' from the one in the order branch, scoped to this If block.
                        Dim rsOT2 As New ADODB.Recordset
                        data1i = "01/04/" & Year(data1)
                        data2i = "30/06/" & Year(data2)
                        Dim strSQL2 As String = ""
                        Dim totaleT2 As Double = 0
                        strSQL2 = "Select target.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(fatture.F_imponibile) as totaleordiniT "
                        strSQL2 = strSQL2 & "From target Left Join mandanti ON target.codman = mandanti.codman "
                        strSQL2 = strSQL2 & "Left Join clienti ON target.codcli = clienti.codcli "
                        strSQL2 = strSQL2 & "Left Join agenti ON target.codage = agenti.codage "
                        If FormAttivo = "Agenti" Then strSQL2 = strSQL2 & "Left Join fatture ON target.codage = fatture.F_codage And fatture.F_codman = target.codman "
                        If FormAttivo = "Clienti" Then strSQL2 = strSQL2 & "Left Join fatture ON target.codcli = fatture.F_codcli And fatture.F_codman = target.codman "
                        strSQL2 = strSQL2 & "WHERE idriga > 0 AND fatture.F_datafat between '" & DateMySql(data1i) & "' AND '" & DateMySql(data2i) & "'"
                        If FormAttivo = "Agenti" Then strSQL2 = strSQL2 & "And target.codage = " & IDCliente & "" & " And target.codman = " & rsman.Fields(1).Value & " AND target.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                        If FormAttivo = "Clienti" Then strSQL2 = strSQL2 & "And target.codcli = " & IDCliente & " And target.codman = " & rsman.Fields(1).Value & " ORDER BY data, idriga desc, mandanti.ragsoc"
                        If rsOT2.State = ADODB.ObjectStateEnum.adStateOpen Then rsOT2.Close()
                        rsOT2.Open(strSQL2, cn2, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If Not IsDBNull(rsOT2.Fields("totaleordiniT").Value) Then totaleT2 = rsOT2.Fields("totaleordiniT").Value
                        rsOT2.Close()
                        Dim rsOT3 As New ADODB.Recordset
                        data1i = "01/07/" & Year(data1)
                        data2i = "30/09/" & Year(data2)
                        Dim strSQL3 As String = ""
                        Dim totaleT3 As Double = 0
                        strSQL3 = "Select target.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(fatture.F_imponibile) as totaleordiniT "
                        strSQL3 = strSQL3 & "From target Left Join mandanti ON target.codman = mandanti.codman "
                        strSQL3 = strSQL3 & "Left Join clienti ON target.codcli = clienti.codcli "
                        strSQL3 = strSQL3 & "Left Join agenti ON target.codage = agenti.codage "
                        If FormAttivo = "Agenti" Then strSQL3 = strSQL3 & "Left Join fatture ON target.codage = fatture.F_codage And fatture.F_codman = target.codman "
                        If FormAttivo = "Clienti" Then strSQL3 = strSQL3 & "Left Join fatture ON target.codcli = fatture.F_codcli And fatture.F_codman = target.codman "
                        strSQL3 = strSQL3 & "WHERE idriga > 0 AND fatture.F_datafat between '" & DateMySql(data1i) & "' AND '" & DateMySql(data2i) & "'"
                        If FormAttivo = "Agenti" Then strSQL3 = strSQL3 & "And target.codage = " & IDCliente & "" & " And target.codman = " & rsman.Fields(1).Value & " AND target.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                        If FormAttivo = "Clienti" Then strSQL3 = strSQL3 & "And target.codcli = " & IDCliente & " And target.codman = " & rsman.Fields(1).Value & " ORDER BY data, idriga desc, mandanti.ragsoc"
                        If rsOT3.State = ADODB.ObjectStateEnum.adStateOpen Then rsOT3.Close()
                        rsOT3.Open(strSQL3, cn2, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If Not IsDBNull(rsOT3.Fields("totaleordiniT").Value) Then
                            ' Converted back from its text, as in the order branch.
                            totaleT3 = rsOT3.Fields("totaleordiniT").Value.ToString
                        Else
                            totaleT3 = 0
                        End If
                        rsOT3.Close()
                        Dim rsOT4 As New ADODB.Recordset
                        data1i = "01/10/" & Year(data1)
                        data2i = "31/12/" & Year(data2)
                        Dim strSQL4 As String = ""
                        Dim totaleT4 As Double = 0
                        strSQL4 = "Select target.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(fatture.F_imponibile) as totaleordiniT "
                        strSQL4 = strSQL4 & "From target Left Join mandanti ON target.codman = mandanti.codman "
                        strSQL4 = strSQL4 & "Left Join clienti ON target.codcli = clienti.codcli "
                        strSQL4 = strSQL4 & "Left Join agenti ON target.codage = agenti.codage "
                        If FormAttivo = "Agenti" Then strSQL4 = strSQL4 & "Left Join fatture ON target.codage = fatture.F_codage And fatture.F_codman = target.codman "
                        If FormAttivo = "Clienti" Then strSQL4 = strSQL4 & "Left Join fatture ON target.codcli = fatture.F_codcli And fatture.F_codman = target.codman "
                        strSQL4 = strSQL4 & "WHERE idriga > 0 AND fatture.F_datafat between '" & DateMySql(data1i) & "' AND '" & DateMySql(data2i) & "'"
                        If FormAttivo = "Agenti" Then strSQL4 = strSQL4 & "And target.codage = " & IDCliente & "" & " And target.codman = " & rsman.Fields(1).Value & "  AND target.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                        If FormAttivo = "Clienti" Then strSQL4 = strSQL4 & "And target.codcli = " & IDCliente & " And target.codman = " & rsman.Fields(1).Value & " ORDER BY data, idriga desc, mandanti.ragsoc"
                        If rsOT4.State = ADODB.ObjectStateEnum.adStateOpen Then rsOT4.Close()
                        rsOT4.Open(strSQL4, cn2, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If Not IsDBNull(rsOT4.Fields("totaleordiniT").Value) Then
                            totaleT4 = rsOT4.Fields("totaleordiniT").Value.ToString
                        Else
                            totaleT4 = 0
                        End If
                        rsOT4.Close()

                        ' The percentage rules are the same as in order mode, including the
                        ' zero-target guards for quarters 2 to 4.
                        Dim percordif As Double = 0
                        If ictotor > 0 Then
                            percordif = ((totaleT1 / totori1) - 1) * 100
                            perori1 = CInt(percordif) & "%"
                        End If
                        If ictotor > 0 And totori2 > 0 Then
                            percordif = ((totaleT2 / totori2) - 1) * 100
                            perori2 = CInt(percordif) & "%"
                        End If
                        If ictotor > 0 And totori3 > 0 Then
                            percordif = ((totaleT3 / totori3) - 1) * 100
                            perori3 = CInt(percordif) & "%"
                        End If
                        If ictotor > 0 And totori4 > 0 Then
                            percordif = ((totaleT4 / totori4) - 1) * 100
                            perori4 = CInt(percordif) & "%"
                        End If
                        If ictotor > 0 And totoo > 0 Then
                            percordif = ((ictotor / totoo) - 1) * 100
                            totord = CInt(percordif) & "%"
                        End If
                        ' The row layout matches the order branch exactly. Only the source of the
                        ' actual totals differs, so the chart and labels read the same column
                        ' indexes in both modes.
                        If CheckBox1.Checked = True And CheckBox2.Checked = False And CheckBox3.Checked = False And CheckBox4.Checked = False Then
                            DataGridBudgetO.Rows.Add(rs2.Fields("ragsocM").Value.ToString,
                                               Format(rs2.Fields(5).Value, "N2"),
                                                Format(rs2.Fields(11).Value, "N"),
                                                Format(rs2.Fields(6).Value, "N2"),
                                                Format(rs2.Fields(12).Value, "N"),
                                                Format(rs2.Fields(7).Value, "N2"),
                                                Format(rs2.Fields(13).Value, "N"),
                                                Format(rs2.Fields(8).Value, "N2"),
                                                Format(rs2.Fields(14).Value, "N"),
                                                Format(rs2.Fields("totaleordini").Value, "N"),
                                                Format(totaleT1 - rs2.Fields(5).Value, "N2"),
                                                perori1, "", "", "", "", "", "",
                                                Format(totoo, "N2"),
                                                Format(totoo - ictotor, "N2"),
                                                totord,
                                                Format(totaleT1, "N2"),
                                                Format(totaleT2, "N2"),
                                                Format(totaleT3, "N2"),
                                                Format(totaleT4, "N2"))
                        End If
                        If CheckBox1.Checked = True And CheckBox2.Checked = True And CheckBox3.Checked = False And CheckBox4.Checked = False Then
                            DataGridBudgetO.Rows.Add(rs2.Fields("ragsocM").Value.ToString,
                                               Format(rs2.Fields(5).Value, "N2"),
                                                Format(rs2.Fields(11).Value, "N"),
                                                Format(rs2.Fields(6).Value, "N2"),
                                                Format(rs2.Fields(12).Value, "N"),
                                                Format(rs2.Fields(7).Value, "N2"),
                                                Format(rs2.Fields(13).Value, "N"),
                                                Format(rs2.Fields(8).Value, "N2"),
                                                Format(rs2.Fields(14).Value, "N"),
                                                Format(rs2.Fields("totaleordini").Value, "N"),
                                                Format(totaleT1 - rs2.Fields(5).Value, "N2"),
                                                perori1,
                                                Format(totaleT2 - totori2, "N2"),
                                                perori2, "", "", "", "",
                                                Format(totoo, "N2"),
                                                Format(totoo - ictotor, "N2"),
                                                totord,
                                                Format(totaleT1, "N2"),
                                                Format(totaleT2, "N2"),
                                                Format(totaleT3, "N2"),
                                                Format(totaleT4, "N2"))
                        End If
                        If CheckBox1.Checked = True And CheckBox2.Checked = True And CheckBox3.Checked = True And CheckBox4.Checked = False Then
                            DataGridBudgetO.Rows.Add(rs2.Fields("ragsocM").Value.ToString,
                                               Format(rs2.Fields(5).Value, "N2"),
                                                Format(rs2.Fields(11).Value, "N"),
                                                Format(rs2.Fields(6).Value, "N2"),
                                                Format(rs2.Fields(12).Value, "N"),
                                                Format(rs2.Fields(7).Value, "N2"),
                                                Format(rs2.Fields(13).Value, "N"),
                                                Format(rs2.Fields(8).Value, "N2"),
                                                Format(rs2.Fields(14).Value, "N"),
                                                Format(rs2.Fields("totaleordini").Value, "N"),
                                                Format(totaleT1 - rs2.Fields(5).Value, "N2"),
                                                perori1,
                                                Format(totaleT2 - totori2, "N2"),
                                                perori2,
                                                Format(totaleT3 - totori3, "N2"),
                                                perori3,
                                                "", "",
                                                Format(totoo, "N2"),
                                                Format(totoo - ictotor, "N2"),
                                                totord,
                                                Format(totaleT1, "N2"),
                                                Format(totaleT2, "N2"),
                                                Format(totaleT3, "N2"),
                                                Format(totaleT4, "N2"))
                        End If
                        If CheckBox1.Checked = True And CheckBox2.Checked = True And CheckBox3.Checked = True And CheckBox4.Checked = True Then
                            DataGridBudgetO.Rows.Add(rs2.Fields("ragsocM").Value.ToString,
                                               Format(rs2.Fields(5).Value, "N2"),
                                                Format(rs2.Fields(11).Value, "N"),
                                                Format(rs2.Fields(6).Value, "N2"),
                                                Format(rs2.Fields(12).Value, "N"),
                                                Format(rs2.Fields(7).Value, "N2"),
                                                Format(rs2.Fields(13).Value, "N"),
                                                Format(rs2.Fields(8).Value, "N2"),
                                                Format(rs2.Fields(14).Value, "N"),
                                                Format(rs2.Fields("totaleordini").Value, "N"),
                                                Format(totaleT1 - rs2.Fields(5).Value, "N2"),
                                                perori1,
                                                Format(totaleT2 - totori2, "N2"),
                                                perori2,
                                                Format(totaleT3 - totori3, "N2"),
                                                perori3,
                                                Format(totaleT4 - totori4, "N2"),
                                                perori4,
                                                Format(totoo, "N2"),
                                                Format(totoo - ictotor, "N2"),
                                                totord,
                                                Format(totaleT1, "N2"),
                                                Format(totaleT2, "N2"),
                                                Format(totaleT3, "N2"),
                                                Format(totaleT4, "N2"))
                        End If
                    End If
                    ' This is the row just added. It sets only that row's height.
                    If DataGridBudgetO.Rows.Count > 0 Then DataGridBudgetO.Rows(DataGridBudgetO.Rows.Count - 1).Height = 35
                    ' The aggregate has one row, so after this MoveNext rs2 is at EOF and the
                    ' inner loop ends.
                    rs2.MoveNext()
                Loop
' Reached after the principal's rows and by GoTo when the principal has nothing to list.
Successivo:
                ' Advances the outer loop. When rsman reaches EOF, the grid holds one row per
                ' principal that passed every check, in codman order.
                rsman.MoveNext()
            Loop
            ' After an invoice run the series is renamed "Fatturato" (see the end of this method).
            ' Clearing "Ordinato" then throws, so the catch clears "Fatturato" and renames it
            ' back. From here on, both modes can address the series as "Ordinato".
            Chart1.Series("Target").Points.Clear()
            Try
                Chart1.Series("Ordinato").Points.Clear()
            Catch ex As Exception
                Chart1.Series("Fatturato").Points.Clear()
                ' Renaming back means the AddXY calls below can address the series as "Ordinato"
                ' in both modes.
                Chart1.Series("Fatturato").Name = "Ordinato"
            End Try
            ' An empty grid skips the chart and labels. The series stay cleared, and txtIDMan,
            ' Label14 and the summary labels keep what they held before.
            If DataGridBudgetO.Rows.Count = 0 Then GoTo Chiudi
            ' RigaSelezionata picks which grid row is charted. The default 0 charts the first
            ' principal.
            Dim q As Integer = RigaSelezionata
            ' q must be below the row count, because Rows(q) throws otherwise and the exception
            ' leaves through the Finally. txtIDMan and Label14 are shown and cleared before the
            ' row is checked.
            txtIDMan.Visible = True
            Label14.Visible = True
            txtIDMan.Text = ""
            Label4.Text = ""
            ' An empty principal name in the selected row means no values to chart. The labels and
            ' chart are then left cleared.
            If DataGridBudgetO.Rows(q).Cells(0).Value = "" Then
                ' On this path the chart stays empty and Button6 is not enabled.
                MsgBox("ATTENZIONE !!! - Non hai valori impostati.", vbCritical)
            Else
                ' The principal's id is looked up from its name in grid column 0 through
                ' TrovaIDdaNome, not read from the target row.
                txtIDMan.Text = TrovaIDdaNome("mandanti", DataGridBudgetO.Rows(q).Cells(0).Value, "")
                Label14.Text = DataGridBudgetO.Rows(q).Cells(0).Value
                ' The first pair of points compares the annual target (column 18) with the range
                ' total (column 9). Each following pair compares a quarter target with that
                ' quarter's actual.
                Chart1.Series("Target").Points.AddXY(DataGridBudgetO.Rows(q).Cells(0).Value, DataGridBudgetO.Rows(q).Cells(18).Value)
                ' The first pair of points uses the principal's name as the X value for both
                ' series.
                Chart1.Series("Ordinato").Points.AddXY(DataGridBudgetO.Rows(q).Cells(0).Value, DataGridBudgetO.Rows(q).Cells(9).Value)
                ' The chart follows the same four cumulative box combinations as the grid rows.
                ' With any other combination, only the first pair is plotted.
                If CheckBox1.Checked = True And CheckBox2.Checked = False And CheckBox3.Checked = False And CheckBox4.Checked = False Then
                    ' Target points get an empty X label, so each pair shows only one caption,
                    ' carried by the actual series.
                    Chart1.Series("Target").Points.AddXY("", DataGridBudgetO.Rows(q).Cells(1).Value)
                    Chart1.Series("Ordinato").Points.AddXY("Target I", DataGridBudgetO.Rows(q).Cells(21).Value)
                End If
                If CheckBox1.Checked = True And CheckBox2.Checked = True And CheckBox3.Checked = False And CheckBox4.Checked = False Then
                    Chart1.Series("Target").Points.AddXY("", DataGridBudgetO.Rows(q).Cells(1).Value)
                    Chart1.Series("Ordinato").Points.AddXY("Target I", DataGridBudgetO.Rows(q).Cells(21).Value)
                    Chart1.Series("Target").Points.AddXY("", DataGridBudgetO.Rows(q).Cells(3).Value)
                    Chart1.Series("Ordinato").Points.AddXY("Target II", DataGridBudgetO.Rows(q).Cells(22).Value)
                End If
                If CheckBox1.Checked = True And CheckBox2.Checked = True And CheckBox3.Checked = True And CheckBox4.Checked = False Then
                    Chart1.Series("Target").Points.AddXY("", DataGridBudgetO.Rows(q).Cells(1).Value)
                    Chart1.Series("Ordinato").Points.AddXY("Target I", DataGridBudgetO.Rows(q).Cells(21).Value)
                    Chart1.Series("Target").Points.AddXY("", DataGridBudgetO.Rows(q).Cells(3).Value)
                    Chart1.Series("Ordinato").Points.AddXY("Target II", DataGridBudgetO.Rows(q).Cells(22).Value)
                    Chart1.Series("Target").Points.AddXY("", DataGridBudgetO.Rows(q).Cells(5).Value)
                    Chart1.Series("Ordinato").Points.AddXY("Target III", DataGridBudgetO.Rows(q).Cells(23).Value)
                End If
                If CheckBox1.Checked = True And CheckBox2.Checked = True And CheckBox3.Checked = True And CheckBox4.Checked = True Then
                    Chart1.Series("Target").Points.AddXY("", DataGridBudgetO.Rows(q).Cells(1).Value)
                    Chart1.Series("Ordinato").Points.AddXY("Target I", DataGridBudgetO.Rows(q).Cells(21).Value)
                    Chart1.Series("Target").Points.AddXY("", DataGridBudgetO.Rows(q).Cells(3).Value)
                    Chart1.Series("Ordinato").Points.AddXY("Target II", DataGridBudgetO.Rows(q).Cells(22).Value)
                    Chart1.Series("Target").Points.AddXY("", DataGridBudgetO.Rows(q).Cells(5).Value)
                    Chart1.Series("Ordinato").Points.AddXY("Target III", DataGridBudgetO.Rows(q).Cells(23).Value)
                    Chart1.Series("Target").Points.AddXY("", DataGridBudgetO.Rows(q).Cells(7).Value)
                    Chart1.Series("Ordinato").Points.AddXY("Target IV", DataGridBudgetO.Rows(q).Cells(24).Value)
                End If
                ' The summary labels mirror the charted row: percentages from columns 11, 13, 15
                ' and 17, then annual target, range total, remaining amount and overall
                ' percentage.
                Label18.Text = DataGridBudgetO.Rows(q).Cells(11).Value
                ' These labels copy the cell texts as written into the grid, so a percentage reads
                ' like "25%" or "0", and a blank column gives an empty label.
                Label19.Text = DataGridBudgetO.Rows(q).Cells(13).Value
                Label20.Text = DataGridBudgetO.Rows(q).Cells(15).Value
                Label21.Text = DataGridBudgetO.Rows(q).Cells(17).Value
                Label15.Text = DataGridBudgetO.Rows(q).Cells(18).Value
                Label13.Text = DataGridBudgetO.Rows(q).Cells(9).Value
                Label16.Text = DataGridBudgetO.Rows(q).Cells(19).Value
                Label17.Text = DataGridBudgetO.Rows(q).Cells(20).Value
                ' The message is shown when the grid has three or more rows.
                If DataGridBudgetO.Rows.Count - 1 > 1 Then
                    ' Shown on every call that yields three or more rows, whatever RigaSelezionata
                    ' is.
                    MsgBox("Per visualizzare il grafico delle altre ditte mandanti in elenco devi selezionare facendo doppio clik sulla riga.", MsgBoxStyle.Information)

                End If
                ' The grid has at least one row here, because an empty grid already jumped to
                ' Chiudi. Nothing in this method disables Button6 again.
                If DataGridBudgetO.RowCount > 0 Then Button6.Enabled = True
                If RadioButton2.Checked = True Then
                    ' The rename happens only after the points are added, so the legend shows the
                    ' invoice wording. The next call undoes it in the Try block above.
                    Chart1.Series("Ordinato").Name = "Fatturato"
                End If
            End If

' Reached at the normal end and by the GoTo of an empty grid. Only the objects still open are closed.
Chiudi:
            Finally
            ' Each object is closed only if its state is open, whichever point the Try reached.
            ' rsman stays open across the whole outer loop and is closed only here.
            If rsman.State = ADODB.ObjectStateEnum.adStateOpen Then rsman.Close()
            If rs2.State = ADODB.ObjectStateEnum.adStateOpen Then rs2.Close()
            ' The connection is closed last, after the recordsets that use it.
            If cn2.State = ADODB.ObjectStateEnum.adStateOpen Then cn2.Close()
            End Try
        End If

        ' Runs after either mode, including after an early exit to Chiudi.
        GroupBox3.Visible = False
        ' Hiding the customer-principal list and the orders grid leaves the budget view on screen.
        ' In principal mode this runs after TrovaBudgetM as well.
        GridListaMandCli.Visible = False
        GridListaOrdini.Visible = False
    End Sub

End Class
