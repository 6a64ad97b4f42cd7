' Handles the MDI window menu (opening numbered child windows, exit, cascade, tile, arranging
' icons, closing all) and refreshes the grids of a to-do dashboard. Each Set_ routine fills one
' grid the same way. It unbinds the grid, calls its SQL_ routine, and fills a new DataSet from the
' shared da adapter. It then binds the first table, closes the shared conn, weights the columns,
' and shows column 2 or 3 by 系統語言. The grid shows whatever da returns right after its SQL_ call,
' so that call must stay before Fill.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Net.Mail
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Management

Partial Public Class HX_VALMELOR_ERP_SYS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The counter is raised before the title is built, so titles continue from its last value, for
    ''' example 視窗 3 after 視窗 2. Closing windows never lowers it.
    ''' </summary>
    Private Sub ShowNewForm(ByVal sender As Object, ByVal e As EventArgs) Handles 開新視窗_tsm.Click
        '開新視窗
        Dim ChildForm As New System.Windows.Forms.Form
        ' Setting MdiParent keeps the child inside this form's client area; WinForms requires this
        ' form to be an MDI container, or the assignment throws.
        ChildForm.MdiParent = Me
        m_ChildFormNumber += 1
        ChildForm.Text = "視窗 " & m_ChildFormNumber
        ChildForm.Show()

    End Sub

    ''' <summary>
    ''' Closing an MDI parent first raises closing events on each open child, so a child that
    ''' cancels can keep the whole form open.
    ''' </summary>
    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 結束_tsm.Click
        '關閉application
        Me.Close()

    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 重疊顯示_tsm.Click
        '重疊顯示
        LayoutMdi(MdiLayout.Cascade)

    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 垂直並排_tsm.Click
        '垂直並排
        LayoutMdi(MdiLayout.TileVertical)

    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 水平並排_tsm.Click
        '水平並排
        LayoutMdi(MdiLayout.TileHorizontal)

    End Sub

    ''' <summary>
    ''' ArrangeIcons only moves minimized children; open windows keep their place.
    ''' </summary>
    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 排列圖示_tsm.Click
        '排列圖示
        LayoutMdi(MdiLayout.ArrangeIcons)
 
    End Sub

    ''' <summary>
    ''' MdiChildren returns an array snapshot, so closing forms inside the loop does not disturb the
    ''' iteration.
    ''' </summary>
    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 全部關閉_tsm.Click
        '全部關閉
        For Each childForm As Form In MyBase.MdiChildren
            childForm.CLOSE()  '關閉chidrenform
        Next
        ' This runs after the loop whether or not every child actually closed, for example when
        ' one cancels its own closing event.
        SQL_Module.MyModule1.虛擬桌面開啟()

    End Sub

    ''' <summary>
    ''' Fills the 報價未完成 grid, and is the template the other Set_ routines repeat with their own grid
    ''' and SQL_ routine.
    ''' </summary>
    Private Sub Set_報價未完成()

        報價未完成_dgv.DataSource = Nothing
        Dim dt As New DataSet
        dt.Clear()

        報價未完成_dgv.AllowUserToAddRows = False

        ' The query call must come before Fill, since da is shared by every Set_ routine and holds
        ' only the latest query.
        SQL_報價未完成()
        ' Fill adds the first result set as Tables(0). With zero rows the table still carries its
        ' columns, so the column setup below still runs on an empty grid.
        da.Fill(dt)

        報價未完成_dgv.DataSource = dt.Tables(0)
        ' The rows are already in memory, so closing the shared connection here does not affect
        ' the bound grid.
        conn.Close()
        報價未完成_dgv.Columns(0).FillWeight = 70
        報價未完成_dgv.Columns(1).FillWeight = 45
        報價未完成_dgv.Columns(2).FillWeight = 120
        報價未完成_dgv.Columns(3).FillWeight = 120

        ' Only the exact string 繁體中文 shows column 2. Any other value, including an empty one,
        ' shows column 3 instead.
        If 系統語言 = "繁體中文" Then
            報價未完成_dgv.Columns(2).Visible = True
            報價未完成_dgv.Columns(3).Visible = False
        Else
            報價未完成_dgv.Columns(2).Visible = False
            報價未完成_dgv.Columns(3).Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Same steps as Set_報價未完成, for the 報價未簽回 grid via SQL_報價未簽回.
    ''' </summary>
    Private Sub Set_報價未簽回()

        報價未簽回_dgv.DataSource = Nothing
        Dim dt As New DataSet
        dt.Clear()

        報價未簽回_dgv.AllowUserToAddRows = False

        SQL_報價未簽回()
        da.Fill(dt)

        報價未簽回_dgv.DataSource = dt.Tables(0)
        conn.Close()
        報價未簽回_dgv.Columns(0).FillWeight = 70
        報價未簽回_dgv.Columns(1).FillWeight = 45
        報價未簽回_dgv.Columns(2).FillWeight = 120
        報價未簽回_dgv.Columns(3).FillWeight = 120

        If 系統語言 = "繁體中文" Then
            報價未簽回_dgv.Columns(2).Visible = True
            報價未簽回_dgv.Columns(3).Visible = False
        Else
            報價未簽回_dgv.Columns(2).Visible = False
            報價未簽回_dgv.Columns(3).Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Same steps, binding 合約未簽回_dgv from SQL_合約未簽回.
    ''' </summary>
    Private Sub Set_合約未簽回()

        合約未簽回_dgv.DataSource = Nothing
        Dim dt As New DataSet
        dt.Clear()

        合約未簽回_dgv.AllowUserToAddRows = False

        SQL_合約未簽回()
        da.Fill(dt)

        合約未簽回_dgv.DataSource = dt.Tables(0)
        conn.Close()
        合約未簽回_dgv.Columns(0).FillWeight = 70
        合約未簽回_dgv.Columns(1).FillWeight = 45
        合約未簽回_dgv.Columns(2).FillWeight = 120
        合約未簽回_dgv.Columns(3).FillWeight = 120

        If 系統語言 = "繁體中文" Then
            合約未簽回_dgv.Columns(2).Visible = True
            合約未簽回_dgv.Columns(3).Visible = False
        Else
            合約未簽回_dgv.Columns(2).Visible = False
            合約未簽回_dgv.Columns(3).Visible = True
        End If

    End Sub

    ''' <summary>
    ''' The grid here is 驗收未簽回_dgv, not a grid named after the routine, so edits to this list must
    ''' target that control.
    ''' </summary>
    Private Sub Set_合約驗收單未簽回()

        驗收未簽回_dgv.DataSource = Nothing
        Dim dt As New DataSet
        dt.Clear()

        驗收未簽回_dgv.AllowUserToAddRows = False

        SQL_合約驗收單未簽回()
        da.Fill(dt)

        驗收未簽回_dgv.DataSource = dt.Tables(0)
        conn.Close()
        驗收未簽回_dgv.Columns(0).FillWeight = 70
        驗收未簽回_dgv.Columns(1).FillWeight = 45
        驗收未簽回_dgv.Columns(2).FillWeight = 120
        驗收未簽回_dgv.Columns(3).FillWeight = 120

        If 系統語言 = "繁體中文" Then
            驗收未簽回_dgv.Columns(2).Visible = True
            驗收未簽回_dgv.Columns(3).Visible = False
        Else
            驗收未簽回_dgv.Columns(2).Visible = False
            驗收未簽回_dgv.Columns(3).Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Calls SQL_合約保固未簽 and binds 保固未簽回_dgv; the routine, query and grid names all differ slightly.
    ''' </summary>
    Private Sub Set_合約保固單未簽()

        保固未簽回_dgv.DataSource = Nothing
        Dim dt As New DataSet
        dt.Clear()

        保固未簽回_dgv.AllowUserToAddRows = False

        SQL_合約保固未簽()
        da.Fill(dt)

        保固未簽回_dgv.DataSource = dt.Tables(0)
        conn.Close()
        保固未簽回_dgv.Columns(0).FillWeight = 70
        保固未簽回_dgv.Columns(1).FillWeight = 45
        保固未簽回_dgv.Columns(2).FillWeight = 120
        保固未簽回_dgv.Columns(3).FillWeight = 120

        If 系統語言 = "繁體中文" Then
            保固未簽回_dgv.Columns(2).Visible = True
            保固未簽回_dgv.Columns(3).Visible = False
        Else
            保固未簽回_dgv.Columns(2).Visible = False
            保固未簽回_dgv.Columns(3).Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same steps, binding 未開工程進度表_dgv from SQL_工程進度表未開.
    ''' </summary>
    Private Sub Set_工程進度表未開()

        未開工程進度表_dgv.DataSource = Nothing
        Dim dt As New DataSet
        dt.Clear()

        未開工程進度表_dgv.AllowUserToAddRows = False

        SQL_工程進度表未開()
        da.Fill(dt)

        未開工程進度表_dgv.DataSource = dt.Tables(0)
        conn.Close()
        未開工程進度表_dgv.Columns(0).FillWeight = 70
        未開工程進度表_dgv.Columns(1).FillWeight = 45
        未開工程進度表_dgv.Columns(2).FillWeight = 120
        未開工程進度表_dgv.Columns(3).FillWeight = 120

        If 系統語言 = "繁體中文" Then
            未開工程進度表_dgv.Columns(2).Visible = True
            未開工程進度表_dgv.Columns(3).Visible = False
        Else
            未開工程進度表_dgv.Columns(2).Visible = False
            未開工程進度表_dgv.Columns(3).Visible = True
        End If


    End Sub

    ''' <summary>
    ''' Same steps, binding 合約未指定主管_dgv from SQL_合約未指定主管.
    ''' </summary>
    Private Sub Set_合約未指定主管()

        合約未指定主管_dgv.DataSource = Nothing
        Dim dt As New DataSet
        dt.Clear()

        合約未指定主管_dgv.AllowUserToAddRows = False

        SQL_合約未指定主管()
        da.Fill(dt)

        合約未指定主管_dgv.DataSource = dt.Tables(0)
        conn.Close()
        合約未指定主管_dgv.Columns(0).FillWeight = 70
        合約未指定主管_dgv.Columns(1).FillWeight = 45
        合約未指定主管_dgv.Columns(2).FillWeight = 120
        合約未指定主管_dgv.Columns(3).FillWeight = 120

        If 系統語言 = "繁體中文" Then
            合約未指定主管_dgv.Columns(2).Visible = True
            合約未指定主管_dgv.Columns(3).Visible = False
        Else
            合約未指定主管_dgv.Columns(2).Visible = False
            合約未指定主管_dgv.Columns(3).Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Results of SQL_合約未設利潤 go to 合約預估利潤_dgv, whose name does not match this routine.
    ''' </summary>
    Private Sub Set_合約未設利潤()

        合約預估利潤_dgv.DataSource = Nothing
        Dim dt As New DataSet
        dt.Clear()

        合約預估利潤_dgv.AllowUserToAddRows = False

        SQL_合約未設利潤()
        da.Fill(dt)

        合約預估利潤_dgv.DataSource = dt.Tables(0)
        conn.Close()
        合約預估利潤_dgv.Columns(0).FillWeight = 70
        合約預估利潤_dgv.Columns(1).FillWeight = 45
        合約預估利潤_dgv.Columns(2).FillWeight = 120
        合約預估利潤_dgv.Columns(3).FillWeight = 120

        If 系統語言 = "繁體中文" Then
            合約預估利潤_dgv.Columns(2).Visible = True
            合約預估利潤_dgv.Columns(3).Visible = False
        Else
            合約預估利潤_dgv.Columns(2).Visible = False
            合約預估利潤_dgv.Columns(3).Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Same steps, binding 合約未放行_dgv from SQL_合約未放行.
    ''' </summary>
    Private Sub Set_合約未放行()

        合約未放行_dgv.DataSource = Nothing
        Dim dt As New DataSet
        dt.Clear()

        合約未放行_dgv.AllowUserToAddRows = False

        SQL_合約未放行()
        da.Fill(dt)

        合約未放行_dgv.DataSource = dt.Tables(0)
        conn.Close()
        合約未放行_dgv.Columns(0).FillWeight = 70
        合約未放行_dgv.Columns(1).FillWeight = 45
        合約未放行_dgv.Columns(2).FillWeight = 120
        合約未放行_dgv.Columns(3).FillWeight = 120

        If 系統語言 = "繁體中文" Then
            合約未放行_dgv.Columns(2).Visible = True
            合約未放行_dgv.Columns(3).Visible = False
        Else
            合約未放行_dgv.Columns(2).Visible = False
            合約未放行_dgv.Columns(3).Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Same steps, binding 合約未驗收_dgv from SQL_合約未驗收.
    ''' </summary>
    Private Sub Set_合約未驗收()

        合約未驗收_dgv.DataSource = Nothing
        Dim dt As New DataSet
        dt.Clear()

        合約未驗收_dgv.AllowUserToAddRows = False

        SQL_合約未驗收()
        da.Fill(dt)

        合約未驗收_dgv.DataSource = dt.Tables(0)
        conn.Close()
        合約未驗收_dgv.Columns(0).FillWeight = 70
        合約未驗收_dgv.Columns(1).FillWeight = 45
        合約未驗收_dgv.Columns(2).FillWeight = 120
        合約未驗收_dgv.Columns(3).FillWeight = 120

        If 系統語言 = "繁體中文" Then
            合約未驗收_dgv.Columns(2).Visible = True
            合約未驗收_dgv.Columns(3).Visible = False
        Else
            合約未驗收_dgv.Columns(2).Visible = False
            合約未驗收_dgv.Columns(3).Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Same steps, binding 合約請款5_dgv from SQL_合約未請款5. The 4 variant below is a separate query and
    ''' grid, so each must be refreshed on its own.
    ''' </summary>
    Private Sub Set_合約未請款5()

        合約請款5_dgv.DataSource = Nothing
        Dim dt As New DataSet
        dt.Clear()

        合約請款5_dgv.AllowUserToAddRows = False

        SQL_合約未請款5()
        da.Fill(dt)

        合約請款5_dgv.DataSource = dt.Tables(0)
        conn.Close()
        合約請款5_dgv.Columns(0).FillWeight = 70
        合約請款5_dgv.Columns(1).FillWeight = 45
        合約請款5_dgv.Columns(2).FillWeight = 120
        合約請款5_dgv.Columns(3).FillWeight = 120

        If 系統語言 = "繁體中文" Then
            合約請款5_dgv.Columns(2).Visible = True
            合約請款5_dgv.Columns(3).Visible = False
        Else
            合約請款5_dgv.Columns(2).Visible = False
            合約請款5_dgv.Columns(3).Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Same steps, binding 合約請款4_dgv from SQL_合約未請款4. Like every Set_ routine it reuses da and
    ''' conn, so two routines must not run at once.
    ''' </summary>
    Private Sub Set_合約未請款4()

        合約請款4_dgv.DataSource = Nothing
        Dim dt As New DataSet
        dt.Clear()

        合約請款4_dgv.AllowUserToAddRows = False

        SQL_合約未請款4()
        da.Fill(dt)

        合約請款4_dgv.DataSource = dt.Tables(0)
        conn.Close()
        合約請款4_dgv.Columns(0).FillWeight = 70
        合約請款4_dgv.Columns(1).FillWeight = 45
        合約請款4_dgv.Columns(2).FillWeight = 120
        合約請款4_dgv.Columns(3).FillWeight = 120

        If 系統語言 = "繁體中文" Then
            合約請款4_dgv.Columns(2).Visible = True
            合約請款4_dgv.Columns(3).Visible = False
        Else
            合約請款4_dgv.Columns(2).Visible = False
            合約請款4_dgv.Columns(3).Visible = True
        End If

    End Sub

End Class
