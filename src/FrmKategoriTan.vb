' Maintains a list of category definitions in the TSERVISTANTIP table through a grid plus a
' description box and a hidden id box. Double-clicking a grid row loads it for editing. Save
' inserts a row when the id is empty or 0 and updates it otherwise. Delete is refused while any
' TSERVIS row still uses the category. Every database method shares the one Baglan connection and
' closes it first if it is still open, because opening an already open connection throws. Bekle
' marks unsaved edits, so closing the form asks first.
Imports ObredexCommon

Public Class FrmKategoriTan
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Unsaved-changes flag: typing in the description sets it, and save, new, load and delete
    ''' clear it.
    ''' </summary>
    Dim Bekle As Boolean = False
    Dim Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    Public komut As New SqlClient.SqlCommand
    Public Msg As New ObredexCommon.Obredex.Editors.Messages(Islemler.ApplicationName)
    Public Sub New()
        InitializeComponent()
        ' The grid is filled before SaveRestore is given the grid and the form name, together with
        ' the layout path and the user code.
        GetirKategori()
        Dim R As New ObredexCommon.Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
        R.EventObject(Me.GridView1, Me.Name)
        Me.GridView1.ClearColumnsFilter()

    End Sub

    Public Sub GetirKategori()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Baglan
            ' Newest categories come first, so row handle 0 is the highest SERTIPID.
            Cmd.CommandText = "select * from TSERVISTANTIP ORDER BY SERTIPID desc"
            Dim A As New SqlClient.SqlDataAdapter(Cmd)
            Dim DT As New DataTable
            A.Fill(DT)
            Me.GridControl1.DataSource = DT
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Public Sub Yeni()
        Try
            ' Clearing the description fires its TextChanged, which sets Bekle to True, so Bekle
            ' must be reset after this line, not before.
            txtaciklama.Text = "" : txtId.Text = ""
            Bekle = False
            Me.GridView1.FocusedRowHandle = 0
            Me.GridView1.ClearColumnsFilter()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            Me.GridView1.FocusedRowHandle = 0
            Me.GridView1.ClearColumnsFilter()
            If txtaciklama.Text = "" Then
                Msg.Mesaj("Lütfen Kategori Açıklaması Giriniz ...", True)
                txtaciklama.Focus() : Exit Sub
            End If
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
            Else
                Exit Sub
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Baglan
            ' A blank id means a new record. Non-numeric text in txtId makes the Integer
            ' conversion throw, which the Catch reports.
            Dim _ID As Integer = 0
            If txtId.Text.Trim = "" Then
                _ID = 0
            Else
                _ID = txtId.Text.Trim
            End If
            If _ID = 0 Then
                ' New rows always get SERTIPTIPI '1'. SERTIPID is not supplied, so it is left to
                ' the database.
                Cmd.CommandText = "INSERT INTO TSERVISTANTIP (SERTIPACIKLAMA,SERTIPTIPI) VALUES(@ACIKLAMA,'1')"
                Cmd.Parameters.AddWithValue("@ACIKLAMA", txtaciklama.Text.Trim)
                _ID = Cmd.ExecuteScalar
            Else
                Cmd.CommandText = "UPDATE TSERVISTANTIP SET SERTIPACIKLAMA=@ACIKLAMA WHERE SERTIPID=@ID"
                Cmd.Parameters.AddWithValue("@ACIKLAMA", txtaciklama.Text.Trim)
                ' The id is passed as the trimmed text rather than the converted _ID, so the
                ' database does the conversion.
                Cmd.Parameters.AddWithValue("@ID", txtId.Text.Trim)
                Cmd.ExecuteNonQuery()
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Mesaj(Msg.Saved, False)
            txtId.Text = _ID
            GetirKategori()
            Bekle = False
            ' Yeni clears both text boxes, so the form returns to new-record state after every
            ' successful save.
            Yeni()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            ' Nothing is cleared unless the user confirms, so a pending edit survives a cancelled
            ' New.
            If Msg.Sor(Msg.AskNew, True) = DialogResult.OK Then
            Else
                Exit Sub
            End If
            Yeni()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            ' The export form receives the grid view itself, so it works on whatever columns and
            ' filters are currently shown.
            Dim FRM As New ObredexForms.FrmExport(Me.GridView1, "Kategori Tanım Listesi")
            FRM.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Baglan
            Dim AktifRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            Cmd.CommandText = "Select * from TSERVISTANTIP WHERE SERTIPID=@ID"
            ' The id comes from the focused grid cell, but the text boxes are then filled from the
            ' grid's DataRow, not from the reader. The query only confirms that the record still
            ' exists in the table.
            Cmd.Parameters.AddWithValue("@ID", Me.GridView1.GetFocusedRowCellValue("SERTIPID").ToString.Trim)
            Dim _reader As SqlClient.SqlDataReader = Cmd.ExecuteReader()
            If _reader.Read() Then
                txtaciklama.Text = AktifRow("SERTIPACIKLAMA")
                txtId.Text = AktifRow("SERTIPID")
                _reader.Close()
            Else
                _reader.Close()
                btnSil.Enabled = False
                Msg.Mesaj("Kayıt Bulunamadı", True)
            End If
            ' Filling txtaciklama above set Bekle, so it is cleared here: a freshly loaded record
            ' counts as unchanged.
            Bekle = False
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtId_TextChanged(sender As Object, e As EventArgs) Handles txtId.TextChanged
        Try
            ' Delete is possible only for a loaded record. Both an empty id and "0" count as none.
            If txtId.Text = "" Or txtId.Text = "0" Then
                btnSil.Enabled = False
            Else
                btnSil.Enabled = True
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            If txtId.Text.Trim = "" Then
                Msg.Mesaj("Silinecek Kayıt Bulunamadı ...", True)
                Exit Sub
            End If
            Dim Kayit As Integer = 0
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Baglan
            ' The usage check runs before the confirmation prompt, so a category in use is refused
            ' without asking. For example, two TSERVIS rows with SERKATEGORI equal to this id give
            ' Kayit = 2, and the method exits.
            Cmd.CommandText = "SELECT COUNT(*) FROM TSERVIS WHERE SERKATEGORI=@ID"
            Cmd.Parameters.AddWithValue("@ID", txtId.Text.Trim)
            Kayit = Cmd.ExecuteScalar
            If Kayit = 0 Then

            Else
                Msg.Hata("Mevcutta Bir Serviste Kullanılmaktadır, Silinemez ...") : Exit Sub
            End If
            If Msg.Sor(Msg.AskDelete, True) = DialogResult.OK Then
            Else
                Exit Sub
            End If
            ' The same command is reused, so the @ID parameter added for the count also serves the
            ' delete.
            Cmd.CommandText = "Delete from TSERVISTANTIP Where SERTIPID =@ID"
            Cmd.ExecuteNonQuery()
            Msg.Mesaj(Msg.Deleted, False)
            GetirKategori()
            Yeni()
            Bekle = False
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            ' This Catch also closes the connection, so a failed delete does not leave it open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub FrmKategoriTan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim CC As New ObredexCommon.Obredex.Views.Grid(Me.GridView1) : CC.Indicator()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub FrmKategoriTan_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Bekle = True Then
                ' The form closes only when the prompt returns OK. Any other answer cancels the
                ' close and keeps the unsaved text.
                If Msg.Sor(Msg.AskCloseSave, True) = DialogResult.OK Then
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

    Private Sub txtaciklama_TextChanged(sender As Object, e As EventArgs) Handles txtaciklama.TextChanged
        Try
            ' Any change counts as an edit, including text set by code. That is why callers that
            ' set the text reset Bekle afterwards.
            Bekle = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
