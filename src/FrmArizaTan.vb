Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTreeList.Nodes
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data.Eta
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Views
Imports ObredexForms
Imports ObredexStokForms

Public Class FrmArizaTan
    Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Public komut As New SqlCommand
    Public Msg As New Messages(Islemler.ApplicationName)
    Dim Bekle As Boolean = False
    Dim con As New ObredexCommon.Obredex.Convert
    Public YanBekle As Boolean = False


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        GetirAriza()

        Dim ayar As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
        ayar.EventObject(Me.GridViewListTanAriza, Me.Name)
        ' Any column filter present after the saved layout is attached is cleared, so the list
        ' opens showing every fault.
        GridViewListTanAriza.ClearColumnsFilter()
    End Sub

    Public Sub Yeni()
        Try

            txtarizakod.Text = ""
            txtaciklama.Text = ""
            txtkayitno.Text = ""

            txtaciklama2.Text = ""
            txtaciklama3.Text = ""
            txtOzKod1.Text = ""
            txtOzKod2.Text = ""
            txtOzKod3.Text = ""
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim komut1 As New SqlCommand
            komut1.Connection = Baglan

            ' WHERE 1=0 returns no rows but gives the grid the stock table's columns and types.
            komut1.CommandText = "SELECT * FROM " & Islemler.SirketName & "..TSERVISTANARIZASTK WHERE 1=0"
            Dim adapter As New System.Data.SqlClient.SqlDataAdapter(komut1)
            Dim table As New DataTable()
            adapter.Fill(table)
            GridControl2.DataSource = table

            ' Column names must match the TreeList's KeyFieldName and ParentFieldName.
            Dim dt As New DataTable
            dt.Columns.Add("SERARIZACOZACIK", GetType(String))
            dt.Columns.Add("SERARIZACOZKEYID", GetType(Integer))
            dt.Columns.Add("SERARIZACOZPARENTID", GetType(Integer))
            TreeList1.DataSource = dt

            ' Clearing the code and description fired TextChanged and set Bekle, so the reset must
            ' come after the clears.
            Bekle = False
            txtarizakod.Focus()
            For i As Integer = 0 To 10 Step 1
                GridViewArizaStoklar.AddNewRow()
            Next

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Public Sub GetirAriza()
        Try

            ' The shared connection is closed and reopened so each operation starts from a known
            ' state.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlCommand
            komut.Connection = Baglan
            komut.CommandText = "Select * FROM TSERVISTANARIZA ORDER BY SERARIZAID"
            Dim tablo As New DataTable
            Dim BagDSDataAdapter2 As New SqlDataAdapter(komut)
            BagDSDataAdapter2.Fill(tablo)
            Me.GridControl1.DataSource = tablo
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub btnKapat_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnYeni_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            If Bekle Then
                If Msg.Sor(Msg.AskNew, True) = Windows.Forms.DialogResult.OK Then
                Else
                    Exit Sub
                End If
            End If

            Yeni()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try


    End Sub

    Private Sub btnSil_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            If txtkayitno.Text.Trim = "" Then
                Msg.Mesaj("Silinecek Kayıt Bulunamadı ...", True)
                Exit Sub
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim kmt As New SqlCommand
            kmt.Connection = Baglan
            ' A code that appears in any TSERVISARIZA record cannot be deleted.
            kmt.CommandText = "SELECT COUNT(*) FROM TSERVISARIZA WHERE ARIZAKOD=@kod"
            kmt.Parameters.AddWithValue("@kod", txtarizakod.Text.Trim())
            Dim Varmi As Integer = CInt(kmt.ExecuteScalar())
            If Varmi = 0 Then
            Else
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Mesaj("Kullanılmış Arıza Kodu Silinemez ...", True)
                Exit Sub
            End If


            If Msg.Sor(Msg.AskDelete, True) = Windows.Forms.DialogResult.OK Then
            Else
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Exit Sub
            End If
            ' The same command object is reused, so old parameters must be cleared first.
            kmt.Parameters.Clear()
            kmt.CommandText = "Delete from TSERVISTANARIZA Where SERARIZAID =@id"
            kmt.Parameters.AddWithValue("@id", txtkayitno.Text.Trim)
            kmt.ExecuteNonQuery()


            ' Reuses the @id parameter added for the header delete.
            kmt.CommandText = "DELETE FROM TSERVISTANARIZACOZ WHERE SERARIZACOZFISID=@id"
            kmt.ExecuteNonQuery()
            kmt.CommandText = "DELETE FROM TSERVISTANARIZASTK WHERE SERARIZAID=@id"
            kmt.ExecuteNonQuery()

            GetirAriza()
            Msg.Mesaj(Msg.Deleted, False)

            Yeni()

            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            Bekle = False

        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Dim frm As New FrmExport(GridViewListTanAriza, "Arıza Tanım Listesi")
            frm.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKaydet_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            ' Moving focus off the tree node posts any open cell edit, and clearing the filter
            ' lets GetNodeList return every node.
            TreeList1.FocusedNode = Nothing
            TreeList1.ClearColumnsFilter()

            Dim view As DevExpress.XtraGrid.Views.Grid.GridView
            view = GridViewArizaStoklar

            ' Posts the cell being edited into the DataTable so the save loop reads it.
            view.CloseEditor()
            view.UpdateCurrentRow()

            ' DataRowCount counts only rows that pass the filters, so filters are cleared before
            ' the loop or hidden rows would not be saved.
            view.ClearFindFilter()
            view.ClearColumnsFilter()

            view.FocusedColumn = view.VisibleColumns(0)
            view.Focus()

            view.FocusedRowHandle = 1


            If txtarizakod.Text = "" Then
                Msg.Mesaj("Lütfen Arıza Kodu Giriniz ...", True)
                txtarizakod.Focus()
                Exit Sub
            End If

            If txtaciklama.Text = "" Then
                Msg.Mesaj("Lütfen Açıklama Giriniz ...", True)
                txtaciklama.Focus()
                Exit Sub
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim kmt As New SqlCommand
            kmt.Connection = Baglan

            Dim BagKayitNo As Integer
            BagKayitNo = 0
            ' Only a new record is checked for a duplicate code. A loaded record cannot change its
            ' code because txtkayitno_TextChanged disables the code box.
            If txtkayitno.Text.Trim = "" Then
                Dim Varmi As Integer
                BagKayitNo = 0
                kmt.CommandText = "Select Count(*) From " & Islemler.SirketName & "..TSERVISTANARIZA WHERE SERARIZAKOD=@kod"
                kmt.Parameters.AddWithValue("@kod", txtarizakod.Text.Trim)
                Varmi = CInt(kmt.ExecuteScalar())
                If Varmi = 0 Then
                Else
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj("Arıza Kodu Daha Önce Tanımlanmış ...", True)
                    txtarizakod.Focus()
                    Exit Sub
                End If
            Else
                BagKayitNo = CInt(txtkayitno.Text.Trim)
            End If

            ' The user confirms after validation and the duplicate check but before any write.
            If Msg.Sor(Msg.AskSave, False) = Windows.Forms.DialogResult.OK Then
            Else
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Exit Sub
            End If



            ' The header, the tree and the stock rows are written in one transaction, so a failure
            ' leaves none of them changed.
            Dim kay As SqlTransaction
            kay = Baglan.BeginTransaction()
            kmt.Transaction = kay

            Try
                If BagKayitNo = 0 Then
                    kmt.Parameters.Clear()
                    kmt.CommandText = "INSERT INTO " & Islemler.SirketName & "..TSERVISTANARIZA(SERARIZAKOD,SERARIZAACIK,SERARIZAACIK2,SERARIZAACIK3," _
                & "SERARIZAOZKOD1,SERARIZAOZKOD2,SERARIZAOZKOD3) " _
                & "VALUES(@kod,@acik,@acik2,@acik3,@ozkod1,@ozkod2,@ozkod3) " _
                & "SELECT SCOPE_IDENTITY()"
                    kmt.Parameters.AddWithValue("@kod", txtarizakod.Text.Trim)
                    kmt.Parameters.AddWithValue("@acik", txtaciklama.Text.Trim)
                    kmt.Parameters.AddWithValue("@acik2", txtaciklama2.Text.Trim())
                    kmt.Parameters.AddWithValue("@acik3", txtaciklama3.Text.Trim)
                    kmt.Parameters.AddWithValue("@ozkod1", txtOzKod1.Text.Trim)
                    kmt.Parameters.AddWithValue("@ozkod2", txtOzKod2.Text.Trim)
                    kmt.Parameters.AddWithValue("@ozkod3", txtOzKod3.Text.Trim)
                    ' SCOPE_IDENTITY returns the new SERARIZAID, which becomes the owner id for
                    ' the tree and stock rows inserted below.
                    BagKayitNo = CInt(kmt.ExecuteScalar())

                Else

                    kmt.Parameters.Clear()
                    kmt.CommandText = "UPDATE " & Islemler.SirketName & "..TSERVISTANARIZA SET SERARIZAKOD=@kod, SERARIZAACIK=@acik," _
                        & "SERARIZAACIK2=@acik2," _
                        & "SERARIZAACIK3=@acik3," _
                        & "SERARIZAOZKOD1=@ozkod1," _
                        & "SERARIZAOZKOD2=@ozkod2," _
                        & "SERARIZAOZKOD3=@ozkod3 WHERE SERARIZAID=@kayitno"
                    kmt.Parameters.AddWithValue("@kod", txtarizakod.Text.Trim)
                    kmt.Parameters.AddWithValue("@acik", txtaciklama.Text.Trim)
                    kmt.Parameters.AddWithValue("@acik2", txtaciklama2.Text.Trim)
                    kmt.Parameters.AddWithValue("@acik3", txtaciklama3.Text.Trim)
                    kmt.Parameters.AddWithValue("@ozkod1", txtOzKod1.Text.Trim)
                    kmt.Parameters.AddWithValue("@ozkod2", txtOzKod2.Text.Trim)
                    kmt.Parameters.AddWithValue("@ozkod3", txtOzKod3.Text.Trim)
                    kmt.Parameters.AddWithValue("@kayitno", txtkayitno.Text.Trim)
                    kmt.ExecuteNonQuery()
                    kmt.Parameters.Clear()
                    ' Saving an existing record replaces its whole tree and stock list: the old
                    ' child rows are deleted here and the current ones are inserted again.
                    kmt.CommandText = "DELETE FROM " & Islemler.SirketName & "..TSERVISTANARIZACOZ WHERE SERARIZACOZFISID=@no"
                    kmt.Parameters.AddWithValue("@no", CStr(BagKayitNo))
                    kmt.ExecuteNonQuery()

                    ' Reuses the @no parameter that is still on the command.
                    kmt.CommandText = "DELETE FROM " & Islemler.SirketName & "..TSERVISTANARIZASTK WHERE SERARIZAID=@no"
                    kmt.ExecuteNonQuery()

                End If

                Dim nodes As List(Of TreeListNode) = TreeList1.GetNodeList()
                Dim BagRaporLine As String = ""

                If nodes.Count > 0 Then
                    For Each nd1 As TreeListNode In nodes
                        ' Keys are the TreeList node Ids, not the SERARIZACOZKEYID values that
                        ' were loaded, so every save renumbers the tree. For example, if root A
                        ' has Id 0 and child B has Id 1, the rows are stored as key 0/parent 0 and
                        ' key 1/parent 0.
                        Dim BagKey1 As Integer = nd1.Id
                        Dim BagParent As Integer
                        If nd1.ParentNode Is Nothing Then
                            ' A root node has no ParentNode and its RootNode is itself, so root
                            ' rows are stored with SERARIZACOZPARENTID equal to their own key.
                            BagParent = nd1.RootNode.Id
                        Else
                            BagParent = nd1.ParentNode.Id
                        End If
                        BagRaporLine = If(IsDBNull(nd1("SERARIZACOZACIK")), "", nd1("SERARIZACOZACIK"))
                        ' Nodes with blank text are not written.
                        If BagRaporLine = "" Then
                        Else
                            kmt.Parameters.Clear()
                            kmt.CommandText = "INSERT INTO " & Islemler.SirketName & "..TSERVISTANARIZACOZ(SERARIZACOZFISID,SERARIZACOZACIK,SERARIZACOZPARENTID,SERARIZACOZKEYID) " _
                        & "VALUES(@fisid,@acik,@parent,@key)"
                            kmt.Parameters.AddWithValue("@fisid", CStr(BagKayitNo))
                            kmt.Parameters.AddWithValue("@acik", BagRaporLine)
                            kmt.Parameters.AddWithValue("@parent", CStr(BagParent))
                            kmt.Parameters.AddWithValue("@key", CStr(BagKey1))
                            kmt.ExecuteNonQuery()
                        End If

                    Next


                End If

                For i As Integer = 0 To GridViewArizaStoklar.DataRowCount - 1 Step 1
                    ' Rows with an empty stock code are skipped, which drops the blank rows added
                    ' by Yeni and Eski. A DBNull cell converts to "".
                    If GridViewArizaStoklar.GetRowCellValue(i, "SERARIZASTKKOD").ToString.Trim = "" Then
                    Else
                        kmt.Parameters.Clear()
                        kmt.CommandText = "INSERT INTO " & Islemler.SirketName & "..TSERVISTANARIZASTK(SERARIZAID,SERARIZASTKKOD,SERARIZASTKCINS,SERARIZASTKBRM,SERARIZASTKMIKTAR) " _
                            & "VALUES(@id,@stkkod,@stkcins,@stkbrm,@miktar)"
                        kmt.Parameters.AddWithValue("@id", CStr(BagKayitNo))
                        kmt.Parameters.AddWithValue("@stkkod", GridViewArizaStoklar.GetRowCellValue(i, "SERARIZASTKKOD").ToString.Trim())
                        kmt.Parameters.AddWithValue("@stkcins", GridViewArizaStoklar.GetRowCellValue(i, "SERARIZASTKCINS").ToString.Trim())
                        kmt.Parameters.AddWithValue("@stkbrm", GridViewArizaStoklar.GetRowCellValue(i, "SERARIZASTKBRM").ToString)
                        kmt.Parameters.AddWithValue("@miktar", con.DecimalToSting(If(IsDBNull(GridViewArizaStoklar.GetRowCellValue(i, "SERARIZASTKMIKTAR")), 0, GridViewArizaStoklar.GetRowCellValue(i, "SERARIZASTKMIKTAR"))))
                        kmt.ExecuteNonQuery()
                    End If
                Next

                kay.Commit()

                If Baglan.State = ConnectionState.Open Then Baglan.Close()

                Msg.Mesaj(Msg.Saved, False)
                ' Setting the record number fires txtkayitno_TextChanged, which locks the code box
                ' and enables delete.
                txtkayitno.Text = BagKayitNo
                Bekle = False
                GetirAriza()
            Catch ex As Exception
                ' Rollback is wrapped in its own Try so that a rollback failure does not hide the
                ' original error shown below.
                Try
                    kay.Rollback()
                Catch exc As Exception

                End Try

                Msg.Hata(ex)
            End Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' Negative handles, such as the auto filter row, are skipped.
            If GridViewListTanAriza.FocusedRowHandle >= 0 Then
                Eski(CInt(GridViewListTanAriza.GetFocusedRowCellValue("SERARIZAID").ToString.Trim))
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Public Sub Eski(ByVal RefNo As Integer)
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            Baglan.Open()
            Dim komut As New SqlCommand
            komut.Connection = Baglan

            Dim datarow As DataRow
            datarow = GridViewListTanAriza.GetDataRow(GridViewListTanAriza.FocusedRowHandle)


            komut.CommandText = "Select * From TSERVISTANARIZA Where SERARIZAID=@id"
            komut.Parameters.AddWithValue("@id", CStr(RefNo))
            Dim oku As SqlDataReader = komut.ExecuteReader
            If oku.Read = True Then

                txtkayitno.Text = oku("SERARIZAID").ToString.Trim
                txtarizakod.Text = oku("SERARIZAKOD").ToString.Trim
                txtaciklama.Text = oku("SERARIZAACIK").ToString.Trim
                txtaciklama2.Text = oku("SERARIZAACIK2").ToString.Trim
                txtaciklama3.Text = oku("SERARIZAACIK3").ToString.Trim
                txtOzKod1.Text = oku("SERARIZAOZKOD1").ToString.Trim
                txtOzKod2.Text = oku("SERARIZAOZKOD2").ToString.Trim
                txtOzKod3.Text = oku("SERARIZAOZKOD3").ToString.Trim

                ' The reader is closed before the same connection runs the next queries, because
                ' only one open reader is allowed per connection here.
                oku.Close()

                komut.Parameters.Clear()
                ' Ordering by SERARIZACOZID loads nodes in the order they were inserted.
                komut.CommandText = "SELECT * FROM TSERVISTANARIZACOZ WHERE SERARIZACOZFISID=@fisid ORDER BY SERARIZACOZID"
                komut.Parameters.AddWithValue("@fisid", txtkayitno.Text.Trim)
                Dim table1 As New DataTable
                Dim adapter1 As New SqlDataAdapter(komut)
                adapter1.Fill(table1)
                TreeList1.DataSource = table1

                ' The @fisid parameter from the tree query is still attached and filters the stock
                ' query too.
                komut.CommandText = "SELECT * FROM TSERVISTANARIZASTK WHERE SERARIZAID=@fisid ORDER BY SERARIZASTKKOD"
                Dim tablestok As New DataTable
                adapter1.Fill(tablestok)
                GridControl2.DataSource = tablestok

                ' 0 To 10 appends 11 empty rows for entry. Rows left blank are skipped on save.
                For i As Integer = 0 To 10 Step 1
                    GridViewArizaStoklar.AddNewRow()
                Next
            Else
                oku.Close()
                Msg.Mesaj("Kayıt Bulunamadı ...", True)
            End If
            ' Filling the text boxes above fired TextChanged and set Bekle, so it is reset after
            ' loading.
            Bekle = False

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtkayitno_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtkayitno.TextChanged
        Try
            ' "" or "0" means a new record: the code box is editable and delete is off. Any other
            ' value is a loaded record.
            If txtkayitno.Text = "" Or txtkayitno.Text = "0" Then
                btnSil.Enabled = False
                txtarizakod.Enabled = True
            Else
                txtarizakod.Enabled = False
                btnSil.Enabled = True
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmArizaTan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The Tag holds the special-code subject that txtOzKod1_ButtonClick passes to
            ' FrmListOzkod.
            txtOzKod1.Tag = ObredexCommon.Obredex.Enums.Eta.OzKodKonu.Servis.ArizaOzKod1
            txtOzKod2.Tag = ObredexCommon.Obredex.Enums.Eta.OzKodKonu.Servis.ArizaOzKod2
            txtOzKod3.Tag = ObredexCommon.Obredex.Enums.Eta.OzKodKonu.Servis.ArizaOzKod3
            Dim islem As New Titles(Islemler.Command, Moduller.ServisArizaAna)
            Dim islemres As New Titles.IResult
            islemres = islem.Islem(Titles.[Type].get_MiktarTitle)

            HaneBoy.Column(colSERARIZASTKMIKTAR, Islemler.HaneBoy.Miktar, HaneBoy.ButtonType.Stok)

            lblOzKod1.Text = islemres.Saha1
            lblOzKod2.Text = islemres.Saha2
            lblOzKod3.Text = islemres.Saha3

            Dim view1 As New ObredexCommon.Obredex.Views.Grid(TreeList1)
            Dim view2 As New ObredexCommon.Obredex.Views.Grid(GridViewListTanAriza)
            Dim view3 As New ObredexCommon.Obredex.Views.Grid(GridViewArizaStoklar)
            view2.ListeAyar(50, True)
            view1.Indicator(40)
            view1.EditSettings()
            view3.VeriListeAyar(50)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the code and description boxes mark the form as unsaved. Changes to the tree, stock
    ''' rows, special codes or other descriptions do not.
    ''' </summary>
    Private Sub txtarizakod_TextChanged(sender As Object, e As EventArgs) Handles txtarizakod.TextChanged, txtaciklama.TextChanged
        Try
            Bekle = True
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmArizaTan_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Bekle Then
                ' When unsaved changes are marked, the form closes only on OK.
                If Msg.Sor(Msg.AskCloseSave, True) = DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = False
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            ' The Enter key opens the focused record like a double-click.
            If e.KeyCode = Keys.Enter Then
                GridControl1_DoubleClick(sender, e)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            TreeList1.AppendNode(New Object() {""}, -1)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            If TreeList1.FocusedNode Is Nothing Then
                TreeList1.AppendNode(New Object() {""}, -1)
            Else
                ' A node with a negative Id is treated like no focus, and the new line is added at
                ' root level.
                If TreeList1.FocusedNode.Id < 0 Then
                    TreeList1.AppendNode(New Object() {""}, -1)
                Else
                    TreeList1.AppendNode(New Object() {""}, TreeList1.FocusedNode)
                    TreeList1.FocusedNode.Expand(False)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            ' A leaf is deleted without asking. A node with children asks first because its whole
            ' subtree is removed.
            If TreeList1.FocusedNode.Nodes.Count = 0 Then
                TreeList1.DeleteNode(TreeList1.FocusedNode)
            Else
                If Msg.Sor("Satırı Silmek İstediğinizden Emin misiniz ...", True) = Windows.Forms.DialogResult.OK Then
                    TreeList1.DeleteNode(TreeList1.FocusedNode)
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub BarButtonItem6_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try
            TreeList1.ExpandAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem7_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Try
            TreeList1.CollapseAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GroupControl3_CustomButtonClick(sender As Object, e As Docking2010.BaseButtonEventArgs)
        Try
            Dim frm As New FrmExport(TreeList1, "Arıza Sorunlar ve Çözümleri")
            frm.Show()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub txtOzKod1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtOzKod1.ButtonClick,
        txtOzKod2.ButtonClick, txtOzKod3.ButtonClick
        Try
            ' Each special-code box reads its subject from its own Tag, set in FrmArizaTan_Load.
            Dim frm As New FrmListOzkod(CInt(TryCast(sender, ButtonEdit).Tag), Moduller.ServisArizaAna)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                TryCast(sender, ButtonEdit).Text = frm.Result.Item(0).OzKod
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SecStok_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles SecStok.ButtonClick
        Try
            Dim frm As New FrmListStk(True)
            ' The current cell text is used as the starting search in the stock list.
            Dim Bagrw1 As String = GridViewArizaStoklar.GetFocusedRowCellValue("SERARIZASTKKOD").ToString.Trim

            frm.txtAra.Text = Bagrw1

            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Writing the code raises CellValueChanged, so YanTopla also runs its lookup on
                ' the chosen code and can fill the unit.
                GridViewArizaStoklar.SetFocusedRowCellValue("SERARIZASTKKOD", frm.Result(0).StkKod.Trim)
                GridViewArizaStoklar.SetFocusedRowCellValue("SERARIZASTKCINS", frm.Result(0).StkCinsi1.Trim)

            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub SecBirim_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles SecBirim.ButtonClick
        Try
            Dim frm As New FrmListStkBirim()
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                GridViewArizaStoklar.SetFocusedRowCellValue("SERARIZASTKBRM", frm.Result(0).BrmKod)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnSatirEkleStok_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSatirEkleStok.ItemClick
        Try
            GridViewArizaStoklar.AddNewRow()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnSatirSilStok_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSatirSilStok.ItemClick
        Try
            GridViewArizaStoklar.DeleteRow(GridViewArizaStoklar.FocusedRowHandle)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Sub YanTopla(e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        Try
            Dim BagValue As String = If(e.Value Is Nothing, "", e.Value.ToString)
            Dim BagField As String = e.Column.FieldName

            Select Case BagField
                Case "SERARIZASTKKOD"
                    Select Case BagValue
                        Case ""
                            YanBekle = True
                            ' Clearing the code also clears the name and unit, so no stale values
                            ' remain on the row.
                            GridViewArizaStoklar.SetFocusedRowCellValue("SERARIZASTKKOD", "")
                            GridViewArizaStoklar.SetFocusedRowCellValue("SERARIZASTKCINS", "")
                            GridViewArizaStoklar.SetFocusedRowCellValue("SERARIZASTKBRM", "")
                            YanBekle = False
                        Case Else
                            If Baglan.State = ConnectionState.Closed Then Baglan.Open()
                            komut.Connection = Baglan
                            komut.Parameters.Clear()
                            ' The pattern is matched anywhere in "code + space + name", and a '*'
                            ' typed by the user becomes a '%' wildcard. For example, "vida*10"
                            ' searches LIKE '%vida%10%'.
                            komut.CommandText = "Select COUNT(*) from " & Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD + ' ' + STKCINSI LIKE '%' + @ara + '%'"
                            komut.Parameters.AddWithValue("@ara", Replace(BagValue, "*", "%"))
                            Dim varm As Integer = CInt(komut.ExecuteScalar())
                            ' The row is filled only when exactly one stock card matches. With
                            ' zero or several matches, the typed text is left as it is.
                            If varm = 1 Then
                                komut.CommandText = "Select top 1 STKKOD,STKCINSI,STKBIRIM from " & Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD + ' ' + STKCINSI LIKE '%' + @ara + '%'"
                                Dim table As New DataTable
                                Dim adapter1 As New SqlDataAdapter(komut)
                                adapter1.Fill(table)

                                YanBekle = True
                                GridViewArizaStoklar.SetFocusedRowCellValue("SERARIZASTKKOD", table.AsEnumerable.ElementAtOrDefault(0)("STKKOD"))
                                GridViewArizaStoklar.SetFocusedRowCellValue("SERARIZASTKCINS", table.AsEnumerable.ElementAtOrDefault(0)("STKCINSI"))
                                GridViewArizaStoklar.SetFocusedRowCellValue("SERARIZASTKBRM", table.AsEnumerable.ElementAtOrDefault(0)("STKBIRIM"))
                                YanBekle = False
                                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            End If
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    End Select
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridViewArizaStoklar_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewArizaStoklar.CellValueChanged
        Try
            ' SetFocusedRowCellValue raises CellValueChanged again, so YanTopla sets YanBekle
            ' while it writes cells, and this check stops those writes from starting a second
            ' lookup.
            If Not YanBekle Then YanTopla(e)

        Catch ex As Exception

        End Try
    End Sub
End Class
