' Stand-in for SQL Server: SqlServer --port N --data DIR --schema DIR [--sample FILE] [--user sa --password QuaveRex.1]
' keeps each database in a SQLite file in DIR, loads the sample script into new ones, and serves TDS on 127.0.0.1:N.
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Program
    Sub Main(args As String())
        Dim options As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {{"user", "sa"}, {"password", "QuaveRex.1"}}
        For i = 0 To args.Length - 2 Step 2
            options(args(i).TrimStart("-"c)) = args(i + 1)
        Next
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
        CultureInfo.DefaultThreadCurrentCulture = CultureInfo.InvariantCulture
        CultureInfo.CurrentCulture = CultureInfo.InvariantCulture
        Dim data = options("data")
        Dim created = Not Directory.Exists(data) OrElse Not Directory.EnumerateFileSystemEntries(data).Any()
        Dim engine As New Engine(data, options("schema"))
        If created AndAlso options.ContainsKey("sample") Then engine.RunScript("SERVISDB", options("sample"))
        Dim port = Integer.Parse(options("port"))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine($"listening on 127.0.0.1:{port}")
        Do
            Dim connection As New TdsConnection(listener.AcceptTcpClient(), engine, options("user"), options("password"))
            Dim thread As New Thread(AddressOf connection.Serve) With {.IsBackground = True}
            thread.Start()
        Loop
    End Sub
End Module
