' Adds one new worksheet to the given Excel workbook and returns it as a typed Worksheet.
Option Strict On
Option Explicit On


Partial Public Class 合約請款單
    Inherits System.Windows.Forms.Form

    Private Shared Function NewMethod(xlBook As Microsoft.Office.Interop.Excel.Workbook) As Microsoft.Office.Interop.Excel.Worksheet
        ' Missing.Value for all four arguments keeps Excel's defaults; CType is needed because Add
        ' returns Object under Option Strict.
        Return CType(xlBook.Worksheets.Add(System.Reflection.Missing.Value, System.Reflection.Missing.Value, System.Reflection.Missing.Value, System.Reflection.Missing.Value), Microsoft.Office.Interop.Excel.Worksheet)
    End Function

End Class
