' Stand-in for the Nominatim geocoding service: answers GET /search?format=json&q=<address> on
' 127.0.0.1 in Nominatim's JSON shape (an array of hits with lat and lon as text, empty when
' nothing matches), from a place list file of "name;lat;lon" lines (districts before cities).
' Usage: Geocoder --port N --places FILE
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Text

Module Program
    Sub Main(args As String())
        Dim port = args(Array.IndexOf(args, "--port") + 1)
        Dim places = File.ReadAllLines(args(Array.IndexOf(args, "--places") + 1), Encoding.UTF8).
            Where(Function(l) l.Contains(";")).Select(Function(l) l.Split(";"c)).ToList()
        Dim listener As New HttpListener()
        listener.Prefixes.Add($"http://127.0.0.1:{port}/")
        listener.Start()
        Console.WriteLine($"listening on 127.0.0.1:{port}")
        Dim tr = CultureInfo.GetCultureInfo("tr-TR")
        Do
            Dim context = listener.GetContext()
            Dim query = If(context.Request.QueryString("q"), "").ToLower(tr)
            Dim words = query.Split({" "c, ","c, "/"c, "-"c}, StringSplitOptions.RemoveEmptyEntries)
            Dim hit = places.FirstOrDefault(Function(p) words.Contains(p(0).Trim().ToLower(tr)))
            Dim body = If(hit Is Nothing, "[]",
                $"[{{""lat"":""{hit(1).Trim()}"",""lon"":""{hit(2).Trim()}"",""display_name"":""{hit(0).Trim()}""}}]")
            Dim bytes = Encoding.UTF8.GetBytes(body)
            context.Response.ContentType = "application/json; charset=utf-8"
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        Loop
    End Sub
End Module
