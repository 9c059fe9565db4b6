' Loads the program's lookup and master tables from the database into in-memory DataTables at
' startup, then opens the main form. Most loaders follow one pattern: empty the target table and
' rebuild its columns, open an ADODB connection with strConn, run a count query to set
' ProgressBar1.Maximum, then walk a sorted select and append one row per record while advancing
' the bar. Timer1_Tick runs the sequence once and picks the customer loader by TipoOperatore. It
' then shows frmMain with its menus set for that operator type and closes this form. The
' DataTables, strConn, IDAgente and the operator fields are shared state that lives outside this
' class.
Imports System.Data.OleDb
Imports ADODB
Imports System.Drawing.Text
Imports MySql.Data.MySqlClient

Public Class frmAvvio

    ''' <summary>
    ''' Builds the price list with three typed columns (idmag and idman as Integer, listinoass as
    ''' Double) and leaves the rest untyped, which makes them string columns, so each recordset
    ''' value is converted to its column's type as the row is added.
    ''' </summary>
    Public Sub CaricaTabellaListino()
        ' Rows are cleared before the columns are dropped, and the columns are dropped before
        ' being re-added, so a second call does not fail on a duplicate column name.
        TabellaListino.Clear()
        TabellaListino.Columns.Clear()
        TabellaListino.Columns.Add("idmag", GetType(Integer))
        TabellaListino.Columns.Add("codicearticolo")
        TabellaListino.Columns.Add("descrizione")
        TabellaListino.Columns.Add("listinoass", GetType(Double))
        TabellaListino.Columns.Add("unitadimisura")
        TabellaListino.Columns.Add("moltiplicatore")
        TabellaListino.Columns.Add("confezione")
        TabellaListino.Columns.Add("perciva")
        TabellaListino.Columns.Add("quantita")
        TabellaListino.Columns.Add("idman", GetType(Integer))
        Dim Cn As New ADODB.Connection
        Dim Cm As New Recordset
        Dim CmSql As String = ""

        ' An empty connection string ends the load here, after the schema is rebuilt, so the table
        ' exists with its columns but no rows.
        If strConn = "" Then Exit Sub
        Cn.Open(strConn)
        CmSql = "select count(*) from listino"
        ' The count sets the bar range: with 250 rows in listino, Maximum becomes 250 and the loop
        ' below raises Value from 0 to 250, one step per record, so the select must not return
        ' more rows than this count reported.
        Cm.Open(CmSql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ProgressBar1.Maximum = Cm.Fields(0).Value
        ProgressBar1.Value = 0
        Cm.Close()
        ' Lets the form repaint the reset bar before the row loop starts.
        Application.DoEvents()

        CmSql = "select * from listino order by codicearticolo"
        Cm.Open(CmSql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do While Not Cm.EOF
            ' Values are passed in the same order as the columns added above, because Rows.Add
            ' maps its arguments by position, not by field name.
            TabellaListino.Rows.Add(Cm.Fields("idmag").Value,
                           Cm.Fields("codicearticolo").Value,
                           Cm.Fields("descrizione").Value,
                           Cm.Fields("listinoass").Value,
                           Cm.Fields("unitadimisura").Value,
                           Cm.Fields("moltiplicatore").Value,
                           Cm.Fields("confezione").Value,
                           Cm.Fields("perciva").Value,
                           Cm.Fields("quantita").Value,
                           Cm.Fields("idman").Value
                           )
            ProgressBar1.Value = ProgressBar1.Value + 1
            Cm.MoveNext()
        Loop
        Cm.Close()
        Cn.Close()
        ' This is the only loader that puts the bar back to 0 when it finishes.
        ProgressBar1.Value = 0

    End Sub
    ''' <summary>
    ''' Reads fields 0 and 1 by position, so the first two columns of agenti fill codage and RagSoc,
    ''' whatever their names; only the sort refers to RagSoc by name.
    ''' </summary>
    Public Sub CaricaTabellaAgenti()
        TabellaAgenti.Clear()
        TabellaAgenti.Columns.Clear()
        TabellaAgenti.Columns.Add("codage", GetType(Integer))
        TabellaAgenti.Columns.Add("RagSoc")
        Dim Cn As New ADODB.ConnectionClass
        Dim Cm As New Recordset
        Dim CmSql As String = ""

        If strConn = "" Then Exit Sub
        Cn.Open(strConn)
        CmSql = "select count(*) from agenti"
        Cm.Open(CmSql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ProgressBar1.Maximum = Cm.Fields(0).Value
        ProgressBar1.Value = 0
        Cm.Close()

        Dim SqlWhere = ""

        CmSql = "select * from agenti order by RagSoc"
        Cm.Open(CmSql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do While Not Cm.EOF
            TabellaAgenti.Rows.Add(Cm.Fields(0).Value, Cm.Fields(1).Value)
            ProgressBar1.Value = ProgressBar1.Value + 1
            Cm.MoveNext()
        Loop
        Cm.Close()
        Cn.Close()

    End Sub
    ''' <summary>
    ''' Customer categories follow the same pattern: two untyped columns filled by position from
    ''' categoriaclienti and sorted by categoria.
    ''' </summary>
    Public Sub CaricaTabellaCategoriaClienti()

        TabellaCategorie.Clear()
        TabellaCategorie.Columns.Clear()
        TabellaCategorie.Columns.Add("idcat")
        TabellaCategorie.Columns.Add("categoria")
        Dim Cn As New ADODB.ConnectionClass
        Dim Cm As New Recordset
        Dim CmSql As String = ""
        Cn.Open(strConn)
        CmSql = "select count(*) from categoriaclienti"
        Cm.Open(CmSql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ProgressBar1.Maximum = Cm.Fields(0).Value
        ProgressBar1.Value = 0
        Cm.Close()

        Dim SqlWhere = ""

        CmSql = "select * from categoriaclienti order by categoria"
        Cm.Open(CmSql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do While Not Cm.EOF
            TabellaCategorie.Rows.Add(Cm.Fields(0).Value, Cm.Fields(1).Value)
            ProgressBar1.Value = ProgressBar1.Value + 1
            Cm.MoveNext()
        Loop
        Cm.Close()
        Cn.Close()
    End Sub
    Public Sub CaricaTabellaPagamenti()
        TabellaPagamenti.Clear()
        TabellaPagamenti.Columns.Clear()
        TabellaPagamenti.Columns.Add("codpag")
        TabellaPagamenti.Columns.Add("despag")
        Dim Cn As New ADODB.ConnectionClass
        Dim Cm As New Recordset
        Dim CmSql As String = ""
        If strConn = "" Then Exit Sub
        Cn.Open(strConn)
        CmSql = "select count(*) from tabpagamenti "
        Cm.Open(CmSql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ProgressBar1.Maximum = Cm.Fields(0).Value
        ProgressBar1.Value = 0
        Cm.Close()
        Application.DoEvents()

        Dim SqlWhere = ""

        CmSql = "select * from tabpagamenti order by despag"
        Cm.Open(CmSql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do While Not Cm.EOF
            TabellaPagamenti.Rows.Add(Cm.Fields(0).Value, Cm.Fields(1).Value)
            ProgressBar1.Value = ProgressBar1.Value + 1
            ' Processing pending window messages after every row keeps the bar and the rest of the
            ' form repainting while tabpagamenti is read, at the cost of one call per record.
            Application.DoEvents()
            Cm.MoveNext()
        Loop
        Cm.Close()
        Cn.Close()
    End Sub
    ''' <summary>
    ''' Shipping methods come from tabspedi, with two fields read by position and sorted by dessped.
    ''' </summary>
    Public Sub CaricaTabellaSpedizioni()
        TabellaSpedizioni.Clear()
        TabellaSpedizioni.Columns.Clear()
        TabellaSpedizioni.Columns.Add("idsped")
        TabellaSpedizioni.Columns.Add("dessped")
        Dim Cn As New ADODB.ConnectionClass
        Dim Cm As New Recordset
        Dim CmSql As String = ""
        If strConn = "" Then Exit Sub
        Cn.Open(strConn)
        CmSql = "select count(*) from tabspedi "
        Cm.Open(CmSql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ProgressBar1.Maximum = Cm.Fields(0).Value
        ProgressBar1.Value = 0
        Cm.Close()

        CmSql = "select * from tabspedi order by dessped"
        Cm.Open(CmSql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do While Not Cm.EOF
            TabellaSpedizioni.Rows.Add(Cm.Fields(0).Value, Cm.Fields(1).Value)
            ProgressBar1.Value = ProgressBar1.Value + 1
            Cm.MoveNext()
        Loop
        Cm.Close()
        Cn.Close()
    End Sub
    ''' <summary>
    ''' Loads only the listino rows of one principal. The first three fields are read by position,
    ''' so the column order of listino decides what fills those columns; perciva is read by name.
    ''' </summary>
    Public Sub CaricaTabellaArticoli(IDMandante As Integer)
        TabellaArticoli.Clear()
        TabellaArticoli.Columns.Clear()
        TabellaArticoli.Columns.Add("idmag")
        TabellaArticoli.Columns.Add("codicearticolo")
        TabellaArticoli.Columns.Add("descrizione")
        TabellaArticoli.Columns.Add("perciva")
        Dim Cn As New ADODB.ConnectionClass
        Dim Cm As New Recordset
        Cn.Open(strConn)
        Dim CmSql = "", SqlWhere As String = ""
        ' The count goes through ComandoSql with Cn and IDMandante for the ? placeholder, which is
        ' why the connection argument of Open is left empty here.
        Cm.Open(ComandoSql(Cn, "select count(*) from listino where idman = ?", IDMandante), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ProgressBar1.Maximum = Cm.Fields(0).Value
        ProgressBar1.Value = 0
        Cm.Close()
        ' The row query applies the same idman filter, so the count and the loop cover the same
        ' records; since IDMandante is an Integer, 7 gives "select * from listino where idman = 7
        ' order by codicearticolo,descrizione".
        CmSql = "select * from listino where idman = " & IDMandante & " order by codicearticolo,descrizione"
        Cm.Open(CmSql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do While Not Cm.EOF
            TabellaArticoli.Rows.Add(Cm.Fields(0).Value, Cm.Fields(1).Value, Cm.Fields(2).Value, Cm.Fields("perciva").Value)
            ProgressBar1.Value = ProgressBar1.Value + 1
            Cm.MoveNext()
        Loop
        Cm.Close()
        Cn.Close()
    End Sub
    ''' <summary>
    ''' Units of measure load three fields by position from unitamisura into idmis, descrizione and
    ''' abbreviazione, sorted by descrizione.
    ''' </summary>
    Public Sub CaricaTabellaUnitaMisure()
        TabellaUnitaMisure.Clear()
        TabellaUnitaMisure.Columns.Clear()
        TabellaUnitaMisure.Columns.Add("idmis")
        TabellaUnitaMisure.Columns.Add("descrizione")
        TabellaUnitaMisure.Columns.Add("abbreviazione")
        Dim Cn As New ADODB.ConnectionClass
        Dim Cm As New Recordset
        Dim CmSql As String = ""
        Cn.Open(strConn)
        CmSql = "select count(*) from unitamisura "
        Cm.Open(CmSql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ProgressBar1.Maximum = Cm.Fields(0).Value
        ProgressBar1.Value = 0
        Cm.Close()

        Dim SqlWhere = ""

        CmSql = "select * from unitamisura order by descrizione"
        Cm.Open(CmSql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do While Not Cm.EOF
            TabellaUnitaMisure.Rows.Add(Cm.Fields(0).Value, Cm.Fields(1).Value, Cm.Fields(2).Value)
            ProgressBar1.Value = ProgressBar1.Value + 1
            Cm.MoveNext()
        Loop
        Cm.Close()
        Cn.Close()
    End Sub
    ''' <summary>
    ''' Banks come from tabbanche, with two fields read by position and sorted by desban.
    ''' </summary>
    Public Sub CaricaTabellaBanche()
        TabellaBanche.Clear()
        TabellaBanche.Columns.Clear()
        TabellaBanche.Columns.Add("codban")
        TabellaBanche.Columns.Add("desban")
        Dim Cn As New ADODB.ConnectionClass
        Dim Cm As New Recordset
        Dim CmSql As String = ""
        Cn.Open(strConn)
        CmSql = "select count(*) from tabbanche "
        Cm.Open(CmSql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ProgressBar1.Maximum = Cm.Fields(0).Value
        ProgressBar1.Value = 0
        Cm.Close()

        Dim SqlWhere = ""

        CmSql = "select * from tabbanche order by desban"
        Cm.Open(CmSql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do While Not Cm.EOF
            TabellaBanche.Rows.Add(Cm.Fields(0).Value, Cm.Fields(1).Value)
            ProgressBar1.Value = ProgressBar1.Value + 1
            Cm.MoveNext()
        Loop
        Cm.Close()
        Cn.Close()
    End Sub
    ''' <summary>
    ''' This is the full customer list, used for every operator type except "Ag"; fields 0 and 1 of
    ''' clienti fill ID and RagSoc, with a DoEvents call after each row.
    ''' </summary>
    Public Sub CaricaTabellaClienti()
        TabellaClienti.Clear()
        TabellaClienti.Columns.Clear()
        TabellaClienti.Columns.Add("ID")
        TabellaClienti.Columns.Add("RagSoc")
        Dim Cn As New ADODB.ConnectionClass
        Dim Cm As New Recordset
        Dim CmSql As String = ""
        If strConn = "" Then Exit Sub
        Cn.Open(strConn)
        CmSql = "select count(*) from clienti "
        Cm.Open(CmSql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ProgressBar1.Maximum = Cm.Fields(0).Value
        ProgressBar1.Value = 0
        Cm.Close()
        Application.DoEvents()

        Dim SqlWhere = ""

        CmSql = "select * from clienti order by RagSoc"
        Cm.Open(CmSql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do While Not Cm.EOF
            TabellaClienti.Rows.Add(Cm.Fields(0).Value, Cm.Fields(1).Value)
            ProgressBar1.Value = ProgressBar1.Value + 1
            Application.DoEvents()
            Cm.MoveNext()
        Loop
        Cm.Close()
        Cn.Close()
    End Sub
    ''' <summary>
    ''' Loads only the customers tied to one agent: a customer qualifies when mand_cli has a row
    ''' that pairs its codcli with IDAgente. The previous mouse cursor is saved so it can be
    ''' restored after the rows are read.
    ''' </summary>
    Public Sub CaricaTabellaClientiAgente()
        TabellaClienti.Clear()
        TabellaClienti.Columns.Clear()
        TabellaClienti.Columns.Add("ID")
        TabellaClienti.Columns.Add("RagSoc")
        Dim cur As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        Dim Cn As New ADODB.ConnectionClass
        Dim Cm As New Recordset
        Dim CmSql As String = ""

        Cn.Open(strConn)
        ' The count runs on join rows without DISTINCT, so a customer linked to the agent by two
        ' mand_cli rows counts twice. Maximum then becomes 2, but the DISTINCT select below
        ' returns 1 row, and the bar stops short of full.
        CmSql = "select count(*) from clienti, mand_cli WHERE clienti.codcli = mand_cli.codcli AND mand_cli.CodAge= " & IDAgente & ""
        Cm.Open(CmSql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ProgressBar1.Maximum = Cm.Fields(0).Value
        ProgressBar1.Value = 0
        Cm.Close()
        Application.DoEvents()

        CmSql = ""
        CmSql = " SELECT "
        CmSql = CmSql & " DISTINCT clienti.* "
        ' WHERE 1 is always true in MySQL, so each real condition can begin with AND.
        CmSql = CmSql & " FROM clienti, mand_cli WHERE 1 AND clienti.CodCli = mand_cli.CodCli"
        CmSql = CmSql & " AND mand_cli.CodAge= " & IDAgente & ""
        ' Sorts by RagSoc descending, the reverse of the ascending order in CaricaTabellaClienti.
        CmSql = CmSql & " ORDER BY RagSoc DESC"
        Cm.Open(CmSql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' When no customers are linked, an information message is shown and TabellaClienti is left
        ' with its two columns and no rows.
        If Cm.EOF Then
            MsgBox("Nessuna corrispondenza trovata in archivio.", MsgBoxStyle.Information)
            Exit Sub
        Else

            Do While Not Cm.EOF
                TabellaClienti.Rows.Add(Cm.Fields(0).Value, Cm.Fields(1).Value)
                ProgressBar1.Value = ProgressBar1.Value + 1
                Application.DoEvents()
                Cm.MoveNext()
            Loop
            Cm.Close()
            Cn.Close()
            ' Restores the cursor captured before the load.
            Cursor.Current = cur
        End If
    End Sub
    ''' <summary>
    ''' Principals come from mandanti, with two fields read by position, sorted by RagSoc and
    ''' followed by a DoEvents call per row.
    ''' </summary>
    Public Sub CaricaTabellaMandanti()
        TabellaMandanti.Clear()
        TabellaMandanti.Columns.Clear()
        TabellaMandanti.Columns.Add("codman")
        TabellaMandanti.Columns.Add("RagSoc")
        Dim Cn As New ADODB.ConnectionClass
        Dim Cm As New Recordset
        Dim CmSql As String = ""
        If strConn = "" Then Exit Sub
        Cn.Open(strConn)
        CmSql = "select count(*) from mandanti "
        Cm.Open(CmSql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ProgressBar1.Maximum = Cm.Fields(0).Value
        ProgressBar1.Value = 0
        Cm.Close()
        Application.DoEvents()

        Dim SqlWhere = ""

        CmSql = "select * from mandanti order by RagSoc"
        Cm.Open(CmSql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do While Not Cm.EOF
            TabellaMandanti.Rows.Add(Cm.Fields(0).Value, Cm.Fields(1).Value)
            ProgressBar1.Value = ProgressBar1.Value + 1
            Application.DoEvents()
            Cm.MoveNext()
        Loop
        Cm.Close()
        Cn.Close()
    End Sub
    ''' <summary>
    ''' Zones come from tabzone, with two fields read by position and sorted by deszon.
    ''' </summary>
    Public Sub CaricaTabellaZone()
        TabellaZone.Clear()
        TabellaZone.Columns.Clear()
        TabellaZone.Columns.Add("codzon")
        TabellaZone.Columns.Add("deszon")
        Dim Cn As New ADODB.ConnectionClass
        Dim Cm As New Recordset
        Dim CmSql As String = ""

        If strConn = "" Then Exit Sub
        Cn.Open(strConn)
        CmSql = "select count(*) from tabzone "
        Cm.Open(CmSql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ProgressBar1.Maximum = Cm.Fields(0).Value
        ProgressBar1.Value = 0

        Cm.Close()

        CmSql = "select * from tabzone order by deszon"
        Cm.Open(CmSql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do While Not Cm.EOF
            TabellaZone.Rows.Add(Cm.Fields(0).Value, Cm.Fields(1).Value)
            ProgressBar1.Value = ProgressBar1.Value + 1
            Cm.MoveNext()
        Loop
        Cm.Close()
        Cn.Close()
    End Sub
    ''' <summary>
    ''' Sales channels use idcan as the code and canale as the description, from canalidistributivi.
    ''' </summary>
    Public Sub CaricaTabellaCanali()
        CaricaTabellaCodici(TabellaCanali, "idcan", "canale", "canalidistributivi")
    End Sub
    ''' <summary>
    ''' Fills TabellaStagioni from tablinea, with codlinea as the code and deslinea as the
    ''' description.
    ''' </summary>
    Public Sub CaricaTabellaStagioni()
        CaricaTabellaCodici(TabellaStagioni, "codlinea", "deslinea", "tablinea")
    End Sub
    ''' <summary>
    ''' Fills a two-column reference table (code, description) from the table that holds them, sorted by
    ''' description.
    ''' </summary>
    Private Sub CaricaTabellaCodici(Tabella As DataTable, Codice As String, Descrizione As String, Tab As String)
        Tabella.Clear()
        Tabella.Columns.Clear()
        Tabella.Columns.Add(Codice)
        Tabella.Columns.Add(Descrizione)
        ' As in the listino loader, an empty connection string leaves the table with its rebuilt
        ' columns and no rows.
        If strConn = "" Then Exit Sub
        Dim Cn As New ADODB.ConnectionClass
        Dim Cm As New Recordset
        Cn.Open(strConn)
        ' The select names exactly the two columns, so fields 0 and 1 are the code and the
        ' description whatever the table's column order; for channels the text is "select idcan,
        ' canale from canalidistributivi order by canale". No count query runs here and
        ' ProgressBar1 is not touched.
        Cm.Open("select " & Codice & ", " & Descrizione & " from " & Tab & " order by " & Descrizione, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do While Not Cm.EOF
            Tabella.Rows.Add(Cm.Fields(0).Value, Cm.Fields(1).Value)
            Cm.MoveNext()
        Loop
        Cm.Close()
        Cn.Close()
    End Sub
    Private Sub frmAvvio_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes this handler run once; the loaders call DoEvents on the
        ' UI thread, so a further tick could otherwise start the whole sequence again.
        Timer1.Enabled = False

        ' Operator type "Ag" gets only the customers linked to IDAgente; every other type loads
        ' the full clienti table.
        If TipoOperatore = "Ag" Then
            CaricaTabellaClientiAgente()
        Else
            CaricaTabellaClienti()
        End If
        ' The remaining tables load in a fixed order, and each loader opens and closes its own
        ' connection.
        CaricaTabellaMandanti()
        CaricaTabellaAgenti()
        CaricaTabellaPagamenti()
        CaricaTabellaSpedizioni()
        CaricaTabellaZone()
        CaricaTabellaListino()
        CaricaTabellaCategoriaClienti()
        CaricaTabellaCanali()
        CaricaTabellaStagioni()
        ' Operator type "O" hides the Utility menu, while every other type shows both Utility and
        ' Anagrafiche; the "O" branch leaves Anagrafiche visibility as it was.
        If TipoOperatore = "O" Then
            frmMain.Show()
            frmMain.UtilityToolStripMenuItem.Visible = False
        Else

            frmMain.Show()
            frmMain.UtilityToolStripMenuItem.Visible = True
            frmMain.AnagraficheToolStripMenuItem.Visible = True
        End If
        frmMain.ToolStripStatususer.Text = "Accesso Operatore: " & OperatoreAttivo
        frmMain.Show()
        ' Closes this startup form after frmMain has been shown with the operator name in its
        ' status strip.
        Me.Close()
    End Sub

    Private Sub frmAvvio_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

End Class
