' Stand-in for the ERP maker's shared libraries (ObredexCommon.Obredex.Views): grid settings
' and row moves, and the exchange rates (read from a local rates file, as the central bank's
' feed can't be had here).
Imports System.Globalization
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTreeList

Namespace ObredexCommon.Obredex.Views

    Public Class Grid
        Private ReadOnly View As Object

        Public Sub New(view As Object, Optional barManager As Object = Nothing)
            Me.View = view
        End Sub

        ''' <summary>Widens the row indicator and numbers the data rows from 1.</summary>
        Public Sub Indicator(Optional genislik As Integer = 40)
            Dim gv = TryCast(View, GridView)
            If gv Is Nothing Then Exit Sub
            gv.OptionsView.ShowIndicator = True
            gv.IndicatorWidth = genislik
            RemoveHandler gv.CustomDrawRowIndicator, AddressOf Numarala
            AddHandler gv.CustomDrawRowIndicator, AddressOf Numarala
        End Sub

        Private Shared Sub Numarala(sender As Object, e As RowIndicatorCustomDrawEventArgs)
            If e.Info.IsRowIndicator AndAlso e.RowHandle >= 0 Then e.Info.DisplayText = (e.RowHandle + 1).ToString
        End Sub

        ''' <summary>A view the user types into.</summary>
        Public Sub EditSettings()
            If TypeOf View Is GridView Then
                Dim gv = DirectCast(View, GridView)
                gv.OptionsBehavior.Editable = True
                gv.OptionsView.ShowGroupPanel = False
            ElseIf TypeOf View Is TreeList Then
                DirectCast(View, TreeList).OptionsBehavior.Editable = True
            End If
        End Sub

        ''' <summary>A read-only list with numbered rows and, when asked, the filter row.</summary>
        Public Sub ListeAyar(genislik As Integer, filtre As Boolean)
            Indicator(genislik)
            Dim gv = DirectCast(View, GridView)
            gv.OptionsBehavior.Editable = False
            gv.OptionsView.ShowAutoFilterRow = filtre
        End Sub

        ''' <summary>An editable list with numbered rows.</summary>
        Public Sub VeriListeAyar(genislik As Integer)
            Indicator(genislik)
            EditSettings()
        End Sub

        Public Sub UpRow()
            Dim gv = DirectCast(View, GridView)
            Dim f = gv.FocusedRowHandle
            If f < 1 OrElse f >= gv.DataRowCount Then Exit Sub
            Degistir(gv.GetDataRow(f), gv.GetDataRow(f - 1))
            gv.FocusedRowHandle = f - 1
        End Sub

        Public Sub DownRow()
            Dim gv = DirectCast(View, GridView)
            Dim f = gv.FocusedRowHandle
            If f < 0 OrElse f >= gv.DataRowCount - 1 Then Exit Sub
            Degistir(gv.GetDataRow(f), gv.GetDataRow(f + 1))
            gv.FocusedRowHandle = f + 1
        End Sub

        Private Shared Sub Degistir(a As DataRow, b As DataRow)
            Dim x = a.ItemArray
            a.ItemArray = b.ItemArray
            b.ItemArray = x
        End Sub

        ''' <summary>Adds a copy of the focused row at the end and focuses it.</summary>
        Public Shared Sub CopyRow(view As GridView)
            Dim f = view.FocusedRowHandle
            If f < 0 OrElse f >= view.DataRowCount Then Exit Sub
            Dim kaynak = view.GetDataRow(f)
            Dim yeni = kaynak.Table.NewRow()
            yeni.ItemArray = kaynak.ItemArray
            kaynak.Table.Rows.Add(yeni)
            view.FocusedRowHandle = view.DataRowCount - 1
        End Sub

        ''' <summary>Inserts a blank row at the focused one, moving it and the rows below down.</summary>
        Public Shared Sub ArayaSatir(view As GridView)
            Dim dt = Tablo(view)
            dt.Rows.Add(dt.NewRow())
            Dim son = view.DataRowCount - 1
            Dim f = view.FocusedRowHandle
            If f < 0 OrElse f > son Then f = son
            For h = son To f + 1 Step -1
                view.GetDataRow(h).ItemArray = view.GetDataRow(h - 1).ItemArray
            Next
            If f < son Then view.GetDataRow(f).ItemArray = dt.NewRow().ItemArray
            view.FocusedRowHandle = f
        End Sub

        Private Shared Function Tablo(view As GridView) As DataTable
            If view.DataRowCount > 0 Then Return view.GetDataRow(0).Table
            Dim ds = view.GridControl.DataSource
            If TypeOf ds Is DataView Then Return DirectCast(ds, DataView).Table
            Return DirectCast(ds, DataTable)
        End Function
    End Class

    ''' <summary>Selling rates, from the file the DovizKurlari setting names (lines like EURO=35.12).</summary>
    Public Class DovizKurlari
        Public ReadOnly Property Detay As Kurlar
            Get
                Dim k As New Kurlar
                Dim dosya = ObredexCommon.Islemler.Tam(ObredexCommon.Islemler.Ayar("DovizKurlari"))
                If dosya = "" OrElse Not System.IO.File.Exists(dosya) Then Return k
                For Each satir In System.IO.File.ReadAllLines(dosya)
                    Dim p = satir.Split("="c)
                    If p.Length <> 2 Then Continue For
                    Dim deger As Decimal
                    If Not Decimal.TryParse(p(1).Trim, NumberStyles.Number, CultureInfo.InvariantCulture, deger) Then Continue For
                    Select Case p(0).Trim.ToUpperInvariant
                        Case "EURO" : k.EuroSatis = deger
                        Case "USD" : k.UsdSatis = deger
                    End Select
                Next
                Return k
            End Get
        End Property

        Public Class Kurlar
            Public EuroSatis As Decimal
            Public UsdSatis As Decimal
        End Class
    End Class

End Namespace
