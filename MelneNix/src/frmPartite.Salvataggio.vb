' Saves a single ledger entry to the partite table through ADODB, loads the entries that match the
' search fields into GridPartite grouped with running and group totals, and passes the loaded
' document's data to the commission-split form. cmdSalva inserts a new row when txtIDP is empty or
' "0", otherwise it edits the row whose idriga equals txtIDP, then clears the form and leaves only
' cmdNuovaP enabled. CaricaPartitario builds its WHERE clause and its parameter list together, so
' each "?" lines up with the value appended with it. Grid column 10 holds the paid flag of each
' entry row.
Imports FastReport
Imports FastReport.Data
Imports ADODB

Partial Public Class frmPartite
    Inherits System.Windows.Forms.Form

    Private Sub cmdSalva_Click(sender As Object, e As EventArgs) Handles cmdSalva.Click
        ' VB string comparison treats Nothing as "", so each of these checks rejects an empty box.
        If txtIDMan.Text = Nothing Then
            MsgBox("Specificare la mandante.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtIDCli.Text = Nothing Then
            MsgBox("Specificare il cliente.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtIDAge.Text = Nothing Then
            MsgBox("Specificare l'agente.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtImpMov.Text = Nothing Then
            MsgBox("L'importo della partita non può essere vuoto.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim sSQL As String = Nothing
        Dim cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim rsDoc As New ADODB.Recordset
        Dim vNum As String = ""

        cn.ConnectionString = strConn
        cn.Open()
        Try
        ' An empty id becomes "0", which sends the steps below down the insert path.
        If txtIDP.Text = "" Then
            txtIDP.Text = 0
        End If

        If txtIDP.Text = "0" Then
            ' The condition is always false, so this opens an empty but updatable recordset that
            ' has the table's columns, ready for AddNew.
            sSQL = "select * from partite where 0"
        Else
            ' Val reads leading digits and gives 0 for non-numeric text, e.g. "12abc" gives 12.
            sSQL = "select * from partite where idriga =" & CLng(Val(txtIDP.Text))
        End If
        rs.Open(sSQL, cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' For an existing id there is no AddNew, so the assignments below change the fetched row
        ' in place.
        If txtIDP.Text = "0" Then

            rs.AddNew()

        End If

        vNum = txtNumDoc.Text
        ' The document number is trimmed and only its first 15 characters are kept.
        rs.Fields("numfat").Value = Mid(Trim(vNum), 1, 15)
        rs.Fields("codman").Value = txtIDMan.Text
        rs.Fields("tipodoc").Value = Mid(cbTipoDoc.Text, 1, 2)

        rs.Fields("anno").Value = txtAnnoDoc.Text

        rs.Fields("datafat").Value = DateMySql(txtDataDoc.Text)
        rs.Fields("datasca").Value = DateMySql(txtDataRata.Text)
        rs.Fields("codage").Value = txtIDAge.Text
        rs.Fields("codcli").Value = txtIDCli.Text
        rs.Fields("codpag").Value = txtIDPag.Text
        ' attivo stores the first character of cbTipoMov; CaricaPartitario counts "A" rows as
        ' USCITA and every other value as ENTRATA.
        rs.Fields("attivo").Value = Mid(cbTipoMov.Text, 1, 1)

        rs.Fields("descrizione").Value = txtDescMov.Text
        rs.Fields("importo").Value = txtImpMov.Text

        ' For "P" and "A" the paid flag follows chkPareggiato; for any other first letter pagato
        ' is not assigned here.
        If Mid(cbTipoMov.Text, 1, 1) = "P" Then

            If chkPareggiato.Checked Then
                rs.Fields("pagato").Value = "S"
            Else

                rs.Fields("pagato").Value = "N"
            End If

        End If

        If Mid(cbTipoMov.Text, 1, 1) = "A" Then
            'IN USCITA PAGAMENTI AL CLIENTE.

            If chkPareggiato.Checked Then
                rs.Fields("pagato").Value = "S"
            Else
                'NON SIAMO IN PRESENZA DI PAGAMENTO TOTALE.
                rs.Fields("pagato").Value = "N"
            End If
        End If


        ' With a second amount, importo becomes the sum and the description gets the expenses
        ' appended. Example with a comma-decimal culture: 100,00 and 5,50 store importo 105.5 and
        ' "... con € 5,5 di spese". acconti is set to 0 only when there is no second amount.
        If txtImp2Mov.Text <> Nothing And txtImp2Mov.Text <> "0,00" Then
            Dim numImp1 As Double = 0
            Dim numImp2 As Double = 0
            Dim numImpTot As Double = 0

            rs.Fields("spese").Value = txtImp2Mov.Text
            ' These string-to-Double conversions follow the current culture's decimal separator.
            numImp1 = txtImpMov.Text
            numImp2 = txtImp2Mov.Text
            numImpTot = numImp1 + numImp2
            rs.Fields("importo").Value = numImpTot

            rs.Fields("descrizione").Value = txtDescMov.Text & " con € " & numImp2 & " di spese"
        Else
            rs.Fields("acconti").Value = 0
        End If

        rs.Fields("notep").Value = txtNoteOrd.Text
        rs.Fields("impprovaz").Value = 0
        rs.Fields("impprovag").Value = 0
        rs.Fields("impprovsu").Value = 0

        ' Writes the pending insert or edit. If this or any field assignment throws, Finally still
        ' closes the connection and the exception skips the success message.
        rs.UpdateBatch(AffectEnum.adAffectAll)
        rs.Close()
        Finally
            cn.Close()
        End Try


        MsgBox("OK - Partita salvata con successo.", MsgBoxStyle.Information)

        ' The form is reset only after a successful save.
        SvuotaCampiForm()

        Me.cmdSalva.Enabled = False
        Me.cmdNuovaP.Enabled = True
        Me.cmdNuovaP.Focus()

    End Sub

    Public Sub cmdCerca_Click(sender As Object, e As EventArgs) Handles cmdCerca.Click

        CaricaPartitario()

    End Sub

    Private Sub checkboxIntestazione_CheckedChanged(sender As Object, e As EventArgs)
        Dim checkbox As CheckBox = CType(sender, CheckBox)
        Dim isChecked As Boolean = checkbox.Checked
        ' Picks rows that have a Nome and a non-empty Cognome, then sets their first cell to match
        ' the header checkbox.
        Dim rowsWithData As List(Of DataGridViewRow) = GridPartite.Rows.OfType(Of DataGridViewRow).Where(Function(row) row.Cells("Nome").Value IsNot Nothing AndAlso Not String.IsNullOrEmpty(row.Cells("Cognome").Value.ToString())).Select(Function(row) row).ToList()
        For Each row As DataGridViewRow In rowsWithData
            Dim checkboxCell As DataGridViewCheckBoxCell = CType(row.Cells(0), DataGridViewCheckBoxCell)
            checkboxCell.Value = isChecked
        Next


    End Sub


    ''' <summary>
    ''' Fills GridPartite from partite with the search filters, grouped by client (or by principal with
    ''' RadioPerDitta): a "Cliente:"/"Mandante:" header row, the items with their running total, a total row
    ''' per group and "TOTALE GENERALE " at the end. P (passive) items are ENTRATA, A (active) items USCITA.
    ''' </summary>
    Public Sub CaricaPartitario()
        Dim Cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim Cmd As New ADODB.Command
        Dim Filtro As String = ""
        Dim Valori As New List(Of String)
        ' The grouping column is also the first ORDER BY key, so each group's rows arrive together
        ' and a change in its value marks a new group.
        Dim Campo As String = If(RadioPerDitta.Checked, "codman", "codcli")
        Dim Gruppo As String = Nothing
        Dim Ent, Usc, TotEnt, TotUsc As Double

        ' Each filter adds its clause and its value in the same order, because ADODB binds "?"
        ' placeholders by position.
        If txtIDMan1.Text <> "" Then Filtro &= " and codman = ?" : Valori.Add(txtIDMan1.Text)
        If txtIDCli1.Text <> "" Then Filtro &= " and codcli = ?" : Valori.Add(txtIDCli1.Text)
        If txtIDAge1.Text <> "" Then Filtro &= " and codage = ?" : Valori.Add(txtIDAge1.Text)
        ' With both or neither paid checkbox ticked, pagato is not filtered.
        If chkAperte.Checked And Not chkChiuse.Checked Then Filtro &= " and pagato <> 'S'"
        If chkChiuse.Checked And Not chkAperte.Checked Then Filtro &= " and pagato = 'S'"
        ' Date bounds apply only when the text parses as a date; DateMySql converts them before
        ' binding.
        If IsDate(txtData1.Text) Then Filtro &= " and datafat >= ?" : Valori.Add(DateMySql(txtData1.Text))
        If IsDate(txtData2.Text) Then Filtro &= " and datafat <= ?" : Valori.Add(DateMySql(txtData2.Text))
        If IsDate(txtDataS1.Text) Then Filtro &= " and datasca >= ?" : Valori.Add(DateMySql(txtDataS1.Text))
        If IsDate(txtDataS2.Text) Then Filtro &= " and datasca <= ?" : Valori.Add(DateMySql(txtDataS2.Text))
        If txtNumDocRic.Text <> "" Then Filtro &= " and numfat = ?" : Valori.Add(txtNumDocRic.Text)

        Cn.Open(strConn)
        Cmd.ActiveConnection = Cn
        ' "where 1" is always true, so every filter can start with " and".
        Cmd.CommandText = "select * from partite where 1" & Filtro & " order by " & Campo & ", datasca, idriga"
        For Each v In Valori
            ' Math.Max keeps the declared parameter size at least 1 for an empty value.
            Cmd.Parameters.Append(Cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(v)), v))
        Next
        rs.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        GridPartite.Rows.Clear()
        Dim NumPartite As Integer = 0
        Do While Not rs.EOF
            If Gruppo <> rs.Fields(Campo).Value.ToString Then
                ' Before a new group's header, the previous group's total row is emitted; the
                ' first group has no predecessor, so none is added.
                If Gruppo IsNot Nothing Then GridPartite.Rows.Add("", "", "", If(RadioPerDitta.Checked, "TOTALE MANDANTE", "TOTALE CLIENTE"), Format(Ent, "N2"), Format(Usc, "N2"), Format(Ent - Usc, "N2"))
                Gruppo = rs.Fields(Campo).Value.ToString
                Ent = 0 : Usc = 0
                If RadioPerDitta.Checked Then
                    GridPartite.Rows.Add("", "", "Mandante:", TrovaNomeDaId("mandanti", Gruppo))
                Else
                    GridPartite.Rows.Add("", "", "Cliente:", TrovaNomeDaId("clienti", Gruppo))
                End If
            End If
            ' A null amount counts as 0.
            Dim Importo As Double = If(IsDBNull(rs.Fields("importo").Value), 0, rs.Fields("importo").Value)
            Dim Entrata As String = "", Uscita As String = ""
            ' Example within one group: P 100 then A 30 gives Entrata 100,00 with balance 100,00,
            ' then Uscita 30,00 with balance 70,00, and a group total of 100,00 / 30,00 / 70,00.
            If rs.Fields("attivo").Value.ToString = "A" Then
                Usc += Importo : TotUsc += Importo : Uscita = Format(Importo, "N2")
            Else
                Ent += Importo : TotEnt += Importo : Entrata = Format(Importo, "N2")
            End If
            Dim Descrizione As String = rs.Fields("descrizione").Value.ToString
            If CheckBox2.Checked Then Descrizione &= " - " & TrovaNomeDaId("agenti", rs.Fields("codage").Value)
            ' The first two columns both get idriga; the last value is True when pagato is "S",
            ' filling grid column 10.
            GridPartite.Rows.Add(rs.Fields("idriga").Value.ToString, rs.Fields("idriga").Value.ToString, Mid(rs.Fields("datasca").Value.ToString, 1, 10), Descrizione, Entrata, Uscita, Format(Ent - Usc, "N2"), rs.Fields("codman").Value.ToString, rs.Fields("codcli").Value.ToString, rs.Fields("codage").Value.ToString, rs.Fields("pagato").Value.ToString = "S")
            NumPartite += 1
            rs.MoveNext()
        Loop
        ' The last group's total is added after the loop. The general total is always added, with
        ' zeros when nothing matched.
        If Gruppo IsNot Nothing Then GridPartite.Rows.Add("", "", "", If(RadioPerDitta.Checked, "TOTALE MANDANTE", "TOTALE CLIENTE"), Format(Ent, "N2"), Format(Usc, "N2"), Format(Ent - Usc, "N2"))
        GridPartite.Rows.Add("", "", "", "TOTALE GENERALE ", Format(TotEnt, "N2"), Format(TotUsc, "N2"), Format(TotEnt - TotUsc, "N2"))
        rs.Close()
        Cn.Close()

        NB.Text = NumPartite
        Label24.Text = "ENTRATE " & Format(TotEnt, "N2")
        Label25.Text = "USCITE " & Format(TotUsc, "N2")
        Label26.Text = "SALDO " & Format(TotEnt - TotUsc, "N2")
    End Sub

    ' The loaded entry becomes editable; cmdSalva then updates it by idriga (txtIDP).
    Private Sub cmdModifica_Click(sender As Object, e As EventArgs) Handles cmdModifica.Click
        cmdSalva.Enabled = True
        cmdAnnulla.Enabled = True
        cmdModifica.Enabled = False
        cmdNuovaP.Enabled = False
        GroupBox6.Visible = False
    End Sub

    Private Sub cbPagamento_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbPagamento.SelectedValueChanged
        ' SelectedIndex is below 0 when the selection is cleared, and then SelectedValue has
        ' nothing to copy.
        If cbPagamento.SelectedIndex < 0 Then Exit Sub
        txtIDPag.Text = cbPagamento.SelectedValue.ToString
        txtPagamento.Text = cbPagamento.Text
    End Sub

    Private Sub ButtonCalcolatrice_Click(sender As Object, e As EventArgs) Handles ButtonCalcolatrice.Click
        System.Diagnostics.Process.Start("C:\windows\System32\calc.exe")
    End Sub

    Private Sub GridPartite_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridPartite.CellContentClick
        ' Commits a paid-flag toggle at once, so the cell's value changes on click rather than
        ' when focus leaves the cell.
        If e.ColumnIndex = 10 Then GridPartite.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    ''' <summary>Opens the commission split of the loaded document, filled as frmFattureM fills it.</summary>
    Private Sub cmdPrrovvigioni_Click(sender As Object, e As EventArgs) Handles cmdPrrovvigioni.Click
        Dim f As New frmProvvigioniFat
        ' The form is shown first, so it has loaded before these values are written into it.
        f.Show()
        f.NumFat.Text = txtNumDoc.Text
        f.TextBox1.Text = txtIDMan.Text
        f.TextBox2.Text = Mid(cbTipoDoc.Text, 1, 2)
        f.TextBox4.Text = txtAnnoDoc.Text
        f.DataFat.Text = txtDataDoc.Text
        f.TextBox5.Text = txtIDCli.Text
        f.TextBox6.Text = txtIDAge.Text
        f.TextBox7.Text = txtIDPag.Text
        f.TextBox8.Text = cbPagamento.Text
        f.txtNumR.Text = txtNumR.Text
        f.ListBox1.Items.Clear()
        ' The third cell of each Lista row fills the target list.
        For Each r As DataGridViewRow In Lista.Rows
            f.ListBox1.Items.Add(r.Cells(2).Value)
        Next
        f.option2.Checked = True
        f.txtImponibile.Text = txtImpMov.Text
        ' The apply button on the commission form stays disabled when it is opened from here.
        f.cmdApplicaP.Enabled = False
    End Sub

End Class
