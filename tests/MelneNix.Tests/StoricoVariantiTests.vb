Imports System.Reflection

''' <summary>Order history (frmStorico) and the size/colour grid (frmVarianti2), both filling the open order.</summary>
Public Class StoricoVariantiTests
    Implements IDisposable

    ''' <summary>
    ''' Keys of the principal and client that the constructor creates or finds by name. Every test
    ''' and Dispose scope their rows by these two values.
    ''' </summary>
    Private codman, codcli As Integer

    Public Sub New()
        ' xUnit builds a new instance for each Fact, so this cleanup and reseeding runs before
        ' every test. Earlier rows are found by the STO- code prefix and by the 'Storico' order
        ' note.
        Sql("delete from dettordini where codart like 'STO-%'")
        Sql("delete from ordini where noteord='Storico'")
        Sql("delete from promozioni where codart like 'STO-%'")
        ' The insert ... where not exists adds the principal only when no row has that name, so
        ' reruns reuse it and the select below finds its key.
        Sql("insert into mandanti (RagSoc) select 'Mandante Storico' from dual where not exists (select 1 from mandanti where RagSoc='Mandante Storico')")
        Sql("insert into clienti (RagSoc) select 'Cliente Storico' from dual where not exists (select 1 from clienti where RagSoc='Cliente Storico')")
        codman = CInt(Valore("select codman from mandanti where RagSoc='Mandante Storico'"))
        codcli = CInt(Valore("select codcli from clienti where RagSoc='Cliente Storico'"))
        Sql("update mandanti set TC='NO' where codman=@p0", codman)
        Sql("delete from mand_cli where codman=@p0", codman)
        Sql("insert into mand_cli (codman, codcli, listin) values (@p0, @p1, 1)", codman, codcli)
        Sql("delete from taglie where idart in (select idmag from listino where idman=@p0)", codman)
        Sql("delete from coloriture where idart in (select idmag from listino where idman=@p0)", codman)
        Sql("delete from listino where idman=@p0", codman)
        ' STO-V1 is the only price-list article of the principal. The Varianti tests read its
        ' idmag back with a single-value select and type its code.
        Sql("insert into listino (idman, codicearticolo, descrizione, listinoass, unitadimisura, moltiplicatore, quantita, perciva, datalistino2) values (@p0, 'STO-V1', 'Maglia', 10, 'PZ', 1, 1, 22, 0)", codman)
        ' Two past orders: A1 twice (5 + 5 pieces), B2 once (3 pieces).
        For Each riga In {"STO-A1", "STO-B2", "STO-A1"}
            ' Each pass inserts its own order header and then reads max(idordine) as that header's
            ' id for the detail line, giving three orders. STO-A1 gets Qnt and Nr 5 and STO-B2
            ' gets 3, all at net price 4 with totale 20.
            Sql("insert into ordini (codman, numOrd, codcli, DataOrd, noteord) values (@p0, 1, @p1, '2024-03-01', 'Storico')", codman, codcli)
            Sql("insert into dettordini (IDOrdine, NumOrd, codman, codcli, codart, Descrizione, um, Conf, Qnt, Nr, moltiplicatore, PrzListino, PercIva, PrzNetto, scontistica, totale, PercAz, PercAg, PercAg1) " &
                "values (@p4, 1, @p0, @p1, @p2, 'Articolo storico', 'PZ', 1, @p3, @p3, 1, 4, 22, 4, '', 20, 0, 0, 0)", codman, codcli, riga, If(riga = "STO-A1", 5, 3), Valore("select max(idordine) from ordini"))
        Next
        ' Fresh order and history forms go into the module fields that NuovoOrdine and ApriStorico
        ' read back, so no window state carries over from an earlier test.
        MelneNix.Module1.FormOrdine = New MelneNix.frmOrdine
        MelneNix.Module1.FormStorico = New MelneNix.frmStorico
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ChiudiTutto()
        ' A quote left unsaved has no totals, and the quote list shown on opening Preventivi stops at it.
        Sql("delete from dettpreventivi where codman=@p0", codman)
        ' Detail rows are deleted before their quote headers, both matched by the principal.
        Sql("delete from preventivi where codman=@p0", codman)
    End Sub

    ''' <summary>Commerciale › Ordini, new order on the principal and client.</summary>
    Private Function NuovoOrdine() As MelneNix.frmOrdine
        ' The menu click runs inside Messaggi, so any message box it raises is captured rather
        ' than blocking.
        Dim main = ApriProgramma("A")
        Messaggi(Sub() main.OrdiniToolStripMenuItem1.PerformClick())
        Dim f = MelneNix.Module1.FormOrdine
        ' Button6 starts a new document. Principal and client are then chosen by key, as strings,
        ' in the same captured call.
        Messaggi(Sub()
                     f.Button6.PerformClick()
                     f.cbMandante.SelectedValue = CStr(codman)
                     f.EasycbCliente.SelectedValue = CStr(codcli)
                 End Sub)
        Return f
    End Function

    ''' <summary>The order's Storico button: the history window it opens.</summary>
    Private Function ApriStorico(f As MelneNix.frmOrdine) As MelneNix.frmStorico
        ' The form returned is the module's FormStorico, the one the constructor set.
        Messaggi(Sub() f.Button2.PerformClick())
        Return MelneNix.Module1.FormStorico
    End Function

    ''' <summary>Selects the history row of the article code, as the only one selected.</summary>
    Private Sub SelezionaRiga(s As MelneNix.frmStorico, codart As String)
        ' In the history grid, column 3 holds the article code. First throws if no row has that
        ' code.
        Dim r = s.DettStorico.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells(3).Value) = codart)
        ' The selection is cleared first, so Button1 applies only this row.
        s.DettStorico.ClearSelection()
        r.Selected = True
    End Sub

    ''' <summary>Types a quantity in the Qtà cell of a fast-grid row and ends the edit, as the user does.</summary>
    Private Sub ScriviQta(g As DataGridView, r As DataGridViewRow, qta As String)
        ' Making the cell current, setting its value and raising the protected OnCellEndEdit by
        ' reflection runs the grid's end-edit handling as a committed user edit. Column 4 is Qtà.
        g.CurrentCell = r.Cells(4)
        r.Cells(4).Value = qta
        GetType(DataGridView).GetMethod("OnCellEndEdit", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(4, r.Index)})
    End Sub

    ''' <summary>Types the size/colour article on the document and, in the grid that opens, the quantities of sizes S and M on its third row.</summary>
    Private Function Varianti(codice As TextBox, s As String, m As String) As MelneNix.frmVarianti2
        codice.Text = "STO-V1"
        ' Chr(13) is Enter. The protected OnKeyPress is reached through the Control type. Single
        ' then requires exactly one open frmVarianti2.
        Messaggi(Sub() GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(codice, {New KeyPressEventArgs(Chr(13))}))
        Dim v = Application.OpenForms.OfType(Of MelneNix.frmVarianti2)().Single()
        v.GridTaglieColori.Rows(2).Cells(2).Value = s
        v.GridTaglieColori.Rows(2).Cells(3).Value = m
        GetType(DataGridView).GetMethod("OnCellValidated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(v.GridTaglieColori, {New DataGridViewCellEventArgs(3, 2)})
        Return v
    End Function

    ''' <summary>
    ''' History rows applied one at a time to the open order, with a net-price line and a closed
    ''' order.
    ''' </summary>
    <Fact>
    Public Sub Storico_ApplicaRigaAllOrdine()
        ' 'P.Netto' in scontistica marks both STO-A1 history lines as net-price lines.
        Sql("update dettordini set scontistica='P.Netto' where codart='STO-A1'")
        Dim f = NuovoOrdine()
        Dim s = ApriStorico(f)
        Assert.True(s.Visible)
        ' One history row for each past detail line: A1 twice and B2 once.
        Assert.Equal(3, s.DettStorico.Rows.Count)
        SelezionaRiga(s, "STO-B2")
        Dim m = Messaggi(Sub() s.Button1.PerformClick())
        Assert.Contains("Ok - Aggiunte righe selezionate", m)
        ' txtNumOrd holds the order's idordine, which keys the database checks below.
        Dim id = CInt(f.txtNumOrd.Text)
        Assert.Equal(1, f.DettOrdine.Rows.Count)
        Assert.Equal("STO-B2", CStr(f.DettOrdine.Rows(0).Cells(1).Value))
        Assert.Equal(3.0, CDbl(Valore("select Qnt from dettordini where idordine=@p0 and codart='STO-B2'", id)))
        ' Cell 0 of the order grid row carries the stored idriga of the new detail line.
        Assert.Equal(CStr(Valore("select idriga from dettordini where idordine=@p0", id)), CStr(f.DettOrdine.Rows(0).Cells(0).Value))
        ' A net-price line (no discount chain) goes in as well.
        SelezionaRiga(s, "STO-A1")
        ' SelezionaRiga picks the first of the two A1 rows, so its 5 pieces are added as a second
        ' order line.
        Messaggi(Sub() s.Button1.PerformClick())
        Assert.Equal(2, f.DettOrdine.Rows.Count)
        Assert.Equal(5.0, CDbl(Valore("select Qnt from dettordini where idordine=@p0 and codart='STO-A1'", id)))
        ' With the order window closed there is nothing to apply to.
        f.Close()
        ' Closing the order leaves exactly one message, and the line count stays at 2.
        Assert.Equal({"E' necessario aprire un ordine"}, Messaggi(Sub() s.Button1.PerformClick()))
        Assert.Equal(2L, CLng(Valore("select count(*) from dettordini where idordine=@p0", id)))
    End Sub

    ''' <summary>
    ''' The fast grid, where typed quantities replace the past ones.
    ''' </summary>
    <Fact>
    Public Sub Storico_OrdineFast_RigaPrezzoNetto()
        ' This time B2 is the net-price line.
        Sql("update dettordini set scontistica='P.Netto' where codart='STO-B2'")
        Dim f = NuovoOrdine()
        Dim s = ApriStorico(f)
        Messaggi(Sub() s.ButtonFast.PerformClick())
        Dim g = s.DataGridFast
        ' The fast grid shows the same three past lines.
        Assert.Equal(3, g.Rows.Count)
        ' Qtà typed on B2 (net price, no discount chain) and on one of the two A1 rows.
        Dim a1 = False
        ' In the fast grid the code is in column 2. The a1 flag skips the second A1 row, so B2 and
        ' one A1 row get 2, and the order ends with two lines.
        For Each r As DataGridViewRow In g.Rows
            If CStr(r.Cells(2).Value) = "STO-A1" Then
                If a1 Then Continue For
                a1 = True
            End If
            ScriviQta(g, r, "2")
        Next
        Dim m = Messaggi(Sub() s.Button1.PerformClick())
        Assert.Contains("Ok - Aggiunte righe selezionate", m)
        Dim id = CInt(f.txtNumOrd.Text)
        Assert.Equal(2, f.DettOrdine.Rows.Count)
        Assert.Equal(2.0, CDbl(Valore("select Qnt from dettordini where idordine=@p0 and codart='STO-B2'", id)))
        Assert.Equal(2.0, CDbl(Valore("select Qnt from dettordini where idordine=@p0 and codart='STO-A1'", id)))
    End Sub

    ''' <summary>
    ''' A promotion changes the proposed quantity and the price in the fast grid.
    ''' </summary>
    <Fact>
    Public Sub Storico_OrdineFast_ArticoloInPromozione()
        ' B2 was bought as 3 packs of 6 with multiplier 2; a promotion valid today sells it at 3,50, 4 at a time.
        Sql("update dettordini set moltiplicatore=2, Conf=6, Nr=36 where codart='STO-B2'")
        ' The promotion runs from yesterday to tomorrow, so it is active whatever day the test
        ' runs.
        Sql("insert into promozioni (codman, codcli, codart, attiva, datasellin1, datasellin2, importo, scontistica, scontoextra, qnt) " &
            "values (@p0, @p1, 'STO-B2', 1, curdate() - interval 1 day, curdate() + interval 1 day, 3.5, '', '', 4)", codman, codcli)
        Dim f = NuovoOrdine()
        Dim s = ApriStorico(f)
        Messaggi(Sub() s.ButtonFast.PerformClick())
        Dim g = s.DataGridFast
        Dim r = g.Rows.Cast(Of DataGridViewRow).Single(Function(x) CStr(x.Cells(2).Value) = "STO-B2")
        ' The Qtà cell starts at the promotion's quantity of 4, not the past 3.
        Assert.Equal("4", CStr(r.Cells(4).Value))
        ScriviQta(g, r, "5")
        ' 5 × multiplier 2 = 10, at 3,50 each.
        Assert.Equal("10", CStr(r.Cells(24).Value))
        ' The amount is 10 × 3,50, written with a decimal comma.
        Assert.Equal("35,00", CStr(r.Cells(25).Value))
        Assert.Contains("Ok - Aggiunte righe selezionate", Messaggi(Sub() s.Button1.PerformClick()))
        Dim id = CInt(f.txtNumOrd.Text)
        ' The stored line keeps the past pack of 6, and Qnt is the typed 5 rather than the 10
        ' pieces.
        Assert.Equal(6.0, CDbl(Valore("select Conf from dettordini where idordine=@p0 and codart='STO-B2'", id)))
        Assert.Equal(5.0, CDbl(Valore("select Qnt from dettordini where idordine=@p0 and codart='STO-B2'", id)))
    End Sub

    ''' <summary>
    ''' A client with no past lines still gets the fast group, with zero rows.
    ''' </summary>
    <Fact>
    Public Sub Storico_OrdineFast_ClienteSenzaOrdini()
        ' Every past detail line of the principal is removed, so the history is empty.
        Sql("delete from dettordini where codman=@p0", codman)
        Dim f = NuovoOrdine()
        Dim s = ApriStorico(f)
        Messaggi(Sub() s.ButtonFast.PerformClick())
        Assert.True(s.GroupOrdineFast.Visible)
        Assert.Equal("# Righe: 0", s.Label3.Text)
    End Sub

    <Fact>
    Public Sub Storico_FiltriSenzaCliente()
        Dim f = NuovoOrdine()
        Dim s = ApriStorico(f)
        ' The client cleared on the history window: the period filter and TOP 100 search nothing, as Cerca.
        s.cbClienteS.Text = ""
        ' The protected OnLostFocus is raised by reflection after the client text is cleared, so
        ' the form reacts to the empty client. The assert shows that the period box does not stay
        ' checked, while the TOP 100 box does.
        GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(s.cbClienteS, {EventArgs.Empty})
        s.CheckBox1.Checked = True
        s.CheckBox2.Checked = True
        Assert.Equal({False, True}, {s.CheckBox1.Checked, s.CheckBox2.Checked})
    End Sub

    ''' <summary>
    ''' The same history row applied to a quote instead of the order.
    ''' </summary>
    <Fact>
    Public Sub Storico_ApplicaRigaAlPreventivo()
        Dim f = NuovoOrdine()
        Dim s = ApriStorico(f)
        SelezionaRiga(s, "STO-B2")
        ' No quote window open yet: nothing to apply to.
        Assert.Equal({"E' necessario aprire un preventivo"}, Messaggi(Sub() s.Button4.PerformClick()))
        ' The refused apply created no quote header for the principal.
        Assert.Equal(0L, CLng(Valore("select count(*) from preventivi where codman=@p0", codman)))
        ' This is the default instance of frmMain from My.Forms.
        Dim main = MelneNix.My.MyProject.Forms.frmMain
        Messaggi(Sub() main.PreventiviToolStripMenuItem.PerformClick())
        Dim p = MelneNix.Module1.FormPreventivo
        Messaggi(Sub()
                     p.Button6.PerformClick()
                     p.cbMandante.SelectedValue = CStr(codman)
                     p.EasycbCliente.SelectedValue = CStr(codcli)
                 End Sub)
        Assert.Equal({"Ok - Aggiunte righe selezionate"}, Messaggi(Sub() s.Button4.PerformClick()))
        Dim id = CInt(p.txtNumOrd.Text)
        Assert.Equal(3.0, CDbl(Valore("select Qnt from dettpreventivi where idordine=@p0 and codart='STO-B2'", id)))
        Assert.Equal(1, p.DettOrdine.Rows.Count)
        Assert.Equal(0, f.DettOrdine.Rows.Count)
    End Sub

    <Fact>
    Public Sub Storico_Top100_PiuOrdinatiPrima()
        Dim f = NuovoOrdine()
        Dim s = ApriStorico(f)
        s.CheckBox2.Checked = True
        Assert.Equal(2, s.DettStorico.Rows.Count)
        Assert.Equal("STO-A1", CStr(s.DettStorico.Rows(0).Cells(3).Value))
        Assert.Equal("10", CStr(s.DettStorico.Rows(0).Cells(9).Value))
        ' Unchecking the box restores the three single lines and the code column.
        s.CheckBox2.Checked = False
        Assert.True(s.DettStorico.Columns(3).Visible)
        Assert.Equal(3, s.DettStorico.Rows.Count)
    End Sub

    <Fact>
    Public Sub Varianti_TaglieColoriNellOrdine()
        ' With TC='SI', the order shows cmdVarianti and typing STO-V1 opens the size/colour grid.
        Sql("update mandanti set TC='SI' where codman=@p0", codman)
        Dim idart = CInt(Valore("select idmag from listino where idman=@p0", codman))
        Sql("insert into taglie (idart, destaglia) values (@p0, 'S'), (@p0, 'M')", idart)
        Sql("insert into coloriture (idart, descolore) values (@p0, 'Rosso')", idart)
        Dim f = NuovoOrdine()
        Assert.True(f.cmdVarianti.Visible)
        Dim v = Varianti(f.txtCodArticolo, "3", "2")
        Assert.Equal(4, v.GridTaglieColori.ColumnCount)
        Assert.Equal(3, v.GridTaglieColori.RowCount)
        Assert.Equal("Rosso", CStr(v.GridTaglieColori.Rows(2).Cells(1).Value))
        Assert.Equal("5", v.NumA.Text)
        ' Discount 3 is set on the order after the grid is filled but before cmdIns, so the insert
        ' reads it from the order's boxes.
        f.txtSc3.Text = "5"
        Messaggi(Sub() v.cmdIns.PerformClick())
        Dim id = CInt(f.txtNumOrd.Text)
        ' Only discount 3 set: every size row stores the same discount string.
        Assert.Equal(1L, CLng(Valore("select count(distinct scontistica) from dettordini where idordine=@p0", id)))
        ' Sizes S (3) and M (2) each become one line, described as article - colour - size.
        Assert.Equal(2, f.DettOrdine.Rows.Count)
        Assert.Equal("Maglia - Rosso - S", CStr(f.DettOrdine.Rows(0).Cells(2).Value))
        Assert.Equal(3.0, CDbl(Valore("select Qnt from dettordini where idordine=@p0 and Descrizione like '%- S'", id)))
        ' The M line's IDTaglia is the idt of size M in taglie.
        Assert.Equal(CLng(Valore("select idt from taglie where idart=@p0 and destaglia='M'", idart)), CLng(Valore("select IDTaglia from dettordini where idordine=@p0 and Descrizione like '%- M'", id)))
        ' The two size lines carry different idriga values.
        Assert.NotEqual(CStr(f.DettOrdine.Rows(0).Cells(0).Value), CStr(f.DettOrdine.Rows(1).Cells(0).Value))
    End Sub

    <Fact>
    Public Sub Varianti_OmaggioNelPreventivo()
        ' Only sizes, no colours, for this principal's article.
        Sql("update mandanti set TC='SI' where codman=@p0", codman)
        Dim idart = CInt(Valore("select idmag from listino where idman=@p0", codman))
        Sql("insert into taglie (idart, destaglia) values (@p0, 'S'), (@p0, 'M')", idart)
        Dim main = ApriProgramma("A")
        Messaggi(Sub() main.PreventiviToolStripMenuItem.PerformClick())
        Dim f = MelneNix.Module1.FormPreventivo
        Messaggi(Sub()
                     f.Button6.PerformClick()
                     f.cbMandante.SelectedValue = CStr(codman)
                     f.EasycbCliente.SelectedValue = CStr(codcli)
                 End Sub)
        Dim v = Varianti(f.txtCodArticolo, "1", "1")
        ' The gift option and the note are set on the quote after the grid is filled and before
        ' cmdIns.
        f.optOmaggio.Checked = True
        f.txtNoteR.Text = "Fiera"
        Messaggi(Sub() v.cmdIns.PerformClick())
        ' Both size lines of 1 piece should carry 'OMAGGIO - Fiera' in dettaglio.
        Dim id = CInt(f.txtNumOrd.Text)
        ' Each size row of a gift stores the note with one prefix.
        Assert.Equal(2L, CLng(Valore("select count(*) from dettpreventivi where idordine=@p0 and dettaglio='OMAGGIO - Fiera'", id)))
    End Sub

End Class
