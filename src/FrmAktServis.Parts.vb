' Runs the row editing and toolbar actions of a service activity form whose grid GridView1 holds
' part and labour lines. Editing a line's code looks the item up in the stock or service tables
' and fills in its name, unit, price and currency. Editing quantity or price recomputes the line
' total. Both paths share the form-level connection Baglan, which UrunGetir opens and leaves open
' for the caller to close. The toolbar deletes the whole record in one transaction, pastes lines
' from the clipboard, opens a warehouse request seeded with the line IDs, and opens lookup, export
' and print dialogs.
Imports System.Data.SqlClient
Imports DevExpress.Utils.MVVM.Services
Imports DevExpress.Utils.VisualEffects
Imports DevExpress.XtraBars.Docking2010.Base
Imports DevExpress.XtraGrid
Imports ObredexCommon.Obredex.Data.Eta.Entities
Imports ObredexCommon.Obredex.Data.Eta.Models
Imports ObredexCommon.Obredex.Enums
Imports ObredexComponents
Imports ObredexForms

Partial Public Class FrmAktServis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm


    ''' <summary>
    ''' Each cell edit is routed by column. A code change triggers a lookup, and a quantity or price
    ''' change recomputes SERHARPARTUTAR. Values written with SetRowCellValue raise this event
    ''' again, so the price written by UrunGetir comes back here and refreshes the total.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Try

            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            Bekle = True
            ' An empty code skips the lookup, so clearing the code leaves the row's name, unit and
            ' price as they were.
            If e.Column.FieldName = "SERHARPARKOD" Then
                If e.value.ToString() = "" Then
                Else
                    ' UrunGetir writes to the focused row, not to e.RowHandle, so this relies on
                    ' the edited row being the focused one.
                    UrunGetir(e.Value.ToString().Trim, GridView1)
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                End If

            End If


            Dim Miktar As Decimal = 0 : Dim Tutar As Decimal = 0

            ' An empty cell counts as 0. For example, quantity 3 and price 12.50 give a total of
            ' 37.50, and an empty quantity gives 0.
            If e.Column.FieldName = "SERHARPARMIKTAR" Or e.Column.FieldName = "SERHARPARFIYAT" Then
                Miktar = If(GridView1.GetRowCellValue(e.RowHandle, "SERHARPARMIKTAR").ToString = "", 0, GridView1.GetRowCellValue(e.RowHandle, "SERHARPARMIKTAR"))
                Tutar = If(GridView1.GetRowCellValue(e.RowHandle, "SERHARPARFIYAT").ToString = "", 0, GridView1.GetRowCellValue(e.RowHandle, "SERHARPARFIYAT"))
                GridView1.SetRowCellValue(e.RowHandle, "SERHARPARTUTAR", Miktar * Tutar)
            End If


            ' UrunGetir leaves the connection open on success, so it is closed here for every
            ' edit.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up Kod by the row's code type and writes the type, name, unit, price and currency into
    ''' the focused row. The stock branch reads the card and then its price, and the service branch
    ''' reads one HIZMET row. For any other type no query runs, and empty text and a zero price are
    ''' written.
    ''' </summary>
    Public Sub UrunGetir(ByVal Kod As String, ByVal View As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            Dim CINS As String = ""
            Dim BIRIM As String = ""
            Dim UCRET As Decimal = 0
            Dim DOVKOD As String = ""
            ' Any connection still open from a previous call is closed first, so Open never runs
            ' on an open connection.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim CMD As New SqlClient.SqlCommand
            CMD.Connection = Baglan
            ' A null Kod becomes an empty string, so the parameter always has a value. Both stock
            ' queries reuse this same parameter.
            CMD.Parameters.AddWithValue("@PKOD", If(Kod, ""))
            Dim DR As SqlClient.SqlDataReader = Nothing
            ' An empty type cell defaults to 1, cast to KodTipi. The type is read from GridView1
            ' even though the writes at the end go to View.
            Dim GT As ObredexCommon.Obredex.Enums.Eta.KodTipi = If(GridView1.GetFocusedRowCellValue("SERHARPARKODTIP").ToString.Trim = "", 1, GridView1.GetFocusedRowCellValue("SERHARPARKODTIP"))

            If GT = Eta.KodTipi.Stok Then
                CMD.CommandText = "SELECT * FROM STKKART WITH (NOLOCK) WHERE STKKOD=@PKOD"
                DR = CMD.ExecuteReader
                ' If no stock card matches, name and unit stay empty, but the price query still
                ' runs and the row is still written.
                If DR.Read = True Then
                    CINS = DR("STKCINSI").ToString.Trim
                    BIRIM = DR("STKBIRIM").ToString.Trim
                    GT = Eta.KodTipi.Stok
                    DR.Close()
                Else
                    DR.Close()
                End If
                ' The price row is the one whose STKFIYNO equals the card's STKOTOCIKFIY, so a
                ' card with several prices yields only that one.
                CMD.CommandText = "DECLARE @KOD VARCHAR(40)
            SET @KOD=@PKOD
            SELECT TOP 1 STKFIYTUTAR,STKFIYDOVKOD FROM STKFIYAT WHERE STKFIYSTKKOD=@KOD AND 
            STKFIYNO IN (SELECT TOP 1 STKOTOCIKFIY FROM STKKART WHERE STKKOD=@KOD)"
                DR = CMD.ExecuteReader
                If DR.Read = True Then
                    UCRET = DR("STKFIYTUTAR")
                    DOVKOD = DR("STKFIYDOVKOD").ToString.Trim
                    DR.Close()
                Else
                    DR.Close()
                    UCRET = 0
                    DOVKOD = ""
                End If
            ElseIf GT = Eta.KodTipi.Hizmet Then
                CMD.CommandText = "select TOP 1 * FROM HIZMET WHERE HIZKOD=@PKOD"
                DR = CMD.ExecuteReader
                If DR.Read = True Then
                    YanBekle = True
                    CINS = DR("HIZADI").ToString.Trim
                    BIRIM = DR("HIZBIRIM").ToString.Trim
                    GT = Eta.KodTipi.Hizmet
                    DOVKOD = DR("HIZFIYDOVKOD").ToString.Trim
                    ' The text of the price column is turned back into a Decimal by Visual Basic's
                    ' implicit conversion on assignment.
                    UCRET = DR("HIZBRMFIYAT").ToString
                    Dim Vade As Integer = DR("HIZGENKDVNO")
                    DR.Close()
                Else
                    DR.Close()
                    ' The connection is closed before the modal list opens, so it is not held
                    ' while the user picks. The code cell's CellValueChanged reopens it.
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Dim FrmListHizmet As New ObredexForms.FrmListHizmet(True)
                    ' Writing the chosen code into the code cell raises CellValueChanged, which
                    ' calls UrunGetir again with that code. This call then exits so its empty
                    ' values do not overwrite the result. If the dialog is cancelled, control
                    ' falls through and the row is written with an empty name and unit and a zero
                    ' price.
                    If FrmListHizmet.ShowDialog() = vbOK Then
                        View.SetFocusedRowCellValue("SERHARPARKOD", FrmListHizmet.Result(0).HizKod)
                        Exit Sub
                    End If
                End If
            End If
            ' These writes raise CellValueChanged for each column. The price write is what
            ' recomputes the line total.
            View.SetFocusedRowCellValue("SERHARPARKODTIP", GT)
            View.SetFocusedRowCellValue("SERHARPARCINS", CINS)
            View.SetFocusedRowCellValue("SERHARPARBIRIM", BIRIM)
            View.SetFocusedRowCellValue("SERHARPARFIYAT", UCRET)
            View.SetFocusedRowCellValue("SERHARPARDOVKOD", DOVKOD)
        Catch ex As Exception
            ' On failure the connection is closed here, because no caller closes it on the error
            ' path.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the stock or service picker that matches the row's code type, with an empty type
    ''' defaulting to 1 as in UrunGetir. Writing the code fires the normal lookup. The service
    ''' branch also writes the name directly.
    ''' </summary>
    Private Sub secStkKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles secStkKod.ButtonClick
        Try
            Try
                Dim DT As ObredexCommon.Obredex.Enums.Eta.KodTipi = If(GridView1.GetFocusedRowCellValue("SERHARPARKODTIP").ToString.Trim = "", 1, GridView1.GetFocusedRowCellValue("SERHARPARKODTIP"))
                If DT = Eta.KodTipi.Stok Then
                    Dim FL As New ObredexStokForms.FrmListStk(True)
                    If FL.ShowDialog() = DialogResult.OK Then
                        GridView1.SetFocusedRowCellValue("SERHARPARKOD", FL.Result(0).StkKod.ToString.Trim)
                    End If
                ElseIf DT = Eta.KodTipi.Hizmet Then
                    Dim FH As New ObredexForms.FrmListHizmet(True)
                    If FH.ShowDialog() = DialogResult.OK Then
                        GridView1.SetFocusedRowCellValue("SERHARPARKOD", FH.Result(0).HizKod.ToString.Trim)
                        GridView1.SetFocusedRowCellValue("SERHARPARCINS", FH.Result(0).HizAdi.ToString.Trim)
                    End If
                End If
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the row's currency from a picker and fills in its rate. Only EURO and USD take a sell
    ''' rate from DovizKurlari.Detay, so any other code gets rate 0.
    ''' </summary>
    Private Sub SecDovKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles SecDovKod.ButtonClick
        Try
            Dim KOD As ObredexCommon.Obredex.Views.DovizKurlari
            KOD = New ObredexCommon.Obredex.Views.DovizKurlari
            Dim LIST As New ObredexForms.FrmListDovizKod
            If LIST.ShowDialog() = vbOK Then
                GridView1.SetFocusedRowCellValue("SERHARPARDOVKOD", LIST.Result(0).DovKod.ToString.Trim)
                Dim DovKur As Decimal = 0
                If LIST.Result(0).DovKod.ToString.Trim = "EURO" Then
                    ' The rate is converted to text and then back to Decimal on assignment.
                    DovKur = KOD.Detay.EuroSatis.ToString
                ElseIf LIST.Result(0).DovKod.ToString.Trim = "USD" Then
                    DovKur = KOD.Detay.UsdSatis.ToString
                End If
                GridView1.SetFocusedRowCellValue("SERHARPARDOVKUR", DovKur)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the export form modelessly over the same grid. btnDisaVer opens the same form modally
    ''' under a different title.
    ''' </summary>
    Private Sub GroupControl1_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl1.CustomButtonClick
        Try
            Dim FEXP As New FrmExport(GridView1, "İşçilik Listesi")
            FEXP.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Deletes the saved record identified by txtRefNo, covering both the activity header and its
    ''' part lines. An empty ref number or "0" means nothing has been saved yet, so nothing is
    ''' deleted. Both deletes share one transaction, so either both tables change or neither does.
    ''' </summary>
    Private Sub btnSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            If txtRefNo.Text.Trim = "" Or txtRefNo.Text.Trim = "0" Then
                Msg.Mesaj("Silinecek Kayıt Bulunamadı ...", True)
                Exit Sub
            End If
            ' Only an OK answer to the confirmation continues; any other result leaves the record
            ' untouched.
            Select Case Msg.Sor(Msg.AskDelete, True)
                Case DialogResult.OK
                Case Else
                    Exit Sub
            End Select
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim CMD As New SqlCommand
            CMD.Connection = Baglan
            Dim Tran As SqlClient.SqlTransaction = Baglan.BeginTransaction
            CMD.Transaction = Tran
            CMD.Parameters.AddWithValue("@REFNO", txtRefNo.Text.Trim)
            Try
                CMD.CommandText = "DELETE FROM TSERVISAKT WHERE SERAKTID=@REFNO"
                CMD.ExecuteNonQuery()
                CMD.CommandText = "DELETE FROM TSERVISHARPAR WHERE SERHARPARFISID=@REFNO"
                CMD.ExecuteNonQuery()
                ' The list is reloaded and the form reset only after the commit succeeds. Bekle is
                ' cleared first, before Liste runs.
                Tran.Commit()
                Msg.Mesaj(Msg.Deleted, False)
                Bekle = False
                Liste()
                Yeni()
            Catch ex As Exception
                Try
                    ' Errors from the rollback itself are discarded, so the message shows the
                    ' error that caused the failure.
                    Tran.Rollback()
                Catch
                End Try
                Msg.Hata(ex)

                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            End Try
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the service form loaded with the service ID shown in txtSerID.
    ''' </summary>
    Private Sub btnSerInfo_Click(sender As Object, e As EventArgs) Handles btnSerInfo.Click
        Try
            Dim FrmSer As New FrmService()
            FrmSer.Eski(txtSerID.Text.Trim)
            FrmSer.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the print design picker for the service delivery module, passing the current ref
    ''' number.
    ''' </summary>
    Private Sub btnYazdir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYazdir.ItemClick
        Try
            Try
                Dim DT As New FrmListDizaynTip(ObredexCommon.Obredex.Enums.Design.Moduller.Servis_İrsaliye_724, txtRefNo.Text.Trim, "", "")
                DT.ShowDialog()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        Catch ex As Exception


        End Try
    End Sub

    Private Sub BarButtonItem8_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        Try
            ' Opens the documents form for the current service ID.
            Dim FrmDok As New FrmDokuman(txtSerID.Text.Trim)
            FrmDok.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtGonderiTipi_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtGonderiTipi.ButtonClick
        Try
            ' Button index 2 opens the shipment type definition form and index 1 reloads the
            ' shipment types. Other buttons do nothing.
            If e.Button.Index = 2 Then
                Dim FrmGT As New FrmGonderiTan()
                FrmGT.Show()
            ElseIf e.Button.Index = 1 Then
                GetirGonderiTipi()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Creates a warehouse request form, stores it in the FDepoTalep field, and seeds it with the
    ''' service number, the customer code and the IDs of every grid line that already has one. Lines
    ''' without an ID (not yet saved) are left out.
    ''' </summary>
    Private Sub btnDepoFis_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDepoFis.ItemClick

        Try
            FDepoTalep = New ObredexStokForms.FrmDepoTalep
            ' The request form's document number button is wired to EvrakList, which works on this
            ' same FDepoTalep instance.
            AddHandler FDepoTalep.txtEvrNo.ButtonClick, AddressOf EvrakList

            Dim HAR As New List(Of Integer)
            For i As Integer = 0 To GridView1.DataRowCount - 1
                Dim DR As String = GridView1.GetRowCellValue(i, "SERHARPARID").ToString.Trim
                If DR = "" Then
                Else
                    ' The ID text is converted to Integer on Add. An ID that is not numeric
                    ' throws, and the handler below reports it before the form is shown.
                    HAR.Add(DR)
                End If
            Next
            FDepoTalep.Yeni(ObredexCommon.Obredex.Enums.Moduller.Servis_Aktivite, txtservisno.Text.Trim, txtcarkod.Text.Trim, HAR, Nothing)
            FDepoTalep.Show()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick another service record for the request form opened by btnDepoFis. It
    ''' re-initialises that form with the picked document number and customer, without a line ID
    ''' list. It depends on FDepoTalep having been assigned, so it is only reachable after
    ''' btnDepoFis.
    ''' </summary>
    Sub EvrakList()
        Try
            Dim FL As New FrmListService(True)
            If FL.ShowDialog = vbOK Then
                Dim EVRNO As String = FL.IResult(0).SEREVRNO.ToString.Trim
                Dim CARKOD As String = FL.IResult(0).SERCARKOD.ToString.Trim
                FDepoTalep.Yeni(ObredexCommon.Obredex.Enums.Moduller.Servis_Aktivite, EVRNO, CARKOD)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnSatirEkle_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSatirEkle.ItemClick
        Try
            ObredexCommon.Obredex.Views.Grid.ArayaSatir(GridView1)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnSatirSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSatirSil.ItemClick
        Try
            Try
                ' Negative handles are not data rows, so nothing is deleted when one of those is
                ' focused.
                If GridView1.FocusedRowHandle >= 0 Then
                    GridView1.DeleteRow(GridView1.FocusedRowHandle)
                End If
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub btnOtomatikGenislik_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOtomatikGenislik.ItemClick
        Try
            GridView1.BestFitColumns()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnDetay_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDetay.ItemClick
        Try

            ' The detail form only opens for a data row that has a product code. An empty code
            ' prompts the user instead.
            If GridView1.FocusedRowHandle >= 0 Then
                Dim KOD As String = GridView1.GetFocusedRowCellValue("SERHARPARKOD").ToString().Trim
                If KOD = "" Then
                    Msg.Mesaj("Lütfen Önce Ürün Seçimi Yapınız ...", True)
                    Exit Sub
                End If
                Dim FrmDetay As New ObredexStokForms.FrmDetayStk(GridView1.GetFocusedRowCellValue("SERHARPARKOD").ToString().Trim)

                FrmDetay.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYukari_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYukari.ItemClick
        Try
            Dim xGrid As New ObredexCommon.Obredex.Views.Grid(GridView1)
            xGrid.UpRow()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub btnAsagi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAsagi.ItemClick
        Try

            Dim xGrid As New ObredexCommon.Obredex.Views.Grid(GridView1)
            xGrid.DownRow()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnCopy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCopy.ItemClick
        Try

            ObredexCommon.Obredex.Views.Grid.CopyRow(GridView1)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the import form for the grid in the service activity module. Any error while creating
    ''' it is discarded without a message.
    ''' </summary>
    Private Sub btnDisardanAl_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisardanAl.ItemClick
        Try

            Dim x As New FrmImports(GridView1, ObredexCommon.Obredex.Enums.Moduller.Servis_Aktivite)
            x.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Pastes tab-separated lines from the clipboard as new rows starting at the focused row. Each
    ''' line holds a code and an optional quantity. All lines are parsed into DT first, so a parse
    ''' error leaves the grid unchanged.
    ''' </summary>
    Private Sub btnYapistir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYapistir.ItemClick
        Dim DT As New DataTable
        With DT.Columns
            .Add("KOD", GetType(String))
            .Add("MIKTAR", GetType(Decimal))
        End With
        Try
            ' Line feeds are removed so that only carriage returns split lines. Runs of three tabs
            ' are also dropped before the split.
            Dim Text As String = Clipboard.GetText().Replace(vbLf, "").Replace(vbTab & vbTab & vbTab, "")
            Dim Parse As String() = Text.Split(vbCr)
            For index = 0 To Parse.Length - 1
                Dim s = Parse(index).Replace(vbLf, "")
                If s = "" Then
                    Continue For
                Else
                    ' One field gives a row with quantity 0, and two fields give code and
                    ' quantity. Lines with three or more fields are skipped. Case 0 never occurs,
                    ' because Split always returns at least one element. For example, "A100<tab>5"
                    ' then "B200" gives (A100, 5) and (B200, 0).
                    Select Case s.Split(vbTab).Length
                        Case 0
                        Case 1
                            DT.Rows.Add(s.Split(vbTab)(0), 0)
                        Case 2
                            ' The quantity text is converted to Decimal by the column type, so a
                            ' quantity that is not numeric throws here, before any row is
                            ' inserted.
                            DT.Rows.Add(s.Split(vbTab)(0), s.Split(vbTab)(1))
                    End Select
                End If

            Next
            ' Rows are written at handles Foc+1 onward, which starts at the row that was focused.
            ' For example, with focus on handle 4 and two pasted lines, handles 4 and 5 are
            ' filled.
            Dim Foc As Integer = GridView1.FocusedRowHandle - 1
            For i As Integer = 0 To DT.Rows.Count - 1
                ' All rows are inserted at the focused row before any values are written, so the
                ' target handles exist when focus moves to them and no filled row is overwritten.
                ObredexCommon.Obredex.Views.Grid.ArayaSatir(GridView1)
            Next
            For index = 0 To DT.Rows.Count - 1
                GridView1.FocusedRowHandle = Foc + 1 + index
                ' The code is written before the quantity, so the lookup sets the price first and
                ' the quantity write then computes the total.
                GridView1.SetFocusedRowCellValue("SERHARPARKOD", DT.Rows(index)(0).ToString().Trim())
                GridView1.SetFocusedRowCellValue("SERHARPARMIKTAR", DT.Rows(index)(1).ToString().Trim())
            Next
        Catch ex As Exception
            DT.Dispose()
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try

            Dim FEXP As New FrmExport(GridView1, "Parça Kalem Listesi")
            FEXP.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnSutunSecimi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSutunSecimi.ItemClick
        Try
            GridView1.ShowCustomization()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub


    ''' <summary>
    ''' Enables delete, print, order and the document control only once the record has a ref number
    ''' that is neither empty nor "0". This is the same test btnSil applies before deleting.
    ''' </summary>
    Private Sub txtRefNo_TextChanged(sender As Object, e As EventArgs) Handles txtRefNo.TextChanged
        Try

            If txtRefNo.Text.Trim = "" Or txtRefNo.Text.Trim = "0" Then
                btnYazdir.Enabled = False
                btnSiparis.Enabled = False
                UserDocument1.Enabled = False
                btnSil.Enabled = False
            Else
                btnSil.Enabled = True
                btnYazdir.Enabled = True
                btnSiparis.Enabled = True
                UserDocument1.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
