Imports System.Reflection

''' <summary>Accounting: the ledger (frmPartite), collections (frmIncassi), commissions of a document
''' (frmProvvigioniFat). Forms are opened from frmMain's menu; test rows are named "... Contabilità", documents "CON-...".</summary>
Public Class ContabilitaTests
    Implements IDisposable

    ''' <summary>
    ''' Shared so the master rows are created once per run: xUnit builds a new instance for each
    ''' test, and only the first constructor finds CodMan still zero.
    ''' </summary>
    Private Shared CodMan, CodCli, CodAge As Integer
    ''' <summary>
    ''' A fixed payment code, deleted and inserted again under this key, so tests can compare
    ''' txtIDPag and partite.codpag directly with it.
    ''' </summary>
    Private Const CodPag As Integer = 9910

    ''' <summary>
    ''' Runs before every test. It first removes the ledger items and collections that earlier tests
    ''' left, then creates the principal, client, agent, payment and their link the first time it
    ''' runs.
    ''' </summary>
    Public Sub New()
        ' Every ledger item the tests write has a number beginning with CON-, so this pattern
        ' clears them without touching other rows.
        Sql("delete from partite where numfat like 'CON-%'")
        ' The child tables come before incassi. Their deletes find their rows through the test
        ' client's collection headers, and would match nothing once those headers were gone.
        For Each t In {"dettincassia where numinc", "dettincassip where numinc", "assegni where numincasso", "incassi where numinc"}
            ' Each string in the list carries its own key column (numinc or numincasso), so one
            ' subquery serves all four. The derived table x gathers the numbers first, so the last
            ' pass can delete from incassi while reading it.
            Sql("delete from " & t & " in (select numinc from (select numinc from incassi where codcli in (select codcli from clienti where RagSoc like '% Contabilità')) x)")
        Next
        ' CodMan stays zero only until the first constructor of the run has read it back.
        If CodMan = 0 Then
            ' Leftovers from an earlier run are removed by name, so the selects by RagSoc below
            ' each find exactly one row.
            Sql("delete from mandanti where RagSoc like '% Contabilità'")
            Sql("delete from clienti where RagSoc like '% Contabilità'")
            Sql("delete from agenti where RagSoc like '% Contabilità'")
            Sql("delete from tabpagamenti where codpag = @p0", CodPag)
            Sql("insert into mandanti (RagSoc, indiri, codcap, ccitta, provin) values ('Mandante Contabilità', 'Via Roma 1', '20100', 'Milano', 'MI')")
            Sql("insert into clienti (RagSoc) values ('Cliente Contabilità')")
            Sql("insert into agenti (RagSoc) values ('Agente Contabilità')")
            Sql("insert into tabpagamenti (codpag, despag) values (@p0, 'Rimessa diretta Contabilità')", CodPag)
            ' The codes are read back by name because the inserts let the database assign them.
            CodMan = CInt(Valore("select codman from mandanti where RagSoc='Mandante Contabilità'"))
            CodCli = CInt(Valore("select codcli from clienti where RagSoc='Cliente Contabilità'"))
            CodAge = CInt(Valore("select codage from agenti where RagSoc='Agente Contabilità'"))
            ' The client's card at the principal. Choosing this client in frmPartite and
            ' frmIncassi is expected to fill agent and payment from it. Its ditcod C77 comes back
            ' as "Cod. C77" in the remittance letter.
            Sql("delete from mand_cli where codman=@p0", CodMan)
            Sql("insert into mand_cli (codman, codcli, CodAge, pagam, ditcod) values (@p0, @p1, @p2, @p3, 'C77')", CodMan, CodCli, CodAge, CodPag)
        End If
    End Sub

    ''' <summary>
    ''' Every frmIncassi a test opened, kept so Dispose can reach them after their windows are
    ''' closed.
    ''' </summary>
    Private Incassi As New List(Of MelneNix.frmIncassi)

    Public Sub Dispose() Implements IDisposable.Dispose
        'A closed frmIncassi stays bound to TabellaClienti: keep its client handler quiet when the next start reloads it.
        For Each f In Incassi
            f.txtIDCli.Tag = ""
        Next
        ' Apri's Single() fails when two forms of one type are MDI children, so every test must
        ' end with its windows gone.
        ChiudiTutto()
    End Sub

    'From its entry in the main window's menu (the messages on opening are answered).
    Private Function Apri(Of T As Form)(voce As Func(Of MelneNix.frmMain, ToolStripMenuItem)) As T
        Dim main = ApriProgramma()
        ' The click runs inside Messaggi, so the message boxes raised while the form loads are
        ' answered instead of blocking the test.
        Messaggi(Sub() voce(main).PerformClick())
        Return main.MdiChildren.OfType(Of T)().Single()
    End Function

    ''' <summary>
    ''' Raises an event the way the user would, by calling the control's protected On&lt;name&gt;
    ''' method through reflection. WinForms exposes those methods only to subclasses. The
    ''' one-parameter filter picks the overload that takes the event args. For example,
    ''' "DoubleClick" calls OnDoubleClick(e), which runs the form's DoubleClick handlers.
    ''' </summary>
    Private Shared Sub Evento(c As Control, nome As String, e As EventArgs)
        Dim m = c.GetType().GetMethods(BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).
            First(Function(x) x.Name = "On" & nome AndAlso x.GetParameters().Length = 1)
        m.Invoke(c, {e})
    End Sub

    Private Shared Sub Seleziona(g As DataGridView, r As DataGridViewRow, col As Integer)
        ' Setting CurrentCell moves CurrentRow, which the forms' handlers read. The column must be
        ' visible, or WinForms throws.
        g.CurrentCell = r.Cells(col)
        ' Clearing first leaves the target as the only row in SelectedRows.
        g.ClearSelection()
        r.Selected = True
    End Sub

    Private Shared Function Riga(g As DataGridView, col As Integer, testo As String) As DataGridViewRow
        ' Returns the first row whose cell in col, as text, equals testo. A blank cell gives ""
        ' through CStr(Nothing). If no row matches, First throws.
        Return g.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells(col).Value) = testo)
    End Function

    ''' <summary>The ledger from the menu, searched on the class's principal, with item id opened by double-click.</summary>
    Private Function ApriPartita(id As Integer) As MelneNix.frmPartite
        ' Searches the test principal's items, selects the row whose column 0 holds the given
        ' idriga, and double-clicks it, so the item is loaded into the edit fields.
        Dim f = Apri(Of MelneNix.frmPartite)(Function(m) m.PartitarioToolStripMenuItem)
        f.cbMan.SelectedValue = CStr(CodMan)
        f.cmdCerca.PerformClick()
        Seleziona(f.GridPartite, Riga(f.GridPartite, 0, CStr(id)), 3)
        Messaggi(Sub() Evento(f.GridPartite, "DoubleClick", EventArgs.Empty))
        Return f
    End Function

    Private Shared Function Partita(numfat As String, importo As Double, Optional attivo As String = "P", Optional tipodoc As String = "FA") As Integer
        ' Writes the item straight to the table with fixed dates and year. attivo defaults to P,
        ' which the searches count under ENTRATE. The description is built as tipodoc & ". n. " &
        ' numfat, for example "NC. n. CON-B".
        Sql("insert into partite (numfat, codman, codcli, codage, codpag, tipodoc, anno, datafat, datasca, attivo, descrizione, importo) " &
            "values (@p0, @p1, @p2, @p3, @p4, @p5, 2025, '2025-03-15', '2025-04-30', @p6, @p7, @p8)",
            numfat, CodMan, CodCli, CodAge, CodPag, tipodoc, attivo, tipodoc & ". n. " & numfat, importo)
        ' max(idriga) returns the row just written even if other rows share the same document
        ' number.
        Return CInt(Valore("select max(idriga) from partite where numfat=@p0", numfat))
    End Function

    '--- Ledger

    <Fact>
    Public Sub PartitarioNuovaSalvaCercaApriModificaElimina()
        Dim f = Apri(Of MelneNix.frmPartite)(Function(m) m.PartitarioToolStripMenuItem)
        f.cmdNuovaP.PerformClick()
        ' Saving without a principal is refused with that one message.
        Assert.Equal({"Specificare la mandante."}, Messaggi(Sub() f.cmdSalva.PerformClick()))

        f.cbMandante.SelectedValue = CStr(CodMan)
        f.cbCliente.SelectedValue = CStr(CodCli)
        'Agent and payment come from the client's card at the principal.
        Assert.Equal(CStr(CodAge), f.txtIDAge.Text)
        Assert.Equal(CStr(CodPag), f.txtIDPag.Text)
        ' Index 0 is the FA document type, as the description asserted below shows; choosing it
        ' sets the movement to P.
        f.cbTipoDoc.SelectedIndex = 0
        Assert.Equal("P - PASSIVO", f.cbTipoMov.Text)
        f.txtNumDoc.Text = "CON-1"
        f.txtDataDoc.Value = New Date(2025, 3, 15)
        f.txtDataRata.Value = New Date(2025, 4, 30)
        'Leaving the date writes the description and the year.
        Assert.Empty(Messaggi(Sub() Evento(f.txtDataDoc, "LostFocus", EventArgs.Empty)))
        Assert.Equal("FA. n. CON-1 del 15/03/2025", f.txtDescMov.Text)
        ' Typed with a decimal comma; the stored 100.0 shows the form reads the Italian separator.
        f.txtImpMov.Text = "100,00"
        Assert.Equal({"OK - Partita salvata con successo."}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        Dim id = CInt(Valore("select idriga from partite where numfat='CON-1'"))
        Assert.Equal("P", Valore("select attivo from partite where idriga=@p0", id))
        Assert.Equal(CodPag, CInt(Valore("select codpag from partite where idriga=@p0", id)))
        Assert.Equal(100.0, CDbl(Valore("select importo from partite where idriga=@p0", id)))

        'Search by principal: client header, the item, client total, grand total.
        f.cmdAnnulla.PerformClick()
        f.cbMan.SelectedValue = CStr(CodMan)
        f.cmdCerca.PerformClick()
        ' Each grid row is flattened to columns 2, 3 and 6 joined with "|". Empty cells give empty
        ' text.
        Dim celle = f.GridPartite.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(2).Value) & "|" & CStr(r.Cells(3).Value) & "|" & CStr(r.Cells(6).Value)).ToList()
        Assert.Equal({"Cliente:|Cliente Contabilità|", "30/04/2025|FA. n. CON-1 del 15/03/2025|100,00", "|TOTALE CLIENTE|100,00", "|TOTALE GENERALE |100,00"}, celle)
        Assert.Equal("ENTRATE 100,00", f.Label24.Text)
        Assert.Equal("1", f.NB.Text)

        'Open it, change it: the same row is updated.
        Seleziona(f.GridPartite, Riga(f.GridPartite, 0, CStr(id)), 3)
        Messaggi(Sub() Evento(f.GridPartite, "DoubleClick", EventArgs.Empty))
        Assert.Equal(CStr(id), f.txtIDP.Text)
        Assert.Equal("CON-1", f.txtNumDoc.Text)
        ' The fields are opened for editing by cmdModifica before Salva is asserted enabled.
        f.cmdModifica.PerformClick()
        Assert.True(f.cmdSalva.Enabled)
        f.txtImpMov.Text = "120,00"
        Messaggi(Sub() f.cmdSalva.PerformClick())
        Assert.Equal(120.0, CDbl(Valore("select importo from partite where idriga=@p0", id)))
        ' A count of 1 shows the save updated the row instead of inserting another.
        Assert.Equal(1L, CLng(Valore("select count(*) from partite where numfat='CON-1'")))

        'Another item, settled by hand after its collection was deleted (numinc emptied), stays settled.
        Dim altra = Partita("CON-2", 50)
        ' A settled item with an empty numinc. Deleting CON-1 must not reopen items whose
        ' collection number is empty.
        Sql("update partite set pagato='S', numinc='' where idriga=@p0", altra)
        Assert.Equal({"Sei Sicuro di cancellare la riga selezionata ?", "OK - Riga del partitario cancellata."},
                     Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes))
        Assert.Equal(0L, CLng(Valore("select count(*) from partite where numfat='CON-1'")))
        Assert.Equal("S", Valore("select pagato from partite where idriga=@p0", altra))
    End Sub

    <Fact>
    Public Sub PartitarioFiltriApertiChiusiEPerDitta()
        ' CON-A is 200 in (P) and open, CON-B is 50 out (A, a credit note) and open, and CON-C is
        ' 70 in but closed below.
        Partita("CON-A", 200)
        Partita("CON-B", 50, "A", "NC")
        Dim chiusa = Partita("CON-C", 70)
        Sql("update partite set pagato='S' where idriga=@p0", chiusa)
        Dim f = Apri(Of MelneNix.frmPartite)(Function(m) m.PartitarioToolStripMenuItem)
        f.cbMan.SelectedValue = CStr(CodMan)
        f.cmdCerca.PerformClick()
        'Open items only (the default): 200 in, 50 out.
        Assert.Equal("SALDO 150,00", f.Label26.Text)
        Assert.Equal("2", f.NB.Text)
        ' Closed items only: CON-C alone, so ENTRATE is 70.
        f.chkAperte.Checked = False
        f.chkChiuse.Checked = True
        f.cmdCerca.PerformClick()
        Assert.Equal("ENTRATE 70,00", f.Label24.Text)
        'By principal, with a document number.
        f.chkAperte.Checked = True
        ' Grouping by principal puts a "Mandante:" header row first. The number filter keeps only
        ' CON-B, whose 50 sits in column 5, the out column, while P amounts show in column 6.
        f.RadioPerDitta.Checked = True
        f.txtNumDocRic.Text = "CON-B"
        f.cmdCerca.PerformClick()
        Assert.Equal("Mandante:", f.GridPartite.Rows(0).Cells(2).Value)
        Assert.Equal("Mandante Contabilità", f.GridPartite.Rows(0).Cells(3).Value)
        Assert.Equal("50,00", f.GridPartite.Rows(1).Cells(5).Value)
        Assert.Equal("USCITE 50,00", f.Label25.Text)
    End Sub

    <Fact>
    Public Sub PartitarioPagamentoScelto()
        Dim f = Apri(Of MelneNix.frmPartite)(Function(m) m.PartitarioToolStripMenuItem)
        f.cmdNuovaP.PerformClick()
        ' Picking a payment directly fills both its code and its description.
        f.cbPagamento.SelectedValue = CStr(CodPag)
        Assert.Equal(CStr(CodPag), f.txtIDPag.Text)
        Assert.Equal("Rimessa diretta Contabilità", f.txtPagamento.Text)
    End Sub

    <Fact>
    Public Sub PartitarioDataPrimaDellaMandante()
        Dim f = Apri(Of MelneNix.frmPartite)(Function(m) m.PartitarioToolStripMenuItem)
        f.cmdNuovaP.PerformClick()
        ' No principal is chosen in this test; the description and the year must still come from
        ' the document date.
        f.cbTipoDoc.SelectedIndex = 0
        f.txtNumDoc.Text = "CON-D"
        f.txtDataDoc.Value = New Date(2025, 3, 15)
        'Leaving the date before the principal is chosen writes the description and the year.
        Assert.Empty(Messaggi(Sub() Evento(f.txtDataDoc, "LostFocus", EventArgs.Empty)))
        Assert.Equal("FA. n. CON-D del 15/03/2025", f.txtDescMov.Text)
        Assert.Equal("2025", f.txtAnnoDoc.Text)
    End Sub

    <Fact>
    Public Sub PartitarioEliminaRigaDiUnIncasso()
        'Collection 9903 of 2025 paid CON-Y2 (its own row CON-Y3); collection 9903 of 2024 paid CON-Y1.
        Dim vecchia = Partita("CON-Y1", 40)
        Dim pagata = Partita("CON-Y2", 30)
        Dim propria = Partita("CON-Y3", 30, "A")
        Sql("update partite set pagato='S', numinc='9903', datainc='2024-05-10' where idriga=@p0", vecchia)
        Sql("update partite set pagato='S', numinc='9903', datainc='2025-03-20' where idriga in (@p0, @p1)", pagata, propria)
        Dim f = Apri(Of MelneNix.frmPartite)(Function(m) m.PartitarioToolStripMenuItem)
        f.cbMan.SelectedValue = CStr(CodMan)
        ' propria is settled, so only closed items are listed.
        f.chkAperte.Checked = False
        f.chkChiuse.Checked = True
        f.cmdCerca.PerformClick()
        Seleziona(f.GridPartite, Riga(f.GridPartite, 0, CStr(propria)), 3)
        Messaggi(Sub() Evento(f.GridPartite, "DoubleClick", EventArgs.Empty))
        Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes)
        'The item of that collection is open again; the other year's stays paid.
        Assert.Equal(0L, CLng(Valore("select count(*) from partite where idriga=@p0", propria)))
        ' Deleting the collection's row reopens the items with the same number and year only;
        ' vecchia's date falls in another year, so it stays S.
        Assert.Equal("N", Valore("select pagato from partite where idriga=@p0", pagata))
        Assert.Equal("S", Valore("select pagato from partite where idriga=@p0", vecchia))
    End Sub

    <Fact>
    Public Sub PartitarioChiudiNonLasciaEliminareLaPartitaAperta()
        Dim x = Partita("CON-E1", 10)
        Dim y = Partita("CON-E2", 20)
        ' x is loaded into the edit fields, which enables Elimina.
        Dim f = ApriPartita(x)
        Assert.True(f.cmdElimina.Enabled)
        'Back to the list: the total row cannot be opened, another row is only selected; neither lets CON-E1 be deleted.
        f.Button9.PerformClick()
        ' The total row is found by its text in column 3, including the trailing space the grid
        ' shows.
        Seleziona(f.GridPartite, Riga(f.GridPartite, 3, "TOTALE GENERALE "), 3)
        Assert.Equal({"Selezionare la riga !"}, Messaggi(Sub() Evento(f.GridPartite, "DoubleClick", EventArgs.Empty)))
        Seleziona(f.GridPartite, Riga(f.GridPartite, 0, CStr(y)), 3)
        ' Only selecting y, without double-clicking, disables Elimina and Modifica.
        Assert.False(f.cmdElimina.Enabled)
        Assert.False(f.cmdModifica.Enabled)
        Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes)
        ' x is still there after the click answered Yes.
        Assert.Equal(1L, CLng(Valore("select count(*) from partite where idriga=@p0", x)))
    End Sub

    '--- Commissions of a document, from the ledger

    <Fact>
    Public Sub ProvvigioniDelDocumentoNelPartitario()
        ' A 1000 item, so the percentages below give round amounts.
        Dim id = Partita("CON-P", 1000)
        Dim f = ApriPartita(id)
        'The document's instalments, then its commissions.
        Assert.Empty(Messaggi(Sub() f.Button3.PerformClick()))
        Assert.Equal("1", f.txtNumR.Text)
        Assert.Empty(Messaggi(Sub() f.cmdPrrovvigioni.PerformClick()))
        ' The commissions window is looked up among all open forms rather than among the MDI
        ' children.
        Dim p = Application.OpenForms.OfType(Of MelneNix.frmProvvigioniFat)().Single()
        Assert.Equal("CON-P", p.NumFat.Text)
        Assert.False(p.cmdApplicaP.Enabled)
        p.txtPercAz.Text = "10"
        p.txtPercAg.Text = "5"
        ' Leaving the principal's percentage computes both shares of the 1000: 10% gives 100 and
        ' 5% gives 50.
        Evento(p.txtPercAz, "LostFocus", EventArgs.Empty)
        Assert.Equal("100,00", p.txtImportoAz.Text)
        Assert.Equal("50,00", p.txtImportoAg.Text)
        'Amount back to percentage.
        p.txtImportoAg.Text = "30"
        ' And back again: 30 of 1000 is 3%.
        Evento(p.txtImportoAg, "LostFocus", EventArgs.Empty)
        Assert.Equal("3", p.txtPercAg.Text)
        ' Spreads the commissions over the instalments; the first instalment gets the item's due
        ' date.
        Assert.Empty(Messaggi(Sub() p.Button1.PerformClick()))
        Assert.Equal("30/04/2025", p.ListaProv.Rows(0).Cells(1).Value)
        Assert.Equal({"OK partitario provvigionale aggiornato."}, Messaggi(Sub() p.cmdSalvaRateProvv.PerformClick()))
        ' The save writes each share onto the ledger item: 100 for the principal and 30 for the
        ' agent.
        Assert.Equal(100.0, CDbl(Valore("select impprovaz from partite where idriga=@p0", id)))
        Assert.Equal(30.0, CDbl(Valore("select impprovag from partite where idriga=@p0", id)))
    End Sub

    '--- Collections

    Private Function NuovoIncasso(importo As String, Optional voce As Func(Of MelneNix.frmMain, ToolStripMenuItem) = Nothing) As MelneNix.frmIncassi
        ' Starts a new collection for the test client and adds one cash line of the given amount.
        ' Its GridPartite then lists the client's open items. When no voce is given, the
        ' collections menu item is used.
        Dim f = Apri(Of MelneNix.frmIncassi)(If(voce, Function(m As MelneNix.frmMain) m.IncassiToolStripMenuItem))
        Incassi.Add(f)
        f.cmdNuovo.PerformClick()
        f.cbMandante.SelectedValue = CStr(CodMan)
        ' Choosing the client runs inside Messaggi because it may show messages.
        Messaggi(Sub() f.cbCliente.SelectedValue = CStr(CodCli))
        Assert.Equal(CStr(CodAge), f.txtIDAge.Text)
        ' Adding a title line before choosing its type is refused.
        Assert.Equal({"Selezionare il tipo di titolo"}, Messaggi(Sub() f.cmdIns.PerformClick()))
        ' Index 1 with the description Contanti is saved as a line with tipomo C, as the
        ' assertions in IncassoNuovoSalvaApriElimina check.
        f.cbTipoT.SelectedIndex = 1
        f.txtDescrizioneT.Text = "Contanti"
        f.txtImportoT.Text = importo
        f.cmdIns.PerformClick()
        Return f
    End Function

    Private Shared Sub Spunta(f As MelneNix.frmIncassi, numfat As String)
        ' Finds the item by its document number in column 2 and makes column 12, the tick column,
        ' the current cell.
        Seleziona(f.GridPartite, Riga(f.GridPartite, 2, numfat), 12)
        ' The args carry column 12 and the current row's index, which the handler reads to know
        ' what was clicked.
        Messaggi(Sub() Evento(f.GridPartite, "CellContentClick", New DataGridViewCellEventArgs(12, f.GridPartite.CurrentRow.Index)))
    End Sub

    <Fact>
    Public Sub IncassoNuovoSalvaApriElimina()
        Dim doc = Partita("CON-I1", 100)
        Dim f = NuovoIncasso("100,00")
        Assert.Equal("100,00", f.lblTotaleIncasso.Text)
        ' Column 6 shows what is still open on the item.
        Assert.Equal("100,00", Riga(f.GridPartite, 2, "CON-I1").Cells(6).Value)
        Spunta(f, "CON-I1")
        Assert.Equal("S", Riga(f.GridPartite, 2, "CON-I1").Cells(7).Value)
        ' Ticking sets column 7 to S, for fully settled, and the amount left to allocate drops to
        ' 100 − 100 = 0.
        Assert.Equal("0,00", f.lblImportoAggiornato.Text)
        'All of it allocated: unticking gives the amount back, ticking again takes it.
        Spunta(f, "CON-I1")
        Assert.Equal("", Riga(f.GridPartite, 2, "CON-I1").Cells(7).Value)
        Assert.Equal("100,00", f.lblImportoAggiornato.Text)
        Spunta(f, "CON-I1")
        Assert.Equal("S", Riga(f.GridPartite, 2, "CON-I1").Cells(7).Value)
        Assert.Equal("0,00", f.lblImportoAggiornato.Text)
        ' Confirms the allocation before the collection is saved.
        f.cmdOK.PerformClick()
        Assert.Contains("OK - Incasso salvato.", Messaggi(Sub() f.cmdSalvaIncasso.PerformClick()))

        ' The test client has only this collection, since the constructor removed the others.
        Dim num = Valore("select numinc from incassi where codcli=@p0", CodCli)
        Assert.Equal(100.0, CDbl(Valore("select totinc from incassi where numinc=@p0", num)))
        Assert.Equal(100.0, CDbl(Valore("select valor from dettincassia where numinc=@p0 and tipomo='C'", num)))
        Assert.Equal("S", Valore("select sa from dettincassip where numinc=@p0 and numfa='CON-I1'", num))
        Assert.Equal("S", Valore("select pagato from partite where idriga=@p0", doc))
        ' The save also wrote an A ledger row of 100, the collection's own, linked from the detail
        ' line through idrigapartita.
        Dim pag = CInt(Valore("select idrigapartita from dettincassip where numinc=@p0", num))
        Assert.Equal("A", Valore("select attivo from partite where idriga=@p0", pag))
        Assert.Equal(100.0, CDbl(Valore("select importo from partite where idriga=@p0", pag)))

        'The list shows it; open it.
        Dim r = Riga(f.GridIncassi, 1, CStr(num))
        Seleziona(f.GridIncassi, r, 1)
        Evento(f.GridIncassi, "DoubleClick", EventArgs.Empty)
        Assert.Equal("Contanti", f.DettIncasso.Rows(0).Cells(2).Value)
        ' Column 13 of the reopened items carries the id of the ledger row written at save.
        Assert.Equal(CStr(pag), f.GridPartite.Rows(0).Cells(13).Value)
        Assert.Equal("100,00", f.lblTotaleIncasso.Text)

        'A collection of the year before with the same number, its cheque and the item it paid; a cheque of this one
        'entered in the cheque list.
        Dim anno = CInt(Valore("select annoinc from incassi where numinc=@p0", num))
        Dim dataVecchia = (anno - 1) & "-05-10"
        Sql("insert into incassi (numinc, annoinc, codcli, datainc, totinc) values (@p0, @p1, @p2, @p3, 30)", num, anno - 1, CodCli, dataVecchia)
        Sql("insert into dettincassia (numinc, annoinc, tipomo, numas, valor, numass) values (@p0, @p1, 'A', 'Assegno n. 77', 30, '77')", num, anno - 1)
        Sql("insert into assegni (numincasso, numass, importo) values (@p0, '77', 30)", num)
        Dim vecchia = Partita("CON-I0", 30)
        Sql("update partite set pagato='S', numinc=@p0, datainc=@p1 where idriga=@p2", num, dataVecchia, vecchia)
        ' assegni has no year column, so cheque 88 of this collection differs from 77 only by
        ' number and amount.
        Sql("insert into assegni (numincasso, numass, importo) values (@p0, '88', 100)", num)

        'Delete it: lines, items, its ledger row, its cheque go, the document is open again; the other year's stay.
        Seleziona(f.GridIncassi, Riga(f.GridIncassi, 1, CStr(num)), 1)
        ' The same number appears twice in the list now; Riga takes the first match.
        Assert.Contains("OK - Incasso cancellato.", Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes))
        Assert.Equal(0L, CLng(Valore("select count(*) from incassi where numinc=@p0 and annoinc=@p1", num, anno)))
        Assert.Equal(0L, CLng(Valore("select count(*) from dettincassia where numinc=@p0 and annoinc=@p1", num, anno)))
        Assert.Equal(0L, CLng(Valore("select count(*) from partite where idriga=@p0", pag)))
        Assert.Equal("N", Valore("select pagato from partite where idriga=@p0", doc))
        ' & "" turns a null group_concat into empty text; only cheque 77 may remain.
        Assert.Equal("77", Valore("select group_concat(numass) from assegni where numincasso=@p0", num) & "")
        Assert.Equal("S", Valore("select pagato from partite where idriga=@p0", vecchia))
        ' The earlier year's header survives, so one row with this number is left.
        Assert.Equal(1L, CLng(Valore("select count(*) from incassi where numinc=@p0", num)))
    End Sub

    <Fact>
    Public Sub IncassoSelezionaTutteEPoiNessuna()
        Partita("CON-I4", 100)
        Dim f = NuovoIncasso("100,00")
        Seleziona(f.GridPartite, Riga(f.GridPartite, 2, "CON-I4"), 12)
        ' Select-all ticks every listed item and uses up the whole payment.
        f.CheckBox1.Checked = True
        Assert.Equal("S", Riga(f.GridPartite, 2, "CON-I4").Cells(7).Value)
        Assert.Equal("0,00", f.lblImportoAggiornato.Text)
        'Clearing all gives the whole payment back: one item can then be ticked.
        f.CheckBox1.Checked = False
        Assert.Equal("100,00", f.lblImportoAggiornato.Text)
        Spunta(f, "CON-I4")
        Assert.Equal("S", Riga(f.GridPartite, 2, "CON-I4").Cells(7).Value)
        Assert.Equal("0,00", f.lblImportoAggiornato.Text)
        'With that item ticked, select all ticks all; confirmed, the list reloaded by Partite comes back with none ticked.
        f.CheckBox1.Checked = True
        Assert.Equal("S", Riga(f.GridPartite, 2, "CON-I4").Cells(7).Value)
        f.cmdOK.PerformClick()
        ' cmdPartite reloads the items, and the reloaded list starts with select-all off and no
        ' ticks.
        f.cmdPartite.PerformClick()
        Assert.False(f.CheckBox1.Checked)
        Assert.Equal("", Riga(f.GridPartite, 2, "CON-I4").Cells(7).Value)
    End Sub

    <Fact>
    Public Sub IncassoSenzaMandanteSiApre()
        'A collection on record without a principal opens with its lines.
        Sql("insert into incassi (numinc, annoinc, codcli, datainc, totinc) values (9901, 2025, @p0, '2025-03-20', 25)", CodCli)
        Sql("insert into dettincassia (numinc, annoinc, tipomo, numas, valor) values (9901, 2025, 'C', 'Contanti', 25)")
        Dim f = Apri(Of MelneNix.frmIncassi)(Function(m) m.IncassiToolStripMenuItem)
        Incassi.Add(f)
        ' Lists the collections, so 9901 can be found in column 1.
        f.cmdCerca.PerformClick()
        Seleziona(f.GridIncassi, Riga(f.GridIncassi, 1, "9901"), 1)
        Evento(f.GridIncassi, "DoubleClick", EventArgs.Empty)
        Assert.Equal("Contanti", f.DettIncasso.Rows(0).Cells(2).Value)
        Assert.Equal("25,00", f.lblTotaleIncasso.Text)
    End Sub

    <Fact>
    Public Sub IncassoParzialeLasciaApertoIlResiduo()
        Dim doc = Partita("CON-I2", 100)
        Dim f = NuovoIncasso("60,00")
        ' A payment of 60 against an open 100 marks the item A, partly paid, rather than S.
        Spunta(f, "CON-I2")
        Assert.Equal("A", Riga(f.GridPartite, 2, "CON-I2").Cells(7).Value)
        f.cmdOK.PerformClick()
        Messaggi(Sub() f.cmdSalvaIncasso.PerformClick())
        ' After saving, the document stays open, and the collection's A row records the 60 paid.
        Assert.Equal("N", Valore("select pagato from partite where idriga=@p0", doc))
        Assert.Equal(60.0, CDbl(Valore("select importo from partite where numfat='CON-I2' and attivo='A'")))
        'A further instalment of the document with no amount adds nothing.
        Sql("insert into partite (numfat, codman, codcli, codage, codpag, tipodoc, anno, datafat, datasca, attivo, descrizione) " &
            "values ('CON-I2', @p0, @p1, @p2, @p3, 'FA', 2025, '2025-03-15', '2025-05-31', 'P', 'FA. n. CON-I2')", CodMan, CodCli, CodAge, CodPag)
        'A new collection finds the 40 still open.
        f.cmdNuovo.PerformClick()
        f.cbMandante.SelectedValue = CStr(CodMan)
        Messaggi(Sub() f.cbCliente.SelectedValue = CStr(CodCli))
        Assert.Equal("40,00", Riga(f.GridPartite, 2, "CON-I2").Cells(6).Value)
    End Sub

    <Fact>
    Public Sub IncassoPercentualeVuotaLasciaLaQuota()
        Partita("CON-I3", 100)
        Dim f = NuovoIncasso("100,00")
        Spunta(f, "CON-I3")
        ' Pairs each percentage box with its share box, in order.
        Dim perc = {f.TextBox3, f.TextBox4, f.TextBox5}, quota = {f.txtImpAz, f.txtImpAg, f.txtImpSu}
        For i = 0 To 2
            'An emptied (or lone-comma) percentage leaves its share as it was; a percentage gives its share of the payment.
            quota(i).Text = "7,00"
            ' An empty box and a lone comma must both count as no percentage.
            For Each v In {"", ","}
                perc(i).Text = v
                Evento(perc(i), "LostFocus", EventArgs.Empty)
                Assert.Equal("7,00", quota(i).Text)
            Next
            ' 12,50% of the 100 payment gives 12,50.
            perc(i).Text = "12,50"
            Evento(perc(i), "LostFocus", EventArgs.Empty)
            Assert.Equal("12,50", quota(i).Text)
        Next
    End Sub

    <Fact>
    Public Sub IncassoRielaboraRigaSenzaPagato()
        'A collection on record: a down payment of 200 on CON-X, then two balance lines of CON-Y.
        Sql("insert into incassi (numinc, annoinc, codcli, codman, datainc, totinc) values (9904, 2025, @p0, @p1, '2025-03-20', 1000)", CodCli, CodMan)
        Sql("insert into dettincassip (numinc, annoinc, tipdo, numfa, datfa, valfa, sa) values " &
            "(9904, 2025, 'FA', 'CON-X', '2025-03-15', 200, 'A'), (9904, 2025, 'FA', 'CON-Y', '2025-03-15', 500, 'S'), (9904, 2025, 'FA', 'CON-Y', '2025-03-15', 300, 'S')")
        Dim f = Apri(Of MelneNix.frmIncassi)(Function(m) m.IncassiToolStripMenuItem)
        Incassi.Add(f)
        f.cmdCerca.PerformClick()
        Seleziona(f.GridIncassi, Riga(f.GridIncassi, 1, "9904"), 1)
        Evento(f.GridIncassi, "DoubleClick", EventArgs.Empty)
        ' Rebuilds the items grid from the collection's detail lines.
        f.cmdRielabora.PerformClick()
        'CON-Y's lines become one; nothing was paid on its first, so 300 stays (not 300 − CON-X's 200).
        Assert.Equal(2, f.GridPartite.RowCount)
        Assert.Equal(300.0, CDbl(Riga(f.GridPartite, 2, "CON-Y").Cells(6).Value))
    End Sub

    '--- Remittance letter to the principal, from Contabilità › Rimesse (the collections window)

    <Fact>
    Public Sub RimessaDiUnIncassoInExcel()
        'The shipped template, where the program looks for it.
        Dim dir = IO.Path.Combine(Application.StartupPath, "Report")
        IO.Directory.CreateDirectory(dir)
        ' CodeBase is a URI; LocalPath turns it into a file path.
        IO.File.Copy(IO.Path.Combine(IO.Path.GetDirectoryName(New Uri(GetType(ContabilitaTests).Assembly.CodeBase).LocalPath), "Report", "Incasso.xls"), IO.Path.Combine(dir, "Incasso.xls"), True)
        Partita("CON-R1", 80)
        ' The same window, opened from the Rimesse menu item.
        Dim f = NuovoIncasso("80,00", Function(m) m.RimesseToolStripMenuItem)
        Spunta(f, "CON-R1")
        f.cmdOK.PerformClick()
        Messaggi(Sub() f.cmdSalvaIncasso.PerformClick())
        ' Refreshes the list, so the collection just saved can be found in it.
        f.cmdCerca.PerformClick()
        Dim num = Valore("select numinc from incassi where codcli=@p0", CodCli)
        Seleziona(f.GridIncassi, Riga(f.GridIncassi, 1, CStr(num)), 1)
        Evento(f.GridIncassi, "DoubleClick", EventArgs.Empty)
        ' One second back allows for the file system's timestamp resolution; Single then expects
        ' exactly one letter written since.
        Dim prima = Now.AddSeconds(-1)
        f.cmdStampaRimessa2.PerformClick()
        'The letter, as the Excel stand-in hands it to the user.
        Dim file = IO.Directory.GetFiles(IO.Path.Combine(IO.Path.GetTempPath(), "MelneNix-Excel"), "Incasso-*.xlsx").Single(Function(x) IO.File.GetLastWriteTime(x) >= prima)
        ' Excel is reached late-bound through its interop type name, so the calls on xl and foglio
        ' are resolved at run time.
        Dim xl As Object = Activator.CreateInstance(Type.GetType("Microsoft.Office.Interop.Excel.Application, Microsoft.Office.Interop.Excel"))
        Dim foglio = xl.Workbooks.Open(file).ActiveSheet
        ' Rows 14 and 15 of column 7 hold the principal's name and address. Row 18 holds the
        ' opening line with the client and the ditcod from mand_cli, and row 25 of column 10 holds
        ' the amount paid.
        Assert.Equal("Mandante Contabilità", foglio.Cells(14, 7).Value)
        Assert.Equal("Via Roma 1", foglio.Cells(15, 7).Value)
        Assert.Equal("La presente per rimetterVi il pagamento del Cliente: Cliente Contabilità - Cod. C77", foglio.Cells(18, 1).Value)
        Assert.Equal("80,00", foglio.Cells(25, 10).Value)

        'The ledger's letter for an item opens the same template, under the agency's card.
        Sql("delete from agenzia where ragsoc='Agenzia Rossi'")
        Sql("insert into agenzia (ragsoc, descri, partiva, codfis, numrea) values ('Agenzia Rossi', 'Rappresentanze', '01234567890', 'RSSMRA70A01H501U', 'MI-1')")
        Dim id = Partita("CON-R2", 30)
        Dim p = ApriPartita(id)
        prima = Now.AddSeconds(-1)
        ' Printing from the ledger shows no message.
        Assert.Empty(Messaggi(Sub() p.cmdExcel.PerformClick()))
        'once the handler is done, the visible letter reaches the user
        file = IO.Directory.GetFiles(IO.Path.Combine(IO.Path.GetTempPath(), "MelneNix-Excel"), "Incasso-*.xlsx").Single(Function(x) IO.File.GetLastWriteTime(x) >= prima)
        foglio = xl.Workbooks.Open(file).ActiveSheet
        Assert.Equal("Mandante Contabilità", foglio.Cells(14, 7).Value)
        ' The amount's row is not fixed here, so column 10 is searched over rows 18 to 37.
        Assert.Contains("30,00", Enumerable.Range(18, 20).Select(Function(r) CStr(foglio.Cells(r, 10).Value)))
        Sql("delete from agenzia where ragsoc='Agenzia Rossi'")
    End Sub

End Class
