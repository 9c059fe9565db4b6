Imports System.Reflection

''' <summary>The imports: frmImport (Import file .csv) and frmImportExcel (Import listino Excel).</summary>
Public Class ImportTests
    Implements IDisposable

    ''' <summary>
    ''' The sample CSV is looked up three folders above the test binaries' base directory.
    ''' GetFullPath folds the ".." parts into one absolute path, and that path is the text later
    ''' compared with txtFile.Text after the dialog returns it.
    ''' </summary>
    Private ReadOnly Csv As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "ImportDocumento.csv"))

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs after every test in this class, so windows one test opens never reach the next.
        ChiudiTutto()
    End Sub

    Private Function Apri() As MelneNix.frmMain
        ' Rows left by earlier runs are removed before the inserts. This leaves exactly one
        ' 'Cliente Import' and one 'Mandante Import', so FindStringExact and the RagSoc lookups in
        ' Valore each meet a single row.
        Sql("delete from clienti where RagSoc like '% Import'")
        Sql("delete from mandanti where RagSoc like '% Import'")
        Sql("insert into clienti (RagSoc) values ('Cliente Import')")
        Sql("insert into mandanti (RagSoc) values ('Mandante Import')")
        Return ApriProgramma("A")
    End Function

    'From frmMain's menu: Import › Fatture.
    Private Function ApriImport(main As MelneNix.frmMain) As MelneNix.frmImport
        main.FattureToolStripMenuItem.PerformClick()
        ' Single throws if the click opened no frmImport child or more than one, so a wrong menu
        ' wiring fails here rather than later.
        Return main.MdiChildren.OfType(Of MelneNix.frmImport)().Single()
    End Function

    'From frmMain's menu: Import listino Excel.
    Private Function ApriExcel(main As MelneNix.frmMain) As MelneNix.frmImportExcel
        main.ImportListinoExcelToolStripMenuItem.PerformClick()
        Return main.MdiChildren.OfType(Of MelneNix.frmImportExcel)().Single()
    End Function

    ''' <summary>Runs the action; when its file dialog shows, types the path and presses Open (Nothing: Cancel).</summary>
    Private Sub ScegliFile(dlg As FileDialog, percorso As String, azione As Action)
        ' campo reads a non-public instance field of FileDialog by name, through reflection, from
        ' the dialog passed in.
        Dim campo = Function(n As String) GetType(FileDialog).GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dlg)
        ' This is a WinForms timer, so Tick is raised by the message loop. While azione sits in
        ' the modal dialog, the dialog's own loop keeps the ticks coming every 100 ms.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim nome = CType(campo("fileNameComboBox"), ComboBox)
                               ' While the combo box is not yet on a visible form, the dialog is
                               ' not shown yet. The tick returns and the next one tries again.
                               If nome.FindForm() Is Nothing OrElse Not nome.FindForm().Visible Then Exit Sub
                               ' The timer is stopped before any button is pressed, so a later
                               ' tick cannot act on the same dialog twice or on another one.
                               t.Stop()
                               If percorso Is Nothing Then
                                   CType(campo("cancelButton"), Button).PerformClick()
                               Else
                                   nome.Text = percorso
                                   CType(campo("openSaveButton"), Button).PerformClick()
                               End If
                           End Sub
        t.Start()
        Try
            azione()
        Finally
            ' The Finally stops and disposes the timer even when azione throws or no dialog ever
            ' showed, so no tick fires into a later test.
            t.Stop()
            t.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ImportApreSenzaSceltaEConPannelliPerUtenteNascosti()
        Dim f = ApriImport(Apri())
        Assert.Same(MelneNix.Module1.TabellaMandanti, f.cbMandante.DataSource)
        Assert.Same(MelneNix.Module1.TabellaClienti, f.cbCliente.DataSource)
        Assert.Same(MelneNix.Module1.TabellaAgenti, f.cbAgente.DataSource)
        ' -1 means the combo opens with no entry chosen, which also leaves txtIDMan empty.
        Assert.Equal(-1, f.cbMandante.SelectedIndex)
        Assert.Equal("", f.txtIDMan.Text)
        'The per-user panels show only for user names that are hidden (blank) in the code.
        Assert.False(f.GroupBoxPromo.Visible OrElse f.GroupBoxWelnevio.Visible OrElse f.GroupBoxZalmeto.Visible OrElse f.GroupBoxElvirix.Visible OrElse f.GroupBoxTornedor.Visible)
        Assert.True(f.Button1.Enabled)
    End Sub

    <Fact>
    Public Sub ImportSceltaFileERimuoviFile()
        Dim f = ApriImport(Apri())
        ScegliFile(f.OpenFileDialog1, Csv, Sub() f.Button2.PerformClick())
        Assert.Equal(Csv, f.txtFile.Text)
        'Cancelling the dialog keeps the file chosen before.
        ScegliFile(f.OpenFileDialog1, Nothing, Sub() f.Button2.PerformClick())
        Assert.Equal(Csv, f.txtFile.Text)
        'Button9 sits in a per-user panel that hidden text shows and enables (mandante 12); shown here by hand.
        f.GroupBoxPromo.Visible = True
        f.GroupBoxPromo.Enabled = True
        f.Button9.Enabled = True
        f.Button9.PerformClick()
        Assert.Equal("", f.txtFile.Text)
    End Sub

    <Fact>
    Public Sub ImportChiudiNascondeLaFinestra()
        Dim f = ApriImport(Apri())
        f.Button23.PerformClick()
        ' Button23 only hides frmImport; compare ExcelMandanteEClienteDannoGliId, where BtnChiudi
        ' disposes frmImportExcel.
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub ExcelMandanteEClienteDannoGliId()
        Dim ff = ApriExcel(Apri())
        Assert.Equal(-1, ff.cbMandante.SelectedIndex)
        Assert.Equal("", ff.txtIDMan.Text)
        ' The choice is made through SelectedIndex, so the form's selection handler runs and must
        ' copy the key into txtIDMan.
        ff.cbMandante.SelectedIndex = ff.cbMandante.FindStringExact("Mandante Import")
        Assert.Equal(CStr(Valore("select codman from mandanti where RagSoc='Mandante Import'")), ff.txtIDMan.Text)
        ff.cbCliente.SelectedIndex = ff.cbCliente.FindStringExact("Cliente Import")
        Assert.Equal(CStr(Valore("select codcli from clienti where RagSoc='Cliente Import'")), ff.txtIDCli.Text)
        ff.BtnChiudi.PerformClick()
        Assert.True(ff.IsDisposed)
    End Sub

    <Fact>
    Public Sub ExcelOkSenzaFileMandanteOColonneDaIlMessaggio()
        Dim ff = ApriExcel(Apri())
        ' The checks come in order: first the file, then the principal, then the column mapping.
        ' Each step fills in the field the previous message asked for, so exactly one message is
        ' expected each time.
        Assert.Equal({"Selezionare il file da importare"}, Messaggi(Sub() ff.BtnOK.PerformClick()))
        ff.txtFile.Text = Csv
        Assert.Equal({"Selezionare la mandante"}, Messaggi(Sub() ff.BtnOK.PerformClick()))
        ff.cbMandante.SelectedIndex = ff.cbMandante.FindStringExact("Mandante Import")
        Assert.Equal({"E' necessario associare codice, descrizione e prezzo"}, Messaggi(Sub() ff.BtnOK.PerformClick()))
        ' None of the refused attempts may have written rows into listino for the principal.
        Assert.Equal(0L, CLng(Valore("select count(*) from listino where idman=(select codman from mandanti where RagSoc='Mandante Import')")))
    End Sub

End Class
