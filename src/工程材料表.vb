Imports System.Data
Imports System.Data.SqlClient
Partial Public Class 工程材料表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Contract list. Set_合約清單 fills it from ds6, and clicking a row copies that contract into the
    ''' detail fields and loads its materials below.
    ''' </summary>
    Friend WithEvents 合約_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 縮放2_bt As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' Picking an entry here, in 工程期1_ch or in 工程執行主管_cb, reloads the contract list at once through
    ''' 查詢_bt_Click.
    ''' </summary>
    Friend WithEvents 合約編號1_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 查詢_bt As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents 關鍵字搜尋_tb As System.Windows.Forms.TextBox
    Friend WithEvents 詳細資料2_ch As System.Windows.Forms.CheckBox
    Friend WithEvents 備註_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents 保固_cb As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents 驗收完成_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents 已驗收_ch As System.Windows.Forms.CheckBox
    Friend WithEvents 合約工期_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' 工程天數_nud and 日期差異_nud are filled only by 日期計算, which recalculates them from the two date
    ''' pickers and 合約工期_nud.
    ''' </summary>
    Friend WithEvents 工程天數_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 日期差異_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 立約日期_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label414 As System.Windows.Forms.Label
    Friend WithEvents 驗收日期_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents 客戶名稱_tb As System.Windows.Forms.ComboBox
    Friend WithEvents Label375 As System.Windows.Forms.Label
    Friend WithEvents 工程名稱_中_tb As System.Windows.Forms.TextBox
    Friend WithEvents 工程名稱_英_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label378 As System.Windows.Forms.Label
    ''' <summary>
    ''' Material rows for the contract in 合約編號_tb. Set_材料明細 refills it, and only its 實際數量 column can
    ''' be edited.
    ''' </summary>
    Friend WithEvents 報價明細表_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents 合約編號_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label372 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents 列印_bt As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents 工程期1_ch As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents 工程執行主管_lb As System.Windows.Forms.Label
    Friend WithEvents 工程執行主管_cb As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Kept for the life of the form and refilled on each reload, so it is cleared rather than
    ''' replaced.
    ''' </summary>
    Private ReadOnly ds6 As DataSet
    ''' <summary>
    ''' When True, each reload shows the 工程名稱_中 column; otherwise it is hidden.
    ''' </summary>
    Private 放大 As Boolean
    ''' <summary>
    ''' Reloads the contract grid from the current filters, then hides, sizes and formats its
    ''' columns.
    ''' </summary>
    Private Sub Set_合約清單()
        合約_dgv.DataSource = Nothing
        ' Fill adds rows to a table that already exists, so without this the previous query's rows
        ' would stay in the grid.
        ds6.Clear()
        合約_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        合約_dgv.ColumnHeadersHeight = 25
        合約_dgv.AllowUserToAddRows = False
        ' These shared variables get the current filter text just before SQL_合約清單_驗收用 runs. When a
        ' blank combo entry is selected, they get an empty string.
        PA46 = 合約編號1_cb.Text
        PA47 = 工程期1_ch.Text
        PA45 = 工程執行主管_cb.Text
        SQL_合約清單_驗收用()
        ' The columns below are hidden and sized by position, so the query must keep its column
        ' order. Column 29 uses "#,##0", so 1234567 shows as 1,234,567.
        da.Fill(ds6)
        合約_dgv.DataSource = ds6.Tables(0)
        ' The data is already copied into ds6 by Fill, so the grid keeps its rows after the
        ' connection closes.
        conn.Close()
        合約_dgv.Columns(0).FillWeight = 160
        合約_dgv.Columns(1).Visible = False
        合約_dgv.Columns(2).Visible = False
        合約_dgv.Columns(3).Visible = False
        合約_dgv.Columns(4).Visible = False
        合約_dgv.Columns(5).Visible = False
        合約_dgv.Columns(6).Visible = False
        合約_dgv.Columns(7).Visible = False
        合約_dgv.Columns(8).Visible = False
        合約_dgv.Columns(9).Visible = False
        合約_dgv.Columns(10).Visible = False
        合約_dgv.Columns(11).Visible = False
        合約_dgv.Columns(12).Visible = False
        合約_dgv.Columns(13).Visible = False
        合約_dgv.Columns(14).Visible = False
        合約_dgv.Columns(15).Visible = False
        合約_dgv.Columns(16).Visible = False
        合約_dgv.Columns(17).Visible = False
        合約_dgv.Columns(18).Visible = False
        合約_dgv.Columns(19).Visible = False
        合約_dgv.Columns(20).Visible = False
        合約_dgv.Columns(21).Visible = False
        合約_dgv.Columns(22).Visible = False
        合約_dgv.Columns(23).Visible = False
        合約_dgv.Columns(24).Visible = False
        合約_dgv.Columns(25).Visible = False
        合約_dgv.Columns(26).Visible = False
        合約_dgv.Columns(27).Visible = False
        合約_dgv.Columns(28).Visible = False
        合約_dgv.Columns(29).FillWeight = 50
        合約_dgv.Columns(31).Visible = False
        合約_dgv.Columns("驗收結果").FillWeight = 40
        合約_dgv.Columns("驗收備註").Visible = False
        合約_dgv.Columns("工地驗收備註").Visible = False
        合約_dgv.Columns("驗收完成日期").Visible = False
        合約_dgv.Columns("保固期限").Visible = False
        合約_dgv.Columns("工程名稱_中").FillWeight = 300

        合約_dgv.Columns(29).DefaultCellStyle.Format = "#,##0"  '數字加逗號
        合約_dgv.Columns(29).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter  '數字欄置中

        ' AllowUserToAddRows is off above, so every row visited here is a data row.
        For i = 0 To 合約_dgv.Rows.Count - 1 Step +1
            ' Contracts with no acceptance result come back as DBNull and are set to False so they
            ' show as not accepted.
            If IsDBNull(合約_dgv.Item("驗收結果", i).Value) Then
                合約_dgv.Item("驗收結果", i).Value = False
            End If
        Next
        ' Applied after every reload because a new DataSource rebuilds the columns and their
        ' visibility.
        If 放大 = True Then
            合約_dgv.Columns("工程名稱_中").Visible = True
        Else
            合約_dgv.Columns("工程名稱_中").Visible = False
        End If
        合約_dgv.PerformLayout()
    End Sub

    ''' <summary>
    ''' Opens the form maximised inside the main MDI window, fills the filter drop-downs, then loads
    ''' the contract list once.
    ''' </summary>
    Private Sub 工程材料表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = My.Forms.HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        ' The query leaves its rows in the shared reader dr. The loop below must read them all
        ' before conn.Close.
        SQL_業務系統管理.SQL合約條件讀取()
        合約編號1_cb.Items.Clear()
        合約編號1_cb.Items.Add("")
        While dr.Read()
            合約編號1_cb.Items.Add(dr("約號甲方"))
        End While
        conn.Close()
        ' Manager names start with a blank entry, the same way as the contract numbers, so the
        ' filter can be set back to an empty string.
        SQL_工程系統管理.SQL執行主管下拉()
        工程執行主管_cb.Items.Clear()
        工程執行主管_cb.Items.Add("")
        While dr.Read()
            工程執行主管_cb.Items.Add(dr("姓名").ToString)
        End While
        conn.Close()
        Set_合約清單()
    End Sub

    Private Sub 工程材料表_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        SQL_Module.MyModule1.虛擬桌面開啟()
    End Sub

    ''' <summary>
    ''' Shared by the search button and the three filter drop-downs, so any change of filter
    ''' requeries the database and then reapplies the keyword.
    ''' </summary>
    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click, 合約編號1_cb.SelectedIndexChanged, 工程期1_ch.SelectedIndexChanged, 工程執行主管_cb.SelectedIndexChanged
        Set_合約清單()
        ' 關鍵字搜尋_tb narrows the loaded list to rows whose number or project name holds the word.
        Dim 字 As String = 關鍵字搜尋_tb.Text.Replace("'", "''")
        ' Single quotes are doubled so a word such as O'Brien becomes O''Brien inside the filter
        ' literal. An empty keyword clears the filter and shows every loaded row.
        ds6.Tables(0).DefaultView.RowFilter = If(字 = "", "", "合約編號 LIKE '%" & 字 & "%' OR 工程名稱_中 LIKE '%" & 字 & "%'")
    End Sub

    ''' <summary>
    ''' Switches the contract grid between normal and wide by 400 pixels. For example, an 800-wide
    ''' grid becomes 1200 and shows 工程名稱_中, and the next click brings it back to 800 and hides the
    ''' column.
    ''' </summary>
    Private Sub 縮放2_bt_Click(sender As Object, e As EventArgs) Handles 縮放2_bt.Click
        Dim Bigger As Integer, Smaller As Integer
        Bigger = 合約_dgv.Size.Width
        Smaller = 合約_dgv.Size.Height
        If 放大 = True Then
            合約_dgv.Size = New Point((Bigger - 400), (Smaller))
            放大 = False
            合約_dgv.Columns.Item("工程名稱_中").Visible = False
        Else
            合約_dgv.Size = New Point(Bigger + 400, Smaller)
            放大 = True
            合約_dgv.Columns.Item("工程名稱_中").Visible = True
        End If
        合約_dgv.PerformLayout()
        合約_dgv.BringToFront()
    End Sub

    ''' <summary>
    ''' Clicks on the header row give RowIndex -1 and are ignored.
    ''' </summary>
    Private Sub 合約_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 合約_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        Dim 列 As DataGridViewRow = 合約_dgv.Rows(e.RowIndex)
        合約編號_tb.Text = 列.Cells("合約編號").Value.ToString
        客戶名稱_tb.Text = 列.Cells("客戶名稱").Value.ToString
        工程名稱_中_tb.Text = 列.Cells("工程名稱_中").Value.ToString
        工程名稱_英_tb.Text = 列.Cells("工程名稱_英").Value.ToString
        合約工期_nud.Value = Val(列.Cells("工期").Value.ToString)
        ' When the contract has no valid signing date, the picker keeps the date of the previously
        ' selected contract.
        If IsDate(列.Cells("立約日期").Value) Then 立約日期_dtp.Value = CDate(列.Cells("立約日期").Value)
        已驗收_ch.Checked = 列.Cells("驗收結果").Value
        ' A contract that is not yet accepted shows today in both acceptance pickers, so the day
        ' counts below run up to today.
        If IsDate(列.Cells("驗收完成日期").Value) Then
            驗收日期_dtp.Value = CDate(列.Cells("驗收完成日期").Value)
            驗收完成_dtp.Value = CDate(列.Cells("驗收完成日期").Value)
        Else
            驗收日期_dtp.Value = Today
            驗收完成_dtp.Value = Today
        End If
        保固_cb.Text = 列.Cells("保固期限").Value.ToString
        備註_tb.Text = 列.Cells("驗收備註").Value.ToString
        日期計算()
        ' Uses the contract number set a few lines above, so it must stay after that assignment.
        Set_材料明細()
        ' Clicking the toggle narrows a widened grid again, so the detail fields are not covered
        ' after a selection.
        If 放大 = True Then
            縮放2_bt.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' 工程天數 counts the days from signing to acceptance; 日期差異 is how far that runs over the
    ''' contract period (negative when it finishes early).
    ''' </summary>
    Private Sub 日期計算()
        ' .Date drops the time of day. Signing on the 1st and accepting on the 31st of the same
        ' month gives 30 days, and with a 25-day 工期 日期差異 becomes 5. The clamp keeps 天數 inside
        ' 工程天數_nud's range, because a NumericUpDown throws when given a value outside it.
        Dim 天數 As Integer = CInt((驗收日期_dtp.Value.Date - 立約日期_dtp.Value.Date).TotalDays)
        天數 = Math.Max(CInt(工程天數_nud.Minimum), Math.Min(CInt(工程天數_nud.Maximum), 天數))
        工程天數_nud.Value = 天數
        日期差異_nud.Value = 天數 - 合約工期_nud.Value
    End Sub

    ''' <summary>
    ''' Both pickers share this handler, so changing either date updates the day counts immediately.
    ''' </summary>
    Private Sub 驗收日期_dtp_ValueChanged(sender As Object, e As EventArgs) Handles 驗收日期_dtp.ValueChanged, 立約日期_dtp.ValueChanged
        日期計算()
    End Sub

    ''' <summary>
    ''' Reloads the material grid for the contract in 合約編號_tb. It then locks every column except
    ''' 實際數量 and reapplies the detail-column choice.
    ''' </summary>
    Private Sub Set_材料明細()
        報價明細表_dgv.DataSource = Nothing
        ' A new DataSet on each load, so unlike ds6 it needs no Clear.
        Dim ds As New DataSet
        報價明細表_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        報價明細表_dgv.ColumnHeadersHeight = 25
        報價明細表_dgv.AllowUserToAddRows = False
        SQL_工程系統管理.SQL_工程材料表_材料明細(合約編號_tb.Text)
        da.Fill(ds)
        報價明細表_dgv.DataSource = ds.Tables(0)
        conn.Close()
        ' Only the actual quantity is edited here; CellEndEdit saves it.
        For Each c As DataGridViewColumn In 報價明細表_dgv.Columns
            ' Every column except 實際數量 is read-only.
            c.ReadOnly = c.Name <> "實際數量"
        Next
        報價明細表_dgv.Columns("流水號").Visible = False
        報價明細表_dgv.Columns("DESCRIPTION").FillWeight = 300
        詳細資料2_ch_Click(詳細資料2_ch, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Shows or hides 排序, 料號 and REMARKS. Set_材料明細 also calls it after each reload, because binding
    ''' a new table recreates those columns. With no columns bound yet, there is nothing to change.
    ''' </summary>
    Private Sub 詳細資料2_ch_Click(sender As Object, e As EventArgs) Handles 詳細資料2_ch.Click
        If 報價明細表_dgv.Columns.Count = 0 Then
            Exit Sub
        End If
        報價明細表_dgv.Columns("排序").Visible = 詳細資料2_ch.Checked
        報價明細表_dgv.Columns("料號").Visible = 詳細資料2_ch.Checked
        報價明細表_dgv.Columns("REMARKS").Visible = 詳細資料2_ch.Checked
    End Sub

    Private Sub 報價明細表_dgv_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles 報價明細表_dgv.CellEndEdit
        ' Only edits to 實際數量 are saved. Any other column end is ignored.
        If e.RowIndex = -1 OrElse 報價明細表_dgv.Columns(e.ColumnIndex).Name <> "實際數量" Then
            Exit Sub
        End If
        Dim 數量 As String = 報價明細表_dgv.Rows(e.RowIndex).Cells("實際數量").Value.ToString
        ' A non-numeric entry shows a message in the language set by 系統語言. The grid is then
        ' reloaded, which throws away the typed text and shows the stored values again.
        If IsNumeric(數量) = False Then
            MsgBox(If(系統語言 = "繁體中文", "你輸入的不是數字!!", "yang kamu masukkan bukan angka!!"))
            Set_材料明細()
            Exit Sub
        End If
        ' The row is located by its hidden 流水號, and the text is stored as a number, so "12.5" is
        ' saved as 12.5.
        SQL_工程系統管理.SQL_工程材料表_實際數量修改(報價明細表_dgv.Rows(e.RowIndex).Cells("流水號").Value.ToString, CDbl(數量))
        conn.Close()
    End Sub

    ''' <summary>
    ''' Sends the selected contract and its material grid to a new Excel workbook and leaves Excel
    ''' open for the user to print or save.
    ''' </summary>
    Private Sub 列印_bt_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click
        If 合約編號_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "沒有選擇合約!!", "Silakan pilih kontrak!!"))
            Exit Sub
        End If
        ' Excel is started through COM with CreateObject, so it must be installed on the machine.
        Dim xlApp As Microsoft.Office.Interop.Excel.Application = CreateObject("Excel.Application")
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook = xlApp.Workbooks.Add()
        Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet = xlBook.Worksheets.Add()
        ' Rows 1 to 5 hold the contract heading, and row 6 is left empty.
        xlSheet.Cells(1, 1) = "工程材料表"
        xlSheet.Cells(2, 1) = "合約編號 : " & 合約編號_tb.Text
        xlSheet.Cells(3, 1) = "客戶名稱 : " & 客戶名稱_tb.Text
        xlSheet.Cells(4, 1) = "工程名稱 : " & 工程名稱_中_tb.Text
        xlSheet.Cells(5, 1) = "立約日期 : " & 立約日期_dtp.Value.ToString("yyyy/MM/dd")
        Dim 欄 As Integer = 0
        ' Only visible columns are exported, and 欄 counts only those. Hidden columns such as 流水號
        ' therefore leave no gap. With 排序 hidden, the first visible column still goes to column 1.
        For Each c As DataGridViewColumn In 報價明細表_dgv.Columns
            If c.Visible Then
                欄 += 1
                xlSheet.Cells(7, 欄) = c.HeaderText
                For i As Integer = 0 To 報價明細表_dgv.Rows.Count - 1
                    ' Row i of the grid goes to sheet row 8 + i, so the first data row lands on
                    ' row 8 under the headers on row 7.
                    xlSheet.Cells(8 + i, 欄) = 報價明細表_dgv.Rows(i).Cells(c.Index).Value.ToString
                Next
            End If
        Next
        ' Excel is shown only after every cell is written. The workbook is not saved here.
        xlApp.Visible = True
    End Sub
End Class
