' Saves a customer service or request record from the FrmService form. The click handler validates
' the form against the CARKART, STKKART and TSERVISTANSERINO tables, then asks for confirmation.
' It then writes one TSERVIS row and its TSERVISARIZA fault lines inside a single transaction on
' the shared Baglan connection. A new record takes its number from the EVRAKNO counter and gets
' its key from the identity value; an existing record, found by the number in txtkayitno, is
' updated and its fault lines are replaced. After the commit, the form holds the key, reloads the
' attached documents, and may start a blank record.
Imports ObredexForms.Islemler
Imports ObredexCariForms
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Enums
Imports ObredexComponents
Imports ObredexStokForms
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraMap.Native
Imports DevExpress.Skins
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraTabbedMdi
Imports System.Web.Script.Serialization

Partial Public Class FrmService
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Handles both save buttons; the only difference comes after the commit, where e.Item.Name
    ''' decides whether the form is reset for a new entry. Validation happens before any write, and
    ''' every failed check ends the click with Exit Sub.
    ''' </summary>
    Private Sub btn_Kaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btn_Kaydet.ItemClick, btn_KaydetYeni.ItemClick
        Try
            Try

                Dim servisMi As Integer = 0
                Dim garantiMi As Integer = 0

                ' Closing an already open Baglan before Open means the handler always starts from
                ' a freshly opened connection, whatever an earlier call left behind.
                If (Baglan.State = ConnectionState.Open) Then
                    Baglan.Close()
                End If
                Baglan.Open()
                Dim Kmt As New SqlClient.SqlCommand
                Kmt.Connection = Baglan
                Dim Dr As SqlClient.SqlDataReader = Nothing
                ' The customer code must be present before it is looked up, because the lookup
                ' below uses the trimmed text as its key.
                If txtCarKod.Text = "" Then
                    Msg.Mesaj("Lütfen Müşteri Seçimi Yapınız ...", True)
                    txtCarKod.Focus()
                    Exit Sub
                End If

                Kmt.Parameters.Clear()
                ' A matching CARKART row must exist and its CARCALFLAG must not be 0. A missing
                ' row and a zero flag each stop the save with their own message.
                Kmt.CommandText = "select * from CARKART WITH(NOLOCK) WHERE CARKOD=@CARKOD"
                Kmt.Parameters.AddWithValue("@CARKOD", txtCarKod.Text.Trim)
                Dr = Kmt.ExecuteReader()
                If Dr.Read() Then
                    ' The reader is closed before the flag is checked, because Kmt runs further
                    ' commands on the same connection and the open reader would otherwise block
                    ' them.
                    Dim CarCalFlag As Integer = CInt(Dr("CARCALFLAG").ToString())
                    Dr.Close()
                    If CarCalFlag = 0 Then
                        Msg.Mesaj("Belirtmiş Olduğunuz Müşteri Çalışma Durumu Kapalı Olarak İşaretlenmiş ...", True)
                        txtCarKod.Focus()
                        Exit Sub
                    End If
                Else
                    Dr.Close()
                    Msg.Mesaj("Belirtmiş Olduğunuz Müşteri Tabloda Bulunamadı ...", True)
                    txtCarKod.Focus()
                    If (Baglan.State = ConnectionState.Open) Then
                        Baglan.Close()
                    End If
                    Exit Sub
                End If

                If txtyetkili.Text = "" Then
                    Msg.Mesaj("Lütfen Yetkili Giriniz ...", True)
                    txtyetkili.Focus()
                    Exit Sub
                End If

                Dim SerTalepVar As String = ""
                ' The word chosen here, Servis or Talep depending on the toggle, is only put into
                ' the messages, so users see the record kind they chose.
                SerTalepVar = If(chkServis.IsOn, "Servis", "Talep")

                ' The start and end times are kept as "HH:mm" strings. These are compared with
                ' each other below and written into the SQL text, and they stay empty when the
                ' editor has no value.
                Dim EskiSerBasTime As String = If(txtbaslangic.EditValue Is Nothing, "", CType(txtbaslangic.EditValue, DateTime).ToString("HH:mm"))
                Dim EskiSerBitisTime As String = If(txtbitis.EditValue Is Nothing, "", CType(txtbitis.EditValue, DateTime).ToString("HH:mm"))


                If txtkayittarih.EditValue Is Nothing Then
                    Msg.Mesaj("Lütfen " & SerTalepVar & " Tarihi Giriniz ...", True)
                    txtkayittarih.Focus()
                    Exit Sub
                Else
                    ' Fixed-width yyyyMMdd strings compare in the same order as the dates they
                    ' encode, so a string test is enough here. A registration date before today
                    ' does not block the save; it only asks the user to confirm.
                    If CType(txtkayittarih.EditValue, DateTime).ToString("yyyyMMdd") < Now.ToString("yyyyMMdd") Then
                        Dim question As String = ""
                        question = "Dikkat " & SerTalepVar & " Tarihi Bugünden Küçük ..." & vbCrLf & "Yinede Kayıt İşlemine Devam Etmek İstediğinizden Emin misiniz ..."
                        Dim Cevap = Msg.Sor(question, True)
                        If Cevap = DialogResult.OK Then
                        Else
                            Exit Sub
                        End If
                    End If
                End If

                If txtstkkod.Text = "" Then
                    Msg.Mesaj("Lütfen Ürün Kodu Seçimi Yapınız ...", True)
                    txtstkkod.Focus()
                    Exit Sub
                End If
                ' Same rule as for the customer: the product code must exist in STKKART, and an
                ' STKCALFLAG of 0 blocks the save.
                Kmt.Parameters.Clear()
                Kmt.CommandText = "SELECT * FROM STKKART WITH(NOLOCK) WHERE STKKOD=@STKKOD"
                Kmt.Parameters.AddWithValue("@STKKOD", txtstkkod.Text.Trim)
                Dr = Kmt.ExecuteReader()
                If Dr.Read Then
                    Dim STKCALFLAG As Integer = CInt(Dr("STKCALFLAG").ToString())
                    Dr.Close()
                    If STKCALFLAG = 0 Then
                        Msg.Mesaj("Belirtmiş Olduğunuz Ürün Kapalı Olarak İşaretlenmiş ...", True)
                        txtstkkod.Focus()
                        If (Baglan.State = ConnectionState.Open) Then
                            Baglan.Close()
                        End If
                        Exit Sub
                    End If
                Else
                    Dr.Close()
                    Msg.Mesaj("Belirtmiş Olduğunuz Ürün Tabloda Bulunamadı ...", True)
                    txtstkkod.Focus()
                    If (Baglan.State = ConnectionState.Open) Then
                        Baglan.Close()
                    End If
                    Exit Sub
                End If

                If txtstkcins.Text = "" Then
                    Msg.Mesaj("Lütfen Ürün Cinsi Giriniz ...", True)
                    txtstkkod.Focus()
                    Exit Sub
                End If

                If txtSeriNo.Text = "" Then
                    Msg.Mesaj("Lütfen Ürün Seri No Giriniz ...", True)
                    txtSeriNo.Focus()
                    Exit Sub
                End If
                ' When no representative is chosen, the field is filled with the current user code
                ' and the click ends there, so the user must press save again to continue.
                If txttemsilci.EditValue = "" Then
                    txttemsilci.EditValue = Islemler.KulKod
                    Exit Sub
                End If
                If txtoncelikdurumu.Text = "" Then
                    Msg.Mesaj("Lütfen Öncelik Durumunu Seçiniz ...", True)
                    txtoncelikdurumu.Focus()
                    Exit Sub
                End If
                If txtarizatalep.Text = "" Then
                    Msg.Mesaj("Lütfen Arıza Talebini Giriniz ...", True)
                    txtarizatalep.Focus()
                    Exit Sub
                End If
                ' The length is counted on the untrimmed text, so "ab" fails this check while "ab
                ' " passes it.
                If txtarizatalep.Text.Length < 3 Then
                    Msg.Mesaj("Arıza Talebi En Az 3 Karakterden Oluşmalıdır ...", True)
                    txtarizatalep.Focus()
                    Exit Sub
                End If
                Dim Kayittarihi As String = ""
                Kayittarihi = If(txtkayittarih.EditValue Is Nothing, "", CType(txtkayittarih.EditValue, DateTime).ToString("yyyyMMdd"))
                ' In service mode, four date and time fields become mandatory, and three ordering
                ' rules apply. The registration date must be on or before the service start date,
                ' the start date must be on or before the end date, and the start time must be on
                ' or before the end time.
                If chkServis.IsOn Then
                    servisMi = 1
                    'Servis Seçili (Toggle On)
                    'servis için tahmini başlangıç tarihi doldurulmalı.
                    'servis için tahmini bitiş tarihi doldurulmalı.
                    If txtservisbastarih.EditValue Is Nothing Then
                        Msg.Mesaj("Lütfen Tahmini Servis Başlangıç Tarihini Giriniz ...", True)
                        txtservisbastarih.Focus()
                        Exit Sub
                    End If
                    If txtservisbittar.EditValue Is Nothing Then
                        Msg.Mesaj("Lütfen Tahmini Servis Bitiş Tarihini Giriniz ...", True)
                        txtservisbittar.Focus()
                        Exit Sub
                    End If
                    If txtbaslangic.EditValue Is Nothing Then
                        Msg.Mesaj("Lütfen Tahmini Servis Başlangıç Zamanı Giriniz ...", True)
                        txtbaslangic.Focus()
                        Exit Sub
                    End If
                    If txtbitis.EditValue Is Nothing Then
                        Msg.Mesaj("Lütfen Tahmini Servis Bitiş Zamanı Giriniz ...", True)
                        txtbitis.Focus()
                        Exit Sub
                    End If
                    If CType(txtkayittarih.EditValue, DateTime).ToString("yyyyMMdd") > CType(txtservisbastarih.EditValue, DateTime).ToString("yyyyMMdd") Then
                        Msg.Mesaj(SerTalepVar & " Kayıt Tarihi, Servis Başlangıç Tarihinden Büyük ...", True)
                        txtservisbastarih.Focus()
                        Exit Sub
                    End If
                    If CType(txtservisbastarih.EditValue, DateTime).ToString("yyyyMMdd") > CType(txtservisbittar.EditValue, DateTime).ToString("yyyyMMdd") Then
                        Msg.Mesaj("Servis Başlangıç Tarihi, Servis Bitiş Tarihinden Büyük ...", True)
                        txtservisbastarih.Focus()
                        Exit Sub
                    End If
                    ' The times are compared as "HH:mm" strings, with no regard to the dates. For
                    ' example, "09:30" is less than "17:00", but a start of "18:00" with an end of
                    ' "08:00" is rejected even when the end date is later.
                    If EskiSerBasTime > EskiSerBitisTime Then
                        Msg.Mesaj("Servis Tahmini Başlangıç Zamanı, Servis Tahmini Bitiş Zamanından Büyük ...", True)
                        txtbaslangic.Focus()
                        Exit Sub
                    End If
                Else
                    servisMi = 0
                    'Talep Seçili (Toggle Off)
                End If

                ' The warranty toggle becomes 0 or 1 and is written as SERGARANTIFLAG, just as
                ' servisMi is written as SERFLAG.
                If chkGaranti.IsOn Then
                    garantiMi = 1
                Else : garantiMi = 0
                End If
                Kmt.Parameters.Clear()
                ' Each CASE lets an empty parameter match every row for its column. With all three
                ' values filled, a row must match the customer, the product and the serial number
                ' together, which proves the serial number is registered to this customer.
                Kmt.CommandText = "SELECT* FROM TSERVISTANSERINO WHERE 
            STKKOD=CASE @STKKOD WHEN '' THEN STKKOD ELSE @STKKOD END AND
            CARKOD=CASE @CARKOD WHEN '' THEN CARKOD ELSE @CARKOD END AND
            SERINO=CASE @SERINO WHEN '' then SERINO ELSE @SERINO END"
                Kmt.Parameters.AddWithValue("@STKKOD", txtstkkod.Text.Trim)
                Kmt.Parameters.AddWithValue("@CARKOD", txtCarKod.Text.Trim())
                Kmt.Parameters.AddWithValue("@SERINO", txtSeriNo.Text.Trim())
                Dim adapterserino As New SqlClient.SqlDataAdapter(Kmt)
                Dim tableserino As New DataTable()
                adapterserino.Fill(tableserino)
                ' An empty result means the customer has no product with this serial number, so
                ' the save stops before any confirmation or write.
                If tableserino.Rows.Count = 0 Then
                    Msg.Mesaj("Müşteriye Ait Ürün Bulunamadı ...", True)
                    txtSeriNo.Focus()
                    Exit Sub
                End If
                Dim YeniKayitMi As Integer = 0

                ' Only an OK answer to the save confirmation goes on to the write; any other
                ' answer leaves the database untouched.
                If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
                Else
                    Exit Sub
                End If
                YeniKayitMi = 1
                Dim RefNo As Integer = 0
                ' An empty box or "0" means the record has never been saved, and RefNo 0 selects
                ' the insert branch. Any other text must parse as an integer, and it becomes the
                ' SERID that the update branch targets.
                If txtkayitno.Text.Trim = "" Or txtkayitno.Text = "0" Then
                    RefNo = 0
                Else
                    RefNo = CInt(txtkayitno.Text.Trim)
                End If

                Dim tran As SqlClient.SqlTransaction
                ' Kmt.Transaction must be set because, while a transaction is open on Baglan,
                ' SqlCommand refuses to run a command that has no transaction attached. Every
                ' write from here to the commit is undone together on failure.
                tran = Baglan.BeginTransaction
                Kmt.Transaction = tran
                Try

                    Dim Man As New Obredex.Data.TTech.Manage.ManageAktivite(Kmt, Islemler.SirketName)
                    Dim Conv As New Obredex.Convert
                    Dim Akt As Obredex.Data.TTech.MdlAktivite.Aktivite
                    Dim NewAkt As New Obredex.Data.TTech.MdlAktivite.Aktivite
                    NewAkt.TEKAKTREFNO = RefNo
                    NewAkt.TEKAKTSIRANO = 0
                    NewAkt.TEKAKTKOD = ""
                    NewAkt.TEKAKTMODUL = Moduller.Servis
                    NewAkt.TEKAKTDURUMU = Conv.EnumToDescriptionStr(Enums.ServisAktivite.SerTalepAcildi)
                    NewAkt.TEKAKTTAR = Now
                    NewAkt.TEKAKTEKLEMETAR = Now
                    NewAkt.TEKAKTGUNCELLEMETAR = Now
                    NewAkt.TEKAKTEKLEYEN = Islemler.KulKod
                    NewAkt.TEKAKTGUNCELLEYEN = Islemler.KulKod
                    NewAkt.TEKAKTHATIRLAT = False
                    Akt = NewAkt

                    ' These parameters are added once and stay attached to Kmt for both the
                    ' TSERVIS insert and the TSERVIS update. SQL text that does not use them
                    ' simply ignores them.
                    Kmt.Parameters.Clear()
                    Kmt.Parameters.AddWithValue("@SERCARKOD", txtCarKod.Text.Trim)
                    Kmt.Parameters.AddWithValue("@SERBILDIREN", txtyetkili.Text.Trim)
                    Kmt.Parameters.AddWithValue("@SERBILDIRENTEL", txtbildirentel.Text.Trim)
                    Kmt.Parameters.AddWithValue("@SEREPOSTA", txteposta.Text.Trim)
                    Kmt.Parameters.AddWithValue("@SERCARULKE", txtulke.Text.Trim)
                    Kmt.Parameters.AddWithValue("@SERCARIL", txtil.Text.Trim)
                    Kmt.Parameters.AddWithValue("@SERCARILCE", txtilce.Text.Trim)
                    Kmt.Parameters.AddWithValue("@SERCARADRES", txtadres.Text.Trim)
                    Kmt.Parameters.AddWithValue("@SERCARUNVAN", txtCarUnvan.Text.Trim)
                    Kmt.Parameters.AddWithValue("@SERCARACIKLAMA", txtaciklama.Text.Trim)
                    Kmt.Parameters.AddWithValue("@SERSTKKOD", txtstkkod.Text.Trim)
                    Kmt.Parameters.AddWithValue("@SERSTKCINSI", txtstkcins.Text.Trim)
                    Kmt.Parameters.AddWithValue("@SERSTKSERINO", txtSeriNo.Text.Trim)
                    ' Lookup editors may hold Nothing, so their values are turned into "" rather
                    ' than passed as null parameters.
                    Kmt.Parameters.AddWithValue("@SERTEMSILCI", CStr(If(txttemsilci.EditValue, "")))
                    Kmt.Parameters.AddWithValue("@SERONCELIK", txtoncelikdurumu.Text.Trim)
                    Kmt.Parameters.AddWithValue("@SERTALEP", txtarizatalep.Text.Trim)
                    Kmt.Parameters.AddWithValue("@SERKATEGORI", CStr(If(txtKategoriKod.EditValue, "")))
                    Kmt.Parameters.AddWithValue("@SERARIZA", CStr(If(txtArizaSec.EditValue, "")))
                    Kmt.Parameters.AddWithValue("@SEROZKOD1", CStr(If(txtozkod1.EditValue, "")))
                    Kmt.Parameters.AddWithValue("@SEROZKOD2", CStr(If(txtozkod2.EditValue, "")))
                    Kmt.Parameters.AddWithValue("@SEROZKOD3", CStr(If(txtozkod3.EditValue, "")))
                    Kmt.Parameters.AddWithValue("@SEROZKOD4", CStr(If(txtozkod4.EditValue, "")))
                    Kmt.Parameters.AddWithValue("@SEROZKOD5", CStr(If(txtozkod5.EditValue, "")))
                    Kmt.Parameters.AddWithValue("@KULKOD", If(Islemler.KulKod, ""))

                    If RefNo = 0 Then
                        Dim ServNo As Integer = 0
                        Dim ServNo2 As String = ""
                        ' Reads the number counter for the Servis module and builds the visible
                        ' number from the prefix plus the number, left-padded with zeros to the
                        ' EVRHANEBOY width. For example, prefix "SR" with width 6 and number 42
                        ' gives "SR000042", and EvrNo comes back as 43. With no counter row the
                        ' variables stay NULL, so EvrNo is 0.
                        Kmt.CommandText = "DECLARE @ONTAKI Varchar(40),@HANE int,@NO int 
SELECT @ONTAKI=ISNULL (EVRONTAKI,''),
@NO=ISNULL (EVRNO,0),
@HANE=ISNULL (EVRHANEBOY,0) FROM EVRAKNO WHERE EVRNOMODUL='" & Moduller.Servis & "'
SELECT @ONTAKI +
ISNULL( REPLICATE('0',(@HANE- LEN(@NO)))+CAST(@NO AS VARCHAR),'') AS EvrakNo,ISNULL(@NO+1,0) as EvrNo"
                        Dr = Kmt.ExecuteReader()
                        ' The built number is put into txtservisno only when EvrNo is not 0.
                        ' Otherwise the box keeps its earlier text, and that text is what @SERNO
                        ' receives.
                        If Dr.Read Then
                            ServNo = CInt(Dr("EvrNo"))
                            If ServNo <> 0 Then
                                txtservisno.Text = Dr("EvrakNo").ToString
                            End If
                            Dr.Close()
                        Else
                            Dr.Close()
                            Msg.Mesaj("Evrak No Bulunamadı ...", True)
                        End If

                        ' Empty date editors are set to "" so the later string tests have a value
                        ' to compare. The insert itself writes empty dates whenever the service
                        ' toggle is off.
                        If txtservisbastarih.EditValue = Nothing Then
                            txtservisbastarih.EditValue = ""
                        End If
                        If txtservisbittar.EditValue = Nothing Then
                            txtservisbittar.EditValue = ""
                        End If


                        ' In request mode, any times typed into the time editors are dropped, so a
                        ' request row never stores service times.
                        If chkServis.IsOn Then

                        Else
                            EskiSerBasTime = ""
                            EskiSerBitisTime = ""
                        End If
                        Kmt.Parameters.AddWithValue("@SERNO", txtservisno.Text.Trim)
                        ' Inserts the row with the initial status and the 0/1 flags. The
                        ' registration date and time come from the editor, and the creation stamp
                        ' and user come from the current time and KulKod. The trailing SELECT
                        ' SCOPE_IDENTITY() returns the identity value generated by this insert.
                        Kmt.CommandText = "INSERT INTO TSERVIS(SERDURUM,SERCARKOD,SERBILDIREN,SERBILDIRENTEL,SEREPOSTA,
SERCARULKE,SERCARIL,SERCARILCE,SERCARADRES,SERFLAG,SERGARANTIFLAG,SERCARUNVAN,SERCARACIKLAMA,SERTAR,SERNO,SERSTKKOD,SERSTKCINSI,SERSTKSERINO,SERTEMSILCI,SERONCELIK,SERTALEP,
SERBASTAR,SERBITTAR,SERBASTIME,SERBITTIME,SERKATEGORI,SERARIZA,SEROZKOD1,SEROZKOD2,SEROZKOD3,SEROZKOD4,SEROZKOD5,SERILKKULKOD,SERILKTAR) VALUES
('" & CInt(Enums.ServisDurumu.BildirimAsamasi) & "',@SERCARKOD, 
@SERBILDIREN,@SERBILDIRENTEL,
@SEREPOSTA,@SERCARULKE,@SERCARIL,
@SERCARILCE,@SERCARADRES,
'" & servisMi & "','" & garantiMi & "',@SERCARUNVAN,
@SERCARACIKLAMA,'" & CType(txtkayittarih.EditValue, DateTime).ToString("yyyyMMdd HH:mm") & "',
@SERNO,@SERSTKKOD,
@SERSTKCINSI,@SERSTKSERINO,
@SERTEMSILCI,@SERONCELIK,
@SERTALEP,'" & If(chkServis.IsOn = True, CType(txtservisbastarih.EditValue, DateTime).ToString("yyyyMMdd"), "") & "',
'" & If(chkServis.IsOn = True, CType(txtservisbittar.EditValue, DateTime).ToString("yyyyMMdd"), "") & "','" & EskiSerBasTime & "',
'" & EskiSerBitisTime & "',@SERKATEGORI,@SERARIZA,
@SEROZKOD1,@SEROZKOD2,
@SEROZKOD3,@SEROZKOD4,
@SEROZKOD5,@KULKOD,'" & Now.ToString("yyyyMMdd HH:mm") & "') SELECT SCOPE_IDENTITY()"

                        ' The new identity becomes RefNo; it is used as SERFISID for the fault
                        ' lines and shown in txtkayitno after the commit.
                        RefNo = CInt(Kmt.ExecuteScalar())
                        ' Stores ServNo, the number used plus one, so EVRNO always holds the next
                        ' number to issue. This runs in the same transaction as the insert, so a
                        ' rollback also undoes the counter change.
                        Kmt.CommandText = "UPDATE EVRAKNO SET EVRNO='" & ServNo & "' WHERE EVRNOMODUL='" & Moduller.Servis & "'"
                        Kmt.ExecuteNonQuery()
                    Else
                        ' The update rewrites every editable column of the existing row and
                        ' records the last user and time. A date editor whose value converts to ""
                        ' is stored as an empty date.
                        Kmt.Parameters.AddWithValue("@SERNO", txtservisno.Text.Trim)
                        Kmt.CommandText = "UPDATE TSERVIS SET SERCARKOD=@SERCARKOD,
SERBILDIREN=@SERBILDIREN,SERBILDIRENTEL=@SERBILDIRENTEL,SEREPOSTA=@SEREPOSTA,SERCARULKE=@SERCARULKE,
SERCARIL=@SERCARIL,SERCARILCE=@SERCARILCE,SERCARADRES=@SERCARADRES,SERFLAG='" & servisMi & "',SERGARANTIFLAG='" & garantiMi & "',
SERCARUNVAN=@SERCARUNVAN,SERCARACIKLAMA=@SERCARACIKLAMA,SERTAR='" & CType(txtkayittarih.EditValue, DateTime).ToString("yyyyMMdd") & "',SERNO=@SERNO,
SERSTKKOD=@SERSTKKOD,SERSTKCINSI=@SERSTKCINSI,SERSTKSERINO=@SERSTKSERINO,SERTEMSILCI=@SERTEMSILCI,
SERONCELIK=@SERONCELIK,SERTALEP=@SERTALEP,SERBASTAR='" & If(CStr(txtservisbastarih.EditValue) = "", "", CType(txtservisbastarih.EditValue, DateTime).ToString("yyyyMMdd")) & "',
SERBITTAR='" & If(CStr(txtservisbittar.EditValue) = "", "", CType(txtservisbittar.EditValue, DateTime).ToString("yyyyMMdd")) & "',
SERBASTIME='" & EskiSerBasTime & "',SERBITTIME='" & EskiSerBitisTime & "',SERKATEGORI=@SERKATEGORI,SERARIZA=@SERARIZA,
SEROZKOD1=@SEROZKOD1,SEROZKOD2=@SEROZKOD2,SEROZKOD3=@SEROZKOD3,SEROZKOD4=@SEROZKOD4,
SEROZKOD5=@SEROZKOD5,SERSONKULKOD=@KULKOD,
SERSONTAR='" & Now.ToString("yyyyMMdd HH:mm") & "' WHERE SERID='" & RefNo & "'"
                        Kmt.ExecuteNonQuery()
                        ' Existing fault lines are deleted first, because the loop below inserts
                        ' the grid's full list again; the grid contents replace the stored lines
                        ' rather than merge with them.
                        Kmt.CommandText = "delete from TSERVISARIZA WHERE SERFISID='" & RefNo & "' "
                        Kmt.ExecuteNonQuery()
                    End If

                    ' Every data row of GridView1 becomes one TSERVISARIZA line keyed by RefNo. An
                    ' empty grid leaves the record with no fault lines.
                    For Sart As Integer = 0 To GridView1.DataRowCount - 1
                        Dim ArizaKod As String = GridView1.GetRowCellValue(Sart, "ARIZAKOD").ToString.Trim
                        Dim ArizaAciklama As String = GridView1.GetRowCellValue(Sart, "ARIZAACIK").ToString.Trim

                        Kmt.Parameters.Clear()
                        Kmt.CommandText = "INSERT INTO TSERVISARIZA(SERFISID,ARIZAKOD,ARIZAACIK)
VALUES('" & RefNo & "',@ARIZAKOD,@ARIZAACIK)"
                        Kmt.Parameters.AddWithValue("@ARIZAKOD", ArizaKod)
                        Kmt.Parameters.AddWithValue("@ARIZAACIK", ArizaAciklama)
                        Kmt.ExecuteNonQuery()
                    Next
                    ' After the commit, the insert or update, the counter change and all fault
                    ' lines are saved together.
                    tran.Commit()


                    If Baglan.State = ConnectionState.Open Then
                        Baglan.Close()
                    End If
                    ' Keeping the key in txtkayitno means that a later save of the same form takes
                    ' the update branch instead of inserting a duplicate record.
                    txtkayitno.Text = RefNo.ToString
                    UserDocument1.Getir(Islemler.Path.ServisDocumentPath & txtkayitno.Text.ToString.Trim)

                    Msg.Mesaj(Msg.Saved, False)

                    ' Only the save-and-new button clears the form with Yeni(); the plain save
                    ' leaves the saved record on screen.
                    If e.Item.Name = btn_KaydetYeni.Name Then
                        Yeni()
                    End If
                    Bekle = False
                Catch ex As Exception
                    ' The rollback has its own Try so that a failing rollback cannot hide the
                    ' original error, which Msg.Hata reports next.
                    Try
                        tran.Rollback()
                    Catch ex2 As Exception


                    End Try
                    Msg.Hata(ex)
                End Try

            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            Msg.Hata(ex)
        End Try


    End Sub

End Class
