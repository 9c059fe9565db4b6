' Recomputes the invoice footer totals shown on the form and appends ledger rows for an invoice to
' the partite table. Each CalcolaTotaliOrdine variant reads transport, expenses, their VAT rates
' and the discount from text boxes, setting empty ones to 0. It adds the VAT on expenses and
' transport to the VAT total, writes two-decimal strings back where its branch allows, and then
' enables the discount and save buttons. Only the first variant rebuilds goods totals from the
' dettfatture lines; the others start from totals already displayed. The AggPart methods each open
' their own connection and add rows with AddNew and UpdateBatch: either a single row for the whole
' amount, or one row per instalment taken from the Lista grid, with the sign and the attivo and
' pagato flags chosen by document type.
Imports ADODB
Imports MelneNix.Module1
Partial Public Class frmFattureM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does its work only when FormAttivo is "Fatture" or "FattureM". With txtSconto empty it sums
    ''' the invoice lines. Example: lines at net 10 qty 3 VAT 22 and net 5 qty 2 VAT 10 give taxable
    ''' 40, quantity 5 and VAT 6.60 + 1.00 = 7.60. Otherwise it takes the totals the boxes already
    ''' show.
    ''' </summary>
    Public Sub CalcolaTotaliOrdine()
        Dim Cn As New ADODB.Connection
        Dim RsDett As New ADODB.Recordset
        Dim sqld As String

        Cn.ConnectionString = strConn
        Cn.Open()
        Try

        ' Empty boxes become 0 so the CDbl calls below do not throw on an empty string; text that
        ' is not a number still makes CDbl throw.
        If txtTotTrasporto.Text = "" Then txtTotTrasporto.Text = 0
        If txtIvaTrasp.Text = "" Then txtIvaTrasp.Text = 0
        If txtTotSpese.Text = "" Then txtTotSpese.Text = 0
        If txtIvaSpese.Text = "" Then txtIvaSpese.Text = 0
        If txtTotSconto.Text = "" Then txtTotSconto.Text = 0

        Dim ImponibileScrTot As Double = 0
        Dim TotaleNr As Double = 0
        Dim TotaleIva As Double = 0
        Dim TotaleTrasporto As Double = CDbl(txtTotTrasporto.Text)
        Dim PercIVATrasp As Double = CDbl(txtIvaTrasp.Text)
        Dim TotTrasp As Double = 0
        Dim TotaleSpese As Double = CDbl(txtTotSpese.Text)
        Dim IvaSpese As Double = CDbl(txtIvaSpese.Text)
        Dim TotSpese As Double = 0
        Dim ImpScontato As Double = 0
        Dim TotaleSconto As Double = CDbl(txtTotSconto.Text)

        ' Lets pending window messages run before the query starts.
        Application.DoEvents()

        If FormAttivo = "Fatture" Or FormAttivo = "FattureM" Then
            ' The ? placeholder is filled from txtNumOrd.Text, passed as a wide string of up to
            ' 255 characters, so only lines of the current invoice are read.
            sqld = "SELECT df_prznetto AS tot1, df_nr AS tot2, df_perciva AS tot3, df_przlistino AS tot9 FROM dettfatture WHERE idfat = ?"

            Dim CmdDett As New ADODB.Command
            CmdDett.ActiveConnection = Cn
            CmdDett.CommandText = sqld
            CmdDett.Parameters.Append(CmdDett.CreateParameter("idfat", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, txtNumOrd.Text))

            RsDett.Open(CmdDett, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If txtSconto.Text = "" Then
                While RsDett.EOF = False
                    ' A line with a null net price is skipped completely, so its quantity and VAT
                    ' are not counted either.
                    If IsDBNull(RsDett(0).Value) = False Then
                        ImponibileScrTot = ImponibileScrTot + (RsDett(0).Value * RsDett(1).Value)
                        TotaleNr = TotaleNr + RsDett(1).Value
                        TotaleIva = TotaleIva + ((RsDett(0).Value * RsDett(1).Value * RsDett(2).Value) / 100)
                    End If
                    RsDett.MoveNext()
                End While
                ' Net goods value is the line total plus the discount box value as it stands,
                ' added and not subtracted, and taken before transport and expenses. Example: 40
                ' with a discount value of -4 gives 36.
                ImpScontato = ImponibileScrTot + TotaleSconto
                ' Taxable includes transport and expenses. Example: goods 40, transport 20 and
                ' expenses 50 give 110.
                ImponibileScrTot = ImponibileScrTot + TotaleTrasporto + TotaleSpese
            Else
                ' When txtSconto holds text, the query is opened but its rows are not read; the
                ' three totals come from the boxes and must hold numbers.
                ImponibileScrTot = CDbl(txtTotImponibile.Text)
                TotaleIva = CDbl(txtTotIva.Text)
                ImpScontato = CDbl(txtNettoMerce.Text)
            End If

            ' VAT for expenses and transport comes from one formula. A positive expenses VAT rate
            ' charges the expenses and the transport, each at its own rate. Example: expenses 50
            ' and transport 20, both at 22, give 15.40. Otherwise the transport rate applies to
            ' transport. Example: transport 20 at 22 with an expenses rate of 0 gives 4.40.
            If IvaSpese > 0 Then
                TotSpese = (IvaSpese * TotaleSpese + TotaleTrasporto * PercIVATrasp) / 100
            Else
                ' A negative expenses rate is added to the transport rate. Example: transport 20
                ' at 22 with an expenses rate of -2 gives 20 * 20 / 100 = 4.00.
                TotSpese = (TotaleTrasporto * (PercIVATrasp + IvaSpese)) / 100
            End If
            ' Rounds to two decimals by formatting and parsing back, so the VAT added below
            ' matches what is displayed.
            TotSpese = CDbl(Format(TotSpese, "N2"))

            txtTotNr.Text = TotaleNr

            ' Example: line VAT 7.60 plus 15.40 on expenses and transport gives 23.00.
            TotaleIva = TotaleIva + TotSpese

            txtTotImponibile.Text = Format(ImponibileScrTot, "N2")
            txtTotIva.Text = Format(TotaleIva, "N2")
            ' The grand total is taxable plus VAT. Example: 110 + 23.00 gives 133.00.
            txtTotTotale.Text = Format(ImponibileScrTot + TotaleIva, "N2")
            txtNettoMerce.Text = Format(ImpScontato, "N2")
            ' Rewrites the inputs in N2 form, so "20" shows as "20.00".
            txtTotTrasporto.Text = Format(TotaleTrasporto, "N2")
            txtTotSpese.Text = Format(TotaleSpese, "N2")

            ' Closed here on the normal path; the Finally below also closes the connection when
            ' FormAttivo did not match or an exception left it open.
            RsDett.Close()
            Cn.Close()
        End If
        Finally
            If Cn.State <> ObjectStateEnum.adStateClosed Then Cn.Close()
        End Try

        ' Reached only when no exception escapes the Try, whether or not the totals were
        ' recomputed.
        cmdApplicaSconto.Enabled = True
        cmdSalvaOrdine.Enabled = True

    End Sub
    ''' <summary>
    ''' Uses dettfatture only to check that the invoice has at least one line; when it has none,
    ''' only the buttons change. Otherwise it starts from the displayed totals. With a positive
    ''' expenses rate, only the expenses are taxed here and transport VAT is not added.
    ''' </summary>
    Public Sub CalcolaTotaliOrdine1()
        Dim Cn As New ADODB.Connection
        Dim RsDett As New ADODB.Recordset
        Dim sqld As String

        Cn.ConnectionString = strConn
        Cn.Open()

        If txtTotTrasporto.Text = "" Then txtTotTrasporto.Text = 0
        If txtIvaTrasp.Text = "" Then txtIvaTrasp.Text = 0
        If txtTotSpese.Text = "" Then txtTotSpese.Text = 0
        If txtIvaSpese.Text = "" Then txtIvaSpese.Text = 0
        If txtTotSconto.Text = "" Then txtTotSconto.Text = 0

        Dim ImponibileScrTot As Double = 0
        Dim TotaleNr As Double = 0
        Dim TotaleIva As Double = 0
        Dim TotaleTrasporto As Double = CDbl(txtTotTrasporto.Text)
        Dim PercIVATrasp As Double = CDbl(txtIvaTrasp.Text)
        Dim TotTrasp As Double = 0
        Dim TotaleSpese As Double = CDbl(txtTotSpese.Text)
        Dim IvaSpese As Double = CDbl(txtIvaSpese.Text)
        Dim TotSpese As Double = 0
        Dim ImpScontato As Double = 0
        Dim TotaleSconto As Double = CDbl(txtTotSconto.Text)

        Application.DoEvents()

        sqld = "SELECT df_prznetto AS tot1, df_nr AS tot2, df_perciva AS tot3, df_przlistino AS tot9 from dettfatture WHERE idfat = ?"
        Dim CmdDett As New ADODB.Command
        CmdDett.ActiveConnection = Cn
        CmdDett.CommandText = sqld
        CmdDett.Parameters.Append(CmdDett.CreateParameter("idfat", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, txtNumOrd.Text))
        RsDett.Open(CmdDett, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' EOF right after opening means the query returned no detail rows.
        If RsDett.EOF Then

        Else
            ' These boxes are not given a default, so each must already hold a number or CDbl
            ' throws.
            ImponibileScrTot = CDbl(txtTotImponibile.Text)
            TotaleIva = CDbl(txtTotIva.Text)
            ImpScontato = CDbl(txtNettoMerce.Text)

            If IvaSpese > 0 Then
                ' Example: expenses 50 at 22 give 11.00, so a VAT of 7.60 becomes 18.60.
                TotSpese = IvaSpese * TotaleSpese / 100
            Else
                TotSpese = (TotaleTrasporto * (PercIVATrasp + IvaSpese)) / 100
            End If
            TotSpese = CDbl(Format(TotSpese, "N2"))

            ' TotaleNr is never summed in this method, so the quantity box is set to 0.
            txtTotNr.Text = TotaleNr
            TotaleIva = TotaleIva + TotSpese
            ' Only expenses are added to taxable, not transport. Example: 40 + 50 gives 90, and
            ' the total becomes 90 + 18.60 = 108.60.
            ImponibileScrTot = ImponibileScrTot + TotaleSpese

            txtTotImponibile.Text = Format(ImponibileScrTot, "N2")
            txtTotIva.Text = Format(TotaleIva, "N2")
            txtTotTotale.Text = Format(ImponibileScrTot + TotaleIva, "N2")
            txtNettoMerce.Text = Format(ImpScontato, "N2")
            txtTotTrasporto.Text = Format(TotaleTrasporto, "N2")
            txtTotSpese.Text = Format(TotaleSpese, "N2")

        End If

        RsDett.Close()
        Cn.Close()

        cmdApplicaSconto.Enabled = True
        cmdSalvaOrdine.Enabled = True

    End Sub
    ''' <summary>
    ''' Performs the same arithmetic as the populated branch of CalcolaTotaliOrdine1 without any
    ''' database access. Empty total boxes count as 0 instead of throwing.
    ''' </summary>
    Public Sub CalcolaTotaliOrdine2()

        If txtTotTrasporto.Text = "" Then txtTotTrasporto.Text = 0
        If txtIvaTrasp.Text = "" Then txtIvaTrasp.Text = 0
        If txtTotSpese.Text = "" Then txtTotSpese.Text = 0
        If txtIvaSpese.Text = "" Then txtIvaSpese.Text = 0
        If txtTotSconto.Text = "" Then txtTotSconto.Text = 0

        Dim ImponibileScrTot As Double = 0
        Dim TotaleNr As Double = 0
        Dim TotaleIva As Double = 0
        Dim TotaleTrasporto As Double = CDbl(txtTotTrasporto.Text)
        Dim PercIVATrasp As Double = CDbl(txtIvaTrasp.Text)
        Dim TotTrasp As Double = 0
        Dim TotaleSpese As Double = CDbl(txtTotSpese.Text)
        Dim IvaSpese As Double = CDbl(txtIvaSpese.Text)
        Dim TotSpese As Double = 0
        Dim ImpScontato As Double = 0
        Dim TotaleSconto As Double = CDbl(txtTotSconto.Text)

        ' Each box is read only when it has text, so a fresh form starts from 0 instead of failing
        ' in CDbl.
        If txtTotImponibile.Text <> "" Then ImponibileScrTot = CDbl(txtTotImponibile.Text)
        If txtTotIva.Text <> "" Then TotaleIva = CDbl(txtTotIva.Text)
        If txtNettoMerce.Text <> "" Then ImpScontato = CDbl(txtNettoMerce.Text)

        If IvaSpese > 0 Then
            TotSpese = IvaSpese * TotaleSpese / 100
        Else
            TotSpese = (TotaleTrasporto * (PercIVATrasp + IvaSpese)) / 100
        End If
        TotSpese = CDbl(Format(TotSpese, "N2"))

        txtTotNr.Text = TotaleNr
        TotaleIva = TotaleIva + TotSpese
        ' The result is written back to txtTotImponibile, so every call adds the expenses again.
        ' Example: two calls with expenses 50 raise 40 to 140.
        ImponibileScrTot = ImponibileScrTot + TotaleSpese

        txtTotImponibile.Text = Format(ImponibileScrTot, "N2")
        txtTotIva.Text = Format(TotaleIva, "N2")
        txtTotTotale.Text = Format(ImponibileScrTot + TotaleIva, "N2")
        txtNettoMerce.Text = Format(ImpScontato, "N2")
        txtTotTrasporto.Text = Format(TotaleTrasporto, "N2")
        txtTotSpese.Text = Format(TotaleSpese, "N2")

        cmdApplicaSconto.Enabled = True
        cmdSalvaOrdine.Enabled = True

    End Sub
    ''' <summary>
    ''' Computes the expense VAT like CalcolaTotaliOrdine2, then asks the user whether to apply it.
    ''' The total boxes change only on Yes.
    ''' </summary>
    Public Sub CalcolaTotaliOrdine3()

        If txtTotTrasporto.Text = "" Then txtTotTrasporto.Text = 0
        If txtIvaTrasp.Text = "" Then txtIvaTrasp.Text = 0
        If txtTotSpese.Text = "" Then txtTotSpese.Text = 0
        If txtIvaSpese.Text = "" Then txtIvaSpese.Text = 0
        If txtTotSconto.Text = "" Then txtTotSconto.Text = 0

        Dim Applica As Integer = 0

        Dim ImponibileScrTot As Double = 0
        Dim TotaleNr As Double = 0
        Dim TotaleIva As Double = 0
        Dim TotaleTrasporto As Double = CDbl(txtTotTrasporto.Text)
        Dim PercIVATrasp As Double = CDbl(txtIvaTrasp.Text)
        Dim TotTrasp As Double = 0
        Dim TotaleSpese As Double = CDbl(txtTotSpese.Text)
        Dim IvaSpese As Double = CDbl(txtIvaSpese.Text)
        Dim TotSpese As Double = 0
        Dim ImpScontato As Double = 0
        Dim TotaleSconto As Double = CDbl(txtTotSconto.Text)

        Application.DoEvents()

        ' No default is applied to these three boxes, so each must hold a number.
        ImponibileScrTot = CDbl(txtTotImponibile.Text)
        TotaleIva = CDbl(txtTotIva.Text)
        ImpScontato = CDbl(txtNettoMerce.Text)

        If IvaSpese > 0 Then
            TotSpese = IvaSpese * TotaleSpese / 100
        Else
            TotSpese = (TotaleTrasporto * (PercIVATrasp + IvaSpese)) / 100
        End If
        TotSpese = CDbl(Format(TotSpese, "N2"))

        ' Set to 0 on every call, even when the user later answers No.
        txtTotNr.Text = TotaleNr

        TotaleIva = TotaleIva + TotSpese

        Dim MsgRis As MsgBoxResult

        ' The prompt asks whether the expense should be added to taxable and total. On No, the VAT
        ' computed above is discarded.
        MsgRis = MsgBox("ATTENZIONE !!! - La spesa la vuoi sommare all'imponibile e al totale ?", vbQuestion + vbYesNo)
        If MsgRis = vbYes Then
            ' Example: taxable 40, VAT 7.60 and expenses 50 at 22 give taxable 90.00, VAT 18.60
            ' and total 40 + 18.60 + 50 = 108.60.
            txtTotImponibile.Text = Format(ImponibileScrTot + TotaleSpese, "N2")
            txtTotIva.Text = Format(TotaleIva, "N2")
            txtTotTotale.Text = Format(ImponibileScrTot + TotaleIva + TotaleSpese, "N2")
            txtNettoMerce.Text = Format(ImpScontato, "N2")
            txtTotTrasporto.Text = Format(TotaleTrasporto, "N2")
            txtTotSpese.Text = Format(TotaleSpese, "N2")
        End If

        cmdApplicaSconto.Enabled = True
        cmdSalvaOrdine.Enabled = True

    End Sub
    ''' <summary>
    ''' Inserts exactly one partite row for the whole invoice, with its due date equal to the
    ''' invoice date and pagato set to S. NCP is stored as NC, but the description and the FA and NC
    ''' tests use the tipodoc passed in.
    ''' </summary>
    Public Sub AggPart_PrimaRiga(ByVal NumFat As String, ByVal CodMan As String, ByVal tipodoc As String, ByVal Anno As String, ByVal DataFattura As Date, ByVal TotaleFattura As Double, _
                                 ByVal IDAge As String, ByVal IDCli As String, ByVal idPag As String, ByVal TipoPagamento As String)
        '----------------------------------------------------------------------------------------
        'AGGIORNO IN PARTITE TUTTE LE RIGHE
        '----------------------------------------------------------------------------------------
        Dim cmd As String = Nothing
        Dim Cn As New ADODB.Connection
        Dim RecLetture As New Recordset
        Dim RsDett As New Recordset

        Cn.ConnectionString = strConn
        Cn.Open()

        ' The query serves only as the target for AddNew; no existing row is read.
        cmd = "select * from partite"
        RecLetture.Open(cmd, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        RecLetture.AddNew()

        RecLetture.Fields("NumFat").Value = NumFat
        RecLetture.Fields("CodMan").Value = CodMan
        If tipodoc = "NCP" Then
            RecLetture.Fields("tipodoc").Value = "NC"
        Else
            RecLetture.Fields("tipodoc").Value = Trim(tipodoc)
        End If
        RecLetture.Fields("numfat").Value = NumFat
        RecLetture.Fields("anno").Value = Anno
        RecLetture.Fields("datafat").Value = DataFattura
        RecLetture.Fields("codage").Value = IDAge
        RecLetture.Fields("codcli").Value = IDCli
        RecLetture.Fields("codpag").Value = idPag
        RecLetture.Fields("datasca").Value = DataFattura
        ' Example: tipodoc FA, NumFat 12 and TipoPagamento RB give "FA n. 12 del " followed by the
        ' date text and " (RB) ".
        RecLetture.Fields("descrizione").Value = tipodoc & " n. " & NumFat & " del " & DataFattura & " (" & TipoPagamento & ") "
        If Trim(tipodoc) = "FA" Then
            ' Math.Abs makes the sign depend on the type, not on the total. Example: a total of
            ' -100 is stored as 100 for FA and as -100 for any other type.
            RecLetture.Fields("importo").Value = Math.Abs(TotaleFattura)
            RecLetture.Fields("attivo").Value = "P"
        Else
            RecLetture.Fields("importo").Value = Math.Abs(TotaleFattura) * -1
            ' Only a trimmed "NC" sets attivo here, so NCP and types other than FA leave attivo
            ' unset.
            If Trim(tipodoc) = "NC" Then
                RecLetture.Fields("attivo").Value = "A"
            End If
        End If
        RecLetture.Fields("pagato").Value = "S"
        RecLetture.Fields("impprovaz").Value = 0
        RecLetture.Fields("impprovag").Value = 0
        RecLetture.Fields("impprovsu").Value = 0

        ' Writes the added row to the table.
        RecLetture.UpdateBatch()
        RecLetture.Close()
        Cn.Close()

    End Sub
    ''' <summary>
    ''' Adds one row per instalment for i from 0 to Numrate - 1, reading the amount from Lista
    ''' column 1 and the due date from column 2 of row i. Numrate 0 adds nothing, and a Numrate
    ''' above the grid's row count makes Item throw. The attivo flags here are the reverse of
    ''' AggPart_PrimaRiga: FA gets A and NC gets P.
    ''' </summary>
    Public Sub AggPart_SuccRiga(ByVal NumFat As String, ByVal CodMan As String, ByVal tipodoc As String, ByVal Numrate As Integer, ByVal Anno As String, ByVal DataFattura As Date, ByVal TotaleFattura As Double, _
                                ByVal IDAge As String, ByVal IDCli As String, ByVal idPag As String, ByVal TipoPagamento As String)
        '----------------------------------------------------------------------------------------
        'AGGIORNO IN PARTITE TUTTE LE RIGHE
        '----------------------------------------------------------------------------------------
        Dim cmd As String = Nothing
        Dim Cn As New ADODB.Connection
        Dim RecLetture As New Recordset
        Dim RsDett As New Recordset

        Cn.ConnectionString = strConn
        Cn.Open()

        cmd = "select * from partite"
        RecLetture.Open(cmd, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        For i As Integer = 0 To Numrate - 1
            RecLetture.AddNew()
            If tipodoc = "NCP" Then
                RecLetture.Fields("tipodoc").Value = "NC"
            Else
                RecLetture.Fields("tipodoc").Value = Trim(tipodoc)
            End If
            RecLetture.Fields("numfat").Value = NumFat
            RecLetture.Fields("codman").Value = CodMan
            RecLetture.Fields("anno").Value = Anno
            RecLetture.Fields("datafat").Value = DataFattura
            ' The grid cell is passed as a string, so the provider must convert it to the field's
            ' type.
            RecLetture.Fields("datasca").Value = Lista.Item(2, i).Value.ToString
            RecLetture.Fields("codage").Value = IDAge
            RecLetture.Fields("codcli").Value = IDCli
            RecLetture.Fields("codpag").Value = idPag
            RecLetture.Fields("descrizione").Value = "Pag. Rata " & tipodoc & " n. " & NumFat & " del " & DataFattura & " (" & TipoPagamento & ")"
            If Trim(tipodoc) = "FA" Then
                ' For FA the grid amount is stored with its own sign; every other type is forced
                ' negative below.
                RecLetture.Fields("importo").Value = Lista.Item(1, i).Value.ToString
                RecLetture.Fields("attivo").Value = "A"
            Else
                RecLetture.Fields("importo").Value = Math.Abs(CDbl(Lista.Item(1, i).Value.ToString)) * -1
                If Trim(tipodoc) = "NC" Then
                    RecLetture.Fields("attivo").Value = "P"
                End If
            End If
            RecLetture.Fields("pagato").Value = "S"
            RecLetture.Fields("impprovaz").Value = 0
            RecLetture.Fields("impprovag").Value = 0
            RecLetture.Fields("impprovsu").Value = 0

            ' Inside the loop, each instalment is written as soon as it is filled.
            RecLetture.UpdateBatch()
        Next

        RecLetture.Close()
        Cn.Close()

    End Sub
    ''' <summary>
    ''' Adds one row per instalment from Lista, like AggPart_SuccRiga, with different flags. FA, ND
    ''' and FS get attivo P, while NC and NCP get A. Pagato is set to N only for FA, NC and ND.
    ''' </summary>
    Public Sub AggPart_ConPareggiatoNo(ByVal NumFat As String, ByVal CodMan As String, ByVal tipodoc As String, ByVal Anno As String, ByVal Numrate As Integer, ByVal TotFatt As Double, _
                                       ByVal DataFattura As Date, ByVal IDAge As String, ByVal IDCli As String, ByVal idPag As String, ByVal TipoPagamento As String)
        Dim cmd As String = Nothing
        Dim Cn As New ADODB.Connection
        Dim RecLetture As New Recordset
        Dim RsDett As New Recordset

        Cn.ConnectionString = strConn
        Cn.Open()

        cmd = "select * from partite"
        RecLetture.Open(cmd, Cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        For i As Integer = 0 To Numrate - 1
            RecLetture.AddNew()
            If tipodoc = "NCP" Then
                RecLetture.Fields("tipodoc").Value = "NC"
            Else
                RecLetture.Fields("tipodoc").Value = Trim(tipodoc)
            End If
            RecLetture.Fields("numfat").Value = NumFat
            RecLetture.Fields("CodMan").Value = CodMan
            ' The year is taken from DataFattura; the Anno argument is not read.
            RecLetture.Fields("Anno").Value = Year(DataFattura)
            RecLetture.Fields("DataFat").Value = DataFattura
            RecLetture.Fields("codage").Value = IDAge
            RecLetture.Fields("CodCli").Value = IDCli
            RecLetture.Fields("codpag").Value = idPag
            RecLetture.Fields("DataSca").Value = Lista.Item(2, i).Value.ToString

            If Trim(tipodoc) = "FA" Then
                RecLetture.Fields("Attivo").Value = "P"
            End If
            If Trim(tipodoc) = "NC" Then
                RecLetture.Fields("Attivo").Value = "A"
            End If
            If Trim(tipodoc) = "NCP" Then
                RecLetture.Fields("Attivo").Value = "A"
            End If
            If Trim(tipodoc) = "ND" Then
                RecLetture.Fields("Attivo").Value = "P"
            End If
            If Trim(tipodoc) = "FS" Then
                RecLetture.Fields("Attivo").Value = "P"
            End If

            RecLetture.Fields("Descrizione").Value = Trim(tipodoc) & " n. " & NumFat & " del " & DataFattura & " (" & TipoPagamento & ")"
            ' Tests the stored type, so NCP, already mapped to NC, is also forced negative; other
            ' types keep the grid's sign.
            If RecLetture.Fields("tipodoc").Value = "NC" Then
                RecLetture.Fields("importo").Value = Math.Abs(CDbl(Lista.Item(1, i).Value.ToString)) * -1
            Else
                RecLetture.Fields("importo").Value = Lista.Item(1, i).Value.ToString
            End If

            If Trim(tipodoc) = "FA" Then
                RecLetture.Fields("Pagato").Value = "N"
            End If
            If Trim(tipodoc) = "NC" Then
                RecLetture.Fields("Pagato").Value = "N"
            End If
            If Trim(tipodoc) = "ND" Then
                RecLetture.Fields("Pagato").Value = "N"
            End If
            RecLetture.Fields("impprovaz").Value = 0
            RecLetture.Fields("impprovag").Value = 0
            RecLetture.Fields("impprovsu").Value = 0
            RecLetture.UpdateBatch()

        Next

        RecLetture.Close()
        ' The recordset is closed before its variable is released.
        RecLetture = Nothing
        Cn.Close()

    End Sub
End Class
