Imports System.Reflection

''' <summary>The main menu: every entry opens its form; and the jobs of the forms written for it (prima nota,
''' bilancio, consuntivo su ordinato, ottimizzazione tabelle).</summary>
Public Class MenuTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        ChiudiTutto()
    End Sub

    Private Shared Sub DoppioClic(c As Control)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Shared Function Apri(Of T As {Form, New})() As T
        Dim f As New T
        f.MdiParent = ApriProgramma()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Function Riga(g As DataGridView, col As Integer, testo As String) As DataGridViewRow
        Return g.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(r) CStr(r.Cells(col).Value) = testo)
    End Function

    <Fact>
    Public Sub PrimaNotaInserisceModificaCancella()
        Sql("delete from primanota where descrizione like 'i3f%'")
        Sql("delete from tabvocibilancio where descrizione like 'i3f%'")
        Sql("insert into tabvocibilancio (descrizione) values ('i3f Affitti')")
        Dim idvb = Valore("select idvb from tabvocibilancio where descrizione='i3f Affitti'")
        Dim f = Apri(Of MelneNix.frmPrimaNota)()
        f.cmdNuovo.PerformClick()
        f.txtData.Value = New Date(Now.Year, 3, 15)
        f.txtDescrizione.Text = "i3f affitto marzo"
        f.cbVoce.SelectedValue = CStr(idvb)
        f.txtUscite.Text = "1.200,50"
        Assert.Equal({"OK - Movimento di prima nota salvato."}, Messaggi(Sub() f.cmdSalva.PerformClick()))
        Assert.Equal(1200.5, CDbl(Valore("select uscite from primanota where descrizione='i3f affitto marzo' and idvb=@p0 and data=@p1", idvb, New Date(Now.Year, 3, 15))))

        Dim r = Riga(f.GridPrimaNota, 2, "i3f affitto marzo")
        Assert.Equal("i3f Affitti", r.Cells(3).Value)
        f.GridPrimaNota.CurrentCell = r.Cells(0)
        DoppioClic(f.GridPrimaNota)
        Assert.Equal("1.200,50", f.txtUscite.Text)
        f.cmdModifica.PerformClick()
        f.txtUscite.Text = "1.300"
        Messaggi(Sub() f.cmdSalva.PerformClick())
        Assert.Equal(1300.0, CDbl(Valore("select uscite from primanota where descrizione='i3f affitto marzo'")))
        Assert.Equal(1L, CLng(Valore("select count(*) from primanota where descrizione like 'i3f%'")))

        f.GridPrimaNota.CurrentCell = Riga(f.GridPrimaNota, 2, "i3f affitto marzo").Cells(0)
        DoppioClic(f.GridPrimaNota)
        Messaggi(Sub() f.cmdElimina.PerformClick(), DialogResult.Yes)
        Assert.Equal(0L, CLng(Valore("select count(*) from primanota where descrizione like 'i3f%'")))
        Assert.Null(Riga(f.GridPrimaNota, 2, "i3f affitto marzo"))
    End Sub

    <Fact>
    Public Sub BilancioSommaLaPrimaNotaPerVoce()
        Sql("delete from primanota where descrizione like 'i3f%'")
        Sql("delete from tabvocibilancio where descrizione like 'i3f%'")
        Sql("insert into tabvocibilancio (descrizione) values ('i3f Provvigioni'), ('i3f Spese')")
        Sql("insert into primanota (data, descrizione, idvb, entrate, uscite) select '1999-02-01', 'i3f p1', idvb, 1000, 0 from tabvocibilancio where descrizione='i3f Provvigioni'")
        Sql("insert into primanota (data, descrizione, idvb, entrate, uscite) select '1999-05-01', 'i3f p2', idvb, 500.5, 0 from tabvocibilancio where descrizione='i3f Provvigioni'")
        Sql("insert into primanota (data, descrizione, idvb, entrate, uscite) select '1999-06-01', 'i3f s1', idvb, 0, 300 from tabvocibilancio where descrizione='i3f Spese'")
        Sql("insert into primanota (data, descrizione, idvb, entrate, uscite) select '2000-01-01', 'i3f fuori', idvb, 0, 99 from tabvocibilancio where descrizione='i3f Spese'")
        Dim f = Apri(Of MelneNix.FrmBilancio)()
        f.DateDal.Value = New Date(1999, 1, 1)
        f.DateAl.Value = New Date(1999, 12, 31)
        Assert.Empty(Messaggi(Sub() f.cmdCerca.PerformClick()))
        Dim r = Riga(f.GridBilancio, 0, "i3f Provvigioni")
        Assert.Equal({"1.500,50", "0,00", "1.500,50"}, {r.Cells(1).Value, r.Cells(2).Value, r.Cells(3).Value})
        r = Riga(f.GridBilancio, 0, "i3f Spese")
        Assert.Equal({"0,00", "300,00", "-300,00"}, {r.Cells(1).Value, r.Cells(2).Value, r.Cells(3).Value})
        Assert.Equal("Entrate: 1.500,50   Uscite: 300,00   Saldo: 1.200,50", f.lblTotale.Text)
    End Sub

    <Fact>
    Public Sub ConsuntivoSommaGliOrdiniPerMandanteEAgente()
        Sql("delete from ordini where codman in (select codman from mandanti where RagSoc like 'i3f%')")
        Sql("delete from mandanti where RagSoc like 'i3f%'")
        Sql("delete from agenti where RagSoc like 'i3f%'")
        Sql("insert into mandanti (RagSoc) values ('i3f Mandante')")
        Sql("insert into agenti (RagSoc) values ('i3f Agente A'), ('i3f Agente B')")
        Dim man = Valore("select codman from mandanti where RagSoc='i3f Mandante'")
        Dim ageA = CInt(Valore("select codage from agenti where RagSoc='i3f Agente A'"))
        Dim ageB = Valore("select codage from agenti where RagSoc='i3f Agente B'")
        Sql("insert into ordini (numord, codman, codage, DataOrd, imponibile, totaleord) values " &
            "(1, @p0, @p1, '1998-03-01', 100, 122), (2, @p0, @p1, '1998-04-01', 50.25, 61.31), " &
            "(3, @p0, @p2, '1998-05-01', 1000, 1220), (4, @p0, @p1, '1997-12-31', 7, 7)", man, ageA, ageB)

        Dim f = Apri(Of MelneNix.frmConsuntivoO)()
        f.DateDal.Value = New Date(1998, 1, 1)
        f.DateAl.Value = New Date(1998, 12, 31)
        Assert.Empty(Messaggi(Sub() f.cmdCerca.PerformClick()))
        Dim r = Riga(f.GridConsuntivo, 0, "i3f Mandante")
        Assert.Equal({"3", "1.150,25", "1.403,31"}, {r.Cells(1).Value, r.Cells(2).Value, r.Cells(3).Value})
        ChiudiTutto()

        'An agent sees only his own orders (he has no clients: the loading window says so).
        Dim main As Form = Nothing
        Messaggi(Sub() main = ApriProgramma("Ag", ageA))
        f = New MelneNix.frmConsuntivoO With {.MdiParent = main}
        f.Show()
        f.DateDal.Value = New Date(1998, 1, 1)
        f.DateAl.Value = New Date(1998, 12, 31)
        Assert.Empty(Messaggi(Sub() f.cmdCerca.PerformClick()))
        Assert.False(f.cbAgente.Enabled)
        r = Riga(f.GridConsuntivo, 0, "i3f Mandante")
        Assert.Equal({"2", "150,25"}, {r.Cells(1).Value, r.Cells(2).Value})
    End Sub

    <Fact>
    Public Sub OttimizzaLeTabelleScelte()
        Dim f = Apri(Of MelneNix.frmOttimizza)()
        f.ListBox1.SelectedItem = "primanota"
        Assert.Equal({"OK - Ottimizzazione tabelle terminata."}, Messaggi(Sub() f.cmdOttimizza.PerformClick()))
        Assert.Equal(1, f.GridEsito.Rows.Count)
        Assert.Equal({"primanota", "OK"}, {f.GridEsito.Rows(0).Cells(0).Value, f.GridEsito.Rows(0).Cells(1).Value})
    End Sub

End Class
