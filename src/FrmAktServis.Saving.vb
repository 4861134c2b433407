' Records the activities of a service job in TSERVISAKT and, when the parts group is enabled, the
' parts used in TSERVISHARPAR. Goster enables or locks the inputs for the selected state, and that
' setting later decides whether saving writes parts. The save handler checks the input, then
' writes the activity and its parts in one transaction. After that it refreshes the activity list
' through Liste and the parts through GetirParca. Liste fills GridControl2 with the job's
' activities, and double-clicking one loads it through Eski. All methods share the Baglan
' connection, which each opens and closes itself, and the Bekle flag, which the save clears and
' which decides whether switching activities asks first.
Partial Public Class FrmAktServis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm


    Public Sub Goster()
        Try

            ' With no state chosen, every state-dependent input is locked and the move button is
            ' hidden. txtaciklama, btnSiparis and btnDepoFis keep whatever they were set to
            ' before.
            If txtdurum.EditValue Is Nothing Then
                txtekip.Enabled = False
                txtcikiskm.Enabled = False
                txtarac.Enabled = False
                txtbastar.Enabled = False
                txtbassaat.Enabled = False
                GroupControl1.Enabled = False
                txtServisSaati.Enabled = False
                btnTasi.Visible = False
                txtMakinaSaati.Enabled = False
                Exit Sub
            End If

            ' The EditValue text is matched against the numeric ServiceStates values. An empty
            ' value, or one matching no case, leaves every control as the previous state left it,
            ' so each case sets its whole group of controls rather than only the ones that differ.
            Select Case txtdurum.EditValue.ToString
                Case ""
                ' Start state: the km field is labelled as departure km and the date/time fields
                ' as the start. The parts group is disabled, so saving in this state neither
                ' deletes nor writes parts.
                Case ObredexCommon.Obredex.Enums.ServiceStates.Baslandi
                    txtekip.Enabled = True
                    txtcikiskm.Enabled = True
                    txtarac.Enabled = True
                    lblAracKm.Text = "Araç Çıkış KM"
                    txtbastar.Enabled = True
                    txtbassaat.Enabled = True
                    GroupControl1.Enabled = False
                    txtServisSaati.Enabled = False
                    lblbasSaat.Text = "Başlama Saati"
                    lblBasTar.Text = "Başlama Tarihi"
                    Label = "Başlama"
                    btnSiparis.Enabled = False
                    btnDepoFis.Enabled = False
                    btnTasi.Visible = False
                    txtMakinaSaati.Enabled = False
                ' Completion state: the km field becomes arrival km and the date/time become
                ' completion. Service hours, machine hours and the parts group open up, and the
                ' service number is locked. This is the only state that shows btnTasi.
                Case ObredexCommon.Obredex.Enums.ServiceStates.Tamamlandi

                    GroupControl1.Enabled = True
                    Label = "Tamamlama"

                    lblAracKm.Text = "Araç Giriş KM"
                    lblbasSaat.Text = "Tamamlanma Saati"
                    lblBasTar.Text = "Tamamlanma Tarihi"
                    txtservisno.Enabled = False
                    txtServisSaati.Enabled = True
                    txtbastar.Enabled = True
                    txtcikiskm.Enabled = True
                    txtbassaat.Enabled = True
                    txtekip.Enabled = True
                    txtarac.Enabled = True
                    btnSiparis.Enabled = True
                    btnDepoFis.Enabled = False
                    btnTasi.Visible = True
                    txtMakinaSaati.Enabled = True

                ' Planning state: GroupControl1 is first disabled and then enabled again further
                ' down. The later assignment wins, so parts are saved while planning. This is the
                ' only state that enables btnDepoFis. The km label keeps its previous text.
                Case ObredexCommon.Obredex.Enums.ServiceStates.PlanlamayaAlindi

                    txtbastar.Enabled = True
                    txtcikiskm.Enabled = False
                    txtbassaat.Enabled = True
                    GroupControl1.Enabled = False

                    txtServisSaati.Enabled = False
                    txtarac.Enabled = True
                    txtekip.Enabled = True

                    lblbasSaat.Text = "Planlama Saati"
                    lblBasTar.Text = "Planlama Tarihi"
                    Label = "Planlama"
                    GroupControl1.Enabled = True
                    btnSiparis.Enabled = False
                    btnDepoFis.Enabled = True
                    btnTasi.Visible = False
                    txtMakinaSaati.Enabled = False

                ' Faulty state: of the inputs handled here, only the description stays editable.
                ' The labels keep their previous text.
                Case ObredexCommon.Obredex.Enums.ServiceStates.Arizali
                    txtbastar.Enabled = False
                    txtcikiskm.Enabled = False
                    txtbassaat.Enabled = False
                    GroupControl1.Enabled = False
                    txtServisSaati.Enabled = False
                    txtekip.Enabled = False
                    txtarac.Enabled = False
                    txtaciklama.Enabled = True
                    btnSiparis.Enabled = False
                    btnDepoFis.Enabled = False
                    btnTasi.Visible = False
                    txtMakinaSaati.Enabled = False
                ' Mail-sent state: it uses the same labels as the start state, but every input
                ' except the description is locked.
                Case ObredexCommon.Obredex.Enums.ServiceStates.MailGonderildi
                    txtekip.Enabled = False
                    txtcikiskm.Enabled = False
                    txtarac.Enabled = False
                    lblAracKm.Text = "Araç Çıkış KM"
                    txtbastar.Enabled = False
                    txtbassaat.Enabled = False
                    txtaciklama.Enabled = True
                    GroupControl1.Enabled = False
                    txtServisSaati.Enabled = False
                    lblbasSaat.Text = "Başlama Saati"
                    lblBasTar.Text = "Başlama Tarihi"
                    Label = "Başlama"
                    btnSiparis.Enabled = False
                    btnDepoFis.Enabled = False
                    txtMakinaSaati.Enabled = False
                    btnTasi.Visible = False
            End Select
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Serves both the plain save button and the save-and-new button; e.Item is checked after the
    ''' commit to tell them apart.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick, btn_KaydetYeni.ItemClick
        Try


            If txtdurum.EditValue Is Nothing Then
                Msg.Mesaj("Lütfen Durum Seçiniz ...", True)
                txtdurum.Focus()
                Exit Sub
            End If
            ' Missing start date and time default to now. The time is stored as an "HH:mm" string,
            ' which CDate parses again when the parameters are built.
            If txtbastar.EditValue Is Nothing Then
                txtbastar.EditValue = Date.Now
            End If
            If txtbassaat.EditValue Is Nothing Then
                txtbassaat.EditValue = Date.Now.ToString("HH:mm")
            End If
            ' The user confirms before the connection is touched, so cancelling writes nothing.
            If Not Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
                Exit Sub
            End If

            ' The connection is closed if open and reopened, so the transaction always begins on a
            ' freshly opened connection.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Baglan
            Dim t As SqlClient.SqlTransaction = Baglan.BeginTransaction
            cmd.Transaction = t
            Try

                ' An empty reference number means a new activity is inserted. Any other text must
                ' be a number and is taken as the ID to update. Non-numeric text throws inside the
                ' transaction block and triggers a rollback.
                Dim _ID As Integer = If(txtRefNo.Text.Trim = "", 0, CInt(txtRefNo.Text.Trim))
                cmd.Parameters.Clear()
                ' Empty editors become 0 or "". Dates are sent as "yyyyMMdd" text and times as
                ' "HH:mm" text rather than as date values.
                cmd.Parameters.AddWithValue("@SERAKTSERID", SerId)
                cmd.Parameters.AddWithValue("@SERAKTTARIH", Date.Now.ToString("yyyyMMdd HH:mm"))
                cmd.Parameters.AddWithValue("@SERAKTDURUM", If(txtdurum.EditValue Is Nothing, 0, CInt(txtdurum.EditValue)))
                cmd.Parameters.AddWithValue("@SERAKTGONTIP", If(txtGonderiTipi.EditValue Is Nothing, 0, CInt(txtGonderiTipi.EditValue)))
                cmd.Parameters.AddWithValue("@SERAKTEKIP", If(txtekip.EditValue Is Nothing, 0, CInt(txtekip.EditValue)))
                cmd.Parameters.AddWithValue("@SERAKTARAC", If(txtarac.EditValue Is Nothing, 0, CInt(txtarac.EditValue)))
                cmd.Parameters.AddWithValue("@SERAKTARACKM", If(txtcikiskm.EditValue Is Nothing, 0, CInt(txtcikiskm.EditValue)))
                ' The start date is checked both for Nothing and for an empty text before CDate is
                ' applied, so a cleared editor is stored as "" instead of throwing.
                cmd.Parameters.AddWithValue("@SERAKTBASTAR", If(txtbastar.EditValue Is Nothing, "", If(txtbastar.EditValue.ToString = "", "", CDate(txtbastar.EditValue).ToString("yyyyMMdd"))))
                cmd.Parameters.AddWithValue("@SERAKTBASSAAT", If(txtbassaat.EditValue Is Nothing, "", CDate(txtbassaat.EditValue).ToString("HH:mm")))
                cmd.Parameters.AddWithValue("@SERAKTSERSAAT", If(txtServisSaati.Text Is Nothing, "", txtServisSaati.Text))
                cmd.Parameters.AddWithValue("@SERAKTMAKSAAT", If(txtMakinaSaati.EditValue Is Nothing, 0, CInt(txtMakinaSaati.EditValue)))
                cmd.Parameters.AddWithValue("@SERAKTACIKLAMA", txtaciklama.Text.Trim)
                ' Creator and last-modifier fields are both filled. The UPDATE below writes only
                ' the SON fields, so the original creator and creation time are kept.
                cmd.Parameters.AddWithValue("@SERAKTILKKULKOD", ObredexCommon.Islemler.KulKod)
                cmd.Parameters.AddWithValue("@SERAKTILKTAR", Date.Now.ToString("yyyyMMdd HH:mm"))
                cmd.Parameters.AddWithValue("@SERAKTSONKULKOD", ObredexCommon.Islemler.KulKod)
                cmd.Parameters.AddWithValue("@SERAKTSONTAR", Date.Now.ToString("yyyyMMdd HH:mm"))

                ' SCOPE_IDENTITY returns the new row's ID. It is stored in _ID so the parts rows
                ' and the form fields refer to the new activity.
                If _ID = 0 Then
                    cmd.CommandText = "INSERT INTO TSERVISAKT(SERAKTSERID,SERAKTTARIH,
SERAKTDURUM,SERAKTGONTIP,SERAKTEKIP,SERAKTARAC,SERAKTARACKM,SERAKTBASTAR,SERAKTBASSAAT,SERAKTSERSAAT,SERAKTMAKSAAT,SERAKTACIKLAMA,
SERAKTILKKULKOD,SERAKTILKTAR,SERAKTSONKULKOD,SERAKTSONTAR) 
VALUES(@SERAKTSERID,@SERAKTTARIH,@SERAKTDURUM,@SERAKTGONTIP,@SERAKTEKIP,@SERAKTARAC,@SERAKTARACKM,@SERAKTBASTAR,@SERAKTBASSAAT,
@SERAKTSERSAAT,@SERAKTMAKSAAT,@SERAKTACIKLAMA,@SERAKTILKKULKOD,@SERAKTILKTAR,@SERAKTSONKULKOD,@SERAKTSONTAR)
SELECT SCOPE_IDENTITY()"
                    _ID = cmd.ExecuteScalar
                Else
                    ' The UPDATE is keyed on _ID, and every column except the creator fields is
                    ' overwritten with the current form values.
                    cmd.CommandText = "update TSERVISAKT
set SERAKTSERID=@SERAKTSERID,SERAKTTARIH=@SERAKTTARIH,
SERAKTDURUM=@SERAKTDURUM,SERAKTGONTIP=@SERAKTGONTIP,SERAKTEKIP=@SERAKTEKIP,SERAKTARAC=@SERAKTARAC,
SERAKTARACKM=@SERAKTARACKM,SERAKTBASTAR=@SERAKTBASTAR,SERAKTBASSAAT=@SERAKTBASSAAT,
SERAKTSERSAAT=@SERAKTSERSAAT,SERAKTMAKSAAT=@SERAKTMAKSAAT,SERAKTACIKLAMA=@SERAKTACIKLAMA,
SERAKTSONKULKOD=@SERAKTSONKULKOD,SERAKTSONTAR=@SERAKTSONTAR WHERE SERAKTID='" & _ID & "'"
                    cmd.ExecuteNonQuery()

                    ' While GroupControl1 is enabled the existing parts are removed and the grid is
                    ' written back in full, so the grid is the complete list. Otherwise they stay.
                    cmd.CommandText = "DELETE FROM TSERVISHARPAR WHERE SERHARPARFISID='" & _ID & "'"
                    If GroupControl1.Enabled Then cmd.ExecuteNonQuery()

                End If
                If GroupControl1.Enabled Then
                    ' Each grid row is read back as text. Empty numeric cells become 0 instead of
                    ' being passed to CDec.
                    For i = 0 To GridView1.DataRowCount - 1
                        Dim as_kodu As String = ""
                        Dim as_cinsi As String = ""
                        Dim as_birim As String = ""
                        Dim as_miktar As Decimal = 0
                        Dim as_fiyati As Decimal = 0
                        Dim as_tutari As Decimal = 0
                        Dim as_dovkod As String = ""
                        Dim as_dovkur As Decimal = 0
                        Dim as_kodtip As ObredexCommon.Obredex.Enums.Eta.KodTipi
                        as_cinsi = GridView1.GetRowCellValue(i, "SERHARPARCINS").ToString.Trim
                        as_birim = GridView1.GetRowCellValue(i, "SERHARPARBIRIM").ToString.Trim
                        as_miktar = If(GridView1.GetRowCellValue(i, "SERHARPARMIKTAR").ToString.Trim = "", 0, CDec(GridView1.GetRowCellValue(i, "SERHARPARMIKTAR").ToString.Trim))
                        as_fiyati = If(GridView1.GetRowCellValue(i, "SERHARPARFIYAT").ToString.Trim = "", 0, CDec(GridView1.GetRowCellValue(i, "SERHARPARFIYAT").ToString.Trim))
                        as_tutari = If(GridView1.GetRowCellValue(i, "SERHARPARTUTAR").ToString.Trim = "", 0, CDec(GridView1.GetRowCellValue(i, "SERHARPARTUTAR").ToString.Trim))
                        as_dovkur = If(GridView1.GetRowCellValue(i, "SERHARPARDOVKUR").ToString.Trim = "", 0, CDec(GridView1.GetRowCellValue(i, "SERHARPARDOVKUR").ToString.Trim))
                        as_dovkod = GridView1.GetRowCellValue(i, "SERHARPARDOVKOD").ToString.Trim
                        ' A row without a code type is treated as AktivasyonTek, which then
                        ' requires its code to exist in STKKART.
                        as_kodtip = CInt(If(GridView1.GetRowCellValue(i, "SERHARPARKODTIP").ToString.Trim = "", ObredexCommon.Obredex.Enums.Eta.KodTipi.AktivasyonTek, GridView1.GetRowCellValue(i, "SERHARPARKODTIP").ToString.Trim))
                        Dim SERHARPARSIRA As Integer = 0
                        as_kodu = GridView1.GetRowCellValue(i, "SERHARPARKOD").ToString.Trim
                        ' Rows with a code are checked and inserted. Rows without one are skipped,
                        ' unless the next check rejects the whole save.
                        If Not as_kodu = "" Then

                            cmd.Parameters.Clear()
                            cmd.Parameters.AddWithValue("@KOD", as_kodu)
                            cmd.Parameters.AddWithValue("@CINS", as_cinsi)
                            cmd.Parameters.AddWithValue("@BIRIM", as_birim)
                            cmd.Parameters.AddWithValue("@DOVKOD", as_dovkod)

                            If as_kodtip = ObredexCommon.Obredex.Enums.Eta.KodTipi.AktivasyonTek Then
                                cmd.CommandText = "SELECT TOP 1 * FROM STKKART WITH(NOLOCK) WHERE STKKOD=@KOD"
                                ' The reader is closed on both branches before the next command
                                ' runs on the same connection, because the connection cannot run
                                ' another command while a reader is open on it.
                                Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
                                If dr.Read Then
                                    dr.Close()
                                Else
                                    dr.Close()
                                    ' A code missing from STKKART stops the save with the
                                    ' offending row focused. Closing the connection without Commit
                                    ' rolls back the pending transaction, so the activity row and
                                    ' any parts already written in this save are discarded too.
                                    Msg.Mesaj("Ürün Tabloda Bulunamadı ...", True)
                                    GridView1.FocusedRowHandle = i
                                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                    Exit Sub
                                End If
                            End If

                            ' Text fields go in as parameters. The ID, the code type and the
                            ' numbers produced by Con.DecimalToSting are placed into the SQL text
                            ' as quoted literals.
                            cmd.CommandText = "INSERT INTO TSERVISHARPAR(SERHARPARFISID,SERHARPARKOD,SERHARPARCINS,SERHARPARBIRIM,SERHARPARMIKTAR,SERHARPARFIYAT,SERHARPARTUTAR,SERHARPARDOVKOD,SERHARPARDOVKUR,SERHARPARKODTIP)
VALUES('" & _ID & "',@KOD,@CINS,@BIRIM,'" & Con.DecimalToSting(as_miktar) & "','" & Con.DecimalToSting(as_fiyati) & "','" & Con.DecimalToSting(as_tutari) & "',@DOVKOD,'" & Con.DecimalToSting(as_dovkur) & "','" & as_kodtip & "')"
                            cmd.ExecuteNonQuery()
                            SERHARPARSIRA += 1

                        Else
                            ' For example, a row with no code, quantity 2 and a type other than
                            ' ParcaTamir aborts the save and rolls it back. A ParcaTamir row, or
                            ' one with zero quantity and price, is simply dropped.
                            If (as_miktar > 0 Or as_fiyati > 0) And as_kodtip <> ObredexCommon.Obredex.Enums.Eta.KodTipi.ParcaTamir Then
                                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                Msg.Mesaj("Lütfen Ürün Seçimi Yapınız ...", True)
                                GridView1.FocusedRowHandle = i
                                Exit Sub
                            End If
                        End If
                    Next
                End If


                ' The commit comes only after every row has passed its checks, so the activity and
                ' its parts are stored together or not at all.
                t.Commit()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()


                ' Both ID fields receive the saved ID, so a second save of the same form updates
                ' this activity instead of inserting a new one.
                txtRefNo.Text = _ID
                txtAktId.Text = _ID

                ' Save-and-new clears the form through Yeni before the lists are refreshed.
                If e.Item.Name = btn_KaydetYeni.Name Then
                    Yeni()
                End If

                cmd.Parameters.Clear()

                Liste()
                GetirParca()

                ' Attached documents are loaded from a folder under ServisDocumentPath, built from
                ' the service ID followed by "\" and the reference number.
                UserDocument1.Getir(ObredexCommon.Islemler.Path.ServisDocumentPath & txtSerID.Text.ToString.Trim & "\" & txtRefNo.Text.ToString.Trim, True)
                ' Clearing Bekle lets the user switch to another activity or start a new one
                ' without a confirmation prompt.
                Bekle = False

                Msg.Mesaj(Msg.Saved, False)

            Catch ex As Exception
                ' The rollback has its own Try because it can fail once the transaction or
                ' connection has already ended. Its error is swallowed, so the message shows the
                ' original exception.
                Try
                    t.Rollback()
                Catch

                End Try
                Msg.Hata(ex)
            End Try
            ' Every path that reaches this point leaves the connection closed.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Sub Liste()
        Try
            ' The service ID text is converted to Integer. Non-numeric text throws and is reported
            ' through Msg.Hata.
            Dim sid As Integer = txtSerID.Text.Trim
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Baglan
            ' SERAKTTARIH is stored as "yyyyMMdd HH:mm" text, so sorting the text also sorts the
            ' activities by time.
            cmd.CommandText = "SELECT * FROM TSERVISAKT WHERE SERAKTSERID='" & sid & "' ORDER BY SERAKTTARIH"
            Dim da As New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            da.Fill(dt)

            ' An image column is added to the loaded table so the tile view can show one icon per
            ' activity state.
            dt.Columns.Add("RESIM", GetType(Image))


            For i = 0 To dt.Rows.Count - 1
                ' States without an icon leave RESIM empty, and the row is still shown.
                Select Case CInt(dt.Rows(i)("SERAKTDURUM").ToString)
                    Case ObredexCommon.Obredex.Enums.ServiceStates.PlanlamayaAlindi
                        dt.Rows(i)("RESIM") = My.Resources.schedule_64px
                    Case ObredexCommon.Obredex.Enums.ServiceStates.Baslandi
                        dt.Rows(i)("RESIM") = My.Resources.Tools_64px
                    Case ObredexCommon.Obredex.Enums.ServiceStates.MailGonderildi
                        dt.Rows(i)("RESIM") = My.Resources.administrative_tools_64px
                    Case ObredexCommon.Obredex.Enums.ServiceStates.Tamamlandi
                        dt.Rows(i)("RESIM") = My.Resources.Checkmark_64px
                    Case ObredexCommon.Obredex.Enums.ServiceStates.Arizali

                        dt.Rows(i)("RESIM") = My.Resources.cancel_64px
                    Case Else
                        Continue For
                End Select
            Next

            ' The table replaces the grid's data source as a whole, so the list always reflects
            ' the database after each save.
            GridControl2.DataSource = dt

            If Baglan.State = ConnectionState.Open Then Baglan.Close()


        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Loads the clicked earlier activity and its parts into the form. A negative handle means no
    ''' data row is focused.
    ''' </summary>
    Private Sub GridControl2_DoubleClick(sender As Object, e As EventArgs) Handles GridControl2.DoubleClick
        Try
            If TileView1.FocusedRowHandle >= 0 Then
                ' The activity's ID is read from the focused tile before any prompt, and it is
                ' used to load that record.
                Dim _ESKIID As Integer = CInt(TileView1.GetFocusedRowCellValue("SERAKTID").ToString)
                ' Bekle decides whether the user must confirm before the form's current contents
                ' are replaced.
                If Bekle Then
                    If Not Msg.Sor(Msg.AskAdd, True) = DialogResult.OK Then
                        Exit Sub
                    End If
                End If

                ' Eski loads the activity first, then GetirParca loads its parts.
                Eski(_ESKIID)
                GetirParca()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            ' Any error raised while closing the form is ignored.
            Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try

            ' The new-record prompt appears only while Bekle is set. Yeni then resets the form for
            ' a fresh activity.
            If Bekle Then
                If Not Msg.Sor(Msg.AskNew, True) = DialogResult.OK Then
                    Exit Sub
                End If
            End If
            Yeni()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


End Class
