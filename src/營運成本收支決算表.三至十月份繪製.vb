' Gives each of the monthly grids 月3_dgv through 月10_dgv the same row decoration, through one
' RowPostPaint handler per grid. After a row paints, its handler compares columns 1 and 2 with the
' row below. A change in column 1 draws a blue 2-pixel rule under the row. A change only in column
' 2 draws a red one. When both columns match, the handler restyles every row of that grid from the
' column named by 全域變數.表頭(100) and from the "第一階" column. Each handler reads only its own grid and
' shares nothing with the others except that global header array.
Imports System.Data.SqlClient
Partial Public Class 營運成本收支決算表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs after each row of 月3_dgv has painted, and uses the row below it to choose between a
    ''' divider and a restyle. Column 1 acts as the outer grouping key and column 2 as the inner
    ''' one. Dividers only land at real group edges when rows with equal keys sit next to each
    ''' other. Columns 1, 2, "第一階" and the flag column need non-null values, because each cell's
    ''' Value is read with ToString.
    ''' </summary>
    Private Sub 月3_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 月3_dgv.RowPostPaint
        ' Both pens are 2 pixels wide and are created on every paint call. The Using block
        ' disposes them on every exit path, including the early Exit Sub for the last row.
        Using myPen As Pen = New Pen(Drawing.Color.Blue, 2), myPen1 As Pen = New Pen(Drawing.Color.Red, 2)
        ' The last row has no successor to compare with, so it gets no rule and triggers no
        ' restyle. Without this check, RowIndex + 1 would be out of range.
        If e.RowIndex = 月3_dgv.Rows.Count - 1 Then
            Exit Sub
        End If
        ' Example: rows (A, X), (A, X), (A, Y), (B, Y) in columns 1 and 2 give a restyle pass
        ' after row 0, a red rule under row 1 and a blue rule under row 2. Row 3 is last and gets
        ' nothing.
        If 月3_dgv.Item(1, e.RowIndex).Value.ToString = 月3_dgv.Item(1, e.RowIndex + 1).Value.ToString Then
            ' The outer key matches, so the inner key in column 2 now decides between a restyle
            ' and a red rule.
            If 月3_dgv.Item(2, e.RowIndex).Value.ToString = 月3_dgv.Item(2, e.RowIndex + 1).Value.ToString Then
                ' Both keys match, so this row sits inside a subgroup. The loop styles every row
                ' in the grid, not just the painted one, so the colours do not depend on which
                ' rows are on screen.
                For i As Integer = 0 To 月3_dgv.Rows.Count - 1
                    ' The background follows the flag in the column named at index 100 of 全域變數.表頭.
                    ' A value of 1 gives LightPink and 2 gives LightGoldenrodYellow. Any other
                    ' value leaves the row's existing BackColor as it was rather than clearing it.
                    If 月3_dgv.Item(全域變數.表頭(100), i).Value = 1 Then
                        月3_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                    ElseIf 月3_dgv.Item(全域變數.表頭(100), i).Value = 2 Then
                        月3_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow

                    End If
                    ' The foreground is chosen separately from the background, by the exact text
                    ' in "第一階", so a row can take both a back and a fore colour. Text outside the
                    ' four listed values keeps its current ForeColor.
                    If 月3_dgv.Item("第一階", i).Value.ToString = "資本" Then
                        月3_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                    ElseIf 月3_dgv.Item("第一階", i).Value.ToString = "上月結存" Then
                        月3_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                    ElseIf 月3_dgv.Item("第一階", i).Value.ToString = "歲入合計" Then
                        月3_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                    ElseIf 月3_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                        月3_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red

                    End If
                Next

            Else

                ' Column 2 changed while column 1 stayed the same, so a red rule marks the inner
                ' boundary. IIf evaluates both arguments and returns Object, which is converted to
                ' Integer here. The rule starts just after the row headers, or at 0 when they are
                ' hidden.
                Dim rowHeaderWidth As Integer = IIf(月3_dgv.RowHeadersVisible, 月3_dgv.RowHeadersWidth, 0)
                ' The rule sits on the row's last pixel line. For example, with RowBounds.Top 110
                ' and Height 22, y = 110 + 22 - 1 = 131.
                Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
                ' The end point follows the visible columns as they sit on screen. With headers 41
                ' wide, visible columns totalling 600 and a horizontal scroll of 100, x = 41 + 600
                ' - 100 = 541. The rule therefore shortens as the grid scrolls right.
                Dim x As Integer = rowHeaderWidth + 月3_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月3_dgv.HorizontalScrollingOffset
                e.Graphics.DrawLine(myPen1, rowHeaderWidth, y, x, y)
            End If

        Else

            ' Column 1 differs from the next row, which marks an outer boundary, so the blue pen
            ' is used. Column 2 is not checked on this path, so an outer change always takes
            ' precedence over an inner one.
            Dim rowHeaderWidth As Integer = IIf(月3_dgv.RowHeadersVisible, 月3_dgv.RowHeadersWidth, 0)
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x As Integer = rowHeaderWidth + 月3_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月3_dgv.HorizontalScrollingOffset
            ' The geometry is the same as for the red rule; only the pen colour tells the two
            ' kinds of boundary apart.
            e.Graphics.DrawLine(myPen, rowHeaderWidth, y, x, y)
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Applies the same boundary and restyle rules as the 月3_dgv handler to 月4_dgv. Every reference
    ''' inside names 月4_dgv directly rather than using sender, so this handler serves only that
    ''' grid.
    ''' </summary>
    Private Sub 月4_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 月4_dgv.RowPostPaint
        Using myPen As Pen = New Pen(Drawing.Color.Blue, 2), myPen1 As Pen = New Pen(Drawing.Color.Red, 2)
        ' A grid with a single row always exits here, so it is never ruled or restyled.
        If e.RowIndex = 月4_dgv.Rows.Count - 1 Then
            Exit Sub
        End If
        If 月4_dgv.Item(1, e.RowIndex).Value.ToString = 月4_dgv.Item(1, e.RowIndex + 1).Value.ToString Then
            If 月4_dgv.Item(2, e.RowIndex).Value.ToString = 月4_dgv.Item(2, e.RowIndex + 1).Value.ToString Then
                ' This pass runs once for each adjacent pair of rows that share both keys, and
                ' each run applies the same colours to the whole of 月4_dgv again.
                For i As Integer = 0 To 月4_dgv.Rows.Count - 1
                    If 月4_dgv.Item(全域變數.表頭(100), i).Value = 1 Then
                        月4_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                    ElseIf 月4_dgv.Item(全域變數.表頭(100), i).Value = 2 Then
                        月4_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow

                    End If
                    If 月4_dgv.Item("第一階", i).Value.ToString = "資本" Then
                        月4_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                    ElseIf 月4_dgv.Item("第一階", i).Value.ToString = "上月結存" Then
                        月4_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                    ElseIf 月4_dgv.Item("第一階", i).Value.ToString = "歲入合計" Then
                        月4_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                    ElseIf 月4_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                        月4_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red

                    End If
                Next

            Else

                Dim rowHeaderWidth As Integer = IIf(月4_dgv.RowHeadersVisible, 月4_dgv.RowHeadersWidth, 0)
                Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
                Dim x As Integer = rowHeaderWidth + 月4_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月4_dgv.HorizontalScrollingOffset
                ' This red rule divides inner groups of 月4_dgv that share the same column 1 value.
                e.Graphics.DrawLine(myPen1, rowHeaderWidth, y, x, y)
            End If

        Else

            Dim rowHeaderWidth As Integer = IIf(月4_dgv.RowHeadersVisible, 月4_dgv.RowHeadersWidth, 0)
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x As Integer = rowHeaderWidth + 月4_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月4_dgv.HorizontalScrollingOffset
            ' This blue rule closes an outer group of 月4_dgv; it spans only the visible column
            ' width, less the scroll offset.
            e.Graphics.DrawLine(myPen, rowHeaderWidth, y, x, y)
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Handler for 月5_dgv, with the same logic as the other months. A change to the colours or to
    ''' the rule logic has to be made in each handler separately to keep the months alike.
    ''' </summary>
    Private Sub 月5_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 月5_dgv.RowPostPaint
        Using myPen As Pen = New Pen(Drawing.Color.Blue, 2), myPen1 As Pen = New Pen(Drawing.Color.Red, 2)
        If e.RowIndex = 月5_dgv.Rows.Count - 1 Then
            Exit Sub
        End If
        If 月5_dgv.Item(1, e.RowIndex).Value.ToString = 月5_dgv.Item(1, e.RowIndex + 1).Value.ToString Then
            If 月5_dgv.Item(2, e.RowIndex).Value.ToString = 月5_dgv.Item(2, e.RowIndex + 1).Value.ToString Then
                For i As Integer = 0 To 月5_dgv.Rows.Count - 1
                    ' Value is an Object and is compared with 1 and 2 through late binding, so a
                    ' flag stored as the text "1" also matches.
                    If 月5_dgv.Item(全域變數.表頭(100), i).Value = 1 Then
                        月5_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                    ElseIf 月5_dgv.Item(全域變數.表頭(100), i).Value = 2 Then
                        月5_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow

                    End If
                    ' The "第一階" column is looked up by name, so it must exist in 月5_dgv under
                    ' exactly that header.
                    If 月5_dgv.Item("第一階", i).Value.ToString = "資本" Then
                        月5_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                    ElseIf 月5_dgv.Item("第一階", i).Value.ToString = "上月結存" Then
                        月5_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                    ElseIf 月5_dgv.Item("第一階", i).Value.ToString = "歲入合計" Then
                        月5_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                    ElseIf 月5_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                        月5_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red

                    End If
                Next

            Else

                Dim rowHeaderWidth As Integer = IIf(月5_dgv.RowHeadersVisible, 月5_dgv.RowHeadersWidth, 0)
                Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
                Dim x As Integer = rowHeaderWidth + 月5_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月5_dgv.HorizontalScrollingOffset
                ' The red rule is drawn when only column 2 changes.
                e.Graphics.DrawLine(myPen1, rowHeaderWidth, y, x, y)
            End If

        Else

            Dim rowHeaderWidth As Integer = IIf(月5_dgv.RowHeadersVisible, 月5_dgv.RowHeadersWidth, 0)
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x As Integer = rowHeaderWidth + 月5_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月5_dgv.HorizontalScrollingOffset
            ' The blue rule is drawn when column 1 changes, whatever column 2 holds.
            e.Graphics.DrawLine(myPen, rowHeaderWidth, y, x, y)
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Handler for 月6_dgv, with the same grouping rules as the 月3_dgv handler.
    ''' </summary>
    Private Sub 月6_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 月6_dgv.RowPostPaint
        Using myPen As Pen = New Pen(Drawing.Color.Blue, 2), myPen1 As Pen = New Pen(Drawing.Color.Red, 2)
        If e.RowIndex = 月6_dgv.Rows.Count - 1 Then
            Exit Sub
        End If
        ' Columns 1 and 2 are taken by position, so reordering the columns of 月6_dgv changes which
        ' keys define its groups. The style columns, by contrast, are found by name.
        If 月6_dgv.Item(1, e.RowIndex).Value.ToString = 月6_dgv.Item(1, e.RowIndex + 1).Value.ToString Then
            If 月6_dgv.Item(2, e.RowIndex).Value.ToString = 月6_dgv.Item(2, e.RowIndex + 1).Value.ToString Then
                For i As Integer = 0 To 月6_dgv.Rows.Count - 1
                    If 月6_dgv.Item(全域變數.表頭(100), i).Value = 1 Then
                        月6_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                    ElseIf 月6_dgv.Item(全域變數.表頭(100), i).Value = 2 Then
                        月6_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow

                    End If
                    If 月6_dgv.Item("第一階", i).Value.ToString = "資本" Then
                        月6_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                    ElseIf 月6_dgv.Item("第一階", i).Value.ToString = "上月結存" Then
                        月6_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                    ElseIf 月6_dgv.Item("第一階", i).Value.ToString = "歲入合計" Then
                        月6_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                    ElseIf 月6_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                        月6_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red

                    End If
                Next

            Else

                ' The row header width counts only while RowHeadersVisible is true. With the
                ' headers hidden, the rule runs from the grid's left edge.
                Dim rowHeaderWidth As Integer = IIf(月6_dgv.RowHeadersVisible, 月6_dgv.RowHeadersWidth, 0)
                Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
                Dim x As Integer = rowHeaderWidth + 月6_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月6_dgv.HorizontalScrollingOffset
                e.Graphics.DrawLine(myPen1, rowHeaderWidth, y, x, y)
            End If

        Else

            Dim rowHeaderWidth As Integer = IIf(月6_dgv.RowHeadersVisible, 月6_dgv.RowHeadersWidth, 0)
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x As Integer = rowHeaderWidth + 月6_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月6_dgv.HorizontalScrollingOffset
            ' The blue rule is drawn last, on top of the row's painted cells.
            e.Graphics.DrawLine(myPen, rowHeaderWidth, y, x, y)
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Handler for 月7_dgv, with the same grouping and colouring rules as the other months.
    ''' </summary>
    Private Sub 月7_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 月7_dgv.RowPostPaint
        Using myPen As Pen = New Pen(Drawing.Color.Blue, 2), myPen1 As Pen = New Pen(Drawing.Color.Red, 2)
        If e.RowIndex = 月7_dgv.Rows.Count - 1 Then
            Exit Sub
        End If
        If 月7_dgv.Item(1, e.RowIndex).Value.ToString = 月7_dgv.Item(1, e.RowIndex + 1).Value.ToString Then
            If 月7_dgv.Item(2, e.RowIndex).Value.ToString = 月7_dgv.Item(2, e.RowIndex + 1).Value.ToString Then
                For i As Integer = 0 To 月7_dgv.Rows.Count - 1
                    ' The flag column is found by the name held at index 100 of 全域變數.表頭. That name
                    ' must be a column of 月7_dgv before the first paint, or the lookup fails.
                    If 月7_dgv.Item(全域變數.表頭(100), i).Value = 1 Then
                        月7_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                    ElseIf 月7_dgv.Item(全域變數.表頭(100), i).Value = 2 Then
                        月7_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow

                    End If
                    If 月7_dgv.Item("第一階", i).Value.ToString = "資本" Then
                        月7_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                    ElseIf 月7_dgv.Item("第一階", i).Value.ToString = "上月結存" Then
                        月7_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                    ElseIf 月7_dgv.Item("第一階", i).Value.ToString = "歲入合計" Then
                        月7_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                    ElseIf 月7_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                        月7_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red

                    End If
                Next

            Else

                Dim rowHeaderWidth As Integer = IIf(月7_dgv.RowHeadersVisible, 月7_dgv.RowHeadersWidth, 0)
                Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
                Dim x As Integer = rowHeaderWidth + 月7_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月7_dgv.HorizontalScrollingOffset
                ' This is the inner-group rule for 月7_dgv.
                e.Graphics.DrawLine(myPen1, rowHeaderWidth, y, x, y)
            End If

        Else

            Dim rowHeaderWidth As Integer = IIf(月7_dgv.RowHeadersVisible, 月7_dgv.RowHeadersWidth, 0)
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x As Integer = rowHeaderWidth + 月7_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月7_dgv.HorizontalScrollingOffset
            ' This is the outer-group rule for 月7_dgv.
            e.Graphics.DrawLine(myPen, rowHeaderWidth, y, x, y)
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Handler for 月8_dgv, with the same logic as the 月3_dgv handler.
    ''' </summary>
    Private Sub 月8_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 月8_dgv.RowPostPaint
        Using myPen As Pen = New Pen(Drawing.Color.Blue, 2), myPen1 As Pen = New Pen(Drawing.Color.Red, 2)
        If e.RowIndex = 月8_dgv.Rows.Count - 1 Then
            Exit Sub
        End If
        ' Keys are compared as text, so an integer cell holding 5 and a string cell holding "5"
        ' count as the same key and are not divided.
        If 月8_dgv.Item(1, e.RowIndex).Value.ToString = 月8_dgv.Item(1, e.RowIndex + 1).Value.ToString Then
            If 月8_dgv.Item(2, e.RowIndex).Value.ToString = 月8_dgv.Item(2, e.RowIndex + 1).Value.ToString Then
                For i As Integer = 0 To 月8_dgv.Rows.Count - 1
                    If 月8_dgv.Item(全域變數.表頭(100), i).Value = 1 Then
                        月8_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                    ElseIf 月8_dgv.Item(全域變數.表頭(100), i).Value = 2 Then
                        月8_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow

                    End If
                    ' The four "第一階" texts are matched exactly, case and spacing included. Any
                    ' other text leaves the foreground as it was.
                    If 月8_dgv.Item("第一階", i).Value.ToString = "資本" Then
                        月8_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                    ElseIf 月8_dgv.Item("第一階", i).Value.ToString = "上月結存" Then
                        月8_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                    ElseIf 月8_dgv.Item("第一階", i).Value.ToString = "歲入合計" Then
                        月8_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                    ElseIf 月8_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                        月8_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red

                    End If
                Next

            Else

                Dim rowHeaderWidth As Integer = IIf(月8_dgv.RowHeadersVisible, 月8_dgv.RowHeadersWidth, 0)
                Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
                Dim x As Integer = rowHeaderWidth + 月8_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月8_dgv.HorizontalScrollingOffset
                ' The red rule for 月8_dgv.
                e.Graphics.DrawLine(myPen1, rowHeaderWidth, y, x, y)
            End If

        Else

            Dim rowHeaderWidth As Integer = IIf(月8_dgv.RowHeadersVisible, 月8_dgv.RowHeadersWidth, 0)
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x As Integer = rowHeaderWidth + 月8_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月8_dgv.HorizontalScrollingOffset
            ' The blue rule for 月8_dgv.
            e.Graphics.DrawLine(myPen, rowHeaderWidth, y, x, y)
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Handler for 月9_dgv, with the same adjacent-row rules as the other months.
    ''' </summary>
    Private Sub 月9_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 月9_dgv.RowPostPaint
        Using myPen As Pen = New Pen(Drawing.Color.Blue, 2), myPen1 As Pen = New Pen(Drawing.Color.Red, 2)
        If e.RowIndex = 月9_dgv.Rows.Count - 1 Then
            Exit Sub
        End If
        If 月9_dgv.Item(1, e.RowIndex).Value.ToString = 月9_dgv.Item(1, e.RowIndex + 1).Value.ToString Then
            ' Reached only when column 1 matches, so column 2 cannot on its own produce a blue
            ' rule.
            If 月9_dgv.Item(2, e.RowIndex).Value.ToString = 月9_dgv.Item(2, e.RowIndex + 1).Value.ToString Then
                For i As Integer = 0 To 月9_dgv.Rows.Count - 1
                    If 月9_dgv.Item(全域變數.表頭(100), i).Value = 1 Then
                        月9_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                    ElseIf 月9_dgv.Item(全域變數.表頭(100), i).Value = 2 Then
                        月9_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow

                    End If
                    If 月9_dgv.Item("第一階", i).Value.ToString = "資本" Then
                        月9_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                    ElseIf 月9_dgv.Item("第一階", i).Value.ToString = "上月結存" Then
                        月9_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                    ElseIf 月9_dgv.Item("第一階", i).Value.ToString = "歲入合計" Then
                        月9_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                    ElseIf 月9_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                        月9_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red

                    End If
                Next

            Else

                ' The rule starts after the row headers and ends where the visible columns end on
                ' screen.
                Dim rowHeaderWidth As Integer = IIf(月9_dgv.RowHeadersVisible, 月9_dgv.RowHeadersWidth, 0)
                Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
                Dim x As Integer = rowHeaderWidth + 月9_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月9_dgv.HorizontalScrollingOffset
                e.Graphics.DrawLine(myPen1, rowHeaderWidth, y, x, y)
            End If

        Else

            Dim rowHeaderWidth As Integer = IIf(月9_dgv.RowHeadersVisible, 月9_dgv.RowHeadersWidth, 0)
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x As Integer = rowHeaderWidth + 月9_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月9_dgv.HorizontalScrollingOffset
            ' The blue rule for 月9_dgv.
            e.Graphics.DrawLine(myPen, rowHeaderWidth, y, x, y)
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Handler for 月10_dgv, the last of the monthly grids, with the same logic as the 月3_dgv
    ''' handler.
    ''' </summary>
    Private Sub 月10_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 月10_dgv.RowPostPaint
        Using myPen As Pen = New Pen(Drawing.Color.Blue, 2), myPen1 As Pen = New Pen(Drawing.Color.Red, 2)
        If e.RowIndex = 月10_dgv.Rows.Count - 1 Then
            Exit Sub
        End If
        If 月10_dgv.Item(1, e.RowIndex).Value.ToString = 月10_dgv.Item(1, e.RowIndex + 1).Value.ToString Then
            If 月10_dgv.Item(2, e.RowIndex).Value.ToString = 月10_dgv.Item(2, e.RowIndex + 1).Value.ToString Then
                For i As Integer = 0 To 月10_dgv.Rows.Count - 1
                    ' The background comes from the flag (1 or 2); any other value keeps the row's
                    ' current colour.
                    If 月10_dgv.Item(全域變數.表頭(100), i).Value = 1 Then
                        月10_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                    ElseIf 月10_dgv.Item(全域變數.表頭(100), i).Value = 2 Then
                        月10_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow

                    End If
                    If 月10_dgv.Item("第一階", i).Value.ToString = "資本" Then
                        月10_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                    ElseIf 月10_dgv.Item("第一階", i).Value.ToString = "上月結存" Then
                        月10_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                    ElseIf 月10_dgv.Item("第一階", i).Value.ToString = "歲入合計" Then
                        月10_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                    ElseIf 月10_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                        月10_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red

                    End If
                Next

            Else

                Dim rowHeaderWidth As Integer = IIf(月10_dgv.RowHeadersVisible, 月10_dgv.RowHeadersWidth, 0)
                Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
                Dim x As Integer = rowHeaderWidth + 月10_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月10_dgv.HorizontalScrollingOffset
                ' The red rule, for a change in column 2 inside one column 1 group.
                e.Graphics.DrawLine(myPen1, rowHeaderWidth, y, x, y)
            End If

        Else

            Dim rowHeaderWidth As Integer = IIf(月10_dgv.RowHeadersVisible, 月10_dgv.RowHeadersWidth, 0)
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x As Integer = rowHeaderWidth + 月10_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月10_dgv.HorizontalScrollingOffset
            ' The blue rule, for a change in column 1.
            e.Graphics.DrawLine(myPen, rowHeaderWidth, y, x, y)
        End If
        End Using
    End Sub

End Class
