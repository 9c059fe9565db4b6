' Stand-in for the COM ADODB library (Microsoft ActiveX Data Objects) over MySql.Data, written for MelneNix.
' It holds only the members the program calls: Connection(Class), Recordset(Class), Fields/Field, Command(Class),
' Parameter(s) and the enum values used. Errors are raised as COMException with ADO's codes and messages.
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports MySql.Data.MySqlClient

Namespace ADODB

    Public Enum CursorTypeEnum
        adOpenKeyset = 1
        adOpenDynamic = 2
    End Enum

    Public Enum LockTypeEnum
        adLockReadOnly = 1
        adLockOptimistic = 3
    End Enum

    Public Enum AffectEnum
        adAffectAll = 3
    End Enum

    Public Enum CommandTypeEnum
        adCmdText = 1
    End Enum

    Public Enum CursorLocationEnum
        adUseClient = 3
    End Enum

    Public Enum ObjectStateEnum
        adStateClosed = 0
        adStateOpen = 1
    End Enum

    Public Enum ParameterDirectionEnum
        adParamInput = 1
    End Enum

    Public Enum DataTypeEnum
        adInteger = 3
        adDouble = 5
        adBigInt = 20
        adVarChar = 200
        adVarWChar = 202
    End Enum

    Friend Module Ado
        Friend Const ErrClosed As Integer = &H800A0E78, ErrOpen As Integer = &H800A0E79
        Friend Const ErrNoRecord As Integer = &H800A0BCD, ErrNoItem As Integer = &H800A0CC1

        Friend Function Fail(code As Integer) As Exception
            Select Case code
                Case ErrClosed : Return New COMException("Operation is not allowed when the object is closed.", code)
                Case ErrOpen : Return New COMException("Operation is not allowed when the object is open.", code)
                Case ErrNoRecord : Return New COMException("Either BOF or EOF is True, or the current record has been deleted. Requested operation requires a current record.", code)
                Case Else : Return New COMException("Item cannot be found in the collection corresponding to the requested name or ordinal.", code)
            End Select
        End Function

        ''' <summary>Converts a value to a column or parameter type with the current culture, as ADO does
        ''' ("12,50" to 12.5 and "15/12/2026" to a date under it-IT). Nothing, DBNull and blank text for a
        ''' non-text type become NULL; a Field gives its value; types without a VB conversion (byte arrays, times)
        ''' go to the server as given.</summary>
        Friend Function Coerce(v As Object, t As Type) As Object
            If TypeOf v Is Field Then v = CType(v, Field).Value
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            If t Is GetType(String) Then Return CStr(v)
            If TypeOf v Is String AndAlso CStr(v).Trim() = "" Then Return DBNull.Value
            If Type.GetTypeCode(t) = TypeCode.Object OrElse t Is v.GetType() Then Return v
            Return CTypeDynamic(v, t)
        End Function

        ''' <summary>Quotes a table or column name with backticks (db.table gives `db`.`table`).</summary>
        Friend Function Q(name As String) As String
            Return "`" & name.Replace("`", "").Replace(".", "`.`") & "`"
        End Function
    End Module

    Public Class Connection
        Friend Cn As MySqlConnection, Tx As MySqlTransaction

        Public Property ConnectionString As String = ""

        Public ReadOnly Property State As Integer
            Get
                Return If(Cn Is Nothing, 0, 1)
            End Get
        End Property

        Public Sub Open(Optional ConnectionString As String = "", Optional UserID As String = "", Optional Password As String = "", Optional Options As Integer = -1)
            If Cn IsNot Nothing Then Throw Fail(ErrOpen)
            If ConnectionString <> "" Then Me.ConnectionString = ConnectionString
            Dim c As New MySqlConnection(ToMySql(Me.ConnectionString, UserID, Password))
            c.Open()
            Cn = c
        End Sub

        ''' <summary>Turns an ODBC string (Driver={MySQL ODBC 5.1 Driver};server=..;database=..;User=..;password=..;
        ''' port=..;Option=3;) into a MySql.Data one. A string without a Driver key is taken to be a MySql.Data one.</summary>
        Friend Shared Function ToMySql(cs As String, user As String, pwd As String) As String
            Dim b As New MySqlConnectionStringBuilder()
            Dim odbc = Regex.IsMatch(cs, "(^|;)\s*driver\s*=", RegexOptions.IgnoreCase)
            If Not odbc Then b.ConnectionString = cs
            For Each part In If(odbc, cs.Split(";"c), {})
                Dim i = part.IndexOf("="c)
                If i < 0 Then Continue For
                Dim v = part.Substring(i + 1).Trim()
                Select Case part.Substring(0, i).Trim().ToLowerInvariant()
                    Case "server", "host", "data source" : b.Server = v
                    Case "database", "db" : b.Database = v
                    Case "user", "uid", "user id", "username" : b.UserID = v
                    Case "password", "pwd" : b.Password = v
                    Case "port" : b.Port = CUInt(v)
                End Select
            Next
            If user <> "" Then b.UserID = user
            If pwd <> "" Then b.Password = pwd
            If Not odbc Then Return b.ConnectionString
            b.AllowUserVariables = True
            b.ConvertZeroDateTime = True
            b.CharacterSet = "utf8mb4"
            Return b.ConnectionString
        End Function

        ''' <summary>A Connection given as is, or a new open one for a connection string.</summary>
        Friend Shared Function From(c As Object) As Connection
            If TypeOf c Is Connection Then Return c
            Dim n As New Connection()
            n.Open(CStr(c))
            Return n
        End Function

        ''' <summary>A command in the pending transaction. Each ? outside quotes becomes @p0, @p1, ... bound in order
        ''' to the values.</summary>
        Friend Function NewCmd(sql As String, Optional values As IList(Of Object) = Nothing) As MySqlCommand
            If Cn Is Nothing Then Throw Fail(ErrClosed)
            Dim c As New MySqlCommand() With {.Connection = Cn, .Transaction = Tx}
            If values Is Nothing OrElse values.Count = 0 Then c.CommandText = sql : Return c
            Dim n = 0
            c.CommandText = Regex.Replace(sql, "'(?:[^'\\]|\\.)*'|""(?:[^""\\]|\\.)*""|`[^`]*`|\?",
                Function(x)
                    If x.Value <> "?" Then Return x.Value
                    n += 1
                    Return "@p" & (n - 1)
                End Function)
            For i = 0 To values.Count - 1
                c.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return c
        End Function

        ''' <summary>
        ''' Options is ignored here, so flags such as adExecuteNoRecords or a command type change
        ''' nothing and the text always runs as SQL, unlike ADO, which acts on them.
        ''' </summary>
        Public Function Execute(CommandText As String, Optional ByRef RecordsAffected As Object = Nothing, Optional Options As Integer = -1) As Recordset
            Dim rs As New Recordset()
            RecordsAffected = rs.Load(Me, False, NewCmd(CommandText), CommandText)
            Return rs
        End Function

        ''' <summary>
        ''' Declared as a Sub here, while ADO's BeginTrans can also be called as a function that
        ''' returns the transaction nesting level.
        ''' </summary>
        Public Sub BeginTrans()
            If Cn Is Nothing Then Throw Fail(ErrClosed)
            Tx = Cn.BeginTransaction()
        End Sub

        Public Sub CommitTrans()
            EndTrans(True)
        End Sub

        Public Sub RollbackTrans()
            EndTrans(False)
        End Sub

        Private Sub EndTrans(commit As Boolean)
            If Tx Is Nothing Then Throw New COMException("No transaction is active.", &H800A0CAE)
            If commit Then Tx.Commit() Else Tx.Rollback()
            Tx = Nothing
        End Sub

        Public Sub Close()
            If Cn Is Nothing Then Throw Fail(ErrClosed)
            Cn.Close()
            Cn = Nothing
            Tx = Nothing
        End Sub
    End Class

    Public Class ConnectionClass
        Inherits Connection
    End Class

    ''' <summary>
    ''' Direction and Size are stored but never used when binding, so every parameter goes in as
    ''' input and no output value comes back after Execute, unlike ADO.
    ''' </summary>
    Public Class Parameter
        Public Property Name As String
        Public Property Type As DataTypeEnum
        Public Property Direction As ParameterDirectionEnum
        Public Property Size As Integer
        Public Property Value As Object
    End Class

    Public Class Parameters
        Inherits List(Of Parameter)

        Public Sub Append(Parameter As Parameter)
            Add(Parameter)
        End Sub
    End Class

    Public Class Command
        Friend Conn As Connection

        Public Property CommandText As String
        Public Property CommandType As CommandTypeEnum = CommandTypeEnum.adCmdText
        Public ReadOnly Property Parameters As New Parameters()

        ''' <summary>A Connection, or a connection string for which the command opens its own connection.</summary>
        Public Property ActiveConnection As Object
            Get
                Return Conn
            End Get
            Set(value As Object)
                Conn = Connection.From(value)
            End Set
        End Property

        Public Sub let_ActiveConnection(pvar As Object)
            ActiveConnection = pvar
        End Sub

        Public Function CreateParameter(Optional Name As String = "", Optional Type As DataTypeEnum = DataTypeEnum.adVarWChar, Optional Direction As ParameterDirectionEnum = ParameterDirectionEnum.adParamInput, Optional Size As Integer = 0, Optional Value As Object = Nothing) As Parameter
            Return New Parameter() With {.Name = Name, .Type = Type, .Direction = Direction, .Size = Size, .Value = Value}
        End Function

        ''' <summary>The parameter values converted to their ADO types, for binding by position.</summary>
        Friend Function Values() As List(Of Object)
            Return Parameters.ConvertAll(Function(p) Coerce(p.Value, If(p.Type = DataTypeEnum.adInteger, GetType(Integer),
                If(p.Type = DataTypeEnum.adBigInt, GetType(Long), If(p.Type = DataTypeEnum.adDouble, GetType(Double), GetType(String))))))
        End Function

        ''' <summary>
        ''' The Parameters argument is ignored and only the appended Parameters collection is bound,
        ''' whereas ADO lets an array passed here supply the parameter values.
        ''' </summary>
        Public Function Execute(Optional ByRef RecordsAffected As Object = Nothing, Optional Parameters As Object = Nothing, Optional Options As Integer = -1) As Recordset
            If Conn Is Nothing Then Throw Fail(ErrClosed)
            Dim rs As New Recordset()
            RecordsAffected = rs.Load(Conn, False, Conn.NewCmd(CommandText, Values()), CommandText)
            Return rs
        End Function
    End Class

    Public Class CommandClass
        Inherits Command
    End Class

    Public Class Field
        Implements IConvertible
        Private ReadOnly rs As Recordset, i As Integer

        Friend Sub New(rs As Recordset, i As Integer)
            Me.rs = rs
            Me.i = i
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return rs.Names(i)
            End Get
        End Property

        ''' <summary>The value of the current record; DBNull for NULL. Setting converts it to the column type.</summary>
        Public Property Value As Object
            Get
                Return rs.Row()(i)
            End Get
            Set(v As Object)
                rs.SetValue(i, v)
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return Convert.ToString(Value)
        End Function

        ' A Field read as rs!name stands for its value: the operators serve late-bound comparisons and "..." & rs!name,
        ' IConvertible the VB runtime's conversions (String, Integer, ...).
        Public Shared Operator =(a As Field, b As Object) As Object
            Return a.Value = b
        End Operator
        Public Shared Operator <>(a As Field, b As Object) As Object
            Return a.Value <> b
        End Operator
        Public Shared Operator &(a As Field, b As Object) As Object
            Return a.Value & b
        End Operator
        Public Shared Operator &(a As Object, b As Field) As Object
            Return a & b.Value
        End Operator
        Public Function GetTypeCode() As TypeCode Implements IConvertible.GetTypeCode
            Return Convert.GetTypeCode(Value)
        End Function
        Public Function ToBoolean(p As IFormatProvider) As Boolean Implements IConvertible.ToBoolean
            Return Convert.ToBoolean(Value, p)
        End Function
        Public Function ToChar(p As IFormatProvider) As Char Implements IConvertible.ToChar
            Return Convert.ToChar(Value, p)
        End Function
        Public Function ToSByte(p As IFormatProvider) As SByte Implements IConvertible.ToSByte
            Return Convert.ToSByte(Value, p)
        End Function
        Public Function ToByte(p As IFormatProvider) As Byte Implements IConvertible.ToByte
            Return Convert.ToByte(Value, p)
        End Function
        Public Function ToInt16(p As IFormatProvider) As Short Implements IConvertible.ToInt16
            Return Convert.ToInt16(Value, p)
        End Function
        Public Function ToUInt16(p As IFormatProvider) As UShort Implements IConvertible.ToUInt16
            Return Convert.ToUInt16(Value, p)
        End Function
        Public Function ToInt32(p As IFormatProvider) As Integer Implements IConvertible.ToInt32
            Return Convert.ToInt32(Value, p)
        End Function
        Public Function ToUInt32(p As IFormatProvider) As UInteger Implements IConvertible.ToUInt32
            Return Convert.ToUInt32(Value, p)
        End Function
        Public Function ToInt64(p As IFormatProvider) As Long Implements IConvertible.ToInt64
            Return Convert.ToInt64(Value, p)
        End Function
        Public Function ToUInt64(p As IFormatProvider) As ULong Implements IConvertible.ToUInt64
            Return Convert.ToUInt64(Value, p)
        End Function
        Public Function ToSingle(p As IFormatProvider) As Single Implements IConvertible.ToSingle
            Return Convert.ToSingle(Value, p)
        End Function
        Public Function ToDouble(p As IFormatProvider) As Double Implements IConvertible.ToDouble
            Return Convert.ToDouble(Value, p)
        End Function
        Public Function ToDecimal(p As IFormatProvider) As Decimal Implements IConvertible.ToDecimal
            Return Convert.ToDecimal(Value, p)
        End Function
        Public Function ToDateTime(p As IFormatProvider) As Date Implements IConvertible.ToDateTime
            Return Convert.ToDateTime(Value, p)
        End Function
        Public Function ToStringP(p As IFormatProvider) As String Implements IConvertible.ToString
            Return Convert.ToString(Value, p)
        End Function
        Public Function ToType(t As Type, p As IFormatProvider) As Object Implements IConvertible.ToType
            Return Convert.ChangeType(Value, t, p)
        End Function
    End Class

    Public Class Fields
        Private ReadOnly rs As Recordset

        Friend Sub New(rs As Recordset)
            Me.rs = rs
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return rs.Names.Count
            End Get
        End Property

        ''' <summary>A field by position or by name (case-insensitive).</summary>
        Default Public ReadOnly Property Item(Index As Object) As Field
            Get
                If Not rs.IsOpen Then Throw Fail(ErrClosed)
                Dim i = If(TypeOf Index Is String, rs.Names.FindIndex(Function(n) String.Equals(n, CStr(Index), StringComparison.OrdinalIgnoreCase)), CInt(Index))
                If i < 0 OrElse i >= rs.Names.Count Then Throw Fail(ErrNoItem)
                Return New Field(rs, i)
            End Get
        End Property
    End Class

    ''' <summary>A recordset loaded whole into memory. With the optimistic lock the program uses, changes to the
    ''' current record are written when UpdateBatch, AddNew or MoveNext is called (ADO's immediate update mode).</summary>
    Public Class Recordset
        Friend Names As New List(Of String), IsOpen As Boolean
        Private Types As New List(Of Type), Rows As New List(Of Object()), Pos As Integer
        Private Conn As Connection, OwnConn As Boolean, Table As String, TabCols As Dictionary(Of String, String)
        Private EditRow As Integer = -1, EditNew As Boolean, EditOrig As Object()

        ''' <summary>
        ''' Stored only: every recordset is read whole into memory whatever this is set to.
        ''' </summary>
        Public Property CursorLocation As CursorLocationEnum

        Public ReadOnly Property State As Integer
            Get
                Return If(IsOpen, 1, 0)
            End Get
        End Property

        Public ReadOnly Property Fields As Fields
            Get
                Return New Fields(Me)
            End Get
        End Property

        ''' <summary>rs("name"), rs(0) and rs!name give the Field; rs!name = v sets its value.</summary>
        Default Public Property Item(Index As Object) As Object
            Get
                Return Fields(Index)
            End Get
            Set(value As Object)
                Fields(Index).Value = value
            End Set
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                If Not IsOpen Then Throw Fail(ErrClosed)
                Return Pos >= Rows.Count
            End Get
        End Property

        ''' <summary>Source is SQL text or a Command; ActiveConnection a Connection, a connection string (the
        ''' recordset then opens its own connection and closes it with itself) or missing for a Command.</summary>
        Public Sub Open(Optional Source As Object = Nothing, Optional ActiveConnection As Object = Nothing, Optional CursorType As CursorTypeEnum = -1, Optional LockType As LockTypeEnum = -1, Optional Options As Integer = -1)
            ' CursorType and LockType are ignored, so changes are still written back under
            ' adLockReadOnly, where ADO refuses to update a read-only recordset.
            If IsOpen Then Throw Fail(ErrOpen)
            Dim cmd = TryCast(Source, Command)
            Dim own = TypeOf ActiveConnection Is String
            Dim c = If(own OrElse TypeOf ActiveConnection Is Connection, Connection.From(ActiveConnection), cmd?.Conn)
            If c Is Nothing Then Throw Fail(ErrClosed)
            Dim sql = If(cmd Is Nothing, CStr(Source), cmd.CommandText)
            Load(c, own, c.NewCmd(sql, cmd?.Values()), sql)
        End Sub

        ''' <summary>Runs the command and keeps its rows; a statement without rows leaves the recordset closed.
        ''' Returns the number of rows affected.</summary>
        Friend Function Load(c As Connection, own As Boolean, cmd As MySqlCommand, sql As String) As Integer
            Conn = c : OwnConn = own : Pos = 0 : EditRow = -1 : TabCols = Nothing
            Names.Clear() : Types.Clear() : Rows.Clear()
            ' The table that changes are written to is the first name after FROM. With a join,
            ' columns are checked only against that table, which differs from ADO, where each
            ' column is updated in its own base table.
            Dim m = Regex.Match(sql, "\bfrom\s+([`\w.]+)", RegexOptions.IgnoreCase)
            Table = If(m.Success, m.Groups(1).Value, Nothing)
            Try
                Using r = cmd.ExecuteReader()
                    For i = 0 To r.FieldCount - 1
                        Names.Add(r.GetName(i))
                        Types.Add(r.GetFieldType(i))
                    Next
                    While r.Read()
                        Dim a(r.FieldCount - 1) As Object
                        r.GetValues(a)
                        Rows.Add(a)
                    End While
                    IsOpen = Names.Count > 0
                    Return r.RecordsAffected
                End Using
            Finally
                If own AndAlso Not IsOpen Then c.Close()
            End Try
        End Function

        Friend Function Row() As Object()
            If EOF OrElse Pos < 0 Then Throw Fail(ErrNoRecord)
            Return Rows(Pos)
        End Function

        Friend Sub SetValue(i As Integer, v As Object)
            Dim r = Row()
            If EditRow <> Pos Then
                Flush()
                EditRow = Pos : EditNew = False : EditOrig = CType(r.Clone(), Object())
            End If
            r(i) = Coerce(v, Types(i))
        End Sub

        Public Sub MoveNext()
            Flush()
            Row()
            Pos += 1
        End Sub

        Public Sub AddNew()
            If Not IsOpen Then Throw Fail(ErrClosed)
            Flush()
            Dim a(Names.Count - 1) As Object
            For i = 0 To a.Length - 1 : a(i) = DBNull.Value : Next
            Rows.Add(a)
            Pos = Rows.Count - 1 : EditRow = Pos : EditNew = True
        End Sub

        Public Sub UpdateBatch(Optional AffectRecords As AffectEnum = AffectEnum.adAffectAll)
            If Not IsOpen Then Throw Fail(ErrClosed)
            Flush()
        End Sub

        ''' <summary>Writes the pending record to the source table with parameters: an added record as an INSERT of
        ''' its non-NULL columns (an auto-increment key then gets the new id), a changed one as an UPDATE of the
        ''' changed columns WHERE the primary key (or, without one, every column) matches the values read.</summary>
        Private Sub Flush()
            If EditRow < 0 Then Return
            Dim r = Rows(EditRow), o = EditOrig, isNew = EditNew
            EditRow = -1
            If Table Is Nothing Then Throw New COMException("Insufficient base table information for updating or refreshing.", &H800A0CCB)
            If TabCols Is Nothing Then
                TabCols = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                Using rd = Conn.NewCmd("SHOW COLUMNS FROM " & Q(Table)).ExecuteReader()
                    While rd.Read()
                        TabCols(rd.GetString(0)) = rd(3).ToString() & " " & rd(5).ToString()
                    End While
                End Using
            End If
            Dim cols As New List(Of String), vals As New List(Of Object), keys As New List(Of Integer)
            For i = 0 To Names.Count - 1
                Dim info As String = Nothing
                If Not TabCols.TryGetValue(Names(i), info) Then Continue For
                If info.StartsWith("PRI") Then keys.Add(i)
                If If(isNew, Not TypeOf r(i) Is DBNull, Not Equals(r(i), o(i))) Then cols.Add(Q(Names(i))) : vals.Add(r(i))
            Next
            If isNew Then
                Dim cmd = Conn.NewCmd("INSERT INTO " & Q(Table) & " (" & String.Join(",", cols) & ") VALUES (" &
                                      String.Join(",", cols.ConvertAll(Function(x) "?")) & ")", vals)
                cmd.ExecuteNonQuery()
                For i = 0 To Names.Count - 1
                    If TypeOf r(i) Is DBNull AndAlso TabCols.ContainsKey(Names(i)) AndAlso TabCols(Names(i)).Contains("auto_increment") Then r(i) = Coerce(cmd.LastInsertedId, Types(i))
                Next
            ElseIf cols.Count > 0 Then
                If keys.Count = 0 Then keys = Enumerable.Range(0, Names.Count).Where(Function(i) TabCols.ContainsKey(Names(i))).ToList()
                vals.AddRange(keys.Select(Function(i) o(i)))
                Conn.NewCmd("UPDATE " & Q(Table) & " SET " & String.Join(",", cols.ConvertAll(Function(x) x & "=?")) & " WHERE " &
                            String.Join(" AND ", keys.Select(Function(i) Q(Names(i)) & "<=>?")) & " LIMIT 1", vals).ExecuteNonQuery()
            End If
        End Sub

        ''' <summary>Drops a pending change that was not written and closes the recordset (and its own connection).</summary>
        Public Sub Close()
            If Not IsOpen Then Throw Fail(ErrClosed)
            IsOpen = False : EditRow = -1 : Rows.Clear()
            If OwnConn Then Conn.Close()
        End Sub
    End Class

    Public Class RecordsetClass
        Inherits Recordset
    End Class

End Namespace
