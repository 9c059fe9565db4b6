' Fills a dashboard with record counts for nine tables and three top-ten rankings, taken either
' from orders or from invoices: customers, mandanti and articles by summed amount. CaricaDati and
' CaricaDatiF each open their own ADODB connection from strConn. Each runs all its queries through
' one reused Recordset and closes the connection at the end. lblTipo holds the current mode as the
' text "ORDINI" or "FATTURE". The tab change handler sets it and reloads, while the search button
' reads it to rerun the matching loader with the current dates. Loading runs on the form's thread,
' so the form waits for every query to finish.
Imports ADODB

Public Class frmDashboard

    Private Sub frmDashboard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackgroundImageLayout = ImageLayout.Center
        ' setto le date
        txtData1.Value = New Date(Now.Year, 1, 1)
        txtData2.Value = New Date(Now.Year, 12, 31)
        ' carico
        Call CaricaDati()
    End Sub

    ''' <summary>
    ''' Refreshes the nine counters, then rebuilds GridTopCli, GridTopMan and GridTopArt from ordini
    ''' and dettordini, limited to the chosen dates unless chkDate is checked.
    ''' </summary>
    Public Sub CaricaDati()

        Dim conn As New ADODB.Connection, Connection As String
        Dim rs As New ADODB.Recordset
        Dim strsql1 As String
        Connection = strConn
        ' Apro connessione e recordset
        conn.ConnectionString = strConn
        ' Open is outside the Try block, so a connection failure skips the message box below and
        ' propagates to the event handler that called this method.
        conn.Open()

        ' carico i valori FILTRI
        Dim filtro As String = ""
        Dim filtro2 As String = ""
        lblCaric.Visible = True
        lblTipo.Text = ""
        ' cmdCerca_Click reads this text, so the search button reruns this method while it reads
        ' ORDINI.
        lblTipo.Text = "ORDINI"

        ' Filtro per le date
        If chkDate.Checked = False Then
            If txtData1.Text <> "" Then
                ' filtro2 starts with " and " so it can follow WHERE 1. With chkDate checked or an
                ' empty first date it stays empty and the rankings cover all orders. Only txtData1
                ' is tested; txtData2 is used as it is. With the default range the clause reads
                ' ordini.DataOrd between the DateMySql forms of 1 January and 31 December.
                filtro2 = filtro2 & " and ordini.DataOrd between '" & DateMySql(txtData1.Text) & "' and '" & DateMySql(txtData2.Text) & "'"
            End If
        End If

        ' An error in any query shows a message box and skips the remaining queries. Counters and
        ' grids after the failing one keep their earlier contents, and the connection is still
        ' closed afterwards.
        Try
            ' Carico le Label
            strsql1 = "select count(*) from clienti"
            rs.Open(strsql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' The counters ignore the date filter; each is the total row count of its table,
            ' converted to text on assignment.
            Label3.Text = rs.Fields(0).Value
            rs.Close()

            strsql1 = "select count(*) from mandanti"
            rs.Open(strsql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Label4.Text = rs.Fields(0).Value
            rs.Close()

            strsql1 = "select count(*) from agenti"
            rs.Open(strsql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Label5.Text = rs.Fields(0).Value
            rs.Close()

            strsql1 = "select count(*) from ordini"
            rs.Open(strsql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Label7.Text = rs.Fields(0).Value
            rs.Close()
            'ORDINI/FATTURE
            strsql1 = "select count(*) from fatture"
            rs.Open(strsql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Label9.Text = rs.Fields(0).Value
            rs.Close()

            strsql1 = "select count(*) from listino"
            rs.Open(strsql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Label11.Text = rs.Fields(0).Value
            rs.Close()

            strsql1 = "select count(*) from preventivi"
            rs.Open(strsql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Label13.Text = rs.Fields(0).Value
            rs.Close()

            strsql1 = "select count(*) from incassi"
            rs.Open(strsql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Label15.Text = rs.Fields(0).Value
            rs.Close()

            strsql1 = "select count(*) from fattprov"
            rs.Open(strsql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Label17.Text = rs.Fields(0).Value
            rs.Close()

            ' carico la gridtop 10 CLIENTI con importo maggiore
            GridTopCli.Rows.Clear()
            ' Orders are summed per customer code. The LEFT JOIN keeps orders whose code has no
            ' row in clienti, and those give an empty name.
            strsql1 = "Select sum(ordini.Imponibile) As ImpOrdini, ordini.codcli, clienti.ragsoc FROM ordini LEFT JOIN clienti On ordini.codcli = clienti.codcli "
            strsql1 = strsql1 & "WHERE 1 " & filtro2 & " GROUP BY ordini.codcli  "
            ' Sorting by the sum descending with LIMIT 10 keeps the ten largest customers, so
            ' totals 500, 1200 and 300 are listed as 1200, 500, 300.
            strsql1 = strsql1 & "ORDER BY ImpOrdini desc LIMIT 10;"
            rs.Open(strsql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' Only the first row's name is tested. If the largest customer has no matching name,
            ' the grid stays empty even when other rows exist.
            If Not rs.EOF AndAlso rs.Fields(2).Value.ToString <> "" Then
                While Not rs.EOF
                    ' The rank is the grid's row count before the insert plus one, so ranks follow
                    ' the query order. N2 gives two decimals with the current culture's
                    ' separators, so 1234.5 shows as 1,234.50 under an English culture.
                    GridTopCli.Rows.Insert(GridTopCli.Rows.Count, New String() {GridTopCli.Rows.Count + 1, rs.Fields(2).Value.ToString, Format(rs.Fields(0).Value, "N2")})
                    rs.MoveNext()
                End While
            End If
            rs.Close()

            ' carico la gridtop 10 MANDANTI con importo maggiore
            GridTopMan.Rows.Clear()
            strsql1 = "Select sum(ordini.Imponibile) As ImpOrdini, ordini.codman, mandanti.ragsoc FROM ordini LEFT JOIN mandanti On ordini.codman = mandanti.codman "
            strsql1 = strsql1 & "WHERE 1 " & filtro2 & " GROUP BY ordini.codman  "
            strsql1 = strsql1 & "ORDER BY ImpOrdini desc LIMIT 10;"

            rs.Open(strsql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' Here the first row's summed amount is tested instead of the name. A null sum leaves
            ' the grid empty, while a missing mandante name does not.
            If Not rs.EOF AndAlso rs.Fields(0).Value.ToString <> "" Then
                While Not rs.EOF
                    GridTopMan.Rows.Insert(GridTopMan.Rows.Count, New String() {GridTopMan.Rows.Count + 1, rs.Fields(2).Value.ToString, Format(rs.Fields(0).Value, "N2")})
                    rs.MoveNext()
                End While
            End If
            rs.Close()

            ' carico la gridtop 10 Articoli con importo maggiore
            GridTopArt.Rows.Clear()
            ' Article lines are joined to their order so the filter on ordini.DataOrd can apply. A
            ' line whose order is missing has no date and is dropped while the filter is active.
            strsql1 = "SELECT DISTINCTROW dettordini.CodArt, dettordini.Descrizione, sum(dettordini.totale), mandanti.ragsoc FROM dettordini LEFT JOIN ordini ON dettordini.idordine = ordini.idordine "
            strsql1 = strsql1 & "Left Join mandanti On dettordini.codman = mandanti.codman "
            ' Grouping by mandante and article code keeps the same code sold for two mandanti as
            ' two separate rows.
            strsql1 = strsql1 & "WHERE 1 " & filtro2 & " GROUP BY dettordini.codman, dettordini.CodArt  "
            strsql1 = strsql1 & "ORDER BY sum(dettordini.totale) desc LIMIT 10;"
            rs.Open(strsql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' There is no emptiness test here, so an empty result just leaves the grid cleared.
            While Not rs.EOF
                ' Code and description are joined as "code - description", and the mandante name
                ' goes in the fourth column.
                GridTopArt.Rows.Insert(GridTopArt.Rows.Count, New String() {GridTopArt.Rows.Count + 1, rs.Fields(0).Value.ToString & " - " & rs.Fields(1).Value.ToString, Format(rs.Fields(2).Value, "N2"), rs.Fields(3).Value.ToString})
                rs.MoveNext()
            End While
            rs.Close()


        Catch ex As Exception
            ' The message box is the only report of a failure; afterwards the method still hides
            ' lblCaric and closes the connection.
            MsgBox(ex.Message, vbExclamation)
        End Try


        lblCaric.Visible = False
        conn.Close()
    End Sub

    ''' <summary>
    ''' Runs the same sequence as CaricaDati, but ranks from fatture and dettfatture into
    ''' GridTopCliF, GridTopManF and GridTopArtF. The nine counters are identical, so whichever
    ''' loader ran last sets them.
    ''' </summary>
    Public Sub CaricaDatiF()

        Dim conn As New ADODB.Connection, Connection As String
        Dim rs As New ADODB.Recordset
        Dim strsql1 As String
        Connection = strConn
        ' Apro connessione e recordset
        conn.ConnectionString = strConn
        conn.Open()

        ' carico i valori FILTRI
        Dim filtro As String = ""
        Dim filtro2 As String = ""
        lblCaric.Visible = True
        lblTipo.Text = ""
        lblTipo.Text = "FATTURE"

        ' Filtro per le date
        If chkDate.Checked = False Then
            If txtData1.Text <> "" Then
                ' The range applies to the invoice date F_datafat, so the same dates select
                ' invoices by their own date rather than by order date.
                filtro2 = filtro2 & " and fatture.F_datafat between '" & DateMySql(txtData1.Text) & "' and '" & DateMySql(txtData2.Text) & "'"
            End If
        End If

        Try
            ' Carico le Label
            strsql1 = "select count(*) from clienti"
            rs.Open(strsql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Label3.Text = rs.Fields(0).Value
            rs.Close()

            strsql1 = "select count(*) from mandanti"
            rs.Open(strsql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Label4.Text = rs.Fields(0).Value
            rs.Close()

            strsql1 = "select count(*) from agenti"
            rs.Open(strsql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Label5.Text = rs.Fields(0).Value
            rs.Close()

            strsql1 = "select count(*) from ordini"
            rs.Open(strsql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Label7.Text = rs.Fields(0).Value
            rs.Close()

            strsql1 = "select count(*) from fatture"
            rs.Open(strsql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Label9.Text = rs.Fields(0).Value
            rs.Close()

            strsql1 = "select count(*) from listino"
            rs.Open(strsql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Label11.Text = rs.Fields(0).Value
            rs.Close()

            strsql1 = "select count(*) from preventivi"
            rs.Open(strsql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Label13.Text = rs.Fields(0).Value
            rs.Close()

            strsql1 = "select count(*) from incassi"
            rs.Open(strsql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Label15.Text = rs.Fields(0).Value
            rs.Close()

            strsql1 = "select count(*) from fattprov"
            rs.Open(strsql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Label17.Text = rs.Fields(0).Value
            rs.Close()

            ' carico la gridtop 10 CLIENTI con importo maggiore
            GridTopCliF.Rows.Clear()
            ' The alias ImpOrdini is reused for the invoice sum so the ORDER BY clause keeps the
            ' same form as in the orders query.
            strsql1 = "Select sum(fatture.F_Imponibile) As ImpOrdini, fatture.F_codcli, clienti.ragsoc FROM fatture LEFT JOIN clienti On fatture.F_codcli = clienti.codcli "
            strsql1 = strsql1 & "WHERE 1 " & filtro2 & " GROUP BY fatture.F_codcli  "
            strsql1 = strsql1 & "ORDER BY ImpOrdini desc LIMIT 10;"
            rs.Open(strsql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If Not rs.EOF AndAlso rs.Fields(2).Value.ToString <> "" Then
                While Not rs.EOF
                    GridTopCliF.Rows.Insert(GridTopCliF.Rows.Count, New String() {GridTopCliF.Rows.Count + 1, rs.Fields(2).Value.ToString, Format(rs.Fields(0).Value, "N2")})
                    rs.MoveNext()
                End While
            End If
            rs.Close()

            ' carico la gridtop 10 MANDANTI con importo maggiore
            GridTopManF.Rows.Clear()
            strsql1 = "Select sum(fatture.F_Imponibile) As ImpOrdini, fatture.F_codman, mandanti.ragsoc FROM fatture LEFT JOIN mandanti On fatture.F_codman = mandanti.codman "
            strsql1 = strsql1 & "WHERE 1 " & filtro2 & " GROUP BY fatture.F_codman  "
            strsql1 = strsql1 & "ORDER BY ImpOrdini desc LIMIT 10;"

            rs.Open(strsql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' As in the orders version, the mandanti grid tests the summed amount while the
            ' customer grid tests the name.
            If Not rs.EOF AndAlso rs.Fields(0).Value.ToString <> "" Then
                While Not rs.EOF
                    GridTopManF.Rows.Insert(GridTopManF.Rows.Count, New String() {GridTopManF.Rows.Count + 1, rs.Fields(2).Value.ToString, Format(rs.Fields(0).Value, "N2")})
                    rs.MoveNext()
                End While
            End If
            rs.Close()

            ' carico la gridtop 10 Articoli con importo maggiore
            GridTopArtF.Rows.Clear()
            ' Invoice lines link to fatture through idfat. The filter on F_datafat drops lines
            ' whose invoice is missing.
            strsql1 = "SELECT DISTINCTROW dettfatture.DF_CodArt, dettfatture.DF_Descrizione, sum(dettfatture.DF_totale), mandanti.ragsoc FROM dettfatture LEFT JOIN fatture ON dettfatture.idfat = fatture.idfat "
            strsql1 = strsql1 & "Left Join mandanti On dettfatture.DF_codman = mandanti.codman "
            strsql1 = strsql1 & "WHERE 1 " & filtro2 & " GROUP BY dettfatture.DF_codman, dettfatture.DF_CodArt  "
            strsql1 = strsql1 & "ORDER BY sum(dettfatture.DF_totale) desc LIMIT 10;"
            rs.Open(strsql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            While Not rs.EOF
                GridTopArtF.Rows.Insert(GridTopArtF.Rows.Count, New String() {GridTopArtF.Rows.Count + 1, rs.Fields(0).Value.ToString & " - " & rs.Fields(1).Value.ToString, Format(rs.Fields(2).Value, "N2"), rs.Fields(3).Value.ToString})
                rs.MoveNext()
            End While
            rs.Close()


        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try


        lblCaric.Visible = False
        conn.Close()
    End Sub

    Private Sub cmdCerca_Click(sender As Object, e As EventArgs) Handles cmdCerca.Click
        ' Reruns whichever loader matches the mode text, picking up new dates or the chkDate
        ' state; any other text does nothing.
        If lblTipo.Text = "ORDINI" Then
            Call CaricaDati()
        End If
        If lblTipo.Text = "FATTURE" Then
            Call CaricaDatiF()
        End If

    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged

        ' Tab 0 is orders and tab 1 is invoices. Each change sets the mode text and reloads at
        ' once, while any other tab index leaves everything unchanged.
        If TabControl1.SelectedIndex = 0 Then
            lblTipo.Text = ""
            lblTipo.Text = "ORDINI"
            Call CaricaDati()
        End If
        If TabControl1.SelectedIndex = 1 Then
            lblTipo.Text = ""
            lblTipo.Text = "FATTURE"
            Call CaricaDatiF()
        End If

    End Sub

End Class
