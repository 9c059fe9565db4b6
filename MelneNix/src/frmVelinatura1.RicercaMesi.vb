Imports System.ComponentModel

Partial Public Class frmVelinatura1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This runs the search. It builds a parameterised query from the filters, fills GridOrdini
    ''' with one row per document and a subtotal row per principal, and adds a grand total when no
    ''' principal is chosen. It then updates the count and total labels. Choosing the second year
    ''' (cbComp2) runs it again on that year.
    ''' </summary>
    Private Sub cmdMesi_Click(sender As System.Object, e As System.EventArgs) Handles cmdMesi.Click, cbComp2.SelectedIndexChanged
        ' A new connection and recordset are created on every call, so each click, and each change
        ' of the second year, opens its own connection with strConn instead of reusing one from a
        ' previous search.
        Dim mycn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        ' strSQL is filled by the status blocks further down. Each of those blocks starts with a
        ' plain assignment rather than an append, so if more than one status option were checked,
        ' only the statement of the last checked block in source order would survive.
        Dim strSQL As String = ""
        Dim definitivo As Integer = 0
        Dim anno As Integer = 0
        Dim imp As Integer = 0
        ' These running sums are plain locals of this handler. sommatotalefat here is a Double and
        ' shares only its name with the recordset field rs("sommatotalefat") that the DaFatture
        ' branch reads.
        Dim sommaimposta As Double = 0
        Dim sommatotale As Double = 0
        Dim sommaprovvigione As Double = 0
        Dim sommatotalefat As Double = 0
        ' condizione only ever receives the fixed SQL fragments written below and never a typed
        ' value. Typed values travel separately in parametri, so what the user enters cannot
        ' change the shape of the statement.
        Dim condizione As String = ""
        Dim ordinamento As String = ""
        ' ragsocprec holds the principal name of the previous record. It starts empty, so the
        ' first record can never be taken as a change of principal and no subtotal is emitted
        ' before any detail row exists.
        Dim ragsocprec As String = ""
        ' The list is typed Object so that each value keeps its .NET type. CreaParametro uses that
        ' type to choose between adInteger, adBigInt and text, so a combo whose SelectedValue is
        ' an Integer binds as a number.
        Dim parametri As New System.Collections.Generic.List(Of Object)

        ' The buttons are toggled before any validation, so they change even when the search is
        ' refused or finds nothing.
        Button2.Visible = True
        Button1.Visible = False
        ' Filters are collected only when a settlement status is chosen. With none chosen,
        ' condizione stays empty and the search is refused below, whatever filters are filled in.
        If Me.NonComputate.Checked = True Or Me.ComputateP.Checked = True Or Me.ComputateT.Checked = True Or Me.ComputateAll.Checked = True Then
            ' Presence is tested on Text, but the bound value is SelectedValue. If the typed text
            ' matches no item, SelectedValue is Nothing and CreaParametro binds an empty string.
            If cbMandante.Text <> "" Then
                ' Each filter appends its "?" placeholders to condizione and adds the matching
                ' values to parametri in the same order. ADODB binds parameters by position, so a
                ' fragment and its Add calls must stay together and keep their relative order.
                condizione = condizione & " and fattprovpag1.codman = ?"
                ' SelectedValue carries whatever type the combo's data source holds for the
                ' principal code. That type, not the displayed text, decides how CreaParametro
                ' binds it: Integer, Short or Byte as adInteger, Long as adBigInt, and anything
                ' else as text.
                parametri.Add(cbMandante.SelectedValue)
            End If
            If cbCliente.Text <> "" Then
                condizione = condizione & " and fattprovpag1.codcli = ?"
                ' This works like the principal filter. The client code is matched exactly against
                ' fattprovpag1.codcli, using the value of the item selected in the combo rather
                ' than the name shown.
                parametri.Add(cbCliente.SelectedValue)
            End If
            If cbAgente.Text <> "" Then
                ' The agent filter tests fattprovpag1.codage directly. It does not depend on the
                ' join to agenti that the status blocks add to the FROM clause.
                condizione = condizione & " and fattprovpag1.codage = ?"
                parametri.Add(cbAgente.SelectedValue)
            End If
            ' Only the first date is tested for presence, but both ends are bound. BETWEEN
            ' includes both ends.
            If txtData1.Text <> "" Then
                ' This fragment carries two placeholders, so this filter adds two values and moves
                ' every later parameter two places on. Example: with a principal, a date range and
                ' a number, parametri is codman, first date, second date, number, in that order.
                condizione = condizione & " and fattprovpag1.DataFat BETWEEN ? AND ?"
                ' Both ends go through DateMySql before binding. Whatever type it returns is what
                ' CreaParametro sees, so a String result is bound as adVarWChar with its own
                ' length as size.
                parametri.Add(DateMySql(txtData1.Text))
                parametri.Add(DateMySql(txtData2.Text))
            End If
            If txtNumDocRic.Text <> "" Then
                condizione = condizione & " and fattprovpag1.numfat = ?"
                ' The document number is bound as the text typed, not the value of a selected
                ' item. It is an adVarWChar whose size is the text length, for example 4 for
                ' "1234".
                parametri.Add(txtNumDocRic.Text)
            End If
            ' The period filters bind the combo text itself, not SelectedValue, so typed text is
            ' matched as entered.
            If cbComp.Text <> "" Then
                ' The period is compared as text against fattprovpag1.competenza. An entry typed
                ' into the combo that matches no stored value simply returns no rows and does not
                ' raise an error.
                condizione = condizione & " AND fattprovpag1.competenza = ?"
                parametri.Add(cbComp.Text)
            End If
            If cbComp2.Text <> "" Then
                ' This handler also runs on cbComp2.SelectedIndexChanged. At that point
                ' cbComp2.Text already holds the newly selected item, and that is the value bound
                ' here for competenza2.
                condizione = condizione & " AND fattprovpag1.competenza2 = ?"
                parametri.Add(cbComp2.Text)
            End If
        End If
        ' An empty condizione means no status option or no filter was given. In that case no
        ' connection is opened.
        If condizione = "" Then
            ' On this path no query is built and nothing else on the form changes, apart from the
            ' two buttons toggled at the start. The grid, the count and the total labels keep
            ' whatever the previous search left.
            MsgBox("ATTENZIONE - Devi specificare almeno uno dei tre parametri di ricerca", MsgBoxStyle.Critical)
        Else

            'Questa prima parte del comando SELECT è la medesima per tutte le opzioni
            Dim OldCursor As Cursor = Cursor.Current
            ' The current cursor is saved in OldCursor so that it can be put back after the grid
            ' is filled near the end of the handler.
            Cursor.Current = Cursors.WaitCursor
            ' lblCaric stays visible while the query runs and the grid loads. It is hidden again
            ' either on the empty-result exit or after the final sort.
            lblCaric.Visible = True
            mycn.ConnectionString = strConn
            ' mycn must be open before the session SET and the Command below are sent. Both are
            ' sent on this same connection object, which is what makes the session setting apply
            ' to the search.
            mycn.Open()
            'se ho scelto di visualizzare soltanto i doc. non computati:
            If Me.NonComputate.Checked = True Then
                ' The select list takes every fattprovpag1 column plus the two names under the
                ' aliases nomemandante and nomecliente. The record loop reads these exact aliases,
                ' so a rename here has to be matched in every rs(...) read below.
                strSQL = "SELECT fattprovpag1.*, mandanti.ragsoc as nomemandante, clienti.ragsoc as nomecliente "
                strSQL &= "FROM fattprovpag1 "
                ' LEFT JOIN keeps a document even when its codman or codcli has no row in mandanti
                ' or clienti. In that case the aliased name comes back NULL instead of the
                ' document being dropped.
                strSQL &= "LEFT JOIN mandanti ON fattprovpag1.codman = mandanti.codman "
                strSQL &= "LEFT JOIN clienti ON fattprovpag1.codcli = clienti.codcli "
                strSQL &= "LEFT JOIN agenti ON fattprovpag1.codage = agenti.codage "
                ' "idriga > 0" gives the WHERE a first term, so every fragment in condizione can
                ' begin with " and". It also leaves out rows whose idriga is not positive. MySQL's
                ' ISNULL returns 1 for NULL, so this option lists documents whose Computata is
                ' NULL.
                strSQL &= "WHERE fattprovpag1.idriga> 0  " & condizione & " AND ISNULL(Computata) "

            End If
            'se ho scelto di visualizzare soltanto i doc. computati parzialmente:
            If Me.ComputateP.Checked = True Then
                ' This is the same statement as the block above, except that only documents whose
                ' Computata is exactly 'P' are kept.
                strSQL = "SELECT fattprovpag1.*, mandanti.ragsoc as nomemandante, clienti.ragsoc as nomecliente "
                strSQL &= "FROM fattprovpag1 "
                strSQL &= "LEFT JOIN mandanti ON fattprovpag1.codman = mandanti.codman "
                strSQL &= "LEFT JOIN clienti ON fattprovpag1.codcli = clienti.codcli "
                strSQL &= "LEFT JOIN agenti ON fattprovpag1.codage = agenti.codage "
                strSQL &= "WHERE fattprovpag1.idriga> 0  " & condizione & " AND Computata = 'P' "

            End If
            'se ho scelto di visualizzare soltanto i doc. computati totalmente:
            If Me.ComputateT.Checked = True Then
                ' This is the same statement again, restricted to documents whose Computata is
                ' exactly 'T'.
                strSQL = "SELECT fattprovpag1.*, mandanti.ragsoc as nomemandante, clienti.ragsoc as nomecliente "
                strSQL &= "FROM fattprovpag1 "
                strSQL &= "LEFT JOIN mandanti ON fattprovpag1.codman = mandanti.codman "
                strSQL &= "LEFT JOIN clienti ON fattprovpag1.codcli = clienti.codcli "
                strSQL &= "LEFT JOIN agenti ON fattprovpag1.codage = agenti.codage "
                strSQL &= "WHERE fattprovpag1.idriga> 0  " & condizione & " AND Computata = 'T' "

            End If
            'se ho scelto di visualizzare tutti i doc. computati:
            If Me.ComputateAll.Checked = True Then
                ' In this block, rows with a NULL Computata are left out, because NULL matches
                ' neither 'T' nor 'P'.
                strSQL = "SELECT fattprovpag1.*, mandanti.ragsoc as nomemandante, clienti.ragsoc as nomecliente "
                strSQL &= "FROM fattprovpag1 "
                strSQL &= "LEFT JOIN mandanti ON fattprovpag1.codman = mandanti.codman "
                strSQL &= "LEFT JOIN clienti ON fattprovpag1.codcli = clienti.codcli "
                strSQL &= "LEFT JOIN agenti ON fattprovpag1.codage = agenti.codage "
                ' The parentheses keep the OR from binding with the filter terms. Without them,
                ' every row with Computata 'P' would match regardless of the filters.
                strSQL &= "WHERE fattprovpag1.idriga> 0  " & condizione & " AND (Computata = 'T' OR Computata = 'P') "

            End If
            'builds the sort criteria
            If cbMandante.Text <> "" Then
                ' When a principal is chosen, every row belongs to that principal, so the order
                ' only arranges documents newest first. Example: two documents on the same date
                ' with numbers 15 and 9 come back as 15, then 9.
                strSQL &= "ORDER BY fattprovpag1.datafat desc, fattprovpag1.Numfat desc"
            Else
                ' Without a chosen principal, rows are grouped by principal name first. Within a
                ' principal they are ordered by client name, then document type, then newest date
                ' and highest number.
                strSQL &= "ORDER BY mandanti.RAGSOC, clienti.RAGSOC , fattprovpag1.tipo, fattprovpag1.datafat desc, fattprovpag1.Numfat desc"
            End If
            ' MySQL refuses a join whose estimated size exceeds max_join_size unless
            ' sql_big_selects is on. The setting lasts only for the session, so it has to be sent
            ' through mycn before the query is opened on that same connection.
            rs.Open("SET session sql_big_selects=1;", mycn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' The same rs object is opened again below. The SET statement returns no rows, so ADO
            ' leaves rs closed after it, and the second Open on the same object is allowed.
            Dim cmd As New ADODB.Command
            ' The command is tied to mycn so that it runs in the session where sql_big_selects was
            ' just switched on.
            cmd.ActiveConnection = mycn
            cmd.CommandText = strSQL
            For Each valore As Object In parametri
                ' One parameter is appended per list entry, keeping the list order. The list and
                ' the "?" marks in condizione must therefore have the same count, or the provider
                ' reports a parameter mismatch.
                cmd.Parameters.Append(CreaParametro(cmd, valore))
            Next
            ' ADODB fills the "?" placeholders from cmd.Parameters in append order.
            rs.Open(cmd, Type.Missing, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            'resets the grids if already been used 
            GridOrdini.Rows.Clear()
            GridOrdini.Visible = True

            ' EOF right after Open means the query returned no rows at all, because nothing has
            ' been read yet.
            If rs.EOF = True Then
                MsgBox("ATTENZIONE ! - Nessun documento trovato.", MsgBoxStyle.Information)
                ' On this exit the count and total labels are not touched, so they still show the
                ' figures of the previous search.
                lblCaric.Visible = False
                Exit Sub
            End If
            Label2.Visible = False
            Label64.Visible = True
            ' Only the header cells of columns 11 to 15 get the gray background. The other headers
            ' keep the style they already have.
            GridOrdini.Columns(11).HeaderCell.Style.BackColor = Color.LightGray
            GridOrdini.Columns(12).HeaderCell.Style.BackColor = Color.LightGray
            GridOrdini.Columns(13).HeaderCell.Style.BackColor = Color.LightGray
            GridOrdini.Columns(14).HeaderCell.Style.BackColor = Color.LightGray
            GridOrdini.Columns(15).HeaderCell.Style.BackColor = Color.LightGray
            ' Columns are configured by index on every search, so GridOrdini must already define
            ' at least 71 columns (0 to 70). Otherwise Columns(70) throws
            ' ArgumentOutOfRangeException. The row arrays built below fill cells by these same
            ' positions.
            GridOrdini.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' Columns 1 to 5 show the document type, date, number and the principal and client
            ' names. The detail row fills them from tipo, datafat, numfat, nomemandante and
            ' nomecliente, with type and date cut to their first 10 characters.
            GridOrdini.Columns(1).HeaderText = "Tipo"
            GridOrdini.Columns(1).Width = 40
            GridOrdini.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            GridOrdini.Columns(2).HeaderText = "DataDoc."
            GridOrdini.Columns(2).Width = 80
            GridOrdini.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            GridOrdini.Columns(3).HeaderText = "Numero Doc."
            GridOrdini.Columns(3).Width = 100
            GridOrdini.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            GridOrdini.Columns(4).HeaderText = "Mandante"
            GridOrdini.Columns(4).Width = 160
            GridOrdini.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            GridOrdini.Columns(5).HeaderText = "Cliente"
            GridOrdini.Columns(5).Width = 160
            GridOrdini.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' Column 6 holds the document's taxable amount (totimpdoc in detail rows) and the
            ' principal or grand totals in total rows.
            GridOrdini.Columns(6).HeaderText = "Imponibile Provvigionale"
            GridOrdini.Columns(6).Width = 85
            GridOrdini.Columns(6).DefaultCellStyle.BackColor = Color.Lime
            GridOrdini.Columns(6).DefaultCellStyle.Font = New Font(GridOrdini.Font, FontStyle.Bold)
            ' Column 6 is left editable. Its lime background is set here, but its font is replaced
            ' again inside the record loop, so the font set here does not last past the first
            ' record.
            GridOrdini.Columns(6).ReadOnly = False
            ' Column 7 is a narrow, read-only, yellow spacer with no header. Detail and total rows
            ' put "" there. Columns 11, 24, 28, 41 and 45 are set up the same way to separate the
            ' blocks.
            GridOrdini.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            GridOrdini.Columns(7).HeaderText = ""
            GridOrdini.Columns(7).Width = 20
            GridOrdini.Columns(7).ReadOnly = True
            GridOrdini.Columns(7).DefaultCellStyle.BackColor = Color.Yellow
            GridOrdini.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' Columns 8 to 10 form the agency block: percentage (provvaz), amount (ImpAz) and
            ' matured amount (maturatoaz), in that order in every detail row.
            GridOrdini.Columns(8).HeaderText = "%Az"
            GridOrdini.Columns(8).Width = 60
            ' The percentage, matured and month columns are marked editable. This handler only
            ' fills them and reads nothing back from the grid, so edits affect only what is
            ' displayed.
            GridOrdini.Columns(8).ReadOnly = False
            GridOrdini.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(9).HeaderText = "Importo Agenzia"
            GridOrdini.Columns(9).Width = 75
            ' The amount columns 9, 26 and 43 get a light gray background and no ReadOnly setting
            ' here, so they keep whatever ReadOnly value the column already had.
            GridOrdini.Columns(9).DefaultCellStyle.BackColor = Color.LightGray
            GridOrdini.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(10).HeaderText = "Incassato Agenzia"
            GridOrdini.Columns(10).Width = 65
            GridOrdini.Columns(10).ReadOnly = False
            GridOrdini.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            GridOrdini.Columns(11).HeaderText = ""
            GridOrdini.Columns(11).Width = 20
            GridOrdini.Columns(11).ReadOnly = True
            GridOrdini.Columns(11).DefaultCellStyle.BackColor = Color.Yellow
            GridOrdini.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' Columns 12 to 23 hold the agency's monthly split, January to December. The detail
            ' row fills them from the fields 01Az through 12Az, and subtotal rows fill them from
            ' totmand01az through totmand12az.
            GridOrdini.Columns(12).HeaderText = "Gennaio"
            GridOrdini.Columns(12).Width = 65
            GridOrdini.Columns(12).ReadOnly = False
            GridOrdini.Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(13).HeaderText = "Febbraio"
            GridOrdini.Columns(13).Width = 65
            GridOrdini.Columns(13).ReadOnly = False
            GridOrdini.Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(14).HeaderText = "Marzo"
            GridOrdini.Columns(14).Width = 65
            GridOrdini.Columns(14).ReadOnly = False
            GridOrdini.Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(15).HeaderText = "Aprile"
            GridOrdini.Columns(15).Width = 65
            GridOrdini.Columns(15).ReadOnly = False
            GridOrdini.Columns(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(16).HeaderText = "Maggio"
            GridOrdini.Columns(16).Width = 65
            GridOrdini.Columns(16).ReadOnly = False
            GridOrdini.Columns(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(17).HeaderText = "Giugno"
            GridOrdini.Columns(17).Width = 65
            GridOrdini.Columns(17).ReadOnly = False
            GridOrdini.Columns(18).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(18).HeaderText = "Luglio"
            GridOrdini.Columns(18).Width = 65
            GridOrdini.Columns(18).ReadOnly = False
            GridOrdini.Columns(19).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(19).HeaderText = "Agosto"
            GridOrdini.Columns(19).Width = 65
            GridOrdini.Columns(19).ReadOnly = False
            GridOrdini.Columns(20).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(20).HeaderText = "Sett.re"
            GridOrdini.Columns(20).Width = 65
            GridOrdini.Columns(20).ReadOnly = False
            GridOrdini.Columns(21).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(21).HeaderText = "Ottobre"
            GridOrdini.Columns(21).Width = 65
            GridOrdini.Columns(21).ReadOnly = False
            GridOrdini.Columns(22).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(22).HeaderText = "Nov.re"
            GridOrdini.Columns(22).Width = 65
            GridOrdini.Columns(22).ReadOnly = False
            GridOrdini.Columns(23).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(23).HeaderText = "Dicembre"
            GridOrdini.Columns(23).Width = 65
            GridOrdini.Columns(23).ReadOnly = False
            'Agente
            GridOrdini.Columns(24).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' Columns 24 to 40 repeat the agency layout for the agent: spacer, percentage
            ' (provvag), amount (ImpAg), matured amount (maturatoag), spacer, then twelve months.
            GridOrdini.Columns(24).HeaderText = ""
            GridOrdini.Columns(24).Width = 20
            GridOrdini.Columns(24).ReadOnly = True
            GridOrdini.Columns(24).DefaultCellStyle.BackColor = Color.Yellow
            GridOrdini.Columns(25).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            GridOrdini.Columns(25).HeaderText = "%Ag"
            GridOrdini.Columns(25).Width = 60
            GridOrdini.Columns(25).ReadOnly = False
            GridOrdini.Columns(26).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(26).HeaderText = "Importo Agente"
            GridOrdini.Columns(26).Width = 75
            GridOrdini.Columns(26).DefaultCellStyle.BackColor = Color.LightGray
            GridOrdini.Columns(27).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(27).HeaderText = "Incassato Agente"
            GridOrdini.Columns(27).Width = 65
            GridOrdini.Columns(27).ReadOnly = False
            GridOrdini.Columns(28).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            GridOrdini.Columns(28).HeaderText = ""
            GridOrdini.Columns(28).Width = 20
            GridOrdini.Columns(28).ReadOnly = True
            GridOrdini.Columns(28).DefaultCellStyle.BackColor = Color.Yellow
            GridOrdini.Columns(29).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' Columns 29 to 40 hold the agent's monthly split, filled from 01Ag through 12Ag in
            ' detail rows.
            GridOrdini.Columns(29).HeaderText = "Gennaio"
            GridOrdini.Columns(29).Width = 65
            GridOrdini.Columns(29).ReadOnly = False
            GridOrdini.Columns(30).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(30).HeaderText = "Febbraio"
            GridOrdini.Columns(30).Width = 65
            GridOrdini.Columns(30).ReadOnly = False
            GridOrdini.Columns(31).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(31).HeaderText = "Marzo"
            GridOrdini.Columns(31).Width = 65
            GridOrdini.Columns(31).ReadOnly = False
            GridOrdini.Columns(32).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(32).HeaderText = "Aprile"
            GridOrdini.Columns(32).Width = 65
            GridOrdini.Columns(32).ReadOnly = False
            GridOrdini.Columns(33).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(33).HeaderText = "Maggio"
            GridOrdini.Columns(33).Width = 65
            GridOrdini.Columns(33).ReadOnly = False
            GridOrdini.Columns(34).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(34).HeaderText = "Giugno"
            GridOrdini.Columns(34).Width = 65
            GridOrdini.Columns(34).ReadOnly = False
            GridOrdini.Columns(35).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(35).HeaderText = "Luglio"
            GridOrdini.Columns(35).Width = 65
            GridOrdini.Columns(35).ReadOnly = False
            GridOrdini.Columns(36).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(36).HeaderText = "Agosto"
            GridOrdini.Columns(36).Width = 65
            GridOrdini.Columns(36).ReadOnly = False
            GridOrdini.Columns(37).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(37).HeaderText = "Sett.re"
            GridOrdini.Columns(37).Width = 65
            GridOrdini.Columns(37).ReadOnly = False
            GridOrdini.Columns(38).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(38).HeaderText = "Ottobre"
            GridOrdini.Columns(38).Width = 65
            GridOrdini.Columns(38).ReadOnly = False
            GridOrdini.Columns(39).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(39).HeaderText = "Nov.re"
            GridOrdini.Columns(39).Width = 65
            GridOrdini.Columns(39).ReadOnly = False
            GridOrdini.Columns(40).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(40).HeaderText = "Dicembre"
            GridOrdini.Columns(40).Width = 65
            GridOrdini.Columns(40).ReadOnly = False
            GridOrdini.Columns(41).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' Columns 41 to 57 repeat the layout a third time for agent1, using provvag1, impag1,
            ' maturatoag1 and the months 01Ag1 through 12Ag1.
            GridOrdini.Columns(41).HeaderText = ""
            GridOrdini.Columns(41).Width = 20
            GridOrdini.Columns(41).ReadOnly = True
            GridOrdini.Columns(41).DefaultCellStyle.BackColor = Color.Yellow
            GridOrdini.Columns(42).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            GridOrdini.Columns(42).HeaderText = "%Ag1"
            GridOrdini.Columns(42).Width = 60
            GridOrdini.Columns(42).ReadOnly = False
            GridOrdini.Columns(43).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(43).HeaderText = "Importo Agente1"
            GridOrdini.Columns(43).Width = 75
            GridOrdini.Columns(43).DefaultCellStyle.BackColor = Color.LightGray
            GridOrdini.Columns(44).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(44).HeaderText = "Incassato Agente1"
            GridOrdini.Columns(44).Width = 65
            GridOrdini.Columns(44).ReadOnly = False
            GridOrdini.Columns(45).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            GridOrdini.Columns(45).HeaderText = ""
            GridOrdini.Columns(45).Width = 20
            GridOrdini.Columns(45).ReadOnly = True
            GridOrdini.Columns(45).DefaultCellStyle.BackColor = Color.Yellow
            GridOrdini.Columns(46).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' Columns 46 to 57 hold the agent1 months, January to December.
            GridOrdini.Columns(46).HeaderText = "Gennaio"
            GridOrdini.Columns(46).Width = 65
            GridOrdini.Columns(46).ReadOnly = False
            GridOrdini.Columns(47).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(47).HeaderText = "Febbraio"
            GridOrdini.Columns(47).Width = 65
            GridOrdini.Columns(47).ReadOnly = False
            GridOrdini.Columns(48).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(48).HeaderText = "Marzo"
            GridOrdini.Columns(48).Width = 65
            GridOrdini.Columns(48).ReadOnly = False
            GridOrdini.Columns(49).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(49).HeaderText = "Aprile"
            GridOrdini.Columns(49).Width = 65
            GridOrdini.Columns(49).ReadOnly = False
            GridOrdini.Columns(50).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(50).HeaderText = "Maggio"
            GridOrdini.Columns(50).Width = 65
            GridOrdini.Columns(50).ReadOnly = False
            GridOrdini.Columns(51).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(51).HeaderText = "Giugno"
            GridOrdini.Columns(51).Width = 65
            GridOrdini.Columns(51).ReadOnly = False
            GridOrdini.Columns(52).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(52).HeaderText = "Luglio"
            GridOrdini.Columns(52).Width = 65
            GridOrdini.Columns(52).ReadOnly = False
            GridOrdini.Columns(53).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(53).HeaderText = "Agosto"
            GridOrdini.Columns(53).Width = 65
            GridOrdini.Columns(53).ReadOnly = False
            GridOrdini.Columns(54).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(54).HeaderText = "Sett.re"
            GridOrdini.Columns(54).Width = 65
            GridOrdini.Columns(54).ReadOnly = False
            GridOrdini.Columns(55).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(55).HeaderText = "Ottobre"
            GridOrdini.Columns(55).Width = 65
            GridOrdini.Columns(55).ReadOnly = False
            GridOrdini.Columns(56).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(56).HeaderText = "Nov.re"
            GridOrdini.Columns(56).Width = 65
            GridOrdini.Columns(56).ReadOnly = False
            GridOrdini.Columns(57).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(57).HeaderText = "Dicembre"
            GridOrdini.Columns(57).Width = 65
            GridOrdini.Columns(57).ReadOnly = False
            GridOrdini.Columns(58).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' Column 58 is styled like a spacer: 20 wide, yellow, read-only and without a header.
            ' Detail rows still put the record's idriga there as text, while subtotal rows leave
            ' it blank.
            GridOrdini.Columns(58).HeaderText = ""
            GridOrdini.Columns(58).Width = 20
            GridOrdini.Columns(58).ReadOnly = True
            GridOrdini.Columns(58).DefaultCellStyle.BackColor = Color.Yellow
            GridOrdini.Columns(59).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' Columns 59 to 70 hold the agency amounts to be invoiced per month. They are filled
            ' from 01Az2 through 12Az2 in detail rows and from totmand01az2 through totmand12az2
            ' in subtotal rows.
            GridOrdini.Columns(59).HeaderText = "Gennaio"
            GridOrdini.Columns(59).Width = 65
            GridOrdini.Columns(59).ReadOnly = False
            GridOrdini.Columns(60).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(60).HeaderText = "Febbraio"
            GridOrdini.Columns(60).Width = 65
            GridOrdini.Columns(60).ReadOnly = False
            GridOrdini.Columns(61).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(61).HeaderText = "Marzo"
            GridOrdini.Columns(61).Width = 65
            GridOrdini.Columns(61).ReadOnly = False
            GridOrdini.Columns(62).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(62).HeaderText = "Aprile"
            GridOrdini.Columns(62).Width = 65
            GridOrdini.Columns(62).ReadOnly = False
            GridOrdini.Columns(63).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(63).HeaderText = "Maggio"
            GridOrdini.Columns(63).Width = 65
            GridOrdini.Columns(63).ReadOnly = False
            GridOrdini.Columns(64).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(64).HeaderText = "Giugno"
            GridOrdini.Columns(64).Width = 65
            GridOrdini.Columns(64).ReadOnly = False
            GridOrdini.Columns(65).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(65).HeaderText = "Luglio"
            GridOrdini.Columns(65).Width = 65
            GridOrdini.Columns(65).ReadOnly = False
            GridOrdini.Columns(66).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(66).HeaderText = "Agosto"
            GridOrdini.Columns(66).Width = 65
            GridOrdini.Columns(66).ReadOnly = False
            GridOrdini.Columns(67).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(67).HeaderText = "Sett.re"
            GridOrdini.Columns(67).Width = 65
            GridOrdini.Columns(67).ReadOnly = False
            GridOrdini.Columns(68).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(68).HeaderText = "Ottobre"
            GridOrdini.Columns(68).Width = 65
            GridOrdini.Columns(68).ReadOnly = False
            GridOrdini.Columns(69).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(69).HeaderText = "Nov.re"
            GridOrdini.Columns(69).Width = 65
            GridOrdini.Columns(69).ReadOnly = False
            GridOrdini.Columns(70).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            GridOrdini.Columns(70).HeaderText = "Dicembre"
            GridOrdini.Columns(70).Width = 65
            GridOrdini.Columns(70).ReadOnly = False

            ' CheckBox1 shows the agency month split, columns 11-23. Columns 0-10 are never hidden
            ' here.
            If CheckBox1.Checked = True Then
                '******************Inserisce i campi di imputazione directory azienda******************
                GridOrdini.Columns(11).Visible = True
                GridOrdini.Columns(12).Visible = True
                GridOrdini.Columns(13).Visible = True
                GridOrdini.Columns(14).Visible = True
                GridOrdini.Columns(15).Visible = True
                GridOrdini.Columns(16).Visible = True
                GridOrdini.Columns(17).Visible = True
                GridOrdini.Columns(18).Visible = True
                GridOrdini.Columns(19).Visible = True
                GridOrdini.Columns(20).Visible = True
                GridOrdini.Columns(21).Visible = True
                GridOrdini.Columns(22).Visible = True
                GridOrdini.Columns(23).Visible = True
            Else
                GridOrdini.Columns(11).Visible = False
                GridOrdini.Columns(12).Visible = False
                GridOrdini.Columns(13).Visible = False
                GridOrdini.Columns(14).Visible = False
                GridOrdini.Columns(15).Visible = False
                GridOrdini.Columns(16).Visible = False
                GridOrdini.Columns(17).Visible = False
                GridOrdini.Columns(18).Visible = False
                GridOrdini.Columns(19).Visible = False
                GridOrdini.Columns(20).Visible = False
                GridOrdini.Columns(21).Visible = False
                GridOrdini.Columns(22).Visible = False
                GridOrdini.Columns(23).Visible = False
            End If
            ' CheckBox2 controls the whole agent block, columns 24-40: spacer, percentage, amount,
            ' matured and months.
            If CheckBox2.Checked = True Then
                '******************Inserisce i campi di imputazione directory agente******************
                GridOrdini.Columns(24).Visible = True
                GridOrdini.Columns(25).Visible = True
                GridOrdini.Columns(26).Visible = True
                GridOrdini.Columns(27).Visible = True
                GridOrdini.Columns(28).Visible = True
                GridOrdini.Columns(29).Visible = True
                GridOrdini.Columns(30).Visible = True
                GridOrdini.Columns(31).Visible = True
                GridOrdini.Columns(32).Visible = True
                GridOrdini.Columns(33).Visible = True
                GridOrdini.Columns(34).Visible = True
                GridOrdini.Columns(35).Visible = True
                GridOrdini.Columns(36).Visible = True
                GridOrdini.Columns(37).Visible = True
                GridOrdini.Columns(38).Visible = True
                GridOrdini.Columns(39).Visible = True
                GridOrdini.Columns(40).Visible = True
            Else
                GridOrdini.Columns(24).Visible = False
                GridOrdini.Columns(25).Visible = False
                GridOrdini.Columns(26).Visible = False
                GridOrdini.Columns(27).Visible = False
                GridOrdini.Columns(28).Visible = False
                GridOrdini.Columns(29).Visible = False
                GridOrdini.Columns(30).Visible = False
                GridOrdini.Columns(31).Visible = False
                GridOrdini.Columns(32).Visible = False
                GridOrdini.Columns(33).Visible = False
                GridOrdini.Columns(34).Visible = False
                GridOrdini.Columns(35).Visible = False
                GridOrdini.Columns(36).Visible = False
                GridOrdini.Columns(37).Visible = False
                GridOrdini.Columns(38).Visible = False
                GridOrdini.Columns(39).Visible = False
                GridOrdini.Columns(40).Visible = False
            End If
            ' CheckBox3 controls columns 41-70. Besides the agent1 block, that range holds column
            ' 58 (idriga) and columns 59-70 (the agency split to be invoiced), which hide together
            ' with agent1.
            If CheckBox3.Checked = True Then
                '******************Inserisce i campi di imputazione directory agente1******************
                GridOrdini.Columns(41).Visible = True
                GridOrdini.Columns(42).Visible = True
                GridOrdini.Columns(43).Visible = True
                GridOrdini.Columns(44).Visible = True
                GridOrdini.Columns(45).Visible = True
                GridOrdini.Columns(46).Visible = True
                GridOrdini.Columns(47).Visible = True
                GridOrdini.Columns(48).Visible = True
                GridOrdini.Columns(49).Visible = True
                GridOrdini.Columns(50).Visible = True
                GridOrdini.Columns(51).Visible = True
                GridOrdini.Columns(52).Visible = True
                GridOrdini.Columns(53).Visible = True
                GridOrdini.Columns(54).Visible = True
                GridOrdini.Columns(55).Visible = True
                GridOrdini.Columns(56).Visible = True
                GridOrdini.Columns(57).Visible = True
                GridOrdini.Columns(58).Visible = True
                GridOrdini.Columns(59).Visible = True
                GridOrdini.Columns(60).Visible = True
                GridOrdini.Columns(61).Visible = True
                GridOrdini.Columns(62).Visible = True
                GridOrdini.Columns(63).Visible = True
                GridOrdini.Columns(64).Visible = True
                GridOrdini.Columns(65).Visible = True
                GridOrdini.Columns(66).Visible = True
                GridOrdini.Columns(67).Visible = True
                GridOrdini.Columns(68).Visible = True
                GridOrdini.Columns(69).Visible = True
                GridOrdini.Columns(70).Visible = True
            Else
                GridOrdini.Columns(41).Visible = False
                GridOrdini.Columns(42).Visible = False
                GridOrdini.Columns(43).Visible = False
                GridOrdini.Columns(44).Visible = False
                GridOrdini.Columns(45).Visible = False
                GridOrdini.Columns(46).Visible = False
                GridOrdini.Columns(47).Visible = False
                GridOrdini.Columns(48).Visible = False
                GridOrdini.Columns(49).Visible = False
                GridOrdini.Columns(50).Visible = False
                GridOrdini.Columns(51).Visible = False
                GridOrdini.Columns(52).Visible = False
                GridOrdini.Columns(53).Visible = False
                GridOrdini.Columns(54).Visible = False
                GridOrdini.Columns(55).Visible = False
                GridOrdini.Columns(56).Visible = False
                GridOrdini.Columns(57).Visible = False
                GridOrdini.Columns(58).Visible = False
                GridOrdini.Columns(59).Visible = False
                GridOrdini.Columns(60).Visible = False
                GridOrdini.Columns(61).Visible = False
                GridOrdini.Columns(62).Visible = False
                GridOrdini.Columns(63).Visible = False
                GridOrdini.Columns(64).Visible = False
                GridOrdini.Columns(65).Visible = False
                GridOrdini.Columns(66).Visible = False
                GridOrdini.Columns(67).Visible = False
                GridOrdini.Columns(68).Visible = False
                GridOrdini.Columns(69).Visible = False
                GridOrdini.Columns(70).Visible = False
            End If
            'MEMORIZZO IL TOTALE IMPONIBILE PROVVIGIONALE E GLI IMPORTI GENERALI
            Dim mytotimpprovv As Double = 0
            Dim mytotimpaz As Double = 0
            Dim mytotmataz As Double = 0
            Dim mytotimpag As Double = 0
            Dim mytotmatag As Double = 0
            Dim mytotimpag1 As Double = 0
            Dim mytotmatag1 As Double = 0

            'MEMORIZZO IL TOTALE IMPONIBILE PROVVIGIONALE E IMPORTI AGENZIA E AGENTE
            'PER CIASCUN MANDANTE
            Dim mymandtotimpprovv As Double = 0
            Dim mymandtotimpaz As Double = 0
            Dim mymandtotmataz As Double = 0
            Dim mymandtotimpag As Double = 0
            Dim mymandtotmatag As Double = 0
            Dim mymandtotimpag1 As Double = 0
            Dim mymandtotmatag1 As Double = 0

            ' These hold the per-record month values and are declared outside the loop. Every
            ' field read below assigns them, with 0 for NULL, so nothing carries over from the
            ' previous record.
            Dim imp01az As Double = 0
            Dim imp02az As Double = 0
            Dim imp03az As Double = 0
            Dim imp04az As Double = 0
            Dim imp05az As Double = 0
            Dim imp06az As Double = 0
            Dim imp07az As Double = 0
            Dim imp08az As Double = 0
            Dim imp09az As Double = 0
            Dim imp10az As Double = 0
            Dim imp11az As Double = 0
            Dim imp12az As Double = 0

            ' ImpImpAz01 to ImpImpAz12 hold the current record's to-be-invoiced agency months,
            ' read from 01Az2 through 12Az2.
            Dim ImpImpAz01 As Double = 0
            Dim ImpImpAz02 As Double = 0
            Dim ImpImpAz03 As Double = 0
            Dim ImpImpAz04 As Double = 0
            Dim ImpImpAz05 As Double = 0
            Dim ImpImpAz06 As Double = 0
            Dim ImpImpAz07 As Double = 0
            Dim ImpImpAz08 As Double = 0
            Dim ImpImpAz09 As Double = 0
            Dim ImpImpAz10 As Double = 0
            Dim ImpImpAz11 As Double = 0
            Dim ImpImpAz12 As Double = 0

            ' totmand01az to totmand12az sum the agency months of the current principal. They
            ' appear only in subtotal rows; the grand total row leaves the month columns blank.
            Dim totmand01az As Double = 0
            Dim totmand02az As Double = 0
            Dim totmand03az As Double = 0
            Dim totmand04az As Double = 0
            Dim totmand05az As Double = 0
            Dim totmand06az As Double = 0
            Dim totmand07az As Double = 0
            Dim totmand08az As Double = 0
            Dim totmand09az As Double = 0
            Dim totmand10az As Double = 0
            Dim totmand11az As Double = 0
            Dim totmand12az As Double = 0

            ' totmand01az2 to totmand12az2 sum the to-be-invoiced months of the current principal.
            ' They fill columns 59 to 70 of its subtotal row.
            Dim totmand01az2 As Double = 0
            Dim totmand02az2 As Double = 0
            Dim totmand03az2 As Double = 0
            Dim totmand04az2 As Double = 0
            Dim totmand05az2 As Double = 0
            Dim totmand06az2 As Double = 0
            Dim totmand07az2 As Double = 0
            Dim totmand08az2 As Double = 0
            Dim totmand09az2 As Double = 0
            Dim totmand10az2 As Double = 0
            Dim totmand11az2 As Double = 0
            Dim totmand12az2 As Double = 0

            Dim imp01ag As Double = 0
            Dim imp02ag As Double = 0
            Dim imp03ag As Double = 0
            Dim imp04ag As Double = 0
            Dim imp05ag As Double = 0
            Dim imp06ag As Double = 0
            Dim imp07ag As Double = 0
            Dim imp08ag As Double = 0
            Dim imp09ag As Double = 0
            Dim imp10ag As Double = 0
            Dim imp11ag As Double = 0
            Dim imp12ag As Double = 0

            ' These are the agent's monthly sums for the current principal, written to columns 29
            ' to 40 of the subtotal row.
            Dim totmand01ag As Double = 0
            Dim totmand02ag As Double = 0
            Dim totmand03ag As Double = 0
            Dim totmand04ag As Double = 0
            Dim totmand05ag As Double = 0
            Dim totmand06ag As Double = 0
            Dim totmand07ag As Double = 0
            Dim totmand08ag As Double = 0
            Dim totmand09ag As Double = 0
            Dim totmand10ag As Double = 0
            Dim totmand11ag As Double = 0
            Dim totmand12ag As Double = 0

            Dim imp01ag1 As Double = 0
            Dim imp02ag1 As Double = 0
            Dim imp03ag1 As Double = 0
            Dim imp04ag1 As Double = 0
            Dim imp05ag1 As Double = 0
            Dim imp06ag1 As Double = 0
            Dim imp07ag1 As Double = 0
            Dim imp08ag1 As Double = 0
            Dim imp09ag1 As Double = 0
            Dim imp10ag1 As Double = 0
            Dim imp11ag1 As Double = 0
            Dim imp12ag1 As Double = 0

            ' These are the agent1 monthly sums for the current principal, written to columns 46
            ' to 57 of the subtotal row.
            Dim totmand01ag1 As Double = 0
            Dim totmand02ag1 As Double = 0
            Dim totmand03ag1 As Double = 0
            Dim totmand04ag1 As Double = 0
            Dim totmand05ag1 As Double = 0
            Dim totmand06ag1 As Double = 0
            Dim totmand07ag1 As Double = 0
            Dim totmand08ag1 As Double = 0
            Dim totmand09ag1 As Double = 0
            Dim totmand10ag1 As Double = 0
            Dim totmand11ag1 As Double = 0
            Dim totmand12ag1 As Double = 0

            ' The subtotal row of a principal, in the calendar layout with its month columns.
            Dim RigaTotaleMandante As Func(Of String()) = Function() New String() {(GridOrdini.RowCount), "", "", "", "TOTALE Mandante", "", Format(mymandtotimpprovv, "###,##0.00"), "", "", Format(mymandtotimpaz, "###,##0.00"), Format(mymandtotmataz, "###,##0.00"), "", Format(totmand01az, "N2"), Format(totmand02az, "N2"), Format(totmand03az, "N2"), Format(totmand04az, "N2"), Format(totmand05az, "N2"), Format(totmand06az, "N2"), Format(totmand07az, "N2"), Format(totmand08az, "N2"), Format(totmand09az, "N2"), Format(totmand10az, "N2"), Format(totmand11az, "N2"), Format(totmand12az, "N2"), "", "", Format(mymandtotimpag, "###,##0.00"), Format(mymandtotmatag, "###,##0.00"), "", Format(totmand01ag, "N2"), Format(totmand02ag, "N2"), Format(totmand03ag, "N2"), Format(totmand04ag, "N2"), Format(totmand05ag, "N2"), Format(totmand06ag, "N2"), Format(totmand07ag, "N2"), Format(totmand08ag, "N2"), Format(totmand09ag, "N2"), Format(totmand10ag, "N2"), Format(totmand11ag, "N2"), Format(totmand12ag, "N2"), "", "", Format(mymandtotimpag1, "###,##0.00"), Format(mymandtotmatag1, "###,##0.00"), "", Format(totmand01ag1, "N2"), Format(totmand02ag1, "N2"), Format(totmand03ag1, "N2"), Format(totmand04ag1, "N2"), Format(totmand05ag1, "N2"), Format(totmand06ag1, "N2"), Format(totmand07ag1, "N2"), Format(totmand08ag1, "N2"), Format(totmand09ag1, "N2"), Format(totmand10ag1, "N2"), Format(totmand11ag1, "N2"), Format(totmand12ag1, "N2"), "", Format(totmand01az2, "N2"), Format(totmand02az2, "N2"), Format(totmand03az2, "N2"), Format(totmand04az2, "N2"), Format(totmand05az2, "N2"), Format(totmand06az2, "N2"), Format(totmand07az2, "N2"), Format(totmand08az2, "N2"), Format(totmand09az2, "N2"), Format(totmand10az2, "N2"), Format(totmand11az2, "N2"), Format(totmand12az2, "N2")}
            'le istruzioni di loop sono uguali per tutte le opzioni:
            Dim contatore As Integer = 0

            ' Each pass handles exactly one record: it checks for a change of principal, reads and
            ' accumulates the record's values, adds its detail row and then advances the
            ' recordset.
            Do Until rs.EOF
                ' These locals are declared with an initializer inside the loop, so Visual Basic
                ' sets them back to 0 on every pass. A record never inherits a percentage or
                ' amount from the previous one.
                Dim imppagaz As Double = 0
                Dim imppagag As Double = 0
                Dim imppagag1 As Double = 0
                Dim percaz As Double = 0
                Dim percag As Double = 0
                Dim percag1 As Double = 0
                Dim desimpaz As Double = 0
                Dim desimpag As Double = 0
                Dim desimpag1 As Double = 0
                Dim maturatoaz As Double = 0
                Dim maturatoag As Double = 0
                Dim maturatoag1 As Double = 0
                ' This detects a change of principal. It relies on the ORDER BY keeping all rows
                ' of one principal together. When the name changes, the previous principal's
                ' subtotal is appended at the bottom and its running totals are zeroed. The first
                ' record never triggers it, because ragsocprec is still empty. Example: principals
                ' A, A, B produce the A subtotal before the first B row is handled.
                If ragsocprec = "" Or ragsocprec <> (rs("nomemandante").Value).ToString Then
                    ' A subtotal is written only when there was a previous principal and its name
                    ' differs from the current record's. The first record, whose previous name is
                    ' still empty, falls through without writing one.
                    If ragsocprec <> "" And ragsocprec <> (rs("nomemandante").Value).ToString Then
                        ' The lambda reads the running totals at the moment it is called, not when
                        ' it was defined. This call must therefore come before the zeroing below,
                        ' or the subtotal row would show zeros.
                        GridOrdini.Rows.Insert(GridOrdini.RowCount, RigaTotaleMandante())
                        ' Rows.Count - 1 is the row just appended at the bottom. It gets the aqua
                        ' background and bold font that mark a principal subtotal.
                        GridOrdini.Rows(GridOrdini.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Aqua
                        GridOrdini.Rows(GridOrdini.Rows.Count - 1).DefaultCellStyle.Font = New Font(GridOrdini.Font, FontStyle.Bold)
                        ' Every per-principal total is zeroed here, the amounts and all four month
                        ' sets alike. The next principal therefore starts from nothing, and the
                        ' current record is added only after this reset.
                        mymandtotimpprovv = 0
                        mymandtotimpaz = 0
                        mymandtotmataz = 0
                        mymandtotimpag = 0
                        mymandtotmatag = 0
                        mymandtotimpag1 = 0
                        mymandtotmatag1 = 0
                        totmand01az = 0 : totmand02az = 0 : totmand03az = 0 : totmand04az = 0 : totmand05az = 0 : totmand06az = 0 : totmand07az = 0 : totmand08az = 0 : totmand09az = 0 : totmand10az = 0 : totmand11az = 0 : totmand12az = 0
                        totmand01ag = 0 : totmand02ag = 0 : totmand03ag = 0 : totmand04ag = 0 : totmand05ag = 0 : totmand06ag = 0 : totmand07ag = 0 : totmand08ag = 0 : totmand09ag = 0 : totmand10ag = 0 : totmand11ag = 0 : totmand12ag = 0
                        totmand01ag1 = 0 : totmand02ag1 = 0 : totmand03ag1 = 0 : totmand04ag1 = 0 : totmand05ag1 = 0 : totmand06ag1 = 0 : totmand07ag1 = 0 : totmand08ag1 = 0 : totmand09ag1 = 0 : totmand10ag1 = 0 : totmand11ag1 = 0 : totmand12ag1 = 0
                        totmand01az2 = 0 : totmand02az2 = 0 : totmand03az2 = 0 : totmand04az2 = 0 : totmand05az2 = 0 : totmand06az2 = 0 : totmand07az2 = 0 : totmand08az2 = 0 : totmand09az2 = 0 : totmand10az2 = 0 : totmand11az2 = 0 : totmand12az2 = 0
                    End If
                End If
                ' A document with no matching row in mandanti reads as an empty name, since
                ' DBNull.ToString gives "". MySQL sorts NULL names first, and an empty previous
                ' name never triggers a subtotal. Those amounts therefore carry into the subtotal
                ' of the first named principal.
                ragsocprec = (rs("nomemandante").Value).ToString
                ' With DaFatture checked, the record is also read through the sommaimp* and f_*
                ' columns and gets a grid row of its own here. That row is in addition to the one
                ' added in the branch below.
                If DaFatture.Checked = True Then
                    ' In this branch the amounts come from the sommaimpaz, sommaimpag and
                    ' sommaimpag1 columns instead of ImpAz, ImpAg and impag1, with 0 for NULL.
                    If Not IsDBNull(rs("sommaimpaz").Value) Then
                        imppagaz = rs("sommaimpaz").Value
                    Else
                        imppagaz = 0
                    End If
                    If Not IsDBNull(rs("sommaimpag").Value) Then
                        imppagag = rs("sommaimpag").Value
                    Else
                        imppagag = 0
                    End If
                    If Not IsDBNull(rs("sommaimpag1").Value) Then
                        imppagag1 = rs("sommaimpag1").Value
                    Else
                        imppagag1 = 0
                    End If
                    If Not IsDBNull(rs("sommaimpaz").Value) Then
                        ' The percentages are shares of sommatotalefat. For example, sommaimpaz 50
                        ' on a sommatotalefat of 1000 gives 5.00.
                        percaz = (rs("sommaimpaz").Value * 100) / rs("sommatotalefat").Value
                    Else
                        percaz = 0
                    End If
                    If Not IsDBNull(rs("sommaimpag").Value) Then
                        percag = (rs("sommaimpag").Value * 100) / rs("sommatotalefat").Value
                    Else
                        percag = 0
                    End If
                    If Not IsDBNull(rs("sommaimpag1").Value) Then
                        percag1 = (rs("sommaimpag1").Value * 100) / rs("sommatotalefat").Value
                    Else
                        percag1 = 0
                    End If
                    ' Format returns text, and Visual Basic converts it back to Double under the
                    ' current culture for the addition. Each addend is therefore rounded to two
                    ' decimals first: 1234.567 becomes 1234.57.
                    mytotimpprovv = mytotimpprovv + Format(rs("sommatotalefat").Value, "###,##0.00")
                    mytotimpaz = mytotimpaz + Format(imppagaz, "###,##0.00")
                    mytotmataz = mytotmataz + Format(desimpaz, "##,#0.00")
                    mytotimpag = mytotimpag + Format(imppagag, "###,##0.00")
                    mytotmatag = mytotmatag + Format(desimpag, "##,#0.00")
                    mytotimpag1 = mytotimpag1 + Format(imppagag1, "###,##0.00")
                    mytotmatag1 = mytotmatag1 + Format(desimpag1, "##,#0.00")
                    ' The same values also go into the per-principal totals. A record handled by
                    ' both this branch and the main branch is therefore counted twice in the
                    ' subtotal and grand totals.
                    mymandtotimpprovv = mymandtotimpprovv + Format(rs("sommatotalefat").Value, "###,##0.00")
                    mymandtotimpaz = mymandtotimpaz + Format(imppagaz, "###,##0.00")
                    mymandtotmataz = mymandtotmataz + Format(maturatoaz, "##,#0.00")
                    mymandtotimpag = mymandtotimpag + Format(imppagag, "###,##0.00")
                    mymandtotmatag = mymandtotmatag + Format(maturatoag, "##,#0.00")
                    mymandtotimpag1 = mymandtotimpag1 + Format(imppagag1, "###,##0.00")
                    mymandtotmatag1 = mymandtotmatag1 + Format(maturatoag1, "##,#0.00")

                    ' The row is inserted at the top with 21 values taken from the f_* fields. The
                    ' remaining columns of that row stay empty.
                    GridOrdini.Rows.Insert(0, New String() {(GridOrdini.RowCount), Mid((rs("f_tipodoc").Value).ToString, 1, 10), Mid((rs("f_datafat").Value).ToString, 1, 10), (rs("f_numfat").Value).ToString, (rs("nomemandante").Value).ToString, (rs("nomecliente").Value).ToString, Format(rs("sommatotalefat").Value, "###,##0.00"), Format(percaz, "##,#0.00"), Format(imppagaz, "###,##0.00"), Format(desimpaz, "##,#0.00"), Format(percag, "##,#0.00"), Format(imppagag, "###,##0.00"), Format(desimpag, "##,#0.00"), Format(percag1, "##,#0.00"), Format(imppagag1, "###,##0.00"), Format(desimpag1, "##,#0.00"), CStr(rs("f_codman").Value), CStr(rs("f_codcli").Value), (rs("idfat").Value).ToString, (rs("f_codage").Value).ToString, (rs("f_codpag").Value).ToString})
                    If IsNumeric(rs("sommatotalefat").Value) Then
                        ' sommaimposta also receives totimpdoc in the main branch, so with
                        ' DaFatture checked it adds both figures for the same record.
                        sommaimposta = sommaimposta + rs("sommatotalefat").Value
                    End If
                    ' contatore rises here and again in the main branch, so with DaFatture checked
                    ' each record counts twice in the document count.
                    contatore = contatore + 1
                    sommatotale = sommatotale + imppagaz
                    sommaprovvigione = sommaprovvigione + imppagag
                    sommatotalefat = sommatotalefat + imppagag1
                End If
                ' This condition holds for every record that reaches the loop. condizione, and
                ' therefore the query, can only exist when one of these four options was checked
                ' at the start of the handler.
                If Me.ComputateP.Checked = True Or Me.ComputateT.Checked = True Or Me.NonComputate.Checked = True Or Me.ComputateAll.Checked = True Then
                    If Not IsDBNull(rs("provvaz").Value) Then
                        ' provvaz is taken as the percentage itself and is not computed. Unlike
                        ' the DaFatture branch, no division happens here.
                        percaz = rs("provvaz").Value
                    Else
                        percaz = 0
                    End If
                    ' ImpAz is the agency amount shown in column 9 and added to both the principal
                    ' subtotal and the grand total.
                    If Not IsDBNull(rs("ImpAz").Value) Then
                        imppagaz = rs("ImpAz").Value
                    Else
                        imppagaz = 0
                    End If
                    ' maturatoaz is the agency's matured amount. It fills column 10 and the
                    ' matured totals.
                    If Not IsDBNull(rs("maturatoaz").Value) Then
                        maturatoaz = rs("maturatoaz").Value
                    Else
                        maturatoaz = 0
                    End If
                    If Not IsDBNull(rs("provvag").Value) Then
                        percag = rs("provvag").Value
                    Else
                        percag = 0
                    End If
                    If Not IsDBNull(rs("ImpAg").Value) Then
                        ' This value goes through ToString and is converted back to Double under
                        ' the current culture, unlike the sibling fields, which are assigned
                        ' directly.
                        imppagag = (rs("ImpAg").Value).ToString()
                    Else
                        imppagag = 0
                    End If
                    If Not IsDBNull(rs("maturatoag").Value) Then
                        maturatoag = (rs("maturatoag").Value).ToString()
                    Else
                        maturatoag = 0
                    End If
                    If Not IsDBNull(rs("provvag1").Value) Then
                        ' The agent1 values follow the same pattern: percentage, amount and
                        ' matured amount, each 0 when NULL.
                        percag1 = rs("provvag1").Value
                    Else
                        percag1 = 0
                    End If
                    If Not IsDBNull(rs("impag1").Value) Then
                        imppagag1 = rs("impag1").Value
                    Else
                        imppagag1 = 0
                    End If
                    If Not IsDBNull(rs("maturatoag1").Value) Then
                        maturatoag1 = rs("maturatoag1").Value
                    Else
                        maturatoag1 = 0
                    End If
                    ' IsNumeric keeps a NULL or non-numeric totimpdoc out of sommaimposta.
                    If IsNumeric(rs("totimpdoc").Value) Then
                        ' sommaimposta adds totimpdoc only when it is numeric. The displayed
                        ' taxable totals use mytotimpprovv instead, which treats a NULL totimpdoc
                        ' as 0.
                        sommaimposta = sommaimposta + rs("totimpdoc").Value
                    End If
                    'ripartizioni provvigioni maturate su incassato agenzia
                    If Not IsDBNull(rs("01Az").Value) Then
                        ' Twelve separate reads fill the agency months. Each month is 0 when its
                        ' field is NULL, so a partly filled record still gives a complete row of
                        ' numbers.
                        imp01az = rs("01Az").Value
                    Else
                        imp01az = 0
                    End If
                    If Not IsDBNull(rs("02Az").Value) Then
                        imp02az = rs("02Az").Value
                    Else
                        imp02az = 0
                    End If
                    If Not IsDBNull(rs("03Az").Value) Then
                        imp03az = rs("03Az").Value
                    Else
                        imp03az = 0
                    End If
                    If Not IsDBNull(rs("04Az").Value) Then
                        imp04az = rs("04Az").Value
                    Else
                        imp04az = 0
                    End If
                    If Not IsDBNull(rs("05Az").Value) Then
                        imp05az = rs("05Az").Value
                    Else
                        imp05az = 0
                    End If
                    If Not IsDBNull(rs("06Az").Value) Then
                        imp06az = rs("06Az").Value
                    Else
                        imp06az = 0
                    End If
                    If Not IsDBNull(rs("07Az").Value) Then
                        imp07az = rs("07Az").Value
                    Else
                        imp07az = 0
                    End If
                    If Not IsDBNull(rs("08Az").Value) Then
                        imp08az = rs("08Az").Value
                    Else
                        imp08az = 0
                    End If
                    If Not IsDBNull(rs("09Az").Value) Then
                        imp09az = rs("09Az").Value
                    Else
                        imp09az = 0
                    End If
                    If Not IsDBNull(rs("10Az").Value) Then
                        imp10az = rs("10Az").Value
                    Else
                        imp10az = 0
                    End If
                    If Not IsDBNull(rs("11Az").Value) Then
                        imp11az = rs("11Az").Value
                    Else
                        imp11az = 0
                    End If
                    If Not IsDBNull(rs("12Az").Value) Then
                        imp12az = rs("12Az").Value
                    Else
                        imp12az = 0
                    End If

                    ' Each month is added to the current principal's total for that month.
                    ' Example: two records of one principal with 01Az equal to 100 and 50 give 150
                    ' in the January column of its subtotal.
                    totmand01az = totmand01az + imp01az
                    totmand02az = totmand02az + imp02az
                    totmand03az = totmand03az + imp03az
                    totmand04az = totmand04az + imp04az
                    totmand05az = totmand05az + imp05az
                    totmand06az = totmand06az + imp06az
                    totmand07az = totmand07az + imp07az
                    totmand08az = totmand08az + imp08az
                    totmand09az = totmand09az + imp09az
                    totmand10az = totmand10az + imp10az
                    totmand11az = totmand11az + imp11az
                    totmand12az = totmand12az + imp12az

                    'ripartizioni provvigioni maturate su incassato agente
                    If Not IsDBNull(rs("01Ag").Value) Then
                        ' The agent months come from 01Ag through 12Ag with the same NULL-to-0
                        ' rule and feed columns 29 to 40.
                        imp01ag = rs("01Ag").Value
                    Else
                        imp01ag = 0
                    End If
                    If Not IsDBNull(rs("02Ag").Value) Then
                        imp02ag = rs("02Ag").Value
                    Else
                        imp02ag = 0
                    End If
                    If Not IsDBNull(rs("03Ag").Value) Then
                        imp03ag = rs("03Ag").Value
                    Else
                        imp03ag = 0
                    End If
                    If Not IsDBNull(rs("04Ag").Value) Then
                        imp04ag = rs("04Ag").Value
                    Else
                        imp04ag = 0
                    End If
                    If Not IsDBNull(rs("05Ag").Value) Then
                        imp05ag = rs("05Ag").Value
                    Else
                        imp05ag = 0
                    End If
                    If Not IsDBNull(rs("06Ag").Value) Then
                        imp06ag = rs("06Ag").Value
                    Else
                        imp06ag = 0
                    End If
                    If Not IsDBNull(rs("07Ag").Value) Then
                        imp07ag = rs("07Ag").Value
                    Else
                        imp07ag = 0
                    End If
                    If Not IsDBNull(rs("08Ag").Value) Then
                        imp08ag = rs("08Ag").Value
                    Else
                        imp08ag = 0
                    End If
                    If Not IsDBNull(rs("09Ag").Value) Then
                        imp09ag = rs("09Ag").Value
                    Else
                        imp09ag = 0
                    End If
                    If Not IsDBNull(rs("10Ag").Value) Then
                        imp10ag = rs("10Ag").Value
                    Else
                        imp10ag = 0
                    End If
                    If Not IsDBNull(rs("11Ag").Value) Then
                        imp11ag = rs("11Ag").Value
                    Else
                        imp11ag = 0
                    End If
                    If Not IsDBNull(rs("12Ag").Value) Then
                        imp12ag = rs("12Ag").Value
                    Else
                        imp12ag = 0
                    End If

                    ' These are the agent month totals for the current principal, zeroed at the
                    ' next change of principal.
                    totmand01ag = totmand01ag + imp01ag
                    totmand02ag = totmand02ag + imp02ag
                    totmand03ag = totmand03ag + imp03ag
                    totmand04ag = totmand04ag + imp04ag
                    totmand05ag = totmand05ag + imp05ag
                    totmand06ag = totmand06ag + imp06ag
                    totmand07ag = totmand07ag + imp07ag
                    totmand08ag = totmand08ag + imp08ag
                    totmand09ag = totmand09ag + imp09ag
                    totmand10ag = totmand10ag + imp10ag
                    totmand11ag = totmand11ag + imp11ag
                    totmand12ag = totmand12ag + imp12ag

                    'ripartizioni provvigioni maturate su incassato agente1
                    If Not IsDBNull(rs("01Ag1").Value) Then
                        ' The agent1 months come from 01Ag1 through 12Ag1 and feed columns 46 to
                        ' 57.
                        imp01ag1 = rs("01Ag1").Value
                    Else
                        imp01ag1 = 0
                    End If
                    If Not IsDBNull(rs("02Ag1").Value) Then
                        imp02ag1 = rs("02Ag1").Value
                    Else
                        imp02ag1 = 0
                    End If
                    If Not IsDBNull(rs("03Ag1").Value) Then
                        imp03ag1 = rs("03Ag1").Value
                    Else
                        imp03ag1 = 0
                    End If
                    If Not IsDBNull(rs("04Ag1").Value) Then
                        imp04ag1 = rs("04Ag1").Value
                    Else
                        imp04ag1 = 0
                    End If
                    If Not IsDBNull(rs("05Ag1").Value) Then
                        imp05ag1 = rs("05Ag1").Value
                    Else
                        imp05ag1 = 0
                    End If
                    If Not IsDBNull(rs("06Ag1").Value) Then
                        imp06ag1 = rs("06Ag1").Value
                    Else
                        imp06ag1 = 0
                    End If
                    If Not IsDBNull(rs("07Ag1").Value) Then
                        imp07ag1 = rs("07Ag1").Value
                    Else
                        imp07ag1 = 0
                    End If
                    If Not IsDBNull(rs("08Ag1").Value) Then
                        imp08ag1 = rs("08Ag1").Value
                    Else
                        imp08ag1 = 0
                    End If
                    If Not IsDBNull(rs("09Ag1").Value) Then
                        imp09ag1 = rs("09Ag1").Value
                    Else
                        imp09ag1 = 0
                    End If
                    If Not IsDBNull(rs("10Ag1").Value) Then
                        imp10ag1 = rs("10Ag1").Value
                    Else
                        imp10ag1 = 0
                    End If
                    If Not IsDBNull(rs("11Ag1").Value) Then
                        imp11ag1 = rs("11Ag1").Value
                    Else
                        imp11ag1 = 0
                    End If
                    If Not IsDBNull(rs("12Ag1").Value) Then
                        imp12ag1 = rs("12Ag1").Value
                    Else
                        imp12ag1 = 0
                    End If

                    ' These are the agent1 month totals for the current principal.
                    totmand01ag1 = totmand01ag1 + imp01ag1
                    totmand02ag1 = totmand02ag1 + imp02ag1
                    totmand03ag1 = totmand03ag1 + imp03ag1
                    totmand04ag1 = totmand04ag1 + imp04ag1
                    totmand05ag1 = totmand05ag1 + imp05ag1
                    totmand06ag1 = totmand06ag1 + imp06ag1
                    totmand07ag1 = totmand07ag1 + imp07ag1
                    totmand08ag1 = totmand08ag1 + imp08ag1
                    totmand09ag1 = totmand09ag1 + imp09ag1
                    totmand10ag1 = totmand10ag1 + imp10ag1
                    totmand11ag1 = totmand11ag1 + imp11ag1
                    totmand12ag1 = totmand12ag1 + imp12ag1

                    'ripartizioni provvigioni da fatturare agenzia
                    If Not IsDBNull(rs("01Az2").Value) Then
                        ' The to-be-invoiced agency months come from 01Az2 through 12Az2 and fill
                        ' columns 59 to 70 of the detail row.
                        ImpImpAz01 = rs("01Az2").Value
                    Else
                        ImpImpAz01 = 0
                    End If
                    If Not IsDBNull(rs("02Az2").Value) Then
                        ImpImpAz02 = rs("02Az2").Value
                    Else
                        ImpImpAz02 = 0
                    End If
                    If Not IsDBNull(rs("03Az2").Value) Then
                        ImpImpAz03 = rs("03Az2").Value
                    Else
                        ImpImpAz03 = 0
                    End If
                    If Not IsDBNull(rs("04Az2").Value) Then
                        ImpImpAz04 = rs("04Az2").Value
                    Else
                        ImpImpAz04 = 0
                    End If
                    If Not IsDBNull(rs("05Az2").Value) Then
                        ImpImpAz05 = rs("05Az2").Value
                    Else
                        ImpImpAz05 = 0
                    End If
                    If Not IsDBNull(rs("06Az2").Value) Then
                        ImpImpAz06 = rs("06Az2").Value
                    Else
                        ImpImpAz06 = 0
                    End If
                    If Not IsDBNull(rs("07Az2").Value) Then
                        ImpImpAz07 = rs("07Az2").Value
                    Else
                        ImpImpAz07 = 0
                    End If
                    If Not IsDBNull(rs("08Az2").Value) Then
                        ImpImpAz08 = rs("08Az2").Value
                    Else
                        ImpImpAz08 = 0
                    End If
                    If Not IsDBNull(rs("09Az2").Value) Then
                        ImpImpAz09 = rs("09Az2").Value
                    Else
                        ImpImpAz09 = 0
                    End If
                    If Not IsDBNull(rs("10Az2").Value) Then
                        ImpImpAz10 = rs("10Az2").Value
                    Else
                        ImpImpAz10 = 0
                    End If
                    If Not IsDBNull(rs("11Az2").Value) Then
                        ImpImpAz11 = rs("11Az2").Value
                    Else
                        ImpImpAz11 = 0
                    End If
                    If Not IsDBNull(rs("12Az2").Value) Then
                        ImpImpAz12 = rs("12Az2").Value
                    Else
                        ImpImpAz12 = 0
                    End If

                    ' These are the to-be-invoiced month totals for the current principal. They
                    ' appear only in its subtotal row.
                    totmand01az2 = totmand01az2 + ImpImpAz01
                    totmand02az2 = totmand02az2 + ImpImpAz02
                    totmand03az2 = totmand03az2 + ImpImpAz03
                    totmand04az2 = totmand04az2 + ImpImpAz04
                    totmand05az2 = totmand05az2 + ImpImpAz05
                    totmand06az2 = totmand06az2 + ImpImpAz06
                    totmand07az2 = totmand07az2 + ImpImpAz07
                    totmand08az2 = totmand08az2 + ImpImpAz08
                    totmand09az2 = totmand09az2 + ImpImpAz09
                    totmand10az2 = totmand10az2 + ImpImpAz10
                    totmand11az2 = totmand11az2 + ImpImpAz11
                    totmand12az2 = totmand12az2 + ImpImpAz12

                    'MEMORIZZO IL TOTALE IMPONIBILE PROVVIGIONALE DOCUMENTO GENERALE
                    mytotimpprovv = mytotimpprovv + Format(If(IsDBNull(rs("totimpdoc").Value), 0, rs("totimpdoc").Value), "###,##0.00")
                    mytotimpaz = mytotimpaz + Format(imppagaz, "###,##0.00")
                    mytotmataz = mytotmataz + Format(maturatoaz, "##,#0.00")
                    ' The agent amount and matured amount enter the grand totals after the same
                    ' two-decimal rounding through Format.
                    mytotimpag = mytotimpag + Format(imppagag, "###,##0.00")
                    mytotmatag = mytotmatag + Format(maturatoag, "##,#0.00")
                    mytotimpag1 = mytotimpag1 + Format(imppagag1, "###,##0.00")
                    mytotmatag1 = mytotmatag1 + Format(maturatoag1, "##,#0.00")
                    'MEMORIZZO IL TOTALE IMPONIBILE PROVVIGIONALE DOCUMENTO PER MANDANTE
                    mymandtotimpprovv = mymandtotimpprovv + Format(If(IsDBNull(rs("totimpdoc").Value), 0, rs("totimpdoc").Value), "###,##0.00")
                    mymandtotimpaz = mymandtotimpaz + Format(imppagaz, "###,##0.00")
                    mymandtotmataz = mymandtotmataz + Format(maturatoaz, "##,#0.00")
                    mymandtotimpag = mymandtotimpag + Format(imppagag, "###,##0.00")
                    mymandtotmatag = mymandtotmatag + Format(maturatoag, "##,#0.00")
                    mymandtotimpag1 = mymandtotimpag1 + Format(imppagag1, "###,##0.00")
                    mymandtotmatag1 = mymandtotmatag1 + Format(maturatoag1, "##,#0.00")

                    ' The detail row is inserted at the top with column 0 set to RowCount before
                    ' the insert. Keys therefore follow insertion order. Example: A1 gets 0, A2
                    ' gets 1, the A subtotal gets 2, and B1 gets 3.
                    GridOrdini.Rows.Insert(0, New String() {(GridOrdini.RowCount), Mid((rs("tipo").Value).ToString, 1, 10), Mid((rs("datafat").Value).ToString, 1, 10), (rs("numfat").Value).ToString, (rs("nomemandante").Value).ToString, (rs("nomecliente").Value).ToString, Format(If(IsDBNull(rs("totimpdoc").Value), 0, rs("totimpdoc").Value), "N2"), "", Format(percaz, "##,#0.00"), Format(imppagaz, "N2"), Format(maturatoaz, "N2"), "", Format(imp01az, "N2"), Format(imp02az, "N2"), Format(imp03az, "N2"), Format(imp04az, "N2"), Format(imp05az, "N2"), Format(imp06az, "N2"), Format(imp07az, "N2"), Format(imp08az, "N2"), Format(imp09az, "N2"), Format(imp10az, "N2"), Format(imp11az, "N2"), Format(imp12az, "N2"), "", Format(percag, "##,#0.00"), Format(imppagag, "N2"), Format(maturatoag, "N2"), "", Format(imp01ag, "N2"), Format(imp02ag, "N2"), Format(imp03ag, "N2"), Format(imp04ag, "N2"), Format(imp05ag, "N2"), Format(imp06ag, "N2"), Format(imp07ag, "N2"), Format(imp08ag, "N2"), Format(imp09ag, "N2"), Format(imp10ag, "N2"), Format(imp11ag, "N2"), Format(imp12ag, "N2"), "", Format(percag1, "##,#0.00"), Format(imppagag1, "N2"), Format(maturatoag1, "N2"), "", Format(imp01ag1, "N2"), Format(imp02ag1, "N2"), Format(imp03ag1, "N2"), Format(imp04ag1, "N2"), Format(imp05ag1, "N2"), Format(imp06ag1, "N2"), Format(imp07ag1, "N2"), Format(imp08ag1, "N2"), Format(imp09ag1, "N2"), Format(imp10ag1, "N2"), Format(imp11ag1, "N2"), Format(imp12ag1, "N2"), CStr(rs("idriga").Value), Format(ImpImpAz01, "N2"), Format(ImpImpAz02, "N2"), Format(ImpImpAz03, "N2"), Format(ImpImpAz04, "N2"), Format(ImpImpAz05, "N2"), Format(ImpImpAz06, "N2"), Format(ImpImpAz07, "N2"), Format(ImpImpAz08, "N2"), Format(ImpImpAz09, "N2"), Format(ImpImpAz10, "N2"), Format(ImpImpAz11, "N2"), Format(ImpImpAz12, "N2")})
                    ' contatore counts one detail row per record in this branch, and it is the
                    ' figure shown as the document count.
                    contatore = contatore + 1
                    ' The bold font on column 6 is reassigned on each record here, then replaced
                    ' again before the record ends.
                    GridOrdini.Columns(6).DefaultCellStyle.Font = New Font(GridOrdini.Font, FontStyle.Bold)
                    If ragsocprec = "" Or ragsocprec <> (rs("nomemandante").Value).ToString Then
                        If ragsocprec <> "" And ragsocprec <> (rs("nomemandante").Value).ToString Then
                            GridOrdini.Rows.Insert(GridOrdini.RowCount, New String() {(GridOrdini.RowCount), "", "", "", "", "TOTALI", Format(mytotimpprovv, "###,##0.00"), "", Format(mytotimpaz, "###,##0.00"), Format(mytotmataz, "###,##0.00"), "", Format(mytotimpag, "###,##0.00"), Format(mytotmatag, "###,##0.00"), "", Format(mytotimpag1, "###,##0.00"), Format(mytotmatag1, "###,##0.00")})
                            GridOrdini.Rows(GridOrdini.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Aqua
                            GridOrdini.Rows(GridOrdini.Rows.Count - 1).DefaultCellStyle.Font = New Font(GridOrdini.Font, FontStyle.Bold)
                            mytotimpprovv = 0
                            mytotimpaz = 0
                            mytotmataz = 0
                            mytotimpag = 0
                            mytotmatag = 0
                            mytotimpag1 = 0
                            mytotmatag1 = 0
                        End If
                    End If
                End If
                ' Each pass ends by setting column 6's default font to 24-point bold Arial. That
                ' font is still in place when the loop finishes.
                GridOrdini.Columns(6).DefaultCellStyle.Font = New Font("Arial", 24, FontStyle.Bold)
                ' MoveNext is the only step that advances the recordset. Without it, EOF would
                ' never become true and the loop would never end.
                rs.MoveNext()

            Loop


            ' This is the subtotal for the last principal, which the in-loop check never reaches
            ' because no further name follows it. Like the in-loop subtotal, this row uses the
            ' full detail layout, including the month columns and the to-be-invoiced split.
            GridOrdini.Rows.Insert(GridOrdini.RowCount, RigaTotaleMandante())

            ' The last subtotal gets the same aqua background and bold font as the subtotals
            ' written inside the loop.
            GridOrdini.Rows(GridOrdini.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Aqua
            GridOrdini.Rows(GridOrdini.Rows.Count - 1).DefaultCellStyle.Font = New Font(GridOrdini.Font, FontStyle.Bold)

            ' A chosen principal restricts the query to one codman, so there is a single group and
            ' its subtotal already is the total. The TOTALI row is added only when no principal is
            ' selected.
            If cbMandante.Text = "" Then
                ' A blank white row with a key but no values separates the last principal subtotal
                ' from the grand total.
                GridOrdini.Rows.Insert(GridOrdini.RowCount, New String() {(GridOrdini.RowCount), "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""})
                GridOrdini.Rows(GridOrdini.RowCount - 1).DefaultCellStyle.BackColor = Color.White
                ' The grand total lines up with the detail columns: taxable amount in 6, agency in
                ' 9 and 10, agent in 26 and 27, agent1 in 43 and 44. The month columns are left
                ' blank.
                GridOrdini.Rows.Insert(GridOrdini.RowCount, New String() {(GridOrdini.RowCount), "", "", "", "TOTALI", "", Format(mytotimpprovv, "###,##0.00"), "", "", Format(mytotimpaz, "###,##0.00"), Format(mytotmataz, "###,##0.00"), "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", Format(mytotimpag, "###,##0.00"), Format(mytotmatag, "###,##0.00"), "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", Format(mytotimpag1, "###,##0.00"), Format(mytotmatag1, "###,##0.00")})
                ' Aquamarine marks the grand total, unlike the aqua of the principal subtotals.
                GridOrdini.Rows(GridOrdini.RowCount - 1).DefaultCellStyle.BackColor = Color.Aquamarine
                GridOrdini.Rows(GridOrdini.RowCount - 1).DefaultCellStyle.Font = New Font(GridOrdini.Font, FontStyle.Bold)
            End If

            ' contatore counts detail rows, one for each branch that ran. Subtotal, separator and
            ' total rows are not counted.
            NB.Text = "Numero documenti: " & contatore
            ' The labels show the same grand totals as the TOTALI row. They are written even when
            ' a principal is chosen and that row is not added.
            lblTot1.Text = "Totale Imponibile: " & Format(mytotimpprovv, "##,#0.00")
            lblTot2.Text = "Totale Importo Az: " & Format(mytotimpaz, "##,#0.00")
            lblTot2.Visible = True
            lblTot3.Text = "Totale Importo Ag: " & Format(mytotimpag, "##,#0.00")
            lblTot3.Visible = True
            lblTot4.Text = "Totale Importo Ag1: " & Format(mytotimpag1, "##,#0.00")
            lblTot4.Visible = True
            ' The recordset is closed before the connection it was opened on.
            rs.Close()
            mycn.Close()
            ' Saving is enabled only when the grid holds more than one row.
            If GridOrdini.Rows.Count > 1 Then
                ' cmdSalva is only ever enabled here and never disabled, so after one search with
                ' more than one row it stays enabled for later searches.
                cmdSalva.Enabled = True
            End If
            ' Printing is enabled after every search that returned at least one record.
            cmdStampa.Enabled = True
            ' The cursor saved before the query is restored once the grid is filled.
            System.Windows.Forms.Cursor.Current = OldCursor
            ' Detail rows were inserted at the top and total rows at the bottom. This sort on the
            ' column 0 key sets their final order.
            GridOrdini.Sort(GridOrdini.Columns(0), ListSortDirection.Ascending)
            ' lblCaric is hidden only after the sort, so it stays visible while the rows are
            ' reordered.
            lblCaric.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' This builds one positional input parameter for the command and picks the ADO type from the
    ''' .NET type of the value. All parameters are unnamed, so only their order matters.
    ''' </summary>
    Private Shared Function CreaParametro(cmd As ADODB.Command, valore As Object) As ADODB.Parameter
        ' These three types all fit in 32 bits, so CInt cannot overflow. A size of 0 is accepted
        ' because adInteger has a fixed length.
        If TypeOf valore Is Integer OrElse TypeOf valore Is Short OrElse TypeOf valore Is Byte Then
            Return cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, CInt(valore))
        End If
        ' Long is bound as adBigInt so its full range survives; adInteger is 32-bit.
        If TypeOf valore Is Long Then
            ' Only Long takes this path. Decimal, Double and Date values fall through to the text
            ' binding below.
            Return cmd.CreateParameter("", ADODB.DataTypeEnum.adBigInt, ADODB.ParameterDirectionEnum.adParamInput, 0, CLng(valore))
        End If
        ' Any other type is sent as text. CStr formats numbers and dates with the current culture;
        ' for example, 1.5 becomes "1,5" under an Italian locale.
        Dim testo As String = CStr(valore)
        ' CStr of Nothing yields Nothing, so a missing value is bound as an empty string.
        If testo Is Nothing Then testo = ""
        ' ADO needs a positive size for variable-length types. An empty string gets size 1, "ABC"
        ' gets 3.
        Return cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, testo.Length), testo)
    End Function

End Class
