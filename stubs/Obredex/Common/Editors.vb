' Stand-in for the ERP maker's shared libraries (ObredexCommon.Obredex.Editors): the layout
' store of grids and splitters, and the number format of quantity columns.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Namespace ObredexCommon.Obredex.Editors

    ''' <summary>Keeps each grid's columns and each splitter's position per user and form, as
    ''' files under the layout folder: restored when registered, saved when the form closes.</summary>
    Public Class SaveRestore
        Private ReadOnly Klasor As String

        Public Sub New(layoutPath As String, kullanici As String)
            Klasor = System.IO.Path.Combine(layoutPath, kullanici)
        End Sub

        Public Sub EventObject(nesne As Object, formName As String)
            Dim ctl As Control
            If TypeOf nesne Is GridView Then
                ctl = DirectCast(nesne, GridView).GridControl
            Else
                ctl = DirectCast(nesne, Control)
            End If
            Dim dosya = System.IO.Path.Combine(Klasor, formName & "." & nesne.Name & ".layout")
            If System.IO.File.Exists(dosya) Then Yukle(nesne, System.IO.File.ReadAllLines(dosya))
            Dim kaydet As Action = Sub()
                                       System.IO.Directory.CreateDirectory(Klasor)
                                       System.IO.File.WriteAllLines(dosya, Yaz(nesne))
                                   End Sub
            Dim frm = ctl.FindForm()
            If frm IsNot Nothing Then
                AddHandler frm.FormClosed, Sub() kaydet()
            Else
                AddHandler ctl.HandleDestroyed, Sub() kaydet()
            End If
        End Sub

        Private Shared Function Yaz(nesne As Object) As List(Of String)
            Dim satirlar As New List(Of String)
            If TypeOf nesne Is GridView Then
                For Each c As GridColumn In DirectCast(nesne, GridView).Columns
                    satirlar.Add(String.Join(vbTab, c.Name, c.VisibleIndex, c.Width, c.Visible))
                Next
            Else
                satirlar.Add(CStr(nesne.SplitterPosition))
            End If
            Return satirlar
        End Function

        Private Shared Sub Yukle(nesne As Object, satirlar As String())
            If TypeOf nesne Is GridView Then
                Dim view = DirectCast(nesne, GridView)
                Dim sira As New List(Of KeyValuePair(Of Integer, GridColumn))
                For Each s In satirlar
                    Dim p = s.Split(CChar(vbTab))
                    If p.Length < 4 Then Continue For
                    For Each c As GridColumn In view.Columns
                        If c.Name <> p(0) Then Continue For
                        c.Width = CInt(p(2))
                        c.Visible = CBool(p(3))
                        If c.Visible Then sira.Add(New KeyValuePair(Of Integer, GridColumn)(CInt(p(1)), c))
                    Next
                Next
                For Each k In sira.OrderBy(Function(x) x.Key)
                    k.Value.VisibleIndex = k.Key
                Next
            ElseIf satirlar.Length > 0 Then
                nesne.SplitterPosition = CInt(satirlar(0))
            End If
        End Sub
    End Class

    ''' <summary>Gives a quantity or amount column the ERP's number of decimal places.</summary>
    Public NotInheritable Class HaneBoy
        Public Enum ButtonType
            Stok
        End Enum

        Public Shared Sub Column(kolon As GridColumn, hane As Integer, tip As ButtonType)
            kolon.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            kolon.DisplayFormat.FormatString = "n" & hane
        End Sub
    End Class

End Namespace
