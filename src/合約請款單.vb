Partial Public Class 合約請款單
    Inherits System.Windows.Forms.Form

#Region "設定物件"
    ''' <summary>
    ''' Each wrapper pairs one stage grid with its own dataset, from stage 1 with ds7 to stage 5
    ''' with ds11. Callers set PA to the contract and PA1 to the stage number before each call, as
    ''' 合約_dgv_CellClick does.
    ''' </summary>
    Private Sub Set_合約明細1()
        Set_合約明細(第1期_dgv, ds7)
    End Sub
    Private Sub Set_合約明細2()
        Set_合約明細(第2期_dgv, ds8)
    End Sub
    Private Sub Set_合約明細3()
        Set_合約明細(第3期_dgv, ds9)
    End Sub
    Private Sub Set_合約明細4()
        Set_合約明細(第4期_dgv, ds10)
    End Sub
    Private Sub Set_合約明細5()
        Set_合約明細(第5期_dgv, ds11)
    End Sub

    ''' <summary>
    ''' Reloads the claim list for the contract in 合約編號_tb. The grid is unbound and ds1 is emptied
    ''' first, so the fill replaces the old rows instead of adding to them.
    ''' </summary>
    Private Sub Set_請款清單()
        請款單_dgv.DataSource = Nothing
        ds1.Clear()
        請款單_dgv.AllowUserToAddRows = False
        ' PA is a shared query parameter, so whatever value a caller left in it is overwritten
        ' here.
        PA = 合約編號_tb.Text
        SQL_業務系統管理.SQL_請款單查詢()
        da.Fill(ds1)
        請款單_dgv.DataSource = ds1.Tables(0)
        conn.Close()
        請款單_dgv.Columns("請款金額").DefaultCellStyle.Format = "#,##0"
        請款單_dgv.Columns("請款總額").DefaultCellStyle.Format = "#,##0"
        ' 請款單_dgv_CellClick still reads four of these columns (all but 合約編號) into the edit boxes,
        ' so they are only hidden and stay in the table.
        For Each 欄 As String In {"請款內容", "稅金", "付款期限", "其他意見", "合約編號"}
            請款單_dgv.Columns(欄).Visible = False
        Next
    End Sub

    ''' <summary>
    ''' Shows only the columns at positions 1 and 3, and formats column 3 with thousands separators,
    ''' so this depends on the query's column order. 請款計算 still reads 停用 and 追加減金額 by name from the
    ''' hidden columns.
    ''' </summary>
    Private Sub Set_附錄清單()
        合約附錄_dgv.DataSource = Nothing
        ds2.Clear()
        合約附錄_dgv.AllowUserToAddRows = False
        PA = 合約編號_tb.Text
        SQL_業務系統管理.SQL_附錄合約_清單查詢()
        da.Fill(ds2)
        合約附錄_dgv.DataSource = ds2.Tables(0)
        conn.Close()
        For i As Integer = 0 To 合約附錄_dgv.Columns.Count - 1
            合約附錄_dgv.Columns(i).Visible = (i = 1 Or i = 3)
        Next
        合約附錄_dgv.PerformLayout()
        合約附錄_dgv.Columns(3).DefaultCellStyle.Format = "#,##0"
    End Sub

    ''' <summary>
    ''' Loads the quote summary into ds15, cleared first like the other lists, with no extra
    ''' formatting.
    ''' </summary>
    Private Sub Set_報價總表()
        報價總表_dgv.DataSource = Nothing
        ds15.Clear()
        報價總表_dgv.AllowUserToAddRows = False
        PA = 合約編號_tb.Text
        SQL_業務系統管理.SQL_合約報價總表()
        da.Fill(ds15)
        報價總表_dgv.DataSource = ds15.Tables(0)
        conn.Close()
    End Sub

    ''' <summary>
    ''' Fills the summary boxes: contract amount, appendices (追加/追減 of appendices not stopped),
    ''' settlement, amount claimed, remaining, and the amount claimed per stage (一 to 五). The
    ''' amounts are saved back to 合約控制表 so the progress board (合約執行進度) can show them.
    ''' </summary>
    Private Sub 請款計算()
        Dim 追加減 As Decimal = 0, 已請款 As Decimal = 0
        Dim 期款(4) As Decimal
        For i As Integer = 0 To 合約附錄_dgv.Rows.Count - 1
            ' A stopped appendix is skipped, and a DBNull 停用 counts as active. The DBNull test
            ' comes first and AndAlso short-circuits, because converting DBNull to Boolean would
            ' throw. An empty amount gives Val("") = 0.
            If Not (合約附錄_dgv("停用", i).Value Is DBNull.Value) AndAlso 合約附錄_dgv("停用", i).Value = True Then Continue For
            追加減 += Val(合約附錄_dgv("追加減金額", i).Value.ToString)
        Next
        ' Every claim adds to 已請款. Only a 期數 of 一 to 五 also fills a stage slot: "三" gives index 2,
        ' while an empty or other value gives -1 and counts only in the total.
        For i As Integer = 0 To 請款單_dgv.Rows.Count - 1
            Dim 金額 As Decimal = Val(請款單_dgv("請款金額", i).Value.ToString)
            已請款 += 金額
            Dim 期 As Integer = Array.IndexOf({"一", "二", "三", "四", "五"}, 請款單_dgv("期數", i).Value.ToString)
            If 期 >= 0 Then 期款(期) += 金額
        Next
        ' Settlement is the pre-tax contract amount plus appendices, and remaining is settlement
        ' minus claimed. For example, NUD1 1,000,000 with +200,000 of appendices and 300,000
        ' claimed gives ANUD2 1,200,000 and ANUD5 900,000.
        ANUD1.Value = NUD1.Value
        ANUD3.Value = 追加減
        ANUD2.Value = ANUD1.Value + ANUD3.Value
        ANUD4.Value = 已請款
        ANUD5.Value = ANUD2.Value - ANUD4.Value
        BNUD1.Value = 期款(0)
        BNUD2.Value = 期款(1)
        BNUD3.Value = 期款(2)
        BNUD4.Value = 期款(3)
        BNUD5.Value = 期款(4)
        ' The totals go out through shared fields, and doing so overwrites PA1, which the stage
        ' reloads also use for the stage number.
        PA = 合約編號_tb.Text
        NU1 = ANUD3.Value
        NU2 = ANUD2.Value
        NU3 = ANUD4.Value
        NU4 = ANUD5.Value
        PA1 = 期款(0)
        PA2 = 期款(1)
        PA3 = 期款(2)
        PA4 = 期款(3)
        PA5 = 期款(4)
        SQL_業務系統管理.SQL_合約請款_金額存檔()
    End Sub

    ''' <summary>
    ''' Fills the party filter from SQL合約條件讀取, with an empty first item as a no-selection choice.
    ''' The shared reader is read to the end before conn is closed.
    ''' </summary>
    Private Sub 甲方條件下拉清單讀取()
        SQL_業務系統管理.SQL合約條件讀取()
        合約編號1_cb.Items.Clear()
        合約編號1_cb.Items.Add("")
        Do While dr.Read
            合約編號1_cb.Items.Add(dr("約號甲方"))
        Loop
        conn.Close()
    End Sub
#End Region

#Region "表單"
    ''' <summary>
    ''' The form starts in tax-inclusive mode (CH2) with both amount boxes locked. A click on CH1 or
    ''' CH2 unlocks the matching box. KeyPreview sends key presses from child controls to the form's
    ''' KeyPress handler.
    ''' </summary>
    Private Sub 合約請款單_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        Me.KeyPreview = True
        視窗2_pl.Visible = False
        CH1.Checked = False
        CH2.Checked = True
        NUD1.Enabled = False
        NUD3.Enabled = False
        請款期數_cb.Items.Clear()
        請款期數_cb.Items.AddRange(New Object() {"", "一", "二", "三", "四", "五"})
        甲方條件下拉清單讀取()
        ' The first contract list loads with an empty keyword.
        PA = ""
        Set_合約清單()
    End Sub
    Private Sub 合約請款單_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        SQL_Module.MyModule1.虛擬桌面開啟()
    End Sub
    ''' <summary>
    ''' Any mouse move resets the shared idle counter timeNow. Turning Timer1 off and on again
    ''' restarts its interval.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Because KeyPreview is set in Load, typing in any control also counts as activity here.
    ''' </summary>
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' A change in either the party combo or 工程期1_ch reruns the list with the keyword box text, the
    ''' same as 查詢_bt_Click.
    ''' </summary>
    Private Sub 合約編號1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 合約編號1_cb.SelectedIndexChanged, 工程期1_ch.SelectedIndexChanged
        PA = 關鍵字搜尋_tb.Text
        Set_合約清單()
    End Sub

    ''' <summary>
    ''' Clicking the header row (RowIndex -1) is ignored. Otherwise the whole contract loads into
    ''' the form.
    ''' </summary>
    Private Sub 合約_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 合約_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        合約編號_tb.Text = 合約_dgv("合約編號", e.RowIndex).Value.ToString
        客戶名稱_tb.Text = 合約_dgv("客戶名稱", e.RowIndex).Value.ToString
        工程名稱_中_tb.Text = 合約_dgv("工程名稱_中", e.RowIndex).Value.ToString
        工程名稱_英_tb.Text = 合約_dgv("工程名稱_英", e.RowIndex).Value.ToString
        甲方_tb.Text = 合約_dgv("約號甲方", e.RowIndex).Value.ToString
        ' CH2 is set before NUD3 so that assigning NUD3 runs NUD3_ValueChanged, which derives
        ' NUD1, the tax and the stage amounts. Each stage ratio set below then recomputes its own
        ' amount from that NUD3.
        CH2.Checked = True
        CH1.Checked = False
        NUD3.Value = Val(合約_dgv("工程總價", e.RowIndex).Value.ToString)
        工程款1_nud.Value = Val(合約_dgv("第一期比例", e.RowIndex).Value.ToString)
        工程款2_nud.Value = Val(合約_dgv("第二期比例", e.RowIndex).Value.ToString)
        工程款3_nud.Value = Val(合約_dgv("第三期比例", e.RowIndex).Value.ToString)
        工程款4_nud.Value = Val(合約_dgv("第四期比例", e.RowIndex).Value.ToString)
        工程款5_nud.Value = Val(合約_dgv("第五期比例", e.RowIndex).Value.ToString)
        ' 請款計算 runs last because it reads the appendix and claim grids filled just before it, plus
        ' the NUD1 value derived from NUD3.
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
        Set_報價總表()
        Set_附錄清單()
        Set_請款清單()
        請款計算()
        請款單號_tb.Text = ""
        請款期數_cb.Text = ""
        附錄編號_tb.Text = ""
        If 放大 = True Then 縮放2_bt.PerformClick()
    End Sub

    Private Sub 請款單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 請款單_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        請款單號_tb.Text = 請款單_dgv("請款編號", e.RowIndex).Value.ToString
        請款期數_cb.Text = 請款單_dgv("期數", e.RowIndex).Value.ToString
        請款內容_tb.Text = 請款單_dgv("請款內容", e.RowIndex).Value.ToString
        稅金_nud.Value = Val(請款單_dgv("稅金", e.RowIndex).Value.ToString)
        請款金額_nud.Value = Val(請款單_dgv("請款金額", e.RowIndex).Value.ToString)
        付款期限_cb.Text = 請款單_dgv("付款期限", e.RowIndex).Value.ToString
        其他意見_tb.Text = 請款單_dgv("其他意見", e.RowIndex).Value.ToString
        ' If the stored date does not parse, the picker keeps its previous date.
        If IsDate(請款單_dgv("申請日期", e.RowIndex).Value.ToString) Then 申請日期_dtp.Value = CDate(請款單_dgv("申請日期", e.RowIndex).Value.ToString)
        報告移交計算()
    End Sub

    Private Sub 合約附錄_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 合約附錄_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        附錄編號_tb.Text = 合約附錄_dgv("附錄編號", e.RowIndex).Value.ToString
        ' Setting NUD4 and NUD5 updates their sum in NUD6 through their ValueChanged handlers.
        NUD4.Value = Val(合約附錄_dgv("原合約金額", e.RowIndex).Value.ToString)
        NUD5.Value = Val(合約附錄_dgv("追加減金額", e.RowIndex).Value.ToString)
    End Sub

    ''' <summary>
    ''' Finds which stage grid raised the event by looking up the grid itself, then picks that
    ''' stage's ratio and amount boxes by the same index (0 to 4).
    ''' </summary>
    Private Sub 第N期_dgv_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles 第1期_dgv.CellEnter, 第2期_dgv.CellEnter, 第3期_dgv.CellEnter, 第4期_dgv.CellEnter, 第5期_dgv.CellEnter
        Dim 表 As DataGridView = CType(sender, DataGridView)
        Dim 期 As Integer = Array.IndexOf({第1期_dgv, 第2期_dgv, 第3期_dgv, 第4期_dgv, 第5期_dgv}, 表)
        Dim 期比例 As Decimal = {工程款1_nud, 工程款2_nud, 工程款3_nud, 工程款4_nud, 工程款5_nud}(期).Value
        Dim 期金額 As Decimal = {金額1_und, 金額2_und, 金額3_und, 金額4_und, 金額5_und}(期).Value
        Dim 比例數 As Decimal = 0
        ' A non-numeric ratio in the entered row is reset to 0, and so is its amount.
        If Not IsNumeric(表.Rows(e.RowIndex).Cells("比例").Value) Then
            If 系統語言 = "繁體中文" Then
                MsgBox("欄位輸入必須為數值!!")
            Else
                MsgBox("Input bidang harus numerik!!")
            End If
            表.Rows(e.RowIndex).Cells("比例").Value = "0"
            表.Rows(e.RowIndex).Cells("金額").Value = "0"
            Exit Sub
        End If
        ' Sums every row's ratio in this stage, counting blanks as 0.
        For i As Integer = 0 To 表.Rows.Count - 1
            比例數 += Val(表.Rows(i).Cells("比例").Value.ToString)
        Next
        ' The rows may not exceed the stage ratio: at 30%, rows of 10 and 25 sum to 35, so the
        ' entered row is zeroed. Otherwise each amount is its ratio times the stage amount divided
        ' by the stage ratio, so a row of 10 out of 30% with 300,000 gives 100,000. A zero stage
        ' ratio skips this step, which avoids dividing by zero.
        If 比例數 > 期比例 Then
            If 系統語言 = "繁體中文" Then
                MsgBox("第" & {"一", "二", "三", "四", "五"}(期) & "期的細項比例不可大於 " + Format(期比例, "#,##0.00") + " % !!")
            Else
                MsgBox("Proporsi detail fase tidak boleh lebih dari " + Format(期比例, "#,##0.00") + " % !!")
            End If
            表.Rows(e.RowIndex).Cells("比例").Value = "0"
            表.Rows(e.RowIndex).Cells("金額").Value = "0"
        ElseIf 期比例 <> 0 Then
            For i As Integer = 0 To 表.Rows.Count - 1
                表.Rows(i).Cells("金額").Value = (Val(表.Rows(i).Cells("比例").Value.ToString) * 期金額) / 期比例
            Next
        End If
    End Sub
    ''' <summary>
    ''' Puts the clicked item number into 明細選項_bt. 刪除資料_bt_Click later uses that text as the item to
    ''' delete.
    ''' </summary>
    Private Sub 第N期_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 第1期_dgv.CellClick, 第2期_dgv.CellClick, 第3期_dgv.CellClick, 第4期_dgv.CellClick, 第5期_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        明細選項_bt.Text = Format(Val(CType(sender, DataGridView).Item("細項", e.RowIndex).Value.ToString), "#,##0")
    End Sub
#End Region

#Region "列印"
    Private Sub 列印_bt_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click
        ' Both a contract and a claim must be chosen before any sheet is built.
        If 合約編號_tb.Text = "" Or 請款單號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇合約與請款單!!")
            Else
                MsgBox("Silakan pilih kontrak dan faktur terlebih dahulu!!")
            End If
            Exit Sub
        End If
        ' Drives Excel through late-bound COM and shows it before filling. xlApp, xlBook and
        ' xlSheet are shared fields.
        xlApp = CreateObject("Excel.Application")
        xlBook = xlApp.Workbooks.Add()
        xlBook.Activate()
        xlApp.Visible = True
        ' 新工作表 takes this ByRef. The first section written reuses the new workbook's default
        ' sheet, and each later section gets another sheet.
        Dim 第一頁 As Boolean = True
        If 主頁_ch.Checked Then
            新工作表(第一頁, "主頁")
            ' The company line depends on whether the contract number starts with MIVETRO.
            xlSheet.Cells(1, 1) = If(Strings.Left(合約編號_tb.Text, 7) = "MIVETRO", "CV CONTOSO TEKNIK", "CV FABRIKAM KONSTRUKSI")
            xlSheet.Cells(3, 1) = "KEPADA : " & 客戶名稱_tb.Text
            xlSheet.Cells(4, 1) = "NO KONTRAK : " & 合約編號_tb.Text
            xlSheet.Cells(5, 1) = "PROYEK : " & 工程名稱_英_tb.Text & " " & 工程名稱_中_tb.Text
            xlSheet.Cells(7, 1) = "Nilai Kontrak  合約金額"
            xlSheet.Cells(7, 3) = ANUD1.Value
            xlSheet.Cells(8, 1) = "Tambah/Kurang  追加減"
            xlSheet.Cells(8, 3) = ANUD3.Value
            xlSheet.Cells(9, 1) = "Nilai Akhir  結算金額"
            xlSheet.Cells(9, 3) = ANUD2.Value
            xlSheet.Cells(10, 1) = "Sudah Ditagih  已請款"
            xlSheet.Cells(10, 3) = ANUD4.Value
            xlSheet.Cells(11, 1) = "Sisa  剩餘款"
            xlSheet.Cells(11, 3) = ANUD5.Value
            If 主頁明細_ch.Checked Then
                ' Detail lines start at row 13 and continue through stages 1 to 5 with no gaps
                ' between stages.
                Dim N As Integer = 13
                For Each 表 As DataGridView In {第1期_dgv, 第2期_dgv, 第3期_dgv, 第4期_dgv, 第5期_dgv}
                    For i As Integer = 0 To 表.Rows.Count - 1
                        xlSheet.Cells(N, 1) = 表.Rows(i).Cells("期數").Value.ToString & "-" & 表.Rows(i).Cells("細項").Value.ToString
                        xlSheet.Cells(N, 2) = 表.Rows(i).Cells("內容").Value.ToString
                        xlSheet.Cells(N, 3) = 表.Rows(i).Cells("比例").Value.ToString & " %"
                        xlSheet.Cells(N, 4) = 表.Rows(i).Cells("金額").Value.ToString
                        N += 1
                    Next
                Next
            End If
        End If
        If 請款單_ch.Checked Then
            新工作表(第一頁, "請款單")
            xlSheet.Cells(1, 1) = If(新版_ch.Checked, "INVOICE  請款單", "請款單")
            xlSheet.Cells(3, 1) = "No : " & 請款單號_tb.Text
            xlSheet.Cells(4, 1) = "Tanggal : " & Format(申請日期_dtp.Value, "yyyy/MM/dd")
            xlSheet.Cells(5, 1) = "Kepada : " & 客戶名稱_tb.Text
            xlSheet.Cells(6, 1) = "No Kontrak : " & 合約編號_tb.Text
            xlSheet.Cells(7, 1) = "Proyek : " & 工程名稱_英_tb.Text
            xlSheet.Cells(9, 1) = 請款內容_tb.Text
            xlSheet.Cells(9, 3) = 比例_nud.Value & " %"
            xlSheet.Cells(10, 1) = "DPP  未稅總額"
            xlSheet.Cells(10, 3) = 請款金額_nud.Value
            xlSheet.Cells(11, 1) = "PPN " & 稅金_nud.Value & " %"
            ' The tax line is the total minus the pre-tax amount, so the sheet adds up exactly:
            ' 1,000,000 at 11% gives 1,110,000 total and a tax line of 110,000.
            xlSheet.Cells(11, 3) = 請款總額_nud.Value - 請款金額_nud.Value
            xlSheet.Cells(12, 1) = "TOTAL  含稅總額"
            xlSheet.Cells(12, 3) = 請款總額_nud.Value
            xlSheet.Cells(14, 1) = "Jatuh Tempo  付款期限 : " & 付款期限_cb.Text
            xlSheet.Cells(15, 1) = 其他意見_tb.Text
        End If
        ' The BAST sheet is written only when its checkbox is both checked and enabled.
        If 報告移交單_ch.Checked And 報告移交單_ch.Enabled Then
            新工作表(第一頁, "BAST")
            xlSheet.Cells(1, 1) = A01_lb.Text
            ' Visible text boxes on Panel3 are sorted by Top, then Left, and each new Top starts a
            ' new row at column 1. For example, boxes at Top 10 (Left 5 and 80) and Top 40 fill
            ' row 3 columns 1 and 2, then row 4 column 1, with row 1 holding A01_lb.
            Dim 文字 As New List(Of TextBox)
            For Each C As Control In Panel3.Controls
                If TypeOf C Is TextBox AndAlso C.Visible Then 文字.Add(CType(C, TextBox))
            Next
            文字.Sort(Function(a, b) If(a.Top = b.Top, a.Left.CompareTo(b.Left), a.Top.CompareTo(b.Top)))
            Dim 列 As Integer = 2, 行 As Integer = 1, 上 As Integer = -1
            For Each T As TextBox In 文字
                If T.Top <> 上 Then 列 += 1 : 行 = 1 : 上 = T.Top
                xlSheet.Cells(列, 行) = T.Text
                行 += 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Sets xlSheet either to the active sheet or to what NewMethod returns for xlBook, then names
    ''' and activates it. Each section passes its own name, which keeps the sheet names distinct.
    ''' </summary>
    Private Sub 新工作表(ByRef 第一頁 As Boolean, ByVal 名稱 As String)
        If 第一頁 Then
            xlSheet = xlBook.ActiveSheet
            第一頁 = False
        Else
            xlSheet = NewMethod(xlBook)
        End If
        xlSheet.Name = 名稱
        xlSheet.Activate()
    End Sub
#End Region

End Class
