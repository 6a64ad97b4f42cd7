' Exports the open purchase order into a new Excel workbook laid out as a price-inquiry sheet. The
' click handler first requires a non-empty order number, then writes a header block, one sheet row
' per detail-grid row, a totals block and a signature block. The signature block is positioned
' below the last detail row through the shared field N1. The sheet is then passed to AA, minimized
' and protected, and a closing message is shown.
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Data.SqlClient

Partial Public Class 採購單編輯
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These three boxes supply the discount, tax and grand-total cells as text; the export copies
    ''' them and does not recompute them.
    ''' </summary>
    Friend WithEvents 稅金金額_tb As TextBox
    Friend WithEvents 折扣金額_tb As TextBox
    Friend WithEvents 總金額_tb As TextBox

    ''' <summary>
    ''' Reassigned on every click, so these fields refer only to the most recent export.
    ''' </summary>
    Dim xlApp As Excel.Application
    Dim xlBook As Excel.Workbook
    Dim xlSheet As Excel.Worksheet
    '===================(補充說明)================================
    '如果沒有「採購單號」則不可選擇「列印成詢價單」按鈕!!!
    '把所有資料匯入到EXCEL範本
    Dim N1 As Integer
    Private Sub 列印成詢價單_bt_Click(sender As Object, e As EventArgs) Handles 列印成詢價單_bt.Click
        Dim j As Integer
        If 採購單號_tb.Text = "" Then
            MsgBox(對話框(2))
        Else
            ' Starts a separate Excel instance each time the button is clicked; earlier exports
            ' stay open in their own instances.
            xlApp = CreateObject("Excel.Application")
            xlBook = xlApp.Workbooks.Add
            xlApp.DisplayAlerts = True
            xlBook.Activate()
            xlSheet = NewMethod(xlBook)
            xlSheet.Activate()
            xlApp.Visible = True
            xlApp.Application.WindowState = Excel.XlWindowState.xlMaximized
            xlSheet.Cells(2, 1) = 選擇公司_cb.Text
            xlSheet.Cells(3, 1) = "MINTA PESANAN HARGA"
            xlSheet.Cells(5, 1) = "ORDER TO : " & 廠商_cb.Text
            xlSheet.Cells(6, 1) = "ALAMAT   : " & 地址_tb.Text
            xlSheet.Cells(7, 1) = "Telp     : " & 電話_tb.Text
            xlSheet.Cells(8, 1) = "Fax      : " & 傳真_tb.Text
            xlSheet.Cells(9, 1) = "Email    : " & 郵件_tb.Text
            xlSheet.Cells(10, 1) = "No."
            xlSheet.Cells(10, 2) = "Nama produk"
            xlSheet.Cells(10, 3) = "Spesifikasi"
            xlSheet.Cells(10, 4) = "Komentar"
            xlSheet.Cells(10, 5) = "SATUAN"
            xlSheet.Cells(10, 6) = "QTY"
            xlSheet.Cells(10, 7) = "UNIT PRICE"
            xlSheet.Cells(10, 8) = "TOTAL PRICE"
            xlSheet.Cells(7, 5) = "PO NOMOR         : "
            xlSheet.Cells(7, 7) = 採購單號_tb.Text
            xlSheet.Cells(8, 5) = "TGL/BLN/THN      : "
            ' The picker's date value is written as a date, so Excel applies its own date
            ' formatting.
            xlSheet.Cells(8, 7) = 需求日期_dtp.Value
            xlSheet.Cells(9, 5) = "TEMPAT PEMAKAIAN : "
            xlSheet.Cells(9, 7) = 使用地點_tb.Text
            Dim toto As Decimal = 0
            ' Detail lines start at sheet row 11, under the column headings on row 10. N1 ends on
            ' the last row written; with an empty grid the loop never runs and N1 stays on the
            ' heading row 10.
            N1 = 10
            For j = 0 To (明細_dgv.Rows.Count - 1)
                xlSheet.Cells(j + 11, 1) = 明細_dgv.Rows(j).Cells(表頭(11) & "").Value
                xlSheet.Cells(j + 11, 2) = 明細_dgv.Rows(j).Cells(表頭(12) & "").Value
                xlSheet.Cells(j + 11, 3) = 明細_dgv.Rows(j).Cells(表頭(13) & "").Value
                xlSheet.Cells(j + 11, 4) = 明細_dgv.Rows(j).Cells(表頭(14) & "").Value
                ' Sheet columns 5 and 6 take grid columns 表頭(16) and 表頭(15), in that order, to
                ' match the SATUAN and QTY headings.
                xlSheet.Cells(j + 11, 5) = 明細_dgv.Rows(j).Cells(表頭(16) & "").Value
                xlSheet.Cells(j + 11, 6) = 明細_dgv.Rows(j).Cells(表頭(15) & "").Value
                xlSheet.Cells(j + 11, 7) = 明細_dgv.Rows(j).Cells(表頭(26) & "").Value
                xlSheet.Cells(j + 11, 8) = 明細_dgv.Rows(j).Cells(表頭(27) & "").Value
                ' toto is a Decimal, so fractional line totals are added without rounding, e.g.
                ' 10.4 + 10.4 gives 20.8.
                toto += 明細_dgv.Rows(j).Cells(表頭(27) & "").Value
                N1 = j + 11
            Next
            ' Footer rows are offsets from the last detail row. With 3 grid rows, N1 is 13, so
            ' TOTAL is on row 15 and GRAND TOTAL on row 18. The signature titles are on row 19,
            ' the names on row 21 and the dates on row 22.
            xlSheet.Cells(N1 + 2, 7) = "TOTAL :"
            xlSheet.Cells(N1 + 2, 8) = toto
            xlSheet.Cells(N1 + 3, 7) = "DISC " & 折扣比_tb.Text & "% :"
            xlSheet.Cells(N1 + 3, 8) = 折扣金額_tb.Text
            xlSheet.Cells(N1 + 4, 7) = "PPN " & 稅金比_tb.Text & "% :"
            xlSheet.Cells(N1 + 4, 8) = 稅金金額_tb.Text
            xlSheet.Cells(N1 + 5, 7) = "GRAND TOTAL :"
            xlSheet.Cells(N1 + 5, 8) = 總金額_tb.Text
            xlSheet.Cells(N1 + 6, 1) = "Bagian Pembelian Barang"
            xlSheet.Cells(N1 + 6, 3) = "Direktur Utama"
            xlSheet.Cells(N1 + 6, 4) = "Bagian Pemeriksa"
            xlSheet.Cells(N1 + 6, 6) = "Bagian Pengisian Harga"
            xlSheet.Cells(N1 + 8, 6) = 詢價員_tb.Text
            xlSheet.Cells(N1 + 9, 6) = 尋價日期_tb.Text
            xlSheet.Cells(N1 + 6, 8) = "Asisten Proyek"
            xlSheet.Cells(N1 + 8, 8) = 核對員_tb.Text
            xlSheet.Cells(N1 + 9, 8) = 核對日期_tb.Text
            AA(xlApp, xlSheet)
            xlSheet.PageSetup.PrintArea = ""
            xlApp.Cells.Select()
            xlSheet.Range("B1").Select()
            xlApp.Application.WindowState = Excel.XlWindowState.xlMinimized
            xlSheet.Cells.Select()
            ' Protects whichever sheet is active at this point, locking contents, drawings and
            ' scenarios.
            xlApp.ActiveSheet.Protect(DrawingObjects:=True, Contents:=True, Scenarios:=True, Password:="SHEET_PASSWORD_PLACEHOLDER")
            xlApp.ActiveSheet.EnableSelection = 1
            MsgBox(對話框(3))
        End If
    End Sub

    ''' <summary>
    ''' Adds a worksheet to the given workbook and returns it.
    ''' </summary>
    Private Shared Function NewMethod(xlBook As Excel.Workbook) As Excel.Worksheet
        Return xlBook.Worksheets.Add()
    End Function
End Class
