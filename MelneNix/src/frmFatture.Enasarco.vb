' Handles commission-invoice lines and their Enasarco contribution over ADODB, passing values as
' positional parameters. Rates and the annual Enasarco ceiling are read by year from the
' configurazione table into a side panel (GroupBox8) and into the working fields txtPIva, txtPRit,
' txtPRitS and txtPEna. Button2 copies the panel values into the working fields and the ceiling
' into Label18. cmdIns_Click reads those fields and caps the line's Enasarco against the ceiling
' and the amount already used in txtValEnasarco. It then creates the invoice header if needed,
' writes the detail row, refreshes the grid and rewrites the header totals. Each method that
' queries opens its own connection from strConn.
Imports ADODB
Imports FastReport
Imports FastReport.Data
Imports FastReport.Export
Imports System.Drawing.Printing

Partial Public Class frmFatture
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds each value in Valori, in order, to the next ? placeholder of sSql as a varchar input
    ''' parameter of up to 255 characters, so dates and numbers reach the database as text; the
    ''' caller opens the returned command with a recordset.
    ''' </summary>
    Private Function ComandoSql(AdoConn As ADODB.Connection, sSql As String, ParamArray Valori() As Object) As ADODB.Command
        Dim AdoCmd As New ADODB.Command
        AdoCmd.ActiveConnection = AdoConn
        AdoCmd.CommandText = sSql
        For Each Valore As Object In Valori
            ' Parameters are positional with empty names, so the order of Valori must match the
            ' order of the placeholders.
            AdoCmd.Parameters.Append(AdoCmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Valore))
        Next
        Return AdoCmd
    End Function

    ''' <summary>
    ''' Returns the sum of TotEna over FattProv headers for one principal (CodMan) and the
    ''' competence year in cbCompetenza; for example, headers with TotEna 300 and 150 give 450. A
    ''' second total, TotEnasarcoAnno, is added only when the year of the invoice date differs from
    ''' the competence year.
    ''' </summary>
    Private Function CalcolaTotaleEnasarco(CodMan As String) As Double
        Dim Competenza As String
        Dim AnnoInData As String
        Competenza = "FattProv"
        Dim TestATT As String = "DettFattProv"
        Competenza = cbCompetenza.Text
        AnnoInData = Year(txtData.Value)
        ' From here any failing statement is skipped rather than raised, so a total whose query or
        ' read fails keeps its default of 0 and the method still returns.
        On Error Resume Next
        Dim TotEnasarco As Double
        Dim TotEnasarcoAnno As Double
        Dim AdoConn As New ADODB.Connection
        Dim AdoRs As New ADODB.Recordset
        Dim Numfattura As Integer
        Dim sSql As String = ""
        AdoConn.ConnectionString = strConn
        AdoConn.Open()
        sSql = "SELECT SUM(TotEna),DataCom FROM FattProv WHERE CodMan = ? and DataCom = ? GROUP By DataCom;"
        ' adOpenDynamic and adLockOptimistic are the cursor and lock types used for every query in
        ' this form.
        AdoRs.Open(ComandoSql(AdoConn, sSql, CodMan, Competenza), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' No matching headers gives EOF and a total of 0.
        If AdoRs.EOF Then TotEnasarco = 0
        If Not AdoRs.EOF Then
            TotEnasarco = AdoRs.Fields(0).Value
        End If
        AdoRs.Close()
        AdoRs = Nothing
        If AnnoInData <> Competenza Then
            AdoConn.ConnectionString = strConn
            AdoConn.Open()
            sSql = Nothing
            sSql = "SELECT SUM(TotEna),DataCom FROM FattProv WHERE CodMan = ? and DataCom = ? GROUP By DataCom;"
            AdoRs.Open(ComandoSql(AdoConn, sSql, CodMan, Competenza), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If Not AdoRs.EOF Then
                TotEnasarcoAnno = AdoRs.Fields(0).Value
            End If
        End If
        AdoRs.Close()
        AdoRs = Nothing
        AdoConn.Close()
        Return TotEnasarco + TotEnasarcoAnno
    End Function

    ''' <summary>
    ''' Loads the configurazione row for Anno, falling back to cbCompetenza when Anno is empty. It
    ''' fills both the panel fields (txtPerc*, txtMaxEnasarco) and the working fields used by
    ''' cmdIns_Click, showing percentages with two decimals and PercSuRit as stored.
    ''' </summary>
    Private Sub TrovaValoriProvvigionali(Anno As String)
        Dim AdoConn As New ADODB.Connection
        Dim AdoRs As New ADODB.Recordset
        Dim Numfattura As Integer
        Dim sSql As String = ""
        AdoConn.ConnectionString = strConn
        AdoConn.Open()
        sSql = "SELECT * FROM configurazione " &
               "WHERE AnnoRif = ? "
        If Anno = "" Then Anno = cbCompetenza.Text
        AdoRs.Open(ComandoSql(AdoConn, sSql, Anno), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If Not AdoRs.EOF Then
            txtPercIva.Text = Format(AdoRs.Fields("PercIva").Value, "##,#0.00")
            txtPercRit.Text = Format(AdoRs.Fields("PercRit").Value, "##,#0.00")
            txtPercSuRit.Text = AdoRs.Fields("PercSuRit").Value
            txtPercEna.Text = Format(AdoRs.Fields("PercEna").Value, "##,#0.00")
            txtMaxEnasarco.Text = Format(AdoRs.Fields("MaxEnasarco").Value, "##,#0.00")
            ' cbAnnoRif is set only when the year exists in configurazione.
            cbAnnoRif.Text = Anno
            txtPIva.Text = Format(AdoRs.Fields("PercIva").Value, "##,#0.00")
            txtPRit.Text = Format(AdoRs.Fields("PercRit").Value, "##,#0.00")
            txtPRitS.Text = AdoRs.Fields("PercSuRit").Value
            txtPEna.Text = Format(AdoRs.Fields("PercEna").Value, "##,#0.00")
        Else
            ' With no row for the year every field is blanked, which makes cmdIns_Click warn and
            ' fall back to 0 for IVA, Enasarco and withholding.
            txtPercIva.Text = ""
            txtPercRit.Text = ""
            txtPercSuRit.Text = ""
            txtPercEna.Text = ""
            txtMaxEnasarco.Text = ""
            txtPIva.Text = ""
            txtPRit.Text = ""
            txtPRitS.Text = ""
            txtPEna.Text = ""
        End If
        AdoRs.Close()
        AdoConn.Close()
    End Sub

    ''' <summary>
    ''' Fills only the working fields and leaves them unchanged when the year has no row; an empty
    ''' Anno also sets cbAnnoRif to the competence year.
    ''' </summary>
    Private Sub TrovaValoriProvvigionali2(Anno As String)
        Dim AdoConn As New ADODB.Connection
        Dim AdoRs As New ADODB.Recordset
        Dim Numfattura As Integer
        Dim sSql As String = ""
        AdoConn.ConnectionString = strConn
        AdoConn.Open()
        If Anno = "" Then
            Anno = cbCompetenza.Text
            cbAnnoRif.Text = Anno
        End If
        sSql = "SELECT * FROM configurazione " &
               "WHERE AnnoRif = ? "
        AdoRs.Open(ComandoSql(AdoConn, sSql, Anno), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If Not AdoRs.EOF Then
            txtPIva.Text = Format(AdoRs.Fields("PercIva").Value, "##,#0.00")
            txtPRit.Text = Format(AdoRs.Fields("PercRit").Value, "##,#0.00")
            txtPRitS.Text = AdoRs.Fields("PercSuRit").Value
            txtPEna.Text = Format(AdoRs.Fields("PercEna").Value, "##,#0.00")
        End If
        AdoRs.Close()
        AdoConn.Close()
    End Sub

    ''' <summary>
    ''' Returns the annual Enasarco ceiling for Anno, or 0 when the year has no configurazione row.
    ''' </summary>
    Private Function TrovaSoloMaxEnasarcoInConfigurazione(Anno As String) As Double
        TrovaSoloMaxEnasarcoInConfigurazione = 0
        Dim AdoConn As New ADODB.Connection
        Dim AdoRs As New ADODB.Recordset
        Dim Numfattura As Integer
        Dim sSql As String = ""
        AdoConn.ConnectionString = strConn
        AdoConn.Open()
        sSql = "SELECT * FROM configurazione " &
               "WHERE AnnoRif = ? "
        AdoRs.Open(ComandoSql(AdoConn, sSql, Anno), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If Not AdoRs.EOF Then
            ' The value passes through Format, so the returned Double is rounded to two decimals
            ' (1234.567 becomes 1234.57); the string is converted back using the same current
            ' culture that formatted it.
            TrovaSoloMaxEnasarcoInConfigurazione = Format(AdoRs.Fields("MaxEnasarco").Value, "##,#0.00")
        End If
        AdoRs.Close()
        AdoConn.Close()
    End Function

    ''' <summary>
    ''' Toggles the rates panel, refreshing it from configurazione for the year in cbAnnoRif each
    ''' time it is shown.
    ''' </summary>
    Private Sub cmdPiu_Click(sender As Object, e As EventArgs) Handles cmdPiu.Click
        If GroupBox8.Visible = False Then
            GroupBox8.Visible = True
            GroupBox8.BringToFront()
            TrovaValoriProvvigionali(cbAnnoRif.Text)
        Else
            GroupBox8.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Reloads the panel and the working fields for the year currently in cbAnnoRif.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        TrovaValoriProvvigionali(cbAnnoRif.Text)
    End Sub

    ''' <summary>
    ''' Applies the panel values to the working fields. Label18 receives the ceiling, which
    ''' cmdIns_Click reads with CDbl, so it must hold a number before a line is inserted.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        txtPIva.Text = txtPercIva.Text
        txtPRit.Text = txtPercRit.Text
        txtPEna.Text = txtPercEna.Text
        txtPRitS.Text = txtPercSuRit.Text
        Label18.Text = txtMaxEnasarco.Text
    End Sub

    ''' <summary>
    ''' Saves the line being edited, as a new dettfattprov row when txtIDRiga is empty and otherwise
    ''' as an update of that row. When txtIDFat is empty it first creates the invoice header.
    ''' </summary>
    Private Sub cmdIns_Click(sender As Object, e As EventArgs) Handles cmdIns.Click
        If txtIDMan.Text = "" Then
            MsgBox("Selezionare la mandante", vbCritical)
            Exit Sub
        End If
        If txtDesArticolo.Text = "" Then
            MsgBox("La descrizione non può essere vuota.", vbCritical)
            Exit Sub
        End If
        Dim sSql As String = Nothing
        Dim FattImponibile As Double
        Dim imponibile As Double
        Dim ImportoIVA As Double
        Dim ImportoRit As Double
        Dim ImportoENA As Double
        Dim PrcEna As Double
        Dim PRiv As Double
        Dim PRit As Double
        Dim ImportoEnasarco2 As Double
        Dim TotEnasarcoUsato As Double
        Dim MaxEnasarcoANNO As Double
        Dim ValEnasarco As Double
        ' A missing rate is only warned about and replaced by 0; the save continues.
        If txtPIva.Text = "" Then
            MsgBox("Percentuale Iva non presente.", vbCritical)
            txtPIva.Text = 0
        End If
        If txtPEna.Text = "" Then
            MsgBox("Percentuale Enasarco non presente.", vbCritical)
            txtPEna.Text = 0
        End If
        If txtPRit.Text = "" Then
            MsgBox("Ritenuta non presente.", vbCritical)
            txtPRit.Text = 0
            txtPRitS.Text = 0
        End If
        Dim TotEnasarco As Double = 0

        Dim AdoConn As New ADODB.Connection
        Dim AdoRs As New ADODB.Recordset
        Dim Numfattura As Integer

        'IMPONIBILE
        imponibile = txtImporto.Text
        'PERC IVA 
        PRiv = txtPIva.Text
        'IMPORTO IVA
        ImportoIVA = (imponibile * PRiv) / 100
        'PERC ENASARCO
        PrcEna = txtPEna.Text
        'IMPORTO ENASARCO
        TotEnasarco = (imponibile * PrcEna) / 100
        'CALCOLARE ENASARCO DA CONFIGURAZIONE
        MaxEnasarcoANNO = CDbl(Label18.Text)
        'valore enasarco calcolato fino ad ora
        ValEnasarco = CDbl(txtValEnasarco.Text)
        ' The line's Enasarco is capped so the running total never exceeds MaxEnasarcoANNO. For
        ' example, imponibile 1000 at 8.5% gives 85; with 7000 already used and a ceiling of 7050,
        ' the sum 7085 is over, so only 50 is charged.
        If TotEnasarco + ValEnasarco <= MaxEnasarcoANNO Then
            ImportoENA = TotEnasarco
        End If
        ' When the ceiling is already reached or passed, the remainder is 0 or negative and
        ' ImportoENA stays at its default of 0.
        If TotEnasarco + ValEnasarco > MaxEnasarcoANNO Then
            TotEnasarco = MaxEnasarcoANNO - ValEnasarco
            If TotEnasarco = 0 Then
                ImportoENA = 0
            End If
            If TotEnasarco > 0 Then
                ImportoENA = TotEnasarco
            End If
        End If
        sSql = Nothing
        AdoConn = New ADODB.Connection
        AdoRs = New ADODB.Recordset
        AdoConn.ConnectionString = strConn
        AdoConn.Open()
        ' A new invoice is first checked for an existing number with the same competence year and
        ' date, and the save stops if one is found.
        If txtIDFat.Text = "" Then
            sSql = "select * from fattprov where numfat=? and datacom=? and datafat=?"
            AdoRs.Open(ComandoSql(AdoConn, sSql, txtNumero.Text, cbCompetenza.Text, DateMySql(txtData.Value)), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If Not AdoRs.EOF Then
                MsgBox("Numero fattura già presente in archivio", vbCritical)
                AdoConn.Close()
                Exit Sub
            End If
            AdoRs.Close()
            sSql = "insert into fattprov (numfat,datacom,datafat) values (?, ?, ?)"
            AdoRs.Open(ComandoSql(AdoConn, sSql, txtNumero.Text, cbCompetenza.Text, DateMySql(txtData.Value)), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' LAST_INSERT_ID is per connection, so it must run on this same AdoConn right after
            ' the insert to return the new header's IDFat.
            sSql = "Select LAST_INSERT_ID()"
            AdoRs.Open(sSql, AdoConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            txtIDFat.Text = AdoRs.Fields(0).Value
            AdoRs.Close()
            txtNumero.Enabled = False
        End If
        ' An existing line is reopened by idriga and its fields overwritten; a new one is appended
        ' with AddNew.
        If txtIDRiga.Text <> "" Then
            sSql = "select * from dettfattprov where idriga=?"
            AdoRs.Open(ComandoSql(AdoConn, sSql, txtIDRiga.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Else
            sSql = "select * from dettfattprov"
            AdoRs.Open(sSql, AdoConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            AdoRs.AddNew()
        End If
        AdoRs.Fields("idfat").Value = txtIDFat.Text
        AdoRs.Fields("Descrizione").Value = txtDesArticolo.Text
        AdoRs.Fields("importo").Value = imponibile
        AdoRs.Fields("Iva").Value = ImportoIVA
        AdoRs.Fields("Enasarco").Value = ImportoENA
        AdoRs.Fields("Ritenuta").Value = ImportoRit
        AdoRs.Fields("PercIva").Value = txtPIva.Text
        AdoRs.UpdateBatch()
        AdoRs.MoveNext()
        AdoRs.Close()
        'GRID
        Dim IDRiga As Integer = 0
        Dim Riga As Integer = 0
        If txtIDRiga.Text = "" Then
            ' For a new line, the id generated by the detail insert just above is read on the same
            ' connection and stored in the last grid column.
            sSql = "Select LAST_INSERT_ID()"
            'CARICARE GRID
            AdoRs.Open(sSql, AdoConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            IDRiga = AdoRs.Fields(0).Value
        Else
            IDRiga = txtIDRiga.Text
        End If
        ' By default the row goes at the end. When editing, the selected row is removed and the
        ' updated one is inserted at its index, so it keeps its place. The rows are copied to a
        ' list first so that removing one does not disturb the loop.
        Riga = DettFatt.Rows.Count
        If txtIDRiga.Text <> "" Then
            For Each row As DataGridViewRow In DettFatt.Rows.Cast(Of DataGridViewRow).ToList()
                If row.Selected = True Then
                    Riga = row.Index
                    DettFatt.Rows.Remove(row)
                End If
            Next
        End If
        ' Columns are the description twice, imponibile and IVA with two decimals, the IVA rate,
        ' then the line id.
        DettFatt.Rows.Insert(Riga, New String() {txtDesArticolo.Text, txtDesArticolo.Text, Format(imponibile, "##,#0.00"), Format(ImportoIVA, "##,#0.00"), txtPIva.Text, IDRiga})
        ' Runs before the header update below, which copies the txtTot* boxes into fattprov.
        CalcolaTotali()

        sSql = "SELECT * FROM fattprov WHERE IDFat = ?"
        ' The recordset may still be open from the ID read above, and Open fails on an open
        ' recordset.
        If AdoRs.State = ObjectStateEnum.adStateOpen Then
            AdoRs.Close()
        End If
        AdoRs.Open(ComandoSql(AdoConn, sSql, txtIDFat.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If txtIDFat.Text = "" Then
            AdoRs.AddNew()
        End If
        AdoRs.Fields("NumFat").Value = txtNumero.Text
        AdoRs.Fields("datacom").Value = cbCompetenza.Text
        AdoRs.Fields("DataFat").Value = txtData.Text
        AdoRs.Fields("TotImp").Value = txtTotImponibile.Text
        AdoRs.Fields("TotIva").Value = txtTotIva.Text
        AdoRs.Fields("TotEna").Value = txtTotEna.Text
        AdoRs.Fields("TotRit").Value = txtTotRit.Text
        AdoRs.Fields("TotFat").Value = txtTotTotale.Text
        AdoRs.Fields("causale").Value = "PROVVIG"
        AdoRs.Fields("Notes").Value = txtNoteFatt.Text
        AdoRs.Fields("codman").Value = txtIDMan.Text
        ' idpag is written only when no payment is set, and then as 0; an existing value is left
        ' as stored.
        If txtIDPag.Text = "" Then
            txtIDPag.Text = 0
            AdoRs.Fields("idpag").Value = txtIDPag.Text
        End If
        AdoRs.UpdateBatch()
        AdoRs.Close()
        AdoConn.Close()
        ' Resets the line inputs for the next entry and enables the invoice-level commands now
        ' that a saved header exists.
        opt1.Checked = False
        opt2.Checked = False
        txtDesArticolo.Text = ""
        txtImporto.Text = ""
        txtIDRiga.Text = ""
        txtDesArticolo.Focus()
        cmdElimRiga.Enabled = True
        cmdSalva.Enabled = True
        cmdStampa.Enabled = True
        cmdAnnulla.Enabled = False
        cmdElimina.Enabled = True
        cmdFattEl.Enabled = True
        cmdInvia.Enabled = True
        cmdPDF.Enabled = True
    End Sub

End Class
