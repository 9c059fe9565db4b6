Imports ADODB

''' <summary>
''' Net prices of a principal's articles (listinoprezzinetti), for one client or, without a client (idcli NULL),
''' for all. The caller lists them with CaricaListaPrezziNetti (Trova does it for the principal and client
''' chosen here); new, save (insert, or update of the row opened by double-click), delete, close. The
''' "Prezzi Particolari" menu entry shows the discounts too (txtSc1-5 with their labels, grid columns 11-15).
''' </summary>
Public Class frmPrezziN

    ''' <summary>
    ''' The shared select reads every column plus the principal and client names through left joins.
    ''' Rows whose idman or idcli finds no match still appear with an empty name, including the
    ''' all-clients rows where idcli is NULL. Callers append their own where and order clauses.
    ''' </summary>
    Private Const SelectPrezzi As String = "select l.*, mandanti.RagSoc as ragsocM, clienti.RagSoc as ragsocC from listinoprezzinetti l left join mandanti on l.idman = mandanti.codman left join clienti on l.idcli = clienti.codcli"

    Private Sub frmPrezziN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AggiungiEventoFocus(Me)
        Lega(cbMandante, TabellaMandanti, "RagSoc", "codman")
        ' The client combo shows RagSoc and takes its value from the ID column of TabellaClienti.
        ' That value reaches txtIDCli through cbCliente_SelectionChangeCommitted.
        Lega(cbCliente, TabellaClienti, "RagSoc", "ID")
    End Sub

    Private Sub cbMandante_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMandante.SelectionChangeCommitted
        txtIDMan.Text = cbMandante.SelectedValue.ToString
    End Sub

    Private Sub cbCliente_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCliente.SelectionChangeCommitted
        ' Only a user's pick fires this event, so code that sets cbCliente.Text also sets txtIDCli
        ' itself.
        txtIDCli.Text = cbCliente.SelectedValue.ToString
    End Sub

    Private Sub cmdCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCerca.Click
        ' Val turns empty boxes into 0, which means any principal or any client.
        CaricaListaPrezziNetti(CInt(Val(txtIDMan.Text)), CInt(Val(txtIDCli.Text)))
    End Sub

    ''' <summary>Lists the net prices of a principal and a client; 0 for either means any.</summary>
    Public Sub CaricaListaPrezziNetti(ByVal IDMan As Integer, ByVal IDCli As Integer)
        Dim ADOcn As New ADODB.Connection
        DettStorico.Rows.Clear()
        ADOcn.Open(strConn)
        ' Each id is passed twice, once for the "= 0" test and once for the match. When a client
        ' is given, rows with idcli NULL are not listed, because comparing NULL with a value is
        ' never true in SQL. Rows come ordered by article code.
        Dim RS As ADODB.Recordset = ComandoSql(ADOcn, SelectPrezzi & " where (? = 0 or l.idman = ?) and (? = 0 or l.idcli = ?) order by l.codart", IDMan, IDMan, IDCli, IDCli).Execute()
        Do While Not RS.EOF
            ' Cell 0 holds idriga, read back on double-click, and cells 11 to 15 hold the five
            ' discounts.
            DettStorico.Rows.Add(RS("idriga").Value.ToString, RS("ragsocM").Value.ToString, RS("ragsocC").Value.ToString, RS("codart").Value.ToString,
                                 RS("descrizione").Value.ToString, RS("unitamisura").Value.ToString, RS("confezione").Value.ToString, RS("quantita").Value.ToString,
                                 RS("prezzo").Value.ToString, RS("perciva").Value.ToString, RS("percaz").Value.ToString, RS("sc1").Value.ToString,
                                 RS("sc2").Value.ToString, RS("sc3").Value.ToString, RS("sc4").Value.ToString, RS("sc5").Value.ToString)
            RS.MoveNext()
        Loop
        RS.Close()
        ADOcn.Close()
    End Sub

    Private Sub cmdNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuovo.Click
        ' Clearing the ID makes the next save an insert, for the same principal and client.
        SvuotaCampi()
        cmdNuovo.Enabled = False
        cmdSalva.Enabled = True
        ' Principal and client are kept, so input starts from the article code.
        txtCodArt.Focus()
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        ' The client is optional: an empty one saves the price for all clients.
        If txtIDMan.Text = "" Or txtCodArt.Text = "" Then
            MsgBox("Inserire almeno mandante e codice articolo !", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Without a client the price is for all of them (idcli NULL); an empty Conf. or % IVA keeps the column's default.
        Dim Valori() As Object = {CInt(txtIDMan.Text), If(txtIDCli.Text = "", DBNull.Value, CObj(CInt(txtIDCli.Text))), txtCodArt.Text, txtDescrizione.Text,
                                  txtUM.Text, If(txtConfezione.Text = "", DBNull.Value, CObj(Numero(txtConfezione.Text))), Numero(txtQuantita.Text), Numero(txtPrezzo.Text), If(txtPercIva.Text = "", DBNull.Value, CObj(Numero(txtPercIva.Text))),
                                  Numero(txtPercAz.Text), Numero(txtSc1.Text), Numero(txtSc2.Text), Numero(txtSc3.Text), Numero(txtSc4.Text), Numero(txtSc5.Text)}
        ' txtIDRiga is filled only by VisualizzaDati and emptied by SvuotaCampi, so an empty box
        ' means insert.
        If txtIDRiga.Text = "" Then
            ' Because confezione and perciva are wrapped in ifnull with default(column), a NULL
            ' parameter stores the column's default.
            EseguiSql("insert into listinoprezzinetti (idman, idcli, codart, descrizione, unitamisura, confezione, quantita, prezzo, perciva, percaz, sc1, sc2, sc3, sc4, sc5) values (?, ?, ?, ?, ?, ifnull(?, default(confezione)), ?, ?, ifnull(?, default(perciva)), ?, ?, ?, ?, ?, ?)", Valori)
        Else
            ' On update the same ifnull resets the column to its default rather than keeping the
            ' stored value. For example, clearing % IVA on an existing row puts perciva back to
            ' the default rate.
            EseguiSql("update listinoprezzinetti set idman = ?, idcli = ?, codart = ?, descrizione = ?, unitamisura = ?, confezione = ifnull(?, default(confezione)), quantita = ?, prezzo = ?, perciva = ifnull(?, default(perciva)), percaz = ?, sc1 = ?, sc2 = ?, sc3 = ?, sc4 = ?, sc5 = ? where idriga = ?",
                       Valori.Concat({CInt(txtIDRiga.Text)}).ToArray())
        End If
        MsgBox("OK - Prezzo netto salvato.", MsgBoxStyle.Information)
        SvuotaCampi()
        ' txtIDMan is known to be non-empty here, while an empty client becomes 0 and lists the
        ' principal's prices for every client.
        CaricaListaPrezziNetti(CInt(txtIDMan.Text), CInt(Val(txtIDCli.Text)))
    End Sub

    Private Sub DettStorico_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DettStorico.DoubleClick
        ' CurrentRow is Nothing when the grid has no rows.
        If DettStorico.CurrentRow Is Nothing Then Exit Sub
        ' Cell 0 holds idriga.
        VisualizzaDati(CInt(DettStorico.CurrentRow.Cells(0).Value))
    End Sub

    Public Sub VisualizzaDati(ByVal IDRiga As Integer)
        Dim ADOcn As New ADODB.Connection
        ADOcn.Open(strConn)
        ' Reuses the shared select, so the combos get their names from the joins without a
        ' separate lookup.
        Dim RS As ADODB.Recordset = ComandoSql(ADOcn, SelectPrezzi & " where l.idriga = ?", IDRiga).Execute()
        If Not RS.EOF Then
            txtIDRiga.Text = RS("idriga").Value.ToString
            txtIDMan.Text = RS("idman").Value.ToString
            cbMandante.Text = RS("ragsocM").Value.ToString
            ' A NULL idcli gives an empty string through DBNull.ToString. A save after reopening
            ' therefore stores NULL again and keeps the price valid for all clients.
            txtIDCli.Text = RS("idcli").Value.ToString
            cbCliente.Text = RS("ragsocC").Value.ToString
            txtCodArt.Text = RS("codart").Value.ToString
            txtDescrizione.Text = RS("descrizione").Value.ToString
            txtUM.Text = RS("unitamisura").Value.ToString
            txtConfezione.Text = RS("confezione").Value.ToString
            txtQuantita.Text = RS("quantita").Value.ToString
            txtPrezzo.Text = RS("prezzo").Value.ToString
            txtPercIva.Text = RS("perciva").Value.ToString
            txtPercAz.Text = RS("percaz").Value.ToString
            txtSc1.Text = RS("sc1").Value.ToString
            txtSc2.Text = RS("sc2").Value.ToString
            txtSc3.Text = RS("sc3").Value.ToString
            txtSc4.Text = RS("sc4").Value.ToString
            txtSc5.Text = RS("sc5").Value.ToString
            ' From here a save updates this row and delete removes it.
            cmdSalva.Enabled = True
            cmdElimina.Enabled = True
        End If
        RS.Close()
        ADOcn.Close()
    End Sub

    Private Sub cmdElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdElimina.Click
        If MsgBox("Sei Sicuro di cancellare la riga selezionata ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' Removes the row last opened by VisualizzaDati, whose id is in txtIDRiga.
        EseguiSql("delete from listinoprezzinetti where idriga = ?", CInt(txtIDRiga.Text))
        MsgBox("OK - Prezzo netto cancellato.", MsgBoxStyle.Information)
        SvuotaCampi()
        ' The reload keeps the current principal and client filter, with Val turning empty boxes
        ' into 0.
        CaricaListaPrezziNetti(CInt(Val(txtIDMan.Text)), CInt(Val(txtIDCli.Text)))
    End Sub

    Private Sub cmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub

    ''' <summary>Clears the article's price, keeping principal and client.</summary>
    Private Sub SvuotaCampi()
        ' txtIDMan, txtIDCli and both combos are left out of the list, so principal and client
        ' stay set for the next article.
        SvuotaScheda({txtIDRiga, txtCodArt, txtDescrizione, txtUM, txtConfezione, txtQuantita, txtPrezzo, txtPercIva, txtPercAz, txtSc1, txtSc2, txtSc3, txtSc4, txtSc5}, cmdNuovo, cmdSalva, cmdElimina)
    End Sub
End Class
