' Keeps the payment-terms table tabpagamenti in step with this form through ADODB: it lists rows
' in GridTrasporti, loads one row into the edit fields, and inserts, updates or deletes rows. A
' grid double-click goes through ApriScheda, which clears the fields, stores the id in txtIDRiga
' and then calls VisualizzaDati. txtIDRiga is the state these methods share: empty or "0" makes
' cmdSalva_Click insert, and any other value names the row to read, update or delete. Each routine
' opens and closes its own connection from strConn, and after a save FormAttivo decides whether
' the values go to the order forms or the form is reset.
Imports ADODB

Public Class frmTabellaPagamenti

    ''' <summary>
    ''' Loads every row into the grid; because each row is inserted at position 0, reading in
    ''' descending description order leaves the grid ascending (read C, B, A and the grid shows A,
    ''' B, C).
    ''' </summary>
    Private Sub CaricaElencoTipiPagamenti()
        Dim rs As New Recordset
        Dim cn As New Connection

        Dim RFC As String = ""

        ' The current cursor is saved here so it can be restored once loading ends.
        Dim VP As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        cn.ConnectionString = strConn
        cn.Open()

        RFC = "SELECT * FROM tabpagamenti ORDER BY DesPag desc"
        ' A dynamic cursor and optimistic locking are needed to edit the rows.
        rs.Open(RFC, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' Clearing first keeps repeated calls from stacking duplicate rows.
        GridTrasporti.Rows.Clear()

        Do While rs.EOF = False

            ' The array order (id, code, description) has to match the grid's column order.
            GridTrasporti.Rows.Insert(0, {CStr(rs.Fields("idriga").Value),
                                              CStr(rs.Fields("codpag").Value),
                                              CStr(rs.Fields("despag").Value)})

            rs.MoveNext()

        Loop

        NB.Text = "Numero Righe: " & GridTrasporti.Rows.Count

        rs.Close()
        cn.Close()

        System.Windows.Forms.Cursor.Current = VP

    End Sub

    ''' <summary>
    ''' Same listing as CaricaElencoTipiPagamenti, but filtered by the text in txtDescrizione when
    ''' it is not empty.
    ''' </summary>
    Private Sub CaricaElencoTipiPagamentiSQL()
        Dim VP As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        GroupBox2.Visible = True

        GridTrasporti.Rows.Clear()


        Dim CN As New Connection
        Dim RS As New Recordset

        CN.Open(strConn)

        Dim CMD As New Command
        CMD.ActiveConnection = CN

        ' The filter is passed as a command parameter rather than concatenated; for "30gg" the
        ' value is "%30gg%" with size 6, matching that text anywhere in despag.
        Dim condizionericerca As String = ""
        If Me.txtDescrizione.Text <> "" Then
            condizionericerca = " and despag like ?"
            Dim valoreRicerca As String = "%" & Me.txtDescrizione.Text & "%"
            CMD.Parameters.Append(CMD.CreateParameter("despag", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, valoreRicerca.Length), valoreRicerca))
        End If

        ' The constant condition "where 1" lets the optional clause always start with "and".
        Dim rfc As String = "select * from tabpagamenti where 1 " & condizionericerca & " order by despag desc"
        CMD.CommandText = rfc

        RS.Open(CMD, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        Do While RS.EOF = False

            GridTrasporti.Rows.Insert(0, {CStr(RS.Fields("idriga").Value),
                                              CStr(RS.Fields("codpag").Value),
                                              CStr(RS.Fields("despag").Value)})

            RS.MoveNext()

        Loop

        ' Unlike the full listing, this shows the bare row count without the "Numero Righe:"
        ' prefix.
        NB.Text = GridTrasporti.Rows.Count

        RS.Close()
        CN.Close()

        System.Windows.Forms.Cursor.Current = VP
    End Sub

    Private Sub cmdChiudi_Click(sender As Object, e As EventArgs) Handles cmdChiudi.Click
        Me.Hide()
    End Sub

    Private Sub frmTabellaPagamenti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = frmMain.Icon

        CaricaElencoTipiPagamenti()

        AggiungiEventoFocus(Me)

    End Sub

    ''' <summary>
    ''' Reads the row whose id is in txtIDRiga, not the IDRiga argument, so callers must set
    ''' txtIDRiga first, as ApriScheda does; null columns leave the control's current value
    ''' untouched.
    ''' </summary>
    Public Sub VisualizzaDati(IDRiga As Integer)
        Me.Show()

        Me.MandanteCliente.Visible = True
        Me.MandanteCliente.BringToFront()
        Dim rfc As String
        Dim rs As Recordset
        Dim CN As Connection
        Dim rs1 As Recordset

        Dim V As String = ""

        rs = New Recordset
        CN = New Connection
        rs1 = New Recordset
        CN.ConnectionString = strConn
        CN.Open()

        ' CLng raises an exception if txtIDRiga does not hold a number.
        rfc = "select * from tabpagamenti where idriga =" & CLng(Me.txtIDRiga.Text)
        rs.Open(rfc, CN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


        If rs.EOF = False Then

            If IsDBNull(rs.Fields("despag").Value) = False Then Me.txtDescrizione.Text = rs.Fields("despag").Value
            If IsDBNull(rs.Fields("codpag").Value) = False Then Me.txtCod.Text = rs.Fields("codpag").Value
            If IsDBNull(rs.Fields("numrat").Value) = False Then Me.txtNumR.Text = rs.Fields("numrat").Value

            If IsDBNull(rs.Fields("int_rata").Value) = False Then Me.txtInt.Text = rs.Fields("int_rata").Value
            If IsDBNull(rs.Fields("rata_1").Value) = False Then Me.txtPrima.Text = rs.Fields("rata_1").Value
            If IsDBNull(rs.Fields("paregg").Value) = False Then
                ' The stored boolean maps straight onto the checkbox.
                If rs.Fields("paregg").Value = False Then
                    Me.chkPareggiato.Checked = False
                Else
                    Me.chkPareggiato.Checked = True
                End If
            End If
            If IsDBNull(rs.Fields("mes_es").Value) = False Then Me.txtMeseEscluso.Text = rs.Fields("mes_es").Value
            If IsDBNull(rs.Fields("fine_m").Value) = False Then
                ' "S" shows "Si"; any other non-null value shows "No".
                If rs.Fields("fine_m").Value = "S" Then
                    Me.cbFineMese.Text = "Si"
                Else
                    Me.cbFineMese.Text = "No"
                End If
            End If
            If IsDBNull(rs.Fields("ivapri").Value) = False Then

                If rs.Fields("ivapri").Value = "S" Then
                    Me.cbIvaPrimaR.Text = "Si"
                Else
                    Me.cbIvaPrimaR.Text = "No"
                End If

            End If
            If IsDBNull(rs.Fields("ggiva").Value) = False Then Me.txtAQuantiG.Text = rs.Fields("ggiva").Value

            ' Here null is meaningful: no value means no cash discount, so the checkbox and
            ' percentage are cleared.
            If IsDBNull(rs.Fields("scontocassa").Value) = False Then
                Me.chkScontoCassa.Checked = True
                Me.txtPercScontoC.Text = rs.Fields("scontocassa").Value
            Else
                Me.chkScontoCassa.Checked = False
                Me.txtPercScontoC.Text = Nothing
            End If

        End If

        rs.Close()

        CN.Close()

    End Sub

    Private Sub GridTrasporti_DoubleClick(sender As Object, e As EventArgs) Handles GridTrasporti.DoubleClick

        ' The first selected cell is passed to ApriScheda, which takes an Integer, so it has to
        ' hold the idriga value.
        If Me.GridTrasporti.SelectedCells.Count = 0 OrElse Me.GridTrasporti.SelectedCells(0).Value = "" Then
            MsgBox("Selezionare il pagamento da modificare !", 16)
            Exit Sub
        End If

        ApriScheda(Me.GridTrasporti.SelectedCells(0).Value.ToString)


        ' When the frmMandCli form is open, the chosen payment's description and code are copied
        ' into it.
        If (VerificaFormAperto("frmMandCli")) Then
            FormMandCli.cbTipoPagamento.Text = txtDescrizione.Text
            FormMandCli.txtIDPag.Text = txtCod.Text
        End If

    End Sub


    ''' <summary>
    ''' Resets the fields before loading so values from a previously shown row cannot survive in
    ''' fields whose column is null.
    ''' </summary>
    Public Sub ApriScheda(IDRiga As Integer)

        SvuotaCampiForm()
        Me.txtIDRiga.Text = IDRiga
        VisualizzaDati(IDRiga)

        Me.cmdModifica.Enabled = True
        Me.cmdElimina.Enabled = True
        Me.cmdSalva.Enabled = True
        Me.cmdNuovo.Enabled = True

    End Sub

    ''' <summary>
    ''' Deletes the row in txtIDRiga from the table, then drops the selected grid rows instead of
    ''' reloading the list.
    ''' </summary>
    Private Sub cmdElimina_Click(sender As Object, e As EventArgs) Handles cmdElimina.Click
        If Me.txtIDRiga.Text = Nothing Then
            MsgBox("Selezionare la riga", 48)
            Exit Sub
        End If


        Dim R As MsgBoxResult

        ' Any answer other than No goes ahead with the delete.
        R = MsgBox("Sei Sicuro di cancellare la riga selezionata merci selezionata ?", vbQuestion + vbYesNo)

        If R = vbNo Then

            Exit Sub

        End If

        Dim V As String = ""
        Dim CN As Connection
        Dim rs As Recordset

        CN = New Connection
        rs = New Recordset
        CN.ConnectionString = strConn
        CN.Open()

        V = "DELETE FROM tabpagamenti WHERE idriga = " & CLng(txtIDRiga.Text)

        CN.Execute(V)

        For Each riga As DataGridViewRow In Me.GridTrasporti.SelectedRows
            If riga.Selected Then Me.GridTrasporti.Rows.Remove(riga)
        Next


        SvuotaCampiForm()

        MsgBox("OK - Tipo di Pagamento Cancellato.", vbInformation)

        CN.Close()

    End Sub

    ''' <summary>
    ''' Clears the editor and sets numeric defaults (1 installment, 0 interval, 0 first installment,
    ''' 0 excluded month); emptying txtIDRiga makes the next save an insert.
    ''' </summary>
    Private Sub SvuotaCampiForm()
        Me.txtIDRiga.Text = Nothing
        Me.txtDescrizione.Text = Nothing
        Me.txtCod.Text = Nothing
        Me.txtNumR.Text = 1
        Me.txtInt.Text = 0
        Me.txtPrima.Text = 0
        Me.chkPareggiato.Checked = False
        Me.txtMeseEscluso.Text = 0
        Me.cbFineMese.Text = Nothing
        Me.cbIvaPrimaR.Text = Nothing
        Me.txtAQuantiG.Text = Nothing
        Me.chkScontoCassa.Checked = False
        Me.txtPercScontoC.Text = Nothing

    End Sub

    Private Sub cmdSalva_Click(sender As Object, e As EventArgs) Handles cmdSalva.Click
        If Me.txtDescrizione.Text = "" Then
            MsgBox("Inserire almeno la descrizione !", 16)
            Exit Sub
        End If

        Dim vb As String = ""
        Dim cn As New Connection
        Dim rs As New Recordset

        cn.ConnectionString = strConn
        cn.Open()

        ' An empty id is normalized to "0", the marker for a new record used below.
        If txtIDRiga.Text = "" Then txtIDRiga.Text = 0

        ' For a new record the whole table is opened only to get a recordset to AddNew into;
        ' otherwise only the row being edited is selected.
        If Me.txtIDRiga.Text = "0" Then
            vb = "select * from tabpagamenti"
        Else
            vb = "select * from tabpagamenti where idriga =" & CLng(Me.txtIDRiga.Text)
        End If

        rs.Open(vb, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If Me.txtIDRiga.Text = "0" Then rs.AddNew()

        If txtDescrizione.Text <> Nothing Then
            ' The description is cut to its first 50 characters.
            rs.Fields("despag").Value = Mid(txtDescrizione.Text, 1, 50)
        Else : rs.Fields("despag").Value = Nothing
        End If

        If txtNumR.Text <> Nothing Then
            rs.Fields("numrat").Value = Me.txtNumR.Text
        Else : rs.Fields("numrat").Value = 0
        End If

        If txtInt.Text <> Nothing Then
            rs.Fields("int_rata").Value = txtInt.Text
        Else : rs.Fields("int_rata").Value = 0
        End If

        If txtPrima.Text <> Nothing Then
            rs.Fields("rata_1").Value = txtPrima.Text
        Else : rs.Fields("rata_1").Value = Nothing
        End If

        If chkPareggiato.Checked = True Then
            rs.Fields("paregg").Value = True
        Else
            rs.Fields("paregg").Value = False
        End If

        If txtMeseEscluso.Text <> Nothing Then
            rs.Fields("mes_es").Value = txtMeseEscluso.Text
        Else : rs.Fields("mes_es").Value = Nothing
        End If

        ' "Si" stores "S"; anything else, including an empty combo, stores "N".
        If cbFineMese.Text = "Si" Then
            rs.Fields("fine_m").Value = "S"
        Else
            rs.Fields("fine_m").Value = "N"
        End If

        If cbIvaPrimaR.Text = "Si" Then
            rs.Fields("ivapri").Value = "S"
        Else
            rs.Fields("ivapri").Value = "N"
        End If

        ' When the field is empty ggiva is not assigned, so an edited row keeps its stored value.
        If txtAQuantiG.Text <> Nothing Then
            rs.Fields("ggiva").Value = Me.txtAQuantiG.Text
        End If

        If chkScontoCassa.Checked = True Then
            rs.Fields("scontocassa").Value = Me.txtPercScontoC.Text
        Else
            rs.Fields("scontocassa").Value = Nothing
        End If

        rs.UpdateBatch(ADODB.AffectEnum.adAffectAll)
        rs.Close()

        ' For a new row, LAST_INSERT_ID on the same connection returns the generated idriga, which
        ' is also used as the payment code; with id 17 the row gets codpag "17" and the grid gets
        ' {17, 17, description}.
        If txtIDRiga.Text = 0 Then

            vb = "Select LAST_INSERT_ID()"
            rs.Open(vb, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            txtIDRiga.Text = rs.Fields(0).Value
            txtCod.Text = rs.Fields(0).Value

            rs.Close()

            vb = "select * from tabpagamenti where idriga =" & CLng(txtIDRiga.Text)

            rs.Open(vb, cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


            ' The code is written in a second update because the id is only known after the first
            ' insert.
            rs.Fields("codpag").Value = txtCod.Text

            rs.UpdateBatch(ADODB.AffectEnum.adAffectAll)
            rs.Close()

            Me.GridTrasporti.Rows.Insert(0, {txtIDRiga.Text, txtIDRiga.Text, txtDescrizione.Text})

        End If

        MsgBox("OK - Tipo di pagamento Salvato.", 64)

        ' When called from the orders flow, the saved payment is pushed to the order form and, if
        ' open, to frmMandCli, and the fields stay filled.
        If (FormAttivo = "Ordini") Then
            If (VerificaFormAperto("frmMandCli")) Then
                FormMandCli.cbTipoPagamento.Text = txtDescrizione.Text
                FormMandCli.txtIDPag.Text = txtCod.Text

            End If

            FormOrdine.txtIDPag.Text = txtCod.Text
            FormOrdine.cbPagamento.Text = txtDescrizione.Text

            cn.Close()


        Else
            ' Otherwise the editor is reset and the list held by frmAvvio is reloaded so it
            ' includes the change.
            Me.cmdSalva.Enabled = False
            Me.cmdNuovo.Enabled = True

            SvuotaCampiForm()

            frmAvvio.CaricaTabellaPagamenti()

            cn.Close()


        End If

    End Sub

    ''' <summary>
    ''' Only moves focus; the changes are written by cmdSalva_Click.
    ''' </summary>
    Private Sub cmdModifica_Click(sender As Object, e As EventArgs) Handles cmdModifica.Click
        Me.txtDescrizione.Focus()
    End Sub

    ''' <summary>
    ''' Clears the fields for a new record and leaves only Save enabled among the buttons set here.
    ''' </summary>
    Private Sub cmdNuovo_Click(sender As Object, e As EventArgs) Handles cmdNuovo.Click
        SvuotaCampiForm()
        Me.txtDescrizione.Focus()
        Me.cmdSalva.Enabled = True
        Me.cmdNuovo.Enabled = False
        Me.cmdModifica.Enabled = False
        Me.cmdElimina.Enabled = False

    End Sub

    ''' <summary>
    ''' The description field doubles as the search box for the filtered listing.
    ''' </summary>
    Private Sub cmdCerca_Click(sender As Object, e As EventArgs) Handles cmdCerca.Click
        Me.txtDescrizione.Focus()
        CaricaElencoTipiPagamentiSQL()
    End Sub

    ''' <summary>
    ''' Matches the name against each form in Application.OpenForms and returns True on the first
    ''' hit.
    ''' </summary>
    Public Function VerificaFormAperto(nomeForm As String) As Boolean
        Dim Form As Form


        For Each Form In Application.OpenForms
            If Form.Name = nomeForm Then
                Return True
            End If
        Next

        Return False

    End Function


    Private Sub GridTrasporti_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridTrasporti.CellContentClick

    End Sub
End Class
