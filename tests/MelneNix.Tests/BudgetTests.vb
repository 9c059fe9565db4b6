Imports System.Reflection

''' <summary>Budgets (agent/customer/principal, client, monthly), promotions and tickets, through their forms.</summary>
Public Class BudgetTests
    Implements IDisposable

    ''' <summary>
    ''' Set in the constructor. Because xUnit builds a new instance per test, every test reads codes
    ''' refreshed after its own cleanup.
    ''' </summary>
    Private Shared codman, codcli, codage, codmanProva As Integer

    ''' <summary>
    ''' Clears earlier budget rows for both test principals in target and targets, and clears
    ''' targetm and promozioni for Mandante Budget. It then adds the four master rows only if they
    ''' are missing and reads their codes.
    ''' </summary>
    Public Sub New()
        Sql("delete from target where codman in (select codman from mandanti where RagSoc in ('Mandante Budget', 'Mandante Prova'))")
        Sql("delete from targets where codman in (select codman from mandanti where RagSoc in ('Mandante Budget', 'Mandante Prova'))")
        Sql("delete from targetm where codman in (select codman from mandanti where RagSoc='Mandante Budget')")
        Sql("delete from promozioni where codman in (select codman from mandanti where RagSoc='Mandante Budget')")
        ' The where-not-exists form lets repeated runs add no second master row, so the code
        ' selects below keep finding one row.
        Sql("insert into mandanti (RagSoc) select 'Mandante Budget' from dual where not exists (select 1 from mandanti where RagSoc='Mandante Budget')")
        Sql("insert into clienti (RagSoc) select 'Cliente Budget' from dual where not exists (select 1 from clienti where RagSoc='Cliente Budget')")
        Sql("insert into agenti (RagSoc) select 'Agente Budget' from dual where not exists (select 1 from agenti where RagSoc='Agente Budget')")
        Sql("insert into mandanti (RagSoc) select 'Mandante Prova' from dual where not exists (select 1 from mandanti where RagSoc='Mandante Prova')")
        codman = CInt(Valore("select codman from mandanti where RagSoc='Mandante Budget'"))
        codmanProva = CInt(Valore("select codman from mandanti where RagSoc='Mandante Prova'"))
        codcli = CInt(Valore("select codcli from clienti where RagSoc='Cliente Budget'"))
        codage = CInt(Valore("select codage from agenti where RagSoc='Agente Budget'"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ChiudiTutto()
    End Sub

    ''' <summary>Opens a form from its entry in frmMain's menu.</summary>
    Private Function Apri(Of T As Form)(voce As Func(Of MelneNix.frmMain, ToolStripMenuItem)) As T
        ' Every call logs in again as "A" and clicks the menu entry. DoEvents lets the click
        ' finish its work before MdiChildren is searched. Single fails when no child, or more than
        ' one child, of type T is open.
        Dim main = ApriProgramma("A")
        voce(main).PerformClick()
        Application.DoEvents()
        Return main.MdiChildren.OfType(Of T)().Single()
    End Function

    ''' <summary>Raises a protected On... event method of a control (DoubleClick, LostFocus, Validating ...).</summary>
    Private Sub Evento(c As Control, nome As String, Optional args As EventArgs = Nothing)
        ' The protected OnXxx method of Control is found by name and invoked with args, or
        ' EventArgs.Empty when args is omitted. An unknown name gives Nothing from GetMethod, and
        ' the Invoke then fails.
        GetType(Control).GetMethod("On" & nome, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {If(args, EventArgs.Empty)})
    End Sub

    Private Sub ApriRiga(grid As DataGridView, id As Integer)
        ' The budget row is matched on its id in Cells(1), and First fails if it is not listed.
        ' Clearing the selection first leaves only this row selected for the double-click.
        Dim riga = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(1).Value) = id)
        grid.ClearSelection()
        riga.Selected = True
        Evento(grid, "DoubleClick")
    End Sub

    ''' <summary>Searches by this test's principal and agent, chosen in the search combos.</summary>
    Private Sub Cerca(f As MelneNix.frmBudget)
        ' The principal is given as a string and the agent as an integer, matching how the card's
        ' combos are set elsewhere in this file.
        f.cbMandanteR.SelectedValue = codman.ToString
        f.cbAgenteR.SelectedValue = codage
        f.cmdCerca.PerformClick()
    End Sub

    ''' <summary>The names of the principals in the list of budgets.</summary>
    Private Function Mandanti(grid As DataGridView) As IEnumerable(Of String)
        ' Column 3 of the budget lists holds the principal's name.
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(3).Value))
    End Function

    ''' <summary>
    ''' The client-budget form searches by principal and client rather than by agent.
    ''' </summary>
    Private Sub CercaS(f As MelneNix.frmBudgetS)
        f.cbMandanteR.SelectedValue = codman.ToString
        f.cbClienteR.SelectedValue = codcli.ToString
        f.cmdCerca.PerformClick()
    End Sub

    <Fact>
    Public Sub BudgetSalvaApreModificaElimina()
        ' A current-year row for the other principal is added before the form opens, so the
        ' unfiltered list checked later must include it.
        Sql("insert into target (codman, competenza) values (@p0, year(curdate()))", codmanProva)
        Dim f = Apri(Of MelneNix.frmBudget)(Function(m) m.BudgetToolStripMenuItem)
        f.cmdNuovo.PerformClick()
        f.cbMandante.SelectedValue = codman.ToString
        f.cbAgente.SelectedValue = codage
        f.cbCliente.SelectedValue = codcli.ToString
        ' The amount uses a dot for thousands and a comma for decimals, and must be stored as
        ' 1500.5.
        f.txtImporto1.Text = "1.500,50"
        f.txtPerc1.Text = "10"
        Assert.Equal({"OK ! Budget salvato con successo."}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        Dim id = CInt(Valore("select idriga from target where codman=@p0 and codage=@p1", codman, codage))
        Assert.Equal(1500.5D, CDec(Valore("select tar1 from target where idriga=@p0", id)))
        Assert.Equal(10D, CDec(Valore("select Perctar1 from target where idriga=@p0", id)))
        Assert.Equal(CInt(Year(Today)), CInt(Valore("select competenza from target where idriga=@p0", id)))

        f.cmdCerca.PerformClick()
        ApriRiga(f.GridTarget, id)
        Assert.Equal("Mandante Budget", f.cbMandante.Text)
        Assert.Equal("1.500,50", f.txtImporto1.Text)
        f.cmdModifica.PerformClick()
        f.txtImporto2.Text = "200"
        'the customer erased on the card is erased in the stored row too
        f.cbCliente.Text = "" : Evento(f.cbCliente, "LostFocus")
        Messaggi(Sub() f.cmdSalva.PerformClick())
        Assert.Equal(200D, CDec(Valore("select tar2 from target where idriga=@p0", id)))
        Assert.Equal(1L, CLng(Valore("select count(*) from target where idriga=@p0 and codcli is null", id)))
        ' Saving the change must update the same row rather than add one: one row for the
        ' principal.
        Assert.Equal(1L, CLng(Valore("select count(*) from target where codman=@p0", codman)))
        'the search combos keep their own choice: with none made, the list holds every principal
        f.cmdCerca.PerformClick()
        Assert.Contains("Mandante Prova", Mandanti(f.GridTarget))

        Cerca(f)
        Assert.Equal(1, f.GridTarget.Rows.Count)
        ApriRiga(f.GridTarget, id)
        ' With Yes as the answer, the texts must be the confirmation question followed by the
        ' success message, and the row must be gone.
        Assert.Equal({"Sei Sicuro di cancellare il target selezionato ?", "OK - Target cancellato con successo."}, Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes))
        Assert.Equal(0L, CLng(Valore("select count(*) from target where idriga=@p0", id)))
    End Sub

    <Fact>
    Public Sub BudgetRifiutaSenzaMandante()
        Dim f = Apri(Of MelneNix.frmBudget)(Function(m) m.BudgetToolStripMenuItem)
        f.cmdNuovo.PerformClick()
        ' An empty card gives the three-fields message. With only the agent set, the principal
        ' message comes next.
        Assert.Equal({"ATTENZIONE ! - Devi inserire almeno uno dei tre campi Mandante, Cliente o Agente."}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        f.cbAgente.SelectedValue = codage
        Assert.Equal({"La ditta Mandante non può essere vuota."}, Messaggi(Sub() f.cmdSalva.PerformClick()))
    End Sub

    <Fact>
    Public Sub BudgetTotaliEControlloNumerico()
        Dim f = Apri(Of MelneNix.frmBudget)(Function(m) m.BudgetToolStripMenuItem)
        f.cmdNuovo.PerformClick()
        ' 100 + 50 = 150,00 in the ordered total. The invoiced box 4 takes the typed 50
        ' unformatted.
        f.txtImporto1.Text = "100" : Evento(f.txtImporto1, "LostFocus")
        f.txtImporto4.Text = "50" : Evento(f.txtImporto4, "LostFocus")
        Assert.Equal("150,00", f.txtTotO.Text)
        Assert.Equal("50", f.txtImportoF4.Text)
        'a box left again, or changed, counts its amount once in the total; in the final column too
        Evento(f.txtImporto1, "LostFocus")
        f.txtImporto6.Text = "30" : Evento(f.txtImporto6, "LostFocus") : Evento(f.txtImporto6, "LostFocus")
        f.txtImporto4.Text = "60" : Evento(f.txtImporto4, "LostFocus")
        Assert.Equal("190,00", f.txtTotO.Text)
        Evento(f.txtImportoF4, "LostFocus") : Evento(f.txtImportoF4, "LostFocus")
        Assert.Equal("190,00", f.txtTotF.Text)
        'the zero button empties the total; the next box left shows the sum of the boxes again
        Evento(f.PictureBox2, "Click")
        Assert.Equal("0", f.txtTotO.Text)
        f.txtImporto5.Text = "30" : Evento(f.txtImporto5, "LostFocus")
        Assert.Equal("220,00", f.txtTotO.Text)
        'a letter in an amount, left before its check runs (a mouse click), counts as 0 in both totals
        f.txtImporto5.Text = "x" : Evento(f.txtImporto5, "LostFocus")
        Assert.Equal("190,00", f.txtTotO.Text)
        Evento(f.txtImportoF5, "LostFocus")
        Assert.Equal("190,00", f.txtTotF.Text)
        ' Validation runs inside Messaggi, so the pending check of the "x" box raises its message
        ' there.
        Messaggi(Sub() f.ValidateChildren())
        'the number check formats amounts and refuses text
        f.txtImportoF6.Text = "12,5"
        ' A valid amount is rewritten with two decimals, "12,5" becoming "12,50".
        Evento(f.txtImportoF6, "Validating", New System.ComponentModel.CancelEventArgs())
        Assert.Equal("12,50", f.txtImportoF6.Text)
        f.txtImporto6.Text = "abc"
        Assert.Equal({"Valore non numerico"}, Messaggi(Sub() Evento(f.txtImporto6, "Validating", New System.ComponentModel.CancelEventArgs())))
        ' A dot typed in a percentage box is replaced by a comma in the key event itself.
        Dim k As New KeyPressEventArgs("."c)
        Evento(f.txtPerc3, "KeyPress", k)
        Assert.Equal(","c, k.KeyChar)
    End Sub

    <Fact>
    Public Sub BudgetClienteSalvaRiapreEDoppione()
        ' A row for the other principal, added first, must show up in the list after the save.
        Sql("insert into targets (codman, codcli, periodo) values (@p0, @p1, year(curdate()))", codmanProva, codcli)
        Dim f = Apri(Of MelneNix.frmBudgetS)(Function(m) m.BudgetClienteToolStripMenuItem)
        f.cmdNuovo.PerformClick()
        'splitting an empty total gives four zero amounts
        Evento(f.PictureBox5, "Click")
        Assert.Equal("0,00", f.txtImporto4.Text)
        'a letter in an amount, left before its check runs (a mouse click), counts as 0 in both totals;
        'a letter in the total splits as zero amounts
        f.txtImporto4.Text = "x" : Evento(f.txtImporto4, "LostFocus")
        Assert.Equal("0,00", f.txtTotO.Text)
        Evento(f.PictureBox7, "Click")
        Assert.Equal("0,00", f.txtTotF.Text)
        ' PictureBox6 splits the invoiced total. A letter there gives 0,00 amounts.
        f.txtTotF.Text = "x" : Evento(f.PictureBox6, "Click")
        Assert.Equal("0,00", f.txtImportoF4.Text)
        Messaggi(Sub() f.ValidateChildren())
        f.cbMandante.SelectedValue = codman.ToString
        f.cbCliente.SelectedValue = codcli.ToString
        f.txtImporto1.Text = "400"
        ' The total is typed directly, since no LostFocus is raised for box 1 here.
        f.txtTotO.Text = "400"
        Assert.Equal({"OK ! Budget salvato con successo."}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        Dim id = CInt(Valore("select idriga from targets where codman=@p0 and codcli=@p1", codman, codcli))
        Assert.Equal(400D, CDec(Valore("select Imp01O from targets where idriga=@p0", id)))
        'the list shown after the save is not filtered on the card's principal
        Assert.Contains("Mandante Prova", Mandanti(f.GridTarget))

        'an existing budget can be saved again after a change
        CercaS(f)
        ApriRiga(f.GridTarget, id)
        f.cmdModifica.PerformClick()
        f.txtImporto2.Text = "100"
        'leaving the box twice counts its amount once in the total
        Evento(f.txtImporto2, "LostFocus") : Evento(f.txtImporto2, "LostFocus")
        Assert.Equal("500,00", f.txtTotO.Text)
        Assert.Equal({"OK ! Budget salvato con successo."}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        Assert.Equal(100D, CDec(Valore("select Imp02O from targets where idriga=@p0", id)))
        Assert.Equal(500D, CDec(Valore("select OTot from targets where idriga=@p0", id)))

        'a second budget for the same client, principal and year is refused
        f.cmdNuovo.PerformClick()
        f.cbMandante.SelectedValue = codman.ToString
        f.cbCliente.SelectedValue = codcli.ToString
        ' The new card repeats the client and principal of the saved budget in the same year, so
        ' the save is refused and the count stays at one.
        Assert.Equal({"ATTENZIONE !!! - Budget Ciente già presente in archivio"}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        Assert.Equal(1L, CLng(Valore("select count(*) from targets where codman=@p0", codman)))

        CercaS(f)
        ApriRiga(f.GridTarget, id)
        Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes)
        Assert.Equal(0L, CLng(Valore("select count(*) from targets where idriga=@p0", id)))
    End Sub

    <Fact>
    Public Sub BudgetMensileRipartisceETotali()
        Dim f = Apri(Of MelneNix.frmBudgetM)(Function(m) m.BudgetMensileToolStripMenuItem)
        'splitting an empty total gives twelve zero months, on the invoicing side too
        Evento(f.PictureBox5, "Click") : Evento(f.PictureBox6, "Click")
        Assert.Equal("0,00", f.txtImporto12.Text)
        Assert.Equal("0,00", f.txtImportoF12.Text)
        f.txtTotO.Text = "1200"
        ' 1200 split over twelve months gives 100,00 each.
        Evento(f.PictureBox5, "Click")
        Assert.Equal("100,00", f.txtImporto12.Text)
        f.txtImporto7.Text = "160"
        ' PictureBox1 adds up the months: eleven at 100 plus month 7 at 160 gives 1.260,00.
        Evento(f.PictureBox1, "Click")
        Assert.Equal("1.260,00", f.txtTotO.Text)
        'a month left twice counts once in the total, on the invoicing side too
        f.txtImporto8.Text = "150" : Evento(f.txtImporto8, "LostFocus") : Evento(f.txtImporto8, "LostFocus")
        Assert.Equal("1.310,00", f.txtTotO.Text)
        Evento(f.txtImportoF8, "LostFocus") : Evento(f.txtImportoF8, "LostFocus")
        Assert.Equal("150,00", f.txtTotF.Text)
        'a letter in a month, left before its check runs (a mouse click), counts as 0 in both totals
        f.txtImporto8.Text = "x" : Evento(f.txtImporto8, "LostFocus")
        Assert.Equal("1.160,00", f.txtTotO.Text)
        Evento(f.txtImportoF8, "LostFocus")
        Assert.Equal("0,00", f.txtTotF.Text)
        Messaggi(Sub() f.ValidateChildren())
        ' The percentage left in month 7 is copied unformatted to its invoiced box.
        f.txtPerc7.Text = "5" : Evento(f.txtPerc7, "LostFocus")
        Assert.Equal("5", f.txtPercF7.Text)
        'a letter typed in a month: leaving the box gives the message, empties it and the program goes on
        f.Activate()
        f.txtImporto9.Focus()
        f.txtImporto9.Text = "x"
        Assert.Equal({"Valore non numerico"}, Messaggi(Sub() f.txtImporto10.Focus()))
        Assert.Equal("", f.txtImporto9.Text)
        Assert.True(f.txtImporto10.Focused)
        'cancel empties the form, close goes back to the list and then closes
        Evento(f.cmdAnnulla, "Click")
        Assert.Equal("", f.txtImporto1.Text)
        f.cmdChiudi.PerformClick()
        ' Closing may either dispose the form or only hide it; either outcome passes.
        Assert.True(f.IsDisposed OrElse Not f.Visible)
    End Sub

    <Fact>
    Public Sub TicketCaricaCombosEPeriodo()
        Dim f = Apri(Of MelneNix.frmTicket)(Function(m) m.TicketToolStripMenuItem)
        ' Ticket opens with no principal chosen and an empty principal id. The combos are filled,
        ' and the period runs from 1 January to today.
        Assert.Equal(-1, f.cbMandante.SelectedIndex)
        Assert.Equal("", f.txtIDMan.Text)
        Assert.Contains(f.cbAgente.Items.Cast(Of DataRowView), Function(r) r("RagSoc") = "Agente Budget")
        Assert.Contains(f.EasycbCliente.Items.Cast(Of DataRowView), Function(r) r("RagSoc") = "Cliente Budget")
        Assert.Equal(New Date(Today.Year, 1, 1), f.DateDal.Value.Date)
        Assert.Equal(Today, f.DateAl.Value.Date)
    End Sub

    Private Function ApriPromozioni() As MelneNix.frmPromozioni
        Dim f = Apri(Of MelneNix.frmPromozioni)(Function(m) m.PromozioniToolStripMenuItem)
        f.cmdNuovaP.PerformClick()
        Return f
    End Function

    ''' <summary>Chooses this test's principal and client in the promotion's combos.</summary>
    Private Sub Scegli(f As MelneNix.frmPromozioni)
        ' The principal combo is looked up by name through every nested container, and (0) fails
        ' if it is not found.
        CType(f.Controls.Find("cbMandante", True)(0), ComboBox).SelectedValue = codman.ToString
        f.cbCliente.SelectedValue = codcli.ToString
    End Sub

    ''' <summary>
    ''' Fills the line fields of a promotion. The description is built from the code and the CF box
    ''' is fixed at 6.
    ''' </summary>
    Private Sub Riga(f As MelneNix.frmPromozioni, cod As String, qnt As String, prezzo As String)
        f.txtCodArticolo.Text = cod
        f.txtDesArticolo.Text = "Articolo " & cod
        f.txtQnt.Text = qnt
        f.txtCF.Text = "6"
        f.txtPrezzo.Text = prezzo
    End Sub

    <Fact>
    Public Sub PromozioneRigheESalva()
        Dim f = ApriPromozioni()
        Assert.Contains(f.cbMan.Items.Cast(Of DataRowView), Function(r) r("RagSoc") = "Mandante Budget")
        Scegli(f)
        f.txtTitoloPromo.Text = "Promo estate"
        Riga(f, "ART-A", "3", "2,50")
        ' Discounts 10 and 5 must be stored for ART-A as "10+5".
        f.txtSc1.Text = "10" : f.txtSc2.Text = "5"
        f.cmdIns.PerformClick()
        Riga(f, "ART-B", "1", "4")
        f.cmdIns.PerformClick()
        'the same article again, answering Yes: the quantity is summed on its row
        Riga(f, "ART-A", "2", "2,50")
        Messaggi(Sub() f.cmdIns.PerformClick(), DialogResult.Yes)
        Assert.Equal(2, f.DettOrdine.RowCount)
        Assert.Equal(5.0, CDbl(f.DettOrdine.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value = "ART-A").Cells(6).Value))
        Assert.Equal({"OK - PROMOZIONE salvata con successo."}, Messaggi(Sub() f.cmdSalvaOrdine.PerformClick()))
        Assert.Equal(2L, CLng(Valore("select count(*) from promozioni where codman=@p0 and codcli=@p1 and titolopromo='Promo estate'", codman, codcli)))
        Assert.Equal(5.0, CDbl(Valore("select qnt from promozioni where codman=@p0 and codart='ART-A'", codman)))
        Assert.Equal(2.5, CDbl(Valore("select importo from promozioni where codman=@p0 and codart='ART-A'", codman)))
        Assert.Equal("10+5", Valore("select scontistica from promozioni where codman=@p0 and codart='ART-A'", codman))
        ' After a save, the save button stays disabled.
        Assert.False(f.cmdSalvaOrdine.Enabled)
        'Chiudi leaves the entry and shows the list again, reloaded: the promotion just saved is there
        f.Button23.PerformClick()
        Assert.Equal({False, False, True, True}, {f.GroupBox1.Visible, f.Ordine.Visible, f.GroupBox2.Visible, f.GroupBox3.Visible})
        Assert.Contains(f.GridListaOrdini.Rows.Cast(Of DataGridViewRow), Function(x) x.Cells(10).Value = "Promo estate")
    End Sub

    <Fact>
    Public Sub PromozioneControlliRigaESalvataggio()
        Dim f = ApriPromozioni()
        Riga(f, "ART-C", "1", "")
        ' A line with no price is refused. Saving with no lines gives its own message.
        Assert.Equal({"Inserire il prezzo"}, Messaggi(Sub() f.cmdIns.PerformClick()))
        Assert.Equal({"Non sono presenti righe nella Promo."}, Messaggi(Sub() f.cmdSalvaOrdine.PerformClick()))
        Scegli(f)
        Riga(f, "ART-C", "1", "3")
        f.cmdIns.PerformClick()
        ' With a principal, a client and one line but no title, the save is refused.
        Assert.Equal({"Devi scrivere il tipo di promozione"}, Messaggi(Sub() f.cmdSalvaOrdine.PerformClick()))
        'the clear button empties the line fields
        Riga(f, "ART-D", "4", "1")
        f.cmdAzzera.PerformClick()
        Assert.Equal("", f.txtCodArticolo.Text & f.txtQnt.Text & f.txtPrezzo.Text)
        ' None of the refused steps may have written a promotion row.
        Assert.Equal(0L, CLng(Valore("select count(*) from promozioni where codman=@p0", codman)))
    End Sub

    ''' <summary>A monthly budget entered on the card: principal and agent in their combos, January, July (ordered
    ''' and invoiced) and January's %, saved.</summary>
    Private Function NuovoBudgetMensile(f As MelneNix.frmBudgetM, gennaio As String) As List(Of String)
        ' Each card totals January + 300 on the ordered side and 250 on the invoiced side: 1000.5
        ' + 300 = 1300.50.
        f.cmdNuovo.PerformClick()
        f.cbMandante.SelectedValue = codman.ToString
        f.cbAgente.SelectedValue = codage
        f.txtImporto1.Text = gennaio
        f.txtImporto7.Text = "300"
        f.txtImportoF7.Text = "250"
        f.txtPerc1.Text = "5"
        Return Messaggi(Sub() f.cmdSalva.PerformClick())
    End Function

    <Fact>
    Public Sub BudgetMensileSalvaCercaApreModificaElimina()
        Dim f = Apri(Of MelneNix.frmBudgetM)(Function(m) m.BudgetMensileToolStripMenuItem)
        Assert.Equal({"OK ! Budget salvato con successo."}, NuovoBudgetMensile(f, "1.000,50"))
        Assert.Equal({"OK ! Budget salvato con successo."}, NuovoBudgetMensile(f, "200"))
        ' Two budgets exist for the principal, and the January amount picks the first of them.
        Dim id = CInt(Valore("select idriga from targetm where codman=@p0 and tar1=1000.5", codman))
        ' Adding 0 turns the decimals into text with two places, so the whole stored row is
        ' checked in one string.
        Assert.Equal($"{codage}|{Year(Today)}|300.00|250.00|5.00|1300.50|250.00", Valore("select concat_ws('|', codage, competenza, 0+tar7, 0+tar7f, 0+Perctar1, 0+tottar, 0+tottarf) from targetm where idriga=@p0", id))
        'the list's own principal combo searches; the card's choice does not move it
        Assert.Equal(-1, f.cbMandanteR.SelectedIndex)
        f.cbMandanteR.SelectedValue = codman.ToString
        f.cmdCerca.PerformClick()
        Assert.Equal(2, f.GridTarget.Rows.Count)
        ApriRiga(f.GridTarget, id)
        Assert.Equal({"Mandante Budget", "Agente Budget", "1.000,50", "1.300,50"}, {f.cbMandante.Text, f.cbAgente.Text, f.txtImporto1.Text, f.txtTotO.Text})
        f.cmdModifica.PerformClick()
        f.txtImporto2.Text = "100"
        Assert.Equal({"OK ! Budget salvato con successo."}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        ' 1000.5 + 300 + 100 = 1400.50 after the change.
        Assert.Equal("100.00|1400.50", Valore("select concat_ws('|', 0+tar2, 0+tottar) from targetm where idriga=@p0", id))
        f.cmdCerca.PerformClick()
        Assert.Equal(2, f.GridTarget.Rows.Count)
        ApriRiga(f.GridTarget, id)
        Assert.Equal({"Sei Sicuro di cancellare il target selezionato ?", "OK - Target cancellato con successo."}, Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes))
        ' Deleting one budget leaves the other, both in the table and in the refreshed grid.
        Assert.Equal(1L, CLng(Valore("select count(*) from targetm where codman=@p0", codman)))
        Assert.Equal(1, f.GridTarget.Rows.Count)
    End Sub

    <Fact>
    Public Sub PromozioneElencataRiapertaERigaCancellata()
        Dim f = ApriPromozioni()
        Scegli(f)
        f.txtTitoloPromo.Text = "Promo inverno"
        Riga(f, "ART-E", "2", "3")
        f.cmdIns.PerformClick()
        Riga(f, "ART-F", "1", "4")
        f.cmdIns.PerformClick()
        Assert.Equal({"OK - PROMOZIONE salvata con successo."}, Messaggi(Sub() f.cmdSalvaOrdine.PerformClick()))
        'the window opened again lists the promotions; searched by the principal chosen in its combo
        f.Close()
        Dim main = MelneNix.My.MyProject.Forms.frmMain
        main.PromozioniToolStripMenuItem.PerformClick()
        f = main.MdiChildren.OfType(Of MelneNix.frmPromozioni)().Single()
        Assert.Contains(f.GridListaOrdini.Rows.Cast(Of DataGridViewRow), Function(x) x.Cells(10).Value = "Promo inverno")
        f.cbMan.SelectedValue = codman.ToString
        ' Button4 searches by the principal chosen in cbMan. Single requires exactly one matching
        ' promotion.
        f.Button4.PerformClick()
        Dim r = f.GridListaOrdini.Rows.Cast(Of DataGridViewRow).Single()
        Assert.Equal({"Mandante Budget", "Cliente Budget", "Promo inverno"}, {r.Cells(3).Value, r.Cells(4).Value, r.Cells(10).Value})
        ' Setting CurrentCell picks the row the double-click opens.
        f.GridListaOrdini.CurrentCell = r.Cells(1)
        Evento(f.GridListaOrdini, "DoubleClick")
        Assert.Equal("Promo inverno", f.txtTitoloPromo.Text)
        Assert.Equal({"ART-E", "ART-F"}, f.DettOrdine.Rows.Cast(Of DataGridViewRow).Select(Function(x) CStr(x.Cells(1).Value)))
        'a line picked by double-click and cancelled
        f.DettOrdine.CurrentCell = f.DettOrdine.Rows(1).Cells(1)
        Evento(f.DettOrdine, "DoubleClick")
        Assert.True(f.cmdCan.Enabled)
        ' The confirmation text has trailing spaces, which the comparison includes.
        Assert.Equal({"Sei sicuro di cancellare la riga selezionata ?  ", "OK - Riga Cancellata."}, Messaggi(Sub() f.cmdCan.PerformClick(), DialogResult.Yes))
        Assert.Equal({"ART-E"}, f.DettOrdine.Rows.Cast(Of DataGridViewRow).Select(Function(x) CStr(x.Cells(1).Value)))
        ' The deleted line must be gone from the table too, leaving only ART-E.
        Assert.Equal("ART-E", Valore("select group_concat(codart) from promozioni where codman=@p0", codman))
    End Sub

    <Fact>
    Public Sub PromozioneRiapertaModificataESalvata()
        Dim f = ApriPromozioni()
        Scegli(f)
        ' The chosen date must be stored as datapromo on every line.
        f.txtDataOrd.Value = New Date(2026, 12, 1)
        f.txtTitoloPromo.Text = "Natale 2026"
        Riga(f, "PN1", "12", "9,80")
        f.cmdIns.PerformClick()
        Riga(f, "PN2", "6", "7,50")
        f.cmdIns.PerformClick()
        Messaggi(Sub() f.cmdSalvaOrdine.PerformClick())
        ' Goes back to the list with Button23, then opens the promotion whose title is in column
        ' 10 by double-click.
        Dim riapri = Sub(titolo As String)
                         f.Button23.PerformClick()
                         f.GridListaOrdini.CurrentCell = f.GridListaOrdini.Rows.Cast(Of DataGridViewRow).Single(Function(x) x.Cells(10).Value = titolo).Cells(1)
                         Evento(f.GridListaOrdini, "DoubleClick")
                     End Sub
        riapri("Natale 2026")
        f.cmdModificaOrdine.PerformClick()
        ' Edit mode enables saving and disables the edit button itself.
        Assert.Equal({True, False}, {f.cmdSalvaOrdine.Enabled, f.cmdModificaOrdine.Enabled})
        'a new title, PN1's quantity typed in its cell and a line added
        f.txtTitoloPromo.Text = "Natale 2026 bis"
        ' The quantity in column 6 is changed through the cell's editing control, and EndEdit
        ' commits it to the grid.
        f.DettOrdine.CurrentCell = f.DettOrdine.Rows.Cast(Of DataGridViewRow).Single(Function(x) x.Cells(1).Value = "PN1").Cells(6)
        f.DettOrdine.BeginEdit(True)
        f.DettOrdine.EditingControl.Text = "20"
        f.DettOrdine.EndEdit()
        Riga(f, "PN3", "4", "5")
        f.cmdIns.PerformClick()
        Assert.Equal({"OK - PROMOZIONE salvata con successo."}, Messaggi(Sub() f.cmdSalvaOrdine.PerformClick()))
        ' All three lines, both the old ones and the added one, must carry the new title, the same
        ' date and numpromo 1. PN1 must have quantity 20.
        Assert.Equal("PN1|20|9.8|1|2026-12-01|Natale 2026 bis;PN2|6|7.5|1|2026-12-01|Natale 2026 bis;PN3|4|5|1|2026-12-01|Natale 2026 bis",
                     Valore("select group_concat(concat_ws('|', codart, qnt, importo, numpromo, datapromo, titolopromo) order by codart separator ';') from promozioni where codman=@p0", codman))
        riapri("Natale 2026 bis")
        ' When reopened, the grid shows prices with two decimals, PN3's 5 appearing as 5,00.
        Assert.Equal({"PN1 20 9,80", "PN2 6 7,50", "PN3 4 5,00"}, f.DettOrdine.Rows.Cast(Of DataGridViewRow).Select(Function(x) $"{x.Cells(1).Value} {x.Cells(6).Value} {x.Cells(7).Value}"))
    End Sub

End Class
