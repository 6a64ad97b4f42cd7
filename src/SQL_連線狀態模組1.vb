' Checks whether a SQL Server at a given address accepts a login within a short time limit. Each
' ConnectTest function stores the address, clears a success flag, starts a BackgroundWorker that
' opens and closes a connection, then polls the flag every 100 ms until it turns True or the limit
' runs out. The three modules repeat the same code with separate workers, flags and addresses, so
' their tests do not share state.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Threading

Module SQL_連線狀態模組1

    Dim BgWorker1 As New BackgroundWorker
    ''' <summary>
    ''' Written by the worker thread when Open succeeds, and read by the polling loop on the calling
    ''' thread.
    ''' </summary>
    Dim bConnect As Boolean
    Dim ServerIP As String

    Public Function ConnectTest1(ByVal varServerIP As String, Optional ByVal varTimeout As Decimal = 1.5) As Boolean

        ' Removing before adding keeps exactly one DoWork subscription, however many times
        ' ConnectTest1 is called.
        RemoveHandler BgWorker1.DoWork, AddressOf BgWorker1_DoWork
        AddHandler BgWorker1.DoWork, AddressOf BgWorker1_DoWork
        If BgWorker1.CancellationPending Then BgWorker1.CancelAsync()

        Try
            ' An empty address leaves the Try at once, so the function returns its default False
            ' without starting the worker.
            If varServerIP = "" Then Exit Try
            ServerIP = varServerIP
            If varTimeout <= 0 Then varTimeout = 1.5

            Dim i As Integer
            ' Counts 100 ms ticks, truncated: the default 1.5 gives 15 ticks, about 1.5 s, while
            ' 0.05 gives Int(0.5) = 0, so the loop is skipped and the result is False.
            Dim iTimeout As Integer = Int(varTimeout * 10) '0.1秒為一單位。

            ' Must be cleared before the worker starts, or a success left over from an earlier
            ' call would be returned at once.
            bConnect = False
            BgWorker1.WorkerSupportsCancellation = True
            BgWorker1.RunWorkerAsync()

            For i = 1 To iTimeout
                Threading.Thread.Sleep(100)
                If bConnect = True Then Return True
            Next

            ConnectTest1 = False

            BgWorker1.CancelAsync()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub BgWorker1_DoWork(sender As Object, e As DoWorkEventArgs)
        ConnectMSSQLServer()
    End Sub

    ''' <summary>
    ''' Any exception from Open is swallowed, so a failed login or an unreachable host simply leaves
    ''' bConnect False and the caller times out.
    ''' </summary>
    Private Function ConnectMSSQLServer() As Boolean

        Dim Connect1 As New SqlConnection

        ' Connection Timeout=0 tells SqlClient to wait without limit, so only the polling loop in
        ' ConnectTest1 bounds how long the caller waits. ServerIP is read here on the worker
        ' thread after ConnectTest1 set it.
        Connect1.ConnectionString = "Data Source=" & ServerIP & ";Initial Catalog=MIVETRO-GPS-ERP-SYS;Persist Security Info=True;User ID=YOUR_DB_USER;Password=YOUR_DB_PASSWORD;Max pool size = 200;Connection Timeout=0"

        Try
            Connect1.Open()
            Connect1.Close()
            bConnect = True
        Catch ex As Exception
        Finally
        End Try

    End Function

End Module

''' <summary>
''' Same test as SQL_連線狀態模組1, with its own worker, flag and address, exposed as ConnectTest2.
''' </summary>
Module SQL_連線狀態模組2

    Dim BgWorker2 As New BackgroundWorker
    Dim bConnect As Boolean
    Dim ServerIP As String

    Public Function ConnectTest2(ByVal varServerIP As String, Optional ByVal varTimeout As Decimal = 1.5) As Boolean

        RemoveHandler BgWorker2.DoWork, AddressOf BgWorker2_DoWork
        AddHandler BgWorker2.DoWork, AddressOf BgWorker2_DoWork
        If BgWorker2.CancellationPending Then BgWorker2.CancelAsync()

        Try
            If varServerIP = "" Then Exit Try
            ServerIP = varServerIP
            If varTimeout <= 0 Then varTimeout = 1.5

            Dim i As Integer
            Dim iTimeout As Integer = Int(varTimeout * 10) '0.1秒為一單位。

            bConnect = False
            BgWorker2.WorkerSupportsCancellation = True
            BgWorker2.RunWorkerAsync()

            For i = 1 To iTimeout
                Threading.Thread.Sleep(100)
                If bConnect = True Then Return True
            Next

            ConnectTest2 = False

            BgWorker2.CancelAsync()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub BgWorker2_DoWork(sender As Object, e As DoWorkEventArgs)
        ConnectMSSQLServer()
    End Sub

    Private Function ConnectMSSQLServer() As Boolean

        Dim Connect1 As New SqlConnection

        Connect1.ConnectionString = "Data Source=" & ServerIP & ";Initial Catalog=MIVETRO-GPS-ERP-SYS;Persist Security Info=True;User ID=YOUR_DB_USER;Password=YOUR_DB_PASSWORD;Max pool size = 200;Connection Timeout=0"

        Try
            Connect1.Open()
            Connect1.Close()
            bConnect = True
        Catch ex As Exception
        Finally
        End Try

    End Function

End Module

''' <summary>
''' A third independent copy, exposed as ConnectTest3.
''' </summary>
Module SQL_連線狀態模組3

    Dim BgWorker3 As New BackgroundWorker
    Dim bConnect As Boolean
    Dim ServerIP As String

    Public Function ConnectTest3(ByVal varServerIP As String, Optional ByVal varTimeout As Decimal = 1.5) As Boolean

        RemoveHandler BgWorker3.DoWork, AddressOf BgWorker3_DoWork
        AddHandler BgWorker3.DoWork, AddressOf BgWorker3_DoWork
        If BgWorker3.CancellationPending Then BgWorker3.CancelAsync()

        Try
            If varServerIP = "" Then Exit Try
            ServerIP = varServerIP
            If varTimeout <= 0 Then varTimeout = 1.5

            Dim i As Integer
            Dim iTimeout As Integer = Int(varTimeout * 10) '0.1秒為一單位。

            bConnect = False
            BgWorker3.WorkerSupportsCancellation = True
            BgWorker3.RunWorkerAsync()

            For i = 1 To iTimeout
                Threading.Thread.Sleep(100)
                If bConnect = True Then Return True
            Next

            ConnectTest3 = False

            BgWorker3.CancelAsync()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub BgWorker3_DoWork(sender As Object, e As DoWorkEventArgs)
        ConnectMSSQLServer()
    End Sub

    Private Function ConnectMSSQLServer() As Boolean

        Dim Connect1 As New SqlConnection

        Connect1.ConnectionString = "Data Source=" & ServerIP & ";Initial Catalog=MIVETRO-GPS-ERP-SYS;Persist Security Info=True;User ID=YOUR_DB_USER;Password=YOUR_DB_PASSWORD;Max pool size = 200;Connection Timeout=0"

        Try
            Connect1.Open()
            Connect1.Close()
            bConnect = True
        Catch ex As Exception
        Finally
        End Try

    End Function

End Module
