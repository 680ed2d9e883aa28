' Starts the SQL Server stand-in (see TdsServer.vb): it is not SQL Server.
Module Program
    
    ' Arguments: port (1433), database file (attendanceDB.db), schema file (attendanceDB.sql), all optional.
    Sub Main(ByVal args() As String)
        Dim port As Integer = If(args.Length > 0, Integer.Parse(args(0)), 1433)
        Dim databaseFile As String = If(args.Length > 1, args(1), "attendanceDB.db")
        Dim schemaFile As String = If(args.Length > 2, args(2), "attendanceDB.sql")
        Dim server As New TdsServer(port, databaseFile, schemaFile)
        server.Start()
        Console.WriteLine("SQL Server stand-in on localhost port " & port & ", database " & Path.GetFullPath(databaseFile))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
