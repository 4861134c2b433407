' Stand-in for the ERP maker's shared libraries (ObredexComponents): the documents panel of a
' record's folder and the wait window shown during long searches.
Imports DevExpress.XtraEditors
Imports ObredexCommon.Obredex.Editors

Namespace ObredexComponents

    ''' <summary>Lists the files of a record's folder; the user adds (copies in), opens and deletes them.</summary>
    Public Class userDocument
        Inherits UserControl

        Public ReadOnly lstDosyalar As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .MultiSelect = False}
        Public ReadOnly btnEkle As New SimpleButton With {.Text = "Ekle"}
        Public ReadOnly btnAc As New SimpleButton With {.Text = "Aç"}
        Public ReadOnly btnSil As New SimpleButton With {.Text = "Sil"}
        Private ReadOnly Msg As New Messages
        Private Klasor As String = ""

        Public Sub New()
            lstDosyalar.Columns.Add("Dosya", 300)
            lstDosyalar.Columns.Add("Boyut", 100)
            lstDosyalar.Columns.Add("Tarih", 150)
            Dim ust As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 34}
            ust.Controls.AddRange(New Control() {btnEkle, btnAc, btnSil})
            Controls.AddRange(New Control() {lstDosyalar, ust})
            AddHandler btnEkle.Click, Sub() Calistir(AddressOf EkleSor)
            AddHandler btnAc.Click, Sub() Calistir(AddressOf Ac)
            AddHandler lstDosyalar.DoubleClick, Sub() Calistir(AddressOf Ac)
            AddHandler btnSil.Click, Sub() Calistir(AddressOf Sil)
        End Sub

        ''' <summary>Lists the folder's files; with olustur the folder is made now.</summary>
        Public Sub Getir(klasor As String, Optional olustur As Boolean = False)
            Me.Klasor = klasor
            If olustur Then System.IO.Directory.CreateDirectory(klasor)
            lstDosyalar.Items.Clear()
            If Not System.IO.Directory.Exists(klasor) Then Exit Sub
            For Each f In New System.IO.DirectoryInfo(klasor).GetFiles().OrderBy(Function(x) x.Name)
                lstDosyalar.Items.Add(New ListViewItem({f.Name, f.Length.ToString("N0"), f.LastWriteTime.ToString("g")}) With {.Tag = f.FullName})
            Next
        End Sub

        ''' <summary>Copies a file into the folder, making the folder if needed.</summary>
        Public Sub Ekle(dosya As String)
            System.IO.Directory.CreateDirectory(Klasor)
            System.IO.File.Copy(dosya, System.IO.Path.Combine(Klasor, System.IO.Path.GetFileName(dosya)), True)
            Getir(Klasor)
        End Sub

        Private Sub EkleSor()
            Using d As New OpenFileDialog With {.Multiselect = True}
                If d.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                For Each f In d.FileNames
                    Ekle(f)
                Next
            End Using
        End Sub

        Private Function Secili() As String
            If lstDosyalar.SelectedItems.Count = 0 Then Return Nothing
            Return CStr(lstDosyalar.SelectedItems(0).Tag)
        End Function

        Private Sub Ac()
            Dim f = Secili()
            If f IsNot Nothing Then Process.Start(f)
        End Sub

        Private Sub Sil()
            Dim f = Secili()
            If f Is Nothing OrElse Msg.Sor(Msg.AskDelete, True) <> DialogResult.OK Then Exit Sub
            System.IO.File.Delete(f)
            Getir(Klasor)
        End Sub

        Private Sub Calistir(is_ As Action)
            Try
                is_()
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub
    End Class

    ''' <summary>A small window over a form while it works.</summary>
    Public Class ObredexWaitSplash
        Private ReadOnly Sahip As Form
        Private Pencere As Form

        Public Sub New(sahip As Form)
            Me.Sahip = sahip
        End Sub

        Public Sub Open(baslik As String, metin As String)
            Close()
            Pencere = New Form With {.FormBorderStyle = FormBorderStyle.FixedToolWindow, .Text = baslik, .Size = New Size(320, 90),
                .StartPosition = FormStartPosition.CenterParent, .ShowInTaskbar = False, .ControlBox = False}
            Pencere.Controls.Add(New Label With {.Dock = DockStyle.Fill, .Text = metin, .TextAlign = ContentAlignment.MiddleCenter})
            Pencere.Show(Sahip)
            Pencere.Refresh()
        End Sub

        Public Sub Close()
            If Pencere Is Nothing Then Exit Sub
            Pencere.Dispose()
            Pencere = Nothing
        End Sub
    End Class

End Namespace
