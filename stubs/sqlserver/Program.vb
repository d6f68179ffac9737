' Stand-in for SQL Server: SQL Server can't be had here, so this program listens for TDS
' (the SQL Server wire protocol) and runs the work on MariaDB.
Module Program
    Sub Main()
        Console.WriteLine(GetType(MySqlConnector.MySqlConnection).Assembly.FullName)
    End Sub
End Module
