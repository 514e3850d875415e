' Part of the SQL Server stand-in: the T-SQL functions added to SQLite, and the values that cross between the two.
Namespace SqlServer

    ''' <summary>Values: T-SQL types as .NET values, dates as SQLite text.</summary>
    Friend Module Values

        Private ReadOnly DateFormats As String() = {"yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd", "yyyyMMdd",
            "yyyyMMdd HH:mm:ss", "yyyyMMddHHmmss", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy/MM/dd", "yyyy/MM/dd HH:mm:ss",
            "yyyy.MM.dd", "HH:mm:ss", "HH:mm"}

        ''' <summary>How SQLite stores a date: yyyy-MM-dd HH:mm:ss, with milliseconds when there are any.</summary>
        Public Function DateText(ByVal d As DateTime) As String
            Return d.ToString(If(d.Millisecond = 0, "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.fff"), CultureInfo.InvariantCulture)
        End Function

        Public Function ParseDate(ByVal value As Object, ByRef result As DateTime) As Boolean
            If TypeOf value Is DateTime Then
                result = CDate(value)
                Return True
            End If
            If value Is Nothing OrElse IsDBNull(value) OrElse TypeOf value Is Byte() Then Return False
            Dim s As String = Convert.ToString(value, CultureInfo.InvariantCulture).Trim()
            If s = "" Then
                result = New DateTime(1900, 1, 1)
                Return True
            End If
            If DateTime.TryParseExact(s, DateFormats, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, result) Then Return True
            Return DateTime.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, result)
        End Function

        ''' <summary>The .NET type of a declared T-SQL column type; Nothing when there is none.</summary>
        Public Function TypeOfDeclared(ByVal declared As String) As Type
            If String.IsNullOrEmpty(declared) Then Return Nothing
            Dim name As String = declared.ToLowerInvariant()
            Dim paren As Integer = name.IndexOf("("c)
            If paren >= 0 Then name = name.Substring(0, paren)
            name = name.Trim()
            Select Case name
                Case "int", "integer" : Return GetType(Integer)
                Case "bigint" : Return GetType(Long)
                Case "smallint" : Return GetType(Short)
                Case "tinyint" : Return GetType(Byte)
                Case "bit" : Return GetType(Boolean)
                Case "datetime", "datetime2", "smalldatetime", "date" : Return GetType(DateTime)
                Case "float" : Return GetType(Double)
                Case "real" : Return GetType(Single)
                Case "decimal", "numeric", "money", "smallmoney" : Return GetType(Decimal)
                Case "image", "varbinary", "binary", "timestamp", "blob" : Return GetType(Byte())
                Case "uniqueidentifier" : Return GetType(Guid)
            End Select
            If name.Contains("char") OrElse name.Contains("text") OrElse name = "xml" OrElse name = "sysname" OrElse name = "time" Then Return GetType(String)
            Return Nothing
        End Function

        ''' <summary>A raw SQLite value (Long, Double, String, Byte(), DBNull) as a value of type t; False when it doesn't convert.</summary>
        Public Function ConvertTo(ByVal raw As Object, ByVal t As Type, ByRef result As Object) As Boolean
            result = raw
            If IsDBNull(raw) OrElse t Is Nothing OrElse raw.GetType() Is t Then Return True
            Try
                If t Is GetType(String) Then
                    If TypeOf raw Is Byte() Then
                        result = Text.Encoding.UTF8.GetString(CType(raw, Byte()))
                    Else
                        result = Convert.ToString(raw, CultureInfo.InvariantCulture)
                    End If
                ElseIf t Is GetType(DateTime) Then
                    Dim d As DateTime
                    If Not ParseDate(raw, d) Then Return False
                    result = d
                ElseIf t Is GetType(Boolean) Then
                    If TypeOf raw Is String Then
                        Dim s As String = CStr(raw).Trim()
                        If s.Equals("true", StringComparison.OrdinalIgnoreCase) Then
                            result = True
                        ElseIf s.Equals("false", StringComparison.OrdinalIgnoreCase) OrElse s = "" Then
                            result = False
                        Else
                            result = Double.Parse(s, CultureInfo.InvariantCulture) <> 0
                        End If
                    Else
                        result = Convert.ToDouble(raw, CultureInfo.InvariantCulture) <> 0
                    End If
                ElseIf t Is GetType(Byte()) Then
                    If TypeOf raw Is String Then
                        result = Text.Encoding.UTF8.GetBytes(CStr(raw))
                    Else
                        Return False
                    End If
                ElseIf t Is GetType(Guid) Then
                    result = New Guid(CStr(raw))
                Else
                    ' numbers: '' is 0, as SQL Server stores it
                    Dim v As Object = raw
                    If TypeOf v Is String AndAlso CStr(v).Trim() = "" Then v = 0L
                    If TypeOf v Is String Then v = Decimal.Parse(CStr(v), NumberStyles.Float, CultureInfo.InvariantCulture)
                    result = Convert.ChangeType(v, t, CultureInfo.InvariantCulture)
                End If
                Return True
            Catch ex As Exception
                result = raw
                Return False
            End Try
        End Function

        ''' <summary>A parameter's value as SQLite takes it.</summary>
        Public Function ToSqlite(ByVal value As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return DBNull.Value
            Select Case Type.GetTypeCode(value.GetType())
                Case TypeCode.DateTime : Return DateText(CDate(value))
                Case TypeCode.Boolean : Return If(CBool(value), 1L, 0L)
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32, TypeCode.Int64
                    Return Convert.ToInt64(value)
                Case TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Return Convert.ToDouble(value)
                Case TypeCode.Char : Return value.ToString()
            End Select
            If TypeOf value Is Guid Then Return value.ToString()
            Return value
        End Function

    End Module

    ''' <summary>CONVERT(type, value[, style]) and CAST(value AS type).</summary>
    <SqliteFunction(Name:="T_CONVERT", Arguments:=-1, FuncType:=FunctionType.Scalar)>
    Friend Class ConvertFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args As Object()) As Object
            Dim typeName As String = CStr(args(0))
            Dim value As Object = args(1)
            If value Is Nothing OrElse IsDBNull(value) Then Return DBNull.Value
            Dim style As Integer = If(args.Length > 2 AndAlso Not IsDBNull(args(2)), Convert.ToInt32(args(2)), -1)
            Dim size As Integer = -1
            Dim paren As Integer = typeName.IndexOf("("c)
            If paren >= 0 Then
                Integer.TryParse(typeName.Substring(paren + 1).TrimEnd(")"c).Split(","c)(0), size)
                typeName = typeName.Substring(0, paren)
            End If
            Dim target As Type = TypeOfDeclared(typeName)
            Dim d As DateTime
            If target Is GetType(String) Then
                Dim s As String
                If style >= 0 AndAlso Not (TypeOf value Is Long) AndAlso ParseDate(value, d) Then
                    s = d.ToString(StyleFormat(style), CultureInfo.InvariantCulture)
                ElseIf TypeOf value Is Byte() Then
                    ' binary as characters, a byte each, as SQL Server converts it; the zero padding of a fixed-size
                    ' value goes, as SQL Server's comparisons pass it over
                    s = Text.Encoding.GetEncoding(28591).GetString(CType(value, Byte())).TrimEnd(ChrW(0))
                Else
                    s = Convert.ToString(value, CultureInfo.InvariantCulture)
                End If
                ' Without a length in the type name, size stays -1 and nothing is cut, unlike SQL
                ' Server, where CONVERT or CAST to varchar or nvarchar with no length keeps at
                ' most 30 characters.
                If size > 0 AndAlso s.Length > size Then s = s.Substring(0, size)
                Return s
            ElseIf target Is GetType(DateTime) Then
                If style >= 0 AndAlso TypeOf value Is String AndAlso DateTime.TryParseExact(CStr(value), StyleFormat(style), CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, d) Then
                ElseIf Not ParseDate(value, d) Then
                    ' Text that is not a date gives NULL here, unlike SQL Server, which raises a
                    ' conversion error.
                    Return DBNull.Value
                End If
                If typeName = "date" Then Return d.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
                If typeName = "smalldatetime" Then d = New DateTime(d.Year, d.Month, d.Day, d.Hour, d.Minute, 0).AddMinutes(If(d.Second >= 30, 1, 0))
                Return DateText(d)
            ElseIf target Is GetType(Integer) OrElse target Is GetType(Long) OrElse target Is GetType(Short) OrElse target Is GetType(Byte) OrElse target Is GetType(Boolean) Then
                Dim n As Decimal
                If TypeOf value Is Long OrElse TypeOf value Is Double Then
                    n = Convert.ToDecimal(value)
                ElseIf CStr(value).Trim() = "" Then
                    n = 0
                ElseIf Not Decimal.TryParse(CStr(value), NumberStyles.Float, CultureInfo.InvariantCulture, n) Then
                    ' Unparsable text gives NULL in this stub, unlike SQL Server, which raises a
                    ' conversion error.
                    Return DBNull.Value
                End If
                If target Is GetType(Boolean) Then Return If(n <> 0, 1L, 0L)
                Return CLng(Decimal.Truncate(n))
            ElseIf target Is GetType(Double) OrElse target Is GetType(Single) OrElse target Is GetType(Decimal) Then
                Dim n As Double
                If TypeOf value Is Long OrElse TypeOf value Is Double Then Return Convert.ToDouble(value)
                If Double.TryParse(CStr(value), NumberStyles.Float, CultureInfo.InvariantCulture, n) Then Return n
                ' Unparsable text gives NULL here, unlike SQL Server, which raises a conversion
                ' error for float, real and decimal targets.
                Return DBNull.Value
            End If
            Return value
        End Function

        ''' <summary>The date formats of CONVERT's style numbers.</summary>
        Private Shared Function StyleFormat(ByVal style As Integer) As String
            Select Case style
                Case 1 : Return "MM/dd/yy"
                Case 101 : Return "MM/dd/yyyy"
                Case 2 : Return "yy.MM.dd"
                Case 102 : Return "yyyy.MM.dd"
                Case 3 : Return "dd/MM/yy"
                Case 103 : Return "dd/MM/yyyy"
                Case 4 : Return "dd.MM.yy"
                Case 104 : Return "dd.MM.yyyy"
                Case 5 : Return "dd-MM-yy"
                Case 105 : Return "dd-MM-yyyy"
                Case 8, 108 : Return "HH:mm:ss"
                Case 10 : Return "MM-dd-yy"
                Case 110 : Return "MM-dd-yyyy"
                Case 11 : Return "yy/MM/dd"
                Case 111 : Return "yyyy/MM/dd"
                Case 12 : Return "yyMMdd"
                Case 112 : Return "yyyyMMdd"
                Case 14, 114 : Return "HH:mm:ss:fff"
                Case 20, 120 : Return "yyyy-MM-dd HH:mm:ss"
                Case 21, 121 : Return "yyyy-MM-dd HH:mm:ss.fff"
                Case 23 : Return "yyyy-MM-dd"
                Case 126 : Return "yyyy-MM-ddTHH:mm:ss.fff"
            End Select
            Return "MMM d yyyy h:mmtt"
        End Function
    End Class

    ''' <summary>DATEDIFF(unit, start, end): the unit boundaries crossed between the two dates.</summary>
    <SqliteFunction(Name:="T_DATEDIFF", Arguments:=3, FuncType:=FunctionType.Scalar)>
    Friend Class DateDiffFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args As Object()) As Object
            Dim a, b As DateTime
            If Not ParseDate(args(1), a) OrElse Not ParseDate(args(2), b) Then Return DBNull.Value
            Select Case CStr(args(0))
                Case "year", "yy", "yyyy" : Return CLng(b.Year - a.Year)
                Case "quarter", "qq", "q" : Return CLng((b.Year - a.Year) * 4 + (b.Month - 1) \ 3 - (a.Month - 1) \ 3)
                Case "month", "mm", "m" : Return CLng((b.Year - a.Year) * 12 + b.Month - a.Month)
                Case "week", "wk", "ww" : Return CLng((b.Date.AddDays(-b.DayOfWeek) - a.Date.AddDays(-a.DayOfWeek)).TotalDays / 7)
                Case "hour", "hh" : Return Ticks(a, b, TimeSpan.TicksPerHour)
                Case "minute", "mi", "n" : Return Ticks(a, b, TimeSpan.TicksPerMinute)
                Case "second", "ss", "s" : Return Ticks(a, b, TimeSpan.TicksPerSecond)
                Case "millisecond", "ms" : Return Ticks(a, b, TimeSpan.TicksPerMillisecond)
            End Select
            Return CLng((b.Date - a.Date).TotalDays)
        End Function

        Private Shared Function Ticks(ByVal a As DateTime, ByVal b As DateTime, ByVal unit As Long) As Long
            Return b.Ticks \ unit - a.Ticks \ unit
        End Function
    End Class

    ''' <summary>DATEADD(unit, number, date).</summary>
    <SqliteFunction(Name:="T_DATEADD", Arguments:=3, FuncType:=FunctionType.Scalar)>
    Friend Class DateAddFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args As Object()) As Object
            Dim d As DateTime
            If IsDBNull(args(1)) OrElse Not ParseDate(args(2), d) Then Return DBNull.Value
            ' The count goes through Convert.ToInt32, which rounds a fraction to the nearest
            ' integer (2.7 adds 3), unlike SQL Server, whose DATEADD truncates the fraction (2.7
            ' adds 2).
            Dim n As Integer = Convert.ToInt32(args(1), CultureInfo.InvariantCulture)
            Select Case CStr(args(0))
                Case "year", "yy", "yyyy" : d = d.AddYears(n)
                Case "quarter", "qq", "q" : d = d.AddMonths(3 * n)
                Case "month", "mm", "m" : d = d.AddMonths(n)
                Case "week", "wk", "ww" : d = d.AddDays(7 * n)
                Case "hour", "hh" : d = d.AddHours(n)
                Case "minute", "mi", "n" : d = d.AddMinutes(n)
                Case "second", "ss", "s" : d = d.AddSeconds(n)
                Case "millisecond", "ms" : d = d.AddMilliseconds(n)
                Case Else : d = d.AddDays(n)
            End Select
            Return DateText(d)
        End Function
    End Class

    ''' <summary>LEN(text): its length without trailing blanks.</summary>
    <SqliteFunction(Name:="LEN", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class LenFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args As Object()) As Object
            If IsDBNull(args(0)) Then Return DBNull.Value
            Return CLng(Convert.ToString(args(0), CultureInfo.InvariantCulture).TrimEnd(" "c).Length)
        End Function
    End Class

    ''' <summary>LEFT(text, n).</summary>
    <SqliteFunction(Name:="T_LEFT", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class LeftFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args As Object()) As Object
            If IsDBNull(args(0)) OrElse IsDBNull(args(1)) Then Return DBNull.Value
            Dim s As String = Convert.ToString(args(0), CultureInfo.InvariantCulture)
            ' A negative length is clamped to 0 and gives an empty string in this stub, unlike SQL
            ' Server, which raises an invalid length error for LEFT.
            Return s.Substring(0, Math.Max(0, Math.Min(s.Length, Convert.ToInt32(args(1)))))
        End Function
    End Class

    ''' <summary>RIGHT(text, n).</summary>
    <SqliteFunction(Name:="T_RIGHT", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class RightFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args As Object()) As Object
            If IsDBNull(args(0)) OrElse IsDBNull(args(1)) Then Return DBNull.Value
            Dim s As String = Convert.ToString(args(0), CultureInfo.InvariantCulture)
            ' A negative length is clamped to 0 and gives an empty string in this stub, unlike SQL
            ' Server, which raises an invalid length error for RIGHT.
            Dim n As Integer = Math.Max(0, Math.Min(s.Length, Convert.ToInt32(args(1))))
            Return s.Substring(s.Length - n)
        End Function
    End Class

End Namespace
