' Loads the June, July and August statement lists into three grids and works out each month's
' totals in text boxes. Each Set_清單 method runs its month's query through SQL_財務系統管理, fills its
' own DataSet through the shared adapter da, binds the first table, hides columns 1 to 8 and shows
' column 9 as a read-only, right-aligned number. A row loop then cleans up the three amount
' columns, copies one of them into the 表頭(27) column, and sums 主項金額 by the 第一階 label into capital,
' revenue, expense and prior-balance boxes. July compares its prior balance with TextBox24, which
' Set_清單6 writes, and August compares with TextBox32, which Set_清單7 writes, so the methods must
' run in month order for those differences to use current values.
Imports System.Data.SqlClient

Partial Public Class 營運成本收支決算表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds June's query result; each refresh clears it and fills it again, and 月6_dgv binds to
    ''' its first table.
    ''' </summary>
    Private ReadOnly ds6 As New DataSet '設定資料庫、表單
    Private ReadOnly ds7 As New DataSet '設定資料庫、表單
    Private ReadOnly ds8 As New DataSet '設定資料庫、表單

    ''' <summary>
    ''' The text boxes split into three groups of seven, one group per month (capital, revenue,
    ''' expense, balance, prior balance, surplus, difference from the previous month); TextBox20 is
    ''' read by June but not written here.
    ''' </summary>
    Friend WithEvents TextBox81 As TextBox
    Friend WithEvents TextBox82 As TextBox
    Friend WithEvents TextBox83 As TextBox
    Friend WithEvents TextBox69 As TextBox
    Friend WithEvents TextBox70 As TextBox
    Friend WithEvents TextBox71 As TextBox
    Friend WithEvents TextBox36 As TextBox
    Friend WithEvents TextBox37 As TextBox
    Friend WithEvents TextBox38 As TextBox
    Friend WithEvents TextBox39 As TextBox
    Friend WithEvents TextBox40 As TextBox
    Friend WithEvents TextBox31 As TextBox
    Friend WithEvents TextBox32 As TextBox
    Friend WithEvents TextBox33 As TextBox
    Friend WithEvents TextBox34 As TextBox
    Friend WithEvents TextBox35 As TextBox
    Friend WithEvents TextBox25 As TextBox
    Friend WithEvents TextBox24 As TextBox
    Friend WithEvents TextBox23 As TextBox
    Friend WithEvents TextBox22 As TextBox
    Friend WithEvents TextBox21 As TextBox
    Friend WithEvents TextBox20 As TextBox
    Friend WithEvents 月8_dgv As DataGridView
    Friend WithEvents 月7_dgv As DataGridView
    Friend WithEvents 月6_dgv As DataGridView

#Region "清單設定"
    ''' <summary>
    ''' Rebuilds the June grid and its totals (TextBox21 to TextBox25, TextBox71, TextBox83), and
    ''' writes TextBox24, which Set_清單7 reads afterwards.
    ''' </summary>
    Private Sub Set_清單6()
        月6_dgv.DataSource = Nothing '清空
        ' Fill adds rows to tables that already exist, so clearing first keeps a second call from
        ' showing June's rows twice; the grid is unbound first so it does not show the table while
        ' it is being emptied.
        ds6.Clear() '清空
        月6_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '可以更改欄的標題高度
        月6_dgv.ColumnHeadersHeight = 50 '欄的標題高度 = 50 
        月6_dgv.AllowUserToAddRows = False

        ' This call is expected to set up da with June's query; the Fill below depends on it.
        SQL_財務系統管理.SQL_營運報表_查詢六月份清單()

        da.Fill(ds6)

        月6_dgv.DataSource = ds6.Tables(0)
        ' The grid now reads only from the in-memory ds6 table, so the connection can be closed
        ' before the layout and totals code runs.
        conn.Close()
        月6_dgv.Columns(0).FillWeight = 25

        月6_dgv.Columns(1).Visible = False
        月6_dgv.Columns(2).Visible = False
        月6_dgv.Columns(3).Visible = False
        月6_dgv.Columns(4).Visible = False
        月6_dgv.Columns(5).Visible = False
        月6_dgv.Columns(6).Visible = False
        月6_dgv.Columns(7).Visible = False
        月6_dgv.Columns(8).Visible = False
        月6_dgv.PerformLayout()
        月6_dgv.Columns(9).FillWeight = 75
        月6_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"
        月6_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月6_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月6_dgv.Columns(9).ReadOnly = True


#Region "參數先計算一次"
        ' The totals are rebuilt from zero on every call, because the loop below adds onto
        ' whatever these boxes already hold.
        TextBox21.Text = "0"
        TextBox22.Text = "0"
        TextBox23.Text = "0"
        TextBox24.Text = "0"
        TextBox25.Text = "0"

        TextBox71.Text = "0"

#End Region


        ' AllowUserToAddRows is False, so Rows.Count covers only data rows and the loop never
        ' reaches an empty new row. Hidden columns still hold values and can be read by name.
        For jj = 0 To 月6_dgv.Rows.Count - 1

            ' A database NULL turns into "" through ToString, so NULL amounts become 0 here, and
            ' the later "0" comparisons and sums can rely on a value being present.
            If 月6_dgv.Rows(jj).Cells("主項金額").Value.ToString = "" Then
                月6_dgv.Rows(jj).Cells("主項金額").Value = 0
            End If
            If 月6_dgv.Rows(jj).Cells("子項金額").Value.ToString = "" Then
                月6_dgv.Rows(jj).Cells("子項金額").Value = 0
            End If
            If 月6_dgv.Rows(jj).Cells("細項金額").Value.ToString = "" Then
                月6_dgv.Rows(jj).Cells("細項金額").Value = 0
            End If


            ' 表頭(100) decides which amount a row keeps. With "1" the row keeps 主項金額, with "2" it
            ' keeps 子項金额 and loses 主項金額, and with any other value it keeps neither, which leaves
            ' only 細項金額.
            If 月6_dgv.Rows(jj).Cells(表頭(100)).Value.ToString <> "1" Then
                月6_dgv.Rows(jj).Cells("主項金額").Value = 0
            End If
            If 月6_dgv.Rows(jj).Cells(表頭(100)).Value.ToString <> "2" Then
                月6_dgv.Rows(jj).Cells("子項金額").Value = 0
            End If


            ' Copies the first non-zero amount, in the order 主項, 子項, 細項, into the 表頭(27) column.
            ' For example, 主 0, 子 0, 細 450 gives 450, and all three zero gives 0.
            If 月6_dgv.Rows(jj).Cells("主項金額").Value.ToString <> "0" Then
                月6_dgv.Rows(jj).Cells(表頭(27)).Value = 月6_dgv.Rows(jj).Cells("主項金額").Value
            Else
                If 月6_dgv.Rows(jj).Cells("子項金額").Value.ToString <> "0" Then
                    月6_dgv.Rows(jj).Cells(表頭(27)).Value = 月6_dgv.Rows(jj).Cells("子項金額").Value
                Else
                    If 月6_dgv.Rows(jj).Cells("細項金額").Value.ToString <> "0" Then
                        月6_dgv.Rows(jj).Cells(表頭(27)).Value = 月6_dgv.Rows(jj).Cells("細項金額").Value
                    Else
                        月6_dgv.Rows(jj).Cells(表頭(27)).Value = 0
                    End If
                End If
            End If

            ' The sign is flipped only in the 表頭(27) display column. 主項金額 keeps its fetched sign,
            ' so the expense total summed further down starts from the original value.
            If 月6_dgv.Item("第一階", jj).Value.ToString = "歲出合計" Then
                月6_dgv.Item(表頭(27), jj).Value = Val(月6_dgv.Rows(jj).Cells(表頭(27)).Value) * -1
            End If

            ' Only 主項金額 is summed into these boxes, and after the step above it is non-zero only
            ' on rows whose 表頭(100) is "1".
            If 月6_dgv.Rows(jj).Cells("第一階").Value.ToString = "資本" Then
                TextBox21.Text = Val(TextBox21.Text) + 月6_dgv.Rows(jj).Cells("主項金額").Value
            End If

            If 月6_dgv.Rows(jj).Cells("第一階").Value.ToString = "歲入合計" Then
                TextBox22.Text = Val(TextBox22.Text) + 月6_dgv.Rows(jj).Cells("主項金額").Value
            End If

            If 月6_dgv.Rows(jj).Cells("第一階").Value.ToString = "歲出合計" Then
                TextBox23.Text = Val(TextBox23.Text) + 月6_dgv.Rows(jj).Cells("主項金額").Value
            End If

            If 月6_dgv.Rows(jj).Cells("第一階").Value.ToString = "上月結存" Then
                TextBox25.Text = Val(TextBox25.Text) + 月6_dgv.Rows(jj).Cells("主項金額").Value
            End If


        Next

        ' Shows how June's prior balance differs from TextBox20 when a positive prior balance was
        ' found. For example, 1200 against 1000 gives 200, and a zero or negative prior balance
        ' gives 0.
        If Val(TextBox25.Text) > 0 Then
            TextBox83.Text = Val(TextBox25.Text) - Val(TextBox20.Text)
        Else
            TextBox83.Text = 0
        End If


        ' Flips the sign of the expense total before the balance formula uses it.
        TextBox23.Text = Val(TextBox23.Text) * -1

        ' Worked example: capital 100, revenue 800, expense rows summing to -300 (so 300 after the
        ' flip) and a prior balance of 200 give 100 + 800 - 300 + 200 = 800. Set_清單7 compares
        ' against this result.
        TextBox24.Text = Val(TextBox21.Text) + Val(TextBox22.Text) - Val(TextBox23.Text) + Val(TextBox25.Text)


        ' Revenue minus the flipped expense total, leaving out capital and the prior balance; with
        ' the figures above this is 800 - 300 = 500.
        TextBox71.Text = Val(TextBox22.Text) - Val(TextBox23.Text)

    End Sub

    ''' <summary>
    ''' Same steps as Set_清單6 for July, but the boxes are laid out differently: TextBox35 capital,
    ''' TextBox34 revenue, TextBox33 expense, TextBox31 prior balance, TextBox32 balance, TextBox70
    ''' surplus, TextBox82 difference.
    ''' </summary>
    Private Sub Set_清單7()
        月7_dgv.DataSource = Nothing '清空
        ' Clearing ds7 keeps repeated calls from stacking July rows onto the earlier fill.
        ds7.Clear() '清空
        月7_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '可以更改欄的標題高度
        月7_dgv.ColumnHeadersHeight = 50 '欄的標題高度 = 50 
        月7_dgv.AllowUserToAddRows = False

        SQL_財務系統管理.SQL_營運報表_查詢七月份清單()

        da.Fill(ds7)

        月7_dgv.DataSource = ds7.Tables(0)
        conn.Close()

        月7_dgv.Columns(0).FillWeight = 25

        月7_dgv.Columns(1).Visible = False
        月7_dgv.Columns(2).Visible = False
        月7_dgv.Columns(3).Visible = False
        月7_dgv.Columns(4).Visible = False
        月7_dgv.Columns(5).Visible = False
        月7_dgv.Columns(6).Visible = False
        月7_dgv.Columns(7).Visible = False
        月7_dgv.Columns(8).Visible = False
        月7_dgv.PerformLayout()
        月7_dgv.Columns(9).FillWeight = 75
        月7_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"
        月7_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月7_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月7_dgv.Columns(9).ReadOnly = True


#Region "參數先計算一次"
        ' Zeroes July's running totals so the loop adds onto a clean start on every call.
        TextBox31.Text = "0"
        TextBox32.Text = "0"
        TextBox33.Text = "0"
        TextBox34.Text = "0"
        TextBox35.Text = "0"

        TextBox70.Text = "0"

#End Region

        For jj = 0 To 月7_dgv.Rows.Count - 1
            ' NULL amounts become 0 here, as in June, before the 表頭(100) filter and the fallback
            ' below compare against "0".
            If 月7_dgv.Rows(jj).Cells("主項金額").Value.ToString = "" Then
                月7_dgv.Rows(jj).Cells("主項金額").Value = 0
            End If
            If 月7_dgv.Rows(jj).Cells("子項金額").Value.ToString = "" Then
                月7_dgv.Rows(jj).Cells("子項金額").Value = 0
            End If
            If 月7_dgv.Rows(jj).Cells("細項金額").Value.ToString = "" Then
                月7_dgv.Rows(jj).Cells("細項金額").Value = 0
            End If

            ' Same rule as June: "1" keeps 主項金額, "2" keeps 子項金額, and any other value leaves only
            ' 細項金額.
            If 月7_dgv.Rows(jj).Cells(表頭(100)).Value.ToString <> "1" Then
                月7_dgv.Rows(jj).Cells("主項金額").Value = 0
            End If
            If 月7_dgv.Rows(jj).Cells(表頭(100)).Value.ToString <> "2" Then
                月7_dgv.Rows(jj).Cells("子項金額").Value = 0
            End If

            If 月7_dgv.Rows(jj).Cells("主項金額").Value.ToString <> "0" Then
                月7_dgv.Rows(jj).Cells(表頭(27)).Value = 月7_dgv.Rows(jj).Cells("主項金額").Value
            Else
                If 月7_dgv.Rows(jj).Cells("子項金額").Value.ToString <> "0" Then
                    月7_dgv.Rows(jj).Cells(表頭(27)).Value = 月7_dgv.Rows(jj).Cells("子項金額").Value
                Else
                    If 月7_dgv.Rows(jj).Cells("細項金額").Value.ToString <> "0" Then
                        月7_dgv.Rows(jj).Cells(表頭(27)).Value = 月7_dgv.Rows(jj).Cells("細項金額").Value
                    Else
                        月7_dgv.Rows(jj).Cells(表頭(27)).Value = 0
                    End If

                End If
            End If

            ' Only the display column is negated; TextBox33 below still sums 主項金額 with its fetched
            ' sign.
            If 月7_dgv.Item("第一階", jj).Value.ToString = "歲出合計" Then
                月7_dgv.Item(表頭(27), jj).Value = Val(月7_dgv.Rows(jj).Cells(表頭(27)).Value) * -1
            End If

            If 月7_dgv.Rows(jj).Cells("第一階").Value.ToString = "資本" Then
                TextBox35.Text = Val(TextBox35.Text) + 月7_dgv.Rows(jj).Cells("主項金額").Value
            End If

            If 月7_dgv.Rows(jj).Cells("第一階").Value.ToString = "歲入合計" Then
                TextBox34.Text = Val(TextBox34.Text) + 月7_dgv.Rows(jj).Cells("主項金額").Value
            End If

            If 月7_dgv.Rows(jj).Cells("第一階").Value.ToString = "歲出合計" Then
                TextBox33.Text = Val(TextBox33.Text) + 月7_dgv.Rows(jj).Cells("主項金額").Value
            End If

            If 月7_dgv.Rows(jj).Cells("第一階").Value.ToString = "上月結存" Then
                TextBox31.Text = Val(TextBox31.Text) + 月7_dgv.Rows(jj).Cells("主項金額").Value
            End If

        Next

        ' Compares July's prior balance with June's computed balance in TextBox24, so Set_清單6 has
        ' to run first for this value to be current.
        If Val(TextBox31.Text) > 0 Then
            TextBox82.Text = Val(TextBox31.Text) - Val(TextBox24.Text)
        Else
            TextBox82.Text = 0
        End If


        ' The flipped expense total feeds both the balance in TextBox32 and the surplus in
        ' TextBox70.
        TextBox33.Text = Val(TextBox33.Text) * -1

        ' July's balance, worked out the same way as June's; Set_清單8 compares against this value.
        TextBox32.Text = Val(TextBox35.Text) + Val(TextBox34.Text) - Val(TextBox33.Text) + Val(TextBox31.Text)


        TextBox70.Text = Val(TextBox34.Text) - Val(TextBox33.Text)


    End Sub

    ''' <summary>
    ''' Same steps again for August: TextBox40 capital, TextBox39 revenue, TextBox38 expense,
    ''' TextBox36 prior balance, TextBox37 balance, TextBox69 surplus, TextBox81 difference.
    ''' </summary>
    Private Sub Set_清單8()
        月8_dgv.DataSource = Nothing '清空
        ' Clearing ds8 keeps repeated calls from stacking August rows onto the earlier fill.
        ds8.Clear() '清空
        月8_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '可以更改欄的標題高度
        月8_dgv.ColumnHeadersHeight = 50 '欄的標題高度 = 50 
        月8_dgv.AllowUserToAddRows = False

        SQL_財務系統管理.SQL_營運報表_查詢八月份清單()

        da.Fill(ds8)

        月8_dgv.DataSource = ds8.Tables(0)
        conn.Close()

        月8_dgv.Columns(0).FillWeight = 25

        月8_dgv.Columns(1).Visible = False
        月8_dgv.Columns(2).Visible = False
        月8_dgv.Columns(3).Visible = False
        月8_dgv.Columns(4).Visible = False
        月8_dgv.Columns(5).Visible = False
        月8_dgv.Columns(6).Visible = False
        月8_dgv.Columns(7).Visible = False
        月8_dgv.Columns(8).Visible = False
        月8_dgv.PerformLayout()
        月8_dgv.Columns(9).FillWeight = 75
        月8_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"
        月8_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月8_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月8_dgv.Columns(9).ReadOnly = True


#Region "參數先計算一次"
        ' Zeroes August's running totals so the loop adds onto a clean start on every call.
        TextBox36.Text = "0"
        TextBox37.Text = "0"
        TextBox38.Text = "0"
        TextBox39.Text = "0"
        TextBox40.Text = "0"

        TextBox69.Text = "0"

#End Region

        ' The loop covers only data rows, because adding rows was turned off above.
        For jj = 0 To 月8_dgv.Rows.Count - 1

            If 月8_dgv.Rows(jj).Cells("主項金額").Value.ToString = "" Then
                月8_dgv.Rows(jj).Cells("主項金額").Value = 0
            End If
            If 月8_dgv.Rows(jj).Cells("子項金額").Value.ToString = "" Then
                月8_dgv.Rows(jj).Cells("子項金額").Value = 0
            End If
            If 月8_dgv.Rows(jj).Cells("細項金額").Value.ToString = "" Then
                月8_dgv.Rows(jj).Cells("細項金額").Value = 0
            End If

            ' Same filter as the other months: the 表頭(100) value decides which of 主項金額 and 子項金額
            ' survives.
            If 月8_dgv.Rows(jj).Cells(表頭(100)).Value.ToString <> "1" Then
                月8_dgv.Rows(jj).Cells("主項金額").Value = 0
            End If
            If 月8_dgv.Rows(jj).Cells(表頭(100)).Value.ToString <> "2" Then
                月8_dgv.Rows(jj).Cells("子項金額").Value = 0
            End If

            If 月8_dgv.Rows(jj).Cells("主項金額").Value.ToString <> "0" Then
                月8_dgv.Rows(jj).Cells(表頭(27)).Value = 月8_dgv.Rows(jj).Cells("主項金額").Value
            Else
                If 月8_dgv.Rows(jj).Cells("子項金額").Value.ToString <> "0" Then
                    月8_dgv.Rows(jj).Cells(表頭(27)).Value = 月8_dgv.Rows(jj).Cells("子項金額").Value
                Else
                    If 月8_dgv.Rows(jj).Cells("細項金額").Value.ToString <> "0" Then
                        月8_dgv.Rows(jj).Cells(表頭(27)).Value = 月8_dgv.Rows(jj).Cells("細項金額").Value
                    Else
                        月8_dgv.Rows(jj).Cells(表頭(27)).Value = 0
                    End If
                End If
            End If

            ' Negates only the display column for expense rows; the TextBox38 sum still uses 主項金額
            ' with its fetched sign.
            If 月8_dgv.Item("第一階", jj).Value.ToString = "歲出合計" Then
                月8_dgv.Item(表頭(27), jj).Value = Val(月8_dgv.Rows(jj).Cells(表頭(27)).Value) * -1
            End If

            If 月8_dgv.Rows(jj).Cells("第一階").Value.ToString = "資本" Then
                TextBox40.Text = Val(TextBox40.Text) + 月8_dgv.Rows(jj).Cells("主項金額").Value
            End If

            If 月8_dgv.Rows(jj).Cells("第一階").Value.ToString = "歲入合計" Then
                TextBox39.Text = Val(TextBox39.Text) + 月8_dgv.Rows(jj).Cells("主項金額").Value
            End If

            If 月8_dgv.Rows(jj).Cells("第一階").Value.ToString = "歲出合計" Then
                TextBox38.Text = Val(TextBox38.Text) + 月8_dgv.Rows(jj).Cells("主項金額").Value
            End If

            If 月8_dgv.Rows(jj).Cells("第一階").Value.ToString = "上月結存" Then
                TextBox36.Text = Val(TextBox36.Text) + 月8_dgv.Rows(jj).Cells("主項金額").Value
            End If

        Next

        ' Compares August's prior balance with July's computed balance in TextBox32, so Set_清單7
        ' has to run before this.
        If Val(TextBox36.Text) > 0 Then
            TextBox81.Text = Val(TextBox36.Text) - Val(TextBox32.Text)
        Else
            TextBox81.Text = 0
        End If


        ' Flips the expense total before it is used in the balance and surplus below.
        TextBox38.Text = Val(TextBox38.Text) * -1

        TextBox37.Text = Val(TextBox40.Text) + Val(TextBox39.Text) - Val(TextBox38.Text) + Val(TextBox36.Text)


        ' August's surplus is revenue minus the flipped expense total, without capital or the
        ' prior balance.
        TextBox69.Text = Val(TextBox39.Text) - Val(TextBox38.Text)

    End Sub
#End Region

End Class
