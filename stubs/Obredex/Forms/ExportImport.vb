' Stand-in for the ERP maker's shared libraries (ObredexForms.FrmExport and FrmImports): a grid's
' visible rows written to a CSV file, and code and quantity rows read from one into a grid.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Microsoft.VisualBasic.FileIO
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums

Namespace ObredexForms

    ''' <summary>A small dialog naming a CSV file: txtDosya holds the path, btnTamam does the work.</summary>
    Public MustInherit Class FrmDosya
        Inherits XtraForm

        Public ReadOnly txtDosya As New ButtonEdit With {.Dock = DockStyle.Top}
        Public ReadOnly btnTamam As New SimpleButton With {.Dock = DockStyle.Bottom}
        Protected ReadOnly Msg As New Messages

        Protected Sub New(baslik As String, dugme As String, dialog As FileDialog)
            Text = baslik
            btnTamam.Text = dugme
            StartPosition = FormStartPosition.CenterParent
            Size = New Size(520, 110)
            dialog.Filter = "CSV (*.csv)|*.csv|*.*|*.*"
            Controls.AddRange(New Control() {btnTamam, txtDosya})
            AddHandler txtDosya.ButtonClick, Sub()
                                                 dialog.FileName = txtDosya.Text
                                                 If dialog.ShowDialog(Me) = DialogResult.OK Then txtDosya.Text = dialog.FileName
                                             End Sub
            AddHandler btnTamam.Click, Sub()
                                           Try
                                               Yap(txtDosya.Text.Trim)
                                               DialogResult = DialogResult.OK
                                               Close()
                                           Catch ex As Exception
                                               Msg.Hata(ex)
                                           End Try
                                       End Sub
        End Sub

        Protected MustOverride Sub Yap(dosya As String)
    End Class

    ''' <summary>Writes the view's visible columns and rows to a CSV file (";" separated).</summary>
    Public Class FrmExport
        Inherits FrmDosya

        Private ReadOnly View As GridView

        Public Sub New(view As Object, baslik As String)
            MyBase.New(baslik & " - Dışa Aktar", "Kaydet", New SaveFileDialog)
            Me.View = view
            txtDosya.Text = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), baslik & ".csv")
        End Sub

        Protected Overrides Sub Yap(dosya As String)
            Dim kolonlar = View.Columns.Cast(Of GridColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
            Dim satirlar As New List(Of String) From {String.Join(";", kolonlar.Select(Function(c) Alan(c.Caption)))}
            For h = 0 To View.DataRowCount - 1
                Dim satir = h
                satirlar.Add(String.Join(";", kolonlar.Select(Function(c) Alan(If(View.GetRowCellValue(satir, c.FieldName), "").ToString))))
            Next
            System.IO.File.WriteAllLines(dosya, satirlar, System.Text.Encoding.UTF8)
        End Sub

        Private Shared Function Alan(s As String) As String
            If s.IndexOfAny({";"c, """"c, ControlChars.Cr, ControlChars.Lf}) < 0 Then Return s
            Return """" & s.Replace("""", """""") & """"
        End Function
    End Class

    ''' <summary>Reads "code;quantity" lines (a missing quantity is 0) into new rows of the view.</summary>
    Public Class FrmImports
        Inherits FrmDosya

        Private ReadOnly View As GridView
        Private ReadOnly KodAlani As String
        Private ReadOnly MiktarAlani As String

        Public Sub New(view As GridView, modul As Moduller)
            MyBase.New("Dışarıdan Al", "Al", New OpenFileDialog)
            Me.View = view
            Select Case modul
                Case Moduller.Servis_Aktivite
                    KodAlani = "SERHARPARKOD"
                    MiktarAlani = "SERHARPARMIKTAR"
                Case Else
                    Throw New NotSupportedException(modul.ToString)
            End Select
        End Sub

        Protected Overrides Sub Yap(dosya As String)
            Dim kayitlar As New List(Of String())
            Using p As New TextFieldParser(dosya) With {.TextFieldType = FieldType.Delimited}
                p.SetDelimiters(";", vbTab)
                While Not p.EndOfData
                    Dim f = p.ReadFields()
                    If f IsNot Nothing AndAlso f(0).Trim <> "" Then kayitlar.Add(f)
                End While
            End Using
            Dim ilk = View.DataRowCount
            For i = 1 To kayitlar.Count
                View.AddNewRow()
            Next
            For i = 0 To kayitlar.Count - 1
                ' The code is set on the focused row first, so the grid's own handler fills the line.
                View.FocusedRowHandle = ilk + i
                View.SetFocusedRowCellValue(KodAlani, kayitlar(i)(0).Trim)
                View.SetFocusedRowCellValue(MiktarAlani, If(kayitlar(i).Length > 1 AndAlso kayitlar(i)(1).Trim <> "", CDec(kayitlar(i)(1).Trim), 0D))
            Next
        End Sub
    End Class

End Namespace
