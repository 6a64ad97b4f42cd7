Imports HX_VALMELOR_ERP_SYS
Imports HX_VALMELOR_ERP_SYS.SQL_Module

<Collection("UI")>
Public Class 工程Tests
    Public Sub New()
        測試環境.啟動()
    End Sub

    Private Shared Sub 選(ByVal cb As ComboBox, ByVal 項 As String)
        cb.SelectedIndex = cb.Items.IndexOf(項)
        Assert.Equal(項, cb.Text)
    End Sub

    Private Shared Sub 按(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs 動作 inside the modal dialog that 開 opens, then closes the dialog.</summary>
    Private Shared Sub 對話框中(ByVal 開 As Action, ByVal 對話框 As Form, ByVal 動作 As Action)
        Dim 錯誤 As Exception = Nothing
        Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               If Not 對話框.Visible Then Return
                               t.Stop()
                               Try
                                   動作()
                               Catch ex As Exception
                                   錯誤 = ex
                               Finally
                                   對話框.Close()
                               End Try
                           End Sub
        t.Start()
        開()
        t.Stop()
        對話框.Dispose()
        If 錯誤 IsNot Nothing Then Throw New Exception(錯誤.ToString(), 錯誤)
    End Sub

    <Fact>
    Public Sub 安培容量正向與反向計算()
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.安培容量計算
                         對話框中(Sub() 主.安培容量計算表_tsm.PerformClick(), f,
                              Sub()
                                  Assert.Equal("PVC電線", f.電線_cb.Text)
                                  選(f.配線方式_cb, "導線管槽配線")
                                  選(f.線別_cb, "絞線")
                                  選(f.根數直徑_cb, "7/1.2")
                                  選(f.導線數_cb, "3以下")
                                  選(f.最高容許溫度_cb, "75")
                                  選(f.周圍溫度_cb, "40")
                                  Assert.Equal("8", f.公稱截面積_cb.Text)
                                  Assert.Equal("48", f.表定安培容量_tb.Text)
                                  Assert.Equal("0.94", f.修正係數_tb.Text)
                                  Assert.Equal("45.1", f.安培容量_tb.Text)
                                  按(f.反向計算_ch)
                                  f.安培容量_tb.Text = "50"
                                  Assert.Equal("53", f.表定安培容量_tb.Text)
                                  Assert.Equal(New String() {"14"}, f.電線清單_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("公稱截面積").Value)).ToArray())
                                  選(f.施工方式_cb, "地下管路敷設")
                                  選(f.電纜_cb, "XLPE銅導體")
                                  選(f.管路_心數_cb, "三心")
                                  選(f.額定電壓_cb, "601V-5000V")
                                  選(f.公稱截面積1_cb, "60")
                                  Assert.Equal("179", f.表定安培容量1_tb.Text)
                                  Assert.Equal("0.93", f.修正係數1_tb.Text)
                                  Assert.Equal("166.47", f.安培容量1_tb.Text)
                              End Sub)
                     End Sub)
    End Sub

    Private Shared Sub 鍵(ByVal f As Form, ByVal k As Keys)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {New KeyEventArgs(k)})
    End Sub

    <Fact>
    Public Sub 計算機鍵盤運算後帶回PA30()
        UiThread.Run(Sub()
                         以管理員登入()
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.計算機
                         全域變數.PA30 = "99"
                         Dim 訊息 As String = Nothing
                         對話框中(Sub() f.ShowDialog(), f,
                              Sub()
                                  Assert.Equal("", 全域變數.PA30)
                                  訊息 = 取訊息(Sub() f.資料寫入_bt.PerformClick())
                                  Assert.True(f.Visible)
                                  For Each k In {Keys.NumPad1, Keys.NumPad2, Keys.Add, Keys.NumPad3, Keys.Multiply, Keys.NumPad2}
                                      鍵(f, k)
                                  Next
                                  f.減_bt.PerformClick()
                                  f.b4_bt.PerformClick()
                                  f.等於_bt.PerformClick()
                                  Assert.Equal("26", f.結果_tb.Text)
                                  f.資料寫入_bt.PerformClick()
                              End Sub)
                         Assert.Equal("沒有資料可以帶入!!", 訊息)
                         Assert.Equal("26", CStr(全域變數.PA30))
                     End Sub)
    End Sub

    Private Shared Sub 格(ByVal g As DataGridView, ByVal 方法 As String, ByVal 欄 As Integer, ByVal 列 As Integer)
        GetType(DataGridView).GetMethod(方法, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(欄, 列)})
    End Sub

    <Fact>
    Public Sub 工程材料表選合約看材料與天數並列印()
        Dim 甲方 = "T8" & Guid.NewGuid().ToString("N").Substring(0, 6)
        管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 合約控制表 (合約編號, 約號甲方, 客戶名稱, 工程名稱_中, 工程名稱_英, 工期, 立約日期, 驗收完成日期, 驗收結果) VALUES (N'{甲方}-01', N'{甲方}', N'客戶甲', N'工程甲', N'Works A', N'30', N'2026/01/01', N'2026/02/15', 1)")
        管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 合約報價明細表 (合約編號, 流水號, 料號, 排序, ITEM, DESCRIPTION, UNIT, QTY, 實際數量) VALUES (N'{甲方}-01', N'{甲方}A', N'M001', N'1', N'1', N'電纜 8mm2', N'M', 10, 0), (N'{甲方}-01', N'{甲方}B', N'', N'2', N'2', N'工資', N'式', 1, 0)")
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         主.工程材料表_tsm.PerformClick()
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.工程材料表
                         Try
                             Assert.Equal("沒有選擇合約!!", 取訊息(Sub() f.列印_bt.PerformClick()))
                             選(f.合約編號1_cb, 甲方)
                             Assert.Equal(1, f.合約_dgv.Rows.Count)
                             格(f.合約_dgv, "OnCellClick", 0, 0)
                             Assert.Equal(甲方 & "-01", f.合約編號_tb.Text)
                             Assert.Equal(45D, f.工程天數_nud.Value)
                             Assert.Equal(15D, f.日期差異_nud.Value)
                             Assert.Equal(1, f.報價明細表_dgv.Rows.Count)
                             Dim 欄 = f.報價明細表_dgv.Columns("實際數量").Index
                             f.報價明細表_dgv.Rows(0).Cells(欄).Value = 8
                             格(f.報價明細表_dgv, "OnCellEndEdit", 欄, 0)
                             Assert.Contains(vbLf & "8", 管理員執行("MIVETRO-GPS-ERP-SYS", $"SELECT 實際數量 FROM 合約報價明細表 WHERE 流水號 = N'{甲方}A'"))
                             Dim 開始 = DateTime.Now
                             f.列印_bt.PerformClick()
                             Dim 表 = IO.Directory.GetFiles(IO.Path.Combine(IO.Path.GetTempPath(), "Excel"), "*.tsv").Where(Function(x) IO.File.GetLastWriteTime(x) >= 開始.AddSeconds(-1)).Select(Function(x) IO.File.ReadAllText(x)).ToList()
                             Assert.Contains(表, Function(t) t.Contains("合約編號 : " & 甲方 & "-01") AndAlso t.Contains("電纜 8mm2"))
                         Finally
                             f.Close()
                             處理訊息()
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 工程項目BOM表新建加料存檔刪除()
        Dim 項目 = "BOM" & Guid.NewGuid().ToString("N").Substring(0, 8)
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         主.工程項目BOM表_tsm.PerformClick()
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.工程項目BOM表
                         Try
                             f.主項目_tb.Text = ""
                             Assert.Equal("請先輸入主項目!!", 取訊息(Sub() f.新建_bt.PerformClick()))
                             Assert.Equal("請先選擇主項目!!", 取訊息(Sub() f.存檔_bt.PerformClick()))
                             f.主項目_tb.Text = 項目
                             f.新建_bt.PerformClick()
                             Dim 流水 = f.項目流水_tb.Text
                             Assert.Contains(流水 & vbTab & 項目, 管理員執行("MIVETRO-GPS-ERP-SYS", $"SELECT 流水號, 項目 FROM BOM表控制 WHERE 項目 = N'{項目}'"))
                             f.料號_tb.Text = ""
                             Assert.Equal("沒有選擇物料!!", 取訊息(Sub() f.選擇材料新增到明細表_bt.PerformClick()))
                             f.料號_tb.Text = "M8X"
                             f.項目_tb.Text = "電纜"
                             f.申請數_nud.Value = 3
                             f.選擇材料新增到明細表_bt.PerformClick()
                             Assert.Equal(1, f.BOM表明細_dgv.Rows.Count)
                             Assert.Equal("M8X", f.BOM表明細_dgv.Rows(0).Cells("料號").Value.ToString)
                             f.BOM表明細_dgv.Rows(0).Cells("數量").Value = 5
                             Assert.Equal("存檔完成!!", 取訊息(Sub() f.存檔_bt.PerformClick()))
                             Assert.Contains("電纜" & vbTab & "5", 管理員執行("MIVETRO-GPS-ERP-SYS", $"SELECT 項目, 數量 FROM BOM表明細 WHERE 控制流水號 = N'{流水}'"))
                             格(f.BOM表明細_dgv, "OnCellClick", 0, 0)
                             f.總表選擇刪除1_bt.PerformClick()
                             Assert.Equal(0, f.BOM表明細_dgv.Rows.Count)
                             Assert.Contains("(0 rows", 管理員執行("MIVETRO-GPS-ERP-SYS", $"SELECT 項目 FROM BOM表明細 WHERE 控制流水號 = N'{流水}'"))
                         Finally
                             f.Close()
                             處理訊息()
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 工程日報表表頭項目與語言切換()
        Dim 主管 = "主管" & Guid.NewGuid().ToString("N").Substring(0, 6)
        管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 使用者權限管理表 (帳號, 姓名, 級別, 職稱) VALUES (N'{主管}', N'{主管}', N'03', N'301')")
        管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 系統跨部門權限表 (帳號, 姓名, 職稱, 授權) VALUES (N'{主管}', N'{主管}', N'301', 1)")
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         主.工程日報表編輯_tsm.PerformClick()
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.工程日報表
                         Try
                             Dim ff = GetType(工程日報表).GetField("_存檔_bt", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                             Assert.Equal("請先選擇工程執行主管!!", 取訊息(Sub() f.存檔_bt.PerformClick()))
                             選(f.工程執行主管_cb, 主管)
                             f.上一天_bt.PerformClick()
                             Dim 日 = Today.AddDays(-1).ToString("yyyy/MM/dd")
                             f.項目_tb.Text = ""
                             Assert.Equal("請選擇工程執行主管並輸入項目!!", 取訊息(Sub() f.新增項目_bt.PerformClick()))
                             f.項目_tb.Text = "配管"
                             f.新增項目_bt.PerformClick()
                             Assert.Equal(1, f.清單_dgv.Rows.Count)
                             Assert.Equal("項目", f.清單_dgv.Columns(4).HeaderText)
                             選(f.上午_cb, "08:00")
                             選(f.下午_cb, "13:00")
                             選(f.天氣_cb, "雨")
                             Assert.Equal("W03", f.編碼_tb.Text)
                             Assert.Equal("存檔完成!!", 取訊息(Sub() f.存檔_bt.PerformClick()))
                             Assert.Contains("08:00" & vbTab & "13:00" & vbTab & "W03", 管理員執行("PROJECT-SYS", $"SELECT 上午開工, 下午開工, 上午天氣 FROM 工程日報控制表 WHERE 工地主管 = N'{主管}' AND 工程日期 = N'{日}'"))
                             f.今天_bt.PerformClick()
                             Assert.Equal("", f.天氣_cb.Text)
                             f.上一天_bt.PerformClick()
                             Assert.Equal("雨", f.天氣_cb.Text)
                             格(f.清單_dgv, "OnCellClick", 4, 0)
                             f.項目_tb.Text = "配管工程"
                             f.新建_bt.PerformClick()
                             Assert.Equal("配管工程", f.清單_dgv.Rows(0).Cells(4).Value.ToString)
                             格(f.清單_dgv, "OnCellClick", 4, 0)
                             f.完工_bt.PerformClick()
                             Assert.Equal(1, f.清單_dgv.Rows.Count)
                             f.下一天_bt.PerformClick()
                             Assert.Equal(0, f.清單_dgv.Rows.Count)
                             全域變數.系統語言 = "Indonesian"
                             f.語轉扭_bt.PerformClick()
                             Assert.Equal("Item", f.清單_dgv.Columns(4).HeaderText)
                             Assert.Equal(New Object() {"Berawan", "Cerah", "Hujan"}, f.天氣_cb.Items.Cast(Of Object).ToArray())
                         Finally
                             全域變數.系統語言 = "繁體中文"
                             f.Close()
                             處理訊息()
                         End Try
                     End Sub)
    End Sub
    ''' <summary>Runs 動作, answering the InputBox it shows with 回答; returns whether a box was shown.</summary>
    Private Shared Function 答輸入框(ByVal 回答 As String, ByVal 動作 As Action) As Boolean
        Dim 已答 As Boolean = False
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal AndAlso f.GetType().Assembly IsNot GetType(開發模板庫).Assembly AndAlso f.GetType().Name <> "MessageBoxForm" Then
                                       Dim 框 = f.Controls.OfType(Of TextBox)().FirstOrDefault()
                                       If 框 Is Nothing Then Continue For
                                       框.Text = 回答
                                       已答 = True
                                       f.DialogResult = DialogResult.OK
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            動作()
        Finally
            t.Stop()
        End Try
        Return 已答
    End Function

    <Fact>
    Public Sub 開發模板庫甘特圖WORD與群組()
        Dim 碼 = "Z" & Guid.NewGuid().ToString("N").Substring(0, 5)
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         主.開發模板庫_tsm.PerformClick()
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.開發模板庫
                         Try
                             Assert.Equal(5, f.GanttChart1.Bars.Count)
                             f.甘特圖計算_bt.PerformClick()
                             Assert.Equal(15, f.GanttChart1.Bars.Count)
                             f.甘特圖清除_bt.PerformClick()
                             Assert.Equal(0, f.GanttChart1.Bars.Count)
                             f.甘特圖計算_bt.PerformClick()
                             Dim 檔 = IO.Path.Combine(IO.Path.GetTempPath(), 碼 & ".jpg")
                             Dim 訊息 As String = Nothing
                             Assert.True(答輸入框(檔, Sub() 訊息 = 取訊息(Sub() f.甘特圖存檔_bt.PerformClick())))
                             Assert.Equal("Picture saved", 訊息)
                             Using 圖 = System.Drawing.Image.FromFile(檔)
                                 Assert.Equal(f.GanttChart1.Width, 圖.Width)
                             End Using
                             f.輸入_tb.Text = 碼 & "測試"
                             Dim 開始 = DateTime.Now
                             f.WORD_bt.PerformClick()
                             Assert.Contains(IO.Directory.GetFiles(IO.Path.Combine(IO.Path.GetTempPath(), "Word"), "*.txt").Where(Function(x) IO.File.GetLastWriteTime(x) >= 開始.AddSeconds(-1)), Function(x) IO.File.ReadAllText(x).Contains(碼 & "測試"))
                             f.修改群組_bt.PerformClick()
                             Assert.False(f.視窗1_pl.Visible)
                             f.修改群組_bt.PerformClick()
                             f.群組碼_tb.Text = 碼
                             f.類別1_tb.Text = ""
                             Assert.Equal("請輸入群組碼與名稱!!", 取訊息(Sub() f.群組新增_bt.PerformClick()))
                             f.類別1_tb.Text = "測試群組"
                             Assert.Equal("新增完成!!", 取訊息(Sub() f.群組新增_bt.PerformClick()))
                             Assert.Equal("群組碼重複!!", 取訊息(Sub() f.群組新增_bt.PerformClick()))
                             f.類別2_tb.Text = "Test group"
                             Assert.Equal("存檔完成!!", 取訊息(Sub() f.群組修改_bt.PerformClick()))
                             Assert.Contains("測試群組" & vbTab & "Test group", 管理員執行("MIVETRO-GPS-ERP-SYS", $"SELECT 群組名稱_中, 群組名稱_英 FROM 物料群組 WHERE 群組碼 = N'{碼}'"))
                             Assert.Equal("刪除完成!!", 取訊息(Sub() f.群組刪除_bt.PerformClick()))
                             Assert.Contains("(0 rows", 管理員執行("MIVETRO-GPS-ERP-SYS", $"SELECT 群組碼 FROM 物料群組 WHERE 群組碼 = N'{碼}'"))
                         Finally
                             f.Close()
                             處理訊息()
                         End Try
                     End Sub)
    End Sub
    <Fact>
    Public Sub 工程項目BOM表由報價明細讀入()
        Dim 甲方 = "Q8" & Guid.NewGuid().ToString("N").Substring(0, 6)
        管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 合約控制表 (合約編號, 約號甲方, 工程名稱_中) VALUES (N'{甲方}-01', N'{甲方}', N'工程乙')")
        管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 合約報價明細表 (合約編號, 流水號, 料號, 排序, ITEM, DESCRIPTION, UNIT, QTY) VALUES (N'{甲方}-01', N'{甲方}A', N'', N'1', N'A', N'{甲方}照明工程', N'式', 1), (N'{甲方}-01', N'{甲方}B', N'L001', N'2', N'1', N'燈具', N'組', 12), (N'{甲方}-01', N'{甲方}C', N'C001', N'3', N'2', N'電線', N'M', 300)")
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         主.工程項目BOM表_tsm.PerformClick()
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.工程項目BOM表
                         Try
                             f.TabControl1.SelectedTab = f.報價單資料轉BOM表_tp
                             選(f.合約編號1_cb, 甲方)
                             Assert.Equal(1, f.合約_dgv.Rows.Count)
                             格(f.合約_dgv, "OnCellClick", 0, 0)
                             Assert.Equal(3, f.報價明細表_dgv.Rows.Count)
                             Assert.Equal("請先選擇主項目!!", 取訊息(Sub() f.準備讀取_bt.PerformClick()))
                             格(f.報價明細表_dgv, "OnCellClick", 1, 0)
                             Assert.Equal(甲方 & "照明工程", f.選取主項_tb.Text)
                             Assert.Equal("沒有選擇資料!!", 取訊息(Sub() f.準備讀取_bt.PerformClick()))
                             f.開始選擇_ch.Checked = True
                             格(f.報價明細表_dgv, "OnCellClick", 1, 1)
                             格(f.報價明細表_dgv, "OnCellClick", 1, 2)
                             f.準備讀取_bt.PerformClick()
                             Assert.Same(f.工程項目BOM表_tp, f.TabControl1.SelectedTab)
                             Assert.Equal(甲方 & "照明工程", f.主項目_tb.Text)
                             Assert.Equal(New String() {"燈具", "電線"}, f.BOM表明細_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("項目").Value)).ToArray())
                             Assert.False(f.開始選擇_ch.Checked)
                             Assert.Contains("電線" & vbTab & "300" & vbTab & "C001", 管理員執行("MIVETRO-GPS-ERP-SYS", $"SELECT 項目, 數量, 料號 FROM BOM表明細 WHERE 控制流水號 = N'{f.項目流水_tb.Text}' ORDER BY 項次"))
                         Finally
                             f.Close()
                             處理訊息()
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 工程客變單開啟為空畫面()
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         主.工程客變單_tsm.PerformClick()
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.工程客變單
                         Try
                             Assert.Same(主, f.MdiParent)
                             Assert.Equal(FormWindowState.Maximized, f.WindowState)
                         Finally
                             f.Close()
                             處理訊息()
                         End Try
                         Assert.True(主.虛擬桌_pl.Visible)
                     End Sub)
    End Sub
End Class
