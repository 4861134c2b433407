Imports System.Drawing
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon.Obredex.Editors

''' <summary>Rows for the list tests, and what a list's cell shows a user.</summary>
Friend Module ListData
    ''' <summary>
    ''' A counter shared by every Code call in the test process. Together with the GUID part, it
    ''' keeps codes distinct across tests and across runs against the same database.
    ''' </summary>
    Private seq As Integer

    ''' <summary>A code no other test uses.</summary>
    Public Function Code(prefix As String) As String
        seq += 1
        ' For example, the third call Code("L") gives "L-3-" followed by six hex characters of a
        ' new GUID.
        Return prefix & "-" & seq & "-" & Guid.NewGuid().ToString("N").Substring(0, 6)
    End Function

    ''' <summary>A request of customer kod (also its SERNO), with planned dates and times.</summary>
    Public Function Request(kod As String, tarih As Date, Optional basTar As Date = #1/1/1900#, Optional basSaat As String = "00:00",
                            Optional temsilci As String = "", Optional kategori As Integer = 0) As Integer
        ' kod fills both SERNO and SERCARKOD (@p0). basTar fills both planned dates and basSaat
        ' both times, so a request made with the defaults has the same default start and end,
        ' which the blank-display test relies on.
        Return CInt(TestServer.Sql("INSERT INTO TSERVIS (SERNO,SERDURUM,SERTAR,SERCARKOD,SERCARUNVAN,SERFLAG,SERGARANTIFLAG,SERSTKKOD,SERSTKCINSI,SERSTKSERINO,
SERTEMSILCI,SERONCELIK,SERTALEP,SERBASTAR,SERBITTAR,SERBASTIME,SERBITTIME,SERKATEGORI,SEROZKOD1)
VALUES (@p0,0,@p1,@p0,@p2,1,0,'KMP-100','Kompresör','S1',@p3,'Normal','arıza',@p4,@p4,@p5,@p5,@p6,'') SELECT SCOPE_IDENTITY()",
            kod, tarih, "Unvan " & kod, temsilci, basTar, basSaat, kategori))
    End Function

    ''' <summary>A visit of request serId in a state, with team, vehicle and shipment type.</summary>
    Public Function Visit(serId As Integer, tarih As Date, durum As Integer, Optional ekip As Integer = 0, Optional arac As Integer = 0,
                          Optional gonTip As Integer = 0) As Integer
        ' @p1 serves as both the visit date and its start date. Team, vehicle and shipment type
        ' default to 0, and the first and last user codes are fixed; the parts list shows the
        ' first user code as a name.
        Return CInt(TestServer.Sql("INSERT INTO TSERVISAKT (SERAKTSERID,SERAKTTARIH,SERAKTDURUM,SERAKTGONTIP,SERAKTEKIP,SERAKTARAC,SERAKTARACKM,
SERAKTBASTAR,SERAKTBASSAAT,SERAKTSERSAAT,SERAKTMAKSAAT,SERAKTACIKLAMA,SERAKTILKKULKOD,SERAKTSONKULKOD)
VALUES (@p0,@p1,@p2,@p3,@p4,@p5,10,@p1,'09:00','2',3,'ziyaret','MEHMET','AHMET') SELECT SCOPE_IDENTITY()",
            serId, tarih, durum, gonTip, ekip, arac))
    End Function

    Public Sub Part(aktId As Integer, kod As String)
        ' Adds one part line with code kod to visit aktId. Quantity, price and the other columns
        ' are fixed.
        TestServer.Sql("INSERT INTO TSERVISHARPAR (SERHARPARFISID,SERHARPARKOD,SERHARPARCINS,SERHARPARBIRIM,SERHARPARMIKTAR,SERHARPARFIYAT,
SERHARPARTUTAR,SERHARPARDOVKOD,SERHARPARDOVKUR,SERHARPARKODTIP) VALUES (@p0,@p1,'Parça','ADET',1,5,5,'TL',1,1)", aktId, kod)
    End Sub

    ''' <summary>A new row of a definition table (team, vehicle, shipment type, category) and its id.</summary>
    Public Function Define(table As String, field As String, text As String) As Integer
        ' table and field are placed into the SQL text as given, while text goes in as the
        ' parameter @p0.
        Return CInt(TestServer.Sql("INSERT INTO " & table & " (" & field & ") VALUES (@p0) SELECT SCOPE_IDENTITY()", text))
    End Function

    ''' <summary>The row handles whose field holds value, in the grid's order.</summary>
    Public Function RowsOf(view As GridView, field As String, value As Object) As List(Of Integer)
        ' Row handles run from 0 to DataRowCount minus 1 in grid order. Cells are compared by
        ' ToString, so an Integer id matches a cell holding the same number in another numeric
        ' type.
        Return Enumerable.Range(0, view.DataRowCount).Where(Function(i) view.GetRowCellValue(i, field).ToString() = value.ToString()).ToList()
    End Function

    ''' <summary>The text and back colour a user sees in the grid's cell.</summary>
    Public Function Cell(grid As GridControl, row As Integer, field As String) As (Text As String, Back As Color)
        ' Single fails the call unless grid holds exactly one DataGridView.
        Dim dgv = grid.Controls.OfType(Of DataGridView)().Single()
        Dim back As Color
        ' Reading FormattedValue raises CellFormatting, and this handler copies the back colour
        ' set there. The handler is removed afterwards so repeated calls do not stack handlers.
        Dim h As DataGridViewCellFormattingEventHandler = Sub(s, e) back = e.CellStyle.BackColor
        AddHandler dgv.CellFormatting, h
        Dim text = CStr(dgv.Rows(row).Cells(field).FormattedValue)
        RemoveHandler dgv.CellFormatting, h
        Return (text, back)
    End Function

    ''' <summary>The newest open window of type T, closed by the caller.</summary>
    Public Function Opened(Of T As Form)() As T
        ' DoEvents lets a window opened by the preceding click appear in OpenForms. Last takes the
        ' newest one, whereas ServiceFormTests.Shown requires exactly one window of the type.
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>Exports through the FrmExport window the click opened, and gives the file's text.</summary>
    Public Function Exported(click As Action) As String
        ' GetTempFileName creates an empty file, the export writes to that path, and the file is
        ' deleted once read.
        Dim file = IO.Path.GetTempFileName()
        click()
        Using f = Opened(Of ObredexForms.FrmExport)()
            f.txtDosya.Text = file
            f.btnTamam.PerformClick()
        End Using
        Dim text = IO.File.ReadAllText(file)
        IO.File.Delete(file)
        Return text
    End Function
End Module

Public Class ServiceListTests
    Public Sub New()
        TestServer.Start()
    End Sub

    <Fact>
    Public Sub ListShowsEveryRequestNewestFirstWithNames()
        ' A category of its own, so its description can be read back by id for the comparison.
        Dim kat = Define("TSERVISTANTIP", "SERTIPACIKLAMA", "Kat " & Code("K"))
        Dim a = Code("L"), b = Code("L")
        Request(a, #3/1/2031#, temsilci:="AHMET", kategori:=kat)
        ' b has a later date than a and the warranty flag set, so it must sort above a and show
        ' True in the warranty column.
        TestServer.Sql("UPDATE TSERVIS SET SERGARANTIFLAG=1 WHERE SERID=@p0", Request(b, #3/2/2031#))
        Using f As New FrmListService(False)
            f.Show()
            Dim v = f.GridViewServiceList
            Dim ra = RowsOf(v, "SERCARKOD", a).Single(), rb = RowsOf(v, "SERCARKOD", b).Single()
            ' A smaller row handle means higher in the grid, which is newest first.
            Assert.True(rb < ra)
            ' The type column is the service/request switch; the warranty column a check box.
            Assert.Equal({"Servis", "False", "True"}, {Cell(f.GridControl1, ra, "SERFLAG2").Text, Cell(f.GridControl1, ra, "SERGARANTIFLAG2").Text, Cell(f.GridControl1, rb, "SERGARANTIFLAG2").Text})
            Assert.Equal("Ahmet Yılmaz", Cell(f.GridControl1, ra, "SERTEMSILCI").Text)
            Assert.Equal(CStr(TestServer.Sql("SELECT SERTIPACIKLAMA FROM TSERVISTANTIP WHERE SERTIPID=@p0", kat)), Cell(f.GridControl1, ra, "SERKATEGORI").Text)
            Assert.Equal({"Bölge", "Proje", "Sözleşme", "Kaynak", "Grup"},
                         {f.colSEROZKOD1.Caption, f.colSEROZKOD2.Caption, f.colSEROZKOD3.Caption, f.colSEROZKOD4.Caption, f.colSEROZKOD5.Caption})
            Dim c = Code("L")
            Request(c, #3/3/2031#)
            ' BarButtonItem3 reloads the list. The newly added c, dated later still, must then
            ' come before b.
            f.BarButtonItem3.PerformClick()
            Assert.True(RowsOf(v, "SERCARKOD", c).Single() < RowsOf(v, "SERCARKOD", b).Single())
            Assert.Empty(Messages.Said)
        End Using
    End Sub

    <Fact>
    Public Sub StateIsTheNewestVisitsAndColoured()
        ' Expected back colour of the state column for each visit state. A request with no visits
        ' gets its own text and colour, checked below.
        Dim colours = New Dictionary(Of Integer, Color) From {{1, Color.LightSkyBlue}, {2, Color.Orange}, {3, Color.FloralWhite},
            {4, Color.LightGreen}, {5, Color.Red}, {7, Color.Gray}}
        Dim none = Code("D")
        Request(none, #4/1/2031#)
        Dim kods As New Dictionary(Of Integer, String)
        ' Each request gets four visits. The tested state is the second of two visits on the
        ' latest day. The state-4 visit is inserted last but dated earlier, so the newest visit is
        ' decided by date and, within a day, by insertion order.
        For Each state In colours.Keys
            kods(state) = Code("D")
            Dim id = Request(kods(state), #4/1/2031#)
            Visit(id, #4/1/2031#, 0)
            ' If(state = 1, 2, 1) makes the earlier visit on the same day differ from the tested
            ' state.
            Visit(id, #4/3/2031#, If(state = 1, 2, 1))
            Visit(id, #4/3/2031#, state)
            Visit(id, #4/2/2031#, 4)
        Next
        Using f As New FrmListService(False)
            f.Show()
            Dim r = RowsOf(f.GridViewServiceList, "SERCARKOD", none).Single()
            Assert.Equal(("Yeni Kayıt", Color.LightYellow), Cell(f.GridControl1, r, "SONDURUM"))
            For Each state In colours.Keys
                r = RowsOf(f.GridViewServiceList, "SERCARKOD", kods(state)).Single()
                ' The raw cell value is the state number, while the displayed cell carries the
                ' colour.
                Assert.Equal(state, CInt(f.GridViewServiceList.GetRowCellValue(r, "SONDURUM")))
                Assert.Equal(colours(state), Cell(f.GridControl1, r, "SONDURUM").Back)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub UnsetDatesAndMidnightTimesShowBlank()
        Dim unset = Code("B"), planned = Code("B")
        ' unset keeps the default planned dates and the 00:00 times. planned gets a start date and
        ' 09:30.
        Request(unset, #5/1/2031#)
        Request(planned, #5/1/2031#, #5/7/2031#, "09:30")
        Using f As New FrmListService(False)
            f.Show()
            Dim ru = RowsOf(f.GridViewServiceList, "SERCARKOD", unset).Single()
            Dim rp = RowsOf(f.GridViewServiceList, "SERCARKOD", planned).Single()
            For Each field In {"SERBASTAR", "SERBITTAR", "SERBASTIME", "SERBITTIME"}
                Assert.Equal("", Cell(f.GridControl1, ru, field).Text)
            Next
            ' Only the first four characters of the date in the current culture are compared.
            Assert.StartsWith(#5/7/2031#.ToString().Substring(0, 4), Cell(f.GridControl1, rp, "SERBASTAR").Text)
            ' basSaat also fills SERBITTIME, which is shown with seconds.
            Assert.Equal("09:30:00", Cell(f.GridControl1, rp, "SERBITTIME").Text)
        End Using
    End Sub

    <Fact>
    Public Sub FocusedRequestListsItsVisitsParts()
        Dim ekip = Define("TSERVISEKIP", "EKIPACIK", Code("Ekip"))
        Dim gon = Define("TSERVISGONTIP", "GONTIPACIKLAMA", Code("Kargo"))
        Dim a = Code("P"), b = Code("P")
        Dim ida = Request(a, #6/1/2031#), idb = Request(b, #6/2/2031#)
        ' v1 is an earlier visit in state 1, and v2 a later one in state 4. v1 gets one part and
        ' v2 two; b's visit has one part of its own.
        Dim v1 = Visit(ida, #6/1/2031#, 1, ekip, 0, gon), v2 = Visit(ida, #6/3/2031#, 4, ekip, 0, gon)
        Part(v1, a & "-1")
        Part(v2, a & "-2")
        Part(v2, a & "-3")
        Part(Visit(idb, #6/2/2031#, 2), b & "-1")
        Using f As New FrmListService(False)
            f.Show()
            Dim parts = f.UserListHarPar1.GridViewListHarPar
            f.GridViewServiceList.FocusedRowHandle = RowsOf(f.GridViewServiceList, "SERCARKOD", a).Single()
            Dim codes = Function() Enumerable.Range(0, parts.DataRowCount).Select(Function(i) parts.GetRowCellValue(i, "SERHARPARKOD").ToString()).ToList()
            ' The codes are sorted here because order is checked next. a-1, from the earlier
            ' visit, comes last, and row 0 has the state-4 colour, so parts of the later visit
            ' come first.
            Assert.Equal({a & "-1", a & "-2", a & "-3"}, codes().OrderBy(Function(s) s))
            Assert.Equal(a & "-1", codes().Last())
            Dim r = RowsOf(parts, "SERHARPARKOD", a & "-1").Single()
            Assert.Equal(CStr(TestServer.Sql("SELECT EKIPACIK FROM TSERVISEKIP WHERE EKIPID=@p0", ekip)), Cell(f.UserListHarPar1.GridControl1, r, "SERAKTEKIP").Text)
            Assert.Equal(CStr(TestServer.Sql("SELECT GONTIPACIKLAMA FROM TSERVISGONTIP WHERE GONTIPID=@p0", gon)), Cell(f.UserListHarPar1.GridControl1, r, "SERAKTGONTIP").Text)
            Assert.Equal("Mehmet Demir", Cell(f.UserListHarPar1.GridControl1, r, "SERAKTILKKULKOD").Text)
            Assert.Equal(Color.LightSkyBlue, Cell(f.UserListHarPar1.GridControl1, r, "SERAKTDURUM").Back)
            Assert.Equal(Color.LightGreen, Cell(f.UserListHarPar1.GridControl1, 0, "SERAKTDURUM").Back)
            ' Focusing b must replace the parts with b's single part.
            f.GridViewServiceList.FocusedRowHandle = RowsOf(f.GridViewServiceList, "SERCARKOD", b).Single()
            Assert.Equal({b & "-1"}, codes())
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickEnterAndEditOpenTheFocusedRequest()
        Dim a = Code("O"), b = Code("O")
        Dim ida = Request(a, #7/1/2031#), idb = Request(b, #7/2/2031#)
        Using f As New FrmListService(False)
            f.Show()
            ' Focuses the row for kod, runs the given action, and expects the newest FrmService to
            ' hold that id and customer code. The Using disposes that form.
            Dim opens = Sub(kod As String, id As Integer, open As Action)
                            f.GridViewServiceList.FocusedRowHandle = RowsOf(f.GridViewServiceList, "SERCARKOD", kod).Single()
                            open()
                            Using s = Opened(Of FrmService)()
                                Assert.Equal((id.ToString(), kod), (s.txtkayitno.Text, s.txtCarKod.Text))
                            End Using
                        End Sub
            ' The same request must open by double-click, by the Enter key and by the edit button.
            opens(a, ida, AddressOf f.GridControl1.PerformDoubleClick)
            opens(b, idb, Sub() f.GridControl1.PerformKeyDown(Keys.Enter))
            opens(a, ida, AddressOf f.BarButtonItem5.PerformClick)
            Assert.Empty(Messages.Said)
        End Using
    End Sub

    <Fact>
    Public Sub NewAndServiceActionsOpenClearedForms()
        Dim a = Code("N")
        Dim ida = Request(a, #7/3/2031#)
        Visit(ida, #7/3/2031#, 2)
        Using f As New FrmListService(False)
            f.Show()
            ' BarButtonItem6 opens an empty request form. BarButtonItem7 opens a visit form for
            ' the focused request, with only the request id filled.
            f.BarButtonItem6.PerformClick()
            Using s = Opened(Of FrmService)()
                Assert.Equal("", s.txtkayitno.Text)
                Assert.Equal("", s.txtCarKod.Text)
            End Using
            f.GridViewServiceList.FocusedRowHandle = RowsOf(f.GridViewServiceList, "SERCARKOD", a).Single()
            f.BarButtonItem7.PerformClick()
            Using v = Opened(Of FrmAktServis)()
                Assert.Equal(ida.ToString(), v.txtSerID.Text)
                Assert.Equal("", v.txtAktId.Text)
                Assert.Null(v.txtdurum.EditValue)
            End Using
            Assert.Empty(Messages.Said)
        End Using
    End Sub

    <Fact>
    Public Sub AsPickerReturnsTheChosenRequest()
        Dim b = Code("S")
        Dim idb = Request(b, #7/5/2031#)
        ' SERNO is made to differ from the customer code, so the check below shows that SEREVRNO
        ' comes from SERNO.
        TestServer.Sql("UPDATE TSERVIS SET SERNO=@p1 WHERE SERID=@p0", idb, "NO-" & b)
        ' True opens the list as a picker. The handler runs once the dialog opens and chooses b
        ' with Enter, which returns OK and fills IResult.
        Using f As New FrmListService(True)
            TestServer.OnDialog(Of FrmListService)(Sub(d)
                                                       d.GridViewServiceList.FocusedRowHandle = RowsOf(d.GridViewServiceList, "SERCARKOD", b).Single()
                                                       d.GridControl1.PerformKeyDown(Keys.Enter)
                                                   End Sub)
            Assert.Equal(DialogResult.OK, f.ShowDialog())
            Dim r = f.IResult.Single()
            Assert.Equal((idb, b, "NO-" & b), (r.SERID, r.SERCARKOD, r.SEREVRNO))
        End Using
        ' In picker mode, Enter opens no request form.
        Assert.Empty(Application.OpenForms.OfType(Of FrmService)())
    End Sub

    <Fact>
    Public Sub ExportsRequestsAndParts()
        Dim a = Code("E")
        Dim id = Request(a, #7/6/2031#)
        Part(Visit(id, #7/6/2031#, 4), a & "-P")
        Using f As New FrmListService(False)
            f.Show()
            f.GridViewServiceList.FocusedRowHandle = RowsOf(f.GridViewServiceList, "SERCARKOD", a).Single()
            Assert.Contains("Unvan " & a, Exported(AddressOf f.btnSerDisaVer.PerformClick))
            Dim parts = Exported(AddressOf f.btnParDisaVer.PerformClick)
            Assert.Contains(a & "-P", parts)
            ' After Trim, the parts export splits into exactly two lines on line feeds, while the
            ' focused request has a single part.
            Assert.Equal(2, parts.Trim().Split(CChar(vbLf)).Length)
        End Using
    End Sub
End Class
