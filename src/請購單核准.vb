Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class 請購單核准
    Inherits System.Windows.Forms.Form

    ''' <summary>Messages read by 語言轉換讀取 from 對話框1..對話框9.</summary>
    Dim 對話框(8) As String

    ''' <summary>
    ''' Set_日期格式轉換 runs before the empty check, so it also runs when no requisition is chosen.
    ''' </summary>
    Private Sub 請購單作廢_bt_Click(sender As Object, e As EventArgs) Handles 請購單作廢_bt.Click
        Set_日期格式轉換()
        If 請購單號_tb.Text = "" Then
            MsgBox(對話框(0))
            Exit Sub
        End If
        PA = 請購單號_tb.Text
        SQL_請採購系統管理.SQL_建築物料請購單核准_請購單作廢()
        conn.Close()
        ' The message takes the number before the box is cleared. Then the header boxes and the
        ' detail grid are emptied and all three lists are reloaded.
        MsgBox(對話框(3) & 請購單號_tb.Text)
        請購單號_tb.Text = ""
        申請人_tb.Text = ""
        請購明細_dgv.DataSource = Nothing
        Set_清單1()
        Set_清單2()
        Set_清單3()
    End Sub

    ''' <summary>Writes the edited remark, quantity and unit of every line, with the chosen warehouse as its 用途.</summary>
    Private Sub 存檔_bt_Click(sender As Object, e As EventArgs) Handles 存檔_bt.Click
        If 請購單號_tb.Text = "" Then
            MsgBox(對話框(0))
            Exit Sub
        End If
        ' PA1 to PA5 and NU1 are set afresh for each row before the save call, and every row gets
        ' the same warehouse and requisition number. Val keeps only leading digits, so a quantity
        ' of "12 pcs" is saved as 12 and plain text as 0.
        For i As Integer = 0 To 請購明細_dgv.Rows.Count - 1
            PA1 = 請購明細_dgv.Rows(i).Cells(表頭(14)).Value.ToString
            NU1 = Val(請購明細_dgv.Rows(i).Cells(表頭(15)).Value.ToString)
            PA2 = 請購明細_dgv.Rows(i).Cells(表頭(16)).Value.ToString
            PA3 = 倉庫編號_tb.Text
            PA4 = 請購單號_tb.Text
            ' Column 1 holds the line number (項次) of the row.
            PA5 = 請購明細_dgv.Rows(i).Cells(1).Value.ToString
            SQL_跨介面共用.SQL_建築物料請購單申請_存檔()
            conn.Close()
        Next
        MsgBox(對話框(4))
        PA = 請購單號_tb.Text
        Set_請購單清單()
    End Sub

    ''' <summary>Deletes the line in 項次_tb and closes the gap in the numbering of the lines after it.</summary>
    Private Sub 刪除請購單上點選資料_bt_Click(sender As Object, e As EventArgs) Handles 刪除請購單上點選資料_bt.Click
        If 請購單號_tb.Text = "" Or 項次_tb.Text = "" Then
            MsgBox(對話框(0))
            Exit Sub
        End If
        PA1 = 請購單號_tb.Text
        PA2 = 項次_tb.Text
        SQL_跨介面共用.SQL_請購單明細表_指定刪除()
        conn.Close()
        For i As Integer = 0 To 請購明細_dgv.Rows.Count - 1
            Dim 舊項次 As String = 請購明細_dgv.Rows(i).Cells(1).Value.ToString
            If Val(舊項次) > Val(項次_tb.Text) Then
                PA = Format(Val(舊項次) - 1, "00")
                PA1 = 請購單號_tb.Text
                PA2 = 舊項次
                SQL_跨介面共用.SQL_請購單明細表_項次修改()
                conn.Close()
            End If
        Next
        MsgBox(對話框(5))
        項次_tb.Text = ""
        PA = 請購單號_tb.Text
        Set_請購單清單()
    End Sub

    ''' <summary>Prints the requisition to an Excel sheet with the lines of 請購明細1_dgv, labelled in the print language 系統語言_cb.</summary>
    Private Sub 確認列印_bt_Click(sender As Object, e As EventArgs) Handles 確認列印_bt.Click
        If 請購單號_tb.Text = "" Then
            MsgBox(對話框(0))
            Exit Sub
        End If
        PA = 請購單號_tb.Text
        Set_請購單清單()
        ' Rows 1 to 4 hold the header, row 6 the column titles, and each line gets one row from
        ' row 7. With 3 lines they fill rows 7 to 9, row 10 stays blank, the remark lands in row
        ' 11 and the review text in row 12.
        Dim xlApp As Excel.Application = CreateObject("Excel.Application")
        Dim xlBook As Excel.Workbook = xlApp.Workbooks.Add
        Dim xlSheet As Excel.Worksheet = xlBook.Worksheets.Add()
        xlSheet.Cells(1, 1) = Me.Text
        xlSheet.Cells(2, 1) = 請購單號_lb.Text & " " & 請購單號_tb.Text
        xlSheet.Cells(2, 4) = 申請人_lb.Text & " " & 申請人_tb.Text
        xlSheet.Cells(3, 1) = 申請日期_lb.Text & " " & Format(申請日期_dtp.Value, "yyyy/MM/dd")
        xlSheet.Cells(3, 4) = 需求日期_lb.Text & " " & 需求日期_dtp.Text
        xlSheet.Cells(4, 1) = 合約號_lb.Text & " " & 合約號_tb.Text
        xlSheet.Cells(4, 4) = 指定倉庫_lb.Text & " " & 指定倉庫_cb.Text
        ' Grid column 0 is skipped and columns 1 to 7 map to sheet columns 1 to 7, so the grid
        ' needs at least eight columns.
        For c As Integer = 1 To 7
            xlSheet.Cells(6, c) = 請購明細1_dgv.Columns(c).HeaderText
        Next
        For r As Integer = 0 To 請購明細1_dgv.Rows.Count - 1
            For c As Integer = 1 To 7
                xlSheet.Cells(r + 7, c) = 請購明細1_dgv.Rows(r).Cells(c).Value.ToString
            Next
        Next
        xlSheet.Cells(請購明細1_dgv.Rows.Count + 8, 1) = 備註_tb.Text
        xlSheet.Cells(請購明細1_dgv.Rows.Count + 9, 1) = 審核_tb.Text
        ' The workbook is shown but not saved.
        xlApp.Visible = True
    End Sub

    ''' <summary>
    ''' The three spacing boxes act as one choice: each click checks its own box, clears the other
    ''' two, saves the choice and redraws the list.
    ''' </summary>
    Private Sub 小間距_ch_Click(sender As Object, e As EventArgs) Handles 小間距_ch.Click
        小間距_ch.Checked = True
        中間距_ch.Checked = False
        大間距_ch.Checked = False
        MyModule1.間距設定存檔_1()
        Set_請購單清單()
    End Sub

    Private Sub 中間距_ch_Click(sender As Object, e As EventArgs) Handles 中間距_ch.Click
        小間距_ch.Checked = False
        中間距_ch.Checked = True
        大間距_ch.Checked = False
        MyModule1.間距設定存檔_2()
        Set_請購單清單()
    End Sub

    Private Sub 大間距_ch_Click(sender As Object, e As EventArgs) Handles 大間距_ch.Click
        小間距_ch.Checked = False
        中間距_ch.Checked = False
        大間距_ch.Checked = True
        MyModule1.間距設定存檔_3()
        Set_請購單清單()
    End Sub
End Class
