Imports System.IO
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon.Obredex.Editors
Imports ObredexCariForms
Imports ObredexForms
Imports ObredexStokForms

''' <summary>The six definition windows, each opened from the start's menu.</summary>
Public Class DefinitionTests
    ''' <summary>
    ''' xUnit builds a new instance of the class for every test, so TestServer.Start runs before
    ''' each test, not once for the class.
    ''' </summary>
    Public Sub New()
        TestServer.Start()
    End Sub

    ''' <summary>Opens a window by clicking its button in the start's menu.</summary>
    Private Shared Function Open(Of T As Form)(caption As String) As T
        ' The menu is disposed when the Using block ends, but the window its button opened stays
        ' in Application.OpenForms. DoEvents lets pending window messages run before that list is
        ' read.
        Using menu = QuaveRex.Program.MenuForm()
            menu.Show()
            ' The buttons are looked for only inside the menu's first control and must match the
            ' caption exactly. First throws when none matches, which fails the test at the point
            ' where the window is opened.
            menu.Controls(0).Controls.OfType(Of Button)().First(Function(b) b.Text = caption).PerformClick()
            Application.DoEvents()
        End Using
        ' Last picks the most recently added form of type T, so a window of the same type left
        ' open earlier is not returned.
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>Focuses the row whose field holds value; -1 when the list doesn't show it.</summary>
    Private Shared Function Focus(view As GridView, field As String, value As Object) As Integer
        ' Texts are compared, not values, so a string key matches a cell of another type. An empty
        ' cell gives Nothing and never matches, and value itself must not be Nothing. For rows
        ' "A","B", Focus(view, f, "B") focuses handle 1 and returns 1.
        For h = 0 To view.DataRowCount - 1
            ' The row is focused before returning, because the double clicks and deletes that
            ' follow act on the focused row.
            If Equals(view.GetRowCellValue(h, field)?.ToString(), value.ToString()) Then view.FocusedRowHandle = h : Return h
        Next
        Return -1
    End Function

    ''' <summary>Answers every question with OK or Cancel, and forgets what was said.</summary>
    Private Shared Sub Answer(ok As Boolean)
        ' The answer ignores the question text, so it holds for every question until Answer is
        ' called again. Clearing Said makes later assertions see only what was said after this
        ' call.
        Messages.Answer = Function(t) If(ok, DialogResult.OK, DialogResult.Cancel)
        Messages.Said.Clear()
    End Sub

    Private Shared Function Count(table As String, where As String, ParamArray values() As Object) As Integer
        ' Table and condition are joined into the SQL text, and the values travel separately as
        ' @p0, @p1… in order. For example, Count("T", "F=@p0", "x") runs "SELECT COUNT(*) FROM T
        ' WHERE F=@p0" with @p0 = "x".
        Return CInt(TestServer.Sql("SELECT COUNT(*) FROM " & table & " WHERE " & where, values))
    End Function

    ' ---------------------------------------------------------------- FrmAracTan, FrmGonderiTan, FrmKategoriTan (vehicles, shipment types, request categories)

    ''' <summary>A definition window as the common steps use it: its list, key text box, buttons and export group, and its table and key
    ''' field. Close is left out where the window doesn't ask on close.</summary>
    Private Class DefinitionWindow
        ''' <summary>
        ''' Close stays Nothing for the vehicle window, because its Window overload doesn't set it,
        ''' and CommonSteps then skips both close checks.
        ''' </summary>
        Public List As GridView, Grid As GridControl, Key As TextEdit, Export As GroupControl, Save, [New], Delete, Close As BarItem
        Public Table, Field As String
    End Class

    ''' <summary>
    ''' The plate box is the key, and no Close is mapped, so the common steps never try to close
    ''' this window.
    ''' </summary>
    Private Shared Function Window(f As FrmAracTan) As DefinitionWindow
        Return New DefinitionWindow With {.List = f.GridView1, .Grid = f.GridControl1, .Key = f.txtplaka, .Export = f.GroupControl2,
            .Save = f.BarButtonItem1, .[New] = f.BarButtonItem2, .Delete = f.btnSil, .Table = "TSERVISTANARAC", .Field = "SERARACPLAKA"}
    End Function

    Private Shared Function Window(f As FrmGonderiTan) As DefinitionWindow
        Return New DefinitionWindow With {.List = f.GridView1, .Grid = f.GridControl1, .Key = f.txtaciklama, .Export = f.GroupControl2,
            .Save = f.btnKaydet, .[New] = f.btnYeni, .Delete = f.btnSil, .Close = f.btnKapat, .Table = "TSERVISGONTIP", .Field = "GONTIPACIKLAMA"}
    End Function

    Private Shared Function Window(f As FrmKategoriTan) As DefinitionWindow
        Return New DefinitionWindow With {.List = f.GridView1, .Grid = f.GridControl1, .Key = f.txtaciklama, .Export = f.GroupControl2,
            .Save = f.btnKaydet, .[New] = f.btnYeni, .Delete = f.btnSil, .Close = f.btnKapat, .Table = "TSERVISTANTIP", .Field = "SERTIPACIKLAMA"}
    End Function

    ''' <summary>In the open window: lists and exports row text+1, saves text+2 trimmed (with what the other boxes hold), loads it, lets
    ''' loaded check and change the other boxes, and renames it text+3 in place; deletes text+1 after asking; asks before clearing text+4
    ''' and, where it asks, before closing; then closes the window.</summary>
    Private Shared Sub CommonSteps(window As DefinitionWindow, text As String, Optional loaded As Action = Nothing)
        ' rows(n) counts rows whose key is exactly text followed by n; with text "Kargo G",
        ' rows(2) counts "Kargo G2". load(n) focuses that row and double-clicks the grid, which
        ' loads it into the boxes.
        Dim rows = Function(n As Integer) Count(window.Table, window.Field & "=@p0", text & n)
        Dim load = Sub(n As Integer)
                       Focus(window.List, window.Field, text & n)
                       window.Grid.PerformDoubleClick()
                   End Sub
        ' shown is the form that hosts the grid. The Using disposes it even when an assertion
        ' fails midway, so no window leaks into the next test.
        Using shown = window.Grid.FindForm()
            ' The caller must already have defined text & 1; it has to be both listed and exported
            ' before anything is changed.
            Assert.True(Focus(window.List, window.Field, text & 1) >= 0)
            Assert.Contains(text & 1, Exported(Sub() window.Export.PerformButtonClick(0)))
            ' Spaces around the key test trimming: rows(2) counts only the exact untrimmed-free
            ' text, so a stored " text2 " would give 0.
            window.Key.Text = " " & text & "2 "
            window.Save.PerformClick()
            ' Said must hold only the save's two messages here, so nothing before this point may
            ' add to it. The question is answered OK without an Answer call in these steps.
            Assert.Equal({"Kayıt Edilsin mi ?", "Kayıt Edildi ..."}, Messages.Said)
            ' After a successful save the key box is emptied, ready for a new entry.
            Assert.Equal((1, ""), (rows(2), window.Key.Text))
            load(2)
            ' Delete is only expected to be enabled once a saved row has been loaded.
            Assert.True(window.Delete.Enabled)
            ' loaded runs after the row is loaded, so it sees, and can change, the other boxes as
            ' they came back from the database.
            loaded?.Invoke()
            window.Key.Text = text & 3
            window.Save.PerformClick()
            ' Saving a loaded row renames it in place: text2 disappears and exactly one text3
            ' appears, rather than a second row being added.
            Assert.Equal((0, 1), (rows(2), rows(3)))
            load(1)
            Answer(False)
            window.Delete.PerformClick()
            ' With Cancel answered, the delete question is asked but the row stays.
            Assert.Equal(1, rows(1))
            Answer(True)
            window.Delete.PerformClick()
            ' Answer(True) just cleared the question from the cancelled attempt, so only this
            ' delete's question and confirmation remain.
            Assert.Equal({"Kayıt Silinsin mi ?", "Kayıt Silindi ..."}, Messages.Said)
            ' The deleted row also leaves the list, not just the table.
            Assert.Equal((0, -1), (rows(1), Focus(window.List, window.Field, text & 1)))
            window.Key.Text = text & 4
            Answer(False)
            ' The typed text4 is an unsaved change, so New asks first. With Cancel, the text
            ' stays, as asserted below.
            window.[New].PerformClick()
            ' In a single-line If, both statements after Then belong to it, so the visibility
            ' check runs only for windows that ask on close.
            If window.Close IsNot Nothing Then window.Close.PerformClick() : Assert.True(shown.Visible)
            Assert.Equal(text & 4, window.Key.Text)
            Answer(True)
            window.[New].PerformClick()
            Assert.Equal("", window.Key.Text)
            ' Close comes right after New has emptied the window, so there is nothing unsaved and
            ' it closes without a question. That is why Said ends with New's one question only.
            If window.Close IsNot Nothing Then window.Close.PerformClick() : Assert.True(shown.IsDisposed)
            Assert.Equal({"Kaydedilmemiş Değişiklikler Var, Yeni Kayıt Açılsın mı ?"}, Messages.Said)
        End Using
    End Sub

    ''' <summary>In the open window: saving with no key and deleting row text, which is in use, are refused, the window saying said;
    ''' no row comes or goes. Then closes the window.</summary>
    Private Shared Sub Refuses(window As DefinitionWindow, text As String, ParamArray said() As String)
        Using shown = window.Grid.FindForm()
            ' The empty-key save must leave the row count unchanged; the count is taken over the
            ' whole table with the condition 1=1.
            Dim before = Count(window.Table, "1=1")
            window.Key.Text = ""
            window.Save.PerformClick()
            Assert.Equal(before, Count(window.Table, "1=1"))
            ' The in-use row is loaded by focus and double click, so the delete below acts on it.
            Focus(window.List, window.Field, text)
            window.Grid.PerformDoubleClick()
            window.Delete.PerformClick()
            ' Said is not cleared here, so said must also list what the caller's own steps made
            ' the window say, as the vehicle test does.
            Assert.Equal(said, Messages.Said)
            Assert.Equal(1, Count(window.Table, window.Field & "=@p0", text))
        End Using
    End Sub

    <Fact>
    Public Sub AracListsExportsSavesLoadsUpdatesDeletesAndClearsAfterAsking()
        ' Row 1 must exist before the common steps; "06 DEF 90" plus 1 gives this plate.
        Define("TSERVISTANARAC", "SERARACPLAKA", "06 DEF 901")
        Dim f = Open(Of FrmAracTan)("Araç Tanımları")
        ' Brand and year are filled before the first save, so the text2 row stores them and loaded
        ' can check they come back on load.
        f.txtmarka.Text = "Fiat" : f.txtmodelyili.Text = "2020"
        CommonSteps(Window(f), "06 DEF 90", Sub()
                                                Assert.Equal(("Fiat", "2020"), (f.txtmarka.Text, f.txtmodelyili.Text))
                                                f.txtmarka.Text = "Fiat Doblo"
                                            End Sub)
        ' The renamed row carries the brand changed inside loaded, so the in-place save also
        ' stores the other boxes.
        Assert.Equal(1, Count("TSERVISTANARAC", "SERARACPLAKA='06 DEF 903' AND SERARACMARKA='Fiat Doblo'"))
    End Sub

    <Fact>
    Public Sub AracRefusesNoPlateADuplicatePlateAndDeletingAVehicleInUse()
        ' The value Define returns is stored as an activity's vehicle, which puts the vehicle in
        ' use and makes its delete refused.
        TestServer.Sql("INSERT INTO TSERVISAKT (SERAKTSERID, SERAKTARAC) VALUES (0, @p0)", Define("TSERVISTANARAC", "SERARACPLAKA", "06 DEF 906"))
        Dim f = Open(Of FrmAracTan)("Araç Tanımları")
        ' The plate without spaces is refused as a duplicate of "06 DEF 906", after the save
        ' question. The save question and the duplicate message are the first two entries of the
        ' list passed to Refuses.
        f.txtplaka.Text = "06DEF906"
        f.BarButtonItem1.PerformClick()
        Assert.Equal(0, Count("TSERVISTANARAC", "SERARACPLAKA='06DEF906'"))
        Refuses(Window(f), "06 DEF 906", "Kayıt Edilsin mi ?", "Plaka Daha Önce Tanımlanmış ...", "Lütfen Araç Plakası Giriniz ...",
                "06 DEF 906 Plakalı Araç Serviste Kullanılmaktadır, Silinemez ...")
    End Sub

    <Fact>
    Public Sub AracSaysWhyASaveFails()
        ' The connection string is changed so the login fails, and Finally restores it, so later
        ' tests still connect even if this one fails.
        Dim server = ObredexCommon.Islemler.Command.Connection.ConnectionString
        ObredexCommon.Islemler.Command.Connection.ConnectionString = server.Replace("QuaveRex.1", "Yanlis")
        Try
            Using f = Open(Of FrmAracTan)("Araç Tanımları")
                ' Messages from opening the window are cleared, so Single sees only the failed
                ' save's message, which must carry the server's login error text.
                Messages.Said.Clear()
                f.txtplaka.Text = "06 DEF 911"
                f.BarButtonItem1.PerformClick()
                Assert.Contains("Login failed", Messages.Said.Single())
            End Using
        Finally
            ObredexCommon.Islemler.Command.Connection.ConnectionString = server
        End Try
    End Sub

    <Fact>
    Public Sub GonderiListsExportsSavesLoadsUpdatesDeletesClearsAndClosesAfterAsking()
        Define("TSERVISGONTIP", "GONTIPACIKLAMA", "Kargo G1")
        ' Unlike the vehicle window, this one maps Close, so the common steps also check asking
        ' before closing.
        CommonSteps(Window(Open(Of FrmGonderiTan)("Gönderi Tipleri")), "Kargo G")
    End Sub

    <Fact>
    Public Sub GonderiRefusesNoDescriptionAndDeletingATypeInUse()
        ' An activity row references the defined shipment type, so its delete must be refused.
        TestServer.Sql("INSERT INTO TSERVISAKT (SERAKTSERID, SERAKTGONTIP) VALUES (0, @p0)", Define("TSERVISGONTIP", "GONTIPACIKLAMA", "Kargo G7"))
        Refuses(Window(Open(Of FrmGonderiTan)("Gönderi Tipleri")), "Kargo G7", "Lütfen Gönderi Tipi Açıklaması Giriniz ...",
                "Silmek İstediğiniz Gönderi Tipi Mevcut Bir Aktivite'de Kullanılmaktadır, Silinemez ...")
    End Sub

    <Fact>
    Public Sub KategoriListsExportsSavesLoadsUpdatesDeletesClearsAndClosesAfterAsking()
        Define("TSERVISTANTIP", "SERTIPACIKLAMA", "Montaj K1")
        CommonSteps(Window(Open(Of FrmKategoriTan)("Servis Kategorileri")), "Montaj K")
        ' The renamed category is stored with SERTIPTIPI 1.
        Assert.Equal(1, Count("TSERVISTANTIP", "SERTIPACIKLAMA='Montaj K3' AND SERTIPTIPI=1"))
    End Sub

    <Fact>
    Public Sub KategoriRefusesNoDescriptionAndDeletingACategoryInUse()
        ' A service row's category refers to the defined one, making it in use.
        TestServer.Sql("INSERT INTO TSERVIS (SERNO, SERKATEGORI) VALUES ('K7', @p0)", Define("TSERVISTANTIP", "SERTIPACIKLAMA", "Montaj K7"))
        Refuses(Window(Open(Of FrmKategoriTan)("Servis Kategorileri")), "Montaj K7", "Lütfen Kategori Açıklaması Giriniz ...",
                "Mevcutta Bir Serviste Kullanılmaktadır, Silinemez ...")
    End Sub

    ''' <summary>Answers the next picker of type T with the row whose field holds value, after click opens it.</summary>
    Private Shared Sub Pick(Of T As FrmListBase)(field As String, value As String, click As Action)
        ' The handler is registered before click opens the dialog. If the value isn't in the list,
        ' the dialog is closed instead of left open.
        TestServer.OnDialog(Of T)(Sub(d)
                                      If Focus(d.GridView1, field, value) < 0 Then d.Close() Else d.btnSec.PerformClick()
                                  End Sub)
        click()
    End Sub

    ' ---------------------------------------------------------------- FrmEkipTan (teams)

    ''' <summary>Picks a user in the member box and confirms it, as the user adds a member.</summary>
    Private Shared Sub AddMember(f As FrmEkipTan, kulKod As String)
        ' Setting the edit value alone doesn't add a member; the confirm button does.
        f.txtPersonel.EditValue = kulKod
        f.btnOnay.PerformClick()
    End Sub

    <Fact>
    Public Sub EkipSavesATeamWithItsMembersLoadsAndUpdatesIt()
        Using f = Open(Of FrmEkipTan)("Ekip Tanımları")
            f.txtAciklama.Text = "Ekip E1"
            f.txtPersonel.EditValue = "AHMET"
            ' Choosing a user fills the task box with that user's task before confirming.
            Assert.Equal("Teknik Servis", f.txtgorev.Text)
            f.btnOnay.PerformClick()
            AddMember(f, "AYSE")
            f.btn_Kaydet.PerformClick()
            Assert.Equal({"Kayıt Edilsin mi ?", "Kayıt Edildi ..."}, Messages.Said)
            ' id is the saved team's key. It is reused to check that the later update changes this
            ' same team instead of adding one.
            Dim id = TestServer.Sql("SELECT EKIPID FROM TSERVISEKIP WHERE EKIPACIK='Ekip E1'")
            ' Both members are stored under the team with its description. The second member's
            ' task differs from the first's, so each has its own task.
            Assert.Equal(2, Count("TSERVISTANEKIP", "EKIPFISID=@p0 AND EKIPFISACIK='Ekip E1' AND (EKIPKULKOD='AHMET' AND EKIPGOREV='Teknik Servis' OR EKIPKULKOD='AYSE' AND EKIPGOREV=@p1)", id, "Satış"))
            ' Clearing right after a save asks nothing; the description and member list empty.
            f.BarButtonItem2.PerformClick()
            Assert.Equal(("", 0), (f.txtAciklama.Text, f.GridView1.DataRowCount))
            Assert.True(Focus(f.GridView2, "EKIPACIK", "Ekip E1") >= 0)
            f.GridControl2.PerformDoubleClick()
            ' Double-clicking the team list reloads description and both members and enables
            ' Delete.
            Assert.Equal(("Ekip E1", 2, True), (f.txtAciklama.Text, f.GridView1.DataRowCount, f.btn_Sil.Enabled))
            f.txtAciklama.Text = "Ekip E2"
            ' The cell button in GridColumn2 of the second member's row removes that member. Its
            ' question is cleared next, so the assertion below sees only the save's messages.
            f.GridView1.PerformCellButtonClick(Focus(f.GridView1, "EKIPKULKOD", "AYSE"), f.GridColumn2)
            Messages.Said.Clear()
            f.btn_Kaydet.PerformClick()
            Assert.Equal({"Kayıt Edilsin mi ?", "Kayıt Edildi ..."}, Messages.Said)
            Assert.Equal(1, Count("TSERVISEKIP", "EKIPID=@p0 AND EKIPACIK='Ekip E2'", id))
            ' The update rewrites the member rows: only one remains, and it carries the new
            ' description.
            Assert.Equal(1, Count("TSERVISTANEKIP", "EKIPFISID=@p0", id))
            Assert.Equal(1, Count("TSERVISTANEKIP", "EKIPFISID=@p0 AND EKIPFISACIK='Ekip E2' AND EKIPKULKOD='AHMET'", id))
        End Using
    End Sub

    <Fact>
    Public Sub EkipAddsAMemberOnAWindowNotClearedFirst()
        ' The window is built directly instead of from the menu, so it never went through
        ' clearing. Adding a member must still work and say nothing.
        Using f As New FrmEkipTan()
            f.Show()
            AddMember(f, "AHMET")
            Assert.Equal((1, 0), (f.GridView1.DataRowCount, Messages.Said.Count))
        End Using
    End Sub

    <Fact>
    Public Sub EkipDeletesATeamAfterAsking()
        Using f = Open(Of FrmEkipTan)("Ekip Tanımları")
            f.txtAciklama.Text = "Ekip E3"
            AddMember(f, "MEHMET")
            f.btn_Kaydet.PerformClick()
            Dim id = TestServer.Sql("SELECT EKIPID FROM TSERVISEKIP WHERE EKIPACIK='Ekip E3'")
            Answer(False)
            f.btn_Sil.PerformClick()
            Assert.Equal(1, Count("TSERVISEKIP", "EKIPID=@p0", id))
            Answer(True)
            f.btn_Sil.PerformClick()
            Assert.Equal({"Kayıt Silinsin mi ?", "Kayıt Silindi ..."}, Messages.Said)
            ' Deleting a team also removes its member rows, and the team leaves the list.
            Assert.Equal((0, 0), (Count("TSERVISEKIP", "EKIPID=@p0", id), Count("TSERVISTANEKIP", "EKIPFISID=@p0", id)))
            Assert.Equal(-1, Focus(f.GridView2, "EKIPACIK", "Ekip E3"))
        End Using
    End Sub

    <Fact>
    Public Sub EkipExportsItsMembersAndTeams()
        Using f = Open(Of FrmEkipTan)("Ekip Tanımları")
            f.txtAciklama.Text = "Ekip E4"
            AddMember(f, "AHMET")
            ' The first export covers the members grid. Saving with btn_Kaydet_Yeni clears the
            ' form, and the third group's export then lists the saved team.
            Assert.Contains("Ahmet Yılmaz", Exported(Sub() f.GroupControl1.PerformButtonClick(0)))
            f.btn_Kaydet_Yeni.PerformClick()
            Assert.Equal("", f.txtAciklama.Text)
            Assert.Contains("Ekip E4", Exported(Sub() f.GroupControl3.PerformButtonClick(0)))
        End Using
    End Sub

    <Fact>
    Public Sub EkipAsksBeforeClearingOrClosingWithUnsavedChanges()
        ' Not in a Using block, because the last close must dispose the window itself, as asserted
        ' at the end.
        Dim f = Open(Of FrmEkipTan)("Ekip Tanımları")
        f.txtAciklama.Text = "Ekip E5"
        Answer(False)
        ' BarButtonItem2 clears and BarButtonItem1 closes; with Cancel both keep the typed
        ' description and the window.
        f.BarButtonItem2.PerformClick()
        f.BarButtonItem1.PerformClick()
        ' The window must still be visible after the cancelled close.
        Assert.Equal(("Ekip E5", True), (f.txtAciklama.Text, f.Visible))
        Answer(True)
        f.BarButtonItem2.PerformClick()
        Assert.Equal("", f.txtAciklama.Text)
        f.txtAciklama.Text = "Ekip E5"
        f.BarButtonItem1.PerformClick()
        ' Answer(True) cleared the cancelled questions, so only the accepted clear and close
        ' questions remain.
        Assert.Equal({"Kaydedilmemiş Değişiklikler Var, Yeni Kayıt Açılsın mı ?", "Kaydedilmemiş Değişiklikler Var, Çıkılsın mı ?"}, Messages.Said)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub EkipRefusesNoMemberNoTaskATwiceMemberNoNameAndNoMembers()
        Using f = Open(Of FrmEkipTan)("Ekip Tanımları")
            ' The checks run in order: no user picked, then task emptied, then a valid add with
            ' task "Usta", then the same user again refused as already chosen.
            f.btnOnay.PerformClick()
            f.txtPersonel.EditValue = "AHMET"
            f.txtgorev.EditValue = Nothing
            f.btnOnay.PerformClick()
            f.txtgorev.Text = "Usta"
            f.btnOnay.PerformClick()
            AddMember(f, "AHMET")
            Assert.Equal({"Lütfen Personel Seçiniz ...", "Lütfen Personel Görevi Giriniz ...", "Personel Daha Önce Seçilmiş ..."}, Messages.Said)
            Assert.Equal(1, f.GridView1.DataRowCount)
            Dim teams = Count("TSERVISEKIP", "1=1")
            Messages.Said.Clear()
            ' The first save is refused for the missing description. After removing the only
            ' member, the second save is refused for having no member, so no team row is added.
            f.btn_Kaydet.PerformClick()
            f.txtAciklama.Text = "Ekip E6"
            f.GridView1.PerformCellButtonClick(0, f.GridColumn2)
            f.btn_Kaydet.PerformClick()
            Assert.Equal({"Lütfen Ekip Açıklaması Giriniz ...", "Seçili Personeli Kaldırmak İstediğinizden Emin Misiniz ...", "Lütfen Personel Seçiniz ..."}, Messages.Said)
            Assert.Equal(teams, Count("TSERVISEKIP", "1=1"))
        End Using
    End Sub

    ' ---------------------------------------------------------------- FrmSeriNoTan (serial numbers)

    <Fact>
    Public Sub SeriNoSavesWithPickersLoadsAndUpdates()
        ' The customer is inserted so the customer picker can find DEF-C1.
        TestServer.Sql("INSERT INTO CARKART (CARKOD, CARUNVAN, CARCALFLAG, CARYAZADRNO) VALUES ('DEF-C1', 'Tanım Müşterisi', 1, 1)")
        Using f = Open(Of FrmSeriNoTan)("Seri Numaraları")
            ' KMP2024001 must already be listed before anything is saved.
            Assert.True(Focus(f.GridViewSeriNo, "SERINO", "KMP2024001") >= 0)
            f.txtSeriNo.Text = "SN-S1"
            Pick(Of FrmListStk)("STKKOD", "POMPA-20", Sub() f.txtStkKod.PerformClick(0))
            Pick(Of FrmListCarKart)("CARKOD", "DEF-C1", Sub() f.txtCarKod.PerformClick(0))
            ' Each pick fills the matching name box: the stock's description and the customer's
            ' title.
            Assert.Equal(("Hidrofor Pompası 20 m", "Tanım Müşterisi"), (f.txtStkCins.Text, f.txtCarUnvan.Text))
            f.txtAciklama1.Text = "Garantili"
            f.btnKaydet.PerformClick()
            Assert.Equal({"Kayıt Edilsin mi ?", "Kayıt Edildi ..."}, Messages.Said)
            Assert.Equal(1, Count("TSERVISTANSERINO", "SERINO='SN-S1' AND STKKOD='POMPA-20' AND STKCINS=@p0 AND CARKOD='DEF-C1' AND ACIKLAMA1='Garantili'", "Hidrofor Pompası 20 m"))
            ' After a save the id box reads "0" and the serial box is empty.
            Assert.Equal(("0", ""), (f.txtId.Text, f.txtSeriNo.Text))
            ' The list is refreshed so the new serial can be focused and loaded.
            f.btnYenile.PerformClick()
            Focus(f.GridViewSeriNo, "SERINO", "SN-S1")
            f.GridControl1.PerformDoubleClick()
            Assert.Equal(("POMPA-20", "Garantili"), (f.txtStkKod.Text, f.txtAciklama1.Text))
            f.txtAciklama1.Text = "Garanti dışı"
            f.btnKaydet.PerformClick()
            Assert.Equal(1, Count("TSERVISTANSERINO", "SERINO='SN-S1' AND ACIKLAMA1=@p0", "Garanti dışı"))
        End Using
    End Sub

    <Fact>
    Public Sub SeriNoDeletesAfterAskingAndAsksBeforeLoadingOrClosingOverChanges()
        TestServer.Sql("INSERT INTO TSERVISTANSERINO (SERINO, STKKOD, CARKOD) VALUES ('SN-S3', 'FLT-01', 'DEF-C2')")
        Dim f = Open(Of FrmSeriNoTan)("Seri Numaraları")
        Focus(f.GridViewSeriNo, "SERINO", "SN-S3")
        f.GridControl1.PerformDoubleClick()
        Answer(False)
        f.btnSil.PerformClick()
        Assert.Equal(1, Count("TSERVISTANSERINO", "SERINO='SN-S3'"))
        Answer(True)
        f.btnSil.PerformClick()
        Assert.Equal({"Kayıt Silinsin mi ?", "Kayıt Silindi ..."}, Messages.Said)
        Assert.Equal((0, -1), (Count("TSERVISTANSERINO", "SERINO='SN-S3'"), Focus(f.GridViewSeriNo, "SERINO", "SN-S3")))
        f.txtSeriNo.Text = "SN-S4"
        Answer(False)
        ' The typed serial is unsaved, so loading another row asks. Cancelling keeps the typed
        ' serial, and the following close is cancelled as well.
        Focus(f.GridViewSeriNo, "SERINO", "KMP2024002")
        f.GridControl1.PerformDoubleClick()
        f.btnKapat.PerformClick()
        ' Two questions were asked: one for the load and one for the close.
        Assert.Equal(("SN-S4", True, 2), (f.txtSeriNo.Text, f.Visible, Messages.Said.Count))
        Answer(True)
        f.btnKapat.PerformClick()
        Assert.Equal({"Kaydedilmemiş Değişiklikler Var, Çıkılsın mı ?"}, Messages.Said)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub SeriNoRefusesNoSerialNoStockNoCustomerAndADefinedSerial()
        Using f = Open(Of FrmSeriNoTan)("Seri Numaraları")
            Dim before = Count("TSERVISTANSERINO", "1=1")
            ' Each save fills one more box, so the messages show the checks in order: serial,
            ' stock, customer, then the serial already being defined.
            f.btnKaydet.PerformClick()
            f.txtSeriNo.Text = "KMP2024001"
            f.btnKaydet.PerformClick()
            f.txtStkKod.Text = "KMP-100"
            f.btnKaydet.PerformClick()
            f.txtCarKod.Text = "120.003"
            f.btnKaydet.PerformClick()
            Assert.Equal({"Lütfen Seri No Giriniz ...", "Lütfen Stok Kodu Giriniz ...", "Lütfen Cari Kodu Giriniz ...", "Seri Numarası Daha Önce Tanımlanmış!"}, Messages.Said)
            Assert.Equal(before, Count("TSERVISTANSERINO", "1=1"))
        End Using
    End Sub

    ' ---------------------------------------------------------------- FrmArizaTan (fault definitions)

    ''' <summary>The texts of a tree's nodes, each followed by its children's in brackets.</summary>
    Private Shared Function Tree(nodes As DevExpress.XtraTreeList.Nodes.TreeListNodes) As String
        ' The function is recursive, and nodes without children add no brackets. An empty tree
        ' gives "". For example, two roots where the first has one child give "A[B],C".
        Return String.Join(",", nodes.Select(Function(n) n("SERARIZACOZACIK").ToString() & If(n.Nodes.Count = 0, "", "[" & Tree(n.Nodes) & "]")))
    End Function

    <Fact>
    Public Sub ArizaSavesItsSolutionTreePartsAndSpecialCodesShowsThemAgainAndUpdates()
        Using f = Open(Of FrmArizaTan)("Arıza Tanımları")
            Assert.Equal(("Ürün Grubu", "Öncelik", "n2"), (f.lblOzKod1.Text, f.lblOzKod3.Text, f.colSERARIZASTKMIKTAR.DisplayFormat.FormatString))
            f.txtarizakod.Text = "AR-A1" : f.txtaciklama.Text = "Basınç düşük" : f.txtaciklama2.Text = "Hat"
            Pick(Of FrmListOzkod)("OZKOD", "KOMPRESOR", Sub() f.txtOzKod1.PerformClick(0))
            Pick(Of FrmListOzkod)("OZKOD", "ACIL", Sub() f.txtOzKod3.PerformClick(0))
            ' BarButtonItem3 adds a top-level node, and BarButtonItem4 adds a child under the
            ' focused node, as Nodes(0).Nodes(0) shows.
            f.BarButtonItem3.PerformClick()
            f.TreeList1.SetNodeText(f.TreeList1.Nodes(0), "Kaçak var")
            f.TreeList1.FocusedNode = f.TreeList1.Nodes(0)
            f.BarButtonItem4.PerformClick()
            f.TreeList1.SetNodeText(f.TreeList1.Nodes(0).Nodes(0), "Contayı değiştir")
            f.BarButtonItem3.PerformClick()
            f.TreeList1.SetNodeText(f.TreeList1.Nodes(1), "Motor ısınıyor")
            Dim parts = f.GridViewArizaStoklar
            ' The cell buttons of GridColumn10 and GridColumn12 open the stock and unit pickers
            ' for part row 0.
            Pick(Of FrmListStk)("STKKOD", "KMP-100", Sub() parts.PerformCellButtonClick(0, f.GridColumn10))
            Pick(Of FrmListStkBirim)("STKBIRIMKOD", "TAKIM", Sub() parts.PerformCellButtonClick(0, f.GridColumn12))
            parts.SetRowCellValue(0, "SERARIZASTKMIKTAR", 2.5D)
            parts.FocusedRowHandle = 1
            ' Only "Filtre" is typed for row 1, yet the stored row has code FLT-01 with its name
            ' and unit, so the typed text is resolved to a stock.
            parts.SetFocusedRowCellValue("SERARIZASTKKOD", "Filtre")
            parts.SetRowCellValue(1, "SERARIZASTKMIKTAR", 1D)
            f.btnKaydet.PerformClick()
            Assert.Equal({"Kayıt Edilsin mi ?", "Kayıt Edildi ..."}, Messages.Said)
            Dim id = TestServer.Sql("SELECT SERARIZAID FROM TSERVISTANARIZA WHERE SERARIZAKOD='AR-A1' AND SERARIZAACIK2='Hat' AND SERARIZAOZKOD1='KOMPRESOR' AND SERARIZAOZKOD3='ACIL'")
            Assert.Equal(2, Count("TSERVISTANARIZASTK", "SERARIZAID=@p0 AND (SERARIZASTKKOD='KMP-100' AND SERARIZASTKBRM='TAKIM' AND SERARIZASTKMIKTAR=2.5 OR SERARIZASTKKOD='FLT-01' AND SERARIZASTKCINS='Hava Filtresi' AND SERARIZASTKBRM='ADET' AND SERARIZASTKMIKTAR=1)", id))
            ' The child node is stored with the key of "Kaçak var" from the same fault as its
            ' parent id.
            Assert.Equal(1, Count("TSERVISTANARIZACOZ c", "SERARIZACOZFISID=@p0 AND SERARIZACOZACIK=@p1 AND SERARIZACOZPARENTID=(SELECT SERARIZACOZKEYID FROM TSERVISTANARIZACOZ WHERE SERARIZACOZFISID=@p0 AND SERARIZACOZACIK='Kaçak var')", id, "Contayı değiştir"))
            f.btnYeni.PerformClick()
            Assert.Equal(("", ""), (f.txtarizakod.Text, Tree(f.TreeList1.Nodes)))
            Focus(f.GridViewListTanAriza, "SERARIZAKOD", "AR-A1")
            ' Enter on the list loads a fault just as a double click does; once loaded, the code
            ' box is disabled.
            f.GridControl1.PerformKeyDown(Keys.Enter)
            Assert.Equal(("Basınç düşük", "ACIL", False), (f.txtaciklama.Text, f.txtOzKod3.Text, f.txtarizakod.Enabled))
            Assert.Equal("Kaçak var[Contayı değiştir],Motor ısınıyor", Tree(f.TreeList1.Nodes))
            ' The parts come back with FLT-01 before KMP-100, followed by one empty row for a new
            ' entry.
            Assert.Equal({"FLT-01", "KMP-100", ""}, {0, 1, 2}.Select(Function(h) parts.GetRowCellValue(h, "SERARIZASTKKOD").ToString()))
            f.txtaciklama.Text = "Basınç çok düşük"
            f.TreeList1.FocusedNode = f.TreeList1.Nodes(1)
            f.BarButtonItem4.PerformClick()
            f.TreeList1.SetNodeText(f.TreeList1.Nodes(1).Nodes(0), "Fanı temizle")
            f.btnKaydet.PerformClick()
            Assert.Equal(1, Count("TSERVISTANARIZA", "SERARIZAID=@p0 AND SERARIZAACIK=@p1", id, "Basınç çok düşük"))
            ' The second save adds only the new child, for 4 nodes, and keeps 2 part rows rather
            ' than duplicating them.
            Assert.Equal((4, 2), (Count("TSERVISTANARIZACOZ", "SERARIZACOZFISID=@p0", id), Count("TSERVISTANARIZASTK", "SERARIZAID=@p0", id)))
            Focus(f.GridViewListTanAriza, "SERARIZAKOD", "AR-A1")
            f.GridControl1.PerformDoubleClick()
            ' Reloading shows the child added during the update under "Motor ısınıyor".
            Assert.Equal("Kaçak var[Contayı değiştir],Motor ısınıyor[Fanı temizle]", Tree(f.TreeList1.Nodes))
        End Using
    End Sub

    <Fact>
    Public Sub ArizaSavesAPartWithNoQuantity()
        Using f = Open(Of FrmArizaTan)("Arıza Tanımları")
            f.txtarizakod.Text = "AR-A5" : f.txtaciklama.Text = "Sızıntı"
            f.GridViewArizaStoklar.FocusedRowHandle = 0
            f.GridViewArizaStoklar.SetFocusedRowCellValue("SERARIZASTKKOD", "Filtre")
            f.btnKaydet.PerformClick()
            Assert.Equal({"Kayıt Edilsin mi ?", "Kayıt Edildi ..."}, Messages.Said)
            ' A part saved without a quantity is stored with quantity 0.
            Assert.Equal(1, Count("TSERVISTANARIZASTK", "SERARIZASTKKOD='FLT-01' AND SERARIZASTKMIKTAR=0 AND SERARIZAID=(SELECT SERARIZAID FROM TSERVISTANARIZA WHERE SERARIZAKOD='AR-A5')"))
        End Using
    End Sub

    <Fact>
    Public Sub ArizaDeletesAfterAsking()
        Using f = Open(Of FrmArizaTan)("Arıza Tanımları")
            f.txtarizakod.Text = "AR-A2" : f.txtaciklama.Text = "Ses var"
            f.BarButtonItem3.PerformClick()
            f.TreeList1.SetNodeText(f.TreeList1.Nodes(0), "Rulman")
            f.btnKaydet.PerformClick()
            Dim id = TestServer.Sql("SELECT SERARIZAID FROM TSERVISTANARIZA WHERE SERARIZAKOD='AR-A2'")
            Answer(False)
            f.btnSil.PerformClick()
            Assert.Equal(1, Count("TSERVISTANARIZA", "SERARIZAID=@p0", id))
            Answer(True)
            f.btnSil.PerformClick()
            Assert.Equal({"Kayıt Silinsin mi ?", "Kayıt Silindi ..."}, Messages.Said)
            ' Deleting a fault also removes its solution nodes, clears the code box, and drops the
            ' fault from the list.
            Assert.Equal((0, 0), (Count("TSERVISTANARIZA", "SERARIZAID=@p0", id), Count("TSERVISTANARIZACOZ", "SERARIZACOZFISID=@p0", id)))
            Assert.Equal((-1, ""), (Focus(f.GridViewListTanAriza, "SERARIZAKOD", "AR-A2"), f.txtarizakod.Text))
        End Using
    End Sub

    <Fact>
    Public Sub ArizaAsksBeforeClearingOrClosingWithUnsavedChanges()
        Dim f = Open(Of FrmArizaTan)("Arıza Tanımları")
        f.txtaciklama.Text = "Titreşim"
        Answer(False)
        f.btnYeni.PerformClick()
        f.btnKapat.PerformClick()
        ' The cancelled clear and close each asked once, and the text and window stayed.
        Assert.Equal(("Titreşim", True, 2), (f.txtaciklama.Text, f.Visible, Messages.Said.Count))
        Answer(True)
        f.btnYeni.PerformClick()
        Assert.Equal("", f.txtaciklama.Text)
        f.txtaciklama.Text = "Titreşim"
        f.btnKapat.PerformClick()
        Assert.Equal({"Kaydedilmemiş Değişiklikler Var, Yeni Kayıt Açılsın mı ?", "Kaydedilmemiş Değişiklikler Var, Çıkılsın mı ?"}, Messages.Said)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub ArizaExportsItsList()
        TestServer.Sql("INSERT INTO TSERVISTANARIZA (SERARIZAKOD, SERARIZAACIK) VALUES ('AR-A3', 'Yağ kaçağı')")
        Using f = Open(Of FrmArizaTan)("Arıza Tanımları")
            Assert.Contains("AR-A3", Exported(Sub() f.GroupControl2.PerformButtonClick(0)))
        End Using
    End Sub

    <Fact>
    Public Sub ArizaRefusesNoCodeNoDescriptionADefinedCodeAndDeletingAUsedCode()
        TestServer.Sql("INSERT INTO TSERVISTANARIZA (SERARIZAKOD, SERARIZAACIK) VALUES ('AR-A4', 'Elektrik')")
        ' A fault record referencing AR-A4 makes the code used, so its delete must be refused.
        TestServer.Sql("INSERT INTO TSERVISARIZA (SERFISID, ARIZAKOD) VALUES (0, 'AR-A4')")
        Using f = Open(Of FrmArizaTan)("Arıza Tanımları")
            Dim before = Count("TSERVISTANARIZA", "1=1")
            ' Each save fixes one gap, so the messages show the checks in order: code,
            ' description, then code already defined.
            f.txtaciklama.Text = "Kısa devre"
            f.btnKaydet.PerformClick()
            f.txtaciklama.Text = ""
            f.txtarizakod.Text = "AR-A4"
            f.btnKaydet.PerformClick()
            f.txtaciklama.Text = "Kısa devre"
            f.btnKaydet.PerformClick()
            Assert.Equal(before, Count("TSERVISTANARIZA", "1=1"))
            Focus(f.GridViewListTanAriza, "SERARIZAKOD", "AR-A4")
            f.GridControl1.PerformDoubleClick()
            f.btnSil.PerformClick()
            Assert.Equal({"Lütfen Arıza Kodu Giriniz ...", "Lütfen Açıklama Giriniz ...", "Arıza Kodu Daha Önce Tanımlanmış ...", "Kullanılmış Arıza Kodu Silinemez ..."}, Messages.Said)
            Assert.Equal(1, Count("TSERVISTANARIZA", "SERARIZAKOD='AR-A4'"))
        End Using
    End Sub
End Class
