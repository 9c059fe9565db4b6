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

End Module
