Imports System.IO
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums

''' <summary>The service visit form (FrmAktServis).</summary>
Public Class VisitFormTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test: the message
    ''' answer goes back to OK and the said list is emptied, while the server itself starts only on
    ''' the first call.
    ''' </summary>
    Public Sub New()
        TestServer.Start()
    End Sub

    ''' <summary>A request of the sample customer and product, with one fault line.</summary>
    Private Shared Function Istek() As Integer
        ' The request number is "ZV" plus eight random hex characters, so requests made by
        ' different tests never clash in the shared database; the trailing SELECT SCOPE_IDENTITY()
        ' is what ExecuteScalar returns, a decimal that CInt turns into the new SERID.
        Dim id = CInt(TestServer.Sql("INSERT INTO TSERVIS (SERNO,SERDURUM,SERTAR,SERCARKOD,SERCARUNVAN,SERBILDIREN,SERSTKKOD,SERSTKCINSI,SERSTKSERINO,SERGARANTIFLAG,SERFLAG,SERTEMSILCI,SERONCELIK,SERTALEP,SERBASTAR,SERBITTAR,SERBASTIME,SERBITTIME,SERKATEGORI,SERILKTAR,SERSONTAR)
VALUES (@p0,0,'20240501','120.001',N'Anadolu Makina Ltd. Şti.',N'Hasan Çelik','KMP-100',N'Kompresör 100 L','KMP2024001',1,0,'ADMIN','Normal',N'Çalışmıyor','','','','',0,'20240501','20240501')
SELECT SCOPE_IDENTITY()", "ZV" & Guid.NewGuid().ToString("N").Substring(0, 8)))
        ' This single fault line, code BASINC, is what the open test later reads back from the
        ' faults grid.
        TestServer.Sql("INSERT INTO TSERVISARIZA (SERFISID,ARIZAKOD,ARIZAACIK) VALUES (@p0,'BASINC',N'Basınç düşüyor')", id)
        Return id
    End Function

    ''' <summary>A visit of the request in the given state, with a part line per code.</summary>
    Private Shared Function Ziyaret(serId As Integer, durum As Integer, ParamArray kodlar() As String) As Integer
        ' The minute of the visit time is 10 plus the state, e.g. state 2 gives minute 12, so
        ' visits in different states get different times; each visit gets 120 in SERAKTARACKM,
        ' which the double-click test reads back as the exit km.
        Dim id = CInt(TestServer.Sql("INSERT INTO TSERVISAKT (SERAKTSERID,SERAKTTARIH,SERAKTDURUM,SERAKTGONTIP,SERAKTEKIP,SERAKTARAC,SERAKTARACKM,SERAKTBASTAR,SERAKTBASSAAT,SERAKTSERSAAT,SERAKTMAKSAAT,SERAKTACIKLAMA)
VALUES (@p0,@p1,@p2,0,0,0,120,'20240502','10:30','2',3,N'ziyaret') SELECT SCOPE_IDENTITY()", serId, "20240502 10:" & (10 + durum), durum))
        For Each k In kodlar
            ' Each part line repeats its code as its name (@p1 twice), with quantity 2, price 10
            ' and total 20, so these lines serve to count or identify codes, not to check prices.
            TestServer.Sql("INSERT INTO TSERVISHARPAR (SERHARPARFISID,SERHARPARKOD,SERHARPARCINS,SERHARPARBIRIM,SERHARPARMIKTAR,SERHARPARFIYAT,SERHARPARTUTAR,SERHARPARDOVKOD,SERHARPARDOVKUR,SERHARPARKODTIP) VALUES (@p0,@p1,@p1,'ADET',2,10,20,'TL',0,1)", id, k)
        Next
        Return id
    End Function

    ''' <summary>Opens the form as the request form and the lists do: a new visit, or visit aktId.</summary>
    Private Shared Function Ac(serId As Integer, Optional aktId As Integer = 0) As FrmAktServis
        Dim f As New FrmAktServis(serId)
        ' A zero aktId means no visit, so the default opens a blank visit.
        If aktId = 0 Then f.Yeni() Else f.Eski(aktId)
        f.Show()
        ' Pumps queued window messages so anything posted while the form was shown has run before
        ' the test reads it.
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Only for queries whose first cell is a number; a NULL or an empty result would make CInt
    ''' fail.
    ''' </summary>
    Private Shared Function Sayi(sql As String, ParamArray p() As Object) As Integer
        Return CInt(TestServer.Sql(sql, p))
    End Function

    ''' <summary>Types a code (and a quantity) into row h as the user does, with the row focused.</summary>
    Private Shared Sub Yaz(f As FrmAktServis, h As Integer, kod As String, Optional miktar As Decimal = 0, Optional tip As Integer = 1)
        ' The row is focused first because the writes below go to the focused row; the type goes
        ' in before the code so the code is resolved as that kind of line, and a miktar of 0
        ' leaves the quantity cell untouched.
        f.GridView1.FocusedRowHandle = h
        f.GridView1.SetFocusedRowCellValue("SERHARPARKODTIP", tip)
        f.GridView1.SetFocusedRowCellValue("SERHARPARKOD", kod)
        If miktar <> 0 Then f.GridView1.SetFocusedRowCellValue("SERHARPARMIKTAR", miktar)
    End Sub

    Private Shared Function Hucre(f As FrmAktServis, h As Integer, alan As String) As String
        ' An empty data cell comes back as DBNull, whose text is "", which the row button tests
        ' compare against.
        Return f.GridView1.GetRowCellValue(h, alan).ToString
    End Function

    ''' <summary>
    ''' Must be called before the click that opens the modal picker, since that click does not
    ''' return until the picker closes; the picker is filtered by ara, and its first row is focused
    ''' and picked.
    ''' </summary>
    Private Shared Sub Sec(Of T As ObredexForms.FrmListBase)(ara As String)
        TestServer.OnDialog(Of T)(Sub(d)
                                      d.txtAra.Text = ara
                                      d.GridView1.FocusedRowHandle = 0
                                      d.btnSec.PerformClick()
                                  End Sub)
    End Sub

    ''' <summary>
    ''' A request with two visits, plus a team row inserted just before opening, so the lookups must
    ''' be read when the form opens.
    ''' </summary>
    <Fact>
    Public Sub OpenForARequestShowsItsHeaderFaultsLookupsAndEarlierVisits()
        Dim serId = Istek()
        Ziyaret(serId, ServiceStates.PlanlamayaAlindi, "FLT-01")
        Ziyaret(serId, ServiceStates.Tamamlandi)
        TestServer.Sql("INSERT INTO TSERVISEKIP (EKIPACIK) VALUES (N'Ekip Z')")
        ' Opened with no visit id, yet the header, faults, lookups and earlier visits of the
        ' request must already be loaded.
        Using f = Ac(serId)
            Assert.Equal("Anadolu Makina Ltd. Şti.", f.txtcarunvan.Text)
            Assert.Equal("120.001", f.txtcarkod.Text)
            Assert.Equal("Hasan Çelik", f.txtyetkili.Text)
            Assert.Equal("Kompresör 100 L", f.txtstok.Text)
            Assert.Equal("KMP2024001", f.txtseri.Text)
            Assert.StartsWith("ZV", f.txtservisno.Text)
            Assert.True(f.chkGaranti.IsOn)
            ' The fault line inserted by Istek.
            Assert.Equal("BASINC", DirectCast(f.GridControl3.DataSource, DataTable).Rows(0)("ARIZAKOD"))
            Dim durumlar = DirectCast(f.txtdurum.Properties.DataSource, DataTable).Select().Select(Function(r) CInt(r("ID"))).ToList()
            ' The status list must not offer 0, while the completed state must be there.
            Assert.DoesNotContain(0, durumlar)
            Assert.Contains(CInt(ServiceStates.Tamamlandi), durumlar)
            Assert.Contains("Ekip Z", DirectCast(f.txtekip.Properties.DataSource, DataTable).Select().Select(Function(r) r("EKIPACIK").ToString))
            Assert.NotNull(f.txtarac.Properties.DataSource)
            Assert.NotNull(f.txtGonderiTipi.Properties.DataSource)
            Assert.Contains("ADET", f.secBirim.Items.Cast(Of Object).Select(Function(i) i.ToString))
            Dim ziyaretler = DirectCast(f.GridControl2.DataSource, DataTable)
            Assert.Equal(2, ziyaretler.Rows.Count)
            ' Every earlier visit tile carries an image in its RESIM column, whatever its state.
            Assert.All(ziyaretler.Select(), Sub(r) Assert.IsAssignableFrom(Of Drawing.Image)(r("RESIM")))
            Assert.Empty(Messages.Said)
        End Using
    End Sub

    <Fact>
    Public Sub StatusRulesEnableAndRenameAsEachStateSays()
        ' Each EditValue change below runs the form's status logic at once, so no DoEvents is
        ' needed between setting and asserting.
        Using f = Ac(Istek())
            ' No status: everything stays locked and Taşı is hidden.
            Assert.False(f.txtekip.Enabled Or f.txtarac.Enabled Or f.txtcikiskm.Enabled Or f.txtbastar.Enabled Or
                         f.txtbassaat.Enabled Or f.GroupControl1.Enabled Or f.txtServisSaati.Enabled Or f.txtMakinaSaati.Enabled)
            Assert.False(f.btnTasi.Visible)

            f.txtdurum.EditValue = CInt(ServiceStates.Baslandi)
            Assert.True(f.txtekip.Enabled And f.txtarac.Enabled And f.txtcikiskm.Enabled And f.txtbastar.Enabled)
            Assert.False(f.GroupControl1.Enabled Or f.txtServisSaati.Enabled)
            ' These three labels switch to completion wording below, so one set of fields serves
            ' both start and completion.
            Assert.Equal({"Araç Çıkış KM", "Başlama Saati", "Başlama Tarihi"}, {f.lblAracKm.Text, f.lblbasSaat.Text, f.lblBasTar.Text})

            f.txtdurum.EditValue = CInt(ServiceStates.Tamamlandi)
            Assert.True(f.GroupControl1.Enabled And f.txtServisSaati.Enabled And f.txtMakinaSaati.Enabled And f.btnTasi.Visible)
            Assert.Equal({"Araç Giriş KM", "Tamamlanma Saati", "Tamamlanma Tarihi"}, {f.lblAracKm.Text, f.lblbasSaat.Text, f.lblBasTar.Text})

            f.txtdurum.EditValue = CInt(ServiceStates.PlanlamayaAlindi)
            Assert.True(f.GroupControl1.Enabled And f.txtekip.Enabled And f.btnDepoFis.Enabled)
            Assert.False(f.txtcikiskm.Enabled Or f.btnTasi.Visible Or f.txtMakinaSaati.Enabled)
            Assert.Equal({"Planlama Saati", "Planlama Tarihi"}, {f.lblbasSaat.Text, f.lblBasTar.Text})

            ' These two states lock the same fields and leave only the description open.
            For Each durum In {ServiceStates.Arizali, ServiceStates.MailGonderildi}
                f.txtdurum.EditValue = CInt(durum)
                Assert.False(f.txtekip.Enabled Or f.txtarac.Enabled Or f.txtbastar.Enabled Or f.GroupControl1.Enabled)
                Assert.True(f.txtaciklama.Enabled)
            Next

            ' Clearing the status returns the form to the locked layout of a new visit.
            f.txtdurum.EditValue = Nothing
            Assert.False(f.txtekip.Enabled Or f.GroupControl1.Enabled Or f.txtbastar.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub PartsGridFillsStockAndServiceLinesAndTotals()
        Using f = Ac(Istek())
            ' The completed state is set first in each parts test, as it is the state shown above
            ' to enable GroupControl1.
            f.txtdurum.EditValue = CInt(ServiceStates.Tamamlandi)
            Yaz(f, 0, "KYS-5", 4)
            Assert.Equal({"V Kayışı 5 mm", "MT", "TL"}, {Hucre(f, 0, "SERHARPARCINS"), Hucre(f, 0, "SERHARPARBIRIM"), Hucre(f, 0, "SERHARPARDOVKOD")})
            Assert.Equal(35.75D, CDec(Hucre(f, 0, "SERHARPARFIYAT")))
            ' 4 MT at 35.75 gives the total of 143.
            Assert.Equal(143D, CDec(Hucre(f, 0, "SERHARPARTUTAR")))

            ' A service line: quantity 2 gives a total of 200, in EURO.
            Yaz(f, 1, "SRV-BKM", 2, Eta.KodTipi.Hizmet)
            Assert.Equal({"Periyodik Bakım", "EURO"}, {Hucre(f, 1, "SERHARPARCINS"), Hucre(f, 1, "SERHARPARDOVKOD")})
            Assert.Equal(200D, CDec(Hucre(f, 1, "SERHARPARTUTAR")))

            ' An unknown service code opens the service picker, and the picked one fills the row.
            Sec(Of ObredexForms.FrmListHizmet)("SRV-YOL")
            ' The unknown code opens FrmListHizmet, answered by the Sec call above; the picked
            ' code, name, unit and price then replace the typed text.
            Yaz(f, 2, "YOKBOYLE", 0, Eta.KodTipi.Hizmet)
            Assert.Equal({"SRV-YOL", "Yol Ücreti", "ADET"}, {Hucre(f, 2, "SERHARPARKOD"), Hucre(f, 2, "SERHARPARCINS"), Hucre(f, 2, "SERHARPARBIRIM")})
            Assert.Equal(500D, CDec(Hucre(f, 2, "SERHARPARFIYAT")))
            Assert.Empty(Messages.Said)
        End Using
    End Sub

    <Fact>
    Public Sub CodeAndCurrencyPickersFillTheFocusedRow()
        Using f = Ac(Istek())
            f.txtdurum.EditValue = CInt(ServiceStates.Tamamlandi)
            f.GridView1.FocusedRowHandle = 0
            ' The row's code type decides which picker the code cell button opens: the stock list
            ' here, the service list for row 1 below.
            f.GridView1.SetFocusedRowCellValue("SERHARPARKODTIP", Eta.KodTipi.Stok)
            Sec(Of ObredexStokForms.FrmListStk)("POMPA-20")
            f.GridView1.PerformCellButtonClick(0, f.GridColumn2)
            Assert.Equal({"POMPA-20", "Hidrofor Pompası 20 m", "USD"}, {Hucre(f, 0, "SERHARPARKOD"), Hucre(f, 0, "SERHARPARCINS"), Hucre(f, 0, "SERHARPARDOVKOD")})

            ' Row 1 is set by handle without focusing it, and its button click must still fill row
            ' 1, not the focused row 0.
            f.GridView1.SetRowCellValue(1, "SERHARPARKODTIP", Eta.KodTipi.Hizmet)
            Sec(Of ObredexForms.FrmListHizmet)("SRV-ISC")
            f.GridView1.PerformCellButtonClick(1, f.GridColumn2)
            Assert.Equal({"SRV-ISC", "Servis İşçiliği"}, {Hucre(f, 1, "SERHARPARKOD"), Hucre(f, 1, "SERHARPARCINS")})

            ' Each currency is picked in turn on the same row, so every pick must overwrite the
            ' previous code and rate; TL ends with a rate of 0.
            For Each d In {("EURO", 35.5D), ("USD", 32.25D), ("TL", 0D)}
                Sec(Of ObredexForms.FrmListDovizKod)(d.Item1)
                f.GridView1.PerformCellButtonClick(0, f.GridColumn9)
                Assert.Equal(d.Item1, Hucre(f, 0, "SERHARPARDOVKOD"))
                Assert.Equal(d.Item2, CDec(Hucre(f, 0, "SERHARPARDOVKUR")))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub RowButtonsInsertCopyMoveAndDeleteLines()
        Using f = Ac(Istek())
            f.txtdurum.EditValue = CInt(ServiceStates.Tamamlandi)
            ' Trace: FLT-01, YAG-1; inserting at focused row 1 gives FLT-01, blank, YAG-1; up
            ' moves YAG-1 to row 1; down moves it back; copy appends FLT-01 at the end; deleting
            ' row 1 removes the blank.
            Yaz(f, 0, "FLT-01", 1)
            Yaz(f, 1, "YAG-1", 2)
            f.GridView1.FocusedRowHandle = 1
            f.btnSatirEkle.PerformClick()
            Assert.Equal({"FLT-01", "", "YAG-1"}, {Hucre(f, 0, "SERHARPARKOD"), Hucre(f, 1, "SERHARPARKOD"), Hucre(f, 2, "SERHARPARKOD")})
            f.GridView1.FocusedRowHandle = 2
            f.btnYukari.PerformClick()
            Assert.Equal({"YAG-1", ""}, {Hucre(f, 1, "SERHARPARKOD"), Hucre(f, 2, "SERHARPARKOD")})
            f.btnAsagi.PerformClick()
            Assert.Equal({"", "YAG-1"}, {Hucre(f, 1, "SERHARPARKOD"), Hucre(f, 2, "SERHARPARKOD")})
            f.GridView1.FocusedRowHandle = 0
            f.btnCopy.PerformClick()
            ' The copied line lands at the last data row, whose handle is DataRowCount - 1.
            Dim son = f.GridView1.DataRowCount - 1
            ' One FLT-01 gives 150.00, formatted with the invariant culture so the decimal
            ' separator does not depend on the machine.
            Assert.Equal({"FLT-01", "150.00"}, {Hucre(f, son, "SERHARPARKOD"), CDec(Hucre(f, son, "SERHARPARTUTAR")).ToString("0.00", Globalization.CultureInfo.InvariantCulture)})
            f.GridView1.FocusedRowHandle = 1
            f.btnSatirSil.PerformClick()
            Assert.Equal({"FLT-01", "YAG-1"}, {Hucre(f, 0, "SERHARPARKOD"), Hucre(f, 1, "SERHARPARKOD")})
            Assert.Empty(Messages.Said)
        End Using
    End Sub

    <Fact>
    Public Sub PasteImportExportAndStockDetailWorkOnTheGrid()
        ' A unique temporary CSV file shared by the export and import steps, deleted at the end.
        Dim csv = Path.Combine(Path.GetTempPath(), "zv-parca-" & Guid.NewGuid().ToString("N") & ".csv")
        Using f = Ac(Istek())
            f.txtdurum.EditValue = CInt(ServiceStates.Tamamlandi)
            ' A tab separates code and quantity and a line break separates rows; the second row
            ' has no quantity, so its quantity stays 0.
            Clipboard.SetText("FLT-01" & vbTab & "3" & vbCrLf & "KMP-100" & vbCrLf)
            f.GridView1.FocusedRowHandle = 0
            f.btnYapistir.PerformClick()
            Assert.Equal({"Hava Filtresi", "3", "Kompresör 100 L", "0"}, {Hucre(f, 0, "SERHARPARCINS"), CDec(Hucre(f, 0, "SERHARPARMIKTAR")).ToString("0"), Hucre(f, 1, "SERHARPARCINS"), CDec(Hucre(f, 1, "SERHARPARMIKTAR")).ToString("0")})
            ' 3 × 150 = 450, the same unit price as the single FLT-01 line elsewhere.
            Assert.Equal(450D, CDec(Hucre(f, 0, "SERHARPARTUTAR")))

            ' Queued before the export click, since FrmExport is answered as a modal dialog.
            TestServer.OnDialog(Of ObredexForms.FrmExport)(Sub(d)
                                                               d.txtDosya.Text = csv
                                                               d.btnTamam.PerformClick()
                                                           End Sub)
            f.btnDisaVer.PerformClick()
            Assert.Contains(File.ReadAllLines(csv), Function(l) l.Contains("KMP-100") AndAlso l.Contains("Kompresör 100 L"))

            ' The import file uses a semicolon between code and quantity; the import window is
            ' taken with Acik after the click returns, so it is driven directly rather than
            ' through OnDialog.
            File.WriteAllLines(csv, {"YAG-1;2", "KYS-5"})
            f.btnDisardanAl.PerformClick()
            Dim imp = Acik(Of ObredexForms.FrmImports)()
            imp.txtDosya.Text = csv
            imp.btnTamam.PerformClick()
            Dim n = f.GridView1.DataRowCount
            ' Imported lines are added as the last two data rows: YAG-1 with quantity 2 totals
            ' 440, and KYS-5 gets its MT unit from the stock.
            Assert.Equal({"YAG-1", "Kompresör Yağı", "440", "KYS-5", "MT"}, {Hucre(f, n - 2, "SERHARPARKOD"), Hucre(f, n - 2, "SERHARPARCINS"), CDec(Hucre(f, n - 2, "SERHARPARTUTAR")).ToString("0"), Hucre(f, n - 1, "SERHARPARKOD"), Hucre(f, n - 1, "SERHARPARBIRIM")})

            f.btnOtomatikGenislik.PerformClick()
            f.btnSutunSecimi.PerformClick()
            ' The column chooser is the last open form, found by its single CheckedListBox;
            ' checking or unchecking an item shows or hides the grid column straight away.
            Using secim = Application.OpenForms.Cast(Of Form)().Last()
                Dim kutu = secim.Controls.OfType(Of CheckedListBox)().Single()
                kutu.SetItemChecked(kutu.Items.IndexOf("Döviz Kuru"), False)
                Assert.False(f.GridColumn11.Visible)
                kutu.SetItemChecked(kutu.Items.IndexOf("Döviz Kuru"), True)
                Assert.True(f.GridColumn11.Visible)
            End Using
            f.GridView1.FocusedRowHandle = 1
            f.btnDetay.PerformClick()
            Using d = Acik(Of ObredexStokForms.FrmDetayStk)()
                Assert.Contains("KMP-100", d.lblBilgi.Text)
            End Using
            Assert.Empty(Messages.Said)
            ' Row 5 is expected to hold no code, so the detail button refuses with a message
            ' instead of opening a window.
            f.GridView1.FocusedRowHandle = 5
            f.btnDetay.PerformClick()
            Assert.Equal({"Lütfen Önce Ürün Seçimi Yapınız ..."}, Messages.Said)

            ' A paste onto a filled row puts the lines there and keeps that row below them.
            Clipboard.SetText("YAG-1" & vbCrLf)
            f.GridView1.FocusedRowHandle = 1
            f.btnYapistir.PerformClick()
            Assert.Equal({"YAG-1", "KMP-100"}, {Hucre(f, 1, "SERHARPARKOD"), Hucre(f, 2, "SERHARPARKOD")})
        End Using
        File.Delete(csv)
    End Sub

    <Fact>
    Public Sub SaveInsertsThenUpdatesTheVisitWithItsParts()
        Dim serId = Istek()
        Using f = Ac(serId)
            f.txtdurum.EditValue = CInt(ServiceStates.Tamamlandi)
            f.txtaciklama.Text = "ilk"
            ' Index 0 picks the first shipping type, which must then be stored in SERAKTGONTIP.
            f.txtGonderiTipi.ItemIndex = 0
            Yaz(f, 0, "FLT-01", 2)
            Yaz(f, 1, "SRV-ISC", 1, Eta.KodTipi.Hizmet)
            f.BarButtonItem1.PerformClick()
            ' The request has only this visit, so the scalar is its new SERAKTID.
            Dim aktId = Sayi("SELECT SERAKTID FROM TSERVISAKT WHERE SERAKTSERID=@p0", serId)
            Assert.Equal(aktId.ToString, f.txtRefNo.Text)
            Assert.Equal(f.txtGonderiTipi.EditValue, TestServer.Sql("SELECT SERAKTGONTIP FROM TSERVISAKT WHERE SERAKTID=@p0", aktId))
            ' The earlier visits grid is refreshed after the save and now shows the new visit.
            Assert.Equal(1, DirectCast(f.GridControl2.DataSource, DataTable).Rows.Count)
            Assert.Equal(2, Sayi("SELECT COUNT(*) FROM TSERVISHARPAR WHERE SERHARPARFISID=@p0", aktId))
            ' 2 × 150 = 300 is stored for the FLT-01 line.
            Assert.Equal(300D, CDec(TestServer.Sql("SELECT SERHARPARTUTAR FROM TSERVISHARPAR WHERE SERHARPARFISID=@p0 AND SERHARPARKOD='FLT-01'", aktId)))
            Assert.Equal("Kayıt Edildi ...", Messages.Said.Last)
            Assert.Equal("FLT-01", Hucre(f, 0, "SERHARPARKOD"))

            ' Saving again updates the same visit and writes the grid back in full.
            f.txtaciklama.Text = "ikinci"
            f.GridView1.FocusedRowHandle = 0
            ' Deleting FLT-01 before the second save checks that the save rewrites the lines: only
            ' SRV-ISC may remain, not three lines.
            f.btnSatirSil.PerformClick()
            f.BarButtonItem1.PerformClick()
            Assert.Equal(1, Sayi("SELECT COUNT(*) FROM TSERVISAKT WHERE SERAKTSERID=@p0", serId))
            Assert.Equal("ikinci", TestServer.Sql("SELECT SERAKTACIKLAMA FROM TSERVISAKT WHERE SERAKTID=@p0", aktId))
            Assert.Equal("SRV-ISC", TestServer.Sql("SELECT SERHARPARKOD FROM TSERVISHARPAR WHERE SERHARPARFISID=@p0", aktId))
            Assert.Equal(1, Sayi("SELECT COUNT(*) FROM TSERVISHARPAR WHERE SERHARPARFISID=@p0", aktId))

            ' Kaydet ve Yeni saves a second visit and clears the form.
            f.BarButtonItem3.PerformClick()
            ' After New clears the form a status must be chosen again before Kaydet ve Yeni can
            ' save.
            f.txtdurum.EditValue = CInt(ServiceStates.Baslandi)
            f.btn_KaydetYeni.PerformClick()
            Assert.Equal(2, Sayi("SELECT COUNT(*) FROM TSERVISAKT WHERE SERAKTSERID=@p0", serId))
            Assert.Null(f.txtdurum.EditValue)
            Assert.Equal("", f.txtaciklama.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SaveLeavesThePartsAloneInStatesThatLockTheParts()
        Dim serId = Istek()
        ' The visit starts in the planned state with two lines and is saved in the started state;
        ' its two lines must still be there afterwards.
        Dim aktId = Ziyaret(serId, ServiceStates.PlanlamayaAlindi, "FLT-01", "YAG-1")
        Using f = Ac(serId, aktId)
            f.txtdurum.EditValue = CInt(ServiceStates.Baslandi)
            f.BarButtonItem1.PerformClick()
            Assert.Equal(CInt(ServiceStates.Baslandi), Sayi("SELECT SERAKTDURUM FROM TSERVISAKT WHERE SERAKTID=@p0", aktId))
            Assert.Equal(2, Sayi("SELECT COUNT(*) FROM TSERVISHARPAR WHERE SERHARPARFISID=@p0", aktId))
        End Using
    End Sub

    <Fact>
    Public Sub SaveRefusesNoStatusUnknownStockAndPricedLinesWithNoCode()
        Dim serId = Istek()
        ' Counts every part line in the table, so a line written by any refused save would show in
        ' the final count.
        Dim satirlar = Sayi("SELECT COUNT(*) FROM TSERVISHARPAR")
        Using f = Ac(serId)
            ' Saving with no status chosen stops at the first check.
            f.BarButtonItem1.PerformClick()
            Assert.Equal({"Lütfen Durum Seçiniz ..."}, Messages.Said)

            f.txtdurum.EditValue = CInt(ServiceStates.Tamamlandi)
            Yaz(f, 0, "FLT-01", 1)
            ' YOK-STK is a stock code absent from the sample data; the save stops on it and
            ' focuses its row.
            Yaz(f, 1, "YOK-STK", 1)
            f.BarButtonItem1.PerformClick()
            Assert.Equal("Ürün Tabloda Bulunamadı ...", Messages.Said.Last)
            Assert.Equal(1, f.GridView1.FocusedRowHandle)

            ' Emptying the code but keeping a price of 5 makes a priced line with no code, the
            ' third refusal.
            f.GridView1.SetRowCellValue(1, "SERHARPARKOD", "")
            f.GridView1.SetRowCellValue(1, "SERHARPARFIYAT", 5D)
            f.BarButtonItem1.PerformClick()
            Assert.Equal("Lütfen Ürün Seçimi Yapınız ...", Messages.Said.Last)
            Assert.Equal("", f.txtRefNo.Text)
        End Using
        ' Nothing of the refused saves is kept: not the visit, not the lines before the bad one.
        Assert.Equal(0, Sayi("SELECT COUNT(*) FROM TSERVISAKT WHERE SERAKTSERID=@p0", serId))
        Assert.Equal(satirlar, Sayi("SELECT COUNT(*) FROM TSERVISHARPAR"))
    End Sub

    <Fact>
    Public Sub RequestAndVisitWithEmptyColumnsOpenWithEmptyFields()
        Dim serId = Istek()
        ' The NULL warranty flag, and a visit insert naming only four columns, leave NULLs that
        ' both forms must show as off or empty.
        TestServer.Sql("UPDATE TSERVIS SET SERGARANTIFLAG=NULL WHERE SERID=@p0", serId)
        Dim aktId = Sayi("INSERT INTO TSERVISAKT (SERAKTSERID,SERAKTTARIH,SERAKTDURUM,SERAKTACIKLAMA) VALUES (@p0,'20240502 10:00',2,N'boş') SELECT SCOPE_IDENTITY()", serId)
        Using f = Ac(serId, aktId)
            Assert.False(f.chkGaranti.IsOn)
            ' Compared as one tuple so both fields show in the failure text.
            Assert.Equal((aktId.ToString, "boş"), (f.txtRefNo.Text, f.txtaciklama.Text))
            Assert.Null(f.txtGonderiTipi.EditValue)
            Assert.Null(f.txtbastar.EditValue)
        End Using
        ' The request form opens the same request with the NULL flag.
        Using s As New FrmService
            s.Eski(serId)
            Assert.False(s.chkGaranti.IsOn)
            Assert.Equal("KMP-100", s.txtstkkod.Text)
        End Using
        ' Checked after both forms, so neither may have said anything.
        Assert.Empty(Messages.Said)
    End Sub

    <Fact>
    Public Sub EarlierVisitsLoadOnDoubleClickAndNewDeleteCloseWork()
        Dim serId = Istek()
        Dim plan = Ziyaret(serId, ServiceStates.PlanlamayaAlindi, "FLT-01", "YAG-1")
        Dim bitti = Ziyaret(serId, ServiceStates.Tamamlandi, "KMP-100")
        ' Not in a Using block, since the test closes it with BarButtonItem4 at the end and checks
        ' that it is disposed.
        Dim f = Ac(serId)
        Dim tiles = DirectCast(f.GridControl2.DataSource, DataTable)
        ' The tile row handle is taken as the index of the planned visit in the grid's DataTable.
        f.TileView1.FocusedRowHandle = tiles.Select().ToList().FindIndex(Function(r) CInt(r("SERAKTID")) = plan)
        f.GridControl2.PerformDoubleClick()
        Assert.Equal(plan.ToString, f.txtRefNo.Text)
        Assert.Equal(CInt(ServiceStates.PlanlamayaAlindi), CInt(f.txtdurum.EditValue))
        Assert.Equal({"FLT-01", "YAG-1"}, {Hucre(f, 0, "SERHARPARKOD"), Hucre(f, 1, "SERHARPARKOD")})
        ' 120 is the SERAKTARACKM value that Ziyaret writes.
        Assert.Equal(120, CInt(f.txtcikiskm.EditValue))

        ' New asks after an edit of the description alone; Cancel keeps the edit.
        f.txtaciklama.Text = "değişti"
        ' Only the description changed, yet New must still ask; Cancel leaves the loaded visit and
        ' the edit in place.
        Messages.Answer = Function(t) DialogResult.Cancel
        f.BarButtonItem3.PerformClick()
        Assert.Equal({"Kaydedilmemiş Değişiklikler Var, Yeni Kayıt Açılsın mı ?"}, Messages.Said)
        Assert.Equal((plan.ToString, "değişti"), (f.txtRefNo.Text, f.txtaciklama.Text))
        Messages.Answer = Function(t) DialogResult.OK
        ' With OK the same click clears the form to a new visit.
        f.BarButtonItem3.PerformClick()
        Assert.Equal("", f.txtRefNo.Text)
        Assert.Null(f.txtdurum.EditValue)

        ' Delete asks, then removes the visit with its parts.
        f.Eski(bitti)
        ' Emptied so only the delete messages are compared.
        Messages.Said.Clear()
        f.btnSil.PerformClick()
        Assert.Equal({"Kayıt Silinsin mi ?", "Kayıt Silindi ..."}, Messages.Said)
        Assert.Equal(0, Sayi("SELECT COUNT(*) FROM TSERVISAKT WHERE SERAKTID=@p0", bitti))
        Assert.Equal(0, Sayi("SELECT COUNT(*) FROM TSERVISHARPAR WHERE SERHARPARFISID=@p0", bitti))
        ' Only the planned visit remains in the earlier visits grid.
        Assert.Equal(1, DirectCast(f.GridControl2.DataSource, DataTable).Rows.Count)

        f.BarButtonItem4.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub TasiLoadsThePartsOfThePlannedVisits()
        Dim serId = Istek()
        ' Two planned visits and one started visit; only the planned ones' lines may be loaded.
        Ziyaret(serId, ServiceStates.PlanlamayaAlindi, "FLT-01")
        Ziyaret(serId, ServiceStates.PlanlamayaAlindi, "YAG-1")
        Ziyaret(serId, ServiceStates.Baslandi, "KMP-100")
        Using f = Ac(serId)
            f.txtdurum.EditValue = CInt(ServiceStates.Tamamlandi)
            f.btnTasi.PerformClick()
            ' Empty rows are dropped and codes sorted, since only which codes arrive is checked,
            ' not their order.
            Dim kodlar = Enumerable.Range(0, f.GridView1.DataRowCount).Select(Function(h) Hucre(f, h, "SERHARPARKOD")).Where(Function(k) k <> "").ToList()
            Assert.Equal({"FLT-01", "YAG-1"}, kodlar.OrderBy(Function(k) k))
        End Using
    End Sub

    <Fact>
    Public Sub OtherWindowsOpenForTheRequestAndTheVisit()
        Dim serId = Istek()
        Dim aktId = Ziyaret(serId, ServiceStates.Baslandi)
        Using f = Ac(serId, aktId)
            ' BarButtonItem8 opens FrmDokuman as a modeless window, which is closed straight away.
            f.BarButtonItem8.PerformClick()
            Acik(Of FrmDokuman)().Close()

            Dim dizayn = ""
            ' The design picker's label is captured and the picker closed; the label must end with
            ' the visit id.
            TestServer.OnDialog(Of ObredexForms.FrmListDizaynTip)(Sub(d)
                                                                      dizayn = d.lblBilgi.Text
                                                                      d.Close()
                                                                  End Sub)
            f.btnYazdir.PerformClick()
            Assert.EndsWith(": " & aktId, dizayn)

            ' DockPanel3 is made the active tab before btnSerInfo is clicked.
            f.panelContainer2.ActiveChild = f.DockPanel3
            f.btnSerInfo.PerformClick()
            Using s = Acik(Of FrmService)()
                Assert.Equal(serId.ToString, s.txtkayitno.Text)
            End Using

            TestServer.Sql("INSERT INTO TSERVISGONTIP (GONTIPACIKLAMA) VALUES (N'Kargo ZV')")
            ' Editor button 1 reloads the shipping types, so the row inserted above shows without
            ' reopening; button 2 opens FrmGonderiTan.
            f.txtGonderiTipi.PerformClick(1)
            Assert.Contains("Kargo ZV", DirectCast(f.txtGonderiTipi.Properties.DataSource, DataTable).Select().Select(Function(r) r("GONTIPACIKLAMA").ToString))
            f.txtGonderiTipi.PerformClick(2)
            Acik(Of FrmGonderiTan)().Close()
            Assert.Empty(Messages.Said)
        End Using
    End Sub

    <Fact>
    Public Sub LicensedModuleButtonsShowOnlyWithTheirFlagAndHandOnTheLines()
        Dim serId = Istek()
        Dim aktId = Ziyaret(serId, ServiceStates.PlanlamayaAlindi, "FLT-01", "YAG-1")
        Dim bos = Ziyaret(serId, ServiceStates.Baslandi)
        ' The SERHARPARID of each line, in the order FLT-01 then YAG-1, which each module window
        ' must list the same way.
        Dim idler = {"FLT-01", "YAG-1"}.Select(Function(k) Sayi("SELECT SERHARPARID FROM TSERVISHARPAR WHERE SERHARPARFISID=@p0 AND SERHARPARKOD=@p1", aktId, k)).ToList()
        Using f = Ac(serId, aktId)
            ' With the module flags off all three buttons stay hidden.
            Assert.All({f.btnDepoFis, f.btnSiparis, f.btnTeklif}, Sub(b) Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Never, b.Visibility))
        End Using
        ' The flags live in the shared Islemler.Config(0), so they are set here and reset in
        ' Finally, else later tests would see the buttons.
        Dim lisans = Islemler.Config(0)
        lisans.MdlDepo = True : lisans.MdlSiparis = True : lisans.MdlSatisSonrasiDestekTeklif = True
        Try
            Using f = Ac(serId, aktId)
                Assert.All({f.btnDepoFis, f.btnSiparis, f.btnTeklif}, Sub(b) Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Always, b.Visibility))
                f.btnDepoFis.PerformClick()
                Dim depo = Acik(Of ObredexStokForms.FrmDepoTalep)()
                Assert.Equal(f.txtservisno.Text, depo.txtEvrNo.Text)
                ' The depot window gets the request number and the visit's line ids.
                Assert.Equal(idler, SatirIdleri(depo))
                ' The document-number button picks another request from the list and passes it on.
                Dim kod = Code("DP")
                Dim baska = Request(kod, Today)
                ' baska, used as a SERID, gets the number NO- plus kod so the depot window can be
                ' checked against it.
                TestServer.Sql("UPDATE TSERVIS SET SERNO=@p1 WHERE SERID=@p0", baska, "NO-" & kod)
                TestServer.OnDialog(Of FrmListService)(Sub(l)
                                                           ' The list row whose SERID is baska is focused and
                                                           ' double-clicked to pick it.
                                                           l.GridViewServiceList.FocusedRowHandle = RowsOf(l.GridViewServiceList, "SERID", baska).Single()
                                                           l.GridControl1.PerformDoubleClick()
                                                       End Sub)
                depo.txtEvrNo.PerformClick(0)
                Assert.Equal("NO-" & kod, depo.txtEvrNo.Text)
                Assert.EndsWith(": " & kod, depo.lblBilgi.Text)
                depo.Close()

                f.txtdurum.EditValue = CInt(ServiceStates.Tamamlandi)
                ' The order type picker is answered with its first row before btnSiparis opens it.
                TestServer.OnDialog(Of ObredexOrderForms.FrmSipFisTipList)(Sub(d)
                                                                               d.GridView1.FocusedRowHandle = 0
                                                                               d.btnSec.PerformClick()
                                                                           End Sub)
                f.btnSiparis.PerformClick()
                Using sip = Acik(Of ObredexOrderForms.FrmSiparis)()
                    ' 120.001 is the customer code of the request made by Istek.
                    Assert.StartsWith("Fiş Tipi 1 - 120.001", sip.lblBilgi.Text)
                    Assert.Equal(idler, SatirIdleri(sip))
                End Using

                f.btnTeklif.PerformClick()
                Using tek = Acik(Of ObredexTeklif.FrmTeklif)()
                    Assert.Equal(idler, SatirIdleri(tek))
                End Using
                Assert.Empty(Messages.Said)

                ' The started visit has no lines, so the offer button refuses with a message.
                f.Eski(bos)
                f.btnTeklif.PerformClick()
                Assert.Equal({"Kalem Bilgisi Bulunamadı ..."}, Messages.Said)
            End Using
        Finally
            lisans.MdlDepo = False : lisans.MdlSiparis = False : lisans.MdlSatisSonrasiDestekTeklif = False
        End Try
    End Sub

    ''' <summary>The one open window of type T.</summary>
    Private Shared Function Acik(Of T As Form)() As T
        ' Lets windows opened by the last click finish showing before they are counted.
        Application.DoEvents()
        Dim acilan = Application.OpenForms.OfType(Of T)().ToList()
        ' The failure text gives the count and every message said, which shows why a window did
        ' not open.
        Assert.True(acilan.Count = 1, GetType(T).Name & " open: " & acilan.Count & "; " & String.Join(" | ", Messages.Said))
        Return acilan(0)
    End Function

    ''' <summary>The part line ids a module window shows.</summary>
    Private Shared Function SatirIdleri(f As Form) As List(Of Integer)
        ' Searches all nested controls, since the grid may sit inside panels; exactly one grid
        ' must be found.
        Dim grid = AltKontroller(f).OfType(Of DevExpress.XtraGrid.GridControl)().Single()
        Return DirectCast(grid.DataSource, DataTable).Select().Select(Function(r) CInt(r("SERHARPARID"))).ToList()
    End Function

    Private Shared Function AltKontroller(c As Control) As IEnumerable(Of Control)
        ' Depth first: each control comes before its own children, through every level.
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AltKontroller(x)))
    End Function
End Class
