Imports System.Drawing
Imports ObredexCommon.Obredex.Editors

Public Class VisitListsTests
    ''' <summary>
    ''' xUnit builds a new instance for every test, so TestServer.Start runs before each test
    ''' touches the database or a form.
    ''' </summary>
    Public Sub New()
        TestServer.Start()
    End Sub

    Private Shared Function Name(table As String, field As String, key As String, id As Integer) As String
        Return CStr(TestServer.Sql("SELECT " & field & " FROM " & table & " WHERE " & key & "=@p0", id))
    End Function

    ''' <summary>
    ''' The insert and SCOPE_IDENTITY run in one batch, so the returned Integer is the new row's
    ''' identity. The type and title are built as "Cins " &amp; stk and "Unvan " &amp; car, and the
    ''' picker assertions below expect exactly those values.
    ''' </summary>
    Private Shared Function Serial(car As String, stk As String, seri As String) As Integer
        Return CInt(TestServer.Sql("INSERT INTO TSERVISTANSERINO (TARIH,SERINO,STKKOD,STKCINS,CARKOD,CARUNVAN) VALUES (@p0,@p1,@p2,@p3,@p4,@p5) SELECT SCOPE_IDENTITY()",
                                   #1/1/2031#, seri, stk, "Cins " & stk, car, "Unvan " & car))
    End Function

    <Fact>
    Public Sub VisitListShowsNamesColouredStatesAndRefreshes()
        Dim ekip = Define("TSERVISEKIP", "EKIPACIK", Code("Ekip"))
        Dim arac = Define("TSERVISTANARAC", "SERARACPLAKA", Code("06 AB"))
        Dim gon = Define("TSERVISGONTIP", "GONTIPACIKLAMA", Code("Kargo"))
        Dim a = Code("V")
        Dim id = Request(a, #8/1/2031#)
        ' The index equals the state, so state 0 must show LightYellow and state 5 must show Red.
        Dim colours = {Color.LightYellow, Color.LightSkyBlue, Color.Orange, Color.FloralWhite, Color.LightGreen, Color.Red}
        ' visits(state) holds the visit id created with that state, so the loop below can look
        ' each row up by state.
        Dim visits = Enumerable.Range(0, 6).Select(Function(state) Visit(id, #8/1/2031#, state, ekip, arac, gon)).ToList()
        Using f As New FrmListServiceHar(False)
            f.Show()
            For state = 0 To 5
                ' Single fails if the visit is missing or listed twice.
                Dim r = RowsOf(f.GridView2, "SERAKTID", visits(state)).Single()
                Assert.Equal(colours(state), Cell(f.GridControl2, r, "SERAKTDURUM").Back)
                Assert.Equal(Name("TSERVISEKIP", "EKIPACIK", "EKIPID", ekip), Cell(f.GridControl2, r, "SERAKTEKIP").Text)
                Assert.Equal(Name("TSERVISTANARAC", "SERARACPLAKA", "SERARACID", arac), Cell(f.GridControl2, r, "SERAKTARAC").Text)
                Assert.Equal(Name("TSERVISGONTIP", "GONTIPACIKLAMA", "GONTIPID", gon), Cell(f.GridControl2, r, "SERAKTGONTIP").Text)
            Next
            Assert.Equal("Başlandı", Cell(f.GridControl2, RowsOf(f.GridView2, "SERAKTID", visits(2)).Single(), "SERAKTDURUM").Text)
            ' This visit is inserted after the form has loaded, so it can be found only once
            ' BarButtonItem2 has reloaded the grid.
            Dim added = Visit(id, #8/2/2031#, 1)
            f.BarButtonItem2.PerformClick()
            Assert.Equal(a, f.GridView2.GetRowCellValue(RowsOf(f.GridView2, "SERAKTID", added).Single(), "SERCARKOD"))
            ' The export produced by BarButtonItem3 must contain the title belonging to account
            ' code a.
            Assert.Contains("Unvan " & a, Exported(AddressOf f.BarButtonItem3.PerformClick))
            Assert.Empty(Messages.Said)
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickOrEnterOpensTheFocusedVisit()
        Dim ida = Request(Code("H"), #8/3/2031#), idb = Request(Code("H"), #8/3/2031#)
        Visit(idb, #8/3/2031#, 1)
        Dim va = Visit(ida, #8/3/2031#, 2), vb = Visit(idb, #8/4/2031#, 4)
        Using f As New FrmListServiceHar(False)
            f.Show()
            ' Each tuple holds the request, the visit, the expected state and the user action.
            ' CType gives AddressOf a type, so both actions share Action and the array literal can
            ' infer one element type.
            For Each pair In {(ida, va, 2, CType(AddressOf f.GridControl2.PerformDoubleClick, Action)), (idb, vb, 4, Sub() f.GridControl2.PerformKeyDown(Keys.Enter))}
                ' The form opens the focused row, so the focus must be set before the action runs.
                f.GridView2.FocusedRowHandle = RowsOf(f.GridView2, "SERAKTID", pair.Item2).Single()
                pair.Item4()
                Using v = Opened(Of FrmAktServis)()
                    ' The visit form must show the request id, the visit id and the state that the
                    ' row was created with.
                    Assert.Equal((pair.Item1.ToString(), pair.Item2.ToString(), pair.Item3), (v.txtSerID.Text, v.txtAktId.Text, CInt(v.txtdurum.EditValue)))
                End Using
            Next
            Assert.Empty(Messages.Said)
        End Using
    End Sub

    <Fact>
    Public Sub FilterRowKeepsTheVisitsOfTheTypedTeam()
        Dim ekip = Code("Ekip"), id = Request(Code("F"), #8/7/2031#)
        ' The test relies on each Code call returning a different value, so the second team below
        ' has another name and its visit must be filtered out.
        Dim mine = Visit(id, #8/7/2031#, 1, Define("TSERVISEKIP", "EKIPACIK", ekip))
        Visit(id, #8/7/2031#, 1, Define("TSERVISEKIP", "EKIPACIK", Code("Ekip")))
        Using f As New FrmListServiceHar(False)
            f.Show()
            Dim all = f.GridView2.DataRowCount
            ' Searching all children must find exactly one control named SERAKTEKIP, the filter
            ' editor for the team column.
            Dim box = f.GridControl2.Controls.Find("SERAKTEKIP", True).Single()
            box.Text = ekip
            Assert.Equal({mine}, Enumerable.Range(0, f.GridView2.DataRowCount).Select(Function(i) CInt(f.GridView2.GetRowCellValue(i, "SERAKTID"))))
            ' A name that matches no team empties the grid, and clearing the text restores the
            ' count taken before filtering.
            box.Text = "yok"
            Assert.Equal(0, f.GridView2.DataRowCount)
            box.Text = ""
            Assert.Equal(all, f.GridView2.DataRowCount)
        End Using
    End Sub

    <Fact>
    Public Sub AsPickerReturnsTheVisitWithoutOpeningIt()
        Dim a = Code("K")
        Dim id = Request(a, #8/5/2031#)
        ' Setting SERNO here lets the picker result be checked for AKTEVRNO.
        TestServer.Sql("UPDATE TSERVIS SET SERNO=@p1 WHERE SERID=@p0", id, "NO-" & a)
        Visit(id, #8/5/2031#, 1)
        Dim v = Visit(id, #8/6/2031#, 2)
        Using f As New FrmListServiceHar(True)
            ' ShowDialog blocks, so the handler that focuses the visit and presses Enter must be
            ' registered first.
            TestServer.OnDialog(Of FrmListServiceHar)(Sub(d)
                                                          d.GridView2.FocusedRowHandle = RowsOf(d.GridView2, "SERAKTID", v).Single()
                                                          d.GridControl2.PerformKeyDown(Keys.Enter)
                                                      End Sub)
            Assert.Equal(DialogResult.OK, f.ShowDialog())
            Dim r = f.IResult.Single()
            Assert.Equal((v, "NO-" & a, a), (r.AKTID, r.AKTEVRNO, r.AKTCARKOD))
        End Using
        ' In picker mode, Enter only returns the row; no visit form may stay open.
        Assert.Empty(Application.OpenForms.OfType(Of FrmAktServis)())
    End Sub

    <Fact>
    Public Sub PartsListOpensOnCompletedNewestFirstAndFilters()
        Dim a = Code("T")
        Dim id = Request(a, #9/1/2031#)
        ' Dates and states are 9/1 state 4, 9/3 state 4, 9/2 state 1 and 9/4 state 2. The default
        ' view should list -new then -old, and -started should match neither filter.
        Part(Visit(id, #9/1/2031#, 4), a & "-old")
        Part(Visit(id, #9/3/2031#, 4), a & "-new")
        Part(Visit(id, #9/2/2031#, 1), a & "-plan")
        Part(Visit(id, #9/4/2031#, 2), a & "-started")
        Using f As New FrmListHarPar()
            f.Show()
            Dim v = f.UserListHarPar1.GridViewListHarPar
            ' Only codes that start with a are kept, so parts from other tests are ignored, while
            ' states and dates are read over every row.
            Dim mine = Function() Enumerable.Range(0, v.DataRowCount).Select(Function(i) v.GetRowCellValue(i, "SERHARPARKOD").ToString()).Where(Function(k) k.StartsWith(a)).ToList()
            Dim states = Function() Enumerable.Range(0, v.DataRowCount).Select(Function(i) CInt(v.GetRowCellValue(i, "SERAKTDURUM"))).Distinct().ToList()
            Assert.Equal({a & "-new", a & "-old"}, mine())
            Assert.Equal({4}, states())
            Dim dates = Enumerable.Range(0, v.DataRowCount).Select(Function(i) CDate(v.GetRowCellValue(i, "SERAKTTARIH"))).ToList()
            Assert.Equal(dates.OrderByDescending(Function(d) d), dates)
            ' "Planlanan" narrows the list to state 1, and "Tamamlanan" at the end brings back the
            ' state 4 rows.
            f.btnFiltre.EditValue = "Planlanan"
            Assert.Equal({a & "-plan"}, mine())
            Assert.Equal({1}, states())
            ' The 9/5 visit is the newest, so after the refresh it sorts ahead of -plan.
            Part(Visit(id, #9/5/2031#, 1), a & "-plan2")
            f.btnYenile.PerformClick()
            Assert.Equal({a & "-plan2", a & "-plan"}, mine())
            Assert.Contains(a & "-plan2", Exported(AddressOf f.btnDisaVer.PerformClick))
            f.btnFiltre.EditValue = "Tamamlanan"
            Assert.Equal({a & "-new", a & "-old"}, mine())
        End Using
    End Sub

    <Fact>
    Public Sub PartsListRefreshGivesBackItsConnections()
        Dim connection = ObredexCommon.Islemler.Command.Connection, plain = connection.ConnectionString
        Dim a = Code("R"), id = Request(a, #9/6/2031#)
        Using f As New FrmListHarPar()
            f.Show()
            ' With one pooled connection, a refresh that keeps its connection open stops the next one.
            connection.ConnectionString = plain & ";Max Pool Size=1;Connect Timeout=5"
            f.btnYenile.PerformClick()
            ' The restricted connection string is in force only around the refresh clicks; setup
            ' inserts run with the plain string.
            connection.ConnectionString = plain
            Part(Visit(id, #9/6/2031#, 4), a)
            connection.ConnectionString = plain & ";Max Pool Size=1;Connect Timeout=5"
            f.btnYenile.PerformClick()
            connection.ConnectionString = plain
            ' The part added between the two refreshes must be listed, which proves the second
            ' refresh reloaded data rather than timing out.
            Assert.NotEmpty(RowsOf(f.UserListHarPar1.GridViewListHarPar, "SERHARPARKOD", a))
        End Using
    End Sub

    <Fact>
    Public Sub TalepAndHareketOpenTheFocusedLinesRequestAndVisit()
        Dim a = Code("R"), b = Code("R")
        Dim ida = Request(a, #9/6/2031#), idb = Request(b, #9/6/2031#)
        Dim va = Visit(ida, #9/6/2031#, 4), vb = Visit(idb, #9/7/2031#, 4)
        Part(va, a & "-1")
        Part(vb, b & "-1")
        Using f As New FrmListHarPar()
            f.Show()
            Dim v = f.UserListHarPar1.GridViewListHarPar
            ' For each line, btnTaleb must open the request form for its request and btnHareket
            ' the visit form for its visit.
            For Each pair In {(a, ida, va), (b, idb, vb)}
                v.FocusedRowHandle = RowsOf(v, "SERHARPARKOD", pair.Item1 & "-1").Single()
                f.btnTaleb.PerformClick()
                Using s = Opened(Of FrmService)()
                    Assert.Equal((pair.Item2.ToString(), pair.Item1), (s.txtkayitno.Text, s.txtCarKod.Text))
                End Using
                f.btnHareket.PerformClick()
                Using s = Opened(Of FrmAktServis)()
                    Assert.Equal((pair.Item2.ToString(), pair.Item3.ToString()), (s.txtSerID.Text, s.txtAktId.Text))
                End Using
            Next
            Assert.Empty(Messages.Said)
        End Using
    End Sub

    <Fact>
    Public Sub SerialButtonOfTheRequestFormPicksASerial()
        Dim seri = Code("SN")
        ' A decoy serial with another code for another account must not appear when the picker
        ' filters on the typed serial.
        Serial("120.002", "POMPA-20", Code("SN"))
        Dim car = Code("CAR")
        TestServer.Sql("INSERT INTO CARKART (CARKOD, CARUNVAN, CARCALFLAG, CARYAZADRNO) VALUES (@p0, @p1, 1, 1)", car, "Unvan " & car)
        Serial(car, "KMP-100", seri)
        Using s As New FrmService()
            s.Yeni()
            s.Show()
            s.txtSeriNo.Text = seri
            ' The -1 start value makes the assertion fail visibly if the dialog handler never
            ' runs.
            Dim listed = -1
            TestServer.OnDialog(Of FrmListSeri)(Sub(d)
                                                    listed = d.GridView1.DataRowCount
                                                    d.GridView1.FocusedRowHandle = 0
                                                    d.GridControl1.PerformDoubleClick()
                                                End Sub)
            ' Clicking editor button 0 opens the serial picker, whose handler double-clicks the
            ' first row.
            s.txtSeriNo.PerformClick(0)
            Assert.Equal(1, listed)
            ' The request form takes the serial, stock code, stock type and account from the
            ' picked row.
            Assert.Equal({seri, "KMP-100", "Cins KMP-100", car}, {s.txtSeriNo.Text, s.txtstkkod.Text, s.txtstkcins.Text, s.txtCarKod.Text})
        End Using
    End Sub

    <Fact>
    Public Sub SerialListMatchesWhatItIsGivenAndReturnsTheRow()
        Dim carA = Code("C"), carB = Code("C"), stk1 = Code("S"), stk2 = Code("S")
        ' Data layout: carA has stk1/s1 and stk2/s2, and carB has stk1/s3.
        Dim s1 = Code("N"), s2 = Code("N"), s3 = Code("N")
        Serial(carA, stk1, s1)
        Serial(carA, stk2, s2)
        Serial(carB, stk1, s3)
        ' An empty argument leaves that field unfiltered, as the all-empty case listing all three
        ' shows; results are limited to this test's serials and sorted.
        Dim listed = Function(car As String, stk As String, seri As String)
                         Using f As New FrmListSeri(car, stk, seri)
                             Return Enumerable.Range(0, f.GridView1.DataRowCount).Select(Function(i) f.GridView1.GetRowCellValue(i, "SERINO").ToString()).
                                 Where(Function(n) {s1, s2, s3}.Contains(n)).OrderBy(Function(n) n).ToArray()
                         End Using
                     End Function
        Assert.Equal({s1, s2}, listed(carA, "", ""))
        Assert.Equal({s1, s3}, listed("", stk1, ""))
        Assert.Equal({s1}, listed(carA, stk1, ""))
        Assert.Equal({s2}, listed("", "", s2))
        Assert.Equal({s1, s2, s3}, listed("", "", ""))
        ' s3 belongs to carB, so combining carA with s3 matches no row.
        Using f As New FrmListSeri(carA, "", s3)
            Assert.Equal(0, f.GridView1.DataRowCount)
        End Using
        Using f As New FrmListSeri(carB, "", "")
            ' Enter is pressed without setting focus, and carB has only one serial, so the single
            ' row comes back.
            TestServer.OnDialog(Of FrmListSeri)(Sub(d) d.GridControl1.PerformKeyDown(Keys.Enter))
            Assert.Equal(DialogResult.OK, f.ShowDialog())
            Dim r = f.IResult.Single()
            Assert.Equal({s3, stk1, "Cins " & stk1, carB, "Unvan " & carB}, {r.SERINO, r.URUNKODU, r.URUNCINSI, r.CARIKODU, r.CARIUNVAN})
        End Using
        Assert.Empty(Messages.Said)
    End Sub
End Class
