' Stand-in for the ERP maker's shared libraries (ObredexCommon.Obredex.Data and .Kisit): the
' captions of a module's special-code fields, the code-kind lookup, the activity record and the
' user's restrictions, read from the program's database.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports ObredexCommon.Obredex.Enums

Namespace ObredexCommon.Obredex.Data.Eta

    ''' <summary>The captions of a module's special-code fields (table TBASLIK).</summary>
    Public Class Titles
        Private ReadOnly Komut As SqlCommand
        Private ReadOnly Modul As Moduller

        Public Enum Type
            Command
            SELECT_KULLANICI
            get_MiktarTitle
        End Enum

        Public Class IResult
            Public Saha1 As String = ""
            Public Saha2 As String = ""
            Public Saha3 As String = ""
            Public Saha4 As String = ""
            Public Saha5 As String = ""
        End Class

        Public Sub New(komut As SqlCommand, modul As Moduller)
            Me.Komut = komut
            Me.Modul = modul
        End Sub

        Public Function Islem(tip As Type) As IResult
            Dim r As New IResult
            Dim dt = Islemler.OkuIle(Komut.Connection.ConnectionString,
                "SELECT BASSAHA1,BASSAHA2,BASSAHA3,BASSAHA4,BASSAHA5 FROM TBASLIK WHERE BASMODUL=@MODUL", "@MODUL", CInt(Modul))
            If dt.Rows.Count > 0 Then
                Dim s = dt.Rows(0)
                r.Saha1 = s(0).ToString : r.Saha2 = s(1).ToString : r.Saha3 = s(2).ToString
                r.Saha4 = s(3).ToString : r.Saha5 = s(4).ToString
            End If
            Return r
        End Function
    End Class

    Namespace Repository
        ''' <summary>A grid lookup of the code kinds (KodTipi).</summary>
        Public Class KodTipGrid
            Inherits RepositoryItemLookUpEdit

            Public Sub New()
                DataSource = New Obredex.Convert().EnumToDatatable(GetType(Enums.Eta.KodTipi))
                ValueMember = "ID"
                DisplayMember = "NAME"
                NullText = ""
                Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo))
            End Sub
        End Class
    End Namespace

End Namespace

Namespace ObredexCommon.Obredex.Data.TTech

    Namespace MdlAktivite
        ''' <summary>An activity of the ERP's activity log.</summary>
        Public Class Aktivite
            Public TEKAKTREFNO As Integer
            Public TEKAKTSIRANO As Integer
            Public TEKAKTKOD As String = ""
            Public TEKAKTMODUL As Integer
            Public TEKAKTDURUMU As String = ""
            Public TEKAKTTAR As Date
            Public TEKAKTEKLEMETAR As Date
            Public TEKAKTGUNCELLEMETAR As Date
            Public TEKAKTEKLEYEN As String = ""
            Public TEKAKTGUNCELLEYEN As String = ""
            Public TEKAKTHATIRLAT As Boolean
        End Class
    End Namespace

    Namespace Manage
        ''' <summary>Works on the activities of a company's database through the caller's command.</summary>
        Public Class ManageAktivite
            Private ReadOnly Komut As SqlCommand
            Private ReadOnly Sirket As String

            Public Sub New(komut As SqlCommand, sirket As String)
                Me.Komut = komut
                Me.Sirket = sirket
            End Sub
        End Class
    End Namespace

End Namespace

Namespace ObredexCommon.Obredex.Kisit

    ''' <summary>The restrictions of a user's restriction code (table KULKISIT in the master database).</summary>
    Public Class Controls
        Private ReadOnly KisitKod As String
        Private ReadOnly Komut As SqlCommand

        Public Sub New(kisitKod As String, komut As SqlCommand)
            Me.KisitKod = If(kisitKod, "")
            Me.Komut = komut
        End Sub

        ''' <summary>The user's conditions on a module as SQL text beginning with AND, or "".</summary>
        Public Function ModulKontrol(modul As Moduller, sira As Integer) As String
            If KisitKod = "" Then Return ""
            Dim dt = Islemler.OkuIle(Komut.Connection.ConnectionString,
                "SELECT KISITSART FROM " & Islemler.MasterName & "..KULKISIT WHERE KISITKOD=@KOD AND KISITMODUL=@MODUL AND KISITSIRA=@SIRA",
                "@KOD", KisitKod, "@MODUL", CInt(modul), "@SIRA", sira)
            Dim sonuc = ""
            For Each r As DataRow In dt.Rows
                If r(0).ToString.Trim <> "" Then sonuc &= " AND (" & r(0).ToString.Trim & ")"
            Next
            Return sonuc
        End Function
    End Class

End Namespace
