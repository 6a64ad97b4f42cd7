' Draws group separator lines and sets row colours on the November and December grids, keeps the
' month grids scrolled level with the main grid, and runs the full merge recalculation from a
' button. Each RowPostPaint handler compares the painted row with the row below it. A change in
' column 1 draws a blue rule. Otherwise a change in column 2 draws a red rule, and only when both
' columns match does it recolour every row of that grid. The scroll handler copies 主表_dgv's first
' displayed row index into all twelve month grids.
Partial Public Class 營運成本收支決算表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs after each row of 月11_dgv is painted, so the rule drawn here lies over the row's cells.
    ''' Every test compares the painted row with the one directly below it.
    ''' </summary>
    Private Sub 月11_dgv_RowPostPaint(ByVal sender As Object, ByVal e As DataGridViewRowPostPaintEventArgs) Handles 月11_dgv.RowPostPaint
        '欄位框線
        Dim WithBorder As System.Drawing.Pen = New System.Drawing.Pen(System.Drawing.Color.Blue, 2)
        Dim WithBorder_紅 As System.Drawing.Pen = New System.Drawing.Pen(System.Drawing.Color.Red, 2)
        ' The last row has no row below to compare with, so it gets no rule and goes straight to
        ' Exit Sub.
        If e.RowIndex <> 月11_dgv.Rows.Count - 1 Then
            ' Both cells are compared as text, so values that only look the same but differ in
            ' type or formatting still count as different.
            If 月11_dgv.Item(1, e.RowIndex).Value.ToString <> 月11_dgv.Item(1, e.RowIndex + 1).Value.ToString Then
                ' The line starts after the row header when headers are shown, otherwise at x = 0.
                Dim left As Integer = IIf(月11_dgv.RowHeadersVisible, 月11_dgv.RowHeadersWidth, 0)
                ' Despite its name, this is the y of the row's bottom pixel line: Top 50 with
                ' Height 22 gives 71.
                Dim right As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
                ' Despite its name, this is the x where the line ends. With a header of 41,
                ' visible columns of 600 and a horizontal scroll of 100, the line ends at 541, so
                ' it moves with the columns as they scroll.
                Dim top As Integer = left + 月11_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月11_dgv.HorizontalScrollingOffset
                e.Graphics.DrawLine(WithBorder, left, right, top, right)
            Else
                ' Reached only when column 1 matches the next row, so the red rule marks a change
                ' inside a column-1 group.
                If 月11_dgv.Item(2, e.RowIndex).Value.ToString <> 月11_dgv.Item(2, e.RowIndex + 1).Value.ToString Then
                    Dim left As Integer = IIf(月11_dgv.RowHeadersVisible, 月11_dgv.RowHeadersWidth, 0)
                    Dim right As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
                    Dim top As Integer = left + 月11_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月11_dgv.HorizontalScrollingOffset
                    e.Graphics.DrawLine(WithBorder_紅, left, right, top, right)
                Else
                    ' Reached only when both columns match the next row. It then restyles every
                    ' row of the grid, not just the painted one.
                    For i = 0 To 月11_dgv.Rows.Count - 1
                        ' Rows whose 表頭(100) value is neither 1 nor 2 keep whatever BackColor they
                        ' already had.
                        If 月11_dgv.Item(表頭(100), i).Value() = 1 Then '底色
                            月11_dgv.Rows(i).DefaultCellStyle.BackColor = System.Drawing.Color.LightPink
                        ElseIf 月11_dgv.Item(表頭(100), i).Value() = 2 Then '底色
                            月11_dgv.Rows(i).DefaultCellStyle.BackColor = System.Drawing.Color.LightGoldenrodYellow
                        End If
                        ' Labels other than the four listed leave the row's ForeColor unchanged.
                        If 月11_dgv.Item("第一階", i).Value.ToString = "資本" Then
                            月11_dgv.Rows(i).DefaultCellStyle.ForeColor = System.Drawing.Color.Green
                        ElseIf 月11_dgv.Item("第一階", i).Value.ToString = "上月結存" Then
                            月11_dgv.Rows(i).DefaultCellStyle.ForeColor = System.Drawing.Color.Black
                        ElseIf 月11_dgv.Item("第一階", i).Value.ToString = "歲入合計" Then
                            月11_dgv.Rows(i).DefaultCellStyle.ForeColor = System.Drawing.Color.Blue
                        ElseIf 月11_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                            月11_dgv.Rows(i).DefaultCellStyle.ForeColor = System.Drawing.Color.Red
                        End If
                    Next
                End If
            End If
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same logic as the November handler, applied to 月12_dgv; a change to one handler needs the
    ''' same change in the other to keep both months drawn alike.
    ''' </summary>
    Private Sub 月12_dgv_RowPostPaint(ByVal sender As Object, ByVal e As DataGridViewRowPostPaintEventArgs) Handles 月12_dgv.RowPostPaint
        '欄位框線
        Dim WithBorder As System.Drawing.Pen = New System.Drawing.Pen(System.Drawing.Color.Blue, 2)
        Dim WithBorder_紅 As System.Drawing.Pen = New System.Drawing.Pen(System.Drawing.Color.Red, 2)
        ' As in November, the last row is skipped because it has no following row to compare with.
        If e.RowIndex <> 月12_dgv.Rows.Count - 1 Then
            If 月12_dgv.Item(1, e.RowIndex).Value.ToString <> 月12_dgv.Item(1, e.RowIndex + 1).Value.ToString Then
                Dim left As Integer = IIf(月12_dgv.RowHeadersVisible, 月12_dgv.RowHeadersWidth, 0)
                Dim right As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
                Dim top As Integer = left + 月12_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月12_dgv.HorizontalScrollingOffset
                e.Graphics.DrawLine(WithBorder, left, right, top, right)
            Else
                If 月12_dgv.Item(2, e.RowIndex).Value.ToString <> 月12_dgv.Item(2, e.RowIndex + 1).Value.ToString Then
                    Dim left As Integer = IIf(月12_dgv.RowHeadersVisible, 月12_dgv.RowHeadersWidth, 0)
                    Dim right As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
                    Dim top As Integer = left + 月12_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月12_dgv.HorizontalScrollingOffset
                    e.Graphics.DrawLine(WithBorder_紅, left, right, top, right)
                Else
                    ' Like the November loop, this sets styles on every row of 月12_dgv, so the
                    ' result depends on the data in all rows, not only the one being painted.
                    For i = 0 To 月12_dgv.Rows.Count - 1
                        If 月12_dgv.Item(表頭(100), i).Value() = 1 Then '底色
                            月12_dgv.Rows(i).DefaultCellStyle.BackColor = System.Drawing.Color.LightPink
                        ElseIf 月12_dgv.Item(表頭(100), i).Value() = 2 Then '底色
                            月12_dgv.Rows(i).DefaultCellStyle.BackColor = System.Drawing.Color.LightGoldenrodYellow
                        End If
                        If 月12_dgv.Item("第一階", i).Value.ToString = "資本" Then
                            月12_dgv.Rows(i).DefaultCellStyle.ForeColor = System.Drawing.Color.Green
                        ElseIf 月12_dgv.Item("第一階", i).Value.ToString = "上月結存" Then
                            月12_dgv.Rows(i).DefaultCellStyle.ForeColor = System.Drawing.Color.Black
                        ElseIf 月12_dgv.Item("第一階", i).Value.ToString = "歲入合計" Then
                            月12_dgv.Rows(i).DefaultCellStyle.ForeColor = System.Drawing.Color.Blue
                        ElseIf 月12_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                            月12_dgv.Rows(i).DefaultCellStyle.ForeColor = System.Drawing.Color.Red
                        End If
                    Next
                End If
            End If
        Else
            Exit Sub
        End If
    End Sub

    '同步捲動 各月份表隨主表捲動
    Private Sub 主表_dgv_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs) Handles 主表_dgv.Scroll
        月1_dgv.FirstDisplayedScrollingRowIndex = 主表_dgv.FirstDisplayedScrollingRowIndex
        月2_dgv.FirstDisplayedScrollingRowIndex = 主表_dgv.FirstDisplayedScrollingRowIndex
        月3_dgv.FirstDisplayedScrollingRowIndex = 主表_dgv.FirstDisplayedScrollingRowIndex
        月4_dgv.FirstDisplayedScrollingRowIndex = 主表_dgv.FirstDisplayedScrollingRowIndex
        月5_dgv.FirstDisplayedScrollingRowIndex = 主表_dgv.FirstDisplayedScrollingRowIndex
        月6_dgv.FirstDisplayedScrollingRowIndex = 主表_dgv.FirstDisplayedScrollingRowIndex
        月7_dgv.FirstDisplayedScrollingRowIndex = 主表_dgv.FirstDisplayedScrollingRowIndex
        月8_dgv.FirstDisplayedScrollingRowIndex = 主表_dgv.FirstDisplayedScrollingRowIndex
        月9_dgv.FirstDisplayedScrollingRowIndex = 主表_dgv.FirstDisplayedScrollingRowIndex
        月10_dgv.FirstDisplayedScrollingRowIndex = 主表_dgv.FirstDisplayedScrollingRowIndex
        月11_dgv.FirstDisplayedScrollingRowIndex = 主表_dgv.FirstDisplayedScrollingRowIndex
        月12_dgv.FirstDisplayedScrollingRowIndex = 主表_dgv.FirstDisplayedScrollingRowIndex
    End Sub

    ''' <summary>
    ''' Runs the recalculation as one fixed sequence; each step may depend on the ones before it, so
    ''' keep this order.
    ''' </summary>
    Private Sub 全部資料合併計算_bt_Click(sender As Object, e As EventArgs) Handles 全部資料合併計算_bt.Click
        ' Set_DGV2開始 and Set_DGV2結束 enclose the accounting-subject query, so they always run as a
        ' pair around it.
        Set_DGV2開始()
        SQL_財務系統管理.SQL_營運報表_查詢會計科目()
        Set_DGV2結束()
        ' The twelve Set_清單 calls run in month order, 1 through 12, after the query has finished
        ' and before 格式設定.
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

End Class
