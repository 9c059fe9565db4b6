' Manages promotions stored in the promozioni table, where each article line of a promotion is its
' own record and the header fields are repeated on every record. CaricaElencoPromozioni fills
' GridListaOrdini with one row per number and principal. A double-click there loads that
' promotion's records into the DettOrdine grid and the header controls. cmdNuovoOrd_Click clears
' the editor and sets the Azionecorrente flag to "nuovo", which makes Salva add a record for every
' line. Otherwise Salva matches each grid line to its record by IDpromo in cell 0. cmdCan deletes
' a single line record straight away.
Imports MelneNix.Module1
Imports ADODB

Partial Public Class frmPromozioni
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Bound in New to its own copy of the client table; its SelectedValue is what txtIDCli shows
    ''' and what Salva writes as codcli.
    ''' </summary>
    Public WithEvents cbCliente As ComboBox
    ''' <summary>
    ''' Bound to its own copy of the principal table; its SelectedValue feeds txtIDMan, which Salva
    ''' writes as codman and uses to find the records to update.
    ''' </summary>
    Protected WithEvents cbMandante As ComboBox

    ''' <summary>
    ''' The principal and client combos list copies of the tables loaded at start (each combo keeps its own
    ''' choice); the code of the principal and client chosen on the promotion shows in txtIDMan / txtIDCli.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Lega(cbMandante, TabellaMandanti.Copy, "RagSoc", "codman")
        Lega(cbCliente, TabellaClienti.Copy, "RagSoc", "Id")
        ' cbMan and cbCli are the filters CaricaElencoPromozioni reads, separate from the combos
        ' of the promotion being edited.
        Lega(cbMan, TabellaMandanti.Copy, "RagSoc", "codman")
        Lega(cbCli, TabellaClienti.Copy, "RagSoc", "Id")
        ' With DataSourceUpdateMode.Never the link runs one way: a change of the combo's
        ' SelectedValue rewrites the text box, but typing in the text box never changes the combo.
        txtIDMan.DataBindings.Add("Text", cbMandante, "SelectedValue", True, DataSourceUpdateMode.Never)
        txtIDCli.DataBindings.Add("Text", cbCliente, "SelectedValue", True, DataSourceUpdateMode.Never)
    End Sub

    '*** SALVA ORDINE , RITORNA VERO SE SALVATAGGIO ANDATO A BUON FINE ALTRIMENTI FALSO
    Private Function Salva(SoloSalva As Boolean) As Boolean
        ' Starting at False means every early Exit Function, and the Catch, returns False; only
        ' the two success branches set True.
        Salva = False
        Try
            Dim sSQL As String
            sSQL = vbNullString
            Dim db As New ADODB.Connection
            Dim rsOrd As New ADODB.Recordset
            Dim rsMagaz As New ADODB.Recordset
            db.ConnectionString = strConn
            db.Open()

            ' The checks run in this order (lines, principal, client, title), and the first that
            ' fails shows its message and returns False before anything is written.
            If DettOrdine.RowCount = 0 Then
                MsgBox("Non sono presenti righe nella Promo.", MsgBoxStyle.Exclamation)
                Exit Function
            End If
            If txtIDMan.Text = vbNullString Then
                MsgBox("Selezionare la mandante", MsgBoxStyle.Exclamation)
                Exit Function
            End If
            If txtIDCli.Text = vbNullString Then
                MsgBox("Selezionare il cliente", MsgBoxStyle.Exclamation)
                Exit Function
            End If
            If txtTitoloPromo.Text = "" Then
                MsgBox("Devi scrivere il tipo di promozione", MsgBoxStyle.Exclamation)
                Exit Function
            End If
            ' For a new promotion the whole table is opened only to call AddNew. For an edit, only
            ' the records of that number and principal are opened. Val turns non-numeric text into
            ' 0, so txtNumOrd "15" with txtIDMan "3" gives "where numpromo= 15 AND codman = 3".
            If Azionecorrente = "nuovo" Then
                sSQL = "select * from promozioni"    '---> nuovo documento
            Else
                sSQL = "select * from promozioni where numpromo= " & CLng(Val(txtNumOrd.Text)) & " AND codman = " & CLng(Val(txtIDMan.Text))
            End If
            ' The dynamic, optimistic cursor allows AddNew and changes to fields. UpdateBatch then
            ' writes the current record.
            rsOrd.Open(sSQL, db, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Dim r As Integer
            For r = 0 To DettOrdine.Rows.Count - 1
                ' A saved promotion's records are read again for each line after the first, up to the line's own (its IDpromo is
                ' in cell 0); a line added since has none and is added with the promotion's number and date.
                If Azionecorrente <> "nuovo" And r > 0 Then rsOrd.Close() : rsOrd.Open(sSQL, db, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                ' Both sides are appended to "" so a Null field or an empty cell compares as empty
                ' text; for example, record IDpromo 57 matches a cell holding "57". A line whose
                ' cell 0 matches no record runs the loop to EOF.
                Do Until Azionecorrente = "nuovo" OrElse rsOrd.EOF OrElse rsOrd("IDpromo").Value & "" = DettOrdine.Rows(r).Cells(0).Value & ""
                    rsOrd.MoveNext()
                Loop
                ' The number comes from txtNumOrdMand and the date is set only here, so records
                ' that already exist keep their saved number and date.
                If Azionecorrente = "nuovo" Or rsOrd.EOF Then
                    ' IDpromo is the auto-increment key of each line
                    rsOrd.AddNew()
                    rsOrd("Numpromo").Value = txtNumOrdMand.Text
                    rsOrd("datapromo").Value = DateMySql(txtDataOrd.Text)

                End If
                ' The header values are written on every line's record, so a header change reaches
                ' all saved lines. Every save also sets attiva to 1.
                rsOrd("codman").Value = txtIDMan.Text
                rsOrd("codcli").Value = txtIDCli.Text
                rsOrd("datasellin1").Value = DateMySql(txtDataSell_In1.Text)
                rsOrd("datasellin2").Value = DateMySql(txtDataSell_In2.Text)
                rsOrd("datasellout1").Value = DateMySql(txtDataSell_Out1.Text)
                rsOrd("datasellout2").Value = DateMySql(txtDataSell_Out2.Text)
                rsOrd("tipopromo").Value = cbTipoPromo.Text
                rsOrd("titolopromo").Value = txtTitoloPromo.Text
                rsOrd("notepromo").Value = txtNoteOrd.Text
                rsOrd("attiva").Value = 1
                ' Grid columns map to fields as 1 codart, 2 desart, 6 qnt, 7 importo, 9
                ' scontistica, 10 scontoextra and 11 noteriga. Cells 3–5 and 8 are not saved; this
                ' is the same layout GridListaOrdini_DoubleClick fills.
                rsOrd("codart").Value = DettOrdine.Rows(r).Cells(1).Value
                rsOrd("desart").Value = DettOrdine.Rows(r).Cells(2).Value
                rsOrd("importo").Value = DettOrdine.Rows(r).Cells(7).Value
                rsOrd("scontistica").Value = DettOrdine.Rows(r).Cells(9).Value
                rsOrd("scontoextra").Value = DettOrdine.Rows(r).Cells(10).Value
                rsOrd("noteriga").Value = DettOrdine.Rows(r).Cells(11).Value
                rsOrd("qnt").Value = DettOrdine.Rows(r).Cells(6).Value

                ' Each line is written as soon as it is filled. If a later line throws, the
                ' earlier lines stay saved, the Catch shows the message and Salva returns False.
                rsOrd.UpdateBatch()
            Next
            rsOrd.Close()

            ' With SoloSalva the buttons, IDAssegnati and Azionecorrente are left as they were,
            ' and True is returned with no message.
            If SoloSalva = True Then
                Salva = True
                Exit Function
            Else
                MsgBox("OK - PROMOZIONE salvata con successo.", MsgBoxStyle.Information)

                cmdSalvaOrdine.Enabled = False
                cmdEvadi.Enabled = True
                cmdNuovoOrd.Enabled = True
                cmdDuplicaOrd.Enabled = True

                Salva = True
                IDAssegnati = True
                ' Clearing the flag makes the next Salva look up and update the saved records
                ' instead of adding new ones.
                Azionecorrente = ""
                cmdSalvaOrdine.Enabled = False

            End If
        Catch ex As Exception
            ' Any ADO or conversion error ends up here; the return value stays False.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)

        End Try
    End Function

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        If DataGridView1.SelectedRows.Count = 0 Then
            MsgBox("Selezionare una riga", MsgBoxStyle.Critical)
            Exit Sub
        End If

        'DEV'essere selezionata una riga e poi doppio click sull'articolo
        txtCodArticolo.Tag = DataGridView1.SelectedRows(0).Cells(0).Value.ToString
        ' Cell 0 of the article list goes into the Tag and cell 1, the article code, goes into the
        ' text. When the multiplier box is hidden, the multiplier is fixed at 1.
        txtCodArticolo.Text = DataGridView1.SelectedRows(0).Cells(1).Value.ToString
        If txtMolt.Visible = False Then txtMolt.Text = 1
        CaricaArticolo(txtCodArticolo.Text)
        txtQnt.Focus()
        DataGridView1.Visible = False
        ButtonChiudiGrid.Visible = False  '--> Chiudo la Lista
        Exit Sub

    End Sub

    Private Sub GridListaOrdini_DoubleClick(sender As Object, e As EventArgs) Handles GridListaOrdini.DoubleClick
        ' Selected cells are read by position: 1 number, 9 Attiva text, 11 principal code. These
        ' are taken to match the columns CaricaElencoPromozioni fills, which holds only when one
        ' whole row is selected.
        If GridListaOrdini.SelectedCells(9).Value = "" Then
            MsgBox("Selezionare un ordine", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim sSQL As String
        Dim Scontistica As String
        lblCaric1.Visible = True
        ' A loaded promotion counts as saved, and the delete button reads "Cancella" here, where a
        ' new entry shows "Annulla".
        IDAssegnati = True
        cmdEliminaOrdine.Text = "Cancella"
        ' The grid and fields are emptied first so the records below are appended to an empty
        ' editor.
        DettOrdine.Rows.Clear()
        svuotacampitestata()
        svuotacampidettaglio()

        txtCodArticolo.Tag = vbNullString
        txtCodArticolo.Text = vbNullString
        txtDesArticolo.Text = vbNullString

        Trasporti.BackColor = System.Drawing.Color.LightGray
        Destinazioni.BackColor = System.Drawing.Color.LightGray
        Button1.BackColor = System.Drawing.Color.LightGray
        ' Disabled while loading so a second double-click cannot start another load; it is enabled
        ' again after the loop.
        GridListaOrdini.Enabled = False   '--> Evito di poter ricaricare l'ordine nella single

        'Carica dati generali PROMOZIONE, legge dalla gridListaordini
        Dim db As New ADODB.Connection
        Dim rsOrdC As New ADODB.Recordset
        db.ConnectionString = strConn
        db.Open()
        ' This uses the same number-and-principal key as Salva's edit query. Convert.ToString
        ' turns an empty cell into "" and Val gives 0, so no record matches.
        sSQL = "select * from promozioni where numpromo=" & CLng(Val(Convert.ToString(GridListaOrdini.SelectedCells(1).Value))) & " AND codman=" & CLng(Val(Convert.ToString(GridListaOrdini.SelectedCells(11).Value)))
        rsOrdC.Open(sSQL, db, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


        ' Each record adds one grid line and sets the header fields again, so the header ends up
        ' holding the last record's values.
        Do While rsOrdC.EOF = False
            Dim numptomo As Integer = rsOrdC.Fields("Numpromo").Value
            Dim mandante As Integer = rsOrdC.Fields("CodMan").Value

            txtNumOrd.Text = rsOrdC.Fields("Numpromo").Value
            txtNumOrdMand.Text = rsOrdC.Fields("Numpromo").Value   'Ordine assegnato dalla mandante
            txtTitoloPromo.Text = rsOrdC.Fields("titolopromo").Value
            txtIDMan.Text = rsOrdC.Fields("codman").Value
            cbMandante.Text = TrovaNomedaID("mandanti", txtIDMan.Text)

            txtIDCli.Text = rsOrdC.Fields("codcli").Value
            cbCliente.Text = TrovaNomedaID("clienti", txtIDCli.Text)

            '*** TIPO PROMO *****
            If IsDBNull(rsOrdC.Fields("tipopromo").Value) = False Then
                cbTipoPromo.Text = rsOrdC.Fields("tipopromo").Value
            Else
                cbTipoPromo.Text = ""
            End If

            '*** NOTE PER STAMPA *****
            If IsDBNull(rsOrdC.Fields("notepromo").Value) = False Then
                txtNoteOrd.Text = rsOrdC.Fields("notepromo").Value
            Else
                txtNoteOrd.Text = ""
            End If

            ' The decimal count formats importo below; for example, frmtDec 2 turns 1234.5 into
            ' 1,234.50 with the separators of the current culture.
            frmtDec = NumeroDecimali(txtIDMan.Text)

            ' The same panel setup runs again after the loop, so the editor also shows when no
            ' record matches.
            DataGridView1.Rows.Clear()
            DataGridView1.Visible = False
            ButtonChiudiGrid.Visible = False
            GroupBox2.Visible = False
            GroupBox3.Visible = False
            cmdSalvaOrdine.Enabled = False
            GroupBox1.Visible = True
            Ordine.Visible = True
            Ordine.BringToFront()
            cbMandante.Focus()
            Application.DoEvents()
            txtDataOrd.Value = CDate("01/01/2020")
            txtDataOrd.Text = rsOrdC.Fields("Datapromo").Value

            ' A Null sell-in or sell-out date leaves the picker at Today, as svuotacampitestata
            ' set it.
            If IsDBNull(rsOrdC.Fields("datasellin1").Value) = False Then
                txtDataSell_In1.Text = rsOrdC.Fields("datasellin1").Value
            End If

            If IsDBNull(rsOrdC.Fields("datasellin2").Value) = False Then
                txtDataSell_In2.Text = rsOrdC.Fields("datasellin2").Value
            End If

            If IsDBNull(rsOrdC.Fields("datasellout1").Value) = False Then
                txtDataSell_Out1.Text = rsOrdC.Fields("datasellout1").Value
            End If

            If IsDBNull(rsOrdC.Fields("datasellout2").Value) = False Then
                txtDataSell_Out2.Text = rsOrdC.Fields("datasellout2").Value
            End If

            If IsDBNull(rsOrdC.Fields("scontistica").Value) = True Then
                Scontistica = ""
            Else
                Scontistica = rsOrdC.Fields("scontistica").Value
            End If

            ' A Null discount and a discount of "0" both show as an empty cell.
            If Scontistica = "0" Then Scontistica = ""
            ' Inserting at RowCount appends the line. The twelve strings follow the column order
            ' Salva reads, with IDpromo in cell 0 so the line can be matched to its record when
            ' saved.
            DettOrdine.Rows.Insert(DettOrdine.RowCount, New String() {rsOrdC.Fields("IDpromo").Value,
                                                             rsOrdC.Fields("codart").Value,
                                                             rsOrdC.Fields("desart").Value,
                                                             "",
                                                             "",
                                                             "",
                                                             rsOrdC.Fields("qnt").Value,
                                                             Format(rsOrdC.Fields("importo").Value, "N" & frmtDec),
                                                             "",
                                                             Scontistica,
                                                             rsOrdC.Fields("scontoextra").Value.ToString,
                                                             rsOrdC.Fields("noteriga").Value.ToString
                                                             })


            rsOrdC.MoveNext()
        Loop

        DataGridView1.Rows.Clear()
        DataGridView1.Visible = False
        ButtonChiudiGrid.Visible = False
        GroupBox2.Visible = False
        GroupBox3.Visible = False
        cmdSalvaOrdine.Enabled = False
        GroupBox1.Visible = True
        Ordine.Visible = True
        Ordine.BringToFront()
        cbMandante.Focus()

        cmdNuovoOrd.Enabled = True
        cmdModificaOrdine.Enabled = True
        cmdEliminaOrdine.Enabled = True
        cmdEvadi.Enabled = True
        cmdDuplicaOrd.Enabled = True
        ' Cell 0 holds text, so the sort is textual; for example, "10" comes before "9".
        DettOrdine.Sort(DettOrdine.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        GridListaOrdini.Enabled = True
        db.Close()
        Application.DoEvents()


        lblCaric1.Visible = False
        Application.DoEvents()

    End Sub

    Private Sub cmdNuovoOrd_Click(sender As Object, e As EventArgs) Handles cmdNuovoOrd.Click, cmdNuovaP.Click
        Dim vettBottoni As Button = sender
        ' The "nuovo" flag makes Salva add every grid line as a new record instead of looking one
        ' up.
        Azionecorrente = "nuovo"
        IDAssegnati = False
        cmdEliminaOrdine.Text = "Annulla"
        cmdEliminaOrdine.Enabled = True
        txtMolt.Visible = False
        Label48.Visible = False
        CheckMoltiplicatore.Checked = False
        CheckMoltiplicatore.Visible = False
        DettOrdine.Columns.Item("Molt2").Visible = False
        DataGridView1.Columns.Item("Molt").Visible = False
        PictureBox11.Visible = False

        ' CheckBlok is cleared only when the sender's Name is "Button6" and set only when it is
        ' "cmdNuovoOrd"; any other sender leaves it unchanged.
        If vettBottoni.Name = "Button6" Then
            CheckBlok.Checked = False

        End If

        If vettBottoni.Name = "cmdNuovoOrd" Then
            CheckBlok.Checked = True

        End If


        svuotacampitestata()
        svuotacampidettaglio()

        DettOrdine.Rows.Clear()
        Trasporti.BackColor = System.Drawing.Color.LightGray
        Destinazioni.BackColor = System.Drawing.Color.LightGray
        Button1.BackColor = System.Drawing.Color.LightGray
        cmdEvadi.BackColor = System.Drawing.Color.LightGray
        cmdEvadi.Text = "Evadi"
        cmdEvadi.Enabled = False
        cmdPrezziNetti.Visible = False
        cmdPrezziNettiDitta.Visible = False
        cmdDuplicaOrd.Enabled = False

        GroupBox3.Visible = False
        cmdSalvaOrdine.Enabled = True
        GroupBox1.Visible = True
        GroupBox1.BringToFront()
        Ordine.Visible = True
        Ordine.BringToFront()
        Ordine.Top = 52
        Ordine.Left = 4

        ' The picker takes today's date as text, with no time part.
        txtDataOrd.Text = Now.Date
        cmdPortoFranco.Visible = False

        cbMandante.Focus()

    End Sub

    Private Sub cmdCan_Click(sender As Object, e As EventArgs) Handles cmdCan.Click
        ' txtIDRiga is filled by double-clicking a grid line, and the delete runs on the database
        ' at once, whether or not Salva is called.
        If txtIDRiga.Text = "" Then
            MsgBox("Selezionare con doppio click la riga da cancellare", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim rispo As MsgBoxResult = MsgBox("Sei sicuro di cancellare la riga selezionata ?  ", vbQuestion + vbYesNo)
        If rispo = vbNo Then Exit Sub
        Dim sqlString = ""
        Dim db As New Connection
        Dim rs As New Recordset

        db.ConnectionString = strConn
        db.Open()

        ' CLng(Val(...)) puts only a number into the statement; text that does not start with a
        ' digit deletes by idpromo 0.
        sqlString = "DELETE FROM promozioni WHERE idpromo = " & CLng(Val(txtIDRiga.Text))
        db.Execute(sqlString)
        ' The rows are copied into a list first, so removing a row does not disturb the collection
        ' being looped over.
        For Each row As DataGridViewRow In DettOrdine.Rows.Cast(Of DataGridViewRow).ToList()
            If row.Selected = True Then
                DettOrdine.Rows.Remove(row)
            End If
        Next
        svuotacampidettaglio()
        txtCodArticolo.Text = ""
        txtDesArticolo.Text = ""
        txtIDRiga.Text = ""
        MsgBox("OK - Riga Cancellata.", MsgBoxStyle.Information)
        db.Close()

    End Sub

    '-- funzione che conta il numero di volte che compare il carattere car nella stringa stringa --
    Public Function ContaSegniPiu(stringa As String, car As String) As Integer
        ' Mid counts from 1, so the loop visits each character once; "1+2+3" with "+" returns 2.
        ' An empty string skips the loop and returns 0, and a car longer than one character never
        ' matches.
        Dim x As Integer
        Dim conta As Integer
        Dim l As Integer

        l = Len(stringa)
        For x = 1 To l
            If Mid(stringa, x, 1) = car Then conta = conta + 1
        Next x
        ContaSegniPiu = conta

    End Function

    '-- svuota i campi della testata della promo --
    Private Sub svuotacampitestata()
        ' Setting Nothing empties each box. Because txtIDMan and txtIDCli are bound to the combos,
        ' they refill when the combos' selection changes.
        txtNumOrd.Text = Nothing
        txtNumOrdMand.Text = Nothing
        txtIDMan.Text = Nothing
        txtIDCli.Text = Nothing
        cbMandante.Text = Nothing
        cbCliente.Text = Nothing
        cbTipoPromo.Text = Nothing
        txtTitoloPromo.Text = Nothing
        txtNoteOrd.Text = Nothing
        txtDataOrd.Value = Today
        txtDataSell_In1.Value = Today
        txtDataSell_In2.Value = Today
        txtDataSell_Out1.Value = Today
        txtDataSell_Out2.Value = Today
    End Sub

    '-- svuota i campi della riga di dettaglio --
    Private Sub svuotacampidettaglio()
        ' The row id is reset to "0" and the five discount boxes to "0"; the other detail boxes
        ' are emptied.
        txtIDRiga.Text = 0
        txtQnt.Text = Nothing
        txtCF.Text = Nothing
        txtPrezzo.Text = Nothing
        txtPercIva.Text = Nothing
        txtSc1.Text = 0
        txtSc2.Text = 0
        txtSc3.Text = 0
        txtSc4.Text = 0
        txtSc5.Text = 0
        txtSE.Text = Nothing
        txtNoteR.Text = Nothing
        cbUM.Text = Nothing
        txtMolt.Text = Nothing
    End Sub

    Private Sub frmPromozioni_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The list is built when the form first loads and again from Button4 and Button23.
        CaricaElencoPromozioni()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        CaricaElencoPromozioni()
    End Sub

    ''' <summary>Chiudi of the entry: empties it and shows the list again, reloaded (as the order window's Chiudi).</summary>
    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        svuotacampitestata()
        svuotacampidettaglio()
        GroupBox1.Visible = False
        Ordine.Visible = False
        GroupBox2.Visible = True
        GroupBox3.Visible = True
        CaricaElencoPromozioni()
    End Sub

    ''' <summary>
    ''' The list of saved promotions, one row a promotion (number and principal) for the principal and client chosen
    ''' in cbMan / cbCli: number in cell 1, Attiva (True or False, as text) in cell 9 and the principal's code in cell 11, which the
    ''' double-click reads.
    ''' </summary>
    Public Sub CaricaElencoPromozioni()
        Dim Cnn As New ADODB.Connection
        Dim Cmd As New ADODB.Command
        Dim Rs As New ADODB.Recordset
        Dim Criteri As String = ""
        ' Each chosen filter adds one "?" to Criteri and its value to valori in the same order, so
        ' the positional parameters line up. With both filters chosen, two parameters follow
        ' "idpromo > 0".
        Dim valori As New List(Of Object)
        GridListaOrdini.Rows.Clear()
        If cbMan.Text <> "" Then Criteri &= " AND promozioni.codman = ?" : valori.Add(cbMan.SelectedValue)
        If cbCli.Text <> "" Then Criteri &= " AND promozioni.codcli = ?" : valori.Add(cbCli.SelectedValue)
        Cnn.Open(strConn)
        Cmd.ActiveConnection = Cnn
        ' Grouping by numpromo and codman gives one row per promotion. MIN picks one value per
        ' group for the other columns, which is the shared value wherever every line has the same
        ' header; MIN(attiva) is 0 if any line is inactive.
        Cmd.CommandText = "SELECT MIN(promozioni.idpromo), promozioni.numpromo, MIN(promozioni.datapromo), MIN(mandanti.ragsoc), MIN(clienti.ragsoc), MIN(promozioni.datasellin1), MIN(promozioni.datasellin2), " &
            "MIN(promozioni.datasellout1), MIN(promozioni.datasellout2), MIN(promozioni.attiva), MIN(promozioni.titolopromo), promozioni.codman " &
            "FROM promozioni LEFT JOIN mandanti ON promozioni.codman = mandanti.codman LEFT JOIN clienti ON promozioni.codcli = clienti.codcli " &
            "WHERE promozioni.idpromo > 0" & Criteri & " GROUP BY promozioni.numpromo, promozioni.codman ORDER BY promozioni.numpromo DESC"
        For Each v In valori
            ' Each value is passed as text up to 255 characters, and v & "" turns a missing
            ' SelectedValue into "".
            Cmd.Parameters.Append(Cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, v & ""))
        Next
        ' The Command already carries its connection, so no connection argument is given.
        Rs.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do While Not Rs.EOF
            ' Mid keeps the first ten characters of each date text, dropping any time part that
            ' follows. Val of attiva gives "True" for "1" and "False" for Null or "0".
            GridListaOrdini.Rows.Add(Rs.Fields(0).Value.ToString, Rs.Fields(1).Value.ToString, Mid(Rs.Fields(2).Value.ToString, 1, 10), Rs.Fields(3).Value.ToString, Rs.Fields(4).Value.ToString,
                                     Mid(Rs.Fields(5).Value.ToString, 1, 10), Mid(Rs.Fields(6).Value.ToString, 1, 10), Mid(Rs.Fields(7).Value.ToString, 1, 10), Mid(Rs.Fields(8).Value.ToString, 1, 10),
                                     CStr(Val(Rs.Fields(9).Value.ToString) <> 0), Rs.Fields(10).Value.ToString, Rs.Fields(11).Value.ToString)
            Rs.MoveNext()
        Loop
        Rs.Close()
        Cnn.Close()
    End Sub

    ''' <summary>A double-click on a line picks it for Cancella (cmdCan), which deletes by txtIDRiga.</summary>
    Private Sub DettOrdine_DoubleClick(sender As Object, e As EventArgs) Handles DettOrdine.DoubleClick
        ' CurrentRow is Nothing when the grid is empty or nothing is current.
        If DettOrdine.CurrentRow Is Nothing Then Exit Sub
        DettOrdine.CurrentRow.Selected = True
        ' A line that has no IDpromo yet leaves txtIDRiga empty, so cmdCan refuses to delete it.
        txtIDRiga.Text = DettOrdine.CurrentRow.Cells(0).Value & ""
        cmdCan.Enabled = True
    End Sub
End Class
