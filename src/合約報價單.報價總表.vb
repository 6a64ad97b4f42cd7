' Runs the quote summary grid on the contract quotation form: saving it with the contract header,
' deleting a chosen row, applying a discount with optional zeroing of trailing digits, editing one
' summary row from a side panel, and a small on-screen calculator. Saving copies the header
' controls into the shared PA.. and BL.. variables, then calls SQL_合約修改1 and reloads the summary
' and contract lists. The four currency boxes act as one exclusive group and set 幣別. Column names
' are built from 幣別, as in "UNIT PRICE" & 幣別, so the discount code works on the column of the
' checked currency. Calculator buttons type into 數值2_tb and fold it into 數值1_tb when an operator
' is pressed.
Imports System.Drawing.Printing
Imports System.Management
Imports System.Security.Cryptography.X509Certificates
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns at once on an empty grid. Otherwise it calls 報價總表存檔, then fills the header
    ''' variables, then calls SQL_合約修改1, and reloads the summary grid and the contract list last.
    ''' </summary>
    Private Sub 報價總表存檔按鈕()

        If 報價總表_dgv.Rows.Count = 0 Then Exit Sub
        報價總表存檔()


        PA37 = 合約種類_cb.Text
        PA36 = 合約種類_tb.Text
        PA = 合約編號_tb.Text
        PA36 = 客戶名稱_tb.Text
        PA35 = 負責人_A_cb.Text
        PA34 = 工程地點_tb.Text
        PA33 = 客戶地址_tb.Text
        PA32 = 工程名稱_中_tb.Text
        PA31 = 工程名稱_英_tb.Text
        PA30 = 選擇公司_cb.Text
        PA29 = 負責人_B_cb.Text
        PA28 = 我司地址_tb.Text

        ' These come from NumericUpDown controls, so they hold Decimal values, not text.
        PA27 = NUD3.Value()
        PA26 = 工程款1_nud.Value
        PA25 = 工程款2_nud.Value
        PA24 = 工程款3_nud.Value()
        PA23 = 工程款4_nud.Value
        PA22 = 工程款5_nud.Value()
        PA21 = 工期_nud.Value

        PA20 = 逾期_bt.Text
        PA19 = 最高扣款_bt.Text
        PA18 = 逾期_英_bt.Text
        PA17 = 最高扣款_英_bt.Text

        PA16 = 減價_bt.Text


        PA15 = 廠區_中文_tb.Text
        PA14 = 頁數_bt.Text
        PA12 = 合約種類_cb.Text
        ' The contract date is kept as a slash-separated year/month/day string, not as a Date.
        PA13 = Format(立約日期_dtp.Value, "yyyy/MM/dd")

        PA44 = 合約編號2_tb.Text
        PA45 = 合約編號3_tb.Text
        PA46 = 合約編號1_tb.Text

        PA47 = 工程期_ch.Text
        BL1 = 合約停止_ch.Checked

        ' PA9 gets the digit count here, while 總表選擇刪除_bt_Click puts the row serial into the same
        ' PA9, so each caller must set it just before use.
        PA10 = 折讓比例_nud.Value
        PA9 = 歸零位數_nud.Value
        BL2 = 稅前歸零_ch.Checked
        BL3 = 稅後歸零_ch.Checked

        ' Only the first checked box counts; if none is checked, PA11 keeps whatever value it
        ' already held.
        If 美金_ch.Checked = True Then
            PA11 = "美金"
        ElseIf 台幣_ch.Checked = True Then
            PA11 = "台幣"
        ElseIf 人民幣_ch.Checked = True Then
            PA11 = "人民幣"
        ElseIf 印尼盾_ch.Checked = True Then
            PA11 = "印尼盾"
        End If

        SQL_合約修改1()

        Set_合約報價總表()
        Set_合約清單()
    End Sub

    ''' <summary>
    ''' Runs the full save in this order: report an empty grid in the current language, set 資料數 to
    ''' the detail row count, show the progress window, save the summary, save and reload the detail
    ''' grid, save the profit estimate, refresh via MyModule1.計算顯示3, then confirm. Any 系統語言 other
    ''' than "繁體中文" gets the Indonesian messages.
    ''' </summary>
    Private Sub 報價總表存檔_bt_Click(sender As Object, e As EventArgs) Handles 報價總表存檔_bt.Click

        If 報價總表_dgv.Rows.Count = 0 Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有可以存檔的資料!!")
                Exit Sub
            Else
                MsgBox("Tidak ada data untuk diarsipkan!!")
                Exit Sub
            End If

        End If

        資料數 = 報價明細表_dgv.Rows.Count
        進度條視窗.Show()


        報價總表存檔按鈕()
        報價明細表存檔()
        ' The detail grid is reloaded straight after its save and before 預估利潤存檔 runs.
        Set_合約報價明細表()
        預估利潤存檔()

        MyModule1.計算顯示3()

        If 系統語言 = "繁體中文" Then
            MsgBox("存檔完成!!")
            Exit Sub
        Else
            MsgBox("Arsip selesai!!")
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Needs a serial in 總表流水_tb. It saves the grid first, then passes the serial through PA9 to
    ''' the delete routine and reloads the grid.
    ''' </summary>
    Private Sub 總表選擇刪除_bt_Click(sender As Object, e As EventArgs) Handles 總表選擇刪除_bt.Click

        If 總表流水_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇要刪除的資料是哪一筆!!")
                Exit Sub
            Else
                MsgBox("Silakan pilih data mana yang akan dihapus terlebih dahulu!!")
                Exit Sub
            End If

        End If

        報價總表存檔()

        PA9 = 總表流水_tb.Text
        SQL_合約報價總表_刪除資料()

        Set_合約報價總表()

    End Sub


    ''' <summary>
    ''' Shows or hides the first grid column on each click; does nothing when the grid has no rows.
    ''' </summary>
    Private Sub 排序1_bt_Click(sender As Object, e As EventArgs) Handles 排序1_bt.Click
        If 報價總表_dgv.Rows.Count = 0 Then Exit Sub
        If 報價總表_dgv.Columns(0).Visible = False Then '隱藏
            報價總表_dgv.Columns(0).Visible = True
        Else
            報價總表_dgv.Columns(0).Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Bound to Click, so it runs after the box has toggled itself. If both boxes are now checked,
    ''' 稅後 is cleared, so at most one rounding mode stays on. Unchecking leaves both clear. The 稅前
    ''' unchecked / 稅後 checked case matches no branch and is left as is.
    ''' </summary>
    Private Sub 稅前歸零_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 稅前歸零_ch.Click
        If 稅前歸零_ch.Checked = False And 稅後歸零_ch.Checked = False Then
            稅前歸零_ch.Checked = False
            稅後歸零_ch.Checked = False
        ElseIf 稅前歸零_ch.Checked = True And 稅後歸零_ch.Checked = False Then
            稅前歸零_ch.Checked = True
            稅後歸零_ch.Checked = False
        ElseIf 稅前歸零_ch.Checked = True And 稅後歸零_ch.Checked = True Then
            稅前歸零_ch.Checked = True
            稅後歸零_ch.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the 稅前 handler, with one difference: if only 稅前 is checked after this click, the
    ''' check also moves to 稅後.
    ''' </summary>
    Private Sub 稅後歸零_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 稅後歸零_ch.Click
        If 稅前歸零_ch.Checked = False And 稅後歸零_ch.Checked = False Then
            稅前歸零_ch.Checked = False
            稅後歸零_ch.Checked = False
        ElseIf 稅前歸零_ch.Checked = True And 稅後歸零_ch.Checked = False Then
            稅前歸零_ch.Checked = False
            稅後歸零_ch.Checked = True
        ElseIf 稅前歸零_ch.Checked = True And 稅後歸零_ch.Checked = True Then
            稅前歸零_ch.Checked = False
            稅後歸零_ch.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Computes the discount row in up to two passes, each ending in 報價總表_dgv_自動計算. Pass one sets
    ''' the discount to a percentage of the pre-discount total. Pass two adjusts it so the subtotal
    ''' (稅前) or the grand total (稅後) loses its last 歸零位數 digits.
    ''' </summary>
    Private Sub 折價計算_bt_Click(sender As Object, e As EventArgs) Handles 折價計算_bt.Click


        ' The digits to zero must be fewer than the total's digit count minus one. For 1234567 (7
        ' digits) the limit is 6, so 6 is refused and 5 is allowed. CLng raises an error if the
        ' text is not numeric.
        If 歸零位數_nud.Value >= Len(CStr(CLng(未折價前_tb.Text))) - 1 Then
            If 系統語言 = "繁體中文" Then
                MsgBox("歸零位數帶大，報價會出錯!!")
                Exit Sub
            Else
                MsgBox("Jika angka nol terlalu besar, kutipan akan salah!!")
                Exit Sub
            End If

        End If

        Dim i As Integer
        Dim ref As Long
        Dim ref2 As Long

        If 折讓比例_nud.Value > 0 Then

            ' A negative amount: 1,000,000 at 5% gives 1,000,000 / 100 * 5 * -1 = -50,000. If the
            ' rate is 0 this is skipped, ref stays 0 and the row is left alone.
            ref = CLng(未折價前_tb.Text) / 100 * 折讓比例_nud.Value * -1

            For i = 0 To 報價總表_dgv.Rows.Count - 1

                ' The discount row is found by its exact DESCRIPTION text, and only the first
                ' match is changed. With no such row, nothing is written.
                If 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "折讓 Discount" Then
                    報價總表_dgv.Rows(i).Cells("UNIT PRICE" & 幣別).Value = ref
                    Exit For
                End If
            Next
        End If
        報價總表_dgv_自動計算()

        ' Runs only for a positive digit count with one of the rounding boxes checked; otherwise
        ' only the recalculation below happens.
        If 歸零位數_nud.Value > 0 Then

            ' Takes the last N digits of the new subtotal and subtracts them from ref. With
            ' subtotal 950,123 and N = 3, 歸零數 is "123" and the discount becomes -50,000 - 123 =
            ' -50,123. This starts from ref, not from the cell, so with a 0 rate the discount
            ' becomes just -123.
            If 稅前歸零_ch.Checked = True Then

                歸零數_tb.Text = Strings.Right(CLng(報價小計_tb.Text), 歸零位數_nud.Value)

                For i = 0 To 報價總表_dgv.Rows.Count - 1

                    If 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "折讓 Discount" Then
                        報價總表_dgv.Rows(i).Cells("UNIT PRICE" & 幣別).Value = ref - CLng(歸零數_tb.Text)
                        Exit For
                    End If
                Next
            ElseIf 稅後歸零_ch.Checked = True Then



                For i = 0 To 報價總表_dgv.Rows.Count - 1

                    ' "@" is the ITEM marker that 合計項_cb_SelectedIndexChanged gives the Grand
                    ' Total row, so ref2 is the grand total in the current currency column.
                    If 報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString = "@" Then
                        ref2 = 報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value.ToString

                        Exit For
                    End If
                Next

                歸零數_tb.Text = Strings.Right(ref2, 歸零位數_nud.Value)

                ' The grand total with its last N digits zeroed. For 1,234,567 and N = 3, 歸零數 is
                ' "567" and this is 1,234,000.
                Dim 報價第一筆差異 As Long
                報價第一筆差異 = ref2 - CLng(歸零數_tb.Text)

                ' Turns the rounded grand total back into a pre-tax amount by dividing by 1.10 or
                ' 1.11, chosen by the exact tax label text. ref is the gap to the current
                ' subtotal. With subtotal 1,112,222 and 11%, 1,234,000 / 111 * 100 = 1,111,711.71,
                ' so ref = 510 once stored as Long. If the label matches neither text, ref keeps
                ' its value from pass one.
                If 稅額顯示_lb.Text = "PPN 10%稅額 = Rp. " Then ref = CLng(報價小計_tb.Text) - 報價第一筆差異 / 110 * 100
                If 稅額顯示_lb.Text = "PPN 11%稅額 = Rp. " Then ref = CLng(報價小計_tb.Text) - 報價第一筆差異 / 111 * 100


                For i = 0 To 報價總表_dgv.Rows.Count - 1

                    ' Unlike the 稅前 branch, this subtracts ref from the discount cell's current
                    ' value instead of rebuilding it from the percentage.
                    If 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "折讓 Discount" Then
                        報價總表_dgv.Rows(i).Cells("UNIT PRICE" & 幣別).Value = CLng(報價總表_dgv.Rows(i).Cells("UNIT PRICE" & 幣別).Value.ToString) - ref
                        Exit For
                    End If
                Next

            End If


        End If


        報價總表_dgv_自動計算()


    End Sub

    ''' <summary>
    ''' The four currency Click handlers check only the box that was clicked, so exactly one stays
    ''' checked.
    ''' </summary>
    Private Sub 美金_ch_Click(sender As Object, e As EventArgs) Handles 美金_ch.Click
        美金_ch.Checked = True
        台幣_ch.Checked = False
        人民幣_ch.Checked = False
        印尼盾_ch.Checked = False

    End Sub

    Private Sub 台幣_ch_Click(sender As Object, e As EventArgs) Handles 台幣_ch.Click
        美金_ch.Checked = False
        台幣_ch.Checked = True
        人民幣_ch.Checked = False
        印尼盾_ch.Checked = False
    End Sub

    Private Sub 人民幣_ch_Click(sender As Object, e As EventArgs) Handles 人民幣_ch.Click
        美金_ch.Checked = False
        台幣_ch.Checked = False
        人民幣_ch.Checked = True
        印尼盾_ch.Checked = False
    End Sub


    Private Sub 印尼盾_ch_Click(sender As Object, e As EventArgs) Handles 印尼盾_ch.Click
        美金_ch.Checked = False
        台幣_ch.Checked = False
        人民幣_ch.Checked = False
        印尼盾_ch.Checked = True


    End Sub

    ''' <summary>
    ''' Each box change fires one of these four identical handlers. Every one reads all four boxes
    ''' in the order USD, TWD, RMB, RP, so 幣別 ends up matching the box left checked after a click
    ''' has unchecked the others. If none is checked, 幣別 is left unchanged.
    ''' </summary>
    Private Sub 美金_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 美金_ch.CheckedChanged
        If 美金_ch.Checked = True Then
            幣別 = " (USD)"
        ElseIf 台幣_ch.Checked = True Then
            幣別 = " (TWD)"
        ElseIf 人民幣_ch.Checked = True Then
            幣別 = " (RMB)"
        ElseIf 印尼盾_ch.Checked = True Then
            幣別 = " (RP)"
        End If

    End Sub


    Private Sub 台幣_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 台幣_ch.CheckedChanged
        If 美金_ch.Checked = True Then
            幣別 = " (USD)"
        ElseIf 台幣_ch.Checked = True Then
            幣別 = " (TWD)"
        ElseIf 人民幣_ch.Checked = True Then
            幣別 = " (RMB)"
        ElseIf 印尼盾_ch.Checked = True Then
            幣別 = " (RP)"
        End If
    End Sub

    Private Sub 人民幣_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 人民幣_ch.CheckedChanged
        If 美金_ch.Checked = True Then
            幣別 = " (USD)"
        ElseIf 台幣_ch.Checked = True Then
            幣別 = " (TWD)"
        ElseIf 人民幣_ch.Checked = True Then
            幣別 = " (RMB)"
        ElseIf 印尼盾_ch.Checked = True Then
            幣別 = " (RP)"
        End If
    End Sub

    Private Sub 印尼盾_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 印尼盾_ch.CheckedChanged
        If 美金_ch.Checked = True Then
            幣別 = " (USD)"
        ElseIf 台幣_ch.Checked = True Then
            幣別 = " (TWD)"
        ElseIf 人民幣_ch.Checked = True Then
            幣別 = " (RMB)"
        ElseIf 印尼盾_ch.Checked = True Then
            幣別 = " (RP)"
        End If
    End Sub

    ''' <summary>
    ''' Toggles the edit panel. Opening it resets the coordinate fields and the three NUD inputs,
    ''' sets read mode, and defaults ITEM numbering to uppercase Chinese numerals.
    ''' </summary>
    Private Sub 總表編輯()
        If 視窗2_pl.Visible = False Then
            視窗2_pl.Location = New Point(123, 58)
            視窗2_pl.Visible = True
            視窗2_pl.Top = -1
            視窗2_pl.BringToFront()

            目前選擇 = "讀取資料"
            座標_lb.Text = 目前選擇

            X_3_tb.Text = ""
            Y_3_tb.Text = ""

            NUD_01.Value = 0
            NUD_02.Value = 0
            NUD_03.Value = 0


            中文大寫1_ch.Checked = True
            中文小寫1_ch.Checked = False
            數字1_ch.Checked = False


            ' The leading blank entry lets a row have no item number. The other entries number 1
            ' to 20.
            ITEM1_cb.Items.Clear()
            ITEM1_cb.Items.Add("")
            ITEM1_cb.Items.Add("壹")
            ITEM1_cb.Items.Add("貳")
            ITEM1_cb.Items.Add("參")
            ITEM1_cb.Items.Add("肆")
            ITEM1_cb.Items.Add("伍")
            ITEM1_cb.Items.Add("陸")
            ITEM1_cb.Items.Add("柒")
            ITEM1_cb.Items.Add("捌")
            ITEM1_cb.Items.Add("玖")
            ITEM1_cb.Items.Add("拾")
            ITEM1_cb.Items.Add("拾壹")
            ITEM1_cb.Items.Add("拾貳")
            ITEM1_cb.Items.Add("拾參")
            ITEM1_cb.Items.Add("拾肆")
            ITEM1_cb.Items.Add("拾伍")
            ITEM1_cb.Items.Add("拾陸")
            ITEM1_cb.Items.Add("拾柒")
            ITEM1_cb.Items.Add("拾捌")
            ITEM1_cb.Items.Add("拾玖")
            ITEM1_cb.Items.Add("貳拾")

            視窗2_pl.BringToFront()
        Else
            視窗2_pl.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The three numbering-style handlers run on Click. Each keeps only its own box checked and
    ''' rebuilds ITEM1_cb, always starting with a blank entry.
    ''' </summary>
    Private Sub 中文大寫1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中文大寫1_ch.Click
        中文大寫1_ch.Checked = True
        中文小寫1_ch.Checked = False
        數字1_ch.Checked = False

        ITEM1_cb.Items.Clear()
        ITEM1_cb.Items.Add("")
        ITEM1_cb.Items.Add("壹")
        ITEM1_cb.Items.Add("貳")
        ITEM1_cb.Items.Add("參")
        ITEM1_cb.Items.Add("肆")
        ITEM1_cb.Items.Add("伍")
        ITEM1_cb.Items.Add("陸")
        ITEM1_cb.Items.Add("柒")
        ITEM1_cb.Items.Add("捌")
        ITEM1_cb.Items.Add("玖")
        ITEM1_cb.Items.Add("拾")
        ITEM1_cb.Items.Add("拾壹")
        ITEM1_cb.Items.Add("拾貳")
        ITEM1_cb.Items.Add("拾參")
        ITEM1_cb.Items.Add("拾肆")
        ITEM1_cb.Items.Add("拾伍")
        ITEM1_cb.Items.Add("拾陸")
        ITEM1_cb.Items.Add("拾柒")
        ITEM1_cb.Items.Add("拾捌")
        ITEM1_cb.Items.Add("拾玖")
        ITEM1_cb.Items.Add("貳拾")


    End Sub

    Private Sub 中文小寫1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中文小寫1_ch.Click
        中文大寫1_ch.Checked = False
        中文小寫1_ch.Checked = True
        數字1_ch.Checked = False

        ITEM1_cb.Items.Clear()
        ITEM1_cb.Items.Add("")
        ITEM1_cb.Items.Add("一")
        ITEM1_cb.Items.Add("二")
        ITEM1_cb.Items.Add("三")
        ITEM1_cb.Items.Add("四")
        ITEM1_cb.Items.Add("五")
        ITEM1_cb.Items.Add("六")
        ITEM1_cb.Items.Add("七")
        ITEM1_cb.Items.Add("八")
        ITEM1_cb.Items.Add("九")
        ITEM1_cb.Items.Add("十")
        ITEM1_cb.Items.Add("十一")
        ITEM1_cb.Items.Add("十二")
        ITEM1_cb.Items.Add("十三")
        ITEM1_cb.Items.Add("十四")
        ITEM1_cb.Items.Add("十五")
        ITEM1_cb.Items.Add("十六")
        ITEM1_cb.Items.Add("十七")
        ITEM1_cb.Items.Add("十八")
        ITEM1_cb.Items.Add("十九")
        ITEM1_cb.Items.Add("二十")

    End Sub

    Private Sub 數字1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 數字1_ch.Click
        中文大寫1_ch.Checked = False
        中文小寫1_ch.Checked = False
        數字1_ch.Checked = True

        ITEM1_cb.Items.Clear()
        ITEM1_cb.Items.Add("")
        ' Adds Integer items 1 to 30, not strings, unlike the Chinese lists, which stop at 20.
        For i As Integer = 1 To 30
            ITEM1_cb.Items.Add(i)
        Next

    End Sub

    ''' <summary>
    ''' Copies the chosen total line into the description and clears ITEM and unit. It then sets the
    ''' ITEM marker: "*" for Total and the two tax lines, "^" for any text starting with 管理費, and
    ''' "@" for Grand Total. 折價計算_bt_Click looks for the "@" marker.
    ''' </summary>
    Private Sub 合計項_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 合計項_cb.SelectedIndexChanged
        內容_tb.Text = 合計項_cb.Text
        ITEM1_cb.Text = ""
        單位_tb.Text = ""
        If 合計項_cb.Text = "合 計 Total" Or 合計項_cb.Text = "稅金 10% Tax" Or 合計項_cb.Text = "稅金 11% Tax" Then
            ITEM1_cb.Text = "*"
        ElseIf Strings.Left(合計項_cb.Text, 3) = "管理費" Then
            ITEM1_cb.Text = "^"
        ElseIf 合計項_cb.Text = "總計 Grand Total" Then
            ITEM1_cb.Text = "@"

        End If

    End Sub

    ''' <summary>
    ''' Opens or closes the edit panel and always hides 視窗3_pl and the profit view.
    ''' </summary>
    Private Sub 總表編輯_bt_Click(sender As Object, e As EventArgs) Handles 總表編輯_bt.Click
        總表編輯()
        視窗3_pl.Visible = False
        Set_報價明細表_dgv_利潤表關閉()
    End Sub

    ''' <summary>
    ''' 目前選擇 switches mode: clicking NUD_01 or NUD_02 selects reading, NUD_03 or 選擇_lb selects
    ''' writing, and 座標_lb shows the current mode.
    ''' </summary>
    Private Sub NUD_01_Click(sender As Object, e As EventArgs) Handles NUD_01.Click
        目前選擇 = "讀取資料"
        座標_lb.Text = 目前選擇
    End Sub

    Private Sub NUD_02_Click(sender As Object, e As EventArgs) Handles NUD_02.Click
        目前選擇 = "讀取資料"
        座標_lb.Text = 目前選擇

    End Sub

    Private Sub NUD_03_Click(sender As Object, e As EventArgs) Handles NUD_03.Click
        目前選擇 = "寫入資料"
        座標_lb.Text = 目前選擇

    End Sub

    Private Sub 選擇_lb_Click(sender As Object, e As EventArgs) Handles 選擇_lb.Click
        目前選擇 = "寫入資料"
        座標_lb.Text = 目前選擇

    End Sub

    ''' <summary>
    ''' Writes the panel fields into the row whose index is in 選擇項_tb, recalculates, and resets the
    ''' quantity to 1.
    ''' </summary>
    Private Sub 文字資料輸入1_bt_Click(sender As Object, e As EventArgs) Handles 文字資料輸入1_bt.Click

        If 選擇項_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先點選要輸入在總表的哪一行!!")
                Exit Sub
            Else
                MsgBox("Silakan klik baris mana yang akan ditulis di tabel ringkasan terlebih dahulu!!")
                Exit Sub
            End If
        End If

        Dim b As Integer
        ' The row index is converted implicitly from the text box, so non-numeric text raises a
        ' conversion error.
        b = 選擇項_tb.Text


        報價總表_dgv.Rows(b).Cells("ITEM").Value = ITEM1_cb.Text
        報價總表_dgv.Rows(b).Cells("UNIT").Value = 單位_tb.Text
        報價總表_dgv.Rows(b).Cells("REMARKS").Value = 備註_tb.Text
        報價總表_dgv.Rows(b).Cells("DESCRIPTION").Value = 內容_tb.Text

        ' A quantity that is not numeric is stored as 0, so the row still takes part in the
        ' recalculation.
        If IsNumeric(數量_tb.Text) = False Then
            報價總表_dgv.Rows(b).Cells("QTY").Value = 0
        Else
            報價總表_dgv.Rows(b).Cells("QTY").Value = 數量_tb.Text
        End If

        報價總表_dgv_自動計算()


        數量_tb.Text = "1"

    End Sub

    ''' <summary>
    ''' All ten digit buttons work the same way: they append their digit to 數值2_tb, or set it when
    ''' the box is empty.
    ''' </summary>
    Private Sub B1_bt_Click(sender As Object, e As EventArgs) Handles b1_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 1
        Else
            數值2_tb.Text = 1
        End If
    End Sub

    Private Sub B2_bt_Click(sender As Object, e As EventArgs) Handles b2_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 2
        Else
            數值2_tb.Text = 2
        End If
    End Sub

    Private Sub B3_bt_Click(sender As Object, e As EventArgs) Handles b3_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 3
        Else
            數值2_tb.Text = 3
        End If
    End Sub

    Private Sub B4_bt_Click(sender As Object, e As EventArgs) Handles b4_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 4
        Else
            數值2_tb.Text = 4
        End If
    End Sub

    Private Sub B5_bt_Click(sender As Object, e As EventArgs) Handles b5_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 5
        Else
            數值2_tb.Text = 5
        End If
    End Sub

    Private Sub B6_bt_Click(sender As Object, e As EventArgs) Handles b6_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 6
        Else
            數值2_tb.Text = 6
        End If
    End Sub

    Private Sub B7_bt_Click(sender As Object, e As EventArgs) Handles b7_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 7
        Else
            數值2_tb.Text = 7
        End If
    End Sub

    Private Sub B8_bt_Click(sender As Object, e As EventArgs) Handles b8_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 8
        Else
            數值2_tb.Text = 8
        End If
    End Sub

    Private Sub B9_bt_Click(sender As Object, e As EventArgs) Handles b9_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 9
        Else
            數值2_tb.Text = 9
        End If
    End Sub

    Private Sub B0_bt_Click(sender As Object, e As EventArgs) Handles b0_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 0
        Else
            數值2_tb.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' On an empty entry it writes "0." so the number never starts with a bare point.
    ''' </summary>
    Private Sub 小數點_bt_Click(sender As Object, e As EventArgs) Handles 小數點_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & "."
        Else
            數值2_tb.Text = "0."
        End If
    End Sub

    Private Sub 倒退_bt_Click(sender As Object, e As EventArgs) Handles 倒退_bt.Click
        ' Drops the last typed character, e.g. 123 becomes 12.
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = Strings.Left(數值2_tb.Text, Len(數值2_tb.Text) - 1)

        ElseIf 數值2_tb.Text = "" And 數值1_tb.Text <> "" Then
            ' With no pending entry, the backspace trims the stored first operand instead.
            Dim w As Integer
            w = Len(數值1_tb.Text)
            數值1_tb.Text = Strings.Left(數值1_tb.Text, w - 1)
        Else

            數值2_tb.Text = ""

        End If
    End Sub

    ''' <summary>
    ''' First triggers 等於_bt's Click handler. A lone entry then moves into 數值1_tb. If both values
    ''' are present they are divided at once, so "12" then "4" leaves "3" in 數值1_tb. Val reads text
    ''' that is not numeric as 0.
    ''' </summary>
    Private Sub 除_bt_Click(sender As Object, e As EventArgs) Handles 除_bt.Click

        等於_bt.PerformClick()


        If 數值2_tb.Text <> "" And 數值1_tb.Text = "" Then
            數值1_tb.Text = 數值2_tb.Text
            數值2_tb.Text = ""
        End If

        If 數值2_tb.Text <> "" And 數值1_tb.Text <> "" Then
            數值1_tb.Text = Val(數值1_tb.Text) / Val(數值2_tb.Text)
            數值2_tb.Text = ""
        End If
        計算式_tb.Text = "/"

    End Sub

    ''' <summary>
    ''' Same flow as division: an entry of 5 against a stored 3 leaves 15 in 數值1_tb, and the
    ''' operator shown becomes "X".
    ''' </summary>
    Private Sub 乘_bt_Click(sender As Object, e As EventArgs) Handles 乘_bt.Click

        等於_bt.PerformClick()

        If 數值2_tb.Text <> "" And 數值1_tb.Text = "" Then
            數值1_tb.Text = 數值2_tb.Text
            數值2_tb.Text = ""
        End If

        If 數值2_tb.Text <> "" And 數值1_tb.Text <> "" Then
            數值1_tb.Text = Val(數值2_tb.Text) * Val(數值1_tb.Text)
            數值2_tb.Text = ""
        End If
        計算式_tb.Text = "X"
    End Sub


End Class
