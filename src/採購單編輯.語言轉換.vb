' Loads, prices and localises the purchase-order editing form. Each grid loader follows the same
' sequence: call an SQL_ routine that prepares the shared da and conn, fill a fresh DataSet, bind
' table 0 to a grid, then close conn. 語言轉換讀取 must run before the grids are built, because it fills
' 表頭 with the column names that later code uses as cell keys, and 對話框 with the text used for
' labels. 總金額計算 and 價格 then work row by row on 明細_dgv to compute amounts, totals and price-change
' colours.
Imports System.Data.SqlClient

Partial Public Class 採購單編輯
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills 最新單價_dgv with latest prices for the supplier code in 供應商編碼_tb, then copies a price
    ''' into each detail row whose unit price is still 0.
    ''' </summary>
    Private Sub Set_清單3()   '採購單編輯的最新單價'
        Dim ds5 As New DataSet
        最新單價_dgv.DataSource = Nothing '先清空表單dg1.DataSource的資料
        ds5.Clear() ' DataSet窗體清空
        最新單價_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        最新單價_dgv.ColumnHeadersHeight = 25
        最新單價_dgv.AllowUserToAddRows = False '這行及最後一行會出現
        ' PA14 must be set before the query routine runs, since it carries the supplier code into
        ' the query.
        PA14 = 供應商編碼_tb.Text

        ' da.Fill below depends on this call having prepared da.
        SQL_物料最新單價查詢()
        da.Fill(ds5)
        最新單價_dgv.DataSource = ds5.Tables(0)
        ' The grid keeps the DataTable after conn closes, so the matching loop below works on the
        ' loaded rows.
        conn.Close()

        Dim i As Integer
        ' Every detail row is checked against every price row. The match needs the same 料號 and a
        ' unit price that is still 0, so prices the user has already entered are not overwritten.
        For i = 0 To 明細_dgv.Rows.Count - 1
            Dim j As Integer
            For j = 0 To 最新單價_dgv.Rows.Count - 1
                If 明細_dgv.Rows(i).Cells("料號").Value.ToString = 最新單價_dgv.Rows(j).Cells("料號").Value.ToString And 明細_dgv.Rows(i).Cells(表頭(26)).Value.ToString = 0 Then
                    明細_dgv.Rows(i).Cells(表頭(26)).Value = 最新單價_dgv.Rows(j).Cells("單價").Value.ToString
                    ' Only the first matching price row is used for each detail row.
                    Exit For
                End If
            Next j
        Next i
    End Sub '採購單編輯'
    ''' <summary>
    ''' Recomputes each row's amount, its flag and colour, then the discount, tax and grand total
    ''' shown in the text boxes.
    ''' </summary>
    Private Sub 總金額計算()
        Dim 總金額 As Decimal = 0
        總金額_tb.Text = "0"
        Dim i, j As Integer
        ' The amount comes from the columns named by 表頭(26) and 表頭(15), so 語言轉換讀取 must have filled
        ' those names first.
        For i = 0 To 明細_dgv.Rows.Count - 1
            明細_dgv.Rows(i).Cells(表頭(27)).Value = 明細_dgv.Rows(i).Cells(表頭(26)).Value * 明細_dgv.Rows(i).Cells(表頭(15)).Value '金額=單價*數量
            ' Rows with a zero amount are flagged False and shown white. All other rows are
            ' flagged True and shown light green.
            If 明細_dgv.Rows(i).Cells(表頭(27)).Value = "0" Then '金額=0不加入總金額,反之則加入'
                明細_dgv.Rows(i).Cells(表頭(28)).Value = False
            Else
                明細_dgv.Rows(i).Cells(表頭(28)).Value = True
            End If
            總金額 += 明細_dgv.Rows(i).Cells(表頭(27)).Value '總金額所有值相加'

            '未完成判斷顏色'
            If 明細_dgv(表頭(28), i).Value = True Then
                明細_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGreen
            Else
                明細_dgv.Rows(i).DefaultCellStyle.BackColor = Color.White
            End If
        Next i

        ' An empty discount box becomes 0 so the CLng conversions below have a number to work on.
        If 折扣比_tb.Text = "" Then 折扣比_tb.Text = "0"
        折扣金額_tb.Text = (CLng(折扣比_tb.Text) * 總金額) / 100

        ' With a discount the tax is taken on the discounted total. For example, total 1000 at 10%
        ' discount gives 100, and 5% tax on 900 gives 45.
        If 稅金計算_ch.Checked Then
            If 折扣比_tb.Text = "0" Then
                稅金金額_tb.Text = (總金額 * CLng(稅金比_tb.Text)) / 100
            Else
                稅金金額_tb.Text = ((總金額 - 折扣金額_tb.Text) * CLng(稅金比_tb.Text)) / 100
            End If
        Else
            稅金金額_tb.Text = "0"
        End If

        總金額_tb.Text = 總金額 - CLng(折扣金額_tb.Text) + CLng(稅金金額_tb.Text) '再加上稅金'

        折扣金額_tb.Text = Format(CLng(折扣金額_tb.Text), "#,##0")    '顯示格式化'
        稅金金額_tb.Text = Format(CLng(稅金金額_tb.Text), "#,##0")    '顯示格式化'
        總金額_tb.Text = Format(CLng(總金額_tb.Text), "#,##0")    '顯示格式化'
    End Sub
    ''' <summary>
    ''' Reloads the translation table into 語言_dgv. 語言轉換讀取 reads its 控件 and 內容 columns.
    ''' </summary>
    Private Sub Set_語言()
        '語言轉換表'
        Dim ds3 As New DataSet
        語言_dgv.DataSource = Nothing
        ds3.Clear()
        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        語言_dgv.ColumnHeadersHeight = 25
        語言_dgv.AllowUserToAddRows = False '這行及最後一行會出現
        SQL_系統語言導入()
        da.Fill(ds3)
        語言_dgv.DataSource = ds3.Tables(0)
        conn.Close()
    End Sub
    ''' <summary>
    ''' Chooses the price query from the two radio buttons and binds the result to 價錢_dgv.
    ''' </summary>
    Private Sub Set_單價()   '設置價格資訊'
        Dim ds2 As New DataSet
        價錢_dgv.DataSource = Nothing '先清空表單dg1.DataSource的資料
        ds2.Clear() ' DataSet窗體清空
        價錢_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        價錢_dgv.ColumnHeadersHeight = 25
        價錢_dgv.AllowUserToAddRows = False '這行及最後一行會出現
        ' If neither radio button matches, neither query routine runs, and da fills with whatever
        ' command it last held.
        If 日期_rb.Checked = False And 單價_rb.Checked = True Then
            SQL_加權平均()
        ElseIf 日期_rb.Checked = True And 單價_rb.Checked = False Then
            SQL_最近日期()
        End If
        da.Fill(ds2)
        價錢_dgv.DataSource = ds2.Tables(0)
        conn.Close()
    End Sub
    ''' <summary>
    ''' Loads the price comparison for the part number in 料號1_tb, which is passed through PA before
    ''' the query runs.
    ''' </summary>
    Private Sub Set_料號比價() '料號比價表
        Dim ds9 As New DataSet
        料號_dgv.DataSource = Nothing '先清空表單dg1.DataSource的資料
        ds9.Clear() ' DataSet窗體清空
        料號_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        料號_dgv.ColumnHeadersHeight = 25
        料號_dgv.AllowUserToAddRows = False '這行及最後一行會出現

        PA = 料號1_tb.Text
        SQL_料號比對價格() '依料號比對價格
        da.Fill(ds9)
        料號_dgv.DataSource = ds9.Tables(0)
        conn.Close()

        料號_dgv.Columns(3).DefaultCellStyle.Format = "#,##0.00"
        料號_dgv.Columns(3).FillWeight = 50
    End Sub
    ''' <summary>
    ''' Applies translated text. Each row of the table is matched by its 控件 key and sets a control's
    ''' Text, a 表頭 column name or a 對話框 message. If a key appears more than once, the later row
    ''' wins.
    ''' </summary>
    Private Sub 語言轉換讀取()

        Call Set_語言()
        ' Set_語言 has already closed the connection, so this second close has nothing left to
        ' close.
        SQL_Module.conn.Close()
        Dim i As Integer
        For i = 0 To 語言_dgv.Rows.Count - 1
            If 語言_dgv("控件", i).Value.ToString = "建築物料採購單生成" Then
                Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "核准請購未生成_lb" Then '右
                核准請購未生成_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "已生未核准的採購單_lb" Then '右
                已生未核准的採購單_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "簡稱_lb" Then '右
                簡稱_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "總金額_lb" Then '右
                總金額_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "選擇公司_lb" Then '右
                選擇公司_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If

            If 語言_dgv("控件", i).Value.ToString = "重新整理_tsm" Then
                重新整理_tsm.Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "全部選擇_tsm" Then 'Ctrl + A
                全部選擇_bt.Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "全部取消_tsm" Then 'Ctrl + Z
                全部取消_bt.Text = 語言_dgv("內容", i).Value.ToString
            End If

            ' These 表頭 entries are the column names the other methods index cells by. For example,
            ' 表頭(26), 表頭(27) and 表頭(28) are read in 總金額計算 and 價格.
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_項次" Then
                表頭(11) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_品名" Then
                表頭(12) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_規格" Then
                表頭(13) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_備註" Then
                表頭(14) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_數量" Then
                表頭(15) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_單位" Then
                表頭(16) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_單價" Then
                表頭(26) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_單號" Then
                表頭(18) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_金額" Then
                表頭(27) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_已採購" Then
                表頭(28) = 語言_dgv("內容", i).Value.ToString
            End If
            '採購單編輯的對話框'
            If 語言_dgv("控件", i).Value.ToString = "對話框1" Then
                對話框(0) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "對話框2" Then
                對話框(1) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "對話框3" Then
                對話框(2) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "對話框4" Then
                對話框(3) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "對話框5" Then
                對話框(4) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "對話框6" Then
                對話框(5) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "文字_lb" Then '單價/日期
                文字_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "單價_rb" Then '單價/日期
                單價_rb.Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "日期_rb" Then '單價/日期
                日期_rb.Text = 語言_dgv("內容", i).Value.ToString
            End If
            '料號比價表'
            If 語言_dgv("控件", i).Value.ToString = "對話框7" Then
                對話框(6) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "對話框8" Then
                對話框(7) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "對話框9" Then
                對話框(8) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "對話框10" Then
                對話框(9) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_合約號" Then
                表頭(134) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_申請人" Then
                表頭(19) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "對話框11" Then
                對話框(10) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_採購單號" Then
                表頭(24) = 語言_dgv("內容", i).Value.ToString
            End If
        Next

    End Sub
    ''' <summary>
    ''' Rebuilds the category list with an empty first item, so the user can choose no category. It
    ''' then adds one item per row read from dr.
    ''' </summary>
    Private Sub 類別管理_cb_下拉表單資料載入()
        SQL_供應商類別_下拉清單()
        類別管理_cb.Items.Clear()
        類別管理_cb.Items.Add("")
        Do While dr.Read
            類別管理_cb.Items.Add(dr("類別"))
        Loop
        conn.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds the supplier list in the same way, with an empty first item followed by each 公司名
    ''' from dr.
    ''' </summary>
    Private Sub 廠商_cb_下拉表單資料載入()
        SQL_供應商資料表_公司名_下拉用()
        廠商_cb.Items.Clear()
        廠商_cb.Items.Add("")
        Do While dr.Read
            廠商_cb.Items.Add(dr("公司名"))

        Loop
        conn.Close()
    End Sub
    ''' <summary>
    ''' Clears the supplier detail boxes and reloads both drop-down lists so they start from a fresh
    ''' state.
    ''' </summary>
    Private Sub 廠商清空()
        供應商編碼_tb.Text = ""
        地址_tb.Text = ""
        電話_tb.Text = ""
        郵件_tb.Text = ""
        傳真_tb.Text = ""
        Call 類別管理_cb_下拉表單資料載入()
        Call 廠商_cb_下拉表單資料載入()
    End Sub

    ''' <summary>
    ''' Sets up the form as a maximised MDI child, applies translations and loads the grids.
    ''' Translation runs before Label4 and the grids are built, so they pick up the loaded texts.
    ''' </summary>
    Private Sub 採購單編輯_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        ' H(205) is set True here and set back to False in 採購單編輯_Closed.
        H(205) = True
        介面 = "H205"  '導入各語言'
        '語言切換'
        Call 語言轉換讀取()

        地址_tb.Enabled = False
        電話_tb.Enabled = False
        郵件_tb.Enabled = False
        採購單號_tb.Enabled = False '只有後數字能增加，前數字不能修改'
        傳真_tb.Enabled = False
        折扣金額_tb.Enabled = False '折扣只可輸入比例'

        稅金金額_tb.Enabled = False
        總金額_tb.Enabled = False
        使用地點_tb.Enabled = False '自動帶出

        單價_rb.Checked = True   'Form_Load時單價被設定為check'

        'SQL_清單欄位查詢'
        SQL_清單欄位查詢()
        ' Only the first row returned sets the three spacing check boxes. If no row is returned,
        ' they keep their designer values.
        If Acdr.Read() Then
            小間距_ch.Checked = (Acdr("L_1_1"))
            中間距_ch.Checked = (Acdr("L_2_1"))
            大間距_ch.Checked = (Acdr("L_3_1"))
        End If
        Access1.Close()

        ' Builds the legend from 對話框(6) to 對話框(9) and the 比例1, 比例2 and 比例3 values. The same values
        ' set the colour bands in 價格.
        Label4.Text = 對話框(6) & 比例1 & 對話框(7) & 比例2 & 對話框(8) & 比例2 & 對話框(7) & 比例3 & 對話框(9) & 比例3

        Call 類別管理_cb_下拉表單資料載入()
        Set_清單1()
        Set_清單2()

        清單字體大小調整()

        採購單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
        明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
        料號_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
    End Sub
    ''' <summary>
    ''' Reapplies the font size on every resize, using the value of the main form's 字體_NUD.
    ''' </summary>
    Private Sub 採購單編輯_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        清單字體大小調整()

        採購單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
        明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
        料號_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
    End Sub

    ''' <summary>
    ''' Clears the H(205) flag and calls 虛擬桌面開啟 when the form closes.
    ''' </summary>
    Private Sub 採購單編輯_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        H(205) = False
        Call 虛擬桌面開啟()
    End Sub
    ''' <summary>
    ''' Reloads the translations and then rebuilds every grid, so the new 表頭 column names and
    ''' messages take effect.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 語轉扭_bt.Click
        介面 = "H205"  '導入各語言'
        Call 語言轉換讀取()
        類別管理_cb_下拉表單資料載入()
        Set_清單1()
        Set_清單2()
        Set_單價()
        Set_明細清單()
        Set_料號比價()
        '料號比價表'
        Label4.Text = 對話框(6) & 比例1 & 對話框(7) & 比例2 & 對話框(8) & 比例2 & 對話框(7) & 比例3 & 對話框(9) & 比例3
    End Sub
    ''' <summary>
    ''' Any mouse movement resets timeNow to 0. Turning the timer off and on again restarts its
    ''' interval.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseMove
        timeNow = 0                             '鼠標滑動就等於用戶有在進行作業'
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False   '當鼠標或鍵盤有被觸發時停止計時'
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True    '重新開始計時'
    End Sub
    ''' <summary>
    ''' Any key press resets the idle count in the same way as mouse movement.
    ''' </summary>
    Private Sub 登入閒置控制_KeyPress(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.KeyPress
        timeNow = 0                             '鼠標按下任意鍵就等於用戶有在進行作業'
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False   '當鼠標或鍵盤有被觸發時停止計時'
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True    '重新開始計時'
    End Sub
    ''' <summary>
    ''' Sets the change mark in column SP% for each detail row from the new unit price against OUP,
    ''' and colours the row by the size of the change.
    ''' </summary>
    Private Sub 價格()
        Dim [OUT] As Double, PERUP As Double
        For Q = 0 To 明細_dgv.Rows.Count - 1
            ' When either price is 0, no percentage is computed. The row shows "0 % →" and stays
            ' white.
            If (明細_dgv.Rows(Q).Cells("OUP").Value = 0) And (明細_dgv.Rows(Q).Cells(表頭(26)).Value = 0) Then
                明細_dgv.Rows(Q).DefaultCellStyle.BackColor = Color.White
                明細_dgv.Rows(Q).Cells("SP%").Value = "0 % →"
            ElseIf (明細_dgv.Rows(Q).Cells(表頭(26)).Value = 0) And (明細_dgv.Rows(Q).Cells("OUP").Value <> 0) Then
                明細_dgv.Rows(Q).DefaultCellStyle.BackColor = Color.White
                明細_dgv.Rows(Q).Cells("SP%").Value = "0 % →"

            ElseIf (明細_dgv.Rows(Q).Cells("OUP").Value <> 0) And (明細_dgv.Rows(Q).Cells(表頭(26)).Value <> 0) Then
                [OUT] = 明細_dgv.Rows(Q).Cells(表頭(26)).Value - 明細_dgv.Rows(Q).Cells("OUP").Value '這邊在抓不到資料會出問題'此公式為公告價格減掉本來價格結果為新的增加數量'
                ' The change is taken relative to OUP: new 110 and OUP 100 give
                ' 10 / 100 * 100 = 10, shown as "10 % ↗".
                PERUP = [OUT] / 明細_dgv.Rows(Q).Cells("OUP").Value * 100 '計算增加趴數'

                If PERUP > 0 Then
                    明細_dgv.Rows(Q).Cells("SP%").Value = CStr(CInt(PERUP)) & " % ↗"
                    ' A rise keeps its sign. A fall is made positive below, so the colour bands
                    ' compare the size of the change whatever its direction.
                    PERUP *= 1
                ElseIf PERUP < 0 Then
                    明細_dgv.Rows(Q).Cells("SP%").Value = CStr(CInt(PERUP)) & " % ↘"
                    PERUP *= -1
                ElseIf PERUP = 0 Then
                    明細_dgv.Rows(Q).Cells("SP%").Value = CStr(CInt(PERUP)) & " % →"
                End If

                ' Bands: below 比例1 white, between 比例1 and 比例2 light green, between 比例2 and 比例3
                ' light blue, and 比例3 or more light pink. A value exactly equal to 比例1 or 比例2
                ' matches no branch and keeps its previous colour.
                If PERUP < 比例1 Then
                    明細_dgv.Rows(Q).DefaultCellStyle.BackColor = Color.White
                ElseIf PERUP > 比例1 And PERUP < 比例2 Then
                    明細_dgv.Rows(Q).DefaultCellStyle.BackColor = Color.LightGreen
                ElseIf PERUP > 比例2 And PERUP < 比例3 Then
                    明細_dgv.Rows(Q).DefaultCellStyle.BackColor = Color.LightBlue
                ElseIf PERUP >= 比例3 Then
                    明細_dgv.Rows(Q).DefaultCellStyle.BackColor = Color.LightPink
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Switching between the two radio buttons raises both this event and the one for 日期_rb, so
    ''' Set_明細清單 runs once for each.
    ''' </summary>
    Private Sub 單價_rb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 單價_rb.CheckedChanged
        Set_明細清單()
    End Sub
    Private Sub 日期_rb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 日期_rb.CheckedChanged
        Call Set_明細清單()
    End Sub

    ''' <summary>
    ''' Shows the sum of the selected cells in the main form's status label when the selection
    ''' starts in column 9, and shows 0 otherwise.
    ''' </summary>
    Private Sub 明細_dgv_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 明細_dgv.MouseUp
        Dim TPA As Double
        ' A single-cell click, or a selection made without Ctrl or Shift, resets 已超出, which ends
        ' the zero-total state.
        If 明細_dgv.SelectedCells.Count = 1 OrElse (ModifierKeys And (Keys.Control Or Keys.Shift)) = Keys.None Then
            已超出 = False '當按下右鍵一次後,就都為false'
        End If

        If 明細_dgv.SelectedCells.Count > 0 Then '若是非空白的才執行'
            ' Only the column of the first selected cell is checked. Every selected cell is then
            ' summed.
            If 明細_dgv.SelectedCells(0).ColumnIndex = 9 Then   '若等於這commit則執行'
                If 已超出 = False Then
                    TPA = 0.0
                    For A = 0 To 明細_dgv.SelectedCells.Count - 1
                        Dim B As String = ""
                        ' Cell text can hold thousands separators, so the loop below rebuilds it
                        ' without commas. For example, "1,234" becomes "1234", which CLng then
                        ' reads as 1234.
                        Dim C As String = 明細_dgv.Rows(明細_dgv.SelectedCells(A).RowIndex).Cells(明細_dgv.SelectedCells(A).ColumnIndex).Value
                        For D = 1 To Len(C)
                            ' The first character is always kept. Later commas are dropped.
                            If D = 1 Then
                                B = Microsoft.VisualBasic.Left(C, D)
                            Else
                                If Mid(C, D, 1) <> "," Then
                                    B = B & Mid(C, D, 1)
                                End If
                            End If
                        Next
                        TPA = TPA + CLng(B)
                    Next
                    HX_VALMELOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(TPA, "#,##0")
                Else
                    HX_VALMELOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(0, "#,##0")
                End If
            Else
                已超出 = True
                HX_VALMELOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(0, "#,##0")
            End If
        End If

    End Sub
End Class
