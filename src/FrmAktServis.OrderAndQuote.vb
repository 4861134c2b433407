' Handlers on the service-activity form move the part rows listed in GridView1 into new order and
' quote forms, and reload that grid from the database. btnTasi fills GridView1 with this service's
' part rows whose activity status is 1. The order and quote buttons both read SERHARPARID from
' each grid row, skipping blanks. They then hand those IDs, the customer code and the service
' number to the new form.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums

Partial Public Class FrmAktServis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub btnSiparis_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSiparis.ItemClick
        Try

            Dim ListSerAkt As New List(Of Integer)

            ' A non-numeric ID makes CInt throw, and the Catch reports it through Msg.Hata.
            For i = 0 To GridView1.DataRowCount - 1
                Dim FisId As String = GridView1.GetRowCellValue(i, "SERHARPARID").ToString.Trim
                If FisId <> "" Then ListSerAkt.Add(CInt(FisId))
            Next


            ' With no part IDs the click does nothing and shows no message.
            If ListSerAkt.Count = 0 Then

            Else

                Dim FrmSipTipList As New ObredexOrderForms.FrmSipFisTipList(2, 1)
                Dim DialogSonuc As DialogResult = FrmSipTipList.ShowDialog()
                If DialogSonuc = DialogResult.OK Then
                    ' Only the first chosen slip type is used.
                    Dim FisTipNo As Integer = FrmSipTipList.Result.Item(0).FisTipNo
                    ' Siparişler formunu aç 
                    Dim srp = New ObredexOrderForms.FrmSiparis
                    ' The new order gets the slip type first, then the customer, then the
                    ' collected rows, and only then is shown.
                    srp.Yeni(FisTipNo)
                    srp.Carigetir_teklif(txtcarkod.Text.Trim, "Kayıtlı")
                    srp.ListToGrid(124, txtservisno.Text.Trim, txtcarkod.Text.Trim, ListSerAkt)
                    srp.Show()


                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub btnTasi_Click(sender As Object, e As EventArgs) Handles btnTasi.Click

        Try
            ' Opening an already open SqlConnection throws, so it is closed first.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim komut As SqlCommand = New SqlCommand
            komut.Connection = Baglan

            komut.CommandText = "SELECT *
FROM TSERVISHARPAR
INNER JOIN TSERVISAKT ON TSERVISHARPAR.SERHARPARFISID = TSERVISAKT.SERAKTID
WHERE TSERVISAKT.SERAKTSERID = @SERID AND TSERVISAKT.SERAKTDURUM = '" & 1 & "';
"
            komut.Parameters.AddWithValue("@SERID", txtSerID.Text.Trim)
            Dim DataAdapter As SqlDataAdapter = New SqlDataAdapter(komut)
            Dim Dt As New DataTable
            DataAdapter.Fill(Dt)
            ' Binding the new table replaces whatever rows the grid held before.
            GridControl1.DataSource = Dt

            ' The loop runs from 0 to 50 inclusive, so it appends 51 blank rows.
            For i = 0 To 50
                GridView1.AddNewRow()
            Next
            GridView1.FocusedRowHandle = 0
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub btnTeklif_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnTeklif.ItemClick
        Try
            Try
                Dim Listserakt As New List(Of Integer)

                For i = 0 To GridView1.DataRowCount - 1
                    Dim akt As String = GridView1.GetRowCellValue(i, "SERHARPARID").ToString.Trim
                    If akt <> "" Then Listserakt.Add(CInt(akt))
                Next

                ' Unlike the order button, an empty list here shows a message before leaving.
                If Listserakt.Count = 0 Then
                    Msg.Mesaj("Kalem Bilgisi Bulunamadı ...", True)
                    Exit Sub
                End If

                Dim FrmTeklif = New ObredexTeklif.FrmTeklif
                FrmTeklif.Yeni(ObredexCommon.Obredex.Enums.Moduller.karsilamaFormu)
                FrmTeklif.CariGetir(txtcarkod.Text.Trim, "Kayıtlı")
                FrmTeklif.ListToGrid(124, txtservisno.Text.Trim, txtcarkod.Text.Trim, Listserakt)
                FrmTeklif.Show()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub DockPanel4_Click(sender As Object, e As EventArgs) Handles DockPanel4.Click

    End Sub

End Class
