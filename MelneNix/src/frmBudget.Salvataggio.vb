' Saves a budget card from the frmBudget form into the target table through ADODB, and sets up the
' form's party pickers. On load, the three card combos and their three search copies are bound to
' the shared party tables and left with nothing selected. When an emptied combo loses focus, its
' matching code box is blanked, and those code boxes are what the save reads. The save button
' checks the codes, opens a recordset on either the whole table or the one row named by txtIDRiga,
' and adds a row when that number is zero. It then copies the card's fields, writes them back and
' resets the form.
Imports ADODB

Partial Public Class frmBudget
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clearing the code box stops the save from writing a code whose name was erased; the other
    ''' five combos below repeat the same pattern.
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

    Private Sub cbMandanteR_LostFocus(sender As Object, e As EventArgs) Handles cbMandanteR.LostFocus
        If cbMandanteR.Text = "" Then
            txtIDManR.Text = ""
        End If
    End Sub

    Private Sub cbClienteR_LostFocus(sender As Object, e As EventArgs) Handles cbClienteR.LostFocus
        If cbClienteR.Text = "" Then
            txtIDCliR.Text = ""
        End If
    End Sub

    Private Sub cbAgenteR_LostFocus(sender As Object, e As EventArgs) Handles cbAgenteR.LostFocus
        If cbAgenteR.Text = "" Then
            txtIDAgeR.Text = ""
        End If
    End Sub

    Private Sub frmBudget_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = frmMain.Icon

        'Giorno Corrente
        txtData.Text = Today
        ' The competence year defaults to the year of the chosen date, but it stays editable text
        ' and is saved exactly as typed.
        cbCompetenza.Text = Year(txtData.Value)

        cbMandante.DataSource = TabellaMandanti
        cbMandante.DisplayMember = "RagSoc"
        cbMandante.ValueMember = "codman"
        ' Index -1 leaves the bound list with no row chosen, so the card opens blank instead of on
        ' the table's first party; the ID box is cleared alongside so the two agree.
        cbMandante.SelectedIndex = -1
        txtIDMan.Text = Nothing

        cbCliente.DataSource = TabellaClienti
        cbCliente.DisplayMember = "RagSoc"
        cbCliente.ValueMember = "id"
        cbCliente.SelectedIndex = -1
        txtIDCli.Text = Nothing

        cbAgente.DataSource = TabellaAgenti
        cbAgente.DisplayMember = "RagSoc"
        cbAgente.ValueMember = "codage"
        cbAgente.SelectedIndex = -1
        txtIDAge.Text = Nothing

        ' The R lists are copies of the same tables, so the search keeps a choice of its own
        ' apart from the card's.
        cbMandanteR.DataSource = TabellaMandanti.Copy
        cbMandanteR.DisplayMember = "RagSoc"
        cbMandanteR.ValueMember = "codman"
        cbMandanteR.SelectedIndex = -1
        txtIDManR.Text = Nothing

        cbClienteR.DataSource = TabellaClienti.Copy
        cbClienteR.DisplayMember = "RagSoc"
        cbClienteR.ValueMember = "id"
        cbClienteR.SelectedIndex = -1
        txtIDCliR.Text = Nothing

        cbAgenteR.DataSource = TabellaAgenti.Copy
        cbAgenteR.DisplayMember = "RagSoc"
        cbAgenteR.ValueMember = "codage"
        cbAgenteR.SelectedIndex = -1
        txtIDAgeR.Text = Nothing


        'Filtro campi importo solo numerici
        AddHandler txtImporto1.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtImporto2.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtImporto3.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma

        ' The row number shares the numeric filter because the save converts it with CDbl; a blank
        ' or zero value means a new row.
        AddHandler txtIDRiga.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma

        'carica lista target
        CaricalistaTarget()

        AggiungiEventoFocus(Me)

        cbMandante.Focus()

    End Sub

    Private Sub cmdChiudi_Click(sender As Object, e As EventArgs) Handles cmdChiudi.Click


        ' Close works in two steps: while GroupBox5 is showing it shuts the form, otherwise it
        ' hides GroupBox6 and GroupBox3 and shows GroupBox5 again, so a first press only leaves
        ' the other panels.
        If GroupBox5.Visible = True Then

            Me.Close()

        Else


            GroupBox6.Visible = False
            GroupBox3.Visible = False
            GroupBox5.Visible = True

        End If


    End Sub

    Private Sub cmdSalva_Click(sender As Object, e As EventArgs) Handles cmdSalva.Click

        Dim sSQL As String = Nothing
        Dim Conn As New Connection
        Dim Rec As New Recordset


        ' This check runs before the connection opens, so an empty card never reaches the
        ' database.
        If txtIDMan.Text = "" And txtIDCli.Text = "" And txtIDAge.Text = "" Then
            MsgBox("ATTENZIONE ! - Devi inserire almeno uno dei tre campi Mandante, Cliente o Agente.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Conn.ConnectionString = strConn
        Conn.Open()
        ' The Finally below closes the connection on every way out of this block, including the
        ' Exit Sub for a missing mandante and any exception from a conversion or the write.
        Try


        Dim numero As Double = 0
        Dim numero1 As Double = 0
        Dim numero2 As Double = 0
        Dim numero3 As Double = 0
        Dim numero4 As Double = 0
        Dim numero5 As Double = 0
        Dim numero6 As Double = 0
        Dim numero7 As Double = 0

        Dim Numero8 As Double = 0
        Dim Numero9 As Double = 0
        Dim Numero10 As Double = 0
        Dim Numero11 As Double = 0

        If txtIDRiga.Text = "" Then
            ' A blank row number becomes 0 so the later CDbl calls cannot fail on empty text, and
            ' 0 then selects the insert path.
            txtIDRiga.Text = 0
        End If


        ' The mandante is required on top of the check above: a card with only a customer or only
        ' an agent passes that test but stops here.
        If txtIDMan.Text = "" Then
            MsgBox("La ditta Mandante non può essere vuota.", MsgBoxStyle.Critical)
            Exit Sub
        Else

            If CDbl(txtIDRiga.Text) = 0 Then
                sSQL = "select * from target"
            Else
                ' The id is formatted with the invariant culture so any decimal uses a dot
                ' whatever the user's settings; typing 12 gives "select * from target where idriga
                ' =12".
                sSQL = "select * from target where idriga =" & CDbl(txtIDRiga.Text).ToString(System.Globalization.CultureInfo.InvariantCulture)
            End If

            ' A dynamic cursor with optimistic locking lets the recordset accept AddNew and field
            ' edits that UpdateBatch then sends back.
            Rec.Open(sSQL, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If CDbl(txtIDRiga.Text) = 0 Or txtIDRiga.Text = "" Then
                ' AddNew appends a blank record that the assignments below fill; with a nonzero id
                ' the recordset holds only the matching row, which is edited in place.
                Rec.AddNew()
            End If

            ' Only codes that are filled are written on a new row; on an existing row an emptied
            ' customer or agent field clears the stored code.
            If txtIDMan.Text <> "" Then
                Rec("codman").Value = txtIDMan.Text
            End If
            If txtIDCli.Text <> "" Then
                Rec("codcli").Value = txtIDCli.Text
            ElseIf CDbl(txtIDRiga.Text) <> 0 Then
                Rec("codcli").Value = DBNull.Value
            End If
            If txtIDAge.Text <> "" Then
                Rec("codage").Value = txtIDAge.Text
            ElseIf CDbl(txtIDRiga.Text) <> 0 Then
                Rec("codage").Value = DBNull.Value
            End If

            ' Only the first ten characters of the date box text are stored, so anything past them
            ' is cut off.
            Rec("data").Value = Strings.Mid(txtData.Text, 1, 10)
            Rec("competenza").Value = cbCompetenza.Text

            If txtImporto1.Text <> "" Then
                ' Amounts are parsed with the current culture and stored as N2 text, with group
                ' separators and two decimals; under a comma-decimal culture, typing 1234,5 gives
                ' 1234.5 and then 1.234,50, while an empty box stores 0.
                Rec("tar1").Value = Format(Convert.ToDouble(txtImporto1.Text), "N2")
            Else
                Rec("tar1").Value = 0
            End If

            If txtImporto2.Text <> "" Then
                Rec("tar2").Value = Format(Convert.ToDouble(txtImporto2.Text), "N2")
            Else
                Rec("tar2").Value = 0
            End If

            If txtImporto3.Text <> "" Then
                Rec("tar3").Value = Format(Convert.ToDouble(txtImporto3.Text), "N2")
            Else
                Rec("tar3").Value = 0
            End If

            If txtImporto4.Text <> "" Then
                Rec("tar4").Value = Format(Convert.ToDouble(txtImporto4.Text), "N2")
            Else
                Rec("tar4").Value = 0
            End If

            If txtImporto5.Text <> "" Then
                Rec("tar5").Value = Format(Convert.ToDouble(txtImporto5.Text), "N2")
            Else
                Rec("tar5").Value = 0
            End If

            If txtImporto6.Text <> "" Then
                Rec("tar6").Value = Format(Convert.ToDouble(txtImporto6.Text), "N2")
            Else
                Rec("tar6").Value = 0
            End If
            'FINE IMPORTO

            'IMPORTO FATTURATO

            If txtImportoF1.Text <> "" Then
                ' Invoiced amounts follow the same rule as the budget amounts: N2 text when
                ' filled, 0 when empty.
                Rec("tar1f").Value = Format(Convert.ToDouble(txtImportoF1.Text), "N2")
            Else
                Rec("tar1f").Value = 0
            End If

            If txtImportoF2.Text <> "" Then
                Rec("tar2f").Value = Format(Convert.ToDouble(txtImportoF2.Text), "N2")
            Else
                Rec("tar2f").Value = 0
            End If

            If txtImportoF3.Text <> "" Then
                Rec("tar3f").Value = Format(Convert.ToDouble(txtImportoF3.Text), "N2")
            Else
                Rec("tar3f").Value = 0
            End If

            If txtImportoF4.Text <> "" Then
                Rec("tar4f").Value = Format(Convert.ToDouble(txtImportoF4.Text), "N2")
            Else
                Rec("tar4f").Value = 0
            End If

            If txtImportoF5.Text <> "" Then
                Rec("tar5f").Value = Format(Convert.ToDouble(txtImportoF5.Text), "N2")
            Else
                Rec("tar5f").Value = 0
            End If

            If txtImportoF6.Text <> "" Then
                Rec("tar6f").Value = Format(Convert.ToDouble(txtImportoF6.Text), "N2")
            Else
                Rec("tar6f").Value = 0
            End If
            'FINE IMPORTO FATTURATO

            'PERCENTUALE
            If txtPerc1.Text <> "" Then
                ' Percentages are written as the raw box text with no parsing or rounding, leaving
                ' any conversion to the recordset field; an empty box stores 0.
                Rec("Perctar1").Value = txtPerc1.Text
            Else
                Rec("Perctar1").Value = 0
            End If

            If txtPerc2.Text <> "" Then
                Rec("Perctar2").Value = txtPerc2.Text
            Else
                Rec("Perctar2").Value = 0
            End If

            If txtPerc3.Text <> "" Then
                Rec("Perctar3").Value = txtPerc3.Text
            Else
                Rec("Perctar3").Value = 0
            End If

            If txtPerc4.Text <> "" Then
                Rec("Perctar4").Value = txtPerc4.Text
            Else
                Rec("Perctar4").Value = 0
            End If

            If txtPerc5.Text <> "" Then
                Rec("Perctar5").Value = txtPerc5.Text
            Else
                Rec("Perctar5").Value = 0
            End If

            If txtPerc6.Text <> "" Then
                Rec("Perctar6").Value = txtPerc6.Text
            Else
                Rec("Perctar6").Value = 0
            End If
            'FINE PERCENTUALE

            'PERCENTUALE FATTURATO
            If txtPercF1.Text <> "" Then
                ' Invoiced percentages use the same raw-text rule as the budget percentages above.
                Rec("Perctarf1").Value = txtPercF1.Text
            Else
                Rec("Perctarf1").Value = 0
            End If

            If txtPercF2.Text <> "" Then
                Rec("Perctarf2").Value = txtPercF2.Text
            Else
                Rec("Perctarf2").Value = 0
            End If

            If txtPercF3.Text <> "" Then
                Rec("Perctarf3").Value = txtPercF3.Text
            Else
                Rec("Perctarf3").Value = 0
            End If

            If txtPercF4.Text <> "" Then
                Rec("Perctarf4").Value = txtPercF4.Text
            Else
                Rec("Perctarf4").Value = 0
            End If

            If txtPercF5.Text <> "" Then
                Rec("Perctarf5").Value = txtPercF5.Text
            Else
                Rec("Perctarf5").Value = 0
            End If

            If txtPercF6.Text <> "" Then
                Rec("Perctarf6").Value = txtPercF6.Text
            Else
                Rec("Perctarf6").Value = 0
            End If

            'FINE PERCENTUALE FATTURATO

            Rec.UpdateBatch()
            ' The recordset is closed after the batch write, so its cursor is released before the
            ' connection closes in Finally.
            Rec.Close()

            MsgBox("OK ! Budget salvato con successo.", MsgBoxStyle.Exclamation)
            ' After a successful write the form is cleared and the buttons swap, so the user must
            ' start a new card before saving again; if any step above threw, these lines are
            ' skipped and Salva stays enabled.
            SvuotaCampiForm()
            cmdNuovo.Enabled = True
            cmdSalva.Enabled = False

        End If
        Finally
            ' The connection opened just before the Try is closed here on both the normal path and
            ' every early exit or exception inside it.
            Conn.Close()
        End Try

    End Sub

End Class
