Imports System.Data.Entity
Imports ADODB
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmIncassi
    Inherits System.Windows.Forms.Form

    Dim TotIncasso As Double = 0
    Dim TotPartite As Double = 0
    Dim RiportoIncasso As Double = 0
    Dim FiltraNumeri As CKeyFilterPunto = New CKeyFilterPunto
    Dim ImportoIncasso As Double = 0
    Dim ImportoAggiornato As Double = 0
    Dim ValorePartita As Double = 0
    Dim AzioneCorrente As String = ""

    Public Sub New()
        InitializeComponent()
        ' Set after InitializeComponent, so these sizes replace the designer's.
        Me.Height = 635
        Me.Width = 1226
    End Sub

    Private Sub CmdModifica_Click(sender As Object, e As EventArgs) Handles cmdModifica.Click
        cmdModifica.Enabled = False
        cmdSalvaIncasso.Enabled = True
    End Sub

    Private Sub CmdRielabora_Click(sender As Object, e As EventArgs) Handles cmdRielabora.Click
        ' QUESTO TASTINO SERVE PER RIELABORARE LE PARTITE DI ANDE AVUTO UN IMPORTO INCASSO GIA PARZIALE

        On Error Resume Next

        Dim ValoreCella9 As Double = 0
        Dim ValoreCella6 As Double
        Dim ValoreResiduo As Double
        Dim DocCorrente As String
        Dim DocConfronto As String

        ' CERCO SE PER UN DOCUMENTO VI SONO GIA INCASSI PARZIALI SUL DOCUMENTO CORRENTE
        ' SE CI SONO INCASSI GIA PARZIALI...RITORNO UNA RIGA

        For I As Integer = 0 To GridPartite.RowCount - 1

            DocCorrente = GridPartite.Rows(I).Cells(2).Value.ToString     ' Valorizzo il doc corrente per capire se abbiamo incassi differenziati

            ' VADO A LEGGERE IL VALORE TOTALE INCASSATO PER LA PARTITA IN QUESTIONE
            If Not GridPartite.Rows(I).Cells(5).Value.ToString = "" Then
                ' The Double variable takes the cell text through implicit conversion. It is not
                ' reset per row, so when cell 5 is empty it keeps the previous row's value. Under
                ' On Error Resume Next a failed conversion skips the line.
                ValoreCella9 = GridPartite.Rows(I).Cells(5).Value.ToString
            End If

            ' Seleziono le altre partite che si riferiscono allo stesso documento
            ' PER CUI LO SCORRIMENTO GRID PARTITE VIENE FATTO 2 VOLTE....PER TROVARE IL DOC
            ' E VICECEVERSA

            For XX As Integer = I + 1 To GridPartite.RowCount - 1

                DocConfronto = GridPartite.Rows(XX).Cells(2).Value.ToString

                If DocCorrente = DocConfronto Then

                    ValoreCella6 = GridPartite.Rows(XX).Cells(6).Value.ToString
                    ' Residual = cell 6 of the matching row minus the amount already paid, e.g.
                    ' 500,00 − 200,00 = 300,00.
                    ValoreResiduo = ValoreCella6 - ValoreCella9
                    GridPartite.Rows.Remove(GridPartite.CurrentRow)

                    GridPartite.Rows(I).Cells(6).Value = 0
                    GridPartite.Rows(I).Cells(6).Value = ValoreResiduo

                    ' The merged row is marked partly paid, and cell 8 keeps the matching row's
                    ' cell-6 value.
                    GridPartite.Rows(I).Cells(7).Value = "A"
                    GridPartite.Rows(I).Cells(8).Value = Format(ValoreCella6, "N2")

                    Exit For
                End If

            Next

        Next

    End Sub

    Private Sub TxtImpAz_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtImpSu.Validating, txtImpAg.Validating, txtImpAz.Validating, TextBox5.Validating, TextBox4.Validating, TextBox3.Validating
        VerNumeric(sender, True)
    End Sub

    Private Sub TxtImpAz_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtImpSu.KeyPress, txtImpAg.KeyPress, txtImpAz.KeyPress, TextBox5.KeyPress, TextBox4.KeyPress, TextBox3.KeyPress
        If e.KeyChar = "." Then e.KeyChar = ","
    End Sub

    Private Sub TextBox3_LostFocus(sender As Object, e As EventArgs) Handles TextBox3.LostFocus
        Dim ValoreIncasso As Double
        Dim ValoreRicarico As Double
        Dim Totale As Double

        ' MEDIAAZ CORRISPONDE ALLA PERCENTUALE DI CONTRIBUTO CALCOLATO DEL CLIENTE

        If Not txtImportoIncasso.Text = "" Then
            ValoreIncasso = txtImportoIncasso.Text
            ' The text is converted to Boolean, so "0" counts as False and leaves the share
            ' unchanged; empty or non-numeric text raises an exception instead.
            If TextBox3.Text Then
                ValoreRicarico = TextBox3.Text
                ' Share = payment × percentage / 100, e.g. 1.000,00 × 12,50 / 100 = 125,00.
                Totale = ValoreIncasso * ValoreRicarico / 100
                txtImpAz.Text = Format(Totale, "###,##0.00")
            End If
        End If

    End Sub
    Private Sub TextBox4_LostFocus(sender As Object, e As EventArgs) Handles TextBox4.LostFocus

        Dim ValoreIncasso As Double
        Dim ValoreRicarico As Double
        Dim Totale As Double

        ' MEDIAAG CORRISPONDE ALLA PERCENTUALE DI CONTRIBUTO 1 CALCOLATO DELL'AGENTE

        If Not txtImportoIncasso.Text = "" Then
            ValoreIncasso = txtImportoIncasso.Text
            If TextBox4.Text Then
                ValoreRicarico = TextBox4.Text
                Totale = ValoreIncasso * ValoreRicarico / 100
                txtImpAg.Text = Format(Totale, "###,##0.00")
            End If
        End If

    End Sub
    Private Sub TextBox5_LostFocus(sender As Object, e As EventArgs) Handles TextBox5.LostFocus
        Dim ValoreIncasso As Double
        Dim ValoreRicarico As Double
        Dim Totale As Double

        ' MEDIAAG1 CORRISPONDE ALLA PERCENTUALE DI CONTRIBUTO SUPERVISORE

        If Not txtImportoIncasso.Text = "" Then
            ValoreIncasso = txtImportoIncasso.Text
            If TextBox5.Text Then
                ValoreRicarico = TextBox5.Text
                Totale = ValoreIncasso * ValoreRicarico / 100
                txtImpSu.Text = Format(Totale, "###,##0.00")
            End If
        End If

    End Sub

    Private Sub GridPartite_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridPartite.CellContentClick

        Dim ImportoIncassato As Double = 0
        Dim VarImportoAggiornato As Double = 0
        Dim ImportoTotPartita As Double = 0
        Dim ValoreAgg1 As Double = 0
        Dim VarRiportoIncasso As Double = 0
        Dim ValoreRiportoIncasso As Double = 0
        ' Both labels are converted to Double on every cell click, whatever the column, so they
        ' must hold numeric text before any click.
        Dim ImportoTotaleIncasso As Double = Me.lblTotaleIncasso.Text
        Dim VarImportoAggiornato1 As Double = Me.lblImportoAggiornato.Text

        ' Column 12 is the check column that marks an item as covered by this payment.
        If e.ColumnIndex = 12 Then

            ' With nothing left to allocate, the tick is undone and nothing else changes.
            If VarImportoAggiornato1 = 0 Then
                MsgBox("ATTENZIONE !!! - L'importo che hai a disposizione non è sufficiente.", MsgBoxStyle.Critical)
                Me.GridPartite.SelectedRows(0).Cells(12).Value = False
                Exit Sub
            End If

            ' The late-bound comparison treats an empty cell (Nothing) as equal to "", so such a
            ' cell leaves the value at 0.
            If Me.GridPartite.SelectedRows(0).Cells(5).Value <> "" Then       ' PRENDO L'AGGIORNAMENTO INCASSO PER LA RIGA SELEZIONATA
                ValoreAgg1 = Me.GridPartite.SelectedRows(0).Cells(5).Value
            End If

            If Me.GridPartite.SelectedRows(0).Cells(6).Value <> "" Then       ' PRENDO LO STORNO PER LA RIGA SELEZIONATA
                ValoreRiportoIncasso = Me.GridPartite.SelectedRows(0).Cells(6).Value
            End If

            Me.txtIDRiga.Text = Me.GridPartite.SelectedRows(0).Cells(0).Value.ToString

            ' ToString is called on the cell itself here, so cell 6 must hold a value.
            If Me.GridPartite.SelectedRows(0).Cells(6).Value.ToString <> "" Then
                Me.txtImportoDoc.Text = Me.GridPartite.SelectedRows(0).Cells(6).Value.ToString
            Else
                Me.txtImportoDoc.Text = Me.GridPartite.SelectedRows(0).Cells(5).Value.ToString
            End If

            ' QUESTO PER RIAPRIRE NUOVAMENTE lo sconto alla seconda selezione del check IMPORTANTE
            Me.txtImportoIncasso.Text = Me.lblTotaleIncasso.Text
            ' Moving focus here raises LostFocus on the box that had it, so a percentage box left
            ' focused recomputes its share against this amount.
            Me.txtImportoIncasso.Focus()
            Me.txtImportoIncasso.Text = Format(System.Convert.ToDouble(Me.txtImportoIncasso.Text), "N2")

            ' SE CLICCO SULLA CHECK, E STA A SI VADO NEL DETTAGLIO DEL DOC E RIPRENDO MEDIE E ENTI
            ' DA FATTPROVPAG

            TrovaDatiDaFattProvPag()

            'CoNTROLLO LA CELLA 9,10 e 11 se contengono già valore....NEL CASO DI GESTIONE
            ' IMPORTI DIVERSI SULLE PARTITE

            If Not IsNothing(Me.GridPartite.SelectedRows(0).Cells(9).Value) Then Me.txtImpAzG.Text = Me.GridPartite.SelectedRows(0).Cells(9).Value.ToString Else Me.txtImpAzG.Text = 0
            If Not IsNothing(Me.GridPartite.SelectedRows(0).Cells(10).Value) Then Me.txtImpAgG.Text = Me.GridPartite.SelectedRows(0).Cells(10).Value.ToString Else Me.txtImpAgG.Text = 0
            If Not IsNothing(Me.GridPartite.SelectedRows(0).Cells(11).Value) Then Me.txtImpSuG.Text = Me.GridPartite.SelectedRows(0).Cells(11).Value.ToString Else Me.txtImpSuG.Text = 0

            ' The handler flips the check itself. A ticked row is unticked, its fields are cleared
            ' and its amount goes back into the available total.
            If Me.GridPartite.SelectedRows(0).Cells(12).Value = True Then

                PulisciGroupBox7()

                Me.GridPartite.SelectedRows(0).Cells(12).Value = False
                GridPartite.CurrentRow.Cells(7).Value = ""
                GridPartite.CurrentRow.Cells(8).Value = ""

                ' When both cells 5 and 6 are positive, the cell-6 adjustment below overwrites
                ' this one. When neither is, the available amount returns to the full payment
                ' total.
                If ValoreAgg1 > 0 Then
                    ImportoTotaleIncasso = VarImportoAggiornato1 - ValoreAgg1

                End If

                If ValoreRiportoIncasso > 0 Then
                    ImportoTotaleIncasso = VarImportoAggiornato1 + ValoreRiportoIncasso

                End If

            Else
                Me.GridPartite.SelectedRows(0).Cells(12).Value = True
                ' controllo quante partite ho utilizzato
                If VarImportoAggiornato1 > ValoreAgg1 Or VarImportoAggiornato1 > ValoreRiportoIncasso Then
                    If VarImportoAggiornato1 > ValoreRiportoIncasso Then
                        GridPartite.CurrentRow.Cells(7).Value = "S"  ' INCASSO TOTALE
                        GridPartite.CurrentRow.Cells(8).Value = "0,00"
                    End If
                    If VarImportoAggiornato1 < ValoreRiportoIncasso Then
                        GridPartite.CurrentRow.Cells(7).Value = "A"  ' INCASSO PARZIALE
                        ' The shortfall shows as a negative figure, e.g. available 300,00, paid 0,
                        ' residual 500,00 gives −200,00.
                        GridPartite.CurrentRow.Cells(8).Value = Format(VarImportoAggiornato1 - (ValoreAgg1 + ValoreRiportoIncasso), "N2")
                    End If
                    If VarImportoAggiornato1 = ValoreRiportoIncasso Then
                        GridPartite.CurrentRow.Cells(7).Value = "S"  ' INCASSO TOTALE
                        GridPartite.CurrentRow.Cells(8).Value = "0,00"
                    End If

                End If
                If VarImportoAggiornato1 < ValoreAgg1 And VarImportoAggiornato1 < ValoreRiportoIncasso Then
                    GridPartite.CurrentRow.Cells(7).Value = "A"  ' INCASSO PARZIALE
                End If

                If ValoreAgg1 > 0 Then
                    ImportoTotaleIncasso = VarImportoAggiornato1 + ValoreAgg1
                End If
                If ValoreRiportoIncasso > 0 Then
                    ' e.g. available 800,00 with a 500,00 residual leaves 300,00 for the next
                    ' items.
                    ImportoTotaleIncasso = VarImportoAggiornato1 - ValoreRiportoIncasso
                End If

            End If

            ' This label is the amount still to allocate; the zero check above reads it back on
            ' the next tick.
            Me.lblImportoAggiornato.Text = Format(ImportoTotaleIncasso, "N2")

        End If

        ' Red marks an allocation that still needs confirming; CmdOK_Click turns the button green
        ' again.
        Me.cmdOK.Enabled = True
        Me.cmdOK.BackColor = Color.Red

    End Sub
    Public Sub TrovaDatiDaFattProvPag()
        Dim DbLocal As ADODB.Connection
        Dim rs As ADODB.Recordset
        Dim cmd As ADODB.Command
        Dim Condizione As String = ""

        Dim ValoreAz As Double = 0
        Dim ValoreAg As Double = 0
        Dim ValoreSu As Double = 0

        Dim ValoreAzG As Double = 0
        Dim ValoreAgG As Double = 0
        Dim ValoreSuG As Double = 0

        Dim TipoFatt As String
        Dim DocFatt As String
        Dim DataFatt As String
        Dim CodMan As Integer

        DbLocal = New Connection
        rs = New ADODB.Recordset

        DbLocal.ConnectionString = strConn
        DbLocal.Open()

        TipoFatt = Me.GridPartite.SelectedRows(0).Cells(1).Value
        DocFatt = Me.GridPartite.SelectedRows(0).Cells(2).Value
        DataFatt = Me.GridPartite.SelectedRows(0).Cells(3).Value
        ' txtIDMan must hold an integer, or this conversion raises an exception.
        CodMan = Me.txtIDMan.Text

        ' DBLocal = CONNESSIONE APERTA

        Condizione = "SELECT * FROM fattprovpag WHERE tipo = ? AND numfat = ? AND codman = ? AND datafat = ? "

        cmd = New ADODB.Command
        cmd.ActiveConnection = DbLocal
        cmd.CommandText = Condizione
        cmd.Parameters.Append(cmd.CreateParameter("tipo", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, TipoFatt))
        cmd.Parameters.Append(cmd.CreateParameter("numfat", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, DocFatt))
        cmd.Parameters.Append(cmd.CreateParameter("codman", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, , CodMan))
        ' The date goes in as text produced by DateMySql, so datafat is matched as a string in
        ' that format.
        cmd.Parameters.Append(cmd.CreateParameter("datafat", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, DateMySql(DataFatt)))

        ' 2 and 3 are adOpenDynamic and adLockOptimistic.
        rs.Open(cmd, , 2, 3)

        ' Only the first matching row is read. When none matches, the boxes keep whatever they
        ' held before.
        If Not rs.EOF Then

            Me.txtImponibilePDoc.Text = Format(rs.Fields("totimp").Value, "N2")

            Me.TextBox3.Text = Format(rs.Fields("mediaaz").Value, "N2")
            Me.TextBox4.Text = Format(rs.Fields("mediaag").Value, "N2")
            Me.TextBox5.Text = Format(rs.Fields("mediaag1").Value, "N2")

            Me.txtImpAz.Text = Format(rs.Fields("impaz").Value, "N2")
            Me.txtImpAg.Text = Format(rs.Fields("impag").Value, "N2")
            Me.txtImpSu.Text = Format(rs.Fields("impag1").Value, "N2")

        End If

        rs.Close()
        DbLocal.Close()

    End Sub

    Private Sub PulisciGroupBox7()

        Me.txtImportoDoc.Text = ""
        Me.txtImponibilePDoc.Text = ""

        Me.TextBox3.Text = "" ' MEDIA AZ
        Me.TextBox4.Text = "" ' MEDIA AG
        Me.TextBox5.Text = "" ' MEDIA SU

        Me.txtImpAz.Text = ""   ' IMPEGNO AZ
        Me.txtImpAg.Text = ""   ' IMPEGNO AG
        Me.txtImpSu.Text = ""   ' IMPEGNO SU

        Me.txtImpAzG.Text = ""
        Me.txtImpAgG.Text = ""
        Me.txtImpSuG.Text = ""

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs)
        CaricaListaPartiteAperte()
    End Sub

    Private Sub ButtonCalcolatrice_Click(sender As Object, e As EventArgs) Handles ButtonCalcolatrice.Click
        System.Diagnostics.Process.Start("C:\windows\System32\calc.exe")
    End Sub

    Private Sub CmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        If Me.DettIncasso.RowCount = 0 Then
            Dim RISP = MsgBox("ATTENZIONE !!! - Non hai ancora caricato alcun dato nella griglia incassi." & vbCrLf & vbCrLf & "Vuoi continuare comunque ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
            If RISP = vbYes Then
                MsgBox("Premi il tasto salva.", MsgBoxStyle.OkOnly)
            Else
                Exit Sub
            End If
        End If

        Me.cmdSalvaIncasso.Enabled = True
        cmdPartite.Enabled = True
        Me.cmdOK.BackColor = Color.GreenYellow
        Me.cmdOK.Enabled = False
    End Sub

    Private Sub CmdConferma_Click(sender As Object, e As EventArgs) Handles cmdConferma.Click
        ' Stores the amounts typed for the current item; they are read back when the item is
        ' ticked again.
        Me.GridPartite.CurrentRow.Cells(9).Value = txtImpAzG.Text
        Me.GridPartite.CurrentRow.Cells(10).Value = txtImpAgG.Text
        Me.GridPartite.CurrentRow.Cells(11).Value = txtImpSuG.Text
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        Dim I As Integer = 0

        ' The selected row's state decides for all rows: if it is unticked, every row is ticked as
        ' fully paid, otherwise every row is cleared.
        If Me.GridPartite.SelectedRows(0).Cells(12).Value = False Then
            Me.GridPartite.SelectedRows(0).Cells(12).Value = True
            For I = 0 To GridPartite.Rows.Count - 1
                Me.GridPartite.Rows(I).Cells(12).Value = True
                Me.GridPartite.Rows(I).Cells(7).Value = "S"
            Next

        Else
            Me.GridPartite.SelectedRows(0).Cells(12).Value = False
            For I = 0 To GridPartite.Rows.Count - 1
                Me.GridPartite.Rows(I).Cells(12).Value = False
                Me.GridPartite.Rows(I).Cells(7).Value = ""
            Next

        End If

        ' The available amount is zeroed, so any later single tick stops at the "not sufficient"
        ' check.
        Me.lblImportoAggiornato.Text = Format(0, "N2")
        Me.cmdOK.Enabled = True : Me.cmdOK.BackColor = Color.Red

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        CaricaListaPartiteAperte()
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click

        OpenFileDialog1.Multiselect = True
        OpenFileDialog1.Filter = "File PDF JPG PNG (*.pdf;*.jpg;*.png)|*.pdf;*.jpg;*.png"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()

        ' FileName stays empty when the dialog is cancelled, since it was cleared just above.
        If OpenFileDialog1.FileName = "" Then Exit Sub

        ' txtFile is set before each Aggiungi call because Aggiungi reads the stored path from
        ' txtFile.Text, not from its argument.
        For Each foundFileName In OpenFileDialog1.FileNames
            txtFile.Text = foundFileName
            Aggiungi(Path.GetFileName(foundFileName))
        Next

    End Sub
    ''' <summary>
    ''' Inserts an attachment row not yet tied to a payment (idincasso 0) and shows its new id at
    ''' the top of the list.
    ''' </summary>
    Private Sub Aggiungi(XXX As String)

        Dim cn As ADODB.Connection
        Dim rs As ADODB.Recordset
        Dim vsql As String
        Dim LastId As Integer

        cn = New ADODB.Connection
        rs = New ADODB.Recordset

        cn.ConnectionString = strConn
        cn.Open()

        vsql = "select * from allegati"
        rs.Open(vsql, cn, 2, 3)

        Try
            rs.AddNew()
            rs.Fields("allegato").Value = XXX
            rs.Fields("path").Value = txtFile.Text
            rs.Fields("idincasso").Value = 0
            ' 3 is adAffectAll.
            rs.UpdateBatch(3)
            rs.Close()

            ' QUA DEVO LEGGERE L'ULTIMO ID AUTOINCREMENTALE CREATO
            vsql = "Select LAST_INSERT_ID()"
            rs.Open(vsql, cn, 2, 3)
            LastId = rs.Fields(0).Value

            DataGridView1.Rows.Insert(0, {CStr(LastId), XXX})

            cn.Close()

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try

    End Sub
    Private Sub DettIncasso_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DettIncasso.CellContentClick

        If e.ColumnIndex = 6 Then

            ' Column 6 holds the file path; SelectedCells(0) is taken as the clicked cell.
            Dim File As String = Me.DettIncasso.SelectedCells(0).Value
            Try
                Process.Start(File)

            Catch ex As Exception
                MsgBox("Impossibile trovare il file", MsgBoxStyle.Critical)
            End Try

        End If

    End Sub

    Private Sub DettIncasso_DoubleClick(sender As Object, e As EventArgs) Handles DettIncasso.DoubleClick
        MandanteCliente.Enabled = True
        Me.cmdEliminaRiga.Visible = True
        Me.cmdEliminaRiga.Enabled = True
        Me.cmdModificaRiga.Visible = True
        Me.cmdModificaRiga.Enabled = True
        Me.cmdModificaRiga.Text = "Modifica"
        Me.Button3.Visible = True
        Me.Button3.Enabled = True

        Me.txtIDRiga.Text = Me.DettIncasso.SelectedRows(0).Cells(0).Value

        ' Only the codes A, C, T and R are mapped. Any other code leaves the combo's text as it
        ' was.
        If Me.DettIncasso.SelectedRows(0).Cells(1).Value = "A" Then
            Me.cbTipoT.Text = "A - Assegno"
        End If
        If Me.DettIncasso.SelectedRows(0).Cells(1).Value = "C" Then
            Me.cbTipoT.Text = "C - Contanti"
        End If
        If Me.DettIncasso.SelectedRows(0).Cells(1).Value = "T" Then
            Me.cbTipoT.Text = "T - Altro"
        End If
        If Me.DettIncasso.SelectedRows(0).Cells(1).Value = "R" Then
            Me.cbTipoT.Text = "R - Altro"
        End If

        Me.txtDescrizioneT.Text = Me.DettIncasso.SelectedRows(0).Cells(2).Value
        Me.txtImportoT.Text = Me.DettIncasso.SelectedRows(0).Cells(3).Value
        Me.txtScadenzaT.Text = Me.DettIncasso.SelectedRows(0).Cells(4).Value
        Me.txtNumeroT.Text = Me.DettIncasso.SelectedRows(0).Cells(5).Value
        Me.txtFile.Text = Me.DettIncasso.SelectedRows(0).Cells(6).Value

        ' Editing a line starts again from the full payment total.
        Me.lblImportoAggiornato.Text = lblTotaleIncasso.Text

    End Sub

    Private Sub CmdModificaRiga_Click(sender As Object, e As EventArgs) Handles cmdModificaRiga.Click

        Me.cbTipoT.Focus()

        ' The same button first switches to save mode. The second click saves, and only when a row
        ' id is loaded.
        If Me.cmdModificaRiga.Text = "Modifica" Then
            Me.cmdModificaRiga.Text = "Salva"
            Me.cmdModificaRiga.Image = Me.cmdSalvaIncasso.Image
        Else
            If Me.txtIDRiga.Text <> "" Then ModificaRigaSelezionata()
        End If

    End Sub

    Private Sub CmdEliminaRiga_Click(sender As Object, e As EventArgs) Handles cmdEliminaRiga.Click

        Dim RISP = MsgBox("Sei Sicuro di cancellare la riga selezionata ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If RISP = vbNo Then Exit Sub

        ' A second confirmation is asked because the delete goes straight to the database.
        RISP = MsgBox("ATTENZIONE ! - Questa operazione cancellerà la riga dall'incasso." & vbCrLf & vbCrLf & "Sei sicuro ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo)
        If RISP = vbNo Then Exit Sub

        Dim Record As String = ""
        Dim i As Integer

        Dim DbLocal As ADODB.Connection
        Dim rs As ADODB.Recordset
        Dim cmdElimina As ADODB.Command

        DbLocal = New Connection
        rs = New ADODB.Recordset

        DbLocal.ConnectionString = strConn
        DbLocal.Open()

        Record = "DELETE FROM dettincassia WHERE idrigainca = ?"

        cmdElimina = New ADODB.Command
        cmdElimina.ActiveConnection = DbLocal
        cmdElimina.CommandText = Record
        ' The row id is bound as text.
        cmdElimina.Parameters.Append(cmdElimina.CreateParameter("idrigainca", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, Me.txtIDRiga.Text))
        cmdElimina.Execute()

        For Each r As DataGridViewRow In GridIncassi.Rows
            If r.Selected Then
                GridIncassi.Rows.Remove(r)
            End If
        Next

        MsgBox("OK - Riga Incasso cancellato.", vbInformation)

        DbLocal.Close()

    End Sub

    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        AggiornaVelinatura()
    End Sub
End Class
