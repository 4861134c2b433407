' Stand-in for the ERP maker's shared libraries: the windows of the ERP's other modules that
' this module's buttons open (stock and customer cards, warehouse request, activity, order,
' quote, print designs). Each opens with what it is handed and shows it from the database.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums

Namespace ObredexForms

    ''' <summary>A window with a line of text over one grid per table.</summary>
    Public Class FrmGoster
        Inherits XtraForm

        Public ReadOnly lblBilgi As New LabelControl With {.Dock = DockStyle.Top, .AutoSize = False, .Height = 40}
        Private ReadOnly Tablo As New TableLayoutPanel With {.Dock = DockStyle.Fill}

        Public Sub New()
            Size = New Size(800, 500)
            Controls.AddRange(New Control() {Tablo, lblBilgi})
        End Sub

        Protected Sub Goster(bilgi As String, ParamArray tablolar As DataTable())
            lblBilgi.Text = bilgi
            Tablo.Controls.Clear()
            Tablo.RowStyles.Clear()
            Tablo.RowCount = tablolar.Length
            For i = 0 To tablolar.Length - 1
                Tablo.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0F / tablolar.Length))
                Dim view As New GridView
                Dim grid = Izgara.Yap(view)
                Tablo.Controls.Add(grid, 0, i)
                Izgara.Goster(view, tablolar(i))
            Next
        End Sub

        ''' <summary>The given TSERVISHARPAR lines.</summary>
        Protected Shared Function Satirlar(idler As List(Of Integer)) As DataTable
            Dim prm As New List(Of Object)
            Dim adlar As New List(Of String)
            For Each id In If(idler, New List(Of Integer))
                adlar.Add("@ID" & adlar.Count)
                prm.AddRange({adlar.Last, id})
            Next
            If adlar.Count = 0 Then Return Islemler.Oku("SELECT * FROM TSERVISHARPAR WHERE 1=0")
            Return Islemler.Oku("SELECT * FROM TSERVISHARPAR WHERE SERHARPARID IN (" & String.Join(",", adlar) & ") ORDER BY SERHARPARID", prm.ToArray())
        End Function

        Protected Shared Function Cari(carKod As String) As String
            Dim dt = Islemler.Oku("SELECT CARKOD,CARUNVAN FROM CARKART WHERE CARKOD=@CARKOD", "@CARKOD", carKod)
            Return If(dt.Rows.Count = 0, carKod, carKod & " " & dt.Rows(0)("CARUNVAN").ToString.Trim)
        End Function
    End Class

    ''' <summary>The print designs of a module and the record they would print (no designer here).</summary>
    Public Class FrmListDizaynTip
        Inherits FrmGoster

        Public Sub New(modul As Design.Moduller, kayitNo As String, p1 As String, p2 As String)
            Text = "Dizayn Listesi"
            Dim kayit = If(modul = Design.Moduller.Servis,
                Islemler.Oku("SELECT * FROM TSERVIS WHERE SERID=@ID", "@ID", CInt(Val(kayitNo))),
                Islemler.Oku("SELECT * FROM TSERVISAKT WHERE SERAKTID=@ID", "@ID", CInt(Val(kayitNo))))
            Goster(modul.ToString & " : " & kayitNo,
                   Islemler.Oku("SELECT DIZID,DIZADI FROM DIZAYN WHERE DIZMODUL=@MODUL ORDER BY DIZADI", "@MODUL", CInt(modul)), kayit)
        End Sub
    End Class

End Namespace

Namespace ObredexStokForms

    Public Class FrmStkKart
        Inherits ObredexForms.FrmGoster

        Public Sub New()
            Text = "Stok Kartı"
        End Sub

        Public Sub Eski_stok(kod As String)
            Goster(kod, Islemler.Oku("SELECT * FROM STKKART WHERE STKKOD=@KOD", "@KOD", kod))
        End Sub
    End Class

    ''' <summary>A stock card's prices.</summary>
    Public Class FrmDetayStk
        Inherits ObredexForms.FrmGoster

        Public Sub New(kod As String)
            Text = "Stok Detay"
            Goster(kod, Islemler.Oku("SELECT * FROM STKKART WHERE STKKOD=@KOD", "@KOD", kod),
                   Islemler.Oku("SELECT * FROM STKFIYAT WHERE STKFIYSTKKOD=@KOD", "@KOD", kod))
        End Sub
    End Class

    ''' <summary>A warehouse request for a document's part lines.</summary>
    Public Class FrmDepoTalep
        Inherits ObredexForms.FrmGoster

        Public ReadOnly txtEvrNo As New ButtonEdit With {.Dock = DockStyle.Top}

        Public Sub New()
            Text = "Depo Talep"
            txtEvrNo.Properties.Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton())
            Controls.Add(txtEvrNo)
        End Sub

        Public Sub Yeni(modul As Moduller, evrNo As String, carKod As String, Optional satirIdleri As List(Of Integer) = Nothing, Optional ek As Object = Nothing)
            txtEvrNo.Text = evrNo
            Goster(modul.ToString & " : " & Cari(carKod), Satirlar(satirIdleri))
        End Sub
    End Class

End Namespace

Namespace ObredexCariForms

    Public Class FrmCariKart
        Inherits ObredexForms.FrmGoster

        Public Sub New(modul As Moduller, id As Integer)
            Text = "Cari Kart"
        End Sub

        Public Sub Eski_carkart(kod As String)
            Goster(kod, Islemler.Oku("SELECT * FROM CARKART WHERE CARKOD=@KOD", "@KOD", kod))
        End Sub
    End Class

End Namespace

Namespace ObredexCrmForms

    ''' <summary>A new activity for a record of a module.</summary>
    Public Class FrmAktivite
        Inherits ObredexForms.FrmGoster

        Private ReadOnly Bilgi As String

        Public Sub New(refNo As Integer, kod As String, modul As Moduller)
            Text = "Aktivite"
            Bilgi = modul.ToString & " : " & refNo & " " & kod
        End Sub

        Public Sub Yeni_teklifduz_activite()
            Goster("Yeni Aktivite - " & Bilgi)
        End Sub
    End Class

End Namespace

Namespace ObredexOrderForms

    ''' <summary>A new order of a slip type, for a customer, from a document's part lines.</summary>
    Public Class FrmSiparis
        Inherits ObredexForms.FrmGoster

        Private FisTip As Integer
        Private CariBilgi As String = ""

        Public Sub New()
            Text = "Sipariş"
        End Sub

        Public Sub Yeni(fisTipNo As Integer)
            FisTip = fisTipNo
        End Sub

        Public Sub Carigetir_teklif(carKod As String, durum As String)
            CariBilgi = Cari(carKod) & " (" & durum & ")"
        End Sub

        Public Sub ListToGrid(kaynak As Integer, evrNo As String, carKod As String, satirIdleri As List(Of Integer))
            Goster("Fiş Tipi " & FisTip & " - " & CariBilgi & " - " & evrNo, Satirlar(satirIdleri))
        End Sub
    End Class

End Namespace

Namespace ObredexTeklif

    ''' <summary>A new quote, for a customer, from a document's part lines.</summary>
    Public Class FrmTeklif
        Inherits ObredexForms.FrmGoster

        Private Modul As Moduller
        Private CariBilgi As String = ""

        Public Sub New()
            Text = "Teklif"
        End Sub

        Public Sub Yeni(modul As Moduller)
            Me.Modul = modul
        End Sub

        Public Sub CariGetir(carKod As String, durum As String)
            CariBilgi = Cari(carKod) & " (" & durum & ")"
        End Sub

        Public Sub ListToGrid(kaynak As Integer, evrNo As String, carKod As String, satirIdleri As List(Of Integer))
            Goster(Modul.ToString & " - " & CariBilgi & " - " & evrNo, Satirlar(satirIdleri))
        End Sub
    End Class

End Namespace
