' Lets the user settle a client's collection against open ledger items: ticks in GridPartite draw
' on the payment total, lblImportoAggiornato holds what is still left to allocate, and fattprovpag
' supplies each document's contribution percentages and shares. Payment lines sit in DettIncasso,
' and attachments go to allegati with idincasso 0 until a save links them. cmdSalvaIncasso_Click
' then writes incassi, dettincassia, assegni, partite and dettincassip in one pass over both
' grids. AzioneCorrente decides whether that save adds a new collection or rewrites the loaded
' one. Each content click in GridPartite and each change of CheckBox1 turns cmdOK red and enabled,
' and CmdOK_Click (or CmdModifica_Click) is what enables cmdSalvaIncasso again; the same grids
' also feed a remittance letter built in Excel.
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
    ''' <summary>
    ''' Save mode: "nuovo" makes cmdSalvaIncasso_Click number and add a new incassi row, any other
    ''' value makes it rewrite the row matching txtNumeroInc and txtAnnoInc; the save sets it back
    ''' to "" once done.
    ''' </summary>
    Dim AzioneCorrente As String = ""

    Public Sub New()
        InitializeComponent()
        ' Set after InitializeComponent, so this fixed size overrides the size given in the
        ' designer.
        Me.Height = 635
        Me.Width = 1226
    End Sub

    Private Sub CmdModifica_Click(sender As Object, e As EventArgs) Handles cmdModifica.Click
        ' Unlocks saving of an already loaded collection; the button disables itself so the unlock
        ' happens once, until some other step enables it again.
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
                ' The Double variable takes the cell text through implicit conversion. Under
                ' On Error Resume Next a failed conversion skips the line.
                ValoreCella9 = GridPartite.Rows(I).Cells(5).Value.ToString
            Else
                ValoreCella9 = 0
            End If

            ' Seleziono le altre partite che si riferiscono allo stesso documento
            ' PER CUI LO SCORRIMENTO GRID PARTITE VIENE FATTO 2 VOLTE....PER TROVARE IL DOC
            ' E VICECEVERSA

            For XX As Integer = I + 1 To GridPartite.RowCount - 1

                DocConfronto = GridPartite.Rows(XX).Cells(2).Value.ToString

                If DocCorrente = DocConfronto Then

                    ValoreCella6 = GridPartite.Rows(XX).Cells(6).Value.ToString
                    ValoreResiduo = ValoreCella6 - ValoreCella9
                    ' Removing the matched row shifts every following row up one index; the Exit
                    ' For right after stops the inner loop from going on with the shifted indices.
                    GridPartite.Rows.RemoveAt(XX)

                    GridPartite.Rows(I).Cells(6).Value = 0
                    GridPartite.Rows(I).Cells(6).Value = ValoreResiduo

                    GridPartite.Rows(I).Cells(7).Value = "A"
                    GridPartite.Rows(I).Cells(8).Value = Format(ValoreCella6, "N2")

                    Exit For
                End If

            Next

        Next

    End Sub

    Private Sub TxtImpAz_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtImpSu.Validating, txtImpAg.Validating, txtImpAz.Validating, TextBox5.Validating, TextBox4.Validating, TextBox3.Validating
        ' One handler serves all six entry boxes, the three percentages and the three share
        ' amounts.
        VerNumeric(sender, True)
    End Sub

    Private Sub TxtImpAz_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtImpSu.KeyPress, txtImpAg.KeyPress, txtImpAz.KeyPress, TextBox5.KeyPress, TextBox4.KeyPress, TextBox3.KeyPress
        ' The form writes and reads amounts with a comma decimal separator (see "0,00" in the tick
        ' handler), so a typed point is turned into a comma before it reaches the box.
        If e.KeyChar = "." Then e.KeyChar = ","
    End Sub

    Private Sub TextBox3_LostFocus(sender As Object, e As EventArgs) Handles TextBox3.LostFocus
        Dim ValoreIncasso As Double
        Dim ValoreRicarico As Double
        Dim Totale As Double

        ' MEDIAAZ CORRISPONDE ALLA PERCENTUALE DI CONTRIBUTO CALCOLATO DEL CLIENTE

        If Not txtImportoIncasso.Text = "" Then
            ' Implicit conversion of the payment amount to Double; with no handler in this method,
            ' text that cannot convert raises an exception out of the event.
            ValoreIncasso = txtImportoIncasso.Text
            ' The text is converted to Boolean, so "0" counts as False and leaves the share
            ' unchanged; empty or non-numeric text leaves it unchanged too.
            If IsNumeric(TextBox3.Text) AndAlso TextBox3.Text Then
                ValoreRicarico = TextBox3.Text
                ' Share = payment amount × percentage / 100: for example 1200 collected at 8 gives
                ' 96, shown with two decimals and grouped thousands.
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
            ' Same percentage-to-share calculation as TextBox3_LostFocus, here from the agent
            ' percentage into txtImpAg, with the same Boolean reading of the text.
            If IsNumeric(TextBox4.Text) AndAlso TextBox4.Text Then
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
            ' Third copy of the calculation, filling txtImpSu from the supervisor percentage.
            If IsNumeric(TextBox5.Text) AndAlso TextBox5.Text Then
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
        ' Both labels are read as Double on every click, whatever the column, so they must hold
        ' numeric text. ImportoTotaleIncasso starts as the full payment total and stays so when
        ' the row has no positive amount in column 5 or 6, which sends the label back to the full
        ' total.
        Dim ImportoTotaleIncasso As Double = Me.lblTotaleIncasso.Text
        Dim VarImportoAggiornato1 As Double = Me.lblImportoAggiornato.Text

        ' Only the tick column acts. The row is read through SelectedRows(0) while columns 7 and 8
        ' are written through CurrentRow, so both must refer to the clicked row.
        If e.ColumnIndex = 12 Then

            ' With nothing left to allocate, a new tick is undone and nothing else changes; unticking
            ' goes on below and gives the item's amount back.
            If VarImportoAggiornato1 = 0 And Me.GridPartite.SelectedRows(0).Cells(12).Value <> True Then
                MsgBox("ATTENZIONE !!! - L'importo che hai a disposizione non è sufficiente.", MsgBoxStyle.Critical)
                Me.GridPartite.SelectedRows(0).Cells(12).Value = False
                Exit Sub
            End If

            ' Columns 5 and 6 hold the item's amount on opposite sides: below, ticking adds a
            ' column 5 amount to what is left to allocate and subtracts a column 6 amount, while
            ' unticking does the reverse.
            If Me.GridPartite.SelectedRows(0).Cells(5).Value <> "" Then       ' PRENDO L'AGGIORNAMENTO INCASSO PER LA RIGA SELEZIONATA
                ValoreAgg1 = Me.GridPartite.SelectedRows(0).Cells(5).Value
            End If

            If Me.GridPartite.SelectedRows(0).Cells(6).Value <> "" Then       ' PRENDO LO STORNO PER LA RIGA SELEZIONATA
                ValoreRiportoIncasso = Me.GridPartite.SelectedRows(0).Cells(6).Value
            End If

            ' txtIDRiga now names this ledger row; CmdEliminaRiga_Click and CmdModificaRiga_Click
            ' read the same box for a payment line, so a tick here replaces an id loaded by a
            ' double-click in DettIncasso.
            Me.txtIDRiga.Text = Me.GridPartite.SelectedRows(0).Cells(0).Value.ToString

            If Me.GridPartite.SelectedRows(0).Cells(6).Value.ToString <> "" Then
                Me.txtImportoDoc.Text = Me.GridPartite.SelectedRows(0).Cells(6).Value.ToString
            Else
                Me.txtImportoDoc.Text = Me.GridPartite.SelectedRows(0).Cells(5).Value.ToString
            End If

            ' QUESTO PER RIAPRIRE NUOVAMENTE lo sconto alla seconda selezione del check IMPORTANTE
            Me.txtImportoIncasso.Text = Me.lblTotaleIncasso.Text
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

            If Me.GridPartite.SelectedRows(0).Cells(12).Value = True Then

                ' PulisciGroupBox7 also empties the three G boxes just filled from columns 9 to
                ' 11, so unticking leaves the whole detail panel blank.
                PulisciGroupBox7()

                ' Clearing the tick, the S/A mark and the open remainder takes the row out of what
                ' the save loop books.
                Me.GridPartite.SelectedRows(0).Cells(12).Value = False
                GridPartite.CurrentRow.Cells(7).Value = ""
                GridPartite.CurrentRow.Cells(8).Value = ""

                If ValoreAgg1 > 0 Then
                    ' Example: with 600 left, unticking a row with 400 in column 6 gives 1000, and
                    ' a row with 150 in column 5 gives 450. When both columns are positive the
                    ' column 6 rule, assigned last, wins.
                    ImportoTotaleIncasso = VarImportoAggiornato1 - ValoreAgg1

                End If

                If ValoreRiportoIncasso > 0 Then
                    ImportoTotaleIncasso = VarImportoAggiornato1 + ValoreRiportoIncasso

                End If

            Else
                ' S/A marking, with V the amount still available, A column 5 and R column 6: if V
                ' exceeds either, V ≥ R marks "S" with nothing open and V < R marks "A" with
                ' column 8 = V − (A + R); if V is below both, only "A" is set and column 8 keeps
                ' its value.
                Me.GridPartite.SelectedRows(0).Cells(12).Value = True
                ' controllo quante partite ho utilizzato
                If VarImportoAggiornato1 > ValoreAgg1 Or VarImportoAggiornato1 > ValoreRiportoIncasso Then
                    If VarImportoAggiornato1 > ValoreRiportoIncasso Then
                        GridPartite.CurrentRow.Cells(7).Value = "S"  ' INCASSO TOTALE
                        GridPartite.CurrentRow.Cells(8).Value = "0,00"
                    End If
                    If VarImportoAggiornato1 < ValoreRiportoIncasso Then
                        GridPartite.CurrentRow.Cells(7).Value = "A"  ' INCASSO PARZIALE
                        ' Worked case: V = 300, A empty, R = 400 gives "A" and -100,00; the save
                        ' takes the absolute value 100 as what stays open and books 400 − 100 =
                        ' 300.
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
                    ' Example: with 1000 available, ticking a row with 400 in column 6 leaves 600,
                    ' while a row with 150 in column 5 raises it to 1150.
                    ImportoTotaleIncasso = VarImportoAggiornato1 - ValoreRiportoIncasso
                End If

            End If

            Me.lblImportoAggiornato.Text = Format(ImportoTotaleIncasso, "N2")

        End If

        ' Enabled and red whatever cell was clicked, marking the allocation as not yet confirmed
        ' until CmdOK_Click turns it back.
        Me.cmdOK.Enabled = True
        Me.cmdOK.BackColor = Color.Red

    End Sub
    ''' <summary>
    ''' Loads the taxable total and the three percentages and shares stored in fattprovpag for the
    ''' document of the selected GridPartite row. Only the first matching record is read; with no
    ''' match the fields keep what they held.
    ''' </summary>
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
        ' Implicit Integer conversion; an empty or non-numeric id raises an exception here.
        CodMan = Me.txtIDMan.Text

        ' DBLocal = CONNESSIONE APERTA

        Condizione = "SELECT * FROM fattprovpag WHERE tipo = ? AND numfat = ? AND codman = ? AND datafat = ? "

        cmd = New ADODB.Command
        cmd.ActiveConnection = DbLocal
        cmd.CommandText = Condizione
        ' ADODB binds the ? placeholders by position, so the parameters must be appended in the
        ' query's order: tipo, numfat, codman, datafat.
        cmd.Parameters.Append(cmd.CreateParameter("tipo", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, TipoFatt))
        cmd.Parameters.Append(cmd.CreateParameter("numfat", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, DocFatt))
        cmd.Parameters.Append(cmd.CreateParameter("codman", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, , CodMan))
        cmd.Parameters.Append(cmd.CreateParameter("datafat", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, DateMySql(DataFatt)))

        rs.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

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

    ''' <summary>
    ''' Empties the detail panel: document amount, taxable, the three percentages, the three shares
    ''' from fattprovpag and the three per-row overrides that come from columns 9 to 11.
    ''' </summary>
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
        ' Launches the Windows calculator from its fixed system path.
        System.Diagnostics.Process.Start("C:\windows\System32\calc.exe")
    End Sub

    Private Sub CmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' An empty payment grid passes only after a Yes; a No returns with cmdOK still red and
        ' enabled and without enabling saving.
        If Me.DettIncasso.RowCount = 0 Then
            Dim RISP = MsgBox("ATTENZIONE !!! - Non hai ancora caricato alcun dato nella griglia incassi." & vbCrLf & vbCrLf & "Vuoi continuare comunque ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
            If RISP = vbYes Then
                MsgBox("Premi il tasto salva.", MsgBoxStyle.OkOnly)
            Else
                Exit Sub
            End If
        End If

        ' Confirming unlocks saving and cmdPartite and puts cmdOK back to green and disabled until
        ' the next change in GridPartite or CheckBox1.
        Me.cmdSalvaIncasso.Enabled = True
        cmdPartite.Enabled = True
        Me.cmdOK.BackColor = Color.GreenYellow
        Me.cmdOK.Enabled = False
    End Sub

    Private Sub CmdConferma_Click(sender As Object, e As EventArgs) Handles cmdConferma.Click
        ' Stores the per-row overrides on the current item as the boxes' text.
        ' GridPartite_CellContentClick reads them back into the G boxes, and cmdSalvaIncasso_Click
        ' writes them as impprovaz, impprovag and impprovsu.
        Me.GridPartite.CurrentRow.Cells(9).Value = txtImpAzG.Text
        Me.GridPartite.CurrentRow.Cells(10).Value = txtImpAgG.Text
        Me.GridPartite.CurrentRow.Cells(11).Value = txtImpSuG.Text
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        Dim I As Integer = 0

        ' The box's own state decides for all rows: ticked, every row is ticked as fully paid;
        ' cleared (also by CmdPartite_Click after reloading the list), every row is cleared.
        If Me.CheckBox1.Checked Then
            ' SelectedRows(0) is read before the loop, so a row must be selected; the loop then
            ' sets every row, leaving column 8 as it was.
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

        ' Ticking all zeroes the available amount, so any later single tick stops at the "not
        ' sufficient" check; clearing all gives the full payment total back.
        Me.lblImportoAggiornato.Text = If(Me.CheckBox1.Checked, Format(0, "N2"), Me.lblTotaleIncasso.Text)
        Me.cmdOK.Enabled = True : Me.cmdOK.BackColor = Color.Red

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        CaricaListaPartiteAperte()
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click

        OpenFileDialog1.Multiselect = True
        OpenFileDialog1.Filter = "File PDF JPG PNG (*.pdf;*.jpg;*.png)|*.pdf;*.jpg;*.png"
        ' Cleared before the dialog opens so that a cancel leaves FileName empty and the method
        ' returns.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()

        If OpenFileDialog1.FileName = "" Then Exit Sub

        For Each foundFileName In OpenFileDialog1.FileNames
            ' txtFile must hold the full path before Aggiungi runs, because Aggiungi stores
            ' txtFile.Text as the attachment's path; after several files the box shows the last
            ' one.
            txtFile.Text = foundFileName
            Aggiungi(Path.GetFileName(foundFileName))
        Next

    End Sub
    ''' <summary>
    ''' Adds one allegati row with idincasso 0, which the next collection save replaces with the
    ''' collection number, then lists the new id and name at the top of DataGridView1.
    ''' </summary>
    Private Sub Aggiungi(NomeAllegato As String)

        Dim cn As ADODB.Connection
        Dim rs As ADODB.Recordset
        Dim vsql As String
        Dim LastId As Integer

        cn = New ADODB.Connection
        rs = New ADODB.Recordset

        cn.ConnectionString = strConn
        cn.Open()

        vsql = "select * from allegati"
        rs.Open(vsql, cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        Try
            rs.AddNew()
            rs.Fields("allegato").Value = NomeAllegato
            rs.Fields("path").Value = txtFile.Text
            rs.Fields("idincasso").Value = 0
            rs.UpdateBatch(AffectEnum.adAffectAll)
            rs.Close()

            ' QUA DEVO LEGGERE L'ULTIMO ID AUTOINCREMENTALE CREATO
            vsql = "Select LAST_INSERT_ID()"
            ' LAST_INSERT_ID() returns the id generated on this connection, so it has to run on cn
            ' after the insert and before cn is closed.
            rs.Open(vsql, cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            LastId = rs.Fields(0).Value

            DataGridView1.Rows.Insert(0, {CStr(LastId), NomeAllegato})

            cn.Close()

        Catch ex As Exception
            ' A failure in the insert or the id read is only reported, and DataGridView1 gets no
            ' row.
            MsgBox(ex.Message, vbExclamation)
        End Try

    End Sub
    Private Sub DettIncasso_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DettIncasso.CellContentClick

        If e.ColumnIndex = 6 Then

            ' The path is taken from the first selected cell rather than from the event's row and
            ' column, so it is the clicked cell only when that cell is the selection.
            Dim File As String = Me.DettIncasso.SelectedCells(0).Value
            Try
                ' Opens the file with the program Windows associates to it; any failure, not only
                ' a missing file, shows the same message.
                Process.Start(File)

            Catch ex As Exception
                MsgBox("Impossibile trovare il file", MsgBoxStyle.Critical)
            End Try

        End If

    End Sub

    Private Sub DettIncasso_DoubleClick(sender As Object, e As EventArgs) Handles DettIncasso.DoubleClick
        ' Loads the selected payment line into the edit fields and shows the edit, delete and
        ' Button3 controls. cmdModificaRiga starts at "Modifica", so its next click arms it rather
        ' than saving.
        MandanteCliente.Enabled = True
        Me.cmdEliminaRiga.Visible = True
        Me.cmdEliminaRiga.Enabled = True
        Me.cmdModificaRiga.Visible = True
        Me.cmdModificaRiga.Enabled = True
        Me.cmdModificaRiga.Text = "Modifica"
        Me.Button3.Visible = True
        Me.Button3.Enabled = True

        Me.txtIDRiga.Text = Me.DettIncasso.SelectedRows(0).Cells(0).Value

        ' Type codes map to the combo's texts; any other code leaves the combo showing its
        ' previous text.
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

        ' The available amount goes back to the full payment total; the ticks in GridPartite are
        ' left as they are.
        Me.lblImportoAggiornato.Text = lblTotaleIncasso.Text

    End Sub

    Private Sub CmdModificaRiga_Click(sender As Object, e As EventArgs) Handles cmdModificaRiga.Click

        Me.cbTipoT.Focus()

        ' Two-step button: the first click only switches it to "Salva" with the save icon, and the
        ' next click calls ModificaRigaSelezionata, only if txtIDRiga holds an id.
        If Me.cmdModificaRiga.Text = "Modifica" Then
            Me.cmdModificaRiga.Text = "Salva"
            Me.cmdModificaRiga.Image = Me.cmdSalvaIncasso.Image
        Else
            If Me.txtIDRiga.Text <> "" Then ModificaRigaSelezionata()
        End If

    End Sub

    Private Sub CmdEliminaRiga_Click(sender As Object, e As EventArgs) Handles cmdEliminaRiga.Click

        ' Two confirmations; a No at either returns before the database is touched.
        Dim RISP = MsgBox("Sei Sicuro di cancellare la riga selezionata ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If RISP = vbNo Then Exit Sub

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

        ' Deletes by txtIDRiga, which holds the id written last by either a DettIncasso
        ' double-click or a GridPartite tick.
        Record = "DELETE FROM dettincassia WHERE idrigainca = ?"

        cmdElimina = New ADODB.Command
        cmdElimina.ActiveConnection = DbLocal
        cmdElimina.CommandText = Record
        cmdElimina.Parameters.Append(cmdElimina.CreateParameter("idrigainca", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, Me.txtIDRiga.Text))
        cmdElimina.Execute()

        ' Walking a copy made by ToList lets rows be removed; removing from Rows while a For Each
        ' walks it directly raises an exception.
        For Each r As DataGridViewRow In DettIncasso.Rows.Cast(Of DataGridViewRow).ToList()
            If r.Selected Then
                DettIncasso.Rows.Remove(r)
            End If
        Next

        MsgBox("OK - Riga Incasso cancellato.", vbInformation)

        DbLocal.Close()

    End Sub

    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        AggiornaVelinatura()
    End Sub
    ''' <summary>
    ''' Saves the collection: incassi (a new one numbered by TrovaNumeroUltimoIncasso), its new payment lines
    ''' (dettincassia, cheques also in assegni), and each ticked item: a dettincassip row and the payment's own
    ''' ledger row (attivo opposite to the item's), the item's rows marked paid when settled ("S"). The delete
    ''' (CmdElimina_Click) undoes exactly this.
    ''' </summary>
    Private Sub cmdSalvaIncasso_Click(sender As Object, e As EventArgs) Handles cmdSalvaIncasso.Click
        If txtIDMan.Text = "" Or txtIDCli.Text = "" Or txtIDAge.Text = "" Or Not IsDate(txtDataInc.Text) Then
            MsgBox("Inserire azienda, cliente, agente e data dell'incasso", vbCritical)
            Exit Sub
        End If

        Dim Cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim Totale As Double = 0
        Cn.Open(strConn)

        If AzioneCorrente = "nuovo" Then
            txtIDRiga.Text = ""
            TrovaNumeroUltimoIncasso()
            ' The year comes from the collection date and is stored with the number on every row
            ' written below.
            txtAnnoInc.Text = Year(CDate(txtDataInc.Text))
            ' "where 0" is false for every row, so the recordset opens empty but updatable, ready
            ' for AddNew; each insert below uses the same idiom.
            rs.Open("select * from incassi where 0", Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            rs.AddNew()
        Else
            rs.Open(ComandoSql(Cn, "select * from incassi where numinc = ? and annoinc = ?", txtNumeroInc.Text, txtAnnoInc.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End If
        ' totinc is the sum of column 3 over all payment lines, stored and new alike: 500 and
        ' 250,50 give 750,50. CDbl raises an exception on an empty amount.
        For Each r As DataGridViewRow In DettIncasso.Rows
            Totale = Totale + CDbl(r.Cells(3).Value)
        Next
        rs!numinc = txtNumeroInc.Text
        rs!annoinc = txtAnnoInc.Text
        rs!datainc = DateMySql(txtDataInc.Text)
        rs!codman = txtIDMan.Text
        rs!codcli = txtIDCli.Text
        rs!codage = txtIDAge.Text
        rs!totinc = Totale
        rs.UpdateBatch()
        rs.Close()

        ' Payment lines not yet stored (id empty or 0).
        For Each r As DataGridViewRow In DettIncasso.Rows
            ' Appending "" turns a Nothing id into an empty string, so a line without id counts as
            ' new, while lines already stored keep their id and are skipped.
            If r.Cells(0).Value & "" = "" Or r.Cells(0).Value & "" = "0" Then
                rs.Open("select * from dettincassia where 0", Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                rs.AddNew()
                rs!numinc = txtNumeroInc.Text
                rs!annoinc = txtAnnoInc.Text
                rs!tipomo = r.Cells(1).Value
                rs!numas = r.Cells(2).Value
                rs!valor = r.Cells(3).Value
                rs!dataassegno = DateMySql(r.Cells(4).Value)
                rs!numass = r.Cells(5).Value
                rs!pathfile = r.Cells(6).Value
                rs.UpdateBatch()
                rs.Close()
                ' A cheque line ("A") is also written to assegni with collection number, cheque
                ' number, amount and date.
                If r.Cells(1).Value = "A" Then
                    rs.Open("select * from assegni where 0", Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.AddNew()
                    rs!numincasso = txtNumeroInc.Text
                    rs!numass = r.Cells(5).Value
                    rs!importo = r.Cells(3).Value
                    rs!dataassegno = DateMySql(r.Cells(4).Value)
                    rs.UpdateBatch()
                    rs.Close()
                End If
            End If
        Next

        ' Ticked items: column 5 holds an A item's amount, column 6 a P item's; 7 S/A, 8 what stays open.
        For Each r As DataGridViewRow In GridPartite.Rows
            ' When column 12 is hidden no item is booked, even if rows carry ticks.
            If GridPartite.Columns(12).Visible And r.Cells(12).Value = True Then
                ' Example from the tick trace: 400 in column 6, "-100,00" in column 8, "A" in
                ' column 7 give attivo "A", Valore 400, Saldo 100, importo 300, pagato "N". A
                ' column 5 item of 150 marked "S" with "0,00" gives attivo "P" and importo 150.
                Dim Attivo As String = If(r.Cells(6).Value & "" <> "", "A", "P")
                Dim Valore As Double = Math.Abs(CDbl(If(Attivo = "A", r.Cells(6).Value, r.Cells(5).Value)))
                Dim Saldo As Double = If(r.Cells(8).Value & "" = "", 0, Math.Abs(CDbl(r.Cells(8).Value)))
                ' The item's own row, found by its id in column 0, supplies the payment code
                ' copied to the new row.
                rs.Open(ComandoSql(Cn, "select * from partite where idriga = ?", r.Cells(0).Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                Dim CodPag = rs.Fields("codpag").Value
                rs.Close()
                rs.Open("select * from partite where 0", Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                rs.AddNew()
                rs!numfat = r.Cells(2).Value
                rs!codman = txtIDMan.Text
                rs!codcli = txtIDCli.Text
                rs!codage = txtIDAge.Text
                rs!codpag = CodPag
                rs!tipodoc = r.Cells(1).Value
                rs!anno = txtAnnoInc.Text
                rs!datafat = DateMySql(r.Cells(3).Value)
                rs!datasca = DateMySql(txtDataInc.Text)
                rs!attivo = Attivo
                rs!descrizione = "Incasso n. " & txtNumeroInc.Text & " del " & txtDataInc.Text & " - " & r.Cells(1).Value & " n. " & r.Cells(2).Value
                rs!importo = Valore - Saldo
                rs!pagato = If(r.Cells(7).Value = "S", "S", "N")
                rs!impprovaz = r.Cells(9).Value
                rs!impprovag = r.Cells(10).Value
                rs!impprovsu = r.Cells(11).Value
                rs!numinc = txtNumeroInc.Text
                rs!datainc = DateMySql(txtDataInc.Text)
                rs.UpdateBatch()
                ' The new row's idriga is read back after UpdateBatch, so the dettincassip row
                ' below can point at the ledger row this save created.
                Dim IDRigaPartita = rs.Fields("idriga").Value
                rs.Close()

                rs.Open("select * from dettincassip where 0", Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                rs.AddNew()
                rs!numinc = txtNumeroInc.Text
                rs!annoinc = txtAnnoInc.Text
                rs!tipdo = r.Cells(1).Value
                rs!numfa = r.Cells(2).Value
                rs!datfa = DateMySql(r.Cells(3).Value)
                rs!valfa = Valore
                rs!sa = r.Cells(7).Value
                rs!saldo = Saldo
                rs!idrigapartita = IDRigaPartita
                rs.UpdateBatch()
                rs.Close()

                ' A settled item marks as paid every still unpaid partite row with the same
                ' document number, codman and codcli, stamping this collection's number and date;
                ' document type and date are not part of the match.
                If r.Cells(7).Value = "S" Then
                    ComandoSql(Cn, "update partite set pagato = 'S', numinc = ?, datainc = ? where pagato = 'N' and numfat = ? and codman = ? and codcli = ?", txtNumeroInc.Text, DateMySql(txtDataInc.Text), r.Cells(2).Value, txtIDMan.Text, txtIDCli.Text).Execute()
                End If
            End If
        Next

        ' Attachments added by Aggiungi wait with idincasso 0.
        ComandoSql(Cn, "update allegati set idincasso = ? where idincasso = 0", txtNumeroInc.Text).Execute()
        Cn.Close()

        MsgBox("OK - Incasso salvato.", MsgBoxStyle.Information)
        ' After a save AzioneCorrente returns to "", so a later save of the same collection after
        ' CmdModifica_Click takes the update branch; the list of collections is then reloaded.
        cmdSalvaIncasso.Enabled = False
        cmdNuovo.Enabled = True
        cmdCerca.Enabled = True
        AzioneCorrente = ""
        CaricalistaIncassi()
    End Sub

    ''' <summary>
    ''' The loaded collection as a remittance letter to the principal, on the Report\Incasso.xls template, as
    ''' frmPartite's letter: header or logo, principal's address, client and code, one line per payment line,
    ''' the total, greeting and signature.
    ''' </summary>
    Private Sub cmdStampaRimessa2_Click(sender As Object, e As EventArgs) Handles cmdStampaRimessa2.Click
        Dim cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        ' Excel is started late-bound through CreateObject, the template is opened from the Report
        ' folder under the startup path, and the window is shown at once, so the user watches it
        ' fill.
        Dim excelApp As Microsoft.Office.Interop.Excel.Application = CreateObject("Excel.Application")
        Dim excelBook As Microsoft.Office.Interop.Excel.Workbook = excelApp.Workbooks.Open(Application.StartupPath & "\Report\" & "Incasso.xls")
        excelApp.Visible = True

        ' A Logo.jpg under the startup path replaces the text header, placed at 5,15 points with
        ' size 230 by 105. Otherwise the header is read by column position from the first agenzia
        ' row.
        If File.Exists(Application.StartupPath & "\Logo.jpg") Then
            excelApp.ActiveSheet.Shapes.AddPicture(Application.StartupPath & "\Logo.jpg", False, True, 5, 15, 230, 105)
        Else
            cn.Open(strConn)
            rs.Open("select * from agenzia", cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If Not rs.EOF Then
                excelApp.Cells(2, 1).Characters.Text = rs(0).Value.ToString
                excelApp.Cells(4, 1).Characters.Text = rs(1).Value.ToString
                excelApp.Cells(5, 1).Characters.Text = rs(2).Value.ToString + " - " + rs(3).Value.ToString + " - " + rs(4).Value.ToString
            End If
            rs.Close()
            cn.Close()
        End If

        excelApp.Cells(5, 8).Characters.Text = txtNumeroInc.Text & "/" & txtAnnoInc.Text
        excelApp.Cells(6, 8).Characters.Text = txtDataInc.Text
        excelApp.Cells(14, 7).Characters.Text = cbMandante.Text
        excelApp.Cells(15, 7).Characters.Text = TrovaIndirizzoMandante(txtIDMan.Text)
        excelApp.Cells(16, 7).Characters.Text = TrovaCapCittaProvMandante(txtIDMan.Text)
        Dim sDitCod As String = TrovaDITCODinMandCli(txtIDMan.Text, txtIDCli.Text)
        ' The client code is added to the sentence only when TrovaDITCODinMandCli returns a
        ' non-empty value.
        If sDitCod = "" Then
            excelApp.Cells(18, 1).Characters.Text = "La presente per rimetterVi il pagamento del Cliente: " & cbCliente.Text
        Else
            excelApp.Cells(18, 1).Characters.Text = "La presente per rimetterVi il pagamento del Cliente: " & cbCliente.Text & " - Cod. " & sDitCod
        End If

        ' Lines start at row 22: first one per item in GridPartite, with the amount from column 6
        ' when present, else column 5, the same choice the save makes; then one per payment line,
        ' with its amount in N2.
        Dim Riga As Integer = 22
        For Each r As DataGridViewRow In GridPartite.Rows
            excelApp.Cells(Riga, 1).Characters.Text = r.Cells(4).Value & " n. " & r.Cells(2).Value & " del " & r.Cells(3).Value
            excelApp.Cells(Riga, 10).Characters.Text = If(r.Cells(6).Value & "" <> "", r.Cells(6).Value, r.Cells(5).Value)
            Riga = Riga + 1
        Next
        For Each r As DataGridViewRow In DettIncasso.Rows
            excelApp.Cells(Riga, 1).Characters.Text = r.Cells(2).Value
            excelApp.Cells(Riga, 10).Characters.Text = Format(CDbl(r.Cells(3).Value), "N2")
            Riga = Riga + 1
        Next

        ' Example: 3 items and 2 payment lines fill rows 22 to 26 and leave Riga at 27, so the
        ' total lands in row 28, the greeting in row 34 and the signature line in row 36, and font
        ' size 8 covers rows 18 to 51.
        excelApp.Cells(Riga + 1, 6).Characters.Text = "TOTALE INCASSATO : "
        excelApp.Cells(Riga + 1, 10).Characters.Text = lblTotaleIncasso.Text
        excelApp.Cells(Riga + 1, 6).Characters.Font.Bold = True
        excelApp.Cells(Riga + 1, 10).Characters.Font.Bold = True
        excelApp.Cells(Riga + 7, 6).Characters.Text = "               Distinti Saluti "
        excelApp.Cells(Riga + 9, 6).Characters.Text = "______________________________"
        excelApp.Cells(Riga + 7, 6).Characters.Font.Italic = True
        excelApp.Range(excelApp.Cells(18, 1), excelApp.Cells(Riga + 24, 10)).Font.Size = 8
        ' UserControl = True hands the Excel instance to the user, so it stays open after this
        ' method ends.
        excelApp.UserControl = True
    End Sub

End Class
