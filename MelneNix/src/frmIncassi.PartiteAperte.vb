' Handles entry of a receipt (incasso) against a client's open items (partite): it validates the
' header fields, adds receipt lines to DettIncasso and recalculates totals.
' CaricaListaPartiteAperte reads the unpaid partite through ADODB into DataGridView1, then folds
' them into one summary row per document in GridPartite. Choosing a client sets txtIDCli, calls
' TrovaAgente and, in "nuovo" mode, reloads the list. CmdIns_Click reads lblTotalePartite, which
' the loader fills, so the residual is only meaningful after a load. The form-level totals
' TotIncasso and TotPartite carry over between clicks.
Imports System.Data.OleDb
Imports ADODB

Partial Public Class frmIncassi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks run in a fixed order, and the first failing one shows its message and leaves the
    ''' routine.
    ''' </summary>
    Private Sub CmdIns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIns.Click

        If cbTipoT.SelectedIndex = -1 Then
            MsgBox("Selezionare il tipo di titolo", vbCritical)
            Exit Sub
        End If

        If cbCliente.Text = "" Then
            MsgBox("Inserire il cliente", vbCritical)
            Exit Sub
        End If

        If cbMandante.Text = "" Then
            MsgBox("Inserire l'azienda", vbCritical)
            Exit Sub
        End If

        If cbAgente.Text = "" Then
            MsgBox("Inserire l'agente", vbCritical)
            Exit Sub
        End If


        If txtDataInc.Text = "" Then

            MsgBox("Inserire la data dell'incasso", vbCritical)
            Exit Sub
        End If

        If txtDescrizioneT.Text = "" Then
            MsgBox("La descrizione non può essere vuota.", vbCritical)
            Exit Sub
        End If

        ' A row id other than "0" or empty means an existing line is selected, so the click edits
        ' it instead of inserting. This test comes before the amount check, so editing does not
        ' require an amount here.
        If txtIDRiga.Text <> "0" And txtIDRiga.Text <> "" Then
            ModificaRigaSelezionata()
            Exit Sub
        End If


        If txtImportoT.Text = Nothing Then
            MsgBox("ATTENZIONE ! - Inserire l'importo", vbCritical)
            Exit Sub
        End If

        ' New lines go to the top of the grid, and only the first character of the chosen title
        ' type is stored as its code.
        DettIncasso.Rows.Insert(0, txtIDRiga.Text, Mid(cbTipoT.Text, 1, 1), txtDescrizioneT.Text, txtImportoT.Text, txtScadenzaT.Text, txtNumeroT.Text, txtFile.Text)

        Dim TotImporto As Double = 0
        Dim TotSpese As Double = 0

        ' The text is converted implicitly to Double using the current culture, which is why the
        ' KeyPress handler turns '.' into ','.
        TotImporto = txtImportoT.Text
        ' TotIncasso builds up across inserts and is not reset here.
        TotIncasso = TotIncasso + TotImporto


        TotPartite = lblTotalePartite.Text

        lblTotaleIncasso.Text = Format(TotIncasso, "###,#.00")
        Label9.Text = DettIncasso.RowCount
        ' Residual is the open-items total minus the receipt total, for example 1.000,00 − 300,00
        ' = 700,00, then reformatted with two decimals.
        lblResiduoPartite.Text = TotPartite - lblTotaleIncasso.Text
        lblResiduoPartite.Text = Format(CDbl(lblResiduoPartite.Text), "###,#.00")


        txtDescrizioneT.Text = Nothing
        txtImportoT.Text = Nothing
        txtNumeroT.Text = Nothing
        txtFile.Text = Nothing
        cbTipoT.Focus()
        ' Resetting the id to 0 makes the next click insert a new line rather than edit one.
        txtIDRiga.Text = 0
        TotImporto = 0

        lblImportoAggiornato.Text = lblTotaleIncasso.Text


    End Sub

    ''' <summary>
    ''' Works in two passes. The first lists every unpaid partita that matches the filters and
    ''' computes the grand total. The second requeries each listed document number for this mandante
    ''' and client and adds a single summary row to GridPartite.
    ''' </summary>
    Private Sub CaricaListaPartiteAperte()
        Dim Cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim rs1 As New ADODB.Recordset
        Dim Sql As String = ""
        Dim SQLC As String = ""
        Dim FiltroCliente As String = ""
        Dim filtroAzienda As String = ""
        Dim filtroAgente As String = ""

        GridPartite.Rows.Clear()
        DataGridView1.Rows.Clear()

        Dim Wcursor As Cursor
        Wcursor = Cursor.Current

        Cursor.Current = Cursors.WaitCursor

        Cn.ConnectionString = strConn

        Cn.Open()

        ' Every filter, including the client and agent ones, is appended to filtroAzienda and
        ' begins with "and".
        If txtIDMan.Text <> "" Then
            filtroAzienda = "  and partite.CodMan = " & CLng(txtIDMan.Text)
        End If

        If cbCliente.SelectedIndex <> -1 Then
            filtroAzienda = filtroAzienda & "  and partite.Codcli = " & CLng(txtIDCli.Text)
        End If

        ' An agent operator is forced onto their own agent and cannot change it.
        If TipoOperatore = "Ag" Then
            cbAgente.SelectedValue = IDAgente
            cbAgente.Enabled = False
        End If

        ' When CheckBox2 is checked, no agent filter is applied.
        If CheckBox2.Checked = False Then
            If txtIDAge.Text <> "" Then
                filtroAzienda = filtroAzienda & "  and partite.CodAge = " & CLng(txtIDAge.Text)
            End If
        End If

        Dim TotalePartiteAperte As Double = 0
        Dim ImportoPartiteAperte As Double = 0
        Dim TotImportoPArziale As Double = 0
        Dim ImportoDoc As Double = 0
        Dim ImportoAcc As Double = 0

        filtroAzienda = filtroAzienda & " And partite.Pagato = 'N'"

        Sql = "SELECT * FROM partite "
        ' "WHERE 1" lets each appended filter start with AND.
        Sql = Sql & "WHERE 1 " & filtroAzienda & " "
        Sql = Sql & "ORDER BY  partite.Anno, partite.TipoDoc DESC, partite.DataFat, partite.NumFat, partite.DataSca, partite.IDRiga;"

        rs.Open(Sql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        lblCaric.Visible = True
        ' Lets the "loading" label repaint before the loop runs.
        Application.DoEvents()

        DataGridView1.Rows.Clear()


        While Not rs.EOF

            Dim ImportoDocumento As Double = 0
            ' A null amount or deposit counts as zero.
            If Not IsDBNull(rs.Fields("importo").Value) Then
                ImportoDocumento = CDbl(rs.Fields("importo").Value)
            Else
                ImportoDocumento = 0
            End If

            Dim ImportoAccontoDocumento As Double = 0
            If Not IsDBNull(rs.Fields("acconti").Value) Then
                ImportoAccontoDocumento = CDbl(rs.Fields("acconti").Value)
            Else
                ImportoAccontoDocumento = 0
            End If

            If rs1.State = ADODB.ObjectStateEnum.adStateOpen Then rs1.Close()

            DataGridView1.Rows.Insert(DataGridView1.RowCount, rs.Fields("idriga").Value.ToString, rs.Fields("tipodoc").Value.ToString, rs.Fields("numfat").Value.ToString, Mid(rs.Fields("datafat").Value.ToString, 1, 10), Format(ImportoDocumento, "N2"), Format(rs.Fields("spese").Value, "N2"), Format(rs.Fields("acconti").Value, "N2"), CStr(rs.Fields("attivo").Value))

            ' Rows with attivo "A" add |importo| + |acconti|, and other rows add |importo| only.
            ' For example, an A row of 500 with a −100 deposit adds 600, and a non-A row of 200
            ' adds 200, giving |600 − 200| = 400 shown below.
            If rs.Fields("attivo").Value = "A" Then
                TotalePartiteAperte = TotalePartiteAperte + Math.Abs(ImportoDocumento) + Math.Abs(ImportoAccontoDocumento)
            Else
                ImportoPartiteAperte = ImportoPartiteAperte + Math.Abs(ImportoDocumento)
            End If

            rs.MoveNext()
        End While

        rs.Close()

        TotImportoPArziale = Math.Abs(TotalePartiteAperte - ImportoPartiteAperte)

        lblTotalePartite.Text = Format(TotImportoPArziale, "N2")

        ''documento

        For I = 0 To DataGridView1.Rows.Count - 1

            ' Cell 2 holds the document number, and DataGridView1 can hold it several times, once
            ' per partita.
            Dim NFatDoc As String = DataGridView1.Rows(I).Cells(2).Value
            ' Backslashes and quotes are doubled so the number can sit inside a SQL string
            ' literal.
            Dim NFatSql As String = Replace(Replace(NFatDoc, "\", "\\"), "'", "''")

            Sql = "SELECT partite.* FROM partite "
            ' This requires numeric text in both txtIDMan and txtIDCli, because CLng is applied to
            ' each.
            Sql = Sql & "WHERE 1 AND partite.Pagato = 'N' AND partite.numfat = '" & NFatSql & "'" & " AND partite.codman = " & CLng(txtIDMan.Text) & " AND partite.codcli = " & CLng(txtIDCli.Text) & " "
            Sql = Sql & "ORDER BY partite.attivo, partite.TipoDoc, partite.NumFat,partite.descrizione, partite.Anno, partite.DataFat, partite.DataSca, partite.IDRiga;"

            rs.Open(Sql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If rs1.State = ADODB.ObjectStateEnum.adStateOpen Then rs1.Close()

            SQLC = "Select COUNT(*),partite.* FROM partite "
            SQLC = SQLC & "WHERE 1 And partite.Pagato = 'N' AND partite.numfat = '" & NFatSql & "'" & " AND partite.codman = " & CLng(txtIDMan.Text) & " AND partite.codcli = " & CLng(txtIDCli.Text) & " "
            SQLC = SQLC & "ORDER BY partite.attivo, partite.TipoDoc, partite.NumFat,partite.descrizione, partite.Anno, partite.DataFat, partite.DataSca, partite.IDRiga;"

            ' The first column of the count query gives NRec, the number of matching rows, which
            ' bounds the inner loop.
            rs1.Open(SQLC, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            Dim NRec As Integer = rs1.Fields(0).Value


            ' If the document already has a summary row, it is skipped, so each number appears
            ' once in GridPartite.
            For C = 0 To GridPartite.Rows.Count - 1
                Dim iNumFatGrigia As String = GridPartite.Rows(C).Cells(2).Value
                If iNumFatGrigia = NFatDoc Then GoTo EndFattura
            Next

            Dim ImportoProvvig As Double = 0
            Dim ImportoProvvigG As Double = 0
            Dim ImportoProvvigS As Double = 0

            ' Commission amounts are taken from the first matching row only.
            If Not IsDBNull(rs.Fields("impprovaz").Value) Then ImportoProvvig = rs.Fields("impprovaz").Value
            If Not IsDBNull(rs.Fields("impprovag").Value) Then ImportoProvvigG = rs.Fields("impprovag").Value
            If Not IsDBNull(rs.Fields("impprovsu").Value) Then ImportoProvvigS = rs.Fields("impprovsu").Value

            Dim TotalePartiteDoc As Double = 0
            Dim ImportoPartiteDoc As Double = 0
            Dim TotImportoPerDoc As Double = 0
            Dim ImportoDoc1 As Double = 0

            '****************************************************************************
            'Calcola il totale dei documenti riclassificando i valori positivi e negativi
            For r = 1 To NRec
                ' The loop accumulates totals row by row and only writes the summary row when it
                ' reaches row NRec.
                If Not IsDBNull(rs.Fields("importo").Value) Then
                    ImportoDoc1 = rs.Fields("importo").Value
                Else
                    ImportoDoc1 = 0
                End If
                Dim SpesePartita As Double = 0
                If Not IsDBNull(rs.Fields("spese").Value) Then SpesePartita = rs.Fields("spese").Value
                Dim AttivoPartita As String = rs.Fields("attivo").Value.ToString
                Dim ImportoAcconto As Double = 0
                If Not IsDBNull(rs.Fields("Acconti").Value) Then ImportoAcconto = rs.Fields("Acconti").Value
                ' A rows add deposit plus amount to one total, and other rows add amount to the
                ' other total, each keeping its sign.
                If AttivoPartita = "A" Then
                    TotalePartiteDoc = TotalePartiteDoc + ImportoAcconto + ImportoDoc1
                Else
                    ImportoPartiteDoc = ImportoPartiteDoc + ImportoDoc1
                End If
                If r = NRec Then
                    ' The attivo value of the last row decides the column. For A it puts the
                    ' absolute difference in the sixth column, for example |300 − 1000| = 700.
                    ' Otherwise it puts the signed difference in the seventh column.
                    If AttivoPartita = "A" Then
                        TotImportoPerDoc = Math.Abs(ImportoPartiteDoc - TotalePartiteDoc)
                        GridPartite.Rows.Insert(GridPartite.RowCount, rs.Fields("idriga").Value.ToString, rs.Fields("tipodoc").Value.ToString, NFatDoc, Mid(rs.Fields("datafat").Value.ToString, 1, 10), Mid(rs.Fields("datasca").Value.ToString, 1, 10), Format(TotImportoPerDoc, "N2"), "", "", "", Format(ImportoProvvig, "N2"), Format(ImportoProvvigG, "N2"), Format(ImportoProvvigS, "N2"))
                    Else
                        '**********************************************************************************
                        'METTERE SEGNO OPPOSTO A DOCUMENTO
                        TotImportoPerDoc = ImportoPartiteDoc - TotalePartiteDoc
                        GridPartite.Rows.Insert(GridPartite.RowCount, rs.Fields("idriga").Value.ToString, rs.Fields("tipodoc").Value.ToString, NFatDoc, Mid(rs.Fields("datafat").Value.ToString, 1, 10), Mid(rs.Fields("datasca").Value.ToString, 1, 10), "", Format(TotImportoPerDoc, "N2"), "", "", Format(ImportoProvvig, "N2"), Format(ImportoProvvigG, "N2"), Format(ImportoProvvigS, "N2"))
                    End If
                    Exit For
                Else
                    rs.MoveNext()
                End If
            Next
EndFattura:
            ' The recordset is closed so it can be reopened for the next document.
            rs.Close()
        Next

        ' NB shows the number of summary documents, and a message appears if there are none.
        NB.Text = GridPartite.RowCount
        lblCaric.Visible = False

        If NB.Text = 0 Then MsgBox("ATTENZIONE ! - Nessuna partita aperta per il cliente selezionato.", MsgBoxStyle.Information)

    End Sub


    Private Sub CbCliente_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCliente.SelectedIndexChanged

        ' While txtIDCli.Tag is empty, selection changes are ignored.
        If txtIDCli.Tag = "" Then Exit Sub

        If cbCliente.SelectedIndex < 0 Then Exit Sub

        txtIDCli.Text = cbCliente.SelectedValue.ToString
        ' The agent is looked up from the mandante and client ids before any reload.
        TrovaAgente(txtIDMan.Text, txtIDCli.Text)

        ' Open items are reloaded only when the form is in "nuovo" mode.
        If AzioneCorrente = "nuovo" Then CaricaListaPartiteAperte()


        cbTipoT.Focus()
    End Sub

    Private Sub TxtImportoT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtImportoT.KeyPress, txtImpSuG.KeyPress, txtImpAgG.KeyPress, txtImpAzG.KeyPress

        ' A typed '.' is replaced by ',' in all four amount boxes, so decimals are entered with a
        ' comma.
        If e.KeyChar = Chr(46) Then
            e.KeyChar = Chr(44)
        End If

    End Sub

    Private Sub TxtImportoT_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtImportoT.Validating, txtImpSuG.Validating, txtImpAgG.Validating, txtImpAzG.Validating
        ' The same numeric validation is shared by the four amount boxes this handler covers.
        VerNumeric(sender, True)
    End Sub


End Class
