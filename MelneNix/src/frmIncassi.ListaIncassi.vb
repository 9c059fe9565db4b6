' Lists payments received (incassi) together with principal, client and agent names, opens one
' payment to show its payment lines and the ledger items it settles, deletes a payment with its
' details and ledger effects, and prints it through a FastReport template. Each handler opens its
' own ADODB connection from strConn and builds commands through ComandoSql, which binds values in
' order to the ? placeholders. GridIncassi_DoubleClick fills txtNumeroInc, txtAnnoInc, the ID
' boxes, DettIncasso and GridPartite. Printing reads those boxes, and deletion reads GridPartite
' for the ledger rows to remove, so a payment is opened before either acts on it. After a deletion
' the list is rebuilt by CaricalistaIncassi.
Imports SergeUtils
Imports System.ComponentModel
Imports ADODB
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.IO
Imports System.Net
Imports FastReport.Editor.Commands
Imports System.Globalization
Imports System.Drawing.Drawing2D
Imports MySql.Data.MySqlClient


Partial Public Class frmIncassi
    Inherits System.Windows.Forms.Form

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Hide()
    End Sub

    Private Sub CmdCerca_Click(sender As Object, e As EventArgs) Handles cmdCerca.Click

        ' Runs AggiungiEventoFocus on the form before the list is reloaded, so the search always
        ' starts from it.
        AggiungiEventoFocus(Me)

        CaricalistaIncassi()

    End Sub
    ''' <summary>
    ''' Rebuilds GridIncassi from a filtered query and fills the two totals labels; the filter text
    ''' and the parameter list are built side by side, one ? per value in the same order.
    ''' </summary>
    Sub CaricalistaIncassi()
        GroupBox5.Visible = True
        ' Shows the search panel at a fixed spot; because it is made visible here, the filter
        ' block below is always applied.
        GroupBox5.Top = 3
        GroupBox5.Left = 110
        Dim DbConn As ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim TotImp As Double = 0
        Dim ImportoDoc As Double = 0
        Dim TotDoc As Double = 0
        Dim TotImporto As Double = 0


        'apre un nuovo connection
        DbConn = New ADODB.Connection
        'apre il database 
        DbConn.Open(strConn)

        Dim condizione As String = ""
        Dim stringa_sql As String = ""
        Dim parametri As New System.Collections.Generic.List(Of Object)


        ' An agent user is locked to their own agent in both agent combos and in the query filter.
        If TipoOperatore = "Ag" Then
            cbAgente.SelectedValue = IDAgente
            cbAgente.Enabled = False
            cbAgenteR.SelectedValue = IDAgente
            cbAgenteR.Enabled = False
            condizione = "  AND incassi.CodAge = ?"
            parametri.Add(IDAgente)
        End If


        If GroupBox5.Visible = True Then

            ' A principal filter replaces any agent condition set above, and the list is cleared
            ' along with it so the placeholders and values stay matched one to one.
            If cbMandanteR.Text <> "" Then
                condizione = "  And incassi.CodMan = ?"
                parametri.Clear()
                parametri.Add(cbMandanteR.SelectedValue)
            End If

            If cbClienteR.Text <> "" Then

                condizione = condizione & " And incassi.Codcli = ?"
                parametri.Add(cbClienteR.SelectedValue)
            End If
            If cbAgenteR.Text <> "" Then
                condizione = condizione & " And incassi.CodAge = ?"
                parametri.Add(cbAgenteR.SelectedValue)
            End If

            ' Val turns the typed number into a plain invariant number, so "12abc" is sent as "12"
            ' and text with no leading digits as "0".
            If txtNumIncR.Text <> "" Then
                condizione = condizione & " And incassi.Numinc = ?"
                parametri.Add(Val(txtNumIncR.Text).ToString(CultureInfo.InvariantCulture))
            End If

        End If


        stringa_sql = "SELECT distinct incassi.*, mandanti.ragsoc as ragsocM, clienti.ragsoc as ragsocC, agenti.ragsoc as ragsocA, dettincassia.pathfile as path "
        stringa_sql = stringa_sql & "FROM incassi LEFT JOIN mandanti ON incassi.codman = mandanti.codman "
        stringa_sql = stringa_sql & "LEFT JOIN clienti ON incassi.codcli = clienti.codcli "
        stringa_sql = stringa_sql & "LEFT JOIN agenti ON incassi.codage = agenti.codage "
        stringa_sql = stringa_sql & "LEFT JOIN dettincassia ON incassi.numinc = dettincassia.numinc "
        ' idriga > 0 gives a WHERE clause for every search, so each optional condition can simply
        ' be appended with And.
        stringa_sql = stringa_sql & "WHERE idriga >0 " & condizione & " "
        ' Grouping on the collection gives one list row per payment even when it has several
        ' receipt rows. The path shown comes from only one of those rows.
        stringa_sql = stringa_sql & "GROUP BY incassi.numinc, incassi.annoinc ORDER BY numinc DESC, annoinc DESC"

        ' The command's parameters come from the list in the order the conditions were appended;
        ' the dynamic optimistic cursor is opened only to read here.
        rs.Open(ComandoSql(DbConn, stringa_sql, parametri.ToArray()), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' An empty result still goes on to clear the grid and set both totals to zero.
        If rs.EOF Then
            MsgBox("ATTENZIONE ! - Nessun incasso trovato.", MsgBoxStyle.Information)
        End If

        GridIncassi.Rows.Clear()
        While Not rs.EOF

            ' Numeric field indexes follow the select order, where incassi.* comes first, so a
            ' change in the incassi column order shifts which values land in each grid column;
            ' cells 1 and 2 receive the payment number and year that the double-click handler
            ' reads back.
            GridIncassi.Rows.Add(rs.Fields(10).Value, rs.Fields(0).Value, rs.Fields(1).Value, rs.Fields(5).Value, rs.Fields(6).Value, rs.Fields("ragsocM").Value, rs.Fields("ragsocC").Value, rs.Fields("ragsocA").Value, (rs.Fields(8).Value).ToString(), Mid((rs.Fields(9).Value).ToString(), 1, 10), rs.Fields(7).Value, (rs.Fields("path").Value).ToString())
            GridIncassi.Rows(GridIncassi.Rows.Count - 1).Height = 30

            ' Field 6 is summed as the collected amount and is assumed never empty, since it is
            ' converted without a check.
            ImportoDoc = rs.Fields(6).Value
            TotImporto = TotImporto + ImportoDoc

            ' An empty document total counts as zero: a null field gives "" through ToString, so
            ' amounts 100, null and 50 add up to 150.
            If (rs.Fields(7).Value).ToString() = "" Then
                TotDoc = 0
            Else
                TotDoc = rs.Fields(7).Value

            End If
            TotImp = TotImp + TotDoc

            rs.MoveNext()
        End While

        ' Each row gets one of the two picture box images depending on whether its linkimg cell
        ' holds a file path, marking which payments have an attached file.
        For i = 0 To GridIncassi.RowCount - 1
            If (GridIncassi.Rows(i).Cells("linkimg").Value.ToString()) <> "" Then
                GridIncassi.Rows(i).Cells("img").Value = PictureBox1.Image
            End If
            If (GridIncassi.Rows(i).Cells("linkimg").Value.ToString()) = "" Then
                GridIncassi.Rows(i).Cells("img").Value = PictureBox2.Image
            End If
        Next

        cmdNuovo.Enabled = True

        ' Both totals are shown with two decimals using the current culture's separators.
        Label27.Text = Format(TotImporto, "N2")
        Label28.Text = Format(TotImp, "N2")


        rs.Close()
        DbConn.Close()


    End Sub

    ''' <summary>
    ''' Loads the selected payment into the edit area: header fields and names, then its payment
    ''' lines into DettIncasso, then its ledger items into GridPartite, and sets the buttons for
    ''' viewing an existing payment.
    ''' </summary>
    Private Sub GridIncassi_DoubleClick(sender As Object, e As EventArgs) Handles GridIncassi.DoubleClick

        Dim str_sql As String

        Dim Descrizione2 As String = ""
        Dim TotImporto As Double
        Dim TotSaldo As Double = 0


        MandanteCliente.Visible = True
        GroupBox3.Visible = True
        GroupBox1.Visible = True

        ' Clears every field and grid first so values from a previously opened payment cannot
        ' remain when the new one lacks them.
        SvuotaCampiForm()

        Dim DbConn As ADODB.Connection

        Dim rs As New ADODB.Recordset

        'apre un nuovo connection
        DbConn = New ADODB.Connection
        DbConn.ConnectionString = strConn
        DbConn.Open()

        ' Cells 1 and 2 hold the payment number and year written there by CaricalistaIncassi; they
        ' key all three queries below.
        txtNumeroInc.Text = GridIncassi.SelectedRows(0).Cells(1).Value
        txtAnnoInc.Text = GridIncassi.SelectedRows(0).Cells(2).Value

        str_sql = "select * from  incassi where numinc = ? and AnnoInc = ?"

        rs.Open(ComandoSql(DbConn, str_sql, txtNumeroInc.Text, txtAnnoInc.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        txtDataInc.Text = (rs.Fields("datainc").Value).ToString

        If Not IsDBNull(rs.Fields("codman").Value) Then
            txtIDMan.Text = (rs.Fields("codman").Value).ToString
        End If

        ' Client and agent are only looked up when the payment has a principal; otherwise the name
        ' combos stay empty after the reset.
        If txtIDMan.Text = "" Then

        Else


            cbMandante.Text = TrovaNomedaID("mandanti", txtIDMan.Text)

            If Not IsDBNull(rs.Fields("codcli").Value) Then
                txtIDCli.Text = rs.Fields("codcli").Value
            End If

            cbCliente.Text = TrovaNomedaID("clienti", txtIDCli.Text)


            If Not IsDBNull(rs.Fields("codage").Value) Then
                txtIDAge.Text = rs.Fields("codage").Value
            End If

            cbAgente.Text = TrovaNomedaID("agenti", txtIDAge.Text)


        End If

        rs.Close()


        DettIncasso.Rows.Clear()

        str_sql = "select * from dettincassia  where numinc = ? and AnnoInc = ? order by dataassegno"

        rs.Open(ComandoSql(DbConn, str_sql, txtNumeroInc.Text, txtAnnoInc.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' Lines come back ordered by cheque date, and their valor amounts add up to the total
        ' collected shown below.
        Do While Not rs.EOF

            DettIncasso.Rows.Add(rs.Fields("idrigainca").Value, rs.Fields("tipomo").Value, rs.Fields("numas").Value, Format(rs.Fields("valor").Value, "N2"), Mid((rs.Fields("dataassegno").Value).ToString(), 1, 10), (rs.Fields("numass").Value).ToString, (rs.Fields("pathfile").Value).ToString)

            TotImporto = TotImporto + rs.Fields("valor").Value
            rs.MoveNext()

        Loop

        rs.Close()

        GridPartite.Rows.Clear()

        GridPartite.Columns(6).HeaderText = "Tot.Doc."

        str_sql = "select * from dettincassip  where numinc = ? and AnnoInc = ?"

        rs.Open(ComandoSql(DbConn, str_sql, txtNumeroInc.Text, txtAnnoInc.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' Each ledger line is inserted at the top, reversing the read order, and the grid is then
        ' sorted on column 0 at the end; the last value in every row array is the ledger row id
        ' that deletion later uses.
        While Not rs.EOF

            GridPartite.Columns(4).HeaderText = "Descrizione"
            GridPartite.Columns(12).Visible = False

            ' Advance lines ("A") put the document value in column 5 and do not add to the ledger
            ' total.
            If (rs.Fields("sa").Value).ToString = "A" Then
                Descrizione2 = "Acconto su " & (rs.Fields("tipdo").Value).ToString
                GridPartite.Rows.Insert(0, New String() {rs.Fields("idrigaincp").Value, rs.Fields("tipdo").Value, rs.Fields("numfa").Value, Mid((rs.Fields("datfa").Value).ToString(), 1, 10), Descrizione2, Format(rs.Fields("valfa").Value, "N2"), "", ((rs.Fields("sa").Value).ToString), Format(rs.Fields("saldo").Value, "N2"), "", "", "", "", (rs.Fields("idrigapartita").Value).ToString})
            End If

            ' Settlement lines ("S") add their saldo to the ledger total; a credit note keeps its
            ' value in column 5, while other documents put it in column 6, the Tot.Doc. column.
            If (rs.Fields("sa").Value).ToString = "S" Then
                If rs.Fields("tipdo").Value = "NC" Then
                    Descrizione2 = "Saldo NOTA CREDITO"
                    GridPartite.Rows.Insert(0, New String() {rs.Fields("idrigaincp").Value, rs.Fields("tipdo").Value, rs.Fields("numfa").Value, Mid((rs.Fields("datfa").Value).ToString(), 1, 10), Descrizione2, Format(rs.Fields("valfa").Value, "N2"), "", (rs.Fields("sa").Value).ToString, Format(rs.Fields("saldo").Value, "N2"), "", "", "", "", (rs.Fields("idrigapartita").Value).ToString})
                Else

                    Descrizione2 = "Saldo " & (rs.Fields("tipdo").Value).ToString
                    GridPartite.Rows.Insert(0, New String() {rs.Fields("idrigaincp").Value, rs.Fields("tipdo").Value, rs.Fields("numfa").Value, Mid((rs.Fields("datfa").Value).ToString(), 1, 10), Descrizione2, "", Format(rs.Fields("valfa").Value, "N2"), (rs.Fields("sa").Value).ToString, Format(rs.Fields("saldo").Value, "N2"), "", "", "", "", (rs.Fields("idrigapartita").Value).ToString})
                End If

                TotSaldo = TotSaldo + rs.Fields("saldo").Value
            End If
            rs.MoveNext()
        End While

        rs.Close()

        Label12.Text = "Totale Incassato:"
        lblTotaleIncasso.Text = Format(TotImporto, "N2")
        Label15.Text = "Totale Partite:"
        lblTotalePartite.Text = Format(TotSaldo, "N2")

        ' Hides the search panel and enables edit, delete and print, leaving saving off until an
        ' edit starts.
        GroupBox5.Visible = False
        cmdSalvaIncasso.Enabled = False
        GroupBox3.Enabled = True
        GroupBox1.Enabled = True
        cmdModifica.Enabled = True
        cmdElimina.Enabled = True
        cmdStampa.Enabled = True
        cmdStampaRimessa2.Enabled = True
        cmdModificaRiga.Visible = False
        cmdEliminaRiga.Visible = False
        NB.Text = "# Righe: " & GridPartite.Rows.Count
        Label9.Text = "# Righe: " & DettIncasso.Rows.Count

        cbMandante.Focus()
        GridPartite.Sort(GridPartite.Columns(0), ListSortDirection.Ascending)


    End Sub

    ''' <summary>
    ''' Resets the edit area to empty, including the three grids, the totals and the payment-line
    ''' entry fields, before a payment is loaded.
    ''' </summary>
    Private Sub SvuotaCampiForm()


        DettIncasso.Rows.Clear()
        GridPartite.Rows.Clear()
        DataGridView1.Rows.Clear()
        txtDataInc.Text = ""
        txtAnnoInc.Text = ""
        cbMandante.Text = Nothing
        cbCliente.Text = Nothing
        cbAgente.Text = Nothing
        txtIDMan.Text = Nothing
        txtIDCli.Text = Nothing
        txtIDAge.Text = Nothing
        txtDataInc.Text = Nothing
        ' The numeric 0 is converted to the text "0" for the labels.
        lblTotaleIncasso.Text = 0
        lblImportoAggiornato.Text = 0
        txtNumeroInc.Text = Nothing
        txtAnnoInc.Text = Nothing
        cbTipoT.Text = Nothing
        txtDescrizioneT.Text = Nothing
        txtDataInc.Text = Nothing
        txtImportoT.Text = Nothing
        txtNumeroT.Text = Nothing
        txtScadenzaT.Text = Nothing
        txtFile.Text = Nothing


        txtIDRiga.Text = ""

    End Sub

    ''' <summary>
    ''' Builds the payment-line description from the first letter of the chosen type when the number
    ''' box loses focus.
    ''' </summary>
    Private Sub TxtNumeroT_LostFocus(sender As Object, e As EventArgs) Handles txtNumeroT.LostFocus

        txtDescrizioneT.Text = ""
        If Mid(cbTipoT.Text, 1, 1) = "A" Then
            ' A date that fails IsDate, including an empty one, stops here with the description
            ' left empty and focus moved back to the date.
            If Not IsDate(txtScadenzaT.Text) Then
                MsgBox("Data non valida", MsgBoxStyle.Critical)
                txtScadenzaT.Focus()
                Exit Sub
            End If

            If txtNumeroT.Text <> "" Then
                If txtScadenzaT.Text <> "" Then
                    ' With a number and a date the text reads "Assegno n. 123 del " followed by
                    ' the date.
                    txtDescrizioneT.Text = "Assegno n. " & txtNumeroT.Text & " del " & txtScadenzaT.Text
                Else
                    txtDescrizioneT.Text = "Assegno n. " & txtNumeroT.Text
                End If
            Else
                If txtScadenzaT.Text <> "" Then
                    txtDescrizioneT.Text = "Assegno del " & txtScadenzaT.Text
                Else
                    txtDescrizioneT.Text = "Assegno"
                End If

            End If

        End If

        If Mid(cbTipoT.Text, 1, 1) = "C" Then
            txtDescrizioneT.Text = "Contanti "
        End If

        ' A "T" type is left without a description for the user to type one.
        If Mid(cbTipoT.Text, 1, 1) = "T" Then
            txtDescrizioneT.Text = ""
        End If

        If Mid(cbTipoT.Text, 1, 1) = "R" Then
            txtDescrizioneT.Text = "Arrotondamento "
        End If


    End Sub


    ''' <summary>
    ''' Deletes the current payment with its lines, ledger rows and cheques after two confirmations,
    ''' then returns the form to the list view.
    ''' </summary>
    Private Sub CmdElimina_Click(sender As Object, e As EventArgs) Handles cmdElimina.Click

        Dim risp As MsgBoxResult = MsgBox("Sei Sicuro di cancellare l'incasso selezionato ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)

        If risp = MsgBoxResult.No Then
            Exit Sub
        End If

        risp = MsgBox("ATTENZIONE ! - Questa operazione cancellerà anche le righe corrispondenti nel partitario." & vbCrLf & vbCrLf & "Sei sicuro ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical)

        If risp = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim sMsg As String = ""
        Dim DbConn As ADODB.Connection
        Dim rs As New ADODB.Recordset

        'apre un nuovo connection
        DbConn = New ADODB.Connection
        'apre il database 
        DbConn.ConnectionString = strConn
        DbConn.Open()
        sMsg = "DELETE FROM incassi WHERE numinc = ? And annoinc = ?"

        ' The keys come from GridIncassi's current row, while the ledger rows deleted further down
        ' come from GridPartite as loaded by the last opened payment.
        ComandoSql(DbConn, sMsg, GridIncassi.CurrentRow.Cells("numinc").Value, GridIncassi.CurrentRow.Cells("anno").Value).Execute()

        sMsg = "DELETE FROM dettincassia WHERE numinc = ? And annoinc = ?"
        ComandoSql(DbConn, sMsg, GridIncassi.CurrentRow.Cells("numinc").Value, GridIncassi.CurrentRow.Cells("anno").Value).Execute()

        sMsg = "DELETE FROM dettincassip WHERE numinc = ? And annoinc = ?"
        ComandoSql(DbConn, sMsg, GridIncassi.CurrentRow.Cells("numinc").Value, GridIncassi.CurrentRow.Cells("anno").Value).Execute()

        ' Cheques carry the payment number alone, without the year, so a cheque that a cheque line
        ' of another year's payment with the same number still lists is kept.
        sMsg = "DELETE FROM assegni WHERE numincasso = ? AND NOT EXISTS (SELECT 1 FROM dettincassia WHERE dettincassia.numinc = assegni.numincasso AND dettincassia.tipomo = 'A' AND dettincassia.numass <=> assegni.numass AND dettincassia.valor = assegni.importo)"
        ' This runs after this payment's cheque lines are deleted above, so only lines of other
        ' payments can keep a cheque.
        ComandoSql(DbConn, sMsg, GridIncassi.CurrentRow.Cells("numinc").Value).Execute()

        'annullo il pagamento all'interno del partitario

        sMsg = "UPDATE partite SET pagato='N', numinc='', datainc='' WHERE numinc = ? AND LEFT(datainc, 4) = ?"
        ' Open items paid by this payment (its number, and its year in the payment date they carry)
        ' go back to unpaid before the ledger rows created with it are deleted.
        ComandoSql(DbConn, sMsg, GridIncassi.CurrentRow.Cells("numinc").Value, GridIncassi.CurrentRow.Cells("anno").Value).Execute()


        '--------------------------------------------------------------------------------
        '1) cancellazione delle righe presenti nel partitario relative all'incasso cancellato
        '---------------------------------------------------------------------------------

        For i = 0 To GridPartite.Rows.Count - 1

            ' Every ledger row listed in GridPartite is removed by its id, one command per row; an
            ' empty grid removes none.
            sMsg = "DELETE FROM partite WHERE idriga = ?"
            ComandoSql(DbConn, sMsg, GridPartite.Rows(i).Cells("IDRigaPartite").Value).Execute()

        Next

        ' The rows are copied to a list first because removing rows while enumerating the grid's
        ' own collection would change it mid-loop.
        For Each row As DataGridViewRow In GridIncassi.Rows.Cast(Of DataGridViewRow).ToList()
            If row.Selected Then
                GridIncassi.Rows.Remove(row)
            End If
        Next


        MsgBox("OK - Incasso cancellato.", MsgBoxStyle.Information)
        MandanteCliente.Visible = False
        GroupBox3.Visible = False
        GroupBox1.Visible = False
        cmdNuovo.Enabled = True

        ' CaricalistaIncassi opens its own connection, so reloading here does not depend on the
        ' one still open in this handler.
        CaricalistaIncassi()

        DbConn.Close()

    End Sub

    ''' <summary>
    ''' Loads the open ledger items for selection and resets the selection inputs, starting the
    ''' updated amount from the payment's current total.
    ''' </summary>
    Private Sub CmdPartite_Click(sender As Object, e As EventArgs) Handles cmdPartite.Click
        CaricaListaPartiteAperte()
        CheckBox1.Checked = False
        txtImportoDoc.Text = ""
        txtImportoIncasso.Text = ""
        lblImportoAggiornato.Text = lblTotaleIncasso.Text

        PulisciGroupBox7()

    End Sub

    ''' <summary>
    ''' Prints the opened payment: loads the template from the report folder under the startup path,
    ''' points its connection and data sources at this payment, chooses a logo, then shows the
    ''' report.
    ''' </summary>
    Private Sub CmdStampa_Click(sender As Object, e As EventArgs) Handles cmdStampa.Click

        Dim sWhere As String = Nothing
        Dim DbConn As ADODB.Connection
        Dim rs As New ADODB.Recordset

        'apre un nuovo connection
        DbConn = New ADODB.Connection
        'apre il database 
        DbConn.ConnectionString = strConn
        DbConn.Open()
        Dim report1 As New FastReport.Report()
        report1.Load(Application.StartupPath & "\report\Incasso.frx")
        Dim sourceFile As String

        ' The template's first connection is replaced by strConnMySQL so the report queries the
        ' same database the form uses.
        If report1.Dictionary.Connections.Count > 0 Then

            report1.Dictionary.Connections(0).ConnectionString = ""
            report1.Dictionary.Connections(0).ConnectionString = strConnMySQL

        End If

        Dim NomeImmagine As String = "LogoAgenzia" + CodiceAgenzia + ".jpg"

        ' verifica se l immagine esiste
        '=================================================================================================
        Dim vImageUrl As String = "http://www.logo-host.example/" & NomeImmagine
        ' A HEAD request asks only for headers, so the logo's presence is checked without
        ' downloading it; a not-found reply throws, and the empty Catch then leaves the template's
        ' own logo.
        Dim vRequestForImage As WebRequest = WebRequest.Create(vImageUrl)
        vRequestForImage.Method = "HEAD"
        Dim m_size = ""

        Try
            Dim vResponse As WebResponse = vRequestForImage.GetResponse()
            m_size = vResponse.ContentLength
            vResponse.Close()
            Dim vImage3 As FastReport.PictureObject = DirectCast(report1.FindObject("Logo"), FastReport.PictureObject)
            vImage3.ImageLocation = vImageUrl
            vImage3.FillColor = Color.White

        Catch ex As Exception
        End Try

        ' Val and the invariant culture reduce the boxes to plain numbers before they are placed
        ' into the report queries; an empty box becomes 0.
        Dim sNumInc As String = Val(txtNumeroInc.Text).ToString(CultureInfo.InvariantCulture)
        Dim sAnnoInc As String = Val(txtAnnoInc.Text).ToString(CultureInfo.InvariantCulture)

        Dim ds6 As FastReport.Data.TableDataSource = TryCast(report1.GetDataSource("incassi"), FastReport.Data.TableDataSource)
        ' The year is quoted as text while the number is not, matching how the other data sources
        ' are filtered too.
        ds6.SelectCommand = "select * from  incassi where numinc =" & sNumInc & " and AnnoInc = '" & sAnnoInc & "'"

        Dim ds2 As FastReport.Data.TableDataSource = TryCast(report1.GetDataSource("mandanti"), FastReport.Data.TableDataSource)
        ds2.SelectCommand = "select * from mandanti where CODMAN=" & Val(txtIDMan.Text).ToString(CultureInfo.InvariantCulture)

        Dim ds3 As FastReport.Data.TableDataSource = TryCast(report1.GetDataSource("clienti"), FastReport.Data.TableDataSource)
        ds3.SelectCommand = "select * from clienti where CODCLI=" & Val(txtIDCli.Text).ToString(CultureInfo.InvariantCulture)

        Dim ds4 As FastReport.Data.TableDataSource = TryCast(report1.GetDataSource("dettincassia"), FastReport.Data.TableDataSource)
        ds4.SelectCommand = "select * from dettincassia where numinc =" & sNumInc & " and AnnoInc = '" & sAnnoInc & "'"

        Dim dsp As FastReport.Data.TableDataSource = TryCast(report1.GetDataSource("dettincassip"), FastReport.Data.TableDataSource)
        dsp.SelectCommand = "select * from  dettincassip where numinc =" & sNumInc & " and AnnoInc = '" & sAnnoInc & "'"


        '======================================================================================================
        'inserisce immagine

        Dim IDAgente As String = GetSetting(Application.ProductName, "login", "codage")
        ' The logo file is stored per agent under the settings key ImmagineStampe followed by the
        ' agent code read from the login settings.
        Dim NomeFile As String = GetSetting(Application.ProductName, "Settings", "ImmagineStampe" + IDAgente, "")

        sourceFile = NomeFile

        ' A local file found on disk is applied after the remote check, so it takes precedence
        ' over the downloaded logo.
        If System.IO.File.Exists(sourceFile) Then
            Dim vImage4 As FastReport.PictureObject = DirectCast(report1.FindObject("Logo"), FastReport.PictureObject)
            vImage4.ImageLocation = sourceFile
            vImage4.FillColor = Color.White
        End If


        report1.Show()
    End Sub

    ''' <summary>
    ''' Wraps SQL and its values into an ADODB text command; values bind positionally, the first to
    ''' the first ?, and so on.
    ''' </summary>
    Private Function ComandoSql(DbConn As ADODB.Connection, sql As String, ParamArray valori() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = DbConn
        cmd.CommandText = sql
        cmd.CommandType = CommandTypeEnum.adCmdText
        For Each v As Object In valori
            ' Nothing and DBNull become an empty string, so every value is sent as text and the
            ' database converts it to the column type.
            Dim s As String = If(v Is Nothing OrElse IsDBNull(v), "", v.ToString())
            ' The declared size is the text length but at least 1, so an empty string still gets a
            ' valid size; a value of 15 goes as "15" with size 2.
            cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, s.Length), s))
        Next
        Return cmd
    End Function

End Class
