' Backs the contract quotation form with live arithmetic and a few lookups. Mouse-up on either
' quotation grid sums the selected money cells into the main window's 合計_TSSL status label. Five
' payment phases each hold a percentage (工程款N_nud) and an amount (金額N_und) worked out from the
' gross total NUD3. A detail grid per phase splits that phase's amount among its rows by their 比例.
' NUD1 (net), NUD2 (tax) and NUD3 (gross) derive from one another, and CH1/CH2 decide which of
' NUD1 or NUD3 drives. The combo handlers pass values to query routines through the shared fields
' PA and PA10 and read results from dr.
Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the total of the selected cells only when the first selected cell lies in columns 4 to
    ''' 6; otherwise it shows 0.
    ''' </summary>
    Private Sub 報價總表_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 報價總表_dgv.MouseUp
        ' 已超出 is shared with the detail grid's handler. Once set to 1, it stays set until a single
        ' cell is selected again.
        If 報價總表_dgv.SelectedCells.Count = 1 Then
            已超出 = 0
        End If
        If 報價總表_dgv.SelectedCells.Count > 0 Then
            ' Only SelectedCells(0) is tested. The other selected cells are summed whichever
            ' column they are in.
            If 報價總表_dgv.SelectedCells(0).ColumnIndex = 4 Or 報價總表_dgv.SelectedCells(0).ColumnIndex = 5 Or 報價總表_dgv.SelectedCells(0).ColumnIndex = 6 Then

                ' A drag that started outside the allowed columns keeps showing 0 until the
                ' selection shrinks back to one cell.
                If 已超出 = 0 Then
                    Dim sum As Double
                    sum = 0
                    Dim Text0, Text1 As String
                    For i As Integer = 0 To 報價總表_dgv.SelectedCells.Count - 1
                        Text0 = ""
                        ' Each cell value is taken as text with its thousands separators removed.
                        ' For example, "1,234,567" becomes "1234567".
                        Text1 = 報價總表_dgv.Rows(報價總表_dgv.SelectedCells(i).RowIndex).Cells(報價總表_dgv.SelectedCells(i).ColumnIndex).Value
                        For j As Integer = 1 To Len(Text1)
                            If j = 1 Then
                                ' The first character is copied as is. Commas are dropped only
                                ' from position 2 onward.
                                Text0 = Microsoft.VisualBasic.Left(Text1, j)
                            Else
                                If Mid(Text1, j, 1) <> "," Then
                                    Text0 = Text0 & Mid(Text1, j, 1)
                                End If
                            End If
                        Next
                        ' Val reads the leading number, with '.' as the decimal point. It gives 0
                        ' for empty or non-numeric text, so those cells add nothing.
                        sum = sum + Val(Text0)
                    Next
                    ' "#,##0" rounds to a whole number. A sum of 1234.6 shows as "Total : 1,235".
                    HX_VALMELOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(sum, "#,##0")
                Else
                    HX_VALMELOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(0, "#,##0")
                End If
            Else
                已超出 = 1
                HX_VALMELOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(0, "#,##0")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works like the overview grid's handler, but the allowed columns are 4 to 6 and 8 to 17.
    ''' Column 7 gives 0.
    ''' </summary>
    Private Sub 報價明細表_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 報價明細表_dgv.MouseUp
        If 報價明細表_dgv.SelectedCells.Count = 1 Then
            已超出 = 0
        End If
        If 報價明細表_dgv.SelectedCells.Count > 0 Then
            If 報價明細表_dgv.SelectedCells(0).ColumnIndex = 4 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 5 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 6 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 8 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 9 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 10 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 11 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 12 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 13 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 14 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 15 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 16 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 17 Then

                If 已超出 = 0 Then
                    Dim sum As Double
                    sum = 0
                    Dim Text0, Text1 As String
                    For i As Integer = 0 To 報價明細表_dgv.SelectedCells.Count - 1
                        Text0 = ""
                        Text1 = 報價明細表_dgv.Rows(報價明細表_dgv.SelectedCells(i).RowIndex).Cells(報價明細表_dgv.SelectedCells(i).ColumnIndex).Value
                        For j As Integer = 1 To Len(Text1)
                            If j = 1 Then
                                Text0 = Microsoft.VisualBasic.Left(Text1, j)
                            Else
                                If Mid(Text1, j, 1) <> "," Then
                                    Text0 = Text0 & Mid(Text1, j, 1)
                                End If
                            End If
                        Next
                        sum = sum + Val(Text0)
                    Next
                    HX_VALMELOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(sum, "#,##0")
                Else
                    HX_VALMELOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(0, "#,##0")
                End If
            Else
                已超出 = 1
                HX_VALMELOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(0, "#,##0")
            End If
        End If
    End Sub


    ''' <summary>
    ''' Runs both on entering a cell and after an edit. It validates the row, then either rejects
    ''' the row or recomputes every row's 金額.
    ''' </summary>
    Private Sub 第1期_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 第1期_dgv.CellEnter, 第1期_dgv.CellEndEdit

        ' This is a Decimal, so fractional detail percentages are added exactly. Detail
        ' percentages of 2.5 and 2.5 add up to 5.
        Dim SUM比例 As Decimal
        ' CellEndEdit fires for the row just edited and CellEnter for the row entered, so only
        ' that row's 比例 is checked for a number. The loop below still adds 比例 from every row.
        If Not IsNumeric(第1期_dgv.Rows(e.RowIndex).Cells("比例").Value) Then
            ' 系統語言 picks the message language. Any value other than "繁體中文" gets the Indonesian
            ' text.
            If 系統語言 = "繁體中文" Then
                MsgBox("欄位輸入必須為數值!!")
            Else
                MsgBox("Input bidang harus numerik!!")
            End If
            第1期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第1期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            ' Leaving here skips the over-limit check and the 金額 recomputation, so the other rows
            ' keep their old amounts.
            Exit Sub
        End If

        For i As Integer = 0 To 第1期_dgv.Rows.Count - 1
            SUM比例 += 第1期_dgv.Rows(i).Cells("比例").Value
        Next

        ' A phase's detail percentages may not add up to more than that phase's share in 工程款1_nud.
        ' When they do, only that row is reset to 0, after an edit the row just edited.
        If SUM比例 > 工程款1_nud.Value Then
            If 系統語言 = "繁體中文" Then
                MsgBox("第一期的細項比例不可大於 " & Format(工程款1_nud.Value, "#,##0.00") & " % !!")
            Else
                MsgBox("Proporsi detail fase pertama tidak boleh lebih dari " & Format(工程款1_nud.Value, "#,##0.00") & " % !!")
            End If
            第1期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第1期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
        Else

            ' Each row's 金額 is its 比例 taken as a part of the phase percentage, applied to the
            ' phase amount. With 工程款1 = 30, 金額1 = 300,000 and 比例 = 10, the row gets 10 × 300,000 /
            ' 30 = 100,000. A phase percentage of 0 gives 0 instead of dividing by zero.
            For i As Integer = 0 To 第1期_dgv.Rows.Count - 1
                第1期_dgv.Rows(i).Cells("金額").Value = If(工程款1_nud.Value = 0, 0, 第1期_dgv.Rows(i).Cells("比例").Value * 金額1_und.Value / 工程款1_nud.Value)
            Next

        End If

    End Sub

    ''' <summary>
    ''' Same steps as phase 1, checked against 工程款2_nud and spread over 金額2_und.
    ''' </summary>
    Private Sub 第2期_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 第2期_dgv.CellEnter, 第2期_dgv.CellEndEdit

        Dim SUM比例 As Decimal
        If Not IsNumeric(第2期_dgv.Rows(e.RowIndex).Cells("比例").Value) Then
            If 系統語言 = "繁體中文" Then
                MsgBox("欄位輸入必須為數值!!")
            Else
                MsgBox("Input bidang harus numerik!!")
            End If
            第2期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第2期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Exit Sub
        End If

        For i As Integer = 0 To 第2期_dgv.Rows.Count - 1
            SUM比例 += 第2期_dgv.Rows(i).Cells("比例").Value
        Next

        If SUM比例 > 工程款2_nud.Value Then
            If 系統語言 = "繁體中文" Then
                MsgBox("第二期的細項比例不可大於 " & Format(工程款2_nud.Value, "#,##0.00") & " % !!")
            Else
                MsgBox("Proporsi detail fase kedua tidak boleh lebih besar dari " & Format(工程款2_nud.Value, "#,##0.00") & " % !!")
            End If
            第2期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第2期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
        Else

            ' For example, 工程款2 = 40 and 金額2 = 400,000 give a row with 比例 5 an amount of 50,000.
            For i As Integer = 0 To 第2期_dgv.Rows.Count - 1
                第2期_dgv.Rows(i).Cells("金額").Value = If(工程款2_nud.Value = 0, 0, 第2期_dgv.Rows(i).Cells("比例").Value * 金額2_und.Value / 工程款2_nud.Value)
            Next

        End If

    End Sub

    ''' <summary>
    ''' Same steps as phase 1, using 工程款3_nud and 金額3_und.
    ''' </summary>
    Private Sub 第3期_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 第3期_dgv.CellEnter, 第3期_dgv.CellEndEdit

        Dim SUM比例 As Decimal
        If Not IsNumeric(第3期_dgv.Rows(e.RowIndex).Cells("比例").Value) Then
            If 系統語言 = "繁體中文" Then
                MsgBox("欄位輸入必須為數值!!")
            Else
                MsgBox("Input bidang harus numerik!!")
            End If
            第3期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第3期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Exit Sub
        End If

        For i As Integer = 0 To 第3期_dgv.Rows.Count - 1
            SUM比例 += 第3期_dgv.Rows(i).Cells("比例").Value
        Next

        If SUM比例 > 工程款3_nud.Value Then
            If 系統語言 = "繁體中文" Then
                MsgBox("第三期的細項比例不可大於 " & Format(工程款3_nud.Value, "#,##0.00") & " % !!")
            Else
                MsgBox("Proporsi rincian periode ketiga tidak boleh lebih besar dari " & Format(工程款3_nud.Value, "#,##0.00") & " % !!")
            End If
            第3期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第3期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
        Else

            For i As Integer = 0 To 第3期_dgv.Rows.Count - 1
                第3期_dgv.Rows(i).Cells("金額").Value = If(工程款3_nud.Value = 0, 0, 第3期_dgv.Rows(i).Cells("比例").Value * 金額3_und.Value / 工程款3_nud.Value)
            Next

        End If

    End Sub

    ''' <summary>
    ''' Same steps as phase 1, using 工程款4_nud and 金額4_und.
    ''' </summary>
    Private Sub 第4期_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 第4期_dgv.CellEnter, 第4期_dgv.CellEndEdit

        Dim SUM比例 As Decimal
        If Not IsNumeric(第4期_dgv.Rows(e.RowIndex).Cells("比例").Value) Then
            If 系統語言 = "繁體中文" Then
                MsgBox("欄位輸入必須為數值!!")
            Else
                MsgBox("Input bidang harus numerik!!")
            End If
            第4期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第4期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Exit Sub
        End If
        For i As Integer = 0 To 第4期_dgv.Rows.Count - 1
            SUM比例 += 第4期_dgv.Rows(i).Cells("比例").Value
        Next

        If SUM比例 > 工程款4_nud.Value Then
            If 系統語言 = "繁體中文" Then
                MsgBox("第四期的細項比例不可大於 " & Format(工程款4_nud.Value, "#,##0.00") & " % !!")
            Else
                MsgBox("Proporsi rincian periode ke-4 tidak boleh lebih besar dari " & Format(工程款4_nud.Value, "#,##0.00") & " % !!")
            End If
            第4期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第4期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
        Else

            For i As Integer = 0 To 第4期_dgv.Rows.Count - 1
                第4期_dgv.Rows(i).Cells("金額").Value = If(工程款4_nud.Value = 0, 0, 第4期_dgv.Rows(i).Cells("比例").Value * 金額4_und.Value / 工程款4_nud.Value)
            Next
        End If


    End Sub

    ''' <summary>
    ''' Same steps as phase 1, using 工程款5_nud and 金額5_und.
    ''' </summary>
    Private Sub 第5期_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 第5期_dgv.CellEnter, 第5期_dgv.CellEndEdit

        Dim SUM比例 As Decimal
        If Not IsNumeric(第5期_dgv.Rows(e.RowIndex).Cells("比例").Value) Then
            If 系統語言 = "繁體中文" Then
                MsgBox("欄位輸入必須為數值!!")
            Else
                MsgBox("Input bidang harus numerik!!")
            End If
            第5期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第5期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Exit Sub
        End If
        For i As Integer = 0 To 第5期_dgv.Rows.Count - 1
            SUM比例 += 第5期_dgv.Rows(i).Cells("比例").Value
        Next

        If SUM比例 > 工程款5_nud.Value Then
            If 系統語言 = "繁體中文" Then
                MsgBox("第五期的細項比例不可大於 " & Format(工程款5_nud.Value, "#,##0.00") & " % !!")
            Else
                MsgBox("Proporsi rincian periode kelima tidak boleh lebih besar dari " & Format(工程款5_nud.Value, "#,##0.00") & " % !!")
            End If
            第5期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第5期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
        Else

            For i As Integer = 0 To 第5期_dgv.Rows.Count - 1
                第5期_dgv.Rows(i).Cells("金額").Value = If(工程款5_nud.Value = 0, 0, 第5期_dgv.Rows(i).Cells("比例").Value * 金額5_und.Value / 工程款5_nud.Value)
            Next
        End If


    End Sub

    ''' <summary>
    ''' Header clicks (RowIndex -1) are ignored. Otherwise the row's 細項 is shown on 明細選項_bt as a
    ''' whole number with separators.
    ''' </summary>
    Private Sub 第1期_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 第1期_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        明細選項_bt.Text = Convert.ToString(第1期_dgv.Item("細項", e.RowIndex).Value)
        明細選項_bt.Text = Format(Val(明細選項_bt.Text), "#,##0")
    End Sub

    ''' <summary>
    ''' Same as phase 1. A null 細項 becomes "" and then shows as "0", and "1200" shows as "1,200".
    ''' </summary>
    Private Sub 第2期_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 第2期_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        明細選項_bt.Text = Convert.ToString(第2期_dgv.Item("細項", e.RowIndex).Value)
        明細選項_bt.Text = Format(Val(明細選項_bt.Text), "#,##0")
    End Sub

    Private Sub 第3期_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 第3期_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        明細選項_bt.Text = Convert.ToString(第3期_dgv.Item("細項", e.RowIndex).Value)
        明細選項_bt.Text = Format(Val(明細選項_bt.Text), "#,##0")
    End Sub

    Private Sub 第4期_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 第4期_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        明細選項_bt.Text = Convert.ToString(第4期_dgv.Item("細項", e.RowIndex).Value)
        明細選項_bt.Text = Format(Val(明細選項_bt.Text), "#,##0")
    End Sub

    Private Sub 第5期_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 第5期_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        明細選項_bt.Text = Convert.ToString(第5期_dgv.Item("細項", e.RowIndex).Value)
        明細選項_bt.Text = Format(Val(明細選項_bt.Text), "#,##0")
    End Sub

    ''' <summary>
    ''' The text box is filled before Set_清單1 runs.
    ''' </summary>
    Private Sub 群組編碼_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 群組編碼_cb.SelectedIndexChanged
        群組碼_tb.Text = 群組編碼_cb.Text
        Set_清單1()
    End Sub

    ''' <summary>
    ''' PA holds the chosen text only for this lookup and is emptied afterwards.
    ''' </summary>
    Private Sub 新群組1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 新群組1_cb.SelectedIndexChanged
        PA = 新群組1_cb.Text
        SQL_群組碼_語轉_選擇()
        ' Only the first row of the reader is used. If there is no row, 群組編碼_cb keeps its old
        ' text.
        If dr.Read Then
            群組編碼_cb.Text = dr.Item("群組碼").ToString
        End If
        PA = ""
    End Sub


    ''' <summary>
    ''' PA10 carries the selected contract type into the query.
    ''' </summary>
    Private Sub 合約種類_cb_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles 合約種類_cb.SelectedIndexChanged

        PA10 = 合約種類_cb.Text
        SQL_合約種類英文讀取()
        If dr.Read Then
            合約種類_tb.Text = dr.Item("英")
        End If
        ' The connection is closed here once the single row has been read.
        conn.Close()

    End Sub

    Private Sub 選擇公司_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 選擇公司_cb.SelectedIndexChanged
        ' Any company other than NORTHWIND MANUFACTURING gets the VALMELOR prefix.
        If 選擇公司_cb.Text = "NORTHWIND MANUFACTURING" Then
            合約編號_cb.Text = "MIVETRO"
        Else
            合約編號_cb.Text = "VALMELOR"
        End If
    End Sub

    Private Sub 合約編號_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 合約編號_cb.SelectedIndexChanged
        ' Any prefix other than MIVETRO maps to SOUTHFIELD TRADING.
        If 合約編號_cb.Text = "MIVETRO" Then
            選擇公司_cb.Text = "NORTHWIND MANUFACTURING"
        Else
            選擇公司_cb.Text = "SOUTHFIELD TRADING"
        End If

    End Sub

    ''' <summary>
    ''' The search keyword is passed through the shared PA field before the contract list is
    ''' rebuilt.
    ''' </summary>
    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        PA = 關鍵字搜尋_tb.Text
        Set_合約清單()
    End Sub

    ''' <summary>
    ''' Gross-driven mode (CH2 checked). The tax is backed out of the gross and the net is the
    ''' remainder.
    ''' </summary>
    Private Sub NUD3_ValueChanged(sender As Object, e As EventArgs) Handles NUD3.ValueChanged
        If CH2.Checked = True Then

            If 稅額顯示_lb.Text = "PPN 10%稅額 = Rp. " Then
                ' At 10%, the gross holds 110 parts, of which 10 are tax. For example, NUD3 =
                ' 110,000 gives NUD2 = 10,000.
                NUD2.Value = (NUD3.Value / 110) * 10
            ElseIf 稅額顯示_lb.Text = "PPN 11%稅額 = Rp. " Then
                ' At 11%, NUD3 = 1,110,000 gives NUD2 = 110,000 and NUD1 = 1,000,000. If the label
                ' matches neither text, NUD2 keeps its old value.
                NUD2.Value = (NUD3.Value / 111) * 11
            End If
            ' This assignment raises NUD1_ValueChanged, whose body is skipped while CH1 is
            ' unchecked. Every assigned value must lie within the control's Minimum and Maximum,
            ' or NumericUpDown throws.
            NUD1.Value = NUD3.Value - NUD2.Value

            金額1_und.Value = NUD3.Value / 100 * 工程款1_nud.Value
            金額2_und.Value = NUD3.Value / 100 * 工程款2_nud.Value
            金額3_und.Value = NUD3.Value / 100 * 工程款3_nud.Value
            金額4_und.Value = NUD3.Value / 100 * 工程款4_nud.Value
            金額5_und.Value = NUD3.Value / 100 * 工程款5_nud.Value

            金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
        End If
    End Sub

    ''' <summary>
    ''' Net-driven mode (CH1 checked). The tax is added on top of the net.
    ''' </summary>
    Private Sub NUD1_ValueChanged(sender As Object, e As EventArgs) Handles NUD1.ValueChanged
        If CH1.Checked = True Then
            If 稅額顯示_lb.Text = "PPN 10%稅額 = Rp. " Then
                ' For example, NUD1 = 1,000,000 at 10% gives NUD2 = 100,000 and NUD3 = 1,100,000.
                NUD2.Value = (NUD1.Value / 100) * 10
            ElseIf 稅額顯示_lb.Text = "PPN 11%稅額 = Rp. " Then
                NUD2.Value = (NUD1.Value / 100) * 11
            End If
            ' Phase amounts are always taken from the gross, so they include tax. This assignment
            ' raises NUD3_ValueChanged, which does nothing while CH2 is unchecked.
            NUD3.Value = NUD1.Value + NUD2.Value

            金額1_und.Value = NUD3.Value / 100 * 工程款1_nud.Value
            金額2_und.Value = NUD3.Value / 100 * 工程款2_nud.Value
            金額3_und.Value = NUD3.Value / 100 * 工程款3_nud.Value
            金額4_und.Value = NUD3.Value / 100 * 工程款4_nud.Value
            金額5_und.Value = NUD3.Value / 100 * 工程款5_nud.Value

            金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
        End If
    End Sub

    ''' <summary>
    ''' After either click, one of CH1 and CH2 is checked and only the matching box (NUD1 or NUD3)
    ''' is enabled. The ValueChanged handlers test these boxes to decide which value drives.
    ''' </summary>
    Private Sub CH1_CheckedChanged(sender As Object, e As EventArgs) Handles CH1.Click
        CH1.Checked = 1
        CH2.Checked = 0
        NUD1.Enabled = 1
        NUD3.Enabled = 0
    End Sub

    Private Sub CH2_CheckedChanged(sender As Object, e As EventArgs) Handles CH2.Click
        CH1.Checked = 0
        CH2.Checked = 1
        NUD1.Enabled = 0
        NUD3.Enabled = 1
    End Sub

    ''' <summary>
    ''' 工程款6 totals the five percentages. Only this phase's amount is recomputed, as NUD3 ×
    ''' percentage / 100; for example, 1,110,000 at 30 gives 333,000. The phase's detail grid
    ''' amounts change only on that grid's next CellEnter or CellEndEdit.
    ''' </summary>
    Private Sub 工程款1_nud_ValueChanged(sender As Object, e As EventArgs) Handles 工程款1_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額1_und.Value = NUD3.Value / 100 * 工程款1_nud.Value
        金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
    End Sub

    ''' <summary>
    ''' Same as phase 1 for 金額2_und. 金額6_und re-adds all five amounts.
    ''' </summary>
    Private Sub 工程款2_nud_ValueChanged(sender As Object, e As EventArgs) Handles 工程款2_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額2_und.Value = NUD3.Value / 100 * 工程款2_nud.Value
        金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
    End Sub

    ''' <summary>
    ''' Same as phase 1 for 金額3_und.
    ''' </summary>
    Private Sub 工程款3_nud_ValueChanged(sender As Object, e As EventArgs) Handles 工程款3_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額3_und.Value = NUD3.Value / 100 * 工程款3_nud.Value
        金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
    End Sub

    ''' <summary>
    ''' Same as phase 1 for 金額4_und.
    ''' </summary>
    Private Sub 工程款4_nud_ValueChanged(sender As Object, e As EventArgs) Handles 工程款4_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額4_und.Value = NUD3.Value / 100 * 工程款4_nud.Value
        金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
    End Sub

    ''' <summary>
    ''' Same as phase 1 for 金額5_und.
    ''' </summary>
    Private Sub 工程款5_nud_ValueChanged(sender As Object, e As EventArgs) Handles 工程款5_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額5_und.Value = NUD3.Value / 100 * 工程款5_nud.Value
        金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
    End Sub


End Class
