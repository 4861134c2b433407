' Lists service activities joined with their spare-part rows in a grid and colors each status
' cell. Liste runs the main query and binds the grid, then loads the user and status editor
' sources, and finally calls GetirGonderiTipi and GetirEkip for the shipment-type and team
' sources. Each loader opens its own connection from the shared Command connection string, fills a
' DataTable through a data adapter and binds it by a value column and a display column. Exceptions
' in each loader are caught and dropped, so a failed query leaves that source unbound.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports ObredexCommon.Islemler
Imports Obredex = ObredexCommon.Obredex
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public Class userListHarPar
    Public Class Result
        Public Property SERID() As Integer
        Public Property AKTID As Integer
    End Class

    Sub New()
        InitializeComponent()
        Dim GorunurSatirSayisi As Integer = 0
        GorunurSatirSayisi = 4
        ' Runs after InitializeComponent, because the grid view must already exist when ListeAyar
        ' configures it.
        Dim Fnk As New Obredex.Views.Grid(GridViewListHarPar)
        Fnk.ListeAyar(50, False)
    End Sub


    ''' <summary>
    ''' Passing 0 for either argument removes that filter.
    ''' </summary>
    Public Sub Liste(DurumId As Integer, SerId As Integer)
        Try
            Dim Con As New SqlClient.SqlConnection(Command.Connection.ConnectionString)
            If Con.State = ConnectionState.Open Then Con.Close()
            Con.Open()

            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Con

            ' A zero argument makes the condition compare the column with itself, such as
            ' SERAKTDURUM=SERAKTDURUM, which is true for every row whose value is not NULL.
            ' SerId=5 instead yields SERID=5. The joins link each activity to its service by
            ' SERAKTSERID and each spare-part row to its activity by SERHARPARFISID. The newest
            ' activity date comes first.
            Cmd.CommandText = "select * from TSERVISAKT,TSERVIS,TSERVISHARPAR WHERE SERAKTDURUM=" & If(CInt(DurumId) = 0, "SERAKTDURUM", DurumId) & vbCrLf &
                "AND TSERVIS.SERID=TSERVISAKT.SERAKTSERID AND TSERVISHARPAR.SERHARPARFISID=TSERVISAKT.SERAKTID AND SERID=" &
                If(CInt(SerId) = 0, "SERID", SerId) & vbCrLf &
                "ORDER BY SERAKTTARIH DESC"


            Dim Da As New SqlClient.SqlDataAdapter(Cmd)
            Dim Dt As New DataTable
            Da.Fill(Dt)

            GridControl1.DataSource = Dt

            ' The same command and open connection are reused with new text. This query reads
            ' users from TKULDETAY in the MasterName database through a three-part name with the
            ' default schema.
            Cmd.CommandText = "Select KULKOD,KULADI FROM " & MasterName & "..TKULDETAY"
            Dim Da3 As New SqlClient.SqlDataAdapter(Cmd)
            Dim Dt3 As New DataTable
            Da3.Fill(Dt3)
            secKullanici.DataSource = Dt3

            secKullanici.ValueMember = "KULKOD"
            secKullanici.DisplayMember = "KULADI"
            ' The connection closes here; the two helpers called below open their own.
            If Con.State = ConnectionState.Open Then Con.Close()

            Dim DtServiceStates As New DataTable
            ' Status choices come from the ServiceStates enum as a table whose ID and NAME columns
            ' feed the editor.
            DtServiceStates = New Obredex.Convert().EnumToDatatable(GetType(Obredex.Enums.ServiceStates))
            secDurum.DataSource = DtServiceStates
            secDurum.ValueMember = "ID"
            secDurum.DisplayMember = "NAME"

            GetirGonderiTipi()
            GetirEkip()

            ' Each call to Liste assigns a fresh editor instance to this column.
            GridColumn14.ColumnEdit = New Obredex.Data.Eta.Repository.KodTipGrid
        Catch ex As Exception

        End Try

    End Sub

    Public Sub GetirGonderiTipi()
        Try
            Dim Con As New SqlClient.SqlConnection(Command.Connection.ConnectionString)
            If Con.State = ConnectionState.Open Then Con.Close()
            Con.Open()

            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Con

            Cmd.CommandText = "SELECT * FROM TSERVISGONTIP WITH(NOLOCK)"
            Dim Da As New SqlClient.SqlDataAdapter(Cmd)
            Dim Dt As New DataTable
            Da.Fill(Dt)
            secGonderiTipi.DataSource = Dt
            secGonderiTipi.ValueMember = "GONTIPID"
            secGonderiTipi.DisplayMember = "GONTIPACIKLAMA"
            If Con.State = ConnectionState.Open Then Con.Close()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub GetirEkip()
        Try
            Dim Con As New SqlClient.SqlConnection(Command.Connection.ConnectionString)
            If Con.State = ConnectionState.Open Then Con.Close()
            Con.Open()

            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Con

            Cmd.CommandText = "SELECT * FROM TSERVISEKIP WITH(NOLOCK)"
            Dim Dt As New DataTable
            Dim Da As New SqlClient.SqlDataAdapter(Cmd)
            Da.Fill(Dt)

            secEkip.DataSource = Dt
            secEkip.ValueMember = "EKIPID"
            secEkip.DisplayMember = "EKIPACIK"
            If Con.State = ConnectionState.Open Then Con.Close()
        Catch ex As Exception

        End Try
    End Sub

    Sub indicator(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs) _
    Handles GridViewListHarPar.CustomDrawRowIndicator
        Try
            Dim View As GridView = CType(sender, GridView)
            ' Only data rows with a handle of 0 or more get a number, so rows with negative
            ' handles keep their default indicator text. Handle 0 shows "1", handle 9 shows "10",
            ' aligned left.
            If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
                e.Info.DisplayText = (e.RowHandle + 1).ToString
                e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only cells of the SERAKTDURUM column are styled. Each listed state sets its own background
    ''' color, and any other state keeps the default appearance.
    ''' </summary>
    Private Sub GridViewListHarPar_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridViewListHarPar.RowCellStyle
        If e.Column.FieldName = "SERAKTDURUM" Then

            If e.CellValue IsNot Nothing Then
                Dim Durum As Obredex.Enums.ServiceStates = CInt(e.CellValue)
                If Durum = Obredex.Enums.ServiceStates.Olusturuldu Then e.Appearance.BackColor = Color.LightYellow
                If Durum = Obredex.Enums.ServiceStates.ServiseGeri Then e.Appearance.BackColor = Color.LightGreen
                If Durum = Obredex.Enums.ServiceStates.HatliSonlandirim Then e.Appearance.BackColor = Color.Red

                If Durum = Obredex.Enums.ServiceStates.TamamlanacakKargoda Then e.Appearance.BackColor = Color.LightSkyBlue
                If Durum = Obredex.Enums.ServiceStates.TamamlanacakServiste Then e.Appearance.BackColor = Color.Orange
                If Durum = Obredex.Enums.ServiceStates.ServistenCikti Then e.Appearance.BackColor = Color.FloralWhite

            End If

        End If

    End Sub
End Class
