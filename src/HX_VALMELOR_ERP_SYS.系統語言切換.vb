' Sets up the session when the main form is first shown, enforces an idle logout, switches the
' interface language across open modules, and opens tool forms from menu, picture and label
' clicks. On Shown it fills the language and user combos from queries, loads the idle limits and
' starts Timer1 through 重登計時. Each menu action closes the MDI children, restarts that count and
' clears shared values with 重置. Timer1 counts up to timeExit and then shows 系統登出, while Timer2
' counts to timeExit2 and forces a return to LoginForm1. The flags 判斷重登, 重登確認, 主頁開啟 and 系統關閉 are
' shared by the timers and the close and resize handlers, so a timed logout keeps the login form
' open and an ordinary close shuts it.
Partial Public Class HX_VALMELOR_ERP_SYS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The title suffix is built from global connection, user and version values. Each query helper
    ''' runs before its rows are read from dr, and conn is closed after each read loop.
    ''' </summary>
    Private Sub HXGPSERPSYS_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Only one user name gets the login IP appended to the title; every other user sees
        ' connection type, user and version only.
        If gUserName = "王小明" Then
            Me.Text = Me.Text & "  --  " & g_conn_type & "  --  " & gUserName & "  --  系統版本  :" & 版本 & " -- IP : " & 登入人IP
        Else
            Me.Text = Me.Text & "  --  " & g_conn_type & "  --  " & gUserName & "  --  系統版本  :" & 版本
        End If

        SQL_系統語言()
        系統語言1_cb.Items.Clear()
        ' Every returned row becomes one language choice. An empty result leaves the combo empty,
        ' and its Text is still set to the stored 系統語言 afterwards.
        Do While dr.Read
            系統語言1_cb.Items.Add(dr.Item("語言"))
        Loop
        conn.Close()

        低網速模式_ch.Checked = 低網速模式
        介面 = "H001"
        系統語言1_cb.Text = 系統語言

        SQL_系統閒置時間設定讀取()
        ' Only the first row is used. If the query returns nothing, timeExit and timeExit2 keep
        ' whatever values they already held.
        If dr.Read Then
            timeExit = CInt(dr.Item("timeExit"))
            timeExit2 = CInt(dr.Item("timeExit2"))
        End If
        conn.Close()

        ' Both timers are stopped and both counters zeroed before 重登計時 re-enables Timer1 alone, so
        ' Timer2 stays off until the idle limit is first reached.
        Timer1.Enabled = False
        Timer2.Enabled = False
        主頁開啟 = True
        重登確認 = False
        timeNow = 0
        timeNow2 = 0
        重登計時()


        重置()
        ' The user combo lists every returned name. It is then set to the current user and is
        ' visible only for level "00" accounts.
        SQL_帳號讀取()
        使用者1_cb.Items.Clear()
        Do While dr.Read
            使用者1_cb.Items.Add(dr.Item("姓名"))
        Loop
        conn.Close()
        使用者1_cb.Text = gUserName

        If 登入人級別 = "00" Then
            '開放保留
            使用者1_cb.Visible = True
        Else
            使用者1_cb.Visible = False
        End If
        '20220316 更新伺服器IP提示
        If 登入人IP = "203.0.113.10,4567" Or 登入人IP = "devserver.example,2433" Or 登入人IP = "192.168.0.112,2433" Then
            ' The test-server warning appears in Traditional Chinese when that language is
            ' selected, and in Indonesian for any other value.
            If 系統語言 = "繁體中文" Then
                MsgBox("注意目前登入的司服器是測試用的，如果一直無法登入正是伺服器請找系統管理員!!")
            Else
                MsgBox("Perhatikan bahwa server yang saat ini masuk adalah untuk pengujian, jika Anda belum dapat masuk ke server yang tepat, silakan hubungi administrator sistem !!")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Both timer logout paths set 判斷重登 just before they show LoginForm1 and close this form. A
    ''' timed logout therefore only clears the flag and leaves LoginForm1 open, while any other
    ''' close also shuts LoginForm1.
    ''' </summary>
    Private Sub HXGPSERPSYS_Unload(sender As Object, e As EventArgs) Handles Me.Closing
        系統關閉 = True
        If 判斷重登 Then
            判斷重登 = False
        Else
            判斷重登 = False
            LoginForm1.Close()
        End If

    End Sub

    Private Sub HXGPSERPSYS_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' HXGPSERPSYS_Siz runs on every resize, including during close; only the background image
        ' step is skipped once 系統關閉 is set.
        HXGPSERPSYS_Siz()
        If 系統關閉 Then
        Else
            Me.BackgroundImage = My.Resources._1980X1010
            Me.BackgroundImageLayout = ImageLayout.Stretch


        End If
    End Sub

    ''' <summary>
    ''' Restarts the idle count from zero and leaves Timer2 off. Toggling Timer1 off and then on
    ''' also restarts its interval. Shown calls it, and so does every menu action below.
    ''' </summary>
    Private Sub 重登計時()
        timeNow = 0
        timeNow2 = 0
        Timer1.Enabled = False
        Timer2.Enabled = False
        Timer1.Enabled = True
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Each tick adds one. With timeExit = 5, the fifth tick without a reset reaches the limit
        ' and opens the logout prompt.
        timeNow = timeNow + 1
        If timeNow >= timeExit Then
            Timer1.Enabled = False
            ' Timer2 starts before the modal ShowDialog, so it keeps counting while the prompt is
            ' open and can force the logout when nobody answers within timeExit2 ticks.
            Timer2.Enabled = True
            My.Forms.系統登出.ShowDialog()
            ' After ShowDialog returns, the flags pick the outcome. With 重登確認 True, the user goes
            ' to LoginForm1 with 判斷重登 set, so the close handler keeps the login form open. With
            ' False, work resumes: the Timer1 count restarts from zero and Timer2 stops.
            If 重登確認 And 主頁開啟 Then
                Timer1.Enabled = False
                Timer2.Enabled = False
                判斷重登 = True
                重登確認 = False
                主頁開啟 = False
                LoginForm1.Show()
                Me.Close()
            Else
                ' When 主頁開啟 is already False, neither branch runs, so Timer1 stays off and Timer2
                ' stays on.
                If 重登確認 = False And 主頁開啟 Then
                    timeNow = 0
                    Timer1.Enabled = True
                    Timer2.Enabled = False
                    timeNow2 = 0

                End If
            End If
        Else
        End If

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        '20231228  Timer1 未停止計時，語言變更時因為event被強制觸發數值一直增加，導致系統被強制關閉
        Timer1.Enabled = False
        ' Counts ticks while the logout prompt is open. With timeExit2 = 3, the third tick forces
        ' the logout.
        timeNow2 = timeNow2 + 1
        ' At the limit it sets the same flags as a confirmed logout, closes the prompt and then
        ' closes this form, so the close handler leaves LoginForm1 open.
        If timeNow2 >= timeExit2 Then

            Timer1.Enabled = False
            Timer2.Enabled = False
            判斷重登 = True
            重登確認 = False
            主頁開啟 = False
            LoginForm1.Show()
            My.Forms.系統登出.Close()
            Me.Close()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Handles the checkbox's Click event. The resulting state is copied into the global 低網速模式 and
    ''' saved through SQL_電腦預設值修改_低網速模式, and then Access1 is closed.
    ''' </summary>
    Private Sub 低網速模式_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 低網速模式_ch.Click
        If 低網速模式_ch.Checked = True Then

            低網速模式_ch.Checked = True

        Else
            低網速模式_ch.Checked = False
        End If
        低網速模式 = 低網速模式_ch.Checked

        SQL_電腦預設值修改_低網速模式()
        Access1.Close()


    End Sub

    ''' <summary>
    ''' Recreates LIVE.txt and USER.txt beside the executable, then launches the message program
    ''' unless a process with its name is already running.
    ''' </summary>
    Private Sub Message_tb_Click(sender As Object, e As EventArgs) Handles Message_tb.Click
        Dim strAppPath As String = Application.StartupPath
        '刪除LIVE&USER，強制更新
        If System.IO.File.Exists(strAppPath & "\LIVE.txt") Then System.IO.File.Delete(strAppPath & "\LIVE.txt")
        If System.IO.File.Exists(strAppPath & "\USER.txt") Then System.IO.File.Delete(strAppPath & "\USER.txt")

        ' 20231228 為提升系統的可用性，暫時取消抓取伺服器上的HX-VALMELOR-Message清單
        ' 使用text檔直接抓取
        Dim liveStrPath As String = strAppPath & "\LIVE.txt" '欲寫入之txt路徑

        ' A write failure is reported and the launch below is skipped.
        Try
            ' FileMode.Append creates the file when it is absent, which is the normal case after
            ' the deletes above.
            Using fs As New IO.FileStream(liveStrPath, IO.FileMode.Append)  '追加
                Using sw As New IO.StreamWriter(fs, System.Text.Encoding.Default)
                    '增加下行
                    Dim NowNumber As String = "203.0.113.10"
                    sw.WriteLine(NowNumber)
                    sw.Flush()
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        Dim userStrPath As String = strAppPath & "\USER.txt" '欲寫入之txt路徑

        Try
            ' USER.txt receives the current gUserName. A failure here is reported and skips the
            ' launch, but LIVE.txt has already been written by then.
            Using fs As New IO.FileStream(userStrPath, IO.FileMode.Append)  '追加
                Using sw As New IO.StreamWriter(fs, System.Text.Encoding.Default)
                    '增加下行
                    Dim NowNumber As String = gUserName
                    sw.WriteLine(NowNumber)
                    sw.Flush()
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        ' The desktop copy takes priority; the copy beside the executable is used only when none
        ' is found on the desktop.
        If System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.Desktop & "\MIVETRO-VALMELOR-Message.exe") Then
            Dim Processes As Process() = Process.GetProcesses
            Dim 有找到相同 As Boolean
            For Each p As Process In Processes
                ' ProcessName carries no .exe extension, and String.Equals compares
                ' case-sensitively, so only an exact name match counts as already running.
                If "MIVETRO-VALMELOR-Message".Equals(p.ProcessName) Then
                    有找到相同 = True
                End If
            Next
            If 有找到相同 = False Then
                ' Shell starts the program without waiting for it, so this handler returns at
                ' once.
                Shell(My.Computer.FileSystem.SpecialDirectories.Desktop & "\MIVETRO-VALMELOR-Message.exe", AppWinStyle.NormalFocus)

            End If

        ElseIf System.IO.File.Exists(strAppPath & "\MIVETRO-VALMELOR-Message.exe") Then
            Dim Processes As Process() = Process.GetProcesses
            Dim 有找到相同 As Boolean
            For Each p As Process In Processes
                If "MIVETRO-VALMELOR-Message".Equals(p.ProcessName) Then
                    有找到相同 = True
                End If
            Next
            If 有找到相同 = False Then
                Shell(strAppPath & "\MIVETRO-VALMELOR-Message.exe", AppWinStyle.NormalFocus)
            End If

        End If
    End Sub


    ''' <summary>
    ''' Resets a fixed set of shared values to False, 0 or empty strings. Shown calls it before
    ''' loading users, and each menu action calls it after closing the MDI children.
    ''' </summary>
    Private Sub 重置()
        BL = False
        BL1 = False
        BL2 = False
        BL3 = False
        BL4 = False
        BL5 = False
        BL6 = False
        BL7 = False
        BL8 = False
        NU1 = 0
        NU2 = 0
        NU3 = 0
        NU4 = 0
        NU5 = 0
        BBL1 = ""
        BBL2 = ""
        BBL3 = ""
        BBL4 = ""
        BBL5 = ""
        BBL6 = ""
        PA = ""
        PA1 = ""
        PA2 = ""
        PA3 = ""
        PA4 = ""
        PA5 = ""
        PA6 = ""
        PA7 = ""
        PA8 = ""
        PA9 = ""
        PA10 = ""
        PA11 = ""
        PA12 = ""
        PA13 = ""
        PA14 = ""
        PA15 = ""
        PA16 = ""
        PA17 = ""
        PA18 = ""
        PA19 = ""
        PA20 = ""
        PA21 = ""
        PA22 = ""
        PA23 = ""
        PA24 = ""
        PA25 = ""
        PA26 = ""
        PA27 = ""
        PA28 = ""
        PA29 = ""
        PA30 = ""
        PA31 = ""
        PA32 = ""
        PA33 = ""
        PA34 = ""
        PA35 = ""
        PA36 = ""
        PA37 = ""
        PA38 = ""
        PA39 = ""
        PA40 = ""
        PA41 = ""
        PA42 = ""
        PA43 = ""
        PA44 = ""
        PA45 = ""
        PA46 = ""
        PA47 = ""
        列印用SQL = ""
        列印用SQL2 = ""
        PPAA = ""

        DTP = ""
        DTP1 = ""
        DTP2 = ""
        DTP3 = ""

    End Sub



    ''' <summary>
    ''' Hides the two desktop panels. Only the handlers that open their form with Show call it; the
    ''' ShowDialog handlers do not.
    ''' </summary>
    Private Sub 虛擬桌面隱藏()
        虛擬桌_pl.Visible = False
        桌面通知_pl.Visible = False


    End Sub

    '系統語言
    Private Sub 系統語言1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 系統語言1_cb.SelectedIndexChanged
        ' Order matters here. The menu caption, the global 系統語言 and the saved setting are updated
        ' first, and then 語言轉換讀取 reloads this form's texts with 介面 at "H001".
        SYS_SET_tsm.Text = 系統語言1_cb.Text
        系統語言 = 系統語言1_cb.Text
        SQL_電腦預設值修改_系統語言()
        介面 = "H001"
        語言轉換讀取()
        ' For each H entry that is True, 介面 is set to the matching "H" string immediately before
        ' that form's 語轉扭_bt is clicked, so each click runs with its own code in 介面. The forms are
        ' converted in the order of these blocks.
        If H(101) Then
            介面 = "H101"
            合約執行進度.語轉扭_bt.PerformClick()
        End If
        If H(104) Then
            介面 = "H104"
            附錄合約.語轉扭_bt.PerformClick()
        End If
        If H(106) Then
            介面 = "H106"
            合約請款控制表.語轉扭_bt.PerformClick()
        End If
        If H(201) Then
            介面 = "H201"
            請購單申請.語轉扭_bt.PerformClick()
        End If
        If H(202) Then
            介面 = "H202"
            請購單核准.語轉扭_bt.PerformClick()
        End If
        If H(203) Then
            介面 = "H203"
            請購單歷史檔案.語轉扭_bt.PerformClick()
        End If
        If H(204) Then
            介面 = "H204"
            採購單詢價.語轉扭_bt.PerformClick()
        End If
        If H(205) Then
            介面 = "H205"
            採購單編輯.語轉扭_bt.PerformClick()
        End If
        If H(206) Then
            介面 = "H206"
            採購單一級核准.語轉扭_bt.PerformClick()
        End If
        If H(207) Then
            介面 = "H207"
            採購單二級核准.語轉扭_bt.PerformClick()
        End If
        If H(208) Then
            介面 = "H208"
            採購單歷史檔案.語轉扭_bt.PerformClick()
        End If
        If H(209) Then
            介面 = "H209"
            採購單驗收.語轉扭_bt.PerformClick()
        End If
        If H(211) Then
            介面 = "H211"
            樣品請購單申請.語轉扭_bt.PerformClick()
        End If
        If H(212) Then
            介面 = "H212"
            樣品請購單核准.語轉扭_bt.PerformClick()
        End If
        If H(213) Then
            介面 = "H213"
            樣品請購單歷史檔案.語轉扭_bt.PerformClick()
        End If
        If H(214) Then
            介面 = "H214"
            樣品採購單編輯.語轉扭_bt.PerformClick()
        End If
        If H(215) Then
            介面 = "H215"
            樣品採購單一級核准.語轉扭_bt.PerformClick()
        End If
        If H(216) Then
            介面 = "H216"
            樣品採購單二級核准.語轉扭_bt.PerformClick()
        End If
        If H(217) Then
            介面 = "H217"
            樣品採購單歷史檔案.語轉扭_bt.PerformClick()
        End If
        If H(218) Then
            介面 = "H218"
            樣品採購單驗收.語轉扭_bt.PerformClick()
        End If
        If H(219) Then
            介面 = "H219"
            樣品採購單_對帳表.語轉扭_bt.PerformClick()
        End If

        If H(299) Then
            介面 = "H299"
            供應商管理.語轉扭_bt.PerformClick()
        End If

        If H(210) Then
            介面 = "H210"
            採購_對帳表.語轉扭_bt.PerformClick()
        End If
        If H(402) Then
            介面 = "H402"

            客戶資料表.語轉扭_bt.PerformClick()
        End If

        If H(405) Then
            介面 = "H405"

            派工人數紀錄表.語轉扭_bt.PerformClick()
        End If

        If H(406) Then
            介面 = "H406"

            工程日報表.語轉扭_bt.PerformClick()
        End If


        If H(501) Then
            介面 = "H501"
            倉儲控制表.語轉扭_bt.PerformClick()
        End If

        If H(502) Then
            介面 = "H502"
            倉儲入庫驗收.語轉扭_bt.PerformClick()

        End If


        If H(503) Then
            介面 = "H503"
            物料轉倉申請.語轉扭_bt.PerformClick()
        End If

        If H(504) Then
            介面 = "H504"
            物料轉倉審核.語轉扭_bt.PerformClick()
        End If

        If H(505) Then
            介面 = "H505"
            物料轉倉出庫.語轉扭_bt.PerformClick()
        End If

        If H(506) Then
            介面 = "H506"
            倉儲領料申請.語轉扭_bt.PerformClick()
        End If

        If H(507) Then
            介面 = "H507"
            倉儲領料審核.語轉扭_bt.PerformClick()
        End If

        If H(508) Then
            介面 = "H508"
            倉儲領料出庫.語轉扭_bt.PerformClick()
        End If

        If H(509) Then
            介面 = "H509"
            物料退庫.語轉扭_bt.PerformClick()
        End If

        If H(510) Then
            介面 = "H510"
            倉儲單據狀態看板.語轉扭_bt.PerformClick()
        End If
        If H(511) Then
            介面 = "H511"
            盤盈盤損申請.語轉扭_bt.PerformClick()
        End If

        If H(512) Then
            介面 = "H512"
            盤盈盤損審核.語轉扭_bt.PerformClick()
        End If


        If H(527) Then
            介面 = "H527"
            物料資料庫.語轉扭_bt.PerformClick()
        End If

        If H(528) Then
            介面 = "H528"
            倉儲分區控制表.語轉扭_bt.PerformClick()
        End If


        If H(601) Then
            介面 = "H601"
            人員ID卡系統配置設定.語轉扭_bt.PerformClick()

        End If
        If H(602) Then
            介面 = "H602"
            系統組織結構與權限設定.語轉扭_bt.PerformClick()
        End If

        If H(605) Then
            介面 = "H605"
            LINE_權限一覽表.語轉扭_bt.PerformClick()
        End If

        If H(703) Then
            介面 = "H703"
            部門權限設定.語轉扭_bt.PerformClick()
        End If
        If H(704) Then
            介面 = "H704"
            系統通用變數管理.語轉扭_bt.PerformClick()
        End If
        If H(711) Then
            介面 = "H711"
            簽名檔管理.語轉扭_bt.PerformClick()
        End If
        If H(706) Then
            介面 = "H706"
            系統編碼規則.語轉扭_bt.PerformClick()
        End If
        If H(710) Then
            介面 = "H710"
            系統開發用共享文件.語轉扭_bt.PerformClick()
        End If

        If H(901) Then
            介面 = "H901"
            單次授權功能.語轉扭_bt.PerformClick()
        End If



        If H(902) Then
            介面 = "H902"
            會議記錄.語轉扭_bt.PerformClick()
        End If




        If H(904) Then
            介面 = "H904"
            部門聯絡函一覽表.語轉扭_bt.PerformClick()
        End If

        If H(905) Then
            介面 = "H905"
            部門聯絡函申請.語轉扭_bt.PerformClick()
        End If

        If H(906) Then
            介面 = "H906"
            聯絡函部門主管審核.語轉扭_bt.PerformClick()
        End If

        If H(907) Then
            介面 = "H907"
            聯絡函最高主管核准.語轉扭_bt.PerformClick()
        End If
        ' After every flagged form is handled, Access1 is closed, the layout routine re-runs and
        ' 更新_bt is clicked.
        Access1.Close()
        HXGPSERPSYS_Siz()
        更新_bt.PerformClick()

    End Sub


    '系統管理-個人帳號管理---------
    Private Sub 個人帳號管理_tsm_Click(sender As Object, e As EventArgs) Handles 個人帳號管理_tsm.Click
        ' Every MDI child is closed before the tool opens. The idle count restarts and the shared
        ' values are cleared, so the new form starts from a reset state.
        Dim Child As Form
        For Each Child In MdiChildren
            Child.Close()
        Next
        重登計時()
        重置()

        ' ShowDialog blocks until the dialog closes, so BringToFront runs only afterwards.
        My.Forms.個人帳號管理.ShowDialog()
        My.Forms.個人帳號管理.BringToFront()


    End Sub

    ''' <summary>
    ''' Picture and label clicks go through the menu item's PerformClick, so all three entry points
    ''' share one code path.
    ''' </summary>
    Private Sub 個人帳號管理_pb_Click(sender As Object, e As EventArgs) Handles 個人帳號管理_pb.Click
        個人帳號管理_tsm.PerformClick()

    End Sub

    Private Sub 個人帳號管理_lb_Click(sender As Object, e As EventArgs) Handles 個人帳號管理_lb.Click
        個人帳號管理_tsm.PerformClick()

    End Sub


    '-----------個人帳號管理
    '系統管理-文件伺服器---------

    Private Sub 文件伺服器_tsm_Click(sender As Object, e As EventArgs) Handles 文件伺服器_tsm.Click
        ' If a browser exists at the fixed install path, it opens the address in app mode;
        ' otherwise explorer.exe receives the address. Any exception from either start shows the
        ' install-browser message in the selected language.
        Try
            Dim chromePath As String = "C:\Program Files (x86)\Google\Chrome\Application\chrome.exe"
            If System.IO.File.Exists(chromePath) Then
                Dim strAppPath As String = System.IO.Path.GetFullPath(chromePath)
                System.Diagnostics.Process.Start(strAppPath, "--app= https://quickconnect.to/MIVETRO-VALMELOR-NAS")
            Else
                System.Diagnostics.Process.Start("explorer.exe", "https://quickconnect.to/MIVETRO-VALMELOR-NAS")
            End If
        Catch ex As Exception
            If 系統語言 = "繁體中文" Then
                MsgBox("請先安裝Chrom瀏覽器!!")
            Else
                MsgBox("Silahkan install browser Chrome terlebih dahulu!!")
            End If

        End Try
    End Sub

    Private Sub 文件伺服器_pb_Click(sender As Object, e As EventArgs) Handles 文件伺服器_pb.Click
        文件伺服器_tsm.PerformClick()
    End Sub

    ''' <summary>
    ''' Handles the label's click and routes it through the same menu path as the picture.
    ''' </summary>
    Private Sub 文件伺服器_ib_Click(sender As Object, e As EventArgs) Handles 文件伺服器_lb.Click
        文件伺服器_tsm.PerformClick()
    End Sub

    '-----------文件伺服器
    '系統管理-系統使用說明---------

    Private Sub 系統使用說明_tsm_Click(sender As Object, e As EventArgs) Handles 系統使用說明_tsm.Click

        Dim Child As Form
        For Each Child In MdiChildren
            Child.Close()
        Next
        重登計時()
        重置()
        ' Show is non-modal, so the code continues at once and hides the desktop panels while the
        ' form stays open.
        My.Forms.系統使用說明.Show()
        My.Forms.系統使用說明.BringToFront()
        虛擬桌面隱藏()

    End Sub

    Private Sub 系統使用說明_pb_Click(sender As Object, e As EventArgs) Handles 系統使用說明_pb.Click
        系統使用說明_tsm.PerformClick()
    End Sub

    Private Sub 系統使用說明_lb_Click(sender As Object, e As EventArgs) Handles 系統使用說明_lb.Click
        系統使用說明_tsm.PerformClick()
    End Sub

    '-----------系統使用說明
    '系統管理-單次授權功能---------

    Private Sub 單次授權功能_tsm_Click(sender As Object, e As EventArgs) Handles 單次授權功能_tsm.Click
        Dim Child As Form
        For Each Child In MdiChildren
            Child.Close()
        Next
        重登計時()
        重置()

        ' Modal like 個人帳號管理, so no desktop panels are hidden on this path.
        My.Forms.單次授權功能.ShowDialog()
        My.Forms.單次授權功能.BringToFront()

    End Sub

    Private Sub 單次授權功能_pb_Click(sender As Object, e As EventArgs) Handles 單次授權功能_pb.Click
        單次授權功能_tsm.PerformClick()

    End Sub

    Private Sub 單次授權功能_lb_Click(sender As Object, e As EventArgs) Handles 單次授權功能_lb.Click
        單次授權功能_tsm.PerformClick()

    End Sub
    '-----------單次授權功能

    '系統管理-會議記錄--------
    Private Sub 會議記錄ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 會議記錄_tsm.Click
        Dim Child As Form
        For Each Child In MdiChildren
            Child.Close()
        Next
        重登計時()
        重置()

        ' Opened non-modally like 系統使用說明, so the desktop panels are hidden afterwards.
        My.Forms.會議記錄.Show()
        My.Forms.會議記錄.BringToFront()
        虛擬桌面隱藏()
    End Sub


    Private Sub 會議記錄_pb_Click(sender As Object, e As EventArgs) Handles 會議記錄_pb.Click
        會議記錄_tsm.PerformClick()

    End Sub

    Private Sub 會議記錄_lb_Click(sender As Object, e As EventArgs) Handles 會議記錄_lb.Click
        會議記錄_tsm.PerformClick()

    End Sub
    '-----------會議記錄

    '安培容量計算表----------
    Private Sub 安培容量計算表_tsm_Click(sender As Object, e As EventArgs) Handles 安培容量計算表_tsm.Click
        Dim Child As Form
        For Each Child In MdiChildren
            Child.Close()
        Next
        重登計時()
        重置()

        ' Modal, so the calculator must be closed before the main form accepts input again.
        My.Forms.安培容量計算.ShowDialog()
        My.Forms.安培容量計算.BringToFront()
    End Sub


    Private Sub 安培容量計算表_pb_Click(sender As Object, e As EventArgs) Handles 安培容量計算表_pb.Click
        安培容量計算表_tsm.PerformClick()
    End Sub

    Private Sub 安培容量計算表_lb_Click(sender As Object, e As EventArgs) Handles 安培容量計算表_lb.Click
        安培容量計算表_tsm.PerformClick()
    End Sub

    '-----------安培容量計算表

    '部門聯絡函一覽表----------
    Private Sub 部門聯絡函一覽表_tsm_Click(sender As Object, e As EventArgs) Handles 部門聯絡函一覽表_tsm.Click
        Dim Child As Form
        For Each Child In MdiChildren
            Child.Close()
        Next
        重登計時()
        重置()

        ' Non-modal, so the desktop panels are hidden right after the form is brought to the
        ' front.
        My.Forms.部門聯絡函一覽表.Show()
        My.Forms.部門聯絡函一覽表.BringToFront()

        虛擬桌面隱藏()
    End Sub

    ''' <summary>
    ''' The picture click reuses the menu handler, which also closes the other MDI children first.
    ''' </summary>
    Private Sub 部門聯絡函一覽表_pb_Click(sender As Object, e As EventArgs) Handles 部門聯絡函一覽表_pb.Click
        部門聯絡函一覽表_tsm.PerformClick()


    End Sub

    Private Sub 部門聯絡函一覽表_lb_Click(sender As Object, e As EventArgs) Handles 部門聯絡函一覽表_lb.Click
        部門聯絡函一覽表_tsm.PerformClick()


    End Sub
    '部門聯絡函申請----------
    Private Sub 部門聯絡函申請_tsm_Click(sender As Object, e As EventArgs) Handles 部門聯絡函申請_tsm.Click
        Dim Child As Form
        For Each Child In MdiChildren
            Child.Close()
        Next
        重登計時()
        重置()

        ' Like the list form, this opens non-modally after the MDI children are closed and the
        ' idle count restarts.
        My.Forms.部門聯絡函申請.Show()
        My.Forms.部門聯絡函申請.BringToFront()

        虛擬桌面隱藏()
    End Sub

    Private Sub 部門聯絡函申請_pb_Click(sender As Object, e As EventArgs) Handles 部門聯絡函申請_pb.Click
        部門聯絡函申請_tsm.PerformClick()


    End Sub

    ''' <summary>
    ''' The label click shares the menu path, so the idle count and shared values are reset the same
    ''' way.
    ''' </summary>
    Private Sub 部門聯絡函申請_lb_Click(sender As Object, e As EventArgs) Handles 部門聯絡函申請_lb.Click
        部門聯絡函申請_tsm.PerformClick()


    End Sub

End Class
