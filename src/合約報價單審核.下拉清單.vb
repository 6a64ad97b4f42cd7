Partial Public Class 合約報價單審核
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Header texts for the trial-sheet columns. Set_試算明細表 reads indexes 1 to 40 only, one for each
    ''' floor/loop column.
    ''' </summary>
    Dim 合約試算表頭(40) As String

#Region "下拉清單與明細"
    ''' <summary>
    ''' Each of these five wrappers binds one payment-stage grid to its own dataset. The caller sets
    ''' PA to the contract key and PA1 to the stage number first, as 合約讀取 does.
    ''' </summary>
    Private Sub Set_合約明細1()
        Set_合約明細(第1期_dgv, ds7)
    End Sub
    Private Sub Set_合約明細2()
        Set_合約明細(第2期_dgv, ds8)
    End Sub
    Private Sub Set_合約明細3()
        Set_合約明細(第3期_dgv, ds9)
    End Sub
    Private Sub Set_合約明細4()
        Set_合約明細(第4期_dgv, ds10)
    End Sub
    Private Sub Set_合約明細5()
        Set_合約明細(第5期_dgv, ds11)
    End Sub

    ''' <summary>
    ''' Clearing ds4 before the fill keeps rows from the previously loaded contract or sheet from
    ''' piling up in the grid.
    ''' </summary>
    Private Sub Set_試算明細表()
        試算表_dgv.DataSource = Nothing
        ds4.Clear()
        試算表_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        試算表_dgv.ColumnHeadersHeight = 25
        試算表_dgv.AllowUserToAddRows = False
        ' The query reads the contract and sheet keys from PA and PA2, so both must be set before
        ' the call.
        PA = 合約編號_tb.Text
        PA2 = 表號_tb.Text
        SQL_業務系統管理.SQL_合約試算明細表查詢()
        da.Fill(ds4)
        試算表_dgv.DataSource = ds4.Tables(0)
        conn.Close()
        試算表_dgv.Columns(0).Visible = False
        試算表_dgv.Columns(1).FillWeight = 80
        試算表_dgv.Columns(2).FillWeight = 120
        試算表_dgv.Columns(1).ReadOnly = True
        試算表_dgv.Columns(2).ReadOnly = True
        ' Columns 3 to 42 are the 40 floors/loops; their headers come from 合約試算表頭(1..40).
        For i As Integer = 1 To 40
            試算表_dgv.Columns(i + 2).HeaderText = 合約試算表頭(i)
            試算表_dgv.Columns(i + 2).FillWeight = 30
            試算表_dgv.Columns(i + 2).Visible = i <= 試算控制表_dgv.Rows.Count
        Next
        試算表_dgv.Columns("Total").ReadOnly = True
        試算表_dgv.Columns("Total").DefaultCellStyle.Format = "#,##0.##"
        ' Totals are recalculated once the new rows and column headers are in place.
        Call 試算表計算()
    End Sub

    ''' <summary>
    ''' Each dropdown loader follows the same pattern. It runs a shared query, reads the shared
    ''' reader to the end, and then closes the shared connection so the next query can reuse it.
    ''' </summary>
    Private Sub 合約試算分下拉清單()
        PA = 合約編號_tb.Text
        SQL_業務系統管理.SQL_合約試算分表查詢()
        試算表_cb.Items.Clear()
        Do While dr.Read = True
            試算表_cb.Items.Add(dr.Item("試算表"))
        Loop
        conn.Close()
    End Sub
    Private Sub 合約試算控制下拉清單()
        PA = 合約編號_tb.Text
        PA2 = 表號_tb.Text
        SQL_業務系統管理.SQL_合約試算控制表查詢()
        樓層_迴路_cb.Items.Clear()
        Do While dr.Read = True
            樓層_迴路_cb.Items.Add(dr.Item("樓層/迴路"))
        Loop
        conn.Close()
    End Sub
    Private Sub 群組編碼_cb_下拉表單資料載入()
        SQL_跨介面共用.SQL_群組碼_下拉清單()
        群組編碼_cb.Items.Clear()
        Do While dr.Read = True
            群組編碼_cb.Items.Add(dr.Item("群組碼"))
        Loop
        conn.Close()
    End Sub
    Private Sub 合約種類下拉清單讀取()
        SQL_業務系統管理.SQL_合約種類讀取()
        合約種類_cb.Items.Clear()
        Do While dr.Read = True
            合約種類_cb.Items.Add(dr.Item("中"))
        Loop
        conn.Close()
    End Sub
    Private Sub 客戶名稱下拉清單讀取()
        SQL_業務系統管理.SQL_客戶名稱讀取()
        客戶名稱_tb.Items.Clear()
        Do While dr.Read = True
            客戶名稱_tb.Items.Add(dr.Item("客戶名稱"))
        Loop
        conn.Close()
    End Sub
    Private Sub 我司負責人下拉清單讀取()
        SQL_業務系統管理.SQL負責人B讀取()
        負責人_B_cb.Items.Clear()
        Do While dr.Read = True
            負責人_B_cb.Items.Add(dr.Item("負責人B"))
        Loop
        conn.Close()
    End Sub
    ''' <summary>
    ''' The list starts with an empty entry, so the party condition can be set back to blank.
    ''' </summary>
    Private Sub 甲方條件下拉清單讀取()
        SQL_業務系統管理.SQL合約條件讀取()
        合約編號1_cb.Items.Clear()
        合約編號1_cb.Items.Add("")
        Do While dr.Read = True
            合約編號1_cb.Items.Add(dr.Item("約號甲方"))
        Loop
        conn.Close()
    End Sub
    ''' <summary>
    ''' Clears contract type, customer and person A first, then 預設資料1 applies the remaining defaults
    ''' and reloads the lists.
    ''' </summary>
    Private Sub 預設資料()
        合約種類_cb.Text = ""
        合約種類_tb.Text = ""
        客戶名稱_tb.Text = ""
        負責人_A_cb.Text = ""
        客戶地址_tb.Text = ""
        預設資料1()
    End Sub
    ''' <summary>
    ''' Each language row names a control and its text. The row named after the form sets the window
    ''' title instead. Find searches nested containers too, and a name that matches no control
    ''' changes nothing.
    ''' </summary>
    Private Sub 語言轉換讀取()
        Dim ds As New DataSet
        語言_dgv.DataSource = Nothing
        語言_dgv.AllowUserToAddRows = False
        SQL_跨介面共用.SQL_系統語言導入()
        da.Fill(ds)
        語言_dgv.DataSource = ds.Tables(0)
        conn.Close()
        For i As Integer = 0 To 語言_dgv.Rows.Count - 1
            Dim 控件 As String = 語言_dgv.Item("控件", i).Value.ToString
            If 控件 = "合約報價單審核" Then
                Me.Text = 語言_dgv.Item("內容", i).Value.ToString
            Else
                For Each C As Control In Me.Controls.Find(控件, True)
                    C.Text = 語言_dgv.Item("內容", i).Value.ToString
                Next
            End If
        Next
    End Sub
#End Region

#Region "存檔"
    ''' <summary>
    ''' Makes one save call per summary row. The cell values pass through PA1 to PA10 as strings,
    ''' with DBNull becoming "", while PA holds the contract number for every row.
    ''' </summary>
    Private Sub 報價總表存檔()
        PA = 合約編號_tb.Text
        For x As Integer = 0 To 報價總表_dgv.Rows.Count - 1
            PA1 = 報價總表_dgv.Rows(x).Cells("排序").Value.ToString
            PA2 = 報價總表_dgv.Rows(x).Cells("ITEM").Value.ToString
            PA3 = 報價總表_dgv.Rows(x).Cells("DESCRIPTION").Value.ToString
            PA4 = 報價總表_dgv.Rows(x).Cells("UNIT").Value.ToString
            PA5 = 報價總表_dgv.Rows(x).Cells("QTY").Value.ToString
            PA6 = 報價總表_dgv.Rows(x).Cells("UNIT PRICE (RP)").Value.ToString
            PA7 = 報價總表_dgv.Rows(x).Cells("AMOUNT (RP)").Value.ToString
            PA8 = 報價總表_dgv.Rows(x).Cells("REMARKS").Value.ToString
            PA9 = 報價總表_dgv.Rows(x).Cells("流水號").Value.ToString
            PA10 = 報價總表_dgv.Rows(x).Cells("明細連動").Value.ToString
            SQL_業務系統管理.SQL_合約報價總表_存檔()
        Next
    End Sub
    Private Sub 預估利潤存檔()
        ' Commas are removed because Val stops at the first comma, so "1,234" would read as 1. Val
        ' reads the ratio texts such as "25 %" as 25. The server side depends on the fixed order
        ' of the array positions.
        Dim 值 As Double() = {Val(Replace(PA37, ",", "")), Val(Replace(預估工資總報價_tb.Text, ",", "")), Val(利潤比1_tb.Text),
            Val(Replace(預估材料總成本_tb.Text, ",", "")), Val(Replace(預估材料總報價_tb.Text, ",", "")), Val(利潤比2_tb.Text),
            Val(Replace(總成本_tb.Text, ",", "")), Val(Replace(總報價_tb.Text, ",", "")), Val(利潤比3_tb.Text), Val(利潤比4_tb.Text),
            Val(Replace(預估利潤_tb.Text, ",", ""))}
        SQL_業務系統管理.SQL_合約預估利潤存檔(合約編號_tb.Text, 值)
    End Sub
    ''' <summary>
    ''' A contract must be selected. Saving writes the summary, then the detail table, and then
    ''' reloads the detail grid so it shows the stored rows.
    ''' </summary>
    Private Sub 存檔_tb_Click(sender As Object, e As EventArgs) Handles 存檔_tb.Click
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("Silakan pilih kontrak!!")
            End If
            Exit Sub
        End If
        報價總表存檔按鈕()
        報價明細表存檔()
        Set_合約報價明細表()
        If 系統語言 = "繁體中文" Then
            MsgBox("存檔完成!!")
        Else
            MsgBox("Arsip selesai!!")
        End If
    End Sub
#End Region

#Region "畫面"
    ''' <summary>
    ''' This relies on AA1, AA2, AA3, BB2 and BB3 from Load and SizeChanged. For example, with AA1 =
    ''' 10, AA2 = 260 and AA3 = 950, hiding the list moves 空間3 to x = 10 and widens it to 1200.
    ''' </summary>
    Private Sub 縮放1_bt_Click(sender As Object, e As EventArgs) Handles 縮放1_bt.Click
        ' Hides or shows the contract list; 空間3 takes over the list's width while it is hidden.
        If 合約_dgv.Visible Then
            合約_dgv.Visible = False
            空間3.Location = New Point(AA1, BB2)
            空間3.Size = New Size(AA3 + (AA2 - AA1), BB3)
        Else
            合約_dgv.Visible = True
            空間3.Location = New Point(AA2, BB2)
            空間3.Size = New Size(AA3, BB3)
            合約_dgv.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Each click alternates the list width by 400 and flips 放大, so two clicks restore the original
    ''' width.
    ''' </summary>
    Private Sub 縮放2_bt_Click(sender As Object, e As EventArgs) Handles 縮放2_bt.Click
        Dim Bigger As Integer = 合約_dgv.Size.Width, Smaller As Integer = 合約_dgv.Size.Height
        If 放大 = True Then
            合約_dgv.Size = New Size(Bigger - 400, Smaller)
            放大 = False
        Else
            合約_dgv.Size = New Size(Bigger + 400, Smaller)
            放大 = True
            合約_dgv.BringToFront()
        End If
        ' The Contains check stops a missing column from throwing. The Chinese project name is
        ' shown only while the list is widened.
        If 合約_dgv.Columns.Contains("工程名稱_中") Then 合約_dgv.Columns("工程名稱_中").Visible = 放大
        合約_dgv.PerformLayout()
    End Sub
    ''' <summary>
    ''' Either filter change reloads the list, using the current keyword in PA.
    ''' </summary>
    Private Sub 合約編號1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 合約編號1_cb.SelectedIndexChanged, 工程期1_ch.SelectedIndexChanged
        PA = 關鍵字搜尋_tb.Text
        Set_合約清單()
    End Sub
    ''' <summary>
    ''' Resets every filter and reloads the party list. An empty PA then lists contracts without a
    ''' keyword, and the list is shown again if it was hidden.
    ''' </summary>
    Private Sub 合約編號清單_bt_Click(sender As Object, e As EventArgs) Handles 合約編號清單_bt.Click
        關鍵字搜尋_tb.Text = ""
        合約編號1_cb.Text = ""
        工程期1_ch.Text = ""
        甲方條件下拉清單讀取()
        PA = ""
        Set_合約清單()
        If Not 合約_dgv.Visible Then 縮放1_bt.PerformClick()
    End Sub
    Private Sub 詳細資料_ch_Click(sender As Object, e As EventArgs) Handles 詳細資料2_ch.Click, 詳細資料3_ch.Click
        報價明細表_dgv_物料顯示()
    End Sub
    ''' <summary>
    ''' All three boxes rebuild the profit columns and then reapply the detail grid format.
    ''' </summary>
    Private Sub 利潤表_ch_Click(sender As Object, e As EventArgs) Handles 利潤表_ch.Click, 工資_ch.Click, 材料_ch.Click
        If 利潤表_ch.Checked Then
            Set_報價明細表_dgv_利潤表開啟()
        Else
            Set_報價明細表_dgv_利潤表關閉()
        End If
        Set_合約報價明細表格式()
    End Sub
#End Region

#Region "列印"
    Private Sub 列印成EXCEL_bt_Click(sender As Object, e As EventArgs) Handles 列印成EXCEL_bt.Click
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("Silakan pilih kontrak!!")
            End If
            Exit Sub
        End If
        ' Excel is driven through late binding, so it must be installed on the machine.
        xlApp = CreateObject("Excel.Application")
        xlBook = xlApp.Workbooks.Add()
        xlBook.Activate()
        xlSheet = xlBook.ActiveSheet
        xlApp.Visible = True
        xlSheet.Cells(1, 1) = 選擇公司_cb.Text
        xlSheet.Cells(2, 1) = "QUOTATION  報價單"
        xlSheet.Cells(3, 1) = "NO : " & 報價單合約編號_tb.Text
        xlSheet.Cells(4, 1) = "TO : " & 報價單客戶名稱_cb.Text
        xlSheet.Cells(5, 1) = "PROJECT : " & 報價工程名稱_中_tb.Text & " " & 報價工程名稱_英_tb.Text
        ' The date is written as text in yyyy/MM/dd form.
        xlSheet.Cells(6, 1) = "DATE : " & Format(報價單立約日期_dtp.Value, "yyyy/MM/dd")
        Dim 標題() As String = {"ITEM", "DESCRIPTION", "UNIT", "QTY", "UNIT PRICE (RP)", "AMOUNT (RP)", "REMARKS"}
        For j As Integer = 0 To 標題.Length - 1
            xlSheet.Cells(8, j + 1) = 標題(j)
        Next
        ' Data starts at row 9, below the title row 8. Each grid leaves one blank row after it.
        ' For example, 3 summary rows fill rows 9 to 11 and 5 detail rows fill rows 13 to 17,
        ' which puts TOTAL on row 19 and the quotation note on row 20.
        Dim N As Integer = 9
        For Each 表 As DataGridView In {報價總表_dgv, 報價明細表_dgv}
            For i As Integer = 0 To 表.Rows.Count - 1
                For j As Integer = 0 To 標題.Length - 1
                    ' Both grids must have all seven title columns. Each cell must hold a value or
                    ' DBNull, or ToString throws.
                    xlSheet.Cells(N, j + 1) = 表.Rows(i).Cells(標題(j)).Value.ToString
                Next
                N += 1
            Next
            N += 1
        Next
        xlSheet.Cells(N, 5) = "TOTAL"
        xlSheet.Cells(N, 6) = 總報價_tb.Text
        xlSheet.Cells(N + 1, 1) = 報價說明_tb.Text
    End Sub
#End Region

End Class
