Imports HX_VALMELOR_ERP_SYS
Imports HX_VALMELOR_ERP_SYS.SQL_Module

''' <summary>
''' Tests in the "UI" xUnit collection never run in parallel with each other, which matters because
''' every test here drives shared default form instances and global state such as 全域變數.PA30.
''' </summary>
<Collection("UI")>
Public Class 工程Tests
    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so 測試環境.啟動() runs before every test,
    ''' not once per class.
    ''' </summary>
    Public Sub New()
        測試環境.啟動()
    End Sub

    ''' <summary>
    ''' Selects an item by its text instead of by index, so the tests do not depend on the order in
    ''' which the form fills its lists.
    ''' </summary>
    Private Shared Sub 選(ByVal cb As ComboBox, ByVal 項 As String)
        ' IndexOf returns -1 when the text is not in Items, and that clears the selection. Passing
        ' "" therefore clears a filter combo. Any other missing text is caught by the assertion
        ' that follows.
        cb.SelectedIndex = cb.Items.IndexOf(項)
        Assert.Equal(項, cb.Text)
    End Sub

    ''' <summary>
    ''' Raises a control's Click through the protected OnClick, because only buttons expose
    ''' PerformClick. On a CheckBox with AutoCheck, OnClick also toggles Checked, so the tests use
    ''' this on the check boxes.
    ''' </summary>
    Private Shared Sub 按(ByVal c As Control)
        ' Reflection fetches Control.OnClick, but Invoke still dispatches virtually, so any
        ' override on the concrete control (CheckBox, PictureBox) is the code that runs.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs 動作 inside the modal dialog that 開 opens, then closes the dialog.</summary>
    Private Shared Sub 對話框中(ByVal 開 As Action, ByVal 對話框 As Form, ByVal 動作 As Action)
        ' Any exception from 動作 is kept here, because it is raised inside a timer Tick running in
        ' the dialog's modal loop. It is rethrown only after the dialog has closed and 開 has
        ' returned.
        Dim 錯誤 As Exception = Nothing
        ' ShowDialog inside 開 blocks the caller. A Windows Forms timer still ticks in the modal
        ' message loop, so the test body runs from Tick while the dialog is open, polling every
        ' 100 ms.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' Ticks that arrive before the dialog is shown are ignored, so 動作
                               ' never runs against a form that is not yet displayed.
                               If Not 對話框.Visible Then Return
                               ' The timer is stopped before 動作 runs, so a slow action or a nested
                               ' dialog cannot start a second run of the handler.
                               t.Stop()
                               ' Close is in Finally so the modal loop always ends, even when an
                               ' assertion fails. Without it ShowDialog would never return and the
                               ' test would hang.
                               Try
                                   動作()
                               Catch ex As Exception
                                   錯誤 = ex
                               Finally
                                   對話框.Close()
                               End Try
                           End Sub
        ' The timer must be running before 開 is called, because 開 does not return until the dialog
        ' closes.
        t.Start()
        開()
        ' Stops the timer again in case the dialog never became visible, so it cannot fire into a
        ' later test.
        t.Stop()
        對話框.Dispose()
        ' The message carries the original exception's full ToString (type and stack trace) and
        ' keeps it as the inner exception, so a failed assertion inside the dialog still shows
        ' where it failed.
        If 錯誤 IsNot Nothing Then Throw New Exception(錯誤.ToString(), 錯誤)
    End Sub

    ''' <summary>
    ''' Checks the ampacity form both ways: choosing conditions gives a table value, a correction
    ''' factor and their product, and reverse mode turns a required capacity into a table value and
    ''' a list of conductors that meet it.
    ''' </summary>
    <Fact>
    Public Sub 安培容量正向與反向計算()
        UiThread.Run(Sub()
                         ' The dialog is opened through this returned object's menu item, so the
                         ' assertions are made on the same default form instance that the menu
                         ' shows.
                         Dim 主 = 以管理員登入()
                         ' Reads the Visual Basic default instance of the form. The test inspects
                         ' its controls while 對話框中 holds it open.
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.安培容量計算
                         對話框中(Sub() 主.安培容量計算表_tsm.PerformClick(), f,
                              Sub()
                                  ' Before any choice is made, the form is expected to default the
                                  ' wire type to "PVC電線".
                                  Assert.Equal("PVC電線", f.電線_cb.Text)
                                  選(f.配線方式_cb, "導線管槽配線")
                                  選(f.線別_cb, "絞線")
                                  選(f.根數直徑_cb, "7/1.2")
                                  選(f.導線數_cb, "3以下")
                                  選(f.最高容許溫度_cb, "75")
                                  選(f.周圍溫度_cb, "40")
                                  ' These six choices alone are expected to fix the nominal
                                  ' cross-section at 8.
                                  Assert.Equal("8", f.公稱截面積_cb.Text)
                                  Assert.Equal("48", f.表定安培容量_tb.Text)
                                  Assert.Equal("0.94", f.修正係數_tb.Text)
                                  ' The displayed capacity is table value times factor: 48 × 0.94
                                  ' = 45.12, shown with one decimal as "45.1".
                                  Assert.Equal("45.1", f.安培容量_tb.Text)
                                  按(f.反向計算_ch)
                                  ' In reverse mode, typing a required capacity recalculates the
                                  ' table value without any further click.
                                  f.安培容量_tb.Text = "50"
                                  ' The reverse value is required capacity divided by factor: 50 /
                                  ' 0.94 = 53.19, shown here as "53".
                                  Assert.Equal("53", f.表定安培容量_tb.Text)
                                  ' Exactly one conductor is expected to qualify for a table value
                                  ' of 53, and that is 14.
                                  Assert.Equal(New String() {"14"}, f.電線清單_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("公稱截面積").Value)).ToArray())
                                  ' The cross-section is cleared first, so the next assertion
                                  ' proves that the grid click, and not leftover state, sets it to
                                  ' 14.
                                  f.公稱截面積_cb.Text = ""
                                  格(f.電線清單_dgv, "OnCellClick", 0, 0)
                                  ' Clicking the first cell of the conductor list copies that
                                  ' row's 公稱截面積 into the combo.
                                  Assert.Equal("14", f.公稱截面積_cb.Text)
                                  選(f.施工方式_cb, "地下管路敷設")
                                  選(f.電纜_cb, "XLPE銅導體")
                                  選(f.管路_心數_cb, "三心")
                                  選(f.額定電壓_cb, "601V-5000V")
                                  選(f.公稱截面積1_cb, "60")
                                  ' The cable tab repeats the check with its own controls (names
                                  ' ending in 1), which are independent of the wire tab.
                                  Assert.Equal("179", f.表定安培容量1_tb.Text)
                                  Assert.Equal("0.93", f.修正係數1_tb.Text)
                                  ' 179 × 0.93 = 166.47, shown with two decimals on this tab.
                                  Assert.Equal("166.47", f.安培容量1_tb.Text)
                                  按(f.反向計算1_ch)
                                  f.安培容量1_tb.Text = "200"
                                  ' Reverse on the cable tab: 200 / 0.93 = 215.05.
                                  Assert.Equal("215.05", f.表定安培容量1_tb.Text)
                                  ' Val converts each listed capacity to a number. A cell it
                                  ' cannot read becomes 0, which would then fail the ≥ check
                                  ' below.
                                  Dim 電纜 = f.電纜清單_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) Val(r.Cells("安培容量").Value)).ToArray()
                                  Assert.NotEmpty(電纜)
                                  ' Every cable offered must meet the required table value of
                                  ' 215.05, and the list must not be empty.
                                  Assert.All(電纜, Sub(v) Assert.True(v >= 215.05))
                                  格(f.電纜清單_dgv, "OnCellClick", 0, 0)
                                  ' Clicking the first listed cable copies its cross-section into
                                  ' the cable combo, just as on the wire tab.
                                  Assert.Equal(CStr(f.電纜清單_dgv.Rows(0).Cells("公稱截面積").Value), f.公稱截面積1_cb.Text)
                                  f.安培容量1_tb.Text = "1000"
                                  ' 1000 / 0.93 = 1075.268…, shown with a thousands separator as
                                  ' "1,075.27". No cable reaches it, so the list below is empty.
                                  Assert.Equal("1,075.27", f.表定安培容量1_tb.Text)
                                  Assert.Equal(0, f.電纜清單_dgv.Rows.Count)
                              End Sub)
                     End Sub)
    End Sub

    ''' <summary>
    ''' Sends a key straight to the form's OnKeyDown, so the form's own KeyDown handler runs
    ''' whatever control has focus.
    ''' </summary>
    Private Shared Sub 鍵(ByVal f As Form, ByVal k As Keys)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {New KeyEventArgs(k)})
    End Sub

    ''' <summary>
    ''' Drives the calculator with a mix of keyboard and buttons, then checks the result that
    ''' 資料寫入_bt hands back through 全域變數.PA30.
    ''' </summary>
    <Fact>
    Public Sub 計算機鍵盤運算後帶回PA30()
        UiThread.Run(Sub()
                         以管理員登入()
                         ' PA30 is set to "99" before the dialog opens, so the check inside the
                         ' dialog can show that opening the form resets it.
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.計算機
                         全域變數.PA30 = "99"
                         ' Captured inside the dialog but asserted after it closes, so a wrong
                         ' message cannot stop the dialog from closing.
                         Dim 訊息 As String = Nothing
                         對話框中(Sub() f.ShowDialog(), f,
                              Sub()
                                  ' Opening the calculator is expected to clear PA30 to "".
                                  Assert.Equal("", 全域變數.PA30)
                                  訊息 = 取訊息(Sub() f.資料寫入_bt.PerformClick())
                                  ' Writing with nothing calculated gives only a message, and the
                                  ' calculator stays open.
                                  Assert.True(f.Visible)
                                  ' Key presses 1, 2, +, 3, ×, 2 build the expression 12 + 3 × 2.
                                  For Each k In {Keys.NumPad1, Keys.NumPad2, Keys.Add, Keys.NumPad3, Keys.Multiply, Keys.NumPad2}
                                      鍵(f, k)
                                  Next
                                  ' Continuing with −4 and = on the buttons gives 26, which shows
                                  ' left-to-right evaluation: 12 + 3 = 15, × 2 = 30, − 4 = 26.
                                  ' With operator precedence the answer would be 14.
                                  f.減_bt.PerformClick()
                                  f.b4_bt.PerformClick()
                                  f.等於_bt.PerformClick()
                                  Assert.Equal("26", f.結果_tb.Text)
                                  ' This write is expected to close the calculator, since the
                                  ' dialog's ShowDialog then returns and the PA30 check runs after
                                  ' it.
                                  f.資料寫入_bt.PerformClick()
                              End Sub)
                         Assert.Equal("沒有資料可以帶入!!", 訊息)
                         ' CStr is used because PA30 is compared as text even though a number was
                         ' computed.
                         Assert.Equal("26", CStr(全域變數.PA30))
                     End Sub)
    End Sub

    ''' <summary>
    ''' Calls one of DataGridView's protected cell handlers by name, so a test can simulate a click,
    ''' an edit end or a cell enter without any mouse input.
    ''' </summary>
    Private Shared Sub 格(ByVal g As DataGridView, ByVal 方法 As String, ByVal 欄 As Integer, ByVal 列 As Integer)
        ' DataGridViewCellEventArgs takes the column index first, then the row, which is why 欄
        ' comes before 列 here.
        GetType(DataGridView).GetMethod(方法, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(欄, 列)})
    End Sub

    <Fact>
    Public Sub 工程材料表選合約看材料與天數並列印()
        ' A random six-character suffix keeps this run's contract rows apart from rows left by
        ' earlier runs, and lets the later filters match only this test's data.
        Dim 甲方 = "T8" & Guid.NewGuid().ToString("N").Substring(0, 6)
        管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 合約控制表 (合約編號, 約號甲方, 客戶名稱, 工程名稱_中, 工程名稱_英, 工期, 立約日期, 驗收完成日期, 保固期限, 驗收結果) VALUES (N'{甲方}-01', N'{甲方}', N'客戶甲', N'工程甲', N'Works A', N'30', N'2026/01/01', N'2026/02/15', N'12', 1)")
        管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 合約報價明細表 (合約編號, 流水號, 料號, 排序, ITEM, DESCRIPTION, UNIT, QTY, 實際數量) VALUES (N'{甲方}-01', N'{甲方}A', N'M001', N'1', N'1', N'電纜 8mm2', N'M', 10, 0), (N'{甲方}-01', N'{甲方}B', N'', N'2', N'2', N'工資', N'式', 1, 0)")
        ' The database rows are inserted outside the UI thread, before the form loads, so they are
        ' present when its lists first fill.
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         主.工程材料表_tsm.PerformClick()
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.工程材料表
                         Try
                             ' Printing with no contract chosen gives a message instead of output.
                             Assert.Equal("沒有選擇合約!!", 取訊息(Sub() f.列印_bt.PerformClick()))
                             選(f.合約編號1_cb, 甲方)
                             ' Choosing the party narrows the contract grid to the single contract
                             ' seeded for it.
                             Assert.Equal(1, f.合約_dgv.Rows.Count)
                             格(f.合約_dgv, "OnCellClick", 0, 0)
                             Assert.Equal(甲方 & "-01", f.合約編號_tb.Text)
                             ' The seeded 立約日期 and 驗收完成日期 are 45 days apart, and 15 is that span
                             ' minus the seeded 工期 of 30.
                             Assert.Equal(45D, f.工程天數_nud.Value)
                             Assert.Equal(15D, f.日期差異_nud.Value)
                             ' Only one of the two seeded quotation lines appears. The line that
                             ' does not show here is the one with an empty 料號.
                             Assert.Equal(1, f.報價明細表_dgv.Rows.Count)
                             Dim 欄 = f.報價明細表_dgv.Columns("實際數量").Index
                             ' The cell value is set directly, and the edit-end handler is then
                             ' invoked by hand, because that handler is what writes 實際數量 to the
                             ' database.
                             f.報價明細表_dgv.Rows(0).Cells(欄).Value = 8
                             格(f.報價明細表_dgv, "OnCellEndEdit", 欄, 0)
                             ' 管理員執行 returns the query result as text. Each value starts a new
                             ' line, so searching for a line feed followed by 8 confirms the
                             ' stored quantity.
                             Assert.Contains(vbLf & "8", 管理員執行("MIVETRO-GPS-ERP-SYS", $"SELECT 實際數量 FROM 合約報價明細表 WHERE 流水號 = N'{甲方}A'"))
                             ' The start time is taken before printing, so only export files
                             ' written by this print are inspected.
                             Dim 開始 = DateTime.Now
                             f.列印_bt.PerformClick()
                             ' Files in the temp Excel folder are kept only if written from one
                             ' second before printing onwards, to allow for timestamp rounding
                             ' while skipping older exports.
                             Dim 表 = IO.Directory.GetFiles(IO.Path.Combine(IO.Path.GetTempPath(), "Excel"), "*.tsv").Where(Function(x) IO.File.GetLastWriteTime(x) >= 開始.AddSeconds(-1)).Select(Function(x) IO.File.ReadAllText(x)).ToList()
                             ' At least one new export must contain both the contract number
                             ' header and the cable line.
                             Assert.Contains(表, Function(t) t.Contains("合約編號 : " & 甲方 & "-01") AndAlso t.Contains("電纜 8mm2"))
                         Finally
                             ' Closing in Finally, then 處理訊息, lets the next test start from a
                             ' closed form even after a failed assertion.
                             f.Close()
                             處理訊息()
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 工程項目BOM表新建加料存檔刪除與刪除專案()
        ' A unique BOM main item per run, so the database checks below match only rows created
        ' here.
        Dim 項目 = "BOM" & Guid.NewGuid().ToString("N").Substring(0, 8)
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         主.工程項目BOM表_tsm.PerformClick()
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.工程項目BOM表
                         Try
                             ' With the main item empty, creating is refused. Saving is refused
                             ' too, because nothing has been selected yet.
                             f.主項目_tb.Text = ""
                             Assert.Equal("請先輸入主項目!!", 取訊息(Sub() f.新建_bt.PerformClick()))
                             Assert.Equal("請先選擇主項目!!", 取訊息(Sub() f.存檔_bt.PerformClick()))
                             f.主項目_tb.Text = 項目
                             ' Creating a main item fills 項目流水_tb with the new control row's
                             ' serial number, which every later query keys on.
                             f.新建_bt.PerformClick()
                             Dim 流水 = f.項目流水_tb.Text
                             ' 管理員執行 separates columns with tabs, so this checks the serial number
                             ' and the item name on the same row.
                             Assert.Contains(流水 & vbTab & 項目, 管理員執行("MIVETRO-GPS-ERP-SYS", $"SELECT 流水號, 項目 FROM BOM表控制 WHERE 項目 = N'{項目}'"))
                             f.料號_tb.Text = ""
                             ' Adding to the detail list needs a material number first.
                             Assert.Equal("沒有選擇物料!!", 取訊息(Sub() f.選擇材料新增到明細表_bt.PerformClick()))
                             f.料號_tb.Text = "M8X"
                             f.項目_tb.Text = "電纜"
                             f.申請數_nud.Value = 3
                             f.選擇材料新增到明細表_bt.PerformClick()
                             Assert.Equal(1, f.BOM表明細_dgv.Rows.Count)
                             Assert.Equal("M8X", f.BOM表明細_dgv.Rows(0).Cells("料號").Value.ToString)
                             ' The quantity is edited in the grid after adding, so the save below
                             ' has to take the grid value (5) and not 申請數_nud (3).
                             f.BOM表明細_dgv.Rows(0).Cells("數量").Value = 5
                             Assert.Equal("存檔完成!!", 取訊息(Sub() f.存檔_bt.PerformClick()))
                             Assert.Contains("電纜" & vbTab & "5", 管理員執行("MIVETRO-GPS-ERP-SYS", $"SELECT 項目, 數量 FROM BOM表明細 WHERE 控制流水號 = N'{流水}'"))
                             格(f.BOM表明細_dgv, "OnCellClick", 0, 0)
                             ' Clicking a detail row and deleting it removes it from both the grid
                             ' and BOM表明細 at once, with no save in between.
                             f.總表選擇刪除1_bt.PerformClick()
                             Assert.Equal(0, f.BOM表明細_dgv.Rows.Count)
                             ' 管理員執行 prints "(0 rows" for an empty result, which is how the tests
                             ' check that a row is gone.
                             Assert.Contains("(0 rows", 管理員執行("MIVETRO-GPS-ERP-SYS", $"SELECT 項目 FROM BOM表明細 WHERE 控制流水號 = N'{流水}'"))
                             ' The material fields still hold their values, so this adds the row
                             ' again. The project then has a detail row to remove when it is
                             ' deleted.
                             f.選擇材料新增到明細表_bt.PerformClick()
                             ' The second argument makes 取訊息 answer the confirmation. Answering No
                             ' leaves both the main item and its detail row in place.
                             Assert.Equal("確定刪除 " & 項目 & " ?", 取訊息(Sub() f.刪除專案_bt.PerformClick(), DialogResult.No))
                             Assert.Equal(流水, f.項目流水_tb.Text)
                             Assert.Equal(1, f.BOM表明細_dgv.Rows.Count)
                             ' Answering Yes deletes the project, clears the serial box and drops
                             ' the row from the control grid.
                             Assert.Equal("確定刪除 " & 項目 & " ?", 取訊息(Sub() f.刪除專案_bt.PerformClick(), DialogResult.Yes))
                             Assert.Equal("", f.項目流水_tb.Text)
                             Assert.DoesNotContain(f.BOM表控制_dgv.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells("流水號").Value) = 流水)
                             ' One UNION query confirms that neither the control row nor any of
                             ' its detail rows is left.
                             Assert.Contains("(0 rows", 管理員執行("MIVETRO-GPS-ERP-SYS", $"SELECT 項目 FROM BOM表控制 WHERE 流水號 = N'{流水}' UNION ALL SELECT 項目 FROM BOM表明細 WHERE 控制流水號 = N'{流水}'"))
                             ' With nothing selected anymore, deleting the project again is
                             ' refused.
                             Assert.Equal("請先選擇主項目!!", 取訊息(Sub() f.刪除專案_bt.PerformClick()))
                         Finally
                             f.Close()
                             處理訊息()
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 工程日報表表頭項目與語言切換()
        ' A unique supervisor account is added to both permission tables, and the test then picks
        ' it in 工程執行主管_cb.
        Dim 主管 = "主管" & Guid.NewGuid().ToString("N").Substring(0, 6)
        管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 使用者權限管理表 (帳號, 姓名, 級別, 職稱) VALUES (N'{主管}', N'{主管}', N'03', N'301')")
        管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 系統跨部門權限表 (帳號, 姓名, 職稱, 授權) VALUES (N'{主管}', N'{主管}', N'301', 1)")
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         主.工程日報表編輯_tsm.PerformClick()
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.工程日報表
                         Try
                             Dim ff = GetType(工程日報表).GetField("_存檔_bt", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                             ' Saving is refused until a supervisor has been chosen.
                             Assert.Equal("請先選擇工程執行主管!!", 取訊息(Sub() f.存檔_bt.PerformClick()))
                             選(f.工程執行主管_cb, 主管)
                             ' The report is moved to yesterday, and 日 is built the same way, from
                             ' Today minus one day in yyyy/MM/dd, so the query can find the saved
                             ' row.
                             f.上一天_bt.PerformClick()
                             Dim 日 = Today.AddDays(-1).ToString("yyyy/MM/dd")
                             f.項目_tb.Text = ""
                             ' Adding an item needs both a supervisor and a non-empty item text.
                             Assert.Equal("請選擇工程執行主管並輸入項目!!", 取訊息(Sub() f.新增項目_bt.PerformClick()))
                             f.項目_tb.Text = "配管"
                             f.新增項目_bt.PerformClick()
                             Assert.Equal(1, f.清單_dgv.Rows.Count)
                             ' Column 4 of the list holds the item, and its Chinese header is
                             ' checked here so that the language switch at the end has a change to
                             ' show.
                             Assert.Equal("項目", f.清單_dgv.Columns(4).HeaderText)
                             選(f.上午_cb, "08:00")
                             選(f.下午_cb, "13:00")
                             選(f.天氣_cb, "雨")
                             ' Choosing 雨 is expected to set the weather code to W03, and that
                             ' code, not the word, is what gets stored.
                             Assert.Equal("W03", f.編碼_tb.Text)
                             Assert.Equal("存檔完成!!", 取訊息(Sub() f.存檔_bt.PerformClick()))
                             ' Morning start, afternoon start and morning weather are expected in
                             ' that column order in 工程日報控制表.
                             Assert.Contains("08:00" & vbTab & "13:00" & vbTab & "W03", 管理員執行("PROJECT-SYS", $"SELECT 上午開工, 下午開工, 上午天氣 FROM 工程日報控制表 WHERE 工地主管 = N'{主管}' AND 工程日期 = N'{日}'"))
                             f.今天_bt.PerformClick()
                             ' Today has no saved header, so the weather combo is blank.
                             Assert.Equal("", f.天氣_cb.Text)
                             f.上一天_bt.PerformClick()
                             ' Going back a day reloads yesterday's header and turns the stored
                             ' W03 back into 雨.
                             Assert.Equal("雨", f.天氣_cb.Text)
                             格(f.清單_dgv, "OnCellClick", 4, 0)
                             f.項目_tb.Text = "配管工程"
                             ' After the item cell is clicked, pressing 新建 renames the selected
                             ' item in place instead of adding a second row.
                             f.新建_bt.PerformClick()
                             Assert.Equal("配管工程", f.清單_dgv.Rows(0).Cells(4).Value.ToString)
                             格(f.清單_dgv, "OnCellClick", 4, 0)
                             f.完工_bt.PerformClick()
                             ' Marking the item as finished still leaves it in that day's list.
                             Assert.Equal(1, f.清單_dgv.Rows.Count)
                             f.下一天_bt.PerformClick()
                             ' The next day, which is today, lists none of the items added for
                             ' yesterday.
                             Assert.Equal(0, f.清單_dgv.Rows.Count)
                             主.系統語言1_cb.SelectedItem = "Indonesian"
                             f.語轉扭_bt.PerformClick()
                             ' After the language combo is changed and the translate button
                             ' pressed, the column header and the weather choices are shown in
                             ' Indonesian.
                             Assert.Equal("Item", f.清單_dgv.Columns(4).HeaderText)
                             Assert.Equal(New Object() {"Berawan", "Cerah", "Hujan"}, f.天氣_cb.Items.Cast(Of Object).ToArray())
                         Finally
                             主.系統語言1_cb.SelectedItem = "繁體中文"
                             ' The 繁體中文 language is restored in Finally, before closing, so later
                             ' tests still find the Chinese texts they assert.
                             f.Close()
                             處理訊息()
                         End Try
                     End Sub)
    End Sub
    ''' <summary>
    ''' Written from the timer in 答輸入框, so after it returns this holds the text that the answered
    ''' box showed before any answer was typed.
    ''' </summary>
    Private Shared 輸入框預設 As String

    ''' <summary>Runs 動作, answering the InputBox it shows with 回答 (Nothing: its default, kept in 輸入框預設); returns whether a box was shown.</summary>
    Private Shared Function 答輸入框(ByVal 回答 As String, ByVal 動作 As Action) As Boolean
        ' Set from the timer, and returned so a caller can assert that a box really appeared.
        Dim 已答 As Boolean = False
        ' Like 對話框中, this relies on a Windows Forms timer still ticking inside the modal loop that
        ' 動作 enters when it shows the box.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   ' Only modal forms from outside the application's assembly, and
                                   ' not named MessageBoxForm, are answered, so the app's own
                                   ' dialogs and message boxes are left for other helpers.
                                   If f.Modal AndAlso f.GetType().Assembly IsNot GetType(開發模板庫).Assembly AndAlso f.GetType().Name <> "MessageBoxForm" Then
                                       Dim 框 = f.Controls.OfType(Of TextBox)().FirstOrDefault()
                                       ' A modal form with no TextBox is skipped, and the search
                                       ' moves on to the next open form.
                                       If 框 Is Nothing Then Continue For
                                       輸入框預設 = 框.Text
                                       ' Nothing keeps the box's own default text, so a caller can
                                       ' read it back through 輸入框預設.
                                       If 回答 IsNot Nothing Then 框.Text = 回答
                                       已答 = True
                                       ' Setting DialogResult on a modal form closes it, which
                                       ' makes the box return with OK and the given text.
                                       f.DialogResult = DialogResult.OK
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            動作()
        Finally
            ' The timer is stopped in Finally, because it keeps running after a box is answered
            ' and would otherwise go on to answer later boxes.
            t.Stop()
        End Try
        Return 已答
    End Function

    ''' <summary>
    ''' Covers several demo features of one form: gantt bars and image export, hover colours, a
    ''' translation round trip, a WORD export and two layout toggles.
    ''' </summary>
    <Fact>
    Public Sub 開發模板庫甘特圖翻譯WORD與縮放()
        Dim 碼 = "Z" & Guid.NewGuid().ToString("N").Substring(0, 5)
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         主.開發模板庫_tsm.PerformClick()
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.開發模板庫
                         Try
                             ' The form opens with 5 bars. Computing is expected to give 15, and
                             ' clearing leaves 0.
                             Assert.Equal(5, f.GanttChart1.Bars.Count)
                             f.甘特圖計算_bt.PerformClick()
                             Assert.Equal(15, f.GanttChart1.Bars.Count)
                             f.甘特圖清除_bt.PerformClick()
                             Assert.Equal(0, f.GanttChart1.Bars.Count)
                             f.甘特圖計算_bt.PerformClick()
                             ' The saved picture goes to a fixed file name in the startup folder.
                             ' Deleting it first means the Exists checks below test this run.
                             Dim 檔 = IO.Path.Combine(Application.StartupPath, "GanttChartTester.jpg")
                             IO.File.Delete(檔)
                             Dim 訊息 As String = Nothing
                             ' Answering the file-name box with "" makes the save stop: no message
                             ' and no file.
                             Assert.True(答輸入框("", Sub() 訊息 = 取訊息(Sub() f.甘特圖存檔_bt.PerformClick())))
                             Assert.Null(訊息)
                             Assert.False(IO.File.Exists(檔))
                             ' Passing Nothing keeps the box's default, and 輸入框預設 shows that this
                             ' default is the full path of the picture.
                             Assert.True(答輸入框(Nothing, Sub() 訊息 = 取訊息(Sub() f.甘特圖存檔_bt.PerformClick())))
                             Assert.Equal(檔, 輸入框預設)
                             Assert.Equal("Picture saved", 訊息)
                             ' The file is opened in Using so the lock is released before the
                             ' delete that follows.
                             Using 圖 = System.Drawing.Image.FromFile(檔)
                                 Assert.Equal(f.GanttChart1.Width, 圖.Width)
                             End Using
                             IO.File.Delete(檔)
                             Dim 圖檔 = IO.Path.Combine(IO.Path.GetTempPath(), 碼 & ".png")
                             ' With x < 0, the helper finds the first pixel on row 51 that is Aqua
                             ' (a bar's normal colour) and returns that x + 3, a point inside the
                             ' bar. With x ≥ 0 it returns the colour at (x, 51) instead.
                             Dim 色 = Function(ByVal x As Integer) As Integer
                                         ' The chart is saved again on every call, so each colour
                                         ' read reflects the chart's state at that moment.
                                         f.GanttChart1.SaveImage(圖檔)
                                         ' Bitmap(path) keeps the file open, so the Using must end
                                         ' before the next SaveImage overwrites the same file.
                                         Using b As New Drawing.Bitmap(圖檔)
                                             Return If(x < 0, Enumerable.Range(0, b.Width).First(Function(i) b.GetPixel(i, 51).ToArgb() = Drawing.Color.Aqua.ToArgb()) + 3, b.GetPixel(x, 51).ToArgb())
                                         End Using
                                     End Function
                             Dim 線段x = 色(-1)
                             ' A simulated hover over the bar point is expected to repaint that
                             ' bar Khaki, and leaving the chart turns it back to Aqua.
                             GetType(Control).GetMethod("OnMouseMove", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.GanttChart1, {New MouseEventArgs(MouseButtons.None, 0, 線段x, 51, 0)})
                             Assert.Equal(Drawing.Color.Khaki.ToArgb(), 色(線段x))
                             GetType(Control).GetMethod("OnMouseLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.GanttChart1, {EventArgs.Empty})
                             Assert.Equal(Drawing.Color.Aqua.ToArgb(), 色(線段x))
                             f.輸入_tb.Text = ""
                             ' Translating empty input is refused with a message.
                             Assert.Equal("沒有資料", 取訊息(Sub() f.Button1.PerformClick()))
                             f.輸入_tb.Text = 碼 & "測試"
                             ' Messages are pumped for 1.5 seconds inside the capture, because the
                             ' translation finishes from a timer and its completion message only
                             ' appears then.
                             Assert.Equal("翻譯完成!", 取訊息(Sub()
                                                             f.Button1.PerformClick()
                                                             處理訊息(1500)
                                                         End Sub))
                             ' All three language boxes are expected to hold the input text
                             ' unchanged, and the waiting timer has to be off once the message is
                             ' shown.
                             Assert.Equal(New String() {碼 & "測試", 碼 & "測試", 碼 & "測試"}, {f.中文_tb.Text, f.英文_tb.Text, f.印尼文_tb.Text})
                             Assert.False(f.等待翻譯_tim.Enabled)
                             Dim 開始 = DateTime.Now
                             f.WORD_bt.PerformClick()
                             ' The WORD export leaves a .txt under the temp Word folder, and the
                             ' newest one must contain the translated text.
                             Assert.Contains(IO.Directory.GetFiles(IO.Path.Combine(IO.Path.GetTempPath(), "Word"), "*.txt").Where(Function(x) IO.File.GetLastWriteTime(x) >= 開始.AddSeconds(-1)), Function(x) IO.File.ReadAllText(x).Contains(碼 & "測試"))
                             f.修改群組_bt.PerformClick()
                             ' The first press hides 視窗1_pl, and the second press restores it
                             ' before the zoom check.
                             Assert.False(f.視窗1_pl.Visible)
                             f.修改群組_bt.PerformClick()
                             ' The bounds of 空間2 are saved so that zooming out can be checked
                             ' against the exact original rectangle.
                             Dim 位置 = f.空間2.Bounds
                             f.ZOOM_bt.PerformClick()
                             ' Zooming hides 空間1 and stretches 空間2 left to 空間1's edge while its
                             ' right edge stays put.
                             Assert.False(f.空間1.Visible)
                             Assert.Equal(f.空間1.Left, f.空間2.Left)
                             Assert.Equal(位置.Right, f.空間2.Right)
                             f.ZOOM_bt.PerformClick()
                             Assert.True(f.空間1.Visible)
                             ' The second zoom press restores both the visibility of 空間1 and the
                             ' original bounds of 空間2.
                             Assert.Equal(位置, f.空間2.Bounds)
                         Finally
                             f.Close()
                             處理訊息()
                             ' These three text files in the startup folder are deleted even when
                             ' the test fails, so they do not carry over into another run.
                             For Each 檔 In {"ch.txt", "en.txt", "in.txt"}
                                 IO.File.Delete(IO.Path.Combine(Application.StartupPath, 檔))
                             Next
                         End Try
                     End Sub)
    End Sub
    <Fact>
    Public Sub 工程項目BOM表由報價明細讀入_縮放取消選取與加入()
        ' The seeded contract has a heading line with an empty 料號, followed by two material lines,
        ' so the test can pick a main item and then its materials.
        Dim 甲方 = "Q8" & Guid.NewGuid().ToString("N").Substring(0, 6)
        管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 合約控制表 (合約編號, 約號甲方, 工程名稱_中) VALUES (N'{甲方}-01', N'{甲方}', N'工程乙')")
        管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 合約報價明細表 (合約編號, 流水號, 料號, 排序, ITEM, DESCRIPTION, UNIT, QTY) VALUES (N'{甲方}-01', N'{甲方}A', N'', N'1', N'A', N'{甲方}照明工程', N'式', 1), (N'{甲方}-01', N'{甲方}B', N'L001', N'2', N'1', N'燈具', N'組', 12), (N'{甲方}-01', N'{甲方}C', N'C001', N'3', N'2', N'電線', N'M', 300)")
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         主.工程項目BOM表_tsm.PerformClick()
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.工程項目BOM表
                         Try
                             ' Switching to the quotation tab comes first, because its contract
                             ' grid is what the party combo fills.
                             f.TabControl1.SelectedTab = f.報價單資料轉BOM表_tp
                             選(f.合約編號1_cb, 甲方)
                             Assert.Equal(1, f.合約_dgv.Rows.Count)
                             Dim 寬 = f.合約_dgv.Width
                             ' Zooming widens the contract grid by 400 pixels and shows the 工程
                             ' column. Picking a contract undoes both.
                             f.縮放2_bt.PerformClick()
                             Assert.Equal(寬 + 400, f.合約_dgv.Width)
                             Assert.True(f.合約_dgv.Columns("工程").Visible)
                             格(f.合約_dgv, "OnCellClick", 0, 0)
                             Assert.Equal(寬, f.合約_dgv.Width)
                             Assert.False(f.合約_dgv.Columns("工程").Visible)
                             Assert.Equal(3, f.報價明細表_dgv.Rows.Count)
                             ' Reading the selection is refused until a main item has been picked.
                             Assert.Equal("請先選擇主項目!!", 取訊息(Sub() f.準備讀取_bt.PerformClick()))
                             ' With 開始選擇_ch on, a row click toggles that row's 選擇 and colours it
                             ' LightGreen.
                             f.開始選擇_ch.Checked = True
                             格(f.報價明細表_dgv, "OnCellClick", 1, 1)
                             Assert.Equal(True, f.報價明細表_dgv.Rows(1).Cells("選擇").Value)
                             Assert.Equal(Drawing.Color.LightGreen, f.報價明細表_dgv.Rows(1).DefaultCellStyle.BackColor)
                             ' Clearing the selection resets the ticks and the White background,
                             ' and also switches selection mode off.
                             f.取消選取_bt.PerformClick()
                             Assert.Equal(False, f.報價明細表_dgv.Rows(1).Cells("選擇").Value)
                             Assert.Equal(Drawing.Color.White, f.報價明細表_dgv.Rows(1).DefaultCellStyle.BackColor)
                             Assert.False(f.開始選擇_ch.Checked)
                             格(f.報價明細表_dgv, "OnCellClick", 1, 0)
                             Assert.Equal(甲方 & "照明工程", f.選取主項_tb.Text)
                             ' A main item with no ticked rows is refused.
                             Assert.Equal("沒有選擇資料!!", 取訊息(Sub() f.準備讀取_bt.PerformClick()))
                             f.開始選擇_ch.Checked = True
                             格(f.報價明細表_dgv, "OnCellClick", 1, 1)
                             格(f.報價明細表_dgv, "OnCellClick", 1, 2)
                             ' Reading the ticked rows moves to the BOM tab, turns the picked main
                             ' item into the BOM main item, and saves the rows in the order they
                             ' were ticked.
                             f.準備讀取_bt.PerformClick()
                             Assert.Same(f.工程項目BOM表_tp, f.TabControl1.SelectedTab)
                             Assert.Equal(甲方 & "照明工程", f.主項目_tb.Text)
                             Assert.Equal(New String() {"燈具", "電線"}, f.BOM表明細_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("項目").Value)).ToArray())
                             ' Reading also turns selection mode off again.
                             Assert.False(f.開始選擇_ch.Checked)
                             ' The saved detail keeps the quotation's quantity (300) and material
                             ' number (C001).
                             Assert.Contains("電線" & vbTab & "300" & vbTab & "C001", 管理員執行("MIVETRO-GPS-ERP-SYS", $"SELECT 項目, 數量, 料號 FROM BOM表明細 WHERE 控制流水號 = N'{f.項目流水_tb.Text}' ORDER BY 項次"))
                             f.TabControl1.SelectedTab = f.報價單資料轉BOM表_tp
                             f.開始選擇_ch.Checked = True
                             格(f.報價明細表_dgv, "OnCellClick", 1, 1)
                             ' Saving a selection into the existing BOM appends rows: 項次 continues
                             ' 1, 2, 3, and the ticked 燈具 ends up third.
                             f.選擇存檔_bt.PerformClick()
                             Assert.Equal(New String() {"1", "2", "3"}, f.BOM表明細_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("項次").Value)).ToArray())
                             Assert.Equal("燈具", CStr(f.BOM表明細_dgv.Rows(2).Cells("項目").Value))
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
                         ' Only layout is checked for this form: it must open as a maximized MDI
                         ' child of the object returned by 以管理員登入.
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.工程客變單
                         Try
                             Assert.Same(主, f.MdiParent)
                             Assert.Equal(FormWindowState.Maximized, f.WindowState)
                         Finally
                             f.Close()
                             處理訊息()
                         End Try
                         ' The assert comes after the close, and checks that 虛擬桌_pl is shown again
                         ' once the child form has closed.
                         Assert.True(主.虛擬桌_pl.Visible)
                     End Sub)
    End Sub
    <Fact>
    Public Sub 工程項目BOM表選料指定加空行排序與間距()
        ' The suffix is upper-cased here, unlike in the other tests, and the same 群 text goes into
        ' every seeded row, so material numbers such as 群-1 compare exactly.
        Dim 群 = "Q8" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper()
        Dim 原則 = 群 & "-R", 項目 = "BOM" & 群
        ' Material group, code rule, translated name, spec-library link, spec headers and two spec
        ' rows are seeded below. Together they give one group with one rule and two specs.
        Dim 庫 = "MIVETRO-GPS-ERP-SYS"
        管理員執行(庫, $"INSERT INTO 物料群組 (群組碼, 群組名稱_中) VALUES (N'{群}', N'測試{群}')")
        管理員執行(庫, $"INSERT INTO 物料編碼庫 (群組碼, 料號原則, 原則說明, 單位) VALUES (N'{群}', N'{原則}', N'電纜{群}', N'M')")
        管理員執行(庫, $"INSERT INTO 物料編碼庫轉語言 (群組碼, 料號原則, 品名, 語言) VALUES (N'{群}', N'{原則}', N'電纜{群}', N'繁體中文')")
        管理員執行(庫, $"INSERT INTO 物料資訊控制表 (群組碼, 料號原則, 規格庫編號, 規格庫抬頭指定) VALUES (N'{群}', N'{原則}', N'SQLB03', N'H{群}')")
        管理員執行(庫, $"INSERT INTO 規格庫抬頭 (規格庫抬頭指定, A1, A2, A3, A4, A5, A6, A7, A8, 語言) VALUES (N'H{群}', N'線徑', N'芯數', N'材質', N'', N'', N'', N'', N'', N'繁體中文')")
        管理員執行(庫, $"INSERT INTO 物料規格表 (群組碼, 料號原則, 料號, 圖檔編號, A1, A2, A3, 最低庫存量) VALUES (N'{群}', N'{原則}', N'{群}-1', N'', N'2.5', N'3', N'CU', 0), (N'{群}', N'{原則}', N'{群}-2', N'', N'8', N'3', N'CU', 0)")
        UiThread.Run(Sub()
                         ' A 4×4 PNG is stored for the rule, so clicking the material later has an
                         ' image to show in 物料圖1_pb.
                         Using 圖 As New Drawing.Bitmap(4, 4), 流 As New IO.MemoryStream
                             圖.Save(流, Drawing.Imaging.ImageFormat.Png)
                             ' The module's shared connection and SQL1 command text are used here.
                             ' The parameters are added before CmdSet_For_dr runs the insert, and
                             ' the connection is closed right after.
                             ConnOpen()
                             SQL1 = "INSERT INTO 物料圖庫 (群組碼, 料號原則, 圖檔) VALUES (@群, @原則, @圖檔)"
                             SQL參數("@群", 群)
                             SQL參數("@原則", 原則)
                             SQL參數("@圖檔", 流.ToArray())
                             CmdSet_For_dr()
                             conn.Close()
                         End Using
                         Dim 主 = 以管理員登入()
                         主.工程項目BOM表_tsm.PerformClick()
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.工程項目BOM表
                         Try
                             f.主項目_tb.Text = 項目
                             f.新建_bt.PerformClick()
                             全域變數.表頭(16) = ""
                             選(f.新群組1_cb, "測試" & 群)
                             ' Picking the group by its display name fills in the group code and
                             ' lists the one rule seeded for it.
                             Assert.Equal(群, f.群組碼_tb.Text)
                             Assert.Equal(1, f.物料清單_dgv.Rows.Count)
                             Assert.Equal("M", f.物料清單_dgv.Rows(0).Cells("單位").Value.ToString)
                             Assert.True(f.物料清單_dgv.Columns.Contains("圖檔"))
                             ' Column 1 stays hidden until the details check box is toggled.
                             Assert.False(f.物料清單_dgv.Columns(1).Visible)
                             按(f.詳細資料2_ch)
                             Assert.True(f.物料清單_dgv.Columns(1).Visible)
                             按(f.大間距_ch)
                             ' The three spacing boxes set row heights of 75, 45 and 25. Picking
                             ' the middle spacing also unchecks the large one.
                             Assert.Equal(75, f.物料清單_dgv.Rows(0).Height)
                             按(f.中間距_ch)
                             Assert.Equal(45, f.物料清單_dgv.Rows(0).Height)
                             Assert.False(f.大間距_ch.Checked)
                             按(f.小間距_ch)
                             Assert.Equal(25, f.物料清單_dgv.Rows(0).Height)
                             ' The list is emptied first, so the search below has to reload it by
                             ' itself.
                             f.物料清單_dgv.DataSource = Nothing
                             ' The search asks for a name in an input box, and the seeded name
                             ' "電纜" plus the group code finds exactly one rule.
                             Assert.True(答輸入框("電纜" & 群, Sub() f.搜尋_bt.PerformClick()))
                             Assert.Equal(1, f.物料清單_dgv.Rows.Count)
                             格(f.物料清單_dgv, "OnCellClick", 2, 0)
                             ' Clicking the rule loads its stored image and its two spec rows.
                             Assert.NotNull(f.物料圖1_pb.Image)
                             Assert.Equal(2, f.物料規格_dgv.Rows.Count)
                             ' 申請數 is set on both spec rows. Entering a cell is expected to tick
                             ' Pilih on the second row as well.
                             f.物料規格_dgv.Rows(0).Cells("申請數 Terapkan").Value = 4
                             f.物料規格_dgv.Rows(1).Cells("申請數 Terapkan").Value = 2
                             格(f.物料規格_dgv, "OnCellEnter", 4, 0)
                             Assert.Equal(True, f.物料規格_dgv.Rows(1).Cells("Pilih").Value)
                             f.選擇材料新增到明細表_bt.PerformClick()
                             ' Adding the ticked specs puts one detail row per spec, with its own
                             ' quantity, in spec order: 群-1 with 4, then 群-2 with 2.
                             Assert.Equal(New String() {群 & "-1:4", 群 & "-2:2"}, f.BOM表明細_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("料號").Value.ToString & ":" & r.Cells("數量").Value.ToString).ToArray())
                             Assert.Equal("電纜" & 群, f.BOM表明細_dgv.Rows(0).Cells("項目").Value.ToString)
                             ' Changing a detail row needs one to be picked first.
                             Assert.Equal("請先選擇要修改的資料是哪一筆!!", 取訊息(Sub() f.修改明細表上的材料指定_bt.PerformClick()))
                             ' The image is cleared before the click, to prove that clicking a
                             ' detail row reloads its material image.
                             f.物料圖1_pb.Image = Nothing
                             格(f.BOM表明細_dgv, "OnCellClick", 2, 0)
                             Assert.NotNull(f.物料圖1_pb.Image)
                             f.料號_tb.Text = 群 & "-2"
                             f.項目_tb.Text = "改料"
                             f.申請數_nud.Value = 7
                             ' Changing the picked first detail row writes the new item name,
                             ' quantity and material number straight to BOM表明細 for 項次 1.
                             f.修改明細表上的材料指定_bt.PerformClick()
                             Assert.Contains("改料" & vbTab & "7" & vbTab & 群 & "-2", 管理員執行(庫, $"SELECT 項目, 數量, 料號 FROM BOM表明細 WHERE 控制流水號 = N'{f.項目流水_tb.Text}' AND 項次 = 1"))
                             Dim 訊息 As String = Nothing
                             ' The input box wants a count of blank rows, and text that is not a
                             ' number is refused with a message.
                             Assert.True(答輸入框("x", Sub() 訊息 = 取訊息(Sub() f.新增資料2_bt.PerformClick())))
                             Assert.Equal("你輸入的不是數字!!", 訊息)
                             ' Answering 2 adds two blank rows after the two existing rows, so 項次
                             ' runs 1 to 4 and the last row has no 料號.
                             Assert.True(答輸入框("2", Sub() f.新增資料2_bt.PerformClick()))
                             Assert.Equal(New String() {"1", "2", "3", "4"}, f.BOM表明細_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("項次").Value)).ToArray())
                             Assert.Equal("", f.BOM表明細_dgv.Rows(3).Cells("料號").Value.ToString)
                             Assert.True(f.BOM表明細_dgv.Columns("項次").Visible)
                             ' The sort button toggles the 項次 column: the first press hides it and
                             ' the second shows it again.
                             f.排序2_bt.PerformClick()
                             Assert.False(f.BOM表明細_dgv.Columns("項次").Visible)
                             f.排序2_bt.PerformClick()
                             Assert.True(f.BOM表明細_dgv.Columns("項次").Visible)
                         Finally
                             f.Close()
                             處理訊息()
                         End Try
                     End Sub)
    End Sub
    ''' <summary>
    ''' Lists the image numbers and byte lengths stored in the image database for one report item.
    ''' An empty result shows as "(0 rows", which the callers check for.
    ''' </summary>
    Private Shared Function 日報圖(ByVal 流水 As String) As String
        Return 管理員執行("MIVETRO-IMAGE-01", $"SELECT 圖片號, DATALENGTH(圖片) FROM 工程日報圖庫 WHERE 文件號 = N'{流水}' ORDER BY 圖片號")
    End Function

    <Fact>
    Public Sub 工程日報表工作說明照片分頁與刪除項目()
        ' Reuses the supervisor seeding from the daily-report test, with a fresh account, so this
        ' run starts with an empty list.
        Dim 主管 = "主管" & Guid.NewGuid().ToString("N").Substring(0, 6)
        管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 使用者權限管理表 (帳號, 姓名, 級別, 職稱) VALUES (N'{主管}', N'{主管}', N'03', N'301')")
        管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 系統跨部門權限表 (帳號, 姓名, 職稱, 授權) VALUES (N'{主管}', N'{主管}', N'301', 1)")
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         指向FTP()
                         主.工程日報表編輯_tsm.PerformClick()
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.工程日報表
                         Try
                             選(f.工程執行主管_cb, 主管)
                             ' The date is taken from the picker, which this test never moves, so
                             ' the detail query matches the day the form opened on.
                             Dim 日 = f.報工日期_dtp.Value.ToString("yyyy/MM/dd")
                             ' Five items are added, and page 2 begins with 項5, so each page holds
                             ' four items.
                             For i = 1 To 5
                                 f.項目_tb.Text = "項" & i
                                 f.新增項目_bt.PerformClick()
                             Next
                             ' "/ 2" is the page count for five items at four per page.
                             Assert.Equal("/ 2", f.頁數_lb.Text)
                             Assert.Equal("項1", f.項目1_lb.Text)
                             f.下一頁_bt.PerformClick()
                             Assert.Equal("項5", f.項目1_lb.Text)
                             Assert.Equal("", f.項目2_lb.Text)
                             f.上一頁_bt.PerformClick()
                             Assert.Equal("項1", f.項目1_lb.Text)
                             ' Clicking a photo slot before the day's work description has been
                             ' saved is refused.
                             Assert.Equal("請先存檔當日工作說明!!", 取訊息(Sub() 按(f.圖片1_pb)))
                             格(f.清單_dgv, "OnCellClick", 4, 0)
                             ' After the first item is clicked, its serial number identifies the
                             ' item in every database and image check that follows.
                             Dim 流水 = f.進度流水號_tb.Text
                             f.工作內容_tb.Text = "配管一樓"
                             Assert.Equal("存檔完成!!", 取訊息(Sub() f.存檔_bt.PerformClick()))
                             ' The first save marks the item as filed. The second save must update
                             ' that same detail row, not add another.
                             Assert.True(f.已建檔_ch.Checked)
                             f.工作內容_tb.Text = "配管二樓"
                             Assert.Equal("存檔完成!!", 取訊息(Sub() f.存檔_bt.PerformClick()))
                             ' The stored row records the latest text, the filed flag 1, and the
                             ' image database that holds the item's photos.
                             Assert.Contains("配管二樓" & vbTab & "1" & vbTab & "MIVETRO-IMAGE-01", 管理員執行("PROJECT-SYS", $"SELECT 工作說明, 建檔, 圖片庫 FROM 工程進度明細表 WHERE 進度流水號 = N'{流水}' AND 工程日期 = N'{日}'"))
                             Assert.Equal("配管二樓", f.說明1_lb.Text)
                             按(f.圖片1_pb)
                             ' Clicking the photo slot opens 視窗2_pl. MIVETRO-IMAGE-01 must be one
                             ' of the offered image databases.
                             Assert.True(f.視窗2_pl.Visible)
                             Assert.Contains(f.圖庫清單_dgv.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells("資料庫").Value.ToString = "MIVETRO-IMAGE-01")
                             ' Uploading is refused until both an item and an image file have been
                             ' chosen.
                             Assert.Equal("請先選擇項目與圖片檔!!", 取訊息(Sub() f.圖檔入系統_bt.PerformClick()))
                             Dim 資料夾 = IO.Path.Combine(IO.Path.GetTempPath(), "hx8_" & 流水)
                             IO.Directory.CreateDirectory(資料夾)
                             ' The dialog's path is preset, and the timer below confirms the first
                             ' modal form from outside the app's assembly, so the folder button
                             ' returns this folder.
                             f.FolderBrowserDialog1.SelectedPath = 資料夾
                             Dim 選夾 As New System.Windows.Forms.Timer With {.Interval = 100}
                             AddHandler 選夾.Tick, Sub()
                                                     For Each w As Form In Application.OpenForms
                                                         If w.Modal AndAlso w.GetType().Assembly IsNot GetType(工程日報表).Assembly Then 選夾.Stop() : w.DialogResult = DialogResult.OK : Exit For
                                                     Next
                                                 End Sub
                             選夾.Start()
                             f.讀取資料夾路徑_bt.PerformClick()
                             選夾.Stop()
                             ' A trailing "/" is trimmed, because the form stores the folder with
                             ' one appended.
                             Assert.Equal(資料夾, f.檔案路徑_tb.Text.TrimEnd("/"c))
                             ' Writes a PNG of the given width and height 10 into temp, or a plain
                             ' text file when the name ends in .txt. It then simulates dropping
                             ' that file onto 檔案名稱_tb, presses upload, and returns the message
                             ' shown.
                             Dim 入系統 = Function(ByVal 名 As String, ByVal 寬 As Integer) As String
                                              Dim 檔 = IO.Path.Combine(IO.Path.GetTempPath(), 流水 & 名)
                                              Using b As New Drawing.Bitmap(寬, 10)
                                                  b.Save(檔, Drawing.Imaging.ImageFormat.Png)
                                              End Using
                                              If 名.EndsWith(".txt") Then IO.File.WriteAllText(檔, "not an image")
                                              Dim 資料 As New DataObject(DataFormats.FileDrop, New String() {檔})
                                              GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.檔案名稱_tb, {New DragEventArgs(資料, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
                                              Return 取訊息(Sub() f.圖檔入系統_bt.PerformClick())
                                          End Function
                             ' A file that is not an image is refused by its content or type, and
                             ' nothing is uploaded.
                             Assert.Equal("上傳文件並非常用圖片格式!!", 入系統(".txt", 1))
                             Assert.Equal("上傳完畢!!", 入系統("a.png", 30))
                             Assert.Equal("上傳完畢!!", 入系統("b.png", 20))
                             ' No file starting with the item's serial may remain in the FTP
                             ' UPLOAD folder after the two uploads.
                             Assert.Empty(IO.Directory.GetFiles(IO.Path.Combine(FTP根目錄, "UPLOAD"), 流水 & "*"))
                             ' Two uploads are expected to be numbered IM01 and IM02 in the image
                             ' database.
                             Assert.Contains("IM02", 日報圖(流水))
                             Assert.Equal(2, f.圖片清單_dgv.Rows.Count)
                             Assert.True(f.圖片清單_dgv.Columns.Contains("IMG"))
                             ' The two images differ only in width, 30 and 20, which tells them
                             ' apart. The first is shown at first, and clicking row 1 shows the
                             ' second.
                             Assert.Equal(30, f.圖片_pb.Image.Width)
                             格(f.圖片清單_dgv, "OnCellClick", 0, 1)
                             Assert.Equal(20, f.圖片_pb.Image.Width)
                             ' The current cell is moved to the first image's row, so the delete
                             ' removes IM01 only.
                             f.圖片清單_dgv.CurrentCell = f.圖片清單_dgv.Rows(0).Cells("Item")
                             f.刪除圖片_bt.PerformClick()
                             Assert.DoesNotContain("IM01", 日報圖(流水))
                             Assert.Equal(1, f.圖片清單_dgv.Rows.Count)
                             f.CanceL2_bt.PerformClick()
                             Assert.False(f.視窗2_pl.Visible)
                             ' Closing the panel refreshes the item's thumbnail list to the one
                             ' remaining image, which is 20×10.
                             Assert.Equal(1, f.圖片清單1_dgv.Rows.Count)
                             Assert.Equal(New Drawing.Size(20, 10), f.圖片1_pb.Image.Size)
                             f.順時鐘90度旋轉1_bt.PerformClick()
                             ' Rotating 90 degrees clockwise swaps width and height, giving 10×20.
                             Assert.Equal(New Drawing.Size(10, 20), f.圖片1_pb.Image.Size)
                             格(f.清單_dgv, "OnCellClick", 4, 0)
                             ' Answering No keeps all five items.
                             Assert.Equal("確定刪除 項1 ?", 取訊息(Sub() f.刪除專案_bt.PerformClick(), DialogResult.No))
                             Assert.Equal(5, f.清單_dgv.Rows.Count)
                             Assert.Equal("確定刪除 項1 ?", 取訊息(Sub() f.刪除專案_bt.PerformClick(), DialogResult.Yes))
                             ' Answering Yes removes the item, and 項2 moves into the first slot.
                             Assert.Equal(4, f.清單_dgv.Rows.Count)
                             Assert.Equal("項2", f.項目1_lb.Text)
                             ' Deleting the item also removes its images, its work description and
                             ' its item row from both databases.
                             Assert.Contains("(0 rows", 日報圖(流水))
                             Assert.Contains("(0 rows", 管理員執行("PROJECT-SYS", $"SELECT 工作說明 FROM 工程進度明細表 WHERE 進度流水號 = N'{流水}'"))
                             Assert.Contains("(0 rows", 管理員執行("PROJECT-SYS", $"SELECT 項目 FROM 工程日報項目表 WHERE 流水號 = N'{流水}'"))
                             ' With nothing selected anymore, deleting again is refused.
                             Assert.Equal("請先選擇項目!!", 取訊息(Sub() f.刪除專案_bt.PerformClick()))
                         Finally
                             f.Close()
                             處理訊息()
                         End Try
                     End Sub)
    End Sub
    <Fact>
    Public Sub 工程材料表依期數主管關鍵字篩選縮放與詳細()
        Dim 甲方 = "T8" & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' The first contract belongs to this supervisor and is in the second phase. The second has
        ' no supervisor and is in the third phase. Only the second has a quotation line, with 實際數量
        ' 3.
        Dim 主管 = "主管" & 甲方
        管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 使用者權限管理表 (帳號, 姓名, 級別, 職稱) VALUES (N'{主管}', N'{主管}', N'03', N'301')")
        管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 系統跨部門權限表 (帳號, 姓名, 職稱, 授權) VALUES (N'{主管}', N'{主管}', N'301', 1)")
        管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 合約控制表 (合約編號, 約號甲方, 工程名稱_中, 工程期, 工程主管, 驗收結果) VALUES (N'{甲方}-01', N'{甲方}', N'{甲方}甲', N'第二期', N'{主管}', 0), (N'{甲方}-02', N'{甲方}', N'{甲方}乙', N'第三期', N'', 0)")
        管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 合約報價明細表 (合約編號, 流水號, 料號, 排序, ITEM, DESCRIPTION, UNIT, QTY, 實際數量) VALUES (N'{甲方}-02', N'{甲方}A', N'M001', N'1', N'1', N'電纜', N'M', 10, 3)")
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         主.工程材料表_tsm.PerformClick()
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.工程材料表
                         ' Reads the contract numbers in the order the grid shows them, so each
                         ' filter is checked for both its content and its order.
                         Dim 號 = Function() f.合約_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("合約編號").Value)).ToArray()
                         Try
                             選(f.合約編號1_cb, 甲方)
                             ' With only the party chosen, both contracts are listed, -02 before
                             ' -01.
                             Assert.Equal(New String() {甲方 & "-02", 甲方 & "-01"}, 號())
                             選(f.工程期1_ch, "第二期")
                             Assert.Equal(New String() {甲方 & "-01"}, 號())
                             選(f.工程期1_ch, "")
                             選(f.工程執行主管_cb, 主管)
                             Assert.Equal(New String() {甲方 & "-01"}, 號())
                             選(f.工程執行主管_cb, "")
                             ' The keyword matches the Chinese project name and is applied only
                             ' when 查詢_bt is pressed.
                             f.關鍵字搜尋_tb.Text = 甲方 & "乙"
                             f.查詢_bt.PerformClick()
                             Assert.Equal(New String() {甲方 & "-02"}, 號())
                             Dim 寬 = f.合約_dgv.Width
                             ' As on the BOM form, zoom adds 400 pixels and shows 工程名稱_中. Picking
                             ' a contract undoes both.
                             f.縮放2_bt.PerformClick()
                             Assert.Equal(寬 + 400, f.合約_dgv.Width)
                             Assert.True(f.合約_dgv.Columns("工程名稱_中").Visible)
                             格(f.合約_dgv, "OnCellClick", 0, 0)
                             Assert.Equal(寬, f.合約_dgv.Width)
                             Assert.False(f.合約_dgv.Columns("工程名稱_中").Visible)
                             Assert.False(f.報價明細表_dgv.Columns("料號").Visible)
                             按(f.詳細資料2_ch)
                             Assert.True(f.報價明細表_dgv.Columns("料號").Visible)
                             Assert.True(f.報價明細表_dgv.Columns("REMARKS").Visible)
                             Dim 欄 = f.報價明細表_dgv.Columns("實際數量").Index
                             ' An empty (DBNull) quantity is refused when the edit ends, and the
                             ' cell goes back to the stored value 3.
                             f.報價明細表_dgv.Rows(0).Cells(欄).Value = DBNull.Value
                             Assert.Equal("你輸入的不是數字!!", 取訊息(Sub() 格(f.報價明細表_dgv, "OnCellEndEdit", 欄, 0)))
                             Assert.Equal("3", CStr(f.報價明細表_dgv.Rows(0).Cells(欄).Value))
                             ' A refused edit leaves the details view as it was.
                             Assert.True(f.報價明細表_dgv.Columns("料號").Visible)
                         Finally
                             f.Close()
                             處理訊息()
                         End Try
                     End Sub)
    End Sub
    <Fact>
    Public Sub 計算機由試算表開啟並帶回格值()
        ' The contract number follows the pattern "VALMELOR-", then the party, a space, then the
        ' sort and tail parts, matching the 約號排序 and 約號尾序 seeded below.
        Dim 甲方 = "C8" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper()
        Dim 編號 = "VALMELOR-" & 甲方 & " 260101-1"
        管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 合約控制表 (合約編號, 約號甲方, 約號排序, 約號尾序, 客戶名稱, 工程名稱_中, 工程總價, 第一期比例, 第二期比例, 第三期比例, 第四期比例, 第五期比例, 工期, 頁數, 減價, 立約日期, 合約種類, 幣別, 折讓比例, 歸零位數, 稅前歸零, 稅後歸零, 合約停止, 報價簽回, 報價放行) VALUES (N'{編號}', N'{甲方}', N'260101', N'1', N'客戶{甲方}', N'計算機{甲方}', 1000, 30, 40, 20, 5, 5, N'180', N'16', N'', N'2026/01/01', N'工程合約', N'印尼盾', 0, 0, 0, 0, 0, 0, 0)")
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         取訊息(Sub() 主.合約報價單_tsm.PerformClick())
                         處理訊息()
                         Dim q = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.合約報價單
                         ' This reference is the calculator's default instance before the first
                         ' dialog, which 對話框中 disposes when it finishes.
                         Dim c = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.計算機
                         Try
                             q.關鍵字搜尋_tb.Text = "計算機" & 甲方
                             q.查詢_bt.PerformClick()
                             取訊息(Sub() 格(q.合約_dgv, "OnCellClick", 0, 0))
                             q.TabControl1.SelectedTab = q.工程合約試算表_tc
                             q.試算表_cb.Text = "試算表1"
                             q.表號_tb.Text = "B01"
                             q.樓層_迴路_cb.Text = "1F"
                             取訊息(Sub() q.新增物件_bt.PerformClick())
                             q.料號1_tb.Text = "M-" & 甲方
                             ' Adding the material puts exactly one row in the worksheet, the row
                             ' the calculator then fills.
                             q.材料加入1_bt.PerformClick()
                             Assert.Equal(1, q.試算表_dgv.Rows.Count)
                             ' The calculator opens on a cell click only when direct input is off
                             ' and calculator use is on.
                             q.直接輸入_ch.Checked = False
                             q.使用計算機_ch.Checked = True
                             對話框中(Sub() 格(q.試算表_dgv, "OnCellClick", 3, 0), c,
                                  Sub()
                                      c.b6_bt.PerformClick()
                                      c.乘_bt.PerformClick()
                                      c.b7_bt.PerformClick()
                                      c.資料寫入_bt.PerformClick()
                                  End Sub)
                             ' The result 42 comes back both through PA30 and in the clicked cell.
                             Assert.Equal("42", CStr(全域變數.PA30))
                             Assert.Equal(42.0, CDbl(q.試算表_dgv.Rows(0).Cells(3).Value))
                             對話框中(Sub() 格(q.試算表_dgv, "OnCellClick", 3, 0), Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.計算機, Sub() Return)
                             ' Opening the calculator cleared PA30, and closing it without writing
                             ' leaves the cell at 42.
                             Assert.Equal("", CStr(全域變數.PA30))
                             Assert.Equal(42.0, CDbl(q.試算表_dgv.Rows(0).Cells(3).Value))
                         Finally
                             q.Close()
                             處理訊息()
                         End Try
                     End Sub)
    End Sub
End Class
