Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class 樣品採購單編輯
    Inherits System.Windows.Forms.Form

    Private ReadOnly ds8 As New DataSet
    ''' <summary>Running item number that Set_明細清單 writes into 表頭(11): 01, 02, ...</summary>
    Dim 新項次 As String
    Dim NUM1 As Integer

    ''' <summary>Lays out the request-for-quotation sheet: title rows, the item table from row 10 to N1 and the totals under it.</summary>
    Private Sub AA(myExcel As Excel.Application, xlSheet As Excel.Worksheet)
        ' Every cell first gets the base font, and the later ranges change size and weight on top
        ' of it.
        xlSheet.Cells.Select()
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 10
        End With
        ' Rows 2 and 3 are merged across A to H so the company name and title are centred over the
        ' table.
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
        ' AA reads the field N1, so it must be called after the item rows are written; Math.Max
        ' keeps the range from starting below row 10.
        xlSheet.Range("A10:H" & Math.Max(N1, 10)).Select()
        myExcel.Selection.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
        ' The format reaches five rows past N1, which covers the totals written at N1+2 to N1+5.
        xlSheet.Range("G11:H" & (Math.Max(N1, 10) + 5)).Select()
        myExcel.Selection.NumberFormatLocal = "#,##0"
        Dim 欄寬() As Double = {6, 30, 40, 20, 10, 8, 16, 18}
        For c As Integer = 0 To 7
            ' Chr(65 + c) turns c = 0 to 7 into the column letters A to H, matching the order of
            ' the widths above.
            xlSheet.Columns(Chr(65 + c) & ":" & Chr(65 + c)).Select()
            myExcel.Selection.ColumnWidth = 欄寬(c)
        Next
    End Sub
End Class
