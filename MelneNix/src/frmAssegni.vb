Imports ADODB

''' <summary>
''' Cheques (assegni), each with the number of the collection it came with (deleting the collection deletes
''' them). List, new, save (insert, or update of the row opened by double-click), delete, close.
''' </summary>
Public Class frmAssegni

    ''' <summary>
    ''' Loading the form fills the grid once; it is filled again after every save and every delete.
    ''' </summary>
    Private Sub frmAssegni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AggiungiEventoFocus(Me)
        CaricaElencoAssegni()
    End Sub

    ''' <summary>
    ''' Empties the grid and refills it from every cheque, newest date first. The columns are id,
    ''' collection number, cheque number, bank, amount and date. Double-click relies on column 0
    ''' holding the id.
    ''' </summary>
    Public Sub CaricaElencoAssegni()
        Dim ADOcn As New ADODB.Connection
        Dim RS As New ADODB.Recordset
        GridAssegni.Rows.Clear()
        ADOcn.Open(strConn)
        RS.Open("select * from assegni order by dataassegno desc", ADOcn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do While Not RS.EOF
            GridAssegni.Rows.Add(RS("idass").Value.ToString, RS("numincasso").Value.ToString, RS("numass").Value.ToString, RS("banca").Value.ToString,
                                 Format(RS("importo").Value, "N2"), Data(RS("dataassegno").Value))
            RS.MoveNext()
        Loop
        RS.Close()
        ADOcn.Close()
    End Sub

    Private Sub cmdNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuovo.Click
        ' Clearing the ID makes the next save an insert.
        SvuotaCampi()
        cmdNuovo.Enabled = False
        cmdSalva.Enabled = True
        txtNumIncasso.Focus()
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        ' The cheque number is the only required field; the other fields fall back to defaults
        ' rather than blocking the save.
        If txtNumAssegno.Text = "" Then
            MsgBox("Inserire almeno il numero dell'assegno !", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The date goes as yyyy-MM-dd text, or NULL when it is not a date.
        Dim Valori() As Object = {CInt(Val(txtNumIncasso.Text)), txtNumAssegno.Text, txtBanca.Text, If(IsNumeric(txtImporto.Text), CDbl(txtImporto.Text), 0.0),
                                  If(IsDate(txtData.Text), CObj(DateMySql(txtData.Text)), DBNull.Value)}
        ' Valori holds the five values in the order of the insert's placeholders. Val reads the
        ' leading digits, so an empty collection box stores 0 and "12a" stores 12. A non-numeric
        ' amount stores 0.0. An empty ID means nothing was opened by double-click, so this is a
        ' new cheque.
        If txtIDAss.Text = "" Then
            EseguiSql("insert into assegni (numincasso, numass, banca, importo, dataassegno) values (?, ?, ?, ?, ?)", Valori)
        Else
            ' The id is appended as a sixth value so it lines up with the trailing "where idass =
            ' ?" placeholder.
            EseguiSql("update assegni set numincasso = ?, numass = ?, banca = ?, importo = ?, dataassegno = ? where idass = ?",
                       Valori.Concat({CInt(txtIDAss.Text)}).ToArray())
        End If
        MsgBox("OK - Assegno salvato.", MsgBoxStyle.Information)
        ' Clearing the fields empties the ID again, so the following save is an insert unless
        ' another row is opened first.
        SvuotaCampi()
        CaricaElencoAssegni()
    End Sub

    Private Sub GridAssegni_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridAssegni.DoubleClick
        ' CurrentRow is Nothing when the grid has no rows, and a double-click on an empty grid
        ' must do nothing.
        If GridAssegni.CurrentRow Is Nothing Then Exit Sub
        VisualizzaDati(CInt(GridAssegni.CurrentRow.Cells(0).Value))
    End Sub

    ''' <summary>
    ''' Loads one cheque by id into the fields. If no row matches, the fields keep what they held.
    ''' Setting txtIDAss is what turns the next cmdSalva into an update.
    ''' </summary>
    Public Sub VisualizzaDati(ByVal IDRiga As Integer)
        Dim ADOcn As New ADODB.Connection
        ADOcn.Open(strConn)
        Dim RS As ADODB.Recordset = ComandoSql(ADOcn, "select * from assegni where idass = ?", IDRiga).Execute()
        If Not RS.EOF Then
            txtIDAss.Text = RS("idass").Value.ToString
            txtNumIncasso.Text = RS("numincasso").Value.ToString
            txtNumAssegno.Text = RS("numass").Value.ToString
            txtBanca.Text = RS("banca").Value.ToString
            txtImporto.Text = Format(RS("importo").Value, "N2")
            txtData.Text = Data(RS("dataassegno").Value)
            cmdSalva.Enabled = True
            cmdElimina.Enabled = True
        End If
        RS.Close()
        ADOcn.Close()
    End Sub

    Private Sub cmdElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdElimina.Click
        If MsgBox("Sei Sicuro di cancellare la riga selezionata ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' The id comes from txtIDAss, which VisualizzaDati fills when it enables this button.
        EseguiSql("delete from assegni where idass = ?", CInt(txtIDAss.Text))
        MsgBox("OK - Assegno cancellato.", MsgBoxStyle.Information)
        SvuotaCampi()
        CaricaElencoAssegni()
    End Sub

    Private Sub cmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub

    Private Sub SvuotaCampi()
        SvuotaScheda(MandanteCliente.Controls, cmdNuovo, cmdSalva, cmdElimina)
    End Sub

    ''' <summary>A date column as dd/MM/yyyy text; "" for NULL.</summary>
    Private Function Data(ByVal Valore As Object) As String
        ' Day and month always come out as two digits and the year as four, with slashes between.
        Return If(IsDBNull(Valore), "", Format(Valore, "dd/MM/yyyy"))
    End Function
End Class
