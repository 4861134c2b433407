' Maintains the rows of table TSERVISGONTIP in an editable grid form: the grid lists every row, a
' double-click loads one row into the txtId and txtaciklama boxes, and the toolbar saves, clears,
' deletes or closes. All database work goes through the one shared connection Baglan, which each
' method closes if open, reopens, and closes again. Bekle is a shared unsaved-changes flag: typing
' in txtaciklama sets it, while load, save, delete and Yeni reset it, and closing the form asks
' for confirmation only while it is True. The txtId value chooses between insert and update and
' switches the delete button on or off.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views
Imports ObredexForms


Imports DevExpress.Utils
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports ObredexCommon.Entities

Public Class FrmGonderiTan
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Unsaved-changes flag, set by txtaciklama_TextChanged and checked in the FormClosing handler.
    ''' </summary>
    Private Bekle As Boolean = False
    Dim Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    Public komut As New SqlClient.SqlCommand
    Public Msg As New Messages(Islemler.ApplicationName)


#Region " Önemli Ayarlar "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' The grid is filled before the saved layout is attached, so the layout applies to columns
        ' that already exist.
        GetirGonderiTipi()
        Dim oSave As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
        oSave.EventObject(Me.GridView1, Me.Name)
        ' Clears any column filter so that every row shows when the form opens.
        Me.GridView1.ClearColumnsFilter()
    End Sub

    'Listeyi Getir
    Public Sub GetirGonderiTipi()
        Try
            ' Closing first makes Open safe even if an earlier call left the shared connection
            ' open.
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Baglan.Open()
            Dim sqlKmt As New SqlCommand
            sqlKmt.Connection = Baglan
            ' Highest GONTIPID first, so the newest rows sit at the top of the grid.
            sqlKmt.CommandText = "select * from TSERVISGONTIP ORDER BY GONTIPID desc"
            Dim da As New SqlDataAdapter(sqlKmt)
            Dim dt As New DataTable()
            da.Fill(dt)
            Me.GridControl1.DataSource = dt
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    'Yeni Kayıt
    Public Sub Yeni()
        Try
            ' Clearing txtaciklama fires its TextChanged handler and sets Bekle to True, so the
            ' reset of Bekle below must come after this line.
            Me.txtaciklama.Text = ""
            ' An empty txtId marks the next save as an insert, and its TextChanged handler turns
            ' btnSil off.
            Me.txtId.Text = ""
            Bekle = False
            Me.GridView1.FocusedRowHandle = 0
            Me.GridView1.ClearColumnsFilter()
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub
#End Region


#Region " Kaydet Butonu"

    Private Sub btnKaydet_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            ' Moving focus to row 0 and clearing filters stops a filtered or scrolled grid from
            ' hiding the row after the reload.
            Me.GridView1.FocusedRowHandle = 0
            Me.GridView1.ClearColumnsFilter()

            If Me.txtaciklama.Text = "" Then
                Msg.Mesaj("Lütfen Gönderi Tipi Açıklaması Giriniz ...", True)
                Me.txtaciklama.Focus()
                Exit Sub
            End If
            Dim s As System.Windows.Forms.DialogResult
            ' Only an OK answer continues; any other answer leaves the form unchanged.
            s = Msg.Sor(Msg.AskSave, False)
            If s = Windows.Forms.DialogResult.OK Then
            Else
                Exit Sub
            End If
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Baglan.Open()
            Dim sqlKmt As New SqlCommand
            sqlKmt.Connection = Baglan
            Dim sId As Integer = 0
            ' An empty or 0 txtId means a new row. For example, "" gives an INSERT, while "7"
            ' gives an UPDATE of GONTIPID 7.
            If Me.txtId.Text.Trim = "" Then
                sId = 0
            Else
                sId = CInt(Me.txtId.Text.Trim)
            End If
            If sId = 0 Then
                sqlKmt.CommandText = "INSERT INTO TSERVISGONTIP (GONTIPACIKLAMA) VALUES(@aciklama)"
                sqlKmt.Parameters.AddWithValue("@aciklama", Me.txtaciklama.Text.Trim)
                sId = CInt(sqlKmt.ExecuteScalar)
            Else
                sqlKmt.CommandText = "UPDATE TSERVISGONTIP SET GONTIPACIKLAMA=@aciklama WHERE GONTIPID=@id"
                sqlKmt.Parameters.AddWithValue("@aciklama", Me.txtaciklama.Text.Trim)
                ' The id goes in as the trimmed text of txtId, matching the value just parsed into
                ' sId.
                sqlKmt.Parameters.AddWithValue("@id", Me.txtId.Text.Trim)
                sqlKmt.ExecuteNonQuery()
            End If
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Msg.Mesaj(Msg.Saved, False)
            Me.txtId.Text = CStr(sId)
            ' Reloads the grid so that it shows the saved row. Yeni then clears the editor, which
            ' also disables btnSil.
            GetirGonderiTipi()
            Bekle = False
            Yeni()
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub

#End Region


#Region " Yeni İşlem "
    Private Sub btnYeni_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            Dim s As System.Windows.Forms.DialogResult
            s = Msg.Sor(Msg.AskNew, True)
            If s = Windows.Forms.DialogResult.OK Then
            Else
                Exit Sub
            End If
            Yeni()
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub
#End Region

#Region " Kapat "
    Private Sub btnKapat_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub

#End Region

#Region " Kullanıcı Değerlendirme Export "
    Private Sub GroupControl2_CustomButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try

            Dim Frm As New FrmExport(Me.GridView1, "Gönderi Tipi Tanım Listesi")
            Frm.Show()
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try
    End Sub

#End Region

#Region " GridControl DoubleClick "
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row has focus, for example a click on the header or
            ' on empty space.
            If Me.GridView1.FocusedRowHandle < 0 Then Exit Sub
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Baglan.Open()
            Dim sqlKmt As New SqlCommand()
            sqlKmt.Connection = Baglan
            Dim row As DataRow = Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)
            sqlKmt.CommandText = "Select * from TSERVISGONTIP WHERE GONTIPID=@id"
            sqlKmt.Parameters.AddWithValue("@id", Me.GridView1.GetFocusedRowCellValue("GONTIPID").ToString().Trim())
            Dim dr As SqlDataReader = sqlKmt.ExecuteReader()
            ' The reader only checks that the row still exists in the database. The text boxes are
            ' filled from the grid's cached DataRow.
            If dr.Read Then
                Me.txtaciklama.Text = CStr(row("GONTIPACIKLAMA"))
                Me.txtId.Text = CStr(row("GONTIPID"))
                dr.Close()
            Else
                dr.Close()
                Me.btnSil.Enabled = False
                Msg.Mesaj("Kayıt Bulunamadı", True)
            End If
            ' Filling txtaciklama above set Bekle to True. A freshly loaded row is not an unsaved
            ' change, so the flag is cleared here.
            Bekle = False
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region

#Region " txtId_TextChanged "
    Private Sub txtId_TextChanged(sender As Object, e As EventArgs) Handles txtId.TextChanged
        Try
            ' Only "" and "0" count as no record. Any other id turns on btnSil.
            If Me.txtId.Text = "" Or Me.txtId.Text = "0" Then
                Me.btnSil.Enabled = False
            Else
                Me.btnSil.Enabled = True
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region

#Region " btnSil_ItemClick "
    Private Sub btnSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            If Me.txtId.Text.Trim = "" Then
                Msg.Mesaj("Silinecek Kayıt Bulunamadı ...", True)
                Exit Sub
            End If
            Dim Sayi As Integer = 0
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Baglan.Open()
            Dim sqlKmt As New SqlCommand()
            sqlKmt.Connection = Baglan
            ' Counts TSERVISAKT rows that point at this id through SERAKTGONTIP. Any count above
            ' zero blocks the delete.
            sqlKmt.CommandText = "SELECT COUNT(*) FROM TSERVISAKT WHERE SERAKTGONTIP=@id"
            sqlKmt.Parameters.AddWithValue("@id", Me.txtId.Text.Trim)
            Sayi = CInt(sqlKmt.ExecuteScalar)
            If Sayi = 0 Then
            Else
                If Baglan.State = ConnectionState.Open Then
                    Baglan.Close()
                End If
                Msg.Hata("Silmek İstediğiniz Gönderi Tipi Mevcut Bir Aktivite'de Kullanılmaktadır, Silinemez ...")
                Exit Sub
            End If
            Dim s As System.Windows.Forms.DialogResult
            s = Msg.Sor(Msg.AskDelete, True)
            If s = Windows.Forms.DialogResult.OK Then
            Else
                If Baglan.State = ConnectionState.Open Then
                    Baglan.Close()
                End If
                Exit Sub
            End If
            ' The same command object is reused, so its @id parameter added for the count also
            ' applies to this DELETE.
            sqlKmt.CommandText = "Delete from TSERVISGONTIP Where GONTIPID =@id"
            sqlKmt.ExecuteNonQuery()
            Msg.Mesaj(Msg.Deleted, False)
            ' GetirGonderiTipi closes and reopens the shared connection itself, so the close check
            ' further down usually finds it already closed.
            GetirGonderiTipi()
            Yeni()
            Bekle = False
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
        Catch ex As Exception
            ' Closes the connection on error so that a failed count or delete does not leave it
            ' open for the next method.
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Msg.Hata(ex)
        End Try
    End Sub
#End Region

#Region " Sütün Genişliklerinden Kaynaklanabilecek Sorunlar "
    Private Sub FrmKategoriTan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim oGrid As New Grid(Me.GridView1)
            ' Runs the Grid helper's Indicator on GridView1 once, when the form loads.
            oGrid.Indicator()
        Catch Ex As Exception
            Msg.Hata(Ex)
        End Try

    End Sub
#End Region

#Region " Formu Kapatırken "
    Private Sub FrmKategoriTan_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Bekle = True Then
                ' Asked only when Bekle is True. OK lets the form close, and any other answer
                ' cancels the close and keeps the edits.
                Dim frm As DialogResult = Msg.Sor(Msg.AskCloseSave, True)
                If frm = Windows.Forms.DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = False
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region

#Region " Form Elemanları Textchanged Olayı "
    Private Sub txtaciklama_TextChanged(sender As Object, e As EventArgs) Handles txtaciklama.TextChanged
        Try
            ' Any change to the description, including one made by code, marks the form as having
            ' unsaved changes.
            Bekle = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

#End Region

End Class
