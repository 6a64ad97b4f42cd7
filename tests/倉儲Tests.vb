Imports HX_VALMELOR_ERP_SYS
Imports HX_VALMELOR_ERP_SYS.SQL_Module

''' <summary>The warehouse screens, each opened from the main window's menu after the area picker.</summary>
<Collection("UI")>
Public Class 倉儲Tests
    Private Const 庫 As String = "MIVETRO-GPS-ERP-SYS"

    Public Sub New()
        測試環境.啟動()
    End Sub

    Private ReadOnly Property 表單 As Global.HX_VALMELOR_ERP_SYS.My.MyProject.MyForms
        Get
            Return Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Clicks a menu item that first shows 倉儲分區選擇; picks tier 層級 (總部/區域/工地) there and confirms.</summary>
    Private Function 經分區開啟(ByVal 選單 As ToolStripMenuItem, ByVal 層級 As String) As String
        Dim 計時 As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler 計時.Tick, Sub()
                                Dim 選框 = 表單.m_倉儲分區選擇
                                If 選框 Is Nothing OrElse Not 選框.Visible Then Return
                                計時.Stop()
                                點擊(If(層級 = "總部", 選框.總部_cb, If(層級 = "區域", 選框.區域_cb, 選框.工地_cb)))
                                選框.確認_bt.PerformClick()
                            End Sub
        計時.Start()
        Dim 訊息 = 取訊息(Sub() 選單.PerformClick())
        處理訊息(100)
        Return 訊息
    End Function

    ''' <summary>A user's click on a control that has no PerformClick (check boxes).</summary>
    Private Shared Sub 點擊(ByVal 控制項 As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(控制項, {EventArgs.Empty})
    End Sub

    Private Shared Sub 點格(ByVal 表 As DataGridView, ByVal 欄 As Integer, ByVal 列 As Integer)
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(表, {New DataGridViewCellEventArgs(欄, 列)})
    End Sub

    ''' <summary>Warehouses 甲倉尾 (tier 層級, A尾) and 乙倉尾 (tier 目的層級, B尾), part M尾 with 10 in stock at 甲倉 (serial WH + 9 digits, as the screens number lines); returns 尾.</summary>
    Private Function 建資料(ByVal 層級 As String, ByVal 目的層級 As String) As String
        Dim 尾 = Guid.NewGuid().ToString("N").Substring(0, 8)
        管理員執行(庫, $"INSERT INTO 倉儲分區控制表 (倉名, 倉級, CXL, 倉名編號) VALUES (N'甲倉{尾}', N'{層級}', N'0', N'A{尾}')")
        管理員執行(庫, $"INSERT INTO 倉儲分區控制表 (倉名, 倉級, CXL, 倉名編號) VALUES (N'乙倉{尾}', N'{目的層級}', N'0', N'B{尾}')")
        管理員執行(庫, $"INSERT INTO 物料規格表 (群組碼, 料號原則, 料號, A1) VALUES (N'G{尾}', N'P{尾}', N'M{尾}', N'規格{尾}')")
        管理員執行(庫, $"INSERT INTO 倉儲明細表 (執行單號, 資料流水號, 料號, 入庫, 出庫, 倉級, 倉名編號, 審核人, 倉庫作業, 狀態) VALUES (N'IN{尾}', N'WH{New Random().Next(100000000, 200000000)}', N'M{尾}', 10, 0, N'{層級}', N'A{尾}', N'admin', N'入庫', N'入庫')")
        Return 尾
    End Function

    Private Function 登入() As Global.HX_VALMELOR_ERP_SYS.HX_VALMELOR_ERP_SYS
        Return 以管理員登入()
    End Function

    Private Shared Sub 選(ByVal 清單 As ComboBox, ByVal 項 As String)
        清單.SelectedIndex = 清單.FindStringExact(項)
        Assert.NotEqual(-1, 清單.SelectedIndex)
    End Sub

    Private Shared Function 列(ByVal 表 As DataGridView, ByVal 欄 As String, ByVal 值 As String) As Integer
        For i = 0 To 表.Rows.Count - 1
            If 表.Rows(i).Cells(欄).Value.ToString = 值 Then Return i
        Next
        Return -1
    End Function

    Private Sub 關閉(ByVal 主 As Form)
        處理訊息(200)
        For Each f As Form In 主.MdiChildren
            f.Close()
        Next
        處理訊息(200)
    End Sub

    <Fact>
    Public Sub 分區選擇_未選層級先警告_選區域設定九個倉級()
        UiThread.Run(Sub()
                         Dim 主 = 登入()
                         Dim 警告 As String = Nothing
                         Dim 仍開 As Boolean
                         Dim 步 = 0
                         Dim 計時 As New System.Windows.Forms.Timer With {.Interval = 50}
                         AddHandler 計時.Tick, Sub()
                                                 Dim 選框 = 表單.m_倉儲分區選擇
                                                 If 選框 Is Nothing OrElse Not 選框.Visible Then Return
                                                 Dim 框 = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType().Name = "MessageBoxForm")
                                                 If 步 = 0 Then
                                                     步 = 1
                                                     選框.總部_cb.Checked = False : 選框.區域_cb.Checked = False : 選框.工地_cb.Checked = False
                                                     選框.BeginInvoke(Sub() 選框.確認_bt.PerformClick())
                                                 ElseIf 步 = 1 AndAlso 框 IsNot Nothing Then
                                                     步 = 2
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
                             Assert.Equal("請先選擇倉儲層級!!", 警告)
                             Assert.True(仍開)
                             Assert.True(表單.倉儲分區選擇.區域_cb.Checked)
                             Assert.False(表單.倉儲分區選擇.總部_cb.Checked)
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
                         Dim 尾 = 建資料("1", "2")
                         Try
                             Assert.Null(經分區開啟(主.物料轉倉申請_tsm, "總部"))
                             Dim f = 表單.物料轉倉申請
                             選(f.當前倉庫_cb, "甲倉" & 尾)
                             選(f.指定倉庫_cb, "乙倉" & 尾)
                             Assert.Equal("B" & 尾, f.倉名編號2_tb.Text)
                             Assert.Equal(1, f.庫存_dgv.Rows.Count)
                             f.開立指定入庫單_bt.PerformClick()
                             Dim 單號 = f.倉儲單號_tb.Text
                             Assert.StartsWith("WH-" & Format(Today, "yyyyMMdd") & "-", 單號)
                             Assert.False(f.開立指定入庫單_bt.Enabled)
                             Assert.Contains(單號, 管理員執行(庫, $"SELECT 執行單號 FROM 倉儲明細執行單號 WHERE 執行單號 = N'{單號}'"))
                             點格(f.庫存_dgv, 4, 0)
                             Assert.Equal("M" & 尾, f.料號_tb.Text)
                             Assert.Equal("10", f.可申請_tb.Text)
                             f.申請數_nud.Value = 3
                             f.選定內容加入指定入庫申請單_bt.PerformClick()
                             Assert.Equal(1, f.出庫明細_dgv.Rows.Count)
                             Dim 行 = 管理員執行(庫, $"SELECT 料號, 出庫, 狀態, 備註, 倉名編號 FROM 倉儲明細表 WHERE 執行單號 = N'{單號}'")
                             Assert.Contains("M" & 尾, 行) : Assert.Contains("指定出庫", 行) : Assert.Contains("B" & 尾, 行) : Assert.Contains("A" & 尾, 行)
                             Assert.Equal("7", f.庫存_dgv.Rows(0).Cells(表頭(81)).Value.ToString)
                             Assert.Equal("指定出庫申請單建立完成", 取訊息(Sub() f.指定入庫申請單建立完成_bt.PerformClick()))
                             Assert.True(f.開立指定入庫單_bt.Enabled)
                             Dim r = 列(f.出庫單據_dgv, 表頭(47), 單號)
                             Assert.NotEqual(-1, r)
                             Assert.Equal("乙倉" & 尾, f.出庫單據_dgv.Rows(r).Cells(表頭(85)).Value)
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
                         Dim 尾 = 建資料("1", "1")
                         Try
                             經分區開啟(主.物料轉倉申請_tsm, "總部")
                             Dim f = 表單.物料轉倉申請
                             選(f.當前倉庫_cb, "甲倉" & 尾)
                             選(f.指定倉庫_cb, "甲倉" & 尾)
                             Assert.Equal("請選擇兩個不同的當前倉庫與指定倉庫", 取訊息(Sub() f.開立指定入庫單_bt.PerformClick()))
                             Assert.True(f.開立指定入庫單_bt.Enabled)
                             Assert.Equal("請先開立指定出庫單", 取訊息(Sub() f.選定內容加入指定入庫申請單_bt.PerformClick()))
                             點格(f.庫存_dgv, 4, 0)
                             Assert.Contains("10", 取訊息(Sub() f.申請數_nud.Value = 11))
                             Assert.Equal(0D, f.申請數_nud.Value)
                             選(f.指定倉庫_cb, "乙倉" & 尾)
                             f.開立指定入庫單_bt.PerformClick()
                             Dim 單號 = f.倉儲單號_tb.Text
                             點格(f.庫存_dgv, 4, 0)
                             f.申請數_nud.Value = 2
                             f.選定內容加入指定入庫申請單_bt.PerformClick()
                             f.選定內容加入指定入庫申請單_bt.PerformClick()
                             Assert.Equal(1, f.出庫明細_dgv.Rows.Count)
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
                         Dim 尾 = 建資料("1", "3")
                         Try
                             Assert.Null(經分區開啟(主.倉儲領料申請_tsm, "總部"))
                             Dim f = 表單.倉儲領料申請
                             選(f.當前倉庫_cb, "甲倉" & 尾)
                             選(f.使用工地_cb, "乙倉" & 尾)
                             Assert.Equal(1, f.庫存_dgv.Rows.Count)
                             f.開立領料單_bt.PerformClick()
                             Dim 單號 = f.領料單號_tb.Text
                             Assert.StartsWith("WL-" & Format(Today, "yyyyMMdd") & "-", 單號)
                             點格(f.庫存_dgv, 4, 0)
                             Assert.Equal("10", f.可申請_tb.Text)
                             f.申請數_nud.Value = 4
                             f.選定內容加入領料單_bt.PerformClick()
                             Assert.Equal(1, f.出庫明細_dgv.Rows.Count)
                             f.出庫明細_dgv.Rows(0).Cells("使用位置").Value = "三樓"
                             Assert.Equal("存檔完成", 取訊息(Sub() f.備註修改存檔_bt.PerformClick()))
                             Dim 行 = 管理員執行(庫, $"SELECT 出庫, 狀態, 備註, 使用位置 FROM 倉儲明細表 WHERE 執行單號 = N'{單號}'")
                             Assert.Contains("領料出庫", 行) : Assert.Contains("B" & 尾, 行) : Assert.Contains("三樓", 行) : Assert.Contains("4", 行)
                             Assert.Equal("領料單建立完成", 取訊息(Sub() f.領料單建立完成_bt.PerformClick()))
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
                         Dim 尾 = Guid.NewGuid().ToString("N").Substring(0, 8)
                         管理員執行(庫, $"INSERT INTO 倉儲明細表 (執行單號, 資料流水號, 料號, 入庫, 出庫, 倉名編號, 備註, 審核人, 倉庫作業, 狀態, 申請人) VALUES (N'WH-K{尾}', N'K{尾}', N'M{尾}', 0, 2, N'W001', N'', N'', N'', N'指定出庫', N'甲')")
                         管理員執行(庫, $"INSERT INTO 倉儲明細表 (執行單號, 資料流水號, 料號, 入庫, 出庫, 倉名編號, 備註, 審核人, 倉庫作業, 狀態, 申請人) VALUES (N'WL-K{尾}', N'L{尾}', N'M{尾}', 0, 2, N'W001', N'', N'作廢-甲', N'', N'領料出庫', N'甲')")
                         Try
                             Assert.Null(取訊息(Sub() 主.倉儲單據狀態看板_tsm.PerformClick()))
                             處理訊息()
                             Dim f = 表單.倉儲單據狀態看板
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
                         Dim 尾 = 建資料("1", "1")
                         管理員執行(庫, $"INSERT INTO 倉儲明細表 (執行單號, 資料流水號, 料號, 入庫, 出庫, 倉級, 倉名編號, 審核人, 倉庫作業, 狀態) VALUES (N'PD-{尾}', N'P{尾}', N'M{尾}', 0, 1, N'1', N'A{尾}', N'', N'', N'盤盈盤損')")
                         Try
                             經分區開啟(主.物料轉倉申請_tsm, "總部")
                             Assert.Null(取訊息(Sub() 主.盤盈盤損審核_tsm.PerformClick()))
                             Dim f = 表單.盤盈盤損審核
                             選(f.指定倉庫_cb, "甲倉" & 尾)
                             Assert.Equal(1, f.清單_dgv.Rows.Count)
                             Assert.Equal("並沒有勾選資料!!", 取訊息(Sub() f.確認收料入庫_bt.PerformClick()))
                             點格(f.清單_dgv, 1, 0)
                             Assert.Equal("PD-" & 尾, f.入庫單號_tb.Text)
                             f.清單_dgv.Rows(0).Cells(表頭(44)).Value = True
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
                             Assert.Equal("請先選擇要刪除的明細", 取訊息(Sub() f.刪除選中的明細_bt.PerformClick()))
                             Assert.Equal("刪除完成", 取訊息(Sub() f.刪除指定出庫單_bt.PerformClick()))
                             Assert.True(f.開立指定入庫單_bt.Enabled)
                             Assert.DoesNotContain(單號, 管理員執行(庫, $"SELECT 執行單號 FROM 倉儲明細表 WHERE 執行單號 = N'{單號}'"))
                         Finally
                             關閉(主)
                         End Try
                     End Sub)
    End Sub
End Class
