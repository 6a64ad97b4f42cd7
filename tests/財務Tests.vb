Imports HX_VALMELOR_ERP_SYS
Imports HX_VALMELOR_ERP_SYS.SQL_Module

''' <summary>The operating-cost reports and exchange-rate screen, opened from the main window's menu.</summary>
<Collection("UI")>
Public Class 財務Tests
    ''' <summary>
    ''' Database name passed to every 管理員執行 call here, so seeding SQL and verifying queries hit the
    ''' same store.
    ''' </summary>
    Private Const 庫 As String = "MIVETRO-GPS-ERP-SYS"

    ''' <summary>
    ''' xUnit builds a fresh instance for each Fact, so 測試環境.啟動 runs before every test.
    ''' </summary>
    Public Sub New()
        測試環境.啟動()
    End Sub

    ''' <summary>
    ''' Returns the application's default form instances, so a test reaches the very form object a
    ''' menu click just opened.
    ''' </summary>
    Private ReadOnly Property 表單 As Global.HX_VALMELOR_ERP_SYS.My.MyProject.MyForms
        Get
            Return Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Messages are pumped before and after closing so pending UI work finishes and all MDI
    ''' children are gone before the next test; the main window stays open.
    ''' </summary>
    Private Sub 關閉(ByVal 主 As Form)
        處理訊息(200)
        For Each f As Form In 主.MdiChildren
            f.Close()
        Next
        處理訊息(200)
    End Sub

    ''' <summary>An approved voucher dated today with one line of 主項 主項 (支出 100 台幣); returns its number.</summary>
    Private Function 建收支單(ByVal 主項 As String) As String
        ' A random ten-character suffix keeps voucher numbers unique across runs. Both dates are
        ' today in yyyy/MM/dd, which lets the 當日 filter find the voucher.
        Dim 單號 = "OC" & Guid.NewGuid().ToString("N").Substring(0, 10)
        管理員執行(庫, $"INSERT INTO 營運成本收支單控制表 (收支單號, 申請人, 申請日期, 審核人, 審核日期, 圖片編碼, 驗證碼) VALUES (N'{單號}', N'甲', N'{Format(Today, "yyyy/MM/dd")}', N'主管', N'{Format(Today, "yyyy/MM/dd")}', N'', N'')")
        管理員執行(庫, $"INSERT INTO 營運成本收支單明細表 (收支單號, 項次, 會計科目, 用途, 零用金, 支票, 現金, 支出, 票期, 匯率, 幣別, 主項, 子項, 子細項) VALUES (N'{單號}', 1, N'{主項}', N'文具', 0, 0, 0, 100, N'', 1, N'台幣現金', N'{主項}', N'子', N'細')")
        ' 主項 is written both as 會計科目 and as 主項, and the returned number is what callers look up in
        ' grids.
        Return 單號
    End Function

    <Fact>
    Public Sub 匯率管理_修改後以買賣匯率算中心匯率存檔_必填未填警告()
        ' All form work runs inside UiThread.Run so controls are created and clicked on one UI
        ' thread.
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         管理員執行(庫, "DELETE FROM 當前匯率; INSERT INTO 當前匯率 (幣別, 匯率, 排序) VALUES (N'人民幣', 4.3, N'1'), (N'美金', 30, N'2'), (N'印尼盾', 0.002, N'3')")
                         ' Current rates are replaced with a fixed set first, so the form opens
                         ' with a known 人民幣 rate of 4.3.
                         Try
                             ' 取訊息 returns the text of any message box raised by the action; Null
                             ' means the menu opened without a warning.
                             Assert.Null(取訊息(Sub() 主.匯率管理_tsm.PerformClick()))
                             Dim f = 表單.匯率管理
                             Assert.Equal("4.3", f.中心匯率_tb.Text)
                             f.修改_bt.PerformClick()
                             Assert.True(f.儲存修改_bt.Enabled)
                             ' Saving right after 修改 with the buy, sell and 印尼盾 boxes empty must
                             ' be refused with this warning.
                             Assert.Equal("請輸入人民幣買進、賣出匯率與印尼盾匯率", 取訊息(Sub() f.儲存修改_bt.PerformClick()))
                             f.買進匯率_tb.Text = "4.4"
                             f.賣出匯率_tb.Text = "4.6"
                             ' The center rate is derived from buy and sell as they change: (4.4 +
                             ' 4.6) / 2 = 4.5.
                             Assert.Equal(4.5, Val(f.中心匯率_tb.Text))
                             f.美金匯率_tb.Text = "31"
                             f.印尼盾_tb.Text = "0.002"
                             Assert.Equal("存檔完成", 取訊息(Sub() f.儲存修改_bt.PerformClick()))
                             ' A successful save disables the button again, ending edit mode.
                             Assert.False(f.儲存修改_bt.Enabled)
                             ' The current year's row must hold 4.5, and the 人民幣 entry in 當前匯率
                             ' must take the same center rate.
                             Dim 行 = 管理員執行(庫, $"SELECT 買進匯率, 賣出匯率, 中心匯率 FROM 匯率管理表 WHERE 年 = N'{Year(Today)}'")
                             Assert.Contains("4.5", 行)
                             Assert.Contains("4.5", 管理員執行(庫, "SELECT 匯率 FROM 當前匯率 WHERE 幣別 = N'人民幣'"))
                             ' Clicking the first history row loads its values back into the
                             ' boxes; the test expects that row to carry the 4.4 just saved.
                             Assert.True(f.歷史匯率_dgv.Rows.Count >= 1)
                             點格(f.歷史匯率_dgv, 0, 0)
                             Assert.Equal(4.4, Val(f.買進匯率_tb.Text))
                         Finally
                             關閉(主)
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 營運成本收支單一覽表_期間清單與單據明細()
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         ' The random 主項 suffix makes only this test's voucher match.
                         Dim 單號 = 建收支單("一覽" & Guid.NewGuid().ToString("N").Substring(0, 6))
                         Try
                             Assert.Null(取訊息(Sub() 主.營運收支單一覽表_tsm.PerformClick()))
                             Dim f = 表單.營運成本收支單一覽表
                             ' 當日 limits the list to today's vouchers, which includes the one just
                             ' created.
                             f.當日_bt.PerformClick()
                             ' 列 returns -1 when no row in that column holds the value.
                             Dim r = 列(f.單據彙總_dgv, 表頭(107), 單號)
                             Assert.NotEqual(-1, r)
                             點格(f.單據彙總_dgv, 0, r)
                             Assert.Equal(單號, f.收支單號_tb.Text)
                             ' The voucher has one detail line, so exactly one row with 用途 文具 is
                             ' expected.
                             Assert.Equal(1, f.明細_dgv.Rows.Count)
                             Assert.Equal("文具", f.明細_dgv.Rows(0).Cells(表頭(109)).Value)
                             ' OnClick is not public, so reflection raises the radio button's
                             ' click; the summary view then disables the per-voucher grid.
                             f.彙總_rb.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.彙總_rb, {EventArgs.Empty})
                             Assert.True(f.彙總_rb.Checked)
                             Assert.False(f.單據彙總_dgv.Enabled)
                             f.重新讀取ToolStripMenuItem.PerformClick()
                             Assert.NotEqual(-1, 列(f.財務彙總_dgv, 表頭(117), f.財務彙總_dgv.Rows(0).Cells(表頭(117)).Value.ToString))
                             Assert.NotEqual(-1, 列(f.單據彙總_dgv, 表頭(107), 單號))
                         Finally
                             關閉(主)
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 營運成本收支決算表_依會計科目與月份計算()
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         Dim 主項 = "決算" & Guid.NewGuid().ToString("N").Substring(0, 6)
                         管理員執行(庫, $"INSERT INTO 會計科目表 (層級, 主項, 子項, 子細項, 排序) VALUES (N'1', N'{主項}', N'子', N'細', 9000)")
                         建收支單(主項)
                         Try
                             Assert.Null(取訊息(Sub() 主.營運收支決算表_tsm.PerformClick()))
                             Dim f = 表單.營運成本收支決算表
                             ' The same row index is reused in the month grid, relying on both
                             ' grids listing accounts in the same order.
                             Dim r = 列(f.主表_dgv, 表頭(117), 主項)
                             Assert.NotEqual(-1, r)
                             Assert.Contains("100", f.主表_dgv.Rows(r).Cells(表頭(131)).Value.ToString)
                             ' Each month has its own grid named by its number, e.g. 月3_dgv in
                             ' March; Find searches nested controls too.
                             Dim 月 = CType(f.Controls.Find("月" & Month(Today) & "_dgv", True)(0), DataGridView)
                             Assert.Contains("100", 月.Rows(r).Cells("主項金額").Value.ToString)
                             f.全部資料合併計算_bt.PerformClick()
                             ' Rows may shift after merging, so the row is looked up again before
                             ' checking the total.
                             r = 列(f.主表_dgv, 表頭(117), 主項)
                             Assert.Contains("100", f.主表_dgv.Rows(r).Cells(表頭(131)).Value.ToString)
                         Finally
                             關閉(主)
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 營運成本收支單一覽表_支付單列印成EXCEL()
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         Dim 主項 = "匯出" & Guid.NewGuid().ToString("N").Substring(0, 6)
                         Dim 單號 = 建收支單(主項)
                         Try
                             Assert.Null(取訊息(Sub() 主.營運收支單一覽表_tsm.PerformClick()))
                             Dim f = 表單.營運成本收支單一覽表
                             f.當日_bt.PerformClick()
                             點格(f.單據彙總_dgv, 0, 列(f.單據彙總_dgv, 表頭(107), 單號))
                             ' Going back one second allows for timestamp granularity, so only
                             ' files written by this export are read.
                             Dim 自 = DateTime.UtcNow.AddSeconds(-1)
                             Assert.NotNull(取訊息(Sub() f.支付單列印成EXCEL_bt.PerformClick()))
                             ' The export writes tab-separated files under an Excel folder in the
                             ' temp path; the first recent one containing this 主項 is checked.
                             Dim 表 = New IO.DirectoryInfo(IO.Path.Combine(IO.Path.GetTempPath(), "Excel")).GetFiles("*.tsv").Where(Function(x) x.LastWriteTimeUtc >= 自).Select(Function(x) IO.File.ReadAllText(x.FullName)).First(Function(x) x.Contains(主項))
                             Assert.Contains("示範公司-營運費用收支明細表", 表)
                             ' The detail row lists 主項, 用途, then 零用金, 支票, 現金 as 0 and 支出 as 100,
                             ' in that order.
                             Assert.Contains(主項 & vbTab & "文具" & vbTab & "0" & vbTab & "0" & vbTab & "0" & vbTab & "100", 表)
                             Assert.Contains("=D3+F3-G3", 表)
                             ' The footer names the voucher's 申請人.
                             Assert.Contains("製表 : 甲", 表)
                         Finally
                             關閉(主)
                         End Try
                     End Sub)
    End Sub
End Class
