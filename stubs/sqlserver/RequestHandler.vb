' Stand-in for SQL Server: SQL Server can't be had here, so this program speaks TDS
' (MS-TDS) and runs the work on MariaDB.
' This file: SQL batches, RPC requests (sp_executesql and stored procedures called by name),
' transaction manager requests; turning MariaDB's answers into TDS tokens.
Imports MySqlConnector

Public Module RequestHandler

    ''' <summary>SQL Server error numbers for MariaDB ones (the message stays MariaDB's).</summary>
    Public Function MapErrorNumber(mariaNumber As Integer) As Integer
        Select Case mariaNumber
            Case 1062, 1586 : Return 2627     ' duplicate key
            Case 1146 : Return 208            ' invalid object name
            Case 1054 : Return 207            ' invalid column name
            Case 1064, 1149 : Return 102      ' incorrect syntax
            Case 1451, 1452, 1216, 1217 : Return 547   ' foreign key
            Case 1048, 1364 : Return 515      ' cannot insert NULL
            Case 1406 : Return 8152           ' string or binary data would be truncated
            Case 1264, 1690 : Return 8115     ' arithmetic overflow
            Case 1305 : Return 2812           ' could not find stored procedure
            Case 1205 : Return 1222           ' lock request time out
            Case 1213 : Return 1205           ' deadlock victim
            Case 1365 : Return 8134           ' divide by zero
            Case 1292, 1366, 1411 : Return 245 ' conversion failed
            Case 1318 : Return 8144           ' too many arguments
            ' Any MariaDB error not listed goes out as 50000, the number SQL Server gives a
            ' RAISERROR message that has none.
            Case Else : Return 50000
        End Select
    End Function

    Private Sub WriteError(w As TdsWriter, ex As Exception, Optional proc As String = "")
        Dim mex = TryCast(ex, MySqlException)
        If mex IsNot Nothing Then
            ' State 1 and severity 16 are sent for every MariaDB error, whatever class SQL Server
            ' would give the same fault.
            w.ErrorToken(MapErrorNumber(mex.Number), 1, 16, mex.Message, proc)
        Else
            w.ErrorToken(50000, 1, 16, ex.Message, proc)
        End If
    End Sub

    ' ---- SQL batch --------------------------------------------------------------------

    Public Sub SqlBatch(b As MariaBackend, payload As Byte(), w As TdsWriter)
        Dim r As New TdsReader(payload)
        r.SkipAllHeaders()
        Dim sql = r.Unicode(r.Remaining \ 2)
        RunSql(b, sql, New List(Of RpcParam), w, TdsWriter.TOKEN_DONE)
        If w.EndsWithDone Then
            w.SetLastDoneMore(False)
        Else
            w.Done(TdsWriter.TOKEN_DONE, TdsWriter.DONE_FINAL, 0, 0)
        End If
    End Sub

    ''' <summary>Rewrites and runs a batch of T-SQL. Returns False when a statement failed.</summary>
    Public Function RunSql(b As MariaBackend, sql As String, params As List(Of RpcParam), w As TdsWriter, doneToken As Integer,
                           Optional outVars As HashSet(Of String) = Nothing) As Boolean
        Dim stmts As List(Of RewrittenStatement)
        Dim ctx = b.Context().ForParams(params, outVars)
        Try
            stmts = TSqlRewriter.Rewrite(sql, ctx)
        Catch ex As Exception
            Program.Log("rewrite failed: " & ex.ToString() & vbLf & sql)
            w.ErrorToken(102, 1, 15, "SQL Server stand-in could not translate the statement: " & ex.Message)
            w.Done(doneToken, TdsWriter.DONE_ERROR Or TdsWriter.DONE_MORE, 0, 0)
            Return False
        End Try
        For Each st In stmts
            If st.Kind = StmtKind.Skip Then Continue For
            If Program.Verbose Then Program.Log("SQL> " & st.Sql)
            Dim o As StmtOutcome
            Try
                o = b.Execute(st.Sql, params, st.Kind <> StmtKind.Assign)
            Catch ex As Exception
                Program.Log("statement failed: " & ex.Message & vbLf & "  T-SQL: " & st.Original & vbLf & "  MariaDB: " & st.Sql)
                WriteError(w, ex)
                w.Done(doneToken, TdsWriter.DONE_ERROR Or TdsWriter.DONE_MORE, 0, 0)
                ' The first failing statement ends the batch here, while SQL Server goes on with
                ' the next statement after many statement-level errors.
                Return False
            End Try
            If st.Kind = StmtKind.Ddl Then b.ForgetSchema()
            If st.Kind = StmtKind.Assign Then Continue For
            For Each rs In o.Results
                w.ColMetadata(rs.Cols)
                For Each row In rs.Rows : w.Row(rs.Cols, row) : Next
                w.Done(doneToken, TdsWriter.DONE_MORE Or TdsWriter.DONE_COUNT, TdsWriter.CMD_SELECT, rs.Rows.Count)
            Next
            If o.Results.Count = 0 Then
                Select Case st.Kind
                    Case StmtKind.NonQuery, StmtKind.Query
                        w.Done(doneToken, TdsWriter.DONE_MORE Or TdsWriter.DONE_COUNT, st.CurCmd, Math.Max(0, o.Affected))
                    Case Else
                        w.Done(doneToken, TdsWriter.DONE_MORE, 0, 0)
                End Select
            End If
        Next
        Return True
    End Function

    ' ---- RPC ----------------------------------------------------------------------------

    Public Sub Rpc(b As MariaBackend, payload As Byte(), w As TdsWriter)
        Dim r As New TdsReader(payload)
        r.SkipAllHeaders()
        While r.Remaining > 0
            Dim nameLen = r.U16()
            Dim procId = -1, name = ""
            If nameLen = &HFFFF Then procId = r.U16() Else name = r.Unicode(nameLen)
            r.U16()   ' option flags
            Dim params As New List(Of RpcParam)
            While r.Remaining > 0
                Dim nb = payload(r.Pos)
                If nb = &H80 OrElse nb = &HFF OrElse nb = &HFE Then r.Pos += 1 : Exit While
                Dim p As New RpcParam()
                p.Name = r.BVarChar()
                p.IsOutput = (r.Byte() And 1) <> 0
                r.TypeInfo(p)
                r.Value(p)
                params.Add(p)
            End While
            If procId = 10 OrElse name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                ExecuteSql(b, params, w)
            ElseIf procId >= 0 Then
                w.ErrorToken(50000, 1, 16, "SQL Server stand-in: RPC procedure id " & procId & " is not supported")
                w.Done(TdsWriter.TOKEN_DONEPROC, TdsWriter.DONE_ERROR Or TdsWriter.DONE_MORE, 0, 0)
            Else
                CallProcedure(b, name, params, w)
            End If
        End While
        If w.EndsWithDone Then w.SetLastDoneMore(False) Else w.Done(TdsWriter.TOKEN_DONEPROC, TdsWriter.DONE_FINAL, 0, 0)
    End Sub

    Private Sub ExecuteSql(b As MariaBackend, params As List(Of RpcParam), w As TdsWriter)
        Dim sql = If(params.Count > 0, TdsWriter.ToStr(params(0).Value), "")
        ' The second parameter, the declaration string, is skipped, so parameter types come from
        ' what the client sent, not from the declaration as in SQL Server.
        Dim userParams = params.Skip(Math.Min(2, params.Count)).ToList()
        ' OUTPUT parameters become MariaDB user variables of the same name
        Dim outs = userParams.Where(Function(p) p.IsOutput).ToList()
        Dim outVars As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Dim inParams = userParams.Where(Function(p) Not p.IsOutput).ToList()
        Try
            For Each p In outs
                outVars.Add(p.Name)
                b.Execute("SET " & p.Name & " = @__in", {New RpcParam With {.Name = "@__in", .Value = p.Value}}, False)
            Next
        Catch ex As Exception
            WriteError(w, ex)
            w.Done(TdsWriter.TOKEN_DONEPROC, TdsWriter.DONE_ERROR Or TdsWriter.DONE_MORE, 0, 0)
            Return
        End Try
        Dim ok = RunSql(b, sql, inParams, w, TdsWriter.TOKEN_DONEINPROC, outVars)
        If Not ok Then
            w.Done(TdsWriter.TOKEN_DONEPROC, TdsWriter.DONE_ERROR Or TdsWriter.DONE_MORE, 0, 0)
            Return
        End If
        w.ReturnStatus(0)
        If outs.Count > 0 Then
            Dim o = b.Execute("SELECT " & String.Join(", ", outs.Select(Function(p) p.Name)), Nothing, True)
            Dim row = o.Results(0).Rows(0)
            For k = 0 To outs.Count - 1
                Dim p = outs(k)
                w.ReturnValue(params.IndexOf(p), p.Name, p.OutputType(), ConvertOut(row(k), p.OutputType()))
            Next
        End If
        w.Done(TdsWriter.TOKEN_DONEPROC, TdsWriter.DONE_MORE, 0, 0)
    End Sub

    Private Function ConvertOut(v As Object, t As ColType) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        Try
            Select Case t.Tds
                Case TdsType.INTN : Return TdsWriter.ToLong(v)
                Case TdsType.FLTN : Return Convert.ToDouble(If(TypeOf v Is String, Double.Parse(DirectCast(v, String), Globalization.CultureInfo.InvariantCulture), v))
                Case TdsType.DECIMALN, TdsType.MONEYN : Return Convert.ToDecimal(If(TypeOf v Is String, Decimal.Parse(DirectCast(v, String), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture), v))
                Case TdsType.BITN : Return TdsWriter.ToBool(v)
                Case TdsType.DATETIMN : Return TdsWriter.ToDate(v)
            End Select
        Catch ex As Exception
            Return DBNull.Value
        End Try
        Return v
    End Function

    Private Function NormalizeName(p As String) As String
        Dim s = p.TrimStart("@"c).ToLowerInvariant()
        For Each prefix In {"p_", "in_", "out_", "io_", "v_", "par_", "_"}
            If s.StartsWith(prefix) AndAlso s.Length > prefix.Length Then Return s.Substring(prefix.Length)
        Next
        Return s
    End Function

    ''' <summary>A stored procedure called by name: CALL name(...), OUTPUT parameters through user variables.</summary>
    Private Sub CallProcedure(b As MariaBackend, rawName As String, params As List(Of RpcParam), w As TdsWriter)
        Dim procName = TSqlRewriter.MapObjectName(rawName)
        Try
            Dim defs = b.GetProcParams(procName)
            Dim args As New List(Of String)
            Dim bind As New List(Of RpcParam)
            Dim outVar As New Dictionary(Of RpcParam, String)
            Dim preset As New List(Of String)
            Dim k = 0
            Dim AddArg = Sub(p As RpcParam, isOut As Boolean)
                             k += 1
                             If p Is Nothing Then
                                 ' A procedure parameter the client didn't send becomes NULL (or
                                 ' an unset variable for OUT), where SQL Server raises an error
                                 ' for a missing parameter that has no default.
                                 args.Add(If(isOut, "@__o" & k, "NULL"))
                             ElseIf isOut OrElse p.IsOutput Then
                                 Dim v = "@__o" & k
                                 outVar(p) = v
                                 Dim bp As New RpcParam With {.Name = "@__i" & k, .Value = p.Value}
                                 bind.Add(bp)
                                 preset.Add("SET " & v & " = " & bp.Name)
                                 args.Add(v)
                             Else
                                 Dim bp As New RpcParam With {.Name = "@__i" & k, .Value = p.Value}
                                 bind.Add(bp)
                                 args.Add(bp.Name)
                             End If
                         End Sub
            If defs Is Nothing Then
                Throw New ProcedureNotFound(rawName)
            End If
            Dim used As New HashSet(Of RpcParam)
            ' table-valued parameters become a temporary table named like the parameter (without @),
            ' with the TVP's columns (c1, c2, ... when the client sends no names); the MariaDB
            ' procedure reads that table and has no parameter for it
            For Each p In params.Where(Function(x) x.Tvp IsNot Nothing)
                used.Add(p)
                LoadTvp(b, p)
            Next
            Dim positional = 0
            For Each d In defs
                Dim match = params.FirstOrDefault(Function(p) Not used.Contains(p) AndAlso p.Name.TrimStart("@"c).Equals(d.Name, StringComparison.OrdinalIgnoreCase))
                ' Names also match after lowercasing and dropping a leading p_, in_, out_ and the
                ' like, so @Id can fill p_id; SQL Server matches parameter names exactly.
                If match Is Nothing Then match = params.FirstOrDefault(Function(p) Not used.Contains(p) AndAlso NormalizeName(p.Name) = NormalizeName(d.Name))
                If match Is Nothing AndAlso positional < params.Count AndAlso params(positional).Name = "" Then match = params(positional)
                positional += 1
                If match IsNot Nothing Then used.Add(match)
                AddArg(match, d.Mode <> "IN")
            Next
            For Each s In preset
                b.Execute(s, bind, False)
            Next
            ' Client parameters that match no definition are dropped without an error, where SQL
            ' Server rejects a name that is not a parameter of the procedure.
            Dim sql = "CALL `" & procName & "`(" & String.Join(", ", args) & ")"
            If Program.Verbose Then Program.Log("SQL> " & sql)
            Dim o = b.Execute(sql, bind, True)
            For Each rs In o.Results
                w.ColMetadata(rs.Cols)
                For Each row In rs.Rows : w.Row(rs.Cols, row) : Next
                w.Done(TdsWriter.TOKEN_DONEINPROC, TdsWriter.DONE_MORE Or TdsWriter.DONE_COUNT, TdsWriter.CMD_SELECT, rs.Rows.Count)
            Next
            ' Rows changed by every statement inside the procedure come back as one UPDATE count,
            ' not one count per statement as SQL Server sends.
            If o.Affected > 0 Then w.Done(TdsWriter.TOKEN_DONEINPROC, TdsWriter.DONE_MORE Or TdsWriter.DONE_COUNT, TdsWriter.CMD_UPDATE, o.Affected)
            ' The status is always 0, not the procedure's RETURN value as in SQL Server.
            w.ReturnStatus(0)
            Dim outs = params.Where(Function(p) p.IsOutput).ToList()
            If outs.Count > 0 Then
                Dim values As New Dictionary(Of RpcParam, Object)
                Dim withVar = outs.Where(Function(p) outVar.ContainsKey(p)).ToList()
                If withVar.Count > 0 Then
                    Dim vo = b.Execute("SELECT " & String.Join(", ", withVar.Select(Function(p) outVar(p))), Nothing, True)
                    For i = 0 To withVar.Count - 1 : values(withVar(i)) = vo.Results(0).Rows(0)(i) : Next
                End If
                For Each p In outs
                    Dim v As Object = Nothing
                    ' An OUTPUT parameter that matched no definition gets back the value the
                    ' client sent.
                    If Not values.TryGetValue(p, v) Then v = p.Value
                    w.ReturnValue(params.IndexOf(p), p.Name, p.OutputType(), ConvertOut(v, p.OutputType()))
                Next
            End If
            w.Done(TdsWriter.TOKEN_DONEPROC, TdsWriter.DONE_MORE, 0, 0)
        Catch ex As ProcedureNotFound
            w.ErrorToken(2812, 62, 16, "Could not find stored procedure '" & rawName & "'.", rawName)
            w.Done(TdsWriter.TOKEN_DONEPROC, TdsWriter.DONE_ERROR Or TdsWriter.DONE_MORE, 0, 0)
        Catch ex As Exception
            Program.Log("procedure " & rawName & " failed: " & ex.Message)
            WriteError(w, ex, rawName)
            w.Done(TdsWriter.TOKEN_DONEPROC, TdsWriter.DONE_ERROR Or TdsWriter.DONE_MORE, 0, 0)
        End Try
    End Sub

    Private Sub LoadTvp(b As MariaBackend, p As RpcParam)
        Dim tname = "`" & p.Name.TrimStart("@"c).Replace("`", "``") & "`"
        Dim cols As New List(Of String)
        For k = 0 To p.Tvp.Columns.Count - 1
            Dim c = p.Tvp.Columns(k)
            Dim cname = If(String.IsNullOrEmpty(c.Name), "c" & (k + 1), c.Name)
            cols.Add("`" & cname.Replace("`", "``") & "` " & TvpValue.MariaType(c) & " NULL")
        Next
        b.Exec("DROP TEMPORARY TABLE IF EXISTS " & tname)
        b.Exec("CREATE TEMPORARY TABLE " & tname & " (" & String.Join(", ", cols) & ")")
        If p.Tvp.Columns.Count = 0 Then Return
        Dim ph = String.Join(", ", Enumerable.Range(0, p.Tvp.Columns.Count).Select(Function(k) "@__t" & k))
        For Each row In p.Tvp.Rows
            Dim ps = Enumerable.Range(0, row.Length).Select(Function(k) New RpcParam With {.Name = "@__t" & k, .Value = row(k)}).ToList()
            b.Execute("INSERT INTO " & tname & " VALUES (" & ph & ")", ps, False)
        Next
    End Sub

    Private Class ProcedureNotFound
        Inherits Exception
        Public Sub New(name As String)
            MyBase.New("Could not find stored procedure '" & name & "'.")
        End Sub
    End Class

    ' ---- transaction manager ---------------------------------------------------------------

    Public Sub TransactionManager(b As MariaBackend, payload As Byte(), w As TdsWriter)
        Dim r As New TdsReader(payload)
        r.SkipAllHeaders()
        Dim type = r.U16()
        Try
            Select Case type
                Case 5 ' TM_BEGIN_XACT
                    ' An isolation byte of 0, or none at all, leaves MariaDB's current level in
                    ' place.
                    Dim iso = If(r.Remaining > 0, r.Byte(), CByte(0))
                    Dim id = b.BeginTransaction(iso)
                    w.EnvChangeBytes(8, BitConverter.GetBytes(id), Nothing)
                Case 7, 8 ' TM_COMMIT_XACT, TM_ROLLBACK_XACT
                    Dim name = If(r.Remaining > 0, r.BVarChar(), "")
                    Dim beginNew = r.Remaining > 0 AndAlso r.Byte() <> 0
                    If type = 8 AndAlso name <> "" Then
                        b.Exec("ROLLBACK TO SAVEPOINT `" & name.Replace("`", "``") & "`")
                    Else
                        Dim old = BitConverter.GetBytes(b.TranId)
                        If type = 7 Then b.Commit() Else b.Rollback()
                        w.EnvChangeBytes(If(type = 7, 9, 10), Nothing, old)
                        If beginNew Then
                            Dim iso = If(r.Remaining > 0, r.Byte(), CByte(0))
                            Dim id = b.BeginTransaction(iso)
                            w.EnvChangeBytes(8, BitConverter.GetBytes(id), Nothing)
                        End If
                    End If
                Case 9 ' TM_SAVE_XACT
                    ' A save request that carries no name uses the savepoint name sp.
                    Dim name = If(r.Remaining > 0, r.BVarChar(), "sp")
                    b.Exec("SAVEPOINT `" & name.Replace("`", "``") & "`")
                Case Else
                    w.ErrorToken(50000, 1, 16, "SQL Server stand-in: transaction manager request " & type & " is not supported")
                    w.Done(TdsWriter.TOKEN_DONE, TdsWriter.DONE_ERROR, 0, 0)
                    Return
            End Select
            w.Done(TdsWriter.TOKEN_DONE, TdsWriter.DONE_FINAL, 0, 0)
        Catch ex As Exception
            WriteError(w, ex)
            w.Done(TdsWriter.TOKEN_DONE, TdsWriter.DONE_ERROR, 0, 0)
        End Try
    End Sub
End Module
