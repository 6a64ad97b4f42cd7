''' <summary>
''' Lists contracts in a grid and lets the user narrow the list by sign-off stage. Each filter
''' checkbox behaves like one of a radio group. Its Click handler unchecks the others and writes the
''' shared SQL fragment strings SQL2–SQL4 (SQL2–SQL10 for the all-data box). It then calls Set_合約清單,
''' which copies the keyword box and contract-number combo into PA and PA46, runs the query step and
''' rebinds the grid. Shown fills the combo first, then applies the default active-contract fragment
''' and loads the list.
''' </summary>
Public Class 合約文件簽核控制表
#Region "副程式"
    ''' <summary>
    ''' Rebuilds the grid from scratch on every call and post-processes each row. It derives the
    ''' 開始保固 tick from the warranty date, flips the 報價完成 tick, picks the name column for the current
    ''' language and writes the row count to 資料數_tb.
    ''' </summary>
    Private Sub Set_合約清單()
        '---------------------------------------------------------
        Dim ds As DataSet = New DataSet
        '---------------------------------------------------------
        '清空
        合約_dgv.DataSource = Nothing
        ds.Clear()
        '---------------------------------------------------------
        '設定
        合約_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        合約_dgv.ColumnHeadersHeight = 25
        合約_dgv.AllowUserToAddRows = False   '隱藏最後一行空白行
        ' PA and PA46 are copied just before the query step, so every reload uses whatever is in
        ' the keyword box and combo at that moment, whichever handler triggered it.
        PA = 關鍵字搜尋_tb.Text
        PA46 = 合約編號1_cb.Text
        '---------------------------------------------------------
        '取得舊料
        SQL_合約文件簽核控制表()
        ' Fills through the adapter da that the query step prepared. The connection is closed
        ' right after, so the grid works on the filled table only.
        da.Fill(ds)
        合約_dgv.DataSource = ds.Tables(0)
        conn.Close()
        '---------------------------------------------------------
        合約_dgv.Columns(0).FillWeight = 180
        合約_dgv.Columns("工程名稱_中").FillWeight = 400
        合約_dgv.Columns("工程名稱_英").FillWeight = 400

        合約_dgv.Columns("保固期限").Visible = False   '隱藏
        合約_dgv.Columns("簽回檔圖庫").Visible = False   '隱藏

        合約_dgv.Columns(0).ReadOnly = True
        ' AllowUserToAddRows is off, so Rows.Count counts only data rows and every index here maps
        ' to a row of the table; the same holds for the count shown in 資料數_tb.
        For i = 0 To 合約_dgv.Rows.Count - 1
            ' DBNull.ToString gives an empty string, so a null warranty date and an empty one both
            ' leave 開始保固 False; any other value sets it True.
            If 合約_dgv.Item("保固期限", i).Value.ToString = "" Then
                合約_dgv.Item("開始保固", i).Value = False
            Else
                合約_dgv.Item("開始保固", i).Value = True
            End If

            ' A null 報價完成 is turned into False first, so the comparison below always has a Boolean
            ' to test.
            If IsDBNull(合約_dgv.Item("報價完成", i).Value) Then
                合約_dgv.Item("報價完成", i).Value = False
            End If
            ' The shown value is the inverse of the stored one. Stored True shows False and stored
            ' False shows True. A null, made False above, ends up True.
            If 合約_dgv.Item("報價完成", i).Value = True Then
                合約_dgv.Item("報價完成", i).Value = False
            Else
                合約_dgv.Item("報價完成", i).Value = True
            End If

        Next
        '---------------------------------------------
        If 系統語言 = "繁體中文" Then
            合約_dgv.Columns("工程名稱_中").Visible = True
            合約_dgv.Columns("工程名稱_英").Visible = False
        Else
            合約_dgv.Columns("工程名稱_中").Visible = False
            合約_dgv.Columns("工程名稱_英").Visible = True
        End If
        '--------------------------------------------------------------------------------------------------------------------------------------
        資料數_tb.Text = Format(合約_dgv.Rows.Count, "#,##0")
        '--------------------------------------------------------------------------------------------------------------------------------------
    End Sub
    '----------------------------------------------------------------------------------------
    '----------------------------------------------------------------------------------------
    Private Sub 甲方條件下拉清單讀取()
        ' The query step opens the reader dr. The combo gets an empty first entry, then each 約號甲方
        ' value in the order the reader returns it, duplicates included.
        SQL合約條件讀取()
        合約編號1_cb.Items.Clear()
        合約編號1_cb.Items.Add("")
        While dr.Read
            合約編號1_cb.Items.Add(dr("約號甲方"))
        End While
        ' Closed only after the reader has been read to the end, since an open reader keeps the
        ' connection busy.
        conn.Close()
    End Sub
    '----------------------------------------------------------------------------------------
#End Region
    ''' <summary>
    ''' Docks the form inside the main MDI window, maximized and scrollable, and sets the grid font
    ''' size from the main form's 字體_NUD; SizeChanged repeats the font steps.
    ''' </summary>
    Private Sub 合約文件簽核控制表_Load(sender As Object, e As EventArgs) Handles Me.Load
        '--------------------------------------------------------------------------------------------------------------------------------------
        '將子視窗定位在HX_VALMELOR_ERP_SYS內
        Me.MdiParent = HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        清單字體大小調整()
        合約_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CSng(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
    End Sub

    Private Sub 合約文件簽核控制表_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' All shared fragments are blanked before the combo is loaded, so values left in them
        ' elsewhere do not shape this screen's first listing.
        SQL2 = ""
        SQL3 = ""
        SQL4 = ""
        SQL5 = ""
        SQL6 = ""
        SQL7 = ""
        SQL8 = ""
        SQL9 = ""
        SQL10 = ""
        甲方條件下拉清單讀取()
        ' The first listing excludes stopped contracts: 合約停止 must be 0 or null, the same default
        ' the stage filters below use.
        SQL2 = " AND (合約停止 = 0 OR 合約停止 IS NULL)"
        SQL3 = ""
        Set_合約清單()
    End Sub

    Private Sub 合約文件簽核控制表_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        清單字體大小調整()
        合約_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CSng(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
    End Sub

    Private Sub 合約文件簽核控制表_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        虛擬桌面開啟()
    End Sub
    '閒置控制
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        ' Setting Enabled to False and then True restarts Timer1's interval, so the idle countdown
        ' begins again from this event.
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Picking a contract number reloads at once. The keyword box has no such handler, so typed
    ''' keywords only take effect on the next reload, such as 查詢_bt.
    ''' </summary>
    Private Sub 合約編號1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 合約編號1_cb.SelectedIndexChanged
        Set_合約清單()
    End Sub

    ''' <summary>
    ''' These handlers hook Click rather than CheckedChanged, and setting Checked in code does not
    ''' raise Click, so unchecking the other boxes never re-enters them. The clicked box is forced
    ''' back to True, so clicking a checked box keeps it checked.
    ''' </summary>
    Private Sub 全部資料_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 全部資料_ch.Click
        全部資料_ch.Checked = True
        報價放行_ch.Checked = False
        報價未放行_ch.Checked = False
        報價簽回_ch.Checked = False
        報價未簽回_ch.Checked = False
        合約簽回_ch.Checked = False
        合約未簽回_ch.Checked = False
        驗收簽回_ch.Checked = False
        驗收未簽回_ch.Checked = False
        請款簽回_ch.Checked = False
        請款未簽回_ch.Checked = False
        保固簽回_ch.Checked = False
        保固未簽回_ch.Checked = False
        報價完成_ch.Checked = False
        報價未完成_ch.Checked = False
        ' Unlike the stage filters, this also blanks SQL2, so stopped contracts are listed along
        ' with active ones; SQL5–SQL10 are cleared as well.
        SQL2 = ""
        SQL3 = ""
        SQL4 = ""
        SQL5 = ""
        SQL6 = ""
        SQL7 = ""
        SQL8 = ""
        SQL9 = ""
        SQL10 = ""
        Set_合約清單()
    End Sub

    Private Sub 報價完成_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 報價完成_ch.Click
        全部資料_ch.Checked = False
        報價放行_ch.Checked = False
        報價未放行_ch.Checked = False
        報價簽回_ch.Checked = False
        報價未簽回_ch.Checked = False
        合約簽回_ch.Checked = False
        合約未簽回_ch.Checked = False
        驗收簽回_ch.Checked = False
        驗收未簽回_ch.Checked = False
        請款簽回_ch.Checked = False
        請款未簽回_ch.Checked = False
        保固簽回_ch.Checked = False
        保固未簽回_ch.Checked = False
        報價完成_ch.Checked = True
        報價未完成_ch.Checked = False
        ' Lists only active contracts. SQL3 and SQL4 are cleared, while SQL5–SQL10 keep whatever
        ' was last set.
        SQL2 = " AND (合約停止 = 0 OR 合約停止 IS NULL)"
        SQL3 = ""
        SQL4 = ""
        Set_合約清單()
    End Sub

    Private Sub 報價未完成_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 報價未完成_ch.Click
        全部資料_ch.Checked = False
        報價放行_ch.Checked = False
        報價未放行_ch.Checked = False
        報價簽回_ch.Checked = False
        報價未簽回_ch.Checked = False
        合約簽回_ch.Checked = False
        合約未簽回_ch.Checked = False
        驗收簽回_ch.Checked = False
        驗收未簽回_ch.Checked = False
        請款簽回_ch.Checked = False
        請款未簽回_ch.Checked = False
        保固簽回_ch.Checked = False
        保固未簽回_ch.Checked = False
        報價完成_ch.Checked = False
        報價未完成_ch.Checked = True
        ' Lists only contracts whose 合約停止 is exactly 1; a null counts as not stopped and is left
        ' out.
        SQL2 = " AND (合約停止 = 1)"
        SQL3 = ""
        SQL4 = ""
        Set_合約清單()
    End Sub

    Private Sub 報價放行_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 報價放行_ch.Click
        全部資料_ch.Checked = False
        報價放行_ch.Checked = True
        報價未放行_ch.Checked = False
        報價簽回_ch.Checked = False
        報價未簽回_ch.Checked = False
        合約簽回_ch.Checked = False
        合約未簽回_ch.Checked = False
        驗收簽回_ch.Checked = False
        驗收未簽回_ch.Checked = False
        請款簽回_ch.Checked = False
        請款未簽回_ch.Checked = False
        保固簽回_ch.Checked = False
        保固未簽回_ch.Checked = False
        報價完成_ch.Checked = False
        報價未完成_ch.Checked = False
        ' Adds the release condition on top of the active-contract default. SQL4 is cleared so no
        ' sign-back condition from an earlier choice remains.
        SQL2 = " AND (合約停止 = 0 OR 合約停止 IS NULL)"
        SQL3 = " AND (報價放行 = 1)"
        SQL4 = ""
        Set_合約清單()
    End Sub

    Private Sub 報價未放行_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 報價未放行_ch.Click
        全部資料_ch.Checked = False
        報價放行_ch.Checked = False
        報價未放行_ch.Checked = True
        報價簽回_ch.Checked = False
        報價未簽回_ch.Checked = False
        合約簽回_ch.Checked = False
        合約未簽回_ch.Checked = False
        驗收簽回_ch.Checked = False
        驗收未簽回_ch.Checked = False
        請款簽回_ch.Checked = False
        請款未簽回_ch.Checked = False
        保固簽回_ch.Checked = False
        保固未簽回_ch.Checked = False
        報價完成_ch.Checked = False
        報價未完成_ch.Checked = False
        SQL2 = " AND (合約停止 = 0 OR 合約停止 IS NULL)"
        ' The IS NULL branch is needed because 報價放行 = 0 does not match a null in SQL. Without it,
        ' rows never marked would drop out of both release lists.
        SQL3 = " AND (報價放行 = 0 OR 報價放行 IS NULL)"
        SQL4 = ""
        Set_合約清單()
    End Sub

    Private Sub 報價簽回_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 報價簽回_ch.Click
        全部資料_ch.Checked = False
        報價放行_ch.Checked = False
        報價未放行_ch.Checked = False
        報價簽回_ch.Checked = True
        報價未簽回_ch.Checked = False
        合約簽回_ch.Checked = False
        合約未簽回_ch.Checked = False
        驗收簽回_ch.Checked = False
        驗收未簽回_ch.Checked = False
        請款簽回_ch.Checked = False
        請款未簽回_ch.Checked = False
        保固簽回_ch.Checked = False
        保固未簽回_ch.Checked = False
        報價完成_ch.Checked = False
        報價未完成_ch.Checked = False
        SQL2 = " AND (合約停止 = 0 OR 合約停止 IS NULL)"
        SQL3 = " AND (報價放行 = 1)"
        ' Every sign-back filter keeps SQL3 at released quotations and puts the stage's own column
        ' in SQL4, so unreleased rows never appear in these lists.
        SQL4 = " AND (報價簽回 = 1)"
        Set_合約清單()
    End Sub

    Private Sub 報價未簽回_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 報價未簽回_ch.Click
        全部資料_ch.Checked = False
        報價放行_ch.Checked = False
        報價未放行_ch.Checked = False
        報價簽回_ch.Checked = False
        報價未簽回_ch.Checked = True
        合約簽回_ch.Checked = False
        合約未簽回_ch.Checked = False
        驗收簽回_ch.Checked = False
        驗收未簽回_ch.Checked = False
        請款簽回_ch.Checked = False
        請款未簽回_ch.Checked = False
        保固簽回_ch.Checked = False
        保固未簽回_ch.Checked = False
        報價完成_ch.Checked = False
        報價未完成_ch.Checked = False
        SQL2 = " AND (合約停止 = 0 OR 合約停止 IS NULL)"
        SQL3 = " AND (報價放行 = 1)"
        ' A null 報價簽回 counts as not signed back. Example: a released quotation with 報價簽回 null
        ' appears here, while an unreleased one with the same null does not, because SQL3 requires
        ' 報價放行 = 1.
        SQL4 = " AND (報價簽回 = 0 OR 報價簽回 IS NULL)"
        Set_合約清單()
    End Sub

    Private Sub 合約簽回_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 合約簽回_ch.Click
        全部資料_ch.Checked = False
        報價放行_ch.Checked = False
        報價未放行_ch.Checked = False
        報價簽回_ch.Checked = False
        報價未簽回_ch.Checked = False
        合約簽回_ch.Checked = True
        合約未簽回_ch.Checked = False
        驗收簽回_ch.Checked = False
        驗收未簽回_ch.Checked = False
        請款簽回_ch.Checked = False
        請款未簽回_ch.Checked = False
        保固簽回_ch.Checked = False
        保固未簽回_ch.Checked = False
        報價完成_ch.Checked = False
        報價未完成_ch.Checked = False
        SQL2 = " AND (合約停止 = 0 OR 合約停止 IS NULL)"
        SQL3 = " AND (報價放行 = 1)"
        ' Same pattern for the contract stage: SQL4 tests 合約簽回 while SQL2 and SQL3 stay at active
        ' and released.
        SQL4 = " AND (合約簽回 = 1)"
        Set_合約清單()
    End Sub

    Private Sub 合約未簽回_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 合約未簽回_ch.Click
        全部資料_ch.Checked = False
        報價放行_ch.Checked = False
        報價未放行_ch.Checked = False
        報價簽回_ch.Checked = False
        報價未簽回_ch.Checked = False
        合約簽回_ch.Checked = False
        合約未簽回_ch.Checked = True
        驗收簽回_ch.Checked = False
        驗收未簽回_ch.Checked = False
        請款簽回_ch.Checked = False
        請款未簽回_ch.Checked = False
        保固簽回_ch.Checked = False
        保固未簽回_ch.Checked = False
        報價完成_ch.Checked = False
        報價未完成_ch.Checked = False
        SQL2 = " AND (合約停止 = 0 OR 合約停止 IS NULL)"
        SQL3 = " AND (報價放行 = 1)"
        ' The null branch keeps contracts never marked as signed back in the not-signed list, as
        ' with the quotation stage.
        SQL4 = " AND (合約簽回 = 0 OR 合約簽回 IS NULL)"
        Set_合約清單()
    End Sub


    Private Sub 驗收簽回_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 驗收簽回_ch.Click
        全部資料_ch.Checked = False
        報價放行_ch.Checked = False
        報價未放行_ch.Checked = False
        報價簽回_ch.Checked = False
        報價未簽回_ch.Checked = False
        合約簽回_ch.Checked = False
        合約未簽回_ch.Checked = False
        驗收簽回_ch.Checked = True
        驗收未簽回_ch.Checked = False
        請款簽回_ch.Checked = False
        請款未簽回_ch.Checked = False
        保固簽回_ch.Checked = False
        保固未簽回_ch.Checked = False
        報價完成_ch.Checked = False
        報價未完成_ch.Checked = False
        SQL2 = " AND (合約停止 = 0 OR 合約停止 IS NULL)"
        SQL3 = " AND (報價放行 = 1)"
        ' Acceptance stage; only the SQL4 column differs from the contract-stage pair above.
        SQL4 = " AND (驗收簽回 = 1)"
        Set_合約清單()
    End Sub

    Private Sub 驗收未簽回_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 驗收未簽回_ch.Click
        全部資料_ch.Checked = False
        報價放行_ch.Checked = False
        報價未放行_ch.Checked = False
        報價簽回_ch.Checked = False
        報價未簽回_ch.Checked = False
        合約簽回_ch.Checked = False
        合約未簽回_ch.Checked = False
        驗收簽回_ch.Checked = False
        驗收未簽回_ch.Checked = True
        請款簽回_ch.Checked = False
        請款未簽回_ch.Checked = False
        保固簽回_ch.Checked = False
        保固未簽回_ch.Checked = False
        報價完成_ch.Checked = False
        報價未完成_ch.Checked = False
        SQL2 = " AND (合約停止 = 0 OR 合約停止 IS NULL)"
        SQL3 = " AND (報價放行 = 1)"
        SQL4 = " AND (驗收簽回 = 0 OR 驗收簽回 IS NULL)"
        Set_合約清單()
    End Sub


    Private Sub 請款簽回_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 請款簽回_ch.Click
        全部資料_ch.Checked = False
        報價放行_ch.Checked = False
        報價未放行_ch.Checked = False
        報價簽回_ch.Checked = False
        報價未簽回_ch.Checked = False
        合約簽回_ch.Checked = False
        合約未簽回_ch.Checked = False
        驗收簽回_ch.Checked = False
        驗收未簽回_ch.Checked = False
        請款簽回_ch.Checked = True
        請款未簽回_ch.Checked = False
        保固簽回_ch.Checked = False
        保固未簽回_ch.Checked = False
        報價完成_ch.Checked = False
        報價未完成_ch.Checked = False
        SQL2 = " AND (合約停止 = 0 OR 合約停止 IS NULL)"
        SQL3 = " AND (報價放行 = 1)"
        ' Payment-request stage with the same shape: 1 for signed back, 0 or null for not.
        SQL4 = " AND (請款簽回 = 1)"
        Set_合約清單()
    End Sub

    Private Sub 請款未簽回_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 請款未簽回_ch.Click
        全部資料_ch.Checked = False
        報價放行_ch.Checked = False
        報價未放行_ch.Checked = False
        報價簽回_ch.Checked = False
        報價未簽回_ch.Checked = False
        合約簽回_ch.Checked = False
        合約未簽回_ch.Checked = False
        驗收簽回_ch.Checked = False
        驗收未簽回_ch.Checked = False
        請款簽回_ch.Checked = False
        請款未簽回_ch.Checked = True
        保固簽回_ch.Checked = False
        保固未簽回_ch.Checked = False
        報價完成_ch.Checked = False
        報價未完成_ch.Checked = False
        SQL2 = " AND (合約停止 = 0 OR 合約停止 IS NULL)"
        SQL3 = " AND (報價放行 = 1)"
        SQL4 = " AND (請款簽回 = 0 OR 請款簽回 IS NULL)"
        Set_合約清單()
    End Sub

    Private Sub 保固簽回_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 保固簽回_ch.Click
        全部資料_ch.Checked = False
        報價放行_ch.Checked = False
        報價未放行_ch.Checked = False
        報價簽回_ch.Checked = False
        報價未簽回_ch.Checked = False
        合約簽回_ch.Checked = False
        合約未簽回_ch.Checked = False
        驗收簽回_ch.Checked = False
        驗收未簽回_ch.Checked = False
        請款簽回_ch.Checked = False
        請款未簽回_ch.Checked = False
        保固簽回_ch.Checked = True
        保固未簽回_ch.Checked = False
        報價完成_ch.Checked = False
        報價未完成_ch.Checked = False
        SQL2 = " AND (合約停止 = 0 OR 合約停止 IS NULL)"
        SQL3 = " AND (報價放行 = 1)"
        ' Warranty stage. This filters on the 保固簽回 flag, not on the 保固期限 date that drives the 開始保固
        ' column.
        SQL4 = " AND (保固簽回 = 1)"
        Set_合約清單()
    End Sub

    Private Sub 保固未簽回_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 保固未簽回_ch.Click
        全部資料_ch.Checked = False
        報價放行_ch.Checked = False
        報價未放行_ch.Checked = False
        報價簽回_ch.Checked = False
        報價未簽回_ch.Checked = False
        合約簽回_ch.Checked = False
        合約未簽回_ch.Checked = False
        驗收簽回_ch.Checked = False
        驗收未簽回_ch.Checked = False
        請款簽回_ch.Checked = False
        請款未簽回_ch.Checked = False
        保固簽回_ch.Checked = False
        保固未簽回_ch.Checked = True
        報價完成_ch.Checked = False
        報價未完成_ch.Checked = False
        SQL2 = " AND (合約停止 = 0 OR 合約停止 IS NULL)"
        SQL3 = " AND (報價放行 = 1)"
        SQL4 = " AND (保固簽回 = 0 OR 保固簽回 IS NULL)"
        Set_合約清單()
    End Sub
    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        ' Reloads with the current keyword and combo text and the fragments left by the last
        ' filter clicked.
        Set_合約清單()
    End Sub

End Class
