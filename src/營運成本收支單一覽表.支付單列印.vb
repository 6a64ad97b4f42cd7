' Keeps the form's per-currency totals, month navigation, signature preview and Excel export in
' step. Changing either date, or choosing reload from the menu, reloads both lists and then
' recomputes the totals from 財務彙總_dgv, which happens only while the summary radio button is on.
' The export button writes whichever grid the detail/summary radio pair selects into a new
' worksheet. Each row gets a running-balance formula, and SUM totals go below the rows. The export
' loop leaves N1 at the last data row, and BB and CC read it, so those helpers must run only after
' the loop has filled the sheet.
Imports System.Reflection
Imports System.IO
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel

Partial Public Class 營運成本收支單一覽表
    Inherits Form

    Private Sub 彙總計算()
        ' Runs only in summary mode; in detail mode the boxes keep whatever they held. The boxes
        ' are reset to "0.00" first because they are summed through Val, and Val stops at the
        ' first comma, so a box still showing formatted text such as "1,200.00" would read as 1.
        If 明細_rb.Checked = False And 彙總_rb.Checked = True Then
            台幣現金_tb.Text = "0.00"
            台幣支出_tb.Text = "0.00"
            台幣現金餘額_tb.Text = "0.00"
            台幣零用金_tb.Text = "0.00"
            台幣支票_tb.Text = "0.00"
            人民幣零用金_tb.Text = "0.00"
            人民幣支票_tb.Text = "0.00"
            人民幣現金_tb.Text = "0.00"
            人民幣支出_tb.Text = "0.00"
            人民幣現金餘額_tb.Text = "0.00"
            美金_tb.Text = "0.00"
            美金支出_tb.Text = "0.00"
            美金餘額_tb.Text = "0.00"
            美金現金_tb.Text = "0.00"
            美金支票_tb.Text = "0.00"
            印尼盾_tb.Text = "0.00"
            印尼支出_tb.Text = "0.00"
            印尼餘額_tb.Text = "0.00"
            印尼現金_tb.Text = "0.00"
            印尼支票_tb.Text = "0.00"

            ' Rows are matched on their 表頭(115) cell. Columns 表頭(39), 表頭(112), 表頭(110) and 表頭(111)
            ' are added to that currency's 現金, 支出, 零用金 and 支票 boxes, and a row matching no label
            ' adds nothing.
            For i As Integer = 0 To 財務彙總_dgv.Rows.Count - 1 Step +1

                If 財務彙總_dgv.Rows(i).Cells(表頭(115)).Value = "台幣現金" Then

                    台幣現金_tb.Text = Val(台幣現金_tb.Text) + 財務彙總_dgv.Rows(i).Cells(表頭(39)).Value
                    台幣支出_tb.Text = Val(台幣支出_tb.Text) + 財務彙總_dgv.Rows(i).Cells(表頭(112)).Value
                    台幣零用金_tb.Text = Val(台幣零用金_tb.Text) + 財務彙總_dgv.Rows(i).Cells(表頭(110)).Value
                    台幣支票_tb.Text = Val(台幣支票_tb.Text) + 財務彙總_dgv.Rows(i).Cells(表頭(111)).Value

                End If

                If 財務彙總_dgv.Rows(i).Cells(表頭(115)).Value = "人民幣現金" Then
                    ' Only the 人民幣 branch skips rows whose 表頭(117) cell is "上月結存"; the other
                    ' currencies add every matching row.
                    If 財務彙總_dgv.Rows(i).Cells(表頭(117)).Value <> "上月結存" Then
                        人民幣現金_tb.Text = Val(人民幣現金_tb.Text) + 財務彙總_dgv.Rows(i).Cells(表頭(39)).Value
                        人民幣支出_tb.Text = Val(人民幣支出_tb.Text) + 財務彙總_dgv.Rows(i).Cells(表頭(112)).Value
                        人民幣零用金_tb.Text = Val(人民幣零用金_tb.Text) + 財務彙總_dgv.Rows(i).Cells(表頭(110)).Value
                        人民幣支票_tb.Text = Val(人民幣支票_tb.Text) + 財務彙總_dgv.Rows(i).Cells(表頭(111)).Value
                    End If
                End If
                ' For 美金 and 印尼盾 the 表頭(110) amount goes into 美金_tb and 印尼盾_tb, which then act as
                ' the 零用金 term of their balances.
                If 財務彙總_dgv.Rows(i).Cells(表頭(115)).Value = "美金" Then
                    美金現金_tb.Text = Val(美金現金_tb.Text) + 財務彙總_dgv.Rows(i).Cells(表頭(39)).Value
                    美金支出_tb.Text = Val(美金支出_tb.Text) + 財務彙總_dgv.Rows(i).Cells(表頭(112)).Value
                    美金_tb.Text = Val(美金_tb.Text) + 財務彙總_dgv.Rows(i).Cells(表頭(110)).Value
                    美金支票_tb.Text = Val(美金支票_tb.Text) + 財務彙總_dgv.Rows(i).Cells(表頭(111)).Value
                End If

                If 財務彙總_dgv.Rows(i).Cells(表頭(115)).Value = "印尼盾" Then
                    印尼現金_tb.Text = Val(印尼現金_tb.Text) + 財務彙總_dgv.Rows(i).Cells(表頭(39)).Value
                    印尼支出_tb.Text = Val(印尼支出_tb.Text) + 財務彙總_dgv.Rows(i).Cells(表頭(112)).Value
                    印尼盾_tb.Text = Val(印尼盾_tb.Text) + 財務彙總_dgv.Rows(i).Cells(表頭(110)).Value
                    印尼支票_tb.Text = Val(印尼支票_tb.Text) + 財務彙總_dgv.Rows(i).Cells(表頭(111)).Value
                End If


            Next i

            台幣現金餘額_tb.Text = Val(台幣零用金_tb.Text) + Val(台幣現金_tb.Text) - Val(台幣支出_tb.Text)
            人民幣現金餘額_tb.Text = Val(人民幣零用金_tb.Text) + Val(人民幣現金_tb.Text) - Val(人民幣支出_tb.Text)
            美金餘額_tb.Text = Val(美金_tb.Text) + Val(美金現金_tb.Text) - Val(美金支出_tb.Text)
            印尼餘額_tb.Text = Val(印尼現金_tb.Text) + Val(印尼盾_tb.Text) - Val(印尼支出_tb.Text)


            ' Each balance is the 零用金 total plus cash minus expense, so 1000 + 500 - 300 gives
            ' 1200 and shows blue. A balance of exactly zero is not positive and turns red.
            If Val(台幣現金餘額_tb.Text) > 0 Then
                台幣現金餘額_tb.ForeColor = Color.Blue

            Else
                台幣現金餘額_tb.ForeColor = Color.Red
            End If

            If Val(人民幣現金餘額_tb.Text) > 0 Then
                人民幣現金餘額_tb.ForeColor = Color.Blue

            Else
                人民幣現金餘額_tb.ForeColor = Color.Red

            End If


            If Val(美金餘額_tb.Text) > 0 Then
                美金餘額_tb.ForeColor = Color.DarkSlateGray

            Else
                美金餘額_tb.ForeColor = Color.Red
            End If

            ' Here a positive balance is IndianRed and zero or below is DarkSlateGray, unlike the
            ' red-for-nonpositive rule of the other three currencies.
            If Val(印尼餘額_tb.Text) > 0 Then
                印尼餘額_tb.ForeColor = Color.IndianRed

            Else
                印尼餘額_tb.ForeColor = Color.DarkSlateGray
            End If


            台幣現金_tb.Text = Format(Val(台幣現金_tb.Text), "#,##0.00")
            台幣支出_tb.Text = Format(Val(台幣支出_tb.Text), "#,##0.00")
            台幣現金餘額_tb.Text = Format(Val(台幣現金餘額_tb.Text), "#,##0.00")
            台幣零用金_tb.Text = Format(Val(台幣零用金_tb.Text), "#,##0.00")
            台幣支票_tb.Text = Format(Val(台幣支票_tb.Text), "#,##0.00")

            人民幣零用金_tb.Text = Format(Val(人民幣零用金_tb.Text), "#,##0.00")
            人民幣支票_tb.Text = Format(Val(人民幣支票_tb.Text), "#,##0.00")
            人民幣現金_tb.Text = Format(Val(人民幣現金_tb.Text), "#,##0.00")
            人民幣支出_tb.Text = Format(Val(人民幣支出_tb.Text), "#,##0.00")
            人民幣現金餘額_tb.Text = Format(Val(人民幣現金餘額_tb.Text), "#,##0.00")

            美金現金_tb.Text = Format(Val(美金現金_tb.Text), "#,##0.00")
            美金支出_tb.Text = Format(Val(美金支出_tb.Text), "#,##0.00")
            美金餘額_tb.Text = Format(Val(美金餘額_tb.Text), "#,##0.00")
            美金_tb.Text = Format(Val(美金_tb.Text), "#,##0.00")
            美金支票_tb.Text = Format(Val(美金支票_tb.Text), "#,##0.00")


            印尼現金_tb.Text = Format(Val(印尼現金_tb.Text), "#,##0.00")
            印尼支出_tb.Text = Format(Val(印尼支出_tb.Text), "#,##0.00")
            印尼餘額_tb.Text = Format(Val(印尼餘額_tb.Text), "#,##0.00")
            印尼盾_tb.Text = Format(Val(印尼盾_tb.Text), "#,##0.00")
            印尼支票_tb.Text = Format(Val(印尼支票_tb.Text), "#,##0.00")

            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' In accounting-month mode, start, middle and end all land on the same day one month back.
    ''' Otherwise start is one month before the new middle and end equals it. Each picker assignment
    ''' that changes a value raises its ValueChanged handler, so one click can reload lists and
    ''' totals twice before 日期格式 runs.
    ''' </summary>
    Private Sub 上個月_bt_Click(sender As Object, e As EventArgs) Handles 上個月_bt.Click

        If 會計月_ch.Checked = True Then
            中間日期_dtp.Value = 中間日期_dtp.Value.AddMonths(-1)
            開始日期_dtp.Value = 中間日期_dtp.Value
            結束日期_dtp.Value = 中間日期_dtp.Value
        Else
            中間日期_dtp.Value = 中間日期_dtp.Value.AddMonths(-1)
            開始日期_dtp.Value = 中間日期_dtp.Value.AddMonths(-1)
            結束日期_dtp.Value = 中間日期_dtp.Value
        End If

        日期格式()
    End Sub

    ''' <summary>
    ''' Applies the same start and end rules as the previous-month button, after moving the middle
    ''' date forward one month.
    ''' </summary>
    Private Sub 下個月_bt_Click(sender As Object, e As EventArgs) Handles 下個月_bt.Click

        If 會計月_ch.Checked = True Then
            中間日期_dtp.Value = 中間日期_dtp.Value.AddMonths(1)
            開始日期_dtp.Value = 中間日期_dtp.Value
            結束日期_dtp.Value = 中間日期_dtp.Value
        Else
            中間日期_dtp.Value = 中間日期_dtp.Value.AddMonths(1)
            開始日期_dtp.Value = 中間日期_dtp.Value.AddMonths(-1)
            結束日期_dtp.Value = 中間日期_dtp.Value
        End If

        日期格式()
    End Sub

    ''' <summary>
    ''' 彙總計算 comes last so it sums the summary grid as the two reloads have left it.
    ''' </summary>
    Private Sub 開始日期_dtp_ValueChanged(sender As Object, e As EventArgs) Handles 開始日期_dtp.ValueChanged
        Set_清單1()
        Set_清單2()
        彙總計算()

    End Sub

    Private Sub 結束日期_dtp_ValueChanged(sender As Object, e As EventArgs) Handles 結束日期_dtp.ValueChanged
        Set_清單1()
        Set_清單2()
        彙總計算()

    End Sub

    ''' <summary>
    ''' Wired to Click rather than CheckedChanged. It forces this box on and the other off, so after
    ''' either click exactly one of the pair is checked, even when the checked box is clicked again.
    ''' </summary>
    Private Sub 會計月_CheckedChanged(sender As Object, e As EventArgs) Handles 會計月_ch.Click
        會計月_ch.Checked = True
        一般月_ch.Checked = False
        日期格式()
    End Sub

    Private Sub 一般月_CheckedChanged(sender As Object, e As EventArgs) Handles 一般月_ch.Click
        會計月_ch.Checked = False
        一般月_ch.Checked = True
        日期格式()
    End Sub

    ''' <summary>
    ''' Only the 台幣 boxes are reset here; the other currencies' boxes keep their summary values
    ''' while the detail grid is shown.
    ''' </summary>
    Private Sub 明細_rb_Click(sender As Object, e As EventArgs) Handles 明細_rb.Click
        明細_dgv.Visible = True
        財務彙總_dgv.Visible = False
        明細_rb.Checked = True
        彙總_rb.Checked = False
        台幣現金_tb.Text = "0.00"
        台幣支出_tb.Text = "0.00"
        台幣現金餘額_tb.Text = "0.00"
        台幣零用金_tb.Text = "0.00"
        台幣支票_tb.Text = "0.00"
        單據彙總_dgv.Enabled = True

    End Sub

    ''' <summary>
    ''' The radio states are set before 彙總計算 runs because it does nothing unless 彙總_rb is checked
    ''' and 明細_rb is not.
    ''' </summary>
    Private Sub 彙總_rb_Click(sender As Object, e As EventArgs) Handles 彙總_rb.Click
        明細_dgv.Visible = False
        財務彙總_dgv.Visible = True
        明細_rb.Checked = False
        彙總_rb.Checked = True
        收支單號_tb.Text = ""
        申請人_tb.Text = ""
        審核人_tb.Text = ""
        明細_dgv.DataSource = Nothing
        ds.Clear()
        單據彙總_dgv.Enabled = False
        彙總計算()
    End Sub

    ''' <summary>
    ''' Owns the stream behind the image shown in 簽名圖_pb; it is replaced and disposed together with
    ''' that image.
    ''' </summary>
    Private 簽名圖串流 As MemoryStream

    ''' <summary>
    ''' Fires on every text change, running the signature query and then reading rows through dr.
    ''' </summary>
    Private Sub 圖片編碼_tb_TextChanged(sender As Object, e As EventArgs) Handles 圖片編碼_tb.TextChanged
        SQL_財務系統管理.SQL_營運成本收支單一覽表_查詢簽名檔圖片()
        Do While dr.Read

            ' Image.FromStream needs strm1 to stay open for as long as the picture shows the
            ' image, so it is kept until the image is replaced. With several rows the last one wins.
            ' With none, the previous image stays.
            Dim MydataImage As Byte() = New Byte() {}

            MydataImage = CType(dr.Item("簽名檔圖片"), Byte())
            Dim strm1 As MemoryStream = New MemoryStream(MydataImage)
            ' The old image and stream are captured before the new image is assigned and disposed
            ' only afterwards, so the picture box never holds a disposed image.
            Dim 舊圖 As Image = 簽名圖_pb.Image
            Dim 舊串流 As MemoryStream = 簽名圖串流
            簽名圖_pb.Image = Image.FromStream(strm1)
            簽名圖串流 = strm1
            If 舊圖 IsNot Nothing Then 舊圖.Dispose()
            If 舊串流 IsNot Nothing Then 舊串流.Dispose()

        Loop
        conn.Close()
        簽名圖_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    ''' <summary>
    ''' Builds a new workbook on each click. The sheet is filled while Excel is visible and
    ''' maximized, then minimized and protected at the end.
    ''' </summary>
    Private Sub 支付單列印成EXCEL_bt_Click(sender As Object, e As EventArgs) Handles 支付單列印成EXCEL_bt.Click

        xlApp = CreateObject("Excel.Application") '创建对象
        xlBook = xlApp.Workbooks.Add(Missing.Value) '创建工作簿
        xlApp.DisplayAlerts = True        '设置警告
        xlBook.Activate()                  '设置当前活动工作簿,并完成初始化
        xlSheet = NewMethod(xlBook)  '创建新工作表
        xlSheet.Activate()   '激活工作表
        xlApp.Visible = True  '显示 Excel
        xlApp.Application.WindowState = Excel.XlWindowState.xlMaximized  '最大化显示 Excel
        xlSheet.Cells(1, 1) = "年度"
        xlSheet.Cells(1, 2) = Year(Today) - 1911


        ' If the radio pair is in neither expected state, only the year cells are written before
        ' the sheet is protected.
        If 明細_rb.Checked = True And 彙總_rb.Checked = False Then

            xlSheet.Cells(1, 3) = "示範公司-營運費用收支明細表"
            xlSheet.Cells(2, 1) = "收款日期"
            xlSheet.Cells(2, 2) = "會計科目"
            xlSheet.Cells(2, 3) = "客戶或用途"
            xlSheet.Cells(2, 4) = "零用金"
            xlSheet.Cells(2, 5) = "支票"
            xlSheet.Cells(2, 6) = "現金"
            xlSheet.Cells(2, 7) = "支出"
            xlSheet.Cells(2, 8) = "現金餘額"
            xlSheet.Cells(2, 9) = "票期"

            For i = 0 To 明細_dgv.Rows.Count - 1 Step +1

                ' Every detail row gets the same 申請日期_dtp date rather than a per-row date. Column
                ' 8 is skipped here because it receives a formula below.
                xlSheet.Cells(i + 3, 1) = 申請日期_dtp.Value
                xlSheet.Cells(i + 3, 2) = 明細_dgv.Rows(i).Cells(表頭(98)).Value
                xlSheet.Cells(i + 3, 3) = 明細_dgv.Rows(i).Cells(表頭(109)).Value
                xlSheet.Cells(i + 3, 4) = 明細_dgv.Rows(i).Cells(表頭(110)).Value
                xlSheet.Cells(i + 3, 5) = 明細_dgv.Rows(i).Cells(表頭(111)).Value
                xlSheet.Cells(i + 3, 6) = 明細_dgv.Rows(i).Cells(表頭(39)).Value
                xlSheet.Cells(i + 3, 7) = 明細_dgv.Rows(i).Cells(表頭(112)).Value
                xlSheet.Cells(i + 3, 9) = 明細_dgv.Rows(i).Cells(表頭(113)).Value

                ' Column H holds a running balance. The first data row is D3+F3-G3, and each later
                ' row takes the balance above, adds its own D and F and subtracts G. For i = 1,
                ' row 4 gets =H3+D4+F4-G4.
                If i = 0 Then
                    xlSheet.Cells(i + 3, 8) = "=D3+F3-G3"
                Else
                    xlSheet.Cells(i + 3, 8) = "=H" & CStr(i + 2) & "+D" & CStr(i + 3) & "+F" & CStr(i + 3) & "-G" & CStr(i + 3) & ""
                End If

                With xlApp.Selection
                    .Font.Bold = True
                End With

                ' After the loop N1 is the last data row, the row count plus 2; with an empty grid
                ' the body never runs and N1 keeps its earlier value.
                N1 = i + 3
                N2 = i + 3

            Next

            xlSheet.Cells(N1 + 1, 3) = "以下空白"
            xlSheet.Cells(N1 + 3, 1) = "簽核(點交)"
            xlSheet.Cells(N1 + 3, 7) = "製表 : " & 申請人_tb.Text & " - " & CStr(申請日期_dtp.Value)

            ' With 5 grid rows, N1 = 7: row 8 holds 以下空白, row 9 the totals over rows 3 to 8, and
            ' row 10 the sign-off line. The 以下空白 row falls inside the SUM ranges but holds no
            ' amounts.
            xlSheet.Cells(N1 + 2, 4) = "=SUM(D3:D" & CStr(N1 + 1) & ")"
            xlSheet.Cells(N1 + 2, 5) = "=SUM(E3:E" & CStr(N1 + 1) & ")"
            xlSheet.Cells(N1 + 2, 6) = "=SUM(F3:F" & CStr(N1 + 1) & ")"
            xlSheet.Cells(N1 + 2, 7) = "=SUM(G3:G" & CStr(N1 + 1) & ")"

            ' The total row's balance refers to the last running balance, because summing column H
            ' would add up the intermediate balances.
            xlSheet.Cells(N1 + 2, 8) = "=H" & CStr(N1)
            xlSheet.Cells(N1 + 2, 1) = "合計"
            ' BB runs after AA because it widens column C to 40, over the 22 that AA gives B:D.
            AA(xlApp, xlSheet)
            BB(xlApp, xlSheet)

        ElseIf 明細_rb.Checked = False And 彙總_rb.Checked = True Then
            ' The summary sheet has an extra 子細項 column, so the amounts shift one column right to
            ' E:H and the running balance moves to I.
            xlSheet.Cells(1, 3) = "示範公司-營運費用收支彙總簡表"
            xlSheet.Cells(2, 1) = "日期"
            xlSheet.Cells(2, 2) = "主項"
            xlSheet.Cells(2, 3) = "子項"
            xlSheet.Cells(2, 4) = "子細項"
            xlSheet.Cells(2, 5) = "零用金"
            xlSheet.Cells(2, 6) = "支票"
            xlSheet.Cells(2, 7) = "現金"
            xlSheet.Cells(2, 8) = "支出"
            xlSheet.Cells(2, 9) = "現金餘額"

            For i = 0 To 財務彙總_dgv.Rows.Count - 1 Step +1

                xlSheet.Cells(i + 3, 1) = 財務彙總_dgv.Rows(i).Cells(表頭(116)).Value
                xlSheet.Cells(i + 3, 2) = 財務彙總_dgv.Rows(i).Cells(表頭(117)).Value
                xlSheet.Cells(i + 3, 3) = 財務彙總_dgv.Rows(i).Cells(表頭(118)).Value
                xlSheet.Cells(i + 3, 4) = 財務彙總_dgv.Rows(i).Cells(表頭(119)).Value
                xlSheet.Cells(i + 3, 5) = 財務彙總_dgv.Rows(i).Cells(表頭(110)).Value
                xlSheet.Cells(i + 3, 6) = 財務彙總_dgv.Rows(i).Cells(表頭(111)).Value
                xlSheet.Cells(i + 3, 7) = 財務彙總_dgv.Rows(i).Cells(表頭(39)).Value
                xlSheet.Cells(i + 3, 8) = 財務彙總_dgv.Rows(i).Cells(表頭(112)).Value

                ' Same running balance as the detail sheet, one column over: row 4 gets
                ' =I3+E4+G4-H4.
                If i = 0 Then
                    xlSheet.Cells(i + 3, 9) = "=E3+G3-H3"
                Else
                    xlSheet.Cells(i + 3, 9) = "=I" & CStr(i + 2) & "+E" & CStr(i + 3) & "+G" & CStr(i + 3) & "-H" & CStr(i + 3) & ""
                End If

                With xlApp.Selection
                    .Font.Bold = True
                End With

                N1 = i + 3
                N2 = i + 3

            Next

            xlSheet.Cells(N1 + 1, 2) = "以下空白"
            xlSheet.Cells(N1 + 3, 1) = "簽核"
            ' Unlike the detail sheet, the maker line uses gUserName and today's date instead of
            ' the applicant and the 申請日期 value.
            xlSheet.Cells(N1 + 3, 5) = "製表 : " & gUserName & " - " & CStr(Today)
            xlSheet.Cells(N1 + 2, 5) = "=SUM(E3:E" & CStr(N1 + 1) & ")"
            xlSheet.Cells(N1 + 2, 6) = "=SUM(F3:F" & CStr(N1 + 1) & ")"
            xlSheet.Cells(N1 + 2, 7) = "=SUM(G3:G" & CStr(N1 + 1) & ")"
            xlSheet.Cells(N1 + 2, 8) = "=SUM(H3:H" & CStr(N1 + 1) & ")"
            xlSheet.Cells(N1 + 2, 9) = "=I" & CStr(N1)
            xlSheet.Cells(N1 + 2, 1) = "合計"

            ' CC calls AA itself, so this branch gets the shared layout without a separate AA
            ' call.
            CC(xlApp, xlSheet)
        End If

        ' Setting an empty print area clears any print range, so printing falls back to the
        ' sheet's used range.
        xlSheet.PageSetup.PrintArea = ""

        xlApp.Cells.Select()
        xlSheet.Range("B1").Select()
        xlApp.Application.WindowState = Excel.XlWindowState.xlMinimized  '最小化显示 Excel
        xlSheet.Cells.Select()   '全选
        ' Protection comes last because writing to locked cells of a protected sheet raises an
        ' error, so every value and format write above must finish first.
        xlApp.ActiveSheet.Protect(DrawingObjects:=True, Contents:=True, Scenarios:=True, Password:="YOUR_SHEET_PASSWORD") '设置保护
        xlApp.ActiveSheet.EnableSelection = 1
        MsgBox(對話框(0))
    End Sub

    ''' <summary>
    ''' Same refresh sequence as a date change, without moving either date.
    ''' </summary>
    Private Sub 重新讀取ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 重新讀取ToolStripMenuItem.Click
        Set_清單1()
        Set_清單2()
        彙總計算()
    End Sub

    ''' <summary>Sheet layout shared by both exports: fonts, title and header rows, column widths.</summary>
    Private Sub AA(myExcel As Excel.Application, xlSheet As Worksheet)
        ' Formatting goes through myExcel.Selection, so each Select must come before its With
        ' block. The 10-point font set on every cell is then overridden for the title and header
        ' rows.
        xlSheet.Cells.Select()
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 10
        End With
        xlSheet.Range("A1:I1").Select()
        With myExcel.Selection
            .Font.Size = 14
            .Font.Bold = True
            .RowHeight = 30
        End With
        xlSheet.Range("A2:I2").Select()
        With myExcel.Selection
            .Font.Bold = True
            .HorizontalAlignment = Constants.xlCenter
            .Interior.Color = RGB(221, 235, 247)
        End With
        xlSheet.Columns("A:A").ColumnWidth = 12
        xlSheet.Columns("B:D").ColumnWidth = 22
        xlSheet.Columns("E:I").ColumnWidth = 14
    End Sub

    ''' <summary>Detail sheet: amounts D:H as money, borders from row 2 to the total row N1 + 2.</summary>
    Private Sub BB(myExcel As Excel.Application, xlSheet As Worksheet)
        xlSheet.Columns("C:C").ColumnWidth = 40
        ' N1 + 2 is the totals row, so the money format covers every data row, the 以下空白 row and
        ' the totals. The borders also take in the header.
        xlSheet.Range("D3:H" & CStr(N1 + 2)).NumberFormatLocal = "#,##0.00"
        表格框線(xlSheet.Range("A2:I" & CStr(N1 + 2)))
        xlSheet.Range("A" & CStr(N1 + 2) & ":I" & CStr(N1 + 2)).Font.Bold = True
    End Sub

    ''' <summary>Summary sheet: the shared layout, amounts E:I as money, borders down to the total row.</summary>
    Private Sub CC(myExcel As Excel.Application, xlSheet As Worksheet)
        AA(myExcel, xlSheet)
        ' Same ranges as BB but starting at E, since the summary sheet's amounts and balance sit
        ' in E:I.
        xlSheet.Range("E3:I" & CStr(N1 + 2)).NumberFormatLocal = "#,##0.00"
        表格框線(xlSheet.Range("A2:I" & CStr(N1 + 2)))
        xlSheet.Range("A" & CStr(N1 + 2) & ":I" & CStr(N1 + 2)).Font.Bold = True
    End Sub

    ''' <summary>
    ''' Draws thin continuous lines on the four outer edges and on every inner vertical and
    ''' horizontal line of the range.
    ''' </summary>
    Private Sub 表格框線(範圍 As Range)
        For Each 邊 As XlBordersIndex In {XlBordersIndex.xlEdgeLeft, XlBordersIndex.xlEdgeTop, XlBordersIndex.xlEdgeBottom, XlBordersIndex.xlEdgeRight,
                                          XlBordersIndex.xlInsideVertical, XlBordersIndex.xlInsideHorizontal}
            範圍.Borders(邊).LineStyle = XlLineStyle.xlContinuous
            範圍.Borders(邊).Weight = XlBorderWeight.xlThin
        Next
    End Sub

    ''' <summary>
    ''' Passing Missing for Before, After, Count and Type lets Excel apply its defaults: one
    ''' worksheet, inserted before the active sheet.
    ''' </summary>
    Private Shared Function NewMethod(xlBook As Excel.Workbook) As Excel.Worksheet
        Return xlBook.Worksheets.Add(Missing.Value, Missing.Value, Missing.Value, Missing.Value)
    End Function

End Class
