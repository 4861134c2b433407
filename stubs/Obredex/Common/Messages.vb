' Stand-in for the ERP maker's shared libraries (ObredexCommon.Obredex.Editors.Messages): the
' message boxes the forms show. A test sets Answer to answer them without a box and reads Said.

Namespace ObredexCommon.Obredex.Editors

    Public Class Messages

        ''' <summary>When set, no box is shown and Sor returns Answer(text).</summary>
        Public Shared Answer As Func(Of String, DialogResult)
        ''' <summary>Every text said, in order.</summary>
        Public Shared ReadOnly Said As New List(Of String)

        Public ReadOnly Saved As String = "Kayıt Edildi ..."
        Public ReadOnly Deleted As String = "Kayıt Silindi ..."
        Public ReadOnly AskSave As String = "Kayıt Edilsin mi ?"
        Public ReadOnly AskDelete As String = "Kayıt Silinsin mi ?"
        Public ReadOnly AskNew As String = "Kaydedilmemiş Değişiklikler Var, Yeni Kayıt Açılsın mı ?"
        Public ReadOnly AskAdd As String = "Kaydedilmemiş Değişiklikler Var, Devam Edilsin mi ?"
        Public ReadOnly AskCloseSave As String = "Kaydedilmemiş Değişiklikler Var, Çıkılsın mı ?"

        Private ReadOnly Baslik As String

        Public Sub New()
            Me.New(ObredexCommon.Islemler.ApplicationName)
        End Sub

        Public Sub New(applicationName As String)
            Baslik = applicationName
        End Sub

        Public Sub Hata(ex As Exception)
            Hata(ex.Message)
        End Sub

        Public Sub Hata(text As String)
            Goster(text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        Public Sub Mesaj(text As String, uyari As Boolean)
            Goster(text, MessageBoxButtons.OK, If(uyari, MessageBoxIcon.Warning, MessageBoxIcon.Information))
        End Sub

        Public Function Sor(text As String, uyari As Boolean) As DialogResult
            Return Goster(text, MessageBoxButtons.OKCancel, If(uyari, MessageBoxIcon.Warning, MessageBoxIcon.Question))
        End Function

        Private Function Goster(text As String, dugme As MessageBoxButtons, simge As MessageBoxIcon) As DialogResult
            SyncLock Said
                Said.Add(text)
            End SyncLock
            Dim cevap = Answer
            If cevap IsNot Nothing Then Return If(dugme = MessageBoxButtons.OK, DialogResult.OK, cevap(text))
            Return MessageBox.Show(text, Baslik, dugme, simge)
        End Function
    End Class

End Namespace
