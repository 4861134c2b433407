' Stand-in for the ERP maker's shared libraries (ObredexCommon.Islemler): the session values
' the shell hands its modules, read here from the program's App.config and its database.
Imports System.Configuration
Imports System.Data.SqlClient

Namespace ObredexCommon

    Public NotInheritable Class Islemler

        ''' <summary>The shared command; its connection string is the one every form copies.</summary>
        Public Shared ReadOnly Command As New SqlCommand With {
            .Connection = New SqlConnection(If(ConfigurationManager.ConnectionStrings("Server")?.ConnectionString, ""))}

        Public Shared ReadOnly Property Connection As SqlConnection
            Get
                Return Command.Connection
            End Get
        End Property

        ''' <summary>The ERP's licensed modules. Nothing here turns a module on.</summary>
        Public Shared ReadOnly Config As ModulLisans() = {New ModulLisans()}

        Public Shared ReadOnly HaneBoy As New HaneBoyAyar()

        Public Shared ReadOnly Property ApplicationName As String
            Get
                Return Ayar("ApplicationName")
            End Get
        End Property

        Public Shared ReadOnly Property SirketName As String
            Get
                Return Ayar("SirketName")
            End Get
        End Property

        Public Shared ReadOnly Property MasterName As String
            Get
                Return Ayar("MasterName")
            End Get
        End Property

        Public Shared ReadOnly Property KulKod As String
            Get
                Return Ayar("KulKod")
            End Get
        End Property

        Public Shared ReadOnly Property LayoutPath As String
            Get
                Return Tam(Ayar("LayoutPath"))
            End Get
        End Property

        ''' <summary>The users of MasterName..TKULDETAY (KULKOD, KULADI).</summary>
        Public Shared ReadOnly Property DtKullanicilar As DataTable
            Get
                Return Oku("SELECT KULKOD,KULADI FROM " & MasterName & "..TKULDETAY ORDER BY KULADI")
            End Get
        End Property

        ''' <summary>The signed-in user's row of TKULDETAY.</summary>
        Public Shared ReadOnly Property KulInfo As Kullanici
            Get
                Dim dt = Oku("SELECT KULKOD,KULADI,KULKISITKOD FROM " & MasterName & "..TKULDETAY WHERE KULKOD=@KULKOD", "@KULKOD", KulKod)
                Dim k As New Kullanici With {.KULKOD = KulKod}
                If dt.Rows.Count > 0 Then
                    k.KULADI = dt.Rows(0)("KULADI").ToString.Trim
                    k.KULKISITKOD = dt.Rows(0)("KULKISITKOD").ToString.Trim
                End If
                Return k
            End Get
        End Property

        Public NotInheritable Class Path
            ''' <summary>The service document folder, ending with a separator; a relative one lies in the program's start folder, as the module's own document window builds it.</summary>
            Public Shared ReadOnly Property ServisDocumentPath As String
                Get
                    Dim p = System.IO.Path.Combine(Application.StartupPath, Ayar("ServisDocumentPath"))
                    Return If(p.EndsWith("\") OrElse p.EndsWith("/"), p, p & "\")
                End Get
            End Property
        End Class

        Friend Shared Function Ayar(key As String) As String
            Return If(ConfigurationManager.AppSettings(key), "")
        End Function

        ''' <summary>A relative setting is taken from the program's folder.</summary>
        Friend Shared Function Tam(yol As String) As String
            If yol = "" OrElse System.IO.Path.IsPathRooted(yol) Then Return yol
            Return System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, yol)
        End Function

        ''' <summary>Runs a query on a new connection over the shared command's current connection string.</summary>
        Friend Shared Function Oku(sql As String, ParamArray prm As Object()) As DataTable
            Return OkuIle(Command.Connection.ConnectionString, sql, prm)
        End Function

        Friend Shared Function OkuIle(baglanti As String, sql As String, ParamArray prm As Object()) As DataTable
            Dim dt As New DataTable
            Using con As New SqlConnection(baglanti), cmd As New SqlCommand(sql, con)
                For i = 0 To prm.Length - 2 Step 2
                    cmd.Parameters.AddWithValue(CStr(prm(i)), If(prm(i + 1), DBNull.Value))
                Next
                con.Open()
                Using da As New SqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
            Return dt
        End Function
    End Class

    Public Class Kullanici
        Public KULKOD As String = ""
        Public KULADI As String = ""
        Public KULKISITKOD As String = ""
    End Class

    ''' <summary>Licence flags of the ERP's modules: False unless a test's own call sets one.</summary>
    Public Class ModulLisans
        Public MdlSatisSonrasiDestekTeklif As Boolean
        Public MdlSiparis As Boolean
        Public MdlDepo As Boolean
    End Class

    ''' <summary>Decimal places the ERP uses for each kind of number.</summary>
    Public Class HaneBoyAyar
        Public Miktar As Integer = 2
    End Class

End Namespace
