' Builds a price-inquiry sheet in a new, visible Excel instance from this form's purchase-order
' fields and its detail grid. The click handler needs a PO number, adds a worksheet through
' NewMethod, and writes the header, supplier and PO blocks. It then writes one row per grid row,
' sums the line totals, and places the totals and signature block under the last row. Finally it
' minimizes Excel and protects the sheet.
Imports Excel = Microsoft.Office.Interop.Excel


Partial Public Class 樣品採購單編輯
    Inherits System.Windows.Forms.Form

    Dim xlApp As Excel.Application 'Excel應用
    Dim xlBook As Excel.Workbook 'Workbook對象
    Dim xlSheet As Excel.Worksheet 'Worksheet對象
    ''' <summary>
    ''' Last worksheet row the handler wrote for grid data; every totals and signature cell is
    ''' placed relative to it.
    ''' </summary>
    Dim N1 As Integer

    Friend WithEvents 總金額_tb As TextBox
    Friend WithEvents 折扣金額_tb As TextBox
    Friend WithEvents 稅金金額_tb As TextBox

    Private Sub 列印成詢價單_bt_Click(sender As Object, e As EventArgs) Handles 列印成詢價單_bt.Click
        ' An empty PO number shows a message and stops before Excel is started, so no Excel
        ' instance is left open.
        If 採購單號_tb.Text = "" Then
            MsgBox(對話框(2))


            Exit Sub
        End If
        ' CreateObject binds late and starts a new Excel process each click; the handler never
        ' closes it, so the user owns the window.
        xlApp = CreateObject("Excel.Application")
        xlBook = xlApp.Workbooks.Add()
        xlApp.DisplayAlerts = True '恢复警告信息
        xlBook.Activate()
        xlSheet = NewMethod(xlBook)
        xlSheet.Activate()
        xlApp.Visible = True    '设置可见
        xlApp.Application.WindowState = Excel.XlWindowState.xlMaximized     '最大化EXCEL软件窗口
        ' Title rows 2–3, supplier block in column A rows 5–9, and PO details in columns E/G rows
        ' 7–9 beside the supplier lines, all above the header row 10.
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
        xlSheet.Cells(8, 7) = 需求日期_dtp.Value
        xlSheet.Cells(9, 5) = "TEMPAT PEMAKAIAN : "
        xlSheet.Cells(9, 7) = 使用地點_tb.Text

        ' N is a Decimal, so each running sum of the line totals keeps its fractional amounts.
        Dim N As Decimal = 0
        ' With no grid rows N1 stays on the header row 10, so the totals start at row 12.
        N1 = 10
        ' Grid row i goes to sheet row i + 11, right under header row 10; cells are fetched by the
        ' column names in 全域變數.表頭, with 表頭(16) feeding column 5 and 表頭(15) column 6.
        For i = 0 To 明細_dgv.Rows.Count - 1
            xlSheet.Cells(i + 11, 1) = 明細_dgv.Rows(i).Cells(全域變數.表頭(11)).Value
            xlSheet.Cells(i + 11, 2) = 明細_dgv.Rows(i).Cells(全域變數.表頭(12)).Value
            xlSheet.Cells(i + 11, 3) = 明細_dgv.Rows(i).Cells(全域變數.表頭(13)).Value
            xlSheet.Cells(i + 11, 4) = 明細_dgv.Rows(i).Cells(全域變數.表頭(14)).Value
            xlSheet.Cells(i + 11, 5) = 明細_dgv.Rows(i).Cells(全域變數.表頭(16)).Value
            xlSheet.Cells(i + 11, 6) = 明細_dgv.Rows(i).Cells(全域變數.表頭(15)).Value
            xlSheet.Cells(i + 11, 7) = 明細_dgv.Rows(i).Cells(全域變數.表頭(26)).Value
            xlSheet.Cells(i + 11, 8) = 明細_dgv.Rows(i).Cells(全域變數.表頭(27)).Value
            ' The running total uses the same grid cell that is written to column 8.
            N += 明細_dgv.Rows(i).Cells(全域變數.表頭(27)).Value
            N1 = i + 11
        Next
        ' With 3 grid rows, N1 = 13, so TOTAL lands on row 15 and GRAND TOTAL on row 18. Discount,
        ' tax and grand total are copied from the form's text boxes, not recomputed from N.
        xlSheet.Cells(N1 + 2, 7) = "TOTAL :"
        xlSheet.Cells(N1 + 2, 8) = N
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
        ' Signature titles share row N1 + 6; names go two rows lower and dates three rows lower,
        ' under columns F and H.
        xlSheet.Cells(N1 + 8, 6) = 詢價員_tb.Text
        xlSheet.Cells(N1 + 9, 6) = 尋價日期_tb.Text
        xlSheet.Cells(N1 + 6, 8) = "Asisten Proyek"
        xlSheet.Cells(N1 + 8, 8) = 核對員_tb.Text
        xlSheet.Cells(N1 + 9, 8) = 核對日期_tb.Text


        AA(xlApp, xlSheet)
        xlSheet.PageSetup.PrintArea = ""

        xlApp.Cells.Select()
        xlSheet.Range("B1").Select()
        xlApp.Application.WindowState = Excel.XlWindowState.xlMinimized     '最小化EXCEL软件窗口
        xlSheet.Cells.Select()
        ' Contents protection locks every cell, so the user cannot edit the sheet without the
        ' password.
        xlApp.ActiveSheet.Protect(DrawingObjects:=True, Contents:=True, Scenarios:=True, Password:="SHEET_PASSWORD_PLACEHOLDER")

        ' 1 is Excel's unlocked-cells mode, so once the sheet is protected the user can select
        ' only unlocked cells.
        xlApp.ActiveSheet.EnableSelection = 1
        MsgBox(對話框(3))

    End Sub

    ''' <summary>
    ''' Workbook.Worksheets.Add inserts a blank sheet before the active one and returns it, so the
    ''' inquiry never lands on the workbook's default sheet.
    ''' </summary>
    Private Shared Function NewMethod(xlBook As Excel.Workbook) As Excel.Worksheet
        Return xlBook.Worksheets.Add()
    End Function

End Class
