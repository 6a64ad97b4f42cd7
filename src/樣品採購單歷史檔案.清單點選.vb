' Shows purchase order history in two grids, approved and voided, and fills the header fields,
' supplier details, signature pictures, line list and QR codes for whichever order row is clicked.
' Load runs in a fixed order: first the language table relabels the controls and sets the 表頭
' entries, then the supplier names and both order lists are loaded. The totals code later finds
' line cells by those 表頭 texts, so the language step has to come first. The methods share
' module-level state: conn, and PA1, which each SQL_ helper call reads as its parameter.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.IO
Imports System.DotNetBarcode

Partial Public Class 樣品採購單歷史檔案
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds the approved orders to 已核准_dgv with only column 0 showing. Columns 1 to 16 are hidden
    ''' rather than dropped because 已核准_dgv_CellContentClick still reads them by index, so the
    ''' query's column order must not change.
    ''' </summary>
    Private Sub Set_清單1()
        '調用SQL內容
        '資料移轉
        ds.Clear()
        ' A new DataSet on each call keeps rows from an earlier call from piling up in the grid
        ' when the list is rebuilt.
        Dim dt1 As New DataSet
        已核准_dgv.DataSource = Nothing
        dt1.Clear()
        已核准_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        已核准_dgv.ColumnHeadersHeight = 25
        已核准_dgv.AllowUserToAddRows = False
        ' 執行SQL 
        SQL_請採購系統管理.SQL_行政物料採購單一覽表_已核准()

        da.Fill(dt1)
        已核准_dgv.DataSource = dt1.Tables(0)
        ' The bound DataTable stays in memory, so the grid still works after the connection is
        ' closed.
        conn.Close()
        已核准_dgv.Columns(0).FillWeight = 125
        已核准_dgv.Columns(1).Visible = False
        已核准_dgv.Columns(2).Visible = False
        已核准_dgv.Columns(3).Visible = False
        已核准_dgv.Columns(4).Visible = False
        已核准_dgv.Columns(5).Visible = False
        已核准_dgv.Columns(6).Visible = False
        已核准_dgv.Columns(7).Visible = False
        已核准_dgv.Columns(8).Visible = False
        已核准_dgv.Columns(9).Visible = False
        已核准_dgv.Columns(10).Visible = False
        已核准_dgv.Columns(11).Visible = False
        已核准_dgv.Columns(12).Visible = False
        已核准_dgv.Columns(13).Visible = False
        已核准_dgv.Columns(14).Visible = False
        已核准_dgv.Columns(15).Visible = False
        已核准_dgv.Columns(16).Visible = False
        已核准_dgv.PerformLayout()
    End Sub

    ''' <summary>
    ''' Same layout as Set_清單1 but for voided orders. 已作廢_dgv_CellContentClick reads the hidden
    ''' columns by the same indices, so the two queries must return their columns in matching order.
    ''' </summary>
    Private Sub Set_清單2()
        '調用SQL內容
        '資料移轉
        ds.Clear()
        Dim dt1 As New DataSet
        已作廢_dgv.DataSource = Nothing
        dt1.Clear()
        已作廢_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        已作廢_dgv.ColumnHeadersHeight = 25
        已作廢_dgv.AllowUserToAddRows = False
        ' 執行SQL 
        SQL_請採購系統管理.SQL_行政物料採購單一覽表_已作廢()

        da.Fill(dt1)
        已作廢_dgv.DataSource = dt1.Tables(0)
        conn.Close()
        已作廢_dgv.Columns(0).FillWeight = 125
        已作廢_dgv.Columns(1).Visible = False
        已作廢_dgv.Columns(2).Visible = False
        已作廢_dgv.Columns(3).Visible = False
        已作廢_dgv.Columns(4).Visible = False
        已作廢_dgv.Columns(5).Visible = False
        已作廢_dgv.Columns(6).Visible = False
        已作廢_dgv.Columns(7).Visible = False
        已作廢_dgv.Columns(8).Visible = False
        已作廢_dgv.Columns(9).Visible = False
        已作廢_dgv.Columns(10).Visible = False
        已作廢_dgv.Columns(11).Visible = False
        已作廢_dgv.Columns(12).Visible = False
        已作廢_dgv.Columns(13).Visible = False
        已作廢_dgv.Columns(14).Visible = False
        已作廢_dgv.Columns(15).Visible = False
        已作廢_dgv.Columns(16).Visible = False
        已作廢_dgv.PerformLayout()
    End Sub
    ''' <summary>
    ''' Fills 廠商_cb with supplier names. Picking one runs 廠商_cb_SelectedIndexChanged, which looks
    ''' the supplier up by that name.
    ''' </summary>
    Private Sub ComboBox2下拉表單資料載入()
        '調用SQL內容
        SQL_跨介面共用.SQL_供應商資料表_公司名_下拉用()
        '資料移轉
        廠商_cb.Items.Clear()
        '執行命令 
        While dr.Read
            廠商_cb.Items.Add(dr("公司名"))
        End While
        conn.Close() '關閉資料連結 
    End Sub


    ''' <summary>
    ''' Each line amount is unit price × quantity. Discount comes off before tax: a total of 10000,
    ''' discount 5 and tax 5 give 500 off, (10000-500)*5/100 = 475 tax, and 9975 overall.
    ''' Formatting with "#,##0" must stay last, because Val on the comma-formatted text would stop
    ''' at the first comma.
    ''' </summary>
    Private Sub 總金額計算()
        Dim total As Decimal = 0
        總金額_tb.Text = "0"

        ' Each row's amount cell is found by the header text in 表頭(27), and price and quantity by
        ' 表頭(26) and 表頭(15), so 語言轉換讀取 must have set those entries first.
        For i As Integer = 0 To 明細_dgv.Rows.Count - 1
            明細_dgv.Rows(i).Cells(表頭(27)).Value = 明細_dgv.Rows(i).Cells(表頭(26)).Value * 明細_dgv.Rows(i).Cells(表頭(15)).Value
            total = Val(total) + 明細_dgv.Rows(i).Cells(表頭(27)).Value
        Next

        折扣金額_tb.Text = (Val(折扣比_tb.Text) * total) / 100

        ' When tax is unchecked, the tax stays 0 whatever rate is shown. When the discount text is
        ' "0", taxing the whole total gives the same figure as the discounted branch would.
        If 稅金計算_ch.Checked = True Then
            If 折扣比_tb.Text = "0" Then
                稅金金額_tb.Text = (total * Val(稅金比_tb.Text)) / 100
            Else
                稅金金額_tb.Text = ((total - 折扣金額_tb.Text) * Val(稅金比_tb.Text)) / 100
            End If
        Else
            稅金金額_tb.Text = "0"
        End If

        總金額_tb.Text = total - Val(折扣金額_tb.Text) + Val(稅金金額_tb.Text)

        折扣金額_tb.Text = Format(Val(折扣金額_tb.Text), "#,##0")
        稅金金額_tb.Text = Format(Val(稅金金額_tb.Text), "#,##0")
        總金額_tb.Text = Format(Val(總金額_tb.Text), "#,##0")
    End Sub
    ''' <summary>
    ''' Loads the language rows into 語言_dgv, which 語言轉換讀取 then scans.
    ''' </summary>
    Private Sub Set_語言()
        '語言
        語言_dgv.DataSource = Nothing
        ' Fill adds rows to tables that already exist, so ds8 is cleared first. Without this, each
        ' press of the language button would duplicate the rows.
        ds8.Clear()
        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        語言_dgv.ColumnHeadersHeight = 25
        語言_dgv.AllowUserToAddRows = False
        SQL_跨介面共用.SQL_系統語言導入()
        da.Fill(ds8)
        語言_dgv.DataSource = ds8.Tables(0)
        conn.Close()
    End Sub

    ''' <summary>
    ''' Goes through every language row, matches its 控件 value against fixed keys and copies 內容 into
    ''' that control's Text, a 表頭 entry or 對話框(0). A key with no row leaves the current text as it
    ''' is. If a key appears twice, the later row wins.
    ''' </summary>
    Private Sub 語言轉換讀取()
        Set_語言()
        conn.Close()
        For I = 0 To 語言_dgv.Rows.Count - 1 Step +1
            If 語言_dgv("控件", I).Value.ToString = "行政物料採購單一覽表" Then
                Me.Text = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "已核准_lb" Then
                Me.已核准_lb.Text = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "已作廢_lb" Then
                Me.已作廢_lb.Text = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "總金額_lb" Then
                Me.總金額_lb.Text = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "選擇公司_lb" Then
                Me.選擇公司_lb.Text = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "確認列印_bt" Then
                Me.確認列印_bt.Text = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "圖片編碼_lb" Then
                Me.圖片編碼_lb.Text = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "重新整理_tsm" Then
                Me.重新整理_tsm.Text = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "確認列印_tsm" Then
                Me.確認列印_tsm.Text = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "驗證碼_lb" Then
                Me.驗證碼_lb.Text = 語言_dgv("內容", I).Value.ToString
            End If
            ' The 表頭 slots filled here are 11 to 16, 18, 26 and 27, not one unbroken range. Slots
            ' 15, 26 and 27 become the column names the totals code uses for quantity, unit price
            ' and amount.
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_項次" Then
                表頭(11) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_品名" Then
                表頭(12) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_規格" Then
                表頭(13) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_備註" Then
                表頭(14) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_數量" Then
                表頭(15) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_單位" Then
                表頭(16) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_單價" Then
                表頭(26) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_單號" Then
                表頭(18) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_金額" Then
                表頭(27) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "對話框1" Then
                對話框(0) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "一級簽核_lb" Then
                Me.一級簽核_lb.Text = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "二級簽核_lb" Then
                Me.二級簽核_lb.Text = 語言_dgv("內容", I).Value.ToString
            End If
        Next
    End Sub
    ''' <summary>
    ''' The order of steps matters: 介面 is set before the language read, and the labels and 表頭 are
    ''' ready before any grid is filled.
    ''' </summary>
    Private Sub 樣品採購單歷史檔案_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = My.Forms.HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        H(217) = True
        介面 = "H217"
        語言轉換讀取()

        地址_tb.Enabled = False
        電話_tb.Enabled = False
        郵件_tb.Enabled = False
        採購單號_tb.Enabled = False
        傳真_tb.Enabled = False
        供應商編碼_tb.Visible = False
        折扣比_tb.Enabled = False
        稅金比_tb.Enabled = False
        驗證碼_tb.Enabled = False
        圖片編碼_tb.Enabled = False
        選擇公司_cb.Enabled = False
        折扣金額_tb.Enabled = False
        稅金金額_tb.Enabled = False
        總金額_tb.Enabled = False
        QRCode_pb.Visible = False

        核對員_tb.Visible = False
        核對日期_tb.Visible = False
        詢價員_tb.Visible = False
        尋價日期_tb.Visible = False
        驗證碼1_tb.Visible = False

        ' Reads the three spacing checkboxes from the stored defaults row. If there is no row,
        ' they keep their designer values.
        SQL_電腦預設值.SQL_清單欄位查詢()
        If Acdr.Read Then  '整理代號檔
            小間距1_ch.Checked = Acdr("L_1_1")
            中間距1_ch.Checked = Acdr("L_2_1")
            大間距1_ch.Checked = Acdr("L_3_1")
        End If
        Access1.Close()

        ' The supplier list is loaded before the order lists, so 廠商_cb already has its items when
        ' a row is clicked.
        ComboBox2下拉表單資料載入()
        Set_清單1()
        Set_清單2()

        ' The row font size comes from the parent form's font control. The same three lines run
        ' again on every resize.
        MyModule1.清單字體大小調整()
        已核准_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(My.Forms.HX_VALMELOR_ERP_SYS.字體_NUD.Value))
        明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(My.Forms.HX_VALMELOR_ERP_SYS.字體_NUD.Value))
        已作廢_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(My.Forms.HX_VALMELOR_ERP_SYS.字體_NUD.Value))

    End Sub

    ''' <summary>
    ''' Resizing reapplies the list font adjustment and the row fonts, so all three grids stay in
    ''' step with the parent form's font setting.
    ''' </summary>
    Private Sub 樣品採購單歷史檔案_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        MyModule1.清單字體大小調整()
        已核准_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(My.Forms.HX_VALMELOR_ERP_SYS.字體_NUD.Value))
        明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(My.Forms.HX_VALMELOR_ERP_SYS.字體_NUD.Value))
        已作廢_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(My.Forms.HX_VALMELOR_ERP_SYS.字體_NUD.Value))
    End Sub


    ''' <summary>
    ''' Sets H(217) back to False, undoing what Load set, then calls the module's desktop routine.
    ''' </summary>
    Private Sub 採購單詢價_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        H(217) = False
        MyModule1.虛擬桌面開啟()
    End Sub
    ''' <summary>
    ''' After the language changes, the lists and the line list are rebuilt so their headers match
    ''' the new 表頭 texts.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 語轉扭_bt.Click
        介面 = "H217"
        語言轉換讀取()
        Set_清單2()
        Set_清單1()
        Set_明細清單()
    End Sub

    ''' <summary>
    ''' Turning the parent's Timer1 off and on restarts its interval, so mouse movement on this form
    ''' counts as activity and timeNow starts again from 0.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        timeNow = 0
        My.Forms.HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        My.Forms.HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Key presses reset the idle count the same way mouse movement does.
    ''' </summary>
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        timeNow = 0
        My.Forms.HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        My.Forms.HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Shows the sum of the selected cells only when the first selected cell is in column 8. 已超出
    ''' stays True once a selection starts in another column, until a single-cell selection or one
    ''' made without Ctrl or Shift resets it.
    ''' </summary>
    Private Sub 明細_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 明細_dgv.MouseUp
        ' A single cell, or a click without Ctrl or Shift, starts a new selection, so the
        ' out-of-column flag is cleared.
        If 明細_dgv.SelectedCells.Count = 1 OrElse (ModifierKeys And (Keys.Control Or Keys.Shift)) = Keys.None Then
            已超出 = False
        End If
        If 明細_dgv.SelectedCells.Count > 0 Then
            ' Only the column of the first selected cell is checked to decide whether a sum is
            ' shown.
            If 明細_dgv.SelectedCells(0).ColumnIndex = 8 Then
                If 已超出 = False Then
                    Dim total As Double = 0
                    For i As Integer = 0 To 明細_dgv.SelectedCells.Count - 1
                        Dim str_數字加逗號 As String = ""
                        ' The cell text may be formatted with thousands separators, like the
                        ' "#,##0" output elsewhere on this form.
                        Dim KEY值 As String = 明細_dgv.Rows(明細_dgv.SelectedCells(i).RowIndex).Cells(明細_dgv.SelectedCells(i).ColumnIndex).Value
                        Dim 欄位輸入長度 As Integer = Len(KEY值)
                        ' Drops every comma after the first character, so "1,234" becomes "1234"
                        ' and Val gives 1234. Val would stop at the comma and give 1.
                        For j = 1 To 欄位輸入長度 Step 1
                            If j = 1 Then
                                str_數字加逗號 = Microsoft.VisualBasic.Left(KEY值, j)
                            Else
                                If Microsoft.VisualBasic.Mid(KEY值, j, 1) <> "," Then
                                    str_數字加逗號 = str_數字加逗號 & Microsoft.VisualBasic.Mid(KEY值, j, 1)
                                End If
                            End If
                        Next
                        ' Text that Val cannot read as a number adds 0 to the total.
                        total = total + Val(str_數字加逗號)
                    Next
                    ' The sum goes to the status label on the parent form, not to this form.
                    My.Forms.HX_VALMELOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(total, "#,##0")
                Else
                    My.Forms.HX_VALMELOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(0, "#,##0")
                End If
            Else
                已超出 = True
                My.Forms.HX_VALMELOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(0, "#,##0")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recomputes each row's amount after a click in the line list. 總金額計算 then runs over every row
    ''' again and overwrites 總金額_tb, so its result is what stays on screen.
    ''' </summary>
    Private Sub 明細_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 明細_dgv.CellContentClick
        總金額_tb.Text = "0"
        For i As Integer = 0 To 明細_dgv.Rows.Count - 1
            明細_dgv.Rows(i).Cells(表頭(27)).Value = 明細_dgv.Rows(i).Cells(表頭(26)).Value * 明細_dgv.Rows(i).Cells(表頭(15)).Value
            總金額_tb.Text = Val(總金額_tb.Text) + 明細_dgv.Rows(i).Cells(表頭(27)).Value
        Next
        總金額_tb.Text = Format(Val(總金額_tb.Text), "#,##0")
        總金額計算()
    End Sub

    ''' <summary>
    ''' Clicks on the header row give RowIndex -1 and are ignored. Otherwise the hidden columns feed
    ''' the fields: 0 order number, 1 supplier code, 2 required date, 3 location, 4 to 7 checker,
    ''' inquirer and their dates, 10 image code, 11 verification code, 13 discount, 14 tax flag, 15
    ''' tax rate.
    ''' </summary>
    Private Sub 已核准_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 已核准_dgv.CellContentClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        採購單號_tb.Text = 已核准_dgv(0, e.RowIndex).Value.ToString
        折扣比_tb.Text = 已核准_dgv(13, e.RowIndex).Value.ToString
        稅金計算_ch.Checked = 已核准_dgv(14, e.RowIndex).Value
        稅金比_tb.Text = 已核准_dgv(15, e.RowIndex).Value.ToString

        核對員_tb.Text = 已核准_dgv(4, e.RowIndex).Value.ToString
        核對日期_tb.Text = 已核准_dgv(5, e.RowIndex).Value.ToString
        詢價員_tb.Text = 已核准_dgv(6, e.RowIndex).Value.ToString
        尋價日期_tb.Text = 已核准_dgv(7, e.RowIndex).Value.ToString
        驗證碼1_tb.Text = 已核准_dgv(11, e.RowIndex).Value.ToString

        ' The order number's prefix picks the company text. Any other prefix leaves the previous
        ' choice in place.
        If Microsoft.VisualBasic.Left(採購單號_tb.Text, 3) = "HXI" Then
            選擇公司_cb.Text = "SAMPLE COMPANY ONE"
        ElseIf Microsoft.VisualBasic.Left(採購單號_tb.Text, 8) = "VALMELOR" Then
            選擇公司_cb.Text = "SAMPLE COMPANY TWO"
        End If
        供應商編碼_tb.Text = 已核准_dgv(1, e.RowIndex).Value.ToString
        '執行命令 
        conn.Close()
        ' PA1 passes the supplier code to the SQL helper. Only the first matching row's name is
        ' used.
        PA1 = 供應商編碼_tb.Text
        SQL_跨介面共用.SQL_行政物料採購單生成_供應商資料一()
        If dr.Read Then
            廠商_cb.Text = (dr("公司名"))
            conn.Close()
        End If
        conn.Close() '關閉資料連結 
        驗證碼_tb.Text = 已核准_dgv(11, e.RowIndex).Value.ToString
        圖片編碼_tb.Text = 已核准_dgv(10, e.RowIndex).Value.ToString
        使用地點_tb.Text = 已核准_dgv(3, e.RowIndex).Value.ToString
        需求日期_dtp.Value = 已核准_dgv(2, e.RowIndex).Value

        ' The first-level signature is found by column name, not by index. Each row read replaces
        ' the picture, so the last one stays.
        PA1 = 已核准_dgv("一級核准簽名檔編號", e.RowIndex).Value.ToString '傳輸變數
        SQL_跨介面共用.SQL_主管簽名檔管理_圖片流水號() '調用SQL內容

        簽名檔1_pb.Image = Nothing
        Do While dr.Read '執行讀取
            Dim Data As Byte() = New Byte(-1) {}
            Data = dr("簽名檔圖片")

            ' The stream is left open because Image.FromStream needs it for as long as the image
            ' is used.
            Dim ms As New MemoryStream(Data)
            簽名檔1_pb.Image = Image.FromStream(ms)
        Loop
        conn.Close()
        簽名檔1_pb.SizeMode = PictureBoxSizeMode.Zoom


        Set_明細清單()

        '生成二維條碼 
        Dim 舊圖1 As Image = QRCode_pb.Image
        Dim 舊圖2 As Image = QRCode2_pb.Image
        QRCode_pb.Image = Nothing
        QRCode2_pb.Image = Nothing
        If 舊圖1 IsNot Nothing Then 舊圖1.Dispose()
        If 舊圖2 IsNot Nothing Then 舊圖2.Dispose()
        ' The bitmaps match each box's current size, and Zoom mode then fits the drawn code to the
        ' box.
        QRCode_pb.Image = New Bitmap(QRCode_pb.Width, QRCode_pb.Height)
        QRCode2_pb.Image = New Bitmap(QRCode2_pb.Width, QRCode2_pb.Height)
        Dim g As Graphics = Graphics.FromImage(QRCode_pb.Image)
        Dim g2 As Graphics = Graphics.FromImage(QRCode2_pb.Image)
        ' Both codes carry the text of 驗證碼1_tb, with no quiet zone. Only the module size differs,
        ' 14 against 4.
        QRCODE.Type = DotNetBarcode.Types.QRCode '表示QR'二維碼類型'條碼型態選擇(QR CODE)
        QRCODE.QRQuitZone = 0
        QRCODE.QRWriteBar(驗證碼1_tb.Text, 0, 0, 14, g)  '包含內有"無空白邊"之10.5*10.5 pixels,寬14像素,其他會自動縮小
        QRCODE.Type = DotNetBarcode.Types.QRCode '表示QR'二維碼類型'條碼型態選擇(QR CODE)
        QRCODE.QRQuitZone = 0
        QRCODE.QRWriteBar(驗證碼1_tb.Text, 0, 0, 4, g2)
        ' The Graphics objects are released after drawing. The bitmaps stay in the picture boxes.
        g.Dispose()
        g2.Dispose()
        '畫出條碼之尺寸大小 
        QRCode_pb.SizeMode = PictureBoxSizeMode.Zoom
        QRCode2_pb.SizeMode = PictureBoxSizeMode.Zoom

    End Sub

    ''' <summary>
    ''' Fills the same fields from 已作廢_dgv using the same column indices as the approved handler.
    ''' 驗證碼1_tb and the QR codes are not redrawn here, and 簽名檔1_pb is cleared rather than loaded.
    ''' </summary>
    Private Sub 已作廢_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 已作廢_dgv.CellContentClick

        If e.RowIndex = -1 Then
            Exit Sub
        End If
        採購單號_tb.Text = 已作廢_dgv(0, e.RowIndex).Value.ToString
        折扣比_tb.Text = 已作廢_dgv(13, e.RowIndex).Value.ToString
        稅金計算_ch.Checked = 已作廢_dgv(14, e.RowIndex).Value
        稅金比_tb.Text = 已作廢_dgv(15, e.RowIndex).Value.ToString

        核對員_tb.Text = 已作廢_dgv(4, e.RowIndex).Value.ToString
        核對日期_tb.Text = 已作廢_dgv(5, e.RowIndex).Value.ToString
        詢價員_tb.Text = 已作廢_dgv(6, e.RowIndex).Value.ToString
        尋價日期_tb.Text = 已作廢_dgv(7, e.RowIndex).Value.ToString

        If Microsoft.VisualBasic.Left(採購單號_tb.Text, 3) = "HXI" Then
            選擇公司_cb.Text = "SAMPLE COMPANY ONE"
        ElseIf Microsoft.VisualBasic.Left(採購單號_tb.Text, 8) = "VALMELOR" Then
            選擇公司_cb.Text = "SAMPLE COMPANY TWO"
        End If
        簽名檔1_pb.Image = Nothing
        供應商編碼_tb.Text = 已作廢_dgv(1, e.RowIndex).Value.ToString
        '執行命令 
        conn.Close()
        PA1 = 供應商編碼_tb.Text
        SQL_跨介面共用.SQL_行政物料採購單生成_供應商資料一()
        If dr.Read Then
            廠商_cb.Text = (dr("公司名"))
            conn.Close()
        End If
        conn.Close() '關閉資料連結 
        驗證碼_tb.Text = 已作廢_dgv(11, e.RowIndex).Value.ToString
        圖片編碼_tb.Text = 已作廢_dgv(10, e.RowIndex).Value.ToString

        使用地點_tb.Text = 已作廢_dgv(3, e.RowIndex).Value.ToString
        需求日期_dtp.Value = 已作廢_dgv(2, e.RowIndex).Value

        Set_明細清單()
    End Sub

    ''' <summary>
    ''' Looks up the chosen supplier by company name and fills its code and contact fields. If
    ''' nothing matches, the fields keep their earlier values.
    ''' </summary>
    Private Sub 廠商_cb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 廠商_cb.SelectedIndexChanged
        PA1 = 廠商_cb.Text '傳輸變數
        SQL_跨介面共用.SQL_行政物料採購單生成_供應商資料二()
        ' 執行SQL
        If dr.Read Then '執行讀取

            供應商編碼_tb.Text = dr("供應商編碼")
            地址_tb.Text = dr("公司地址")
            電話_tb.Text = dr("公司電話1")
            郵件_tb.Text = dr("聯繫人1郵箱")
            傳真_tb.Text = dr("公司傳真1")

        End If
        conn.Close()

    End Sub
    ''' <summary>
    ''' Runs on every change, including an empty text. The picture is cleared first, so if no row
    ''' matches the box is left empty.
    ''' </summary>
    Private Sub 圖片編碼_tb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 圖片編碼_tb.TextChanged
        PA1 = 圖片編碼_tb.Text '傳輸變數
        SQL_跨介面共用.SQL_主管簽名檔管理_圖片流水號() '調用SQL內容
        簽名檔2_pb.Image = Nothing
        ' Each row read replaces the previous picture, so the last matching row is the one shown.
        Do While dr.Read '執行讀取
            Dim Data As Byte() = New Byte(-1) {}
            Data = dr("簽名檔圖片")

            Dim ms As New MemoryStream(Data)
            簽名檔2_pb.Image = Image.FromStream(ms)
        Loop

        conn.Close() '關閉資料連結 
        簽名檔2_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    ''' <summary>
    ''' Handles Click, not CheckedChanged, and forces this box on and the other two off, so they
    ''' work as a one-of-three choice. The setting is saved and then the line list is rebuilt, in
    ''' that order.
    ''' </summary>
    Private Sub 小間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 小間距1_ch.Click
        小間距1_ch.Checked = True
        中間距1_ch.Checked = False
        大間距1_ch.Checked = False
        MyModule1.間距設定存檔_1()
        Set_明細清單()
    End Sub

End Class
