' Stand-in for the ERP maker's shared libraries (ObredexCommon.Obredex.Convert): enums as
' lookup tables, and numbers as the invariant text the SQL strings take.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Reflection

Namespace ObredexCommon.Obredex

    Public Class Convert

        ''' <summary>One row per value in value order (ID, NAME); a value's first name, or its description.</summary>
        Public Function EnumToDatatable(tip As Type) As DataTable
            Dim dt As New DataTable
            dt.Columns.Add("ID", GetType(Integer))
            dt.Columns.Add("NAME", GetType(String))
            Dim goruldu As New HashSet(Of Integer)
            For Each f In tip.GetFields(BindingFlags.Public Or BindingFlags.Static).OrderBy(Function(x) System.Convert.ToInt32(x.GetValue(Nothing)))
                Dim id = System.Convert.ToInt32(f.GetValue(Nothing))
                If goruldu.Add(id) Then dt.Rows.Add(id, Aciklama(f))
            Next
            Return dt
        End Function

        Public Function EnumToDescriptionStr(deger As [Enum]) As String
            Return Aciklama(deger.GetType().GetField([Enum].GetName(deger.GetType(), deger)))
        End Function

        Public Function DecimalToSting(deger As Decimal) As String
            Return deger.ToString(CultureInfo.InvariantCulture)
        End Function

        Private Shared Function Aciklama(f As FieldInfo) As String
            Dim d = f.GetCustomAttribute(Of DescriptionAttribute)()
            Return If(d Is Nothing, f.Name, d.Description)
        End Function
    End Class

End Namespace
