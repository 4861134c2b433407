Imports System.Data.SqlClient
Imports System.IO
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the SQL Server stand-in once for the test run, on a free loopback port with a new data
''' folder and the sample data, and points the program's shared connection at it. Message boxes
''' are answered here: OK unless a test says otherwise.
''' </summary>
Public Module TestServer
    Private server, geocoder As Process
    Public ReadOnly Property Root As String = Path.GetFullPath(GetType(TestServer).Assembly.
        GetCustomAttributes(GetType(Reflection.AssemblyMetadataAttribute), False).Cast(Of Reflection.AssemblyMetadataAttribute)().
        First(Function(a) a.Key = "Root").Value)

    Public Sub Start()
        Messages.Answer = Function(text) DialogResult.OK
        Messages.Said.Clear()
        If server IsNot Nothing Then Return
        Dim port = FreePort()
        Dim data = Path.Combine(Path.GetTempPath(), "quaverex-tests-" & Guid.NewGuid().ToString("N"))
        server = StartStandIn("SqlServer", port, $"--data ""{data}"" --schema ""{Path.Combine(Root, "src", "Database")}"" --sample ""{Path.Combine(Root, "stubs", "SqlServer", "SampleData.sql")}""")
        Islemler.Command.Connection.ConnectionString = $"Data Source=127.0.0.1,{port};Initial Catalog=SERVISDB;User ID=sa;Password=QuaveRex.1;Encrypt=False"
    End Sub

    ''' <summary>Starts the geocoder stand-in once, where the NominatimUrl setting points.</summary>
    Public Sub StartGeocoder()
        If geocoder Is Nothing Then geocoder = StartStandIn("Geocoder", New Uri(Configuration.ConfigurationManager.AppSettings("NominatimUrl")).Port,
                                                            $"--places ""{Path.Combine(Root, "stubs", "Geocoder", "places.txt")}""")
    End Sub

    Private Function FreePort() As Integer
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        FreePort = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
    End Function

    ''' <summary>Starts a stand-in program on a loopback port and waits until it listens.</summary>
    Private Function StartStandIn(name As String, port As Integer, arguments As String) As Process
        ' Built beside the tests: in its own bin folder, or in the same artifacts folder as they are.
        Dim dll = {Path.Combine(Root, "stubs", name, "bin"), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", name)}.
            Where(AddressOf Directory.Exists).SelectMany(Function(d) Directory.GetFiles(d, name & ".dll", SearchOption.AllDirectories)).
            OrderByDescending(Function(f) File.GetLastWriteTime(f)).First()
        Dim started = Process.Start(New ProcessStartInfo("dotnet", $"""{dll}"" --port {port} {arguments}") With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() started.Kill()
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() started.Kill()
        Do
            Dim line = started.StandardOutput.ReadLine()
            If line Is Nothing Then Throw New InvalidOperationException($"the {name} stand-in stopped")
            If line.StartsWith("listening") Then Return started
        Loop
    End Function

    ''' <summary>Runs SQL on the test database and gives the first column of the first row.</summary>
    Public Function Sql(text As String, ParamArray values() As Object) As Object
        Using connection As New SqlConnection(Islemler.Command.Connection.ConnectionString)
            connection.Open()
            Dim command As New SqlCommand(text, connection)
            For i = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return command.ExecuteScalar()
        End Using
    End Function

    ''' <summary>Answers the next modal dialog of type T that opens, the way a user would.</summary>
    Public Sub OnDialog(Of T As Form)(answer As Action(Of T))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                                   If dialog Is Nothing Then Return
                                   timer.Stop()
                                   answer(dialog)
                               End Sub
        timer.Start()
    End Sub
End Module
