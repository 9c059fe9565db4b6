' Loads, edits and deletes the detail rows of an invoice form, and manages its instalments.
' Double-clicking a DettOrdine row copies its cells into the edit fields, and ContaSegniPiu splits
' the row's discount string into up to five discount boxes. CancellaRigaSelezionata deletes by the
' txtIDRiga value that the double-click sets, so it needs that click first. Instalments go from
' the partite table into Lista through TrovaDateERateInPartitario, are edited by hand in Lista,
' and are checked by CalcolaTotaleLista against txtTotTotale, which can rebuild them through
' CalcolaDateERate and CalcolaScadenze. Other handlers open helper forms and copy header values
' into them, while AzioneCorrente records whether the document is new or being modified.
Imports System.Drawing.Printing

Imports ADODB
Imports System.Math

Partial Public Class frmFattureM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' New String(27, 1) uses inclusive upper bounds, so this allocates 28 rows by 2 columns.
    ''' </summary>
    Private m_arCharset As String(,) = New String(27, 1) {}
    Private m_arAttachment As ArrayList = New ArrayList()
    Private m_bcancel As Boolean = False
    Private m_eventtick As Long = 0
    ''' <summary>
    ''' Set to "nuovo" by cmdNuovoOrd_Click and to "modifica" by cmdModificaOrdine_Click.
    ''' </summary>
    Public AzioneCorrente As String = ""
    Public ImportoOld As Double = 0
    Public IvaOld As Double = 0
    Public TotaleOld As Double = 0
    Public TotNr As Double = 0
    Public TotIva As Double = 0
    Public TotImponibile As Double = 0
    Public TotTotale As Double = 0
    Public TotImposta As Double = 0
    Public TotSconto As Double = 0
    Public TotTrasporto As Double = 0
    Public FiltraNumeri As New CKeyFilterPunto()
    Public ChiusuraOrdine As Boolean = False

    ''' <summary>
    ''' The size is assigned after InitializeComponent, so these values replace whatever size the
    ''' designer set.
    ''' </summary>
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Inserire istruzioni di inizializzazione aggiuntive.
        Me.Height = 635
        Me.Width = 1226

    End Sub

    ''' <summary>
    ''' The column layout read here is 0 id, 1 code, 2 description, 3 unit, 4 CF, 5 NR, 6 price, 7
    ''' VAT %, 8 discount string, 10 amount and 11 to 13 percentages; column 9 is not read.
    ''' </summary>
    Private Sub DettOrdine_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DettOrdine.DoubleClick

        svuotacampidettaglio()
        txtIDRiga.Text = DettOrdine.CurrentRow.Cells(0).Value
        txtCodArticolo.Text = Nothing
        txtDesArticolo.Text = Nothing

        txtCodArticolo.Text = DettOrdine.SelectedRows(0).Cells(1).Value.ToString
        txtDesArticolo.Text = DettOrdine.SelectedRows(0).Cells(2).Value.ToString
        cbUM.Text = DettOrdine.SelectedRows(0).Cells(3).Value.ToString
        txtCF.Text = DettOrdine.SelectedRows(0).Cells(4).Value.ToString
        ' The quantity is derived rather than stored: with NR 24 and CF 6 the box shows 4.
        txtQnt.Text = DettOrdine.SelectedRows(0).Cells(5).Value / DettOrdine.SelectedRows(0).Cells(4).Value
        txtNR.Text = DettOrdine.SelectedRows(0).Cells(5).Value.ToString
        txtPrezzo.Text = DettOrdine.SelectedRows(0).Cells(6).Value.ToString
        txtPercIva.Text = DettOrdine.SelectedRows(0).Cells(7).Value.ToString
        txtImporto.Text = DettOrdine.SelectedRows(0).Cells(10).Value.ToString
        txtPercAz.Text = DettOrdine.SelectedRows(0).Cells(11).Value.ToString
        txtPercAg.Text = DettOrdine.SelectedRows(0).Cells(12).Value.ToString
        txtPercAg1.Text = DettOrdine.SelectedRows(0).Cells(13).Value.ToString

        Dim Stringa As String
        Dim Q As Integer

        ' "Prz. Netto" writes 0 into the first discount box. An empty string, "P.Netto" or
        ' "OMAGGIO" leave the handler early, so for those rows cmdCan.Enabled is not set at the
        ' end.
        If DettOrdine.SelectedRows(0).Cells(8).Value.ToString = "Prz. Netto" Then
            Stringa = 0
            txtSc1.Text = Stringa
        Else
            If DettOrdine.SelectedRows(0).Cells(8).Value.ToString = "" Then
                Exit Sub
            End If
            Stringa = DettOrdine.SelectedRows(0).Cells(8).Value.ToString
            If Stringa <> "" Then
                If Stringa = "P.Netto" Or Stringa = "OMAGGIO" Then
                    Exit Sub
                End If

                ' The number of '+' signs picks how many boxes are filled: n signs give n+1 parts
                ' in txtSc1 onward. For example, "10+5+3" counts 2 and fills txtSc1=10, txtSc2=5
                ' and txtSc3=3. Five or more signs match no Case, so no discount box is written.
                Select Case ContaSegniPiu(Stringa, "+")

                    Case 0
                        '1 solo sconto
                        If Stringa <> "P.Netto" Then
                            txtSc1.Text = Stringa
                        Else
                            txtSc1.Text = 0
                        End If


                    Case 1
                        '1 sconto + 1 maggiorazione
                        Q = InStr(Stringa, "+")
                        txtSc1.Text = Mid(Stringa, 1, Q - 1)
                        txtSc2.Text = Mid(Stringa, Q + 1, Len(Stringa))

                    Case 2
                        '2 sconti + 1 maggiorazione
                        Q = InStr(Stringa, "+")
                        txtSc1.Text = Mid(Stringa, 1, Q - 1)
                        ' Each later case cuts the consumed prefix off Stringa and searches again,
                        ' peeling one part off per sign until the last part takes the remainder.
                        Stringa = Mid(Stringa, Q + 1, Len(Stringa))
                        Q = InStr(Stringa, "+")
                        txtSc2.Text = Mid(Stringa, 1, Q - 1)
                        txtSc3.Text = Mid(Stringa, Q + 1, Len(Stringa))

                    Case 3
                        '3 sconti + 1 maggiorazione
                        Q = InStr(Stringa, "+")
                        txtSc1.Text = Mid(Stringa, 1, Q - 1)
                        Stringa = Mid(Stringa, Q + 1, Len(Stringa))
                        Q = InStr(Stringa, "+")
                        txtSc2.Text = Mid(Stringa, 1, Q - 1)
                        Stringa = Mid(Stringa, Q + 1, Len(Stringa))
                        Q = InStr(Stringa, "+")
                        txtSc3.Text = Mid(Stringa, 1, Q - 1)
                        txtSc4.Text = Mid(Stringa, Q + 1, Len(Stringa))

                    Case 4
                        '4 sconti + 1 maggiorazione
                        Q = InStr(Stringa, "+")
                        txtSc1.Text = Mid(Stringa, 1, Q - 1)
                        Stringa = Mid(Stringa, Q + 1, Len(Stringa))
                        Q = InStr(Stringa, "+")
                        txtSc2.Text = Mid(Stringa, 1, Q - 1)
                        Stringa = Mid(Stringa, Q + 1, Len(Stringa))
                        Q = InStr(Stringa, "+")
                        txtSc3.Text = Mid(Stringa, 1, Q - 1)
                        Stringa = Mid(Stringa, Q + 1, Len(Stringa))
                        Q = InStr(Stringa, "+")
                        txtSc4.Text = Mid(Stringa, 1, Q - 1)
                        txtSc5.Text = Mid(Stringa, Q + 1, Len(Stringa))

                End Select
            Else
                txtSc1.Text = Stringa
            End If
        End If

        cmdCan.Enabled = True

    End Sub

    ''' <summary>
    ''' Scans the string one character at a time with 1-based Mid and counts exact matches of car.
    ''' An empty string returns 0, and a car longer than one character can never match.
    ''' </summary>
    Function ContaSegniPiu(ByVal stringa As String, ByVal car As String) As Integer

        Dim i As Integer = 1
        Dim n As Integer
        Dim pText As String
        Dim m As Integer = 0

        pText = stringa
        n = Len(pText)
        Do While i <= n
            If Mid(pText, i, 1) = car Then
                m = m + 1            'count occurrences
            End If
            i = i + 1
        Loop

        Return m

    End Function

    ''' <summary>
    ''' Show is non-modal and returns at once, so the properties assigned after it still reach the
    ''' open transport form. Documento = Me gives that form a reference back to this invoice.
    ''' </summary>
    Private Sub Trasporti_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Trasporti.Click

        Dim frmTras As frmTrasporti
        frmTras = New frmTrasporti()
        frmTras.Show()
        frmTras.Provenienza = "F"
        frmTras.Documento = Me
        frmTras.BringToFront()
        frmTras.cbMandante.Text = cbMandante.Text
        frmTras.txtIDMandante.Text = txtIDMan.Text
        frmTras.CaricaElencoTrasporti(0)
        frmTras.cmdApplica.Enabled = True
        frmTras.GroupBox3.Visible = True
        ' ImponibileOrdine is updated only when the taxable total is filled; otherwise it keeps
        ' whatever value it held before.
        If txtTotImponibile.Text <> "" Then
            ImponibileOrdine = txtTotImponibile.Text
        End If

    End Sub

    ''' <summary>
    ''' The destination list is loaded for the current client id. An existing destination is shown
    ''' only when txtIDDest already holds one.
    ''' </summary>
    Private Sub Destinazioni_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Destinazioni.Click
        ' apri form destinazioni
        Dim GD As frmDestinazioni
        GD = New frmDestinazioni()
        GD.Show()
        GD.BringToFront()
        GD.txtIDMan.Text = txtIDMan.Text
        GD.cbMandante.Text = cbMandante.Text
        'inserita visualizzaz codice cliente
        GD.txtIDCliente.Text = txtIDCli.Text
        GD.cbCliente.Text = cbCliente.Text
        GD.CaricaElencoDestinazioni(txtIDCli.Text)
        GD.cmdApplica.Enabled = True
        If txtIDDest.Text <> "" Then
            GD.VisualizzaDati(txtIDDest.Text)
        End If
    End Sub

    ''' <summary>
    ''' Column 1 holds instalment amounts and column 2 due dates, matching the layout that
    ''' TrovaDateERateInPartitario writes. A non-numeric or non-date entry is blanked, while an
    ''' empty entry only produces a warning and stays empty.
    ''' </summary>
    Private Sub Lista_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Lista.CellEndEdit
        If e.ColumnIndex = 1 Then
            If Me.Lista.Rows(e.RowIndex).Cells(1).Value = "" Then
                MsgBox("L'importo non può essere vuoto", MsgBoxStyle.Critical)
            ElseIf Not IsNumeric(Me.Lista.Rows(e.RowIndex).Cells(1).Value) Then
                MsgBox("Importo non valido", MsgBoxStyle.Critical)
                Me.Lista.Rows(e.RowIndex).Cells(1).Value = ""
            Else
                Me.Lista.Rows(e.RowIndex).Cells(1).Value = Me.Lista.Rows(e.RowIndex).Cells(1).Value
                MsgBox("ATTENZIONE ! - L' importo inserito ha effetto immediato. Non devi premere il pulsante 'Ricalcota Totale e Scadenze' ma solo il pulsante 'Salva'", MsgBoxStyle.Information)
            End If
        End If
        If e.ColumnIndex = 2 Then
            If Me.Lista.Rows(e.RowIndex).Cells(2).Value = "" Then
                MsgBox("La data non può essere vuota", MsgBoxStyle.Critical)
            ElseIf Not IsDate(Me.Lista.Rows(e.RowIndex).Cells(2).Value) Then
                MsgBox("Data non valida", MsgBoxStyle.Critical)
                Me.Lista.Rows(e.RowIndex).Cells(2).Value = ""
            Else
                Me.Lista.Rows(e.RowIndex).Cells(2).Value = Me.Lista.Rows(e.RowIndex).Cells(2).Value
                MsgBox("ATTENZIONE ! - La data inserita ha effetto immediato. Non devi premere il pulsante 'Ricalcota Totale e Scadenze' ma solo il pulsante 'Salva'", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlocks the total fields for manual correction and sets the action to "modifica".
    ''' </summary>
    Private Sub cmdModificaOrdine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModificaOrdine.Click

        cmdModificaOrdine.Enabled = False
        cmdSalvaOrdine.Enabled = True
        txtTotTrasporto.Enabled = True
        txtTotImponibile.ReadOnly = False
        txtTotIva.ReadOnly = False
        txtTotTotale.ReadOnly = False
        txtNettoMerce.ReadOnly = False
        txtTotSconto.ReadOnly = False

        AzioneCorrente = "modifica"
        FormAttivo = "FattureM"

    End Sub

    ''' <summary>
    ''' The "?" placeholders in ADODB are positional, so the parameters must be appended in exactly
    ''' the SQL order: codman, codcli, numfat, datafat, tipodoc. Each VarChar size is its text
    ''' length plus one.
    ''' </summary>
    Sub TrovaDateERateInPartitario(ByVal DataDoc As String, ByVal NumDoc As String, ByVal CodMan As Integer, ByVal CodCli As Integer, ByVal TipoDoc As String)

        Dim strSql As String
        Dim cn As ADODB.Connection
        Dim cm As ADODB.Command
        Dim rs As ADODB.Recordset
        Dim pp As ADODB.Parameter
        Dim RS1 As ADODB.Recordset
        Dim DataFat As String

        cn = New ADODB.Connection
        rs = New ADODB.Recordset
        cn.ConnectionString = strConn
        cn.Open()
        Try

        ' The document date is converted by DateMySql before binding, because the datafat
        ' parameter is compared against the stored value as text.
        DataFat = DateMySql(DataDoc)
        cm = New ADODB.Command
        cm.ActiveConnection = cn
        pp = cm.CreateParameter("codman", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, , CodMan)
        cm.Parameters.Append(pp)
        pp = cm.CreateParameter("codcli", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, , CodCli)
        cm.Parameters.Append(pp)
        pp = cm.CreateParameter("numfat", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(NumDoc) + 1, NumDoc)
        cm.Parameters.Append(pp)
        pp = cm.CreateParameter("datafat", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(DataFat) + 1, DataFat)
        cm.Parameters.Append(pp)
        pp = cm.CreateParameter("tipodoc", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(TipoDoc) + 1, TipoDoc)
        cm.Parameters.Append(pp)

        strSql = "select * from partite where attivo='A' and codman=? AND codcli=? AND numfat=? AND datafat=? AND tipodoc=?"
        cm.CommandText = strSql
        rs.Open(cm, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' Rows flagged attivo='A' are preferred. Only when none exist is the same command run
        ' again without that filter, reusing the parameters already appended.
        If rs.EOF Then
            rs.Close()
            strSql = "select * from partite where codman=? AND codcli=? AND numfat=? AND datafat=? AND tipodoc=?"
            cm.CommandText = strSql
            rs.Open(cm, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        End If

        Dim Importo As Double
        Dim Sconto As Double
        Dim SommaSC As Double
        Dim TotaleRate As Double
        Dim imposta As Double
        Dim scadenza As String


        ' Lista is emptied before the loop, so it ends up holding only this document's
        ' instalments.
        Lista.Rows.Clear()

        While rs.EOF = False

            ' Rows with a null due date are skipped, and a null amount becomes 0. Insert(0, ...)
            ' puts each row first, so Lista ends in the reverse of recordset order.
            If Not IsDBNull(rs.Fields("datasca").Value) Then

                scadenza = rs.Fields("datasca").Value
                Importo = 0
                If Not IsDBNull(rs.Fields("importo").Value) Then
                    Importo = rs.Fields("importo").Value
                End If

                Lista.Rows.Insert(0, (New String() {rs.Fields("idriga").Value, Format(Importo, "N2"), scadenza}))
            End If

            rs.MoveNext()

        End While

        NB.Text = "Numero rate: " & Lista.Rows.Count
        Finally
            ' The recordset is closed only if still open, so closing works whether or not the
            ' queries ran.
            If rs.State <> ObjectStateEnum.adStateClosed Then rs.Close()
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Only the first two characters of the document type combo are used as tipodoc (e.g. "FA").
    ''' txtIDMan and txtIDCli are converted implicitly to Integer, so they must hold numbers.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        'trovo nel partitario il numero di rate e le rispettive scadenze e importi CON e SENZA senno di POI ed isolo tale valore nella DataGrid Lista

        TrovaDateERateInPartitario(txtDataOrd.Text, txtNumOrdMan.Text, txtIDMan.Text, txtIDCli.Text, Mid(cbTipoDoc.Text, 1, 2))

    End Sub

    Private Sub cmdCan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCan.Click
        CancellaRigaSelezionata()
    End Sub


    ''' <summary>
    ''' Requires a row loaded by double-click, since txtIDRiga is the key used for the DELETE. The
    ''' database row is removed first, then the grid, then totals are recomputed from the remaining
    ''' grid rows.
    ''' </summary>
    Private Sub CancellaRigaSelezionata()

        Dim cn As ADODB.Connection
        Dim cm As ADODB.Command
        Dim rs As ADODB.Recordset
        Dim row As DataGridViewRow
        Dim R As MsgBoxResult
        Dim Stringa As String

        If txtIDRiga.Text = "" Then
            MsgBox("Selezionare con doppio click la riga da cancellare", MsgBoxStyle.Critical)
            Exit Sub
        Else
            R = MsgBox("Sei sicuro di cancellare la riga selezionata ?  ", vbQuestion + vbYesNo)
            If R = MsgBoxResult.No Then Exit Sub
        End If

        Stringa = ""
        cn = New ADODB.Connection
        rs = New ADODB.Recordset
        cn.ConnectionString = strConn
        cn.Open()

        Stringa = "DELETE FROM dettfatture WHERE df_idriga = ?"
        cm = New ADODB.Command
        cm.ActiveConnection = cn
        cm.CommandText = Stringa
        cm.Parameters.Append(cm.CreateParameter("df_idriga", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(txtIDRiga.Text) + 1, txtIDRiga.Text))
        cm.Execute()

        ' ToList takes a snapshot so that removing rows does not disturb the enumeration of
        ' DettOrdine.Rows.
        For Each row In DettOrdine.Rows.Cast(Of DataGridViewRow).ToList()
            If row.Selected Then
                DettOrdine.Rows.Remove(row)
            End If
        Next

        ' Totals are recomputed only after the grid row is gone, so the deleted line no longer
        ' counts.
        CalcolaTotaliOrdine()
        svuotacampidettaglio()
        txtCodArticolo.Text = ""
        txtDesArticolo.Text = ""
        lblNumRigheOrdine.Text = "# Righe: " & DettOrdine.Rows.Count
        txtIDRiga.Text = ""
        MsgBox("OK - Riga Cancellata.", MsgBoxStyle.Information)
        cn.Close()

    End Sub

    ''' <summary>
    ''' Clears the Tag as well as the text of the article code, so no previously chosen article
    ''' stays attached to the box.
    ''' </summary>
    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        svuotacampidettaglio()
        txtCodArticolo.Tag = Nothing
        txtCodArticolo.Text = Nothing
        txtDesArticolo.Text = Nothing
    End Sub


    Private Sub txtCodArticolo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodArticolo.LostFocus
        lblF9.Visible = False

    End Sub

    ''' <summary>
    ''' F9 opens the shared frmArticoli instance as an MDI child of frmMain, pre-filtered by the
    ''' current principal. It also sets FromOrdini and FormAttivo to "Ordini".
    ''' </summary>
    Private Sub txtCodArticolo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodArticolo.KeyUp
        If e.KeyValue = Keys.F9 Then
            frmArticoli.MdiParent = frmMain
            frmArticoli.Show()
            frmArticoli.cbMan.Text = cbMandante.Text
            frmArticoli.txtCodArt.Focus()
            frmArticoli.CheckBox1.Checked = True
            frmArticoli.CaricaElencoArticoli()
            frmArticoli.FromOrdini = True
            FormAttivo = "Ordini"
        End If

        If e.KeyCode = Keys.F2 Then
            e.SuppressKeyPress = True
            DataGridView1.Focus()
            ' The first row is made current only when the grid holds one.
            If DataGridView1.Rows.Count > 0 Then DataGridView1.CurrentCell = DataGridView1.Rows(0).Cells(1)
        End If

    End Sub

    ''' <summary>
    ''' CalcolaTotaliOrdine runs first so that txtTotTotale and txtTotIva are current before the
    ''' instalments are generated. Empty numeric fields default to 0. Unlike CalcolaTotaleLista, an
    ''' empty txtNumR is passed on unchanged.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        CalcolaTotaliOrdine()
        If txtPrima.Text = "" Then
            txtPrima.Text = 0
        End If

        If txtMeseEscluso.Text = "" Then
            txtMeseEscluso.Text = 0
        End If

        If txtAQuantiG.Text = "" Then
            txtAQuantiG.Text = 0
        End If

        CalcolaDateERate(txtTotTotale.Text, txtDataOrd.Text, txtNumR.Text, txtPrima.Text, txtInt.Text, txtMeseEscluso.Text, cbFineMese.Text, cbIvaPrimaR.Text, txtAQuantiG.Text, txtTotIva.Text)
        CalcolaScadenze()

    End Sub

    ''' <summary>
    ''' Resets header, detail, lines and instalments, and hides the rate group box. It also greys
    ''' the helper buttons and marks the action "nuovo".
    ''' </summary>
    Private Sub cmdNuovoOrd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuovoOrd.Click

        svuotacampitestata()
        svuotacampidettaglio()

        DettOrdine.Rows.Clear()
        Lista.Rows.Clear()
        'svuota campi numero rate
        txtNumR.Text = ""

        Trasporti.BackColor = Color.LightGray
        Destinazioni.BackColor = Color.LightGray
        Button1.BackColor = Color.LightGray
        GroupBox3.Visible = False
        cmdSalvaOrdine.Enabled = True
        Ordine.Visible = True
        GroupBox1.Visible = True
        Ordine.BringToFront()
        cmdPortoFranco.Visible = False
        cbMandante.Focus()
        AzioneCorrente = "nuovo"
        FormAttivo = "FattureM"

    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        CalcolaTotaleLista()
    End Sub

    ''' <summary>
    ''' txtTotTotale must hold a number, because it is converted on entry. The method sums only
    ''' numeric amounts in column 1 and skips the grid's new-row placeholder.
    ''' </summary>
    Public Sub CalcolaTotaleLista()

        Dim TotaleLista As Double = 0
        Dim differenza As Double = 0
        Dim Totaledoc As Double = Me.txtTotTotale.Text

        Dim mess As MsgBoxResult
        Dim Stringa As String = Nothing
        Dim cn As ADODB.Connection
        Dim rs As ADODB.Recordset

        cn = New ADODB.Connection
        rs = New ADODB.Recordset

        'CONTROLLO CHE IL TOTALE DEL DOCUMENTO SIA UGUALE AL TOTALE DELLE RATE

        For x As Integer = 1 To Lista.Rows.Count
            If Not Lista.Rows(x - 1).IsNewRow AndAlso IsNumeric(Lista.Rows(x - 1).Cells(1).Value) Then
                TotaleLista = TotaleLista + CDbl(Lista.Rows(x - 1).Cells(1).Value.ToString)
            End If
        Next

        Label60.Text = Format(TotaleLista, "N2")

        ' The difference is rounded to two decimals through Format before comparison, so tiny
        ' floating-point residues do not trigger the prompt. For example, a total of 1220.00
        ' against rates of 610.00 and 600.00 gives 10 and shows the message.
        differenza = Format(CDbl(txtTotTotale.Text) - TotaleLista, "N2")

        If differenza <> 0 Then
            mess = MsgBox("ATTENZIONE !!! - Il Totale del Documento non coincide con il totale delle Rate per € " & differenza & vbCrLf & vbCrLf & "Vuoi cambiare il Totale del documento ?", vbQuestion + vbYesNo)
            ' Answering Yes makes the rate sum the document total and rebuilds the instalments from
            ' it; an empty instalment count is treated as 1.
            If mess = vbYes Then
                txtTotTotale.Text = Label60.Text

                If txtNumR.Text = "" Then
                    txtNumR.Text = 1
                End If

                If txtPrima.Text = "" Then
                    txtPrima.Text = 0
                End If

                If txtMeseEscluso.Text = "" Then
                    txtMeseEscluso.Text = 0
                End If

                If txtAQuantiG.Text = "" Then
                    txtAQuantiG.Text = 0
                End If

                ' The instalments are regenerated from the rate sum now in txtTotTotale, so
                ' afterwards the two totals agree by construction.
                CalcolaDateERate(txtTotTotale.Text, txtDataOrd.Text, txtNumR.Text, txtPrima.Text, txtInt.Text, txtMeseEscluso.Text, cbFineMese.Text, cbIvaPrimaR.Text, txtAQuantiG.Text, txtTotIva.Text)
                CalcolaScadenze()

                Exit Sub
            End If

        End If

    End Sub


    ''' <summary>
    ''' Column 2 is sorted as dates. Columns 1 and 6 to 9 are sorted as integers after removing
    ''' spaces, so "1 024" compares as 1024. Values in these columns must parse, or Parse and CInt
    ''' throw; other columns keep the default comparison.
    ''' </summary>
    Private Sub GridListaOrdini_SortCompare(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewSortCompareEventArgs) Handles GridListaOrdini.SortCompare

        If e.Column.Index = 2 Then   ' METTI QUI L'INDICE DELLA COLONNA DA ORDINARE PER DATA
            e.SortResult = System.DateTime.Parse(e.CellValue1.ToString()).CompareTo(System.DateTime.Parse(e.CellValue2.ToString()))
            e.Handled = True
        End If

        If e.Column.Index = 1 Or e.Column.Index = 6 Or e.Column.Index = 7 Or e.Column.Index = 8 Or e.Column.Index = 9 Then
            e.SortResult = CInt(Replace(e.CellValue1, " ", "")).CompareTo(CInt(Replace(e.CellValue2, " ", "")))
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Fills the commission form with totals, document keys and the due dates from Lista.
    ''' </summary>
    Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ' apri form Provvigioni

        Dim Provv As frmProvvigioniFat
        Provv = New frmProvvigioniFat()
        Provv.Show()
        Provv.BringToFront()
        Provv.txtImponibile.Text = txtTotImponibile.Text
        Provv.txtNettoMerce.Text = txtNettoMerce.Text
        Provv.txtImportoAz.Focus()
        Provv.cmdApplicaP.Enabled = True
        Provv.txtIDFatt.Text = txtNumOrd.Text 'per aprire le provvigioni della nota di accredito

        ' For "FA" documents the base stays positive; for any other type it is negated. When both
        ' fields are filled, net goods wins because it is assigned second. For example, a taxable
        ' total of 1000 and net goods of 950 on a non-FA type give ImponibileOrdine = -950.
        If Mid(cbTipoDoc.Text, 1, 2) = "FA" Then
            If txtTotImponibile.Text <> "" Then
                ImponibileOrdine = txtTotImponibile.Text
                Provv.option2.Checked = True
            End If
            If txtNettoMerce.Text <> "" Then
                ImponibileOrdine = txtNettoMerce.Text
                Provv.option1.Checked = True
            End If

        Else

            If txtTotImponibile.Text <> "" Then
                ImponibileOrdine = txtTotImponibile.Text * (-1)
                Provv.option2.Checked = True
            End If
            If txtNettoMerce.Text <> "" Then
                ImponibileOrdine = txtNettoMerce.Text * (-1)
                Provv.option1.Checked = True
            End If

        End If

        Provv.NumFat.Text = txtNumOrdMan.Text
        Provv.TextBox1.Text = txtIDMan.Text
        Provv.TextBox2.Text = Mid(cbTipoDoc.Text, 1, 2)
        ' Year() takes the year from the document date, which must be a valid date string.
        Provv.TextBox4.Text = Year(txtDataOrd.Text)
        Provv.DataFat.Text = txtDataOrd.Text
        Provv.TextBox5.Text = txtIDCli.Text
        Provv.TextBox6.Text = txtIDAge.Text
        Provv.TextBox7.Text = txtIDPag.Text
        Provv.TextBox8.Text = cbPagamento.Text

        Provv.txtNumR.Text = txtNumR.Text

        Provv.ListBox1.Items.Clear()
        ' Column 2 of Lista is the due date, so ListBox1 receives one due date per instalment row,
        ' in grid order.
        For x As Integer = 0 To Lista.Rows.Count - 1
            Provv.ListBox1.Items.Add(Lista.Item(2, x).Value.ToString)
        Next x

    End Sub

    ''' <summary>
    ''' The number of decimals is taken from NumeroDecimali for the current principal id on each
    ''' validation, and passed with the sender to VerNumeric2.
    ''' </summary>
    Private Sub txtPrezzo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPrezzo.Validating
        Dim NumeroDecimale As Integer
        NumeroDecimale = NumeroDecimali(txtIDMan.Text)
        VerNumeric2(sender, True, NumeroDecimale)
    End Sub

End Class
