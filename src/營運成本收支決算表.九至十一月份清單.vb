' Builds the September, October and November lists of the operating cost report. Each method
' clears its month's dataset, runs that month's query through SQL_財務系統管理, fills the dataset with
' the shared da adapter and binds it to the month's grid. It then puts one amount per row into the
' 表頭(27) column and adds each row's main amount into that month's textboxes by the 第一階 category.
' The methods chain through their ending balance boxes: October subtracts September's TextBox42
' and November subtracts October's TextBox47, so the figures agree only when the methods run in
' month order.
Imports System.Data.SqlClient

Partial Public Class 營運成本收支決算表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the September grid and fills boxes TextBox41–45, 68 and 80.
    ''' </summary>
    Private Sub Set_清單9()

        月9_dgv.DataSource = Nothing
        ' Clearing before Fill keeps a repeated call from adding this query's rows on top of the
        ' rows loaded last time.
        ds9.Clear()

        月9_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月9_dgv.ColumnHeadersHeight = 50

        月9_dgv.AllowUserToAddRows = 0

        ' This call must come before da.Fill, which reads into ds9 through the shared adapter
        ' right after it.
        SQL_財務系統管理.SQL_營運報表_查詢九月份清單()


        da.Fill(ds9)

        月9_dgv.DataSource = ds9.Tables(0)

        ' The shared connection is closed once Fill is done, before the slower grid layout and row
        ' loop.
        conn.Close()
        月9_dgv.Columns(0).FillWeight = 25
        月9_dgv.Columns(1).Visible = 0
        月9_dgv.Columns(2).Visible = 0
        月9_dgv.Columns(3).Visible = 0
        月9_dgv.Columns(4).Visible = 0
        月9_dgv.Columns(5).Visible = 0
        月9_dgv.Columns(6).Visible = 0
        月9_dgv.Columns(7).Visible = 0
        月9_dgv.Columns(8).Visible = 0
        月9_dgv.PerformLayout()
        月9_dgv.Columns(9).FillWeight = 75
        月9_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"   '千分位
        月9_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月9_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月9_dgv.Columns(9).ReadOnly = True

        ' Each box is reset to "0" because the loop adds into it through Val, so a value left from
        ' an earlier run would be counted again.
        TextBox41.Text = "0"
        TextBox42.Text = "0"
        TextBox43.Text = "0"
        TextBox44.Text = "0"
        TextBox45.Text = "0"
        TextBox68.Text = "0"

        ' AllowUserToAddRows is off, so Rows.Count counts only data rows and the .Value.ToString
        ' reads below never reach the empty new-row placeholder.
        For i = 0 To 月9_dgv.Rows.Count - 1 Step 1
            ' A DBNull amount prints as "", so null amounts become 0 before the "0" comparisons
            ' and the sums below.
            If 月9_dgv.Rows(i).Cells("主項金額").Value.ToString = "" Then
                月9_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月9_dgv.Rows(i).Cells("子項金額").Value.ToString = "" Then
                月9_dgv.Rows(i).Cells("子項金額").Value = 0
            End If
            If 月9_dgv.Rows(i).Cells("細項金額").Value.ToString = "" Then
                月9_dgv.Rows(i).Cells("細項金額").Value = 0
            End If

            ' Only rows whose 表頭(100) cell is "1" keep a main amount, and only rows with "2" keep
            ' a sub amount, so no row keeps both, and the sums below, which read 主項金額, count only
            ' level "1" rows.
            If 月9_dgv.Rows(i).Cells(表頭(100)).Value.ToString <> "1" Then
                月9_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月9_dgv.Rows(i).Cells(表頭(100)).Value.ToString <> "2" Then
                月9_dgv.Rows(i).Cells("子項金額").Value = 0
            End If

            ' 表頭(27) takes the first nonzero of main, sub and detail. For example, a level "2" row
            ' with sub 300 and detail 40 shows 300, and a row with all three zero shows 0.
            If 月9_dgv.Rows(i).Cells("主項金額").Value.ToString <> "0" Then
                月9_dgv.Rows(i).Cells(表頭(27)).Value = 月9_dgv.Rows(i).Cells("主項金額").Value
            ElseIf 月9_dgv.Rows(i).Cells("子項金額").Value.ToString <> "0" Then
                月9_dgv.Rows(i).Cells(表頭(27)).Value = 月9_dgv.Rows(i).Cells("子項金額").Value
            ElseIf 月9_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                月9_dgv.Rows(i).Cells(表頭(27)).Value = 月9_dgv.Rows(i).Cells("細項金額").Value
            Else
                月9_dgv.Rows(i).Cells(表頭(27)).Value = 0
            End If

            ' Only the displayed 表頭(27) value is negated. 主項金額 keeps its sign, so TextBox43 sums
            ' the unflipped amounts and is negated once after the loop.
            If 月9_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                月9_dgv.Item(表頭(27), i).Value = Val(月9_dgv.Rows(i).Cells(表頭(27)).Value) * -1
            End If

            ' All four checks compare the same 第一階 text, so a row adds into at most one box.
            If 月9_dgv.Rows(i).Cells("第一階").Value.ToString = "資本" Then
                TextBox45.Text = Val(TextBox45.Text) + 月9_dgv.Rows(i).Cells("主項金額").Value
            End If

            If 月9_dgv.Rows(i).Cells("第一階").Value.ToString = "歲入合計" Then
                TextBox44.Text = Val(TextBox44.Text) + 月9_dgv.Rows(i).Cells("主項金額").Value
            End If
            If 月9_dgv.Rows(i).Cells("第一階").Value.ToString = "歲出合計" Then
                TextBox43.Text = Val(TextBox43.Text) + 月9_dgv.Rows(i).Cells("主項金額").Value
            End If

            If 月9_dgv.Rows(i).Cells("第一階").Value.ToString = "上月結存" Then
                TextBox41.Text = Val(TextBox41.Text) + 月9_dgv.Rows(i).Cells("主項金額").Value
            End If

        Next

        ' The difference between the carried-in balance and TextBox37 is shown only when a
        ' positive 上月結存 was found; otherwise the box shows 0.
        If Val(TextBox41.Text) > 0 Then
            TextBox80.Text = Val(TextBox41.Text) - Val(TextBox37.Text)
        Else
            TextBox80.Text = 0
        End If

        ' The expense sum is flipped here, after the loop, so each row is counted once and the
        ' sign changes once.
        TextBox43.Text = Val(TextBox43.Text) * -1

        ' Example: capital 0, income 500, expense sum 300 (−300 after the flip), carry-in 100
        ' gives 0 + 500 − (−300) + 100 = 900. This ending balance is what Set_清單10 subtracts.
        TextBox42.Text = Val(TextBox45.Text) + Val(TextBox44.Text) - Val(TextBox43.Text) + Val(TextBox41.Text)

        ' Income minus the flipped expense, without capital or carry-in; with the numbers above,
        ' 500 − (−300) = 800.
        TextBox68.Text = Val(TextBox44.Text) - Val(TextBox43.Text)

    End Sub

    ''' <summary>
    ''' Same steps as Set_清單9 for October, using its own grid, dataset and boxes TextBox46–50, 67
    ''' and 79.
    ''' </summary>
    Private Sub Set_清單10()

        月10_dgv.DataSource = Nothing
        ' Cleared for the same reason as ds9, so rerunning does not duplicate October rows.
        ds10.Clear()

        月10_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月10_dgv.ColumnHeadersHeight = 50

        月10_dgv.AllowUserToAddRows = 0

        SQL_財務系統管理.SQL_營運報表_查詢十月份清單()


        da.Fill(ds10)

        月10_dgv.DataSource = ds10.Tables(0)

        conn.Close()
        月10_dgv.Columns(0).FillWeight = 25
        月10_dgv.Columns(1).Visible = 0
        月10_dgv.Columns(2).Visible = 0
        月10_dgv.Columns(3).Visible = 0
        月10_dgv.Columns(4).Visible = 0
        月10_dgv.Columns(5).Visible = 0
        月10_dgv.Columns(6).Visible = 0
        月10_dgv.Columns(7).Visible = 0
        月10_dgv.Columns(8).Visible = 0
        月10_dgv.PerformLayout()
        月10_dgv.Columns(9).FillWeight = 75
        月10_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"   '千分位
        月10_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月10_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月10_dgv.Columns(9).ReadOnly = True

        TextBox46.Text = "0"
        TextBox47.Text = "0"
        TextBox48.Text = "0"
        TextBox49.Text = "0"
        TextBox50.Text = "0"
        TextBox67.Text = "0"

        ' The same row rules apply as for September: nulls become 0, the level filter applies, and
        ' the first nonzero amount is shown.
        For i = 0 To 月10_dgv.Rows.Count - 1 Step 1
            If 月10_dgv.Rows(i).Cells("主項金額").Value.ToString = "" Then
                月10_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月10_dgv.Rows(i).Cells("子項金額").Value.ToString = "" Then
                月10_dgv.Rows(i).Cells("子項金額").Value = 0
            End If
            If 月10_dgv.Rows(i).Cells("細項金額").Value.ToString = "" Then
                月10_dgv.Rows(i).Cells("細項金額").Value = 0
            End If

            ' Only level "1" rows keep 主項金額, so the category sums below again count only those
            ' rows.
            If 月10_dgv.Rows(i).Cells(表頭(100)).Value.ToString <> "1" Then
                月10_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月10_dgv.Rows(i).Cells(表頭(100)).Value.ToString <> "2" Then
                月10_dgv.Rows(i).Cells("子項金額").Value = 0
            End If

            If 月10_dgv.Rows(i).Cells("主項金額").Value.ToString <> "0" Then
                月10_dgv.Rows(i).Cells(表頭(27)).Value = 月10_dgv.Rows(i).Cells("主項金額").Value
            ElseIf 月10_dgv.Rows(i).Cells("子項金額").Value.ToString <> "0" Then
                月10_dgv.Rows(i).Cells(表頭(27)).Value = 月10_dgv.Rows(i).Cells("子項金額").Value
            ElseIf 月10_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                月10_dgv.Rows(i).Cells(表頭(27)).Value = 月10_dgv.Rows(i).Cells("細項金額").Value
            Else
                月10_dgv.Rows(i).Cells(表頭(27)).Value = 0
            End If

            If 月10_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                月10_dgv.Item(表頭(27), i).Value = Val(月10_dgv.Rows(i).Cells(表頭(27)).Value) * -1
            End If


            If 月10_dgv.Rows(i).Cells("第一階").Value.ToString = "資本" Then
                TextBox50.Text = Val(TextBox50.Text) + 月10_dgv.Rows(i).Cells("主項金額").Value
            End If

            If 月10_dgv.Rows(i).Cells("第一階").Value.ToString = "歲入合計" Then
                TextBox49.Text = Val(TextBox49.Text) + 月10_dgv.Rows(i).Cells("主項金額").Value
            End If
            If 月10_dgv.Rows(i).Cells("第一階").Value.ToString = "歲出合計" Then
                TextBox48.Text = Val(TextBox48.Text) + 月10_dgv.Rows(i).Cells("主項金額").Value
            End If

            If 月10_dgv.Rows(i).Cells("第一階").Value.ToString = "上月結存" Then
                TextBox46.Text = Val(TextBox46.Text) + 月10_dgv.Rows(i).Cells("主項金額").Value
            End If

        Next

        ' TextBox42 holds September's ending balance, so Set_清單9 must have run first or this
        ' difference uses whatever TextBox42 last held.
        If Val(TextBox46.Text) > 0 Then
            TextBox79.Text = Val(TextBox46.Text) - Val(TextBox42.Text)
        Else
            TextBox79.Text = 0
        End If

        ' Flipped once after the loop, as in September, before it enters the two formulas below.
        TextBox48.Text = Val(TextBox48.Text) * -1

        ' Same ending balance formula as September. TextBox47 is the value Set_清單11 compares its
        ' carry-in against.
        TextBox47.Text = Val(TextBox50.Text) + Val(TextBox49.Text) - Val(TextBox48.Text) + Val(TextBox46.Text)

        ' October's income minus flipped expense, shown without capital or carry-in.
        TextBox67.Text = Val(TextBox49.Text) - Val(TextBox48.Text)

    End Sub

    ''' <summary>
    ''' November version of the same steps, with boxes TextBox51–55, 66 and 78.
    ''' </summary>
    Private Sub Set_清單11()

        月11_dgv.DataSource = Nothing
        ' Cleared before Fill so a rerun shows only the current November rows.
        ds11.Clear()

        月11_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月11_dgv.ColumnHeadersHeight = 50

        月11_dgv.AllowUserToAddRows = 0

        SQL_財務系統管理.SQL_營運報表_查詢十一月份清單()


        da.Fill(ds11)

        月11_dgv.DataSource = ds11.Tables(0)

        conn.Close()
        月11_dgv.Columns(0).FillWeight = 25
        月11_dgv.Columns(1).Visible = 0
        月11_dgv.Columns(2).Visible = 0
        月11_dgv.Columns(3).Visible = 0
        月11_dgv.Columns(4).Visible = 0
        月11_dgv.Columns(5).Visible = 0
        月11_dgv.Columns(6).Visible = 0
        月11_dgv.Columns(7).Visible = 0
        月11_dgv.Columns(8).Visible = 0
        月11_dgv.PerformLayout()
        月11_dgv.Columns(9).FillWeight = 75
        月11_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"   '千分位
        月11_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月11_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月11_dgv.Columns(9).ReadOnly = True

        TextBox51.Text = "0"
        TextBox52.Text = "0"
        TextBox53.Text = "0"
        TextBox54.Text = "0"
        TextBox55.Text = "0"
        TextBox66.Text = "0"

        ' Each row is edited in place, so the amount cells end up holding the normalized values as
        ' well as the 表頭(27) column.
        For i = 0 To 月11_dgv.Rows.Count - 1 Step 1
            If 月11_dgv.Rows(i).Cells("主項金額").Value.ToString = "" Then
                月11_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月11_dgv.Rows(i).Cells("子項金額").Value.ToString = "" Then
                月11_dgv.Rows(i).Cells("子項金額").Value = 0
            End If
            If 月11_dgv.Rows(i).Cells("細項金額").Value.ToString = "" Then
                月11_dgv.Rows(i).Cells("細項金額").Value = 0
            End If

            If 月11_dgv.Rows(i).Cells(表頭(100)).Value.ToString <> "1" Then
                月11_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月11_dgv.Rows(i).Cells(表頭(100)).Value.ToString <> "2" Then
                月11_dgv.Rows(i).Cells("子項金額").Value = 0
            End If

            If 月11_dgv.Rows(i).Cells("主項金額").Value.ToString <> "0" Then
                月11_dgv.Rows(i).Cells(表頭(27)).Value = 月11_dgv.Rows(i).Cells("主項金額").Value
            ElseIf 月11_dgv.Rows(i).Cells("子項金額").Value.ToString <> "0" Then
                月11_dgv.Rows(i).Cells(表頭(27)).Value = 月11_dgv.Rows(i).Cells("子項金額").Value
            ElseIf 月11_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                月11_dgv.Rows(i).Cells(表頭(27)).Value = 月11_dgv.Rows(i).Cells("細項金額").Value
            Else
                月11_dgv.Rows(i).Cells(表頭(27)).Value = 0
            End If

            If 月11_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                月11_dgv.Item(表頭(27), i).Value = Val(月11_dgv.Rows(i).Cells(表頭(27)).Value) * -1
            End If

            If 月11_dgv.Rows(i).Cells("第一階").Value.ToString = "資本" Then
                TextBox55.Text = Val(TextBox55.Text) + 月11_dgv.Rows(i).Cells("主項金額").Value
            End If

            If 月11_dgv.Rows(i).Cells("第一階").Value.ToString = "歲入合計" Then
                TextBox54.Text = Val(TextBox54.Text) + 月11_dgv.Rows(i).Cells("主項金額").Value
            End If
            If 月11_dgv.Rows(i).Cells("第一階").Value.ToString = "歲出合計" Then
                TextBox53.Text = Val(TextBox53.Text) + 月11_dgv.Rows(i).Cells("主項金額").Value
            End If

            ' Only level "1" rows tagged 上月結存 add into the carry-in box compared below.
            If 月11_dgv.Rows(i).Cells("第一階").Value.ToString = "上月結存" Then
                TextBox51.Text = Val(TextBox51.Text) + 月11_dgv.Rows(i).Cells("主項金額").Value
            End If

        Next

        ' TextBox47 is October's ending balance, so this result depends on Set_清單10 having run
        ' before this method.
        If Val(TextBox51.Text) > 0 Then
            TextBox78.Text = Val(TextBox51.Text) - Val(TextBox47.Text)
        Else
            TextBox78.Text = 0
        End If

        ' The November expense sum is flipped once, after all rows are added.
        TextBox53.Text = Val(TextBox53.Text) * -1

        ' Capital plus income minus flipped expense plus carry-in, the same ending balance formula
        ' as the other two months.
        TextBox52.Text = Val(TextBox55.Text) + Val(TextBox54.Text) - Val(TextBox53.Text) + Val(TextBox51.Text)

        ' Income minus flipped expense, leaving out capital and carry-in.
        TextBox66.Text = Val(TextBox54.Text) - Val(TextBox53.Text)

    End Sub

End Class
