' Starts the query service stand-in: QueryServer.exe [data file] [address]. By default it reads
' the sample data beside it and listens at the library's default endpoint, until stopped.
Module Program

    Sub Main(ByVal args() As String)
        Dim dataFile As String = If(args.Length > 0, args(0), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sample-data.xml"))
        Dim address As String = If(args.Length > 1, args(1), "http://localhost:8089/query/v2/")
        Dim server As New QueryServer(dataFile, address)
        server.Start()
        Console.WriteLine("Query service stand-in listening on " & address & " with data from " & dataFile)
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
