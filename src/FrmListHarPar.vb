' Lists records in a hosted grid control and lets the user filter, refresh, export and drill into
' them. UserListHarPar1.Liste is reloaded with the status held in DurumId on load, on refresh and
' whenever the filter changes. The two drill-down buttons read SERID and SERAKTID from the focused
' grid row and open detail forms. Each handler routes exceptions to Msg.Hata rather than letting
' them escape.
Imports ObredexCommon
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public Class FrmListHarPar
    ''' <summary>
    ''' Every handler's Catch block reports errors through this shared instance.
    ''' </summary>
    Public Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)

    Dim FormDialog As Boolean
    ''' <summary>
    ''' This is the status code passed as the first argument to Liste. The constructor sets it to 4,
    ''' and the filter handler switches it between 1 and 4.
    ''' </summary>
    Dim DurumId As Integer = 0
    Public Sub New()

        ' Bu çağrı tasarımcı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra herhangi bir başlatma ekleyin.

        DurumId = 4
        ' This keeps the filter caption in step with the initial DurumId of 4.
        btnFiltre.EditValue = "Tamamlanan"
    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            ' The exporter gets the user control's grid view itself, so it works on the rows
            ' currently loaded.
            Dim Windows As New ObredexForms.FrmExport(UserListHarPar1.GridViewListHarPar, "Servis Parça Listesi")
            Windows.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnOtomatikGenislik_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOtomatikGenislik.ItemClick
        Try

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Every call to Liste passes 0 as the second argument.
    ''' </summary>
    Private Sub FrmListServiceHar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            UserListHarPar1.Liste(DurumId, 0)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYenile_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            UserListHarPar1.Liste(DurumId, 0)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' This colours SERAKTDURUM cells by converting the cell value to ServiceStates. For example, a
    ''' Tamamlandı value paints LightGreen, while unlisted states keep the default colour.
    ''' </summary>
    Private Sub GridView2_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs)

        If e.Column.FieldName = "SERAKTDURUM" Then
            If e.CellValue IsNot Nothing Then
                Dim st = CType(CInt(e.CellValue), Obredex.Enums.ServiceStates)

                If st = Obredex.Enums.ServiceStates.YeniKayıt Then e.Appearance.BackColor = Color.LightYellow ' Yeni kayıt
                If st = Obredex.Enums.ServiceStates.Tamamlandı Then e.Appearance.BackColor = Color.LightGreen ' Kapatıldı
                If st = Obredex.Enums.ServiceStates.Vazgeçildi Then e.Appearance.BackColor = Color.Red ' Vazgeçildi
                If st = Obredex.Enums.ServiceStates.Teklif Then e.Appearance.BackColor = Color.LightSkyBlue 'Teklifte
                If st = Obredex.Enums.ServiceStates.Siparis Then e.Appearance.BackColor = Color.Orange 'Sipariste
                If st = Obredex.Enums.ServiceStates.KabulVeTeslimat Then e.Appearance.BackColor = Color.FloralWhite
            End If
        End If

    End Sub

    Private Sub btnFiltre_EditValueChanged(sender As Object, e As EventArgs) Handles btnFiltre.EditValueChanged
        Try
            ' Only these two captions change DurumId. Any other value reloads the list with the
            ' previous status; for example, "Planlanan" sets DurumId to 1 and calls Liste(1, 0).
            If btnFiltre.EditValue = "Planlanan" Then DurumId = 1
            If btnFiltre.EditValue = "Tamamlanan" Then DurumId = 4
            UserListHarPar1.Liste(DurumId, 0)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnTaleb_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTaleb.ItemClick
        Try
            Dim stokindex = UserListHarPar1.GridViewListHarPar.FocusedRowHandle
            ' A negative handle means no data row is focused, such as when the grid is empty, so
            ' nothing is opened.
            If stokindex < 0 Then Return
            Dim sID = CInt(UserListHarPar1.GridViewListHarPar.GetFocusedRowCellValue("SERID"))
            Dim f As New FrmService()
            ' The service ID is loaded into the form before it is shown.
            f.Eski(sID)
            f.Show()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnHareket_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHareket.ItemClick
        Try
            Dim stokindex = UserListHarPar1.GridViewListHarPar.FocusedRowHandle
            If stokindex < 0 Then Return
            Dim sID = CInt(UserListHarPar1.GridViewListHarPar.GetFocusedRowCellValue("SERID"))
            Dim aID = CInt(UserListHarPar1.GridViewListHarPar.GetFocusedRowCellValue("SERAKTID"))
            ' The constructor receives SERID and Eski receives SERAKTID, so both IDs must come
            ' from the same focused row.
            Dim f As New FrmAktServis(sID)
            f.Eski(aID)
            f.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
