Imports FastReport
Imports FastReport.Data
Imports ADODB

Partial Public Class frmPartite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Required fields are checked in order and the first empty one stops the save. An empty or "0"
    ''' txtIDP adds a new row; any other value edits the row with that idriga.
    ''' </summary>
    Private Sub cmdSalva_Click(sender As Object, e As EventArgs) Handles cmdSalva.Click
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
        If txtIDP.Text = "" Then
            txtIDP.Text = 0
        End If

        If txtIDP.Text = "0" Then
            ' "where 0" matches no rows, so the recordset opens empty with only the table's
            ' columns, ready for AddNew.
            sSQL = "select * from partite where 0"
        Else
            ' Val then CLng turns non-numeric text into 0, so only a number is joined into the
            ' query.
            sSQL = "select * from partite where idriga =" & CLng(Val(txtIDP.Text))
        End If
        rs.Open(sSQL, cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If txtIDP.Text = "0" Then

            rs.AddNew()

        End If

        vNum = txtNumDoc.Text
        ' The document number is trimmed and cut to its first 15 characters.
        rs.Fields("numfat").Value = Mid(Trim(vNum), 1, 15)
        rs.Fields("codman").Value = txtIDMan.Text
        ' Only the first two characters of the chosen document type are stored as its code.
        rs.Fields("tipodoc").Value = Mid(cbTipoDoc.Text, 1, 2)

        rs.Fields("anno").Value = txtAnnoDoc.Text

        rs.Fields("datafat").Value = DateMySql(txtDataDoc.Text)
        rs.Fields("datasca").Value = DateMySql(txtDataRata.Text)
        rs.Fields("codage").Value = txtIDAge.Text
        rs.Fields("codcli").Value = txtIDCli.Text
        rs.Fields("codpag").Value = txtIDPag.Text
        rs.Fields("attivo").Value = Mid(cbTipoMov.Text, 1, 1)

        rs.Fields("descrizione").Value = txtDescMov.Text
        rs.Fields("importo").Value = txtImpMov.Text

        ' pagato is written only for types starting with P or A; any other type leaves the stored
        ' value as it is.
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


        ' Only empty text or exactly "0,00" counts as no expenses.
        If txtImp2Mov.Text <> Nothing And txtImp2Mov.Text <> "0,00" Then
            Dim numImp1 As Double = 0
            Dim numImp2 As Double = 0
            Dim numImpTot As Double = 0

            rs.Fields("spese").Value = txtImp2Mov.Text
            ' Both amounts are parsed with the current culture and summed into importo, e.g.
            ' 100,00 + 5,50 = 105,5, and the description gets " con € 5,5 di spese".
            numImp1 = txtImpMov.Text
            numImp2 = txtImp2Mov.Text
            numImpTot = numImp1 + numImp2
            rs.Fields("importo").Value = numImpTot

            rs.Fields("descrizione").Value = txtDescMov.Text & " con € " & numImp2 & " di spese"
        Else
            ' acconti is zeroed only when there are no expenses.
            rs.Fields("acconti").Value = 0
        End If

        rs.Fields("notep").Value = txtNoteOrd.Text
        rs.Fields("impprovaz").Value = 0
        rs.Fields("impprovag").Value = 0
        rs.Fields("impprovsu").Value = 0

        rs.UpdateBatch(AffectEnum.adAffectAll)
        rs.Close()


        MsgBox("OK - Partita salvata con successo.", MsgBoxStyle.Information)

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
        ' Only rows with a Nome value and a non-empty Cognome are ticked. Column 0 must be a
        ' checkbox column.
        Dim rowsWithData As List(Of DataGridViewRow) = GridPartite.Rows.OfType(Of DataGridViewRow).Where(Function(row) row.Cells("Nome").Value IsNot Nothing AndAlso Not String.IsNullOrEmpty(row.Cells("Cognome").Value.ToString())).Select(Function(row) row).ToList()
        For Each row As DataGridViewRow In rowsWithData
            Dim checkboxCell As DataGridViewCheckBoxCell = CType(row.Cells(0), DataGridViewCheckBoxCell)
            checkboxCell.Value = isChecked
        Next


    End Sub


End Class
