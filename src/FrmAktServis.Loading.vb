' Fills the service activity form: the constructor binds the lookup editors (status from the
' ServiceStates enum, shipment type, team, vehicle, unit codes), reads the service header and its
' fault list for the given SerId, and shows ribbon buttons according to module settings. Yeni
' prepares an empty activity and Eski loads an existing one by its reference number. Both reload
' the part grid and the attached documents, then clear Bekle. Each database method works through
' the one shared connection Baglan: it closes it if open, reopens it, and closes it again at the
' end of its normal path.
Imports DevExpress.XtraEditors.Repository
Imports ObredexCommon
Imports ObredexCommon.Obredex.Convert
Imports System.Data.SqlClient
Imports ObredexComponents
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports System.IO
Imports DevExpress.XtraRichEdit.API.Native

Partial Public Class FrmAktServis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Public SerId As Integer = 0
    Dim Con As New Obredex.Convert
    Dim YanBekle As Boolean = False

    ''' <summary>
    ''' One connection for the whole form, built from Islemler's command connection string. Uses of
    ''' it don't nest, because each method closes it before opening it again.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim komut As New SqlCommand
    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    ''' <summary>
    ''' Set True by the edit handlers below, and set False by Yeni and Eski once they have filled
    ''' the editors.
    ''' </summary>
    Public Bekle As Boolean = False
    Public IptalSebebi As String = ""
    Public Label As String = ""

    Sub New(ByVal _SerId As Integer)
        ' Bu çağrı tasarımcı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra başlatma kodlarını ekleyin.
        SerId = _SerId
        ' GetirGonderiTipi opens and closes Baglan itself, so it finishes before the constructor's
        ' own open further down.
        GetirGonderiTipi()
        Dim dt As New DataTable
        Dim conv As New ObredexCommon.Obredex.Convert
        dt = conv.EnumToDatatable(GetType(ObredexCommon.Obredex.Enums.ServiceStates))
        ' Drops the first enum entry from the choices. txtdurum and secDurum share this one table,
        ' so both offer the same states.
        dt.Rows(0).Delete()
        Me.txtdurum.Properties.DataSource = dt
        Me.txtdurum.Properties.ValueMember = "ID"
        Me.txtdurum.Properties.DisplayMember = "NAME"

        Me.secDurum.DataSource = dt
        Me.secDurum.ValueMember = "ID"
        Me.secDurum.DisplayMember = "NAME"

        If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Baglan.Open()

        Dim komutEkipAra As New SqlCommand
        komutEkipAra.Connection = Baglan
        komutEkipAra.CommandText = "SELECT * FROM TSERVISEKIP WITH(NOLOCK)"
        Dim dtEkipAra As New DataTable
        ' da wraps komutEkipAra, so every later Fill runs whatever CommandText is set at that
        ' moment; the vehicle, unit and fault queries reuse it this way. Fill leaves Baglan open
        ' because it was already open before the call.
        Dim da As New SqlDataAdapter(komutEkipAra)
        da.Fill(dtEkipAra)

        Me.txtekip.Properties.DataSource = dtEkipAra
        Me.txtekip.Properties.ValueMember = "EKIPID"
        Me.txtekip.Properties.DisplayMember = "EKIPACIK"

        Me.secEkip.DataSource = dtEkipAra
        Me.secEkip.ValueMember = "EKIPID"
        Me.secEkip.DisplayMember = "EKIPACIK"

        komutEkipAra.CommandText = "SELECT * FROM TSERVISTANARAC WITH(NOLOCK)"
        Dim dtAracAra As New DataTable
        da.Fill(dtAracAra)

        Me.txtarac.Properties.DataSource = dtAracAra
        Me.txtarac.Properties.ValueMember = "SERARACID"
        Me.txtarac.Properties.DisplayMember = "SERARACPLAKA"

        Me.secArac.DataSource = dtAracAra
        Me.secArac.ValueMember = "SERARACID"
        Me.secArac.DisplayMember = "SERARACPLAKA"

        komutEkipAra.CommandText = "SELECT STKBIRIMKOD from STKBIRIM WITH(NOLOCK) ORDER BY STKBIRIMKOD"
        Dim dtBirimKod As New DataTable
        da.Fill(dtBirimKod)

        ' Trimmed codes are added in the order given by the SQL ORDER BY.
        For x As Integer = 0 To dtBirimKod.Rows.Count - 1
            Me.secBirim.Items.Add(dtBirimKod.Rows(x).Item("STKBIRIMKOD").ToString.Trim)
        Next

        komutEkipAra.CommandText = "SELECT * FROM TSERVIS WHERE SERID=@SerId"
        ' SerId is sent as a string, so 15 goes out as "15".
        komutEkipAra.Parameters.AddWithValue("@SerId", CStr(SerId))
        Dim dr As SqlDataReader = komutEkipAra.ExecuteReader

        ' If no service row matches, the header editors keep whatever text they had, including
        ' txtSerID, which the fault query below uses.
        If dr.Read Then
            Me.txtservisno.Text = dr.Item("SERNO").ToString.Trim
            Me.txtcarkod.Text = dr.Item("SERCARKOD").ToString.Trim
            Me.txtcarunvan.Text = dr.Item("SERCARUNVAN").ToString.Trim
            Me.txtyetkili.Text = dr.Item("SERBILDIREN").ToString.Trim
            Me.txtstok.Text = dr.Item("SERSTKCINSI").ToString.Trim
            Me.txtseri.Text = dr.Item("SERSTKSERINO").ToString.Trim
            Me.txtSerID.Text = dr.Item("SERID").ToString.Trim

            ' 1 turns the warranty switch on; any other number, or no flag, turns it off.
            Dim _IsGaranti As Integer = If(IsDBNull(dr.Item("SERGARANTIFLAG")), "0", dr.Item("SERGARANTIFLAG").ToString.Trim)
            If _IsGaranti = 1 Then
                Me.chkGaranti.IsOn = True
            Else
                Me.chkGaranti.IsOn = False
            End If


            dr.Close()
        Else
            dr.Close()
        End If

        ' The @SerId parameter from the query above stays in the collection; the new statement
        ' only refers to @SerFisId. Its value is the SERID text just read into txtSerID.
        komutEkipAra.CommandText = "SELECT * FROM TSERVISARIZA WHERE SERFISID=@SerFisId "
        komutEkipAra.Parameters.AddWithValue("@SerFisId", Me.txtSerID.Text.Trim)
        Dim dtArizalar As New DataTable
        da.Fill(dtArizalar)
        Me.GridControl3.DataSource = dtArizalar

        GridColumn14.ColumnEdit = New Obredex.Data.Eta.Repository.KodTipGrid
        ' The reader is already closed on both branches, so the connection can be closed here.
        If Baglan.State = ConnectionState.Open Then Baglan.Close()

        ' Each module flag from the first config entry decides whether its ribbon button exists at
        ' all: Never hides it and Always shows it.
        If Islemler.Config(0).MdlSatisSonrasiDestekTeklif = True Then
            btnTeklif.Visibility = BarItemVisibility.Always
        Else
            btnTeklif.Visibility = BarItemVisibility.Never
        End If

        If Islemler.Config(0).MdlSiparis Then
            btnSiparis.Visibility = BarItemVisibility.Always
        Else
            btnSiparis.Visibility = BarItemVisibility.Never
        End If

        If Islemler.Config(0).MdlDepo Then
            btnDepoFis.Visibility = BarItemVisibility.Always
        Else
            btnDepoFis.Visibility = BarItemVisibility.Never
        End If
    End Sub

    Public Sub GetirGonderiTipi()
        Try

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim komutGonTip As New SqlCommand
            komutGonTip.Connection = Baglan
            komutGonTip.CommandText = "SELECT * FROM TSERVISGONTIP WITH(NOLOCK)"
            Dim daGonTip As New SqlDataAdapter(komutGonTip)
            Dim dt As New DataTable
            daGonTip.Fill(dt)

            Me.txtGonderiTipi.Properties.DataSource = dt
            Me.txtGonderiTipi.Properties.ValueMember = "GONTIPID"
            Me.txtGonderiTipi.Properties.DisplayMember = "GONTIPACIKLAMA"


            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Liste runs first. If it throws, the grid setup is skipped and the error goes to Msg.Hata.
    ''' </summary>
    Private Sub FrmAktServis_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Liste()
            Dim grd As New Obredex.Views.Grid(TileView1)
            grd.Indicator(45)
            Dim gridpara As New Obredex.Views.Grid(GridView1)
            gridpara.Indicator(45)
            gridpara.EditSettings()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' If Goster throws, the empty catch discards the exception and Bekle stays as it was.
    ''' </summary>
    Private Sub txtdurum_EditValueChanged(sender As Object, e As EventArgs) Handles txtdurum.EditValueChanged
        Try
            Goster()
            Bekle = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any of the nine editors listed raises this handler. Values assigned in code, as Yeni and
    ''' Eski do, therefore set Bekle as well.
    ''' </summary>
    Private Sub txtaciklama_TextChanged(sender As Object, e As EventArgs) Handles txtekip.EditValueChanged, txtarac.EditValueChanged, txtGonderiTipi.EditValueChanged, txtcikiskm.EditValueChanged, txtbastar.EditValueChanged, txtbassaat.EditValueChanged, txtServisSaati.TextChanged, txtMakinaSaati.EditValueChanged, txtaciklama.TextChanged
        Bekle = True
    End Sub

    ''' <summary>
    ''' Loads the part rows whose SERHARPARFISID equals txtRefNo's text, then appends blank rows for
    ''' entry. There is no Try, so errors reach the caller.
    ''' </summary>
    Public Sub GetirParca()
        If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Baglan.Open()

        Dim komut As New SqlCommand
        komut.Connection = Baglan
        komut.CommandText = "SELECT * FROM TSERVISHARPAR WHERE SERHARPARFISID=@RefNo ORDER BY  SERHARPARFISID"
        komut.Parameters.AddWithValue("@RefNo", txtRefNo.Text.Trim)
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter(komut)
        da.Fill(dt)
        GridControl1.DataSource = dt

        ' 0 To 50 is inclusive, so AddNewRow is called 51 times.
        For x As Integer = 0 To 50
            GridView1.AddNewRow()
        Next
        ' Handle 0 is the first row of the view.
        GridView1.FocusedRowHandle = 0

        If Baglan.State = ConnectionState.Open Then Baglan.Close()
    End Sub

    Public Sub EkleParca()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim komut As New SqlCommand
            komut.Connection = Baglan
            ' WHERE 1=0 returns no rows but keeps TSERVISHARPAR's column schema, so the grid gets
            ' an empty table with the right columns.
            komut.CommandText = "SELECT top 1 * FROM TSERVISHARPAR where 1=0"
            Dim da As New SqlDataAdapter(komut)
            Dim dt As New DataTable
            da.Fill(dt)
            GridControl1.DataSource = dt
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            For x As Integer = 0 To 50
                GridView1.AddNewRow()
            Next
            GridView1.FocusedRowHandle = 0
            ' Removes any column filter left on the view, so no filter applies to the new blank
            ' rows.
            GridView1.ClearColumnsFilter()

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Public Sub Yeni()
        Try

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim komut As New SqlCommand
            komut.Connection = Baglan
            komut.CommandText = "SELECT * FROM TSERVISHARPAR WHERE 1=0"
            Dim da As New SqlDataAdapter(komut)
            Dim dt As New DataTable
            da.Fill(dt)
            GridControl1.DataSource = dt
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            ' Each of these assignments fires the change handlers above, including txtdurum's call
            ' to Goster.
            Me.txtdurum.EditValue = Nothing
            Me.txtekip.EditValue = Nothing
            Me.txtarac.EditValue = Nothing
            Me.txtcikiskm.EditValue = 0D
            Me.txtGonderiTipi.EditValue = Nothing
            Me.txtMakinaSaati.EditValue = 0
            Me.txtbastar.EditValue = Nothing
            Me.txtbassaat.EditValue = Nothing
            Me.txtServisSaati.Text = ""

            Me.txtaciklama.Text = ""
            Me.txtRefNo.Text = ""
            Me.txtdurum.Focus()
            ' EkleParca binds another empty table and adds the 51 blank rows.
            EkleParca()
            ' txtRefNo was just cleared, so with SERID 15 the path is ServisDocumentPath & "15\"
            ' with nothing after the backslash.
            Me.UserDocument1.Getir(Islemler.Path.ServisDocumentPath & Me.txtSerID.Text.ToString.Trim & "\" & Me.txtRefNo.Text.ToString.Trim)
            ' Reset last, after the assignments above whose handlers set Bekle to True.
            Bekle = False
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Public Sub Eski(ByVal RefNo As Integer)
        Try

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim komut As New SqlCommand
            komut.Connection = Baglan
            komut.CommandText = "SELECT * FROM TSERVISHARPAR WITH(NOLOCK) WHERE SERHARPARFISID=@RefNo"
            ' RefNo is sent as a string, so 42 goes out as "42".
            komut.Parameters.AddWithValue("@RefNo", CStr(RefNo))
            Dim dt As New DataTable
            Dim da As New SqlDataAdapter(komut)
            da.Fill(dt)
            GridControl1.DataSource = dt

            ' Reuses the same command and the same @RefNo parameter. ExecuteReader needs Baglan
            ' open, and it still is because Fill left it open.
            komut.CommandText = "select * from TSERVISAKT WHERE SERAKTID=@RefNo"
            Dim dr As SqlDataReader = komut.ExecuteReader

            If dr.Read Then

                ' Each value goes through ToString before CInt/CDec/CDate. A NULL column leaves
                ' its editor empty.
                Me.txtdurum.EditValue = If(IsDBNull(dr.Item("SERAKTDURUM")), Nothing, CObj(CInt(dr.Item("SERAKTDURUM").ToString)))
                Me.txtekip.EditValue = If(IsDBNull(dr.Item("SERAKTEKIP")), Nothing, CObj(CInt(dr.Item("SERAKTEKIP").ToString)))
                Me.txtarac.EditValue = If(IsDBNull(dr.Item("SERAKTARAC")), Nothing, CObj(CInt(dr.Item("SERAKTARAC").ToString)))
                Me.txtGonderiTipi.EditValue = If(IsDBNull(dr.Item("SERAKTGONTIP")), Nothing, CObj(CInt(dr.Item("SERAKTGONTIP").ToString)))
                Me.txtcikiskm.EditValue = If(IsDBNull(dr.Item("SERAKTARACKM")), Nothing, CObj(CDec(dr.Item("SERAKTARACKM").ToString)))
                Me.txtbastar.EditValue = If(IsDBNull(dr.Item("SERAKTBASTAR")), Nothing, CObj(CDate(dr.Item("SERAKTBASTAR").ToString)))
                Me.txtbassaat.EditValue = If(IsDBNull(dr.Item("SERAKTBASSAAT")), Nothing, CObj(CDate(dr.Item("SERAKTBASSAAT").ToString)))
                ' These three go through ToString directly, so a NULL shows as an empty string
                ' rather than Nothing.
                Me.txtServisSaati.Text = dr.Item("SERAKTSERSAAT").ToString
                Me.txtMakinaSaati.EditValue = dr.Item("SERAKTMAKSAAT").ToString
                Me.txtaciklama.Text = dr.Item("SERAKTACIKLAMA").ToString
                ' Set only when the activity row is found. Otherwise txtRefNo keeps its previous
                ' text, and the document path below is built from that text.
                Me.txtRefNo.Text = RefNo.ToString.Trim
                Me.txtAktId.Text = RefNo.ToString.Trim


                Me.txtdurum.Focus()
                dr.Close()
            Else
                dr.Close()
            End If

            ' With SERID 15 and RefNo 42 the path ends in "15\42". Only this call passes the extra
            ' True; Yeni's call does not.
            Me.UserDocument1.Getir(Islemler.Path.ServisDocumentPath & Me.txtSerID.Text.ToString.Trim & "\" & Me.txtRefNo.Text.ToString.Trim, True)

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' Cleared after the editors are filled, since filling them set Bekle through the
            ' handlers.
            Bekle = False
        Catch ex As Exception
            ' Closes Baglan on the error path too before reporting the error through Msg.Hata.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub
End Class
