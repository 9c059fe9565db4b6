Imports ADODB

''' <summary>
''' Prices by quantity of a principal's article (pezzature): for each price list (numlis) and quantity, a price
''' and its discounts. The caller lists an article's prices with CaricaListaPrezziArticolo (Trova does it for
''' the principal and article given here); new, save (insert, or update of the row opened by double-click),
''' delete, close. Grid column 12, the article's description, is shown by the menu entry.
''' </summary>
Public Class frmPrezzi

    Private Sub frmPrezzi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AggiungiEventoFocus(Me)
        ' Binds the principal combo to TabellaMandanti, showing RagSoc and keeping codman as the
        ' value. The search and save read the id from txtIDMan, not from the combo.
        Lega(cbMandante, TabellaMandanti, "RagSoc", "codman")
    End Sub

    Private Sub cbMandante_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMandante.SelectionChangeCommitted
        ' SelectionChangeCommitted fires only when the user picks an entry. When code sets
        ' cbMandante.Text, as CaricaListaPrezziArticolo and VisualizzaDati do, this handler does
        ' not run, so those methods set txtIDMan themselves.
        txtIDMan.Text = cbMandante.SelectedValue.ToString
    End Sub

    Private Sub cmdCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCerca.Click
        ' Val turns an empty or non-numeric txtIDMan into 0, so the search then ignores the
        ' principal. For example "" gives 0 and "12abc" gives 12.
        CaricaListaPrezziArticolo(txtCodArt.Text, CInt(Val(txtIDMan.Text)))
    End Sub

    ''' <summary>Lists the prices by quantity of an article of a principal ("" and 0 mean any); new rows go to them.</summary>
    Public Sub CaricaListaPrezziArticolo(ByVal CodArt As String, ByVal IDMan As Integer)
        ' The article code stays on the form, so a later new row or save applies to it.
        txtCodArt.Text = CodArt
        ' With 0 the principal fields are left as they are, so a search over every principal does
        ' not blank the one already shown.
        If IDMan > 0 Then
            txtIDMan.Text = IDMan
            cbMandante.Text = TrovaNomedaID("mandanti", IDMan)
        End If
        Dim ADOcn As New ADODB.Connection
        DettStorico.Rows.Clear()
        ADOcn.Open(strConn)
        ' Each filter value is passed twice because each ? is a separate positional parameter. The
        ' first tests for the "any" value ('' or 0) and the second matches the column. The
        ' description comes from one listino row with the same article and principal (limit 1), so
        ' it is empty when the listino has no such row.
        Dim RS As ADODB.Recordset = ComandoSql(ADOcn, "select p.*, mandanti.RagSoc as ragsocM, (select descrizione from listino where listino.codicearticolo = p.codicearticolo and listino.idman = p.idman limit 1) as desart " &
                                               "from pezzature p left join mandanti on p.idman = mandanti.codman where (? = '' or p.codicearticolo = ?) and (? = 0 or p.idman = ?) order by p.codicearticolo, p.numlis, p.qnt",
                                               CodArt, CodArt, IDMan, IDMan).Execute()
        Do While Not RS.EOF
            ' Values follow the grid's column order. Column 0 holds idpez, which the double-click
            ' handler reads back, and column 12 holds the listino description.
            DettStorico.Rows.Add(RS("idpez").Value.ToString, RS("idman").Value.ToString, RS("ragsocM").Value.ToString, RS("codicearticolo").Value.ToString,
                                 RS("numlis").Value.ToString, RS("qnt").Value.ToString, RS("prezzo").Value.ToString, RS("sc1").Value.ToString,
                                 RS("sc2").Value.ToString, RS("sc3").Value.ToString, RS("sc4").Value.ToString, RS("sc5").Value.ToString, RS("desart").Value.ToString)
            RS.MoveNext()
        Loop
        RS.Close()
        ADOcn.Close()
    End Sub

    Private Sub cmdNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuovo.Click
        ' Clearing the ID makes the next save an insert, for the same principal and article.
        SvuotaCampi()
        ' New stays disabled until a save or delete calls SvuotaCampi again.
        cmdNuovo.Enabled = False
        cmdSalva.Enabled = True
        txtNumLis.Focus()
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        ' Only principal and article are checked. Price list, quantity, price and discounts go
        ' through Val and Numero unchecked, so a blank price list becomes 0.
        If txtIDMan.Text = "" Or txtCodArt.Text = "" Then
            MsgBox("Inserire almeno mandante e codice articolo !", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The values follow the column order of both the insert and the update. The update appends
        ' idpez last for its where clause.
        Dim Valori() As Object = {CInt(txtIDMan.Text), txtCodArt.Text, CInt(Val(txtNumLis.Text)), Numero(txtQnt.Text), Numero(txtPrezzo.Text), Numero(txtSc1.Text),
                                  Numero(txtSc2.Text), Numero(txtSc3.Text), Numero(txtSc4.Text), Numero(txtSc5.Text)}
        ' txtIDPez is filled only by VisualizzaDati and emptied by SvuotaCampi, so it alone
        ' chooses between insert and update.
        If txtIDPez.Text = "" Then
            EseguiSql("insert into pezzature (idman, codicearticolo, numlis, qnt, prezzo, sc1, sc2, sc3, sc4, sc5) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", Valori)
        Else
            EseguiSql("update pezzature set idman = ?, codicearticolo = ?, numlis = ?, qnt = ?, prezzo = ?, sc1 = ?, sc2 = ?, sc3 = ?, sc4 = ?, sc5 = ? where idpez = ?",
                       Valori.Concat({CInt(txtIDPez.Text)}).ToArray())
        End If
        MsgBox("OK - Prezzo per quantità salvato.", MsgBoxStyle.Information)
        SvuotaCampi()
        ' SvuotaCampi keeps txtIDMan and txtCodArt, so the reload lists the same article and
        ' principal, now with the saved row.
        CaricaListaPrezziArticolo(txtCodArt.Text, CInt(txtIDMan.Text))
    End Sub

    Private Sub DettStorico_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DettStorico.DoubleClick
        ' CurrentRow is Nothing when the grid has no rows.
        If DettStorico.CurrentRow Is Nothing Then Exit Sub
        VisualizzaDati(CInt(DettStorico.CurrentRow.Cells(0).Value))
    End Sub

    Public Sub VisualizzaDati(ByVal IDRiga As Integer)
        Dim ADOcn As New ADODB.Connection
        ADOcn.Open(strConn)
        ' idpez selects a single row. If that row no longer exists, the form is left unchanged and
        ' the buttons stay as they were.
        Dim RS As ADODB.Recordset = ComandoSql(ADOcn, "select * from pezzature where idpez = ?", IDRiga).Execute()
        If Not RS.EOF Then
            txtIDPez.Text = RS("idpez").Value.ToString
            txtIDMan.Text = RS("idman").Value.ToString
            ' The principal's name is looked up by id rather than taken from the grid's ragsocM
            ' cell.
            cbMandante.Text = TrovaNomedaID("mandanti", RS("idman").Value)
            txtCodArt.Text = RS("codicearticolo").Value.ToString
            txtNumLis.Text = RS("numlis").Value.ToString
            txtQnt.Text = RS("qnt").Value.ToString
            txtPrezzo.Text = RS("prezzo").Value.ToString
            txtSc1.Text = RS("sc1").Value.ToString
            txtSc2.Text = RS("sc2").Value.ToString
            txtSc3.Text = RS("sc3").Value.ToString
            txtSc4.Text = RS("sc4").Value.ToString
            txtSc5.Text = RS("sc5").Value.ToString
            ' With both buttons enabled, a save now updates this row and delete removes it.
            cmdSalva.Enabled = True
            cmdElimina.Enabled = True
        End If
        RS.Close()
        ADOcn.Close()
    End Sub

    Private Sub cmdElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdElimina.Click
        If MsgBox("Sei Sicuro di cancellare la riga selezionata ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' Removes the row last opened by VisualizzaDati, whose id is in txtIDPez.
        EseguiSql("delete from pezzature where idpez = ?", CInt(txtIDPez.Text))
        MsgBox("OK - Prezzo per quantità cancellato.", MsgBoxStyle.Information)
        SvuotaCampi()
        ' Val makes an empty principal 0, so the reload then lists the article for every
        ' principal.
        CaricaListaPrezziArticolo(txtCodArt.Text, CInt(Val(txtIDMan.Text)))
    End Sub

    Private Sub cmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub

    ''' <summary>Clears the price, keeping principal and article.</summary>
    Private Sub SvuotaCampi()
        ' txtIDMan, cbMandante and txtCodArt are not in the list passed to SvuotaScheda, so the
        ' next search and save still use them.
        SvuotaScheda({txtIDPez, txtNumLis, txtQnt, txtPrezzo, txtSc1, txtSc2, txtSc3, txtSc4, txtSc5}, cmdNuovo, cmdSalva, cmdElimina)
    End Sub
End Class
