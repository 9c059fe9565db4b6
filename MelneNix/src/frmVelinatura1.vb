' Lists invoices or commission payments matching a client, principal, agent, date range and
' document number, and shows them in GridOrdini. The three combo boxes are bound to shared lookup
' tables, and each selection is copied into an ID text box. The search reads only those ID boxes
' to build a parameterised SQL condition, which frmVelinatura.ElencoDocumenti runs to fill the
' grid and totals. Save, print and GroupBox6 are enabled only when that call succeeds.
Imports Microsoft.Office.Interop
Imports System.Drawing.Imaging
Imports MelneNix.CustomType
Imports MelneNix.Module1C

Partial Public Class frmVelinatura1
    Inherits System.Windows.Forms.Form

    Private Sub frmVelinatura1_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Label2.Visible = False
        Label64.Visible = False

        AggiungiEventoFocus(Me)

        ' The default range is the current calendar year; the literals are day-first, so CDate
        ' parses them under the current culture.
        txtData1.Value = CDate("01/01/" & Now.Year)
        txtData2.Value = CDate("31/12/" & Now.Year)

        cbCliente.DataSource = TabellaClienti
        cbCliente.DisplayMember = "RagSoc"
        cbCliente.ValueMember = "Id"
        ' Binding selects the first row, so setting -1 clears it and the ID box is emptied
        ' afterwards; no filter is active until the user picks one.
        cbCliente.SelectedIndex = -1
        txtIDCli.Text = Nothing

        cbMandante.DataSource = TabellaMandanti
        cbMandante.DisplayMember = "RagSoc"
        cbMandante.ValueMember = "codman"
        cbMandante.SelectedIndex = -1
        txtIDMan.Text = Nothing

        cbAgente.DataSource = TabellaAgenti
        cbAgente.DisplayMember = "RagSoc"
        cbAgente.ValueMember = "codage"
        cbAgente.SelectedIndex = -1
        txtIDAge.Text = Nothing

        txtIDFat.Text = ""

        ' Agent operators get their own agent preselected and locked, so SelectedValueChanged
        ' fills txtIDAge and every search is filtered by it.
        If TipoOperatore = "Ag" Then
            cbAgente.SelectedValue = IDAgente
            cbAgente.Enabled = False
        End If

        ' Custom header colours only take effect with header visual styles off; columns 7 to 15
        ' are the %, amount and inc triplets for Az, Ag and Ag1.
        GridOrdini.EnableHeadersVisualStyles = False
        GridOrdini.Columns(7).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(8).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(9).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(10).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(11).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(12).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(13).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(14).HeaderCell.Style.BackColor = Color.LimeGreen
        GridOrdini.Columns(15).HeaderCell.Style.BackColor = Color.LimeGreen

        AddHandler txtImponibileTotale.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtPercAz.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtImportoAz.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma

    End Sub

    ''' <summary>
    ''' SelectedValueChanged never writes an empty ID, so clearing the text here is what removes
    ''' this filter.
    ''' </summary>
    Private Sub cbCliente_LostFocus(sender As Object, e As EventArgs) Handles cbCliente.LostFocus
        If cbCliente.Text = "" Then
            txtIDCli.Text = ""
        End If
    End Sub

    Private Sub cbMandante_LostFocus(sender As Object, e As EventArgs) Handles cbMandante.LostFocus
        If cbMandante.Text = "" Then
            txtIDMan.Text = ""
        End If
    End Sub

    Private Sub cbAgente_LostFocus(sender As Object, e As EventArgs) Handles cbAgente.LostFocus
        If cbAgente.Text = "" Then
            txtIDAge.Text = ""
        End If
    End Sub

    Private Sub cbCliente_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbCliente.SelectedValueChanged
        ' SelectedValue is read only for a real row, since with index -1 it has no value to
        ' convert.
        If cbCliente.SelectedIndex >= 0 Then txtIDCli.Text = cbCliente.SelectedValue.ToString
    End Sub

    Private Sub cbMandante_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbMandante.SelectedValueChanged
        If cbMandante.SelectedIndex >= 0 Then txtIDMan.Text = cbMandante.SelectedValue.ToString
    End Sub

    Private Sub cbAgente_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbAgente.SelectedValueChanged
        If cbAgente.SelectedIndex >= 0 Then txtIDAge.Text = cbAgente.SelectedValue.ToString
    End Sub

    Private Sub cmdChiudi_Click(sender As Object, e As EventArgs) Handles cmdChiudi.Click
        ' The form is hidden rather than closed, so its filters and results survive until it is
        ' shown again.
        Me.WindowState = FormWindowState.Normal
        Me.Hide()
    End Sub

    Private Sub cmdCerca_Click(sender As Object, e As EventArgs) Handles cmdCerca.Click
        CaricaElencoFatture()
        Label2.Visible = True
    End Sub

    ''' <summary>The list search behind Cerca (the list layout of frmVelinatura); the calendar view opens after it.</summary>
    Private Sub CaricaElencoFatture(Optional ByVal EscludiChiuse As Boolean = False)
        ' Selects the column prefix: fatture columns carry an f_ prefix, payment rows come from
        ' fattprovpag.
        Dim p As String = If(DaFatture.Checked, "fatture.f_", "fattprovpag.")
        Dim condizione As String = ""
        Dim parametri As New List(Of String)
        ' Each filter adds a ? and its value together, keeping placeholders and parameters in the
        ' same order.
        If txtIDMan.Text <> "" Then condizione &= " AND " & p & "codman = ?" : parametri.Add(txtIDMan.Text)
        If txtIDCli.Text <> "" Then condizione &= " AND " & p & "codcli = ?" : parametri.Add(txtIDCli.Text)
        If txtIDAge.Text <> "" Then condizione &= " AND " & p & "codage = ?" : parametri.Add(txtIDAge.Text)
        ' The date range always applies; with only a client chosen, the condition is codcli = ?
        ' AND datafat BETWEEN ? AND ? with three parameters.
        condizione &= " AND " & p & "datafat BETWEEN ? AND ?" : parametri.Add(DateMySql(txtData1.Value)) : parametri.Add(DateMySql(txtData2.Value))
        If txtNumDocRic.Text <> "" Then condizione &= " AND " & p & "numfat = ?" : parametri.Add(txtNumDocRic.Text)
        ' Payment mode only: keeps rows where ImpAz differs from impazl or ImpAg from impagl at
        ' two decimals; it adds no parameter.
        If EscludiChiuse And Not DaFatture.Checked Then condizione &= " AND (format(ImpAz,2)<>format(impazl,2) OR format(ImpAg,2)<>format(impagl,2))"
        ' the list layout: the first 25 columns with the list headers
        Dim titoli() As String = {"ID", "Tipo", "Data", "Num", "Mandante", "Cliente", "Imponibile", "%Az", "ImpAz", "incAz", "%Ag", "ImpAg", "incAg", "%Ag1", "ImpAg1", "incAg1", "IDM", "IDC", "IDF", "IDA", "Pagamento", "Scontistica", "St.", "IDRiga", "DataUlt.Pag."}
        For i = 0 To GridOrdini.Columns.Count - 1
            ' Shows columns 1 to 15 plus 21 and 22, hiding column 0, the ID columns 16 to 20 and
            ' everything from 23 on.
            GridOrdini.Columns(i).Visible = i >= 1 And i <= 22 And (i < 16 Or i > 20)
            ' The 25 titles cover columns 0 to 24; later columns keep their existing headers.
            If i < 25 Then GridOrdini.Columns(i).HeaderText = titoli(i)
        Next
        Label64.Visible = False
        TabControl1.Visible = False
        ' Its Boolean result alone decides whether the saving and printing controls are enabled.
        If frmVelinatura.ElencoDocumenti(GridOrdini, DaFatture, {NonComputate, ComputateP, ComputateT, ComputateAll}, condizione, parametri, {NB, lblTot1, lblTot2, lblTot3, lblTot4}) Then
            cmdSalva.Enabled = True
            cmdStampa.Enabled = True
            GroupBox6.Enabled = True
        End If
    End Sub

    ''' <summary>Clears the month boxes and the matured / residual amounts before a row is loaded.</summary>
    Private Sub Svuotacampi()
        For i = 1 To 48
            ' TextBox1 to TextBox48 must each exist in the control tree, otherwise indexing the
            ' empty Find result throws.
            Me.Controls.Find("TextBox" & i, True)(0).Text = ""
        Next
        For Each t As TextBox In {txtMaturato, txtResiduo, txtMaturatoAg, txtResiduoAg, txtMaturatoAg1, txtResiduoAg1}
            t.Text = ""
        Next
    End Sub

End Class
