' Maintains serial-number records in the TSERVISTANSERINO table of the database named by
' Islemler.SirketName: lists them in a grid, loads a double-clicked row into the edit fields, and
' saves or deletes the record shown. The text in txtId decides the mode: "0" means a new record is
' inserted, and any other value updates or deletes that ID. The Bekle flag is shared by these
' handlers. Any edit sets it, and clearing the fields, saving or loading a row resets it. Closing
' the form or loading another row while it is set asks the user first.
Imports DevExpress.XtraEditors
Imports ObredexCommon

Public Class FrmSeriNoTan
    ''' <summary>
    ''' One connection serves every query on this form; each operation opens it and closes it again.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    Public Msg As New ObredexCommon.Obredex.Editors.Messages(Islemler.ApplicationName)
    Private con As Obredex.Convert
    ''' <summary>
    ''' Unsaved-changes flag. The TextChanged handler sets it, and it is also set when the fields
    ''' are filled from code, so each routine that fills the fields clears it again when it
    ''' finishes.
    ''' </summary>
    Dim Bekle As Boolean = False


    ''' <summary>
    ''' Fills the grid first, then applies the saved layout for this user to the grid view. Any
    ''' error here is swallowed, so the form still opens.
    ''' </summary>
    Private Sub FrmSeriNoTan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ListSeriNo()
            Dim dlg As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            dlg.EventObject(GridViewSeriNo, Name)

            Dim Grid As New ObredexCommon.Obredex.Views.Grid(GridViewSeriNo)
            Grid.ListeAyar(60, True)
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Validates the required fields, rejects a duplicate serial number, asks for confirmation, and
    ''' then inserts or updates depending on the ID. On success it clears the form and reloads the
    ''' grid, so the new or changed row appears at the top.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try

            If txtSeriNo.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Seri No Giriniz ...", True)
                txtSeriNo.Focus()
                Exit Sub
            End If


            If txtStkKod.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Stok Kodu Giriniz ...", True)
                txtStkKod.Focus()
                Exit Sub
            End If

            If txtCarKod.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Cari Kodu Giriniz ...", True)
                txtCarKod.Focus()
                Exit Sub
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Baglan
            ' Excluding the current ID lets a record be saved again with its own serial. For
            ' example, when editing ID 5 with serial A1, only other rows holding A1 are counted.
            ' For a new record the ID is 0, so every row with that serial is counted.
            cmd.CommandText = "SELECT COUNT(*) FROM " & Islemler.SirketName & "..TSERVISTANSERINO WHERE SERINO=@SERINO AND ID<>@ID"
            cmd.Parameters.AddWithValue("@SERINO", txtSeriNo.Text.Trim)
            cmd.Parameters.AddWithValue("@ID", txtId.Text.Trim)

            Dim result As Integer = CInt(cmd.ExecuteScalar())

            ' Any other row that already holds this serial number stops the save.
            If result > 0 Then
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj("Seri Numarası Daha Önce Tanımlanmış!", True)
                txtSeriNo.Focus()
                Exit Sub
            End If


            ' Only OK continues. Any other answer closes the connection and leaves the fields as
            ' they are.
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
            Else
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Exit Sub
            End If

            Dim Id As Integer = CInt(txtId.Text.Trim)
            ' The same command object is reused for the write, so the parameters used by the
            ' duplicate check are cleared first.
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@ID", Id)
            ' TARIH is written only by the INSERT. The UPDATE does not set it, so a record keeps
            ' the date it was first saved.
            cmd.Parameters.AddWithValue("@TARIH", Now)
            cmd.Parameters.AddWithValue("@SERINO", txtSeriNo.Text.Trim)
            cmd.Parameters.AddWithValue("@STKKOD", txtStkKod.Text.Trim)
            cmd.Parameters.AddWithValue("@STKCINS", txtStkCins.Text.Trim)
            cmd.Parameters.AddWithValue("@CARKOD", txtCarKod.Text.Trim)
            cmd.Parameters.AddWithValue("@CARUNVAN", txtCarUnvan.Text.Trim)
            cmd.Parameters.AddWithValue("@ACIKLAMA1", txtAciklama1.Text.Trim)
            cmd.Parameters.AddWithValue("@ACIKLAMA2", txtAciklama2.Text.Trim)
            cmd.Parameters.AddWithValue("@ACIKLAMA3", txtAciklama3.Text.Trim)
            cmd.Parameters.AddWithValue("@OZKOD1", txtOzKod1.Text.Trim)
            cmd.Parameters.AddWithValue("@OZKOD2", txtOzKod2.Text.Trim)
            cmd.Parameters.AddWithValue("@OZKOD3", txtOzKod3.Text.Trim)

            If Id = 0 Then
                ' The batch ends with SELECT SCOPE_IDENTITY(), so ExecuteScalar returns the
                ' identity of the row just inserted rather than a row count.
                cmd.CommandText = "INSERT INTO " & Islemler.SirketName & "..TSERVISTANSERINO(TARIH,SERINO,STKKOD,STKCINS,CARKOD,CARUNVAN,ACIKLAMA1,ACIKLAMA2,ACIKLAMA3,OZKOD1,OZKOD2,OZKOD3) 
                                        VALUES(@TARIH,@SERINO,@STKKOD,@STKCINS,@CARKOD,@CARUNVAN,@ACIKLAMA1,@ACIKLAMA2,@ACIKLAMA3,@OZKOD1,@OZKOD2,@OZKOD3) SELECT SCOPE_IDENTITY()"

                Id = CInt(cmd.ExecuteScalar())
                txtId.Text = Id.ToString
            Else
                cmd.CommandText = "UPDATE " & Islemler.SirketName & "..TSERVISTANSERINO
                SET SERINO=@SERINO,STKKOD=@STKKOD,STKCINS=@STKCINS,CARKOD=@CARKOD,CARUNVAN=@CARUNVAN,
                ACIKLAMA1=@ACIKLAMA1,ACIKLAMA2=@ACIKLAMA2,ACIKLAMA3=@ACIKLAMA3,OZKOD1=@OZKOD1,OZKOD2=@OZKOD2,OZKOD3=@OZKOD3
                WHERE ID = @ID"

                cmd.ExecuteNonQuery()
            End If
            Msg.Mesaj(Msg.Saved, False)
            ' Reset before Yeni, which also clears the flag after its own field changes.
            Bekle = False

            Yeni()
            ListSeriNo()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Puts the form into new-record mode: the ID becomes "0" and every field is emptied. Each
    ''' assignment fires TextChanged and sets Bekle, which is why the flag is cleared at the end.
    ''' </summary>
    Public Sub Yeni()
        Try
            txtId.Text = "0"
            txtSeriNo.Text = ""
            txtStkKod.Text = ""
            txtStkCins.Text = ""
            txtCarKod.Text = ""
            txtCarUnvan.Text = ""
            txtOzKod1.Text = ""
            txtOzKod2.Text = ""
            txtOzKod3.Text = ""
            txtAciklama1.Text = ""
            txtAciklama2.Text = ""
            txtAciklama3.Text = ""
            Bekle = False
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reloads every row into a fresh DataTable, newest ID first, and binds it to the grid. Any
    ''' open state of the shared connection is discarded before the query. The connection is closed
    ''' on both the success path and the error path.
    ''' </summary>
    Public Sub ListSeriNo()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Baglan
            cmd.CommandText = "SELECT * FROM " & Islemler.SirketName & "..TSERVISTANSERINO WHERE 1=1 ORDER BY ID DESC"
            Dim Tablo As New DataTable
            Dim da As New SqlClient.SqlDataAdapter(cmd)
            da.Fill(Tablo)
            GridControl1.DataSource = Tablo
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' If there are unsaved edits, the form closes only when the user answers OK. Otherwise it
    ''' closes at once.
    ''' </summary>
    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Try
                If Bekle Then
                    If Msg.Sor(Msg.AskCloseSave, True) = DialogResult.OK Then
                        Me.Close()
                    Else
                        Exit Sub
                    End If
                Else
                    Me.Close()
                End If
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
        End Try
    End Sub


    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            Yeni()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnYenile_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            ListSeriNo()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the stock picker dialog. On OK it takes the first selected item's code and first
    ''' description line.
    ''' </summary>
    Private Sub txtStkKod_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles txtStkKod.ButtonClick
        Try
            Dim frm As New ObredexStokForms.FrmListStk(True)
            If frm.ShowDialog() = DialogResult.OK Then
                txtStkKod.Text = frm.Result(0).StkKod
                txtStkCins.Text = frm.Result(0).StkCinsi1
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtStkKod_TextChanged(sender As Object, e As EventArgs)
        Try
            If txtStkKod.Text.Trim = "" Then
                txtStkCins.Text = ""
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Opens the account picker dialog. On OK it copies the first selected item's code and first
    ''' title line.
    ''' </summary>
    Private Sub txtCarKod_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles txtCarKod.ButtonClick
        Try
            Dim frm As New ObredexCariForms.FrmListCarKart(True)
            If frm.ShowDialog() = DialogResult.OK Then
                txtCarKod.Text = frm.Result(0).CarKod
                txtCarUnvan.Text = frm.Result(0).Unvan1
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtCarKod_TextChanged(sender As Object, e As EventArgs)
        Try
            If txtCarKod.Text.Trim = "" Then
                txtCarUnvan.Text = ""
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the focused grid row into the edit fields. If there are unsaved edits, the user must
    ''' confirm with OK, or the current fields are kept.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            If Bekle Then
                If Msg.Sor(Msg.AskCloseSave, True) = DialogResult.OK Then
                Else
                    Exit Sub
                End If
            End If

            ' DevExpress gives negative handles to group rows and other non-data rows, so only
            ' real data rows (handle 0 or above) are loaded.
            If GridViewSeriNo.FocusedRowHandle >= 0 Then
                txtId.Text = CStr(GridViewSeriNo.GetFocusedRowCellValue("ID"))
                txtSeriNo.Text = CStr(GridViewSeriNo.GetFocusedRowCellValue("SERINO"))
                txtStkKod.Text = CStr(GridViewSeriNo.GetFocusedRowCellValue("STKKOD"))
                txtStkCins.Text = CStr(GridViewSeriNo.GetFocusedRowCellValue("STKCINS"))
                txtCarKod.Text = CStr(GridViewSeriNo.GetFocusedRowCellValue("CARKOD"))
                txtCarUnvan.Text = CStr(GridViewSeriNo.GetFocusedRowCellValue("CARUNVAN"))
                txtAciklama1.Text = CStr(GridViewSeriNo.GetFocusedRowCellValue("ACIKLAMA1"))
                txtAciklama2.Text = CStr(GridViewSeriNo.GetFocusedRowCellValue("ACIKLAMA2"))
                txtAciklama3.Text = CStr(GridViewSeriNo.GetFocusedRowCellValue("ACIKLAMA3"))
                txtOzKod1.Text = CStr(GridViewSeriNo.GetFocusedRowCellValue("OZKOD1"))
                txtOzKod2.Text = CStr(GridViewSeriNo.GetFocusedRowCellValue("OZKOD2"))
                txtOzKod3.Text = CStr(GridViewSeriNo.GetFocusedRowCellValue("OZKOD3"))
                ' Filling the fields above fired TextChanged for each of them. Clearing the flag
                ' here makes the freshly loaded row count as unchanged.
                Bekle = False
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves every edit field and txtId. Any text change, whether made by the user or
    ''' by code, marks the form as having unsaved changes.
    ''' </summary>
    Private Sub txtSeriNo_TextChanged(sender As Object, e As EventArgs) Handles txtSeriNo.TextChanged, txtStkKod.TextChanged, txtStkCins.TextChanged, txtCarKod.TextChanged, txtCarUnvan.TextChanged, txtOzKod1.TextChanged, txtOzKod2.TextChanged, txtOzKod3.TextChanged, txtAciklama1.TextChanged, txtAciklama2.TextChanged, txtAciklama3.TextChanged, txtId.TextChanged
        Try
            Bekle = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            ' An ID of 0 means no saved record is loaded, so there is nothing to delete.
            If CInt(txtId.Text.Trim) = 0 Then
                Msg.Mesaj("Silinecek Kayıt Bulunamadı !", True)
                Exit Sub
            End If

            If Msg.Sor(Msg.AskDelete, False) = DialogResult.OK Then
            Else
                Exit Sub
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Baglan
            ' The row is deleted by its ID only. The user must have answered OK to the delete
            ' prompt before this point.
            cmd.CommandText = "DELETE FROM " & Islemler.SirketName & "..TSERVISTANSERINO WHERE ID=@ID"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@ID", CInt(txtId.Text.Trim))
            cmd.ExecuteNonQuery()
            Msg.Mesaj(Msg.Deleted, False)

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' After the delete, the form is cleared and the grid reloaded, so the removed row
            ' disappears and the fields return to new-record mode.
            Yeni()
            ListSeriNo()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
