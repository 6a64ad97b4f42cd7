' Stand-in for SQL Server (not available here): catalogs kept as SQLite files, typed results.
Imports System.IO
Imports System.Text
Imports Mono.Data.Sqlite

Enum ColType
    NVarChar
    Int
    BigInt
    Float
    Bit
    DateTime
    [Decimal]
    VarBinary
End Enum

Class ColumnInfo
    Public Name As String, 型別 As ColType, Max As Boolean, Precision As Integer = 38, Scale As Integer
End Class

Class Result
    Public Columns As List(Of ColumnInfo), Rows As New List(Of Object())
    Public Affected As Long = -1, Command As UShort
End Class

Class SqlError
    Inherits Exception
    Public 號碼 As Integer
    Sub New(n As Integer, m As String)
        MyBase.New(m) : 號碼 = n
    End Sub
End Class

Module Catalogs
    Public 資料夾, 結構夾 As String
    ' The login's default database, used when a login names no catalog: only the image catalog's connection
    ' (ConString2) can, when a contract has no 簽回檔圖庫.
    Public 預設資料庫 As String = "MIVETRO-IMAGE-01"
    Private ReadOnly 建立鎖 As New Object

    Sub Init(dataDir As String, schemaDir As String)
        資料夾 = Path.GetFullPath(dataDir) : 結構夾 = Path.GetFullPath(schemaDir)
        Directory.CreateDirectory(資料夾)
        TsqlFunctions.Register()
    End Sub

    Function 檔案(名稱 As String) As String
        Return Path.Combine(資料夾, 名稱 & ".sqlite")
    End Function

    Function 結構檔(名稱 As String) As String
        If Not Directory.Exists(結構夾) Then Return Nothing
        For Each f In Directory.GetFiles(結構夾, "*.sql")
            If String.Equals(Path.GetFileNameWithoutExtension(f), 名稱, StringComparison.OrdinalIgnoreCase) Then Return f
        Next
        Return Nothing
    End Function

    ''' <summary>The catalog's SQLite file; created from SCHEMADIR/名稱.sql the first time it is opened.</summary>
    Function 確保(名稱 As String) As String
        If 名稱.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 OrElse 名稱 = "" Then
            Throw New SqlError(4060, "Cannot open database """ & 名稱 & """ requested by the login. The login failed.")
        End If
        Dim f = 檔案(名稱)
        SyncLock 建立鎖
            If File.Exists(f) Then Return f
            ' A catalog with no file yet is built from its schema script the first time it is
            ' opened, where SQL Server would fail the login; the login fails here only when no
            ' script exists.
            Dim 腳本 = 結構檔(名稱)
            If 腳本 Is Nothing Then Throw New SqlError(4060, "Cannot open database """ & 名稱 & """ requested by the login. The login failed.")
            Try
                Using s As New DbSession(名稱, f)
                    s.RunScript(File.ReadAllText(腳本))
                End Using
            Catch
                SqliteConnection.ClearAllPools()
                If File.Exists(f) Then File.Delete(f)
                Throw
            End Try
            Console.WriteLine("created catalog " & 名稱 & " from " & 腳本)
        End SyncLock
        Return f
    End Function

    Function 全部() As List(Of String)
        Dim l As New List(Of String)
        For Each f In Directory.GetFiles(資料夾, "*.sqlite") : l.Add(Path.GetFileNameWithoutExtension(f)) : Next
        l.Sort(StringComparer.OrdinalIgnoreCase)
        Return l
    End Function
End Module

''' <summary>One login's work on one catalog.</summary>
Class DbSession
    Implements IDisposable
    Public ReadOnly 資料庫 As String
    Private ReadOnly 連線 As SqliteConnection
    Private ReadOnly 已附加 As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

    Sub New(名稱 As String)
        Me.New(名稱, Catalogs.確保(名稱))
    End Sub

    Sub New(名稱 As String, f As String)
        資料庫 = 名稱
        ' Mono.Data.Sqlite sets the journal mode on every Open: keep it WAL so that sessions do not block each other.
        連線 = New SqliteConnection("Data Source=" & f & ";Version=3;Pooling=False;Journal Mode=WAL;Default Timeout=60")
        連線.Open()
        非查詢("PRAGMA busy_timeout = 60000")
    End Sub

    Private Sub 非查詢(sql As String)
        Using c As New SqliteCommand(sql, 連線) : c.ExecuteNonQuery() : End Using
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        連線.Close() : 連線.Dispose()
    End Sub

    Sub RunScript(script As String)
        For Each 批 In Translator.SplitGo(script)
            Dim e As SqlError = Nothing
            Execute(批, Nothing, e)
            If e IsNot Nothing Then Throw e
        Next
    End Sub

    ''' <summary>Runs a T-SQL batch; results of the statements before a failing one are kept.</summary>
    Function Execute(tsql As String, 參數 As Dictionary(Of String, Object), ByRef 錯誤 As SqlError) As List(Of Result)
        Dim 結果 As New List(Of Result)
        Try
            For Each st In Translator.Translate(tsql, 資料庫)
                For Each db In st.Catalogs : 附加(db) : Next
                For Each f In st.Files
                    If Not File.Exists(f) Then Throw New SqlError(4860, "Cannot bulk load. The file """ & f & """ does not exist or you don't have file access rights.")
                Next
                If st.NoOp Then
                    結果.Add(New Result With {.Command = st.Command})
                    Continue For
                End If
                Dim sql = st.Sql
                If sql.Contains("sys_master_files") OrElse sql.Contains("sys_databases") Then 系統檢視()
                If st.Pivot Then sql = Translator.Pivot(sql, AddressOf 欄名)
                結果.Add(執行一句(sql, 參數, st.Command, st.Hints))
            Next
        Catch ex As SqlError
            錯誤 = ex
        Catch ex As SqliteException
            錯誤 = 轉換錯誤(ex.Message)
        Catch ex As Exception
            錯誤 = New SqlError(50000, ex.Message)
        End Try
        Return 結果
    End Function

    Private Shared Function 轉換錯誤(m As String) As SqlError
        m = m.Replace("SQLite error" & vbLf, "").Replace("SQLite error" & vbCrLf, "").Trim()
        Dim k = System.Text.RegularExpressions.Regex.Match(m, "no such table: (?:\w+\.)?(.+)$")
        If k.Success Then Return New SqlError(208, "Invalid object name '" & k.Groups(1).Value & "'.")
        k = System.Text.RegularExpressions.Regex.Match(m, "no such column: (.+)$")
        If k.Success Then Return New SqlError(207, "Invalid column name '" & k.Groups(1).Value & "'.")
        ' Every SQLite UNIQUE failure becomes error 2627 with a primary-key message, even for a
        ' unique index, for which SQL Server reports 2601.
        If m.Contains("UNIQUE constraint failed") Then Return New SqlError(2627, "Violation of PRIMARY KEY constraint. Cannot insert duplicate key (" & m & ").")
        ' Any other SQLite error is reported as 102, SQL Server's syntax-error number, whatever
        ' its real cause.
        Return New SqlError(102, m)
    End Function

    Private Sub 附加(db As String)
        If String.Equals(db, 資料庫, StringComparison.OrdinalIgnoreCase) OrElse 已附加.Contains(db) Then Return
        Dim f = Catalogs.確保(db)
        非查詢("ATTACH DATABASE '" & f.Replace("'", "''") & "' AS [" & db & "]")
        已附加.Add(db)
    End Sub

    Private Function 欄名(sql As String) As List(Of String)
        Dim l As New List(Of String)
        Using c As New SqliteCommand("SELECT * FROM (" & sql & ") LIMIT 0", 連線), r = c.ExecuteReader()
            For i = 0 To r.FieldCount - 1 : l.Add(r.GetName(i)) : Next
        End Using
        Return l
    End Function

    ''' <summary>sys.master_files / sys.databases: one data and one log file row for each catalog file.</summary>
    Private Sub 系統檢視()
        非查詢("CREATE TEMP TABLE IF NOT EXISTS sys_master_files (database_id INTEGER, file_id INTEGER, name TEXT, physical_name TEXT, type INTEGER, type_desc TEXT, state_desc TEXT, size INTEGER)")
        非查詢("CREATE TEMP TABLE IF NOT EXISTS sys_databases (database_id INTEGER, name TEXT, state_desc TEXT, recovery_model_desc TEXT, create_date TEXT)")
        非查詢("DELETE FROM temp.sys_master_files") : 非查詢("DELETE FROM temp.sys_databases")
        Dim 名單 = Catalogs.全部()
        For i = 0 To 名單.Count - 1
            ' Catalogs get database_id 5 upward in name order and no system databases are listed,
            ' unlike SQL Server, where ids 1 to 4 are master, tempdb, model and msdb; F_DB_NAME
            ' uses the same numbering.
            Dim f = Catalogs.檔案(名單(i)), id = i + 5
            For Each 類 In {0, 1}
                ' The log row points at the SQLite -wal file. As in SQL Server, size counts 8 KB
                ' pages rounded up, so 8193 bytes gives 2.
                Dim 實體 = If(類 = 0, f, f & "-wal")
                Dim 大小 = If(File.Exists(實體), New FileInfo(實體).Length, 0L)
                Using c As New SqliteCommand("INSERT INTO temp.sys_master_files VALUES (@i, @f, @n, @p, @t, @d, 'ONLINE', @s)", 連線)
                    c.Parameters.AddWithValue("@i", id) : c.Parameters.AddWithValue("@f", 類 + 1)
                    c.Parameters.AddWithValue("@n", 名單(i) & If(類 = 0, "", "_log")) : c.Parameters.AddWithValue("@p", 實體)
                    c.Parameters.AddWithValue("@t", 類) : c.Parameters.AddWithValue("@d", If(類 = 0, "ROWS", "LOG"))
                    c.Parameters.AddWithValue("@s", (大小 + 8191) \ 8192)
                    c.ExecuteNonQuery()
                End Using
            Next
            ' recovery_model_desc is always SIMPLE, and create_date is the file's creation time
            ' stored as text.
            Using c As New SqliteCommand("INSERT INTO temp.sys_databases VALUES (@i, @n, 'ONLINE', 'SIMPLE', @d)", 連線)
                c.Parameters.AddWithValue("@i", id) : c.Parameters.AddWithValue("@n", 名單(i))
                c.Parameters.AddWithValue("@d", File.GetCreationTime(f).ToString("yyyy-MM-dd HH:mm:ss.fff"))
                c.ExecuteNonQuery()
            End Using
        Next
    End Sub

    Private Shared Function 參數值(v As Object) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        If TypeOf v Is DateTime Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff")
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        ' Decimal parameters are bound as Double, so digits beyond double precision are rounded,
        ' unlike SQL Server's exact decimal.
        If TypeOf v Is Decimal Then Return CDbl(v)
        Return v
    End Function

    Private Function 執行一句(sql As String, 參數 As Dictionary(Of String, Object), 指令 As UShort, 提示 As Dictionary(Of String, String)) As Result
        Using c As New SqliteCommand(sql, 連線)
            If 參數 IsNot Nothing Then
                For Each kv In 參數
                    Dim n = If(kv.Key.StartsWith("@"), kv.Key, "@" & kv.Key)
                    If System.Text.RegularExpressions.Regex.IsMatch(sql, System.Text.RegularExpressions.Regex.Escape(n) & "(?!\w)", System.Text.RegularExpressions.RegexOptions.IgnoreCase) Then
                        c.Parameters.Add(New SqliteParameter(n, 參數值(kv.Value)))
                    End If
                Next
            End If
            Dim r As New Result With {.Command = 指令}
            Using rd = c.ExecuteReader()
                If rd.FieldCount > 0 Then
                    r.Columns = New List(Of ColumnInfo)
                    Dim 宣告(rd.FieldCount - 1) As String
                    For i = 0 To rd.FieldCount - 1
                        r.Columns.Add(New ColumnInfo With {.Name = rd.GetName(i)})
                        Try : 宣告(i) = rd.GetDataTypeName(i) : Catch : 宣告(i) = "" : End Try
                        If String.IsNullOrEmpty(宣告(i)) AndAlso 提示 IsNot Nothing AndAlso 提示.ContainsKey(rd.GetName(i)) Then 宣告(i) = 提示(rd.GetName(i))
                    Next
                    While rd.Read()
                        Dim v(rd.FieldCount - 1) As Object
                        For i = 0 To rd.FieldCount - 1 : v(i) = rd.GetValue(i) : Next
                        r.Rows.Add(v)
                    End While
                    For i = 0 To r.Columns.Count - 1
                        定型(r, i, 宣告(i))
                        ' An unnamed expression has no column name in SQL Server.
                        Dim n = r.Columns(i).Name
                        If 宣告(i) = "" AndAlso n.Contains("(") AndAlso Not sql.Contains("""" & n.Replace("""", """""") & """") AndAlso Not sql.Contains("'" & n & "'") Then r.Columns(i).Name = ""
                    Next
                Else
                    r.Affected = If(指令 = Translator.CMD_INSERT OrElse 指令 = Translator.CMD_UPDATE OrElse 指令 = Translator.CMD_DELETE OrElse 指令 = Translator.CMD_SELECTINTO, Math.Max(0, rd.RecordsAffected), -1)
                End If
            End Using
            Return r
        End Using
    End Function

    ''' <summary>Types a result column as SQL Server would: the schema's declared type, else from the values.</summary>
    Private Shared Sub 定型(r As Result, i As Integer, 宣告 As String)
        Dim c = r.Columns(i)
        宣告 = If(宣告, "").ToUpperInvariant()
        Dim 型 As ColType? = Nothing
        If 宣告.StartsWith("TS") Then
            If 宣告.StartsWith("TSNVARCHAR") Then
                型 = ColType.NVarChar
            ElseIf 宣告.StartsWith("TSBIGINT") Then
                型 = ColType.BigInt
            ElseIf 宣告.StartsWith("TSINT") Then
                型 = ColType.Int
            ElseIf 宣告.StartsWith("TSFLOAT") Then
                型 = ColType.Float
            ElseIf 宣告.StartsWith("TSBIT") Then
                型 = ColType.Bit
            ElseIf 宣告.StartsWith("TSDATETIME") Then
                型 = ColType.DateTime
            ElseIf 宣告.StartsWith("TSVARBINARY") Then
                型 = ColType.VarBinary
            ElseIf 宣告.StartsWith("TSDECIMAL") Then
                型 = ColType.Decimal
                Dim p = 宣告.Split("_"c)
                If p.Length >= 3 Then c.Precision = CInt(p(1)) : c.Scale = CInt(p(2))
            End If
        End If
        If 型.HasValue AndAlso 轉型(r, i, 型.Value, True) Then c.型別 = 型.Value : 收尾(r, i) : Return
        ' From the values: integers, reals, text, blobs.
        Dim 有整數 = False, 有實數 = False, 有文字 = False, 有位元組 = False, 大整數 = False
        For Each row In r.Rows
            Dim v = row(i)
            If TypeOf v Is Long OrElse TypeOf v Is Integer Then
                有整數 = True : If CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue Then 大整數 = True
            ElseIf TypeOf v Is Double OrElse TypeOf v Is Decimal OrElse TypeOf v Is Single Then
                有實數 = True
            ElseIf TypeOf v Is Byte() Then
                有位元組 = True
            ElseIf TypeOf v Is Boolean OrElse TypeOf v Is DateTime Then
                有文字 = True
            ElseIf Not (v Is Nothing OrElse TypeOf v Is DBNull) Then
                有文字 = True
            End If
        Next
        Dim t As ColType
        If 有文字 Then
            t = ColType.NVarChar
        ElseIf 有位元組 Then
            t = ColType.VarBinary
        ElseIf 有實數 Then
            t = ColType.Float
        ElseIf 有整數 Then
            t = If(大整數, ColType.BigInt, ColType.Int)
        Else
            t = ColType.NVarChar
        End If
        轉型(r, i, t, False) : c.型別 = t : 收尾(r, i)
    End Sub

    Private Shared Sub 收尾(r As Result, i As Integer)
        Dim c = r.Columns(i)
        If c.型別 <> ColType.NVarChar Then Return
        For Each row In r.Rows
            ' nvarchar(max) is inferred only from a value longer than 4000 characters, not from
            ' the declared column as in SQL Server.
            If TypeOf row(i) Is String AndAlso CStr(row(i)).Length > 4000 Then c.Max = True
        Next
    End Sub

    ''' <summary>Converts column i's values to t; False (nothing changed) when a value does not fit.</summary>
    Private Shared Function 轉型(r As Result, i As Integer, t As ColType, 試 As Boolean) As Boolean
        Dim 新(r.Rows.Count - 1) As Object
        For k = 0 To r.Rows.Count - 1
            Dim v = r.Rows(k)(i)
            If v Is Nothing OrElse TypeOf v Is DBNull Then 新(k) = DBNull.Value : Continue For
            Try
                Select Case t
                    Case ColType.NVarChar
                        If TypeOf v Is Byte() Then
                            新(k) = Encoding.UTF8.GetString(CType(v, Byte()))
                        ElseIf TypeOf v Is Double Then
                            新(k) = CDbl(v).ToString("R", Globalization.CultureInfo.InvariantCulture)
                        Else
                            新(k) = Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
                        End If
                    Case ColType.Int : 新(k) = CInt(數值(v))
                    Case ColType.BigInt : 新(k) = CLng(數值(v))
                    Case ColType.Float : 新(k) = CDbl(數值(v))
                    Case ColType.Decimal : 新(k) = CDec(數值(v))
                    Case ColType.Bit
                        If TypeOf v Is String Then
                            Dim s = CStr(v).Trim().ToLowerInvariant()
                            If s = "" Then
                                新(k) = False
                            ElseIf s = "true" OrElse s = "1" Then
                                新(k) = True
                            ElseIf s = "false" OrElse s = "0" Then
                                新(k) = False
                            Else
                                Return False
                            End If
                        Else
                            新(k) = CDbl(v) <> 0
                        End If
                    Case ColType.DateTime
                        Dim d = If(TypeOf v Is String AndAlso CStr(v).Trim() = "", New DateTime(1900, 1, 1), TsqlFunctions.日期(v))
                        If Not d.HasValue Then Return False
                        新(k) = d.Value
                    Case ColType.VarBinary
                        If TypeOf v Is Byte() Then 新(k) = v Else 新(k) = Encoding.UTF8.GetBytes(CStr(v))
                End Select
            Catch ex As Exception
                If 試 Then Return False
                新(k) = DBNull.Value
            End Try
        Next
        For k = 0 To r.Rows.Count - 1 : r.Rows(k)(i) = 新(k) : Next
        Return True
    End Function

    Private Shared Function 數值(v As Object) As Double
        If TypeOf v Is String Then
            ' SQL Server stores '' written into a number column as 0.
            Dim s = CStr(v).Trim()
            If s = "" Then Return 0
            If s.ToLowerInvariant() = "true" Then Return 1
            If s.ToLowerInvariant() = "false" Then Return 0
            Return Double.Parse(s, Globalization.CultureInfo.InvariantCulture)
        End If
        Return Convert.ToDouble(v)
    End Function
End Class
