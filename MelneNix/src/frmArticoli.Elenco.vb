Imports ADODB

Partial Public Class frmArticoli

    Private Sub frmArticoli_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' A copy, as frmFatture's search combos: bound to the same DataTable it would share the position of the
        ' document's principal combo.
        Lega(cbMan, TabellaMandanti.Copy, "RagSoc", "codman")
    End Sub

    Private Sub cmdCerca_Click(sender As Object, e As EventArgs) Handles cmdCerca.Click
        CaricaElencoArticoli()
    End Sub

    ''' <summary>
    ''' Opened by F9 from a document (FromOrdini...), the chosen article's code goes into the code box of that
    ''' document: the window just behind this list.
    ''' </summary>
    Private Sub GridArticoli_DoubleClick(sender As Object, e As EventArgs) Handles GridArticoli.DoubleClick
        If GridArticoli.CurrentRow Is Nothing Then Exit Sub
        If Not (FromOrdini Or FromFattureM Or FromPreventivi) Then Exit Sub
        For Each f As Control In Parent.Controls
            Dim Cod() As Control = f.Controls.Find("txtCodArticolo", True)
            If f IsNot Me And Cod.Length > 0 Then
                Cod(0).Text = GridArticoli.CurrentRow.Cells(1).Value
                CType(f, Form).Activate()
                Cod(0).Focus()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills GridArticoli from listino: the principal chosen in cbMan (or txtIDMan), parts of the code (txtCerca1), of
    ''' the description (txtCerca2), of either (txtDesc), and the family (cbFamiglia). Prices 1-4 are listinoass,
    ''' listinoriv, listinocli, listinopub; commissions are soglia, idpos, idcat, as the order form reads them.
    ''' </summary>
    Public Sub CaricaElencoArticoli()
        Dim Cnn As New ADODB.Connection
        Dim Cmd As New ADODB.Command
        Dim sSQL As String = "select l.idmag, l.codicearticolo, l.descrizione, l.unitadimisura, l.confezione, l.moltiplicatore, l.listinoass, l.listinoriv, l.listinocli, l.listinopub, l.perciva, " &
            "l.ScontoArticolo1, l.ScontoArticolo2, l.ScontoArticolo3, l.ScontoArticolo4, l.ScontoArticolo5, l.soglia, l.idpos, l.idcat, l.idman, l.Famiglia " &
            "from listino l left join mandanti m on m.codman = l.idman where 1 = 1"
        lblCaric.Visible = True
        Application.DoEvents()
        Cnn.Open(strConn)
        Cmd.ActiveConnection = Cnn
        ' The principal is its id when txtIDMan holds one, else its name as the callers set it in cbMan.
        For Each f In {New Object() {txtIDMan, "l.idman = ?"}, New Object() {cbMan, If(txtIDMan.Text = "", "m.RagSoc = ?", "")}, New Object() {txtCerca1, "l.codicearticolo like ?"},
                       New Object() {txtCerca2, "l.descrizione like ?"}, New Object() {txtDesc, "concat(l.codicearticolo, ' ', l.descrizione) like ?"}, New Object() {cbFamiglia, "l.Famiglia = ?"}}
            If f(0).Text <> "" And f(1) <> "" Then
                sSQL &= " and " & f(1)
                Cmd.Parameters.Append(Cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, If(InStr(f(1), "like") > 0, "%" & f(0).Text & "%", f(0).Text)))
            End If
        Next
        Cmd.CommandText = sSQL & " order by l.codicearticolo"
        Dim rsT As ADODB.Recordset = Cmd.Execute()
        GridArticoli.Rows.Clear()
        Do While Not rsT.EOF
            Dim Riga(22) As Object
            For i = 0 To 20
                Riga(i) = rsT.Fields(i).Value.ToString
            Next
            Riga(21) = ""
            Riga(22) = PictureBox3.Image
            GridArticoli.Rows.Add(Riga)
            rsT.MoveNext()
        Loop
        rsT.Close()
        Cnn.Close()
        NB.Text = "Numero Articoli: " & GridArticoli.Rows.Count
        lblCaric.Visible = False
    End Sub

End Class
