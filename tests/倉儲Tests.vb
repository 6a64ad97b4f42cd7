Imports HX_VALMELOR_ERP_SYS
Imports HX_VALMELOR_ERP_SYS.SQL_Module

''' <summary>The warehouse screens, each opened from the main window's menu after the area picker.</summary>
<Collection("UI")>
Public Class 倉儲Tests
    ''' <summary>
    ''' The database name passed to every 管理員執行 call in this class.
    ''' </summary>
    Private Const 庫 As String = "MIVETRO-GPS-ERP-SYS"

    ''' <summary>
    ''' Each test runs 測試環境.啟動 first.
    ''' </summary>
    Public Sub New()
        測試環境.啟動()
    End Sub

    ''' <summary>
    ''' My.Forms creates default instances on demand. The m_ fields read below check whether a form
    ''' exists without creating it.
    ''' </summary>
    Private ReadOnly Property 表單 As Global.HX_VALMELOR_ERP_SYS.My.MyProject.MyForms
        Get
            Return Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Clicks a menu item that first shows 倉儲分區選擇; picks tier 層級 (總部/區域/工地) there and confirms.</summary>
    Private Function 經分區開啟(ByVal 選單 As ToolStripMenuItem, ByVal 層級 As String) As String
        ' The timer ticks on this same UI thread while the menu click waits inside the picker's
        ' modal loop. It waits until 倉儲分區選擇 exists and is visible, then stops itself so it acts
        ' only once. Next it ticks one tier box and confirms. For example, "區域" ticks 區域_cb, and
        ' any value other than 總部 or 區域 ticks 工地_cb.
        Dim 計時 As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler 計時.Tick, Sub()
                                Dim 選框 = 表單.m_倉儲分區選擇
                                If 選框 Is Nothing OrElse Not 選框.Visible Then Return
                                計時.Stop()
                                點擊(If(層級 = "總部", 選框.總部_cb, If(層級 = "區域", 選框.區域_cb, 選框.工地_cb)))
                                選框.確認_bt.PerformClick()
                            End Sub
        計時.Start()
        ' The click is wrapped in 取訊息 so message boxes raised after the picker closes are also
        ' answered. The return is Nothing when none showed.
        Dim 訊息 = 取訊息(Sub() 選單.PerformClick())
        處理訊息(100)
        Return 訊息
    End Function

    ''' <summary>A user's click on a control that has no PerformClick (check boxes).</summary>
    Private Shared Sub 點擊(ByVal 控制項 As Control)
        ' OnClick is protected. The MethodInfo comes from Control, but Invoke dispatches
        ' virtually, so a check box's own OnClick override runs and toggles it as a real click
        ' would.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(控制項, {EventArgs.Empty})
    End Sub

    ''' <summary>Warehouses 甲倉尾 (tier 層級, A尾) and 乙倉尾 (tier 目的層級, B尾), part M尾 with 10 in stock at 甲倉 (serial WH + 9 digits, as the screens number lines); returns 尾.</summary>
    Private Function 建資料(ByVal 層級 As String, ByVal 目的層級 As String) As String
        ' 尾 is 8 hex characters of a new GUID. It is added to every name, code and part number, so
        ' rows from earlier runs never match this test's lookups. The stock serial is WH plus a
        ' random number from 100000000 to 199999999, since Next excludes its upper bound. 加料 draws
        ' from 200000000 to 299999999, so the two serials never clash.
        Dim 尾 = Guid.NewGuid().ToString("N").Substring(0, 8)
        管理員執行(庫, $"INSERT INTO 倉儲分區控制表 (倉名, 倉級, CXL, 倉名編號) VALUES (N'甲倉{尾}', N'{層級}', N'0', N'A{尾}')")
        管理員執行(庫, $"INSERT INTO 倉儲分區控制表 (倉名, 倉級, CXL, 倉名編號) VALUES (N'乙倉{尾}', N'{目的層級}', N'0', N'B{尾}')")
        管理員執行(庫, $"INSERT INTO 物料規格表 (群組碼, 料號原則, 料號, A1) VALUES (N'G{尾}', N'P{尾}', N'M{尾}', N'規格{尾}')")
        管理員執行(庫, $"INSERT INTO 倉儲明細表 (執行單號, 資料流水號, 料號, 入庫, 出庫, 倉級, 倉名編號, 審核人, 倉庫作業, 狀態) VALUES (N'IN{尾}', N'WH{New Random().Next(100000000, 200000000)}', N'M{尾}', 10, 0, N'{層級}', N'A{尾}', N'admin', N'入庫', N'入庫')")
        ' Callers build the names back from this suffix: 甲倉尾, 乙倉尾, A尾, B尾 and M尾.
        Return 尾
    End Function

    ''' <summary>
    ''' Every test in this class signs in through this helper.
    ''' </summary>
    Private Function 登入() As Global.HX_VALMELOR_ERP_SYS.HX_VALMELOR_ERP_SYS
        Return 以管理員登入()
    End Function

    ''' <summary>
    ''' FindStringExact returns -1 when the item is not listed. The assert then fails at this step
    ''' instead of at a later, less clear one.
    ''' </summary>
    Private Shared Sub 選(ByVal 清單 As ComboBox, ByVal 項 As String)
        清單.SelectedIndex = 清單.FindStringExact(項)
        Assert.NotEqual(-1, 清單.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Closes every MDI child of the main window, waiting 200 ms before and after so the screens'
    ''' pending and closing events run. Each test calls it in its Finally.
    ''' </summary>
    Private Sub 關閉(ByVal 主 As Form)
        處理訊息(200)
        For Each f As Form In 主.MdiChildren
            ' Closing a screen runs its own close handling. The rule tests below show that this
            ' deletes orders that were never finished.
            f.Close()
        Next
        處理訊息(200)
    End Sub

    ''' <summary>Part N尾 (rule Q尾) with 數量 in stock at warehouse A尾.</summary>
    Private Sub 加料(ByVal 尾 As String, ByVal 數量 As Integer)
        管理員執行(庫, $"INSERT INTO 物料規格表 (群組碼, 料號原則, 料號, A1) VALUES (N'G{尾}', N'Q{尾}', N'N{尾}', N'規格二')")
        管理員執行(庫, $"INSERT INTO 倉儲明細表 (執行單號, 資料流水號, 料號, 入庫, 出庫, 倉級, 倉名編號, 審核人, 倉庫作業, 狀態) VALUES (N'IN{尾}', N'WH{New Random().Next(200000000, 300000000)}', N'N{尾}', {數量}, 0, N'1', N'A{尾}', N'admin', N'入庫', N'入庫')")
    End Sub

    ''' <summary>Part M尾 gets 品名 電纜尾 and spec headers H尾 (SQLB04: 線徑, 芯數, 材質, 顏色) with values 規格尾, 3, CU and none.</summary>
    Private Sub 規格資料(ByVal 尾 As String)
        管理員執行(庫, $"INSERT INTO 物料資訊控制表 (群組碼, 料號原則, 品名, 規格庫編號, 規格庫抬頭指定) VALUES (N'G{尾}', N'P{尾}', N'電纜{尾}', N'SQLB04', N'H{尾}'); " &
                   $"INSERT INTO 規格庫抬頭 (規格庫抬頭指定, A1, A2, A3, A4, A5, A6, A7, A8, 語言) VALUES (N'H{尾}', N'線徑', N'芯數', N'材質', N'顏色', N'', N'', N'', N'', N'繁體中文'); " &
                   $"UPDATE 物料規格表 SET A2 = N'3', A3 = N'CU', A4 = N'' WHERE 料號 = N'M{尾}'")
    End Sub

    ''' <summary>Stores a w x h picture in 物料圖庫 under 群組碼/料號原則 and 圖片流水號.</summary>
    Private Shared Sub 存圖(ByVal 群組 As String, ByVal 原則 As String, ByVal 流水號 As String, ByVal w As Integer, ByVal h As Integer)
        ' Only the bitmap's size matters. The tests compare it with the size shown after the
        ' screens load the picture back.
        Using 圖 As New Drawing.Bitmap(w, h), 流 As New IO.MemoryStream
            圖.Save(流, Drawing.Imaging.ImageFormat.Png)
            ' Uses the program's shared conn, command text SQL1 and SQL參數 parameters, then closes
            ' conn after the insert.
            ConnOpen()
            SQL1 = "INSERT INTO 物料圖庫 (群組碼, 料號原則, 圖檔, 圖片流水號) VALUES (@群組, @原則, @圖檔, @號)"
            ' 圖檔 gets the PNG bytes from 流.ToArray(). The tests pass an empty 流水號 for a part's
            ' main picture, and I尾 for the picture that 圖檔編號 points to.
            SQL參數("@群組", 群組) : SQL參數("@原則", 原則) : SQL參數("@圖檔", 流.ToArray()) : SQL參數("@號", 流水號)
            CmdSet_For_dr()
            conn.Close()
        End Using
    End Sub

    ''' <summary>Clicks a picture box that opens 圖片放大視窗 (modal); returns the size of the picture shown there.</summary>
    Private Function 放大圖尺寸(ByVal 圖框 As PictureBox) As Drawing.Size
        ' 尺寸 stays at its default of 0 by 0 if the window never shows. The Tick reads the picture
        ' size and closes the modal window, which lets 點擊 return.
        Dim 尺寸 As Drawing.Size
        Dim 計時 As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler 計時.Tick, Sub()
                                Dim 窗 = 表單.m_圖片放大視窗
                                If 窗 Is Nothing OrElse Not 窗.Visible Then Return
                                計時.Stop()
                                尺寸 = 窗.PictureBox1.Image.Size
                                窗.Close()
                            End Sub
        計時.Start()
        點擊(圖框)
        ' 尺寸 was set by the Tick while 點擊 was still running.
        Return 尺寸
    End Function

    ''' <summary>Runs 動作, typing 回答 into the InputBox it shows.</summary>
    Private Shared Sub 答輸入框(ByVal 回答 As String, ByVal 動作 As Action)
        ' Each tick looks for a modal form that is neither a MessageBoxForm nor a form from the
        ' program's assembly. It types 回答 into that form's first TextBox and accepts it.
        Dim 計時 As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler 計時.Tick, Sub()
                                For Each f As Form In Application.OpenForms
                                    ' Skipping the program's own forms keeps the timer from typing
                                    ' into its modal screens. Message boxes are left for 取訊息 to
                                    ' answer.
                                    If f.Modal AndAlso f.GetType().Assembly IsNot GetType(開發模板庫).Assembly AndAlso f.GetType().Name <> "MessageBoxForm" Then
                                        Dim 框 = f.Controls.OfType(Of TextBox)().FirstOrDefault()
                                        ' A modal form without a text box is skipped, and the
                                        ' search moves on to the next open form.
                                        If 框 Is Nothing Then Continue For
                                        框.Text = 回答
                                        ' Setting DialogResult on a modal form closes it and
                                        ' returns OK to the code that showed it.
                                        f.DialogResult = DialogResult.OK
                                        Exit For
                                    End If
                                Next
                            End Sub
        計時.Start()
        ' The Finally stops the timer, so it cannot answer dialogs raised by the next step.
        Try
            動作()
        Finally
            計時.Stop()
        End Try
    End Sub

    ''' <summary>The spacing stored for the current screen (介面), list 清單 (1 or 2): "小,中,大" flags.</summary>
    Private Shared Function 存檔間距(ByVal 清單 As Integer) As String
        ' Reads the current screen's list settings and joins L_1_n, L_2_n and L_3_n. For example,
        ' big spacing on list 2 gives "False,False,True".
        SQL_電腦預設值.SQL_清單欄位查詢()
        Assert.True(Acdr.Read())
        存檔間距 = $"{Acdr("L_1_" & 清單)},{Acdr("L_2_" & 清單)},{Acdr("L_3_" & 清單)}"
        ' Access1 is closed before returning, as every read through Acdr in these tests does.
        Access1.Close()
    End Function

    ''' <summary>
    ''' Counts the rows whose 表頭(44) cell converts to True with CBool.
    ''' </summary>
    Private Shared Function 勾數(ByVal 表 As DataGridView) As Integer
        ' Tests use this count to check the select-all, cancel-all and per-order select buttons.
        Return 表.Rows.Cast(Of DataGridViewRow).Count(Function(r) CBool(r.Cells(表頭(44)).Value))
    End Function

    ''' <summary>
    ''' The picker is first confirmed with no tier ticked, then with 區域 ticked.
    ''' </summary>
    <Fact>
    Public Sub 分區選擇_未選層級先警告_選區域設定九個倉級()
        UiThread.Run(Sub()
                         Dim 主 = 登入()
                         ' 警告 holds the warning text. 仍開 records whether the picker was still open
                         ' after the warning. 步 is the Tick's step counter.
                         Dim 警告 As String = Nothing
                         Dim 仍開 As Boolean
                         ' 步 goes 0, 1, 2. Step 0 clears all three boxes and queues a confirm.
                         ' Step 1 waits for the message box, records its text and closes it. Step
                         ' 2 waits until the box is gone, records whether the picker is visible,
                         ' ticks 區域 and confirms.
                         Dim 步 = 0
                         Dim 計時 As New System.Windows.Forms.Timer With {.Interval = 50}
                         AddHandler 計時.Tick, Sub()
                                                 Dim 選框 = 表單.m_倉儲分區選擇
                                                 If 選框 Is Nothing OrElse Not 選框.Visible Then Return
                                                 ' 框 is Nothing when no message box is open. Steps 1
                                                 ' and 2 use it to wait for the box to appear and
                                                 ' then to close.
                                                 Dim 框 = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType().Name = "MessageBoxForm")
                                                 ' BeginInvoke queues the confirm click instead of
                                                 ' running it inside the Tick. The handler returns,
                                                 ' so the timer keeps ticking while the warning box's
                                                 ' modal loop runs.
                                                 If 步 = 0 Then
                                                     步 = 1
                                                     選框.總部_cb.Checked = False : 選框.區域_cb.Checked = False : 選框.工地_cb.Checked = False
                                                     選框.BeginInvoke(Sub() 選框.確認_bt.PerformClick())
                                                 ElseIf 步 = 1 AndAlso 框 IsNot Nothing Then
                                                     步 = 2
                                                     ' Reads the box text through the msgbox_text field,
                                                     ' as 取訊息 does, and uses the window's Text if the
                                                     ' field is not found.
                                                     Dim 欄 = 框.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                                     警告 = If(欄 Is Nothing, 框.Text, CStr(欄.GetValue(框)))
                                                     框.DialogResult = DialogResult.OK
                                                 ElseIf 步 = 2 AndAlso 框 Is Nothing Then
                                                     計時.Stop()
                                                     仍開 = 選框.Visible
                                                     點擊(選框.區域_cb)
                                                     選框.確認_bt.PerformClick()
                                                 End If
                                             End Sub
                         計時.Start()
                         Try
                             主.物料轉倉申請_tsm.PerformClick()
                             處理訊息()
                             ' The warning must appear, and the picker must still be open after
                             ' it, so confirming without a tier does not close the picker.
                             Assert.Equal("請先選擇倉儲層級!!", 警告)
                             Assert.True(仍開)
                             Assert.True(表單.倉儲分區選擇.區域_cb.Checked)
                             Assert.False(表單.倉儲分區選擇.總部_cb.Checked)
                             ' Choosing 區域 must set both 倉儲倉級1 and 倉儲倉級9 to "2"; only the first
                             ' and last of these globals are checked.
                             Assert.Equal("2", 全域變數.倉儲倉級1)
                             Assert.Equal("2", 全域變數.倉儲倉級9)
                             Assert.True(表單.物料轉倉申請.Visible)
                         Finally
                             關閉(主)
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 物料轉倉申請_開單加明細完成後可查閱()
        UiThread.Run(Sub()
                         Dim 主 = 登入()
                         ' 甲倉 is tier 1 and 乙倉 is tier 2. The screen is opened at 總部.
                         Dim 尾 = 建資料("1", "2")
                         Try
                             Assert.Null(經分區開啟(主.物料轉倉申請_tsm, "總部"))
                             Dim f = 表單.物料轉倉申請
                             選(f.當前倉庫_cb, "甲倉" & 尾)
                             選(f.指定倉庫_cb, "乙倉" & 尾)
                             ' Choosing 乙倉 as the target fills 倉名編號2_tb with its code B尾.
                             Assert.Equal("B" & 尾, f.倉名編號2_tb.Text)
                             ' The single stock row is part M尾 with 10 at 甲倉.
                             Assert.Equal(1, f.庫存_dgv.Rows.Count)
                             f.開立指定入庫單_bt.PerformClick()
                             Dim 單號 = f.倉儲單號_tb.Text
                             ' The order number starts with WH-, today's date and a dash. The open
                             ' button stays disabled until the order is finished, and the number
                             ' is written to 倉儲明細執行單號 at once.
                             Assert.StartsWith("WH-" & Format(Today, "yyyyMMdd") & "-", 單號)
                             Assert.False(f.開立指定入庫單_bt.Enabled)
                             Assert.Contains(單號, 管理員執行(庫, $"SELECT 執行單號 FROM 倉儲明細執行單號 WHERE 執行單號 = N'{單號}'"))
                             點格(f.庫存_dgv, 4, 0)
                             Assert.Equal("M" & 尾, f.料號_tb.Text)
                             Assert.Equal("10", f.可申請_tb.Text)
                             ' Adding 3 of 10 adds one line. Its 倉儲明細表 row holds M尾, 指定出庫 and both
                             ' warehouse codes, and the stock row's 表頭(81) cell shows the
                             ' remaining 7.
                             f.申請數_nud.Value = 3
                             f.選定內容加入指定入庫申請單_bt.PerformClick()
                             Assert.Equal(1, f.出庫明細_dgv.Rows.Count)
                             Dim 行 = 管理員執行(庫, $"SELECT 料號, 出庫, 狀態, 備註, 倉名編號 FROM 倉儲明細表 WHERE 執行單號 = N'{單號}'")
                             Assert.Contains("M" & 尾, 行) : Assert.Contains("指定出庫", 行) : Assert.Contains("B" & 尾, 行) : Assert.Contains("A" & 尾, 行)
                             Assert.Equal("7", f.庫存_dgv.Rows(0).Cells(表頭(81)).Value.ToString)
                             ' Finishing shows the completion message, enables the open button
                             ' again and lists the order in 出庫單據 with 乙倉 in 表頭(85).
                             Assert.Equal("指定出庫申請單建立完成", 取訊息(Sub() f.指定入庫申請單建立完成_bt.PerformClick()))
                             Assert.True(f.開立指定入庫單_bt.Enabled)
                             Dim r = 列(f.出庫單據_dgv, 表頭(47), 單號)
                             Assert.NotEqual(-1, r)
                             Assert.Equal("乙倉" & 尾, f.出庫單據_dgv.Rows(r).Cells(表頭(85)).Value)
                             ' DataSource is cleared first, so the click on the order in 出庫單據 must
                             ' reload its number and line from the database.
                             f.出庫明細_dgv.DataSource = Nothing
                             點格(f.出庫單據_dgv, 0, r)
                             Assert.Equal(單號, f.倉儲單號_tb.Text)
                             Assert.Equal(1, f.出庫明細_dgv.Rows.Count)
                         Finally
                             關閉(主)
                         End Try
                     End Sub)
    End Sub
    <Fact>
    Public Sub 物料轉倉申請_規則_同倉拒開_未開單拒加_超量歸零_關閉刪未完成單()
        UiThread.Run(Sub()
                         Dim 主 = 登入()
                         ' Both warehouses are tier 1, because this test only checks the screen's
                         ' rules.
                         Dim 尾 = 建資料("1", "1")
                         Try
                             經分區開啟(主.物料轉倉申請_tsm, "總部")
                             Dim f = 表單.物料轉倉申請
                             選(f.當前倉庫_cb, "甲倉" & 尾)
                             選(f.指定倉庫_cb, "甲倉" & 尾)
                             ' Choosing the same warehouse twice is refused, and the open button
                             ' stays enabled.
                             Assert.Equal("請選擇兩個不同的當前倉庫與指定倉庫", 取訊息(Sub() f.開立指定入庫單_bt.PerformClick()))
                             Assert.True(f.開立指定入庫單_bt.Enabled)
                             ' Adding a line before any order exists is refused.
                             Assert.Equal("請先開立指定出庫單", 取訊息(Sub() f.選定內容加入指定入庫申請單_bt.PerformClick()))
                             點格(f.庫存_dgv, 4, 0)
                             ' 11 is more than the 10 available, so the message names 10 and the
                             ' box goes back to 0.
                             Assert.Contains("10", 取訊息(Sub() f.申請數_nud.Value = 11))
                             Assert.Equal(0D, f.申請數_nud.Value)
                             選(f.指定倉庫_cb, "乙倉" & 尾)
                             ' With 乙倉 chosen as the target, the order opens.
                             f.開立指定入庫單_bt.PerformClick()
                             Dim 單號 = f.倉儲單號_tb.Text
                             點格(f.庫存_dgv, 4, 0)
                             f.申請數_nud.Value = 2
                             ' The same selection is added twice, but only one line results.
                             f.選定內容加入指定入庫申請單_bt.PerformClick()
                             f.選定內容加入指定入庫申請單_bt.PerformClick()
                             Assert.Equal(1, f.出庫明細_dgv.Rows.Count)
                             ' Closing the screen without finishing must delete the order from
                             ' both 倉儲明細表 and 倉儲明細執行單號.
                             f.Close()
                             處理訊息(100)
                             Assert.DoesNotContain(單號, 管理員執行(庫, $"SELECT 執行單號 FROM 倉儲明細表 WHERE 執行單號 = N'{單號}'"))
                             Assert.DoesNotContain(單號, 管理員執行(庫, $"SELECT 執行單號 FROM 倉儲明細執行單號 WHERE 執行單號 = N'{單號}'"))
                         Finally
                             關閉(主)
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 倉儲領料申請_開單加明細存使用位置完成()
        UiThread.Run(Sub()
                         Dim 主 = 登入()
                         ' 乙倉 is tier 3 and is picked as the site in 使用工地_cb.
                         Dim 尾 = 建資料("1", "3")
                         Try
                             Assert.Null(經分區開啟(主.倉儲領料申請_tsm, "總部"))
                             Dim f = 表單.倉儲領料申請
                             選(f.當前倉庫_cb, "甲倉" & 尾)
                             選(f.使用工地_cb, "乙倉" & 尾)
                             Assert.Equal(1, f.庫存_dgv.Rows.Count)
                             ' Pick orders are numbered WL-, today's date and a dash.
                             f.開立領料單_bt.PerformClick()
                             Dim 單號 = f.領料單號_tb.Text
                             Assert.StartsWith("WL-" & Format(Today, "yyyyMMdd") & "-", 單號)
                             點格(f.庫存_dgv, 4, 0)
                             Assert.Equal("10", f.可申請_tb.Text)
                             f.申請數_nud.Value = 4
                             f.選定內容加入領料單_bt.PerformClick()
                             Assert.Equal(1, f.出庫明細_dgv.Rows.Count)
                             ' 使用位置 is typed into the grid and stored by 備註修改存檔_bt. The query
                             ' checks 領料出庫, B尾, 三樓 and the quantity 4 in the saved row.
                             f.出庫明細_dgv.Rows(0).Cells("使用位置").Value = "三樓"
                             Assert.Equal("存檔完成", 取訊息(Sub() f.備註修改存檔_bt.PerformClick()))
                             Dim 行 = 管理員執行(庫, $"SELECT 出庫, 狀態, 備註, 使用位置 FROM 倉儲明細表 WHERE 執行單號 = N'{單號}'")
                             Assert.Contains("領料出庫", 行) : Assert.Contains("B" & 尾, 行) : Assert.Contains("三樓", 行) : Assert.Contains("4", 行)
                             Assert.Equal("領料單建立完成", 取訊息(Sub() f.領料單建立完成_bt.PerformClick()))
                             ' The finished order is listed in 出庫單據 with the site 乙倉 in 表頭(75).
                             Dim r = 列(f.出庫單據_dgv, 表頭(47), 單號)
                             Assert.NotEqual(-1, r)
                             Assert.Equal("乙倉" & 尾, f.出庫單據_dgv.Rows(r).Cells(表頭(75)).Value)
                         Finally
                             關閉(主)
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 倉儲單據狀態看板_依狀態篩選()
        UiThread.Run(Sub()
                         Dim 主 = 登入()
                         ' WH-K has 指定出庫 and an empty 審核人. WL-K has 領料出庫 and 審核人 作廢-甲. Each filter
                         ' must list one of them and not the other.
                         Dim 尾 = Guid.NewGuid().ToString("N").Substring(0, 8)
                         管理員執行(庫, $"INSERT INTO 倉儲明細表 (執行單號, 資料流水號, 料號, 入庫, 出庫, 倉名編號, 備註, 審核人, 倉庫作業, 狀態, 申請人) VALUES (N'WH-K{尾}', N'K{尾}', N'M{尾}', 0, 2, N'W001', N'', N'', N'', N'指定出庫', N'甲')")
                         管理員執行(庫, $"INSERT INTO 倉儲明細表 (執行單號, 資料流水號, 料號, 入庫, 出庫, 倉名編號, 備註, 審核人, 倉庫作業, 狀態, 申請人) VALUES (N'WL-K{尾}', N'L{尾}', N'M{尾}', 0, 2, N'W001', N'', N'作廢-甲', N'', N'領料出庫', N'甲')")
                         Try
                             ' Opening the board must raise no message box.
                             Assert.Null(取訊息(Sub() 主.倉儲單據狀態看板_tsm.PerformClick()))
                             處理訊息()
                             Dim f = 表單.倉儲單據狀態看板
                             ' The pressed filter button is disabled, which marks the active
                             ' filter.
                             f.指定出庫未審核_bt.PerformClick()
                             Assert.False(f.指定出庫未審核_bt.Enabled)
                             Assert.NotEqual(-1, 列(f.清單_dgv, 表頭(47), "WH-K" & 尾))
                             Assert.Equal(-1, 列(f.清單_dgv, 表頭(47), "WL-K" & 尾))
                             f.領料出庫已作廢_bt.PerformClick()
                             Assert.NotEqual(-1, 列(f.清單_dgv, 表頭(47), "WL-K" & 尾))
                             Assert.Equal(-1, 列(f.清單_dgv, 表頭(47), "WH-K" & 尾))
                         Finally
                             關閉(主)
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 盤盈盤損審核_未勾選警告_勾選後核准()
        UiThread.Run(Sub()
                         Dim 主 = 登入()
                         ' One 盤盈盤損 row, PD-尾 at A尾, has an empty 審核人.
                         Dim 尾 = 建資料("1", "1")
                         管理員執行(庫, $"INSERT INTO 倉儲明細表 (執行單號, 資料流水號, 料號, 入庫, 出庫, 倉級, 倉名編號, 審核人, 倉庫作業, 狀態) VALUES (N'PD-{尾}', N'P{尾}', N'M{尾}', 0, 1, N'1', N'A{尾}', N'', N'', N'盤盈盤損')")
                         Try
                             經分區開啟(主.物料轉倉申請_tsm, "總部")
                             Assert.Null(取訊息(Sub() 主.盤盈盤損審核_tsm.PerformClick()))
                             Dim f = 表單.盤盈盤損審核
                             選(f.指定倉庫_cb, "甲倉" & 尾)
                             Assert.Equal(1, f.清單_dgv.Rows.Count)
                             ' Confirming with no row ticked gives a warning. Clicking a row puts
                             ' its order number in 入庫單號_tb, and the row is then ticked by hand.
                             Assert.Equal("並沒有勾選資料!!", 取訊息(Sub() f.確認收料入庫_bt.PerformClick()))
                             點格(f.清單_dgv, 1, 0)
                             Assert.Equal("PD-" & 尾, f.入庫單號_tb.Text)
                             f.清單_dgv.Rows(0).Cells(表頭(44)).Value = True
                             ' Approval empties the list and writes 系統管理員 into 審核人.
                             Assert.Equal("審核完成", 取訊息(Sub() f.確認收料入庫_bt.PerformClick()))
                             Assert.Equal(0, f.清單_dgv.Rows.Count)
                             Assert.Contains("系統管理員", 管理員執行(庫, $"SELECT 審核人 FROM 倉儲明細表 WHERE 資料流水號 = N'P{尾}'"))
                         Finally
                             關閉(主)
                         End Try
                     End Sub)
    End Sub
    <Fact>
    Public Sub 物料轉倉申請_刪除整張指定出庫單()
        UiThread.Run(Sub()
                         Dim 主 = 登入()
                         ' One line of 1 is added, then the whole order is deleted.
                         Dim 尾 = 建資料("1", "2")
                         Try
                             經分區開啟(主.物料轉倉申請_tsm, "總部")
                             Dim f = 表單.物料轉倉申請
                             選(f.當前倉庫_cb, "甲倉" & 尾)
                             選(f.指定倉庫_cb, "乙倉" & 尾)
                             f.開立指定入庫單_bt.PerformClick()
                             Dim 單號 = f.倉儲單號_tb.Text
                             點格(f.庫存_dgv, 4, 0)
                             f.申請數_nud.Value = 1
                             f.選定內容加入指定入庫申請單_bt.PerformClick()
                             ' Deleting a line with none chosen is refused. Deleting the whole
                             ' order removes its rows and enables the open button again.
                             Assert.Equal("請先選擇要刪除的明細", 取訊息(Sub() f.刪除選中的明細_bt.PerformClick()))
                             Assert.Equal("刪除完成", 取訊息(Sub() f.刪除指定出庫單_bt.PerformClick()))
                             Assert.True(f.開立指定入庫單_bt.Enabled)
                             Assert.DoesNotContain(單號, 管理員執行(庫, $"SELECT 執行單號 FROM 倉儲明細表 WHERE 執行單號 = N'{單號}'"))
                         Finally
                             關閉(主)
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 物料轉倉申請_首個空號_規格抬頭_查詢_批量全選取消_刪一行_圖片放大_間距()
        UiThread.Run(Sub()
                         Dim 主 = 登入()
                         ' 加料 adds part N尾 with 5 at 甲倉, so the stock list has two rows. 規格資料 adds
                         ' headers and values for M尾. The 6 by 3 picture sits under M尾's group and
                         ' rule with an empty serial.
                         Dim 尾 = 建資料("1", "2")
                         加料(尾, 5)
                         規格資料(尾)
                         存圖("G" & 尾, "P" & 尾, "", 6, 3)
                         Try
                             經分區開啟(主.物料轉倉申請_tsm, "總部")
                             Dim f = 表單.物料轉倉申請
                             選(f.當前倉庫_cb, "甲倉" & 尾)
                             選(f.指定倉庫_cb, "乙倉" & 尾)
                             ' Searching with the InputBox answer N尾 leaves only that row. 重新整理
                             ' brings back both rows.
                             Assert.Equal(2, f.庫存_dgv.Rows.Count)
                             答輸入框("N" & 尾, Sub() f.查詢_tsm.PerformClick())
                             Assert.Equal(1, f.庫存_dgv.Rows.Count)
                             Assert.Equal("N" & 尾, f.庫存_dgv.Rows(0).Cells(表頭(77)).Value)
                             f.重新整理_tsm.PerformClick()
                             Assert.Equal(2, f.庫存_dgv.Rows.Count)
                             ' The expected number is the first WH-yyyyMMdd-nnn, for n from 1 to
                             ' 999, not already in 倉儲明細執行單號. For example, with 001 and 003 used it
                             ' is 002, so a gap is reused rather than taking the next after the
                             ' highest.
                             Dim 前綴 = "WH-" & Format(Today, "yyyyMMdd") & "-"
                             Dim 已用 As New DataTable
                             ' Fills 已用 through the program's CmdSet_For_DGV and its adapter da,
                             ' then closes conn.
                             ConnOpen() : SQL1 = $"SELECT 執行單號 FROM 倉儲明細執行單號 WHERE 執行單號 LIKE N'{前綴}%'" : CmdSet_For_DGV() : da.Fill(已用) : conn.Close()
                             Dim 空號 = Enumerable.Range(1, 999).Select(Function(n) 前綴 & Format(n, "000")).First(Function(x) Not 已用.Rows.Cast(Of DataRow).Any(Function(d) d(0).ToString = x))
                             f.開立指定入庫單_bt.PerformClick()
                             Dim 單號 = f.倉儲單號_tb.Text
                             Assert.Equal(空號, 單號)
                             點格(f.庫存_dgv, 4, 0)
                             ' The M尾 row fills 品名. Labels 17, 14 and 13 show 線徑, 顏色 and A5; A5's
                             ' header is empty, so Label13 keeps A5 and A5_tb is disabled. A3 has
                             ' a header, so it is enabled and shows CU.
                             Assert.Equal("電纜" & 尾, f.品名_tb.Text)
                             Assert.Equal("線徑/顏色/A5", f.Label17.Text & "/" & f.Label14.Text & "/" & f.Label13.Text)
                             Assert.True(f.A3_tb.Enabled) : Assert.False(f.A5_tb.Enabled)
                             Assert.Equal("CU", f.A3_tb.Text)
                             ' The picture box opens 圖片放大視窗 with the 6 by 3 picture stored above.
                             Assert.Equal(New Drawing.Size(6, 3), 放大圖尺寸(f.圖片檔1_pb))
                             點擊(f.批量操作_ch)
                             點擊(f.全部選擇_cb)
                             ' In batch mode, select all ticks both rows and sets 表頭(83) to the
                             ' full stock: 10 and 5. Cancel all unticks them and sets the cell
                             ' back to 0.
                             Assert.Equal(2, 勾數(f.庫存_dgv))
                             Assert.Equal("10", f.庫存_dgv.Rows(0).Cells(表頭(83)).Value.ToString)
                             Assert.Equal("5", f.庫存_dgv.Rows(1).Cells(表頭(83)).Value.ToString)
                             點擊(f.全部取消_cb)
                             Assert.Equal(0, 勾數(f.庫存_dgv))
                             Assert.Equal("0", f.庫存_dgv.Rows(1).Cells(表頭(83)).Value.ToString)
                             點擊(f.全部選擇_cb)
                             ' Adding with both ticked moves both rows into the order and empties
                             ' the stock list.
                             f.選定內容加入指定入庫申請單_bt.PerformClick()
                             Assert.Equal(2, f.出庫明細_dgv.Rows.Count)
                             Assert.Equal(0, f.庫存_dgv.Rows.Count)
                             Dim m = 列(f.出庫明細_dgv, 表頭(77), "M" & 尾)
                             ' The Image cell holds bytes. 表頭(13) joins header=value pairs with "
                             ' - " and leaves out 顏色, whose value is empty.
                             Assert.IsType(Of Byte())(f.出庫明細_dgv.Rows(m).Cells("Image").Value)
                             Assert.Equal("線徑=規格" & 尾 & " - 芯數=3 - 材質=CU", f.出庫明細_dgv.Rows(m).Cells(表頭(13)).Value)
                             Dim 行 = 管理員執行(庫, $"SELECT 料號, 出庫 FROM 倉儲明細表 WHERE 執行單號 = N'{單號}'")
                             Assert.Contains("M" & 尾, 行) : Assert.Contains("N" & 尾, 行)
                             Dim r = 列(f.出庫明細_dgv, 表頭(77), "N" & 尾)
                             點格(f.出庫明細_dgv, 1, r)
                             ' Clicking the N尾 line copies its 資料流水號 into 選擇_tb. The delete then
                             ' removes that line from the grid and from 倉儲明細表.
                             Assert.Equal(f.出庫明細_dgv.Rows(r).Cells("資料流水號").Value, f.選擇_tb.Text)
                             Assert.Equal("刪除完成", 取訊息(Sub() f.刪除選中的明細_bt.PerformClick()))
                             Assert.Equal(1, f.出庫明細_dgv.Rows.Count)
                             Assert.DoesNotContain("N" & 尾, 管理員執行(庫, $"SELECT 料號 FROM 倉儲明細表 WHERE 執行單號 = N'{單號}'"))
                             點擊(f.大間距1_ch)
                             Assert.Equal(75, f.出庫明細_dgv.Rows(0).Height)
                             Assert.Equal("False,False,True", 存檔間距(2))
                             點擊(f.大間距_ch)
                             Assert.False(f.小間距_ch.Checked)
                             Assert.Equal(75, f.庫存_dgv.Rows(0).Height)
                             Assert.Equal("False,False,True", 存檔間距(1))
                             點擊(f.小間距_ch)
                             點擊(f.小間距1_ch)
                             Assert.Equal(25, f.出庫明細_dgv.Rows(0).Height)
                             Assert.Equal(25, f.庫存_dgv.Rows(0).Height)
                         Finally
                             關閉(主)
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 倉儲領料申請_規則_超量_批量加入_刪一行_刪整單_關閉刪未完成單()
        UiThread.Run(Sub()
                         Dim 主 = 登入()
                         ' Stock is M尾 with 10 at 甲倉 and N尾 with 5, and 乙倉 is tier 3.
                         Dim 尾 = 建資料("1", "3")
                         加料(尾, 5)
                         Try
                             經分區開啟(主.倉儲領料申請_tsm, "總部")
                             Dim f = 表單.倉儲領料申請
                             選(f.當前倉庫_cb, "甲倉" & 尾)
                             ' Without a site, opening is refused and the button stays enabled.
                             ' Adding and deleting both need an open order first.
                             Assert.Equal("請選擇倉庫與使用工地", 取訊息(Sub() f.開立領料單_bt.PerformClick()))
                             Assert.True(f.開立領料單_bt.Enabled)
                             Assert.Equal("請先開立領料單", 取訊息(Sub() f.選定內容加入領料單_bt.PerformClick()))
                             Assert.Equal("請先開立領料單", 取訊息(Sub() f.刪除領料申請單_bt.PerformClick()))
                             選(f.使用工地_cb, "乙倉" & 尾)
                             f.開立領料單_bt.PerformClick()
                             Dim 單號 = f.領料單號_tb.Text
                             點格(f.庫存_dgv, 4, 0)
                             ' The exact message names the 10 available, and the box is reset to
                             ' 0.
                             Assert.Equal("申請數不可大於可申請數量 (10)", 取訊息(Sub() f.申請數_nud.Value = 11))
                             Assert.Equal(0D, f.申請數_nud.Value)
                             ' 結束編輯 calls the protected OnCellEndEdit on row 1 of the 表頭(83)
                             ' column, as the grid does when a cell edit ends.
                             Dim 申請欄 = f.庫存_dgv.Columns(表頭(83)).Index
                             Dim 結束編輯 = Sub() GetType(DataGridView).GetMethod("OnCellEndEdit", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.庫存_dgv, {New DataGridViewCellEventArgs(申請欄, 1)})
                             ' Row 1 is N尾 with 5. An entry of 6 is refused and reset to "0". An
                             ' entry of 4 is accepted and ticks that row, so the tick count
                             ' becomes 1.
                             f.庫存_dgv.Rows(1).Cells(申請欄).Value = 6
                             Assert.Equal("申請數不可大於可領用數量", 取訊息(結束編輯))
                             Assert.Equal("0", f.庫存_dgv.Rows(1).Cells(申請欄).Value.ToString)
                             f.庫存_dgv.Rows(1).Cells(申請欄).Value = 4
                             結束編輯()
                             Assert.Equal(1, 勾數(f.庫存_dgv))
                             點擊(f.批量操作_ch)
                             點擊(f.全部選擇_cb)
                             Assert.Equal(2, 勾數(f.庫存_dgv))
                             Assert.Equal("5", f.庫存_dgv.Rows(1).Cells(表頭(83)).Value.ToString)
                             點擊(f.全部取消_cb)
                             Assert.Equal(0, 勾數(f.庫存_dgv))
                             點擊(f.全部選擇_cb)
                             f.選定內容加入領料單_bt.PerformClick()
                             Assert.Equal(2, f.出庫明細_dgv.Rows.Count)
                             ' With no line chosen, delete is refused. After clicking the N尾 line,
                             ' only that line is removed, and M尾 stays in 倉儲明細表.
                             Assert.Equal("請先選擇要刪除的明細", 取訊息(Sub() f.刪除選中的明細_bt.PerformClick()))
                             Dim r = 列(f.出庫明細_dgv, 表頭(77), "N" & 尾)
                             點格(f.出庫明細_dgv, 1, r)
                             Assert.Equal("刪除完成", 取訊息(Sub() f.刪除選中的明細_bt.PerformClick()))
                             Assert.Equal(1, f.出庫明細_dgv.Rows.Count)
                             Dim 行 = 管理員執行(庫, $"SELECT 料號 FROM 倉儲明細表 WHERE 執行單號 = N'{單號}'")
                             Assert.Contains("M" & 尾, 行) : Assert.DoesNotContain("N" & 尾, 行)
                             ' Deleting the whole order clears the grid, removes its rows and
                             ' enables the open button again.
                             Assert.Equal("刪除完成", 取訊息(Sub() f.刪除領料申請單_bt.PerformClick()))
                             Assert.True(f.開立領料單_bt.Enabled)
                             Assert.Equal(0, f.出庫明細_dgv.Rows.Count)
                             Assert.DoesNotContain("M" & 尾, 管理員執行(庫, $"SELECT 料號 FROM 倉儲明細表 WHERE 執行單號 = N'{單號}'"))
                             選(f.當前倉庫_cb, "甲倉" & 尾)
                             選(f.使用工地_cb, "乙倉" & 尾)
                             ' Choosing the warehouses again lists both stock rows once more.
                             Assert.Equal(2, f.庫存_dgv.Rows.Count)
                             f.開立領料單_bt.PerformClick()
                             Dim 單號2 = f.領料單號_tb.Text
                             點擊(f.批量操作_ch)
                             點格(f.庫存_dgv, 4, 0)
                             f.申請數_nud.Value = 1
                             f.選定內容加入領料單_bt.PerformClick()
                             ' The single add writes the line at once, and closing the screen
                             ' unfinished must delete it from both tables.
                             Assert.Contains(單號2, 管理員執行(庫, $"SELECT 執行單號 FROM 倉儲明細表 WHERE 執行單號 = N'{單號2}'"))
                             f.Close()
                             處理訊息(100)
                             Assert.DoesNotContain(單號2, 管理員執行(庫, $"SELECT 執行單號 FROM 倉儲明細表 WHERE 執行單號 = N'{單號2}'"))
                             Assert.DoesNotContain(單號2, 管理員執行(庫, $"SELECT 執行單號 FROM 倉儲明細執行單號 WHERE 執行單號 = N'{單號2}'"))
                         Finally
                             關閉(主)
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 倉儲領料申請_查詢_圖片放大_間距_查閱單據()
        UiThread.Run(Sub()
                         Dim 主 = 登入()
                         Dim 尾 = 建資料("1", "3")
                         加料(尾, 5)
                         存圖("G" & 尾, "Q" & 尾, "", 4, 9)
                         Try
                             經分區開啟(主.倉儲領料申請_tsm, "總部")
                             Dim f = 表單.倉儲領料申請
                             選(f.當前倉庫_cb, "甲倉" & 尾)
                             選(f.使用工地_cb, "乙倉" & 尾)
                             答輸入框("N" & 尾, Sub() f.查詢_tsm.PerformClick())
                             Assert.Equal(1, f.庫存_dgv.Rows.Count)
                             點格(f.庫存_dgv, 4, 0)
                             ' After the search, clicking the N尾 row puts N尾 into 倉儲單號_tb and 規格二
                             ' into A1_tb, and the enlarged picture is 4 by 9.
                             Assert.Equal("N" & 尾, f.倉儲單號_tb.Text)
                             Assert.Equal("規格二", f.A1_tb.Text)
                             Assert.Equal(New Drawing.Size(4, 9), 放大圖尺寸(f.圖片檔1_pb))
                             f.重新整理_tsm.PerformClick()
                             Assert.Equal(2, f.庫存_dgv.Rows.Count)
                             f.開立領料單_bt.PerformClick()
                             點格(f.庫存_dgv, 4, 列(f.庫存_dgv, 表頭(77), "N" & 尾))
                             f.申請數_nud.Value = 2
                             f.選定內容加入領料單_bt.PerformClick()
                             ' The picture is cleared first, so the click on the order line must
                             ' load it again from the line's Image bytes.
                             f.圖片檔1_pb.Image = Nothing
                             點格(f.出庫明細_dgv, 1, 0)
                             Assert.NotNull(f.圖片檔1_pb.Image)
                             Assert.IsType(Of Byte())(f.出庫明細_dgv.Rows(0).Cells("Image").Value)
                             點擊(f.中間距1_ch)
                             ' 中間距1 sets list 2 to height 45 and saves "False,True,False". 中間距
                             ' does the same for list 1. The small boxes then give 25 and
                             ' "True,False,False" for list 1.
                             Assert.Equal(45, f.出庫明細_dgv.Rows(0).Height)
                             Assert.Equal("False,True,False", 存檔間距(2))
                             點擊(f.中間距_ch)
                             Assert.Equal(45, f.庫存_dgv.Rows(0).Height)
                             Assert.Equal("False,True,False", 存檔間距(1))
                             點擊(f.小間距_ch)
                             點擊(f.小間距1_ch)
                             Assert.Equal(25, f.出庫明細_dgv.Rows(0).Height)
                             Assert.Equal("True,False,False", 存檔間距(1))
                             取訊息(Sub() f.領料單建立完成_bt.PerformClick())
                             ' The number is kept while the box is cleared and the grid is
                             ' unbound. Clicking the order in 出庫單據 must restore the number, the
                             ' site 乙倉 and its one line.
                             Dim 單號 = f.領料單號_tb.Text
                             f.領料單號_tb.Text = ""
                             f.出庫明細_dgv.DataSource = Nothing
                             點格(f.出庫單據_dgv, 0, 列(f.出庫單據_dgv, 表頭(47), 單號))
                             Assert.Equal(單號, f.領料單號_tb.Text)
                             Assert.Equal("乙倉" & 尾, f.使用工地_cb.Text)
                             Assert.Equal(1, f.出庫明細_dgv.Rows.Count)
                         Finally
                             關閉(主)
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 倉儲單據狀態看板_其餘篩選_圖片_間距()
        UiThread.Run(Sub()
                         Dim 主 = 登入()
                         Dim 尾 = Guid.NewGuid().ToString("N").Substring(0, 8)
                         ' The three arrays line up by index, and each order is meant to match
                         ' exactly one filter. For example, index 0 is WH-V with 指定出庫 and 作廢-甲,
                         ' and it is matched by 指定出庫已作廢_bt.
                         Dim 單 = {"WH-V" & 尾, "WH-R" & 尾, "WI-" & 尾, "WL-U" & 尾, "WL-R" & 尾, "WR-" & 尾}
                         Dim 狀態 = {"指定出庫", "指定出庫", "指定入庫", "領料出庫", "領料出庫", "退料入庫"}
                         Dim 審核 = {"作廢-甲", "乙", "", "", "乙", ""}
                         管理員執行(庫, String.Join("; ", Enumerable.Range(0, 6).Select(Function(i) $"INSERT INTO 倉儲明細表 (執行單號, 資料流水號, 料號, 入庫, 出庫, 倉名編號, 備註, 審核人, 倉庫作業, 狀態, 申請人) VALUES (N'{單(i)}', N'S{i}{尾}', N'M{尾}', 0, 1, N'W001', N'', N'{審核(i)}', N'', N'{狀態(i)}', N'甲')")))
                         管理員執行(庫, $"INSERT INTO 物料規格表 (群組碼, 料號原則, 料號, 圖檔編號) VALUES (N'G{尾}', N'P{尾}', N'M{尾}', N'I{尾}')")
                         存圖("G" & 尾, "P" & 尾, "", 6, 3)
                         存圖("G" & 尾, "R" & 尾, "I" & 尾, 5, 7)
                         Try
                             取訊息(Sub() 主.倉儲單據狀態看板_tsm.PerformClick())
                             處理訊息()
                             Dim f = 表單.倉儲單據狀態看板
                             ' The buttons are in the same order as 單. 指定入庫未入庫_tb is a button
                             ' despite its suffix.
                             Dim 鈕 = {f.指定出庫已作廢_bt, f.指定出庫未出庫_bt, f.指定入庫未入庫_tb, f.領料出庫未審核_bt, f.領料出庫未出庫_bt, f.退料入庫未入庫_bt}
                             ' For each button, the grid must list order j exactly when j equals
                             ' i. The pressed button is disabled, and 指定出庫未審核_bt is enabled.
                             For i = 0 To 5
                                 鈕(i).PerformClick()
                                 Assert.False(鈕(i).Enabled)
                                 Assert.True(f.指定出庫未審核_bt.Enabled)
                                 For j = 0 To 5
                                     Assert.Equal(i = j, 列(f.清單_dgv, 表頭(47), 單(j)) <> -1)
                                 Next
                             Next
                             ' Clicking the WR- row shows M尾's main 6 by 3 picture in 圖片檔1. The 5
                             ' by 7 picture, found through 圖檔編號 I尾, shows in 圖片檔2.
                             Dim r = 列(f.清單_dgv, 表頭(47), 單(5))
                             點格(f.清單_dgv, 1, r)
                             Assert.Equal(New Drawing.Size(6, 3), f.圖片檔1_pb.Image.Size)
                             Assert.Equal(New Drawing.Size(5, 7), f.圖片檔2_pb.Image.Size)
                             點擊(f.大間距_ch)
                             Assert.Equal(75, f.清單_dgv.Rows(0).Height)
                             Assert.Equal("False,False,True", 存檔間距(1))
                             ' After the spacing change, the grid must still list the same order.
                             Assert.NotEqual(-1, 列(f.清單_dgv, 表頭(47), 單(5)))
                             點擊(f.小間距_ch)
                             Assert.Equal(25, f.清單_dgv.Rows(0).Height)
                         Finally
                             關閉(主)
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 盤盈盤損審核_依單號全選取消_核准_同級別_圖片放大_間距_重新整理()
        UiThread.Run(Sub()
                         Dim 主 = 登入()
                         Dim 尾 = 建資料("1", "1")
                         管理員執行(庫, $"UPDATE 物料規格表 SET 圖檔編號 = N'I{尾}' WHERE 料號 = N'M{尾}'")
                         規格資料(尾)
                         存圖("G" & 尾, "P" & 尾, "", 8, 3)
                         存圖("G" & 尾, "R" & 尾, "I" & 尾, 2, 5)
                         ' Two rows share PA- and one is PB-, all at A尾. Only index 3, PC-, is at
                         ' B尾, so 甲倉 lists 3 rows.
                         Dim 行 = {"PA-" & 尾, "PA-" & 尾, "PB-" & 尾, "PC-" & 尾}
                         管理員執行(庫, String.Join("; ", Enumerable.Range(0, 4).Select(Function(i) $"INSERT INTO 倉儲明細表 (執行單號, 資料流水號, 料號, 入庫, 出庫, 倉級, 倉名編號, 審核人, 倉庫作業, 狀態) VALUES (N'{行(i)}', N'P{i}{尾}', N'M{尾}', 0, 1, N'1', N'{If(i = 3, "B", "A")}{尾}', N'', N'', N'盤盈盤損')")))
                         Try
                             經分區開啟(主.物料轉倉申請_tsm, "總部")
                             取訊息(Sub() 主.盤盈盤損審核_tsm.PerformClick())
                             Dim f = 表單.盤盈盤損審核
                             選(f.指定倉庫_cb, "甲倉" & 尾)
                             Assert.Equal(3, f.清單_dgv.Rows.Count)
                             點格(f.清單_dgv, 1, 0)
                             ' Clicking row 0 selects PA- and ticks that one row. Its spec text,
                             ' and pictures of 2 by 5 and 8 by 3, are checked.
                             Assert.Equal("PA-" & 尾, f.入庫單號_tb.Text)
                             Assert.Equal(1, 勾數(f.清單_dgv))
                             Assert.Equal("線徑=規格" & 尾 & " - 芯數=3 - 材質=CU", f.清單_dgv.Rows(0).Cells(表頭(13)).Value)
                             Assert.Equal(New Drawing.Size(2, 5), f.圖片檔2_pb.Image.Size)
                             Assert.Equal(New Drawing.Size(8, 3), 放大圖尺寸(f.圖片檔1_pb))
                             f.全部取消_tsm.PerformClick()
                             Assert.Equal(0, 勾數(f.清單_dgv))
                             ' 依據入庫單號全部選擇 ticks the two PA- rows. Each 全部選擇 ticks all 3 rows, and
                             ' each 全部取消 ticks none.
                             f.依據入庫單號全部選擇_bt.PerformClick()
                             Assert.Equal(2, 勾數(f.清單_dgv))
                             f.全部選擇_tsm.PerformClick()
                             Assert.Equal(3, 勾數(f.清單_dgv))
                             f.全部取消_bt.PerformClick()
                             Assert.Equal(0, 勾數(f.清單_dgv))
                             f.全部選擇_bt.PerformClick()
                             Assert.Equal(3, 勾數(f.清單_dgv))
                             f.全部取消_bt.PerformClick()
                             f.依據入庫單號全部選擇_tsm.PerformClick()
                             ' Approving by order PA- writes 系統管理員 into P0尾 and P1尾 only, leaving
                             ' PB- listed. In LIKE, P_尾 matches P plus one character.
                             Assert.Equal("審核完成", 取訊息(Sub() f.確認收料入庫_tsm.PerformClick()))
                             Assert.Equal(1, f.清單_dgv.Rows.Count)
                             Assert.Equal("PB-" & 尾, f.清單_dgv.Rows(0).Cells(表頭(47)).Value)
                             Dim 審 = 管理員執行(庫, $"SELECT 資料流水號, 審核人 FROM 倉儲明細表 WHERE 狀態 = N'盤盈盤損' AND 審核人 = N'系統管理員' AND 資料流水號 LIKE N'P_{尾}'")
                             Assert.Contains("P0" & 尾, 審) : Assert.Contains("P1" & 尾, 審) : Assert.DoesNotContain("P2" & 尾, 審)
                             點擊(f.同級別全資料_ch)
                             Assert.NotEqual(-1, 列(f.清單_dgv, 表頭(47), "PB-" & 尾))
                             Assert.NotEqual(-1, 列(f.清單_dgv, 表頭(47), "PC-" & 尾))
                             點擊(f.同級別全資料_ch)
                             管理員執行(庫, $"INSERT INTO 倉儲明細表 (執行單號, 資料流水號, 料號, 入庫, 出庫, 倉級, 倉名編號, 審核人, 倉庫作業, 狀態) VALUES (N'PD-{尾}', N'P9{尾}', N'M{尾}', 2, 0, N'1', N'A{尾}', N'', N'', N'盤盈盤損')")
                             ' The new PD- row at A尾 shows after 重新整理, next to PB-, for 2 rows.
                             f.重新整理_tsm.PerformClick()
                             Assert.Equal(2, f.清單_dgv.Rows.Count)
                             點擊(f.大間距1_ch)
                             Assert.Equal(75, f.清單_dgv.Rows(0).Height)
                             Assert.Equal("False,False,True", 存檔間距(1))
                             點擊(f.小間距1_ch)
                             Assert.Equal(25, f.清單_dgv.Rows(0).Height)
                         Finally
                             關閉(主)
                         End Try
                     End Sub)
    End Sub
End Class
