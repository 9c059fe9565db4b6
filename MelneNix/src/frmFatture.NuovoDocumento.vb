' Drives the invoice screen's document-type options, form startup and the new-document command,
' switching between the search panel (GroupBox9) and the commission (GroupBoxProvv) or sales/DDT
' (GroupBoxVend) entry panels. Choosing a type binds the principal or client combo and the payment
' combo to the shared lookup tables and fills in today's date and its year. The combos' change
' handlers copy the chosen key into ID text boxes, and the Enasarco check reads the principal's ID
' from there. cmdNuovo_Click needs a type other than OptTutte, gets the next number from the
' database through CalcolaNumeroUltimaFattProv or CalcolaNumeroUltimoDDT, and then disables the
' type options and the search, print and send buttons.
Partial Public Class frmFatture
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Checked is not tested, so the whole body also runs when this option is cleared because a
    ''' sibling option was chosen.
    ''' </summary>
    Private Sub OptProvvigioni_CheckedChanged(sender As Object, e As EventArgs) Handles optProvvigioni.CheckedChanged


        ' While the search panel is showing, the entry panels are left hidden and only the
        ' bindings below are reset.
        If GroupBox9.Visible = False Then
            GroupBoxProvv.Visible = True
            GroupBoxVend.Visible = False
        End If



        txtData.Value = Today
        cbCompetenza.Text = Year(txtData.Value)

        cbMandante.DataSource = TabellaMandanti
        cbMandante.DisplayMember = "RagSoc"
        cbMandante.ValueMember = "codman"
        ' Binding a DataSource selects the first row, so the index is reset to -1 so that no
        ' principal is preselected.
        cbMandante.SelectedIndex = -1
        txtIDMan.Text = Nothing


        cbPagamento.DataSource = TabellaPagamenti
        cbPagamento.DisplayMember = "despag"
        cbPagamento.ValueMember = "codpag"
        cbPagamento.SelectedIndex = -1
        txtIDPag.Text = ""

    End Sub

    Private Sub optVendite_CheckedChanged(sender As Object, e As EventArgs) Handles optVendite.CheckedChanged

        If GroupBox9.Visible = False Then
            GroupBoxProvv.Visible = False
            GroupBoxVend.Visible = True
        End If

        GroupBoxVend.Left = 111
        GroupBoxVend.Top = 3

        txtData.Value = Today
        cbCompetenza.Text = Year(txtData.Value)

        cbCliente.DataSource = TabellaClienti
        cbCliente.DisplayMember = "RagSoc"
        cbCliente.ValueMember = "id"
        cbCliente.SelectedIndex = -1
        txtIDClienteV.Text = Nothing


        cbPagamentoV.DataSource = TabellaPagamenti
        cbPagamentoV.DisplayMember = "despag"
        cbPagamentoV.ValueMember = "codpag"
        cbPagamentoV.SelectedIndex = -1
        txtIDPagV.Text = ""


    End Sub


    ''' <summary>
    ''' An index of -1 from a reset or a cleared selection empties the ID box, so no stale principal
    ''' ID is left behind.
    ''' </summary>
    Private Sub cbMandante_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbMandante.SelectedValueChanged

        If cbMandante.SelectedIndex >= 0 Then
            txtIDMan.Text = cbMandante.SelectedValue.ToString
        Else
            txtIDMan.Text = ""
        End If


    End Sub

    Private Sub frmFatture_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AggiungiEventoFocus(Me)


        ' Sets the default search range to the first and last day of the current year; both
        ' strings are converted to dates on assignment.
        txtData1R.Value = "01/01/" & Now.Year
        txtData2R.Value = "31/12/" & Now.Year


        GroupBox9.Visible = True
        GroupBox9.Top = 3
        GroupBox9.Left = 111
        GroupBox9.BringToFront()

        ' The search combos get copies of the tables, as in frmFattureM: a combo bound to the same DataTable as an
        ' entry combo shares its position, so the search would filter on the principal or client being entered.
        cbClienteR.DataSource = TabellaClienti.Copy
        cbClienteR.DisplayMember = "RagSoc"
        cbClienteR.ValueMember = "id"
        cbClienteR.SelectedIndex = -1

        cbMandanteR.DataSource = TabellaMandanti.Copy
        cbMandanteR.DisplayMember = "RagSoc"
        cbMandanteR.ValueMember = "codman"
        cbMandanteR.SelectedIndex = -1

        cbAgenteR.DataSource = TabellaAgenti
        cbAgenteR.DisplayMember = "RagSoc"
        cbAgenteR.ValueMember = "codage"
        cbAgenteR.SelectedIndex = -1


        ' These handlers are added in Load, so each box gets its key filter once for each form
        ' instance.
        AddHandler txtImporto.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtNumero.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtImportoV.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtNumeroV.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtPrz.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtQntV.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
    End Sub


    Private Sub cbPagamento_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbPagamento.SelectedValueChanged

        ' Unlike the principal handler, this one leaves txtIDPag unchanged when the selection is
        ' cleared, so the option handlers empty it themselves.
        If cbPagamento.SelectedIndex >= 0 Then txtIDPag.Text = cbPagamento.SelectedValue.ToString
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking, so this runs whenever the option
    ''' changes state and replaces the description with the option's own caption.
    ''' </summary>
    Private Sub opt1_CheckedChanged(sender As Object, e As EventArgs) Handles opt1.CheckedChanged
        txtDesArticolo.Text = Nothing
        txtDesArticolo.Text = opt1.Text
        txtImporto.Focus()
    End Sub

    Private Sub opt2_CheckedChanged(sender As Object, e As EventArgs) Handles opt2.CheckedChanged
        txtDesArticolo.Text = Nothing
        txtDesArticolo.Text = opt2.Text
        txtImporto.Focus()
    End Sub


    Public Function CalcolaNumeroUltimaFattProv(Anno As String) As String
        ' If the connection or a query fails, the connection is closed and the error is passed on
        ' to the caller instead of a number being returned.
        On Error Resume Next
        Dim Numero As String

        Dim xCOnnection As New ADODB.Connection
        Dim xRs As New ADODB.Recordset
        Dim xSQL As String = ""

        xCOnnection.ConnectionString = strConn
        xCOnnection.Open()

        ' Rows with a NULL tipodoc are deleted first, so they are not counted when the highest
        ' number is read.
        xSQL = "DELETE FROM fattprov WHERE ISNULL(tipodoc) "
        xRs.Open(xSQL, xCOnnection, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' The year is passed through Val, so a year such as "2020" becomes 2020 and a non-numeric
        ' year becomes 0. This makes the query match no rows, which leads to 1.
        xSQL = "SELECT  Max((numfat)) FROM fattprov WHERE year(datafat)= '" & Val(Anno) & "'"
        xRs.Open(xSQL, xCOnnection, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If Err.Number <> 0 Then
            Dim ex As Exception = Err.GetException()
            xCOnnection.Close()
            On Error GoTo 0
            Throw ex
        End If


        ' A NULL maximum means the year has no documents yet, so numbering restarts at 1, returned
        ' as the string "1".
        If IsDBNull(xRs(0).Value) Then
            CalcolaNumeroUltimaFattProv = 1
            xCOnnection.Close()
        Else
            ' A stored maximum of "41" gives Val 41 + 1, so the result is "42". Leading zeros are
            ' lost, since "00007" gives "8".
            If xRs(0).Value <> "" Then
                Numero = CStr(Val(xRs(0).Value) + 1)
                CalcolaNumeroUltimaFattProv = Numero
            Else
                ' An empty stored number gives "0000" & 1, which is "00001".
                Numero = "0000" & 1
                CalcolaNumeroUltimaFattProv = Numero
            End If


            xRs.Close()
            xRs = Nothing
            xCOnnection.Close()
        End If

    End Function


    ''' <summary>
    ''' Follows the same steps as CalcolaNumeroUltimaFattProv but reads the ddt table and deletes
    ''' nothing first. The error check on Err also catches a failed Open of the connection, because
    ''' Err keeps its value until the next error.
    ''' </summary>
    Public Function CalcolaNumeroUltimoDDT(Anno As String) As String
        On Error Resume Next
        Dim Numero As String


        Dim xCOnnection As New ADODB.Connection
        Dim xRs As New ADODB.Recordset
        Dim xSQL As String = ""

        xCOnnection.ConnectionString = strConn
        xCOnnection.Open()

        xSQL = "SELECT  Max((numfat)) FROM ddt WHERE year(datafat)= '" & Val(Anno) & "'"
        xRs.Open(xSQL, xCOnnection, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If Err.Number <> 0 Then
            Dim ex As Exception = Err.GetException()
            xCOnnection.Close()
            On Error GoTo 0
            Throw ex
        End If


        If IsDBNull(xRs(0).Value) Then
            CalcolaNumeroUltimoDDT = 1
            xCOnnection.Close()
        Else
            If xRs(0).Value <> "" Then
                Numero = CStr(Val(xRs(0).Value) + 1)
                CalcolaNumeroUltimoDDT = Numero
            Else
                Numero = "0000" & 1
                CalcolaNumeroUltimoDDT = Numero
            End If


            xRs.Close()
            xRs = Nothing
            xCOnnection.Close()
        End If

    End Function

    Private Sub cmdNuovo_Click(sender As Object, e As EventArgs) Handles cmdNuovo.Click

        ' OptTutte is a view of all types, so a new document cannot be created under it.
        If OptTutte.Checked = True Then
            MsgBox("Selezionare il tipo di fattura", vbExclamation)
            Exit Sub
        End If

        If optProvvigioni.Checked = True Then
            GroupBoxProvv.Visible = True
            GroupBoxVend.Visible = False
            GroupBox9.Visible = False


            txtData.Value = Today

            cbCompetenza.Text = Year(txtData.Text)
            txtNumero.Text = CalcolaNumeroUltimaFattProv(Year(Now))

            SvuotaCampiForm()
            cbCompetenza.Focus()
        End If

        If optVendite.Checked = True Then
            GroupBoxProvv.Visible = False
            GroupBoxVend.Visible = True
            GroupBox9.Visible = False

            txtDataV.Value = Today

            ' A picker with no text would make Year fail, so the current year is used instead.
            If txtDataV.Text = "" Then
                cbCompetenzaV.Text = Year(Now)
            Else
                cbCompetenzaV.Text = Year(txtDataV.Text)
            End If
            txtNumeroV.Text = CalcolaNumeroUltimaFattProv(Year(Now))

            SvuotaCampiForm()
            cbCliente.Focus()

        End If

        ' In the DDT case optProvvigioni is unchecked, so the sales payment controls are the ones
        ' enabled.
        If optProvvigioni.Checked = True Then
            cbPagamento.Enabled = True
            LabelPag.Enabled = True

        Else
            LabelPagV.Enabled = True
            cbPagamentoV.Enabled = True
        End If

        If optDdt.Checked = True Then
            GroupBoxProvv.Visible = False
            GroupBoxVend.Visible = True
            GroupBox9.Visible = False

            txtDataV.Value = Today

            If txtDataV.Text = "" Then
                cbCompetenzaV.Text = Year(Now)
            Else
                cbCompetenzaV.Text = Year(txtDataV.Text)
            End If
            txtNumeroV.Text = CalcolaNumeroUltimoDDT(Year(Now))

            SvuotaCampiForm()
            ' A DDT is entered on the sales panel with RadioButton3 preselected, and it takes its
            ' number from the ddt table instead of fattprov.
            RadioButton3.Checked = True
            cbCliente.Focus()

        End If

        ' Type options, search and output buttons stay disabled while a document is being entered,
        ' so the panel and its numbering cannot change partway through.
        cmdNuovo.Enabled = False
        cmdSalva.Enabled = False
        cmdAnnulla.Enabled = True
        txtNumero.Enabled = True
        cbPagamento.Enabled = True
        cbMandante.Enabled = True

        cmdIns.Enabled = True
        cmdInvia.Enabled = False
        cmdPDF.Enabled = False
        cmdStampa.Enabled = False
        cmdCerca.Enabled = False

        optProvvigioni.Enabled = False
        optVendite.Enabled = False
        OptTutte.Enabled = False
        optDdt.Enabled = False

    End Sub


    ''' <summary>
    ''' Reads the principal ID from txtIDMan, which cbMandante_SelectedValueChanged fills from the
    ''' same selection.
    ''' </summary>
    Private Sub cbMandante_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbMandante.SelectedIndexChanged
        If optProvvigioni.Checked = True Then
            If cbMandante.Text <> Nothing Then
                txtValEnasarco.Text = Format(CalcolaTotaleEnasarco(txtIDMan.Text), "N2")
                Label18.Text = Format(TrovaSoloMaxEnasarcoInConfigurazione(cbCompetenza.Text), "N2")

                TrovaValoriProvvigionali2(cbCompetenza.Text)

                ' Both values are formatted as N2 text, so the warning shows only when the
                ' principal's Enasarco total formats to exactly the configured maximum for the
                ' competence year, for example when both give the same two-decimal figure.
                If txtValEnasarco.Text = Label18.Text Then
                    lblMassimaleRaggiunto.Visible = True
                Else
                    lblMassimaleRaggiunto.Visible = False
                End If

            End If
        End If
    End Sub
End Class
