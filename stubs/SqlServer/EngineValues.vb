' Stand-in for SQL Server: SQL Server types and the conversions between them, as the SQL engine
' stores them in SQLite (integers and bits as INTEGER, decimals and floats as REAL, dates as ISO
' text 'yyyy-MM-dd HH:mm:ss.fff', times as 'HH:mm:ss', strings as TEXT).
Imports System.Globalization

''' <summary>
''' Maps SQL Server type names to kinds, result types and SQLite storage, and converts values
''' between storage forms as CAST and CONVERT would. It also supplies the LIKE, DATEADD, DATEDIFF
''' and DATEPART functions the translated SQL calls, all sharing the same date and time parsing
''' helpers.
''' </summary>
Friend Module EngineValues
    Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Friend Const DateTimeFormat As String = "yyyy-MM-dd HH:mm:ss.fff"

    ''' <summary>"str", "int", "dec", "float", "bit", "datetime", "date", "time", "bin" or "null".</summary>
    Friend Function Kind(type As String) As String
        Select Case BaseName(type)
            Case "int", "bigint", "smallint", "tinyint" : Return "int"
            Case "bit" : Return "bit"
            Case "decimal", "numeric", "money", "smallmoney" : Return "dec"
            Case "float", "real" : Return "float"
            Case "datetime", "smalldatetime", "datetime2" : Return "datetime"
            Case "date" : Return "date"
            Case "time" : Return "time"
            Case "varbinary", "binary", "image" : Return "bin"
            Case "null", "" : Return "null"
            Case Else : Return "str"
        End Select
    End Function

    Friend Function BaseName(type As String) As String
        If type Is Nothing Then Return "null"
        Dim i = type.IndexOf("("c)
        Return If(i < 0, type, type.Substring(0, i)).Trim.ToLowerInvariant
    End Function

    Friend Function IsNumber(type As String) As Boolean
        Return "int dec float bit".Split(" "c).Contains(Kind(type))
    End Function

    Friend Function IsDateKind(type As String) As Boolean
        Return "datetime date time".Split(" "c).Contains(Kind(type))
    End Function

    ''' <summary>Length of a string type, or precision/scale of a decimal; -1 for max or none.</summary>
    Friend Function TypeArgs(type As String) As Integer()
        Dim i = type.IndexOf("("c)
        If i < 0 Then Return {}
        Return type.Substring(i + 1).TrimEnd(")"c).Split(","c).Select(Function(a) If(a.Trim.ToLowerInvariant = "max", -1, CInt(a.Trim))).ToArray
    End Function

    Friend Function Scale(type As String) As Integer
        Dim a = TypeArgs(type)
        If Kind(type) <> "dec" Then Return 0
        If BaseName(type).EndsWith("money") Then Return 4
        Return If(a.Length > 1, a(1), 0)
    End Function

    ''' <summary>The type as the TDS side takes it (see ResultColumn.TypeName).</summary>
    Friend Function ResultTypeName(type As String) As String
        Dim a = TypeArgs(If(type, ""))
        Select Case BaseName(type)
            Case "int", "bigint", "smallint", "tinyint", "bit", "float", "date", "time", "datetime" : Return BaseName(type)
            Case "real" : Return "float"
            Case "smalldatetime", "datetime2" : Return "datetime"
            Case "money" : Return "decimal(19,4)"
            Case "smallmoney" : Return "decimal(10,4)"
            Case "decimal", "numeric" : Return $"decimal({If(a.Length > 0, a(0), 18)},{If(a.Length > 1, a(1), 0)})"
            Case "varbinary", "binary", "image" : Return "varbinary(" & If(a.Length > 0 AndAlso a(0) > 0, a(0).ToString, "max") & ")"
            Case "null" : Return "int"
            Case "varchar", "char", "text" : Return "varchar(" & If(a.Length > 0 AndAlso a(0) > 0, Math.Min(a(0), 8000).ToString, If(BaseName(type) = "text", "max", "8000")) & ")"
            Case Else : Return "nvarchar(" & If(a.Length > 0 AndAlso a(0) > 0, Math.Min(a(0), 4000).ToString, If(a.Length > 0, "max", "4000")) & ")"
        End Select
    End Function

    ''' <summary>The SQLite column declaration for a SQL Server type.</summary>
    Friend Function Affinity(type As String) As String
        Select Case Kind(type)
            Case "int", "bit" : Return "INTEGER"
            ' Decimal and money values are kept as doubles, so digits past about 15 significant
            ' places are lost, unlike SQL Server's exact decimal.
            Case "dec", "float" : Return "REAL"
            Case "bin" : Return "BLOB"
            Case "str" : Return "TEXT COLLATE SQLSRV"
            Case Else : Return "TEXT"
        End Select
    End Function

    ''' <summary>The type SQL Server would give the larger of two operands (data type precedence).</summary>
    Friend Function Wider(a As String, b As String) As String
        Dim order = {"null", "bin", "str", "bit", "int", "dec", "float", "time", "date", "datetime"}
        Dim ka = Array.IndexOf(order, Kind(a)), kb = Array.IndexOf(order, Kind(b))
        If ka = kb AndAlso ka = Array.IndexOf(order, "str") Then
            If BaseName(a).StartsWith("n") Then Return a
            Return b
        End If
        If ka = kb AndAlso Kind(a) = "int" Then
            Dim ints = {"tinyint", "smallint", "int", "bigint"}
            Return If(Array.IndexOf(ints, BaseName(a)) >= Array.IndexOf(ints, BaseName(b)), a, b)
        End If
        ' Two decimals always widen to precision 38 here, whereas SQL Server derives the result
        ' precision and scale from both operands and the operator.
        If ka = kb AndAlso Kind(a) = "dec" Then Return $"decimal(38,{Math.Max(Scale(a), Scale(b))})"
        Return If(kb > ka, b, a)
    End Function

    Friend Function ConversionError(number As Integer, message As String) As Exception
        Return New SqlServerError(number, message)
    End Function

    ''' <summary>The type of a raw SQLite value, for converting it.</summary>
    Friend Function StorageType(v As Object) As String
        If TypeOf v Is Long OrElse TypeOf v Is Integer Then Return "bigint"
        If TypeOf v Is Double Then Return "float"
        If TypeOf v Is Byte() Then Return "varbinary(max)"
        Return "nvarchar(max)"
    End Function

    ''' <summary>Converts a stored value of type fromType to the storage form of toType, as CAST,
    ''' CONVERT (style) and writing into a typed column do. NULL stays NULL.</summary>
    Friend Function ConvertValue(v As Object, toType As String, fromType As String, style As Integer) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        If fromType Is Nothing OrElse Kind(fromType) = "null" Then fromType = StorageType(v)
        Dim fk = Kind(fromType), tk = Kind(toType)
        Select Case tk
            Case "str"
                Dim s As String
                Select Case fk
                    Case "datetime", "date" : s = FormatDate(ToDate(v), style, fk = "date")
                    Case "time" : s = ToTime(v).ToString(If(style = 108, "hh\:mm\:ss", "hh\:mm\:ss\.fffffff"), Inv)
                    Case "dec" : s = Math.Round(CDec(ToDouble(v)), Scale(fromType)).ToString("F" & Scale(fromType), Inv)
                    ' SQL Server's default float-to-string conversion keeps at most six digits,
                    ' using scientific notation when needed, while this gives many more digits.
                    Case "float" : s = ToDouble(v).ToString("G", Inv)
                    Case "bin" : s = Text.Encoding.Unicode.GetString(CType(v, Byte()))
                    Case Else : s = System.Convert.ToString(v, Inv)
                End Select
                Dim a = TypeArgs(toType)
                If a.Length > 0 AndAlso a(0) > 0 AndAlso s.Length > a(0) Then s = s.Substring(0, a(0))
                Return s
            Case "int", "bit"
                Dim n As Long
                If TypeOf v Is String Then
                    Dim s = CStr(v).Trim
                    If tk = "bit" AndAlso s.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return 1L
                    If tk = "bit" AndAlso s.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return 0L
                    If s = "" Then
                        n = 0
                    ElseIf fk = "datetime" OrElse fk = "date" Then
                        ' SQL Server rounds a datetime to the nearest day when casting it to an
                        ' integer, so afternoon times give the next day, while here the day is
                        ' always floored.
                        n = CLng(Math.Floor((ToDate(v) - New DateTime(1900, 1, 1)).TotalDays))
                    ElseIf Not Long.TryParse(s, NumberStyles.AllowLeadingSign, Inv, n) Then
                        Dim d As Double
                        If tk = "bit" AndAlso Double.TryParse(s, NumberStyles.Float, Inv, d) Then Return If(d <> 0, 1L, 0L)
                        Throw ConversionError(245, $"Conversion failed when converting the {BaseName(fromType)} value '{s}' to data type {BaseName(toType)}.")
                    End If
                ElseIf TypeOf v Is Double Then
                    If tk = "bit" Then Return If(CDbl(v) <> 0, 1L, 0L)
                    n = CLng(Math.Truncate(CDbl(v)))
                ElseIf TypeOf v Is Byte() Then
                    ' Binary always converts to 0 here, while SQL Server reads the bytes as a
                    ' big-endian integer.
                    n = 0
                Else
                    n = System.Convert.ToInt64(v)
                End If
                If tk = "bit" Then Return If(n <> 0, 1L, 0L)
                Return n
            Case "dec", "float"
                Dim d As Double
                If TypeOf v Is String Then
                    Dim s = CStr(v).Trim
                    If Not Double.TryParse(s, NumberStyles.Float, Inv, d) Then
                        Throw ConversionError(8114, $"Error converting data type {BaseName(fromType)} to {If(tk = "dec", "numeric", "float")}.")
                    End If
                Else
                    d = ToDouble(v)
                End If
                If tk = "dec" Then d = Math.Round(d, Scale(toType), MidpointRounding.AwayFromZero)
                Return d
            Case "datetime", "date"
                Dim d As DateTime
                If fk = "time" Then
                    d = New DateTime(1900, 1, 1).Add(ToTime(v))
                ElseIf TypeOf v Is Long OrElse TypeOf v Is Double Then
                    d = New DateTime(1900, 1, 1).AddDays(ToDouble(v))
                Else
                    d = ParseDate(CStr(v), style)
                End If
                ' Milliseconds are kept exactly and anything finer is cut off, whereas SQL
                ' Server's datetime rounds to .000, .003 or .007 seconds and datetime2 keeps up to
                ' seven fractional digits.
                Return If(tk = "date", d.ToString("yyyy-MM-dd", Inv), d.ToString(DateTimeFormat, Inv))
            Case "time"
                Dim t As TimeSpan
                If fk = "datetime" OrElse fk = "date" Then
                    t = ToDate(v).TimeOfDay
                Else
                    t = ToTime(v)
                End If
                Return FormatTime(t)
            Case "bin"
                If TypeOf v Is Byte() Then Return v
                Return Text.Encoding.Unicode.GetBytes(System.Convert.ToString(v, Inv))
        End Select
        Return v
    End Function

    Friend Function FormatTime(t As TimeSpan) As String
        Return t.ToString(If(t.Ticks Mod TimeSpan.TicksPerSecond = 0, "hh\:mm\:ss", "hh\:mm\:ss\.fffffff"), Inv)
    End Function

    Private Function ToDouble(v As Object) As Double
        If TypeOf v Is String Then Return Double.Parse(CStr(v), NumberStyles.Float, Inv)
        Return System.Convert.ToDouble(v, Inv)
    End Function

    Private Function ToDate(v As Object) As DateTime
        If TypeOf v Is Long OrElse TypeOf v Is Double Then Return New DateTime(1900, 1, 1).AddDays(ToDouble(v))
        Return ParseDate(CStr(v), -1)
    End Function

    Private Function ToTime(v As Object) As TimeSpan
        Dim s = System.Convert.ToString(v, Inv).Trim
        If s = "" Then Return TimeSpan.Zero
        Dim t As TimeSpan
        For Each f In {"h\:mm", "h\:mm\:ss", "h\:mm\:ss\.FFFFFFF"}
            If TimeSpan.TryParseExact(s, f, Inv, t) Then Return t
        Next
        Return ParseDate(s, -1).TimeOfDay
    End Function

    ''' <summary>
    ''' Slash and dot dates are read day first, while SQL Server under its default us_english
    ''' settings reads slash dates month first; month first is tried here only with style 101, and
    ''' many formats SQL Server accepts are absent.
    ''' </summary>
    Private ReadOnly DateFormats As String() = {
        "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss",
        "yyyyMMdd", "yyyyMMdd HH:mm", "yyyyMMdd HH:mm:ss", "yyyyMMdd HH:mm:ss.FFF", "yyyyMMdd H:mm",
        "d.M.yyyy", "d.M.yyyy HH:mm", "d.M.yyyy HH:mm:ss", "d.M.yyyy H:mm:ss", "d/M/yyyy", "d/M/yyyy HH:mm:ss",
        "HH:mm", "HH:mm:ss", "HH:mm:ss.FFFFFFF"}

    ''' <summary>Reads a date text as SQL Server does: '' is 1900-01-01; a time alone is on 1900-01-01.</summary>
    Friend Function ParseDate(s As String, style As Integer) As DateTime
        s = s.Trim
        If s = "" Then Return New DateTime(1900, 1, 1)
        Dim d As DateTime
        If DateTime.TryParseExact(s, DateFormats, Inv, DateTimeStyles.NoCurrentDateDefault, d) Then
            If d.Year = 1 Then d = New DateTime(1900, 1, 1).Add(d.TimeOfDay)
            Return d
        End If
        If style = 101 AndAlso DateTime.TryParseExact(s, "M/d/yyyy", Inv, DateTimeStyles.None, d) Then Return d
        Throw ConversionError(241, "Conversion failed when converting date and/or time from character string.")
    End Function

    Private Function FormatDate(d As DateTime, style As Integer, dateOnly As Boolean) As String
        Select Case style
            Case 101 : Return d.ToString("MM/dd/yyyy", Inv)
            Case 103 : Return d.ToString("dd/MM/yyyy", Inv)
            Case 104 : Return d.ToString("dd.MM.yyyy", Inv)
            Case 105 : Return d.ToString("dd-MM-yyyy", Inv)
            Case 108 : Return d.ToString("HH:mm:ss", Inv)
            Case 112 : Return d.ToString("yyyyMMdd", Inv)
            Case 23 : Return d.ToString("yyyy-MM-dd", Inv)
            Case 20, 120 : Return d.ToString("yyyy-MM-dd HH:mm:ss", Inv)
            Case 21, 121 : Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
            Case Else
                If dateOnly Then Return d.ToString("yyyy-MM-dd", Inv)
                ' SQL Server's default style also pads a one-digit hour with a space, while here
                ' only the day is padded.
                Return d.ToString("MMM dd yyyy h:mmtt", Inv).Replace(" 0", "  ")
        End Select
    End Function

    ''' <summary>A parameter's .NET value in storage form.</summary>
    Friend Function ToStorage(v As Object, type As String) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        If TypeOf v Is DateTime Then
            Dim d = CDate(v)
            Return If(Kind(type) = "date", d.ToString("yyyy-MM-dd", Inv), d.ToString(DateTimeFormat, Inv))
        End If
        If TypeOf v Is TimeSpan Then Return FormatTime(CType(v, TimeSpan))
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is Decimal OrElse TypeOf v Is Single OrElse TypeOf v Is Double Then Return System.Convert.ToDouble(v, Inv)
        If TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte OrElse TypeOf v Is Long Then Return System.Convert.ToInt64(v)
        If TypeOf v Is Guid Then Return v.ToString
        Return v
    End Function

    ''' <summary>A stored value as the .NET type that fits the SQL Server type.</summary>
    Friend Function FromStorage(v As Object, type As String) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        Dim s = ConvertValue(v, type, StorageType(v), -1)
        Select Case BaseName(ResultTypeName(type))
            Case "int" : Return CInt(s)
            Case "bigint" : Return CLng(s)
            Case "smallint" : Return CShort(s)
            Case "tinyint" : Return CByte(s)
            Case "bit" : Return CLng(s) <> 0
            Case "decimal"
                ' Adding a zero of the column's scale gives the value that scale, as from a real server.
                Dim sc = Scale(ResultTypeName(type))
                Return Math.Round(CDec(CDbl(s)), sc) + New Decimal(0, 0, 0, False, CByte(sc))
            Case "float" : Return CDbl(s)
            Case "datetime" : Return DateTime.ParseExact(CStr(s), DateTimeFormat, Inv)
            Case "date" : Return DateTime.ParseExact(CStr(s), "yyyy-MM-dd", Inv)
            Case "time" : Return ToTime(s)
            Case Else : Return s
        End Select
    End Function

    ' Functions the translated SQL calls (registered on every connection).

    ''' <summary>LIKE as SQL Server matches it: % _ [set] [^set], an escape character, any case.</summary>
    Friend Function LikeMatch(s As Object, pattern As Object, esc As Object) As Object
        If TypeOf s Is DBNull OrElse TypeOf pattern Is DBNull Then Return DBNull.Value
        ' The Turkish dotted and dotless i match each other and I, whichever way the user types them.
        Dim fold = Function(x As String) x.Replace("İ"c, "i"c).Replace("ı"c, "i"c).Replace("I"c, "i"c)
        Dim p = fold(System.Convert.ToString(pattern, Inv)), e = If(TypeOf esc Is DBNull, "", CStr(esc))
        Dim rx As New Text.StringBuilder("^")
        Dim i = 0
        While i < p.Length
            Dim ch = p(i)
            If e <> "" AndAlso ch = e(0) AndAlso i + 1 < p.Length Then
                i += 1
                rx.Append(Text.RegularExpressions.Regex.Escape(p(i).ToString))
            ElseIf ch = "%"c Then
                rx.Append(".*")
            ElseIf ch = "_"c Then
                rx.Append(".")
            ElseIf ch = "["c AndAlso p.IndexOf("]"c, i + 1) > i + 1 Then
                Dim j = p.IndexOf("]"c, i + 1)
                Dim body = p.Substring(i + 1, j - i - 1)
                Dim neg = body.StartsWith("^")
                If neg Then body = body.Substring(1)
                rx.Append("[" & If(neg, "^", "") & body.Replace("\", "\\").Replace("[", "\[") & "]")
                i = j
            Else
                rx.Append(Text.RegularExpressions.Regex.Escape(ch.ToString))
            End If
            i += 1
        End While
        Dim opts = Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.Singleline Or Text.RegularExpressions.RegexOptions.CultureInvariant
        Return If(Text.RegularExpressions.Regex.IsMatch(fold(System.Convert.ToString(s, Inv)), rx.Append("$").ToString, opts), 1L, 0L)
    End Function

    Friend Function DateAdd(part As String, n As Object, d As Object) As Object
        If TypeOf d Is DBNull OrElse TypeOf n Is DBNull Then Return DBNull.Value
        Dim dt = ToDate(d), k = System.Convert.ToDouble(n, Inv)
        Select Case NormPart(part)
            Case "year" : dt = dt.AddYears(CInt(k))
            Case "month" : dt = dt.AddMonths(CInt(k))
            Case "day" : dt = dt.AddDays(Math.Truncate(k))
            Case "week" : dt = dt.AddDays(7 * Math.Truncate(k))
            Case "hour" : dt = dt.AddHours(Math.Truncate(k))
            Case "minute" : dt = dt.AddMinutes(Math.Truncate(k))
            Case "second" : dt = dt.AddSeconds(Math.Truncate(k))
            ' Quarter, dayofyear, weekday, millisecond and finer parts, which SQL Server's DATEADD
            ' accepts, end here with error 155.
            Case Else : Throw New SqlServerError(155, $"'{part}' is not a recognized dateadd option.")
        End Select
        Return dt.ToString(DateTimeFormat, Inv)
    End Function

    Friend Function DateDiff(part As String, a As Object, b As Object) As Object
        If TypeOf a Is DBNull OrElse TypeOf b Is DBNull Then Return DBNull.Value
        Dim x = ToDate(a), y = ToDate(b)
        Select Case NormPart(part)
            Case "year" : Return CLng(y.Year - x.Year)
            Case "month" : Return CLng((y.Year - x.Year) * 12 + y.Month - x.Month)
            Case "day" : Return CLng((y.Date - x.Date).TotalDays)
            ' SQL Server counts week boundaries crossed, each Sunday, rather than whole seven-day
            ' spans, so results can differ by one.
            Case "week" : Return CLng(Math.Floor((y.Date - x.Date).TotalDays / 7))
            ' Hours, minutes and seconds are rounded from the elapsed time, whereas SQL Server
            ' counts boundaries crossed, so 10:59 to 11:01 gives 1 hour there and 0 here.
            Case "hour" : Return CLng((y - x).TotalHours)
            Case "minute" : Return CLng((y - x).TotalMinutes)
            Case "second" : Return CLng((y - x).TotalSeconds)
            Case Else : Throw New SqlServerError(155, $"'{part}' is not a recognized datediff option.")
        End Select
    End Function

    Friend Function DatePart(part As String, d As Object) As Object
        If TypeOf d Is DBNull Then Return DBNull.Value
        Dim x = ToDate(d)
        Select Case NormPart(part)
            Case "year" : Return CLng(x.Year)
            Case "month" : Return CLng(x.Month)
            Case "day" : Return CLng(x.Day)
            Case "hour" : Return CLng(x.Hour)
            Case "minute" : Return CLng(x.Minute)
            Case "second" : Return CLng(x.Second)
            Case "weekday" : Return CLng(x.DayOfWeek) + 1
            Case "dayofyear" : Return CLng(x.DayOfYear)
            ' Week, quarter, millisecond and other parts SQL Server's DATEPART accepts raise error
            ' 155 here.
            Case Else : Throw New SqlServerError(155, $"'{part}' is not a recognized datepart option.")
        End Select
    End Function

    Private Function NormPart(p As String) As String
        Select Case p.ToLowerInvariant
            Case "year", "yy", "yyyy" : Return "year"
            Case "month", "mm", "m" : Return "month"
            Case "day", "dd", "d" : Return "day"
            Case "week", "wk", "ww" : Return "week"
            Case "hour", "hh" : Return "hour"
            Case "minute", "mi", "n" : Return "minute"
            Case "second", "ss", "s" : Return "second"
            Case "weekday", "dw" : Return "weekday"
            Case "dayofyear", "dy", "y" : Return "dayofyear"
            Case Else : Return p.ToLowerInvariant
        End Select
    End Function
End Module
