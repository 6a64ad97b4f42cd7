' Stand-in for SQL Server (not available here): listener and sqlcmd-like command line.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Function Main(args As String()) As Integer
        If args.Length = 5 AndAlso args(0) = "--exec" Then
            Catalogs.Init(args(3), args(4))
            Dim sql = args(2)
            If sql.StartsWith("@") Then sql = File.ReadAllText(sql.Substring(1))
            Try
                Using s As New DbSession(args(1))
                    For Each 批 In Translator.SplitGo(sql)
                        Dim e As SqlError = Nothing
                        For Each r In s.Execute(批, Nothing, e) : 印出(r) : Next
                        ' An error stops the whole script and skips the remaining batches, while
                        ' sqlcmd by default reports it and goes on with the next batch; the
                        ' message line also leaves out the Level, State and Line that sqlcmd
                        ' prints.
                        If e IsNot Nothing Then Throw e
                    Next
                End Using
            Catch ex As SqlError
                Console.Error.WriteLine("Msg " & ex.號碼 & ": " & ex.Message)
                Return 1
            End Try
            Return 0
        End If
        If args.Length <> 3 Then
            Console.Error.WriteLine("usage: mono SqlServer.exe PORT DATADIR SCHEMADIR" & vbLf &
                                    "       mono SqlServer.exe --exec CATALOG ""SQL or @file.sql"" DATADIR SCHEMADIR")
            Return 2
        End If
        Catalogs.Init(args(1), args(2))
        Dim 聽 As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        聽.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1," & args(0))
        Do
            Dim c = 聽.AcceptTcpClient()
            c.NoDelay = True
            Dim t As New Thread(AddressOf New TdsConnection(c).Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    Private Sub 印出(r As Result)
        If r.Columns Is Nothing Then
            If r.Affected >= 0 Then Console.WriteLine("(" & r.Affected & " rows affected)")
            Return
        End If
        Console.WriteLine(String.Join(vbTab, r.Columns.ConvertAll(Function(c) c.Name)))
        For Each row In r.Rows
            Dim l As New List(Of String)
            For Each v In row
                If v Is Nothing OrElse TypeOf v Is DBNull Then
                    l.Add("NULL")
                ElseIf TypeOf v Is Byte() Then
                    l.Add("0x" & BitConverter.ToString(CType(v, Byte())).Replace("-", "").Substring(0, Math.Min(64, CType(v, Byte()).Length * 2)) & If(CType(v, Byte()).Length > 32, "...", ""))
                ElseIf TypeOf v Is DateTime Then
                    l.Add(CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff"))
                Else
                    l.Add(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture))
                End If
            Next
            Console.WriteLine(String.Join(vbTab, l))
        Next
        Console.WriteLine("(" & r.Rows.Count & " rows affected)")
    End Sub
End Module
