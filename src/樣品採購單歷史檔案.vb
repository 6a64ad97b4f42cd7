Partial Public Class 樣品採購單歷史檔案
    Inherits System.Windows.Forms.Form

    Private ReadOnly ds As New DataSet

    ''' <summary>Lines of the sample order in 採購單號_tb and the order totals; 表頭(19) (applicant) has no key of this screen, so it starts from its Chinese name.</summary>
    Private Sub Set_明細清單()
        ' A new DataSet on every call keeps Fill from adding the previous order's lines to this
        ' one.
        Dim dt As New DataSet
        明細_dgv.DataSource = Nothing
        明細_dgv.ColumnHeadersHeight = 40
        明細_dgv.AllowUserToAddRows = False
        明細_dgv.RowTemplate.Height = If(大間距1_ch.Checked, 75, If(中間距1_ch.Checked, 45, 25))
        If 表頭(19) = "" Then 表頭(19) = "申請人"
        ' PA10 carries the order number to the query helper, so it must be set before the call.
        PA10 = 採購單號_tb.Text
        SQL_跨介面共用.SQL_樣品採購單明細表()
        da.Fill(dt)
        明細_dgv.DataSource = dt.Tables(0)
        conn.Close()
        明細_dgv.Columns(0).Visible = False
        明細_dgv.Columns(9).Visible = False
        明細_dgv.Columns(7).DefaultCellStyle.Format = "#,##0.##"
        明細_dgv.Columns(8).DefaultCellStyle.Format = "#,##0"
        明細_dgv.ReadOnly = True
        總金額計算()
    End Sub

    Private Sub 中間距1_ch_Click(sender As Object, e As EventArgs) Handles 中間距1_ch.Click
        小間距1_ch.Checked = False
        中間距1_ch.Checked = True
        大間距1_ch.Checked = False
        ' The choice is saved before the grid is rebuilt; Set_明細清單 reads the boxes for the row
        ' height: large 75, medium 45, otherwise 25.
        MyModule1.間距設定存檔_2()
        Set_明細清單()
    End Sub

    Private Sub 大間距1_ch_Click(sender As Object, e As EventArgs) Handles 大間距1_ch.Click
        小間距1_ch.Checked = False
        中間距1_ch.Checked = False
        大間距1_ch.Checked = True
        MyModule1.間距設定存檔_3()
        Set_明細清單()
    End Sub

    Private Sub 重新整理_tsm_Click(sender As Object, e As EventArgs) Handles 重新整理_tsm.Click
        ' Only the two order lists are reloaded; the detail grid keeps the order already shown.
        Set_清單1()
        Set_清單2()
    End Sub

    Private Sub 確認列印_tsm_Click(sender As Object, e As EventArgs) Handles 確認列印_tsm.Click
        確認列印_bt.PerformClick()
    End Sub

    ''' <summary>Prints the sample order with its supplier, lines and totals to an Excel sheet.</summary>
    Private Sub 確認列印_bt_Click(sender As Object, e As EventArgs) Handles 確認列印_bt.Click
        ' An empty order number stops the export before Excel is started; 對話框(0) holds the current
        ' language's message text.
        If 採購單號_tb.Text = "" Then
            MsgBox(對話框(0))
            Exit Sub
        End If
        xlApp = CreateObject("Excel.Application")
        xlBook = xlApp.Workbooks.Add
        xlSheet = xlBook.Worksheets.Add()
        xlSheet.Cells(2, 1) = 選擇公司_cb.Text
        xlSheet.Cells(3, 1) = "PURCHASE ORDER"
        xlSheet.Cells(5, 1) = "ORDER TO : " & 廠商_cb.Text
        xlSheet.Cells(6, 1) = "ALAMAT   : " & 地址_tb.Text
        xlSheet.Cells(7, 1) = "Telp     : " & 電話_tb.Text
        xlSheet.Cells(8, 1) = "Fax      : " & 傳真_tb.Text
        xlSheet.Cells(9, 1) = "Email    : " & 郵件_tb.Text
        xlSheet.Cells(6, 6) = "PO NOMOR : " & 採購單號_tb.Text
        xlSheet.Cells(7, 6) = "TGL/BLN/THN : " & Format(需求日期_dtp.Value, "yyyy/MM/dd")
        xlSheet.Cells(8, 6) = "TEMPAT PEMAKAIAN : " & 使用地點_tb.Text
        ' Headers come from grid columns 1 to 8, so hidden column 0 and column 9 are not exported.
        For c As Integer = 1 To 8
            xlSheet.Cells(10, c) = 明細_dgv.Columns(c).HeaderText
        Next
        ' With no grid rows N1 stays on header row 10, and DISC, PPN and GRAND TOTAL land on rows
        ' 12 to 14.
        N1 = 10
        For r As Integer = 0 To 明細_dgv.Rows.Count - 1
            ' Row r goes to sheet row r+11; with 3 rows N1 ends at 13, so the totals fall on rows
            ' 15, 16 and 17.
            N1 = r + 11
            For c As Integer = 1 To 8
                xlSheet.Cells(N1, c) = 明細_dgv.Rows(r).Cells(c).Value.ToString
            Next
        Next
        ' The totals are copied as the formatted text in the boxes, not recalculated from the
        ' sheet rows.
        xlSheet.Cells(N1 + 2, 7) = "DISC " & 折扣比_tb.Text & "% :"
        xlSheet.Cells(N1 + 2, 8) = 折扣金額_tb.Text
        xlSheet.Cells(N1 + 3, 7) = "PPN " & 稅金比_tb.Text & "% :"
        xlSheet.Cells(N1 + 3, 8) = 稅金金額_tb.Text
        xlSheet.Cells(N1 + 4, 7) = "GRAND TOTAL :"
        xlSheet.Cells(N1 + 4, 8) = 總金額_tb.Text
        xlSheet.Cells(N1 + 6, 1) = 驗證碼_lb.Text & " " & 驗證碼_tb.Text
        ' Excel is made visible only after every cell has been written.
        xlApp.Visible = True
    End Sub
End Class
