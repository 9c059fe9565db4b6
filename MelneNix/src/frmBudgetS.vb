Imports ADODB
Public Class frmBudgetS
    Dim m_arCharset(, ) As String = New String(27, 1) {}
    Dim m_arAttachment As ArrayList = New ArrayList
    Dim m_bcancel As Boolean = False
    Dim m_eventtick As Long = 0
    Private FiltraNumeri As New CKeyFilterPunto
    Private TOTALE As Double = 0.0
    Private TOTALEF As Double = 0.0

    'Controllo per evitare che sia vuoto il campo Cliente
    Private Sub cbCliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCliente.LostFocus
        ' The ID textbox, not the combo, is what the save and duplicate checks read, so clearing
        ' the combo text must also drop the ID; otherwise the last selected Cliente would still be
        ' saved.
        If cbCliente.Text = "" Then txtIDCli.Text = ""
    End Sub
    'Controllo per evitare che sia vuoto il campo Mandante
    Private Sub cbMandante_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMandante.LostFocus
        If cbMandante.Text = "" Then txtIDMan.Text = ""
    End Sub
    'Controllo per evitare che sia vuoto il campo MandanteR
    Private Sub cbMandanteR_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMandanteR.LostFocus
        If cbMandanteR.Text = "" Then txtIDManR.Text = ""
    End Sub
    'Controllo per evitare che sia vuoto il campo ClienteR
    Private Sub cbClienteR_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbClienteR.LostFocus
        If cbClienteR.Text = "" Then txtIDCliR.Text = ""
    End Sub
    'Carica l'ID cliente
    Private Sub cbCliente_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCliente.SelectedValueChanged
        ' The index guard skips the events raised while the combo is unbound or reset to -1, when
        ' there is no selected value to copy.
        If cbCliente.SelectedIndex >= 0 Then
            txtIDCli.Text = cbCliente.SelectedValue.ToString
        End If

    End Sub

    Private Sub cbclienteR_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbClienteR.SelectedValueChanged
        ' The filter combo keeps its own ID copy in txtIDCliR, guarded the same way.
        If cbClienteR.SelectedIndex >= 0 Then
            txtIDCliR.Text = cbClienteR.SelectedValue.ToString
        End If

    End Sub

    'Carica l'ID Mandante
    Private Sub cbMandante_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMandante.SelectedValueChanged
        If cbMandante.SelectedIndex >= 0 Then
            txtIDMan.Text = cbMandante.SelectedValue.ToString
        End If


    End Sub
    'Carica l'ID Mandante
    Private Sub cbMandanteR_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMandanteR.SelectedValueChanged
        If cbMandanteR.SelectedIndex >= 0 Then
            txtIDManR.Text = cbMandanteR.SelectedValue.ToString
        End If

    End Sub
    ''' <summary>
    ''' Sets up the form in list mode: defaults the date and period, binds the four lookup combos,
    ''' installs key filters, and loads the unfiltered target grid.
    ''' </summary>
    Private Sub frmBudgetS_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Icon = frmMain.Icon


        txtData.Text = Today
        ' The period defaults to the year of today's date, so a new budget is filed under the
        ' current year unless the user changes it.
        cbCompetenza.Text = Year(txtData.Value)

        'MANDANTE
        cbMandante.DataSource = TabellaMandanti
        cbMandante.DisplayMember = "RagSoc"
        cbMandante.ValueMember = "codman"
        cbMandante.SelectedIndex = -1
        txtIDMan.Text = Nothing
        'cbCliente
        cbCliente.DataSource = TabellaClienti
        cbCliente.DisplayMember = "RagSoc"
        cbCliente.ValueMember = "id"
        cbCliente.SelectedIndex = -1
        txtIDCli.Text = Nothing
        'MandanteR
        cbMandanteR.DataSource = TabellaMandanti.Copy
        cbMandanteR.DisplayMember = "RagSoc"
        cbMandanteR.ValueMember = "codman"
        cbMandanteR.SelectedIndex = -1
        txtIDManR.Text = Nothing
        'clienteR
        cbClienteR.DataSource = TabellaClienti.Copy
        cbClienteR.DisplayMember = "RagSoc"
        cbClienteR.ValueMember = "id"
        cbClienteR.SelectedIndex = -1
        txtIDCliR.Text = Nothing

        'INSERENTO L'EVENTO DI FILTRO NELLE TEXTBOX - Tramite la classe ClEventoKeyPres.vb e le sue Funzioni
        AddHandler txtImporto1.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtImporto2.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtImporto3.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma
        AddHandler txtIDRiga.KeyPress, AddressOf FiltraNumeri.OnlyNumbersAndComma

        ' At load both filter combos are empty, so this lists every target.
        CaricalistaTarget()


        AggiungiEventoFocus(Me) 'AGGIUNGO GLI EVENTI CHE MI SERVERANNO IN OGNI SUB RICHIAMATA DALL'EVENTO FOCUS

        cbMandante.Focus()

    End Sub
    ' carico la griglia  con la lista dei target
    Sub CaricalistaTarget()
        Dim Db As ADODB.Connection = New ADODB.Connection
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        Try
            GroupBox5.Visible = True
            GroupBox5.Top = 9
            GroupBox5.Left = 113

            Dim ssql As String
            Dim filtroricerca As String
            Db.Open(strConn)
            filtroricerca = ""
            ssql = ""


            ' A filter applies only when the combo has both text and a bound value. Each filter is
            ' appended as an "And" clause after the fixed "idriga >0" condition, so either, both
            ' or none can be present. Example: Mandante filter only gives "WHERE idriga >0   And
            ' targets.CodMan = <value>".
            If Not cbMandanteR.Text = "" AndAlso cbMandanteR.SelectedValue IsNot Nothing Then filtroricerca = "  And targets.CodMan = " & cbMandanteR.SelectedValue
            If Not cbClienteR.Text = "" AndAlso cbClienteR.SelectedValue IsNot Nothing Then filtroricerca = filtroricerca & "  And targets.Codcli = " & cbClienteR.SelectedValue

            ssql = "SELECT targets.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC "
            ssql = ssql & "FROM targets LEFT JOIN mandanti ON targets.codman = mandanti.codman "
            ' The joins are LEFT joins, so a target with no Cliente (codcli stored as DBNull by
            ' the save) still appears. Its ragsocC is null.
            ssql = ssql & "LEFT JOIN clienti ON targets.codcli = clienti.codcli "
            ssql = ssql & "WHERE idriga >0 " & filtroricerca & " "
            ssql = ssql & "ORDER BY clienti.ragsoc "

            rs.Open(ssql, Db, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


            GridTarget.Rows.Clear()

            GridTarget.EnableHeadersVisualStyles = False

            ' Header colours are set by index, so they depend on the fixed column order that the
            ' Rows.Add call below fills.
            GridTarget.Columns(1).HeaderCell.Style.BackColor = Color.Yellow
            GridTarget.Columns(2).HeaderCell.Style.BackColor = Color.Yellow
            GridTarget.Columns(3).HeaderCell.Style.BackColor = Color.Yellow
            GridTarget.Columns(4).HeaderCell.Style.BackColor = Color.Yellow
            GridTarget.Columns(5).HeaderCell.Style.BackColor = Color.Yellow
            GridTarget.Columns(6).HeaderCell.Style.BackColor = Color.LimeGreen
            GridTarget.Columns(7).HeaderCell.Style.BackColor = Color.LimeGreen
            GridTarget.Columns(8).HeaderCell.Style.BackColor = Color.LimeGreen
            GridTarget.Columns(9).HeaderCell.Style.BackColor = Color.LimeGreen
            GridTarget.Columns(10).HeaderCell.Style.BackColor = Color.LimeGreen
            GridTarget.Columns(11).HeaderCell.Style.BackColor = Color.LimeGreen
            GridTarget.Columns(12).HeaderCell.Style.BackColor = Color.LimeGreen
            GridTarget.Columns(13).HeaderCell.Style.BackColor = Color.LimeGreen
            GridTarget.Columns(14).HeaderCell.Style.BackColor = Color.LimeGreen
            GridTarget.Columns(15).HeaderCell.Style.BackColor = Color.LimeGreen
            GridTarget.Columns(16).HeaderCell.Style.BackColor = Color.LimeGreen
            GridTarget.Columns(17).HeaderCell.Style.BackColor = Color.LimeGreen
            GridTarget.Columns(18).HeaderCell.Style.BackColor = Color.LimeGreen
            GridTarget.Columns(19).HeaderCell.Style.BackColor = Color.Yellow
            GridTarget.Columns(20).HeaderCell.Style.BackColor = Color.Yellow
            GridTarget.Columns(21).HeaderCell.Style.BackColor = Color.Yellow
            GridTarget.Columns(22).HeaderCell.Style.BackColor = Color.Yellow


            Do Until rs.EOF

                ' Column order: 0 and 1 both hold field 0 (the row ID, which the double-click
                ' handler reads from cell 1); 2 date; 3-4 Mandante and Cliente names; 5-8
                ' Imp01O-04O; 9 Otot; 10-13 Perc01O-04O; 14-17 Imp01F-04F; 18 Ftot; 19-22
                ' Perc01F-04F. Calling ToString on the names turns a DBNull from the left joins
                ' into an empty string.
                GridTarget.Rows.Add(rs.Fields(0).Value, rs.Fields(0).Value, rs.Fields("data").Value, rs.Fields("ragsocM").Value.ToString(), rs.Fields("ragsocC").Value.ToString(), rs.Fields("Imp01O").Value, rs.Fields("Imp02O").Value, rs.Fields("Imp03O").Value, rs.Fields("Imp04O").Value, rs.Fields("Otot").Value, rs.Fields("Perc01O").Value, rs.Fields("Perc02O").Value, rs.Fields("Perc03O").Value, rs.Fields("Perc04O").Value, rs.Fields("Imp01F").Value, rs.Fields("Imp02F").Value, rs.Fields("Imp03F").Value, rs.Fields("Imp04F").Value, rs.Fields("Ftot").Value, rs.Fields("Perc01F").Value, rs.Fields("Perc02F").Value, rs.Fields("Perc03F").Value, rs.Fields("Perc04F").Value)


                GridTarget.Rows(GridTarget.Rows.Count - 1).Height = 30  ' imposto l'altezza della riga inserita

                rs.MoveNext()

            Loop

            ' On success both objects are closed here. The Finally block therefore checks State,
            ' so it only closes what an exception left open.
            rs.Close()
            Db.Close()

        Catch ex As Exception

            ' Any error, including a bad filter value, only shows a message; the grid keeps
            ' whatever rows were already added.
            MsgBox(ex.Message, vbExclamation)

        Finally
            If rs.State <> ObjectStateEnum.adStateClosed Then rs.Close()
            If Db.State <> ObjectStateEnum.adStateClosed Then Db.Close()
        End Try


    End Sub


    Private Sub cmdChiudi_Click(sender As Object, e As EventArgs) Handles cmdChiudi.Click
        ' Cancels the edit view when the edit panels are showing. The form itself closes only when
        ' the list panel is already visible.
        If GroupBox5.Visible = True Then
            Me.Close()

        Else
            Me.GroupBox6.Visible = False
            Me.GroupBox3.Visible = False
            Me.GroupBox5.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Switches to a blank entry: the list is hidden, only Salva and Annulla are usable, and the
    ''' row ID ends at 0, which cmdSalva treats as an insert.
    ''' </summary>
    Private Sub cmdNuovo_Click(sender As Object, e As EventArgs) Handles cmdNuovo.Click
        GroupBox5.Visible = False
        GroupBox6.Visible = True
        GroupBox3.Visible = True
        cmdNuovo.Enabled = False
        cmdSalva.Enabled = True
        cmdAnnulla.Enabled = True
        ' This empty value is immediately overwritten with 0 by SvuotaCampiForm.
        txtIDRiga.Text = ""
        SvuotaCampiForm()
        cbMandante.Focus()

        ' The period is re-derived from the date text. Year converts that text to a date using VB
        ' conversion rules.
        cbCompetenza.Text = Year(txtData.Text)

    End Sub

    ''' <summary>
    ''' Resets only the row ID (to 0, meaning "new") and the Mandante/Cliente selection. The amount
    ''' and percentage boxes keep their values, so a new entry starts from whatever was last shown.
    ''' </summary>
    Private Sub SvuotaCampiForm()
        txtIDRiga.Text = 0
        txtIDMan.Text = Nothing
        txtIDCli.Text = Nothing
        cbMandante.Text = Nothing
        cbCliente.Text = Nothing

    End Sub

    Private Sub cmdAnnulla_Click(sender As Object, e As EventArgs) Handles cmdAnnulla.Click
        AbilitaCerca()
    End Sub

    ''' <summary>
    ''' Returns the buttons to search state: Nuovo and Stampa enabled; Salva, Elimina and Modifica
    ''' disabled. Annulla is left enabled by the last assignment.
    ''' </summary>
    Private Sub AbilitaCerca()
        AggiungiEventoFocus(Me) 'AGGIUNGO GLI EVENTI CHE MI SERVERANNO IN OGNI SUB RICHIAMATA DALL'EVENTO FOCUS
        cmdNuovo.Enabled = True
        cmdSalva.Enabled = False
        cmdStampa.Enabled = True
        cmdAnnulla.Enabled = False

        cmdElimina.Enabled = False
        cmdModifica.Enabled = False
        cmdAnnulla.Enabled = True

        cbMandante.Enabled = True
        SvuotaCampiForm()
    End Sub

    ''' <summary>
    ''' Inserts a new target when txtIDRiga is 0 or empty, otherwise updates the row with that ID.
    ''' All values are read from the text boxes, with empty boxes stored as 0.
    ''' </summary>
    Private Sub cmdSalva_Click(sender As Object, e As EventArgs) Handles cmdSalva.Click

        Dim sSQL As String = Nothing
        Dim Db As ADODB.Connection = New ADODB.Connection
        Dim rs As ADODB.Recordset = New ADODB.Recordset

        ' Passes if either ID is set. The Mandante check further down then stops any save with an
        ' empty Mandante, so in practice Mandante is required and Cliente is optional.
        If txtIDMan.Text = "" And txtIDCli.Text = "" Then
            MsgBox("ATTENZIONE ! - Devi inserire almeno uno dei due campi Mandante e Cliente.", vbCritical)
            Exit Sub
        End If


        Db.ConnectionString = strConn
        Db.Open()
        ' The empty ID is normalised to 0 so the numeric comparisons below, which rely on VB's
        ' string-to-number conversion, treat it as a new row.
        If txtIDRiga.Text = "" Then txtIDRiga.Text = 0


        If txtIDMan.Text = "" Then
            MsgBox("La ditta Mandante non può essere vuota.", vbCritical)
            Db.Close()
            Exit Sub
        End If


        ' The duplicate check runs only for new rows, so editing an existing budget never collides
        ' with itself. A blank Cliente is passed as an empty string, which the check matches
        ' against rows whose codcli is null.
        If txtIDRiga.Text = 0 AndAlso EsisteGiaBugetCliente(txtIDCli.Text, txtIDMan.Text, cbCompetenza.Text) Then
            MsgBox("ATTENZIONE !!! - Budget Ciente già presente in archivio", vbCritical)
        Else

            'vado ad inserire il Budget cliente
            If txtIDRiga.Text = 0 Then

                ' The condition is always false, so this opens an empty but updatable recordset
                ' over the targets columns, ready for AddNew.
                sSQL = "select * from targets where 0"

            Else

                sSQL = "select * from targets where idriga =" & txtIDRiga.Text

            End If
            rs.Open(sSQL, Db, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' For an existing ID the recordset is positioned on that row and its fields are
            ' overwritten in place. If the ID matched no row, the field writes have no current
            ' record.
            If txtIDRiga.Text = 0 Or txtIDRiga.Text = "" Then rs.AddNew()
            If txtIDMan.Text <> "" Then rs.Fields("codman").Value = txtIDMan.Text
            If txtIDCli.Text <> "" Then rs.Fields("codcli").Value = txtIDCli.Text Else rs.Fields("codcli").Value = DBNull.Value
            ' Only the first 10 characters of the date picker text are stored.
            rs.Fields("data").Value = Mid(txtData.Text, 1, 10)
            rs.Fields("periodo").Value = cbCompetenza.Text

            If txtImporto1.Text <> "" Then
                rs.Fields("Imp01O").Value = Format(Convert.ToDouble(txtImporto1.Text), "N2")
            Else
                rs.Fields("Imp01O").Value = 0
            End If
            If txtImporto2.Text <> "" Then
                rs.Fields("Imp02O").Value = Format(Convert.ToDouble(txtImporto2.Text), "N2")
            Else
                rs.Fields("Imp02O").Value = 0
            End If
            If txtImporto3.Text <> "" Then
                rs.Fields("Imp03O").Value = Format(Convert.ToDouble(txtImporto3.Text), "N2")
            Else
                rs.Fields("Imp03O").Value = 0
            End If
            If txtImporto4.Text <> "" Then
                rs.Fields("Imp04O").Value = Format(Convert.ToDouble(txtImporto4.Text), "N2")
            Else
                rs.Fields("Imp04O").Value = 0
            End If
            If txtTotO.Text <> "" Then
                rs.Fields("OTot").Value = Format(Convert.ToDouble(txtTotO.Text), "N2")
            Else
                rs.Fields("OTot").Value = 0
            End If
            If txtPerc1.Text <> "" Then
                ' Percentages are written as typed, with no numeric conversion or formatting.
                rs.Fields("Perc01O").Value = txtPerc1.Text
            Else
                rs.Fields("Perc01O").Value = 0
            End If
            If txtPerc2.Text <> "" Then
                rs.Fields("Perc02O").Value = txtPerc2.Text
            Else
                rs.Fields("Perc02O").Value = 0
            End If

            If txtPerc3.Text <> "" Then
                rs.Fields("Perc03O").Value = txtPerc3.Text
            Else
                rs.Fields("Perc03O").Value = 0
            End If

            If txtPerc4.Text <> "" Then
                rs.Fields("Perc04O").Value = txtPerc4.Text
            Else
                rs.Fields("Perc04O").Value = 0
            End If
            If txtImportoF1.Text <> "" Then
                rs.Fields("Imp01F").Value = Format(Convert.ToDouble(txtImportoF1.Text), "N2")

            Else
                rs.Fields("Imp01F").Value = 0
            End If
            If txtImportoF2.Text <> "" Then
                rs.Fields("Imp02F").Value = Format(Convert.ToDouble(txtImportoF2.Text), "N2")

            Else
                rs.Fields("Imp02F").Value = 0
            End If
            If txtImportoF3.Text <> "" Then
                rs.Fields("Imp03F").Value = Format(Convert.ToDouble(txtImportoF3.Text), "N2")

            Else
                rs.Fields("Imp03F").Value = 0
            End If
            If txtImportoF4.Text <> "" Then
                rs.Fields("Imp04F").Value = Format(Convert.ToDouble(txtImportoF4.Text), "N2")

            Else
                rs.Fields("Imp04F").Value = 0
            End If
            If txtTotF.Text <> "" Then
                rs.Fields("FTot").Value = Format(Convert.ToDouble(txtTotF.Text), "N2")

            Else
                rs.Fields("FTot").Value = 0
            End If
            If txtPercF1.Text <> "" Then
                rs.Fields("Perc01F").Value = txtPercF1.Text

            Else
                rs.Fields("Perc01F").Value = 0
            End If

            If txtPercF2.Text <> "" Then
                rs.Fields("Perc02F").Value = txtPercF2.Text

            Else
                rs.Fields("Perc02F").Value = 0
            End If
            If txtPercF3.Text <> "" Then
                rs.Fields("Perc03F").Value = txtPercF3.Text


            Else
                rs.Fields("Perc03F").Value = 0
            End If
            If txtPercF4.Text <> "" Then
                rs.Fields("Perc04F").Value = txtPercF4.Text

            Else
                rs.Fields("Perc04F").Value = 0
            End If
            ' Writes the pending insert or update to the database in one step.
            rs.UpdateBatch()
            rs.Close()

            MsgBox("OK ! Budget salvato con successo.", vbExclamation)

            SvuotaCampiForm()
            ' Reloading the grid also makes the list panel visible again, so the user sees the
            ' saved row.
            CaricalistaTarget()
        End If
        Db.Close()


        ' Nuovo and Salva are reset here even when the duplicate message was shown and nothing was
        ' saved.
        cmdNuovo.Enabled = True
        cmdSalva.Enabled = False


    End Sub

    ''' <summary>
    ''' Opens the selected grid row for viewing. The ID comes from cell 1, so this depends on the
    ''' column layout filled in CaricalistaTarget.
    ''' </summary>
    Private Sub GridTarget_DoubleClick(sender As Object, e As EventArgs) Handles GridTarget.DoubleClick

        If GridTarget.SelectedRows.Count > 0 Then
            TrovaDatiBudgetDaIDRiga(CInt(GridTarget.SelectedRows(0).Cells(1).Value))
        End If

    End Sub
    ''' <summary>
    ''' Loads one targets row into the edit panels and leaves the form in read-only edit state:
    ''' Salva stays disabled until Modifica is pressed, after which cmdSalva updates this row
    ''' because txtIDRiga is non-zero. The ID must match an existing row, since the fields are read
    ''' without an EOF check.
    ''' </summary>
    Sub TrovaDatiBudgetDaIDRiga(ByVal idriga As Integer)


        GroupBox6.Visible = True
        GroupBox3.Visible = True
        SvuotaCampiForm()

        Dim sqlMan As String
        Dim Db As ADODB.Connection = New ADODB.Connection
        Dim rs As ADODB.Recordset = New ADODB.Recordset

        Db.ConnectionString = strConn
        Db.Open()
        ' The ID box is set before building the query because the SQL reads it back from the box,
        ' and later saves and deletes use it too.
        txtIDRiga.Text = idriga

        'RECUPERO I DATI GENERALI DELLA TARGETS
        sqlMan = "select * from  targets where idriga =" & txtIDRiga.Text


        rs.Open(sqlMan, Db, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If Not IsDBNull(rs.Fields("data").Value) Then
            txtData.Value = rs.Fields("data").Value
        End If

        If Not IsDBNull(rs.Fields("periodo").Value) Then
            cbCompetenza.Text = rs.Fields("periodo").Value.ToString
        End If


        If Not IsDBNull(rs.Fields("codman").Value) Then
            txtIDMan.Text = rs.Fields("codman").Value
            ' The combo text is filled with the name that TrovaNomedaID returns for the table and
            ' ID, while the ID box keeps the stored code.
            cbMandante.Text = TrovaNomedaID("mandanti", txtIDMan.Text)
        End If

        If Not IsDBNull(rs.Fields("codcli").Value) Then
            txtIDCli.Text = rs.Fields("codcli").Value
            cbCliente.Text = TrovaNomedaID("clienti", txtIDCli.Text)
        End If

        ' Each field is copied only when it is not DBNull. A null column leaves the box with its
        ' previous content, since SvuotaCampiForm does not clear amounts or percentages.
        If Not IsDBNull(rs.Fields("imp01O").Value) Then txtImporto1.Text = Format(rs.Fields("imp01O").Value, "N2")
        If Not IsDBNull(rs.Fields("imp02O").Value) Then txtImporto2.Text = Format(rs.Fields("imp02O").Value, "N2")
        If Not IsDBNull(rs.Fields("imp03O").Value) Then txtImporto3.Text = Format(rs.Fields("imp03O").Value, "N2")
        If Not IsDBNull(rs.Fields("imp04O").Value) Then txtImporto4.Text = Format(rs.Fields("imp04O").Value, "N2")
        If Not IsDBNull(rs.Fields("Otot").Value) Then txtTotO.Text = Format(rs.Fields("Otot").Value, "N2")
        ' "N" formats with the culture's default number of decimals, while amounts use an explicit
        ' "N2".
        If Not IsDBNull(rs.Fields("perc01O").Value) Then txtPerc1.Text = Format(rs.Fields("perc01O").Value, "N")
        If Not IsDBNull(rs.Fields("perc02O").Value) Then txtPerc2.Text = Format(rs.Fields("perc02O").Value, "N")
        If Not IsDBNull(rs.Fields("perc03O").Value) Then txtPerc3.Text = Format(rs.Fields("perc03O").Value, "N")
        If Not IsDBNull(rs.Fields("perc04O").Value) Then txtPerc4.Text = Format(rs.Fields("perc04O").Value, "N")

        If Not IsDBNull(rs.Fields("imp01F").Value) Then txtImportoF1.Text = Format(rs.Fields("imp01F").Value, "N2")
        If Not IsDBNull(rs.Fields("imp02F").Value) Then txtImportoF2.Text = Format(rs.Fields("imp02F").Value, "N2")
        If Not IsDBNull(rs.Fields("imp03F").Value) Then txtImportoF3.Text = Format(rs.Fields("imp03F").Value, "N2")
        If Not IsDBNull(rs.Fields("imp04F").Value) Then txtImportoF4.Text = Format(rs.Fields("imp04F").Value, "N2")
        If Not IsDBNull(rs.Fields("Ftot").Value) Then txtTotF.Text = Format(rs.Fields("Ftot").Value, "N2")

        If Not IsDBNull(rs.Fields("perc01F").Value) Then txtPercF1.Text = Format(rs.Fields("perc01F").Value, "N")
        If Not IsDBNull(rs.Fields("perc02F").Value) Then txtPercF2.Text = Format(rs.Fields("perc02F").Value, "N")
        If Not IsDBNull(rs.Fields("perc03F").Value) Then txtPercF3.Text = Format(rs.Fields("perc03F").Value, "N")
        If Not IsDBNull(rs.Fields("perc04F").Value) Then txtPercF4.Text = Format(rs.Fields("perc04F").Value, "N")


        rs.Close()
        Db.Close()

        GroupBox5.Visible = False
        cmdSalva.Enabled = False
        cmdModifica.Enabled = True
        cmdElimina.Enabled = True
        cmdStampa.Enabled = True
        cbMandante.Focus()
    End Sub


    ''' <summary>
    ''' Keys.Delete has value 46, which as a character is '.', so a typed period is replaced by a
    ''' comma in every amount box.
    ''' </summary>
    Private Sub txtImporto1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtImporto1.KeyPress, txtImporto2.KeyPress, txtImporto3.KeyPress, txtImporto4.KeyPress, txtImportoF1.KeyPress, txtImportoF2.KeyPress, txtImportoF3.KeyPress, txtImportoF4.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Delete) Then

            e.KeyChar = ","

        End If

    End Sub

    Private Sub txtImporto1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtImporto1.Validating, txtImporto2.Validating, txtImporto3.Validating, txtImporto4.Validating, txtImportoF1.Validating, txtImportoF2.Validating, txtImportoF3.Validating, txtImportoF4.Validating

        ' All eight amount boxes share this validation through VerNumeric.
        VerNumeric(sender, True)

    End Sub

    ''' <summary>
    ''' Unlocks saving for a record opened by double-click. No field is enabled or disabled here;
    ''' only the button state changes.
    ''' </summary>
    Private Sub cmdModifica_Click(sender As Object, e As EventArgs) Handles cmdModifica.Click
        cmdModifica.Enabled = False
        cmdSalva.Enabled = True

    End Sub

    ''' <summary>
    ''' The same period-to-comma substitution for the eight percentage boxes.
    ''' </summary>
    Private Sub txtPerc1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPercF1.KeyPress, txtPercF2.KeyPress, txtPercF3.KeyPress, txtPercF4.KeyPress, txtPerc1.KeyPress, txtPerc2.KeyPress, txtPerc3.KeyPress, txtPerc4.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Delete) Then

            e.KeyChar = ","

        End If

    End Sub

    ''' <summary>
    ''' Leaving an ordinary amount box recalculates txtTotO and mirrors the value into the matching
    ''' F box. txtTotF is not recomputed here; that happens in PictureBox7_Click.
    ''' </summary>
    Private Sub txtImporto1_LostFocus(sender As Object, e As EventArgs) Handles txtImporto1.LostFocus
        PictureBox1_Click(sender, e)
        txtImportoF1.Text = txtImporto1.Text
    End Sub

    Private Sub txtImporto2_LostFocus(sender As Object, e As EventArgs) Handles txtImporto2.LostFocus
        PictureBox1_Click(sender, e)
        txtImportoF2.Text = txtImporto2.Text
    End Sub

    Private Sub txtImporto3_LostFocus(sender As Object, e As EventArgs) Handles txtImporto3.LostFocus
        PictureBox1_Click(sender, e)
        txtImportoF3.Text = txtImporto3.Text
    End Sub

    Private Sub txtImporto4_LostFocus(sender As Object, e As EventArgs) Handles txtImporto4.LostFocus
        PictureBox1_Click(sender, e)
        txtImportoF4.Text = txtImporto4.Text
    End Sub

    ''' <summary>
    ''' Sums the four ordinary amounts into txtTotO; any box that is not numeric counts as 0.
    ''' Example: 100, 200, empty and "abc" give 300 shown with two decimals.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Dim TOT1 As Double = 0
        Dim IMP1 As Double = 0
        Dim IMP2 As Double = 0
        Dim IMP3 As Double = 0
        Dim IMP4 As Double = 0
        If IsNumeric(txtImporto1.Text) Then IMP1 = txtImporto1.Text
        If IsNumeric(txtImporto2.Text) Then IMP2 = txtImporto2.Text
        If IsNumeric(txtImporto3.Text) Then IMP3 = txtImporto3.Text
        If IsNumeric(txtImporto4.Text) Then IMP4 = txtImporto4.Text

        txtTotO.Text = Format(TOT1, "N2")

        TOT1 = IMP1 + IMP2 + IMP3 + IMP4
        txtTotO.Text = Format(TOT1, "N2")

    End Sub

    ''' <summary>
    ''' Clears the four ordinary amounts and sets the total to 0. The F boxes that were mirrored
    ''' from them are left unchanged.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        txtImporto1.Text = ""
        txtImporto2.Text = ""
        txtImporto3.Text = ""
        txtImporto4.Text = ""
        txtTotO.Text = 0
    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs)
        Dim TOT1 As Double = 0
        Dim IMP1 As Double = 0
        Dim IMP2 As Double = 0
        Dim IMP3 As Double = 0
        Dim IMP4 As Double = 0

        If txtImportoF1.Text <> "" Then IMP1 = txtImportoF1.Text
        If txtImportoF2.Text <> "" Then IMP2 = txtImportoF2.Text
        If txtImportoF3.Text <> "" Then IMP3 = txtImportoF3.Text
        If txtImportoF4.Text <> "" Then IMP4 = txtImportoF4.Text

        TOT1 = IMP1 + IMP2 + IMP3 + IMP4
        txtTotF.Text = Format(TOT1, "N2")
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        txtImportoF1.Text = ""
        txtImportoF2.Text = ""
        txtImportoF3.Text = ""
        txtImportoF4.Text = ""
        txtTotF.Text = 0
    End Sub

    ''' <summary>
    ''' Percentages are mirrored to the F side on exit, the same way as amounts but with no
    ''' recalculation.
    ''' </summary>
    Private Sub txtPerc1_LostFocus(sender As Object, e As EventArgs) Handles txtPerc1.LostFocus
        txtPercF1.Text = txtPerc1.Text
    End Sub

    Private Sub txtPerc2_LostFocus(sender As Object, e As EventArgs) Handles txtPerc2.LostFocus
        txtPercF2.Text = txtPerc2.Text
    End Sub

    Private Sub txtPerc3_LostFocus(sender As Object, e As EventArgs) Handles txtPerc3.LostFocus
        txtPercF3.Text = txtPerc3.Text
    End Sub

    Private Sub txtPerc4_LostFocus(sender As Object, e As EventArgs) Handles txtPerc4.LostFocus
        txtPercF4.Text = txtPerc4.Text
    End Sub

    ''' <summary>
    ''' Splits txtTotO evenly into the four ordinary amounts. Example: a total of 1000 gives 250.00
    ''' in each box. A non-numeric total counts as 0 and zeroes all four.
    ''' </summary>
    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        Dim TOT1 As Double = 0
        If IsNumeric(txtTotO.Text) Then TOT1 = txtTotO.Text
        Dim importo1 As Double = 0
        Dim importo2 As Double = 0
        Dim importo3 As Double = 0
        Dim importo4 As Double = 0

        importo1 = TOT1 / 4
        importo2 = TOT1 / 4
        importo3 = TOT1 / 4
        importo4 = TOT1 / 4


        txtImporto1.Text = Format(importo1, "N2")
        txtImporto2.Text = Format(importo2, "N2")
        txtImporto3.Text = Format(importo3, "N2")
        txtImporto4.Text = Format(importo4, "N2")
    End Sub

    ''' <summary>
    ''' The same even split for the F side, from txtTotF into txtImportoF1-4.
    ''' </summary>
    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        Dim TOT1 As Double = 0
        If IsNumeric(txtTotF.Text) Then TOT1 = txtTotF.Text
        Dim importo1 As Double = 0
        Dim importo2 As Double = 0
        Dim importo3 As Double = 0
        Dim importo4 As Double = 0

        importo1 = TOT1 / 4
        importo2 = TOT1 / 4
        importo3 = TOT1 / 4
        importo4 = TOT1 / 4


        txtImportoF1.Text = Format(importo1, "N2")
        txtImportoF2.Text = Format(importo2, "N2")
        txtImportoF3.Text = Format(importo3, "N2")
        txtImportoF4.Text = Format(importo4, "N2")
    End Sub

    ''' <summary>
    ''' Sums the four F amounts, treating any non-numeric box as 0, and keeps the result in the
    ''' TOTALEF field as well as in txtTotF.
    ''' </summary>
    Private Sub PictureBox7_Click(sender As Object, e As EventArgs) Handles PictureBox7.Click
        Dim TOT1 As Double = 0
        Dim IMP1 As Double = 0
        Dim IMP2 As Double = 0
        Dim IMP3 As Double = 0
        Dim IMP4 As Double = 0


        If IsNumeric(txtImportoF1.Text) Then IMP1 = txtImportoF1.Text
        If IsNumeric(txtImportoF2.Text) Then IMP2 = txtImportoF2.Text
        If IsNumeric(txtImportoF3.Text) Then IMP3 = txtImportoF3.Text
        If IsNumeric(txtImportoF4.Text) Then IMP4 = txtImportoF4.Text
        txtTotF.Text = Format(TOT1, "N2")

        TOTALEF = IMP1 + IMP2 + IMP3 + IMP4
        txtTotF.Text = Format(TOTALEF, "N2")
    End Sub

    ''' <summary>
    ''' Resets only the ordinary total and the TOTALE field; the four amount boxes keep their
    ''' values.
    ''' </summary>
    Private Sub PictureBox4_Click_2(sender As Object, e As EventArgs) Handles PictureBox4.Click
        txtTotO.Text = 0
        TOTALE = 0
    End Sub

    ''' <summary>
    ''' Resets only the F total and the TOTALEF field; the four F amounts keep their values.
    ''' </summary>
    Private Sub PictureBox8_Click(sender As Object, e As EventArgs) Handles PictureBox8.Click
        txtTotF.Text = 0
        TOTALEF = 0
    End Sub

    Private Sub txtTotO_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtTotO.Validating
        VerNumeric(sender, True)
    End Sub

    Private Sub txtTotF_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtTotF.Validating
        VerNumeric(sender, True)
    End Sub

    Private Sub cmdCerca_Click(sender As Object, e As EventArgs) Handles cmdCerca.Click
        CaricalistaTarget()
    End Sub

    ''' <summary>
    ''' Deletes the target currently loaded in the form, after a Yes/No confirmation. The 0 guard
    ''' blocks new or cleared forms, because SvuotaCampiForm resets the ID to 0.
    ''' </summary>
    Private Sub cmdElimina_Click(sender As Object, e As EventArgs) Handles cmdElimina.Click

        If txtIDRiga.Text = 0 Then
            MsgBox("Devi selezionare la riga da eliminare", vbInformation)
            Exit Sub
        End If
        Dim rispostaMsg As MsgBoxResult

        rispostaMsg = MsgBox("Sei Sicuro di cancellare il target selezionato ?", vbYesNo + vbQuestion)
        If rispostaMsg = MsgBoxResult.No Then Exit Sub

        Dim strSQL As String = ""


        Dim Db As ADODB.Connection = New ADODB.Connection
        Db.ConnectionString = strConn
        Db.Open()

        ' The row is identified only by the ID box, so whatever ID is showing is the row removed.
        strSQL = "DELETE FROM targets WHERE idriga = " & txtIDRiga.Text
        Db.Execute(strSQL)

        MsgBox("OK - Target cancellato con successo.", vbInformation)
        SvuotaCampiForm()
        ' The grid is reloaded while the connection is still open; the reload opens its own
        ' connection.
        CaricalistaTarget()
        cmdNuovo.Enabled = True


        Db.Close()
    End Sub
    'Vero se esiste già un budget dello stesso cliente e mandante per il periodo
    Private Function EsisteGiaBugetCliente(ByVal codcli As String, ByVal codman As String, ByVal periodo As String) As Boolean
        Dim Db As New ADODB.Connection
        Dim cmd As New ADODB.Command
        Db.Open(strConn)
        cmd.ActiveConnection = Db
        cmd.CommandText = "SELECT idriga FROM targets WHERE codman = ? AND periodo = ? AND IFNULL(codcli, '') = ?"
        cmd.Parameters.Append(cmd.CreateParameter("codman", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 20, codman))
        cmd.Parameters.Append(cmd.CreateParameter("periodo", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 20, periodo))
        cmd.Parameters.Append(cmd.CreateParameter("codcli", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 20, codcli))
        Dim rs As ADODB.Recordset = cmd.Execute()
        ' Any matching row makes the result True; the row count and the IDs themselves are not
        ' used.
        EsisteGiaBugetCliente = Not rs.EOF
        rs.Close()
        Db.Close()
    End Function
End Class
