Imports System.Reflection
Imports ObredexCommon.Obredex.Editors

''' <summary>The service request form: its jobs through the form, then the rules its save rests on.</summary>
Public Class ServiceFormTests
    ''' <summary>
    ''' xUnit makes a new instance for each fact, so the server is started before every test here.
    ''' </summary>
    Public Sub New()
        TestServer.Start()
    End Sub

    ''' <summary>
    ''' Calls Control's protected handler method of that name by reflection. The editor's event code
    ''' then runs as it would for real input, without focus or a message loop. The handler name must
    ''' match a method on Control, such as "OnKeyDown" or "OnLeave".
    ''' </summary>
    Private Shared Sub Raise(editor As Control, handler As String, e As EventArgs)
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(editor, {e})
    End Sub

    Private Shared Sub PressEnter(editor As Control)
        ' The form's customer, product and serial lookups react to this Enter key.
        Raise(editor, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>A new request form as the start opens it.</summary>
    Private Shared Function Opened() As FrmService
        ' Show runs the form's Load before Yeni resets it to a new request.
        Dim f As New FrmService
        f.Show()
        f.Yeni()
        Return f
    End Function

    ''' <summary>A fault definition of its own; the form's fault lookup is loaded when the form is built.</summary>
    Private Shared Function Fault(kod As String) As Integer
        ' Returns the new definition id, which tests put into txtArizaSec.EditValue. The form's
        ' lookup is loaded when the form is built, so callers create faults before making the
        ' form.
        Return CInt(TestServer.Sql("INSERT INTO TSERVISTANARIZA (SERARIZAKOD,SERARIZAACIK) VALUES (@p0,@p1) SELECT SCOPE_IDENTITY()", kod, kod & " arızası"))
    End Function

    ''' <summary>Fills a valid request for customer 120.001, product KMP-100, serial KMP2024001.</summary>
    Private Shared Sub Fill(f As FrmService)
        ' Customer code first, then product code, each confirmed with Enter so its lookup fills
        ' the dependent fields.
        f.txtCarKod.Text = "120.001"
        PressEnter(f.txtCarKod)
        f.txtstkkod.Text = "KMP-100"
        PressEnter(f.txtstkkod)
        ' Leaving the serial editor stands in for the user tabbing out. NewRequestIsFilledAndSaved
        ' expects the serial to be filled afterwards.
        Raise(f.txtSeriNo, "OnLeave", EventArgs.Empty)
        f.txtoncelikdurumu.Text = "Yüksek"
        f.txtarizatalep.Text = "Basınç yapmıyor"
    End Sub

    Private Shared Function Count(sql As String, ParamArray values() As Object) As Integer
        ' The values are passed on in order as the parameters @p0, @p1 and so on.
        Return CInt(TestServer.Sql(sql, values))
    End Function

    ''' <summary>Answers the next picker of type T by choosing the row whose field holds value; gives back the search text it opened with.</summary>
    Private Shared Function Pick(Of T As ObredexForms.FrmListBase)(field As String, value As String) As Func(Of String)
        ' seen is written only when the picker opens. The returned function must therefore be read
        ' after the step that opens the picker, or it gives Nothing.
        Dim seen As String = Nothing
        TestServer.OnDialog(Of T)(Sub(p)
                                      seen = p.txtAra.Text
                                      ' First throws if no row holds the value, which fails the
                                      ' test from inside the dialog handler.
                                      p.GridView1.FocusedRowHandle = Enumerable.Range(0, p.GridView1.DataRowCount).First(Function(i) p.GridView1.GetRowCellValue(i, field).ToString = value)
                                      ' Clicking Sec takes the focused row back to the calling
                                      ' form.
                                      p.btnSec.PerformClick()
                                  End Sub)
        Return Function() seen
    End Function

    ''' <summary>A saved request of its own for customer 120.002, with two fault lines and visits in the given states.</summary>
    Private Shared Function Request(ParamArray visits() As Integer) As Integer
        ' The inner insert runs first and makes a new category. Its id, as a string, becomes @p0
        ' for SERKATEGORI, so every call gets a category of its own. SERBITTAR is set to
        ' '19000101', which the open test expects to show as blank.
        Dim id = CInt(TestServer.Sql("INSERT INTO TSERVIS (SERNO,SERDURUM,SERTAR,SERCARKOD,SERCARUNVAN,SERBILDIREN,SERBILDIRENTEL,SEREPOSTA,SERCARULKE,SERCARIL,SERCARILCE,SERCARADRES,SERCARACIKLAMA,SERFLAG,SERGARANTIFLAG,SERSTKKOD,SERSTKCINSI,SERSTKSERINO,SERTEMSILCI,SERONCELIK,SERTALEP,SERBASTAR,SERBITTAR,SERBASTIME,SERBITTIME,SERKATEGORI,SERARIZA,SEROZKOD1,SEROZKOD2,SEROZKOD3,SEROZKOD4,SEROZKOD5) " &
            "VALUES ('T7',0,'20250301 10:00','120.002',N'Ege Gıda A.Ş.',N'Zeynep Arslan','555','z@ege','Türkiye',N'İzmir','Konak','Meydan 5','not',1,1,'KMP-100',N'Kompresör 100 L','KMP2024002','AHMET','Normal',N'Ses yapıyor','20250302','19000101','09:00','17:00',@p0,'','MARMARA','','','','') SELECT SCOPE_IDENTITY()",
            CStr(TestServer.Sql("INSERT INTO TSERVISTANTIP (SERTIPACIKLAMA,SERTIPTIPI) VALUES (N'T7 Kategori',1) SELECT SCOPE_IDENTITY()"))))
        ' Two fault lines, T7-ESKI-A and T7-ESKI-B. The update test removes the first and adds
        ' another, ending with B and the new one.
        TestServer.Sql("INSERT INTO TSERVISARIZA (SERFISID,ARIZAKOD,ARIZAACIK) VALUES (@p0,'T7-ESKI-A','a'),(@p0,'T7-ESKI-B','b')", id)
        ' Each argument makes one visit with that state, in the order given. Calling with no
        ' arguments gives a request with no visits, which the delete test needs.
        For Each state In visits
            TestServer.Sql("INSERT INTO TSERVISAKT (SERAKTSERID,SERAKTTARIH,SERAKTDURUM,SERAKTGONTIP,SERAKTEKIP,SERAKTARAC,SERAKTARACKM,SERAKTBASTAR,SERAKTBASSAAT,SERAKTSERSAAT,SERAKTMAKSAAT,SERAKTACIKLAMA) VALUES (@p0,'20250303',@p1,0,0,0,0,'20250303','09:00','',0,'')", id, state)
        Next
        Return id
    End Function

    <Fact>
    Public Sub NewRequestIsFilledAndSaved()
        ' The fault is created before Opened, so the lookup the form builds contains it.
        Dim a = Fault("T7-YENI-A")
        Using f = Opened()
            Fill(f)
            Assert.Equal("Anadolu Makina Ltd. Şti.", f.txtCarUnvan.Text)
            Assert.Equal("Hasan Çelik", f.txtyetkili.Text)
            Assert.Equal("Ankara", f.txtil.Text)
            Assert.Equal("KMP2024001", f.txtSeriNo.Text)
            Assert.Equal("Kompresör 100 L", f.txtstkcins.Text)
            ' Setting EditValue to the definition id adds one fault line to GridView1.
            f.txtArizaSec.EditValue = a
            Assert.Equal(1, f.GridView1.DataRowCount)
            ' Index 0 picks the first category, so the saved SERKATEGORI can be compared with the
            ' form's EditValue afterwards.
            f.txtKategoriKod.ItemIndex = 0
            f.btn_Kaydet.PerformClick()
            ' Messages.Said records each message in order: the save question, then the success
            ' message.
            Assert.Equal({"Kayıt Edilsin mi ?", "Kayıt Edildi ..."}, Messages.Said)
            Dim id = CInt(f.txtkayitno.Text)
            Assert.Equal(("Ankara", CStr(f.txtKategoriKod.EditValue)), (TestServer.Sql("SELECT SERCARIL FROM TSERVIS WHERE SERID=@p0", id), TestServer.Sql("SELECT SERKATEGORI FROM TSERVIS WHERE SERID=@p0", id)))
            Assert.Equal(1, Count("SELECT COUNT(*) FROM TSERVISARIZA WHERE SERFISID=@p0 AND ARIZAKOD='T7-YENI-A'", id))
        End Using
    End Sub

    <Fact>
    Public Sub LookupsAndPickersFillTheRequest()
        ' A request row that holds only a priority is enough for the value to appear among the
        ' priority choices. The row is inserted before the form is built.
        TestServer.Sql("INSERT INTO TSERVIS (SERONCELIK) VALUES ('T7-Acil')")
        Dim a = Fault("T7-PICK-A")
        Using f = Opened()
            Assert.True(f.txtoncelikdurumu.Properties.Items.Contains("T7-Acil"))
            Assert.Equal("ADMIN", f.txttemsilci.EditValue)
            Assert.Equal("Bölge", f.lblOzkod1.Text)
            ' A closed customer is refused; several matches open the picker with the typed text.
            f.txtCarKod.Text = "120.004"
            PressEnter(f.txtCarKod)
            Assert.Equal("Belirtmiş Olduğunuz Müşteri Çalışma Durumu Kapalı Olarak İşaretlenmiş ...", Messages.Said.Last)
            Assert.Equal("", f.txtCarUnvan.Text)
            ' Pick registers its handler before the Enter that opens the customer picker. The
            ' partial code "120.00" matches several customers, so the picker opens holding that
            ' text.
            Dim typed = Pick(Of ObredexCariForms.FrmListCarKart)("CARKOD", "120.003")
            f.txtCarKod.Text = "120.00"
            PressEnter(f.txtCarKod)
            Assert.Equal("120.00", typed())
            Assert.Equal("Marmara Tekstil", f.txtCarUnvan.Text)
            Assert.Equal({"İstanbul", "Kadıköy"}, {f.txtil.Text, f.txtilce.Text})
            ' A product name is typed instead of a code. The picker is expected to start with that
            ' text, and the chosen code replaces it.
            typed = Pick(Of ObredexStokForms.FrmListStk)("STKKOD", "YAG-1")
            f.txtstkkod.Text = "Kompresör"
            PressEnter(f.txtstkkod)
            Assert.Equal("Kompresör", typed())
            Assert.Equal("YAG-1", f.txtstkkod.Text)
            ' The serial alone fills product, name and customer.
            f.Yeni()
            f.txtSeriNo.Text = "KMP2024002"
            PressEnter(f.txtSeriNo)
            Assert.Equal({"KMP-100", "Kompresör 100 L", "120.002", "Ege Gıda A.Ş."}, {f.txtstkkod.Text, f.txtstkcins.Text, f.txtCarKod.Text, f.txtCarUnvan.Text})
            ' Each Pick answers only the next picker of its type. It is therefore registered right
            ' before the button that opens that picker: country, then city, then district.
            Pick(Of ObredexForms.FrmListBolgeAdres)("BOLGEULKE", "Almanya")
            f.txtulke.PerformClick(0)
            Pick(Of ObredexForms.FrmListBolgeAdres)("BOLGEIL", "Berlin")
            f.txtil.PerformClick(0)
            Pick(Of ObredexForms.FrmListBolgeAdres)("BOLGEILCE", "Mitte")
            f.txtilce.PerformClick(0)
            Assert.Equal({"Almanya", "Berlin", "Mitte"}, {f.txtulke.Text, f.txtil.Text, f.txtilce.Text})
            Pick(Of ObredexForms.FrmListOzkod)("OZKOD", "PRJ-01")
            f.txtozkod2.PerformClick(0)
            Assert.Equal("PRJ-01", f.txtozkod2.Text)
            ' A fault is added once, a repeat is refused, and the row button removes it after asking.
            f.txtArizaSec.EditValue = a
            f.txtArizaSec.EditValue = a
            Assert.Equal("Arıza Kodu Daha Önce Seçilmiş ...", Messages.Said.Last)
            Assert.Equal(1, f.GridView1.DataRowCount)
            ' Clicks the GridColumn50 button of row 0, after which the grid must be empty.
            f.GridView1.PerformCellButtonClick(0, f.GridColumn50)
            Assert.Equal(0, f.GridView1.DataRowCount)
            ' The switch enables the planned dates and names the labels.
            f.chkServis.Toggle()
            Assert.False(f.txtservisbastarih.Enabled Or f.txtbitis.Enabled)
            Assert.Equal("Talep No", f.LabelControl11.Text)
            f.chkServis.Toggle()
            Assert.True(f.txtservisbastarih.Enabled And f.txtbitis.Enabled)
            Assert.Equal("Servis Bilgileri", f.GroupControl3.Text)
        End Using
    End Sub

    ''' <summary>The one window of type T that a click opened; it is closed on the way.</summary>
    Private Shared Function Shown(Of T As Form)() As T
        ' DoEvents lets a window opened by the click finish showing before OpenForms is read.
        ' Single fails the test if no window or more than one window of type T is open. Callers
        ' read values from the window after it has been closed.
        Application.DoEvents()
        Dim w = Application.OpenForms.OfType(Of T)().Single()
        w.Close()
        Return w
    End Function

    <Fact>
    Public Sub ExistingRequestOpensFromTheListWithFaultsAndVisits()
        ' The fault is defined so the form's lookup knows T7-ESKI-A. Request(1, 4) gives two
        ' visits, in states 1 and 4.
        Fault("T7-ESKI-A")
        Dim id = Request(1, 4)
        Using f = Opened()
            ' The handler is set before the list button is clicked. When the list opens, it
            ' focuses the row holding this id and double-clicks, which loads that request into the
            ' form.
            TestServer.OnDialog(Of FrmListService)(Sub(l)
                                                       l.GridViewServiceList.FocusedRowHandle = Enumerable.Range(0, l.GridViewServiceList.DataRowCount).First(Function(i) CInt(l.GridViewServiceList.GetRowCellValue(i, "SERID")) = id)
                                                       l.GridControl1.PerformDoubleClick()
                                                   End Sub)
            f.btnListService.PerformClick()
            Assert.Equal(id.ToString, f.txtkayitno.Text)
            Assert.Equal({"120.002", "Zeynep Arslan", "İzmir", "KMP2024002", "Normal", "Ses yapıyor", "MARMARA", "T7 Kategori", "Ahmet Yılmaz"},
                         {f.txtCarKod.Text, f.txtyetkili.Text, f.txtil.Text, f.txtSeriNo.Text, f.txtoncelikdurumu.Text, f.txtarizatalep.Text, f.txtozkod1.Text, f.txtKategoriKod.Text, f.txttemsilci.Text})
            Assert.True(f.chkServis.IsOn And f.chkGaranti.IsOn)
            ' SERBASTAR comes back as the inserted date, while SERBITTAR's '19000101' shows as an
            ' empty text.
            Assert.Equal(New Date(2025, 3, 2), f.txtservisbastarih.EditValue)
            Assert.Equal("", f.txtservisbittar.Text)
            Assert.Equal(2, f.GridView1.DataRowCount)
            Assert.Equal(2, f.TileView1.DataRowCount)
            ' Every visit tile's RESIM cell must hold an image.
            Assert.All(CType(f.GridControl2.DataSource, DataTable).Rows.Cast(Of DataRow), Sub(r) Assert.IsAssignableFrom(Of Drawing.Image)(r("RESIM")))
            f.GridView1.FocusedRowHandle = 0
            f.GridControl1.PerformDoubleClick()
            ' Double-clicking a fault line opens the fault definition window showing that line's
            ' code.
            Assert.Equal("T7-ESKI-A", Shown(Of FrmArizaTan).txtarizakod.Text)
            f.TileView1.FocusedRowHandle = 0
            f.GridControl2.PerformDoubleClick()
            Assert.Equal(id, Shown(Of FrmAktServis).SerId)
            Assert.Equal(New String() {}, Messages.Said)
        End Using
    End Sub

    <Fact>
    Public Sub DeleteIsRefusedWhileVisitsExistAndOtherwiseAsks()
        Dim visited = Request(1)
        Dim free = Request()
        Using f As New FrmService
            f.Show()
            f.Eski(visited)
            ' With a visit present, delete is refused: the refusal is the only message and the row
            ' stays.
            f.btn_Sil.PerformClick()
            Assert.Equal({"Bu Talebe Ait Açılmış Servis Bulunmaktadır, Silinemez ..."}, Messages.Said)
            Assert.Equal(1, Count("SELECT COUNT(*) FROM TSERVIS WHERE SERID=@p0", visited))
            f.Eski(free)
            ' Answering Cancel to the delete question must leave both fault lines in place.
            Messages.Answer = Function(text) DialogResult.Cancel
            f.btn_Sil.PerformClick()
            Assert.Equal(2, Count("SELECT COUNT(*) FROM TSERVISARIZA WHERE SERFISID=@p0", free))
            Messages.Answer = Function(text) DialogResult.OK
            ' Answering OK removes the request and its fault lines, and clears the form's number.
            f.btn_Sil.PerformClick()
            Assert.Equal("Kayıt Silindi ...", Messages.Said.Last)
            Assert.Equal(0, Count("SELECT COUNT(*) FROM TSERVIS WHERE SERID=@p0", free) + Count("SELECT COUNT(*) FROM TSERVISARIZA WHERE SERFISID=@p0", free))
            Assert.Equal("", f.txtkayitno.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ButtonsOpenTheOtherWindowsForTheRequest()
        ' The request gets one visit in state 2. The visit list opened below must show exactly one
        ' row for it.
        Dim id = Request(2)
        Using f As New FrmService
            f.Show()
            f.Eski(id)
            f.btn_Servis.PerformClick()
            Assert.Equal(id, Shown(Of FrmAktServis).SerId)
            f.BarButtonItem3.PerformClick()
            Assert.Single(RowsOf(Shown(Of FrmListServiceHar).GridView2, "SERAKTSERID", id))
            f.btnCarInfo.PerformClick()
            Assert.Equal("120.002", Shown(Of ObredexCariForms.FrmCariKart).lblBilgi.Text)
            f.btnStkInfo.PerformClick()
            Assert.Equal("KMP-100", Shown(Of ObredexStokForms.FrmStkKart).lblBilgi.Text)
            f.btn_Aktivite.PerformClick()
            ' The activity window's label must end with the id followed by a space; the print
            ' design list's label ends with the id alone.
            Assert.EndsWith(": " & id & " ", Shown(Of ObredexCrmForms.FrmAktivite).lblBilgi.Text)
            f.btnyazdir.PerformClick()
            Assert.EndsWith(": " & id, Shown(Of ObredexForms.FrmListDizaynTip).lblBilgi.Text)
            ' Button 0 of GroupControl5 opens an empty fault definition, and button 0 of
            ' GroupControl8 an empty category definition.
            f.GroupControl5.PerformButtonClick(0)
            Assert.Equal("", Shown(Of FrmArizaTan).txtarizakod.Text)
            f.GroupControl8.PerformButtonClick(0)
            Assert.Equal("", Shown(Of FrmKategoriTan).txtaciklama.Text)
            Assert.Empty(Messages.Said)
        End Using
    End Sub

    <Fact>
    Public Sub CloseWithUnsavedChangesAsksAndCancelKeepsItOpen()
        ' The form is not in a Using block, because the test checks that a confirmed Close
        ' disposes it.
        Dim f = Opened()
        ' These two edits after Yeni make the form count as changed when it is closed.
        f.txtaciklama.Text = "not"
        f.txtSeriNo.Text = "KMP2024001"
        Messages.Answer = Function(text) DialogResult.Cancel
        f.Close()
        Assert.Equal({"Kaydedilmemiş Değişiklikler Var, Çıkılsın mı ?"}, Messages.Said)
        Assert.True(f.Visible)
        Messages.Answer = Function(text) DialogResult.OK
        f.Close()
        Assert.True(f.IsDisposed)
    End Sub

    ''' <summary>Sets every field the save checks to a value it takes, with no lookups.</summary>
    Private Shared Sub Valid(f As FrmService)
        ' Values chosen to pass every check in the cases list: customer 120.001, product KMP-100
        ' with serial KMP2024001, start time 09:00 before end time 10:00, and the record and
        ' planned dates set to now.
        f.txtCarKod.Text = "120.001" : f.txtyetkili.Text = "Hasan Çelik" : f.txtkayittarih.EditValue = Now
        f.txtstkkod.Text = "KMP-100" : f.txtstkcins.Text = "Kompresör" : f.txtSeriNo.Text = "KMP2024001"
        f.txtoncelikdurumu.Text = "Normal" : f.txtarizatalep.Text = "Çalışmıyor" : f.chkServis.IsOn = True
        f.txtservisbastarih.EditValue = Now : f.txtservisbittar.EditValue = Now : f.txtbaslangic.EditValue = "09:00" : f.txtbitis.EditValue = "10:00"
    End Sub

    <Fact>
    Public Sub EachCheckRefusesTheSaveWithItsMessageAndWritesNothing()
        ' Each tuple pairs a change that breaks one check with the single message it must produce.
        ' The rest of the form stays as Valid set it.
        Dim cases As New List(Of Tuple(Of Action(Of FrmService), String)) From {
            Tuple.Create(Of Action(Of FrmService), String)(Sub(f) f.txtCarKod.Text = "", "Lütfen Müşteri Seçimi Yapınız ..."),
            Tuple.Create(Of Action(Of FrmService), String)(Sub(f) f.txtCarKod.Text = "T7-YOK", "Belirtmiş Olduğunuz Müşteri Tabloda Bulunamadı ..."),
            Tuple.Create(Of Action(Of FrmService), String)(Sub(f) f.txtCarKod.Text = "120.004", "Belirtmiş Olduğunuz Müşteri Çalışma Durumu Kapalı Olarak İşaretlenmiş ..."),
            Tuple.Create(Of Action(Of FrmService), String)(Sub(f) f.txtyetkili.Text = "", "Lütfen Yetkili Giriniz ..."),
            Tuple.Create(Of Action(Of FrmService), String)(Sub(f) f.txtkayittarih.EditValue = Now.AddDays(-1), "Dikkat Servis Tarihi Bugünden Küçük ..." & vbCrLf & "Yinede Kayıt İşlemine Devam Etmek İstediğinizden Emin misiniz ..."),
            Tuple.Create(Of Action(Of FrmService), String)(Sub(f) f.txtstkkod.Text = "", "Lütfen Ürün Kodu Seçimi Yapınız ..."),
            Tuple.Create(Of Action(Of FrmService), String)(Sub(f) f.txtstkkod.Text = "T7-YOK", "Belirtmiş Olduğunuz Ürün Tabloda Bulunamadı ..."),
            Tuple.Create(Of Action(Of FrmService), String)(Sub(f) f.txtstkkod.Text = "ESKI-01", "Belirtmiş Olduğunuz Ürün Kapalı Olarak İşaretlenmiş ..."),
            Tuple.Create(Of Action(Of FrmService), String)(Sub(f) f.txtstkcins.Text = "", "Lütfen Ürün Cinsi Giriniz ..."),
            Tuple.Create(Of Action(Of FrmService), String)(Sub(f) f.txtSeriNo.Text = "", "Lütfen Ürün Seri No Giriniz ..."),
            Tuple.Create(Of Action(Of FrmService), String)(Sub(f) f.txtoncelikdurumu.Text = "", "Lütfen Öncelik Durumunu Seçiniz ..."),
            Tuple.Create(Of Action(Of FrmService), String)(Sub(f) f.txtarizatalep.Text = "ab", "Arıza Talebi En Az 3 Karakterden Oluşmalıdır ..."),
            Tuple.Create(Of Action(Of FrmService), String)(Sub(f) f.txtservisbastarih.EditValue = Now.AddDays(-1), "Servis Kayıt Tarihi, Servis Başlangıç Tarihinden Büyük ..."),
            Tuple.Create(Of Action(Of FrmService), String)(Sub(f) f.txtservisbittar.EditValue = Now.AddDays(-1), "Servis Başlangıç Tarihi, Servis Bitiş Tarihinden Büyük ..."),
            Tuple.Create(Of Action(Of FrmService), String)(Sub(f) f.txtbaslangic.EditValue = "11:00", "Servis Tahmini Başlangıç Zamanı, Servis Tahmini Bitiş Zamanından Büyük ..."),
            Tuple.Create(Of Action(Of FrmService), String)(Sub(f) f.txtSeriNo.Text = "KMP2024002", "Müşteriye Ait Ürün Bulunamadı ...")}
        ' The past-date question is the only one cancelled; a check that lets the save through would be confirmed and written.
        Messages.Answer = Function(text) If(text.StartsWith("Dikkat"), DialogResult.Cancel, DialogResult.OK)
        ' The request count taken once here must be unchanged after each refused save.
        Dim requests = Count("SELECT COUNT(*) FROM TSERVIS")
        Using f = Opened()
            For Each c In cases
                ' Yeni and then Valid reset the form, so the field broken by the previous case
                ' does not carry into the next one.
                f.Yeni()
                Valid(f)
                c.Item1.Invoke(f)
                ' Said is cleared just before the click, so only this save's messages are
                ' compared.
                Messages.Said.Clear()
                f.btn_Kaydet.PerformClick()
                Assert.Equal({c.Item2}, Messages.Said)
                Assert.Equal(requests, Count("SELECT COUNT(*) FROM TSERVIS"))
            Next
            ' Confirmed, a past date saves.
            Messages.Answer = Function(text) DialogResult.OK
            f.txtkayittarih.EditValue = Now.AddDays(-1)
            f.btn_Kaydet.PerformClick()
            Assert.Equal("Kayıt Edildi ...", Messages.Said.Last)
        End Using
    End Sub

    <Fact>
    Public Sub NumberComesFromEvrakNoAndMovesOnlyWithTheSavedRequestAndItsFaults()
        Dim a = Fault("T7-EVRAK-A")
        ' Reads counter row 40: its prefix, width and next number. The expected SERNO is the
        ' prefix plus the number padded with zeros to the width; for example, prefix "SR", width 6
        ' and number 42 give "SR000042".
        Dim prefix = CStr(TestServer.Sql("SELECT EVRONTAKI FROM EVRAKNO WHERE EVRNOMODUL=40"))
        Dim width = CInt(TestServer.Sql("SELECT EVRHANEBOY FROM EVRAKNO WHERE EVRNOMODUL=40"))
        Dim number = CInt(TestServer.Sql("SELECT EVRNO FROM EVRAKNO WHERE EVRNOMODUL=40"))
        Dim requests = Count("SELECT COUNT(*) FROM TSERVIS")
        Using f = Opened()
            Valid(f)
            f.txtArizaSec.EditValue = a
            ' A fault line that can't be written takes the request and the counter back with it.
            Dim lines = CType(f.GridControl1.DataSource, DataTable)
            ' Renaming the ARIZAKOD column makes writing the fault line fail. The request insert
            ' and the counter increase must be undone with it.
            lines.Columns("ARIZAKOD").ColumnName = "T7"
            f.btn_Kaydet.PerformClick()
            Assert.Equal(requests, Count("SELECT COUNT(*) FROM TSERVIS"))
            Assert.Equal(number, Count("SELECT EVRNO FROM EVRAKNO WHERE EVRNOMODUL=40"))
            ' Restoring the column name lets Kaydet ve Yeni save normally.
            lines.Columns("T7").ColumnName = "ARIZAKOD"
            f.btn_KaydetYeni.PerformClick()
            Assert.Equal("Kayıt Edildi ...", Messages.Said.Last)
            ' The highest SERID is taken as the request just saved.
            Dim id = Count("SELECT MAX(SERID) FROM TSERVIS")
            Assert.Equal(prefix & number.ToString.PadLeft(width, "0"c), TestServer.Sql("SELECT SERNO FROM TSERVIS WHERE SERID=@p0", id))
            ' The counter moves on by one, and only after the successful save.
            Assert.Equal(number + 1, Count("SELECT EVRNO FROM EVRAKNO WHERE EVRNOMODUL=40"))
            Assert.Equal(1, Count("SELECT COUNT(*) FROM TSERVISARIZA WHERE SERFISID=@p0", id))
            ' Kaydet ve Yeni leaves a cleared form.
            Assert.Equal({"", "", "", ""}, {f.txtkayitno.Text, f.txtCarKod.Text, f.txtoncelikdurumu.Text, f.txtservisno.Text})
            Assert.Equal(0, f.GridView1.DataRowCount)
        End Using
    End Sub

    <Fact>
    Public Sub UpdateRewritesTheRequestAndItsFaultLines()
        ' Fault C is defined before the form is built. The request starts with lines T7-ESKI-A and
        ' T7-ESKI-B.
        Dim c = Fault("T7-GUNC-C")
        Dim id = Request()
        Dim requests = Count("SELECT COUNT(*) FROM TSERVIS")
        Using f As New FrmService
            f.Show()
            f.Eski(id)
            ' Removing row 0 and adding C should leave B and C. MIN and MAX joined by a comma
            ' check both codes in one query, and the count rules out extra lines.
            f.GridView1.PerformCellButtonClick(0, f.GridColumn50)
            f.txtArizaSec.EditValue = c
            f.txtarizatalep.Text = "Ses ve titreşim"
            f.txtservisbittar.EditValue = New Date(2025, 3, 5)
            f.btn_Kaydet.PerformClick()
            Assert.Equal("Kayıt Edildi ...", Messages.Said.Last)
            ' An unchanged request count shows that the save rewrote the same SERID rather than
            ' inserting a new one.
            Assert.Equal(requests, Count("SELECT COUNT(*) FROM TSERVIS"))
            Assert.Equal("Ses ve titreşim", TestServer.Sql("SELECT SERTALEP FROM TSERVIS WHERE SERID=@p0", id))
            Assert.Equal("T7-ESKI-B,T7-GUNC-C", TestServer.Sql("SELECT MIN(ARIZAKOD) + ',' + MAX(ARIZAKOD) FROM TSERVISARIZA WHERE SERFISID=@p0", id))
            Assert.Equal(2, Count("SELECT COUNT(*) FROM TSERVISARIZA WHERE SERFISID=@p0", id))
            ' Made a request with its planned dates cleared, it saves again.
            f.txtservisbastarih.EditValue = Nothing : f.txtservisbittar.EditValue = Nothing
            ' chkServis is turned off after both planned dates are cleared. The save then stores
            ' SERFLAG as 0.
            f.chkServis.IsOn = False
            f.btn_Kaydet.PerformClick()
            Assert.Equal("Kayıt Edildi ...", Messages.Said.Last)
            Assert.Equal(0, Count("SELECT SERFLAG FROM TSERVIS WHERE SERID=@p0", id))
        End Using
    End Sub
End Class
