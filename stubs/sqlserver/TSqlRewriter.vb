' Stand-in for SQL Server: SQL Server can't be had here, so this program speaks TDS
' (MS-TDS) and runs the work on MariaDB (started with sql_mode=MSSQL, which already takes
' [brackets], "quoted identifiers" and ||).
'
' This file: the T-SQL -> MariaDB rewriter. It works on tokens, never on raw text, so string
' literals and quoted names are never touched by mistake.
'
' HOW TO EXTEND
'  * A function that only changes its name (ISNULL -> IFNULL): add it to RenamedFunctions.
'  * A function whose arguments move around: add a Case to RewriteFunction; it gets the
'    arguments already rewritten, as text, and returns the MariaDB text.
'  * A T-SQL type in CAST/CONVERT: MapType.  A CONVERT date style: StyleFormat.
'  * A whole statement form (first keyword): RewriteStatement.
'  * Something that runs on every token (names, hints, @@vars): the loop in RewriteSeq.
'  * Run `mono SqlServerStandIn.exe --rewrite "T-SQL"` to see what a batch becomes.
Imports System.Text

Public Enum TokKind
    Space
    Comment
    Str
    QIdent
    Num
    Word
    Var
    SysVar
    Op
    Semi
End Enum

Public Class Tok
    Public Kind As TokKind
    Public Text As String
    Private _up As String

    Public Sub New(kind As TokKind, text As String)
        Me.Kind = kind : Me.Text = text
    End Sub

    Public ReadOnly Property Up As String
        Get
            If _up Is Nothing Then _up = Text.ToUpperInvariant()
            Return _up
        End Get
    End Property

    Public ReadOnly Property Sig As Boolean
        Get
            Return Kind <> TokKind.Space AndAlso Kind <> TokKind.Comment
        End Get
    End Property

    Public Function IsWord(ParamArray words As String()) As Boolean
        If Kind <> TokKind.Word Then Return False
        For Each w In words
            If Up = w Then Return True
        Next
        Return False
    End Function

    Public Function IsOp(ParamArray ops As String()) As Boolean
        If Kind <> TokKind.Op Then Return False
        For Each o In ops
            If Text = o Then Return True
        Next
        Return False
    End Function

    ''' <summary>The bare name of an identifier token (brackets/quotes removed).</summary>
    Public ReadOnly Property Name As String
        Get
            If Kind = TokKind.QIdent Then
                Dim inner = Text.Substring(1, Text.Length - 2)
                Select Case Text(0)
                    Case "["c : Return inner.Replace("]]", "]")
                    Case """"c : Return inner.Replace("""""", """")
                    Case Else : Return inner.Replace("``", "`")
                End Select
            End If
            Return Text
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return Text
    End Function
End Class

Public Enum StmtKind
    Query       ' may return rows (SELECT, CALL)
    NonQuery    ' INSERT/UPDATE/DELETE: DONE with a row count
    Assign      ' DECLARE / SET @v / SELECT @v = ...: no result set, no DONE
    Other       ' DONE without a count
    Ddl         ' CREATE/ALTER/DROP: DONE without a count, schema cache forgotten
    Skip        ' not sent to MariaDB at all (SET NOCOUNT ON, PRINT ...)
End Enum

Public Class RewrittenStatement
    Public Sql As String
    Public Original As String
    Public Kind As StmtKind
    Public CurCmd As Integer
End Class

''' <summary>What the rewriter knows about the database and the parameters.</summary>
Public Class RewriteContext
    Public KnownObjects As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)    ' tables, views, procedures
    Public StringColumns As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)   ' column names that are char/text somewhere
    Public OtherColumns As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)    ' column names that are something else somewhere
    Public StringVars As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)      ' "@name" of string parameters/variables
    Public ProcParams As Func(Of String, List(Of ProcParamInfo))

    ''' <summary>A copy for one request, knowing which parameters are strings.</summary>
    Public Function ForParams(params As IEnumerable(Of RpcParam), outVars As IEnumerable(Of String)) As RewriteContext
        Dim c As New RewriteContext With {.KnownObjects = KnownObjects, .StringColumns = StringColumns, .OtherColumns = OtherColumns, .ProcParams = ProcParams}
        If params IsNot Nothing Then
            For Each p In params
                If p.IsString AndAlso p.Name <> "" Then c.StringVars.Add(p.Name)
            Next
        End If
        Return c
    End Function
End Class

Public Module TSqlRewriter

    ' ======================================================================================
    ' Tokens
    ' ======================================================================================

    Public Function Tokenize(sql As String) As List(Of Tok)
        Dim toks As New List(Of Tok)
        Dim i = 0, n = sql.Length
        While i < n
            Dim c = sql(i)
            Dim start = i
            If Char.IsWhiteSpace(c) Then
                While i < n AndAlso Char.IsWhiteSpace(sql(i)) : i += 1 : End While
                toks.Add(New Tok(TokKind.Space, sql.Substring(start, i - start)))
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
                While i < n AndAlso sql(i) <> vbLf(0) : i += 1 : End While
                toks.Add(New Tok(TokKind.Comment, sql.Substring(start, i - start)))
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                Dim e = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                i = If(e < 0, n, e + 2)
                toks.Add(New Tok(TokKind.Comment, sql.Substring(start, i - start)))
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso sql(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                i += 1
                While i < n
                    If sql(i) = "'"c Then
                        If i + 1 < n AndAlso sql(i + 1) = "'"c Then i += 2 : Continue While
                        i += 1 : Exit While
                    End If
                    i += 1
                End While
                toks.Add(New Tok(TokKind.Str, sql.Substring(start, i - start)))
            ElseIf c = "["c OrElse c = """"c OrElse c = "`"c Then
                Dim close = If(c = "["c, "]"c, c)
                i += 1
                While i < n
                    If sql(i) = close Then
                        If i + 1 < n AndAlso sql(i + 1) = close Then i += 2 : Continue While
                        i += 1 : Exit While
                    End If
                    i += 1
                End While
                toks.Add(New Tok(TokKind.QIdent, sql.Substring(start, i - start)))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1))) Then
                If c = "0"c AndAlso i + 1 < n AndAlso (sql(i + 1) = "x"c OrElse sql(i + 1) = "X"c) Then
                    i += 2
                    While i < n AndAlso Uri.IsHexDigit(sql(i)) : i += 1 : End While
                Else
                    While i < n AndAlso (Char.IsDigit(sql(i)) OrElse sql(i) = "."c) : i += 1 : End While
                    If i < n AndAlso (sql(i) = "e"c OrElse sql(i) = "E"c) AndAlso i + 1 < n AndAlso (Char.IsDigit(sql(i + 1)) OrElse ((sql(i + 1) = "-"c OrElse sql(i + 1) = "+"c) AndAlso i + 2 < n AndAlso Char.IsDigit(sql(i + 2)))) Then
                        i += 2
                        While i < n AndAlso Char.IsDigit(sql(i)) : i += 1 : End While
                    End If
                End If
                toks.Add(New Tok(TokKind.Num, sql.Substring(start, i - start)))
            ElseIf c = "@"c Then
                Dim sys = i + 1 < n AndAlso sql(i + 1) = "@"c
                i += If(sys, 2, 1)
                While i < n AndAlso IsIdentChar(sql(i)) : i += 1 : End While
                toks.Add(New Tok(If(sys, TokKind.SysVar, TokKind.Var), sql.Substring(start, i - start)))
            ElseIf IsIdentChar(c) Then
                While i < n AndAlso IsIdentChar(sql(i)) : i += 1 : End While
                toks.Add(New Tok(TokKind.Word, sql.Substring(start, i - start)))
            ElseIf c = ";"c Then
                i += 1
                toks.Add(New Tok(TokKind.Semi, ";"))
            Else
                Dim two = If(i + 1 < n, sql.Substring(i, 2), "")
                If two = "<=" OrElse two = ">=" OrElse two = "<>" OrElse two = "!=" OrElse two = "!<" OrElse two = "!>" OrElse
                   two = "||" OrElse two = ":=" OrElse two = "+=" OrElse two = "-=" OrElse two = "*=" OrElse two = "/=" Then
                    i += 2
                Else
                    i += 1
                End If
                toks.Add(New Tok(TokKind.Op, sql.Substring(start, i - start)))
            End If
        End While
        Return toks
    End Function

    Private Function IsIdentChar(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "$"c OrElse c = "#"c
    End Function

    Private Function Join(toks As IEnumerable(Of Tok)) As String
        Dim sb As New StringBuilder()
        For Each t In toks : sb.Append(t.Text) : Next
        Return sb.ToString()
    End Function

    Private Function NextSig(toks As IList(Of Tok), i As Integer) As Integer
        Dim j = i + 1
        While j < toks.Count AndAlso Not toks(j).Sig : j += 1 : End While
        Return If(j < toks.Count, j, -1)
    End Function

    Private Function PrevSig(toks As IList(Of Tok), i As Integer) As Integer
        Dim j = i - 1
        While j >= 0 AndAlso Not toks(j).Sig : j -= 1 : End While
        Return j
    End Function

    Private Function FirstSig(toks As IList(Of Tok)) As Integer
        Return NextSig(toks, -1)
    End Function

    ''' <summary>Index of the ")" matching the "(" at i (or the last index).</summary>
    Private Function MatchParen(toks As IList(Of Tok), i As Integer) As Integer
        Dim depth = 0
        For j = i To toks.Count - 1
            If toks(j).IsOp("(") Then depth += 1
            If toks(j).IsOp(")") Then
                depth -= 1
                If depth = 0 Then Return j
            End If
        Next
        Return toks.Count - 1
    End Function

    Private Function Slice(toks As IList(Of Tok), from As Integer, upto As Integer) As List(Of Tok)
        Dim l As New List(Of Tok)
        For j = from To upto - 1 : l.Add(toks(j)) : Next
        Return l
    End Function

    ''' <summary>Splits the tokens inside a parenthesis by top-level commas.</summary>
    Private Function SplitArgs(toks As IList(Of Tok)) As List(Of List(Of Tok))
        Dim args As New List(Of List(Of Tok))
        Dim cur As New List(Of Tok)
        Dim depth = 0
        For Each t In toks
            If t.IsOp("(") Then depth += 1
            If t.IsOp(")") Then depth -= 1
            If depth = 0 AndAlso t.IsOp(",") Then
                args.Add(cur) : cur = New List(Of Tok)
            Else
                cur.Add(t)
            End If
        Next
        If cur.Any(Function(t) t.Sig) OrElse args.Count > 0 Then args.Add(cur)
        Return args
    End Function

    Private Function Trimmed(toks As List(Of Tok)) As List(Of Tok)
        Dim a = 0, b = toks.Count
        While a < b AndAlso Not toks(a).Sig : a += 1 : End While
        While b > a AndAlso Not toks(b - 1).Sig : b -= 1 : End While
        Return toks.GetRange(a, b - a)
    End Function

    ' ======================================================================================
    ' Batches and statements
    ' ======================================================================================

    Public Function Rewrite(sql As String, ctx As RewriteContext) As List(Of RewrittenStatement)
        Dim result As New List(Of RewrittenStatement)
        ' comments go first: MariaDB wants a space after "--", and they confuse the splitter
        Dim toks = Tokenize(sql).Select(Function(t) If(t.Kind = TokKind.Comment, New Tok(TokKind.Space, " "), t)).ToList()
        For Each st In SplitStatements(toks)
            Dim r = RewriteStatement(st, ctx)
            If r IsNot Nothing Then result.Add(r)
        Next
        Return result
    End Function

    Private ReadOnly StatementStarts As New HashSet(Of String) From {
        "SELECT", "INSERT", "UPDATE", "DELETE", "DECLARE", "SET", "EXEC", "EXECUTE", "TRUNCATE", "PRINT",
        "CREATE", "DROP", "ALTER", "COMMIT", "ROLLBACK", "BEGIN", "IF", "WHILE", "RETURN", "USE", "WITH", "MERGE", "RAISERROR", "GO"}

    ''' <summary>Splits a batch at top-level ";" and where a new statement keyword starts.</summary>
    Public Function SplitStatements(toks As List(Of Tok)) As List(Of List(Of Tok))
        Dim stmts As New List(Of List(Of Tok))
        Dim cur As New List(Of Tok)
        Dim depth = 0
        Dim Flush = Sub()
                        If cur.Any(Function(t) t.Sig) Then stmts.Add(cur)
                        cur = New List(Of Tok)
                    End Sub
        For Each t In toks
            If t.Kind = TokKind.Semi AndAlso depth = 0 Then Flush() : Continue For
            If t.IsOp("(") Then depth += 1
            If t.IsOp(")") Then depth = Math.Max(0, depth - 1)
            If depth = 0 AndAlso t.Kind = TokKind.Word AndAlso StatementStarts.Contains(t.Up) AndAlso StartsNewStatement(t, cur) Then Flush()
            cur.Add(t)
        Next
        Flush()
        Return stmts
    End Function

    Private Function StartsNewStatement(t As Tok, cur As List(Of Tok)) As Boolean
        Dim fi = FirstSig(cur)
        If fi < 0 Then Return False
        Dim first = cur(fi).Up
        Dim pi = PrevSig(cur, cur.Count)
        Dim prev = If(pi >= 0, cur(pi), Nothing)
        If first = "IF" OrElse first = "WHILE" Then Return False
        If first = "CREATE" OrElse first = "ALTER" Then
            ' the body of a procedure, function or trigger is one statement; CREATE TABLE ... is not
            Dim si2 = NextSig(cur, fi)
            If si2 >= 0 AndAlso cur(si2).IsWord("OR") Then si2 = NextSig(cur, NextSig(cur, si2))
            If si2 < 0 OrElse cur(si2).IsWord("PROCEDURE", "PROC", "FUNCTION", "TRIGGER", "EVENT") Then Return False
        End If
        If first = "BEGIN" Then
            Dim si = NextSig(cur, fi)
            If si < 0 OrElse Not cur(si).IsWord("TRAN", "TRANSACTION") Then Return False
        End If
        If prev IsNot Nothing AndAlso prev.IsWord("UNION", "ALL", "EXCEPT", "INTERSECT", "EXISTS", "FOR", "ON", "AS", "THEN", "ELSE", "INTO", "DISTINCT", "KEY", "DUPLICATE") Then Return False
        Select Case t.Up
            Case "SELECT"
                If first = "INSERT" AndAlso Not cur.Any(Function(x) x.IsWord("VALUES", "SELECT")) Then Return False
                If first = "WITH" Then Return False
                If prev IsNot Nothing AndAlso prev.IsOp("(") Then Return False
                Return True
            Case "SET"
                If first = "UPDATE" Then Return False
                Return True
            Case "WITH"
                Return False   ' table hints, WITH TIES ...
            Case "BEGIN", "IF", "WHILE"
                Return True
            Case Else
                Return True
        End Select
    End Function

    Private Function CurCmdFor(first As String) As Integer
        Select Case first
            Case "INSERT" : Return TdsWriter.CMD_INSERT
            Case "UPDATE", "MERGE" : Return TdsWriter.CMD_UPDATE
            Case "DELETE", "TRUNCATE" : Return TdsWriter.CMD_DELETE
            Case Else : Return TdsWriter.CMD_SELECT
        End Select
    End Function

    Private Function RewriteStatement(toks As List(Of Tok), ctx As RewriteContext) As RewrittenStatement
        toks = Trimmed(toks)
        Dim st As New RewrittenStatement With {.Original = Join(toks)}
        Dim fi = FirstSig(toks)
        If fi < 0 Then Return Nothing
        Dim first = toks(fi).Up
        Dim secondI = NextSig(toks, fi)
        Dim second = If(secondI >= 0, toks(secondI), Nothing)
        st.CurCmd = CurCmdFor(first)
        Select Case first
            Case "GO", "PRINT"
                ' PRINT is dropped, so its text never reaches the client as a message, unlike SQL
                ' Server, which sends PRINT output to the client as an informational message.
                st.Kind = StmtKind.Skip : st.Sql = "" : Return st
            Case "DECLARE"
                st.Kind = StmtKind.Assign
                st.Sql = RewriteDeclare(toks, fi, ctx)
                If st.Sql Is Nothing Then st.Kind = StmtKind.Skip
                Return st
            Case "SET"
                If second Is Nothing Then st.Kind = StmtKind.Skip : Return st
                If second.Kind = TokKind.Var Then
                    st.Kind = StmtKind.Assign
                    Dim rest = Slice(toks, secondI + 1, toks.Count)
                    Dim opI = FirstSig(rest)
                    If opI >= 0 AndAlso rest(opI).IsOp("+=", "-=", "*=", "/=") Then
                        Dim op = rest(opI).Text(0)
                        Dim rhs = Join(RewriteSeq(Slice(rest, opI + 1, rest.Count), ctx))
                        If op = "+"c AndAlso ctx.StringVars.Contains(second.Text) Then
                            st.Sql = "SET " & second.Text & " = CONCAT(" & second.Text & ", " & rhs & ")"
                        Else
                            st.Sql = "SET " & second.Text & " = " & second.Text & " " & op & " (" & rhs & ")"
                        End If
                        Return st
                    End If
                    st.Sql = Join(RewriteSeq(toks, ctx))
                    Return st
                End If
                If second.IsWord("TRANSACTION") Then
                    ' The statement is passed through unchanged. MariaDB's SET TRANSACTION without
                    ' GLOBAL or SESSION applies only to the next transaction, while SQL Server's
                    ' SET TRANSACTION ISOLATION LEVEL stays in force for the rest of the session.
                    st.Kind = StmtKind.Other : st.Sql = Join(toks) : Return st
                End If
                ' Options such as DATEFIRST or XACT_ABORT are dropped the same way, so none of
                ' these settings changes how later statements run here, unlike SQL Server.
                st.Kind = StmtKind.Skip : st.Sql = "" : Return st     ' SET NOCOUNT ON, SET DATEFORMAT ...
            Case "BEGIN"
                If second IsNot Nothing AndAlso second.IsWord("TRAN", "TRANSACTION") Then
                    ' Any transaction name after BEGIN TRAN is dropped, and nesting is not
                    ' counted. MariaDB's START TRANSACTION implicitly commits a transaction that
                    ' is already open, whereas SQL Server only raises @@TRANCOUNT by one.
                    st.Kind = StmtKind.Other : st.Sql = "START TRANSACTION" : Return st
                End If
                st.Kind = StmtKind.Query : st.Sql = ConvertCompound(toks, ctx) : Return st
            Case "COMMIT", "ROLLBACK"
                ' Only the bare keyword is sent, so any transaction or savepoint name is dropped.
                ' A ROLLBACK TRANSACTION aimed at a savepoint therefore rolls back the whole
                ' transaction here, unlike SQL Server.
                st.Kind = StmtKind.Other : st.Sql = first : Return st
            Case "IF", "WHILE"
                st.Kind = StmtKind.Query : st.Sql = ConvertCompound(toks, ctx) : Return st
            Case "EXEC", "EXECUTE"
                st.Kind = StmtKind.Query
                st.Sql = RewriteExec(toks, fi, ctx)
                Return st
            Case "CREATE", "ALTER", "DROP", "TRUNCATE"
                st.Kind = If(first = "TRUNCATE", StmtKind.NonQuery, StmtKind.Ddl)
                Dim out = RewriteSeq(toks, ctx)
                st.Sql = FixTempTableDdl(out)
                Return st
            Case "INSERT", "UPDATE", "DELETE", "MERGE"
                st.Kind = StmtKind.NonQuery
            Case "SELECT", "WITH", "CALL", "SHOW"
                st.Kind = StmtKind.Query
            Case Else
                st.Kind = StmtKind.Other
        End Select
        Dim outToks = RewriteSeq(toks, ctx)
        If first = "DELETE" OrElse first = "UPDATE" Then outToks = FixDeleteUpdate(outToks)
        If first = "SELECT" AndAlso MakeAssignments(outToks) Then st.Kind = StmtKind.Assign
        st.Sql = Join(outToks)
        Return st
    End Function

    ' ======================================================================================
    ' Control flow: IF / ELSE / BEGIN ... END / WHILE / RETURN / RAISERROR -> a MariaDB
    ' anonymous compound statement (BEGIN NOT ATOMIC ... END). Variables stay user variables.
    ' ======================================================================================

    Private Function ConvertCompound(toks As List(Of Tok), ctx As RewriteContext) As String
        Dim sb As New StringBuilder("BEGIN NOT ATOMIC __blk: BEGIN ")
        Dim i = 0
        While True
            i = SkipFiller(toks, i)
            If i >= toks.Count Then Exit While
            Dim r = CompoundOne(toks, i, ctx)
            sb.Append(r.Item1)
            i = r.Item2
        End While
        sb.Append(" END; END")
        Return sb.ToString()
    End Function

    Private Function SkipFiller(toks As List(Of Tok), i As Integer) As Integer
        While i < toks.Count AndAlso (Not toks(i).Sig OrElse toks(i).Kind = TokKind.Semi)
            i += 1
        End While
        Return i
    End Function

    ''' <summary>Converts one statement starting at i; returns the MariaDB text and the index after it.</summary>
    Private Function CompoundOne(toks As List(Of Tok), i As Integer, ctx As RewriteContext) As Tuple(Of String, Integer)
        Dim t = toks(i)
        If t.IsWord("IF", "WHILE") Then
            ' the condition runs up to the first statement keyword at depth 0
            Dim depth = 0, j = i + 1
            While j < toks.Count
                If toks(j).IsOp("(") Then depth += 1
                If toks(j).IsOp(")") Then depth -= 1
                If depth = 0 AndAlso toks(j).Kind = TokKind.Word AndAlso StatementStarts.Contains(toks(j).Up) Then Exit While
                j += 1
            End While
            Dim cond = Join(RewriteSeq(Slice(toks, i + 1, j), ctx)).Trim()
            Dim body = CompoundOne(toks, SkipFiller(toks, j), ctx)
            If t.IsWord("WHILE") Then
                Return Tuple.Create(" WHILE " & cond & " DO " & body.Item1 & " END WHILE;", body.Item2)
            End If
            Dim k = SkipFiller(toks, body.Item2)
            If k < toks.Count AndAlso toks(k).IsWord("ELSE") Then
                Dim elseBody = CompoundOne(toks, SkipFiller(toks, k + 1), ctx)
                Return Tuple.Create(" IF " & cond & " THEN " & body.Item1 & " ELSE " & elseBody.Item1 & " END IF;", elseBody.Item2)
            End If
            Return Tuple.Create(" IF " & cond & " THEN " & body.Item1 & " END IF;", body.Item2)
        End If
        If t.IsWord("BEGIN") Then
            Dim nx = NextSig(toks, i)
            If nx < 0 OrElse Not toks(nx).IsWord("TRAN", "TRANSACTION") Then
                ' block: up to the matching END (CASE ... END counts too)
                Dim depth = 0, j = i
                While j < toks.Count
                    If toks(j).IsWord("BEGIN", "CASE") Then depth += 1
                    If toks(j).IsWord("END") Then
                        depth -= 1
                        If depth = 0 Then Exit While
                    End If
                    j += 1
                End While
                Dim sb As New StringBuilder(" BEGIN ")
                Dim k = i + 1
                While True
                    k = SkipFiller(toks, k)
                    If k >= j Then Exit While
                    Dim r = CompoundOne(Slice(toks, 0, j), k, ctx)
                    sb.Append(r.Item1)
                    k = r.Item2
                End While
                sb.Append(" END;")
                Return Tuple.Create(sb.ToString(), Math.Min(toks.Count, j + 1))
            End If
        End If
        ' a simple statement: up to ";", ELSE/END of the enclosing IF/block, or the next statement
        Dim cur As New List(Of Tok)
        Dim d = 0, caseDepth = 0, e = i
        While e < toks.Count
            Dim x = toks(e)
            If d = 0 AndAlso x.Kind = TokKind.Semi Then Exit While
            If x.IsOp("(") Then d += 1
            If x.IsOp(")") Then d -= 1
            If d = 0 Then
                If x.IsWord("CASE") Then caseDepth += 1
                If x.IsWord("END") Then
                    If caseDepth = 0 Then Exit While
                    caseDepth -= 1
                End If
                If caseDepth = 0 AndAlso x.IsWord("ELSE") Then Exit While
                If e > i AndAlso x.Kind = TokKind.Word AndAlso StatementStarts.Contains(x.Up) AndAlso StartsNewStatement(x, cur) Then Exit While
            End If
            cur.Add(x)
            e += 1
        End While
        Dim fw = cur(FirstSig(cur)).Up
        ' RETURN only leaves the block. Any return value written after it is discarded, whereas
        ' SQL Server passes that integer status back to the caller.
        If fw = "RETURN" Then Return Tuple.Create(" LEAVE __blk;", e)
        If fw = "RAISERROR" Then
            Dim pi = cur.FindIndex(Function(x) x.IsOp("("))
            Dim msg = "'Error'"
            If pi >= 0 Then
                Dim args = SplitArgs(Slice(cur, pi + 1, MatchParen(cur, pi)))
                If args.Count > 0 Then msg = Join(RewriteSeq(args(0), ctx)).Trim()
            End If
            ' Only the message argument is used. Severity, state and printf-style substitution
            ' arguments are ignored, and the result always raises SQLSTATE 45000. So a
            ' low-severity RAISERROR, which SQL Server treats as an informational message, aborts
            ' the block here.
            Return Tuple.Create(" SET @__msg = " & msg & "; SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = @__msg;", e)
        End If
        Dim st = RewriteStatement(cur, ctx)
        If st Is Nothing OrElse st.Kind = StmtKind.Skip OrElse String.IsNullOrWhiteSpace(st.Sql) Then Return Tuple.Create("", e)
        Dim sql = st.Sql
        If st.Kind = StmtKind.Assign AndAlso fw = "SELECT" Then sql = AssignSelectToInto(Tokenize(sql))
        Return Tuple.Create(" " & sql & ";", e)
    End Function

    ''' <summary>SELECT @a := x, @b := y FROM ... -> SELECT x, y INTO @a, @b FROM ... LIMIT 1 (no result set inside a compound).</summary>
    Private Function AssignSelectToInto(toks As List(Of Tok)) As String
        Dim si = FirstSig(toks)
        Dim depth = 0, j = si + 1, start = si + 1
        Dim vars As New List(Of String), exprs As New List(Of String)
        Dim AddItem = Sub(a As Integer, b As Integer)
                          Dim it = Trimmed(Slice(toks, a, b))
                          Dim eq = it.FindIndex(Function(x) x.IsOp(":="))
                          If eq > 0 Then
                              vars.Add(Join(Slice(it, 0, eq)).Trim()) : exprs.Add(Join(Slice(it, eq + 1, it.Count)).Trim())
                          Else
                              vars.Add("@__ignored") : exprs.Add(Join(it).Trim())
                          End If
                      End Sub
        While j < toks.Count
            If toks(j).IsOp("(") Then depth += 1
            If toks(j).IsOp(")") Then depth -= 1
            If depth = 0 AndAlso toks(j).IsWord("FROM", "WHERE", "GROUP", "ORDER", "HAVING", "LIMIT") Then Exit While
            If depth = 0 AndAlso toks(j).IsOp(",") Then AddItem(start, j) : start = j + 1
            j += 1
        End While
        AddItem(start, j)
        Dim rest = Join(Slice(toks, j, toks.Count)).Trim()
        If rest = "" Then
            Return "SET " & String.Join(", ", Enumerable.Range(0, vars.Count).Select(Function(k) vars(k) & " = " & exprs(k)))
        End If
        Dim hasLimit = Tokenize(rest).Any(Function(x) x.IsWord("LIMIT"))
        Return "SELECT " & String.Join(", ", exprs) & " INTO " & String.Join(", ", vars) & " " & rest & If(hasLimit, "", " LIMIT 1")
    End Function

    ''' <summary>SELECT @v = expr, ... -> SELECT @v := expr, ... ; True when it was such a SELECT.</summary>
    Private Function MakeAssignments(toks As List(Of Tok)) As Boolean
        Dim si = FirstSig(toks)
        Dim i = NextSig(toks, si)
        If i < 0 OrElse toks(i).Kind <> TokKind.Var Then Return False
        Dim eq = NextSig(toks, i)
        If eq < 0 OrElse Not toks(eq).IsOp("=") Then Return False
        Dim depth = 0
        Dim expectVar = True
        For j = si + 1 To toks.Count - 1
            Dim t = toks(j)
            If t.IsOp("(") Then depth += 1
            If t.IsOp(")") Then depth -= 1
            If depth = 0 Then
                If t.IsWord("FROM", "WHERE", "GROUP", "ORDER", "HAVING", "LIMIT", "UNION") Then Exit For
                If t.IsOp(",") Then expectVar = True : Continue For
                If expectVar AndAlso t.Sig Then
                    expectVar = False
                    If t.Kind = TokKind.Var Then
                        Dim e2 = NextSig(toks, j)
                        If e2 >= 0 AndAlso toks(e2).IsOp("=") Then toks(e2) = New Tok(TokKind.Op, ":=")
                    End If
                End If
            End If
        Next
        Return True
    End Function

    ''' <summary>DECLARE @a int, @b varchar(10) = 'x' -> SET @a = NULL, @b = 'x'.</summary>
    Private Function RewriteDeclare(toks As List(Of Tok), fi As Integer, ctx As RewriteContext) As String
        Dim parts As New List(Of String)
        For Each item In SplitArgs(Slice(toks, fi + 1, toks.Count))
            Dim it = Trimmed(item)
            If it.Count = 0 Then Continue For
            Dim vi = FirstSig(it)
            If it(vi).Kind <> TokKind.Var Then Continue For
            Dim name = it(vi).Text
            Dim j = NextSig(it, vi)
            If j >= 0 AndAlso it(j).IsWord("AS") Then j = NextSig(it, j)
            If j >= 0 AndAlso it(j).IsWord("TABLE", "CURSOR") Then
                Throw New NotSupportedException("DECLARE " & name & " " & it(j).Text & " is not supported by the SQL Server stand-in")
            End If
            If j >= 0 AndAlso it(j).Kind = TokKind.Word AndAlso IsStringType(it(j).Up) Then ctx.StringVars.Add(name)
            ' skip the type
            Dim eq = -1
            For k = If(j < 0, it.Count, j) To it.Count - 1
                If it(k).IsOp("=") Then eq = k : Exit For
            Next
            If eq >= 0 Then
                parts.Add(name & " = " & Join(RewriteSeq(Slice(it, eq + 1, it.Count), ctx)).Trim())
            Else
                parts.Add(name & " = NULL")
            End If
        Next
        If parts.Count = 0 Then Return Nothing
        ' The variables become MariaDB user variables, which drops their declared types: DECLARE
        ' @i int = 1.7 keeps 1.7 here, where SQL Server stores 1. The values also last for the
        ' whole connection instead of ending with the batch.
        Return "SET " & String.Join(", ", parts)
    End Function

    Private Function IsStringType(up As String) As Boolean
        Return up.Contains("CHAR") OrElse up.Contains("TEXT") OrElse up = "SYSNAME" OrElse up = "XML" OrElse up = "UNIQUEIDENTIFIER"
    End Function

    ''' <summary>EXEC name args -> CALL name(args), in the procedure's parameter order.</summary>
    Private Function RewriteExec(toks As List(Of Tok), fi As Integer, ctx As RewriteContext) As String
        Dim ni = NextSig(toks, fi)
        If ni < 0 Then Throw New NotSupportedException("EXEC without a procedure")
        If toks(ni).Kind = TokKind.Var OrElse toks(ni).IsOp("(") OrElse toks(ni).Kind = TokKind.Str Then
            Throw New NotSupportedException("EXEC of dynamic SQL or with a return value is not supported by the SQL Server stand-in")
        End If
        ' the (possibly dotted) name
        Dim j = ni
        Dim nameToks As New List(Of Tok)
        While j < toks.Count AndAlso (toks(j).Kind = TokKind.Word OrElse toks(j).Kind = TokKind.QIdent OrElse toks(j).IsOp("."))
            nameToks.Add(toks(j)) : j += 1
        End While
        Dim procName = MapObjectName(Join(nameToks))
        Dim named As New List(Of KeyValuePair(Of String, String))
        For Each a In SplitArgs(Slice(toks, j, toks.Count))
            Dim at = Trimmed(a)
            If at.Count = 0 Then Continue For
            ' drop OUTPUT / OUT
            Dim li = PrevSig(at, at.Count)
            If li >= 0 AndAlso at(li).IsWord("OUTPUT", "OUT") Then at = Trimmed(Slice(at, 0, li))
            Dim f = FirstSig(at)
            Dim e = NextSig(at, f)
            If at(f).Kind = TokKind.Var AndAlso e >= 0 AndAlso at(e).IsOp("=") Then
                named.Add(New KeyValuePair(Of String, String)(at(f).Text.TrimStart("@"c), Join(RewriteSeq(Slice(at, e + 1, at.Count), ctx)).Trim()))
            Else
                named.Add(New KeyValuePair(Of String, String)(Nothing, Join(RewriteSeq(at, ctx)).Trim()))
            End If
        Next
        Dim args As New List(Of String)
        Dim defs = If(ctx.ProcParams IsNot Nothing, ctx.ProcParams(procName), Nothing)
        If defs Is Nothing OrElse named.All(Function(p) p.Key Is Nothing) Then
            args.AddRange(named.Select(Function(p) p.Value))
            If defs IsNot Nothing Then
                ' Missing trailing arguments become NULL rather than the default declared in the
                ' procedure, which SQL Server would use.
                For k = args.Count To defs.Count - 1 : args.Add("NULL") : Next
            End If
        Else
            Dim pos = 0
            For Each d In defs
                Dim m = named.FirstOrDefault(Function(p) p.Key IsNot Nothing AndAlso p.Key.Equals(d.Name, StringComparison.OrdinalIgnoreCase))
                If m.Value Is Nothing AndAlso pos < named.Count AndAlso named(pos).Key Is Nothing Then m = named(pos)
                pos += 1
                ' A parameter matched neither by name nor by position also gets NULL rather than
                ' its declared default.
                args.Add(If(m.Value, "NULL"))
            Next
        End If
        Return "CALL `" & procName & "`(" & String.Join(", ", args) & ")"
    End Function

    ''' <summary>dbo.X -> X, alm.Articulos -> alm_Articulos, [a].[b] -> a_b (schema.name -> schema_name).</summary>
    Public Function MapObjectName(name As String) As String
        Dim parts = Tokenize(name).Where(Function(t) t.Kind = TokKind.Word OrElse t.Kind = TokKind.QIdent).Select(Function(t) t.Name).ToList()
        If parts.Count = 0 Then Return name.Trim()
        If parts.Count >= 3 Then parts = parts.Skip(parts.Count - 2).ToList()
        If parts.Count = 2 Then
            If parts(0).Equals("dbo", StringComparison.OrdinalIgnoreCase) Then Return parts(1)
            Return parts(0) & "_" & parts(1)
        End If
        Return parts(0)
    End Function

    Private Function FixTempTableDdl(toks As List(Of Tok)) As String
        ' CREATE TABLE `#x` -> CREATE TEMPORARY TABLE; DROP TABLE `#x` -> DROP TEMPORARY TABLE IF EXISTS
        Dim fi = FirstSig(toks)
        Dim ti = NextSig(toks, fi)
        If ti >= 0 AndAlso toks(ti).IsWord("TABLE") Then
            Dim ni = NextSig(toks, ti)
            If ni >= 0 AndAlso toks(ni).Kind = TokKind.QIdent AndAlso toks(ni).Name.StartsWith("#") Then
                ' Every name starting with "#", "##" global temporary tables included, becomes a
                ' MariaDB TEMPORARY table visible only to the connection that created it. SQL
                ' Server shares "##" tables with other sessions.
                If toks(fi).IsWord("CREATE") Then toks(ti) = New Tok(TokKind.Word, "TEMPORARY TABLE")
                ' IF EXISTS makes dropping a missing temporary table succeed silently, where SQL
                ' Server raises an error.
                If toks(fi).IsWord("DROP") Then toks(ti) = New Tok(TokKind.Word, "TEMPORARY TABLE IF EXISTS")
            End If
        End If
        Return Join(toks)
    End Function

    ' ======================================================================================
    ' Expressions: the token-level rewrites, at one parenthesis level, recursively
    ' ======================================================================================

    Private ReadOnly TableHints As New HashSet(Of String) From {
        "NOLOCK", "READUNCOMMITTED", "READCOMMITTED", "ROWLOCK", "UPDLOCK", "HOLDLOCK", "NOWAIT", "PAGLOCK",
        "TABLOCK", "TABLOCKX", "READPAST", "XLOCK", "SERIALIZABLE", "REPEATABLEREAD", "NOEXPAND", "FORCESEEK", "INDEX"}

    Private ReadOnly TableContext As New HashSet(Of String) From {"FROM", "JOIN", "INTO", "UPDATE", "TABLE", "EXEC", "EXECUTE", "CALL"}

    ''' <summary>Functions that only change their name.</summary>
    Public ReadOnly RenamedFunctions As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"ISNULL", "IFNULL"}, {"CHARINDEX", "LOCATE"}, {"REPLICATE", "REPEAT"}, {"IIF", "IF"}, {"DATALENGTH", "OCTET_LENGTH"},
        {"EOMONTH", "LAST_DAY"}, {"ATN2", "ATAN2"}, {"COUNT_BIG", "COUNT"}, {"CEILING", "CEILING"}}

    Private ReadOnly CustomFunctions As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "LEN", "GETDATE", "GETUTCDATE", "SYSDATETIME", "NEWID", "SCOPE_IDENTITY", "IDENT_CURRENT", "CONVERT", "CAST", "TRY_CONVERT", "TRY_CAST",
        "DATEADD", "DATEDIFF", "DATEPART", "DATENAME", "CHAR", "NCHAR", "ISNUMERIC", "SQUARE", "STR", "DATEFROMPARTS",
        "DB_NAME", "USER_NAME", "SUSER_SNAME", "SUSER_NAME", "HOST_NAME", "APP_NAME", "ERROR_MESSAGE", "ERROR_NUMBER", "OBJECT_ID"}

    Public Function RewriteSeq(toks As List(Of Tok), ctx As RewriteContext) As List(Of Tok)
        Dim out As New List(Of Tok)
        Dim limit As String = Nothing
        Dim i = 0
        While i < toks.Count
            Dim t = toks(i)

            ' ---- parentheses: rewrite the inside on its own -------------------------
            If t.IsOp("(") Then
                ' table hint without WITH: "tabla (NOLOCK)"
                Dim k = MatchParen(toks, i)
                Dim inner = Slice(toks, i + 1, k)
                If IsHintList(inner) AndAlso PrevSig(out, out.Count) >= 0 AndAlso (out(PrevSig(out, out.Count)).Kind = TokKind.Word OrElse out(PrevSig(out, out.Count)).Kind = TokKind.QIdent) AndAlso
                   Not RenamedFunctions.ContainsKey(out(PrevSig(out, out.Count)).Text) Then
                    ' Table hints are discarded, so NOLOCK, UPDLOCK, HOLDLOCK and the like leave
                    ' MariaDB's locking and isolation unchanged.
                    i = k + 1 : Continue While
                End If
                out.Add(t)
                out.AddRange(RewriteSeq(inner, ctx))
                If k < toks.Count AndAlso toks(k).IsOp(")") Then out.Add(toks(k))
                i = k + 1 : Continue While
            End If

            ' ---- WITH (NOLOCK) --------------------------------------------------------
            If t.IsWord("WITH") Then
                Dim pj = NextSig(toks, i)
                If pj >= 0 AndAlso toks(pj).IsOp("(") Then
                    Dim k = MatchParen(toks, pj)
                    ' A hint list after WITH is discarded the same way, with no effect on locking.
                    If IsHintList(Slice(toks, pj + 1, k)) Then i = k + 1 : Continue While
                End If
            End If

            ' ---- TOP n -> LIMIT n -----------------------------------------------------
            If t.IsWord("TOP") Then
                Dim pi = PrevSig(out, out.Count)
                If pi >= 0 AndAlso out(pi).IsWord("SELECT", "DISTINCT", "ALL", "UPDATE", "DELETE") Then
                    Dim nj = NextSig(toks, i)
                    If nj >= 0 Then
                        Dim endJ As Integer
                        If toks(nj).IsOp("(") Then
                            Dim k = MatchParen(toks, nj)
                            limit = Join(RewriteSeq(Slice(toks, nj + 1, k), ctx)).Trim()
                            endJ = k + 1
                        Else
                            limit = toks(nj).Text
                            endJ = nj + 1
                        End If
                        Dim pj = NextSig(toks, endJ - 1)
                        If pj >= 0 AndAlso toks(pj).IsWord("PERCENT") Then
                            ' Any PERCENT value, for example TOP 10 PERCENT, also removes the
                            ' limit and returns every row, while SQL Server returns only that
                            ' share of the rows.
                            limit = Nothing : endJ = pj + 1   ' TOP 100 PERCENT: no limit
                        End If
                        pj = NextSig(toks, endJ - 1)
                        If pj >= 0 AndAlso toks(pj).IsWord("WITH") Then
                            Dim tj = NextSig(toks, pj)
                            ' WITH TIES is consumed but not applied. The LIMIT returns exactly n
                            ' rows, while SQL Server also returns the rows that tie with the last
                            ' one in ORDER BY.
                            If tj >= 0 AndAlso toks(tj).IsWord("TIES") Then endJ = tj + 1
                        End If
                        i = endJ : Continue While
                    End If
                End If
            End If

            ' ---- names: [x] -> `x`, #tmp, dbo.X, schema.X -> schema_X ----------------------
            If t.Kind = TokKind.Word OrElse t.Kind = TokKind.QIdent Then
                ' function call?
                Dim pj = NextSig(toks, i)
                If t.Kind = TokKind.Word AndAlso pj >= 0 AndAlso toks(pj).IsOp("(") AndAlso Not (pj > i + 1 AndAlso IsKeywordNotFunction(t.Up)) Then
                    If CustomFunctions.Contains(t.Text) OrElse RenamedFunctions.ContainsKey(t.Text) Then
                        Dim k = MatchParen(toks, pj)
                        Dim args = SplitArgs(Slice(toks, pj + 1, k))
                        Dim replacement = RewriteFunction(t.Up, args, ctx)
                        If replacement IsNot Nothing Then
                            out.AddRange(Tokenize(replacement))
                            i = k + 1 : Continue While
                        End If
                    End If
                End If
                ' dotted chain
                Dim parts As New List(Of Tok) From {t}
                Dim j = i + 1
                While j + 1 < toks.Count AndAlso toks(j).IsOp(".") AndAlso (toks(j + 1).Kind = TokKind.Word OrElse toks(j + 1).Kind = TokKind.QIdent)
                    parts.Add(toks(j + 1)) : j += 2
                End While
                ' "db..table"
                If j + 2 < toks.Count AndAlso parts.Count = 1 AndAlso toks(j).IsOp(".") AndAlso toks(j + 1).IsOp(".") Then
                    ' The database part of "db..table" is discarded, so the table is looked up in
                    ' the current MariaDB database.
                    parts.Clear() : parts.Add(toks(j + 2)) : j += 3
                End If
                Dim names = parts.Select(Function(p) p.Name).ToList()
                If names.Count >= 3 AndAlso names(1).Equals("dbo", StringComparison.OrdinalIgnoreCase) Then
                    ' A database prefix in front of dbo in a three-part name is discarded the same
                    ' way.
                    names.RemoveRange(0, 2)
                ElseIf names.Count >= 2 AndAlso names(0).Equals("dbo", StringComparison.OrdinalIgnoreCase) Then
                    names.RemoveAt(0)
                ElseIf names.Count >= 2 Then
                    Dim pw = PrevSig(out, out.Count)
                    Dim inTableContext = pw >= 0 AndAlso out(pw).Kind = TokKind.Word AndAlso TableContext.Contains(out(pw).Up)
                    Dim merged = names(0) & "_" & names(1)
                    If ctx.KnownObjects.Contains(merged) OrElse (inTableContext AndAlso names.Count = 2) Then
                        names.RemoveAt(0) : names(0) = merged
                    End If
                End If
                Dim quoted = parts.Any(Function(p) p.Kind = TokKind.QIdent) OrElse names.Any(Function(nm) nm.StartsWith("#"))
                For n = 0 To names.Count - 1
                    If n > 0 Then out.Add(New Tok(TokKind.Op, "."))
                    If quoted OrElse Not IsPlainName(names(n)) Then
                        out.Add(New Tok(TokKind.QIdent, "`" & names(n).Replace("`", "``") & "`"))
                    Else
                        out.Add(New Tok(TokKind.Word, names(n)))
                    End If
                Next
                i = j : Continue While
            End If

            ' ---- @@variables ------------------------------------------------------------
            If t.Kind = TokKind.SysVar Then
                Select Case t.Up
                    ' LAST_INSERT_ID() returns the first id generated by a multi-row INSERT,
                    ' whereas SQL Server's @@IDENTITY gives the last one.
                    Case "@@IDENTITY" : out.AddRange(Tokenize("LAST_INSERT_ID()"))
                    ' ROW_COUNT() gives -1 after a SELECT, where @@ROWCOUNT gives the number of
                    ' rows the SELECT returned.
                    Case "@@ROWCOUNT" : out.AddRange(Tokenize("ROW_COUNT()"))
                    ' MariaDB's in_transaction is only ever 0 or 1, so nested BEGIN TRAN levels
                    ' are not counted the way @@TRANCOUNT counts them.
                    Case "@@TRANCOUNT" : out.AddRange(Tokenize("@@in_transaction"))
                    ' @@ERROR is always 0 here, while SQL Server gives the error number of the
                    ' previous statement.
                    Case "@@ERROR" : out.Add(New Tok(TokKind.Num, "0"))
                    Case "@@SPID" : out.AddRange(Tokenize("CONNECTION_ID()"))
                    Case "@@SERVERNAME" : out.AddRange(Tokenize("'" & Program.ServerName & "'"))
                    Case Else : out.Add(t)
                End Select
                i += 1 : Continue While
            End If

            ' ---- string literals: T-SQL has no backslash escapes, MariaDB's session has -------
            If t.Kind = TokKind.Str AndAlso t.Text.Contains("\") Then
                out.Add(New Tok(TokKind.Str, t.Text.Replace("\", "\\")))
                i += 1 : Continue While
            End If

            out.Add(t)
            i += 1
        End While

        ConvertSelectAliases(out)
        ConvertConcatenation(out, ctx)

        If limit IsNot Nothing Then
            Dim last = PrevSig(out, out.Count)
            out.Insert(last + 1, New Tok(TokKind.Word, " LIMIT " & limit))
        End If
        Return out
    End Function

    ''' <summary>SELECT Alias = expr, ... -> SELECT expr AS Alias, ... (at this parenthesis level).</summary>
    Private Sub ConvertSelectAliases(toks As List(Of Tok))
        Dim si = toks.FindIndex(Function(t) t.IsWord("SELECT"))
        While si >= 0
            ' collect the items of this select list
            Dim items As New List(Of Tuple(Of Integer, Integer))
            Dim depth = 0, start = si + 1, j = si + 1
            While j < toks.Count
                Dim t = toks(j)
                If t.IsOp("(") Then depth += 1
                If t.IsOp(")") Then depth -= 1
                If depth = 0 AndAlso (t.IsWord("FROM", "WHERE", "GROUP", "ORDER", "HAVING", "UNION", "INTO", "LIMIT", "SELECT") OrElse t.Kind = TokKind.Semi) Then Exit While
                If depth = 0 AndAlso t.IsOp(",") Then items.Add(Tuple.Create(start, j)) : start = j + 1
                j += 1
            End While
            items.Add(Tuple.Create(start, j))
            For k = items.Count - 1 To 0 Step -1
                Dim a = NextSig(toks, items(k).Item1 - 1)
                If a < 0 OrElse a >= items(k).Item2 Then Continue For
                If toks(a).IsWord("DISTINCT", "ALL") Then a = NextSig(toks, a)
                If a < 0 OrElse a >= items(k).Item2 Then Continue For
                If Not (toks(a).Kind = TokKind.Word OrElse toks(a).Kind = TokKind.QIdent) OrElse (toks(a).Kind = TokKind.Word AndAlso NotOperandWords.Contains(toks(a).Up)) Then Continue For
                Dim eq = NextSig(toks, a)
                If eq < 0 OrElse eq >= items(k).Item2 OrElse Not toks(eq).IsOp("=") Then Continue For
                Dim aliasTok = toks(a)
                Dim expr = Slice(toks, eq + 1, items(k).Item2)
                Dim e = items(k).Item2
                ' keep the spacing after the item
                Dim repl As New List(Of Tok)
                repl.Add(New Tok(TokKind.Space, " "))
                repl.AddRange(Trimmed(expr))
                repl.Add(New Tok(TokKind.Word, " AS "))
                repl.Add(aliasTok)
                repl.Add(New Tok(TokKind.Space, " "))
                toks.RemoveRange(a, e - a)
                toks.InsertRange(a, repl)
            Next
            ' next SELECT at this level
            Dim nextSel = -1
            depth = 0
            For q = si + 1 To toks.Count - 1
                If toks(q).IsOp("(") Then depth += 1
                If toks(q).IsOp(")") Then depth -= 1
                If depth = 0 AndAlso toks(q).IsWord("SELECT") Then nextSel = q : Exit For
            Next
            si = nextSel
        End While
    End Sub

    ''' <summary>T-SQL forms of DELETE and UPDATE: DELETE t -> DELETE FROM t; UPDATE a SET .. FROM t a JOIN .. -> UPDATE t a JOIN .. SET ..</summary>
    Private Function FixDeleteUpdate(toks As List(Of Tok)) As List(Of Tok)
        Dim fi = FirstSig(toks)
        If fi < 0 Then Return toks
        If toks(fi).IsWord("DELETE") Then
            Dim n1 = NextSig(toks, fi)
            If n1 >= 0 AndAlso Not toks(n1).IsWord("FROM") Then
                ' DELETE alias FROM ... is fine for MariaDB; DELETE table [WHERE ...] needs FROM
                Dim n2 = n1
                While n2 + 2 < toks.Count AndAlso toks(n2 + 1).IsOp(".") : n2 += 2 : End While
                Dim n3 = NextSig(toks, n2)
                If n3 < 0 OrElse Not toks(n3).IsWord("FROM") Then
                    toks.Insert(n1, New Tok(TokKind.Word, "FROM "))
                End If
            End If
            Return toks
        End If
        If toks(fi).IsWord("UPDATE") Then
            Dim depth = 0, setAt = -1, fromAt = -1, whereAt = -1
            For j = fi + 1 To toks.Count - 1
                If toks(j).IsOp("(") Then depth += 1
                If toks(j).IsOp(")") Then depth -= 1
                If depth <> 0 Then Continue For
                If setAt < 0 AndAlso toks(j).IsWord("SET") Then setAt = j
                If setAt >= 0 AndAlso fromAt < 0 AndAlso toks(j).IsWord("FROM") Then fromAt = j
                If fromAt >= 0 AndAlso whereAt < 0 AndAlso toks(j).IsWord("WHERE") Then whereAt = j
            Next
            If setAt < 0 OrElse fromAt < 0 Then Return toks
            If whereAt < 0 Then whereAt = toks.Count
            Dim target = Trimmed(Slice(toks, fi + 1, setAt))
            Dim fromPart = Trimmed(Slice(toks, fromAt + 1, whereAt))
            Dim targetName = If(target.Count > 0, target(target.Count - 1).Name, "")
            Dim mentioned = fromPart.Any(Function(t) (t.Kind = TokKind.Word OrElse t.Kind = TokKind.QIdent) AndAlso t.Name.Equals(targetName, StringComparison.OrdinalIgnoreCase))
            Dim sb As New StringBuilder("UPDATE ")
            If Not mentioned Then sb.Append(Join(target)).Append(", ")
            sb.Append(Join(fromPart)).Append(" ")
            sb.Append(Join(Slice(toks, setAt, fromAt))).Append(" ")
            sb.Append(Join(Slice(toks, whereAt, toks.Count)))
            Return Tokenize(sb.ToString())
        End If
        Return toks
    End Function

    Private Function IsPlainName(s As String) As Boolean
        If s.Length = 0 OrElse Char.IsDigit(s(0)) Then Return False
        For Each c In s
            If Not (Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "$"c) Then Return False
        Next
        Return True
    End Function

    Private Function IsHintList(inner As List(Of Tok)) As Boolean
        Dim any = False
        Dim depth = 0
        For Each t In inner
            If Not t.Sig Then Continue For
            If t.IsOp("(") Then depth += 1 : Continue For
            If t.IsOp(")") Then depth -= 1 : Continue For
            If depth > 0 Then Continue For
            If t.IsOp(",") Then Continue For
            If t.Kind = TokKind.Word AndAlso TableHints.Contains(t.Up) Then any = True : Continue For
            Return False
        Next
        Return any
    End Function

    Private Function IsKeywordNotFunction(up As String) As Boolean
        Return up = "IN" OrElse up = "EXISTS" OrElse up = "VALUES" OrElse up = "AS" OrElse up = "ON" OrElse up = "AND" OrElse up = "OR" OrElse up = "NOT"
    End Function

    ' ======================================================================================
    ' Functions
    ' ======================================================================================

    Private Function RewriteFunction(name As String, rawArgs As List(Of List(Of Tok)), ctx As RewriteContext) As String
        Dim A = Function(k As Integer) As String
                    If k >= rawArgs.Count Then Return ""
                    Return Join(RewriteSeq(rawArgs(k), ctx)).Trim()
                End Function
        Dim argc = rawArgs.Count
        Dim renamed As String = Nothing
        If RenamedFunctions.TryGetValue(name, renamed) Then
            ' For DATALENGTH, OCTET_LENGTH counts bytes in MariaDB's character set. For nvarchar
            ' text this differs from SQL Server, which counts two bytes per character.
            Return renamed & "(" & String.Join(", ", Enumerable.Range(0, argc).Select(Function(k) A(k))) & ")"
        End If
        Select Case name
            Case "LEN" : Return "CHAR_LENGTH(RTRIM(" & A(0) & "))"
            Case "GETDATE" : Return "NOW(3)"
            Case "GETUTCDATE" : Return "UTC_TIMESTAMP(3)"
            Case "SYSDATETIME" : Return "NOW(6)"
            Case "NEWID" : Return "UUID()"
            Case "SCOPE_IDENTITY" : Return "LAST_INSERT_ID()"
            Case "IDENT_CURRENT"
                Return "(SELECT AUTO_INCREMENT - 1 FROM information_schema.TABLES WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = " & A(0) & ")"
            Case "DB_NAME" : Return "DATABASE()"
            ' These are fixed values. The user-name functions always give 'sa' and HOST_NAME
            ' always gives 'localhost', instead of the session's login or the client machine as in
            ' SQL Server.
            Case "USER_NAME", "SUSER_SNAME", "SUSER_NAME" : Return "'sa'"
            Case "HOST_NAME" : Return "'localhost'"
            ' APP_NAME gives an empty string instead of the application name the client sent at
            ' login.
            Case "APP_NAME" : Return "''"
            ' ERROR_MESSAGE and ERROR_NUMBER are constants, so inside a CATCH they do not report
            ' the error that was caught. SQL Server reports that error there and gives NULL
            ' outside a CATCH.
            Case "ERROR_MESSAGE" : Return "''"
            Case "ERROR_NUMBER" : Return "0"
            Case "OBJECT_ID"
                ' This yields 1 or NULL rather than an object id, and OBJECT_ID's optional type
                ' argument is ignored. The name string is compared exactly as written, so 'dbo.X'
                ' does not match a table named X.
                Return "(SELECT 1 FROM information_schema.TABLES WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = " & A(0) & " UNION SELECT 1 FROM information_schema.ROUTINES WHERE ROUTINE_SCHEMA = DATABASE() AND ROUTINE_NAME = " & A(0) & " LIMIT 1)"
            Case "CHAR", "NCHAR"
                If argc <> 1 Then Return Nothing
                ' NCHAR's argument is a Unicode code point in SQL Server, but CHAR(n USING
                ' utf8mb4) reads n as bytes. Values above 127 therefore do not give the same
                ' character.
                Return "CHAR(" & A(0) & " USING utf8mb4)"
            Case "ISNUMERIC"
                ' A NULL input yields NULL here rather than SQL Server's 0. Strings that SQL
                ' Server accepts as numeric, such as a currency symbol or a lone '+', give false.
                Return "(CAST(" & A(0) & " AS CHAR) REGEXP '^[[:space:]]*[-+]?([0-9]+[.]?[0-9]*|[.][0-9]+)([eE][-+]?[0-9]+)?[[:space:]]*$')"
            Case "SQUARE" : Return "POW(" & A(0) & ", 2)"
            ' The length and decimals arguments are ignored. SQL Server's STR rounds to 0 decimals
            ' and right-aligns the result in 10 characters by default, while this returns the
            ' plain text of the value.
            Case "STR" : Return "CAST(" & A(0) & " AS CHAR)"
            Case "DATEFROMPARTS"
                Return "(MAKEDATE(" & A(0) & ", 1) + INTERVAL (" & A(1) & ") - 1 MONTH + INTERVAL (" & A(2) & ") - 1 DAY)"
            ' TRY_CAST and TRY_CONVERT are rewritten exactly like CAST and CONVERT, so an
            ' unconvertible value does not give NULL as it would in SQL Server. MariaDB's CAST
            ' converts what it can instead, turning 'abc' into 0 for SIGNED.
            Case "CAST", "TRY_CAST"
                ' CAST(expr AS type): find the last top-level AS
                Dim inner = rawArgs(0)
                For k = 1 To argc - 1
                    inner = inner.Concat({New Tok(TokKind.Op, ",")}).Concat(rawArgs(k)).ToList()
                Next
                Dim depth = 0, asAt = -1
                For k = 0 To inner.Count - 1
                    If inner(k).IsOp("(") Then depth += 1
                    If inner(k).IsOp(")") Then depth -= 1
                    If depth = 0 AndAlso inner(k).IsWord("AS") Then asAt = k
                Next
                If asAt < 0 Then Return Nothing
                Dim expr = Join(RewriteSeq(Slice(inner, 0, asAt), ctx)).Trim()
                Return CastTo(expr, Slice(inner, asAt + 1, inner.Count))
            Case "CONVERT", "TRY_CONVERT"
                If argc < 2 Then Return Nothing
                Dim typeToks = Trimmed(rawArgs(0))
                Dim expr = A(1)
                Dim style = If(argc >= 3, A(2), Nothing)
                Dim tname = If(typeToks.Count > 0, typeToks(0).Up, "")
                Dim fmt = If(style IsNot Nothing, StyleFormat(style), Nothing)
                If IsStringType(tname) AndAlso fmt IsNot Nothing Then
                    Dim len = TypeLength(typeToks)
                    Dim df = "DATE_FORMAT(" & expr & ", '" & fmt & "')"
                    Return If(len > 0, "LEFT(" & df & ", " & len & ")", df)
                End If
                If (tname = "DATETIME" OrElse tname = "DATE" OrElse tname = "SMALLDATETIME" OrElse tname = "DATETIME2") AndAlso fmt IsNot Nothing AndAlso
                   IsDayFirstOrSlashStyle(style) AndAlso LooksLikeString(Trimmed(RewriteSeq(rawArgs(1), ctx)), ctx) Then
                    Return "STR_TO_DATE(" & expr & ", '" & fmt & "')"
                End If
                Return CastTo(expr, typeToks)
            Case "DATEADD"
                If argc <> 3 Then Return Nothing
                Dim unit = DatePartUnit(Join(rawArgs(0)).Trim())
                If unit = "MILLISECOND" Then Return "DATE_ADD(" & A(2) & ", INTERVAL (" & A(1) & ") * 1000 MICROSECOND)"
                Return "DATE_ADD(" & A(2) & ", INTERVAL (" & A(1) & ") " & unit & ")"
            Case "DATEDIFF"
                If argc <> 3 Then Return Nothing
                Dim unit = DatePartUnit(Join(rawArgs(0)).Trim())
                Dim a1 = A(1), b1 = A(2)
                Select Case unit
                    Case "DAY" : Return "DATEDIFF(" & b1 & ", " & a1 & ")"
                    Case "MONTH" : Return "((YEAR(" & b1 & ") * 12 + MONTH(" & b1 & ")) - (YEAR(" & a1 & ") * 12 + MONTH(" & a1 & ")))"
                    Case "YEAR" : Return "(YEAR(" & b1 & ") - YEAR(" & a1 & "))"
                    Case "QUARTER" : Return "((YEAR(" & b1 & ") * 4 + QUARTER(" & b1 & ")) - (YEAR(" & a1 & ") * 4 + QUARTER(" & a1 & ")))"
                    Case "WEEK" : Return "FLOOR((DATEDIFF(" & b1 & ", " & a1 & ") + DAYOFWEEK(" & a1 & ") - 1) / 7)"
                    Case "MILLISECOND" : Return "(TIMESTAMPDIFF(MICROSECOND, " & a1 & ", " & b1 & ") DIV 1000)"
                    ' TIMESTAMPDIFF counts whole elapsed units, while SQL Server's DATEDIFF counts
                    ' boundaries crossed. From 10:59 to 11:00 this gives 0 hours, where SQL Server
                    ' gives 1.
                    Case Else : Return "TIMESTAMPDIFF(" & unit & ", " & a1 & ", " & b1 & ")"
                End Select
            Case "DATEPART", "DATENAME"
                If argc <> 2 Then Return Nothing
                Dim part = Join(rawArgs(0)).Trim().ToLowerInvariant()
                Dim d = A(1)
                If name = "DATENAME" Then
                    If part = "month" OrElse part = "mm" OrElse part = "m" Then Return "MONTHNAME(" & d & ")"
                    If part = "weekday" OrElse part = "dw" OrElse part = "w" Then Return "DAYNAME(" & d & ")"
                End If
                Dim expr As String
                Select Case part
                    ' Weeks start on Monday, as on a Spanish-language server (DATEFIRST 1).
                    Case "weekday", "dw", "w" : expr = "(WEEKDAY(" & d & ") + 1)"
                    Case "dayofyear", "dy", "y" : expr = "DAYOFYEAR(" & d & ")"
                    Case "week", "wk", "ww" : expr = "(WEEK(" & d & ", 5) + IF(WEEKDAY(MAKEDATE(YEAR(" & d & "), 1)) = 0, 0, 1))"
                    Case "millisecond", "ms" : expr = "FLOOR(MICROSECOND(" & d & ") / 1000)"
                    Case Else
                        Dim unit = DatePartUnit(part)
                        expr = If(unit = "DAY", "DAYOFMONTH", unit) & "(" & d & ")"
                End Select
                Return If(name = "DATENAME", "CAST(" & expr & " AS CHAR)", expr)
        End Select
        Return Nothing
    End Function

    Private Function DatePartUnit(part As String) As String
        Select Case part.Trim("'"c, """"c).ToLowerInvariant()
            Case "year", "yy", "yyyy" : Return "YEAR"
            Case "quarter", "qq", "q" : Return "QUARTER"
            Case "month", "mm", "m" : Return "MONTH"
            Case "dayofyear", "dy", "y", "day", "dd", "d", "weekday", "dw", "w" : Return "DAY"
            Case "week", "wk", "ww" : Return "WEEK"
            Case "hour", "hh" : Return "HOUR"
            Case "minute", "mi", "n" : Return "MINUTE"
            Case "second", "ss", "s" : Return "SECOND"
            Case "millisecond", "ms" : Return "MILLISECOND"
            Case "microsecond", "mcs" : Return "MICROSECOND"
            Case Else : Return part.ToUpperInvariant()
        End Select
    End Function

    ''' <summary>MariaDB DATE_FORMAT/STR_TO_DATE format for a CONVERT style.</summary>
    Public Function StyleFormat(style As String) As String
        ' %f prints microseconds with six digits. Styles that show milliseconds (9, 13, 14, 21,
        ' 121, 126 and others) therefore get three more digits than SQL Server writes for a
        ' datetime.
        Select Case style.Trim()
            Case "0", "100" : Return "%b %e %Y %l:%i%p"
            Case "1" : Return "%m/%d/%y"
            Case "101" : Return "%m/%d/%Y"
            Case "2" : Return "%y.%m.%d"
            Case "102" : Return "%Y.%m.%d"
            Case "3" : Return "%d/%m/%y"
            Case "103" : Return "%d/%m/%Y"
            Case "4" : Return "%d.%m.%y"
            Case "104" : Return "%d.%m.%Y"
            Case "5" : Return "%d-%m-%y"
            Case "105" : Return "%d-%m-%Y"
            Case "6" : Return "%d %b %y"
            Case "106" : Return "%d %b %Y"
            Case "7" : Return "%b %d, %y"
            Case "107" : Return "%b %d, %Y"
            Case "8", "108", "24" : Return "%H:%i:%s"
            Case "9", "109" : Return "%b %e %Y %l:%i:%s:%f%p"
            Case "10" : Return "%m-%d-%y"
            Case "110" : Return "%m-%d-%Y"
            Case "11" : Return "%y/%m/%d"
            Case "111" : Return "%Y/%m/%d"
            Case "12" : Return "%y%m%d"
            Case "112" : Return "%Y%m%d"
            Case "13", "113" : Return "%d %b %Y %H:%i:%s:%f"
            Case "14", "114" : Return "%H:%i:%s:%f"
            Case "20", "120" : Return "%Y-%m-%d %H:%i:%s"
            Case "21", "121", "25" : Return "%Y-%m-%d %H:%i:%s.%f"
            Case "23" : Return "%Y-%m-%d"
            Case "126", "127" : Return "%Y-%m-%dT%H:%i:%s.%f"
            Case Else : Return Nothing
        End Select
    End Function

    Private Function IsDayFirstOrSlashStyle(style As String) As Boolean
        Select Case style.Trim()
            Case "20", "120", "21", "121", "23", "126", "127", "112", "12" : Return False   ' ISO forms: CAST reads them
            Case Else : Return True
        End Select
    End Function

    Private Function TypeLength(typeToks As List(Of Tok)) As Integer
        Dim pi = typeToks.FindIndex(Function(t) t.IsOp("("))
        If pi < 0 Then Return 0
        Dim ni = NextSig(typeToks, pi)
        If ni >= 0 AndAlso typeToks(ni).Kind = TokKind.Num Then
            Dim n As Integer
            If Integer.TryParse(typeToks(ni).Text, n) Then Return n
        End If
        Return 0
    End Function

    ''' <summary>CAST(expr AS T-SQL type) in MariaDB terms.</summary>
    Private Function CastTo(expr As String, typeToks As List(Of Tok)) As String
        typeToks = Trimmed(typeToks)
        Dim tname = If(typeToks.Count > 0, typeToks(0).Up, "CHAR")
        Dim args = ""
        Dim pi = typeToks.FindIndex(Function(t) t.IsOp("("))
        If pi >= 0 Then args = Join(Slice(typeToks, pi + 1, MatchParen(typeToks, pi))).Trim()
        Select Case tname
            Case "VARCHAR", "NVARCHAR", "CHAR", "NCHAR", "TEXT", "NTEXT", "SYSNAME", "XML"
                Dim n As Integer
                If Integer.TryParse(args, n) Then Return "CAST(" & expr & " AS CHAR(" & n & "))"
                ' Without a length the text is not cut. SQL Server's CAST and CONVERT to varchar
                ' without a length keep only 30 characters.
                Return "CAST(" & expr & " AS CHAR)"
            Case "INT", "INTEGER", "SMALLINT", "TINYINT", "BIGINT"
                ' Every integer type becomes 64-bit SIGNED, so the range limits of INT, SMALLINT
                ' and TINYINT raise no overflow error. TINYINT, which SQL Server limits to 0
                ' through 255, is not checked either.
                Return "CAST(" & expr & " AS SIGNED)"
            Case "BIT"
                Return "((" & expr & ") <> 0)"
            Case "DECIMAL", "NUMERIC"
                Return "CAST(" & expr & " AS DECIMAL(" & If(args = "", "18,0", args) & "))"
            Case "MONEY", "SMALLMONEY"
                Return "CAST(" & expr & " AS DECIMAL(19,4))"
            Case "FLOAT", "REAL", "DOUBLE"
                Return "CAST(" & expr & " AS DOUBLE)"
            Case "DATETIME", "SMALLDATETIME", "DATETIME2", "DATETIMEOFFSET"
                ' DATETIMEOFFSET loses its offset, and DATETIME2's up to seven fractional digits
                ' are cut to three.
                Return "CAST(" & expr & " AS DATETIME(3))"
            Case "DATE" : Return "CAST(" & expr & " AS DATE)"
            ' MariaDB's TIME without a precision drops fractional seconds, while SQL Server's time
            ' type keeps seven digits by default.
            Case "TIME" : Return "CAST(" & expr & " AS TIME)"
            Case "UNIQUEIDENTIFIER" : Return "CAST(" & expr & " AS CHAR(36))"
            Case "VARBINARY", "BINARY", "IMAGE" : Return "CAST(" & expr & " AS BINARY)"
            ' An unknown type name falls back to text instead of failing as it would in SQL
            ' Server.
            Case Else : Return "CAST(" & expr & " AS CHAR)"
        End Select
    End Function

    ' ======================================================================================
    ' String concatenation: a + b -> CONCAT(a, b) when the chain is made of strings
    ' ======================================================================================

    Private ReadOnly ExprStartAfter As New HashSet(Of String) From {
        "SELECT", "WHERE", "AND", "OR", "NOT", "LIKE", "ON", "WHEN", "THEN", "ELSE", "SET", "VALUES", "RETURN", "BY",
        "HAVING", "BETWEEN", "DISTINCT", "ALL", "LIMIT", "PRINT", "IF", "WHILE", "ESCAPE", "IN", "CASE", "IS"}

    Private ReadOnly NotOperandWords As New HashSet(Of String) From {
        "SELECT", "FROM", "WHERE", "AND", "OR", "NOT", "LIKE", "ON", "WHEN", "THEN", "ELSE", "END", "SET", "VALUES", "BY",
        "HAVING", "BETWEEN", "AS", "IN", "IS", "JOIN", "LEFT", "RIGHT", "INNER", "OUTER", "CROSS", "FULL", "GROUP", "ORDER",
        "UNION", "INTO", "ASC", "DESC", "LIMIT", "ESCAPE", "EXISTS", "DISTINCT", "ALL", "TOP", "UPDATE", "INSERT", "DELETE"}

    Private ReadOnly StringFunctions As New HashSet(Of String) From {
        "CONCAT", "CONCAT_WS", "CHAR", "LEFT", "RIGHT", "SUBSTRING", "SUBSTR", "MID", "LTRIM", "RTRIM", "TRIM", "UPPER", "LOWER", "UCASE",
        "LCASE", "REPLACE", "DATE_FORMAT", "LPAD", "RPAD", "REPEAT", "SPACE", "MONTHNAME", "DAYNAME", "UUID", "FORMAT", "REVERSE", "STUFF",
        "INSERT", "QUOTE", "HEX", "GROUP_CONCAT"}

    Private Sub ConvertConcatenation(toks As List(Of Tok), ctx As RewriteContext)
        Dim i = 0
        While i < toks.Count
            If toks(i).Sig AndAlso IsChainStartContext(toks, i) Then
                Dim operands As New List(Of Tuple(Of Integer, Integer))
                Dim ops As New List(Of String)
                Dim chainEnd = ParseChain(toks, i, operands, ops)
                If ops.Count > 0 AndAlso ops.All(Function(o) o = "+") AndAlso IsStringChain(toks, operands, ctx) Then
                    Dim sb As New StringBuilder("CONCAT(")
                    For k = 0 To operands.Count - 1
                        If k > 0 Then sb.Append(", ")
                        sb.Append(Join(Slice(toks, operands(k).Item1, operands(k).Item2)).Trim())
                    Next
                    sb.Append(")")
                    Dim repl = Tokenize(sb.ToString())
                    toks.RemoveRange(i, chainEnd - i)
                    toks.InsertRange(i, repl)
                    i += repl.Count
                    Continue While
                End If
            End If
            i += 1
        End While
    End Sub

    Private Function IsChainStartContext(toks As List(Of Tok), i As Integer) As Boolean
        Dim p = PrevSig(toks, i)
        If p < 0 Then Return True
        Dim t = toks(p)
        If t.Kind = TokKind.Op Then Return t.IsOp(",", "(", "=", "<", ">", "<=", ">=", "<>", "!=", ":=", "!<", "!>", "+=")
        If t.Kind = TokKind.Word Then Return ExprStartAfter.Contains(t.Up)
        Return False
    End Function

    ''' <summary>Parses operand (('+'|'-') operand)* from i; returns the index after the chain.</summary>
    Private Function ParseChain(toks As List(Of Tok), i As Integer, operands As List(Of Tuple(Of Integer, Integer)), ops As List(Of String)) As Integer
        Dim pos = i
        Dim lastEnd = i
        Do
            Dim e = ParseTerm(toks, pos)
            If e <= pos Then
                If ops.Count > 0 Then ops.RemoveAt(ops.Count - 1)
                Exit Do
            End If
            operands.Add(Tuple.Create(pos, e))
            lastEnd = e
            Dim j = NextSig(toks, e - 1)
            If j >= 0 AndAlso toks(j).IsOp("+", "-") Then
                Dim nx = NextSig(toks, j)
                If nx < 0 Then Exit Do
                ops.Add(toks(j).Text)
                pos = nx
            Else
                Exit Do
            End If
        Loop
        Return lastEnd
    End Function

    Private Function ParseTerm(toks As List(Of Tok), pos As Integer) As Integer
        Dim e = ParseFactor(toks, pos)
        If e <= pos Then Return pos
        Do
            Dim j = NextSig(toks, e - 1)
            If j >= 0 AndAlso toks(j).IsOp("*", "/", "%", "||") Then
                Dim nx = NextSig(toks, j)
                If nx < 0 Then Exit Do
                Dim e2 = ParseFactor(toks, nx)
                If e2 <= nx Then Exit Do
                e = e2
            Else
                Exit Do
            End If
        Loop
        Return e
    End Function

    Private Function ParseFactor(toks As List(Of Tok), pos As Integer) As Integer
        If pos < 0 OrElse pos >= toks.Count Then Return pos
        Dim t = toks(pos)
        Select Case t.Kind
            Case TokKind.Op
                If t.IsOp("-", "+", "~") Then
                    Dim nx = NextSig(toks, pos)
                    If nx < 0 Then Return pos
                    Dim e = ParseFactor(toks, nx)
                    Return If(e > nx, e, pos)
                End If
                If t.IsOp("(") Then Return MatchParen(toks, pos) + 1
                Return pos
            Case TokKind.Str, TokKind.Num, TokKind.Var, TokKind.SysVar
                Return pos + 1
            Case TokKind.Word, TokKind.QIdent
                If t.Kind = TokKind.Word AndAlso t.IsWord("CASE") Then
                    Dim depth = 0
                    For j = pos To toks.Count - 1
                        If toks(j).IsWord("CASE") Then depth += 1
                        If toks(j).IsWord("END") Then
                            depth -= 1
                            If depth = 0 Then Return j + 1
                        End If
                    Next
                    Return pos
                End If
                If t.Kind = TokKind.Word AndAlso NotOperandWords.Contains(t.Up) Then
                    ' LEFT(...) / RIGHT(...) are functions, LEFT JOIN is not
                    Dim nx0 = NextSig(toks, pos)
                    If Not (t.IsWord("LEFT", "RIGHT", "INSERT") AndAlso nx0 >= 0 AndAlso toks(nx0).IsOp("(")) Then Return pos
                End If
                Dim e = pos + 1
                While e + 1 < toks.Count AndAlso toks(e).IsOp(".") AndAlso (toks(e + 1).Kind = TokKind.Word OrElse toks(e + 1).Kind = TokKind.QIdent OrElse toks(e + 1).IsOp("*"))
                    e += 2
                End While
                Dim nx = NextSig(toks, e - 1)
                If nx >= 0 AndAlso toks(nx).IsOp("(") Then e = MatchParen(toks, nx) + 1
                Return e
        End Select
        Return pos
    End Function

    Private Function IsStringChain(toks As List(Of Tok), operands As List(Of Tuple(Of Integer, Integer)), ctx As RewriteContext) As Boolean
        Dim anyString = False, anyNumber = False, anyLiteral = False
        For Each o In operands
            Dim op = Trimmed(Slice(toks, o.Item1, o.Item2))
            If op.Count = 1 AndAlso op(0).Kind = TokKind.Num Then anyNumber = True
            If op.Count = 1 AndAlso op(0).Kind = TokKind.Str Then anyLiteral = True
            If LooksLikeString(op, ctx) Then anyString = True
        Next
        If anyNumber AndAlso Not anyLiteral Then Return False
        ' When no operand is recognized as a string, the "+" stays and MariaDB adds the operands
        ' as numbers. Two text columns missing from StringColumns are therefore summed here, not
        ' joined as in SQL Server.
        Return anyString
    End Function

    ''' <summary>Whether an operand is (most likely) a character string.</summary>
    Private Function LooksLikeString(op As List(Of Tok), ctx As RewriteContext) As Boolean
        If op.Count = 0 Then Return False
        Dim f = op(0)
        If op.Count = 1 Then
            Select Case f.Kind
                Case TokKind.Str : Return True
                Case TokKind.Var : Return ctx.StringVars.Contains(f.Text)
                Case TokKind.Word, TokKind.QIdent
                    Return IsStringColumn(f.Name, ctx)
            End Select
            Return False
        End If
        ' dotted column: alias.column
        If (f.Kind = TokKind.Word OrElse f.Kind = TokKind.QIdent) AndAlso op.Count >= 3 AndAlso op(1).IsOp(".") Then
            Dim allDotted = True
            For k = 1 To op.Count - 1 Step 2
                If Not op(k).IsOp(".") Then allDotted = False
            Next
            If allDotted Then Return IsStringColumn(op(op.Count - 1).Name, ctx)
        End If
        ' ( ... )
        If f.IsOp("(") Then
            Dim inner = Trimmed(Slice(op, 1, op.Count - 1))
            Return LooksLikeString(inner, ctx) OrElse (inner.Count > 0 AndAlso inner(0).IsWord("CONCAT"))
        End If
        ' function call
        If f.Kind = TokKind.Word AndAlso op.Count >= 2 Then
            Dim nx = NextSig(op, 0)
            If nx >= 0 AndAlso op(nx).IsOp("(") Then
                If StringFunctions.Contains(f.Up) Then Return True
                Dim inner = Slice(op, nx + 1, MatchParen(op, nx))
                Select Case f.Up
                    Case "CAST"
                        Dim asAt = inner.FindLastIndex(Function(t) t.IsWord("AS"))
                        Return asAt >= 0 AndAlso inner.Skip(asAt + 1).Any(Function(t) t.IsWord("CHAR"))
                    Case "IFNULL", "COALESCE", "NULLIF", "IF"
                        Dim args = SplitArgs(inner)
                        Dim startArg = If(f.Up = "IF", 1, 0)
                        For k = startArg To args.Count - 1
                            If LooksLikeString(Trimmed(args(k)), ctx) Then Return True
                        Next
                End Select
            End If
        End If
        ' CASE ... THEN 'x' ...
        If f.IsWord("CASE") Then
            For k = 0 To op.Count - 2
                If op(k).IsWord("THEN", "ELSE") Then
                    Dim nx = NextSig(op, k)
                    If nx >= 0 AndAlso op(nx).Kind = TokKind.Str Then Return True
                End If
            Next
        End If
        Return False
    End Function

    Private Function IsStringColumn(name As String, ctx As RewriteContext) As Boolean
        Return ctx.StringColumns.Contains(name) AndAlso Not ctx.OtherColumns.Contains(name)
    End Function
End Module
