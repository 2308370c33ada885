' Stand-in for Microsoft's Jet OLE DB provider (System.Data.OleDb), which Mono lacks: the same class names,
' working over SQLite files through Mono.Data.Sqlite. Only the members this program calls; Jet SQL that SQLite
' reads differently is translated when a command runs, the SQL text itself stays as the program wrote it.

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Integer] = 3
        [Single] = 4
        [Double] = 5
        Currency = 6
        [Date] = 7
        [Boolean] = 11
        DBDate = 133
        VarChar = 200
    End Enum

    Public Class OleDbException
        Inherits Common.DbException
        Public Sub New(message As String, Optional inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public Class OleDbConnection
        Inherits Common.DbConnection
        Friend Inner As New Mono.Data.Sqlite.SqliteConnection
        Private _cs, _file As String

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ' Data Source only: |DataDirectory| from the AppDomain, backslashes made slashes; Provider, Jet keys and password are ignored.
        Public Overrides Property ConnectionString As String
            Get
                Return _cs
            End Get
            Set(value As String)
                _cs = value
                Dim file As String = Text.RegularExpressions.Regex.Match(value, "Data Source\s*=\s*([^;]*)", Text.RegularExpressions.RegexOptions.IgnoreCase).Groups(1).Value.Trim()
                If file.StartsWith("|DataDirectory|", StringComparison.OrdinalIgnoreCase) Then
                    file = CStr(AppDomain.CurrentDomain.GetData("DataDirectory")).TrimEnd("\"c, "/"c) & "/" & file.Substring(15).TrimStart("\"c, "/"c)
                End If
                _file = file.Replace("\", "/")
                Inner.ConnectionString = "Data Source=" & _file
            End Set
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return Inner.DataSource
            End Get
        End Property
        Public Overrides ReadOnly Property Database As String
            Get
                Return Inner.Database
            End Get
        End Property
        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return Inner.ServerVersion
            End Get
        End Property
        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Overrides Sub Open()
            If Not IO.File.Exists(_file) Then Throw New OleDbException("Could not find file '" & _file & "'.")
            Inner.Open()
        End Sub
        Public Overrides Sub Close()
            Inner.Close()
        End Sub
        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Public Shadows Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Me)
        End Function
        ''' <summary>
        ''' The isolation level is ignored in this stub, unlike OleDbConnection, which passes the
        ''' requested level on to the provider.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As Common.DbTransaction
            Return BeginTransaction()
        End Function
        Protected Overrides Function CreateDbCommand() As Common.DbCommand
            Return New OleDbCommand("", Me)
        End Function
    End Class

    Public Class OleDbTransaction
        Inherits Common.DbTransaction
        Private ReadOnly _conn As OleDbConnection
        Friend ReadOnly Inner As Mono.Data.Sqlite.SqliteTransaction

        Friend Sub New(conn As OleDbConnection)
            _conn = conn
            Inner = conn.Inner.BeginTransaction()
        End Sub
        Protected Overrides ReadOnly Property DbConnection As Common.DbConnection
            Get
                Return _conn
            End Get
        End Property
        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return Inner.IsolationLevel
            End Get
        End Property
        Public Overrides Sub Commit()
            Inner.Commit()
        End Sub
        Public Overrides Sub Rollback()
            Inner.Rollback()
        End Sub
    End Class

    Public Class OleDbParameter
        Inherits Common.DbParameter
        ''' <summary>
        ''' OleDbType and DbType are separate properties in this stub, unlike OleDbParameter, where
        ''' setting either one also sets the other.
        ''' </summary>
        Public Property OleDbType As OleDbType
        Public Overrides Property DbType As DbType
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object
        ''' <summary>
        ''' This does nothing in the stub. OleDbParameter.ResetDbType resets the type so that it is
        ''' inferred again from Value.
        ''' </summary>
        Public Overrides Sub ResetDbType()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits Common.DbParameterCollection
        Friend ReadOnly List As New List(Of OleDbParameter)

        Public Overloads Function Add(name As String, type As OleDbType) As OleDbParameter
            Return Add(name, type, 0, "")
        End Function
        Public Overloads Function Add(name As String, type As OleDbType, size As Integer, sourceColumn As String) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = name, .OleDbType = type, .Size = size, .SourceColumn = sourceColumn}
            List.Add(p)
            Return p
        End Function
        Public Function AddWithValue(name As String, value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = name, .Value = value}
            List.Add(p)
            Return p
        End Function

        Public Overrides Function Add(value As Object) As Integer
            List.Add(DirectCast(value, OleDbParameter))
            Return List.Count - 1
        End Function
        Public Overrides Sub AddRange(values As Array)
            For Each v In values
                Add(v)
            Next
        End Sub
        Public Overrides Sub Clear()
            List.Clear()
        End Sub
        Public Overrides ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return List
            End Get
        End Property
        Public Overrides Function Contains(value As Object) As Boolean
            Return List.Contains(TryCast(value, OleDbParameter))
        End Function
        Public Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function
        Public Overrides Sub CopyTo(array As Array, index As Integer)
            CType(List, ICollection).CopyTo(array, index)
        End Sub
        Public Overrides Function GetEnumerator() As IEnumerator
            Return List.GetEnumerator()
        End Function
        Public Overrides Function IndexOf(value As Object) As Integer
            Return List.IndexOf(TryCast(value, OleDbParameter))
        End Function
        ''' <summary>
        ''' Names match case-sensitively here. OleDbParameterCollection also finds a parameter whose
        ''' name differs only in case.
        ''' </summary>
        Public Overrides Function IndexOf(parameterName As String) As Integer
            Return List.FindIndex(Function(p) p.ParameterName = parameterName)
        End Function
        Public Overrides Sub Insert(index As Integer, value As Object)
            List.Insert(index, DirectCast(value, OleDbParameter))
        End Sub
        Public Overrides Sub Remove(value As Object)
            List.Remove(TryCast(value, OleDbParameter))
        End Sub
        Public Overrides Sub RemoveAt(index As Integer)
            List.RemoveAt(index)
        End Sub
        Public Overrides Sub RemoveAt(parameterName As String)
            List.RemoveAt(IndexOf(parameterName))
        End Sub
        Protected Overrides Function GetParameter(index As Integer) As Common.DbParameter
            Return List(index)
        End Function
        Protected Overrides Function GetParameter(parameterName As String) As Common.DbParameter
            Return List(IndexOf(parameterName))
        End Function
        Protected Overrides Sub SetParameter(index As Integer, value As Common.DbParameter)
            List(index) = DirectCast(value, OleDbParameter)
        End Sub
        Protected Overrides Sub SetParameter(parameterName As String, value As Common.DbParameter)
            List(IndexOf(parameterName)) = DirectCast(value, OleDbParameter)
        End Sub
    End Class

    Public Class OleDbCommand
        Inherits Common.DbCommand
        Private _conn As OleDbConnection
        Private _tx As OleDbTransaction
        Private ReadOnly _params As New OleDbParameterCollection

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            _conn = connection
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection, transaction As OleDbTransaction)
            Me.New(cmdText, connection)
            _tx = transaction
        End Sub

        Public Overrides Property CommandText As String
        ''' <summary>
        ''' This defaults to 0 and is never read in this stub, unlike OleDbCommand, whose timeout
        ''' defaults to 30 seconds.
        ''' </summary>
        Public Overrides Property CommandTimeout As Integer
        ''' <summary>
        ''' CommandType is never read in this stub, so every command runs as plain SQL text, unlike
        ''' OleDbCommand, which treats StoredProcedure and TableDirect text differently.
        ''' </summary>
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.None

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _conn
            End Get
            Set(value As OleDbConnection)
                _conn = value
            End Set
        End Property
        Protected Overrides Property DbConnection As Common.DbConnection
            Get
                Return _conn
            End Get
            Set(value As Common.DbConnection)
                _conn = DirectCast(value, OleDbConnection)
            End Set
        End Property
        Public Shadows Property Transaction As OleDbTransaction
            Get
                Return _tx
            End Get
            Set(value As OleDbTransaction)
                _tx = value
            End Set
        End Property
        Protected Overrides Property DbTransaction As Common.DbTransaction
            Get
                Return _tx
            End Get
            Set(value As Common.DbTransaction)
                _tx = DirectCast(value, OleDbTransaction)
            End Set
        End Property
        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _params
            End Get
        End Property
        Protected Overrides ReadOnly Property DbParameterCollection As Common.DbParameterCollection
            Get
                Return _params
            End Get
        End Property

        Public Overrides Function ExecuteNonQuery() As Integer
            Using c = Prepared(CommandText)
                Return c.ExecuteNonQuery()
            End Using
        End Function
        Public Overrides Function ExecuteScalar() As Object
            Using r = ExecuteReader(CommandBehavior.Default)
                Return If(r.Read(), r.GetValue(0), Nothing)
            End Using
        End Function
        Public Shadows Function ExecuteReader(behavior As CommandBehavior) As OleDbDataReader
            ' Only the form TRANSFORM First(column) … PIVOT column, with nothing after the pivot
            ' column, is recognised. Jet's other crosstabs, with other aggregates or an IN list,
            ' go on to SQLite unchanged.
            Dim m = Text.RegularExpressions.Regex.Match(CommandText, "^\s*TRANSFORM\s+First\((\w+)\)\s+SELECT\s+(.+?)\s+(FROM\s.+?)\s+GROUP\s+BY\s.+?\s+PIVOT\s+(\w+)\s*$", Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.Singleline)
            If m.Success Then Return New OleDbDataReader(Crosstab(m), Nothing)
            Dim c = Prepared(CommandText)
            Return New OleDbDataReader(c.ExecuteReader(behavior), c)
        End Function
        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As Common.DbDataReader
            Return ExecuteReader(behavior)
        End Function
        ''' <summary>
        ''' Prepare and Cancel are empty in this stub, unlike OleDbCommand, where Prepare has the
        ''' provider compile the command and Cancel tries to stop a running one.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub
        Public Overrides Sub Cancel()
        End Sub
        Protected Overrides Function CreateDbParameter() As Common.DbParameter
            Return New OleDbParameter
        End Function

        ' Jet's crosstab: one row per group, one column per pivot value (in ascending order) holding the first value.
        Private Function Crosstab(m As Text.RegularExpressions.Match) As DataTableReader
            Dim dt As New DataTable
            Dim rows As New Dictionary(Of String, DataRow)
            Dim cells As New List(Of Object())
            Dim n As Integer
            Using c = Prepared("SELECT " & m.Groups(2).Value & ", " & m.Groups(4).Value & ", " & m.Groups(1).Value & " " & m.Groups(3).Value)
                Using r = c.ExecuteReader()
                    n = r.FieldCount - 2
                    For i = 0 To n - 1
                        dt.Columns.Add(r.GetName(i), JetType(r.GetFieldType(i)))
                    Next
                    While r.Read()
                        Dim v(r.FieldCount - 1) As Object
                        r.GetValues(v)
                        cells.Add(v)
                    End While
                End Using
            End Using
            Dim pivot = Function(o As Object) If(IsDBNull(o), "<>", CStr(o))
            For Each p In cells.Select(Function(v) pivot(v(n))).Distinct(StringComparer.OrdinalIgnoreCase).OrderBy(Function(s) s, StringComparer.OrdinalIgnoreCase)
                ' Pivot columns are typed String here, whereas a Jet crosstab column keeps the
                ' type of its aggregated value.
                dt.Columns.Add(p, GetType(String))
            Next
            For Each v In cells
                Dim key As String = String.Join(ChrW(0), v.Take(n))
                If Not rows.ContainsKey(key) Then
                    rows(key) = dt.Rows.Add(v.Take(n).Select(AddressOf JetValue).ToArray())
                End If
                If IsDBNull(rows(key)(pivot(v(n)))) Then rows(key)(pivot(v(n))) = v(n + 1)
            Next
            Return dt.CreateDataReader()
        End Function

        Private Function Prepared(sql As String) As Mono.Data.Sqlite.SqliteCommand
            Dim c = _conn.Inner.CreateCommand()
            Dim names As New List(Of String)
            c.CommandText = Translate(sql, names)
            If _tx IsNot Nothing Then c.Transaction = _tx.Inner
            For i = 0 To Math.Min(names.Count, _params.Count) - 1
                c.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter(names(i), SqliteValue(_params.List(i).Value)))
            Next
            Return c
        End Function

        Private Shared Function SqliteValue(v As Object) As Object
            If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
            If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
            If TypeOf v Is Date Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
            If TypeOf v Is [Enum] Then Return Convert.ToInt64(v)
            If TypeOf v Is Single Then Return Double.Parse(CSng(v).ToString("R", Globalization.CultureInfo.InvariantCulture), Globalization.CultureInfo.InvariantCulture)
            If TypeOf v Is Decimal Then Return Convert.ToDouble(v)
            Return v
        End Function

        ' Jet SQL to SQLite: TOP n, DELETE *, cdate(format(cstr(y)+'1231',...)), #date#, & and string +; ? markers become @p0, @p1...
        Friend Shared Function Translate(sql As String, names As List(Of String)) As String
            Dim limit As String = ""
            Dim top = Text.RegularExpressions.Regex.Match(sql, "^\s*select\s+top\s+(\d+)\s", Text.RegularExpressions.RegexOptions.IgnoreCase)
            If top.Success Then
                limit = " LIMIT " & top.Groups(1).Value
                sql = "SELECT " & sql.Substring(top.Length)
            End If
            sql = Text.RegularExpressions.Regex.Replace(sql, "^\s*delete\s+\*\s+from\s", "DELETE FROM ", Text.RegularExpressions.RegexOptions.IgnoreCase)
            sql = Text.RegularExpressions.Regex.Replace(sql, "cdate\(\s*format\(\s*cstr\((\w+)\)\s*\+\s*'1231'\s*,\s*'####/##/##'\s*\)\s*\)", "($1 || '-12-31')", Text.RegularExpressions.RegexOptions.IgnoreCase)
            Dim sb As New Text.StringBuilder
            Dim i As Integer = 0
            While i < sql.Length
                Dim ch As Char = sql(i)
                If ch = "'"c OrElse ch = """"c OrElse ch = "["c Then
                    Dim close As Char = If(ch = "["c, "]"c, ch)
                    Dim j = sql.IndexOf(close, i + 1)
                    While j >= 0 AndAlso close <> "]"c AndAlso j + 1 < sql.Length AndAlso sql(j + 1) = close
                        j = sql.IndexOf(close, j + 2)
                    End While
                    If j < 0 Then j = sql.Length - 1
                    sb.Append(sql, i, j - i + 1)
                    i = j + 1
                    Continue While
                End If
                If ch = "#"c Then
                    Dim j = sql.IndexOf("#"c, i + 1)
                    If j < 0 Then Exit While
                    ' Date.Parse reads the literal in the current culture, whereas Jet always
                    ' reads #…# literals as month/day/year. For example, #03/04/2020# becomes 3
                    ' April under a day-first culture but is 4 March in Jet.
                    sb.Append("'" & Date.Parse(sql.Substring(i + 1, j - i - 1)).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "'")
                    i = j + 1
                    Continue While
                End If
                ' A + becomes || only when it sits beside a quoted literal. So col1 + col2 on two
                ' text columns stays numeric addition in SQLite, unlike Jet, where + joins text.
                If ch = "&"c OrElse (ch = "+"c AndAlso (sb.ToString().TrimEnd().EndsWith("'") OrElse sql.Substring(i + 1).TrimStart().StartsWith("'"))) Then
                    sb.Append("||")
                ElseIf ch = "?"c Then
                    names.Add("@p" & names.Count)
                    sb.Append(names(names.Count - 1))
                Else
                    sb.Append(ch)
                End If
                i += 1
            End While
            Return sb.ToString().TrimEnd().TrimEnd(";"c) & limit
        End Function

        ' Jet has no 64-bit integers: SQLite's Int64 values come back as Integer, like Jet's Long.
        Friend Shared Function JetType(t As Type) As Type
            Return If(t Is GetType(Long), GetType(Integer), t)
        End Function
        Friend Shared Function JetValue(v As Object) As Object
            If TypeOf v Is Long AndAlso CLng(v) <= Integer.MaxValue AndAlso CLng(v) >= Integer.MinValue Then Return CInt(v)
            Return v
        End Function
    End Class

    Public Class OleDbDataReader
        Inherits Common.DbDataReader
        Private ReadOnly _r As Common.DbDataReader
        Private ReadOnly _c As IDisposable

        Friend Sub New(reader As Common.DbDataReader, command As IDisposable)
            _r = reader
            _c = command
        End Sub

        Public Overrides Sub Close()
            _r.Close()
            If _c IsNot Nothing Then _c.Dispose()
        End Sub
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
        End Sub
        Public Overrides Function Read() As Boolean
            Return _r.Read()
        End Function
        Public Overrides Function NextResult() As Boolean
            Return _r.NextResult()
        End Function
        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return _r.Depth
            End Get
        End Property
        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _r.FieldCount
            End Get
        End Property
        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _r.HasRows
            End Get
        End Property
        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _r.IsClosed
            End Get
        End Property
        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _r.RecordsAffected
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property
        Public Overrides Function GetValue(ordinal As Integer) As Object
            Return OleDbCommand.JetValue(_r.GetValue(ordinal))
        End Function
        Public Overrides Function GetValues(values() As Object) As Integer
            Dim n = _r.GetValues(values)
            For i = 0 To n - 1
                values(i) = OleDbCommand.JetValue(values(i))
            Next
            Return n
        End Function
        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Return OleDbCommand.JetType(_r.GetFieldType(ordinal))
        End Function
        Public Overrides Function GetSchemaTable() As DataTable
            Return _r.GetSchemaTable()
        End Function
        Public Overrides Function GetName(ordinal As Integer) As String
            Return _r.GetName(ordinal)
        End Function
        Public Overrides Function GetOrdinal(name As String) As Integer
            Return _r.GetOrdinal(name)
        End Function
        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            Return _r.GetDataTypeName(ordinal)
        End Function
        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return _r.IsDBNull(ordinal)
        End Function
        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return _r.GetBoolean(ordinal)
        End Function
        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return _r.GetByte(ordinal)
        End Function
        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer() As Byte, bufferOffset As Integer, length As Integer) As Long
            Return _r.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function
        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return _r.GetChar(ordinal)
        End Function
        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer() As Char, bufferOffset As Integer, length As Integer) As Long
            Return _r.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function
        Public Overrides Function GetDateTime(ordinal As Integer) As Date
            Return _r.GetDateTime(ordinal)
        End Function
        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return _r.GetDecimal(ordinal)
        End Function
        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return _r.GetDouble(ordinal)
        End Function
        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return _r.GetFloat(ordinal)
        End Function
        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            Return _r.GetGuid(ordinal)
        End Function
        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return _r.GetInt16(ordinal)
        End Function
        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            ' CInt converts whatever value the column holds and rounds a Double (2.5 gives 2).
            ' OleDbDataReader.GetInt32 throws InvalidCastException for a column that is not an
            ' integer.
            Return CInt(_r.GetValue(ordinal))
        End Function
        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return _r.GetInt64(ordinal)
        End Function
        Public Overrides Function GetString(ordinal As Integer) As String
            Return _r.GetString(ordinal)
        End Function
        Public Overrides Function GetEnumerator() As IEnumerator
            Return _r.GetEnumerator()
        End Function
    End Class

    Public Class OleDbDataAdapter
        Inherits Common.DbDataAdapter

        Public Sub New()
        End Sub
        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub
        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            Me.SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        ''' <summary>
        ''' Only the select and update commands are retyped as OleDbCommand here. OleDbDataAdapter
        ''' also exposes InsertCommand and DeleteCommand that way.
        ''' </summary>
        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property
        Public Shadows Property UpdateCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.UpdateCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property
    End Class

End Namespace
