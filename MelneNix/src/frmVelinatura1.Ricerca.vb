' Runs the commission search of this form: on a Button2 click it builds a parameterized MySQL
' query over fattprovpag1 from the filled filter boxes and the chosen computation-state option,
' then reads the rows through ADODB. It fills GridOrdini with one row per document, a subtotal row
' at each change of principal name, and, when no principal is selected, a grand-total row. Each
' document row follows one fixed layout: identity columns, a principal block, and two agent
' blocks, each with rate, amount, matured amount and twelve month columns. Three checkboxes show
' or hide these blocks. Every row stores an insertion stamp in column 0, and a final sort on that
' column sets the order shown.
Imports System.Net.Mail

Imports System.Net.Mime.MediaTypeNames
Imports System.Drawing.Color
Imports ADODB
Imports System.Drawing
Imports System.Data.OleDb.OleDbConnection
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient

Imports EASendMail


Imports System.Net.Mail.Attachment


Partial Public Class frmVelinatura1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' GridOrdini must already have its columns, because this handler only restyles existing ones:
    ''' indexes up to 57 are addressed, and each document row supplies a 59th value for idriga. The
    ''' whole query, read and grid fill run synchronously inside the click. The wait cursor and
    ''' lblCaric are the only feedback while it works.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' One connection and one recordset serve both the session setting and the search query.
        ' rs1 is opened twice on adoCn, first for the SET statement and then for the command.
        Dim adoCn As New ADODB.Connection
        Dim rs1 As New ADODB.Recordset
        Dim Strsql As String = ""
        Dim NRiga As Integer = 0
        Dim n As Integer = 0
        Dim Ord As Integer = 0
        Dim Totdaevadere As Double = 0
        Dim SommaImpAz As Double = 0
        Dim SommaImpAg As Double = 0
        Dim SommaImpAg1 As Double = 0

        ' SQLFiltri collects " and ..." fragments with ? markers, and ValoriFiltri keeps their
        ' values in the same order. Both are filled together, so the n-th value always matches the
        ' n-th marker.
        Dim SQLFiltri As String = ""
        Dim ValoriFiltri As New System.Collections.Generic.List(Of String)
        Dim strOrdinamento As String = ""
        ' Holds the principal name of the previous record. An empty value means no group has been
        ' opened yet, and the loop treats it that way.
        Dim idMandantePrec As String = ""


        ' Filters are gathered only when one of the four state options is checked. If none is
        ' checked, SQLFiltri stays empty and the handler stops at the message below, whatever
        ' boxes were filled.
        If NonComputate.Checked = True Or ComputateP.Checked = True Or ComputateT.Checked = True Or ComputateAll.Checked = True Then

            ' Emptiness is tested on the combo's visible text, but the bound value is
            ' SelectedValue, the code behind the entry. Each fragment is appended before its value
            ' is pushed, which keeps the positions of markers and values aligned.
            If cbMandante.Text <> "" Then
                SQLFiltri = SQLFiltri & " and fattprovpag1.codman = ?"
                ValoriFiltri.Add(CStr(cbMandante.SelectedValue))
            End If

            If cbCliente.Text <> "" Then
                SQLFiltri = SQLFiltri & " and fattprovpag1.codcli = ?"
                ValoriFiltri.Add(CStr(cbCliente.SelectedValue))
            End If

            If cbAgente.Text <> "" Then
                SQLFiltri = SQLFiltri & " and fattprovpag1.codage = ?"
                ValoriFiltri.Add(CStr(cbAgente.SelectedValue))
            End If

            ' A filled first date box adds a range on DataFat that also uses txtData2. Both texts
            ' pass through DateMySql. BETWEEN includes both ends, so invoices dated on either
            ' boundary day are kept. This filter takes two consecutive parameter slots, so later
            ' values move two places along.
            If txtData1.Text <> "" Then
                SQLFiltri = SQLFiltri & " and fattprovpag1.DataFat BETWEEN ? AND ?"
                ValoriFiltri.Add(CStr(DateMySql(txtData1.Text)))
                ValoriFiltri.Add(CStr(DateMySql(txtData2.Text)))
            End If

            ' The invoice number is compared as an exact text match, so partial numbers match
            ' nothing.
            If txtNumDocRic.Text <> "" Then
                SQLFiltri = SQLFiltri & " and fattprovpag1.numfat = ?"
                ValoriFiltri.Add(txtNumDocRic.Text)
            End If

        End If

        ' An empty SQLFiltri means either that no filter box was filled or that no state option
        ' was checked. Either way the handler shows this warning and leaves the grid as it was.
        If SQLFiltri = "" Then
            MsgBox("ATTENZIONE - Devi specificare almeno uno dei tre parametri di ricerca", MsgBoxStyle.Critical)
        Else

            ' The cursor in use is kept so it can be put back once the grid has been filled.
            Dim aspettoCorrente As Cursor = Cursor.Current

            Cursor.Current = Cursors.WaitCursor

            lblCaric.Visible = True


            ' strConn is set outside this handler. Opening can throw if the server cannot be
            ' reached, and nothing here catches that.
            adoCn.ConnectionString = strConn
            adoCn.Open()

            ' The rows of the chosen option: not computed, partly, fully, or both P and T.
            Dim StatoComputata As String = " AND (Computata = 'T' OR Computata = 'P')"
            ' The default covers ComputateAll. The three tests override it one after another, so
            ' if more than one option were checked the last matching assignment would win: T over
            ' P over not computed. MySQL ISNULL(Computata) is true only for NULL, so a row with an
            ' empty-string state does not count as not computed.
            If NonComputate.Checked = True Then StatoComputata = " AND ISNULL(Computata)"
            If ComputateP.Checked = True Then StatoComputata = " AND Computata = 'P'"
            If ComputateT.Checked = True Then StatoComputata = " AND Computata = 'T'"

            ' This test always holds at this point. Filters are gathered only under the same
            ' condition, and an empty filter set has already ended the handler, so Strsql is
            ' always built here.
            If NonComputate.Checked = True Or ComputateP.Checked = True Or ComputateT.Checked = True Or ComputateAll.Checked = True Then
                ' Principal and client names come from LEFT JOINs, so a document whose codes have
                ' no match in mandanti or clienti still appears, with an empty name. The agenti
                ' join contributes no selected column.
                Strsql = "SELECT fattprovpag1.*, mandanti.ragsoc as nomemandante, clienti.ragsoc as nomecliente "
                Strsql = Strsql & "FROM fattprovpag1 "
                Strsql = Strsql & "LEFT JOIN mandanti ON fattprovpag1.codman = mandanti.codman "
                Strsql = Strsql & "LEFT JOIN clienti ON fattprovpag1.codcli = clienti.codcli "
                Strsql = Strsql & "LEFT JOIN agenti ON fattprovpag1.codage = agenti.codage "
                ' The idriga > 0 term gives WHERE a leading condition, so every filter
                ' fragment can begin with " and". Only rows of the chosen option are read.
                ' MySQL FORMAT(x,2) compares the amounts as two-decimal text, so a row stays
                ' only if the agency or agent amount differs from its matured amount by at
                ' least a cent after rounding. For example, ImpAz 100.004 and MaturatoAz
                ' 100.00 both give "100.00", and the row is excluded if the agent amounts also
                ' match. ImpAg1 and MaturatoAg1 play no part in this test.
                Strsql = Strsql & "WHERE fattprovpag1.idriga> 0  " & SQLFiltri & StatoComputata & " AND (format(ImpAz,2)<>format(MaturatoAz,2) OR format(ImpAg,2)<>format(MaturatoAg,2)) "
                ' The principal name sorts first because the loop spots a new group only when
                ' nomemandante changes. All documents of one principal must be contiguous for its
                ' subtotal to be complete. Within a principal, rows follow client, document type,
                ' then the newest date and highest number first.
                Strsql = Strsql & "ORDER BY mandanti.RAGSOC, clienti.RAGSOC , fattprovpag1.tipo, fattprovpag1.datafat desc, fattprovpag1.Numfat desc"
            End If


            ' The setting is sent on the same connection, so it holds for the session in which the
            ' search runs next. sql_big_selects=1 lets MySQL run joins that would otherwise be
            ' refused for exceeding its join-size limit.
            rs1.Open("SET session sql_big_selects=1;", adoCn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            ' The search runs as a command so that the user-entered filter values travel as
            ' parameters rather than being pasted into the SQL text.
            Dim cmdRicerca As New ADODB.Command
            cmdRicerca.ActiveConnection = adoCn
            cmdRicerca.CommandText = Strsql
            ' The names p0, p1 and so on are only labels: with ? markers, the position in the
            ' Parameters collection decides which marker a value fills. Every value is sent as
            ' adVarChar of up to 255 characters, so codes, dates and numbers reach MySQL as text
            ' and the server converts them in the comparisons.
            For iPar As Integer = 0 To ValoriFiltri.Count - 1
                cmdRicerca.Parameters.Append(cmdRicerca.CreateParameter("p" & iPar.ToString(), DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, ValoriFiltri(iPar)))
            Next
            ' Reopening rs1 with the command replaces the earlier SET call. The dynamic cursor and
            ' optimistic lock are the same modes used for that first call.
            rs1.Open(cmdRicerca, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


            ' Rows from a previous search are removed first, so every click shows only the current
            ' result.
            GridOrdini.Rows.Clear()


            ' The grid is made visible before the emptiness check, so a search that finds nothing
            ' still leaves an empty, visible grid.
            GridOrdini.Visible = True


            ' When nothing matches, the user is told, the loading label is hidden and the handler
            ' returns. The grid stays cleared.
            If rs1.EOF = True Then

                MsgBox("ATTENZIONE ! - Nessun documento trovato.", vbInformation)
                lblCaric.Visible = False
                Exit Sub

            Else

                Label2.Visible = False

                Label64.Visible = True

                ' Only the headers of columns 11 to 15 get a grey background. The other month
                ' headers keep the default style.
                GridOrdini.Columns(11).HeaderCell.Style.BackColor = LightGray
                GridOrdini.Columns(12).HeaderCell.Style.BackColor = LightGray
                GridOrdini.Columns(13).HeaderCell.Style.BackColor = LightGray
                GridOrdini.Columns(14).HeaderCell.Style.BackColor = LightGray
                GridOrdini.Columns(15).HeaderCell.Style.BackColor = LightGray

                ' Columns 1 to 5 identify the document: type, date, number, principal and client.
                ' They match the first five values after the stamp in every document row inserted
                ' below.
                GridOrdini.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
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

                ' Column 6 shows the taxable amount (totimpdoc) in bold on a lime background. It
                ' is explicitly left editable.
                GridOrdini.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                GridOrdini.Columns(6).HeaderText = "Imponibile Provvigionale"
                GridOrdini.Columns(6).Width = 85
                GridOrdini.Columns(6).DefaultCellStyle.BackColor = Color.Lime
                GridOrdini.Columns(6).DefaultCellStyle.Font = New Font(GridOrdini.Font, FontStyle.Bold)
                GridOrdini.Columns(6).ReadOnly = False

                ' Column 7 is a narrow, read-only yellow separator, and document rows leave it
                ' empty. Columns 11, 24, 28, 41 and 45 repeat this pattern between blocks.
                GridOrdini.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                GridOrdini.Columns(7).HeaderText = ""
                GridOrdini.Columns(7).Width = 20
                GridOrdini.Columns(7).ReadOnly = True
                GridOrdini.Columns(7).DefaultCellStyle.BackColor = Color.Yellow

                ' Columns 8 to 10 form the principal block: the rate from provvaz, the amount from
                ' ImpAz, and maturatoaz shown under the heading "Incassato Agenzia". The amount
                ' column is only shaded grey; its ReadOnly flag is left as the designer set it.
                GridOrdini.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                GridOrdini.Columns(8).HeaderText = "%Az"
                GridOrdini.Columns(8).Width = 60
                GridOrdini.Columns(8).ReadOnly = False

                GridOrdini.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                GridOrdini.Columns(9).HeaderText = "Importo Agenzia"
                GridOrdini.Columns(9).Width = 75
                GridOrdini.Columns(9).DefaultCellStyle.BackColor = Color.LightGray

                GridOrdini.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                GridOrdini.Columns(10).HeaderText = "Incassato Agenzia"
                GridOrdini.Columns(10).Width = 65
                GridOrdini.Columns(10).ReadOnly = False


                ' This separator opens the principal's month section, whose visibility CheckBox1
                ' controls.
                GridOrdini.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                GridOrdini.Columns(11).HeaderText = ""
                GridOrdini.Columns(11).Width = 20
                GridOrdini.Columns(11).ReadOnly = True
                GridOrdini.Columns(11).DefaultCellStyle.BackColor = Color.Yellow


                ' Columns 12 to 23 hold the principal's twelve monthly amounts, January to
                ' December, taken from the fields 01Az to 12Az of each record.
                GridOrdini.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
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

                ' This separator opens the first agent's block, columns 24 to 40, which CheckBox2
                ' controls as a whole.
                GridOrdini.Columns(24).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                GridOrdini.Columns(24).HeaderText = ""
                GridOrdini.Columns(24).Width = 20
                GridOrdini.Columns(24).ReadOnly = True
                GridOrdini.Columns(24).DefaultCellStyle.BackColor = Color.Yellow


                ' Columns 25 to 27 are the first agent's rate (provvag), amount (ImpAg) and
                ' matured amount (maturatoag), in the same arrangement as the principal block.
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


                ' This separator splits the first agent's figures from their month section.
                GridOrdini.Columns(28).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                GridOrdini.Columns(28).HeaderText = ""
                GridOrdini.Columns(28).Width = 20
                GridOrdini.Columns(28).ReadOnly = True
                GridOrdini.Columns(28).DefaultCellStyle.BackColor = Color.Yellow


                ' Columns 29 to 40 hold the first agent's monthly amounts from the fields 01Ag to
                ' 12Ag.
                GridOrdini.Columns(29).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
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

                ' This separator opens the second agent's block, columns 41 to 57, which CheckBox3
                ' controls.
                GridOrdini.Columns(41).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                GridOrdini.Columns(41).HeaderText = ""
                GridOrdini.Columns(41).Width = 20
                GridOrdini.Columns(41).ReadOnly = True
                GridOrdini.Columns(41).DefaultCellStyle.BackColor = Color.Yellow


                ' Columns 42 to 44 are the second agent's rate (provvag1), amount (impag1) and
                ' matured amount (maturatoag1).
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


                ' This separator splits the second agent's figures from their month section.
                GridOrdini.Columns(45).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                GridOrdini.Columns(45).HeaderText = ""
                GridOrdini.Columns(45).Width = 20
                GridOrdini.Columns(45).ReadOnly = True
                GridOrdini.Columns(45).DefaultCellStyle.BackColor = Color.Yellow


                ' Columns 46 to 57 hold the second agent's monthly amounts from the fields 01Ag1
                ' to 12Ag1.
                GridOrdini.Columns(46).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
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




                'da checkbox
                If CheckBox1.Checked = True Then
                    ' CheckBox1 shows or hides only the principal's month section, columns 11 to
                    ' 23. The principal's rate, amount and matured columns, 8 to 10, stay visible
                    ' either way.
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

                ' CheckBox2 toggles the whole first agent block, columns 24 to 40, including its
                ' rate, amount and matured columns as well as its months.
                If CheckBox2.Checked = True Then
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

                ' CheckBox3 toggles the whole second agent block, columns 41 to 57, in the same
                ' way.
                If CheckBox3.Checked = True Then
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
                End If


                ' These running totals cover every record read, across all principals. They feed
                ' the grand-total row and the four summary labels at the end.
                Dim TotImpFatt As Double = 0
                Dim TotImpAz As Double = 0
                Dim TotMatAz As Double = 0
                Dim TotImpAg As Double = 0
                Dim TotMatAg As Double = 0
                Dim TotImpAg1 As Double = 0
                Dim TotMatAg1 As Double = 0

                ' Per-principal sums. They are added to for each record and zeroed right after the
                ' principal's subtotal row is written.
                Dim SommaMandanteTOTIMPFATT As Double = 0
                Dim SommaMandanteTOTIMPAZ As Double = 0
                Dim SommaMandanteMATAZ As Double = 0
                Dim SommaMandanteTOTIMPAG As Double = 0
                Dim SommaMandanteMATAG As Double = 0
                Dim SommaMandanteTOTIMPAG1 As Double = 0
                Dim SommaMandanteMATAG1 As Double = 0

                ' The current record's twelve principal month amounts. They are overwritten on
                ' every record, and a NULL field becomes 0. Here the suffix is the month number
                ' itself: 01 is January.
                Dim ImpMatAZ01 As Double = 0
                Dim ImpMatAZ02 As Double = 0
                Dim ImpMatAZ03 As Double = 0
                Dim ImpMatAZ04 As Double = 0
                Dim ImpMatAZ05 As Double = 0
                Dim ImpMatAZ06 As Double = 0
                Dim ImpMatAZ07 As Double = 0
                Dim ImpMatAZ08 As Double = 0
                Dim ImpMatAZ09 As Double = 0
                Dim ImpMatAZ10 As Double = 0
                Dim ImpMatAZ11 As Double = 0
                Dim ImpMatAZ12 As Double = 0

                ' Per-month sums of the current principal's rows, reset with its subtotal.
                ' The suffix is one less than the month: ImpMaturatoMeseAZ
                ' is January, ImpMaturatoMeseAZ1 is February, and ImpMaturatoMeseAZ11 is
                ' December.
                Dim ImpMaturatoMeseAZ As Double = 0
                Dim ImpMaturatoMeseAZ1 As Double = 0
                Dim ImpMaturatoMeseAZ2 As Double = 0
                Dim ImpMaturatoMeseAZ3 As Double = 0
                Dim ImpMaturatoMeseAZ4 As Double = 0
                Dim ImpMaturatoMeseAZ5 As Double = 0
                Dim ImpMaturatoMeseAZ6 As Double = 0
                Dim ImpMaturatoMeseAZ7 As Double = 0
                Dim ImpMaturatoMeseAZ8 As Double = 0
                Dim ImpMaturatoMeseAZ9 As Double = 0
                Dim ImpMaturatoMeseAZ10 As Double = 0
                Dim ImpMaturatoMeseAZ11 As Double = 0

                ' The same twelve month amounts of the current record for the first agent, with
                ' the suffix equal to the month number.
                Dim ImpMatAG01 As Double = 0
                Dim ImpMatAG02 As Double = 0
                Dim ImpMatAG03 As Double = 0
                Dim ImpMatAG04 As Double = 0
                Dim ImpMatAG05 As Double = 0
                Dim ImpMatAG06 As Double = 0
                Dim ImpMatAG07 As Double = 0
                Dim ImpMatAG08 As Double = 0
                Dim ImpMatAG09 As Double = 0
                Dim ImpMatAG10 As Double = 0
                Dim ImpMatAG11 As Double = 0
                Dim ImpMatAG12 As Double = 0

                ' Per-principal month sums for the first agent, using the suffix that is one less
                ' than the month: ImpMaturatoMeseAG is January and ImpMaturatoMeseAG11 is
                ' December. ImpMaturatoMeseAG1 is therefore February of the first agent, not the
                ' second agent.
                Dim ImpMaturatoMeseAG As Double = 0
                Dim ImpMaturatoMeseAG1 As Double = 0
                Dim ImpMaturatoMeseAG2 As Double = 0
                Dim ImpMaturatoMeseAG3 As Double = 0
                Dim ImpMaturatoMeseAG4 As Double = 0
                Dim ImpMaturatoMeseAG5 As Double = 0
                Dim ImpMaturatoMeseAG6 As Double = 0
                Dim ImpMaturatoMeseAG7 As Double = 0
                Dim ImpMaturatoMeseAG8 As Double = 0
                Dim ImpMaturatoMeseAG9 As Double = 0
                Dim ImpMaturatoMeseAG10 As Double = 0
                Dim ImpMaturatoMeseAG11 As Double = 0

                ' The current record's month amounts for the second agent. The part after the
                ' underscore is the month number, 01 to 12.
                Dim ImpMatAG1_01 As Double = 0
                Dim ImpMatAG1_02 As Double = 0
                Dim ImpMatAG1_03 As Double = 0
                Dim ImpMatAG1_04 As Double = 0
                Dim ImpMatAG1_05 As Double = 0
                Dim ImpMatAG1_06 As Double = 0
                Dim ImpMatAG1_07 As Double = 0
                Dim ImpMatAG1_08 As Double = 0
                Dim ImpMatAG1_09 As Double = 0
                Dim ImpMatAG1_10 As Double = 0
                Dim ImpMatAG1_11 As Double = 0
                Dim ImpMatAG1_12 As Double = 0

                ' Per-principal month sums for the second agent. Here _0 is January and _11 is
                ' December, the same one-less offset as the AZ and AG sums.
                Dim ImpMaturatoMeseAG1_0 As Double = 0
                Dim ImpMaturatoMeseAG1_1 As Double = 0
                Dim ImpMaturatoMeseAG1_2 As Double = 0
                Dim ImpMaturatoMeseAG1_3 As Double = 0
                Dim ImpMaturatoMeseAG1_4 As Double = 0
                Dim ImpMaturatoMeseAG1_5 As Double = 0
                Dim ImpMaturatoMeseAG1_6 As Double = 0
                Dim ImpMaturatoMeseAG1_7 As Double = 0
                Dim ImpMaturatoMeseAG1_8 As Double = 0
                Dim ImpMaturatoMeseAG1_9 As Double = 0
                Dim ImpMaturatoMeseAG1_10 As Double = 0
                Dim ImpMaturatoMeseAG1_11 As Double = 0

                ' The subtotal row of a principal, in the calendar layout with its month columns.
                Dim RigaTotaleMandante As Func(Of String()) = Function() New String() {GridOrdini.RowCount, "", "", "", "TOTALE Mandante", "", Format(SommaMandanteTOTIMPFATT, "###,##0.00"), "", "", Format(SommaMandanteTOTIMPAZ, "###,##0.00"), Format(SommaMandanteMATAZ, "###,##0.00"), "", _
                                                                                    Format(ImpMaturatoMeseAZ, "N2"), Format(ImpMaturatoMeseAZ1, "N2"), Format(ImpMaturatoMeseAZ2, "N2"), Format(ImpMaturatoMeseAZ3, "N2"), _
                                                                                    Format(ImpMaturatoMeseAZ4, "N2"), Format(ImpMaturatoMeseAZ5, "N2"), Format(ImpMaturatoMeseAZ6, "N2"), Format(ImpMaturatoMeseAZ7, "N2"), _
                                                                                    Format(ImpMaturatoMeseAZ8, "N2"), Format(ImpMaturatoMeseAZ9, "N2"), Format(ImpMaturatoMeseAZ10, "N2"), Format(ImpMaturatoMeseAZ11, "N2"), "", "", _
                                                                                    Format(SommaMandanteTOTIMPAG, "###,##0.00"), Format(SommaMandanteMATAG, "###,##0.00"), "", Format(ImpMaturatoMeseAG, "N2"), Format(ImpMaturatoMeseAG1, "N2"), Format(ImpMaturatoMeseAG2, "N2"), Format(ImpMaturatoMeseAG3, "N2"), _
                                                                                    Format(ImpMaturatoMeseAG4, "N2"), Format(ImpMaturatoMeseAG5, "N2"), Format(ImpMaturatoMeseAG6, "N2"), Format(ImpMaturatoMeseAG7, "N2"), _
                                                                                    Format(ImpMaturatoMeseAG8, "N2"), Format(ImpMaturatoMeseAG9, "N2"), Format(ImpMaturatoMeseAG10, "N2"), Format(ImpMaturatoMeseAG11, "N2"), "", "", _
                                                                                    Format(SommaMandanteTOTIMPAG1, "###,##0.00"), Format(SommaMandanteMATAG1, "###,##0.00"), "", Format(ImpMaturatoMeseAG1_0, "N2"), Format(ImpMaturatoMeseAG1_1, "N2"), Format(ImpMaturatoMeseAG1_2, "N2"), Format(ImpMaturatoMeseAG1_3, "N2"), _
                                                                                    Format(ImpMaturatoMeseAG1_4, "N2"), Format(ImpMaturatoMeseAG1_5, "N2"), Format(ImpMaturatoMeseAG1_6, "N2"), Format(ImpMaturatoMeseAG1_7, "N2"), _
                                                                                    Format(ImpMaturatoMeseAG1_8, "N2"), Format(ImpMaturatoMeseAG1_9, "N2"), Format(ImpMaturatoMeseAG1_10, "N2"), Format(ImpMaturatoMeseAG1_11, "N2")}

                ' Counts the document rows added. Subtotal and total rows are not counted, and the
                ' result is shown in NB at the end.
                Dim cont As Integer = 0

                ' Reads one record per pass. Per-principal state carries over from pass to pass,
                ' which is how group breaks are detected.
                While rs1.EOF = False

                    ' Declared inside the loop, so every record starts from zeros. A field missing
                    ' from a branch cannot leak a value from the previous record.
                    Dim SommaImpVelAz As Double = 0
                    Dim SommaImpVelAg As Double = 0
                    Dim SommaImpVelAg1 As Double = 0
                    Dim PercVelAz As Double = 0
                    Dim PercVelAg As Double = 0
                    Dim PercVelAg1 As Double = 0
                    Dim ImpAzPercDoc As Double = 0
                    Dim ImpAgPercDoc As Double = 0
                    Dim ImpAg1PercDoc As Double = 0
                    Dim SommaMaturatoAz As Double = 0
                    Dim SommaMaturatoAg As Double = 0
                    Dim SommaMaturatoAg1 As Double = 0

                    'Controllo se è cambiato il mandante.
                    If idMandantePrec = "" Or idMandantePrec <> rs1.Fields("nomemandante").Value.ToString() Then


                        ' A subtotal is written only when a previous principal exists and the name
                        ' has changed, and it is written before the new record's amounts are
                        ' added. For principals A, A, B, the A subtotal appears when the first B
                        ' record is read. A record with an empty principal name sets
                        ' idMandantePrec to empty, so it never closes its own group, and its
                        ' amounts join the next principal's subtotal.
                        If idMandantePrec <> "" And idMandantePrec <> rs1.Fields("nomemandante").Value.ToString() Then


                            ' RigaTotaleMandante is a lambda over these local variables, so it
                            ' formats their values at the moment of the call. Calling it before
                            ' the reset below is what puts the closing principal's sums in the
                            ' row. The row goes at the end, with the current RowCount as its
                            ' stamp.
                            GridOrdini.Rows.Insert(GridOrdini.RowCount, RigaTotaleMandante())

                            ' Subtotal rows are marked aqua and bold. Grand totals use a different
                            ' shade so the two kinds can be told apart.
                            GridOrdini.Rows(GridOrdini.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Aqua
                            GridOrdini.Rows(GridOrdini.Rows.Count - 1).DefaultCellStyle.Font = New Font(GridOrdini.Font, FontStyle.Bold)

                            ' Everything the subtotal row reads is zeroed here, so the new
                            ' principal starts from zero in all its sums and month sums.
                            SommaMandanteTOTIMPFATT = 0
                            SommaMandanteTOTIMPAZ = 0
                            SommaMandanteMATAZ = 0
                            SommaMandanteTOTIMPAG = 0
                            SommaMandanteMATAG = 0
                            SommaMandanteTOTIMPAG1 = 0
                            SommaMandanteMATAG1 = 0
                            ImpMaturatoMeseAZ = 0 : ImpMaturatoMeseAZ1 = 0 : ImpMaturatoMeseAZ2 = 0 : ImpMaturatoMeseAZ3 = 0 : ImpMaturatoMeseAZ4 = 0 : ImpMaturatoMeseAZ5 = 0 : ImpMaturatoMeseAZ6 = 0 : ImpMaturatoMeseAZ7 = 0 : ImpMaturatoMeseAZ8 = 0 : ImpMaturatoMeseAZ9 = 0 : ImpMaturatoMeseAZ10 = 0 : ImpMaturatoMeseAZ11 = 0
                            ImpMaturatoMeseAG = 0 : ImpMaturatoMeseAG1 = 0 : ImpMaturatoMeseAG2 = 0 : ImpMaturatoMeseAG3 = 0 : ImpMaturatoMeseAG4 = 0 : ImpMaturatoMeseAG5 = 0 : ImpMaturatoMeseAG6 = 0 : ImpMaturatoMeseAG7 = 0 : ImpMaturatoMeseAG8 = 0 : ImpMaturatoMeseAG9 = 0 : ImpMaturatoMeseAG10 = 0 : ImpMaturatoMeseAG11 = 0
                            ImpMaturatoMeseAG1_0 = 0 : ImpMaturatoMeseAG1_1 = 0 : ImpMaturatoMeseAG1_2 = 0 : ImpMaturatoMeseAG1_3 = 0 : ImpMaturatoMeseAG1_4 = 0 : ImpMaturatoMeseAG1_5 = 0 : ImpMaturatoMeseAG1_6 = 0 : ImpMaturatoMeseAG1_7 = 0 : ImpMaturatoMeseAG1_8 = 0 : ImpMaturatoMeseAG1_9 = 0 : ImpMaturatoMeseAG1_10 = 0 : ImpMaturatoMeseAG1_11 = 0

                        End If

                        ' The new name is recorded after any subtotal, so the next record compares
                        ' against the principal it belongs to.
                        idMandantePrec = rs1.Fields("nomemandante").Value.ToString()

                    End If

                    ' When DaFatture is checked, the record is also read through summed fields
                    ' (sommaimpaz, sommaimpag, sommaimpag1, sommatotalefat) and f_-prefixed
                    ' document fields, and a row is built from them.
                    If DaFatture.Checked = True Then

                        ' A NULL sum is taken as 0, so the amount cell shows 0.00 instead of
                        ' failing on the conversion.
                        If IsDBNull(rs1.Fields("sommaimpaz").Value) = False Then
                            SommaImpVelAz = rs1.Fields("sommaimpaz").Value
                        Else
                            SommaImpVelAz = 0
                        End If

                        If IsDBNull(rs1.Fields("sommaimpag").Value) = False Then
                            SommaImpVelAg = rs1.Fields("sommaimpag").Value
                        Else
                            SommaImpVelAg = 0
                        End If


                        If IsDBNull(rs1.Fields("sommaimpag1").Value) = False Then
                            SommaImpVelAg1 = rs1.Fields("sommaimpag1").Value
                        Else
                            SommaImpVelAg1 = 0
                        End If

                        ' The rate is derived as the amount's share of sommatotalefat, in percent.
                        ' For example, sommaimpaz 25 over sommatotalefat 500 gives 25 * 100 / 500
                        ' = 5.00. A NULL amount sets the rate to 0 without dividing.
                        If IsDBNull(rs1.Fields("sommaimpaz").Value) = False Then
                            PercVelAz = (rs1.Fields("sommaimpaz").Value * 100) / rs1.Fields("sommatotalefat").Value
                        Else
                            PercVelAz = 0
                        End If

                        If IsDBNull(rs1.Fields("sommaimpag").Value) = False Then
                            PercVelAg = (rs1.Fields("sommaimpag").Value * 100) / rs1.Fields("sommatotalefat").Value
                        Else
                            PercVelAg = 0
                        End If

                        If IsDBNull(rs1.Fields("sommaimpag1").Value) = False Then
                            PercVelAg1 = (rs1.Fields("sommaimpag1").Value * 100) / rs1.Fields("sommatotalefat").Value
                        Else
                            PercVelAg1 = 0
                        End If

                        ' Each amount goes through Format and is added back as a number, so it is
                        ' rounded to two decimals before it is summed: 12.3456 adds 12.35. The
                        ' addition relies on the implicit conversion from String to Double under
                        ' the current culture, which also reads back the grouping separators that
                        ' Format inserted.
                        TotImpFatt = TotImpFatt + Format(rs1.Fields("sommatotalefat").Value, "###,##0.00")
                        TotImpAz = TotImpAz + Format(SommaImpVelAz, "###,##0.00")
                        TotMatAz = TotMatAz + Format(ImpAzPercDoc, "##,#0.00")
                        TotImpAg = TotImpAg + Format(SommaImpVelAg, "###,##0.00")
                        TotMatAg = TotMatAg + Format(ImpAgPercDoc, "##,#0.00")
                        TotImpAg1 = TotImpAg1 + Format(SommaImpVelAg1, "###,##0.00")
                        TotMatAg1 = TotMatAg1 + Format(ImpAg1PercDoc, "##,#0.00")

                        SommaMandanteTOTIMPFATT = SommaMandanteTOTIMPFATT + Format(rs1.Fields("sommatotalefat").Value, "###,##0.00")
                        SommaMandanteTOTIMPAZ = SommaMandanteTOTIMPAZ + Format(SommaImpVelAz, "###,##0.00")
                        SommaMandanteMATAZ = SommaMandanteMATAZ + Format(SommaMaturatoAz, "##,#0.00")
                        SommaMandanteTOTIMPAG = SommaMandanteTOTIMPAG + Format(SommaImpVelAg, "###,##0.00")
                        SommaMandanteMATAG = SommaMandanteMATAG + Format(SommaMaturatoAg, "##,#0.00")
                        SommaMandanteTOTIMPAG1 = SommaMandanteTOTIMPAG1 + Format(SommaImpVelAg1, "###,##0.00")
                        SommaMandanteMATAG1 = SommaMandanteMATAG1 + Format(SommaMaturatoAg1, "##,#0.00")

                        ' Inserted at index 0, so new rows sit at the top until the final sort.
                        ' The stamp in the first cell is the RowCount before the insert.
                        GridOrdini.Rows.Insert(0, New String() {GridOrdini.RowCount, Mid(rs1.Fields("f_tipodoc").Value.ToString, 1, 10), Mid(rs1.Fields("f_datafat").Value.ToString, 1, 10), rs1.Fields("f_numfat").Value.ToString, rs1.Fields("nomemandante").Value.ToString, rs1.Fields("nomecliente").Value.ToString, _
                                Format(rs1.Fields("sommatotalefat").Value, "###,##0.00"), Format(PercVelAz, "##,#0.00"), Format(SommaImpVelAz, "###,##0.00"), Format(ImpAzPercDoc, "##,#0.00"), Format(PercVelAg, "##,#0.00"), Format(SommaImpVelAg, "###,##0.00"), Format(ImpAgPercDoc, "##,#0.00"), Format(PercVelAg1, "##,#0.00"), Format(SommaImpVelAg1, "###,##0.00"), Format(ImpAg1PercDoc, "##,#0.00"), rs1.Fields("f_codman").Value, rs1.Fields("f_codcli").Value, rs1.Fields("idfat").Value.ToString, rs1.Fields("f_codage").Value.ToString, rs1.Fields("f_codpag").Value.ToString})

                        If IsNumeric(rs1.Fields("sommatotalefat").Value) = True Then
                            Totdaevadere = Totdaevadere + rs1.Fields("sommatotalefat").Value
                        End If

                        cont = cont + 1

                        SommaImpAz = SommaImpAz + SommaImpVelAz
                        SommaImpAg = SommaImpAg + SommaImpVelAg
                        SommaImpAg1 = SommaImpAg1 + SommaImpVelAg1

                    End If

                    ' Runs for every record, because reaching the loop requires one of these
                    ' options. It reads the stored rate, amount and matured amount of each of the
                    ' three blocks and turns each NULL into 0.
                    If ComputateP.Checked = True Or ComputateT.Checked = True Or NonComputate.Checked = True Or ComputateAll.Checked = True Then

                        If IsDBNull(rs1.Fields("provvaz").Value) = False Then
                            PercVelAz = rs1.Fields("provvaz").Value
                        Else
                            PercVelAz = 0
                        End If

                        If IsDBNull(rs1.Fields("ImpAz").Value) = False Then
                            SommaImpVelAz = rs1.Fields("ImpAz").Value
                        Else
                            SommaImpVelAz = 0
                        End If

                        If IsDBNull(rs1.Fields("maturatoaz").Value) = False Then
                            SommaMaturatoAz = rs1.Fields("maturatoaz").Value
                        Else
                            SommaMaturatoAz = 0
                        End If

                        If IsDBNull(rs1.Fields("provvag").Value) = False Then
                            PercVelAg = rs1.Fields("provvag").Value
                        Else
                            PercVelAg = 0
                        End If

                        ' ImpAg and maturatoag are read through their text form and CDbl, which
                        ' parses under the current culture. The other fields are assigned straight
                        ' from the field value.
                        If IsDBNull(rs1.Fields("ImpAg").Value) = False Then
                            SommaImpVelAg = CDbl(rs1.Fields("ImpAg").Value.ToString())
                        Else
                            SommaImpVelAg = 0
                        End If

                        If IsDBNull(rs1.Fields("maturatoag").Value) = False Then
                            SommaMaturatoAg = CDbl(rs1.Fields("maturatoag").Value.ToString())
                        Else
                            SommaMaturatoAg = 0
                        End If

                        If IsDBNull(rs1.Fields("provvag1").Value) = False Then
                            PercVelAg1 = rs1.Fields("provvag1").Value
                        Else
                            PercVelAg1 = 0
                        End If

                        If IsDBNull(rs1.Fields("impag1").Value) = False Then
                            SommaImpVelAg1 = rs1.Fields("impag1").Value
                        Else
                            SommaImpVelAg1 = 0
                        End If

                        If IsDBNull(rs1.Fields("maturatoag1").Value) = False Then
                            SommaMaturatoAg1 = rs1.Fields("maturatoag1").Value
                        Else
                            SommaMaturatoAg1 = 0
                        End If

                        If IsNumeric(rs1.Fields("totimpdoc").Value) = True Then
                            Totdaevadere = Totdaevadere + rs1.Fields("totimpdoc").Value
                        End If

                        ' The twelve principal month fields are named 01Az to 12Az. Each NULL
                        ' becomes 0, so a month with no value adds nothing to the sums.
                        If IsDBNull(rs1.Fields("01Az").Value) = False Then
                            ImpMatAZ01 = rs1.Fields("01Az").Value
                        Else
                            ImpMatAZ01 = 0
                        End If

                        If IsDBNull(rs1.Fields("02Az").Value) = False Then
                            ImpMatAZ02 = rs1.Fields("02Az").Value
                        Else
                            ImpMatAZ02 = 0
                        End If

                        If IsDBNull(rs1.Fields("03Az").Value) = False Then
                            ImpMatAZ03 = rs1.Fields("03Az").Value
                        Else
                            ImpMatAZ03 = 0
                        End If

                        If IsDBNull(rs1.Fields("04Az").Value) = False Then
                            ImpMatAZ04 = rs1.Fields("04Az").Value
                        Else
                            ImpMatAZ04 = 0
                        End If

                        If IsDBNull(rs1.Fields("05Az").Value) = False Then
                            ImpMatAZ05 = rs1.Fields("05Az").Value
                        Else
                            ImpMatAZ05 = 0
                        End If

                        If IsDBNull(rs1.Fields("06Az").Value) = False Then
                            ImpMatAZ06 = rs1.Fields("06Az").Value
                        Else
                            ImpMatAZ06 = 0
                        End If

                        If IsDBNull(rs1.Fields("07Az").Value) = False Then
                            ImpMatAZ07 = rs1.Fields("07Az").Value
                        Else
                            ImpMatAZ07 = 0
                        End If

                        If IsDBNull(rs1.Fields("08Az").Value) = False Then
                            ImpMatAZ08 = rs1.Fields("08Az").Value
                        Else
                            ImpMatAZ08 = 0
                        End If

                        If IsDBNull(rs1.Fields("09Az").Value) = False Then
                            ImpMatAZ09 = rs1.Fields("09Az").Value
                        Else
                            ImpMatAZ09 = 0
                        End If

                        If IsDBNull(rs1.Fields("10Az").Value) = False Then
                            ImpMatAZ10 = rs1.Fields("10Az").Value
                        Else
                            ImpMatAZ10 = 0
                        End If

                        If IsDBNull(rs1.Fields("11Az").Value) = False Then
                            ImpMatAZ11 = rs1.Fields("11Az").Value
                        Else
                            ImpMatAZ11 = 0
                        End If

                        If IsDBNull(rs1.Fields("12Az").Value) = False Then
                            ImpMatAZ12 = rs1.Fields("12Az").Value
                        Else
                            ImpMatAZ12 = 0
                        End If

                        ' Month n of this record is added to the principal's month variable with
                        ' suffix n-1, as the naming above describes. For example, 01Az goes into
                        ' ImpMaturatoMeseAZ and 12Az goes into ImpMaturatoMeseAZ11.
                        ImpMaturatoMeseAZ = ImpMaturatoMeseAZ + ImpMatAZ01
                        ImpMaturatoMeseAZ1 = ImpMaturatoMeseAZ1 + ImpMatAZ02
                        ImpMaturatoMeseAZ2 = ImpMaturatoMeseAZ2 + ImpMatAZ03
                        ImpMaturatoMeseAZ3 = ImpMaturatoMeseAZ3 + ImpMatAZ04
                        ImpMaturatoMeseAZ4 = ImpMaturatoMeseAZ4 + ImpMatAZ05
                        ImpMaturatoMeseAZ5 = ImpMaturatoMeseAZ5 + ImpMatAZ06
                        ImpMaturatoMeseAZ6 = ImpMaturatoMeseAZ6 + ImpMatAZ07
                        ImpMaturatoMeseAZ7 = ImpMaturatoMeseAZ7 + ImpMatAZ08
                        ImpMaturatoMeseAZ8 = ImpMaturatoMeseAZ8 + ImpMatAZ09
                        ImpMaturatoMeseAZ9 = ImpMaturatoMeseAZ9 + ImpMatAZ10
                        ImpMaturatoMeseAZ10 = ImpMaturatoMeseAZ10 + ImpMatAZ11
                        ImpMaturatoMeseAZ11 = ImpMaturatoMeseAZ11 + ImpMatAZ12

                        ' The same twelve-month read for the first agent, from the fields 01Ag to
                        ' 12Ag, with NULL taken as 0.
                        If IsDBNull(rs1.Fields("01Ag").Value) = False Then
                            ImpMatAG01 = rs1.Fields("01Ag").Value
                        Else
                            ImpMatAG01 = 0
                        End If

                        If IsDBNull(rs1.Fields("02Ag").Value) = False Then
                            ImpMatAG02 = rs1.Fields("02Ag").Value
                        Else
                            ImpMatAG02 = 0
                        End If

                        If IsDBNull(rs1.Fields("03Ag").Value) = False Then
                            ImpMatAG03 = rs1.Fields("03Ag").Value
                        Else
                            ImpMatAG03 = 0
                        End If

                        If IsDBNull(rs1.Fields("04Ag").Value) = False Then
                            ImpMatAG04 = rs1.Fields("04Ag").Value
                        Else
                            ImpMatAG04 = 0
                        End If

                        If IsDBNull(rs1.Fields("05Ag").Value) = False Then
                            ImpMatAG05 = rs1.Fields("05Ag").Value
                        Else
                            ImpMatAG05 = 0
                        End If

                        If IsDBNull(rs1.Fields("06Ag").Value) = False Then
                            ImpMatAG06 = rs1.Fields("06Ag").Value
                        Else
                            ImpMatAG06 = 0
                        End If

                        If IsDBNull(rs1.Fields("07Ag").Value) = False Then
                            ImpMatAG07 = rs1.Fields("07Ag").Value
                        Else
                            ImpMatAG07 = 0
                        End If

                        If IsDBNull(rs1.Fields("08Ag").Value) = False Then
                            ImpMatAG08 = rs1.Fields("08Ag").Value
                        Else
                            ImpMatAG08 = 0
                        End If

                        If IsDBNull(rs1.Fields("09Ag").Value) = False Then
                            ImpMatAG09 = rs1.Fields("09Ag").Value
                        Else
                            ImpMatAG09 = 0
                        End If

                        If IsDBNull(rs1.Fields("10Ag").Value) = False Then
                            ImpMatAG10 = rs1.Fields("10Ag").Value
                        Else
                            ImpMatAG10 = 0
                        End If

                        If IsDBNull(rs1.Fields("11Ag").Value) = False Then
                            ImpMatAG11 = rs1.Fields("11Ag").Value
                        Else
                            ImpMatAG11 = 0
                        End If

                        If IsDBNull(rs1.Fields("12Ag").Value) = False Then
                            ImpMatAG12 = rs1.Fields("12Ag").Value
                        Else
                            ImpMatAG12 = 0
                        End If

                        ' The first agent's months feed the one-less-suffix sums in the same way:
                        ' 01Ag goes into ImpMaturatoMeseAG and 02Ag goes into ImpMaturatoMeseAG1.
                        ImpMaturatoMeseAG = ImpMaturatoMeseAG + ImpMatAG01
                        ImpMaturatoMeseAG1 = ImpMaturatoMeseAG1 + ImpMatAG02
                        ImpMaturatoMeseAG2 = ImpMaturatoMeseAG2 + ImpMatAG03
                        ImpMaturatoMeseAG3 = ImpMaturatoMeseAG3 + ImpMatAG04
                        ImpMaturatoMeseAG4 = ImpMaturatoMeseAG4 + ImpMatAG05
                        ImpMaturatoMeseAG5 = ImpMaturatoMeseAG5 + ImpMatAG06
                        ImpMaturatoMeseAG6 = ImpMaturatoMeseAG6 + ImpMatAG07
                        ImpMaturatoMeseAG7 = ImpMaturatoMeseAG7 + ImpMatAG08
                        ImpMaturatoMeseAG8 = ImpMaturatoMeseAG8 + ImpMatAG09
                        ImpMaturatoMeseAG9 = ImpMaturatoMeseAG9 + ImpMatAG10
                        ImpMaturatoMeseAG10 = ImpMaturatoMeseAG10 + ImpMatAG11
                        ImpMaturatoMeseAG11 = ImpMaturatoMeseAG11 + ImpMatAG12

                        ' The twelve-month read for the second agent, from the fields 01Ag1 to
                        ' 12Ag1, with NULL taken as 0.
                        If IsDBNull(rs1.Fields("01Ag1").Value) = False Then
                            ImpMatAG1_01 = rs1.Fields("01Ag1").Value
                        Else
                            ImpMatAG1_01 = 0
                        End If

                        If IsDBNull(rs1.Fields("02Ag1").Value) = False Then
                            ImpMatAG1_02 = rs1.Fields("02Ag1").Value
                        Else
                            ImpMatAG1_02 = 0
                        End If

                        If IsDBNull(rs1.Fields("03Ag1").Value) = False Then
                            ImpMatAG1_03 = rs1.Fields("03Ag1").Value
                        Else
                            ImpMatAG1_03 = 0
                        End If

                        If IsDBNull(rs1.Fields("04Ag1").Value) = False Then
                            ImpMatAG1_04 = rs1.Fields("04Ag1").Value
                        Else
                            ImpMatAG1_04 = 0
                        End If

                        If IsDBNull(rs1.Fields("05Ag1").Value) = False Then
                            ImpMatAG1_05 = rs1.Fields("05Ag1").Value
                        Else
                            ImpMatAG1_05 = 0
                        End If

                        If IsDBNull(rs1.Fields("06Ag1").Value) = False Then
                            ImpMatAG1_06 = rs1.Fields("06Ag1").Value
                        Else
                            ImpMatAG1_06 = 0
                        End If

                        If IsDBNull(rs1.Fields("07Ag1").Value) = False Then
                            ImpMatAG1_07 = rs1.Fields("07Ag1").Value
                        Else
                            ImpMatAG1_07 = 0
                        End If

                        If IsDBNull(rs1.Fields("08Ag1").Value) = False Then
                            ImpMatAG1_08 = rs1.Fields("08Ag1").Value
                        Else
                            ImpMatAG1_08 = 0
                        End If

                        If IsDBNull(rs1.Fields("09Ag1").Value) = False Then
                            ImpMatAG1_09 = rs1.Fields("09Ag1").Value
                        Else
                            ImpMatAG1_09 = 0
                        End If

                        If IsDBNull(rs1.Fields("10Ag1").Value) = False Then
                            ImpMatAG1_10 = rs1.Fields("10Ag1").Value
                        Else
                            ImpMatAG1_10 = 0
                        End If

                        If IsDBNull(rs1.Fields("11Ag1").Value) = False Then
                            ImpMatAG1_11 = rs1.Fields("11Ag1").Value
                        Else
                            ImpMatAG1_11 = 0
                        End If

                        If IsDBNull(rs1.Fields("12Ag1").Value) = False Then
                            ImpMatAG1_12 = rs1.Fields("12Ag1").Value
                        Else
                            ImpMatAG1_12 = 0
                        End If

                        ' 01Ag1 goes into ImpMaturatoMeseAG1_0 and 12Ag1 goes into
                        ' ImpMaturatoMeseAG1_11, keeping the same offset as the other two blocks.
                        ImpMaturatoMeseAG1_0 = ImpMaturatoMeseAG1_0 + ImpMatAG1_01
                        ImpMaturatoMeseAG1_1 = ImpMaturatoMeseAG1_1 + ImpMatAG1_02
                        ImpMaturatoMeseAG1_2 = ImpMaturatoMeseAG1_2 + ImpMatAG1_03
                        ImpMaturatoMeseAG1_3 = ImpMaturatoMeseAG1_3 + ImpMatAG1_04
                        ImpMaturatoMeseAG1_4 = ImpMaturatoMeseAG1_4 + ImpMatAG1_05
                        ImpMaturatoMeseAG1_5 = ImpMaturatoMeseAG1_5 + ImpMatAG1_06
                        ImpMaturatoMeseAG1_6 = ImpMaturatoMeseAG1_6 + ImpMatAG1_07
                        ImpMaturatoMeseAG1_7 = ImpMaturatoMeseAG1_7 + ImpMatAG1_08
                        ImpMaturatoMeseAG1_8 = ImpMaturatoMeseAG1_8 + ImpMatAG1_09
                        ImpMaturatoMeseAG1_9 = ImpMaturatoMeseAG1_9 + ImpMatAG1_10
                        ImpMaturatoMeseAG1_10 = ImpMaturatoMeseAG1_10 + ImpMatAG1_11
                        ImpMaturatoMeseAG1_11 = ImpMaturatoMeseAG1_11 + ImpMatAG1_12

                        ' A NULL totimpdoc counts as 0 through If(), and every amount is rounded
                        ' to cents before it is added. For example, records with totimpdoc
                        ' 100.004, 50 and NULL add 100.00 + 50.00 + 0 = 150.00.
                        TotImpFatt = TotImpFatt + Format(If(IsDBNull(rs1.Fields("totimpdoc").Value), 0, rs1.Fields("totimpdoc").Value), "###,##0.00")
                        TotImpAz = TotImpAz + Format(SommaImpVelAz, "###,##0.00")
                        TotMatAz = TotMatAz + Format(SommaMaturatoAz, "##,#0.00")
                        TotImpAg = TotImpAg + Format(SommaImpVelAg, "###,##0.00")
                        TotMatAg = TotMatAg + Format(SommaMaturatoAg, "##,#0.00")
                        TotImpAg1 = TotImpAg1 + Format(SommaImpVelAg1, "###,##0.00")
                        TotMatAg1 = TotMatAg1 + Format(SommaMaturatoAg1, "##,#0.00")

                        ' The same rounded amounts go into the per-principal sums, which
                        ' RigaTotaleMandante reads when the group closes.
                        SommaMandanteTOTIMPFATT = SommaMandanteTOTIMPFATT + Format(If(IsDBNull(rs1.Fields("totimpdoc").Value), 0, rs1.Fields("totimpdoc").Value), "###,##0.00")
                        SommaMandanteTOTIMPAZ = SommaMandanteTOTIMPAZ + Format(SommaImpVelAz, "###,##0.00")
                        SommaMandanteMATAZ = SommaMandanteMATAZ + Format(SommaMaturatoAz, "##,#0.00")
                        SommaMandanteTOTIMPAG = SommaMandanteTOTIMPAG + Format(SommaImpVelAg, "###,##0.00")
                        SommaMandanteMATAG = SommaMandanteMATAG + Format(SommaMaturatoAg, "##,#0.00")
                        SommaMandanteTOTIMPAG1 = SommaMandanteTOTIMPAG1 + Format(SommaImpVelAg1, "###,##0.00")
                        SommaMandanteMATAG1 = SommaMandanteMATAG1 + Format(SommaMaturatoAg1, "##,#0.00")

                        ' Inserts the document row at index 0 in the header layout: 0 stamp, 1 to
                        ' 5 identity (type and date trimmed to their first ten characters), 6
                        ' taxable amount, 8 to 10 principal, 12 to 23 its months, 25 to 27 first
                        ' agent, 29 to 40 its months, 42 to 44 second agent, 46 to 57 its months.
                        ' idriga is the last value, in column 58, which gets no header here.
                        ' Separator cells stay empty.
                        GridOrdini.Rows.Insert(0, New String() {GridOrdini.RowCount, Mid(rs1.Fields("tipo").Value.ToString, 1, 10), Mid(rs1.Fields("datafat").Value.ToString, 1, 10), rs1.Fields("numfat").Value.ToString, rs1.Fields("nomemandante").Value.ToString, rs1.Fields("nomecliente").Value.ToString, _
                                                                      Format(If(IsDBNull(rs1.Fields("totimpdoc").Value), 0, rs1.Fields("totimpdoc").Value), "N2"), "", Format(PercVelAz, "##,#0.00"), Format(SommaImpVelAz, "N2"), Format(SommaMaturatoAz, "N2"), "", _
                        Format(ImpMatAZ01, "N2"), Format(ImpMatAZ02, "N2"), Format(ImpMatAZ03, "N2"), Format(ImpMatAZ04, "N2"), Format(ImpMatAZ05, "N2"), Format(ImpMatAZ06, "N2"), Format(ImpMatAZ07, "N2"), Format(ImpMatAZ08, "N2"), Format(ImpMatAZ09, "N2"), Format(ImpMatAZ10, "N2"), Format(ImpMatAZ11, "N2"), Format(ImpMatAZ12, "N2"), "", Format(PercVelAg, "##,#0.00"), Format(SommaImpVelAg, "N2"), Format(SommaMaturatoAg, "N2"), "", _
                                        Format(ImpMatAG01, "N2"), Format(ImpMatAG02, "N2"), Format(ImpMatAG03, "N2"), Format(ImpMatAG04, "N2"), Format(ImpMatAG05, "N2"), Format(ImpMatAG06, "N2"), Format(ImpMatAG07, "N2"), Format(ImpMatAG08, "N2"), Format(ImpMatAG09, "N2"), Format(ImpMatAG10, "N2"), Format(ImpMatAG11, "N2"), Format(ImpMatAG12, "N2"), "", Format(PercVelAg1, "##,#0.00"), Format(SommaImpVelAg1, "N2"), Format(SommaMaturatoAg1, "N2"), "", _
                        Format(ImpMatAG1_01, "N2"), Format(ImpMatAG1_02, "N2"), Format(ImpMatAG1_03, "N2"), Format(ImpMatAG1_04, "N2"), Format(ImpMatAG1_05, "N2"), Format(ImpMatAG1_06, "N2"), Format(ImpMatAG1_07, "N2"), Format(ImpMatAG1_08, "N2"), Format(ImpMatAG1_09, "N2"), Format(ImpMatAG1_10, "N2"), Format(ImpMatAG1_11, "N2"), Format(ImpMatAG1_12, "N2"), rs1.Fields("idriga").Value})

                        ' This counter advances once per document row, in the same pass that
                        ' inserted it.
                        cont = cont + 1

                        GridOrdini.Columns(6).DefaultCellStyle.Font = New Font(GridOrdini.Font, FontStyle.Bold)

                        If idMandantePrec = "" Or idMandantePrec <> rs1.Fields("nomemandante").Value.ToString() Then

                            If idMandantePrec <> "" And idMandantePrec <> rs1.Fields("nomemandante").Value.ToString() Then

                                GridOrdini.Rows.Insert(GridOrdini.RowCount, New String() {GridOrdini.RowCount, "", "", "", "", "TOTALI", Format(TotImpFatt, "###,##0.00"), "", _
                                                                            Format(TotImpAz, "###,##0.00"), Format(TotMatAz, "###,##0.00"), "", _
                                                                            Format(TotImpAg, "###,##0.00"), Format(TotMatAg, "###,##0.00"), "", _
                                                                            Format(TotImpAg1, "###,##0.00"), Format(TotMatAg1, "###,##0.00")})

                                GridOrdini.Rows(GridOrdini.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Aqua
                                GridOrdini.Rows(GridOrdini.Rows.Count - 1).DefaultCellStyle.Font = New Font(GridOrdini.Font, FontStyle.Bold)
                                TotImpFatt = 0
                                TotImpAz = 0
                                TotMatAz = 0
                                TotImpAg = 0
                                TotMatAg = 0
                                TotImpAg1 = 0
                                TotMatAg1 = 0

                            End If

                        End If

                    End If

                    GridOrdini.Columns(6).DefaultCellStyle.Font = New Font("Arial", 24, FontStyle.Bold)

                    ' Advances the recordset. Without this call EOF would never turn true and the
                    ' loop would not end.
                    rs1.MoveNext()

                End While


                ' Subtotal of the last principal, which the in-loop break never reaches. This
                ' row uses the full layout, so the monthly sums land under the month headers
                ' of each block.
                GridOrdini.Rows.Insert(GridOrdini.RowCount, RigaTotaleMandante())

                ' Styled like the in-loop subtotals, so the last principal looks the same as the
                ' others.
                GridOrdini.Rows(GridOrdini.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Aqua
                GridOrdini.Rows(GridOrdini.Rows.Count - 1).DefaultCellStyle.Font = New Font(GridOrdini.Font, FontStyle.Bold)


                ' Grand totals appear only when no principal is selected. With a principal chosen,
                ' the query is filtered on its code, so the single subtotal above already covers
                ' every row.
                If cbMandante.Text = "" Then

                    ' A blank white row separates the last subtotal from the grand totals. Its 17
                    ' values fill only the leading columns.
                    GridOrdini.Rows.Insert(GridOrdini.RowCount, New String() {GridOrdini.RowCount, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""})
                    GridOrdini.Rows(GridOrdini.RowCount - 1).DefaultCellStyle.BackColor = Color.White

                    ' Grand totals sit under the headers of the calendar, as the subtotal above;
                    ' the month cells stay empty.
                    GridOrdini.Rows.Insert(GridOrdini.RowCount, New String() {GridOrdini.RowCount, "", "", "", "TOTALI", "", Format(TotImpFatt, "###,##0.00"), "", "", _
                                Format(TotImpAz, "###,##0.00"), Format(TotMatAz, "###,##0.00"), "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                                Format(TotImpAg, "###,##0.00"), Format(TotMatAg, "###,##0.00"), "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                                Format(TotImpAg1, "###,##0.00"), Format(TotMatAg1, "###,##0.00")})

                    ' The grand-total row is set apart from the aqua subtotals by its aquamarine
                    ' background and bold font.
                    GridOrdini.Rows(GridOrdini.RowCount - 1).DefaultCellStyle.BackColor = Color.Aquamarine
                    GridOrdini.Rows(GridOrdini.RowCount - 1).DefaultCellStyle.Font = New Font(GridOrdini.Font, FontStyle.Bold)

                End If

                ' Reports only the document count. Subtotal, separator and total rows are left out
                ' of the figure.
                NB.Text = "Numero documenti: " & CStr(cont)

                ' The labels show the totals over all records read, whether or not a principal
                ' filter is set. lblTot1 keeps whatever visibility it already had, while the other
                ' three labels are shown.
                lblTot1.Text = "Totale Imponibile: " & Format(TotImpFatt, "##,#0.00")

                lblTot2.Text = "Totale Importo Az: " & Format(TotImpAz, "##,#0.00")
                lblTot2.Visible = True


                lblTot3.Text = "Totale Importo Ag: " & Format(TotImpAg, "##,#0.00")
                lblTot3.Visible = True

                lblTot4.Text = "Totale Importo Ag1: " & Format(TotImpAg1, "##,#0.00")
                lblTot4.Visible = True

                ' The grid holds its own formatted strings, so the recordset and connection can be
                ' closed as soon as reading ends.
                rs1.Close()
                adoCn.Close()


                ' After a non-empty read the grid holds at least one document row and the closing
                ' subtotal, so this test holds on this path.
                If GridOrdini.Rows.Count > 1 Then
                    cmdSalva.Enabled = True
                End If

                ' Printing is enabled after any search that found documents.
                cmdStampa.Enabled = True

                ' Puts back the cursor saved before the query.
                Cursor.Current = aspettoCorrente

                ' Rows were placed either at the top (documents) or at the end (totals), so their
                ' position does not match the reading order. Each row's column 0 holds the
                ' RowCount at insertion. For example, the first document gets stamp 0, the second
                ' gets 1 and is inserted above it, and a subtotal gets 2 at the bottom: the grid
                ' shows 1, 0, 2, and the ascending sort on this column gives 0, 1, 2.
                GridOrdini.Sort(GridOrdini.Columns(0), System.ComponentModel.ListSortDirection.Ascending)

                ' The loading label is hidden only at the very end, after the sort.
                lblCaric.Visible = False

            End If

        End If

    End Sub

End Class
