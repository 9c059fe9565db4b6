Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Imports MySql.Data.MySqlClient
Imports System.Net.Mail

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills GridListaOrdini with thirteen rows: one per month of a single year, then a totals row.
    ''' Each row holds the month label in its first two cells, the target from targetm, the actual
    ''' amount and the percentage gap. RadioButton1 sums ordini.imponibile by order date and
    ''' RadioButton2 sums fatture.F_imponibile by invoice date. One of the two must be checked,
    ''' because the SELECT clause is built only inside those branches. Formattivo is "Agenti" or
    ''' "Clienti" and selects whether orders are matched to the target by agent or by client.
    ''' TotaleOrdini comes from the caller and is shown unchanged as the year's actual amount.
    ''' </summary>
    Private Sub CaricaGrigliaMesi(ByVal data1 As String, ByVal data2 As String, ByVal IDAgente As Integer, ByVal IDMandante As Integer, ByVal TotaleOrdini As Double, ByVal Formattivo As String)

        ' Compares monthly targets with actual amounts for one agent or client and one principal
        ' over a year. A single aggregate query on targetm supplies the twelve targets, which are
        ' read by position into local variables. Twelve one-month queries then sum the actual
        ' order or invoice amounts, each on a fresh recordset over the same connection. Each
        ' month's gap in percent is built into a string, and only when all thirteen values are
        ' ready is GridListaOrdini cleared and refilled, ending with a highlighted totals row. If
        ' no target row matches, only a message appears and the grid keeps its earlier rows.
        Dim Db1 As New ADODB.Connection
        ' tbTarget holds the single aggregate row. All twelve targets are read from it before the
        ' no-match test, and it stays open until the Finally block closes it, after the grid is
        ' filled.
        Dim tbTarget As New ADODB.Recordset
        ' The main SQL text is assembled piece by piece in the order SELECT, FROM, joins, WHERE,
        ' ORDER BY. Each piece ends with a space so the next one can be appended directly, and
        ' changing the order of the appends produces invalid SQL.
        Dim MySQLL As String
        ' Holds the year filter for the main query only; every month query writes its own date
        ' range inline instead of using it.
        Dim ClausolaWhere As String
        ' The percentage strings start from the Integer 0, converted to the text "0". A month
        ' keeps "0", with no percent sign, whenever its target or TotaleOrdini is not positive,
        ' because its percentage is then never computed.
        Dim percGScostoM As String = 0
        ' percGScostoM above fills the GENNAIO row. This string fills FEBBRAIO, and each string
        ' declared after it fills the following month, as the Insert calls show.
        Dim percFScostoM As String = 0
        ' Shown in the MARZO row.
        Dim percAScostoM As String = 0
        ' Shown in the APRILE row.
        Dim percMScostoM As String = 0
        ' Shown in the MAGGIO row.
        Dim percGiScostoM As String = 0
        ' Shown in the GIUGNO row.
        Dim percLScostoM As String = 0
        ' Shown in the LUGLIO row.
        Dim percArScostoM As String = 0
        ' Shown in the AGOSTO row.
        Dim percScScostoM As String = 0
        ' Shown in the SETTEMBRE row.
        Dim percOScostoM As String = 0
        ' Shown in the OTTOBRE row.
        Dim percNScostoM As String = 0
        ' Shown in the NOVEMBRE row; DICEMBRE uses percTotM instead.
        Dim percDScostoM As String = 0
        ' percTotM holds the percentage shown in the DICEMBRE row, as the Insert calls below show.
        Dim percTotM As String = 0
        ' The sum of the twelve monthly targets, computed once all of them are read.
        Dim totLordoM As Double = 0

        '-----------------------------------------------------------------------------------------
        '
        '                               PREPARO DATA DI RIFERIMENTO
        '
        '-----------------------------------------------------------------------------------------
        If data1 = "" Then
            ' With no date given, the current year is used. The bounds are built day-first and
            ' passed to DateMySql for the SQL literals. Every month bracket below is built the
            ' same way.
            data1 = "01/01/" & VB.Now.Year
            ' Both bounds are rebuilt from the clock, so an empty data1 also discards whatever
            ' data2 held, and the range becomes the whole of the current year.
            data2 = "31/12/" & VB.Now.Year
        Else
            ' Only the year of each input is kept, so any day inside a year selects that whole
            ' year. data2 must also hold a date here, because Year converts the string following
            ' the current culture's date order.
            data1 = "01/01/" & VB.Year(data1)
            ' Example: data1 in March of one year and data2 in October of the next become 1
            ' January of the first year and 31 December of the second. The main query then covers
            ' two whole years, while each month bracket below runs from that month in the first
            ' year to the same month in the second.
            data2 = "31/12/" & VB.Year(data2)
        End If

        ' Orders are filtered on ordini.dataord and invoices on fatture.F_datafat. The main query
        ' and the month queries use the same date column for each mode.
        ClausolaWhere = ""
        ' The date filter is in WHERE, not in the LEFT JOIN condition. A target with no order or
        ' invoice in the year therefore produces no joined row, and the aggregate row comes back
        ' with NULL targetm columns, which shows the no-match message.
        If RadioButton1.Checked = True Then
            ' The converted bounds are written into the SQL text inside single quotes, so the main
            ' query takes no parameters. BETWEEN includes both ends, so documents dated 1 January
            ' and 31 December both count.
            ClausolaWhere = " AND ordini.dataord between '" & DateMySql(data1) & "' AND '" & DateMySql(data2) & "'"
        End If
        If RadioButton2.Checked = True Then
            ' With RadioButton2 checked the filter moves to invoice dates, which matches the
            ' fatture join chosen below, so the year range and the summed table refer to the same
            ' documents.
            ClausolaWhere = " AND fatture.F_datafat between '" & DateMySql(data1) & "' AND '" & DateMySql(data2) & "'"
        End If

        '------------------------------------------------------------------------------------------
        '
        '                               Apro Database
        '
        '------------------------------------------------------------------------------------------
        Db1.ConnectionString = strConn
        ' One connection serves the main query and all twelve month queries. It is closed at the
        ' end of the method.
        Try
        ' Because the Open sits inside the Try, a failed connection still reaches the Finally
        ' block, where the State tests keep Close from being called on anything that never opened.
        ' There is no Catch, so this error, or any later error from a query, reaches the caller
        ' after that cleanup has run.
        Db1.Open()


        ' SUM is used without GROUP BY, so all joined rows collapse into one. MySQL returns that
        ' single row even when nothing matches, with every targetm column NULL, and the check on
        ' Fields(0) further down relies on this. SUM counts each order once for every targetm row
        ' that meets the WHERE. The target columns come from one of those rows, so both the sum
        ' and the targets hold only while one targetm row exists per agent and principal with
        ' codcli NULL.
        If RadioButton1.Checked = True Then
            ' The three name columns are aliased ragsocM, ragsocC and ragsocA so the three ragsoc
            ' columns stay distinct in the result. They and the sum come after every targetm
            ' column, which is why they leave the targetm positions unchanged.
            MySQLL = "SELECT targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(ordini.imponibile) as totaleordini "
        End If
        If RadioButton2.Checked = True Then
            ' Invoice mode differs only in the summed column. The rest of the SELECT list is the
            ' same, so each targetm column keeps its position in both modes, and ind alone decides
            ' which block of targets is read.
            MySQLL = "SELECT targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(fatture.F_imponibile) as totaleordini "
        End If

        ' targetm is the left table of every join, so names, orders and invoices are attached to
        ' target rows and not the other way round.
        MySQLL = MySQLL & "FROM targetm "
        ' The principal's name is joined by codman in every mode, before the mode-specific joins
        ' are added.
        MySQLL = MySQLL & "LEFT JOIN mandanti ON targetm.codman = mandanti.codman "

        If RadioButton1.Checked = True Then
            ' Agent mode matches orders by agent and principal only, so all of the agent's orders
            ' for that principal count, whatever the client. codcli IS NULL keeps agent-level
            ' targets apart from per-client ones.
            If Formattivo = "Agenti" Then
                ' clienti and agenti are joined in each branch only for their names. In agent mode
                ' the target's codcli is NULL, so the clienti join finds nothing and ragsocC comes
                ' back NULL.
                MySQLL = MySQLL & "LEFT JOIN clienti ON targetm.codcli = clienti.codcli "
                MySQLL = MySQLL & "LEFT JOIN agenti ON targetm.codage = agenti.codage "
                MySQLL = MySQLL & "LEFT JOIN ordini ON targetm.codage = ordini.codage AND ordini.codman = targetm.codman "
                ' IDAgente and IDMandante are Integers, so the concatenation inserts plain digits.
                MySQLL = MySQLL & "WHERE idriga >0 " & ClausolaWhere & " AND targetm.codage = " & IDAgente & " AND targetm.codman = " & IDMandante & " AND targetm.codcli IS NULL "
            End If
            If Formattivo = "Clienti" Then
                MySQLL = MySQLL & "LEFT JOIN clienti ON targetm.codcli = clienti.codcli "
                MySQLL = MySQLL & "LEFT JOIN agenti ON targetm.codage = agenti.codage "
                ' Orders join a per-client target by client and principal only, so the client's
                ' orders for that principal count whatever agent took them.
                MySQLL = MySQLL & "LEFT JOIN ordini ON targetm.codcli = ordini.codcli AND ordini.codman = targetm.codman "
                ' No codcli IS NULL test is added, because codcli = IDAgente already picks that
                ' client's targets. Example: IDAgente 57 and IDMandante 3 append "AND
                ' targetm.codcli = 57 AND targetm.codman = 3".
                MySQLL = MySQLL & "WHERE idriga >0 " & ClausolaWhere & " AND targetm.codcli = " & IDAgente & " AND targetm.codman = " & IDMandante & " "
            End If
        End If
        ' Invoice mode builds the same two join shapes on fatture, with the F_ column names in
        ' place of the ordini ones.
        If RadioButton2.Checked = True Then
            If Formattivo = "Agenti" Then
                MySQLL = MySQLL & "LEFT JOIN clienti ON targetm.codcli = clienti.codcli "
                MySQLL = MySQLL & "LEFT JOIN agenti ON targetm.codage = agenti.codage "
                ' Invoices are matched by F_codage and F_codman, the invoice counterparts of the
                ' order join.
                MySQLL = MySQLL & "LEFT JOIN fatture ON targetm.codage = fatture.F_codage AND fatture.F_codman = targetm.codman "
                ' Applies the same conditions to targetm as the order-mode agent branch; only the
                ' joined documents and their date column differ.
                MySQLL = MySQLL & "WHERE idriga >0 " & ClausolaWhere & " AND targetm.codage = " & IDAgente & " AND targetm.codman = " & IDMandante & " AND targetm.codcli IS NULL "
            End If
            If Formattivo = "Clienti" Then
                MySQLL = MySQLL & "LEFT JOIN clienti ON targetm.codcli = clienti.codcli "
                MySQLL = MySQLL & "LEFT JOIN agenti ON targetm.codage = agenti.codage "
                ' Client invoices match on F_codcli and F_codman, mirroring the order-mode client
                ' join, so the invoice's agent is not checked.
                MySQLL = MySQLL & "LEFT JOIN fatture ON targetm.codcli = fatture.F_codcli AND fatture.F_codman = targetm.codman "
                ' As in the order-mode client branch, codcli is compared with IDAgente and no
                ' codcli IS NULL test is added.
                MySQLL = MySQLL & "WHERE idriga >0 " & ClausolaWhere & " AND targetm.codcli = " & IDAgente & " AND targetm.codman = " & IDMandante & " "
            End If
        End If

        ' The result is one aggregate row, so this ordering does not decide which row comes back.
        MySQLL = MySQLL & "ORDER BY data,idriga desc, mandanti.ragsoc "

        ' tbTarget was created at the top of the method, so this check only keeps Open from
        ' running on a recordset that is already open.
        If tbTarget.State = ADODB.ObjectStateEnum.adStateOpen Then tbTarget.Close()
        ' The query runs on Db1, the connection every month query below also uses. adOpenDynamic
        ' with adLockOptimistic requests an updatable cursor, although the method only reads the
        ' one row. If MySQL rejects the SQL, Open throws and control passes to Finally.
        tbTarget.Open(MySQLL, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' The monthly targets start at 0 and are overwritten by the positional reads below.
        Dim ordineLM As Double = 0
        ' March target: field 8, or 33 in invoice mode.
        Dim ordineFM As Double = 0
        ' April target: field 9, or 34 in invoice mode.
        Dim ordineAM As Double = 0
        ' May target: field 10, or 35 in invoice mode.
        Dim ordineMM As Double = 0
        ' June target: field 11, or 36 in invoice mode.
        Dim ordineGiM As Double = 0
        ' July target: field 12, or 37 in invoice mode.
        Dim ordineLuM As Double = 0
        ' August target: field 13, or 38 in invoice mode.
        Dim ordineArM As Double = 0
        ' September target: field 14, or 39 in invoice mode.
        Dim ordineScM As Double = 0
        ' October target: field 15, or 40 in invoice mode.
        Dim ordineOM As Double = 0
        ' November target: field 16, or 41 in invoice mode.
        Dim ordineNM As Double = 0
        ' December target: field 17, or 42 in invoice mode.
        Dim ordineDM As Double = 0

        '-----------------------------------------------------------------------------------------
        '
        '                               CALCOLO ORDINI
        '
        '-----------------------------------------------------------------------------------------
        Dim tot As Double = 0
        ' percTot starts as "0" for the same reason as the month strings, and keeps it when no
        ' year gap is computed.
        Dim percTot As String = 0
        ' The monthly targets are read by ordinal. Order mode uses targetm fields 6 to 17, and
        ' invoice mode uses fields 31 to 42 (6 + 25 to 17 + 25). For example, the February invoice
        ' target is field 7 + 25 = 32. Adding, dropping or reordering a targetm column before
        ' these positions shifts every month. The name columns and the sum come after targetm.*
        ' and do not move these positions.
        Dim ind As Integer = 0
        ' The same RadioButton2 test chooses both the summed table above and this offset, so the
        ' targets and the actual amounts come from the same mode.
        If RadioButton2.Checked = True Then
            ind = 25
        End If
        ' tot takes field 6 + ind and fills the GENNAIO row. Each following line takes the next
        ' field for the next month, ending with ordineDM at 17 + ind for DICEMBRE. A NULL target
        ' counts as 0, which later suppresses that month's percentage.
        If IsDBNull(tbTarget.Fields(6 + ind).Value) = False Then tot = tbTarget.Fields(6 + ind).Value Else tot = 0
        ' The NULL test and the read use the same index. Any change to the base number or to ind
        ' has to be made in both halves of every line, or a month could test one column and read
        ' another.
        If IsDBNull(tbTarget.Fields(7 + ind).Value) = False Then ordineLM = tbTarget.Fields(7 + ind).Value Else ordineLM = 0
        If IsDBNull(tbTarget.Fields(8 + ind).Value) = False Then ordineFM = tbTarget.Fields(8 + ind).Value Else ordineFM = 0
        If IsDBNull(tbTarget.Fields(9 + ind).Value) = False Then ordineAM = tbTarget.Fields(9 + ind).Value Else ordineAM = 0
        If IsDBNull(tbTarget.Fields(10 + ind).Value) = False Then ordineMM = tbTarget.Fields(10 + ind).Value Else ordineMM = 0
        If IsDBNull(tbTarget.Fields(11 + ind).Value) = False Then ordineGiM = tbTarget.Fields(11 + ind).Value Else ordineGiM = 0
        If IsDBNull(tbTarget.Fields(12 + ind).Value) = False Then ordineLuM = tbTarget.Fields(12 + ind).Value Else ordineLuM = 0
        If IsDBNull(tbTarget.Fields(13 + ind).Value) = False Then ordineArM = tbTarget.Fields(13 + ind).Value Else ordineArM = 0
        If IsDBNull(tbTarget.Fields(14 + ind).Value) = False Then ordineScM = tbTarget.Fields(14 + ind).Value Else ordineScM = 0
        If IsDBNull(tbTarget.Fields(15 + ind).Value) = False Then ordineOM = tbTarget.Fields(15 + ind).Value Else ordineOM = 0
        If IsDBNull(tbTarget.Fields(16 + ind).Value) = False Then ordineNM = tbTarget.Fields(16 + ind).Value Else ordineNM = 0
        ' With ind = 25 this is field 42, the highest index read, so in invoice mode targetm needs
        ' at least 43 columns or Fields raises an error.
        If IsDBNull(tbTarget.Fields(17 + ind).Value) = False Then ordineDM = tbTarget.Fields(17 + ind).Value Else ordineDM = 0

        ' Example: January 1,000, March 2,500 and every other month 0 give 3,500.
        totLordoM = tot + ordineLM + ordineFM + ordineAM + ordineMM + ordineGiM + ordineLuM + ordineArM + ordineScM + ordineOM + ordineNM + ordineDM

        ' Fields(0) is the first targetm column. NULL means the aggregate row joined no target
        ' record. The grid is then left as it was and only the message is shown. The targets read
        ' above are all 0 in this case and are not used.
        If IsDBNull(tbTarget.Fields(0).Value) = True Then
            ' The message box is modal. Once it closes, both mode blocks are skipped and control
            ' goes to Finally, so the grid keeps the rows it showed before.
            MsgBox("ATTENZIONE - Nessuna corrispondenza trovata nel periodo corrente!", VB.MsgBoxStyle.Information)
        Else

            '-----------------------------------------------------------------------------------------
            '
            '                               *** ORDINI *** + PERCENTUALE SU GENNAIO
            '
            '-----------------------------------------------------------------------------------------
            If RadioButton1.Checked = True Then
                '-----------------------------------------------------------------------------------------
                '   TOTALE GENNAIO +
                '----------------------------------------------------------------------------------------
                Dim tbOrdinestca0 As New ADODB.Recordset
                ' Each month block declares its own recordset, SQL string, bounds and result, so
                ' the twelve blocks share nothing but Db1. A change to the join or filter logic
                ' has to be repeated in all twelve blocks of each mode and in the main query, or
                ' the month amounts and the targets stop describing the same documents.
                Dim MySQLtca0 As String
                ' data1 and data2 already hold the first and last day of their years, so Year
                ' returns the chosen years. When the inputs came from different years, each
                ' bracket runs from that month in data1's year to the month end in data2's year.
                Dim data00 As String = "01/01/" & VB.Year(data1)
                ' January always ends on the 31st, so with data1 and data2 in the same year the
                ' bracket is exactly that January.
                Dim data30 As String = "31/01/" & VB.Year(data2)
                ' January's actual amount, compared with tot, the January target read from field 6
                ' or 31.
                Dim importotot0 As Double = 0
                ' Actual January amount. The joins are the same as in the main query, but the date
                ' filter covers one month. There is again no GROUP BY, so exactly one row returns,
                ' and totaleordiniT is NULL when no order falls in the month.
                MySQLtca0 = "Select targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(ordini.imponibile) as totaleordiniT "
                ' The month query repeats the main query's SELECT list, but only totaleordiniT is
                ' read from its row.
                MySQLtca0 = MySQLtca0 & "From targetm Left Join mandanti ON targetm.codman = mandanti.codman "
                MySQLtca0 = MySQLtca0 & "Left Join clienti ON targetm.codcli = clienti.codcli "
                MySQLtca0 = MySQLtca0 & "Left Join agenti ON targetm.codage = agenti.codage "
                ' The principal always has to match. The agent or the client is matched depending
                ' on Formattivo.
                If Formattivo = "Agenti" Then MySQLtca0 = MySQLtca0 & "Left Join ordini ON targetm.codage = ordini.codage And ordini.codman = targetm.codman "
                ' The Clienti join matches the order's client and principal and ignores its agent,
                ' as the main query's client branch does.
                If Formattivo = "Clienti" Then MySQLtca0 = MySQLtca0 & "Left Join ordini ON targetm.codcli = ordini.codcli And ordini.codman = targetm.codman "
                ' BETWEEN includes both bound days.
                MySQLtca0 = MySQLtca0 & "WHERE idriga > 0 AND ordini.dataord between '" & DateMySql(data00) & "' AND '" & DateMySql(data30) & "'"
                ' Only agent-level targets are used (codcli IS NULL), as in the main query, so the
                ' month totals and the targets describe the same record.
                If Formattivo = "Agenti" Then MySQLtca0 = MySQLtca0 & "And targetm.codage = " & IDAgente & " And targetm.codman = " & IDMandante & " AND targetm.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                ' In Clienti mode IDAgente is compared with targetm.codcli, so the caller passes
                ' the client code in it.
                If Formattivo = "Clienti" Then MySQLtca0 = MySQLtca0 & "And targetm.codcli = " & IDAgente & " And targetm.codman = " & IDMandante & " ORDER BY data, idriga desc, mandanti.ragsoc"

                ' Like the other state checks on freshly created month recordsets, this only keeps
                ' Open from running on a recordset that is already open.
                If tbOrdinestca0.State = ADODB.ObjectStateEnum.adStateOpen Then tbOrdinestca0.Close()
                ' Runs on the shared Db1. Example: January orders of 300 and 450 for the matched
                ' target give a totaleordiniT of 750, shown as 750.00 in the GENNAIO row.
                tbOrdinestca0.Open(MySQLtca0, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' A month without orders sums to NULL and is shown as 0.00.
                If IsDBNull(tbOrdinestca0.Fields("totaleordiniT").Value) = False Then importotot0 = tbOrdinestca0.Fields("totaleordiniT").Value Else importotot0 = 0
                ' Closed straight away, because each month uses its own recordset on the shared
                ' connection.
                tbOrdinestca0.Close()

                '-----------------------------------------------------------------------------------------
                '   TOTALE FEBBRAIO +
                '----------------------------------------------------------------------------------------
                Dim tbOrdinestca As New ADODB.Recordset
                ' February's block uses names without a suffix (tbOrdinestca, MySQLtca,
                ' importotot); from March on, each block's suffix is its month number minus two,
                ' so December's is 10.
                Dim MySQLtca As String
                ' Each month starts on day 1 in data1's year and ends on its last day in data2's
                ' year; the date names carry the month number minus one, so data011 and data311
                ' belong to December.
                Dim data01 As String = "01/02/" & VB.Year(data1)
                ' February's last day comes from DaysInMonth for data2's year, so a leap year
                ' gives "29/02/" and any other year "28/02/", and no leap-year rule is written out
                ' by hand.
                Dim data31 As String = DateTime.DaysInMonth(VB.Year(data2), 2) & "/02/" & VB.Year(data2)
                ' The February total goes into importotot and is set against ordineLM, the
                ' FEBBRAIO target.
                Dim importotot As Double = 0
                MySQLtca = "Select targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(ordini.imponibile) as totaleordiniT "
                MySQLtca = MySQLtca & "From targetm Left Join mandanti ON targetm.codman = mandanti.codman "
                MySQLtca = MySQLtca & "Left Join clienti ON targetm.codcli = clienti.codcli "
                MySQLtca = MySQLtca & "Left Join agenti ON targetm.codage = agenti.codage "
                If Formattivo = "Agenti" Then MySQLtca = MySQLtca & "Left Join ordini ON targetm.codage = ordini.codage And ordini.codman = targetm.codman "
                If Formattivo = "Clienti" Then MySQLtca = MySQLtca & "Left Join ordini ON targetm.codcli = ordini.codcli And ordini.codman = targetm.codman "
                ' The closing quote of the end date is followed directly by "And" with no space;
                ' SQL ends the string literal at the quote, so the two still read as separate
                ' tokens.
                MySQLtca = MySQLtca & "WHERE idriga > 0 AND ordini.dataord between '" & DateMySql(data01) & "' AND '" & DateMySql(data31) & "'"
                If Formattivo = "Agenti" Then MySQLtca = MySQLtca & "And targetm.codage = " & IDAgente & " And targetm.codman = " & IDMandante & " AND targetm.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                If Formattivo = "Clienti" Then MySQLtca = MySQLtca & "And targetm.codcli = " & IDAgente & " And targetm.codman = " & IDMandante & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If tbOrdinestca.State = ADODB.ObjectStateEnum.adStateOpen Then tbOrdinestca.Close()
                ' Opened only after January's recordset has been closed, so apart from tbTarget at
                ' most one month recordset is open on Db1 at any time.
                tbOrdinestca.Open(MySQLtca, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' February's sum goes to importotot, the only month result without a number
                ' suffix; importotot1 to importotot10 follow for March to December.
                If IsDBNull(tbOrdinestca.Fields("totaleordiniT").Value) = False Then importotot = tbOrdinestca.Fields("totaleordiniT").Value Else importotot = 0
                tbOrdinestca.Close()

                '-----------------------------------------------------------------------------------------
                '   TOTALE MARZO +
                '----------------------------------------------------------------------------------------
                Dim tbOrdinestca1 As New ADODB.Recordset
                Dim MySQLtca1 As String
                ' March bracket. Its total goes into importotot1 and is set against ordineFM.
                Dim data02 As String = "01/03/" & VB.Year(data1)
                ' March ends on the 31st, so with one year in both inputs the bracket covers
                ' exactly March.
                Dim data32 As String = "31/03/" & VB.Year(data2)
                Dim importotot1 As Double = 0
                MySQLtca1 = "Select targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(ordini.imponibile) as totaleordiniT "
                MySQLtca1 = MySQLtca1 & "From targetm Left Join mandanti ON targetm.codman = mandanti.codman "
                MySQLtca1 = MySQLtca1 & "Left Join clienti ON targetm.codcli = clienti.codcli "
                MySQLtca1 = MySQLtca1 & "Left Join agenti ON targetm.codage = agenti.codage "
                If Formattivo = "Agenti" Then MySQLtca1 = MySQLtca1 & "Left Join ordini ON targetm.codage = ordini.codage And ordini.codman = targetm.codman "
                If Formattivo = "Clienti" Then MySQLtca1 = MySQLtca1 & "Left Join ordini ON targetm.codcli = ordini.codcli And ordini.codman = targetm.codman "
                MySQLtca1 = MySQLtca1 & "WHERE idriga > 0 AND ordini.dataord between '" & DateMySql(data02) & "' AND '" & DateMySql(data32) & "'"
                If Formattivo = "Agenti" Then MySQLtca1 = MySQLtca1 & "And targetm.codage = " & IDAgente & " And targetm.codman = " & IDMandante & " AND targetm.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                If Formattivo = "Clienti" Then MySQLtca1 = MySQLtca1 & "And targetm.codcli = " & IDAgente & " And targetm.codman = " & IDMandante & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If tbOrdinestca1.State = ADODB.ObjectStateEnum.adStateOpen Then tbOrdinestca1.Close()
                tbOrdinestca1.Open(MySQLtca1, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' From March on, the sum is turned into text with ToString and converted back to
                ' Double by the assignment. Both conversions use the current culture, so a value
                ' such as 1234.5 comes back unchanged.
                If IsDBNull(tbOrdinestca1.Fields("totaleordiniT").Value) = False Then importotot1 = tbOrdinestca1.Fields("totaleordiniT").Value.ToString Else importotot1 = 0
                tbOrdinestca1.Close()

                '-----------------------------------------------------------------------------------------
                '   TOTALE APRILE +
                '----------------------------------------------------------------------------------------
                Dim tbOrdinestca2 As New ADODB.Recordset
                Dim MySQLtca2 As String
                ' April ends on the 30th. Its total goes into importotot2 and is set against
                ' ordineAM.
                Dim data03 As String = "01/04/" & VB.Year(data1)
                Dim data33 As String = "30/04/" & VB.Year(data2)
                Dim importotot2 As Double = 0
                MySQLtca2 = "Select targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(ordini.imponibile) as totaleordiniT "
                MySQLtca2 = MySQLtca2 & "From targetm Left Join mandanti ON targetm.codman = mandanti.codman "
                MySQLtca2 = MySQLtca2 & "Left Join clienti ON targetm.codcli = clienti.codcli "
                MySQLtca2 = MySQLtca2 & "Left Join agenti ON targetm.codage = agenti.codage "
                If Formattivo = "Agenti" Then MySQLtca2 = MySQLtca2 & "Left Join ordini ON targetm.codage = ordini.codage And ordini.codman = targetm.codman "
                If Formattivo = "Clienti" Then MySQLtca2 = MySQLtca2 & "Left Join ordini ON targetm.codcli = ordini.codcli And ordini.codman = targetm.codman "
                ' April's bracket, from the 1st to the 30th, is inserted into the SQL the same way
                ' as every other month's, with both days included.
                MySQLtca2 = MySQLtca2 & "WHERE idriga > 0 AND ordini.dataord between '" & DateMySql(data03) & "' AND '" & DateMySql(data33) & "'"
                If Formattivo = "Agenti" Then MySQLtca2 = MySQLtca2 & "And targetm.codage = " & IDAgente & " And targetm.codman = " & IDMandante & "  AND targetm.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                If Formattivo = "Clienti" Then MySQLtca2 = MySQLtca2 & "And targetm.codcli = " & IDAgente & " And targetm.codman = " & IDMandante & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If tbOrdinestca2.State = ADODB.ObjectStateEnum.adStateOpen Then tbOrdinestca2.Close()
                ' Same shared connection; the recordset is closed at the end of the block, before
                ' May's query runs.
                tbOrdinestca2.Open(MySQLtca2, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' A month whose joined orders all have a NULL imponibile also sums to NULL, so it
                ' shows as 0.00 like a month with no orders.
                If IsDBNull(tbOrdinestca2.Fields("totaleordiniT").Value) = False Then importotot2 = tbOrdinestca2.Fields("totaleordiniT").Value.ToString Else importotot2 = 0
                tbOrdinestca2.Close()

                '-----------------------------------------------------------------------------------------
                '   TOTALE MAGGIO +
                '----------------------------------------------------------------------------------------
                Dim tbOrdinestca3 As New ADODB.Recordset
                Dim MySQLtca3 As String
                ' May bracket. Its total goes into importotot3 and is set against ordineMM.
                Dim data04 As String = "01/05/" & VB.Year(data1)
                Dim data34 As String = "31/05/" & VB.Year(data2)
                Dim importotot3 As Double = 0
                ' The May query differs from April's only in its bounds and in the variables that
                ' receive the result.
                MySQLtca3 = "Select targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(ordini.imponibile) as totaleordiniT "
                MySQLtca3 = MySQLtca3 & "From targetm Left Join mandanti ON targetm.codman = mandanti.codman "
                MySQLtca3 = MySQLtca3 & "Left Join clienti ON targetm.codcli = clienti.codcli "
                MySQLtca3 = MySQLtca3 & "Left Join agenti ON targetm.codage = agenti.codage "
                If Formattivo = "Agenti" Then MySQLtca3 = MySQLtca3 & "Left Join ordini ON targetm.codage = ordini.codage And ordini.codman = targetm.codman "
                If Formattivo = "Clienti" Then MySQLtca3 = MySQLtca3 & "Left Join ordini ON targetm.codcli = ordini.codcli And ordini.codman = targetm.codman "
                MySQLtca3 = MySQLtca3 & "WHERE idriga > 0 AND ordini.dataord between '" & DateMySql(data04) & "' AND '" & DateMySql(data34) & "'"
                If Formattivo = "Agenti" Then MySQLtca3 = MySQLtca3 & "And targetm.codage = " & IDAgente & " And targetm.codman = " & IDMandante & "  AND targetm.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                If Formattivo = "Clienti" Then MySQLtca3 = MySQLtca3 & "And targetm.codcli = " & IDAgente & " And targetm.codman = " & IDMandante & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If tbOrdinestca3.State = ADODB.ObjectStateEnum.adStateOpen Then tbOrdinestca2.Close()
                tbOrdinestca3.Open(MySQLtca3, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' May's sum is read into importotot3 through the same ToString conversion as
                ' March.
                If IsDBNull(tbOrdinestca3.Fields("totaleordiniT").Value) = False Then importotot3 = tbOrdinestca3.Fields("totaleordiniT").Value.ToString Else importotot3 = 0
                tbOrdinestca3.Close()

                '-----------------------------------------------------------------------------------------
                '   TOTALE GIUGNO +
                '----------------------------------------------------------------------------------------
                Dim tbOrdinestca4 As New ADODB.Recordset
                Dim MySQLtca4 As String
                ' June ends on the 30th. Its total goes into importotot4 and is set against
                ' ordineGiM.
                Dim data05 As String = "01/06/" & VB.Year(data1)
                Dim data35 As String = "30/06/" & VB.Year(data2)
                Dim importotot4 As Double = 0
                MySQLtca4 = "Select targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(ordini.imponibile) as totaleordiniT "
                MySQLtca4 = MySQLtca4 & "From targetm Left Join mandanti ON targetm.codman = mandanti.codman "
                MySQLtca4 = MySQLtca4 & "Left Join clienti ON targetm.codcli = clienti.codcli "
                MySQLtca4 = MySQLtca4 & "Left Join agenti ON targetm.codage = agenti.codage "
                If Formattivo = "Agenti" Then MySQLtca4 = MySQLtca4 & "Left Join ordini ON targetm.codage = ordini.codage And ordini.codman = targetm.codman "
                If Formattivo = "Clienti" Then MySQLtca4 = MySQLtca4 & "Left Join ordini ON targetm.codcli = ordini.codcli And ordini.codman = targetm.codman "
                ' The WHERE again filters on dataord, the column the main order query uses, so
                ' month and year figures use one date per order.
                MySQLtca4 = MySQLtca4 & "WHERE idriga > 0 AND ordini.dataord between '" & DateMySql(data05) & "' AND '" & DateMySql(data35) & "'"
                If Formattivo = "Agenti" Then MySQLtca4 = MySQLtca4 & "And targetm.codage = " & IDAgente & " And targetm.codman = " & IDMandante & "  AND targetm.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                If Formattivo = "Clienti" Then MySQLtca4 = MySQLtca4 & "And targetm.codcli = " & IDAgente & " And targetm.codman = " & IDMandante & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If tbOrdinestca4.State = ADODB.ObjectStateEnum.adStateOpen Then tbOrdinestca4.Close()
                tbOrdinestca4.Open(MySQLtca4, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If IsDBNull(tbOrdinestca4.Fields("totaleordiniT").Value) = False Then importotot4 = tbOrdinestca4.Fields("totaleordiniT").Value.ToString Else importotot4 = 0
                tbOrdinestca4.Close()

                '-----------------------------------------------------------------------------------------
                '   TOTALE LUGLIO +
                '----------------------------------------------------------------------------------------
                Dim tbOrdinestca5 As New ADODB.Recordset
                Dim MySQLtca5 As String
                ' July bracket. Its total goes into importotot5 and is set against ordineLuM.
                Dim data06 As String = "01/07/" & VB.Year(data1)
                ' July ends on the 31st, as do January, March, May, August, October and December.
                Dim data36 As String = "31/07/" & VB.Year(data2)
                Dim importotot5 As Double = 0
                MySQLtca5 = "Select targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(ordini.imponibile) as totaleordiniT "
                MySQLtca5 = MySQLtca5 & "From targetm Left Join mandanti ON targetm.codman = mandanti.codman "
                MySQLtca5 = MySQLtca5 & "Left Join clienti ON targetm.codcli = clienti.codcli "
                MySQLtca5 = MySQLtca5 & "Left Join agenti ON targetm.codage = agenti.codage "
                If Formattivo = "Agenti" Then MySQLtca5 = MySQLtca5 & "Left Join ordini ON targetm.codage = ordini.codage And ordini.codman = targetm.codman "
                If Formattivo = "Clienti" Then MySQLtca5 = MySQLtca5 & "Left Join ordini ON targetm.codcli = ordini.codcli And ordini.codman = targetm.codman "
                ' For July the text reads ordini.dataord between the quoted 1 July and 31 July
                ' bounds, each produced by DateMySql from the day-first string built above.
                MySQLtca5 = MySQLtca5 & "WHERE idriga > 0 AND ordini.dataord between '" & DateMySql(data06) & "' AND '" & DateMySql(data36) & "'"
                If Formattivo = "Agenti" Then MySQLtca5 = MySQLtca5 & "And targetm.codage = " & IDAgente & " And targetm.codman = " & IDMandante & "  AND targetm.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                If Formattivo = "Clienti" Then MySQLtca5 = MySQLtca5 & "And targetm.codcli = " & IDAgente & " And targetm.codman = " & IDMandante & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If tbOrdinestca5.State = ADODB.ObjectStateEnum.adStateOpen Then tbOrdinestca5.Close()
                tbOrdinestca5.Open(MySQLtca5, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If IsDBNull(tbOrdinestca5.Fields("totaleordiniT").Value) = False Then importotot5 = tbOrdinestca5.Fields("totaleordiniT").Value.ToString Else importotot5 = 0
                tbOrdinestca5.Close()

                '-----------------------------------------------------------------------------------------
                '   TOTALE AGOSTO +
                '----------------------------------------------------------------------------------------
                Dim tbOrdinestca6 As New ADODB.Recordset
                Dim MySQLtca6 As String
                ' August bracket. Its total goes into importotot6 and is set against ordineArM.
                Dim data07 As String = "01/08/" & VB.Year(data1)
                Dim data37 As String = "31/08/" & VB.Year(data2)
                Dim importotot6 As Double = 0
                MySQLtca6 = "Select targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(ordini.imponibile) as totaleordiniT "
                MySQLtca6 = MySQLtca6 & "From targetm Left Join mandanti ON targetm.codman = mandanti.codman "
                MySQLtca6 = MySQLtca6 & "Left Join clienti ON targetm.codcli = clienti.codcli "
                MySQLtca6 = MySQLtca6 & "Left Join agenti ON targetm.codage = agenti.codage "
                If Formattivo = "Agenti" Then MySQLtca6 = MySQLtca6 & "Left Join ordini ON targetm.codage = ordini.codage And ordini.codman = targetm.codman "
                If Formattivo = "Clienti" Then MySQLtca6 = MySQLtca6 & "Left Join ordini ON targetm.codcli = ordini.codcli And ordini.codman = targetm.codman "
                ' The August range sits in the WHERE, so orders from other months drop out of the
                ' join before SUM runs.
                MySQLtca6 = MySQLtca6 & "WHERE idriga > 0 AND ordini.dataord between '" & DateMySql(data07) & "' AND '" & DateMySql(data37) & "'"
                If Formattivo = "Agenti" Then MySQLtca6 = MySQLtca6 & "And targetm.codage = " & IDAgente & " And targetm.codman = " & IDMandante & "  AND targetm.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                If Formattivo = "Clienti" Then MySQLtca6 = MySQLtca6 & "And targetm.codcli = " & IDAgente & " And targetm.codman = " & IDMandante & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If tbOrdinestca6.State = ADODB.ObjectStateEnum.adStateOpen Then tbOrdinestca6.Close()
                tbOrdinestca6.Open(MySQLtca6, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If IsDBNull(tbOrdinestca6.Fields("totaleordiniT").Value) = False Then importotot6 = tbOrdinestca6.Fields("totaleordiniT").Value.ToString Else importotot6 = 0
                tbOrdinestca6.Close()

                '-----------------------------------------------------------------------------------------
                '   TOTALE SETTEMBRE +
                '----------------------------------------------------------------------------------------
                Dim tbOrdinestca7 As New ADODB.Recordset
                Dim MySQLtca7 As String
                ' September ends on the 30th. Its total goes into importotot7 and is set against
                ' ordineScM.
                Dim data08 As String = "01/09/" & VB.Year(data1)
                Dim data38 As String = "30/09/" & VB.Year(data2)
                Dim importotot7 As Double = 0
                MySQLtca7 = "Select targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(ordini.imponibile) as totaleordiniT "
                MySQLtca7 = MySQLtca7 & "From targetm Left Join mandanti ON targetm.codman = mandanti.codman "
                MySQLtca7 = MySQLtca7 & "Left Join clienti ON targetm.codcli = clienti.codcli "
                MySQLtca7 = MySQLtca7 & "Left Join agenti ON targetm.codage = agenti.codage "
                If Formattivo = "Agenti" Then MySQLtca7 = MySQLtca7 & "Left Join ordini ON targetm.codage = ordini.codage And ordini.codman = targetm.codman "
                If Formattivo = "Clienti" Then MySQLtca7 = MySQLtca7 & "Left Join ordini ON targetm.codcli = ordini.codcli And ordini.codman = targetm.codman "
                MySQLtca7 = MySQLtca7 & "WHERE idriga > 0 AND ordini.dataord between '" & DateMySql(data08) & "' AND '" & DateMySql(data38) & "'"
                If Formattivo = "Agenti" Then MySQLtca7 = MySQLtca7 & "And targetm.codage = " & IDAgente & " And targetm.codman = " & IDMandante & "  AND targetm.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                If Formattivo = "Clienti" Then MySQLtca7 = MySQLtca7 & "And targetm.codcli = " & IDAgente & " And targetm.codman = " & IDMandante & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If tbOrdinestca7.State = ADODB.ObjectStateEnum.adStateOpen Then tbOrdinestca7.Close()
                tbOrdinestca7.Open(MySQLtca7, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If IsDBNull(tbOrdinestca7.Fields("totaleordiniT").Value) = False Then importotot7 = tbOrdinestca7.Fields("totaleordiniT").Value.ToString Else importotot7 = 0
                tbOrdinestca7.Close()

                '-----------------------------------------------------------------------------------------
                '   TOTALE OTTOBRE +
                '----------------------------------------------------------------------------------------
                Dim tbOrdinestca8 As New ADODB.Recordset
                Dim MySQLtca8 As String
                ' October bracket. Its total goes into importotot8 and is set against ordineOM.
                Dim data09 As String = "01/10/" & VB.Year(data1)
                Dim data39 As String = "31/10/" & VB.Year(data2)
                Dim importotot8 As Double = 0
                MySQLtca8 = "Select targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(ordini.imponibile) as totaleordiniT "
                MySQLtca8 = MySQLtca8 & "From targetm Left Join mandanti ON targetm.codman = mandanti.codman "
                MySQLtca8 = MySQLtca8 & "Left Join clienti ON targetm.codcli = clienti.codcli "
                MySQLtca8 = MySQLtca8 & "Left Join agenti ON targetm.codage = agenti.codage "
                If Formattivo = "Agenti" Then MySQLtca8 = MySQLtca8 & "Left Join ordini ON targetm.codage = ordini.codage And ordini.codman = targetm.codman "
                If Formattivo = "Clienti" Then MySQLtca8 = MySQLtca8 & "Left Join ordini ON targetm.codcli = ordini.codcli And ordini.codman = targetm.codman "
                MySQLtca8 = MySQLtca8 & "WHERE idriga > 0 AND ordini.dataord between '" & DateMySql(data09) & "' AND '" & DateMySql(data39) & "'"
                If Formattivo = "Agenti" Then MySQLtca8 = MySQLtca8 & "And targetm.codage = " & IDAgente & " And targetm.codman = " & IDMandante & "  AND targetm.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                If Formattivo = "Clienti" Then MySQLtca8 = MySQLtca8 & "And targetm.codcli = " & IDAgente & " And targetm.codman = " & IDMandante & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If tbOrdinestca8.State = ADODB.ObjectStateEnum.adStateOpen Then tbOrdinestca8.Close()
                tbOrdinestca8.Open(MySQLtca8, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If IsDBNull(tbOrdinestca8.Fields("totaleordiniT").Value) = False Then importotot8 = tbOrdinestca8.Fields("totaleordiniT").Value.ToString Else importotot8 = 0
                tbOrdinestca8.Close()

                '-----------------------------------------------------------------------------------------
                '   TOTALE NOVEMBRE +
                '----------------------------------------------------------------------------------------
                Dim tbOrdinestca9 As New ADODB.Recordset
                Dim MySQLtca9 As String
                ' November ends on the 30th. Its total goes into importotot9 and is set against
                ' ordineNM.
                Dim data010 As String = "01/11/" & VB.Year(data1)
                Dim data310 As String = "30/11/" & VB.Year(data2)
                Dim importotot9 As Double = 0
                MySQLtca9 = "Select targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(ordini.imponibile) as totaleordiniT "
                MySQLtca9 = MySQLtca9 & "From targetm Left Join mandanti ON targetm.codman = mandanti.codman "
                MySQLtca9 = MySQLtca9 & "Left Join clienti ON targetm.codcli = clienti.codcli "
                MySQLtca9 = MySQLtca9 & "Left Join agenti ON targetm.codage = agenti.codage "
                If Formattivo = "Agenti" Then MySQLtca9 = MySQLtca9 & "Left Join ordini ON targetm.codage = ordini.codage And ordini.codman = targetm.codman "
                If Formattivo = "Clienti" Then MySQLtca9 = MySQLtca9 & "Left Join ordini ON targetm.codcli = ordini.codcli And ordini.codman = targetm.codman "
                ' November is the eleventh of the twelve month queries, and its result reaches the
                ' NOVEMBRE row through percDScostoM.
                MySQLtca9 = MySQLtca9 & "WHERE idriga > 0 AND ordini.dataord between '" & DateMySql(data010) & "' AND '" & DateMySql(data310) & "'"
                If Formattivo = "Agenti" Then MySQLtca9 = MySQLtca9 & "And targetm.codage = " & IDAgente & " And targetm.codman = " & IDMandante & "  AND targetm.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                If Formattivo = "Clienti" Then MySQLtca9 = MySQLtca9 & "And targetm.codcli = " & IDAgente & " And targetm.codman = " & IDMandante & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If tbOrdinestca9.State = ADODB.ObjectStateEnum.adStateOpen Then tbOrdinestca9.Close()
                tbOrdinestca9.Open(MySQLtca9, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If IsDBNull(tbOrdinestca9.Fields("totaleordiniT").Value) = False Then importotot9 = tbOrdinestca9.Fields("totaleordiniT").Value.ToString Else importotot9 = 0
                tbOrdinestca9.Close()

                '-----------------------------------------------------------------------------------------
                '   TOTALE DICEMBRE +
                '----------------------------------------------------------------------------------------
                Dim tbOrdinestca10 As New ADODB.Recordset
                Dim MySQLtca10 As String
                ' December bracket, ending on the same day as data2. Its total goes into
                ' importotot10 and is set against ordineDM.
                Dim data011 As String = "01/12/" & VB.Year(data1)
                Dim data311 As String = "31/12/" & VB.Year(data2)
                Dim importotot10 As Double = 0
                MySQLtca10 = "Select targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(ordini.imponibile) as totaleordiniT "
                MySQLtca10 = MySQLtca10 & "From targetm Left Join mandanti ON targetm.codman = mandanti.codman "
                MySQLtca10 = MySQLtca10 & "Left Join clienti ON targetm.codcli = clienti.codcli "
                MySQLtca10 = MySQLtca10 & "Left Join agenti ON targetm.codage = agenti.codage "
                If Formattivo = "Agenti" Then MySQLtca10 = MySQLtca10 & "Left Join ordini ON targetm.codage = ordini.codage And ordini.codman = targetm.codman "
                If Formattivo = "Clienti" Then MySQLtca10 = MySQLtca10 & "Left Join ordini ON targetm.codcli = ordini.codcli And ordini.codman = targetm.codman "
                MySQLtca10 = MySQLtca10 & "WHERE idriga > 0 AND ordini.dataord between '" & DateMySql(data011) & "' AND '" & DateMySql(data311) & "'"
                If Formattivo = "Agenti" Then MySQLtca10 = MySQLtca10 & "And targetm.codage = " & IDAgente & " And targetm.codman = " & IDMandante & "  AND targetm.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                If Formattivo = "Clienti" Then MySQLtca10 = MySQLtca10 & "And targetm.codcli = " & IDAgente & " And targetm.codman = " & IDMandante & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If tbOrdinestca10.State = ADODB.ObjectStateEnum.adStateOpen Then tbOrdinestca10.Close()
                ' The last of the twelve month queries; once it is closed, only tbTarget remains
                ' open on Db1 until Finally.
                tbOrdinestca10.Open(MySQLtca10, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If IsDBNull(tbOrdinestca10.Fields("totaleordiniT").Value) = False Then importotot10 = tbOrdinestca10.Fields("totaleordiniT").Value.ToString Else importotot10 = 0
                tbOrdinestca10.Close()

                ' One working variable serves every month and is overwritten each time. Only the
                ' percentage strings keep the results.
                Dim percGScosto As Double = 0
                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE DI GENNAIO
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And tot > 0 Then
                    ' The gap from target in percent is (actual / target - 1) * 100. With a target
                    ' of 1,000, an actual of 1,250 gives 25%, 800 gives -20% and no orders give
                    ' -100%. The target > 0 guard is required: a zero target makes the Double
                    ' division Infinity, or NaN for 0 / 0, and CInt throws OverflowException on
                    ' both.
                    percGScosto = ((importotot0 / tot) - 1) * 100
                    ' CInt rounds halves to even, so 12.5 becomes 12, 13.5 becomes 14 and -2.5
                    ' becomes -2. The result must fit an Integer. An actual amount more than about
                    ' 21 million times its target would exceed 2,147,483,647 percent and throw
                    ' OverflowException.
                    percGScostoM = CInt(percGScosto) & "%"
                End If
                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE DI FEBBRAIO
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And ordineLM > 0 Then
                    ' February pairs importotot with ordineLM. Each later month pairs its
                    ' importotot value with the target read one field after the previous month's.
                    percGScosto = ((importotot / ordineLM) - 1) * 100
                    ' Example: a February target of 4,000 with orders of 3,000 gives (0.75 - 1) *
                    ' 100 = -25, stored as "-25%".
                    percFScostoM = CInt(percGScosto) & "%"
                End If
                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE DI MARZO
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And ordineFM > 0 Then
                    ' March compares importotot1 with ordineFM. A positive target with no March
                    ' orders gives -100.
                    percGScosto = ((importotot1 / ordineFM) - 1) * 100
                    ' The Integer is joined to "%" by string concatenation, so the cell shows for
                    ' example "-100%".
                    percAScostoM = CInt(percGScosto) & "%"
                End If
                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE DI APRILE
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And ordineAM > 0 Then
                    ' April compares importotot2 with ordineAM. Nothing limits the actual amount,
                    ' so credits totalling -200 against a target of 1,000 give -120.
                    percGScosto = ((importotot2 / ordineAM) - 1) * 100
                    percMScostoM = CInt(percGScosto) & "%"
                End If

                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE DI MAGGIO
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And ordineMM > 0 Then
                    ' May compares importotot3 with ordineMM; 5,150 against 5,000 gives 3. And
                    ' evaluates both comparisons, unlike AndAlso, but both are plain comparisons,
                    ' so the outcome is the same.
                    percGScosto = ((importotot3 / ordineMM) - 1) * 100
                    percGiScostoM = CInt(percGScosto) & "%"
                End If

                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE DI GIUGNO
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And ordineGiM > 0 Then
                    ' June compares importotot4 with ordineGiM; an actual of twice the target
                    ' gives 100.
                    percGScosto = ((importotot4 / ordineGiM) - 1) * 100
                    percLScostoM = CInt(percGScosto) & "%"
                End If

                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE DI LUGLIO
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And ordineLuM > 0 Then
                    ' July compares importotot5 with ordineLuM; 4,500 against 6,000 gives -25.
                    percGScosto = ((importotot5 / ordineLuM) - 1) * 100
                    percArScostoM = CInt(percGScosto) & "%"
                End If

                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE DI AGOSTO
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And ordineArM > 0 Then
                    ' August compares importotot6 with ordineArM; 1,005 against 1,000 gives about
                    ' 0.5, which CInt turns into 0.
                    percGScosto = ((importotot6 / ordineArM) - 1) * 100
                    percScScostoM = CInt(percGScosto) & "%"
                End If

                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE DI SETTEMBRE
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And ordineScM > 0 Then
                    ' September compares importotot7 with ordineScM.
                    percGScosto = ((importotot7 / ordineScM) - 1) * 100
                    percOScostoM = CInt(percGScosto) & "%"
                End If

                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE DI OTTOBRE
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And ordineOM > 0 Then
                    ' October compares importotot8 with ordineOM.
                    percGScosto = ((importotot8 / ordineOM) - 1) * 100
                    percNScostoM = CInt(percGScosto) & "%"
                End If

                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE DI NOVEMBRE
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And ordineNM > 0 Then
                    ' November compares importotot9 with ordineNM.
                    percGScosto = ((importotot9 / ordineNM) - 1) * 100
                    percDScostoM = CInt(percGScosto) & "%"
                End If

                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE DI DICEMBRE
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And ordineDM > 0 Then
                    ' December compares importotot10 with ordineDM. Every month also tests
                    ' TotaleOrdini, so a caller total of 0 or less leaves all twelve months at "0"
                    ' even where targets and actual amounts are positive.
                    percGScosto = ((importotot10 / ordineDM) - 1) * 100
                    ' The December gap is stored in percTotM and shown in the DICEMBRE row. The
                    ' year gap goes to percTot.
                    percTotM = CInt(percGScosto) & "%"
                End If

                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE SUL TOTALE
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And totLordoM > 0 Then
                    ' The year gap compares the caller's TotaleOrdini with the summed targets, not
                    ' with the sum of importotot0 to importotot10. The totals row agrees with the
                    ' month rows only when the caller computed TotaleOrdini over the same year,
                    ' mode and filters. For example, targets of 12,000 and a TotaleOrdini of
                    ' 10,800 give -10%.
                    percGScosto = ((TotaleOrdini / totLordoM) - 1) * 100
                    ' When either TotaleOrdini or the summed targets is not positive, percTot
                    ' keeps "0".
                    percTot = CInt(percGScosto) & "%"
                End If

                '-----------------------------------
                ' Svuoto Griglia
                '-----------------------------------
                GridListaOrdini.Rows.Clear()


                '-----------------------------------------------------------------------------------------
                '
                '                               AGENTI
                '
                '-----------------------------------------------------------------------------------------
                '-----------------------------------------------------------------------------------------
                '   + GENNAIO
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"GENNAIO", "GENNAIO", Format(tot, "N2"), Format(importotot0, "N2"), percGScostoM})
                '-----------------------------------------------------------------------------------------
                '   + FEBBRAIO
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"FEBBRAIO", "FEBBRAIO", Format(ordineLM, "N2"), Format(importotot, "N2"), percFScostoM})
                '-----------------------------------------------------------------------------------------
                '   + MARZO
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"MARZO", "MARZO", Format(ordineFM, "N2"), Format(importotot1, "N2"), percAScostoM})
                '-----------------------------------------------------------------------------------------
                '   + APRILE
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"APRILE", "APRILE", Format(ordineAM, "N2"), Format(importotot2, "N2"), percMScostoM})
                '-----------------------------------------------------------------------------------------
                '   + MAGGIO
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"MAGGIO", "MAGGIO", Format(ordineMM, "N2"), Format(importotot3, "N2"), percGiScostoM})
                '-----------------------------------------------------------------------------------------
                '   + GIUGNO
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"GIUGNO", "GIUGNO", Format(ordineGiM, "N2"), Format(importotot4, "N2"), percLScostoM})
                '-----------------------------------------------------------------------------------------
                '   + LUGLIO
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"LUGLIO", "LUGLIO", Format(ordineLuM, "N2"), Format(importotot5, "N2"), percArScostoM})
                '-----------------------------------------------------------------------------------------
                '   + AGOSTO
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"AGOSTO", "AGOSTO", Format(ordineArM, "N2"), Format(importotot6, "N2"), percScScostoM})
                '-----------------------------------------------------------------------------------------
                '   + SETTEMBRE
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"SETTEMBRE", "SETTEMBRE", Format(ordineScM, "N2"), Format(importotot7, "N2"), percOScostoM})
                '-----------------------------------------------------------------------------------------
                '   + OTTOBRE
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"OTTOBRE", "OTTOBRE", Format(ordineOM, "N2"), Format(importotot8, "N2"), percNScostoM})
                '-----------------------------------------------------------------------------------------
                '   + NOVEMBRE
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"NOVEMBRE", "NOVEMBRE", Format(ordineNM, "N2"), Format(importotot9, "N2"), percDScostoM})
                '-----------------------------------------------------------------------------------------
                '   + DICEMBRE
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"DICEMBRE", "DICEMBRE", Format(ordineDM, "N2"), Format(importotot10, "N2"), percTotM})

                '-----------------------------------------------------------------------------------------
                '   + TOTALI
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"TOTALI", "TOTALI", Format(totLordoM, "N2"), Format(TotaleOrdini, "N2"), percTot})

                ' The totals row is the last one inserted, so RowCount - 1 addresses it. This line
                ' and the Insert calls at Rows.Count assume the grid shows no new-row placeholder
                ' (AllowUserToAddRows off). With the placeholder present, inserting after it
                ' throws InvalidOperationException and RowCount - 1 would select the placeholder.
                ' The amounts in the rows above use N2, which means two decimals with the current
                ' culture's separators, so 1234.5 shows as 1,234.50 or 1.234,50.
                Me.GridListaOrdini.Rows((Me.GridListaOrdini.RowCount) - 1).DefaultCellStyle.BackColor = Color.Aquamarine
                ' The totals row is drawn in a bold copy of the grid's own font, so its size and
                ' family match the month rows.
                Me.GridListaOrdini.Rows((Me.GridListaOrdini.RowCount) - 1).DefaultCellStyle.Font = New Font(GridListaOrdini.Font, FontStyle.Bold)

            End If


            '-----------------------------------------------------------------------------------------
            '
            '                               *** FATTURE *** + PERCENTUALE SU GENNAIO
            '
            '-----------------------------------------------------------------------------------------
            If RadioButton2.Checked = True Then

                '-----------------------------------------------------------------------------------------
                '   TOTALE GENNAIO F +
                '----------------------------------------------------------------------------------------
                Dim tbOrdinestca0 As New ADODB.Recordset
                ' Invoice mode repeats the order-mode structure block for block, with its own
                ' declarations, because the order-mode variables are scoped to that If block.
                Dim MySQLtca0 As String
                ' The brackets are built exactly as in order mode, from data1's year to data2's
                ' year.
                Dim data00 As String = "01/01/" & VB.Year(data1)
                Dim data30 As String = "31/01/" & VB.Year(data2)
                ' January invoice total, set against tot, which in this mode holds the invoice
                ' target read from field 31.
                Dim importotot0 As Double = 0
                ' Invoice mode repeats the order-mode steps on fatture, summing F_imponibile and
                ' filtering on F_datafat. The Agenti join matches on F_codage and F_codman, the
                ' Clienti join on F_codcli and F_codman.
                MySQLtca0 = "Select targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(fatture.F_imponibile) as totaleordiniT "
                ' Same joins to mandanti, clienti and agenti as in order mode; only the last join
                ' changes table.
                MySQLtca0 = MySQLtca0 & "From targetm Left Join mandanti ON targetm.codman = mandanti.codman "
                MySQLtca0 = MySQLtca0 & "Left Join clienti ON targetm.codcli = clienti.codcli "
                MySQLtca0 = MySQLtca0 & "Left Join agenti ON targetm.codage = agenti.codage "
                ' Agent mode counts every invoice with that agent and principal, whatever its
                ' client.
                If Formattivo = "Agenti" Then MySQLtca0 = MySQLtca0 & "Left Join fatture ON targetm.codage = fatture.F_codage And fatture.F_codman = targetm.codman "
                ' Client mode counts invoices by client and principal, whatever their agent.
                If Formattivo = "Clienti" Then MySQLtca0 = MySQLtca0 & "Left Join fatture ON targetm.codcli = fatture.F_codcli And fatture.F_codman = targetm.codman "
                ' Filters on F_datafat, the column the main invoice query uses, so month and year
                ' amounts use one date per invoice.
                MySQLtca0 = MySQLtca0 & "WHERE idriga > 0 AND fatture.F_datafat between '" & DateMySql(data00) & "' AND '" & DateMySql(data30) & "'"
                ' Agent targets again need codcli IS NULL, as in the main invoice query.
                If Formattivo = "Agenti" Then MySQLtca0 = MySQLtca0 & "And targetm.codage = " & IDAgente & " And targetm.codman = " & IDMandante & " AND targetm.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                ' In Clienti mode the client code arrives in IDAgente here too.
                If Formattivo = "Clienti" Then MySQLtca0 = MySQLtca0 & "And targetm.codcli = " & IDAgente & " And targetm.codman = " & IDMandante & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If tbOrdinestca0.State = ADODB.ObjectStateEnum.adStateOpen Then tbOrdinestca0.Close()
                ' Opened on the shared Db1 and closed right after its sum is read, before
                ' February's recordset is created.
                tbOrdinestca0.Open(MySQLtca0, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' An empty invoice month sums to NULL and is shown as 0.00.
                If IsDBNull(tbOrdinestca0.Fields("totaleordiniT").Value) = False Then importotot0 = tbOrdinestca0.Fields("totaleordiniT").Value Else importotot0 = 0
                tbOrdinestca0.Close()


                '-----------------------------------------------------------------------------------------
                '   TOTALE FEBBRAIO F +
                '----------------------------------------------------------------------------------------
                Dim tbOrdinestca As New ADODB.Recordset
                Dim MySQLtca As String
                Dim data01 As String = "01/02/" & VB.Year(data1)
                ' February invoices end on the last day DaysInMonth gives for data2's year: 29 in
                ' a leap year, 28 otherwise.
                Dim data31 As String = DateTime.DaysInMonth(VB.Year(data2), 2) & "/02/" & VB.Year(data2)
                Dim importotot As Double = 0
                MySQLtca = "Select targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(fatture.F_imponibile) as totaleordiniT "
                MySQLtca = MySQLtca & "From targetm Left Join mandanti ON targetm.codman = mandanti.codman "
                MySQLtca = MySQLtca & "Left Join clienti ON targetm.codcli = clienti.codcli "
                MySQLtca = MySQLtca & "Left Join agenti ON targetm.codage = agenti.codage "
                If Formattivo = "Agenti" Then MySQLtca = MySQLtca & "Left Join fatture ON targetm.codage = fatture.F_codage And fatture.F_codman = targetm.codman "
                If Formattivo = "Clienti" Then MySQLtca = MySQLtca & "Left Join fatture ON targetm.codcli = fatture.F_codcli And fatture.F_codman = targetm.codman "
                ' As in order mode, "And" follows the closing quote directly, which SQL reads as
                ' separate tokens.
                MySQLtca = MySQLtca & "WHERE idriga > 0 AND fatture.F_datafat between '" & DateMySql(data01) & "' AND '" & DateMySql(data31) & "'"
                If Formattivo = "Agenti" Then MySQLtca = MySQLtca & "And targetm.codage = " & IDAgente & " And targetm.codman = " & IDMandante & " AND targetm.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                If Formattivo = "Clienti" Then MySQLtca = MySQLtca & "And targetm.codcli = " & IDAgente & " And targetm.codman = " & IDMandante & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If tbOrdinestca.State = ADODB.ObjectStateEnum.adStateOpen Then tbOrdinestca.Close()
                tbOrdinestca.Open(MySQLtca, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' February invoices, like January's, are read straight into the Double without
                ' passing through ToString.
                If IsDBNull(tbOrdinestca.Fields("totaleordiniT").Value) = False Then importotot = tbOrdinestca.Fields("totaleordiniT").Value Else importotot = 0
                tbOrdinestca.Close()

                '-----------------------------------------------------------------------------------------
                '   TOTALE MARZO F +
                '----------------------------------------------------------------------------------------
                Dim tbOrdinestca1 As New ADODB.Recordset
                Dim MySQLtca1 As String
                Dim data02 As String = "01/03/" & VB.Year(data1)
                Dim data32 As String = "31/03/" & VB.Year(data2)
                ' March invoices. The total goes into importotot1 and is compared with ordineFM,
                ' read from the invoice target block.
                Dim importotot1 As Double = 0
                MySQLtca1 = "Select targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(fatture.F_imponibile) as totaleordiniT "
                MySQLtca1 = MySQLtca1 & "From targetm Left Join mandanti ON targetm.codman = mandanti.codman "
                MySQLtca1 = MySQLtca1 & "Left Join clienti ON targetm.codcli = clienti.codcli "
                MySQLtca1 = MySQLtca1 & "Left Join agenti ON targetm.codage = agenti.codage "
                If Formattivo = "Agenti" Then MySQLtca1 = MySQLtca1 & "Left Join fatture ON targetm.codage = fatture.F_codage And fatture.F_codman = targetm.codman "
                If Formattivo = "Clienti" Then MySQLtca1 = MySQLtca1 & "Left Join fatture ON targetm.codcli = fatture.F_codcli And fatture.F_codman = targetm.codman "
                MySQLtca1 = MySQLtca1 & "WHERE idriga > 0 AND fatture.F_datafat between '" & DateMySql(data02) & "' AND '" & DateMySql(data32) & "'"
                If Formattivo = "Agenti" Then MySQLtca1 = MySQLtca1 & "And targetm.codage = " & IDAgente & " And targetm.codman = " & IDMandante & " AND targetm.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                If Formattivo = "Clienti" Then MySQLtca1 = MySQLtca1 & "And targetm.codcli = " & IDAgente & " And targetm.codman = " & IDMandante & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If tbOrdinestca1.State = ADODB.ObjectStateEnum.adStateOpen Then tbOrdinestca1.Close()
                tbOrdinestca1.Open(MySQLtca1, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' From March on, invoice sums pass through ToString before the Double assignment,
                ' like the order-mode months.
                If IsDBNull(tbOrdinestca1.Fields("totaleordiniT").Value) = False Then importotot1 = tbOrdinestca1.Fields("totaleordiniT").Value.ToString Else importotot1 = 0
                tbOrdinestca1.Close()

                '-----------------------------------------------------------------------------------------
                '   TOTALE APRILE F +
                '----------------------------------------------------------------------------------------
                Dim tbOrdinestca2 As New ADODB.Recordset
                Dim MySQLtca2 As String
                Dim data03 As String = "01/04/" & VB.Year(data1)
                Dim data33 As String = "30/04/" & VB.Year(data2)
                ' April invoices. The total goes into importotot2 and is compared with ordineAM.
                Dim importotot2 As Double = 0
                MySQLtca2 = "Select targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(fatture.F_imponibile) as totaleordiniT "
                MySQLtca2 = MySQLtca2 & "From targetm Left Join mandanti ON targetm.codman = mandanti.codman "
                MySQLtca2 = MySQLtca2 & "Left Join clienti ON targetm.codcli = clienti.codcli "
                MySQLtca2 = MySQLtca2 & "Left Join agenti ON targetm.codage = agenti.codage "
                If Formattivo = "Agenti" Then MySQLtca2 = MySQLtca2 & "Left Join fatture ON targetm.codage = fatture.F_codage And fatture.F_codman = targetm.codman "
                If Formattivo = "Clienti" Then MySQLtca2 = MySQLtca2 & "Left Join fatture ON targetm.codcli = fatture.F_codcli And fatture.F_codman = targetm.codman "
                MySQLtca2 = MySQLtca2 & "WHERE idriga > 0 AND fatture.F_datafat between '" & DateMySql(data03) & "' AND '" & DateMySql(data33) & "'"
                If Formattivo = "Agenti" Then MySQLtca2 = MySQLtca2 & "And targetm.codage = " & IDAgente & " And targetm.codman = " & IDMandante & "  AND targetm.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                If Formattivo = "Clienti" Then MySQLtca2 = MySQLtca2 & "And targetm.codcli = " & IDAgente & " And targetm.codman = " & IDMandante & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If tbOrdinestca2.State = ADODB.ObjectStateEnum.adStateOpen Then tbOrdinestca2.Close()
                tbOrdinestca2.Open(MySQLtca2, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If IsDBNull(tbOrdinestca2.Fields("totaleordiniT").Value) = False Then importotot2 = tbOrdinestca2.Fields("totaleordiniT").Value.ToString Else importotot2 = 0
                tbOrdinestca2.Close()

                '-----------------------------------------------------------------------------------------
                '   TOTALE MAGGIO F +
                '----------------------------------------------------------------------------------------
                Dim tbOrdinestca3 As New ADODB.Recordset
                Dim MySQLtca3 As String
                Dim data04 As String = "01/05/" & VB.Year(data1)
                Dim data34 As String = "31/05/" & VB.Year(data2)
                ' May invoices. The total goes into importotot3 and is compared with ordineMM.
                Dim importotot3 As Double = 0
                MySQLtca3 = "Select targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(fatture.F_imponibile) as totaleordiniT "
                MySQLtca3 = MySQLtca3 & "From targetm Left Join mandanti ON targetm.codman = mandanti.codman "
                MySQLtca3 = MySQLtca3 & "Left Join clienti ON targetm.codcli = clienti.codcli "
                MySQLtca3 = MySQLtca3 & "Left Join agenti ON targetm.codage = agenti.codage "
                If Formattivo = "Agenti" Then MySQLtca3 = MySQLtca3 & "Left Join fatture ON targetm.codage = fatture.F_codage And fatture.F_codman = targetm.codman "
                If Formattivo = "Clienti" Then MySQLtca3 = MySQLtca3 & "Left Join fatture ON targetm.codcli = fatture.F_codcli And fatture.F_codman = targetm.codman "
                MySQLtca3 = MySQLtca3 & "WHERE idriga > 0 AND fatture.F_datafat between '" & DateMySql(data04) & "' AND '" & DateMySql(data34) & "'"
                If Formattivo = "Agenti" Then MySQLtca3 = MySQLtca3 & "And targetm.codage = " & IDAgente & " And targetm.codman = " & IDMandante & "  AND targetm.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                If Formattivo = "Clienti" Then MySQLtca3 = MySQLtca3 & "And targetm.codcli = " & IDAgente & " And targetm.codman = " & IDMandante & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If tbOrdinestca3.State = ADODB.ObjectStateEnum.adStateOpen Then tbOrdinestca2.Close()
                tbOrdinestca3.Open(MySQLtca3, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If IsDBNull(tbOrdinestca3.Fields("totaleordiniT").Value) = False Then importotot3 = tbOrdinestca3.Fields("totaleordiniT").Value.ToString Else importotot3 = 0
                tbOrdinestca3.Close()

                '-----------------------------------------------------------------------------------------
                '   TOTALE GIUGNO F +
                '----------------------------------------------------------------------------------------
                Dim tbOrdinestca4 As New ADODB.Recordset
                Dim MySQLtca4 As String
                Dim data05 As String = "01/06/" & VB.Year(data1)
                Dim data35 As String = "30/06/" & VB.Year(data2)
                ' June invoices. The total goes into importotot4 and is compared with ordineGiM.
                Dim importotot4 As Double = 0
                MySQLtca4 = "Select targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(fatture.F_imponibile) as totaleordiniT "
                MySQLtca4 = MySQLtca4 & "From targetm Left Join mandanti ON targetm.codman = mandanti.codman "
                MySQLtca4 = MySQLtca4 & "Left Join clienti ON targetm.codcli = clienti.codcli "
                MySQLtca4 = MySQLtca4 & "Left Join agenti ON targetm.codage = agenti.codage "
                If Formattivo = "Agenti" Then MySQLtca4 = MySQLtca4 & "Left Join fatture ON targetm.codage = fatture.F_codage And fatture.F_codman = targetm.codman "
                If Formattivo = "Clienti" Then MySQLtca4 = MySQLtca4 & "Left Join fatture ON targetm.codcli = fatture.F_codcli And fatture.F_codman = targetm.codman "
                MySQLtca4 = MySQLtca4 & "WHERE idriga > 0 AND fatture.F_datafat between '" & DateMySql(data05) & "' AND '" & DateMySql(data35) & "'"
                If Formattivo = "Agenti" Then MySQLtca4 = MySQLtca4 & "And targetm.codage = " & IDAgente & " And targetm.codman = " & IDMandante & "  AND targetm.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                If Formattivo = "Clienti" Then MySQLtca4 = MySQLtca4 & "And targetm.codcli = " & IDAgente & " And targetm.codman = " & IDMandante & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If tbOrdinestca4.State = ADODB.ObjectStateEnum.adStateOpen Then tbOrdinestca4.Close()
                tbOrdinestca4.Open(MySQLtca4, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If IsDBNull(tbOrdinestca4.Fields("totaleordiniT").Value) = False Then importotot4 = tbOrdinestca4.Fields("totaleordiniT").Value.ToString Else importotot4 = 0
                tbOrdinestca4.Close()

                '-----------------------------------------------------------------------------------------
                '   TOTALE LUGLIO F +
                '----------------------------------------------------------------------------------------
                Dim tbOrdinestca5 As New ADODB.Recordset
                Dim MySQLtca5 As String
                Dim data06 As String = "01/07/" & VB.Year(data1)
                Dim data36 As String = "31/07/" & VB.Year(data2)
                ' July invoices. The total goes into importotot5 and is compared with ordineLuM.
                Dim importotot5 As Double = 0
                MySQLtca5 = "Select targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(fatture.F_imponibile) as totaleordiniT "
                MySQLtca5 = MySQLtca5 & "From targetm Left Join mandanti ON targetm.codman = mandanti.codman "
                MySQLtca5 = MySQLtca5 & "Left Join clienti ON targetm.codcli = clienti.codcli "
                MySQLtca5 = MySQLtca5 & "Left Join agenti ON targetm.codage = agenti.codage "
                If Formattivo = "Agenti" Then MySQLtca5 = MySQLtca5 & "Left Join fatture ON targetm.codage = fatture.F_codage And fatture.F_codman = targetm.codman "
                If Formattivo = "Clienti" Then MySQLtca5 = MySQLtca5 & "Left Join fatture ON targetm.codcli = fatture.F_codcli And fatture.F_codman = targetm.codman "
                MySQLtca5 = MySQLtca5 & "WHERE idriga > 0 AND fatture.F_datafat between '" & DateMySql(data06) & "' AND '" & DateMySql(data36) & "'"
                If Formattivo = "Agenti" Then MySQLtca5 = MySQLtca5 & "And targetm.codage = " & IDAgente & " And targetm.codman = " & IDMandante & "  AND targetm.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                If Formattivo = "Clienti" Then MySQLtca5 = MySQLtca5 & "And targetm.codcli = " & IDAgente & " And targetm.codman = " & IDMandante & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If tbOrdinestca5.State = ADODB.ObjectStateEnum.adStateOpen Then tbOrdinestca5.Close()
                tbOrdinestca5.Open(MySQLtca5, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If IsDBNull(tbOrdinestca5.Fields("totaleordiniT").Value) = False Then importotot5 = tbOrdinestca5.Fields("totaleordiniT").Value.ToString Else importotot5 = 0
                tbOrdinestca5.Close()

                '-----------------------------------------------------------------------------------------
                '   TOTALE AGOSTO F +
                '----------------------------------------------------------------------------------------
                Dim tbOrdinestca6 As New ADODB.Recordset
                Dim MySQLtca6 As String
                Dim data07 As String = "01/08/" & VB.Year(data1)
                Dim data37 As String = "31/08/" & VB.Year(data2)
                ' August invoices. The total goes into importotot6 and is compared with ordineArM.
                Dim importotot6 As Double = 0
                MySQLtca6 = "Select targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(fatture.F_imponibile) as totaleordiniT "
                MySQLtca6 = MySQLtca6 & "From targetm Left Join mandanti ON targetm.codman = mandanti.codman "
                MySQLtca6 = MySQLtca6 & "Left Join clienti ON targetm.codcli = clienti.codcli "
                MySQLtca6 = MySQLtca6 & "Left Join agenti ON targetm.codage = agenti.codage "
                If Formattivo = "Agenti" Then MySQLtca6 = MySQLtca6 & "Left Join fatture ON targetm.codage = fatture.F_codage And fatture.F_codman = targetm.codman "
                If Formattivo = "Clienti" Then MySQLtca6 = MySQLtca6 & "Left Join fatture ON targetm.codcli = fatture.F_codcli And fatture.F_codman = targetm.codman "
                MySQLtca6 = MySQLtca6 & "WHERE idriga > 0 AND fatture.F_datafat between '" & DateMySql(data07) & "' AND '" & DateMySql(data37) & "'"
                If Formattivo = "Agenti" Then MySQLtca6 = MySQLtca6 & "And targetm.codage = " & IDAgente & " And targetm.codman = " & IDMandante & "  AND targetm.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                If Formattivo = "Clienti" Then MySQLtca6 = MySQLtca6 & "And targetm.codcli = " & IDAgente & " And targetm.codman = " & IDMandante & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If tbOrdinestca6.State = ADODB.ObjectStateEnum.adStateOpen Then tbOrdinestca6.Close()
                tbOrdinestca6.Open(MySQLtca6, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If IsDBNull(tbOrdinestca6.Fields("totaleordiniT").Value) = False Then importotot6 = tbOrdinestca6.Fields("totaleordiniT").Value.ToString Else importotot6 = 0
                tbOrdinestca6.Close()

                '-----------------------------------------------------------------------------------------
                '   TOTALE SETTEMBRE F +
                '----------------------------------------------------------------------------------------
                Dim tbOrdinestca7 As New ADODB.Recordset
                Dim MySQLtca7 As String
                Dim data08 As String = "01/09/" & VB.Year(data1)
                Dim data38 As String = "30/09/" & VB.Year(data2)
                ' September invoices. The total goes into importotot7 and is compared with
                ' ordineScM.
                Dim importotot7 As Double = 0
                MySQLtca7 = "Select targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(fatture.F_imponibile) as totaleordiniT "
                MySQLtca7 = MySQLtca7 & "From targetm Left Join mandanti ON targetm.codman = mandanti.codman "
                MySQLtca7 = MySQLtca7 & "Left Join clienti ON targetm.codcli = clienti.codcli "
                MySQLtca7 = MySQLtca7 & "Left Join agenti ON targetm.codage = agenti.codage "
                If Formattivo = "Agenti" Then MySQLtca7 = MySQLtca7 & "Left Join fatture ON targetm.codage = fatture.F_codage And fatture.F_codman = targetm.codman "
                If Formattivo = "Clienti" Then MySQLtca7 = MySQLtca7 & "Left Join fatture ON targetm.codcli = fatture.F_codcli And fatture.F_codman = targetm.codman "
                MySQLtca7 = MySQLtca7 & "WHERE idriga > 0 AND fatture.F_datafat between '" & DateMySql(data08) & "' AND '" & DateMySql(data38) & "'"
                If Formattivo = "Agenti" Then MySQLtca7 = MySQLtca7 & "And targetm.codage = " & IDAgente & " And targetm.codman = " & IDMandante & "  AND targetm.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                If Formattivo = "Clienti" Then MySQLtca7 = MySQLtca7 & "And targetm.codcli = " & IDAgente & " And targetm.codman = " & IDMandante & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If tbOrdinestca7.State = ADODB.ObjectStateEnum.adStateOpen Then tbOrdinestca7.Close()
                tbOrdinestca7.Open(MySQLtca7, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If IsDBNull(tbOrdinestca7.Fields("totaleordiniT").Value) = False Then importotot7 = tbOrdinestca7.Fields("totaleordiniT").Value.ToString Else importotot7 = 0
                tbOrdinestca7.Close()

                '-----------------------------------------------------------------------------------------
                '   TOTALE OTTOBRE F +
                '----------------------------------------------------------------------------------------
                Dim tbOrdinestca8 As New ADODB.Recordset
                Dim MySQLtca8 As String
                Dim data09 As String = "01/10/" & VB.Year(data1)
                Dim data39 As String = "31/10/" & VB.Year(data2)
                ' October invoices. The total goes into importotot8 and is compared with ordineOM.
                Dim importotot8 As Double = 0
                MySQLtca8 = "Select targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(fatture.F_imponibile) as totaleordiniT "
                MySQLtca8 = MySQLtca8 & "From targetm Left Join mandanti ON targetm.codman = mandanti.codman "
                MySQLtca8 = MySQLtca8 & "Left Join clienti ON targetm.codcli = clienti.codcli "
                MySQLtca8 = MySQLtca8 & "Left Join agenti ON targetm.codage = agenti.codage "
                If Formattivo = "Agenti" Then MySQLtca8 = MySQLtca8 & "Left Join fatture ON targetm.codage = fatture.F_codage And fatture.F_codman = targetm.codman "
                If Formattivo = "Clienti" Then MySQLtca8 = MySQLtca8 & "Left Join fatture ON targetm.codcli = fatture.F_codcli And fatture.F_codman = targetm.codman "
                MySQLtca8 = MySQLtca8 & "WHERE idriga > 0 AND fatture.F_datafat between '" & DateMySql(data09) & "' AND '" & DateMySql(data39) & "'"
                If Formattivo = "Agenti" Then MySQLtca8 = MySQLtca8 & "And targetm.codage = " & IDAgente & " And targetm.codman = " & IDMandante & "  AND targetm.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                If Formattivo = "Clienti" Then MySQLtca8 = MySQLtca8 & "And targetm.codcli = " & IDAgente & " And targetm.codman = " & IDMandante & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If tbOrdinestca8.State = ADODB.ObjectStateEnum.adStateOpen Then tbOrdinestca8.Close()
                tbOrdinestca8.Open(MySQLtca8, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If IsDBNull(tbOrdinestca8.Fields("totaleordiniT").Value) = False Then importotot8 = tbOrdinestca8.Fields("totaleordiniT").Value.ToString Else importotot8 = 0
                tbOrdinestca8.Close()

                '-----------------------------------------------------------------------------------------
                '   TOTALE NOVEMBRE F +
                '----------------------------------------------------------------------------------------
                Dim tbOrdinestca9 As New ADODB.Recordset
                Dim MySQLtca9 As String
                Dim data010 As String = "01/11/" & VB.Year(data1)
                Dim data310 As String = "30/11/" & VB.Year(data2)
                ' November invoices. The total goes into importotot9 and is compared with
                ' ordineNM.
                Dim importotot9 As Double = 0
                MySQLtca9 = "Select targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(fatture.F_imponibile) as totaleordiniT "
                MySQLtca9 = MySQLtca9 & "From targetm Left Join mandanti ON targetm.codman = mandanti.codman "
                MySQLtca9 = MySQLtca9 & "Left Join clienti ON targetm.codcli = clienti.codcli "
                MySQLtca9 = MySQLtca9 & "Left Join agenti ON targetm.codage = agenti.codage "
                If Formattivo = "Agenti" Then MySQLtca9 = MySQLtca9 & "Left Join fatture ON targetm.codage = fatture.F_codage And fatture.F_codman = targetm.codman "
                If Formattivo = "Clienti" Then MySQLtca9 = MySQLtca9 & "Left Join fatture ON targetm.codcli = fatture.F_codcli And fatture.F_codman = targetm.codman "
                ' This WHERE text ends with a space after the closing quote, while most months
                ' have none; both forms are valid SQL.
                MySQLtca9 = MySQLtca9 & "WHERE idriga > 0 AND fatture.F_datafat between '" & DateMySql(data010) & "' AND '" & DateMySql(data310) & "' "
                If Formattivo = "Agenti" Then MySQLtca9 = MySQLtca9 & "And targetm.codage = " & IDAgente & " And targetm.codman = " & IDMandante & "  AND targetm.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                If Formattivo = "Clienti" Then MySQLtca9 = MySQLtca9 & "And targetm.codcli = " & IDAgente & " And targetm.codman = " & IDMandante & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If tbOrdinestca9.State = ADODB.ObjectStateEnum.adStateOpen Then tbOrdinestca9.Close()
                tbOrdinestca9.Open(MySQLtca9, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If IsDBNull(tbOrdinestca9.Fields("totaleordiniT").Value) = False Then importotot9 = tbOrdinestca9.Fields("totaleordiniT").Value.ToString Else importotot9 = 0
                tbOrdinestca9.Close()

                '-----------------------------------------------------------------------------------------
                '   TOTALE DICEMBRE F +
                '----------------------------------------------------------------------------------------
                Dim tbOrdinestca10 As New ADODB.Recordset
                Dim MySQLtca10 As String
                Dim data011 As String = "01/12/" & VB.Year(data1)
                ' December invoices end on 31/12 of data2's year, the main query's last day.
                Dim data311 As String = "31/12/" & VB.Year(data2)
                ' December invoices. The total goes into importotot10 and is compared with
                ' ordineDM.
                Dim importotot10 As Double = 0
                MySQLtca10 = "Select targetm.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, SUM(fatture.F_imponibile) as totaleordiniT "
                MySQLtca10 = MySQLtca10 & "From targetm Left Join mandanti ON targetm.codman = mandanti.codman "
                MySQLtca10 = MySQLtca10 & "Left Join clienti ON targetm.codcli = clienti.codcli "
                MySQLtca10 = MySQLtca10 & "Left Join agenti ON targetm.codage = agenti.codage "
                If Formattivo = "Agenti" Then MySQLtca10 = MySQLtca10 & "Left Join fatture ON targetm.codage = fatture.F_codage And fatture.F_codman = targetm.codman "
                If Formattivo = "Clienti" Then MySQLtca10 = MySQLtca10 & "Left Join fatture ON targetm.codcli = fatture.F_codcli And fatture.F_codman = targetm.codman "
                ' The trailing space again separates the date from the appended "And".
                MySQLtca10 = MySQLtca10 & "WHERE idriga > 0 AND fatture.F_datafat between '" & DateMySql(data011) & "' AND '" & DateMySql(data311) & "' "
                ' Here the keyword is written AND; SQL keywords ignore case, so it behaves like
                ' the "And" used elsewhere.
                If Formattivo = "Agenti" Then MySQLtca10 = MySQLtca10 & "And targetm.codage = " & IDAgente & " AND targetm.codman = " & IDMandante & " AND targetm.codcli IS NULL ORDER BY data, idriga desc, mandanti.ragsoc"
                If Formattivo = "Clienti" Then MySQLtca10 = MySQLtca10 & "And targetm.codcli = " & IDAgente & " And targetm.codman = " & IDMandante & " ORDER BY data, idriga desc, mandanti.ragsoc"

                If tbOrdinestca10.State = ADODB.ObjectStateEnum.adStateOpen Then tbOrdinestca10.Close()
                ' The last invoice month query on Db1; afterwards only tbTarget is still open.
                tbOrdinestca10.Open(MySQLtca10, Db1, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If IsDBNull(tbOrdinestca10.Fields("totaleordiniT").Value) = False Then importotot10 = tbOrdinestca10.Fields("totaleordiniT").Value.ToString Else importotot10 = 0
                tbOrdinestca10.Close()

                ' This uses the same formula as order mode and writes into the same percentage
                ' strings that the rows below display.
                Dim percGScostoF As Double = 0
                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE DI GENNAIO F +
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And tot > 0 Then
                    ' With a target of 2,000 and invoices of 2,300, the gap is 15%. A zero target
                    ' is skipped, so CInt never sees Infinity or NaN.
                    percGScostoF = ((importotot0 / tot) - 1) * 100
                    ' Writes the same percGScostoM that the order block would set, and the GENNAIO
                    ' row reads it.
                    percGScostoM = CInt(percGScostoF) & "%"
                End If
                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE DI FEBBRAIO F +
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And ordineLM > 0 Then
                    ' Example: a February invoice target of 1,200 with invoices of 1,500 gives 25.
                    percGScostoF = ((importotot / ordineLM) - 1) * 100
                    percFScostoM = CInt(percGScostoF) & "%"
                End If
                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE DI MARZO F +
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And ordineFM > 0 Then
                    ' March: invoices of 0 against a positive target give -100.
                    percGScostoF = ((importotot1 / ordineFM) - 1) * 100
                    percAScostoM = CInt(percGScostoF) & "%"
                End If
                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE DI APRILE F +
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And ordineAM > 0 Then
                    ' April: 900 against 1,000 gives -10.
                    percGScostoF = ((importotot2 / ordineAM) - 1) * 100
                    percMScostoM = CInt(percGScostoF) & "%"
                End If

                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE DI MAGGIO F +
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And ordineMM > 0 Then
                    ' May: 2,500 against 2,000 gives 25.
                    percGScostoF = ((importotot3 / ordineMM) - 1) * 100
                    percGiScostoM = CInt(percGScostoF) & "%"
                End If

                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE DI GIUGNO F +
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And ordineGiM > 0 Then
                    ' June: 1,000 against 800 gives 25.
                    percGScostoF = ((importotot4 / ordineGiM) - 1) * 100
                    percLScostoM = CInt(percGScostoF) & "%"
                End If

                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE DI LUGLIO F +
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And ordineLuM > 0 Then
                    ' July: 3,300 against 3,000 gives 10.
                    percGScostoF = ((importotot5 / ordineLuM) - 1) * 100
                    percArScostoM = CInt(percGScostoF) & "%"
                End If

                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE DI AGOSTO F +
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And ordineArM > 0 Then
                    ' August: 0.5 becomes 0 under CInt's half-to-even rule, as in order mode,
                    ' while 1.5 would become 2.
                    percGScostoF = ((importotot6 / ordineArM) - 1) * 100
                    percScScostoM = CInt(percGScostoF) & "%"
                End If

                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE DI SETTEMBRE F +
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And ordineScM > 0 Then
                    percGScostoF = ((importotot7 / ordineScM) - 1) * 100
                    percOScostoM = CInt(percGScostoF) & "%"
                End If

                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE DI OTTOBRE F +
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And ordineOM > 0 Then
                    percGScostoF = ((importotot8 / ordineOM) - 1) * 100
                    percNScostoM = CInt(percGScostoF) & "%"
                End If

                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE DI NOVEMBRE F +
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And ordineNM > 0 Then
                    percGScostoF = ((importotot9 / ordineNM) - 1) * 100
                    percDScostoM = CInt(percGScostoF) & "%"
                End If

                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE DI DICEMBRE F +
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And ordineDM > 0 Then
                    percGScostoF = ((importotot10 / ordineDM) - 1) * 100
                    ' The December invoice gap goes into percTotM, the string the DICEMBRE row
                    ' shows.
                    percTotM = CInt(percGScostoF) & "%"
                End If

                '-----------------------------------------------------------------------------------------
                '   PERCENTUALE SUL TOTALE
                '----------------------------------------------------------------------------------------
                If TotaleOrdini > 0 And totLordoM > 0 Then
                    ' The year gap uses percGScostoF, the invoice working variable, with the same
                    ' formula as order mode.
                    percGScostoF = ((TotaleOrdini / totLordoM) - 1) * 100
                    ' The year gap against the caller's TotaleOrdini, as in order mode. With
                    ' targets of 24,000 and a total of 30,000, it is 25%.
                    percTot = CInt(percGScostoF) & "%"
                End If

                '-----------------------------------
                ' Svuoto Griglia
                '-----------------------------------
                GridListaOrdini.Rows.Clear()

                '-----------------------------------------------------------------------------------------
                '
                '                               AGENTI
                '
                '-----------------------------------------------------------------------------------------
                '-----------------------------------------------------------------------------------------
                '   + GENNAIO
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"GENNAIO", "GENNAIO", Format(tot, "N2"), Format(importotot0, "N2"), percGScostoM})
                '-----------------------------------------------------------------------------------------
                '   + FEBBRAIO
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"FEBBRAIO", "FEBBRAIO", Format(ordineLM, "N2"), Format(importotot, "N2"), percFScostoM})
                '-----------------------------------------------------------------------------------------
                '   + MARZO
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"MARZO", "MARZO", Format(ordineFM, "N2"), Format(importotot1, "N2"), percAScostoM})
                '-----------------------------------------------------------------------------------------
                '   + APRILE
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"APRILE", "APRILE", Format(ordineAM, "N2"), Format(importotot2, "N2"), percMScostoM})
                '-----------------------------------------------------------------------------------------
                '   + MAGGIO
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"MAGGIO", "MAGGIO", Format(ordineMM, "N2"), Format(importotot3, "N2"), percGiScostoM})
                '-----------------------------------------------------------------------------------------
                '   + GIUGNO
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"GIUGNO", "GIUGNO", Format(ordineGiM, "N2"), Format(importotot4, "N2"), percLScostoM})
                '-----------------------------------------------------------------------------------------
                '   + LUGLIO
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"LUGLIO", "LUGLIO", Format(ordineLuM, "N2"), Format(importotot5, "N2"), percArScostoM})
                '-----------------------------------------------------------------------------------------
                '   + AGOSTO
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"AGOSTO", "AGOSTO", Format(ordineArM, "N2"), Format(importotot6, "N2"), percScScostoM})
                '-----------------------------------------------------------------------------------------
                '   + SETTEMBRE
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"SETTEMBRE", "SETTEMBRE", Format(ordineScM, "N2"), Format(importotot7, "N2"), percOScostoM})
                '-----------------------------------------------------------------------------------------
                '   + OTTOBRE
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"OTTOBRE", "OTTOBRE", Format(ordineOM, "N2"), Format(importotot8, "N2"), percNScostoM})
                '-----------------------------------------------------------------------------------------
                '   + NOVEMBRE
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"NOVEMBRE", "NOVEMBRE", Format(ordineNM, "N2"), Format(importotot9, "N2"), percDScostoM})
                '-----------------------------------------------------------------------------------------
                '   + DICEMBRE
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"DICEMBRE", "DICEMBRE", Format(ordineDM, "N2"), Format(importotot10, "N2"), percTotM})

                '-----------------------------------------------------------------------------------------
                '   + TOTALI
                '-----------------------------------------------------------------------------------------
                GridListaOrdini.Rows.Insert(GridListaOrdini.Rows.Count, New String() {"TOTALI", "TOTALI", Format(totLordoM, "N2"), Format(TotaleOrdini, "N2"), percTot})
                ' As in order mode, the totals row is the last row, and the grid must not show a
                ' new-row placeholder.
                Me.GridListaOrdini.Rows((Me.GridListaOrdini.RowCount) - 1).DefaultCellStyle.BackColor = Color.Aquamarine
                ' Setting DefaultCellStyle on this row overrides the grid's default style for the
                ' totals row only; the month rows keep the grid's font and colours.
                Me.GridListaOrdini.Rows((Me.GridListaOrdini.RowCount) - 1).DefaultCellStyle.Font = New Font(GridListaOrdini.Font, FontStyle.Bold)


            End If

        End If


        Finally
        ' This is reached after the no-match message as well, so the main recordset is released on
        ' both paths.
        If tbTarget.State = ADODB.ObjectStateEnum.adStateOpen Then tbTarget.Close()

        ' The shared connection closes last, after every recordset that used it has been closed.
        If Db1.State = ADODB.ObjectStateEnum.adStateOpen Then Db1.Close()
        End Try

    End Sub

End Class
