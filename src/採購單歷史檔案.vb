Partial Public Class 採購單歷史檔案
    Inherits System.Windows.Forms.Form

    ''' <summary>Lines of the order in 採購單號_tb, with the spec parts A1..A8 joined into the 規格 column, and the order totals.</summary>
    Private Sub Set_清單()
        Dim ds As New DataSet
        明細_dgv.DataSource = Nothing
        明細_dgv.ColumnHeadersHeight = 40
        明細_dgv.AllowUserToAddRows = False
        明細_dgv.RowTemplate.Height = If(大間距1_ch.Checked, 75, If(中間距1_ch.Checked, 45, 25))
        ' The order number is placed in PA10 before the shared detail query is called.
        PA10 = 採購單號_tb.Text
        SQL_跨介面共用.SQL_採購單明細表()
        da.Fill(ds)
        明細_dgv.DataSource = ds.Tables(0)
        conn.Close()
        ' Column 0 and every column from 10 on are hidden, leaving 1 to 9 and any Image column;
        ' column 8 shows 1234.5 as 1,234.5.
        For c As Integer = 10 To 明細_dgv.Columns.Count - 1
            明細_dgv.Columns(c).Visible = False
        Next
        明細_dgv.Columns(0).Visible = False
        明細_dgv.Columns(8).DefaultCellStyle.Format = "#,##0.##"
        明細_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"
        If 明細_dgv.Columns.Contains("Image") Then
            明細_dgv.Columns("Image").Visible = True
            Dim 圖 As DataGridViewImageColumn = 明細_dgv.Columns("Image")
            圖.ImageLayout = DataGridViewImageCellLayout.Zoom
        End If
        明細_dgv.PerformLayout()
        明細_dgv.ReadOnly = True
        For i As Integer = 0 To 明細_dgv.Rows.Count - 1
            Dim 抬頭(7) As String
            ' The labels are queried again for every row; if no header record is found they stay
            ' Nothing, so a labelled part prints as "=value".
            PA3 = 明細_dgv.Rows(i).Cells("規格庫抬頭指定").Value.ToString
            SQL_規格庫抬頭讀取()
            If dr.Read Then
                For k As Integer = 0 To 7
                    抬頭(k) = dr("A" & (k + 1)).ToString
                Next
            End If
            conn.Close()
            物料規格 = ""
            For k As Integer = 0 To 7
                ' The first part comes from the spec column 表頭(13), not A1, and that same cell is
                ' overwritten below, so the join must run once per fill.
                Dim 值 As String = 明細_dgv.Rows(i).Cells(If(k = 0, 表頭(13), "A" & (k + 1))).Value.ToString
                If 值 <> "" Then
                    ' With labels 色 and 厚 and values 白 and 5mm, this gives 色=白、厚=5mm; empty parts
                    ' are skipped.
                    If 詳細資料2_ch.Checked Then 值 = 抬頭(k) & "=" & 值
                    物料規格 = If(物料規格 = "", 值, 物料規格 & "、" & 值)
                End If
            Next
            明細_dgv.Rows(i).Cells(表頭(13)).Value = 物料規格
        Next
        總金額計算()
    End Sub

    Private Sub 重新整理_tsm_Click(sender As Object, e As EventArgs) Handles 重新整理_tsm.Click
        ' Only the approved and voided lists are reloaded; the detail grids keep their contents.
        Set_清單1()
        Set_清單2()
    End Sub

    ''' <summary>Prints the order to an Excel sheet, its lines labelled in the print language 系統語言_cb.</summary>
    Private Sub 確認列印_bt_Click(sender As Object, e As EventArgs) Handles 確認列印_bt.Click
        ' Stops before Excel is started and shows the first dialog text.
        If 採購單號_tb.Text = "" Then
            MsgBox(對話框(0))
            Exit Sub
        End If
        PA10 = 採購單號_tb.Text
        PA20 = 系統語言_cb.Text
        ' This rebuilds 明細1_dgv with labels in the print language, and the sheet lines below come
        ' from that grid rather than from 明細_dgv.
        Set_清單_1()
        ' Excel is started by late binding, so it must be installed; the workbook is shown to the
        ' user, not saved.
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
        For c As Integer = 1 To 9
            xlSheet.Cells(10, c) = 明細1_dgv.Columns(c).HeaderText
        Next
        N1 = 10
        For r As Integer = 0 To 明細1_dgv.Rows.Count - 1
            ' Line r goes to sheet row r + 11. With no lines N1 stays 10. For example, three lines
            ' fill rows 11 to 13, and GRAND TOTAL then lands on row 17.
            N1 = r + 11
            For c As Integer = 1 To 9
                xlSheet.Cells(N1, c) = 明細1_dgv.Rows(r).Cells(c).Value.ToString
            Next
        Next
        xlSheet.Cells(N1 + 2, 8) = "DISC " & 折扣比_tb.Text & "% :"
        xlSheet.Cells(N1 + 2, 9) = 折扣金額_tb.Text
        xlSheet.Cells(N1 + 3, 8) = "PPN " & 稅金比_tb.Text & "% :"
        xlSheet.Cells(N1 + 3, 9) = 稅金金額_tb.Text
        xlSheet.Cells(N1 + 4, 8) = "GRAND TOTAL :"
        xlSheet.Cells(N1 + 4, 9) = 總金額_tb.Text
        xlSheet.Cells(N1 + 6, 1) = 採購人員_tb.Text & " " & 採購日期_tb.Text
        xlSheet.Cells(N1 + 6, 4) = 一級簽核_lb.Text & " " & 審核日期1_tb.Text
        xlSheet.Cells(N1 + 6, 7) = 二級簽核_lb.Text & " " & 審核日期2_tb.Text
        xlSheet.Cells(N1 + 7, 1) = 驗證碼_lb.Text & " " & 驗證碼_tb.Text
        xlApp.Visible = True
    End Sub
End Class
