' Calculates sales commissions on an invoice for three recipients (the Az, Ag and Ag1 fields) and
' saves them with ADO. Each recipient has a percentage and an amount, and each is recomputed from
' the other. The base is either the net goods total or the taxable amount, depending on which
' option button is selected. cmdApplicaP writes the invoice, its detail row and a fattprovpag row.
' Button1 splits the three amounts into instalments on the ListBox1 due dates, and only then does
' cmdSalvaRateProvv become enabled to write those instalments into partite.
Imports ADODB

Public Class frmProvvigioniFat

    Private Sub frmProvvigioniFat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AggiungiEventoFocus(Me)
    End Sub

    Private Sub txtPercAz_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPercAz.KeyPress, txtImportoAz.KeyPress, txtImportoAg.KeyPress, txtImportoAg1.KeyPress, txtPercAg.KeyPress, txtPercAg1.KeyPress
        ' Replaces a typed dot with a comma, so decimal input in these six boxes always uses a
        ' comma as the decimal mark.
        If e.KeyChar = "."c Then
            e.KeyChar = ","c
        End If


    End Sub

    ''' <summary>
    ''' Derives each amount as base × percentage / 100; for example, a base of 1000 and a percentage
    ''' of 5 gives an amount of 50,00.
    ''' </summary>
    Private Sub txtPercAz_LostFocus(sender As Object, e As EventArgs) Handles txtPercAz.LostFocus, txtPercAg.LostFocus, txtPercAg1.LostFocus
        Dim supPercAz As Double = 0
        Dim supPercAg As Double = 0
        Dim supPercAg1 As Double = 0

        Dim supImportoAz As Double = 0
        Dim supImportoAg As Double = 0
        Dim supImportoAg1 As Double = 0

        Dim ImpV As Double = 0

        'CALCOLO LA % in ABS
        If option1.Checked = True Then
            ImpV = txtNettoMerce.Text
        End If

        If option2.Checked = True Then
            ImpV = txtImponibile.Text
        End If


        ' An empty box counts as 0; a negative entry is turned positive with Math.Abs before it is
        ' used.
        If txtPercAz.Text = "" Then
            supPercAz = 0
        Else
            supPercAz = Math.Abs(CDbl(txtPercAz.Text))
        End If

        If txtPercAg.Text = "" Then
            supPercAg = 0
        Else
            supPercAg = Math.Abs(CDbl(txtPercAg.Text))
        End If

        If txtPercAg1.Text = "" Then
            supPercAg1 = 0
        Else
            supPercAg1 = Math.Abs(CDbl(txtPercAg1.Text))
        End If


        ' Assigning the N2 string back to a Double rounds each amount to two decimals before it is
        ' shown.
        supImportoAz = Format(ImpV * supPercAz / 100, "N2")
        supImportoAg = Format(ImpV * supPercAg / 100, "N2")
        supImportoAg1 = Format(ImpV * supPercAg1 / 100, "N2")
        txtImportoAz.Text = Format(supImportoAz, "N2")
        txtImportoAg.Text = Format(supImportoAg, "N2")
        txtImportoAg1.Text = Format(supImportoAg1, "N2")
        txtPercAz.Text = Format(supPercAz, "N2")
        txtPercAg.Text = Format(supPercAg, "N2")
        txtPercAg1.Text = Format(supPercAg1, "N2")
        'riformatto e cancello la firma in Neg se presente
        txtPercAz.Text = Math.Abs(CDbl(Format(supPercAz, "N2")))
        txtPercAg.Text = Math.Abs(CDbl(Format(supPercAg, "N2")))
        txtPercAg1.Text = Math.Abs(CDbl(Format(supPercAg1, "N2")))

    End Sub

    ''' <summary>
    ''' Works the opposite way to the percentage handler: percentage = amount × 100 / base, so 50 on
    ''' a base of 1000 gives 5.
    ''' </summary>
    Private Sub txtImportoAz_LostFocus(sender As Object, e As EventArgs) Handles txtImportoAz.LostFocus, txtImportoAg.LostFocus, txtImportoAg1.LostFocus

        Dim supPercAz As Double = 0
        Dim supPercAg As Double = 0
        Dim supPercAg1 As Double = 0

        Dim supImportoAz As Double = 0
        Dim supImportoAg As Double = 0
        Dim supImportoAg1 As Double = 0

        Dim ImpV As Double = 0

        'CALCOLO LA % in ABS
        If option1.Checked = True And txtNettoMerce.Text <> "" Then
            ImpV = txtNettoMerce.Text
        End If

        If option2.Checked = True Then
            ImpV = txtImponibile.Text
        End If


        If txtImportoAz.Text = "" Then
            supImportoAz = 0
        Else
            supImportoAz = Math.Abs(CDbl(txtImportoAz.Text))
        End If

        If txtImportoAg.Text = "" Then
            supImportoAg = 0
        Else
            supImportoAg = Math.Abs(CDbl(txtImportoAg.Text))
        End If

        If txtImportoAg1.Text = "" Then
            supImportoAg1 = 0
        Else
            supImportoAg1 = Math.Abs(CDbl(txtImportoAg1.Text))
        End If


        ' The percentages are not rounded here; rounding happens only when they are formatted for
        ' display.
        supPercAz = supImportoAz * 100 / ImpV
        supPercAg = supImportoAg * 100 / ImpV
        supPercAg1 = supImportoAg1 * 100 / ImpV


        'Riformatto i campi percentuale, CANCELLO LA FIRMA SE PRESENTE (NEG)

        txtPercAz.Text = Math.Abs(CDbl(Format(supPercAz, "N2")))
        txtPercAg.Text = Math.Abs(CDbl(Format(supPercAg, "N2")))
        txtPercAg1.Text = Math.Abs(CDbl(Format(supPercAg1, "N2")))

    End Sub

    ''' <summary>
    ''' Resets only the six commission boxes to 0,00; the base amounts and option buttons are left
    ''' as they are.
    ''' </summary>
    Private Sub cmdAnnulla_Click(sender As Object, e As EventArgs) Handles cmdAnnulla.Click

        txtPercAz.Text = Format(0, "N2")
        txtPercAg.Text = Format(0, "N2")
        txtPercAg1.Text = Format(0, "N2")
        txtImportoAz.Text = Format(0, "N2")
        txtImportoAg.Text = Format(0, "N2")
        txtImportoAg1.Text = Format(0, "N2")
    End Sub

    Private Sub cmdChiudi_Click(sender As Object, e As EventArgs) Handles cmdChiudi.Click

        ' Hide keeps this form instance and its control values, so a later Show shows the same
        ' figures again.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Binds each value, in order, as a text input parameter of up to 255 characters, so the values
    ''' must be given in the same order as the ? placeholders in sql.
    ''' </summary>
    Private Function ComandoSQL(ByVal conn As ADODB.Connection, ByVal sql As String, ByVal ParamArray valori() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = conn
        cmd.CommandType = CommandTypeEnum.adCmdText
        cmd.CommandText = sql
        For Each valore As Object In valori
            cmd.Parameters.Append(cmd.CreateParameter(, DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, valore))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Runs three read-modify-write steps on one connection; the Finally block closes that
    ''' connection even when a step throws.
    ''' </summary>
    Private Sub cmdApplicaP_Click(sender As Object, e As EventArgs) Handles cmdApplicaP.Click
        'INSERISCO LE PROVVIGIONI NELLA TABELLA "FATTURE"

        Dim sSQL As String = Nothing
        Dim adoCOM As New ADODB.Connection
        Dim adoRS As New ADODB.Recordset
        Dim impFatt As Double = 0

        adoCOM.ConnectionString = strConn
        adoCOM.Open()
        Try

        '1-UPDATE TOTALEMERCE in FATTURE!!!!!!!!

        sSQL = "select * from fatture where idfat=?"
        ' Only the recordset's current row, the first match, is changed; if there is no match,
        ' AddNew creates a row instead.
        adoRS.Open(ComandoSQL(adoCOM, sSQL, txtIDFatt.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If adoRS.EOF = True Then adoRS.AddNew()

        ' When the taxable-amount option is selected, the invoice's goods total is stored as 0
        ' rather than the taxable amount.
        If option1.Checked = True Then
            adoRS.Fields("f_totalemerce").Value = txtNettoMerce.Text
        Else
            adoRS.Fields("f_totalemerce").Value = 0
        End If
        adoRS.UpdateBatch()
        adoRS.Close()

        '2-UPDATE DETTFATTURE
        sSQL = "select * from dettfatture where idfat=?"
        ' As in step 1, only the first detail row of the invoice receives the percentages.
        adoRS.Open(ComandoSQL(adoCOM, sSQL, txtIDFatt.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If adoRS.EOF = True Then adoRS.AddNew()

        If txtPercAz.Text <> "" Then
            adoRS.Fields("df_PercAz").Value = txtPercAz.Text
        Else
            adoRS.Fields("df_PercAz").Value = 0
        End If

        If txtPercAg.Text <> "" Then
            adoRS.Fields("df_PercAg").Value = txtPercAg.Text
        Else
            adoRS.Fields("df_PercAg").Value = 0
        End If

        If txtPercAg1.Text <> "" Then
            adoRS.Fields("df_PercAg1").Value = txtPercAg1.Text
        Else
            adoRS.Fields("df_PercAg1").Value = 0
        End If

        adoRS.UpdateBatch()
        adoRS.Close()

        '3-INSERIMENTO in FATTPROVPAG
        sSQL = "SELECT * FROM fattprovpag WHERE numfat= ? AND tipo = ? AND datafat = ? AND codman = ? "

        ' Looks up the row by invoice number, type, date and code, so running this again updates
        ' that row instead of adding a second one.
        adoRS.Open(ComandoSQL(adoCOM, sSQL, NumFat.Text, TextBox2.Text, DateMySql(DataFat.Text), TextBox1.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If adoRS.EOF = True Then adoRS.AddNew()
        If option1.Checked = True Then
            impFatt = txtNettoMerce.Text
        Else
            impFatt = txtImponibile.Text
        End If
        adoRS.Fields("NumFat").Value = NumFat.Text
        adoRS.Fields("tipo").Value = Trim(TextBox2.Text)
        adoRS.Fields("datafat").Value = DataFat.Text
        adoRS.Fields("CodMan").Value = TextBox1.Text
        adoRS.Fields("codage").Value = TextBox6.Text
        adoRS.Fields("codcli").Value = TextBox5.Text
        adoRS.Fields("idpagam").Value = TextBox7.Text
        ' Type FA keeps a positive total; any other type stores it negated, so a base of 1000
        ' becomes -1000.
        If Trim(TextBox2.Text) = "FA" Then
            adoRS.Fields("totimp").Value = Math.Abs(impFatt)
        Else
            adoRS.Fields("totimp").Value = Math.Abs(impFatt) * -1
        End If
        adoRS.Fields("mediaAz").Value = txtPercAz.Text
        adoRS.Fields("mediaAg").Value = txtPercAg.Text
        adoRS.Fields("mediaAg1").Value = txtPercAg1.Text
        adoRS.Fields("impAz").Value = txtImportoAz.Text
        adoRS.Fields("impAg").Value = txtImportoAg.Text
        adoRS.Fields("impAg1").Value = txtImportoAg1.Text

        adoRS.UpdateBatch()
        adoRS.Close()

        ' Both this form and frmFattureM are closed before the Finally block runs.
        MsgBox("OK - Provvigioni inserite con successo.", MsgBoxStyle.Information, Nothing)
        Me.Close()
        frmFattureM.Close()
        Finally
            adoCOM.Close()
        End Try
    End Sub

    Public Sub AggRiga_FattProvPag(ByVal NumFat As String, ByVal CodMan As String, ByVal tipodoc As String, ByVal Anno As String, ByVal DataFattura As Date, ByVal TotaleFattura As Double, ByVal IDAge As String, ByVal IDCli As String, ByVal idPag As String, ByVal percAz As Double, ByVal percAg As Double, ByVal percAg1 As Double, ByVal impaz As Double, ByVal impag As Double, ByVal impag1 As Double)

    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        ' Switches between the compact height (263) and the expanded height (503); any other
        ' height goes back to the compact one.
        If Me.Height = 263 Then
            Me.Height = 503
        Else
            Me.Height = 263
        End If
    End Sub

    Private Sub txtNettoMerce_LostFocus(sender As Object, e As EventArgs) Handles txtNettoMerce.LostFocus
        ' An empty box is formatted as 0,00, because valore starts at 0.
        Dim valore As Double
        If txtNettoMerce.Text <> "" Then
            valore = CDbl(txtNettoMerce.Text)
        End If
        txtNettoMerce.Text = Format(valore, "N2")
    End Sub

    ''' <summary>
    ''' Each change to the taxable amount rewrites the net goods box with that value formatted to
    ''' two decimals.
    ''' </summary>
    Private Sub txtImponibile_TextChanged(sender As Object, e As EventArgs) Handles txtImponibile.TextChanged
        Dim valore As Double
        If txtImponibile.Text <> "" Then
            valore = CDbl(txtImponibile.Text)
        End If

        txtNettoMerce.Text = Format(valore, "N2")

    End Sub

    ''' <summary>
    ''' Fills ListaProv with one row per instalment: column 0 is fixed at "0", then the due date,
    ''' then each of the three amounts divided by nRate.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        'Calcolo le rate Provvigioni
        'Calcolo importi e percentuali

        Dim nRate As Integer
        Dim prima As Integer

        ' txtNumR must hold an integer, and ListBox1 needs at least that many due dates; they are
        ' read by selecting indices 0 to nRate-1 in turn.
        nRate = CInt(txtNumR.Text)
        Dim impV As Double = 0

        If option1.Checked = True Then
            impV = CDbl(txtImponibile.Text)
        Else
            impV = CDbl(txtNettoMerce.Text)
        End If

        ''NELLA GRIGLIA RATEPROVV ho gia inserito le scadenze, ora devo calcolare le provvigioni
        ListaProv.Rows.Clear()
        For prima = 1 To nRate
            ListBox1.SelectedIndex = prima - 1
            Dim datascad As String = ListBox1.Text

            ' Each instalment is rounded on its own, so 100 over 3 instalments gives 33,33 three
            ' times, a total of 99,99.
            Dim suppImportoAz As Double = CDbl(txtImportoAz.Text) / nRate
            Dim suppImportoAg As Double = CDbl(txtImportoAg.Text) / nRate
            Dim suppImportoAg1 As Double = CDbl(txtImportoAg1.Text) / nRate


            ListaProv.Rows.Insert(ListaProv.RowCount, New String() {CStr(0), datascad, Format(suppImportoAz, "N2"), Format(suppImportoAg, "N2"), Format(suppImportoAg1, "N2")})


        Next
        ' Saving becomes possible only after the grid has been built here.
        cmdSalvaRateProvv.Enabled = True
        cmdSalvaRateProvv.Focus()
    End Sub

    ''' <summary>
    ''' First writes the full commission totals to the partite row whose attivo is 'P', then writes
    ''' each grid instalment to the row with the matching due date.
    ''' </summary>
    Private Sub cmdSalvaRateProvv_Click(sender As Object, e As EventArgs) Handles cmdSalvaRateProvv.Click
        Dim sSQL As String = Nothing
        Dim adoCOM As New ADODB.Connection
        Dim adoRS As New ADODB.Recordset

        adoCOM.ConnectionString = strConn
        adoCOM.Open()
        Try

        sSQL = "select * from partite where attivo= 'P' and codman= ? and numfat = ? and datafat=? and tipodoc=?"
        ' Only the first matching row is updated, because the recordset is never advanced.
        adoRS.Open(ComandoSQL(adoCOM, sSQL, TextBox1.Text, NumFat.Text, DateMySql(DataFat.Text), TextBox2.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


        adoRS.Fields("impprovaz").Value = txtImportoAz.Text
        adoRS.Fields("impprovag").Value = txtImportoAg.Text
        adoRS.Fields("impprovsu").Value = txtImportoAg1.Text

        adoRS.UpdateBatch()
        adoRS.Close()

        For riga = 0 To ListaProv.RowCount - 1
            ' Matches on the due date in grid column 1, converted with DateMySql the same way as
            ' the invoice date.
            sSQL = "select * from partite where  datasca=? and codman= ? and numfat = ? and datafat=? and tipodoc=?"
            adoRS.Open(ComandoSQL(adoCOM, sSQL, DateMySql(ListaProv.Rows(riga).Cells(1).Value.ToString), TextBox1.Text, NumFat.Text, DateMySql(DataFat.Text), TextBox2.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            ' Grid columns 2, 3 and 4 hold the instalment amounts as N2 text, and they are stored
            ' in the same three fields as the totals above.
            adoRS.Fields("impprovaz").Value = ListaProv.Rows(riga).Cells(2).Value
            adoRS.Fields("impprovag").Value = ListaProv.Rows(riga).Cells(3).Value
            adoRS.Fields("impprovsu").Value = ListaProv.Rows(riga).Cells(4).Value

            adoRS.UpdateBatch()
            adoRS.Close()
        Next

        MsgBox("OK partitario provvigionale aggiornato.", MsgBoxStyle.Exclamation, Nothing)
        Finally
            adoCOM.Close()
        End Try

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Ends the whole application, not just this form.
        Application.[Exit]()
    End Sub

    Private Sub txtPercAz_TextChanged(sender As Object, e As EventArgs) Handles txtPercAz.TextChanged

    End Sub
End Class
