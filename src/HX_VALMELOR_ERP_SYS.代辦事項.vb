' Drives the form's to-do tree: picking a node finds which pending-items grid the node stands for,
' titles and places a shared panel, and shows that grid inside it. The panel can then be dragged
' with the left mouse button by three handlers that share the OldX, OldY and drag fields. These
' handlers rely on the order down, move, up. A nested GanttChart class gives the top-level
' GanttChart type a name inside the form's scope.
Imports System.IO '建立資料夾、檔案使用
Imports System.Security.Cryptography
Imports System.ComponentModel
Imports DotNetBarcode '條碼
Imports System.Drawing.Printing '列印
Imports System.Windows
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Math
Imports System.Net.Mail
Imports System.Management

Partial Public Class HX_VALMELOR_ERP_SYS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Global qualifier is required because, inside this class, a bare GanttChart would resolve
    ''' to this nested class itself. The nested class adds no members, so it behaves like the
    ''' top-level type.
    ''' </summary>
    Friend Class GanttChart '甘特圖 
        Inherits Global.HX_VALMELOR_ERP_SYS.GanttChart
    End Class
#Region "代辦事項"


    ''' <summary>
    ''' Each Case builds its text from a 對話框 entry followed by a grid's current row count, and it is
    ''' evaluated when the node is selected. A node therefore matches only if the grid still has the
    ''' row count the node text was built with. If a grid has 3 rows, the node text must end in 3.
    ''' If rows were added or removed since the node was labelled, no Case matches and nothing is
    ''' shown.
    ''' </summary>
    Private Sub 代辦事項_tv_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles 代辦事項_tv.AfterSelect
        ' This centres a 600-pixel span on the form's width. For example, a form 1600 wide gives
        ' 1600 / 2 - 300 = 500, so the panel's left edge sits at 500 and its top at 200.
        Dim widths = Me.Size.Width / 2 - 300
        ' Cases are tried in order and the first match wins. If two prefix-and-count texts ever
        ' came out identical, only the earlier grid could be opened. Every branch follows the same
        ' steps and differs only in which grid is made visible.
        Select Case e.Node.Text
            ' 代辦清單重置 runs before the chosen grid is shown, so anything the reset changes happens
            ' before this branch sets that grid's Visible to True. The panel is also brought to
            ' the front so it is not hidden behind other controls.
            Case 對話框(4) & 聯絡函_未審_dgv.Rows.Count
                標題_lb.Text = 對話框(4) & 聯絡函_未審_dgv.Rows.Count
                代辦清單重置()
                視窗1_pl.Location = New Point(widths, 200)
                視窗1_pl.Visible = True
                視窗1_pl.BringToFront()
                聯絡函_未審_dgv.Visible = True
            Case 對話框(5) & 聯絡函_未收_dgv.Rows.Count
                標題_lb.Text = 對話框(5) & 聯絡函_未收_dgv.Rows.Count
                代辦清單重置()
                視窗1_pl.Location = New Point(widths, 200)
                視窗1_pl.Visible = True
                視窗1_pl.BringToFront()
                聯絡函_未收_dgv.Visible = True
            Case 對話框(6) & 聯絡函_未執行_dgv.Rows.Count
                標題_lb.Text = 對話框(6) & 聯絡函_未執行_dgv.Rows.Count
                代辦清單重置()
                視窗1_pl.Location = New Point(widths, 200)
                視窗1_pl.Visible = True
                視窗1_pl.BringToFront()
                聯絡函_未執行_dgv.Visible = True
            Case 對話框(7) & 聯絡函_未驗收_dgv.Rows.Count
                標題_lb.Text = 對話框(7) & 聯絡函_未驗收_dgv.Rows.Count
                代辦清單重置()
                視窗1_pl.Location = New Point(widths, 200)
                視窗1_pl.Visible = True
                視窗1_pl.BringToFront()
                聯絡函_未驗收_dgv.Visible = True
            Case 對話框(16) & 合約預估利潤_dgv.Rows.Count
                標題_lb.Text = 對話框(16) & 合約預估利潤_dgv.Rows.Count
                代辦清單重置()
                視窗1_pl.Location = New Point(widths, 200)
                視窗1_pl.Visible = True
                視窗1_pl.BringToFront()
                合約預估利潤_dgv.Visible = True
            Case 對話框(18) & 報價未完成_dgv.Rows.Count
                標題_lb.Text = 對話框(18) & 報價未完成_dgv.Rows.Count
                代辦清單重置()
                視窗1_pl.Location = New Point(widths, 200)
                視窗1_pl.Visible = True
                視窗1_pl.BringToFront()
                報價未完成_dgv.Visible = True
            Case 對話框(17) & 合約未放行_dgv.Rows.Count
                標題_lb.Text = 對話框(17) & 合約未放行_dgv.Rows.Count
                代辦清單重置()
                視窗1_pl.Location = New Point(widths, 200)
                視窗1_pl.Visible = True
                視窗1_pl.BringToFront()
                合約未放行_dgv.Visible = True
            Case 對話框(19) & 報價未簽回_dgv.Rows.Count
                標題_lb.Text = 對話框(19) & 報價未簽回_dgv.Rows.Count
                代辦清單重置()
                視窗1_pl.Location = New Point(widths, 200)
                視窗1_pl.Visible = True
                視窗1_pl.BringToFront()
                報價未簽回_dgv.Visible = True
            Case 對話框(20) & 合約未簽回_dgv.Rows.Count
                標題_lb.Text = 對話框(20) & 合約未簽回_dgv.Rows.Count
                代辦清單重置()
                視窗1_pl.Location = New Point(widths, 200)
                視窗1_pl.Visible = True
                視窗1_pl.BringToFront()
                合約未簽回_dgv.Visible = True
            Case 對話框(8) & 合約請款1_dgv.Rows.Count
                標題_lb.Text = 對話框(8) & 合約請款1_dgv.Rows.Count
                代辦清單重置()
                視窗1_pl.Location = New Point(widths, 200)
                視窗1_pl.Visible = True
                視窗1_pl.BringToFront()
                合約請款1_dgv.Visible = True
            Case 對話框(9) & 合約請款2_dgv.Rows.Count
                標題_lb.Text = 對話框(9) & 合約請款2_dgv.Rows.Count
                代辦清單重置()
                視窗1_pl.Location = New Point(widths, 200)
                視窗1_pl.Visible = True
                視窗1_pl.BringToFront()
                合約請款2_dgv.Visible = True
            Case 對話框(10) & 合約請款3_dgv.Rows.Count
                標題_lb.Text = 對話框(10) & 合約請款3_dgv.Rows.Count
                代辦清單重置()
                視窗1_pl.Location = New Point(widths, 200)
                視窗1_pl.Visible = True
                視窗1_pl.BringToFront()
                合約請款3_dgv.Visible = True
            Case 對話框(11) & 合約請款4_dgv.Rows.Count
                標題_lb.Text = 對話框(11) & 合約請款4_dgv.Rows.Count
                代辦清單重置()
                視窗1_pl.Location = New Point(widths, 200)
                視窗1_pl.Visible = True
                視窗1_pl.BringToFront()
                合約請款4_dgv.Visible = True
            Case 對話框(12) & 合約請款5_dgv.Rows.Count
                標題_lb.Text = 對話框(12) & 合約請款5_dgv.Rows.Count
                代辦清單重置()
                視窗1_pl.Location = New Point(widths, 200)
                視窗1_pl.Visible = True
                視窗1_pl.BringToFront()
                合約請款5_dgv.Visible = True

            Case 對話框(14) & 合約未指定主管_dgv.Rows.Count
                標題_lb.Text = 對話框(14) & 合約未指定主管_dgv.Rows.Count
                代辦清單重置()
                視窗1_pl.Location = New Point(widths, 200)
                視窗1_pl.Visible = True
                視窗1_pl.BringToFront()
                合約未指定主管_dgv.Visible = True
            Case 對話框(15) & 未開工程進度表_dgv.Rows.Count
                標題_lb.Text = 對話框(15) & 未開工程進度表_dgv.Rows.Count
                代辦清單重置()
                視窗1_pl.Location = New Point(widths, 200)
                視窗1_pl.Visible = True
                視窗1_pl.BringToFront()
                未開工程進度表_dgv.Visible = True
            Case 對話框(13) & 合約未驗收_dgv.Rows.Count
                標題_lb.Text = 對話框(13) & 合約未驗收_dgv.Rows.Count
                代辦清單重置()
                視窗1_pl.Location = New Point(widths, 200)
                視窗1_pl.Visible = True
                視窗1_pl.BringToFront()
                合約未驗收_dgv.Visible = True
            Case 對話框(21) & 驗收未簽回_dgv.Rows.Count
                標題_lb.Text = 對話框(21) & 驗收未簽回_dgv.Rows.Count
                代辦清單重置()
                視窗1_pl.Location = New Point(widths, 200)
                視窗1_pl.Visible = True
                視窗1_pl.BringToFront()
                驗收未簽回_dgv.Visible = True
            Case 對話框(22) & 保固未簽回_dgv.Rows.Count
                標題_lb.Text = 對話框(22) & 保固未簽回_dgv.Rows.Count
                代辦清單重置()
                視窗1_pl.Location = New Point(widths, 200)
                視窗1_pl.Visible = True
                視窗1_pl.BringToFront()
                保固未簽回_dgv.Visible = True
            ' The purchasing entries use indices 0 to 3 but are checked last. Their position in
            ' the list matters only if their texts could collide with earlier cases.
            Case 對話框(0) & 請購單_dgv.Rows.Count
                標題_lb.Text = 對話框(0) & 請購單_dgv.Rows.Count
                代辦清單重置()
                視窗1_pl.Location = New Point(widths, 200)
                視窗1_pl.Visible = True
                視窗1_pl.BringToFront()
                請購單_dgv.Visible = True
            Case 對話框(1) & 詢價單_dgv.Rows.Count
                標題_lb.Text = 對話框(1) & 詢價單_dgv.Rows.Count
                代辦清單重置()
                視窗1_pl.Location = New Point(widths, 200)
                視窗1_pl.Visible = True
                視窗1_pl.BringToFront()
                詢價單_dgv.Visible = True
            Case 對話框(2) & 採購核准11_dgv.Rows.Count
                標題_lb.Text = 對話框(2) & 採購核准11_dgv.Rows.Count
                代辦清單重置()
                視窗1_pl.Location = New Point(widths, 200)
                視窗1_pl.Visible = True
                視窗1_pl.BringToFront()
                採購核准11_dgv.Visible = True
            Case 對話框(3) & 採購核准12_dgv.Rows.Count
                標題_lb.Text = 對話框(3) & 採購核准12_dgv.Rows.Count
                代辦清單重置()
                視窗1_pl.Location = New Point(widths, 200)
                視窗1_pl.Visible = True
                視窗1_pl.BringToFront()
                採購核准12_dgv.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Only the left button starts a drag. The other buttons leave the drag flag unchanged.
    ''' </summary>
    Private Sub 視窗1_pl_MouseDown(sender As Object, e As MouseEventArgs) Handles 視窗1_pl.MouseDown
        If e.Button = MouseButtons.Left Then
            ' e.X and e.Y are in the panel's own coordinates, so this stores where inside the
            ' panel the cursor grabbed it.
            OldX = e.X
            OldY = e.Y
            drag = True
        End If
    End Sub

    ''' <summary>
    ''' Moves the panel by how far the cursor has drifted from the grab point. After the move, the
    ''' cursor is back at OldX and OldY relative to the panel, so those fields never need updating
    ''' mid-drag. For example, grabbing at (50,10) and moving to (60,12) shifts the panel 10 right
    ''' and 2 down.
    ''' </summary>
    Private Sub 視窗1_pl_MouseMove(sender As Object, e As MouseEventArgs) Handles 視窗1_pl.MouseMove
        ' Without the flag set by MouseDown, plain hovering over the panel would move it.
        If drag = True Then
            視窗1_pl.Left = 視窗1_pl.Left + e.X - OldX
            視窗1_pl.Top = 視窗1_pl.Top + e.Y - OldY
        End If
    End Sub

    ''' <summary>
    ''' The flag is cleared on release of any button, which ends the drag even if a non-left button
    ''' was pressed during it.
    ''' </summary>
    Private Sub 視窗1_pl_MouseUp(sender As Object, e As MouseEventArgs) Handles 視窗1_pl.MouseUp
        drag = False
    End Sub

#End Region

End Class
