Imports System.Reflection

''' <summary>Master data: clients (frmClienti), principals (frmMandanti), principal-client cards (frmMandCli),
''' stepped budget (frmListaS), article list (frmArticoli).</summary>
Public Class AnagraficheTests
    Implements IDisposable

    Private codman As Integer
    Private main As MelneNix.frmMain

    Public Sub New()
        Sql("delete from mand_cli where codcli in (select codcli from clienti where RagSoc like 'P06 %')")
        Sql("delete from targets where codcli in (select codcli from clienti where RagSoc like 'P06 %')")
        Sql("delete from ordini where codcli in (select codcli from clienti where RagSoc like 'P06 %')")
        Sql("delete from clienti where RagSoc like 'P06 %'")
        Sql("delete from listino where codicearticolo like 'P06-%'")
        Sql("insert into mandanti (RagSoc, nazione) select 'P06 Mandante', 'IT' from dual where not exists (select 1 from mandanti where RagSoc='P06 Mandante')")
        codman = CInt(Valore("select codman from mandanti where RagSoc='P06 Mandante'"))
        main = ApriProgramma("A")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ChiudiTutto()
    End Sub

    ''' <summary>Raises a control's event as the user would (OnClick, OnDoubleClick, OnValidated...).</summary>
    Private Shared Sub Alza(c As Control, metodo As String)
        c.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(EventArgs)}, Nothing).Invoke(c, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    'From its entry in the main window's menu.
    Private Function Apri(Of T As Form)(voce As ToolStripMenuItem) As T
        voce.PerformClick()
        Application.DoEvents()
        Return main.MdiChildren.OfType(Of T)().Last()
    End Function

    ''' <summary>New client through Nuovo and Salva; answers No to the offer of a principal card.</summary>
    Private Function NuovoCliente(f As MelneNix.frmClienti, nome As String) As List(Of String)
        f.Button11.PerformClick()
        f.txtRagSoc.Text = nome
        f.cbCategoria.Text = "Dettaglio"
        f.txtCitta.Text = "Roma"
        f.CheckBox2.Checked = True
        Return Messaggi(Sub() f.Button10.PerformClick(), DialogResult.No)
    End Function

    Private Sub Cerca(f As MelneNix.frmClienti, testo As String)
        f.txtCerca.Text = testo
        f.Button12.PerformClick()
    End Sub

    <Fact>
    Public Sub Cliente_nuovo_salvato_e_trovato()
        Dim f = Apri(Of MelneNix.frmClienti)(main.ClientiToolStripMenuItem)
        Dim m = NuovoCliente(f, "P06 Cliente Uno")
        Assert.Contains("OK - Cliente Salvato.", m)
        Dim id = CInt(Valore("select codcli from clienti where RagSoc='P06 Cliente Uno'"))
        Assert.Equal(id.ToString, f.txtIDCliente.Text)
        ' Consenso comes from its own box (CheckBox2), Informativa from CheckBox1.
        Assert.Equal("S", Valore("select Consenso from clienti where codcli=@p0", id))
        Assert.Equal("N", Valore("select Informativa from clienti where codcli=@p0", id))
        Cerca(f, "P06 Cliente Uno")
        Assert.Equal(1, f.GridOperatori.Rows.Count)
        Assert.Equal(id.ToString, f.GridOperatori.Rows(0).Cells(0).Value)
        Assert.Equal("Roma", f.GridOperatori.Rows(0).Cells(4).Value)
        Assert.Equal("Numero Clienti: 1", f.NB.Text)
    End Sub

    <Fact>
    Public Sub Cliente_senza_ragione_sociale_non_salvato()
        Dim f = Apri(Of MelneNix.frmClienti)(main.ClientiToolStripMenuItem)
        Dim m = NuovoCliente(f, "")
        Assert.Equal({"Inserire almeno la ragione sociale !"}, m.ToArray)
    End Sub

    <Fact>
    Public Sub Cliente_aperto_modificato_ed_eliminato()
        Sql("insert into clienti (RagSoc) values ('P06 Cliente Due')")
        Dim f = Apri(Of MelneNix.frmClienti)(main.ClientiToolStripMenuItem)
        Cerca(f, "P06 Cliente Due")
        f.GridOperatori.Rows(0).Cells(0).Selected = True
        Alza(f.GridOperatori, "OnDoubleClick")
        Assert.True(f.Cliente.Visible)
        Assert.Equal("P06 Cliente Due", f.txtRagSoc.Text)
        f.Button8.PerformClick()
        f.txtTelefono1.Text = "06123456"
        ' Nothing binds the category combo (the form has no Load), so a reopened client shows none and it is typed again.
        Assert.Equal({"ATTENZIONE ! - La categoria ciente non può essere vuota."}, Messaggi(Sub() f.Button10.PerformClick()).ToArray)
        f.cbCategoria.Text = "Dettaglio"
        Messaggi(Sub() f.Button10.PerformClick(), DialogResult.No)
        Assert.Equal("06123456", Valore("select telef1 from clienti where RagSoc='P06 Cliente Due'"))
        Dim m = Messaggi(Sub() f.Button4.PerformClick(), DialogResult.Yes)
        Assert.Contains("OK - Cliente Cancellato.", m)
        Assert.Equal(0L, Valore("select count(*) from clienti where RagSoc='P06 Cliente Due'"))
    End Sub

    <Fact>
    Public Sub Cliente_credenziali_web_generate_e_cancellate()
        Dim f = Apri(Of MelneNix.frmClienti)(main.ClientiToolStripMenuItem)
        NuovoCliente(f, "P06 Web")
        Alza(f.PictureBox1, "OnClick")
        Assert.StartsWith("P06W", f.txtUsername.Text)
        Assert.Equal(6, f.txtPassword.Text.Length)
        Alza(f.PictureBox2, "OnClick")
        Assert.Equal("", f.txtUsername.Text & f.txtPassword.Text)
    End Sub

    <Fact>
    Public Sub Cliente_nazione_filtro_maiuscola()
        Dim f = Apri(Of MelneNix.frmClienti)(main.ClientiToolStripMenuItem)
        f.txtNazioneR.Text = "it"
        Alza(f.txtNazioneR, "OnValidated")
        Assert.Equal("IT", f.txtNazioneR.Text)
    End Sub

    <Fact>
    Public Sub Scheda_mandante_cliente_salvata_da_frmMandCli()
        Dim f = Apri(Of MelneNix.frmClienti)(main.ClientiToolStripMenuItem)
        NuovoCliente(f, "P06 Scheda")
        Dim id = CInt(f.txtIDCliente.Text)
        Dim s As New MelneNix.frmMandCli With {.MdiParent = main}   'as frmClienti opens it
        s.Show()
        s.txtIDCli.Text = id.ToString
        s.cmdSalva.Enabled = True
        Assert.Equal({"Inserire almeno cliente e mandante !"}, Messaggi(Sub() s.cmdSalva.PerformClick()).ToArray)
        s.cbMandante.SelectedValue = codman.ToString
        s.txtIDMan.Text = codman.ToString
        s.txtSc1.Text = "10"
        s.txtListino.Text = "2"
        Assert.Contains("OK - Scheda Mandante-Cliente salvata.", Messaggi(Sub() s.cmdSalva.PerformClick()))
        Assert.Equal(10.0, Valore("select SC_1_01 from mand_cli where codcli=@p0 and codman=@p1", id, codman))
        s.txtSc1.Text = "12"
        Messaggi(Sub() s.cmdSalva.PerformClick())
        Assert.Equal(1L, Valore("select count(*) from mand_cli where codcli=@p0", id))
        Dim v As New MelneNix.frmMandCli
        v.VisualizzaDati(codman.ToString, id.ToString)
        Assert.Equal("12", v.txtSc1.Text)
        Assert.Equal("P06 Scheda", v.txtRagSocC.Text)
    End Sub

    <Fact>
    Public Sub Budget_a_step_del_cliente()
        Dim f = Apri(Of MelneNix.frmClienti)(main.ClientiToolStripMenuItem)
        NuovoCliente(f, "P06 Step")
        Dim id = CInt(f.txtIDCliente.Text)
        Sql("insert into targets (codman, codcli, data, periodo, Imp01O, Imp02O, Imp03O, Imp04O) values (@p0, @p1, curdate(), year(curdate()), 1000, 2000, 0, 0)", codman, id)
        Sql("insert into ordini (numOrd, DataOrd, CodMan, CodCli, Imponibile) values (1, curdate(), @p0, @p1, 1500)", codman, id)
        f.cmdBudgetStep.PerformClick()
        Dim l = MelneNix.My.MyProject.Forms.frmListaS
        Assert.True(l.Visible)
        Assert.Equal(4, l.GridListaOrdini.Rows.Count)
        Assert.Equal("50%", l.GridListaOrdini.Rows(0).Cells(4).Value)
        Assert.Equal("-25%", l.GridListaOrdini.Rows(1).Cells(4).Value)
        Assert.Equal("0", l.GridListaOrdini.Rows(2).Cells(4).Value)
    End Sub

    <Fact>
    Public Sub Budget_a_step_assente_messaggio()
        Dim f = Apri(Of MelneNix.frmClienti)(main.ClientiToolStripMenuItem)
        NuovoCliente(f, "P06 Senza Step")
        Assert.Equal({"ATTENZIONE! - Non esistono BUDGET con STEP per il cliente selezionato."}, Messaggi(Sub() f.cmdBudgetStep.PerformClick()).ToArray)
    End Sub

    <Fact>
    Public Sub Mandanti_ricerca_per_nome()
        Dim f = Apri(Of MelneNix.frmMandanti)(main.GiudiciToolStripMenuItem)
        f.txtCerca.Text = "P06 Mand"
        Application.DoEvents()
        Assert.Equal(1, f.GridOperatori.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        f.txtNazioneR.Text = "it"
        Alza(f.txtNazioneR, "OnValidated")
        Assert.Equal("IT", f.txtNazioneR.Text)
    End Sub

    <Fact>
    Public Sub Articoli_elenco_del_mandante_filtrato()
        Sql("insert into listino (codicearticolo, descrizione, listinoass, idman, ScontoArticolo1) values ('P06-A1', 'Vite', 1.5, @p0, 5), ('P06-A2', 'Bullone', 2, @p0, 0)", codman)
        Dim f = Apri(Of MelneNix.frmArticoli)(main.ListiniToolStripMenuItem)
        f.cbMan.Text = "P06 Mandante"
        f.CaricaElencoArticoli()
        Assert.Equal(2, f.GridArticoli.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        f.txtCerca2.Text = "vite"
        f.CaricaElencoArticoli()
        Assert.Equal("P06-A1", f.GridArticoli.Rows(0).Cells(1).Value)
        Assert.Equal("5", f.GridArticoli.Rows(0).Cells(11).Value)
        Assert.Equal("Numero Articoli: 1", f.NB.Text)
    End Sub

End Class
