' Fills the line-entry fields of a promotions form from price tables and appends the entered line
' to the DettOrdine grid. CaricaArticolo reads the MySQL listino table through strConnMySQL, while
' CaricaSingoloPrezzoNetto and EsistonoPezzature read net prices and pezzature through ADODB and
' strConn. InserisciRiga validates the fields, handles an article already in the grid, may
' allocate a promotion number when txtNumOrd is empty, then adds a grid row and clears the entry
' fields. State is shared through the form controls and the fields frmtDec and Salta; frmtDec is
' set by CaricaSingoloPrezzoNetto and read when prices are formatted.
Imports System.ComponentModel
Imports ADODB
Imports System.Text
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel
Imports MySql.Data.MySqlClient
Imports EASendMail
Imports System.Net.Mail

Partial Public Class frmPromozioni
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only when txtIDMan is numeric and a code or description is filled in. It reads up to
    ''' 100 listino rows for that supplier, filtered by code when txtCodArticolo has text. Each row
    ''' overwrites the same fields, so when several rows match, the last one in code order is what
    ''' stays on screen.
    ''' </summary>
    Private Sub CaricaArticolo(CodiceArticolo As String)
        DataGridView1.Rows.Clear()
        DataGridView1.Visible = False
        ButtonChiudiGrid.Visible = False

        ' Lets the hidden grid repaint before the blocking query starts.
        Application.DoEvents()

        If (txtCodArticolo.Text <> "" Or txtDesArticolo.Text <> "") And IsNumeric(txtIDMan.Text) Then
            Dim cn As New MySqlConnection
            Dim cmd2 As MySqlCommand = cn.CreateCommand
            Dim condizionexL As String = ""
            Dim sql As String

            Dim cn1 As ADODB.Connection = New ADODB.Connection
            Dim rs1 As ADODB.Recordset = New ADODB.Recordset
            Dim condizione As String
            condizione = ""

            cn.ConnectionString = strConnMySQL

            cn.Open()

            ' The text box only decides whether the filter is added. The bound value is the
            ' CodiceArticolo argument.
            If txtCodArticolo.Text <> "" Then condizionexL = condizionexL & " and listino.codicearticolo = @codicearticolo"

            sql = "SELECT *"

            sql = sql & " FROM listino"
            sql = sql & " WHERE listino.idman = " & txtIDMan.Text & condizionexL & " order by listino.codicearticolo limit 100"

            cmd2 = New MySqlCommand(sql, cn)
            If txtCodArticolo.Text <> "" Then cmd2.Parameters.AddWithValue("@codicearticolo", CodiceArticolo)

            Dim ds As MySql.Data.MySqlClient.MySqlDataReader = cmd2.ExecuteReader
            Dim Prezzo2 As Double


            lblCaric.Visible = True
            Application.DoEvents()
            Do While ds.Read()
                txtCodArticolo.Text = ds.GetString("codicearticolo")
                txtDesArticolo.Text = ds.GetString("Descrizione")
                cbUM.Text = ds.GetString("unitadimisura")
                ' An empty listino becomes 1. Values 1 to 4 pick listinoass, listinoriv,
                ' listinocli or listinopub. Any other value leaves Prezzo2 as it was, which is 0
                ' on the first row.
                If cbListino.Text = "" Then cbListino.Text = 1
                txtMolt.Text = ds.GetString("moltiplicatore")
                txtCF.Text = ds.GetString("Quantita")
                txtQnt.Text = 1

                If cbListino.Text = 1 Then Prezzo2 = CDbl(ds.GetDouble("listinoass").ToString)
                If cbListino.Text = 2 Then Prezzo2 = CDbl(ds.GetDouble("listinoriv").ToString)
                If cbListino.Text = 3 Then Prezzo2 = CDbl(ds.GetDouble("listinocli").ToString)
                If cbListino.Text = 4 Then Prezzo2 = CDbl(ds.GetDouble("listinopub").ToString)

                ' The number of decimals comes from frmtDec. For example, with frmtDec 3, the
                ' value 12.5 is shown as 12.500 using the current culture's separators.
                txtPrezzo.Text = Format(Prezzo2, "N" & frmtDec)


                txtPercIva.Text = ds.GetString("PercIva")
                ' A datalistino2 of zero clears CheckConfezione. Any other value leaves the check
                ' box unchanged, because this code never sets it to checked.
                If CDbl(ds.GetString("datalistino2")) = 0 Then CheckConfezione.Checked = False
            Loop
            ds.Close()
            cn.Close()
            Application.DoEvents()
            lblCaric.Visible = False
            Application.DoEvents()
        End If
    End Sub
    ''' <summary>
    ''' Looks first for a net price for supplier, customer and article. If none exists, it looks for
    ''' a generic net price with no customer and asks the user before applying it. A zero or empty
    ''' argument drops that filter. "WHERE 1" lets each condition begin with AND.
    ''' </summary>
    Public Sub CaricaSingoloPrezzoNetto(ByVal CodMan As Integer, Optional ByVal CodCli As Integer = 0, Optional ByVal CodArt As String = "", Optional ByVal prosegui As Boolean = True)
        Dim oldCursor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        Dim cn1 As ADODB.Connection = New ADODB.Connection
        Dim rs1 As ADODB.Recordset = New ADODB.Recordset
        Dim condizione As String
        cn1.Open(strConn)
        condizione = ""

        'Legge numero decimali mandante
        frmtDec = NumeroDecimali(CodMan)

        ' For example, CodMan 5, CodCli 0 and CodArt "A1" give "WHERE 1  and IDMan = 5 and CodArt
        ' = ?".
        If CodMan > 0 Then condizione = condizione & " and IDMan = " & CodMan & ""
        If CodCli > 0 Then condizione = condizione & " and IDCli = " & CodCli & ""
        If CodArt <> "" Then condizione = condizione & " and CodArt = ?"

        Dim SQLstring As String = "SELECT * FROM listinoprezzinetti WHERE 1 " & condizione & " "
        Dim cmd1 As ADODB.Command = New ADODB.Command
        cmd1.ActiveConnection = cn1
        cmd1.CommandText = SQLstring
        ' This single parameter stays on cmd1. The fallback query below still has exactly one
        ' placeholder, so it reuses the parameter.
        If CodArt <> "" Then cmd1.Parameters.Append(cmd1.CreateParameter("CodArt", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(CodArt), CodArt))
        rs1.Open(cmd1, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If Not rs1.EOF Then
            ' Tag keeps the code as well. InserisciRiga resets Tag to an empty string after a line
            ' is added.
            txtCodArticolo.Tag = "" & rs1.Fields("codart").Value.ToString
            txtCodArticolo.Text = "" & rs1.Fields("codart").Value.ToString
            txtDesArticolo.Text = "" & rs1.Fields("descrizione").Value.ToString
            cbUM.Text = "" & rs1.Fields("unitamisura").Value.ToString
            txtCF.Text = "" & rs1.Fields("confezione").Value.ToString
            txtQnt.Text = 1
            ' Here the price is copied as stored. The generic branch below formats it with
            ' frmtDec.
            txtPrezzo.Text = "" & rs1.Fields("prezzo").Value.ToString
            txtPercIva.Text = "" & rs1.Fields("perciva").Value.ToString
            txtSE.Text = "" & rs1.Fields("percaz").Value.ToString
            ' Clears any discounts left in the fields, so none are added on top of the net price.
            txtSc1.Text = 0
            txtSc2.Text = 0
            txtSc3.Text = 0
            txtSc4.Text = 0
            txtSc5.Text = 0

            txtQnt.Focus()
        Else
            ' Fallback lookup: same supplier and article, but only rows whose idcli is NULL.
            condizione = ""
            rs1.Close()
            If CodMan > 0 Then condizione = condizione & " AND IDMan = " & CodMan & ""
            If CodArt <> "" Then condizione = condizione & " AND CodArt = ?"
            SQLstring = "SELECT * FROM listinoprezzinetti WHERE 1 " & condizione & " AND idcli IS NULL"
            cmd1.CommandText = SQLstring
            rs1.Open(cmd1, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If Not rs1.EOF Then
                Dim risposta As MsgBoxResult
                ' Shows the generic net price formatted with frmtDec and applies it only if the
                ' user answers Yes.
                risposta = MsgBox("ATTENZIONE - Esiste PREZZO NETTO per l'articolo scelto. " & vbNewLine & vbNewLine & Format(rs1.Fields("prezzo").Value, "N" & frmtDec) & vbNewLine & vbNewLine & "Vuoi applicarlo ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
                If risposta = MsgBoxResult.Yes Then
                    txtCodArticolo.Tag = "" & rs1.Fields("codart").Value.ToString
                    txtCodArticolo.Text = "" & rs1.Fields("codart").Value.ToString
                    txtDesArticolo.Text = "" & rs1.Fields("descrizione").Value.ToString
                    cbUM.Text = "" & rs1.Fields("unitamisura").Value.ToString
                    txtCF.Text = "" & rs1.Fields("confezione").Value.ToString
                    txtQnt.Text = 1
                    txtPrezzo.Text = Format(rs1.Fields("prezzo").Value, "N" & frmtDec)
                    txtPercIva.Text = "" & rs1.Fields("perciva").Value.ToString
                    ' A NULL percaz leaves txtSE unchanged in this branch.
                    If Not IsDBNull(rs1.Fields("percaz").Value) Then txtSE.Text = "" & rs1.Fields("percaz").Value.ToString
                    txtSc1.Text = 0
                    txtSc2.Text = 0
                    txtSc3.Text = 0
                    txtSc4.Text = 0
                    txtSc5.Text = 0
                    txtQnt.Focus()
                    ' Salta is set only when a generic net price is accepted.
                    Salta = True
                Else
                    ' Each early exit closes the recordset and connection and restores the cursor
                    ' itself, because the cleanup at the end is skipped.
                    rs1.Close()
                    cn1.Close()
                    Cursor.Current = oldCursor
                    Exit Sub
                End If
            Else
                rs1.Close()
                cn1.Close()
                Cursor.Current = oldCursor
                Exit Sub
            End If
        End If
        rs1.Close()
        cn1.Close()

        Cursor.Current = oldCursor
    End Sub
    ''' <summary>
    ''' Reports whether pezzature has any row for the supplier and article. It colours Button1
    ''' GreenYellow when a row is found and LightGray otherwise. If an exception occurs, the message
    ''' is shown and trovato is returned as it stood, which is False unless the lookup had already
    ''' succeeded.
    ''' </summary>
    Private Function EsistonoPezzature(CodiceArticolo As String, codiceMandante As String) As Boolean
        Dim trovato As Boolean = False
        Try
            Dim cn1 As ADODB.Connection = New ADODB.Connection
            Dim rs1 As ADODB.Recordset = New ADODB.Recordset
            Dim Strsql As String = ""
            Dim oldCursor As Cursor = Cursor.Current
            Cursor.Current = Cursors.WaitCursor
            cn1.ConnectionString = strConn
            cn1.Open()

            Strsql = "SELECT * FROM pezzature WHERE IDMan = ? AND CodiceArticolo = ?"
            Dim cmd1 As ADODB.Command = New ADODB.Command
            cmd1.ActiveConnection = cn1
            cmd1.CommandText = Strsql
            ' Math.Max keeps the declared parameter size at least 1, so an empty code still
            ' produces a valid adVarChar parameter.
            cmd1.Parameters.Append(cmd1.CreateParameter("IDMan", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(codiceMandante)), codiceMandante))
            cmd1.Parameters.Append(cmd1.CreateParameter("CodiceArticolo", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(CodiceArticolo)), "" & CodiceArticolo))
            rs1.Open(cmd1, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If rs1.EOF Then
                trovato = False
            Else
                trovato = True
            End If

            Me.Button1.BackColor = Color.GreenYellow
            If trovato Then
                Me.Button1.BackColor = Color.GreenYellow
            Else
                Me.Button1.BackColor = Color.LightGray
            End If

            rs1.Close()
            cn1.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
        Return trovato
    End Function
    ''' <summary>
    ''' Inserting a line is exposed as InserisciRiga so it can also be called outside the button.
    ''' </summary>
    Public Sub cmdIns_Click(sender As Object, e As EventArgs) Handles cmdIns.Click
        InserisciRiga()
    End Sub
    ''' <summary>
    ''' The checks run in order and stop at the first empty field among code, description, quantity,
    ''' pack and price.
    ''' </summary>
    Public Sub InserisciRiga()
        If txtCodArticolo.Text = "" Then
            MsgBox("Inserire il codice", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf txtDesArticolo.Text = "" Then
            MsgBox("Inserire la descrizione", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf txtQnt.Text = "" Then
            MsgBox("Inserire la quantità", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf txtCF.Text = "" Then
            MsgBox("Inserire la confezione", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf txtPrezzo.Text = "" Then
            MsgBox("Inserire il prezzo", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Clears the article selection grid before the line is added.
        DataGridView1.Rows.Clear()

        Dim cn1 As ADODB.Connection = New ADODB.Connection
        Dim rs1 As ADODB.Recordset = New ADODB.Recordset
        Dim rs2 As ADODB.Recordset = New ADODB.Recordset
        Dim condizione As String

        Dim Sconti As String = Nothing
        Dim nota As String = Nothing
        Dim Sconto1 As Double
        Dim Sconto2 As Double
        Dim Sconto3 As Double
        Dim Sconto4 As Double
        Dim Sconto5 As Double
        Dim Sconto1A As Double
        Dim Sconto2A As Double
        Dim Sconto3A As Double
        Dim Sconto4A As Double
        Dim Sconto5A As Double

        Dim MyOggi As String

        'per verificare se l'articolo è già stato aggiunto al dettaglio
        If txtIDRiga.Text = "0" Or txtIDRiga.Text = "" Then
            Dim tr As Boolean = False

            ' Column DataGridViewTextBoxColumn2 holds the article code, which is the second value
            ' given to Rows.Insert below. Selecting the match makes it CurrentRow, and the Yes
            ' branch relies on that.
            For Each row In DettOrdine.Rows
                If txtCodArticolo.Text = row.Cells("DataGridViewTextBoxColumn2").Value Then
                    DettOrdine.ClearSelection()
                    tr = True
                    DettOrdine.Rows(row.Index).Selected = True
                    DettOrdine.Rows(row.Index).Cells(0).Selected = True
                    DettOrdine.FirstDisplayedScrollingRowIndex = row.Index
                    DettOrdine.CurrentCell = DettOrdine.Item(1, row.Index)
                    Exit For
                End If
            Next
            If tr Then
                Dim risposta As MsgBoxResult
                risposta = MsgBox("L'articolo è già presente nell'ordine" & vbNewLine & vbNewLine & "Vuoi sommare la quantità (SI)" & vbNewLine & vbNewLine & "oppure aggiungere una nuova riga (NO) ?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question)
                ' No adds a separate row. It opens the connection and jumps to UP, which skips
                ' promotion-number allocation.
                If risposta = MsgBoxResult.No Then
                    cn1.ConnectionString = strConn
                    cn1.Open()
                    GoTo UP
                ElseIf risposta = MsgBoxResult.Yes Then
                    ' The new quantity is added to column 6, e.g. 3 + 2 = 5; column 7 is the price.
                    DettOrdine.CurrentRow.Cells(6).Value = Convert.ToDouble(DettOrdine.CurrentRow.Cells(6).Value) + Convert.ToDouble(txtQnt.Text)

                    ' Yes changes only the quantity of the existing row, clears the entry fields
                    ' and adds no row.
                    svuotacampidettaglio()
                    txtCodArticolo.Text = Nothing
                    txtDesArticolo.Text = Nothing
                    txtCodArticolo.Focus()
                    Exit Sub
                ElseIf risposta = MsgBoxResult.Cancel Then
                    Exit Sub
                End If
            End If
        End If

        cn1.ConnectionString = strConn
        cn1.Open()

        ' Allocates numbers only for a promotion without a number yet. For example, if the highest
        ' numpromo for this supplier in the year of txtDataOrd is 14, txtNumOrdMand becomes 15. If
        ' the supplier has none, it becomes 1.
        If txtNumOrd.Text = "" And txtIDMan.Text <> "" Then
            Dim SQLSTRING As String

            rs1.CursorLocation = CursorLocationEnum.adUseClient
            cn1.BeginTrans()
            ' CDate raises an exception if txtDataOrd does not hold a date.
            SQLSTRING = "SELECT max(numpromo) FROM promozioni WHERE codman=? AND year(datapromo) = " & Year(CDate(txtDataOrd.Text))
            Dim cmd1 As ADODB.Command = New ADODB.Command
            cmd1.ActiveConnection = cn1
            cmd1.CommandText = SQLSTRING
            cmd1.Parameters.Append(cmd1.CreateParameter("codman", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(txtIDMan.Text), txtIDMan.Text))
            rs1.Open(cmd1, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If IsDBNull(rs1.Fields(0).Value) Then
                txtNumOrdMand.Text = 1
            Else
                txtNumOrdMand.Text = rs1.Fields(0).Value + 1
            End If
            rs1.Close()
            rs1.Open(cmd1, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            SQLSTRING = "Select LAST_INSERT_ID()"
            rs1.Close()
            rs1.Open(SQLSTRING, cn1, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' LAST_INSERT_ID returns the value MySQL keeps for the session of cn1. An empty result
            ' rolls the transaction back and cancels the insert.
            txtNumOrd.Text = rs1.Fields(0).Value

            rs1.Close()
            If txtNumOrd.Text = "" Then
                MsgBox("Errore durante la generazione dell'ordine", MsgBoxStyle.Critical)
                cn1.RollbackTrans()
                Exit Sub
            End If
            cn1.CommitTrans()
        End If

UP:
        ' Empty fields default to 0, so the numeric comparisons below and the grid row get a
        ' value.
        If txtIDRiga.Text = "" Then txtIDRiga.Text = 0
        If txtSc1.Text = "" Then txtSc1.Text = 0
        If txtSc2.Text = "" Then txtSc2.Text = 0
        If txtSc3.Text = "" Then txtSc3.Text = 0
        If txtSc4.Text = "" Then txtSc4.Text = 0
        If txtSc5.Text = "" Then txtSc5.Text = 0

        Sconto1 = 0
        Sconto2 = 0
        Sconto3 = 0
        Sconto4 = 0
        Sconto5 = 0

        Sconto1A = 0
        Sconto2A = 0
        Sconto3A = 0
        Sconto4A = 0
        Sconto5A = 0

        ' Builds the discount text from the non-zero fields. For example, 10, 5, 0, 2, 0 produces
        ' "10", then "10+5", then "10+5+2".
        If txtSc1.Text <> "" And txtSc1.Text <> 0 Then
            Sconti = txtSc1.Text
            Sconto1 = CDbl(txtSc1.Text)
        End If
        If txtSc2.Text <> "" And txtSc2.Text <> 0 Then
            Sconti = txtSc1.Text + "+" + txtSc2.Text
            Sconto2 = CDbl(txtSc2.Text)
        End If
        If txtSc3.Text <> "" And txtSc3.Text <> 0 Then
            Sconti = Sconti + "+" + txtSc3.Text
            Sconto3 = CDbl(txtSc3.Text)
        End If
        If txtSc4.Text <> "" And txtSc4.Text <> 0 Then
            Sconti = Sconti + "+" + txtSc4.Text
            Sconto4 = CDbl(txtSc4.Text)
        End If
        If txtSc5.Text <> "" And txtSc5.Text <> 0 Then
            Sconti = Sconti + "+" + txtSc5.Text
            Sconto5 = CDbl(txtSc5.Text)
        End If

        ' With no discount, the column shows "0".
        If Sconti = "" Then Sconti = 0

        ' If frmtDec is 0 here, it defaults to 2.
        If frmtDec = 0 Then frmtDec = 2

        ' Column order: row id, code, description, unit, multiplier, pack, quantity, price, VAT,
        ' discount text, txtSE and note. The row is always appended at the end.
        DettOrdine.Rows.Insert(DettOrdine.RowCount, txtIDRiga.Text, txtCodArticolo.Text, txtDesArticolo.Text, cbUM.Text, txtMolt.Text, txtCF.Text, txtQnt.Text, txtPrezzo.Text, txtPercIva.Text, Sconti, txtSE.Text, txtNoteR.Text)
        svuotacampidettaglio()
        txtCodArticolo.Text = Nothing
        txtDesArticolo.Text = Nothing
        Button4.Enabled = True
        ' Resetting the row id to 0 makes the next insert count as new, so the duplicate check
        ' runs again.
        txtIDRiga.Text = 0
        txtCodArticolo.Tag = ""
        If DataGridView1.Visible Then
            DataGridView1.Focus()
        Else
            txtCodArticolo.Focus()
        End If

        Button1.BackColor = Color.LightGray

        cn1.Close()
        ' The date is locked once a line exists, because its year was used when the promotion
        ' number was allocated.
        txtDataOrd.Enabled = False

        ' Sorts by row id, column 0, then scrolls so the last row is visible.
        DettOrdine.Sort(DettOrdine.Columns(0), ListSortDirection.Ascending)
        DettOrdine.FirstDisplayedScrollingRowIndex = DettOrdine.RowCount - 1

    End Sub
    ''' <summary>
    ''' Clears the entry fields and the code Tag without touching the grid.
    ''' </summary>
    Private Sub cmdAzzera_Click(sender As Object, e As EventArgs) Handles cmdAzzera.Click
        svuotacampidettaglio()
        txtCodArticolo.Tag = Nothing
        txtCodArticolo.Text = Nothing
        txtDesArticolo.Text = Nothing
    End Sub
    ''' <summary>
    ''' Saves through Salva, passing False.
    ''' </summary>
    Private Sub SalvaOrdine_Click(sender As Object, e As EventArgs) Handles cmdSalvaOrdine.Click
        Salva(False)
    End Sub
    ''' <summary>
    ''' Switches the form into edit mode by enabling save and disabling this button.
    ''' </summary>
    Private Sub ModificaOrdine_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdModificaOrdine.Click
        cmdSalvaOrdine.Enabled = True
        cmdModificaOrdine.Enabled = False
    End Sub
End Class
