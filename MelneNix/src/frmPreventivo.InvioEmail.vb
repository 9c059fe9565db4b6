' Builds the PDF quote name, checks the outgoing-mail settings and emails the quote to the
' mandante, client and agent through EASendMail. The other handlers fill the order line: picking
' an article from a grid, checking quantity price tiers (pezzature) and active promotions with
' parameterised ADODB queries, and loading client data when a client is chosen. The form's text
' boxes carry the shared state: txtIDMan, txtIDCli and txtCodArticolo key the queries, and
' txtDataOrd dates both the PDF folder and the promotion lookup. Client selection fills
' txtEmailCliente and txtEmailAgente, which the send step later reads as recipients, and the PDF
' must already exist on disk before sending.
Imports System.IO
Imports EASendMail
Imports ADODB

Partial Public Class frmPreventivo
    Inherits System.Windows.Forms.Form

    Private Sub cmdInvia_Click()
        ' The path is rebuilt from the current form values, so it only matches if they haven't
        ' changed since the PDF was made; apostrophes become spaces and each name is cut to its
        ' first 10 characters, so a 14-character mandante with one apostrophe contributes its
        ' first 10 characters with that apostrophe as a space.
        Dim NameAttachment As String

        'controllo se è presente l'allegato
        NameAttachment = Application.StartupPath & "\Preventivi-" & Year(txtDataOrd.Text) & "\Preventivo-" & txtNumOrdMand.Text & "-" & Mid(Replace(cbMandante.Text, "'", " "), 1, 10) & "-" & Mid(Replace(EasycbCliente.Text, "'", " "), 1, 10) & ".pdf"
        ' Sending stops here with no PDF; nothing below runs and the status controls stay hidden.
        If Not File.Exists(NameAttachment) Then
            MsgBox("E' necessario prima generare il PDF", vbCritical)
            Exit Sub
        End If

        ' The four settings User, Password, Porta and Server in the registry section "PEC" are
        ' checked in that order; the first empty one opens the settings form as an MDI child of
        ' frmMain and ends the click, so only one missing value is reported per attempt.
        If GetSetting(Application.ProductName, "PEC", "User", "") = "" Then
            MsgBox("Configurare la posta in uscita", vbCritical)
            Dim NewFrmSetting As New frmSettingEmail
            NewFrmSetting.MdiParent = frmMain
            NewFrmSetting.Show()
            NewFrmSetting.BringToFront()
            Exit Sub
        End If
        If GetSetting(Application.ProductName, "PEC", "Password", "") = "" Then
            MsgBox("Configurare la posta in uscita", vbCritical)
            Dim NewFrmSetting As New frmSettingEmail
            NewFrmSetting.MdiParent = frmMain
            NewFrmSetting.Show()
            NewFrmSetting.BringToFront()
            Exit Sub
        End If
        If GetSetting(Application.ProductName, "PEC", "Porta", "") = "" Then
            MsgBox("Configurare la posta in uscita", vbCritical)
            Dim NewFrmSetting As New frmSettingEmail
            NewFrmSetting.MdiParent = frmMain
            NewFrmSetting.Show()
            NewFrmSetting.BringToFront()
            Exit Sub
        End If
        If GetSetting(Application.ProductName, "PEC", "Server", "") = "" Then
            MsgBox("Configurare la posta in uscita", vbCritical)
            Dim NewFrmSetting As New frmSettingEmail
            NewFrmSetting.MdiParent = frmMain
            NewFrmSetting.Show()
            NewFrmSetting.BringToFront()
            Exit Sub
        End If

        ' Shown for the send; the errors are all caught below, so the code at the end always hides
        ' them again.
        sbStatus.Visible = True
        pgSending.Visible = True

        ' Create the mail
        Dim oMail As New SmtpMail("TryIt")

        ' The client raises the progress events wired further down; the mail itself is built
        ' separately in oMail.
        Dim smtp As New SmtpClient

        ' Stays empty on success; any catch branch fills it, and that decides whether the error is
        ' shown at the end.
        Dim errorMessage = ""

        Try
            ' Clears any earlier state on the message object before the fields are set.
            oMail.Reset()

            ' Set sender email address
            oMail.From = New MailAddress(GetSetting(Application.ProductName, "PEC", "User", ""))

            ' Set recipient email address
            If txtEmailCliente.Text <> "" Or txtEmailAgente.Text <> "" Then
                ' If either the client or agent email is present, all three fields are joined with
                ' commas; the join doesn't skip empty fields, so a missing client email gives
                ' mandante, an empty slot, then agent.
                oMail.To = New AddressCollection(txtEmailMandante.Text & "," & txtEmailCliente.Text & "," & txtEmailAgente.Text)
            Else
                oMail.To = New AddressCollection(txtEmailMandante.Text)
            End If

            ' Set email subject
            oMail.Subject = "Preventivo n." & txtNumOrdMand.Text & " - " & cbMandante.Text & " - " & EasycbCliente.Text
            ' Set email body
            Dim ServerSTMP As String = ""
            ' Body text names mandante and client and ends with NomeTitolare as the signature
            ' after a blank line.
            ServerSTMP = "In allegato si invia Preventivo per la mandante " & cbMandante.Text & " del cliente " & EasycbCliente.Text & vbCrLf & vbCrLf & "Distinti saluti" & vbCrLf & NomeTitolare
            oMail.TextBody = ServerSTMP
            ' Add an attachment
            oMail.AddAttachment(NameAttachment)

            ' The server host comes from the same Server setting that was checked as non-empty
            ' above.
            Dim oServer As New SmtpServer(GetSetting(Application.ProductName, "PEC", "Server", ""))

            oServer.Protocol = ServerProtocol.Smtp
            oServer.User = GetSetting(Application.ProductName, "PEC", "User", "")
            oServer.Password = GetSetting(Application.ProductName, "PEC", "Password", "")
            ' Porta is stored as text and converted implicitly on assignment; a non-numeric value
            ' throws here and ends up in the generic catch.
            oServer.Port = GetSetting(Application.ProductName, "PEC", "Porta", "")
            ' ConnectSSLAuto leaves the choice of plain or secure connection to the library.
            oServer.ConnectType = SmtpConnectType.ConnectSSLAuto
            ' The handlers are attached before any send so that connection, authorisation,
            ' security and data-stream progress reach the form while SendMail runs.
            AddHandler smtp.OnIdle, New SmtpClient.OnIdleEventHandler(AddressOf OnIdle)
            AddHandler smtp.OnAuthorized, New SmtpClient.OnAuthorizedEventHandler(AddressOf OnAuthorized)
            AddHandler smtp.OnConnected, New SmtpClient.OnConnectedEventHandler(AddressOf OnConnected)
            AddHandler smtp.OnSecuring, New SmtpClient.OnSecuringEventHandler(AddressOf OnSecuring)
            AddHandler smtp.OnSendingDataStream, New SmtpClient.OnSendingDataStreamEventHandler(AddressOf OnSendingDataStream)

            ' The direct-send path needs both an empty Server value and more than one recipient;
            ' otherwise the configured server is used.
            If oServer.Server.Length = 0 And oMail.Recipients.Count > 1 Then
                _DirectSend(oMail, smtp)
            Else
                sbStatus.Text = "Connessione ... "
                pgSending.Value = 0
                ' SendMail blocks until the message is delivered or an exception is raised, so the
                ' success box below appears only after a completed send.
                smtp.SendMail(oServer, oMail)
                'Alert Simple Dialog, Information
                MsgBox("OK !!! - Il messaggio è stato inviato correttamente", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
                sbStatus.Text = "Invio completato"
            End If
        Catch ep As SmtpTerminatedException
            ' The catches run from most specific to System.Exception last; moving the general one
            ' up would swallow the SMTP, socket and Win32 cases and lose their detailed messages.
            errorMessage = ep.Message
        Catch ec As SmtpServerException
            errorMessage = String.Format("Errore di server: {0}", ec.ErrorMessage)
        Catch es As System.Net.Sockets.SocketException
            errorMessage = String.Format("Errore di rete: {0} {1}", es.ErrorCode, es.Message)
        Catch ew As System.ComponentModel.Win32Exception
            errorMessage = String.Format("Errore di sistema: {0} {1}", ew.ErrorCode, ew.Message)
        Catch e As System.Exception
            errorMessage = String.Format("Errore generico: {0}", e.Message)
        End Try

        If errorMessage.Length > 0 Then
            ' The error is both shown in a box and written to the status bar.
            MessageBox.Show(errorMessage)
            sbStatus.Text = errorMessage
        End If

        sbStatus.Visible = False
        pgSending.Visible = False
    End Sub
    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        ' Both guards apply only when an article code is already typed; with an empty code a row
        ' can be picked before mandante and client are chosen.
        If cbMandante.Text = "" And txtCodArticolo.Text <> "" Then
            MsgBox("Selezionare la mandante", vbExclamation)
            Exit Sub
        End If

        If EasycbCliente.Text = "" And txtCodArticolo.Text <> "" Then
            MsgBox("Selezionare il cliente", vbExclamation)
            Exit Sub
        End If

        If DataGridView1.SelectedRows.Count = 0 Then
            MsgBox("Selezionare una riga", vbCritical)
        Else
            ' Column 0 (the row's identifier) goes into the Tag while column 1 becomes the visible
            ' article code used by the lookups below.
            txtCodArticolo.Tag = DataGridView1.SelectedRows(0).Cells(0).Value.ToString
            txtCodArticolo.Text = DataGridView1.SelectedRows(0).Cells(1).Value.ToString
            ' When the multiplier box is hidden it is forced to 1, so it holds a neutral value the
            ' user can't edit.
            If txtMolt.Visible = False Then
                txtMolt.Text = 1
            End If
            'Mostra le informazioni inserite nell'anagrafica
            CaricaArticolo(txtCodArticolo.Text)
            ' Uses the ids that client selection stored in txtIDMan and txtIDCli, so those must be
            ' filled before picking an article.
            CaricaSingoloPrezzoNetto(txtIDMan.Text, txtIDCli.Text, txtCodArticolo.Text, True)

            DataGridView1.Visible = False
            ButtonChiudiGrid.Visible = False

            ' The amount is reset for the new article before quantity is entered.
            txtImporto.Text = "0"

            ' If variants exist for the article, their dialog opens at once; otherwise the cursor
            ' goes to quantity.
            If cmdVarianti.Visible = True Then
                'apre le varianti
                Call cmdVarianti_Click(Me, EventArgs.Empty)
            Else
                txtQnt.Focus()
            End If
        End If
    End Sub
    Public Sub Button7_Click_1(sender As Object, e As EventArgs) Handles Button7.Click
        ' Hiding GroupBox7 frees room, so the order grid grows from 100 to 143 pixels; showing it
        ' again shrinks the grid back.
        If GroupBox7.Visible = True Then
            GroupBox7.Visible = False
            DettOrdine.Height = 143

        Else
            'RIAPRE TUTTO
            GroupBox7.Visible = True
            DettOrdine.Height = 100

        End If
    End Sub
    ''' <summary>
    ''' Returns True when at least one pezzature row exists for the mandante and article, colours
    ''' Button1 to match, and on a True result asks whether to open the tier grid.
    ''' </summary>
    Private Function EsistonoPezzature(ByVal CodiceArticolo As String, ByVal codiceMandante As String) As Boolean
        Dim EsistePezzature As Boolean = False
        Dim Conn As New ConnectionClass
        Dim RsOrdini As New ADODB.Recordset

        Try
            Dim SQL As String = ""

            Dim oldCursor As Cursor = Cursor.Current
            Cursor.Current = Cursors.WaitCursor

            With Conn
                .ConnectionString = strConn
                .Open()
            End With

            'apro il database
            SQL = "Select * FROM pezzature WHERE IDMan = ? And CodiceArticolo = ?"

            Dim Cmd As New ADODB.Command
            Cmd.ActiveConnection = Conn
            Cmd.CommandText = SQL
            ' IDMan is bound as text here, while CaricaPrezzoNettoArticolo binds it as an integer
            ' against the same column.
            Cmd.Parameters.Append(Cmd.CreateParameter("IDMan", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, codiceMandante))
            Cmd.Parameters.Append(Cmd.CreateParameter("CodiceArticolo", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, CodiceArticolo))

            ' Only EOF is checked; no field of the found rows is read here.
            RsOrdini.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If RsOrdini.EOF Then
                EsistePezzature = False
            Else
                EsistePezzature = True
            End If

            ' Set before the branch, then kept on a match or replaced with LightGray when there
            ' are no tiers.
            Button1.BackColor = Color.GreenYellow

            If EsistePezzature Then
                Button1.BackColor = Color.GreenYellow
                Dim ris As MsgBoxResult = MsgBox("ATTENZIONE - Esistono prezzi su quantità dell'articolo selezionato. " & vbCrLf & vbCrLf & "Vuoi visulizzarli ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                'vuoi vedere le scontistiche previste
                If ris = vbYes Then
                    ' The grid is loaded from the form's current article and mandante boxes, not
                    ' from this function's parameters; a non-numeric txtIDMan fails the Integer
                    ' conversion and is reported by the catch below.
                    CaricaPrezzoNettoArticolo(txtCodArticolo.Text, txtIDMan.Text)
                Else
                    ' Returning from inside Try still runs Finally, which closes the recordset and
                    ' connection left open on this path.
                    Return EsistePezzature
                End If
            Else
                Button1.BackColor = Color.LightGray
            End If

            RsOrdini.Close()
            Conn.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' The state checks close only what is still open, so normal closes above and an
            ' exception partway through are both covered without closing twice.
            If RsOrdini.State <> ObjectStateEnum.adStateClosed Then RsOrdini.Close()
            If Conn.State <> ObjectStateEnum.adStateClosed Then Conn.Close()
        End Try

        Return EsistePezzature
    End Function
    ''' <summary>
    ''' Fills DettStorico with the pezzature rows for one article and mandante; it has no error
    ''' handling, so a failing query or conversion propagates to the caller.
    ''' </summary>
    Sub CaricaPrezzoNettoArticolo(ByVal CodArt As String, ByVal CodMan As Integer)
        Dim oldCursor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        GroupBox2.Visible = True
        GroupBoxPezzature.Visible = True
        ' The tier box is moved to a fixed spot inside GroupBox2 so it covers the same area each
        ' time.
        GroupBoxPezzature.Top = 17
        GroupBoxPezzature.Left = 4

        DettStorico.Visible = True
        ButtonChiudiGrid2.Visible = True

        DettStorico.Rows.Clear()
        DataGridView1.Visible = False
        ButtonChiudiGrid.Visible = False

        ' Lets the form repaint the newly shown grid before the blocking query starts.
        Application.DoEvents()

        ' frmtDec sets the price decimals: with 3, the format string is "N3" and 12.5 shows as
        ' 12.500 with the current culture's separators.
        frmtDec = NumeroDecimali(CodMan)

        Dim Ordini As ADODB.Recordset
        Dim DBC As New ADODB.Connection

        Ordini = New ADODB.Recordset

        DBC.Open(strConn)

        Dim SQL As String = ""
        SQL = "SELECT * FROM pezzature WHERE IDMan = ? AND CodiceArticolo = ?"

        Dim Cmd As New ADODB.Command
        Cmd.ActiveConnection = DBC
        Cmd.CommandText = SQL
        Cmd.Parameters.Append(Cmd.CreateParameter("IDMan", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, 4, CodMan))
        Cmd.Parameters.Append(Cmd.CreateParameter("CodiceArticolo", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, CodArt))

        Ordini.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' Each row is inserted at index 0, so the grid lists rows in reverse of the recordset
        ' order; the columns are id, list number, formatted price, five discounts and quantity.
        While Not Ordini.EOF
            'CARICO LE RIGHE
            DettStorico.Rows.Insert(0, {Ordini.Fields("idpez").Value.ToString,
                                        Ordini.Fields("numlis").Value.ToString,
                                        Format(Ordini.Fields("prezzo").Value, "N" & CStr(frmtDec)),
                                        Ordini.Fields("sc1").Value.ToString,
                                        Ordini.Fields("sc2").Value.ToString,
                                        Ordini.Fields("sc3").Value.ToString,
                                        Ordini.Fields("sc4").Value.ToString,
                                        Ordini.Fields("sc5").Value.ToString,
                                        Ordini.Fields("qnt").Value.ToString})

            Ordini.MoveNext()
        End While

        lblNumRigheOrdine.Text = "# Righe: " & DettOrdine.Rows.Count

        Ordini.Close()
        DBC.Close()

        ' Restores the cursor saved at entry.
        Cursor.Current = oldCursor

    End Sub
    ''' <summary>
    ''' Looks up an active promotion for mandante, article and client whose sell-in window contains
    ''' the order date; if one exists it announces it and writes its price, notes and discounts into
    ''' the order-line boxes.
    ''' </summary>
    Private Function EsistePROMO(ByVal CodiceArticolo As String, ByVal codiceMandante As String, ByVal codiceCliente As String) As Boolean
        Dim EsistePromozione As Boolean = False
        Dim Conn As New ConnectionClass
        Dim RsOrdini As New ADODB.Recordset

        Try
            Dim SQL As String = ""
            Dim ScontestircaPROMO As String = ""
            Dim posizione As Integer

            Dim oldCursor As Cursor = Cursor.Current
            Cursor.Current = Cursors.WaitCursor

            With Conn
                .ConnectionString = strConn
                .Open()
            End With

            'apro il database
            SQL = "SELECT * FROM promozioni WHERE codman = ? AND codart = ? AND codcli = ? AND Attiva = 1 AND datasellin1 <= ? AND  datasellin2  >= ?"

            Dim Cmd As New ADODB.Command
            Cmd.ActiveConnection = Conn
            Cmd.CommandText = SQL
            Cmd.Parameters.Append(Cmd.CreateParameter("codman", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, codiceMandante))
            Cmd.Parameters.Append(Cmd.CreateParameter("codart", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, CodiceArticolo))
            Cmd.Parameters.Append(Cmd.CreateParameter("codcli", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, codiceCliente))
            ' The same converted order date is bound to both placeholders, so the test is
            ' datasellin1 <= date <= datasellin2, inclusive at both ends.
            Cmd.Parameters.Append(Cmd.CreateParameter("datasellin1", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, DateMySql(txtDataOrd.Text)))
            Cmd.Parameters.Append(Cmd.CreateParameter("datasellin2", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, DateMySql(txtDataOrd.Text)))

            RsOrdini.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If RsOrdini.EOF Then
                EsistePromozione = False
            Else
                EsistePromozione = True
            End If

            ' The button is shown either way; its colour, set below, tells whether a promotion was
            ' found.
            ButtonPROMO.Visible = True

            If EsistePromozione Then

                ' Only the current, first matching row is read; any further matches are ignored.
                If RsOrdini.Fields("scontoextra").Value.ToString = "" Then
                    MsgBox("Esiste una PROMO sull'articolo selezionato. Il prezzo in Promo è: " & vbCr & Format(RsOrdini.Fields("importo").Value, "N2") & " con scontistica " & RsOrdini.Fields("scontistica").Value.ToString, MsgBoxStyle.Exclamation)
                Else
                    MsgBox("Esiste una PROMO sull'articolo selezionato. Il prezzo in Promo è: " & vbCr & Format(RsOrdini.Fields("importo").Value, "N2") & " con scontistica " & RsOrdini.Fields("scontistica").Value.ToString & " più Sconto Extra:  " & RsOrdini.Fields("scontoextra").Value.ToString, MsgBoxStyle.Exclamation)
                End If

                ButtonPROMO.BackColor = Color.GreenYellow
                'carico price netto
                txtPrezzo.Text = Format(RsOrdini.Fields("importo").Value, "N2")
                'Carico le note
                If RsOrdini.Fields("noteriga").Value.ToString <> "" Then
                    txtNoteR.Text = RsOrdini.Fields("titolopromo").Value.ToString & " - " & RsOrdini.Fields("noteriga").Value.ToString
                Else
                    txtNoteR.Text = RsOrdini.Fields("titolopromo").Value.ToString
                End If

                'Carico lo sconto
                If RsOrdini.Fields("scontistica").Value.ToString <> "" Then
                    ScontestircaPROMO = RsOrdini.Fields("scontistica").Value.ToString
                    ' The discount chain is split on "+" into txtSc1 onward: "50+10+5" has two
                    ' signs, so Sc1 gets 50, the rest "10+5" gives Sc2 10 and Sc3 5; with more
                    ' than four signs no case matches and the boxes are left unchanged.
                    Select Case ContaSegniPiu(ScontestircaPROMO, "+")
                        Case 0
                            ' "P.Netto" marks a net price, so the first discount is set to 0
                            ' instead of the text.
                            If ScontestircaPROMO <> "P.Netto" Then
                                txtSc1.Text = ScontestircaPROMO
                            Else
                                txtSc1.Text = 0
                            End If

                        Case 1
                            posizione = InStr(ScontestircaPROMO, "+")
                            txtSc1.Text = Mid(ScontestircaPROMO, 1, posizione - 1)
                            txtSc2.Text = Mid(ScontestircaPROMO, posizione + 1, Len(ScontestircaPROMO))
                        Case 2
                            posizione = InStr(ScontestircaPROMO, "+")
                            txtSc1.Text = Mid(ScontestircaPROMO, 1, posizione - 1)

                            ScontestircaPROMO = Mid(ScontestircaPROMO, posizione + 1, Len(ScontestircaPROMO))

                            posizione = InStr(ScontestircaPROMO, "+")
                            txtSc2.Text = Mid(ScontestircaPROMO, 1, posizione - 1)
                            txtSc3.Text = Mid(ScontestircaPROMO, posizione + 1, Len(ScontestircaPROMO))

                        Case 3
                            posizione = InStr(ScontestircaPROMO, "+")
                            txtSc1.Text = Mid(ScontestircaPROMO, 1, posizione - 1)

                            ScontestircaPROMO = Mid(ScontestircaPROMO, posizione + 1, Len(ScontestircaPROMO))
                            posizione = InStr(ScontestircaPROMO, "+")
                            txtSc2.Text = Mid(ScontestircaPROMO, 1, posizione - 1)

                            ScontestircaPROMO = Mid(ScontestircaPROMO, posizione + 1, Len(ScontestircaPROMO))
                            posizione = InStr(ScontestircaPROMO, "+")
                            txtSc3.Text = Mid(ScontestircaPROMO, 1, posizione - 1)
                            txtSc4.Text = Mid(ScontestircaPROMO, posizione + 1, Len(ScontestircaPROMO))
                        Case 4

                            posizione = InStr(ScontestircaPROMO, "+")
                            txtSc1.Text = Mid(ScontestircaPROMO, 1, posizione - 1)

                            ScontestircaPROMO = Mid(ScontestircaPROMO, posizione + 1, Len(ScontestircaPROMO))
                            posizione = InStr(ScontestircaPROMO, "+")
                            txtSc2.Text = Mid(ScontestircaPROMO, 1, posizione - 1)

                            ScontestircaPROMO = Mid(ScontestircaPROMO, posizione + 1, Len(ScontestircaPROMO))
                            posizione = InStr(ScontestircaPROMO, "+")
                            txtSc3.Text = Mid(ScontestircaPROMO, 1, posizione - 1)

                            ScontestircaPROMO = Mid(ScontestircaPROMO, posizione + 1, Len(ScontestircaPROMO))
                            posizione = InStr(ScontestircaPROMO, "+")
                            txtSc4.Text = Mid(ScontestircaPROMO, 1, posizione - 1)
                            txtSc5.Text = Mid(ScontestircaPROMO, posizione + 1, Len(ScontestircaPROMO))
                    End Select


                Else
                    ' At this point scontistica was empty and ScontestircaPROMO still holds its
                    ' initial empty string, so this branch puts an empty string in txtSc1.
                    If ScontestircaPROMO = "Prz. Netto" Then
                        txtSc1.Text = 0
                    Else
                        txtSc1.Text = ScontestircaPROMO
                    End If

                End If

                'carico lo sconto extra
                If IsNumeric(RsOrdini.Fields("scontoextra").Value.ToString) AndAlso CDbl(RsOrdini.Fields("scontoextra").Value.ToString) > 0 Then
                    txtSc5.BackColor = Color.LimeGreen
                    txtSc5.Text = RsOrdini.Fields("scontoextra").Value
                End If

            Else
                ButtonPROMO.BackColor = Color.LightGray
            End If

            RsOrdini.Close()
            Conn.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        Finally
            If RsOrdini.State <> ObjectStateEnum.adStateClosed Then RsOrdini.Close()
            If Conn.State <> ObjectStateEnum.adStateClosed Then Conn.Close()
        End Try
        Return EsistePromozione
    End Function
    Private Sub cbCliente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles EasycbCliente.SelectedIndexChanged
        ' While ChiusuraOrdine is True, selection changes are ignored.
        If ChiusuraOrdine = True Then Exit Sub
        ' The selected item's value becomes the client id that the lookups and the article
        ' handlers use.
        If EasycbCliente.SelectedIndex >= 0 Then txtIDCli.Text = EasycbCliente.SelectedValue.ToString

        If IsNumeric(txtIDMan.Text) And IsNumeric(txtIDCli.Text) Then

            ' The label and DoEvents show the loading notice before the blocking lookups run.
            lblCaric.Visible = True
            Application.DoEvents()

            TrovaDatiDaMandCli(txtIDMan.Text, txtIDCli.Text)

            ' These emails become recipients when the quote is sent; the agent email is read only
            ' after TrovaDatiDaMandCli, which runs first, and only if txtIDAge is set.
            txtEmailCliente.Text = TrovaEmaildaID("clienti", txtIDCli.Text)
            If txtIDAge.Text <> "" Then
                txtEmailAgente.Text = TrovaEmaildaID("agenti", txtIDAge.Text)
            End If
            If txtIDAge.Text <> "" And txtIDPag.Text <> "" Then
                txtCodArticolo.Focus()
            End If
            'carica i prezzi netti del cliente/mandante
            EsistonoPrezziNetti(txtIDCli.Text, txtIDMan.Text)
            ' carica i prezzi particolari del cliente
            EsistonoPrezziParticolari(txtIDCli.Text, txtIDMan.Text)
            Application.DoEvents()

            lblCaric.Visible = False
            Application.DoEvents()

            cbStagione.Focus()
        End If
    End Sub
    Private Sub txtQnt_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQnt.KeyUp

        ' F9 opens the price list only when an article code is present; the form is shown first
        ' and then filled with that article's prices for the current mandante.
        If e.KeyCode = Keys.F9 Then
            If txtCodArticolo.Text = "" Then
                MsgBox("ATTENZIONE ! - Devi specificare il codice dell'articolo, per conoscere i prezzi assegnati.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            Dim NewFrmPrezzi As New frmPrezzi
            NewFrmPrezzi.MdiParent = My.Forms.frmMain
            NewFrmPrezzi.Show()
            NewFrmPrezzi.CaricaListaPrezziArticolo(txtCodArticolo.Text, txtIDMan.Text)

        End If
    End Sub

End Class
