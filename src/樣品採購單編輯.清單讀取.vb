' Loads the sample purchase order editing form and fills its grids: the requisition list, the
' purchase order list, the order detail grid and a hidden language grid. On load, 語言轉換讀取 reads the
' language table into 語言_dgv and copies translated text into captions, the 表頭 column-name array
' and the 對話框 message array. Set_明細清單 and 總金額計算 find detail cells by those 表頭 names, so the
' language load has to run before them. Every query goes through SQL_Module's shared adapter,
' reader and connection, and the connection is closed after each fill or read. The detail grid
' yields the amount, discount, tax and grand total shown in the text boxes.
Partial Public Class 樣品採購單編輯
    Inherits Form

    Private Sub Set_明細清單()
        Dim ds6 As New DataSet
        明細_dgv.DataSource = Nothing
        ds6.Clear()
        '設定數據來源gd1
        明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        明細_dgv.ColumnHeadersHeight = 40
        明細_dgv.AllowUserToAddRows = False
        ' A row height is applied only when exactly one spacing box is checked: 75 for large, 45
        ' for medium, 25 for small. Any other combination keeps the previous template height. The
        ' template has to be set before binding, because rows are created from it.
        If 小間距1_ch.Checked = False And 中間距1_ch.Checked = False And 大間距1_ch.Checked = True Then
            明細_dgv.RowTemplate.Height = 75
        ElseIf 小間距1_ch.Checked = False And 中間距1_ch.Checked = True And 大間距1_ch.Checked = False Then
            明細_dgv.RowTemplate.Height = 45
        ElseIf 小間距1_ch.Checked = True And 中間距1_ch.Checked = False And 大間距1_ch.Checked = False Then
            明細_dgv.RowTemplate.Height = 25
        End If

        ' These shared values are set just before the detail query runs; PA2 takes the order
        ' number from 採購單號_tb.
        PA1 = QQQ1
        PA2 = 採購單號_tb.Text
        SQL_請採購系統管理.SQL_行政物料採購單生成_明細()
        ' Fills from the adapter that the preceding call prepared; only the first table of the
        ' result is bound.
        SQL_Module.da.Fill(ds6)
        明細_dgv.DataSource = ds6.Tables(0)
        'DataGridView資料設定
        SQL_Module.conn.Close()

        明細_dgv.Columns(0).Visible = False
        明細_dgv.Columns(1).FillWeight = 80
        明細_dgv.Columns(2).FillWeight = 250
        明細_dgv.Columns(3).FillWeight = 250
        明細_dgv.Columns(4).FillWeight = 220
        明細_dgv.Columns(5).FillWeight = 80
        明細_dgv.Columns(6).FillWeight = 80
        明細_dgv.Columns(7).FillWeight = 80
        明細_dgv.Columns(8).FillWeight = 80
        明細_dgv.Columns(9).FillWeight = 80
        明細_dgv.Columns(10).Visible = False
        明細_dgv.Columns(11).Visible = False
        明細_dgv.Columns(12).FillWeight = 90
        明細_dgv.Columns(5).DefaultCellStyle.Format = "#,##0"
        明細_dgv.Columns(7).DefaultCellStyle.Format = "#,##0"
        明細_dgv.Columns(8).DefaultCellStyle.Format = "#,##0"
        明細_dgv.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(8).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        明細_dgv.Columns(1).ReadOnly = True
        明細_dgv.Columns(8).ReadOnly = True


        ' Column 12 is hidden while generating a new order and stays visible otherwise.
        If 生成採購單_bt.Enabled = True Then
            明細_dgv.Columns(12).Visible = False
        End If

        Dim k1 As Decimal = 0
        總金額_tb.Text = "0"
        ' In generate mode (generate enabled, save disabled), every unit price is reset to "0.0",
        ' so each amount and k1 come out as 0 and the purchased flag is False. In edit mode,
        ' amounts are recomputed from stored prices and the flag is True. If both buttons are
        ' enabled, or neither is, no row is touched and k1 stays 0.
        If 生成採購單_bt.Enabled = True And 修改的採購單存檔_bt.Enabled = False Then

            For k As Integer = 0 To 明細_dgv.Rows.Count - 1

                明細_dgv.Rows(k).Cells(表頭(26) & "").Value = "0.0"
                明細_dgv.Rows(k).Cells(表頭(27) & "").Value = 明細_dgv.Rows(k).Cells(表頭(26) & "").Value * 明細_dgv.Rows(k).Cells(表頭(15) & "").Value
                k1 = Val(k1) + 明細_dgv.Rows(k).Cells(表頭(27) & "").Value
                明細_dgv.Rows(k).Cells(表頭(28) & "").Value = False
            Next

        ElseIf 生成採購單_bt.Enabled = False And 修改的採購單存檔_bt.Enabled = True Then

            For k As Integer = 0 To 明細_dgv.Rows.Count - 1
                明細_dgv.Rows(k).Cells(表頭(27) & "").Value = 明細_dgv.Rows(k).Cells(表頭(26) & "").Value * 明細_dgv.Rows(k).Cells(表頭(15) & "").Value
                k1 = Val(k1) + 明細_dgv.Rows(k).Cells(表頭(27) & "").Value
                明細_dgv.Rows(k).Cells(表頭(28) & "").Value = True
            Next
        End If
        折扣金額_tb.Text = Val(折扣比_tb.Text) * k1 / 100
        ' Tax is charged on the total after discount. For k1 = 10000, discount 5 and tax 5:
        ' discount = 500, tax = (10000 − 500) × 5 / 100 = 475, and total = 10000 − 500 + 475 =
        ' 9975. The check compares text, so "0.0" takes the second branch, but a zero discount
        ' gives the same result there.
        If 稅金計算_ch.Checked = True Then
            If 折扣比_tb.Text = "0" Then
                稅金金額_tb.Text = k1 * Val(稅金比_tb.Text) / 100
            Else
                稅金金額_tb.Text = (k1 - 折扣金額_tb.Text) * Val(稅金比_tb.Text) / 100
            End If
        Else
            稅金金額_tb.Text = "0"
        End If
        新項次 = "00"

        ' Renumbers items as two-digit text starting from "00": row 1 becomes "01", row 10 becomes
        ' "10". When NUM1 reaches 100, neither branch matches, so every row from the 100th on
        ' keeps "99".
        For k As Integer = 0 To 明細_dgv.Rows.Count - 1
            NUM1 = Double.Parse(新項次) + 1
            If NUM1 < 10 Then
                新項次 = "0" & NUM1
            ElseIf NUM1 > 9 And NUM1 < 100 Then
                新項次 = "" & NUM1
            End If
            明細_dgv.Rows(k).Cells(表頭(11) & "").Value = 新項次
        Next

        總金額_tb.Text = k1 - Val(折扣金額_tb.Text) + Val(稅金金額_tb.Text)
        折扣金額_tb.Text = Format(Val(折扣金額_tb.Text), "#,##0")
        稅金金額_tb.Text = Format(Val(稅金金額_tb.Text), "#,##0")
        總金額_tb.Text = Format(Val(總金額_tb.Text), "#,##0")

        For kk As Integer = 0 To 明細_dgv.Rows.Count - 1

            ' Rows whose requisition number is null get False, so the cell never holds DBNull.
            If IsDBNull(明細_dgv.Rows(kk).Cells("樣品請購單號").Value) = True Then

                明細_dgv.Rows(kk).Cells("樣品請購單號").Value = False


            End If

        Next

    End Sub
    ''' <summary>
    ''' Loads the approved requisitions that have no order yet. Of columns 0–7, only column 0 stays
    ''' visible, and it is widened to weight 125; columns past 7 keep their defaults.
    ''' </summary>
    Private Sub Set_清單1()
        Dim ds5 As New DataSet
        請購單_dgv.DataSource = Nothing
        ds5.Clear()
        '設定數據來源gd1
        請購單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        請購單_dgv.ColumnHeadersHeight = 25
        請購單_dgv.AllowUserToAddRows = False
        SQL_請採購系統管理.SQL_行政物料採購單生成_請購()
        SQL_Module.da.Fill(ds5)
        請購單_dgv.DataSource = ds5.Tables(0)
        'DataGridView資料設定
        SQL_Module.conn.Close()
        請購單_dgv.Columns(0).FillWeight = 125
        請購單_dgv.Columns(1).Visible = False
        請購單_dgv.Columns(2).Visible = False
        請購單_dgv.Columns(3).Visible = False
        請購單_dgv.Columns(4).Visible = False
        請購單_dgv.Columns(5).Visible = False
        請購單_dgv.Columns(6).Visible = False
        請購單_dgv.Columns(7).Visible = False
        請購單_dgv.PerformLayout()
    End Sub
    ''' <summary>
    ''' Loads the generated but unapproved purchase orders, leaving only column 0 visible among
    ''' columns 0–15.
    ''' </summary>
    Private Sub Set_清單2()
        Dim ds6 As New DataSet
        採購單_dgv.DataSource = Nothing
        ds6.Clear()
        '設定數據來源gd1
        採購單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        採購單_dgv.ColumnHeadersHeight = 25
        採購單_dgv.AllowUserToAddRows = False
        SQL_請採購系統管理.SQL_行政物料採購單生成_採購()
        SQL_Module.da.Fill(ds6)
        採購單_dgv.DataSource = ds6.Tables(0)
        'DataGridView資料設定
        SQL_Module.conn.Close()
        採購單_dgv.Columns(0).FillWeight = 125
        採購單_dgv.Columns(1).Visible = False
        採購單_dgv.Columns(2).Visible = False
        採購單_dgv.Columns(3).Visible = False
        採購單_dgv.Columns(4).Visible = False
        採購單_dgv.Columns(5).Visible = False
        採購單_dgv.Columns(6).Visible = False
        採購單_dgv.Columns(7).Visible = False
        採購單_dgv.Columns(8).Visible = False
        採購單_dgv.Columns(9).Visible = False
        採購單_dgv.Columns(10).Visible = False
        採購單_dgv.Columns(11).Visible = False
        採購單_dgv.Columns(12).Visible = False
        採購單_dgv.Columns(13).Visible = False
        採購單_dgv.Columns(14).Visible = False
        採購單_dgv.Columns(15).Visible = False
        採購單_dgv.PerformLayout()
    End Sub
    ''' <summary>
    ''' Repeats the amount, discount, tax and total arithmetic of Set_明細清單 using the current prices
    ''' and quantities in the grid. Unlike that method, it does not reset prices, the purchased
    ''' flags or item numbers.
    ''' </summary>
    Private Sub 總金額計算()
        Dim k1 As Decimal = 0
        總金額_tb.Text = "0"

        For k As Integer = 0 To 明細_dgv.Rows.Count - 1
            明細_dgv.Rows(k).Cells(表頭(27) & "").Value = 明細_dgv.Rows(k).Cells(表頭(26) & "").Value * 明細_dgv.Rows(k).Cells(表頭(15) & "").Value
            k1 = Val(k1) + 明細_dgv.Rows(k).Cells(表頭(27) & "").Value
        Next

        折扣金額_tb.Text = Val(折扣比_tb.Text) * k1 / 100

        If 稅金計算_ch.Checked = True Then
            If 折扣比_tb.Text = "0" Then
                稅金金額_tb.Text = k1 * Val(稅金比_tb.Text) / 100
            Else
                稅金金額_tb.Text = (k1 - 折扣金額_tb.Text) * Val(稅金比_tb.Text) / 100
            End If
        Else
            稅金金額_tb.Text = "0"
        End If

        總金額_tb.Text = k1 - Val(折扣金額_tb.Text) + Val(稅金金額_tb.Text)
        折扣金額_tb.Text = Format(Val(折扣金額_tb.Text), "#,##0")
        稅金金額_tb.Text = Format(Val(稅金金額_tb.Text), "#,##0")
        總金額_tb.Text = Format(Val(總金額_tb.Text), "#,##0")
    End Sub
    ''' <summary>
    ''' Clearing the items before reading means a reload replaces the list instead of appending
    ''' duplicates. The shared reader is consumed to the end, then the connection is closed.
    ''' </summary>
    Private Sub 類別管理_cb_下拉表單資料載入()
        SQL_請採購系統管理.SQL_供應商類別_下拉清單()
        類別管理_cb.Items.Clear()
        While dr.Read
            類別管理_cb.Items.Add(dr("類別"))
        End While
        conn.Close()
    End Sub
    ''' <summary>
    ''' Same pattern as the category list, filled with supplier company names.
    ''' </summary>
    Private Sub 廠商_cb_下拉表單資料載入()
        SQL_跨介面共用.SQL_供應商資料表_公司名_下拉用()
        廠商_cb.Items.Clear()
        While dr.Read
            廠商_cb.Items.Add(dr("公司名"))
        End While
        conn.Close()
    End Sub
    ''' <summary>
    ''' ds8 is a shared field, so it is cleared before filling to keep repeated loads from piling up
    ''' rows. The grid serves only as a lookup table for the translation pass.
    ''' </summary>
    Private Sub Set_語言()
        語言_dgv.DataSource = Nothing
        ds8.Clear()
        '設定數據來源gd1
        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        語言_dgv.ColumnHeadersHeight = 25
        語言_dgv.AllowUserToAddRows = False
        SQL_跨介面共用.SQL_系統語言導入()
        SQL_Module.da.Fill(ds8)
        語言_dgv.DataSource = ds8.Tables(0)
        'DataGridView資料設定
        SQL_Module.conn.Close()
    End Sub
    ''' <summary>
    ''' Each row of the language table is matched against every known key. When a key appears more
    ''' than once, the last row wins; a key with no row leaves its target unchanged. Both "生成採購單_bt"
    ''' and "生成新的採購訂單_tsm" write 生成採購單_bt.Text, so whichever comes later in the table decides that
    ''' caption.
    ''' </summary>
    Private Sub 語言轉換讀取()
        Set_語言()
        SQL_Module.conn.Close()
        For i As Integer = 0 To 語言_dgv.Rows.Count - 1
            If 語言_dgv.Item("控件", i).Value.ToString = "行政物料採購單生成" Then
                Me.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "簡稱_lb" Then
                簡稱_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "核准請購未生成_lb" Then
                核准請購未生成_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "已生未核准的採購單_lb" Then
                已生未核准的採購單_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "總金額_lb" Then
                總金額_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "選擇公司_lb" Then
                選擇公司_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "生成採購單_bt" Then
                生成採購單_bt.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "列印成詢價單_bt" Then
                列印成詢價單_bt.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "重新整理_tsm" Then
                重新整理_tsm.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "生成新的採購訂單_tsm" Then
                生成採購單_bt.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "修改的採購單存檔_tsm" Then
                修改的採購單存檔_bt.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "全部選擇_tsm" Then
                全部選擇_bt.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "全部取消_tsm" Then
                全部取消_bt.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            ' The 表頭 entries are the detail grid's column names: 11 item number, 15 quantity, 26
            ' unit price, 27 amount, 28 purchased flag. Set_明細清單 and 總金額計算 look cells up by these
            ' names.
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_項次" Then
                表頭(11) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_品名" Then
                表頭(12) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_規格" Then
                表頭(13) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_備註" Then
                表頭(14) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_數量" Then
                表頭(15) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_單位" Then
                表頭(16) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_單價" Then
                表頭(26) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_單號" Then
                表頭(18) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_金額" Then
                表頭(27) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_已採購" Then
                表頭(28) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            ' 對話框 slots 0–7 take the message texts 對話框1 to 對話框8, in order.
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框1" Then
                對話框(0) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框2" Then
                對話框(1) = 語言_dgv.Item("內容", i).Value.ToString

            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框3" Then
                對話框(2) = 語言_dgv.Item("內容", i).Value.ToString

            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框4" Then
                對話框(3) = 語言_dgv.Item("內容", i).Value.ToString

            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "文字_lb" Then
                文字_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "退回請購訂單_bt" Then
                退回請購訂單_bt.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框5" Then
                對話框(4) = 語言_dgv.Item("內容", i).Value.ToString

            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框6" Then
                對話框(5) = 語言_dgv.Item("內容", i).Value.ToString

            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框7" Then
                對話框(6) = 語言_dgv.Item("內容", i).Value.ToString

            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框8" Then
                對話框(7) = 語言_dgv.Item("內容", i).Value.ToString

            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_申請人" Then
                表頭(19) = 語言_dgv.Item("內容", i).Value.ToString
            End If
        Next

    End Sub

    ''' <summary>
    ''' Marks interface H214 as open, loads language text and category choices, and locks the
    ''' contact, order number and amount fields. Both action buttons start enabled.
    ''' </summary>
    Private Sub 樣品採購單編輯_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        MdiParent = HX_VALMELOR_ERP_SYS
        WindowState = FormWindowState.Maximized
        AutoScroll = True
        H(214) = True
        介面 = "H214"

        語言轉換讀取()
        類別管理_cb_下拉表單資料載入()


        地址_tb.Enabled = False
        電話_tb.Enabled = False
        郵件_tb.Enabled = False
        採購單號_tb.Enabled = False
        傳真_tb.Enabled = False
        供應商編碼_tb.Visible = False


        修改的採購單存檔_bt.Enabled = True
        生成採購單_bt.Enabled = True
        核對員_tb.Visible = False
        核對日期_tb.Visible = False
        文字_lb.Visible = True
        詢價員_tb.Visible = False
        尋價日期_tb.Visible = False

        折扣金額_tb.Enabled = False
        稅金金額_tb.Enabled = False
        總金額_tb.Enabled = False
        ' Spacing preferences come from the local settings reader, whose connection is closed
        ' right after one row is read.
        SQL_電腦預設值.SQL_清單欄位查詢()
        If SQL_Module.Acdr.Read Then

            小間距1_ch.Checked = SQL_Module.Acdr.Item("L_1_1")
            中間距1_ch.Checked = SQL_Module.Acdr.Item("L_2_1")
            大間距1_ch.Checked = SQL_Module.Acdr.Item("L_3_1")

        End If
        SQL_Module.Access1.Close()

        PA = ""
        廠商_cb_下拉表單資料載入()
        ' The detail grid is not filled here; only the two list grids are loaded.
        Set_清單1()
        Set_清單2()
        ' Fonts are set after the shared size adjustment, using the size chosen on the main
        ' window's font control.
        Call MyModule1.清單字體大小調整()
        採購單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
        明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
        採購單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
    End Sub
    ''' <summary>
    ''' Resizing reapplies the same font sizing as load.
    ''' </summary>
    Private Sub 樣品採購單編輯_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        Call MyModule1.清單字體大小調整()
        採購單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
        明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
        採購單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
    End Sub

    ''' <summary>
    ''' Clears the H214 open flag set at load, then reopens the virtual desktop.
    ''' </summary>
    Private Sub 採購單詢價_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        H(214) = False
        Call MyModule1.虛擬桌面開啟()
    End Sub

    ''' <summary>
    ''' Reloads the language first, so the rebuilt grids and the detail lookups use the new 表頭
    ''' column names; the detail grid is rebuilt last.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs) Handles 語轉扭_bt.Click
        介面 = "H214"
        語言轉換讀取()
        Set_清單2()
        Set_清單1()
        Set_明細清單()
    End Sub

    ''' <summary>
    ''' Any mouse movement resets the idle counter, and switching the main timer off and on restarts
    ''' its countdown.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub
End Class
