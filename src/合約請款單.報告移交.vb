' Saves and deletes invoice rows for the chosen contract, and fills a movable handover-report
' panel for installments 四 and 五. The save handler checks the inputs in a fixed order and copies
' them into the shared fields PA through PA10. The reader dr, filled by SQL_請款單_最後一筆資料1, then
' decides which SQL call runs. After a save or a delete, Set_請款清單 and 請款計算 refresh the list.
' 報告移交計算 fills the report through 報告移交, and the three mouse handlers share OldX, OldY and drag to
' move the panel.
Partial Public Class 合約請款單
    Inherits System.Windows.Forms.Form

    Private Sub 存檔_bt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 存檔_bt.Click

        ' The checks stop at the first empty field. Each message is in Traditional Chinese when
        ' 系統語言 is "繁體中文" and in Indonesian otherwise.
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇合約!!")
            Else
                MsgBox("Silakan pilih kontrak terlebih dahulu!!")
            End If
            Exit Sub
        End If
        If 請款單號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先案開新請款單或是選擇舊請款單!!")
            Else
                MsgBox("Silahkan pilih buka invoice baru atau pilih invoice lama dulu!!")
            End If
            Exit Sub
        End If
        If 請款期數_cb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇請款期數!!")
            Else
                MsgBox("Silahkan pilih yang mana!!")
            End If
            Exit Sub
        End If

        ' Only a zero request amount is refused here. Tax, total and proportion are not checked
        ' before saving.
        If 請款金額_nud.Value = 0 Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請款金額不可為零!!")
            Else
                MsgBox("Jumlah yang diminta tidak boleh nol!!")
            End If
            Exit Sub
        End If
        If 付款期限_cb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有指定付款期限!!")
            Else
                MsgBox("Tidak ada batas waktu pembayaran yang ditentukan!!")
            End If
            Exit Sub
        End If

        ' The SQL calls below take no arguments, so these shared fields are set first. The date is
        ' stored as yyyy/MM/dd text.
        PA = 合約編號_tb.Text
        PA1 = 請款單號_tb.Text
        PA2 = 請款期數_cb.Text
        PA3 = 請款內容_tb.Text
        PA4 = 請款金額_nud.Value
        PA5 = 稅金_nud.Value
        PA6 = 付款期限_cb.Text
        PA7 = Format(申請日期_dtp.Value, "yyyy/MM/dd")
        PA8 = 其他意見_tb.Text
        PA9 = 請款總額_nud.Value
        PA10 = 比例_nud.Value

        ' If dr.Read returns a row, SQL_請款單_修改 runs with no remaining-amount check. If no row is
        ' returned, the insert path runs.
        SQL_請款單_最後一筆資料1()
        If dr.Read Then
            SQL_請款單_修改()
        Else
            ' An insert is refused when the amount exceeds ANUD5.Value. For example, 5000 against
            ' a remaining 3000 shows the warning and calls nothing.
            If 請款金額_nud.Value > ANUD5.Value Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("請款單大於剩餘款，無法新增請款單!!")
                Else
                    MsgBox("Permintaan lebih besar dari jumlah yang tersisa dan tidak dapat ditambahkan!!")
                End If
            Else
                SQL_請款單_新增()
            End If

        End If
        ' This refresh and the completion message run on every path past the checks, including the
        ' refused insert.
        Set_請款清單()
        請款計算()

        If 系統語言 = "繁體中文" Then
            MsgBox("存檔完成!!")
        Else
            MsgBox("Arsip selesai!!")
        End If
    End Sub
    Private Sub 刪除_bt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刪除_bt.Click


        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇合約!!")
            Else
                MsgBox("Silakan pilih kontrak terlebih dahulu!!")
            End If
            Exit Sub
        End If
        If 請款單號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇請款單!!")
            Else
                MsgBox("Silakan pilih faktur terlebih dahulu!!")
            End If
            Exit Sub
        End If
        ' Delete needs only the contract and invoice number, and sets only PA1 before its call.
        PA1 = 請款單號_tb.Text
        SQL_請款單_刪除()
        Set_請款清單()
        請款計算()
        If 系統語言 = "繁體中文" Then
            MsgBox("合約請款單刪除完成!!")
        Else
            MsgBox("hapus selesai!!")
        End If
    End Sub

    Private Sub 報告移交()

        ' In the yyyy/MM/dd text, characters 1–4 are the year, 6–7 the month and 9–10 the day.
        ' Right 2 gives the day and Left 4 gives the year.
        B02_tb.Text = Strings.Right(Format(Today, "yyyy/MM/dd"), 2)
        B04_tb.Text = Strings.Left(Format(Today, "yyyy/MM/dd"), 4)
        ' The two-digit month maps to Indonesian abbreviations such as Mei, Agu, Okt and Des. The
        ' If chain is exhaustive because Format always yields "01" to "12".
        If Mid(Format(Today, "yyyy/MM/dd"), 6, 2) = "01" Then
            B03_tb.Text = "Jan"
        ElseIf Mid(Format(Today, "yyyy/MM/dd"), 6, 2) = "02" Then
            B03_tb.Text = "Feb"
        ElseIf Mid(Format(Today, "yyyy/MM/dd"), 6, 2) = "03" Then
            B03_tb.Text = "Mar"
        ElseIf Mid(Format(Today, "yyyy/MM/dd"), 6, 2) = "04" Then
            B03_tb.Text = "Apr"
        ElseIf Mid(Format(Today, "yyyy/MM/dd"), 6, 2) = "05" Then
            B03_tb.Text = "Mei"
        ElseIf Mid(Format(Today, "yyyy/MM/dd"), 6, 2) = "06" Then
            B03_tb.Text = "Jun"
        ElseIf Mid(Format(Today, "yyyy/MM/dd"), 6, 2) = "07" Then
            B03_tb.Text = "Jul"
        ElseIf Mid(Format(Today, "yyyy/MM/dd"), 6, 2) = "08" Then
            B03_tb.Text = "Agu"
        ElseIf Mid(Format(Today, "yyyy/MM/dd"), 6, 2) = "09" Then
            B03_tb.Text = "Sep"
        ElseIf Mid(Format(Today, "yyyy/MM/dd"), 6, 2) = "10" Then
            B03_tb.Text = "Okt"
        ElseIf Mid(Format(Today, "yyyy/MM/dd"), 6, 2) = "11" Then
            B03_tb.Text = "Nov"
        ElseIf Mid(Format(Today, "yyyy/MM/dd"), 6, 2) = "12" Then
            B03_tb.Text = "Des"
        End If
        ' The same date and customer values are copied into several boxes so they appear in each
        ' place on the report.
        B36_tb.Text = B02_tb.Text
        B37_tb.Text = B03_tb.Text
        B38_tb.Text = B04_tb.Text
        B07_tb.Text = 客戶名稱_tb.Text
        B30_tb.Text = 客戶名稱_tb.Text
        B42_tb.Text = 客戶名稱_tb.Text
        B22_tb.Text = 合約編號_tb.Text
        B23_tb.Text = 工程名稱_英_tb.Text

        ' The company name depends only on the first seven characters of the contract number. Any
        ' other prefix, including a shorter number, gets the second name.
        If Strings.Left(合約編號_tb.Text, 7) = "MIVETRO" Then
            B12_tb.Text = "CV CONTOSO TEKNIK"
            B43_tb.Text = "CV CONTOSO TEKNIK"
        Else
            B12_tb.Text = "CV FABRIKAM KONSTRUKSI"
            B43_tb.Text = "CV FABRIKAM KONSTRUKSI"
        End If
    End Sub
    Private Sub 報告移交計算()
        '報告移交單頁面運算
        If 請款期數_cb.Text = "四" Then
            Dim a As Integer = 0
            ' Sums 比例 over every row except those of installment 五. For example, rows of 30, 30,
            ' 35 and a 五 row of 5 give 95%. Because a is Integer, each running sum is stored as a
            ' whole number.
            For i = 0 To 請款單_dgv.Rows.Count - 1
                If 請款單_dgv("期數", i).Value.ToString <> "五" Then
                    a = a + 請款單_dgv("比例", i).Value
                End If
            Next
            B32_tb.Text = "Pihak kesatu (I) telah memeriksa hasil pekerjaan Pihak kedua (II)  yang telah selesai dikerjakan sesuai dengan kontrak."
            A01_lb.Text = "BERITA ACARA SERAH TERIMA PERTAMA"
            B31_tb.Text = "Penagihan Invoice Pelunasan " + a.ToString + "%"
            報告移交()
            ' Installment 四 shows these boxes and 五 hides them, so switching between the two
            ' restores the right layout.
            B19_tb.Visible = True
            B27_tb.Visible = True
            B28_tb.Visible = True
            B29_tb.Visible = True
            B33_tb.Visible = True
            B44_tb.Visible = True
            B45_tb.Visible = True
            B46_tb.Visible = True
            報告移交單_ch.Enabled = True
        ElseIf 請款期數_cb.Text = "五" Then
            B32_tb.Text = "Pihak kesatu (I) telah memeriksa hasil pekerjaan Pihak kedua (II)  yang telah selesai dikerjakan dan dinyatakan 100% selesai dalam masa garansi."
            A01_lb.Text = "BERITA ACARA SERAH TERIMA KEDUA"
            B31_tb.Text = "Penagihan Invoice Pelunasan " + "100%"
            報告移交()
            B19_tb.Visible = False
            B27_tb.Visible = False
            B28_tb.Visible = False
            B29_tb.Visible = False
            B33_tb.Visible = False
            B44_tb.Visible = False
            B45_tb.Visible = False
            B46_tb.Visible = False
            報告移交單_ch.Enabled = True
        Else
            視窗2_pl.Visible = False
            報告移交單_ch.Enabled = False
            報告移交單_ch.Checked = False
        End If
    End Sub
    Private Sub 報告移交_bt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 報告移交_bt.Click
        ' The button toggles the panel. Opening it moves the panel to (261, 19) and recomputes the
        ' report. Any installment other than 四 or 五 keeps the panel hidden and unchecks the report
        ' checkbox.
        If Not 視窗2_pl.Visible Then
            視窗2_pl.BringToFront()
            If 請款期數_cb.Text = "四" Then
                視窗2_pl.Location = New Point(261, 19)
                視窗2_pl.Visible = True
                報告移交計算()
            ElseIf 請款期數_cb.Text = "五" Then
                視窗2_pl.Location = New Point(261, 19)
                視窗2_pl.Visible = True
                報告移交計算()
            Else
                視窗2_pl.Visible = False
                報告移交單_ch.Checked = False
                If 系統語言 = "繁體中文" Then
                    MsgBox("所選請款期數，無法列印報告移交單!!")
                Else
                    MsgBox("Periode pengambilan yang dipilih tidak dapat mencetak slip serah terima laporan!!")
                End If
            End If
        Else
            視窗2_pl.Visible = False
        End If
    End Sub
    Private Sub CanceL2_bt_Click(sender As Object, e As EventArgs) Handles CanceL2_bt.Click
        ' Unlike the report button, this toggle reopens the panel without recomputing it or
        ' checking the installment.
        If Not 視窗2_pl.Visible Then
            視窗2_pl.Visible = True
            視窗2_pl.BringToFront()
        Else
            視窗2_pl.Visible = False
        End If
    End Sub

    Private Sub 視窗2_pl_MouseDown(sender As Object, e As MouseEventArgs) Handles 視窗2_pl.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then ' 只有滑鼠左鍵
            ' e.X and e.Y are relative to the panel. Because the panel moves with the cursor, each
            ' MouseMove offset is measured from this same grab point.
            OldX = e.X
            OldY = e.Y
            drag = True
        End If
    End Sub

    Private Sub 視窗2_pl_MouseMove(sender As Object, e As MouseEventArgs) Handles 視窗2_pl.MouseMove
        ' Shifting by the cursor's offset from the grab point keeps that point under the cursor.
        If drag Then ' 拖曳中
            視窗2_pl.Left = 視窗2_pl.Left + e.X - OldX
            視窗2_pl.Top = 視窗2_pl.Top + e.Y - OldY
        End If
    End Sub


    Private Sub 縮放2_bt_Click(sender As Object, e As EventArgs) Handles 縮放2_bt.Click
        Dim Bigger As Integer, Smaller As Integer
        Bigger = 合約_dgv.Size.Width
        Smaller = 合約_dgv.Size.Height
        ' 放大 records the current state, so each click reverses the last one. Widening by 400 also
        ' shows the 工程名稱_中 column, and narrowing hides it.
        If 放大 = True Then
            合約_dgv.Size = New Point((Bigger - 400), (Smaller))
            放大 = False
            合約_dgv.Columns.Item("工程名稱_中").Visible = False
        Else
            合約_dgv.Size = New Point(Bigger + 400, Smaller)
            放大 = True
            合約_dgv.Columns.Item("工程名稱_中").Visible = True
        End If
        合約_dgv.PerformLayout()
    End Sub

    Private Sub 視窗2_pl_MouseUp(sender As Object, e As MouseEventArgs) Handles 視窗2_pl.MouseUp
        ' Clearing drag here stops MouseMove from moving the panel once the button is released.
        drag = False
    End Sub
End Class
