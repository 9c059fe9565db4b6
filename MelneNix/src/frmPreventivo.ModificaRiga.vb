' Edits, deletes and totals the detail lines of a quote shown in the DettOrdine grid, keeping the
' grid, the edit boxes and the dettpreventivi and preventivi tables in step through ADODB. A
' double click copies a saved line into the edit boxes and splits its "+"-joined discount string
' into up to five boxes. ModificaRigaSelezionata then writes the boxes back to the line's record
' and to the grid, recomputes the totals and stores them on the quote header. The line id held in
' txtIDRiga is the shared state: the double click sets it, and the update and delete both need it
' and clear it when done. CalcolaTotaliOrdine reads the saved lines from the database, so it has
' to run after a line is written or deleted.
Imports ADODB

Partial Public Class frmPreventivo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the selected grid line into the edit boxes for a later update or delete. Grid columns:
    ''' 0 line id, 1 code, 2 description, 3 unit, 4 multiplier, 5 pack, 6 quantity, 7 Nr, 8 list
    ''' price, 9 VAT percent, 10 discount string, 11 net price, 12 total, 13 notes, 14 to 16 the
    ''' three percentages.
    ''' </summary>
    Private Sub DettOrdine_DoubleClick(sender As Object, e As EventArgs) Handles DettOrdine.DoubleClick
        If DettOrdine.SelectedRows.Count = 0 Then
            MsgBox("E' necessario selezionare una riga", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' An id of "0" marks a line not yet stored in dettpreventivi, so there is no record to
        ' update.
        If DettOrdine.CurrentRow.Cells(0).Value = "0" Then
            MsgBox("E' necessario salvare il preventivo prima di poter apportare modifiche sui dettagli", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        svuotacampidettaglio()
        ' The update and delete code find the record through this id.
        txtIDRiga.Text = DettOrdine.CurrentRow.Cells(0).Value
        txtCodArticolo.Text = Nothing
        txtDesArticolo.Text = Nothing
        txtCodArticolo.Text = DettOrdine.SelectedRows(0).Cells(1).Value.ToString
        txtDesArticolo.Text = DettOrdine.SelectedRows(0).Cells(2).Value.ToString
        cbUM.Text = DettOrdine.SelectedRows(0).Cells(3).Value.ToString
        txtMolt.Text = DettOrdine.SelectedRows(0).Cells(4).Value.ToString
        ' The text is compared with a number by implicit conversion, so any text that converts to
        ' 1 counts; a multiplier of 1 switches the checkboxes from multiplier to pack.
        If txtMolt.Text = 1.0 Then
            CheckMoltiplicatore.Checked = False
            CheckConfezione.Checked = True

        End If
        txtCF.Text = DettOrdine.SelectedRows(0).Cells(5).Value.ToString
        ' Nr is rebuilt as quantity × multiplier × pack, each cell converted implicitly; for
        ' example quantity 3, multiplier 2 and pack 6 give 36.
        txtNR.Text = DettOrdine.SelectedRows(0).Cells(6).Value.ToString * (DettOrdine.SelectedRows(0).Cells(4).Value.ToString * DettOrdine.SelectedRows(0).Cells(5).Value.ToString)
        txtPrezzo.Text = DettOrdine.SelectedRows(0).Cells(8).Value.ToString
        txtPercIva.Text = DettOrdine.SelectedRows(0).Cells(9).Value.ToString
        txtPrzNetto.Text = DettOrdine.SelectedRows(0).Cells(11).Value.ToString
        txtNoteR.Text = DettOrdine.SelectedRows(0).Cells(13).Value.ToString
        txtPercAz.Text = DettOrdine.SelectedRows(0).Cells(14).Value.ToString
        txtPercAg.Text = DettOrdine.SelectedRows(0).Cells(15).Value.ToString
        txtPercAg1.Text = DettOrdine.SelectedRows(0).Cells(16).Value.ToString
        ' An empty discount string returns here, so the quantity box, the delete button and the
        ' panel changes below are left as they were.
        If DettOrdine.SelectedRows(0).Cells(10).Value.ToString = "" Then
            Exit Sub
        End If
        ' The discount column holds up to five percentages joined by "+", in the form
        ' ModificaRigaSelezionata writes; each part goes into its own box from txtSc1 onward.
        Select Case DettOrdine.SelectedRows(0).Cells(10).Value.ToString
            Case "", "Prz. Netto"
                ' "Prz. Netto" carries no percentage, so the first box gets 0.
                If DettOrdine.SelectedRows(0).Cells(10).Value.ToString = "Prz. Netto" Then
                    txtSc1.Text = 0
                Else
                    txtSc1.Text = DettOrdine.SelectedRows(0).Cells(10).Value.ToString
                End If
            Case Else
                ' These two markers carry no percentages, so the method returns without filling
                ' the discount boxes or running the steps below.
                If DettOrdine.SelectedRows(0).Cells(10).Value.ToString = "P.Netto" Or DettOrdine.SelectedRows(0).Cells(10).Value.ToString = "OMAGGIO" Then
                    Exit Sub
                End If
                ' The number of "+" signs decides how many boxes are filled; a string with more
                ' than four signs matches no case and fills none.
                Select Case ContaSegniPiu(DettOrdine.SelectedRows(0).Cells(10).Value.ToString, "+")
                    Case 0
                        If DettOrdine.SelectedRows(0).Cells(10).Value.ToString <> "P.Netto" Then
                            txtSc1.Text = DettOrdine.SelectedRows(0).Cells(10).Value.ToString
                        Else
                            txtSc1.Text = 0
                        End If
                    Case 1
                        Dim sRighe As Integer
                        ' For "10+5" InStr gives 3, so Sc1 is Mid(1, 2) = "10" and Sc2 starts at
                        ' position 4, giving "5"; passing the full length as the count just takes
                        ' the rest of the string.
                        sRighe = InStr(DettOrdine.SelectedRows(0).Cells(10).Value.ToString, "+")
                        txtSc1.Text = Mid(DettOrdine.SelectedRows(0).Cells(10).Value.ToString, 1, sRighe - 1)
                        txtSc2.Text = Mid(DettOrdine.SelectedRows(0).Cells(10).Value.ToString, sRighe + 1, Len(DettOrdine.SelectedRows(0).Cells(10).Value.ToString))

                    Case 2
                        Dim sRighe As Integer
                        Dim stringa As String
                        ' Each later case peels one part at a time: the text before the first "+"
                        ' goes into the next box and stringa is cut to what follows it, so
                        ' "10+5+2" gives 10, then "5+2", then 5 and 2.
                        stringa = DettOrdine.SelectedRows(0).Cells(10).Value.ToString
                        sRighe = InStr(stringa, "+")
                        txtSc1.Text = Mid(stringa, 1, sRighe - 1)
                        stringa = Mid(stringa, sRighe + 1, Len(stringa))
                        sRighe = InStr(stringa, "+")
                        txtSc2.Text = Mid(stringa, 1, sRighe - 1)
                        txtSc3.Text = Mid(stringa, sRighe + 1, Len(stringa))

                    Case 3
                        Dim sRighe As Integer
                        Dim stringa As String
                        stringa = DettOrdine.SelectedRows(0).Cells(10).Value.ToString
                        sRighe = InStr(stringa, "+")
                        txtSc1.Text = Mid(stringa, 1, sRighe - 1)
                        stringa = Mid(stringa, sRighe + 1, Len(stringa))
                        sRighe = InStr(stringa, "+")
                        txtSc2.Text = Mid(stringa, 1, sRighe - 1)
                        stringa = Mid(stringa, sRighe + 1, Len(stringa))
                        sRighe = InStr(stringa, "+")
                        txtSc3.Text = Mid(stringa, 1, sRighe - 1)
                        txtSc4.Text = Mid(stringa, sRighe + 1, Len(stringa))

                    Case 4
                        Dim sRighe As Integer
                        Dim stringa As String
                        stringa = DettOrdine.SelectedRows(0).Cells(10).Value.ToString
                        sRighe = InStr(stringa, "+")
                        txtSc1.Text = Mid(stringa, 1, sRighe - 1)
                        stringa = Mid(stringa, sRighe + 1, Len(stringa))
                        sRighe = InStr(stringa, "+")
                        txtSc2.Text = Mid(stringa, 1, sRighe - 1)
                        stringa = Mid(stringa, sRighe + 1, Len(stringa))
                        sRighe = InStr(stringa, "+")
                        txtSc3.Text = Mid(stringa, 1, sRighe - 1)
                        stringa = Mid(stringa, sRighe + 1, Len(stringa))
                        sRighe = InStr(stringa, "+")
                        txtSc4.Text = Mid(stringa, 1, sRighe - 1)
                        txtSc5.Text = Mid(stringa, sRighe + 1, Len(stringa))
                End Select
        End Select
        ' The quantity is shown as stored in column 6, while txtNR holds the computed count.
        txtQnt.Text = DettOrdine.SelectedRows(0).Cells(6).Value.ToString
        cmdCan.Enabled = True
        ' Hides the lookup and history grids so the edit boxes are in view; when the variants
        ' button is showing, the insert button takes its place.
        DataGridView1.Visible = False
        ButtonChiudiGrid.Visible = False
        DettStorico.Visible = False
        ButtonChiudiGrid2.Visible = False
        txtMolt.Focus()
        If cmdVarianti.Visible = True Then
            cmdVarianti.Visible = False
            cmdIns.Visible = True
        End If

    End Sub


    Private Sub cmdCan_Click(sender As Object, e As EventArgs) Handles cmdCan.Click
        CancellaRigaSelezionata()
    End Sub

    ''' <summary>
    ''' Counts the single-character positions of stringa that equal car, walking them 1-based with
    ''' Mid. An empty string gives 0, and a car longer than one character never matches. For example
    ''' "10+5+2" with "+" gives 2.
    ''' </summary>
    Function ContaSegniPiu(ByVal stringa As String, ByVal car As String) As Integer
        Dim Lung As Integer
        Dim k As Integer
        Dim n As Integer
        k = 1
        Lung = Len(stringa)
        While k <= Lung
            If Mid(stringa, k, 1) = car Then
                n = n + 1
            End If
            k = k + 1
        End While
        Return n
    End Function
    ''' <summary>
    ''' Writes the edit boxes back to the dettpreventivi record named by txtIDRiga, mirrors them
    ''' into the current grid row, recomputes the quote totals and stores them on the preventivi
    ''' record. It relies on the double click having filled txtIDRiga and the boxes, and clears
    ''' txtIDRiga at the end.
    ''' </summary>
    Private Sub ModificaRigaSelezionata()
        Dim ScontoTot As String = Nothing
        Dim SQL As String = Nothing
        Dim SS As String = Nothing
        Dim rs As New Recordset
        Dim rs1 As New Recordset
        Dim cn As New Connection
        cn.ConnectionString = strConn
        cn.Open()
        '-----> Faccio subito l'update della tabella dettaglio
        SS = "select * from dettpreventivi where idriga=" & CLng(txtIDRiga.Text)
        ' The recordset opens dynamic with optimistic locking, and UpdateBatch below writes all
        ' pending changes. If no row matches idriga, the field writes throw.
        rs1.Open(SS, cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs1.Fields.Item("codart").Value = txtCodArticolo.Text
        rs1.Fields.Item("Descrizione").Value = txtDesArticolo.Text
        rs1.Fields.Item("um").Value = cbUM.Text
        rs1.Fields.Item("moltiplicatore").Value = txtMolt.Text
        rs1.Fields.Item("Conf").Value = txtCF.Text
        rs1.Fields.Item("Qnt").Value = txtQnt.Text
        rs1.Fields.Item("Nr").Value = txtNR.Text
        ' A hidden multiplier box counts as 1, so moltiplicatore is written a second time below
        ' and that value replaces the first.
        If txtMolt.Visible = False Then
            txtMolt.Text = 1
        End If
        rs1.Fields.Item("moltiplicatore").Value = txtMolt.Text

        ' A free-gift or goods-discount line gets its marker put in front of the notes, or used
        ' alone when the notes are empty.
        If optOmaggio.Checked Then
            If txtNoteR.Text <> "" Then
                txtNoteR.Text = "OMAGGIO - " + txtNoteR.Text
            End If
            If txtNoteR.Text = "" Then
                txtNoteR.Text = "OMAGGIO"
            End If
        Else

            If optScontoM.Checked Then
                If txtNoteR.Text <> "" Then
                    txtNoteR.Text = "SCONTO MERCE - " + txtNoteR.Text
                End If
                If txtNoteR.Text = "" Then
                    txtNoteR.Text = "SCONTO MERCE"
                End If
            Else
                txtNoteR.Text = txtNoteR.Text
            End If
        End If
        rs1.Fields.Item("dettaglio").Value = txtNoteR.Text
        ' Such lines carry no price, VAT or total, and their discount string stays unset, so it
        ' becomes 0 below.
        If optOmaggio.Checked = True Or optScontoM.Checked = True Then
            ScontoTot = Nothing
            txtPercIva.Text = 0
            txtPrezzo.Text = 0
            txtImporto.Text = 0
        Else
            ' The chain stops at the first box holding 0: Sc1=10, Sc2=5, Sc3=0 and Sc4=3 give
            ' "10+5", and Sc4 is dropped. This is the form the double click splits apart again.
            ' Each box compared here must hold text that converts to a number.
            If txtSc1.Text <> 0 Then
                ScontoTot = txtSc1.Text
                If txtSc2.Text <> 0 Then
                    ScontoTot = txtSc1.Text & "+" & txtSc2.Text
                    If txtSc3.Text <> 0 Then
                        ScontoTot = ScontoTot & "+" & txtSc3.Text
                        If txtSc4.Text <> 0 Then
                            ScontoTot = ScontoTot & "+" & txtSc4.Text
                            If txtSc5.Text <> 0 Then
                                ScontoTot = ScontoTot & "+" & txtSc5.Text
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' Nothing compares equal to "" in VB, so an unbuilt discount string is stored as 0.
        If ScontoTot = "" Then
            ScontoTot = 0
        End If
        rs1.Fields.Item("PercIva").Value = txtPercIva.Text
        rs1.Fields.Item("PrzListino").Value = txtPrezzo.Text
        rs1.Fields.Item("scontistica").Value = ScontoTot
        rs1.Fields.Item("totale").Value = txtImporto.Text


        Dim importo As Double
        Dim nr As Double
        Dim importok As Double
        Dim PrezzoNetto As Double

        ' Nr and the line total come from the text boxes by implicit conversion, so both must hold
        ' numbers.
        nr = txtNR.Text
        importok = txtImporto.Text
        importo = nr * importok


        ' The net price is the line total divided by the piece count. For example, 120 / 36 = 3.33
        ' with two decimals. A count of 0 leaves the net price at 0.
        If nr <> 0 Then PrezzoNetto = importok / nr

        ' frmtDec sets the number of decimals for the net price, both here and in grid column 11.
        rs1.Fields.Item("PrzNetto").Value = Format(PrezzoNetto, "N" & frmtDec)

        ' An empty percentage box is stored as 0.
        If txtPercAz.Text <> "" Then
            rs1.Fields.Item("PercAz").Value = txtPercAz.Text
        Else
            rs1.Fields.Item("PercAz").Value = 0
        End If
        If txtPercAg.Text <> "" Then
            rs1.Fields.Item("PercAg").Value = txtPercAg.Text
        Else
            rs1.Fields.Item("PercAg").Value = 0
        End If
        If txtPercAg1.Text <> "" Then
            rs1.Fields.Item("PercAg1").Value = txtPercAg1.Text
        Else
            rs1.Fields.Item("PercAg1").Value = 0
        End If

        '------> Confermo le modifiche
        rs1.UpdateBatch(ADODB.AffectEnum.adAffectAll)

        '-----> Rilascio Conn 2
        rs1.Close()

        '--> Aggiorno anche la datagrid con tutti i valori

        DettOrdine.CurrentRow.Cells(1).Value = txtCodArticolo.Text
        ' The grid row gets the same values written to the record, so it matches the database
        ' without a reload.
        DettOrdine.CurrentRow.Cells(2).Value = txtDesArticolo.Text
        DettOrdine.CurrentRow.Cells(3).Value = cbUM.Text
        DettOrdine.CurrentRow.Cells(4).Value = txtMolt.Text
        DettOrdine.CurrentRow.Cells(5).Value = txtCF.Text
        DettOrdine.CurrentRow.Cells(6).Value = txtQnt.Text
        DettOrdine.CurrentRow.Cells(7).Value = txtNR.Text
        DettOrdine.CurrentRow.Cells(8).Value = txtPrezzo.Text
        DettOrdine.CurrentRow.Cells(9).Value = txtPercIva.Text
        ' Column 10 gets the rebuilt discount string and column 11 the net price, formatted as
        ' stored.
        DettOrdine.CurrentRow.Cells(10).Value = ScontoTot
        DettOrdine.CurrentRow.Cells(11).Value = Format(PrezzoNetto, "N" & frmtDec)
        DettOrdine.CurrentRow.Cells(12).Value = txtImporto.Text
        DettOrdine.CurrentRow.Cells(13).Value = txtNoteR.Text
        DettOrdine.CurrentRow.Cells(14).Value = txtPercAz.Text
        DettOrdine.CurrentRow.Cells(15).Value = txtPercAg.Text
        DettOrdine.CurrentRow.Cells(16).Value = txtPercAg1.Text
        cmdIns.Enabled = True
        ' The totals are recomputed from dettpreventivi, so this has to follow the batch update
        ' above; it fills the txtTot boxes that the header update below reads.
        CalcolaTotaliOrdine()
        svuotacampidettaglio()
        txtCodArticolo.Text = Nothing
        txtDesArticolo.Text = Nothing


        ' The quote header is found through txtNumOrd. Its totals come from the boxes
        ' CalcolaTotaliOrdine just filled, and any empty box is stored as 0.
        SQL = "select * from preventivi where idordine =" & CLng(txtNumOrd.Text)
        rs.Open(SQL, cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        rs.Fields.Item("imponibile").Value = txtTotImponibile.Text
        rs.Fields.Item("iva").Value = txtTotIva.Text
        rs.Fields.Item("totaleord").Value = txtTotTotale.Text
        If txtTotNr.Text = "" Then
            rs.Fields.Item("imponibiles").Value = 0
        Else
            rs.Fields.Item("imponibiles").Value = txtTotNr.Text
        End If
        If txtTotSconto.Text = "" Then
            rs.Fields.Item("scontocassa").Value = 0
        Else
            rs.Fields.Item("scontocassa").Value = txtTotSconto.Text
        End If
        If txtTotImposte.Text = "" Then
            rs.Fields.Item("ivas").Value = 0
        Else
            rs.Fields.Item("ivas").Value = txtTotImposte.Text
        End If
        If txtTotTrasporto.Text = "" Then
            rs.Fields.Item("SpeseTrasporto").Value = 0
        Else
            rs.Fields.Item("SpeseTrasporto").Value = txtTotTrasporto.Text
        End If
        If txtIvaTrasp.Text = "" Then
            rs.Fields.Item("PercIvaST").Value = 0
        Else
            rs.Fields.Item("PercIvaST").Value = txtIvaTrasp.Text
        End If


        rs.UpdateBatch(ADODB.AffectEnum.adAffectAll)
        rs.Close()
        ' With the id cleared, another double click is needed before the next update or delete.
        txtIDRiga.Text = ""
        svuotacampidettaglio()

    End Sub

    ''' <summary>
    ''' Deletes the dettpreventivi record whose id the double click put in txtIDRiga, after a Yes/No
    ''' confirmation. It then removes the selected grid rows and recomputes the totals.
    ''' </summary>
    Private Sub CancellaRigaSelezionata()
        If txtIDRiga.Text = Nothing Then
            MsgBox("Selezionare con doppio click la riga da cancellare", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim Risposta As MsgBoxResult
        Risposta = MsgBox("Sei sicuro di cancellare la riga selezionata ?  ", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If Risposta = MsgBoxResult.No Then
            Exit Sub
        Else
            Dim sql As String = ""
            Dim ConnAdo As Connection
            Dim rs As Recordset
            ConnAdo = New ADODB.Connection()
            rs = New ADODB.Recordset()
            ConnAdo.ConnectionString = strConn
            ConnAdo.Open()
            '-----> Cancello la riga dalla tabella 
            sql = "DELETE FROM dettpreventivi WHERE idriga = " & CLng(txtIDRiga.Text)
            ConnAdo.Execute(sql)
            '-----> Ora la cancello dalla datagrid
            For Each row As DataGridViewRow In DettOrdine.Rows.Cast(Of DataGridViewRow).ToList()
                If row.Selected Then
                    DettOrdine.Rows.Remove(row)
                End If
            Next
            ' Runs after the DELETE, so the removed line no longer counts in the totals.
            CalcolaTotaliOrdine()
            svuotacampidettaglio()
            txtCodArticolo.Text = ""
            txtDesArticolo.Text = ""
            ' The row count is read after the removal.
            lblNumRigheOrdine.Text = "# Righe: " & DettOrdine.Rows.Count
            txtIDRiga.Text = ""
            MsgBox("OK - Riga Cancellata.", MsgBoxStyle.Information)
            ConnAdo.Close()
        End If
    End Sub
    ''' <summary>
    ''' Recomputes the totals of the quote in txtNumOrd from its saved lines plus transport costs
    ''' and writes them to the txtTot boxes; it does not write the preventivi record itself.
    ''' </summary>
    Public Sub CalcolaTotaliOrdine()
        '0 TotImpon +
        '1 TotIva +
        '2 TotSconto
        '3 TotImposte
        '4 Spese Trasporti +
        '5 Show Tot Ordine +
        Dim sSQL1 As String
        '-----> Creo la connessione
        Dim cn As New Connection
        Dim rs As New Recordset
        cn.ConnectionString = strConn
        cn.Open()
        Dim TOTNETTO As Double
        ' Blank transport boxes become 0 so the Double assignments below can convert them.
        If txtTotTrasporto.Text = "" Then
            txtTotTrasporto.Text = 0
        End If
        If txtIvaTrasp.Text = "" Then
            txtIvaTrasp.Text = 0
        End If
        Dim TOTIMPONIBILE As Double = 0
        Dim TOTIVA As Double = 0
        Dim TOTRIGA As Double = 0
        Dim TotTrasp As Double = 0
        Dim IvaTrasp As Double = 0
        Dim SpeseTrasp As Double = 0
        Dim qta As Double = 0
        SpeseTrasp = txtTotTrasporto.Text
        IvaTrasp = txtIvaTrasp.Text
        Try
            '-----> TotImpon
            sSQL1 = "select prznetto as tot1, nr as tot2, perciva as tot3, totale as tot from dettpreventivi where idordine = " & CLng(txtNumOrd.Text)
            ' Lines with a null prznetto are skipped. For every other line, qta adds nr, the
            ' taxable total adds totale and the VAT adds totale × perciva / 100, so a total of 120
            ' at 22 adds 26.40.
            rs.Open(sSQL1, cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            While rs.EOF = False
                If Not IsDBNull(rs.Fields(0).Value) Then
                    qta = qta + rs.Fields(1).Value
                    TOTIMPONIBILE = TOTIMPONIBILE + rs.Fields(3).Value
                    TOTIVA = TOTIVA + (rs.Fields(3).Value * rs.Fields(2).Value) / 100
                    TOTRIGA = TOTIMPONIBILE + TOTIVA
                End If
                rs.MoveNext()
            End While
            '-----> Spese Trasporti
            If lblTipoTrasporto.Text = "I" Then
                SpeseTrasp = txtTotTrasporto.Text
            End If
            If lblTipoTrasporto.Text = "P" Then
                Dim pTrasp As Double
                Dim VSpesetrasp As Double
                pTrasp = lblTipoTrasporto.Tag
                VSpesetrasp = 0
                VSpesetrasp = (TOTIMPONIBILE * pTrasp) / 100
                SpeseTrasp = VSpesetrasp
            End If
            '-----> Aggiorno i TOT DELL'ORDINE
            TOTIMPONIBILE = TOTIMPONIBILE + SpeseTrasp
            ' Transport VAT is rounded to two decimals through Format and added to TOTIVA, so
            ' Totale = Imponibile (transport included) + IVA.
            TotTrasp = (SpeseTrasp * IvaTrasp) / 100

            TotTrasp = Format(TotTrasp, "N2")
            ' qta is the sum of Nr over the lines and is shown in txtTotNr, which
            ' ModificaRigaSelezionata stores as imponibiles.
            txtTotNr.Text = qta
            TOTIVA = TOTIVA + TotTrasp
            TOTNETTO = TOTIMPONIBILE + TOTIVA
            txtTotImponibile.Text = Format(TOTIMPONIBILE, "###,##0.00")
            txtTotIva.Text = Format(TOTIVA, "###,##0.00")
            txtTotTotale.Text = Format(TOTNETTO, "###,##0.00")
            ' The transport box is rewritten with the amount used, so under "P" it shows the
            ' computed amount.
            txtTotTrasporto.Text = Format(SpeseTrasp, "###,##0.00")
            rs.Close()
            cn.Close()

            ' Button5 and cmdSalvaOrdine are enabled only when the calculation finishes; any error
            ' is shown in a message box and leaves them as they were.
            Button5.Enabled = True
            cmdSalvaOrdine.Enabled = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the quote through Salva(True) and stops if that fails. Otherwise it sets the status to
    ''' "pdf", unless EsitoStatoOrdine reports "inviat", in which case that status is kept, and then
    ''' calls PreparoDoc("pdf").
    ''' </summary>
    Private Sub cmdPDF_Click(sender As Object, e As EventArgs) Handles cmdPDF.Click

        If Salva(True) = False Then
            Exit Sub
        End If
        ' txtNumOrd is converted to Integer implicitly, so it must hold a number.
        Dim idordine As Integer = txtNumOrd.Text
        Dim stato As String
        stato = EsitoStatoOrdine(idordine)
        If stato <> "inviat" Then
            AggiornaStatoOrdine(idordine, "pdf")
        End If
        PreparoDoc("pdf")
    End Sub

End Class
