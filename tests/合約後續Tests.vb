Imports System.IO
Imports HX_VALMELOR_ERP_SYS
Imports HX_VALMELOR_ERP_SYS.SQL_Module

''' <summary>Contract follow-up screens: 合約報價單審核, 合約請款單, 附錄合約, 合約執行進度 (with 合約編號修改器).</summary>
<Collection("UI")>
Public Class 合約後續Tests
    ''' <summary>
    ''' Database name passed to 管理員執行 for every seeding insert in these tests.
    ''' </summary>
    Private Const 庫 As String = "MIVETRO-GPS-ERP-SYS"

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so 測試環境.啟動 runs before every test.
    ''' The UI collection keeps these tests from running in parallel with one another.
    ''' </summary>
    Public Sub New()
        測試環境.啟動()
    End Sub

    ''' <summary>Inserts a contract with a unique number and 甲方 and returns the number.</summary>
    Private Shared Function 新合約(ByVal 甲方 As String, Optional ByVal 其他 As String = "", Optional ByVal 值 As String = "") As String
        ' The number is a fixed prefix, the 甲方 code, a space, the sort part 20260101 and the tail
        ' 01. Only 甲方 varies, so callers pass a 唯一() value to keep numbers apart. 其他 and 值 are
        ' pasted raw onto the column and value lists, so each must start with ", " and match the
        ' other in count and order. For example, ", 報價完成, 預付款" goes with ", 1, 300000". The seeded
        ' stage shares 30+40+20+5+5 add up to 100, which the percentage check test depends on.
        Dim 編號 = "VALMELOR-" & 甲方 & " 20260101-01"
        管理員執行(庫, $"INSERT INTO 合約控制表 (合約編號, 約號甲方, 約號排序, 約號尾序, 客戶名稱, 工程名稱_中, 工程名稱_英, 工程總價, 第一期比例, 第二期比例, 第三期比例, 第四期比例, 第五期比例, 工期, 立約日期, 合約停止, 報價簽回{其他}) VALUES (N'{編號}', N'{甲方}', N'20260101', N'01', N'客戶{甲方}', N'工程{甲方}', N'Project {甲方}', 1000000, 30, 40, 20, 5, 5, N'180', N'2026/01/01', 0, 0{值})")
        Return 編號
    End Function

    ''' <summary>
    ''' Returns "T" followed by the first 8 hex digits of a new GUID in upper case. Used as 甲方, it
    ''' makes each test's rows and keyword searches its own.
    ''' </summary>
    Private Shared Function 唯一() As String
        ' The "N" format has no hyphens, so the result never contains "-" or " ". That lets the
        ' contract-number tests split and replace on those characters safely.
        Return "T" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
    End Function

    ''' <summary>
    ''' Selects a row the way a user click would: it makes a cell current, then raises CellClick,
    ''' which setting CurrentCell alone does not raise.
    ''' </summary>
    Private Shared Sub 點列(ByVal 表 As DataGridView, ByVal 列 As Integer)
        ' A cell in a hidden column cannot be made current, so the scan stops at the first visible
        ' column. A grid with no visible column would run past its last column and throw.
        Dim 欄 = 0
        Do While Not 表.Columns(欄).Visible
            欄 += 1
        Loop
        表.CurrentCell = 表.Rows(列).Cells(欄)
        ' OnCellClick is protected, so it is reached by reflection. Invoking it runs the form's
        ' CellClick handlers with this column and row.
        Dim m = GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        m.Invoke(表, {New DataGridViewCellEventArgs(欄, 列)})
    End Sub

    ''' <summary>A user's click on a check box (it toggles itself, then raises Click).</summary>
    Private Shared Sub 按(ByVal 框 As CheckBox)
        ' CheckBox has no PerformClick, and setting Checked directly would not raise Click.
        ' Calling the protected OnClick runs both the toggle and the Click handlers.
        GetType(CheckBox).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(框, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs 開 (which shows a modal form of type T) and, once the form is up, 做 on it; closes it afterwards.</summary>
    Private Shared Sub 於對話框(Of T As Form)(ByVal 開 As Action, ByVal 做 As Action(Of T))
        ' 錯 and 已做 are shared with the Tick handler, which runs on the UI thread inside the nested
        ' message loop that ShowDialog starts while 開 is still blocked.
        Dim 錯 As Exception = Nothing
        Dim 已做 = False
        ' Polls every 100 ms, because the dialog only exists after 開 has started showing it.
        Dim 計時 As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler 計時.Tick, Sub()
                                Dim 窗 As T = Nothing
                                ' Takes the first open, visible form of type T. Until it appears,
                                ' each tick returns and waits for the next one.
                                For Each f As Form In Application.OpenForms
                                    If TypeOf f Is T AndAlso f.Visible Then 窗 = CType(f, T) : Exit For
                                Next
                                ' The timer is stopped before 做 runs, so 做 runs at most once even
                                ' if it pumps messages and more ticks become due.
                                If 窗 Is Nothing Then Return
                                計時.Stop()
                                已做 = True
                                ' An exception thrown inside a Tick handler would surface in the
                                ' message loop rather than in the test, so it is kept in 錯 and
                                ' rethrown after 開 returns.
                                Try
                                    做(窗)
                                Catch ex As Exception
                                    錯 = ex
                                Finally
                                    ' Closing the form ends ShowDialog, which lets 開 return. The
                                    ' form is only closed here if 做 left it open.
                                    If 窗.Visible Then 窗.Close()
                                End Try
                            End Sub
        計時.Start()
        ' If 開 returns without ever showing a T, no tick finds a form. The timer is stopped here,
        ' and the assertion below then fails.
        Try
            開()
        Finally
            計時.Stop()
        End Try
        ' The wrapper carries the original exception's full text and stack trace, which would
        ' otherwise be lost when rethrowing from this thread.
        If 錯 IsNot Nothing Then Throw New Exception(錯.ToString(), 錯)
        Assert.True(已做, GetType(T).Name & " was not shown")
    End Sub

    ''' <summary>Runs a print and returns the text of the sheets that the Excel stand-in wrote meanwhile.</summary>
    Private Shared Function 列印內容(ByVal 列印 As Action) As String
        ' The start time is pushed back one second so that sheets whose file time is coarser than
        ' the clock still count. A sheet written in the second before the print can therefore also
        ' be included.
        Dim 自 = DateTime.UtcNow.AddSeconds(-1)
        列印()
        ' The sheets are .tsv files under the temp folder's Excel subfolder. GetFiles throws if
        ' that folder does not exist.
        Dim 目錄 = New DirectoryInfo(Path.Combine(Path.GetTempPath(), "Excel"))
        ' Every matching file's text is joined with line feeds, so callers can check for any
        ' printed value with Contains.
        Return String.Join(vbLf, 目錄.GetFiles("*.tsv").Where(Function(x) x.LastWriteTimeUtc >= 自).Select(Function(x) File.ReadAllText(x.FullName)))
    End Function

    ' ---------- 合約執行進度 ----------
    Private Shared ReadOnly Property 進度 As 合約執行進度
        Get
            ' Reading a My.Forms property creates a new instance when the backing field is Nothing
            ' or the form is disposed. Each read therefore returns the live default instance.
            Return Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.合約執行進度
        End Get
    End Property

    Private Shared Function 開啟進度() As 合約執行進度
        ' The default instance is taken before the menu click. The menu is expected to show this
        ' same instance, which the test's Visible check confirms.
        Dim f = 進度
        ' Logs in as administrator and clicks the menu item on the returned main window.
        ' Assert.Null expects the click to raise no message.
        Assert.Null(取訊息(Sub() 以管理員登入().合約執行進度_tsm.PerformClick()))
        處理訊息()
        Return f
    End Function

    Private Shared Sub 關閉進度()
        ' The backing field m_合約執行進度 is checked instead of the 進度 property, so a form is not
        ' created just to be closed.
        If Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.m_合約執行進度 IsNot Nothing Then 進度.Close()
        處理訊息(50)
    End Sub

    <Fact>
    Public Sub 合約執行進度_列出篩選並看燈號()
        UiThread.Run(Sub()
                         Dim 甲 = 唯一()
                         Dim 編號 = 新合約(甲, ", 報價完成, 預付款", ", 1, 300000")
                         ' The second contract has a different prefix but the same 甲方, an older
                         ' sort part and tail 02. Columns it leaves out take the table's defaults,
                         ' while it gets an acceptance date and a one-month warranty.
                         Dim 編號2 = "MIVETRO-" & 甲 & " 20250101-02"
                         管理員執行(庫, $"INSERT INTO 合約控制表 (合約編號, 約號甲方, 約號排序, 約號尾序, 工程名稱_中, 驗收完成日期, 保固期限) VALUES (N'{編號2}', N'{甲}', N'20250101', N'02', N'工程二', N'2026/01/31', N'1')")
                         Try
                             Dim f = 開啟進度()
                             Assert.True(f.Visible)
                             ' Before any filter, the first contract is expected somewhere in the
                             ' full list. 列 returns a negative index when no row holds the value.
                             Assert.True(列(f.合約清單_dgv, 表頭(134), 編號) >= 0)
                             f.甲方_cb.Text = 甲
                             ' IndexOf returns -1 when 甲 is missing from the list, which leaves
                             ' nothing selected. The count check below would then fail.
                             f.甲方_cb.SelectedIndex = f.甲方_cb.Items.IndexOf(甲)
                             ' Both rows share 甲 as 甲方, so the filter keeps exactly these two.
                             Assert.Equal(2, f.合約清單_dgv.Rows.Count)
                             Dim 列1 = 列(f.合約清單_dgv, 表頭(134), 編號), 列2 = 列(f.合約清單_dgv, 表頭(134), 編號2)
                             ' 乙方 is expected to equal the part of each number before its first
                             ' hyphen, so the two rows differ here.
                             Assert.Equal("VALMELOR", f.合約清單_dgv.Rows(列1).Cells("乙方").Value.ToString)
                             Assert.Equal("MIVETRO", f.合約清單_dgv.Rows(列2).Cells("乙方").Value.ToString)
                             ' warranty expiry: acceptance date plus the warranty months, else the "not accepted" text
                             Assert.Equal("未驗收", f.合約清單_dgv.Rows(列1).Cells(表頭(116)).Value.ToString)
                             ' 2026/01/31 plus one month gives 2026/02/28. February 2026 has 28
                             ' days, so the day is clamped to the month end rather than rolled
                             ' into March.
                             Assert.Equal("2026/02/28", f.合約清單_dgv.Rows(列2).Cells(表頭(116)).Value.ToString)
                             ' The first contract's light cell for SOP3 is formatted as an image
                             ' rather than text.
                             Assert.IsAssignableFrom(Of Drawing.Image)(f.合約清單_dgv.Rows(列1).Cells("SOP3/收訂").FormattedValue)
                             點列(f.合約清單_dgv, 列1)
                             ' Clicking the row loads that contract into the detail fields and
                             ' sets the SOP3 picture.
                             Assert.Equal(編號, f.合約號_tb.Text)
                             Assert.NotNull(f.SOP3_P.Image)
                         Finally
                             關閉進度()
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 合約執行進度_修改合約編號_重號與權限()
        UiThread.Run(Sub()
                         Dim 甲 = 唯一()
                         Dim 編號 = 新合約(甲)
                         ' A second contract with its own 甲方. Its number is the one the rename
                         ' below collides with.
                         Dim 他 = 新合約(唯一())
                         管理員執行(庫, $"INSERT INTO 請款單 (合約編號, 請款編號, 期數, 請款金額) VALUES (N'{編號}', N'P6{甲}', N'一', 1000)")
                         ' The login level is global, so it is saved here and restored in Finally.
                         ' Later tests in the run keep the administrator level.
                         Dim 級別 = 全域變數.登入人級別
                         Try
                             Dim f = 開啟進度()
                             點列(f.合約清單_dgv, 列(f.合約清單_dgv, 表頭(134), 編號))
                             ' the same number as another contract is refused
                             於對話框(Of 合約編號修改器)(Sub() f.修改合約編號_bt.PerformClick(),
                                                  Sub(d)
                                                      ' The dialog opens with the selected contract's
                                                      ' number already filled in.
                                                      Assert.Equal(編號, d.原合約編號_tb.Text)
                                                      ' Splitting on "-" and " " gives the prefix, the 甲方
                                                      ' code, the sort part and the tail. For example,
                                                      ' "VALMELOR-TAB12CD34 20260101-01" gives p(1) =
                                                      ' "TAB12CD34".
                                                      Dim p = 他.Split("-"c, " "c)
                                                      ' Both contracts share the sort part 20260101 and
                                                      ' tail 01. Changing only 甲方 to the other contract's
                                                      ' code therefore rebuilds exactly 他's number, which
                                                      ' must be refused.
                                                      d.甲方_tb.Text = p(1)
                                                      Assert.Contains("相同單號", 取訊息(Sub() d.確定_bt.PerformClick()))
                                                  End Sub)
                             點列(f.合約清單_dgv, 列(f.合約清單_dgv, 表頭(134), 編號))
                             於對話框(Of 合約編號修改器)(Sub() f.修改合約編號_bt.PerformClick(),
                                                  Sub(d)
                                                      ' Keeping 甲方 and the sort part but changing the tail
                                                      ' from 01 to 99 yields a number no row uses yet.
                                                      d.尾序_tb.Text = "99"
                                                      Assert.Contains("修改完成", 取訊息(Sub() d.確定_bt.PerformClick()))
                                                  End Sub)
                             ' The number contains "-01" only at its tail, because neither 甲方 nor
                             ' the sort part has a hyphen. Replace therefore changes just the
                             ' tail.
                             Dim 新 = 編號.Replace("-01", "-99")
                             Assert.True(列(f.合約清單_dgv, 表頭(134), 新) >= 0)
                             ' Both 合約編號 and the separate 約號尾序 column must carry the new value.
                             Assert.Equal(1, 查表($"SELECT 合約編號 FROM 合約控制表 WHERE 合約編號 = N'{新}' AND 約號尾序 = N'99'").Rows.Count)
                             ' The claim seeded for the old number must now point at the new
                             ' number, so the rename reaches 請款單 as well.
                             Assert.Equal(新, 查表($"SELECT 合約編號 FROM 請款單 WHERE 請款編號 = N'P6{甲}'").Rows(0)(0).ToString)
                             ' level above 3 is refused
                             全域變數.登入人級別 = "05"
                             點列(f.合約清單_dgv, 0)
                             ' The level check happens on the button click itself, before any
                             ' dialog is shown.
                             Assert.Contains("權限不足", 取訊息(Sub() f.修改合約編號_bt.PerformClick()))
                         Finally
                             全域變數.登入人級別 = 級別
                             關閉進度()
                         End Try
                     End Sub)
    End Sub

    ' ---------- 附錄合約 ----------
    <Fact>
    Public Sub 附錄合約_新增存檔刪除並列印()
        UiThread.Run(Sub()
                         Dim 甲 = 唯一()
                         Dim 編號 = 新合約(甲)
                         Dim 主 = 以管理員登入()
                         於對話框(Of 附錄合約)(Sub() 主.附錄合約_tsm.PerformClick(),
                                         Sub(f)
                                             ' Saving with no contract chosen must produce some
                                             ' message rather than a silent save.
                                             Assert.NotNull(取訊息(Sub() f.存檔_bt.PerformClick()))
                                             f.關鍵字搜尋_tb.Text = 甲
                                             f.查詢_bt.PerformClick()
                                             ' Only the contract seeded with this test's 甲 matches
                                             ' the keyword.
                                             Assert.Equal(1, f.合約_dgv.Rows.Count)
                                             點列(f.合約_dgv, 0)
                                             Assert.Equal(編號, f.合約編號_tb.Text)
                                             ' NUD3 takes the contract's 工程總價, seeded as 1000000.
                                             Assert.Equal(1000000D, f.NUD3.Value)
                                             f.新增資料_bt.PerformClick()
                                             ' The first appendix of a contract gets the contract
                                             ' number plus "-A01".
                                             Assert.Equal(編號 & "-A01", f.附錄編號_tb.Text)
                                             f.NUD2.Value = 50000
                                             ' NUD1 is NUD3 plus NUD2: 1000000 + 50000 = 1050000.
                                             Assert.Equal(1050000D, f.NUD1.Value)
                                             f.其他內容_tb.Text = "追加燈具"
                                             取訊息(Sub() f.存檔_bt.PerformClick())
                                             Assert.Equal(1, f.合約附錄_dgv.Rows.Count)
                                             Dim 表 = 查表($"SELECT 追加減金額, 結算總金額, 其他內容 FROM 附錄合約 WHERE 合約編號 = N'{編號}'")
                                             Assert.Equal(1, 表.Rows.Count)
                                             ' The settlement total is written to the table as
                                             ' shown on screen.
                                             Assert.Equal(1050000.0, CDbl(表.Rows(0)("結算總金額")))
                                             f.新增資料_bt.PerformClick()
                                             ' With A01 saved, the next new appendix is numbered
                                             ' A02.
                                             Assert.Equal(編號 & "-A02", f.附錄編號_tb.Text)
                                             點列(f.合約附錄_dgv, 0)
                                             ' Clicking a saved appendix reloads its number and
                                             ' amount, replacing the unsaved A02 that was being
                                             ' entered.
                                             Assert.Equal(編號 & "-A01", f.附錄編號_tb.Text)
                                             Assert.Equal(50000D, f.NUD2.Value)
                                             ' The printed sheet must include the appendix number.
                                             Assert.Contains(編號 & "-A01", 列印內容(Sub() f.列印_bt.PerformClick()))
                                             取訊息(Sub() f.刪除_bt.PerformClick())
                                             Assert.Equal(0, f.合約附錄_dgv.Rows.Count)
                                             ' The delete removes the row both from the grid and
                                             ' from the table.
                                             Assert.Equal(0, 查表($"SELECT 附錄編號 FROM 附錄合約 WHERE 合約編號 = N'{編號}'").Rows.Count)
                                         End Sub)
                     End Sub)
    End Sub

    <Fact>
    Public Sub 附錄合約_依甲方工程期關鍵字查詢並縮放()
        UiThread.Run(Sub()
                         Dim 甲 = 唯一()
                         ' The first contract gets 工程期 第一期, and the second, inserted below, gets
                         ' 第二期. Only that column and the customer name tell the two apart.
                         Dim 編號 = 新合約(甲, ", 工程期", ", N'第一期'")
                         Dim 編號2 = "VALMELOR-" & 甲 & " 20260101-02"
                         管理員執行(庫, $"INSERT INTO 合約控制表 (合約編號, 約號甲方, 約號排序, 約號尾序, 客戶名稱, 工程名稱_中, 工程名稱_英, 工程期) VALUES (N'{編號2}', N'{甲}', N'20260101', N'02', N'客戶Z{甲}', N'工程二', N'Project 2', N'第二期')")
                         於對話框(Of 附錄合約)(Sub() 以管理員登入().附錄合約_tsm.PerformClick(),
                                         Sub(f)
                                             f.關鍵字搜尋_tb.Text = ""
                                             f.合約編號1_cb.SelectedIndex = f.合約編號1_cb.Items.IndexOf(甲)
                                             ' Choosing 甲 lists both contracts of this 甲方.
                                             Assert.Equal(2, f.合約_dgv.Rows.Count)
                                             f.工程期1_ch.SelectedIndex = f.工程期1_ch.Items.IndexOf("第二期")
                                             Assert.Equal(1, f.合約_dgv.Rows.Count)
                                             ' The stage filter keeps only the contract whose 工程期
                                             ' is 第二期.
                                             Assert.Equal(編號2, f.合約_dgv.Rows(0).Cells("合約編號").Value.ToString)
                                             f.工程期1_ch.SelectedIndex = 0
                                             ' Index 0 of the stage list brings back both
                                             ' contracts, so it acts as "no stage filter".
                                             Assert.Equal(2, f.合約_dgv.Rows.Count)
                                             f.關鍵字搜尋_tb.Text = "客戶Z" & 甲
                                             f.查詢_bt.PerformClick()
                                             ' "客戶Z" plus 甲 matches only the second contract's
                                             ' customer. The first contract's customer is "客戶"
                                             ' plus 甲, which does not contain it.
                                             Assert.Equal(1, f.合約_dgv.Rows.Count)
                                             ' the zoom widens the list and shows the project name; choosing a contract narrows it again
                                             Dim 寬 = f.合約_dgv.Width
                                             Assert.False(f.合約_dgv.Columns("工程").Visible)
                                             f.縮放2_bt.PerformClick()
                                             ' The zoom adds 400 to the list width.
                                             Assert.Equal(寬 + 400, f.合約_dgv.Width)
                                             Assert.True(f.合約_dgv.Columns("工程").Visible)
                                             點列(f.合約_dgv, 0)
                                             Assert.Equal(編號2, f.合約編號_tb.Text)
                                             ' Choosing a contract undoes the zoom, so width and
                                             ' column return to where they were before.
                                             Assert.Equal(寬, f.合約_dgv.Width)
                                             Assert.False(f.合約_dgv.Columns("工程").Visible)
                                         End Sub)
                     End Sub)
    End Sub

    ' ---------- 合約請款單 ----------
    Private Shared ReadOnly Property 請款 As 合約請款單
        Get
            Return Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.合約請款單
        End Get
    End Property

    Private Shared Sub 關閉請款()
        If Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.m_合約請款單 IsNot Nothing Then 請款.Close()
        處理訊息(50)
    End Sub

    <Fact>
    Public Sub 合約請款單_請款新增修改刪除並列印()
        UiThread.Run(Sub()
                         Dim 甲 = 唯一()
                         ' The contract is seeded with 報價放行 set to 1.
                         Dim 編號 = 新合約(甲, ", 報價放行", ", 1")
                         管理員執行(庫, $"INSERT INTO 合約明細表 (合約編號, 期數, 細項, 內容, 比例, 金額) VALUES (N'{編號}', N'1', 1, N'訂金', 30, 300000)")
                         管理員執行(庫, $"INSERT INTO 附錄合約 (合約編號, 附錄編號, 原合約金額, 追加減金額, 結算總金額, 停用) VALUES (N'{編號}', N'{編號}-A01', 1000000, 50000, 1050000, 0)")
                         管理員執行(庫, $"INSERT INTO 附錄合約 (合約編號, 附錄編號, 原合約金額, 追加減金額, 結算總金額, 停用) VALUES (N'{編號}', N'{編號}-A02', 1000000, 70000, 1070000, 1)")
                         ' Both appendices are +50000 and +70000 on 1000000, but A02 is marked 停用.
                         Try
                             Dim 主 = 以管理員登入()
                             Assert.Null(取訊息(Sub() 主.合約請款單_tsm.PerformClick()))
                             處理訊息()
                             Dim f = 請款
                             ' A new claim is refused until a contract has been chosen.
                             Assert.Contains("請先選擇合約", 取訊息(Sub() f.開新的請款單_bt.PerformClick()))
                             ' with no contract amount a claim amount has no share, and nothing throws
                             f.請款金額_nud.Value = 1000
                             ' With no contract loaded there is no amount to take a share of, so
                             ' the share stays 0 instead of failing on a division by zero.
                             Assert.Equal(0D, f.比例_nud.Value)
                             ' Resetting to 0 keeps the 1000 from carrying over into the claim
                             ' made later.
                             f.請款金額_nud.Value = 0
                             f.關鍵字搜尋_tb.Text = 甲
                             f.查詢_bt.PerformClick()
                             Assert.Equal(1, f.合約_dgv.Rows.Count)
                             點列(f.合約_dgv, 0)
                             Assert.Equal(編號, f.合約編號_tb.Text)
                             ' The single stage-one detail row seeded for this contract is listed.
                             Assert.Equal(1, f.第1期_dgv.Rows.Count)
                             ' a stopped appendix does not count
                             Assert.Equal(2, f.合約附錄_dgv.Rows.Count)
                             ' Both appendices are listed, but the total counts only the active
                             ' one's 50000 and leaves out A02's 70000.
                             Assert.Equal(50000D, f.ANUD3.Value)
                             ' 淨額 is NUD1 plus the active appendix. ANUD5 is expected to equal it
                             ' while no claim exists.
                             Dim 淨額 = f.NUD1.Value + 50000D
                             Assert.Equal(淨額, f.ANUD5.Value)
                             f.開新的請款單_bt.PerformClick()
                             Dim 單號 = f.請款單號_tb.Text
                             ' New claim numbers start with HP.
                             Assert.StartsWith("HP", 單號)
                             f.請款期數_cb.Text = "一"
                             ' Choosing stage 一 fills in that stage's share, the 第一期比例 of 30
                             ' seeded by 新合約.
                             Assert.Equal(30D, f.比例_nud.Value)
                             f.付款期限_cb.Text = "30"
                             f.請款金額_nud.Value = 0
                             ' A zero amount is rejected before anything is stored.
                             Assert.Contains("請款金額不可為零", 取訊息(Sub() f.存檔_bt.PerformClick()))
                             f.請款金額_nud.Value = 300000
                             Assert.Contains("存檔完成", 取訊息(Sub() f.存檔_bt.PerformClick()))
                             Assert.Equal(1, f.請款單_dgv.Rows.Count)
                             Assert.Equal(300000D, f.BNUD1.Value)
                             ' Each saved claim lowers the remainder. If NUD1 is 1000000, then
                             ' 1050000 − 300000 = 750000.
                             Assert.Equal(淨額 - 300000D, f.ANUD5.Value)
                             ' The stored remainder must match to two decimal places, the
                             ' precision argument of this Assert.Equal overload.
                             Assert.Equal(CDbl(淨額) - 300000.0, CDbl(查表($"SELECT 剩餘款 FROM 合約控制表 WHERE 合約編號 = N'{編號}'").Rows(0)(0)), 2)
                             ' a new claim above the remainder is not added
                             f.開新的請款單_bt.PerformClick()
                             f.請款期數_cb.Text = "二"
                             ' 800000 is more than the remainder left after the first claim, so
                             ' this save must not add a row.
                             f.請款金額_nud.Value = 800000
                             f.付款期限_cb.Text = "30"
                             取訊息(Sub() f.存檔_bt.PerformClick())
                             ' Still only the first claim is stored for this contract.
                             Assert.Equal(1, 查表($"SELECT 請款編號 FROM 請款單 WHERE 合約編號 = N'{編號}'").Rows.Count)
                             ' edit the saved claim
                             點列(f.請款單_dgv, 0)
                             ' Clicking the saved claim reloads its number, so the next save edits
                             ' it instead of adding a new one.
                             Assert.Equal(單號, f.請款單號_tb.Text)
                             f.請款金額_nud.Value = 250000
                             取訊息(Sub() f.存檔_bt.PerformClick())
                             ' The edit overwrites the amount of the same claim number.
                             Assert.Equal(250000.0, CDbl(查表($"SELECT 請款金額 FROM 請款單 WHERE 請款編號 = N'{單號}'").Rows(0)(0)))
                             ' Only with this box ticked does the print include the claim sheet,
                             ' which is checked for the claim number.
                             f.請款單_ch.Checked = True
                             Assert.Contains(單號, 列印內容(Sub() f.列印_bt.PerformClick()))
                             Assert.Contains("刪除完成", 取訊息(Sub() f.刪除_bt.PerformClick()))
                             Assert.Equal(0, f.請款單_dgv.Rows.Count)
                             ' Deleting the only claim brings the remainder back to 淨額.
                             Assert.Equal(淨額, f.ANUD5.Value)
                         Finally
                             關閉請款()
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 合約請款單_期款細項十筆為限_存檔刪除與百分比檢查()
        UiThread.Run(Sub()
                         Dim 甲 = 唯一()
                         Dim 編號 = 新合約(甲, ", 報價放行", ", 1")
                         Try
                             以管理員登入().合約請款單_tsm.PerformClick()
                             處理訊息()
                             Dim f = 請款
                             f.關鍵字搜尋_tb.Text = 甲
                             f.查詢_bt.PerformClick()
                             點列(f.合約_dgv, 0)
                             ' The first tab holds the stage-one items that 新增資料_bt adds.
                             f.TabControl2.SelectedIndex = 0
                             For i = 1 To 10
                                 ' A lambda inside a For loop captures only f, so each pass clicks
                                 ' the same button afresh.
                                 Assert.Contains("新增完成", 取訊息(Sub() f.新增資料_bt.PerformClick()))
                             Next
                             取訊息(Sub() f.新增資料_bt.PerformClick())
                             ' The eleventh add is refused, so the grid and the table both stay at
                             ' ten items.
                             Assert.Equal(10, f.第1期_dgv.Rows.Count)
                             Assert.Equal(10, 查表($"SELECT 細項 FROM 合約明細表 WHERE 合約編號 = N'{編號}' AND 期數 = N'1'").Rows.Count)
                             Assert.Equal("2", f.第1期_dgv.Rows(1).Cells("細項").Value.ToString)
                             ' Items are numbered 1 to 10 in the order they were added.
                             Assert.Equal("10", f.第1期_dgv.Rows(9).Cells("細項").Value.ToString)
                             f.第1期_dgv.Rows(0).Cells("內容").Value = "訂金"
                             f.第1期_dgv.Rows(0).Cells("比例").Value = 10
                             f.第1期_dgv.Rows(0).Cells("金額").Value = 100000
                             取訊息(Sub() f.存檔_tb.PerformClick())
                             Assert.Equal("訂金", 查表($"SELECT 內容 FROM 合約明細表 WHERE 合約編號 = N'{編號}' AND 期數 = N'1' AND 細項 = 1").Rows(0)(0).ToString)
                             ' an edit not yet saved is kept when an item is deleted
                             f.第1期_dgv.Rows(2).Cells("內容").Value = "材料"
                             點列(f.第1期_dgv, 1)
                             ' Clicking the second row shows its item number, 2, on 明細選項_bt. This
                             ' is the item the delete acts on.
                             Assert.Equal("2", f.明細選項_bt.Text)
                             Assert.Contains("刪除完成", 取訊息(Sub() f.刪除資料_bt.PerformClick()))
                             ' The unsaved "材料" on item 3 reaches the table, so pending grid edits
                             ' are saved before the delete runs.
                             Assert.Equal("材料", 查表($"SELECT 內容 FROM 合約明細表 WHERE 合約編號 = N'{編號}' AND 期數 = N'1' AND 細項 = 3").Rows(0)(0).ToString)
                             Assert.Equal(9, 查表($"SELECT 細項 FROM 合約明細表 WHERE 合約編號 = N'{編號}' AND 期數 = N'1'").Rows.Count)
                             Assert.Equal(9, f.第1期_dgv.Rows.Count)
                             ' the stages must add up to 100 %
                             f.工程款5_nud.Value = 0
                             ' The stage shares become 30+40+20+5+0 = 95, so adding an item is
                             ' refused until they total 100.
                             Assert.Contains("不等於 100%", 取訊息(Sub() f.新增資料_bt.PerformClick()))
                             Assert.Equal(9, f.第1期_dgv.Rows.Count)
                             ' after item 2 is gone the new item follows the highest, 10
                             f.工程款5_nud.Value = 5
                             Assert.Contains("新增完成", 取訊息(Sub() f.新增資料_bt.PerformClick()))
                             ' The new item takes the highest number plus one, 10 + 1 = 11,
                             ' instead of reusing the freed 2. As the last of ten rows it sits at
                             ' index 9.
                             Assert.Equal("11", f.第1期_dgv.Rows(9).Cells("細項").Value.ToString)
                         Finally
                             關閉請款()
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 合約請款單_報告移交單與縮放()
        UiThread.Run(Sub()
                         Dim 甲 = 唯一()
                         Dim 編號 = 新合約(甲, ", 報價放行", ", 1")
                         Try
                             以管理員登入().合約請款單_tsm.PerformClick()
                             處理訊息()
                             Dim f = 請款
                             f.關鍵字搜尋_tb.Text = 甲
                             f.查詢_bt.PerformClick()
                             Dim 寬 = f.合約_dgv.Width
                             f.縮放2_bt.PerformClick()
                             ' The first zoom click widens the list by 400 and shows the Chinese
                             ' project name column.
                             Assert.Equal(寬 + 400, f.合約_dgv.Width)
                             Assert.True(f.合約_dgv.Columns("工程名稱_中").Visible)
                             f.縮放2_bt.PerformClick()
                             ' A second click undoes the first, so the zoom works as a toggle.
                             Assert.Equal(寬, f.合約_dgv.Width)
                             點列(f.合約_dgv, 0)
                             f.開新的請款單_bt.PerformClick()
                             ' the hand-over report belongs to stages 四 and 五 only
                             f.請款期數_cb.Text = "一"
                             ' At stage 一 the hand-over button only shows a message, and the
                             ' hand-over panel stays hidden.
                             Assert.Contains("無法列印報告移交單", 取訊息(Sub() f.報告移交_bt.PerformClick()))
                             Assert.False(f.視窗2_pl.Visible)
                             f.請款期數_cb.Text = "四"
                             ' Choosing stage 四 ticks the hand-over box by itself.
                             Assert.True(f.報告移交單_ch.Checked)
                             f.報告移交_bt.PerformClick()
                             Assert.True(f.視窗2_pl.Visible)
                             Assert.Equal("BERITA ACARA SERAH TERIMA PERTAMA", f.A01_lb.Text)
                             ' The report is filled in from the chosen contract: B22 from its
                             ' number and B07 from the customer name "客戶" plus 甲 seeded by 新合約.
                             Assert.Equal(編號, f.B22_tb.Text)
                             Assert.Equal("客戶" & 甲, f.B07_tb.Text)
                             f.請款單_ch.Checked = False
                             f.主頁_ch.Checked = False
                             ' With the claim sheet and main page unticked, the print is checked
                             ' for the report title and contract number.
                             Dim 內容 = 列印內容(Sub() f.列印_bt.PerformClick())
                             Assert.Contains("BERITA ACARA SERAH TERIMA PERTAMA", 內容)
                             Assert.Contains(編號, 內容)
                             ' CanceL2_bt hides the report panel again.
                             f.CanceL2_bt.PerformClick()
                             Assert.False(f.視窗2_pl.Visible)
                             f.請款期數_cb.Text = "五"
                             f.報告移交_bt.PerformClick()
                             ' Stage 五 gets a different report title from stage 四.
                             Assert.Equal("BERITA ACARA SERAH TERIMA KEDUA", f.A01_lb.Text)
                             ' Stage 五 also hides field B19.
                             Assert.False(f.B19_tb.Visible)
                         Finally
                             關閉請款()
                         End Try
                     End Sub)
    End Sub

    ' ---------- 合約報價單審核 ----------
    Private Shared ReadOnly Property 審核 As 合約報價單審核
        Get
            Return Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.合約報價單審核
        End Get
    End Property

    ''' <summary>Opens 合約報價單審核 from the main window's menu and lists the contracts found by 關鍵字.</summary>
    Private Shared Function 開啟審核(ByVal 關鍵字 As String) As 合約報價單審核
        以管理員登入().合約報價單審核_tsm.PerformClick()
        處理訊息()
        審核.關鍵字搜尋_tb.Text = 關鍵字
        審核.查詢_bt.PerformClick()
        Return 審核
    End Function

    Private Shared Sub 關閉審核()
        ' As for the other forms, the backing field is checked so that closing never creates a new
        ' instance.
        If Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.m_合約報價單審核 IsNot Nothing Then 審核.Close()
        處理訊息(50)
    End Sub

    <Fact>
    Public Sub 合約報價單審核_讀取放行並列印()
        UiThread.Run(Sub()
                         Dim 甲 = 唯一()
                         Dim 編號 = 新合約(甲)
                         管理員執行(庫, $"INSERT INTO 合約報價總表 (合約編號, 流水號, 排序, ITEM, DESCRIPTION, UNIT, QTY, [UNIT PRICE], AMOUNT, REMARKS, 明細連動) VALUES (N'{編號}', N'1', N'1', N'A', N'照明工程', N'式', 1, 1000000, 1000000, N'', 0)")
                         管理員執行(庫, $"INSERT INTO 合約報價明細表 (合約編號, 流水號, 料號, 排序, ITEM, DESCRIPTION, UNIT, QTY, 實際數量, REMARKS, [UNIT PRICE], AMOUNT, 工資成本單價, 工資報價單價, 材料成本單價, 材料報價單價, 材料係數) VALUES (N'{編號}', N'1', N'', N'1', N'A1', N'燈具', N'PCS', 10, 10, N'', 100000, 1000000, 10000, 20000, 50000, 80000, 1)")
                         Try
                             Dim 主 = 以管理員登入()
                             ' Opening the review form must raise no message.
                             Assert.Null(取訊息(Sub() 主.合約報價單審核_tsm.PerformClick()))
                             處理訊息()
                             Dim f = 審核
                             ' Releasing with no contract chosen only shows a message.
                             Assert.Contains("沒有選擇合約", 取訊息(Sub() f.放行_bt.PerformClick()))
                             f.關鍵字搜尋_tb.Text = 甲
                             f.查詢_bt.PerformClick()
                             Assert.Equal(1, f.合約_dgv.Rows.Count)
                             點列(f.合約_dgv, 0)
                             Assert.Equal(編號, f.合約編號_tb.Text)
                             ' summary, details and the five stages' shares of the chosen contract
                             Assert.Equal(1, f.報價總表_dgv.Rows.Count)
                             Assert.Equal(1, f.報價明細表_dgv.Rows.Count)
                             ' The five stage shares are read from the contract row that 新合約
                             ' seeded with 30, 40, 20, 5 and 5.
                             Assert.Equal({30D, 40D, 20D, 5D, 5D}, {f.工程款1_nud.Value, f.工程款2_nud.Value, f.工程款3_nud.Value, f.工程款4_nud.Value, f.工程款5_nud.Value})
                             ' The Excel export must carry the contract number and the summary
                             ' line's description.
                             Dim 內容 = 列印內容(Sub() f.列印成EXCEL_bt.PerformClick())
                             Assert.Contains(編號, 內容)
                             Assert.Contains("照明工程", 內容)
                             Assert.Contains("放行成功", 取訊息(Sub() f.放行_bt.PerformClick()))
                             ' A released contract drops out of the search result, so the same
                             ' keyword now lists nothing.
                             Assert.Equal(0, f.合約_dgv.Rows.Count)
                             ' The release is stored as the contract's 報價放行 flag.
                             Assert.True(CBool(查表($"SELECT 報價放行 FROM 合約控制表 WHERE 合約編號 = N'{編號}'").Rows(0)(0)))
                         Finally
                             關閉審核()
                         End Try
                     End Sub)
    End Sub
    <Fact>
    Public Sub 合約報價單審核_縮放清單_利潤表工資材料與規格明細切換()
        UiThread.Run(Sub()
                         Dim 甲 = 唯一()
                         Dim 編號 = 新合約(甲)
                         管理員執行(庫, $"INSERT INTO 合約報價總表 (合約編號, 流水號, 排序, ITEM, DESCRIPTION, UNIT, QTY, [UNIT PRICE], AMOUNT, REMARKS, 明細連動) VALUES (N'{編號}', N'1', N'1', N'A', N'照明工程', N'式', 1, 1000, 1000, N'', 0)")
                         管理員執行(庫, $"INSERT INTO 合約報價明細表 (合約編號, 流水號, 料號, 排序, ITEM, DESCRIPTION, UNIT, QTY, 實際數量, REMARKS, [UNIT PRICE], AMOUNT, 工資成本單價, 工資報價單價, 材料成本單價, 材料報價單價, 材料係數) VALUES (N'{編號}', N'1', N'', N'1', N'A1', N'燈具', N'PCS', 10, 10, N'', 100, 1000, 10, 20, 50, 80, 1)")
                         ' a line with a part number whose first two specifications are ticked
                         管理員執行(庫, $"INSERT INTO 物料編碼庫 (群組碼, 料號原則, 原則說明, 單位) VALUES (N'A01', N'R{甲}', N'電纜{甲}', N'M')")
                         管理員執行(庫, $"INSERT INTO 物料資訊控制表 (群組碼, 料號原則, 規格庫編號, 規格庫抬頭指定) VALUES (N'A01', N'R{甲}', N'SQLB03', N'H{甲}')")
                         管理員執行(庫, $"INSERT INTO 規格庫抬頭 (規格庫抬頭指定, A1, A2, A3, A4, A5, A6, A7, A8, 語言) VALUES (N'H{甲}', N'線徑', N'芯數', N'材質', N'', N'', N'', N'', N'', N'繁體中文')")
                         管理員執行(庫, $"INSERT INTO 物料規格表 (群組碼, 料號原則, 料號, 圖檔編號, A1, A2, A3, 最低庫存量) VALUES (N'A01', N'R{甲}', N'M{甲}', N'', N'2.5', N'3', N'CU', 0)")
                         管理員執行(庫, $"INSERT INTO 合約報價明細表 (合約編號, 流水號, 料號, 排序, ITEM, DESCRIPTION, UNIT, QTY, 實際數量, REMARKS, [UNIT PRICE], AMOUNT, 工資成本單價, 工資報價單價, 材料成本單價, 材料報價單價, 材料係數, 預設, D1, D2, D3) VALUES (N'{編號}', N'2', N'M{甲}', N'2', N'A2', N'', N'M', 5, 5, N'', 10, 50, 1, 2, 5, 8, 1, 0, 1, 1, 0)")
                         Try
                             Dim f = 開啟審核(甲)
                             Dim 寬 = f.合約_dgv.Width
                             Assert.True(f.合約_dgv.Visible)
                             點列(f.合約_dgv, 0)
                             ' choosing a contract toggles both zooms: the list widens and hides
                             Assert.Equal(寬 + 400, f.合約_dgv.Width)
                             ' Clicking a row widens the list by 400 and hides it in the same
                             ' step.
                             Assert.False(f.合約_dgv.Visible)
                             f.縮放2_bt.PerformClick()
                             Assert.Equal(寬, f.合約_dgv.Width)
                             f.縮放1_bt.PerformClick()
                             Assert.True(f.合約_dgv.Visible)
                             f.縮放1_bt.PerformClick()
                             ' 縮放1_bt toggles the list's visibility, and it is back to hidden
                             ' after two clicks.
                             Assert.False(f.合約_dgv.Visible)
                             f.合約編號清單_bt.PerformClick()
                             Assert.True(f.合約_dgv.Visible)
                             ' The contract list button shows the list again with the keyword
                             ' cleared, and this contract is still listed.
                             Assert.Equal("", f.關鍵字搜尋_tb.Text)
                             Assert.True(列(f.合約_dgv, "合約編號", 編號) >= 0)
                             ' Both seeded detail lines of the contract are listed.
                             Assert.Equal(2, f.報價明細表_dgv.Rows.Count)
                             按(f.利潤表_ch)
                             Assert.True(f.利潤表_ch.Checked)
                             ' Turning the profit table on shows column 8.
                             Assert.True(f.報價明細表_dgv.Columns(8).Visible)
                             ' the contract loaded again with the profit table on shows its column 33
                             點列(f.合約_dgv, 列(f.合約_dgv, "合約編號", 編號))
                             Assert.True(f.報價明細表_dgv.Columns(33).Visible)
                             ' labour (9-12) and material (13-16) columns follow their boxes while the profit table is on
                             Assert.False(f.報價明細表_dgv.Columns(9).Visible)
                             按(f.工資_ch)
                             Assert.True(f.報價明細表_dgv.Columns(9).Visible)
                             Assert.False(f.報價明細表_dgv.Columns(13).Visible)
                             按(f.材料_ch)
                             Assert.True(f.報價明細表_dgv.Columns(13).Visible)
                             按(f.工資_ch)
                             ' Unticking 工資 hides the labour columns again while the profit table
                             ' stays on.
                             Assert.False(f.報價明細表_dgv.Columns(9).Visible)
                             按(f.利潤表_ch)
                             Assert.False(f.報價明細表_dgv.Columns(8).Visible)
                             ' Turning the profit table off hides the material columns too, even
                             ' though 材料 is still ticked.
                             Assert.False(f.報價明細表_dgv.Columns(13).Visible)
                             ' the description lists the ticked specifications, with their labels when 詳細資料2 is on
                             Dim 料 = 列(f.報價明細表_dgv, "料號", "M" & 甲)
                             ' The description is the family description followed by the values of
                             ' the ticked specifications, 2.5 and 3, joined with "、". The unticked
                             ' A3 value CU is left out.
                             Assert.Equal($"電纜{甲} 2.5、3", f.報價明細表_dgv.Rows(料).Cells("DESCRIPTION").Value.ToString)
                             按(f.詳細資料2_ch)
                             ' With 詳細資料2 on, each value is prefixed by its 規格庫抬頭 label: 線徑 for A1
                             ' and 芯數 for A2.
                             Assert.Equal($"電纜{甲} 線徑=2.5、芯數=3", f.報價明細表_dgv.Rows(料).Cells("DESCRIPTION").Value.ToString)
                             按(f.詳細資料2_ch)
                             Assert.Equal($"電纜{甲} 2.5、3", f.報價明細表_dgv.Rows(料).Cells("DESCRIPTION").Value.ToString)
                         Finally
                             關閉審核()
                         End Try
                     End Sub)
    End Sub
    <Fact>
    Public Sub 合約報價單審核_依序開啟兩個合約_各見其報價列()
        UiThread.Run(Sub()
                         Dim 甲 = 唯一()
                         ' Each contract gets its own 甲方, "A" or "B" added to 甲. A search on 甲
                         ' finds both of them.
                         Dim 編號 = {新合約(甲 & "A"), 新合約(甲 & "B")}
                         For i = 0 To 1
                             管理員執行(庫, $"INSERT INTO 合約報價明細表 (合約編號, 流水號, 料號, 排序, ITEM, DESCRIPTION, UNIT, QTY, 實際數量, REMARKS, [UNIT PRICE], AMOUNT, 工資成本單價, 工資報價單價, 材料成本單價, 材料報價單價, 材料係數) VALUES (N'{編號(i)}', N'1', N'', N'1', N'A{i}', N'燈具', N'PCS', 10, 10, N'', 0, 0, 0, 0, {50 * (i + 1)}, 0, 1)")
                         Next
                         Try
                             Dim f = 開啟審核(甲)
                             For i = 0 To 1
                                 點列(f.合約_dgv, 列(f.合約_dgv, "合約編號", 編號(i)))
                                 f.TabControl1.SelectedTab = f.工程合約報價明細_tc ' a user looks at the lines: their list is first shown now
                                 處理訊息()
                                 Assert.Equal(編號(i), f.合約編號_tb.Text)
                                 ' Exactly one line per contract shows that the second load keeps
                                 ' none of the first one's lines.
                                 Assert.Equal(1, f.報價明細表_dgv.Rows.Count)
                                 Assert.Equal("A" & i, f.報價明細表_dgv.Rows(0).Cells("ITEM").Value.ToString)
                                 ' Column 5 is expected to equal the seeded material cost: 50 for
                                 ' the first contract and 100 for the second.
                                 Assert.Equal(50 * (i + 1), CDec(f.報價明細表_dgv.Rows(0).Cells(5).Value)) ' material cost at the default rate 100
                                 Assert.False(f.報價係數_dgv.Columns("流水號").Visible OrElse f.報價總表_dgv.Columns("流水號").Visible) ' hidden by the code, still hidden once shown
                             Next
                         Finally
                             關閉審核()
                         End Try
                     End Sub)
    End Sub
    <Fact>
    Public Sub 合約報價單審核_開啟無報價列的合約()
        UiThread.Run(Sub()
                         Dim 甲 = 唯一()
                         Dim 編號 = 新合約(甲)
                         Try
                             ' The contract has no 合約報價總表 or 合約報價明細表 rows at all.
                             Dim f = 開啟審核(甲)
                             點列(f.合約_dgv, 0)
                             Assert.Equal(編號, f.合約編號_tb.Text)
                             ' Loading such a contract still fills in its number, and both quote
                             ' grids are simply empty.
                             Assert.Equal(0, f.報價總表_dgv.Rows.Count)
                             Assert.Equal(0, f.報價明細表_dgv.Rows.Count)
                         Finally
                             關閉審核()
                         End Try
                     End Sub)
    End Sub
End Class
