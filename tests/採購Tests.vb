Imports HX_VALMELOR_ERP_SYS
Imports HX_VALMELOR_ERP_SYS.SQL_Module

''' <summary>Purchase orders: 採購單編輯, 採購單驗收, 採購單歷史檔案, 樣品採購單編輯, 樣品採購單歷史檔案.</summary>
<Collection("UI")>
Public Class 採購Tests
    Private Const 庫 = "MIVETRO-GPS-ERP-SYS"

    ''' <summary>
    ''' xUnit creates a new instance of the class for every test, so 測試環境.啟動 runs once before each
    ''' one. Each test then deletes the fixed P9 keys it reuses and inserts its own rows, rather
    ''' than counting on an empty database.
    ''' </summary>
    Public Sub New()
        測試環境.啟動()
    End Sub

    ''' <summary>
    ''' Runs 列印, then returns the text of every .tsv file in the temp folder's Excel subdirectory
    ''' written since the call began, joined with line feeds. The start mark is one second early so
    ''' that a file stamped in the same second as the click still counts. With no new file the
    ''' result is an empty string, so the callers' Assert.Contains fails here instead of throwing.
    ''' </summary>
    Private Shared Function 列印內容(ByVal 列印 As Action) As String
        Dim 自 = DateTime.UtcNow.AddSeconds(-1)
        執行(列印)
        ' DirectoryInfo.GetFiles throws DirectoryNotFoundException when the folder is absent, so
        ' the print action must have created or used it by the time it returns.
        Dim 目錄 = New IO.DirectoryInfo(IO.Path.Combine(IO.Path.GetTempPath(), "Excel"))
        ' The file order is not defined, which is why callers only check that text is contained
        ' somewhere in the joined result.
        Return String.Join(vbLf, 目錄.GetFiles("*.tsv").Where(Function(x) x.LastWriteTimeUtc >= 自).Select(Function(x) IO.File.ReadAllText(x.FullName)))
    End Function

    ''' <summary>
    ''' Raises CellContentClick the way a click on a cell's content would, by invoking the protected
    ''' OnCellContentClick through reflection with the matching column and row index. Only the first
    ''' row whose cell text equals 值 is clicked. A grid without such a row ends in the exception,
    ''' which names the grid, so a missing order fails the test at once instead of leaving the form
    ''' unchanged.
    ''' </summary>
    Private Shared Sub 點內容(ByVal 清單 As DataGridView, ByVal 欄 As Integer, ByVal 值 As String)
        For Each 列 As DataGridViewRow In 清單.Rows
            ' The comparison is exact text equality, so a longer number that merely contains 值 is
            ' not clicked.
            If 列.Cells(欄).Value.ToString = 值 Then
                清單.GetType().GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(清單, {New DataGridViewCellEventArgs(欄, 列.Index)})
                ' Returning right after the click keeps later rows from being clicked, even if the
                ' handler rebuilt the grid.
                Return
            End If
        Next
        ' Reached only when no row matched, including when the grid is empty.
        Throw New Exception(值 & " not listed in " & 清單.Name)
    End Sub

    ''' <summary>An approved requisition with one line of a known material, and a supplier in category P9類.</summary>
    Private Shared Sub 已核請購單(ByVal 單號 As String)
        查("DELETE FROM 物料資訊控制表 WHERE 料號原則 = N'G9-R'; DELETE FROM 物料規格表 WHERE 料號 = N'P9-009'; DELETE FROM 供應商資料表 WHERE 供應商編碼 = N'P9S'; DELETE FROM 供應商類別管理 WHERE 編碼 = N'P9'")
        查("DELETE FROM 物料圖庫 WHERE 料號原則 = N'G9-R'; DELETE FROM 物料編碼庫 WHERE 料號原則 = N'G9-R'; DELETE FROM 物料編碼庫轉語言 WHERE 料號原則 = N'G9-R'")
        查("INSERT INTO 物料資訊控制表 (群組碼, 料號原則, 品名, 規格庫編號, 規格庫抬頭指定) VALUES (N'G9', N'G9-R', N'鋼板', N'SQLB03', N'P9H')")
        查("INSERT INTO 物料圖庫 (群組碼, 料號原則, 圖檔, 圖片流水號) VALUES (N'G9', N'G9-R', NULL, N'')")
        ' The 4×4 PNG stored here is the material picture that later tests expect back at 4×4 in
        ' grid image cells, picture boxes and the enlarged viewer. Its size is the only property
        ' of it that the tests check.
        Using 圖 As New System.Drawing.Bitmap(4, 4), ms As New IO.MemoryStream
            圖.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
            ' Picture bytes cannot go into the literal SQL string that 查 takes, so this update
            ' goes through SQL_Module's shared conn, SQL1 text and an @圖 parameter. The row was
            ' inserted with a NULL 圖檔 just before, so the UPDATE has a row to change.
            ConnOpen()
            SQL1 = "UPDATE 物料圖庫 SET 圖檔 = @圖 WHERE 料號原則 = N'G9-R'"
            ' MemoryStream.ToArray copies the whole written buffer whatever the stream position is
            ' after Save, so no rewind is needed.
            SQL參數("@圖", ms.ToArray())
            CmdSet_For_dr()
            ' The shared connection is closed here by hand, inside the Using block, so the next 查
            ' call starts from a closed conn.
            conn.Close()
        End Using
        查("INSERT INTO 物料編碼庫 (群組碼, 料號原則, 原則說明, 單位) VALUES (N'G9', N'G9-R', N'鋼板', N'PCS')")
        查("INSERT INTO 物料編碼庫轉語言 (群組碼, 料號原則, 品名, 語言) VALUES (N'G9', N'G9-R', N'鋼板', N'繁體中文')")
        查("INSERT INTO 物料規格表 (群組碼, 料號原則, 料號, A1, A2, A3, A4, A5, A6, A7, A8, 圖檔編號, 最低庫存量, 最高庫存量) VALUES (N'G9', N'G9-R', N'P9-009', N'3mm', N'', N'', N'', N'', N'', N'', N'', N'', 0, 0)")
        查("INSERT INTO 供應商資料表 (公司名, 供應商簡稱, 公司地址, 公司電話1, 聯繫人1郵箱, 供應商編碼, 公司傳真1) VALUES (N'P9供應商', N'P9', N'地址', N'0212', N'a@b.c', N'P9S', N'0213')")
        查("INSERT INTO 供應商類別管理 (編碼, 類別, 語言) VALUES (N'P9', N'P9類', N'繁體中文')")
        查("INSERT INTO 供應商類別管理 (編碼, 類別, 語言) VALUES (N'P9', N'P9 Kategori', N'Indonesian')")
        查("INSERT INTO 請購單控制表 (請購單號, 合約號, 申請人, 申請日期, 核准人, 核准日期, 需求日期, 乙方, 甲方, 立約日, 序號, 備註, 轉採) VALUES (N'" & 單號 & "', N'CT-9', N'系統管理員', N'2026/12/01-08:00:00', N'系統管理員', N'2026/12/02-08:00:00', N'2026/12/20', N'', N'', N'', N'', N'', 0)")
        查("INSERT INTO 請購單明細表 (請購單號, 群組碼, 料號, 項次, 備註, 數量, 單位, 用途, 群組原則, 已採購) VALUES (N'" & 單號 & "', N'G9', N'P9-009', N'01', N'', 4, N'PCS', N'', N'G9-R', 0)")
    End Sub

    ''' <summary>
    ''' Turns an approved requisition into a new order. The test picks the requisition, sets
    ''' company, category and supplier, gives the single line the value 250 through the 表頭(26) cell,
    ''' ticks all lines and generates. The new number must fit the pattern below, the control row
    ''' must hold P9S, and the detail row must hold the part and 250.
    ''' </summary>
    <Fact>
    Public Sub 採購單編輯_由請購單生成採購單()
        UiThread.Run(Sub()
                         已核請購單("PR-P9-C01")
                         ' 以管理員登入 returns the main form, whose menu items open the screens under
                         ' test.
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.採購單編輯_tsm.PerformClick())
                         ' The test reads the screen through the default instance that My.Forms
                         ' keeps, so the controls checked are the ones that menu item showed.
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.採購單編輯
                         Try
                             ' 供應商類別管理 holds two P9 rows, one per language, and exactly one may
                             ' appear in the category list.
                             Assert.Equal(1, f.類別管理_cb.Items.Cast(Of Object).Count(Function(x) x.ToString.StartsWith("P9")))
                             執行(Sub() 點內容(f.請購單_dgv, 0, "PR-P9-C01"))
                             ' The requisition has one detail line, so the order grid must load
                             ' exactly one row.
                             Assert.Equal(1, f.明細_dgv.Rows.Count)
                             ' The company text is set directly, without 執行. The number prefix
                             ' asserted further down depends on which company is chosen.
                             f.選擇公司_cb.Text = "Contoso Manufacturing Co"
                             ' IndexOf returns -1 when the text is absent, and SelectedIndex = -1
                             ' clears the selection. The next assertion then fails, because no
                             ' supplier code is filled in.
                             f.類別管理_cb.SelectedIndex = f.類別管理_cb.Items.IndexOf("P9類")
                             f.廠商_cb.SelectedIndex = f.廠商_cb.Items.IndexOf("P9供應商")
                             ' Choosing the supplier by name must fill in its code from 供應商資料表.
                             Assert.Equal("P9S", f.供應商編碼_tb.Text)
                             ' The value written here is the one expected back in the 單價 column of
                             ' 採購單明細表 after generation.
                             f.明細_dgv.Rows(0).Cells(表頭(26)).Value = 250
                             執行(Sub() f.全部選擇_bt.PerformClick())
                             執行(Sub() f.生成採購單_bt.PerformClick())
                             ' The generated number is read back from the form and used to query
                             ' the saved rows.
                             Dim 單號 = f.採購單號_tb.Text
                             ' Eight digits, then a three-digit sequence, after the prefix that
                             ' the chosen company gives.
                             Assert.Matches("^HXI-C-\d{8}-\d{3}$", 單號)
                             ' 查 returns the result as text, so Contains checks that the supplier
                             ' code appears in the selected column.
                             Assert.Contains("P9S", 查("SELECT 供應商編號 FROM 採購單控制表 WHERE 採購單號 = N'" & 單號 & "'"))
                             ' Part, quantity and price come back in one result. Each value is
                             ' then checked only for presence.
                             Dim 明細 = 查("SELECT 料號, 數量, 單價 FROM 採購單明細表 WHERE 採購單號 = N'" & 單號 & "'")
                             ' The part from the requisition line must reach the order detail.
                             Assert.Contains("P9-009", 明細)
                             ' The typed 250, not the zero that a fresh line starts with, must be
                             ' stored.
                             Assert.Contains("250", 明細)
                             ' Once its only line is on an order, the requisition must leave the
                             ' list of requisitions still waiting to be ordered.
                             Assert.DoesNotContain("PR-P9-C01", String.Join(",", f.請購單_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString)))
                         Finally
                             ' Closing in Finally keeps a failed assertion from leaving the
                             ' default form open for the next test.
                             f.Close()
                         End Try
                     End Sub)
    End Sub
    ''' <summary>An approved order of one line of material P9-009 from supplier P9S.</summary>
    Private Shared Sub 已核採購單(ByVal 單號 As String, ByVal 請購單號 As String)
        已核請購單(請購單號)
        查("INSERT INTO 採購單控制表 (請購單號, 採購單號, 核准日期, 供應商編號, 需求日期, 使用地點, 核對日期, DISC, 稅, PPN, 核對員, 核准, 一級核准, 詢價員, 尋價日期, 圖片編碼, 驗證碼, 一級核准核准日期, 採購員, 採購日期, 一級核准簽名檔編號) VALUES (N'" & 請購單號 & "', N'" & 單號 & "', N'2026/12/05-08:00:00', N'P9S', N'2026/12/20', N'工地', N'', 0, 1, 10, N'', N'系統管理員', N'系統管理員', N'', N'', N'', N'V9', N'2026/12/04-08:00:00', N'系統管理員', N'2026/12/03-08:00:00', N'')")
        查("INSERT INTO 採購單明細表 (請購單號, 採購單號, 合約號, 群組碼, 料號原則, 料號, 項次, 數量, 單價, 備註, 單位, 申請人, 已收貨, 已入庫) VALUES (N'" & 請購單號 & "', N'" & 單號 & "', N'CT-9', N'G9', N'G9-R', N'P9-009', N'01', 4, 250, N'', N'PCS', N'系統管理員', 0, 0)")
    End Sub

    ''' <summary>
    ''' Receiving an approved order. Pressing confirm with nothing ticked must change nothing.
    ''' Ticking the line and confirming again must mark it received with the receiver, move the
    ''' order out of the approved list and into the not-yet-stored list.
    ''' </summary>
    <Fact>
    Public Sub 採購單驗收_勾選收貨()
        UiThread.Run(Sub()
                         已核採購單("HXI-C-P9-R01", "PR-P9-R01")
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.入庫驗收單_tsm.PerformClick())
                         ' The receiving screen is reached through the 入庫驗收單 menu item.
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.採購單驗收
                         Try
                             執行(Sub() 點列(f.已核准_dgv, 0, "HXI-C-P9-R01"))
                             ' The approved order has one detail line, so one row is expected
                             ' after it is picked.
                             Assert.Equal(1, f.明細_dgv.Rows.Count)
                             執行(Sub() f.確定收貨_bt.PerformClick())
                             ' Replace turns a 0 into "False", so the check holds whether 查
                             ' renders the bit column as 0 or as False. The line must still be
                             ' unreceived after a confirm with no tick.
                             Assert.Contains("False", 查("SELECT 已收貨 FROM 採購單明細表 WHERE 採購單號 = N'HXI-C-P9-R01'").Replace("0", "False"))
                             ' Setting the tick cell reached through 表頭(25) stands in for the user
                             ' ticking the line.
                             f.明細_dgv.Rows(0).Cells(表頭(25)).Value = True
                             執行(Sub() f.確定收貨_bt.PerformClick())
                             ' The AND 已收貨 = 1 filter means the receiver is only found if the same
                             ' confirm both set the flag and recorded the receiver.
                             Assert.Contains("系統管理員", 查("SELECT 收貨人 FROM 採購單明細表 WHERE 採購單號 = N'HXI-C-P9-R01' AND 已收貨 = 1"))
                             ' An order whose lines are all received must drop out of the approved
                             ' list.
                             Assert.DoesNotContain("HXI-C-P9-R01", 列出(f.已核准_dgv))
                             ' In 未入庫_dgv the order number sits in the column reached through
                             ' 表頭(18). Any is enough here, because each order line gives a row.
                             Assert.True(f.未入庫_dgv.Rows.Cast(Of DataGridViewRow).Any(Function(r) r.Cells(表頭(18)).Value.ToString = "HXI-C-P9-R01"))
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub

    ''' <summary>
    ''' The order history screen. Picking an approved order must fill its number, supplier name and
    ''' one detail line, and printing must export a file that names the order and the supplier.
    ''' </summary>
    <Fact>
    Public Sub 採購單歷史檔案_看已核准採購單()
        UiThread.Run(Sub()
                         已核採購單("HXI-C-P9-H01", "PR-P9-H01")
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.採購單一覽表_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.採購單歷史檔案
                         Try
                             執行(Sub() 點內容(f.已核准_dgv, 0, "HXI-C-P9-H01"))
                             ' The number text box must show the picked order, not an empty or
                             ' earlier one.
                             Assert.Equal("HXI-C-P9-H01", f.採購單號_tb.Text)
                             ' The supplier name is looked up from the stored code P9S.
                             Assert.Equal("P9供應商", f.廠商_cb.Text)
                             Assert.Equal(1, f.明細_dgv.Rows.Count)
                             ' Column 9 holds the line amount, quantity times price: 4 × 250 =
                             ' 1000. Val parses the leading number of the cell text.
                             Assert.Equal(1000, Val(f.明細_dgv.Rows(0).Cells(9).Value.ToString))
                             ' Printing is checked through the exported .tsv text, which 列印內容
                             ' gathers.
                             Dim 表 = 列印內容(Sub() f.確認列印_bt.PerformClick())
                             Assert.Contains("HXI-C-P9-H01", 表)
                             Assert.Contains("P9供應商", 表)
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub
    ''' <summary>
    ''' A sample requisition turned into a sample order. The flow matches the ordinary order, but
    ''' the number has no "-C" part and the rows go to the sample tables, keyed by 行政物料請購單號.
    ''' </summary>
    <Fact>
    Public Sub 樣品採購單編輯_由樣品請購單生成()
        UiThread.Run(Sub()
                         已核請購單("PR-P9-S00")
                         查("INSERT INTO 樣品請購單控制表 (請購單號, 申請人, 申請日期, 核准人, 核准日期, 轉採) VALUES (N'SR-P9-G01', N'系統管理員', N'2026/12/01-08:00:00', N'系統管理員', N'2026/12/02-08:00:00', 0)")
                         查("INSERT INTO 樣品請購單明細表 (請購單號, 項次, 品名, 規格, 備註, 數量, 單位, 用途, 已採購) VALUES (N'SR-P9-G01', N'01', N'樣品G', N'A4', N'', 3, N'PCS', N'', 0)")
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.樣品採購單生成_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.樣品採購單編輯
                         Try
                             執行(Sub() 點內容(f.請購單_dgv, 0, "SR-P9-G01"))
                             ' The sample requisition has one line, so one row is expected.
                             Assert.Equal(1, f.明細_dgv.Rows.Count)
                             f.選擇公司_cb.Text = "PT MIVENO INDUSTRIAL"
                             f.類別管理_cb.SelectedIndex = f.類別管理_cb.Items.IndexOf("P9類")
                             f.廠商_cb.SelectedIndex = f.廠商_cb.Items.IndexOf("P9供應商")
                             Assert.Equal("P9S", f.供應商編碼_tb.Text)
                             ' The value 40 is later required on the saved sample line, in the 單價
                             ' = 40 filter.
                             f.明細_dgv.Rows(0).Cells(表頭(26)).Value = 40
                             執行(Sub() f.全部選擇_bt.PerformClick())
                             執行(Sub() f.生成採購單_bt.PerformClick())
                             Dim 單號 = f.採購單號_tb.Text
                             ' With this company the number takes the prefix without the "-C"
                             ' segment.
                             Assert.Matches("^HXI-\d{8}-\d{3}$", 單號)
                             ' The sample order is looked up by its own number in 行政物料請購單號, not by
                             ' the requisition number.
                             Assert.Contains("P9S", 查("SELECT 供應商編號 FROM 樣品採購單控制表 WHERE 行政物料請購單號 = N'" & 單號 & "'"))
                             ' The filter on 單價 = 40 makes the line count only if the edited value
                             ' was saved.
                             Assert.Contains("樣品G", 查("SELECT 品名, 單價 FROM 樣品採購單明細表 WHERE 行政物料請購單號 = N'" & 單號 & "' AND 單價 = 40"))
                             ' The ordered sample requisition must leave the waiting list.
                             Assert.DoesNotContain("SR-P9-G01", 列出(f.請購單_dgv))
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub

    ''' <summary>
    ''' Sample order history. Picking an approved sample order must show its supplier and its single
    ''' line by name, and printing must name the order.
    ''' </summary>
    <Fact>
    Public Sub 樣品採購單歷史檔案_看已核准樣品採購單()
        UiThread.Run(Sub()
                         已核請購單("PR-P9-S01")
                         查("INSERT INTO 樣品採購單控制表 (請購單號, 行政物料請購單號, 驗證碼, 核准, 供應商編號, 需求日期, 使用地點, 核對日期, DISC, 稅, PPN, 核對員, 詢價員, 尋價日期, 圖片編碼, 一級核准, 一級核准核准日期, 核准日期, 採購員, 採購日期, 一級核准簽名檔編號) VALUES (N'SR-P9-H1', N'HXI-P9-H01', N'V9', N'系統管理員', N'P9S', N'2026/12/20', N'工地', N'', 0, 1, 10, N'', N'', N'', N'', N'系統管理員', N'2026/12/04-08:00:00', N'2026/12/05-08:00:00', N'系統管理員', N'2026/12/03-08:00:00', N'')")
                         查("INSERT INTO 樣品採購單明細表 (行政物料請購單號, 項次, 品名, 規格, 備註, 單價, 數量, 單位, 申請人, 樣品請購單號) VALUES (N'HXI-P9-H01', N'01', N'樣品H', N'A4', N'', 30, 2, N'PCS', N'系統管理員', N'SR-P9-H1')")
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.樣品採購單一覽表_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.樣品採購單歷史檔案
                         Try
                             執行(Sub() 點內容(f.已核准_dgv, 0, "HXI-P9-H01"))
                             ' The supplier shown is looked up from the stored code P9S.
                             Assert.Equal("P9供應商", f.廠商_cb.Text)
                             Assert.Equal(1, f.明細_dgv.Rows.Count)
                             ' The column reached through 表頭(12) holds the sample's item name in
                             ' this grid.
                             Assert.Equal("樣品H", f.明細_dgv.Rows(0).Cells(表頭(12)).Value.ToString)
                             ' Only the order number is checked in the exported text.
                             Assert.Contains("HXI-P9-H01", 列印內容(Sub() f.確認列印_bt.PerformClick()))
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub
    ''' <summary>No order without a supplier; an unapproved order picked from 採購單_dgv is saved with its edited price.</summary>
    <Fact>
    Public Sub 採購單編輯_缺供應商不生成_修改存檔()
        ' The setup gives two requisitions: PR-P9-C02 is only approved, and PR-P9-C03 already has
        ' an unapproved order, HXI-C-P9-E01, priced at 100.
        UiThread.Run(Sub()
                         已核請購單("PR-P9-C02")
                         查("INSERT INTO 採購單控制表 (請購單號, 採購單號, 核准日期, 供應商編號, 需求日期, 使用地點, 核對日期, DISC, 稅, PPN, 核對員, 核准, 一級核准, 詢價員, 尋價日期, 圖片編碼, 驗證碼, 一級核准核准日期, 採購員, 採購日期, 一級核准簽名檔編號) VALUES (N'PR-P9-C03', N'HXI-C-P9-E01', N'', N'P9S', N'2026/12/20', N'工地', N'', 0, 1, 10, N'', N'', N'', N'', N'', N'', N'', N'', N'系統管理員', N'2026/12/03-08:00:00', N'')")
                         查("INSERT INTO 採購單明細表 (請購單號, 採購單號, 合約號, 群組碼, 料號原則, 料號, 項次, 數量, 單價, 備註, 單位, 申請人, 已收貨, 已入庫) VALUES (N'PR-P9-C03', N'HXI-C-P9-E01', N'CT-9', N'G9', N'G9-R', N'P9-009', N'01', 4, 100, N'', N'PCS', N'系統管理員', 0, 0)")
                         ' Generating without category or supplier must be refused with "資料不完整",
                         ' and no order may be written for PR-P9-C02.
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.採購單編輯_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.採購單編輯
                         Try
                             執行(Sub() 點內容(f.請購單_dgv, 0, "PR-P9-C02"))
                             ' Only the company is set, so category and supplier stay empty. That
                             ' is the incomplete case tested next.
                             f.選擇公司_cb.Text = "Contoso Manufacturing Co"
                             執行(Sub() f.全部選擇_bt.PerformClick())
                             ' 執行 returns text from the action, and here it must carry the refusal
                             ' message.
                             Assert.Contains("資料不完整", 執行(Sub() f.生成採購單_bt.PerformClick()))
                             ' A refused generation must not leave even a partial control row.
                             Assert.DoesNotContain("PR-P9-C02", 查("SELECT 請購單號 FROM 採購單控制表 WHERE 請購單號 = N'PR-P9-C02'"))
                             ' The requisition must stay waiting after the refusal.
                             Assert.Contains("PR-P9-C02", 列出(f.請購單_dgv))
                             執行(Sub() 點內容(f.採購單_dgv, 0, "HXI-C-P9-E01"))
                             ' Opening an existing order from 採購單_dgv must load its supplier name
                             ' from the stored code.
                             Assert.Equal("P9供應商", f.廠商_cb.Text)
                             Assert.Equal(1, f.明細_dgv.Rows.Count)
                             ' Printing as a quotation needs an order number, which the opened
                             ' order now supplies.
                             Assert.Contains("HXI-C-P9-E01", 列印內容(Sub() f.列印成詢價單_bt.PerformClick()))
                             執行(Sub() 點列(f.明細_dgv, f.明細_dgv.Columns("料號").Index, "P9-009"))
                             ' Selecting the line must load the material's picture, which 已核請購單
                             ' stored.
                             Assert.NotNull(f.物料圖1_pb.Image)
                             執行(Sub() f.料號_bt.PerformClick())
                             ' The part button must show the price-history panel.
                             Assert.True(f.歷史單價_P.Visible)
                             ' At least one point is expected, because this order's own line for
                             ' P9-009 priced at 100 is already stored.
                             Assert.True(f.Chart1.Series(0).Points.Count >= 1)
                             ' The value typed through 表頭(26) is the new price to be saved.
                             f.明細_dgv.Rows(0).Cells(表頭(26)).Value = 120
                             ' For an order opened from 採購單_dgv, the same generate button saves
                             ' the open order and reports "已存檔" instead of creating a new one.
                             Assert.Equal("已存檔", 執行(Sub() f.生成採購單_bt.PerformClick()))
                             ' The stored 單價 must now hold the edited 120.
                             Assert.Contains("120", 查("SELECT 單價 FROM 採購單明細表 WHERE 採購單號 = N'HXI-C-P9-E01'"))
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub
    ''' <summary>
    ''' A designated-storage request for received lines. The add button stays disabled until a
    ''' request is opened. Ticking the received line and adding it must write a 倉儲明細表 row into the
    ''' warehouse named by the requisition's 用途 and mark the line stored. Completing must report the
    ''' number and enable opening a new one.
    ''' </summary>
    <Fact>
    Public Sub 採購單驗收_已收貨項目開立指定入庫申請單()
        UiThread.Run(Sub()
                         已核採購單("HXI-C-P9-W01", "PR-P9-W01")
                         查("UPDATE 採購單明細表 SET 已收貨 = 1 WHERE 採購單號 = N'HXI-C-P9-W01'")
                         查("UPDATE 請購單明細表 SET 用途 = N'P9W2' WHERE 請購單號 = N'PR-P9-W01'")
                         查("DELETE FROM 倉儲分區控制表 WHERE 倉名編號 = N'P9W2'")
                         查("INSERT INTO 倉儲分區控制表 (倉名, 倉級, CXL, 倉名編號) VALUES (N'P9倉2', N'2', N'0', N'P9W2')")
                         ' The setup has already marked the line received and pointed the
                         ' requisition's 用途 at warehouse code P9W2.
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.入庫驗收單_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.採購單驗收
                         Try
                             ' No request is open yet, so adding lines must not be possible.
                             Assert.False(f.選定內容加入指定入庫申請單_bt.Enabled)
                             執行(Sub() f.開立指定入庫單_bt.PerformClick())
                             ' Opening a request fills in its number, which starts with "WH-".
                             Dim 單號 = f.指定入庫單號_tb.Text
                             Assert.StartsWith("WH-", 單號)
                             ' Single fails if the order appears in the not-yet-stored list zero
                             ' times or more than once. This order has exactly one received line.
                             Dim 列 = f.未入庫_dgv.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells(表頭(18)).Value.ToString = "HXI-C-P9-W01")
                             列.Cells(表頭(44)).Value = True
                             執行(Sub() f.選定內容加入指定入庫申請單_bt.PerformClick())
                             ' The warehouse rows are found by the request number stored in 執行單號.
                             Dim 倉 = 查("SELECT 料號, 入庫, 倉名編號 FROM 倉儲明細表 WHERE 執行單號 = N'" & 單號 & "'")
                             Assert.Contains("P9-009", 倉)
                             ' P9W2 only appears here if the warehouse was taken from the
                             ' requisition line's 用途.
                             Assert.Contains("P9W2", 倉)
                             ' The order line must carry the request number and have 已入庫 set in
                             ' the same update.
                             Assert.Contains(單號, 查("SELECT 指定入庫單號 FROM 採購單明細表 WHERE 採購單號 = N'HXI-C-P9-W01' AND 已入庫 = 1"))
                             ' A stored line must leave the not-yet-stored list.
                             Assert.False(f.未入庫_dgv.Rows.Cast(Of DataGridViewRow).Any(Function(r) r.Cells(表頭(18)).Value.ToString = "HXI-C-P9-W01"))
                             ' The completion message must contain the request number.
                             Assert.Contains(單號, 執行(Sub() f.指定入庫申請單建立完成_bt.PerformClick()))
                             ' After completion a new request can be opened again.
                             Assert.True(f.開立指定入庫單_bt.Enabled)
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub
    ''' <summary>An unapproved sample order is saved with its edited price and sent out for quotation; unticked lines go back to their requisition; with none left the order is removed.</summary>
    <Fact>
    Public Sub 樣品採購單編輯_修改存檔_詢價單與退回請購單()
        ' The sample requisition SR-P9-B1 starts with 轉採 = 1 and its line with 已採購 = 1, as it
        ' would be once ordered. The unapproved sample order HXI-P9-B01 holds that line at 31.5 ×
        ' 3.
        UiThread.Run(Sub()
                         已核請購單("PR-P9-S02")
                         查("INSERT INTO 樣品請購單控制表 (請購單號, 申請人, 申請日期, 核准人, 核准日期, 轉採) VALUES (N'SR-P9-B1', N'系統管理員', N'2026/12/01-08:00:00', N'系統管理員', N'2026/12/02-08:00:00', 1)")
                         查("INSERT INTO 樣品請購單明細表 (請購單號, 項次, 品名, 規格, 備註, 數量, 單位, 用途, 已採購) VALUES (N'SR-P9-B1', N'01', N'樣品B', N'A5', N'', 3, N'PCS', N'', 1)")
                         查("INSERT INTO 樣品採購單控制表 (請購單號, 行政物料請購單號, 驗證碼, 核准, 供應商編號, 需求日期, 使用地點, 核對日期, DISC, 稅, PPN, 核對員, 詢價員, 尋價日期, 圖片編碼, 一級核准, 一級核准核准日期, 核准日期, 採購員, 採購日期, 一級核准簽名檔編號) VALUES (N'SR-P9-B1', N'HXI-P9-B01', N'', N'', N'P9S', N'2026/12/20', N'工地', N'', 0, 1, 10, N'', N'', N'', N'', N'', N'', N'', N'系統管理員', N'2026/12/03-08:00:00', N'')")
                         查("INSERT INTO 樣品採購單明細表 (行政物料請購單號, 項次, 品名, 規格, 備註, 單價, 數量, 單位, 申請人, 樣品請購單號) VALUES (N'HXI-P9-B01', N'01', N'樣品B', N'A5', N'', 31.5, 3, N'PCS', N'系統管理員', N'SR-P9-B1')")
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.樣品採購單生成_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.樣品採購單編輯
                         Try
                             ' A requisition already turned into an order, with 轉採 = 1, must not
                             ' be offered again.
                             Assert.DoesNotContain("SR-P9-B1", 列出(f.請購單_dgv))
                             執行(Sub() 點內容(f.採購單_dgv, 0, "HXI-P9-B01"))
                             ' Opening the existing sample order loads its one line.
                             Assert.Equal(1, f.明細_dgv.Rows.Count)
                             ' 3 × 31.5 = 94.5 plus 10 % tax, not rounded before the tax
                             Assert.Equal("104", f.總金額_tb.Text)
                             ' The value 45 typed here must reach the stored 單價 through the save
                             ' button of the modified order.
                             f.明細_dgv.Rows(0).Cells(表頭(26)).Value = 45
                             執行(Sub() f.修改的採購單存檔_bt.PerformClick())
                             ' Only the saved value is checked, so a total recalculation here is
                             ' not asserted.
                             Assert.Contains("45", 查("SELECT 單價 FROM 樣品採購單明細表 WHERE 行政物料請購單號 = N'HXI-P9-B01'"))
                             ' The quotation export must name the opened order.
                             Assert.Contains("HXI-P9-B01", 列印內容(Sub() f.列印成詢價單_bt.PerformClick()))
                             執行(Sub() f.全部取消_bt.PerformClick())
                             執行(Sub() f.退回請購訂單_bt.PerformClick())
                             ' With every line unticked, returning sends all of them back, and the
                             ' whole order, control row and detail rows, must be deleted.
                             Assert.DoesNotContain("HXI-P9-B01", 查("SELECT 行政物料請購單號 FROM 樣品採購單控制表 WHERE 行政物料請購單號 = N'HXI-P9-B01'"))
                             Assert.DoesNotContain("樣品B", 查("SELECT 品名 FROM 樣品採購單明細表 WHERE 行政物料請購單號 = N'HXI-P9-B01'"))
                             ' The returned line must be open again on its requisition, with 已採購 =
                             ' 0.
                             Assert.Contains("樣品B", 查("SELECT 品名 FROM 樣品請購單明細表 WHERE 請購單號 = N'SR-P9-B1' AND 已採購 = 0"))
                             ' Once its line is back, the requisition is listed as waiting again.
                             Assert.Contains("SR-P9-B1", 列出(f.請購單_dgv))
                             ' The deleted order must leave the list of editable orders.
                             Assert.DoesNotContain("HXI-P9-B01", 列出(f.採購單_dgv))
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub
    ''' <summary>A voided order is listed apart from the approved ones and shows its own supplier, not the one of the order opened before.</summary>
    <Fact>
    Public Sub 採購單歷史檔案_作廢單另列且顯示其供應商()
        ' The setup voids order X01 by setting 核准 to text that begins with 作廢, and adds order X02
        ' from a second supplier, P9S2.
        UiThread.Run(Sub()
                         已核採購單("HXI-C-P9-X01", "PR-P9-X01")
                         查("UPDATE 採購單控制表 SET 核准 = N'作廢-系統管理員' WHERE 採購單號 = N'HXI-C-P9-X01'")
                         查("INSERT INTO 供應商資料表 (公司名, 供應商簡稱, 公司地址, 公司電話1, 聯繫人1郵箱, 供應商編碼, 公司傳真1) VALUES (N'P9另一家', N'P9B', N'', N'', N'', N'P9S2', N'')")
                         查("INSERT INTO 採購單控制表 (請購單號, 採購單號, 核准日期, 供應商編號, 需求日期, 使用地點, 核對日期, DISC, 稅, PPN, 核對員, 核准, 一級核准, 詢價員, 尋價日期, 圖片編碼, 驗證碼, 一級核准核准日期, 採購員, 採購日期, 一級核准簽名檔編號) VALUES (N'PR-P9-X02', N'HXI-C-P9-X02', N'2026/12/05-08:00:00', N'P9S2', N'2026/12/20', N'工地', N'', 0, 1, 10, N'', N'系統管理員', N'系統管理員', N'', N'', N'', N'V8', N'2026/12/04-08:00:00', N'系統管理員', N'2026/12/03-08:00:00', N'')")
                         ' X02 is opened first so that the later check shows whether opening X01
                         ' replaces the supplier name, or leaves the name from X02 in place.
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.採購單一覽表_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.採購單歷史檔案
                         Try
                             ' A voided order must not appear among the approved ones.
                             Assert.DoesNotContain("HXI-C-P9-X01", 列出(f.已核准_dgv))
                             執行(Sub() 點內容(f.已核准_dgv, 0, "HXI-C-P9-X02"))
                             ' The second supplier's name proves that the supplier box follows the
                             ' opened order.
                             Assert.Equal("P9另一家", f.廠商_cb.Text)
                             執行(Sub() 點內容(f.已作廢_dgv, 0, "HXI-C-P9-X01"))
                             Assert.Equal("HXI-C-P9-X01", f.採購單號_tb.Text)
                             ' After X02, the supplier must switch back to the one for X01's own
                             ' code.
                             Assert.Equal("P9供應商", f.廠商_cb.Text)
                             ' The voided order still shows its detail line.
                             Assert.Equal(1, f.明細_dgv.Rows.Count)
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub
    ''' <summary>Browsing a material group shows the picture and specs; a part lists its ordered lines not yet arrived, which open for receiving.</summary>
    <Fact>
    Public Sub 採購單驗收_物料瀏覽_未到貨明細()
        ' 物料群組 gets a G9 row so that the group combo can offer G9.
        UiThread.Run(Sub()
                         已核採購單("HXI-C-P9-M01", "PR-P9-M01")
                         查("DELETE FROM 物料群組 WHERE 群組碼 = N'G9'")
                         查("INSERT INTO 物料群組 (群組碼, 群組名稱_中, 群組名稱_英, 群組名稱_印) VALUES (N'G9', N'板材', N'Plate', N'Pelat')")
                         ' The path tested is: group combo, then the material rule in 物料清單_dgv,
                         ' then the part in 物料規格_dgv, then the ordered lines not yet arrived.
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.入庫驗收單_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.採購單驗收
                         Try
                             執行(Sub() f.群組編碼_cb.SelectedIndex = f.群組編碼_cb.Items.IndexOf("G9"))
                             執行(Sub() 點列(f.物料清單_dgv, 4, "G9-R"))
                             ' Choosing the material rule G9-R must load its stored picture.
                             Assert.NotNull(f.物料圖檔_pb.Image)
                             執行(Sub() 點列(f.物料規格_dgv, f.物料規格_dgv.Columns("Nomor_Bagian").Index, "P9-009"))
                             ' The approved and unreceived order line for P9-009 must be listed
                             ' for the part.
                             Assert.Contains("HXI-C-P9-M01", 列出(f.無料明細_dgv))
                             執行(Sub() 點列(f.無料明細_dgv, 0, "HXI-C-P9-M01"))
                             ' Clicking that line must open the order for receiving, filling the
                             ' second number box.
                             Assert.Equal("HXI-C-P9-M01", f.採購單號1_tb.Text)
                             ' The opened order shows its one detail line.
                             Assert.Equal(1, f.明細_dgv.Rows.Count)
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub

    ''' <summary>Stores a w x h picture as supervisor signature 編號 in HX主管簽名檔管理.</summary>
    Private Shared Sub 簽名圖(ByVal 編號 As String, ByVal w As Integer, ByVal h As Integer)
        查("DELETE FROM HX主管簽名檔管理 WHERE 圖片流水號 = N'" & 編號 & "'")
        查("INSERT INTO HX主管簽名檔管理 (簽名檔圖片, 圖片流水號, 簽名檔人名) VALUES (NULL, N'" & 編號 & "', N'系統管理員')")
        ' Bitmap(w, h) gives a picture of exactly that size, and callers use different widths so
        ' that each signature box can be matched to its own picture.
        Using 圖 As New System.Drawing.Bitmap(w, h), ms As New IO.MemoryStream
            圖.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
            ' The signature row was inserted with a NULL picture just before, and the bytes go in
            ' through the shared parameter path, as the material picture does.
            ConnOpen()
            SQL1 = "UPDATE HX主管簽名檔管理 SET 簽名檔圖片 = @圖 WHERE 圖片流水號 = N'" & 編號 & "'"
            SQL參數("@圖", ms.ToArray())
            CmdSet_For_dr()
            ' The shared connection is closed before the stream and bitmap are disposed.
            conn.Close()
        End Using
    End Sub

    ''' <summary>Size of the picture a list's picture cell shows.</summary>
    Private Shared Function 格圖尺寸(ByVal 格 As DataGridViewCell) As System.Drawing.Size
        ' FormattedValue of an image cell is cast to Image, so a cell showing anything else throws
        ' InvalidCastException here.
        Return CType(格.FormattedValue, System.Drawing.Image).Size
    End Function

    ''' <summary>Clicks a control as the user does (a check box toggles, then its Click handler runs).</summary>
    Private Shared Sub 按(ByVal 控制項 As Control)
        執行(Sub() 控制項.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(控制項, {EventArgs.Empty}))
    End Sub

    ''' <summary>Selects the given cells of a grid and releases the mouse over it, as a user marking amounts does; returns the status bar total.</summary>
    Private Shared Function 選取合計(ByVal 主 As Global.HX_VALMELOR_ERP_SYS.HX_VALMELOR_ERP_SYS, ByVal 清單 As DataGridView, ByVal 欄 As Integer) As String
        清單.ClearSelection()
        ' Every row's cell in column 欄 is selected after clearing the old selection, so the total
        ' covers exactly that column.
        For Each 列 As DataGridViewRow In 清單.Rows
            列.Cells(欄).Selected = True
        Next
        執行(Sub() 清單.GetType().GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(清單, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)}))
        ' The total is read from the main form's status label, which the grid's mouse-up handling
        ' on the child form is expected to update.
        Return 主.合計_TSSL.Text
    End Function

    ''' <summary>Clicks a picture box that opens 圖片放大視窗 (modal); returns the size of the picture shown there and closes it.</summary>
    Private Shared Function 放大圖尺寸(ByVal 圖框 As PictureBox) As System.Drawing.Size
        ' Stays Size.Empty if no enlarged window ever appeared, so the caller's size check then
        ' fails instead of the test hanging.
        Dim 尺寸 As System.Drawing.Size = System.Drawing.Size.Empty
        ' A WinForms timer ticks on the UI thread. Its ticks still run while the modal window's
        ' own message loop runs inside 按.
        Dim 計時 As New System.Windows.Forms.Timer With {.Interval = 100}
        ' Each tick looks for a visible enlarged window. Once it finds one, it stops the timer,
        ' records the picture size and closes the window. Closing ends the modal call, so 按
        ' returns.
        AddHandler 計時.Tick, Sub()
                                ' Visible is required, so a hidden instance left over from earlier
                                ' is not taken.
                                Dim 窗 = Application.OpenForms.OfType(Of 圖片放大視窗)().FirstOrDefault(Function(x) x.Visible)
                                ' Until the window shows, the tick does nothing and waits for the
                                ' next interval.
                                If 窗 Is Nothing Then Return
                                計時.Stop()
                                尺寸 = 窗.PictureBox1.Image.Size
                                窗.Close()
                            End Sub
        計時.Start()
        ' Stopping in Finally keeps the timer from firing during later steps if the click throws.
        Try
            按(圖框)
        Finally
            計時.Stop()
        End Try
        ' The size recorded by the tick, or Size.Empty when no window opened.
        Return 尺寸
    End Function

    ''' <summary>True when the top-left module of the QR code drawn in the box is black (a finder pattern).</summary>
    Private Shared Function 有QR碼(ByVal 圖框 As PictureBox) As Boolean
        ' GetPixel(2, 2) reads a pixel near the top-left corner. The cast to Bitmap throws if the
        ' box holds another kind of Image.
        Return 圖框.Image IsNot Nothing AndAlso CType(圖框.Image, System.Drawing.Bitmap).GetPixel(2, 2).ToArgb = System.Drawing.Color.Black.ToArgb
    End Function

    ''' <summary>
    ''' Header P9H matches the 規格庫抬頭指定 given to material rule G9-R in 已核請購單. Its A1 label, 尺寸, then
    ''' pairs with the part's A1 value 3mm, giving the "尺寸=3mm" detail text that later tests expect.
    ''' </summary>
    Private Shared Sub 規格抬頭尺寸()
        查("DELETE FROM 規格庫抬頭 WHERE 規格庫抬頭指定 = N'P9H'")
        查("INSERT INTO 規格庫抬頭 (規格庫抬頭指定, A1, A2, A3, A4, A5, A6, A7, A8, 語言) VALUES (N'P9H', N'尺寸', N'顏色', N'', N'', N'', N'', N'', N'', N'繁體中文')")
    End Sub

    ''' <summary>A VALMELOR order shows its company, both signatures, the QR code and its totals; marked prices sum on the status bar; details and spacing redraw the lines; a line's picture opens enlarged; print names the material in the print language; refresh lists an order approved after the screen opened.</summary>
    <Fact>
    Public Sub 採購單歷史檔案_簽名QR碼_合計與選取合計_詳細間距_圖片放大_依語言列印()
        ' The order gets a second line of 2 × 100 next to the 4 × 250 from 已核採購單. Two signature
        ' pictures, 7×4 and 9×4, are attached through 一級核准簽名檔編號 and 圖片編碼.
        UiThread.Run(Sub()
                         已核採購單("VALMELOR-C-P9-Q01", "PR-P9-Q01")
                         簽名圖("P9SG1", 7, 4)
                         簽名圖("P9SG2", 9, 4)
                         查("UPDATE 採購單控制表 SET 一級核准簽名檔編號 = N'P9SG1', 圖片編碼 = N'P9SG2' WHERE 採購單號 = N'VALMELOR-C-P9-Q01'")
                         查("INSERT INTO 採購單明細表 (請購單號, 採購單號, 合約號, 群組碼, 料號原則, 料號, 項次, 數量, 單價, 備註, 單位, 申請人, 已收貨, 已入庫) VALUES (N'PR-P9-Q01', N'VALMELOR-C-P9-Q01', N'CT-9', N'G9', N'G9-R', N'P9-009', N'02', 2, 100, N'', N'PCS', N'系統管理員', 0, 0)")
                         查("INSERT INTO 物料編碼庫轉語言 (群組碼, 料號原則, 品名, 語言) VALUES (N'G9', N'G9-R', N'Steel Plate', N'English')")
                         規格抬頭尺寸()
                         ' An English product name is added, so that switching the print language
                         ' has a different name to show.
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.採購單一覽表_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.採購單歷史檔案
                         Try
                             執行(Sub() 點內容(f.已核准_dgv, 0, "VALMELOR-C-P9-Q01"))
                             ' The company box must follow from the order number's prefix, not
                             ' from a choice the user made.
                             Assert.Equal("Fabrikam Building Group", f.選擇公司_cb.Text)
                             ' The 7-wide picture was stored under 一級核准簽名檔編號, so box 1 must show
                             ' that one.
                             Assert.Equal(New System.Drawing.Size(7, 4), f.簽名檔1_pb.Image.Size)
                             ' The 9-wide picture was stored under 圖片編碼, so box 2 must show that
                             ' one.
                             Assert.Equal(New System.Drawing.Size(9, 4), f.簽名檔2_pb.Image.Size)
                             ' 驗證碼 V9 is set on the order. The QR box must hold a drawn picture
                             ' whose sampled corner pixel is black.
                             Assert.True(有QR碼(f.QRCode_pb))
                             ' 4 × 250 + 2 × 100 = 1,200, and with PPN 10 added that is 1,320,
                             ' shown with a thousands separator.
                             Assert.Equal("1,320", f.總金額_tb.Text)
                             執行(Sub() 點格(f.明細_dgv, 1, 0, "OnCellContentClick"))
                             ' A content click on column 1 of the first row must leave the total
                             ' as it was.
                             Assert.Equal("1,320", f.總金額_tb.Text)
                             ' The detail grid's Image column shows the 4×4 material picture.
                             Assert.Equal(New System.Drawing.Size(4, 4), 格圖尺寸(f.明細_dgv.Rows(0).Cells("Image")))
                             ' Column 9 holds the line amounts, 1,000 + 200, so the selection
                             ' total is 1,200 before tax.
                             Assert.Equal("Total : 1,200", 選取合計(主, f.明細_dgv, 9))
                             按(f.詳細資料2_ch)
                             ' The details check box must rewrite the column reached through
                             ' 表頭(13) as label=value pairs built from the spec header.
                             Assert.Equal("尺寸=3mm", f.明細_dgv.Rows(0).Cells(表頭(13)).Value.ToString)
                             按(f.大間距1_ch)
                             ' Each spacing box sets a fixed row height: 75, 45 or 25.
                             Assert.Equal(75, f.明細_dgv.Rows(0).Height)
                             按(f.中間距1_ch)
                             Assert.Equal(45, f.明細_dgv.Rows(0).Height)
                             按(f.小間距1_ch)
                             Assert.Equal(25, f.明細_dgv.Rows(0).Height)
                             執行(Sub() 點列(f.明細_dgv, 1, "01"))
                             ' The enlarged viewer must show the picture at its stored size, 4×4.
                             Assert.Equal(New System.Drawing.Size(4, 4), 放大圖尺寸(f.物料圖檔_pb))
                             ' With the print language set to English, the export must use the
                             ' English name from 物料編碼庫轉語言.
                             f.系統語言_cb.Text = "English"
                             Dim 表 = 列印內容(Sub() f.確認列印_bt.PerformClick())
                             Assert.Contains("Steel Plate", 表)
                             Assert.Contains("Fabrikam Building Group", 表)
                             查("DELETE FROM 採購單控制表 WHERE 採購單號 = N'HXI-C-P9-Q03'")
                             查("INSERT INTO 採購單控制表 (請購單號, 採購單號, 核准日期, 供應商編號, 需求日期, 使用地點, 核對日期, DISC, 稅, PPN, 核對員, 核准, 一級核准, 詢價員, 尋價日期, 圖片編碼, 驗證碼, 一級核准核准日期, 採購員, 採購日期, 一級核准簽名檔編號) VALUES (N'PR-P9-Q01', N'HXI-C-P9-Q03', N'2026/12/06-08:00:00', N'P9S', N'2026/12/20', N'工地', N'', 0, 1, 10, N'', N'系統管理員', N'系統管理員', N'', N'', N'', N'V3', N'2026/12/04-08:00:00', N'系統管理員', N'2026/12/03-08:00:00', N'')")
                             ' The list was filled when the screen opened, not from the database
                             ' at each check.
                             Assert.DoesNotContain("HXI-C-P9-Q03", 列出(f.已核准_dgv))
                             執行(Sub() f.重新整理_tsm.PerformClick())
                             ' Refresh must reload the approved list from the database.
                             Assert.Contains("HXI-C-P9-Q03", 列出(f.已核准_dgv))
                             ' 4 × 250.125 + 2 × 100.25 = 1,201, plus 10 % tax
                             查("UPDATE 採購單明細表 SET 單價 = 250.125 WHERE 採購單號 = N'VALMELOR-C-P9-Q01' AND 項次 = N'01'; UPDATE 採購單明細表 SET 單價 = 100.25 WHERE 採購單號 = N'VALMELOR-C-P9-Q01' AND 項次 = N'02'")
                             執行(Sub() 點內容(f.已核准_dgv, 0, "VALMELOR-C-P9-Q01"))
                             ' 1,201 × 1.1 = 1,321.1, which is shown as 1,321. The amounts are not
                             ' rounded per line before adding: rounding each line would give 1,000
                             ' + 201 or 1,001 + 200, and with tax that comes to the same figure
                             ' only by coincidence, so the test relies on the fractional prices.
                             Assert.Equal("1,321", f.總金額_tb.Text)
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub

    ''' <summary>
    ''' Printing on the history screen before any order is picked must only return the prompt to
    ''' choose one.
    ''' </summary>
    <Fact>
    Public Sub 採購單歷史檔案_未選單列印_提示先選單()
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.採購單一覽表_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.採購單歷史檔案
                         Try
                             ' 執行 returns the message text, and it must match the prompt exactly.
                             Assert.Equal("請先選擇採購單", 執行(Sub() f.確認列印_bt.PerformClick()))
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub

    ''' <summary>A sample order shows both signatures, the QR code and its totals; marked amounts sum on the status bar; spacing sets the row height; the menu prints it; refresh lists an order approved after the screen opened.</summary>
    <Fact>
    Public Sub 樣品採購單歷史檔案_簽名QR碼_合計與選取合計_間距_選單列印()
        ' The sample order has two lines, 2 × 30 and 5 × 20. The signatures are 6×4 under
        ' 一級核准簽名檔編號 and 8×4 under 圖片編碼.
        UiThread.Run(Sub()
                         已核請購單("PR-P9-S04")
                         簽名圖("P9SG3", 6, 4)
                         簽名圖("P9SG4", 8, 4)
                         查("DELETE FROM 樣品採購單控制表 WHERE 行政物料請購單號 = N'HXI-P9-Q02'; DELETE FROM 樣品採購單明細表 WHERE 行政物料請購單號 = N'HXI-P9-Q02'")
                         查("INSERT INTO 樣品採購單控制表 (請購單號, 行政物料請購單號, 驗證碼, 核准, 供應商編號, 需求日期, 使用地點, 核對日期, DISC, 稅, PPN, 核對員, 詢價員, 尋價日期, 圖片編碼, 一級核准, 一級核准核准日期, 核准日期, 採購員, 採購日期, 一級核准簽名檔編號) VALUES (N'SR-P9-Q2', N'HXI-P9-Q02', N'V9Q', N'系統管理員', N'P9S', N'2026/12/20', N'工地', N'', 0, 1, 10, N'', N'', N'', N'P9SG4', N'系統管理員', N'2026/12/04-08:00:00', N'2026/12/05-08:00:00', N'系統管理員', N'2026/12/03-08:00:00', N'P9SG3')")
                         查("INSERT INTO 樣品採購單明細表 (行政物料請購單號, 項次, 品名, 規格, 備註, 單價, 數量, 單位, 申請人, 樣品請購單號) VALUES (N'HXI-P9-Q02', N'01', N'樣品Q1', N'A4', N'', 30, 2, N'PCS', N'系統管理員', N'SR-P9-Q2')")
                         查("INSERT INTO 樣品採購單明細表 (行政物料請購單號, 項次, 品名, 規格, 備註, 單價, 數量, 單位, 申請人, 樣品請購單號) VALUES (N'HXI-P9-Q02', N'02', N'樣品Q2', N'A3', N'', 20, 5, N'PCS', N'系統管理員', N'SR-P9-Q2')")
                         ' Old rows for HXI-P9-Q02 are deleted first, so a rerun does not load
                         ' duplicate lines.
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.樣品採購單一覽表_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.樣品採購單歷史檔案
                         Try
                             執行(Sub() 點內容(f.已核准_dgv, 0, "HXI-P9-Q02"))
                             ' The 6-wide picture belongs to 一級核准簽名檔編號, so box 1 must show that
                             ' one.
                             Assert.Equal(New System.Drawing.Size(6, 4), f.簽名檔1_pb.Image.Size)
                             Assert.Equal(New System.Drawing.Size(8, 4), f.簽名檔2_pb.Image.Size)
                             Assert.True(有QR碼(f.QRCode_pb))
                             ' 60 + 100 = 160, and with 10 % tax that is 176.
                             Assert.Equal("176", f.總金額_tb.Text)
                             ' In this grid the amounts are in column 8, and they sum to 160
                             ' before tax.
                             Assert.Equal("Total : 160", 選取合計(主, f.明細_dgv, 8))
                             按(f.大間距1_ch)
                             ' The same three heights apply here: 75, 45 and 25.
                             Assert.Equal(75, f.明細_dgv.Rows(0).Height)
                             按(f.中間距1_ch)
                             Assert.Equal(45, f.明細_dgv.Rows(0).Height)
                             按(f.小間距1_ch)
                             Assert.Equal(25, f.明細_dgv.Rows(0).Height)
                             ' This time printing runs through the menu item, not the button.
                             Dim 表 = 列印內容(Sub() f.確認列印_tsm.PerformClick())
                             ' Both the order number and the second line's item name must be in
                             ' the export.
                             Assert.Contains("HXI-P9-Q02", 表)
                             Assert.Contains("樣品Q2", 表)
                             查("DELETE FROM 樣品採購單控制表 WHERE 行政物料請購單號 = N'HXI-P9-Q03'")
                             查("INSERT INTO 樣品採購單控制表 (請購單號, 行政物料請購單號, 驗證碼, 核准, 供應商編號, 需求日期, 使用地點, 核對日期, DISC, 稅, PPN, 核對員, 詢價員, 尋價日期, 圖片編碼, 一級核准, 一級核准核准日期, 核准日期, 採購員, 採購日期, 一級核准簽名檔編號) VALUES (N'SR-P9-Q3', N'HXI-P9-Q03', N'V9R', N'系統管理員', N'P9S', N'2026/12/20', N'工地', N'', 0, 1, 10, N'', N'', N'', N'', N'系統管理員', N'2026/12/04-08:00:00', N'2026/12/06-08:00:00', N'系統管理員', N'2026/12/03-08:00:00', N'')")
                             ' The newly approved order stays hidden until refresh, as on the
                             ' ordinary history screen.
                             Assert.DoesNotContain("HXI-P9-Q03", 列出(f.已核准_dgv))
                             執行(Sub() f.重新整理_tsm.PerformClick())
                             Assert.Contains("HXI-P9-Q03", 列出(f.已核准_dgv))
                             ' 2 × 30.25 + 5 × 20.5 = 163, plus 10 % tax
                             查("UPDATE 樣品採購單明細表 SET 單價 = 30.25 WHERE 行政物料請購單號 = N'HXI-P9-Q02' AND 項次 = N'01'; UPDATE 樣品採購單明細表 SET 單價 = 20.5 WHERE 行政物料請購單號 = N'HXI-P9-Q02' AND 項次 = N'02'")
                             執行(Sub() 點內容(f.已核准_dgv, 0, "HXI-P9-Q02"))
                             ' 163 × 1.1 = 179.3, which is shown as 179.
                             Assert.Equal("179", f.總金額_tb.Text)
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub

    ''' <summary>The reference price (weighted average, or the latest approved order) sets each line's change and colour band; discount and tax give the totals; marked amounts sum on the status bar; spacing and details redraw; a line's picture opens enlarged; 清空供應商 clears the order's supplier; a VALMELOR order keeps its company.</summary>
    <Fact>
    Public Sub 採購單編輯_參考價色帶_折扣稅金_選取合計_間距詳細_圖片放大_清空供應商()
        ' The setup gives part P9-019 three order lines. HXI-C-P9-P0A is 3 at 100, approved later.
        ' HXI-C-P9-P0B is 1 at 200, approved earlier. VALMELOR-C-P9-P02 is 2 at 250 and
        ' unapproved, and it also gets a P9-009 line of 4 at 100.
        UiThread.Run(Sub()
                         已核請購單("PR-P9-P00")
                         查("DELETE FROM 物料規格表 WHERE 料號 = N'P9-019'; DELETE FROM 採購單明細表 WHERE 料號 = N'P9-019'")
                         查("INSERT INTO 物料規格表 (群組碼, 料號原則, 料號, A1, A2, A3, A4, A5, A6, A7, A8, 圖檔編號, 最低庫存量, 最高庫存量) VALUES (N'G9', N'G9-R', N'P9-019', N'5mm', N'', N'', N'', N'', N'', N'', N'', N'', 0, 0)")
                         ' Each entry reads: order number | 核准日期 | approver | quantity | price |
                         ' item. Empty fields leave the last order without approval.
                         For Each 單 In {"HXI-C-P9-P0A|2026/12/06-08:00:00|系統管理員|3|100|01", "HXI-C-P9-P0B|2026/12/05-08:00:00|系統管理員|1|200|01", "VALMELOR-C-P9-P02|||2|250|01"}
                             Dim v = 單.Split("|"c)
                             查("INSERT INTO 採購單控制表 (請購單號, 採購單號, 核准日期, 供應商編號, 需求日期, 使用地點, 核對日期, DISC, 稅, PPN, 核對員, 核准, 一級核准, 詢價員, 尋價日期, 圖片編碼, 驗證碼, 一級核准核准日期, 採購員, 採購日期, 一級核准簽名檔編號) VALUES (N'PR-P9-P00', N'" & v(0) & "', N'" & v(1) & "', N'P9S', N'2026/12/20', N'工地', N'', 0, 1, 10, N'', N'" & v(2) & "', N'" & v(2) & "', N'', N'', N'', N'', N'', N'系統管理員', N'2026/12/03-08:00:00', N'')")
                             查("INSERT INTO 採購單明細表 (請購單號, 採購單號, 合約號, 群組碼, 料號原則, 料號, 項次, 數量, 單價, 備註, 單位, 申請人, 已收貨, 已入庫) VALUES (N'PR-P9-P00', N'" & v(0) & "', N'CT-9', N'G9', N'G9-R', N'P9-019', N'" & v(5) & "', " & v(3) & ", " & v(4) & ", N'', N'PCS', N'系統管理員', 0, 0)")
                         Next
                         查("INSERT INTO 採購單明細表 (請購單號, 採購單號, 合約號, 群組碼, 料號原則, 料號, 項次, 數量, 單價, 備註, 單位, 申請人, 已收貨, 已入庫) VALUES (N'PR-P9-P00', N'VALMELOR-C-P9-P02', N'CT-9', N'G9', N'G9-R', N'P9-009', N'02', 4, 100, N'', N'PCS', N'系統管理員', 0, 0)")
                         ' The earlier P9-019 lines are deleted first, so that only these three
                         ' orders feed the reference price.
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.採購單編輯_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.採購單編輯
                         ' The row is found again on each call, because actions such as the
                         ' reference switch can rebuild the grid, and a row object kept from
                         ' before could then be stale.
                         Dim 行 As Func(Of DataGridViewRow) = Function() f.明細_dgv.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("料號").Value.ToString = "P9-019")
                         ' The expected label is built from the 比例 values the form already used
                         ' before they change on the next line. The new values then apply only to
                         ' the bands computed from here on.
                         Dim 色帶 = "價格漲跌幅(%) 綠色: " & 全域變數.比例1 & " ~ " & 全域變數.比例2 & "，藍色: " & 全域變數.比例2 & " ~ " & 全域變數.比例3 & "，粉紅色: ≧ " & 全域變數.比例3
                         全域變數.比例1 = 10 : 全域變數.比例2 = 30 : 全域變數.比例3 = 50
                         Try
                             ' The band label shown on the form must match the three limits it
                             ' read.
                             Assert.Equal(色帶, f.Label4.Text)
                             ' With no order opened, printing as a quotation is refused.
                             Assert.Equal("沒有採購單號，不可列印成詢價單", 執行(Sub() f.列印成詢價單_bt.PerformClick()))
                             執行(Sub() 點內容(f.採購單_dgv, 0, "VALMELOR-C-P9-P02"))
                             ' After the unapproved order is opened, the quotation export
                             ' succeeds.
                             Assert.Equal("詢價單已匯出至Excel", 執行(Sub() f.列印成詢價單_bt.PerformClick()))
                             ' The company must follow from the opened order's number prefix.
                             Assert.Equal("Fabrikam Trading Co", f.選擇公司_cb.Text)
                             Assert.Equal(2, f.明細_dgv.Rows.Count)
                             ' Weighted average price over the three lines: (300 + 200 + 500) / 6
                             ' ≈ 166.67. Then 250 / 166.67 = 1.5, which is shown as a 50 % rise.
                             Assert.Equal("50 % ↗", 行().Cells("SP%").Value.ToString)
                             ' With the limits set to 10, 30 and 50, the test expects a 50 % rise
                             ' to be shown in the blue band.
                             Assert.Equal(System.Drawing.Color.LightBlue, 行().DefaultCellStyle.BackColor)
                             Assert.Equal(New System.Drawing.Size(4, 4), 格圖尺寸(行().Cells("Image")))
                             執行(Sub() f.日期_rb.Checked = True)
                             ' 250 / 100 = 2.5, which is a 150 % rise.
                             Assert.Equal("150 % ↗", 行().Cells("SP%").Value.ToString)
                             ' 150 % is past the top limit of 50, so the row turns pink.
                             Assert.Equal(System.Drawing.Color.LightPink, 行().DefaultCellStyle.BackColor)
                             ' 2 × 250 + 4 × 100 = 900, and with 10 % tax that is 990.
                             Assert.Equal("990", f.總金額_tb.Text)
                             執行(Sub() f.折扣比_tb.Text = "10")
                             ' 10 % of 900 is 90.
                             Assert.Equal("90", f.折扣金額_tb.Text)
                             ' (900 − 90) × 1.1 = 891.
                             Assert.Equal("891", f.總金額_tb.Text)
                             執行(Sub() f.稅金計算_ch.Checked = False)
                             ' Without tax the total is 900 − 90 = 810.
                             Assert.Equal("810", f.總金額_tb.Text)
                             ' The selection total is the sum of the line amounts before discount
                             ' and tax.
                             Assert.Equal("Total : 900", 選取合計(主, f.明細_dgv, 9))
                             ' 2 × 250.25 + 4 × 100.125 = 901, each line added as it is
                             行().Cells(表頭(26)).Value = 250.25
                             ' With exactly two rows, 1 − index selects the other row, the P9-009
                             ' line.
                             f.明細_dgv.Rows(1 - 行().Index).Cells(表頭(26)).Value = 100.125
                             執行(Sub() f.折扣比_tb.Text = "0")
                             ' The discount is back at 0 and the tax box is still unticked, so the
                             ' total is the raw 901. It would not come to 901 if each line were
                             ' rounded first.
                             Assert.Equal("901", f.總金額_tb.Text)
                             按(f.大間距_ch)
                             Assert.Equal(75, f.明細_dgv.Rows(0).Height)
                             按(f.中間距_ch)
                             Assert.Equal(45, f.明細_dgv.Rows(0).Height)
                             按(f.小間距_ch)
                             Assert.Equal(25, f.明細_dgv.Rows(0).Height)
                             按(f.詳細資料2_ch)
                             ' The details toggle must redraw the lines without adding or dropping
                             ' rows.
                             Assert.Equal(2, f.明細_dgv.Rows.Count)
                             執行(Sub() 點列(f.明細_dgv, f.明細_dgv.Columns("料號").Index, "P9-019"))
                             ' The P9-019 line uses the same material picture, so the enlarged
                             ' size is 4×4.
                             Assert.Equal(New System.Drawing.Size(4, 4), 放大圖尺寸(f.物料圖1_pb))
                             ' The button must return some message. Only its presence is checked.
                             Assert.NotNull(執行(Sub() f.清空供應商_bt.PerformClick()))
                             ' The order's stored supplier code must no longer contain P9S.
                             Assert.DoesNotContain("P9S", 查("SELECT 供應商編號 FROM 採購單控制表 WHERE 採購單號 = N'VALMELOR-C-P9-P02'"))
                         Finally
                             全域變數.比例1 = 0 : 全域變數.比例2 = 0 : 全域變數.比例3 = 0
                             ' The 比例 limits are shared state and are reset to zero just before
                             ' this line, so that later tests start with all three at 0.
                             f.Close()
                         End Try
                     End Sub)
    End Sub

    ''' <summary>Details and spacing redraw the not-yet-stored lines; the menu filters them by order number, ticks an order's lines and clears them; a request built from the menu lists its lines, whose picture opens enlarged.</summary>
    <Fact>
    Public Sub 採購單驗收_詳細間距_選單勾選_入庫申請明細與圖片放大()
        ' Two approved orders, N01 and N02, both received and pointing at warehouse code P9W3. The
        ' spec header makes the details text checkable.
        UiThread.Run(Sub()
                         已核採購單("HXI-C-P9-N02", "PR-P9-N02")
                         已核採購單("HXI-C-P9-N01", "PR-P9-N01")
                         查("UPDATE 採購單明細表 SET 已收貨 = 1 WHERE 採購單號 IN (N'HXI-C-P9-N01', N'HXI-C-P9-N02')")
                         查("UPDATE 請購單明細表 SET 用途 = N'P9W3' WHERE 請購單號 IN (N'PR-P9-N01', N'PR-P9-N02')")
                         查("DELETE FROM 倉儲分區控制表 WHERE 倉名編號 = N'P9W3'")
                         查("INSERT INTO 倉儲分區控制表 (倉名, 倉級, CXL, 倉名編號) VALUES (N'P9倉3', N'2', N'0', N'P9W3')")
                         規格抬頭尺寸()
                         ' Received lines appear in 未入庫_dgv when the screen opens.
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.入庫驗收單_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.採購單驗收
                         ' The N01 row is looked up again on each call, because filters and
                         ' toggles rebuild the grid.
                         Dim 行 As Func(Of DataGridViewRow) = Function() f.未入庫_dgv.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells(表頭(18)).Value.ToString = "HXI-C-P9-N01")
                         Try
                             ' In this grid the picture column is named 圖檔.
                             Assert.Equal(New System.Drawing.Size(4, 4), 格圖尺寸(行().Cells("圖檔")))
                             按(f.詳細資料2_ch)
                             ' The same "尺寸=3mm" details text as on the history screen.
                             Assert.Equal("尺寸=3mm", 行().Cells(表頭(13)).Value.ToString)
                             按(f.大間距_ch)
                             ' On this screen the large spacing gives 65, not the 75 of the order
                             ' screens.
                             Assert.Equal(65, 行().Height)
                             按(f.中間距_ch)
                             Assert.Equal(45, 行().Height)
                             按(f.小間距_ch)
                             Assert.Equal(25, 行().Height)
                             答輸入框("P9-N0", Sub() f.採購單號篩選_tsm.PerformClick())
                             Assert.Equal(2, f.未入庫_dgv.Rows.Count)
                             答輸入框("P9-N01", Sub() f.採購單號篩選_tsm.PerformClick())
                             ' Single confirms that the narrower filter leaves only N01.
                             Assert.Equal("HXI-C-P9-N01", f.未入庫_dgv.Rows.Cast(Of DataGridViewRow).Single().Cells(表頭(18)).Value.ToString)
                             ' 採購單號選取 reads the order number from this box.
                             f.採購單號1_tb.Text = "HXI-C-P9-N01"
                             執行(Sub() f.採購單號選取_tsm.PerformClick())
                             ' Selecting by number ticks that order's lines in the column reached
                             ' through 表頭(44).
                             Assert.True(CBool(行().Cells(表頭(44)).Value))
                             執行(Sub() f.全部取消1_tsm.PerformClick())
                             ' Clearing all removes the tick again.
                             Assert.False(CBool(行().Cells(表頭(44)).Value))
                             執行(Sub() f.開立指定入庫單_tsm.PerformClick())
                             ' A request opened from the menu gets a number, and that number is
                             ' used to find it later.
                             Dim 單號 = f.指定入庫單號_tb.Text
                             執行(Sub() f.採購單號選取_tsm.PerformClick())
                             執行(Sub() f.選定內容加入指定入庫申請單_tsm.PerformClick())
                             ' The lines are ticked again, added and completed, all through menu
                             ' items. The completion message must name the request.
                             Assert.Contains(單號, 執行(Sub() f.指定入庫申請單建立完成_tsm.PerformClick()))
                             執行(Sub() 點列(f.入庫申請_dgv, 0, 單號))
                             ' The completed request lists one line, since only N01 was selected.
                             Assert.Equal(1, f.入庫明細_dgv.Rows.Count)
                             執行(Sub() 點列(f.入庫明細_dgv, 0, 入庫明細首欄(f)))
                             ' Selecting that line loads its material picture into the second
                             ' picture box, and the enlarged viewer shows it at 4×4.
                             Assert.Equal(New System.Drawing.Size(4, 4), 放大圖尺寸(f.物料圖檔1_pb))
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub

    ''' <summary>Runs 動作, typing 回答 into the InputBox it shows.</summary>
    Private Shared Sub 答輸入框(ByVal 回答 As String, ByVal 動作 As Action)
        ' Polls every 50 ms on the UI thread while 動作 waits on the modal input dialog.
        Dim 計時 As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler 計時.Tick, Sub()
                                ' The wanted form is modal, comes from another assembly than the
                                ' application's, and is not named MessageBoxForm. So a modal form
                                ' of the application, or a message box, is never answered by
                                ' mistake.
                                For Each f As Form In Application.OpenForms
                                    If f.Modal AndAlso f.GetType().Assembly IsNot GetType(採購單驗收).Assembly AndAlso f.GetType().Name <> "MessageBoxForm" Then
                                        ' The first TextBox on the dialog receives the answer. A
                                        ' modal form without one is skipped.
                                        Dim 框 = f.Controls.OfType(Of TextBox)().FirstOrDefault()
                                        If 框 Is Nothing Then Continue For
                                        框.Text = 回答
                                        ' Setting DialogResult on a modal form closes it, so the
                                        ' dialog returns OK with the typed text.
                                        f.DialogResult = DialogResult.OK
                                        ' Only one dialog is answered per tick. Later ticks find
                                        ' nothing once it is closed.
                                        Exit For
                                    End If
                                Next
                            End Sub
        計時.Start()
        ' The timer is stopped in Finally, so it cannot answer a dialog in a later step.
        Try
            執行(動作)
        Finally
            計時.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' The first cell of the first request line, used to click that line by its own value.
    ''' </summary>
    Private Shared Function 入庫明細首欄(ByVal f As 採購單驗收) As String
        Return f.入庫明細_dgv.Rows(0).Cells(0).Value.ToString
    End Function

    ''' <summary>With every line ticked nothing goes back; unticked lines go back to their sample requisition and the order keeps the rest.</summary>
    <Fact>
    Public Sub 樣品採購單編輯_全勾不退_部分退回請購單()
        ' The setup gives sample order HXI-P9-T01 two lines, T1 and T2, both taken from
        ' requisition SR-P9-T1 and marked as ordered there.
        UiThread.Run(Sub()
                         已核請購單("PR-P9-S05")
                         查("DELETE FROM 樣品請購單明細表 WHERE 請購單號 = N'SR-P9-T1'; DELETE FROM 樣品採購單明細表 WHERE 行政物料請購單號 = N'HXI-P9-T01'")
                         查("INSERT INTO 樣品請購單控制表 (請購單號, 申請人, 申請日期, 核准人, 核准日期, 轉採) VALUES (N'SR-P9-T1', N'系統管理員', N'2026/12/01-08:00:00', N'系統管理員', N'2026/12/02-08:00:00', 1)")
                         查("INSERT INTO 樣品採購單控制表 (請購單號, 行政物料請購單號, 驗證碼, 核准, 供應商編號, 需求日期, 使用地點, 核對日期, DISC, 稅, PPN, 核對員, 詢價員, 尋價日期, 圖片編碼, 一級核准, 一級核准核准日期, 核准日期, 採購員, 採購日期, 一級核准簽名檔編號) VALUES (N'SR-P9-T1', N'HXI-P9-T01', N'', N'', N'P9S', N'2026/12/20', N'工地', N'', 0, 1, 10, N'', N'', N'', N'', N'', N'', N'', N'系統管理員', N'2026/12/03-08:00:00', N'')")
                         ' Each entry reads: item | name | spec. Each entry gives one requisition
                         ' line and one order line with matching values.
                         For Each 項 In {"01|樣品T1|A5", "02|樣品T2|A6"}
                             Dim v = 項.Split("|"c)
                             查("INSERT INTO 樣品請購單明細表 (請購單號, 項次, 品名, 規格, 備註, 數量, 單位, 用途, 已採購) VALUES (N'SR-P9-T1', N'" & v(0) & "', N'" & v(1) & "', N'" & v(2) & "', N'', 3, N'PCS', N'', 1)")
                             查("INSERT INTO 樣品採購單明細表 (行政物料請購單號, 項次, 品名, 規格, 備註, 單價, 數量, 單位, 申請人, 樣品請購單號) VALUES (N'HXI-P9-T01', N'" & v(0) & "', N'" & v(1) & "', N'" & v(2) & "', N'', 30, 3, N'PCS', N'系統管理員', N'SR-P9-T1')")
                         Next
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.樣品採購單生成_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.樣品採購單編輯
                         Try
                             執行(Sub() 點內容(f.採購單_dgv, 0, "HXI-P9-T01"))
                             Assert.Equal(2, f.明細_dgv.Rows.Count)
                             執行(Sub() f.全部選擇_bt.PerformClick())
                             執行(Sub() f.退回請購訂單_bt.PerformClick())
                             ' With every line ticked, returning must send nothing back, so T2 is
                             ' still on the order.
                             Assert.Contains("樣品T2", 查("SELECT 品名 FROM 樣品採購單明細表 WHERE 行政物料請購單號 = N'HXI-P9-T01'"))
                             ' The grid keeps both lines after that no-op return.
                             Assert.Equal(2, f.明細_dgv.Rows.Count)
                             ' T2 is found by its item name through 表頭(12), not by its position.
                             Dim 列 = f.明細_dgv.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells(表頭(12)).Value.ToString = "樣品T2")
                             列.Cells(表頭(28)).Value = False
                             執行(Sub() f.退回請購訂單_bt.PerformClick())
                             ' After T2 is unticked and the order returned, only the unticked line
                             ' goes back.
                             Dim 餘 = 查("SELECT 品名 FROM 樣品採購單明細表 WHERE 行政物料請購單號 = N'HXI-P9-T01'")
                             Assert.Contains("樣品T1", 餘)
                             Assert.DoesNotContain("樣品T2", 餘)
                             ' The order keeps its control row, because T1 is still on it.
                             Assert.Contains("HXI-P9-T01", 查("SELECT 行政物料請購單號 FROM 樣品採購單控制表 WHERE 行政物料請購單號 = N'HXI-P9-T01'"))
                             ' T2 is open again on the requisition.
                             Assert.Contains("樣品T2", 查("SELECT 品名 FROM 樣品請購單明細表 WHERE 請購單號 = N'SR-P9-T1' AND 已採購 = 0"))
                             ' T1 is still marked as ordered.
                             Assert.DoesNotContain("樣品T1", 查("SELECT 品名 FROM 樣品請購單明細表 WHERE 請購單號 = N'SR-P9-T1' AND 已採購 = 0"))
                             ' The grid drops the returned line.
                             Assert.Equal(1, f.明細_dgv.Rows.Count)
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub

    ''' <summary>Spacing reloads the lines of a new order (prices 0); with no line ticked no order is made; a PT ZALRILOR order is numbered VALMELOR-yyyyMMdd-nnn; discount and tax give the totals.</summary>
    <Fact>
    Public Sub 樣品採購單編輯_間距_未勾選不生成_VALMELOR單號_折扣稅金合計()
        ' A new sample order from a two-line requisition, 2 × 樣品V1 and 5 × 樣品V2.
        UiThread.Run(Sub()
                         已核請購單("PR-P9-S06")
                         查("DELETE FROM 樣品請購單控制表 WHERE 請購單號 = N'SR-P9-V1'; DELETE FROM 樣品請購單明細表 WHERE 請購單號 = N'SR-P9-V1'")
                         查("INSERT INTO 樣品請購單控制表 (請購單號, 申請人, 申請日期, 核准人, 核准日期, 轉採) VALUES (N'SR-P9-V1', N'系統管理員', N'2026/12/01-08:00:00', N'系統管理員', N'2026/12/02-08:00:00', 0)")
                         查("INSERT INTO 樣品請購單明細表 (請購單號, 項次, 品名, 規格, 備註, 數量, 單位, 用途, 已採購) VALUES (N'SR-P9-V1', N'01', N'樣品V1', N'A4', N'', 2, N'PCS', N'', 0)")
                         查("INSERT INTO 樣品請購單明細表 (請購單號, 項次, 品名, 規格, 備註, 數量, 單位, 用途, 已採購) VALUES (N'SR-P9-V1', N'02', N'樣品V2', N'A3', N'', 5, N'PCS', N'', 0)")
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.樣品採購單生成_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.樣品採購單編輯
                         Try
                             執行(Sub() 點內容(f.請購單_dgv, 0, "SR-P9-V1"))
                             ' The value 99 is typed only to show that a spacing toggle reloads
                             ' the lines.
                             f.明細_dgv.Rows(0).Cells(表頭(26)).Value = 99
                             按(f.大間距1_ch)
                             Assert.Equal(75, f.明細_dgv.Rows(0).Height)
                             ' After the reload the line shows 0 again, the starting value for a
                             ' new order.
                             Assert.Equal(0, Val(f.明細_dgv.Rows(0).Cells(表頭(26)).Value.ToString))
                             按(f.中間距1_ch)
                             Assert.Equal(45, f.明細_dgv.Rows(0).Height)
                             按(f.小間距1_ch)
                             Assert.Equal(25, f.明細_dgv.Rows(0).Height)
                             ' This company gives the number prefix checked at the end.
                             f.選擇公司_cb.Text = "PT ZALRILOR"
                             f.類別管理_cb.SelectedIndex = f.類別管理_cb.Items.IndexOf("P9類")
                             f.廠商_cb.SelectedIndex = f.廠商_cb.Items.IndexOf("P9供應商")
                             f.明細_dgv.Rows(0).Cells(表頭(26)).Value = 30
                             f.明細_dgv.Rows(1).Cells(表頭(26)).Value = 20
                             執行(Sub() f.折扣比_tb.Text = "10")
                             ' 2 × 30 + 5 × 20 = 160, and 10 % of that is 16.
                             Assert.Equal("16", f.折扣金額_tb.Text)
                             ' (160 − 16) × 1.1 = 158.4, which is shown as 158.
                             Assert.Equal("158", f.總金額_tb.Text)
                             執行(Sub() f.稅金計算_ch.Checked = False)
                             ' Without tax the total is 160 − 16 = 144.
                             Assert.Equal("144", f.總金額_tb.Text)
                             ' 2 × 30.25 + 5 × 20.5 = 163, each line added as it is
                             f.明細_dgv.Rows(0).Cells(表頭(26)).Value = 30.25
                             f.明細_dgv.Rows(1).Cells(表頭(26)).Value = 20.5
                             執行(Sub() f.折扣比_tb.Text = "0")
                             ' Discount 0, tax still off: 60.5 + 102.5 = 163.
                             Assert.Equal("163", f.總金額_tb.Text)
                             ' The prices are set back to whole numbers, so the saved line can be
                             ' matched with 單價 = 20.
                             f.明細_dgv.Rows(0).Cells(表頭(26)).Value = 30
                             f.明細_dgv.Rows(1).Cells(表頭(26)).Value = 20
                             執行(Sub() f.全部取消_bt.PerformClick())
                             執行(Sub() f.生成採購單_bt.PerformClick())
                             ' With no line ticked, generating must write no sample order for the
                             ' requisition.
                             Assert.DoesNotContain("SR-P9-V1", 查("SELECT 請購單號 FROM 樣品採購單控制表 WHERE 請購單號 = N'SR-P9-V1'"))
                             執行(Sub() f.全部選擇_bt.PerformClick())
                             執行(Sub() f.生成採購單_bt.PerformClick())
                             Dim 單號 = f.採購單號_tb.Text
                             ' Eight digits, then a three-digit sequence, after the prefix this
                             ' company gives.
                             Assert.Matches("^VALMELOR-\d{8}-\d{3}$", 單號)
                             Assert.Contains("SR-P9-V1", 查("SELECT 請購單號 FROM 樣品採購單控制表 WHERE 行政物料請購單號 = N'" & 單號 & "'"))
                             ' The filter on 單價 = 20 checks that the typed price reached the
                             ' stored line.
                             Assert.Contains("樣品V2", 查("SELECT 品名 FROM 樣品採購單明細表 WHERE 行政物料請購單號 = N'" & 單號 & "' AND 單價 = 20"))
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub

    ''' <summary>Choosing the supplier fills the zero prices of a new order with that supplier's latest price of the part; a Fabrikam Trading Co order is numbered VALMELOR-C-yyyyMMdd-nnn.</summary>
    <Fact>
    Public Sub 採購單編輯_供應商最新單價帶入_VALMELOR單號()
        ' The requisition line is switched to part P9-029. Two approved orders from P9S hold it,
        ' at 70 and 80, with the same 核准日期 text.
        UiThread.Run(Sub()
                         已核請購單("PR-P9-C05")
                         查("DELETE FROM 物料規格表 WHERE 料號 = N'P9-029'; DELETE FROM 採購單明細表 WHERE 料號 = N'P9-029'")
                         查("INSERT INTO 物料規格表 (群組碼, 料號原則, 料號, A1, A2, A3, A4, A5, A6, A7, A8, 圖檔編號, 最低庫存量, 最高庫存量) VALUES (N'G9', N'G9-R', N'P9-029', N'8mm', N'', N'', N'', N'', N'', N'', N'', N'', 0, 0)")
                         查("UPDATE 請購單明細表 SET 料號 = N'P9-029' WHERE 請購單號 = N'PR-P9-C05'")
                         For Each 單 In {"HXI-C-P9-L0A|70", "HXI-C-P9-L0B|80"}
                             Dim v = 單.Split("|"c)
                             查("INSERT INTO 採購單控制表 (請購單號, 採購單號, 核准日期, 供應商編號, 需求日期, 使用地點, 核對日期, DISC, 稅, PPN, 核對員, 核准, 一級核准, 詢價員, 尋價日期, 圖片編碼, 驗證碼, 一級核准核准日期, 採購員, 採購日期, 一級核准簽名檔編號) VALUES (N'PR-P9-L00', N'" & v(0) & "', N'2026/12/05-08:00:00', N'P9S', N'2026/12/20', N'工地', N'', 0, 1, 10, N'', N'系統管理員', N'系統管理員', N'', N'', N'', N'', N'', N'系統管理員', N'2026/12/03-08:00:00', N'')")
                             查("INSERT INTO 採購單明細表 (請購單號, 採購單號, 合約號, 群組碼, 料號原則, 料號, 項次, 數量, 單價, 備註, 單位, 申請人, 已收貨, 已入庫) VALUES (N'PR-P9-L00', N'" & v(0) & "', N'CT-9', N'G9', N'G9-R', N'P9-029', N'01', 1, " & v(1) & ", N'', N'PCS', N'系統管理員', 0, 0)")
                         Next
                         ' Old P9-029 order lines are deleted first, so that only these two prices
                         ' count.
                         Dim 主 = 以管理員登入()
                         執行(Sub() 主.採購單編輯_tsm.PerformClick())
                         Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.採購單編輯
                         Try
                             執行(Sub() 點內容(f.請購單_dgv, 0, "PR-P9-C05"))
                             ' A fresh line starts at 0.
                             Assert.Equal(0, Val(f.明細_dgv.Rows(0).Cells(表頭(26)).Value.ToString))
                             f.選擇公司_cb.Text = "Fabrikam Trading Co"
                             f.類別管理_cb.SelectedIndex = f.類別管理_cb.Items.IndexOf("P9類")
                             執行(Sub() f.廠商_cb.SelectedIndex = f.廠商_cb.Items.IndexOf("P9供應商"))
                             ' The test expects 80, from the second order inserted, to fill the
                             ' zero price.
                             Assert.Equal(80, Val(f.明細_dgv.Rows(0).Cells(表頭(26)).Value.ToString))
                             執行(Sub() f.全部選擇_bt.PerformClick())
                             執行(Sub() f.生成採購單_bt.PerformClick())
                             Dim 單號 = f.採購單號_tb.Text
                             ' This company gives the "-C" form of the prefix.
                             Assert.Matches("^VALMELOR-C-\d{8}-\d{3}$", 單號)
                             ' The filled-in price must be the one saved with the generated order.
                             Assert.Contains("80", 查("SELECT 單價 FROM 採購單明細表 WHERE 採購單號 = N'" & 單號 & "' AND 料號 = N'P9-029'"))
                         Finally
                             f.Close()
                         End Try
                     End Sub)
    End Sub
End Class
