Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class 採購單編輯
    Inherits System.Windows.Forms.Form

    ''' <summary>Set after a selection that does not start in the amount column; see 明細_dgv_MouseUp.</summary>
    Dim 已超出 As Boolean

    ''' <summary>Approved requisitions that have no order yet.</summary>
    Private Sub Set_清單1()
        Dim ds As New DataSet
        請購單_dgv.DataSource = Nothing
        請購單_dgv.ColumnHeadersHeight = 40
        請購單_dgv.AllowUserToAddRows = False
        SQL_請採購系統管理.SQL_建築物料採購單生成_請購()
        da.Fill(ds)
        請購單_dgv.DataSource = ds.Tables(0)
        conn.Close()
        請購單_dgv.Columns(0).FillWeight = 120
        請購單_dgv.Columns(1).FillWeight = 90
        請購單_dgv.Columns(2).FillWeight = 90
        請購單_dgv.Columns(3).Visible = False
        請購單_dgv.Columns(4).Visible = False
        請購單_dgv.ReadOnly = True
    End Sub

    ''' <summary>Orders generated but not yet approved; columns 1 to 20 are read by index and hidden.</summary>
    Private Sub Set_清單2()
        Dim ds As New DataSet
        採購單_dgv.DataSource = Nothing
        採購單_dgv.ColumnHeadersHeight = 40
        採購單_dgv.AllowUserToAddRows = False
        SQL_請採購系統管理.SQL_建築物料採購單生成_採購()
        da.Fill(ds)
        採購單_dgv.DataSource = ds.Tables(0)
        conn.Close()
        For c As Integer = 1 To 採購單_dgv.Columns.Count - 1
            採購單_dgv.Columns(c).Visible = (c = 2)
        Next
        採購單_dgv.PerformLayout()
        採購單_dgv.ReadOnly = True
    End Sub

    ''' <summary>
    ''' Lines of the picked requisition (mode A, prices 0) or of the picked order (mode B). OUP is the
    ''' reference price that 單價_rb (weighted average) or 日期_rb (latest approved order) gives, and 價格
    ''' colours each line by how far the entered price is from it.
    ''' </summary>
    Private Sub Set_明細清單()
        Dim ds As New DataSet
        明細_dgv.DataSource = Nothing
        明細_dgv.ColumnHeadersHeight = 40
        明細_dgv.AllowUserToAddRows = False
        If 大間距_ch.Checked Then
            明細_dgv.RowTemplate.Height = 75
        ElseIf 中間距_ch.Checked Then
            明細_dgv.RowTemplate.Height = 45
        Else
            明細_dgv.RowTemplate.Height = 25
        End If
        PA1 = QQQ1
        PA2 = If(採購選擇 = "B", 採購單號_tb.Text, "")
        SQL_請採購系統管理.SQL_建築物料採購單生成_明細()
        da.Fill(ds)
        明細_dgv.DataSource = ds.Tables(0)
        conn.Close()
        For Each c As Integer In {0, 11, 12, 14, 15, 16}
            明細_dgv.Columns(c).Visible = False
        Next
        For c As Integer = 0 To 明細_dgv.Columns.Count - 1
            明細_dgv.Columns(c).ReadOnly = Not (c = 5 Or c = 6 Or c = 7 Or c = 8 Or c = 10)
        Next
        明細_dgv.Columns(8).DefaultCellStyle.Format = "#,##0.##"
        明細_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"
        明細_dgv.Columns(3).FillWeight = 200
        明細_dgv.Columns(4).FillWeight = 200
        If 明細_dgv.Columns.Contains("Image") Then
            Dim 圖 As DataGridViewImageColumn = 明細_dgv.Columns("Image")
            圖.ImageLayout = DataGridViewImageCellLayout.Zoom
        End If
        明細_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        For i As Integer = 0 To 明細_dgv.Rows.Count - 1
            PA = 明細_dgv.Rows(i).Cells("料號").Value.ToString
            Set_單價()
            明細_dgv.Rows(i).Cells("OUP").Value = If(價錢_dgv.Rows.Count > 0, Val(價錢_dgv.Rows(0).Cells("單價").Value.ToString), 0)
        Next
        總金額計算()
        價格()
        明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
    End Sub

    ''' <summary>Lays out the request-for-quotation sheet: title rows, the item table from row 10 to N1 and the totals under it.</summary>
    Private Sub AA(myExcel As Excel.Application, xlSheet As Excel.Worksheet)
        xlSheet.Cells.Select()
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 10
        End With
        xlSheet.Range("A2:H2").Select()
        myExcel.Selection.Merge
        myExcel.Selection.Font.Size = 14
        myExcel.Selection.HorizontalAlignment = Excel.Constants.xlCenter
        xlSheet.Range("A3:H3").Select()
        myExcel.Selection.Merge
        myExcel.Selection.Font.Size = 12
        myExcel.Selection.HorizontalAlignment = Excel.Constants.xlCenter
        xlSheet.Range("A10:H10").Select()
        myExcel.Selection.Font.Bold = True
        myExcel.Selection.Interior.Color = RGB(217, 217, 217)
        xlSheet.Range("A10:H" & Math.Max(N1, 10)).Select()
        myExcel.Selection.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
        xlSheet.Range("G11:H" & (Math.Max(N1, 10) + 5)).Select()
        myExcel.Selection.NumberFormatLocal = "#,##0"
        Dim 欄寬() As Double = {6, 30, 40, 20, 10, 8, 16, 18}
        For c As Integer = 0 To 7
            xlSheet.Columns(Chr(65 + c) & ":" & Chr(65 + c)).Select()
            myExcel.Selection.ColumnWidth = 欄寬(c)
        Next
    End Sub
End Class
