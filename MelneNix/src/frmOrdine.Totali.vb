' Handles the totals side of the order form: deleting a selected order line, recomputing order
' totals from the dettordini table, and the print and PDF actions. Deleting uses the line id in
' txtIDRiga, runs the DELETE, drops the matching grid row, then calls CalcolaTotaliOrdine. That
' method reads every line of the order in txtNumOrd, adds transport and its VAT, and writes the
' results back to the total boxes. Print and PDF first save through Salva(True), mark the order
' state unless it is already "inviat", then hand a type string to PreparoDoc.
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting
Imports MelneNix.Module1
Imports Microsoft.Office.Interop

Partial Public Class frmOrdine
    Inherits System.Windows.Forms.Form

#Region " Codice "

    ''' <summary>
    ''' Asks for confirmation, then deletes the line and refreshes totals, the line counter and the
    ''' detail fields. An empty txtIDRiga stops here before any database access.
    ''' </summary>
    Private Sub CancellaRigaSelezionata()

        Dim rispostacanc As MsgBoxResult
        Dim strSQL As String

        If txtIDRiga.Text = "" Then
            MsgBox("Selezionare con doppio click la riga da cancellare", MsgBoxStyle.Critical)
            Exit Sub
        End If

        rispostacanc = MsgBox("Sei sicuro di cancellare la riga selezionata ?  ", MsgBoxStyle.YesNo + _
                                                                                MsgBoxStyle.Question)
        ' A "No" answer leaves both the database and the grid unchanged.
        If rispostacanc = vbNo Then
            Exit Sub
        End If
        '
        ' costruisco la stringa SQL
        '
        strSQL = ""
        '
        Dim Cn As New ADODB.Connection
        Dim Rs As New ADODB.Recordset
        '
        Cn.ConnectionString = strConn
        Cn.Open()

        ' The ? placeholder is bound at 43 to the text of txtIDRiga as a varchar parameter of up
        ' to 255 characters.
        strSQL = "DELETE FROM dettordini WHERE idriga = ?"

        Dim Cmd As New ADODB.Command
        Cmd.ActiveConnection = Cn
        Cmd.CommandText = strSQL
        Cmd.Parameters.Append(Cmd.CreateParameter("idriga", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txtIDRiga.Text))
        Cmd.Execute()

        ' Grid rows are removed only after the database delete has run. The row removed is the
        ' deleted line's (txtIDRiga), even if another row was clicked since its double-click.
        For Each r As DataGridViewRow In DettOrdine.Rows.Cast(Of DataGridViewRow)().ToList()
            If CStr(r.Cells(0).Value) = txtIDRiga.Text Then
                DettOrdine.Rows.Remove(r)
            End If
        Next

        ' Totals are rebuilt from the database, not from the grid, so this call has to come after
        ' Execute for the deleted line to drop out of them.
        CalcolaTotaliOrdine()

        svuotacampidettaglio()
        txtCodArticolo.Text = ""
        txtDesArticolo.Text = ""
        lblNumRigheOrdine.Text = "# Righe: " & DettOrdine.Rows.Count
        ' With the id cleared, a second delete click shows the selection message until another row
        ' is double-clicked.
        txtIDRiga.Text = ""

        MsgBox("OK - Riga Cancellata.", MsgBoxStyle.Information)
        Cn.Close()

        ' A "V" in txtIDMan.Tag shows the variants button in place of the insert button; any other
        ' Tag shows insert.
        If txtIDMan.Tag = "V" Then
            cmdIns.Visible = False
            cmdVarianti.Visible = True
        Else
            cmdIns.Visible = True
            cmdVarianti.Visible = False
        End If

        '
    End Sub

    ''' <summary>
    ''' Sums the order's lines: nr into TotNr, qnt into TotQnt, totale into the taxable total, and
    ''' totale times perciva / 100 into VAT. Lines whose prznetto is null are skipped. For example,
    ''' one line with totale 100 at 22 gives taxable 100 and VAT 22 before transport.
    ''' </summary>
    Public Sub CalcolaTotaliOrdine()

        Dim Cn As New ADODB.Connection
        Dim Rs As New ADODB.Recordset
        '
        Cn.ConnectionString = strConn
        Cn.Open()
        '
        If txtTotTrasporto.Text = "" Then txtTotTrasporto.Text = 0
        If txtIvaTrasp.Text = "" Then txtIvaTrasp.Text = 0
        '
        ' imposto l'onere del trasporto ed il suo iva
        '
        Dim TotImponibile As Double = 0
        Dim TotIva As Double = 0
        Dim Tottotale As Double = 0
        Dim TotTrasporto As Double = 0
        Dim perctrasp As Double = 0
        Dim ivatrasp As Double = 0
        '
        TotTrasporto = txtTotTrasporto.Text
        perctrasp = txtIvaTrasp.Text
        '
        Dim TotNr As Double = 0
        '
        Dim TotQnt As Double = 0
        '
        Try
            '
            Dim strSQL As String = "SELECT prznetto as tot1, nr as tot2, perciva as tot3, totale as tot, qnt from dettordini where idordine = ?"
            '
            Dim Cmd As New ADODB.Command
            Cmd.ActiveConnection = Cn
            Cmd.CommandText = strSQL
            ' The order id comes from txtNumOrd, so it must be set before this runs; an id with no
            ' lines leaves every sum at 0.
            Cmd.Parameters.Append(Cmd.CreateParameter("idordine", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txtNumOrd.Text))
            '
            Rs.Open(Cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            '
            While Not Rs.EOF
                '
                If Not IsDBNull(Rs.Fields(0).Value) Then
                    '
                    ' imposto il totale delle quantita
                    '
                    TotNr += Rs.Fields(1).Value
                    '
                    TotQnt += Rs.Fields("qnt").Value
                    '
                    ' imposto il totale dell'imponibile
                    '
                    TotImponibile += Rs.Fields(3).Value
                    '
                    ' imposto il totale iva
                    '
                    TotIva += Rs.Fields(3).Value * Rs.Fields(2).Value / 100
                    '
                    ' imposto il totale ordine
                    '
                    Tottotale = TotImponibile + TotIva
                    '
                End If

                Rs.MoveNext()
            End While
            '
            If lblTipoTrasporto.Text = "I" Then
                ' Type "I" uses the typed amount as is. A type other than "I" or "P" also keeps
                ' the value read from the box at 96.
                TotTrasporto = txtTotTrasporto.Text
            End If
            '
            If lblTipoTrasporto.Text = "P" Then
                ' With type "P" the label's Tag holds a percentage of the line taxable total, e.g. 500 at
                ' 10 gives a transport charge of 50, which the box then shows. The charge is then added to the taxable
                ' total, and its VAT at perctrasp (50 at 22 gives 11.00, rounded to two decimals)
                ' to the VAT; both go into the order total.
                Dim iperc As Double = lblTipoTrasporto.Tag
                Dim elem As Double
                '
                elem = (TotImponibile * iperc) / 100
                TotTrasporto = elem

            End If
            '
            TotImponibile += TotTrasporto
            '
            ivatrasp = TotTrasporto * perctrasp / 100
            '
            ivatrasp = Format(ivatrasp, "N2")
            '
            txtTotNr.Text = TotNr
            '
            ' the transport and its VAT in the order total, as in a quote (taxable 130, VAT 28,60, total 158,60)
            TotIva += ivatrasp
            Tottotale = TotImponibile + TotIva
            '
            txtTotQnt.Text = TotQnt
            '
            txtTotImponibile.Text = Format(TotImponibile, "###,##0.00")
            ' Formats use thousands grouping and two decimals, so 1234.5 is shown as 1,234.50 with
            ' the current culture's separators.
            txtTotIva.Text = Format(TotIva, "###,##0.00")
            txtTotTotale.Text = Format(Tottotale, "###,##0.00")
            '
            txtTotTrasporto.Text = Format(TotTrasporto, "###,##0.00")
            '
            Rs.Close()
            Cn.Close()
            '
            Button5.Enabled = True
            cmdSalvaOrdine.Enabled = True
            '
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' A failed save stops the print. The order state becomes "stampa" unless EsitoStatoOrdine
    ''' reports "inviat", so an order already sent keeps its state. PreparoDoc then receives
    ''' "stampa".
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click

        Dim ok As Boolean = Salva(True)
        If ok = False Then
            Exit Sub
        End If
        '
        Dim numOrd As Integer = txtNumOrd.Text
        '
        Dim esito As String = EsitoStatoOrdine(CInt(txtNumOrd.Text))
        '
        If esito <> "inviat" Then
            AggiornaStatoOrdine(CInt(txtNumOrd.Text), "stampa")
        End If
        '
        Dim tipo As String = "stampa"
        PreparoDoc(tipo)

    End Sub

    ''' <summary>
    ''' Follows the same path as printing, with "pdf" as the state and as the document type.
    ''' </summary>
    Private Sub cmdPDF_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPDF.Click

        Dim ok As Boolean = Salva(True)
        If ok = False Then
            Exit Sub
        End If

        Dim numOrd As Integer = txtNumOrd.Text

        ' Uses the integer converted at 217 instead of converting the text again.
        Dim esito As String = EsitoStatoOrdine(numOrd)
        '
        If esito <> "inviat" Then
            AggiornaStatoOrdine(numOrd, "pdf")
        End If

        Dim tipo As String = "pdf"
        PreparoDoc(tipo)

    End Sub

#End Region


End Class
