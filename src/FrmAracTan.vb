' Maintains service vehicle records in table TSERVISTANARAC through a grid and a set of text
' fields. The constructor loads every row into the grid. Double-clicking a row reloads that record
' by id into the fields. Saving inserts or updates depending on whether txtId holds an id, after
' checking that no other record has the same plate. Deleting is refused while TSERVISHAR rows
' reference the vehicle. Every database handler shares the one connection field, closing it if it
' is open before reopening it, and closing it again on its exit paths.
Imports DevExpress.Data.Filtering
Imports System.Data.SqlClient
Imports ObredexCommon.Islemler
Imports ObredexCommon
Imports System.Net.Http
Imports System.Web.Script.Serialization
Imports DevExpress.Utils
Imports System.Windows.Forms
Imports ObredexCommon.Obredex
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraGrid.Views.Grid
Public Class FrmAracTan
    Dim Bekle As Boolean = False
    ''' <summary>
    ''' One connection shared by every database handler, so each handler resets it before use
    ''' instead of assuming its state.
    ''' </summary>
    Dim Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Public komut As New SqlCommand
    Public Msg As New Editors.Messages(ApplicationName)
    Public Sub New()
        InitializeComponent()
        ' The grid is loaded before row 0 is focused, so the focus lands on real data.
        GetirArac()
        GridView1.FocusedRowHandle = 0
        GridView1.ClearColumnsFilter()
    End Sub

    ''' <summary>
    ''' Returns the form to new-record state; clearing txtId also disables delete through
    ''' txtId_TextChanged. Any exception is swallowed.
    ''' </summary>
    Public Sub Yeni()
        Try
            GridView1.FocusedRowHandle = 0
            GridView1.ClearColumnsFilter()
            txtmarka.Text = ""
            txtmodeltip.Text = ""
            txtmodelyili.Text = ""
            txtplaka.Text = ""
            txtId.Text = ""
            txtaraccinsi.Text = ""
            Bekle = False
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rebinds the grid to a fresh DataTable holding the whole table ordered by id; save and delete
    ''' call it so the grid shows their changes.
    ''' </summary>
    Public Sub GetirArac()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlCommand
            Cmd.Connection = Baglan
            Cmd.CommandText = "SELECT * FROM TSERVISTANARAC ORDER BY SERARACID"
            Dim Da As New SqlDataAdapter(Cmd)
            Dim Dt As New DataTable
            Da.Fill(Dt)
            GridControl1.DataSource = Dt
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Save handler: it validates the plate, asks for confirmation, rejects duplicate plates, then
    ''' inserts or updates.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try

            GridView1.FocusedRowHandle = 0
            GridView1.ClearColumnsFilter()
            If txtplaka.Text = "" Then
                Msg.Mesaj("Lütfen Araç Plakası Giriniz ...", True)
                txtplaka.Focus()
                Exit Sub
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlCommand
            Cmd.Connection = Baglan
            Dim TmpId As Integer = 0
            ' An empty id means a new record (TmpId 0); otherwise the text is converted implicitly
            ' to Integer, and non-numeric text throws into the catch.
            If txtId.Text.Trim = "" Then
                TmpId = 0
            Else
                TmpId = txtId.Text.Trim
            End If
            ' Unless the user confirms with OK, the connection is closed and nothing is written.
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then Else Baglan.Close() : Exit Sub
            ' Plates are compared with all spaces removed on both sides, so "34 AB 12" matches
            ' "34AB12". When editing, the record's own id is excluded so it may keep its plate.
            ' For example, txtId "5" appends " AND SERARACID<>@Id", while "" or "0" appends
            ' nothing.
            Cmd.CommandText = "select TOP 1 * FROM TSERVISTANARAC WHERE 1=1 AND replace(SERARACPLAKA,' ','')=@Plaka" + If(txtId.Text.Trim = "" Or txtId.Text.Trim = "0", "", " AND SERARACID<>@Id")
            Cmd.Parameters.AddWithValue("@Plaka", Replace(Me.txtplaka.Text.Trim, " ", ""))
            ' @Id is added unconditionally but is only referenced when the id clause was appended.
            Cmd.Parameters.AddWithValue("@Id", Me.txtId.Text.Trim)
            Dim Ds = Cmd.ExecuteReader
            If Ds.Read = True Then
                Ds.Close()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj("Plaka Daha Önce Tanımlanmış ...", True)
                txtplaka.Focus()
                Exit Sub
            End If
            Ds.Close()
            ' The same command is reused for the write, so the check's parameters are cleared
            ' first. The plate is stored as typed apart from trimming, spaces included, unlike in
            ' the comparison above.
            Cmd.Parameters.Clear()
            Cmd.Parameters.AddWithValue("@Plaka", txtplaka.Text.Trim)
            Cmd.Parameters.AddWithValue("@Cins", txtaraccinsi.Text.Trim)
            Cmd.Parameters.AddWithValue("@Marka", txtmarka.Text.Trim)
            Cmd.Parameters.AddWithValue("@Model", txtmodeltip.Text.Trim)
            Cmd.Parameters.AddWithValue("@ModelYil", txtmodelyili.Text.Trim)
            ' TmpId 0 selects INSERT; any other value updates the row with that id.
            If TmpId = 0 Then
                Cmd.CommandText = "INSERT INTO TSERVISTANARAC(SERARACPLAKA,SERARACCINS,SERARACMARKA,SERARACMODEL,SERARACMODELYIL)
VALUES(@Plaka,@Cins,@Marka,@Model,@ModelYil)"
                TmpId = Cmd.ExecuteScalar()
            Else
                Cmd.CommandText = "UPDATE TSERVISTANARAC SET SERARACPLAKA=@Plaka,SERARACCINS=@Cins
,SERARACMARKA=@Marka,SERARACMODEL=@Model,SERARACMODELYIL=@ModelYil WHERE SERARACID=@Id"
                Cmd.Parameters.AddWithValue("@Id", TmpId)
                Cmd.ExecuteNonQuery()
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Mesaj(Msg.Saved, False)
            ' The id is written to txtId, but Yeni then clears every field, so a successful save
            ' leaves a blank form over a reloaded grid.
            Me.txtId.Text = TmpId
            GetirArac()
            Yeni()
            Bekle = False
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Delete handler: it counts TSERVISHAR rows whose SERHARARAC equals this id, and any count
    ''' above zero blocks deletion.
    ''' </summary>
    Private Sub btnSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            Dim Sayi As Integer = 0
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlCommand
            Cmd.Connection = Baglan
            Cmd.CommandText = "SELECT COUNT(*) FROM TSERVISHAR WHERE SERHARARAC=@Id"
            Cmd.Parameters.AddWithValue("@Id", Me.txtId.Text.Trim)
            Sayi = Cmd.ExecuteScalar
            ' The empty Then branch lets a count of zero continue; any other count closes the
            ' connection and reports the plate as in use.
            If Sayi = 0 Then
            Else
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Hata(txtplaka.Text.Trim + " Plakalı Araç Serviste Kullanılmaktadır, Silinemez ...")
                Exit Sub
            End If
            ' The empty-id check runs only after the reference count has been queried.
            If txtId.Text.Trim = "" Then
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj("Silinecek Kayıt Bulunamadı ...", True)
                Exit Sub
            End If
            If Msg.Sor(Msg.AskDelete, True) = DialogResult.OK Then Else Baglan.Close() : Exit Sub
            ' Reuses the @Id parameter still attached from the count query.
            Cmd.CommandText = "Delete from TSERVISTANARAC Where SERARACID =@Id"
            Cmd.ExecuteNonQuery()
            Msg.Mesaj(Msg.Deleted, False)
            ' GetirArac closes and reopens the shared connection and leaves it closed, so the
            ' later close finds nothing open.
            GetirArac()
            Yeni()
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Bekle = False
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Delete is enabled only for a non-empty id other than "0", the same values the save treats as
    ''' a new record.
    ''' </summary>
    Private Sub txtId_TextChanged(sender As Object, e As EventArgs) Handles txtId.TextChanged
        Try
            If txtId.Text = "" Or txtId.Text = "0" Then
                btnSil.Enabled = False
            Else
                btnSil.Enabled = True
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the form only after the user confirms with OK.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            If Msg.Sor(Msg.AskNew, True) = DialogResult.OK Then Else Exit Sub
            Yeni()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            ' Passes the grid view itself, so the export works from the grid's current view.
            Dim Frm As New ObredexForms.FrmExport(GridView1, "Araç Listesi")
            Frm.Show()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the focused row from the database by its id rather than from the grid cells, so the
    ''' fields show current stored values.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused.
            If GridView1.FocusedRowHandle < 0 Then Exit Sub
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlCommand
            Cmd.Connection = Baglan
            ' The cell value goes through a string and is converted implicitly to Integer.
            Dim Id As Integer = GridView1.GetFocusedRowCellValue("SERARACID").ToString.Trim
            Cmd.CommandText = ""
            Cmd.CommandText = "Select * from TSERVISTANARAC WHERE SERARACID=@Id"
            Cmd.Parameters.AddWithValue("@Id", Id)
            Dim Dr As SqlDataReader = Cmd.ExecuteReader
            If Dr.Read = True Then
                txtaraccinsi.Text = Dr.Item("SERARACCINS").ToString.Trim
                txtId.Text = Dr.Item("SERARACID").ToString.Trim
                txtmarka.Text = Dr.Item("SERARACMARKA").ToString.Trim
                txtmodeltip.Text = Dr.Item("SERARACMODEL").ToString.Trim
                txtplaka.Text = Dr.Item("SERARACPLAKA").ToString.Trim
                txtmodelyili.Text = Dr.Item("SERARACMODELYIL").ToString.Trim
                Dr.Close()
            Else
                Dr.Close()
                btnSil.Enabled = False
                Msg.Mesaj("Kayıt Bulunamadı", True)
            End If
            Bekle = False
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
