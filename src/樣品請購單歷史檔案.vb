''' <summary>
''' A history form that lists approved requisitions in one grid and shows the line items of the
''' clicked one in a second grid. On load it sets its shared open flag H(213) and 介面, applies
''' translated captions, restores the row-spacing checkboxes from a saved settings row, and then
''' fills the approved list. Every grid fill follows one pattern: a module-level SQL helper runs,
''' the shared adapter da fills a DataSet, the table is bound, and conn is closed. A row click
''' copies that row's values into the shared PA, PA1 and PA2 before the details grid is reloaded.
''' Closing the form clears H(213).
''' </summary>
Public Class 樣品請購單歷史檔案
    ''' <summary>
    ''' Kept for the life of the form and cleared before each language reload, while the other grids
    ''' get a new DataSet on every call.
    ''' </summary>
    ReadOnly ds8 As New DataSet

    Private Sub Set_請購明細()
        Dim ds12 As New DataSet : 請購明細_dgv.DataSource = Nothing : ds12.Clear()
        請購明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        請購明細_dgv.ColumnHeadersHeight = 25 : 請購明細_dgv.AllowUserToAddRows = False
        ' Row height comes from whichever spacing box is the only one checked: large gives 75,
        ' medium 45, small 25. If none or several are checked, the template keeps its previous
        ' height.
        If 小間距1_ch.Checked = False And 中間距1_ch.Checked = False And 大間距1_ch.Checked = True Then : 請購明細_dgv.RowTemplate.Height = 75
        ElseIf 小間距1_ch.Checked = False And 中間距1_ch.Checked = True And 大間距1_ch.Checked = False Then : 請購明細_dgv.RowTemplate.Height = 45
        ElseIf 小間距1_ch.Checked = True And 中間距1_ch.Checked = False And 大間距1_ch.Checked = False Then : 請購明細_dgv.RowTemplate.Height = 25
        End If
        ' The SQL helper must run before da.Fill because it sets up the shared adapter. The column
        ' settings below assume the result has at least eight columns, and column 0 is hidden.
        SQL_行政物料請購單一覽表_請購明細() : da.Fill(ds12) : 請購明細_dgv.DataSource = ds12.Tables(0) : conn.Close()
        請購明細_dgv.Columns(0).Visible = False
        請購明細_dgv.Columns(1).FillWeight = 80 : 請購明細_dgv.Columns(2).FillWeight = 243 : 請購明細_dgv.Columns(3).FillWeight = 243 : 請購明細_dgv.Columns(4).FillWeight = 244
        請購明細_dgv.Columns(5).FillWeight = 80 : 請購明細_dgv.Columns(6).FillWeight = 80 : 請購明細_dgv.Columns(7).FillWeight = 330
        請購明細_dgv.Columns(5).DefaultCellStyle.Format = "#,##0" : 請購明細_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購明細_dgv.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購明細_dgv.EditMode = DataGridViewEditMode.EditOnEnter
    End Sub
    ''' <summary>
    ''' Rebuilds the approved-requisition list with a new DataSet and sets fixed fill weights on
    ''' eight columns.
    ''' </summary>
    Private Sub Set_清單1() '清單
        Dim ds9 As New DataSet : 已核准_dgv.DataSource = Nothing : ds9.Clear()
        已核准_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        已核准_dgv.ColumnHeadersHeight = 25 : 已核准_dgv.AllowUserToAddRows = False
        SQL_行政物料請購單申請_已核准() : da.Fill(ds9) : 已核准_dgv.DataSource = ds9.Tables(0) : conn.Close()
        已核准_dgv.Columns(0).FillWeight = 150
        已核准_dgv.Columns(1).FillWeight = 200
        已核准_dgv.Columns(2).FillWeight = 150
        已核准_dgv.Columns(3).FillWeight = 200
        已核准_dgv.Columns(4).FillWeight = 150
        已核准_dgv.Columns(5).FillWeight = 150
        已核准_dgv.Columns(6).FillWeight = 150
        已核准_dgv.Columns(7).FillWeight = 150
    End Sub
    Private Sub Set_語言()
        語言_dgv.DataSource = Nothing : ds8.Clear()
        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        語言_dgv.ColumnHeadersHeight = 25 : 語言_dgv.AllowUserToAddRows = False
        SQL_系統語言導入() : da.Fill(ds8) : 語言_dgv.DataSource = ds8.Tables(0) : conn.Close()
    End Sub
    Private Sub 語言轉換讀取()
        '語系轉換 
        Set_語言() : conn.Close()
        ' The loop bound is Count - 1 because the For loop includes its end value. Adding rows is
        ' turned off, so every row holds data. An empty table gives -1, and the loop does not run.
        Dim 語言_CNT As Integer = 語言_dgv.Rows.Count - 1
        For ROW As Integer = 0 To 語言_CNT
            ' Each row is checked against every key, so if the table has a key twice, the later
            ' row's text wins.
            If 語言_dgv.Item("控件", ROW).Value.ToString = "行政物料請購單一覽表" Then
                Me.Text = 語言_dgv.Item("內容", ROW).Value.ToString
            End If
            If 語言_dgv.Item("控件", ROW).Value.ToString = "已核準_lb" Then : 已核準_lb.Text = 語言_dgv.Item("內容", ROW).Value.ToString : End If
            If 語言_dgv.Item("控件", ROW).Value.ToString = "請購單號_lb" Then : 請購單號_lb.Text = 語言_dgv.Item("內容", ROW).Value.ToString : End If
            If 語言_dgv.Item("控件", ROW).Value.ToString = "申請人_lb" Then : 申請人_lb.Text = 語言_dgv.Item("內容", ROW).Value.ToString : End If
            If 語言_dgv.Item("控件", ROW).Value.ToString = "申請日期_lb" Then : 申請日期_lb.Text = 語言_dgv.Item("內容", ROW).Value.ToString : End If
            'dgv
            If 語言_dgv.Item("控件", ROW).Value.ToString = "請購明細_dgv_項次" Then : 表頭(11) = 語言_dgv.Item("內容", ROW).Value.ToString : End If
            ' Grid header texts are not applied to columns here. They are stored in the shared 表頭
            ' array at slots 11 to 25.
            If 語言_dgv.Item("控件", ROW).Value.ToString = "請購明細_dgv_品名" Then : 表頭(12) = 語言_dgv.Item("內容", ROW).Value.ToString : End If
            If 語言_dgv.Item("控件", ROW).Value.ToString = "請購明細_dgv_規格" Then : 表頭(13) = 語言_dgv.Item("內容", ROW).Value.ToString : End If
            If 語言_dgv.Item("控件", ROW).Value.ToString = "請購明細_dgv_備註" Then : 表頭(14) = 語言_dgv.Item("內容", ROW).Value.ToString : End If
            If 語言_dgv.Item("控件", ROW).Value.ToString = "請購明細_dgv_數量" Then : 表頭(15) = 語言_dgv.Item("內容", ROW).Value.ToString : End If
            If 語言_dgv.Item("控件", ROW).Value.ToString = "請購明細_dgv_單位" Then : 表頭(16) = 語言_dgv.Item("內容", ROW).Value.ToString : End If
            If 語言_dgv.Item("控件", ROW).Value.ToString = "請購明細_dgv_用途" Then : 表頭(17) = 語言_dgv.Item("內容", ROW).Value.ToString : End If
            If 語言_dgv.Item("控件", ROW).Value.ToString = "清單_dgv_單號" Then : 表頭(18) = 語言_dgv.Item("內容", ROW).Value.ToString : End If
            If 語言_dgv.Item("控件", ROW).Value.ToString = "清單_dgv_申請人" Then : 表頭(19) = 語言_dgv.Item("內容", ROW).Value.ToString : End If
            If 語言_dgv.Item("控件", ROW).Value.ToString = "清單_dgv_申請日期" Then : 表頭(20) = 語言_dgv.Item("內容", ROW).Value.ToString : End If
            If 語言_dgv.Item("控件", ROW).Value.ToString = "清單_dgv_核准人" Then : 表頭(21) = 語言_dgv.Item("內容", ROW).Value.ToString : End If
            If 語言_dgv.Item("控件", ROW).Value.ToString = "清單_dgv_核准日期" Then : 表頭(22) = 語言_dgv.Item("內容", ROW).Value.ToString : End If
            If 語言_dgv.Item("控件", ROW).Value.ToString = "清單_dgv_準備採購" Then : 表頭(23) = 語言_dgv.Item("內容", ROW).Value.ToString : End If
            If 語言_dgv.Item("控件", ROW).Value.ToString = "清單_dgv_採購單號" Then : 表頭(24) = 語言_dgv.Item("內容", ROW).Value.ToString : End If
            If 語言_dgv.Item("控件", ROW).Value.ToString = "清單_dgv_已收貨" Then : 表頭(25) = 語言_dgv.Item("內容", ROW).Value.ToString : End If
            If 語言_dgv.Item("控件", ROW).Value.ToString = "重新整理_tsm" Then : 重新整理_tsm.Text = 語言_dgv.Item("內容", ROW).Value.ToString : End If   '右鍵
        Next
    End Sub

    ''' <summary>
    ''' Captions are loaded first, then the spacing flags, and only then the list, so the first fill
    ''' uses the restored settings.
    ''' </summary>
    Private Sub 樣品請購單歷史檔案_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized : Me.AutoScroll = True
        H(213) = True : 介面 = "H213"
        語言轉換讀取() : 請購單號_tb.Enabled = False : 申請人_tb.Enabled = False : 申請日期_dtp.Enabled = False

        SQL_清單欄位查詢()
        ' If the settings query returns no row, the checkboxes keep their designer state. Access1
        ' is closed either way.
        If Acdr.Read() Then 'SELECT
            小間距1_ch.Checked = Acdr("L_1_1") : 中間距1_ch.Checked = Acdr("L_2_1") : 大間距1_ch.Checked = Acdr("L_3_1")
        End If
        Access1.Close()
        Set_清單1()
        ' Row fonts are rebuilt from the main form's font-size control. The resize handler repeats
        ' this step.
        SQL_Module.MyModule1.清單字體大小調整()
        '字體大小
        已核准_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
        請購明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)

    End Sub

    Private Sub 樣品請購單歷史檔案_SizeChanged(sender As Object, e As EventArgs) Handles MyBase.SizeChanged
        SQL_Module.MyModule1.清單字體大小調整()
        '字體大小
        已核准_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
        請購明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)

    End Sub

    Private Sub 採購單一級核准_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Clears the open flag set on load, then calls the shared desktop routine.
        H(213) = False : SQL_Module.MyModule1.虛擬桌面開啟()
    End Sub

    ''' <summary>
    ''' Reloads the captions, the approved list, and the details for the requisition picked last.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs) Handles 語轉扭_bt.Click
        介面 = "H213" : 語言轉換讀取() : Set_清單1() : Set_請購明細()
    End Sub

    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles MyBase.MouseMove
        ' Resetting timeNow and switching the timer off and on restarts its countdown, so mouse or
        ' key activity on this form counts as not idle.
        timeNow = 0 : HX_VALMELOR_ERP_SYS.Timer1.Enabled = False : HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles MyBase.KeyPress
        timeNow = 0 : HX_VALMELOR_ERP_SYS.Timer1.Enabled = False : HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    Private Sub 已核准_dgv_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles 已核准_dgv.CellClick
        ' A click on the column header reports row -1, which is ignored.
        If e.RowIndex = -1 Then Exit Sub
        ' The three shared values are assigned before Set_請購明細 runs, and the text boxes show the
        ' same values.
        PA = 已核准_dgv(0, e.RowIndex).Value.ToString
        PA1 = 已核准_dgv(1, e.RowIndex).Value.ToString
        PA2 = 已核准_dgv(2, e.RowIndex).Value.ToString
        零用金選擇 = True
        請購單號_tb.Text = PA : 申請日期_dtp.Value = PA2 : 申請人_tb.Text = PA1
        Set_請購明細()
    End Sub

    ''' <summary>
    ''' These handlers respond to Click, not CheckedChanged, so setting Checked in code does not
    ''' trigger them again. Each click makes the choice exclusive, saves it, and redraws the details
    ''' grid at the new height.
    ''' </summary>
    Private Sub 小間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 小間距1_ch.Click
        小間距1_ch.Checked = True : 中間距1_ch.Checked = False : 大間距1_ch.Checked = False : SQL_Module.MyModule1.間距設定存檔_1() : Set_請購明細()
    End Sub
    Private Sub 中間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中間距1_ch.Click
        小間距1_ch.Checked = False : 中間距1_ch.Checked = True : 大間距1_ch.Checked = False : SQL_Module.MyModule1.間距設定存檔_2() : Set_請購明細()
    End Sub
    Private Sub 大間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 大間距1_ch.Click
        小間距1_ch.Checked = False : 中間距1_ch.Checked = False : 大間距1_ch.Checked = True : SQL_Module.MyModule1.間距設定存檔_3() : Set_請購明細()
    End Sub

    ''' <summary>
    ''' Refreshes only the approved list and leaves the details grid as it was.
    ''' </summary>
    Private Sub 重新整理ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 重新整理_tsm.Click
        Set_清單1()
    End Sub

End Class
