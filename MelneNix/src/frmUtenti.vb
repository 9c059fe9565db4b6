Imports ADODB

''' <summary>
''' Users of the program (operatori): list, new, save (insert, or update of the row opened by double-click),
''' delete, close. An agent user ("Ag") needs the agent it logs in as. Scadenza, the licence expiry that Login
''' checks, belongs to the vendor: this form neither shows nor writes it, so a user added here cannot log in
''' until the vendor sets it. Versione is written by Login.
''' </summary>
Public Class frmUtenti

    ''' <summary>
    ''' Runs once per opening: hooks the focus events, binds the agent combo to TabellaAgenti
    ''' (RagSoc shown, codage as value), then fills the grid.
    ''' </summary>
    Private Sub frmUtenti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AggiungiEventoFocus(Me)
        Lega(cbAgente, TabellaAgenti, "RagSoc", "codage")
        CaricaElencoOperatori()
    End Sub

    ''' <summary>
    ''' Only a pick committed from the list copies the agent code into txtIDAge, which
    ''' cmdSalva_Click turns into the codage value with CInt; the combo's own text is not saved.
    ''' </summary>
    Private Sub cbAgente_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAgente.SelectionChangeCommitted
        txtIDAge.Text = cbAgente.SelectedValue.ToString
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch on each call, after every save and delete. IDOpe must stay
    ''' the first cell, because GridOperatori_DoubleClick reads the ID from Cells(0).
    ''' </summary>
    Public Sub CaricaElencoOperatori()
        Dim ADOcn As New ADODB.Connection
        Dim RS As New ADODB.Recordset
        GridOperatori.Rows.Clear()
        ADOcn.Open(strConn)
        RS.Open("select IDOpe, username, tipo, codage, nome, cognome, Titolare from operatori order by username", ADOcn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do While Not RS.EOF
            ' A NULL column such as codage arrives as DBNull, whose ToString is an empty string,
            ' so a user with no agent shows an empty cell.
            GridOperatori.Rows.Add(RS("IDOpe").Value.ToString, RS("username").Value.ToString, RS("tipo").Value.ToString, RS("codage").Value.ToString,
                                   RS("nome").Value.ToString, RS("cognome").Value.ToString, RS("Titolare").Value.ToString)
            RS.MoveNext()
        Loop
        RS.Close()
        ADOcn.Close()
    End Sub

    Private Sub cmdNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuovo.Click
        ' Clearing the ID makes the next save an insert.
        SvuotaCampi()
        cmdNuovo.Enabled = False
        cmdSalva.Enabled = True
        txtUsername.Focus()
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        ' Any one of the three empty blocks the save; the agent, the name, the surname and the
        ' owner may be left empty.
        If txtUsername.Text = "" Or txtPassword.Text = "" Or cbTipo.Text = "" Then
            MsgBox("Inserire utente, password e tipo !", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' No agent gives NULL, which Login refuses for an "Ag" user.
        Dim Valori() As Object = {txtUsername.Text, txtPassword.Text, cbTipo.Text, If(txtIDAge.Text = "", DBNull.Value, CObj(CInt(txtIDAge.Text))),
                                  txtNome.Text, txtCognome.Text, txtTitolare.Text}
        ' An empty txtIDOpe (after Nuovo, a save or a delete) inserts a new user. An ID filled by
        ' VisualizzaDati updates that row, with the ID appended after the seven values to match
        ' the extra ? in the WHERE clause.
        If txtIDOpe.Text = "" Then
            EseguiSql("insert into operatori (username, password, tipo, codage, nome, cognome, Titolare) values (?, ?, ?, ?, ?, ?, ?)", Valori)
        Else
            EseguiSql("update operatori set username = ?, password = ?, tipo = ?, codage = ?, nome = ?, cognome = ?, Titolare = ? where IDOpe = ?",
                       Valori.Concat({CInt(txtIDOpe.Text)}).ToArray())
        End If
        MsgBox("OK - Utente salvato.", MsgBoxStyle.Information)
        SvuotaCampi()
        CaricaElencoOperatori()
    End Sub

    Private Sub GridOperatori_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridOperatori.DoubleClick
        If GridOperatori.CurrentRow Is Nothing Then Exit Sub
        VisualizzaDati(CInt(GridOperatori.CurrentRow.Cells(0).Value))
    End Sub

    Public Sub VisualizzaDati(ByVal IDRiga As Integer)
        Dim ADOcn As New ADODB.Connection
        ADOcn.Open(strConn)
        ' The left join still returns a user whose codage is NULL or matches no agent; ragsocA is
        ' then NULL and the combo text is left empty.
        Dim RS As ADODB.Recordset = ComandoSql(ADOcn, "select IDOpe, username, password, tipo, operatori.codage, nome, cognome, Titolare, agenti.RagSoc as ragsocA from operatori left join agenti on operatori.codage = agenti.codage where IDOpe = ?", IDRiga).Execute()
        ' If no row is found, for example because it was deleted meanwhile, the fields and buttons
        ' stay as they were.
        If Not RS.EOF Then
            txtIDOpe.Text = RS("IDOpe").Value.ToString
            txtUsername.Text = RS("username").Value.ToString
            txtPassword.Text = RS("password").Value.ToString
            cbTipo.Text = RS("tipo").Value.ToString
            txtIDAge.Text = RS("codage").Value.ToString
            ' Setting Text only shows the agent's name. The code written on save comes from
            ' txtIDAge, filled on the line above.
            cbAgente.Text = RS("ragsocA").Value.ToString
            txtNome.Text = RS("nome").Value.ToString
            txtCognome.Text = RS("cognome").Value.ToString
            txtTitolare.Text = RS("Titolare").Value.ToString
            cmdSalva.Enabled = True
            cmdElimina.Enabled = True
        End If
        RS.Close()
        ADOcn.Close()
    End Sub

    Private Sub cmdElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdElimina.Click
        If MsgBox("Sei Sicuro di cancellare la riga selezionata ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' CInt needs the ID of a row opened by double-click; in this file only VisualizzaDati
        ' enables the delete button.
        EseguiSql("delete from operatori where IDOpe = ?", CInt(txtIDOpe.Text))
        MsgBox("OK - Utente cancellato.", MsgBoxStyle.Information)
        SvuotaCampi()
        CaricaElencoOperatori()
    End Sub

    Private Sub cmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub

    Private Sub SvuotaCampi()
        ' Hands every control of the MandanteCliente container to SvuotaScheda, together with the
        ' three buttons.
        SvuotaScheda(MandanteCliente.Controls, cmdNuovo, cmdSalva, cmdElimina)
    End Sub
End Class
