' Loads a service record into this form and fills the lookup editors the form uses. The
' constructor sets up the status list and runs the lookup loaders, then binds GridControl1 to
' DtService. Eski reads one TSERVIS row into the editors, refills DtService with that record's
' fault lines and then calls GetirAktivite. GetirAktivite looks up activities by the record-number
' text box, so Eski must fill that box first. Every loader reuses the Baglan connection, closing
' it if it is open before opening it again, and reports failures through Msg.Hata instead of
' rethrowing.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns

Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex

Partial Public Class FrmService
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' The same instance stays bound to GridControl1; Eski clears and refills it rather than
    ''' replacing it, so the grid binding carries over from one record to the next.
    ''' </summary>
    Dim DtService As New DataTable
    Dim Wait As New ObredexComponents.ObredexWaitSplash(Me)

    Dim Bekle As Boolean = False
    ''' <summary>
    ''' Closing the connection first in each loader keeps Open from throwing when an earlier failure
    ''' left it open.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim komut As New SqlClient.SqlCommand
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages

    Private Talep As String = "Talep"
    Private Servis As String = "Servis"
    Dim Kisit As New ObredexCommon.Obredex.Kisit.Controls(Islemler.KulInfo.KULKISITKOD, Islemler.Command)

#Region "New"

    Sub New()
        InitializeComponent()

        Try

            Dim cnvrt As New ObredexCommon.Obredex.Convert
            Dim Dtsecdurum As New DataTable
            Dtsecdurum = cnvrt.EnumToDatatable(GetType(Enums.ServiceStates))
            ' Delete only marks the row as deleted, and bound views skip deleted rows, so the
            ' status list never offers the enum's first member.
            Dtsecdurum.Rows(0).Delete()

            secDurum.DataSource = Dtsecdurum

            secDurum.ValueMember = "ID"
            secDurum.DisplayMember = "NAME"

            ' Each loader catches its own errors, so a failing lookup shows a message and the
            ' remaining loaders and the grid binding still run.
            GetirSorumlu()

            GetirAriza()
            GetirKategori()
            GetirOncelik()
            GetirEkip()

            GridControl1.DataSource = DtService

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

#End Region

#Region "Aktivite"

    Sub GetirAktivite()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim komuta As New SqlClient.SqlCommand
            komuta.Connection = Baglan
            komuta.CommandText = "SELECT * FROM TSERVISAKT WHERE SERAKTSERID=@SERID ORDER BY SERAKTTARIH"
            ' The filter is the record-number text, so this gives the current record's activities
            ' only after Eski has filled txtkayitno.
            komuta.Parameters.AddWithValue("@SERID", txtkayitno.Text)

            Dim dataAdapter As New SqlClient.SqlDataAdapter(komuta)
            Dim DtAktivite As New DataTable
            dataAdapter.Fill(DtAktivite)
            ' The image column is added after Fill, so it is not part of the query; the loop sets
            ' it per row.
            DtAktivite.Columns.Add("RESIM", GetType(Image))
            Dim satirSayi As Integer = DtAktivite.Rows.Count - 1

            For index = 0 To satirSayi
                ' The status text is converted through its numeric value. A value matching no case
                ' leaves RESIM as DBNull. Non-numeric text throws, and the catch leaves
                ' GridControl2 with its previous data.
                Select Case CType(DtAktivite.Rows(index).Item("SERAKTDURUM").ToString, Enums.ServiceStates)
                    Case Enums.ServiceStates.Talep
                        DtAktivite.Rows(index).Item("RESIM") = My.Resources.schedule_64px
                    Case Enums.ServiceStates.Servis
                        DtAktivite.Rows(index).Item("RESIM") = My.Resources.Tools_64px
                    Case Enums.ServiceStates.Yaniginda
                        DtAktivite.Rows(index).Item("RESIM") = My.Resources.administrative_tools_64px
                    Case Enums.ServiceStates.Kapali
                        DtAktivite.Rows(index).Item("RESIM") = My.Resources.Checkmark_64px
                    Case Enums.ServiceStates.Iptal
                        DtAktivite.Rows(index).Item("RESIM") = My.Resources.cancel_64px
                End Select
            Next

            GridControl2.DataSource = DtAktivite
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

#End Region

#Region "Servisler"
    Sub Eski(ByVal RefNo As Integer)
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim Sorgu As New SqlClient.SqlCommand
            Sorgu.Connection = Baglan

            Try
                ' If no row matches, the editors keep the previous record's values.
                Sorgu.CommandText = "Select * FROM TSERVIS WHERE SERID='" & CInt(RefNo) & "'"
                Dim oku As SqlClient.SqlDataReader = Sorgu.ExecuteReader
                If oku.Read Then

                    txtkayitno.Text = oku("SERID").ToString.Trim
                    txtCarKod.Text = oku("SERCARKOD").ToString.Trim
                    txtCarUnvan.Text = oku("SERCARUNVAN").ToString.Trim
                    txtyetkili.Text = oku("SERBILDIREN").ToString.Trim
                    txtbildirentel.Text = oku("SERBILDIRENTEL").ToString.Trim
                    txtulke.Text = oku("SERCARULKE").ToString.Trim
                    txtil.Text = oku("SERCARIL").ToString.Trim
                    txtilce.Text = oku("SERCARILCE").ToString.Trim
                    txtadres.Text = oku("SERCARADRES").ToString.Trim
                    txteposta.Text = oku("SEREPOSTA").ToString.Trim
                    ' A DBNull flag becomes empty text and CInt throws into the inner catch. For
                    ' example "1" turns the switch on, while "0" or "2" turns it off.
                    Dim dgr As Integer = CInt(oku("SERFLAG").ToString.Trim)
                    If dgr = 1 Then
                        chkServis.IsOn = True
                    Else
                        chkServis.IsOn = False
                    End If

                    ' A request with no warranty flag reads as 0, so its switch is off.
                    Dim gar As Integer = If(IsDBNull(oku("SERGARANTIFLAG")), 0, CInt(oku("SERGARANTIFLAG").ToString.Trim))
                    If gar = 1 Then
                        chkGaranti.IsOn = True
                    Else
                        chkGaranti.IsOn = False
                    End If

                    txtaciklama.Text = oku("SERCARACIKLAMA").ToString.Trim
                    txtkayittarih.EditValue = CDate(oku("SERTAR").ToString.Trim)
                    txtservisno.Text = oku("SERNO").ToString.Trim
                    txtstkkod.Text = oku("SERSTKKOD").ToString.Trim
                    txtstkcins.Text = oku("SERSTKCINSI").ToString.Trim
                    txtSeriNo.Text = oku("SERSTKSERINO").ToString.Trim
                    txttemsilci.EditValue = oku("SERTEMSILCI").ToString.Trim
                    txtoncelikdurumu.Text = oku("SERONCELIK").ToString.Trim
                    txtarizatalep.Text = oku("SERTALEP").ToString.Trim

                    ' A stored year of 1900 is shown as an empty editor and any other year as the
                    ' date; CObj lets both branches of If be Object.
                    txtservisbastarih.EditValue = If(CDate(oku("SERBASTAR")).Year = 1900, "", CObj(CDate(oku("SERBASTAR"))))

                    txtservisbittar.EditValue = If(CDate(oku("SERBITTAR")).Year = 1900, "", CObj(CDate(oku("SERBITTAR"))))

                    txtbaslangic.EditValue = oku("SERBASTIME").ToString.Trim
                    txtbitis.EditValue = oku("SERBITTIME").ToString.Trim

                    txtKategoriKod.EditValue = oku("SERKATEGORI").ToString.Trim
                    txtozkod1.EditValue = oku("SEROZKOD1").ToString.Trim
                    txtozkod2.EditValue = oku("SEROZKOD2").ToString.Trim
                    txtozkod3.EditValue = oku("SEROZKOD3").ToString.Trim
                    txtozkod4.EditValue = oku("SEROZKOD4").ToString.Trim
                    txtozkod5.EditValue = oku("SEROZKOD5").ToString.Trim

                    ' The activity button is enabled only after a record has been found.
                    btn_Aktivite.Enabled = True

                    ' The reader must close before the document load and the later fill reuse this
                    ' connection.
                    oku.Close()

                    Try
                        UserDocument1.Getir(Path.ServisDocumentPath & txtkayitno.Text.ToString.Trim)
                    Catch ex As Exception
                        Msg.Hata(ex)
                    End Try

                End If

                ' When no row was found, the reader is still open here; closing the connection
                ' ends it too.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Catch ex As Exception
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Hata(ex)
            End Try

            ' Clear keeps the columns, so Fill adds rows to the schema the grid is already
            ' showing.
            DtService.Rows.Clear()

            ' The adapter opens the closed connection itself and closes it again after filling.
            Sorgu.CommandText = "SELECT * FROM TSERVISARIZA WHERE SERFISID='" & RefNo & "' "
            Dim dataAdapter As New SqlClient.SqlDataAdapter(Sorgu)
            dataAdapter.Fill(DtService)
            ' Loaded rows are marked unchanged, so only later edits count as pending changes.
            DtService.AcceptChanges()

            ' Runs even if no TSERVIS row was found, using whatever record number the text box
            ' still holds.
            GetirAktivite()

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Bekle = False
        Catch ex As Exception

            ' Covers the connection open and the fault-line fill, which the inner catch does not
            ' reach.
            Msg.Hata(ex)
        End Try

    End Sub

#End Region

#Region "Ekip Gettir"

    Public Sub GetirEkip()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            ' This local command hides the komut field inside this method.
            Dim komut As New SqlClient.SqlCommand
            komut.Connection = Baglan
            ' NOLOCK reads without taking shared locks, so rows not yet committed can appear in
            ' the team list.
            komut.CommandText = "SELECT * FROM TSERVISEKIP WITH(NOLOCK)"
            Dim DtAktivite As New DataTable
            Dim dataAdapter As New SqlClient.SqlDataAdapter(komut)
            dataAdapter.Fill(DtAktivite)

            secEkip.DataSource = DtAktivite
            secEkip.ValueMember = "EKIPID"
            secEkip.DisplayMember = "EKIPACIK"
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

#End Region

#Region "Öncelik Getir"

    Sub GetirOncelik()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Sorgu As New SqlClient.SqlCommand
            Sorgu.Connection = Baglan

            ' GROUP BY gives each priority already used on a service once, and no order is
            ' requested.
            Sorgu.CommandText = "select SERONCELIK FROM TSERVIS group by SERONCELIK"
            Dim dataAdapter As New SqlClient.SqlDataAdapter(Sorgu)
            Dim DtOncelik As New DataTable
            dataAdapter.Fill(DtOncelik)
            ' The connection is closed as soon as the data is read; the check further down then
            ' finds it already closed.
            Baglan.Close()
            txtoncelikdurumu.Properties.Items.Clear()
            Dim satirSayi As Integer = DtOncelik.Rows.Count - 1
            For index = 0 To satirSayi
                ' Column 0 is SERONCELIK; a DBNull value is added as an empty item.
                txtoncelikdurumu.Properties.Items.Add(DtOncelik(index).Item(0).ToString)
            Next
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

#End Region

#Region "Arıza Listesi"

    Sub GetirAriza()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Sorgu As New SqlClient.SqlCommand
            Sorgu.Connection = Baglan
            ' The highest SERARIZAID comes first in the fault lookup.
            Sorgu.CommandText = "Select * FROM TSERVISTANARIZA ORDER BY SERARIZAID DESC"
            Dim da As New SqlClient.SqlDataAdapter(Sorgu)
            Dim dtAriza As New DataTable
            da.Fill(dtAriza)
            txtArizaSec.Properties.DataSource = dtAriza
            txtArizaSec.Properties.ValueMember = "SERARIZAID"
            txtArizaSec.Properties.DisplayMember = "SERARIZAACIK"
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

#End Region

End Class
