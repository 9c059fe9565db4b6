' Shows, for one client, the principals linked to it in a grid, reading them through an ADODB
' connection built from the shared strConn. TrovaMandCli picks a query by operator type and fills
' the grid with one row per record, turning codes into names through TrovaNomedaID. It then
' switches the group boxes so only the grid panel shows. The load handler sets a yearly date range
' and the competence year.
Imports Microsoft.Office.Interop.Excel
Imports System.Data.SqlClient
Imports ADODB
Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()


        ' Set after InitializeComponent, so this size overrides the designer's.
        Me.Height = 640
        Me.Width = 1240


    End Sub


    Private Sub frmLista_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim f As New frmLista
        AggiungiEventoFocus(Me)
        ' The strings are day-first, so the range covers the whole current year under a
        ' day/month/year culture.
        txtData1.Value = CDate("01/01/" & Now.Year)
        txtData2.Value = CDate("31/12/" & Now.Year)

        cbCompetenza.Text = Now.Year
    End Sub

    Public Sub TrovaMandCli(IDCliente As Integer)

        Dim Conn As New ADODB.Connection
        Dim RecL As New ADODB.Recordset
        Dim sSql As String = ""

        Label5.Text = "Lista DITTE MANDANTI-" & "CLIENTE"
        GridListaMandCli.Rows.Clear()
        Label6.Text = TrovaNomedaID("clienti", IDCliente)
        Try
        With Conn
            .ConnectionString = strConn
            .Open()
        End With

        ' Agent operators only see links carrying their own IDAgente; any other operator sees
        ' every link for the client.
        If TipoOperatore = "Ag" Then
            sSql = "select * from mand_cli,mandanti where mand_cli.codcli =" & IDCliente & " AND mand_cli.codage =" & IDAgente & " AND mand_cli.CodMan = mandanti.CodMan ORDER BY mandanti.RagSoc DESC"
        Else
            sSql = "select * from mand_cli,mandanti "
            sSql += "WHERE mand_cli.codcli =" & IDCliente & " AND mand_cli.CodMan = mandanti.CodMan "
            sSql += "ORDER BY mandanti.RagSoc DESC"
        End If


        RecL.Open(sSql, Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        GridListaMandCli.Rows.Clear()


        ' The loop starts at 1, so the header of column 0, which holds CODMAN, keeps its default
        ' color.
        For c As Integer = 1 To 16
            GridListaMandCli.Columns(c).HeaderCell.Style.BackColor = System.Drawing.Color.Yellow

        Next
        While Not RecL.EOF
            ' The seventeen values fill columns 0 to 16 in order. One value is read by ordinal
            ' position 45, so changing the column order of the joined tables shifts what lands
            ' there.
            GridListaMandCli.Rows.Insert(GridListaMandCli.RowCount, {RecL.Fields("CODMAN").Value.ToString, RecL.Fields("RagSoc").Value.ToString, TrovaNomedaID("tabpagamenti", RecL.Fields("PAGAM").Value.ToString), RecL.Fields("listin").Value.ToString, RecL.Fields("SC_1_01").Value.ToString, RecL.Fields("SC_1_02").Value.ToString, RecL.Fields("SC_1_03").Value.ToString, RecL.Fields("SC_1_04").Value.ToString, RecL.Fields("SC_1_05").Value.ToString, RecL.Fields("ditcod").Value.ToString, TrovaNomedaID("agenti", RecL.Fields("codage").Value.ToString), RecL.Fields("codban").Value.ToString, RecL.Fields("codcli").Value.ToString, RecL.Fields(45).Value.ToString, RecL.Fields("clipercAz").Value.ToString, RecL.Fields("clipercAg").Value.ToString, RecL.Fields("clipercAg1").Value.ToString})
            GridListaMandCli.Rows(GridListaMandCli.Rows.Count - 1).Height = 30
            RecL.MoveNext()
        End While

        Label7.Text = "Record : " & GridListaMandCli.Rows.Count
        txtID.Visible = False
        lblTot1.Visible = False
        Finally
        ' Only open objects are closed, so the Finally block does not throw again when opening
        ' itself failed.
        If RecL.State = ADODB.ObjectStateEnum.adStateOpen Then RecL.Close()
        If Conn.State = ADODB.ObjectStateEnum.adStateOpen Then Conn.Close()
        End Try

        ' This runs only when the query succeeded, because an exception leaves the method after
        ' Finally.
        GroupBox6.Visible = False
        GroupBox4.Visible = True
        GroupBox5.Visible = False
        Chart1.Visible = False

        GroupPerc.Visible = False
        GroupBox3.Location = New System.Drawing.Point(111, 6)
        GroupBox3.Height = 594
        GroupBox3.Visible = True
        GridListaMandCli.Visible = True
        GroupBox2.Visible = False
        GridListaOrdini.Visible = False

    End Sub


End Class
