' Event handlers for a service-record form. They look up stock, customer and serial-number data,
' keep a grid of fault codes, switch the form between its Servis and Talep modes, and enable
' commands once a record number exists. Lookups reopen the shared Baglan connection and close it
' before passing a code to GetirStok or CariGetir. Leaving the customer, stock or serial box runs
' GetirSeri, which may fill the other two. Edits set Bekle, which FormClosing reads to decide
' whether to ask before closing.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObredexComponents
Imports ObredexComponents.Obredex
Imports ObredexComponents.Obredex.Common.ProductsTree
Imports ObredexForms
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data.Service
Imports ObredexCommon.Obredex.Enums

Partial Public Class FrmService
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub txtstkkod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtstkkod.KeyDown
        Try
            ' An empty stock code clears the product name and serial and returns before the key is
            ' checked, so any key pressed in an empty box clears them.
            If txtstkkod.Text.Trim = "" Then
                txtstkcins.Text = ""
                txtSeriNo.Text = ""
                Exit Sub
            End If

            ' Baglan is closed first if already open, so Open never runs on an open connection.
            If e.KeyCode = Keys.Enter Then
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()

                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Baglan
                ' The term may match anywhere in code and name joined together, and each asterisk
                ' becomes a % wildcard; for example "AB*12" matches any row whose joined text
                ' contains "AB" and, later, "12".
                cmd.CommandText = "Select Count(*) From STKKART WITH(NOLOCK) WHERE STKKOD + '' + STKCINSI LIKE '%' + @ARA + '%'"
                cmd.Parameters.AddWithValue("@ARA", txtstkkod.Text.Trim.Replace("*", "%"))

                Dim say As Integer = cmd.ExecuteScalar

                ' Exactly one match loads that stock directly; zero or several matches open the
                ' stock list, prefilled with the typed text, so the user can choose.
                If say = 1 Then
                    cmd.CommandText = "Select top 1 STKKOD FROM STKKART WITH(NOLOCK) WHERE STKKOD + '' + STKCINSI LIKE '%' + @ARA + '%'"
                    Dim stkkod As String = cmd.ExecuteScalar

                    ' The connection is closed before GetirStok so it is not left open while the
                    ' stock is loaded.
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()

                    GetirStok(stkkod)
                Else
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()

                    Dim frm As New ObredexStokForms.FrmListStk(True)

                    frm.txtAra.Text = txtstkkod.Text.Trim
                    If frm.ShowDialog() = DialogResult.OK Then
                        ' Only the first selected row is used.
                        GetirStok(frm.Result(0).StkKod)
                    End If
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub txtKategoriKod_KeyDown(sender As Object, e As KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                Dim frm As New FrmKategoriTan
                frm.Yeni()
                frm.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtozkod1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtozkod1.ButtonClick, txtozkod2.ButtonClick, txtozkod3.ButtonClick, txtozkod4.ButtonClick, txtozkod5.ButtonClick
        Try
            ' The Tag of each of the five boxes is set in FrmService_Load to its Ozkod value, so
            ' this one handler serves all five and passes the right number to the list form.
            Dim OzkodNo As Integer = CInt(TryCast(sender, ButtonEdit).Tag)
            Dim frm As New FrmListOzkod(OzkodNo, Moduller.Servis)

            If frm.ShowDialog = DialogResult.OK Then
                TryCast(sender, ButtonEdit).Text = frm.Result(0).OzKod
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub chkServis_Toggled(sender As Object, e As EventArgs) Handles chkServis.Toggled
        Try
            ' On enables the service date and time fields and titles the number label and group
            ' with Servis; off disables them and uses Talep instead.
            If chkServis.IsOn = True Then
                txtservisbastarih.Enabled = True
                txtservisbittar.Enabled = True
                txtbaslangic.Enabled = True
                txtbitis.Enabled = True
                LabelControl11.Text = Servis + " No"
                GroupControl3.Text = Servis + " Bilgileri"
            Else
                txtservisbastarih.Enabled = False
                txtservisbittar.Enabled = False
                txtbaslangic.Enabled = False
                txtbitis.Enabled = False
                LabelControl11.Text = Talep + " No"
                GroupControl3.Text = Talep + " Bilgileri"
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtkayitno_TextChanged(sender As Object, e As EventArgs) Handles txtkayitno.TextChanged
        Try
            ' An empty or "0" record number means no saved record, so delete, print and service
            ' commands and the third tab are hidden until a number is present.
            If txtkayitno.Text = "" Or txtkayitno.Text = "0" Then
                XtraTabPage3.PageVisible = False
                btn_Sil.Enabled = False
                btnyazdir.Enabled = False
                btn_Servis.Enabled = False
            Else
                btn_Servis.Enabled = True
                XtraTabPage3.PageVisible = True
                btnyazdir.Enabled = True
                btn_Sil.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Adds the fault chosen in txtArizaSec to DtService unless its code is already in the grid.
    ''' The code and description come from the SERARIZAKOD and SERARIZAACIK columns of the selected
    ''' lookup row. A duplicate focuses the existing row and shows a message instead of adding.
    ''' </summary>
    Public Sub ArizaEkle()
        Try
            ' Both checks return early when nothing is selected, which also makes the
            ' EditValueChanged call caused by the reset below do nothing.
            If txtArizaSec.EditValue IsNot Nothing Then
                If txtArizaSec.EditValue.ToString <> "" Then
                    Dim ArizaKod As String = txtArizaSec.EditValue.ToString.Trim
                    Dim Ariza As String = txtArizaSec.GetColumnValue("SERARIZAKOD").ToString

                    Dim Ariza2 As String = txtArizaSec.GetColumnValue("SERARIZAACIK").ToString



                    Dim sayi, i As Integer : sayi = 0
                    For i = 0 To GridView1.DataRowCount - 1


                        ' The grid cell is trimmed before comparison; the first match ends the
                        ' scan, so sayi is only ever 0 or 1.
                        If Ariza = GridView1.GetRowCellValue(i, "ARIZAKOD").ToString.Trim Then
                            sayi = sayi + 1
                            GridView1.FocusedRowHandle = i
                            Exit For
                        End If
                    Next

                    If sayi = 0 Then
                        ' Values fill the table columns in order: two zeros, then the fault code
                        ' and description.
                        DtService.Rows.Add(0, 0, Ariza, Ariza2)
                    Else
                        Msg.Mesaj("Arıza Kodu Daha Önce Seçilmiş ...", True)

                    End If
                    ' Clearing the selection after each add or rejection lets the same lookup be
                    ' used for the next fault.
                    txtArizaSec.EditValue = Nothing
                    txtArizaSec.Focus()
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GroupControl5_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl5.CustomButtonClick
        Try
            Dim frm As New FrmArizaTan
            frm.Yeni()
            frm.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub txtArizaSec_EditValueChanged(sender As Object, e As EventArgs) Handles txtArizaSec.EditValueChanged
        Try
            ArizaEkle()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnListService_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListService.ItemClick
        Try
            Dim frm As New FrmListService(True)
            If frm.ShowDialog = DialogResult.OK Then
                ' Eski loads the record whose SERID was chosen in the list.
                Eski(frm.IResult(0).SERID)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GroupControl8_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl8.CustomButtonClick
        Try
            Dim frm As New FrmKategoriTan
            frm.Yeni()
            frm.Show()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtArizaSec_KeyDown(sender As Object, e As KeyEventArgs) Handles txtArizaSec.KeyDown
        Try
            ' Only Ctrl+Enter opens a new fault definition; plain Enter does nothing here.
            If e.KeyCode = Keys.Enter AndAlso e.Control Then
                Dim frm As New FrmArizaTan
                frm.Yeni()
                frm.Show()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Any edit in these fields marks the form as changed; the stock info button shows only while a
    ''' stock code is entered, with 0 and 1 converted to False and True.
    ''' </summary>
    Private Sub txtaciklama_TextChanged(sender As Object, e As EventArgs) Handles txtkayittarih.TextChanged, txtstkkod.TextChanged, txtstkcins.TextChanged, txttemsilci.TextChanged, txtCarUnvan.TextChanged, txtadres.TextChanged, txtyetkili.TextChanged, txtaciklama.TextChanged, txtoncelikdurumu.TextChanged, txtil.TextChanged, txtilce.TextChanged, txtulke.TextChanged
        Try
            Bekle = True
            btnStkInfo.Visible = If(txtstkkod.Text.Trim = "", 0, 1)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtCarKod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCarKod.KeyDown
        Try
            ' As in the stock box, an empty customer code clears the customer fields on any key.
            If txtCarKod.Text.Trim = "" Then
                txtCarUnvan.Text = ""
                txtyetkili.Text = ""
                txtil.Text = ""
                txtulke.Text = ""
                txtilce.Text = ""
                txtadres.Text = ""
            Else
                If e.KeyCode = Keys.Enter Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()

                    Baglan.Open()

                    Dim cmd As New SqlClient.SqlCommand
                    cmd.Connection = Baglan
                    ' The code and title are joined with a space here, while the stock search
                    ' joins without one.
                    cmd.CommandText = "select count(*) from CARKART WITH(NOLOCK)
WHERE CARKOD + ' ' + CARUNVAN LIKE '%' + @ARA + '%'"
                    cmd.Parameters.AddWithValue("@ARA", txtCarKod.Text.Trim.Replace("*", "%"))
                    Dim sayi As Integer
                    sayi = cmd.ExecuteScalar
                    ' One match loads the customer directly; otherwise the customer list opens
                    ' prefilled with the typed text.
                    If sayi = 1 Then
                        cmd.CommandText = "select top 1 CARKOD from CARKART WITH(NOLOCK)
WHERE CARKOD + ' ' + CARUNVAN LIKE '%' + @ARA + '%'"
                        Dim carkod As String


                        carkod = cmd.ExecuteScalar

                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        CariGetir(carkod)
                    Else
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Dim frm As New ObredexCariForms.FrmListCarKart(True)
                        frm.txtAra.Text = txtCarKod.Text.Trim

                        If frm.ShowDialog() = DialogResult.OK Then
                            CariGetir(frm.Result(0).CarKod)

                        End If

                    End If

                End If
            End If
            ' Final close covers the paths where the connection was opened but not yet closed.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub secSil_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles secSil.ButtonClick

        Try
            ' Only OK continues to the delete; any other answer leaves the grid unchanged.
            If Msg.Sor("Seçili Arıza Kaydını Kaldırmak İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
            Else
                Exit Sub
            End If
            ' Removes the focused row from the grid and, through it, its bound data.
            GridView1.DeleteRow(GridView1.FocusedRowHandle)
        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Searches TSERVISTANSERINO using the customer, stock and serial boxes and fills the form only
    ''' when exactly one row matches. With a customer code it filters by customer and then by stock
    ''' or serial; without one it searches by serial alone and can fill both customer and stock.
    ''' With neither customer nor serial nothing is searched.
    ''' </summary>
    Public Sub GetirSeri()
        Try
            If txtCarKod.Text <> "" Then
                Wait.Open("Lütfen Bekleyiniz ...", "Ürün Bilgileri Aranıyor")

                If Baglan.State = ConnectionState.Open Then Baglan.Close()

                Baglan.Open()

                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Baglan


                ' A stock code takes precedence: when it is filled, the serial is not used as a
                ' filter.
                If txtstkkod.Text.Trim = "" Then
                    If txtSeriNo.Text.Trim = "" Then
                        ' CASE '' WHEN '' always returns the column itself, so those conditions
                        ' compare a column with itself and pass every non-NULL value, leaving only
                        ' the customer filter.
                        cmd.CommandText = "SELECT* FROM TSERVISTANSERINO WHERE 
            STKKOD=CASE '' WHEN '' THEN STKKOD ELSE '' END AND
            CARKOD=CASE @CARKOD WHEN '' THEN CARKOD ELSE @CARKOD END AND
            SERINO=CASE '' WHEN '' then SERINO ELSE '' END"
                        cmd.Parameters.AddWithValue("@CARKOD", txtCarKod.Text.Trim)
                    Else
                        cmd.CommandText = "SELECT* FROM TSERVISTANSERINO WHERE 
            STKKOD=CASE '' WHEN '' THEN STKKOD ELSE '' END AND
            CARKOD=CASE @CARKOD WHEN '' THEN CARKOD ELSE @CARKOD END AND
            SERINO=CASE @SERINO WHEN '' then SERINO ELSE @SERINO END"
                        cmd.Parameters.AddWithValue("@CARKOD", txtCarKod.Text.Trim)
                        cmd.Parameters.AddWithValue("@SERINO", txtSeriNo.Text.Trim)
                    End If

                Else
                    cmd.CommandText = "SELECT * FROM TSERVISTANSERINO WHERE 
            STKKOD=CASE @STKKOD WHEN '' THEN STKKOD ELSE @STKKOD END AND
            CARKOD=CASE @CARKOD WHEN '' THEN CARKOD ELSE @CARKOD END AND
            SERINO=CASE '' WHEN '' then SERINO ELSE '' END"
                    cmd.Parameters.AddWithValue("@STKKOD", txtstkkod.Text.Trim)
                    cmd.Parameters.AddWithValue("@CARKOD", Me.txtCarKod.Text.Trim)

                End If

                Dim da As New SqlClient.SqlDataAdapter(cmd)
                Dim dt As New DataTable
                da.Fill(dt)

                ' Zero or several matches fill nothing; for example a customer with three
                ' registered serials returns three rows and the boxes keep what the user typed.
                If dt.Rows.Count = 1 Then

                    If Baglan.State = ConnectionState.Open Then Baglan.Close()

                    Dim StkKod As String = dt.Rows(0)("STKKOD").ToString.Trim
                    Dim SeriNo As String = dt.Rows(0)("SERINO").ToString.Trim
                    Dim StkCins As String = dt.Rows(0)("STKCINS").ToString.Trim

                    ' A row with a blank stock code fills nothing, not even the serial or product
                    ' name.
                    If StkKod <> "" Then
                        GetirStok(StkKod)

                        txtSeriNo.Text = SeriNo
                        txtstkcins.Text = StkCins
                    End If

                End If
                ' The wait dialog is closed on every normal path of this branch, and the catch
                ' block closes it after errors.
                Wait.Close()
            Else
                If txtSeriNo.Text.Trim <> "" Then
                    Wait.Open("Lütfen Bekleyiniz ...", "Ürün ve Müşteri Bilgileri Aranıyor")

                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()

                    Dim cmd As New SqlClient.SqlCommand
                    cmd.Connection = Baglan
                    cmd.CommandText = "SELECT* FROM TSERVISTANSERINO WHERE 
                      STKKOD=CASE '' WHEN '' THEN STKKOD ELSE '' END AND
                      CARKOD=CASE '' WHEN '' THEN CARKOD ELSE '' END AND
                      SERINO=CASE @SERINO WHEN '' then SERINO ELSE @SERINO END"
                    cmd.Parameters.AddWithValue("@SERINO", txtSeriNo.Text.Trim)

                    Dim da As New SqlClient.SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    da.Fill(dt)
                    ' The connection is closed before any loading, whether or not a single row was
                    ' found.
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    If dt.Rows.Count = 1 Then
                        Dim CarKod As String = dt.Rows(0)("CARKOD").ToString.Trim
                        Dim StkKod As String = dt.Rows(0)("STKKOD").ToString.Trim
                        Dim StkCins As String = dt.Rows(0)("STKCINS").ToString.Trim

                        ' Stock and customer are each loaded only when the row has a code; the
                        ' product name is written even when the stock code is blank.
                        If StkKod <> "" Then
                            GetirStok(StkKod)
                        End If
                        If CarKod <> "" Then
                            CariGetir(CarKod)
                        End If
                        txtstkcins.Text = StkCins
                    End If

                    Wait.Close()
                End If
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Wait.Close()
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Editing the serial marks the form as changed, like the other fields.
    ''' </summary>
    Private Sub txtSeriNo_TextChanged(sender As Object, e As EventArgs) Handles txtSeriNo.TextChanged
        Try
            Bekle = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Leaving any of the three boxes reruns the search, so moving through them can run the query
    ''' several times.
    ''' </summary>
    Private Sub txtSeriNo_Leave(sender As Object, e As EventArgs) Handles txtCarKod.Leave, txtstkkod.Leave, txtSeriNo.Leave
        Try
            GetirSeri()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnCarInfo_Click(sender As Object, e As EventArgs) Handles btnCarInfo.Click
        Try
            Dim frm As New ObredexCariForms.FrmCariKart(Moduller.CariKart, 0)
            frm.Eski_carkart(txtCarKod.Text.Trim)
            frm.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtCarKod_TextChanged(sender As Object, e As EventArgs) Handles txtCarKod.TextChanged
        Try
            Bekle = True

            ' The customer info button shows only while a customer code is entered, with 0 and 1
            ' converted to False and True.
            btnCarInfo.Visible = If(txtCarKod.Text.Trim = "", 0, 1)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtSeriNo_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtSeriNo.ButtonClick
        Try
            ' The serial list opens filtered by whatever customer, stock and serial are already
            ' typed.
            Dim frm As New FrmListSeri(txtCarKod.Text.Trim, txtstkkod.Text.Trim, txtSeriNo.Text.Trim)

            If frm.ShowDialog = DialogResult.OK Then
                ' Setting these boxes raises their TextChanged handlers and marks the form as
                ' changed; only the customer is reloaded, while the stock code and name are copied
                ' from the list row.
                txtSeriNo.Text = frm.IResult(0).SERINO
                txtstkkod.Text = frm.IResult(0).URUNKODU
                txtstkcins.Text = frm.IResult(0).URUNCINSI
                txtCarKod.Text = frm.IResult(0).CARIKODU
                CariGetir(frm.IResult(0).CARIKODU)

            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnStkInfo_Click(sender As Object, e As EventArgs) Handles btnStkInfo.Click
        Try
            Dim frm As New ObredexStokForms.FrmStkKart()
            frm.Eski_stok(txtstkkod.Text.Trim)
            frm.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmService_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' With unsaved edits the user is asked; OK lets the form close and any other answer
            ' cancels the close; with no edits it closes without asking. The 0 and 1 values
            ' convert to False and True.
            If Bekle = True Then
                If Msg.Sor(Msg.AskCloseSave, True) = DialogResult.OK Then
                    e.Cancel = 0
                Else
                    e.Cancel = 1
                End If
            Else
                e.Cancel = 0
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmService_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The five custom-code labels take their captions from the fields Saha1 to Saha5
            ' returned for this module.
            Dim t As New ObredexCommon.Obredex.Data.Eta.Titles(Islemler.Command, Moduller.Servis)
            Dim r As New ObredexCommon.Obredex.Data.Eta.Titles.IResult

            r = t.Islem(ObredexCommon.Obredex.Data.Eta.Titles.Type.Command)
            lblOzkod1.Text = r.Saha1.Trim
            lblOzkod2.Text = r.Saha2.Trim
            lblOzkod3.Text = r.Saha3.Trim
            lblOzkod4.Text = r.Saha4.Trim
            lblOzkod5.Text = r.Saha5.Trim


            ' These Tag values are what the shared custom-code button handler reads to choose
            ' which code list to open.
            txtozkod1.Tag = ObredexCommon.Obredex.Enums.Eta.OzKodKonu.Servis.Ozkod1
            txtozkod2.Tag = ObredexCommon.Obredex.Enums.Eta.OzKodKonu.Servis.Ozkod2
            txtozkod3.Tag = ObredexCommon.Obredex.Enums.Eta.OzKodKonu.Servis.Ozkod3
            txtozkod4.Tag = ObredexCommon.Obredex.Enums.Eta.OzKodKonu.Servis.Ozkod4
            txtozkod5.Tag = ObredexCommon.Obredex.Enums.Eta.OzKodKonu.Servis.Ozkod5
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btn_Aktivite_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btn_Aktivite.ItemClick
        Try
            ' The record number is converted with CInt, so it must be numeric for the activity
            ' form to open.
            Dim frm As New ObredexCrmForms.FrmAktivite(CInt(txtkayitno.Text.Trim), "", Moduller.Servis)
            frm.Yeni_teklifduz_activite()
            frm.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnyazdir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnyazdir.ItemClick
        Try
            ' Opens the print design list for this module and the current record number.
            Dim AktarimFrm As New FrmListDizaynTip(ObredexCommon.Obredex.Enums.Design.Moduller.Servis, txtkayitno.Text.Trim, "", "")
            AktarimFrm.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


End Class
