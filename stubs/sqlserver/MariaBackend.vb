' Stand-in for SQL Server: SQL Server can't be had here, so this program speaks TDS
' (MS-TDS) and runs the work on MariaDB.
' This file: the MariaDB side: one MariaDB connection per client connection, running rewritten
' statements, buffering each result set whole, stored procedures, transactions.
Imports System.Data
Imports MySqlConnector

Public Class ResultSet
    Public Cols As New List(Of ColType)
    Public Rows As New List(Of Object())
End Class

Public Class StmtOutcome
    Public Results As New List(Of ResultSet)
    Public Affected As Long = -1
End Class

Public Class ProcParamInfo
    Public Name As String       ' without @
    Public Mode As String       ' IN, OUT, INOUT
    Public DataType As String
End Class

Public Class MariaBackend
    Implements IDisposable

    Public ReadOnly Conn As MySqlConnection
    Public InTransaction As Boolean
    Public TranId As Long = 0
    Private Shared tranCounter As Long = 0
    Private ctxCache As RewriteContext
    Private ReadOnly procCache As New Dictionary(Of String, List(Of ProcParamInfo))(StringComparer.OrdinalIgnoreCase)

    Public Sub New(connectionString As String, database As String)
        Dim csb As New MySqlConnectionStringBuilder(connectionString)
        ' The database named master is never selected, so the session stays on the connection
        ' string's database (or none), where SQL Server would switch to master.
        If Not String.IsNullOrEmpty(database) AndAlso Not database.Equals("master", StringComparison.OrdinalIgnoreCase) Then csb.Database = database
        csb.AllowUserVariables = True
        csb.GuidFormat = MySqlGuidFormat.None
        csb.ConvertZeroDateTime = True
        csb.TreatTinyAsBoolean = True
        csb.CharacterSet = "utf8mb4"
        csb.SslMode = MySqlSslMode.None
        csb.DefaultCommandTimeout = 600
        csb.Pooling = False
        csb.AllowLoadLocalInfile = False
        Conn = New MySqlConnection(csb.ConnectionString)
        Conn.Open()
        Exec("SET SESSION sql_mode = '" & Program.SqlMode & "'")
    End Sub

    Public Sub Exec(sql As String)
        If Not sql.StartsWith("SET SESSION sql_mode") Then EnsureOpen()
        Using cmd As New MySqlCommand(sql, Conn)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Function Scalar(sql As String) As Object
        Using cmd As New MySqlCommand(sql, Conn)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' ---- what the rewriter needs to know about the database -----------------------------

    Public Function Context() As RewriteContext
        EnsureOpen()
        If ctxCache Is Nothing Then
            Dim c As New RewriteContext()
            Using cmd As New MySqlCommand("SELECT LOWER(TABLE_NAME) FROM information_schema.TABLES WHERE TABLE_SCHEMA = DATABASE() " &
                                          "UNION SELECT LOWER(ROUTINE_NAME) FROM information_schema.ROUTINES WHERE ROUTINE_SCHEMA = DATABASE()", Conn)
                Using r = cmd.ExecuteReader()
                    While r.Read() : c.KnownObjects.Add(r.GetString(0)) : End While
                End Using
            End Using
            Using cmd As New MySqlCommand("SELECT LOWER(COLUMN_NAME), DATA_TYPE FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = DATABASE()", Conn)
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        Dim dt = r.GetString(1).ToLowerInvariant()
                        If dt.Contains("char") OrElse dt.Contains("text") OrElse dt = "enum" OrElse dt = "set" Then
                            c.StringColumns.Add(r.GetString(0))
                        Else
                            c.OtherColumns.Add(r.GetString(0))
                        End If
                    End While
                End Using
            End Using
            c.ProcParams = AddressOf GetProcParams
            ctxCache = c
        End If
        Return ctxCache
    End Function

    Public Sub ForgetSchema()
        ctxCache = Nothing
        procCache.Clear()
    End Sub

    ''' <summary>The parameters of a MariaDB procedure in order, or Nothing when there is no such procedure.</summary>
    Public Function GetProcParams(name As String) As List(Of ProcParamInfo)
        Dim list As List(Of ProcParamInfo) = Nothing
        If procCache.TryGetValue(name, list) Then Return list
        Using cmd As New MySqlCommand("SELECT COUNT(*) FROM information_schema.ROUTINES WHERE ROUTINE_SCHEMA = DATABASE() AND ROUTINE_NAME = @n AND ROUTINE_TYPE = 'PROCEDURE'", Conn)
            cmd.Parameters.AddWithValue("@n", name)
            If Convert.ToInt64(cmd.ExecuteScalar()) = 0 Then Return Nothing
        End Using
        list = New List(Of ProcParamInfo)
        Using cmd As New MySqlCommand("SELECT PARAMETER_NAME, PARAMETER_MODE, DATA_TYPE FROM information_schema.PARAMETERS " &
                                      "WHERE SPECIFIC_SCHEMA = DATABASE() AND SPECIFIC_NAME = @n AND ROUTINE_TYPE = 'PROCEDURE' AND ORDINAL_POSITION > 0 ORDER BY ORDINAL_POSITION", Conn)
            cmd.Parameters.AddWithValue("@n", name)
            Using r = cmd.ExecuteReader()
                While r.Read()
                    list.Add(New ProcParamInfo With {.Name = r.GetString(0), .Mode = r.GetString(1).ToUpperInvariant(), .DataType = r.GetString(2)})
                End While
            End Using
        End Using
        procCache(name) = list
        Return list
    End Function

    ' ---- running statements ---------------------------------------------------------------

    Public Shared Function ToMySqlValue(v As Object) As Object
        If v Is Nothing Then Return DBNull.Value
        Return v
    End Function

    ''' <summary>Runs one statement; result sets are read whole so the connection is free afterwards.</summary>
    ''' <summary>Opens the MariaDB connection again if it broke (MariaDB restarted, connection killed).</summary>
    Private Sub EnsureOpen()
        If Conn.State = ConnectionState.Open Then Return
        Program.Log("MariaDB connection was " & Conn.State.ToString() & ": opening it again")
        Try : Conn.Close() : Catch : End Try
        Conn.Open()
        Exec("SET SESSION sql_mode = '" & Program.SqlMode & "'")
        InTransaction = False
        ForgetSchema()
    End Sub

    Public Function Execute(sql As String, params As IEnumerable(Of RpcParam), keepResults As Boolean) As StmtOutcome
        EnsureOpen()
        Dim o As New StmtOutcome()
        Using cmd As New MySqlCommand(sql, Conn)
            cmd.CommandTimeout = 600
            If params IsNot Nothing Then
                For Each p In params
                    If p.Name <> "" AndAlso sql.IndexOf(p.Name, StringComparison.OrdinalIgnoreCase) >= 0 Then
                        cmd.Parameters.AddWithValue(p.Name, ToMySqlValue(p.Value))
                    End If
                Next
            End If
            Using r = cmd.ExecuteReader()
                Do
                    If r.FieldCount > 0 Then
                        ' Each result set is read whole into memory before the next is looked at,
                        ' where SQL Server streams rows as they come; with keepResults False the
                        ' rows are still read and then dropped.
                        Dim rs = BufferResult(r)
                        If keepResults Then o.Results.Add(rs)
                    End If
                Loop While r.NextResult()
                o.Affected = r.RecordsAffected
            End Using
        End Using
        Return o
    End Function

    Private Shared Function BufferResult(r As MySqlDataReader) As ResultSet
        Dim rs As New ResultSet()
        Dim n = r.FieldCount
        Dim schema = r.GetColumnSchema()
        Dim types(n - 1) As Type
        For i = 0 To n - 1
            types(i) = r.GetFieldType(i)
        Next
        While r.Read()
            Dim vals(n - 1) As Object
            For i = 0 To n - 1
                Try
                    vals(i) = r.GetValue(i)
                Catch ex As Exception
                    ' A value the driver can't read is sent as NULL, so the row reaches the client
                    ' with no error.
                    vals(i) = DBNull.Value
                End Try
            Next
            rs.Rows.Add(vals)
        End While
        For i = 0 To n - 1
            Dim c = schema(i)
            Dim t = MapType(types(i), c, rs.Rows, i)
            t.Name = r.GetName(i)
            rs.Cols.Add(t)
        Next
        Return rs
    End Function

    Private Shared Function MapType(ft As Type, c As Common.DbColumn, rows As List(Of Object()), i As Integer) As ColType
        Dim isExpr = String.IsNullOrEmpty(c.BaseColumnName)
        Dim size As Long = If(c.ColumnSize, 0)
        If ft Is GetType(Boolean) OrElse (String.Equals(c.DataTypeName, "BIT", StringComparison.OrdinalIgnoreCase) AndAlso size <= 1) Then
            Return New ColType With {.Tds = TdsType.BITN, .Len = 1}
        End If
        If ft Is GetType(SByte) OrElse ft Is GetType(Byte) Then Return ColType.Int(1)
        If ft Is GetType(Short) Then Return ColType.Int(2)
        If ft Is GetType(UShort) OrElse ft Is GetType(Integer) Then Return ColType.Int(4)
        If ft Is GetType(UInteger) OrElse ft Is GetType(Long) OrElse ft Is GetType(ULong) Then
            ' COUNT(*), LAST_INSERT_ID() and the like are BIGINT in MariaDB but int in SQL Server
            If isExpr AndAlso AllFitInt32(rows, i) Then Return ColType.Int(4)
            Return ColType.Int(8)
        End If
        If ft Is GetType(Decimal) Then
            Dim scale = If(c.NumericScale, 0)
            If isExpr AndAlso scale = 0 AndAlso AllFitInt32(rows, i) AndAlso rows.Count > 0 AndAlso Program.SumAsInt Then Return ColType.Int(4)
            Dim prec = If(c.NumericPrecision, 38)
            ' Scale is held to 28, the most a .NET Decimal carries, though SQL Server's decimal
            ' allows 38; a precision outside 1 to 38 or below the scale becomes 38.
            If scale > 28 Then scale = 28
            If prec <= 0 OrElse prec > 38 OrElse prec < scale Then prec = 38
            Return New ColType With {.Tds = TdsType.DECIMALN, .Precision = CByte(prec), .Scale = CByte(scale)}
        End If
        If ft Is GetType(Single) Then Return New ColType With {.Tds = TdsType.FLTN, .Len = 4}
        If ft Is GetType(Double) Then Return ColType.Float8()
        ' Both go out as the 8-byte datetime type, so no datetime2 or datetimeoffset column ever
        ' reaches the client.
        If ft Is GetType(DateTime) OrElse ft Is GetType(DateTimeOffset) Then Return New ColType With {.Tds = TdsType.DATETIMN, .Len = 8}
        If ft Is GetType(TimeSpan) Then Return New ColType With {.Tds = TdsType.TIMEN, .Scale = 7}
        If ft Is GetType(Guid) Then Return New ColType With {.Tds = TdsType.GUIDTYPE, .Len = 16}
        If ft Is GetType(Byte()) Then
            Dim maxLen As Long = 0
            For Each row In rows
                Dim b = TryCast(row(i), Byte())
                If b IsNot Nothing AndAlso b.Length > maxLen Then maxLen = b.Length
            Next
            If size > 8000 OrElse maxLen > 8000 OrElse size <= 0 Then Return ColType.VarBinary(0, True)
            Return ColType.VarBinary(CInt(Math.Max(size, maxLen)), False)
        End If
        ' strings and anything else go as nvarchar
        Dim maxChars As Long = 0
        For Each row In rows
            Dim v = row(i)
            If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
            Dim s = If(TypeOf v Is String, DirectCast(v, String), TdsWriter.ToStr(v))
            row(i) = s
            If s.Length > maxChars Then maxChars = s.Length
        Next
        If size > 4000 OrElse maxChars > 4000 Then Return ColType.NVarChar(0, True)
        Return ColType.NVarChar(CInt(Math.Max(1, Math.Max(size, maxChars))) * 2, False)
    End Function

    Private Shared Function AllFitInt32(rows As List(Of Object()), i As Integer) As Boolean
        For Each row In rows
            Dim v = row(i)
            If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
            Try
                Dim d = Convert.ToDecimal(v)
                If d < Integer.MinValue OrElse d > Integer.MaxValue OrElse d <> Decimal.Truncate(d) Then Return False
            Catch
                Return False
            End Try
        Next
        Return True
    End Function

    ' ---- transactions ---------------------------------------------------------------------

    Public Function BeginTransaction(isolation As Integer) As Long
        Dim level As String = Nothing
        Select Case isolation
            Case 1 : level = "READ UNCOMMITTED"
            Case 2 : level = "READ COMMITTED"
            Case 3 : level = "REPEATABLE READ"
            Case 4 : level = "SERIALIZABLE"
            Case 5 : level = "REPEATABLE READ"   ' snapshot
        End Select
        If level IsNot Nothing Then Exec("SET TRANSACTION ISOLATION LEVEL " & level)
        Exec("START TRANSACTION")
        InTransaction = True
        ' The id comes from one counter shared by all connections, and it starts again at 1 when
        ' the program restarts.
        TranId = Threading.Interlocked.Increment(tranCounter)
        Return TranId
    End Function

    Public Sub Commit()
        Exec("COMMIT")
        InTransaction = False
    End Sub

    Public Sub Rollback()
        Exec("ROLLBACK")
        InTransaction = False
    End Sub

    Public Sub ResetConnection()
        If InTransaction Then
            Try : Rollback() : Catch : End Try
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try : Conn.Dispose() : Catch : End Try
    End Sub
End Class
