Partial Public Class 營運成本收支單一覽表
    Inherits System.Windows.Forms.Form

    '語言轉換讀取
    Private Sub 語言轉換讀取()
        ' The loop reads 語言_dgv, so whatever Set_語言 leaves there is what gets applied; conn is
        ' closed before the rows are walked.
        Set_語言()
        conn.Close()
        ' Each row's 控件 value is checked against a fixed set of keys, and a match copies that
        ' row's 內容 to a caption or a slot. With an empty grid the range 0 To -1 runs no pass. A
        ' key found in no row leaves its target unchanged, and for a key found twice the later row
        ' wins.
        For X = 0 To 語言_dgv.Rows.Count - 1
            ' The key equal to the form's name sets the title bar text.
            If 語言_dgv.Item("控件", X).Value.ToString() = "營運成本收支單一覽表" Then Me.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "明細_rb" Then 明細_rb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "彙總_rb" Then 彙總_rb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "到_lb" Then 到_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "當日_bt" Then 當日_bt.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "當月_bt" Then 當月_bt.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "會計月_ch" Then 會計月_ch.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "一般月_ch" Then 一般月_ch.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "上個月_bt" Then 上個月_bt.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "下個月_bt" Then 下個月_bt.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "驗證碼_lb" Then 驗證碼_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "圖片編碼_lb" Then 圖片編碼_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "營運成本收支單號_lb" Then 營運成本收支單號_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "申請人_lb" Then 申請人_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "日期_lb" Then 日期_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "審核人_lb" Then 審核人_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "日期1_lb" Then 日期1_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            ' The four currency labels each take their own key; none of them falls back to
            ' another.
            If 語言_dgv.Item("控件", X).Value.ToString() = "台幣_lb" Then 台幣_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "人民幣零用金_lb" Then 人民幣零用金_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "美金_lb" Then 美金_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "印尼_lb" Then 印尼_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            ' The cheque, cash, expense and remainder labels come in four numbered sets, and each
            ' label has a separate key, so a new set needs four new keys.
            If 語言_dgv.Item("控件", X).Value.ToString() = "支票_lb" Then 支票_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "支票1_lb" Then 支票1_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "支票2_lb" Then 支票2_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "支票3_lb" Then 支票3_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "現金_lb" Then 現金_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "現金1_lb" Then 現金1_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "現金2_lb" Then 現金2_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "現金3_lb" Then 現金3_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "支出_lb" Then 支出_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "支出1_lb" Then 支出1_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "支出2_lb" Then 支出2_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "支出3_lb" Then 支出3_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "餘_lb" Then 餘_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "餘1_lb" Then 餘1_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "餘2_lb" Then 餘2_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "餘3_lb" Then 餘3_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "支付單列印成EXCEL_bt" Then 支付單列印成EXCEL_bt.Text = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "已核准的營運成本收支單_lb" Then 已核准的營運成本收支單_lb.Text = 語言_dgv.Item("內容", X).Value.ToString()
            ' Keys with the 清單_dgv_ prefix touch no control here; they write into 表頭 at fixed,
            ' non-consecutive indexes, for example 收支單號 to 107, 申請日期 to 20 and 現金 to 39. A new
            ' column key needs its own index in 表頭.
            If 語言_dgv.Item("控件", X).Value.ToString() = "清單_dgv_收支單號" Then 表頭(107) = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "清單_dgv_申請日期" Then 表頭(20) = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "清單_dgv_審核日期" Then 表頭(108) = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "清單_dgv_項次" Then 表頭(11) = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "清單_dgv_會計科目" Then 表頭(98) = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "清單_dgv_用途" Then 表頭(109) = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "清單_dgv_零用金" Then 表頭(110) = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "清單_dgv_支票" Then 表頭(111) = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "清單_dgv_現金" Then 表頭(39) = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "清單_dgv_支出" Then 表頭(112) = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "清單_dgv_票期" Then 表頭(113) = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "清單_dgv_匯率" Then 表頭(114) = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "清單_dgv_幣別" Then 表頭(115) = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "清單_dgv_日期" Then 表頭(116) = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "清單_dgv_主項" Then 表頭(117) = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "清單_dgv_子項" Then 表頭(118) = 語言_dgv.Item("內容", X).Value.ToString()
            If 語言_dgv.Item("控件", X).Value.ToString() = "清單_dgv_子細項" Then 表頭(119) = 語言_dgv.Item("內容", X).Value.ToString()
            ' The key named 對話框1 fills index 0 of 對話框, not index 1.
            If 語言_dgv.Item("控件", X).Value.ToString() = "對話框1" Then 對話框(0) = 語言_dgv.Item("內容", X).Value.ToString()
        Next
    End Sub

    ''' <summary>
    ''' 介面 is set to this screen's key before either language call runs, then the window is attached
    ''' to the main MDI form and the date range defaults to the current month.
    ''' </summary>
    Private Sub 營運成本收支單一覽表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        介面 = "H303"
        Set_語言()
        語言轉換讀取()
        '定義母視窗
        Me.MdiParent = My.Forms.HX_VALMELOR_ERP_SYS
        '視窗最大化
        Me.WindowState = FormWindowState.Maximized
        ' AutoScroll lets controls placed beyond the visible client area be reached with
        ' scrollbars.
        AutoScroll = True
        ' A day such as the 15th formats as yyyy/MM/15; the first 8 characters keep yyyy/MM/ and
        ' appending 01 gives the first day of the month, which becomes the start date.
        DTP = Microsoft.VisualBasic.Left(Format(Today(), "yyyy/MM/dd"), 8) + "01"
        開始日期_dtp.Value = CDate(DTP)
        結束日期_dtp.Value = Today()
        日期格式()
        財務彙總_dgv.Visible = False
        明細_rb.Checked = True
    End Sub
    ''' <summary>
    ''' Copies the clicked row's cells into the edit fields by fixed column index: 0 number, 1
    ''' applicant, 2 application date, 3 reviewer, 4 review date, 5 image code, 6 verification code.
    ''' Reordering the grid columns would shift these.
    ''' </summary>
    Private Sub 單據彙總_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 單據彙總_dgv.CellClick
        ' A RowIndex of -1 is the header row, so header clicks change nothing.
        If e.RowIndex = -1 Then

        Else
            收支單號_tb.Text = 單據彙總_dgv.Item(0, e.RowIndex).Value.ToString()
            驗證碼_tb.Text = 單據彙總_dgv.Item(6, e.RowIndex).Value.ToString()
            申請人_tb.Text = 單據彙總_dgv.Item(1, e.RowIndex).Value.ToString()
            申請日期_dtp.Value = CDate((單據彙總_dgv.Item(2, e.RowIndex).Value.ToString()))
            審核人_tb.Text = 單據彙總_dgv.Item(3, e.RowIndex).Value.ToString()
            審核日期_dtp.Value = CDate((單據彙總_dgv.Item(4, e.RowIndex).Value.ToString()))
            圖片編碼_tb.Text = 單據彙總_dgv.Item(5, e.RowIndex).Value.ToString()
            ' Called last, once every field above holds the clicked row's values.
            Set_費用清單()
        End If
    End Sub
    ''' <summary>
    ''' Draws a 2-pixel line under each row to mark where the grouping changes against the next row.
    ''' If column 0 differs the line is blue. If column 0 matches but column 8 differs it is green.
    ''' If both match but column 1 differs it is red. If all three match, no line is drawn.
    ''' </summary>
    Private Sub 財務彙總_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 財務彙總_dgv.RowPostPaint
        Using myPen1 As New Pen(Drawing.Color.Blue, 2)
        Using myPen2 As New Pen(Drawing.Color.Red, 2)
        Using myPen3 As New Pen(Drawing.Color.Green, 2)
        ' The last row has no next row to compare with; leaving here still disposes all three pens
        ' through the Using blocks.
        If e.RowIndex = 財務彙總_dgv.Rows.Count - 1 Then Exit Sub
        If 財務彙總_dgv.Item(0, e.RowIndex).Value.ToString = 財務彙總_dgv.Item(0, e.RowIndex + 1).Value.ToString Then
            If 財務彙總_dgv.Item(8, e.RowIndex).Value.ToString = 財務彙總_dgv.Item(8, e.RowIndex + 1).Value.ToString Then
                If 財務彙總_dgv.Item(1, e.RowIndex).Value.ToString = 財務彙總_dgv.Item(1, e.RowIndex + 1).Value.ToString Then

                Else
                    ' The line starts after the row header when the header is shown, and at 0
                    ' otherwise; IIf returns Object, which is converted to Integer.
                    Dim a2 As Integer = IIf(財務彙總_dgv.RowHeadersVisible, 財務彙總_dgv.RowHeadersWidth, 0)
                    ' The bottom pixel of the row, so the line sits on the border between this row
                    ' and the next.
                    Dim b2 As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
                    ' The right end is the start plus the total width of the visible columns,
                    ' minus the horizontal scroll offset, so the line follows the content when the
                    ' grid is scrolled.
                    Dim c2 As Integer = a2 + 財務彙總_dgv.Columns.GetColumnsWidth(Windows.Forms.DataGridViewElementStates.Visible) - 財務彙總_dgv.HorizontalScrollingOffset
                    Dim d2 = b2
                    e.Graphics.DrawLine(myPen2, a2, b2, c2, d2)
                End If
            Else
                ' Same geometry as the red line; only the pen differs.
                Dim a1 As Integer = IIf(財務彙總_dgv.RowHeadersVisible, 財務彙總_dgv.RowHeadersWidth, 0)
                Dim b1 As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
                Dim c1 As Integer = a1 + 財務彙總_dgv.Columns.GetColumnsWidth(Windows.Forms.DataGridViewElementStates.Visible) - 財務彙總_dgv.HorizontalScrollingOffset
                Dim d1 = b1
                e.Graphics.DrawLine(myPen3, a1, b1, c1, d1)
            End If
        Else
            ' Same geometry again, with the blue pen for a change in column 0.
            Dim a3 As Integer = IIf(財務彙總_dgv.RowHeadersVisible, 財務彙總_dgv.RowHeadersWidth, 0)
            Dim b3 As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim c3 As Integer = a3 + 財務彙總_dgv.Columns.GetColumnsWidth(Windows.Forms.DataGridViewElementStates.Visible) - 財務彙總_dgv.HorizontalScrollingOffset
            Dim d3 = b3
            e.Graphics.DrawLine(myPen1, a3, b3, c3, d3)
        End If
        End Using
        End Using
        End Using

    End Sub
    Private Sub 當日_bt_Click(sender As Object, e As EventArgs) Handles 當日_bt.Click
        ' Formatting to a date-only string and parsing it back with CDate drops the time part, so
        ' both pickers get midnight of today.
        DTP = Format(Today(), "yyyy/MM/dd")
        開始日期_dtp.Value = CDate(DTP)
        結束日期_dtp.Value = CDate(DTP)
    End Sub
    Private Sub 當月_bt_Click(sender As Object, e As EventArgs) Handles 當月_bt.Click
        ' Same first-of-month computation as in Load; the end date keeps Today().
        DTP = Microsoft.VisualBasic.Left(Format(Today(), "yyyy/MM/dd"), 8) + "01"
        開始日期_dtp.Value = CDate(DTP)
        結束日期_dtp.Value = Today()
    End Sub

End Class
