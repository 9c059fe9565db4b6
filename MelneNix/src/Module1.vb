''' <summary>
''' The project's globals and helpers: what Login sets after its checks, and the reference tables that frmAvvio
''' fills for the other forms.
''' </summary>
Public Module Module1

    'Connection strings of the agency database: ODBC form for ADODB, MySql.Data form for the reports.
    Public strConn As String = ""
    Public strConnMySQL As String = ""

    'The operator who logged in (operatori) and the agency code typed at login.
    Public IDUserAccess As Integer
    Public UserNameAccess As String = ""
    Public OperatoreAttivo As String = ""
    Public NomeTitolare As String = ""
    Public CodiceAgenzia As String = ""
    'operatori.tipo: "Ag" agent, "O" operator, anything else administrator.
    Public TipoOperatore As String = ""
    Public IDAgente As Integer
    Public NomeAgente As String = ""
    Public PathOrdini As String = ""
    'FTP host and folder of the clients' files.
    Public PathFtpAllegati As String = ""
    'Which form or mode is active ("Proprieta", "Ordini", "Fatture", "Clienti", ...).
    Public FormAttivo As String = ""
    'Taxable amount of the current document, and the sizes-and-colours option ("SI").
    Public ImponibileOrdine As Double
    Public TaglieEColori As String = ""

    'Reference tables loaded by frmAvvio.
    Public TabellaClienti As New DataTable
    Public TabellaMandanti As New DataTable
    Public TabellaAgenti As New DataTable
    Public TabellaPagamenti As New DataTable
    Public TabellaSpedizioni As New DataTable
    Public TabellaZone As New DataTable
    Public TabellaListino As New DataTable
    Public TabellaCategorie As New DataTable
    Public TabellaCanali As New DataTable
    Public TabellaStagioni As New DataTable
    Public TabellaArticoli As New DataTable
    Public TabellaUnitaMisure As New DataTable
    Public TabellaBanche As New DataTable

    ''' <summary>Text made safe inside a quoted SQL literal or a DataTable filter.</summary>
    Public Function SPQ(ByVal s As String) As String
        Return Replace(s & "", "'", "''")
    End Function


    ''' <summary>A date (Date, date text or picker value) as the yyyy-MM-dd text of MySQL's date literals.</summary>
    Public Function DateMySql(ByVal d As Object) As String
        If d Is Nothing OrElse IsDBNull(d) OrElse Not IsDate(d) Then Return ""
        Return Format(CDate(d), "yyyy-MM-dd")
    End Function

    ''' <summary>Highlights the input control that has the focus, in every control of the form.</summary>
    Public Sub AggiungiEventoFocus(ByVal f As Control)
        For Each c As Control In f.Controls
            If TypeOf c Is TextBox OrElse TypeOf c Is ComboBox Then
                AddHandler c.GotFocus, Sub(s As Object, e As EventArgs) CType(s, Control).BackColor = Color.LightYellow
                AddHandler c.LostFocus, Sub(s As Object, e As EventArgs) CType(s, Control).BackColor = SystemColors.Window
            End If
            AggiungiEventoFocus(c)
        Next
    End Sub

    ''' <summary>Name column and key column of the tables whose names are looked up by id.</summary>
    Private Function ColonneNome(ByVal tabella As String) As String()
        Select Case LCase(tabella)
            Case "agenti" : Return {"RagSoc", "codage"}
            Case "clienti" : Return {"RagSoc", "codcli"}
            Case "mandanti" : Return {"RagSoc", "codman"}
            Case "tabpagamenti" : Return {"despag", "codpag"}
            Case "categoriaclienti" : Return {"categoria", "idcat"}
            Case "canalidistributivi" : Return {"canale", "idcan"}
            Case "tabspedi" : Return {"dessped", "idsped"}
            Case "tabzone" : Return {"deszon", "codzon"}
        End Select
        Throw New ArgumentException(tabella)
    End Function

    ''' <summary>The first value of a query on the agency database, its ? bound to the values; "" when no row.</summary>
    Private Function PrimoValore(ByVal sql As String, ByVal ParamArray valori() As Object) As String
        Dim Cn As New ADODB.Connection
        Cn.Open(strConn)
        Dim Rs As ADODB.Recordset = ComandoSql(Cn, sql, Array.ConvertAll(valori, Function(v) CObj(v & ""))).Execute()
        PrimoValore = If(Rs.EOF, "", Rs.Fields(0).Value.ToString)
        Rs.Close()
        Cn.Close()
    End Function

    Public Function TrovaNomedaID(ByVal tabella As String, ByVal id As Object) As String
        Dim c = ColonneNome(tabella)
        Return PrimoValore("select " & c(0) & " from " & tabella & " where " & c(1) & " = ?", id)
    End Function

    Public Function TrovaIDdaNome(ByVal tabella As String, ByVal nome As Object, ByVal extra As String) As String
        Dim c = ColonneNome(tabella)
        Return PrimoValore("select " & c(1) & " from " & tabella & " where " & c(0) & " = ?" & extra, nome)
    End Function

    Public Function TrovaEmaildaID(ByVal tabella As String, ByVal id As Object) As String
        Return PrimoValore("select email from " & tabella & " where " & ColonneNome(tabella)(1) & " = ?", id)
    End Function

    ''' <summary>Decimals of a principal's prices (mandanti.decimali), 2 when not set.</summary>
    Public Function NumeroDecimali(ByVal codman As Object) As Integer
        Dim d = PrimoValore("select decimali from mandanti where codman = ?", codman)
        Return If(IsNumeric(d), CInt(d), 2)
    End Function

    ''' <summary>Postal code and province of a municipality (codici).</summary>
    Public Function TrovaCap(ByVal comune As String) As String
        Return PrimoValore("select Cap from codici where Comune = ?", comune)
    End Function

    Public Function TrovaProvincia(ByVal comune As String) As String
        Return PrimoValore("select Provincia from codici where Comune = ?", comune)
    End Function

    ''' <summary>Checks a number typed in a TextBox; with formatta it is shown with two decimals.</summary>
    Public Sub VerNumeric(ByVal sender As Object, ByVal formatta As Boolean)
        VerNumeric2(sender, formatta, 2)
    End Sub

    Public Sub VerNumeric2(ByVal sender As Object, ByVal formatta As Boolean, ByVal decimali As Integer)
        Dim t As TextBox = sender
        If t.Text = "" Then Exit Sub
        If Not IsNumeric(t.Text) Then
            ' emptied before the message: the message window takes the focus, and the box's LostFocus reads it
            t.Text = ""
            MsgBox("Valore non numerico", MsgBoxStyle.Exclamation)
        ElseIf formatta Then
            t.Text = Format(CDbl(t.Text), "N" & decimali)
        End If
    End Sub

    ''' <summary>Checks a date typed in a TextBox and shows it as dd/MM/yyyy.</summary>
    Public Sub VerData(ByVal sender As Object)
        Dim t As TextBox = sender
        If t.Text = "" Then Exit Sub
        If IsDate(t.Text) Then
            t.Text = Format(CDate(t.Text), "dd/MM/yyyy")
        Else
            MsgBox("Data non valida", MsgBoxStyle.Exclamation)
            t.Text = ""
        End If
    End Sub

    ' Ledger helpers that frmPartite calls.
    ''' <summary>True when partite already holds this document (principal, number, date, type).</summary>
    Public Function ControllaDocumento(ByVal codman As Integer, ByVal numdoc As String, ByVal data As String, ByVal tipodoc As String) As Boolean
        Return CInt(PrimoValore("select count(*) from partite where codman = ? and numfat = ? and datafat = ? and tipodoc = ?", codman, numdoc, DateMySql(data), tipodoc)) > 0
    End Function

    ''' <summary>The principal's street address, and its "cap citta (prov)" line.</summary>
    Public Function TrovaIndirizzoMandante(ByVal codman As Object) As String
        Return PrimoValore("select indiri from mandanti where codman = ?", codman)
    End Function

    Public Function TrovaCapCittaProvMandante(ByVal codman As Object) As String
        Return PrimoValore("select concat_ws(' ', codcap, ccitta, concat('(', provin, ')')) from mandanti where codman = ?", codman)
    End Function

    ''' <summary>The client's code at the principal (mand_cli.ditcod); "" when none.</summary>
    Public Function TrovaDITCODinMandCli(ByVal codman As Object, ByVal codcli As Object) As String
        Return PrimoValore("select ditcod from mand_cli where codman = ? and codcli = ?", codman, Val(codcli))
    End Function

    'The single windows that the menu opens and other forms drive: order, quote, order history, principal card.
    Public FormOrdine As New frmOrdine
    Public FormPreventivo As New frmPreventivo
    Public FormStorico As New frmStorico
    Public FormMandCli As New frmMandCli

    ' Helpers shared by the table and document forms.
    ''' <summary>A text command whose ? are bound, in order, to the values: Integer and Double as numbers, the rest as text.</summary>
    Public Function ComandoSql(ByVal AdoConn As ADODB.Connection, ByVal sSql As String, ByVal ParamArray Valori() As Object) As ADODB.Command
        Dim AdoCmd As New ADODB.Command
        AdoCmd.ActiveConnection = AdoConn
        AdoCmd.CommandText = sSql
        For Each Valore As Object In Valori
            AdoCmd.Parameters.Append(AdoCmd.CreateParameter("", If(TypeOf Valore Is Integer, ADODB.DataTypeEnum.adInteger, If(TypeOf Valore Is Double, ADODB.DataTypeEnum.adDouble, ADODB.DataTypeEnum.adVarChar)), ADODB.ParameterDirectionEnum.adParamInput, 255, Valore))
        Next
        Return AdoCmd
    End Function

    ''' <summary>Runs a command (ComandoSql) on a connection of its own.</summary>
    Public Sub EseguiSql(ByVal sSql As String, ByVal ParamArray Valori() As Object)
        Dim ADOcn As New ADODB.Connection
        ADOcn.Open(strConn)
        ComandoSql(ADOcn, sSql, Valori).Execute()
        ADOcn.Close()
    End Sub

    ''' <summary>A number typed with the Italian decimal comma; 0 when empty.</summary>
    Public Function Numero(ByVal Testo As String) As Double
        Return If(IsNumeric(Testo), CDbl(Testo), 0)
    End Function

    ''' <summary>Binds a combo box to a reference table, with nothing selected.</summary>
    Public Sub Lega(ByVal cb As ComboBox, ByVal dt As DataTable, ByVal testo As String, ByVal valore As String)
        cb.DataSource = dt
        cb.DisplayMember = testo
        cb.ValueMember = valore
        cb.SelectedIndex = -1
    End Sub

    ''' <summary>Empties the text and combo boxes given, for a new row: New on, Save and Delete off.</summary>
    Public Sub SvuotaScheda(ByVal campi As IEnumerable, ByVal cmdNuovo As Control, ByVal cmdSalva As Control, ByVal cmdElimina As Control)
        For Each c As Control In campi
            If TypeOf c Is TextBox Or TypeOf c Is ComboBox Then c.Text = ""
        Next
        cmdNuovo.Enabled = True
        cmdSalva.Enabled = False
        cmdElimina.Enabled = False
    End Sub
End Module

' The text layer that frmImport.ImportaMetel.vb (Metel import, ImportaFile) calls. Its texts are hidden
' behind numeric ids and none is decoded here: Testo gives "" and Attivo False, so the import stays off.
Public Module Stringhe
    Public Function Attivo(ByVal id As Integer) As Boolean
        Return False
    End Function

    Public Function Testo(ByVal id As Integer) As String
        Return ""
    End Function

End Module
