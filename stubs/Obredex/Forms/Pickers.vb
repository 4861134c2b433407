' Stand-in for the ERP maker's shared libraries (ObredexForms and the other modules' pickers):
' dialogs that list a table of the program's database, filter it by the search box txtAra and
' return the chosen row in Result.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums

Namespace ObredexForms

    Friend Module Izgara
        ''' <summary>A grid control and its view, docked to fill.</summary>
        Public Function Yap(view As GridView) As GridControl
            Dim grid As New GridControl With {.Dock = DockStyle.Fill, .MainView = view}
            grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {view})
            view.GridControl = grid
            view.OptionsBehavior.Editable = False
            view.OptionsView.ShowGroupPanel = False
            Return grid
        End Function

        ''' <summary>Shows a table in the view, one column per table column.</summary>
        Public Sub Goster(view As GridView, dt As DataTable)
            If view.Columns.Count = 0 Then
                Dim kolonlar As New List(Of GridColumn)
                For Each c As DataColumn In dt.Columns
                    kolonlar.Add(New GridColumn With {.FieldName = c.ColumnName, .Name = "col" & c.ColumnName, .Caption = c.ColumnName, .Visible = True, .VisibleIndex = kolonlar.Count})
                Next
                view.Columns.AddRange(kolonlar.ToArray())
            End If
            view.GridControl.DataSource = dt
        End Sub
    End Module

    ''' <summary>The common part of the pickers.</summary>
    Public MustInherit Class FrmListBase
        Inherits XtraForm

        Public ReadOnly txtAra As New TextEdit With {.Dock = DockStyle.Top}
        Public ReadOnly btnSec As New SimpleButton With {.Dock = DockStyle.Bottom, .Text = "Seç"}
        Public ReadOnly GridView1 As New GridView
        Public ReadOnly GridControl1 As GridControl = Izgara.Yap(GridView1)
        Private ReadOnly Sorgu As String
        Private ReadOnly Prm As Object()

        ''' <summary>sorgu filters with @ARA, the search text; prm are its other parameters.</summary>
        Protected Sub New(baslik As String, sorgu As String, ParamArray prm As Object())
            Text = baslik
            Me.Sorgu = sorgu
            Me.Prm = prm
            StartPosition = FormStartPosition.CenterParent
            Size = New Size(640, 480)
            Controls.AddRange(New Control() {GridControl1, txtAra, btnSec})
            AddHandler txtAra.TextChanged, Sub() If Visible Then Listele()
            AddHandler btnSec.Click, Sub() Sec()
            AddHandler GridControl1.DoubleClick, Sub() Sec()
            AddHandler GridControl1.KeyDown, Sub(s As Object, e As KeyEventArgs) If e.KeyCode = Keys.Enter Then Sec()
            AddHandler Load, Sub() Listele()
        End Sub

        Private Sub Listele()
            Dim p As New List(Of Object) From {"@ARA", txtAra.Text.Trim}
            p.AddRange(Prm)
            Izgara.Goster(GridView1, Islemler.Oku(Sorgu, p.ToArray()))
        End Sub

        Private Sub Sec()
            Dim h = GridView1.FocusedRowHandle
            If h < 0 OrElse h >= GridView1.DataRowCount Then Exit Sub
            Secildi(GridView1.GetDataRow(h))
            DialogResult = DialogResult.OK
            Close()
        End Sub

        ''' <summary>Puts the chosen row into Result.</summary>
        Protected MustOverride Sub Secildi(r As DataRow)
    End Class

    Public Class FrmListHizmet
        Inherits FrmListBase
        Public Result As New List(Of Satir)

        Public Class Satir
            Public HizKod As String
            Public HizAdi As String
        End Class

        Public Sub New(coklu As Boolean)
            MyBase.New("Hizmet Listesi", "SELECT HIZKOD,HIZADI FROM HIZMET WHERE HIZKOD + ' ' + ISNULL(HIZADI,'') LIKE '%' + @ARA + '%' ORDER BY HIZKOD")
        End Sub

        Protected Overrides Sub Secildi(r As DataRow)
            Result = New List(Of Satir) From {New Satir With {.HizKod = r("HIZKOD").ToString, .HizAdi = r("HIZADI").ToString}}
        End Sub
    End Class

    Public Class FrmListDovizKod
        Inherits FrmListBase
        Public Result As New List(Of Satir)

        Public Class Satir
            Public DovKod As String
        End Class

        Public Sub New()
            MyBase.New("Döviz Listesi", "SELECT DOVKOD,DOVADI FROM DOVIZ WHERE DOVKOD + ' ' + ISNULL(DOVADI,'') LIKE '%' + @ARA + '%' ORDER BY DOVKOD")
        End Sub

        Protected Overrides Sub Secildi(r As DataRow)
            Result = New List(Of Satir) From {New Satir With {.DovKod = r("DOVKOD").ToString}}
        End Sub
    End Class

    Public Class FrmListStkBirim
        Inherits FrmListBase
        Public Result As New List(Of Satir)

        Public Class Satir
            Public BrmKod As String
        End Class

        Public Sub New()
            MyBase.New("Birim Listesi", "SELECT STKBIRIMKOD FROM STKBIRIM WHERE STKBIRIMKOD LIKE '%' + @ARA + '%' ORDER BY STKBIRIMKOD")
        End Sub

        Protected Overrides Sub Secildi(r As DataRow)
            Result = New List(Of Satir) From {New Satir With {.BrmKod = r("STKBIRIMKOD").ToString}}
        End Sub
    End Class

    ''' <summary>The special codes of one slot of a module.</summary>
    Public Class FrmListOzkod
        Inherits FrmListBase
        Public Result As New List(Of Satir)

        Public Class Satir
            Public OzKod As String
        End Class

        Public Sub New(sira As Integer, modul As Moduller)
            MyBase.New("Özel Kod Listesi", "SELECT OZKOD,OZKODACIKLAMA FROM OZKOD WHERE OZKODMODUL=@MODUL AND OZKODSIRA=@SIRA AND OZKOD + ' ' + ISNULL(OZKODACIKLAMA,'') LIKE '%' + @ARA + '%' ORDER BY OZKOD",
                       "@MODUL", CInt(modul), "@SIRA", sira)
        End Sub

        Protected Overrides Sub Secildi(r As DataRow)
            Result = New List(Of Satir) From {New Satir With {.OzKod = r("OZKOD").ToString}}
        End Sub
    End Class

    ''' <summary>Countries, the provinces of a country, or the districts of a province.</summary>
    Public Class FrmListBolgeAdres
        Inherits FrmListBase
        Public Result As New List(Of Satir)

        Public Enum Bolge
            Ulke
            il
            ilce
        End Enum

        Public Class Satir
            Public BolgeUlke As String = ""
            Public BolgeIl As String = ""
            Public BolgeIlce As String = ""
        End Class

        Public Sub New(ust As String, tur As Bolge)
            MyBase.New("Bölge Listesi", Sorgu(tur), "@UST", ust)
        End Sub

        Private Shared Function Sorgu(tur As Bolge) As String
            Select Case tur
                Case Bolge.Ulke
                    Return "SELECT BOLGEULKE FROM BOLGE WHERE BOLGEULKE LIKE '%' + @ARA + '%' GROUP BY BOLGEULKE ORDER BY BOLGEULKE"
                Case Bolge.il
                    Return "SELECT BOLGEULKE,BOLGEIL FROM BOLGE WHERE BOLGEULKE=@UST AND BOLGEIL LIKE '%' + @ARA + '%' GROUP BY BOLGEULKE,BOLGEIL ORDER BY BOLGEIL"
                Case Else
                    Return "SELECT BOLGEULKE,BOLGEIL,BOLGEILCE FROM BOLGE WHERE BOLGEIL=@UST AND BOLGEILCE LIKE '%' + @ARA + '%' ORDER BY BOLGEILCE"
            End Select
        End Function

        Protected Overrides Sub Secildi(r As DataRow)
            Dim s As New Satir With {.BolgeUlke = r("BOLGEULKE").ToString}
            If r.Table.Columns.Contains("BOLGEIL") Then s.BolgeIl = r("BOLGEIL").ToString
            If r.Table.Columns.Contains("BOLGEILCE") Then s.BolgeIlce = r("BOLGEILCE").ToString
            Result = New List(Of Satir) From {s}
        End Sub
    End Class

End Namespace

Namespace ObredexStokForms

    Public Class FrmListStk
        Inherits ObredexForms.FrmListBase
        Public Result As New List(Of Satir)

        Public Class Satir
            Public StkKod As String
            Public StkCinsi1 As String
        End Class

        Public Sub New(coklu As Boolean)
            MyBase.New("Stok Listesi", "SELECT STKKOD,STKCINSI,STKBIRIM FROM STKKART WHERE STKKOD + ' ' + ISNULL(STKCINSI,'') LIKE '%' + @ARA + '%' ORDER BY STKKOD")
        End Sub

        Protected Overrides Sub Secildi(r As DataRow)
            Result = New List(Of Satir) From {New Satir With {.StkKod = r("STKKOD").ToString, .StkCinsi1 = r("STKCINSI").ToString}}
        End Sub
    End Class

End Namespace

Namespace ObredexCariForms

    Public Class FrmListCarKart
        Inherits ObredexForms.FrmListBase
        Public Result As New List(Of Satir)

        Public Class Satir
            Public CarKod As String
            Public Unvan1 As String
        End Class

        Public Sub New(coklu As Boolean)
            MyBase.New("Cari Listesi", "SELECT CARKOD,CARUNVAN FROM CARKART WHERE CARKOD + ' ' + ISNULL(CARUNVAN,'') LIKE '%' + @ARA + '%' ORDER BY CARKOD")
        End Sub

        Protected Overrides Sub Secildi(r As DataRow)
            Result = New List(Of Satir) From {New Satir With {.CarKod = r("CARKOD").ToString, .Unvan1 = r("CARUNVAN").ToString}}
        End Sub
    End Class

End Namespace

Namespace ObredexOrderForms

    ''' <summary>The order slip types of a kind of order.</summary>
    Public Class FrmSipFisTipList
        Inherits ObredexForms.FrmListBase
        Public Result As New List(Of Satir)

        Public Class Satir
            Public FisTipNo As Integer
        End Class

        Public Sub New(cins As Integer, tur As Integer)
            MyBase.New("Sipariş Fiş Tipleri", "SELECT FISTIPNO,FISTIPADI FROM SIPFISTIP WHERE FISTIPCINS=@CINS AND ISNULL(FISTIPADI,'') LIKE '%' + @ARA + '%' ORDER BY FISTIPNO", "@CINS", cins)
        End Sub

        Protected Overrides Sub Secildi(r As DataRow)
            Result = New List(Of Satir) From {New Satir With {.FisTipNo = CInt(r("FISTIPNO"))}}
        End Sub
    End Class

End Namespace
