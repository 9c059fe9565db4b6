' Links the client shown on the form to its related records through ADODB queries. Each button
' handler checks that txtIDCliente holds a code and, where it asks, whether matching rows exist.
' It then passes the code, plus a date range for the current year, to the shared frmLista form and
' shows it. The Esistono functions each open their own connection from strConn and query one table
' filtered on the client code. Each returns False when the result has no rows and colors its
' button green-yellow or light gray, so a call both answers the question and updates the button.
' TotaleOrdini writes an order total into frmLista.
Imports ADODB
Imports System.Math
Imports Microsoft.Office.Interop
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Convert

Partial Public Class frmClienti
    Inherits System.Windows.Forms.Form

    Private Sub ButtonPreventivi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPreventivi.Click

        ' The range covers the whole current calendar year as day/month/year text, from the first
        ' of January to the thirty-first of December.
        Dim DInizio As String = "01/01/" & Now.Year
        Dim DFine As String = "31/12/" & Now.Year
        ' An empty code stops here, because CInt on empty text would throw.
        If txtIDCliente.Text = "" Then Return

        ' Besides answering, the check recolors the button; if its query fails it shows the error
        ' and returns False, so the "no quotes" message below also appears.
        If EsistonoPreventivi(CInt(txtIDCliente.Text)) Then
            ' frmLista is the shared default instance, so FM, the search and Show all act on the
            ' same window that the other buttons use.
            My.Forms.frmLista.FM = "Clienti"
            My.Forms.frmLista.TrovaPreventivi(txtIDCliente.Text, DInizio, DFine, "Clienti")
            My.Forms.frmLista.Show()
        Else
            MsgBox("ATTENZIONE! - Non esistono PREVENTIVI del cliente selezionato.", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub ButtonOrdini_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOrdini.Click
        Dim DInizio As String = "01/01/" & Now.Year
        Dim DFine As String = "31/12/" & Now.Year
        If txtIDCliente.Text = "" Then Return

        ' A False result also turns the orders button light gray, so the button reflects the
        ' outcome of the last click.
        If EsistonoOrdini(CInt(txtIDCliente.Text)) Then
            My.Forms.frmLista.FM = "Clienti"
            My.Forms.frmLista.TrovaOrdini(txtIDCliente.Text, DInizio, DFine, "Clienti")
            My.Forms.frmLista.Show()
        Else
            MsgBox("ATTENZIONE! - Non esistono ORDINI del cliente selezionato.", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub ButtonFatture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFatture.Click
        Dim DInizio As String = "01/01/" & Now.Year
        Dim DFine As String = "31/12/" & Now.Year
        If txtIDCliente.Text = "" Then Return

        ' Same pattern as orders: the check recolors the button before the list is filled or the
        ' warning shown.
        If EsistonoFatture(CInt(txtIDCliente.Text)) Then
            My.Forms.frmLista.FM = "Clienti"
            My.Forms.frmLista.TrovaFatture(txtIDCliente.Text, DInizio, DFine, "Clienti")
            My.Forms.frmLista.Show()
        Else
            MsgBox("ATTENZIONE! - Non esistono FATTURE del cliente selezionato.", MsgBoxStyle.Critical)
        End If
    End Sub

    ''' <summary>
    ''' The client's principal cards (mand_cli); the list's Nuovo adds one for this client.
    ''' </summary>
    Private Sub SchedeMandCli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SchedeMandCli.Click
        If txtIDCliente.Text = "" Then Return

        ' Unlike the other buttons, there is no existence check here; the client code is copied
        ' into frmLista's txtIDCli before the cards are searched.
        My.Forms.frmLista.txtIDCli.Text = txtIDCliente.Text
        My.Forms.frmLista.TrovaMandCli(CInt(txtIDCliente.Text))
        My.Forms.frmLista.Show()
    End Sub
    ' TOTALE ORDINI
    Private Sub TotaleOrdini(ByVal idcliente As Integer, ByVal idmandante As Integer)
        Dim Conn As Connection = New Connection
        Dim rec As Recordset = New Recordset
        Dim strSQL As String = ""
        Dim UserCursor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        'apro la connessione
        Conn.ConnectionString = strConn
        Conn.Open()
        ' The sixth selected column, Fields(5), is the sum of imponibile, and it is the only value
        ' read below.
        strSQL = "SELECT ordini.CodMan, ordini.NumOrd, ordini.DataOrd, ordini.DataEva, ordini.noteord, Sum(ordini.imponibile), sum(ordini.totaleord), mandanti.ragsoc "
        strSQL = strSQL & "FROM ordini LEFT JOIN mandanti ON ordini.codman = mandanti.codman "
        ' Both codes are Integer parameters, so only digits reach the concatenated SQL text.
        strSQL = strSQL & "WHERE ordini.CodCli = " & idcliente & " "
        strSQL = strSQL & "AND ordini.CodMan = " & idmandante & ""
        rec.Open(strSQL, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' With no matching orders the sum is NULL, and a zero or negative sum also fails the test;
        ' in both cases lblTot1 keeps whatever text it already had.
        If Not IsDBNull(rec.Fields(5).Value) AndAlso rec.Fields(5).Value > 0 Then
            My.Forms.frmLista.lblTot1.Text = rec.Fields(5).Value
        End If
        rec.Close()
        Conn.Close()
    End Sub
    'Verifico se il cliente ha ordini 1 SI, 0 NO
    Private Function EsistonoOrdini(ByVal IDCliente As Integer) As Boolean
        ' Result starts True and only drops to False when the opened recordset has no rows.
        Dim Result As Boolean = True
        Dim Conn As Connection = New Connection
        Dim rec As Recordset = New Recordset
        Dim strSQL As String = ""
        Dim UserCursor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        'apro la connessione
        Conn.ConnectionString = strConn
        Conn.Open()

        strSQL = "SELECT ordini.CodMan, ordini.NumOrd, ordini.DataOrd, ordini.DataEva, ordini.noteord, ordini.imponibile, ordini.totaleord, mandanti.ragsoc "
        strSQL = strSQL & "FROM ordini LEFT JOIN mandanti ON ordini.codman = mandanti.codman "
        strSQL = strSQL & "WHERE ordini.CodCli = " & IDCliente & ""
        rec.Open(strSQL, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' In ADO, a recordset opened on an empty result is at EOF straight away; a single row is
        ' enough to keep Result True.
        If rec.EOF Then Result = False

        ' The green assignment is overwritten by the branch below, which alone decides the final
        ' color.
        ButtonOrdini.BackColor = Color.GreenYellow
        If Result Then
            ButtonOrdini.BackColor = Color.GreenYellow
        Else
            ButtonOrdini.BackColor = Color.LightGray
        End If
        rec.Close()
        Conn.Close()

        Return Result
    End Function
    'Verifico se il cliente ha fatture 1 SI, 0 NO
    Private Function EsistonoFatture(ByVal IDCliente As Integer) As Boolean
        Dim Result As Boolean = True
        Dim Conn As Connection = New Connection
        Dim rec As Recordset = New Recordset
        Dim strSQL As String = ""
        Dim UserCursor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        'apro la connessione
        Conn.ConnectionString = strConn
        Conn.Open()

        ' Every column of the invoice and principal join is fetched, but only whether any row
        ' exists is used.
        strSQL = "SELECT * "
        strSQL = strSQL & "FROM fatture LEFT JOIN mandanti ON fatture.F_codman = mandanti.codman "
        strSQL = strSQL & "WHERE fatture.F_CodCli = " & IDCliente & ""
        rec.Open(strSQL, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rec.EOF Then Result = False

        ButtonFatture.BackColor = Color.GreenYellow
        If Result Then
            ButtonFatture.BackColor = Color.GreenYellow
        Else
            ButtonFatture.BackColor = Color.LightGray
        End If
        rec.Close()
        Conn.Close()

        Return Result
    End Function
    'Preventivi
    Private Function EsistonoPreventivi(ByVal IDCliente As Integer) As Boolean
        Dim Result As Boolean = True
        Dim Conn As Connection = New Connection
        Dim rec As Recordset = New Recordset
        Dim strSQL As String = ""
        Dim UserCursor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        'apro la connessione
        Conn.ConnectionString = strConn
        Conn.Open()

        strSQL = "SELECT * "
        strSQL = strSQL & "FROM preventivi LEFT JOIN mandanti ON preventivi.codman = mandanti.codman "
        strSQL = strSQL & "WHERE preventivi.CodCli = " & IDCliente & ""
        Try
            ' If opening the query throws, the message is shown and Result turns False. The caller
            ' then does not open the quote list.
            rec.Open(strSQL, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rec.EOF Then Result = False

            ButtonPreventivi.BackColor = Color.GreenYellow
            If Result Then
                ButtonPreventivi.BackColor = Color.GreenYellow
            Else
                ButtonPreventivi.BackColor = Color.LightGray
            End If
            rec.Close()
            Conn.Close()

        Catch ex As Exception
            ' Because the exception comes before the color lines, the quotes button keeps its
            ' previous color when the query fails.
            Result = False
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

        Return Result
    End Function
    ''' <summary>
    ''' The only Public check in this file, so other code can refresh the principal-cards button and
    ''' test whether cards exist.
    ''' </summary>
    Public Function EsistonoSchedeMandCli(ByVal IDCliente As Integer) As Boolean
        Dim Result As Boolean = True
        Dim Conn As Connection = New Connection
        Dim rec As Recordset = New Recordset
        Dim strSQL As String = ""
        Dim UserCursor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        'apro la connessione
        Conn.ConnectionString = strConn
        Conn.Open()
        'stringa modificata per dare la possibilitá di aprire tutte le schede mandanti per gli operatori promoter
        strSQL = "select mand_cli.*,mandanti.* from mand_cli,mandanti where mand_cli.codcli =" & IDCliente & " AND mand_cli.CodMan = mandanti.CodMan ORDER BY mandanti.RagSoc"
        ' The query built just above is replaced in both branches. For operator type "Ag" the test
        ' counts only cards whose codage equals IDAgente; every other type counts all of the
        ' client's cards.
        If TipoOperatore = "Ag" Then
            strSQL = "select * from mand_cli where mand_cli.codcli =" & IDCliente & " AND mand_cli.codage = " & IDAgente & " ORDER BY mand_cli.codman"
        Else
            strSQL = "select * from mand_cli where mand_cli.codcli =" & IDCliente & " ORDER BY mand_cli.codman"
        End If

        ' With an "Ag" operator, a client who has cards only under other agents yields EOF, so the
        ' result is False and the button turns gray.
        rec.Open(strSQL, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rec.EOF Then Result = False

        SchedeMandCli.BackColor = Color.GreenYellow
        If Result Then
            SchedeMandCli.BackColor = Color.GreenYellow
        Else
            SchedeMandCli.BackColor = Color.LightGray
        End If
        rec.Close()
        Conn.Close()

        Return Result
    End Function

    ''' <summary>
    ''' Unlike the checks above, this one sets the color only in the branch, without first setting
    ''' green.
    ''' </summary>
    Private Function EsistonoDestinazioni(ByVal IDCliente As Integer) As Boolean
        Dim Result As Boolean = True

        Dim Conn As Connection = New Connection
        Dim rec As Recordset = New Recordset
        Dim strSQL As String = ""
        Dim UserCursor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        'apro la connessione
        Conn.ConnectionString = strConn
        Conn.Open()
        ' The ORDER BY has no effect on the result, since only the presence of a row is tested.
        strSQL = "select * from destinazioni where destinazioni.codcli =" & IDCliente & " ORDER BY Nominativo"
        rec.Open(strSQL, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rec.EOF Then Result = False
        If Result Then
            Destinazioni.BackColor = Color.GreenYellow
        Else
            Destinazioni.BackColor = Color.LightGray
        End If
        rec.Close()
        Conn.Close()

        Return Result
    End Function
    Private Function EsistonoBudget(ByVal IDCliente As Integer) As Boolean
        Dim Result As Boolean = True
        Dim Conn As Connection = New Connection
        Dim rec As Recordset = New Recordset
        Dim strSQL As String = ""
        Dim UserCursor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        'apro la connessione
        Conn.ConnectionString = strConn
        Conn.Open()
        ' Budgets are looked up in the target table by its codcli column.
        strSQL = "select * from target where codcli =" & IDCliente
        rec.Open(strSQL, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rec.EOF Then Result = False
        If Result Then
            cmdBudget.BackColor = Color.GreenYellow
        Else
            cmdBudget.BackColor = Color.LightGray
        End If
        rec.Close()
        Conn.Close()

        Return Result
    End Function
    Private Function EsistonoGiri(ByVal IDCliente As Integer) As Boolean
        Dim Result As Boolean = True
        Dim Conn As Connection = New Connection
        Dim rec As Recordset = New Recordset
        Dim strSQL As String = ""
        Dim UserCursor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        'apro la connessione
        Conn.ConnectionString = strConn
        Conn.Open()
        ' Visit rounds use the column idcliente rather than codcli, so the filter name differs
        ' from the other tables.
        strSQL = "select * from girovisite where idcliente =" & IDCliente
        rec.Open(strSQL, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rec.EOF Then Result = False
        If Result Then
            cmdGiri.BackColor = Color.GreenYellow
        Else
            cmdGiri.BackColor = Color.LightGray
        End If
        rec.Close()
        Conn.Close()

        Return Result
    End Function
    Private Function EsistonoPrezziNetti(ByVal IDCliente As Integer) As Boolean
        Dim Result As Boolean = True
        Dim Conn As Connection = New Connection
        Dim rec As Recordset = New Recordset
        Dim strSQL As String = ""
        Dim UserCursor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        'apro la connessione
        Conn.ConnectionString = strConn
        Conn.Open()
        ' Net price lists are keyed by idcli, like the special price list below.
        strSQL = "select * from listinoprezzinetti where idcli =" & IDCliente
        rec.Open(strSQL, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rec.EOF Then Result = False
        If Result Then
            cmdPrezziNetti.BackColor = Color.GreenYellow
        Else
            cmdPrezziNetti.BackColor = Color.LightGray
        End If
        rec.Close()
        Conn.Close()

        Return Result
    End Function
    Private Function EsistonoPrezziParticolari(ByVal IDCliente As Integer) As Boolean
        Dim Result As Boolean = True
        Dim Conn As Connection = New Connection
        Dim rec As Recordset = New Recordset
        Dim strSQL As String = ""
        Dim UserCursor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        'apro la connessione
        Conn.ConnectionString = strConn
        Conn.Open()
        ' Any row in listinoparticolare for this client turns cmdPrezziParticolari green-yellow.
        strSQL = "select * from listinoparticolare where idcli =" & IDCliente
        rec.Open(strSQL, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rec.EOF Then Result = False
        If Result Then
            cmdPrezziParticolari.BackColor = Color.GreenYellow
        Else
            cmdPrezziParticolari.BackColor = Color.LightGray
        End If
        rec.Close()
        Conn.Close()

        Return Result
    End Function

    Private Sub GridOperatori_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridOperatori.DoubleClick
        ' An empty first selected cell makes a double click reload the client list with
        ' CaricaClienti instead of opening a card.
        If GridOperatori.SelectedCells(0).Value.ToString = "" Then
            CaricaClienti()
        Else
            ' A code without a value in the second selected cell is treated as no client chosen;
            ' otherwise the first cell's value is converted to Integer and its card opened.
            If GridOperatori.SelectedCells(1).Value = "" Then
                MsgBox("Selezionare il cliente da modificare !", MsgBoxStyle.Critical)
            Else
                ApriScheda(CInt(GridOperatori.SelectedCells(0).Value))
            End If
        End If

    End Sub
End Class
