' Saves the lines of a sales invoice or delivery note and keeps their totals up to date.
' cmdInsV_Click writes one line to the MySQL tables through ADODB, shows it in the DettFattV grid,
' calls CalcolaTotaliV, and then rewrites the document header with the totals from the text boxes.
' The first line saved for a document creates the header row and puts its id in txtIDFatV, and
' later lines reuse that id. CalcolaTotali and CalcolaTotaliV work only from grid cells, so the
' grids must hold the current lines before either is called. SvuotaCampiForm clears ids, grids and
' totals, so the next save starts a new document.
Imports System.Windows.Forms.DataVisualization.Charting
Imports ADODB
Imports Microsoft.Office.Interop

Partial Public Class frmFatture
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in three stages on one connection: it creates the header if needed, inserts or updates
    ''' the line, then rewrites the header totals. txtIDFatV and txtIDRigaV hold the state between
    ''' calls: empty means create, filled means reuse or edit.
    ''' </summary>
    Private Sub cmdInsV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInsV.Click
        Dim PerIva As Double
        Dim Importo As Double
        Dim TotIva As Double

        Dim Prz As Double
        Dim Qnt As Double
        Dim TotQnt As Double

        ' Delivery notes and sales documents need a customer or mandante id, because the header
        ' stores it as codman or codcli.
        If optDdt.Checked = True Or optVendite.Checked = True Then
            If txtIDClienteV.Text = "" Then
                MsgBox("Selezionare la Mandante oppure il Cliente.", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        ' Delivery notes may be saved with missing product fields, for example a description-only
        ' line. Every other type needs all five fields.
        If optDdt.Checked = False Then
            If txtDesArtV.Text = "" Or txtPrz.Text = "" Or txtQntV.Text = "" Or txtImportoV.Text = "" Or txtPercIvaV.Text = "" Then
                MsgBox("Inserire tutti i dati del prodotto", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        If txtImportoV.Text <> "" Then
            Importo = CDbl(txtImportoV.Text)
        Else
            Importo = 0
        End If

        If txtPercIvaV.Text = "" Then
            PerIva = 0
            txtPercIvaV.Text = 0
        Else
            PerIva = CDbl(txtPercIvaV.Text)
        End If

        ' The VAT amount is taken from the line amount, not from price times quantity. For
        ' example, an amount of 100 at 22 gives TotIva 22.
        If PerIva <> 0 Then
            TotIva = Importo * PerIva / 100
        Else
            TotIva = 0
        End If

        If txtPrz.Text <> "" Then
            Prz = CDbl(txtPrz.Text)
        Else
            Prz = 0
        End If

        If txtQntV.Text = "" Then
            Qnt = 0
        Else
            Qnt = CDbl(txtQntV.Text)
        End If
        TotQnt = TotQnt + Qnt


        Dim sSQL As String
        Dim DbC As New ADODB.Connection
        Dim RsC As New ADODB.Recordset

        ' The same connection must stay open through every LAST_INSERT_ID query. That function
        ' returns the id generated on the current connection only.
        DbC.ConnectionString = strConn
        DbC.Open()
        Try


        ' No header id yet means this is the document's first line, so the header is created here.
        If txtIDFatV.Text = "" Then
            Dim NumDoc As Long = CLng(txtNumeroV.Text)
            ' Backslashes and single quotes are doubled so the period text can sit inside a MySQL
            ' string literal.
            Dim Comp As String = Replace(Replace(cbCompetenzaV.Text, "\", "\\"), "'", "''")

            If optVendite.Checked = True Then
                sSQL = "select * from fattprov where numfat=" & NumDoc & " and datacom='" & Comp & "'"
            End If
            If optDdt.Checked = True Then
                sSQL = "select * from ddt where numfat=" & NumDoc & " and datacom='" & Comp & "'"
            End If
            RsC.Open(sSQL, DbC, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            ' A number already used in the same period stops the save. The Finally block still
            ' runs after Exit Sub.
            If Not RsC.EOF Then
                MsgBox("Numero DOCUMENTO già presente in archivio.", MsgBoxStyle.Critical)
                DbC.Close()
                Exit Sub
            End If

            RsC.Close()

            If optVendite.Checked = True Then
                sSQL = "insert into fattprov (numfat,datacom,datafat) values (" & NumDoc & ", '" & Comp & "','" & DateMySql(txtDataV.Value) & "')"
            End If
            If optDdt.Checked = True Then
                sSQL = "insert into ddt (numfat,datacom,datafat) values (" & NumDoc & ", '" & Comp & "','" & DateMySql(txtDataV.Value) & "')"
            End If

            RsC.Open(sSQL, DbC, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            ' Reads the id generated by the header insert just above and keeps it in txtIDFatV.
            ' Later lines of the same document then attach to it.
            sSQL = "Select LAST_INSERT_ID()"
            RsC.Open(sSQL, DbC, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            txtIDFatV.Text = RsC.Fields(0).Value
            RsC.Close()
            ' The number is locked once the header row exists, so it cannot drift from the stored
            ' numfat.
            txtNumeroV.Enabled = False
        End If


        ' An empty line id means a new detail record is added. Otherwise the existing record with
        ' that idriga is opened and overwritten.
        If txtIDRigaV.Text = "" Then
            If optVendite.Checked Then
                sSQL = "select * from dettfattprov"
            End If
            If optDdt.Checked Then
                sSQL = "select * from dettddt"
            End If
            RsC.Open(sSQL, DbC, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            RsC.AddNew()
        Else
            If optVendite.Checked Then
                sSQL = "select * from dettfattprov where idriga=" & CLng(txtIDRigaV.Text)
            End If
            If optDdt.Checked Then
                sSQL = "select * from dettddt where idriga=" & CLng(txtIDRigaV.Text)
            End If
            RsC.Open(sSQL, DbC, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        End If

        RsC.Fields("idfat").Value = txtIDFatV.Text
        RsC.Fields("codart").Value = txtCodArticolo.Text
        RsC.Fields("Descrizione").Value = txtDesArtV.Text

        ' A missing quantity is stored as 1 for a coded article and as 0 for a free-text line.
        If txtQntV.Text <> "" Then
            RsC.Fields("qnt").Value = txtQntV.Text
        Else
            If txtCodArticolo.Text = "" Then
                RsC.Fields("qnt").Value = 0
            Else
                RsC.Fields("qnt").Value = 1
            End If

        End If

        If txtPrz.Text <> "" Then
            RsC.Fields("prezzo").Value = txtPrz.Text
        Else
            RsC.Fields("prezzo").Value = 0
        End If

        RsC.Fields("importo").Value = Importo
        RsC.Fields("Iva").Value = TotIva
        RsC.Fields("PercIva").Value = txtPercIvaV.Text
        RsC.UpdateBatch(AffectEnum.adAffectAll)

        RsC.MoveNext()

        RsC.Close()

        Dim IDR As Integer
        IDR = 0
        ' For a new line, the generated idriga becomes the hidden first grid cell. An edited line
        ' keeps its existing id.
        If txtIDRigaV.Text = "" Then
            sSQL = "Select LAST_INSERT_ID()"
            RsC.Open(sSQL, DbC, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            IDR = RsC.Fields(0).Value
            RsC.Close()
        Else
            IDR = CInt(txtIDRigaV.Text)
        End If


        Dim Ind As Integer
        ' By default the line is appended at the end of the grid.
        Ind = DettFattV.Rows.Count

        ' When editing, the selected grid row is removed and the updated line is inserted at the
        ' same index. This keeps the row order.
        If txtIDRigaV.Text <> "" Then
            For Each r As DataGridViewRow In DettFattV.Rows.Cast(Of DataGridViewRow).ToList()
                If r.Selected = True Then
                    Ind = r.Index
                    DettFattV.Rows.Remove(r)
                End If
            Next
        End If

        ' A zero quantity, including an empty box, gives a row with blank numeric cells.
        ' CalcolaTotaliV skips blank cells, so such rows add nothing to the totals.
        If Qnt = 0 Then
            DettFattV.Rows.Insert(Ind, New String() {IDR, txtCodArticolo.Text, txtDesArtV.Text, "", "", "", "", ""})
        Else
            DettFattV.Rows.Insert(Ind, New String() {IDR, txtCodArticolo.Text, txtDesArtV.Text, Format(Prz, "##,#0.00"), Format(Qnt, "##,##.00"), Format(Importo, "##,#0.00"), Format(TotIva, "##,#0.00"), txtPercIvaV.Text})
        End If

        ' Totals must be recalculated from the grid before the header is rewritten, because the
        ' header copies them from the total text boxes.
        CalcolaTotaliV()

        If optVendite.Checked Then
            sSQL = "SELECT * FROM fattprov WHERE IDFat = " & CLng(txtIDFatV.Text)
        End If
        If optDdt.Checked Then
            sSQL = "SELECT * FROM ddt WHERE IDFat = " & CLng(txtIDFatV.Text)
        End If
        ' The whole header is rewritten on every line save. Its totals therefore always match the
        ' grid after this point.
        RsC.Open(sSQL, DbC, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        RsC.Fields("NumFat").Value = txtNumeroV.Text
        RsC.Fields("datacom").Value = cbCompetenzaV.Text
        RsC.Fields("DataFat").Value = txtDataV.Text
        RsC.Fields("TotImp").Value = txtTotImponibileV.Text
        RsC.Fields("TotIva").Value = txtTotIvaV.Text
        If optVendite.Checked Then
            RsC.Fields("causale").Value = "VENDITA"
        End If
        If optDdt.Checked Then
            RsC.Fields("causale").Value = "DDT"
        End If
        RsC.Fields("TotFat").Value = txtTotTotaleV.Text
        RsC.Fields("Notes").Value = txtNoteFattV.Text
        If optVendite.Checked Then
            RsC.Fields("codcli").Value = txtIDClienteV.Text
        End If
        If optDdt.Checked Then
            RsC.Fields("codman").Value = txtIDClienteV.Text
        End If
        If txtIDPag.Text <> "" Then
            RsC.Fields("idpag").Value = txtIDPag.Text
        End If

        RsC.UpdateBatch(AffectEnum.adAffectAll)

        ' Clearing txtIDRigaV returns the next save to insert mode.
        txtCodArticolo.Text = ""
        txtDesArtV.Text = ""
        txtPrz.Text = ""
        txtQntV.Text = ""
        txtPercIvaV.Text = ""
        txtImportoV.Text = ""
        txtIDRigaV.Text = ""
        txtCodArticolo.Focus()

        cmdSalva.Enabled = True
        cmdStampa.Enabled = True
        cmdAnnulla.Enabled = False
        cmdElimina.Enabled = True
        cmdFattEl.Enabled = True
        cmdInvia.Enabled = True
        cmdPDF.Enabled = True
        Finally
            ' Closes the recordset and connection whether the save finished, exited early or
            ' threw.
            If RsC.State = ObjectStateEnum.adStateOpen Then RsC.Close()
            If DbC.State = ObjectStateEnum.adStateOpen Then DbC.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Computes the commission-invoice totals from the DettFatt grid. Taxable amount and VAT are
    ''' read from cells 2 and 3, then the Enasarco contribution and the withholding are subtracted.
    ''' </summary>
    Private Sub CalcolaTotali()
        Dim ValImp As Double
        Dim ValIva As Double
        Dim ValIvato As Double
        Dim ValEna As Double
        Dim ValRit As Double
        Dim I As Integer
        Dim PerA As Double
        Dim PerE As Double
        Dim ImpEna As Double
        Dim ValTotEna As Double
        Dim ValTotRit As Double
        Dim ValPerFC As Double
        Dim ImpPerFC As Double
        Dim ValTot As Double

        Dim Ritenuta As Double
        Dim MaxEnasarco As Double
        Dim PRit As Integer
        Dim Div As Integer

        ValTotRit = 0
        ValEna = 0
        ValRit = 0
        Ritenuta = CDbl(Label18.Text)

        ValPerFC = CDbl(txtValEnasarco.Text)

        PerA = 0
        PerE = 0
        ImpEna = 0


        For I = 0 To DettFatt.Rows.Count - 1
            ValImp = ValImp + CDbl(DettFatt.Rows(I).Cells(2).Value.ToString)
            ValIva = ValIva + CDbl(DettFatt.Rows(I).Cells(3).Value.ToString)
        Next
        ValIvato = ValImp + ValIva


        ' Label18 is used as the Enasarco ceiling, and txtValEnasarco as the amount already
        ' accumulated towards it.
        PerE = CDbl(txtPEna.Text)
        ImpEna = ValImp * PerE / 100
        MaxEnasarco = CDbl(Label18.Text)

        ValPerFC = CDbl(txtValEnasarco.Text)

        If ImpEna + ValPerFC < MaxEnasarco Then
            ValEna = ImpEna
        End If

        ' Only the room left under the ceiling is charged. Example: taxable 1000 at 8% gives 80;
        ' with ceiling 500 and 450 already used, 530 exceeds 500, so ImpEna becomes 50. A sum
        ' exactly equal to the ceiling leaves ImpEna unchanged.
        If ImpEna + ValPerFC > MaxEnasarco Then
            ImpEna = MaxEnasarco - ValPerFC
            If ImpEna = 0 Then
                ValEna = MaxEnasarco
            End If
            If ImpEna > 0 Then
                ValEna = ImpEna
            End If

        End If

        ' The shown contribution and the total both use ImpEna after capping; past the ceiling
        ' (negative remainder) nothing more is charged, as in cmdIns.
        ValTotEna = Math.Max(ImpEna, 0)

        '----Per RITENUTA
        PRit = 0
        Div = 1
        ValTotRit = 0

        ' An empty share percentage falls back to the value in txtPRitS.
        If txtPercSuRit.Text = "" Then
            txtPercSuRit.Text = txtPRitS.Text
        End If


        PRit = CInt(txtPercSuRit.Text)

        ' The share of the taxable amount subject to withholding becomes a divisor: 50 gives 2, 20
        ' gives 5, and 100 or any other value gives 1.
        If PRit = 50 Then
            Div = 2
        End If
        If PRit = 20 Then
            Div = 5
        End If
        If PRit = 100 Then
            Div = 1
        End If

        ' Example: taxable 1000, share 50 and rate 23 give 500 * 23 / 100 = 115 withheld.
        ImpPerFC = ValImp / Div
        PerA = CDbl(txtPRit.Text)
        ValTotRit = ImpPerFC * PerA / 100

        ' Example: 1000 taxable + 220 VAT - 115 withholding - 50 Enasarco = 1055 total.
        ValTot = ValImp + ValIva
        ValTot = ValTot - ValTotRit - ValTotEna


        txtTotImponibile.Text = Format(ValImp, "##,#0.00")
        txtTotIva.Text = Format(ValIva, "##,#0.00")
        txtTotIvato.Text = Format(ValIvato, "##,#0.00")
        txtTotEna.Text = Format(ValTotEna, "##,#0.00")
        txtTotRit.Text = Format(ValTotRit, "##,#0.00")
        txtTotTotale.Text = Format(ValTot, "##,#0.00")


    End Sub

    ''' <summary>
    ''' Sums amount (cell 5), VAT (cell 6) and quantity (cell 4) over DettFattV. An empty grid gives
    ''' zero everywhere.
    ''' </summary>
    Private Sub CalcolaTotaliV()
        Dim ValImp As Double
        Dim ValIva As Double
        Dim ValTot As Double
        Dim TotQnt As Double
        Dim I As Integer

        For I = 0 To DettFattV.Rows.Count - 1
            ' Blank cells come from the zero-quantity rows added by cmdInsV_Click. They are
            ' skipped because CDbl of an empty string would throw.
            If DettFattV.Rows(I).Cells(5).Value.ToString <> "" Then
                ValImp = ValImp + CDbl(DettFattV.Rows(I).Cells(5).Value.ToString)
            End If

            If DettFattV.Rows(I).Cells(6).Value.ToString <> "" Then
                ValIva = ValIva + CDbl(DettFattV.Rows(I).Cells(6).Value.ToString)
            End If

            If DettFattV.Rows(I).Cells(4).Value.ToString <> "" Then
                TotQnt = TotQnt + CDbl(DettFattV.Rows(I).Cells(4).Value.ToString)
            End If

            ' Runs on every pass, so after the loop ValTot equals the sum of all amounts and VAT.
            ValTot = ValImp + ValIva

        Next

        txtTotImponibileV.Text = Format(ValImp, "##,#0.00")
        txtTotIvaV.Text = Format(ValIva, "##,#0.00")
        txtTotTotaleV.Text = Format(ValTot, "##,#0.00")
        txtTotQnt.Text = Format(TotQnt, "##,##")

    End Sub

    ''' <summary>
    ''' Resets both entry panels, both grids and all totals. Clearing txtIDFatV means the next
    ''' cmdInsV_Click creates a new header instead of adding to the previous document.
    ''' </summary>
    Private Sub SvuotaCampiForm()

        cbPagamento.SelectedValue = -1
        cbPagamento.Text = ""
        cbMandante.SelectedValue = -1
        cbMandante.Text = ""
        cbCliente.SelectedValue = -1
        cbCliente.Text = ""
        cbMandanteD.SelectedValue = -1
        cbMandanteD.Text = ""
        txtPrz.Text = ""
        txtQntV.Text = ""
        txtPercIvaV.Text = ""
        txtDesArticolo.Text = ""
        txtImporto.Text = ""
        txtCodArticolo.Text = ""
        txtDesArtV.Text = ""
        txtImportoV.Text = ""
        opt1.Checked = False
        opt2.Checked = False
        lblEnasarco.Visible = False
        DettFatt.Rows.Clear()
        DettFattV.Rows.Clear()
        txtTotImponibile.Text = ""
        txtTotIva.Text = ""
        txtTotEna.Text = ""
        txtTotRit.Text = ""
        txtTotTotale.Text = ""
        txtTotIvato.Text = ""
        txtTotQnt.Text = ""
        txtNoteFatt.Text = ""
        txtIDFat.Text = ""

        cbPagamentoV.SelectedValue = -1
        cbPagamentoV.Text = ""
        txtDesArtV.Text = ""
        txtImportoV.Text = ""
        txtTotImponibileV.Text = ""
        txtTotIvaV.Text = ""
        txtValEnasarco.Text = ""
        txtTotTotaleV.Text = ""
        txtNoteFattV.Text = ""
        txtIDFatV.Text = ""
        txtIDPag.Text = ""
        ' The document-type options are enabled again so a new document can choose its type.
        optVendite.Enabled = True
        optProvvigioni.Enabled = True
        OptTutte.Enabled = True
        optDdt.Enabled = True

    End Sub

End Class
