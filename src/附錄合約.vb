Partial Public Class 附錄合約
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the four default dialog texts, then applies each row of 語言_dgv: key 附錄合約 gives the
    ''' caption, 對話框1 to 對話框8 replace 對話框(n-1) (Mid from 4 skips the three-character prefix, so 對話框3
    ''' sets 對話框(2), the save message), and any other key renames every control of that name.
    ''' </summary>
    Private Sub 語言轉換讀取()
        Set_語言()
        對話框(0) = "請先選擇合約!!"
        對話框(1) = "請先開新附錄合約或選擇附錄合約!!"
        對話框(2) = "存檔完成!!"
        對話框(3) = "刪除完成!!"
        For i As Integer = 0 To 語言_dgv.Rows.Count - 1
            Dim 控件 As String = 語言_dgv.Item("控件", i).Value.ToString
            Dim 內容 As String = 語言_dgv.Item("內容", i).Value.ToString
            If 控件 = "附錄合約" Then
                Me.Text = 內容
            ElseIf 控件.StartsWith("對話框") AndAlso IsNumeric(Mid(控件, 4)) AndAlso Val(Mid(控件, 4)) >= 1 AndAlso Val(Mid(控件, 4)) <= 8 Then
                對話框(CInt(Mid(控件, 4)) - 1) = 內容
            Else
                ' Find with True also reaches controls inside panels.
                For Each C As Control In Me.Controls.Find(控件, True)
                    C.Text = 內容
                Next
            End If
        Next
    End Sub

    Private Sub 附錄合約_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        介面 = "H403"
        語言轉換讀取()
        甲方條件下拉清單讀取()
        ' PA is emptied before Set_合約清單, which 查詢_bt_Click otherwise runs with the keyword box
        ' text.
        PA = ""
        Set_合約清單()
    End Sub
    Private Sub 附錄合約_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        SQL_Module.MyModule1.虛擬桌面開啟()
    End Sub
    ''' <summary>
    ''' Mouse moves zero timeNow and restart the main window's Timer1; turning Enabled off and on
    ''' makes it count its interval afresh.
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
    ''' Reloads the texts and refreshes the contract list with whatever keyword PA still holds.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs) Handles 語轉扭_bt.Click
        介面 = "H403"
        語言轉換讀取()
        Set_合約清單()
    End Sub
    ''' <summary>
    ''' Also runs when either drop-down changes, so the search reruns with the keyword box.
    ''' </summary>
    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click, 合約編號1_cb.SelectedIndexChanged, 工程期1_ch.SelectedIndexChanged
        PA = 關鍵字搜尋_tb.Text
        Set_合約清單()
    End Sub
    ''' <summary>
    ''' Toggles the grid 400 pixels wider or back; 放大 keeps the state, and the project column, 工程 in
    ''' Traditional Chinese and Project otherwise, shows only while widened.
    ''' </summary>
    Private Sub 縮放2_bt_Click(sender As Object, e As EventArgs) Handles 縮放2_bt.Click
        Dim 欄 As String = If(系統語言 = "繁體中文", "工程", "Project")
        If 放大 = True Then
            合約_dgv.Size = New Size(合約_dgv.Width - 400, 合約_dgv.Height)
            放大 = False
        Else
            合約_dgv.Size = New Size(合約_dgv.Width + 400, 合約_dgv.Height)
            放大 = True
            合約_dgv.BringToFront()
        End If
        If 合約_dgv.Columns.Contains(欄) Then 合約_dgv.Columns(欄).Visible = 放大
        合約_dgv.PerformLayout()
    End Sub

    Private Sub 合約_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 合約_dgv.CellClick
        ' Row -1 is the header.
        If e.RowIndex = -1 Then Exit Sub
        合約編號_tb.Text = 合約_dgv("合約編號", e.RowIndex).Value.ToString
        客戶名稱_tb.Text = 合約_dgv("客戶名稱", e.RowIndex).Value.ToString
        工程名稱_中_tb.Text = 合約_dgv("工程", e.RowIndex).Value.ToString
        工程名稱_英_tb.Text = 合約_dgv("Project", e.RowIndex).Value.ToString
        ' An unparsable date leaves the picker unchanged.
        If IsDate(合約_dgv("立約日期", e.RowIndex).Value.ToString) Then 立約日期_dtp.Value = CDate(合約_dgv("立約日期", e.RowIndex).Value.ToString)
        ' Val gives 0 for non-numeric text; each amount set here fires NUD2_ValueChanged, so NUD1
        ' follows.
        NUD3.Value = Val(合約_dgv("工程總價", e.RowIndex).Value.ToString)
        NUD2.Value = 0
        附錄編號_tb.Text = ""
        其他內容_tb.Text = ""
        合約附錄停用_ch.Checked = False
        ' PA now selects the addenda for Set_附錄清單, and a widened grid is narrowed after the pick.
        PA = 合約編號_tb.Text
        Set_附錄清單()
        If 放大 = True Then 縮放2_bt.PerformClick()
    End Sub
    ''' <summary>
    ''' A null 停用 cell counts as not disabled.
    ''' </summary>
    Private Sub 合約附錄_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 合約附錄_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        附錄編號_tb.Text = 合約附錄_dgv("附錄編號", e.RowIndex).Value.ToString
        NUD3.Value = Val(合約附錄_dgv("原合約金額", e.RowIndex).Value.ToString)
        NUD2.Value = Val(合約附錄_dgv("追加減金額", e.RowIndex).Value.ToString)
        其他內容_tb.Text = 合約附錄_dgv("其他內容", e.RowIndex).Value.ToString
        合約附錄停用_ch.Checked = Not IsDBNull(合約附錄_dgv("停用", e.RowIndex).Value) AndAlso CBool(合約附錄_dgv("停用", e.RowIndex).Value)
    End Sub
    Private Sub NUD2_ValueChanged(sender As Object, e As EventArgs) Handles NUD2.ValueChanged, NUD3.ValueChanged
        ' E.g. 100000 original with -5000 change gives 95000.
        NUD1.Value = NUD3.Value + NUD2.Value
    End Sub

    Private Sub 新增資料_bt_Click(sender As Object, e As EventArgs) Handles 新增資料_bt.Click
        If 合約編號_tb.Text = "" Then
            MsgBox(對話框(0))
            Exit Sub
        End If
        PA = 合約編號_tb.Text
        SQL_業務系統管理.SQL_附錄合約_最後一筆資料()
        ' The last two characters of the latest addendum number give its sequence: C001-A07 yields
        ' 7, so the new number is C001-A08; with none yet it is C001-A01. Nothing is stored until
        ' 存檔.
        If dr.Read() Then
            EDR = Val(Microsoft.VisualBasic.Right(dr("附錄編號").ToString(), 2))
        Else
            EDR = 0
        End If
        conn.Close()
        EDR += 1
        ESTR = 合約編號_tb.Text & "-A" & Format(EDR, "00")
        附錄編號_tb.Text = ESTR
        NUD2.Value = 0
        其他內容_tb.Text = ""
        合約附錄停用_ch.Checked = False
    End Sub
    Private Sub 存檔_bt_Click(sender As Object, e As EventArgs) Handles 存檔_bt.Click
        If 合約編號_tb.Text = "" Then
            MsgBox(對話框(0))
            Exit Sub
        End If
        If 附錄編號_tb.Text = "" Then
            MsgBox(對話框(1))
            Exit Sub
        End If
        ' Values reach the SQL routines through the shared PA to PA6 and BL1 fields; PA6 is
        ' today's date.
        PA = 合約編號_tb.Text
        PA1 = 附錄編號_tb.Text
        PA2 = NUD3.Value
        PA3 = NUD2.Value
        PA4 = NUD1.Value
        PA5 = 其他內容_tb.Text
        PA6 = Format(Today, "yyyy/MM/dd")
        BL1 = 合約附錄停用_ch.Checked
        ' An existing addendum is updated, otherwise added; the connection is closed first because
        ' the lookup read through it.
        SQL_業務系統管理.SQL_附錄合約_查詢()
        If dr.Read Then
            conn.Close()
            SQL_業務系統管理.SQL_附錄合約_修改()
        Else
            conn.Close()
            SQL_業務系統管理.SQL_附錄合約_新增()
        End If
        Set_附錄清單()
        MsgBox(對話框(2))
    End Sub
    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If 附錄編號_tb.Text = "" Then
            MsgBox(對話框(1))
            Exit Sub
        End If
        ' Only the addendum number is checked; the contract number goes as it stands.
        PA = 合約編號_tb.Text
        PA1 = 附錄編號_tb.Text
        SQL_業務系統管理.SQL_附錄合約_刪除()
        附錄編號_tb.Text = ""
        Set_附錄清單()
        MsgBox(對話框(3))
    End Sub

    Private Sub 列印_bt_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click
        If 附錄編號_tb.Text = "" Then
            MsgBox(對話框(1))
            Exit Sub
        End If
        ' Excel is late bound and shown at once; labels fill column 1 and values column 3, so the
        ' sheet uses the screen's current language and stays open for the user.
        xlApp = CreateObject("Excel.Application")
        xlBook = xlApp.Workbooks.Add()
        xlBook.Activate()
        xlSheet = xlBook.ActiveSheet
        xlApp.Visible = True
        xlSheet.Cells(1, 1) = "附錄合約  ADDENDUM"
        xlSheet.Cells(3, 1) = 附錄編號_lb.Text
        xlSheet.Cells(3, 3) = 附錄編號_tb.Text
        xlSheet.Cells(4, 1) = 合約編號_lb.Text
        xlSheet.Cells(4, 3) = 合約編號_tb.Text
        xlSheet.Cells(5, 1) = 客戶名稱_lb.Text
        xlSheet.Cells(5, 3) = 客戶名稱_tb.Text
        xlSheet.Cells(6, 1) = 工程名稱_中_lb.Text
        xlSheet.Cells(6, 3) = 工程名稱_中_tb.Text
        xlSheet.Cells(7, 1) = 工程名稱_英_lb.Text
        xlSheet.Cells(7, 3) = 工程名稱_英_tb.Text
        xlSheet.Cells(8, 1) = 立約日期_lb.Text
        xlSheet.Cells(8, 3) = Format(立約日期_dtp.Value, "yyyy/MM/dd")
        ' With 不列印金額 checked, rows 10 to 12 stay blank.
        If Not 不列印金額_ch.Checked Then
            xlSheet.Cells(10, 1) = 原合约金额_lb.Text
            xlSheet.Cells(10, 3) = NUD3.Value
            xlSheet.Cells(11, 1) = 追加减_lb.Text
            xlSheet.Cells(11, 3) = NUD2.Value
            xlSheet.Cells(12, 1) = 總金額_lb.Text
            xlSheet.Cells(12, 3) = NUD1.Value
        End If
        xlSheet.Cells(14, 1) = 其他內容_lb.Text
        xlSheet.Cells(15, 1) = 其他內容_tb.Text
    End Sub

End Class
