' Recalculates the quotation grids of the contract-quote review form. 試算表計算 totals columns 3 to 42
' of each trial-sheet row, optionally scaled by the coefficient box. 報價總表_dgv_自動計算 first copies
' linked amounts from the detail grid into the summary grid's unit prices. It then walks the
' summary rows top to bottom with running sums, so a fee, total, tax or grand-total row sees only
' rows at or above it. Those special rows are found by exact DESCRIPTION text, and the routine
' ends by working out profit and profit ratio from the quote, cost and discount figures.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class 合約報價單審核
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes each row's Total in place. Rows whose 係數 cell is False get the plain sum of cells 3
    ''' through 42. Other rows get that sum scaled to (100 + 係數_nud) percent: a sum of 2,000 with a
    ''' coefficient of 5 gives 2,000 / 100 × 105 = 2,100.
    ''' </summary>
    Private Sub 試算表計算()
        For i As Integer = 0 To 試算表_dgv.Rows.Count - 1
            If 試算表_dgv.Rows(i).Cells("係數").Value = False Then
                試算表_dgv.Rows(i).Cells("Total").Value = 試算表_dgv.Rows(i).Cells(3).Value + 試算表_dgv.Rows(i).Cells(4).Value + 試算表_dgv.Rows(i).Cells(5).Value + 試算表_dgv.Rows(i).Cells(6).Value + 試算表_dgv.Rows(i).Cells(7).Value + 試算表_dgv.Rows(i).Cells(8).Value + 試算表_dgv.Rows(i).Cells(9).Value + 試算表_dgv.Rows(i).Cells(10).Value + 試算表_dgv.Rows(i).Cells(11).Value + 試算表_dgv.Rows(i).Cells(12).Value + 試算表_dgv.Rows(i).Cells(13).Value + 試算表_dgv.Rows(i).Cells(14).Value + 試算表_dgv.Rows(i).Cells(15).Value + 試算表_dgv.Rows(i).Cells(16).Value + 試算表_dgv.Rows(i).Cells(17).Value + 試算表_dgv.Rows(i).Cells(18).Value + 試算表_dgv.Rows(i).Cells(19).Value + 試算表_dgv.Rows(i).Cells(20).Value + 試算表_dgv.Rows(i).Cells(21).Value + 試算表_dgv.Rows(i).Cells(22).Value + 試算表_dgv.Rows(i).Cells(23).Value + 試算表_dgv.Rows(i).Cells(24).Value + 試算表_dgv.Rows(i).Cells(25).Value + 試算表_dgv.Rows(i).Cells(26).Value + 試算表_dgv.Rows(i).Cells(27).Value + 試算表_dgv.Rows(i).Cells(28).Value + 試算表_dgv.Rows(i).Cells(29).Value + 試算表_dgv.Rows(i).Cells(30).Value + 試算表_dgv.Rows(i).Cells(31).Value + 試算表_dgv.Rows(i).Cells(32).Value + 試算表_dgv.Rows(i).Cells(33).Value + 試算表_dgv.Rows(i).Cells(34).Value + 試算表_dgv.Rows(i).Cells(35).Value + 試算表_dgv.Rows(i).Cells(36).Value + 試算表_dgv.Rows(i).Cells(37).Value + 試算表_dgv.Rows(i).Cells(38).Value + 試算表_dgv.Rows(i).Cells(39).Value + 試算表_dgv.Rows(i).Cells(40).Value + 試算表_dgv.Rows(i).Cells(41).Value + 試算表_dgv.Rows(i).Cells(42).Value
            Else
                試算表_dgv.Rows(i).Cells("Total").Value = ((試算表_dgv.Rows(i).Cells(3).Value + 試算表_dgv.Rows(i).Cells(4).Value + 試算表_dgv.Rows(i).Cells(5).Value + 試算表_dgv.Rows(i).Cells(6).Value + 試算表_dgv.Rows(i).Cells(7).Value + 試算表_dgv.Rows(i).Cells(8).Value + 試算表_dgv.Rows(i).Cells(9).Value + 試算表_dgv.Rows(i).Cells(10).Value + 試算表_dgv.Rows(i).Cells(11).Value + 試算表_dgv.Rows(i).Cells(12).Value + 試算表_dgv.Rows(i).Cells(13).Value + 試算表_dgv.Rows(i).Cells(14).Value + 試算表_dgv.Rows(i).Cells(15).Value + 試算表_dgv.Rows(i).Cells(16).Value + 試算表_dgv.Rows(i).Cells(17).Value + 試算表_dgv.Rows(i).Cells(18).Value + 試算表_dgv.Rows(i).Cells(19).Value + 試算表_dgv.Rows(i).Cells(20).Value + 試算表_dgv.Rows(i).Cells(21).Value + 試算表_dgv.Rows(i).Cells(22).Value + 試算表_dgv.Rows(i).Cells(23).Value + 試算表_dgv.Rows(i).Cells(24).Value + 試算表_dgv.Rows(i).Cells(25).Value + 試算表_dgv.Rows(i).Cells(26).Value + 試算表_dgv.Rows(i).Cells(27).Value + 試算表_dgv.Rows(i).Cells(28).Value + 試算表_dgv.Rows(i).Cells(29).Value + 試算表_dgv.Rows(i).Cells(30).Value + 試算表_dgv.Rows(i).Cells(31).Value + 試算表_dgv.Rows(i).Cells(32).Value + 試算表_dgv.Rows(i).Cells(33).Value + 試算表_dgv.Rows(i).Cells(34).Value + 試算表_dgv.Rows(i).Cells(35).Value + 試算表_dgv.Rows(i).Cells(36).Value + 試算表_dgv.Rows(i).Cells(37).Value + 試算表_dgv.Rows(i).Cells(38).Value + 試算表_dgv.Rows(i).Cells(39).Value + 試算表_dgv.Rows(i).Cells(40).Value + 試算表_dgv.Rows(i).Cells(41).Value + 試算表_dgv.Rows(i).Cells(42).Value) / 100) * (100 + 係數_nud.Value)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Should run after the detail grid's amounts are current, because the first pass copies them
    ''' in before any arithmetic.
    ''' </summary>
    Private Sub 報價總表_dgv_自動計算()
        Dim subtotal As Double
        ' Base for the management-fee rows. It is a non-static local, so it starts at 0 on each
        ' call without an explicit reset.
        Dim 管理費小計 As Double
        ' Carries the unrounded tax from the tax row to the grand-total row. It stays 0 if no tax
        ' row comes before the grand total.
        Dim ppn As Double

        '計算小計前，先更新所有項目欄位，從明細表同步至報價總表

        For i As Integer = 0 To 報價總表_dgv.Rows.Count - 1
            ' Only rows with a link value are synced. The link is matched against the detail
            ' grid's 流水號 as a string.
            If 報價總表_dgv.Rows(i).Cells("明細連動").Value.ToString <> "" Then
                For i2 As Integer = 0 To 報價明細表_dgv.Rows.Count - 1
                    ' The first matching detail row wins, and with no match the unit price is left
                    ' as it was. The amount is stored as text and converted by CDbl in the
                    ' multiplication below.
                    If 報價總表_dgv.Rows(i).Cells("明細連動").Value.ToString = 報價明細表_dgv.Rows(i2).Cells("流水號").Value.ToString Then
                        報價總表_dgv.Rows(i).Cells("UNIT PRICE (RP)").Value = 報價明細表_dgv.Rows(i2).Cells("AMOUNT (RP)").Value.ToString
                        Exit For
                    End If
                Next
            End If

        Next

        subtotal = 0
        ppn = 0

        '單價*數量

        For i As Integer = 0 To 報價總表_dgv.Rows.Count - 1
            ' Marked or blank rows keep the amount already in the grid. Other rows get QTY times
            ' UNIT PRICE, neither factor rounded. Example: QTY 3 at 12,500 gives 37,500.
            If 報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString = "*" Or 報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString = "" Or 報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString = "@" Or 報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString = "^" Then
                '如果是*都不須運算，數量為空處理
            Else
                ' Null QTY or price is written back as 0 so the product and the later sums never
                ' see DBNull.
                If IsDBNull(報價總表_dgv.Rows(i).Cells("QTY").Value) Then
                    報價總表_dgv.Rows(i).Cells("QTY").Value = 0
                End If
                If IsDBNull(報價總表_dgv.Rows(i).Cells("UNIT PRICE (RP)").Value) Then
                    報價總表_dgv.Rows(i).Cells("UNIT PRICE (RP)").Value = 0
                End If
                報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value = (CDbl(報價總表_dgv.Rows(i).Cells("QTY").Value) * CDbl(報價總表_dgv.Rows(i).Cells("UNIT PRICE (RP)").Value))
            End If
            ' Every row except *, @ and ^ adds its amount to the fee base, blank-ITEM rows
            ' included. This runs before the fee check below, so a fee row's figure comes from the
            ' rows above it plus its own amount at that moment. Fee rows become CLng(base × rate):
            ' a base of 1,250,000 at 管理費 3% gives 37,500.
            If 報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString <> "*" And 報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString <> "@" And 報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString <> "^" Then
                '"*"不加計，直接是小計單行，"@"不加計，因為不顯示在總表
                If Not IsDBNull(報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value) Then
                    管理費小計 += 報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value
                End If
            End If

            '下方處理管費率
            If 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "管理費 0%" Then
                報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value = CLng(管理費小計 * 0)
            ElseIf 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "管理費 1%" Then
                報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value = CLng(管理費小計 * 0.01)
            ElseIf 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "管理費 2%" Then
                報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value = CLng(管理費小計 * 0.02)
            ElseIf 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "管理費 3%" Then
                報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value = CLng(管理費小計 * 0.03)
            ElseIf 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "管理費 4%" Then
                報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value = CLng(管理費小計 * 0.04)
            ElseIf 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "管理費 5%" Then
                報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value = CLng(管理費小計 * 0.05)
            ElseIf 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "管理費 6%" Then
                報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value = CLng(管理費小計 * 0.06)
            ElseIf 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "管理費 7%" Then
                報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value = CLng(管理費小計 * 0.07)
            ElseIf 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "管理費 8%" Then
                報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value = CLng(管理費小計 * 0.08)
            ElseIf 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "管理費 9%" Then
                報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value = CLng(管理費小計 * 0.09)
            ElseIf 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "管理費 10%" Then
                報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value = CLng(管理費小計 * 0.1)
            End If

            ' Unlike the fee base, ^ rows count here, so they add to the subtotal without raising
            ' the management fee. Fee rows have already been recomputed in this pass, so their new
            ' amounts are what get added.
            If 報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString <> "*" And 報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString <> "@" Then
                If Not IsDBNull(報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value) Then
                    subtotal += 報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value
                End If
                '"*"不加計，直接是小計單行，"@"不加計，因為不顯示在總表
            End If

            ' The total row takes subtotal as accumulated so far, which covers only rows at or
            ' above it.
            If 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "合 計 Total" Then
                報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value = subtotal
            End If

            ' Only the 10% and 11% tax rows are recognised, and each one also sets the tax label
            ' text.
            If 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "稅金 10% Tax" Then '抓全稱是因為縮寫有可能會改，例如：VAT，這就會抓不到。
                報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value = CLng(subtotal * 0.1)
                ' The grid cell gets the CLng-rounded tax while ppn keeps the unrounded product.
                ' For example, a subtotal of 1,234,567 at 10% shows 123,457, and ppn holds about
                ' 123,456.7.
                ppn = subtotal * 0.1
                稅額顯示_lb.Text = "PPN 10%稅額 = Rp. "
            ElseIf 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "稅金 11% Tax" Then
                報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value = CLng(subtotal * 0.11)
                ppn = subtotal * 0.11
                稅額顯示_lb.Text = "PPN 11%稅額 = Rp. "
            End If

            ' Adds the tax truncated by Fix, not the rounded value shown on the tax row. With the
            ' figures above, 1,234,567 + 123,456 = 1,358,023, which is one less than subtotal plus
            ' the displayed tax.
            If 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "總計 Grand Total" Then
                報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value = CLng(subtotal + Fix(ppn)) '加上稅金
                ' The last three digits are checked on the amount's text. A total ending in 001
                ' drops by one and one ending in 999 rises by one, so 5,000,001 and 4,999,999 both
                ' become 5,000,000; other endings are kept.
                If Strings.Right(報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value.ToString, 3) = "001" Then
                    報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value = CLng(報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value) - 1
                ElseIf Strings.Right(報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value.ToString, 3) = "999" Then
                    報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value = CLng(報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value) + 1
                End If
                ' The adjusted grand total is mirrored into NUD3.
                NUD3.Value = CLng(報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value)
            End If
            ' Columns 4, 5 and 6 are painted white when null or zero and black otherwise. The null
            ' check runs first so that the zero comparison only ever sees real values.
            If IsDBNull(報價總表_dgv.Rows(i).Cells(4).Value) Then
                報價總表_dgv.Rows(i).Cells(4).Style.ForeColor = Color.White
            Else
                If 報價總表_dgv.Rows(i).Cells(4).Value = 0 Then
                    報價總表_dgv.Rows(i).Cells(4).Style.ForeColor = Color.White
                Else
                    報價總表_dgv.Rows(i).Cells(4).Style.ForeColor = Color.Black
                End If

            End If

            If IsDBNull(報價總表_dgv.Rows(i).Cells(5).Value) Then
                報價總表_dgv.Rows(i).Cells(5).Style.ForeColor = Color.White
            Else
                If 報價總表_dgv.Rows(i).Cells(5).Value = 0 Then
                    報價總表_dgv.Rows(i).Cells(5).Style.ForeColor = Color.White
                Else
                    報價總表_dgv.Rows(i).Cells(5).Style.ForeColor = Color.Black
                End If

            End If

            If IsDBNull(報價總表_dgv.Rows(i).Cells(6).Value) Then
                報價總表_dgv.Rows(i).Cells(6).Style.ForeColor = Color.White
            Else
                If 報價總表_dgv.Rows(i).Cells(6).Value = 0 Then
                    報價總表_dgv.Rows(i).Cells(6).Style.ForeColor = Color.White
                Else
                    報價總表_dgv.Rows(i).Cells(6).Style.ForeColor = Color.Black
                End If

            End If

        Next

        ' Discount rows are found by exact DESCRIPTION text and summed as Long after the main pass
        ' has finished, so they hold their final amounts. Profit is quote minus (cost minus
        ' discounts).
        Dim total折讓 As Long
        total折讓 = 0
        For i As Integer = 0 To 報價總表_dgv.Rows.Count - 1
            If 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "折讓 Discount" Then
                total折讓 += CLng(報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value)
            End If
        Next
        預估利潤_tb.Text = Format(CLng(總報價_tb.Text) - (CLng(總成本_tb.Text) - total折讓), "#,##0")
        ' The ratio is 1 − cost ÷ (quote + discounts), shown as a whole percent, and the zero
        ' check avoids dividing by zero. For example, a quote of 1,000,000, cost of 800,000 and
        ' discounts of 100,000 give a profit of 300,000 and 1 − 800,000 / 1,100,000, shown as 27
        ' %.
        If CLng(總報價_tb.Text) + total折讓 = 0 Then
            利潤比4_tb.Text = "0 %"
        Else
            利潤比4_tb.Text = Format(((1 - CLng(總成本_tb.Text) / (CLng(總報價_tb.Text) + total折讓)) * 100), "#,##0") & " %"
        End If

    End Sub
End Class
