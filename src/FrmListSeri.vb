' A serial-number picker dialog. The constructor stores the stock, customer and serial filters and
' runs GetirSeri to load matching TSERVISTANSERINO rows into the grid. It then ties the grid
' layout to the user and this form. Double-clicking a row or pressing Enter copies that row into
' IResult, sets DialogResult to OK and closes the form, so a caller reads IResult after an OK
' result. The toolbar buttons refit the columns, reload the query, open an export form, or close
' the form with no result.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Islemler

Public Class FrmListSeri
    ''' <summary>
    ''' This one connection is reopened by every GetirSeri call.
    ''' </summary>
    Private Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Public komut As SqlCommand = New SqlCommand
    Public Msg As New ObredexCommon.Obredex.Editors.Messages(Islemler.ApplicationName)

    Dim CarKod, StkKod As String
    Public SeriNo As String


    Public Class Result
        Public Property URUNKODU
        Public Property CARIKODU
        Public Property URUNCINSI
        Public Property SERINO
        Public Property CARIUNVAN
    End Class
    ''' <summary>
    ''' The double-click handler appends one entry here just before it closes the form.
    ''' </summary>
    Public IResult As New List(Of Result)
    Public Sub New(ByVal _CarKod As String, _Stkkod As String, _SeriNo As String)
        ' Bu çağrı tasarımcı için gereklidir.
        InitializeComponent()
        ' InitializeComponent() çağrısından sonra başlatma kodunuz ekleyin.
        Try
            CarKod = _CarKod
            StkKod = _Stkkod
            SeriNo = _SeriNo
            GetirSeri()
            ' The layout is bound to the user code and the form name; the column filter is cleared
            ' afterwards so every loaded row stays visible.
            Dim Save As New ObredexCommon.Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            Save.EventObject(GridView1, Me.Name)
            GridView1.ClearColumnsFilter()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Public Sub GetirSeri()
        Try
            ' Closing first keeps Open from failing when an earlier call left the connection open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komut As SqlCommand = New SqlCommand
            Komut.Connection = Baglan
            ' Each CASE turns an empty parameter into a comparison of the column with itself, so
            ' that filter is skipped, but NULL values in that column still drop out. For example,
            ' StkKod "A1" with CarKod and SeriNo empty returns every non-NULL row whose STKKOD is
            ' A1.
            Komut.CommandText = "SELECT* FROM TSERVISTANSERINO WHERE 
            STKKOD=CASE @StkKod WHEN '' THEN STKKOD ELSE @StkKod END AND
            CARKOD=CASE @CarKod WHEN '' THEN CARKOD ELSE @CarKod END AND
            SERINO=CASE @SeriNo WHEN '' then SERINO ELSE @SeriNo END"
            ' Nothing becomes an empty string, which the query reads as "no filter".
            Komut.Parameters.AddWithValue("@StkKod", If(StkKod, ""))
            Komut.Parameters.AddWithValue("@CarKod", If(CarKod, ""))
            Komut.Parameters.AddWithValue("@SeriNo", If(SeriNo, ""))
            Dim DS As New SqlDataAdapter(Komut)
            Dim DT As New DataTable
            DS.Fill(DT)
            GridControl1.DataSource = DT
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            ' The connection is also closed on failure, so the next reload starts from a closed
            ' state.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            GridView1.BestFitColumns()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            GetirSeri()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            Dim frm = New ObredexForms.FrmExport(GridView1, "Seri No Listesi")
            frm.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, so nothing is returned and the form
            ' stays open.
            If GridView1.FocusedRowHandle >= 0 Then
                Dim row As DataRow
                row = GridView1.GetDataRow(GridView1.FocusedRowHandle)

                ' The row must contain the CARKOD, SERINO, STKKOD, STKCINS and CARUNVAN columns.
                ' If one is missing, the empty Catch swallows the error and the dialog stays open.
                IResult.Add(New Result With {
                                            .CARIKODU = row("CARKOD").ToString().Trim,
                                            .SERINO = row("SERINO").ToString().Trim,
                                            .URUNKODU = row("STKKOD").ToString().Trim,
                                            .URUNCINSI = row("STKCINS").ToString().Trim,
                                            .CARIUNVAN = row("CARUNVAN").ToString().Trim
                                            })

                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()

                Exit Sub
            Else
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter reuses the double-click logic and passes the key arguments as plain
                ' EventArgs.
                GridControl1_DoubleClick(sender, e)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            ' The form closes without adding to IResult or setting DialogResult to OK.
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView1_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView1.RowStyle
        Try
            If e.RowHandle >= 0 Then
                ' A serial that is blank after trimming, such as "  ", paints the row in the
                ' skin's critical color with white text.
                If GridView1.GetRowCellValue(e.RowHandle, "SERINO").ToString.Trim = "" Then
                    e.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Critical
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
