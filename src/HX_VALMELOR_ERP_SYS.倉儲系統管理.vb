' Navigation handlers for the main form, where each menu item, picture box or label opens one
' screen in place of whatever is open. Menu-item handlers do the work: they close every form in
' MdiChildren, call 重登計時() and then 重置(), show the target form through its default instance, bring
' it to front, and call 虛擬桌面隱藏(). Picture-box and label handlers only forward to the matching menu
' item with PerformClick, so all three controls for a screen follow one path. Nine warehouse
' screens first show the 倉儲分區選擇 dialog modally. Two handlers set the shared flag 系統分區控制 to False
' before showing their form.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Security.Cryptography

Partial Public Class HX_VALMELOR_ERP_SYS
    Inherits Form

    ''' <summary>
    ''' Template followed by every non-empty menu handler here. Existing children are closed first
    ''' so only the chosen screen remains. Then 重登計時() and 重置() run in that order before the target
    ''' is shown, and 虛擬桌面隱藏() runs last, after the new form is already visible and in front.
    ''' </summary>
    Private Sub 採購驗收對帳表_tsm_Click(sender As Object, e As EventArgs) Handles 採購驗收對帳表_tsm.Click
        Dim frm As Form
        ' MdiChildren returns an array snapshot, so closing forms inside the loop does not disturb
        ' the enumeration. With no children open, the loop simply does nothing.
        For Each frm In Me.MdiChildren
            ' Close raises each child's FormClosing event, which can cancel. A child that cancels
            ' stays open next to the newly shown screen.
            frm.Close()
        Next
        重登計時()
        重置()
        採購_對帳表.Show()

        採購_對帳表.BringToFront()
        虛擬桌面隱藏()
    End Sub

    ''' <summary>
    ''' Forwards to the menu item so the picture box shares its exact behaviour. PerformClick raises
    ''' Click only while the menu item is enabled, so disabling the menu item also silences this
    ''' shortcut.
    ''' </summary>
    Private Sub 採購驗收對帳表_pb_Click(sender As Object, e As EventArgs) Handles 採購驗收對帳表_pb.Click
        採購驗收對帳表_tsm.PerformClick()
    End Sub

    ''' <summary>
    ''' Trace: a label click calls 採購驗收對帳表_tsm.PerformClick(), which runs 採購驗收對帳表_tsm_Click, and
    ''' that closes the open children and shows 採購_對帳表.
    ''' </summary>
    Private Sub 採購驗收對帳表_lb_Click(sender As Object, e As EventArgs) Handles 採購驗收對帳表_lb.Click
        採購驗收對帳表_tsm.PerformClick()
    End Sub

    ''' <summary>
    ''' Same sequence as the handler above, with 採購單詢價 as the target. Its picture box and label
    ''' below route here.
    ''' </summary>
    Private Sub 採購單詢價_tsm_Click(sender As Object, e As EventArgs) Handles 採購單詢價_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        採購單詢價.Show()

        採購單詢價.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 採購單詢價_pb_Click(sender As Object, e As EventArgs) Handles 採購單詢價_pb.Click
        採購單詢價_tsm.PerformClick()
    End Sub

    Private Sub 採購單詢價_lb_Click(sender As Object, e As EventArgs) Handles 採購單詢價_lb.Click
        採購單詢價_tsm.PerformClick()
    End Sub

    ''' <summary>
    ''' Naming the form class uses its VB default instance. Repeated clicks reuse one instance while
    ''' it is alive, and a new one is created after it has been closed and disposed.
    ''' </summary>
    Private Sub 供應商管理_tsm_Click(sender As Object, e As EventArgs) Handles 供應商管理_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        供應商管理.Show()

        供應商管理.BringToFront()
        虛擬桌面隱藏()
    End Sub

    ''' <summary>
    ''' All logic lives in 供應商管理_tsm_Click, so changes to how this screen opens belong there, not
    ''' here.
    ''' </summary>
    Private Sub 供應商管理_pb_Click(sender As Object, e As EventArgs) Handles 供應商管理_pb.Click
        供應商管理_tsm.PerformClick()
    End Sub

    Private Sub 供應商管理_lb_Click(sender As Object, e As EventArgs) Handles 供應商管理_lb.Click
        供應商管理_tsm.PerformClick()

    End Sub

    ''' <summary>
    ''' Nothing is assigned before 物料採購統計表 is shown, unlike the two handlers that set 系統分區控制.
    ''' </summary>
    Private Sub 物料採購統計表_tsm_Click(sender As Object, e As EventArgs) Handles 物料採購統計表_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        物料採購統計表.Show()

        物料採購統計表.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 物料採購統計表_pb_Click(sender As Object, e As EventArgs) Handles 物料採購統計表_pb.Click
        物料採購統計表_tsm.PerformClick()

    End Sub

    Private Sub 物料採購統計表_lb_Click(sender As Object, e As EventArgs) Handles 物料採購統計表_lb.Click
        物料採購統計表_tsm.PerformClick()

    End Sub

    ''' <summary>
    ''' The Handles clause, not the method name, decides the wiring. This method is named for
    ''' 供應商商品單價清單 but runs for clicks on 供應商商品單價設定_tsm and opens 供應商商品單價設定.
    ''' </summary>
    Private Sub 供應商商品單價清單_tsm_Click(sender As Object, e As EventArgs) Handles 供應商商品單價設定_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        供應商商品單價設定.Show()

        供應商商品單價設定.BringToFront()
        虛擬桌面隱藏()
    End Sub

    ''' <summary>
    ''' Also bound through Handles to a differently named control, 供應商商品單價設定_pb. Renaming the method
    ''' changes nothing, but renaming the control requires updating this clause.
    ''' </summary>
    Private Sub 供應商商品單價清單_pb_Click(sender As Object, e As EventArgs) Handles 供應商商品單價設定_pb.Click
        供應商商品單價設定_tsm.PerformClick()

    End Sub

    ''' <summary>
    ''' Label counterpart that forwards to 供應商商品單價設定_tsm, the same as the picture box above.
    ''' </summary>
    Private Sub 供應商商品單價清單_lb_Click(sender As Object, e As EventArgs) Handles 供應商商品單價設定_lb.Click
        供應商商品單價設定_tsm.PerformClick()

    End Sub

    Private Sub 應收帳款控制表_tsm_Click(sender As Object, e As EventArgs) Handles 應收帳款控制表_tsm.Click

    End Sub

    Private Sub 應付賬款控制表_tsm_Click(sender As Object, e As EventArgs) Handles 應付賬款控制表_tsm.Click

    End Sub

    Private Sub 支票收支申請_tsm_Click(sender As Object, e As EventArgs) Handles 支票收支申請_tsm.Click

    End Sub

    Private Sub 支票收支審核_tsm_Click(sender As Object, e As EventArgs) Handles 支票收支審核_tsm.Click

    End Sub

    Private Sub 支票收支核准_tsm_Click(sender As Object, e As EventArgs) Handles 支票收支核准_tsm.Click

    End Sub

    Private Sub 支票票務控制表_tsm_Click(sender As Object, e As EventArgs) Handles 支票票務控制表_tsm.Click

    End Sub

    Private Sub 現金流量表_tsm_Click(sender As Object, e As EventArgs) Handles 現金流量表_tsm.Click

    End Sub

    Private Sub 綜合損益表_tsm_Click(sender As Object, e As EventArgs) Handles 綜合損益表_tsm.Click

    End Sub

    Private Sub 權益變動表_tsm_Click(sender As Object, e As EventArgs) Handles 權益變動表_tsm.Click

    End Sub

    Private Sub 資產負載表_tsm_Click(sender As Object, e As EventArgs) Handles 資產負載表_tsm.Click

    End Sub


    ''' <summary>
    ''' The 零用金 handlers from here through 零用金支付對帳表 are reached only from their menu items, because
    ''' no picture-box or label handler here forwards to them.
    ''' </summary>
    Private Sub 零用金支付申請_tsm_Click(sender As Object, e As EventArgs) Handles 零用金支付申請_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        零用金支付申請.Show()

        零用金支付申請.BringToFront()
        虛擬桌面隱藏()
    End Sub

    ''' <summary>
    ''' Every child is closed first, so opening 零用金支付審核 closes 零用金支付申請 if it was open, and the two
    ''' are not left side by side.
    ''' </summary>
    Private Sub 零用金支付審核_tsm_Click(sender As Object, e As EventArgs) Handles 零用金支付審核_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        零用金支付審核.Show()

        零用金支付審核.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 零用金支付核准_tsm_Click(sender As Object, e As EventArgs) Handles 零用金支付核准_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        零用金支付核准.Show()

        零用金支付核准.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 零用金支付單一覽表_tsm_Click(sender As Object, e As EventArgs) Handles 零用金支付單一覽表_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        零用金支付單一覽表.Show()

        零用金支付單一覽表.BringToFront()
        虛擬桌面隱藏()
    End Sub

    ''' <summary>
    ''' Menu item and form names differ: 零用金支付對帳表_tsm opens the form 零用金支付_對帳表.
    ''' </summary>
    Private Sub 零用金支付對帳表_tsm_Click(sender As Object, e As EventArgs) Handles 零用金支付對帳表_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        零用金支付_對帳表.Show()

        零用金支付_對帳表.BringToFront()
        虛擬桌面隱藏()
    End Sub


    ''' <summary>
    ''' The method name ends in _tsm1, but the Handles clause binds it to 樣品採購驗收對帳表1_tsm. The form
    ''' shown is 樣品採購單_對帳表.
    ''' </summary>
    Private Sub 樣品採購驗收對帳表_tsm1_Click(sender As Object, e As EventArgs) Handles 樣品採購驗收對帳表1_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        樣品採購單_對帳表.Show()

        樣品採購單_對帳表.BringToFront()
        虛擬桌面隱藏()
    End Sub

    ''' <summary>
    ''' A second menu item that opens the same 採購_對帳表 as 採購驗收對帳表_tsm_Click. If the opening sequence
    ''' for that form changes, both handlers need the same change.
    ''' </summary>
    Private Sub 採購驗收對帳表_tsm1_Click(sender As Object, e As EventArgs) Handles 採購驗收對帳表1_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        採購_對帳表.Show()

        採購_對帳表.BringToFront()
        虛擬桌面隱藏()
    End Sub



    ''' <summary>
    ''' The method name mentions a ToolStripMenuItem, but Handles binds it to 營運收支單申請_tsm. The form
    ''' shown is 營運成本收支單申請, so the menu and form names differ by 成本.
    ''' </summary>
    Private Sub 營運成本收支單申請ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 營運收支單申請_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        營運成本收支單申請.Show()

        營運成本收支單申請.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 營運成本收支單審核ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 營運收支單審核_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        營運成本收支單審核.Show()

        營運成本收支單審核.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 營運成本收支單一覽表ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 營運收支單一覽表_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        營運成本收支單一覽表.Show()

        營運成本收支單一覽表.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 營運成本收支單對帳表ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 營運收支單對帳表_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        營運成本收支單對帳表.Show()

        營運成本收支單對帳表.BringToFront()
        虛擬桌面隱藏()
    End Sub

    ''' <summary>
    ''' This is the last of the 營運 group, and like the others in it, no picture-box or label handler
    ''' forwards to it.
    ''' </summary>
    Private Sub 營運成本收支決算表ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 營運收支決算表_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        營運成本收支決算表.Show()

        營運成本收支決算表.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 匯率管理ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 匯率管理_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        匯率管理.Show()

        匯率管理.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 會計科目管理ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 會計科目管理_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        會計科目管理.Show()

        會計科目管理.BringToFront()
        虛擬桌面隱藏()
    End Sub

    ''' <summary>
    ''' 物料資料庫 is also reachable from 物料資料庫_pb and 物料資料庫_lb, and both call PerformClick on this menu
    ''' item.
    ''' </summary>
    Private Sub 物料資料庫_tsm_Click(sender As Object, e As EventArgs) Handles 物料資料庫_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        物料資料庫.Show()

        物料資料庫.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 物料資料庫_pb_Click(sender As Object, e As EventArgs) Handles 物料資料庫_pb.Click
        物料資料庫_tsm.PerformClick()

    End Sub

    Private Sub 物料資料庫_lb_Click(sender As Object, e As EventArgs) Handles 物料資料庫_lb.Click
        物料資料庫_tsm.PerformClick()

    End Sub

    ''' <summary>
    ''' 系統分區控制 is assigned after 重置() and before Show. On a fresh instance the value is therefore
    ''' already in place when Show raises the form's Load event, and moving the assignment after
    ''' Show would let that load code see the earlier value.
    ''' </summary>
    Private Sub 倉儲分區控制表_tsm_Click_1(sender As Object, e As EventArgs) Handles 倉儲分區控制表_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        系統分區控制 = False
        倉儲分區控制表.Show()
        倉儲分區控制表.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 倉儲分區控制表_pb_Click(sender As Object, e As EventArgs) Handles 倉儲分區控制表_pb.Click
        倉儲分區控制表_tsm.PerformClick()

    End Sub

    Private Sub 倉儲分區控制表_lb_Click(sender As Object, e As EventArgs) Handles 倉儲分區控制表_lb.Click
        倉儲分區控制表_tsm.PerformClick()

    End Sub

    ''' <summary>
    ''' The partition dialog runs modally before anything else, so the current child stays open
    ''' behind it. Its DialogResult is ignored, so 倉儲控制表 opens however the dialog is closed.
    ''' </summary>
    Private Sub 倉儲控制表_tsm_Click(sender As Object, e As EventArgs) Handles 倉儲控制表_tsm.Click
        倉儲分區選擇.ShowDialog()
        ' ShowDialog blocks until 倉儲分區選擇 closes, so the closing loop and the rest of the sequence
        ' start only after that.
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        倉儲控制表.Show()

        倉儲控制表.BringToFront()
        虛擬桌面隱藏()
    End Sub

    ''' <summary>
    ''' Trace: a click here calls PerformClick on 倉儲控制表_tsm, which shows 倉儲分區選擇 first, so the
    ''' picture box also goes through the partition dialog.
    ''' </summary>
    Private Sub 倉儲控制表_pb_Click(sender As Object, e As EventArgs) Handles 倉儲控制表_pb.Click
        倉儲控制表_tsm.PerformClick()

    End Sub

    Private Sub 倉儲控制表_lb_Click(sender As Object, e As EventArgs) Handles 倉儲控制表_lb.Click
        倉儲控制表_tsm.PerformClick()

    End Sub

    ''' <summary>
    ''' As with 倉儲控制表, 倉儲入庫驗收 is preceded by the modal 倉儲分區選擇 dialog, and the dialog appears on
    ''' every click, including reopening the same screen.
    ''' </summary>
    Private Sub 倉儲入庫驗收_tsm_Click(sender As Object, e As EventArgs) Handles 倉儲入庫驗收_tsm.Click
        倉儲分區選擇.ShowDialog()
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        倉儲入庫驗收.Show()

        倉儲入庫驗收.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 倉儲入庫驗收_pb_Click(sender As Object, e As EventArgs) Handles 倉儲入庫驗收_pb.Click
        倉儲入庫驗收_tsm.PerformClick()

    End Sub

    Private Sub 倉儲入庫驗收_lb_Click(sender As Object, e As EventArgs) Handles 倉儲入庫驗收_lb.Click
        倉儲入庫驗收_tsm.PerformClick()

    End Sub

    ''' <summary>
    ''' 物料轉倉申請, 物料轉倉審核 and 物料轉倉出庫 each show 倉儲分區選擇 first, in the same way as 倉儲入庫驗收.
    ''' </summary>
    Private Sub 物料轉倉申請_tsm_Click(sender As Object, e As EventArgs) Handles 物料轉倉申請_tsm.Click
        倉儲分區選擇.ShowDialog()
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        物料轉倉申請.Show()

        物料轉倉申請.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 物料轉倉申請_pb_Click(sender As Object, e As EventArgs) Handles 物料轉倉申請_pb.Click
        物料轉倉申請_tsm.PerformClick()

    End Sub

    Private Sub 物料轉倉申請_lb_Click(sender As Object, e As EventArgs) Handles 物料轉倉申請_lb.Click
        物料轉倉申請_tsm.PerformClick()

    End Sub

    Private Sub 物料轉倉審核_tsm_Click(sender As Object, e As EventArgs) Handles 物料轉倉審核_tsm.Click
        倉儲分區選擇.ShowDialog()
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        物料轉倉審核.Show()

        物料轉倉審核.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 物料轉倉審核_pb_Click(sender As Object, e As EventArgs) Handles 物料轉倉審核_pb.Click
        物料轉倉審核_tsm.PerformClick()

    End Sub

    Private Sub 物料轉倉審核_lb_Click(sender As Object, e As EventArgs) Handles 物料轉倉審核_lb.Click
        物料轉倉審核_tsm.PerformClick()

    End Sub

    Private Sub 物料轉倉出庫_tsm_Click(sender As Object, e As EventArgs) Handles 物料轉倉出庫_tsm.Click
        倉儲分區選擇.ShowDialog()
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        物料轉倉出庫.Show()

        物料轉倉出庫.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 物料轉倉出庫_pb_Click(sender As Object, e As EventArgs) Handles 物料轉倉出庫_pb.Click
        物料轉倉出庫_tsm.PerformClick()

    End Sub

    Private Sub 物料轉倉出庫_lb_Click(sender As Object, e As EventArgs) Handles 物料轉倉出庫_lb.Click
        物料轉倉出庫_tsm.PerformClick()

    End Sub

    ''' <summary>
    ''' The 倉儲領料 handlers repeat the dialog-first sequence. While the modal dialog is up, this form
    ''' takes no input, so a second click cannot start another pass through the handler.
    ''' </summary>
    Private Sub 倉儲領料申請_tsm_Click(sender As Object, e As EventArgs) Handles 倉儲領料申請_tsm.Click
        倉儲分區選擇.ShowDialog()
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        倉儲領料申請.Show()
        倉儲領料申請.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 倉儲領料申請_pb_Click(sender As Object, e As EventArgs) Handles 倉儲領料申請_pb.Click
        倉儲領料申請_tsm.PerformClick()
    End Sub

    Private Sub 倉儲領料申請_lb_Click(sender As Object, e As EventArgs) Handles 倉儲領料申請_lb.Click
        倉儲領料申請_tsm.PerformClick()

    End Sub

    Private Sub 倉儲領料審核_tsm_Click(sender As Object, e As EventArgs) Handles 倉儲領料審核_tsm.Click
        倉儲分區選擇.ShowDialog()
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        倉儲領料審核.Show()

        倉儲領料審核.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 倉儲領料審核_pb_Click(sender As Object, e As EventArgs) Handles 倉儲領料審核_pb.Click
        倉儲領料審核_tsm.PerformClick()

    End Sub

    Private Sub 倉儲領料審核_lb_Click(sender As Object, e As EventArgs) Handles 倉儲領料審核_lb.Click
        倉儲領料審核_tsm.PerformClick()

    End Sub

    Private Sub 倉儲領料出庫_tsm_Click(sender As Object, e As EventArgs) Handles 倉儲領料出庫_tsm.Click
        倉儲分區選擇.ShowDialog()
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        倉儲領料出庫.Show()

        倉儲領料出庫.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 倉儲領料出庫_pb_Click(sender As Object, e As EventArgs) Handles 倉儲領料出庫_pb.Click
        倉儲領料出庫_tsm.PerformClick()

    End Sub

    Private Sub 倉儲領料出庫_lb_Click(sender As Object, e As EventArgs) Handles 倉儲領料出庫_lb.Click
        倉儲領料出庫_tsm.PerformClick()

    End Sub

    ''' <summary>
    ''' 物料退庫 is the last screen in this class that asks for the partition before opening.
    ''' </summary>
    Private Sub 物料退庫_tsm_Click(sender As Object, e As EventArgs) Handles 物料退庫_tsm.Click
        倉儲分區選擇.ShowDialog()
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        物料退庫.Show()

        物料退庫.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 物料退庫_pb_Click(sender As Object, e As EventArgs) Handles 物料退庫_pb.Click
        物料退庫_tsm.PerformClick()
    End Sub

    Private Sub 物料退庫_lb_Click(sender As Object, e As EventArgs) Handles 物料退庫_lb.Click
        物料退庫_tsm.PerformClick()
    End Sub

    ''' <summary>
    ''' There is no partition dialog here. 倉儲單據狀態看板 opens directly, as do the 盤盈盤損 screens that
    ''' follow.
    ''' </summary>
    Private Sub 倉儲單據狀態看板_tsm_Click(sender As Object, e As EventArgs) Handles 倉儲單據狀態看板_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        倉儲單據狀態看板.Show()

        倉儲單據狀態看板.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 倉儲單據狀態看板_pb_Click(sender As Object, e As EventArgs) Handles 倉儲單據狀態看板_pb.Click
        倉儲單據狀態看板_tsm.PerformClick()
    End Sub

    Private Sub 倉儲單據狀態看板_lb_Click(sender As Object, e As EventArgs) Handles 倉儲單據狀態看板_lb.Click
        倉儲單據狀態看板_tsm.PerformClick()
    End Sub

    Private Sub 盤盈盤損申請_tsm_Click(sender As Object, e As EventArgs) Handles 盤盈盤損申請_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        盤盈盤損申請.Show()

        盤盈盤損申請.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 盤盈盤損申請_pb_Click(sender As Object, e As EventArgs) Handles 盤盈盤損申請_pb.Click
        盤盈盤損申請_tsm.PerformClick()
    End Sub

    Private Sub 盤盈盤損申請_lb_Click(sender As Object, e As EventArgs) Handles 盤盈盤損申請_lb.Click
        盤盈盤損申請_tsm.PerformClick()
    End Sub

    Private Sub 盤盈盤損審核_tsm_Click(sender As Object, e As EventArgs) Handles 盤盈盤損審核_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        盤盈盤損審核.Show()

        盤盈盤損審核.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 盤盈盤損審核_pb_Click(sender As Object, e As EventArgs) Handles 盤盈盤損審核_pb.Click
        盤盈盤損審核_tsm.PerformClick()
    End Sub

    Private Sub 盤盈盤損審核_lb_Click(sender As Object, e As EventArgs) Handles 盤盈盤損審核_lb.Click
        盤盈盤損審核_tsm.PerformClick()
    End Sub

    Private Sub 人員ID卡系統配置設定_tsm_Click(sender As Object, e As EventArgs) Handles 人員ID卡系統配置設定_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        人員ID卡系統配置設定.Show()

        人員ID卡系統配置設定.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 人員ID卡系統配置設定_pb_Click(sender As Object, e As EventArgs) Handles 人員ID卡系統配置設定_pb.Click
        人員ID卡系統配置設定_tsm.PerformClick()
    End Sub

    Private Sub 人員ID卡系統配置設定_lb_Click(sender As Object, e As EventArgs) Handles 人員ID卡系統配置設定_lb.Click
        人員ID卡系統配置設定_tsm.PerformClick()
    End Sub

    ''' <summary>
    ''' Named for 系統組織結構圖, but Handles ties it to 系統組織結構與權限設定_tsm. The picture box and label below
    ''' invoke that item through PerformClick.
    ''' </summary>
    Private Sub 系統組織結構圖_tsm_Click(sender As Object, e As EventArgs) Handles 系統組織結構與權限設定_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        系統組織結構與權限設定.Show()

        系統組織結構與權限設定.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 系統組織結構與權限設定_pb_Click(sender As Object, e As EventArgs) Handles 系統組織結構與權限設定_pb.Click
        系統組織結構與權限設定_tsm.PerformClick()

    End Sub

    Private Sub 系統組織結構與權限設定_lb_Click(sender As Object, e As EventArgs) Handles 系統組織結構與權限設定_lb.Click
        系統組織結構與權限設定_tsm.PerformClick()

    End Sub

    Private Sub 公司組織結構_tsm_Click(sender As Object, e As EventArgs) Handles 公司組織結構_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        公司組織結構.Show()

        公司組織結構.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 公司組織結構_pb_Click(sender As Object, e As EventArgs) Handles 公司組織結構_pb.Click
        公司組織結構_tsm.PerformClick()

    End Sub

    Private Sub 公司組織結構_lb_Click(sender As Object, e As EventArgs) Handles 公司組織結構_lb.Click
        公司組織結構_tsm.PerformClick()

    End Sub

    ''' <summary>
    ''' The handler name has no underscore after LINE, while the form is LINE_使用者管理表. This one still
    ''' shows the form modelessly and calls 虛擬桌面隱藏() as in the general pattern.
    ''' </summary>
    Private Sub LINE使用者管理表_tsm_Click(sender As Object, e As EventArgs) Handles LINE使用者管理表_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        LINE_使用者管理表.Show()
        LINE_使用者管理表.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub LINE通知測試表_tsm_Click(sender As Object, e As EventArgs) Handles LINE通知測試表_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        ' Unlike most handlers here, this form is shown with ShowDialog, which blocks until it
        ' closes. BringToFront runs only after that, and this handler does not call 虛擬桌面隱藏().
        LINE_通知測試表.ShowDialog()
        LINE_通知測試表.BringToFront()
    End Sub

    Private Sub LINE權限一覽表_Click(sender As Object, e As EventArgs) Handles LINE權限一覽表_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        ' Same modal pattern as LINE_通知測試表: children are closed first, then LINE_權限一覽表 blocks
        ' input to the main form until it is dismissed.
        LINE_權限一覽表.ShowDialog()
        LINE_權限一覽表.BringToFront()
    End Sub

    ''' <summary>
    ''' 工程材料表 returns to the modeless pattern and has picture-box and label shortcuts below.
    ''' </summary>
    Private Sub 工程材料表_tsm_Click(sender As Object, e As EventArgs) Handles 工程材料表_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        工程材料表.Show()

        工程材料表.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 工程材料表_pb_Click(sender As Object, e As EventArgs) Handles 工程材料表_pb.Click
        工程材料表_tsm.PerformClick()
    End Sub

    Private Sub 工程材料表_lb_Click(sender As Object, e As EventArgs) Handles 工程材料表_lb.Click
        工程材料表_tsm.PerformClick()
    End Sub

    ''' <summary>
    ''' This and 倉儲分區控制表_tsm_Click_1 are the only handlers that set 系統分區控制, both to False and both
    ''' after 重置() and before Show. This one handles 合約驗收單1_tsm and opens 合約驗收單.
    ''' </summary>
    Private Sub 合約驗收單1_tsm_Click(sender As Object, e As EventArgs) Handles 合約驗收單1_tsm.Click
        Dim frm As Form
        For Each frm In Me.MdiChildren
            frm.Close()
        Next
        重登計時()
        重置()
        系統分區控制 = False
        合約驗收單.Show()

        合約驗收單.BringToFront()
        虛擬桌面隱藏()
    End Sub


End Class
