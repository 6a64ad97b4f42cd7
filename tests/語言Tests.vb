Imports HX_VALMELOR_ERP_SYS

''' <summary>
''' Screens whose texts come from 系統介面語言 run in English and Indonesian: the language is switched on the main
''' window as a user does, the screens are opened from the menu and show translated headers, messages and their lists.
''' </summary>
<Collection("UI")>
Public Class 語言Tests
    Private Const 庫 = "MIVETRO-GPS-ERP-SYS"

    ''' <summary>
    ''' xUnit creates a new instance per test, so the shared environment is started before each one.
    ''' </summary>
    Public Sub New()
        測試環境.啟動()
    End Sub

    Private Shared ReadOnly Property 表單 As Global.HX_VALMELOR_ERP_SYS.My.MyProject.MyForms
        Get
            Return Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Signs in and picks 語言 in the main window's language box.</summary>
    Private Shared Function 切換(ByVal 語言 As String) As Global.HX_VALMELOR_ERP_SYS.HX_VALMELOR_ERP_SYS
        ' Signs in as the administrator and selects the language as a user would. The assert shows
        ' that the combo's selection sets 全域變數.系統語言, and the screens opened afterwards are
        ' expected to follow it.
        Dim 主 = 以管理員登入()
        主.系統語言1_cb.SelectedItem = 語言
        處理訊息(100)
        Assert.Equal(語言, 全域變數.系統語言)
        Return 主
    End Function

    ''' <summary>Closes the screens, then switches the main window back to 繁體中文.</summary>
    Private Shared Sub 還原(ByVal 主 As Global.HX_VALMELOR_ERP_SYS.HX_VALMELOR_ERP_SYS)
        處理訊息(100)
        ' MdiChildren returns an array, so closing children inside the loop does not disturb it.
        ' The language goes back to 繁體中文 only after every screen is closed, which leaves the
        ' default language for the next test.
        For Each f As Form In 主.MdiChildren
            f.Close()
        Next
        處理訊息(100)
        主.系統語言1_cb.SelectedItem = "繁體中文"
        處理訊息(100)
    End Sub

    ''' <summary>
    ''' Returns the headers of visible columns in column-collection order. Hidden columns are
    ''' skipped, so an index such as 頭(g)(0) counts visible columns only.
    ''' </summary>
    Private Shared Function 頭(ByVal 表 As DataGridView) As String()
        Return 表.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).Select(Function(c) c.HeaderText).ToArray()
    End Function

    Private Shared Sub 選(ByVal 清單 As ComboBox, ByVal 項 As String)
        清單.SelectedIndex = 清單.FindStringExact(項)
        ' FindStringExact gives -1 when the text is absent, and assigning -1 clears the selection.
        ' The assert turns that case into a failure.
        Assert.NotEqual(-1, 清單.SelectedIndex)
    End Sub

    ''' <summary>Clicks a menu item that first shows 倉儲分區選擇 and picks 總部 there.</summary>
    Private Shared Function 經分區開啟(ByVal 選單 As ToolStripMenuItem) As String
        ' The zone dialog appears during the menu click, so a timer polling every 50 ms answers
        ' it. Once the dialog is visible, the timer stops, raises the click on 總部_cb through the
        ' protected OnClick and confirms.
        Dim 計時 As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler 計時.Tick, Sub()
                                ' Reading the m_ field avoids creating the dialog while polling.
                                Dim 選框 = 表單.m_倉儲分區選擇
                                If 選框 Is Nothing OrElse Not 選框.Visible Then Return
                                計時.Stop()
                                GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(選框.總部_cb, {EventArgs.Empty})
                                選框.確認_bt.PerformClick()
                            End Sub
        計時.Start()
        ' The timer starts before the click, and the string 執行 returns is passed back to the
        ' caller.
        Return 執行(Sub() 選單.PerformClick())
    End Function

    ''' <summary>Material 鋼 with spec headers, its name in every language, in group G尾 (rule R尾, part P尾).</summary>
    Private Shared Sub 物料(ByVal 尾 As String)
        查($"INSERT INTO 物料資訊控制表 (群組碼, 料號原則, 品名, 規格庫編號, 規格庫抬頭指定) VALUES (N'G{尾}', N'R{尾}', N'鋼{尾}', N'SQLB03', N'H{尾}')")
        查($"INSERT INTO 物料編碼庫 (群組碼, 料號原則, 原則說明, 單位) VALUES (N'G{尾}', N'R{尾}', N'鋼{尾}', N'PCS')")
        查($"INSERT INTO 物料圖庫 (群組碼, 料號原則, 圖檔, 圖片流水號) VALUES (N'G{尾}', N'R{尾}', NULL, N'I{尾}')")
        ' Each pair holds a language and its item name, and the row name gets the suffix, e.g.
        ' English gives Steel plus 尾. 規格庫抬頭 also gets one header row per language, with S and C in
        ' A1 and A2.
        For Each 語 In {"繁體中文|鋼", "English|Steel", "Indonesian|Baja"}
            Dim v = 語.Split("|"c)
            查($"INSERT INTO 物料編碼庫轉語言 (群組碼, 料號原則, 品名, 語言) VALUES (N'G{尾}', N'R{尾}', N'{v(1)}{尾}', N'{v(0)}')")
            查($"INSERT INTO 規格庫抬頭 (規格庫抬頭指定, A1, A2, A3, A4, A5, A6, A7, A8, 語言) VALUES (N'H{尾}', N'S', N'C', N'', N'', N'', N'', N'', N'', N'{v(0)}')")
        Next
        查($"INSERT INTO 物料規格表 (群組碼, 料號原則, 料號, A1, A2, A3, A4, A5, A6, A7, A8, 圖檔編號, 最低庫存量, 最高庫存量) VALUES (N'G{尾}', N'R{尾}', N'P{尾}', N'20mm', N'', N'', N'', N'', N'', N'', N'', N'', 0, 0)")
    End Sub

    ''' <summary>The administrator sees the requisitions of his own title.</summary>
    Private Shared Sub 授權()
        查("DELETE FROM 系統跨部門權限表 WHERE 姓名 = N'系統管理員' AND 職稱 = N'系統管理員'")
        查("INSERT INTO 系統跨部門權限表 (帳號, 姓名, 職稱, 時效, 授權) VALUES (N'admin', N'系統管理員', N'系統管理員', N'', 1)")
    End Sub

    ''' <summary>
    ''' Seeds a requisition with one line of 4 PCS of P尾. An empty 核准人 leaves 核准日期 empty as well;
    ''' otherwise a fixed approval time is written.
    ''' </summary>
    Private Shared Sub 請購單(ByVal 單號 As String, ByVal 尾 As String, ByVal 核准人 As String)
        查($"INSERT INTO 請購單控制表 (請購單號, 合約號, 申請人, 申請日期, 核准人, 核准日期, 需求日期, 乙方, 甲方, 立約日, 序號, 備註, 轉採) VALUES (N'{單號}', N'CT-L', N'系統管理員', N'2026/12/01-08:00:00', N'{核准人}', N'{If(核准人 = "", "", "2026/12/02-08:00:00")}', N'2026/12/20', N'', N'', N'', N'', N'', 0)")
        查($"INSERT INTO 請購單明細表 (請購單號, 群組碼, 料號, 項次, 備註, 數量, 單位, 用途, 群組原則, 已採購) VALUES (N'{單號}', N'G{尾}', N'P{尾}', N'01', N'', 4, N'PCS', N'', N'R{尾}', 0)")
    End Sub

    <Fact>
    Public Sub 採購單編輯_印尼文採購單生成()
        ' A random suffix keeps every key of this run apart from earlier runs, because the seeded
        ' rows are not removed.
        Dim 尾 = "L" & Guid.NewGuid().ToString("N").Substring(0, 7)
        授權()
        物料(尾)
        請購單("PR-" & 尾 & "-C", 尾, "系統管理員")
        查($"INSERT INTO 供應商資料表 (公司名, 供應商簡稱, 公司地址, 公司電話1, 聯繫人1郵箱, 供應商編碼, 公司傳真1) VALUES (N'供應{尾}', N'{尾}', N'', N'', N'', N'S{尾}', N'')")
        查($"INSERT INTO 採購單控制表 (請購單號, 採購單號, 核准日期, 供應商編號, 需求日期, 使用地點, 核對日期, DISC, 稅, PPN, 核對員, 核准, 一級核准, 詢價員, 尋價日期, 圖片編碼, 驗證碼, 一級核准核准日期, 採購員, 採購日期, 一級核准簽名檔編號) VALUES (N'PR-{尾}-E', N'HXI-C-{尾}-E', N'', N'S{尾}', N'2026/12/20', N'工地', N'', 0, 1, 10, N'', N'', N'', N'', N'', N'', N'', N'', N'系統管理員', N'2026/12/03-08:00:00', N'')")
        查($"INSERT INTO 採購單明細表 (請購單號, 採購單號, 合約號, 群組碼, 料號原則, 料號, 項次, 數量, 單價, 備註, 單位, 申請人, 已收貨, 已入庫) VALUES (N'PR-{尾}-E', N'HXI-C-{尾}-E', N'CT-L', N'G{尾}', N'R{尾}', N'P{尾}', N'01', 4, 100, N'', N'PCS', N'系統管理員', 0, 0)")
        UiThread.Run(Sub()
                         ' The whole scenario runs in Indonesian. 還原 in the Finally resets the
                         ' language even when an assert fails.
                         Dim 主 = 切換("Indonesian")
                         Try
                             執行(Sub() 主.採購單編輯_tsm.PerformClick())
                             Dim g = 表單.採購單編輯
                             ' The first visible requisition header is shown in Indonesian.
                             Assert.Equal("No Dokumen", 頭(g.請購單_dgv)(0))
                             Dim r = 列(g.請購單_dgv, "No Dokumen", "PR-" & 尾 & "-C")
                             執行(Sub() 點格(g.請購單_dgv, 0, r, "OnCellContentClick"))
                             Assert.Equal(1, g.明細_dgv.Rows.Count)
                             Assert.Contains("Harga Satuan", 頭(g.明細_dgv))
                             ' The item name comes from the Indonesian row of 物料編碼庫轉語言, which is
                             ' Baja plus the suffix.
                             Assert.Equal("Baja" & 尾, g.明細_dgv.Rows(0).Cells("Nama Barang").Value.ToString)
                             g.選擇公司_cb.Text = "Contoso Manufacturing Co"
                             執行(Sub() g.全部選擇_bt.PerformClick())
                             ' After 全部選擇_bt selects the lines, generating with data missing stops
                             ' with the incomplete-data message.
                             Assert.StartsWith("Data tidak lengkap", 執行(Sub() g.生成採購單_bt.PerformClick()))
                             ' The seeded order HXI-C-尾-E, which is not yet approved, is opened
                             ' next. Its supplier S尾 is shown by its full company name.
                             r = 列(g.採購單_dgv, "No Dokumen", "HXI-C-" & 尾 & "-E")
                             執行(Sub() 點格(g.採購單_dgv, 0, r, "OnCellContentClick"))
                             Assert.Equal("供應" & 尾, g.廠商_cb.Text)
                             ' Changing the unit price to 120 and generating again saves the new
                             ' price, and 564 reads 120 back from 採購單明細表.
                             g.明細_dgv.Rows(0).Cells("Harga Satuan").Value = 120
                             Assert.Equal("Tersimpan", 執行(Sub() g.生成採購單_bt.PerformClick()))
                             Assert.Contains("120", 查($"SELECT 單價 FROM 採購單明細表 WHERE 採購單號 = N'HXI-C-{尾}-E'"))
                         Finally
                             還原(主)
                         End Try
                     End Sub)
    End Sub
    <Fact>
    Public Sub 採購_英文一覽與驗收收貨_印尼文樣品請採購()
        Dim 尾 = "L" & Guid.NewGuid().ToString("N").Substring(0, 7)
        ' The order number is shared by the approved purchase order and its line, and it is looked
        ' up in both English screens.
        Dim 單號 = "HXI-C-" & 尾
        授權()
        物料(尾)
        請購單("PR-" & 尾 & "-P", 尾, "系統管理員")
        查($"INSERT INTO 採購單控制表 (請購單號, 採購單號, 核准日期, 供應商編號, 需求日期, 使用地點, 核對日期, DISC, 稅, PPN, 核對員, 核准, 一級核准, 詢價員, 尋價日期, 圖片編碼, 驗證碼, 一級核准核准日期, 採購員, 採購日期, 一級核准簽名檔編號) VALUES (N'PR-{尾}-P', N'{單號}', N'2026/12/05-08:00:00', N'', N'2026/12/20', N'工地', N'', 0, 1, 10, N'', N'系統管理員', N'系統管理員', N'', N'', N'', N'V9', N'2026/12/04-08:00:00', N'系統管理員', N'2026/12/03-08:00:00', N'')")
        查($"INSERT INTO 採購單明細表 (請購單號, 採購單號, 合約號, 群組碼, 料號原則, 料號, 項次, 數量, 單價, 備註, 單位, 申請人, 已收貨, 已入庫) VALUES (N'PR-{尾}-P', N'{單號}', N'CT-L', N'G{尾}', N'R{尾}', N'P{尾}', N'01', 4, 250, N'', N'PCS', N'系統管理員', 0, 0)")
        查($"INSERT INTO 樣品請購單控制表 (請購單號, 申請人, 申請日期, 核准人, 核准日期, 轉採) VALUES (N'SR-{尾}', N'系統管理員', N'2026/12/01-08:00:00', N'系統管理員', N'2026/12/02-08:00:00', 0)")
        查($"INSERT INTO 樣品請購單明細表 (請購單號, 項次, 品名, 規格, 備註, 數量, 單位, 用途, 已採購) VALUES (N'SR-{尾}', N'01', N'樣品{尾}', N'A4', N'', 3, N'PCS', N'', 0)")
        查($"INSERT INTO 樣品採購單控制表 (請購單號, 行政物料請購單號, 驗證碼, 核准, 供應商編號, 需求日期, 使用地點, 核對日期, DISC, 稅, PPN, 核對員, 詢價員, 尋價日期, 圖片編碼, 一級核准, 一級核准核准日期, 核准日期, 採購員, 採購日期, 一級核准簽名檔編號) VALUES (N'SR-{尾}', N'HXI-{尾}', N'V9', N'系統管理員', N'', N'2026/12/20', N'工地', N'', 0, 1, 10, N'', N'', N'', N'', N'系統管理員', N'2026/12/04-08:00:00', N'2026/12/05-08:00:00', N'系統管理員', N'2026/12/03-08:00:00', N'')")
        查($"INSERT INTO 樣品採購單明細表 (行政物料請購單號, 項次, 品名, 規格, 備註, 單價, 數量, 單位, 申請人, 樣品請購單號) VALUES (N'HXI-{尾}', N'01', N'樣品{尾}', N'A4', N'', 30, 2, N'PCS', N'系統管理員', N'SR-{尾}')")
        查($"INSERT INTO 樣品採購單控制表 (請購單號, 行政物料請購單號, 驗證碼, 核准, 供應商編號, 需求日期, 使用地點, 核對日期, DISC, 稅, PPN, 核對員, 詢價員, 尋價日期, 圖片編碼, 一級核准, 一級核准核准日期, 核准日期, 採購員, 採購日期, 一級核准簽名檔編號) VALUES (N'SR-{尾}', N'HXI-{尾}-B', N'', N'', N'', N'2026/12/20', N'工地', N'', 0, 1, 10, N'', N'', N'', N'', N'', N'', N'', N'系統管理員', N'2026/12/03-08:00:00', N'')")
        查($"INSERT INTO 樣品採購單明細表 (行政物料請購單號, 項次, 品名, 規格, 備註, 單價, 數量, 單位, 申請人, 樣品請購單號) VALUES (N'HXI-{尾}-B', N'01', N'樣品{尾}', N'A5', N'', 30, 3, N'PCS', N'系統管理員', N'SR-{尾}')")
        UiThread.Run(Sub()
                         Dim 主 = 切換("English")
                         Try
                             執行(Sub() 主.採購單一覽表_tsm.PerformClick())
                             Dim f = 表單.採購單歷史檔案
                             Dim r = 列(f.已核准_dgv, "Doc No", 單號)
                             執行(Sub() 點格(f.已核准_dgv, 0, r, "OnCellContentClick"))
                             Assert.Equal(1, f.明細_dgv.Rows.Count)
                             ' Amount = 4 × 250 = 1000 from the seeded line.
                             Assert.Equal(1000, Val(f.明細_dgv.Rows(0).Cells("Amount").Value.ToString))
                             Assert.Contains("Unit Price", 頭(f.明細_dgv))
                             執行(Sub() 主.入庫驗收單_tsm.PerformClick())
                             Dim g = 表單.採購單驗收
                             r = 列(g.已核准_dgv, 表頭(18), 單號)
                             執行(Sub() 點格(g.已核准_dgv, 0, r))
                             Assert.Equal(1, g.明細_dgv.Rows.Count)
                             ' Confirming with no line ticked is refused. Ticking the only line
                             ' gives a count of 1 and records the administrator as 收貨人.
                             Assert.Equal("Please tick the items received", 執行(Sub() g.確定收貨_bt.PerformClick()))
                             g.明細_dgv.Rows(0).Cells(表頭(25)).Value = True
                             Assert.Equal("Lines received: 1", 執行(Sub() g.確定收貨_bt.PerformClick()))
                             Assert.Contains("系統管理員", 查($"SELECT 收貨人 FROM 採購單明細表 WHERE 採購單號 = N'{單號}' AND 已收貨 = 1"))
                             主.系統語言1_cb.SelectedItem = "Indonesian"
                             處理訊息(100)
                             執行(Sub() 主.樣品請購單一覽表_tsm.PerformClick())
                             ' The language was changed on the main window while screens were
                             ' open. The sample-requisition screen opened now shows Indonesian
                             ' headers.
                             Dim h = 表單.樣品請購單歷史檔案
                             ' Only the first five visible headers are compared.
                             Assert.Equal({"No Dokumen", "Pemohon", "Tanggal Pengajuan", "Penyetuju", "Tanggal Persetujuan"}, 頭(h.已核准_dgv).Take(5).ToArray())
                             r = 列(h.已核准_dgv, "No Dokumen", "SR-" & 尾)
                             執行(Sub() 點格(h.已核准_dgv, 0, r))
                             Assert.Equal(1, h.請購明細_dgv.Rows.Count)
                             Assert.Equal("樣品" & 尾, h.請購明細_dgv.Rows(0).Cells("Nama Barang").Value.ToString)
                             執行(Sub() 主.樣品採購單生成_tsm.PerformClick())
                             Dim k = 表單.樣品採購單編輯
                             ' SR-尾 is listed for sample-purchase generation, and its lines load
                             ' after the content click.
                             r = 列(k.請購單_dgv, "No Dokumen", "SR-" & 尾)
                             執行(Sub() 點格(k.請購單_dgv, 0, r, "OnCellContentClick"))
                             Assert.Equal(1, k.明細_dgv.Rows.Count)
                             Assert.Contains("Harga Satuan", 頭(k.明細_dgv))
                             k.選擇公司_cb.Text = "PT MIVENO INDUSTRIAL"
                             執行(Sub() k.全部選擇_bt.PerformClick())
                             ' As with the purchase order, generating with data missing returns
                             ' the incomplete-data message.
                             Assert.StartsWith("Data tidak lengkap", 執行(Sub() k.生成採購單_bt.PerformClick()))
                             ' HXI-尾-B is the unapproved sample order, with an empty 核准. Its price
                             ' is changed to 45 and saved with the modified-order button, and 627
                             ' checks the stored value.
                             r = 列(k.採購單_dgv, "No Dokumen", "HXI-" & 尾 & "-B")
                             執行(Sub() 點格(k.採購單_dgv, 0, r, "OnCellContentClick"))
                             Assert.Equal(1, k.明細_dgv.Rows.Count)
                             k.明細_dgv.Rows(0).Cells("Harga Satuan").Value = 45
                             執行(Sub() k.修改的採購單存檔_bt.PerformClick())
                             Assert.Contains("45", 查($"SELECT 單價 FROM 樣品採購單明細表 WHERE 行政物料請購單號 = N'HXI-{尾}-B'"))
                             執行(Sub() 主.樣品採購單一覽表_tsm.PerformClick())
                             Dim m = 表單.樣品採購單歷史檔案
                             ' HXI-尾 is the approved sample order, and its single line is shown by
                             ' item name.
                             r = 列(m.已核准_dgv, "No Dokumen", "HXI-" & 尾)
                             執行(Sub() 點格(m.已核准_dgv, 0, r, "OnCellContentClick"))
                             Assert.Equal(1, m.明細_dgv.Rows.Count)
                             Assert.Equal("樣品" & 尾, m.明細_dgv.Rows(0).Cells("Nama Barang").Value.ToString)
                             ' 2 units at 30 give 60.
                             Assert.Equal(60, Val(m.明細_dgv.Rows(0).Cells("Jumlah").Value.ToString))
                         Finally
                             還原(主)
                         End Try
                     End Sub)
    End Sub
    <Fact>
    Public Sub 倉儲_英文轉倉看板盤損_印尼文領料()
        ' The suffix names three warehouses of levels 1–3: 甲 is the source, 乙 the target and 丙 the
        ' project site later. It also names one part with 10 received in 甲 and a pending 盤盈盤損 row
        ' that takes 1 out and has no reviewer.
        Dim 尾 = Guid.NewGuid().ToString("N").Substring(0, 8)
        查($"INSERT INTO 倉儲分區控制表 (倉名, 倉級, CXL, 倉名編號) VALUES (N'甲倉{尾}', N'1', N'0', N'A{尾}')")
        查($"INSERT INTO 倉儲分區控制表 (倉名, 倉級, CXL, 倉名編號) VALUES (N'乙倉{尾}', N'2', N'0', N'B{尾}')")
        查($"INSERT INTO 倉儲分區控制表 (倉名, 倉級, CXL, 倉名編號) VALUES (N'丙倉{尾}', N'3', N'0', N'C{尾}')")
        查($"INSERT INTO 物料規格表 (群組碼, 料號原則, 料號, A1) VALUES (N'G{尾}', N'P{尾}', N'M{尾}', N'規格{尾}')")
        查($"INSERT INTO 倉儲明細表 (執行單號, 資料流水號, 料號, 入庫, 出庫, 倉級, 倉名編號, 審核人, 倉庫作業, 狀態) VALUES (N'IN{尾}', N'WH{New Random().Next(300000000, 400000000)}', N'M{尾}', 10, 0, N'1', N'A{尾}', N'admin', N'入庫', N'入庫')")
        查($"INSERT INTO 倉儲明細表 (執行單號, 資料流水號, 料號, 入庫, 出庫, 倉級, 倉名編號, 審核人, 倉庫作業, 狀態) VALUES (N'PD-{尾}', N'P{尾}', N'M{尾}', 0, 1, N'1', N'A{尾}', N'', N'', N'盤盈盤損')")
        UiThread.Run(Sub()
                         Dim 主 = 切換("English")
                         Try
                             經分區開啟(主.物料轉倉申請_tsm)
                             ' 經分區開啟 answered the warehouse zone dialog before this screen opened.
                             Dim f = 表單.物料轉倉申請
                             Assert.StartsWith("1. Select the current and the target warehouse", f.文字_lb.Text)
                             選(f.當前倉庫_cb, "甲倉" & 尾)
                             選(f.指定倉庫_cb, "乙倉" & 尾)
                             ' Only the seeded part is in stock in 甲倉.
                             Assert.Equal(1, f.庫存_dgv.Rows.Count)
                             Assert.Equal({"Item Name", "Part No", "Stock", "Available", "Request Qty", "Select"}, 頭(f.庫存_dgv))
                             執行(Sub() f.開立指定入庫單_bt.PerformClick())
                             ' The slip number is read after the slip is opened, so the slip can
                             ' be found later in two grids.
                             Dim 單號 = f.倉儲單號_tb.Text
                             點格(f.庫存_dgv, 4, 0)
                             f.申請數_nud.Value = 3
                             執行(Sub() f.選定內容加入指定入庫申請單_bt.PerformClick())
                             Assert.Equal(1, f.出庫明細_dgv.Rows.Count)
                             ' 6 matches 10 received, less 1 taken out by the pending row, less
                             ' the 3 just requested.
                             Assert.Equal("6", f.庫存_dgv.Rows(0).Cells("Available").Value.ToString)
                             Assert.Equal("Transfer request created", 執行(Sub() f.指定入庫申請單建立完成_bt.PerformClick()))
                             ' The new slip lists 乙倉 as its destination.
                             Assert.Equal("乙倉" & 尾, f.出庫單據_dgv.Rows(列(f.出庫單據_dgv, "Slip No", 單號)).Cells("Ship To").Value)
                             執行(Sub() 主.倉儲單據狀態看板_tsm.PerformClick())
                             Dim g = 表單.倉儲單據狀態看板
                             執行(Sub() g.指定出庫未審核_bt.PerformClick())
                             Dim r = 列(g.清單_dgv, "Slip No", 單號)
                             ' The status is data, so it stays 指定出庫 under English headers.
                             Assert.Equal("指定出庫", g.清單_dgv.Rows(r).Cells("Status").Value.ToString)
                             Assert.Contains("Target Warehouse", 頭(g.清單_dgv))
                             執行(Sub() 主.盤盈盤損審核_tsm.PerformClick())
                             Dim h = 表單.盤盈盤損審核
                             選(h.指定倉庫_cb, "甲倉" & 尾)
                             ' The pending 盤盈盤損 row is the only one for 甲倉. Ticking and confirming
                             ' it writes the reviewer, which 680 checks by name.
                             Assert.Equal(1, h.清單_dgv.Rows.Count)
                             h.清單_dgv.Rows(0).Cells("Select").Value = True
                             Assert.Equal("Review completed", 執行(Sub() h.確認收料入庫_bt.PerformClick()))
                             Assert.Contains("系統管理員", 查($"SELECT 審核人 FROM 倉儲明細表 WHERE 資料流水號 = N'P{尾}'"))
                             主.系統語言1_cb.SelectedItem = "Indonesian"
                             處理訊息(100)
                             經分區開啟(主.倉儲領料申請_tsm)
                             Dim k = 表單.倉儲領料申請
                             ' Opening a pick slip before the warehouse and site are chosen is
                             ' refused.
                             Assert.Equal("Silakan pilih gudang dan lokasi proyek", 執行(Sub() k.開立領料單_bt.PerformClick()))
                             選(k.當前倉庫_cb, "甲倉" & 尾)
                             選(k.使用工地_cb, "丙倉" & 尾)
                             ' Header 4 of the stock grid, Request Qty in English, reads Jumlah
                             ' Diminta.
                             Assert.Equal("Jumlah Diminta", 頭(k.庫存_dgv)(4))
                             執行(Sub() k.開立領料單_bt.PerformClick())
                             Dim 領料單 = k.領料單號_tb.Text
                             點格(k.庫存_dgv, 4, 0)
                             ' 2 units from the same stock line go onto the pick slip.
                             k.申請數_nud.Value = 2
                             執行(Sub() k.選定內容加入領料單_bt.PerformClick())
                             Assert.Equal(1, k.出庫明細_dgv.Rows.Count)
                             Assert.Equal("Slip pengambilan material dibuat", 執行(Sub() k.領料單建立完成_bt.PerformClick()))
                             ' The pick slip shows 丙倉 as its project site.
                             Assert.Equal("丙倉" & 尾, k.出庫單據_dgv.Rows(列(k.出庫單據_dgv, "No Slip", 領料單)).Cells("Lokasi Proyek").Value)
                         Finally
                             還原(主)
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 財務_英文匯率與收支單一覽_印尼文決算表()
        ' The account name and voucher number are unique per run. The voucher is dated today, so
        ' 當日_bt lists it and the grid for the current month holds its amount.
        Dim 主項 = "語" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim 單號 = "OC" & Guid.NewGuid().ToString("N").Substring(0, 10)
        查($"INSERT INTO 會計科目表 (層級, 主項, 子項, 子細項, 排序) VALUES (N'1', N'{主項}', N'子', N'細', 9001)")
        查($"INSERT INTO 營運成本收支單控制表 (收支單號, 申請人, 申請日期, 審核人, 審核日期, 圖片編碼, 驗證碼) VALUES (N'{單號}', N'甲', N'{Format(Today, "yyyy/MM/dd")}', N'主管', N'{Format(Today, "yyyy/MM/dd")}', N'', N'')")
        查($"INSERT INTO 營運成本收支單明細表 (收支單號, 項次, 會計科目, 用途, 零用金, 支票, 現金, 支出, 票期, 匯率, 幣別, 主項, 子項, 子細項) VALUES (N'{單號}', 1, N'{主項}', N'文具', 0, 0, 0, 100, N'', 1, N'台幣現金', N'{主項}', N'子', N'細')")
        UiThread.Run(Sub()
                         Dim 主 = 切換("English")
                         Try
                             執行(Sub() 主.匯率管理_tsm.PerformClick())
                             Dim f = 表單.匯率管理
                             ' The history grid headers are in English. Clearing the buying rate
                             ' after 修改_bt makes the save refuse with the English message.
                             Assert.Equal({"Year", "Month", "Middle Rate", "USD Rate", "IDR"}, 頭(f.歷史匯率_dgv))
                             f.修改_bt.PerformClick()
                             f.買進匯率_tb.Text = ""
                             Assert.Equal("Please enter the CNY buying and selling rates and the IDR rate", 執行(Sub() f.儲存修改_bt.PerformClick()))
                             執行(Sub() 主.營運收支單一覽表_tsm.PerformClick())
                             Dim g = 表單.營運成本收支單一覽表
                             執行(Sub() g.當日_bt.PerformClick())
                             ' Today's voucher is found by number, and its single detail line
                             ' shows the purpose 文具.
                             Dim r = 列(g.單據彙總_dgv, "Voucher No", 單號)
                             執行(Sub() 點格(g.單據彙總_dgv, 0, r))
                             Assert.Equal(1, g.明細_dgv.Rows.Count)
                             Assert.Equal("文具", g.明細_dgv.Rows(0).Cells("Purpose").Value)
                             主.系統語言1_cb.SelectedItem = "Indonesian"
                             處理訊息(100)
                             執行(Sub() 主.營運收支決算表_tsm.PerformClick())
                             Dim h = 表單.營運成本收支決算表
                             ' The account row in 主表 shows the 100 spent.
                             r = 列(h.主表_dgv, "Item Utama", 主項)
                             Assert.Contains("100", h.主表_dgv.Rows(r).Cells("Jumlah Utama").Value.ToString)
                             ' The month grid is found by name, 月 plus the month number, e.g.
                             ' 月3_dgv for month 3. Controls.Find with True also searches nested
                             ' containers.
                             Dim 月 = CType(h.Controls.Find("月" & Month(Today) & "_dgv", True)(0), DataGridView)
                             ' The same row index r is used for the month grid, so both grids must
                             ' list the accounts in the same order.
                             Assert.Contains("100", 月.Rows(r).Cells("Jumlah").Value.ToString)
                             執行(Sub() h.全部資料合併計算_bt.PerformClick())
                             ' Recalculating over all data still gives 100. The row is looked up
                             ' again because the grid may have been rebuilt.
                             Assert.Contains("100", h.主表_dgv.Rows(列(h.主表_dgv, "Item Utama", 主項)).Cells("Jumlah Utama").Value.ToString)
                         Finally
                             還原(主)
                         End Try
                     End Sub)
    End Sub
    <Fact>
    Public Sub 工程日報表_英文表頭與項目()
        ' A unique supervisor with level 03 and title 301, granted in 系統跨部門權限表 so the name is
        ' offered in 工程執行主管_cb.
        Dim 主管 = "語管" & Guid.NewGuid().ToString("N").Substring(0, 6)
        查($"INSERT INTO 使用者權限管理表 (帳號, 姓名, 級別, 職稱) VALUES (N'{主管}', N'{主管}', N'03', N'301')")
        查($"INSERT INTO 系統跨部門權限表 (帳號, 姓名, 職稱, 授權) VALUES (N'{主管}', N'{主管}', N'301', 1)")
        UiThread.Run(Sub()
                         Dim 主 = 切換("English")
                         Try
                             執行(Sub() 主.工程日報表編輯_tsm.PerformClick())
                             Dim f = 表單.工程日報表
                             選(f.工程執行主管_cb, 主管)
                             執行(Sub() f.上一天_bt.PerformClick())
                             f.項目_tb.Text = "配管"
                             執行(Sub() f.新增項目_bt.PerformClick())
                             Assert.Equal(1, f.清單_dgv.Rows.Count)
                             ' Blank headers are dropped before the first four are taken.
                             Assert.Equal({"Site", "No", "Item", "Filed"}, 頭(f.清單_dgv).Where(Function(x) x <> "").Take(4).ToArray())
                             Assert.Equal("配管", f.清單_dgv.Rows(0).Cells("Item").Value.ToString)
                             執行(Sub() 點格(f.清單_dgv, 4, 0))
                             f.項目_tb.Text = "配管工程"
                             執行(Sub() f.新建_bt.PerformClick())
                             Assert.Equal("配管工程", f.清單_dgv.Rows(0).Cells("Item").Value.ToString)
                         Finally
                             還原(主)
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 合約執行進度_英文與印尼文清單與保固到期()
        ' The upper-case random part is used as 約號甲方 and inside the contract number and both
        ' project names.
        Dim 甲 = "L" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
        Dim 編號 = "VALMELOR-" & 甲 & " 20260101-01"
        查($"INSERT INTO 合約控制表 (合約編號, 約號甲方, 約號排序, 約號尾序, 客戶名稱, 工程名稱_中, 工程名稱_英, 工程總價, 第一期比例, 第二期比例, 第三期比例, 第四期比例, 第五期比例, 工期, 立約日期, 合約停止, 報價簽回) VALUES (N'{編號}', N'{甲}', N'20260101', N'01', N'客戶', N'工程{甲}', N'Project {甲}', 1000000, 30, 40, 20, 5, 5, N'180', N'2026/01/01', 0, 0)")
        UiThread.Run(Sub()
                         Dim 主 = 切換("English")
                         Try
                             執行(Sub() 主.合約執行進度_tsm.PerformClick())
                             Dim f = 表單.合約執行進度
                             ' The first three headers in English are the number, the English
                             ' project name and the warranty expiry.
                             Assert.Equal({"Contract No", "Project Name", "Warranty Expiry"}, 頭(f.合約清單_dgv).Take(3).ToArray())
                             Dim r = 列(f.合約清單_dgv, "Contract No", 編號)
                             Assert.Equal("Project " & 甲, f.合約清單_dgv.Rows(r).Cells("Project Name").Value.ToString)
                             ' A contract that has not been accepted shows Not accepted in the
                             ' warranty column.
                             Assert.Equal("Not accepted", f.合約清單_dgv.Rows(r).Cells("Warranty Expiry").Value.ToString)
                             執行(Sub() 點格(f.合約清單_dgv, 0, r))
                             ' Selecting the row fills 合約號_tb with the contract number.
                             Assert.Equal(編號, f.合約號_tb.Text)
                             主.系統語言1_cb.SelectedItem = "Indonesian"
                             處理訊息(100)
                             ' The screen stays open across the language switch. Its headers and
                             ' the warranty text are now Indonesian, so the row is found under No
                             ' Kontrak.
                             r = 列(f.合約清單_dgv, "No Kontrak", 編號)
                             Assert.Equal("Belum diterima", f.合約清單_dgv.Rows(r).Cells("Garansi Berakhir").Value.ToString)
                         Finally
                             還原(主)
                         End Try
                     End Sub)
    End Sub
End Class
