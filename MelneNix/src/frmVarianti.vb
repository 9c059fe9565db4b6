Imports ADODB
''' <summary>
''' Builds an article's sizes and colours in two grids and writes them to the taglie and coloriture
''' tables for the article in txtIDArt.
''' </summary>
Public Class frmVarianti
    Public FromOrdini As Boolean = False
    Public FromFattureM As Boolean = False
    Public FromPreventivi As Boolean = False
    Public Azionecorrente As String = ""
    Private FiltraNumeri As New CKeyFilterPunto
    Dim frmtDec As Integer

    Private Sub frmVarianti_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        AggiungiEventoFocus(Me)

    End Sub

    ''' <summary>
    ''' Only switches the buttons; nothing is written until cmdSalva.
    ''' </summary>
    Private Sub cmdModifica_Click(sender As Object, e As EventArgs) Handles cmdModifica.Click
        cmdSalva.Enabled = True
        cmdModifica.Enabled = False
    End Sub

    ''' <summary>
    ''' Shows the colour archive panel and fills it from tabellacolori, filtered by the code and
    ''' description boxes.
    ''' </summary>
    Public Sub CaricaTabellaColori()
        GroupBox7.Visible = True
        DataGridTabellaColori.Rows.Clear()


        Try

            Dim Cn As New ADODB.Connection
            Dim rs As New ADODB.Recordset
            Cn.Open(strConn)

            Dim SQLQuery As String
            Dim sWhere As String = ""
            Dim nRighe As Integer
            Dim Comando As New ADODB.Command
            Comando.ActiveConnection = Cn


            SQLQuery = "select * from tabellaColori GROUP BY DescrizioneColore"

            ' Parameters bind to the ? marks by position, so the code filter must be appended
            ' before the description filter, in the same order as in sWhere.
            If Me.txtRCodice.Text <> "" Then
                sWhere = sWhere & " and tabellacolori.codicecolore like ?"
                ' Wrapping the text in % makes the filter a substring match.
                Comando.Parameters.Append(Comando.CreateParameter("codice", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, "%" & Me.txtRCodice.Text & "%"))
            End If

            If Me.txtRDescrizione.Text <> "" Then
                sWhere = sWhere & " and tabellacolori.descrizionecolore like ?"
                Comando.Parameters.Append(Comando.CreateParameter("descrizione", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, "%" & Me.txtRDescrizione.Text & "%"))
            End If

            Dim PrevCursor As System.Windows.Forms.Cursor = System.Windows.Forms.Cursor.Current
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            SQLQuery = "SELECT * "
            SQLQuery = SQLQuery & "FROM tabellacolori  "
            ' "WHERE 1" lets every optional filter begin with " and"; with no filter the whole
            ' archive is read.
            SQLQuery = SQLQuery & "WHERE 1 " & sWhere & " "

            Comando.CommandText = SQLQuery
            rs.Open(Comando, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF Then
                MsgBox("ATTENZIONE ! - La Tabella Archivio Colori è vuota", MsgBoxStyle.Information)
            Else
                Do While Not rs.EOF


                    ' Fields are read by position, so the archive table's first three columns must
                    ' stay ID, code and description to match the grid columns.
                    Me.DataGridTabellaColori.Rows.Add(rs.Fields(0).Value, rs.Fields(1).Value, rs.Fields(2).Value)

                    rs.MoveNext()
                Loop
            End If


            rs.Close()

            Cn.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub cmdElimina_Click(sender As Object, e As EventArgs) Handles cmdElimina.Click
        Try

            Dim msg As MsgBoxResult
            msg = MsgBox("Sei Sicuro di cancellare la riga selezionata ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)

            If msg = vbNo Then
                Exit Sub
            End If
            Dim sSQL As String = ""
            Dim Cn As New ADODB.Connection
            Dim rs As New ADODB.Recordset

            Cn.ConnectionString = strConn
            Cn.Open()
            ' Sizes and colours are checked separately, so one click deletes both when both IDs
            ' are set.
            If txtIDT.Text <> "" Then
                ' Restricting by IDArt limits the delete to this article's rows even if the same
                ' ID occurs under another article.
                sSQL = "DELETE FROM taglie where idt = ? and IDArt = ?"
                Dim ComandoT As New ADODB.Command
                ComandoT.ActiveConnection = Cn
                ComandoT.CommandText = sSQL
                ComandoT.Parameters.Append(ComandoT.CreateParameter("idt", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 50, txtIDT.Text))
                ComandoT.Parameters.Append(ComandoT.CreateParameter("idart", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 50, txtIDArt.Text))
                ComandoT.Execute()
                MsgBox("OK - Taglia cancellata con successo.", MsgBoxStyle.Information)


                For Each drv As DataGridViewRow In GridTaglie.Rows.Cast(Of DataGridViewRow).ToList()
                    If drv.Selected = True Then
                        GridTaglie.Rows.Remove(drv)
                    End If
                Next
                ' Clearing the ID stops a later click from deleting again with the same value.
                txtIDT.Text = ""
            End If
            If txtIDC.Text <> "" Then
                sSQL = "DELETE FROM coloriture where idc = ? and IDArt = ?"
                Dim ComandoC As New ADODB.Command
                ComandoC.ActiveConnection = Cn
                ComandoC.CommandText = sSQL
                ComandoC.Parameters.Append(ComandoC.CreateParameter("idc", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 50, txtIDC.Text))
                ComandoC.Parameters.Append(ComandoC.CreateParameter("idart", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 50, txtIDArt.Text))
                ComandoC.Execute()
                MsgBox("OK - Colore cancellato con successo.", MsgBoxStyle.Information)


                For Each drv As DataGridViewRow In GridColori.Rows.Cast(Of DataGridViewRow).ToList()
                    If drv.Selected = True Then
                        GridColori.Rows.Remove(drv)
                    End If
                Next
                txtIDC.Text = ""
            End If
            Cn.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub cmdSalva_Click(sender As Object, e As EventArgs) Handles cmdSalva.Click
        Dim sSQL As String = ""

        Dim i As Integer = 0
        Dim ii As Integer = 0

        Dim Cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset

        Cn.ConnectionString = strConn
        Cn.Open()
        Try

        ' The row counts act as starting indexes, so grid rows below them are not written. With
        ' the box empty, saving starts from index 0.
        If txtNumRigheT.Text = "" Then
            i = 0
        Else
            i = CInt(txtNumRigheT.Text)
        End If
        If txtNumRigheC.Text = "" Then
            ii = 0
        Else
            ii = CInt(txtNumRigheC.Text)
        End If

        sSQL = "select * from taglie"
        ' The dynamic cursor and optimistic lock let AddNew and UpdateBatch write through this recordset.
        rs.Open(sSQL, Cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        For j As Integer = i To Me.GridTaglie.RowCount - 1

            rs.AddNew()
            rs("idart").Value = txtIDArt.Text
            rs("destaglia").Value = Me.GridTaglie.Rows(j).Cells(1).Value
            ' Generated rows leave the cost cell unset, which compares equal to "" and is stored
            ' as 0.
            If Me.GridTaglie.Rows(j).Cells(2).Value = "" Then
                rs("costoagg").Value = 0
            Else
                rs("costoagg").Value = Me.GridTaglie.Rows(j).Cells(2).Value
            End If

            ' Each new row is committed on its own, so a failure midway leaves the earlier rows stored.
            rs.UpdateBatch(ADODB.AffectEnum.adAffectAll)

        Next
        rs.Close()

        If Me.GridColori.RowCount = 0 Then
            Dim msg As MsgBoxResult
            msg = MsgBox("Non hai caricato alcun Colore." & vbCrLf & vbCrLf & "Confermi ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)

            ' Any answer but No stores one placeholder colour "-" at cost 0, so the article still
            ' gets a colour row.
            If msg <> vbNo Then
                sSQL = "select * from coloriture"
                rs.Open(sSQL, Cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                rs.AddNew()
                rs("idart").Value = txtIDArt.Text
                rs("descolore").Value = "-"
                rs("costoagg").Value = 0
                rs.UpdateBatch(ADODB.AffectEnum.adAffectAll)
                rs.Close()
                Cn.Close()
            End If


        Else
            sSQL = "select * from coloriture"
            rs.Open(sSQL, Cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            For y As Integer = ii To Me.GridColori.RowCount - 1

                rs.AddNew()
                rs("idart").Value = txtIDArt.Text
                rs("descolore").Value = Me.GridColori.Rows(y).Cells(1).Value

                If Me.GridColori.Rows(y).Cells(2).Value.ToString = "" Then
                    rs("costoagg").Value = 0
                Else
                    rs("costoagg").Value = Me.GridColori.Rows(y).Cells(2).Value.ToString
                End If


                rs.UpdateBatch(ADODB.AffectEnum.adAffectAll)

            Next
            rs.Close()
            Cn.Close()
        End If
        Finally
            If Cn.State = ADODB.ObjectStateEnum.adStateOpen Then Cn.Close()
        End Try

        MsgBox("OK - Varianti Salvate.", MsgBoxStyle.Information)

        cmdSalva.Enabled = False
        cmdNuovo.Enabled = True

    End Sub


    Private Sub cmdChiudi_Click(sender As Object, e As EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub
    Private Sub cmdNuovo_Click(sender As Object, e As EventArgs) Handles cmdNuovo.Click

    End Sub
    Private Sub cmdCerca_Click(sender As Object, e As EventArgs) Handles cmdCerca.Click

    End Sub
    Private Sub cmdAnnulla_Click(sender As Object, e As EventArgs) Handles cmdAnnulla.Click

        AggiungiEventoFocus(Me)

        cmdSalva.Enabled = False
        cmdStampa.Enabled = True
        cmdElimina.Enabled = False
        cmdModifica.Enabled = False
        cmdAnnulla.Enabled = True
        cmdNuovo.Enabled = True

    End Sub
    Private Sub cmdGeneraTaglie1_Click(sender As Object, e As EventArgs) Handles cmdGeneraTaglie1.Click


        Dim n As Double
        If Me.CheckBox1.Checked = True Then
            n = n + 1
        End If
        If Me.CheckBox2.Checked = True Then
            n = n + 1
        End If
        If Me.CheckBox3.Checked = True Then
            n = n + 1
        End If
        If Me.CheckBox4.Checked = True Then
            n = n + 1
        End If
        If Me.CheckBox5.Checked = True Then
            n = n + 1
        End If
        If Me.CheckBox6.Checked = True Then
            n = n + 1
        End If
        If Me.CheckBox7.Checked = True Then
            n = n + 1
        End If
        If Me.CheckBox8.Checked = True Then
            n = n + 1
        End If
        If Me.CheckBox9.Checked = True Then
            n = n + 1
        End If
        If Me.CheckBox10.Checked = True Then
            n = n + 1
        End If

        ' The count only feeds the zero check below; txtTaglie itself is hidden.
        Me.txtTaglie.Text = n

        If CDbl(Me.txtTaglie.Text) = 0 Or Me.txtTaglie.Text = "" Then
            MsgBox("ATTENZIONE !!! - Per generare le taglie devi selezionare almeno un check.", MsgBoxStyle.Critical) : Exit Sub

        Else

            ' Rows are appended after any already present, so generating twice adds the sizes
            ' twice.
            With Me.GridTaglie
                ' The hidden ID column gets the current row count for the first three sizes and a
                ' fixed number for the rest. On an empty grid with XXS, S and L checked, the IDs
                ' are 0, 1 and 5.
                If Me.CheckBox1.Checked = True Then Me.GridTaglie.Rows.Insert(Me.GridTaglie.RowCount, New String() {(Me.GridTaglie.Rows.Count), CheckBox1.Text})
                If Me.CheckBox2.Checked = True Then Me.GridTaglie.Rows.Insert(Me.GridTaglie.RowCount, New String() {(Me.GridTaglie.Rows.Count), CheckBox2.Text})
                If Me.CheckBox3.Checked = True Then Me.GridTaglie.Rows.Insert(Me.GridTaglie.RowCount, New String() {(Me.GridTaglie.Rows.Count), CheckBox3.Text})
                If Me.CheckBox4.Checked = True Then Me.GridTaglie.Rows.Insert(Me.GridTaglie.RowCount, New String() {(4), CheckBox4.Text})
                If Me.CheckBox5.Checked = True Then Me.GridTaglie.Rows.Insert(Me.GridTaglie.RowCount, New String() {(5), CheckBox5.Text})
                If Me.CheckBox6.Checked = True Then Me.GridTaglie.Rows.Insert(Me.GridTaglie.RowCount, New String() {(6), CheckBox6.Text})
                If Me.CheckBox7.Checked = True Then Me.GridTaglie.Rows.Insert(Me.GridTaglie.RowCount, New String() {(7), CheckBox7.Text})
                If Me.CheckBox8.Checked = True Then Me.GridTaglie.Rows.Insert(Me.GridTaglie.RowCount, New String() {(8), CheckBox8.Text})
                If Me.CheckBox9.Checked = True Then Me.GridTaglie.Rows.Insert(Me.GridTaglie.RowCount, New String() {(9), CheckBox9.Text})
                If Me.CheckBox10.Checked = True Then Me.GridTaglie.Rows.Insert(Me.GridTaglie.RowCount, New String() {(10), CheckBox10.Text})
            End With


        End If
    End Sub

    Private Sub CheckBox11_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox11.CheckedChanged
        ' Unchecking also clears boxes that were ticked one by one.
        If CheckBox11.Checked = True Then
            CheckBox1.Checked = True
            CheckBox2.Checked = True
            CheckBox3.Checked = True
            CheckBox4.Checked = True
            CheckBox5.Checked = True
            CheckBox6.Checked = True
            CheckBox7.Checked = True
            CheckBox8.Checked = True
            CheckBox9.Checked = True
            CheckBox10.Checked = True
        Else
            CheckBox1.Checked = False
            CheckBox2.Checked = False
            CheckBox3.Checked = False
            CheckBox4.Checked = False
            CheckBox5.Checked = False
            CheckBox6.Checked = False
            CheckBox7.Checked = False
            CheckBox8.Checked = False
            CheckBox9.Checked = False
            CheckBox10.Checked = False

        End If


    End Sub


    Private Sub cmdGeneraTaglie2_Click(sender As Object, e As EventArgs) Handles cmdGeneraTaglie2.Click
        Dim DallaTaglia As Double
        Dim AllaTaglia As Double
        Dim n As Double
        Dim i As Double
        Dim PassoAllaTaglia As Double

        If Me.TextBox2.Text = "" Or Me.TextBox3.Text = "" Then Exit Sub
        DallaTaglia = Me.TextBox2.Text
        AllaTaglia = Me.TextBox3.Text

        n = AllaTaglia - DallaTaglia + 1
        If Me.TextBox4.Text <> Nothing Then
            PassoAllaTaglia = CDbl(Me.TextBox4.Text)
        Else
            PassoAllaTaglia = 1
        End If
        ' A step of 0.5 gets its own count. The range-plus-one figure is doubled and then reduced
        ' by one, so 38 to 42 gives 5 * 2 - 1 = 9 rows, from 38 to 42; the general formula below
        ' would give 10. The string "0,5" is converted with the current culture, so it equals 0.5
        ' only where the comma is the decimal separator.
        Select Case PassoAllaTaglia
            Case "0,5"

                n = n * 2
                Me.TextBox1.Text = n - 1
            Case Else
                ' Other steps divide the inclusive count by the step and round up with Arrotonda.
                ' For example, 38 to 42 step 2 gives 5 / 2 = 2.5, rounded up to 3 rows (38, 40,
                ' 42); step 1 gives 5 rows.
                n = n * (1 / PassoAllaTaglia)
                Me.TextBox1.Text = Arrotonda(n, 1)
        End Select

        i = Me.TextBox1.Text

        Me.TextBox1.Text = i
        ' This generator replaces the whole size grid, while the check-box generators append to
        ' it.
        Me.GridTaglie.Rows.Clear()

        For c As Double = 0 To i - 1
            With Me.GridTaglie
                Me.GridTaglie.Rows.Insert(Me.GridTaglie.RowCount, New String() {Me.GridTaglie.RowCount, (DallaTaglia + (c * PassoAllaTaglia))})
            End With
        Next


    End Sub
    ''' <summary>
    ''' Rounds valore up to the next multiple of arrotondamento and leaves exact multiples
    ''' unchanged: Arrotonda(2.5, 1) = 3, Arrotonda(7, 5) = 10, Arrotonda(6, 1) = 6.
    ''' </summary>
    Public Function Arrotonda(ByVal valore As Double, _
     ByVal arrotondamento As Double) As Double
        ' Errors are swallowed; if one happens before Arrotonda is assigned, the function returns
        ' 0.
        On Error Resume Next

        Dim result As Double

        'calcola valore di arrotondamento
        result = valore / arrotondamento

        'arrotonda il valore
        If Int(result) = result Then

            'non occorre
            Arrotonda = valore

        Else

            'arrotondamento
            result = Int(result) + 1

            'risultato
            Arrotonda = result * arrotondamento

        End If
    End Function


    Private Sub cmdGeneraColori_Click(sender As Object, e As EventArgs) Handles cmdGeneraColori.Click


        With Me.GridColori

            ' The hidden ID is the row count before the insert. Description and cost are taken as
            ' typed, and a blank cost is later saved as 0.
            Me.GridColori.Rows.Insert(Me.GridColori.RowCount, New String() {(Me.GridColori.Rows.Count), TextBox6.Text, TextBox7.Text})

        End With
        ' The boxes are cleared and focused so the next colour can be typed straight away.
        Me.TextBox6.Text = ""
        Me.TextBox7.Text = ""
        Me.TextBox6.Focus()


    End Sub

    Private Sub GridTaglie_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GridTaglie.CellEndEdit
        Dim cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        cn.ConnectionString = strConn
        cn.Open()
        If e.ColumnIndex = 2 Then
            Dim sSQL As String
            Dim costo As Double
            ' Both the displayed cost and the SQL text come from this Double. The comma is
            ' replaced by a dot because turning a Double into text follows the culture's decimal
            ' separator.
            costo = Me.GridTaglie.CurrentRow.Cells(2).Value

            Me.GridTaglie.CurrentRow.Cells(2).Value = Format(costo, "N2")
            sSQL = "UPDATE taglie SET  costoagg =  " & Replace(costo, ",", ".")
            sSQL = sSQL & " WHERE idt = ?"

            Dim Comando As New ADODB.Command
            Comando.ActiveConnection = cn
            Comando.CommandText = sSQL
            ' The row is chosen by the hidden ID of the row just edited.
            Comando.Parameters.Append(Comando.CreateParameter("idt", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 50, Me.GridTaglie.Rows(e.RowIndex).Cells(0).Value))
            Comando.Execute()

        End If
        cn.Close()

    End Sub
    Private Sub GridTaglie_DoubleClick(sender As Object, e As EventArgs) Handles GridTaglie.DoubleClick
        ' The picked ID goes to txtIDT, which cmdElimina uses to decide on the size delete.
        Me.txtIDT.Text = Me.GridTaglie.SelectedCells(0).Value
        cmdElimina.Enabled = True
    End Sub

    Private Sub GridColori_DoubleClick(sender As Object, e As EventArgs) Handles GridColori.DoubleClick
        ' The picked ID goes to txtIDC, which cmdElimina uses to decide on the colour delete.
        Me.txtIDC.Text = Me.GridColori.SelectedCells(0).Value
        cmdElimina.Enabled = True
    End Sub

    Private Sub cmdGeneraTaglie3_Click(sender As Object, e As EventArgs) Handles cmdGeneraTaglie3.Click
        Dim n As Double

        If Me.CheckBox12.Checked = True Then
            n = n + 1
        End If

        Me.txtTaglie.Text = n

        If CDbl(Me.txtTaglie.Text) = 0 Or Me.txtTaglie.Text = "" Then
            MsgBox("ATTENZIONE !!! - Per generare le taglie devi selezionare il check.", MsgBoxStyle.Critical) : Exit Sub

        Else
            ' The single size is appended on every click, like the other check-box generators.
            If Me.CheckBox12.Checked = True Then Me.GridTaglie.Rows.Insert(Me.GridTaglie.RowCount, New String() {(Me.GridTaglie.Rows.Count), CheckBox12.Text})


        End If
    End Sub

    ''' <summary>
    ''' Leaves CheckBox11 as it is.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Me.CheckBox1.Checked = True Then Me.CheckBox1.Checked = False
        If Me.CheckBox2.Checked = True Then Me.CheckBox2.Checked = False
        If Me.CheckBox3.Checked = True Then Me.CheckBox3.Checked = False
        If Me.CheckBox4.Checked = True Then Me.CheckBox4.Checked = False
        If Me.CheckBox5.Checked = True Then Me.CheckBox5.Checked = False
        If Me.CheckBox6.Checked = True Then Me.CheckBox6.Checked = False
        If Me.CheckBox7.Checked = True Then Me.CheckBox7.Checked = False
        If Me.CheckBox8.Checked = True Then Me.CheckBox8.Checked = False
        If Me.CheckBox9.Checked = True Then Me.CheckBox9.Checked = False
        If Me.CheckBox10.Checked = True Then Me.CheckBox10.Checked = False

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.TextBox2.Text = ""
        Me.TextBox3.Text = ""
        Me.TextBox4.Text = ""
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        If Me.CheckBox12.Checked = True Then Me.CheckBox12.Checked = False
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)
        CaricaTabellaColori()
    End Sub

    ''' <summary>
    ''' Closing only hides the panel; its rows stay until the next load.
    ''' </summary>
    Private Sub GroupBox7_DoubleClick(sender As Object, e As EventArgs) Handles GroupBox7.DoubleClick, PictureBox1.Click
        Me.GroupBox7.Visible = False

    End Sub

    ''' <summary>
    ''' Runs on every keystroke in either filter box, reopening the connection and reloading the
    ''' grid each time.
    ''' </summary>
    Private Sub txtRCodice_TextChanged(sender As Object, e As EventArgs) Handles txtRCodice.TextChanged, txtRDescrizione.TextChanged
        CaricaTabellaColori()
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click, DataGridTabellaColori.DoubleClick

        ' Puts "code - description" into the colour description box for cmdGeneraColori.
        ' SelectedRows(0) needs a selected row to exist.
        Me.TextBox6.Text = DataGridTabellaColori.SelectedRows(0).Cells(1).Value.ToString & " - " & DataGridTabellaColori.SelectedRows(0).Cells(2).Value.ToString
        Me.GroupBox7.Visible = False
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        CaricaTabellaColori()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim n As Double

        If Me.CheckBox16.Checked = True Then
            n = n + 1
        End If
        If Me.CheckBox17.Checked = True Then
            n = n + 1
        End If
        If Me.CheckBox18.Checked = True Then
            n = n + 1
        End If
        If Me.CheckBox19.Checked = True Then
            n = n + 1
        End If
        If Me.CheckBox20.Checked = True Then
            n = n + 1
        End If
        If Me.CheckBox21.Checked = True Then
            n = n + 1
        End If
        If Me.CheckBox22.Checked = True Then
            n = n + 1
        End If
        If Me.CheckBox23.Checked = True Then
            n = n + 1
        End If

        Me.txtTaglie.Text = n

        If CDbl(Me.txtTaglie.Text) = 0 Or Me.txtTaglie.Text = "" Then
            MsgBox("ATTENZIONE !!! - Per generare le taglie devi selezionare almeno un check.", MsgBoxStyle.Critical) : Exit Sub

        Else

            With Me.GridTaglie
                ' Children's sizes follow the same ID rule, starting from CheckBox23 (0/1): the
                ' first three take the row count, and the rest take fixed numbers 4 to 8.
                If Me.CheckBox23.Checked = True Then Me.GridTaglie.Rows.Insert(Me.GridTaglie.RowCount, New String() {(Me.GridTaglie.Rows.Count), CheckBox23.Text})
                If Me.CheckBox22.Checked = True Then Me.GridTaglie.Rows.Insert(Me.GridTaglie.RowCount, New String() {(Me.GridTaglie.Rows.Count), CheckBox22.Text})
                If Me.CheckBox21.Checked = True Then Me.GridTaglie.Rows.Insert(Me.GridTaglie.RowCount, New String() {(Me.GridTaglie.Rows.Count), CheckBox21.Text})
                If Me.CheckBox20.Checked = True Then Me.GridTaglie.Rows.Insert(Me.GridTaglie.RowCount, New String() {(4), CheckBox20.Text})
                If Me.CheckBox19.Checked = True Then Me.GridTaglie.Rows.Insert(Me.GridTaglie.RowCount, New String() {(5), CheckBox19.Text})
                If Me.CheckBox18.Checked = True Then Me.GridTaglie.Rows.Insert(Me.GridTaglie.RowCount, New String() {(6), CheckBox18.Text})
                If Me.CheckBox17.Checked = True Then Me.GridTaglie.Rows.Insert(Me.GridTaglie.RowCount, New String() {(7), CheckBox17.Text})
                If Me.CheckBox16.Checked = True Then Me.GridTaglie.Rows.Insert(Me.GridTaglie.RowCount, New String() {(8), CheckBox16.Text})

            End With


        End If
    End Sub

    ''' <summary>
    ''' Unchecking also clears children's sizes that were ticked one by one.
    ''' </summary>
    Private Sub CheckBox13_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox13.CheckedChanged
        If CheckBox13.Checked = True Then
            CheckBox16.Checked = True
            CheckBox17.Checked = True
            CheckBox18.Checked = True
            CheckBox19.Checked = True
            CheckBox20.Checked = True
            CheckBox21.Checked = True
            CheckBox22.Checked = True
            CheckBox23.Checked = True
        Else
            CheckBox16.Checked = False
            CheckBox17.Checked = False
            CheckBox18.Checked = False
            CheckBox19.Checked = False
            CheckBox20.Checked = False
            CheckBox21.Checked = False
            CheckBox22.Checked = False
            CheckBox23.Checked = False

        End If
    End Sub

    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click
        If Me.CheckBox23.Checked = True Then Me.CheckBox23.Checked = False
        If Me.CheckBox22.Checked = True Then Me.CheckBox22.Checked = False
        If Me.CheckBox21.Checked = True Then Me.CheckBox21.Checked = False
        If Me.CheckBox20.Checked = True Then Me.CheckBox20.Checked = False
        If Me.CheckBox19.Checked = True Then Me.CheckBox19.Checked = False
        If Me.CheckBox18.Checked = True Then Me.CheckBox18.Checked = False
        If Me.CheckBox17.Checked = True Then Me.CheckBox17.Checked = False
        If Me.CheckBox16.Checked = True Then Me.CheckBox16.Checked = False


    End Sub

End Class
