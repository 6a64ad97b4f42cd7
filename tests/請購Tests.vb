Imports HX_VALMELOR_ERP_SYS

''' <summary>Purchase requisitions: apply (請購單申請), approve (請購單核准), sample requisition history (樣品請購單歷史檔案).</summary>
<Collection("UI")>
Public Class 請購Tests
    Private Const 庫 = "MIVETRO-GPS-ERP-SYS"

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so 測試環境.啟動 runs before every test.
    ''' The "UI" collection keeps these tests from running in parallel with the others in that
    ''' collection.
    ''' </summary>
    Public Sub New()
        測試環境.啟動()
    End Sub

    ''' <summary>
    ''' Deletes before inserting so the administrator ends up with exactly one grant for the title,
    ''' however many times this runs. The void test calls it in its Finally block to put back the
    ''' grant it removed.
    ''' </summary>
    Private Shared Sub 授權看職稱(ByVal 職稱 As String)
        查("DELETE FROM 系統跨部門權限表 WHERE 姓名 = N'系統管理員' AND 職稱 = N'" & 職稱 & "'")
        查("INSERT INTO 系統跨部門權限表 (帳號, 姓名, 職稱, 時效, 授權) VALUES (N'admin', N'系統管理員', N'" & 職稱 & "', N'', 1)")
    End Sub

    ''' <summary>
    ''' Follows a requisition through the application screen: open it with a date and a warehouse,
    ''' add one line, then complete it so it moves to the pending list.
    ''' </summary>
    <Fact>
    Public Sub 請購單申請_開立加明細申請完成()
        UiThread.Run(Sub()
                         查("DELETE FROM 倉儲分區控制表 WHERE 倉名 = N'P9倉'")
                         查("INSERT INTO 倉儲分區控制表 (倉名, 倉級, CXL, 倉名編號) VALUES (N'P9倉', N'1', N'0', N'P9W')")
                         ' Logs in as the administrator and returns the main window; every screen
                         ' here is opened by clicking one of its menu items.
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.請購單申請_tsm.PerformClick())
                         ' The My.Forms default instance is the same window the menu click just
                         ' showed, so the assertions read its live controls.
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.請購單申請
                         Try
                             Assert.True(f.Visible)
                             需求日期(f.需求日期_dtp)
                             f.指定倉庫_cb.Text = "P9倉"
                             ' Only the selected index is asserted on; 倉庫編號_tb then shows the
                             ' number P9W, taken from the 倉儲分區控制表 row inserted above.
                             f.指定倉庫_cb.SelectedIndex = f.指定倉庫_cb.Items.IndexOf("P9倉")
                             Assert.Equal("P9W", f.倉庫編號_tb.Text)
                             f.備註_tb.Text = "P9備註"
                             執行(Sub() f.開立建築物料請購單_bt.PerformClick())
                             Dim 單號 = f.請購單號_tb.Text
                             Assert.StartsWith("PR-", 單號)
                             ' The header row must already be in 請購單控制表 as soon as the requisition
                             ' is opened, before any line is added.
                             Assert.Contains(單號, 查("SELECT 請購單號, 申請人 FROM 請購單控制表 WHERE 請購單號 = N'" & 單號 & "'"))
                             f.料號_tb.Text = "P9-001"
                             f.申請數_nud.Value = 3
                             執行(Sub() f.新增_bt.PerformClick())
                             Assert.Equal(1, f.請購明細_dgv.Rows.Count)
                             ' The 用途 column of a line holds the warehouse number (P9W here), not
                             ' free text, which is why P9W is looked for in this result.
                             Dim 明細 = 查("SELECT 料號, 數量, 用途 FROM 請購單明細表 WHERE 請購單號 = N'" & 單號 & "'")
                             Assert.Contains("P9-001", 明細)
                             Assert.Contains("P9W", 明細)
                             執行(Sub() f.申請完成_bt.PerformClick())
                             ' Completing clears the current number from the form and lists it in
                             ' 未核准_dgv, whose first cell holds the requisition number.
                             Assert.Equal("", f.請購單號_tb.Text)
                             Assert.Contains(單號, String.Join(",", f.未核准_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString)))
                         Finally
                             ' Closing in Finally disposes the default instance, so the next test
                             ' that opens this screen gets a fresh form.
                             f.Close()
                         End Try
                     End Sub)
    End Sub

    ''' <summary>
    ''' Collects what a print action wrote: each .tsv file in %TEMP%\Excel modified since just
    ''' before the action, joined with line feeds. If no file was written, the result is an empty
    ''' string.
    ''' </summary>
    Private Shared Function 列印內容(ByVal 列印 As Action) As String
        ' Starting one second early keeps a file stamped in the same second as the click inside
        ' the >= comparison below.
        Dim 自 = DateTime.UtcNow.AddSeconds(-1)
        執行(列印)
        Dim 目錄 = New IO.DirectoryInfo(IO.Path.Combine(IO.Path.GetTempPath(), "Excel"))
        ' Older .tsv files from earlier runs are excluded by the time filter, not deleted.
        Return String.Join(vbLf, 目錄.GetFiles("*.tsv").Where(Function(x) x.LastWriteTimeUtc >= 自).Select(Function(x) IO.File.ReadAllText(x.FullName)))
    End Function

    Private Shared Sub 待核請購單(ByVal 單號 As String)
        查("DELETE FROM 物料資訊控制表 WHERE 料號原則 = N'G1-R'; DELETE FROM 物料規格表 WHERE 料號 = N'P9-002'; DELETE FROM 規格庫抬頭 WHERE 規格庫抬頭指定 = N'P9H'")
        查("INSERT INTO 物料資訊控制表 (群組碼, 料號原則, 品名, 規格庫編號, 規格庫抬頭指定) VALUES (N'G1', N'G1-R', N'鋼管', N'SQLB03', N'P9H')")
        查("INSERT INTO 物料規格表 (群組碼, 料號原則, 料號, A1, A2, A3, A4, A5, A6, A7, A8, 圖檔編號, 最低庫存量, 最高庫存量) VALUES (N'G1', N'G1-R', N'P9-002', N'20mm', N'白', N'', N'', N'', N'', N'', N'', N'', 0, 0)")
        查("INSERT INTO 規格庫抬頭 (規格庫抬頭指定, A1, A2, A3, A4, A5, A6, A7, A8, 語言) VALUES (N'P9H', N'尺寸', N'顏色', N'', N'', N'', N'', N'', N'', N'繁體中文')")
        查("INSERT INTO 請購單控制表 (請購單號, 合約號, 申請人, 申請日期, 核准人, 核准日期, 需求日期, 乙方, 甲方, 立約日, 序號, 備註, 轉採) VALUES (N'" & 單號 & "', N'', N'系統管理員', N'2026/12/01-08:00:00', N'', N'', N'2026/12/20', N'', N'', N'', N'', N'', 0)")
        查("INSERT INTO 請購單明細表 (請購單號, 群組碼, 料號, 項次, 備註, 數量, 單位, 用途, 群組原則, 已採購) VALUES (N'" & 單號 & "', N'G1', N'P9-002', N'01', N'', 5, N'PCS', N'', N'G1-R', 0)")
    End Sub

    <Fact>
    Public Sub 請購單核准_核准()
        ' Approval path: pick a pending requisition, approve it, check that it moves lists, then
        ' print it from the approved list.
        UiThread.Run(Sub()
                         待核請購單("PR-P9-A01")
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.請購單核準_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.請購單核准
                         Try
                             執行(Sub() 點列(f.未核准_dgv, 0, "PR-P9-A01"))
                             ' Clicking the row loads its header and lines into the form. Printing
                             ' stays disabled until the requisition is approved.
                             Assert.Equal("PR-P9-A01", f.請購單號_tb.Text)
                             Assert.Equal(1, f.請購明細_dgv.Rows.Count)
                             Assert.False(f.確認列印_bt.Enabled)
                             ' 執行 returns the message the action showed; the approval message
                             ' names the requisition number.
                             Dim m = 執行(Sub() f.請購單核准_bt.PerformClick())
                             Assert.Contains("PR-P9-A01", m)
                             ' Approval writes the approver's name into 核准人; that non-empty value
                             ' is what moves the row from the pending list to the approved one.
                             Assert.Contains("系統管理員", 查("SELECT 核准人 FROM 請購單控制表 WHERE 請購單號 = N'PR-P9-A01'"))
                             Assert.DoesNotContain("PR-P9-A01", 列出(f.未核准_dgv))
                             Assert.Contains("PR-P9-A01", 列出(f.已核准_dgv))
                             f.已審核_rb.Checked = True
                             Assert.False(f.已核准_dgv.Columns(3).Visible) ' hidden by the code, still hidden once the list is shown
                             執行(Sub() 點列(f.已核准_dgv, 0, "PR-P9-A01"))
                             ' The printout takes the spec value 20mm from 物料規格表 through the
                             ' material rows that 待核請購單 seeded.
                             Dim 表 = 列印內容(Sub() f.確認列印_bt.PerformClick())
                             Assert.Contains("PR-P9-A01", 表)
                             Assert.Contains("20mm", 表)
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub

    ''' <summary>Void, the empty-number warning, rank above 7 cannot approve, and a supervisor sees only the titles granted to him.</summary>
    <Fact>
    Public Sub 請購單核准_作廢_未選單_級別與授權()
        UiThread.Run(Sub()
                         待核請購單("PR-P9-V01")
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.請購單核準_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.請購單核准
                         ' The Finally block resets the rank to 00 and re-grants the
                         ' administrator's own title, because both are global or database state
                         ' the later tests rely on.
                         Try
                             ' With no row picked, approving is refused with this warning and
                             ' nothing is written.
                             Assert.Equal("請先選擇請購單", 執行(Sub() f.請購單核准_bt.PerformClick()))
                             全域變數.登入人級別 = "08"
                             執行(Sub() 點列(f.未核准_dgv, 0, "PR-P9-V01"))
                             ' Rank is a two-digit string. With 08 set, selecting a row leaves
                             ' approval disabled. The rank is read when a row is selected, so the
                             ' row must be clicked again after the rank changes.
                             Assert.False(f.請購單核准_bt.Enabled)
                             全域變數.登入人級別 = "00"
                             執行(Sub() 點列(f.未核准_dgv, 0, "PR-P9-V01"))
                             ' After the rank is set back to 00, the same row is clicked again,
                             ' which enables voiding.
                             Assert.True(f.請購單作廢_bt.Enabled)
                             Assert.Contains("PR-P9-V01", 執行(Sub() f.請購單作廢_bt.PerformClick()))
                             ' Voiding writes a 作廢 mark into 核准人 instead of a name; the later test
                             ' seeds such a row as 作廢-系統管理員.
                             Assert.Contains("作廢", 查("SELECT 核准人 FROM 請購單控制表 WHERE 請購單號 = N'PR-P9-V01'"))
                             Assert.Contains("PR-P9-V01", 列出(f.作廢清單_dgv))
                             查("DELETE FROM 系統跨部門權限表 WHERE 姓名 = N'系統管理員' AND 職稱 = N'系統管理員'")
                             待核請購單("PR-P9-V02")
                             執行(Sub() f.重新整理_tsm.PerformClick())
                             ' Once the administrator's grant for the 系統管理員 title is deleted, a
                             ' requisition filed by that title no longer appears after a refresh.
                             ' A supervisor's pending list is therefore limited to the titles he
                             ' has been granted.
                             Assert.DoesNotContain("PR-P9-V02", 列出(f.未核准_dgv))
                         Finally
                             全域變數.登入人級別 = "00"
                             授權看職稱("系統管理員")
                             f.Close()
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 樣品請購單歷史檔案_列出已核准並看明細()
        ' Seeds one approved sample requisition (SR-P9-01) and one with an empty 核准人 (SR-P9-02) so
        ' the history list can be shown to skip pending ones.
        UiThread.Run(Sub()
                         查("INSERT INTO 樣品請購單控制表 (請購單號, 申請人, 申請日期, 核准人, 核准日期, 轉採) VALUES (N'SR-P9-01', N'系統管理員', N'2026/12/01-08:00:00', N'系統管理員', N'2026/12/02-08:00:00', 0)")
                         查("INSERT INTO 樣品請購單控制表 (請購單號, 申請人, 申請日期, 核准人, 核准日期, 轉採) VALUES (N'SR-P9-02', N'系統管理員', N'2026/12/01-08:00:00', N'', N'', 0)")
                         查("INSERT INTO 樣品請購單明細表 (請購單號, 項次, 品名, 規格, 備註, 數量, 單位, 用途, 已採購) VALUES (N'SR-P9-01', N'01', N'樣品P9', N'10x10', N'', 2, N'PCS', N'', 0)")
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.樣品請購單一覽表_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.樣品請購單歷史檔案
                         Try
                             Assert.Contains("SR-P9-01", 列出(f.已核准_dgv))
                             ' An empty 核准人 keeps SR-P9-02 out of the approved list.
                             Assert.DoesNotContain("SR-P9-02", 列出(f.已核准_dgv))
                             執行(Sub() 點列(f.已核准_dgv, 0, "SR-P9-01"))
                             Assert.Equal(1, f.請購明細_dgv.Rows.Count)
                             ' Cell 2 of a sample line holds the item name, 樣品P9, as inserted.
                             Assert.Equal("樣品P9", f.請購明細_dgv.Rows(0).Cells(2).Value.ToString)
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub

    ''' <summary>A requisition needs a date and a warehouse, a line needs a part; a copy gets a new number with the lines; delete removes it.</summary>
    <Fact>
    Public Sub 請購單申請_必填_複製與刪除()
        UiThread.Run(Sub()
                         查("DELETE FROM 倉儲分區控制表 WHERE 倉名 = N'P9倉'")
                         查("INSERT INTO 倉儲分區控制表 (倉名, 倉級, CXL, 倉名編號) VALUES (N'P9倉', N'1', N'0', N'P9W')")
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.請購單申請_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.請購單申請
                         Try
                             ' Counting rows before and after shows that the refused click
                             ' inserted no header row.
                             Dim 前 = 查("SELECT COUNT(*) FROM 請購單控制表")
                             ' Opening needs both a needed-by date and a warehouse. On a freshly
                             ' opened form neither has been chosen, so this message comes back.
                             Assert.Equal("請先選擇需求日期與指定倉庫", 執行(Sub() f.開立建築物料請購單_bt.PerformClick()))
                             Assert.Equal(前, 查("SELECT COUNT(*) FROM 請購單控制表"))
                             需求日期(f.需求日期_dtp)
                             f.指定倉庫_cb.SelectedIndex = f.指定倉庫_cb.Items.IndexOf("P9倉")
                             執行(Sub() f.開立建築物料請購單_bt.PerformClick())
                             Dim 原單 = f.請購單號_tb.Text
                             ' Adding a line with no part and no quantity is refused with its own
                             ' message.
                             Assert.Equal("請先選擇物料與申請數", 執行(Sub() f.新增_bt.PerformClick()))
                             f.料號_tb.Text = "P9-003"
                             f.申請數_nud.Value = 2
                             執行(Sub() f.新增_bt.PerformClick())
                             ' Copy creates a new number that carries the lines of the current
                             ' requisition, and the form switches to that copy.
                             Dim m = 執行(Sub() f.複製_bt.PerformClick())
                             Dim 新單 = f.請購單號_tb.Text
                             Assert.NotEqual(原單, 新單)
                             Assert.Contains(新單, m)
                             Assert.Contains("P9-003", 查("SELECT 料號 FROM 請購單明細表 WHERE 請購單號 = N'" & 新單 & "'"))
                             執行(Sub() f.刪除_bt.PerformClick())
                             Assert.DoesNotContain(新單, 查("SELECT 請購單號 FROM 請購單控制表 WHERE 請購單號 = N'" & 新單 & "'"))
                             Assert.DoesNotContain("P9-003", 查("SELECT 料號 FROM 請購單明細表 WHERE 請購單號 = N'" & 新單 & "'"))
                             Assert.Contains(原單, 查("SELECT 請購單號 FROM 請購單控制表 WHERE 請購單號 = N'" & 原單 & "'"))
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub

    ''' <summary>Material search, spec list, stock and the amount still allowed; more than that is refused.</summary>
    <Fact>
    Public Sub 請購單申請_物料瀏覽_庫存與可申請數()
        ' Browse path: search for rule G7-R, pick its single spec row P9-007, and check the stock
        ' and request limits. Stock is 6 in and 0 out, and the maximum is 10.
        UiThread.Run(Sub()
                         查("DELETE FROM 物料編碼庫 WHERE 料號原則 = N'G7-R'; DELETE FROM 物料圖庫 WHERE 料號原則 = N'G7-R'; DELETE FROM 物料資訊控制表 WHERE 料號原則 = N'G7-R'; DELETE FROM 物料規格表 WHERE 料號 = N'P9-007'; DELETE FROM 規格庫抬頭 WHERE 規格庫抬頭指定 = N'P9H7'; DELETE FROM 倉儲明細表 WHERE 料號 = N'P9-007'")
                         查("INSERT INTO 物料編碼庫 (群組碼, 料號原則, 原則說明, 單位) VALUES (N'G7', N'G7-R', N'P9螺絲', N'PCS')")
                         查("INSERT INTO 物料圖庫 (群組碼, 料號原則, 圖檔, 圖片流水號) VALUES (N'G7', N'G7-R', NULL, N'')")
                         查("INSERT INTO 物料資訊控制表 (群組碼, 料號原則, 品名, 規格庫編號, 規格庫抬頭指定) VALUES (N'G7', N'G7-R', N'P9螺絲', N'SQLB03', N'P9H7')")
                         查("INSERT INTO 規格庫抬頭 (規格庫抬頭指定, A1, A2, A3, A4, A5, A6, A7, A8, 語言) VALUES (N'P9H7', N'尺寸', N'顏色', N'材質', N'', N'', N'', N'', N'', N'繁體中文')")
                         查("INSERT INTO 物料規格表 (群組碼, 料號原則, 料號, A1, A2, A3, A4, A5, A6, A7, A8, 圖檔編號, 最低庫存量, 最高庫存量) VALUES (N'G7', N'G7-R', N'P9-007', N'M8', N'黑', N'鐵', N'', N'', N'', N'', N'', N'', 0, 10)")
                         查("INSERT INTO 倉儲明細表 (執行單號, 料號, 入庫, 出庫) VALUES (N'WH-P9', N'P9-007', 6, 0)")
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.請購單申請_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.請購單申請
                         Try
                             ' The search text is a material rule, not a part number; column 4 of
                             ' the result list holds the rule.
                             f.料號_tb.Text = "G7-R"
                             執行(Sub() f.搜尋_bt.PerformClick())
                             執行(Sub() 點列(f.物料清單_dgv, 4, "G7-R"))
                             Assert.Equal(1, f.物料規格_dgv.Rows.Count)
                             執行(Sub() 點列(f.物料規格_dgv, f.物料規格_dgv.Columns("Nomor_Bagian").Index, "P9-007"))
                             Assert.Equal("P9-007", f.料號_tb.Text)
                             ' Stock is 入庫 minus 出庫 from 倉儲明細表: 6 - 0 = 6.
                             Assert.Equal("6", f.庫存量_tb.Text)
                             Assert.Equal("10", f.最大庫存量_tb.Text)
                             ' The amount still allowed is maximum minus stock: 10 - 6 = 4.
                             Assert.Equal("4", f.可申請_tb.Text)
                             ' Setting 5 exceeds the 4 allowed. The value change itself raises a
                             ' message naming the limit, 4.
                             Assert.Contains("4", 執行(Sub() f.申請數_nud.Value = 5))
                             ' After the refusal the quantity is reset to 0 rather than clamped to
                             ' 4.
                             Assert.Equal(0D, f.申請數_nud.Value)
                             ' Exactly the allowed amount, 4, passes with no message, so 執行
                             ' returns Nothing.
                             Assert.Null(執行(Sub() f.申請數_nud.Value = 4))
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub

    ''' <summary>The approver saves edited quantities and deletes a line; the lines after it are renumbered.</summary>
    <Fact>
    Public Sub 請購單核准_修改存檔與刪除項次()
        UiThread.Run(Sub()
                         查("DELETE FROM 倉儲分區控制表 WHERE 倉名 = N'P9倉'")
                         查("INSERT INTO 倉儲分區控制表 (倉名, 倉級, CXL, 倉名編號) VALUES (N'P9倉', N'1', N'0', N'P9W')")
                         待核請購單("PR-P9-E01")
                         查("INSERT INTO 請購單明細表 (請購單號, 群組碼, 料號, 項次, 備註, 數量, 單位, 用途, 群組原則, 已採購) VALUES (N'PR-P9-E01', N'G1', N'P9-002', N'02', N'', 7, N'PCS', N'P9W', N'G1-R', 0)")
                         查("UPDATE 請購單明細表 SET 用途 = N'P9W' WHERE 請購單號 = N'PR-P9-E01'")
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.請購單核準_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.請購單核准
                         Try
                             執行(Sub() 點列(f.未核准_dgv, 0, "PR-P9-E01"))
                             Assert.Equal(2, f.請購明細_dgv.Rows.Count)
                             Assert.Equal("P9倉", f.指定倉庫_cb.Text)
                             f.請購明細_dgv.Rows(1).Cells(表頭(15)).Value = 9
                             f.請購明細_dgv.Rows(1).Cells(表頭(14)).Value = "Bob's crew"
                             ' The save writes the grid's edited cells back to 請購單明細表. The remark
                             ' contains an apostrophe and must read back unchanged.
                             Assert.Equal("已存檔", 執行(Sub() f.存檔_bt.PerformClick()))
                             Assert.Contains("9", 查("SELECT 數量 FROM 請購單明細表 WHERE 請購單號 = N'PR-P9-E01' AND 項次 = N'02'"))
                             Assert.Contains("Bob's crew", 查("SELECT 備註 FROM 請購單明細表 WHERE 請購單號 = N'PR-P9-E01' AND 項次 = N'02'"))
                             執行(Sub() 點列(f.請購明細_dgv, 1, "01"))
                             ' Clicking the row with 01 in column 1 fills 項次_tb; the delete button
                             ' removes the line shown there.
                             Assert.Equal("01", f.項次_tb.Text)
                             Assert.Equal("已刪除", 執行(Sub() f.刪除請購單上點選資料_bt.PerformClick()))
                             Assert.Equal(1, f.請購明細_dgv.Rows.Count)
                             ' After 01 is deleted, the remaining line, formerly 02 with quantity
                             ' 9, is renumbered to 01, so 02 no longer appears.
                             Dim 餘 = 查("SELECT 項次, 數量 FROM 請購單明細表 WHERE 請購單號 = N'PR-P9-E01'")
                             Assert.Contains("01", 餘)
                             Assert.DoesNotContain("02", 餘)
                             Assert.Contains("9", 餘)
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub

    ''' <summary>Stores a small picture of w x h for the material rule in 物料圖庫.</summary>
    Private Shared Sub 物料圖(ByVal 群組 As String, ByVal 原則 As String, ByVal w As Integer, ByVal h As Integer)
        查("DELETE FROM 物料圖庫 WHERE 料號原則 = N'" & 原則 & "'")
        查("INSERT INTO 物料圖庫 (群組碼, 料號原則, 圖檔, 圖片流水號) VALUES (N'" & 群組 & "', N'" & 原則 & "', NULL, N'')")
        ' A blank bitmap of w×h is saved as PNG bytes; only its size matters to the tests that
        ' read it back. The row is inserted with a NULL picture first so that the UPDATE below has
        ' a row to fill.
        Using 圖 As New System.Drawing.Bitmap(w, h), ms As New IO.MemoryStream
            圖.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
            ' The calls follow SQL_Module's order: open the connection, set SQL1, add the
            ' parameter, run the command, then close the connection.
            SQL_Module.ConnOpen()
            SQL_Module.SQL1 = "UPDATE 物料圖庫 SET 圖檔 = @圖 WHERE 料號原則 = N'" & 原則 & "'"
            SQL_Module.SQL參數("@圖", ms.ToArray())
            SQL_Module.CmdSet_For_dr()
            SQL_Module.conn.Close()
        End Using
    End Sub

    ''' <summary>Size of the picture a list's picture cell shows.</summary>
    Private Shared Function 格圖尺寸(ByVal 格 As DataGridViewCell) As System.Drawing.Size
        ' FormattedValue is the image the cell draws. Comparing its size with the w×h stored shows
        ' the list displays the stored picture at its own size.
        Return CType(格.FormattedValue, System.Drawing.Image).Size
    End Function

    ''' <summary>Clicks a control as the user does (a check box toggles, then its Click handler runs).</summary>
    Private Shared Sub 按(ByVal 控制項 As Control)
        執行(Sub() 控制項.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(控制項, {EventArgs.Empty}))
    End Sub

    ''' <summary>Clicks a picture box that opens 圖片放大視窗 (modal); returns the size of the picture shown there and closes it.</summary>
    Private Shared Function 放大圖尺寸(ByVal 圖框 As PictureBox) As System.Drawing.Size
        ' Stays Size.Empty if no enlargement window is ever seen.
        Dim 尺寸 As System.Drawing.Size = System.Drawing.Size.Empty
        ' The window opens modally, so the click does not return while it is up. A WinForms timer
        ' still ticks, on the message loop the modal window runs, so it can read the picture and
        ' close the window.
        Dim 計時 As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler 計時.Tick, Sub()
                                ' Only a visible 圖片放大視窗 counts; the timer keeps polling every 100
                                ' ms until one is shown.
                                Dim 窗 = Application.OpenForms.OfType(Of 圖片放大視窗)().FirstOrDefault(Function(x) x.Visible)
                                ' Closing the window ends the modal loop, which lets the click
                                ' inside 按 return.
                                If 窗 Is Nothing Then Return
                                計時.Stop()
                                尺寸 = 窗.PictureBox1.Image.Size
                                窗.Close()
                            End Sub
        計時.Start()
        ' Stopping in Finally keeps the timer from firing after the click returns, including when
        ' the click throws.
        Try
            按(圖框)
        Finally
            計時.Stop()
        End Try
        ' Returns the picture size read inside the window, not the size of the picture box that
        ' was clicked.
        Return 尺寸
    End Function

    ''' <summary>A pending requisition opens from its list (lines with their pictures) and 閃燈_lb blinks while it is open; a line's picture opens enlarged; details label the specs, spacing sets the row height; a deleted line renumbers the rest; the status buttons switch the lists and close editing.</summary>
    <Fact>
    Public Sub 請購單申請_開啟待審單_圖片放大_詳細間距_刪除項次_狀態切換()
        ' The application screen reopens a pending requisition with its pictures, a blinking
        ' label, detail labels, row spacing, line deletion and the status buttons, in that order.
        UiThread.Run(Sub()
                         待核請購單("PR-P9-D01")
                         查("INSERT INTO 請購單明細表 (請購單號, 群組碼, 料號, 項次, 備註, 數量, 單位, 用途, 群組原則, 已採購) VALUES (N'PR-P9-D01', N'G1', N'P9-002', N'02', N'', 7, N'PCS', N'', N'G1-R', 0)")
                         物料圖("G1", "G1-R", 6, 3)
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.請購單申請_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.請購單申請
                         Try
                             執行(Sub() 點列(f.未核准_dgv, 0, "PR-P9-D01"))
                             Assert.Equal("PR-P9-D01", f.請購單號_tb.Text)
                             Assert.Equal(2, f.請購明細_dgv.Rows.Count)
                             Assert.True(f.刪除_bt.Enabled)
                             ' The picture cell shows the 6×3 PNG that 物料圖 stored for rule G1-R.
                             Assert.Equal(New System.Drawing.Size(6, 3), 格圖尺寸(f.請購明細_dgv.Rows(0).Cells("圖檔")))
                             ' The label blinks, so one look could miss it. Fifteen looks 100 ms
                             ' apart (about 1.5 s) pass if it is visible in any of them.
                             Dim 亮 = False
                             For k = 1 To 15
                                 處理訊息(100)
                                 亮 = 亮 OrElse f.閃燈_lb.Visible
                             Next
                             Assert.True(亮)
                             執行(Sub() 點列(f.請購明細_dgv, 1, "01"))
                             ' The enlarged window shows the same 6×3 picture.
                             Assert.Equal(New System.Drawing.Size(6, 3), 放大圖尺寸(f.物料圖_pb))
                             按(f.詳細資料2_ch)
                             ' Details pair each header label with its value from the spec row: 尺寸
                             ' with 20mm and 顏色 with 白, joined by 、. A3 to A8 are empty in the
                             ' seed and do not appear.
                             Assert.Equal("尺寸=20mm、顏色=白", f.請購明細_dgv.Rows(0).Cells(表頭(13)).Value.ToString)
                             按(f.大間距_ch)
                             ' Large spacing sets the line rows to 65 and small spacing to 25.
                             Assert.Equal(65, f.請購明細_dgv.Rows(0).Height)
                             按(f.小間距_ch)
                             Assert.Equal(25, f.請購明細_dgv.Rows(0).Height)
                             執行(Sub() 點列(f.請購明細_dgv, 1, "01"))
                             執行(Sub() f.刪除請購單上點選資料_bt.PerformClick())
                             Assert.Equal(1, f.請購明細_dgv.Rows.Count)
                             Dim 餘 = 查("SELECT 項次, 數量 FROM 請購單明細表 WHERE 請購單號 = N'PR-P9-D01'")
                             Assert.DoesNotContain("02", 餘)
                             Assert.Contains("7", 餘)
                             執行(Sub() f.已作廢_rb.PerformClick())
                             ' Void status swaps which list is visible, clears the current
                             ' requisition and turns off adding lines.
                             Assert.True(f.作廢清單_dgv.Visible)
                             Assert.False(f.未核准_dgv.Visible)
                             Assert.Equal("", f.請購單號_tb.Text)
                             Assert.False(f.新增_bt.Enabled)
                             處理訊息(600)
                             ' After 600 ms with no requisition open, the label is no longer
                             ' shown; the blink stops once editing closes.
                             Assert.False(f.閃燈_lb.Visible)
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub

    ''' <summary>An approved requisition: its picture opens enlarged, details and spacing redraw the lines, print labels the specs in the print language; a voided one can be neither approved nor voided (零用金選擇 off).</summary>
    <Fact>
    Public Sub 請購單核准_圖片放大_詳細間距_依列印語言列印_作廢單不可核准()
        ' L01 is approved and L02 voided with the 作廢- prefix. L01's line gets warehouse number
        ' P9W, and an English P9H header row is added beside the Chinese one.
        UiThread.Run(Sub()
                         待核請購單("PR-P9-L01")
                         待核請購單("PR-P9-L02")
                         查("UPDATE 請購單控制表 SET 核准人 = N'系統管理員', 核准日期 = N'2026/12/02-08:00:00' WHERE 請購單號 = N'PR-P9-L01'")
                         查("UPDATE 請購單控制表 SET 核准人 = N'作廢-系統管理員', 核准日期 = N'2026/12/02-08:00:00' WHERE 請購單號 = N'PR-P9-L02'")
                         查("DELETE FROM 倉儲分區控制表 WHERE 倉名 = N'P9倉'")
                         查("INSERT INTO 倉儲分區控制表 (倉名, 倉級, CXL, 倉名編號) VALUES (N'P9倉', N'1', N'0', N'P9W')")
                         查("UPDATE 請購單明細表 SET 用途 = N'P9W' WHERE 請購單號 = N'PR-P9-L01'")
                         查("INSERT INTO 規格庫抬頭 (規格庫抬頭指定, A1, A2, A3, A4, A5, A6, A7, A8, 語言) VALUES (N'P9H', N'Size', N'Colour', N'', N'', N'', N'', N'', N'', N'English')")
                         物料圖("G1", "G1-R", 5, 8)
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.請購單核準_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.請購單核准
                         Try
                             執行(Sub() f.已審核_rb.Checked = True)
                             執行(Sub() 點列(f.已核准_dgv, 0, "PR-P9-L01"))
                             ' On an approved requisition, approval is disabled and printing
                             ' enabled, the reverse of the pending case.
                             Assert.False(f.請購單核准_bt.Enabled)
                             Assert.True(f.確認列印_bt.Enabled)
                             ' The picture cell shows the 5×8 picture stored for G1-R.
                             Assert.Equal(New System.Drawing.Size(5, 8), 格圖尺寸(f.請購明細_dgv.Rows(0).Cells("圖檔")))
                             執行(Sub() 點列(f.請購明細_dgv, 1, "01"))
                             Assert.Equal(New System.Drawing.Size(5, 8), 放大圖尺寸(f.物料圖_pb))
                             按(f.詳細資料2_ch)
                             ' On screen, the details use the Chinese header labels even though an
                             ' English header row exists.
                             Assert.Equal("尺寸=20mm、顏色=白", f.請購明細_dgv.Rows(0).Cells(表頭(13)).Value.ToString)
                             按(f.大間距_ch)
                             Assert.Equal(65, f.請購明細_dgv.Rows(0).Height)
                             按(f.中間距_ch)
                             ' On this approval screen, medium spacing sets the line rows to 35.
                             Assert.Equal(35, f.請購明細_dgv.Rows(0).Height)
                             按(f.小間距_ch)
                             Assert.Equal(25, f.請購明細_dgv.Rows(0).Height)
                             ' The language chosen here picks which 規格庫抬頭 row labels the printout.
                             f.系統語言_cb.Text = "English"
                             Dim 表 = 列印內容(Sub() f.確認列印_bt.PerformClick())
                             ' Only the labels are translated; the value 白 comes from 物料規格表 and
                             ' stays as stored.
                             Assert.Contains("Size=20mm、Colour=白", 表)
                             執行(Sub() f.已作廢_rb.Checked = True)
                             執行(Sub() 點列(f.作廢清單_dgv, 0, "PR-P9-L02"))
                             ' A voided requisition still opens from the void list.
                             Assert.Equal("PR-P9-L02", f.請購單號_tb.Text)
                             Assert.False(f.請購單核准_bt.Enabled)
                             ' For a voided requisition both approval and voiding are disabled, so
                             ' it cannot be approved or voided again.
                             Assert.False(f.請購單作廢_bt.Enabled)
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub

    ''' <summary>Spacing sets the row height of the lines; refresh lists a requisition approved after the screen opened.</summary>
    <Fact>
    Public Sub 樣品請購單歷史檔案_間距與重新整理()
        ' Deleting SR-P9-03 and SR-P9-04 first lets the test rerun without duplicate rows.
        UiThread.Run(Sub()
                         查("DELETE FROM 樣品請購單控制表 WHERE 請購單號 IN (N'SR-P9-03', N'SR-P9-04'); DELETE FROM 樣品請購單明細表 WHERE 請購單號 = N'SR-P9-03'")
                         查("INSERT INTO 樣品請購單控制表 (請購單號, 申請人, 申請日期, 核准人, 核准日期, 轉採) VALUES (N'SR-P9-03', N'系統管理員', N'2026/12/01-08:00:00', N'系統管理員', N'2026/12/02-08:00:00', 0)")
                         查("INSERT INTO 樣品請購單明細表 (請購單號, 項次, 品名, 規格, 備註, 數量, 單位, 用途, 已採購) VALUES (N'SR-P9-03', N'01', N'樣品P9C', N'5x5', N'', 1, N'PCS', N'', 0)")
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.樣品請購單一覽表_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.樣品請購單歷史檔案
                         Try
                             執行(Sub() 點列(f.已核准_dgv, 0, "SR-P9-03"))
                             按(f.大間距1_ch)
                             ' On the history screen the spacing heights are 75, 45 and 25, unlike
                             ' the 65, 35 and 25 of the other two screens.
                             Assert.Equal(75, f.請購明細_dgv.Rows(0).Height)
                             按(f.中間距1_ch)
                             Assert.Equal(45, f.請購明細_dgv.Rows(0).Height)
                             按(f.小間距1_ch)
                             Assert.Equal(25, f.請購明細_dgv.Rows(0).Height)
                             查("INSERT INTO 樣品請購單控制表 (請購單號, 申請人, 申請日期, 核准人, 核准日期, 轉採) VALUES (N'SR-P9-04', N'系統管理員', N'2026/12/01-08:00:00', N'系統管理員', N'2026/12/03-08:00:00', 0)")
                             ' A row inserted after the screen opened stays out of the list until
                             ' a refresh reloads it.
                             Assert.DoesNotContain("SR-P9-04", 列出(f.已核准_dgv))
                             執行(Sub() f.重新整理_tsm.PerformClick())
                             Assert.Contains("SR-P9-04", 列出(f.已核准_dgv))
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub

    ''' <summary>Materials are browsed by group (also chosen by its translated name), by the rule's first part and by its middle part; refresh lists a requisition filed after the screen opened.</summary>
    <Fact>
    Public Sub 請購單申請_依群組與料號原則瀏覽物料_重新整理()
        UiThread.Run(Sub()
                         查("DELETE FROM 物料群組 WHERE 群組碼 = N'Q9'; DELETE FROM 物料編碼庫 WHERE 群組碼 = N'Q9'; DELETE FROM 物料圖庫 WHERE 群組碼 = N'Q9'; DELETE FROM 物料編碼庫轉語言 WHERE 群組碼 = N'Q9'")
                         查("INSERT INTO 物料群組 (群組碼, 群組名稱_中, 群組名稱_英, 群組名稱_印) VALUES (N'Q9', N'P9鋼材', N'P9 Steel', N'P9 Baja')")
                         ' Each entry is rule|description. Both rules start with group Q9 and
                         ' differ in their middle part, STL or PIP.
                         For Each 項 In {"Q9-STL-0001|鋼條", "Q9-PIP-0002|鋼管"}
                             Dim v = 項.Split("|"c)
                             查("INSERT INTO 物料編碼庫 (群組碼, 料號原則, 原則說明, 單位) VALUES (N'Q9', N'" & v(0) & "', N'" & v(1) & "', N'PCS')")
                             查("INSERT INTO 物料圖庫 (群組碼, 料號原則, 圖檔, 圖片流水號) VALUES (N'Q9', N'" & v(0) & "', NULL, N'')")
                             查("INSERT INTO 物料編碼庫轉語言 (群組碼, 料號原則, 品名, 語言) VALUES (N'Q9', N'" & v(0) & "', N'" & v(1) & "', N'繁體中文')")
                         Next
                         查("DELETE FROM 請購單控制表 WHERE 請購單號 = N'PR-P9-F01'")
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.請購單申請_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.請購單申請
                         ' Reads the 料號原則 column of the material list and sorts it, so the
                         ' comparisons do not depend on row order.
                         Dim 規則 As Func(Of String) = Function() String.Join(",", f.物料清單_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("料號原則").Value.ToString).OrderBy(Function(x) x))
                         Try
                             執行(Sub() f.新群組1_cb.SelectedIndex = f.新群組1_cb.Items.IndexOf("P9鋼材"))
                             ' Choosing the group by its Chinese name sets the group code box to
                             ' Q9 and lists both rules of that group.
                             Assert.Equal("Q9", f.群組編碼_cb.Text)
                             Assert.Equal("Q9-PIP-0002,Q9-STL-0001", 規則())
                             執行(Sub() f.物料原則一_cb.SelectedIndex = f.物料原則一_cb.Items.IndexOf("Q9"))
                             ' Picking Q9 as the first part fills the second box with the middle
                             ' parts of that group's rules, PIP and STL, and leaves both rules
                             ' listed.
                             Assert.Equal("PIP,STL", String.Join(",", f.物料原則二_cb.Items.Cast(Of Object).Select(Function(x) x.ToString)))
                             Assert.Equal("Q9-PIP-0002,Q9-STL-0001", 規則())
                             執行(Sub() f.物料原則二_cb.SelectedIndex = f.物料原則二_cb.Items.IndexOf("STL"))
                             ' Picking STL narrows the list to Q9-STL-0001.
                             Assert.Equal("Q9-STL-0001", 規則())
                             查("INSERT INTO 請購單控制表 (請購單號, 合約號, 申請人, 申請日期, 核准人, 核准日期, 需求日期, 乙方, 甲方, 立約日, 序號, 備註, 轉採) VALUES (N'PR-P9-F01', N'', N'系統管理員', N'2026/12/01-08:00:00', N'', N'', N'2026/12/20', N'', N'', N'', N'', N'', 0)")
                             ' A requisition filed after the screen opened appears only after
                             ' 重新整理_bt reloads the pending list.
                             Assert.DoesNotContain("PR-P9-F01", 列出(f.未核准_dgv))
                             執行(Sub() f.重新整理_bt.PerformClick())
                             Assert.Contains("PR-P9-F01", 列出(f.未核准_dgv))
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub

    ''' <summary>
    ''' Sets a needed-by date a week ahead; the tests call it before opening a requisition, which is
    ''' refused without a date.
    ''' </summary>
    Private Shared Sub 需求日期(ByVal p As DateTimePicker)
        ' Short format with no custom format makes the picker show a normal date before the value
        ' is set.
        p.Format = DateTimePickerFormat.Short
        p.CustomFormat = Nothing
        ' Today plus 7 days keeps the date in the future whenever the test runs.
        p.Value = Today.AddDays(7)
    End Sub
    <Fact>
    Public Sub 請購單申請_主管清單為登入者的上級()
        UiThread.Run(Sub()
                         ' Six hex digits from a new GUID make the accounts, names and departments
                         ' unique, so rows left by earlier runs cannot match.
                         Dim 尾 = Guid.NewGuid().ToString("N").Substring(0, 6)
                         綁定本機(True)
                         查($"INSERT INTO 使用者權限管理表 (帳號, 密碼, 姓名, 部門, 職稱, 級別, CC33) VALUES (N'ap{尾}', N'pw', N'申請人{尾}', N'部{尾}', N'專員', N'08', 1)")
                         查($"INSERT INTO 使用者權限管理表 (帳號, 姓名, 部門, 職稱, 級別) VALUES (N'bs{尾}', N'主管{尾}', N'部{尾}', N'經理', N'03')")
                         查($"INSERT INTO 使用者權限管理表 (帳號, 姓名, 部門, 職稱, 級別) VALUES (N'ot{尾}', N'他部{尾}', N'他{尾}', N'經理', N'03')")
                         Try
                             ' Logging out first ends the administrator session, so the
                             ' applicant's own rank and department drive the supervisor list.
                             LoginTests.登出()
                             ' 登入為 returns Nothing when the login raises no message.
                             Assert.Null(LoginTests.登入為($"ap{尾}", "pw"))
                             處理訊息()
                             執行(Sub() 主視窗.請購單申請_tsm.PerformClick())
                             ' Column 0 of 主管_dgv holds the supervisor's name.
                             Dim 名單 = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.請購單申請.主管_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString).ToList()
                             ' The boss shares the applicant's department and has a lower rank
                             ' number, 03 against 08. The other manager has the same rank but a
                             ' different department and is left out.
                             Assert.Contains($"主管{尾}", 名單)
                             Assert.DoesNotContain($"他部{尾}", 名單)
                         Finally
                             ' Reading the default-instance property would create a new form just
                             ' to close it; checking the m_ field first closes only a form that
                             ' exists.
                             If Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.m_請購單申請 IsNot Nothing Then Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.請購單申請.Close()
                             ' Logging out here leaves no applicant session behind for the tests
                             ' that follow.
                             LoginTests.登出()
                         End Try
                     End Sub)
    End Sub
End Class
