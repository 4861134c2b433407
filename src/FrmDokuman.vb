' Shows the documents kept in a folder under the application's startup path, built from SirketName
' and the trimmed SerId given to the constructor. On load the folder is handed to
' UserDocument1.Getir, and the toolbar button asks for confirmation, creates the folder if absent,
' calls Getir again and reports success. Errors from either path are shown through Msg.Hata.
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex
Imports ObredexCommon.Islemler.Command
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Extensions
Imports ObredexCommon.Islemler
Imports ObredexForms.FormPermission

Public Class FrmDokuman
    Private SerId As String = ""
    Private Baglan As New SqlConnection(Connection.ConnectionString)
    Public komut As New SqlCommand
    Public Msg As New Editors.Messages(ApplicationName)

    Public Sub New(_SerId As String)
        InitializeComponent()
        ' SerId must be set before Load runs, because both paths build the folder from it.
        SerId = _SerId
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            Dim ss As DialogResult = Msg.Sor(Msg.AskSave, False)
            ' Any answer other than OK leaves without touching the folder.
            If ss = Windows.Forms.DialogResult.OK Then

            Else
                Exit Sub
            End If

            Dim Directory As String = Application.StartupPath & "\Document\Services\" & SirketName & "\" + SerId.ToString.Trim

            If My.Computer.FileSystem.DirectoryExists(Directory) = True Then

            Else
                ' Load never creates the folder, so Getir first gets an existing one after a
                ' confirmed save.
                My.Computer.FileSystem.CreateDirectory(Directory)
            End If
            UserDocument1.Getir(Directory)
            Msg.Mesaj(Msg.Saved, False)
        Catch ex As Exception
            Msg.Hata(ex)
            Exit Try
        End Try
    End Sub

    Function Kontrol() As Boolean
        Try

        Catch ex As Exception
        End Try
    End Function

    Private Sub FrmDokuman_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Try
                ' An exception here is shown by the inner Catch, so the outer Catch only sees
                ' errors raised by Msg.Hata itself.
                Dim Directory As String = Application.StartupPath & "\Document\Services\" & SirketName & "\" + SerId.ToString.Trim
                UserDocument1.Getir(Directory)
            Catch ex As Exception
                Msg.Hata(ex)
                Exit Try
            End Try
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
