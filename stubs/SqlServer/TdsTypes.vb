' Stand-in for SQL Server: reads the typed values of RPC parameters and writes result columns and rows in TDS 7.4 form.
Imports System.Globalization
Imports System.Numerics
Imports System.Text

''' <summary>Reads a client message: little-endian numbers, UTF-16 texts and typed values.</summary>
Public Class TdsReader
    Public ReadOnly Data As Byte()
    Public Pos As Integer

    Public Sub New(data As Byte())
        Me.Data = data
    End Sub

    Public ReadOnly Property AtEnd As Boolean
        Get
            Return Pos >= Data.Length
        End Get
    End Property

    Public Function U8() As Integer
        Pos += 1
        Return Data(Pos - 1)
    End Function

    Public Function U16() As Integer
        Pos += 2
        Return BitConverter.ToUInt16(Data, Pos - 2)
    End Function

    Public Function I32() As Integer
        Pos += 4
        Return BitConverter.ToInt32(Data, Pos - 4)
    End Function

    Public Function I64() As Long
        Pos += 8
        Return BitConverter.ToInt64(Data, Pos - 8)
    End Function

    Public Function Bytes(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(Data, Pos, b, 0, n)
        Pos += n
        Return b
    End Function

    Public Function Chars(n As Integer) As String
        Return Encoding.Unicode.GetString(Bytes(2 * n))
    End Function

    ''' <summary>Skips the ALL_HEADERS of a batch, RPC or transaction request.</summary>
    Public Sub SkipAllHeaders()
        Pos += BitConverter.ToInt32(Data, Pos)
    End Sub

    ''' <summary>Reads a TYPE_INFO and the value after it. typeName gets the SQL Server type.</summary>
    Public Function TypedValue(ByRef typeName As String) As Object
        Dim t = U8()
        Select Case t
            Case &H30 : typeName = "tinyint" : Return CByte(U8())
            Case &H32 : typeName = "bit" : Return U8() <> 0
            Case &H34 : typeName = "smallint" : Return CShort(BitConverter.ToInt16(Bytes(2), 0))
            Case &H38 : typeName = "int" : Return I32()
            Case &H7F : typeName = "bigint" : Return I64()
            Case &H3B : typeName = "real" : Return CDbl(BitConverter.ToSingle(Bytes(4), 0))
            Case &H3E : typeName = "float" : Return BitConverter.ToDouble(Bytes(8), 0)
            Case &H3C, &H7A, &H3D, &H3A
                Dim n = If(t = &H3C OrElse t = &H3D, 8, 4)
                typeName = If(t = &H3D, "datetime", If(t = &H3A, "smalldatetime", "money"))
                Return Fixed(t, n)
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                Dim max = U8(), n = U8()
                Select Case t
                    Case &H26 : typeName = {"tinyint", "smallint", "", "int", "", "", "", "bigint"}(max - 1)
                    Case &H68 : typeName = "bit"
                    Case &H6D : typeName = If(max = 4, "real", "float")
                    Case &H6E : typeName = If(max = 4, "smallmoney", "money")
                    Case &H6F : typeName = If(max = 4, "smalldatetime", "datetime")
                    Case Else : typeName = "uniqueidentifier"
                End Select
                If n = 0 Then Return DBNull.Value
                Select Case t
                    Case &H26 : Return If(n = 1, CByte(U8()), If(n = 2, CShort(BitConverter.ToInt16(Bytes(2), 0)), If(n = 4, CObj(I32()), I64())))
                    Case &H68 : Return U8() <> 0
                    Case &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(Bytes(4), 0)), BitConverter.ToDouble(Bytes(8), 0))
                    Case &H6E : Return Fixed(If(n = 8, &H3C, &H7A), n)
                    Case &H6F : Return Fixed(If(n = 8, &H3D, &H3A), n)
                    Case Else : Return New Guid(Bytes(16))
                End Select
            Case &H6A, &H6C, &H37, &H3F
                U8()
                Dim precision = U8(), scale = U8(), n = U8()
                typeName = $"decimal({precision},{scale})"
                If n = 0 Then Return DBNull.Value
                Dim negative = U8() = 0
                Dim mag(15) As Byte
                Array.Copy(Bytes(n - 1), mag, n - 1)
                Return New Decimal(BitConverter.ToInt32(mag, 0), BitConverter.ToInt32(mag, 4), BitConverter.ToInt32(mag, 8), negative, CByte(scale))
            Case &H28
                typeName = "date"
                If U8() = 0 Then Return DBNull.Value
                Return New Date(Days() * TimeSpan.TicksPerDay)
            Case &H29, &H2A, &H2B
                Dim scale = U8(), n = U8()
                typeName = If(t = &H29, "time", If(t = &H2A, "datetime2", "datetimeoffset")) & $"({scale})"
                If n = 0 Then Return DBNull.Value
                Dim tn = If(scale <= 2, 3, If(scale <= 4, 4, 5))
                Dim tb(7) As Byte
                Array.Copy(Bytes(tn), tb, tn)
                Dim time = New TimeSpan(BitConverter.ToInt64(tb, 0) * CLng(10 ^ (7 - scale)))
                If t = &H29 Then Return time
                Dim value = New Date(Days() * TimeSpan.TicksPerDay).Add(time)
                ' The offset is folded into the time and then dropped, so a datetimeoffset arrives
                ' as a plain Date. SQL Server keeps the offset with the value.
                If t = &H2B Then value = value.AddMinutes(BitConverter.ToInt16(Bytes(2), 0))
                Return value
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD
                Dim max = U16()
                Dim text = t <> &HA5 AndAlso t <> &HAD
                ' The collation sent with an incoming char or varchar is skipped, and the text is
                ' always decoded as code page 1252. SQL Server decodes it by the collation the
                ' client sent.
                If text Then Pos += 5
                Dim unicode = t = &HE7 OrElse t = &HEF
                typeName = {"nvarchar", "nchar", "varchar", "char", "varbinary", "binary"}(Array.IndexOf({&HE7, &HEF, &HA7, &HAF, &HA5, &HAD}, t)) &
                    If(max = &HFFFF, "(max)", $"({If(unicode, max \ 2, max)})")
                Dim b = If(max = &HFFFF, Plp(), VarBytes())
                If b Is Nothing Then Return DBNull.Value
                If Not text Then Return b
                Return If(unicode, Encoding.Unicode, TdsTypes.ServerEncoding).GetString(b)
            Case Else
                ' text, ntext, image, xml, sql_variant and table-valued parameters, which SQL
                ' Server accepts, are rejected here.
                Throw New SqlServerError(8016, $"The incoming RPC parameter type 0x{t:X2} is not supported.")
        End Select
    End Function

    Private Function Days() As Long
        Dim b = Bytes(3)
        Return b(0) Or (CLng(b(1)) << 8) Or (CLng(b(2)) << 16)
    End Function

    Private Function VarBytes() As Byte()
        Dim n = U16()
        Return If(n = &HFFFF, Nothing, Bytes(n))
    End Function

    Private Function Plp() As Byte()
        If I64() = -1 Then Return Nothing
        Dim all As New IO.MemoryStream
        Do
            Dim n = I32()
            If n = 0 Then Return all.ToArray()
            all.Write(Bytes(n), 0, n)
        Loop
    End Function

    ''' <summary>money, smallmoney, datetime and smalldatetime values.</summary>
    Private Function Fixed(t As Integer, n As Integer) As Object
        Select Case t
            Case &H3C
                Dim high = CLng(I32())
                Return CDec((high << 32) Or CUInt(I32())) / 10000D
            Case &H7A : Return I32() / 10000D
            Case &H3D
                Dim d = I32()
                Return New Date(1900, 1, 1).AddDays(d).AddMilliseconds(Math.Round(CUInt(I32()) * 10 / 3.0))
            Case Else
                Dim d = U16()
                Return New Date(1900, 1, 1).AddDays(d).AddMinutes(U16())
        End Select
    End Function
End Class

''' <summary>Writes COLMETADATA and ROW tokens for the SQL Server types the engine names.</summary>
Public Module TdsTypes
    ''' <summary>SQL_Latin1_General_CP1_CI_AS: code page 1252, which Mono always has; varchar results go as nvarchar, so no Turkish letter is lost.</summary>
    Public ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Public ReadOnly Property ServerEncoding As Encoding
        Get
            Return Encoding.GetEncoding(1252)
        End Get
    End Property

    ''' <summary>The base name and the numbers in parentheses (-1 for max).</summary>
    Private Function Parse(typeName As String, ByRef a As Integer, ByRef b As Integer) As String
        Dim s = typeName.ToLowerInvariant().Replace(" ", "")
        a = 0 : b = 0
        Dim p = s.IndexOf("("c)
        If p < 0 Then Return s
        Dim args = s.Substring(p + 1).TrimEnd(")"c).Split(","c)
        a = If(args(0) = "max", -1, Integer.Parse(args(0)))
        If args.Length > 1 Then b = Integer.Parse(args(1))
        Return s.Substring(0, p)
    End Function

    Public Sub WriteColumns(w As TdsWriter, columns As List(Of ResultColumn))
        w.U8(&H81)
        w.U16(columns.Count)
        For Each c In columns
            w.I32(0)
            w.U16(If(c.Nullable, 1, 0) Or &H8)
            Dim a, b As Integer
            Dim name = Parse(c.TypeName, a, b)
            Select Case name
                Case "int" : w.U8(&H26) : w.U8(4)
                Case "bigint" : w.U8(&H26) : w.U8(8)
                Case "smallint" : w.U8(&H26) : w.U8(2)
                Case "tinyint" : w.U8(&H26) : w.U8(1)
                Case "bit" : w.U8(&H68) : w.U8(1)
                ' The length is always 17 bytes here, while SQL Server sends 5, 9, 13 or 17
                ' according to the precision.
                Case "decimal", "numeric" : w.U8(&H6A) : w.U8(17) : w.U8(If(a = 0, 18, a)) : w.U8(b)
                Case "float" : w.U8(&H6D) : w.U8(8)
                Case "real" : w.U8(&H6D) : w.U8(4)
                ' smallmoney goes out as 8-byte money and smalldatetime as 8-byte datetime. SQL
                ' Server uses their 4-byte forms.
                Case "money", "smallmoney" : w.U8(&H6E) : w.U8(8)
                Case "datetime", "smalldatetime" : w.U8(&H6F) : w.U8(8)
                Case "date" : w.U8(&H28)
                ' The scale is fixed at 7 whatever the declared scale, whereas SQL Server sends
                ' the column's own scale.
                Case "time", "datetime2" : w.U8(If(name = "time", &H29, &H2A)) : w.U8(7)
                Case "uniqueidentifier" : w.U8(&H24) : w.U8(16)
                ' Any other name, datetimeoffset and xml included, is sent as nvarchar or
                ' varbinary rather than as its own TDS type.
                Case Else
                    Dim max As Integer
                    Dim kind = VarKind(name, a, max)
                    w.U8(kind) : w.U16(max)
                    If kind <> &HA5 Then w.Bytes(Collation)
            End Select
            w.BText(c.Name)
        Next
    End Sub

    Public Sub WriteRow(w As TdsWriter, columns As List(Of ResultColumn), row As Object())
        w.U8(&HD1)
        For i = 0 To columns.Count - 1
            Dim a, b As Integer
            Dim name = Parse(columns(i).TypeName, a, b)
            Dim v = row(i)
            Dim isNull = v Is Nothing OrElse v Is DBNull.Value
            Select Case name
                Case "int", "bigint", "smallint", "tinyint", "bit", "float", "real", "money", "smallmoney", "datetime", "smalldatetime", "uniqueidentifier"
                    If isNull Then w.U8(0) : Continue For
                    Dim bytes As Byte()
                    Select Case name
                        Case "int" : bytes = BitConverter.GetBytes(CInt(v))
                        Case "bigint" : bytes = BitConverter.GetBytes(CLng(v))
                        Case "smallint" : bytes = BitConverter.GetBytes(CShort(v))
                        Case "tinyint" : bytes = {CByte(v)}
                        Case "bit" : bytes = {If(CBool(v), 1, 0)}
                        Case "float" : bytes = BitConverter.GetBytes(CDbl(v))
                        Case "real" : bytes = BitConverter.GetBytes(CSng(v))
                        Case "uniqueidentifier" : bytes = If(TypeOf v Is Guid, CType(v, Guid), Guid.Parse(v.ToString())).ToByteArray()
                        Case "money", "smallmoney"
                            Dim m = CLng(Math.Round(CDec(v) * 10000D))
                            bytes = BitConverter.GetBytes(CInt(m >> 32)).Concat(BitConverter.GetBytes(CUInt(m And &HFFFFFFFFL))).ToArray()
                        Case Else
                            Dim d = ToDate(v)
                            Dim ticks = CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                            bytes = BitConverter.GetBytes(CInt((d.Date - New Date(1900, 1, 1)).TotalDays)).Concat(BitConverter.GetBytes(CInt(ticks))).ToArray()
                    End Select
                    w.U8(bytes.Length) : w.Bytes(bytes)
                Case "decimal", "numeric"
                    If isNull Then w.U8(0) : Continue For
                    Dim d = Math.Round(CDec(v), b, MidpointRounding.AwayFromZero)
                    Dim mag = BigInteger.Parse(Math.Abs(d).ToString("F" & b, CultureInfo.InvariantCulture).Replace(".", "")).ToByteArray()
                    Dim out(15) As Byte
                    Array.Copy(mag, out, Math.Min(16, mag.Length))
                    w.U8(17) : w.U8(If(d < 0, 0, 1)) : w.Bytes(out)
                Case "date"
                    If isNull Then w.U8(0) : Continue For
                    w.U8(3) : w.Bytes(BitConverter.GetBytes(CInt(ToDate(v).Ticks \ TimeSpan.TicksPerDay)).Take(3).ToArray())
                Case "time", "datetime2"
                    If isNull Then w.U8(0) : Continue For
                    Dim d As Date = If(TypeOf v Is TimeSpan, New Date(CType(v, TimeSpan).Ticks), If(TypeOf v Is String AndAlso name = "time", New Date(TimeSpan.Parse(v, CultureInfo.InvariantCulture).Ticks), ToDate(v)))
                    w.U8(If(name = "time", 5, 8))
                    w.Bytes(BitConverter.GetBytes(d.TimeOfDay.Ticks).Take(5).ToArray())
                    If name = "datetime2" Then w.Bytes(BitConverter.GetBytes(CInt(d.Ticks \ TimeSpan.TicksPerDay)).Take(3).ToArray())
                Case Else
                    Dim max As Integer
                    Dim kind = VarKind(name, a, max)
                    Dim bytes As Byte() = Nothing
                    If Not isNull Then
                        If kind = &HA5 Then
                            bytes = CType(v, Byte())
                        Else
                            Dim s = If(TypeOf v Is Date, CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture), Convert.ToString(v, CultureInfo.InvariantCulture))
                            bytes = Encoding.Unicode.GetBytes(s)
                        End If
                    End If
                    If max <> &HFFFF Then
                        If isNull Then w.U16(&HFFFF) Else w.U16(bytes.Length) : w.Bytes(bytes)
                    ElseIf isNull Then
                        w.I64(-1)
                    Else
                        w.I64(bytes.Length)
                        If bytes.Length > 0 Then w.I32(bytes.Length) : w.Bytes(bytes)
                        w.I32(0)
                    End If
            End Select
        Next
    End Sub

    ''' <summary>The wire type of a text or binary column (&HE7 nvarchar, also for varchar, or &HA5 varbinary) and its byte length, &HFFFF for max.</summary>
    Private Function VarKind(name As String, a As Integer, ByRef max As Integer) As Integer
        Dim binary = name = "varbinary" OrElse name = "binary" OrElse name = "image"
        max = If(a < 0 OrElse a > If(binary, 8000, 4000) OrElse name.EndsWith("text") OrElse name = "image", &HFFFF, If(a = 0, 8000, If(binary, a, 2 * a)))
        Return If(binary, &HA5, &HE7)
    End Function

    Private Function ToDate(v As Object) As Date
        If TypeOf v Is Date Then Return CDate(v)
        Return Date.Parse(v.ToString(), CultureInfo.InvariantCulture)
    End Function
End Module
