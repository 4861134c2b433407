' Runs a service request entry form: clearing it for a new request, filling the category and
' representative lookups, loading customer and stock details by code, and deleting a saved
' request. Every method shares the single connection Baglan, closing it if it is open, reopening
' it and closing it again, so no method depends on the connection state that another left behind.
' The Bekle flag links the methods: Yeni sets it to False, and the New button asks for
' confirmation only while it is True. The customer and stock button handlers open selection
' dialogs and pass the first chosen code to CariGetir or GetirStok, which open a non-modal list
' form when the code is not found.
Partial Public Class FrmService
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Resets every entry field to blank or a default (current date and time, current user as
    ''' representative, no lookup selection), then reloads DtService with columns but no rows.
    ''' </summary>
    Sub Yeni()
        Try
            ' The activity button is turned off for the blank entry.
            btn_Aktivite.Enabled = False
            txtCarKod.Focus()
            txtkayitno.Text = ""
            txtCarKod.EditValue = ""
            txtCarUnvan.EditValue = ""
            txtyetkili.Text = ""
            txtbildirentel.Text = ""
            txtulke.Text = ""
            txtil.Text = ""
            txteposta.Text = ""
            txtilce.Text = ""
            txtadres.Text = ""
            txtaciklama.Text = ""
            txtoncelikdurumu.SelectedIndex = -1
            txtstkkod.Text = ""
            txtstkcins.Text = ""
            txtkayittarih.EditValue = Now
            txtSeriNo.Text = ""
            txtservisno.Text = ""
            txttemsilci.EditValue = ObredexCommon.Islemler.KulKod
            txtarizatalep.Text = ""
            txtservisbastarih.EditValue = Now
            txtservisbittar.EditValue = Now
            ' The time editors receive hour and minute text only, e.g. "14:05", not a full
            ' DateTime.
            txtbaslangic.EditValue = Now.ToString("HH:mm")
            txtbitis.EditValue = Now.ToString("HH:mm")
            txtArizaSec.EditValue = Nothing
            txtKategoriKod.EditValue = Nothing
            txtozkod1.EditValue = Nothing
            txtozkod2.EditValue = Nothing
            txtozkod3.EditValue = Nothing
            txtozkod4.EditValue = Nothing
            txtozkod5.EditValue = Nothing
            ' Rows are cleared first, then the WHERE 1=0 query returns no rows but still gives
            ' DtService the column schema of TSERVISARIZA.
            DtService.Rows.Clear()
            ' SqlConnection.Open throws if the connection is already open, so any leftover open
            ' state is closed first.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim SQLKomut As New SqlClient.SqlCommand
            SQLKomut.Connection = Baglan
            SQLKomut.CommandText = "SELECT * FROM TSERVISARIZA where 1=0 "
            Dim DrDetay As New SqlClient.SqlDataAdapter(SQLKomut)
            DrDetay.Fill(DtService)
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' With Bekle False, the next click on New skips the confirmation prompt.
            Bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads all of TSERVISTANTIP into a new DataTable and binds it to the category lookup, which
    ''' stores SERTIPID and shows SERTIPACIKLAMA; descending order puts the highest ID first.
    ''' </summary>
    Sub GetirKategori()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim SQLKomut As New SqlClient.SqlCommand
            SQLKomut.Connection = Baglan
            SQLKomut.CommandText = "select * from TSERVISTANTIP ORDER BY SERTIPID DESC"
            Dim DrKategori As New SqlClient.SqlDataAdapter(SQLKomut)
            Dim DtKategori As New DataTable
            DrKategori.Fill(DtKategori)
            txtKategoriKod.Properties.DataSource = DtKategori
            txtKategoriKod.Properties.ValueMember = "SERTIPID"
            txtKategoriKod.Properties.DisplayMember = "SERTIPACIKLAMA"
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the representative lookup to the user list, stored as KULKOD, the same kind of value
    ''' Yeni puts into txttemsilci.
    ''' </summary>
    Sub GetirSorumlu()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Sql As New SqlClient.SqlCommand
            Sql.Connection = Baglan
            ' The table name is prefixed with the database name from MasterName, so it is read
            ' from that database over the same connection.
            Sql.CommandText = "SELECT KULKOD,KULADI FROM " & ObredexCommon.Islemler.MasterName & "..TKULDETAY"
            Dim Dt As New DataTable
            Dim Dr As New SqlClient.SqlDataAdapter(Sql)
            Dr.Fill(Dt)
            txttemsilci.Properties.DataSource = Dt
            txttemsilci.Properties.ValueMember = "KULKOD"
            txttemsilci.Properties.DisplayMember = "KULADI"
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up one customer by code under the restriction text from Kisit.ModulKontrol, fills name
    ''' and contact, then fetches the address row chosen by the customer's CARYAZADRNO.
    ''' </summary>
    Sub CariGetir(ByVal Kod As String)
        Try
            Dim Kisitlar As String
            Kisitlar = Kisit.ModulKontrol(ObredexCommon.Obredex.Enums.Moduller.Obredex_Cari, 1).ToString
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim CMD As New SqlClient.SqlCommand
            CMD.Connection = Baglan
            ' The restriction string is spliced into the SQL after "1=1", so an empty string still
            ' leaves a valid WHERE clause and any non-empty one must begin with its own AND.
            CMD.CommandText = "Select top 1 * From CARKART WHERE  1=1 " & Kisitlar & " AND CARKOD=@CARKOD"
            ' A Nothing code becomes "", which matches no customer and leads to the list form
            ' below.
            CMD.Parameters.AddWithValue("@CARKOD", If(Kod, ""))
            Dim DR As SqlClient.SqlDataReader
            DR = CMD.ExecuteReader
            If DR.Read = True Then
                ' CARCALFLAG is converted through its string form to Integer; 0 triggers the
                ' closed-status warning and stops with the fields untouched, while any other
                ' value, e.g. 1, loads the customer.
                Dim Flag As Integer = DR("CARCALFLAG").ToString
                If Flag = 0 Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj("Belirtmiş Olduğunuz Müşteri Çalışma Durumu Kapalı Olarak İşaretlenmiş ...", True)
                    txtCarKod.Focus()
                    Exit Sub
                Else
                    txtCarKod.Text = DR("CARKOD").ToString.Trim
                    txtCarUnvan.Text = DR("CARUNVAN").ToString.Trim
                    txtCarUnvan.Text = DR("CARUNVAN").ToString.Trim
                    txtyetkili.Text = DR("CARYETKILI").ToString.Trim
                    ' This number selects which address row to read; it is passed as text for
                    ' ADRTIP.
                    Dim AdresNo As Integer = DR("CARYAZADRNO").ToString
                    ' The reader must be closed before the same command runs again on this
                    ' connection, since only one open reader per connection is allowed unless MARS
                    ' is enabled.
                    DR.Close()

                    CMD.Parameters.Clear()
                    CMD.CommandText = "select  * from ADRESLER WHERE ADRMODUL=2
AND ADRKONU=1 AND ADRKOD1=@ADRKOD1 AND ADRTIP=@ADRTIP"
                    ' Uses the trimmed CARKOD just written to txtCarKod rather than the original
                    ' argument.
                    CMD.Parameters.AddWithValue("@ADRKOD1", txtCarKod.Text.Trim)
                    CMD.Parameters.AddWithValue("@ADRTIP", CStr(AdresNo))
                    DR = CMD.ExecuteReader
                    If DR.Read = True Then
                        txtulke.Text = DR("ADRULKE").ToString
                        txtil.Text = DR("ADRIL").ToString
                        txtilce.Text = DR("ADRILCE").ToString
                        txtadres.Text = DR("ADRADRES1").ToString & " " & DR("ADRADRES2").ToString & " " & DR("ADRADRES3").ToString
                        DR.Close()
                    Else
                        DR.Close()
                        txtil.Text = ""
                        txtulke.Text = ""
                        txtilce.Text = ""
                        txtadres.Text = ""
                    End If
                End If
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Else
                DR.Close()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                ' For an unknown code the customer list opens non-modally and its result is not
                ' read here, unlike in txtcarkod_ButtonClick.
                Dim FrmCari As New ObredexCariForms.FrmListCarKart(True)
                FrmCari.Show()
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Confirms the stock code exists and writes back its trimmed stored form; an unknown code
    ''' opens the stock list non-modally instead.
    ''' </summary>
    Sub GetirStok(ByVal Kod As String)
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim CMD As New SqlClient.SqlCommand
            CMD.Connection = Baglan
            CMD.CommandText = "Select TOP 1 * FROM STKKART WHERE STKKOD=@STKKOD"
            CMD.Parameters.AddWithValue("@STKKOD", If(Kod, ""))
            Dim DR As SqlClient.SqlDataReader
            DR = CMD.ExecuteReader
            If DR.Read = True Then
                txtstkkod.Text = DR("STKKOD").ToString.Trim
                DR.Close()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Else
                DR.Close()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Dim FrmStk As New ObredexStokForms.FrmListStk(True)
                FrmStk.Show()
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btn_Yeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btn_Yeni.ItemClick
        Try
            ' Confirmation is asked only when Bekle is True; OK continues to Yeni, anything else
            ' leaves the form unchanged.
            If Bekle = True Then
                If Msg.Sor(Msg.AskNew, True) = System.Windows.Forms.DialogResult.OK Then

                Else
                    Exit Sub
                End If
            End If
            Yeni()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtstkkod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtstkkod.ButtonClick
        Try
            Dim FrmStk As New ObredexStokForms.FrmListStk(True)
            If FrmStk.ShowDialog = DialogResult.OK Then
                ' Only the first selected row is used.
                GetirStok(FrmStk.Result(0).StkKod)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Refuses when the record number is blank or "0" or when TSERVISAKT rows refer to it, then
    ''' asks for confirmation, then deletes the header and its fault rows together.
    ''' </summary>
    Private Sub btn_Sil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btn_Sil.ItemClick
        Try
            If txtkayitno.Text.Trim = "" Or txtkayitno.Text.Trim = "0" Then
                Msg.Mesaj("Silinecek Kayıt Bulunamadı ...", True)
                Exit Sub
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Baglan
            Dim Sayi As Integer = 0
            ' The parameter is added once and reused by the count query and both deletes.
            cmd.Parameters.AddWithValue("@SERID", txtkayitno.Text.Trim)
            cmd.CommandText = "SELECT COUNT(*) FROM TSERVISAKT WHERE SERAKTSERID=@SERID"
            ' ExecuteScalar returns Object, which is converted implicitly to Integer.
            Sayi = cmd.ExecuteScalar
            If Sayi = 0 Then

            Else
                Msg.Hata("Bu Talebe Ait Açılmış Servis Bulunmaktadır, Silinemez ...")
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Exit Sub
            End If
            If Msg.Sor(Msg.AskDelete, True) = System.Windows.Forms.DialogResult.OK Then
            Else
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Exit Sub
            End If
            ' Both deletes run in one transaction so the header and its detail rows are removed
            ' together or not at all.
            Dim SQLTrans As SqlClient.SqlTransaction = Baglan.BeginTransaction
            cmd.Transaction = SQLTrans
            Try
                cmd.CommandText = "DELETE FROM TSERVIS WHERE SERID=@SERID"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "Delete from TSERVISARIZA Where SERFISID =@SERID"
                cmd.ExecuteNonQuery()
                SQLTrans.Commit()
                Msg.Mesaj(Msg.Deleted, False)
                ' Yeni clears the form after the commit and opens and closes the connection again
                ' itself.
                Yeni()
            Catch ex As Exception
                ' A failing Rollback is swallowed so that Msg.Hata still reports the original
                ' error.
                Try
                    SQLTrans.Rollback()
                Catch ex2 As Exception

                End Try
                Msg.Hata(ex)
            End Try
            ' Reached after both the commit path and the rollback path.
            Bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtcarkod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtCarKod.ButtonClick
        Try
            Dim FrmCari As New ObredexCariForms.FrmListCarKart(True)
            If FrmCari.ShowDialog = DialogResult.OK Then
                ' Only the first selected customer is loaded.
                CariGetir(FrmCari.Result(0).CarKod)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
