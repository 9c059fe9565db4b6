' Lists invoices: it binds the Clienti, Mandanti, Agenti, Pagamenti, Spedizioni and Stagioni
' tables to pairs of combo boxes, then queries invoices through ADODB and fills GridListaOrdini
' with one row per document plus four running totals. The filter combos (cbMan, cbCli, cbAge,
' cbSta) work on copies of the shared tables, while the editing combos bind the shared tables
' themselves. Load sets a default date range and calls CaricaElencoOrdini, and Button4 calls it
' again after the user changes filters. Button23 hides GroupBox1 and Ordine, shows GroupBox2 and
' GroupBox3, and clears the header and detail fields.
Imports MelneNix.ModuleApp002
Imports Utility.CKeyFilter
Imports IntegraCloud
Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.ComponentModel
Imports System.Data.Entity
Imports ADODB

Partial Public Class frmFattureM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The five LostFocus handlers keep each editing combo in step with its ID text box: emptying
    ''' the visible text also clears the stored ID, so an emptied field does not keep the previous
    ''' selection's ID.
    ''' </summary>
    Private Sub cbMandante_LostFocus(sender As Object, e As EventArgs) Handles cbMandante.LostFocus
        If cbMandante.Text = "" Then
            txtIDMan.Text = ""
        End If
    End Sub

    Private Sub cbCliente_LostFocus(sender As Object, e As EventArgs) Handles cbCliente.LostFocus
        If cbCliente.Text = "" Then
            txtIDCli.Text = ""
        End If
    End Sub

    Private Sub cbAgente_LostFocus(sender As Object, e As EventArgs) Handles cbAgente.LostFocus
        If cbAgente.Text = "" Then
            txtIDAge.Text = ""
        End If
    End Sub

    Private Sub cbPagamento_LostFocus(sender As Object, e As EventArgs) Handles cbPagamento.LostFocus
        If cbPagamento.Text = "" Then
            txtIDPag.Text = ""
        End If
    End Sub

    Private Sub cbSpedizione_LostFocus(sender As Object, e As EventArgs) Handles cbSpedizione.LostFocus
        If cbSpedizione.Text = "" Then
            txtIDSped.Text = ""
        End If
    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        Me.WindowState = FormWindowState.Normal
        GroupBox1.Visible = False
        Ordine.Visible = False
        GroupBox2.Visible = True
        GroupBox3.Visible = True

        ' ChiusuraOrdine is True only while the header and detail fields are cleared and is reset
        ' right after, so any code that checks it during this clearing sees True.
        ChiusuraOrdine = True
        svuotacampitestata()
        svuotacampidettaglio()
        ChiusuraOrdine = False
        ' Clearing FormAttivo undoes the "FattureM" marker set in Load.
        FormAttivo = ""
        frmArticoli.Close()
    End Sub

    ''' <summary>
    ''' The user closing the window only hides it and cancels the close, so this one instance stays alive and
    ''' keeps its filters, bindings and grid contents between openings; the main window's close lets it go.
    ''' </summary>
    Private Sub frmFattureM_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        Me.Hide()
        e.Cancel = True
    End Sub

    Private Sub frmFattureM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AggiungiEventoFocus(Me)

        FormAttivo = "FattureM"

        ' The range defaults to the first day of the current month through today; the string is
        ' built day first, e.g. month 3 gives "01/3/" followed by the year.
        DateDal.Value = CDate("01/" & Now.Month & "/" & Now.Year)
        DateAl.Value = Now.Date
        cbTipoDoc.Text = "FA - Fattura"

        GroupBox1.Top = 0
        GroupBox1.Left = 5

        GroupBox3.Top = 0
        GroupBox3.Left = 5

        Ordine.Top = 51
        Ordine.Left = 5

        GroupBox2.Top = 181
        GroupBox2.Left = 5
        GroupBox2.Visible = True
        GroupBox1.Visible = True
        GroupBox2.BringToFront()
        GroupBox3.BringToFront()
        ' Filter combos get copies of the shared tables: two ComboBoxes bound to the same
        ' DataTable share one position in the form's BindingContext, so picking a customer in the
        ' filter would also move the editing combo.
        Dim TabellaCliCercato As DataTable = TabellaClienti.Copy
        cbCliente.DataSource = TabellaClienti
        cbCliente.DisplayMember = "RagSoc"
        cbCliente.ValueMember = "Id"
        ' SelectedIndex -1 starts each combo blank, and its ID box is cleared to match.
        cbCliente.SelectedIndex = -1
        txtIDCli.Text = Nothing

        cbCli.DataSource = TabellaCliCercato
        cbCli.DisplayMember = "RagSoc"
        cbCli.ValueMember = "Id"
        cbCli.SelectedIndex = -1
        txtIDCli1.Text = ""

        Dim TabellaMandanteCercato As DataTable = TabellaMandanti.Copy
        Dim TabellaAgenteCercato As DataTable = TabellaAgenti.Copy

        cbMandante.DataSource = TabellaMandanti
        cbMandante.DisplayMember = "RagSoc"
        cbMandante.ValueMember = "codman"
        cbMandante.SelectedIndex = -1
        txtIDMan.Text = Nothing

        cbMan.DataSource = TabellaMandanteCercato
        cbMan.DisplayMember = "RagSoc"
        cbMan.ValueMember = "codman"
        cbMan.SelectedIndex = -1
        txtIDMan1.Text = ""

        cbAgente.DataSource = TabellaAgenti
        cbAgente.DisplayMember = "RagSoc"
        cbAgente.ValueMember = "codage"
        cbAgente.SelectedIndex = -1
        txtIDAge.Text = ""

        cbAge.DataSource = TabellaAgenteCercato
        cbAge.DisplayMember = "RagSoc"
        cbAge.ValueMember = "codage"
        cbAge.SelectedIndex = -1
        txtIDAge1.Text = ""

        cbPagamento.DataSource = TabellaPagamenti
        cbPagamento.DisplayMember = "despag"
        cbPagamento.ValueMember = "codpag"
        cbPagamento.SelectedIndex = -1
        txtIDPag.Text = Nothing

        cbSpedizione.DataSource = TabellaSpedizioni
        cbSpedizione.DisplayMember = "dessped"
        cbSpedizione.ValueMember = "idsped"
        cbSpedizione.SelectedIndex = -1
        txtIDSped.Text = Nothing

        cbCliente.DataSource = TabellaClienti
        cbCliente.DisplayMember = "RagSoc"
        cbCliente.ValueMember = "Id"
        cbCliente.SelectedIndex = -1
        txtIDCli.Text = Nothing

        cbStagione.DataSource = TabellaStagioni
        cbStagione.DisplayMember = "deslinea"
        cbStagione.ValueMember = "codlinea"
        cbStagione.SelectedIndex = -1
        cbStagione.Text = Nothing

        Dim TabellaStagioniCercato As DataTable = TabellaStagioni.Copy
        cbSta.DataSource = TabellaStagioniCercato
        cbSta.DisplayMember = "deslinea"
        cbSta.ValueMember = "codlinea"
        cbSta.SelectedIndex = -1
        cbSta.Text = Nothing

        ' The list is loaded with the default filters and date range set above.
        CaricaElencoOrdini()

        ' The price, discount, percentage, quantity and txtCF boxes accept only digits and a
        ' comma; txtPercIva accepts digits only.
        AddHandler txtPrezzo.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtPercIva.KeyPress, AddressOf FiltraNumeri.OnlyNumbers
        AddHandler txtSc1.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtSc2.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtSc3.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtSc4.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtSc5.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtPercAg.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtPercAg1.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtPercAz.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtQnt.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtCF.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtSconto.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma

        DettOrdine.Sort(DettOrdine.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
    End Sub
    ''' <summary>
    ''' Rebuilds the list from scratch: each non-empty filter adds an "and" clause to Wsql, the
    ''' query returns matching invoices with the names of their mandante, client and payment, and
    ''' each row is both summed into the totals and inserted into the grid.
    ''' </summary>
    Public Sub CaricaElencoOrdini()
        Dim Cn As ADODB.Connection = New ADODB.Connection
        Dim Rs As ADODB.Recordset = New ADODB.Recordset
        Dim Sql As String = ""
        Dim TotRows As Integer = 0
        Dim ContaRighe As Integer = 0
        Dim TotOrdini As Double
        Dim TotImponibile As Double
        Dim TotIva As Double
        Dim TotFatturato As Double
        Dim ImpNetMerce As Double = 0
        Dim Wsql As String = ""

        GridListaOrdini.Rows.Clear()

        If cbMan.Text <> "" Then
            ' Val turns the ID box text into a number, so text that isn't numeric yields 0 rather
            ' than an error.
            Wsql = "  and fatture.F_CodMan = " & Val(txtIDMan1.Text)
        End If
        If cbCli.Text <> "" Then
            Wsql = Wsql & "  and fatture.F_Codcli = " & Val(txtIDCli1.Text)
        End If
        If cbSta.Text <> "" Then
            Wsql = Wsql & "  and fatture.f_iddvet = " & cbSta.SelectedValue
        End If
        If cbTipo.Text <> "" Then
            ' Only the first two characters of cbTipo are the document code, e.g. "FA" from "FA -
            ' Fattura"; backslashes and quotes are doubled so the value stays inside its string
            ' literal.
            Wsql = Wsql & "  and fatture.f_tipodoc = '" & Mid(cbTipo.Text, 1, 2).Replace("\", "\\").Replace("'", "''") & "'"
        End If
        ' An agent operator is set to their own IDAgente and can't change it, and this happens
        ' before the agent filter below is read, so that filter uses the forced value.
        If TipoOperatore = "Ag" Then
            cbAge.SelectedValue = IDAgente
            cbAge.Enabled = False
        End If
        If cbAge.Text <> "" Then
            Wsql = Wsql & " and fatture.F_Codage = " & cbAge.SelectedValue
        End If
        If txtCerca2.Text <> "" Then
            Wsql = Wsql & " and fatture.F_Numfat like '%" & txtCerca2.Text.Replace("\", "\\").Replace("'", "''") & "%'"
        End If
        ' Ticking chkDate turns the date range off; otherwise both ends are inclusive through
        ' BETWEEN, formatted by DateMySql.
        If chkDate.Checked = False Then
            If DateDal.Text <> "" Then
                Wsql = Wsql & " and fatture.F_Datafat between '" & DateMySql(DateDal.Value) & "' and '" & DateMySql(DateAl.Value) & "'"
            End If
        End If

        Dim oldCursor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        Cn.ConnectionString = strConn
        Cn.Open()


        ' The two ragsoc columns share a name, so the loop reads them by position: 9 is the
        ' mandante, 10 the client, and 12 the payment description.
        Sql = "SELECT fatture.idfat, fatture.F_CodMan, fatture.F_Numfat, fatture.F_DataFat, fatture.F_NoteFat, fatture.F_totalemerce, fatture.F_imponibile, fatture.F_iva, fatture.F_Totalefat, mandanti.ragsoc, clienti.ragsoc, fatture.F_TipoDoc, tabpagamenti.despag "
        Sql = Sql & "FROM fatture "
        ' LEFT JOINs keep invoices whose mandante, client or payment code has no match; those
        ' names come back null and show as empty text.
        Sql = Sql & "LEFT JOIN mandanti ON fatture.F_codman = mandanti.codman "
        Sql = Sql & "LEFT JOIN clienti ON fatture.F_codcli = clienti.codcli "
        Sql = Sql & "LEFT JOIN tabpagamenti ON fatture.F_codpag = tabpagamenti.codpag "
        ' WHERE 1 is always true, so every clause in Wsql can begin with "and"; with no filters
        ' the query returns all invoices.
        Sql = Sql & "WHERE 1 " & Wsql & " "
        Sql = Sql & "ORDER BY fatture.f_datafat asc, fatture.f_Numfat desc, fatture.f_tipodoc, mandanti.ragsoc"

        With Rs
            ' This SET returns no rows and applies to the connection's session, so it must run on
            ' Cn before the joined SELECT it allows past MySQL's large-join limit.
            .Open("SET session sql_big_selects=1;", Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


            .Open(Sql, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' With no rows the loop adds nothing, and the labels below show zero totals.
            If .EOF = True Then
                MsgBox("ATTENZIONE - Nessun documento trovato!", vbOKOnly + MsgBoxStyle.Information)
            End If

            Do While .EOF = False
                ' Net merchandise falls back to F_imponibile when F_totalemerce is null, but
                ' TotOrdini only adds it when F_totalemerce itself is numeric: a row with null
                ' merchandise and imponibile 100 shows 100 in the net column, leaves TotOrdini
                ' unchanged and adds 100 to TotImponibile.
                If IsDBNull(.Fields("F_totalemerce").Value) = False Then
                    ImpNetMerce = .Fields("F_totalemerce").Value
                Else
                    ImpNetMerce = .Fields("F_imponibile").Value
                End If

                If IsNumeric(.Fields("F_totalemerce").Value) = True Then
                    TotOrdini = TotOrdini + ImpNetMerce
                End If

                If IsNumeric(.Fields("F_imponibile").Value) = True Then
                    TotImponibile = TotImponibile + .Fields("F_imponibile").Value
                End If

                If IsNumeric(.Fields("F_iva").Value) = True Then
                    TotIva = TotIva + .Fields("F_iva").Value
                End If

                If IsNumeric(.Fields("F_totalefat").Value) = True Then
                    TotFatturato = TotFatturato + .Fields("F_totalefat").Value
                End If

                ' Inserting at index 0 reverses the query order, so the newest date appears on top
                ' and, within one date, numbers run upward. The date cell keeps the first ten
                ' characters of the value's text, the date part.
                GridListaOrdini.Rows.Insert(0, New String() {.Fields("idfat").Value.ToString, .Fields("F_NumFat").Value.ToString, Mid(.Fields("F_DataFat").Value.ToString, 1, 10), .Fields("F_TipoDoc").Value.ToString, .Fields(9).Value.ToString, .Fields(10).Value.ToString, Format(ImpNetMerce, "###,#0.00"), Format(.Fields("F_imponibile").Value, "###,#0.00"), Format(.Fields("F_iva").Value, "##,#0.00"), Format(.Fields("F_TotaleFat").Value, "##,#0.00"), .Fields(12).Value.ToString})
                GridListaOrdini.Rows.Item(0).Height = 30
                .MoveNext()
            Loop

            GridListaOrdini.ClearSelection()
            If GridListaOrdini.Rows.Count > 0 Then
                ' Column 1 of row 0 is the number of the top row, the newest document.
                GridListaOrdini.Item(1, 0).Selected = True
            End If

            ' The count is read from the grid after all inserts, so it equals the number of rows
            ' the query returned.
            NB.Text = "Numero Documenti: " & GridListaOrdini.Rows.Count
            lblTot0.Text = "Totale Netto Merce: " & Format(TotOrdini, "N2")
            lblTot1.Text = "Totale Imponibile: " & Format(TotImponibile, "N2")
            lblTot2.Text = "Totale Iva: " & Format(TotIva, "N2")
            lblTot3.Text = "Totale Fatturato: " & Format(TotFatturato, "N2")
            lblTot1.Visible = True
            lblTot2.Visible = True
            lblTot3.Visible = True
            GridListaOrdini.Visible = True

            ' The recordset and connection are closed only after the grid and labels are filled,
            ' because the loop reads straight from the open recordset.
            .Close()
        End With

        Cn.Close()

        Cursor.Current = oldCursor
    End Sub

    ''' <summary>
    ''' Re-runs the query with whatever filters are currently set.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        CaricaElencoOrdini()
    End Sub
End Class
