' Routes the main window's navigation for the contract, sample-purchasing and purchasing screens.
' Every menu-item Click handler clears the workspace by closing each MDI child, calls 重登計時() and
' then 重置(), opens one screen and brings it to the front. Picture-box and label handlers have no
' logic of their own: they call PerformClick on the matching menu item, so all three entry points
' share one path. Most screens open modelessly and are followed by 虛擬桌面隱藏(), but two open modally
' and skip that call. Four handlers set the shared flag 系統分區控制 to True before their screen opens,
' and the three purchase-order screens also close one another explicitly.
Imports System.Math
Imports System.Management
Imports System.Data.OleDb
Imports System.Windows.Forms.Application
Imports System.Drawing.Drawing2D


Partial Public Class HX_VALMELOR_ERP_SYS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Most menu handlers below follow this sequence: close everything in the MDI workspace, run
    ''' 重登計時() then 重置(), open the target screen, raise it above other windows, and finish with
    ''' 虛擬桌面隱藏(). For example, with three child windows open, the loop closes all three before
    ''' 聯絡函部門主管審核 is shown, and only then does the new screen appear.
    ''' </summary>
    Private Sub 部門聯絡函部門主管審核_tsm_Click(sender As Object, e As EventArgs) Handles 聯絡函部門主管審核_tsm.Click

        ' Me.MdiChildren returns an array of the current child forms, so calling Close inside the
        ' loop does not disturb the enumeration. With no children open, the loop body never runs
        ' and the handler goes straight to the next steps.
        For Each i In Me.MdiChildren
            ' Close raises each child's FormClosing, so a child that cancels closing stays open
            ' while this handler carries on and still opens the new screen.
            i.Close()
        Next

        重登計時()
        重置()

        聯絡函部門主管審核.Show()
        聯絡函部門主管審核.BringToFront()
        虛擬桌面隱藏()
    End Sub
    ''' <summary>
    ''' PerformClick raises the menu item's Click event, so this runs 部門聯絡函部門主管審核_tsm_Click instead
    ''' of duplicating its steps. Any change in behaviour belongs in that menu handler.
    ''' </summary>
    Private Sub 部門聯絡函部門主管審核_pb_Click(sender As Object, e As EventArgs) Handles 聯絡函部門主管審核_pb.Click
        聯絡函部門主管審核_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' The label is forwarded to the same menu item, so the icon, its caption and the menu entry
    ''' always do the same thing.
    ''' </summary>
    Private Sub 部門聯絡函部門主管審核_lb_Click(sender As Object, e As EventArgs) Handles 聯絡函部門主管審核_lb.Click
        聯絡函部門主管審核_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' 重登計時() and 重置() run only after the old children have been asked to close. They therefore run
    ''' before 合約執行進度 is shown, never while it is half open.
    ''' </summary>
    Private Sub 合約執行進度_tsm_Click(sender As Object, e As EventArgs) Handles 合約執行進度_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        合約執行進度.Show()
        合約執行進度.BringToFront()
        虛擬桌面隱藏()
    End Sub
    ''' <summary>
    ''' Trace: clicking this picture box calls PerformClick on 合約執行進度_tsm, and that handler closes
    ''' the MDI children and opens 合約執行進度. Nothing is changed here directly.
    ''' </summary>
    Private Sub 合約執行進度_pb_Click(sender As Object, e As EventArgs) Handles 合約執行進度_pb.Click
        合約執行進度_tsm.PerformClick()
    End Sub
    Private Sub 合約執行進度_lb_Click(sender As Object, e As EventArgs) Handles 合約執行進度_lb.Click
        合約執行進度_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' Show is modeless, so control returns here at once, and BringToFront and 虛擬桌面隱藏() run while
    ''' 合約利潤預估表 is already visible.
    ''' </summary>
    Private Sub 合約利潤預估表_tsm_Click(sender As Object, e As EventArgs) Handles 合約利潤預估表_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        合約利潤預估表.Show()
        合約利潤預估表.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 合約利潤預估表_pb_Click(sender As Object, e As EventArgs) Handles 合約利潤預估表_pb.Click
        合約利潤預估表_tsm.PerformClick()
    End Sub
    Private Sub 合約利潤預估表_lb_Click(sender As Object, e As EventArgs) Handles 合約利潤預估表_lb.Click
        合約利潤預估表_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' Opens 合約報價單 through the shared sequence.
    ''' </summary>
    Private Sub 合約報價單_tsm_Click(sender As Object, e As EventArgs) Handles 合約報價單_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        合約報價單.Show()
        合約報價單.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 合約報價單_pb_Click(sender As Object, e As EventArgs) Handles 合約報價單_pb.Click
        合約報價單_tsm.PerformClick()
    End Sub
    Private Sub 合約報價單_lb_Click(sender As Object, e As EventArgs) Handles 合約報價單_lb.Click
        合約報價單_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' Because every handler here first closes each MDI child, opening 合約報價單審核 from this menu also
    ''' closes the quotation editor when that editor is one of those children.
    ''' </summary>
    Private Sub 合約報價單審核_tsm_Click(sender As Object, e As EventArgs) Handles 合約報價單審核_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        合約報價單審核.Show()
        合約報價單審核.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 合約報價單審核_pb_Click(sender As Object, e As EventArgs) Handles 合約報價單審核_pb.Click
        合約報價單審核_tsm.PerformClick()
    End Sub
    Private Sub 合約報價單審核_lb_Click(sender As Object, e As EventArgs) Handles 合約報價單審核_lb.Click
        合約報價單審核_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' Opens 合約本文 with the same close, reset, show order.
    ''' </summary>
    Private Sub 合約本文_tsm_Click(sender As Object, e As EventArgs) Handles 合約本文_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        合約本文.Show()
        合約本文.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 合約本文_pb_Click(sender As Object, e As EventArgs) Handles 合約本文_pb.Click
        合約本文_tsm.PerformClick()
    End Sub
    Private Sub 合約本文_lb_Click(sender As Object, e As EventArgs) Handles 合約本文_lb.Click
        合約本文_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' ShowDialog opens 附錄合約 modally and blocks this handler until the dialog is dismissed, so the
    ''' BringToFront after it runs only once the dialog has closed. Unlike the modeless handlers,
    ''' this one does not call 虛擬桌面隱藏().
    ''' </summary>
    Private Sub 附錄合約_tsm_Click(sender As Object, e As EventArgs) Handles 附錄合約_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        附錄合約.ShowDialog()
        附錄合約.BringToFront()
    End Sub
    Private Sub 附錄合約_pb_Click(sender As Object, e As EventArgs) Handles 附錄合約_pb.Click
        附錄合約_tsm.PerformClick()
    End Sub
    Private Sub 附錄合約_lb_Click(sender As Object, e As EventArgs) Handles 附錄合約_lb.Click
        附錄合約_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' Opens 合約請款控制表 using the shared sequence.
    ''' </summary>
    Private Sub 合約請款控制表_tsm_Click(sender As Object, e As EventArgs) Handles 合約請款控制表_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        合約請款控制表.Show()
        合約請款控制表.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 合約請款控制表_pb_Click(sender As Object, e As EventArgs) Handles 合約請款控制表_pb.Click
        合約請款控制表_tsm.PerformClick()
    End Sub
    Private Sub 合約請款控制表_lb_Click(sender As Object, e As EventArgs) Handles 合約請款控制表_lb.Click
        合約請款控制表_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' Opens 合約請款單 using the shared sequence.
    ''' </summary>
    Private Sub 合約請款單_tsm_Click(sender As Object, e As EventArgs) Handles 合約請款單_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        合約請款單.Show()
        合約請款單.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 合約請款單_pb_Click(sender As Object, e As EventArgs) Handles 合約請款單_pb.Click
        合約請款單_tsm.PerformClick()
    End Sub
    Private Sub 合約請款單_lb_Click(sender As Object, e As EventArgs) Handles 合約請款單_lb.Click
        合約請款單_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' Sets 系統分區控制 to True after 重置() and before Show, so the flag already holds True when 合約驗收控制表
    ''' opens. Nowhere in this file is it set back to False.
    ''' </summary>
    Private Sub 合約驗收控制表_tsm_Click(sender As Object, e As EventArgs) Handles 合約驗收控制表_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()
        系統分區控制 = True
        合約驗收控制表.Show()
        合約驗收控制表.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 合約驗收控制表_pb_Click(sender As Object, e As EventArgs) Handles 合約驗收控制表_pb.Click
        合約驗收控制表_tsm.PerformClick()
    End Sub
    Private Sub 合約驗收控制表_lb_Click(sender As Object, e As EventArgs) Handles 合約驗收控制表_lb.Click
        合約驗收控制表_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' Assigns the same flag in the same position before 合約驗收單 is shown, so both acceptance screens
    ''' open with it set.
    ''' </summary>
    Private Sub 合約驗收單_tsm_Click(sender As Object, e As EventArgs) Handles 合約驗收單_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()
        系統分區控制 = True
        合約驗收單.Show()
        合約驗收單.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 合約驗收單_pb_Click(sender As Object, e As EventArgs) Handles 合約驗收單_pb.Click
        合約驗收單_tsm.PerformClick()
    End Sub
    Private Sub 合約驗收單_lb_Click(sender As Object, e As EventArgs) Handles 合約驗收單_lb.Click
        合約驗收單_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' Opens 合約保固書 modally like 附錄合約. The handler waits on ShowDialog, and 虛擬桌面隱藏() is not called.
    ''' </summary>
    Private Sub 合約保固書_tsm_Click(sender As Object, e As EventArgs) Handles 合約保固書_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        合約保固書.ShowDialog()
        合約保固書.BringToFront()
    End Sub
    Private Sub 合約保固書_pb_Click(sender As Object, e As EventArgs) Handles 合約保固書_pb.Click
        合約保固書_tsm.PerformClick()
    End Sub
    Private Sub 合約保固書_lb_Click(sender As Object, e As EventArgs) Handles 合約保固書_lb.Click
        合約保固書_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' Opens 合約文件簽回存檔 using the shared sequence.
    ''' </summary>
    Private Sub 合約文件簽回存檔_tsm_Click(sender As Object, e As EventArgs) Handles 合約文件簽回存檔_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        合約文件簽回存檔.Show()
        合約文件簽回存檔.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 合約文件簽回存檔_pb_Click(sender As Object, e As EventArgs) Handles 合約文件簽回存檔_pb.Click
        合約文件簽回存檔_tsm.PerformClick()
    End Sub
    Private Sub 合約文件簽回存檔_lb_Click(sender As Object, e As EventArgs) Handles 合約文件簽回存檔_lb.Click
        合約文件簽回存檔_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' Opens 合約文件簽核控制表 using the shared sequence.
    ''' </summary>
    Private Sub 合約文件簽核控制表_tsm_Click(sender As Object, e As EventArgs) Handles 合約文件簽核控制表_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        合約文件簽核控制表.Show()
        合約文件簽核控制表.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 合約文件簽核控制表_pb_Click(sender As Object, e As EventArgs) Handles 合約文件簽核控制表_pb.Click
        合約文件簽核控制表_tsm.PerformClick()
    End Sub
    Private Sub 合約文件簽核控制表_lb_Click(sender As Object, e As EventArgs) Handles 合約文件簽核控制表_lb.Click
        合約文件簽核控制表_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' Third screen to set 系統分區控制 to True between 重置() and Show, here for 合約結案控制表.
    ''' </summary>
    Private Sub 合約結案控制表_tsm_Click(sender As Object, e As EventArgs) Handles 合約結案控制表_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()
        系統分區控制 = True
        合約結案控制表.Show()
        合約結案控制表.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 合約結案控制表_pb_Click(sender As Object, e As EventArgs) Handles 合約結案控制表_pb.Click
        合約結案控制表_tsm.PerformClick()
    End Sub
    Private Sub 合約結案控制表_lb_Click(sender As Object, e As EventArgs) Handles 合約結案控制表_lb.Click
        合約結案控制表_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' Although the menu item is named 合約工程圖庫管理, the screen it opens is 合約文件圖庫管理.
    ''' </summary>
    Private Sub 合約工程圖庫管理_tsm_Click(sender As Object, e As EventArgs) Handles 合約工程圖庫管理_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        合約文件圖庫管理.Show()
        合約文件圖庫管理.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 合約工程圖庫管理_pb_Click(sender As Object, e As EventArgs) Handles 合約工程圖庫管理_pb.Click
        合約工程圖庫管理_tsm.PerformClick()
    End Sub
    Private Sub 合約工程圖庫管理_lb_Click(sender As Object, e As EventArgs) Handles 合約工程圖庫管理_lb.Click
        合約工程圖庫管理_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' Opens 工程項目BOM表 using the shared sequence.
    ''' </summary>
    Private Sub 工程項目BOM表_tsm_Click(sender As Object, e As EventArgs) Handles 工程項目BOM表_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        工程項目BOM表.Show()
        工程項目BOM表.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 工程項目BOM表_pb_Click(sender As Object, e As EventArgs) Handles 工程項目BOM表_pb.Click
        工程項目BOM表_tsm.PerformClick()
    End Sub
    Private Sub 工程項目BOM表_lb_Click(sender As Object, e As EventArgs) Handles 工程項目BOM表_lb.Click
        工程項目BOM表_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' Opens 客戶資料表 using the shared sequence.
    ''' </summary>
    Private Sub 客戶資料表_tsm_Click(sender As Object, e As EventArgs) Handles 客戶資料表_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        客戶資料表.Show()
        客戶資料表.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 客戶資料表_pb_Click(sender As Object, e As EventArgs) Handles 客戶資料表_pb.Click
        客戶資料表_tsm.PerformClick()
    End Sub
    Private Sub 客戶資料表_lb_Click(sender As Object, e As EventArgs) Handles 客戶資料表_lb.Click
        客戶資料表_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' The menu item is named 工程分區控制表, but this handler opens 倉儲分區控制表. It is the fourth handler to
    ''' set 系統分區控制 to True first.
    ''' </summary>
    Private Sub 工程分區控制表_tsm_Click(sender As Object, e As EventArgs) Handles 工程分區控制表_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()
        系統分區控制 = True
        倉儲分區控制表.Show()
        倉儲分區控制表.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 工程分區控制表_pb_Click(sender As Object, e As EventArgs) Handles 工程分區控制表_pb.Click
        工程分區控制表_tsm.PerformClick()
    End Sub
    Private Sub 工程分區控制表_lb_Click(sender As Object, e As EventArgs) Handles 工程分區控制表_lb.Click
        工程分區控制表_tsm.PerformClick()
    End Sub
    Private Sub 合約模組設定_tsm_Click(sender As Object, e As EventArgs) Handles 合約模組設定_tsm.Click
    End Sub
    ''' <summary>
    ''' First of the sample-purchasing handlers. Each one opens its own screen through the same
    ''' close, reset, show order.
    ''' </summary>
    Private Sub 樣品請購單申請_tsm_Click(sender As Object, e As EventArgs) Handles 樣品請購單申請_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        樣品請購單申請.Show()
        樣品請購單申請.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 樣品請購單申請_pb_Click(sender As Object, e As EventArgs) Handles 樣品請購單申請_pb.Click
        樣品請購單申請_tsm.PerformClick()
    End Sub
    Private Sub 樣品請購單申請_lb_Click(sender As Object, e As EventArgs) Handles 樣品請購單申請_lb.Click
        樣品請購單申請_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' Opens 樣品請購單核准 using the shared sequence.
    ''' </summary>
    Private Sub 樣品請購單核准_tsm_Click(sender As Object, e As EventArgs) Handles 樣品請購單核准_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        樣品請購單核准.Show()
        樣品請購單核准.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 樣品請購單核准_pb_Click(sender As Object, e As EventArgs) Handles 樣品請購單核准_pb.Click
        樣品請購單核准_tsm.PerformClick()
    End Sub
    Private Sub 樣品請購單核准_lb_Click(sender As Object, e As EventArgs) Handles 樣品請購單核准_lb.Click
        樣品請購單核准_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' The menu item is named 樣品請購單一覽表, but the screen it opens is 樣品請購單歷史檔案.
    ''' </summary>
    Private Sub 樣品請購單一覽表_tsm_Click(sender As Object, e As EventArgs) Handles 樣品請購單一覽表_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        樣品請購單歷史檔案.Show()
        樣品請購單歷史檔案.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 樣品請購單一覽表_pb_Click(sender As Object, e As EventArgs) Handles 樣品請購單一覽表_pb.Click
        樣品請購單一覽表_tsm.PerformClick()
    End Sub
    Private Sub 樣品請購單一覽表_lb_Click(sender As Object, e As EventArgs) Handles 樣品請購單一覽表_lb.Click
        樣品請購單一覽表_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' The menu item is named 樣品採購單生成, but it opens the 樣品採購單編輯 screen.
    ''' </summary>
    Private Sub 樣品採購單生成_tsm_Click(sender As Object, e As EventArgs) Handles 樣品採購單生成_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        樣品採購單編輯.Show()
        樣品採購單編輯.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 樣品採購單生成_pb_Click(sender As Object, e As EventArgs) Handles 樣品採購單生成_pb.Click
        樣品採購單生成_tsm.PerformClick()
    End Sub
    Private Sub 樣品採購單生成_lb_Click(sender As Object, e As EventArgs) Handles 樣品採購單生成_lb.Click
        樣品採購單生成_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' Opens 樣品採購單一級核准. Unlike the regular purchase-order approvals further down, it does not also
    ''' close the other sample purchase-order screens by name.
    ''' </summary>
    Private Sub 樣品採購單一級核准_tsm_Click(sender As Object, e As EventArgs) Handles 樣品採購單一級核准_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        樣品採購單一級核准.Show()
        樣品採購單一級核准.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 樣品採購單一級核准_pb_Click(sender As Object, e As EventArgs) Handles 樣品採購單一級核准_pb.Click
        樣品採購單一級核准_tsm.PerformClick()
    End Sub
    Private Sub 樣品採購單一級核准_lb_Click(sender As Object, e As EventArgs) Handles 樣品採購單一級核准_lb.Click
        樣品採購單一級核准_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' Opens 樣品採購單二級核准 using the shared sequence.
    ''' </summary>
    Private Sub 樣品採購單二級核准_tsm_Click(sender As Object, e As EventArgs) Handles 樣品採購單二級核准_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        樣品採購單二級核准.Show()
        樣品採購單二級核准.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 樣品採購單二級核准_pb_Click(sender As Object, e As EventArgs) Handles 樣品採購單二級核准_pb.Click
        樣品採購單二級核准_tsm.PerformClick()
    End Sub
    Private Sub 樣品採購單二級核准_lb_Click(sender As Object, e As EventArgs) Handles 樣品採購單二級核准_lb.Click
        樣品採購單二級核准_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' The method name lacks the underscore before Click, but the Handles clause is what binds it
    ''' to 樣品採購單一覽表_tsm. It opens 樣品採購單歷史檔案.
    ''' </summary>
    Private Sub 樣品採購單一覽表_tsmClick(sender As Object, e As EventArgs) Handles 樣品採購單一覽表_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        樣品採購單歷史檔案.Show()
        樣品採購單歷史檔案.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 樣品採購單一覽表_pb_Click(sender As Object, e As EventArgs) Handles 樣品採購單一覽表_pb.Click
        樣品採購單一覽表_tsm.PerformClick()
    End Sub
    Private Sub 樣品採購單一覽表_lb_Click(sender As Object, e As EventArgs) Handles 樣品採購單一覽表_lb.Click
        樣品採購單一覽表_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' The menu item is named 樣品採購驗收對帳表, and the screen it opens is 樣品採購單_對帳表.
    ''' </summary>
    Private Sub 樣品採購驗收對帳表_tsm_Click(sender As Object, e As EventArgs) Handles 樣品採購驗收對帳表_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        樣品採購單_對帳表.Show()
        樣品採購單_對帳表.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 樣品採購驗收對帳表_pb_Click(sender As Object, e As EventArgs) Handles 樣品採購驗收對帳表_pb.Click
        樣品採購驗收對帳表_tsm.PerformClick()
    End Sub
    Private Sub 樣品採購驗收對帳表_lb_Click(sender As Object, e As EventArgs) Handles 樣品採購驗收對帳表_lb.Click
        樣品採購驗收對帳表_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' The menu item is named 樣品來料驗收單, and it opens the 樣品採購單驗收 screen.
    ''' </summary>
    Private Sub 樣品來料驗收單_tsm_Click(sender As Object, e As EventArgs) Handles 樣品來料驗收單_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        樣品採購單驗收.Show()
        樣品採購單驗收.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 樣品來料驗收單_pb_Click(sender As Object, e As EventArgs) Handles 樣品來料驗收單_pb.Click
        樣品來料驗收單_tsm.PerformClick()
    End Sub
    Private Sub 樣品來料驗收單_lb_Click(sender As Object, e As EventArgs) Handles 樣品來料驗收單_lb.Click
        樣品來料驗收單_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' Opens 樣品供應商資料管理 using the shared sequence.
    ''' </summary>
    Private Sub 樣品供應商管理_tsm_Click(sender As Object, e As EventArgs) Handles 樣品供應商管理_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        樣品供應商資料管理.Show()
        樣品供應商資料管理.BringToFront()
        虛擬桌面隱藏()
    End Sub
    ''' <summary>
    ''' Opens 請購單申請 using the shared sequence.
    ''' </summary>
    Private Sub 請購單申請_tsm_Click(sender As Object, e As EventArgs) Handles 請購單申請_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        請購單申請.Show()
        請購單申請.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 請購單申請_pb_Click(sender As Object, e As EventArgs) Handles 請購單申請_pb.Click
        請購單申請_tsm.PerformClick()
    End Sub
    Private Sub 請購單申請_lb_Click(sender As Object, e As EventArgs) Handles 請購單申請_lb.Click
        請購單申請_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' The menu item is spelled 請購單核準, while the screen it opens is 請購單核准.
    ''' </summary>
    Private Sub 請購單核準_tsm_Click(sender As Object, e As EventArgs) Handles 請購單核準_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        請購單核准.Show()
        請購單核准.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 請購單核準_pb_Click(sender As Object, e As EventArgs) Handles 請購單核準_pb.Click
        請購單核準_tsm.PerformClick()
    End Sub
    Private Sub 請購單核準_lb_Click(sender As Object, e As EventArgs) Handles 請購單核準_lb.Click
        請購單核準_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' The menu item is named 請購一覽表, and it opens 請購單歷史檔案.
    ''' </summary>
    Private Sub 請購一覽表_tsm_Click(sender As Object, e As EventArgs) Handles 請購一覽表_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        請購單歷史檔案.Show()
        請購單歷史檔案.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 請購一覽表_pb_Click(sender As Object, e As EventArgs) Handles 請購一覽表_pb.Click
        請購一覽表_tsm.PerformClick()
    End Sub
    Private Sub 請購一覽表_lb_Click(sender As Object, e As EventArgs) Handles 請購一覽表_lb.Click
        請購一覽表_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' Despite its method name, this handler is bound to 採購單編輯_tsm.Click. Beyond the MDI loop, it
    ''' closes both approval screens by name, which reaches them even if they are not in
    ''' MdiChildren. This keeps the editor and the two approval stages from being open at once
    ''' through these menus.
    ''' </summary>
    Private Sub 採購單生成_tsm_Click(sender As Object, e As EventArgs) Handles 採購單編輯_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        採購單一級核准.Close()
        採購單二級核准.Close()

        採購單編輯.Show()
        採購單編輯.BringToFront()
        虛擬桌面隱藏()
    End Sub
    ''' <summary>
    ''' Trace: this picture box calls PerformClick on 採購單編輯_tsm, which runs the handler above.
    ''' </summary>
    Private Sub 採購單編輯_pb_Click(sender As Object, e As EventArgs) Handles 採購單編輯_pb.Click
        採購單編輯_tsm.PerformClick()
    End Sub

    ''' <summary>
    ''' Label forwarded to the same editor menu item as the picture box.
    ''' </summary>
    Private Sub 採購單編輯_lb_Click(sender As Object, e As EventArgs) Handles 採購單編輯_lb.Click
        採購單編輯_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' Mirrors the editor handler: it closes 採購單二級核准 and 採購單編輯 by name before showing 採購單一級核准.
    ''' </summary>
    Private Sub 採購單一級核准_tsm_Click(sender As Object, e As EventArgs) Handles 採購單一級核准_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        採購單二級核准.Close()
        採購單編輯.Close()

        採購單一級核准.Show()
        採購單一級核准.BringToFront()
        虛擬桌面隱藏()
    End Sub
    ''' <summary>
    ''' Despite its name, this handler is wired to the picture box 採購單一級核准_pb and forwards to the
    ''' first-level approval menu item.
    ''' </summary>
    Private Sub 採購單一級核准_Click(sender As Object, e As EventArgs) Handles 採購單一級核准_pb.Click
        採購單一級核准_tsm.PerformClick()
    End Sub
    Private Sub 採購單一級核准_lb_Click(sender As Object, e As EventArgs) Handles 採購單一級核准_lb.Click
        採購單一級核准_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' Closes 採購單編輯 and 採購單一級核准 by name, so the second-level approval screen opens with the other
    ''' two purchase-order screens closed.
    ''' </summary>
    Private Sub 採購單二級核准_tsm_Click(sender As Object, e As EventArgs) Handles 採購單二級核准_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        採購單編輯.Close()
        採購單一級核准.Close()


        採購單二級核准.Show()
        採購單二級核准.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 採購單二級核准_pb_Click(sender As Object, e As EventArgs) Handles 採購單二級核准_pb.Click
        採購單二級核准_tsm.PerformClick()
    End Sub
    Private Sub 採購單二級核准_lb_Click(sender As Object, e As EventArgs) Handles 採購單二級核准_lb.Click
        採購單二級核准_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' The menu item is named 採購單一覽表, and it opens 採購單歷史檔案.
    ''' </summary>
    Private Sub 採購單一覽表_tsm_Click(sender As Object, e As EventArgs) Handles 採購單一覽表_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        採購單歷史檔案.Show()
        採購單歷史檔案.BringToFront()
        虛擬桌面隱藏()
    End Sub
    Private Sub 採購單一覽表_pb_Click(sender As Object, e As EventArgs) Handles 採購單一覽表_pb.Click
        採購單一覽表_tsm.PerformClick()
    End Sub
    Private Sub 採購單一覽表_lb_Click(sender As Object, e As EventArgs) Handles 採購單一覽表_lb.Click
        採購單一覽表_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' The menu item is named 入庫驗收單, but the screen it opens is 採購單驗收.
    ''' </summary>
    Private Sub 入庫驗收單_tsm_Click(sender As Object, e As EventArgs) Handles 入庫驗收單_tsm.Click

        For Each i In Me.MdiChildren
            i.Close()
        Next

        重登計時()
        重置()

        採購單驗收.Show()
        採購單驗收.BringToFront()
        虛擬桌面隱藏()
    End Sub
    ''' <summary>
    ''' The picture box forwards to 入庫驗收單_tsm, which opens 採購單驗收 through the shared sequence.
    ''' </summary>
    Private Sub 入庫驗收單_pb_Click(sender As Object, e As EventArgs) Handles 入庫驗收單_pb.Click
        入庫驗收單_tsm.PerformClick()
    End Sub
    ''' <summary>
    ''' The label takes the same forwarding path as the picture box above.
    ''' </summary>
    Private Sub 入庫驗收單_lb_Click(sender As Object, e As EventArgs) Handles 入庫驗收單_lb.Click
        入庫驗收單_tsm.PerformClick()
    End Sub
End Class
