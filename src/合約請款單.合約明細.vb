' Keeps the amounts on a contract billing form consistent while they are edited, and stores the
' contract's staged payment breakdown in the database. Change handlers work out the pre-tax
' amount, the tax and the tax-inclusive total from whichever of NUD1 or NUD3 the mode boxes
' enable. They spread the total over five stage percentages and link the claim share, claim amount
' and claim total through chained events. Each stage percentage handler refreshes the 工程款6 total
' and that stage's amount only. The buttons check the input, set the shared PA, PA1, PA2, PA3, NU1
' and NU2 values, and then call SQL_ routines, so those values must be set before each call.
Imports HX_VALMELOR_ERP_SYS.全域變數
Partial Public Class 合約請款單
    Inherits System.Windows.Forms.Form

    '套用NUD3
    Private Sub NUD3_ValueChanged(sender As Object, e As EventArgs) Handles NUD3.ValueChanged
        ' This runs in tax-inclusive mode only. Because the click handlers clear CH1 whenever CH2
        ' is checked, the write to NUD1 below does not come back through NUD1_ValueChanged.
        If CH2.Checked Then
            ' The rate is chosen by matching the exact label text, so any other text, an empty
            ' label included, takes the 11% branch.
            If 稅額顯示_lb.Text = "PPN 10%稅額 = Rp. " Then
                ' The tax is taken out of a total that already includes it: at 10%, NUD3 =
                ' 1,100,000 gives NUD2 = 1,100,000 / 110 * 10 = 100,000.
                NUD2.Value = (NUD3.Value / 110) * 10
            Else
                ' At 11%, NUD3 = 1,110,000 gives NUD2 = 110,000, which leaves NUD1 = 1,000,000.
                NUD2.Value = (NUD3.Value / 111) * 11
            End If
            ' Below, each stage amount is its 工程款 percentage of NUD3 (30% of 1,110,000 is
            ' 333,000), and 金額6 is the sum of the five.
            NUD1.Value = NUD3.Value - NUD2.Value

            金額1_und.Value = (NUD3.Value / 100) * 工程款1_nud.Value
            金額2_und.Value = (NUD3.Value / 100) * 工程款2_nud.Value
            金額3_und.Value = (NUD3.Value / 100) * 工程款3_nud.Value
            金額4_und.Value = (NUD3.Value / 100) * 工程款4_nud.Value
            金額5_und.Value = (NUD3.Value / 100) * 工程款5_nud.Value
            金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
        End If
    End Sub
    '套用NUD3
    Private Sub NUD1_ValueChanged(sender As Object, e As EventArgs) Handles NUD1.ValueChanged
        ' Pre-tax entry mode. The label picks the rate, as in NUD3_ValueChanged.
        If CH1.Checked Then
            ' 1,000,000 pre-tax gives 100,000 tax and 1,100,000 in NUD3 at 10%.
            If 稅額顯示_lb.Text = "PPN 10%稅額 = Rp. " Then
                ' Pre-tax mode adds the rate on top, the reverse of the split in
                ' NUD3_ValueChanged.
                NUD2.Value = (NUD1.Value / 100) * 10
            Else
                NUD2.Value = (NUD1.Value / 100) * 11
            End If
            ' NUD3 is disabled in this mode but is still written here. The stage amounts then
            ' follow the new total in the same way as in tax-inclusive mode.
            NUD3.Value = NUD1.Value + NUD2.Value

            金額1_und.Value = (NUD3.Value / 100) * 工程款1_nud.Value
            金額2_und.Value = (NUD3.Value / 100) * 工程款2_nud.Value
            金額3_und.Value = (NUD3.Value / 100) * 工程款3_nud.Value
            金額4_und.Value = (NUD3.Value / 100) * 工程款4_nud.Value
            金額5_und.Value = (NUD3.Value / 100) * 工程款5_nud.Value
            金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
        End If
    End Sub

    ''' <summary>
    ''' This handles Click rather than CheckedChanged and forces CH1 on even when the click would
    ''' toggle it off. After a click on either box, one mode is checked and the other is cleared.
    ''' </summary>
    Private Sub CH1_CheckedChanged(sender As Object, e As EventArgs) Handles CH1.Click
        CH1.Checked = True
        CH2.Checked = False
        ' Only the enabled box takes input; the other is derived by its own ValueChanged handler.
        NUD1.Enabled = True
        NUD3.Enabled = False
    End Sub

    ''' <summary>
    ''' Mirrors CH1's handler and selects tax-inclusive entry through NUD3.
    ''' </summary>
    Private Sub CH2_CheckedChanged(sender As Object, e As EventArgs) Handles CH2.Click
        CH1.Checked = False
        CH2.Checked = True
        NUD1.Enabled = False
        NUD3.Enabled = True
    End Sub

    '套用NUD3
    Private Sub 工程款1_nud_ValueChanged(sender As Object, e As EventArgs) Handles 工程款1_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額1_und.Value = (NUD3.Value / 100) * 工程款1_nud.Value
        金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
    End Sub
    '套用NUD3
    Private Sub 工程款2_nud_ValueChanged(sender As Object, e As EventArgs) Handles 工程款2_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額2_und.Value = (NUD3.Value / 100) * 工程款2_nud.Value
        金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
    End Sub
    '套用NUD3
    Private Sub 工程款3_nud_ValueChanged(sender As Object, e As EventArgs) Handles 工程款3_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額3_und.Value = (NUD3.Value / 100) * 工程款3_nud.Value
        金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
    End Sub
    '套用NUD3
    Private Sub 工程款4_nud_ValueChanged(sender As Object, e As EventArgs) Handles 工程款4_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額4_und.Value = (NUD3.Value / 100) * 工程款4_nud.Value
        金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
    End Sub
    '套用NUD3
    Private Sub 工程款5_nud_ValueChanged(sender As Object, e As EventArgs) Handles 工程款5_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額5_und.Value = (NUD3.Value / 100) * 工程款5_nud.Value
        金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
    End Sub

    ''' <summary>
    ''' NUD6 is the sum of NUD4 and NUD5, so a change to either one refreshes it.
    ''' </summary>
    Private Sub NUD4_ValueChanged(sender As Object, e As EventArgs) Handles NUD4.ValueChanged
        NUD6.Value = NUD4.Value + NUD5.Value
    End Sub

    Private Sub NUD5_ValueChanged(sender As Object, e As EventArgs) Handles NUD5.ValueChanged
        NUD6.Value = NUD4.Value + NUD5.Value
    End Sub

    ''' <summary>
    ''' The claim amount is the share's percentage of the pre-tax NUD1: 30 with 1,000,000 gives
    ''' 300,000. That write fires 請款金額_nud_ValueChanged, which then updates the claim total.
    ''' </summary>
    Private Sub 比例_nud_ValueChanged(sender As Object, e As EventArgs) Handles 比例_nud.ValueChanged
        請款金額_nud.Value = (NUD1.Value / 100) * 比例_nud.Value
    End Sub

    ''' <summary>
    ''' The tax is added on top at 稅金_nud percent: 500,000 at 11 gives 555,000.
    ''' </summary>
    Private Sub 稅金_nud_ValueChanged(sender As Object, e As EventArgs) Handles 稅金_nud.ValueChanged
        請款總額_nud.Value = (請款金額_nud.Value / 100) * 稅金_nud.Value + 請款金額_nud.Value
    End Sub

    ''' <summary>
    ''' With no pre-tax amount in NUD1 the share is left as it is. A claim above the contract
    ''' amount shows as 100%.
    ''' </summary>
    Private Sub 請款金額_nud_ValueChanged(sender As Object, e As EventArgs) Handles 請款金額_nud.ValueChanged
        ' The zero test also keeps the Decimal division below from having a zero divisor, which
        ' would throw. The claim total on the last line is updated in every branch.
        If NUD1.Value = 0 Then
        ElseIf (請款金額_nud.Value / NUD1.Value) * 100 > 100 Then
            比例_nud.Value = 100
        Else
            比例_nud.Value = (請款金額_nud.Value / NUD1.Value) * 100
        End If
        請款總額_nud.Value = (請款金額_nud.Value / 100) * 稅金_nud.Value + 請款金額_nud.Value
    End Sub

    ''' <summary>
    ''' Reverses the total formula: 555,000 / (100 + 11) * 100 gives back 500,000. NumericUpDown
    ''' raises ValueChanged only when the value really changes, so the amount and total handlers
    ''' stop once their values agree.
    ''' </summary>
    Private Sub 請款總額_nud_ValueChanged(sender As Object, e As EventArgs) Handles 請款總額_nud.ValueChanged
        請款金額_nud.Value = (請款總額_nud.Value / (100 + 稅金_nud.Value)) * 100
    End Sub

    ''' <summary>
    ''' Choosing a stage copies that stage's percentage into 比例_nud, whose handler then sets the
    ''' claim amount and total. It also fills the claim text and sets the two checkboxes: stage 四
    ''' ticks both, stage 五 only 報告移交單_ch, and the others neither.
    ''' </summary>
    Private Sub 請款期數_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 請款期數_cb.SelectedIndexChanged
        ' Empty text resets only the share to 0 and leaves the text and checkboxes as they are;
        ' text other than 一 to 五 changes nothing.
        If 請款期數_cb.Text = "" Then
            比例_nud.Value = 0
        ElseIf 請款期數_cb.Text = "一" Then
            比例_nud.Value = 工程款1_nud.Value
            請款內容_tb.Text = "Prepayments  預付款"
            主頁明細_ch.Checked = False
            報告移交單_ch.Checked = False
        ElseIf 請款期數_cb.Text = "二" Then
            比例_nud.Value = 工程款2_nud.Value
            請款內容_tb.Text = "Material Cost Application  材料到貨款"
            主頁明細_ch.Checked = False
            報告移交單_ch.Checked = False
        ElseIf 請款期數_cb.Text = "三" Then
            比例_nud.Value = 工程款3_nud.Value
            請款內容_tb.Text = "Installation Fee Application  施工請款 "
            主頁明細_ch.Checked = False
            報告移交單_ch.Checked = False
        ElseIf 請款期數_cb.Text = "四" Then
            比例_nud.Value = 工程款4_nud.Value
            請款內容_tb.Text = "Final Acceptance  驗收款 "
            主頁明細_ch.Checked = True
            報告移交單_ch.Checked = True
        ElseIf 請款期數_cb.Text = "五" Then
            比例_nud.Value = 工程款5_nud.Value
            請款內容_tb.Text = "Assure  保留款 "
            主頁明細_ch.Checked = False
            報告移交單_ch.Checked = True
        End If
    End Sub

    Private Sub 新增資料_bt_Click(sender As Object, e As EventArgs) Handles 新增資料_bt.Click
        ' The contract number becomes PA, the key for the save, the insert and the reloads.
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("資訊不夠，無法生成明細!!")
            Else
                MsgBox("Tidak cukup informasi untuk menghasilkan detail!!")
            End If
            Exit Sub
        End If

        ' 工程款6 is the sum of the five stage percentages, so the breakdown must cover exactly 100%,
        ' for example 30+30+30+5+5.
        If 工程款6_nud.Value <> 100 Then
            If 系統語言 = "繁體中文" Then
                MsgBox("工程款估驗 不等於 100%!!")
            Else
                MsgBox("Penilaian biaya proyek tidak sama dengan 100%!!")
            End If
            Exit Sub
        End If

        ' PA must hold the contract number before 合約明細存檔, which sets only PA1 to NU2 itself.
        PA = 合約編號_tb.Text
        合約明細存檔()

        ' The limit message is chosen once in the current language so that every tab branch can
        ' show it.
        Dim 訊息 As String
        If 系統語言 = "繁體中文" Then
            訊息 = "合約工期款項細分不可大於10筆!!"
        Else
            訊息 = "Pembagian pembayaran durasi kontrak tidak boleh lebih dari 10 !!"
        End If

        ' Tabs 0 to 4 map to stages "1" to "5". The new item number follows the stage's highest.
        ' Each stage holds at most 10 rows.
        If TabControl2.SelectedIndex = 0 Then
            If 第1期_dgv.Rows.Count = 10 Then
                MsgBox(訊息)
            Else
                PA1 = "1"
                ' Tabs 0 to 4 read ds7 to ds11. On an empty table Compute returns DBNull, whose
                ' ToString is empty, and Val of that is 0, so a stage's first item is 1; items 1,
                ' 2 and 4 give 5.
                PA2 = Val(ds7.Tables(0).Compute("MAX(細項)", "").ToString) + 1
                ' PA, PA1 and PA2 are all set before this call.
                SQL_合約明細新增()
            End If
        ElseIf TabControl2.SelectedIndex = 1 Then
            If 第2期_dgv.Rows.Count = 10 Then
                MsgBox(訊息)
            Else
                PA1 = "2"
                PA2 = Val(ds8.Tables(0).Compute("MAX(細項)", "").ToString) + 1
                SQL_合約明細新增()
            End If
        ElseIf TabControl2.SelectedIndex = 2 Then
            If 第3期_dgv.Rows.Count = 10 Then
                MsgBox(訊息)
            Else
                PA1 = "3"
                PA2 = Val(ds9.Tables(0).Compute("MAX(細項)", "").ToString) + 1
                SQL_合約明細新增()
            End If
        ElseIf TabControl2.SelectedIndex = 3 Then
            If 第4期_dgv.Rows.Count = 10 Then
                MsgBox(訊息)
            Else
                PA1 = "4"
                PA2 = Val(ds10.Tables(0).Compute("MAX(細項)", "").ToString) + 1
                SQL_合約明細新增()
            End If
        ElseIf TabControl2.SelectedIndex = 4 Then
            If 第5期_dgv.Rows.Count = 10 Then
                MsgBox(訊息)
            Else
                PA1 = "5"
                PA2 = Val(ds11.Tables(0).Compute("MAX(細項)", "").ToString) + 1
                SQL_合約明細新增()
            End If
        End If

        ' All five grids are reloaded whichever tab changed, with PA1 set to each stage before its
        ' Set_ call. The confirmation still appears after a branch that only showed the limit
        ' message.
        PA = 合約編號_tb.Text
        PA1 = "1"
        Set_合約明細1()
        PA1 = "2"
        Set_合約明細2()
        PA1 = "3"
        Set_合約明細3()
        PA1 = "4"
        Set_合約明細4()
        PA1 = "5"
        Set_合約明細5()
        MsgBox("新增完成!!")
    End Sub

    Private Sub 刪除資料_bt_Click(sender As Object, e As EventArgs) Handles 刪除資料_bt.Click

        ' Deleting also needs a selected item, whose number is taken from the text of 明細選項_bt.
        If 合約編號_tb.Text = "" Or 明細選項_bt.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("資訊不夠，無法生成明細!!")
            Else
                MsgBox("Tidak cukup informasi untuk menghasilkan detail!!")
            End If
            Exit Sub
        End If

        ' Deleting is refused under the same 100% rule as adding.
        If 工程款6_nud.Value <> 100 Then
            If 系統語言 = "繁體中文" Then
                MsgBox("工程款估驗 不等於 100%!!")
            Else
                MsgBox("Penilaian biaya proyek tidak sama dengan 100%!!")
            End If
            Exit Sub
        End If

        PA = 合約編號_tb.Text
        ' Unsaved grid edits are written first, as in 新增資料_bt_Click.
        合約明細存檔()

        If TabControl2.SelectedIndex = 0 Then
            PA1 = "1"
            ' The item number is passed as the button's text just as it stands.
            PA2 = 明細選項_bt.Text
            Call SQL_合約明細刪除()
        ElseIf TabControl2.SelectedIndex = 1 Then
            PA1 = "2"
            PA2 = 明細選項_bt.Text
            Call SQL_合約明細刪除()
        ElseIf TabControl2.SelectedIndex = 2 Then
            PA1 = "3"
            PA2 = 明細選項_bt.Text
            Call SQL_合約明細刪除()
        ElseIf TabControl2.SelectedIndex = 3 Then
            PA1 = "4"
            PA2 = 明細選項_bt.Text
            Call SQL_合約明細刪除()
        ElseIf TabControl2.SelectedIndex = 4 Then
            PA1 = "5"
            PA2 = 明細選項_bt.Text
            Call SQL_合約明細刪除()
        End If
        PA = 合約編號_tb.Text
        PA1 = "1"
        Set_合約明細1()
        PA1 = "2"
        Set_合約明細2()
        PA1 = "3"
        Set_合約明細3()
        PA1 = "4"
        Set_合約明細4()
        PA1 = "5"
        Set_合約明細5()

        MsgBox("刪除完成!!")
    End Sub

    ''' <summary>
    ''' Saves the grid edits without checking the contract number or the 100% total.
    ''' </summary>
    Private Sub 存檔_tb_Click(sender As Object, e As EventArgs) Handles 存檔_tb.Click
        PA = 合約編號_tb.Text
        合約明細存檔()
        If 系統語言 = "繁體中文" Then
            MsgBox("存檔完成!!")
        Else
            MsgBox("Arsip selesai!!")
        End If
    End Sub

    ''' <summary>
    ''' Writes back every row of the five stage grids, one SQL_合約明細修改 call per row. Each pass sets
    ''' PA1 to the stage and fills PA2, PA3, NU1 and NU2 from the row's 細項, 內容, 比例 and 金額 cells, so
    ''' those column names must exist or the cell lookup throws. PA is not set here; callers set it
    ''' first.
    ''' </summary>
    Private Sub 合約明細存檔()
        For i1 = 0 To 第1期_dgv.Rows.Count - 1
            PA1 = "1"
            PA2 = 第1期_dgv.Rows(i1).Cells("細項").Value
            PA3 = 第1期_dgv.Rows(i1).Cells("內容").Value
            NU1 = 第1期_dgv.Rows(i1).Cells("比例").Value
            NU2 = 第1期_dgv.Rows(i1).Cells("金額").Value
            Call SQL_合約明細修改()
        Next
        For i2 = 0 To 第2期_dgv.Rows.Count - 1
            PA1 = "2"
            PA2 = 第2期_dgv.Rows(i2).Cells("細項").Value
            PA3 = 第2期_dgv.Rows(i2).Cells("內容").Value
            NU1 = 第2期_dgv.Rows(i2).Cells("比例").Value
            NU2 = 第2期_dgv.Rows(i2).Cells("金額").Value
            Call SQL_合約明細修改()
        Next
        For i3 = 0 To 第3期_dgv.Rows.Count - 1
            PA1 = "3"
            PA2 = 第3期_dgv.Rows(i3).Cells("細項").Value
            PA3 = 第3期_dgv.Rows(i3).Cells("內容").Value
            NU1 = 第3期_dgv.Rows(i3).Cells("比例").Value
            NU2 = 第3期_dgv.Rows(i3).Cells("金額").Value
            Call SQL_合約明細修改()
        Next
        For i4 = 0 To 第4期_dgv.Rows.Count - 1
            PA1 = "4"
            PA2 = 第4期_dgv.Rows(i4).Cells("細項").Value
            PA3 = 第4期_dgv.Rows(i4).Cells("內容").Value
            NU1 = 第4期_dgv.Rows(i4).Cells("比例").Value
            NU2 = 第4期_dgv.Rows(i4).Cells("金額").Value
            Call SQL_合約明細修改()
        Next
        For i5 = 0 To 第5期_dgv.Rows.Count - 1
            PA1 = "5"
            PA2 = 第5期_dgv.Rows(i5).Cells("細項").Value
            PA3 = 第5期_dgv.Rows(i5).Cells("內容").Value
            NU1 = 第5期_dgv.Rows(i5).Cells("比例").Value
            NU2 = 第5期_dgv.Rows(i5).Cells("金額").Value
            Call SQL_合約明細修改()
        Next
    End Sub

    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        ' PA carries the search text into Set_合約清單 and replaces any contract number it held.
        PA = 關鍵字搜尋_tb.Text
        Set_合約清單()
    End Sub

    Private Sub 開新的請款單_bt_Click(sender As Object, e As EventArgs) Handles 開新的請款單_bt.Click
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇合約!!")
            Else
                MsgBox("Silakan pilih kontrak terlebih dahulu!!")
            End If
            Exit Sub
        End If
        Call SQL_請款單_最後一筆資料()
        If dr.Read() Then
            ' Only the last nine characters are parsed, so HP000000041 yields 41. Characters that
            ' are not numeric make Double.Parse throw.
            EDR = Double.Parse(Microsoft.VisualBasic.Right(dr("請款編號").ToString(), 9))
        Else
            EDR = 0
        End If
        conn.Close()

        ' With no stored claim EDR starts at 0, so the first number is HP000000001. Otherwise 41
        ' becomes 42, falls in the 10 to 99 branch, and gives HP000000042.
        EDR += 1
        If EDR < 10 Then
            ESTR = "HP00000000" & EDR  '連接字串
        ElseIf EDR > 9 And EDR < 100 Then
            ESTR = "HP0000000" & EDR
        ElseIf EDR > 99 And EDR < 1000 Then
            ESTR = "HP000000" & EDR
        ElseIf EDR > 999 And EDR < 10000 Then
            ESTR = "HP00000" & EDR
        ElseIf EDR > 9999 And EDR < 100000 Then
            ESTR = "HP0000" & EDR
        ElseIf EDR > 99999 And EDR < 1000000 Then
            ESTR = "HP000" & EDR
        ElseIf EDR > 999999 And EDR < 10000000 Then
            ESTR = "HP00" & EDR
        ElseIf EDR > 9999999 And EDR < 100000000 Then
            ESTR = "HP0" & EDR
        ElseIf EDR > 99999999 Then
            ' Above 99,999,999 no zeros are added, and past 999,999,999 the number grows beyond
            ' nine digits. The form then resets for a new claim, with the tax at 11 and the share
            ' at 0.
            ESTR = "HP" & EDR
        End If

        請款單號_tb.Text = ESTR
        請款期數_cb.Text = ""
        比例_nud.Value = 0
        稅金_nud.Value = 11
        付款期限_cb.Text = ""
        申請日期_dtp.Value = Today
    End Sub

End Class
