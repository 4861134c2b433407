' Lists service records joined with their activity rows in a grid, and either opens an activity
' editor for a chosen row or hands it back to the caller. Loading and the refresh button both call
' GetirAksiyon(0), which first binds the send-type, team, vehicle and activity-status lookup
' sources and then fills GridControl2 with every joined row. The query methods share the one
' Baglan connection: each closes it if open, opens it, fills a DataTable and closes it again.
' FormDialog, fixed in the constructor, decides whether double-click or Enter adds a Result to
' IResult and closes with OK, or opens FrmAktServis.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexForms

Public Class FrmListServiceHar
    ''' <summary>
    ''' Set once by the constructor; when True, selecting a row returns its data through IResult
    ''' instead of opening the activity form.
    ''' </summary>
    Private FormDialog As Boolean
    Public Class Result
        Public Property AKTEVRNO As String
        Public Property AKTCARKOD As String
        Public Property AKTID As Integer
    End Class
    ''' <summary>
    ''' Each selection made in dialog mode appends one entry, so the caller reads it after the form
    ''' returns DialogResult.OK.
    ''' </summary>
    Public IResult As New List(Of Result)

    ''' <summary>
    ''' Built from the connection string of Islemler.Command.Connection and shared by every query
    ''' method here, so each one reopens it rather than owning its own connection.
    ''' </summary>
    Private Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Public komut As New SqlCommand
    Public Msg As New ObredexCommon.Obredex.Editors.Messages

    Public Sub New(ByVal _FormDialog As Boolean)
        InitializeComponent()
        FormDialog = _FormDialog
    End Sub

    Sub GetirEkip()
        Try
            ' Closing first keeps Open from throwing InvalidOperationException when an earlier
            ' call left the connection open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            cmd.CommandText = "SELECT EKIPID,EKIPACIK FROM TSERVISEKIP"
            Dim dataadapter As New SqlDataAdapter(cmd)
            Dim datatable As New DataTable
            dataadapter.Fill(datatable)
            secekip.DataSource = datatable
            secekip.ValueMember = "EKIPID"
            secekip.DisplayMember = "EKIPACIK"

            'Araç Plaka Doldur
            cmd.CommandText = "SELECT SERARACID,SERARACPLAKA FROM TSERVISTANARAC"
            ' The adapter still holds the same cmd object, so changing its CommandText above makes
            ' this second Fill run the vehicle query.
            Dim datatableplaka As New DataTable
            dataadapter.Fill(datatableplaka)
            secarac.DataSource = datatableplaka
            secarac.ValueMember = "SERARACID"
            secarac.DisplayMember = "SERARACPLAKA"


            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
        End Try
    End Sub
    Sub GetirAktivite()
        Try
            Dim dt As New DataTable

            ' The enum becomes a table with ID and NAME columns, which the value and display
            ' members below rely on.
            dt = New Obredex.Convert().EnumToDatatable(GetType(Enums.ServisAktivite))

            secDurum.DataSource = dt
            secDurum.ValueMember = "ID"
            secDurum.DisplayMember = "NAME"
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rebinds only the vehicle lookup, with the same query and columns as the second half of
    ''' GetirEkip.
    ''' </summary>
    Sub GetirPlaka()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            cmd.CommandText = "SELECT SERARACID,SERARACPLAKA FROM TSERVISTANARAC"
            Dim dataadapter As New SqlDataAdapter(cmd)
            Dim datatable As New DataTable
            dataadapter.Fill(datatable)
            secarac.DataSource = datatable
            secarac.ValueMember = "SERARACID"
            secarac.DisplayMember = "SERARACPLAKA"
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception
        End Try
    End Sub
    Sub GetirGonderiTipi()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            ' WITH(NOLOCK) reads without taking shared locks, so rows from uncommitted
            ' transactions may appear.
            cmd.CommandText = "SELECT * FROM TSERVISGONTIP WITH(NOLOCK)"
            Dim dataadapter As New SqlDataAdapter(cmd)
            Dim datatable As New DataTable
            dataadapter.Fill(datatable)
            secGonTip.DataSource = datatable
            secGonTip.ValueMember = "GONTIPID"
            secGonTip.DisplayMember = "GONTIPACIKLAMA"
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Refno 0 loads all activities; any other value limits them to one service. The lookup helpers
    ''' catch their own exceptions, so a lookup failure does not stop the grid query.
    ''' </summary>
    Public Sub GetirAksiyon(ByVal Refno As Integer)
        Try
            Call GetirGonderiTipi()
            Call GetirEkip()
            Call GetirAktivite()
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            If Refno = 0 Then
                cmd.CommandText = "SELECT *
FROM TSERVIS
JOIN TSERVISAKT ON TSERVIS.SERID = TSERVISAKT.SERAKTSERID"
            Else
                cmd.CommandText = "SELECT *
FROM TSERVIS
JOIN TSERVISAKT ON TSERVIS.SERID = TSERVISAKT.SERAKTSERID WHERE SERAKTSERID=@SERAKTSERID "
                ' For example Refno 15 sends @SERAKTSERID = 15 and returns only the activities of
                ' service 15.
                cmd.Parameters.AddWithValue("@SERAKTSERID", Refno)
            End If
            Dim dataadapter As New SqlDataAdapter(cmd)
            Dim datatable As New DataTable
            dataadapter.Fill(datatable)
            ' SELECT * over the join brings the columns of both tables; the double-click handler
            ' reads SERAKTID, SERNO, SERCARKOD and SERAKTSERID from this table by name.
            GridControl2.DataSource = datatable
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            ' The export form works on the live GridView2, so it reflects the current filtering
            ' and column layout.
            Dim frm As New FrmExport(Me.GridView2, "Servis Hareket Listesi")
            frm.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            Me.GridView2.BestFitColumns()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmListServiceHar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            GetirAksiyon(0)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            GetirAksiyon(0)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl2.DoubleClick
        Try
            Try
                ' DevExpress gives negative handles when no data row is focused, such as on a
                ' group row, so nothing happens then.
                If GridView2.FocusedRowHandle >= 0 Then
                    ' SERAKTID is the visit ID, and it is what is returned as AKTID. A null value
                    ' becomes an empty string, the conversion then throws, and Msg.Hata reports it.
                    Dim kayitid As Integer = CType(GridView2.GetFocusedRowCellValue("SERAKTID").ToString.Trim, Integer)
                    Dim evrno As String = GridView2.GetFocusedRowCellValue("SERNO").ToString.Trim
                    Dim carkod As String = GridView2.GetFocusedRowCellValue("SERCARKOD").ToString.Trim

                    If FormDialog Then
                        IResult.Add(New Result() With {.AKTID = kayitid, .AKTEVRNO = evrno, .AKTCARKOD = carkod})
                        ' Setting DialogResult on a form shown with ShowDialog closes it; Exit Sub
                        ' keeps the activity form from also opening.
                        Me.DialogResult = DialogResult.OK
                        Exit Sub
                    End If

                    ' The editor is built with the service ID, then Eski receives the activity ID
                    ' before Show, so it opens on the selected activity.
                    Dim frm As New FrmAktServis(GridView2.GetFocusedRowCellValue("SERAKTSERID"))
                    frm.Eski(kayitid)
                    frm.Show()
                End If
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter reuses the double-click path, passing the key event arguments as plain
                ' EventArgs.
                Call GridControl2_DoubleClick(sender, e)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridView2_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridView2.RowCellStyle
        ' Only the status column is colored, and only the six listed states get a color; any other
        ' value keeps the default appearance.
        If e.Column.FieldName = "SERAKTDURUM" Then
            If e.CellValue IsNot Nothing Then
                ' The cell value is cast to Integer and then to the enum, so a status of
                ' Bekleniyor gets a light yellow background and Tamamlandı gets light green.
                Dim val As Enums.ServiceStates = CType(CType(e.CellValue, Integer), Enums.ServiceStates)
                If val = Enums.ServiceStates.Bekleniyor Then
                    e.Appearance.BackColor = Color.LightYellow
                End If
                If val = Enums.ServiceStates.Tamamlandı Then
                    e.Appearance.BackColor = Color.LightGreen
                End If

                If val = Enums.ServiceStates.ServisSonlandı Then
                    e.Appearance.BackColor = Color.Red
                End If

                If val = Enums.ServiceStates.IslemeAlindı Then
                    e.Appearance.BackColor = Color.LightSkyBlue
                End If

                If val = Enums.ServiceStates.ParçaBekleniyor Then
                    e.Appearance.BackColor = Color.Orange
                End If

                If val = Enums.ServiceStates.RaporBekleniyor Then
                    e.Appearance.BackColor = Color.FloralWhite
                End If

            End If
        End If
    End Sub

End Class
