Imports HX_VALMELOR_ERP_SYS
Imports HX_VALMELOR_ERP_SYS.SQL_Module

''' <summary>
''' The main window's own jobs after sign-in: the to-do dashboard and the language switch.
''' </summary>
<Collection("UI")>
Public Class MainWindowTests
    ''' <summary>
    ''' Each test runs 測試環境.啟動 first, as the other UI test classes do.
    ''' </summary>
    Public Sub New()
        測試環境.啟動()
    End Sub

    <Fact>
    Public Sub 代辦事項顯示測試插入的筆數並開啟其清單()
        UiThread.Run(Sub()
                         ' 主 is the window returned by 以管理員登入. The test presses its buttons and
                         ' reads its grids directly.
                         Dim 主 = 以管理員登入()
                         主.更新_bt.PerformClick()
                         ' The counts are taken after a first refresh, so the checks below compare
                         ' against rows already in the tables instead of fixed numbers.
                         Dim 原筆數 = 主.聯絡函_未審_dgv.Rows.Count
                         Dim 請購原筆數 = 主.請購單_dgv.Rows.Count
                         ' The contract number is MW- plus 8 hex characters of a new GUID, so its
                         ' rows are new on every run. The request row PR{合約} has an empty 核准人.
                         Dim 合約 = "MW-" & Guid.NewGuid().ToString("N").Substring(0, 8)
                         測試環境.管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 合約控制表 (合約編號, 工程名稱_中) VALUES (N'{合約}', N'測試'); INSERT INTO 請購單控制表 (請購單號, 合約號, 申請人, 核准人) VALUES (N'PR{合約}', N'{合約}', N'系統管理員', N'')")
                         測試環境.管理員執行("MIVETRO-VALMELOR-MSN", "INSERT INTO 部門聯絡函 (聯絡函單號, 申請部門, 申請人, 主題, 聯絡事項, 審核人) VALUES (N'MT-" & Guid.NewGuid().ToString("N").Substring(0, 8) & "', N'管理部', N'系統管理員', N'測試', N'測試事項', N'')")
                         主.更新_bt.PerformClick()
                         處理訊息()
                         ' One new 聯絡函 with an empty 審核人 and one new 請購單 must each add exactly one
                         ' row after the second refresh. For example, 4 rows before means 5 after.
                         Assert.Equal(原筆數 + 1, 主.聯絡函_未審_dgv.Rows.Count)
                         Assert.Equal(請購原筆數 + 1, 主.請購單_dgv.Rows.Count)
                         Dim 節點 = 主.代辦事項_tv.Nodes(0)
                         ' The first tree node's text must end with the new count. Selecting that
                         ' node must show 視窗1_pl and the 聯絡函_未審 grid.
                         Assert.EndsWith(CStr(原筆數 + 1), 節點.Text)
                         主.代辦事項_tv.SelectedNode = 節點
                         處理訊息()
                         Assert.True(主.視窗1_pl.Visible)
                         Assert.True(主.聯絡函_未審_dgv.Visible)
                     End Sub)
    End Sub

    <Fact>
    Public Sub 切換語言改變選單文字並存於本機()
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         ' The Finally sets 繁體中文 again even if an assert fails, because the choice
                         ' is saved in the local defaults and later tests expect Chinese menu
                         ' texts.
                         Try
                             主.系統語言1_cb.SelectedItem = "English"
                             處理訊息()
                             Assert.Equal("File(&F)", 主.檔案_tsm.Text)
                             ' The saved language is read back with SQL_電腦預設值查詢 and Acdr, then
                             ' Access1 is closed.
                             SQL_電腦預設值查詢()
                             Assert.True(Acdr.Read())
                             Assert.Equal("English", Acdr("系統語言"))
                             Access1.Close()
                         Finally
                             主.系統語言1_cb.SelectedItem = "繁體中文"
                         End Try
                         Assert.Equal("檔案(&F)", 主.檔案_tsm.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub 切換使用者_部門與標題隨之改變()
        ' The user name is 切換 plus 6 hex characters of a GUID. Its row has 部門 工程部 and 級別 03.
        Dim 名 = "切換" & Guid.NewGuid().ToString("N").Substring(0, 6)
        測試環境.管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 使用者權限管理表 (帳號, 姓名, 部門, 職稱, 級別) VALUES (N'{名}', N'{名}', N'工程部', N'301', N'03')")
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         Try
                             主.使用者1_cb.Items.Add(名)
                             主.使用者1_cb.SelectedItem = 名
                             處理訊息()
                             ' Switching to the new user must set 登入人部門 to that user's department
                             ' and put the name, framed by "  --  ", into the title.
                             ' ToolStripSeparator1 is hidden for this user and shown again for
                             ' 系統管理員.
                             Assert.Equal("工程部", 全域變數.登入人部門)
                             Assert.Contains("  --  " & 名 & "  --  ", 主.Text)
                             Assert.False(主.ToolStripSeparator1.Available)
                             主.使用者1_cb.SelectedItem = "系統管理員"
                             處理訊息()
                             Assert.True(主.ToolStripSeparator1.Available)
                         Finally
                             主.使用者1_cb.SelectedItem = "系統管理員"
                             處理訊息()
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 關閉畫面後主視窗仍在且可開下一畫面()
        UiThread.Run(Sub()
                         ' OnStartup is protected, so reflection calls it with an empty argument
                         ' list. This runs the program's own startup before sign-in.
                         Dim 程式 = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Application ' the program's start (Startup) as My.Application runs it
                         程式.GetType().GetMethod("OnStartup", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(程式, {New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)({}))})
                         Dim 主 = 以管理員登入()
                         Dim 表單 = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms
                         主.系統使用者管理_tsm.PerformClick()
                         處理訊息()
                         主.公司組織結構_tsm.PerformClick()
                         處理訊息()
                         表單.公司組織結構.Close()
                         處理訊息()
                         主.系統權限預設表_tsm.PerformClick()
                         處理訊息()
                         ' After one screen is opened and another is opened and closed, the main
                         ' window must still be visible and the next screen must open.
                         Assert.True(主.Visible)
                         Assert.True(表單.系統權限預設表.Visible)
                         表單.系統權限預設表.Close() : 處理訊息(100)
                     End Sub)
    End Sub
End Class
