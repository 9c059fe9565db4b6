Imports ADODB
Imports Microsoft.Office.Interop
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.ComponentModel
Imports MySql.Data.MySqlClient
Imports System.Math
Imports System.Globalization

''' <summary>
''' Dialog for entering quantities per size and colour of one article. CaricaTaglieColori must run
''' first: it fills GridTaglieColori, sets frmtDec and puts "#" in NumA. On confirm, every positive
''' cell becomes one detail record (dettordini or dettpreventivi) and one matching row in the
''' DettOrdine grid of FormOrdine or FormPreventivo. The header record is created first if the owner
''' form has none yet.
''' </summary>
Public Class frmVarianti2
    Public FromOrdini As Boolean = False
    Public FromFattureM As Boolean = False
    Public FromPreventivi As Boolean = False
    Public Azionecorrente As String = ""
    Dim FiltraNumeri As New CKeyFilterPunto
    ''' <summary>
    ''' Decimal places used to format amounts. CaricaTaglieColori sets it from NumeroDecimali for
    ''' the principal, and the insert routines fall back to 2 when it is still 0. An amount
    ''' formatted before that fallback runs uses "N0".
    ''' </summary>
    Dim frmtDec As Integer

    Private Sub frmVarianti2_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        AggiungiEventoFocus(Me)
    End Sub

    Private Sub cmdChiudi_Click(sender As System.Object, e As System.EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The global FormAttivo decides where the rows go: "Ordini" goes to the order form and
    ''' "Preventivi" to the quote form. Any other value does nothing, so the dialog stays open.
    ''' </summary>
    Private Sub cmdIns_Click(sender As System.Object, e As System.EventArgs) Handles cmdIns.Click
        'INSERIMENTO RIGHE
        If FormAttivo = "Ordini" Then
            ' "#" is the value CaricaTaglieColori leaves in NumA, and the first CellValidated
            ' replaces it with a total. If it is still "#", no quantity cell has been edited. The
            ' owner form is then switched back to its plain insert button and nothing is written.
            If NumA.Text = "#" Then
                FormOrdine.cmdIns.Visible = True
                FormOrdine.cmdVarianti.Visible = False

                ' Puts the caret on the order form's own quantity box, so the user can go on with
                ' a single-row entry after the dialog closes.
                FormOrdine.txtQnt.Focus()
                Me.Close()
            Else
                ' Reached as soon as any cell has been validated, even when the total in NumA is
                ' 0. In that case the loop in InserisciRighe writes no rows, because it only adds
                ' cells with qnt > 0.
                InserisciRighe()
            End If
        End If

        If FormAttivo = "Preventivi" Then
            If NumA.Text = "#" Then
                FormPreventivo.cmdIns.Visible = True
                FormPreventivo.cmdVarianti.Visible = False
                ' The quote path closes the dialog the same way as the order path but does not
                ' move focus on FormPreventivo.
                Me.Close()
            Else
                InserisciRigheP()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the grid quantities as order rows. It first checks for an existing grid row with the
    ''' same article code and offers either to add the quantity to that row or to create new rows.
    ''' It makes sure an order header exists, then appends one dettordini record per positive cell
    ''' inside one transaction. Each record is mirrored in FormOrdine.DettOrdine along with its
    ''' database id. Finally it resets the owner's detail fields and totals and hides this dialog.
    ''' </summary>
    Public Sub InserisciRighe()
        Dim recordissimo As String = Nothing
        Dim strSQL As String = Nothing
        Dim contatore As String = Nothing
        Dim cnTrovaOrd As New ADODB.Connection
        Dim rsTrovaOrd As New ADODB.Recordset
        Dim rsMiniOrd As New ADODB.Recordset
        Dim sqlMandante As String = Nothing
        Dim sqlImporto As String = Nothing
        Dim sqlUpdate As String = Nothing
        Dim Check As Boolean = False
        Dim qnt As Integer
        Dim Des, NumOrd, DesArt, ColoreDes, TaglieDes, Colore, Taglia As String
        Dim NumTaglie, NumColori, Riga, Colonna, ConteggioTaglieColori, PrimoValoreRiga As Integer
        Dim StoriaImportoRiga As Double
        'Cerco il valore qnt immessa in grid Delle taglie Colori
        For Each riga_corrente In FormOrdine.DettOrdine.Rows
            'cerco l'articolo, se esiste già in griglia prevedo la somma delle quantità.
            If txtCodArt.Text = riga_corrente.Cells("DataGridViewTextBoxColumn2").Value Then
                FormOrdine.DettOrdine.ClearSelection()
                Check = True
                FormOrdine.DettOrdine.Rows(riga_corrente.Index).Selected = True
                FormOrdine.DettOrdine.FirstDisplayedScrollingRowIndex = riga_corrente.Index
                FormOrdine.DettOrdine.CurrentCell = FormOrdine.DettOrdine.Item(1, riga_corrente.Index)
                Exit For
            End If
        Next

        ' When optOmaggio is checked, no question is asked: the connection stays closed and the
        ' code falls through to add new rows. A free-gift line is therefore never merged into an
        ' existing one.
        If Check Then
            If FormOrdine.optOmaggio.Checked = False Then
                ' With cmdVarianti visible, the owner form is in size/colour mode. The only choice
                ' offered is whether to add a new row for each size; No leaves everything
                ' untouched.
                If FormOrdine.cmdVarianti.Visible = True Then
                    Dim Msg As MsgBoxResult = MsgBox("L'articolo è già presente nell'ordine" & vbCrLf & vbCrLf & "Vuoi aggiungere una nuova riga per ogni taglia selezionata ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                    If Msg = MsgBoxResult.Yes Then
                        ' Opening the connection here matters. The header-creation block below
                        ' runs only while the connection is still closed, so it is skipped on this
                        ' path.
                        cnTrovaOrd.ConnectionString = strConn
                        cnTrovaOrd.Open()
                    Else
                        Exit Sub
                    End If
                Else
                    ' AbortRetryIgnore (2) + OkCancel (1) gives 3, which is the YesNoCancel button
                    ' set, and Question adds 32. The user therefore sees Yes to sum, No to add a
                    ' row and Cancel.
                    Dim Msg As MsgBoxResult = MsgBox("L'articolo è già presente nell'ordine" & vbCrLf & vbCrLf & "Vuoi sommare la quantità (SI)" & vbCrLf & vbCrLf & "oppure aggiungere una nuova riga (NO) ?", MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question + MsgBoxStyle.OkCancel)
                    If Msg = MsgBoxResult.No Then
                        cnTrovaOrd.ConnectionString = strConn
                        cnTrovaOrd.Open()
                    ElseIf Msg = MsgBoxResult.Yes Then
                        ' Summing adds the owner's txtQnt, not the grid totals, to cell 6 (Qnt).
                        ' Cell 7 (Nr) is recomputed as cell 4 × cell 5 × cell 6, or cell 4 × cell
                        ' 6 when CheckConfezione is ticked. Cell 12 = cell 11 × cell 7. Example:
                        ' moltiplicatore 1, conf 6, qnt 2 + 3 = 5 gives Nr 30; with net price 2.5
                        ' that is 75.
                        FormOrdine.DettOrdine.CurrentRow.Cells(6).Value = Convert.ToDouble(FormOrdine.DettOrdine.CurrentRow.Cells(6).Value) + Convert.ToDouble(FormOrdine.txtQnt.Text)
                        ' Turns the stored value into a Double so that the InvariantCulture
                        ' conversion in the UPDATE formats it as a number. A string would be
                        ' passed through unchanged.
                        FormOrdine.DettOrdine.CurrentRow.Cells(5).Value = Convert.ToDouble(FormOrdine.DettOrdine.CurrentRow.Cells(5).Value)
                        If FormOrdine.CheckConfezione.Checked = False Then
                            FormOrdine.DettOrdine.CurrentRow.Cells(7).Value = Convert.ToDouble(FormOrdine.DettOrdine.CurrentRow.Cells(4).Value) * _
                            Convert.ToDouble(FormOrdine.DettOrdine.CurrentRow.Cells(5).Value) * Convert.ToDouble(FormOrdine.DettOrdine.CurrentRow.Cells(6).Value)
                        Else
                            FormOrdine.DettOrdine.CurrentRow.Cells(7).Value = Convert.ToDouble(FormOrdine.DettOrdine.CurrentRow.Cells(4).Value) * Convert.ToDouble(FormOrdine.DettOrdine.CurrentRow.Cells(6).Value)
                        End If
                        FormOrdine.DettOrdine.CurrentRow.Cells(12).Value = Convert.ToDouble(FormOrdine.DettOrdine.CurrentRow.Cells(11).Value) * Convert.ToDouble(FormOrdine.DettOrdine.CurrentRow.Cells(7).Value)
                        cnTrovaOrd.ConnectionString = strConn
                        cnTrovaOrd.Open()
                        ' InvariantCulture makes decimals use "." in the SQL text whatever the
                        ' user's locale. The total is sent quoted and the row is found by the id
                        ' held in cell 0.
                        sqlUpdate = "update dettordini set Qnt =" & Convert.ToString(FormOrdine.DettOrdine.CurrentRow.Cells(6).Value, CultureInfo.InvariantCulture) & _
                                    ", Conf =" & Convert.ToString(FormOrdine.DettOrdine.CurrentRow.Cells(5).Value, CultureInfo.InvariantCulture) & " , Nr =" & Convert.ToString(FormOrdine.DettOrdine.CurrentRow.Cells(7).Value, CultureInfo.InvariantCulture) & _
                                    ", totale ='" & Convert.ToString(FormOrdine.DettOrdine.CurrentRow.Cells(12).Value, CultureInfo.InvariantCulture) & "' where idriga=" & CLng(FormOrdine.DettOrdine.CurrentRow.Cells(0).Value)
                        ' The UPDATE returns no rows, so the recordset only serves to execute the
                        ' statement.
                        rsMiniOrd.Open(sqlUpdate, cnTrovaOrd, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                        cnTrovaOrd.Close()
                        ' This path clears the article fields and keeps the dialog open for the
                        ' next code. It does not call CalcolaTotaliOrdine or hide the form.
                        txtCodArt.Text = Nothing
                        txtDesArt.Text = Nothing
                        txtCodArt.Focus()
                        Exit Sub
                    ElseIf Msg = MsgBoxResult.Cancel Then
                        Exit Sub
                    End If
                End If

            End If
        End If
        'FINE
        If cnTrovaOrd.State = ObjectStateEnum.adStateClosed Then
            cnTrovaOrd.ConnectionString = strConn
            cnTrovaOrd.Open()
            If FormOrdine.txtNumOrd.Text = "" And FormOrdine.txtIDMan.Text <> "" Then
                cnTrovaOrd.BeginTrans()
                ' The per-principal order number restarts each year. It is the highest numOrd for
                ' that principal in the year of the order date plus one, or 1 when that year has
                ' none. Example: a maximum of 41 gives 42.
                sqlMandante = "SELECT max(numOrd) FROM ordini WHERE codman=" & CLng(FormOrdine.txtIDMan.Text) & " AND year(dataord) = " & Year(FormOrdine.txtDataOrd.Text)
                rsTrovaOrd.Open(sqlMandante, cnTrovaOrd, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If IsDBNull(rsTrovaOrd.Fields(0).Value) Then
                    FormOrdine.txtNumOrdMand.Text = 1
                Else
                    FormOrdine.txtNumOrdMand.Text = rsTrovaOrd.Fields(0).Value + 1
                End If
                rsTrovaOrd.Close()
                ' The header starts with zero taxable amount, total and VAT. The text dates are
                ' converted with DateMySql for the SQL literals.
                sqlMandante = "INSERT INTO ordini (codman,numOrd,codcli,imponibile,totaleord,iva,DataOrd,DataEva) VALUES (" & _
                                  CLng(FormOrdine.txtIDMan.Text) & "," & FormOrdine.txtNumOrdMand.Text & "," & CLng(FormOrdine.txtIDCli.Text) & ",0,0,0,'" & DateMySql(FormOrdine.txtDataOrd.Text) & "','" & DateMySql(FormOrdine.txtDataEva.Text) & "')"
                rsTrovaOrd.Open(sqlMandante, cnTrovaOrd, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                ' LAST_INSERT_ID is per connection in MySQL, so it must run on cnTrovaOrd. Its
                ' value is the new header id, which becomes IDOrdine for every detail record
                ' below. The INSERT returns no rows, which leaves rsTrovaOrd closed and ready to
                ' reopen.
                sqlMandante = "Select LAST_INSERT_ID()"
                rsTrovaOrd.Open(sqlMandante, cnTrovaOrd, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                FormOrdine.txtNumOrd.Text = rsTrovaOrd.Fields(0).Value
                rsTrovaOrd.Close()
                ' No header id means the header insert is rolled back and nothing else is saved.
                ' Otherwise the header is committed before the separate detail transaction starts.
                If FormOrdine.txtNumOrd.Text = "" Then
                    MsgBox("Errore durante la generazione dell'ordine", vbOKOnly + MsgBoxStyle.Critical)
                    cnTrovaOrd.RollbackTrans()
                    cnTrovaOrd.Close()
                    Exit Sub
                Else
                    cnTrovaOrd.CommitTrans()
                End If
            End If
        End If

        ' An empty row id counts as 0. The recordset below is only used to append records, so the
        ' id filter only narrows what is loaded before the AddNew calls.
        If FormOrdine.txtIDRiga.Text = "" Then FormOrdine.txtIDRiga.Text = 0
        If CDbl(FormOrdine.txtIDRiga.Text) = 0 Then
            strSQL = "select * from dettordini"
        Else
            strSQL = "select * from dettordini where idriga=" & FormOrdine.txtIDRiga.Text
        End If
        Dim NoteR As String = FormOrdine.txtNoteR.Text
        ' A single transaction covers every detail record appended in the loop. It is committed
        ' after the loop together with reading the last row id.
        cnTrovaOrd.BeginTrans()
        rsTrovaOrd.Open(strSQL, cnTrovaOrd, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If contatore = "0" Then contatore = "Prz. Netto"

        Des = txtCodArt.Text
        DesArt = txtDesArt.Text
        ColoreDes = ""
        TaglieDes = ""
        Colore = ""
        Taglia = ""
        ' Grid layout from CaricaTaglieColori: columns 0 and 1 hold colour id and name, and rows 0
        ' and 1 hold size id and name. Quantities therefore start at row 2 and column 2. Example:
        ' 3 sizes and 2 colours give 5 columns and 4 rows, so 6 cells are visited.
        NumTaglie = GridTaglieColori.ColumnCount - 2
        NumColori = GridTaglieColori.RowCount - 2
        For Riga = 2 To NumColori + 1
            ColoreDes = GridTaglieColori.Rows(Riga).Cells(1).Value
            For Colonna = 2 To NumTaglie + 1
                TaglieDes = GridTaglieColori.Rows(1).Cells(Colonna).Value
                ' An empty cell converts to 0 and is skipped by the qnt > 0 test. A filled cell is
                ' converted to Integer, so any fraction is rounded away.
                qnt = GridTaglieColori.Rows(Riga).Cells(Colonna).Value
                ' Provisional value only. For each row that is actually written, it is replaced by
                ' the formatted amount read back from txtImporto.
                StoriaImportoRiga = Format((CDbl(FormOrdine.txtImporto.Text)) * qnt, "N" & frmtDec)
                If qnt > 0 Then
                    rsTrovaOrd.AddNew()
                    rsTrovaOrd.Fields("IDOrdine").Value = FormOrdine.txtNumOrd.Text
                    rsTrovaOrd.Fields("NumOrd").Value = FormOrdine.txtNumOrdMand.Text
                    rsTrovaOrd.Fields("codman").Value = FormOrdine.txtIDMan.Text
                    rsTrovaOrd.Fields("codcli").Value = FormOrdine.txtIDCli.Text

                    rsTrovaOrd.Fields("codart").Value = txtCodArt.Text
                    ' The description becomes article, colour and size, for example "Polo - Rosso
                    ' - M". For the "-" placeholder colour it becomes only article and size.
                    ' DesArt is reset after every cell, so these suffixes never accumulate.
                    If ColoreDes <> "-" Then
                        DesArt = DesArt & " - " & ColoreDes & " - " & TaglieDes
                    Else
                        DesArt = DesArt & " - " & TaglieDes
                    End If
                    rsTrovaOrd.Fields("Descrizione").Value = DesArt
                    ' Only the first three characters of the unit of measure are stored.
                    rsTrovaOrd.Fields("um").Value = Mid(FormOrdine.cbUM.Text, 1, 3)
                    rsTrovaOrd.Fields("Conf").Value = FormOrdine.txtCF.Text
                    rsTrovaOrd.Fields("Qnt").Value = qnt
                    ' Both Qnt and Nr get the raw cell quantity here; neither moltiplicatore nor
                    ' conf is applied.
                    rsTrovaOrd.Fields("Nr").Value = qnt
                    ' A hidden multiplier field is forced to 1 on the owner form before it is
                    ' stored.
                    If FormOrdine.txtMolt.Visible = False Then FormOrdine.txtMolt.Text = 1
                    rsTrovaOrd.Fields("moltiplicatore").Value = FormOrdine.txtMolt.Text
                    ' The notes are restored from the copy taken before the loop on every cell.
                    ' Without this, each further size would stack another prefix, as in "OMAGGIO -
                    ' OMAGGIO - ...".
                    FormOrdine.txtNoteR.Text = NoteR
                    If FormOrdine.optOmaggio.Checked = True Then
                        ' Example: the note "urgente" with a free gift becomes "OMAGGIO -
                        ' urgente", and an empty note becomes just "OMAGGIO". The same rule
                        ' applies to "SCONTO MERCE".
                        If FormOrdine.txtNoteR.Text <> "" Then FormOrdine.txtNoteR.Text = "OMAGGIO - " & FormOrdine.txtNoteR.Text
                        If FormOrdine.txtNoteR.Text = "" Then FormOrdine.txtNoteR.Text = "OMAGGIO"
                    Else
                        If FormOrdine.optScontoM.Checked = True Then
                            If FormOrdine.txtNoteR.Text <> "" Then FormOrdine.txtNoteR.Text = "SCONTO MERCE - " & FormOrdine.txtNoteR.Text
                            If FormOrdine.txtNoteR.Text = "" Then FormOrdine.txtNoteR.Text = "SCONTO MERCE"
                        Else
                            FormOrdine.txtNoteR.Text = FormOrdine.txtNoteR.Text
                        End If
                    End If
                    rsTrovaOrd.Fields("dettaglio").Value = FormOrdine.txtNoteR.Text

                    ' Empty discount boxes are set to 0 on the owner form, so the CDbl tests below
                    ' never parse an empty string.
                    If FormOrdine.txtSc1.Text = "" Then FormOrdine.txtSc1.Text = 0
                    If FormOrdine.txtSc2.Text = "" Then FormOrdine.txtSc2.Text = 0
                    If FormOrdine.txtSc3.Text = "" Then FormOrdine.txtSc3.Text = 0
                    If FormOrdine.txtSc4.Text = "" Then FormOrdine.txtSc4.Text = 0
                    If FormOrdine.txtSc5.Text = "" Then FormOrdine.txtSc5.Text = 0

                    Dim mt As Double
                    Dim StoriaPrzNetto As Double
                    ' A free gift or goods discount zeroes VAT, list price, net price and amount
                    ' on the owner form and stores scontistica as "0". These zeroed fields stay on
                    ' the form for the following cells too.
                    If FormOrdine.optOmaggio.Checked = True Or FormOrdine.optScontoM.Checked = True Then
                        contatore = 0
                        FormOrdine.txtPercIva.Text = 0
                        FormOrdine.txtPrezzo.Text = 0
                        FormOrdine.txtPrzNetto.Text = 0
                        FormOrdine.txtImporto.Text = 0
                    Else
                        ' Builds the readable discount chain from the non-zero boxes. The second
                        ' discount rebuilds the text from box 1 instead of appending. Example: 10,
                        ' 5, 0, 2, 0 gives "10+5+2", while 0, 5 gives "0+5".
                        contatore = Nothing
                        Dim scont1 As Double = 0
                        Dim scont2 As Double = 0
                        Dim scont3 As Double = 0
                        Dim scont4 As Double = 0
                        Dim scont5 As Double = 0
                        Dim scont6 As Double = 0
                        Dim scont7 As Double = 0
                        Dim scont8 As Double = 0
                        Dim scont9 As Double = 0
                        Dim scont10 As Double = 0

                        If FormOrdine.txtSc1.Text <> "" And CDbl(FormOrdine.txtSc1.Text) <> 0 Then
                            contatore = FormOrdine.txtSc1.Text
                            scont1 = CDbl(FormOrdine.txtSc1.Text)
                        End If

                        If FormOrdine.txtSc2.Text <> "" And CDbl(FormOrdine.txtSc2.Text) <> 0 Then
                            contatore = FormOrdine.txtSc1.Text & "+" & FormOrdine.txtSc2.Text
                            scont2 = CDbl(FormOrdine.txtSc2.Text)
                        End If

                        If FormOrdine.txtSc3.Text <> "" And CDbl(FormOrdine.txtSc3.Text) <> 0 Then
                            contatore = contatore & "+" & FormOrdine.txtSc3.Text
                            scont3 = CDbl(FormOrdine.txtSc3.Text)
                        End If

                        If FormOrdine.txtSc4.Text <> "" And CDbl(FormOrdine.txtSc4.Text) <> 0 Then
                            contatore = contatore & "+" & FormOrdine.txtSc4.Text
                            scont4 = CDbl(FormOrdine.txtSc4.Text)
                        End If

                        If FormOrdine.txtSc5.Text <> "" And CDbl(FormOrdine.txtSc5.Text) <> 0 Then
                            contatore = contatore & "+" & FormOrdine.txtSc5.Text
                            scont5 = CDbl(FormOrdine.txtSc5.Text)
                        End If

                    End If
                    ' contatore is a String, so no discount at all is stored as "0".
                    If contatore = "" Then contatore = 0
                    rsTrovaOrd.Fields("PrzListino").Value = FormOrdine.txtPrezzo.Text

                    If FormOrdine.txtPercIva.Text = "" Then FormOrdine.txtPercIva.Text = 0
                    rsTrovaOrd.Fields("PercIva").Value = FormOrdine.txtPercIva.Text

                    ' CalcolaImporto on the owner form runs before txtPrzNetto is read. The stored
                    ' net price is whatever that routine leaves in the field after the values set
                    ' above.
                    FormOrdine.CalcolaImporto()
                    rsTrovaOrd.Fields("PrzNetto").Value = FormOrdine.txtPrzNetto.Text

                    rsTrovaOrd.Fields("scontistica").Value = contatore

                    If frmtDec = 0 Then frmtDec = 2
                    Dim OmaggioPrzN As Double
                    Dim StoriaPrzN As Double
                    ' Both branches compute the amount the same way: quantity × net price,
                    ' formatted with frmtDec decimals. Example: 4 × 12.5 gives 50 with two
                    ' decimals. "N" formatting also adds group separators for the current culture,
                    ' and that text is what goes into totale.
                    If contatore = "0" Then
                        StoriaPrzNetto = CDbl(FormOrdine.txtPrzNetto.Text)
                        StoriaPrzN = qnt
                        OmaggioPrzN = StoriaPrzN * StoriaPrzNetto
                        FormOrdine.txtImporto.Text = Format(OmaggioPrzN, "N" & frmtDec)
                    Else
                        StoriaPrzNetto = CDbl(FormOrdine.txtPrzNetto.Text)
                        StoriaPrzN = qnt
                        OmaggioPrzN = StoriaPrzN * StoriaPrzNetto
                        FormOrdine.txtImporto.Text = Format(OmaggioPrzN, "N" & frmtDec)
                    End If
                    rsTrovaOrd.Fields("totale").Value = FormOrdine.txtImporto.Text
                    StoriaImportoRiga = FormOrdine.txtImporto.Text

                    ' Empty commission percentages are stored as 0. The grid row below still shows
                    ' the raw text, so it may show an empty cell.
                    If FormOrdine.txtPercAz.Text <> "" Then
                        rsTrovaOrd.Fields("PercAz").Value = FormOrdine.txtPercAz.Text
                    Else
                        rsTrovaOrd.Fields("PercAz").Value = 0
                    End If

                    If FormOrdine.txtPercAg.Text <> "" Then
                        rsTrovaOrd.Fields("PercAg").Value = FormOrdine.txtPercAg.Text
                    Else
                        rsTrovaOrd.Fields("PercAg").Value = 0
                    End If

                    If FormOrdine.txtPercAg1.Text <> "" Then
                        rsTrovaOrd.Fields("PercAg1").Value = FormOrdine.txtPercAg1.Text
                    Else
                        rsTrovaOrd.Fields("PercAg1").Value = 0
                    End If
                    ' The size id comes from hidden row 0 of this column and the colour id from
                    ' hidden column 0 of this row. The placeholder colour of an article without
                    ' colours has id "0".
                    rsTrovaOrd.Fields("IDTaglia").Value = GridTaglieColori.Rows(0).Cells(Colonna).Value
                    rsTrovaOrd.Fields("IDColore").Value = GridTaglieColori.Rows(Riga).Cells(0).Value
                    Taglia = GridTaglieColori.Rows(0).Cells(Colonna).Value
                    Colore = GridTaglieColori.Rows(Riga).Cells(0).Value

                    ' The unit tax is stored per record. The grid shows it together with tax ×
                    ' quantity, both with two decimals.
                    Dim Imposta As Double = 0
                    If FormOrdine.txtImposta.Text = "" Then FormOrdine.txtImposta.Text = 0
                    Imposta = FormOrdine.txtImposta.Text
                    rsTrovaOrd.Fields("imposta").Value = Imposta
                    If FormOrdine.txtTotImposte.Text = "" Then FormOrdine.txtTotImposte.Text = 0
                    If FormOrdine.txtTotNr.Text = "" Then FormOrdine.txtTotNr.Text = 0
                    ' The index of the row about to be appended is remembered so that its first
                    ' cell can receive the database id once the record is saved.
                    Dim NuovaRiga As Integer = FormOrdine.DettOrdine.RowCount
                    ' The order of values must follow the DettOrdine columns: id, code,
                    ' description, unit, multiplier, conf, qnt, Nr, list price, VAT, discounts,
                    ' net price, amount, notes, commissions, size, colour, then tax columns. Other
                    ' code reads cells 4 to 12 by position.
                    FormOrdine.DettOrdine.Rows.Insert(FormOrdine.DettOrdine.RowCount, _
                                                     New String() {FormOrdine.txtIDRiga.Text,
                                                                                                        Des,
                                                                                                        DesArt,
                                                                                                        FormOrdine.cbUM.Text,
                                                                                                        FormOrdine.txtMolt.Text,
                                                                                                        FormOrdine.txtCF.Text,
                                                                                                        qnt,
                                                                                                        CStr(StoriaPrzN),
                                                                                                        FormOrdine.txtPrezzo.Text, _
                                                                                                        FormOrdine.txtPercIva.Text,
                                                                                                        contatore,
                                                                                                        Format(StoriaPrzNetto, "N" & frmtDec),
                                                                                                        Format(StoriaImportoRiga, "N" & frmtDec),
                                        FormOrdine.txtNoteR.Text,
                                        FormOrdine.txtPercAz.Text,
                                        FormOrdine.txtPercAg.Text,
                                        FormOrdine.txtPercAg1.Text,
                                        Taglia,
                                        Colore,
                                        "", Format(Imposta, "N2"), Format(Imposta * StoriaPrzN, "N2")})
                    ' Once a row exists, principal and customer can no longer be changed. The
                    ' Select call only moves the caret to the end of the customer text.
                    FormOrdine.cbMandante.Enabled = False
                    FormOrdine.EasycbCliente.Enabled = False
                    FormOrdine.EasycbCliente.Select((Len(FormOrdine.EasycbCliente.Text)), (Len(FormOrdine.EasycbCliente.Text) + 1))
                    ' The new record is written here. UltimoID then reads the id generated on the
                    ' same connection and puts it into the grid row in place of the provisional
                    ' txtIDRiga value.
                    rsTrovaOrd.UpdateBatch(AffectEnum.adAffectAll)
                    FormOrdine.DettOrdine.Rows(NuovaRiga).Cells(0).Value = UltimoID(cnTrovaOrd)
                End If
                ' Restores the base description so the next cell starts from the plain article
                ' text.
                DesArt = txtDesArt.Text
            Next
        Next
        ' After the loop, the owner's txtIDRiga takes the last id generated on this connection,
        ' then the detail transaction is committed.
        rsTrovaOrd.Close()
        sqlMandante = "Select LAST_INSERT_ID()"
        rsTrovaOrd.Open(sqlMandante, cnTrovaOrd, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        FormOrdine.txtIDRiga.Text = rsTrovaOrd.Fields(0).Value
        rsTrovaOrd.Close()
        cnTrovaOrd.CommitTrans()

        ' Resets the owner's detail inputs and article fields for the next entry and enables
        ' Button4.
        FormOrdine.svuotacampidettaglio()
        FormOrdine.txtCodArticolo.Tag = Nothing
        FormOrdine.txtCodArticolo.Text = Nothing
        FormOrdine.txtDesArticolo.Text = Nothing
        FormOrdine.Button4.Enabled = True
        FormOrdine.lblNumRigheOrdine.Text = FormOrdine.DettOrdine.Rows.Count
        ' Focus goes to the owner's article list when it is shown; otherwise it stays in this
        ' dialog's code box.
        If FormOrdine.DataGridView1.Visible = True Then
            FormOrdine.DataGridView1.Focus()
        Else
            txtCodArt.Focus()
        End If
        FormOrdine.Button1.BackColor = Color.LightGray
        cnTrovaOrd.Close()
        ' Once the order has rows, its dates are locked.
        FormOrdine.txtDataOrd.Enabled = False
        FormOrdine.txtDataEva.Enabled = False
        ' Sorting by column 0 (the ids) puts the rows just added at the end. The grid then scrolls
        ' to and selects the last row.
        FormOrdine.DettOrdine.Sort(FormOrdine.DettOrdine.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        FormOrdine.DettOrdine.FirstDisplayedScrollingRowIndex = FormOrdine.DettOrdine.RowCount - 1
        FormOrdine.DettOrdine.Rows(FormOrdine.DettOrdine.RowCount - 1).Selected = True
        ' Order totals are recomputed from the grid. Hide keeps this dialog instance alive for the
        ' next call to CaricaTaglieColori.
        FormOrdine.CalcolaTotaliOrdine()
        Me.Hide()
    End Sub


    ''' <summary>
    ''' Quote version of InserisciRighe, using preventivi and dettpreventivi. Differences: the
    ''' duplicate check tests variant mode before optOmaggio, the header has no total columns, the
    ''' unit is stored untruncated, and no tax fields or tax grid columns are written.
    ''' </summary>
    Public Sub InserisciRigheP()
        Dim recordissimo As String = Nothing
        Dim strSQL As String = Nothing
        Dim contatore As String = Nothing
        Dim cnTrovaOrd As New ADODB.Connection
        Dim rsTrovaOrd As New ADODB.Recordset
        Dim rsMiniOrd As New ADODB.Recordset
        Dim sqlMandante As String = Nothing
        Dim sqlImporto As String = Nothing
        Dim sqlUpdate As String = Nothing
        Dim Check As Boolean = False
        Dim qnt As Integer
        Dim Des, NumOrd, DesArt, ColoreDes, TaglieDes, Colore, Taglia As String
        Dim NumTaglie, NumColori, Riga, Colonna, ConteggioTaglieColori, PrimoValoreRiga As Integer
        Dim StoriaImportoRiga As Double
        'Cerco il valore qnt immessa in grid Delle taglie Colori
        For Each riga_corrente In FormPreventivo.DettOrdine.Rows
            'cerco l'articolo, se esiste già in griglia prevedo la somma delle quantità.
            If txtCodArt.Text = riga_corrente.Cells("DataGridViewTextBoxColumn2").Value Then
                FormPreventivo.DettOrdine.ClearSelection()
                Check = True
                FormPreventivo.DettOrdine.Rows(riga_corrente.Index).Selected = True
                ' Besides selecting the matching row, this also selects its first cell.
                FormPreventivo.DettOrdine.Rows(riga_corrente.Index).Cells(0).Selected = True
                FormPreventivo.DettOrdine.FirstDisplayedScrollingRowIndex = riga_corrente.Index
                FormPreventivo.DettOrdine.CurrentCell = FormPreventivo.DettOrdine.Item(1, riga_corrente.Index)
                Exit For
            End If
        Next

        If Check Then
            ' In variant mode the add-rows question is asked even for a free gift. Outside variant
            ' mode a free gift skips the prompt and falls through to add new rows.
            If FormPreventivo.cmdVarianti.Visible = True Then
                Dim Msg As MsgBoxResult = MsgBox("L'articolo è già presente nel preventivo" & vbCrLf & vbCrLf & "Vuoi aggiungere una nuova riga per ogni taglia selezionata ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                If Msg = MsgBoxResult.Yes Then
                    cnTrovaOrd.ConnectionString = strConn
                    cnTrovaOrd.Open()
                Else
                    Exit Sub
                End If
            Else
                If FormPreventivo.optOmaggio.Checked = False Then
                    ' Same Yes/No/Cancel buttons (2 + 1 = 3) as in the order version.
                    Dim Msg As MsgBoxResult = MsgBox("L'articolo è già presente nel preventivo" & vbCrLf & vbCrLf & "Vuoi sommare la quantità (SI)" & vbCrLf & vbCrLf & "oppure aggiungere una nuova riga (NO) ?", MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question + MsgBoxStyle.OkCancel)
                    If Msg = MsgBoxResult.No Then
                        cnTrovaOrd.ConnectionString = strConn
                        cnTrovaOrd.Open()
                    ElseIf Msg = MsgBoxResult.Yes Then
                        ' Same recalculation as in the order version: Qnt plus txtQnt, Nr from
                        ' multiplier, conf and Qnt, and amount equal to net price × Nr. Here it is
                        ' written to dettpreventivi.
                        FormPreventivo.DettOrdine.CurrentRow.Cells(6).Value = Convert.ToDouble(FormPreventivo.DettOrdine.CurrentRow.Cells(6).Value) + Convert.ToDouble(FormPreventivo.txtQnt.Text)
                        FormPreventivo.DettOrdine.CurrentRow.Cells(5).Value = Convert.ToDouble(FormPreventivo.DettOrdine.CurrentRow.Cells(5).Value)
                        If FormPreventivo.CheckConfezione.Checked = False Then
                            FormPreventivo.DettOrdine.CurrentRow.Cells(7).Value = Convert.ToDouble(FormPreventivo.DettOrdine.CurrentRow.Cells(4).Value) * _
                            Convert.ToDouble(FormPreventivo.DettOrdine.CurrentRow.Cells(5).Value) * Convert.ToDouble(FormPreventivo.DettOrdine.CurrentRow.Cells(6).Value)
                        Else
                            FormPreventivo.DettOrdine.CurrentRow.Cells(7).Value = Convert.ToDouble(FormPreventivo.DettOrdine.CurrentRow.Cells(4).Value) * Convert.ToDouble(FormPreventivo.DettOrdine.CurrentRow.Cells(6).Value)
                        End If
                        FormPreventivo.DettOrdine.CurrentRow.Cells(12).Value = Convert.ToDouble(FormPreventivo.DettOrdine.CurrentRow.Cells(11).Value) * Convert.ToDouble(FormPreventivo.DettOrdine.CurrentRow.Cells(7).Value)
                        cnTrovaOrd.ConnectionString = strConn
                        cnTrovaOrd.Open()
                        sqlUpdate = "update dettpreventivi set Qnt =" & Convert.ToString(FormPreventivo.DettOrdine.CurrentRow.Cells(6).Value, CultureInfo.InvariantCulture) & _
                                    ", Conf =" & Convert.ToString(FormPreventivo.DettOrdine.CurrentRow.Cells(5).Value, CultureInfo.InvariantCulture) & " , Nr =" & Convert.ToString(FormPreventivo.DettOrdine.CurrentRow.Cells(7).Value, CultureInfo.InvariantCulture) & _
                                    ", totale ='" & Convert.ToString(FormPreventivo.DettOrdine.CurrentRow.Cells(12).Value, CultureInfo.InvariantCulture) & "' where idriga=" & CLng(FormPreventivo.DettOrdine.CurrentRow.Cells(0).Value)
                        rsMiniOrd.Open(sqlUpdate, cnTrovaOrd, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                        cnTrovaOrd.Close()
                        txtCodArt.Text = Nothing
                        txtDesArt.Text = Nothing
                        txtCodArt.Focus()
                        Exit Sub
                    ElseIf Msg = MsgBoxResult.Cancel Then
                        Exit Sub
                    End If
                End If

            End If
        End If
        'FINE
        If cnTrovaOrd.State = ObjectStateEnum.adStateClosed Then
            cnTrovaOrd.ConnectionString = strConn
            cnTrovaOrd.Open()
            If FormPreventivo.txtNumOrd.Text = "" And FormPreventivo.txtIDMan.Text <> "" Then
                cnTrovaOrd.BeginTrans()
                ' The quote number follows the same rule: the highest numOrd for the principal in
                ' the year of the quote date plus one, or 1 when that year has none.
                sqlMandante = "SELECT max(numOrd) FROM preventivi WHERE codman=" & CLng(FormPreventivo.txtIDMan.Text) & " AND year(dataord) = " & Year(FormPreventivo.txtDataOrd.Text)
                rsTrovaOrd.Open(sqlMandante, cnTrovaOrd, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If IsDBNull(rsTrovaOrd.Fields(0).Value) Then
                    FormPreventivo.txtNumOrdMand.Text = 1
                Else
                    FormPreventivo.txtNumOrdMand.Text = rsTrovaOrd.Fields(0).Value + 1
                End If
                rsTrovaOrd.Close()
                ' The quote header is inserted with principal, number, customer and dates only.
                sqlMandante = "INSERT INTO preventivi (codman,numOrd,codcli,DataOrd,DataEva) VALUES (" & _
                                  CLng(FormPreventivo.txtIDMan.Text) & "," & FormPreventivo.txtNumOrdMand.Text & "," & CLng(FormPreventivo.txtIDCli.Text) & ",'" & DateMySql(FormPreventivo.txtDataOrd.Text) & "','" & DateMySql(FormPreventivo.txtDataEva.Text) & "')"
                rsTrovaOrd.Open(sqlMandante, cnTrovaOrd, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                ' The id of the new quote header is read on the same connection and stored in
                ' txtNumOrd. Detail records use it as IDOrdine.
                sqlMandante = "Select LAST_INSERT_ID()"
                rsTrovaOrd.Open(sqlMandante, cnTrovaOrd, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                FormPreventivo.txtNumOrd.Text = rsTrovaOrd.Fields(0).Value
                rsTrovaOrd.Close()
                ' No quote id rolls back the header and stops. Otherwise the header is committed
                ' on its own.
                If FormPreventivo.txtNumOrd.Text = "" Then
                    MsgBox("Errore durante la generazione del Preventivo.", vbOKOnly + MsgBoxStyle.Critical)
                    cnTrovaOrd.RollbackTrans()
                    cnTrovaOrd.Close()
                    Exit Sub
                Else
                    cnTrovaOrd.CommitTrans()
                End If
            End If
        End If

        ' Empty row id counts as 0, as in the order version.
        If FormPreventivo.txtIDRiga.Text = "" Then FormPreventivo.txtIDRiga.Text = 0
        If CDbl(FormPreventivo.txtIDRiga.Text) = 0 Then
            strSQL = "select * from dettpreventivi"
        Else
            strSQL = "select * from dettpreventivi where idriga=" & FormPreventivo.txtIDRiga.Text
        End If
        Dim NoteR As String = FormPreventivo.txtNoteR.Text
        ' One transaction covers every dettpreventivi record added in the loop.
        cnTrovaOrd.BeginTrans()
        rsTrovaOrd.Open(strSQL, cnTrovaOrd, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If contatore = "0" Then contatore = "Prz. Netto"

        Des = txtCodArt.Text
        DesArt = txtDesArt.Text
        ColoreDes = ""
        TaglieDes = ""
        Colore = ""
        Taglia = ""
        ' Same grid layout as for orders: names and ids in the first two rows and columns,
        ' quantities from row 2 and column 2.
        NumTaglie = GridTaglieColori.ColumnCount - 2
        NumColori = GridTaglieColori.RowCount - 2
        For Riga = 2 To NumColori + 1
            ColoreDes = GridTaglieColori.Rows(Riga).Cells(1).Value
            For Colonna = 2 To NumTaglie + 1
                TaglieDes = GridTaglieColori.Rows(1).Cells(Colonna).Value
                qnt = GridTaglieColori.Rows(Riga).Cells(Colonna).Value
                StoriaImportoRiga = Format((CDbl(FormPreventivo.txtImporto.Text)) * qnt, "N" & frmtDec)
                If qnt > 0 Then
                    rsTrovaOrd.AddNew()
                    rsTrovaOrd.Fields("IDOrdine").Value = FormPreventivo.txtNumOrd.Text
                    rsTrovaOrd.Fields("NumOrd").Value = FormPreventivo.txtNumOrdMand.Text
                    rsTrovaOrd.Fields("codman").Value = FormPreventivo.txtIDMan.Text
                    rsTrovaOrd.Fields("codcli").Value = FormPreventivo.txtIDCli.Text

                    rsTrovaOrd.Fields("codart").Value = txtCodArt.Text
                    ' The description is composed the same way: colour and size appended, or just
                    ' the size for the "-" colour.
                    If ColoreDes <> "-" Then
                        DesArt = DesArt & " - " & ColoreDes & " - " & TaglieDes
                    Else
                        DesArt = DesArt & " - " & TaglieDes
                    End If
                    rsTrovaOrd.Fields("Descrizione").Value = DesArt
                    ' Unlike the order version, the full unit text is stored.
                    rsTrovaOrd.Fields("um").Value = FormPreventivo.cbUM.Text
                    rsTrovaOrd.Fields("Conf").Value = FormPreventivo.txtCF.Text
                    rsTrovaOrd.Fields("Qnt").Value = qnt
                    rsTrovaOrd.Fields("Nr").Value = qnt
                    If FormPreventivo.txtMolt.Visible = False Then FormPreventivo.txtMolt.Text = 1
                    rsTrovaOrd.Fields("moltiplicatore").Value = FormPreventivo.txtMolt.Text
                    ' Restoring the saved notes on each cell keeps the free-gift or goods-discount
                    ' prefix from being repeated.
                    FormPreventivo.txtNoteR.Text = NoteR
                    If FormPreventivo.optOmaggio.Checked = True Then
                        If FormPreventivo.txtNoteR.Text <> "" Then FormPreventivo.txtNoteR.Text = "OMAGGIO - " & FormPreventivo.txtNoteR.Text
                        If FormPreventivo.txtNoteR.Text = "" Then FormPreventivo.txtNoteR.Text = "OMAGGIO"
                    Else
                        If FormPreventivo.optScontoM.Checked = True Then
                            If FormPreventivo.txtNoteR.Text <> "" Then FormPreventivo.txtNoteR.Text = "SCONTO MERCE - " & FormPreventivo.txtNoteR.Text
                            If FormPreventivo.txtNoteR.Text = "" Then FormPreventivo.txtNoteR.Text = "SCONTO MERCE"
                        Else
                            FormPreventivo.txtNoteR.Text = FormPreventivo.txtNoteR.Text
                        End If
                    End If
                    rsTrovaOrd.Fields("dettaglio").Value = FormPreventivo.txtNoteR.Text

                    If FormPreventivo.txtSc1.Text = "" Then FormPreventivo.txtSc1.Text = 0
                    If FormPreventivo.txtSc2.Text = "" Then FormPreventivo.txtSc2.Text = 0
                    If FormPreventivo.txtSc3.Text = "" Then FormPreventivo.txtSc3.Text = 0
                    If FormPreventivo.txtSc4.Text = "" Then FormPreventivo.txtSc4.Text = 0
                    If FormPreventivo.txtSc5.Text = "" Then FormPreventivo.txtSc5.Text = 0

                    Dim mt As Double
                    Dim StoriaPrzNetto As Double
                    ' A free gift or goods discount zeroes the price fields on FormPreventivo and
                    ' marks scontistica as "0".
                    If FormPreventivo.optOmaggio.Checked = True Or FormPreventivo.optScontoM.Checked = True Then
                        contatore = 0
                        FormPreventivo.txtPercIva.Text = 0
                        FormPreventivo.txtPrezzo.Text = 0
                        FormPreventivo.txtPrzNetto.Text = 0
                        FormPreventivo.txtImporto.Text = 0
                    Else
                        contatore = Nothing
                        Dim scont1 As Double = 0
                        Dim scont2 As Double = 0
                        Dim scont3 As Double = 0
                        Dim scont4 As Double = 0
                        Dim scont5 As Double = 0
                        Dim scont6 As Double = 0
                        Dim scont7 As Double = 0
                        Dim scont8 As Double = 0
                        Dim scont9 As Double = 0
                        Dim scont10 As Double = 0

                        If FormPreventivo.txtSc1.Text <> "" And CDbl(FormPreventivo.txtSc1.Text) <> 0 Then
                            contatore = FormPreventivo.txtSc1.Text
                            scont1 = CDbl(FormPreventivo.txtSc1.Text)
                        End If

                        ' As for orders, the second discount restarts the chain from box 1, so 0,
                        ' 5 gives "0+5".
                        If FormPreventivo.txtSc2.Text <> "" And CDbl(FormPreventivo.txtSc2.Text) <> 0 Then
                            contatore = FormPreventivo.txtSc1.Text & "+" & FormPreventivo.txtSc2.Text
                            scont2 = CDbl(FormPreventivo.txtSc2.Text)
                        End If

                        If FormPreventivo.txtSc3.Text <> "" And CDbl(FormPreventivo.txtSc3.Text) <> 0 Then
                            contatore = contatore & "+" & FormPreventivo.txtSc3.Text
                            scont3 = CDbl(FormPreventivo.txtSc3.Text)
                        End If

                        If FormPreventivo.txtSc4.Text <> "" And CDbl(FormPreventivo.txtSc4.Text) <> 0 Then
                            contatore = contatore & "+" & FormPreventivo.txtSc4.Text
                            scont4 = CDbl(FormPreventivo.txtSc4.Text)
                        End If

                        If FormPreventivo.txtSc5.Text <> "" And CDbl(FormPreventivo.txtSc5.Text) <> 0 Then
                            contatore = contatore & "+" & FormPreventivo.txtSc5.Text
                            scont5 = CDbl(FormPreventivo.txtSc5.Text)
                        End If

                    End If
                    If contatore = "" Then contatore = 0
                    rsTrovaOrd.Fields("PrzListino").Value = FormPreventivo.txtPrezzo.Text

                    If FormPreventivo.txtPercIva.Text = "" Then FormPreventivo.txtPercIva.Text = 0
                    rsTrovaOrd.Fields("PercIva").Value = FormPreventivo.txtPercIva.Text

                    ' FormPreventivo.CalcolaImporto runs before its net price field is read into
                    ' PrzNetto.
                    FormPreventivo.CalcolaImporto()
                    rsTrovaOrd.Fields("PrzNetto").Value = FormPreventivo.txtPrzNetto.Text

                    rsTrovaOrd.Fields("scontistica").Value = contatore

                    If frmtDec = 0 Then frmtDec = 2
                    Dim OmaggioPrzN As Double
                    Dim StoriaPrzN As Double
                    ' The amount is quantity × net price, formatted with frmtDec decimals and
                    ' culture group separators, in both branches.
                    If contatore = "0" Then
                        StoriaPrzNetto = CDbl(FormPreventivo.txtPrzNetto.Text)
                        StoriaPrzN = qnt
                        OmaggioPrzN = StoriaPrzN * StoriaPrzNetto
                        FormPreventivo.txtImporto.Text = Format(OmaggioPrzN, "N" & frmtDec)
                    Else
                        StoriaPrzNetto = CDbl(FormPreventivo.txtPrzNetto.Text)
                        StoriaPrzN = qnt
                        OmaggioPrzN = StoriaPrzN * StoriaPrzNetto
                        FormPreventivo.txtImporto.Text = Format(OmaggioPrzN, "N" & frmtDec)
                    End If
                    rsTrovaOrd.Fields("totale").Value = FormPreventivo.txtImporto.Text
                    StoriaImportoRiga = FormPreventivo.txtImporto.Text

                    If FormPreventivo.txtPercAz.Text <> "" Then
                        rsTrovaOrd.Fields("PercAz").Value = FormPreventivo.txtPercAz.Text
                    Else
                        rsTrovaOrd.Fields("PercAz").Value = 0
                    End If

                    If FormPreventivo.txtPercAg.Text <> "" Then
                        rsTrovaOrd.Fields("PercAg").Value = FormPreventivo.txtPercAg.Text
                    Else
                        rsTrovaOrd.Fields("PercAg").Value = 0
                    End If

                    If FormPreventivo.txtPercAg1.Text <> "" Then
                        rsTrovaOrd.Fields("PercAg1").Value = FormPreventivo.txtPercAg1.Text
                    Else
                        rsTrovaOrd.Fields("PercAg1").Value = 0
                    End If
                    ' Size and colour ids come from hidden row 0 and hidden column 0 of the grid.
                    rsTrovaOrd.Fields("IDTaglia").Value = GridTaglieColori.Rows(0).Cells(Colonna).Value
                    rsTrovaOrd.Fields("IDColore").Value = GridTaglieColori.Rows(Riga).Cells(0).Value
                    Taglia = GridTaglieColori.Rows(0).Cells(Colonna).Value
                    Colore = GridTaglieColori.Rows(Riga).Cells(0).Value

                    Dim NuovaRiga As Integer = FormPreventivo.DettOrdine.RowCount
                    ' The quote grid row has the same first 19 values as the order row but no tax
                    ' columns.
                    FormPreventivo.DettOrdine.Rows.Insert(FormPreventivo.DettOrdine.RowCount, _
                                                     New String() {FormPreventivo.txtIDRiga.Text,
                                                                                                        Des,
                                                                                                        DesArt,
                                                                                                        FormPreventivo.cbUM.Text,
                                                                                                        FormPreventivo.txtMolt.Text,
                                                                                                        FormPreventivo.txtCF.Text,
                                                                                                        qnt,
                                                                                                        CStr(StoriaPrzN),
                                                                                                        FormPreventivo.txtPrezzo.Text, _
                                                                                                        FormPreventivo.txtPercIva.Text,
                                                                                                        contatore,
                                                                                                        Format(StoriaPrzNetto, "N" & frmtDec),
                                                                                                        Format(StoriaImportoRiga, "N" & frmtDec),
                                        FormPreventivo.txtNoteR.Text,
                                        FormPreventivo.txtPercAz.Text,
                                        FormPreventivo.txtPercAg.Text,
                                        FormPreventivo.txtPercAg1.Text,
                                        Taglia,
                                        Colore})

                    ' Saves the record, then writes its generated id into the grid row recorded in
                    ' NuovaRiga.
                    rsTrovaOrd.UpdateBatch(AffectEnum.adAffectAll)
                    FormPreventivo.DettOrdine.Rows(NuovaRiga).Cells(0).Value = UltimoID(cnTrovaOrd)
                End If

                DesArt = txtDesArt.Text
            Next
        Next
        rsTrovaOrd.Close()
        ' After the loop, the last id generated on this connection goes into txtIDRiga, and the
        ' detail transaction is committed.
        sqlMandante = "Select LAST_INSERT_ID()"
        rsTrovaOrd.Open(sqlMandante, cnTrovaOrd, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        FormPreventivo.txtIDRiga.Text = rsTrovaOrd.Fields(0).Value
        rsTrovaOrd.Close()
        cnTrovaOrd.CommitTrans()

        ' Resets the quote form's detail inputs, updates its row count and locks its dates.
        FormPreventivo.svuotacampidettaglio()
        FormPreventivo.txtCodArticolo.Tag = Nothing
        FormPreventivo.txtCodArticolo.Text = Nothing
        FormPreventivo.txtDesArticolo.Text = Nothing
        FormPreventivo.Button4.Enabled = True
        FormPreventivo.lblNumRigheOrdine.Text = FormPreventivo.DettOrdine.Rows.Count
        If FormPreventivo.DataGridView1.Visible = True Then
            FormPreventivo.DataGridView1.Focus()
        Else
            txtCodArt.Focus()
        End If
        FormPreventivo.Button1.BackColor = Color.LightGray
        cnTrovaOrd.Close()
        FormPreventivo.txtDataOrd.Enabled = False
        FormPreventivo.txtDataEva.Enabled = False
        ' Sorts by id, selects the last row and recomputes the quote totals before the dialog is
        ' hidden.
        FormPreventivo.DettOrdine.Sort(FormPreventivo.DettOrdine.Columns(0), ListSortDirection.Ascending)
        FormPreventivo.DettOrdine.FirstDisplayedScrollingRowIndex = FormPreventivo.DettOrdine.RowCount - 1
        FormPreventivo.DettOrdine.Rows(FormPreventivo.DettOrdine.RowCount - 1).Selected = True
        FormPreventivo.CalcolaTotaliOrdine()
        Me.Hide()
    End Sub

    ''' <summary>The id of the row just added on this connection.</summary>
    Private Function UltimoID(ByVal Cn As ADODB.Connection) As String
        Dim Rs As New ADODB.Recordset
        ' MySQL keeps LAST_INSERT_ID per connection, so Cn must be the connection that did the
        ' insert. After a single-row insert it returns that row's auto-increment id.
        Rs.Open("Select LAST_INSERT_ID()", Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        UltimoID = Rs.Fields(0).Value.ToString
        Rs.Close()
    End Function

    ''' <summary>
    ''' The article of the principal and its sizes (taglie) and colours (coloriture), laid out as cmdIns reads them:
    ''' row 0 size ids and row 1 size names from column 2, column 0 colour ids and column 1 colour names from row 2,
    ''' quantities from row 2 / column 2. An article without colours gets one "-" row.
    ''' </summary>
    Public Sub CaricaTaglieColori(ByVal IDMan As Integer, ByVal CodArt As String, ByVal DesArt As String)
        Dim Cn As New ADODB.Connection
        Dim Rs As New ADODB.Recordset
        Dim Cmd As New ADODB.Command
        ' One connection serves the article lookup and both size and colour queries, and it is
        ' closed at the end.
        Cn.Open(strConn)
        ' This sets the decimal count that InserisciRighe and InserisciRigheP later use for
        ' amounts.
        frmtDec = NumeroDecimali(IDMan)
        txtCodArt.Text = CodArt
        txtDesArt.Text = DesArt
        Label1.Text = CodArt
        Label2.Text = DesArt
        Cmd.ActiveConnection = Cn
        ' The article id comes from the principal's price list, using a parameterized query. If no
        ' price-list row matches, txtIDArt gets "0".
        Cmd.CommandText = "select idmag from listino where idman = ? and codicearticolo = ?"
        Cmd.Parameters.Append(Cmd.CreateParameter("idman", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, 4, IDMan))
        Cmd.Parameters.Append(Cmd.CreateParameter("codart", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, CodArt))
        Rs.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        txtIDArt.Text = If(Rs.EOF, "0", Rs.Fields(0).Value.ToString)
        Rs.Close()
        ' Rows and columns are rebuilt from scratch, so a previous article's sizes and quantities
        ' do not carry over.
        GridTaglieColori.Rows.Clear()
        GridTaglieColori.Columns.Clear()
        GridTaglieColori.Columns.Add("IDColore", "")
        GridTaglieColori.Columns.Add("Colore", "")
        GridTaglieColori.Columns(0).Visible = False
        GridTaglieColori.Columns(1).ReadOnly = True
        ' The two fixed rows are added: row 0 (hidden) for size ids and row 1 (read-only) for size
        ' names.
        GridTaglieColori.Rows.Add(2)
        GridTaglieColori.Rows(0).Visible = False
        GridTaglieColori.Rows(1).ReadOnly = True
        ' Sizes are read first and become columns; colours then become rows. Both queries use the
        ' article id found above and are ordered by their own id.
        For Each Tabella As String In {"select idt, destaglia from taglie where idart = ? order by idt", "select idc, descolore from coloriture where idart = ? order by idc"}
            Cmd = New ADODB.Command
            Cmd.ActiveConnection = Cn
            Cmd.CommandText = Tabella
            Cmd.Parameters.Append(Cmd.CreateParameter("idart", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, 4, CInt(txtIDArt.Text)))
            Rs.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Do While Not Rs.EOF
                If Tabella.Contains("taglie") Then
                    ' Each size adds a column named "T" plus its id, with the size name as header.
                    ' The returned index c is where the id and name go in rows 0 and 1.
                    Dim c As Integer = GridTaglieColori.Columns.Add("T" & Rs.Fields(0).Value.ToString, Rs.Fields(1).Value.ToString)
                    GridTaglieColori.Rows(0).Cells(c).Value = Rs.Fields(0).Value.ToString
                    GridTaglieColori.Rows(1).Cells(c).Value = Rs.Fields(1).Value.ToString
                Else
                    ' Each colour row gets its id and name in cells 0 and 1. Its size cells start
                    ' empty, which the insert routines read as quantity 0.
                    GridTaglieColori.Rows.Add(Rs.Fields(0).Value.ToString, Rs.Fields(1).Value.ToString)
                End If
                Rs.MoveNext()
            Loop
            Rs.Close()
        Next
        ' If no colour was found, a single row with id "0" and name "-" is added. The insert
        ' routines test for that "-" to leave the colour out of the description.
        If GridTaglieColori.RowCount = 2 Then GridTaglieColori.Rows.Add("0", "-")
        Cn.Close()
        ' "#" marks the grid as not yet edited. cmdIns then closes the dialog instead of saving.
        NumA.Text = "#"
    End Sub

    ''' <summary>
    ''' After each validated cell, the sum of every numeric quantity cell (rows and columns from
    ''' index 2) is written to NumA, replacing "#". Example: cells 2, 3 and one empty cell give 5.
    ''' Non-numeric cells are ignored.
    ''' </summary>
    Private Sub GridTaglieColori_CellValidated(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridTaglieColori.CellValidated
        Dim Riga As Integer

        Dim Colonna As Integer
        Dim Totale As Integer = 0
        NumA.Visible = True
        NumA.Text = Totale
        For Riga = 2 To GridTaglieColori.Rows.Count - 1
            For Colonna = 2 To GridTaglieColori.Columns.Count - 1
                If IsNumeric(GridTaglieColori.Rows(Riga).Cells(Colonna).Value) Then
                    Totale += GridTaglieColori.Rows(Riga).Cells(Colonna).Value
                End If
            Next
        Next
        NumA.Text = Totale


    End Sub

    Private Sub GridTaglieColori_CellValidating(sender As System.Object, e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles GridTaglieColori.CellValidating
        ' The size-name row and the colour-name column are never checked. The test uses the
        ' current cell rather than e.RowIndex.
        If GridTaglieColori.CurrentCell.RowIndex = 1 Then Exit Sub
        If GridTaglieColori.CurrentCell.ColumnIndex = 1 Then Exit Sub

        ' Any non-empty value that is not numeric is rejected in the quantity area. e.Cancel keeps
        ' focus in the cell until the value is fixed. Row 0 is exempt.
        If e.FormattedValue <> "" And Not IsNumeric(e.FormattedValue) And e.RowIndex <> 0 Then
            e.Cancel = True
            MsgBox("ATTENZIONE - Valore non consentito.")
        End If
    End Sub

    Private Sub GridTaglieColori_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridTaglieColori.CellContentClick

    End Sub

    Private Sub GroupBox4_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox4.Enter

    End Sub

    Private Sub GroupBox3_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox3.Enter

    End Sub
End Class
