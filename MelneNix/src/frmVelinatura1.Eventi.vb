Partial Public Class frmVelinatura1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fires on uncheck as well as check without reading Checked, so visibility ends up as the
    ''' last-run handler set it.
    ''' </summary>
    Private Sub ComputateAll_CheckedChanged(sender As Object, e As EventArgs) Handles ComputateAll.CheckedChanged
        ' Checking ComputateAll is the one option in this file that shows Button1, the button that
        ' reloads the list through CaricaElencoFatture(True).
        Button1.Visible = True
    End Sub

    ''' <summary>
    ''' Like the next two handlers, this only hides the button.
    ''' </summary>
    Private Sub ComputateT_CheckedChanged(sender As Object, e As EventArgs) Handles ComputateT.CheckedChanged
        Button1.Visible = False
    End Sub

    Private Sub ComputateP_CheckedChanged(sender As Object, e As EventArgs) Handles ComputateP.CheckedChanged
        Button1.Visible = False
    End Sub

    Private Sub NonComputate_CheckedChanged(sender As Object, e As EventArgs) Handles NonComputate.CheckedChanged
        Button1.Visible = False
    End Sub


    ''' <summary>"Escludi le computate chiuse" of the list: the P and T documents whose settled amounts differ.</summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        CaricaElencoFatture(True)
        ' Label2 is shown only after the reload returns, and nothing in this file hides it again.
        Label2.Visible = True
    End Sub

    ''' <summary>Opens the month split of the document (list layout) on the Agenzia / Agente / Agente1 tabs.</summary>
    Private Sub GridOrdini_DoubleClick(sender As Object, e As EventArgs) Handles GridOrdini.DoubleClick
        ' A visible Label64 locks the grid: this handler, the cell click, the cell edit and
        ' Button14 each check it before acting on the current row.
        If Label64.Visible Or GridOrdini.CurrentRow Is Nothing Then Exit Sub
        Dim r As DataGridViewRow = GridOrdini.CurrentRow
        ' A row whose cell 1 is empty (Nothing & "" gives "") is ignored, the same test cmdSalva
        ' uses to skip rows.
        If r.Cells(1).Value & "" = "" Then Exit Sub
        ' All three tabs get the same document number, date and taxable amount, and their due-date
        ' boxes are cleared.
        For Each t As TextBox In {txtNumDoc, txtNumDoc1, txtNumDoc2}
            t.Text = r.Cells(3).Value
        Next
        For Each t As TextBox In {txtDataDoc, txtDataDoc1, txtDataDoc2}
            t.Text = r.Cells(2).Value
        Next
        For Each t As TextBox In {txtDataScad, txtDataScad1, txtDataScad2}
            t.Text = ""
        Next
        For Each t As TextBox In {txtImponibileTotale, txtImponibileTotale1, txtImponibileTotale2}
            t.Text = r.Cells(6).Value
        Next
        ' The cells follow the column layout cmdStampa prints: 7/8 are PercAz/ImpAz, 10/11
        ' PercAg/ImpAg, 13/14 PercAg1/ImpAg1; cells 9, 12 and 15 (the ImpAzI, ImpAgI and ImpAg1I
        ' columns) are not copied.
        txtPercAz.Text = r.Cells(7).Value
        txtImportoAz.Text = r.Cells(8).Value
        txtPercAg.Text = r.Cells(10).Value
        txtImportoAg.Text = r.Cells(11).Value
        txtPercAg1.Text = r.Cells(13).Value
        txtImportoAg1.Text = r.Cells(14).Value
        txtIDMan1.Text = r.Cells(16).Value
        ' CInt requires cell 16 to hold a number, or the call throws before the tabs are shown.
        TrovaInFattProv1(r.Cells(3).Value, r.Cells(2).Value, CInt(r.Cells(16).Value))
        TabControl1.Visible = True
        ' txtIDRiga is read after TrovaInFattProv1 returns, so the delete button follows whatever
        ' that call left in it; empty means there is no split row to delete.
        cmdElimina.Enabled = txtIDRiga.Text <> ""
    End Sub

    Private Sub GridOrdini_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridOrdini.CellContentClick
        ' RowIndex is -1 for a header click, which is skipped; cell 18 goes into txtIDFat as text,
        ' with Nothing becoming "".
        If e.RowIndex >= 0 And Not Label64.Visible Then txtIDFat.Text = GridOrdini.Rows(e.RowIndex).Cells(18).Value & ""
    End Sub

    ''' <summary>Closes the month split.</summary>
    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click, PictureBox7.Click
        ' PictureBox6 and PictureBox7 share this handler, so either one hides the tabs and empties
        ' their fields.
        TabControl1.Visible = False
        Svuotacampi()
    End Sub

    ''' <summary>The month boxes take numbers only, shown with two decimals.</summary>
    Private Sub TextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox3.KeyPress, TextBox4.KeyPress, TextBox5.KeyPress, TextBox6.KeyPress, TextBox7.KeyPress, TextBox8.KeyPress, TextBox9.KeyPress, TextBox10.KeyPress, TextBox11.KeyPress, TextBox12.KeyPress,
            TextBox25.KeyPress, TextBox26.KeyPress, TextBox27.KeyPress, TextBox28.KeyPress, TextBox29.KeyPress, TextBox30.KeyPress, TextBox31.KeyPress, TextBox32.KeyPress, TextBox33.KeyPress, TextBox34.KeyPress, TextBox35.KeyPress, TextBox36.KeyPress
        ' The grid's own KeyPress at the bottom of the file uses the same filter.
        FiltraNumeri.OnlyNumbersAndComma(sender, e)
    End Sub

    Private Sub TextBox_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox3.Validating, TextBox4.Validating, TextBox5.Validating, TextBox6.Validating, TextBox7.Validating, TextBox8.Validating, TextBox9.Validating, TextBox10.Validating, TextBox11.Validating, TextBox12.Validating,
            TextBox25.Validating, TextBox26.Validating, TextBox27.Validating, TextBox28.Validating, TextBox29.Validating, TextBox30.Validating, TextBox31.Validating, TextBox32.Validating, TextBox33.Validating, TextBox34.Validating, TextBox35.Validating, TextBox36.Validating
        VerNumeric(sender, True)
    End Sub

    ''' <summary>Sposta T.: every listed invoice into fattprovpag (list layout, as frmVelinatura does).</summary>
    Private Sub cmdSalva_Click(sender As Object, e As EventArgs) Handles cmdSalva.Click
        If DaFatture.Checked = False Then
            MsgBox("ATTENZIONE !!! - Non puoi spostare nessun documento perchè non hai selezionato le fatture dalla tabella Fatture.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        cn.ConnectionString = strConn
        cn.Open()
        ' The condition "where 0" matches no row, so the recordset opens empty but keeps the
        ' table's columns; the dynamic, optimistic cursor lets SpostaRiga add rows through it.
        rs.Open("select * from fattprovpag where 0", cn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' One connection and one recordset serve every row; they are closed only after the loop
        ' ends.
        For Each r As DataGridViewRow In GridOrdini.Rows
            If r.Cells(1).Value & "" <> "" Then frmVelinatura.SpostaRiga(rs, r)
        Next
        rs.Close()
        cn.Close()
        MsgBox("Ok ! Operazione eseguita con successo.", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        ' The flag passed is True only when the source is the Fatture table and the grid is not
        ' locked by Label64.
        frmVelinatura.SpostaSelezionata(DaFatture.Checked And Not Label64.Visible, GridOrdini.CurrentRow)
    End Sub

    ''' <summary>Elimina: deletes the month split of the open document and puts its fattprovpag row back.</summary>
    Private Sub cmdElimina_Click(sender As Object, e As EventArgs) Handles cmdElimina.Click
        If txtIDRiga.Text = "" Then
            MsgBox("Selezionare la riga", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If MsgBox("Sei Sicuro di cancellare la riga selezionata ?", vbQuestion + vbYesNo) = vbNo Then Exit Sub
        ' the document's fattprovpag row gives back what the save wrote: the matured amounts come off the
        ' settled ones, and the status and the years are cleared
        EseguiSql("UPDATE fattprovpag p JOIN fattprovpag1 s ON p.numfat = s.numfat AND p.datafat = s.datafat AND p.codman = s.codman " &
            "SET p.impazl = p.impazl - s.maturatoAz, p.impagl = p.impagl - s.maturatoAg, p.impag1l = p.impag1l - s.maturatoAg1, " &
            "p.computata = NULL, p.competenza = NULL, p.competenza2 = NULL WHERE s.idriga = ?", txtIDRiga.Text)
        ' The DELETE must come after the update above, because that update finds the amounts
        ' through the fattprovpag1 row being removed; for example impazl 500 with maturatoAz 120
        ' becomes 380 only while the row still exists.
        Dim cn As New ADODB.Connection
        Dim cmd As New ADODB.Command
        cn.ConnectionString = strConn
        cn.Open()
        cmd.ActiveConnection = cn
        cmd.CommandText = "DELETE FROM fattprovpag1 WHERE idriga = ?"
        ' The id is bound as an integer; CLng requires txtIDRiga to hold a number, since the
        ' earlier check only rules out an empty box.
        cmd.Parameters.Append(cmd.CreateParameter("idriga", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, , CLng(txtIDRiga.Text)))
        cmd.Execute()
        cn.Close()
        ' Clearing the id and disabling the button keeps a second click from targeting the row
        ' just deleted.
        txtIDRiga.Text = ""
        cmdElimina.Enabled = False
        TabControl1.Visible = False
        Svuotacampi()
        MsgBox("OK - Riga Cancellata.", vbInformation)
    End Sub

    Private Sub GridOrdini_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GridOrdini.CellEndEdit
        ' After each edit the totals go back into NB and lblTot1 to lblTot4, the same labels
        ' cmdStampa prints, so a report always reflects the latest edit.
        If Not Label64.Visible Then frmVelinatura.ModificaRiga(GridOrdini.Rows(e.RowIndex), e.ColumnIndex, 23) : frmVelinatura.Totali(GridOrdini, {NB, lblTot1, lblTot2, lblTot3, lblTot4})
    End Sub

    Private Sub GridOrdini_KeyPress(sender As Object, e As KeyPressEventArgs) Handles GridOrdini.KeyPress
        FiltraNumeri.OnlyNumbersAndComma(sender, e)
    End Sub

    Private Sub GridOrdini_SortCompare(sender As Object, e As DataGridViewSortCompareEventArgs) Handles GridOrdini.SortCompare
        frmVelinatura.OrdinaCelle(e)
    End Sub

    ''' <summary>Stampa: the list (cells 1 to 15) and its totals through the velinatura report, as frmVelinatura prints.</summary>
    Private Sub cmdStampa_Click(sender As Object, e As EventArgs) Handles cmdStampa.Click
        If GridOrdini.Rows.Count = 0 Then
            MsgBox("L'elenco è vuoto", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim objApplication As New FastReport.Report
        ' With an agent chosen the report is velinaturaAg.frx, and the totals block below is
        ' skipped.
        objApplication.Load(Application.StartupPath & If(cbAgente.Text <> "", "\report\velinaturaAg.frx", "\report\velinatura.frx"))
        Dim dt As New DataTable
        ' nomi(k) takes grid cell k+1, so column 0 (Tipo) comes from cell 1 and column 14
        ' (ImpAg1I) from cell 15.
        Dim nomi() As String = {"Tipo", "DataDoc", "NumDoc", "Mand", "Cli", "Impo", "PercAz", "ImpAz", "ImpAzI", "PercAg", "ImpAg", "ImpAgI", "PercAg1", "ImpAg1", "ImpAg1I"}
        For Each n As String In nomi
            dt.Columns.Add(n, GetType(String))
        Next
        For Each r As DataGridViewRow In GridOrdini.Rows
            Dim dr As DataRow = dt.NewRow
            For k = 0 To 14
                ' A cell holding Nothing leaves its field as DBNull; every other value is stored
                ' as text.
                If Not IsNothing(r.Cells(k + 1).Value) Then dr(k) = r.Cells(k + 1).Value.ToString
            Next
            dt.Rows.Add(dr)
        Next
        ' The report reads the table under the name "Array", so that name must match the data
        ' source in both .frx files.
        objApplication.RegisterData(dt, "Array")
        If cbAgente.Text = "" Then
            ' The two arrays pair by position, so lblTot2 fills TextC and lblTot3 fills TextB.
            Dim testi() As String = {"TextA", "TextC", "TextB", "TextD"}
            Dim totali() As Label = {lblTot1, lblTot2, lblTot3, lblTot4}
            For k = 0 To 3
                Dim nome As FastReport.TextObject = objApplication.FindObject(testi(k))
                nome.Visible = True
                nome.Text = totali(k).Text
            Next
        End If
        objApplication.Show()
    End Sub

End Class
