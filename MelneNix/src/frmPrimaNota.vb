Imports ADODB

''' <summary>
''' Prima nota: the agency's income and expense entries (primanota), each with its voce di bilancio, supplier and
''' property (the lists of Tabelle › Voci bilancio / Fornitori / Proprietà). An empty txtID means the next save
''' inserts a new entry, otherwise it updates that entry.
''' </summary>
Public Class frmPrimaNota

    ''' <summary>
    ''' Builds an ADODB command with one positional input parameter per value, in order. Each
    ''' parameter is sent as the value's text (v &amp; "" turns Nothing into ""), with a size of at
    ''' least 1, so an empty string still gets a valid length. For example, Val("") passes as "0"
    ''' with size 1.
    ''' </summary>
    Private Function Comando(ByVal cn As Connection, ByVal sql As String, ByVal ParamArray valori() As Object) As Command
        Dim cmd As New Command
        cmd.ActiveConnection = cn
        cmd.CommandText = sql
        For Each v As Object In valori
            cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(v & "")), v & ""))
        Next
        Return cmd
    End Function

    ''' <summary>Fills a combo with the id (1st column) and descrizione of a table.</summary>
    Private Sub CaricaCombo(ByVal cb As ComboBox, ByVal tabella As String)
        ' The two columns are added without a type, so they hold strings. VisualizzaDati therefore
        ' sets SelectedValue with text.
        Dim t As New DataTable
        t.Columns.Add("id")
        t.Columns.Add("Descrizione")
        Dim cn As New Connection
        Dim rs As New Recordset
        cn.Open(strConn)
        ' The first field is taken as the id and the second as the description, so each table
        ' needs them in that order as well as a descrizione column for the sort.
        rs.Open("select * from " & tabella & " order by descrizione", cn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do While Not rs.EOF
            t.Rows.Add(rs.Fields(0).Value, rs.Fields(1).Value)
            rs.MoveNext()
        Loop
        rs.Close()
        cn.Close()
        cb.DataSource = t
        cb.DisplayMember = "Descrizione"
        cb.ValueMember = "id"
        ' No entry is selected at first, and an unselected combo is saved as 0.
        cb.SelectedIndex = -1
    End Sub

    Private Sub frmPrimaNota_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        AggiungiEventoFocus(Me)
        CaricaCombo(cbVoce, "tabvocibilancio")
        CaricaCombo(cbFornitore, "tabfornitori")
        CaricaCombo(cbProprieta, "tabproprieta")
        ' The default range is the current calendar year. It is set before loading because the
        ' query reads DateDal and DateAl.
        DateDal.Value = New Date(Now.Year, 1, 1)
        DateAl.Value = New Date(Now.Year, 12, 31)
        CaricaElencoPrimaNota()
    End Sub

    Public Sub CaricaElencoPrimaNota()
        Try
            Dim cn As New Connection
            Dim rs As New Recordset
            Dim Entrate As Double = 0
            Dim Uscite As Double = 0
            GridPrimaNota.Rows.Clear()
            cn.Open(strConn)
            ' Left joins keep entries whose idvb, idforn or idpro is 0 or has no match, showing an
            ' empty name.
            Dim sql As String = "select primanota.*, tabvocibilancio.descrizione as voce, tabfornitori.descrizione as fornitore, tabproprieta.descrizione as proprieta " &
                "from primanota left join tabvocibilancio on primanota.idvb = tabvocibilancio.idvb " &
                "left join tabfornitori on primanota.idforn = tabfornitori.idforn left join tabproprieta on primanota.idpro = tabproprieta.idpro " &
                "where primanota.data between ? and ? order by primanota.data, primanota.idriga"
            ' Both dates pass through DateMySql as text parameters, and "between" includes both
            ' ends.
            rs.Open(Comando(cn, sql, DateMySql(DateDal.Value), DateMySql(DateAl.Value)), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Do While Not rs.EOF
                ' Cell 0 holds idriga, which the double-click handler reads back.
                GridPrimaNota.Rows.Add(rs("idriga").Value.ToString, Format(rs("data").Value, "dd/MM/yyyy"), rs("descrizione").Value.ToString, rs("voce").Value.ToString,
                                       rs("fornitore").Value.ToString, rs("proprieta").Value.ToString, Format(rs("entrate").Value, "N2"), Format(rs("uscite").Value, "N2"))
                ' Running totals for the footer. For example, entries of 100/0 and 0/30 give
                ' Entrate 100.00, Uscite 30.00 and Saldo 70.00.
                Entrate = Entrate + rs("entrate").Value
                Uscite = Uscite + rs("uscite").Value
                rs.MoveNext()
            Loop
            rs.Close()
            cn.Close()
            lblTotali.Text = "Entrate: " & Format(Entrate, "N2") & "   Uscite: " & Format(Uscite, "N2") & "   Saldo: " & Format(Entrate - Uscite, "N2")
        Catch ex As Exception
            ' Any error while loading only shows its message. The grid may then be partly filled
            ' and lblTotali keeps its previous text.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub cmdCerca_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCerca.Click
        CaricaElencoPrimaNota()
    End Sub

    Private Sub cmdNuovo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNuovo.Click
        ' An empty txtID makes the next save insert a new entry.
        txtID.Text = Nothing
        txtData.Value = Today
        txtDescrizione.Text = Nothing
        cbVoce.SelectedIndex = -1
        cbFornitore.SelectedIndex = -1
        cbProprieta.SelectedIndex = -1
        txtEntrate.Text = Nothing
        txtUscite.Text = Nothing
        cmdNuovo.Enabled = False
        cmdSalva.Enabled = True
        txtDescrizione.Focus()
    End Sub

    Private Sub cmdModifica_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdModifica.Click
        ' Modifica only unlocks Salva. The entry opened by double-click stays in txtID, so the
        ' save updates it.
        cmdModifica.Enabled = False
        cmdSalva.Enabled = True
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSalva.Click
        If txtDescrizione.Text = "" Then
            MsgBox("Inserire almeno la descrizione !", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim cn As New Connection
        Dim rs As New Recordset
        cn.Open(strConn)
        ' With an empty txtID, Val gives 0 and the select looks for idriga 0, and AddNew then
        ' appends the new entry to that recordset. With an id, the fields below are written into
        ' the fetched entry.
        rs.Open(Comando(cn, "select * from primanota where idriga = ?", Val(txtID.Text)), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If txtID.Text = "" Then rs.AddNew()
        rs.Fields("data").Value = txtData.Value.Date
        rs.Fields("descrizione").Value = txtDescrizione.Text
        ' An unselected voce, supplier or property is stored as 0, which the list then shows with
        ' an empty name.
        rs.Fields("idvb").Value = If(cbVoce.SelectedIndex = -1, 0, cbVoce.SelectedValue)
        rs.Fields("idforn").Value = If(cbFornitore.SelectedIndex = -1, 0, cbFornitore.SelectedValue)
        rs.Fields("idpro").Value = If(cbProprieta.SelectedIndex = -1, 0, cbProprieta.SelectedValue)
        ' Blank amounts are stored as 0.
        rs.Fields("entrate").Value = If(txtEntrate.Text = "", 0, CDbl(txtEntrate.Text))
        rs.Fields("uscite").Value = If(txtUscite.Text = "", 0, CDbl(txtUscite.Text))
        ' Writes the new or changed record back through the optimistically locked recordset.
        rs.UpdateBatch(AffectEnum.adAffectAll)
        rs.Close()
        cn.Close()
        MsgBox("OK - Movimento di prima nota salvato.", MsgBoxStyle.Information)
        CaricaElencoPrimaNota()
        ' The id is cleared while the other fields stay filled. Salva stays off until New or
        ' Modifica, so repeated clicks cannot save the same input again.
        txtID.Text = Nothing
        cmdNuovo.Enabled = True
        cmdSalva.Enabled = False
    End Sub

    Private Sub cmdElimina_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdElimina.Click
        If MsgBox("Sei Sicuro di cancellare la riga selezionata ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Dim cn As New Connection
        cn.Open(strConn)
        ' Deletes the entry whose id is in txtID. Val turns an empty box into 0.
        Comando(cn, "DELETE FROM primanota WHERE idriga = ?", Val(txtID.Text)).Execute()
        cn.Close()
        MsgBox("OK - Riga di prima nota cancellata.", MsgBoxStyle.Information)
        txtID.Text = Nothing
        cmdElimina.Enabled = False
        ' Both buttons stay off until another row is opened by double-click.
        cmdModifica.Enabled = False
        CaricaElencoPrimaNota()
    End Sub

    Private Sub GridPrimaNota_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridPrimaNota.DoubleClick
        If GridPrimaNota.CurrentRow Is Nothing Then Exit Sub
        ' Loads the entry, then enables delete and modify for it.
        VisualizzaDati(CInt(GridPrimaNota.CurrentRow.Cells(0).Value))
        cmdElimina.Enabled = True
        cmdModifica.Enabled = True
    End Sub

    Public Sub VisualizzaDati(ByVal IDRiga As Integer)
        Dim cn As New Connection
        Dim rs As New Recordset
        cn.Open(strConn)
        rs.Open(Comando(cn, "select * from primanota where idriga = ?", IDRiga), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If Not rs.EOF Then
            ' With txtID set, a save after Modifica updates this entry.
            txtID.Text = rs("idriga").Value
            txtData.Value = rs("data").Value
            txtDescrizione.Text = rs("descrizione").Value.ToString
            ' The ids are compared as text because the combo's id column holds strings.
            cbVoce.SelectedValue = rs("idvb").Value.ToString
            cbFornitore.SelectedValue = rs("idforn").Value.ToString
            cbProprieta.SelectedValue = rs("idpro").Value.ToString
            ' Amounts are shown with two decimals and the current culture's group separators.
            txtEntrate.Text = Format(rs("entrate").Value, "N2")
            txtUscite.Text = Format(rs("uscite").Value, "N2")
        End If
        rs.Close()
        cn.Close()
    End Sub

    Private Sub txtImporto_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtEntrate.Validating, txtUscite.Validating
        ' Both amount boxes share this check through VerNumeric on the box that raised the event.
        VerNumeric(sender, True)
    End Sub

    Private Sub cmdChiudi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub
End Class
