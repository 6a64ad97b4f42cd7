' Loads the March, April and May statement lists into their grids and turns each into monthly
' totals shown in text boxes. Each Set_清單 method runs its month's query and fills a dataset
' through the shared da adapter. It then binds the first table, hides columns 1–8, and walks the
' rows. For each row it picks one display amount into column 表頭(27) and adds 主項金額 to a total for
' its 第一階 category. After the loop it derives a month-end total and a revenue-minus-expenditure
' figure; each month's difference box reads the previous month's end total (TextBox8, then March's
' TextBox12, then April's TextBox16), so Set_清單3, 4 and 5 must run in that order.
Partial Public Class 營運成本收支決算表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the March list; its end total in TextBox12 is read later by Set_清單4, and its
    ''' difference step reads TextBox8, which must already be set.
    ''' </summary>
    Private Sub Set_清單3()
        月3_dgv.DataSource = Nothing
        ' Unbinding the grid and clearing the dataset keep rows from an earlier load from staying
        ' beside the new ones, since Fill adds rows to the existing table.
        ds3.Clear()
        月3_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月3_dgv.ColumnHeadersHeight = 50
        月3_dgv.AllowUserToAddRows = False

        ' The adapter is filled right after this call, so the call has to leave da ready with the
        ' March query; the column names and indexes used below depend on that result set.
        Call SQL_財務系統管理.SQL_營運報表_查詢三月份清單()
        da.Fill(ds3)

        月3_dgv.DataSource = ds3.Tables(0)
        ' The grid now reads the in-memory table, so the shared connection is not needed for the
        ' rest of the method.
        conn.Close()


        月3_dgv.Columns(0).FillWeight = 25
        月3_dgv.Columns(1).Visible = False
        月3_dgv.Columns(2).Visible = False
        月3_dgv.Columns(3).Visible = False
        月3_dgv.Columns(4).Visible = False
        月3_dgv.Columns(5).Visible = False
        月3_dgv.Columns(6).Visible = False
        月3_dgv.Columns(7).Visible = False
        月3_dgv.Columns(8).Visible = False
        月3_dgv.PerformLayout()
        月3_dgv.Columns(9).FillWeight = 75
        月3_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"
        月3_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月3_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月3_dgv.Columns(9).ReadOnly = True


        ' Accumulators are reset so the Val additions in the loop start from zero on every reload
        ' instead of adding to the figures already shown.
        TextBox9.Text = "0"
        TextBox10.Text = "0"
        TextBox11.Text = "0"
        TextBox12.Text = "0"
        TextBox28.Text = "0"
        TextBox74.Text = "0"

        For i = 0 To 月3_dgv.Rows.Count - 1
            ' A database null gives an empty string from ToString, so missing amounts become 0
            ' here; the later <> "0" tests depend on this.
            If 月3_dgv.Rows(i).Cells("主項金額").Value.ToString = "" Then
                月3_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月3_dgv.Rows(i).Cells("子項金額").Value.ToString = "" Then
                月3_dgv.Rows(i).Cells("子項金額").Value = 0
            End If
            If 月3_dgv.Rows(i).Cells("細項金額").Value.ToString = "" Then
                月3_dgv.Rows(i).Cells("細項金額").Value = 0
            End If

            ' Only the amount matching the row's level in 表頭(100) survives: level "1" keeps 主項金額,
            ' level "2" keeps 子項金額, and 細項金額 is never cleared. Example: a level "2" row with
            ' 500/300/100 becomes 0/300/100.
            If 月3_dgv.Rows(i).Cells(表頭(100)).Value.ToString <> "1" Then
                月3_dgv.Rows(i).Cells("主項金額").Value = 0
            End If

            If 月3_dgv.Rows(i).Cells(表頭(100)).Value.ToString <> "2" Then
                月3_dgv.Rows(i).Cells("子項金額").Value = 0
            End If
            ' The first non-zero of 主項, 子項 and 細項 wins, giving one display amount per row; in the
            ' 0/300/100 example 表頭(27) gets 300. A level "1" row whose 主項 is 0 falls through to 細項
            ' because its 子項 was cleared above.
            If 月3_dgv.Rows(i).Cells("主項金額").Value.ToString <> "0" Then
                月3_dgv.Rows(i).Cells(表頭(27)).Value = 月3_dgv.Rows(i).Cells("主項金額").Value
            ElseIf 月3_dgv.Rows(i).Cells("子項金額").Value.ToString <> "0" Then
                月3_dgv.Rows(i).Cells(表頭(27)).Value = 月3_dgv.Rows(i).Cells("子項金額").Value
            ElseIf 月3_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                月3_dgv.Rows(i).Cells(表頭(27)).Value = 月3_dgv.Rows(i).Cells("細項金額").Value
            Else
                月3_dgv.Rows(i).Cells(表頭(27)).Value = 0
            End If

            ' Only the display column is negated for expenditure-total rows; 主項金額 keeps its sign,
            ' so TextBox11 below sums the unflipped amounts.
            If 月3_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then 月3_dgv.Item(表頭(27), i).Value = Val(月3_dgv.Rows(i).Cells(表頭(27)).Value) * -1

            ' These sums read 主項金額 after the level zeroing, so only level "1" rows add to the
            ' category totals.
            If 月3_dgv.Rows(i).Cells("第一階").Value.ToString = "資本" Then
                TextBox9.Text = Val(TextBox9.Text) + 月3_dgv.Rows(i).Cells("主項金額").Value
            End If

            If 月3_dgv.Rows(i).Cells("第一階").Value.ToString = "歲入合計" Then
                TextBox10.Text = Val(TextBox10.Text) + 月3_dgv.Rows(i).Cells("主項金額").Value
            End If

            If 月3_dgv.Rows(i).Cells("第一階").Value.ToString = "歲出合計" Then
                TextBox11.Text = Val(TextBox11.Text) + 月3_dgv.Rows(i).Cells("主項金額").Value
            End If

            If 月3_dgv.Rows(i).Cells("第一階").Value.ToString = "上月結存" Then
                TextBox28.Text = Val(TextBox28.Text) + 月3_dgv.Rows(i).Cells("主項金額").Value
            End If

        Next

        ' The difference is computed only when the carried-over balance is positive; with zero or
        ' a negative carry-over the box shows 0.
        If Val(TextBox28.Text) > 0 Then
            TextBox86.Text = Val(TextBox28.Text) - Val(TextBox8.Text)
        Else
            TextBox86.Text = 0
        End If

        ' The expenditure sum is negated after the difference step and before the two formulas
        ' that subtract it.
        TextBox11.Text = Val(TextBox11.Text) * -1

        ' Example: carry-over 1000, capital 200, revenue 800 and an expenditure sum of -500
        ' negated to 500 give 1000 + 200 + 800 - 500 = 1500, the March end total that Set_清單4
        ' reads.
        TextBox12.Text = Val(TextBox28.Text) + Val(TextBox9.Text) + Val(TextBox10.Text) - Val(TextBox11.Text)

        ' With the same numbers, 800 - 500 = 300 is the month's revenue minus expenditure.
        TextBox74.Text = Val(TextBox10.Text) - Val(TextBox11.Text)

    End Sub
    ''' <summary>
    ''' Same steps as Set_清單3 for April, writing to TextBox13–16, 27, 73 and 85.
    ''' </summary>
    Private Sub Set_清單4()
        月4_dgv.DataSource = Nothing
        ds4.Clear()
        月4_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月4_dgv.ColumnHeadersHeight = 50
        月4_dgv.AllowUserToAddRows = False

        ' da must hold the April query when Fill runs on the next line.
        Call SQL_財務系統管理.SQL_營運報表_查詢四月份清單()
        da.Fill(ds4)

        月4_dgv.DataSource = ds4.Tables(0)
        conn.Close()


        月4_dgv.Columns(0).FillWeight = 25
        月4_dgv.Columns(1).Visible = False
        月4_dgv.Columns(2).Visible = False
        月4_dgv.Columns(3).Visible = False
        月4_dgv.Columns(4).Visible = False
        月4_dgv.Columns(5).Visible = False
        月4_dgv.Columns(6).Visible = False
        月4_dgv.Columns(7).Visible = False
        月4_dgv.Columns(8).Visible = False
        月4_dgv.PerformLayout()
        月4_dgv.Columns(9).FillWeight = 75
        月4_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"
        月4_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月4_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月4_dgv.Columns(9).ReadOnly = True


        ' Reset for the same reason as in March, so a reload does not add onto the previous April
        ' figures.
        TextBox13.Text = "0"
        TextBox14.Text = "0"
        TextBox15.Text = "0"
        TextBox16.Text = "0"
        TextBox27.Text = "0"
        TextBox73.Text = "0"

        For i = 0 To 月4_dgv.Rows.Count - 1

            '主子項空白設零
            If 月4_dgv.Rows(i).Cells("主項金額").Value.ToString = "" Then
                月4_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月4_dgv.Rows(i).Cells("子項金額").Value.ToString = "" Then
                月4_dgv.Rows(i).Cells("子項金額").Value = 0
            End If
            If 月4_dgv.Rows(i).Cells("細項金額").Value.ToString = "" Then
                月4_dgv.Rows(i).Cells("細項金額").Value = 0
            End If
            '固定欄位零複寫
            If 月4_dgv.Rows(i).Cells(表頭(100)).Value.ToString <> "1" Then
                月4_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月4_dgv.Rows(i).Cells(表頭(100)).Value.ToString <> "2" Then
                月4_dgv.Rows(i).Cells("子項金額").Value = 0
            End If

            If 月4_dgv.Rows(i).Cells("主項金額").Value.ToString <> "0" Then
                月4_dgv.Rows(i).Cells(表頭(27)).Value = 月4_dgv.Rows(i).Cells("主項金額").Value
            ElseIf 月4_dgv.Rows(i).Cells("子項金額").Value.ToString <> "0" Then
                月4_dgv.Rows(i).Cells(表頭(27)).Value = 月4_dgv.Rows(i).Cells("子項金額").Value
            ElseIf 月4_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                月4_dgv.Rows(i).Cells(表頭(27)).Value = 月4_dgv.Rows(i).Cells("細項金額").Value
            Else
                月4_dgv.Rows(i).Cells(表頭(27)).Value = 0
            End If

            ' As in March, only the display column is sign-flipped for 歲出合計 rows.
            If 月4_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then 月4_dgv.Item(表頭(27), i).Value = Val(月4_dgv.Rows(i).Cells(表頭(27)).Value) * -1


            If 月4_dgv.Rows(i).Cells("第一階").Value.ToString = "資本" Then
                TextBox13.Text = Val(TextBox13.Text) + 月4_dgv.Rows(i).Cells("主項金額").Value
            End If

            If 月4_dgv.Rows(i).Cells("第一階").Value.ToString = "歲入合計" Then
                TextBox14.Text = Val(TextBox14.Text) + 月4_dgv.Rows(i).Cells("主項金額").Value
            End If

            If 月4_dgv.Rows(i).Cells("第一階").Value.ToString = "歲出合計" Then
                TextBox15.Text = Val(TextBox15.Text) + 月4_dgv.Rows(i).Cells("主項金額").Value
            End If

            If 月4_dgv.Rows(i).Cells("第一階").Value.ToString = "上月結存" Then
                TextBox27.Text = Val(TextBox27.Text) + 月4_dgv.Rows(i).Cells("主項金額").Value
            End If

        Next

        ' TextBox12 is March's end total, so Set_清單3 must have run first for this difference to
        ' use current figures.
        If Val(TextBox27.Text) > 0 Then
            TextBox85.Text = Val(TextBox27.Text) - Val(TextBox12.Text)
        Else
            TextBox85.Text = 0
        End If

        ' Negated before the end-total and net formulas subtract it, as in March.
        TextBox15.Text = Val(TextBox15.Text) * -1

        ' April end total, read by Set_清單5 as the previous month's figure.
        TextBox16.Text = Val(TextBox27.Text) + Val(TextBox13.Text) + Val(TextBox14.Text) - Val(TextBox15.Text)

        TextBox73.Text = Val(TextBox14.Text) - Val(TextBox15.Text)

    End Sub
    ''' <summary>
    ''' May version of the same steps; it ends the chain, and no method in this file reads its end
    ''' total TextBox20.
    ''' </summary>
    Private Sub Set_清單5()
        月5_dgv.DataSource = Nothing
        ds5.Clear()
        月5_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月5_dgv.ColumnHeadersHeight = 50
        月5_dgv.AllowUserToAddRows = False

        Call SQL_財務系統管理.SQL_營運報表_查詢五月份清單()
        ' da must hold the May query when this Fill runs.
        da.Fill(ds5)

        月5_dgv.DataSource = ds5.Tables(0)
        conn.Close()


        月5_dgv.Columns(0).FillWeight = 25
        月5_dgv.Columns(1).Visible = False
        月5_dgv.Columns(2).Visible = False
        月5_dgv.Columns(3).Visible = False
        月5_dgv.Columns(4).Visible = False
        月5_dgv.Columns(5).Visible = False
        月5_dgv.Columns(6).Visible = False
        月5_dgv.Columns(7).Visible = False
        月5_dgv.Columns(8).Visible = False
        月5_dgv.PerformLayout()
        月5_dgv.Columns(9).FillWeight = 75
        月5_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"
        月5_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月5_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月5_dgv.Columns(9).ReadOnly = True


        ' Reset so a reload of May does not add onto the totals already shown.
        TextBox17.Text = "0"
        TextBox18.Text = "0"
        TextBox19.Text = "0"
        TextBox20.Text = "0"
        TextBox26.Text = "0"
        TextBox72.Text = "0"

        For i = 0 To 月5_dgv.Rows.Count - 1

            '主子項空白設零
            If 月5_dgv.Rows(i).Cells("主項金額").Value.ToString = "" Then
                月5_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月5_dgv.Rows(i).Cells("子項金額").Value.ToString = "" Then
                月5_dgv.Rows(i).Cells("子項金額").Value = 0
            End If
            If 月5_dgv.Rows(i).Cells("細項金額").Value.ToString = "" Then
                月5_dgv.Rows(i).Cells("細項金額").Value = 0
            End If
            '固定欄位零複寫
            If 月5_dgv.Rows(i).Cells(表頭(100)).Value.ToString <> "1" Then
                月5_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月5_dgv.Rows(i).Cells(表頭(100)).Value.ToString <> "2" Then
                月5_dgv.Rows(i).Cells("子項金額").Value = 0
            End If

            If 月5_dgv.Rows(i).Cells("主項金額").Value.ToString <> "0" Then
                月5_dgv.Rows(i).Cells(表頭(27)).Value = 月5_dgv.Rows(i).Cells("主項金額").Value
            ElseIf 月5_dgv.Rows(i).Cells("子項金額").Value.ToString <> "0" Then
                月5_dgv.Rows(i).Cells(表頭(27)).Value = 月5_dgv.Rows(i).Cells("子項金額").Value
            ElseIf 月5_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                月5_dgv.Rows(i).Cells(表頭(27)).Value = 月5_dgv.Rows(i).Cells("細項金額").Value
            Else
                月5_dgv.Rows(i).Cells(表頭(27)).Value = 0
            End If

            ' Display-only sign flip for expenditure-total rows, as in the other months.
            If 月5_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then 月5_dgv.Item(表頭(27), i).Value = Val(月5_dgv.Rows(i).Cells(表頭(27)).Value) * -1

            If 月5_dgv.Rows(i).Cells("第一階").Value.ToString = "資本" Then
                TextBox17.Text = Val(TextBox17.Text) + 月5_dgv.Rows(i).Cells("主項金額").Value
            End If

            If 月5_dgv.Rows(i).Cells("第一階").Value.ToString = "歲入合計" Then
                TextBox18.Text = Val(TextBox18.Text) + 月5_dgv.Rows(i).Cells("主項金額").Value
            End If

            If 月5_dgv.Rows(i).Cells("第一階").Value.ToString = "歲出合計" Then
                TextBox19.Text = Val(TextBox19.Text) + 月5_dgv.Rows(i).Cells("主項金額").Value
            End If

            If 月5_dgv.Rows(i).Cells("第一階").Value.ToString = "上月結存" Then
                TextBox26.Text = Val(TextBox26.Text) + 月5_dgv.Rows(i).Cells("主項金額").Value
            End If

        Next

        ' TextBox16 holds April's end total from Set_清單4, so that method must run before this one.
        If Val(TextBox26.Text) > 0 Then
            TextBox84.Text = Val(TextBox26.Text) - Val(TextBox16.Text)
        Else
            TextBox84.Text = 0
        End If

        ' Negated before the two formulas below subtract it.
        TextBox19.Text = Val(TextBox19.Text) * -1

        ' Same sum as the earlier months with the terms reordered: capital plus revenue minus the
        ' negated expenditure plus the carry-over.
        TextBox20.Text = Val(TextBox17.Text) + Val(TextBox18.Text) - Val(TextBox19.Text) + Val(TextBox26.Text)

        ' May's revenue minus expenditure, using the negated expenditure sum.
        TextBox72.Text = Val(TextBox18.Text) - Val(TextBox19.Text)

    End Sub
End Class
