' A DevExpress form that maintains service teams: a header row in TSERVISEKIP and member rows in
' TSERVISTANEKIP, linked by EKIPID = EKIPFISID. The constructor loads the personnel lookup and the
' team list, then gives the member table DtEkip an empty schema and binds it to GridView1. The
' user picks people, and each one's role is pre-filled from their department. Saving writes the
' header and replaces every member row in one transaction. Double-clicking a team in GridControl2
' loads it back for editing, and the Bekle flag tracks unsaved edits so that new, load and close
' ask first. All queries share the Baglan connection, which each method closes if open, reopens
' and closes again.
Imports DevExpress.XtraEditors
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexForms
Public Class FrmEkipTan
    ''' <summary>
    ''' Working copy of the current team's members and the data source of GridView1. It gets its
    ''' TSERVISTANEKIP columns from Yeni or from a team load, never from the grid.
    ''' </summary>
    Private DtEkip As New DataTable
    ''' <summary>
    ''' Unsaved-changes flag. Any text change in the description or personnel editor sets it. Yeni,
    ''' save, delete and a team load reset it.
    ''' </summary>
    Private Bekle As Boolean = False
    ''' <summary>
    ''' The single connection used by every query on the form, so only one reader can be open on it
    ''' at a time.
    ''' </summary>
    Private Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    Public komut As New SqlClient.SqlCommand
    Public Msg As New Messages(Islemler.ApplicationName)


    Public Sub New()


        InitializeComponent()

        GetirPersonel()

        GetirEkip()

        Yeni()
        ' Bound only after Yeni, so DtEkip already has the table's columns when the grid builds
        ' its view.
        GridControl1.DataSource = DtEkip
        Dim Layout As New ObredexCommon.Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
        Layout.EventObject(GridView1, Name)
        ' Filters are cleared after the saved layout is restored, so a stored filter cannot hide
        ' rows.
        GridView1.ClearColumnsFilter()

        Layout.EventObject(GridView2, Name)
        GridView2.ClearColumnsFilter()

        Layout.EventObject(GridView3, Name)
        GridView3.ClearColumnsFilter()


        Dim M1 = New ObredexCommon.Obredex.Views.Grid(GridView2)
        M1.Indicator(40)

        Dim M2 = New ObredexCommon.Obredex.Views.Grid(GridView3)
        M2.Indicator(40)

        Dim M = New ObredexCommon.Obredex.Views.Grid(GridView1)
        M.Indicator(40)
        GridView1.ClearColumnsFilter()
        GridView1.ClearFindFilter()

    End Sub
    ''' <summary>
    ''' Adds the selected person to DtEkip unless their KULKOD is already in the grid. A duplicate
    ''' instead focuses the existing row and shows a message. The lookup is emptied in both cases,
    ''' which fires txtPersonel_EditValueChanged again with an empty key.
    ''' </summary>
    Sub EklePersonel()
        Try
            If txtPersonel.EditValue Is Nothing Then Exit Sub
            If txtPersonel.EditValue.ToString = "" Then Exit Sub
            Dim Kod As String = txtPersonel.GetColumnValue("KULKOD").ToString
            Dim Adp As String = txtPersonel.GetColumnValue("KULADI").ToString
            Dim gorev As String = txtgorev.Text.Trim

            Dim Kont As Integer = 0
            ' Scans visible rows only. With codes A and B listed, picking B stops at row 1 with
            ' Kont = 1 and adds nothing.
            For Ata As Integer = 0 To GridView1.DataRowCount - 1
                If Kod = (GridView1.GetRowCellValue(Ata, "EKIPKULKOD")).ToString.Trim Then
                    Kont += 1
                    GridView1.FocusedRowHandle = Ata
                    Exit For
                End If
            Next
            If Kont = 0 Then
                ' The values are positional and follow the column order of TSERVISTANEKIP, which
                ' Yeni (also run on opening) or a team load gives DtEkip. The first three are
                ' placeholders for columns that are filled on save.
                DtEkip.Rows.Add(New Object() {0, 0, "", Kod, Adp, gorev})
            Else
                Msg.Mesaj("Personel Daha Önce Seçilmiş ...", True)
            End If

            txtPersonel.EditValue = Nothing
            txtPersonel.Focus()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Loads all team headers and all member rows into one DataSet and relates them, so
    ''' GridControl2 can show each team's members as a detail level. Tables(0) and Tables(1) follow
    ''' the order of the two Fill calls.
    ''' </summary>
    Sub GetirEkip()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komutcuk As New SqlClient.SqlCommand
            Komutcuk.Connection = Baglan

            Komutcuk.CommandText = "SELECT * FROM TSERVISEKIP"
            Dim DtAdapter As New SqlClient.SqlDataAdapter(Komutcuk)
            Dim EkipSet As New DataSet()
            DtAdapter.Fill(EkipSet, "TSERVISEKIP")
            ' Reusing the command is possible because the first adapter has already filled its
            ' table before the text changes.
            Komutcuk.CommandText = "SELECT * FROM TSERVISTANEKIP"
            Dim DtAdapterDetay As New SqlClient.SqlDataAdapter(Komutcuk)
            DtAdapterDetay.Fill(EkipSet, "TSERVISTANEKIP")

            Dim AnaKolon As DataColumn
            AnaKolon = EkipSet.Tables(0).Columns("EKIPID")
            Dim DetayKolon As DataColumn
            DetayKolon = EkipSet.Tables(1).Columns("EKIPFISID")

            Dim Iliski As DataRelation
            ' The last argument is False so no constraints are created, so member rows whose
            ' EKIPFISID has no header do not make the load fail.
            Iliski = New DataRelation("Detay", AnaKolon, DetayKolon, False)
            EkipSet.Relations.Add(Iliski)

            GridControl2.DataSource = EkipSet.Tables("TSERVISEKIP")

            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the personnel lookup from TKULDETAY in the database named by Islemler.MasterName,
    ''' sorted by name. KULKOD becomes the EditValue and KULADI the shown text, and EklePersonel
    ''' reads both through GetColumnValue.
    ''' </summary>
    Sub GetirPersonel()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komutcuk As New SqlClient.SqlCommand
            Komutcuk.Connection = Baglan

            Komutcuk.CommandText = "SELECT KULKOD,KULADI FROM " & Islemler.MasterName & "..TKULDETAY order by KULADI"
            Dim DtAdapter As New DataTable
            Dim AdapD As New SqlClient.SqlDataAdapter(Komutcuk)
            AdapD.Fill(DtAdapter)
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            txtPersonel.Properties.DataSource = DtAdapter
            txtPersonel.Properties.ValueMember = "KULKOD"
            txtPersonel.Properties.DisplayMember = "KULADI"
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the editors and DtEkip to start a new team. Clearing txtId disables delete through
    ''' txtId_TextChanged.
    ''' </summary>
    Sub Yeni()
        Try

            GridView1.ClearColumnsFilter()
            GridView1.ClearFindFilter()
            txtId.Text = ""
            txtPersonel.EditValue = Nothing
            txtgorev.EditValue = Nothing
            txtAciklama.Text = ""
            txtAciklama.Focus()
            DtEkip.Rows.Clear()

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim kom As New SqlClient.SqlCommand
            kom.Connection = Baglan

            ' WHERE 1=0 returns no rows, so the only effect of the Fill is to give DtEkip the
            ' TSERVISTANEKIP columns the first time it runs.
            kom.CommandText = "SELECT * FROM TSERVISTANEKIP WHERE 1=0"
            DtEkip.Rows.Clear()
            Dim Adapter As New SqlClient.SqlDataAdapter(kom)
            Adapter.Fill(DtEkip)

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' Reset at the end because clearing the editors above fires the TextChanged handler,
            ' which sets Bekle to True.
            Bekle = False
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Starts a new team, asking first only when there are unsaved edits.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            If Bekle Then
                ' The empty Then branch means the method carries on only when the user answers OK.
                If Msg.Sor(Msg.AskNew, True) = DialogResult.OK Then Else Exit Sub
            End If

            Yeni()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Serves both save buttons. btn_Kaydet_Yeni also resets the form after a successful save.
    ''' </summary>
    Private Sub btn_Kaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btn_Kaydet.ItemClick, btn_Kaydet_Yeni.ItemClick
        Try
            ' DataRowCount and GetRowCellValue by index see only rows that pass the filters, so a
            ' filtered grid would save only some of the members.
            GridView1.ClearColumnsFilter()
            GridView1.ClearFindFilter()
            'Formda Bir Bosluk Varsa Kaydetmeyecek
            If txtAciklama.Text.Trim = "" Then
                Msg.Mesaj("Lütfen Ekip Açıklaması Giriniz ...", True)
                txtAciklama.Focus() : Exit Sub
            End If

            If GridView1.DataRowCount = 0 Then
                Msg.Mesaj("Lütfen Personel Seçiniz ...", True)
                txtPersonel.Focus() : Exit Sub
            End If
            ' This check reads the role editor, not the roles stored in the member rows.
            If txtgorev.EditValue Is Nothing Then
                Msg.Mesaj("Lütfen Personel Görevi Giriniz ...", True)
                txtgorev.Focus() : Exit Sub
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()


            Dim kom As New SqlClient.SqlCommand
            kom.Connection = Baglan
            Dim ID As Integer = 0
            ' An empty txtId means a new team. Otherwise it holds the EKIPID from a load or an
            ' earlier save, and a non-numeric value makes CInt throw into the outer handler.
            If txtId.Text = "" Then
                ID = 0
            Else
                ID = CInt(txtId.Text.Trim)
            End If
            ' Declining closes the connection before leaving, since no transaction has started
            ' yet.
            If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then Else Baglan.Close() : Exit Sub
            ' The header write and all member inserts commit together or are rolled back together.
            Dim tr As SqlClient.SqlTransaction = Baglan.BeginTransaction
            kom.Transaction = tr
            Try
                'Yeni ekip ise kaydediyor
                If ID = 0 Then
                    ' The batch inserts the header and then selects SCOPE_IDENTITY(), so
                    ' ExecuteScalar returns the new EKIPID from this same scope.
                    kom.CommandText = "INSERT INTO TSERVISEKIP (EKIPACIK) VALUES(@EKIPACIK) SELECT SCOPE_IDENTITY()"
                    kom.Parameters.Clear()
                    kom.Parameters.AddWithValue("@EKIPACIK", txtAciklama.Text.Trim)
                    ID = CInt(kom.ExecuteScalar)
                Else

                    kom.CommandText = "UPDATE TSERVISEKIP SET EKIPACIK=@EKIPACIK WHERE EKIPID=@EKIPID"
                    kom.Parameters.Clear()
                    kom.Parameters.AddWithValue("@EKIPACIK", txtAciklama.Text.Trim)
                    kom.Parameters.AddWithValue("@EKIPID", CStr(ID))
                    kom.ExecuteNonQuery()
                    ' On update, all existing members are deleted and the grid's rows are inserted
                    ' again below. Rows removed from the grid therefore disappear from the table
                    ' only at this point.
                    kom.CommandText = "DELETE FROM TSERVISTANEKIP WHERE EKIPFISID=@EKIPFISID"
                    kom.Parameters.Clear()
                    kom.Parameters.AddWithValue("@EKIPFISID", txtId.Text.Trim)
                    kom.ExecuteNonQuery()

                End If

                Dim PersonelKod As String = ""
                Dim PersonelAD As String = ""
                Dim PersonelGorev As String = ""
                ' EKIPFISID and EKIPFISACIK come from the header ID and description, not from the
                ' grid row.
                For Ata As Integer = 0 To GridView1.DataRowCount - 1

                    PersonelKod = (GridView1.GetRowCellValue(Ata, "EKIPKULKOD")).ToString.Trim
                    PersonelAD = (GridView1.GetRowCellValue(Ata, "EKIPKULADI")).ToString.Trim
                    PersonelGorev = (GridView1.GetRowCellValue(Ata, "EKIPGOREV")).ToString.Trim
                    kom.CommandText = "INSERT INTO TSERVISTANEKIP (EKIPFISID,EKIPFISACIK,EKIPKULKOD,EKIPKULADI,EKIPGOREV) VALUES(@EKIPFISID,@EKIPFISACIK," & vbNewLine &
                                     "@EKIPKULKOD,@EKIPKULADI,@EKIPGOREV)"
                    kom.Parameters.Clear()
                    kom.Parameters.AddWithValue("@EKIPFISID", CStr(ID))
                    kom.Parameters.AddWithValue("@EKIPFISACIK", txtAciklama.Text.Trim)
                    kom.Parameters.AddWithValue("@EKIPKULKOD", PersonelKod)
                    kom.Parameters.AddWithValue("@EKIPKULADI", PersonelAD)
                    kom.Parameters.AddWithValue("@EKIPGOREV", PersonelGorev)
                    kom.ExecuteNonQuery()
                Next

                tr.Commit()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                ' Storing the ID makes a second save take the update path instead of inserting the
                ' team again. It also enables delete.
                txtId.Text = CStr(ID)
                Bekle = False
                Msg.Mesaj(Msg.Saved, False)
                ' The Name check tells the two save buttons apart. The team list is reloaded in
                ' both cases.
                If e.Item.Name = "btn_Kaydet_Yeni" Then Yeni()
                GetirEkip()
            Catch ex As Exception
                ' Rollback is wrapped because it can throw on a broken connection, and the
                ' original error is the one reported.
                Try
                    tr.Rollback()
                Catch ex2 As Exception

                End Try
                Msg.Hata(ex)
            End Try

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the loaded team's header and its members in one transaction, then resets the form
    ''' and reloads the team list.
    ''' </summary>
    Private Sub btn_Sil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btn_Sil.ItemClick
        Try
            If txtId.Text.Trim = "" Then
                Msg.Mesaj("Silinecek Kayıt Bulunamadı ...", True)
                Exit Sub
            End If
            If Msg.Sor(Msg.AskDelete, True) = DialogResult.OK Then Else Exit Sub

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()


            Dim kom As New SqlClient.SqlCommand
            kom.Connection = Baglan
            Dim tr = Baglan.BeginTransaction
            kom.Transaction = tr
            Try
                kom.CommandText = "DELETE FROM TSERVISEKIP WHERE EKIPID=@EKIPID"
                kom.Parameters.Clear()
                kom.Parameters.AddWithValue("@EKIPID", txtId.Text.Trim)
                kom.ExecuteNonQuery()
                kom.CommandText = "DELETE FROM TSERVISTANEKIP WHERE EKIPFISID=@EKIPFISID"
                kom.Parameters.Clear()
                kom.Parameters.AddWithValue("@EKIPFISID", txtId.Text.Trim)
                kom.ExecuteNonQuery()

                tr.Commit()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj(Msg.Deleted, False)
                Bekle = False
                Yeni()
                GetirEkip()
            Catch ex As Exception
                Try
                    tr.Rollback()
                Catch
                End Try
                Msg.Hata(ex)
            End Try
            ' Closes the connection on the failure path too, because the inner handler reports the
            ' error without closing it.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GroupControl1_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl1.CustomButtonClick
        Try

            Dim Ayar As FrmExport
            Ayar = New FrmExport(GridView1, "Personel Listesi")
            Ayar.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The button in GroupIndex 0 exports the team grid, and any other button reloads it.
    ''' </summary>
    Private Sub GroupControl3_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl3.CustomButtonClick
        Try
            If e.Button.Properties.GroupIndex = 0 Then
                Dim Ayar As FrmExport
                Ayar = New FrmExport(GridView2, "Ekip Listesi")
                Ayar.Show()
            Else
                GetirEkip()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both editors. It also fires on changes made in code, which is why the
    ''' methods that make such changes reset Bekle afterwards.
    ''' </summary>
    Private Sub txtPersonel_TextChanged(sender As Object, e As EventArgs) Handles txtAciklama.TextChanged, txtPersonel.TextChanged
        Try
            Bekle = True

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Closing goes through FrmEkipTan_FormClosing, so unsaved edits still prompt.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            Me.Close()

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' With unsaved edits, the form closes only if the user confirms.
    ''' </summary>
    Private Sub FrmEkipTan_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Bekle Then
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

    ''' <summary>
    ''' Delete is available only while a team ID is shown.
    ''' </summary>
    Private Sub txtId_TextChanged(sender As Object, e As EventArgs) Handles txtId.TextChanged
        Try
            If (txtId.Text.Trim = "") Then btn_Sil.Enabled = False Else btn_Sil.Enabled = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The constructor already loaded the team list, and this loads it again when the form is
    ''' shown.
    ''' </summary>
    Private Sub FrmEkipTan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            GetirEkip()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the focused team into the editors and its members into DtEkip. Negative row handles,
    ''' which are not data rows, are ignored.
    ''' </summary>
    Private Sub GridControl2_DoubleClick(sender As Object, e As EventArgs) Handles GridControl2.DoubleClick
        Try
            If GridView2.FocusedRowHandle < 0 Then Exit Sub
            If Bekle Then
                If Msg.Sor(Msg.AskAdd, True) = DialogResult.OK Then Else Exit Sub
            End If
            txtgorev.EditValue = ""
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim kom As New SqlClient.SqlCommand
            kom.Connection = Baglan
            kom.CommandText = "SELECT * FROM TSERVISEKIP WHERE EKIPID=@EKIPID"
            kom.Parameters.AddWithValue("@EKIPID", (GridView2.GetFocusedRowCellValue("EKIPID")).ToString.ToString)
            Dim Reader As SqlClient.SqlDataReader = kom.ExecuteReader()
            If Reader.Read Then
                txtId.Text = Reader("EKIPID").ToString.Trim
                txtAciklama.Text = Reader("EKIPACIK").ToString.Trim
                ' The reader must be closed before the adapter runs a query on the same
                ' connection.
                Reader.Close()
                kom.CommandText = "SELECT * FROM TSERVISTANEKIP WHERE EKIPFISID=@EKIPFISID"
                kom.Parameters.Clear()
                kom.Parameters.AddWithValue("@EKIPFISID", txtId.Text.Trim)
                ' Cleared first because Fill would otherwise append these members to the rows
                ' already there.
                DtEkip.Rows.Clear()
                Dim Adapter As New SqlClient.SqlDataAdapter(kom)
                Adapter.Fill(DtEkip)

            Else
                Reader.Close()
                Msg.Mesaj("Kayıt Bulunamadı ...", True)
            End If
            ' Reset after the editors are set, since setting the description fired TextChanged.
            Bekle = False
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Both a person and a role must be present before EklePersonel runs.
    ''' </summary>
    Private Sub btnOnay_Click(sender As Object, e As EventArgs) Handles btnOnay.Click
        Try
            If txtPersonel.EditValue Is Nothing Then
                Msg.Mesaj("Lütfen Personel Seçiniz ...", True)
                txtPersonel.Focus() : Exit Sub
            End If
            If txtgorev.EditValue Is Nothing Then
                Msg.Mesaj("Lütfen Personel Görevi Giriniz ...", True)
                txtgorev.Focus() : Exit Sub

            End If
            EklePersonel()
        Catch ex As Exception
            ' Clears the selection so a failed add does not leave a half-picked person.
            txtPersonel.EditValue = Nothing
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pre-fills the role with the selected user's KULDEPARTMAN. An empty selection is queried as
    ''' "", and when no row matches, the role is blanked.
    ''' </summary>
    Private Sub txtPersonel_EditValueChanged(sender As Object, e As EventArgs) Handles txtPersonel.EditValueChanged
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim kom As New SqlClient.SqlCommand
            kom.Connection = Baglan
            kom.CommandText = "SELECT KULDEPARTMAN FROM " & Islemler.MasterName & "..TKULDETAY WHERE KULKOD=@KULKOD "
            kom.Parameters.AddWithValue("@KULKOD", If(txtPersonel.EditValue, ""))
            Dim Reader As SqlClient.SqlDataReader = kom.ExecuteReader()
            If Reader.Read Then
                txtgorev.EditValue = Reader("KULDEPARTMAN").ToString.Trim
                Reader.Close()
            Else
                txtgorev.EditValue = ""
                Reader.Close()
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' DeleteRow marks the underlying row as Deleted, and AcceptChanges then removes it from
    ''' DtEkip. The database changes only on the next save.
    ''' </summary>
    Private Sub secBtnSil_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secBtnSil.ButtonClick
        Try
            If Msg.Sor("Seçili Personeli Kaldırmak İstediğinizden Emin Misiniz ...", True) = DialogResult.OK Then Else Exit Sub
            GridView1.DeleteRow(GridView1.FocusedRowHandle)
            DtEkip.AcceptChanges()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
