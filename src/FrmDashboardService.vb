Imports DevExpress.XtraMap
Imports System.Net.Http
Imports System.Web.Script.Serialization
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Editors

Public Class FrmDashboardService
    Dim Baglan As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
    Public komut As New SqlCommand
    Public Msg As New Messages(ObredexCommon.Islemler.ApplicationName)


    Dim storage As New MapItemStorage()

    Public Sub AddMachineToMap(lat As Double, lon As Double, machineName As String)


        ' Yeni bir GeoPoint oluştur
        Dim machineLocation As New GeoPoint(lat, lon)

        ' MapPushpin oluştur
        Dim machinePushpin As DevExpress.XtraMap.MapPushpin = New MapPushpin With {
            .Location = machineLocation,
            .Text = machineName,  ' Arıza metnini pushpin'e ekleyin
            .TextColor = Color.Red, ' Metin rengini ayarlayın
            .Font = New Font("Arial", 18, FontStyle.Bold), ' Yazı tipini ve boyutunu ayarlayın
            .TextAlignment = TextAlignment.Top, ' Metnin pushpin'in üstünde olmasını sağla
            .ToolTipPattern = machineName, ' Tooltip ile kullanıcıya ek bilgi
            .TextOrigin = New Point(0, -30), ' Metnin konumunu ayarlayın (Y ekseninde yukarıya kaydırma)
            .BackgroundDrawingMode = ElementState.Never
                         }
        machinePushpin.UseAnimation = True

        ' Makineyi haritaya ekle
        MapItemStorage1.Items.Add(machinePushpin)

    End Sub


    Private Sub OnWebRequest(ByVal sender As Object, ByVal e As MapWebRequestEventArgs)
        e.UserAgent = "Obredex Tech ERP "
        e.Referer = "https://erp-vendor.example/"
    End Sub

    Public Sub New()
        ' Tasarımcı tarafından gerekli olan çağrı.
        InitializeComponent()
        ' This sets the protocol for the whole process before any tile or geocoding request.
        Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12

        ' This replaces the template set by the designer. {0} is the subdomain, and the zoom and
        ' tile x and y fill the rest.
        OpenStreetMapDataProvider1.TileUriTemplate = "https://{0}.tile.openstreetmap.org/{1}/{2}/{3}.png"
        ' InitializeComponent() çağrısından sonra eklenmiş tüm başlatmaları aktarın.
    End Sub
    ''' <summary>
    ''' Returns Nothing when there is no match or the request or parsing fails. Errors only go to
    ''' the console, so callers must check for Nothing.
    ''' </summary>
    Public Async Function GetCoordinatesAsync(address As String) As Task(Of Tuple(Of Double, Double))
        ' OpenStreetMap Nominatim API'sine istek yap
        Dim nominatimUrl As String = $"{If(Configuration.ConfigurationManager.AppSettings("NominatimUrl"), "https://nominatim.openstreetmap.org")}/search?format=json&q={Uri.EscapeDataString(address)}"
        Using client As New HttpClient()
            client.DefaultRequestHeaders.Add("User-Agent", "Obredex Tech ERP / 1.0 (contact@erp-vendor.example)")
            Try
                Dim responseBody As String = Await client.GetStringAsync(nominatimUrl)

                ' JSON yanıtını işleyin
                Dim serializer As New JavaScriptSerializer()
                Dim result As Object = serializer.DeserializeObject(responseBody)

                ' A JSON array deserializes to an array, and an empty one means no match. Only the
                ' first hit is used.
                If result IsNot Nothing AndAlso DirectCast(result, Array).Length > 0 Then
                    Dim latString As String = DirectCast(result, Array)(0)("lat").ToString()
                    Dim lonString As String = DirectCast(result, Array)(0)("lon").ToString()

                    ' Güvenli dönüşüm yapın
                    Dim lat As Double = Double.Parse(latString, System.Globalization.CultureInfo.InvariantCulture)
                    Dim lon As Double = Double.Parse(lonString, System.Globalization.CultureInfo.InvariantCulture)

                    ' Koordinatları döndür
                    Return Tuple.Create(lat, lon)
                End If
            Catch ex As HttpRequestException
                Console.WriteLine($"Geocoding Error for {address}: {ex.Message}")
            Catch ex As Exception
                Console.WriteLine($"An error occurred during geocoding for {address}: {ex.Message}")
            End Try
        End Using

        Return Nothing ' Hata durumunda null döndür
    End Function


    Private Async Sub FrmDashboardService_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim getList As New List(Of Task(Of Tuple(Of Double, Double))) ' Geocoding task'larını tutacak liste
        Dim addresses As New List(Of (CariAdres As String, FirmaName As String, SerialNo As String, StokName As String, Ö_text As String, DataRow As DataRow)) ' Adres bilgilerini tutmak için liste
        Dim Tablo As New DataTable
        Dim latitudes As New List(Of Double) ' Latitude değerlerini tutacak liste
        Dim longitudes As New List(Of Double) ' Longitude değerlerini tutacak liste
        ' Attached before the awaits, so every tile request carries this agent and referer.
        AddHandler OpenStreetMapDataProvider1.WebRequest, AddressOf OnWebRequest

        If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Baglan.Open()
        Dim komut As New SqlCommand
        komut.Connection = Baglan

        ' SQL sorgusu
        komut.CommandText = "SELECT * FROM (
select 
ISNULL((SELECT TOP 1 SERAKTDURUM FROM TSERVISAKT F WHERE SERAKTSERID=SERID ORDER BY F.SERAKTTARIH DESC,F.SERAKTID DESC),0) AS SONDURUM,
*,cast(SERFLAG as bit) SERFLAG2,cast(SERGARANTIFLAG as bit) SERGARANTIFLAG2 from TSERVIS) MM WHERE MM.SONDURUM<>4 AND MM.SONDURUM<>5 ORDER BY SERTAR DESC"

        Dim DataAdapter As SqlDataAdapter = New SqlDataAdapter(komut)
        DataAdapter.Fill(Tablo)
        If Baglan.State = ConnectionState.Open Then Baglan.Close()

        ' Adresleri topla
        For Each row As DataRow In Tablo.Rows
            Dim CariAdres As String = row("SERCARADRES").ToString()
            Dim CariÜnvan As String = row("SERCARUNVAN").ToString()
            Dim SerialNo As String = row("SERSTKSERINO").ToString()
            Dim StokName As String = row("SERSTKCINSI").ToString()
            Dim pinText = $"{CariÜnvan} - {SerialNo} - {StokName}"
            addresses.Add((CariAdres, CariÜnvan, SerialNo, StokName, pinText, row))

            ' Geocoding task ekle: one address at a time, so the service does not throttle them
            getList.Add(Task.FromResult(Await GetCoordinatesAsync(CariAdres)))
        Next

        ' Tüm geocoding task'larının tamamlanmasını bekle
        Dim results As Tuple(Of Double, Double)() = Await Task.WhenAll(getList)

        ' Koordinatları ekleyin
        For i As Integer = 0 To results.Length - 1
            Dim coordinates = results(i)

            ' An address that does not resolve gets no pin and does not move the center.
            If coordinates IsNot Nothing Then
                Dim address = addresses(i) ' address'ı al
                AddMachineToMap(coordinates.Item1, coordinates.Item2, address.Ö_text) ' Makineyi haritaya ekle
                latitudes.Add(coordinates.Item1) ' Latitude ekle
                longitudes.Add(coordinates.Item2) ' Longitude ekle
            End If
        Next

        ' Merkez noktasını ayarla
        If latitudes.Count > 0 AndAlso longitudes.Count > 0 Then
            ' The center is the plain mean, so 41.0 and 39.0 give 40.0. The zoom stays at 6
            ' however far apart the pins are.
            Dim centerLat As Double = latitudes.Average() ' Latitude ortalamasını al
            Dim centerLon As Double = longitudes.Average() ' Longitude ortalamasını al

            ' Haritayı bu koordinatlara odaklayın
            MapControl1.CenterPoint = New GeoPoint(centerLat, centerLon)
            MapControl1.ZoomLevel = 6 ' İstediğiniz zoom seviyesini ayarlayın
        End If
        ' Verinizi kaynağa ata
        VectorItemsLayer1.Data = MapItemStorage1

    End Sub
End Class
