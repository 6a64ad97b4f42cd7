Imports System.IO

Partial Public Class 採購單驗收
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the 規格庫編號 read for the last clicked material. 物料清單_dgv_CellClick empties it before
    ''' each read, uses it to pick the spec query, and reads its digits from the fifth character on
    ''' to decide how many spec columns are shown.
    ''' </summary>
    Dim KKK2 As String

#Region "語言與清單"
    ''' <summary>
    ''' Load and 語轉扭_bt_Click set 介面 to "H209" before this runs through 語言轉換讀取.
    ''' </summary>
    Private Sub Set_語言()
        Dim ds As New DataSet
        語言_dgv.DataSource = Nothing
        語言_dgv.AllowUserToAddRows = False
        SQL_跨介面共用.SQL_系統語言導入()
        da.Fill(ds)
        語言_dgv.DataSource = ds.Tables(0)
        conn.Close()
    End Sub

    ''' <summary>
    ''' A 控件 key that names a control sets its text; list headers go to 表頭(11..16), 表頭(18), 表頭(24),
    ''' 表頭(25) (receive tick) and 表頭(44) (select tick), messages to 對話框(0..9). The header slots start
    ''' from their Chinese names so that a language without these rows still gives named columns.
    ''' </summary>
    Private Sub 語言轉換讀取()
        Set_語言()
        ' The three arrays are parallel. Index k ties the key 鍵表(k) to header slot 槽(k) and
        ' default name 預設(k), so a new header must be added to all three at the same position.
        Dim 鍵表() As String = {"清單_dgv_項次", "清單_dgv_品名", "清單_dgv_規格", "清單_dgv_備註", "清單_dgv_數量", "清單_dgv_單位", "清單_dgv_單號", "清單_dgv_採購單號", "清單_dgv_收貨", "清單_dgv_選擇"}
        Dim 槽() As Integer = {11, 12, 13, 14, 15, 16, 18, 24, 25, 44}
        Dim 預設() As String = {"項次", "品名", "規格", "備註", "數量", "單位", "單號", "採購單號", "收貨", "選擇"}
        ' The defaults are reset on every call, so a header left over from the previous language
        ' is replaced when a key is missing.
        For k As Integer = 0 To 9
            表頭(槽(k)) = 預設(k)
        Next
        For i As Integer = 0 To 語言_dgv.Rows.Count - 1
            Dim 鍵 As String = 語言_dgv.Item("控件", i).Value.ToString
            Dim 內容 As String = 語言_dgv.Item("內容", i).Value.ToString
            If 鍵 = "建築物料來料驗收與指定入庫" Then Me.Text = 內容
            ' Find with True also searches nested containers. Only the first control with that
            ' name gets the text.
            Dim 控件() As Control = Me.Controls.Find(鍵, True)
            If 控件.Length > 0 Then 控件(0).Text = 內容
            ' Context menu items are not in the Controls tree, so both menus are searched by item
            ' name. Find with False looks only at each menu's top-level items.
            For Each 選單 As ContextMenuStrip In {ContextMenuStrip1, ContextMenuStrip2}
                Dim 項() As ToolStripItem = 選單.Items.Find(鍵, False)
                If 項.Length > 0 Then 項(0).Text = 內容
            Next
            ' IndexOf gives -1 for keys that are not headers, and those keys leave 表頭 untouched.
            Dim k As Integer = Array.IndexOf(鍵表, 鍵)
            If k >= 0 Then 表頭(槽(k)) = 內容
            ' Mid from position 4 takes the text after 對話框, so 對話框3 fills 對話框(2). Keys with no
            ' number (Val gives 0) or with a number above 10 are ignored.
            If 鍵.StartsWith("對話框") AndAlso Val(Mid(鍵, 4)) >= 1 AndAlso Val(Mid(鍵, 4)) <= 10 Then 對話框(Val(Mid(鍵, 4)) - 1) = 內容
        Next
    End Sub

    ''' <summary>Lines of the order in 採購單號1_tb still to be received, with the receive tick 表頭(25).</summary>
    Private Sub Set_收貨明細()
        Dim ds As New DataSet
        明細_dgv.DataSource = Nothing
        明細_dgv.AllowUserToAddRows = False
        ' The order number is taken from 採購單號1_tb. 已核准_dgv and 無料明細_dgv clicks both fill that box
        ' before calling here.
        PA1 = 採購單號1_tb.Text
        SQL_請採購系統管理.SQL_建築物料來料驗收_明細()
        da.Fill(ds)
        明細_dgv.DataSource = ds.Tables(0)
        conn.Close()
        ' Columns are hidden by position, so these indexes depend on the column order the query
        ' returns.
        For c As Integer = 8 To 10
            明細_dgv.Columns(c).Visible = False
        Next
        ' Every column except 7 becomes read-only. Column 5 gets thousands formatting, so 12000
        ' shows as 12,000.
        For c As Integer = 0 To 明細_dgv.Columns.Count - 1
            明細_dgv.Columns(c).ReadOnly = (c <> 7)
        Next
        明細_dgv.Columns(5).DefaultCellStyle.Format = "#,##0"
    End Sub

    Private Sub Set_入庫申請清單()
        Dim ds As New DataSet
        入庫申請_dgv.DataSource = Nothing
        入庫申請_dgv.AllowUserToAddRows = False
        SQL_請採購系統管理.SQL_倉儲明細表_指定入庫申請單()
        da.Fill(ds)
        入庫申請_dgv.DataSource = ds.Tables(0)
        conn.Close()
        入庫申請_dgv.ReadOnly = True
    End Sub

    Private Sub Set_入庫明細()
        Dim ds As New DataSet
        入庫明細_dgv.DataSource = Nothing
        入庫明細_dgv.AllowUserToAddRows = False
        ' 指定入庫單號1_tb is filled both when a request is opened and when a row of 入庫申請_dgv is
        ' clicked.
        PA1 = 指定入庫單號1_tb.Text
        SQL_請採購系統管理.SQL_倉儲明細表_指定入庫清單()
        da.Fill(ds)
        入庫明細_dgv.DataSource = ds.Tables(0)
        ' 群組碼 and 料號原則 are hidden but kept in the grid, because 入庫明細_dgv_CellClick reads them to
        ' load the picture.
        conn.Close()
        入庫明細_dgv.Columns("群組碼").Visible = False
        入庫明細_dgv.Columns("料號原則").Visible = False
        入庫明細_dgv.ReadOnly = True
    End Sub

    ''' <summary>
    ''' Set_收貨明細 reuses whatever order number 採購單號1_tb currently holds.
    ''' </summary>
    Private Sub 全部重讀()
        Set_核准採購清單()
        Set_收貨明細()
        Set_準備指定入庫清單()
        Set_入庫申請清單()
    End Sub
#End Region

    ''' <summary>
    ''' 語言轉換讀取 runs before 全部重讀, so the 表頭 names that later code uses to find cells are set first.
    ''' </summary>
    Private Sub 採購單驗收_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        ' This flag is cleared again in 採購單驗收_Closed.
        H(209) = True
        介面 = "H209"
        語言轉換讀取()
        採購單號1_tb.Enabled = False
        指定入庫單號_tb.Enabled = False
        指定入庫單號1_tb.Enabled = False
        選定內容加入指定入庫申請單_bt.Enabled = False
        指定入庫申請單建立完成_bt.Enabled = False
        SQL_電腦預設值.SQL_清單欄位查詢()
        ' Only the first row sets the spacing boxes; with no row, they keep their designer values.
        If Acdr.Read Then
            小間距_ch.Checked = Acdr.Item("L_1_1")
            中間距_ch.Checked = Acdr.Item("L_2_1")
            大間距_ch.Checked = Acdr.Item("L_3_1")
        End If
        Access1.Close()
        ' The group list is cleared and refilled with no blank first item. The reader is read to
        ' the end before the connection closes.
        SQL_跨介面共用.SQL_群組碼_下拉清單()
        群組編碼_cb.Items.Clear()
        While dr.Read
            群組編碼_cb.Items.Add(dr("群組碼"))
        End While
        conn.Close()
        KKKJJ2 = ""
        全部重讀()
        採購單驗收_SizeChanged(Me, EventArgs.Empty)
    End Sub

    Private Sub 採購單驗收_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        H(209) = False
        虛擬桌面開啟()
    End Sub

    Private Sub 採購單驗收_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        清單字體大小調整()
        ' A new font is built from the main form's 字體_NUD on every resize, so changing that
        ' setting takes effect on the next resize.
        For Each g As DataGridView In {已核准_dgv, 明細_dgv, 未入庫_dgv, 入庫申請_dgv, 入庫明細_dgv}
            g.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
        Next
    End Sub

    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        ' Turning the timer off and on restarts its interval, so the idle count starts again from
        ' now.
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    Private Sub 登入閒置控制_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' This is the same idle reset as the MouseMove handler, done on a key press.
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' The language is re-read first, so the reloaded lists pick up the new headers.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs) Handles 語轉扭_bt.Click
        介面 = "H209"
        語言轉換讀取()
        全部重讀()
    End Sub

#Region "收貨"
    Private Sub 已核准_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 已核准_dgv.CellClick
        ' A click on the header row gives RowIndex -1 and is ignored. Column 0 holds the order
        ' number.
        If e.RowIndex = -1 Then Exit Sub
        採購單號1_tb.Text = 已核准_dgv.Item(0, e.RowIndex).Value.ToString
        Set_收貨明細()
    End Sub

    ''' <summary>Marks the ticked lines of the order received; they then wait in 未入庫_dgv for a warehouse-entry request.</summary>
    Private Sub 確定收貨_bt_Click(sender As Object, e As EventArgs) Handles 確定收貨_bt.Click
        Dim 筆數 As Integer = 0
        ' The timestamp is set once before the loop, so every line received in this click gets the
        ' same value.
        DTP = Format(Today, "yyyy/MM/dd") & "-" & Format(TimeOfDay, "HH:mm:ss")
        明細_dgv.EndEdit()
        ' EndEdit is called first so that a tick still being edited is committed and reads True
        ' here.
        For i As Integer = 0 To 明細_dgv.Rows.Count - 1
            ' The tick cell is found by the header text in 表頭(25), so 語言轉換讀取 must have run before
            ' this.
            If 明細_dgv.Rows(i).Cells(表頭(25)).Value = True Then
                PA1 = 採購單號1_tb.Text
                PA2 = 明細_dgv.Rows(i).Cells(1).Value.ToString
                SQL_請採購系統管理.SQL_採購單明細表_收貨()
                conn.Close()
                筆數 += 1
            End If
        Next
        ' With no ticked line, 對話框(0) is shown and nothing is reloaded. Otherwise the count is
        ' appended, so three lines give 對話框(1) followed by 3.
        If 筆數 = 0 Then
            MsgBox(對話框(0))
            Exit Sub
        End If
        MsgBox(對話框(1) & 筆數)
        全部重讀()
    End Sub
#End Region

#Region "指定入庫申請單"
    ''' <summary>Opens a new warehouse-entry request number WH-yyyyMMdd-nnn.</summary>
    Private Sub 開立指定入庫單_bt_Click(sender As Object, e As EventArgs) Handles 開立指定入庫單_bt.Click
        DTP1 = Format(Today, "yyyyMMdd")
        ' Numbers are tried from 001 upward, stopping at the first one the check returns no row
        ' for; with 001 and 002 taken, 003 is used.
        For i As Integer = 1 To 999
            PA1 = "WH-" & DTP1 & "-" & Format(i, "000")
            SQL_跨介面共用.SQL_倉儲明細執行單號_執行單號驗證()
            ' The Read result is kept before the connection closes, because the reader cannot be
            ' read after that.
            Dim 已有 As Boolean = dr.Read
            conn.Close()
            If Not 已有 Then Exit For
        Next
        ' PA1 still holds the free number found above when the insert runs.
        SQL_跨介面共用.SQL_倉儲明細執行單號_新增()
        conn.Close()
        指定入庫單號_tb.Text = PA1
        指定入庫單號1_tb.Text = PA1
        開立指定入庫單_bt.Enabled = False
        選定內容加入指定入庫申請單_bt.Enabled = True
        指定入庫申請單建立完成_bt.Enabled = True
        ' Opening another request stays disabled until 指定入庫申請單建立完成_bt_Click turns it back on.
        Set_入庫明細()
    End Sub

    ''' <summary>Adds the ticked received lines to the open request, each into the warehouse its requisition named.</summary>
    Private Sub 選定內容加入指定入庫申請單_bt_Click(sender As Object, e As EventArgs) Handles 選定內容加入指定入庫申請單_bt.Click
        ' 建立完成 empties this box, so lines cannot be added until a new request is opened.
        If 指定入庫單號_tb.Text = "" Then
            MsgBox(對話框(2))
            Exit Sub
        End If
        DTP = Format(Today, "yyyy/MM/dd") & "-" & Format(TimeOfDay, "HH:mm:ss")
        未入庫_dgv.EndEdit()
        For i As Integer = 0 To 未入庫_dgv.Rows.Count - 1
            資料數 = 未入庫_dgv.Rows.Count
            MyModule1.進度條()
            ' The tick and most fields are found by 表頭 slots, while 料號, 倉級, 倉名編號 and 倉名 are found
            ' by fixed column names.
            If 未入庫_dgv.Rows(i).Cells(表頭(44)).Value = True Then
                PA1 = 指定入庫單號_tb.Text
                PA2 = 未入庫_dgv.Rows(i).Cells("料號").Value.ToString
                PA3 = 未入庫_dgv.Rows(i).Cells(表頭(18)).Value.ToString
                PA4 = 未入庫_dgv.Rows(i).Cells(表頭(11)).Value.ToString
                ' Val turns an empty or non-numeric quantity into 0, and "12abc" into 12.
                NU1 = Val(未入庫_dgv.Rows(i).Cells(表頭(15)).Value.ToString)
                PA5 = 未入庫_dgv.Rows(i).Cells("倉級").Value.ToString
                PA6 = 未入庫_dgv.Rows(i).Cells("倉名編號").Value.ToString
                PA7 = 未入庫_dgv.Rows(i).Cells(表頭(14)).Value.ToString
                PA8 = 未入庫_dgv.Rows(i).Cells("倉名").Value.ToString
                SQL_請採購系統管理.SQL_倉儲明細表_採購入庫新增()
                conn.Close()
            End If
        Next
        HX_VALMELOR_ERP_SYS.ToolStripProgressBar1.Value = 0
        最終數 = 0
        Set_準備指定入庫清單()
        Set_入庫明細()
    End Sub

    Private Sub 指定入庫申請單建立完成_bt_Click(sender As Object, e As EventArgs) Handles 指定入庫申請單建立完成_bt.Click
        ' Only 指定入庫單號_tb is cleared. 指定入庫單號1_tb keeps the number, so 入庫明細_dgv still shows the
        ' finished request.
        MsgBox(對話框(4) & 指定入庫單號_tb.Text)
        指定入庫單號_tb.Text = ""
        開立指定入庫單_bt.Enabled = True
        選定內容加入指定入庫申請單_bt.Enabled = False
        指定入庫申請單建立完成_bt.Enabled = False
        Set_入庫申請清單()
    End Sub

    Private Sub 入庫申請_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 入庫申請_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        指定入庫單號1_tb.Text = 入庫申請_dgv.Item(0, e.RowIndex).Value.ToString
        Set_入庫明細()
    End Sub

    Private Sub 入庫明細_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 入庫明細_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        ' The hidden key columns are copied into PA1 and PA2 before 顯示物料圖 reads them.
        PA1 = 入庫明細_dgv.Rows(e.RowIndex).Cells("群組碼").Value.ToString
        PA2 = 入庫明細_dgv.Rows(e.RowIndex).Cells("料號原則").Value.ToString
        顯示物料圖(物料圖檔1_pb)
    End Sub
#End Region

#Region "物料與圖片"
    ''' <summary>
    ''' The caller must set PA1 and PA2 first. With several rows, the last image stays; with none,
    ''' the box keeps its previous image.
    ''' </summary>
    Private Sub 顯示物料圖(ByVal 圖框 As PictureBox)
        SQL_跨介面共用.SQL_物料圖庫_圖檔讀取()
        While dr.Read
            圖框.Image = Image.FromStream(New MemoryStream(CType(dr.Item("圖檔"), Byte())))
        End While
        conn.Close()
        圖框.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    ''' <summary>
    ''' One handler serves both picture boxes through sender. An empty box opens nothing, and
    ''' ShowDialog waits until the enlarged view is closed.
    ''' </summary>
    Private Sub 物料圖檔_pb_Click(sender As Object, e As EventArgs) Handles 物料圖檔_pb.Click, 物料圖檔1_pb.Click
        Dim 圖框 As PictureBox = sender
        If IsNothing(圖框.Image) = False Then
            全域變數.圖片傳遞 = 圖框.Image
            My.Forms.圖片放大視窗.ShowDialog()
        End If
    End Sub

    Private Sub 群組編碼_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 群組編碼_cb.SelectedIndexChanged
        Dim ds As New DataSet
        PA1 = 群組編碼_cb.Text
        ConnOpen()
        SQL_跨介面共用.SQL_建築物料請購單申請_物料清單一()
        CmdSet_For_DGV()
        da.Fill(ds)
        物料清單_dgv.DataSource = ds.Tables(0)
        conn.Close()
        物料清單_dgv.AllowUserToAddRows = False
        物料清單_dgv.Columns(3).Visible = False
        物料清單_dgv.Columns(4).Visible = False
    End Sub

    ''' <summary>
    ''' Steps run in order: the picture, then the spec row giving KKK2, PA3 and PA4, then the header
    ''' row giving AAA1 to AAA8, then the spec list.
    ''' </summary>
    Private Sub 物料清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料清單_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        PA1 = 物料清單_dgv.Rows(e.RowIndex).Cells("群組碼").Value.ToString
        PA2 = 物料清單_dgv.Rows(e.RowIndex).Cells("料號原則").Value.ToString
        顯示物料圖(物料圖檔_pb)
        PA = PA2
        KKK2 = ""
        SQL_跨介面共用.SQL_建築物料請購單申請_物料規格讀取()
        ' With no spec row, KKK2 stays empty, so Case Else below exits.
        If dr.Read Then
            KKK2 = dr("規格庫編號").ToString
            PA3 = dr("規格庫抬頭指定").ToString
            PA4 = dr("群組碼").ToString
        End If
        conn.Close()
        SQL_跨介面共用.SQL_規格庫抬頭讀取()
        If dr.Read Then
            ' AAA1 to AAA8 change only when a header row is found; otherwise they keep the last
            ' material's values.
            AAA1 = dr("A1") : AAA2 = dr("A2") : AAA3 = dr("A3") : AAA4 = dr("A4")
            AAA5 = dr("A5") : AAA6 = dr("A6") : AAA7 = dr("A7") : AAA8 = dr("A8")
        End If
        conn.Close()
        Dim ds As New DataSet
        物料規格_dgv.DataSource = Nothing
        Select Case KKK2
            Case "SQLB03" : SQL_跨介面共用.SQL_物料規格_SQLB03()
            Case "SQLB04" : SQL_跨介面共用.SQL_物料規格_SQLB04()
            Case "SQLB05" : SQL_跨介面共用.SQL_物料規格_SQLB05()
            Case "SQLB06" : SQL_跨介面共用.SQL_物料規格_SQLB06()
            Case "SQLB07" : SQL_跨介面共用.SQL_物料規格_SQLB07()
            Case "SQLB08" : SQL_跨介面共用.SQL_物料規格_SQLB08()
            ' An unlisted spec code exits after the grid was cleared, leaving 物料規格_dgv empty.
            Case Else : Exit Sub
        End Select
        da.Fill(ds)
        物料規格_dgv.DataSource = ds.Tables(0)
        conn.Close()
        物料規格_dgv.AllowUserToAddRows = False
        ' Column 2 is shown, plus columns 4 to N+3, where N is the number after the fourth
        ' character: SQLB05 gives 5, so columns 4 to 8.
        For c As Integer = 0 To 物料規格_dgv.Columns.Count - 1
            物料規格_dgv.Columns(c).Visible = (c = 2 Or (c >= 4 And c <= Val(Mid(KKK2, 5)) + 3))
        Next
        物料規格_dgv.ReadOnly = True
    End Sub

    ''' <summary>Picks the part and lists its approved order lines that have not arrived (無料明細_dgv).</summary>
    Private Sub 物料規格_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料規格_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        料號_tb.Text = 物料規格_dgv.Rows(e.RowIndex).Cells("Nomor_Bagian").Value.ToString
        Dim ds As New DataSet
        PA = 料號_tb.Text
        SQL_請採購系統管理.SQL_建築物料來料驗收_無料明細()
        da.Fill(ds)
        無料明細_dgv.DataSource = ds.Tables(0)
        conn.Close()
        無料明細_dgv.AllowUserToAddRows = False
        無料明細_dgv.ReadOnly = True
    End Sub

    Private Sub 無料明細_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 無料明細_dgv.CellClick
        ' This loads the receive lines for the clicked order, just as a click in 已核准_dgv does.
        If e.RowIndex = -1 Then Exit Sub
        採購單號1_tb.Text = 無料明細_dgv.Item(0, e.RowIndex).Value.ToString
        Set_收貨明細()
    End Sub
#End Region

#Region "間距與詳細資料"
    Private Sub 詳細資料2_ch_Click(sender As Object, e As EventArgs) Handles 詳細資料2_ch.Click
        Set_準備指定入庫清單()
    End Sub

    ''' <summary>
    ''' The three boxes act as one choice: the clicked box ends checked, even if it was already
    ''' checked, and the others are unchecked. The matching setting is then saved and the list
    ''' reloaded.
    ''' </summary>
    Private Sub 小間距_ch_Click(sender As Object, e As EventArgs) Handles 小間距_ch.Click, 中間距_ch.Click, 大間距_ch.Click
        小間距_ch.Checked = sender Is 小間距_ch
        中間距_ch.Checked = sender Is 中間距_ch
        大間距_ch.Checked = sender Is 大間距_ch
        If 小間距_ch.Checked Then MyModule1.間距設定存檔_1()
        If 中間距_ch.Checked Then MyModule1.間距設定存檔_2()
        If 大間距_ch.Checked Then MyModule1.間距設定存檔_3()
        Set_準備指定入庫清單()
    End Sub
#End Region
End Class
