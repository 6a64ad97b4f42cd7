' Runs the grid clicks, vendor lookups and returns of purchase order lines for the sample purchase
' order editing form. Clicking a requisition row puts the form in create mode ("A") and stores
' that row's number, inquirer and date. Clicking a purchase order row puts it in edit/return mode
' ("B") and fills the header fields from that row. Database work goes through shared module
' variables (PA…, NU1, BL1), which are set just before each SQL routine runs; results are read
' from the shared reader dr, and the shared connection conn is closed afterwards. Discount, tax
' and detail check edits recompute the total, and create and return passes end by refreshing both
' lists.
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
Imports DotNetBarcode
Imports System.Data.SqlClient

Partial Public Class 樣品採購單編輯
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled from columns 0, 3 and 4 on a requisition row click; 確定新增 and 確定退回 pass them on as
    ''' PA6, PA4 and PA5.
    ''' </summary>
    Private QQQ1 As String '請採單據編號
    Private QQQ2 As String '詢價員
    Private QQQ3 As String '詢價日期
    ''' <summary>
    ''' Set to "A" by a requisition row click and to "B" by a purchase order row click.
    ''' </summary>
    Private 採購選擇 As String  '控制表頭的新增與修改執行狀況 
    ''' <summary>
    ''' Eight messages. Index 0 is missing fields on create, 1 is create done, 4 is missing fields
    ''' on return, 5 is every row checked, 6 is full return and 7 is partial return.
    ''' </summary>
    Private ReadOnly 對話框(7) As String
    ''' <summary>
    ''' Set once a selection starts outside column 8, so Ctrl/Shift extensions of that selection
    ''' keep showing 0.
    ''' </summary>
    Private 已超出 As Boolean

    Friend WithEvents 請購單_dgv As DataGridView
    Friend WithEvents 郵件_tb As TextBox
    Friend WithEvents 地址_tb As TextBox
    Friend WithEvents 電話_tb As TextBox
    Friend WithEvents 採購單號_tb As TextBox
    Friend WithEvents 使用地點_tb As TextBox
    Friend WithEvents 需求日期_dtp As DateTimePicker
    Friend WithEvents 選擇公司_cb As ComboBox
    Friend WithEvents 明細_dgv As DataGridView
    Friend WithEvents 廠商_cb As ComboBox
    Friend WithEvents 供應商編碼_tb As TextBox
    Friend WithEvents 採購單_dgv As DataGridView
    Friend WithEvents 傳真_tb As TextBox
    Friend WithEvents 折扣比_tb As TextBox
    Friend WithEvents 稅金計算_ch As CheckBox
    Friend WithEvents 稅金比_tb As TextBox
    Friend WithEvents 列印成詢價單_bt As Button
    Friend WithEvents 尋價日期_tb As TextBox
    Friend WithEvents 詢價員_tb As TextBox
    Friend WithEvents 核對日期_tb As TextBox
    Friend WithEvents 核對員_tb As TextBox
    Friend WithEvents 類別管理_cb As ComboBox
    Friend WithEvents 供應商簡稱_tb As TextBox
    Friend WithEvents 修改的採購單存檔_bt As Button
    Friend WithEvents 生成採購單_bt As Button
    Friend WithEvents 退回請購訂單_bt As Button
    Friend WithEvents 小間距1_ch As CheckBox
    Friend WithEvents 中間距1_ch As CheckBox
    Friend WithEvents 大間距1_ch As CheckBox

    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        ' Any key press resets the idle counter, and switching the main form's timer off and on
        ' restarts its interval from zero.
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub




    ''' <summary>
    ''' Sums the selected amount cells into the status bar total, but only when the first selected
    ''' cell is in column 8. A selection that starts elsewhere sets 已超出, and a Ctrl or Shift selection
    ''' keeps the total at 0; a single cell or a selection made without them clears the flag.
    ''' </summary>
    Private Sub 明細_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 明細_dgv.MouseUp
        If 明細_dgv.SelectedCells.Count = 1 OrElse (ModifierKeys And (Keys.Control Or Keys.Shift)) = Keys.None Then
            已超出 = False
        End If
        If 明細_dgv.SelectedCells.Count > 0 Then
            If 明細_dgv.SelectedCells(0).ColumnIndex = 8 Then
                If 已超出 = False Then
                    Dim 累加 As Double = 0
                    For 逐加 As Integer = 0 To 明細_dgv.SelectedCells.Count - 1
                        Dim data1 As String = ""
                        Dim data As String = 明細_dgv.Rows(明細_dgv.SelectedCells(逐加).RowIndex).Cells(明細_dgv.SelectedCells(逐加).ColumnIndex).Value
                        ' Rebuilds the text without thousands separators. The first character is
                        ' kept as is and later commas are dropped, so "1,234,500" becomes
                        ' "1234500" and Val gives 1234500. An empty cell skips the loop, and
                        ' Val("") adds 0.
                        For j As Integer = 1 To Len(data)
                            If j = 1 Then
                                data1 = Microsoft.VisualBasic.Left(data, j)
                            Else
                                If Mid(data, j, 1) <> "," Then data1 = data1 & Mid(data, j, 1)
                            End If
                        Next j
                        累加 += Val(data1)
                    Next 逐加
                    ' For example, cells 1234.6 and 100 sum to 1334.6, which is shown as "Total :
                    ' 1,335".
                    HX_VALMELOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(累加, "#,##0")
                Else
                    HX_VALMELOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(0, "#,##0")
                End If
            Else
                已超出 = True
                HX_VALMELOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(0, "#,##0")
            End If
        End If
    End Sub

    ''' <summary>
    ''' A content click in the detail grid, such as toggling a row's check box, can change what the
    ''' total includes, so it is recomputed.
    ''' </summary>
    Private Sub 明細_dgv_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 明細_dgv.CellContentClick
        Call 總金額計算()
    End Sub

    Private Sub 請購單_dgv_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 請購單_dgv.CellContentClick
        生成採購單_bt.Enabled = True
        修改的採購單存檔_bt.Enabled = False
        選擇公司_cb.Enabled = True
        採購選擇 = "A"
        退回請購訂單_bt.Enabled = False
        列印成詢價單_bt.Enabled = False
        ' A header click (row -1) keeps the previous QQQ values and field defaults, but the
        ' buttons still switch to create mode and the detail list still reloads.
        If e.RowIndex = -1 Then
        Else

            ' When a real row is clicked, the new order starts with discount 0, tax on at 10 and
            ' an empty PO number for the user to fill in.
            QQQ1 = 請購單_dgv.Item(0, e.RowIndex).Value.ToString '單據編號
            QQQ2 = 請購單_dgv.Item(3, e.RowIndex).Value.ToString '採購員（詢價員）
            QQQ3 = 請購單_dgv.Item(4, e.RowIndex).Value.ToString '詢價日期
            折扣比_tb.Text = "0"
            稅金計算_ch.Checked = True
            稅金比_tb.Text = "10"
            採購單號_tb.Text = ""
        End If
        ' Reloads the detail grid after QQQ1 has been set.
        Call Set_明細清單()
    End Sub

    Private Sub 採購單_dgv_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 採購單_dgv.CellContentClick
        生成採購單_bt.Enabled = False
        修改的採購單存檔_bt.Enabled = True
        選擇公司_cb.Enabled = False
        採購選擇 = "B"
        退回請購訂單_bt.Enabled = True
        列印成詢價單_bt.Enabled = True
        ' Buttons are already in mode B here, even though a header click loads nothing.
        If e.RowIndex = -1 Then
            Exit Sub
        Else
            類別管理_cb_下拉表單資料載入()
            ' PA is read by the vendor dropdown loader. It is cleared here, whereas the category
            ' handler sets it to the selected category's code.
            PA = ""
            Call 廠商_cb_下拉表單資料載入()

            採購單號_tb.Text = 採購單_dgv.Item(0, e.RowIndex).Value.ToString
            折扣比_tb.Text = 採購單_dgv.Item(13, e.RowIndex).Value.ToString
            稅金計算_ch.Checked = 採購單_dgv.Item(14, e.RowIndex).Value
            稅金比_tb.Text = 採購單_dgv.Item(15, e.RowIndex).Value.ToString

            核對員_tb.Text = 採購單_dgv.Item(4, e.RowIndex).Value.ToString
            核對日期_tb.Text = 採購單_dgv.Item(5, e.RowIndex).Value.ToString
            詢價員_tb.Text = 採購單_dgv.Item(6, e.RowIndex).Value.ToString
            尋價日期_tb.Text = 採購單_dgv.Item(7, e.RowIndex).Value.ToString

            ' The company follows the PO number prefix: "HXI" is checked first, then "VALMELOR";
            ' any other prefix leaves the combo text unchanged.
            If Microsoft.VisualBasic.Left(採購單號_tb.Text, 3) = "HXI" Then
                選擇公司_cb.Text = "NORTHWIND MANUFACTURING CO"
            ElseIf Microsoft.VisualBasic.Left(採購單號_tb.Text, 8) = "VALMELOR" Then
                選擇公司_cb.Text = "CONTOSO TRADING CO"
            End If

            供應商編碼_tb.Text = 採購單_dgv.Item(1, e.RowIndex).Value.ToString
            ' The shared connection is closed before the vendor lookup reuses it; the lookup is
            ' keyed by PA1, the vendor code.
            conn.Close()
            PA1 = 供應商編碼_tb.Text
            SQL_行政物料採購單生成_供應商資料一()
            ' If no vendor matches, 廠商_cb keeps its previous text; conn is closed on both paths.
            If dr.Read Then
                廠商_cb.Text = dr.Item("公司名")
                conn.Close()
            End If
            conn.Close()

            使用地點_tb.Text = 採購單_dgv.Item(3, e.RowIndex).Value.ToString
            需求日期_dtp.Value = 採購單_dgv.Item(2, e.RowIndex).Value
            ' The detail list is reloaded last, after every header field has been filled from the
            ' clicked row.
            Call Set_明細清單()
        End If
    End Sub

    ''' <summary>
    ''' DTP and DTP1 hold today in "yyyy/MM/dd" and "yyyyMMdd", and DTP2 holds the required date.
    ''' Create and return call this first so the SQL routines see current values.
    ''' </summary>
    Private Sub Set_日期格式轉換()
        DTP = Format(Today, "yyyy/MM/dd")
        DTP1 = Format(Today, "yyyyMMdd")
        DTP2 = Format(需求日期_dtp.Value, "yyyy/MM/dd")
    End Sub

    '取得供應商類別管理_資料

    Private Sub 類別管理_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 類別管理_cb.SelectedIndexChanged
        ' Looks up the category by name, puts its code in 供應商簡稱_tb (empty if none is found), and
        ' passes that code as PA to filter the vendor dropdown.
        PA20 = 類別管理_cb.Text
        SQL_供應商類別管理_查詢()
        If dr.Read Then
            供應商簡稱_tb.Text = dr.Item("編碼").ToString
        Else
            供應商簡稱_tb.Text = ""
        End If
        PA = 供應商簡稱_tb.Text
        Call 廠商_cb_下拉表單資料載入()

    End Sub

    Private Sub 廠商_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 廠商_cb.SelectedIndexChanged
        ' Looks up the vendor by name. If nothing is found, the contact fields keep the values of
        ' the previous vendor.
        PA1 = 廠商_cb.Text
        SQL_建築物料採購單生成_供應商資料二()
        If dr.Read Then
            供應商編碼_tb.Text = dr.Item("供應商編碼")
            地址_tb.Text = dr.Item("公司地址")
            電話_tb.Text = dr.Item("公司電話1")
            郵件_tb.Text = dr.Item("聯繫人1郵箱")
            傳真_tb.Text = dr.Item("公司傳真1")
        End If
        conn.Close()
    End Sub

    ''' <summary>
    ''' The discount, tax check box and tax rate handlers all recompute the total on every change,
    ''' including partial typing.
    ''' </summary>
    Private Sub 折扣比_tb_TextChanged(sender As Object, e As EventArgs) Handles 折扣比_tb.TextChanged
        Call 總金額計算()
    End Sub

    Private Sub 稅金計算_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 稅金計算_ch.CheckedChanged
        Call 總金額計算()
    End Sub

    Private Sub 稅金比_tb_TextChanged(sender As Object, e As EventArgs) Handles 稅金比_tb.TextChanged
        Call 總金額計算()
    End Sub

    Private Sub 確定新增()
        Call Set_日期格式轉換()  '日期格式轉換
        ' Precondition: a PO number, a vendor code and at least one detail row are all needed
        ' before anything is written.
        If 採購單號_tb.Text = "" Or 供應商編碼_tb.Text = "" Or 明細_dgv.Rows.Count = 0 Then
            MsgBox(對話框(0))
            Exit Sub
        End If
        '====控制表頭==============================================================
        PA1 = 採購單號_tb.Text
        PA2 = 供應商編碼_tb.Text
        PA3 = 使用地點_tb.Text
        PA4 = QQQ2
        PA5 = QQQ3
        PA6 = QQQ1
        PA7 = 折扣比_tb.Text
        BL1 = 稅金計算_ch.Checked
        PA8 = 稅金比_tb.Text

        ' Inserts the PO header first, then updates the requisition header status; both read the
        ' PA1–PA8 and BL1 values set above.
        Call SQL_樣品採購單控制表_新增()  '新增採購單-表頭
        Call SQL_樣品請購單控制表_轉採修改()  '修改請購單-單據狀態-表頭

        conn.Close()

        '====明細表==============================================================
        Dim 最後列 As Integer = 明細_dgv.Rows.Count - 1
        ' Only rows whose 表頭(28) check is True become PO lines. Reusing PA2 and the others per row
        ' is harmless because the header routines have already run. The progress bar gets the row
        ' count on each pass.
        For i As Integer = 0 To 最後列
            資料數 = 明細_dgv.Rows.Count
            Call MyModule1.進度條()
            If 明細_dgv.Rows(i).Cells(全域變數.表頭(28)).Value = True Then
                PA9 = 明細_dgv.Rows(i).Cells(全域變數.表頭(28)).Value
                PA2 = 明細_dgv.Rows(i).Cells(全域變數.表頭(18)).Value
                PA3 = 明細_dgv.Rows(i).Cells(全域變數.表頭(11)).Value
                PA4 = 明細_dgv.Rows(i).Cells(全域變數.表頭(12)).Value
                PA5 = 明細_dgv.Rows(i).Cells(全域變數.表頭(13)).Value
                PA6 = 明細_dgv.Rows(i).Cells(全域變數.表頭(14)).Value
                NU1 = 明細_dgv.Rows(i).Cells(全域變數.表頭(15)).Value
                PA8 = 明細_dgv.Rows(i).Cells(全域變數.表頭(16)).Value
                PA10 = 明細_dgv.Rows(i).Cells(全域變數.表頭(26)).Value
                PA11 = 明細_dgv.Rows(i).Cells(全域變數.表頭(19)).Value

                Call SQL_樣品請購單明細表_轉採修改() '修改請購單-單據狀態-明細
                Call SQL_樣品採購單明細表_新增()  '新增採購單-明細

                conn.Close()
            End If
        Next

        ' Both lists are refreshed so the new order appears and the requisition shows its changed
        ' status.
        Call Set_清單1() '樣品採購單有效的控制表內容自動帶入----更新
        Call Set_清單2() '請採購系統管理-----更新

        MsgBox(對話框(1))
        ' Resets the progress bar and its counter for the next run.
        HX_VALMELOR_ERP_SYS.ToolStripProgressBar1.Value = 0
        最終數 = 0

    End Sub

    Private Sub 確定退回()
        Call Set_日期格式轉換()  '日期格式轉換
        ''檢查是否有確定生成採購單
        Dim 未勾選數 As Integer
        If 採購單號_tb.Text = "" Or 供應商編碼_tb.Text = "" Or 明細_dgv.Rows.Count = 0 Then
            MsgBox(對話框(4))
            Exit Sub
        Else
            Dim 總列 As Integer = 明細_dgv.Rows.Count - 1
            For i As Integer = 0 To 總列
                ' Counts unchecked rows to decide between a full and a partial return.
                If 明細_dgv.Rows(i).Cells(全域變數.表頭(28)).Value = False Then
                    未勾選數 += 1
                End If
            Next
            ' Every row is unchecked, so the whole order goes back. For example, 5 rows with 0
            ' checked gives 未勾選數 = 5, so the header is deleted and the requisition header status
            ' is updated.
            If 明細_dgv.Rows.Count = 未勾選數 Then
                '====控制表頭==============================================================
                PA1 = 採購單號_tb.Text
                PA2 = 供應商編碼_tb.Text
                PA3 = 使用地點_tb.Text
                PA4 = QQQ2
                PA5 = QQQ3
                PA6 = QQQ1
                PA7 = 折扣比_tb.Text
                BL1 = 稅金計算_ch.Checked
                PA8 = 稅金比_tb.Text

                Call SQL_樣品採購單控制表_刪除()  '刪除採購單-表頭
                Call SQL_樣品請購單控制表_退採修改()  '修改請購單-單據狀態-表頭

                conn.Close()

                '====明細表==============================================================
                Dim jj As Integer = 明細_dgv.Rows.Count - 1
                For ii As Integer = 0 To jj
                    資料數 = 明細_dgv.Rows.Count
                    Call MyModule1.進度條()
                    ' PA9 carries the row's False into the same detail update that create uses;
                    ' PA2 here comes from the column named 樣品請購單號 instead of 表頭(18).
                    If 明細_dgv.Rows(ii).Cells(全域變數.表頭(28)).Value = False Then
                        PA9 = 明細_dgv.Rows(ii).Cells(全域變數.表頭(28)).Value
                        PA2 = 明細_dgv.Rows(ii).Cells("樣品請購單號").Value
                        PA3 = 明細_dgv.Rows(ii).Cells(全域變數.表頭(11)).Value
                        PA4 = 明細_dgv.Rows(ii).Cells(全域變數.表頭(12)).Value
                        PA5 = 明細_dgv.Rows(ii).Cells(全域變數.表頭(13)).Value
                        PA6 = 明細_dgv.Rows(ii).Cells(全域變數.表頭(14)).Value
                        NU1 = 明細_dgv.Rows(ii).Cells(全域變數.表頭(15)).Value
                        PA8 = 明細_dgv.Rows(ii).Cells(全域變數.表頭(16)).Value
                        PA10 = 明細_dgv.Rows(ii).Cells(全域變數.表頭(26)).Value
                        Call SQL_樣品請購單明細表_轉採修改() '修改請購單-單據狀態-明細
                        Call SQL_樣品採購單明細表_刪除1()  '刪除採購單-明細

                        conn.Close()
                    End If
                Next

                Call Set_清單1() '樣品採購單有效的控制表內容自動帶入----更新
                Call Set_清單2() '請採購系統管理-----更新

                MsgBox(對話框(6))
                HX_VALMELOR_ERP_SYS.ToolStripProgressBar1.Value = 0
                最終數 = 0

            ElseIf 明細_dgv.Rows.Count > 未勾選數 Then
                ' Partial return. For example, 5 rows with 2 checked leaves 3 unchecked: only
                ' those 3 detail lines are deleted, and the PO header and requisition header are
                ' left as they are.
                PA1 = 採購單號_tb.Text

                Dim jj As Integer = 明細_dgv.Rows.Count - 1
                For ii As Integer = 0 To jj
                    資料數 = 明細_dgv.Rows.Count
                    Call MyModule1.進度條()
                    If 明細_dgv.Rows(ii).Cells(全域變數.表頭(28)).Value = False Then
                        PA9 = 明細_dgv.Rows(ii).Cells(全域變數.表頭(28)).Value
                        PA2 = 明細_dgv.Rows(ii).Cells("樣品請購單號").Value
                        PA3 = 明細_dgv.Rows(ii).Cells(全域變數.表頭(11)).Value
                        PA4 = 明細_dgv.Rows(ii).Cells(全域變數.表頭(12)).Value
                        PA5 = 明細_dgv.Rows(ii).Cells(全域變數.表頭(13)).Value
                        PA6 = 明細_dgv.Rows(ii).Cells(全域變數.表頭(14)).Value
                        NU1 = 明細_dgv.Rows(ii).Cells(全域變數.表頭(15)).Value
                        PA8 = 明細_dgv.Rows(ii).Cells(全域變數.表頭(16)).Value
                        PA10 = 明細_dgv.Rows(ii).Cells(全域變數.表頭(26)).Value

                        Call SQL_樣品請購單明細表_轉採修改() '修改請購單-單據狀態-明細
                        Call SQL_樣品採購單明細表_刪除1()  '刪除採購單-明細

                        conn.Close()
                    End If
                Next

                Call Set_清單1() '樣品採購單有效的控制表內容自動帶入----更新
                Call Set_清單2() '請採購系統管理-----更新

                MsgBox(對話框(7))
                HX_VALMELOR_ERP_SYS.ToolStripProgressBar1.Value = 0
                最終數 = 0
            ElseIf 明細_dgv.Rows.Count < 未勾選數 Then
                MsgBox(對話框(4))
                Exit Sub
            End If
        End If

    End Sub

    Private Sub 退回請購訂單_bt_Click(sender As Object, e As EventArgs) Handles 退回請購訂單_bt.Click
        ''檢查是否有確定生成採購單
        Dim 選擇 As Boolean
        ' The loop stops at the first unchecked row, so 選擇 ends False if any row is unchecked. An
        ' empty grid never enters the loop, leaves 選擇 False, and 確定退回 then shows 對話框(4).
        Dim 最後列 As Integer = 明細_dgv.Rows.Count - 1
        For i As Integer = 0 To 最後列
            選擇 = 明細_dgv.Rows(i).Cells(全域變數.表頭(28)).Value
            If 選擇 = False Then
                Exit For
            End If
        Next
        If 選擇 = False Then
            Call 確定退回()
            Call Set_明細清單()
        Else
            ' Every row is still checked, so there is nothing to return.
            MsgBox(對話框(5))
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' This is a Click handler despite its name. The three boxes are forced to act as one choice,
    ''' the spacing is saved through MyModule1, and the detail list is reloaded to apply it.
    ''' </summary>
    Private Sub 小間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 小間距1_ch.Click
        小間距1_ch.Checked = True
        中間距1_ch.Checked = False
        大間距1_ch.Checked = False
        Call MyModule1.間距設定存檔_1()
        Call Set_明細清單()
    End Sub

    Private Sub 中間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中間距1_ch.Click
        小間距1_ch.Checked = False
        中間距1_ch.Checked = True
        大間距1_ch.Checked = False
        Call MyModule1.間距設定存檔_2()
        Call Set_明細清單()
    End Sub

    Private Sub 大間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 大間距1_ch.Click
        小間距1_ch.Checked = False
        中間距1_ch.Checked = False
        大間距1_ch.Checked = True
        Call MyModule1.間距設定存檔_3()
        Call Set_明細清單()
    End Sub

End Class
