' Stand-in for SQL Server: SQL Server can't be had here, so this program listens for TDS
' (the SQL Server wire protocol, MS-TDS with the MARS session layer MC-SMP) on 127.0.0.1 and
' runs the work on MariaDB, rewriting T-SQL into MariaDB's dialect (TSqlRewriter.vb).
'
'   mono SqlServerStandIn.exe [--port 14330] [--mariadb "Server=127.0.0.1;Port=13306;User ID=root;Password=;Database=dalneza"] [--verbose]
'   mono SqlServerStandIn.exe --rewrite "T-SQL batch"      (prints what the batch becomes)
'
' Settings (App.config appSettings, overridden by the command line): Port, MariaDB, Verbose.
Imports System.Configuration
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Module Program
    Public ServerName As String = "DALNEZA"
    Public MariaConnectionString As String = "Server=127.0.0.1;Port=13306;User ID=root;Password=;Database=dalneza"
    ' sql_mode of the stand-in's own MariaDB sessions. Not NO_BACKSLASH_ESCAPES: MySqlConnector escapes
    ' parameter values with backslashes, so the rewriter doubles the backslashes of T-SQL string literals instead.
    Public SqlMode As String = "MSSQL,STRICT_TRANS_TABLES,ERROR_FOR_DIVISION_BY_ZERO,NO_ENGINE_SUBSTITUTION"
    Public Verbose As Boolean = False
    ''' <summary>Unaliased-or-computed DECIMAL(n,0)/BIGINT results that fit go back as int, as SUM/COUNT do in SQL Server.</summary>
    Public SumAsInt As Boolean = True
    Private ReadOnly logLock As New Object()

    Public Sub Log(msg As String)
        SyncLock logLock
            Console.Error.WriteLine(DateTime.Now.ToString("HH:mm:ss.fff") & " " & msg)
        End SyncLock
    End Sub

    Function Main(args As String()) As Integer
        Dim port = 14330
        Try
            Dim s = ConfigurationManager.AppSettings("Port")
            If Not String.IsNullOrEmpty(s) Then port = Integer.Parse(s)
            s = ConfigurationManager.AppSettings("MariaDB")
            If Not String.IsNullOrEmpty(s) Then MariaConnectionString = s
            s = ConfigurationManager.AppSettings("Verbose")
            If Not String.IsNullOrEmpty(s) Then Verbose = s.Equals("true", StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            Log("reading App.config: " & ex.Message)
        End Try
        Dim i = 0
        While i < args.Length
            Select Case args(i)
                Case "--port" : i += 1 : port = Integer.Parse(args(i))
                Case "--mariadb" : i += 1 : MariaConnectionString = args(i)
                Case "--verbose", "-v" : Verbose = True
                Case "--rewrite"
                    i += 1
                    Dim ctx As New RewriteContext()
                    For Each st In TSqlRewriter.Rewrite(args(i), ctx)
                        Console.WriteLine("[" & st.Kind.ToString() & "] " & st.Sql)
                    Next
                    Return 0
                Case Else
                    Dim p As Integer
                    If Integer.TryParse(args(i), p) Then port = p
            End Select
            i += 1
        End While

        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Server.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
        listener.Start()
        Log("SQL Server stand-in listening on 127.0.0.1:" & port & " -> MariaDB " & MariaConnectionString)
        Do
            Dim c = listener.AcceptTcpClient()
            Dim conn As New TdsConnection(c)
            Dim t As New Thread(AddressOf conn.Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function
End Module
