' Stand-in for SQL Server (not available here): rule-based translation of the program's T-SQL to SQLite.
Imports System.Text
Imports System.Text.RegularExpressions

Class Statement
    Public Sql As String, NoOp As Boolean, Pivot As Boolean, Command As UShort
    Public Catalogs As New List(Of String), Files As New List(Of String)
    Public Hints As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
End Class

Module Translator
    Public Const CMD_SELECT As UShort = &HC1, CMD_SELECTINTO As UShort = &HC2, CMD_INSERT As UShort = &HC3
    Public Const CMD_DELETE As UShort = &HC4, CMD_UPDATE As UShort = &HC5
    Private Const RO As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline
    Private ReadOnly 字 As String = ChrW(1), 括 As String = ChrW(2)

    ''' <summary>Splits a script into batches at lines that hold only GO.</summary>
    Function SplitGo(script As String) As List(Of String)
        Dim l As New List(Of String), sb As New StringBuilder
        For Each line In script.Replace(vbCrLf, vbLf).Split(ChrW(10))
            ' A count after GO (such as GO 5) is not recognised, so that line stays inside the
            ' batch, unlike sqlcmd, which runs the batch that many times.
            If line.Trim().Equals("GO", StringComparison.OrdinalIgnoreCase) Then
                l.Add(sb.ToString()) : sb.Clear()
            Else
                sb.Append(line).Append(vbLf)
            End If
        Next
        l.Add(sb.ToString())
        Return l.FindAll(Function(s) s.Trim() <> "")
    End Function

    ''' <summary>Hides string literals (字 n 字) and bracketed / quoted names (括 n 括); drops comments.</summary>
    Private Function 遮蔽(s As String, 表 As List(Of String)) As String
        Dim sb As New StringBuilder, i = 0
        While i < s.Length
            Dim c = s(i)
            If c = "'"c OrElse c = "["c OrElse c = """"c Then
                Dim 結束 = If(c = "["c, "]"c, c), j = i + 1, v As New StringBuilder
                While j < s.Length
                    If s(j) = 結束 Then
                        If j + 1 < s.Length AndAlso s(j + 1) = 結束 Then v.Append(結束) : j += 2 : Continue While
                        Exit While
                    End If
                    v.Append(s(j)) : j += 1
                End While
                表.Add(v.ToString())
                Dim 記號 = If(c = "'"c, 字, 括)
                sb.Append(記號).Append(表.Count - 1).Append(記號)
                i = j + 1
            ElseIf c = "-"c AndAlso i + 1 < s.Length AndAlso s(i + 1) = "-"c Then
                While i < s.Length AndAlso s(i) <> ChrW(10) : i += 1 : End While
            ElseIf c = "/"c AndAlso i + 1 < s.Length AndAlso s(i + 1) = "*"c Then
                Dim k = s.IndexOf("*/", i + 2)
                i = If(k < 0, s.Length, k + 2) : sb.Append(" ")
            Else
                sb.Append(c) : i += 1
            End If
        End While
        Return sb.ToString()
    End Function

    Private Function 還原(s As String, 表 As List(Of String)) As String
        s = Regex.Replace(s, 字 & "(\d+)" & 字, Function(m)
                                                     Dim v = 表(CInt(m.Groups(1).Value))
                                                     If v.Equals("True", StringComparison.OrdinalIgnoreCase) Then Return "1"
                                                     If v.Equals("False", StringComparison.OrdinalIgnoreCase) Then Return "0"
                                                     Return "'" & v.Replace("'", "''") & "'"
                                                 End Function)
        Return Regex.Replace(s, 括 & "(\d+)" & 括, Function(m) """" & 表(CInt(m.Groups(1).Value)).Replace("""", """""") & """")
    End Function

    ''' <summary>Splits a batch at ; and before a statement keyword at the outer level.</summary>
    Private Function 分句(s As String) As List(Of String)
        Dim l As New List(Of String), 深 = 0, 起 = 0
        Dim 句首 = New Regex("\G(INSERT|UPDATE|DELETE|CREATE|DROP|ALTER|TRUNCATE|USE|DBCC|BACKUP|CHECKPOINT|EXEC|EXECUTE)\b", RegexOptions.IgnoreCase)
        For i = 0 To s.Length - 1
            Dim c = s(i)
            If c = "("c Then
                深 += 1
            ElseIf c = ")"c Then
                深 -= 1
            ElseIf c = ";"c AndAlso 深 = 0 Then
                l.Add(s.Substring(起, i - 起)) : 起 = i + 1
            ElseIf 深 = 0 AndAlso i > 起 AndAlso Not Char.IsLetterOrDigit(s(i - 1)) AndAlso s(i - 1) <> "_"c AndAlso 句首.IsMatch(s, i) Then
                Dim 前 = s.Substring(起, i - 起).Trim()
                Dim 上字 = Regex.Match(前, "(\w+)$").Value.ToUpperInvariant()
                Dim 是ALTER = 前.StartsWith("ALTER", StringComparison.OrdinalIgnoreCase)
                If 前 <> "" AndAlso 上字 <> "ON" AndAlso 上字 <> "FOR" AndAlso 上字 <> "OF" AndAlso Not 是ALTER Then
                    l.Add(s.Substring(起, i - 起)) : 起 = i
                End If
            End If
        Next
        l.Add(s.Substring(起))
        Return l.FindAll(Function(x) x.Trim() <> "")
    End Function

    Function Translate(tsql As String, 目前 As String) As List(Of Statement)
        Dim 表 As New List(Of String)
        Dim 結果 As New List(Of Statement)
        For Each 句 In 分句(遮蔽(tsql, 表))
            結果.Add(單句(句.Trim(), 表, 目前))
        Next
        Return 結果
    End Function

    Private Function 名(m As String, 表 As List(Of String)) As String
        Dim k = Regex.Match(m, 括 & "(\d+)" & 括)
        Return If(k.Success, 表(CInt(k.Groups(1).Value)), m)
    End Function

    Private Function 單句(s As String, 表 As List(Of String), 目前 As String) As Statement
        Dim st As New Statement
        Dim 首 = Regex.Match(s, "^\w+").Value.ToUpperInvariant()
        Select Case 首
            Case "SELECT" : st.Command = CMD_SELECT
            Case "INSERT" : st.Command = CMD_INSERT
            Case "UPDATE" : st.Command = CMD_UPDATE
            Case "DELETE" : st.Command = CMD_DELETE
        End Select
        ' Server administration that has no meaning for a SQLite file (the LOG truncation among them).
        If Regex.IsMatch(s, "^(USE|DBCC|BACKUP|CHECKPOINT|PRINT|SET\s+(NOCOUNT|FMTONLY|NO_BROWSETABLE|ANSI_\w+|QUOTED_IDENTIFIER|ARITHABORT|XACT_ABORT|DATEFORMAT|LANGUAGE|TEXTSIZE|LOCK_TIMEOUT|IMPLICIT_TRANSACTIONS|CONCAT_NULL_YIELDS_NULL|NUMERIC_ROUNDABORT|TRANSACTION\s+ISOLATION)|ALTER\s+DATABASE|(EXEC|EXECUTE)\s+(sp_dboption|sp_helpfile|sp_resetstatus))\b", RO) Then
            ' USE does not switch the current database and SET options such as NOCOUNT or
            ' XACT_ABORT have no effect, unlike SQL Server.
            st.NoOp = True : Return st
        End If
        ' Every other EXEC fails with 2812, so no stored procedure can run here.
        If Regex.IsMatch(s, "^(EXEC|EXECUTE)\b", RO) Then Throw New SqlError(2812, "Could not find stored procedure '" & Regex.Replace(s, "^(EXEC|EXECUTE)\s+", "", RO) & "'.")

        ' N'..' literals (also written N '..').
        s = Regex.Replace(s, "(?<![\w" & 字 & 括 & "])N\s*(?=" & 字 & ")", "", RegexOptions.IgnoreCase)
        ' sys.master_files / sys.databases.
        s = Regex.Replace(s, "(\bmaster\s*\.\s*)?\bsys\s*\.\s*(master_files|databases)\b", "temp.sys_$2", RegexOptions.IgnoreCase)
        s = Regex.Replace(s, "\bDB_NAME\s*\(\s*\)", 字 & 表.Count & 字) : 表.Add(目前)
        ' [db].dbo.t, db..t, dbo.t
        s = Regex.Replace(s, "(?<![\w.])(?<db>" & 括 & "\d+" & 括 & "|[A-Za-z_]\w*)\s*\.\s*(?<s>dbo|" & 括 & "\d+" & 括 & ")?\s*\.(?=\s*[\w" & 括 & "])",
            Function(m)
                If m.Groups("s").Success AndAlso Not 名(m.Groups("s").Value, 表).Equals("dbo", StringComparison.OrdinalIgnoreCase) Then Return m.Value
                Dim db = 名(m.Groups("db").Value, 表)
                If db.Equals(目前, StringComparison.OrdinalIgnoreCase) Then Return ""
                If Not st.Catalogs.Contains(db) Then st.Catalogs.Add(db)
                表.Add(db)
                Return 括 & (表.Count - 1) & 括 & "."
            End Function, RegexOptions.IgnoreCase)
        s = Regex.Replace(s, "(?<![\w.]|" & 括 & ")(?<s>dbo|" & 括 & "\d+" & 括 & ")\s*\.(?=\s*[\w" & 括 & "])",
            Function(m) If(名(m.Groups("s").Value, 表).Equals("dbo", StringComparison.OrdinalIgnoreCase), "", m.Value), RegexOptions.IgnoreCase)
        ' OPENROWSET(BULK 'file', SINGLE_BLOB) AS x ... BULKCOLUMN
        Dim 檔 = Regex.Match(s, "\bFROM\s+OPENROWSET\s*\(\s*BULK\s+(?<p>" & 字 & "\d+" & 字 & ")\s*,\s*SINGLE_(BLOB|CLOB|NCLOB)\s*\)\s*(AS\s+)?(?<a>\w+)", RegexOptions.IgnoreCase)
        If 檔.Success Then
            Dim p = 檔.Groups("p").Value
            st.Files.Add(名(p.Replace(字, 括), 表).Replace("\"c, "/"c))
            s = s.Remove(檔.Index, 檔.Length)
            s = Regex.Replace(s, "(\b\w+\s*\.\s*)?\bBULKCOLUMN\b", "TSQL_READFILE(" & p & ")", RegexOptions.IgnoreCase)
        End If
        ' SELECT .. INTO t FROM ..
        Dim 入 = Regex.Match(s, "^SELECT\s+(?<c>.+?)\s+INTO\s+(?<t>\S+)\s+(?<r>FROM\b.*)$", RO)
        ' The # is stripped, so SELECT INTO #t makes an ordinary table named t, not a
        ' session-scoped temporary table as in SQL Server.
        If 入.Success AndAlso 深度(s, 入.Groups("t").Index) = 0 Then
            s = "CREATE TABLE " & 入.Groups("t").Value.Replace("#", "") & " AS SELECT " & 入.Groups("c").Value & " " & 入.Groups("r").Value
            st.Command = CMD_SELECTINTO
        End If
        ' TRUNCATE becomes DELETE, so an IDENTITY counter is not reset the way SQL Server resets
        ' it.
        s = Regex.Replace(s, "^TRUNCATE\s+TABLE\s+", "DELETE FROM ", RO)
        s = Regex.Replace(s, "^DELETE\s+(?!FROM\b)", "DELETE FROM ", RO)
        s = Regex.Replace(s, "^INSERT\s+(?!INTO\b)", "INSERT INTO ", RO)
        If 首 = "CREATE" AndAlso Regex.IsMatch(s, "^CREATE\s+TABLE\b", RO) Then s = 建表(s, 表)
        s = Regex.Replace(s, "\b(NON)?CLUSTERED\b", "", RegexOptions.IgnoreCase)
        s = 更新來源(s)
        s = 巢狀聯結(s)
        ' CAST(x AS bit) AS name: the result column keeps the SQL Server type.
        For Each m As Match In Regex.Matches(s, "\bCAST\s*\(\s*[^()]*?\s+AS\s+(?<t>\w+)\s*(\((?<a>[^)]*)\))?\s*\)\s+AS\s+(?<n>" & 括 & "\d+" & 括 & "|\w+)", RegexOptions.IgnoreCase)
            st.Hints(名(m.Groups("n").Value, 表)) = 型別(m.Groups("t").Value, m.Groups("a").Value)
        Next
        ' A numeric literal AS name: int, or numeric(p,s) from its digits (0.0 is numeric(1,1)), rows or no rows.
        For Each m As Match In Regex.Matches(s, "(?<=(\bSELECT|,)\s*)(?<i>\d+)(\.(?<f>\d+))?\s+AS\s+(?<n>" & 括 & "\d+" & 括 & "|\w+)", RegexOptions.IgnoreCase)
            st.Hints(名(m.Groups("n").Value, 表)) = If(m.Groups("f").Success, 型別("numeric", (m.Groups("i").Value.TrimStart("0"c) & m.Groups("f").Value).Length & "," & m.Groups("f").Length), "TSINT")
        Next
        ' TOP (n) -> LIMIT n at the end of that SELECT.
        Dim 頂 = Regex.Matches(s, "\bSELECT(?<d>\s+DISTINCT)?\s+TOP\s*(?:\(\s*(?<n>[^)]+?)\s*\)|(?<n>\d+))(\s+PERCENT)?", RegexOptions.IgnoreCase)
        ' PERCENT is dropped, so TOP 10 PERCENT returns 10 rows rather than ten percent of the
        ' rows.
        For k = 頂.Count - 1 To 0 Step -1
            Dim m = 頂(k)
            Dim 尾 = 範圍尾(s, m.Index + m.Length)
            s = s.Insert(尾, " LIMIT " & m.Groups("n").Value & " ")
            s = s.Remove(m.Index, m.Length).Insert(m.Index, "SELECT" & m.Groups("d").Value & " ")
        Next
        ' Functions.
        s = Regex.Replace(s, "\bWITH\s*\(\s*NOLOCK\s*\)", "", RegexOptions.IgnoreCase)
        ' Collation clauses other than SQLite's own are removed, so comparisons follow the
        ' column's NOCASE setting rather than the named collation.
        s = Regex.Replace(s, "\bCOLLATE\s+(?!NOCASE\b|BINARY\b|RTRIM\b)\w+", "", RegexOptions.IgnoreCase)
        s = Regex.Replace(s, "\bGETDATE\s*\(\s*\)|\bCURRENT_TIMESTAMP\b", "TSQL_GETDATE()", RegexOptions.IgnoreCase)
        ' @@IDENTITY gives the same value as SCOPE_IDENTITY() here, while in SQL Server it can be
        ' a value inserted by a trigger.
        s = Regex.Replace(s, "@@IDENTITY\b|\bSCOPE_IDENTITY\s*\(\s*\)", "last_insert_rowid()", RegexOptions.IgnoreCase)
        s = Regex.Replace(s, "\bISNULL\s*\(", "IFNULL(", RegexOptions.IgnoreCase)
        s = Regex.Replace(s, "\bSUBSTRING\s*\(", "SUBSTR(", RegexOptions.IgnoreCase)
        s = Regex.Replace(s, "\bDATALENGTH\s*\(", "LENGTH(", RegexOptions.IgnoreCase)
        s = Regex.Replace(s, "\b(LEN|LEFT|RIGHT|REVERSE|CHARINDEX|YEAR|MONTH|DAY|DB_NAME)\s*\(", "TSQL_$1(", RegexOptions.IgnoreCase)
        s = Regex.Replace(s, "\b(DATEDIFF|DATEADD|DATEPART)\s*\(\s*(\w+)\s*,", "TSQL_$1('$2',", RegexOptions.IgnoreCase)
        s = Regex.Replace(s, "\bCONVERT\s*\(\s*(\w+(\s*\(\s*[\w\s,]*\))?)\s*,", "TSQL_CONVERT('$1',", RegexOptions.IgnoreCase)
        ' + between strings.
        s = Regex.Replace(s, "(" & 字 & "\d+" & 字 & ")\s*\+(?!=)", "$1 ||")
        ' Only a + next to a string literal becomes ||; a + between two string columns or
        ' variables stays arithmetic for SQLite, where SQL Server concatenates.
        s = Regex.Replace(s, "(?<!\|)\+\s*(" & 字 & "\d+" & 字 & ")", "|| $1")
        st.Pivot = Regex.IsMatch(s, "\bPIVOT\s*\(", RegexOptions.IgnoreCase)
        st.Sql = 還原(s, 表)
        Return st
    End Function

    ''' <summary>A JOIN b JOIN c ON x ON y (ON clauses nested like brackets) -> A JOIN (b JOIN c ON x) ON y.</summary>
    Private Function 巢狀聯結(s As String) As String
        Dim 層 As New Dictionary(Of Integer, List(Of Integer())), 深 = 0, 序 = 0
        Dim 最後 As New Dictionary(Of Integer, Integer) From {{0, 0}}
        Dim 插入 As New List(Of KeyValuePair(Of Integer, String))
        層(0) = New List(Of Integer())
        For Each m As Match In Regex.Matches(s, "\(|\)|\b(JOIN|ON|FROM|WHERE|GROUP|ORDER|HAVING|UNION|SELECT)\b", RegexOptions.IgnoreCase)
            Dim k = m.Value.ToUpperInvariant()
            If k = "(" Then
                深 += 1 : 層(深) = New List(Of Integer()) : 最後(深) = 0
            ElseIf k = ")" Then
                深 -= 1
                If Not 層.ContainsKey(深) Then 層(深) = New List(Of Integer()) : 最後(深) = 0
            ElseIf k = "JOIN" Then
                序 += 1 : 最後(深) = 序
                Dim 起 = m.Index + m.Length
                While 起 < s.Length AndAlso Char.IsWhiteSpace(s(起)) : 起 += 1 : End While
                層(深).Add(New Integer() {序, 起})
            ElseIf k = "ON" Then
                Dim l = 層(深)
                If l.Count = 0 Then Continue For
                Dim j = l(l.Count - 1) : l.RemoveAt(l.Count - 1)
                If 最後(深) > j(0) Then
                    插入.Add(New KeyValuePair(Of Integer, String)(j(1), "("))
                    插入.Add(New KeyValuePair(Of Integer, String)(m.Index, ") "))
                End If
            Else
                層(深).Clear()
            End If
        Next
        插入.Sort(Function(a, b) b.Key.CompareTo(a.Key))
        For Each kv In 插入 : s = s.Insert(kv.Key, kv.Value) : Next
        Return s
    End Function

    Private Function 深度(s As String, 到 As Integer) As Integer
        Dim d = 0
        For i = 0 To 到 - 1
            If s(i) = "("c Then d += 1 Else If s(i) = ")"c Then d -= 1
        Next
        Return d
    End Function

    Private Function 範圍尾(s As String, 起 As Integer) As Integer
        Dim d = 0
        For i = 起 To s.Length - 1
            If s(i) = "("c Then
                d += 1
            ElseIf s(i) = ")"c Then
                If d = 0 Then Return i
                d -= 1
            End If
        Next
        Return s.Length
    End Function

    ''' <summary>UPDATE a SET .. FROM a [INNER] JOIN b ON c [WHERE w] -> UPDATE a SET .. FROM b WHERE c [AND (w)].</summary>
    Private Function 更新來源(s As String) As String
        Dim m = Regex.Match(s, "^UPDATE\s+(?<t>\S+)\s+SET\s+(?<set>.+?)\s+FROM\s+(?<t2>\S+)\s+(INNER\s+)?JOIN\s+(?<b>.+?)\s+ON\s+(?<on>.+?)(\s+WHERE\s+(?<w>.+))?$", RO)
        If Not m.Success OrElse m.Groups("t").Value <> m.Groups("t2").Value Then Return s
        Return "UPDATE " & m.Groups("t").Value & " SET " & m.Groups("set").Value & " FROM " & m.Groups("b").Value &
            " WHERE (" & m.Groups("on").Value & ")" & If(m.Groups("w").Success, " AND (" & m.Groups("w").Value & ")", "")
    End Function

    ''' <summary>CREATE TABLE: T-SQL column types become TS* names that carry the SQL Server type.</summary>
    Private Function 建表(s As String, 表 As List(Of String)) As String
        Dim m = Regex.Match(s, "^CREATE\s+TABLE\s+(?<n>\S+?)\s*\((?<b>.*)\)(?<tail>[^)]*)$", RO)
        If Not m.Success Then Return s
        Dim 定義 As New List(Of String), 深 = 0, 起 = 0, b = m.Groups("b").Value
        For i = 0 To b.Length
            If i = b.Length OrElse (b(i) = ","c AndAlso 深 = 0) Then
                定義.Add(b.Substring(起, i - 起).Trim()) : 起 = i + 1
            ElseIf b(i) = "("c Then
                深 += 1
            ElseIf b(i) = ")"c Then
                深 -= 1
            End If
        Next
        Dim 出 As New List(Of String)
        For Each d In 定義
            If d = "" Then Continue For
            If Regex.IsMatch(d, "^(CONSTRAINT|PRIMARY|UNIQUE|FOREIGN|CHECK)\b", RegexOptions.IgnoreCase) Then 出.Add(d) : Continue For
            Dim c = Regex.Match(d, "^(?<c>" & 括 & "\d+" & 括 & "|\S+)\s+(?<t>\w+)(\s*\((?<a>[^)]*)\))?(?<r>.*)$", RO)
            If Not c.Success Then 出.Add(d) : Continue For
            Dim r = c.Groups("r").Value
            Dim 自增 = Regex.IsMatch(r, "\bIDENTITY\b", RegexOptions.IgnoreCase)
            r = Regex.Replace(r, "\bIDENTITY\s*(\(\s*\d+\s*,\s*\d+\s*\))?", "", RegexOptions.IgnoreCase)
            r = Regex.Replace(r, "\bROWGUIDCOL\b", "", RegexOptions.IgnoreCase)
            ' IDENTITY seed and increment are dropped: AUTOINCREMENT numbers from 1 by 1 whatever
            ' the T-SQL declared.
            If 自增 Then
                r = Regex.Replace(r, "\bPRIMARY\s+KEY\b", "", RegexOptions.IgnoreCase)
                出.Add(c.Groups("c").Value & " INTEGER PRIMARY KEY AUTOINCREMENT " & r)
            Else
                出.Add(c.Groups("c").Value & " " & 型別(c.Groups("t").Value, c.Groups("a").Value) & " " & r)
            End If
        Next
        Return "CREATE TABLE " & m.Groups("n").Value & " (" & String.Join(", ", 出) & ")"
    End Function

    Function 型別(t As String, a As String) As String
        Select Case t.ToLowerInvariant()
            Case "int", "smallint", "tinyint" : Return "TSINT"
            Case "bigint" : Return "TSBIGINT"
            Case "float", "real" : Return "TSFLOAT"
            Case "bit" : Return "TSBIT_INT"
            Case "money", "smallmoney" : Return "TSDECIMAL_19_4"
            Case "decimal", "numeric"
                Dim p = a.Split(","c)
                Return "TSDECIMAL_" & If(p(0).Trim() = "", "18", p(0).Trim()) & "_" & If(p.Length > 1, p(1).Trim(), "0")
            ' Date, smalldatetime and datetime2 all share one type name with datetime, so their
            ' separate ranges and precisions are not kept.
            Case "datetime", "date", "smalldatetime", "datetime2" : Return "TSDATETIME_TEXT"
            Case "varbinary", "binary", "image" : Return "TSVARBINARY_BLOB"
            ' Every other type, including char, varchar, text and uniqueidentifier, becomes
            ' nvarchar compared case-insensitively, whatever collation SQL Server would use.
            Case Else : Return "TSNVARCHAR COLLATE NOCASE"
        End Select
    End Function

    ''' <summary>SELECT * FROM (q) AS X PIVOT (AGG(v) FOR c IN ([a],[b])) AS P rest -> grouped CASE columns.</summary>
    Function Pivot(sql As String, 欄名 As Func(Of String, List(Of String))) As String
        Dim m = Regex.Match(sql, "^\s*SELECT\s+\*\s+FROM\s*\((?<q>.*)\)\s*AS\s+(?<x>\S+)\s+PIVOT\s*\(\s*(?<agg>\w+)\s*\(\s*(?<v>[^)]+?)\s*\)\s+FOR\s+(?<c>.+?)\s+IN\s*\((?<l>.*?)\)\s*\)\s*AS\s+\S+(?<r>.*)$", RO)
        ' Only the SELECT * FROM (subquery) AS x PIVOT form is accepted; any other PIVOT gets
        ' error 102, though SQL Server accepts it.
        If Not m.Success Then Throw New SqlError(102, "Incorrect syntax near 'PIVOT'.")
        Dim 去引號 = Function(x As String) x.Trim().Trim(""""c, "["c, "]"c)
        Dim v = 去引號(m.Groups("v").Value), c = 去引號(m.Groups("c").Value)
        Dim 欄 As New List(Of String)
        For Each n In 欄名(m.Groups("q").Value)
            If Not n.Equals(v, StringComparison.OrdinalIgnoreCase) AndAlso Not n.Equals(c, StringComparison.OrdinalIgnoreCase) Then 欄.Add("""" & n.Replace("""", """""") & """")
        Next
        Dim 選 As New List(Of String)(欄)
        For Each 項 In m.Groups("l").Value.Split(","c)
            Dim k = 去引號(項)
            If k = "" Then Continue For
            選.Add(m.Groups("agg").Value & "(CASE WHEN """ & c & """ = '" & k.Replace("'", "''") & "' THEN """ & v & """ END) AS """ & k & """")
        Next
        Return "SELECT " & String.Join(", ", 選) & " FROM (" & m.Groups("q").Value & ") AS " & m.Groups("x").Value &
            If(欄.Count > 0, " GROUP BY " & String.Join(", ", 欄), "") & " " & m.Groups("r").Value
    End Function
End Module
