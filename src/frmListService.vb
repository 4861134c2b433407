' Shows the service requests stored in TSERVIS in a DevExpress grid, either as a standalone list
' or, in dialog mode, as a picker that hands a chosen row back to its caller. The constructor
' fills the user, category and status lookup editors, loads the grid through GetirService, then
' restores saved layouts and applies grid settings. Each focus change reloads the lower
' UserListHarPar1 list for that service. Double-click, Enter and the toolbar buttons either open
' another form or, in dialog mode, store the row in IResult and set DialogResult to OK. The shared
' Baglan connection is opened and closed around each query rather than held open.
Imports ObredexCommon.Obredex.Data.Eta
Imports ObredexCommon.Obredex.Enums
Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Editors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports ObredexCommon.Obredex.Views

Public Class FrmListService
    ''' <summary>
    ''' Filled only in dialog mode, and the caller reads it once the form returns OK. This form only
    ''' adds entries, so each pick appends one Result.
    ''' </summary>
    Public IResult As New List(Of Result)
    ''' <summary>
    ''' Shared by the constructor and GetirService. Each use closes it first if it is open, then
    ''' opens it, and closes it again on success or on error.
    ''' </summary>
    Dim Baglan As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
    Public komut As New SqlCommand
    Public Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    ''' <summary>
    ''' Set once in the constructor. It decides whether row actions return a Result to the caller or
    ''' open another form.
    ''' </summary>
    Private FormDialog As Boolean

    ''' <summary>
    ''' Which properties get set depends on the action. The activity button fills SERID and
    ''' SERDURUM, while double-click and Enter fill SERID, SERCARKOD and SEREVRNO, which takes its
    ''' value from the SERNO column.
    ''' </summary>
    Public Class Result
        Public Property SERID As Integer
        Public Property SERDURUM As Integer

        Public Property SEREVRNO As String
        Public Property SERCARKOD As String
    End Class

    Public Sub New(_formdialog As Boolean)
        InitializeComponent()

        FormDialog = _formdialog

        If FormDialog = True Then
            Bar2.Visible = False

        End If

        Try
            ' The captions of the five SEROZKOD columns come from the user title settings of the
            ' technical service module, and each is trimmed before use.
            Dim titles As New ObredexCommon.Obredex.Data.Eta.Titles(ObredexCommon.Islemler.Command, ObredexCommon.Obredex.Enums.Moduller.TeknikServis)
            Dim tresult As New Titles.IResult
            tresult = titles.Islem(Titles.Type.SELECT_KULLANICI)
            colSEROZKOD1.Caption = tresult.Saha1.Trim
            colSEROZKOD2.Caption = tresult.Saha2.Trim
            colSEROZKOD3.Caption = tresult.Saha3.Trim
            colSEROZKOD4.Caption = tresult.Saha4.Trim
            colSEROZKOD5.Caption = tresult.Saha5.Trim

            ' The repository lookups turn stored codes into display text, so a user code held as
            ' KULKOD is shown as its KULADI.
            temsilci.DataSource = ObredexCommon.Islemler.DtKullanicilar
            temsilci.ValueMember = "KULKOD"
            temsilci.DisplayMember = "KULADI"


            ' Closing first avoids calling Open on a connection that is already open, which
            ' SqlConnection rejects with an exception.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim kom As New SqlCommand
            kom.Connection = Baglan
            kom.CommandText = "SELECT SERTIPID,SERTIPACIKLAMA FROM TSERVISTANTIP"
            Dim daKategori As New SqlDataAdapter(kom)
            Dim dtKategori As New DataTable
            daKategori.Fill(dtKategori)

            kategori.DataSource = dtKategori
            kategori.ValueMember = "SERTIPID"
            kategori.DisplayMember = "SERTIPACIKLAMA"

            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            ' The status choices come from the ServiceStates enum, and the converted table must
            ' expose the ID and NAME columns bound below.
            Dim dtDurum As New DataTable
            Dim enumdet As New ObredexCommon.Obredex.Convert
            dtDurum = enumdet.EnumToDatatable(GetType(ServiceStates))

            secDurum.DataSource = dtDurum
            secDurum.ValueMember = "ID"
            secDurum.DisplayMember = "NAME"

            GetirService()
            ' Layouts are keyed by the layout path and the user code. The service grid, the
            ' splitter and the parts grid are all registered under this form's name.
            Dim savelayout As New ObredexCommon.Obredex.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            savelayout.EventObject(GridViewServiceList, Me.Name)
            savelayout.EventObject(SplitContainerControl1, Me.Name)
            savelayout.EventObject(UserListHarPar1.GridViewListHarPar, Me.Name)

            Dim gridview As New ObredexCommon.Obredex.Views.Grid(GridViewServiceList, BarManager1)
            gridview.ListeAyar(50, True)

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            ' If setup fails, the connection is closed and the error is shown. Whatever was
            ' configured before the failure stays in effect.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds GridControl1 to a fresh DataTable read from TSERVIS, newest SERTAR first. It is
    ''' called from the constructor and from the refresh button. If the fill fails, the data source
    ''' is never reassigned, so the previous rows stay on screen.
    ''' </summary>
    Public Sub GetirService()

        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlCommand
            komut.Connection = Baglan
            ' SONDURUM is the status of the newest TSERVISAKT row for each service. Ties on
            ' SERAKTTARIH fall to the higher SERAKTID, and a service with no activity gets 0.
            ' SERFLAG and SERGARANTIFLAG are cast to bit so the toggle-switch and check-box columns
            ' bind to a Boolean.
            komut.CommandText = "select 
ISNULL((SELECT TOP 1 SERAKTDURUM FROM TSERVISAKT F WHERE SERAKTSERID=SERID ORDER BY F.SERAKTTARIH DESC,F.SERAKTID DESC),0) AS SONDURUM,
*,cast(SERFLAG as bit) SERFLAG2,cast(SERGARANTIFLAG as bit) SERGARANTIFLAG2 from TSERVIS ORDER BY SERTAR DESC"
            Dim dtad As New SqlDataAdapter(komut)
            Dim dt As New DataTable
            dtad.Fill(dt)
            GridControl1.DataSource = dt
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            GridViewServiceList.BestFitColumns()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            GetirService()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnSerDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSerDisaVer.ItemClick
        Try
            Dim frmexport As New ObredexForms.FrmExport(GridViewServiceList, "Servis Talep Listesi")
            frmexport.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' In dialog mode the activity action returns SERID and SERDURUM. Otherwise it opens a new
    ''' activity entry for the focused service through FrmAktServis.Yeni.
    ''' </summary>
    Private Sub BarButtonItem7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Try
            Dim f As New FrmListService(True)
            ' A negative handle means no data row is focused, such as a group row or an empty
            ' grid, and in that case nothing happens.
            If GridViewServiceList.FocusedRowHandle >= 0 Then
                ' The cell text is converted to Integer implicitly. A non-numeric value raises an
                ' error, which Msg reports.
                Dim id As Integer = GridViewServiceList.GetFocusedRowCellValue("SERID").ToString.Trim
                Dim durum As Integer = GridViewServiceList.GetFocusedRowCellValue("SERDURUM").ToString.Trim
                If FormDialog = True Then
                    IResult.Add(New Result With {.SERID = id, .SERDURUM = durum})
                    DialogResult = Windows.Forms.DialogResult.OK
                Else
                    Dim frms As New FrmAktServis(id)
                    frms.Yeni()
                    frms.Show()
                End If
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the focused service for editing through FrmService.Eski, or in dialog mode returns its
    ''' id, customer code and number to the caller.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            If GridViewServiceList.FocusedRowHandle >= 0 Then
                Dim id As Integer = GridViewServiceList.GetFocusedRowCellValue("SERID").ToString.Trim
                Dim carkod As String = GridViewServiceList.GetFocusedRowCellValue("SERCARKOD").ToString.Trim
                Dim eno As String = GridViewServiceList.GetFocusedRowCellValue("SERNO").ToString.Trim
                If FormDialog = True Then
                    IResult.Add(New Result With {.SERID = id, .SERCARKOD = carkod, .SEREVRNO = eno})
                    DialogResult = Windows.Forms.DialogResult.OK
                Else
                    Dim frms As New FrmService()
                    frms.Eski(id)
                    frms.Show()
                End If
            End If

        Catch ex As Exception

            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            ' Enter runs exactly the same path as a double-click.
            If e.KeyCode = Keys.Enter Then GridControl1_DoubleClick(sender, e)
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
    ''' Rewrites display text only. The underlying values and any sorting by them stay unchanged.
    ''' </summary>
    Private Sub GridViewServiceList_CustomColumnDisplayText(ByVal sender As Object, ByVal e As CustomColumnDisplayTextEventArgs) Handles GridViewServiceList.CustomColumnDisplayText
        Try
            If e.Column.FieldName = "SERBASTAR" Or e.Column.FieldName = "SERBITTAR" Then
                ' Null and DBNull both show as empty, and so does a date in year 1900. For
                ' example, 1900-01-01 appears blank, while 2023-05-10 shows as usual.
                e.DisplayText = If(IsDBNull(e.Value) Or e.Value Is Nothing, "", If(CDate(e.Value).Year = 1900, "", e.Value))
            ElseIf e.Column.FieldName = "SERBASTIME" Or e.Column.FieldName = "SERBITTIME" Then
                Dim x As String = ""
                If IsDBNull(e.Value) Then
                ElseIf e.Value Is Nothing Then
                Else
                    Dim t As TimeSpan
                    ' The value is converted to TimeSpan. A value of another type fails here, and
                    ' the error is reported through Msg.
                    t = e.Value
                    ' Only an exact zero time is blanked. For example, 00:00:00 shows empty, while
                    ' 08:30:00 shows as 08:30:00.
                    x = If(t.Hours = 0 And t.Minutes = 0 And t.Seconds = 0, "", t.ToString())
                End If
                e.DisplayText = x
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            ' Reuses the double-click action, so it opens or returns the focused service in the
            ' same way.
            GridControl1_DoubleClick(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try
            Dim frmtalep As New FrmService()
            ' Yeni prepares a blank request in a separate FrmService window.
            frmtalep.Yeni()
            frmtalep.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Public Function ColorDrawing(Red As Integer, Green As Integer, Blue As Integer) As Drawing.Color
        Try
            ' Each component goes through CByte, so a value outside 0 to 255 raises an overflow
            ' error that Msg reports.
            Return Drawing.Color.FromArgb(CByte(Red), CByte(Green), CByte(Blue))
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Function
    ''' <summary>
    ''' Only the SONDURUM column is colored, based on the latest activity status. Status 0 is light
    ''' yellow, 1 sky blue, 2 orange, 3 floral white, 4 light green, 5 red, and 7 gray with white
    ''' text. Any other value keeps the default look.
    ''' </summary>
    Private Sub GridViewServiceList_RowCellStyle(ByVal sender As Object, ByVal e As RowCellStyleEventArgs) Handles GridViewServiceList.RowCellStyle
        Try


            If e.Column.FieldName = "SONDURUM" Then
                If Not e.CellValue Is Nothing Then
                    ' SONDURUM comes from ISNULL(..., 0) in the query, so a service with no
                    ' activity reaches this line as 0 and is painted light yellow.
                    Dim val As ServiceStates = CInt(e.CellValue)
                    If val = 0 Then
                        e.Appearance.BackColor = Drawing.Color.LightYellow
                        e.Appearance.ForeColor = Drawing.Color.Black
                    End If

                    If val = 4 Then
                        e.Appearance.BackColor = Drawing.Color.LightGreen
                    End If
                    If val = 5 Then
                        e.Appearance.BackColor = Drawing.Color.Red
                    End If
                    If val = 1 Then
                        e.Appearance.BackColor = Drawing.Color.LightSkyBlue
                    End If
                    If val = 2 Then
                        e.Appearance.BackColor = Drawing.Color.Orange
                    End If
                    If val = 3 Then
                        e.Appearance.BackColor = Drawing.Color.FloralWhite
                        e.Appearance.ForeColor = Drawing.Color.Black
                    End If
                    If val = 7 Then
                        e.Appearance.BackColor = Drawing.Color.Gray
                        e.Appearance.ForeColor = Drawing.Color.White
                    End If

                End If
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridViewServiceList_FocusedRowObjectChanged(ByVal sender As Object, ByVal e As FocusedRowObjectChangedEventArgs) Handles GridViewServiceList.FocusedRowObjectChanged
        Try
            ' Keeps the lower list in step with the grid. Each focus change on a data row reloads
            ' UserListHarPar1 with 0 and the focused SERID.
            If GridViewServiceList.FocusedRowHandle >= 0 Then
                Dim sid As String = GridViewServiceList.GetFocusedRowCellValue("SERID").ToString.Trim
                UserListHarPar1.Liste(0, CInt(sid))
            End If


        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnParDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnParDisaVer.ItemClick
        Try
            ' Exports the lower list's grid view, not the service list, under its own title.
            Dim frmexport As New ObredexForms.FrmExport(UserListHarPar1.GridViewListHarPar, "Servis Parça Listesi")
            frmexport.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
