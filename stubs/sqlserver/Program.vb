' Stand-in for Microsoft SQL Server, for the web site's System.Data.SqlClient under Mono (the corefx client,
' TDS 7.4 over TCP). It speaks the part of TDS that client uses (PRELOGIN without encryption, LOGIN7 with any
' SQL login, SQL batches, RPC sp_executesql, ATTENTION) and hands every statement to SQLite (Engine.vb),
' which keeps the data in one file. A new database file gets the schema and seed data of src/App_Data.
'
' Usage: sqlserver PORT DATABASE-FILE APP_DATA-FOLDER     (listens on 127.0.0.1:PORT)

Module Program
    Function Main(args As String()) As Integer
        If args.Length < 3 Then
            Console.Error.WriteLine("usage: sqlserver PORT DATABASE-FILE APP_DATA-FOLDER")
            Return 2
        End If
        Dim fresh = Not File.Exists(args(1))
        Engine.Open(args(1))
        If fresh Then
            For Each script In {"schema.sql", "seed.sql"}
                Dim err As String = Nothing
                Engine.Run(File.ReadAllText(Path.Combine(args(2), script)), Nothing, err)
                If err IsNot Nothing Then
                    Console.Error.WriteLine("sqlserver: " & script & ": " & err)
                    File.Delete(args(1))
                    Return 1
                End If
            Next
        End If
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("sqlserver: listening on 127.0.0.1:" & args(0) & ", data in " & args(1))
        Do
            Dim client = listener.AcceptTcpClient()
            Dim t As New Thread(Sub() Call New Session(client).Serve()) With {.IsBackground = True}
            t.Start()
        Loop
    End Function
End Module
