Imports ADODB

' i3f (issue 3): the list loader the main menu calls on FormOrdine (model frmInevaso.CaricaElencoOrdini), in its
' fewest lines. The orders part writes the full frmOrdine.8.vb with the same member: that one is kept.
Partial Public Class frmOrdine

    Public Sub CaricaElencoOrdini()
        Try
            Dim Cnn As New Connection
            Dim Cmd As New Command
            Dim Rs As New Recordset
            Dim valori As New List(Of Object)
            Dim TotaleImponibile As Double = 0
            Dim sql As String = "SELECT ordini.idordine, ordini.numord, ordini.DataOrd, ordini.DataEva, mandanti.ragsoc, clienti.ragsoc, ordini.imponibile, ordini.totaleord, ordini.noteord, ordini.codban, ordini.evaso " &
                "FROM ordini LEFT JOIN mandanti ON ordini.codman = mandanti.codman LEFT JOIN clienti ON ordini.codcli = clienti.codcli WHERE ordini.idordine > 0"
            GridListaOrdini.Rows.Clear()
            If TipoOperatore = "Ag" Then sql &= " AND ordini.codage = ?" : valori.Add(IDAgente)
            If cbMan.Text <> "" Then sql &= " AND ordini.codman = ?" : valori.Add(cbMan.SelectedValue)
            If cbCli.Text <> "" Then sql &= " AND ordini.codcli = ?" : valori.Add(cbCli.SelectedValue)
            If cbAge.Text <> "" Then sql &= " AND ordini.codage = ?" : valori.Add(cbAge.SelectedValue)
            If txtCerca2.Text <> "" Then sql &= " AND ordini.numord like ?" : valori.Add("%" & txtCerca2.Text & "%")
            If chkDate.Checked = False Then
                sql &= If(RadioDataEva.Checked, " AND ordini.DataEva", " AND ordini.DataOrd") & " between ? AND ?"
                valori.Add(DateMySql(DateDal.Value))
                valori.Add(DateMySql(DateAl.Value))
            End If
            Cnn.Open(strConn)
            Cmd.ActiveConnection = Cnn
            Cmd.CommandText = sql & " ORDER BY ordini.idordine DESC"
            For Each v In valori
                Cmd.Parameters.Append(Cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, v & ""))
            Next
            Rs.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            While Not Rs.EOF
                GridListaOrdini.Rows.Add(Rs.Fields(0).Value.ToString, Rs.Fields(1).Value.ToString, Mid(Rs.Fields(2).Value.ToString, 1, 10), Mid(Rs.Fields(3).Value.ToString, 1, 10), Rs.Fields(4).Value.ToString, Rs.Fields(5).Value.ToString,
                                         Format(Rs.Fields(6).Value, "###,#0.00"), Format(Rs.Fields(7).Value, "##,#0.00"), Rs.Fields(8).Value.ToString, Rs.Fields(0).Value.ToString, Rs.Fields(9).Value.ToString, Rs.Fields(10).Value.ToString)
                If IsNumeric(Rs.Fields(6).Value) Then TotaleImponibile = TotaleImponibile + Rs.Fields(6).Value
                Rs.MoveNext()
            End While
            Rs.Close()
            Cnn.Close()
            NB.Text = "N° : " & GridListaOrdini.Rows.Count
            lblTot1.Text = "Totale Imponibile Ordinato: " & Format(TotaleImponibile, "N2")
            lblTot1.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub

End Class
