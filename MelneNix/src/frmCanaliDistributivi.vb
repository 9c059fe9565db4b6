' A Windows form that maintains the canalidistributivi table through ADODB: it lists every row
' into GridOperatori, loads one row into txtIDCat and txtNome on a grid double-click, and inserts,
' updates or deletes rows. txtIDCat is the state shared by the handlers: empty or "0" means a new
' row, and any other value selects the row whose idcan equals it. Save and delete both clear the
' text boxes and rebuild the grid through CaricaElencoCanali. Each database method opens its own
' connection from strConn and closes it on the normal path. Salva is enabled only after Nuovo or
' Modifica has been clicked.
Imports System.Data.OleDb
Imports ADODB

Public Class FrmCanaliDistributivi


    Private Sub cmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Emptying txtIDCat is what makes cmdSalva treat the next save as an insert.
    ''' </summary>
    Private Sub cmdNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuovo.Click
        txtNome.Text = Nothing
        txtIDCat.Text = Nothing
        cmdNuovo.Enabled = False
        cmdSalva.Enabled = True
        txtNome.Focus()
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click

        ' Only the description is checked, and an empty one stops the save before any connection
        ' is opened.
        If txtNome.Text = "" Then
            MsgBox("Inserire almeno la descrizione !", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim SQLt As String = ""
        Dim SQLu As String = ""
        Dim ADOcn As New ADODB.Connection
        Dim rsTemp As New ADODB.Recordset
        Dim RS As New ADODB.Recordset

        ADOcn.ConnectionString = strConn
        ADOcn.Open()


        ' An empty id becomes "0", so both new-row tests below take the insert path.
        If txtIDCat.Text = "" Then
            txtIDCat.Text = 0
        End If

        ' With id 0 the whole table is opened only to give AddNew a recordset to append to;
        ' otherwise only the matching row is opened, e.g. id 7 gives "where idcan =7".
        If txtIDCat.Text = "0" Then
            SQLt = "select * from canalidistributivi"
        Else
            SQLt = "select * from canalidistributivi where idcan =" & CLng(txtIDCat.Text)
        End If
        ' Opens a dynamic cursor with optimistic locking so the recordset can be edited and
        ' take AddNew.
        rsTemp.Open(SQLt, ADOcn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If txtIDCat.Text = "0" Then
            rsTemp.AddNew()
        End If
        rsTemp.Fields("canale").Value = txtNome.Text
        rsTemp.UpdateBatch(ADODB.AffectEnum.adAffectAll)
        rsTemp.Close()

        ' After an insert, LAST_INSERT_ID() returns the key generated on this same connection, so
        ' it must run before ADOcn is closed.
        If txtIDCat.Text = 0 Then
            SQLt = "Select LAST_INSERT_ID()"
            rsTemp.Open(SQLt, ADOcn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            txtIDCat.Text = rsTemp.Fields(0).Value
            rsTemp.Close()
        End If


        MsgBox("OK - Canale Distributivo Salvato.", MsgBoxStyle.Information)
        CaricaElencoCanali()
        ' The id that was just read back is cleared here, which returns the form to the new-entry
        ' state.
        txtIDCat.Text = Nothing
        txtNome.Text = Nothing
        cmdNuovo.Enabled = True
        cmdSalva.Enabled = False
        ADOcn.Close()
        cmdSalva.Enabled = False
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch with rows ordered by canale descending. Each row puts idcan
    ''' in the first column and canale in the second.
    ''' </summary>
    Public Sub CaricaElencoCanali()

        Try
            Dim ADOcn As New ADODB.Connection
            Dim RS As New ADODB.Recordset
            Dim SQL As String = ""
            lblCaric.Visible = True
            ' DoEvents lets the loading label paint before the blocking query runs.
            Application.DoEvents()

            GridOperatori.Rows.Clear()
            Dim MousePointer = Cursor.Current
            Cursor.Current = Cursors.WaitCursor

            ADOcn.ConnectionString = strConn
            ADOcn.Open()

            SQL = "SELECT * FROM canalidistributivi order by canale DESC"

            RS.Open(SQL, ADOcn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' An empty table only shows a message; the loop then adds nothing and the count reads
            ' 0.
            If RS.EOF Then
                MsgBox("ATTENZIONE - Nessun canale distributivo trovato!", MsgBoxStyle.Information)
            End If

            Do While Not RS.EOF
                GridOperatori.Rows.Insert(GridOperatori.RowCount, RS("idcan").Value.ToString(), RS("canale").Value.ToString())
                RS.MoveNext()

            Loop
            ' NB is made visible only when there are rows, but its text is updated in every case.
            If GridOperatori.Rows.Count >= 1 Then
                NB.Visible = True
            End If
            NB.Text = "Numero canali distributivi: " & GridOperatori.Rows.Count

            RS.Close()
            ADOcn.Close()
            GridOperatori.Visible = True
            Cursor.Current = MousePointer
            Application.DoEvents()

            lblCaric.Visible = False
            Application.DoEvents()
        Catch ex As Exception
            ' Any exception from the query or the grid is reported only as a message box.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub
    Private Sub cmdCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCerca.Click
        CaricaElencoCanali()
    End Sub

    Private Sub cmdElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdElimina.Click
        Dim Stringadel As String = ""
        Dim Risposta As MsgBoxResult

        ' The id comes from a grid double-click, so a delete needs one first.
        If txtIDCat.Text = "" Then
            MsgBox("Selezionare la riga", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'CANCELL/RIGA DAL DB

        Risposta = MsgBox("Sei Sicuro di cancellare la riga selezionata ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If Risposta = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim ADOcn As New ADODB.Connection
        ADOcn.ConnectionString = strConn
        ADOcn.Open()

        ' CLng turns the text id into a number before it is joined into the statement.
        Stringadel = "DELETE FROM canalidistributivi WHERE idcan = " & CLng(txtIDCat.Text)
        ADOcn.Execute(Stringadel)

        MsgBox("OK - Riga canale distributivo cancellata.", MsgBoxStyle.Information)

        txtNome.Text = ""
        txtIDCat.Text = ""
        CaricaElencoCanali()
        ADOcn.Close()

    End Sub


    Private Sub GridOperatori_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridOperatori.DoubleClick
        If GridOperatori.SelectedCells.Count = 0 Then Exit Sub
        ' The first selected cell's value becomes the id, and VisualizzaDati then reloads that row
        ' from the database.
        txtIDCat.Text = GridOperatori.SelectedCells(0).Value.ToString()
        VisualizzaDati(CInt(txtIDCat.Text))
        cmdElimina.Enabled = True
        cmdModifica.Enabled = True
    End Sub

    ''' <summary>
    ''' Fills both text boxes from the row whose idcan matches; if none matches, the fields keep
    ''' their current values.
    ''' </summary>
    Public Sub VisualizzaDati(ByVal IDRiga As Integer)
        Dim SQL As String
        Dim ADOcn As New ADODB.Connection
        Dim RS As New ADODB.Recordset

        ADOcn.ConnectionString = strConn
        ADOcn.Open()

        SQL = "select * from canalidistributivi where idcan =" & IDRiga
        RS.Open(SQL, ADOcn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If Not RS.EOF Then
            txtIDCat.Text = RS.Fields("idcan").Value
            txtNome.Text = RS.Fields("canale").Value
        End If

        RS.Close()
        ADOcn.Close()
    End Sub

    ''' <summary>
    ''' The grid is filled as soon as the form loads, after AggiungiEventoFocus is called on the
    ''' form.
    ''' </summary>
    Private Sub frmCanaliDistributivi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '/////////////////////////////////////////////////////////////////////////////////////////////////////////
        '                MEMORIZZA TUTTI I COMPONENTI PER EVENTI 

        Call AggiungiEventoFocus(Me)

        '/////////////////////////////////////////////////////////////////////////////////////////////////////////

        CaricaElencoCanali()

    End Sub

    ''' <summary>
    ''' Only enables Salva; the update itself happens in cmdSalva_Click, using the id already held
    ''' in txtIDCat.
    ''' </summary>
    Private Sub cmdModifica_Click(sender As Object, e As EventArgs) Handles cmdModifica.Click
        cmdModifica.Enabled = False
        cmdSalva.Enabled = True
        Exit Sub
    End Sub
End Class
