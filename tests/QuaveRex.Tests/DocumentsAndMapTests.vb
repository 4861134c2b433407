Imports System.IO
Imports DevExpress.XtraMap
Imports ObredexCommon.Obredex.Editors

Public Class DocumentsAndMapTests
    ''' <summary>
    ''' xUnit builds a new instance of the class for each fact, so TestServer.Start runs before
    ''' every test in this class.
    ''' </summary>
    Public Sub New()
        TestServer.Start()
    End Sub

    ''' <summary>A request of its own, and its documents folder as the documents window builds it, emptied.</summary>
    Private Shared Function Request(ByRef folder As String) As Integer
        ' The function's own name holds the new request id, so it serves as both the value
        ' returned and the last part of the folder path. The customer code comes from Code, so no
        ' other test shares it.
        Request = ListData.Request(Code("DOK"), Today)
        ' The path ends in the request id, with backslashes turned into forward slashes; for id 57
        ' it ends in "Document/Services/SERVISDB/57".
        folder = (Application.StartupPath & "\Document\Services\SERVISDB\" & Request).Replace("\", "/")
        ' Removing the folder recursively means the first Directory.Exists check can show that the
        ' window has not made it yet.
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
    End Function

    ''' <summary>
    ''' Gives the item texts in list order, which is the order Assert.Equal compares them in.
    ''' </summary>
    Private Shared Function Listed(list As ListView) As IEnumerable(Of String)
        Return list.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text)
    End Function

    <Fact>
    Public Sub DocumentsWindowMakesTheRequestFolderOnSaveAndListsItsFiles()
        Dim folder As String = Nothing
        Dim id = Request(folder)
        ' The id is passed with spaces around it here and bare to the second window. Both must
        ' lead to the same folder for the last assertion to hold.
        Using form As New QuaveRex.FrmDokuman(" " & id & " ")
            form.Show()
            Assert.Empty(form.UserDocument1.lstDosyalar.Items)

            ' Messages.Answer decides how each confirmation is answered. A Cancel here must leave
            ' the folder absent after the save click.
            Messages.Answer = Function(text) DialogResult.Cancel
            form.BarButtonItem1.PerformClick()
            Assert.False(Directory.Exists(folder))

            ' With OK, the same click creates the folder, and the last recorded message is the
            ' form's Saved text.
            Messages.Answer = Function(text) DialogResult.OK
            form.BarButtonItem1.PerformClick()
            Assert.True(Directory.Exists(folder))
            Assert.Equal(form.Msg.Saved, Messages.Said.Last())
        End Using
        ' The file is written only after the first window has been disposed. The second window can
        ' therefore list it only by reading the folder when it opens.
        File.WriteAllText(Path.Combine(folder, "rapor.txt"), "servis raporu")
        Using again As New QuaveRex.FrmDokuman(id)
            again.Show()
            Assert.Equal({"rapor.txt"}, Listed(again.UserDocument1.lstDosyalar))
        End Using
    End Sub

    <Fact>
    Public Sub RequestFormAndVisitDocumentsShowTheSameFiles()
        Dim folderA As String = Nothing, folderB As String = Nothing
        ' Request a's file goes through ServisDocumentPath and request b's through the folder that
        ' Request built. This checks that both routes reach the same lists.
        Dim a = Request(folderA), b = Request(folderB)
        ' A file of request a, put where its request form's Doküman tab keeps it, is listed by a visit's Doküman Yükle.
        Dim tab = ObredexCommon.Islemler.Path.ServisDocumentPath & a
        Directory.CreateDirectory(tab)
        File.WriteAllText(Path.Combine(tab, "a.txt"), "a")
        ' Yeni runs before Show, and BarButtonItem8 opens a documents window. ListData.Opened
        ' finds that window as the newest FrmDokuman, and the Using disposes it.
        Using visit As New FrmAktServis(a)
            visit.Yeni()
            visit.Show()
            visit.BarButtonItem8.PerformClick()
            Using d = ListData.Opened(Of FrmDokuman)()
                Assert.Equal({"a.txt"}, Listed(d.UserDocument1.lstDosyalar))
            End Using
        End Using
        ' A file that the documents window keeps for request b is listed by b's request form, not by a's.
        Directory.CreateDirectory(folderB)
        File.WriteAllText(Path.Combine(folderB, "b.txt"), "b")
        ' One FrmService is reused for both requests, so each Eski call must replace the listed
        ' files rather than add to them.
        Using s As New FrmService
            s.Show()
            s.Eski(b)
            Assert.Equal({"b.txt"}, Listed(s.UserDocument1.lstDosyalar))
            s.Eski(a)
            Assert.Equal({"a.txt"}, Listed(s.UserDocument1.lstDosyalar))
        End Using
    End Sub

    <Fact>
    Public Sub MapPinsOpenRequestsFoundByAddressAndCentresBetweenThem()
        TestServer.StartGeocoder()
        ' The random tag in each title keeps this test's pins apart from pins for rows that other
        ' tests left in TSERVIS.
        Dim tag = "Harita" & New Random().Next(100000, 999999)
        ' Inserts a request titled tag plus name with the given address. CInt is needed because
        ' SCOPE_IDENTITY returns a numeric value.
        Dim request = Function(name As String, address As String) CInt(TestServer.Sql(
            "INSERT INTO TSERVIS(SERTAR,SERCARUNVAN,SERSTKSERINO,SERSTKCINSI,SERCARADRES) VALUES(GETDATE(),@p0,'SN-1','Kombi',@p1) SELECT SCOPE_IDENTITY()",
            tag & name, address))
        ' Adds a visit in the given state for request id. The day is passed as a string of the
        ' form yyyymmdd.
        Dim visit = Sub(id As Integer, day As String, state As Integer) TestServer.Sql(
            "INSERT INTO TSERVISAKT(SERAKTSERID,SERAKTTARIH,SERAKTDURUM) VALUES(@p0,@p1,@p2)", id, day, state)
        ' Expected pins are A, whose visit with the later day has state 2, and B, which has no
        ' visits. C's address is expected to give no pin. D is left out because its later visit
        ' has state 4.
        Dim istanbul = request("A", "Moda Cad. No:5 Kadıköy İstanbul")
        visit(istanbul, "20260101", 4)
        visit(istanbul, "20260201", 2)
        request("B", "Kızılay Mah. Çankaya / Ankara")
        request("C", "Bilinmeyen Sokak No:1")
        Dim closed = request("D", "Konak İzmir")
        visit(closed, "20260101", 1)
        visit(closed, "20260201", 4)

        Using form As New QuaveRex.FrmDashboardService()
            form.Show()
            Dim until = Date.Now.AddSeconds(30)
            ' The pins and the centre come together once every address has been looked up.
            Do While form.MapControl1.ZoomLevel <> 6 AndAlso Date.Now < until
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
            Dim pins = form.MapItemStorage1.Items.Cast(Of MapPushpin)().ToList()
            ' Only pins whose text starts with the tag belong to this test. Sorting by text puts A
            ' at index 0 and B at index 1.
            Dim ours = pins.Where(Function(p) p.Text.StartsWith(tag)).OrderBy(Function(p) p.Text).ToList()
            Assert.Equal({tag & "A - SN-1 - Kombi", tag & "B - SN-1 - Kombi"}, ours.Select(Function(p) p.Text))
            Assert.Equal(40.9903, ours(0).Location.Latitude, 4)
            Assert.Equal(32.8627, ours(1).Location.Longitude, 4)
            ' The centre is compared, to six decimals, with the average over every pin in storage,
            ' not only this test's pins.
            Assert.Equal(pins.Average(Function(p) p.Location.Latitude), form.MapControl1.CenterPoint.Latitude, 6)
            Assert.Equal(pins.Average(Function(p) p.Location.Longitude), form.MapControl1.CenterPoint.Longitude, 6)
            Assert.Equal(6.0, form.MapControl1.ZoomLevel)
        End Using
    End Sub
End Class
