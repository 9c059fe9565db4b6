Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Text
Imports Microsoft.Office
Imports System.IO.File
Imports System.IO.StreamWriter
Imports Microsoft.VisualBasic.FileIO
Imports System.Net.Mail
Imports MySql.Data.MySqlClient
Imports EASendMail
Imports System.Data.OleDb
Imports ADODB
Imports SD = System.Drawing.Color

Partial Public Class frmPreventivi
    Inherits System.Windows.Forms.Form

    Private Sub CaricaArticolo(CodiceArticolo As String)
        ' The discount and commission fields are cleared and the search grid is hidden first, so
        ' values from the previous article do not remain. Nothing is loaded unless a code or
        ' description is present and txtIDMan is numeric.
        svuotacampidettaglioScontiProvv()
        DataGridView1.Rows.Clear()
        DataGridView1.Visible = False
        ButtonChiudiGrid.Visible = False
        Application.DoEvents()

        If (txtCodArticolo.Text <> "" Or txtDesArticolo.Text <> "") And IsNumeric(txtIDMan.Text) Then
            Dim cn As New MySqlConnection
            Dim sqlCmd As MySqlCommand = cn.CreateCommand
            Dim sqlString As String
            Dim Condizione As String = ""
            Dim conn As New ConnectionClass
            Dim rs1 As New RecordsetClass
            Dim SqlString2 As String = ""

            cn.ConnectionString = strConnMySQL
            cn.Open()
            Dim ValoreLetto As Double
            Dim Reader As MySqlDataReader

            ' The code filter is added only when the code box is filled. Backslashes are doubled
            ' first, then quotes, so the code O'B\1 becomes 'O''B\\1' in the MySQL literal. When
            ' only a description is given, the query returns up to 100 articles of the mandante.
            If txtCodArticolo.Text <> "" Then
                Condizione = Condizione & " and listino.codicearticolo ='" & Strings.Replace(Strings.Replace(CodiceArticolo, "\", "\\"), "'", "''") & "'"
            End If

            sqlString = "SELECT listino.IDMag, listino.CodiceArticolo, listino.Descrizione, listino.`ListinoASS`, listino.`ListinoRIV`, listino.`ListinoCLI`, listino.`ListinoPUB`, listino.`Quantita`, listino.Soglia, listino.IDpos, listino.IDcat, listino.Var1, listino.Var2, listino.Var3, listino.Var4, listino.`Singola unita misura`, listino.`Codice Barre`, listino.IDFam, listino.Costo, listino.IDprov, listino.IDMan, listino.ScontoArticolo1, listino.ScontoArticolo2, listino.ScontoArticolo3, listino.ScontoArticolo4, listino.ScontoArticolo5, listino.`Unitadimisura`, listino.Confezione, listino.IDNote, listino.Pezzatura, listino.`Pezzatura unica`, listino.AccettaSconto, listino.IDMis, listino.IDPez, listino.`NoteArticolo`, listino.IDColoriture, listino.`Prezzo banco`, listino.`Prezzo installatore`, listino.`Coloritura unica`, listino.`Tipo confezione`, listino.IDschel, listino.`Blocca sconto`, listino.IDLin, listino.Bloccastampa, listino.PercIva, listino.SubDescrizione, listino.Imposta, listino.DataListino1, listino.DataListino2, listino.moltiplicatore"
            sqlString = sqlString & " FROM listino"
            sqlString = sqlString & " WHERE  listino.idman = " & txtIDMan.Text & Condizione & " order by listino.codicearticolo limit 100"

            sqlCmd = New MySqlCommand(sqlString, cn)
            Reader = sqlCmd.ExecuteReader
            lblCaric.Visible = True
            Application.DoEvents()

            ' Each row read overwrites the same fields, so the last row in code order is the one
            ' that stays on screen.
            While Reader.Read
                txtDesArticolo.Text = Reader.GetString("Descrizione")
                cbUM.Text = Reader.GetString("unitadimisura")
                txtMolt.Text = Reader.GetString("moltiplicatore")
                txtCF.Text = Reader.GetString("Quantita")
                txtQnt.Text = Reader.GetString("Quantita")

                ' cbListino 1 to 4 picks the ASS, RIV, CLI or PUB price. Any other value leaves
                ' ValoreLetto at its previous value, 0 on the first row. The price is shown with
                ' frmtDec decimals.
                If cbListino.Text = 1 Then ValoreLetto = CDbl(Reader.GetDouble("listinoass").ToString)
                If cbListino.Text = 2 Then ValoreLetto = CDbl(Reader.GetDouble("listinoriv").ToString)
                If cbListino.Text = 3 Then ValoreLetto = CDbl(Reader.GetDouble("listinocli").ToString)
                If cbListino.Text = 4 Then ValoreLetto = CDbl(Reader.GetDouble("listinopub").ToString)

                txtPrezzo.Text = Format((ValoreLetto), "N" & frmtDec)
                txtPercIva.Text = Reader.GetString("PercIva")
                ' A datalistino2 of 0 unchecks CheckConfezione; any other value leaves the box as
                ' it was.
                If CDbl(Reader.GetString("datalistino2")) = 0 Then
                    CheckConfezione.Checked = False
                End If

                txtImporto.Text = 0
            End While

            Reader.Close()

            ' There are four option pairs. opt1 with opt4 takes the three commission percentages
            ' from the article's soglia, idpos and idcat columns. opt2 with opt4 takes five
            ' discounts from mand_cli. opt2 with opt5 takes discounts and commissions from
            ' mand_cli. opt1 with opt5 takes only commissions from mand_cli. A null commission
            ' becomes 0.
            If opt1.Checked = True And opt4.Checked = True Then
                conn.Open(strConn)
                sqlString = "SELECT *"
                sqlString = sqlString & " FROM listino"
                sqlString = sqlString & " WHERE  listino.idman = " & txtIDMan.Text & Condizione & " order by listino.codicearticolo limit 100"

                rs1.Open(sqlString, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                lblCaric.Visible = True
                Application.DoEvents()

                ' Only the first row of the repeated listino query supplies the commissions.
                If Not rs1.EOF Then
                    If Not IsDBNull(rs1.Fields("soglia").Value) Then
                        txtPercAz.Text = rs1.Fields("soglia").Value
                    Else
                        txtPercAz.Text = 0
                    End If
                    If Not IsDBNull(rs1.Fields("idpos").Value) Then
                        txtPercAg.Text = rs1.Fields("idpos").Value
                    Else
                        txtPercAg.Text = 0
                    End If
                    If Not IsDBNull(rs1.Fields("idcat").Value) Then
                        txtPercAg1.Text = rs1.Fields("idcat").Value
                    Else
                        txtPercAg1.Text = 0
                    End If
                End If

                rs1.Close()
            End If

            If opt2.Checked = True And opt4.Checked = True Then
                conn.Open(strConn)
                SqlString2 = "SELECT *"
                SqlString2 = SqlString2 & " FROM mand_cli"
                ' Val turns an empty or non-numeric client id into 0, so the query still runs and
                ' matches codcli = 0.
                SqlString2 = SqlString2 & " WHERE codman = " & txtIDMan.Text & " AND codcli =  " & Val(txtIDCli.Text) & ""
                rs1.Open(SqlString2, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If Not rs1.EOF Then
                    ' The price list number picks which discount set goes into txtSc1 to txtSc5.
                    ' For example, listino 3 reads Sc_3_01 through Sc_3_05.
                    If cbListino.Text = "1" Then
                        txtSc1.Text = rs1.Fields("Sc_1_01").Value
                        txtSc2.Text = rs1.Fields("Sc_1_02").Value
                        txtSc3.Text = rs1.Fields("Sc_1_03").Value
                        txtSc4.Text = rs1.Fields("Sc_1_04").Value
                        txtSc5.Text = rs1.Fields("Sc_1_05").Value
                    End If
                    If cbListino.Text = "2" Then
                        txtSc1.Text = rs1.Fields("Sc_2_01").Value
                        txtSc2.Text = rs1.Fields("Sc_2_02").Value
                        txtSc3.Text = rs1.Fields("Sc_2_03").Value
                        txtSc4.Text = rs1.Fields("Sc_2_04").Value
                        txtSc5.Text = rs1.Fields("Sc_2_05").Value
                    End If
                    If cbListino.Text = "3" Then
                        txtSc1.Text = rs1.Fields("Sc_3_01").Value
                        txtSc2.Text = rs1.Fields("Sc_3_02").Value
                        txtSc3.Text = rs1.Fields("Sc_3_03").Value
                        txtSc4.Text = rs1.Fields("Sc_3_04").Value
                        txtSc5.Text = rs1.Fields("Sc_3_05").Value
                    End If
                    If cbListino.Text = "4" Then
                        txtSc1.Text = rs1.Fields("Sc_4_01").Value
                        txtSc2.Text = rs1.Fields("Sc_4_02").Value
                        txtSc3.Text = rs1.Fields("Sc_4_03").Value
                        txtSc4.Text = rs1.Fields("Sc_4_04").Value
                        txtSc5.Text = rs1.Fields("Sc_4_05").Value
                    End If
                End If
                rs1.Close()
            End If

            If opt2.Checked = True And opt5.Checked = True Then
                conn.Open(strConn)
                SqlString2 = "SELECT *"
                SqlString2 = SqlString2 & " FROM mand_cli"
                SqlString2 = SqlString2 & " WHERE codman = " & txtIDMan.Text & " AND codcli =  " & Val(txtIDCli.Text) & ""
                rs1.Open(SqlString2, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If Not rs1.EOF Then
                    If cbListino.Text = "1" Then
                        txtSc1.Text = rs1.Fields("Sc_1_01").Value
                        txtSc2.Text = rs1.Fields("Sc_1_02").Value
                        txtSc3.Text = rs1.Fields("Sc_1_03").Value
                        txtSc4.Text = rs1.Fields("Sc_1_04").Value
                        txtSc5.Text = rs1.Fields("Sc_1_05").Value
                    End If

                    If cbListino.Text = "2" Then
                        txtSc1.Text = rs1.Fields("Sc_2_01").Value
                        txtSc2.Text = rs1.Fields("Sc_2_02").Value
                        txtSc3.Text = rs1.Fields("Sc_2_03").Value
                        txtSc4.Text = rs1.Fields("Sc_2_04").Value
                        txtSc5.Text = rs1.Fields("Sc_2_05").Value
                    End If

                    If cbListino.Text = "3" Then
                        txtSc1.Text = rs1.Fields("Sc_3_01").Value
                        txtSc2.Text = rs1.Fields("Sc_3_02").Value
                        txtSc3.Text = rs1.Fields("Sc_3_03").Value
                        txtSc4.Text = rs1.Fields("Sc_3_04").Value
                        txtSc5.Text = rs1.Fields("Sc_3_05").Value
                    End If

                    If cbListino.Text = "4" Then
                        txtSc1.Text = rs1.Fields("Sc_4_01").Value
                        txtSc2.Text = rs1.Fields("Sc_4_02").Value
                        txtSc3.Text = rs1.Fields("Sc_4_03").Value
                        txtSc4.Text = rs1.Fields("Sc_4_04").Value
                        txtSc5.Text = rs1.Fields("Sc_4_05").Value
                    End If

                    If Not IsDBNull(rs1.Fields("clipercaz").Value) Then
                        txtPercAz.Text = rs1.Fields("clipercaz").Value
                    Else
                        txtPercAz.Text = 0
                    End If
                    If Not IsDBNull(rs1.Fields("clipercag").Value) Then
                        txtPercAg.Text = rs1.Fields("clipercag").Value
                    Else
                        txtPercAg.Text = 0
                    End If
                    If Not IsDBNull(rs1.Fields("clipercag1").Value) Then
                        txtPercAg1.Text = rs1.Fields("clipercag1").Value
                    Else
                        txtPercAg1.Text = 0
                    End If
                End If
                rs1.Close()
            End If

            If opt1.Checked = True And opt5.Checked = True Then
                conn.Open(strConn)
                SqlString2 = "SELECT *"
                SqlString2 = SqlString2 & " FROM mand_cli"
                SqlString2 = SqlString2 & " WHERE codman = " & txtIDMan.Text & " AND codcli =  " & Val(txtIDCli.Text) & ""
                rs1.Open(SqlString2, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If Not rs1.EOF Then
                    txtPercAz.Text = If(IsDBNull(rs1.Fields("clipercaz").Value), 0, rs1.Fields("clipercaz").Value)
                    txtPercAg.Text = If(IsDBNull(rs1.Fields("clipercag").Value), 0, rs1.Fields("clipercag").Value)
                    txtPercAg1.Text = If(IsDBNull(rs1.Fields("clipercag1").Value), 0, rs1.Fields("clipercag1").Value)
                End If
                rs1.Close()
            End If
            ' The ADODB connection is closed only when some branch opened it; state 0 means
            ' closed.
            cn.Close()
            If conn.State <> 0 Then conn.Close()

            ' The size check runs after both connections are closed, using the code box and the
            ' mandante.
            EsistonoPezzature(txtCodArticolo.Text, txtIDMan.Text)
            Application.DoEvents()
            lblCaric.Visible = False
            Application.DoEvents()
        End If
    End Sub

    Private Sub InserisciArticoloNuovoInListino()
        Dim sqlString As String = ""
        Dim conn As New ConnectionClass
        Dim rs1 As New RecordsetClass

        conn.ConnectionString = strConn
        ' All of listino is opened as an updatable recordset so that AddNew can append to it. The
        ' append is wrapped in a transaction that is committed after UpdateBatch.
        conn.Open()

        sqlString = "select * from listino"

        conn.BeginTrans()
        rs1.Open(sqlString, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        rs1.AddNew()
        rs1.Fields("idman").Value = txtIDMan.Text
        rs1.Fields("codicearticolo").Value = txtCodArticolo.Text
        rs1.Fields("descrizione").Value = txtDesArticolo.Text
        ' The one txtCF value fills both quantita and confezione. The price always goes to
        ' listinoass, whatever cbListino shows. idnote and imposta are fixed at 0.
        rs1.Fields("quantita").Value = txtCF.Text
        rs1.Fields("perciva").Value = txtPercIva.Text
        rs1.Fields("unitadimisura").Value = cbUM.Text
        rs1.Fields("confezione").Value = txtCF.Text
        rs1.Fields("listinoass").Value = txtPrezzo.Text
        rs1.Fields("idnote").Value = 0
        rs1.Fields("imposta").Value = 0

        rs1.UpdateBatch()
        conn.CommitTrans()

        rs1.Close()

        MsgBox("OK - Articolo Salvato.", vbInformation)

        conn.Close()
    End Sub

    Private Sub CheckMoltiplicatore_CheckedChanged(sender As Object, e As EventArgs) Handles CheckMoltiplicatore.CheckedChanged
        ' Only the label and the multiplier box are toggled here. The grid's multiplier columns
        ' are shown or hidden in GridListaOrdini_DoubleClick.
        If CheckMoltiplicatore.Checked = False Then
            Label48.Visible = False
            txtMolt.Visible = False
        Else
            Label48.Visible = True
            txtMolt.Visible = True
        End If
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' The code box Tag is reset together with the text, so no earlier lookup key remains after
        ' clearing.
        svuotacampidettaglio()
        txtCodArticolo.Tag = ""
        txtCodArticolo.Text = ""
        txtDesArticolo.Text = ""
    End Sub

    Private Function EsisteMoltiplicatore(ByVal IDCliente As Integer, ByVal IDMandante As Integer) As Boolean
        ' The result starts as True and becomes False only when mand_cli holds "N" for this client
        ' and mandante. A missing row, a null value or any other value keeps True. Example: "N"
        ' gives False, and no row gives True.
        EsisteMoltiplicatore = True

        Dim conn As New ConnectionClass
        Dim rs1 As New RecordsetClass
        Dim SqlString As String = ""

        Dim previous As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        conn.ConnectionString = strConn
        conn.Open()

        SqlString = "select moltiplicatore from mand_cli where codcli =" & IDCliente & " AND codman =" & IDMandante & ""
        rs1.Open(SqlString, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If Not rs1.EOF AndAlso Not IsDBNull(rs1.Fields("moltiplicatore").Value) Then

            If rs1.Fields("moltiplicatore").Value = "S" Then
                EsisteMoltiplicatore = True
            End If

            If rs1.Fields("moltiplicatore").Value = "N" Then
                EsisteMoltiplicatore = False
            End If

        End If

        rs1.Close()
        conn.Close()
    End Function

    Private Sub cmdTrasforma_Click(sender As Object, e As EventArgs) Handles cmdTrasforma.Click
        Dim NuovoOrdine As frmOrdine
        Dim RV As MsgBoxResult

        RV = MsgBox("Vuoi trasformare questo Preventivo in Ordine ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo)

        If RV = MsgBoxResult.Yes Then
            txtNum.Visible = True
            ' The next order number is the mandante's highest number for this year plus one. For
            ' example, 57 gives 58, and no orders yet gives 1.
            txtNum.Text = TrovaNumeroOrdine(txtIDMan.Text) + 1

            NuovoOrdine = New frmOrdine
            NuovoOrdine.MdiParent = frmMain
            NuovoOrdine.Show()
            NuovoOrdine.Top = 250

            ' Header, totals and notes are copied into a new, unsaved order form. The quote itself
            ' is not changed in the database.
            NuovoOrdine.txtNumOrdMand.Text = txtNum.Text
            NuovoOrdine.txtIDMan.Text = txtIDMan.Text
            NuovoOrdine.txtDataOrd.Text = Today
            NuovoOrdine.cbMandante.Text = cbMandante.Text

            NuovoOrdine.txtIDCli.Text = txtIDCli.Text
            NuovoOrdine.EasycbCliente.Text = cbCliente.Text
            NuovoOrdine.txtIDAge.Text = txtIDAge.Text
            NuovoOrdine.cbAgente.Text = cbAgente.Text
            NuovoOrdine.txtIDPag.Text = txtIDPag.Text
            NuovoOrdine.cbPagamento.Text = cbPagamento.Text
            NuovoOrdine.txtIDSped.Text = txtIDSped.Text
            NuovoOrdine.cbSpedizione.Text = cbSpedizione.Text

            NuovoOrdine.txtTotImponibile.Text = txtTotImponibile.Text
            NuovoOrdine.txtTotIva.Text = txtTotIva.Text
            NuovoOrdine.txtTotTotale.Text = txtTotTotale.Text
            NuovoOrdine.txtTotNr.Text = txtTotNr.Text

            NuovoOrdine.txtTotImposte.Text = txtTotImposte.Text
            NuovoOrdine.txtTotTrasporto.Text = txtTotTrasporto.Text
            NuovoOrdine.txtIvaTrasp.Text = txtIvaTrasp.Text
            NuovoOrdine.txtTotSconto.Text = txtTotSconto.Text
            NuovoOrdine.txtPercSc.Text = txtPercSc.Text
            NuovoOrdine.txtRifCli.Text = "Rif. Preventivo n. " & txtNumOrd.Text & " del " & txtDataOrd.Text
            NuovoOrdine.txtNoteOrd.Text = txtNoteOrd.Text
            ' frmOrdine, the order form, has no box for the quote id: the reference above names the quote.

            For Each row As DataGridViewRow In DettOrdine.Rows
                ' Cloning a row copies its cells but not their values, so every value is copied in
                ' the inner loop. The order grid must have at least as many columns as DettOrdine.
                Dim newRow As DataGridViewRow = CType(row.Clone(), DataGridViewRow)
                For i As Integer = 0 To row.Cells.Count - 1
                    newRow.Cells(i).Value = row.Cells(i).Value
                Next
                NuovoOrdine.DettOrdine.Rows.Add(newRow)
            Next

        End If

    End Sub

    Function TrovaNumeroOrdine(ByVal IDMand As Integer) As Integer
        TrovaNumeroOrdine = 0

        Dim sqlString As String = Nothing
        Dim conn As New ConnectionClass
        Dim rs1 As New RecordsetClass

        conn.ConnectionString = strConn
        conn.Open()

        ' The numbering counts per mandante within the current calendar year, so the maximum is
        ' taken only over orders dated this year.
        sqlString = "SELECT max(numOrd) FROM ordini WHERE codman=" & IDMand & " and year(dataord)=" & Now.Year
        rs1.Open(sqlString, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' With no matching orders MAX returns null, and the function keeps 0.
        If Not IsDBNull(rs1.Fields(0).Value) Then
            TrovaNumeroOrdine = rs1.Fields(0).Value
        End If
        rs1.Close()
        conn.Close()
    End Function

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        MsgBox("Per aggiornare manualmente lo stato di un preventivo, selezionalo e poi fai doppio click sull'icona dello stato che vuoi applicare.", vbInformation)
    End Sub

    Private Sub PictureBox3_MouseHover(sender As Object, e As EventArgs) Handles PictureBox3.MouseHover
        ' A new ToolTip object is created on every hover.
        Dim tt As New ToolTip()
        tt.ShowAlways = True
        tt.SetToolTip(PictureBox3, "Per aggiornare manualmente lo stato di un preventivo" & _
                vbCr & "selezionalo e poi fai doppio click sull'icona dello stato che vuoi applicare.")

    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Dim sqlString As String = ""
        Dim conn As New ConnectionClass
        Dim rs1 As New RecordsetClass

        conn.ConnectionString = strConn
        conn.Open()

        ' The quote id again comes from the tenth entry of SelectedCells. The database row is then
        ' set to not evaso with evaso = 0.
        sqlString = "select * from preventivi where idordine=" & GridListaOrdini.SelectedCells(9).Value
        rs1.Open(sqlString, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        rs1.Fields("evaso").Value = 0

        rs1.UpdateBatch()
        rs1.Close()

        ' The on-screen state is changed on the current row, without reloading the list.
        Dim i As Integer = GridListaOrdini.CurrentRow.Index
        GridListaOrdini.Rows(i).Cells("stato").Value = False

        MsgBox("OK - Aggiornamento eseguito con successo.", vbInformation)

        ' Every row's icon is redrawn from its stato value: "True" takes PictureBox1's image and
        ' "False" takes PictureBox2's image.
        For i = 0 To GridListaOrdini.RowCount - 1
            If GridListaOrdini.Rows(i).Cells("stato").Value = "True" Then
                GridListaOrdini.Rows(i).Cells("statoimg").Value = PictureBox1.Image
            End If
            If GridListaOrdini.Rows(i).Cells("stato").Value = "False" Then
                GridListaOrdini.Rows(i).Cells("statoimg").Value = PictureBox2.Image
            End If
        Next

        conn.Close()
    End Sub

End Class
