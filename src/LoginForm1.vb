''' <summary>
''' Startup form. Signs in against the chosen server region and then stays alive, hidden, while the
''' main window runs (the main window shows it again on re-login and closes it on exit).
''' </summary>
Public Class LoginForm1

    Private Sub LoginForm1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        伺服器區域_cb.Items.Clear()
        ' Regions are separated by semicolons and blank entries are skipped, so "A;;B; " gives the
        ' items A and B. 登入_bt_Click picks the server address by the same index, so both settings
        ' must list regions in the same order.
        For Each 區域 As String In My.Settings.伺服器區域.Split(";"c)
            If 區域.Trim <> "" Then 伺服器區域_cb.Items.Add(區域.Trim)
        Next
        ' With no regions nothing is selected, and signing in then stops at the region message.
        If 伺服器區域_cb.Items.Count > 0 Then 伺服器區域_cb.SelectedIndex = 0
    End Sub

    Private Sub LoginForm1_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' This runs each time the form is shown again, so a password from an earlier sign-in never
        ' stays in the box.
        If Me.Visible Then 密碼_tb.Clear() : 帳號_tb.Focus()
    End Sub

    Private Sub 取消_bt_Click(sender As Object, e As EventArgs) Handles 取消_bt.Click
        Me.Close()
    End Sub

    Private Function 訊息(ByVal 中文 As String, ByVal 印尼文 As String) As String
        ' Any 系統語言 other than 繁體中文 gets the Indonesian text.
        If 系統語言 = "繁體中文" Then Return 中文 Else Return 印尼文
    End Function

    Private Sub 登入_bt_Click(sender As Object, e As EventArgs) Handles 登入_bt.Click
        帳號_tb.Text = 帳號_tb.Text.Trim
        If 帳號_tb.Text = "" Then
            MsgBox(訊息("請輸入帳號或刷卡!!", "Silakan masukkan akun atau gesek kartu !!"))
            Exit Sub
        End If
        Dim 位址() As String = My.Settings.伺服器位址.Split(";"c)
        ' An index of -1 (nothing picked) or one past the end of the address list counts as no
        ' region.
        If 伺服器區域_cb.SelectedIndex < 0 OrElse 伺服器區域_cb.SelectedIndex >= 位址.Length Then
            MsgBox(訊息("請選擇伺服器區域!!", "Silakan pilih wilayah server !!"))
            Exit Sub
        End If
        登入人IP = 位址(伺服器區域_cb.SelectedIndex).Trim
        g_conn_type = 伺服器區域_cb.Text
        ' The connection strings are built after the region is chosen and before the reachability
        ' test and the sign-in queries.
        SQL_連線字串_正式()
        SQL_連線字串_正式_工程SQL()
        SQL_連線字串_正式_管理SQL()
        SQL_連線字串_正式_LINE_SQL()
        If ConnectTest1(登入人IP) = False Then
            MsgBox(訊息("無法連線到伺服器 : ", "Tidak dapat terhubung ke server : ") & 伺服器區域_cb.Text)
            Exit Sub
        End If
        Dim 通過 As Boolean
        ' An exception anywhere in 登入驗證 leaves 通過 at its default of False, closes a connection
        ' left open and shows the error.
        Try
            通過 = 登入驗證()
        Catch ex As Exception
            If conn IsNot Nothing Then conn.Close()
            MsgBox(ex.Message)
        End Try
        If 通過 Then
            Me.Hide()
            HX_VALMELOR_ERP_SYS.Show()
        End If
    End Sub

    ''' <summary>
    ''' The sign-in steps in order; each refusal shows its message and returns False.
    ''' </summary>
    Private Function 登入驗證() As Boolean
        '本機預設值
        SQL_連線字串_本機()
        電腦識別碼 = Environment.MachineName
        ' A computer with no local defaults gets a row created and runs in normal speed with 繁體中文.
        SQL_電腦預設值查詢()
        If Acdr.Read Then
            低網速模式 = (Acdr("低網速模式").ToString = "1")
            系統語言 = Acdr("系統語言").ToString
            Access1.Close()
        Else
            Access1.Close()
            SQL_電腦預設值建檔()
            Access1.Close()
            低網速模式 = False
            系統語言 = "繁體中文"
        End If

        '版本驗證
        Dim 認證版本 As String = ""
        SQL_系統版本號驗證()
        If dr.Read Then 認證版本 = dr("系統認證版本號").ToString.Trim
        conn.Close()
        Dim 本版, 認證 As Version
        Dim 過舊 As Boolean
        ' If both strings parse, they are compared as versions, so a local 1.10.0 against a
        ' certified 1.9.0 is not too old. Otherwise any textual difference counts as too old,
        ' including an empty certified version.
        If Version.TryParse(版本, 本版) And Version.TryParse(認證版本, 認證) Then
            過舊 = 本版 < 認證
        Else
            過舊 = (認證版本 <> 版本)
        End If
        If 過舊 Then
            MsgBox(訊息("系統版本過舊，請更新程式!! 目前版本 : ", "Versi sistem sudah usang, silakan perbarui program !! Versi saat ini : ") & 版本 & " / " & 認證版本)
            Return False
        End If

        '電腦綁定
        PA2 = "" : PA3 = "" : PA4 = ""
        ' Only the first disk returned is used. With no disks all three values stay empty.
        Using 搜尋 As New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_DiskDrive")
            For Each 硬碟 As System.Management.ManagementObject In 搜尋.Get()
                PA2 = Convert.ToString(硬碟("DeviceID")).Trim
                PA3 = Convert.ToString(硬碟("SerialNumber")).Trim
                PA4 = Convert.ToString(硬碟("MediaType")).Trim
                Exit For
            Next
        End Using
        SQL_電腦綁定()
        Dim 已綁定 As Boolean = dr.Read
        conn.Close()
        If Not 已綁定 Then
            ' The disk values are shown so that this computer can be registered.
            MsgBox(訊息("此電腦未綁定，請聯絡系統管理員!! 硬碟 : ", "Komputer ini belum terdaftar, silakan hubungi administrator sistem !! Disk : ") & PA2 & " / " & PA3 & " / " & PA4)
            Return False
        End If

        '帳號密碼 / 刷卡
        SQL_使用者登入資料(帳號_tb.Text)
        Dim 找到帳號 As Boolean = dr.Read
        Dim 密碼 As String = "", 姓名 As String = "", 部門 As String = ""
        If 找到帳號 Then 密碼 = dr("密碼").ToString : 姓名 = dr("姓名").ToString : 部門 = dr("部門").ToString
        conn.Close()
        If 找到帳號 Then
            If 密碼_tb.Text <> 密碼 Then
                MsgBox(訊息("密碼錯誤!!", "Kata sandi salah !!"))
                Return False
            End If
        Else
            ' When no account matches, the entered text is tried as a card. A hit fills in that
            ' card's account and password, and the account row is then read again for the name and
            ' department.
            SQL_刷卡登入()
            Dim 找到卡號 As Boolean = dr.Read
            If 找到卡號 Then 帳號_tb.Text = dr("帳號").ToString : 密碼_tb.Text = dr("密碼").ToString
            conn.Close()
            If Not 找到卡號 Then
                MsgBox(訊息("查無此帳號或卡號!!", "Akun atau kartu tidak ditemukan !!"))
                Return False
            End If
            SQL_使用者登入資料(帳號_tb.Text)
            If dr.Read Then 姓名 = dr("姓名").ToString : 部門 = dr("部門").ToString
            conn.Close()
        End If
        gUserName = 姓名
        登入人部門 = 部門

        '級別與權限
        SQL_使用者級別宣告()
        ' With no level row, 登入人級別 keeps its previous value.
        If dr.Read Then 登入人級別 = dr("級別").ToString.Trim
        conn.Close()
        ' This builds "CC01, CC02, …" up to 權限數量, so 3 gives "CC01, CC02, CC03".
        Dim 欄位(權限數量 - 1) As String
        For i As Integer = 1 To 權限數量
            欄位(i - 1) = "CC" & Format(i, "00")
        Next
        登入權限 = String.Join(", ", 欄位)
        SQL_使用者權限宣告()
        If dr.Read Then
            For i As Integer = 1 To 權限數量
                ' CC(i) takes the row's column i-1 by position, and NULL counts as False. With no
                ' row, CC keeps its previous values.
                CC(i) = Not IsDBNull(dr(i - 1)) AndAlso CBool(dr(i - 1))
            Next
        End If
        conn.Close()

        'FTP
        SQL_FTP伺服器登入位置()
        If dr.Read Then
            Target = dr("FTP地址").ToString
            FTP帳號 = dr("FTP帳號").ToString
            FTP密碼 = dr("FTP密碼").ToString
            FTP物理位置 = dr("FTP物理位置").ToString
        End If
        conn.Close()
        SQL_FTP資料夾路徑分配()
        Dim ds As New DataSet
        da.Fill(ds)
        conn.Close()
        For Each 列 As DataRow In ds.Tables(0).Rows
            ' Val turns non-numeric text into 0, so such rows fill slot 0. Negative slots are
            ' skipped, and AA grows to the largest slot while keeping its entries; for example, 7
            ' with AA ending at 4 resizes it to 0..7.
            Dim 指定 As Integer = CInt(Val(列("指定").ToString))
            If 指定 < 0 Then Continue For
            If 指定 > UBound(AA) Then ReDim Preserve AA(指定)
            AA(指定) = 列("資料夾名稱").ToString
        Next
        Return True
    End Function
End Class
