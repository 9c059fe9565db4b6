Imports ADODB

Partial Public Class frmBudget
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the total of all six planned fields, then mirrors the raw text into the matching
    ''' final field.
    ''' </summary>
    Private Sub txtImporto5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImporto5.LostFocus
        ' The click handler is called directly only for its recalculation; it never reads sender
        ' or e.
        PictureBox1_Click(sender, e)
        ' The text is copied as typed, not the parsed value, so the final field keeps the user's
        ' own formatting.
        txtImportoF5.Text = txtImporto5.Text
    End Sub
    ''' <summary>
    ''' Same sequence as for field 5: recompute the planned total, then copy the typed text into the
    ''' matching final field.
    ''' </summary>
    Private Sub txtImporto6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImporto6.LostFocus
        PictureBox1_Click(sender, e)
        txtImportoF6.Text = txtImporto6.Text
    End Sub
    ''' <summary>
    ''' Final-column handlers only show the total of all six final fields in txtTotF; they copy
    ''' nothing back to the planned fields.
    ''' </summary>
    Private Sub txtImporto1F_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImportoF1.LostFocus
        PictureBox4_Click(sender, e)
    End Sub
    Private Sub txtImportof2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImportoF2.LostFocus
        PictureBox4_Click(sender, e)
    End Sub
    Private Sub txtImportof3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImportoF3.LostFocus
        PictureBox4_Click(sender, e)
    End Sub
    Private Sub txtImportoF4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImportoF4.LostFocus
        PictureBox4_Click(sender, e)
    End Sub
    Private Sub txtImportof5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImportoF5.LostFocus
        PictureBox4_Click(sender, e)
    End Sub
    Private Sub txtImportof6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImportoF6.LostFocus
        PictureBox4_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Recomputes the planned total from all six fields without reading or changing TOTALE.
    ''' Example: 100, 250,5 and four empty fields give 350.5, shown as "350,50" under an Italian
    ''' culture.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Dim tot As Double = 0
        Dim imp1 As Double = 0
        Dim imp2 As Double = 0
        Dim imp3 As Double = 0
        Dim imp4 As Double = 0
        Dim imp5 As Double = 0
        Dim imp6 As Double = 0
        ' Each box is parsed on its own, and text that is empty or not numeric counts as 0 instead
        ' of throwing. IsNumeric and CDbl follow the current culture, so "250,5" is read as 250.5
        ' under an Italian culture.
        If IsNumeric(txtImporto1.Text) Then imp1 = CDbl(txtImporto1.Text)
        If IsNumeric(txtImporto2.Text) Then imp2 = CDbl(txtImporto2.Text)
        If IsNumeric(txtImporto3.Text) Then imp3 = CDbl(txtImporto3.Text)
        If IsNumeric(txtImporto4.Text) Then imp4 = CDbl(txtImporto4.Text)
        If IsNumeric(txtImporto5.Text) Then imp5 = CDbl(txtImporto5.Text)
        If IsNumeric(txtImporto6.Text) Then imp6 = CDbl(txtImporto6.Text)
        tot = imp1 + imp2 + imp3 + imp4 + imp5 + imp6
        txtTotO.Text = Format(tot, "N2")
    End Sub
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' The Integer 0 becomes the text "0", which is not in the "N2" format used elsewhere.
        txtTotO.Text = 0
        ' Clears the shown planned total together with TOTALE. A later PictureBox1_Click rebuilds
        ' the text from the boxes whatever TOTALE holds.
        TOTALE = 0
    End Sub
    ''' <summary>
    ''' Same recalculation as PictureBox1_Click, but for the final column, shown in txtTotF.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Dim tot As Double = 0
        Dim imp1 As Double = 0
        Dim imp2 As Double = 0
        Dim imp3 As Double = 0
        Dim imp4 As Double = 0
        Dim imp5 As Double = 0
        Dim imp6 As Double = 0
        ' Same parsing rule as the planned column: an empty or non-numeric final box adds 0.
        If IsNumeric(txtImportoF1.Text) Then imp1 = CDbl(txtImportoF1.Text)
        If IsNumeric(txtImportoF2.Text) Then imp2 = CDbl(txtImportoF2.Text)
        If IsNumeric(txtImportoF3.Text) Then imp3 = CDbl(txtImportoF3.Text)
        If IsNumeric(txtImportoF4.Text) Then imp4 = CDbl(txtImportoF4.Text)
        If IsNumeric(txtImportoF5.Text) Then imp5 = CDbl(txtImportoF5.Text)
        If IsNumeric(txtImportoF6.Text) Then imp6 = CDbl(txtImportoF6.Text)
        tot = imp1 + imp2 + imp3 + imp4 + imp5 + imp6
        txtTotF.Text = Format(tot, "N2")
    End Sub
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        ' Same reset as PictureBox2_Click, for the final column and TOTALEF.
        txtTotF.Text = 0
        TOTALEF = 0
    End Sub
    ''' <summary>
    ''' Each percentage is mirrored into its final field when the planned field loses focus.
    ''' </summary>
    Private Sub txtPerc1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPerc1.LostFocus
        ' The copy overwrites any final percentage typed earlier, so changing the planned value
        ' resets its final twin.
        txtPercF1.Text = txtPerc1.Text
    End Sub
    Private Sub txtPerc2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPerc2.LostFocus
        txtPercF2.Text = txtPerc2.Text
    End Sub
    Private Sub txtPerc3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPerc3.LostFocus
        txtPercF3.Text = txtPerc3.Text
    End Sub
    Private Sub txtPerc4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPerc4.LostFocus
        txtPercF4.Text = txtPerc4.Text
    End Sub
    Private Sub txtPerc5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPerc5.LostFocus
        txtPercF5.Text = txtPerc5.Text
    End Sub
    ''' <summary>
    ''' This handler runs on every text change, so txtPercF6 follows each keystroke rather than
    ''' waiting for focus to leave.
    ''' </summary>
    Private Sub txtPerc6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPerc6.TextChanged
        txtPercF6.Text = txtPerc6.Text
    End Sub
    Private Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        AbilitaCerca()
    End Sub
    ''' <summary>
    ''' Returns the form to its starting state. Button states are set first, and SvuotaCampiForm
    ''' runs last.
    ''' </summary>
    Private Sub AbilitaCerca()

        AggiungiEventoFocus(Me)
        cmdNuovo.Enabled = True
        cmdSalva.Enabled = False
        cmdStampa.Enabled = True
        cmdAnnulla.Enabled = False
        cmdElimina.Enabled = False
        cmdModifica.Enabled = False
        cmdAnnulla.Enabled = True
        cbMandante.Enabled = True
        ' Because SvuotaCampiForm runs after the button states are set, every field is already
        ' empty when the user can act again.
        SvuotaCampiForm()
    End Sub
    'Carica gli ID di mandante, cliente e agente
    Private Sub cbMandante_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbMandante.SelectedValueChanged
        ' With SelectedIndex -1, for example right after the list is bound in Load, SelectedValue
        ' is Nothing. The guard skips ToString on it and leaves the code box unchanged.
        If cbMandante.SelectedIndex >= 0 Then txtIDMan.Text = cbMandante.SelectedValue.ToString
    End Sub
    Private Sub cbCliente_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbCliente.SelectedValueChanged
        If cbCliente.SelectedIndex >= 0 Then txtIDCli.Text = cbCliente.SelectedValue.ToString
    End Sub
    Private Sub cbAgente_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbAgente.SelectedValueChanged
        If cbAgente.SelectedIndex >= 0 Then txtIDAge.Text = cbAgente.SelectedValue.ToString
    End Sub
    Private Sub cbMandanteR_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbMandanteR.SelectedValueChanged
        If cbMandanteR.SelectedIndex >= 0 Then txtIDManR.Text = cbMandanteR.SelectedValue.ToString
    End Sub
    Private Sub cbClienteR_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbClienteR.SelectedValueChanged
        If cbClienteR.SelectedIndex >= 0 Then txtIDCliR.Text = cbClienteR.SelectedValue.ToString
    End Sub
    Private Sub cbAgenteR_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbAgenteR.SelectedValueChanged
        If cbAgenteR.SelectedIndex >= 0 Then txtIDAgeR.Text = cbAgenteR.SelectedValue.ToString
    End Sub

    ' carico la griglia con la lista dei target
    Sub CaricalistaTarget()
        Try
            ' The list group is shown before the query, so it is visible even if the query fails.
            GroupBox5.Visible = True
            Dim Db As New ADODB.Connection
            Dim rs As New ADODB.Recordset
            Dim ssql As String
            Dim filtroricerca As String = ""
            Dim Cmd As New ADODB.Command
            Db.Open(strConn)
            Cmd.ActiveConnection = Db

            ' Each filter appends its SQL text and its positional parameter together, so
            ' placeholders and parameters stay in the same order. For example, choosing only a
            ' customer and an agent gives "  And target.Codcli = ?  And target.Codage = ?" with
            ' the customer value first.
            If Not cbMandanteR.Text = "" Then filtroricerca = "  And target.CodMan = ?" : Cmd.Parameters.Append(Cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, cbMandanteR.SelectedValue))
            If Not cbClienteR.Text = "" Then filtroricerca = filtroricerca & "  And target.Codcli = ?" : Cmd.Parameters.Append(Cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, cbClienteR.SelectedValue))
            If Not cbAgenteR.Text = "" Then filtroricerca = filtroricerca & "  And target.Codage = ?" : Cmd.Parameters.Append(Cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, cbAgenteR.SelectedValue))

            ssql = "SELECT target.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA "
            ssql = ssql & "FROM target LEFT JOIN mandanti ON target.codman = mandanti.codman "
            ssql = ssql & "LEFT JOIN clienti ON target.codcli = clienti.codcli "
            ssql = ssql & "LEFT JOIN agenti ON target.codage = agenti.codage "
            ' "idriga >0" gives the query a WHERE that is always present, so every optional filter
            ' can start with And.
            ssql = ssql & "WHERE idriga >0 " & filtroricerca & " "
            ssql = ssql & "ORDER BY mandanti.ragsoc "
            Cmd.CommandText = ssql
            ' The connection argument is left out because the recordset uses the one already set
            ' on Cmd.ActiveConnection.
            rs.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            ' The grid is emptied only once the query has opened. If opening throws, the previous
            ' rows stay and only the message is shown.
            GridTarget.Rows.Clear()
            Do Until rs.EOF
                ' The first query column fills both grid columns 0 and 1, and
                ' GridTarget_DoubleClick reads the id from column 1. The three names go through
                ' ToString, so a LEFT JOIN with no match shows an empty cell instead of DBNull.
                GridTarget.Rows.Add(rs.Fields(0).Value, rs.Fields(0).Value, rs.Fields("data").Value, rs.Fields("ragsocM").Value.ToString(), rs.Fields("ragsocC").Value.ToString(), rs.Fields("ragsocA").Value.ToString(),
                                    rs.Fields("tar1").Value, rs.Fields("tar2").Value, rs.Fields("tar3").Value, rs.Fields("tar4").Value, rs.Fields("tar5").Value, rs.Fields("tar6").Value,
                                    rs.Fields("Perctar1").Value, rs.Fields("Perctar2").Value, rs.Fields("Perctar3").Value, rs.Fields("Perctar4").Value, rs.Fields("Perctar5").Value, rs.Fields("Perctar6").Value,
                                    rs.Fields("tar1f").Value, rs.Fields("tar2f").Value, rs.Fields("tar3f").Value, rs.Fields("tar4f").Value, rs.Fields("tar5f").Value, rs.Fields("tar6f").Value,
                                    rs.Fields("Perctarf1").Value, rs.Fields("Perctarf2").Value, rs.Fields("Perctarf3").Value, rs.Fields("Perctarf4").Value, rs.Fields("Perctarf5").Value, rs.Fields("Perctarf6").Value)
                GridTarget.Rows(GridTarget.Rows.Count - 1).Height = 30
                rs.MoveNext()
            Loop
            rs.Close()
            Db.Close()
        Catch ex As Exception
            ' Any failure while querying or filling the grid is reported in a message box instead
            ' of being raised to the caller.
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub

    Private Sub SvuotaCampiForm()
        ' "0" marks "no target loaded"; cmdElimina refuses to delete on "0" or on empty text.
        txtIDRiga.Text = 0
        txtIDMan.Text = Nothing
        txtIDCli.Text = Nothing
        txtIDAge.Text = Nothing
        cbMandante.Text = Nothing
        cbCliente.Text = Nothing
        cbAgente.Text = Nothing
        ' The list covers 24 amount and percentage boxes plus both totals. Clearing txtPerc6 also
        ' fires its TextChanged handler, which clears txtPercF6 too.
        For Each t As TextBox In {txtImporto1, txtImporto2, txtImporto3, txtImporto4, txtImporto5, txtImporto6, txtImportoF1, txtImportoF2, txtImportoF3, txtImportoF4, txtImportoF5, txtImportoF6,
                                  txtPerc1, txtPerc2, txtPerc3, txtPerc4, txtPerc5, txtPerc6, txtPercF1, txtPercF2, txtPercF3, txtPercF4, txtPercF5, txtPercF6, txtTotO, txtTotF}
            t.Text = ""
        Next
        ' The shared totals are reset together with the boxes, so they never carry values from a
        ' previous target.
        TOTALE = 0
        TOTALEF = 0
    End Sub

    Private Sub cmdCerca_Click(sender As Object, e As EventArgs) Handles cmdCerca.Click
        CaricalistaTarget()
    End Sub

    Private Sub cmdNuovo_Click(sender As Object, e As EventArgs) Handles cmdNuovo.Click
        GroupBox5.Visible = False
        GroupBox6.Visible = True
        GroupBox3.Visible = True
        cmdNuovo.Enabled = False
        cmdSalva.Enabled = True
        cmdAnnulla.Enabled = True
        SvuotaCampiForm()
        cbMandante.Focus()
        ' SvuotaCampiForm does not touch txtData, so the competence year comes from whatever date
        ' the picker already shows.
        cbCompetenza.Text = Year(txtData.Value)
    End Sub

    Private Sub cmdModifica_Click(sender As Object, e As EventArgs) Handles cmdModifica.Click
        ' An opened target can be saved only after this button has turned Save back on.
        cmdModifica.Enabled = False
        cmdSalva.Enabled = True
    End Sub

    Private Sub GridTarget_DoubleClick(sender As Object, e As EventArgs) Handles GridTarget.DoubleClick
        If GridTarget.SelectedRows.Count > 0 Then
            ' Column 1 holds the row id, filled from the first query column by CaricalistaTarget.
            TrovaDatiBudgetDaIDRiga(CInt(GridTarget.SelectedRows(0).Cells(1).Value))
        End If
    End Sub

    Sub TrovaDatiBudgetDaIDRiga(ByVal idriga As Integer)
        GroupBox6.Visible = True
        GroupBox3.Visible = True
        ' The clear has to come first: it sets txtIDRiga to "0", and the real id is written just
        ' below.
        SvuotaCampiForm()
        Dim Db As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim Cmd As New ADODB.Command
        Db.Open(strConn)
        txtIDRiga.Text = idriga
        Cmd.ActiveConnection = Db
        Cmd.CommandText = "select * from target where idriga = ?"
        Cmd.Parameters.Append(Cmd.CreateParameter("", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, 4, idriga))
        rs.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' A NULL column leaves its control as cleared; the date picker keeps whatever date it had
        ' before.
        If Not IsDBNull(rs.Fields("data").Value) Then txtData.Value = rs.Fields("data").Value
        If Not IsDBNull(rs.Fields("competenza").Value) Then cbCompetenza.Text = rs.Fields("competenza").Value.ToString
        If Not IsDBNull(rs.Fields("codman").Value) Then
            txtIDMan.Text = rs.Fields("codman").Value
            ' The stored code goes into the code box and only the name is shown in the combo;
            ' SelectedValue is not set here.
            cbMandante.Text = TrovaNomedaID("mandanti", txtIDMan.Text)
        End If
        If Not IsDBNull(rs.Fields("codcli").Value) Then
            txtIDCli.Text = rs.Fields("codcli").Value
            cbCliente.Text = TrovaNomedaID("clienti", txtIDCli.Text)
        End If
        If Not IsDBNull(rs.Fields("codage").Value) Then
            txtIDAge.Text = rs.Fields("codage").Value
            cbAgente.Text = TrovaNomedaID("agenti", txtIDAge.Text)
        End If
        Dim imp() As TextBox = {txtImporto1, txtImporto2, txtImporto3, txtImporto4, txtImporto5, txtImporto6}
        Dim impF() As TextBox = {txtImportoF1, txtImportoF2, txtImportoF3, txtImportoF4, txtImportoF5, txtImportoF6}
        Dim perc() As TextBox = {txtPerc1, txtPerc2, txtPerc3, txtPerc4, txtPerc5, txtPerc6}
        Dim percF() As TextBox = {txtPercF1, txtPercF2, txtPercF3, txtPercF4, txtPercF5, txtPercF6}
        ' The column names are built from i. For example, i = 3 reads tar3, tar3f, Perctar3 and
        ' Perctarf3; the "f" comes after the digit for amounts and before it for percentages.
        For i = 1 To 6
            If Not IsDBNull(rs.Fields("tar" & i).Value) Then imp(i - 1).Text = Format(rs.Fields("tar" & i).Value, "N2")
            If Not IsDBNull(rs.Fields("tar" & i & "f").Value) Then impF(i - 1).Text = Format(rs.Fields("tar" & i & "f").Value, "N2")
            ' "N" uses the culture's default number of decimals. For i = 6, setting txtPerc6 fires
            ' TextChanged and copies it into txtPercF6, and the next line overwrites that copy
            ' unless Perctarf6 is NULL.
            If Not IsDBNull(rs.Fields("Perctar" & i).Value) Then perc(i - 1).Text = Format(rs.Fields("Perctar" & i).Value, "N")
            If Not IsDBNull(rs.Fields("Perctarf" & i).Value) Then percF(i - 1).Text = Format(rs.Fields("Perctarf" & i).Value, "N")
        Next
        rs.Close()
        Db.Close()
        ' Setting Text from code does not fire LostFocus, so both totals are recomputed here
        ' explicitly; the handlers ignore their arguments, so Nothing is enough.
        PictureBox1_Click(Nothing, Nothing)
        PictureBox4_Click(Nothing, Nothing)
        GroupBox5.Visible = False
        ' The loaded target opens read-only for saving until cmdModifica enables Save.
        cmdSalva.Enabled = False
        cmdModifica.Enabled = True
        cmdElimina.Enabled = True
        cmdStampa.Enabled = True
        cbMandante.Focus()
    End Sub

    Private Sub cmdElimina_Click(sender As Object, e As EventArgs) Handles cmdElimina.Click
        ' The empty check comes first with OrElse, so the numeric comparison with 0 runs only on
        ' non-empty text.
        If txtIDRiga.Text = "" OrElse txtIDRiga.Text = 0 Then
            MsgBox("Devi selezionare la riga da eliminare", vbInformation)
            Exit Sub
        End If
        If MsgBox("Sei Sicuro di cancellare il target selezionato ?", vbYesNo + vbQuestion) = MsgBoxResult.No Then Exit Sub
        Dim Db As New ADODB.Connection
        Dim Cmd As New ADODB.Command
        Db.ConnectionString = strConn
        Db.Open()
        Cmd.ActiveConnection = Db
        Cmd.CommandText = "DELETE FROM target WHERE idriga = ?"
        Cmd.Parameters.Append(Cmd.CreateParameter("", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, 4, CLng(txtIDRiga.Text)))
        Cmd.Execute()
        Db.Close()
        MsgBox("OK - Target cancellato con successo.", vbInformation)
        ' After the delete, the card is emptied and the list is queried again, so the removed row
        ' disappears from the grid.
        SvuotaCampiForm()
        CaricalistaTarget()
        cmdNuovo.Enabled = True
        cmdElimina.Enabled = False
        cmdModifica.Enabled = False
    End Sub

    ''' <summary>
    ''' Same pattern as txtImporto5_LostFocus: update the planned total, then mirror the text into
    ''' the final field.
    ''' </summary>
    Private Sub txtImporto1_LostFocus(sender As Object, e As EventArgs) Handles txtImporto1.LostFocus
        PictureBox1_Click(sender, e)
        txtImportoF1.Text = txtImporto1.Text
    End Sub
    Private Sub txtImporto2_LostFocus(sender As Object, e As EventArgs) Handles txtImporto2.LostFocus
        PictureBox1_Click(sender, e)
        txtImportoF2.Text = txtImporto2.Text
    End Sub
    Private Sub txtImporto3_LostFocus(sender As Object, e As EventArgs) Handles txtImporto3.LostFocus
        PictureBox1_Click(sender, e)
        txtImportoF3.Text = txtImporto3.Text
    End Sub
    Private Sub txtImporto4_LostFocus(sender As Object, e As EventArgs) Handles txtImporto4.LostFocus
        PictureBox1_Click(sender, e)
        txtImportoF4.Text = txtImporto4.Text
    End Sub

    ' il punto del tastierino numerico diventa virgola
    Private Sub txtImporto4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtImporto4.KeyPress, txtImporto5.KeyPress, txtImporto6.KeyPress, txtImportoF1.KeyPress, txtImportoF2.KeyPress, txtImportoF3.KeyPress, txtImportoF4.KeyPress, txtImportoF5.KeyPress, txtImportoF6.KeyPress,
            txtPerc1.KeyPress, txtPerc2.KeyPress, txtPerc3.KeyPress, txtPerc4.KeyPress, txtPerc5.KeyPress, txtPerc6.KeyPress, txtPercF1.KeyPress, txtPercF2.KeyPress, txtPercF3.KeyPress, txtPercF4.KeyPress, txtPercF5.KeyPress, txtPercF6.KeyPress
        ' Keys.Delete has value 46, and ChrW(46) is ".", so any "." typed in these boxes, from any
        ' key, is turned into a comma. txtImporto1 to 3 are not in this list.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Delete) Then e.KeyChar = ","
    End Sub

    Private Sub txtImporto1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtImporto1.Validating, txtImporto2.Validating, txtImporto3.Validating, txtImporto4.Validating, txtImporto5.Validating, txtImporto6.Validating,
            txtImportoF1.Validating, txtImportoF2.Validating, txtImportoF3.Validating, txtImportoF4.Validating, txtImportoF5.Validating, txtImportoF6.Validating
        ' Only the twelve amount boxes are validated here; the percentage boxes are not in the
        ' Handles list.
        VerNumeric(sender, True)
    End Sub
End Class
