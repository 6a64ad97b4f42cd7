' Routes the main MDI window's department and system-settings menu entries to their child forms,
' and builds a to-do tree from a set of grids. Each menu-item handler closes every open MDI child,
' calls 重登計時 and 重置, sometimes sets the shared 系統分區控制 flag, then shows and raises one form and
' calls 虛擬桌面隱藏. The matching picture-box and label handlers only forward to that menu item through
' PerformClick, so the sequence lives in one place. The update button runs the Set_ routines,
' empties 代辦事項_tv and re-adds one node per grid with its row count, gated by CC entries. The
' cancel button toggles panel 視窗1_pl and hides the grids.
Imports System.Security.Cryptography
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports System.Runtime.InteropServices
Imports WindowsApp3
Imports System.Management
Partial Public Class HX_VALMELOR_ERP_SYS
    Inherits System.Windows.Forms.Form
#Region "工程部 ToolStripMenuItem"
#Region "合約驗收單1"
    ''' <summary>
    ''' Forwards to 合約驗收單1_tsm through PerformClick, so clicking the picture box runs whatever that
    ''' menu item's Click handler does; ToolStripItem.PerformClick raises Click only while the item
    ''' is enabled and available, so a disabled menu item also blocks this picture box.
    ''' </summary>
    Private Sub 合約驗收單1_pb_Click(sender As System.Object, e As System.EventArgs) Handles 合約驗收單1_pb.Click
        合約驗收單1_tsm.PerformClick()
    End Sub

    ''' <summary>
    ''' The label forwards to the same menu item, so label, picture box and menu item always take
    ''' the same path.
    ''' </summary>
    Private Sub 合約驗收單1_lb_Click(sender As System.Object, e As System.EventArgs) Handles 合約驗收單1_lb.Click
        合約驗收單1_tsm.PerformClick()
    End Sub
#End Region
#Region "合約驗收控制表1"
    ''' <summary>
    ''' Closes all MDI children before opening 合約驗收控制表, so only one child workspace is open at a
    ''' time. Me.MdiChildren returns an array snapshot, which is why Close can run inside the For
    ''' Each without altering the collection being walked. 系統分區控制 is set to False before Show, so
    ''' the flag is already in place when the form appears.
    ''' </summary>
    Private Sub 合約驗收控制表1_tsm_Click(sender As System.Object, e As System.EventArgs) Handles 合約驗收控制表1_tsm.Click
        For Each vv As Form In Me.MdiChildren
            vv.Close()
        Next
        重登計時()
        重置()
        系統分區控制 = False
        合約驗收控制表.Show()
        合約驗收控制表.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 合約驗收控制表1_pb_Click(sender As System.Object, e As System.EventArgs) Handles 合約驗收控制表1_pb.Click
        合約驗收控制表1_tsm.PerformClick()
    End Sub

    Private Sub 合約驗收控制表1_lb_Click(sender As System.Object, e As System.EventArgs) Handles 合約驗收控制表1_lb.Click
        合約驗收控制表1_tsm.PerformClick()
    End Sub
#End Region
#Region "合約結案控制表1"
    ''' <summary>
    ''' Same sequence as the acceptance control table, also clearing 系統分區控制, but for 合約結案控制表. The
    ''' form is referenced by class name, so VB's default instance is used; if it was closed in the
    ''' loop, the next reference creates a fresh instance, so a menu visit then starts from a new
    ''' form.
    ''' </summary>
    Private Sub 合約結案控制表1_tsm_Click(sender As System.Object, e As System.EventArgs) Handles 合約結案控制表1_tsm.Click
        For Each vv As Form In Me.MdiChildren
            vv.Close()
        Next
        重登計時()
        重置()
        系統分區控制 = False
        合約結案控制表.Show()
        合約結案控制表.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 合約結案控制表1_pb_Click(sender As System.Object, e As System.EventArgs) Handles 合約結案控制表1_pb.Click
        合約結案控制表1_tsm.PerformClick()
    End Sub

    Private Sub 合約結案控制表1_lb_Click(sender As System.Object, e As System.EventArgs) Handles 合約結案控制表1_lb.Click
        合約結案控制表1_tsm.PerformClick()
    End Sub
#End Region
#Region "工程進度表"
    ''' <summary>
    ''' Unlike the contract control tables, this handler leaves 系統分區控制 untouched, so it keeps
    ''' whatever value the last handler that set it left behind.
    ''' </summary>
    Private Sub 工程進度表_tsm_Click(sender As System.Object, e As System.EventArgs) Handles 工程進度表_tsm.Click
        For Each vv As Form In Me.MdiChildren
            vv.Close()
        Next
        重登計時()
        重置()
        工程進度表.Show()
        工程進度表.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 工程進度表_pb_Click(sender As System.Object, e As System.EventArgs) Handles 工程進度表_pb.Click
        工程進度表_tsm.PerformClick()
    End Sub

    Private Sub 工程進度表_lb_Click(sender As System.Object, e As System.EventArgs) Handles 工程進度表_lb.Click
        工程進度表_tsm.PerformClick()
    End Sub
#End Region
#Region "派工人數紀錄表"
    ''' <summary>
    ''' Keeps the shared order: children closed first, then 重登計時 and 重置, then show and raise, with
    ''' 虛擬桌面隱藏 last, after the form is already in front.
    ''' </summary>
    Private Sub 派工人數紀錄表_tsm_Click(sender As System.Object, e As System.EventArgs) Handles 派工人數紀錄表_tsm.Click
        For Each vv As Form In Me.MdiChildren
            vv.Close()
        Next
        重登計時()
        重置()
        派工人數紀錄表.Show()
        派工人數紀錄表.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 派工人數紀錄表_pb_Click(sender As System.Object, e As System.EventArgs) Handles 派工人數紀錄表_pb.Click
        派工人數紀錄表_tsm.PerformClick()
    End Sub

    Private Sub 派工人數紀錄表_lb_Click(sender As System.Object, e As System.EventArgs) Handles 派工人數紀錄表_lb.Click
        派工人數紀錄表_tsm.PerformClick()
    End Sub
#End Region
#Region "工程日報表編輯"
    ''' <summary>
    ''' The menu item is named 工程日報表編輯 but the form it opens is 工程日報表; the _pb and _lb handlers
    ''' below still forward to 工程日報表編輯_tsm.
    ''' </summary>
    Private Sub 工程日報表編輯_tsm_Click(sender As System.Object, e As System.EventArgs) Handles 工程日報表編輯_tsm.Click
        For Each vv As Form In Me.MdiChildren
            vv.Close()
        Next
        重登計時()
        重置()
        工程日報表.Show()
        工程日報表.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 工程日報表編輯_pb_Click(sender As System.Object, e As System.EventArgs) Handles 工程日報表編輯_pb.Click
        工程日報表編輯_tsm.PerformClick()
    End Sub

    Private Sub 工程日報表編輯_lb_Click(sender As System.Object, e As System.EventArgs) Handles 工程日報表編輯_lb.Click
        工程日報表編輯_tsm.PerformClick()
    End Sub
#End Region
#Region "工程客變單"
    Private Sub 工程客變單_tsm_Click(sender As System.Object, e As System.EventArgs) Handles 工程客變單_tsm.Click
        For Each vv As Form In Me.MdiChildren
            vv.Close()
        Next
        重登計時()
        重置()
        工程客變單.Show()
        工程客變單.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 工程客變單_pb_Click(sender As System.Object, e As System.EventArgs) Handles 工程客變單_pb.Click
        工程客變單_tsm.PerformClick()
    End Sub

    Private Sub 工程客變單_lb_Click(sender As System.Object, e As System.EventArgs) Handles 工程客變單_lb.Click
        工程客變單_tsm.PerformClick()
    End Sub
#End Region
#Region "工程維修單"
    Private Sub 工程維修單_tsm_Click(sender As System.Object, e As System.EventArgs) Handles 工程維修單_tsm.Click
        For Each vv As Form In Me.MdiChildren
            vv.Close()
        Next
        重登計時()
        重置()
        工程維修單.Show()
        工程維修單.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 工程維修單_pb_Click(sender As System.Object, e As System.EventArgs) Handles 工程維修單_pb.Click
        工程維修單_tsm.PerformClick()
    End Sub

    Private Sub 工程維修單_lb_Click(sender As System.Object, e As System.EventArgs) Handles 工程維修單_lb.Click
        工程維修單_tsm.PerformClick()
    End Sub
#End Region
#Region "工程分區控制表1"
    ''' <summary>
    ''' Opens 倉儲分區控制表 rather than a form named after this entry, and sets 系統分區控制 to True first,
    ''' whereas the contract control entries above set it to False before showing their forms.
    ''' </summary>
    Private Sub 工程分區控制表1_tsm_Click(sender As System.Object, e As System.EventArgs) Handles 工程分區控制表1_tsm.Click
        For Each vv As Form In Me.MdiChildren
            vv.Close()
        Next
        重登計時()
        重置()
        系統分區控制 = True
        倉儲分區控制表.Show()
        倉儲分區控制表.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 工程分區控制表1_pb_Click(sender As System.Object, e As System.EventArgs) Handles 工程分區控制表1_pb.Click
        工程分區控制表1_tsm.PerformClick()
    End Sub

    Private Sub 工程分區控制表1_lb_Click(sender As System.Object, e As System.EventArgs) Handles 工程分區控制表1_lb.Click
        工程分區控制表1_tsm.PerformClick()
    End Sub
#End Region
#End Region
#Region "系統設定 ToolStripMenuItem"

#Region "FTP資料夾管理"
    ''' <summary>
    ''' Start of the system-settings entries; each reuses the close-all, 重登計時, 重置, show and raise
    ''' sequence and none of them changes 系統分區控制.
    ''' </summary>
    Private Sub FTP資料夾管理_tsm_Click(sender As System.Object, e As System.EventArgs) Handles FTP資料夾管理_tsm.Click
        For Each vv As Form In Me.MdiChildren
            vv.Close()
        Next
        重登計時()
        重置()
        FTP資料夾管理.Show()
        FTP資料夾管理.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub FTP資料夾管理_pb_Click(sender As System.Object, e As System.EventArgs) Handles FTP資料夾管理_pb.Click
        FTP資料夾管理_tsm.PerformClick()
    End Sub

    Private Sub FTP資料夾管理_lb_Click(sender As System.Object, e As System.EventArgs) Handles FTP資料夾管理_lb.Click
        FTP資料夾管理_tsm.PerformClick()
    End Sub
#End Region
#Region "系統執行檔版本管理"
    Private Sub 系統執行檔版本管理_tsm_Click(sender As System.Object, e As System.EventArgs) Handles 系統執行檔版本管理_tsm.Click
        For Each vv As Form In Me.MdiChildren
            vv.Close()
        Next
        重登計時()
        重置()
        系統執行檔版本管理.Show()
        系統執行檔版本管理.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 系統執行檔版本管理_pb_Click(sender As System.Object, e As System.EventArgs) Handles 系統執行檔版本管理_pb.Click
        系統執行檔版本管理_tsm.PerformClick()
    End Sub

    Private Sub 系統執行檔版本管理_lb_Click(sender As System.Object, e As System.EventArgs) Handles 系統執行檔版本管理_lb.Click
        系統執行檔版本管理_tsm.PerformClick()
    End Sub
#End Region
#Region "系統使用者管理"
    Private Sub 系統使用者管理_tsm_Click(sender As System.Object, e As System.EventArgs) Handles 系統使用者管理_tsm.Click
        For Each vv As Form In Me.MdiChildren
            vv.Close()
        Next
        重登計時()
        重置()
        系統使用者管理.Show()
        系統使用者管理.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 系統使用者管理_pb_Click(sender As System.Object, e As System.EventArgs) Handles 系統使用者管理_pb.Click
        系統使用者管理_tsm.PerformClick()
    End Sub

    Private Sub 系統使用者管理_lb_Click(sender As System.Object, e As System.EventArgs) Handles 系統使用者管理_lb.Click
        系統使用者管理_tsm.PerformClick()
    End Sub
#End Region
#Region "系統權限預設表"
    Private Sub 系統權限預設表_tsm_Click(sender As System.Object, e As System.EventArgs) Handles 系統權限預設表_tsm.Click
        For Each vv As Form In Me.MdiChildren
            vv.Close()
        Next
        重登計時()
        重置()
        系統權限預設表.Show()
        系統權限預設表.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 系統權限預設表_pb_Click(sender As System.Object, e As System.EventArgs) Handles 系統權限預設表_pb.Click
        系統權限預設表_tsm.PerformClick()
    End Sub

    Private Sub 系統權限預設表_lb_Click(sender As System.Object, e As System.EventArgs) Handles 系統權限預設表_lb.Click
        系統權限預設表_tsm.PerformClick()
    End Sub
#End Region
#Region "系統開發用共享文件"
    Private Sub 系統開發用共享文件_tsm_Click(sender As System.Object, e As System.EventArgs) Handles 系統開發用共享文件_tsm.Click
        For Each vv As Form In Me.MdiChildren
            vv.Close()
        Next
        重登計時()
        重置()
        系統開發用共享文件.Show()
        系統開發用共享文件.BringToFront()
        虛擬桌面隱藏()
    End Sub
#End Region
#Region "簽名檔管理"
    Private Sub 簽名檔管理_tsm_Click(sender As System.Object, e As System.EventArgs) Handles 簽名檔管理_tsm.Click
        For Each vv As Form In Me.MdiChildren
            vv.Close()
        Next
        重登計時()
        重置()
        簽名檔管理.Show()
        簽名檔管理.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 簽名檔管理_pb_Click(sender As System.Object, e As System.EventArgs) Handles 簽名檔管理_pb.Click
        簽名檔管理_tsm.PerformClick()
    End Sub

    Private Sub 簽名檔管理_lb_Click(sender As System.Object, e As System.EventArgs) Handles 簽名檔管理_lb.Click
        簽名檔管理_tsm.PerformClick()
    End Sub
#End Region
#Region "系統對應電腦註冊"
    Private Sub 系統對應電腦註冊_tsm_Click(sender As System.Object, e As System.EventArgs) Handles 系統對應電腦註冊_tsm.Click
        For Each vv As Form In Me.MdiChildren
            vv.Close()
        Next
        重登計時()
        重置()
        系統對應電腦註冊.Show()
        系統對應電腦註冊.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 系統對應電腦註冊_pb_Click(sender As System.Object, e As System.EventArgs) Handles 系統對應電腦註冊_pb.Click
        系統對應電腦註冊_tsm.PerformClick()
    End Sub

    Private Sub 系統對應電腦註冊_lb_Click(sender As System.Object, e As System.EventArgs) Handles 系統對應電腦註冊_lb.Click
        系統對應電腦註冊_tsm.PerformClick()
    End Sub
#End Region
#Region "系統通用變數管理"
    Private Sub 系統通用變數管理_tsm_Click(sender As System.Object, e As System.EventArgs) Handles 系統通用變數管理_tsm.Click
        For Each vv As Form In Me.MdiChildren
            vv.Close()
        Next
        重登計時()
        重置()
        系統通用變數管理.Show()
        系統通用變數管理.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 系統通用變數管理_pb_Click(sender As System.Object, e As System.EventArgs) Handles 系統通用變數管理_pb.Click
        系統通用變數管理_tsm.PerformClick()
    End Sub

    Private Sub 系統通用變數管理_lb_Click(sender As System.Object, e As System.EventArgs) Handles 系統通用變數管理_lb.Click
        系統通用變數管理_tsm.PerformClick()
    End Sub
#End Region
#Region "系統編碼規則"
    Private Sub 系統編碼規則_tsm_Click(sender As System.Object, e As System.EventArgs) Handles 系統編碼規則_tsm.Click
        For Each vv As Form In Me.MdiChildren
            vv.Close()
        Next
        重登計時()
        重置()
        系統編碼規則.Show()
        系統編碼規則.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 系統編碼規則_pb_Click(sender As System.Object, e As System.EventArgs) Handles 系統編碼規則_pb.Click
        系統編碼規則_tsm.PerformClick()
    End Sub

    Private Sub 系統編碼規則_lb_Click(sender As System.Object, e As System.EventArgs) Handles 系統編碼規則_lb.Click
        系統編碼規則_tsm.PerformClick()
    End Sub
#End Region
#Region "系統組織架構設定"
    Private Sub 系統組織架構設定_tsm_Click(sender As System.Object, e As System.EventArgs) Handles 系統組織架構設定_tsm.Click
        For Each vv As Form In Me.MdiChildren
            vv.Close()
        Next
        重登計時()
        重置()
        系統組織架構設定.Show()
        系統組織架構設定.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 系統組織架構設定_pb_Click(sender As System.Object, e As System.EventArgs) Handles 系統組織架構設定_pb.Click
        系統組織架構設定_tsm.PerformClick()
    End Sub

    Private Sub 系統組織架構設定_lb_Click(sender As System.Object, e As System.EventArgs) Handles 系統組織架構設定_lb.Click
        系統組織架構設定_tsm.PerformClick()
    End Sub
#End Region
#Region "部門權限設定"
    Private Sub 部門權限設定_tsm_Click(sender As System.Object, e As System.EventArgs) Handles 部門權限設定_tsm.Click
        For Each vv As Form In Me.MdiChildren
            vv.Close()
        Next
        重登計時()
        重置()
        部門權限設定.Show()
        部門權限設定.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 部門權限設定_pb_Click(sender As System.Object, e As System.EventArgs) Handles 部門權限設定_pb.Click
        部門權限設定_tsm.PerformClick()
    End Sub

    Private Sub 部門權限設定_lb_Click(sender As System.Object, e As System.EventArgs) Handles 部門權限設定_lb.Click
        部門權限設定_tsm.PerformClick()
    End Sub
#End Region
#Region "聯絡函最高主管核准"
    Private Sub 聯絡函最高主管核准_tsm_Click(sender As System.Object, e As System.EventArgs) Handles 聯絡函最高主管核准_tsm.Click
        For Each vv As Form In Me.MdiChildren
            vv.Close()
        Next
        重登計時()
        重置()
        聯絡函最高主管核准.Show()
        聯絡函最高主管核准.BringToFront()
        虛擬桌面隱藏()
    End Sub

    Private Sub 聯絡函最高主管核准_pb_Click(sender As System.Object, e As System.EventArgs) Handles 聯絡函最高主管核准_pb.Click
        聯絡函最高主管核准_tsm.PerformClick()
    End Sub

    Private Sub 聯絡函最高主管核准_lb_Click(sender As System.Object, e As System.EventArgs) Handles 聯絡函最高主管核准_lb.Click
        聯絡函最高主管核准_tsm.PerformClick()
    End Sub
#End Region

#End Region
#Region "額外工具"
    ''' <summary>
    ''' Starts the Windows calculator through Shell in a minimized window that still takes focus;
    ''' the process ID Shell returns is discarded.
    ''' </summary>
    Private Sub Calculator_bt_Click(sender As Object, e As EventArgs) Handles Calculator_bt.Click
        Shell("calc", AppWinStyle.MinimizedFocus)
    End Sub
#End Region

#Region "測試用 ToolStripMenuItem"

    ''' <summary>
    ''' Unlike the menu entries above, leaves open MDI children in place and does not call 虛擬桌面隱藏;
    ''' only 重登計時 and 重置 run before 測試介面 is shown.
    ''' </summary>
    Private Sub TEST_FORM_tsm_Click(sender As Object, e As EventArgs) Handles TEST_FORM_tsm.Click
        重登計時()
        重置()
        測試介面.Show()
        測試介面.BringToFront()
    End Sub
#End Region
#Region "開發模板庫"
    ''' <summary>
    ''' Shows 開發模板庫 with none of the shared steps: no children are closed, and neither 重登計時 nor 重置
    ''' runs.
    ''' </summary>
    Private Sub 開發模板庫ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 開發模板庫_tsm.Click
        開發模板庫.Show()
        開發模板庫.BringToFront()
    End Sub
#End Region
#Region "TO DO LIST事項"
    ''' <summary>
    ''' Rebuilds the to-do tree. All the Set_ routines run first, so every Rows.Count read below is
    ''' taken after they have returned; the tree is then emptied and refilled in a fixed order, with
    ''' NN1 holding the index of the node just added.
    ''' </summary>
    Private Sub 更新_bt_Click(sender As Object, e As EventArgs) Handles 更新_bt.Click
        Call Set_請購單()
        Call Set_詢價單1()
        Call Set_採購核准11()
        Call Set_採購核准12()
        Call Set_部門聯絡函_未審()
        Call Set_部門聯絡函_未收()
        Call Set_部門聯絡函_未執行()
        Call Set_部門聯絡函_未驗收()
        Call Set_合約未請款1()
        Call Set_合約未請款2()
        Call Set_合約未請款3()
        Call Set_合約未請款4()
        Call Set_合約未請款5()
        Call Set_合約未驗收()
        Call Set_合約未指定主管()
        Call Set_工程進度表未開()
        Call Set_合約未設利潤()
        Call Set_合約未放行()
        Call Set_合約保固單未簽()
        Call Set_合約驗收單未簽回()
        Call Set_合約未簽回()
        Call Set_報價未簽回()
        Call Set_報價未完成()
        '更新含清空) --------------------------------------------------
        If 代辦事項_tv.Nodes.Count = 0 Then

        Else
            ' Removes nodes from the last index down. The For bound is evaluated once, so the loop
            ' runs exactly as many times as there were nodes; with 3 nodes, AA goes 2, 1, 0 and
            ' the tree ends empty. The empty-tree branch above does nothing, and the loop would
            ' run zero times in that case as well.
            Dim AA As Integer = 代辦事項_tv.Nodes.Count - 1
            For NN0 As Integer = 0 To 代辦事項_tv.Nodes.Count - 1
                代辦事項_tv.Nodes.RemoveAt(AA)
                AA = AA - 1
            Next
        End If

        ' NN1 must equal the node count before each Add so that Nodes(NN1) is the node just
        ' appended; that holds only because the tree was emptied above. Each node's text is a 對話框
        ' entry followed by a grid's row count, e.g. the entry plus 3 when that grid has 3 rows.
        NN1 = 0
        '聯絡函
        代辦事項_tv.Nodes.Add(對話框(4) & 聯絡函_未審_dgv.Rows.Count)
        代辦事項_tv.Nodes(NN1).ForeColor = Color.Black
        NN1 = NN1 + 1
        代辦事項_tv.Nodes.Add(對話框(5) & 聯絡函_未收_dgv.Rows.Count)
        代辦事項_tv.Nodes(NN1).ForeColor = Color.Black
        NN1 = NN1 + 1
        代辦事項_tv.Nodes.Add(對話框(6) & 聯絡函_未執行_dgv.Rows.Count)
        代辦事項_tv.Nodes(NN1).ForeColor = Color.Black
        NN1 = NN1 + 1
        代辦事項_tv.Nodes.Add(對話框(7) & 聯絡函_未驗收_dgv.Rows.Count)
        代辦事項_tv.Nodes(NN1).ForeColor = Color.Black
        ' The four contact-letter nodes are added in black with no condition, so NN1 is always 4
        ' at this point; every group after this one depends on CC entries.
        NN1 = NN1 + 1
        '---聯絡函
        '合約
        If CC(123) = True Then
            代辦事項_tv.Nodes.Add(對話框(16) & 合約預估利潤_dgv.Rows.Count)
            代辦事項_tv.Nodes(NN1).ForeColor = Color.Green
            NN1 = NN1 + 1
        End If
        ' All ten green contract nodes depend on CC(123). Their 對話框 indices do not follow display
        ' order: 16, 18, 17, 19 and 20 come before 8 to 12. With CC(123) True the tree holds 14
        ' nodes after this group; with it False, NN1 stays at 4.
        If CC(123) = True Then
            代辦事項_tv.Nodes.Add(對話框(18) & 報價未完成_dgv.Rows.Count)
            代辦事項_tv.Nodes(NN1).ForeColor = Color.Green
            NN1 = NN1 + 1
        End If
        If CC(123) = True Then
            代辦事項_tv.Nodes.Add(對話框(17) & 合約未放行_dgv.Rows.Count)
            代辦事項_tv.Nodes(NN1).ForeColor = Color.Green
            NN1 = NN1 + 1
        End If
        If CC(123) = True Then
            代辦事項_tv.Nodes.Add(對話框(19) & 報價未簽回_dgv.Rows.Count)
            代辦事項_tv.Nodes(NN1).ForeColor = Color.Green
            NN1 = NN1 + 1
        End If
        If CC(123) = True Then
            代辦事項_tv.Nodes.Add(對話框(20) & 合約未簽回_dgv.Rows.Count)
            代辦事項_tv.Nodes(NN1).ForeColor = Color.Green
            NN1 = NN1 + 1
        End If
        If CC(123) = True Then
            代辦事項_tv.Nodes.Add(對話框(8) & 合約請款1_dgv.Rows.Count)
            代辦事項_tv.Nodes(NN1).ForeColor = Color.Green
            NN1 = NN1 + 1
        End If
        If CC(123) = True Then
            代辦事項_tv.Nodes.Add(對話框(9) & 合約請款2_dgv.Rows.Count)
            代辦事項_tv.Nodes(NN1).ForeColor = Color.Green
            NN1 = NN1 + 1
        End If
        If CC(123) = True Then
            代辦事項_tv.Nodes.Add(對話框(10) & 合約請款3_dgv.Rows.Count)
            代辦事項_tv.Nodes(NN1).ForeColor = Color.Green
            NN1 = NN1 + 1
        End If
        If CC(123) = True Then
            代辦事項_tv.Nodes.Add(對話框(11) & 合約請款4_dgv.Rows.Count)
            代辦事項_tv.Nodes(NN1).ForeColor = Color.Green
            NN1 = NN1 + 1
        End If
        If CC(123) = True Then
            代辦事項_tv.Nodes.Add(對話框(12) & 合約請款5_dgv.Rows.Count)
            代辦事項_tv.Nodes(NN1).ForeColor = Color.Green
            NN1 = NN1 + 1
        End If
        ' The five red nodes depend on CC(8), independently of CC(123); with CC(123) False and
        ' CC(8) True, this group fills indices 4 to 8.
        If CC(8) = True Then
            代辦事項_tv.Nodes.Add(對話框(14) & 合約未指定主管_dgv.Rows.Count)
            代辦事項_tv.Nodes(NN1).ForeColor = Color.Red
            NN1 = NN1 + 1
        End If
        If CC(8) = True Then
            代辦事項_tv.Nodes.Add(對話框(15) & 未開工程進度表_dgv.Rows.Count)
            代辦事項_tv.Nodes(NN1).ForeColor = Color.Red
            NN1 = NN1 + 1
        End If
        If CC(8) = True Then
            代辦事項_tv.Nodes.Add(對話框(13) & 合約未驗收_dgv.Rows.Count)
            代辦事項_tv.Nodes(NN1).ForeColor = Color.Red
            NN1 = NN1 + 1
        End If
        If CC(8) = True Then
            代辦事項_tv.Nodes.Add(對話框(21) & 驗收未簽回_dgv.Rows.Count)
            代辦事項_tv.Nodes(NN1).ForeColor = Color.Red
            NN1 = NN1 + 1
        End If
        If CC(8) = True Then
            代辦事項_tv.Nodes.Add(對話框(22) & 保固未簽回_dgv.Rows.Count)
            代辦事項_tv.Nodes(NN1).ForeColor = Color.Red
            NN1 = NN1 + 1
        End If
        '---合約
        '採購申請
        If CC(34) = True Then
            代辦事項_tv.Nodes.Add(對話框(0) & 請購單_dgv.Rows.Count)
            代辦事項_tv.Nodes(NN1).ForeColor = Color.Teal
            NN1 = NN1 + 1
        End If
        ' Each teal purchase node has its own CC entry, 34, 20, 73 and 37 in that order, so any
        ' subset may appear; with every earlier group shown and only CC(20) and CC(37) True, the
        ' tree ends with 21 nodes and NN1 at 21.
        If CC(20) = True Then
            代辦事項_tv.Nodes.Add(對話框(1) & 詢價單_dgv.Rows.Count)
            代辦事項_tv.Nodes(NN1).ForeColor = Color.Teal
            NN1 = NN1 + 1
        End If
        If CC(73) = True Then
            代辦事項_tv.Nodes.Add(對話框(2) & 採購核准11_dgv.Rows.Count)
            代辦事項_tv.Nodes(NN1).ForeColor = Color.Teal
            NN1 = NN1 + 1
        End If
        If CC(37) = True Then
            代辦事項_tv.Nodes.Add(對話框(3) & 採購核准12_dgv.Rows.Count)
            代辦事項_tv.Nodes(NN1).ForeColor = Color.Teal
            NN1 = NN1 + 1
        End If
        '-------------------------------------------------
    End Sub
    ''' <summary>
    ''' Hides all 23 grids whose row counts feed the to-do tree; it only changes Visible and leaves
    ''' their rows in place.
    ''' </summary>
    Private Sub 代辦清單重置()
        聯絡函_未審_dgv.Visible = False
        聯絡函_未收_dgv.Visible = False
        聯絡函_未執行_dgv.Visible = False
        聯絡函_未驗收_dgv.Visible = False

        合約請款1_dgv.Visible = False
        合約請款2_dgv.Visible = False
        合約請款3_dgv.Visible = False
        合約請款4_dgv.Visible = False
        合約請款5_dgv.Visible = False
        合約未指定主管_dgv.Visible = False
        未開工程進度表_dgv.Visible = False
        合約未驗收_dgv.Visible = False

        請購單_dgv.Visible = False
        詢價單_dgv.Visible = False
        採購核准11_dgv.Visible = False
        採購核准12_dgv.Visible = False
        合約預估利潤_dgv.Visible = False
        合約未放行_dgv.Visible = False
        報價未完成_dgv.Visible = False
        報價未簽回_dgv.Visible = False
        合約未簽回_dgv.Visible = False
        驗收未簽回_dgv.Visible = False
        保固未簽回_dgv.Visible = False
    End Sub
    ''' <summary>
    ''' Toggles 視窗1_pl: a hidden panel is shown and raised, and a visible one is hidden and sent
    ''' behind its siblings.
    ''' </summary>
    Private Sub Cancel_bt_Click(sender As Object, e As EventArgs) Handles Cancel_bt.Click
        If 視窗1_pl.Visible = False Then
            視窗1_pl.Visible = True
            視窗1_pl.BringToFront()
        Else
            視窗1_pl.Visible = False
            視窗1_pl.SendToBack()
        End If
        ' Runs in both directions of the toggle, so the grids are hidden whether the panel was
        ' just opened or closed.
        Call 代辦清單重置()
    End Sub
#End Region


End Class
