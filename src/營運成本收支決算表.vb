' Builds a yearly operating income and expense report form: it loads display text from a language
' table, fills the year drop-down, then calls the list loaders Set_清單 through Set_清單12 in order
' and finishes with 格式設定, which formats text boxes 1–88. The form-level objects conn, da, dr, ds12
' and ds13 are shared by every loader. 語言轉換讀取 fills the 表頭 array, and Set_清單12 and the
' RowPostPaint handlers use those entries as grid column names, so the language load must finish
' before any list is built or painted. Set_清單12 binds the December grid, normalises each row's
' amount and adds up the capital, revenue, expense and carried-forward totals into text boxes. The
' RowPostPaint handlers draw a line wherever a grid's grouping columns change and colour rows by
' level and category.
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class 營運成本收支決算表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the December grid and its totals. Unbinding first and clearing ds12 stops a second
    ''' Fill from adding rows on top of the previous year's rows. Every total box is then reset to
    ''' "0" before the loop, because the loop adds onto Val of the current text.
    ''' </summary>
    Private Sub Set_清單12()
        月12_dgv.DataSource = Nothing
        ds12.Clear()

        月12_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月12_dgv.ColumnHeadersHeight = 50

        月12_dgv.AllowUserToAddRows = False
        ' The query call runs first so that da.Fill on the next line reads this month's result.
        ' The connection is closed once the table is bound.
        SQL_財務系統管理.SQL_營運報表_查詢十二月份清單()
        da.Fill(ds12)
        月12_dgv.DataSource = ds12.Tables(0)
        ' Columns 1–8 are hidden by index and column 9 is shown as the amount column, so this
        ' layout depends on the query returning at least ten columns in a fixed order.
        conn.Close()
        月12_dgv.Columns(0).FillWeight = 25
        月12_dgv.Columns(1).Visible = False
        月12_dgv.Columns(2).Visible = False
        月12_dgv.Columns(3).Visible = False
        月12_dgv.Columns(4).Visible = False
        月12_dgv.Columns(5).Visible = False
        月12_dgv.Columns(6).Visible = False
        月12_dgv.Columns(7).Visible = False
        月12_dgv.Columns(8).Visible = False
        月12_dgv.PerformLayout()
        月12_dgv.Columns(9).FillWeight = 75
        月12_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"
        月12_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月12_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月12_dgv.Columns(9).ReadOnly = True
        TextBox56.Text = "0" '上月結存
        TextBox57.Text = "0" '收入合計
        TextBox58.Text = "0" '支出合計
        TextBox59.Text = "0"
        TextBox60.Text = "0" '匯差
        TextBox65.Text = "0" '損益
        For i As Integer = 0 To 月12_dgv.Rows.Count - 1 Step 1
            ' A database null in a bound cell turns into an empty string through ToString, so
            ' these three checks turn blank amounts into 0 before any comparison or sum reads
            ' them.
            If 月12_dgv.Rows(i).Cells("主項金額").Value.ToString = "" Then
                月12_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月12_dgv.Rows(i).Cells("子項金額").Value.ToString = "" Then
                月12_dgv.Rows(i).Cells("子項金額").Value = 0
            End If
            If 月12_dgv.Rows(i).Cells("細項金額").Value.ToString = "" Then
                月12_dgv.Rows(i).Cells("細項金額").Value = 0
            End If
            ' 表頭(100) is the level column name taken from the language table. A row keeps 主項金額
            ' only when its level is "1" and keeps 子項金額 only when its level is "2", so a level-3
            ' row can show only its 細項金額.
            If 月12_dgv.Rows(i).Cells(表頭(100)).Value.ToString <> "1" Then
                月12_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月12_dgv.Rows(i).Cells(表頭(100)).Value.ToString <> "2" Then
                月12_dgv.Rows(i).Cells("子項金額").Value = 0
            End If
            ' Puts the first non-zero amount into the 表頭(27) amount column, checking in the order
            ' main, sub, detail. For example, a level-2 row with 主項金額 500 and 子項金額 300 has the 500
            ' cleared on the lines above, so it shows 300.
            If 月12_dgv.Rows(i).Cells("主項金額").Value.ToString <> "0" Then
                月12_dgv.Rows(i).Cells(表頭(27)).Value = 月12_dgv.Rows(i).Cells("主項金額").Value

            ElseIf 月12_dgv.Rows(i).Cells("子項金額").Value.ToString <> "0" Then
                月12_dgv.Rows(i).Cells(表頭(27)).Value = 月12_dgv.Rows(i).Cells("子項金額").Value

            ElseIf 月12_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                月12_dgv.Rows(i).Cells(表頭(27)).Value = 月12_dgv.Rows(i).Cells("細項金額").Value
            Else
                月12_dgv.Rows(i).Cells(表頭(27)).Value = 0
            End If
            ' The amount shown on 歲出合計 rows is negated, so a stored 1200 is displayed as -1200.
            ' The totals below still read 主項金額, not this display column.
            If 月12_dgv("第一階", i).Value.ToString = "歲出合計" Then

                月12_dgv(表頭(27), i).Value = Val(月12_dgv.Rows(i).Cells(表頭(27)).Value) * -1

            End If
            '新增資本 匯差
            If 月12_dgv.Rows(i).Cells("第一階").Value.ToString = "資本" Then
                ' Only level-1 rows reach this point with a non-zero 主項金額, because other levels
                ' were zeroed above. As a result, each category total adds up only main-item
                ' amounts.
                TextBox60.Text = Val(TextBox60.Text) + 月12_dgv.Rows(i).Cells("主項金額").Value
            End If
            '歲入合計
            If 月12_dgv.Rows(i).Cells("第一階").Value.ToString = "歲入合計" Then
                ' Revenue rows add into TextBox59 in the same way as the capital rows.
                TextBox59.Text = Val(TextBox59.Text) + 月12_dgv.Rows(i).Cells("主項金額").Value

            End If
            '歲出合計
            If 月12_dgv.Rows(i).Cells("第一階").Value.ToString = "歲出合計" Then
                ' The expense sum keeps the sign stored in 主項金額 until the sign is flipped after
                ' the loop.
                TextBox58.Text = Val(TextBox58.Text) + 月12_dgv.Rows(i).Cells("主項金額").Value
            End If
            '上月結存
            If 月12_dgv.Rows(i).Cells("第一階").Value.ToString = "上月結存" Then
                ' The carried-forward amount from the previous month builds up in TextBox56.
                TextBox56.Text = Val(TextBox56.Text) + 月12_dgv.Rows(i).Cells("主項金額").Value

            End If


        Next

        ' TextBox77 is the carried-forward amount minus whatever TextBox52 holds at this moment,
        ' but only when the carried amount is positive. For example, 800 carried and 300 in
        ' TextBox52 gives 500, while 0 or a negative carried amount gives 0.
        If Val(TextBox56.Text) > 0 Then
            TextBox77.Text = Val(TextBox56.Text) - Val(TextBox52.Text)

        Else
            TextBox77.Text = 0
        End If
        ' Flips the expense total's sign before the two formulas below use it. For example, rows
        ' that add up to -300 end up as 300 here.
        TextBox58.Text = Val(TextBox58.Text) * -1
        ' Income total = capital + revenue − expense + carried forward. With 100 capital, 500
        ' revenue, 300 expense after the flip and 200 carried, the result is 100+500−300+200 =
        ' 500.
        TextBox57.Text = Val(TextBox60.Text) + Val(TextBox59.Text) - Val(TextBox58.Text) + Val(TextBox56.Text) '收入合計
        ' Profit and loss is revenue minus the sign-flipped expense, so the same example gives
        ' 500−300 = 200.
        TextBox65.Text = Val(TextBox59.Text) - Val(TextBox58.Text) '損益
    End Sub
    ''' <summary>
    ''' Refills the year drop-down from the reader that the year query leaves in dr. It clears old
    ''' items first so that reloading does not add duplicate years.
    ''' </summary>
    Private Sub ComboBox1下拉表單資料載入()

        ' The connection is closed before the query runs so that no earlier open state carries
        ' into it. It is closed again after the reader has been read to the end.
        conn.Close()
        SQL_財務系統管理.SQL_營運報表_年份查詢()
        年份_cb.Items.Clear()
        While dr.Read
            年份_cb.Items.Add(dr("年份"))
        End While
        conn.Close()

    End Sub
    ''' <summary>
    ''' Formats TextBox1 through TextBox88 as whole numbers with thousands separators and a trailing
    ''' space. Controls.Find searches child containers, and indexing (0) requires every one of those
    ''' names to exist on the form.
    ''' </summary>
    Private Sub 格式設定()

        For i As Integer = 1 To 88 Step 1
            Dim TB As TextBox = Me.Controls.Find("TextBox" + i.ToString(), True)(0)
            TB.Text = Format(Val(TB.Text), "#,##0 ")

        Next
        ' Colours only TextBox64–88. The commas are removed first because Val stops reading at a
        ' comma, so "1,500 " would otherwise give 1. Values above 1 turn blue, values below 1
        ' (including 0 and negatives) turn red, and exactly 1 keeps its current colour.
        For i As Integer = 64 To 88 Step 1
            Dim TB As TextBox = Me.Controls.Find("TextBox" + i.ToString(), True)(0)
            If Val(TB.Text.Replace(",", "")) > 1 Then
                TB.ForeColor = Color.Blue
            ElseIf Val(TB.Text.Replace(",", "")) < 1 Then
                TB.ForeColor = Color.Red
            End If
        Next
    End Sub
    ''' <summary>
    ''' Loads the language table into 語言_dgv, which acts as the lookup source for 語言轉換讀取. ds13 is
    ''' cleared first so that reloading replaces the rows instead of adding to them.
    ''' </summary>
    Private Sub Set_語言()
        語言_dgv.DataSource = Nothing
        ds13.Clear()

        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        語言_dgv.ColumnHeadersHeight = 25

        語言_dgv.AllowUserToAddRows = False
        SQL_跨介面共用.SQL_系統語言導入()
        da.Fill(ds13)
        語言_dgv.DataSource = ds13.Tables(0)
        conn.Close()


    End Sub
    ''' <summary>
    ''' Calls Set_語言 itself, so it always works from freshly loaded rows. Each row's 控件 key is
    ''' matched against control names, and its 內容 is copied to that control's Text or to a 表頭 slot.
    ''' If a key appears more than once, the last matching row wins, and a key that is missing
    ''' leaves the earlier text unchanged.
    ''' </summary>
    Private Sub 語言轉換讀取()
        Set_語言()
        conn.Close()
        For i As Integer = 0 To 語言_dgv.Rows.Count - 1 Step 1

            If 語言_dgv("控件", i).Value.ToString = "營運成本收支決算表" Then
                Me.Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "財務決算表_lb" Then
                財務決算表_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If

            If 語言_dgv("控件", i).Value.ToString = "重新整理_bt" Then
                重新整理_bt.Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "全部資料合併計算_bt" Then
                全部資料合併計算_bt.Text = 語言_dgv("內容", i).Value.ToString
            End If
            '--------------------------下個控件----------------------------------
            If 語言_dgv("控件", i).Value.ToString = "月1_lb" Then
                月1_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "月2_lb" Then
                月2_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "月3_lb" Then
                月3_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "月4_lb" Then
                月4_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "月5_lb" Then
                月5_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If

            If 語言_dgv("控件", i).Value.ToString = "月6_lb" Then
                月6_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "月7_lb" Then
                月7_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "月8_lb" Then
                月8_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "月9_lb" Then
                月9_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "月10_lb" Then
                月10_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "月11_lb" Then
                月11_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "月12_lb" Then
                月12_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If
            '--------------------------下個控件----------------------------------
            If 語言_dgv("控件", i).Value.ToString = "新增資本_lb" Then
                新增資本_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "匯差_lb" Then
                匯差_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "上月結存_lb" Then
                上月結存_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "收入合計_lb" Then
                收入合計_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "支出合計_lb" Then
                支出合計_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If

            If 語言_dgv("控件", i).Value.ToString = "損益_lb" Then
                損益_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If

            If 語言_dgv("控件", i).Value.ToString = "本月結存_lb" Then
                本月結存_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If

            ' These keys fill the 表頭 slots that the grids use as column names: 100 is the level
            ' column and 27 is the amount column. Slots 117–119 and 131–133 are filled here as
            ' well.
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_層級" Then
                表頭(100) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_金額" Then
                表頭(27) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_主項" Then
                表頭(117) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_子項" Then
                表頭(118) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_子細項" Then
                表頭(119) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_主項金額" Then
                表頭(131) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_子項金額" Then
                表頭(132) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_細項金額" Then
                表頭(133) = 語言_dgv("內容", i).Value.ToString
            End If
        Next

    End Sub

    ''' <summary>
    ''' The language text and 表頭 names load first, then the window settings, then the year list. The
    ''' year box is set to the current year before the list loaders run, and each loader reads that
    ''' year.
    ''' </summary>
    Private Sub 營運成本收支決算表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        介面 = "H305"
        Set_語言()
        語言轉換讀取()

        MdiParent = HX_VALMELOR_ERP_SYS
        WindowState = FormWindowState.Maximized
        AutoScroll = True

        ' The drop-down must be filled before its text is set to the current year on the next
        ' line.
        ComboBox1下拉表單資料載入()

        年份_cb.Text = Year(Today)
        ' All list loaders run in order, and 格式設定 runs last because it reformats text boxes that
        ' the loaders have just filled with raw numbers.
        Set_清單()
        Set_清單1()
        Set_清單2()
        Set_清單3()
        Set_清單4()
        Set_清單5()
        Set_清單6()
        Set_清單7()
        Set_清單8()
        Set_清單9()
        Set_清單10()
        Set_清單11()
        Set_清單12()
        格式設定()
    End Sub

    ''' <summary>
    ''' Changing the year rebuilds every list and its totals using the same sequence as Load.
    ''' </summary>
    Private Sub 年份_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 年份_cb.SelectedIndexChanged
        Set_清單()
        Set_清單1()
        Set_清單2()
        Set_清單3()
        Set_清單4()
        Set_清單5()
        Set_清單6()
        Set_清單7()
        Set_清單8()
        Set_清單9()
        Set_清單10()
        Set_清單11()
        Set_清單12()
        格式設定()
    End Sub

    ''' <summary>
    ''' The refresh button reruns the same rebuild sequence, which re-queries all lists for the
    ''' selected year.
    ''' </summary>
    Private Sub 重新整理_bt_Click(sender As Object, e As EventArgs) Handles 重新整理_bt.Click
        Set_清單()
        Set_清單1()
        Set_清單2()
        Set_清單3()
        Set_清單4()
        Set_清單5()
        Set_清單6()
        Set_清單7()
        Set_清單8()
        Set_清單9()
        Set_清單10()
        Set_清單11()
        Set_清單12()
        格式設定()
    End Sub

    ''' <summary>
    ''' Draws a group separator under a row when the next row differs. The pen named blackpen is
    ''' blue and is used when column 1 changes. The red pen is used when column 1 matches but column
    ''' 2 changes. Both pens are disposed when the Using block ends, including on the early Return.
    ''' </summary>
    Private Sub 主表_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 主表_dgv.RowPostPaint

        Using blackpen As New Pen(Color.Blue, 2), redpen As New Pen(Color.Red, 2)

        '最后一行没有必要进行判断（判断要与下一行进行对比）
        If e.RowIndex = 主表_dgv.Rows.Count - 1 Then
            Return
        End If

        '如果某行与下一行数据不一致就画一条蓝线
        If (主表_dgv(1, e.RowIndex).Value.ToString <> 主表_dgv(1, e.RowIndex + 1).Value.ToString) Then
            ' The line starts after the row header, if headers are shown, and stops at the visible
            ' column width minus the horizontal scroll. For example, a header width of 41, visible
            ' columns of 600 and a scroll of 100 give left 41 and right 541.
            Dim left As Integer = IIf(主表_dgv.RowHeadersVisible, 主表_dgv.RowHeadersWidth, 0)
            ' y is the bottom pixel row of the painted row.
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim right As Integer = left + 主表_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 主表_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(blackpen, left, y, right, y)
        Else

            If (主表_dgv(2, e.RowIndex).Value.ToString <> 主表_dgv(2, e.RowIndex + 1).Value.ToString) Then
                Dim left As Integer = IIf(主表_dgv.RowHeadersVisible, 主表_dgv.RowHeadersWidth, 0)
                Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
                Dim right As Integer = left + 主表_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 主表_dgv.HorizontalScrollingOffset
                e.Graphics.DrawLine(redpen, left, y, right, y)
            Else

                ' When neither grouping column changes, every row in the grid is restyled. The
                ' background is set by the level in 表頭(100), with 1 shown pink and 2 shown yellow,
                ' and the text colour is set by the 第一階 category. This happens each time such a
                ' row is painted.
                For i As Integer = 0 To 主表_dgv.Rows.Count - 1 Step 1

                    If 主表_dgv(表頭(100), i).Value = 1 Then
                        主表_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                    ElseIf 主表_dgv(表頭(100), i).Value = 2 Then
                        主表_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                    End If

                    If 主表_dgv("第一階", i).Value.ToString = "資本" Then
                        主表_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                    ElseIf 主表_dgv("第一階", i).Value.ToString = "上月結存" Then
                        主表_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                    ElseIf 主表_dgv("第一階", i).Value.ToString = "歲入合計" Then
                        主表_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                    ElseIf 主表_dgv("第一階", i).Value.ToString = "歲出合計" Then
                        主表_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red

                    End If

                Next
            End If


        End If


        End Using
    End Sub

    ''' <summary>
    ''' Same separator drawing and row colouring as the main grid, applied to the January grid.
    ''' </summary>
    Private Sub 月1_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 月1_dgv.RowPostPaint


        Using blackpen As New Pen(Color.Blue, 2), redpen As New Pen(Color.Red, 2)

        '最后一行没有必要进行判断（判断要与下一行进行对比）
        If e.RowIndex = 月1_dgv.Rows.Count - 1 Then
            Return
        End If

        '如果某行与下一行數據不一致就画一条蓝线
        If (月1_dgv(1, e.RowIndex).Value.ToString <> 月1_dgv(1, e.RowIndex + 1).Value.ToString) Then
            Dim left As Integer = IIf(月1_dgv.RowHeadersVisible, 月1_dgv.RowHeadersWidth, 0)
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim right As Integer = left + 月1_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月1_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(blackpen, left, y, right, y)
        Else

            If (月1_dgv(2, e.RowIndex).Value.ToString <> 月1_dgv(2, e.RowIndex + 1).Value.ToString) Then
                Dim left As Integer = IIf(月1_dgv.RowHeadersVisible, 月1_dgv.RowHeadersWidth, 0)
                Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
                Dim right As Integer = left + 月1_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月1_dgv.HorizontalScrollingOffset
                e.Graphics.DrawLine(redpen, left, y, right, y)
            Else

                For i As Integer = 0 To 月1_dgv.Rows.Count - 1 Step 1

                    If 月1_dgv(表頭(100), i).Value = 1 Then
                        月1_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                    ElseIf 月1_dgv(表頭(100), i).Value = 2 Then
                        月1_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                    End If

                    If 月1_dgv("第一階", i).Value.ToString = "資本" Then
                        月1_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                    ElseIf 月1_dgv("第一階", i).Value.ToString = "上月結存" Then
                        月1_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                    ElseIf 月1_dgv("第一階", i).Value.ToString = "歲入合計" Then
                        月1_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                    ElseIf 月1_dgv("第一階", i).Value.ToString = "歲出合計" Then
                        月1_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red

                    End If

                Next
            End If


        End If


        End Using
    End Sub

    ''' <summary>
    ''' Same separator drawing and row colouring, applied to the February grid.
    ''' </summary>
    Private Sub 月2_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 月2_dgv.RowPostPaint


        Using blackpen As New Pen(Color.Blue, 2), redpen As New Pen(Color.Red, 2)

        '最后一行没有必要进行判断（判断要与下一行进行对比）
        If e.RowIndex = 月2_dgv.Rows.Count - 1 Then
            Return
        End If

        '如果某行与下一行數據不一致就画一条蓝线
        If (月2_dgv(1, e.RowIndex).Value.ToString <> 月2_dgv(1, e.RowIndex + 1).Value.ToString) Then
            Dim left As Integer = IIf(月2_dgv.RowHeadersVisible, 月2_dgv.RowHeadersWidth, 0)
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim right As Integer = left + 月2_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月2_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(blackpen, left, y, right, y)
        Else

            If (月2_dgv(2, e.RowIndex).Value.ToString <> 月2_dgv(2, e.RowIndex + 1).Value.ToString) Then
                Dim left As Integer = IIf(月2_dgv.RowHeadersVisible, 月2_dgv.RowHeadersWidth, 0)
                Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
                Dim right As Integer = left + 月2_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月2_dgv.HorizontalScrollingOffset
                e.Graphics.DrawLine(redpen, left, y, right, y)
            Else

                For i As Integer = 0 To 月2_dgv.Rows.Count - 1 Step 1

                    If 月2_dgv(表頭(100), i).Value = 1 Then
                        月2_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                    ElseIf 月2_dgv(表頭(100), i).Value = 2 Then
                        月2_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                    End If

                    If 月2_dgv("第一階", i).Value.ToString = "資本" Then
                        月2_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                    ElseIf 月2_dgv("第一階", i).Value.ToString = "上月結存" Then
                        月2_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                    ElseIf 月2_dgv("第一階", i).Value.ToString = "歲入合計" Then
                        月2_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                    ElseIf 月2_dgv("第一階", i).Value.ToString = "歲出合計" Then
                        月2_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red

                    End If

                Next
            End If


        End If


        End Using
    End Sub

End Class
