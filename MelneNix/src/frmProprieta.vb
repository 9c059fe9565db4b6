''' <summary>
''' Maintains one of three two-column lookup tables (properties, budget items or suppliers), chosen
''' by the shared FormAttivo string, which must be set before the form loads and is cleared on
''' close. On load the chosen table fills the combo box through the TabellaProprieta DataTable and
''' fills the grid through the matching CaricaElenco routine. Double-clicking a grid row copies its
''' id into txtID and its description into the combo text. cmdSalva then inserts a row when txtID is
''' empty or "0" and updates the row with that id otherwise, and cmdElimina deletes by that id. The
''' New, Edit and Save buttons enable and disable each other to steer the user through this
''' sequence.
''' </summary>
Public Class frmProprieta

    ''' <summary>
    ''' Backs the combo box; its columns are cleared and rebuilt in each load branch, because the id
    ''' column name differs per table.
    ''' </summary>
    Public TabellaProprieta As New DataTable
    Private Sub frmProprieta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AggiungiEventoFocus(Me)
        ' Only the branch matching FormAttivo runs; any other value leaves the combo and grid
        ' empty.
        If FormAttivo = "Proprieta" Then
            TabellaProprieta.Columns.Clear()
            TabellaProprieta.Columns.Add("idpro")
            TabellaProprieta.Columns.Add("Descrizione")

            Dim conn As New ADODB.Connection
            Dim rs As New ADODB.Recordset
            conn.Open(strConn)

            Dim strSQL As String = ""
            Dim strWhere As String = ""
            strSQL = "select * from tabproprieta order by descrizione"

            rs.Open(strSQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            Do While Not rs.EOF
                ' Fields are read by position, so the table's first column must be the id and its
                ' second the description.
                TabellaProprieta.Rows.Add(rs.Fields(0).Value, rs.Fields(1).Value)
                rs.MoveNext()
            Loop


            rs.Close()
            conn.Close()

            cbProprieta.DataSource = TabellaProprieta
            cbProprieta.DisplayMember = "Descrizione"
            cbProprieta.ValueMember = "Idpro"
            ' Setting -1 after binding stops the first description from being preselected, so the
            ' combo starts blank.
            cbProprieta.SelectedIndex = -1


            CaricaElencoProprieta()
        End If

        If FormAttivo = "VociBilancio" Then
            TabellaProprieta.Columns.Clear()
            TabellaProprieta.Columns.Add("idvb")
            TabellaProprieta.Columns.Add("Descrizione")

            Dim conn As New ADODB.Connection
            Dim rs As New ADODB.Recordset
            conn.Open(strConn)

            Dim strSQL As String = ""
            Dim strWhere As String = ""
            strSQL = "select * from tabvocibilancio order by descrizione"

            rs.Open(strSQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            Do While Not rs.EOF
                TabellaProprieta.Rows.Add(rs.Fields(0).Value, rs.Fields(1).Value)
                rs.MoveNext()
            Loop


            rs.Close()
            conn.Close()

            cbProprieta.DataSource = TabellaProprieta
            cbProprieta.DisplayMember = "Descrizione"
            cbProprieta.ValueMember = "Idvb"
            cbProprieta.SelectedIndex = -1


            CaricaElencoVociBilancio()
        End If

        If FormAttivo = "Fornitori" Then
            TabellaProprieta.Columns.Clear()
            TabellaProprieta.Columns.Add("idforn")
            TabellaProprieta.Columns.Add("Descrizione")

            Dim conn As New ADODB.Connection
            Dim rs As New ADODB.Recordset
            conn.Open(strConn)

            Dim strSQL As String = ""
            Dim strWhere As String = ""
            strSQL = "select * from tabfornitori order by descrizione"

            rs.Open(strSQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            Do While Not rs.EOF
                TabellaProprieta.Rows.Add(rs.Fields(0).Value, rs.Fields(1).Value)
                rs.MoveNext()
            Loop

            rs.Close()
            conn.Close()

            cbProprieta.DataSource = TabellaProprieta
            cbProprieta.DisplayMember = "Descrizione"
            cbProprieta.ValueMember = "Idforn"
            cbProprieta.SelectedIndex = -1

            CaricaElencoFornitori()
        End If

        ' With rows already listed, saving stays disabled until New or Edit turns it back on.
        If GridOperatori.Rows.Count > 1 Then
            cmdSalva.Enabled = False
        End If
    End Sub


    Private Sub cmdSalva_Click(sender As Object, e As EventArgs) Handles cmdSalva.Click

        ' The combo text is the only value written, so a blank description is rejected before any
        ' connection is opened.
        If (cbProprieta.Text = "") Then
            MsgBox("Inserire almeno la descrizione !", vbCritical)
            Exit Sub
        End If
        Dim stringaSql1 As String = ""
        Dim cn As New ADODB.Connection
        Dim rs1 As New ADODB.Recordset

        cn.ConnectionString = strConn
        cn.Open()
        ' An empty id is treated as "0", so the branches below open the whole table and insert a
        ' new row.
        If txtID.Text = "" Then
            txtID.Text = 0
        End If

        If FormAttivo = "Proprieta" Then
            If txtID.Text = "0" Then
                stringaSql1 = "select * from tabproprieta"
            Else
                ' Val reads the leading number from the text and CLng makes it an integer, so the
                ' query only ever gets digits; for example, "7" gives "where idpro=7".
                stringaSql1 = "select * from tabproprieta where idpro=" & CLng(Val(txtID.Text))
            End If
        End If

        If FormAttivo = "VociBilancio" Then
            If txtID.Text = "0" Then
                stringaSql1 = "select * from tabvocibilancio"
            Else
                stringaSql1 = "select * from tabvocibilancio where idvb=" & CLng(Val(txtID.Text))
            End If
        End If

        If FormAttivo = "Fornitori" Then
            If txtID.Text = "0" Then
                stringaSql1 = "select * from tabfornitori"
            Else
                stringaSql1 = "select * from tabfornitori where idForn=" & CLng(Val(txtID.Text))
            End If
        End If
        cn.BeginTrans()
        ' A dynamic, optimistically locked recordset is what AddNew and UpdateBatch need.
        rs1.Open(stringaSql1, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' A non-zero id reuses the row selected by the WHERE clause, so the assignment below
        ' overwrites that row's description instead of adding one.
        If txtID.Text = "0" Or txtID.Text = "" Then
            rs1.AddNew()
        End If

        If cbProprieta.Text <> "" Then
            rs1.Fields("descrizione").Value = cbProprieta.Text
        End If

        ' The write happens inside the transaction begun above and becomes permanent at
        ' CommitTrans.
        rs1.UpdateBatch()
        rs1.Close()
        cn.CommitTrans()
        cn.Close()

        MsgBox("OK - Salvataggio eseguito con successo.", vbInformation)

        ' Clearing the text and reloading the grid lets a newly inserted row appear with its
        ' database id.
        cbProprieta.Text = ""

        If FormAttivo = "Proprieta" Then
            CaricaElencoProprieta()
        End If

        If FormAttivo = "VociBilancio" Then
            CaricaElencoVociBilancio()
        End If

        If FormAttivo = "Fornitori" Then
            CaricaElencoFornitori()
        End If

        cmdNuovo.Enabled = True
        cmdSalva.Enabled = False

    End Sub

    Private Sub cmdNuovo_Click(sender As Object, e As EventArgs) Handles cmdNuovo.Click
        ' An empty id makes the next save insert rather than update.
        txtID.Text = ""
        cmdNuovo.Enabled = False
        cmdSalva.Enabled = True
        cbProprieta.Focus()
    End Sub

    Private Sub cmdChiudi_Click(sender As Object, e As EventArgs) Handles cmdChiudi.Click
        ' Clearing the shared selector keeps a later open of this form from reusing the previous
        ' table's branch.
        FormAttivo = ""
        Me.Close()
    End Sub

    Private Sub CaricaElencoProprieta()
        Dim conn As New ADODB.Connection
        Dim rs As New ADODB.Recordset


        ' The grid is cleared first, so an empty table leaves it blank and returns after the
        ' warning without updating the count label.
        GridOperatori.Rows.Clear()
        conn.Open(strConn)

        Dim strsql As String

        ' Rows come back in descending order and each is inserted at index 0, so the grid ends up
        ' ascending; for example, C, B, A are inserted to give A, B, C.
        strsql = "select * from tabproprieta where 1 order by descrizione desc"
        rs.Open(strsql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If rs.EOF Then
            MsgBox("ATTENZIONE ! - Tabella Proprietà vuota", vbCritical)
            Exit Sub
        End If

        Do While Not rs.EOF
            GridOperatori.Rows.Insert(0, {rs.Fields("idpro").Value.ToString, rs.Fields("descrizione").Value.ToString})
            rs.MoveNext()
        Loop
        ' The label shows the grid's row count after loading.
        NB.Text = "Numero proprieta : " & GridOperatori.Rows.Count
        rs.Close()
        conn.Close()
    End Sub

    Private Sub CaricaElencoVociBilancio()
        Dim conn As New ADODB.Connection
        Dim rs As New ADODB.Recordset


        GridOperatori.Rows.Clear()
        conn.Open(strConn)

        Dim strsql As String

        ' The same descending query and insert-at-top pattern as the property list give an
        ' ascending grid.
        strsql = "select * from tabvocibilancio where 1 order by descrizione desc"
        rs.Open(strsql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If rs.EOF Then
            MsgBox("ATTENZIONE ! - Tabella Voci di Bilancio vuota", vbCritical)
            Exit Sub
        End If

        Do While Not rs.EOF
            GridOperatori.Rows.Insert(0, {rs.Fields("idvb").Value.ToString, rs.Fields("descrizione").Value.ToString})
            rs.MoveNext()
        Loop
        NB.Text = "Numero voci di bilancio : " & GridOperatori.Rows.Count
        rs.Close()
        conn.Close()
    End Sub

    Private Sub CaricaElencoFornitori()
        Dim conn As New ADODB.Connection
        Dim rs As New ADODB.Recordset


        GridOperatori.Rows.Clear()
        conn.Open(strConn)

        Dim strsql As String

        ' The supplier list follows the same pattern, keyed on idforn.
        strsql = "select * from tabfornitori where 1 order by descrizione desc"
        rs.Open(strsql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If rs.EOF Then
            MsgBox("ATTENZIONE ! - Tabella Fornitori vuota", vbCritical)
            Exit Sub
        End If

        Do While Not rs.EOF
            GridOperatori.Rows.Insert(0, {rs.Fields("idforn").Value.ToString, rs.Fields("descrizione").Value.ToString})
            rs.MoveNext()
        Loop
        NB.Text = "Numero Fornitori : " & GridOperatori.Rows.Count
        rs.Close()
        conn.Close()
    End Sub


    Private Sub GridOperatori_DoubleClick(sender As Object, e As EventArgs) Handles GridOperatori.DoubleClick
        If GridOperatori.SelectedCells.Count = 0 Then Exit Sub
        ' The first selected cell is taken as the id and the second as the description, so the
        ' grid's column order must match the one CaricaElenco inserts.
        If (GridOperatori.SelectedCells(0).Value = "") Then
            MsgBox("Selezionare la voce da da modificare o eliminare !", vbCritical)
            Exit Sub
        End If

        ' These two values drive the later save (update by id) or delete.
        txtID.Text = GridOperatori.SelectedCells(0).Value
        cbProprieta.Text = GridOperatori.SelectedCells(1).Value

        cmdElimina.Enabled = True
        cmdModifica.Enabled = True
    End Sub

    Private Sub cmdElimina_Click(sender As Object, e As EventArgs) Handles cmdElimina.Click

        ' Editing is disabled so a deleted id cannot be saved back as an update.
        cmdModifica.Enabled = False
        If txtID.Text = Nothing Then
            MsgBox("Selezionare la riga", vbExclamation)
            Exit Sub
        End If
        Dim Risp As Microsoft.VisualBasic.MsgBoxResult
        ' Answering No leaves both the database and the grid unchanged.
        Risp = MsgBox("Sei Sicuro di cancellare la riga selezionata ?", vbQuestion + vbYesNo)
        If Risp = vbNo Then
            Exit Sub
        End If

        Dim stringaSql1 As String = ""
        Dim cn As New ADODB.Connection
        Dim rs1 As New ADODB.Recordset

        cn.ConnectionString = strConn
        cn.Open()

        If FormAttivo = "Proprieta" Then
            ' The id goes through the same Val and CLng conversion used by the save, so only a
            ' number reaches the DELETE statement.
            stringaSql1 = "DELETE FROM tabproprieta WHERE idpro = " & CLng(Val(txtID.Text))
        End If

        If FormAttivo = "VociBilancio" Then
            stringaSql1 = "DELETE FROM tabvocibilancio WHERE idvb = " & CLng(Val(txtID.Text))
        End If

        If FormAttivo = "Fornitori" Then
            stringaSql1 = "DELETE FROM tabfornitori WHERE idforn = " & CLng(Val(txtID.Text))
        End If

        cn.Execute(stringaSql1)
        'Elimi dalla griglia lo stesso record al fine di non dover ricaricare la griglia
        For Each Cella As DataGridViewRow In GridOperatori.SelectedRows
            ' Only the rows still selected are removed, matching the record just deleted.
            If Cella.Selected Then
                GridOperatori.Rows.Remove(Cella)
            End If
        Next

        ' Clearing the id means a following save inserts instead of touching the deleted row.
        txtID.Text = ""
        cbProprieta.Text = ""
        MsgBox("OK - Operazione eseguita.", vbInformation)

        cn.Close()
    End Sub

    Private Sub GridOperatori_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridOperatori.CellContentClick

    End Sub

    Private Sub cmdModifica_Click(sender As Object, e As EventArgs) Handles cmdModifica.Click
        ' Editing applies to the row loaded by the double-click, and saving with that non-zero id
        ' updates it in place.
        cbProprieta.Focus()
        cmdModifica.Enabled = False
        cmdSalva.Enabled = True
    End Sub
End Class
