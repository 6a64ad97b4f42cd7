' Handles the sample purchase order form's actions: refreshing its two lists, ticking or clearing
' the grid's selection column, saving edits and generating a new order number. Each database step
' copies form values into the shared PA and BL fields, then calls a shared SQL routine that reads
' them and uses conn, which is closed right after. Saving writes the header once, then each grid
' row as a detail line. Generating needs at least one ticked row and a known company choice.
Imports System.Data.SqlClient

Partial Public Class 樣品採購單編輯
    Inherits System.Windows.Forms.Form

    '宣告對話框 (陣列)

    '重新整理
    Private Sub 重新整理ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 重新整理_tsm.Click
        Call Set_清單1()
        Call Set_清單2()
    End Sub

    '選取、取消選取--------------------------------------------------------------------------------------------

    '全部取消
    Private Sub 全部取消_bt_Click(sender As Object, e As EventArgs) Handles 全部取消_bt.Click

        ' Column 表頭(28) holds the row's tick box, which the generate button checks to find a
        ' selected row.
        For i As Integer = 0 To 明細_dgv.Rows.Count - 1
            明細_dgv.Rows(i).Cells(表頭(28)).Value = False
        Next
    End Sub

    '全部選擇
    Private Sub 全部選擇_bt_Click(sender As Object, e As EventArgs) Handles 全部選擇_bt.Click

        For i As Integer = 0 To 明細_dgv.Rows.Count - 1
            明細_dgv.Rows(i).Cells(表頭(28)).Value = True
        Next
    End Sub

    Private Sub 修改的採購單存檔_bt_Click(sender As Object, e As EventArgs) Handles 修改的採購單存檔_bt.Click

        ' Dates are converted first, presumably into shared values such as DTP1, before any SQL
        ' routine reads them.
        Call Set_日期格式轉換()

        ' These fields must be set before the header update call, which takes its input from them
        ' rather than from parameters.
        PA1 = 供應商編碼_tb.Text        '供應商編號
        PA2 = 使用地點_tb.Text        '使用地點
        PA3 = 折扣比_tb.Text            '折扣比
        BL1 = 稅金計算_ch.Checked       '選擇稅金
        PA4 = 稅金比_tb.Text                '稅金百分比
        PA5 = 採購單號_tb.Text          '採購單號

        Call SQL_跨介面共用.SQL_樣品採購單控制表_修改()
        conn.Close()

        ' Rows are saved one at a time, and each detail update reuses the same shared fields, so
        ' every row's values overwrite the previous row's.
        For i As Integer = 0 To 明細_dgv.Rows.Count - 1

            ''☆資料數計算 

            資料數 = 明細_dgv.Rows.Count

            ' 資料數 is set to the row count just before this call, so the progress bar can scale
            ' each row against the total.
            Call MyModule1.進度條()

            PA6 = 明細_dgv.Rows(i).Cells(表頭(14)).Value        '料號
            PA7 = 明細_dgv.Rows(i).Cells(表頭(26)).Value        '詳細品名
            PA8 = 明細_dgv.Rows(i).Cells(表頭(15)).Value        '數量
            PA9 = 明細_dgv.Rows(i).Cells(表頭(16)).Value        '採購目的
            PA11 = 明細_dgv.Rows(i).Cells(表頭(12)).Value       '單價
            PA12 = 明細_dgv.Rows(i).Cells(表頭(13)).Value       '單位
            PA10 = 明細_dgv.Rows(i).Cells("項次").Value          '項次


            Call SQL_跨介面共用.SQL_樣品採購單明細表_修改()
            conn.Close()

        Next

        ' The lists are reloaded only after all rows are written, so they show the saved state.
        Call Set_清單1()
        Call Set_清單2()

        MsgBox(對話框(2))

        ' The progress bar and 最終數 are reset, so the next save starts counting from zero.
        HX_VALMELOR_ERP_SYS.ToolStripProgressBar1.Value = 0
        最終數 = 0

    End Sub

    Private Sub 生成新的採購訂單_bt_Click(sender As Object, e As EventArgs) Handles 生成採購單_bt.Click
        Dim 選擇行 As Boolean
        ' The loop stops at the first ticked row. If no row is ticked, 選擇行 stays False and the
        ' else branch shows 對話框(5).
        For i As Integer = 0 To 明細_dgv.Rows.Count - 1
            選擇行 = 明細_dgv.Rows(i).Cells(表頭(28)).Value
            If 選擇行 <> 0 Then
                Exit For
            End If
        Next
        If 選擇行 <> 0 Then

            ' Only these two company names produce an order. Any other text does nothing.
            Select Case 選擇公司_cb.Text
                Case "PT MIVENO INDUSTRIAL"

                    Call Set_日期格式轉換()

                    '【採購單號】

                    Dim 單號數字 As Integer

                    ' Candidate suffixes are padded to three digits, so 7 gives "-007", 42 gives
                    ' "-042" and 150 gives "-150".
                    For 單號後3 = 1 To 999 Step 1

                        單號數字 = 0 + 單號後3

                        If 單號數字 < 10 Then

                            採購單號_tb.Text = "HXI-" & DTP1 & "-00" & 單號數字

                        ElseIf 單號數字 > 9 And 單號數字 < 100 Then

                            採購單號_tb.Text = "HXI-" & DTP1 & "-0" & 單號數字

                        ElseIf 單號數字 > 99 Then

                            採購單號_tb.Text = "HXI-" & DTP1 & "-" & 單號數字

                        End If

                        Call SQL_請採購系統管理.SQL_樣品採購單控制表_單號最後一筆()

                        ' If a row is found, the number is taken and the loop tries the next one.
                        ' Setting the counter to 999 ends the loop after this pass, leaving the
                        ' first free number in the text box.
                        If dr.Read Then

                        Else
                            '停止迴圈
                            單號後3 = 999
                            conn.Close()

                        End If
                        conn.Close()

                    Next

                    ' The new order is added under the number left in 採購單號_tb.
                    Call 確定新增()
                    Call Set_明細清單()

                Case "PT ZALRILOR"

                    Call Set_日期格式轉換()

                    '【採購單號】

                    Dim 單號數字 As Integer

                    ' This follows the same search as the first company, using a different prefix.
                    For 單號後3 = 1 To 999 Step 1

                        單號數字 = 0 + 單號後3

                        If 單號數字 < 10 Then

                            採購單號_tb.Text = "VALMELOR-" & DTP1 & "-00" & 單號數字

                        ElseIf 單號數字 > 9 And 單號數字 < 100 Then

                            採購單號_tb.Text = "VALMELOR-" & DTP1 & "-0" & 單號數字

                        ElseIf 單號數字 > 99 Then

                            採購單號_tb.Text = "VALMELOR-" & DTP1 & "-" & 單號數字

                        End If
                        conn.Close()
                        Call SQL_請採購系統管理.SQL_樣品採購單控制表_單號最後一筆()

                        If dr.Read Then

                        Else
                            '停止迴圈
                            單號後3 = 999
                            conn.Close()

                        End If
                        conn.Close()

                    Next

                    Call 確定新增()
                    Call Set_明細清單()

            End Select
        Else
            MsgBox(對話框(5))
        End If
    End Sub

End Class
