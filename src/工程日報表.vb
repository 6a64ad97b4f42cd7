Imports System.IO
Imports System.Net
Partial Public Class 工程日報表
    ''' <summary>Set once Shown has filled the lists; date and supervisor changes reload only after that.</summary>
    Dim 已載入 As Boolean

#Region "表單"
    ''' <summary>
    ''' Setting 報工日期_dtp below fires ValueChanged, but Set_工程日報表 returns at once because 已載入 is
    ''' still False.
    ''' </summary>
    Private Sub 工程日報表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = My.Forms.HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        視窗2_pl.Visible = False
        視窗2_pl.BringToFront()
        介面 = "工程日報表"
        報工日期_dtp.Value = Today
    End Sub

    ''' <summary>
    ''' Every list is filled before 已載入 is set, so the single full load at the end finds them ready;
    ''' choosing gUserName on the way fires SelectedIndexChanged, which still returns early.
    ''' </summary>
    Private Sub 工程日報表_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' When no row comes back, 圖片資料庫指定 keeps its previous value; it is the catalog that new
        ' entries and uploads fall back to.
        SQL_圖片資料庫查詢()
        If dr.Read Then
            圖片資料庫指定 = dr("工程圖片資料庫").ToString
        End If
        conn.Close()
        語言轉換讀取()
        ' Each query reuses the shared dr and conn, so every reader is drained and the connection
        ' closed before the next query starts.
        SQL_工程系統管理.SQL執行主管下拉()
        工程執行主管_cb.Items.Clear()
        While dr.Read()
            工程執行主管_cb.Items.Add(dr("姓名").ToString)
        End While
        conn.Close()
        SQL_業務系統管理.SQL合約條件讀取()
        合約編號1_cb.Items.Clear()
        While dr.Read()
            合約編號1_cb.Items.Add(dr("約號甲方"))
        End While
        conn.Close()
        時段下拉清單讀取()
        ' The logged-in user is preselected only if listed among the supervisors; otherwise the
        ' box stays empty and the day loads for an empty name.
        If 工程執行主管_cb.Items.Contains(gUserName) Then
            工程執行主管_cb.Text = gUserName
        End If
        已載入 = True
        ' This is the first load that passes the 已載入 guard.
        Set_工程日報表()
    End Sub

    Private Sub 工程日報表_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        SQL_Module.MyModule1.虛擬桌面開啟()
    End Sub

    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove, Me.KeyPress
        timeNow = 0
        My.Forms.HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        My.Forms.HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Each box is cleared before it is refilled, so a repeat call after a language switch adds no
    ''' duplicates; both weather boxes get the same list.
    ''' </summary>
    Private Sub 時段下拉清單讀取()
        上午_cb.Items.Clear()
        SQL_工程系統管理.SQL_上午控制_下拉清單()
        While dr.Read()
            上午_cb.Items.Add(dr("上下午").ToString)
        End While
        conn.Close()
        下午_cb.Items.Clear()
        SQL_工程系統管理.SQL_下午控制_下拉清單()
        While dr.Read()
            下午_cb.Items.Add(dr("上下午").ToString)
        End While
        conn.Close()
        天氣_cb.Items.Clear()
        天氣1_cb.Items.Clear()
        SQL_工程系統管理.SQL_天氣控制_下拉清單()
        While dr.Read()
            天氣_cb.Items.Add(dr("天氣").ToString)
            天氣1_cb.Items.Add(dr("天氣").ToString)
        End While
        conn.Close()
    End Sub

    ''' <summary>
    ''' Texts of this screen in the current language (系統介面語言, 編碼 = 工程日報表): a 控件 row names a
    ''' control, 對話框N one of the messages, or 清單_dgv_X a list header (表頭).
    ''' </summary>
    Private Sub 語言轉換讀取()
        語言_dgv.DataSource = Nothing
        ' Clearing ds8 drops the rows of the previous language, which Fill would otherwise keep
        ' alongside the new ones.
        ds8.Clear()
        SQL_跨介面共用.SQL_系統語言導入()
        da.Fill(ds8)
        語言_dgv.DataSource = ds8.Tables(0)
        conn.Close()
        ' Rows apply in order, so a later row for the same key wins; a key such as 對話框3 fills
        ' 對話框(3) only when the number is within the array's upper bound.
        For Each r As DataRow In ds8.Tables(0).Rows
            Dim 控件 As String = r("控件").ToString
            If 控件 = "工程日報表" Then
                Me.Text = r("內容").ToString
            ElseIf 控件.StartsWith("對話框") AndAlso IsNumeric(控件.Substring(3)) AndAlso CInt(控件.Substring(3)) <= 對話框.GetUpperBound(0) Then
                對話框(CInt(控件.Substring(3))) = r("內容").ToString
            ElseIf 控件.StartsWith("清單_dgv_") Then
                ' Substring(7) skips the seven characters of 清單_dgv_, so 清單_dgv_項目 gives position
                ' 2 and sets 表頭(155); any other suffix is ignored.
                Dim 位 As Integer = Array.IndexOf({"工地", "項次", "項目", "建檔"}, 控件.Substring(7))
                If 位 >= 0 Then 表頭({75, 11, 155, 28}(位)) = r("內容").ToString
            Else
                ' Find also searches nested containers and every control with that name gets the
                ' text; a name matching no control changes nothing.
                For Each c As Control In Me.Controls.Find(控件, True)
                    c.Text = r("內容").ToString
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Texts, then the time and weather lists, then the day's data are reloaded, so all of them
    ''' follow the new language.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs) Handles 語轉扭_bt.Click
        介面 = "工程日報表"
        語言轉換讀取()
        時段下拉清單讀取()
        Set_工程日報表()
    End Sub

    ''' <summary>
    ''' Any 系統語言 other than 繁體中文 gets the Indonesian text.
    ''' </summary>
    Private Function 訊息(ByVal 中文 As String, ByVal 印尼文 As String) As String
        Return If(系統語言 = "繁體中文", 中文, 印尼文)
    End Function
#End Region

#Region "主管與日期"
    ''' <summary>
    ''' Both this and the date change go through Set_工程日報表, which ignores them until Shown has set
    ''' 已載入.
    ''' </summary>
    Private Sub 工程執行主管_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 工程執行主管_cb.SelectedIndexChanged
        Set_工程日報表()
    End Sub

    Private Sub 報工日期_dtp_ValueChanged(sender As Object, e As EventArgs) Handles 報工日期_dtp.ValueChanged
        Set_工程日報表()
    End Sub

    ''' <summary>
    ''' The day buttons only move the picker; its ValueChanged event does the reload, once per
    ''' click.
    ''' </summary>
    Private Sub 上一天_bt_Click(sender As Object, e As EventArgs) Handles 上一天_bt.Click
        報工日期_dtp.Value = 報工日期_dtp.Value.AddDays(-1)
    End Sub

    Private Sub 下一天_bt_Click(sender As Object, e As EventArgs) Handles 下一天_bt.Click
        報工日期_dtp.Value = 報工日期_dtp.Value.AddDays(1)
    End Sub

    ''' <summary>
    ''' When the picker already shows today the value doesn't change, so no reload runs.
    ''' </summary>
    Private Sub 今天_bt_Click(sender As Object, e As EventArgs) Handles 今天_bt.Click
        報工日期_dtp.Value = Today
    End Sub

    ''' <summary>
    ''' Every date parameter in this form comes from here as yyyy/MM/dd text, so the picker's time
    ''' part never reaches a query.
    ''' </summary>
    Private ReadOnly Property 日期 As String
        Get
            Return 報工日期_dtp.Value.ToString("yyyy/MM/dd")
        End Get
    End Property

    ''' <summary>
    ''' Reloads the day: its header (start times, weather), the supervisor's open items and the
    ''' photo pages.
    ''' </summary>
    Private Sub Set_工程日報表()
        If 已載入 = False Then Exit Sub
        ' The header is read first, so the start times and weather match the day before the item
        ' list loads.
        Set_日報控制()
        Dim ds As New DataSet
        清單_dgv.DataSource = Nothing
        清單_dgv.ColumnHeadersHeight = 25
        PA1 = 工程執行主管_cb.Text
        PA2 = 日期
        SQL_工程系統管理.SQL_工程日報表()
        ' Columns are hidden by position below, so the query must return them in the order the
        ' comment lists.
        da.Fill(ds)
        清單_dgv.DataSource = ds.Tables(0)
        ' After the fill, 頁數 is the row count over four rounded up, at least 1: nine rows give
        ' three pages, an empty list one.
        conn.Close()
        ' Columns by position: 流水號, 工地, 排序, 項次, 項目, 開始日期, 結束日期, 建檔, 工作說明, 圖片庫.
        For Each i In {0, 2, 5, 6, 8, 9}
            清單_dgv.Columns(i).Visible = False
        Next
        清單_dgv.Columns(4).FillWeight = 250
        清單_dgv.PerformLayout()
        頁數 = Math.Max(1, CInt(Math.Ceiling(清單_dgv.Rows.Count / 4)))
        頁數_lb.Text = "/ " & 頁數
        目前頁數_nud.Maximum = 頁數
        目前頁數_nud.Value = 1
        選擇項_tb.Text = ""
        進度流水號_tb.Text = ""
        工作內容_tb.Text = ""
        已建檔_ch.Checked = False
        ' It is called directly because setting the page to 1 raises ValueChanged only when the
        ' page was not already 1.
        Set_頁面()
    End Sub

    ''' <summary>
    ''' Without a header row for that supervisor and day every header box is blanked, and the empty
    ''' 控制表流水 is what makes 存檔 insert instead of update.
    ''' </summary>
    Private Sub Set_日報控制()
        PA1 = 工程執行主管_cb.Text
        PA2 = 日期
        SQL_工程系統管理.SQL_讀取工程日報控制()
        If dr.Read Then
            控制表流水_tb.Text = dr("流水號").ToString
            上午_cb.Text = dr("上午開工").ToString
            下午_cb.Text = dr("下午開工").ToString
            編碼_tb.Text = dr("上午天氣").ToString
            編碼1_tb.Text = dr("下午天氣").ToString
        Else
            控制表流水_tb.Text = ""
            上午_cb.Text = ""
            下午_cb.Text = ""
            編碼_tb.Text = ""
            編碼1_tb.Text = ""
        End If
        conn.Close()
        天氣_cb.SelectedIndex = -1
        天氣1_cb.SelectedIndex = -1
        ' Weather is kept as its code, so it shows in the current language.
        For Each 對 In {New KeyValuePair(Of TextBox, ComboBox)(編碼_tb, 天氣_cb), New KeyValuePair(Of TextBox, ComboBox)(編碼1_tb, 天氣1_cb)}
            ' An empty code skips the lookup and leaves the box cleared above; a code with no
            ' weather row does the same.
            If 對.Key.Text <> "" Then
                PA40 = 對.Key.Text
                SQL_工程系統管理.SQL_天氣控制_讀取()
                If dr.Read Then 對.Value.Text = dr("天氣").ToString
                conn.Close()
            End If
        Next
    End Sub

    Private Sub 天氣_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 天氣_cb.SelectedIndexChanged, 天氣1_cb.SelectedIndexChanged
        Dim 框 As ComboBox = sender
        ' Clearing a box raises this event with empty text, which must not look up a code.
        If 框.Text = "" Then Exit Sub
        SQL_工程系統管理.SQL_天氣控制_編碼讀取(框.Text)
        If dr.Read Then
            ' One handler serves both boxes, so the sender decides whether the morning or the
            ' afternoon code is written.
            If 框 Is 天氣_cb Then 編碼_tb.Text = dr("編碼").ToString Else 編碼1_tb.Text = dr("編碼").ToString
        End If
        conn.Close()
    End Sub

    ''' <summary>
    ''' Saves the day's header, then the selected item's work description for that day.
    ''' </summary>
    Private Sub 存檔_bt_Click(sender As Object, e As EventArgs) Handles 存檔_bt.Click
        ' Nothing is saved without a supervisor, since both the header and the item list are keyed
        ' by that name.
        If 工程執行主管_cb.Text = "" Then
            MsgBox(訊息("請先選擇工程執行主管!!", "Silakan pilih supervisor terlebih dahulu!!"))
            Exit Sub
        End If
        PA2 = 日期
        PA3 = 工程執行主管_cb.Text
        PA4 = 上午_cb.Text
        PA5 = 下午_cb.Text
        PA6 = 編碼_tb.Text
        PA7 = 編碼1_tb.Text
        ' A new DC serial is kept in 控制表流水_tb, so a second save of the same day updates instead of
        ' inserting again.
        If 控制表流水_tb.Text = "" Then
            SQL_工程系統管理.SQL_工程日報控制表流水號查詢()
            PA1 = 下一流水號(If(dr.Read, dr("流水號").ToString, ""), "DC")
            conn.Close()
            控制表流水_tb.Text = PA1
            PA2 = 日期
            SQL_工程系統管理.SQL_工程日報控制表新增()
        Else
            PA1 = 控制表流水_tb.Text
            SQL_工程系統管理.SQL_工程日報控制表修改()
        End If
        conn.Close()
        ' The work description is saved only when an item is selected; the header save above runs
        ' either way.
        If 進度流水號_tb.Text <> "" Then
            PA10 = 進度流水號_tb.Text
            PA2 = 日期
            PA3 = 工作內容_tb.Text
            If 已建檔_ch.Checked Then
                SQL_工程系統管理.SQL_工程進度明細表修改()
            Else
                ' PA5 is reused here after the header save has used it; a new day entry goes to
                ' the item's catalog or, without one, the default catalog.
                PA5 = If(圖片庫_tb.Text = "", 圖片資料庫指定, 圖片庫_tb.Text)
                SQL_工程系統管理.SQL_工程進度明細表新增()
            End If
            conn.Close()
        End If
        ' The reload rebinds the grid and clears the selection boxes, so the row index is kept
        ' first and clicked again to refill them; the bound check covers a reload that returns
        ' fewer rows.
        Dim 選擇 As String = 選擇項_tb.Text
        Set_工程日報表()
        If IsNumeric(選擇) AndAlso CInt(選擇) < 清單_dgv.Rows.Count Then
            清單_dgv_CellClick(清單_dgv, New DataGridViewCellEventArgs(0, CInt(選擇)))
        End If
        MsgBox(訊息("存檔完成!!", "Arsip selesai!!"))
    End Sub

    ''' <summary>
    ''' Next serial after the last one, e.g. "DR000000041" gives "DR000000042".
    ''' </summary>
    Private Function 下一流水號(ByVal 最後 As String, ByVal 字頭 As String) As String
        ' Val reads the last nine characters, so DC000000009 gives 9, then 10 and DC000000010;
        ' with no previous serial the first is 1.
        EDR = If(最後 = "", 0, CInt(Val(Microsoft.VisualBasic.Right(最後, 9))))
        EDR += 1
        ESTR = 字頭 & EDR.ToString("000000000")
        Return ESTR
    End Function
#End Region

#Region "項目"
    Private Sub 清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單_dgv.CellClick
        ' A click on the header row has RowIndex -1 and selects nothing.
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        選擇項_tb.Text = e.RowIndex
        ' The row index in 選擇項_tb lets 存檔 reselect the row after its reload, and also picks the
        ' page: row 5 gives 5\4+1 = 2.
        Dim 列 As DataGridViewRow = 清單_dgv.Rows(e.RowIndex)
        進度流水號_tb.Text = 列.Cells(0).Value.ToString
        合約編號1_cb.Text = 列.Cells(1).Value.ToString
        項目_tb.Text = 列.Cells(4).Value.ToString
        編號_lb.Text = 列.Cells(3).Value.ToString
        項目_lb.Text = 列.Cells(4).Value.ToString
        圖片庫_tb.Text = 列.Cells(9).Value.ToString
        已建檔_ch.Checked = Not IsDBNull(列.Cells(7).Value) AndAlso CBool(列.Cells(7).Value)
        ' A null 建檔 cell counts as not yet saved, so the description comes from the item's latest
        ' entry instead.
        If 已建檔_ch.Checked Then
            工作內容_tb.Text = 列.Cells(8).Value.ToString
        Else
            ' A day without its own entry starts from the item's latest description.
            PA18 = 進度流水號_tb.Text
            SQL_工程系統管理.SQL_工程進度明細表_工作說明單獨讀取()
            工作內容_tb.Text = If(dr.Read, dr("工作說明").ToString, "")
            conn.Close()
        End If
        ' The photo page holding this item is shown.
        目前頁數_nud.Value = Math.Min(目前頁數_nud.Maximum, e.RowIndex \ 4 + 1)
    End Sub

    Private Sub 新增項目_bt_Click(sender As Object, e As EventArgs) Handles 新增項目_bt.Click
        ' Or evaluates both sides; either box empty blocks the add.
        If 工程執行主管_cb.Text = "" Or 項目_tb.Text = "" Then
            MsgBox(訊息("請選擇工程執行主管並輸入項目!!", "Silakan pilih supervisor dan masukkan item!!"))
            Exit Sub
        End If
        ' The next DR serial follows the last one stored; with none the first item gets
        ' DR000000001.
        SQL_工程系統管理.SQL_工程進度項目流水號查詢()
        PA1 = 下一流水號(If(dr.Read, dr("流水號").ToString, ""), "DR")
        conn.Close()
        PA2 = 工程執行主管_cb.Text
        PA3 = 日期
        PA4 = 合約編號1_cb.Text
        PA25 = 項目_tb.Text
        ' PA4 takes the contract box as it stands, so an item can be added with no contract
        ' chosen.
        SQL_工程系統管理.SQL_工程進度項目新增()
        conn.Close()
        Set_工程日報表()
    End Sub

    ''' <summary>
    ''' Every item action below checks this first; it shows the message itself and returns False
    ''' when no item is selected.
    ''' </summary>
    Private Function 已選項目() As Boolean
        If 進度流水號_tb.Text = "" Then
            MsgBox(訊息("請先選擇項目!!", "Silakan pilih item terlebih dahulu!!"))
            Return False
        End If
        Return True
    End Function

    Private Sub 新建_bt_Click(sender As Object, e As EventArgs) Handles 新建_bt.Click
        If 已選項目() = False Then Exit Sub
        PA1 = 進度流水號_tb.Text
        PA25 = 項目_tb.Text
        ' Only the item's name in PA25 is saved for the selected serial.
        SQL_工程系統管理.SQL_工程進度項目修改()
        conn.Close()
        Set_工程日報表()
    End Sub

    ''' <summary>
    ''' Closes the item on the report date; it no longer shows on later days.
    ''' </summary>
    Private Sub 完工_bt_Click(sender As Object, e As EventArgs) Handles 完工_bt.Click
        If 已選項目() = False Then Exit Sub
        PA1 = 進度流水號_tb.Text
        PA19 = 日期
        ' PA19 carries the report date as the closing day.
        SQL_工程系統管理.SQL_工程進度項目結案()
        conn.Close()
        Set_工程日報表()
    End Sub

    Private Sub 刪除專案_bt_Click(sender As Object, e As EventArgs) Handles 刪除專案_bt.Click
        If 已選項目() = False Then Exit Sub
        ' Anything but Yes cancels before any delete runs.
        If MsgBox(訊息("確定刪除 ", "Hapus ") & 項目_tb.Text & " ?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        PA1 = 進度流水號_tb.Text
        ' Photos are removed only when the item has a catalog; 圖片庫 chooses that image database
        ' before its connection string is built.
        If 圖片庫_tb.Text <> "" Then
            圖片庫 = 圖片庫_tb.Text
            SQL_連線字串_圖片資料庫()
            SQL_工程系統管理.SQL_工程日報圖片刪除_全部()
            conn.Close()
        End If
        ' Day entries go before the item itself, so nothing is left pointing at a deleted item.
        SQL_工程系統管理.SQL_工程進度明細表刪除()
        conn.Close()
        SQL_工程系統管理.SQL_工程進度項目刪除()
        conn.Close()
        Set_工程日報表()
    End Sub
#End Region

#Region "圖片頁"
    Private Sub 上一頁_bt_Click(sender As Object, e As EventArgs) Handles 上一頁_bt.Click
        ' The page stays within the control's range, so the buttons do nothing on the first or
        ' last page.
        If 目前頁數_nud.Value > 目前頁數_nud.Minimum Then 目前頁數_nud.Value -= 1
    End Sub

    Private Sub 下一頁_bt_Click(sender As Object, e As EventArgs) Handles 下一頁_bt.Click
        If 目前頁數_nud.Value < 目前頁數_nud.Maximum Then 目前頁數_nud.Value += 1
    End Sub

    Private Sub 目前頁數_nud_ValueChanged(sender As Object, e As EventArgs) Handles 目前頁數_nud.ValueChanged
        ' Every page change redraws all four viewer slots.
        Set_頁面()
    End Sub

    ''' <summary>
    ''' Shows four items a page, each with its photos of the report date.
    ''' </summary>
    Private Sub Set_頁面()
        ' Before the first load the grid has no source, so there is nothing to page.
        If 清單_dgv.DataSource Is Nothing Then Exit Sub
        Dim 編號() As Label = {編號1_lb, 編號2_lb, 編號3_lb, 編號4_lb}
        Dim 項目() As Label = {項目1_lb, 項目2_lb, 項目3_lb, 項目4_lb}
        Dim 說明() As Label = {說明1_lb, 說明2_lb, 說明3_lb, 說明4_lb}
        Dim 流水() As Label = {流水1_tb, 流水2_tb, 流水3_tb, 流水4_tb}
        For k As Integer = 0 To 3
            ' Slot k on page p shows row (p-1)*4+k: page 2, slot 3 is row 7; slots past the last
            ' row are blanked, Tag included, so their picture lists stay empty.
            Dim 列 As Integer = (CInt(目前頁數_nud.Value) - 1) * 4 + k
            If 列 < 清單_dgv.Rows.Count Then
                編號(k).Text = 清單_dgv.Rows(列).Cells(3).Value.ToString
                項目(k).Text = 清單_dgv.Rows(列).Cells(4).Value.ToString
                說明(k).Text = 清單_dgv.Rows(列).Cells(8).Value.ToString
                流水(k).Text = 清單_dgv.Rows(列).Cells(0).Value.ToString
                流水(k).Tag = 清單_dgv.Rows(列).Cells(9).Value.ToString
            Else
                編號(k).Text = "" : 項目(k).Text = "" : 說明(k).Text = "" : 流水(k).Text = "" : 流水(k).Tag = ""
            End If
            Set_工程日報圖片(k)
        Next
    End Sub

    ''' <summary>
    ''' Indexes 0 to 3 are the page viewers and 4 is the edit panel; 圖片框 and the sender lookup in
    ''' 圖片清單_dgv_CellClick use the same order.
    ''' </summary>
    Private Function 圖片清單(ByVal k As Integer) As DataGridView
        Return {圖片清單1_dgv, 圖片清單2_dgv, 圖片清單3_dgv, 圖片清單4_dgv, 圖片清單_dgv}(k)
    End Function

    Private Function 圖片框(ByVal k As Integer) As PictureBox
        Return {圖片1_pb, 圖片2_pb, 圖片3_pb, 圖片4_pb, 圖片_pb}(k)
    End Function

    Private Function 項目流水(ByVal k As Integer) As String
        ' Slot 4 means the item selected in the grid; the other slots use the serial Set_頁面 put in
        ' their label.
        Return If(k = 4, 進度流水號_tb.Text, {流水1_tb, 流水2_tb, 流水3_tb, 流水4_tb}(k).Text)
    End Function

    ''' <summary>
    ''' Picture list k (0-3 the page viewers, 4 the edit panel) for its item and the report date,
    ''' from the image catalog the item's day is stored in.
    ''' </summary>
    Private Sub Set_工程日報圖片(ByVal k As Integer)
        Dim 清單 As DataGridView = 圖片清單(k)
        清單.DataSource = Nothing
        圖片框(k).Image = Nothing
        ' Page slots keep their catalog in the serial label's Tag, set by Set_頁面; the edit panel
        ' uses 圖片庫_tb.
        Dim 庫 As String = If(k = 4, 圖片庫_tb.Text, CStr({流水1_tb, 流水2_tb, 流水3_tb, 流水4_tb}(k).Tag))
        ' Without an item or a catalog the list and picture stay cleared.
        If 項目流水(k) = "" Or 庫 = "" Then Exit Sub
        Dim DS As New DataSet
        清單.RowTemplate.Height = 40
        圖片庫 = 庫
        SQL_連線字串_圖片資料庫()
        PA1 = 項目流水(k)
        PA2 = 日期
        SQL_工程系統管理.SQL_工程日報圖片清單()
        da.Fill(DS)
        清單.DataSource = DS.Tables(0)
        conn.Close()
        ' The IMG column is cast to an image column, so the query must return it as image data.
        CType(清單.Columns("IMG"), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Zoom
        ' The first picture is shown at once, so a viewer isn't blank while its list has rows.
        If 清單.Rows.Count > 0 Then 圖片清單讀取(k, 0)
    End Sub

    Private Sub 圖片清單讀取(ByVal k As Integer, ByVal 列 As Integer)
        圖片框(k).Image = Nothing
        圖片庫 = If(k = 4, 圖片庫_tb.Text, CStr({流水1_tb, 流水2_tb, 流水3_tb, 流水4_tb}(k).Tag))
        SQL_連線字串_圖片資料庫()
        PA1 = 項目流水(k)
        PA2 = 日期
        ' The picture is chosen by the Item value of the clicked row, together with the item and
        ' the date.
        PA3 = 圖片清單(k)("Item", 列).Value.ToString
        SQL_工程系統管理.SQL_工程日報圖片讀取()
        ' If several rows come back, the last row's picture is the one left showing.
        While dr.Read()
            ' The stream stays open because Image.FromStream needs it for as long as the image is
            ' used.
            Dim stream As New MemoryStream(CType(dr("圖片"), Byte()))
            圖片框(k).Image = Image.FromStream(stream)
        End While
        conn.Close()
        圖片框(k).SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    Private Sub 圖片清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 圖片清單1_dgv.CellClick, 圖片清單2_dgv.CellClick, 圖片清單3_dgv.CellClick, 圖片清單4_dgv.CellClick, 圖片清單_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        ' The sender's index in this array is the same k that 圖片清單 and 圖片框 use.
        DGVX = e.RowIndex
        圖片清單讀取(Array.IndexOf({圖片清單1_dgv, 圖片清單2_dgv, 圖片清單3_dgv, 圖片清單4_dgv, 圖片清單_dgv}, sender), e.RowIndex)
    End Sub

    Private Sub 旋轉_Click(sender As Object, e As EventArgs) Handles 順時鐘90度旋轉1_bt.Click, 順時鐘90度旋轉2_bt.Click, 順時鐘90度旋轉3_bt.Click, 順時鐘90度旋轉4_bt.Click,
            逆時鐘90度旋轉1_bt.Click, 逆時鐘90度旋轉2_bt.Click, 逆時鐘90度旋轉3_bt.Click, 逆時鐘90度旋轉4_bt.Click,
            水平翻轉1_bt.Click, 水平翻轉2_bt.Click, 水平翻轉3_bt.Click, 水平翻轉4_bt.Click, 垂直翻轉1_bt.Click, 垂直翻轉2_bt.Click, 垂直翻轉3_bt.Click, 垂直翻轉4_bt.Click
        Dim 名 As String = CType(sender, Button).Name
        ' The viewer number is the fourth character from the end: 水平翻轉2_bt gives 2, so 圖片框(1).
        Dim 圖 As PictureBox = 圖片框(CInt(名.Substring(名.Length - 4, 1)) - 1)
        If 圖.Image Is Nothing Then Exit Sub
        ' The turn or flip changes only the image in memory; nothing here writes it back, so a
        ' reload shows the stored picture.
        If 名.StartsWith("順時鐘") Then
            圖.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
        ElseIf 名.StartsWith("逆時鐘") Then
            圖.Image.RotateFlip(RotateFlipType.Rotate270FlipNone)
        ElseIf 名.StartsWith("水平") Then
            圖.Image.RotateFlip(RotateFlipType.RotateNoneFlipX)
        Else
            圖.Image.RotateFlip(RotateFlipType.RotateNoneFlipY)
        End If
        圖.Refresh()
    End Sub
#End Region

#Region "圖片上傳"
    ''' <summary>
    ''' A page viewer's picture opens the photo panel for its item.
    ''' </summary>
    Private Sub 圖片_pb_Click(sender As Object, e As EventArgs) Handles 圖片1_pb.Click, 圖片2_pb.Click, 圖片3_pb.Click, 圖片4_pb.Click
        Dim k As Integer = Array.IndexOf({圖片1_pb, 圖片2_pb, 圖片3_pb, 圖片4_pb}, sender)
        Dim 列 As Integer = (CInt(目前頁數_nud.Value) - 1) * 4 + k
        ' A click on an empty slot is ignored.
        If 列 >= 清單_dgv.Rows.Count Then Exit Sub
        清單_dgv_CellClick(清單_dgv, New DataGridViewCellEventArgs(0, 列))
        ' Photos hang on the day's entry, so the panel opens only after that entry has been saved.
        If 已建檔_ch.Checked = False Then
            MsgBox(訊息("請先存檔當日工作說明!!", "Harap simpan deskripsi pekerjaan hari ini terlebih dahulu!!"))
            Exit Sub
        End If
        Dim ds As New DataSet
        圖庫清單_dgv.DataSource = Nothing
        表頭(165) = "資料庫"
        表頭(166) = "狀態"
        SQL_工程系統管理.SQL_工程圖片資料庫管理查詢()
        da.Fill(ds)
        圖庫清單_dgv.DataSource = ds.Tables(0)
        conn.Close()
        ' Target1 is the FTP folder that the upload and the FTP delete both build their file
        ' address on.
        Target1 = Target & AA(2) & "/"
        本機_wb.Navigate(If(檔案路徑_tb.Text = "", My.Computer.FileSystem.SpecialDirectories.Desktop, 檔案路徑_tb.Text))
        伺服器_wb.Url = New System.Uri(Target1)
        視窗2_pl.Visible = True
        視窗2_pl.BringToFront()
        ' Slot 4 fills the panel's list for the selected item and day.
        Set_工程日報圖片(4)
    End Sub

    Private Sub CanceL2_bt_Click(sender As Object, e As EventArgs) Handles CanceL2_bt.Click
        視窗2_pl.Visible = False
        ' The page is redrawn so the viewers pick up pictures added or deleted in the panel.
        Set_頁面()
    End Sub

    Private Sub 讀取資料夾路徑_bt_Click(sender As Object, e As EventArgs) Handles 讀取資料夾路徑_bt.Click
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            檔案路徑_tb.Text = FolderBrowserDialog1.SelectedPath
            本機_wb.Navigate(檔案路徑_tb.Text)
        End If
    End Sub

    Private Sub 檔案名稱_tb_DragEnter(sender As Object, e As DragEventArgs) Handles 檔案名稱_tb.DragEnter
        ' Only file drops get the copy cursor; any other drag is refused.
        e.Effect = If(e.Data.GetDataPresent(DataFormats.FileDrop), DragDropEffects.Copy, DragDropEffects.None)
    End Sub

    ''' <summary>
    ''' A file dropped on the name box is the one to upload: its folder, name and extension.
    ''' </summary>
    Private Sub 檔案名稱_tb_DragDrop(sender As Object, e As DragEventArgs) Handles 檔案名稱_tb.DragDrop
        ' Only the first of several dropped files is used.
        Dim 檔() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())
        檔案路徑_tb.Text = Path.GetDirectoryName(檔(0))
        檔案名稱_tb.Text = Path.GetFileNameWithoutExtension(檔(0))
        副檔名_tb.Text = Path.GetExtension(檔(0))
    End Sub

    ''' <summary>
    ''' Uploads the chosen picture into the FTP folder, stores it in the item's image catalog (the
    ''' server reads it from that folder) and removes the FTP copy.
    ''' </summary>
    Private Sub 圖檔入系統_bt_Click(sender As Object, e As EventArgs) Handles 圖檔入系統_bt.Click
        If 進度流水號_tb.Text = "" Or 檔案名稱_tb.Text = "" Or 副檔名_tb.Text = "" Then
            MsgBox(訊息("請先選擇項目與圖片檔!!", "Silakan pilih item dan file gambar terlebih dahulu!!"))
            Exit Sub
        End If
        ' ToLower makes the check case-insensitive, so .JPG passes while .tif is refused.
        If Array.IndexOf({".png", ".gif", ".bmp", ".jpg", ".jpeg"}, 副檔名_tb.Text.ToLower) < 0 Then
            MsgBox(訊息("上傳文件並非常用圖片格式!!", "File yang diunggah tidak dalam format gambar yang umum digunakan!!"))
            Exit Sub
        End If
        Try
            Dim 本機檔 As String = Path.Combine(檔案路徑_tb.Text, 檔案名稱_tb.Text & 副檔名_tb.Text)
            ' Without the local file the FTP upload is skipped, and the catalog step still runs
            ' for that name in the FTP folder.
            If 檔案路徑_tb.Text <> "" AndAlso File.Exists(本機檔) Then
                Dim 上傳 As FtpWebRequest = DirectCast(WebRequest.Create(New Uri(Target1 & 檔案名稱_tb.Text & 副檔名_tb.Text)), FtpWebRequest)
                上傳.Credentials = New NetworkCredential(FTP帳號, FTP密碼)
                上傳.Method = WebRequestMethods.Ftp.UploadFile
                上傳.UseBinary = True
                Dim 內容() As Byte = File.ReadAllBytes(本機檔)
                Using 流 As Stream = 上傳.GetRequestStream()
                    流.Write(內容, 0, 內容.Length)
                End Using
                上傳.GetResponse().Close()
            End If
            ' The fallback catalog is written back to the box, so the reload and later deletes use
            ' the same database.
            If 圖片庫_tb.Text = "" Then 圖片庫_tb.Text = 圖片資料庫指定
            圖片庫 = 圖片庫_tb.Text
            SQL_連線字串_圖片資料庫()
            PA1 = 進度流水號_tb.Text
            PA2 = 日期
            SQL_工程系統管理.SQL_工程日報圖片最後一筆編號查詢()
            ' The last 圖片號 IM07 gives 7+1 and is stored as IM08; the first picture of an item and
            ' day is IM01.
            Dim SN As Integer = If(dr.Read, CInt(Val(Microsoft.VisualBasic.Right(dr("圖片號").ToString, 2))), 0) + 1
            conn.Close()
            PA3 = "IM" & SN.ToString("00")
            SQL_工程系統管理.SQL_工程日報圖片入系統()
            conn.Close()
            ' The FTP copy is removed only after the catalog insert has returned.
            FTP方式刪除檔案()
            MsgBox(訊息("上傳完畢!!", "Unggah selesai!!"))
            Set_工程日報圖片(4)
        Catch ex As Exception
            ' Any FTP or SQL failure ends the upload with its message; steps already done stay
            ' done.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub FTP方式刪除檔案()
        Dim FTP刪除檔案 As FtpWebRequest = DirectCast(WebRequest.Create(New Uri(Target1 & 檔案名稱_tb.Text & 副檔名_tb.Text)), FtpWebRequest)
        FTP刪除檔案.Credentials = New NetworkCredential(FTP帳號, FTP密碼)
        ' DELE is the FTP delete command; the name and extension boxes are cleared afterwards, so
        ' a file must be chosen again before the next upload.
        FTP刪除檔案.Method = "DELE"
        FTP刪除檔案.UseBinary = True
        FTP刪除檔案.GetResponse().Close()
        伺服器_wb.Refresh()
        檔案名稱_tb.Text = ""
        副檔名_tb.Text = ""
    End Sub

    Private Sub 刪除圖片_bt_Click(sender As Object, e As EventArgs) Handles 刪除圖片_bt.Click
        ' Deletion applies to the picture selected in the panel's list, matched by item, date and
        ' Item number.
        If 圖片清單_dgv.CurrentRow Is Nothing Then
            MsgBox(訊息("沒有選擇資料!!", "No Data Selected!!"))
            Exit Sub
        End If
        圖片庫 = 圖片庫_tb.Text
        SQL_連線字串_圖片資料庫()
        PA1 = 進度流水號_tb.Text
        PA2 = 日期
        PA3 = 圖片清單_dgv.CurrentRow.Cells("Item").Value.ToString
        SQL_工程系統管理.SQL_工程日報圖片刪除()
        conn.Close()
        Set_工程日報圖片(4)
    End Sub

    ''' <summary>
    ''' Panel3 shares these handlers, so grabbing it also moves the whole panel; only the change in
    ''' e.X and e.Y is used.
    ''' </summary>
    Private Sub 視窗2_pl_MouseDown(sender As Object, e As MouseEventArgs) Handles 視窗2_pl.MouseDown, Panel3.MouseDown
        If e.Button = MouseButtons.Left Then
            OldX = e.X
            OldY = e.Y
            drag = True
        End If
    End Sub

    Private Sub 視窗2_pl_MouseMove(sender As Object, e As MouseEventArgs) Handles 視窗2_pl.MouseMove, Panel3.MouseMove
        If drag = True Then
            視窗2_pl.Left += (e.X - OldX)
            視窗2_pl.Top += (e.Y - OldY)
        End If
    End Sub

    Private Sub 視窗2_pl_MouseUp(sender As Object, e As MouseEventArgs) Handles 視窗2_pl.MouseUp, Panel3.MouseUp
        drag = False
    End Sub
#End Region

#Region "翻譯"
    ''' <summary>
    ''' Each box has its own timer, so the tick knows which box gets the result.
    ''' </summary>
    Private Sub 翻譯_bt_Click(sender As Object, e As EventArgs) Handles 翻譯_bt.Click
        開始翻譯(工作內容_tb.Text, 等待翻譯_tim)
    End Sub

    Private Sub 翻譯1_bt_Click(sender As Object, e As EventArgs) Handles 翻譯1_bt.Click
        開始翻譯(項目_tb.Text, 等待翻譯1_tim)
    End Sub

    Private Sub 等待翻譯_tim_Tick(sender As Object, e As EventArgs) Handles 等待翻譯_tim.Tick
        ' While 讀取翻譯 returns Nothing the box is left as it is.
        Dim 譯 As String = 讀取翻譯(等待翻譯_tim, TW_ch, IN_ch, Cancel_ch)
        If 譯 IsNot Nothing Then 工作內容_tb.Text = 譯
    End Sub

    Private Sub 等待翻譯1_tim_Tick(sender As Object, e As EventArgs) Handles 等待翻譯1_tim.Tick
        Dim 譯 As String = 讀取翻譯(等待翻譯1_tim, TW_ch, IN_ch, Cancel_ch)
        If 譯 IsNot Nothing Then 項目_tb.Text = 譯
    End Sub

    ''' <summary>
    ''' Ticking one language clears the other; clicking the ticked one leaves both off.
    ''' </summary>
    Private Sub TW_ch_Click(sender As Object, e As EventArgs) Handles TW_ch.Click
        IN_ch.Checked = False
    End Sub

    Private Sub IN_ch_Click(sender As Object, e As EventArgs) Handles IN_ch.Click
        TW_ch.Checked = False
    End Sub
#End Region
End Class
