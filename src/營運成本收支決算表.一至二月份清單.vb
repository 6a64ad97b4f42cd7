' Loads three grids on this form from database queries and reworks each one: a main list in 主表_dgv
' and monthly lists for January (月1_dgv) and February (月2_dgv). Each loader clears its own
' DataSet, fills it through the shared da, cmd and conn, binds it, styles columns by position and
' then walks every row. The walk turns blank amounts into 0, zeroes amounts that don't match the
' row's level value, flips the sign on 歲出合計 rows and adds amounts into text boxes according to the
' row's 第一階 label. Set_清單2 reads TextBox4, which Set_清單1 computes, so January must load before
' February for TextBox87 to be meaningful.
Partial Public Class 營運成本收支決算表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Unbinds the grid before clearing ds2, so the next Fill starts from an empty table instead of
    ''' appending to the old rows.
    ''' </summary>
    Private Sub Set_DGV2開始()
        主表_dgv.DataSource = Nothing
        ds2.Clear()
        主表_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        主表_dgv.ColumnHeadersHeight = 50
        主表_dgv.AllowUserToAddRows = False
    End Sub

    ''' <summary>
    ''' Expects SQL1 and conn to be ready, which is why Set_清單 runs the query routine between the
    ''' start and end steps; the column styling below assumes the result has at least nine columns,
    ''' otherwise indexing Columns(8) throws.
    ''' </summary>
    Private Sub Set_DGV2結束()
        cmd.Connection = conn
        cmd.CommandText = SQL1 'SQL語法
        da.SelectCommand = cmd
        da.Fill(ds2)
        主表_dgv.DataSource = ds2.Tables(0)
        ' Fill closes a connection it opened itself but leaves an already open one open, so the
        ' connection is closed explicitly.
        conn.Close()

        '美化datagridview---------
        主表_dgv.Columns(0).FillWeight = 40
        主表_dgv.Columns(1).Visible = False
        主表_dgv.Columns(2).Visible = False
        主表_dgv.Columns(3).FillWeight = 90
        主表_dgv.Columns(4).FillWeight = 90
        主表_dgv.Columns(5).FillWeight = 150
        主表_dgv.Columns(6).FillWeight = 80
        主表_dgv.Columns(7).FillWeight = 80
        主表_dgv.Columns(8).FillWeight = 80
        主表_dgv.Columns(6).DefaultCellStyle.Format = "#,##0" '套格式
        主表_dgv.Columns(7).DefaultCellStyle.Format = "#,##0" '套格式
        主表_dgv.Columns(8).DefaultCellStyle.Format = "#,##0" '套格式
        主表_dgv.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        主表_dgv.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        主表_dgv.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        主表_dgv.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        主表_dgv.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        主表_dgv.Columns(8).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        主表_dgv.Columns(0).ReadOnly = True
        主表_dgv.Columns(1).ReadOnly = True
        主表_dgv.Columns(2).ReadOnly = True
        主表_dgv.Columns(3).ReadOnly = True
        主表_dgv.Columns(4).ReadOnly = True
        主表_dgv.Columns(5).ReadOnly = True
        主表_dgv.Columns(6).ReadOnly = True
        主表_dgv.Columns(7).ReadOnly = True
        主表_dgv.Columns(8).ReadOnly = True
        '美化datagridview---------

        TextBox61.Text = "0"
        ' These boxes are running totals, reset before the row loop so reloading does not add onto
        ' the previous results.
        TextBox62.Text = "0"
        TextBox63.Text = "0"
        TextBox64.Text = "0"

        For a = 0 To 主表_dgv.Rows.Count - 1
            ' A DBNull cell gives "" from ToString, so blank amounts become 0 here, ahead of the
            ' Val arithmetic and summing below.
            If 主表_dgv.Rows(a).Cells(表頭(131)).Value.ToString = "" Then
                主表_dgv.Rows(a).Cells(表頭(131)).Value = 0
            End If
            If 主表_dgv.Rows(a).Cells(表頭(132)).Value.ToString = "" Then
                主表_dgv.Rows(a).Cells(表頭(132)).Value = 0
            End If
            If 主表_dgv.Rows(a).Cells(表頭(133)).Value.ToString = "" Then
                主表_dgv.Rows(a).Cells(表頭(133)).Value = 0
            End If

            ' Each amount column is kept only for rows whose 表頭(100) value matches it: "1" keeps
            ' 表頭(131), "2" keeps 表頭(132) and 表頭(118), and "3" keeps 表頭(119).
            If 主表_dgv.Rows(a).Cells(表頭(100)).Value.ToString <> "1" Then
                主表_dgv.Rows(a).Cells(表頭(131)).Value = 0
            End If
            If 主表_dgv.Rows(a).Cells(表頭(100)).Value.ToString <> "2" Then
                主表_dgv.Rows(a).Cells(表頭(132)).Value = 0
            End If
            If 主表_dgv.Rows(a).Cells(表頭(100)).Value.ToString <> "2" Then
                主表_dgv.Rows(a).Cells(表頭(118)).Value = ""
            End If
            If 主表_dgv.Rows(a).Cells(表頭(100)).Value.ToString <> "3" Then
                主表_dgv.Rows(a).Cells(表頭(119)).Value = ""
            End If

            ' 上月結存 rows have all three amounts zeroed, so they add nothing to the totals in the
            ' main list.
            If 主表_dgv.Rows(a).Cells("第一階").Value.ToString = "上月結存" Then
                主表_dgv.Rows(a).Cells(表頭(131)).Value = 0
                主表_dgv.Rows(a).Cells(表頭(132)).Value = 0
                主表_dgv.Rows(a).Cells(表頭(133)).Value = 0
            End If

            ' Row 0 has no previous row to compare against, so it skips straight to the sign and
            ' total steps.
            If a = 0 Then
                GoTo 下一筆
            End If

            ' When this row repeats the previous row's label, the repeated text is blanked so only
            ' the first row of each group shows it.
            If 主表_dgv.Rows(a).Cells("第一階").Value.ToString = 主表_dgv.Rows(a - 1).Cells("第一階").Value.ToString Then '去除重複第一層階文字
                主表_dgv.Rows(a).Cells(表頭(117)).Value = ""
            End If

            If 主表_dgv.Rows(a).Cells("第二階").Value.ToString = 主表_dgv.Rows(a - 1).Cells("第二階").Value.ToString Then '去除重複第二層階文字
                主表_dgv.Rows(a).Cells(表頭(118)).Value = ""
            End If

下一筆:
            ' Negates all three amounts on 歲出合計 rows, e.g. 200 becomes -200; the total for
            ' TextBox63 below is taken after this flip.
            If 主表_dgv("第一階", a).Value.ToString = "歲出合計" Then
                主表_dgv(表頭(131), a).Value = Val(主表_dgv.Rows(a).Cells(表頭(131)).Value) * -1
                主表_dgv(表頭(132), a).Value = Val(主表_dgv.Rows(a).Cells(表頭(132)).Value) * -1
                主表_dgv(表頭(133), a).Value = Val(主表_dgv.Rows(a).Cells(表頭(133)).Value) * -1
            End If

            If 主表_dgv.Rows(a).Cells("第一階").Value.ToString = "資本" Then
                ' Val reads the box's current text as a number, so each match adds its 表頭(131)
                ' value to the running total.
                TextBox61.Text = Val(TextBox61.Text) + 主表_dgv.Rows(a).Cells(表頭(131)).Value
            End If
            If 主表_dgv.Rows(a).Cells("第一階").Value.ToString = "歲入合計" Then
                TextBox62.Text = Val(TextBox62.Text) + 主表_dgv.Rows(a).Cells(表頭(131)).Value
            End If
            If 主表_dgv.Rows(a).Cells("第一階").Value.ToString = "歲出合計" Then
                TextBox63.Text = Val(TextBox63.Text) + 主表_dgv.Rows(a).Cells(表頭(131)).Value
            End If
        Next

        ' Revenue total minus expenditure total; because the 歲出合計 amounts were negated first, 300
        ' and -200 give 500.
        TextBox64.Text = Val(TextBox62.Text) - Val(TextBox63.Text)

    End Sub

    ''' <summary>
    ''' The order matters: clear and set up the grid, build the query, then fill, style and total.
    ''' </summary>
    Private Sub Set_清單()
        Set_DGV2開始()
        SQL_營運報表_查詢清單()
        Set_DGV2結束()
    End Sub

    Private Sub Set_清單1() '月報表一月份
        月1_dgv.DataSource = Nothing
        ' ds is cleared so the fill does not append to the previous load's rows.
        ds.Clear()
        月1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月1_dgv.ColumnHeadersHeight = 50
        月1_dgv.AllowUserToAddRows = False
        ' da.Fill uses whatever select command da already holds, so the query routine has to
        ' prepare it before this line.
        SQL_營運報表_查詢一月份清單()
        da.Fill(ds)
        月1_dgv.DataSource = ds.Tables(0)
        conn.Close()

        '美化datagridview---------
        月1_dgv.Columns(0).FillWeight = 25
        月1_dgv.Columns(1).Visible = False
        月1_dgv.Columns(2).Visible = False
        月1_dgv.Columns(3).Visible = False
        月1_dgv.Columns(4).Visible = False
        月1_dgv.Columns(5).Visible = False
        月1_dgv.Columns(6).Visible = False
        月1_dgv.Columns(7).Visible = False
        月1_dgv.Columns(8).Visible = False
        月1_dgv.PerformLayout()
        月1_dgv.Columns(9).FillWeight = 75
        月1_dgv.Columns(9).DefaultCellStyle.Format = "#,##0" '套格式
        月1_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月1_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月1_dgv.Columns(9).ReadOnly = True
        '美化datagridview---------

        TextBox1.Text = "0"
        ' Running totals for this month, reset before the loop; TextBox4 and TextBox76 are
        ' recomputed after it.
        TextBox2.Text = "0"
        TextBox3.Text = "0"
        TextBox4.Text = "0"
        TextBox30.Text = "0"
        TextBox76.Text = "0"


        For a = 0 To 月1_dgv.Rows.Count - 1

            ' Blank (DBNull) amounts become 0 so the "0" checks and Val sums below see a number.
            If 月1_dgv.Rows(a).Cells("主項金額").Value.ToString = "" Then
                月1_dgv.Rows(a).Cells("主項金額").Value = 0
            End If
            If 月1_dgv.Rows(a).Cells("子項金額").Value.ToString = "" Then
                月1_dgv.Rows(a).Cells("子項金額").Value = 0
            End If
            If 月1_dgv.Rows(a).Cells("細項金額").Value.ToString = "" Then
                月1_dgv.Rows(a).Cells("細項金額").Value = 0
            End If

            ' 主項金額 is kept only on rows whose 表頭(100) value is "1", and 子項金額 only on rows where it
            ' is "2"; 細項金額 is not filtered.
            If 月1_dgv.Rows(a).Cells(表頭(100)).Value.ToString <> "1" Then
                月1_dgv.Rows(a).Cells("主項金額").Value = 0
            End If
            If 月1_dgv.Rows(a).Cells(表頭(100)).Value.ToString <> "2" Then
                月1_dgv.Rows(a).Cells("子項金額").Value = 0
            End If

            ' The display column 表頭(27) takes the first nonzero amount in the order 主, 子, 細, e.g.
            ' 0, 350, 20 gives 350; if all three are zero it gets 0.
            If 月1_dgv.Rows(a).Cells("主項金額").Value.ToString <> "0" Then
                月1_dgv.Rows(a).Cells(表頭(27)).Value = 月1_dgv.Rows(a).Cells("主項金額").Value
            ElseIf 月1_dgv.Rows(a).Cells("子項金額").Value.ToString <> "0" Then
                月1_dgv.Rows(a).Cells(表頭(27)).Value = 月1_dgv.Rows(a).Cells("子項金額").Value
            ElseIf 月1_dgv.Rows(a).Cells("細項金額").Value.ToString <> "0" Then
                月1_dgv.Rows(a).Cells(表頭(27)).Value = 月1_dgv.Rows(a).Cells("細項金額").Value
            Else
                月1_dgv.Rows(a).Cells(表頭(27)).Value = 0
            End If

            ' Only the display column is negated on 歲出合計 rows; 主項金額 keeps its sign for the totals
            ' below.
            If 月1_dgv("第一階", a).Value.ToString = "歲出合計" Then
                月1_dgv(表頭(27), a).Value = Val(月1_dgv.Rows(a).Cells(表頭(27)).Value) * -1
            End If

            If 月1_dgv.Rows(a).Cells("第一階").Value.ToString = "資本" Then
                ' Totals always use 主項金額, so they include only rows that kept it under the level
                ' filter.
                TextBox1.Text = Val(TextBox1.Text) + 月1_dgv.Rows(a).Cells("主項金額").Value
            End If
            If 月1_dgv.Rows(a).Cells("第一階").Value.ToString = "歲入合計" Then
                TextBox2.Text = Val(TextBox2.Text) + 月1_dgv.Rows(a).Cells("主項金額").Value
            End If
            If 月1_dgv.Rows(a).Cells("第一階").Value.ToString = "歲出合計" Then
                TextBox3.Text = Val(TextBox3.Text) + 月1_dgv.Rows(a).Cells("主項金額").Value
            End If
            If 月1_dgv.Rows(a).Cells("第一階").Value.ToString = "上月結存" Then
                TextBox30.Text = Val(TextBox30.Text) + 月1_dgv.Rows(a).Cells("主項金額").Value
            End If
        Next
        ' The expenditure total is negated once after the loop, e.g. 200 becomes -200.
        TextBox3.Text = Val(TextBox3.Text) * -1
        ' Closing figure: 上月結存 + 資本 + 歲入合計 - 歲出合計; with 1000, 500, 300 and -200 it gives 2000.
        TextBox4.Text = Val(TextBox30.Text) + Val(TextBox1.Text) + Val(TextBox2.Text) - Val(TextBox3.Text)
        ' Revenue minus the negated expenditure, so 300 and -200 give 500.
        TextBox76.Text = Val(TextBox2.Text) - Val(TextBox3.Text)

    End Sub
    Private Sub Set_清單2() '月報表二月份

        月2_dgv.DataSource = Nothing
        ' ds1 keeps February separate from January's ds, while both use the same da and conn.
        ds1.Clear()
        月2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月2_dgv.ColumnHeadersHeight = 50
        月2_dgv.AllowUserToAddRows = False
        ' As for January, this routine must leave da's select command set for the Fill below.
        SQL_營運報表_查詢二月份清單()
        da.Fill(ds1)
        月2_dgv.DataSource = ds1.Tables(0)
        conn.Close()

        '美化datagridview---------
        月2_dgv.Columns(0).FillWeight = 25
        月2_dgv.Columns(1).Visible = False
        月2_dgv.Columns(2).Visible = False
        月2_dgv.Columns(3).Visible = False
        月2_dgv.Columns(4).Visible = False
        月2_dgv.Columns(5).Visible = False
        月2_dgv.Columns(6).Visible = False
        月2_dgv.Columns(7).Visible = False
        月2_dgv.Columns(8).Visible = False
        月2_dgv.PerformLayout()
        月2_dgv.Columns(9).FillWeight = 75
        月2_dgv.Columns(9).DefaultCellStyle.Format = "#,##0" '套格式
        月2_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月2_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月2_dgv.Columns(9).ReadOnly = True
        '美化datagridview---------

        TextBox5.Text = "0"
        ' February's running totals, reset before the loop just as in Set_清單1.
        TextBox6.Text = "0"
        TextBox7.Text = "0"
        TextBox8.Text = "0"
        TextBox29.Text = "0"
        TextBox75.Text = "0"

        For a = 0 To 月2_dgv.Rows.Count - 1

            ' Same blank-to-zero step as January, so the "0" comparisons and Val sums work.
            If 月2_dgv.Rows(a).Cells("主項金額").Value.ToString = "" Then
                月2_dgv.Rows(a).Cells("主項金額").Value = 0
            End If
            If 月2_dgv.Rows(a).Cells("子項金額").Value.ToString = "" Then
                月2_dgv.Rows(a).Cells("子項金額").Value = 0
            End If
            If 月2_dgv.Rows(a).Cells("細項金額").Value.ToString = "" Then
                月2_dgv.Rows(a).Cells("細項金額").Value = 0
            End If

            ' The same level filter: 主項金額 only where the 表頭(100) value is "1" and 子項金額 only where
            ' it is "2".
            If 月2_dgv.Rows(a).Cells(表頭(100)).Value.ToString <> "1" Then
                月2_dgv.Rows(a).Cells("主項金額").Value = 0
            End If
            If 月2_dgv.Rows(a).Cells(表頭(100)).Value.ToString <> "2" Then
                月2_dgv.Rows(a).Cells("子項金額").Value = 0
            End If

            ' Picks the first nonzero of 主, 子, 細 for 表頭(27), falling back to 0.
            If 月2_dgv.Rows(a).Cells("主項金額").Value.ToString <> "0" Then
                月2_dgv.Rows(a).Cells(表頭(27)).Value = 月2_dgv.Rows(a).Cells("主項金額").Value
            ElseIf 月2_dgv.Rows(a).Cells("子項金額").Value.ToString <> "0" Then
                月2_dgv.Rows(a).Cells(表頭(27)).Value = 月2_dgv.Rows(a).Cells("子項金額").Value
            ElseIf 月2_dgv.Rows(a).Cells("細項金額").Value.ToString <> "0" Then
                月2_dgv.Rows(a).Cells(表頭(27)).Value = 月2_dgv.Rows(a).Cells("細項金額").Value
            Else
                月2_dgv.Rows(a).Cells(表頭(27)).Value = 0
            End If

            ' Negates only the display column on 歲出合計 rows.
            If 月2_dgv("第一階", a).Value.ToString = "歲出合計" Then
                月2_dgv(表頭(27), a).Value = Val(月2_dgv.Rows(a).Cells(表頭(27)).Value) * -1
            End If

            ' Adds 主項金額 into the February total for each 第一階 label.
            If 月2_dgv.Rows(a).Cells("第一階").Value.ToString = "資本" Then
                TextBox5.Text = Val(TextBox5.Text) + 月2_dgv.Rows(a).Cells("主項金額").Value
            End If
            If 月2_dgv.Rows(a).Cells("第一階").Value.ToString = "歲入合計" Then
                TextBox6.Text = Val(TextBox6.Text) + 月2_dgv.Rows(a).Cells("主項金額").Value
            End If
            If 月2_dgv.Rows(a).Cells("第一階").Value.ToString = "歲出合計" Then
                TextBox7.Text = Val(TextBox7.Text) + 月2_dgv.Rows(a).Cells("主項金額").Value
            End If
            If 月2_dgv.Rows(a).Cells("第一階").Value.ToString = "上月結存" Then
                TextBox29.Text = Val(TextBox29.Text) + 月2_dgv.Rows(a).Cells("主項金額").Value
            End If
        Next

        ' Compares February's 上月結存 with January's closing TextBox4, e.g. 2000 and 2000 give 0; if
        ' 上月結存 is zero or negative the difference is forced to 0.
        If Val(TextBox29.Text) > 0 Then
            TextBox87.Text = Val(TextBox29.Text) - Val(TextBox4.Text)
        Else
            TextBox87.Text = 0
        End If

        ' Negated after TextBox87 is computed, which only uses TextBox29 and TextBox4, so the
        ' order does not change that result.
        TextBox7.Text = Val(TextBox7.Text) * -1
        ' February closing figure, using the same formula as January's TextBox4.
        TextBox8.Text = Val(TextBox29.Text) + Val(TextBox5.Text) + Val(TextBox6.Text) - Val(TextBox7.Text)
        ' February revenue minus the negated expenditure total.
        TextBox75.Text = Val(TextBox6.Text) - Val(TextBox7.Text)


    End Sub

End Class
