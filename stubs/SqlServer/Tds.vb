' Stand-in for SQL Server (not available here): the TDS 7.4 side that System.Data.SqlClient talks to.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text

''' <summary>One client connection: PRELOGIN, LOGIN7, SQL batches, RPC sp_executesql, attention.</summary>
Class TdsConnection
    Private ReadOnly 用戶端 As TcpClient
    Private ReadOnly 串流 As NetworkStream
    Private 封包大小 As Integer = 4096
    Private 工作階段 As DbSession
    Shared ReadOnly 定序 As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Sub New(c As TcpClient)
        用戶端 = c : 串流 = c.GetStream()
    End Sub

    Sub Run()
        Try
            Do
                Dim 型態 As Byte, 狀態 As Byte
                Dim 內容 = 讀訊息(型態, 狀態)
                If 內容 Is Nothing Then Exit Do
                Dim w As New TokenWriter
                ' Only the reset acknowledgement is sent; the session keeps its state, whereas SQL
                ' Server really resets the connection when these status bits are set.
                If (狀態 And &H18) <> 0 AndAlso 工作階段 IsNot Nothing Then w.EnvChange(18, New Byte() {}, New Byte() {})
                Select Case 型態
                    Case &H12 : 送出(&H4, 預登入回應())
                    Case &H10 : If Not 登入(內容) Then Exit Do
                    Case &H1 : 批次(內容, w) : 送出(4, w.ToArray())
                    Case &H3 : 遠端程序(內容, w) : 送出(4, w.ToArray())
                    ' Attention is acknowledged at once and cancels nothing, since the previous
                    ' request has already run to its end, unlike SQL Server, which stops a running
                    ' request.
                    Case &H6 : w.Done(&HFD, &H20, 0, 0) : 送出(4, w.ToArray())
                    ' Transaction manager requests get a bare DONE, so no transaction begins,
                    ' commits or rolls back, unlike SQL Server.
                    Case &HE
                        w.Done(&HFD, 0, 0, 0) : 送出(4, w.ToArray())
                    Case Else
                        w.ErrorToken(50000, "Unsupported TDS packet type " & 型態, 16)
                        w.Done(&HFD, 2, 0, 0) : 送出(4, w.ToArray())
                End Select
            Loop
        Catch ex As IOException
        Catch ex As ObjectDisposedException
        Catch ex As Exception
            Console.Error.WriteLine("connection: " & ex.ToString())
        Finally
            If 工作階段 IsNot Nothing Then 工作階段.Dispose()
            用戶端.Close()
        End Try
    End Sub

    Private Function 讀滿(n As Integer) As Byte()
        Dim b(n - 1) As Byte, 已讀 = 0
        While 已讀 < n
            Dim k = 串流.Read(b, 已讀, n - 已讀)
            If k <= 0 Then Return Nothing
            已讀 += k
        End While
        Return b
    End Function

    Private Function 讀訊息(ByRef 型態 As Byte, ByRef 狀態 As Byte) As Byte()
        Dim ms As New MemoryStream, 第一 = True
        Do
            Dim h = 讀滿(8)
            If h Is Nothing Then Return Nothing
            Dim 長 = h(2) * 256 + h(3)
            Dim body = If(長 > 8, 讀滿(長 - 8), New Byte() {})
            If body Is Nothing Then Return Nothing
            If 第一 Then 型態 = h(0) : 狀態 = h(1) : 第一 = False
            ms.Write(body, 0, body.Length)
            If (h(1) And 1) <> 0 Then Exit Do
        Loop
        Return ms.ToArray()
    End Function

    Private Sub 送出(型態 As Byte, data As Byte())
        Dim 最大 = 封包大小 - 8, off = 0, id = 1
        Do
            Dim n = Math.Min(最大, data.Length - off)
            Dim 最後 = off + n >= data.Length
            Dim h As Byte() = {型態, CByte(If(最後, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And 255), 0, 0, CByte(id Mod 256), 0}
            串流.Write(h, 0, 8) : 串流.Write(data, off, n)
            off += n : id += 1
        Loop While off < data.Length
        串流.Flush()
    End Sub

    Private Function 預登入回應() As Byte()
        ' VERSION 15.0.2000, ENCRYPTION = NOT_SUP (2), INSTOPT 0, THREADID (empty), MARS off.
        Dim 選項 = New Byte()() {New Byte() {15, 0, 7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {}, New Byte() {0}}
        Dim ms As New MemoryStream, off = 選項.Length * 5 + 1
        For i = 0 To 選項.Length - 1
            ms.WriteByte(CByte(i)) : ms.WriteByte(CByte(off >> 8)) : ms.WriteByte(CByte(off And 255))
            ms.WriteByte(0) : ms.WriteByte(CByte(選項(i).Length))
            off += 選項(i).Length
        Next
        ms.WriteByte(&HFF)
        For Each o In 選項 : ms.Write(o, 0, o.Length) : Next
        Return ms.ToArray()
    End Function

    Private Shared Function 取字串(b As Byte(), 位置 As Integer) As String
        Dim off = BitConverter.ToUInt16(b, 位置), 長 = BitConverter.ToUInt16(b, 位置 + 2)
        Return Encoding.Unicode.GetString(b, off, 長 * 2)
    End Function

    ''' <summary>
    ''' No credentials are checked: any login and password pass, and only the database decides
    ''' whether login fails, unlike SQL Server.
    ''' </summary>
    Private Function 登入(b As Byte()) As Boolean
        Dim 要求大小 = BitConverter.ToInt32(b, 8)
        Dim 資料庫 = 取字串(b, 68)
        If 資料庫 = "" Then 資料庫 = Catalogs.預設資料庫
        Dim w As New TokenWriter
        Try
            工作階段 = New DbSession(資料庫)
        Catch ex As Exception
            w.ErrorToken(If(TypeOf ex Is SqlError, CType(ex, SqlError).號碼, 4060), ex.Message, 11)
            w.ErrorToken(18456, "Login failed for user '" & 取字串(b, 40) & "'.", 14)
            w.Done(&HFD, 2, 0, 0) : 送出(4, w.ToArray())
            Return False
        End Try
        w.EnvChange(1, 資料庫, "master")
        w.EnvChange(7, 定序, New Byte() {})
        w.LoginAck()
        If 要求大小 >= 512 AndAlso 要求大小 <= 32767 Then
            w.EnvChange(4, 要求大小.ToString(), 封包大小.ToString())
        End If
        w.Done(&HFD, 0, 0, 0)
        送出(4, w.ToArray())
        If 要求大小 >= 512 AndAlso 要求大小 <= 32767 Then 封包大小 = 要求大小
        Return True
    End Function

    Private Shared Function 跳過標頭(b As Byte()) As Integer
        If b.Length >= 4 Then
            Dim 全長 = BitConverter.ToInt32(b, 0)
            If 全長 >= 4 AndAlso 全長 <= b.Length Then Return 全長
        End If
        Return 0
    End Function

    Private Sub 批次(b As Byte(), w As TokenWriter)
        Dim p = 跳過標頭(b)
        Dim sql = Encoding.Unicode.GetString(b, p, b.Length - p)
        執行(sql, Nothing, w, False)
    End Sub

    Private Sub 執行(sql As String, 參數 As Dictionary(Of String, Object), w As TokenWriter, 程序中 As Boolean)
        Dim 結果 As List(Of Result)
        Dim 錯誤 As SqlError = Nothing
        結果 = 工作階段.Execute(sql, 參數, 錯誤)
        Dim tok As Byte = If(程序中, &HFF, &HFD)
        For i = 0 To 結果.Count - 1
            Dim r = 結果(i)
            Dim 更多 = i < 結果.Count - 1 OrElse 錯誤 IsNot Nothing OrElse 程序中
            If r.Columns IsNot Nothing Then
                w.ColMetadata(r) : For Each row In r.Rows : w.Row(r, row) : Next
                w.Done(tok, CUShort(&H10 Or If(更多, 1, 0)), &HC1, r.Rows.Count)
            ElseIf r.Affected >= 0 Then
                w.Done(tok, CUShort(&H10 Or If(更多, 1, 0)), r.Command, r.Affected)
            Else
                w.Done(tok, CUShort(If(更多, 1, 0)), r.Command, 0)
            End If
        Next
        If 錯誤 IsNot Nothing Then
            w.ErrorToken(錯誤.號碼, 錯誤.Message, 16)
            w.Done(tok, CUShort(2 Or If(程序中, 1, 0)), 0, 0)
        ElseIf 結果.Count = 0 AndAlso Not 程序中 Then
            w.Done(tok, 0, 0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Only sp_executesql really runs; another procedure becomes a plain EXEC without its
    ''' parameters, output parameters are never returned and the return status is always 0.
    ''' </summary>
    Private Sub 遠端程序(b As Byte(), w As TokenWriter)
        Dim rd As New ParamReader(b, 跳過標頭(b))
        Dim 名稱長 = rd.U16()
        Dim 程序 As String
        ' A procedure ID other than 10 becomes "?", so sp_prepare, sp_execute and similar calls
        ' are not run.
        If 名稱長 = &HFFFF Then
            程序 = If(rd.U16() = 10, "sp_executesql", "?")
        Else
            程序 = rd.Chars(名稱長)
        End If
        rd.U16()
        Dim 值 As New List(Of KeyValuePair(Of String, Object))
        While rd.位置 < b.Length
            Dim n = rd.Chars(rd.U8())
            rd.U8()
            值.Add(New KeyValuePair(Of String, Object)(n, rd.Value()))
        End While
        If 程序.Replace("[", "").Replace("]", "").ToLower().EndsWith("sp_executesql") AndAlso 值.Count > 0 Then
            Dim 參數 As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            ' The parameter definition string is skipped, so declared parameter types are not
            ' applied to the values.
            For i = 2 To 值.Count - 1 : 參數(值(i).Key) = 值(i).Value : Next
            執行(Convert.ToString(值(0).Value), 參數, w, True)
        Else
            Dim sql = "EXEC " & 程序
            執行(sql, Nothing, w, True)
        End If
        w.ReturnStatus(0)
        w.Done(&HFE, 0, &HE0, 0)
    End Sub
End Class

''' <summary>Reads RPC parameter values (TYPE_INFO + data) the way SqlClient writes them.</summary>
Class ParamReader
    Private ReadOnly b As Byte()
    Public 位置 As Integer
    Sub New(data As Byte(), start As Integer)
        b = data : 位置 = start
    End Sub
    Function U8() As Integer
        位置 += 1 : Return b(位置 - 1)
    End Function
    Function U16() As Integer
        位置 += 2 : Return BitConverter.ToUInt16(b, 位置 - 2)
    End Function
    Function I32() As Integer
        位置 += 4 : Return BitConverter.ToInt32(b, 位置 - 4)
    End Function
    Function Bytes(n As Integer) As Byte()
        Dim r(n - 1) As Byte : Array.Copy(b, 位置, r, 0, n) : 位置 += n : Return r
    End Function
    Function Chars(n As Integer) As String
        Return Encoding.Unicode.GetString(Bytes(n * 2))
    End Function
    Private Function Plp() As Byte()
        Dim 總長 = BitConverter.ToUInt64(b, 位置) : 位置 += 8
        If 總長 = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim k = I32()
            If k = 0 Then Exit Do
            ms.Write(b, 位置, k) : 位置 += k
        Loop
        Return ms.ToArray()
    End Function
    Private Function 整數(d As Byte()) As Long
        Select Case d.Length
            Case 1 : Return d(0)
            Case 2 : Return BitConverter.ToInt16(d, 0)
            Case 4 : Return BitConverter.ToInt32(d, 0)
            Case Else : Return BitConverter.ToInt64(d, 0)
        End Select
    End Function
    Private Shared Function 日期(d As Byte(), off As Integer) As DateTime
        Return New DateTime(1, 1, 1).AddDays(d(off) Or (d(off + 1) << 8) Or (d(off + 2) << 16))
    End Function
    Private Shared Function 時間(d As Byte(), n As Integer, scale As Integer) As TimeSpan
        Dim v As Long = 0
        For i = n - 1 To 0 Step -1 : v = (v << 8) Or d(i) : Next
        Return TimeSpan.FromTicks(v * CLng(Math.Pow(10, 7 - scale)))
    End Function

    Function Value() As Object
        Dim t = U8()
        Select Case t
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24, &H6A, &H6C
                U8()
                Dim prec = 0, scale = 0
                If t = &H6A OrElse t = &H6C Then prec = U8() : scale = U8()
                Dim n = U8()
                If n = 0 Then Return DBNull.Value
                Dim d = Bytes(n)
                Select Case t
                    Case &H26 : Return 整數(d)
                    Case &H68 : Return d(0) <> 0
                    Case &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(d, 0)), BitConverter.ToDouble(d, 0))
                    Case &H6E
                        If n = 4 Then Return BitConverter.ToInt32(d, 0) / 10000D
                        Return ((CLng(BitConverter.ToInt32(d, 0)) << 32) Or BitConverter.ToUInt32(d, 4)) / 10000D
                    Case &H6F
                        If n = 4 Then Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(d, 0)).AddMinutes(BitConverter.ToUInt16(d, 2))
                        Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(d, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(d, 4) * 10 / 3.0))
                    Case &H24 : Return New Guid(d).ToString()
                    Case Else
                        Dim 位 = New Integer() {0, 0, 0, 0}
                        For i = 0 To Math.Min(3, (n - 1) \ 4 - 1) : 位(i) = BitConverter.ToInt32(d, 1 + i * 4) : Next
                        Return New Decimal(位(0), 位(1), 位(2), d(0) = 0, CByte(scale))
                End Select
            Case &H28
                Dim n = U8() : If n = 0 Then Return DBNull.Value
                Return 日期(Bytes(n), 0)
            Case &H29, &H2A, &H2B
                Dim scale = U8(), n = U8()
                If n = 0 Then Return DBNull.Value
                Dim d = Bytes(n)
                Dim tn = If(scale <= 2, 3, If(scale <= 4, 4, 5))
                ' For datetimeoffset the offset is ignored and the stored UTC date and time are
                ' returned; a time value is kept as a string rather than as a time.
                If t = &H29 Then Return 時間(d, tn, scale).ToString()
                Return 日期(d, tn).Add(時間(d, tn, scale))
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD
                Dim 最大 = U16()
                Dim 文字 = t <> &HA5 AndAlso t <> &HAD
                If 文字 Then Bytes(5)
                Dim d As Byte()
                If 最大 = &HFFFF Then
                    d = Plp()
                Else
                    Dim n = U16()
                    d = If(n = &HFFFF, Nothing, Bytes(n))
                End If
                If d Is Nothing Then Return DBNull.Value
                If Not 文字 Then Return d
                ' Non-Unicode text is decoded with Encoding.Default and its collation bytes are
                ' skipped, while SQL Server uses the collation's code page.
                Return If(t = &HE7 OrElse t = &HEF, Encoding.Unicode.GetString(d), Encoding.Default.GetString(d))
            Case &H63, &H23, &H22
                I32()
                If t <> &H22 Then Bytes(5)
                Dim n = I32()
                If n = -1 Then Return DBNull.Value
                Dim d = Bytes(n)
                Return If(t = &H63, Encoding.Unicode.GetString(d), If(t = &H23, CObj(Encoding.Default.GetString(d)), d))
            Case Else
                Throw New SqlError(8016, "The incoming TDS RPC parameter type 0x" & t.ToString("X2") & " is not supported.")
        End Select
    End Function
End Class

''' <summary>Builds the server's token stream.</summary>
Class TokenWriter
    Private ReadOnly ms As New MemoryStream
    Private ReadOnly w As New BinaryWriter(ms)
    Shared ReadOnly 定序 As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Function ToArray() As Byte()
        w.Flush() : Return ms.ToArray()
    End Function
    Private Sub BVar(s As String)
        w.Write(CByte(s.Length)) : w.Write(Encoding.Unicode.GetBytes(s))
    End Sub
    Private Sub 帶長度(tok As Byte, 內容 As Action(Of BinaryWriter))
        Dim m As New MemoryStream, bw As New BinaryWriter(m)
        內容(bw) : bw.Flush()
        w.Write(tok) : w.Write(CUShort(m.Length)) : w.Write(m.ToArray())
    End Sub
    Sub EnvChange(型 As Byte, 新 As String, 舊 As String)
        帶長度(&HE3, Sub(bw)
                        bw.Write(型)
                        bw.Write(CByte(新.Length)) : bw.Write(Encoding.Unicode.GetBytes(新))
                        bw.Write(CByte(舊.Length)) : bw.Write(Encoding.Unicode.GetBytes(舊))
                    End Sub)
    End Sub
    Sub EnvChange(型 As Byte, 新 As Byte(), 舊 As Byte())
        帶長度(&HE3, Sub(bw)
                        bw.Write(型) : bw.Write(CByte(新.Length)) : bw.Write(新) : bw.Write(CByte(舊.Length)) : bw.Write(舊)
                    End Sub)
    End Sub
    Sub LoginAck()
        帶長度(&HAD, Sub(bw)
                        bw.Write(CByte(1)) : bw.Write(New Byte() {&H74, 0, 0, 4})
                        Dim n = "Microsoft SQL Server"
                        bw.Write(CByte(n.Length)) : bw.Write(Encoding.Unicode.GetBytes(n))
                        bw.Write(New Byte() {15, 0, 7, &HD0})
                    End Sub)
    End Sub
    Sub ErrorToken(號碼 As Integer, 訊息 As String, 等級 As Byte)
        帶長度(&HAA, Sub(bw)
                        ' State and line number are always 1, the server name is fixed and the
                        ' procedure name empty, unlike what SQL Server reports.
                        bw.Write(號碼) : bw.Write(CByte(1)) : bw.Write(等級)
                        If 訊息.Length > 4000 Then 訊息 = 訊息.Substring(0, 4000)
                        bw.Write(CUShort(訊息.Length)) : bw.Write(Encoding.Unicode.GetBytes(訊息))
                        Dim s = "HXSQL"
                        bw.Write(CByte(s.Length)) : bw.Write(Encoding.Unicode.GetBytes(s))
                        bw.Write(CByte(0)) : bw.Write(1)
                    End Sub)
    End Sub
    Sub Done(tok As Byte, 狀態 As UShort, 指令 As UShort, 筆數 As Long)
        w.Write(tok) : w.Write(狀態) : w.Write(指令) : w.Write(筆數)
    End Sub
    Sub ReturnStatus(v As Integer)
        w.Write(CByte(&H79)) : w.Write(v)
    End Sub

    Sub ColMetadata(r As Result)
        w.Write(CByte(&H81)) : w.Write(CUShort(r.Columns.Count))
        For Each c In r.Columns
            ' Every column is reported nullable with user type 0, never as identity or read-only.
            w.Write(0) : w.Write(CUShort(1))
            Select Case c.型別
                Case ColType.NVarChar
                    ' Non-max nvarchar columns always declare 8000 bytes, whatever length the
                    ' table has.
                    w.Write(CByte(&HE7)) : w.Write(CUShort(If(c.Max, &HFFFF, 8000))) : w.Write(定序)
                Case ColType.Int : w.Write(CByte(&H26)) : w.Write(CByte(4))
                Case ColType.BigInt : w.Write(CByte(&H26)) : w.Write(CByte(8))
                Case ColType.Float : w.Write(CByte(&H6D)) : w.Write(CByte(8))
                Case ColType.Bit : w.Write(CByte(&H68)) : w.Write(CByte(1))
                Case ColType.DateTime : w.Write(CByte(&H6F)) : w.Write(CByte(8))
                Case ColType.Decimal : w.Write(CByte(&H6A)) : w.Write(CByte(17)) : w.Write(CByte(c.Precision)) : w.Write(CByte(c.Scale))
                ' Binary columns are always sent as varbinary(max).
                Case ColType.VarBinary : w.Write(CByte(&HA5)) : w.Write(CUShort(&HFFFF))
            End Select
            BVar(c.Name)
        Next
    End Sub

    Private Sub PlpBytes(d As Byte())
        w.Write(CULng(d.Length))
        If d.Length > 0 Then w.Write(d.Length) : w.Write(d)
        w.Write(0)
    End Sub

    Sub Row(r As Result, v As Object())
        w.Write(CByte(&HD1))
        For i = 0 To r.Columns.Count - 1
            Dim c = r.Columns(i), x = v(i)
            If x Is Nothing OrElse TypeOf x Is DBNull Then
                Select Case c.型別
                    Case ColType.NVarChar : If c.Max Then w.Write(&HFFFFFFFFFFFFFFFFUL) Else w.Write(CUShort(&HFFFF))
                    Case ColType.VarBinary : w.Write(&HFFFFFFFFFFFFFFFFUL)
                    Case Else : w.Write(CByte(0))
                End Select
                Continue For
            End If
            Select Case c.型別
                Case ColType.NVarChar
                    Dim d = Encoding.Unicode.GetBytes(CStr(x))
                    If c.Max Then PlpBytes(d) Else w.Write(CUShort(d.Length)) : w.Write(d)
                Case ColType.VarBinary : PlpBytes(CType(x, Byte()))
                Case ColType.Int : w.Write(CByte(4)) : w.Write(CInt(x))
                Case ColType.BigInt : w.Write(CByte(8)) : w.Write(CLng(x))
                Case ColType.Float : w.Write(CByte(8)) : w.Write(CDbl(x))
                Case ColType.Bit : w.Write(CByte(1)) : w.Write(CByte(If(CBool(x), 1, 0)))
                Case ColType.DateTime
                    Dim t = CDate(x), 基準 = New DateTime(1900, 1, 1)
                    w.Write(CByte(8)) : w.Write(CInt((t.Date - 基準).TotalDays))
                    w.Write(CUInt(Math.Round(t.TimeOfDay.TotalMilliseconds * 0.3)))
                Case ColType.Decimal
                    Dim m = Decimal.Round(CDec(x), c.Scale)
                    Dim 整 = Decimal.Truncate(Math.Abs(m) * CDec(Math.Pow(10, c.Scale)))
                    Dim bits = Decimal.GetBits(整)
                    w.Write(CByte(17)) : w.Write(CByte(If(m < 0, 0, 1)))
                    w.Write(bits(0)) : w.Write(bits(1)) : w.Write(bits(2)) : w.Write(0)
            End Select
        Next
    End Sub
End Class
