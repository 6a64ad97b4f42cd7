' Recalculates the quote summary grid in place, then derives the form's totals and profit figures
' from it. Linked rows first take their unit price from the matching detail row's amount. One
' top-to-bottom pass then computes line amounts and keeps running sums, which fill the
' management-fee, Total, tax and Grand Total rows as each is reached. A final pass sums the
' recalculated amounts into pre-discount, quoted-subtotal and discount figures, which combine with
' the cost and quote textboxes to give estimated profit and margin. Every money column is picked
' by appending 幣別 to its name.
Imports System.Drawing
Imports System.Drawing.Printing
Imports HX_VALMELOR_ERP_SYS.SQl_Server

Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Row order matters: fee, Total, tax and Grand Total rows use only what has accumulated from
    ''' the rows above them, so they must sit below the items they are meant to cover.
    ''' </summary>
    Private Sub 報價總表_dgv_自動計算()


        Dim LineCount_INT As Integer
        ' 報價小計 is not reset here and relies on a Double local starting at 0; it is the base for
        ' the fee percentages. 稅額 is the running base for the Total and tax rows, and 稅金 keeps the
        ' unrounded tax for the Grand Total.
        Dim 報價小計, 稅金, 稅額 As Double
        ' Collects the discount rows in the last pass and offsets both cost and quote in the
        ' profit and margin figures.
        Dim 折讓_INT As Long


        ' Runs before any recalculation, so the amounts computed in the next pass already use the
        ' detail figures.
        For LineCount_INT = 0 To 報價總表_dgv.Rows.Count - 1
            ' Rows with an empty link keep their own unit price.
            If 報價總表_dgv.Rows(LineCount_INT).Cells("明細連動").Value.ToString <> "" Then

                For LineCount_INT2 As Integer = 0 To 報價明細表_dgv.Rows.Count - 1
                    ' The link text is compared with each detail row's 流水號 as strings. Exit For
                    ' keeps the first match, and with no match the unit price is left unchanged.
                    If 報價總表_dgv.Rows(LineCount_INT).Cells("明細連動").Value.ToString = 報價明細表_dgv.Rows(LineCount_INT2).Cells("流水號").Value.ToString Then
                        報價總表_dgv.Rows(LineCount_INT).Cells("UNIT PRICE" & 幣別).Value = 報價明細表_dgv.Rows(LineCount_INT2).Cells("AMOUNT" & 幣別).Value.ToString
                        Exit For
                    End If
                Next
            End If

        Next


        稅額 = 0
        稅金 = 0
        ' Each fee row gets the running 報價小計 times its percentage, rounded by CLng: a subtotal of
        ' 12,345 with "管理費 3%" gives 370.35, stored as 370.
        For LineCount_INT = 0 To 報價總表_dgv.Rows.Count - 1

            '3-只計算一般品項，無特殊型態的行項目
            If 報價總表_dgv.Rows(LineCount_INT).Cells("ITEM").Value.ToString = "*" Or 報價總表_dgv.Rows(LineCount_INT).Cells("ITEM").Value.ToString = "" Or 報價總表_dgv.Rows(LineCount_INT).Cells("ITEM").Value.ToString = "@" Or 報價總表_dgv.Rows(LineCount_INT).Cells("ITEM").Value.ToString = "^" Then
            Else

                ' Only rows whose ITEM is not "*", "@", "^" or blank reach this line, and the rest
                ' keep whatever amount they hold. A DBNull quantity or price is written back into
                ' the cell as 0 before the multiplication.
                If IsDBNull(報價總表_dgv.Rows(LineCount_INT).Cells("QTY").Value) Then 報價總表_dgv.Rows(LineCount_INT).Cells("QTY").Value = 0
                ' QTY and UNIT PRICE are multiplied as Double without rounding either factor. For
                ' example, 3 × 12.6 gives 37.8.
                If IsDBNull(報價總表_dgv.Rows(LineCount_INT).Cells("UNIT PRICE" & 幣別).Value) Then 報價總表_dgv.Rows(LineCount_INT).Cells("UNIT PRICE" & 幣別).Value = 0
                報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value = CDbl(報價總表_dgv.Rows(LineCount_INT).Cells("QTY").Value) * CDbl(報價總表_dgv.Rows(LineCount_INT).Cells("UNIT PRICE" & 幣別).Value)

            End If

            'G-累計報價小計

            'G-累計"報價小計"，不累計多頁的次數、不累計折扣、註解
            If 報價總表_dgv.Rows(LineCount_INT).Cells("ITEM").Value.ToString <> "*" And 報價總表_dgv.Rows(LineCount_INT).Cells("ITEM").Value.ToString <> "@" And
                    報價總表_dgv.Rows(LineCount_INT).Cells("ITEM").Value.ToString <> "^" And
                    報價總表_dgv.Rows(LineCount_INT).Cells("DESCRIPTION").Value.ToString <> "折讓 Discount" Then
                報價小計 = 報價小計 + 報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value
            End If

            '4-管理費用計算
            If 報價總表_dgv.Rows(LineCount_INT).Cells("DESCRIPTION").Value.ToString = "管理費 0%" Then
                報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value = CLng(報價小計 * 0)
            ElseIf 報價總表_dgv.Rows(LineCount_INT).Cells("DESCRIPTION").Value.ToString = "管理費 1%" Then
                報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value = CLng(報價小計 * 0.01)
            ElseIf 報價總表_dgv.Rows(LineCount_INT).Cells("DESCRIPTION").Value.ToString = "管理費 2%" Then
                報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value = CLng(報價小計 * 0.02)
            ElseIf 報價總表_dgv.Rows(LineCount_INT).Cells("DESCRIPTION").Value.ToString = "管理費 3%" Then
                報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value = CLng(報價小計 * 0.03)
            ElseIf 報價總表_dgv.Rows(LineCount_INT).Cells("DESCRIPTION").Value.ToString = "管理費 4%" Then
                報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value = CLng(報價小計 * 0.04)
            ElseIf 報價總表_dgv.Rows(LineCount_INT).Cells("DESCRIPTION").Value.ToString = "管理費 5%" Then
                報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value = CLng(報價小計 * 0.05)
            ElseIf 報價總表_dgv.Rows(LineCount_INT).Cells("DESCRIPTION").Value.ToString = "管理費 6%" Then
                報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value = CLng(報價小計 * 0.06)
            ElseIf 報價總表_dgv.Rows(LineCount_INT).Cells("DESCRIPTION").Value.ToString = "管理費 7%" Then
                報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value = CLng(報價小計 * 0.07)
            ElseIf 報價總表_dgv.Rows(LineCount_INT).Cells("DESCRIPTION").Value.ToString = "管理費 8%" Then
                報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value = CLng(報價小計 * 0.08)
            ElseIf 報價總表_dgv.Rows(LineCount_INT).Cells("DESCRIPTION").Value.ToString = "管理費 9%" Then
                報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value = CLng(報價小計 * 0.09)
            ElseIf 報價總表_dgv.Rows(LineCount_INT).Cells("DESCRIPTION").Value.ToString = "管理費 10%" Then
                報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value = CLng(報價小計 * 0.1)
            End If

            'B-累計"報價小計"，不累計空白行、分頁行列的金額，不累計最後的稅金
            If 報價總表_dgv.Rows(LineCount_INT).Cells("ITEM").Value.ToString <> "*" And
                    報價總表_dgv.Rows(LineCount_INT).Cells("ITEM").Value.ToString <> "@" Then
                稅額 = 稅額 + 報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value
            End If

            '6-自動計算-合計
            '因為管理費是算到稅額才計算的，所以和工程-總表計算不同，要另外處理
            If 報價總表_dgv.Rows(LineCount_INT).Cells("DESCRIPTION").Value.ToString = "合 計 Total" Then
                報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value = 稅額
            End If

            '6-自動計算-稅費
            If 報價總表_dgv.Rows(LineCount_INT).Cells("DESCRIPTION").Value.ToString = "稅金 10% Tax" Then
                報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value = CLng(稅額 * 0.1)
                稅金 = 稅額 * 0.1
                稅額顯示_lb.Text = "PPN 10%稅額 = Rp. "
            ElseIf 報價總表_dgv.Rows(LineCount_INT).Cells("DESCRIPTION").Value.ToString = "稅金 11% Tax" Then
                報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value = CLng(稅額 * 0.11)
                稅金 = 稅額 * 0.11
                稅額顯示_lb.Text = "PPN 11%稅額 = Rp. "
            End If

            '6-自動計算-總計
            If 報價總表_dgv.Rows(LineCount_INT).Cells("DESCRIPTION").Value.ToString = "總計 Grand Total" Then
                報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value = CLng(稅額 + Fix(稅金))

                ' The Grand Total is 稅額 plus the tax truncated by Fix. A trailing "001" or "999"
                ' in its digit string is then nudged to the thousand, so 1,234,001 and 1,233,999
                ' both become 1,234,000, while other endings stay as they are.
                If Strings.Right(報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value.ToString, 3) = "001" Then
                    報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value = CLng(報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value) - 1
                ElseIf Strings.Right(報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value.ToString, 3) = "999" Then
                    報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value = CLng(報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value) + 1
                End If
                ' NUD3 receives the Grand Total after that nudge.
                NUD3.Value = CLng(報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value)
            End If


            '報價DGV-"QTY"、"UNIT PRICE"、"AMOUNT"字體顏色與儲存格顏色相同-白色顯示
            If IsDBNull(報價總表_dgv.Rows(LineCount_INT).Cells(4).Value) Then
                報價總表_dgv.Rows(LineCount_INT).Cells(4).Style.ForeColor = Color.White
            Else
                ' Late-bound comparison with 0: zero and DBNull values in column 4 get white text,
                ' and anything else gets black.
                If 報價總表_dgv.Rows(LineCount_INT).Cells(4).Value = 0 Then
                    報價總表_dgv.Rows(LineCount_INT).Cells(4).Style.ForeColor = Color.White
                Else
                    報價總表_dgv.Rows(LineCount_INT).Cells(4).Style.ForeColor = Color.Black
                End If
            End If
            ' Same rule as column 4, applied to column 5.
            If IsDBNull(報價總表_dgv.Rows(LineCount_INT).Cells(5).Value) Then
                報價總表_dgv.Rows(LineCount_INT).Cells(5).Style.ForeColor = Color.White
            Else
                If 報價總表_dgv.Rows(LineCount_INT).Cells(5).Value = 0 Then
                    報價總表_dgv.Rows(LineCount_INT).Cells(5).Style.ForeColor = Color.White
                Else
                    報價總表_dgv.Rows(LineCount_INT).Cells(5).Style.ForeColor = Color.Black
                End If
            End If
            ' Same rule again, for column 6.
            If IsDBNull(報價總表_dgv.Rows(LineCount_INT).Cells(6).Value) Then
                報價總表_dgv.Rows(LineCount_INT).Cells(6).Style.ForeColor = Color.White
            Else
                If 報價總表_dgv.Rows(LineCount_INT).Cells(6).Value = 0 Then
                    報價總表_dgv.Rows(LineCount_INT).Cells(6).Style.ForeColor = Color.White
                Else
                    報價總表_dgv.Rows(LineCount_INT).Cells(6).Style.ForeColor = Color.Black
                End If
            End If

        Next

        折讓_INT = 0
        未折價前_tb.Text = "0"
        報價小計_tb.Text = "0"
        '未折價前總報價、總報價、折讓金額的計算

        For LineCount_INT = 0 To 報價總表_dgv.Rows.Count - 1
            ' The textboxes act as accumulators and are parsed with CLng on every row, which is
            ' why they are reset to "0" before the loop and formatted only after it. This
            ' pre-discount sum skips "*", "@" and discount rows; unlike the earlier subtotal, "^"
            ' rows are counted.
            If 報價總表_dgv.Rows(LineCount_INT).Cells("ITEM").Value.ToString = "*" Or 報價總表_dgv.Rows(LineCount_INT).Cells("ITEM").Value.ToString = "@" Or 報價總表_dgv.Rows(LineCount_INT).Cells("DESCRIPTION").Value.ToString = "折讓 Discount" Then
                '不計入未折價前的行
            Else
                未折價前_tb.Text = CLng(未折價前_tb.Text) + CLng(報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value)
            End If

            ' The quoted subtotal differs from the pre-discount sum only by including the discount
            ' rows.
            If 報價總表_dgv.Rows(LineCount_INT).Cells("ITEM").Value.ToString = "*" Or 報價總表_dgv.Rows(LineCount_INT).Cells("ITEM").Value.ToString = "@" Then
                '不計入總報價的行
            Else
                報價小計_tb.Text = CLng(報價小計_tb.Text) + CLng(報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value)
            End If

            ' Discount rows are matched by description alone, whatever their ITEM marker.
            If 報價總表_dgv.Rows(LineCount_INT).Cells("DESCRIPTION").Value.ToString = "折讓 Discount" Then
                折讓_INT = 折讓_INT + CLng(報價總表_dgv.Rows(LineCount_INT).Cells("AMOUNT" & 幣別).Value)
            End If

        Next


        預估利潤_tb.Text = Format(CLng(總報價_tb.Text) - (CLng(總成本_tb.Text) - 折讓_INT), "#,##0")
        ' Margin is 1 − cost ÷ (quote + discount sum), with a zero denominator shown as "0 %".
        ' With quote 110,000, cost 80,000 and a discount sum of −10,000, profit above is 110,000 −
        ' 90,000 = 20,000 and the margin is (1 − 0.8) × 100, shown as "20 %". The format rounds it
        ' to a whole percent.
        If CLng(總報價_tb.Text) + 折讓_INT = 0 Then
            利潤比4_tb.Text = "0 %"
        Else
            利潤比4_tb.Text = Format((1 - (CLng(總成本_tb.Text) / (CLng(總報價_tb.Text) + 折讓_INT))) * 100, "#,##0") & " %"
        End If

        未折價前_tb.Text = Format(CLng(未折價前_tb.Text), "#,##0")
        報價小計_tb.Text = Format(CLng(報價小計_tb.Text), "#,##0")


    End Sub
End Class
