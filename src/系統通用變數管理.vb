' Shows and edits shared system settings and the UI translation table in one maximized MDI child
' window. Load applies translated captions through 語言轉換讀取 and sets grid fonts. Shown then reads
' stored defaults and idle-time settings into the controls, fills the server, database and
' translation grids through the Set_ routines, and points two browser controls at an FTP folder
' and the desktop. The translation editor works as a drill-down: clicking an interface row reloads
' the control list, clicking a control row reloads the content list, and clicking a content row
' fills the edit boxes. Mouse and key activity restart Timer1 on the main form, and closing clears
' the H(704) flag set in Load.
Partial Public Class 系統通用變數管理
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set_語言 fills 語言_dgv, then each row's 控件 key is compared with a fixed set of names and its 內容
    ''' text is copied to the matching control, header slot or dialog slot. The checks are separate
    ''' Ifs, not ElseIf, so a key that appears twice ends with the later row's text, and a key with
    ''' no row leaves the designer text unchanged. Cells in both columns must hold values, since
    ''' .ToString is called on each.
    ''' </summary>
    Private Sub 語言轉換讀取()
            Set_語言()
            conn.Close()
        Dim A As Integer
        ' Every row is tested against every key with no early exit, so the whole table is scanned
        ' on each call.
        For A = 0 To 語言_dgv.Rows.Count - 1
            If 語言_dgv.Item("控件", A).Value.ToString = "系統通用變數管理" Then
                Text = 語言_dgv.Item("內容", A).Value.ToString
            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "系統介面_lb" Then
                系統介面_lb.Text = 語言_dgv.Item("內容", A).Value.ToString
            End If
            ' One key feeds three labels here, so the three interface labels always show the same
            ' text.
            If 語言_dgv.Item("控件", A).Value.ToString = "介面控件_lb" Then
                介面控件_lb.Text = 語言_dgv.Item("內容", A).Value.ToString
                介面控件1_lb.Text = 語言_dgv.Item("內容", A).Value.ToString
                介面控件2_lb.Text = 語言_dgv.Item("內容", A).Value.ToString
            End If

            If 語言_dgv.Item("控件", A).Value.ToString = "系統閒置時間控制_gb" Then
                系統閒置時間控制_gb.Text = 語言_dgv.Item("內容", A).Value.ToString
            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "第一段閒置時間_lb" Then
                第一段閒置時間_lb.Text = 語言_dgv.Item("內容", A).Value.ToString
            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "第二段閒置時間_lb" Then
                第二段閒置時間_lb.Text = 語言_dgv.Item("內容", A).Value.ToString
            End If

            If 語言_dgv.Item("控件", A).Value.ToString = "秒1_lb" Then
                秒1_lb.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "秒2_lb" Then
                秒2_lb.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If

            If 語言_dgv.Item("控件", A).Value.ToString = "密碼重設天數_lb" Then
                密碼重設天數_lb.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "天_lb" Then
                天_lb.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "行政採購簽核二級金額基數_lb" Then
                行政採購簽核二級金額基數_lb.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "建築採購簽核二級金額基數_lb" Then
                建築採購簽核二級金額基數_lb.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "重新整理_tsm" Then
                重新整理_tsm.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If
            ' 表頭 and 對話框 are arrays held outside this method; text placed in them is stored for
            ' later use rather than shown at once.
            If 語言_dgv.Item("控件", A).Value.ToString = "介面_dgv_介面" Then
                表頭(0) = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "控件_dgv_控件" Then
                表頭(1) = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "內容_dgv_語言" Then
                表頭(2) = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "內容_dgv_內容" Then
                表頭(3) = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "檔案名稱_lb" Then
                檔案名稱_lb.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "伺服器FTP文件夾_lb" Then
                伺服器FTP文件夾_lb.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "對話框1" Then
                對話框(0) = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "對話框2" Then
                對話框(1) = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "對話框3" Then
                對話框(2) = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "對話框4" Then
                對話框(3) = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "對話框5" Then
                對話框(4) = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "比例1_lb" Then
                比例1_lb.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "比例2_lb" Then
                比例2_lb.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "比例3_lb" Then
                比例3_lb.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "特別功能_bt" Then
                特別功能_bt.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If
            ' The key text differs from the control it sets: the 系統通用變數管理_tab entry lands on
            ' 系統通用變數_tab, so renaming either side must keep this pair in step.
            If 語言_dgv.Item("控件", A).Value.ToString = "系統通用變數管理_tab" Then
                系統通用變數_tab.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "系統預言設定_tab" Then
                系統預言設定_tab.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "伺服器_lb" Then
                伺服器_lb.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "重新讀取_bt" Then
                重新讀取_bt.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If

            ' Header text for the server-status and image-database grids goes into fixed slots 160
            ' to 166 of 表頭; these indexes must match wherever the slots are read.
            If 語言_dgv.Item("控件", A).Value.ToString = "伺服器狀態_dgv_資料庫" Then
                表頭(160) = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "伺服器狀態_dgv_實體檔案" Then
                表頭(161) = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "伺服器狀態_dgv_檔案類" Then
                表頭(162) = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "伺服器狀態_dgv_檔案狀" Then
                表頭(163) = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "伺服器狀態_dgv_檔案大小" Then
                表頭(164) = 語言_dgv.Item("內容", A).Value.ToString

            End If

            If 語言_dgv.Item("控件", A).Value.ToString = "圖片資料庫名稱_lb" Then
                圖片資料庫名稱_lb.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If
            ' Both availability check boxes share one caption.
            If 語言_dgv.Item("控件", A).Value.ToString = "是否可用_ch" Then
                是否可用_ch.Text = 語言_dgv.Item("內容", A).Value.ToString
                是否可用1_ch.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "工程圖片_dgv_工程圖片資料庫" Then
                表頭(165) = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "工程圖片_dgv_是否鎖定" Then
                表頭(166) = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "文件資料庫名稱_lb" Then
                文件資料庫名稱_lb.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If

            If 語言_dgv.Item("控件", A).Value.ToString = "系統介面1_lb" Then
                系統介面1_lb.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "文字提醒1_lb" Then
                文字提醒1_lb.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "文字提醒_lb" Then
                文字提醒_lb.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If


            If 語言_dgv.Item("控件", A).Value.ToString = "語言1_lb" Then
                語言1_lb.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "內容設定1_lb" Then
                內容設定1_lb.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "語言_lb" Then
                語言_lb.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If
            If 語言_dgv.Item("控件", A).Value.ToString = "內容設定_lb" Then
                內容設定_lb.Text = 語言_dgv.Item("內容", A).Value.ToString

            End If


        Next
    End Sub

    ''' <summary>
    ''' Runs before the window is visible: seeds 分母 from MAX_nud's current value (Shown later
    ''' replaces it with the stored limit), sets the four 分段 values and the " MB" suffix, docks the
    ''' window in the main MDI form, applies captions and disables the key text boxes so their
    ''' contents come only from grid clicks.
    ''' </summary>
    Private Sub 系統通用變數管理_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        分母 = Convert.ToInt32(MAX_nud.Value)
        分段1 = 0.2
        分段2 = 0.19
        分段3 = 0.8
        分段4 = 0.79

        進度條後墜 = " MB"
        Me.MdiParent = HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        ' 介面 is set to "H704" before 語言轉換讀取 runs; the 語轉扭_bt click handler repeats the same pair.
        H(704) = True
        介面 = "H704"
        語言轉換讀取()
        介面_tb.Enabled = False
        檔案讀取_tb.Visible = False
        控件_tb.Enabled = False
        語言_tb.Enabled = False

        密碼重設天數_tb.Text = 密碼時限
        介面1_tb.Enabled = False
        控件1_tb.Enabled = False
        語言1_tb.Enabled = False
        清單字體大小調整()

        介面_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(HX_VALMELOR_ERP_SYS.字體_NUD.Value, Single))
        控件_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(HX_VALMELOR_ERP_SYS.字體_NUD.Value, Single))
        介面1_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(HX_VALMELOR_ERP_SYS.字體_NUD.Value, Single))
        控件1_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(HX_VALMELOR_ERP_SYS.字體_NUD.Value, Single))
        伺服器狀態_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(HX_VALMELOR_ERP_SYS.字體_NUD.Value, Single))
        工程圖片資料庫管理_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(HX_VALMELOR_ERP_SYS.字體_NUD.Value, Single))
        工程文件資料庫管理_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(HX_VALMELOR_ERP_SYS.字體_NUD.Value, Single))

    End Sub


    ''' <summary>
    ''' Shown fires after Load once the window is displayed. Order: stored defaults first, then the
    ''' server and database grids, then idle-time settings, then the translation lists and browsers.
    ''' </summary>
    Private Sub 系統通用變數管理_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        SQL_系統預設值()

        ' Fields are copied only when dr.Read returns True; otherwise the controls keep their Load
        ' values, e.g. 密碼重設天數_tb keeps 密碼時限.
        If dr.Read Then
            密碼重設天數_tb.Text = dr.Item("密碼重設天數")
            行政簽核_tb.Text = dr.Item("行政採購二級")
            建築簽核_tb.Text = dr.Item("建築採購二級")
            ' Each NumericUpDown assignment throws ArgumentOutOfRangeException if the stored value
            ' lies outside that control's Minimum to Maximum range, so the designer ranges must
            ' cover the stored data.
            NUP_1.Value = dr.Item("行政採購二級")
            NUP_2.Value = dr.Item("建築採購二級")
            NUP_3.Value = dr.Item("比例1")
            NUP_4.Value = dr.Item("比例2")
            NUP_5.Value = dr.Item("比例3")
            ' MAX_nud and 分母 receive the same stored upper limit, so later work using 分母 matches
            ' the displayed value.
            MAX_nud.Value = dr.Item("圖片伺服器上限")
            分母 = dr.Item("圖片伺服器上限")

        End If
        Set_伺服器狀態()
        Set_伺服器1清單()
        Set_工程圖片資料庫狀態()
        Set_工程文件資料庫狀態()


        ' The second query again goes through dr; the two idle times are copied only when a row
        ' comes back, and conn is closed afterwards.
        SQL_系統閒置時間設定讀取()
        If dr.Read Then
            時間1_tb.Text = dr.Item("timeExit")
            時間2_tb.Text = dr.Item("timeExit2")

        End If
        conn.Close()

        ' Val parses leading numeric text and ignores the rest, so "30" gives 30, "45s" gives 45,
        ' and empty or non-numeric text gives 0.
        GGHH = Val(時間1_tb.Text)
        FFGG = Val(時間2_tb.Text)

        Set_介面()
        Set_介面1()
        Set_控件()
        Set_控件1()
        Set_內容()
        Set_內容1()
        ' The trailing "/" makes the URL name a folder; New Uri throws UriFormatException unless
        ' Target1 is an absolute URI, so Target must include its scheme.
        Target1 = Target + AA(4) + "/"
        FTP資料夾_wb.Url = New Uri(Target1)
        本機資料夾_wb.Navigate(My.Computer.FileSystem.SpecialDirectories.Desktop)

        ' The image import and edit buttons stay enabled for one fixed login name only; any other
        ' gUserName disables both.
        If Not gUserName = "王志明" Then
            圖檔入系統_bt.Enabled = False
            圖檔修改_bt.Enabled = False
        End If

    End Sub


    ''' <summary>
    ''' Each resize re-runs 清單字體大小調整 and rebuilds the row font of nine grids from the main form's
    ''' 字體_NUD value, converted from Decimal to Single, so a size changed there takes effect here on
    ''' the next resize.
    ''' </summary>
    Private Sub 系統通用變數管理_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        清單字體大小調整()
        介面_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(HX_VALMELOR_ERP_SYS.字體_NUD.Value, Single))
        控件_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(HX_VALMELOR_ERP_SYS.字體_NUD.Value, Single))
        介面1_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(HX_VALMELOR_ERP_SYS.字體_NUD.Value, Single))
        控件1_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(HX_VALMELOR_ERP_SYS.字體_NUD.Value, Single))
        內容1_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(HX_VALMELOR_ERP_SYS.字體_NUD.Value, Single))
        內容_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(HX_VALMELOR_ERP_SYS.字體_NUD.Value, Single))
        伺服器狀態_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(HX_VALMELOR_ERP_SYS.字體_NUD.Value, Single))
        工程圖片資料庫管理_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(HX_VALMELOR_ERP_SYS.字體_NUD.Value, Single))
        工程文件資料庫管理_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(HX_VALMELOR_ERP_SYS.字體_NUD.Value, Single))
    End Sub


    ''' <summary>
    ''' Bound to this form's Closed event whatever its name; clears the H(704) flag raised in Load
    ''' and then calls 虛擬桌面開啟.
    ''' </summary>
    Private Sub 建築物料請購單生成_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        H(704) = False
        虛擬桌面開啟()
    End Sub


    ''' <summary>
    ''' Re-applies captions and refreshes the translation lists and the server and database grids;
    ''' 介面 is reset to "H704" first, matching Load.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs) Handles 語轉扭_bt.Click
        介面 = "H704"
        語言轉換讀取()
        Set_介面()
        Set_介面1()
        Set_控件()
        Set_控件1()
        Set_內容()
        Set_內容1()
        Set_伺服器狀態()
        Set_工程圖片資料庫狀態()
        Set_工程文件資料庫狀態()
    End Sub

    ''' <summary>
    ''' Mouse movement over the form zeroes timeNow and turns Timer1 on the main form off and on
    ''' again, restarting its interval; the KeyPress handler below does the same for keystrokes.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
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
    ''' Draws a 2-pixel blue rule under a row when the first two characters of column 0 differ from
    ''' the next row's, grouping rows by that prefix: "AB09" followed by "AC01" gets a line, "AB01"
    ''' followed by "AB02" does not. The last row is skipped because it has no successor, which also
    ''' keeps RowIndex + 1 in range. The line starts after the row header, sits on the row's bottom
    ''' pixel (Top 40, Height 22 gives y 61) and ends at visible column width minus scroll offset,
    ''' e.g. 41 + 300 − 50 = 291. Using disposes the pen even on Exit Sub.
    ''' </summary>
    Private Sub 介面_dgv_RowPostPaint(sender As System.Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 介面_dgv.RowPostPaint
        ''1.產生畫筆物件
        Using drawLinePen As New Pen(Color.Blue, 2)
        ''2.取得表格總列數
        Dim intTotalRow As Integer = 介面_dgv.Rows.Count
        ''3.非最後一列才執行
        If e.RowIndex = intTotalRow - 1 Then Exit Sub ''代表已經劃完最後一列線條，離開程式
        ''4.判斷是否要繪出線條
        If Strings.Left(介面_dgv(0, e.RowIndex).Value.ToString, 2) <> Strings.Left(介面_dgv(0, e.RowIndex + 1).Value.ToString, 2) Then
            ''5.取得開始繪出線條的水平座標(X方向)
            Dim intX As Integer = IIf(介面_dgv.RowHeadersVisible, 介面_dgv.RowHeadersWidth, 0)
            ''6.取得開始繪出線條的垂直座標(Y方向)
            Dim intY As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            ''7.取得結束繪出線條的水平座標(X方向)
            Dim intEndX As Integer = intX + 介面_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 介面_dgv.HorizontalScrollingOffset
            ''8.繪出線條
            e.Graphics.DrawLine(drawLinePen, intX, intY, intEndX, intY)
        Else
            ''不作事
        End If
        End Using
    End Sub
    ''' <summary>
    ''' Same prefix grouping rule as 介面_dgv_RowPostPaint, applied to 介面1_dgv.
    ''' </summary>
    Private Sub 介面1_dgv_RowPostPaint(sender As System.Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 介面1_dgv.RowPostPaint
        ''1.產生畫筆物件
        Using drawLinePen As New Pen(Color.Blue, 2)
        ''2.取得表格總列數
        Dim intTotalRow As Integer = 介面1_dgv.Rows.Count
        ''3.非最後一列才執行
        If e.RowIndex = intTotalRow - 1 Then Exit Sub ''代表已經劃完最後一列線條，離開程式
        ''4.判斷是否要繪出線條
        If Strings.Left(介面1_dgv(0, e.RowIndex).Value.ToString, 2) <> Strings.Left(介面1_dgv(0, e.RowIndex + 1).Value.ToString, 2) Then
            ''5.取得開始繪出線條的水平座標(X方向)
            Dim intX As Integer = IIf(介面1_dgv.RowHeadersVisible, 介面1_dgv.RowHeadersWidth, 0)
            ''6.取得開始繪出線條的垂直座標(Y方向)
            Dim intY As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            ''7.取得結束繪出線條的水平座標(X方向)
            Dim intEndX As Integer = intX + 介面1_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 介面1_dgv.HorizontalScrollingOffset
            ''8.繪出線條
            e.Graphics.DrawLine(drawLinePen, intX, intY, intEndX, intY)
        Else
            ''不作事
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Header clicks give RowIndex −1 and are ignored. Column 0 fills the name box and column 1 is
    ''' assigned directly to Checked, so that cell must hold a value convertible to Boolean.
    ''' </summary>
    Private Sub 工程圖片資料庫管理_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 工程圖片資料庫管理_dgv.CellClick
        If (e.RowIndex = -1) Then
            Exit Sub
        Else

            圖片資料庫名稱_tb.Text = 工程圖片資料庫管理_dgv.Item(0, e.RowIndex).Value.ToString
            是否可用_ch.Checked = 工程圖片資料庫管理_dgv.Item(1, e.RowIndex).Value
        End If
    End Sub

    ''' <summary>
    ''' Same as the image-database handler, for the document-database grid and 是否可用1_ch.
    ''' </summary>
    Private Sub 工程文件資料庫管理_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 工程文件資料庫管理_dgv.CellClick
        If (e.RowIndex = -1) Then
            Exit Sub
        Else

            文件資料庫名稱_tb.Text = 工程文件資料庫管理_dgv.Item(0, e.RowIndex).Value.ToString
            是否可用1_ch.Checked = 工程文件資料庫管理_dgv.Item(1, e.RowIndex).Value
        End If
    End Sub

    ''' <summary>
    ''' A server-status row puts its column 0 value into both database name boxes and clears both
    ''' availability checks.
    ''' </summary>
    Private Sub 伺服器狀態_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 伺服器狀態_dgv.CellClick
        If (e.RowIndex = -1) Then
            Exit Sub
        Else

            圖片資料庫名稱_tb.Text = 伺服器狀態_dgv.Item(0, e.RowIndex).Value.ToString
            文件資料庫名稱_tb.Text = 伺服器狀態_dgv.Item(0, e.RowIndex).Value.ToString
            是否可用_ch.Checked = False
            是否可用1_ch.Checked = False
        End If

    End Sub


    ''' <summary>
    ''' Fills 介面_tb and 介面2_tb with column 1 of the clicked row, then reloads the control list and
    ''' calls 圖片載入1.
    ''' </summary>
    Private Sub 介面_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 介面_dgv.CellClick
        If (e.RowIndex = -1) Then
            Exit Sub
        Else

            介面_tb.Text = 介面_dgv.Item(1, e.RowIndex).Value.ToString
            介面2_tb.Text = 介面_dgv.Item(1, e.RowIndex).Value.ToString
            ' The text boxes are filled before these calls, so the clicked row's value is already
            ' on the form when they run.
            Set_控件()
            圖片載入1()
        End If
    End Sub

    ''' <summary>
    ''' Writes the clicked row's column 1 into both 介面_tb and 介面1_tb, so both tabs share 介面_tb, then
    ''' reloads the second control list.
    ''' </summary>
    Private Sub 介面1_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 介面1_dgv.CellClick
        If (e.RowIndex = -1) Then
            Exit Sub
        Else

            介面_tb.Text = 介面1_dgv.Item(1, e.RowIndex).Value.ToString
            介面1_tb.Text = 介面1_dgv.Item(1, e.RowIndex).Value.ToString
            Set_控件1()
            圖片載入1()
        End If
    End Sub

    ''' <summary>
    ''' Choosing a control clears the language and content boxes before the content list is
    ''' reloaded, so text from the previously chosen control is not left in the edit boxes under the
    ''' new key.
    ''' </summary>
    Private Sub 控件_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 控件_dgv.CellClick
        If (e.RowIndex = -1) Then
            Exit Sub
        Else

            控件_tb.Text = 控件_dgv.Item(0, e.RowIndex).Value.ToString
            控件2_tb.Text = 控件_dgv.Item(0, e.RowIndex).Value.ToString
            語言_tb.Text = ""
            內容設定_tb.Text = ""
            Set_內容()
        End If
    End Sub

    ''' <summary>
    ''' Same clearing order as 控件_dgv_CellClick, for the second tab's boxes and 內容1 list.
    ''' </summary>
    Private Sub 控件1_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 控件1_dgv.CellClick
        If (e.RowIndex = -1) Then
            Exit Sub
        Else

            控件1_tb.Text = 控件1_dgv.Item(0, e.RowIndex).Value.ToString
            語言1_tb.Text = ""
            內容設定1_tb.Text = ""
            Set_內容1()
        End If
    End Sub

    ''' <summary>
    ''' Column 0 holds the language and column 1 the content text; both cells must hold values for
    ''' .ToString.
    ''' </summary>
    Private Sub 內容_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 內容_dgv.CellClick
        If (e.RowIndex = -1) Then
            Exit Sub
        Else

            語言_tb.Text = 內容_dgv.Item(0, e.RowIndex).Value.ToString
            內容設定_tb.Text = 內容_dgv.Item(1, e.RowIndex).Value.ToString

        End If
    End Sub

    ''' <summary>
    ''' Same column mapping as 內容_dgv_CellClick, for the second tab.
    ''' </summary>
    Private Sub 內容1_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 內容1_dgv.CellClick
        If (e.RowIndex = -1) Then
            Exit Sub
        Else

            語言1_tb.Text = 內容1_dgv.Item(0, e.RowIndex).Value.ToString
            內容設定1_tb.Text = 內容1_dgv.Item(1, e.RowIndex).Value.ToString

        End If
    End Sub

    ''' <summary>
    ''' Same rule as the interface grids but compares the whole column 0 value, so a line marks each
    ''' change: rows "S1", "S1", "S2" get one line, between the second and third rows.
    ''' </summary>
    Private Sub 伺服器狀態_dgv_RowPostPaint(sender As System.Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 伺服器狀態_dgv.RowPostPaint
        ''1.產生畫筆物件
        Using drawLinePen As New Pen(Color.Blue, 2)
        ''2.取得表格總列數
        Dim intTotalRow As Integer = 伺服器狀態_dgv.Rows.Count
        ''3.非最後一列才執行
        If e.RowIndex = intTotalRow - 1 Then Exit Sub ''代表已經劃完最後一列線條，離開程式
        ''4.判斷是否要繪出線條
        If 伺服器狀態_dgv(0, e.RowIndex).Value.ToString <> 伺服器狀態_dgv(0, e.RowIndex + 1).Value.ToString Then
            ''5.取得開始繪出線條的水平座標(X方向)
            Dim intX As Integer = IIf(伺服器狀態_dgv.RowHeadersVisible, 伺服器狀態_dgv.RowHeadersWidth, 0)
            ''6.取得開始繪出線條的垂直座標(Y方向)
            Dim intY As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            ''7.取得結束繪出線條的水平座標(X方向)
            Dim intEndX As Integer = intX + 伺服器狀態_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 伺服器狀態_dgv.HorizontalScrollingOffset
            ''8.繪出線條
            e.Graphics.DrawLine(drawLinePen, intX, intY, intEndX, intY)
        Else
            ''不作事
        End If
        End Using
    End Sub
End Class
