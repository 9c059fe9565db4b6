Imports ADODB

''' <summary>
''' Transport costs of a principal (tabtrasporti): a carrier with an amount (tipo I) or a percentage of the taxable
''' total (tipo P), its VAT and the taxable total from which the goods travel free. The caller lists a principal's
''' costs with CaricaElencoTrasporti; new, save (insert, or update of the row opened by double-click), delete, close.
''' Applica hands the opened cost to the window that opened it (Documento; Provenienza "F" an invoice, "O" an order,
''' "P" a quote) for the same principal; ImponibileOrdine is that document's taxable total.
''' </summary>
Public Class frmTrasporti

    Public Provenienza As String = ""
    ''' <summary>The window that opened it: Applica writes into this one only.</summary>
    Public Documento As Form

    Private Sub frmTrasporti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Lega(cbMandante, TabellaMandanti, "RagSoc", "codman")
    End Sub

    Private Sub cbMandante_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMandante.SelectionChangeCommitted
        txtIDMandante.Text = cbMandante.SelectedValue.ToString
        CaricaElencoTrasporti(CInt(txtIDMandante.Text))
    End Sub

    ''' <summary>Lists the transport costs of a principal (the one in txtIDMandante for 0).</summary>
    Public Sub CaricaElencoTrasporti(ByVal IDMandante As Integer)
        If IDMandante = 0 Then IDMandante = CInt(Val(txtIDMandante.Text))
        Dim ADOcn As New ADODB.Connection
        GridTrasporti.Rows.Clear()
        ADOcn.Open(strConn)
        Dim RS As ADODB.Recordset = ComandoSql(ADOcn, "select * from tabtrasporti where idman = ? order by vettore", IDMandante).Execute()
        Do While Not RS.EOF
            GridTrasporti.Rows.Add(RS("idtras").Value.ToString, RS("vettore").Value.ToString, RS("tipo").Value.ToString, RS("importo").Value.ToString, RS("perciva").Value.ToString, RS("soglia").Value.ToString)
            RS.MoveNext()
        Loop
        RS.Close()
        ADOcn.Close()
    End Sub

    Private Sub cmdNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuovo.Click
        SvuotaCampi()
        cmdNuovo.Enabled = False
        cmdSalva.Enabled = True
        txtVettore.Focus()
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        If txtIDMandante.Text = "" Or txtVettore.Text = "" Or cbTipo.Text = "" Or Not IsNumeric(txtImporto.Text) Then
            MsgBox("Inserire mandante, vettore, tipo e importo !", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim Valori() As Object = {CInt(txtIDMandante.Text), txtVettore.Text, cbTipo.Text, CDbl(txtImporto.Text), Numero(txtPercIva.Text), Numero(txtSoglia.Text)}
        If txtIDTras.Text = "" Then
            EseguiSql("insert into tabtrasporti (idman, vettore, tipo, importo, perciva, soglia) values (?, ?, ?, ?, ?, ?)", Valori)
        Else
            EseguiSql("update tabtrasporti set idman = ?, vettore = ?, tipo = ?, importo = ?, perciva = ?, soglia = ? where idtras = ?", Valori.Concat({CInt(txtIDTras.Text)}).ToArray())
        End If
        MsgBox("OK - Trasporto salvato.", MsgBoxStyle.Information)
        SvuotaCampi()
        CaricaElencoTrasporti(CInt(txtIDMandante.Text))
    End Sub

    Private Sub GridTrasporti_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridTrasporti.DoubleClick
        If GridTrasporti.CurrentRow Is Nothing Then Exit Sub
        Dim r As DataGridViewRow = GridTrasporti.CurrentRow
        txtIDTras.Text = r.Cells(0).Value
        txtVettore.Text = r.Cells(1).Value
        cbTipo.Text = r.Cells(2).Value
        txtImporto.Text = r.Cells(3).Value
        txtPercIva.Text = r.Cells(4).Value
        txtSoglia.Text = r.Cells(5).Value
        cmdSalva.Enabled = True
        cmdElimina.Enabled = True
    End Sub

    ''' <summary>The opened cost goes into the document's transport boxes (amount or %, VAT, kind; the % of a "P" cost
    ''' stays in the kind label's Tag), then its totals are recalculated; above the free-transport threshold the amount is 0.</summary>
    Private Sub cmdApplica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApplica.Click
        If txtIDTras.Text = "" Then
            MsgBox("Selezionare un trasporto (doppio click sulla riga)", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim Importo As Double = CDbl(txtImporto.Text)
        If Numero(txtSoglia.Text) > 0 And ImponibileOrdine >= Numero(txtSoglia.Text) Then Importo = 0
        For Each f As Form In Application.OpenForms
            Dim Man() As Control = f.Controls.Find("txtIDMan", True)
            Dim Tot() As Control = f.Controls.Find("txtTotTrasporto", True)
            If f Is Documento And Man.Length > 0 And Tot.Length > 0 AndAlso Man(0).Text = txtIDMandante.Text Then
                Tot(0).Text = Importo
                f.Controls.Find("txtIvaTrasp", True)(0).Text = txtPercIva.Text
                Dim Tipo() As Control = f.Controls.Find("lblTipoTrasporto", True)
                If Tipo.Length > 0 Then Tipo(0).Text = cbTipo.Text : Tipo(0).Tag = Importo
                If Provenienza <> "F" Then CallByName(f, "CalcolaTotaliOrdine", CallType.Method)
            End If
        Next
        cmdApplica.Enabled = False
        Me.Close()
    End Sub

    Private Sub cmdElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdElimina.Click
        If MsgBox("Sei Sicuro di cancellare la riga selezionata ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        EseguiSql("delete from tabtrasporti where idtras = ?", CInt(txtIDTras.Text))
        MsgBox("OK - Trasporto cancellato.", MsgBoxStyle.Information)
        SvuotaCampi()
        CaricaElencoTrasporti(CInt(Val(txtIDMandante.Text)))
    End Sub

    Private Sub cmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub

    Private Sub SvuotaCampi()
        SvuotaScheda({txtIDTras, txtVettore, txtImporto, txtPercIva, txtSoglia}, cmdNuovo, cmdSalva, cmdElimina)
        cbTipo.SelectedIndex = -1
    End Sub
End Class
