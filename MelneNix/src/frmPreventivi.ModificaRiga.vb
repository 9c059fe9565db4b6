' Lets the user edit the detail rows of a quote on the form. A double-click on a grid row copies
' its values into the edit fields and splits its "+"-joined discount chain.
' ModificaRigaSelezionata writes the edited fields back to dettPreventivi and to the grid row, and
' CancellaRigaSelezionata deletes the row. Both then call CalcolaTotaliOrdine, which rebuilds the
' order totals from the stored rows plus transport; ModificaRigaSelezionata also saves those
' totals into the preventivi header. txtIDRiga carries the row id from the double-click to the
' edit and delete routines and is cleared after each one, while Button5 applies a percent or fixed
' discount on top of freshly recalculated totals.
Imports ADODB

Imports System.IO.File
Imports System.Net.Mail


Partial Public Class frmPreventivi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The radio buttons set the discount kind: RadioButton5 treats txtSconto as a percentage and
    ''' RadioButton6 as an amount, while an empty txtSconto resets the totals. If txtSconto has text
    ''' but neither button is checked, only the recalculation runs.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        '-------------applica sconto------------------
        Dim Sconto1 As Double = 0
        Dim ScT As Double
        Dim ImportoNetto As Double = 0
        Dim ImportoIvaNetto As Double = 0
        Dim ImpScontato As Double
        Dim IvaScontata As Double


        ' Recalculating first starts from the undiscounted totals, so clicking again does not
        ' discount an already discounted figure.
        CalcolaTotaliOrdine()
        '----sconto %
        If RadioButton5.Checked = True And txtSconto.Text <> "" Then

            ImportoNetto = txtTotImponibile.Text
            ImportoIvaNetto = txtTotIva.Text

            If txtSconto.Text <> "" Then
                Sconto1 = txtSconto.Text
                ' A percentage cuts both the taxable amount and the VAT by the same rate. Example:
                ' imponibile 1000, IVA 220 and sconto 10 give discounts of 100 and 22, leaving 900
                ' and 198, total 1098.
                ImpScontato = ImportoNetto * Sconto1 / 100
                IvaScontata = ImportoIvaNetto * Sconto1 / 100

                txtTotSconto.Text = ImpScontato
                txtTotImponibile.Text = ImportoNetto - ImpScontato
                txtTotIva.Text = ImportoIvaNetto - IvaScontata

                txtTotSconto.Text = Format(ImpScontato, "N2")
                txtPercSc.Text = Format(Sconto1, "N2")
            End If
            '-----sconto euro

        ElseIf RadioButton6.Checked = True And txtSconto.Text <> "" Then

            ImportoNetto = txtTotImponibile.Text
            If txtSconto.Text <> "" Then
                ' A fixed amount comes off the taxable amount only, and the VAT box keeps its
                ' value. Example: imponibile 1000, IVA 220 and sconto 50 give 950 and 220, total
                ' 1170.
                ScT = txtSconto.Text
                txtTotImponibile.Text = ImportoNetto - ScT
                txtTotSconto.Text = Format(ScT, "N2")
            End If


            '----annulla

        ElseIf txtSconto.Text = "" Then

            ' Rebuilds the undiscounted totals and clears all discount boxes, so no earlier
            ' discount stays on screen.
            CalcolaTotaliOrdine()

            txtSconto.Text = ""
            txtTotSconto.Text = ""
            txtPercSc.Text = ""

        End If

        ' Whichever branch ran, both boxes are reformatted and the grand total is rebuilt as
        ' imponibile plus IVA from the displayed values.
        txtTotIva.Text = Format(Convert.ToDouble(txtTotIva.Text), "###,##0.00")
        txtTotImponibile.Text = Format(Convert.ToDouble(txtTotImponibile.Text), "###,##0.00")

        txtTotTotale.Text = Format(Convert.ToDouble(txtTotImponibile.Text) + Convert.ToDouble(txtTotIva.Text), "###,##0.00")
    End Sub

    ''' <summary>
    ''' Emptying the discount box unchecks both discount kinds, so a new value needs its kind chosen
    ''' again.
    ''' </summary>
    Private Sub txtSconto_TextChanged(sender As Object, e As EventArgs) Handles txtSconto.TextChanged

        If txtSconto.Text = "" Then
            RadioButton5.Checked = False
            RadioButton6.Checked = False
        End If

    End Sub


    Private Sub cbPagamento_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles cbPagamento.SelectedValueChanged
        ' While ChiusuraOrdine is True the payment id box is left unchanged.
        If ChiusuraOrdine = True Then Exit Sub
        ' SelectedIndex is -1 when nothing is selected, so SelectedValue is read only for a real
        ' item.
        If cbPagamento.SelectedIndex >= 0 Then
            txtIDPag.Text = cbPagamento.SelectedValue.ToString

        End If

    End Sub

    Private Sub cbSpedizione_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles cbSpedizione.SelectedValueChanged
        If cbSpedizione.SelectedIndex >= 0 Then
            txtIDSped.Text = cbSpedizione.SelectedValue.ToString
            ' The porto franco button appears only when the shipping text is exactly "PORTO
            ' FRANCO".
            If cbSpedizione.Text = "PORTO FRANCO" Then
                cmdPortoFranco.Visible = True
            Else
                cmdPortoFranco.Visible = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' Copies the double-clicked grid row into the detail fields for editing. The row id comes from
    ''' CurrentRow and the other values from the first selected row, using the cell layout that
    ''' ModificaRigaSelezionata writes back.
    ''' </summary>
    Private Sub DettOrdine_DoubleClick(sender As Object, e As EventArgs) Handles DettOrdine.DoubleClick
        Dim SconConCaso As String
        Dim pos As Integer

        svuotacampidettaglio()

        txtIDRiga.Text = DettOrdine.CurrentRow.Cells(0).Value

        txtCodArticolo.Text = Nothing
        txtDesArticolo.Text = Nothing

        txtCodArticolo.Text = DettOrdine.SelectedRows.Item(0).Cells(1).Value.ToString
        txtDesArticolo.Text = DettOrdine.SelectedRows.Item(0).Cells(2).Value.ToString


        cbUM.Text = DettOrdine.SelectedRows.Item(0).Cells(3).Value.ToString
        txtMolt.Text = DettOrdine.SelectedRows.Item(0).Cells(4).Value.ToString
        txtCF.Text = DettOrdine.SelectedRows.Item(0).Cells(5).Value.ToString
        txtQnt.Text = DettOrdine.SelectedRows.Item(0).Cells(6).Value.ToString
        ' Nr is recomputed as Qnt × Moltiplicatore × Conf instead of being read from cell 7.
        ' Example: Qnt 2, Molt 3 and Conf 4 give 24.
        txtNR.Text = CDbl(DettOrdine.SelectedRows.Item(0).Cells(6).Value.ToString) * (CDbl(DettOrdine.SelectedRows.Item(0).Cells(4).Value.ToString) * CDbl(DettOrdine.SelectedRows.Item(0).Cells(5).Value.ToString))
        txtPrezzo.Text = DettOrdine.SelectedRows.Item(0).Cells(8).Value.ToString
        txtPercIva.Text = DettOrdine.SelectedRows.Item(0).Cells(9).Value.ToString
        txtNoteR.Text = DettOrdine.SelectedRows.Item(0).Cells(13).Value.ToString
        txtPercAz.Text = DettOrdine.SelectedRows.Item(0).Cells(14).Value.ToString
        txtPercAg.Text = DettOrdine.SelectedRows.Item(0).Cells(15).Value.ToString
        txtPercAg1.Text = DettOrdine.SelectedRows.Item(0).Cells(16).Value.ToString
        ' With an empty discount cell everything below is skipped, so cmdCan, the secondary grid
        ' and the focus stay as they were.
        If DettOrdine.SelectedRows.Item(0).Cells(10).Value.ToString <> "" Then
            SconConCaso = DettOrdine.SelectedRows.Item(0).Cells(10).Value.ToString

            Select Case SconConCaso

                ' P.Netto and OMAGGIO rows leave the discount fields empty and return before
                ' cmdCan is enabled.
                Case "P.Netto"
                    Exit Sub

                Case "OMAGGIO"
                    Exit Sub

                Case ""
                    txtSc1.Text = SconConCaso

                Case Else

                    ' The chain is split on "+" into up to five fields, chosen by the count of
                    ' plus signs. Example: "10+5+2" has two signs and gives Sc1 10, Sc2 5, Sc3 2.
                    ' With more than four signs no field is filled, but the code after the Select
                    ' still runs.
                    Select Case ContaSegniPiu(SconConCaso, "+")

                        Case 0
                            If SconConCaso <> "P.Netto" Then
                                txtSc1.Text = SconConCaso
                            Else

                                txtSc1.Text = 0

                            End If

                        Case 1
                            ' Using Len as the length makes Mid take everything after the sign,
                            ' because Mid stops at the end of the string.
                            pos = InStr(SconConCaso, "+")
                            txtSc1.Text = Mid(SconConCaso, 1, pos - 1)
                            txtSc2.Text = Mid(SconConCaso, pos + 1, Len(SconConCaso))
                        Case 2
                            pos = InStr(SconConCaso, "+")
                            txtSc1.Text = Mid(SconConCaso, 1, pos - 1)
                            SconConCaso = Mid(SconConCaso, pos + 1, Len(SconConCaso))
                            pos = InStr(SconConCaso, "+")
                            txtSc2.Text = Mid(SconConCaso, 1, pos - 1)
                            txtSc3.Text = Mid(SconConCaso, pos + 1, Len(SconConCaso))
                        Case 3
                            pos = InStr(SconConCaso, "+")
                            txtSc1.Text = Mid(SconConCaso, 1, pos - 1)
                            SconConCaso = Mid(SconConCaso, pos + 1, Len(SconConCaso))
                            pos = InStr(SconConCaso, "+")
                            txtSc2.Text = Mid(SconConCaso, 1, pos - 1)
                            SconConCaso = Mid(SconConCaso, pos + 1, Len(SconConCaso))
                            pos = InStr(SconConCaso, "+")
                            txtSc3.Text = Mid(SconConCaso, 1, pos - 1)
                            txtSc4.Text = Mid(SconConCaso, pos + 1, Len(SconConCaso))
                        Case 4
                            pos = InStr(SconConCaso, "+")
                            txtSc1.Text = Mid(SconConCaso, 1, pos - 1)
                            SconConCaso = Mid(SconConCaso, pos + 1, Len(SconConCaso))
                            pos = InStr(SconConCaso, "+")
                            txtSc2.Text = Mid(SconConCaso, 1, pos - 1)
                            SconConCaso = Mid(SconConCaso, pos + 1, Len(SconConCaso))
                            pos = InStr(SconConCaso, "+")
                            txtSc3.Text = Mid(SconConCaso, 1, pos - 1)
                            SconConCaso = Mid(SconConCaso, pos + 1, Len(SconConCaso))
                            pos = InStr(SconConCaso, "+")
                            txtSc4.Text = Mid(SconConCaso, 1, pos - 1)
                            txtSc5.Text = Mid(SconConCaso, pos + 1, Len(SconConCaso))
                    End Select
            End Select

            cmdCan.Enabled = True

            DataGridView1.Visible = False
            ButtonChiudiGrid.Visible = False

            txtMolt.Focus()
        End If
    End Sub

    Private Sub cmdCan_Click(sender As System.Object, e As System.EventArgs) Handles cmdCan.Click
        CancellaRigaSelezionata()
    End Sub
    ''' <summary>
    ''' Compares each single character, taken with 1-based Mid, against car and counts the matches.
    ''' An empty string returns 0, and a car longer than one character never matches. Example:
    ''' "10+5+2" with "+" returns 2.
    ''' </summary>
    Public Function ContaSegniPiu(ByVal stringa As String, ByVal car As String) As Integer
        Dim k, Lung As Integer
        k = 1
        Lung = Len(stringa)
        Dim n As Integer
        While k <= Lung
            If Mid(stringa, k, 1) = car Then
                n = n + 1
            End If
            k = k + 1
        End While
        Return n

    End Function


    ''' <summary>
    ''' Overwrites the dettPreventivi row whose idriga is in txtIDRiga with the edited fields and
    ''' mirrors them into the grid's current row. It then recalculates the totals and writes them to
    ''' the preventivi header for txtNumOrd. One connection serves both recordsets, while
    ''' CalcolaTotaliOrdine opens its own.
    ''' </summary>
    Private Sub ModificaRigaSelezionata()
        Dim SconC As String = Nothing
        Dim txtSql As String = Nothing
        Dim ImportoEsteso As String = Nothing
        Dim conn As New ADODB.Connection
        Dim rec2 As New ADODB.Recordset
        Dim recDett As New ADODB.Recordset

        conn.ConnectionString = strConn
        conn.Open()


        txtSql = "select * from dettPreventivi where idriga=" & CLng(Val(txtIDRiga.Text))
        ' The selected row must exist, because the code writes its fields without checking EOF.
        recDett.Open(txtSql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        recDett.Fields("codart").Value = txtCodArticolo.Text
        recDett.Fields("Descrizione").Value = txtDesArticolo.Text
        recDett.Fields("um").Value = cbUM.Text
        recDett.Fields("moltiplicatore").Value = txtMolt.Text
        recDett.Fields("Conf").Value = txtCF.Text
        recDett.Fields("Qnt").Value = txtQnt.Text
        recDett.Fields("Nr").Value = txtNR.Text

        '-----------------------esteso------------------------------------

        If optOmaggio.Checked = True Then
            recDett.Fields("Dettaglio").Value = "OMAGGIO"
            txtNoteR.Text = "OMAGGIO"
        Else
            recDett.Fields("Dettaglio").Value = Nothing
        End If

        If optScontoM.Checked = True Then
            recDett.Fields("Dettaglio").Value = "SCONTO MERCE"
            txtNoteR.Text = "SCONTO MERCE"

        Else
            recDett.Fields("Dettaglio").Value = Nothing
        End If
        recDett.Fields("dettaglio").Value = txtNoteR.Text

        ' Free and goods-discount rows are stored with zero price, VAT and amount and no discount
        ' chain.
        If optOmaggio.Checked = True Or optScontoM.Checked = True Then
            SconC = Nothing
            txtPercIva.Text = 0
            txtPrezzo.Text = 0
            txtImporto.Text = 0
        Else

            ' The chain is built from Sc1 onward and stops at the first field equal to 0, so any
            ' later fields are dropped. Example: Sc1 10, Sc2 5, Sc3 0 and Sc4 3 give "10+5".
            If txtSc1.Text <> 0 Then
                SconC = txtSc1.Text
                If txtSc2.Text <> 0 Then
                    SconC = txtSc1.Text & "+" & txtSc2.Text
                    If txtSc3.Text <> 0 Then
                        SconC = SconC & "+" & txtSc3.Text
                        If txtSc4.Text <> 0 Then
                            SconC = SconC & "+" & txtSc4.Text
                            If txtSc5.Text <> 0 Then
                                SconC = SconC & "+" & txtSc5.Text
                            End If
                        End If
                    End If
                End If
            End If

        End If
        ' In VB a Nothing string compares equal to "", so a row without a discount is stored as
        ' "0".
        If SconC = "" Then
            SconC = 0
        End If
        recDett.Fields("PercIva").Value = txtPercIva.Text
        recDett.Fields("PrzListino").Value = txtPrezzo.Text
        recDett.Fields("scontistica").Value = SconC
        recDett.Fields("totale").Value = txtImporto.Text

        Dim rIva As Double
        Dim rNet As Double
        Dim rNR As Double
        Dim rImporto As Double

        rNR = txtNR.Text
        rImporto = txtImporto.Text

        rNet = rNR * rImporto
        ' The value written to PrzNetto is amount divided by Nr. Example: amount 120 and Nr 24
        ' give 5.000. With Nr 0 it stays 0.
        If rNR <> 0 Then rIva = rImporto / rNR

        ' The net unit price is saved as text with three decimals and group separators, the same
        ' text put in grid cell 11.
        recDett.Fields("PrzNetto").Value = Format(rIva, "###,##0.000")
        ' Empty percentage boxes are stored as 0.
        If txtPercAz.Text <> "" Then
            recDett.Fields("PercAz").Value = txtPercAz.Text
        Else
            recDett.Fields("PercAz").Value = 0
        End If
        If txtPercAg.Text <> "" Then
            recDett.Fields("PercAg").Value = txtPercAg.Text
        Else
            recDett.Fields("PercAg").Value = 0
        End If
        If txtPercAg1.Text <> "" Then
            recDett.Fields("PercAg1").Value = txtPercAg1.Text
        Else
            recDett.Fields("PercAg1").Value = 0
        End If

        ' UpdateBatch has to run before CalcolaTotaliOrdine below, because the totals are read
        ' back from dettPreventivi.
        recDett.UpdateBatch()
        recDett.Close()

        ' The cells follow the layout that DettOrdine_DoubleClick reads. Cell 7 gets Nr, and cells
        ' 11 and 12 hold the net price and amount, which the double-click does not read back.
        DettOrdine.CurrentRow.Cells(1).Value = txtCodArticolo.Text
        DettOrdine.CurrentRow.Cells(2).Value = txtDesArticolo.Text
        DettOrdine.CurrentRow.Cells(3).Value = cbUM.Text

        DettOrdine.CurrentRow.Cells(4).Value = txtMolt.Text

        DettOrdine.CurrentRow.Cells(5).Value = txtCF.Text
        DettOrdine.CurrentRow.Cells(6).Value = txtQnt.Text
        DettOrdine.CurrentRow.Cells(7).Value = txtNR.Text


        DettOrdine.CurrentRow.Cells(8).Value = txtPrezzo.Text
        DettOrdine.CurrentRow.Cells(9).Value = txtPercIva.Text
        DettOrdine.CurrentRow.Cells(10).Value = SconC
        DettOrdine.CurrentRow.Cells(11).Value = Format(rIva, "###,##0.000")
        DettOrdine.CurrentRow.Cells(12).Value = txtImporto.Text
        DettOrdine.CurrentRow.Cells(13).Value = txtNoteR.Text
        DettOrdine.CurrentRow.Cells(14).Value = txtPercAz.Text
        DettOrdine.CurrentRow.Cells(15).Value = txtPercAg.Text
        DettOrdine.CurrentRow.Cells(16).Value = txtPercAg1.Text

        cmdIns.Enabled = True
        ' The totals are rebuilt from the database, including the saved row, and come back without
        ' any discount applied by Button5. txtTotSconto is not touched and keeps its last value.
        CalcolaTotaliOrdine()
        svuotacampidettaglio()


        txtCodArticolo.Text = Nothing
        txtDesArticolo.Text = Nothing

        ' Writes the recalculated totals to the header row for txtNumOrd, storing each empty box
        ' as 0.
        txtSql = "select * from preventivi where idordine =" & CLng(Val(txtNumOrd.Text))
        rec2.Open(txtSql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        rec2.Fields("imponibile").Value = txtTotImponibile.Text
        rec2.Fields("iva").Value = txtTotIva.Text
        rec2.Fields("totaleord").Value = txtTotTotale.Text
        If txtTotNr.Text = "" Then
            rec2.Fields("imponibiles").Value = 0
        Else
            rec2.Fields("imponibiles").Value = txtTotNr.Text
        End If
        If txtTotSconto.Text = "" Then
            rec2.Fields("scontocassa").Value = 0
        Else
            rec2.Fields("scontocassa").Value = txtTotSconto.Text
        End If

        If txtTotImposte.Text = "" Then
            rec2.Fields("ivas").Value = 0
        Else
            rec2.Fields("ivas").Value = txtTotImposte.Text
        End If
        If txtTotTrasporto.Text = "" Then
            rec2.Fields("SpeseTrasporto").Value = 0
        Else
            rec2.Fields("SpeseTrasporto").Value = txtTotTrasporto.Text
        End If

        If txtIvaTrasp.Text = "" Then
            rec2.Fields("PercIvaST").Value = 0
        Else
            rec2.Fields("PercIvaST").Value = txtIvaTrasp.Text
        End If


        rec2.UpdateBatch()
        rec2.Close()
        conn.Close()

        ' With txtIDRiga cleared, a new double-click is needed before another edit or delete.
        txtIDRiga.Text = ""
        svuotacampidettaglio()
    End Sub

    ''' <summary>
    ''' Deletes the row whose id is in txtIDRiga after a Yes/No confirmation. Without a loaded id it
    ''' only shows a message.
    ''' </summary>
    Private Sub CancellaRigaSelezionata()
        Dim Risposta As MsgBoxResult
        If txtIDRiga.Text = "" Then
            MsgBox("Selezionare con doppio click la riga da cancellare", MsgBoxStyle.Critical)
        Else
            Risposta = MsgBox("Sei sicuro di cancellare la riga selezionata ?  ", MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
            If Risposta = MsgBoxResult.No Then Exit Sub

            Dim txtSql As String
            txtSql = ""
            Dim conn As New ADODB.Connection
            Dim rec As New ADODB.Recordset
            conn.ConnectionString = strConn
            conn.Open()

            ' Val turns non-numeric text into 0, so the id placed in the SQL text is numeric.
            txtSql = "DELETE FROM dettPreventivi WHERE idriga = " & CLng(Val(txtIDRiga.Text))
            conn.Execute(txtSql)
            Dim rr As DataGridViewRow
            ' ToList takes a snapshot so rows can be removed while looping. Every selected grid
            ' row is removed, not only the one deleted from the database.
            For Each rr In Me.DettOrdine.Rows.Cast(Of DataGridViewRow).ToList()
                If rr.Selected = True Then
                    DettOrdine.Rows.Remove(rr)
                End If
            Next

            ' The totals are recalculated after the DELETE, so the removed row is no longer
            ' summed.
            CalcolaTotaliOrdine()
            svuotacampidettaglio()
            txtCodArticolo.Text = ""
            txtDesArticolo.Text = ""

            lblNumRigheOrdine.Text = "# Righe: " & DettOrdine.Rows.Count
            txtIDRiga.Text = ""
            MsgBox("OK - Riga Cancellata.", MsgBoxStyle.Information)
            conn.Close()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the order totals from the dettPreventivi rows for txtNumOrd plus transport, writes
    ''' them into the total boxes and enables the discount and save buttons. Any discount shown
    ''' before is replaced.
    ''' </summary>
    Public Sub CalcolaTotaliOrdine()
        Dim conn As New ADODB.Connection
        Dim recTMP As New ADODB.Recordset

        conn.ConnectionString = strConn
        conn.Open()

        Dim txtSql As String
        Dim TotImponibile As Double = 0
        Dim TotQnt As Double = 0
        Dim TotIva As Double = 0
        Dim ImpTrasp As Double = 0
        Dim ImpTraspIvato As Double = 0
        Dim IvaTrasp As Double = 0

        ' Empty transport boxes become "0" so CDbl can convert them.
        If txtTotTrasporto.Text = "" Then txtTotTrasporto.Text = "0"
        If txtIvaTrasp.Text = "" Then txtIvaTrasp.Text = "0"
        ImpTrasp = CDbl(txtTotTrasporto.Text)
        IvaTrasp = CDbl(txtIvaTrasp.Text)


        If txtTotTrasporto.Text = "" Then txtTotTrasporto.Text = "0"

        txtSql = "select prznetto as tot1, nr as tot2, perciva as tot3 from dettPreventivi where idordine = " & CLng(Val(txtNumOrd.Text))

        recTMP.Open(txtSql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        While Not recTMP.EOF
            ' Rows with a null net price add nothing, not even their Nr.
            If Not IsDBNull(recTMP.Fields(0).Value) Then
                ' Each row adds PrzNetto × Nr to the taxable amount and that product times
                ' PercIva/100 to the VAT. Example: PrzNetto 5, Nr 24 and PercIva 22 add 120 and
                ' 26.40.
                TotImponibile = TotImponibile + recTMP.Fields(0).Value * recTMP.Fields(1).Value
                TotQnt = TotQnt + recTMP.Fields(1).Value
                TotIva = TotIva + (recTMP.Fields(0).Value * recTMP.Fields(1).Value * recTMP.Fields(2).Value / 100)
            End If
            recTMP.MoveNext()

        End While

        ' Transport counts in the taxable amount, and its VAT is rounded to two decimals through
        ' Format before being added. Example: transport 10 at 22% adds 10 and 2.20, so with the
        ' row above imponibile is 130, IVA 28.60 and total 158.60.
        TotImponibile = TotImponibile + ImpTrasp 'aggiunto 11/03/2008
        ImpTraspIvato = ImpTrasp * IvaTrasp / 100

        ImpTraspIvato = Format(ImpTraspIvato, "###,##0.00")

        ' txtTotNr gets the unformatted sum of Nr, which ModificaRigaSelezionata stores as
        ' imponibiles.
        txtTotNr.Text = TotQnt
        TotIva = TotIva + ImpTraspIvato

        txtTotImponibile.Text = Format(TotImponibile, "###,##0.00")
        txtTotIva.Text = Format(TotIva, "###,##0.00")
        txtTotTotale.Text = Format(TotImponibile + TotIva, "###,##0.00")

        txtTotTrasporto.Text = Format(ImpTrasp, "###,##0.00")
        recTMP.Close()
        conn.Close()

        Button5.Enabled = True 'sconto
        cmdSalvaOrdine.Enabled = True
    End Sub
End Class
