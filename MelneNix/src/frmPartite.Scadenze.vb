' Manages the ledger entry panel of this form: it validates dates and amounts, derives the
' movement direction from the document type, loads a grid row into the panel, lists the
' instalments of an invoice and deletes a ledger row. Every query opens its own ADODB connection
' from strConn and binds values by position through CreaComando, so the values must follow the
' order of the "?" markers. Double-clicking a grid row fills the panel, sets txtIDP and enables
' edit and delete, which later reads txtIDP. The RicercaScadenze routines fill Lista or Lista2.
' Double-clicking a Lista row then prefills an "IN" movement from the chosen instalment.
Imports Microsoft.Office.Interop
Imports System.Math
Imports ADODB
Imports System.ComponentModel
Imports MelneNix.SistemaFatture

Partial Public Class frmPartite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a text command with one unnamed input parameter for each value, appended in argument
    ''' order, so binding is purely positional. For example, the values "12" and "A" give two
    ''' adVarChar parameters of sizes 2 and 1.
    ''' </summary>
    Private Function CreaComando(ByVal aCnn As ADODB.Connection, ByVal StringaSql As String, ByVal ParamArray Valori() As Object) As ADODB.Command
        Dim aCmd As New ADODB.Command
        aCmd.ActiveConnection = aCnn
        aCmd.CommandText = StringaSql
        aCmd.CommandType = CommandTypeEnum.adCmdText
        For Each Valore As Object In Valori
            ' Every value is sent as text, so dates must already be formatted (callers pass
            ' DateMySql output), and the database compares them as strings.
            Dim Testo As String = CStr(Valore) & ""
            ' The size is the text length but never below 1, so an empty value still gets a
            ' positive size.
            aCmd.Parameters.Append(aCmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(Testo)), Testo))
        Next
        Return aCmd
    End Function

    ''' <summary>
    ''' One handler serves all four date boxes. VerData checks the box that raised the event
    ''' whenever any of the four holds text, so an empty box is still checked while another is
    ''' filled. When all four are empty, nothing is checked.
    ''' </summary>
    Private Sub txtData1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtData1.Validating, txtDataS1.Validating, txtDataS2.Validating, txtData2.Validating
        If txtData1.Text <> "" Or txtData2.Text <> "" Or txtDataS1.Text <> "" Or txtDataS2.Text <> "" Then
            VerData(sender)
        End If
    End Sub

    Private Sub txtImpMov_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtImpMov.KeyPress
        ' Typing "." in the amount box enters ",", the separator used by the "0,00" test and the
        ' numeric conversions further down. Only txtImpMov gets this mapping.
        If e.KeyChar = "." Then
            e.KeyChar = ","
        End If
    End Sub

    Private Sub txtImpMov_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtImpMov.Validating, txtImp2Mov.Validating
        ' Both amount boxes share one numeric check, called with the arguments True and 2.
        VerNumeric2(sender, True, 2)
    End Sub

    ''' <summary>
    ''' Each time focus arrives, any date already in the box is replaced by today's date. No Handles
    ''' clause is shown, so it runs only if attached elsewhere.
    ''' </summary>
    Private Sub txtDataRata_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        txtDataRata.Text = Today
    End Sub

    Private Sub cbTipoDoc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoDoc.SelectedIndexChanged
        ' ************************************************************
        ' ** Il cliente versato è dovuto alla ns. Soc.
        ' ** Là sua partita, la vediamo in entrata P - passiva
        ' ************************************************************
        cbTipoMov.Text = ""
        ' The first two characters of the type pick the direction: FA, FS, ND and IN give passive,
        ' NC and AC give active, and any other prefix leaves the movement type empty. For an item
        ' written like "FA - Fattura", Mid from position 6 skips the code and separator, so the
        ' label reads "N° Fattura".
        If Mid(cbTipoDoc.Text, 1, 2) = "FA" Or Mid(cbTipoDoc.Text, 1, 2) = "FS" Or Mid(cbTipoDoc.Text, 1, 2) = "ND" Or Mid(cbTipoDoc.Text, 1, 2) = "IN" Then
            cbTipoMov.Text = "P - Passivo"
            ' An IN movement refers back to an invoice, so its labels are fixed and do not use the
            ' item text.
            If Mid(cbTipoDoc.Text, 1, 2) = "IN" Then
                Label2.Text = "N° Fattura Rif."
                Label1.Text = "Data Fattura Rif."
            Else
                Label2.Text = "N° " & Mid(cbTipoDoc.Text, 6, 15)
                Label1.Text = "Data " & Mid(cbTipoDoc.Text, 6, 16)
            End If
        End If

        ' ************************************************************
        ' ** Il cliente riceverà una nota di credito da parte della Ns. Soc.
        ' ** Là ns. partita la vedremo in uscita A - attiva
        ' ************************************************************
        If Mid(cbTipoDoc.Text, 1, 2) = "NC" Or Mid(cbTipoDoc.Text, 1, 2) = "AC" Then
            ' Credit-type documents reverse the direction. Their labels are built from the item
            ' text the same way as above.
            cbTipoMov.Text = "A - Attivo"
            Label2.Text = "N° " & Mid(cbTipoDoc.Text, 6, 15)
            Label1.Text = "Data " & Mid(cbTipoDoc.Text, 6, 15)
        End If
    End Sub

    ''' <summary>
    ''' Loads the selected ledger row into the entry panel. Cell 0 of the selection is used as
    ''' idriga, and a non-numeric id marks a row that cannot be edited. Edit and delete are enabled
    ''' only when that id is numeric.
    ''' </summary>
    Private Sub GridPartite_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridPartite.DoubleClick

        Dim StringaSql As String
        Dim aCnn As New ADODB.Connection
        Dim aRec As New ADODB.Recordset
        Dim ImpDoc, ImpDoc2, ImpTot As Double

        ' An empty second cell means no real row was picked, and the handler stops before opening
        ' any connection.
        If GridPartite.SelectedCells.Item(1).Value = "" Then
            Dim Risposta As MsgBoxResult
            Risposta = MsgBox("Selezionare la riga !", 0 + 16)
            Exit Sub
        End If

        aCnn.ConnectionString = strConn
        aCnn.Open()

        ' Rows without a numeric id disable both buttons and exit, so delete never receives a
        ' non-numeric txtIDP from here.
        If IsNumeric(GridPartite.SelectedCells.Item(0).Value) = True Then

            StringaSql = "select * from partite where idriga = ?"
            aRec.Open(CreaComando(aCnn, StringaSql, GridPartite.SelectedCells.Item(0).Value), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If aRec.EOF <> True Then
                GroupBox4.Visible = True
                GroupBox4.Top = 0
                GroupBox4.Left = 113

                ' txtIDP is the key that cmdElimina_Click uses in its lookup and DELETE.
                txtIDP.Text = GridPartite.SelectedCells.Item(0).Value
                txtNumDoc.Text = aRec.Fields("numfat").Value
                txtIDMan.Text = aRec.Fields("codman").Value
                cbMandante.Text = TrovaNomeDaId("mandanti", txtIDMan.Text)
                If aRec.Fields("tipodoc").Value = "FA" Then cbTipoDoc.SelectedIndex = 0
                If aRec.Fields("tipodoc").Value = "FS" Then cbTipoDoc.SelectedIndex = 1
                If aRec.Fields("tipodoc").Value = "ND" Then cbTipoDoc.SelectedIndex = 2
                If aRec.Fields("tipodoc").Value = "IN" Then cbTipoDoc.SelectedIndex = 3
                If aRec.Fields("tipodoc").Value = "NC" Then cbTipoDoc.SelectedIndex = 4
                If aRec.Fields("tipodoc").Value = "AC" Then cbTipoDoc.SelectedIndex = 5
                txtAnnoDoc.Text = aRec.Fields("anno").Value

                txtDataDoc.Text = aRec.Fields("datafat").Value
                txtDataRata.Text = aRec.Fields("datasca").Value
                txtIDAge.Text = aRec.Fields("codage").Value
                cbAgente.Text = TrovaNomeDaId("agenti", txtIDAge.Text)
                txtIDCli.Text = aRec.Fields("codcli").Value
                cbCliente.Text = TrovaNomeDaId("clienti", txtIDCli.Text)
                txtIDPag.Text = aRec.Fields("codpag").Value
                cbPagamento.Text = TrovaNomeDaId("tabpagamenti", txtIDPag.Text)

                cbTipoMov.Text = aRec.Fields("attivo").Value
                txtDescMov.Text = aRec.Fields("descrizione").Value
                txtImpMov.Text = aRec.Fields("importo").Value

                ' The paid flag follows the Pareggiato checkbox for both P and A movements. Any
                ' other direction leaves pagato as it was read.
                If Mid(cbTipoMov.Text, 1, 1) = "P" Then
                    If chkPareggiato.Checked = True Then
                        aRec.Fields("pagato").Value = "S"
                    Else
                        aRec.Fields("pagato").Value = "N"
                    End If
                End If
                If Mid(cbTipoMov.Text, 1, 1) = "A" Then
                    If chkPareggiato.Checked = True Then
                        aRec.Fields("pagato").Value = "S"
                    Else
                        aRec.Fields("pagato").Value = "N"
                    End If
                End If
                ' When the second amount box holds something other than empty or "0,00", that box
                ' is refilled from spese and the total is computed. For example, importo 100,00
                ' plus spese 5,00 gives 105,00, and the description is extended with "con € 5 di
                ' spese".
                If txtImp2Mov.Text <> Nothing And txtImp2Mov.Text <> "0,00" Then
                    ImpDoc = 0
                    ImpDoc2 = 0
                    ImpTot = 0
                    txtImp2Mov.Text = aRec.Fields("spese").Value
                    ImpDoc = txtImpMov.Text
                    ImpDoc2 = txtImp2Mov.Text
                    ImpTot = ImpDoc + ImpDoc2
                    aRec.Fields("importo").Value = ImpTot
                    aRec.Fields("descrizione").Value = txtDescMov.Text & " con € " & ImpDoc2 & " di spese"
                Else
                    ' *** Sono Solo Spese 
                End If
            End If
        Else
            MsgBox("ATTENZIONE ! - La riga selezionata non può essere modificata o eliminata.", vbCritical + vbOKOnly)
            cmdElimina.Enabled = False
            cmdModifica.Enabled = False
            Exit Sub
        End If
        cmdElimina.Enabled = True
        cmdModifica.Enabled = True
    End Sub

    Private Sub cbCliente_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCliente.SelectedIndexChanged
        ' Changing the client refreshes the agent and payment terms from the mandante and client
        ' ids held in the text boxes.
        TrovaAgenteDaMandCli(txtIDMan.Text, txtIDCli.Text)
    End Sub

    ''' <summary>
    ''' Looks up the mandante–client link and copies its agent and payment code into the form. It
    ''' exits when either id is empty, reads only the first matching row, and changes nothing when
    ''' there is no match.
    ''' </summary>
    Public Sub TrovaAgenteDaMandCli(ByVal IDMandante As String, ByVal IDCliente As String)

        Dim aCnn As New ADODB.Connection
        Dim aRec As New ADODB.Recordset
        Dim StringaSql As String

        If IDMandante = "" Or IDCliente = "" Then Exit Sub

        aCnn.Open(strConn)

        ' The values must be passed in the order codman, then codcli, to match the two markers.
        StringaSql = "select * from mand_cli where codman = ? AND codcli = ?"

        aRec.Open(CreaComando(aCnn, StringaSql, IDMandante, IDCliente), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If aRec.EOF <> True Then
            cbAgente.Text = TrovaNomeDaId("agenti", aRec.Fields("codage").Value)
            txtIDAge.Text = aRec.Fields("codage").Value

            ' *** Se c'è il cliente ci prendo anche i dati commerciali
            txtIDPag.Text = aRec.Fields("pagam").Value
            ' The payment name goes to both the text box and the combo, so either display shows
            ' it.
            txtPagamento.Text = TrovaNomeDaId("tabpagamenti", aRec.Fields("pagam").Value)
            cbPagamento.Text = TrovaNomeDaId("tabpagamenti", aRec.Fields("pagam").Value)

        End If

        aRec.Close()
        aCnn.Close()

    End Sub

    ''' <summary>
    ''' Lists the open (Attivo = 'A') rows of one invoice in Lista. Client and agent come from the
    ''' first row. Rows with a null importo are skipped, and txtNumR receives the number of listed
    ''' rows. When no row matches, both instalment panels are hidden.
    ''' </summary>
    Public Sub RicercaScadenzeFattura(ByVal CodiceMandante As String, ByVal DataFattura As Date, ByVal NumeroFattura As String)

        Dim StringaSql As String
        Dim aCnn As New ADODB.Connection
        Dim aRec As New ADODB.Recordset

        aCnn.Open(strConn)
        StringaSql = "select * from partite where codman = ? AND datafat = ? AND numfat = ? AND Attivo = 'A'"
        ' The date goes through DateMySql so it is compared as text against datafat. The values
        ' follow the order codman, datafat, numfat.
        aRec.Open(CreaComando(aCnn, StringaSql, CodiceMandante, DateMySql(DataFattura), NumeroFattura), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If aRec.EOF = False Then
            GroupBoxRate.Visible = True
            Lista.Rows.Clear()
            txtIDCli.Text = aRec.Fields("codcli").Value
            cbCliente.Text = TrovaNomeDaId("clienti", txtIDCli.Text)
            txtIDAge.Text = aRec.Fields("codage").Value
            cbAgente.Text = TrovaNomeDaId("agenti", txtIDAge.Text)

            Do While aRec.EOF <> True
                If IsDBNull(aRec.Fields("importo").Value) Then
                Else
                    ' The first column is the row count before insertion, so rows are numbered
                    ' from 0. Lista_DoubleClick adds 1 to it. Only the first ten characters of the
                    ' due date's text are kept, which drops any time part.
                    Lista.Rows.Insert(Lista.RowCount, {CStr(Lista.RowCount), Format(aRec.Fields("importo").Value, "N2"), Mid(aRec.Fields("datasca").Value.ToString, 1, 10)})
                End If
                aRec.MoveNext()
            Loop

            ' txtNumR is the instalment total shown as the denominator in the "Rata n. x/y" text.
            ' It counts only rows with an importo.
            txtNumR.Text = Lista.RowCount
        Else
            Lista.Rows.Clear()
            GroupBoxRate.Visible = False
            GroupBoxRate2.Visible = False
            MsgBox("Nessuna scadenza aperta legata a questo Insoluto", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If

        aRec.Close()
        aRec = Nothing

    End Sub

    ''' <summary>
    ''' Lists the paid (Attivo = 'P') rows of the invoice in Lista2. Unlike the open list, null
    ''' amounts are not skipped, txtNumR is left untouched, and an empty result hides only the
    ''' second panel.
    ''' </summary>
    Public Sub RicercaScadenzeFattura2(ByVal CodiceMandante As String, ByVal DataFattura As Date, ByVal NumeroFattura As String)

        Dim StringaSql As String
        Dim aCnn As New ADODB.Connection
        Dim aRec As New ADODB.Recordset

        aCnn.Open(strConn)
        ' The 'IN%' filter matches descriptions built by Lista_DoubleClick, which start with "IN
        ' Rata n.".
        StringaSql = "select * from partite where codman = ? AND datafat = ? AND numfat = ? AND Attivo = 'P' AND Descrizione like 'IN%'"
        aRec.Open(CreaComando(aCnn, StringaSql, CodiceMandante, DateMySql(DataFattura), NumeroFattura), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If aRec.EOF = False Then
            GroupBoxRate2.Visible = True
            Lista2.Rows.Clear()
            txtIDCli.Text = aRec.Fields("codcli").Value
            cbCliente.Text = TrovaNomeDaId("clienti", txtIDCli.Text)
            txtIDAge.Text = aRec.Fields("codage").Value
            cbAgente.Text = TrovaNomeDaId("agenti", txtIDAge.Text)
            Do While aRec.EOF <> True
                Lista2.Rows.Insert(Lista2.RowCount, {CStr(Lista2.RowCount), Format(aRec.Fields("importo").Value, "N2"), Mid(aRec.Fields("datasca").Value.ToString, 1, 10)})
                aRec.MoveNext()
            Loop
        Else
            Lista2.Rows.Clear()
            GroupBoxRate2.Visible = False
            MsgBox("Nessuna scadenza pagata legata a questo Insoluto", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If

        aRec.Close()
        aRec = Nothing

    End Sub

    ''' <summary>
    ''' Same as RicercaScadenzeFattura, but without the Attivo filter, so active and passive rows
    ''' all land in Lista and txtNumR counts both.
    ''' </summary>
    Public Sub RicercaTuttiIMovimenti(ByVal CodiceMandante As String, ByVal DataFattura As Date, ByVal NumeroFattura As String)

        Dim StringaSql As String
        Dim aCnn As New ADODB.Connection
        Dim aRec As New ADODB.Recordset

        aCnn.Open(strConn)
        StringaSql = "select * from partite where codman = ? AND datafat = ? AND numfat = ?"
        aRec.Open(CreaComando(aCnn, StringaSql, CodiceMandante, DateMySql(DataFattura), NumeroFattura), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If aRec.EOF = False Then
            GroupBoxRate.Visible = True

            Lista.Rows.Clear()

            txtIDCli.Text = aRec.Fields("codcli").Value
            cbCliente.Text = TrovaNomeDaId("clienti", txtIDCli.Text)
            txtIDAge.Text = aRec.Fields("codage").Value
            cbAgente.Text = TrovaNomeDaId("agenti", txtIDAge.Text)

            Do While aRec.EOF <> True
                If IsDBNull(aRec.Fields("importo").Value) Then
                Else
                    Lista.Rows.Insert(Lista.RowCount, {CStr(Lista.RowCount), Format(aRec.Fields("importo").Value, "N2"), Mid(aRec.Fields("datasca").Value.ToString, 1, 10)})
                End If
                aRec.MoveNext()
            Loop

            txtNumR.Text = Lista.RowCount
        Else
            Lista.Rows.Clear()
            GroupBoxRate.Visible = False
            GroupBoxRate2.Visible = False
            MsgBox("Nessuna scadenza aperta legata a questo Insoluto", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If
        aRec.Close()
        aRec = Nothing

    End Sub

    ''' <summary>
    ''' Prefills an IN movement from the chosen instalment. For example, row number "1" with txtNumR
    ''' 3, invoice 45 and due date d gives "IN Rata n. 2/3 del d - Rif. Fatt. n. 45 del …", and the
    ''' document number becomes "45/2".
    ''' </summary>
    Private Sub Lista_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Lista.DoubleClick

        Dim txtDesc As String = ""
        Dim numscad As Integer = 0
        numscad = Lista.SelectedCells.Item(0).Value + 1
        ' The description is built before txtNumDoc gets its suffix, so the reference keeps the
        ' plain invoice number.
        txtDesc = "IN" & " Rata n. " & numscad & "/" & txtNumR.Text & " del " & Lista.SelectedCells.Item(2).Value & " - Rif. Fatt. n. " & txtNumDoc.Text & " del " & txtDataDoc.Text

        txtNumDoc.Text = txtNumDoc.Text & "/" & numscad

        txtDescMov.Text = Nothing
        txtDescMov.Text = txtDesc
        txtDataRata.Text = Lista.SelectedCells.Item(2).Value
        txtImpMov.Text = Lista.SelectedCells.Item(1).Value
        ' Focus moves to the second amount so expenses can be entered next.
        txtImp2Mov.Focus()
    End Sub

    ''' <summary>
    ''' Opens the entry panel in the same position used by the grid double-click. New stays disabled
    ''' until AbilitaCerca turns it back on.
    ''' </summary>
    Private Sub cmdNuovaP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuovaP.Click

        GroupBox4.Visible = True
        GroupBox6.Visible = False
        GroupBox4.Top = 0
        GroupBox4.Left = 113
        cbMandante.Focus()

        cmdSalva.Enabled = True
        cmdNuovaP.Enabled = False
        cmdAnnulla.Enabled = True

    End Sub

    ''' <summary>
    ''' With the entry panel showing, this returns to the list, where delete and edit wait for a row to
    ''' be opened again. The form is hidden, not closed, and only from the list view.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        If GroupBox4.Visible = True Then
            GroupBox4.Visible = False
            GroupBox6.Visible = True
            cmdElimina.Enabled = False
            cmdModifica.Enabled = False
        Else
            Me.Hide()
        End If

    End Sub

    Private Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click

        AbilitaCerca()

    End Sub

    ''' <summary>
    ''' Returns the form to search mode and clears the fields. cmdAnnulla is set False and then
    ''' True, so it ends enabled.
    ''' </summary>
    Private Sub AbilitaCerca()

        GroupBox4.Visible = False
        GroupBox6.Visible = True

        AggiungiEventoFocus(Me)

        cmdNuovaP.Enabled = True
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
    ''' Deletes one ledger row. Its numinc and datainc are read first, because after the DELETE they
    ''' can no longer be fetched. When it has a numinc, every row carrying that numinc and datainc
    ''' (the same number is used by payments of other years) is then set back to unpaid with numinc
    ''' and datainc emptied. Only after that is the row itself removed.
    ''' </summary>
    Private Sub cmdElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdElimina.Click

        Dim myCnn As New ADODB.Connection
        Dim myRec As New ADODB.Recordset

        Dim StringaSql As String
        Dim Risposta As MsgBoxResult
        Dim NumInc As String
        Dim DataInc As String
        Dim Righe As Object = Nothing

        Risposta = MsgBox("Sei Sicuro di cancellare la riga selezionata ?", vbQuestion + vbYesNo)
        If Risposta = vbNo Then Exit Sub

        StringaSql = ""

        myCnn.ConnectionString = strConn
        myCnn.Open()

        myRec.Open(CreaComando(myCnn, "Select numinc, datainc FROM partite WHERE idriga = ?", txtIDP.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If myRec.EOF = True Then
            MsgBox("Partita non trovata", vbCritical + vbOKOnly)
        Else
            ' A null numinc becomes empty, which skips the reset of linked payments below.
            If Not IsDBNull(myRec.Fields(0).Value) Then
                NumInc = myRec.Fields(0).Value
            Else
                NumInc = ""
            End If
            ' Appending "" turns a null datainc into an empty string for the parameter.
            DataInc = myRec.Fields(1).Value & ""
            ' The reader is closed before the same connection runs the UPDATE and DELETE commands.
            myRec.Close()

            If NumInc <> "" Then
                StringaSql = "update partite Set pagato='N', numinc='', datainc='' where numinc = ? and datainc = ?"
                ' Righe receives the affected-row count from Execute, and nothing here reads it.
                CreaComando(myCnn, StringaSql, NumInc, DataInc).Execute(Righe)
            End If

            StringaSql = "DELETE FROM partite WHERE idriga = ?"
            CreaComando(myCnn, StringaSql, txtIDP.Text).Execute(Righe)

            ' The rows are copied into a list first, so removing them does not disturb the loop.
            ' Every selected grid row is removed, not only the one matching txtIDP.
            For Each riga As DataGridViewRow In GridPartite.Rows.Cast(Of DataGridViewRow).ToList()
                If riga.Selected = True Then
                    GridPartite.Rows.Remove(riga)
                End If
            Next

            MsgBox("OK - Riga del partitario cancellata.", vbOKOnly + vbInformation)
            myCnn.Close()
            ' Only delete is disabled, so a second delete needs a row to be opened again.
            cmdElimina.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Returns to the list panel and clears the fields. No Handles clause is shown, so it runs only
    ''' if attached elsewhere.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        GroupBox6.Visible = True
        GroupBox4.Visible = False
        SvuotaCampiForm()

    End Sub

End Class
