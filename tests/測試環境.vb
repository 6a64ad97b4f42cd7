Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports HX_VALMELOR_ERP_SYS
Imports HX_VALMELOR_ERP_SYS.SQL_Module

''' <summary>
''' Starts the SQL Server stand-in once for the test run (a free port on 127.0.0.1, a fresh data folder, the
''' program's own schema scripts) and points the program's connection strings at it, as the login does.
''' </summary>
Friend Module 測試環境
    Private 伺服器 As Process
    Friend 根目錄, 資料目錄, 結構目錄, 伺服器程式 As String
    Friend 伺服器位址 As String

    Friend Sub 啟動()
        If 伺服器 IsNot Nothing Then Return
        ' Every test runs in this one process, whose helper processes (servers) hold pool threads; the sign-in's
        ' 1.5 s server check runs on a pool thread and must not wait for Mono to add one.
        Threading.ThreadPool.SetMinThreads(50, 50)
        根目錄 = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", ".."))
        結構目錄 = Path.Combine(根目錄, "src", "Database")
        伺服器程式 = Path.Combine(根目錄, "stubs", "SqlServer", "bin", "Debug", "net48", "SqlServer.exe")
        資料目錄 = Path.Combine(Path.GetTempPath(), "hx_test_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(資料目錄)
        Dim 埠 = 空閒埠()
        伺服器 = Process.Start(New ProcessStartInfo("mono", $"""{伺服器程式}"" {埠} ""{資料目錄}"" ""{結構目錄}""") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        伺服器.BeginOutputReadLine()
        伺服器.BeginErrorReadLine()
        等候埠(埠, 300)
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() 伺服器.Kill()
        伺服器位址 = "127.0.0.1," & 埠
        全域變數.登入人IP = 伺服器位址
        Global.HX_VALMELOR_ERP_SYS.My.MySettings.Default("伺服器位址") = 伺服器位址
        SQL_連線字串_正式()
        SQL_連線字串_正式_工程SQL()
        SQL_連線字串_正式_管理SQL()
        SQL_連線字串_正式_LINE_SQL()
        SQL_連線字串_本機()
    End Sub

    Private Function 空閒埠() As Integer
        Dim 聽 As New TcpListener(IPAddress.Loopback, 0)
        聽.Start()
        Dim 埠 = CType(聽.LocalEndpoint, IPEndPoint).Port
        聽.Stop()
        Return 埠
    End Function

    Private Sub 等候埠(ByVal 埠 As Integer, ByVal 次數 As Integer)
        For 次 As Integer = 1 To 次數
            Try
                Using 試 As New TcpClient("127.0.0.1", 埠)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    Private FTP伺服器 As Process
    Friend FTP根目錄, FTP地址 As String

    ''' <summary>
    ''' Starts the FTP server (Debian's pyftpdlib, user hxftp) once for the run, on a free port, with the folders
    ''' UPLOAD and SYSTEM; the SQL stand-in reads the same folder (OPENROWSET).
    ''' </summary>
    Friend Sub 啟動FTP()
        If FTP伺服器 IsNot Nothing Then Return
        FTP根目錄 = Path.Combine(Path.GetTempPath(), "hx_ftp_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(FTP根目錄, "UPLOAD"))
        Directory.CreateDirectory(Path.Combine(FTP根目錄, "SYSTEM"))
        Dim 埠 = 空閒埠()
        FTP伺服器 = Process.Start(New ProcessStartInfo("/usr/bin/python3", $"-m pyftpdlib -i 127.0.0.1 -p {埠} -d ""{FTP根目錄}"" -u hxftp -P hxftp -w") With {
            .UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardOutput = True})
        FTP伺服器.BeginErrorReadLine()
        FTP伺服器.BeginOutputReadLine()
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() If Not FTP伺服器.HasExited Then FTP伺服器.Kill()
        等候埠(埠, 100)
        FTP地址 = $"ftp://127.0.0.1:{埠}/"
    End Sub

    ''' <summary>Points the program's FTP address and folder (read from FTP資料庫管理 at sign-in) at this run's server.</summary>
    Friend Sub 指向FTP()
        啟動FTP()
        全域變數.Target = FTP地址
        全域變數.FTP物理位置 = FTP根目錄 & "/"
    End Sub

    ''' <summary>The rows 指令 reads through the program's own connection (圖庫: the image catalog MIVETRO-IMAGE-01).</summary>
    Friend Function 查表(ByVal 指令 As String, Optional ByVal 圖庫 As Boolean = False) As DataTable
        If 圖庫 Then
            全域變數.圖片庫 = "MIVETRO-IMAGE-01"
            SQL_連線字串_圖片資料庫()
            ConnOpen_工程圖庫SQL()
        Else
            ConnOpen()
        End If
        SQL1 = 指令
        CmdSet_For_DGV()
        Dim ds As New DataSet
        da.Fill(ds)
        conn.Close()
        Return ds.Tables(0)
    End Function

    ''' <summary>Runs 指令 on MIVETRO-GPS-ERP-SYS with the stand-in's command line; returns what it prints.</summary>
    Friend Function 查(ByVal 指令 As String) As String
        Return 管理員執行("MIVETRO-GPS-ERP-SYS", 指令)
    End Function

    ''' <summary>Runs a statement with the stand-in's command line, as README tells an administrator to.</summary>
    Friend Function 管理員執行(ByVal 資料庫 As String, ByVal 指令 As String) As String
        Dim p = Process.Start(New ProcessStartInfo("mono", $"""{伺服器程式}"" --exec ""{資料庫}"" ""{指令.Replace("""", "\""")}"" ""{資料目錄}"" ""{結構目錄}""") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        Dim 輸出 = p.StandardOutput.ReadToEnd() & p.StandardError.ReadToEnd()
        p.WaitForExit()
        If p.ExitCode <> 0 Then Throw New Exception(輸出)
        Return 輸出
    End Function

    ''' <summary>Binds (or unbinds) this computer in 系統綁定電腦資訊 with the disk that the login reads.</summary>
    Friend Sub 綁定本機(ByVal 綁定 As Boolean)
        管理員執行("MIVETRO-GPS-ERP-SYS", "DELETE FROM 系統綁定電腦資訊")
        If Not 綁定 Then Return
        Using 搜尋 As New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_DiskDrive")
            For Each 硬碟 As System.Management.ManagementObject In 搜尋.Get()
                管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 系統綁定電腦資訊 (MAC碼, 硬碟ID, 硬碟序列, 磁盘型態) VALUES (N'', N'{硬碟("DeviceID")}', N'{硬碟("SerialNumber")}', N'{硬碟("MediaType")}')")
                Exit For
            Next
        End Using
    End Sub

    Friend ReadOnly Property 主視窗 As Global.HX_VALMELOR_ERP_SYS.HX_VALMELOR_ERP_SYS
        Get
            Return Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.HX_VALMELOR_ERP_SYS
        End Get
    End Property

    ''' <summary>
    ''' Signs in as the seed administrator at LoginForm1 (binding this computer first), as a user does, and
    ''' returns the main window; a main window that is already open for the administrator is reused.
    ''' Call it on the UI thread (UiThread.Run).
    ''' </summary>
    Friend Function 以管理員登入() As Global.HX_VALMELOR_ERP_SYS.HX_VALMELOR_ERP_SYS
        Dim 已開 = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.m_HX_VALMELOR_ERP_SYS
        If 已開 IsNot Nothing AndAlso Not 已開.IsDisposed AndAlso 已開.Visible AndAlso 全域變數.登入人級別 = "00" Then Return 已開
        綁定本機(True)
        Dim 訊息 = LoginTests.登入為("admin", "admin123")
        If 訊息 IsNot Nothing Then Throw New Exception("sign-in refused: " & 訊息)
        處理訊息()
        Return 主視窗
    End Function
End Module
