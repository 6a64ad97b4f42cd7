' Backs a quotation review form with event handlers. Selecting cells in 報價明細表_dgv puts a running
' total into 合計_TSSL on HX_VALMELOR_ERP_SYS, and the flag 已超出 holds that total at zero once a
' non-summable column leads the selection. The five phase grids keep the sum of their rows' 比例
' within the phase percentage in 工程款N_nud, and they derive each row's 金額 from 金額N_und. The net,
' tax and gross amounts follow one another in the direction chosen by CH1 or CH2, and each change
' to the gross or to a phase percentage re-derives the phase amounts and their totals. Querying
' and releasing a contract pass their key through the shared field PA and then reload the list
' with Set_合約清單.
Partial Public Class 合約報價單審核
    Inherits System.Windows.Forms.Form

    Private Sub 報價明細表_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 報價明細表_dgv.MouseUp
        ' The flag is cleared on a plain click or when only one cell is selected. While Ctrl or
        ' Shift extends a multi-cell selection it keeps its value, so once a non-summable column
        ' has led the selection, the total stays at 0 until the next plain click.
        If 報價明細表_dgv.SelectedCells.Count = 1 OrElse (ModifierKeys And (Keys.Control Or Keys.Shift)) = Keys.None Then 已超出 = False

        If 報價明細表_dgv.SelectedCells.Count > 0 Then
            ' Only the column of the first selected cell is tested. Columns 4 to 6 and 8 to 17 are
            ' summed, and any other column sets 已超出 and shows a zero total.
            If 報價明細表_dgv.SelectedCells(0).ColumnIndex = 4 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 5 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 6 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 8 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 9 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 10 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 11 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 12 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 13 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 14 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 15 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 16 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 17 Then
                If 已超出 = False Then
                    Dim 統計 As Double = 0
                    For I = 0 To 報價明細表_dgv.SelectedCells.Count - 1
                        Dim 變數 As String = ""
                        ' The cell value is taken as text, and an empty string later reads as 0
                        ' through Val.
                        Dim 變數2 As String = 報價明細表_dgv.Rows(報價明細表_dgv.SelectedCells(I).RowIndex).Cells(報價明細表_dgv.SelectedCells(I).ColumnIndex).Value
                        ' Rebuilds the text without thousands separators. The first character is
                        ' copied as is, and each later comma is skipped, so "1,234,567" becomes
                        ' "1234567" and adds 1234567 to the total.
                        For J = 1 To Len(變數2)
                            If J = 1 Then
                                變數 = Strings.Left(變數2, J)
                            Else
                                ' Commas must go because Val stops reading at the first comma, so
                                ' "1,234" would count as 1.
                                If Mid(變數2, J, 1) = "," Then
                                Else
                                    變數 = 變數 & Mid(變數2, J, 1)
                                End If
                            End If
                        Next

                        統計 = 統計 + Val(變數)
                    Next
                    ' The total is shown grouped, with no decimals. For example, cells "1,500" and
                    ' "2,250.4" add up to 3750.4 and show as "Total : 3,750".
                    HX_VALMELOR_ERP_SYS.合計_TSSL.Text = "Total : " + Format(統計, "#,##0")
                Else
                    HX_VALMELOR_ERP_SYS.合計_TSSL.Text = "Total : " + Format(0, "#,##0")
                End If
            Else
                已超出 = True
                HX_VALMELOR_ERP_SYS.合計_TSSL.Text = "Total : " + Format(0, "#,##0")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs on CellEnter and CellEndEdit, so it validates the 比例 cell of the row entered or just
    ''' edited. Only that row is reset on bad input. The other rows keep their values.
    ''' </summary>
    Private Sub 第1期_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 第1期_dgv.CellEnter, 第1期_dgv.CellEndEdit
        Dim 比例數 As Decimal

        ' Only the row that raised the event is checked for a numeric 比例. Non-numeric input resets
        ' that row's 比例 and 金額 to "0".
        If Not IsNumeric(第1期_dgv.Rows(e.RowIndex).Cells("比例").Value) Then
            If 系統語言 = "繁體中文" Then
                MsgBox("欄位輸入必須為數值!!")
            Else
                MsgBox("Input bidang harus numerik!!")
            End If
            第1期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第1期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
        Else
            ' 比例數 is a Decimal, so the running sum keeps fractions. For example, three rows of
            ' 0.4 each add up to 1.2, so the limit check sees the exact percentages.
            For i = 0 To 第1期_dgv.Rows.Count - 1
                If IsNumeric(第1期_dgv.Rows(i).Cells("比例").Value) Then 比例數 += 第1期_dgv.Rows(i).Cells("比例").Value
            Next
            ' The sum includes the row just entered or edited. For example, rows of 10 and 15 fit
            ' under a phase percentage of 30, but a third row of 10 makes 35 and is reset to 0.
            If 比例數 > 工程款1_nud.Value Then

                If 系統語言 = "繁體中文" Then
                    MsgBox("第一期的細項比例不可大於 " + Format(工程款1_nud.Value, "#,##0.00") + " % !!")
                Else
                    MsgBox("Proporsi detail fase pertama tidak boleh lebih dari " + Format(工程款1_nud.Value, "#,##0.00") + " % !!")
                End If

                第1期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
                第1期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Else
                ' When 金額1_und holds 工程款1_nud percent of the gross, this ratio turns each row's 比例
                ' back into a share of the gross. With a gross of 10,000,000 and a phase of 30,
                ' 金額1 is 3,000,000, and a row of 10 gets 10 × 3,000,000 / 30 = 1,000,000. A zero
                ' phase percentage gives "0" instead of dividing by zero, and every row is
                ' recomputed.
                For i = 0 To 第1期_dgv.Rows.Count - 1
                    第1期_dgv.Rows(i).Cells("金額").Value = If(工程款1_nud.Value = 0, "0", (第1期_dgv.Rows(i).Cells("比例").Value * 金額1_und.Value) / 工程款1_nud.Value)
                Next
            End If

        End If
    End Sub

    ''' <summary>
    ''' Applies the same validation and amount split as phase 1 to 第2期_dgv, against 工程款2_nud and
    ''' 金額2_und.
    ''' </summary>
    Private Sub 第2期_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 第2期_dgv.CellEnter, 第2期_dgv.CellEndEdit
        Dim 比例數 As Decimal

        If Not IsNumeric(第2期_dgv.Rows(e.RowIndex).Cells("比例").Value) Then
            If 系統語言 = "繁體中文" Then
                MsgBox("欄位輸入必須為數值!!")
            Else
                MsgBox("Input bidang harus numerik!!")
            End If
            第2期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第2期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
        Else
            For i = 0 To 第2期_dgv.Rows.Count - 1
                If IsNumeric(第2期_dgv.Rows(i).Cells("比例").Value) Then 比例數 += 第2期_dgv.Rows(i).Cells("比例").Value
            Next
            If 比例數 > 工程款2_nud.Value Then

                If 系統語言 = "繁體中文" Then
                    MsgBox("第二期的細項比例不可大於 " + Format(工程款2_nud.Value, "#,##0.00") + " % !!")
                Else
                    MsgBox("Proporsi detail fase kedua tidak boleh lebih besar dari " + Format(工程款2_nud.Value, "#,##0.00") + " % !!")
                End If

                第2期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
                第2期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Else
                For i = 0 To 第2期_dgv.Rows.Count - 1
                    第2期_dgv.Rows(i).Cells("金額").Value = If(工程款2_nud.Value = 0, "0", (第2期_dgv.Rows(i).Cells("比例").Value * 金額2_und.Value) / 工程款2_nud.Value)
                Next
            End If

        End If
    End Sub

    ''' <summary>
    ''' Applies the same validation and amount split to 第3期_dgv, against 工程款3_nud and 金額3_und.
    ''' </summary>
    Private Sub 第3期_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 第3期_dgv.CellEnter, 第3期_dgv.CellEndEdit
        Dim 比例數 As Decimal

        If Not IsNumeric(第3期_dgv.Rows(e.RowIndex).Cells("比例").Value) Then
            If 系統語言 = "繁體中文" Then
                MsgBox("欄位輸入必須為數值!!")
            Else
                MsgBox("Input bidang harus numerik!!")
            End If
            第3期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第3期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
        Else
            For i = 0 To 第3期_dgv.Rows.Count - 1
                If IsNumeric(第3期_dgv.Rows(i).Cells("比例").Value) Then 比例數 += 第3期_dgv.Rows(i).Cells("比例").Value
            Next
            If 比例數 > 工程款3_nud.Value Then

                If 系統語言 = "繁體中文" Then
                    MsgBox("第三期的細項比例不可大於 " + Format(工程款3_nud.Value, "#,##0.00") + " % !!")
                Else
                    MsgBox("Proporsi rincian periode ketiga tidak boleh lebih besar dari " + Format(工程款3_nud.Value, "#,##0.00") + " % !!")
                End If

                第3期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
                第3期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Else
                For i = 0 To 第3期_dgv.Rows.Count - 1
                    第3期_dgv.Rows(i).Cells("金額").Value = If(工程款3_nud.Value = 0, "0", (第3期_dgv.Rows(i).Cells("比例").Value * 金額3_und.Value) / 工程款3_nud.Value)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the same validation and amount split to 第4期_dgv, against 工程款4_nud and 金額4_und.
    ''' </summary>
    Private Sub 第4期_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 第4期_dgv.CellEnter, 第4期_dgv.CellEndEdit
        Dim 比例數 As Decimal

        If Not IsNumeric(第4期_dgv.Rows(e.RowIndex).Cells("比例").Value) Then
            If 系統語言 = "繁體中文" Then
                MsgBox("欄位輸入必須為數值!!")
            Else
                MsgBox("Input bidang harus numerik!!")
            End If
            第4期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第4期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
        Else
            For i = 0 To 第4期_dgv.Rows.Count - 1
                If IsNumeric(第4期_dgv.Rows(i).Cells("比例").Value) Then 比例數 += 第4期_dgv.Rows(i).Cells("比例").Value
            Next
            If 比例數 > 工程款4_nud.Value Then

                If 系統語言 = "繁體中文" Then
                    MsgBox("第四期的細項比例不可大於 " + Format(工程款4_nud.Value, "#,##0.00") + " % !!")
                Else
                    MsgBox("Proporsi rincian periode ke-4 tidak boleh lebih besar dari " + Format(工程款4_nud.Value, "#,##0.00") + " % !!")
                End If

                第4期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
                第4期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Else
                For i = 0 To 第4期_dgv.Rows.Count - 1
                    第4期_dgv.Rows(i).Cells("金額").Value = If(工程款4_nud.Value = 0, "0", (第4期_dgv.Rows(i).Cells("比例").Value * 金額4_und.Value) / 工程款4_nud.Value)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the same validation and amount split to 第5期_dgv, against 工程款5_nud and 金額5_und.
    ''' </summary>
    Private Sub 第5期_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 第5期_dgv.CellEnter, 第5期_dgv.CellEndEdit
        Dim 比例數 As Decimal

        If Not IsNumeric(第5期_dgv.Rows(e.RowIndex).Cells("比例").Value) Then
            If 系統語言 = "繁體中文" Then
                MsgBox("欄位輸入必須為數值!!")
            Else
                MsgBox("Input bidang harus numerik!!")
            End If
            第5期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第5期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
        Else
            For i = 0 To 第5期_dgv.Rows.Count - 1
                If IsNumeric(第5期_dgv.Rows(i).Cells("比例").Value) Then 比例數 += 第5期_dgv.Rows(i).Cells("比例").Value
            Next
            If 比例數 > 工程款5_nud.Value Then

                If 系統語言 = "繁體中文" Then
                    MsgBox("第五期的細項比例不可大於 " + Format(工程款5_nud.Value, "#,##0.00") + " % !!")
                Else
                    MsgBox("Proporsi rincian periode kelima tidak boleh lebih besar dari " + Format(工程款5_nud.Value, "#,##0.00") + " % !!")
                End If

                第5期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
                第5期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Else
                For i = 0 To 第5期_dgv.Rows.Count - 1
                    第5期_dgv.Rows(i).Cells("金額").Value = If(工程款5_nud.Value = 0, "0", (第5期_dgv.Rows(i).Cells("比例").Value * 金額5_und.Value) / 工程款5_nud.Value)
                Next
            End If
        End If
    End Sub

    Private Sub 第1期_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 第1期_dgv.CellClick
        ' Row -1 is the header row and is ignored. For a data row, the 細項 value is copied to
        ' 明細選項_bt and reformatted through Val, so "1200" shows as "1,200" and text that does not
        ' start with a number shows as "0".
        If e.RowIndex = -1 Then
        Else
            明細選項_bt.Text = Convert.ToString(第1期_dgv.Item("細項", e.RowIndex).Value)
            明細選項_bt.Text = Format(Val(明細選項_bt.Text), "#,##0")
        End If
    End Sub

    ''' <summary>
    ''' Works as the phase 1 click handler, reading 細項 from 第2期_dgv.
    ''' </summary>
    Private Sub 第2期_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 第2期_dgv.CellClick
        If e.RowIndex = -1 Then
        Else
            明細選項_bt.Text = Convert.ToString(第2期_dgv.Item("細項", e.RowIndex).Value)
            明細選項_bt.Text = Format(Val(明細選項_bt.Text), "#,##0")
        End If
    End Sub

    ''' <summary>
    ''' Works as the phase 1 click handler, reading 細項 from 第3期_dgv.
    ''' </summary>
    Private Sub 第3期_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 第3期_dgv.CellClick
        If e.RowIndex = -1 Then
        Else
            明細選項_bt.Text = Convert.ToString(第3期_dgv.Item("細項", e.RowIndex).Value)
            明細選項_bt.Text = Format(Val(明細選項_bt.Text), "#,##0")
        End If
    End Sub

    ''' <summary>
    ''' Works as the phase 1 click handler, reading 細項 from 第4期_dgv.
    ''' </summary>
    Private Sub 第4期_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 第4期_dgv.CellClick
        If e.RowIndex = -1 Then
        Else
            明細選項_bt.Text = Convert.ToString(第4期_dgv.Item("細項", e.RowIndex).Value)
            明細選項_bt.Text = Format(Val(明細選項_bt.Text), "#,##0")
        End If
    End Sub

    ''' <summary>
    ''' Works as the phase 1 click handler, reading 細項 from 第5期_dgv.
    ''' </summary>
    Private Sub 第5期_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 第5期_dgv.CellClick
        If e.RowIndex = -1 Then
        Else
            明細選項_bt.Text = Convert.ToString(第5期_dgv.Item("細項", e.RowIndex).Value)
            明細選項_bt.Text = Format(Val(明細選項_bt.Text), "#,##0")
        End If
    End Sub

    ''' <summary>
    ''' Copies the chosen group code into 群組碼_tb unchanged.
    ''' </summary>
    Private Sub 群組編碼_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 群組編碼_cb.SelectedIndexChanged
        群組碼_tb.Text = 群組編碼_cb.Text
    End Sub

    Private Sub 合約種類_cb_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles 合約種類_cb.SelectedIndexChanged
        ' The chosen contract type is placed in the shared field PA10 before the lookup is called.
        PA10 = 合約種類_cb.Text
        SQL_合約種類英文讀取()
        ' Only the first row from dr is used, and its 英 column fills 合約種類_tb. With no row, the
        ' text box keeps its old text.
        If dr.Read = True Then
            合約種類_tb.Text = dr("英")
        End If
        ' The connection is closed whether or not a row was found.
        conn.Close()
    End Sub

    ''' <summary>
    ''' Any company other than NORTHWIND WORKS maps to VALMELOR. Setting 合約編號_cb can raise its own
    ''' handler, which then sets the company to SOUTHBAY TRADING, so the two combos settle on one of
    ''' two pairs.
    ''' </summary>
    Private Sub 選擇公司_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 選擇公司_cb.SelectedIndexChanged
        If 選擇公司_cb.Text = "NORTHWIND WORKS" Then
            合約編號_cb.Text = "MIVETRO"
        Else
            合約編號_cb.Text = "VALMELOR"
        End If
    End Sub

    ''' <summary>
    ''' The reverse of the company mapping. Any number other than MIVETRO gives SOUTHBAY TRADING.
    ''' </summary>
    Private Sub 合約編號_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 合約編號_cb.SelectedIndexChanged
        If 合約編號_cb.Text = "MIVETRO" Then
            選擇公司_cb.Text = "NORTHWIND WORKS"
        Else
            選擇公司_cb.Text = "SOUTHBAY TRADING"
        End If
    End Sub

    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        ' The search keyword goes to the shared field PA, and then the contract list is rebuilt.
        PA = 關鍵字搜尋_tb.Text
        Set_合約清單()
    End Sub

    ''' <summary>
    ''' Acts only in gross-entry mode (CH2). The tax is taken out of the gross: with the 10% label
    ''' it is gross × 10/110, otherwise gross × 11/111. At 11%, a gross of 1,110,000 gives tax of
    ''' 110,000 and a net of 1,000,000.
    ''' </summary>
    Private Sub NUD3_ValueChanged(sender As Object, e As EventArgs) Handles NUD3.ValueChanged
        If CH2.Checked Then
            ' The rate is chosen by an exact match on the label text, so any other text falls
            ' through to 11%.
            If 稅額顯示_lb.Text = "PPN 10%稅額 = Rp. " Then
                NUD2.Value = (NUD3.Value / 110) * 10
            Else
                NUD2.Value = (NUD3.Value / 111) * 11
            End If
            ' Setting NUD1 raises NUD1_ValueChanged, which does nothing while CH1 is unchecked, so
            ' the two handlers do not feed each other.
            NUD1.Value = NUD3.Value - NUD2.Value


            金額1_und.Value = (NUD3.Value / 100) * 工程款1_nud.Value
            金額2_und.Value = (NUD3.Value / 100) * 工程款2_nud.Value
            金額3_und.Value = (NUD3.Value / 100) * 工程款3_nud.Value
            金額4_und.Value = (NUD3.Value / 100) * 工程款4_nud.Value
            金額5_und.Value = (NUD3.Value / 100) * 工程款5_nud.Value
            金額6_und.Value = (金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value)
        End If
    End Sub

    ''' <summary>
    ''' In net-entry mode (CH1), tax is added on top at 10% or 11% of the net by the same label
    ''' test. For example, a net of 1,000,000 at 11% gives tax of 110,000 and a gross of 1,110,000.
    ''' </summary>
    Private Sub NUD1_ValueChanged(sender As Object, e As EventArgs) Handles NUD1.ValueChanged
        If CH1.Checked Then
            If 稅額顯示_lb.Text = "PPN 10%稅額 = Rp. " Then
                NUD2.Value = (NUD1.Value / 100) * 10
            Else
                NUD2.Value = (NUD1.Value / 100) * 11
            End If
            ' Setting NUD3 raises NUD3_ValueChanged, which does nothing while CH2 is unchecked.
            ' Each phase amount is then NUD3 × phase percent / 100, and 金額6_und is their sum. Any
            ' value outside a control's Minimum to Maximum range makes NumericUpDown throw.
            NUD3.Value = NUD1.Value + NUD2.Value
            金額1_und.Value = (NUD3.Value / 100) * 工程款1_nud.Value
            金額2_und.Value = (NUD3.Value / 100) * 工程款2_nud.Value
            金額3_und.Value = (NUD3.Value / 100) * 工程款3_nud.Value
            金額4_und.Value = (NUD3.Value / 100) * 工程款4_nud.Value
            金額5_und.Value = (NUD3.Value / 100) * 工程款5_nud.Value
            金額6_und.Value = (金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value)
        End If
    End Sub

    ''' <summary>
    ''' Bound to Click rather than CheckedChanged, so it runs only when the user clicks. It makes
    ''' the pair act like radio buttons and leaves only the net input editable, so NUD1_ValueChanged
    ''' drives the other values.
    ''' </summary>
    Private Sub CH1_CheckedChanged(sender As Object, e As EventArgs) Handles CH1.Click
        CH1.Checked = True
        CH2.Checked = False
        NUD1.Enabled = True
        NUD3.Enabled = False
    End Sub

    ''' <summary>
    ''' Sets gross-entry mode: only NUD3 is editable, so NUD3_ValueChanged becomes the handler that
    ''' recomputes.
    ''' </summary>
    Private Sub CH2_CheckedChanged(sender As Object, e As EventArgs) Handles CH2.Click
        CH1.Checked = False
        CH2.Checked = True
        NUD1.Enabled = False
        NUD3.Enabled = True
    End Sub

    ''' <summary>
    ''' Changing one phase percentage updates the percentage total in 工程款6_nud (30+30+20+10+10 gives
    ''' 100), that phase's amount from the current gross, and the amount total. The 金額 values
    ''' already in 第1期_dgv stay as they are until that grid next raises CellEnter or CellEndEdit.
    ''' </summary>
    Private Sub 工程款1_nud_ValueChanged(sender As Object, e As EventArgs) Handles 工程款1_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額1_und.Value = (NUD3.Value / 100) * 工程款1_nud.Value
        金額6_und.Value = (金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value)

    End Sub

    ''' <summary>
    ''' Same as the phase 1 handler, for 工程款2_nud and 金額2_und.
    ''' </summary>
    Private Sub 工程款2_nud_ValueChanged(sender As Object, e As EventArgs) Handles 工程款2_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額2_und.Value = (NUD3.Value / 100) * 工程款2_nud.Value
        金額6_und.Value = (金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value)
    End Sub

    ''' <summary>
    ''' Same as the phase 1 handler, for 工程款3_nud and 金額3_und.
    ''' </summary>
    Private Sub 工程款3_nud_ValueChanged(sender As Object, e As EventArgs) Handles 工程款3_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額3_und.Value = (NUD3.Value / 100) * 工程款3_nud.Value
        金額6_und.Value = (金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value)
    End Sub

    ''' <summary>
    ''' Same as the phase 1 handler, for 工程款4_nud and 金額4_und.
    ''' </summary>
    Private Sub 工程款4_nud_ValueChanged(sender As Object, e As EventArgs) Handles 工程款4_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額4_und.Value = (NUD3.Value / 100) * 工程款4_nud.Value
        金額6_und.Value = (金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value)
    End Sub

    ''' <summary>
    ''' Same as the phase 1 handler, for 工程款5_nud and 金額5_und.
    ''' </summary>
    Private Sub 工程款5_nud_ValueChanged(sender As Object, e As EventArgs) Handles 工程款5_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額5_und.Value = (NUD3.Value / 100) * 工程款5_nud.Value
        金額6_und.Value = (金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value)
    End Sub

    Private Sub 放行_bt_Click(sender As Object, e As EventArgs) Handles 放行_bt.Click
        ' With no contract number loaded, the user is told and nothing is saved. The connection is
        ' closed before leaving.
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("Silakan pilih kontrak!!")
            End If
            conn.Close()
            Exit Sub
        End If
        ' The contract number goes to the shared field PA for SQL_合約清單_報價放行_存檔, and the success
        ' message follows as soon as that call returns.
        PA = 合約編號_tb.Text
        SQL_合約清單_報價放行_存檔()
        If 系統語言 = "繁體中文" Then
            MsgBox("合約 " + 合約編號_tb.Text + " 放行成功!!!!")
        Else
            MsgBox("kontrak " + 合約編號_tb.Text + " Rilis dengan sukses!!!!")
        End If
        ' The contract list is reloaded after the save, and then the connection is closed.
        Set_合約清單()
        conn.Close()
    End Sub

End Class
