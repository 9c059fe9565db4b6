' Imports semicolon-separated text files into database tables through ADODB, picking the import
' routine by comparing the form's title text against a series of values. Each routine reads the
' file named in txtFile into an ArrayList, cleaning every line first. It then opens recordsets
' through the connection string kba, splits each stored line on ';' and adds or edits one record
' per usable line, using txtIDMan as the mandante id. PB1, Label1 and Label2 show progress,
' Application.DoEvents keeps the form repainting between records, and several routines echo saved
' records at the top of listaFatture. The invoice routine builds headers grouped by invoice
' number, then one row per line, and can then build payment schedules from the grid rows.
Imports ADODB
Imports System.IO
Imports System.Text.RegularExpressions

Partial Public Class frmImport
    Inherits Form

    ''' <summary>
    ''' The title blocks are separate If statements tested in order, with no ElseIf, so each
    ''' matching block runs before control reaches the shared hjk check and the final message.
    ''' Validation failures return early and re-enable Button1.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim oldCursor As Cursor
        Dim reader As StreamReader
        Dim lineCount As Integer
        Dim line As String
        Dim lines As ArrayList
        Dim conn As Connection
        Dim rs As Recordset
        Dim sql As String
        Dim parts() As String

        ' When ChMetel is checked, the work goes to hjm and the handler returns before the cursor,
        ' Button1 or hjk are touched.
        If ChMetel.Checked Then
            hjm()
            Exit Sub
        End If

        ' The previous cursor is kept so the exits below can restore it. Button1 is disabled so
        ' the DoEvents calls inside the loops cannot start a second import through another click.
        oldCursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        ' hjk is cleared before any loop runs. DoEvents lets queued events run between records, so
        ' a change to hjk during the import is seen by the check in the lookup-and-update loop and
        ' by the check at the end.
        hjk = False
        Button1.Enabled = False

        ' Document import: the first pass writes header records and the second writes one row
        ' record per line that has a value in field 45. Both passes store the same docId.
        If Me.Text = "" Then
            Dim rsDoc As Recordset
            Dim sqlDoc As String
            Dim docId As Integer
            Dim vatNumber As String
            Dim customerId As String
            Dim docNumber As Double
            Dim counterId As Integer
            Dim note As String
            Dim discount1 As Double
            Dim discount2 As Double
            Dim discount3 As Double
            Dim listPrice As Double
            Dim netPrice As Double
            Dim discounts As String

            ' A missing file path or no mandante selection stops the import before the file is
            ' opened, with the cursor and button put back.
            If txtFile.Text = "" Then
                MsgBox("", MsgBoxStyle.Critical)
                Cursor.Current = oldCursor
                Button1.Enabled = True
                Exit Sub
            End If
            If cbMandante.SelectedIndex = -1 Then
                MsgBox("", MsgBoxStyle.Critical)
                Cursor.Current = oldCursor
                Button1.Enabled = True
                Exit Sub
            End If

            lineCount = 0
            ' A StreamReader built from a path reads UTF-8 unless a byte-order mark says
            ' otherwise. A missing file raises an exception that this handler does not catch.
            reader = New StreamReader(txtFile.Text)
            line = ""
            lines = New ArrayList
            ' Every line goes through several replacements and one regex removal before it is
            ' stored, so field positions are counted on the cleaned text. lineCount grows on every
            ' pass, including the final read that returns Nothing, so three lines give lineCount
            ' 4.
            Do
                line = reader.ReadLine()
                If line IsNot Nothing Then
                    line = Replace(line, "", "")
                    line = Replace(line, "", "")
                    line = Replace(line, "", "")
                    line = Regex.Replace(line, "", String.Empty)
                    line = Replace(line, "", "")
                    lines.Add(line)
                End If
                lineCount += 1
            Loop Until line Is Nothing
            reader.Close()
            ' With three lines, lineCount is 4, so PB1's maximum is 5 and Label2 shows 3. The bar
            ' starts at 1 and each saved record adds 1, which stays within the maximum.
            PB1.Value = 1
            PB1.Maximum = lineCount + 1
            Label2.Text = lineCount - 1
            Label1.Text = 0
            Application.DoEvents()

            conn = New Connection
            rs = New Recordset
            sql = Nothing
            rsDoc = New Recordset
            sqlDoc = Nothing
            ' docId is fetched once from kex, before any insert. It is then written into every
            ' header and row of this import, which is what ties the rows to their header.
            docId = kex()
            ' Each rs.Open below is given the kba string rather than conn, so ADO opens a separate
            ' connection for every recordset. conn only brackets the work.
            conn.ConnectionString = kba
            conn.Open(kba)
            ' With CheckBox1 checked, two statements are opened and closed again before importing.
            ' Their effect comes entirely from their query text.
            If CheckBox1.Checked Then
                sql = ""
                rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                rs.Close()
                sql = ""
                rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                rs.Close()
            End If
            ' The header recordset stays open for the whole loop, and each AddNew followed by
            ' UpdateBatch saves exactly one record.
            sql = ""
            rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            lblnumerorigheordine.Visible = True
            ' This count includes blank lines, which the loop below skips.
            lblnumerorigheordine.Text = lines.Count

            For Each line In lines
                If line = "" Then Continue For
                ' Field 12 is read on every nonblank line, and fields up to 44 are read when field
                ' 0 has a value. A shorter line makes the index throw IndexOutOfRangeException,
                ' which nothing here catches.
                parts = line.Split(";"c)
                vatNumber = ""
                customerId = ""
                ' An 11-character field 12 is used as it is. Lengths 8 to 10 are concatenated with
                ' a literal first, and any other length leaves vatNumber unchanged. customerId is
                ' then the string form of kev's result.
                If parts(12).ToString() <> "" Then
                    If Len(parts(12).ToString()) = 11 Then vatNumber = parts(12).ToString()
                    If Len(parts(12).ToString()) = 10 Then vatNumber = "" & parts(12).ToString()
                    If Len(parts(12)) = 9 Then vatNumber = "" & parts(12).ToString()
                    If Len(parts(12)) = 8 Then vatNumber = "" & parts(12).ToString()
                    customerId = CStr(kev(vatNumber))
                End If
                ' Only lines with a value in field 0 produce a header.
                If parts(0).ToString() <> "" Then
                    rs.AddNew()
                    ' The first field is computed by key from the mandante id. CInt throws if
                    ' txtIDMan does not hold a whole number.
                    rs.Fields("").Value = key(CInt(txtIDMan.Text))
                    rs.Fields("").Value = docId
                    ' Both fields take the first ten characters of field 1. Mid returns a shorter
                    ' string whole.
                    rs.Fields("").Value = Mid(parts(1).ToString(), 1, 10)
                    rs.Fields("").Value = Mid(parts(1).ToString(), 1, 10)
                    rs.Fields("").Value = txtIDMan.Text
                    rs.Fields("").Value = customerId
                    If parts(40).ToString() <> "" Then
                        rs.Fields("").Value = parts(40).ToString()
                    End If
                    ' kew receives the mandante id and the integer value of a field already set on
                    ' this new record, so the assignments above must come before this call.
                    rs.Fields("").Value = kew(CInt(txtIDMan.Text), CInt(rs.Fields("").Value))
                    ' field 0 must be numeric, otherwise CDbl raises InvalidCastException for this
                    ' line.
                    docNumber = CDbl(parts(0).ToString())
                    note = Trim(parts(37).ToString())
                    ' The trimmed note from field 37 is appended to the document number only when
                    ' it passes both comparisons. Otherwise the field holds the number alone.
                    If note <> "" And note <> "" Then
                        rs.Fields("").Value = "" & docNumber & "" & Replace(note, "", "")
                    Else
                        rs.Fields("").Value = "" & docNumber
                    End If
                    rs.Fields("").Value = 0
                    rs.Fields("").Value = 0
                    ' Fields 43 and 44 are converted after a replacement, and the middle value is
                    ' their difference. For example, 100 and 110 store 100, 10 and 110.
                    rs.Fields("").Value = CDbl(Replace(parts(43).ToString(), "", ""))
                    rs.Fields("").Value = CDbl(Replace(parts(44).ToString(), "", "")) - CDbl(Replace(parts(43).ToString(), "", ""))
                    rs.Fields("").Value = CDbl(Replace(parts(44).ToString(), "", ""))
                    ' Without a customer, counterId is 0 and kew is not called.
                    If customerId <> "" Then
                        counterId = kew(CInt(txtIDMan.Text), CInt(customerId))
                    Else
                        counterId = 0
                    End If
                    rs.Fields("").Value = counterId
                    rs.Fields("").Value = ""
                    rs.UpdateBatch()
                    PB1.Value += 1
                    Label1.Text = PB1.Value
                    ' PB1 starts at 1 and becomes 2 right after the first header is saved, so this
                    ' loop writes at most one header.
                    If PB1.Value = 2 Then Exit For
                    Application.DoEvents()
                End If
            Next
            rs.Close()
            conn.Close()
DocumentRows:
            ' The bar is reset to 1 so the row pass counts from the start. This pass uses the same
            ' cleaned lines.
            PB1.Value = 1
            Application.DoEvents()

            sqlDoc = ""
            rsDoc.Open(sqlDoc, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            For Each line In lines
                If line = "" Then Continue For
                parts = line.Split(";"c)
                ' Lines skipped for an empty field 0 match the header pass. The customer is then
                ' derived again with the same length rule.
                If parts(0).ToString() = "" Then Continue For
                vatNumber = ""
                customerId = ""
                If parts(12).ToString() <> "" Then
                    If Len(parts(12).ToString()) = 11 Then vatNumber = parts(12).ToString()
                    If Len(parts(12).ToString()) = 10 Then vatNumber = "" & parts(12).ToString()
                    If Len(parts(12)) = 9 Then vatNumber = "" & parts(12).ToString()
                    If Len(parts(12)) = 8 Then vatNumber = "" & parts(12).ToString()
                    customerId = CStr(kev(vatNumber))
                End If
                ' Only lines with an item value in field 45 become rows. These lines need at least
                ' 54 fields, because field 53 is read.
                If parts(45).ToString() = "" Then Continue For

                ' Each row stores docId twice, the mandante id, the customer when one was found,
                ' the quantity from field 47 and the list price from field 48.
                rsDoc.AddNew()
                rsDoc.Fields("").Value = parts(45).ToString()
                rsDoc.Fields("").Value = Replace(parts(46).ToString(), "", "")
                rsDoc.Fields("").Value = docId
                rsDoc.Fields("").Value = docId
                rsDoc.Fields("").Value = txtIDMan.Text
                If customerId <> "" Then
                    rsDoc.Fields("").Value = customerId
                End If
                rsDoc.Fields("").Value = parts(46).ToString()
                rsDoc.Fields("").Value = parts(47)
                rsDoc.Fields("").Value = 1
                rsDoc.Fields("").Value = parts(52).ToString()
                rsDoc.Fields("").Value = parts(47).ToString()
                rsDoc.Fields("").Value = CDbl(Replace(parts(48).ToString(), "", ""))
                ' The three discount percentages come from fields 49 to 51, each converted after a
                ' replacement.
                discount1 = CDbl(Replace(parts(49).ToString(), "", ""))
                discount2 = CDbl(Replace(parts(50).ToString(), "", ""))
                discount3 = CDbl(Replace(parts(51).ToString(), "", ""))
                listPrice = CDbl(Replace(parts(48).ToString(), "", ""))
                discounts = Nothing
                ' With a nonzero second discount, the text joins the first and second, plus the
                ' third when it is nonzero. With discounts 10, 5 and 0, the text joins 10 and 5.
                ' Otherwise each nonzero raw field is appended in order.
                If discount2 <> 0 Then
                    discounts = discount1 & "" & discount2
                    If discount3 <> 0 Then
                        discounts = discounts & "" & discount3
                    End If
                Else
                    If CDbl(parts(49).ToString()) <> 0 Then
                        discounts = CStr(discount1)
                    End If
                    If CDbl(parts(50).ToString()) <> 0 Then
                        discounts = discounts & "" & discount2
                    End If
                    If CDbl(parts(51).ToString()) <> 0 Then
                        discounts = discounts & "" & discount3
                    End If
                End If
                If discounts = Nothing Then discounts = ""
                If discounts = "" Then discounts = ""
                rsDoc.Fields("").Value = discounts
                ' Discounts apply in sequence, each on the price already reduced. List 100 with
                ' discounts 10, 5 and 0 gives 100 - 10 = 90, then 90 - 4.5 = 85.5. The third
                ' discount is skipped.
                netPrice = listPrice - listPrice * discount1 / 100
                If discount2 <> 0 Then
                    netPrice -= netPrice * discount2 / 100
                End If
                If discount3 <> 0 Then
                    netPrice -= netPrice * discount3 / 100
                End If
                rsDoc.Fields("").Value = netPrice
                ' The row total is the net price times the quantity in field 47. For example, 85.5
                ' × 2 = 171.
                rsDoc.Fields("").Value = netPrice * CDbl(parts(47).ToString())
                rsDoc.Fields("").Value = parts(53).ToString()
                ' Three values come from kez, kfa and kfb for the mandante and customer. When no
                ' customer was found, all three are 0.
                If customerId <> "" Then
                    rsDoc.Fields("").Value = kez(CInt(txtIDMan.Text), CInt(customerId))
                    rsDoc.Fields("").Value = kfa(CInt(txtIDMan.Text), CInt(customerId))
                    rsDoc.Fields("").Value = kfb(CInt(txtIDMan.Text), CInt(customerId))
                Else
                    rsDoc.Fields("").Value = 0
                    rsDoc.Fields("").Value = 0
                    rsDoc.Fields("").Value = 0
                End If
                rsDoc.UpdateBatch()
                PB1.Value += 1
                Label1.Text = PB1.Value
                Application.DoEvents()
            Next
            rsDoc.Close()
        End If

        ' Code-table import: each line with a value in field 0 becomes one record. The line needs
        ' at least 11 fields, because field 10 is read.
        If Me.Text = "" Then
            Dim code As String
            Dim codeId As Integer

            If txtFile.Text = "" Then
                MsgBox("", MsgBoxStyle.Critical)
                Cursor.Current = oldCursor
                Button1.Enabled = True
                Exit Sub
            End If

            ' Same reading and progress setup as the first block. With three lines, PB1's maximum
            ' is 5 and Label2 shows 3.
            lineCount = 0
            reader = New StreamReader(txtFile.Text)
            line = ""
            lines = New ArrayList
            Do
                line = reader.ReadLine()
                If line IsNot Nothing Then
                    line = Replace(line, "", "")
                    line = Replace(line, "", "")
                    line = Replace(line, "", "")
                    line = Regex.Replace(line, "", String.Empty)
                    lines.Add(line)
                End If
                lineCount += 1
            Loop Until line Is Nothing
            reader.Close()
            PB1.Value = 1
            PB1.Maximum = lineCount + 1
            Label2.Text = lineCount - 1
            Label1.Text = 0
            Application.DoEvents()

            conn = New Connection
            rs = New Recordset
            sql = Nothing
            conn.ConnectionString = kba
            conn.Open(kba)
            If CheckBox1.Checked Then
                sql = ""
                rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            End If
            sql = ""
            rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            For Each line In lines
                If line = "" Then Continue For
                parts = line.Split(";"c)
                If parts(0).ToString() = "" Then Continue For
                code = parts(0).ToString()
                ' The record's first field is the value kdq returns for the code in field 0.
                codeId = kdq("", code, "")
                rs.AddNew()
                rs.Fields("").Value = codeId
                ' An empty field 1 defaults to 1. Empty fields 6 to 10 default to 0.
                If parts(1).ToString() <> "" Then
                    rs.Fields("").Value = parts(1).ToString()
                Else
                    rs.Fields("").Value = 1
                End If
                rs.Fields("").Value = parts(2).ToString()
                ' Fields 3 to 5 are each turned into values through kdq only when present.
                ' Otherwise those columns keep whatever the new record starts with.
                If parts(3).ToString() <> "" Then
                    rs.Fields("").Value = kdq("", parts(3).ToString(), "")
                End If
                If parts(4).ToString() <> "" Then
                    rs.Fields("").Value = kdq("", parts(4).ToString(), "")
                End If
                If parts(5).ToString() <> "" Then rs.Fields("").Value = kdq("", parts(5).ToString(), "")
                rs.Fields("").Value = 0
                If parts(6).ToString() <> "" Then
                    rs.Fields("").Value = parts(6).ToString()
                Else
                    rs.Fields("").Value = 0
                End If
                If parts(7).ToString() <> "" Then
                    rs.Fields("").Value = parts(7).ToString()
                Else
                    rs.Fields("").Value = 0
                End If
                If parts(8).ToString() <> "" Then
                    rs.Fields("").Value = parts(8).ToString()
                Else
                    rs.Fields("").Value = 0
                End If
                If parts(9).ToString() <> "" Then
                    rs.Fields("").Value = parts(9).ToString()
                Else
                    rs.Fields("").Value = 0
                End If
                If parts(10).ToString() <> "" Then
                    rs.Fields("").Value = parts(10).ToString()
                Else
                    rs.Fields("").Value = 0
                End If
                ' The remaining columns get zeros and three fixed strings, so every new record has
                ' them filled.
                rs.Fields("").Value = 0
                rs.Fields("").Value = 0
                rs.Fields("").Value = 0
                rs.Fields("").Value = 0
                rs.Fields("").Value = 0
                rs.Fields("").Value = 0
                rs.Fields("").Value = 0
                rs.Fields("").Value = 0
                rs.Fields("").Value = 0
                rs.Fields("").Value = 0
                rs.Fields("").Value = 0
                rs.Fields("").Value = 0
                rs.Fields("").Value = 0
                rs.Fields("").Value = 0
                rs.Fields("").Value = 0
                rs.Fields("").Value = ""
                rs.Fields("").Value = ""
                rs.Fields("").Value = ""
                rs.UpdateBatch()
                ' The grid row goes in at the top. It shows the current row count, the code and a
                ' field read back after UpdateBatch, so it reflects the saved record.
                listaFatture.Rows.Insert(0, New String() {CStr(listaFatture.RowCount), parts(0).ToString(), CStr(rs.Fields("").Value)})
                PB1.Value += 1
                Label1.Text = PB1.Value
                Application.DoEvents()
            Next
            rs.Close()
            conn.Close()
        End If

        ' This import reads the first eight fields of each line that has a value in field 0.
        ' Fields 1, 2 and 4 are written only when present, and empty fields 3 and 6 become 0.
        If Me.Text = "" Then
            If txtFile.Text = "" Then
                MsgBox("", MsgBoxStyle.Critical)
                Cursor.Current = oldCursor
                Button1.Enabled = True
                Exit Sub
            End If

            lineCount = 0
            reader = New StreamReader(txtFile.Text)
            line = ""
            lines = New ArrayList
            Do
                line = reader.ReadLine()
                If line IsNot Nothing Then
                    line = Replace(line, "", "")
                    line = Replace(line, "", "")
                    line = Replace(line, "", "")
                    line = Regex.Replace(line, "", String.Empty)
                    lines.Add(line)
                End If
                lineCount += 1
            Loop While line IsNot Nothing
            reader.Close()
            PB1.Value = 1
            PB1.Maximum = lineCount + 1
            Label2.Text = lineCount - 1
            Label1.Text = 0
            Application.DoEvents()

            conn = New Connection
            rs = New Recordset
            sql = Nothing
            conn.ConnectionString = kba
            conn.Open(kba)
            If CheckBox1.Checked Then
                sql = ""
                rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            End If
            sql = ""
            rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            For Each line In lines
                If line = "" Then Continue For
                parts = line.Split(";"c)
                If parts(0).ToString() = "" Then Continue For
                rs.AddNew()
                If parts(1).ToString() <> "" Then
                    rs.Fields("").Value = parts(1).ToString()
                End If
                If parts(2).ToString() <> "" Then
                    rs.Fields("").Value = parts(2).ToString()
                End If
                If parts(3).ToString() <> "" Then
                    rs.Fields("").Value = parts(3).ToString()
                Else
                    rs.Fields("").Value = 0
                End If
                If parts(4).ToString() <> "" Then
                    rs.Fields("").Value = parts(4).ToString()
                End If
                ' Only the first character of field 5 is stored.
                If parts(5).ToString() <> "" Then rs.Fields("").Value = Mid(parts(5).ToString(), 1, 1)
                If parts(6).ToString() <> "" Then
                    rs.Fields("").Value = parts(6).ToString()
                Else
                    rs.Fields("").Value = 0
                End If
                ' Field 7 is compared with two values that map to 1 and 0. A field matching
                ' neither leaves the column untouched.
                If parts(7).ToString() <> "" Then
                    If parts(7).ToString() = "" Then
                        rs.Fields("").Value = 1
                    End If
                    If parts(7).ToString() = "" Then
                        rs.Fields("").Value = 0
                    End If
                End If
                rs.Fields("").Value = 0
                rs.Fields("").Value = 0
                rs.UpdateBatch()
                listaFatture.Rows.Insert(0, New String() {CStr(listaFatture.RowCount), parts(0).ToString(), CStr(rs.Fields("").Value)})
                PB1.Value += 1
                Label1.Text = PB1.Value
                Application.DoEvents()
            Next
            ' After conn is closed, rs can still be reopened, because it opens its own connection
            ' from kba.
            rs.Close()
            conn.Close()

            sql = ""
            rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' An empty result shows a message first. Otherwise every record gets one field copied
            ' into another, and MoveNext saves each edit, because moving off an edited record
            ' makes ADO call Update.
            If rs.EOF Then
                MsgBox("", MsgBoxStyle.OkOnly)
            End If
            Do While Not rs.EOF
                rs.Fields("").Value = rs.Fields("").Value
                rs.MoveNext()
            Loop
            rs.Close()
        End If

        ' Lookup-and-update import: each code is searched first, then edited when found or added
        ' when missing. Errors on a line are shown and the loop continues.
        If Me.Text = "" Then
            Dim code As String

            If txtFile.Text = "" Then
                MsgBox("", MsgBoxStyle.Critical)
                Cursor.Current = oldCursor
                Button1.Enabled = True
                Exit Sub
            End If
            If cbMandante.SelectedIndex = -1 Then
                MsgBox("", MsgBoxStyle.Critical)
                Cursor.Current = oldCursor
                Button1.Enabled = True
                Exit Sub
            End If

            lineCount = 0
            reader = New StreamReader(txtFile.Text)
            line = ""
            lines = New ArrayList
            Do
                line = reader.ReadLine()
                If line IsNot Nothing Then
                    line = Replace(line, "", "")
                    line = Replace(line, "", "")
                    line = Replace(line, "", "")
                    line = Regex.Replace(line, "", String.Empty)
                    lines.Add(line)
                End If
                lineCount += 1
            Loop Until line Is Nothing
            reader.Close()
            PB1.Value = 1
            PB1.Maximum = lineCount + 1
            Label2.Text = lineCount - 1
            Label1.Text = 0
            Application.DoEvents()

            conn = New Connection
            rs = New Recordset
            sql = Nothing
            conn.ConnectionString = kba
            conn.Open(kba)
            ' btnAnnulla replaces Button1 for the length of this loop and is hidden again
            ' afterwards.
            btnAnnulla.Visible = True
            Button1.Visible = False
            Application.DoEvents()
            ' With CheckBox1 checked, a statement built from the mandante id is opened first.
            If CheckBox1.Checked Then
                sql = "" & CInt(txtIDMan.Text)
                rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            End If
            ' listaFatture must already have at least four columns, because index 3 is set here.
            ' Code, description and a third value from each record fill columns 1 to 3.
            listaFatture.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            listaFatture.Columns(1).HeaderText = ""
            listaFatture.Columns(1).Width = 110
            listaFatture.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            listaFatture.Columns(2).HeaderText = ""
            listaFatture.Columns(2).Width = 120
            listaFatture.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            listaFatture.Columns(3).HeaderText = ""
            listaFatture.Columns(3).Width = 33

            For Each line In lines
                Try
                    If line = "" Then Continue For
                    parts = line.Split(";"c)
                    If parts(0).ToString() = "" Then Continue For
                    ' The code is at most 30 characters of field 0 after a replacement. Doubling
                    ' single quotes keeps the SQL literal intact, so O'Brien becomes O''Brien
                    ' inside the query.
                    code = Replace(Mid(parts(0).ToString(), 1, 30), "", "")
                    sql = "" & Replace(code, "'", "''") & ""
                    rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    ' An empty result means the code is new, so a record is added. Otherwise the
                    ' found record is edited in place, which makes a re-import update the same
                    ' record instead of duplicating it.
                    If rs.EOF Then
                        rs.AddNew()
                    End If
                    rs.Fields("").Value = txtIDMan.Text
                    rs.Fields("").Value = code
                    If parts(1).ToString() <> "" Then
                        rs.Fields("").Value = Mid(parts(1).ToString(), 1, 100)
                    Else
                        ' Without a description in field 1, the code itself is stored, capped at
                        ' 100 characters like field 1.
                        rs.Fields("").Value = code
                    End If
                    rs.Fields("").Value = ""
                    If parts(3).ToString() <> "" Then
                        rs.Fields("").Value = parts(3).ToString()
                    Else
                        rs.Fields("").Value = 1
                    End If
                    ' Each checked box among CheckBox5, CheckBox4 and CheckBox3 copies one price
                    ' field into another for index 1, 2 or 3. An unchecked box leaves its field as
                    ' it is.
                    For priceIndex As Integer = 1 To 3
                        If CheckBox5.Checked Then
                            If priceIndex = 1 Then
                                rs.Fields("").Value = rs.Fields("").Value
                            End If
                        End If
                        If CheckBox4.Checked Then
                            If priceIndex = 2 Then
                                rs.Fields("").Value = rs.Fields("").Value
                            End If
                        End If
                        If CheckBox3.Checked Then
                            If priceIndex = 3 Then
                                rs.Fields("").Value = rs.Fields("").Value
                            End If
                        End If
                    Next
                    ' These fixed values are written on every pass, whether the record was found
                    ' or newly added.
                    rs.Fields("").Value = 0
                    If parts(4).ToString() <> "" Then
                        rs.Fields("").Value = parts(4).ToString()
                    Else
                        rs.Fields("").Value = 0
                    End If
                    rs.Fields("").Value = 22
                    rs.Fields("").Value = 1
                    ' CheckBox2 maps to 1 when checked and 0 otherwise, so the flag is always
                    ' written.
                    If CheckBox2.Checked Then
                        rs.Fields("").Value = 1
                    End If
                    If CheckBox2.Checked = False Then
                        rs.Fields("").Value = 0
                    End If
                    ' The grid row is inserted before UpdateBatch. If saving then fails, the row
                    ' stays visible while the catch shows the error.
                    listaFatture.Rows.Insert(0, New String() {CStr(listaFatture.Rows.Count + 1), CStr(rs.Fields("").Value), CStr(rs.Fields("").Value), CStr(rs.Fields("").Value)})
                    rs.UpdateBatch()
                    PB1.Value += 1
                    Label1.Text = PB1.Value
                    Application.DoEvents()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                End Try
                ' The lookup recordset is closed after every line, including failed ones, so the
                ' next rs.Open does not meet an already open object. The state is tested as a bit
                ' flag because it can combine values.
                If (rs.State And ObjectStateEnum.adStateOpen) <> 0 Then rs.Close()
                ' Checked only between lines, so the current line is finished before the loop
                ' stops.
                If hjk Then Exit For
            Next
            conn.Close()
            btnAnnulla.Visible = False
            Button1.Visible = True
        End If

        ' This block checks neither the file path nor the mandante and applies no regex step.
        ' PB1's maximum is lineCount, so three lines give 4, reached exactly by 1 plus three
        ' saves.
        If Me.Text = "" Then
            lineCount = 0
            reader = New StreamReader(txtFile.Text)
            line = ""
            lines = New ArrayList
            Do
                line = reader.ReadLine()
                If line IsNot Nothing Then
                    line = Replace(line, "", "")
                    line = Replace(line, "", "")
                    line = Replace(line, "", "")
                    lines.Add(line)
                End If
                lineCount += 1
            Loop Until line Is Nothing
            reader.Close()
            PB1.Value = 1
            PB1.Maximum = lineCount
            Label2.Text = lineCount - 1
            Label1.Text = 0

            conn = New Connection
            rs = New Recordset
            sql = Nothing
            conn.ConnectionString = kba
            conn.Open(kba)
            If CheckBox1.Checked Then
                sql = ""
                rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            End If
            sql = ""
            rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            For Each line In lines
                If line = "" Then Continue For
                parts = line.Split(";"c)
                ' Lines with a value in field 0 are imported, and they need at least 40 fields,
                ' because field 39 is read. Most text fields are capped with Mid, at 100, 5, 2,
                ' 20, 16, 11, 200 and 7 characters.
                If parts(0).ToString() = "" Then Continue For
                rs.AddNew()
                rs.Fields("").Value = Replace(Mid(parts(1).ToString(), 1, 100), "", "")
                If parts(2).ToString() <> "" Then
                    rs.Fields("").Value = Replace(Mid(parts(2).ToString(), 1, 100), "", "")
                End If
                If parts(3).ToString() <> "" Then
                    rs.Fields("").Value = Mid(parts(3).ToString(), 1, 5)
                End If
                If parts(4).ToString() <> "" Then
                    rs.Fields("").Value = Replace(Mid(parts(4).ToString(), 1, 100), "", "")
                End If
                If parts(5).ToString() <> "" Then
                    rs.Fields("").Value = Mid(parts(5).ToString(), 1, 2)
                End If
                If parts(6).ToString() <> "" Then
                    rs.Fields("").Value = parts(6).ToString()
                End If
                If parts(7).ToString() <> "" Then
                    rs.Fields("").Value = parts(7).ToString()
                End If
                If parts(8).ToString() <> "" Then
                    rs.Fields("").Value = Mid(parts(8).ToString(), 1, 20)
                End If
                If parts(9).ToString() <> "" Then
                    rs.Fields("").Value = parts(9).ToString()
                End If
                If parts(10).ToString() <> "" Then
                    rs.Fields("").Value = Mid(parts(10).ToString(), 1, 16)
                End If
                If parts(11).ToString() <> "" Then
                    rs.Fields("").Value = Mid(parts(11).ToString(), 1, 11)
                End If
                If parts(12).ToString() <> "" Then
                    rs.Fields("").Value = parts(12).ToString()
                End If
                If parts(14).ToString() <> "" Then
                    rs.Fields("").Value = parts(14).ToString()
                End If
                If parts(15).ToString() <> "" Then
                    rs.Fields("").Value = parts(15).ToString()
                End If
                If parts(16).ToString() <> "" Then
                    rs.Fields("").Value = parts(16).ToString()
                End If
                If parts(25).ToString() <> "" Then
                    rs.Fields("").Value = Replace(Mid(parts(25).ToString(), 1, 200), "", "")
                End If
                If parts(26).ToString() <> "" Then
                    rs.Fields("").Value = parts(26).ToString()
                End If
                If parts(29).ToString() <> "" Then
                    rs.Fields("").Value = parts(29).ToString()
                End If
                If parts(36).ToString() <> "" Then
                    rs.Fields("").Value = parts(36).ToString()
                End If
                If parts(39).ToString() <> "" Then
                    rs.Fields("").Value = Mid(parts(39).ToString(), 1, 7)
                End If
                ' The grid row shows three fields of the new record, inserted at the top before
                ' saving.
                listaFatture.Rows.Insert(0, New String() {CStr(listaFatture.Rows.Count + 1), CStr(rs.Fields("").Value), CStr(rs.Fields("").Value), CStr(rs.Fields("").Value)})
                rs.UpdateBatch()
                PB1.Value += 1
                Label1.Text = PB1.Value & ""
                Application.DoEvents()
            Next
            rs.Close()
            conn.Close()

            ' The same post-pass as in the earlier block runs here. Each record's edit is saved as
            ' MoveNext leaves it.
            sql = ""
            rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.EOF Then
                MsgBox("", MsgBoxStyle.OkOnly)
            End If
            Do While Not rs.EOF
                rs.Fields("").Value = rs.Fields("").Value
                rs.MoveNext()
            Loop
            rs.Close()
        End If

        ' Another import with the same shape but a different field layout. Lines with a value in
        ' field 0 need at least 74 fields, because field 73 is read, and fields 71 to 73 are
        ' written before 63 and 64.
        If Me.Text = "" Then
            lineCount = 0
            reader = New StreamReader(txtFile.Text)
            line = ""
            lines = New ArrayList
            Do
                line = reader.ReadLine()
                If line IsNot Nothing Then
                    line = Replace(line, "", "")
                    line = Replace(line, "", "")
                    line = Replace(line, "", "")
                    lines.Add(line)
                End If
                lineCount += 1
            Loop Until line Is Nothing
            reader.Close()
            PB1.Value = 1
            PB1.Maximum = lineCount
            Label2.Text = lineCount - 1
            Label1.Text = 0

            conn = New Connection
            rs = New Recordset
            sql = Nothing
            conn.ConnectionString = kba
            conn.Open(kba)
            If CheckBox1.Checked Then
                sql = ""
                rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            End If
            sql = ""
            rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            For Each line In lines
                If line = "" Then Continue For
                parts = line.Split(";"c)
                If parts(0).ToString() = "" Then Continue For
                rs.AddNew()
                rs.Fields("").Value = Replace(Mid(parts(1).ToString(), 1, 100), "", "")
                If parts(2).ToString() <> "" Then
                    rs.Fields("").Value = Replace(Mid(parts(2).ToString(), 1, 100), "", "")
                End If
                If parts(3).ToString() <> "" Then
                    rs.Fields("").Value = Mid(parts(3).ToString(), 1, 5)
                End If
                If parts(4).ToString() <> "" Then
                    rs.Fields("").Value = Replace(Mid(parts(4).ToString(), 1, 100), "", "")
                End If
                If parts(5).ToString() <> "" Then
                    rs.Fields("").Value = Mid(parts(5).ToString(), 1, 2)
                End If
                If parts(6).ToString() <> "" Then
                    rs.Fields("").Value = parts(6).ToString()
                End If
                If parts(7).ToString() <> "" Then
                    rs.Fields("").Value = parts(7).ToString()
                End If
                If parts(8).ToString() <> "" Then
                    rs.Fields("").Value = parts(8).ToString()
                End If
                If parts(9).ToString() <> "" Then
                    rs.Fields("").Value = Mid(parts(9).ToString(), 1, 16)
                End If
                If parts(10).ToString() <> "" Then
                    rs.Fields("").Value = Mid(parts(10).ToString(), 1, 11)
                End If
                If parts(17).ToString() <> "" Then
                    rs.Fields("").Value = parts(17).ToString()
                End If
                If parts(18).ToString() <> "" Then
                    rs.Fields("").Value = parts(18).ToString()
                End If
                If parts(19).ToString() <> "" Then
                    rs.Fields("").Value = parts(19).ToString()
                End If
                If parts(27).ToString() <> "" Then
                    rs.Fields("").Value = parts(27).ToString()
                End If
                If parts(30).ToString() <> "" Then
                    rs.Fields("").Value = parts(30).ToString()
                End If
                If parts(71).ToString() <> "" Then
                    rs.Fields("").Value = parts(71).ToString()
                End If
                If parts(72).ToString() <> "" Then
                    rs.Fields("").Value = parts(72).ToString()
                End If
                If parts(73).ToString() <> "" Then
                    rs.Fields("").Value = parts(73).ToString()
                End If
                If parts(63).ToString() <> "" Then
                    rs.Fields("").Value = parts(63).ToString()
                End If
                If parts(64).ToString() <> "" Then
                    rs.Fields("").Value = parts(64).ToString()
                End If
                rs.UpdateBatch()
                PB1.Value += 1
                Label1.Text = PB1.Value & ""
                Application.DoEvents()
            Next
            rs.Close()
            conn.Close()

            ' An empty result gets a message. Otherwise one field is copied into another on every
            ' record, and the edits are saved by MoveNext.
            sql = ""
            rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.EOF Then
                MsgBox("", MsgBoxStyle.OkOnly)
            End If
            Do While Not rs.EOF
                rs.Fields("").Value = rs.Fields("").Value
                rs.MoveNext()
            Loop
            rs.Close()
        End If

        ' Each line with a value in field 0 becomes a record for the mandante and, when txtIDCli
        ' has a value, for that client. The line needs at least five fields, and failures are
        ' shown per line.
        If Me.Text = "" Then
            If txtFile.Text = "" Then
                MsgBox("", MsgBoxStyle.Critical)
                Cursor.Current = oldCursor
                Button1.Enabled = True
                Exit Sub
            End If
            If cbMandante.SelectedIndex = -1 Then
                MsgBox("", MsgBoxStyle.Critical)
                Cursor.Current = oldCursor
                Button1.Enabled = True
                Exit Sub
            End If

            lineCount = 0
            reader = New StreamReader(txtFile.Text)
            line = ""
            lines = New ArrayList
            Do
                line = reader.ReadLine()
                If line IsNot Nothing Then
                    line = Replace(line, "", "")
                    line = Replace(line, "", "")
                    line = Replace(line, "", "")
                    line = Regex.Replace(line, "", String.Empty)
                    lines.Add(line)
                End If
                lineCount += 1
            Loop Until line Is Nothing
            reader.Close()
            PB1.Value = 1
            PB1.Maximum = lineCount
            Label2.Text = lineCount - 1
            Label1.Text = 0

            conn = New Connection
            rs = New Recordset
            sql = Nothing
            conn.ConnectionString = kba
            conn.Open(kba)
            ' With CheckBox1 checked, a statement using the mandante id and a second statement are
            ' opened before the insert recordset.
            If CheckBox1.Checked Then
                sql = "" & CInt(txtIDMan.Text)
                rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                sql = ""
                rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            End If
            sql = ""
            rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            For Each line In lines
                Try
                    If line = "" Then Continue For
                    parts = line.Split(";"c)
                    If parts(0).ToString() = "" Then Continue For
                    rs.AddNew()
                    rs.Fields("").Value = txtIDMan.Text
                    If txtIDCli.Text <> "" Then
                        rs.Fields("").Value = txtIDCli.Text
                    End If
                    ' The code is the first 30 characters of field 0 after a replacement. An empty
                    ' description in field 1 falls back to the same code.
                    rs.Fields("").Value = Replace(Mid(parts(0).ToString(), 1, 30), "", "")
                    If parts(1).ToString() <> "" Then
                        rs.Fields("").Value = parts(1).ToString()
                    Else
                        rs.Fields("").Value = Replace(Mid(parts(0).ToString(), 1, 30), "", "")
                    End If
                    If parts(2).ToString() <> "" Then
                        rs.Fields("").Value = parts(2).ToString()
                    Else
                        rs.Fields("").Value = ""
                    End If
                    ' Empty quantity-like and price-like fields in positions 3 and 4 default to 1
                    ' and 0.
                    If parts(3).ToString() <> "" Then
                        rs.Fields("").Value = parts(3).ToString()
                    Else
                        rs.Fields("").Value = 1
                    End If
                    If parts(4).ToString() <> "" Then
                        rs.Fields("").Value = parts(4).ToString()
                    Else
                        rs.Fields("").Value = 0
                    End If
                    rs.Fields("").Value = 22
                    rs.UpdateBatch()
                    listaFatture.Rows.Insert(0, New String() {CStr(listaFatture.Rows.Count + 1), CStr(rs.Fields("").Value), CStr(rs.Fields("").Value), CStr(rs.Fields("").Value)})
                    PB1.Value += 1
                    Label1.Text = PB1.Value
                    Application.DoEvents()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                    ' Cancelling the pending AddNew drops the half-filled record, so the next
                    ' line's AddNew does not run into it.
                    If rs.EditMode = EditModeEnum.adEditAdd Then rs.CancelUpdate()
                End Try
            Next
            rs.Close()
            conn.Close()
        End If

        ' This minimal import needs three fields. It stores field 1 capped at 100 characters and
        ' field 2 when present.
        If Me.Text = "" Then
            lineCount = 0
            reader = New StreamReader(txtFile.Text)
            line = ""
            lines = New ArrayList
            Do
                line = reader.ReadLine()
                If line IsNot Nothing Then
                    line = Replace(line, "", "")
                    line = Replace(line, "", "")
                    line = Replace(line, "", "")
                    line = Regex.Replace(line, "", String.Empty)
                    lines.Add(line)
                End If
                lineCount += 1
            Loop Until line Is Nothing
            reader.Close()
            PB1.Value = 1
            PB1.Maximum = lineCount
            Label2.Text = lineCount - 1
            Label1.Text = 0

            conn = New Connection
            rs = New Recordset
            sql = Nothing
            conn.ConnectionString = kba
            conn.Open(kba)
            If CheckBox1.Checked Then
                sql = ""
                rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            End If
            sql = ""
            rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            For Each line In lines
                If line = "" Then Continue For
                parts = line.Split(";"c)
                If parts(0).ToString() = "" Then Continue For
                rs.AddNew()
                rs.Fields("").Value = Replace(Mid(parts(1).ToString(), 1, 100), "", "")
                If parts(2).ToString() <> "" Then
                    rs.Fields("").Value = parts(2).ToString()
                End If
                rs.UpdateBatch()
                listaFatture.Rows.Insert(0, New String() {CStr(listaFatture.Rows.Count + 1), CStr(rs.Fields("").Value), CStr(rs.Fields("").Value), CStr(rs.Fields("").Value)})
                PB1.Value += 1
                Label1.Text = PB1.Value
                Application.DoEvents()
            Next
            rs.Close()
            conn.Close()
        End If

        ' Invoice import: the first pass writes one header per run of lines with the same invoice
        ' number, and the second writes one row per line. An optional third step builds payment
        ' schedules for the grid rows.
        If Me.Text = "" Then
            Dim rowCount As Integer
            Dim rsRows As Recordset
            Dim sqlRows As String
            Dim savedCount As Integer
            Dim amount As Double
            Dim vatPerc As Double
            Dim agentPerc As Double
            Dim invoiceNo As String
            Dim lastInvoice As String
            Dim pending As Boolean
            Dim vatRate As Double
            Dim invoiceDate As String
            Dim answer As MsgBoxResult
            Dim docType As String
            Dim docNumber As String
            Dim docDate As String
            Dim paymentId As Integer
            Dim paymentCode As String
            Dim splitRates As Boolean
            Dim rateCount As Integer
            Dim rateDays As Integer
            Dim rateStart As Integer
            Dim rateMode As String
            Dim docDateText As String
            Dim docYear As String
            Dim rateOffset As Integer
            Dim rateFlag As String
            Dim docTotal As Double

            If txtFile.Text = "" Then
                MsgBox("", MsgBoxStyle.Critical)
                Button1.Enabled = True
                Exit Sub
            End If
            If cbMandante.SelectedIndex = -1 Then
                MsgBox("", MsgBoxStyle.Critical)
                Button1.Enabled = True
                Exit Sub
            End If

            ' Label1 shows 1 while the file is read, before the real count is known.
            rowCount = 0
            reader = New StreamReader(txtFile.Text)
            line = ""
            lines = New ArrayList
            Label1.Text = 1
            Application.DoEvents()
            Do
                line = reader.ReadLine()
                If line IsNot Nothing Then
                    line = Replace(line, "", "")
                    line = Replace(line, "", "")
                    line = Replace(line, "", "")
                    line = Regex.Replace(line, "", String.Empty)
                    lines.Add(line)
                    ' rowCount counts only lines longer than ten characters; plus one (the bar
                    ' starts at 1) it becomes PB1.Maximum, so the bar measures records, not raw lines.
                    If Len(line) > 10 Then
                        rowCount += 1
                    End If
                End If
            Loop Until line Is Nothing
            reader.Close()
            PB1.Value = 1
            PB1.Maximum = rowCount + 1
            Label2.Text = rowCount
            Application.DoEvents()

            conn = New Connection
            rs = New Recordset
            rsRows = New Recordset
            sql = Nothing
            sqlRows = Nothing
            savedCount = 0
            amount = 0
            ' Both percentage boxes are converted before the database is opened. A non-numeric
            ' value raises an exception before any record is written.
            vatPerc = CDbl(txtPercIva.Text)
            agentPerc = CDbl(txtPercAge.Text)
            invoiceNo = ""
            lastInvoice = ""
            pending = False
            conn.ConnectionString = kba
            conn.Open(kba)
            ' With CheckBox1 checked, three statements are opened on rs before the header
            ' recordset.
            If CheckBox1.Checked Then
                rs.Open("", kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                rs.Open("", kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                rs.Open("", kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            End If
            sql = ""
            rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            vatRate = 0
            ' vatRate is the percentage applied to each header total. With 10, an amount of 150
            ' gives tax 15 and total 165.
            vatRate = CDbl(txtPercIva.Text)
            invoiceDate = ""

            ' Lines count toward a header only if they are at least 10 characters long and have
            ' values in fields 0 and 7. Field 4 is the invoice number and field 6 the amount.
            For Each line In lines
                If Len(line) < 10 Then Continue For
                If line = "" Then Continue For
                parts = line.Split(";"c)
                If parts(0).ToString() = "" Then Continue For
                If parts(7) = "" Then Continue For
                invoiceNo = parts(4).ToString()
                ' When the invoice number changes after a header was written, the previous header
                ' is found again by number, mandante and date. Its totals are then rewritten from
                ' the accumulated amount. For example, lines A 100, A 50 and B give A totals from
                ' 150.
                If lastInvoice <> invoiceNo And pending Then
                    rs.Close()
                    sql = "" & Replace(lastInvoice, "'", "''") & "" & CInt(txtIDMan.Text) & "" & kdm(invoiceDate) & ""
                    rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.Fields("").Value = amount
                    rs.Fields("").Value = amount * vatRate / 100
                    rs.Fields("").Value = amount + amount * vatRate / 100
                    rs.Fields("").Value = amount
                    pending = False
                    amount = 0
                End If
                ' Consecutive lines with the same invoice number only add to amount. A number that
                ' returns later, as in A, B, A, starts a new header.
                If lastInvoice = invoiceNo Then
                    amount += CDbl(parts(6))
                    Application.DoEvents()
                Else
                    ' The record type depends on whether the field 6 amount is positive. Zero and
                    ' negative amounts take the second value.
                    rs.AddNew()
                    If CDbl(parts(6)) > 0 Then
                        rs.Fields("").Value = ""
                    Else
                        rs.Fields("").Value = ""
                    End If
                    rs.Fields("").Value = invoiceNo
                    rs.Fields("").Value = txtIDMan.Text
                    rs.Fields("").Value = parts(3).ToString()
                    ' When fields 1 and 2 match, the customer comes from kdq, and kcz and kda
                    ' derive two more fields from that stored value. Otherwise kcm, kcq and kcs
                    ' work from field 1.
                    If parts(1).ToString() = parts(2).ToString() Then
                        rs.Fields("").Value = kdq("", parts(1).ToString(), "")
                        rs.Fields("").Value = kcz(CStr(rs.Fields("").Value), CInt(txtIDMan.Text))
                        rs.Fields("").Value = kda(CStr(rs.Fields("").Value), CInt(txtIDMan.Text))
                    Else
                        rs.Fields("").Value = kcm(parts(1).ToString(), CInt(txtIDMan.Text))
                        rs.Fields("").Value = kcq(parts(1).ToString(), CInt(txtIDMan.Text))
                        rs.Fields("").Value = kcs(parts(1).ToString(), CInt(txtIDMan.Text))
                    End If
                    amount = CDbl(parts(6))
                    ' invoiceDate keeps the date of the header being built, because the flush
                    ' query needs it to find that header again.
                    invoiceDate = parts(3).ToString()
                    rs.Fields("").Value = amount
                    rs.Fields("").Value = amount * vatRate / 100
                    rs.Fields("").Value = amount + amount * vatRate / 100
                    rs.Fields("").Value = amount
                    lastInvoice = invoiceNo
                    listaFatture.Rows.Insert(0, New String() {CStr(listaFatture.Rows.Count + 1), CStr(rs.Fields("").Value), lastInvoice, CStr(rs.Fields("").Value)})
                    rs.UpdateBatch()
                    savedCount += 1
                    PB1.Value += 1
                    Label1.Text = PB1.Value
                    ' amount restarts at this line's value. pending marks that the header may need
                    ' its totals rewritten once the number changes or the loop ends.
                    amount = CDbl(parts(6))
                    pending = True
                    Application.DoEvents()
                End If
            Next
            ' The bar goes back to 1 for the row pass. The last header is then flushed, because no
            ' later number change triggers it.
            PB1.Value = 1
            Application.DoEvents()
            rs.Close()
            sql = "" & Replace(lastInvoice, "'", "''") & "" & CInt(txtIDMan.Text) & "" & kdm(invoiceDate) & ""
            rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            rs.Fields("").Value = amount
            rs.Fields("").Value = amount * vatRate / 100
            rs.Fields("").Value = amount + amount * vatRate / 100
            rs.Fields("").Value = amount
            pending = False
            amount = 0
            rs.UpdateBatch()
            rs.Close()

            ' Each row takes the invoice number and date of its own line, so rows match headers by
            ' number, not by grouping order.
            sqlRows = ""
            rsRows.Open(sqlRows, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' The second pass skips the short lines that the first pass skipped, and writes one row
            ' per other line that has parts(0) and parts(7), however the headers were grouped above.
            For Each line In lines
                If Len(line) < 10 Then Continue For
                If line = "" Then Continue For
                parts = line.Split(";"c)
                If parts(7) = "" Then Continue For
                If parts(0).ToString() = "" Then Continue For
                rsRows.AddNew()
                invoiceNo = parts(4).ToString()
                invoiceDate = parts(3).ToString()
                ' The row type follows the sign of the amount, the same as the header.
                If CDbl(parts(6)) > 0 Then
                    rsRows.Fields("").Value = ""
                Else
                    rsRows.Fields("").Value = ""
                End If
                rsRows.Fields("").Value = parts(4).ToString()
                rsRows.Fields("").Value = txtIDMan.Text
                rsRows.Fields("").Value = 1
                rsRows.Fields("").Value = 1
                rsRows.Fields("").Value = ""
                rsRows.Fields("").Value = 1
                ' The field 6 amount is stored in three fields, with quantity 1 and the VAT
                ' percentage as typed.
                rsRows.Fields("").Value = parts(6)
                rsRows.Fields("").Value = ""
                rsRows.Fields("").Value = parts(6)
                rsRows.Fields("").Value = parts(6)
                rsRows.Fields("").Value = txtPercIva.Text
                rsRows.Fields("").Value = parts(0)
                rsRows.Fields("").Value = parts(0)
                ' Val reads the leading digits and returns 0 for non-numeric text, unlike CDbl.
                ' With a field 5 value of 200 and txtPercAge at 5, the first commission is 10.
                rsRows.Fields("").Value = Val(parts(5))
                rsRows.Fields("").Value = Val(parts(5)) * CDbl(txtPercAge.Text) / 100
                ' A second percentage of 0 stores 0 directly. Otherwise it is applied to the same
                ' field 5 base.
                If CDbl(txtPercAge1.Text) = 0 Then
                    rsRows.Fields("").Value = 0
                Else
                    rsRows.Fields("").Value = Val(parts(5)) * CDbl(txtPercAge1.Text) / 100
                End If
                ' kcy receives the invoice number, mandante id and date, and its result links this
                ' row to its header.
                rsRows.Fields("").Value = kcy(invoiceNo, CInt(txtIDMan.Text), invoiceDate)
                rsRows.UpdateBatch()
                PB1.Value += 1
                Label1.Text = PB1.Value
                Application.DoEvents()
            Next
            rsRows.Close()

            ' The first message reports savedCount. The second asks whether to go on. Answering No
            ' closes conn and ends the handler without building schedules.
            Cursor.Current = oldCursor
            MsgBox("" & savedCount & "", MsgBoxStyle.Information)
            answer = MsgBox("" & savedCount & "", MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
            If answer = MsgBoxResult.No Then
                conn.Close()
                Button1.Enabled = True
                Exit Sub
            End If
            Cursor.Current = Cursors.WaitCursor

            ' Every grid row, including rows inserted by earlier blocks, is read as type, number
            ' and date from cells 1 to 3. The cells must hold values, because ToString is called
            ' on them.
            For rowIndex As Integer = 0 To listaFatture.RowCount - 1
                docType = listaFatture.Rows(rowIndex).Cells(1).Value.ToString()
                docNumber = listaFatture.Rows(rowIndex).Cells(2).Value.ToString()
                docDate = listaFatture.Rows(rowIndex).Cells(3).Value.ToString()
                ' The matching document is found by number, mandante, date through kdm, and type,
                ' with quotes doubled in both text values.
                sql = "" & Replace(docNumber, "'", "''") & "" & CInt(txtIDMan.Text) & "" & kdm(docDate) & "" & Replace(docType, "'", "''") & ""
                rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                docTotal = 0
                ' The document's payment id drives every schedule parameter. kdp gives the payment
                ' code, and keq to keu give the split flag, count, day interval, start and mode.
                paymentId = CInt(rs.Fields("").Value)
                paymentCode = kdp("", paymentId)
                splitRates = CBool(keq(CStr(paymentId)))
                rateCount = ker(CStr(paymentId))
                rateDays = kes(CStr(paymentId))
                rateStart = ket(CStr(paymentId))
                rateMode = keu(CStr(paymentId))
                docDateText = CStr(rs.Fields("").Value)
                docYear = CStr(Year(CDate(rs.Fields("").Value)))
                rateOffset = 0
                rateFlag = ""
                docTotal = CDbl(rs.Fields("").Value)
                ' Installment dates and amounts are computed from the total, date text and payment
                ' parameters before any schedule record is written.
                CalcolaDateERate1(docTotal, docDateText, rateCount, rateStart, rateDays, rateOffset, rateMode, rateFlag, 0, 0)
                ' Split payments write a first line and then the following lines. Otherwise a
                ' single routine writes the whole schedule with the installment count.
                If splitRates Then
                    AggPart_PrimaRiga1(docNumber, txtIDMan.Text, CStr(rs.Fields("").Value), docYear, CDate(rs.Fields("").Value), docTotal, CStr(rs.Fields("").Value), CStr(rs.Fields("").Value), CStr(rs.Fields("").Value), paymentCode)
                    AggPart_SuccRiga1(docNumber, txtIDMan.Text, CStr(rs.Fields("").Value), rateCount, docYear, CDate(rs.Fields("").Value), docTotal, CStr(rs.Fields("").Value), CStr(rs.Fields("").Value), CStr(rs.Fields("").Value), paymentCode)
                Else
                    AggPart_ConPareggiatoNo1(docNumber, txtIDMan.Text, CStr(rs.Fields("").Value), docYear, rateCount, docTotal, CDate(rs.Fields("").Value), CStr(rs.Fields("").Value), CStr(rs.Fields("").Value), CStr(rs.Fields("").Value), paymentCode)
                End If
                Application.DoEvents()
                rs.Close()
            Next
            conn.Close()
        End If

        ' Each line with values in fields 0 and 6 becomes a record, with field 5 stored alongside.
        ' The line needs at least seven fields, and errors are shown per line while the loop
        ' continues.
        If Me.Text = "" Then
            If txtFile.Text = "" Then
                MsgBox("", MsgBoxStyle.Critical)
                Cursor.Current = oldCursor
                Button1.Enabled = True
                Exit Sub
            End If
            If cbMandante.SelectedIndex = -1 Then
                MsgBox("", MsgBoxStyle.Critical)
                Cursor.Current = oldCursor
                Button1.Enabled = True
                Exit Sub
            End If

            lineCount = 0
            reader = New StreamReader(txtFile.Text)
            line = ""
            lines = New ArrayList
            Do
                line = reader.ReadLine()
                If line IsNot Nothing Then
                    line = Replace(line, "", "")
                    line = Replace(line, "", "")
                    line = Replace(line, "", "")
                    line = Regex.Replace(line, "", String.Empty)
                    lines.Add(line)
                End If
                lineCount += 1
            Loop Until line Is Nothing
            reader.Close()
            PB1.Value = 1
            PB1.Maximum = lineCount
            Label2.Text = lineCount - 1
            Label1.Text = 0

            conn = New Connection
            rs = New Recordset
            sql = Nothing
            conn.ConnectionString = kba
            conn.Open(kba)
            If CheckBox1.Checked Then
                sql = "" & CInt(txtIDMan.Text)
                rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                sql = ""
                rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            End If
            sql = ""
            rs.Open(sql, kba, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            For Each line In lines
                Try
                    If line = "" Then Continue For
                    parts = line.Split(";"c)
                    If parts(0).ToString() = "" Then Continue For
                    If parts(6).ToString() = "" Then Continue For
                    rs.AddNew()
                    rs.Fields("").Value = txtIDMan.Text
                    If txtIDCli.Text <> "" Then
                        rs.Fields("").Value = txtIDCli.Text
                    End If
                    rs.Fields("").Value = parts(0).ToString()
                    rs.Fields("").Value = 1
                    rs.Fields("").Value = parts(6).ToString()
                    rs.Fields("").Value = parts(5).ToString()
                    rs.Fields("").Value = 0
                    rs.Fields("").Value = 0
                    rs.Fields("").Value = 0
                    rs.Fields("").Value = 0
                    rs.Fields("").Value = 0
                    rs.Fields("").Value = 0
                    rs.Fields("").Value = 0
                    rs.Fields("").Value = 0
                    rs.UpdateBatch()
                    listaFatture.Rows.Insert(0, New String() {CStr(listaFatture.Rows.Count + 1), CStr(rs.Fields("").Value), CStr(rs.Fields("").Value), CStr(rs.Fields("").Value)})
                    PB1.Value += 1
                    Label1.Text = PB1.Value
                    Application.DoEvents()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                End Try
            Next
            rs.Close()
            conn.Close()
        End If

        ' When hjk is set, a different message is shown, Button23 and Button1 are re-enabled,
        ' btnAnnulla is hidden, and the handler returns before the normal completion message.
        If hjk Then
            MsgBox("", MsgBoxStyle.Exclamation)
            Button23.Enabled = True
            Button1.Enabled = True
            btnAnnulla.Visible = False
            Exit Sub
        End If

        Application.DoEvents()
        ' The normal end restores the saved cursor, shows the completion message and re-enables
        ' Button1.
        Cursor.Current = oldCursor
        MsgBox("", MsgBoxStyle.Exclamation)
        Button1.Enabled = True
    End Sub

End Class
