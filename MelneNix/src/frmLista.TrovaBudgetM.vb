' Builds a budget-against-actual report for one principal (codman), counting either orders or
' invoices depending on RadioButton1 or RadioButton2. It reads the quarterly targets from the
' target table and adds up the amount for the chosen period. It also adds up the amount for each
' calendar quarter separately, then writes the result into DataGridBudgetO. The grid row chosen by
' RigaSelezionata then fills Chart1 and the summary labels. One ADODB connection is opened early
' and shared by the main recordset and the four per-quarter recordsets. Every early exit jumps to
' the nextcliente label, where the main recordset and the connection are closed.
Imports ADODB

Partial Public Class frmLista
    Inherits Form

    ''' <summary>
    ''' ID must convert to a number, because it is passed through CLng and CInt below. data1 and
    ''' data2 must be date strings that Year and CDate can parse. RigaSelezionata picks which grid
    ''' row feeds the chart and labels; the default 0 is the first row, and any value must be a
    ''' valid row index.
    ''' </summary>
    Sub TrovaBudgetM(ID As String, data1 As String, data2 As String, Optional formattivo As String = "", Optional RigaSelezionata As Integer = 0)

        Dim cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim sSQL As String = ""
        Dim Where As String = ""
        Dim sWhere2 As String = ""
        Dim rsClienti As New ADODB.Recordset


        ' The four checks run in order, so data1 always becomes January 1st and the last checked
        ' box sets data2. For example, with CheckBox1 and CheckBox3 checked and data1
        ' "15/05/2023", the period becomes "01/01/2023" to "30/09/2023".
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

        If CheckBox4.Checked = True Then
            data1 = "01/01/" & Year(data1)
            data2 = "31/12/" & Year(data2)
        End If

        ' The period filter goes on the order date or on the invoice date, matching the table that
        ' the query joins below. Both bounds go through DateMySql before they are put inside the
        ' quoted literals.
        If RadioButton1.Checked = True Then
            Where = " AND ordini.dataord between '" & DateMySql(data1) & "' AND '" & DateMySql(data2) & "'"
        End If
        If RadioButton2.Checked = True Then
            Where = " AND fatture.F_datafat between '" & DateMySql(data1) & "' AND '" & DateMySql(data2) & "'"
        End If

        'Apre la tabella di ricerca.
        cn.ConnectionString = strConn
        ' This single connection serves the main query and every per-quarter query in the loop; it
        ' is closed only at nextcliente.
        cn.Open()

        ' The grid is emptied on every call, so the row indexes used later for the chart always
        ' refer to rows added by this call.
        DataGridBudgetO.Rows.Clear()

        ' Switches the form's panels to the budget view; the lists are hidden at the end of the
        ' method.
        GroupBox2.Visible = False
        GroupBox4.Visible = False
        GroupBox5.Visible = False
        GroupBox6.Visible = True
        Button2.Visible = True
        NB.Visible = False
        lblTot1.Visible = False

        DataGridBudgetO.EnableHeadersVisualStyles = False

        ' Columns 9, 11, 13, 15 and 17 hold the period total and the four quarter percentages in
        ' the rows added below, so they are highlighted together.
        DataGridBudgetO.Columns(9).HeaderCell.Style.BackColor = Color.LimeGreen
        DataGridBudgetO.Columns(11).HeaderCell.Style.BackColor = Color.LimeGreen
        DataGridBudgetO.Columns(13).HeaderCell.Style.BackColor = Color.LimeGreen
        DataGridBudgetO.Columns(15).HeaderCell.Style.BackColor = Color.LimeGreen
        DataGridBudgetO.Columns(17).HeaderCell.Style.BackColor = Color.LimeGreen

        ' Columns 18 to 20 hold the yearly target total, the target minus the actual amount, and
        ' the yearly percentage.
        DataGridBudgetO.Columns(18).HeaderCell.Style.BackColor = Color.Yellow
        DataGridBudgetO.Columns(19).HeaderCell.Style.BackColor = Color.Yellow
        DataGridBudgetO.Columns(20).HeaderCell.Style.BackColor = Color.Yellow

        ' Only the header of column 9 changes; the rest of the grid layout is the same in both
        ' modes.
        If RadioButton2.Checked Then DataGridBudgetO.Columns(9).HeaderCell.Value = "FATTURATO AD OGGI"
        If RadioButton1.Checked Then DataGridBudgetO.Columns(9).HeaderCell.Value = "ORDINATO AD OGGI"


        ' An empty competence year falls back to the current year, so the queries always filter on
        ' some Competenza value.
        If cbCompetenza.Text = "" Then cbCompetenza.Text = Year(Today())  'PER VERIFICARE SE ESISTE IL CAMPO VUOTO DEL TARGET

        ' Backslashes and single quotes are doubled so that the text stays inside the quoted SQL
        ' literal; for example, a quote in the text becomes two quotes.
        Dim sCompetenza As String = Replace(Replace(cbCompetenza.Text, "\", "\\"), "'", "''")
        ' Round-tripping through CLng makes the principal code a plain number in the SQL. For
        ' example, " 12" becomes "12". A non-numeric ID throws here, before any query runs.
        Dim sIDMan As String = CStr(CLng(ID))

        ' The query uses SUM with no GROUP BY, so it returns a single aggregate row. When nothing
        ' matches, both the sum and the target.* columns come back NULL, and the loop tests for
        ' that through rs(0).
        If RadioButton1.Checked = True Then sSQL = "SELECT target.*, SUM(ordini.imponibile) as totaleordini "
        If RadioButton2.Checked = True Then sSQL = "SELECT target.*, SUM(fatture.F_imponibile) as totaleordini "
        sSQL = sSQL & "FROM target "
        sSQL = sSQL & "LEFT JOIN mandanti ON target.codman = mandanti.codman "

        ' Only target rows with both CodCli and CodAge NULL are matched, which restricts the query
        ' to principal-level targets. idriga > 0, the period filter, the competence year and the
        ' principal code are combined with it.
        If RadioButton1.Checked = True Then
            sSQL = sSQL & "LEFT JOIN ordini On ordini.codman = target.codman "
            sSQL = sSQL & "WHERE idriga >0 " & Where & " AND target.Competenza = '" & sCompetenza & "' AND target.codman = " & sIDMan & " And ISNULL(target.CodCli) And ISNULL(target.CodAge) "
        End If

        If RadioButton2.Checked = True Then
            sSQL = sSQL & "LEFT JOIN fatture On fatture.F_codman = target.codman "
            sSQL = sSQL & "WHERE idriga >0 " & Where & " AND target.Competenza = '" & sCompetenza & "' AND target.codman = " & sIDMan & " And ISNULL(target.CodCli) And ISNULL(target.CodAge) "

        End If

        Label1.Text = "BUDGET su Ordinato e Fatturato"
        If rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()
        ' If neither radio button is checked, sSQL is still empty when it reaches this Open.
        rs.Open(sSQL, cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' TrovaNomedaID gives the principal name for the header. Label4 then keeps the name
        ' without the prefix, and that bare name becomes the first cell of the grid row.
        Label2.Text = "MANDANTE : " & TrovaNomedaID("mandanti", CInt(ID))
        Label4.Text = Replace(Label2.Text, "MANDANTE : ", "")

        txtIDCli.Text = ID  'serve per il filtro cliente e tutto il resto

        Dim Mandante As String = Label4.Text
        ' ordinatoY holds the period total of the current record. sommatoria is a scratch value
        ' that each percentage below reuses.
        Dim ordinatoY As Double = 0
        Dim sommatoria As Double = 0

        Dim targetI As Double
        Dim targetII As Double
        Dim targetIII As Double
        Dim targetIV As Double
        ' Despite its name, totOrdinatoAnnoP holds the sum of the four quarterly targets, not an
        ' ordered amount.
        Dim totOrdinatoAnnoP As Double
        Dim percAnnoP As String

        Do While Not rs.EOF()

            ' The per-record values are reset on each pass, so a record with a NULL sum shows 0
            ' and the percentages show "0".
            ordinatoY = 0

            If Not IsDBNull(rs("totaleordini").Value) Then ordinatoY = rs("totaleordini").Value

            Dim PercOrdinatoI As String = "0"
            Dim PercOrdinatoII As String = "0"
            Dim PercOrdinatoIII As String = "0"
            Dim PercOrdinatoIV As String = "0"
            totOrdinatoAnnoP = 0
            percAnnoP = "0"

            ' The quarterly targets are read by position from target.* columns 5 to 8, and a NULL
            ' counts as 0. Reordering the columns of the target table would shift every one of
            ' these reads, including columns 11 to 14 used in the grid rows.
            If Not IsDBNull(rs(5).Value) Then
                targetI = rs(5).Value
            Else
                targetI = 0
            End If

            If Not IsDBNull(rs(6).Value) Then
                targetII = rs(6).Value
            Else
                targetII = 0
            End If

            If Not IsDBNull(rs(7).Value) Then
                targetIII = rs(7).Value
            Else
                targetIII = 0
            End If

            If Not IsDBNull(rs(8).Value) Then
                targetIV = rs(8).Value
            Else
                targetIV = 0
            End If

            ' For example, targets of 100, 200, 150 and 50 give a yearly target of 500.
            totOrdinatoAnnoP = targetI + targetII + targetIII + targetIV

            ' In invoice mode a record with no match hides the chart and the percentage panel
            ' without a message. The GoTo leaves the loop entirely and goes straight to the
            ' cleanup.
            If RadioButton2.Checked = True And IsDBNull(rs(0).Value) Then
                Chart1.Visible = False
                GroupPerc.Visible = False
                GoTo nextcliente
            End If

            ' In order mode a NULL first target column means the aggregate found nothing in the
            ' period, so a message is shown and the loop ends.
            If IsDBNull(rs(0).Value) Then
                MsgBox("ATTENZIONE - Nessuna corrispondenza trovata nel periodo corrente!", MsgBoxStyle.Information)
                GoTo nextcliente
            End If

            ' A zero first-quarter target stops the report here. This is also what keeps the
            ' division by targetI, which has no zero check of its own, away from zero.
            If targetI = 0 Then
                MsgBox("ATTENZIONE - Devi inserire gli importi nei 4 trimestri indicati nella sezione Budget!", MsgBoxStyle.Information)
                GoTo nextcliente
            End If

            ' Order mode runs four more aggregate queries against ordini, one for each calendar
            ' quarter. These use fixed quarter bounds instead of the period filter in Where, so T1
            ' to T4 always cover whole quarters.
            If RadioButton1.Checked = True Then


                'VALORE ORDINA QUARTO 1°
                Dim Anno1 As String = Year(CDate(data1))
                Dim rs000 As New ADODB.Recordset

                ' The quarter start takes its year from data1 and the quarter end takes its year
                ' from data2. For example, data1 "01/01/2024" with data2 "30/06/2024" gives
                ' "01/01/2024" to "31/03/2024".
                Dim datadalPeriodo0Q1 As String = "01/01/" & Year(CDate(data1))
                Dim dataalPeriodo0Q1 As String = "31/03/" & Year(CDate(data2))
                Dim cTarget0T1 As String = ""
                Dim T1 As Double = 0
                cTarget0T1 = "Select target.*, SUM(ordini.imponibile) as totaleordiniT "
                cTarget0T1 = cTarget0T1 & "From target Left Join mandanti ON target.codman = mandanti.codman "
                cTarget0T1 = cTarget0T1 & "Left Join ordini ON ordini.codman = target.codman "
                ' The filter is the same as in the main query (principal, competence,
                ' principal-level target rows), but the dates are fixed to the quarter.
                cTarget0T1 = cTarget0T1 & "WHERE idriga > 0 AND ordini.dataord between '" & DateMySql(datadalPeriodo0Q1) & "' AND '" & DateMySql(dataalPeriodo0Q1) & "' AND target.Competenza = '" & sCompetenza & "' "
                cTarget0T1 = cTarget0T1 & "AND ISNULL(target.CodCli) AND ISNULL(target.CodAge) And target.codman = " & sIDMan & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If rs000.State = ADODB.ObjectStateEnum.adStateOpen Then rs000.Close()
                rs000.Open(cTarget0T1, cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                ' A quarter with no orders returns a NULL sum, which becomes 0 here so that the
                ' subtraction and the percentage below still work.
                If Not IsDBNull(rs000("totaleordiniT").Value) Then
                    T1 = rs000("totaleordiniT").Value
                Else
                    T1 = 0
                End If
                rs000.Close()

                'VALORE ORDINA QUARTO 2°
                Dim rs00 As New ADODB.Recordset
                ' The second quarter follows the same steps as the first: build the query, open it
                ' on the shared connection, read totaleordiniT, and close the recordset.
                Dim T2 As Double = 0
                Dim datadalPeriodo0Q2 As String = "01/04/" & Year(CDate(data1))
                Dim dataalPeriodo0Q2 As String = "30/06/" & Year(CDate(data2))
                Dim cTarget0T2 As String = ""

                cTarget0T2 = "Select target.*, SUM(ordini.imponibile) as totaleordiniT "
                cTarget0T2 = cTarget0T2 & "From target Left Join mandanti ON target.codman = mandanti.codman AND target.Competenza = '" & sCompetenza & "' "
                cTarget0T2 = cTarget0T2 & "Left Join ordini ON ordini.codman = target.codman "
                cTarget0T2 = cTarget0T2 & "WHERE idriga > 0 And ordini.dataord between '" & DateMySql(datadalPeriodo0Q2) & "' AND '" & DateMySql(dataalPeriodo0Q2) & "' AND target.Competenza = '" & sCompetenza & "' "
                cTarget0T2 = cTarget0T2 & "And ISNULL(target.CodCli) And ISNULL(target.CodAge) And target.codman = " & sIDMan & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If rs00.State = ADODB.ObjectStateEnum.adStateOpen Then rs00.Close()
                rs00.Open(cTarget0T2, cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If Not IsDBNull(rs00("totaleordiniT").Value) Then
                    T2 = rs00("totaleordiniT").Value
                Else
                    T2 = 0
                End If
                rs00.Close()

                'VALORE ORDINA QUARTO 3°
                Dim rs01 As New ADODB.Recordset
                ' The third quarter uses the same query shape, with dates from July 1st to
                ' September 30th.
                Dim T3 As Double = 0
                Dim datadalPeriodo0Q3 As String = "01/07/" & Year(CDate(data1))
                Dim dataalPeriodo0Q3 As String = "30/09/" & Year(CDate(data2))
                Dim cTarget0T3 As String = ""

                cTarget0T3 = "Select target.*, SUM(ordini.imponibile) As totaleordiniT "
                cTarget0T3 = cTarget0T3 & "From target Left Join mandanti On target.codman = mandanti.codman And target.Competenza = '" & sCompetenza & "' "
                cTarget0T3 = cTarget0T3 & "Left Join ordini ON ordini.codman = target.codman "
                cTarget0T3 = cTarget0T3 & "WHERE idriga > 0 AND ordini.dataord between '" & DateMySql(datadalPeriodo0Q3) & "' AND '" & DateMySql(dataalPeriodo0Q3) & "' AND target.Competenza = '" & sCompetenza & "' "
                cTarget0T3 = cTarget0T3 & "AND ISNULL(target.CodCli) AND ISNULL(target.CodAge) And target.codman = " & sIDMan & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If rs01.State = ADODB.ObjectStateEnum.adStateOpen Then rs01.Close()
                rs01.Open(cTarget0T3, cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If Not IsDBNull(rs01("totaleordiniT").Value) Then
                    T3 = rs01("totaleordiniT").Value.ToString()
                Else
                    T3 = 0
                End If
                rs01.Close()

                'VALORE ORDINA QUARTO 4°

                Dim rs02 As New ADODB.Recordset
                ' The fourth quarter uses the same query shape, with dates from October 1st to
                ' December 31st.
                Dim T4 As Double = 0
                Dim datadalPeriodo0Q4 As String = "01/10/" & Year(CDate(data1))
                Dim dataalPeriodo0Q4 As String = "31/12/" & Year(CDate(data2))
                Dim cTarget0T4 As String = ""

                cTarget0T4 = "Select target.*, SUM(ordini.imponibile) as totaleordiniT "
                cTarget0T4 = cTarget0T4 & "From target Left Join mandanti ON target.codman = mandanti.codman AND target.Competenza = '" & sCompetenza & "' "
                cTarget0T4 = cTarget0T4 & "Left Join ordini ON ordini.codman = target.codman "
                cTarget0T4 = cTarget0T4 & "WHERE idriga > 0 AND ordini.dataord between '" & DateMySql(datadalPeriodo0Q4) & "' AND '" & DateMySql(dataalPeriodo0Q4) & "' AND target.Competenza = '" & sCompetenza & "' "
                cTarget0T4 = cTarget0T4 & "AND ISNULL(target.CodCli) AND ISNULL(target.CodAge) And target.codman = " & sIDMan & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If rs02.State = ADODB.ObjectStateEnum.adStateOpen Then rs02.Close()
                rs02.Open(cTarget0T4, cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If Not IsDBNull(rs02("totaleordiniT").Value) Then
                    T4 = rs02("totaleordiniT").Value.ToString()
                Else
                    T4 = 0
                End If
                rs02.Close()

                ' The percentage is how far the actual amount is above or below the target. For
                ' example, T1 = 120 against targetI = 100 gives 20%, and T1 = 80 gives -20%. CInt
                ' rounds half to even, so 12.5 shows as 12%. When the period total is 0, the value
                ' stays "0".
                If ordinatoY > 0 Then
                    sommatoria = ((T1 / targetI) - 1) * 100
                    PercOrdinatoI = CInt(sommatoria) & "%"
                End If

                ' Quarters II to IV also require a positive target, because a zero target would
                ' make the division meaningless.
                If ordinatoY > 0 And targetII > 0 Then
                    sommatoria = ((T2 / targetII) - 1) * 100
                    PercOrdinatoII = CInt(sommatoria) & "%"
                End If

                If ordinatoY > 0 And targetIII > 0 Then
                    sommatoria = ((T3 / targetIII) - 1) * 100
                    PercOrdinatoIII = CInt(sommatoria) & "%"
                End If

                If ordinatoY > 0 And targetIV > 0 Then
                    sommatoria = ((T4 / targetIV) - 1) * 100
                    PercOrdinatoIV = CInt(sommatoria) & "%"
                End If

                ' The yearly percentage compares the period total with the sum of the four
                ' targets. For example, 450 against 500 gives -10%.
                If ordinatoY > 0 And totOrdinatoAnnoP > 0 Then
                    sommatoria = ((ordinatoY / totOrdinatoAnnoP) - 1) * 100
                    percAnnoP = CInt(sommatoria) & "%"
                End If

                ' Each row has 25 cells, in this order: the name; each quarter's target (N2)
                ' followed by target column 11 to 14; the period total; for each quarter, the
                ' actual amount minus the target and the percentage; the yearly target, the
                ' remainder and the yearly percentage; and T1 to T4. Quarters that are not
                ' selected get empty strings.
                If CheckBox1.Checked = True And CheckBox2.Checked = False And CheckBox3.Checked = False And CheckBox4.Checked = False Then
                    DataGridBudgetO.Rows.Add(Mandante, Format(rs(5).Value, "N2"), Format(rs(11).Value, "N"), Format(rs(6).Value, "N2"), Format(rs(12).Value, "N"), Format(rs(7).Value, "N2"), Format(rs(13).Value, "N"), Format(rs(8).Value, "N2"), Format(rs(14).Value, "N"), Format(rs("totaleordini").Value, "N"), Format(T1 - rs(5).Value, "N2"), PercOrdinatoI, "", "", "", "", "", "", Format(totOrdinatoAnnoP, "N2"), Format(totOrdinatoAnnoP - ordinatoY, "N2"), percAnnoP, Format(T1, "N2"), Format(T2, "N2"), Format(T3, "N2"), Format(T4, "N2"))
                End If

                ' A row is added only when the checked boxes form a run starting from CheckBox1.
                ' Any other combination, such as CheckBox2 alone, adds nothing, and the grid stays
                ' empty.
                If CheckBox1.Checked = True And CheckBox2.Checked = True And CheckBox3.Checked = False And CheckBox4.Checked = False Then
                    DataGridBudgetO.Rows.Add(Mandante, Format(rs(5).Value, "N2"), Format(rs(11).Value, "N"), Format(rs(6).Value, "N2"), Format(rs(12).Value, "N"), Format(rs(7).Value, "N2"), Format(rs(13).Value, "N"), Format(rs(8).Value, "N2"), Format(rs(14).Value, "N"), Format(rs("totaleordini").Value, "N"), Format(T1 - rs(5).Value, "N2"), PercOrdinatoI, Format(T2 - targetII, "N2"), PercOrdinatoII, "", "", "", "", Format(totOrdinatoAnnoP, "N2"), Format(totOrdinatoAnnoP - ordinatoY, "N2"), percAnnoP, Format(T1, "N2"), Format(T2, "N2"), Format(T3, "N2"), Format(T4, "N2"))
                End If

                If CheckBox1.Checked = True And CheckBox2.Checked = True And CheckBox3.Checked = True And CheckBox4.Checked = False Then
                    DataGridBudgetO.Rows.Add(Mandante, Format(rs(5).Value, "N2"), Format(rs(11).Value, "N"), Format(rs(6).Value, "N2"), Format(rs(12).Value, "N"), Format(rs(7).Value, "N2"), Format(rs(13).Value, "N"), Format(rs(8).Value, "N2"), Format(rs(14).Value, "N"), Format(rs("totaleordini").Value, "N"), Format(T1 - rs(5).Value, "N2"), PercOrdinatoI, Format(T2 - rs(6).Value, "N2"), PercOrdinatoII, Format(T3 - rs(7).Value, "N2"), PercOrdinatoIII, "", "", Format(totOrdinatoAnnoP, "N2"), Format(totOrdinatoAnnoP - ordinatoY, "N2"), percAnnoP, Format(T1, "N2"), Format(T2, "N2"), Format(T3, "N2"), Format(T4, "N2"))
                End If

                ' With all four boxes checked, every difference and percentage column is filled.
                If CheckBox1.Checked = True And CheckBox2.Checked = True And CheckBox3.Checked = True And CheckBox4.Checked = True Then
                    DataGridBudgetO.Rows.Add(Mandante, Format(rs(5).Value, "N2"), Format(rs(11).Value, "N"), Format(rs(6).Value, "N2"), Format(rs(12).Value, "N"), Format(rs(7).Value, "N2"), Format(rs(13).Value, "N"), Format(rs(8).Value, "N2"), Format(rs(14).Value, "N"), Format(rs("totaleordini").Value, "N"), Format(T1 - rs(5).Value, "N2"), PercOrdinatoI, Format(T2 - rs(6).Value, "N2"), PercOrdinatoII, Format(T3 - rs(7).Value, "N2"), PercOrdinatoIII, Format(T4 - rs(8).Value, "N2"), PercOrdinatoIV, Format(totOrdinatoAnnoP, "N2"), Format(totOrdinatoAnnoP - ordinatoY, "N2"), percAnnoP, Format(T1, "N2"), Format(T2, "N2"), Format(T3, "N2"), Format(T4, "N2"))
                End If

            End If
            ' Invoice mode repeats the order-mode steps against fatture, using F_datafat for the
            ' quarter bounds and F_imponibile for the sums.
            If RadioButton2.Checked = True Then

                'VALORE ORDINA QUARTO 1°
                Dim rs000 As New ADODB.Recordset
                Dim T1 As Double = 0
                ' As in order mode, the quarter bounds take their year from data1 and data2, and
                ' they ignore the Where period.
                Dim datadalPeriodo0Q1 As String = "01/01/" & Year(CDate(data1))
                Dim dataalPeriodo0Q1 As String = "31/03/" & Year(CDate(data2))
                Dim cTarget0T1 As String = ""

                cTarget0T1 = "Select target.*, SUM(fatture.F_imponibile) as totaleordiniT "
                cTarget0T1 = cTarget0T1 & "From target Left Join mandanti ON target.codman = mandanti.codman "
                cTarget0T1 = cTarget0T1 & "Left Join fatture ON fatture.F_codman = target.codman "
                cTarget0T1 = cTarget0T1 & "WHERE idriga > 0 AND fatture.F_datafat between '" & DateMySql(datadalPeriodo0Q1) & "' AND '" & DateMySql(dataalPeriodo0Q1) & "' AND target.Competenza = '" & sCompetenza & "' "
                cTarget0T1 = cTarget0T1 & "AND ISNULL(target.CodCli) AND ISNULL(target.CodAge) And target.codman = " & sIDMan & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If rs000.State = ADODB.ObjectStateEnum.adStateOpen Then rs000.Close()
                rs000.Open(cTarget0T1, cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                ' When a quarter has no invoices, the NULL sum counts as 0.
                If Not IsDBNull(rs000("totaleordiniT").Value) Then
                    T1 = rs000("totaleordiniT").Value
                Else
                    T1 = 0
                End If
                rs000.Close()

                'VALORE ORDINA QUARTO 2°
                Dim rs00 As New ADODB.Recordset
                Dim T2 As Double = 0
                Dim datadalPeriodo0Q2 As String = "01/04/" & Year(CDate(data1))
                Dim dataalPeriodo0Q2 As String = "30/06/" & Year(CDate(data2))
                Dim cTarget0T2 As String = ""

                cTarget0T2 = "Select target.*, SUM(fatture.F_imponibile) as totaleordiniT "
                cTarget0T2 = cTarget0T2 & "From target Left Join mandanti ON target.codman = mandanti.codman "
                cTarget0T2 = cTarget0T2 & "Left Join fatture ON fatture.F_codman = target.codman "
                cTarget0T2 = cTarget0T2 & "WHERE idriga > 0 And fatture.F_datafat between '" & DateMySql(datadalPeriodo0Q2) & "' AND '" & DateMySql(dataalPeriodo0Q2) & "' AND target.Competenza = '" & sCompetenza & "' "
                cTarget0T2 = cTarget0T2 & "AND ISNULL(target.CodCli) AND ISNULL(target.CodAge) And target.codman = " & sIDMan & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If rs00.State = ADODB.ObjectStateEnum.adStateOpen Then rs00.Close()
                rs00.Open(cTarget0T2, cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If Not IsDBNull(rs00("totaleordiniT").Value) Then
                    T2 = rs00("totaleordiniT").Value
                Else
                    T2 = 0
                End If
                rs00.Close()

                'VALORE ORDINA QUARTO 3°
                Dim rs01 As New ADODB.Recordset
                Dim T3 As Double = 0
                Dim datadalPeriodo0Q3 As String = "01/07/" & Year(CDate(data1))
                Dim dataalPeriodo0Q3 As String = "30/09/" & Year(CDate(data2))
                Dim cTarget0T3 As String = ""

                cTarget0T3 = "Select target.*, SUM(fatture.F_imponibile) as totaleordiniT "
                cTarget0T3 = cTarget0T3 & "From target Left Join mandanti ON target.codman = mandanti.codman "
                cTarget0T3 = cTarget0T3 & "Left Join fatture ON fatture.F_codman = target.codman "
                cTarget0T3 = cTarget0T3 & "WHERE idriga > 0 AND fatture.F_datafat between '" & DateMySql(datadalPeriodo0Q3) & "' AND '" & DateMySql(dataalPeriodo0Q3) & "' AND target.Competenza = '" & sCompetenza & "' "
                cTarget0T3 = cTarget0T3 & "AND ISNULL(target.CodCli) AND ISNULL(target.CodAge) And target.codman = " & sIDMan & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If rs01.State = ADODB.ObjectStateEnum.adStateOpen Then rs01.Close()
                rs01.Open(cTarget0T3, cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If Not IsDBNull(rs01("totaleordiniT").Value) Then
                    T3 = rs01("totaleordiniT").Value.ToString()
                Else
                    T3 = 0
                End If
                rs01.Close()

                'VALORE ORDINA QUARTO 4°
                Dim rs02 As New ADODB.Recordset
                Dim T4 As Double = 0
                Dim datadalPeriodo0Q4 As String = "01/10/" & Year(CDate(data1))
                Dim dataalPeriodo0Q4 As String = "31/12/" & Year(CDate(data2))
                Dim cTarget0T4 As String = ""

                cTarget0T4 = "Select target.*, SUM(fatture.F_imponibile) as totaleordiniT "
                cTarget0T4 = cTarget0T4 & "From target Left Join mandanti ON target.codman = mandanti.codman "
                cTarget0T4 = cTarget0T4 & "Left Join fatture ON fatture.F_codman = target.codman "
                cTarget0T4 = cTarget0T4 & "WHERE idriga > 0 AND fatture.F_datafat between '" & DateMySql(datadalPeriodo0Q4) & "' AND '" & DateMySql(dataalPeriodo0Q4) & "' AND target.Competenza = '" & sCompetenza & "' "
                cTarget0T4 = cTarget0T4 & "AND ISNULL(target.CodCli) AND ISNULL(target.CodAge) And target.codman = " & sIDMan & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If rs02.State = ADODB.ObjectStateEnum.adStateOpen Then rs02.Close()
                rs02.Open(cTarget0T4, cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If Not IsDBNull(rs02("totaleordiniT").Value) Then
                    T4 = rs02("totaleordiniT").Value.ToString()
                Else
                    T4 = 0
                End If
                rs02.Close()

                ' Here ordinatoY holds the invoiced total, and the percentage formulas are the
                ' same as in order mode.
                If ordinatoY > 0 Then
                    sommatoria = ((T1 / targetI) - 1) * 100
                    PercOrdinatoI = CInt(sommatoria) & "%"
                End If

                If ordinatoY > 0 And targetII > 0 Then
                    sommatoria = ((T2 / targetII) - 1) * 100
                    PercOrdinatoII = CInt(sommatoria) & "%"
                End If

                If ordinatoY > 0 And targetIII > 0 Then
                    sommatoria = ((T3 / targetIII) - 1) * 100
                    PercOrdinatoIII = CInt(sommatoria) & "%"
                End If

                If ordinatoY > 0 And targetIV > 0 Then
                    sommatoria = ((T4 / targetIV) - 1) * 100
                    PercOrdinatoIV = CInt(sommatoria) & "%"
                End If

                If ordinatoY > 0 And totOrdinatoAnnoP > 0 Then
                    sommatoria = ((ordinatoY / totOrdinatoAnnoP) - 1) * 100
                    percAnnoP = CInt(sommatoria) & "%"
                End If

                ' This builds the same 25-cell row layout as in order mode, so the chart code
                ' below can read the same cell indexes in both modes.
                If CheckBox1.Checked = True And CheckBox2.Checked = False And CheckBox3.Checked = False And CheckBox4.Checked = False Then
                    DataGridBudgetO.Rows.Add(Mandante, Format(rs(5).Value, "N2"), Format(rs(11).Value, "N"), Format(rs(6).Value, "N2"), Format(rs(12).Value, "N"), Format(rs(7).Value, "N2"), Format(rs(13).Value, "N"), Format(rs(8).Value, "N2"), Format(rs(14).Value, "N"), Format(rs("totaleordini").Value, "N"), Format(T1 - rs(5).Value, "N2"), PercOrdinatoI, "", "", "", "", "", "", Format(totOrdinatoAnnoP, "N2"), Format(totOrdinatoAnnoP - ordinatoY, "N2"), percAnnoP, Format(T1, "N2"), Format(T2, "N2"), Format(T3, "N2"), Format(T4, "N2"))
                End If

                If CheckBox1.Checked = True And CheckBox2.Checked = True And CheckBox3.Checked = False And CheckBox4.Checked = False Then
                    DataGridBudgetO.Rows.Add(Mandante, Format(rs(5).Value, "N2"), Format(rs(11).Value, "N"), Format(rs(6).Value, "N2"), Format(rs(12).Value, "N"), Format(rs(7).Value, "N2"), Format(rs(13).Value, "N"), Format(rs(8).Value, "N2"), Format(rs(14).Value, "N"), Format(rs("totaleordini").Value, "N"), Format(T1 - rs(5).Value, "N2"), PercOrdinatoI, Format(T2 - targetII, "N2"), PercOrdinatoII, "", "", "", "", Format(totOrdinatoAnnoP, "N2"), Format(totOrdinatoAnnoP - ordinatoY, "N2"), percAnnoP, Format(T1, "N2"), Format(T2, "N2"), Format(T3, "N2"), Format(T4, "N2"))
                End If

                If CheckBox1.Checked = True And CheckBox2.Checked = True And CheckBox3.Checked = True And CheckBox4.Checked = False Then
                    DataGridBudgetO.Rows.Add(Mandante, Format(rs(5).Value, "N2"), Format(rs(11).Value, "N"), Format(rs(6).Value, "N2"), Format(rs(12).Value, "N"), Format(rs(7).Value, "N2"), Format(rs(13).Value, "N"), Format(rs(8).Value, "N2"), Format(rs(14).Value, "N"), Format(rs("totaleordini").Value, "N"), Format(T1 - rs(5).Value, "N2"), PercOrdinatoI, Format(T2 - rs(6).Value, "N2"), PercOrdinatoII, Format(T3 - rs(7).Value, "N2"), PercOrdinatoIII, "", "", Format(totOrdinatoAnnoP, "N2"), Format(totOrdinatoAnnoP - ordinatoY, "N2"), percAnnoP, Format(T1, "N2"), Format(T2, "N2"), Format(T3, "N2"), Format(T4, "N2"))
                End If

                If CheckBox1.Checked = True And CheckBox2.Checked = True And CheckBox3.Checked = True And CheckBox4.Checked = True Then
                    DataGridBudgetO.Rows.Add(Mandante, Format(rs(5).Value, "N2"), Format(rs(11).Value, "N"), Format(rs(6).Value, "N2"), Format(rs(12).Value, "N"), Format(rs(7).Value, "N2"), Format(rs(13).Value, "N"), Format(rs(8).Value, "N2"), Format(rs(14).Value, "N"), Format(rs("totaleordini").Value, "N"), Format(T1 - rs(5).Value, "N2"), PercOrdinatoI, Format(T2 - rs(6).Value, "N2"), PercOrdinatoII, Format(T3 - rs(7).Value, "N2"), PercOrdinatoIII, Format(T4 - rs(8).Value, "N2"), PercOrdinatoIV, Format(totOrdinatoAnnoP, "N2"), Format(totOrdinatoAnnoP - ordinatoY, "N2"), percAnnoP, Format(T1, "N2"), Format(T2, "N2"), Format(T3, "N2"), Format(T4, "N2"))
                End If

            End If
            ' Only the row just added gets the taller height, so each record sets its own row.
            If DataGridBudgetO.Rows.Count > 0 Then DataGridBudgetO.Rows(DataGridBudgetO.Rows.Count - 1).Height = 35

            rs.MoveNext()
        Loop

        ' The Target series is always cleared first, so the points below start from empty.
        Chart1.Series("Target").Points.Clear()

        ' If there is no series named "Ordinato", indexing it throws. That happens when a previous
        ' invoice-mode call renamed it at the end of the method. The Catch clears the "Fatturato"
        ' series and renames it back, so the code below can always use "Ordinato".
        Try
            Chart1.Series("Ordinato").Points.Clear()
        Catch ex As Exception
            Chart1.Series("Fatturato").Points.Clear()
            Chart1.Series("Fatturato").Name = "Ordinato"
        End Try
        ' With no rows, the chart and labels are skipped, and the cleanup and visibility steps
        ' still run.
        If DataGridBudgetO.Rows.Count = 0 Then GoTo nextcliente

        'PRIMA RIGA SELEZIONATA DEL GRID
        Dim r As Integer
        r = RigaSelezionata

        txtIDMan.Visible = True
        Label14.Visible = True
        ' The principal ID is recovered from the name in cell 0 through TrovaIDdaNome, rather than
        ' taken from ID.
        txtIDMan.Text = ""
        Label4.Text = ""
        txtIDMan.Text = TrovaIDdaNome("mandanti", DataGridBudgetO.Rows(r).Cells(0).Value, "")
        Label14.Text = DataGridBudgetO.Rows(r).Cells(0).Value

        ' The first pair of points compares the yearly target in cell 18 with the period total in
        ' cell 9, using the principal name as the label.
        Chart1.Series("Target").Points.AddXY(DataGridBudgetO.Rows(r).Cells(0).Value, DataGridBudgetO.Rows(r).Cells(18).Value)
        Chart1.Series("Ordinato").Points.AddXY(DataGridBudgetO.Rows(r).Cells(0).Value, DataGridBudgetO.Rows(r).Cells(9).Value)

        ' Each selected quarter adds one Target point (cells 1, 3, 5, 7) and one Ordinato point
        ' (T1 to T4 in cells 21 to 24), so the number of bars matches the checked boxes.
        If CheckBox1.Checked = True And CheckBox2.Checked = False And CheckBox3.Checked = False And CheckBox4.Checked = False Then

            Chart1.Series("Target").Points.AddXY("", DataGridBudgetO.Rows(r).Cells(1).Value)
            Chart1.Series("Ordinato").Points.AddXY("Target I", DataGridBudgetO.Rows(r).Cells(21).Value)
        End If

        If CheckBox1.Checked = True And CheckBox2.Checked = True And CheckBox3.Checked = False And CheckBox4.Checked = False Then

            Chart1.Series("Target").Points.AddXY("", DataGridBudgetO.Rows(r).Cells(1).Value)
            Chart1.Series("Ordinato").Points.AddXY("Target I", DataGridBudgetO.Rows(r).Cells(21).Value)

            Chart1.Series("Target").Points.AddXY("", DataGridBudgetO.Rows(r).Cells(3).Value)
            Chart1.Series("Ordinato").Points.AddXY("Target II", DataGridBudgetO.Rows(r).Cells(22).Value)

        End If

        If CheckBox1.Checked = True And CheckBox2.Checked = True And CheckBox3.Checked = True And CheckBox4.Checked = False Then

            Chart1.Series("Target").Points.AddXY("", DataGridBudgetO.Rows(r).Cells(1).Value)
            Chart1.Series("Ordinato").Points.AddXY("Target I", DataGridBudgetO.Rows(r).Cells(21).Value)

            Chart1.Series("Target").Points.AddXY("", DataGridBudgetO.Rows(r).Cells(3).Value)
            Chart1.Series("Ordinato").Points.AddXY("Target II", DataGridBudgetO.Rows(r).Cells(22).Value)

            Chart1.Series("Target").Points.AddXY("", DataGridBudgetO.Rows(r).Cells(5).Value)
            Chart1.Series("Ordinato").Points.AddXY("Target III", DataGridBudgetO.Rows(r).Cells(23).Value)

        End If

        If CheckBox1.Checked = True And CheckBox2.Checked = True And CheckBox3.Checked = True And CheckBox4.Checked = True Then

            Chart1.Series("Target").Points.AddXY("", DataGridBudgetO.Rows(r).Cells(1).Value)
            Chart1.Series("Ordinato").Points.AddXY("Target I", DataGridBudgetO.Rows(r).Cells(21).Value)

            Chart1.Series("Target").Points.AddXY("", DataGridBudgetO.Rows(r).Cells(3).Value)
            Chart1.Series("Ordinato").Points.AddXY("Target II", DataGridBudgetO.Rows(r).Cells(22).Value)

            Chart1.Series("Target").Points.AddXY("", DataGridBudgetO.Rows(r).Cells(5).Value)
            Chart1.Series("Ordinato").Points.AddXY("Target III", DataGridBudgetO.Rows(r).Cells(23).Value)

            Chart1.Series("Target").Points.AddXY("", DataGridBudgetO.Rows(r).Cells(7).Value)
            Chart1.Series("Ordinato").Points.AddXY("Target IV", DataGridBudgetO.Rows(r).Cells(24).Value)

        End If

        ' Labels 18 to 21 show the quarter percentages. Labels 15, 13, 16 and 17 show the yearly
        ' target, the period total, the remainder and the yearly percentage from the same row.
        Label18.Text = DataGridBudgetO.Rows(r).Cells(11).Value
        Label19.Text = DataGridBudgetO.Rows(r).Cells(13).Value
        Label20.Text = DataGridBudgetO.Rows(r).Cells(15).Value
        Label21.Text = DataGridBudgetO.Rows(r).Cells(17).Value

        Label15.Text = DataGridBudgetO.Rows(r).Cells(18).Value
        Label13.Text = DataGridBudgetO.Rows(r).Cells(9).Value
        Label16.Text = DataGridBudgetO.Rows(r).Cells(19).Value
        Label17.Text = DataGridBudgetO.Rows(r).Cells(20).Value

        ' The hint appears only when the grid holds more than two rows, because Count - 1 > 1
        ' requires at least three.
        If DataGridBudgetO.Rows.Count - 1 > 1 Then
            MsgBox("Per visualizzare il grafico delle altre ditte mandanti in elenco devi selezionare facendo doppio clik sulla riga.", MsgBoxStyle.Information)
        End If
        ' This line only enables Button6; nothing in this method disables it.
        If DataGridBudgetO.RowCount > 0 Then Button6.Enabled = True

' Every GoTo lands here, including the ones from inside the loop, so the main recordset and the
' connection are closed on each path that reaches this point.
nextcliente:
        'Ripulisce la memoria
        rs.Close()
        cn.Close()

        Me.Show()
        ' In invoice mode the series is renamed to "Fatturato" for display. The Any check skips
        ' the rename when the series is already named that way. The Try at the top of the chart
        ' code reverses this on the next call.
        If RadioButton2.Checked = True And Chart1.Series.Any(Function(s) s.Name = "Ordinato") Then Chart1.Series("Ordinato").Name = "Fatturato"

        ' The other lists are hidden and only the budget grid stays visible, whatever path led
        ' here.
        GroupBox3.Visible = False
        GridListaMandCli.Visible = False
        GridListaOrdini.Visible = False
        DataGridBudgetO.Visible = True

    End Sub

End Class
