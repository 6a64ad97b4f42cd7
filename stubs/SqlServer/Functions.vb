' Stand-in for SQL Server (not available here): T-SQL functions that SQLite lacks, as SQLite functions.
Imports System.Globalization
Imports System.IO
Imports Mono.Data.Sqlite

Module TsqlFunctions
    Private ReadOnly 格式 As String() = {"yyyy/MM/dd", "yyyy/M/d", "yyyy/MM/dd HH:mm:ss", "yyyy/MM/dd HH:mm:ss:fff", "yyyy/MM/dd HH:mm:ss.fff",
        "yyyy/MM/dd-HH:mm:ss", "yyyy/MM/dd HH:mm", "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-ddTHH:mm:ss",
        "yyyy-MM-ddTHH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyyMMdd", "yyyy/MM/dd tt hh:mm:ss", "yyyy/M/d tt hh:mm:ss", "yyyy/M/d H:mm:ss"}

    Sub Register()
        For Each t In GetType(TsqlFunctions).Assembly.GetTypes()
            If t.IsSubclassOf(GetType(SqliteFunction)) Then SqliteFunction.RegisterFunction(t)
        Next
    End Sub

    ''' <summary>Reads a date the way SQL Server converts text to datetime.</summary>
    Function 日期(v As Object) As DateTime?
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
        If TypeOf v Is DateTime Then Return CDate(v)
        Dim s = Convert.ToString(v, CultureInfo.InvariantCulture).Trim()
        Dim d As DateTime
        If DateTime.TryParseExact(s, 格式, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
        If DateTime.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
        Return Nothing
    End Function

    Function 文字日期(d As DateTime) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
    End Function

    Function 空(v As Object) As Boolean
        Return v Is Nothing OrElse TypeOf v Is DBNull
    End Function

    Function 間隔(part As String) As String
        Select Case part.ToLowerInvariant()
            Case "year", "yy", "yyyy" : Return "year"
            Case "quarter", "qq", "q" : Return "quarter"
            Case "month", "mm", "m" : Return "month"
            Case "week", "wk", "ww" : Return "week"
            Case "hour", "hh" : Return "hour"
            Case "minute", "mi", "n" : Return "minute"
            Case "second", "ss", "s" : Return "second"
            Case "millisecond", "ms" : Return "millisecond"
            Case "weekday", "dw" : Return "weekday"
            ' An unknown part falls back to day, and so do dayofyear abbreviations such as dy. SQL
            ' Server rejects unknown parts and gives the day of the year for dy.
            Case Else : Return "day"
        End Select
    End Function
End Module

Public MustInherit Class 安全函式
    Inherits SqliteFunction
    Public Overrides Function Invoke(args As Object()) As Object
        Try
            Return 計算(args)
        Catch ex As Exception
            ' Any failure yields NULL where SQL Server raises an error, for example a failed
            ' TSQL_CONVERT.
            Return DBNull.Value
        End Try
    End Function
    Protected MustOverride Function 計算(a As Object()) As Object
End Class

<SqliteFunction(Name:="TSQL_GETDATE", Arguments:=0, FuncType:=FunctionType.Scalar)>
Public Class F_GETDATE : Inherits 安全函式
    Protected Overrides Function 計算(a As Object()) As Object
        Return 文字日期(DateTime.Now)
    End Function
End Class

<SqliteFunction(Name:="TSQL_LEN", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class F_LEN : Inherits 安全函式
    Protected Overrides Function 計算(a As Object()) As Object
        If 空(a(0)) Then Return DBNull.Value
        If TypeOf a(0) Is Byte() Then Return CLng(CType(a(0), Byte()).Length)
        Return CLng(Convert.ToString(a(0), CultureInfo.InvariantCulture).TrimEnd(" "c).Length)
    End Function
End Class

<SqliteFunction(Name:="TSQL_LEFT", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class F_LEFT : Inherits 安全函式
    Protected Overrides Function 計算(a As Object()) As Object
        If 空(a(0)) Then Return DBNull.Value
        Dim s = Convert.ToString(a(0), CultureInfo.InvariantCulture), n = CInt(a(1))
        ' A negative length gives an empty string here, where SQL Server raises an invalid-length
        ' error.
        Return If(n >= s.Length, s, s.Substring(0, Math.Max(0, n)))
    End Function
End Class

<SqliteFunction(Name:="TSQL_RIGHT", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class F_RIGHT : Inherits 安全函式
    Protected Overrides Function 計算(a As Object()) As Object
        If 空(a(0)) Then Return DBNull.Value
        Dim s = Convert.ToString(a(0), CultureInfo.InvariantCulture), n = CInt(a(1))
        Return If(n >= s.Length, s, s.Substring(s.Length - Math.Max(0, n)))
    End Function
End Class

<SqliteFunction(Name:="TSQL_REVERSE", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class F_REVERSE : Inherits 安全函式
    Protected Overrides Function 計算(a As Object()) As Object
        If 空(a(0)) Then Return DBNull.Value
        Return StrReverse(Convert.ToString(a(0), CultureInfo.InvariantCulture))
    End Function
End Class

<SqliteFunction(Name:="TSQL_CHARINDEX", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Public Class F_CHARINDEX : Inherits 安全函式
    Protected Overrides Function 計算(a As Object()) As Object
        If 空(a(0)) OrElse 空(a(1)) Then Return DBNull.Value
        Dim 起 = If(a.Length > 2, Math.Max(1, CInt(a(2))), 1)
        Dim s = CStr(a(1))
        If 起 > s.Length Then Return 0L
        ' An empty search string returns the start position (1 by default) here, while SQL Server
        ' returns 0.
        Return CLng(s.IndexOf(CStr(a(0)), 起 - 1, StringComparison.OrdinalIgnoreCase) + 1)
    End Function
End Class

<SqliteFunction(Name:="TSQL_YEAR", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class F_YEAR : Inherits 安全函式
    Protected Overrides Function 計算(a As Object()) As Object
        Dim d = 日期(a(0)) : Return If(d.HasValue, CObj(CLng(d.Value.Year)), DBNull.Value)
    End Function
End Class

<SqliteFunction(Name:="TSQL_MONTH", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class F_MONTH : Inherits 安全函式
    Protected Overrides Function 計算(a As Object()) As Object
        Dim d = 日期(a(0)) : Return If(d.HasValue, CObj(CLng(d.Value.Month)), DBNull.Value)
    End Function
End Class

<SqliteFunction(Name:="TSQL_DAY", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class F_DAY : Inherits 安全函式
    Protected Overrides Function 計算(a As Object()) As Object
        Dim d = 日期(a(0)) : Return If(d.HasValue, CObj(CLng(d.Value.Day)), DBNull.Value)
    End Function
End Class

<SqliteFunction(Name:="TSQL_DATEPART", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class F_DATEPART : Inherits 安全函式
    Protected Overrides Function 計算(a As Object()) As Object
        Dim d = 日期(a(1))
        If Not d.HasValue Then Return DBNull.Value
        Dim t = d.Value
        Select Case 間隔(CStr(a(0)))
            Case "year" : Return CLng(t.Year)
            Case "quarter" : Return CLng((t.Month - 1) \ 3 + 1)
            Case "month" : Return CLng(t.Month)
            Case "week" : Return CLng(CultureInfo.InvariantCulture.Calendar.GetWeekOfYear(t, CalendarWeekRule.FirstDay, DayOfWeek.Sunday))
            ' Sunday is always 1, as under SQL Server's default DATEFIRST 7; SET DATEFIRST has no
            ' effect here.
            Case "weekday" : Return CLng(t.DayOfWeek) + 1
            Case "hour" : Return CLng(t.Hour)
            Case "minute" : Return CLng(t.Minute)
            Case "second" : Return CLng(t.Second)
            Case "millisecond" : Return CLng(t.Millisecond)
            Case Else : Return CLng(t.Day)
        End Select
    End Function
End Class

<SqliteFunction(Name:="TSQL_DATEDIFF", Arguments:=3, FuncType:=FunctionType.Scalar)>
Public Class F_DATEDIFF : Inherits 安全函式
    Protected Overrides Function 計算(a As Object()) As Object
        Dim x = 日期(a(1)), y = 日期(a(2))
        If Not x.HasValue OrElse Not y.HasValue Then Return DBNull.Value
        Dim p = x.Value, q = y.Value
        Select Case 間隔(CStr(a(0)))
            Case "year" : Return CLng(q.Year - p.Year)
            Case "quarter" : Return CLng((q.Year * 4 + (q.Month - 1) \ 3) - (p.Year * 4 + (p.Month - 1) \ 3))
            Case "month" : Return CLng((q.Year * 12 + q.Month) - (p.Year * 12 + p.Month))
            Case "week" : Return CLng(Math.Floor((q.Date.AddDays(-CInt(q.DayOfWeek)) - p.Date.AddDays(-CInt(p.DayOfWeek))).TotalDays / 7))
            Case "hour" : Return CLng((q.Date.AddHours(q.Hour) - p.Date.AddHours(p.Hour)).TotalHours)
            Case "minute" : Return CLng(Math.Floor((New DateTime(q.Year, q.Month, q.Day, q.Hour, q.Minute, 0) - New DateTime(p.Year, p.Month, p.Day, p.Hour, p.Minute, 0)).TotalMinutes))
            ' The elapsed seconds are floored instead of counting second boundaries, so
            ' 00:00:00.900 to 00:00:01.100 gives 0 where SQL Server gives 1.
            Case "second" : Return CLng(Math.Floor((q - p).TotalSeconds))
            Case "millisecond" : Return CLng((q - p).TotalMilliseconds)
            Case Else : Return CLng((q.Date - p.Date).TotalDays)
        End Select
    End Function
End Class

<SqliteFunction(Name:="TSQL_DATEADD", Arguments:=3, FuncType:=FunctionType.Scalar)>
Public Class F_DATEADD : Inherits 安全函式
    Protected Overrides Function 計算(a As Object()) As Object
        Dim d = 日期(a(2))
        If Not d.HasValue OrElse 空(a(1)) Then Return DBNull.Value
        ' CInt rounds a fractional count, so 1.5 gives 2, while SQL Server's DATEADD truncates it
        ' to 1.
        Dim n = CInt(Convert.ToDouble(a(1))), t = d.Value
        Select Case 間隔(CStr(a(0)))
            Case "year" : t = t.AddYears(n)
            Case "quarter" : t = t.AddMonths(3 * n)
            Case "month" : t = t.AddMonths(n)
            Case "week" : t = t.AddDays(7 * n)
            Case "hour" : t = t.AddHours(n)
            Case "minute" : t = t.AddMinutes(n)
            Case "second" : t = t.AddSeconds(n)
            Case "millisecond" : t = t.AddMilliseconds(n)
            Case Else : t = t.AddDays(n)
        End Select
        Return 文字日期(t)
    End Function
End Class

''' <summary>CONVERT(type, value [, style]) for the types and date styles the program uses.</summary>
<SqliteFunction(Name:="TSQL_CONVERT", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Public Class F_CONVERT : Inherits 安全函式
    Protected Overrides Function 計算(a As Object()) As Object
        Dim v = a(1)
        If 空(v) Then Return DBNull.Value
        Dim t = CStr(a(0)).ToLowerInvariant()
        Dim 樣式 = If(a.Length > 2 AndAlso Not 空(a(2)), CInt(a(2)), -1)
        If t.StartsWith("int") OrElse t.StartsWith("bigint") OrElse t.StartsWith("smallint") OrElse t.StartsWith("tinyint") Then
            ' A string with a fraction such as '1.5' is truncated to 1, where SQL Server fails to
            ' convert it to an integer type.
            If TypeOf v Is String Then Return CLng(Math.Truncate(Double.Parse(CStr(v).Trim(), CultureInfo.InvariantCulture)))
            Return CLng(Math.Truncate(Convert.ToDouble(v)))
        End If
        If t.StartsWith("float") OrElse t.StartsWith("real") OrElse t.StartsWith("decimal") OrElse t.StartsWith("numeric") OrElse t.StartsWith("money") Then
            Return Double.Parse(Convert.ToString(v, CultureInfo.InvariantCulture).Trim(), CultureInfo.InvariantCulture)
        End If
        If t.StartsWith("bit") Then
            Dim s = Convert.ToString(v, CultureInfo.InvariantCulture).Trim().ToLowerInvariant()
            ' Any text other than false, 0 or empty gives 1, for example 'abc', where SQL Server
            ' raises a conversion error.
            Return If(s = "true" OrElse (s <> "false" AndAlso s <> "0" AndAlso s <> ""), 1L, 0L)
        End If
        ' The style is ignored for date targets, so style 103 does not make '01/02/2020' read day
        ' first.
        If t.StartsWith("date") OrElse t.StartsWith("smalldatetime") Then
            Dim d = 日期(v)
            If Not d.HasValue Then Return DBNull.Value
            Return If(t = "date", d.Value.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture), 文字日期(d.Value))
        End If
        If 樣式 >= 0 Then
            Dim d = 日期(v)
            If d.HasValue Then
                Dim f As String
                Select Case 樣式
                    Case 111 : f = "yyyy/MM/dd"
                    Case 112 : f = "yyyyMMdd"
                    Case 23 : f = "yyyy-MM-dd"
                    Case 108, 8 : f = "HH:mm:ss"
                    Case 120, 20 : f = "yyyy-MM-dd HH:mm:ss"
                    Case 121, 21 : f = "yyyy-MM-dd HH:mm:ss.fff"
                    Case 101 : f = "MM/dd/yyyy"
                    Case 103 : f = "dd/MM/yyyy"
                    Case Else : f = "yyyy-MM-dd HH:mm:ss"
                End Select
                Return d.Value.ToString(f, CultureInfo.InvariantCulture)
            End If
        End If
        If TypeOf v Is Double Then Return CDbl(v).ToString("R", CultureInfo.InvariantCulture)
        Return Convert.ToString(v, CultureInfo.InvariantCulture)
    End Function
End Class

''' <summary>BULKCOLUMN of OPENROWSET(BULK 'file', SINGLE_BLOB): the file from this machine's disk.</summary>
<SqliteFunction(Name:="TSQL_READFILE", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class F_READFILE : Inherits 安全函式
    Protected Overrides Function 計算(a As Object()) As Object
        Dim f = CStr(a(0)).Replace("\"c, "/"c)
        If Not File.Exists(f) Then Return DBNull.Value
        Return File.ReadAllBytes(f)
    End Function
End Class

<SqliteFunction(Name:="TSQL_DB_NAME", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class F_DB_NAME : Inherits 安全函式
    Protected Overrides Function 計算(a As Object()) As Object
        Dim l = Catalogs.全部(), i = CInt(a(0)) - 5
        Return If(i >= 0 AndAlso i < l.Count, CObj(l(i)), DBNull.Value)
    End Function
End Class
