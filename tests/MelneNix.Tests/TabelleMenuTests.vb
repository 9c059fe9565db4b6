Imports System.Reflection

''' <summary>The table forms of the main menu (FrmAgenti ... frmPrezzi), on rows typed here.</summary>
Public Class TabelleMenuTests
    Implements IDisposable

    ''' <summary>
    ''' There is no constructor. Each test seeds its own rows, and Dispose only closes the windows.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ChiudiTutto()
    End Sub

    Private Shared Function Ctl(f As Form, nome As String) As Control
        ' Find searches all nested controls. Indexing (0) throws when no control has the name.
        Return f.Controls.Find(nome, True)(0)
    End Function

    ''' <summary>Clicks the button and returns the MsgBox texts, each answered with the given button.</summary>
    Private Shared Function Clic(f As Form, nome As String, Optional risposta As DialogResult = DialogResult.OK) As List(Of String)
        ' The named control must be a Button, or CType throws.
        Return Messaggi(Sub() CType(Ctl(f, nome), Button).PerformClick(), risposta)
    End Function

    ''' <summary>Opens, by double-click, the grid row that shows the text.</summary>
    Private Shared Sub ApriRiga(f As Form, griglia As String, testo As String)
        Dim g = CType(Ctl(f, griglia), DataGridView)
        ' The current cell moves to the first cell of the first row where any cell's text equals
        ' testo. The protected OnDoubleClick is then raised by reflection, so the form opens that
        ' row.
        g.CurrentCell = g.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells.Cast(Of DataGridViewCell).Any(Function(c) CStr(c.Value) = testo)).Cells(0)
        GetType(DataGridView).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {EventArgs.Empty})
    End Sub

    ''' <summary>Chooses the entry in the combo box, as a click in its list does.</summary>
    Private Shared Sub Scegli(cb As ComboBox, testo As String)
        ' FindStringExact gives -1 when the text is absent, which clears the selection.
        ' SelectionChangeCommitted is not raised by setting SelectedIndex in code, so it is raised
        ' by reflection.
        cb.SelectedIndex = cb.FindStringExact(testo)
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(cb, {EventArgs.Empty})
    End Sub

    Private Shared Function Colonna(f As Form, griglia As String, i As Integer) As String()
        ' Column i of every grid row, as text.
        Return CType(Ctl(f, griglia), DataGridView).Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(i).Value)).ToArray()
    End Function

    ''' <summary>
    ''' The path of a table form: Nuovo, type the boxes (name, value pairs; the first is the row's name, in the table's
    ''' column colonna), Salva; open the row by double-click, rename it, Salva; open it again, Elimina (Yes).
    ''' </summary>
    Private Shared Sub Percorso(f As Form, griglia As String, tabella As String, colonna As String, campi() As String, Optional verifica As Action = Nothing)
        ' campi alternates control name and value. campi(0) is the box of the row's name and
        ' campi(1) its value. conta joins table and column into the SQL text and passes only the
        ' value as a parameter.
        Dim nome = campi(1)
        Dim conta = Function(v As String) CLng(Valore("select count(*) from " & tabella & " where " & colonna & " = @p0", v))
        f.Show()
        Clic(f, "cmdNuovo")
        ' Step 2 walks the pairs. An odd-length array would throw at i + 1.
        For i = 0 To campi.Length - 1 Step 2
            Ctl(f, campi(i)).Text = campi(i + 1)
        Next
        ' Save must give exactly one message, starting "OK - ", and store exactly one row with the
        ' name.
        Assert.StartsWith("OK - ", Clic(f, "cmdSalva").Single())
        Assert.Equal(1L, conta(nome))
        ' verifica runs after the first save, while the row still has its typed values.
        verifica?.Invoke()
        ApriRiga(f, griglia, nome)
        Ctl(f, campi(0)).Text = nome & " bis"
        Clic(f, "cmdSalva")
        ' The rename updates the same row: the old name counts 0 and the new one counts 1.
        Assert.Equal(0L, conta(nome))
        Assert.Equal(1L, conta(nome & " bis"))
        ApriRiga(f, griglia, nome & " bis")
        ' The deletion confirmation is answered Yes. The renamed row is then gone.
        Clic(f, "cmdElimina", DialogResult.Yes)
        Assert.Equal(0L, conta(nome & " bis"))
        f.Close()
    End Sub

    Private Shared Function Nuovo(tabella As String, colonna As String, chiave As String, nome As String) As Integer
        ' Any row with that name is deleted and a new one inserted, so each call returns a fresh
        ' key. Only that column is given.
        Sql("delete from " & tabella & " where " & colonna & " = @p0", nome)
        Sql("insert into " & tabella & " (" & colonna & ") values (@p0)", nome)
        Return CInt(Valore("select " & chiave & " from " & tabella & " where " & colonna & " = @p0", nome))
    End Function

    <Fact>
    Public Sub TabelleNuovoModificaElimina()
        ' Rows left by earlier runs are removed by their name patterns.
        Sql("delete from famiglie where Descrizione like '% Tabelle%'")
        Sql("delete from assegni where numass like 'TAB2-%'")
        ApriProgramma()
        Dim man = Nuovo("mandanti", "RagSoc", "codman", "Mandante Tabelle")
        Percorso(New MelneNix.FrmAgenti, "GridAgenti", "agenti", "RagSoc", {"txtRagSoc", "Agente Tabelle", "txtEmail", "tabelle@agenti.it"})
        Percorso(New MelneNix.frmCategorieClienti, "GridCategorie", "categoriaclienti", "categoria", {"txtNome", "Categoria Tabelle"})
        Percorso(New MelneNix.frmAgenzia, "GridAgenzia", "agenzia", "ragsoc", {"txtRagSoc", "Agenzia Tabelle", "txtCitta", "Asti", "txtTelefono", "0141 1"})
        ' "12,5" is stored as 12.5, and the unset sconto2 and idcli read 0.
        Percorso(New MelneNix.frmFamiglie, "GridFamiglie", "famiglie", "Descrizione", {"txtDescrizione", "Famiglia Tabelle", "txtIDMan", man, "txtSc1", "12,5", "txtProvvAg1", "3"},
                 Sub() Assert.Equal("12.5|0|3|" & man & "|0", Valore("select concat(sconto1, '|', sconto2, '|', provvag1, '|', idman, '|', idcli) from famiglie where Descrizione = 'Famiglia Tabelle'")))
        'Italian amount and date text.
        Percorso(New MelneNix.frmAssegni, "GridAssegni", "assegni", "numass", {"txtNumAssegno", "TAB2-0001", "txtNumIncasso", "7", "txtImporto", "1.234,56", "txtData", "15/01/2026"},
                 Sub() Assert.Equal("7|1234.56|2026-01-15", Valore("select concat(numincasso, '|', importo, '|', dataassegno) from assegni where numass = 'TAB2-0001'")))
    End Sub

    <Fact>
    Public Sub UtentiNonScrivonoLaScadenza()
        Sql("delete from operatori where username like 'tabelle%'")
        ' An existing user whose expiry is 2001-02-03.
        Sql("insert into operatori (username, password, tipo, nome, cognome, Titolare, Scadenza) values ('tabelle_vecchio', 'x', 'O', 'Anna', 'Prima', 'T', '2001-02-03')")
        ApriProgramma()
        Dim f As New MelneNix.frmUtenti
        f.Show()
        ApriRiga(f, "GridOperatori", "tabelle_vecchio")
        f.txtCognome.Text = "Seconda"
        ' Saving a changed surname leaves Scadenza as it was.
        Clic(f, "cmdSalva")
        Assert.Equal("Seconda|2001-02-03", Valore("select concat(cognome, '|', Scadenza) from operatori where username = 'tabelle_vecchio'"))

        'A new user gets no expiry that would let it past the login.
        f.cmdNuovo.PerformClick()
        ' A new user with no expiry typed.
        f.txtUsername.Text = "tabelle_nuovo"
        f.txtPassword.Text = "y"
        f.cbTipo.Text = "O"
        f.txtNome.Text = "Anna"
        Assert.StartsWith("OK - ", Clic(f, "cmdSalva").Single())
        ' In MySQL, concat gives NULL when any part is NULL. The expected "O|Anna|0" therefore
        ' shows a non-null Scadenza that is not after today.
        Assert.Equal("O|Anna|0", Valore("select concat(tipo, '|', nome, '|', Scadenza > curdate()) from operatori where username = 'tabelle_nuovo'"))
        ' The new username appears in column 1 of the grid.
        Assert.Contains("tabelle_nuovo", Colonna(f, "GridOperatori", 1))
    End Sub

    <Fact>
    Public Sub DestinazioniDelClienteApplicateAlDocumento()
        Sql("delete from destinazioni where nominativo like '% Tabelle%'")
        ApriProgramma()
        Dim cli = Nuovo("clienti", "RagSoc", "codcli", "Cliente Tabelle")
        Dim altro = Nuovo("clienti", "RagSoc", "codcli", "Cliente Altro Tabelle")
        Sql("insert into destinazioni (codcli, nominativo) values (@p0, 'Destinazione Altrui Tabelle')", altro)
        'The open document of the client, as frmOrdine's save reads it.
        Dim doc As New Form, docCli As New TextBox With {.Name = "txtIDCli", .Text = cli}, docDest As New TextBox With {.Name = "txtIDDest"}
        ' A form with boxes named txtIDCli, holding the client's key, and txtIDDest is shown so it
        ' is open when cmdApplica runs.
        doc.Controls.AddRange({docCli, docDest})
        doc.Show()

        Dim f As New MelneNix.frmDestinazioni
        f.Show()
        ' Only this client's destinations are loaded, and cmdApplica is enabled by hand.
        f.CaricaElencoDestinazioni(cli)
        f.cmdApplica.Enabled = True
        f.cmdNuovo.PerformClick()
        f.txtNominativo.Text = "Magazzino Tabelle"
        f.txtCitta.Text = "Asti"
        Assert.StartsWith("OK - ", Clic(f, "cmdSalva").Single())
        ' The other client's destination is not in the list.
        Assert.Equal({"Magazzino Tabelle"}, Colonna(f, "GridDestinazioni", 1))
        ApriRiga(f, "GridDestinazioni", "Magazzino Tabelle")
        f.cmdApplica.PerformClick()
        ' The client has one destination, so the select gives one row. cmdApplica must put its
        ' idriga into txtIDDest.
        Assert.Equal(Valore("select concat(idriga, '|', ccitta) from destinazioni where codcli = @p0", cli), docDest.Text & "|Asti")
    End Sub

    <Fact>
    Public Sub PrezziNettiDelClienteERigaDOrdine()
        Sql("delete from listinoprezzinetti where codart like 'NETTO-%'")
        Sql("delete from dettordini where codart like 'NETTO-%'")
        Dim man = Nuovo("mandanti", "RagSoc", "codman", "Mandante Prezzi Netti")
        Dim cli = Nuovo("clienti", "RagSoc", "codcli", "Cliente Prezzi Netti")
        Sql("delete from mand_cli where codman = @p0", man)
        Sql("insert into mand_cli (codman, codcli) values (@p0, @p1)", man, cli)
        Sql("insert into listinoprezzinetti (idman, codart, prezzo) values (@p0, 'NETTO-TUTTI', 1)", man)
        Dim main As MelneNix.frmMain = Nothing
        ' The main form is assigned inside Messaggi, so messages raised while opening are
        ' captured.
        Messaggi(Sub() main = ApriProgramma())
        main.ListiniPrezziNettiToolStripMenuItem.PerformClick()
        ' Exactly one frmPrezziN must be among the MDI children.
        Dim f = main.MdiChildren.OfType(Of MelneNix.frmPrezziN).Single()
        Scegli(f.cbMandante, "Mandante Prezzi Netti")
        Scegli(f.cbCliente, "Cliente Prezzi Netti")
        f.cmdNuovo.PerformClick()
        f.txtCodArt.Text = "NETTO-A"
        f.txtDescrizione.Text = "Vite netta"
        f.txtPrezzo.Text = "12,5"
        'Conf. and % IVA left empty keep the columns' defaults.
        Assert.StartsWith("OK - ", Clic(f, "cmdSalva").Single())
        ' The empty Conf. and % IVA boxes leave confezione 1 and perciva 22.
        Assert.Equal("12.5|1|22", Valore("select concat(prezzo, '|', confezione, '|', perciva) from listinoprezzinetti where codart = 'NETTO-A' and idman = @p0 and idcli = @p1", man, cli))
        'The client's net prices: the price for all clients is not among them.
        f.cmdCerca.PerformClick()
        ' NETTO-TUTTI has no client set, so Cerca lists only NETTO-A.
        Assert.Equal({"NETTO-A"}, Colonna(f, "DettStorico", 3))

        'An order line from the net price: the article's code and Enter, the quantity, Inserisci.
        Messaggi(Sub() main.OrdiniToolStripMenuItem1.PerformClick())
        ' Enter on the code loads the article's net price, and 3 pieces are then inserted.
        Dim o = MelneNix.Module1.FormOrdine
        Messaggi(Sub()
                     o.Button6.PerformClick()
                     o.cbMandante.SelectedValue = CStr(man)
                     o.EasycbCliente.SelectedValue = CStr(cli)
                     o.txtCodArticolo.Text = "NETTO-A"
                     GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(o.txtCodArticolo, {New KeyPressEventArgs(Chr(13))})
                     o.txtQnt.Text = "3"
                     o.cmdIns.PerformClick()
                 End Sub)
        Dim r = o.DettOrdine.Rows(0)
        ' Columns 1, 5, 6, 7, 11 and 12 hold the code, pack 1, quantity 3, pieces 3, net 12,50 and
        ' total 37,50, which is 3 × 12,50.
        Assert.Equal({"NETTO-A", "1", "3", "3", "12,50", "37,50"}, {1, 5, 6, 7, 11, 12}.Select(Function(c) CStr(r.Cells(c).Value)).ToArray())
        Assert.Equal("1|3|3|12.5|22", Valore("select concat(Conf, '|', Qnt, '|', Nr, '|', PrzNetto, '|', PercIva) from dettordini where codart = 'NETTO-A'"))
    End Sub

    <Fact>
    Public Sub PrezziPerQuantitaDellArticolo()
        Sql("delete from pezzature where codicearticolo like 'TAB2-%'")
        ApriProgramma()
        Dim man = Nuovo("mandanti", "RagSoc", "codman", "Mandante Tabelle")
        ' A TAB2-B price of the same principal that the TAB2-A list must not show.
        Sql("insert into pezzature (idman, codicearticolo, numlis, qnt, prezzo) values (@p0, 'TAB2-B', 1, 5, 1)", man)
        'As the order's Prezzi button opens it.
        Dim f As New MelneNix.frmPrezzi
        f.Show()
        ' The list is loaded for TAB2-A and the principal, and the new row goes to that article.
        f.CaricaListaPrezziArticolo("TAB2-A", man)
        f.cmdNuovo.PerformClick()
        f.txtNumLis.Text = "2"
        f.txtQnt.Text = "100"
        f.txtPrezzo.Text = "9,5"
        f.txtSc1.Text = "10"
        Assert.StartsWith("OK - ", Clic(f, "cmdSalva").Single())
        ' The price is stored as 9.5 and discount 1 as 10.
        Assert.Equal("2|100|9.5|10", Valore("select concat(numlis, '|', qnt, '|', prezzo, '|', sc1) from pezzature where codicearticolo = 'TAB2-A' and idman = @p0", man))
        Assert.Equal({"TAB2-A"}, Colonna(f, "DettStorico", 3))
        ' The price grid has 13 columns.
        Assert.Equal(13, f.DettStorico.Columns.Count)
    End Sub

End Class
