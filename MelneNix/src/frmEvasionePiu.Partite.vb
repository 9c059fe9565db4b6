' Loads a client's agent and payment defaults and a payment method's terms from the database into
' the form, and writes ledger rows to the partite table. AggPart_PrimaRiga appends one row for a
' whole document, while AggPart_SuccRiga and AggPart_ConPareggiatoNo append one row per
' instalment, taking the amount from column 1 and the due date from column 2 of the Lista grid.
' Those two need Lista to hold at least Numrate rows before they are called. CalcolaScadenze first
' refreshes the payment fields through TrovaDatiPagamento, then reads them back and hands them to
' CalcolaDateERate. Every database method opens and closes its own connection from strConn.
Imports System.Math
Imports ADODB

Partial Public Class frmEvasionePiu
    Inherits System.Windows.Forms.Form

#Region "PARTITE"
    ''' <summary>
    ''' Looks up the mand_cli row for a principal and client pair with a parameterised query and, on
    ''' a match, shows agent and payment names via TrovaNomedaID and stores their raw codes in
    ''' txtIDAge and txtIDPag; with no match the controls keep their current values.
    ''' </summary>
    Public Sub TrovaDatiDaMandCli(IDMandante As String, IDCliente As String)
        If IDMandante = "" Or IDCliente = "" Then Exit Sub
        ' The string codes are converted to numbers for this comparison, so they must be numeric
        ' here; the method stops only when both are zero.
        If IDMandante = 0 And IDCliente = 0 Then Exit Sub
        Dim ObjCn As New Connection
        Dim ObjRs As New Recordset
        ObjCn.Open(strConn)

        Dim SSQL As String
        SSQL = "select * from mand_cli where codman = ? AND codcli = ?"
        Dim ObjCmd As New Command
        ObjCmd.ActiveConnection = ObjCn
        ObjCmd.CommandText = SSQL
        ObjCmd.CommandType = CommandTypeEnum.adCmdText
        ' Each parameter's size is the length of its string, so "00012" is sent as a
        ' five-character varchar.
        ObjCmd.Parameters.Append(ObjCmd.CreateParameter("codman", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(IDMandante), IDMandante))
        ObjCmd.Parameters.Append(ObjCmd.CreateParameter("codcli", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(IDCliente), IDCliente))
        ObjRs.Open(ObjCmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Only the first matching row is used.
        If ObjRs.EOF = False Then
            cbAgente.Text = TrovaNomedaID("agenti", ObjRs!codage)
            cbPagamento.Text = TrovaNomedaID("tabpagamenti", ObjRs!pagam)
            txtIDAge.Text = ObjRs!codage
            txtIDPag.Text = ObjRs!pagam
        End If
        ObjRs.Close()
        ObjCn.Close()
    End Sub


#End Region

#Region "Pulsante"
    ''' <summary>
    ''' Puts the form into new-entry mode: New and Search are disabled until saving, and the input
    ''' groups are opened.
    ''' </summary>
    Private Sub cmdNuovo_Click(sender As Object, e As EventArgs) Handles cmdNuovo.Click


        cmdNuovo.Enabled = False
        cmdSalva.Enabled = True
        cmdCerca.Enabled = False

        GroupBox3.Enabled = True
        GroupBox1.Enabled = True
        FATTURA.Enabled = True

        ' With CheckBlok ticked, principal, season and the eight order number and ID boxes keep
        ' their values, so consecutive entries can reuse them; otherwise they are cleared.
        If CheckBlok.Checked = False Then
            CheckBlok1.Checked = False
            cbMandante.Text = Nothing
            cbStagione.Text = Nothing


            TextBox1.Text = Nothing
            txtNumOrd1.Text = Nothing
            txtNumOrd2.Text = Nothing
            txtNumOrd3.Text = Nothing
            txtNumOrd4.Text = Nothing
            txtNumOrd5.Text = Nothing
            txtNumOrd6.Text = Nothing
            txtNumOrd7.Text = Nothing
            txtNumOrd8.Text = Nothing
            txtIDOrd1.Text = Nothing
            txtIDOrd2.Text = Nothing
            txtIDOrd3.Text = Nothing
            txtIDOrd4.Text = Nothing
            txtIDOrd5.Text = Nothing
            txtIDOrd6.Text = Nothing
            txtIDOrd7.Text = Nothing
            txtIDOrd8.Text = Nothing
        End If
        cbMandante.Focus()

    End Sub
#End Region


#Region "Partite"

    ''' <summary>
    ''' Appends a single partite row for the whole document, with the due date equal to the document
    ''' date, attivo "P" and pagato "S". NC is stored under tipodoc FA and NCP under NC.
    ''' </summary>
    Public Sub AggPart_PrimaRiga(NumFat As String, CodMan As String, tipodoc As String, Anno As String, DataFattura As Date, TotaleFattura As Double, IDAge As String, IDCli As String, idPag As String, TipoPagamento As String)


        Dim SSQL As String = Nothing
        Dim ObjCn As New ADODB.Connection
        Dim objrspar As New ADODB.Recordset
        Dim objrspartemp As New ADODB.Recordset


        ObjCn.ConnectionString = strConn
        ObjCn.Open()
        SSQL = "select * from partite"
        ' The whole table is opened only so AddNew can append to it; UpdateBatch then writes the
        ' new row.
        objrspar.Open(SSQL, ObjCn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        objrspar.AddNew()
        objrspar.Fields("NumFat").Value = NumFat
        objrspar.Fields("CodMan").Value = CodMan
        If Trim(tipodoc) = "NC" Then
            objrspar.Fields("tipodoc").Value = "FA"
            objrspar.Fields("NumFat").Value = NumFat
        Else
            ' Unlike the NC test, this one is not trimmed, so "NCP " with a trailing space falls
            ' to the else branch and is stored as "NCP".
            If tipodoc = "NCP" Then
                objrspar.Fields("tipodoc").Value = "NC"
            Else
                objrspar.Fields("tipodoc").Value = Trim(tipodoc)
            End If
            objrspar.Fields("numfat").Value = NumFat
        End If
        objrspar.Fields("anno").Value = Anno
        objrspar.Fields("datafat").Value = DataFattura
        objrspar.Fields("codage").Value = IDAge
        objrspar.Fields("codcli").Value = IDCli
        objrspar.Fields("codpag").Value = idPag
        objrspar.Fields("datasca").Value = DataFattura
        ' The description uses tipodoc as passed, not the mapped value, and the date is turned
        ' into text in the current culture's format.
        objrspar.Fields("descrizione").Value = tipodoc & " n. " & NumFat & " del " & DataFattura & " (" & TipoPagamento & ") "
        ' The sign follows the passed tipodoc, so an NC row is stored as FA but with a negative
        ' amount: a total of -150 gives 150 for FA and -150 for NC or NCP.
        If Trim(tipodoc) = "FA" Then
            objrspar.Fields("importo").Value = Abs(TotaleFattura)
        Else
            objrspar.Fields("importo").Value = Abs(TotaleFattura) * -1
        End If
        objrspar.Fields("attivo").Value = "P"
        objrspar.Fields("pagato").Value = "S"
        objrspar.UpdateBatch()
        objrspar.Close()
        ObjCn.Close()

    End Sub

    ''' <summary>
    ''' Appends one partite row per instalment, with attivo "A" and pagato "S"; a Numrate of zero or
    ''' less writes nothing.
    ''' </summary>
    Public Sub AggPart_SuccRiga(NumFat As String, CodMan As String, tipodoc As String, Numrate As Integer, Anno As String, DataFattura As Date, TotaleFattura As Double, IDAge As String, IDCli As String, idPag As String, TipoPagamento As String)

        Dim SSQL As String = Nothing
        Dim ObjCn As New ADODB.Connection
        Dim objrspar As New ADODB.Recordset
        Dim objrspartemp As New ADODB.Recordset

        ObjCn.ConnectionString = strConn
        ObjCn.Open()
        SSQL = "select * from partite"
        objrspar.Open(SSQL, ObjCn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        For i As Integer = 0 To Numrate - 1
            objrspar.AddNew()
            ' A credit note (NC) is filed under tipodoc FA, as in AggPart_PrimaRiga.
            If Trim(tipodoc) = "NC" Then
                objrspar.Fields("tipodoc").Value = "FA"
                objrspar.Fields("numfat").Value = NumFat
            Else
                If tipodoc = "NCP" Then
                    objrspar.Fields("tipodoc").Value = "NC"
                Else
                    objrspar.Fields("tipodoc").Value = Trim(tipodoc)
                End If
                objrspar.Fields("numfat").Value = NumFat
            End If
            objrspar.Fields("codman").Value = CodMan
            objrspar.Fields("anno").Value = Anno
            objrspar.Fields("datafat").Value = DataFattura
            ' The due date is passed as the grid cell's text and left to the provider to convert.
            objrspar.Fields("datasca").Value = Lista.Rows(i).Cells(2).Value.ToString
            objrspar.Fields("codage").Value = IDAge
            objrspar.Fields("codcli").Value = IDCli
            objrspar.Fields("codpag").Value = idPag

            objrspar.Fields("attivo").Value = "A"
            objrspar.Fields("descrizione").Value = "Pag. Rata " & tipodoc & " n. " & NumFat & " del " & DataFattura & " (" & TipoPagamento & ")"
            ' FA copies the grid amount with its sign; every other type is forced negative, so a
            ' cell of "200" with NCP becomes -200.
            If Trim(tipodoc) = "FA" Then
                objrspar.Fields("importo").Value = Lista.Rows(i).Cells(1).Value.ToString
            Else
                objrspar.Fields("importo").Value = Abs(CDbl(Lista.Rows(i).Cells(1).Value.ToString)) * -1
            End If
            objrspar.Fields("pagato").Value = "S"
            ' Each row is written before the next AddNew starts a new one.
            objrspar.UpdateBatch()
        Next
        objrspar.Close()
        ObjCn.Close()

    End Sub


    ''' <summary>
    ''' Appends one still-open partite row per instalment. Attivo and Pagato depend on the document
    ''' type, and the stored year is taken from the document date.
    ''' </summary>
    Public Sub AggPart_ConPareggiatoNo(NumFat As String, CodMan As String, tipodoc As String, Anno As String, Numrate As Integer, TotFatt As Double, DataFattura As Date, IDAge As String, IDCli As String, idPag As String, TipoPagamento As String)

        Dim SSQL As String = Nothing
        Dim ObjCn As New ADODB.Connection
        Dim objrspar As New ADODB.Recordset
        Dim objrspartemp As New ADODB.Recordset

        ObjCn.ConnectionString = strConn
        ObjCn.Open()


        SSQL = "select * from partite"
        objrspar.Open(SSQL, ObjCn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        For i As Integer = 0 To Numrate - 1
            objrspar.AddNew()
            If Trim(tipodoc) = "NC" Then
                objrspar.Fields("tipodoc").Value = "FA"
                objrspar.Fields("numfat").Value = NumFat
            Else
                If tipodoc = "NCP" Then
                    objrspar.Fields("tipodoc").Value = "NC"
                Else
                    objrspar.Fields("tipodoc").Value = Trim(tipodoc)
                End If
                objrspar.Fields("numfat").Value = NumFat
            End If

            objrspar.Fields("CodMan").Value = CodMan
            objrspar.Fields("Anno").Value = Year(DataFattura)
            objrspar.Fields("DataFat").Value = DataFattura
            objrspar.Fields("codage").Value = IDAge
            objrspar.Fields("CodCli").Value = IDCli
            objrspar.Fields("codpag").Value = idPag
            objrspar.Fields("DataSca").Value = Lista.Rows(i).Cells(2).Value.ToString
            ' FA, ND and FS give "P", NC and NCP give "A"; any other type leaves Attivo unset.
            If Trim(tipodoc) = "FA" Then
                objrspar.Fields("Attivo").Value = "P"
            End If
            If Trim(tipodoc) = "NC" Then
                objrspar.Fields("Attivo").Value = "A"
            End If
            If Trim(tipodoc) = "NCP" Then
                objrspar.Fields("Attivo").Value = "A"
            End If
            If Trim(tipodoc) = "ND" Then
                objrspar.Fields("Attivo").Value = "P"
            End If
            If Trim(tipodoc) = "FS" Then
                objrspar.Fields("Attivo").Value = "P"
            End If
            objrspar.Fields("Descrizione").Value = Trim(tipodoc) & " n. " & NumFat & " del " & DataFattura & " (" & TipoPagamento & ")"
            ' This test reads back the mapped tipodoc, so NCP (stored as NC) is made negative
            ' while NC (stored as FA) keeps the grid's sign: a cell of "80" gives -80 for NCP and
            ' 80 for NC.
            If objrspar.Fields("tipodoc").Value = "NC" Then
                objrspar.Fields("importo").Value = Abs(CDbl(Lista.Rows(i).Cells(1).Value.ToString)) * -1
            Else
                objrspar.Fields("importo").Value = Lista.Rows(i).Cells(1).Value.ToString

            End If
            ' Pagato "N" is set only for FA, NC and ND; NCP and FS leave it unset.
            If Trim(tipodoc) = "FA" Then
                objrspar.Fields("Pagato").Value = "N"
            End If
            If Trim(tipodoc) = "NC" Then
                objrspar.Fields("Pagato").Value = "N"
            End If
            If Trim(tipodoc) = "ND" Then
                objrspar.Fields("Pagato").Value = "N"
            End If
            objrspar.UpdateBatch()
        Next

        objrspar.Close()
        objrspar = Nothing
        ObjCn.Close()

    End Sub
#End Region


    ''' <summary>
    ''' Shows or hides the instalment panel on each click.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        If GroupBoxRate.Visible = False Then
            GroupBoxRate.Visible = True
        Else
            GroupBoxRate.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Gathers the payment terms from the form and passes them to CalcolaDateERate, which computes
    ''' the instalment dates and amounts.
    ''' </summary>
    Private Sub CalcolaScadenze()
        ' A non-empty payment code of zero or less stops silently; an empty code reaches the
        ' message below.
        If txtIDPag.Text <> "" AndAlso CDbl(txtIDPag.Text) <= 0 Then Exit Sub
        'TESTATA
        Dim sconto, speseinc As Double
        Dim datafatt As String
        Dim numRate, primerata, intr, mesescluso As Integer
        Dim FineMese, ivaprim As String
        Dim NumGIva As Integer

        If txtIDPag.Text = "" Then
            MsgBox("Selezionare la modalità di pagamento", MsgBoxStyle.Critical)
            Exit Sub
        Else
            ' This reloads the terms from tabpagamenti, so values typed into the term boxes are
            ' replaced before they are read back.
            TrovaDatiPagamento(txtIDPag.Text)
        End If

        ' An empty TextBox4, passed as the first argument to CalcolaDateERate, stops the
        ' calculation; the text conversions below are implicit and need numeric text.
        If TextBox4.Text = "" Then
            Exit Sub
        End If
        sconto = TextBox4.Text

        speseinc = TextBox3.Text
        datafatt = DateTimeF.Text
        ' Missing values default to one instalment, with the first due at 30.
        If txtNumR.Text = "" Then
            numRate = 1
        Else
            numRate = txtNumR.Text
        End If
        If txtPrima.Text = "" Then
            primerata = 30
        Else
            primerata = txtPrima.Text
        End If
        ' When the interval box is empty it is set to 0 and intr keeps its default of 0.
        If txtInt.Text = "" Then
            txtInt.Text = 0
        Else
            intr = txtInt.Text
        End If

        If txtMeseEscluso.Text = "" Then
            mesescluso = 0
        Else
            mesescluso = txtMeseEscluso.Text
        End If
        FineMese = cbFineMese.Text
        ivaprim = cbIvaPrimaR.Text
        ' NumGIva stays 0 when txtAQuantiG is empty.
        If txtAQuantiG.Text <> "" Then
            NumGIva = txtAQuantiG.Text
        End If

        CalcolaDateERate(sconto, datafatt, numRate, primerata, intr, mesescluso, FineMese, ivaprim, NumGIva, speseinc)


    End Sub

    ''' <summary>
    ''' Shows the form with the MandanteCliente panel on top, clears the payment fields, then fills
    ''' them from the tabpagamenti row whose codpag matches; a code of 0 does nothing.
    ''' </summary>
    Public Sub TrovaDatiPagamento(IDPag As Integer)
        If IDPag = 0 Then Exit Sub

        Me.Show()
        MandanteCliente.Visible = True
        MandanteCliente.BringToFront()

        SvuotaCampiFormTipodiPagamento()
        Dim strSql As String
        Dim ObjCn As New ADODB.Connection
        Dim ObjRs As New ADODB.Recordset
        Dim Objrs1 As New ADODB.Recordset
        Dim numpar As String = ""
        ObjCn.ConnectionString = strConn
        ObjCn.Open()
        ' The lookup also needs a non-empty txtIDPag, not only the IDPag argument.
        If txtIDPag.Text = "" Then Exit Sub
        'Trova Tipo di pagamento
        strSql = "select * from tabpagamenti where codpag =" & IDPag
        ObjRs.Open(strSql, ObjCn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Null columns are skipped, so those controls keep the empty values set by
        ' SvuotaCampiFormTipodiPagamento.
        If ObjRs.EOF = False Then
            If IsDBNull(ObjRs!despag.Value) = False Then
                txtDescrizione.Text = ObjRs!despag
            End If
            If IsDBNull(ObjRs!codpag.Value) = False Then
                txtCod.Text = ObjRs!codpag
            End If

            If IsDBNull(ObjRs!numrat.Value) = False Then
                txtNumR.Text = ObjRs!numrat
            End If

            If IsDBNull(ObjRs!int_rata.Value) = False Then
                txtInt.Text = ObjRs!int_rata
            End If
            If IsDBNull(ObjRs!rata_1.Value) = False Then
                txtPrima.Text = ObjRs!rata_1
            End If
            If IsDBNull(ObjRs!paregg.Value) = False Then
                If ObjRs!paregg = False Then
                    chkPareggiato.Checked = False
                Else
                    chkPareggiato.Checked = True
                End If

            End If

            If IsDBNull(ObjRs!mes_es.Value) = False Then
                txtMeseEscluso.Text = ObjRs!mes_es
            End If
            If IsDBNull(ObjRs!fine_m.Value) = False Then
                ' Only "S" shows as "Si"; any other non-null value shows "No". The same applies to
                ' ivapri below.
                If ObjRs!fine_m = "S" Then
                    cbFineMese.Text = "Si"
                Else
                    cbFineMese.Text = "No"
                End If
            End If
            If IsDBNull(ObjRs!ivapri.Value) = False Then
                If ObjRs!ivapri = "S" Then
                    cbIvaPrimaR.Text = "Si"
                Else
                    cbIvaPrimaR.Text = "No"
                End If
            End If
            If IsDBNull(ObjRs!ggiva.Value) = False Then
                txtAQuantiG.Text = ObjRs!ggiva
            End If
            ' A non-null scontocassa ticks the cash-discount box and shows its percentage; null
            ' unticks it and clears the percentage.
            If IsDBNull(ObjRs!scontocassa.Value) = False Then
                chkScontoCassa.Checked = True
                txtPercScontoC.Text = ObjRs!scontocassa
            Else
                chkScontoCassa.Checked = False
                txtPercScontoC.Text = Nothing
            End If
        End If
        ObjRs.Close()
        ObjCn.Close()
    End Sub

End Class
