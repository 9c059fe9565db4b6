Imports ADODB

Partial Public Class frmClienti

    ''' <summary>The card's look-up combos show the names of the tables loaded at start (copies, so that another open
    ''' window bound to them does not move their choice); their value is the id.</summary>
    Private Sub frmClienti_Load(sender As Object, e As EventArgs) Handles Me.Load
        Lega(cbCategoria, TabellaCategorie.Copy, "categoria", "idcat")
        Lega(cbCanale, TabellaCanali.Copy, "canale", "idcan")
        Lega(cbZona, TabellaZone.Copy, "deszon", "codzon")
    End Sub

    ''' <summary>
    ''' Fills GridOperatori with the clients that match the search boxes (parts of name, VAT number, code, postal
    ''' code, town, province; exact country) and the zone, category, channel, agent and principal chosen by name; an
    ''' agent sees only the clients of his own cards. Payment, first discount, free port and agent come from the
    ''' client's first principal card (mand_cli).
    ''' </summary>
    Public Sub CaricaClienti()
        Dim Cnn As New ADODB.Connection
        Dim Cmd As New ADODB.Command
        Dim sSQL As String = "select c.codcli, c.RagSoc, c.Indiri, c.codcap, c.ccitta, c.provin, c.ParIva, c.CodFis, c.telef1, c.cel_lu, c.email, cat.categoria, p.despag, m.SC_1_01, m.portofranco, a.RagSoc, " &
            "c.username, c.password, c.emailpec, c.cu from clienti c left join categoriaclienti cat on cat.idcat = c.CatCli left join tabzone z on z.codzon = c.czona " &
            "left join canalidistributivi k on k.idcan = c.Canale left join mand_cli m on m.codcli = c.codcli left join tabpagamenti p on p.codpag = m.pagam " &
            "left join agenti a on a.codage = m.codage left join mandanti md on md.codman = m.codman where 1 = 1"
        Cnn.Open(strConn)
        Cmd.ActiveConnection = Cnn
        For Each f In {New Object() {txtCerca, "c.RagSoc like ?"}, New Object() {txtCerca1, "c.ParIva like ?"}, New Object() {txtCerca2, "c.codcli like ?"}, New Object() {txtCerca3, "c.codcap like ?"},
                       New Object() {txtCerca4, "c.ccitta like ?"}, New Object() {txtCerca5, "c.provin like ?"}, New Object() {txtNazioneR, "c.nazione = ?"}, New Object() {cbZonaR, "z.deszon = ?"},
                       New Object() {cbCategoriaR, "cat.categoria = ?"}, New Object() {cbCanaleR, "k.canale = ?"}, New Object() {cbAgentiR, "a.RagSoc = ?"}, New Object() {cbMandantiR, "md.RagSoc = ?"}}
            If f(0).Text <> "" Then
                sSQL &= " and " & f(1)
                Cmd.Parameters.Append(Cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, If(InStr(f(1), "like") > 0, "%" & f(0).Text & "%", f(0).Text)))
            End If
        Next
        If TipoOperatore = "Ag" Then sSQL &= " and c.codcli in (select codcli from mand_cli where codage = ?)" : Cmd.Parameters.Append(Cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, IDAgente))
        Cmd.CommandText = sSQL & " group by c.codcli order by c.RagSoc"
        Dim rsT As ADODB.Recordset = Cmd.Execute()
        GridOperatori.Rows.Clear()
        Do While Not rsT.EOF
            Dim Riga(19) As Object
            For i = 0 To 19
                Riga(i) = rsT.Fields(i).Value.ToString
            Next
            GridOperatori.Rows.Add(Riga)
            rsT.MoveNext()
        Loop
        rsT.Close()
        Cnn.Close()
        NB.Text = "Numero Clienti: " & GridOperatori.Rows.Count
    End Sub

End Class
