' Maintenance screen for principal and price-list data. Each combo picks a principal for one task.
' The first loads and bulk-writes the three percentage fields of mand_cli, the second writes
' perciva across listino rows, and the third raises chosen price columns by a percentage,
' optionally limited to one family. Each handler opens its own ADODB connection from strConn and
' builds its SQL from the form's controls, so the ID text boxes filled by the SelectedValueChanged
' handlers link a selection to the later queries. A list box filled at load with the database's
' table names drives the table-clearing and counter-reset buttons, and the grid shows duplicate
' article codes or the rows just raised.
Imports System.ComponentModel

Public Class frmVariazioni
    ''' <summary>
    ''' Its OnlyNumbersAndComma method is attached at load as a second KeyPress handler of TextBox3.
    ''' It is subscribed after the Handles-based TextBox3_KeyPress, so it runs after that one and
    ''' sees a typed dot already turned into a comma.
    ''' </summary>
    Dim FiltraNumeri As New CKeyFilterPunto
    Private Sub frmVariazioni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AggiungiEventoFocus(Me)
        '--- carico la combo delle mandanti 
        cbMandante.DataSource = TabellaMandanti
        cbMandante.DisplayMember = "RagSoc"
        cbMandante.ValueMember = "codman"
        ' Setting the DataSource can select the first row and fire SelectedValueChanged, writing
        ' its code into txtIDMan. Resetting the index and clearing the text keeps the ID empty
        ' until the user really chooses.
        cbMandante.SelectedIndex = -1
        txtIDMan.Text = Nothing

        Dim mandanti As DataTable = TabellaMandanti.Copy()
        cbMandante1.DataSource = mandanti
        cbMandante1.DisplayMember = "RagSoc"
        cbMandante1.ValueMember = "codman"
        cbMandante1.SelectedIndex = -1
        txtIDMan1.Text = Nothing


        ' The third combo has no ID box; CaricaListaFamiglia and cmdOKAumento read its
        ' SelectedValue directly.
        Dim mandanti3 As DataTable = TabellaMandanti.Copy()
        cbMandante2.DataSource = mandanti3
        cbMandante2.DisplayMember = "RagSoc"
        cbMandante2.ValueMember = "codman"
        cbMandante2.SelectedIndex = -1

        Dim Cn As New ADODB.Connection
        Dim Rs As New ADODB.Recordset
        Dim Z As New ADODB.Recordset
        Cn.ConnectionString = strConn
        Cn.Open()
        ' SHOW TABLES returns one column, the table name, which fills ListBox1 for the clear and
        ' counter-reset buttons.
        Rs.Open("show tables", Cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        While Not Rs.EOF
            ListBox1.Items.Add(Rs.Fields(0).Value)
            Rs.MoveNext()
        End While
        ' aggiungo il gestore di eventi
        AddHandler TextBox3.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
    End Sub

    Private Sub cbMandante_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMandante.LostFocus
        ' CaricaValori takes an Integer, so the ID text is converted implicitly on the call.
        If txtIDMan.Text <> "" Then Call CaricaValori(txtIDMan.Text)
    End Sub
    Private Sub cbMandante_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMandante.SelectedValueChanged
        If cbMandante.SelectedIndex >= 0 Then

            ' SelectedValue is codman, the ValueMember; its text becomes the ID read by
            ' CaricaValori, cmdApplica and Button5.
            txtIDMan.Text = cbMandante.SelectedValue.ToString
        End If
    End Sub
    Private Sub cbMandante1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMandante1.SelectedValueChanged
        If cbMandante1.SelectedIndex >= 0 Then

            ' Only cmdApplica1 reads this second ID.
            txtIDMan1.Text = cbMandante1.SelectedValue.ToString
        End If
    End Sub
    Private Sub cmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChiudi.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Fills TextBox21 to TextBox23 from the mand_cli row of the chosen principal. The query
    ''' filters on txtIDMan.Text, and both callers pass that same text as IDM.
    ''' </summary>
    Public Sub CaricaValori(ByVal IDM As Integer)
        Dim Cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim sSql As String

        Cn.ConnectionString = strConn
        Cn.Open()
        ' The boxes are cleared first, so a principal without values shows empty boxes instead of
        ' the previous principal's numbers.
        TextBox21.Text = ""
        TextBox22.Text = ""
        TextBox23.Text = ""

        sSql = "select * from mand_cli where codman =" & txtIDMan.Text
        rs.Open(sSql, Cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' No card, or an empty clipercaz, means no percentages were ever assigned. The other two
        ' fields are then not read.
        If rs.EOF OrElse rs.Fields("clipercaz").Value.ToString = "" Then
            MsgBox("ATTENZIONE ! - Nessun valore assegnato per la mandante selezionata.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        Else
            ' Only the first matching row is shown when several share the codman. The text is
            ' later written back as-is by cmdApplica.
            TextBox21.Text = rs.Fields("clipercaz").Value.ToString
            TextBox22.Text = rs.Fields("clipercag").Value.ToString
            TextBox23.Text = rs.Fields("clipercag1").Value.ToString
            rs.Close()
            Cn.Close()
        End If

    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Same reload as leaving the combo, on demand.
        If txtIDMan.Text <> "" Then Call CaricaValori(txtIDMan.Text)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Empties every table selected in ListBox1 after two confirmations, then resets each
        ' table's AUTO_INCREMENT so new rows are numbered from 1 again.
        Dim StrNomeTabella As String
        Dim CnX As ADODB.Connection
        Dim RsX As ADODB.Recordset
        Dim RsY As ADODB.Recordset
        Dim Risposta As MsgBoxResult

        '--- se non ha selezionato nulla 
        If ListBox1.SelectedItems.Count = 0 Then
            MsgBox("E' necessario selezionare al meno una tabella", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Risposta = MsgBox("Con questa procedura verranno cancellati tutti i dati, continuare ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical)
        ' Both prompts must be answered Yes; any other answer leaves before a connection is
        ' opened.
        If Risposta = vbYes Then
            Risposta = MsgBox("L'operazione non è annullabile, confermi ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical)
            If Risposta = vbNo Then Exit Sub
        Else
            Exit Sub
        End If

        CnX = New ADODB.Connection
        RsX = New ADODB.Recordset
        RsY = New ADODB.Recordset
        CnX.ConnectionString = strConn
        CnX.Open()
        '--- cancello le tabelle 
        For Each StrNomeTabella In ListBox1.SelectedItems
            ' The delete comes first so the table is empty when the counter is reset, which lets
            ' the value 1 take effect. Statements with no result set are sent through
            ' Recordset.Open.
            RsX.Open("delete from " & StrNomeTabella.ToString, CnX, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            RsX.Open("ALTER TABLE " & StrNomeTabella.ToString & " AUTO_INCREMENT = 1", CnX, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Next
        MsgBox("Operazione eseguita !", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Removes leftover rows: orders, order details, quotes and quote details numbered 0, and
    ''' pezzature rows with no article code. Each DELETE runs on its own through Execute with no
    ''' transaction, so a failure part-way keeps the earlier deletes.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim RsX As New ADODB.Recordset
        Dim Cn As New ADODB.Connection
        Dim sSql As String

        Cn.ConnectionString = strConn
        Cn.Open()

        sSql = ""
        sSql = "DELETE FROM ordini WHERE numord=0"
        Cn.Execute(sSql)
        sSql = "DELETE FROM dettordini WHERE numord=0"
        Cn.Execute(sSql)
        sSql = "DELETE FROM pezzature WHERE codicearticolo IS NULL"
        Cn.Execute(sSql)
        sSql = "DELETE FROM preventivi WHERE numord=0"
        Cn.Execute(sSql)
        sSql = "DELETE FROM dettpreventivi WHERE numord=0"
        Cn.Execute(sSql)
        MsgBox("Tabelle compattate con successo !", MsgBoxStyle.Information)
    End Sub
    ''' <summary>
    ''' Adds login columns to clienti and two price columns to listini. Any exception, including the
    ''' one raised when a column already exists, is reported as the database already being updated.
    ''' A failure after the first ALTER keeps the changes made before it.
    ''' </summary>
    Public Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        '--- test per vedere se il database è già stato aggiornato
        Try
            Dim CnX As New ADODB.Connection
            CnX.ConnectionString = strConn
            CnX.Open()
            CnX.Execute("ALTER TABLE clienti ADD COLUMN username VarChar(30), ADD COLUMN password VarChar(8);")
            CnX.Execute("ALTER TABLE listini ADD COLUMN Prezzo5 double DEFAULT '0';")
            CnX.Execute("ALTER TABLE listini ADD COLUMN Prezzo6 double DEFAULT '0';")
            CnX.Close()
            MsgBox("Aggiornamento tabelle Database avvenuto con successo !", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Database aggiornato !", MsgBoxStyle.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Writes TextBox21 to TextBox23 into clipercaz, clipercag and clipercag1 of every mand_cli row
    ''' for the principal, or of all rows when the ID is "0". An empty box stores 0.
    ''' </summary>
    Private Sub cmdApplica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApplica.Click
        Dim Tb As String = ""
        If txtIDMan.Text = "" Then
            MsgBox("Selezionare la mandante", MsgBoxStyle.Critical)
        Else
            Dim CnX As New ADODB.Connection
            Dim RsX As New ADODB.Recordset
            CnX.ConnectionString = strConn
            CnX.Open()
            If txtIDMan.Text = "0" Then
                Tb = "select * from mand_cli"
            Else
                Tb = "select * from mand_cli where codman =" & txtIDMan.Text
            End If


            CnX.BeginTrans()

            ' The recordset is opened inside the transaction, so the batch sent after the loop is
            ' committed or lost as one unit.
            RsX.Open(Tb, CnX, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            '--- provo ad aggiornare la tabella
            Do While RsX.EOF = False
                If TextBox21.Text <> "" Then
                    RsX.Fields("clipercaz").Value = TextBox21.Text
                Else
                    RsX.Fields("clipercaz").Value = 0
                End If

                If TextBox22.Text <> "" Then
                    RsX.Fields("clipercag").Value = TextBox22.Text
                Else
                    RsX.Fields("clipercag").Value = 0
                End If
                If TextBox23.Text <> "" Then
                    RsX.Fields("clipercag1").Value = TextBox23.Text
                Else
                    RsX.Fields("clipercag1").Value = 0
                End If
                RsX.MoveNext()
            Loop
            ' adAffectAll sends every row change staged by the loop in a single batch.
            RsX.UpdateBatch(ADODB.AffectEnum.adAffectAll)
            CnX.CommitTrans()
            RsX.Close()
            MsgBox("OK - Schede Mandante_Cliente aggiornate.", MsgBoxStyle.Information)
            cmdApplica.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Sets perciva to TextBox5 (0 when empty) on the listino rows of the second combo's principal,
    ''' or on all rows for ID "0". It uses the same staged-batch-then-commit pattern as cmdApplica.
    ''' </summary>
    Private Sub cmdApplica1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApplica1.Click
        Dim Tb As String = ""
        If txtIDMan1.Text = "" Then
            MsgBox("Selezionare la mandante", MsgBoxStyle.Critical)
        Else
            Dim CnX As New ADODB.Connection
            Dim RsX As New ADODB.Recordset
            CnX.ConnectionString = strConn
            CnX.Open()
            If txtIDMan1.Text = "0" Then
                Tb = "select * from listino"
            Else
                Tb = "select * from listino where idman =" & txtIDMan1.Text
            End If


            CnX.BeginTrans()

            RsX.Open(Tb, CnX, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            '--- provo ad aggiornare la tabella
            Do While RsX.EOF = False


                If TextBox5.Text <> "" Then
                    RsX.Fields("perciva").Value = TextBox5.Text
                Else
                    RsX.Fields("perciva").Value = 0
                End If

                RsX.MoveNext()
            Loop
            RsX.UpdateBatch(ADODB.AffectEnum.adAffectAll)
            CnX.CommitTrans()
            RsX.Close()
            MsgBox("OK - Listino aggiornato.", MsgBoxStyle.Information)
            cmdApplica1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Sets datalistino2 to -1 on the chosen principal's listino rows. With no principal, every row
    ''' is changed, but only after the user confirms.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim Rispo As MsgBoxResult
        If txtIDMan.Text = "" Then
            Rispo = MsgBox("ATTENZIONE ! - Non hai specificato alcuna mandante quindi la variazione avverrà su tutti gli articoli del tuo archivio." & vbNewLine & vbNewLine & "Vuoi Caricarlo ora ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            If Rispo = vbNo Then Exit Sub
        End If
        Dim Tb As String = ""
        Dim CnX As New ADODB.Connection
        Dim RsX As New ADODB.Recordset
        CnX.ConnectionString = strConn
        CnX.Open()

        ' With no principal selected (after the prompt) every listino row is changed, else only the
        ' selected principal's articles.
        Tb = "select * from listino"

        CnX.BeginTrans()

        If txtIDMan.Text = "" Then
            RsX.Open(Tb, CnX, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            ' ComandoSql receives the connection, the SQL with a ? placeholder and the ID. Open
            ' uses the object it returns as the source, which is why no connection argument is
            ' passed.
            RsX.Open(ComandoSql(CnX, Tb & " where idman = ?", txtIDMan.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End If
        '--- provo ad aggiornare la tabella
        Do While RsX.EOF = False

            RsX.Fields("datalistino2").Value = -1

            RsX.MoveNext()
        Loop
        RsX.UpdateBatch(ADODB.AffectEnum.adAffectAll)
        CnX.CommitTrans()
        RsX.Close()
        MsgBox("OK - Listino aggiornato.", MsgBoxStyle.Information)
        cmdApplica1.Enabled = False
    End Sub

    ''' <summary>
    ''' Lists article codes that appear more than once in listino, with their count and principal
    ''' name. Grouping is only by codicearticolo, so description, idman and ragsoc come from one row
    ''' of each group. The list is sorted by principal name descending, then by count.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim sSql As String = ""
        Dim Db As New ADODB.Connection
        Dim rs As New ADODB.Recordset

        Db.ConnectionString = strConn
        Db.Open()

        sSql = "SELECT codicearticolo, Descrizione, idman, count(codicearticolo) AS totale, mandanti.ragsoc "
        sSql = sSql & "FROM listino "
        sSql = sSql & "LEFT JOIN mandanti ON mandanti.codman = listino.idman "
        sSql = sSql & "GROUP BY codicearticolo HAVING totale > 1 ORDER BY mandanti.ragsoc DESC, totale"

        Db.BeginTrans()
        rs.Open(sSql, Db, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' Each row is inserted at index 0, so the grid shows the query order reversed. The first
        ' column numbers rows by arrival: reading A, B and C gives C 3, B 2 and A 1 from the top.
        lista.Rows.Clear()
        Do While rs.EOF = False
            ' Fields 0, 1, 3 and 4 follow the SELECT list: code, description, count and principal
            ' name (empty when no principal matches). idman is skipped.
            lista.Rows.Insert(0, New String() {lista.Rows.Count + 1, rs.Fields(0).Value, rs.Fields(1).Value.ToString, rs.Fields(3).Value, rs.Fields(4).Value.ToString})

            rs.MoveNext()
        Loop
        Label3.Text = "Numero elementi: " & lista.Rows.Count
        rs.Close()
    End Sub

    Private Sub cmdOKAumento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Refills cbFamiglia with the distinct Famiglia values of the principal in cbMandante2. The
    ''' list is cleared first and left empty when SelectedValue is not numeric, such as before a
    ''' principal is bound.
    ''' </summary>
    Private Sub CaricaListaFamiglia()
        cbFamiglia.Items.Clear()

        cbFamiglia.Text = ""
        If Not IsNumeric(cbMandante2.SelectedValue) Then Exit Sub

        Dim Cn As New ADODB.Connection
        Dim Rs As New ADODB.Recordset
        Dim StrSql As String

        Cn.ConnectionString = strConn
        Cn.Open()
        ' Grouping by Famiglia with a single IDMan gives one row per family; a NULL family forms
        ' its own group, which is skipped below.
        StrSql = " SELECT Famiglia, IDMan FROM listino WHERE listino.IDMan = " & cbMandante2.SelectedValue & "  GROUP BY Famiglia, IDMan"
        Rs.Open(StrSql, Cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        While Not Rs.EOF
            If Not IsDBNull(Rs(0).Value) Then
                cbFamiglia.Items.Add(Rs(0).Value)
            End If
            Rs.MoveNext()
        End While
        Rs.Close()
        Cn.Close()

    End Sub


    Private Sub cbMandante2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMandante2.SelectedIndexChanged
        ' Index -1 (no principal) just empties the family list.
        If cbMandante2.SelectedIndex >= 0 Then
            CaricaListaFamiglia()
        Else
            cbFamiglia.Items.Clear()
        End If
    End Sub

    Private Sub TextBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        ' Typed dots become commas, so whichever separator the user types reaches the box as a
        ' comma before the filter handler runs.
        If e.KeyChar = "." Then e.KeyChar = ","
    End Sub

    Private Sub TextBox3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox3.Validating
        ' Pending messages are processed before VerNumeric checks the box.
        Application.DoEvents()
        VerNumeric(sender, True)
    End Sub

    ''' <summary>
    ''' Raises the ticked price columns of cbMandante2's principal by the percentage in TextBox3,
    ''' optionally for one family only. It lists every row read in the grid. Each new price is
    ''' rounded to the number of decimals NumeroDecimali gives for that principal.
    ''' </summary>
    Private Sub cmdOKAumento_Click_1(sender As Object, e As EventArgs) Handles cmdOKAumento.Click
        If TextBox3.Text = "" Then
            MsgBox("ATTENZIONE - Devi specificare un valore percentuale.", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf cbMandante2.Text = "" Then
            MsgBox("ATTENZIONE - Devi specificare una mandante.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim Tb As String = ""
        Dim CnX As New ADODB.Connection
        Dim RsX As New ADODB.Recordset
        Dim NumDecimali As Integer = NumeroDecimali(cbMandante2.SelectedValue)
        ' The implicit String-to-Double conversion follows the current culture; text that does not
        ' convert throws before any connection is opened.
        Dim PercDaAumentare As Double = TextBox3.Text

        CnX.ConnectionString = strConn
        CnX.Open()
        Tb = "SELECT * FROM listino WHERE idman =  " & cbMandante2.SelectedValue & ""
        If cbFamiglia.Text <> "" Then
            ' Backslashes and single quotes in the family name are doubled, so the name stays one
            ' string literal in the SQL.
            Tb = Tb & " AND Famiglia = '" & Replace(Replace(cbFamiglia.Text, "\", "\\"), "'", "''") & "'"
        End If
        ' Rows are read in idmag order, which the grid then shows reversed.
        Tb = Tb & " ORDER BY idmag"
        CnX.BeginTrans()
        RsX.Open(Tb, CnX, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        '--- provo ad aggiornare la tabella
        lista.Rows.Clear()
        Do While RsX.EOF = False

            If CheckBox1.Checked = True Then

                Dim ValoreNetto As Double = 0
                Dim Aumento As Double = 0
                Dim PrezzoAumentato As Double = 0
                ValoreNetto = CDbl(RsX.Fields("listinoass").Value)
                ' Example: listinoass 12.50 with 10 percent and 2 decimals gives 12.50 + 1.25 =
                ' 13.75. Format "N2" writes it as text with the culture's separators, and the
                ' field converts it on assignment.
                Aumento = ValoreNetto * PercDaAumentare / 100
                PrezzoAumentato = ValoreNetto + Aumento
                RsX.Fields("listinoass").Value = Format(PrezzoAumentato, "N" & NumDecimali)
            End If

            ' Each ticked column is raised from its own stored value, independently of the others.
            If CheckBox2.Checked = True Then

                Dim ValoreNetto As Double = 0
                Dim Aumento As Double = 0
                Dim PrezzoAumentato As Double = 0
                ValoreNetto = CDbl(RsX.Fields("listinoriv").Value)
                Aumento = ValoreNetto * PercDaAumentare / 100
                PrezzoAumentato = ValoreNetto + Aumento
                RsX.Fields("listinoriv").Value = Format(PrezzoAumentato, "N" & NumDecimali)
            End If

            If CheckBox3.Checked = True Then

                Dim ValoreNetto As Double = 0
                Dim Aumento As Double = 0
                Dim PrezzoAumentato As Double = 0
                ValoreNetto = CDbl(RsX.Fields("listinocli").Value)
                Aumento = ValoreNetto * PercDaAumentare / 100
                PrezzoAumentato = ValoreNetto + Aumento
                RsX.Fields("listinocli").Value = Format(PrezzoAumentato, "N" & NumDecimali)
            End If

            If CheckBox4.Checked = True Then

                Dim ValoreNetto As Double = 0
                Dim Aumento As Double = 0
                Dim PrezzoAumentato As Double = 0
                ValoreNetto = CDbl(RsX.Fields("listinopub").Value)
                Aumento = ValoreNetto * PercDaAumentare / 100
                PrezzoAumentato = ValoreNetto + Aumento
                RsX.Fields("listinopub").Value = Format(PrezzoAumentato, "N" & NumDecimali)
            End If
            ' Fields 3 and 4 are taken by position in the table's column order. The row goes on
            ' top, as in Button6, whether or not any price was changed.
            lista.Rows.Insert(0, New String() {lista.Rows.Count + 1, RsX.Fields("codicearticolo").Value.ToString, RsX.Fields("descrizione").Value.ToString, RsX.Fields(3).Value, RsX.Fields(4).Value})
            ' Here the batch is sent after each row, still inside the one transaction committed
            ' after the loop.
            RsX.UpdateBatch(ADODB.AffectEnum.adAffectAll)
            RsX.MoveNext()
        Loop
        CnX.CommitTrans()

        MsgBox("Operazione completata", MsgBoxStyle.Information)
        Label3.Visible = True
        Label3.Text = "Numero elementi: " & lista.Rows.Count
        RsX.Close()
    End Sub

    ''' <summary>
    ''' Resets the AUTO_INCREMENT counter of each selected table without deleting rows. For a table
    ''' that still has rows, MySQL sets the counter to the current highest key plus one instead of
    ''' 1.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim CnX As New ADODB.Connection
        Dim RsX As New ADODB.Recordset
        Dim StrNomeTabella
        CnX.ConnectionString = strConn
        CnX.Open()
        For Each StrNomeTabella In ListBox1.SelectedItems
            RsX.Open("ALTER TABLE " & StrNomeTabella.ToString & " AUTO_INCREMENT = 1", CnX, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Next
        MsgBox("Operazione eseguita !", MsgBoxStyle.Information)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

    End Sub

End Class
