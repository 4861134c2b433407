' Handles the service form's lookup buttons, grid double-clicks and ribbon items, and each handler
' catches its own exceptions and passes them to Msg.Hata. Address fields are filled from a region
' picker in a chain: the country is used for the province list, and a province must be set before
' a district can be picked. Grid double-clicks turn the focused row into an id and open a detail
' form loaded with it. The fault grid does this through a query on the shared Baglan connection,
' which the handler opens and closes itself.
Imports System.Data.SqlClient
Imports System.Windows.Forms

Partial Public Class FrmService
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub txtKategoriKod_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtKategoriKod.ButtonClick
        Try
            ' Only the editor button at index 1 (the second, since indexes start at zero) starts
            ' the lookup, and other buttons do nothing here.
            If e.Button.Index = 1 Then
                GetirKategori()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub txtArizaSec_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtArizaSec.ButtonClick
        Try
            If e.Button.Index = 1 Then
                GetirAriza()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub txtSeriNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSeriNo.KeyDown
        Try
            ' This runs on every key, before the Enter check, so emptying the serial clears the
            ' stock code even when no lookup follows.
            If txtSeriNo.Text = "" Then txtstkkod.Text = ""
            If e.KeyCode = Keys.Enter Then
                GetirSeri()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btn_Servis_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btn_Servis.ItemClick
        Try
            ' The activity form is built with the trimmed record number, and Yeni runs on it
            ' before it is shown.
            Dim frm As FrmAktServis = New FrmAktServis(txtkayitno.Text.Trim)
            frm.Yeni()
            frm.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub BarButtonItem3_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            Dim islem As New FrmListServiceHar(False)
            islem.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub txtil_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtil.ButtonClick
        Try
            ' A blank country falls back to "Türkiye", so a province can be picked before any
            ' country is chosen.
            Dim sct As New ObredexForms.FrmListBolgeAdres(If(txtulke.Text.Trim = "", "Türkiye", txtulke.Text.Trim), ObredexForms.FrmListBolgeAdres.Bolge.il)
            If sct.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Only the first entry of the picker's Result is used, trimmed.
                txtil.Text = sct.Result(0).BolgeIl.Trim
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub txtilce_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtilce.ButtonClick
        Try
            ' The district list is scoped by province, so an empty province stops here with a
            ' message and moves focus back to the province box.
            If txtil.Text.Trim = "" Then
                Msg.Mesaj("Lütfen İl Seçimi Yapınız ...", True)
                txtil.Focus()
            Else
                Dim sct As New ObredexForms.FrmListBolgeAdres(txtil.Text.Trim, ObredexForms.FrmListBolgeAdres.Bolge.ilce)
                If sct.ShowDialog = Windows.Forms.DialogResult.OK Then
                    txtilce.Text = sct.Result(0).BolgeIlce.Trim
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub txtulke_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtulke.ButtonClick
        Try
            Dim sct As New ObredexForms.FrmListBolgeAdres("", ObredexForms.FrmListBolgeAdres.Bolge.Ulke)
            If sct.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtulke.Text = sct.Result(0).BolgeUlke.Trim
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub GridControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.DoubleClick
        Try
            Dim Frm As FrmArizaTan = New FrmArizaTan
            ' Baglan is shared, and closing it first keeps Open from failing when an earlier step
            ' left it open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Kmt As SqlCommand = New SqlCommand()
            Kmt.Connection = Baglan
            Kmt.CommandText = " select SERARIZAID from TSERVISTANARIZA WHERE SERARIZAKOD=@ARIZAKOD"
            Kmt.Parameters.AddWithValue("@ARIZAKOD", GridView1.GetFocusedRowCellValue("ARIZAKOD").ToString)
            Dim dr As SqlDataReader = Kmt.ExecuteReader()
            If dr.Read Then
                ' The id text is converted to Integer implicitly, so a non-numeric value throws
                ' into the Catch.
                Dim kontrol As Integer = dr.Item("SERARIZAID").ToString
                dr.Close()
                ' The reader and the connection are both released before the detail form is loaded
                ' and shown.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Frm.Eski(kontrol)
                Frm.TreeList1.ExpandAll()
                Frm.Show()

            Else
                ' When no fault matches the code, nothing opens and only the reader and connection
                ' are closed.
                dr.Close()
                If Baglan.State = ConnectionState.Open Then
                    Baglan.Close()
                End If
            End If
        Catch ex As Exception
            ' The connection is closed on failure as well, so the next handler finds it closed.
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub GridControl2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl2.DoubleClick
        Try
            Dim frm As FrmAktServis = New FrmAktServis(txtkayitno.Text.Trim)
            ' A negative handle means no data row is focused, so the double-click does nothing.
            If TileView1.FocusedRowHandle >= 0 Then
                ' A non-numeric SERAKTID throws into the Catch, which reports it, and nothing opens.
                Dim pno As Integer = TileView1.GetFocusedRowCellValue("SERAKTID").ToString
                ' When Bekle is set, the user must answer OK or the handler exits before the form
                ' is shown.
                If Bekle Then
                    If Msg.Sor(Msg.AskAdd, True) <> Windows.Forms.DialogResult.OK Then Exit Sub
                End If
                ' The form is shown first and then loaded, with Eski before GetirParca.
                frm.Show()
                frm.Eski(pno)
                frm.GetirParca()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
