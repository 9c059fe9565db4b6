' Shows the past order lines of one customer for one mandante and copies the chosen ones into an
' open order or quote. CaricaListaArticoliOrdinati fills DettStorico from dettordini joined with
' ordini, either as a filtered history or as a top-100 ranking. CaricaListaArticoliOrdinatiF fills
' DataGridFast from QOrdineFast, and swaps in prices from EsistePROMO where an active promotion
' exists. The apply handlers first create the order or quote header when the target has no id yet.
' They then write the lines, either by copying database rows (cmdApplica) or by filling the target
' form's fields and calling its InserisciRiga per line, and finally reload the target grid from
' the database. EsistePROMO writes the shared promotion fields impPro, scoPro, scePro and qntPro,
' and the fast loader reads them right after each call, so that call must come first for every
' row.
Imports System.ComponentModel
Imports MySql.Data.MySqlClient
Public Class frmStorico
    ''' <summary>
    ''' Decimal places used for prices, as "N" &amp; frmtDec. Each loader sets it from
    ''' NumeroDecimali(IDM) before formatting any price; with 3 a list price of 12.5 is shown with
    ''' three decimals.
    ''' </summary>
    Dim frmtDec As Integer
    ''' <summary>
    ''' Promotion price found by EsistePROMO; the fast loader writes it into both the list-price and
    ''' net-price cells of a promoted row. It is reset to 0 when no promotion is found.
    ''' </summary>
    Dim impPro As Double = 0
    ''' <summary>
    ''' Discount string of the found promotion; it goes into the discount cell only when scePro is
    ''' empty.
    ''' </summary>
    Dim scoPro As String = ""
    ''' <summary>
    ''' Extra discount of the found promotion. When it is not empty, it replaces scoPro in the
    ''' discount cell and the quantity cell is left blank instead of being prefilled.
    ''' </summary>
    Dim scePro As String = ""
    ''' <summary>
    ''' Promotion quantity, prefilled into the quantity cell of a promoted row when scePro is empty.
    ''' EsistePROMO does not reset it on a miss, but it is read only on a hit.
    ''' </summary>
    Dim qntPro As Double = 1
    ''' <summary>The open order (FormOrdine) or quote (FormPreventivo) that InserisciRiga/InserisciRigaF fill.</summary>
    Dim Destinazione As Form
    ''' <summary>
    ''' Searches Destinazione and all its nested containers for a control with the given name and
    ''' returns the first match. If no control has that name, indexing the empty result throws.
    ''' Destinazione must be set first; Button1_Click and Button4_Click set it before InserisciRiga
    ''' or InserisciRigaF run.
    ''' </summary>
    Private Function Campo(ByVal Nome As String) As Control
        Return Destinazione.Controls.Find(Nome, True)(0)
    End Function
    ''' <summary>
    ''' Emptying the customer combo also empties the hidden id, so Button2_Click and the checkbox
    ''' handlers see no customer and skip the reload.
    ''' </summary>
    Private Sub cbClientes_LostFocus(sender As Object, e As EventArgs) Handles cbClienteS.LostFocus
        If cbClienteS.Text = "" Then
            txtIDCliS.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the mandante: no visible text means no id.
    ''' </summary>
    Private Sub cbMandantes_LostFocus(sender As Object, e As EventArgs) Handles cbMandanteS.LostFocus
        If cbMandanteS.Text = "" Then
            txtIDManS.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Copies the main window's icon and passes the form to AggiungiEventoFocus once, when the form
    ''' is first loaded.
    ''' </summary>
    Private Sub frmStorico_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = frmMain.Icon
        AggiungiEventoFocus(Me)
    End Sub

    ''' <summary>
    ''' SelectedIndex is -1 while the list is binding or when typed text matches no item. Copying
    ''' only when an item is chosen keeps txtIDCliS holding a real key value.
    ''' </summary>
    Private Sub cbCliente_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbClienteS.SelectedValueChanged
        If cbClienteS.SelectedIndex >= 0 Then
            txtIDCliS.Text = cbClienteS.SelectedValue.ToString
        End If
    End Sub

    ''' <summary>
    ''' Same guard for the mandante id, which NumeroDecimali and the filters read as a number.
    ''' </summary>
    Private Sub cbMandante_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbMandanteS.SelectedValueChanged
        If cbMandanteS.SelectedIndex >= 0 Then
            txtIDManS.Text = cbMandanteS.SelectedValue.ToString
        End If
    End Sub

    ''' <summary>
    ''' Makes text fit inside a quoted MySQL literal by doubling backslashes and single quotes. For
    ''' example, L'ape\b becomes L''ape\\b, so the quote cannot close the literal early.
    ''' </summary>
    Private Function TestoSql(ByVal valore As String) As String
        Return Replace(Replace(valore, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Lets only an integer reach the SQL text. The value is parsed as Long with the invariant
    ''' culture and written back, so " 42 " becomes "42". Text such as "4.2", "" or letters throws a
    ''' FormatException before the query is built.
    ''' </summary>
    Private Function NumeroSql(ByVal valore As String) As String
        Return Long.Parse(valore, System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Fills DettStorico for the given customer and mandante. The text, period and current-order
    ''' filters come from the form's controls. CheckBox2 switches to the top-100 ranking instead of
    ''' the line-by-line history.
    ''' </summary>
    Sub CaricaListaArticoliOrdinati(IDC As Integer, IDM As Integer)
        ' The ids are written from the arguments, so the txtIDManS and txtIDCliS checks below are
        ' always true in this method and both filters are always applied.
        txtIDCliS.Text = IDC
        txtIDManS.Text = IDM
        Dim conn As New MySqlConnection
        Dim cmd As MySqlCommand = conn.CreateCommand
        Dim strSql As String
        Dim condizione As String = ""
        Dim strdalogic As String = ""
        Dim rd As ADODB.Recordset = New ADODB.Recordset
        Dim adoConn As ADODB.Connection = New ADODB.Connection
        Dim rdClienti As ADODB.Recordset = New ADODB.Recordset
        adoConn.ConnectionString = strConn
        adoConn.Open()
        ' Must be set before the loop, since every price cell is formatted with it.
        frmtDec = NumeroDecimali(IDM)
        ' Both text filters are prefix matches: typing ABC in txtCerca1 adds codart like 'ABC%'.
        ' The typed text goes through TestoSql first.
        If txtCerca1.Text <> "" Then
            condizione = condizione & " AND dettordini.codart like '" & TestoSql(txtCerca1.Text) & "%'"
        End If
        If txtCerca2.Text <> "" Then
            condizione = condizione & " AND dettordini.descrizione like '" & TestoSql(txtCerca2.Text) & "%'"
        End If

        ' The ids are appended unquoted, as numbers.
        If txtIDManS.Text <> "" Then
            condizione = condizione & " AND dettordini.codman = " & txtIDManS.Text
        End If

        If txtIDCliS.Text <> "" Then
            condizione = condizione & " AND dettordini.codcli = " & txtIDCliS.Text
        End If

        ' With CheckBox1 on, only orders dated from Dal to Al are kept; BETWEEN includes both end
        ' dates.
        If CheckBox1.Checked = True Then

            condizione = condizione & " AND ordini.DataOrd between '" & DateMySql(Dal.Value) & "' AND '" & DateMySql(Al.Value) & "'"
        End If
        ' Leaves out the lines of the order that is open in FormOrdine, so its own lines are not
        ' offered again. NumeroSql throws if that field holds anything but an integer.
        If FormOrdine.txtNumOrd.Text <> "" Then
            condizione = condizione & " AND dettordini.IDOrdine  <> " & NumeroSql(FormOrdine.txtNumOrd.Text)
        End If

        ' The join is needed for the order date used by the period filter and shown in the grid as
        ' dataordine.
        strdalogic = " INNER JOIN ordini On dettordini.IDOrdine = ordini.IDOrdine "
        ' "WHERE 1" is a condition that is always true, so every filter above can be appended with
        ' a leading AND.
        strSql = "Select *,ordini.DataOrd As dataordine FROM dettordini" & strdalogic & " WHERE 1 " & condizione & " ORDER BY FORMAT(ordini.DataOrd,'%d-%m-%Y') DESC"

        ' TOP mode drops the text, period and current-order filters. It groups by article, sums
        ' NR, and keeps the 100 most ordered articles.
        If CheckBox2.Checked = True Then
            ' The ranking ignores text, period and current-order filters, so the condition is
            ' rebuilt from the ids alone.
            condizione = ""
            If txtIDManS.Text <> "" Then
                condizione = condizione & " and dettordini.codman = " & IDM
            End If

            If txtIDCliS.Text <> "" Then
                condizione = condizione & " and dettordini.codcli = " & IDC
            End If
            ' Rows are grouped by article code and summed on NR. MySQL takes the description and
            ' net price from one row of each group, without choosing a specific one. Only the 100
            ' highest totals come back.
            strSql = "SELECT dettordini.CodArt, dettordini.Descrizione, sum(dettordini.NR) as quantita, dettordini.prznetto FROM dettordini Where 1 " & condizione & " group by dettordini.CodArt order by quantita desc limit 100"
        End If

        ' The recordset opens on a new ADO connection built from strConn on every call.
        rd.Open(strSql, adoConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' DoEvents lets the loading label and the cleared grid repaint before the loop, which can
        ' take a while on long histories.
        lblCaric.Visible = True
        DettStorico.Visible = True
        ' Clearing first makes each load replace the grid contents instead of adding to them.
        DettStorico.Rows.Clear()
        Application.DoEvents()
        Do While rd.EOF = False
            ' The branch must match the query chosen above, since the ranking query has no Numord,
            ' idriga or percentage columns.
            If CheckBox2.Checked = False Then

                ' Cell 14 gets idriga, which cmdApplica reads back to find the source line. Cells
                ' 15, 16 and 17 get PercAZ, PercAG and PercAG1, as InserisciRiga reads them.
                DettStorico.Rows.Insert(DettStorico.Rows.Count, New String() {rd.Fields("Numord").Value,
            rd.Fields("Numord").Value.ToString,
            Mid(rd.Fields("dataordine").Value.ToString, 1, 10),
            rd.Fields("codart").Value.ToString,
            rd.Fields("descrizione").Value.ToString,
            rd.Fields("um").Value.ToString,
            rd.Fields("moltiplicatore").Value.ToString,
            rd.Fields("conf").Value.ToString,
            rd.Fields("qnt").Value.ToString,
            rd.Fields("nr").Value.ToString,
            Format(rd.Fields("przlistino").Value, "N" & frmtDec),
            rd.Fields("scontistica").Value.ToString,
            Format(rd.Fields("prznetto").Value, "N" & frmtDec),
            rd.Fields("perciva").Value.ToString,
            rd.Fields("idriga").Value.ToString,
            rd.Fields("PercAZ").Value.ToString,
            rd.Fields("PercAG").Value.ToString,
            rd.Fields("PercAG1").Value.ToString})
            Else
                ' Ranking layout: only code, description, summed quantity (column 9) and net price
                ' (column 12) are filled. Columns 0 and 2 stay empty, which is why
                ' DettStorico_SortCompare steps aside in this mode, and CheckBox2_CheckedChanged
                ' hides the blank columns.
                DettStorico.Rows.Insert(DettStorico.Rows.Count, New String() {"",
                                      "",
                                      "",
                                      rd.Fields("codart").Value.ToString,
                                      rd.Fields("descrizione").Value.ToString,
                                      "",
                                      "",
                                      "",
                                      "",
                                      rd.Fields("quantita").Value,
                                      "",
                                      "",
                                     Format(rd.Fields("prznetto").Value, "N" & frmtDec)})

            End If

            rd.MoveNext()
        Loop
        ' The label counts the grid rows after the loop, so it matches what is shown.
        lblNumRigheOrdine.Text = "# Righe: " & DettStorico.Rows.Count
        Application.DoEvents()
        lblCaric.Visible = False
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Fills DataGridFast for quick entry. The rows are past lines from the QOrdineFast view with
    ''' an empty quantity cell (column 4). Any article with an active promotion for this customer
    ''' and mandante gets the promotion's values and a highlight.
    ''' </summary>
    Sub CaricaListaArticoliOrdinatiF(IDC As Integer, IDM As Integer)
        txtIDCliS.Text = IDC
        txtIDManS.Text = IDM
        Dim conn As New MySqlConnection
        Dim cmd As MySqlCommand = conn.CreateCommand
        Dim strSql As String
        Dim condizione As String = ""
        Dim rd As ADODB.Recordset = New ADODB.Recordset
        Dim adoConn As ADODB.Connection = New ADODB.Connection
        Dim rdClienti As ADODB.Recordset = New ADODB.Recordset
        adoConn.ConnectionString = strConn
        adoConn.Open()

        ' This first condition has no leading AND because it follows WHERE directly. Since the ids
        ' were just written from the arguments, both conditions are always present.
        If txtIDManS.Text <> "" Then
            condizione = condizione & " codman = " & IDM
        End If

        If txtIDCliS.Text <> "" Then
            condizione = condizione & " and codcli = " & IDC
        End If


        ' Set before the loop, which formats both history and promotion prices with it.
        frmtDec = NumeroDecimali(IDM)
        strSql = "SELECT * from QOrdineFast WHERE " & condizione & " order by dataord desc"


        rd.Open(strSql, adoConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        lblCaric.Visible = True
        DataGridFast.Visible = True
        DataGridFast.Rows.Clear()

        Application.DoEvents()
        ' Each row is inserted at index 0, which reverses the query order. The Sort call after the
        ' loop puts the rows back in descending date order.
        Do While rd.EOF = False
            Dim CodicearticoloP As String = rd.Fields("codart").Value.ToString
            ' Checks the article against today's date, passed as the first ten characters of its
            ' text form. It also loads impPro, scoPro, scePro and qntPro, which the two branches
            ' below read.
            If EsistePROMO(CodicearticoloP, IDM, IDC, Mid(Now.Date, 1, 10)) = True Then
                ' With no extra discount, the promotion quantity is prefilled and scoPro fills the
                ' discount. With an extra discount, the quantity stays empty and scePro fills the
                ' discount cell instead.
                If scePro = "" Then
                    DataGridFast.Rows.Insert(0, New String() {rd.Fields("idordine").Value,
                                                  rd.Fields("Numord").Value.ToString,
                                                  CodicearticoloP,
                                                  rd.Fields("descrizione").Value.ToString,
                                                  qntPro,
                                                  rd.Fields("um").Value.ToString,
                                                  rd.Fields("qnt").Value.ToString,
                                                  rd.Fields("moltiplicatore").Value.ToString,
                                                  rd.Fields("nr").Value.ToString,
                                                  rd.Fields("conf").Value.ToString,
                                                  Format(impPro, "N" & frmtDec),
                                                  scoPro,
                                                  Format(impPro, "N" & frmtDec),
                                                  Mid(rd.Fields("dataord").Value.ToString, 1, 10),
                                                  rd.Fields("perciva").Value.ToString,
                                                  "",
                                                  "",
                                                  "",
                                                  "",
                                                  "",
                                                  "",
                                                  rd.Fields("PercAZ").Value.ToString,
            rd.Fields("PercAG").Value.ToString,
            rd.Fields("PercAG1").Value.ToString,
                                                   "",
            "",
            rd.Fields("Famiglia").Value.ToString})

                    ' Code, description, discount and net price are marked so promoted rows stand
                    ' out. The styles belong to the row, so they stay with it through the later
                    ' sort.
                    DataGridFast.Rows(0).Cells(2).Style.BackColor = Color.HotPink
                    DataGridFast.Rows(0).Cells(3).Style.BackColor = Color.HotPink

                    DataGridFast.Rows(0).Cells(11).Style.BackColor = Color.HotPink
                    DataGridFast.Rows(0).Cells(12).Style.BackColor = Color.HotPink
                Else
                    DataGridFast.Rows.Insert(0, New String() {rd.Fields("idordine").Value,
                                                 rd.Fields("Numord").Value.ToString,
                                                 CodicearticoloP,
                                                 rd.Fields("descrizione").Value.ToString,
                                                "",
                                                rd.Fields("um").Value.ToString,
                                                 rd.Fields("qnt").Value.ToString,
                                                 rd.Fields("moltiplicatore").Value.ToString,
                                                 rd.Fields("nr").Value.ToString,
                                                 rd.Fields("conf").Value.ToString,
                                                      Format(impPro, "N" & frmtDec),
                                                      scePro,
                                                      Format(impPro, "N" & frmtDec),
                                                      Mid(rd.Fields("dataord").Value.ToString, 1, 10),
                                                   rd.Fields("perciva").Value.ToString,
                                                   "",
                                                   "",
                                                   "",
                                                   "",
                                                   "",
                                                   "",
                                                    rd.Fields("PercAZ").Value.ToString,
            rd.Fields("PercAG").Value.ToString,
            rd.Fields("PercAG1").Value.ToString,
                                                    "",
            "",
            rd.Fields("Famiglia").Value.ToString})

                    DataGridFast.Rows(0).Cells(2).Style.BackColor = Color.HotPink
                    DataGridFast.Rows(0).Cells(3).Style.BackColor = Color.HotPink

                    DataGridFast.Rows(0).Cells(11).Style.BackColor = Color.HotPink
                    DataGridFast.Rows(0).Cells(12).Style.BackColor = Color.HotPink
                End If
            Else
                ' No promotion: the row repeats the history prices and discount, and the quantity
                ' cell is left empty for the user to fill.
                DataGridFast.Rows.Insert(0, New String() {rd.Fields("idordine").Value,
                                         rd.Fields("Numord").Value.ToString,
                                        rd.Fields("codart").Value.ToString,
                                      rd.Fields("descrizione").Value.ToString,
                                      "",
                                      rd.Fields("um").Value.ToString,
                                      rd.Fields("qnt").Value.ToString,
                                      rd.Fields("moltiplicatore").Value.ToString,
                                      rd.Fields("nr").Value.ToString,
                                      rd.Fields("conf").Value.ToString,
                                      Format(rd.Fields("przlistino").Value, "N" & frmtDec),
                                      rd.Fields("scontistica").Value.ToString,
                                      Format(rd.Fields("prznetto").Value, "N" & frmtDec),
                                       Mid(rd.Fields("dataord").Value.ToString, 1, 10),
                                           rd.Fields("perciva").Value.ToString,
                                           "",
                                           "",
                                           "",
                                           "",
                                           "",
                                           "",
                                           rd.Fields("PercAZ").Value.ToString,
                                           rd.Fields("PercAG").Value.ToString,
                                           rd.Fields("PercAG1").Value.ToString,
                                           "",
                                           "",
                                    rd.Fields("Famiglia").Value.ToString})
            End If


            rd.MoveNext()
        Loop

        Label3.Text = "# Righe: " & DataGridFast.Rows.Count

        ' Sorting on the date column goes through DataGridFast_SortCompare, which compares parsed
        ' dates rather than text.
        DataGridFast.Sort(DataGridFast.Columns(13), System.ComponentModel.ListSortDirection.Descending)

        Application.DoEvents()
        lblCaric.Visible = False
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Reloads the history only when both a customer and a mandante are chosen.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If txtIDManS.Text <> "" And txtIDCliS.Text <> "" Then
            CaricaListaArticoliOrdinati(txtIDCliS.Text, txtIDManS.Text)
        End If
    End Sub
    ''' <summary>
    ''' In Visual Basic, a string compared with Nothing also matches an empty string, so a cleared
    ''' combo clears the id here as well.
    ''' </summary>
    Private Sub cbMandante_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbMandanteS.SelectedIndexChanged
        If cbMandanteS.Text = Nothing Then
            txtIDManS.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' When the fast panel is open, closing brings back the history panel, and also hides the form
    ''' if ButtonFast is disabled. Otherwise the form is hidden, not closed, so its filters and
    ''' grids are kept for the next show.
    ''' </summary>
    Private Sub cmdChiudi_Click(sender As Object, e As EventArgs) Handles cmdChiudi.Click
        If GroupOrdineFast.Visible = True Then
            If ButtonFast.Enabled = False Then
                Me.Hide()
            End If
            GroupOrdineFast.Visible = False
            GroupBox1.Visible = True
        Else
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected DettStorico lines straight into the open order in the database. Each
    ''' source line is read by the idriga in cell 14, and every field except IDRiga is copied into a
    ''' new dettordini row with the open order's IDOrdine. The FormOrdine grid is then reloaded from
    ''' the database.
    ''' </summary>
    Private Sub cmdApplica_Click(sender As Object, e As EventArgs) Handles cmdApplica.Click
        Dim numrige As Integer = FormOrdine.DettOrdine.RowCount
        Dim rs As String = Nothing
        Dim rs2 As String = Nothing
        Dim adoConn As ADODB.Connection = New ADODB.Connection
        Dim rd As ADODB.Recordset = New ADODB.Recordset
        Dim rs1 As ADODB.Recordset = New ADODB.Recordset
        adoConn.ConnectionString = strConn
        adoConn.Open()

        ' With no order id yet, a header is created first. Its number is the highest numOrd for
        ' this mandante in the current year plus one, or 1 when there is none; a year that reached
        ' 57 gets 58.
        If FormOrdine.txtNumOrd.Text = "" Then
            rs2 = "SELECT max(numOrd) FROM ordini WHERE codman=" & NumeroSql(FormOrdine.txtIDMan.Text) & " and year(dataord)=" & Now.Year
            rd.Open(rs2, adoConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' MAX over no rows returns NULL, which is the case that starts the numbering at 1.
            If IsDBNull(rd.Fields(0).Value) Then FormOrdine.txtNumOrdMand.Text = 1 Else FormOrdine.txtNumOrdMand.Text = rd.Fields(0).Value + 1
            rd.Close()

            rs2 = "INSERT INTO ordini (codman,numord,dataord) VALUES (" & NumeroSql(FormOrdine.txtIDMan.Text) & "," & NumeroSql(FormOrdine.txtNumOrdMand.Text) & ",'" & DateMySql(Convert.ToDateTime(FormOrdine.txtDataOrd.Text)) & "')"

            ' Opening a recordset on an INSERT runs the statement and returns no rows.
            rd.Open(rs2, adoConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            rs2 = "Select LAST_INSERT_ID()"
            ' MySQL keeps LAST_INSERT_ID per connection, so it must be read on the same adoConn
            ' that ran the INSERT. The value becomes the id the new lines are linked to.
            rd.Open(rs2, adoConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            FormOrdine.txtNumOrd.Text = rd.Fields(0).Value
            rd.Close()
        End If

        lblCaric.Visible = True
        Application.DoEvents()

        For i = 0 To DettStorico.SelectedRows.Count - 1
            numrige = numrige + 1
            ' Cell 14 holds idriga. Rows loaded in ranking mode have no value there, and NumeroSql
            ' then throws.
            rs = "select * from dettordini where idriga=" & NumeroSql(DettStorico.SelectedRows.Item(i).Cells.Item(14).Value.ToString)
            rs1.Open(rs, adoConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' The whole table is opened only to get an updatable recordset for AddNew.
            rd.Open("select * from dettordini ", adoConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            rd.AddNew()

            ' Copies field by position. Both recordsets select * from dettordini, so the positions
            ' match. IDRiga is skipped so the database assigns a new key.
            For j = 0 To rs1.Fields.Count - 1
                If rs1.Fields(j).Name <> "IDRiga" Then rd.Fields(j).Value = rs1.Fields(j).Value
            Next

            ' The copy is moved to the open order; every other value stays as in the source line.
            rd.Fields("IDOrdine").Value = FormOrdine.txtNumOrd.Text
            ' UpdateBatch writes the new row. Closing before the next step lets rd be reused.
            rd.UpdateBatch()
            rd.Close()

            rs2 = "Select LAST_INSERT_ID()"
            rd.Open(rs2, adoConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            numrige = rd.Fields(0).Value
            rd.Close()
            rs1.Close()
        Next

        ' The target grid is rebuilt from the database rather than patched. This way it shows
        ' every line of the order, old and new, with the ids the database gave them.
        FormOrdine.DettOrdine.Rows.Clear()
        rs2 = "select * from dettordini where idordine=" & NumeroSql(FormOrdine.txtNumOrd.Text)
        If rd.State = ADODB.ObjectStateEnum.adStateOpen Then rd.Close()

        rd.Open(rs2, adoConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        Do While rd.EOF = False
            ' Inserting each row at index 0 shows the lines in reverse query order.
            FormOrdine.DettOrdine.Rows.Insert(0, New String() {rd.Fields("IDRiga").Value,
                                                       rd.Fields("codart").Value,
                                                       rd.Fields("Descrizione").Value,
                                                       rd.Fields("um").Value,
                                                       rd.Fields("moltiplicatore").Value,
                                                       rd.Fields("Conf").Value,
                                                       rd.Fields("qnt").Value,
                                                       rd.Fields("Nr").Value,
                                                       Format(rd.Fields("PrzListino").Value, "N2"),
                                                       rd.Fields("PercIva").Value,
                                                       rd.Fields("scontistica").Value.ToString,
                                                       Format(rd.Fields("PrzNetto").Value, "N2"),
                                                       Format(rd.Fields("totale").Value, "N2"),
                                                       rd.Fields("dettaglio").Value.ToString,
                                                       rd.Fields("PercAz").Value,
                                                       rd.Fields("PercAg").Value,
                                                       rd.Fields("PercAg1").Value})
            rd.MoveNext()
        Loop
        ' Totals are recalculated after the reload, so they include the added lines.
        FormOrdine.CalcolaTotaliOrdine()

        Application.DoEvents()
        lblCaric.Visible = False
        Application.DoEvents()
        MsgBox("Ok - Aggiunte righe selezionate", MsgBoxStyle.Information)


    End Sub

    ''' <summary>
    ''' After the quantity (column 8) is edited, NR in column 9 becomes qnt × conf (column 7) ×
    ''' moltiplicatore (column 6); for example 2 × 6 × 1 = 12. The cell texts are converted to
    ''' numbers by Visual Basic.
    ''' </summary>
    Private Sub DettStorico_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DettStorico.CellEndEdit
        If e.ColumnIndex = 8 Then
            ' An empty or Nothing quantity is refused with a message and NR keeps its old value.
            If DettStorico.Rows(e.RowIndex).Cells(8).Value = "" Then
                MsgBox("La quantità non può essere vuota", MsgBoxStyle.Critical)
                Exit Sub
            End If
            DettStorico.Rows(e.RowIndex).Cells(9).Value = DettStorico.Rows(e.RowIndex).Cells(8).Value * DettStorico.Rows(e.RowIndex).Cells(7).Value * DettStorico.Rows(e.RowIndex).Cells(6).Value
        End If
    End Sub


    ''' <summary>
    ''' In ranking mode columns 0 and 2 are empty, so the default text sort is used instead of
    ''' parsing.
    ''' </summary>
    Private Sub DettStorico_SortCompare(sender As Object, e As DataGridViewSortCompareEventArgs) Handles DettStorico.SortCompare
        If CheckBox2.Checked = True Then
            Exit Sub
        End If

        ' Order numbers are compared as integers, so 9 sorts before 10, which a text sort would
        ' not do.
        If e.Column.Index = 0 Then
            e.SortResult = Integer.Parse(e.CellValue1.ToString).CompareTo(Integer.Parse(e.CellValue2.ToString))
            e.Handled = True
        End If

        ' Dates are parsed with the current culture before comparing, so 02-01 and 10-12 sort by
        ' date, not by text. Columns not handled here keep the default text comparison.
        If e.Column.Index = 2 Then
            e.SortResult = DateTime.Parse(e.CellValue1.ToString).CompareTo(DateTime.Parse(e.CellValue2.ToString))
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' For each selected history row, the target form's input fields are filled by name through
    ''' Campo. Then the target's own InserisciRiga is called to save that line, so the target form
    ''' does the validation and writing. The discount string is split into up to five discount
    ''' fields.
    ''' </summary>
    Private Sub InserisciRiga()
        Dim rs2 As String
        Dim ic As Integer
        For i = 0 To DettStorico.SelectedRows.Count - 1

            Campo("txtCodArticolo").Tag = DettStorico.SelectedRows.Item(i).Cells.Item(3).Value.ToString
            Campo("txtCodArticolo").Text = DettStorico.SelectedRows.Item(i).Cells.Item(3).Value.ToString
            Campo("txtDesArticolo").Text = DettStorico.SelectedRows.Item(i).Cells.Item(4).Value.ToString
            Campo("cbUM").Text = DettStorico.SelectedRows.Item(i).Cells.Item(5).Value.ToString
            Campo("txtMolt").Text = DettStorico.SelectedRows.Item(i).Cells.Item(6).Value.ToString
            Campo("txtCF").Text = DettStorico.SelectedRows.Item(i).Cells.Item(7).Value.ToString
            Campo("txtQnt").Text = DettStorico.SelectedRows.Item(i).Cells.Item(8).Value.ToString
            ' Cells 10 and 12 hold the list and net price as already formatted with frmtDec.
            Campo("txtPrezzo").Text = DettStorico.SelectedRows.Item(i).Cells.Item(10).Value.ToString
            Campo("txtPrzNetto").Text = DettStorico.SelectedRows.Item(i).Cells.Item(12).Value.ToString
            Campo("txtPercIva").Text = DettStorico.SelectedRows.Item(i).Cells.Item(13).Value.ToString
            Campo("txtPercAz").Text = DettStorico.SelectedRows.Item(i).Cells.Item(15).Value.ToString
            Campo("txtPercAg").Text = DettStorico.SelectedRows.Item(i).Cells.Item(16).Value.ToString
            Campo("txtPercAg1").Text = DettStorico.SelectedRows.Item(i).Cells.Item(17).Value.ToString
            rs2 = DettStorico.SelectedRows.Item(i).Cells.Item(11).Value.ToString
            ' An empty or "0" discount goes straight into txtSc1.
            If rs2 <> "" And rs2 <> "0" Then
                ' "P.Netto" or "OMAGGIO" carries no discount chain, so the row goes in with
                ' discount 0, as an empty or "0" one does.
                If rs2 = "P.Netto" Or rs2 = "OMAGGIO" Then
                    rs2 = "0"
                End If
                ' The number of plus signs picks how many fields are filled. For example, "10+5+2"
                ' has two, so txtSc1 gets 10, the rest "5+2" is split again, txtSc2 gets 5 and
                ' txtSc3 gets 2. Fields past that count are not written here, and a string with
                ' more than four plus signs matches no case.
                Select Case ContaSegniPiu(rs2, "+")
                    Case 0
                        If rs2 <> "P.Netto" Then
                            Campo("txtSc1").Text = rs2
                        Else
                            Campo("txtSc1").Text = 0
                        End If
                    Case 1
                        ic = InStr(rs2, "+")
                        ' Taking Len(rs2) characters from ic + 1 is enough to reach the end, since
                        ' Mid stops at the end of the string.
                        Campo("txtSc1").Text = Mid(rs2, 1, ic - 1)
                        Campo("txtSc2").Text = Mid(rs2, ic + 1, Len(rs2))
                    Case 2
                        ic = InStr(rs2, "+")
                        Campo("txtSc1").Text = Mid(rs2, 1, ic - 1)
                        rs2 = Mid(rs2, ic + 1, Len(rs2))
                        ic = InStr(rs2, "+")
                        Campo("txtSc2").Text = Mid(rs2, 1, ic - 1)
                        Campo("txtSc3").Text = Mid(rs2, ic + 1, Len(rs2))
                    Case 3
                        ic = InStr(rs2, "+")
                        Campo("txtSc1").Text = Mid(rs2, 1, ic - 1)
                        rs2 = Mid(rs2, ic + 1, Len(rs2))
                        ic = InStr(rs2, "+")
                        Campo("txtSc2").Text = Mid(rs2, 1, ic - 1)
                        rs2 = Mid(rs2, ic + 1, Len(rs2))
                        ic = InStr(rs2, "+")
                        Campo("txtSc3").Text = Mid(rs2, 1, ic - 1)
                        Campo("txtSc4").Text = Mid(rs2, ic + 1, Len(rs2))
                    Case 4
                        ic = InStr(rs2, "+")
                        Campo("txtSc1").Text = Mid(rs2, 1, ic - 1)
                        rs2 = Mid(rs2, ic + 1, Len(rs2))
                        ic = InStr(rs2, "+")
                        Campo("txtSc2").Text = Mid(rs2, 1, ic - 1)
                        rs2 = Mid(rs2, ic + 1, Len(rs2))
                        ic = InStr(rs2, "+")
                        Campo("txtSc3").Text = Mid(rs2, 1, ic - 1)
                        rs2 = Mid(rs2, ic + 1, Len(rs2))
                        ic = InStr(rs2, "+")
                        Campo("txtSc4").Text = Mid(rs2, 1, ic - 1)
                        Campo("txtSc5").Text = Mid(rs2, ic + 1, Len(rs2))
                End Select
            Else
                Campo("txtSc1").Text = rs2
            End If

            If DettStorico.SelectedRows.Item(i).Cells.Item(11).Value.ToString <> "" Then
                rs2 = DettStorico.SelectedRows.Item(0).Cells.Item(11).Value.ToString
                If rs2 <> "" Then
                    If rs2 = "P.Netto" Or rs2 = "OMAGGIO" Then
                        rs2 = "0"
                    End If
                    Select Case ContaSegniPiu(rs2, "+")
                        Case 0
                            If rs2 <> "P.Netto" Then
                                Campo("txtSc1").Text = rs2
                            Else
                                Campo("txtSc1").Text = 0
                            End If
                        Case 1
                            ic = InStr(rs2, "+")
                            Campo("txtSc1").Text = Mid(rs2, 1, ic - 1)
                            Campo("txtSc2").Text = Mid(rs2, ic + 1, Len(rs2))
                        Case 2
                            ic = InStr(rs2, "+")
                            Campo("txtSc1").Text = Mid(rs2, 1, ic - 1)
                            rs2 = Mid(rs2, ic + 1, Len(rs2))
                            ic = InStr(rs2, "+")
                            Campo("txtSc2").Text = Mid(rs2, 1, ic - 1)
                            Campo("txtSc3").Text = Mid(rs2, ic + 1, Len(rs2))
                        Case 3
                            ic = InStr(rs2, "+")
                            Campo("txtSc1").Text = Mid(rs2, 1, ic - 1)
                            rs2 = Mid(rs2, ic + 1, Len(rs2))
                            ic = InStr(rs2, "+")
                            Campo("txtSc2").Text = Mid(rs2, 1, ic - 1)
                            rs2 = Mid(rs2, ic + 1, Len(rs2))
                            ic = InStr(rs2, "+")
                            Campo("txtSc3").Text = Mid(rs2, 1, ic - 1)
                            Campo("txtSc4").Text = Mid(rs2, ic + 1, Len(rs2))
                        Case 4
                            ic = InStr(rs2, "+")
                            Campo("txtSc1").Text = Mid(rs2, 1, ic - 1)
                            rs2 = Mid(rs2, ic + 1, Len(rs2))
                            ic = InStr(rs2, "+")
                            Campo("txtSc2").Text = Mid(rs2, 1, ic - 1)
                            rs2 = Mid(rs2, ic + 1, Len(rs2))
                            ic = InStr(rs2, "+")
                            Campo("txtSc3").Text = Mid(rs2, 1, ic - 1)
                            rs2 = Mid(rs2, ic + 1, Len(rs2))
                            ic = InStr(rs2, "+")
                            Campo("txtSc4").Text = Mid(rs2, 1, ic - 1)
                            Campo("txtSc5").Text = Mid(rs2, ic + 1, Len(rs2))
                    End Select
                Else
                    Campo("txtSc1").Text = rs2
                End If
            End If
            ' The method is found by name at run time. Any form placed in Destinazione must have a
            ' public method InserisciRiga with no parameters, or the call throws.
            CallByName(Destinazione, "InserisciRiga", CallType.Method)
        Next
        ' Brings the target form forward so the user sees the lines that were just added.
        Destinazione.BringToFront()
    End Sub
    ''' <summary>
    ''' Sends fast-grid rows to frmPromozioni instead of an order. A row is used only when both its
    ''' quantity and cell 24 are filled. Cell 24 is set by DataGridFast_CellEndEdit, so a quantity
    ''' that was only prefilled by a promotion is not used until it is edited.
    ''' </summary>
    Private Sub InserisciRigaFP()
        ' No error handler is active, so any error goes up to Button1_Click or Button4_Click.
        On Error GoTo 0
        Dim rs1 As String
        Dim ic As Integer
        For i = 0 To DataGridFast.RowCount - 1
            If DataGridFast.Rows(i).Cells("CellaQtà").Value = "" Or DataGridFast.Rows(i).Cells(24).Value.ToString = "" Then
                'Il dato è vuoto
            Else

                frmPromozioni.txtCodArticolo.Tag = DataGridFast.Rows(i).Cells("CellaCodArt").Value.ToString
                frmPromozioni.txtCodArticolo.Text = DataGridFast.Rows(i).Cells("CellaCodArt").Value.ToString
                frmPromozioni.txtDesArticolo.Text = DataGridFast.Rows(i).Cells("CellDescrizione").Value.ToString
                frmPromozioni.cbUM.Text = DataGridFast.Rows(i).Cells("CellaUM").Value.ToString
                frmPromozioni.txtMolt.Text = DataGridFast.Rows(i).Cells("CellaCF").Value.ToString
                frmPromozioni.txtCF.Text = DataGridFast.Rows(i).Cells(9).Value.ToString
                frmPromozioni.txtQnt.Text = DataGridFast.Rows(i).Cells("CellaQtà").Value.ToString
                frmPromozioni.txtPrezzo.Text = DataGridFast.Rows(i).Cells("CellaPListino").Value.ToString
                ' The VAT rate is written to FormOrdine, not to frmPromozioni.
                FormOrdine.txtPercIva.Text = DataGridFast.Rows(i).Cells("CellaPercIva").Value.ToString


                ' Same splitting of the discount string as in InserisciRiga, here into
                ' frmPromozioni's five fields.
                rs1 = DataGridFast.Rows(i).Cells(11).Value.ToString
                If rs1 <> "" And rs1 <> "0" Then
                    If rs1 = "P.Netto" Or rs1 = "OMAGGIO" Then
                        rs1 = "0"
                    End If
                    Select Case ContaSegniPiu(rs1, "+")
                        Case 0
                            If rs1 <> "P.Netto" Then
                                frmPromozioni.txtSc1.Text = rs1
                            Else
                                frmPromozioni.txtSc1.Text = 0
                            End If
                        Case 1
                            ic = InStr(rs1, "+")
                            frmPromozioni.txtSc1.Text = Mid(rs1, 1, ic - 1)
                            frmPromozioni.txtSc2.Text = Mid(rs1, ic + 1, Len(rs1))
                        Case 2
                            ic = InStr(rs1, "+")
                            frmPromozioni.txtSc1.Text = Mid(rs1, 1, ic - 1)
                            rs1 = Mid(rs1, ic + 1, Len(rs1))
                            ic = InStr(rs1, "+")
                            frmPromozioni.txtSc2.Text = Mid(rs1, 1, ic - 1)
                            frmPromozioni.txtSc3.Text = Mid(rs1, ic + 1, Len(rs1))
                        Case 3
                            ic = InStr(rs1, "+")
                            frmPromozioni.txtSc1.Text = Mid(rs1, 1, ic - 1)
                            rs1 = Mid(rs1, ic + 1, Len(rs1))
                            ic = InStr(rs1, "+")
                            frmPromozioni.txtSc2.Text = Mid(rs1, 1, ic - 1)
                            rs1 = Mid(rs1, ic + 1, Len(rs1))
                            ic = InStr(rs1, "+")
                            frmPromozioni.txtSc3.Text = Mid(rs1, 1, ic - 1)
                            frmPromozioni.txtSc4.Text = Mid(rs1, ic + 1, Len(rs1))
                        Case 4
                            ic = InStr(rs1, "+")
                            frmPromozioni.txtSc1.Text = Mid(rs1, 1, ic - 1)
                            rs1 = Mid(rs1, ic + 1, Len(rs1))
                            ic = InStr(rs1, "+")
                            frmPromozioni.txtSc2.Text = Mid(rs1, 1, ic - 1)
                            rs1 = Mid(rs1, ic + 1, Len(rs1))
                            ic = InStr(rs1, "+")
                            frmPromozioni.txtSc3.Text = Mid(rs1, 1, ic - 1)
                            rs1 = Mid(rs1, ic + 1, Len(rs1))
                            ic = InStr(rs1, "+")
                            frmPromozioni.txtSc4.Text = Mid(rs1, 1, ic - 1)
                            frmPromozioni.txtSc5.Text = Mid(rs1, ic + 1, Len(rs1))
                    End Select
                Else
                    frmPromozioni.txtSc1.Text = rs1
                End If
                ' The family is copied only when the row has one, so an empty cell leaves the
                ' field as it was.
                If DataGridFast.Rows(i).Cells(26).Value.ToString <> "" Then
                    FormOrdine.txtFamiglia.Text = DataGridFast.Rows(i).Cells(26).Value.ToString
                End If
                ' Each qualifying row becomes its own call, so the promotion form saves one line
                ' per row.
                frmPromozioni.InserisciRiga()
            End If



        Next
        FormOrdine.BringToFront()
    End Sub
    ''' <summary>
    ''' Sends every fast-grid row with a quantity to Destinazione, filling its fields by name and
    ''' calling its InserisciRiga. Unlike InserisciRigaFP, it does not check cell 24, so promoted
    ''' rows with a prefilled quantity are added even if never edited.
    ''' </summary>
    Private Sub InserisciRigaF()
        On Error GoTo 0
        Dim rs1 As String
        Dim ic As Integer
        For i = 0 To DataGridFast.RowCount - 1
            ' A cell holding Nothing also counts as empty in this comparison, so untouched rows
            ' are skipped.
            If DataGridFast.Rows(i).Cells("CellaQtà").Value = "" Then
                'Il dato è vuoto
            Else
                Campo("txtCodArticolo").Tag = DataGridFast.Rows(i).Cells("CellaCodArt").Value.ToString
                Campo("txtCodArticolo").Text = DataGridFast.Rows(i).Cells("CellaCodArt").Value.ToString
                Campo("txtDesArticolo").Text = DataGridFast.Rows(i).Cells("CellDescrizione").Value.ToString
                Campo("cbUM").Text = DataGridFast.Rows(i).Cells("CellaUM").Value.ToString
                Campo("txtMolt").Text = DataGridFast.Rows(i).Cells("CellaCF").Value.ToString
                Campo("txtCF").Text = DataGridFast.Rows(i).Cells(9).Value.ToString
                Campo("txtQnt").Text = DataGridFast.Rows(i).Cells("CellaQtà").Value.ToString
                Campo("txtPrezzo").Text = DataGridFast.Rows(i).Cells("CellaPListino").Value.ToString
                Campo("txtPrzNetto").Text = DataGridFast.Rows(i).Cells("CellaPNetto").Value.ToString
                Campo("txtPercIva").Text = DataGridFast.Rows(i).Cells("CellaPercIva").Value.ToString
                ' Commission percentages are written only when the row has them; otherwise the
                ' target's fields keep their current values.
                If DataGridFast.Rows(i).Cells("CellaPercAZ").Value <> "" Then
                    Campo("txtPercAz").Text = DataGridFast.Rows(i).Cells("CellaPercAZ").Value.ToString
                End If
                If DataGridFast.Rows(i).Cells("CellaPercAg").Value <> "" Then
                    Campo("txtPercAg").Text = DataGridFast.Rows(i).Cells("CellaPercAg").Value.ToString
                End If

                If DataGridFast.Rows(i).Cells("CellaPercAg1").Value <> "" Then
                    Campo("txtPercAg1").Text = DataGridFast.Rows(i).Cells("CellaPercAg1").Value.ToString
                End If

                ' Same discount splitting as in InserisciRiga, applied to the fast grid's discount
                ' cell 11.
                rs1 = DataGridFast.Rows(i).Cells(11).Value.ToString
                If rs1 <> "" And rs1 <> "0" Then
                    If rs1 = "P.Netto" Or rs1 = "OMAGGIO" Then
                        rs1 = "0"
                    End If
                    Select Case ContaSegniPiu(rs1, "+")
                        Case 0
                            If rs1 <> "P.Netto" Then
                                Campo("txtSc1").Text = rs1
                            Else
                                Campo("txtSc1").Text = 0
                            End If
                        Case 1
                            ic = InStr(rs1, "+")
                            Campo("txtSc1").Text = Mid(rs1, 1, ic - 1)
                            Campo("txtSc2").Text = Mid(rs1, ic + 1, Len(rs1))
                        Case 2
                            ic = InStr(rs1, "+")
                            Campo("txtSc1").Text = Mid(rs1, 1, ic - 1)
                            rs1 = Mid(rs1, ic + 1, Len(rs1))
                            ic = InStr(rs1, "+")
                            Campo("txtSc2").Text = Mid(rs1, 1, ic - 1)
                            Campo("txtSc3").Text = Mid(rs1, ic + 1, Len(rs1))
                        Case 3
                            ic = InStr(rs1, "+")
                            Campo("txtSc1").Text = Mid(rs1, 1, ic - 1)
                            rs1 = Mid(rs1, ic + 1, Len(rs1))
                            ic = InStr(rs1, "+")
                            Campo("txtSc2").Text = Mid(rs1, 1, ic - 1)
                            rs1 = Mid(rs1, ic + 1, Len(rs1))
                            ic = InStr(rs1, "+")
                            Campo("txtSc3").Text = Mid(rs1, 1, ic - 1)
                            Campo("txtSc4").Text = Mid(rs1, ic + 1, Len(rs1))
                        Case 4
                            ic = InStr(rs1, "+")
                            Campo("txtSc1").Text = Mid(rs1, 1, ic - 1)
                            rs1 = Mid(rs1, ic + 1, Len(rs1))
                            ic = InStr(rs1, "+")
                            Campo("txtSc2").Text = Mid(rs1, 1, ic - 1)
                            rs1 = Mid(rs1, ic + 1, Len(rs1))
                            ic = InStr(rs1, "+")
                            Campo("txtSc3").Text = Mid(rs1, 1, ic - 1)
                            rs1 = Mid(rs1, ic + 1, Len(rs1))
                            ic = InStr(rs1, "+")
                            Campo("txtSc4").Text = Mid(rs1, 1, ic - 1)
                            Campo("txtSc5").Text = Mid(rs1, ic + 1, Len(rs1))
                    End Select
                Else
                    Campo("txtSc1").Text = rs1
                End If
                If DataGridFast.Rows(i).Cells(26).Value.ToString <> "" Then
                    Campo("txtFamiglia").Text = DataGridFast.Rows(i).Cells(26).Value.ToString
                End If
                ' One call per row with a quantity; the target form saves each line.
                CallByName(Destinazione, "InserisciRiga", CallType.Method)
            End If
        Next
        Destinazione.BringToFront()
    End Sub

    ''' <summary>
    ''' Applies the chosen lines to Destinazione. If Button1 reads "Applica a PROMO", the fast grid
    ''' goes to frmPromozioni instead and no order header is created.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim numrige As Integer = FormOrdine.DettOrdine.RowCount
        Dim rs As String = Nothing
        Dim rs2 As String = Nothing
        Dim adoConn As ADODB.Connection = New ADODB.Connection
        Dim rd As ADODB.Recordset = New ADODB.Recordset
        Dim rs1 As ADODB.Recordset = New ADODB.Recordset
        adoConn.ConnectionString = strConn
        adoConn.Open()

        ' Must be set before InserisciRiga or InserisciRigaF, because both reach the target only
        ' through Campo and CallByName.
        Destinazione = FormOrdine
        ' In PROMO mode none of the order steps run: no selection check, no header creation and no
        ' grid reload. The success message is still shown.
        If Button1.Text = "Applica a PROMO" Then
            InserisciRigaFP()
        Else
            ' In fast mode the rows to add are the ones with a quantity, so no selection is
            ' needed. The history grid needs at least one selected row.
            If GroupOrdineFast.Visible = True Then

            Else
                If DettStorico.SelectedRows.Count = 0 Then
                    MsgBox("E' necessario selezionare almeno 1 riga", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If


            ' A closed order window, or one with no mandante chosen, has nothing to take the lines.
            If FormOrdine.IsDisposed Or FormOrdine.txtIDMan.Text = "" Then
                MsgBox("E' necessario aprire un ordine", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' Same header creation as in cmdApplica. It must run before the lines are added so the
            ' target form has an order id to attach them to.
            If FormOrdine.txtNumOrd.Text = "" Then
                rs2 = "SELECT max(numOrd) FROM ordini WHERE codman=" & NumeroSql(FormOrdine.txtIDMan.Text) & " and year(dataord)=" & Now.Year
                rd.Open(rs2, adoConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If IsDBNull(rd.Fields(0).Value) Then FormOrdine.txtNumOrdMand.Text = 1 Else FormOrdine.txtNumOrdMand.Text = rd.Fields(0).Value + 1
                rd.Close()

                rs2 = "INSERT INTO ordini (codman,numord,dataord) VALUES (" & NumeroSql(FormOrdine.txtIDMan.Text) & "," & NumeroSql(FormOrdine.txtNumOrdMand.Text) & ",'" & DateMySql(Convert.ToDateTime(FormOrdine.txtDataOrd.Text)) & "')"

                rd.Open(rs2, adoConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                rs2 = "Select LAST_INSERT_ID()"
                ' Read on the same connection as the INSERT, because LAST_INSERT_ID is per
                ' connection.
                rd.Open(rs2, adoConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                FormOrdine.txtNumOrd.Text = rd.Fields(0).Value
                rd.Close()
            End If


            lblCaric.Visible = True
            Application.DoEvents()

            ' The visible panel decides which grid supplies the lines.
            If GroupOrdineFast.Visible = True Then
                InserisciRigaF()
            Else
                InserisciRiga()
            End If


            ' Rebuilt from the database after the target's InserisciRiga calls. The rows here have
            ' 20 cells: Famiglia is at index 19, and 17 and 18 are blank.
            FormOrdine.DettOrdine.Rows.Clear()
            rs2 = "select * from dettordini where idordine=" & NumeroSql(FormOrdine.txtNumOrd.Text)
            If rd.State = ADODB.ObjectStateEnum.adStateOpen Then rd.Close()

            rd.Open(rs2, adoConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            Do While rd.EOF = False
                FormOrdine.DettOrdine.Rows.Insert(0, New String() {rd.Fields("IDRiga").Value,
                                                           rd.Fields("codart").Value,
                                                           rd.Fields("Descrizione").Value,
                                                           rd.Fields("um").Value,
                                                           rd.Fields("moltiplicatore").Value,
                                                           rd.Fields("Conf").Value,
                                                           rd.Fields("qnt").Value,
                                                           rd.Fields("Nr").Value,
                                                           Format(rd.Fields("PrzListino").Value, "N2"),
                                                           rd.Fields("PercIva").Value,
                                                           rd.Fields("scontistica").Value.ToString,
                                                           Format(rd.Fields("PrzNetto").Value, "N2"),
                                                           Format(rd.Fields("totale").Value, "N2"),
                                                           rd.Fields("dettaglio").Value.ToString,
                                                           rd.Fields("PercAz").Value,
                                                           rd.Fields("PercAg").Value,
                                                           rd.Fields("PercAg1").Value, "", "", rd.Fields("Famiglia").Value})
                rd.MoveNext()
            Loop
            FormOrdine.CalcolaTotaliOrdine()
        End If
        Application.DoEvents()
        lblCaric.Visible = False
        Application.DoEvents()
        MsgBox("Ok - Aggiunte righe selezionate", MsgBoxStyle.Information)
        ' In fast mode the form is hidden once the lines are added.
        If GroupOrdineFast.Visible = True Then
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Switches DettStorico between row selection and cell editing, so quantities can be changed
    ''' before applying. Button1 is disabled while editing, because applying reads SelectedRows,
    ''' which depends on row selection.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If DettStorico.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            DettStorico.SelectionMode = DataGridViewSelectionMode.CellSelect
            Button3.Text = "Chiudi Modifiche"
            Button1.Enabled = False
        Else
            DettStorico.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Button3.Text = "Modifica Quantità"
            Button1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Ranking mode keeps only code, description, summed quantity (9) and net price (12) visible.
    ''' The widths of columns 3 and 4 are saved in their Tag and restored when the mode is turned
    ''' off. Apply and edit are disabled because ranking rows carry no line data.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        Dim i As Integer
        If CheckBox2.Checked = True Then
            DettStorico.Columns(3).Tag = DettStorico.Columns(3).Width
            DettStorico.Columns(4).Tag = DettStorico.Columns(4).Width
            DettStorico.Columns(3).Visible = True
            DettStorico.Columns(4).Visible = True
            DettStorico.Columns(3).Width = 190
            DettStorico.Columns(4).Width = 300
            DettStorico.Columns(9).Width = 80
            DettStorico.Columns(12).Width = 90
            DettStorico.Columns(0).Visible = False
            DettStorico.Columns(2).Visible = False

            For i = 5 To 15
                If i <> 9 And i <> 12 Then
                    DettStorico.Columns(i).Visible = False
                End If
            Next
            Button1.Enabled = False
            Button3.Enabled = False
        Else
            DettStorico.Columns(0).Visible = True
            DettStorico.Columns(2).Visible = True

            DettStorico.Columns(3).Width = DettStorico.Columns(3).Tag
            DettStorico.Columns(4).Width = DettStorico.Columns(4).Tag
            DettStorico.Columns(3).Visible = True
            DettStorico.Columns(4).Visible = True
            For i = 5 To 13
                DettStorico.Columns(i).Visible = True
            Next
            DettStorico.Columns(9).Width = 55
            DettStorico.Columns(12).Width = 65
            DettStorico.Columns(13).Width = 45
            Button1.Enabled = True
            Button3.Enabled = True
        End If
        GroupOrdineFast.Visible = False
        GroupBox1.Visible = True
        ' The two checkboxes exclude each other. Clearing CheckBox1 here runs its own handler,
        ' which can reload the list once before the reload on the next line.
        If CheckBox2.Checked = True Then CheckBox1.Checked = False
        If txtIDManS.Text <> "" And txtIDCliS.Text <> "" Then CaricaListaArticoliOrdinati(txtIDCliS.Text, txtIDManS.Text)
    End Sub
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then CheckBox2.Checked = False
        If txtIDManS.Text <> "" And txtIDCliS.Text <> "" Then CaricaListaArticoliOrdinati(txtIDCliS.Text, txtIDManS.Text)
    End Sub
    ''' <summary>
    ''' Counts how many times car occurs in stringa by checking each 1-based position. The result
    ''' starts at 0, so an empty string gives 0, and "10+5+2" with "+" gives 2.
    ''' </summary>
    Function ContaSegniPiu(ByVal stringa As String, ByVal car As String) As Integer
        Dim i As Integer
        Dim fine As Integer

        i = 1
        fine = Len(stringa)

        While i <= fine
            If Mid(stringa, i, 1) = car Then
                ContaSegniPiu = ContaSegniPiu + 1
            End If
            i = i + 1
        End While
    End Function

    ''' <summary>
    ''' The first press opens the fast panel with the form as an MDI child of frmMain and loads the
    ''' list when both ids are set. The next press goes back to the history panel.
    ''' </summary>
    Private Sub ButtonFast_Click(sender As Object, e As EventArgs) Handles ButtonFast.Click
        If GroupOrdineFast.Visible = False Then
            GroupOrdineFast.Visible = True
            GroupOrdineFast.Top = 117
            GroupOrdineFast.Left = 110
            GroupBox1.Visible = False
            Me.MdiParent = frmMain
            Me.Show()
            Me.cbMandanteS.Focus()
            Me.BringToFront()
            If txtIDManS.Text = "" Or txtIDCliS.Text = "" Then
                MsgBox("ATTENZIONE !!! - Verifica se hai selezionato, Mandante e Cliente.")
            Else
                Me.CaricaListaArticoliOrdinatiF(txtIDCliS.Text, txtIDManS.Text)
                Me.DataGridFast.Focus()
                ' Puts the cursor on the first quantity cell so typing can start at once. The row
                ' check avoids indexing a grid that has no rows.
                If DataGridFast.RowCount > 0 Then Me.DataGridFast.CurrentCell = DataGridFast("CellaQtà", 0)


            End If

        Else
            GroupBox1.Visible = True
            GroupOrdineFast.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Recalculates the current row whatever column was edited. A blank quantity clears cells 24
    ''' and 25. Otherwise cell 24 = qnt × moltiplicatore (column 7), and cell 25 = net price (column
    ''' 12) × qnt × moltiplicatore, with two decimals. A net price of 3.50, qnt 2 and moltiplicatore
    ''' 6 gives 12 and 42.00.
    ''' </summary>
    Private Sub DataGridFast_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridFast.CellEndEdit
        ' Trim turns Nothing into an empty string, so an empty cell takes this branch too.
        If Trim(DataGridFast.CurrentRow.Cells(4).Value) = "" Then
            DataGridFast.CurrentRow.Cells(4).Value = ""
            DataGridFast.CurrentRow.Cells(25).Value = ""
            DataGridFast.CurrentRow.Cells(24).Value = ""
        Else
            DataGridFast.CurrentRow.Cells(25).Value = Format(Convert.ToDouble(DataGridFast.CurrentRow.Cells(12).Value) * Convert.ToDouble(DataGridFast.CurrentRow.Cells(4).Value) * Convert.ToDouble(DataGridFast.CurrentRow.Cells(7).Value), "###,##0.00")
            DataGridFast.CurrentRow.Cells(24).Value = Convert.ToDouble(DataGridFast.CurrentRow.Cells(4).Value) * Convert.ToDouble(DataGridFast.CurrentRow.Cells(7).Value)

        End If

    End Sub

    ''' <summary>
    ''' Compares the date column by parsed value. The Sort call at the end of
    ''' CaricaListaArticoliOrdinatiF relies on this to order the rows by date.
    ''' </summary>
    Private Sub DataGridFast_SortCompare(sender As Object, e As DataGridViewSortCompareEventArgs) Handles DataGridFast.SortCompare

        If e.Column.Index = 13 Then
            e.SortResult = DateTime.Parse(e.CellValue1.ToString).CompareTo(DateTime.Parse(e.CellValue2.ToString))
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Looks for an active promotion for this article, mandante and customer whose sell-in period
    ''' includes the given date (both ends included). On a hit it loads importo, scontistica,
    ''' scontoextra and qnt into the shared fields; on a miss it resets price and discounts. Any
    ''' exception is shown in a message box and the current value of trovato is returned.
    ''' </summary>
    Private Function EsistePROMO(CodiceArticolo As String, codiceMandante As String, codiceCliente As String, dataordine As String) As Boolean
        Dim trovato As Boolean = False
        Try
            Dim Conn As ADODB.Connection = New ADODB.Connection()
            Dim Rs As ADODB.Recordset = New ADODB.Recordset()
            Dim StringSQL As String = ""
            Dim precedentCursor As System.Windows.Forms.Cursor = Cursor.Current
            Cursor.Current = Cursors.WaitCursor
            Conn.ConnectionString = strConn
            ' A new connection is opened for each call, so the fast loader runs one lookup per
            ' grid row.
            Conn.Open()
            ' The mandante and customer ids go in as numbers; the article code is escaped with
            ' TestoSql.
            StringSQL = "SELECT * FROM promozioni WHERE codman = " & codiceMandante & " AND codart = '" & TestoSql(CodiceArticolo) & "' AND codcli = " & codiceCliente & " AND Attiva = 1 AND datasellin1 <= '" & DateMySql(dataordine) & "' AND  datasellin2  >= '" & DateMySql(dataordine) & "'"
            Rs.Open(StringSQL, Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If Rs.EOF Then
                trovato = False
                impPro = 0
                scoPro = ""
                scePro = 0
            Else
                trovato = True
                impPro = Rs.Fields("importo").Value
                scoPro = Rs.Fields("scontistica").Value.ToString
                scePro = Rs.Fields("scontoextra").Value
                qntPro = Rs.Fields("qnt").Value
            End If


            Rs.Close()
            Conn.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
        EsistePROMO = trovato
    End Function

    ''' <summary>
    ''' Clears only the text filters; the list is reloaded by the next Button2 press or checkbox
    ''' change.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        txtCerca1.Text = ""
        txtCerca2.Text = ""
        txtCerca1.Focus()
    End Sub

    ''' <summary>
    ''' Same flow as Button1_Click, but for the quote open in FormPreventivo, using the preventivi
    ''' and dettpreventivi tables. The PROMO choice still comes from Button1's text.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim numrige As Integer = FormOrdine.DettOrdine.RowCount
        Dim rs As String = Nothing
        Dim rs2 As String = Nothing
        Dim adoConn As ADODB.Connection = New ADODB.Connection
        Dim rd As ADODB.Recordset = New ADODB.Recordset
        Dim rs1 As ADODB.Recordset = New ADODB.Recordset
        adoConn.ConnectionString = strConn
        adoConn.Open()

        ' The quote form becomes the target, so Campo and the InserisciRiga calls reach
        ' FormPreventivo.
        Destinazione = FormPreventivo
        If Button1.Text = "Applica a PROMO" Then
            InserisciRigaFP()
        Else
            If GroupOrdineFast.Visible = True Then

            Else
                If DettStorico.SelectedRows.Count = 0 Then
                    MsgBox("E' necessario selezionare almeno 1 riga", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If


            ' A closed quote window, or one with no mandante chosen, has nothing to take the lines.
            If FormPreventivo.IsDisposed Or FormPreventivo.txtIDMan.Text = "" Then
                MsgBox("E' necessario aprire un preventivo", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' Quote numbering follows the same rule as orders: the highest number this year for
            ' the mandante plus one, or 1 when there is none.
            If FormPreventivo.txtNumOrd.Text = "" Then
                rs2 = "SELECT max(numOrd) FROM preventivi WHERE codman=" & NumeroSql(FormPreventivo.txtIDMan.Text) & " and year(dataord)=" & Now.Year
                rd.Open(rs2, adoConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If IsDBNull(rd.Fields(0).Value) Then FormPreventivo.txtNumOrdMand.Text = 1 Else FormPreventivo.txtNumOrdMand.Text = rd.Fields(0).Value + 1
                rd.Close()

                rs2 = "INSERT INTO preventivi (codman,numord,dataord) VALUES (" & NumeroSql(FormPreventivo.txtIDMan.Text) & "," & NumeroSql(FormPreventivo.txtNumOrdMand.Text) & ",'" & DateMySql(Convert.ToDateTime(FormPreventivo.txtDataOrd.Text)) & "')"

                rd.Open(rs2, adoConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                rs2 = "Select LAST_INSERT_ID()"
                ' The new quote id is read on the same connection as the INSERT.
                rd.Open(rs2, adoConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                FormPreventivo.txtNumOrd.Text = rd.Fields(0).Value
                rd.Close()
            End If


            lblCaric.Visible = True
            Application.DoEvents()

            If GroupOrdineFast.Visible = True Then
                InserisciRigaF()
            Else
                InserisciRiga()
            End If


            ' The quote grid is rebuilt with 19 cells per row: two blanks at the end and no
            ' Famiglia cell.
            FormPreventivo.DettOrdine.Rows.Clear()
            rs2 = "select * from dettpreventivi where idordine=" & NumeroSql(FormPreventivo.txtNumOrd.Text)
            If rd.State = ADODB.ObjectStateEnum.adStateOpen Then rd.Close()

            rd.Open(rs2, adoConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            Do While rd.EOF = False
                FormPreventivo.DettOrdine.Rows.Insert(0, New String() {rd.Fields("IDRiga").Value,
                                                           rd.Fields("codart").Value,
                                                           rd.Fields("Descrizione").Value,
                                                           rd.Fields("um").Value,
                                                           rd.Fields("moltiplicatore").Value,
                                                           rd.Fields("Conf").Value,
                                                           rd.Fields("qnt").Value,
                                                           rd.Fields("Nr").Value,
                                                           Format(rd.Fields("PrzListino").Value, "N2"),
                                                           rd.Fields("PercIva").Value,
                                                           rd.Fields("scontistica").Value.ToString,
                                                           Format(rd.Fields("PrzNetto").Value, "N2"),
                                                           Format(rd.Fields("totale").Value, "N2"),
                                                           rd.Fields("dettaglio").Value.ToString,
                                                           rd.Fields("PercAz").Value,
                                                           rd.Fields("PercAg").Value,
                                                           rd.Fields("PercAg1").Value, "", ""})
                rd.MoveNext()
            Loop
            FormPreventivo.CalcolaTotaliOrdine()
        End If
        Application.DoEvents()
        lblCaric.Visible = False
        Application.DoEvents()
        MsgBox("Ok - Aggiunte righe selezionate", MsgBoxStyle.Information)
        ' As with orders, the form hides after a fast-mode apply.
        If GroupOrdineFast.Visible = True Then
            Me.Hide()
        End If
    End Sub
End Class
