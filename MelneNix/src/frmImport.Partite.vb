' Writes rows for imported documents into the "Cassett" table through ADO, and handles the form's
' file-picking and cancel buttons. Each of the three AggPart methods opens its own connection from
' strConn, opens "Cassett" with a dynamic, optimistically locked cursor, and adds records with
' AddNew, committing them with UpdateBatch. AggPart_PrimaRiga1 writes one row for the whole
' document total. The other two write Numrate rows, taking the amount from column 1 and the due
' date from column 2 of Lista rows 0 to Numrate-1, so Lista must already hold at least that many
' rows. The button handlers only set txtFile, the stop1 flag or hide the form.
Partial Public Class frmImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to True by btnAnnulla_Click; nothing in this file sets it back to False.
    ''' </summary>
    Dim stop1 As Boolean

    ''' <summary>
    ''' Writes one treasury row for the whole document total, with the due date set to the document
    ''' date. It opens its own connection from strConn.
    ''' </summary>
    Public Sub AggPart_PrimaRiga1(ByVal NumFat As String, ByVal CodMan As String, ByVal tipodoc As String, ByVal Anno As String, ByVal DataFattura As DateTime, ByVal TotaleFattura As Double, ByVal IDAge As String, IDCli As String, ByVal idPag As String, ByVal TipoPagamento As String)

        Dim filtro As String = Nothing
        Dim DBxCSLocale As ADODB.Connection
        Dim RsCSLocale As ADODB.Recordset
        Dim Rs As ADODB.Recordset


        DBxCSLocale = New ADODB.Connection
        RsCSLocale = New ADODB.Recordset
        Rs = New ADODB.Recordset

        DBxCSLocale.ConnectionString = strConn
        DBxCSLocale.Open()

        ' The table name is passed as the recordset source, so ADO opens "Cassett" by name. The
        ' dynamic cursor with optimistic locking lets AddNew append to it.
        filtro = "Cassett"

        RsCSLocale.Open(filtro, DBxCSLocale, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        RsCSLocale.AddNew()
        RsCSLocale.Fields("NumDoc").Value = NumFat
        RsCSLocale.Fields("CodMan").Value = CodMan

        ' This test does not trim, unlike the others. "NC" is stored as "AV", while "NC " with a
        ' trailing space falls through and is stored trimmed as "NC".
        If tipodoc = "NC" Then
            RsCSLocale.Fields("Tipo Documento").Value = "AV"
        Else
            RsCSLocale.Fields("Tipo Documento").Value = Trim(tipodoc)
        End If

        RsCSLocale.Fields("Riconciliazione").Value = NumFat
        RsCSLocale.Fields("AnnoDoc").Value = Anno
        RsCSLocale.Fields("DataReg").Value = DataFattura
        RsCSLocale.Fields("ID_Agente").Value = IDAge
        RsCSLocale.Fields("ID_Cliente").Value = IDCli
        RsCSLocale.Fields("IDpagamento").Value = idPag
        RsCSLocale.Fields("Scadenza").Value = DataFattura
        RsCSLocale.Fields("Causale MovC").Value = tipodoc & " n." & NumFat & " del " & DataFattura & " " & TipoPagamento

        ' These tests see the original tipodoc, not the stored type. For example, FA with -120.5
        ' stores 120.5 and D. NC stores -120.5 but leaves Segno unset, since "NC" is not "AV".
        If Trim(tipodoc) = "FA" Then
            RsCSLocale.Fields("Importo").Value = Math.Abs(TotaleFattura)
            RsCSLocale.Fields("Segno").Value = "D"
        Else
            RsCSLocale.Fields("Importo").Value = Math.Abs(TotaleFattura) * -1
            If Trim(tipodoc) = "AV" Then
                RsCSLocale.Fields("Segno").Value = "A"
            End If
        End If

        RsCSLocale.Fields("Stato").Value = "N"
        RsCSLocale.Fields("Protocollato").Value = 0
        RsCSLocale.Fields("Allegati").Value = 0
        RsCSLocale.Fields("Contro ProgrC").Value = 0

        ' Commits the single added row. Both the recordset and the connection are closed before
        ' returning.
        RsCSLocale.UpdateBatch()
        RsCSLocale.Close()
        DBxCSLocale.Close()

    End Sub

    ''' <summary>
    ''' Writes one row per instalment taken from Lista. The sign rules here are the reverse of
    ''' AggPart_PrimaRiga1: FA gets A and AV gets D.
    ''' </summary>
    Public Sub AggPart_SuccRiga1(ByVal NumFat As String, ByVal CodMan As String, ByVal tipodoc As String, ByVal Numrate As Integer, ByVal Anno As String, ByVal DataFattura As DateTime, ByVal TotaleFattura As Double, ByVal IDAge As String, IDCli As String, ByVal idPag As String, ByVal TipoPagamento As String)
        Dim filtro As String = Nothing
        Dim DBxCSLocale As ADODB.Connection
        Dim RsCSLocale As ADODB.Recordset
        Dim Rs As ADODB.Recordset


        DBxCSLocale = New ADODB.Connection
        RsCSLocale = New ADODB.Recordset
        Rs = New ADODB.Recordset


        Dim j As Integer
        Dim StopI As Integer

        DBxCSLocale.ConnectionString = strConn
        DBxCSLocale.Open()

        ' The Finally block closes the connection even if a grid read or a field write throws
        ' partway through.
        Try
        filtro = "Cassett"
        RsCSLocale.Open(filtro, DBxCSLocale, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' When Numrate is 0, StopI is -1, so the loop adds no rows.
        StopI = Numrate - 1

        For j = 0 To StopI
            RsCSLocale.AddNew()

            If tipodoc = "NC" Then
                RsCSLocale.Fields("Tipo Documento").Value = "AV"
            Else
                RsCSLocale.Fields("Tipo Documento").Value = Trim(tipodoc)
            End If

            RsCSLocale.Fields("Riconciliazione").Value = NumFat
            RsCSLocale.Fields("Causale").Value = CodMan
            RsCSLocale.Fields("AnnoDoc").Value = Anno
            RsCSLocale.Fields("DataReg").Value = DataFattura
            ' The due date is passed as the cell's text and left for ADO to convert to the field's
            ' type.
            RsCSLocale.Fields("Scadenza").Value = Lista.Item(2, j).Value.ToString
            RsCSLocale.Fields("ID_Agente").Value = IDAge
            RsCSLocale.Fields("ID_Cliente").Value = IDCli
            RsCSLocale.Fields("IDpagamento").Value = idPag
            RsCSLocale.Fields("Causale MovC").Value = tipodoc & " n." & NumFat & " del " & DataFattura & " " & TipoPagamento

            ' FA keeps the grid amount as it is, including its sign. Every other type is forced
            ' negative, so a cell holding 50 stores -50.
            If Trim(tipodoc) = "FA" Then
                RsCSLocale.Fields("Importo").Value = Lista.Item(1, j).Value.ToString
                RsCSLocale.Fields("Segno").Value = "A"
            Else
                RsCSLocale.Fields("Importo").Value = Math.Abs(CDbl(Lista.Item(1, j).Value.ToString)) * -1
                If Trim(tipodoc) = "AV" Then
                    RsCSLocale.Fields("Segno").Value = "D"
                End If
            End If

            RsCSLocale.Fields("Stato").Value = "N"
            RsCSLocale.Fields("Protocollato").Value = 0
            RsCSLocale.Fields("Allegati").Value = 0
            RsCSLocale.Fields("Contro ProgrC").Value = 0
            ' Each row is committed inside the loop. If a later row fails, the rows already
            ' written stay in the table.
            RsCSLocale.UpdateBatch()
        Next

        RsCSLocale.Close()
        Finally
            ' Closing the connection also closes any recordset still open on it.
            DBxCSLocale.Close()
        End Try


    End Sub


    ''' <summary>
    ''' Writes one row per instalment, like AggPart_SuccRiga1, but fills a different set of fields:
    ''' Anno, Data Registrazione, int_ID_cliente, Data Scadenza, DA, Note and Tipo Conto.
    ''' </summary>
    Public Sub AggPart_ConPareggiatoNo1(ByVal NumFat As String, ByVal CodMan As String, ByVal tipodoc As String, ByVal Anno As String, ByVal Numrate As Integer, ByVal TotFatt As Double, ByVal DataFattura As DateTime, ByVal IDAge As String, IDCli As String, ByVal idPag As String, ByVal TipoPagamento As String)

        Dim filtroCassett As String = Nothing
        Dim DBxCSLocale As ADODB.Connection
        Dim RsCSLocale As ADODB.Recordset
        Dim Rs As ADODB.Recordset
        Dim j As Integer
        Dim StopI As Integer

        DBxCSLocale = New ADODB.Connection
        RsCSLocale = New ADODB.Recordset
        Rs = New ADODB.Recordset

        DBxCSLocale.ConnectionString = strConn
        DBxCSLocale.Open()

        filtroCassett = "Cassett"
        RsCSLocale.Open(filtroCassett, DBxCSLocale, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        StopI = Numrate - 1

        For j = 0 To StopI
            RsCSLocale.AddNew()

            If tipodoc = "NC" Then
                RsCSLocale.Fields("Tipo Documento").Value = "AV"
            Else
                RsCSLocale.Fields("Tipo Documento").Value = Trim(tipodoc)
            End If

            RsCSLocale.Fields("Riconciliazione").Value = NumFat
            RsCSLocale.Fields("CodMan").Value = CodMan
            ' The year is taken from DataFattura, not from the Anno argument.
            RsCSLocale.Fields("Anno").Value = Year(DataFattura)
            RsCSLocale.Fields("Data Registrazione").Value = DataFattura
            RsCSLocale.Fields("ID_Agente").Value = IDAge
            RsCSLocale.Fields("int_ID_cliente").Value = IDCli
            RsCSLocale.Fields("IDpagamento").Value = idPag
            RsCSLocale.Fields("Data Scadenza").Value = Lista.Item(2, j).Value.ToString

            ' FA, ND and AC get D, while AV and NC get A. Any other type leaves DA unset.
            If Trim(tipodoc) = "FA" Then
                RsCSLocale.Fields("DA").Value = "D"
            End If
            If Trim(tipodoc) = "AV" Then
                RsCSLocale.Fields("DA").Value = "A"
            End If
            If Trim(tipodoc) = "NC" Then
                RsCSLocale.Fields("DA").Value = "A"
            End If
            If Trim(tipodoc) = "ND" Then
                RsCSLocale.Fields("DA").Value = "D"
            End If
            If Trim(tipodoc) = "AC" Then
                RsCSLocale.Fields("DA").Value = "D"
            End If

            RsCSLocale.Fields("Note").Value = Trim(tipodoc) & " n." & NumFat & " del " & DataFattura & " " & TipoPagamento

            ' This reads back the Tipo Documento just written, so both AV and NC, which is stored
            ' as AV, get a negative amount. For example, a cell holding 80 stores -80.
            If RsCSLocale.Fields("Tipo Documento").Value = "AV" Then
                RsCSLocale.Fields("Importo").Value = Math.Abs(CDbl(Lista.Item(1, j).Value.ToString)) * -1
            Else
                RsCSLocale.Fields("Importo").Value = Lista.Item(1, j).Value.ToString
            End If

            ' Only FA, AV and ND set Tipo Conto to C. NC and AC leave it unset.
            If Trim(tipodoc) = "FA" Then
                RsCSLocale.Fields("Tipo Conto").Value = "C"
            End If
            If Trim(tipodoc) = "AV" Then
                RsCSLocale.Fields("Tipo Conto").Value = "C"
            End If
            If Trim(tipodoc) = "ND" Then
                RsCSLocale.Fields("Tipo Conto").Value = "C"
            End If

            RsCSLocale.Fields("Protocollato").Value = 0
            RsCSLocale.Fields("Allegati").Value = 0
            RsCSLocale.Fields("Contro ProgrC").Value = 0
            RsCSLocale.UpdateBatch()
        Next

        RsCSLocale.Close()
        RsCSLocale = Nothing
        DBxCSLocale.Close()

    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click

        Me.Hide()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' The name is cleared first, so cancelling the dialog leaves it empty and the check below
        ' exits.
        OpenFileDialog1.FileName = ""

        ' An unchecked ChMetel selects the Excel filter. When ChMetel is checked, the CSV filter
        ' is used.
        If ChMetel.Checked = False Then
            OpenFileDialog1.Filter = "Excel Files|*.xls;*.xlsx"
        Else
            OpenFileDialog1.Filter = "Text Files (CSV)|*.csv"
        End If

        OpenFileDialog1.ShowDialog()

        ' An empty SafeFileName means no file was picked, so txtFile keeps its earlier value.
        If OpenFileDialog1.SafeFileName = "" Then Exit Sub


        txtFile.Text = OpenFileDialog1.FileName

    End Sub


    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        ' DoEvents processes pending window messages right after the flag is raised.
        stop1 = True
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ' "Rimuovi File": clears the chosen file.
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        txtFile.Text = ""
    End Sub

    ''' <summary>
    ''' There is no Handles clause, so this runs only if it is attached to an event elsewhere. It
    ''' only shows an information message.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("mettere nuova procedura Quadato", MsgBoxStyle.Information)
    End Sub

End Class
