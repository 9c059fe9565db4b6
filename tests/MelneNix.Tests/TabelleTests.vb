Imports System.Reflection

''' <summary>Tables and utilities: banks, zones, shipping, channels, seasons, properties, municipalities, log,
''' attachments, client files on FTP, data changes. Forms are opened as frmMain's menu handlers open them.</summary>
Public Class TabelleTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        ChiudiTutto()
    End Sub

    'As the menu handler: New form, MdiParent = frmMain, Show (the Load's messages are answered).
    Private Function Apri(Of T As {Form, New})(Optional attivo As String = Nothing) As T
        Dim main = ApriProgramma()
        Dim f As New T
        If attivo IsNot Nothing Then MelneNix.Module1.FormAttivo = attivo
        Messaggi(Sub()
                     f.MdiParent = main
                     f.Show()
                 End Sub)
        Return f
    End Function

    Private Shared Sub Evento(c As Control, nome As String, e As EventArgs)
        Dim m = c.GetType().GetMethods(BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).
            First(Function(x) x.Name = "On" & nome AndAlso x.GetParameters().Length = 1)
        m.Invoke(c, {e})
    End Sub

    'Double-click on the grid row whose column col holds testo.
    Private Shared Sub DoppioClic(g As DataGridView, col As Integer, testo As String)
        Dim r = g.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells(col).Value) = testo)
        g.CurrentCell = r.Cells(col)
        g.ClearSelection()
        r.Selected = True
        Evento(g, "DoubleClick", EventArgs.Empty)
    End Sub

    Private Shared Function Colonna(g As DataGridView, col As Integer) As List(Of String)
        Return g.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(col).Value)).ToList()
    End Function

    Private Shared Function Conta(sql As String, ParamArray v() As Object) As Long
        Return CLng(Valore(sql, v))
    End Function

    <Fact>
    Public Sub ZoneNuovaSalvaApriModificaElimina()
        Sql("delete from tabzone where deszon like 'P05%'")
        Sql("insert into tabzone (deszon) values ('P05 Zona Base')")
        Dim f = Apri(Of MelneNix.frmZone)()
        Assert.Contains("P05 Zona Base", Colonna(f.GridSpedizioni, 2))

        f.cmdNuovo.PerformClick()
        f.txtDescrizioneSped.Text = "P05 Zona Nord"
        Assert.Equal({"OK - Zona Salvata."}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        Assert.Equal(1L, Conta("select count(*) from tabzone where deszon='P05 Zona Nord'"))
        Assert.Contains("P05 Zona Nord", Colonna(f.GridSpedizioni, 2))

        'Open a row, change it: the same row is updated.
        DoppioClic(f.GridSpedizioni, 2, "P05 Zona Nord")
        Dim id = Valore("select codzon from tabzone where deszon='P05 Zona Nord'")
        Assert.Equal(CStr(id), f.txtIDSped.Text)
        f.cmdModifica.PerformClick()
        f.txtDescrizioneSped.Text = "P05 Zona Nord Est"
        Messaggi(Sub() f.cmdSalva.PerformClick())
        Assert.Equal("P05 Zona Nord Est", Valore("select deszon from tabzone where codzon=@p0", id))

        'A new row after opening one does not overwrite it.
        DoppioClic(f.GridSpedizioni, 2, "P05 Zona Nord Est")
        f.cmdNuovo.PerformClick()
        f.txtDescrizioneSped.Text = "P05 Zona Sud"
        Messaggi(Sub() f.cmdSalva.PerformClick())
        Assert.Equal("P05 Zona Nord Est", Valore("select deszon from tabzone where codzon=@p0", id))
        Assert.Equal(1L, Conta("select count(*) from tabzone where deszon='P05 Zona Sud'"))

        DoppioClic(f.GridSpedizioni, 2, "P05 Zona Sud")
        Assert.Equal({"Sei Sicuro di cancellare la riga selezionata ?", "OK - Zona Cancellata."},
                     Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes))
        Assert.Equal(0L, Conta("select count(*) from tabzone where deszon='P05 Zona Sud'"))
    End Sub

    <Fact>
    Public Sub ZoneSenzaDescrizioneOSenzaRiga()
        Sql("insert into tabzone (deszon) select 'P05 Zona Base' from dual where not exists (select 1 from tabzone where deszon='P05 Zona Base')")
        Dim f = Apri(Of MelneNix.frmZone)()
        f.cmdNuovo.PerformClick()
        Assert.Equal({"Inserire almeno la descrizione !"}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        f.cmdElimina.Enabled = True
        Assert.Equal({"Selezionare la riga"}, Messaggi(Sub() f.cmdElimina.PerformClick()))
    End Sub

    <Fact>
    Public Sub SpedizioniNuovaApriEliminaNonSovrascrive()
        Sql("delete from tabspedi where dessped like 'P05%'")
        Sql("insert into tabspedi (dessped) values ('P05 Corriere')")
        Dim f = Apri(Of MelneNix.frmSpedizioni)()
        DoppioClic(f.GridSpedizioni, 2, "P05 Corriere")
        f.cmdNuovo.PerformClick()
        f.txtDescrizioneSped.Text = "P05 Posta"
        Assert.Equal({"OK - Spedizione Salvata."}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        Assert.Equal(2L, Conta("select count(*) from tabspedi where dessped in ('P05 Corriere','P05 Posta')"))
        Assert.Contains(MelneNix.Module1.TabellaSpedizioni.Rows.Cast(Of DataRow), Function(r) CStr(r(1)) = "P05 Posta")

        DoppioClic(f.GridSpedizioni, 2, "P05 Posta")
        f.txtDescrizioneSped.Text = "P05 Posta Prioritaria"
        Messaggi(Sub() f.cmdSalva.PerformClick())
        DoppioClic(f.GridSpedizioni, 2, "P05 Posta Prioritaria")
        Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes)
        Assert.Equal(0L, Conta("select count(*) from tabspedi where dessped like 'P05 Posta%'"))
        Assert.DoesNotContain("P05 Posta Prioritaria", Colonna(f.GridSpedizioni, 2))
    End Sub

    <Fact>
    Public Sub StagioniLineeNuovaModificaElimina()
        Sql("delete from tablinea where deslinea like 'P05%'")
        Sql("insert into tablinea (deslinea) values ('P05 Estate')")
        Dim f = Apri(Of MelneNix.frmStagioniLinee)()
        DoppioClic(f.GridSpedizioni, 2, "P05 Estate")
        f.cmdNuovo.PerformClick()
        f.txtDescrizioneSped.Text = "P05 Inverno"
        Assert.Equal({"OK - Stagione/Linea Salvata."}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        Assert.Equal(1L, Conta("select count(*) from tablinea where deslinea='P05 Estate'"))
        DoppioClic(f.GridSpedizioni, 2, "P05 Inverno")
        f.cmdModifica.PerformClick()
        f.txtDescrizioneSped.Text = "P05 Inverno 2027"
        Messaggi(Sub() f.cmdSalva.PerformClick())
        Assert.Equal(1L, Conta("select count(*) from tablinea where deslinea='P05 Inverno 2027'"))
        DoppioClic(f.GridSpedizioni, 2, "P05 Inverno 2027")
        Assert.Equal({"Sei Sicuro di cancellare la riga selezionata ?", "OK - Stagione Cancellata."},
                     Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes))
        Assert.Equal(0L, Conta("select count(*) from tablinea where deslinea like 'P05 Inverno%'"))
    End Sub

    <Fact>
    Public Sub CanaliNuovoApriModificaElimina()
        Sql("delete from canalidistributivi where canale like 'P05%'")
        Dim f = Apri(Of MelneNix.FrmCanaliDistributivi)()
        f.cmdNuovo.PerformClick()
        f.txtNome.Text = "P05 GDO"
        Assert.Equal({"OK - Canale Distributivo Salvato."}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        Assert.Contains("P05 GDO", Colonna(f.GridOperatori, 1))
        DoppioClic(f.GridOperatori, 1, "P05 GDO")
        f.cmdModifica.PerformClick()
        f.txtNome.Text = "P05 Grande Distribuzione"
        Messaggi(Sub() f.cmdSalva.PerformClick())
        Assert.Equal(1L, Conta("select count(*) from canalidistributivi where canale='P05 Grande Distribuzione'"))
        Assert.Equal(0L, Conta("select count(*) from canalidistributivi where canale='P05 GDO'"))
        DoppioClic(f.GridOperatori, 1, "P05 Grande Distribuzione")
        Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes)
        Assert.Equal(0L, Conta("select count(*) from canalidistributivi where canale like 'P05%'"))
    End Sub

    <Theory>
    <InlineData("Proprieta", "tabproprieta")>
    <InlineData("VociBilancio", "tabvocibilancio")>
    <InlineData("Fornitori", "tabfornitori")>
    Public Sub ProprietaSalvaCommitApreElimina(attivo As String, tabella As String)
        Sql("delete from " & tabella & " where descrizione like 'P05%'")
        Sql("insert into " & tabella & " (descrizione) values ('P05 Prima')")
        Dim f = Apri(Of MelneNix.frmProprieta)(attivo)
        f.cmdNuovo.PerformClick()
        f.cbProprieta.Text = "P05 Seconda"
        Assert.Equal({"OK - Salvataggio eseguito con successo."}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        'Committed: another connection sees it.
        Assert.Equal(1L, Conta("select count(*) from " & tabella & " where descrizione='P05 Seconda'"))

        'Open a row, change it; then Nuovo + Salva adds a row instead of overwriting the opened one.
        DoppioClic(f.GridOperatori, 1, "P05 Prima")
        f.cmdModifica.PerformClick()
        f.cbProprieta.Text = "P05 Prima bis"
        Messaggi(Sub() f.cmdSalva.PerformClick())
        f.cmdNuovo.PerformClick()
        f.cbProprieta.Text = "P05 Terza"
        Messaggi(Sub() f.cmdSalva.PerformClick())
        Assert.Equal(3L, Conta("select count(*) from " & tabella & " where descrizione in ('P05 Prima bis','P05 Seconda','P05 Terza')"))

        DoppioClic(f.GridOperatori, 1, "P05 Terza")
        Assert.Equal({"Sei Sicuro di cancellare la riga selezionata ?", "OK - Operazione eseguita."},
                     Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes))
        Assert.Equal(0L, Conta("select count(*) from " & tabella & " where descrizione='P05 Terza'"))
        f.cmdNuovo.PerformClick()
        f.cbProprieta.Text = ""
        Assert.Equal({"Inserire almeno la descrizione !"}, Messaggi(Sub() f.cmdSalva.PerformClick()))
    End Sub

    <Fact>
    Public Sub ComuniCercaMentreScrivi()
        Sql("delete from codici where Comune like 'P05%'")
        Sql("insert into codici (Comune, Provincia, Cap, COD_COMUNE) values ('P05 Alfa','QX','99101','Z901'),('P05 Alfaro','QY','99102','Z902'),('P05 Beta','QX','99201','Z903')")
        Dim f = Apri(Of MelneNix.frmComuni)()
        Messaggi(Sub() f.txtCerca.Text = "P05 Alfa")
        Assert.Equal({"P05 Alfa", "P05 Alfaro"}, Colonna(f.GridOperatori, 1))
        Messaggi(Sub() f.txtCerca2.Text = "QY")
        Assert.Equal({"P05 Alfaro"}, Colonna(f.GridOperatori, 1))
        Messaggi(Sub() f.txtCerca.Text = "")
        Messaggi(Sub() f.txtCerca2.Text = "")
        Messaggi(Sub() f.txtCerca3.Text = "992")
        Assert.Equal({"P05 Beta"}, Colonna(f.GridOperatori, 1))
        Assert.Equal({"Nessuna corrispondenza trovata"}, Messaggi(Sub() f.txtCerca3.Text = "9929"))
    End Sub

    <Fact>
    Public Sub LogUltimiAccessiPrimaIPiuRecenti()
        Sql("delete from log where Operazione like 'P05%'")
        Sql("insert into log (IDOpe, Username, Operazione, data) values (1,'p05','P05 prima', now() + interval 1 day), (1,'p05','P05 dopo', now() + interval 2 day)")
        Try
            Dim f = Apri(Of MelneNix.frmLog)()
            Assert.Equal({"P05 dopo", "P05 prima"}, Colonna(f.GridDettagli, 2).Take(2))
            Assert.True(f.GridDettagli.Rows.Count <= 100)
        Finally
            Sql("delete from log where Operazione like 'P05%'")
        End Try
    End Sub

    <Fact>
    Public Sub InfoSwNoteDiRilascio()
        Dim f = Apri(Of MelneNix.frmInfoSw)()
        Assert.StartsWith("1.0.2024.84 (26-02-2024)", f.TextBox1.Text)
        Assert.Contains("1.0.2023.54 (30-06-2023)", f.TextBox1.Text)
        f.Button1.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class
