' Maintains the bank table tabbanche through ADODB and shows it in GridBanche. Loading the form
' fills the grid, and double-clicking a row loads that bank into the text fields. Salva inserts or
' updates, Elimina deletes, and Applica copies code, name, ABI and CAB into FormMandCli. Each
' handler that touches the database opens and closes its own connection from strConn. txtCod
' carries the state: empty or "0" means a new bank, and any other number selects the existing row
' by codban.
Imports ADODB

Public Class frmBanche
    Private Sub cmdChiudi_Click(sender As Object, e As EventArgs) Handles cmdChiudi.Click
        ' Hiding rather than closing keeps the form instance and its field contents for later
        ' reuse.
        Me.Hide()

    End Sub

    Private Sub cmdNuovo_Click(sender As Object, e As EventArgs) Handles cmdNuovo.Click
        SvuotaCampiForm()
        cmdNuovo.Enabled = False
        cmdSalva.Enabled = True
        txtNome.Focus()
    End Sub

    Private Sub cmdSalva_Click(sender As Object, e As EventArgs) Handles cmdSalva.Click
        Dim sSQL As String = ""
        Dim rec As New ADODB.Recordset
        Dim db As New ADODB.Connection
        If txtNome.Text = "" Then
            MsgBox("Inserire almeno il nome della banca !", vbCritical)
            Exit Sub
        End If
        db.ConnectionString = strConn
        db.Open()

        ' An empty code becomes 0, which marks the save as an insert for the steps below.
        If txtCod.Text = "" Then txtCod.Text = 0

        ' For an insert the whole table is opened only to get an updatable recordset for AddNew.
        ' For an update only the matching row is opened. CLng throws if the code is not numeric.
        If txtCod.Text = "0" Then
            sSQL = "select * from tabbanche"
        Else
            sSQL = "select * from tabbanche where codban =" & CLng(txtCod.Text)
        End If
        rec.Open(sSQL, db, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' Without AddNew, the assignments below overwrite the current row, the one selected by
        ' codban.
        If txtCod.Text = "0" Then rec.AddNew()
        rec.Fields("codban").Value = txtCod.Text
        rec.Fields("desban").Value = txtNome.Text
        rec.Fields("indban").Value = txtIndirizzo.Text
        rec.Fields("capban").Value = txtcap.Text
        rec.Fields("locban").Value = txtCitta.Text
        rec.Fields("provban").Value = txtProvincia.Text
        rec.Fields("abiban").Value = txtAbi.Text
        rec.Fields("cabban").Value = txtCab.Text
        rec.Fields("agenzia").Value = txtAgenzia.Text
        rec.UpdateBatch(AffectEnum.adAffectAll)
        rec.Close()

        ' LAST_INSERT_ID() is scoped to the connection, so it must run on db before db is closed
        ' to return the key generated by the insert.
        If CDbl(txtCod.Text) = 0 Then
            sSQL = "Select LAST_INSERT_ID()"
            rec.Open(sSQL, db, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Me.txtCod.Text = rec.Fields(0).Value
            rec.Close()
        End If

        MsgBox("OK - Banca Salvata.", vbInformation)
        ' Buttons return to the idle state, where only Nuovo starts a new entry.
        cmdSalva.Enabled = False
        cmdNuovo.Enabled = True
        SvuotaCampiForm()
        CaricaElencoBanhce()
        db.Close()

    End Sub

    ''' <summary>
    ''' Clears and rebuilds the grid on every call. It is used after load, save and delete.
    ''' </summary>
    Public Sub CaricaElencoBanhce()
        Dim sSQL As String = ""
        Dim rec As New ADODB.Recordset
        Dim con As New ADODB.Connection
        GridBanche.Rows.Clear()

        con.Open(strConn)
        ' Descending order combined with Insert(0) leaves the grid ascending. For example, rows
        ' read as Z, M, A are each put on top, giving A, M, Z.
        sSQL = "select * from tabbanche where 1 order by desban desc"
        rec.Open(sSQL, con, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' On an empty table the grid stays cleared and the NB count label is left as it was.
        If rec.EOF Then
            MsgBox("ATTENZIONE ! - Tabella Banche vuota", vbCritical)
            Exit Sub
        End If
        While Not rec.EOF
            ' Column order matters: the code is in the first cell, which the double-click handler
            ' reads back as the bank code.
            GridBanche.Rows.Insert(0, New String() _
                                  {rec.Fields("codban").Value.ToString(),
                                    rec.Fields("codban").Value.ToString(),
                                    rec.Fields("desban").Value.ToString()})
            rec.MoveNext()
        End While
        NB.Text = "Numero Banche: " & GridBanche.Rows.Count
        rec.Close()
        con.Close()
    End Sub

    Private Sub frmBanche_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AggiungiEventoFocus(Me)
        CaricaElencoBanhce()
    End Sub

    Private Sub GridBanche_DoubleClick(sender As Object, e As EventArgs) Handles GridBanche.DoubleClick
        Dim sSQL As String = ""
        Dim rec As New ADODB.Recordset
        Dim db As New ADODB.Connection
        If GridBanche.SelectedCells.Count = 0 Then Exit Sub
        SvuotaCampiForm()
        ' The first selected cell is taken as the bank code and must be numeric for the CLng
        ' below.
        Me.txtCod.Text = GridBanche.SelectedCells(0).Value.ToString

        db.ConnectionString = strConn
        db.Open()

        sSQL = "select * from tabbanche where codban =" & CLng(txtCod.Text)
        rec.Open(sSQL, db, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' Null columns are skipped, so those fields stay empty as cleared by SvuotaCampiForm.
        If Not rec.EOF Then
            If Not IsDBNull(rec.Fields("desban").Value) Then txtNome.Text = rec.Fields("desban").Value
            If Not IsDBNull(rec.Fields("codban").Value) Then txtCod.Text = rec.Fields("codban").Value
            If Not IsDBNull(rec.Fields("desban").Value) Then txtNome.Text = rec.Fields("desban").Value
            If Not IsDBNull(rec.Fields("indban").Value) Then txtIndirizzo.Text = rec.Fields("indban").Value
            If Not IsDBNull(rec.Fields("capban").Value) Then txtcap.Text = rec.Fields("capban").Value
            If Not IsDBNull(rec.Fields("locban").Value) Then txtCitta.Text = rec.Fields("locban").Value
            If Not IsDBNull(rec.Fields("provban").Value) Then txtProvincia.Text = rec.Fields("provban").Value
            If Not IsDBNull(rec.Fields("abiban").Value) Then txtAbi.Text = rec.Fields("abiban").Value
            If Not IsDBNull(rec.Fields("cabban").Value) Then txtCab.Text = rec.Fields("cabban").Value
            If Not IsDBNull(rec.Fields("agenzia").Value) Then txtAgenzia.Text = rec.Fields("agenzia").Value
        End If

        rec.Close()
        db.Close()

        ' Selecting a bank enables every action, including Applica, which disables itself after
        ' use.
        cmdModifica.Enabled = True
        cmdElimina.Enabled = True
        cmdSalva.Enabled = True
        cmdNuovo.Enabled = True

        cmdApplica.Enabled = True
    End Sub

    Private Sub SvuotaCampiForm()
        txtNome.Text = ""
        txtCod.Text = ""
        txtIndirizzo.Text = ""
        txtCab.Text = ""
        txtCitta.Text = ""
        txtProvincia.Text = ""
        txtcap.Text = ""
        txtAbi.Text = ""
        txtCab.Text = ""
        txtAgenzia.Text = ""

    End Sub

    Private Sub cmdElimina_Click(sender As Object, e As EventArgs) Handles cmdElimina.Click
        ' In VB an empty string equals Nothing, so a cleared code field also counts as no
        ' selection.
        If txtCod.Text = Nothing Then
            MsgBox("Selezionare la riga", vbExclamation)
            Exit Sub
        End If

        Dim simova As MsgBoxResult
        simova = MsgBox("Sei Sicuro di cancellare la riga selezionata ?", vbYesNo + vbQuestion)
        If simova = vbNo Then Exit Sub

        Dim sSQL As String = ""
        Dim rec As New ADODB.Recordset
        Dim db As New ADODB.Connection

        db.ConnectionString = strConn
        db.Open()

        sSQL = "DELETE FROM tabbanche WHERE codban = " & CLng(txtCod.Text)
        db.Execute(sSQL)

        ' The selected grid rows are dropped at once, and the reload below then rebuilds the grid
        ' from the table anyway.
        For Each row As DataGridViewRow In GridBanche.SelectedRows
            If row.Selected Then
                GridBanche.Rows.Remove(row)
            End If
        Next
        SvuotaCampiForm()

        MsgBox("OK - Banca Cancellata.", vbInformation)
        CaricaElencoBanhce()
        db.Close()

    End Sub

    Private Sub cmdApplica_Click(sender As Object, e As EventArgs) Handles cmdApplica.Click
        cmdApplica.Enabled = False
        ' Writes straight into the default instance of FormMandCli. The ABI and CAB are passed as
        ' text.
        FormMandCli.txtCodBanca.Text = txtCod.Text
        FormMandCli.txtNomeBanca.Text = txtNome.Text
        FormMandCli.txtAbi.Text = txtAbi.Text
        FormMandCli.txtCab.Text = txtCab.Text
    End Sub

    Private Sub GridBanche_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridBanche.CellContentClick

    End Sub
End Class
