' Drives the purchase-order history screen. On load it locks the header fields, restores the saved
' row spacing and builds the lists. Clicking a row in the approved or voided grid copies that
' order's header into the text boxes, looks up the supplier and redraws the detail list through
' Set_清單. The SQL_ helpers share the form-level PA1/PA2 parameters and the dr/conn reader, so each
' caller sets PA1 first, reads dr, then closes conn. H(208) marks the screen as open until it
' closes, and mouse or key activity restarts the main window's idle timer.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.DotNetBarcode
Imports System.DotNetBarcode.Types
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.IO
Imports System.Management
Imports System.Text.RegularExpressions

Partial Public Class 採購單歷史檔案
    Inherits System.Windows.Forms.Form

    Private Sub 採購單歷史檔案_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Runs as a maximized child of the main window, scrolling when its controls don't fit.
        MdiParent = HX_VALMELOR_ERP_SYS
        WindowState = FormWindowState.Maximized
        Me.AutoScroll = True

        ' 介面 is set to H208 before each call to 語言轉換讀取, both here and in the language button.
        H(208) = True
        介面 = "H208"

        語言轉換讀取()

        地址_tb.Enabled = False
        電話_tb.Enabled = False
        郵件_tb.Enabled = False
        採購單號_tb.Enabled = False
        傳真_tb.Enabled = False
        供應商編碼_tb.Visible = False

        折扣比_tb.Enabled = False
        稅金比_tb.Enabled = False
        驗證碼_tb.Enabled = False
        圖片編碼_tb.Enabled = False
        選擇公司_cb.Enabled = False
        折扣金額_tb.Enabled = False
        稅金金額_tb.Enabled = False
        總金額_tb.Enabled = False
        核對員_tb.Visible = False
        核對日期_tb.Visible = False
        詢價員_tb.Visible = False
        尋價日期_tb.Visible = False
        驗證碼1_tb.Visible = False
        廠商_cb.Enabled = False

        ' Only QRCode2_pb stays visible, although clicking an approved row draws into both QR
        ' boxes.
        QRCode_pb.Visible = False

        系統語言_cb.Text = "Indonesian"

        ' SQL_清單欄位查詢 leaves its row in Acdr, and the flags L_1_1, L_2_1 and L_3_1 restore the
        ' small, medium or large spacing choice. If no row comes back, the checkboxes keep their
        ' designer state. Access1 is closed whether or not a row was read.
        SQL_清單欄位查詢()
        '開啟資料集
        If Acdr.Read = True Then
            小間距1_ch.Checked = Acdr.Item("L_1_1")
            中間距1_ch.Checked = Acdr.Item("L_2_1")
            大間距1_ch.Checked = Acdr.Item("L_3_1")
        End If
        '關閉資料集
        Access1.Close()

        ' The lists are built only after the spacing checkboxes are restored. Load builds lists 1
        ' and 2, and the detail list waits for a row click.
        ComboBox2下拉表單資料載入()
        Set_清單1()
        Set_清單2()
        MyModule1.清單字體大小調整()

        已核准_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
        明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)

    End Sub

    Private Sub 採購單歷史檔案_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Row fonts follow the size in the main window's 字體_NUD, so they are reapplied on every
        ' resize, as in Load.
        MyModule1.清單字體大小調整()
        已核准_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
        明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
    End Sub

    Private Sub 採購單詢價_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Clearing H(208) marks the screen closed before 虛擬桌面開啟 runs.
        H(208) = False
        MyModule1.虛擬桌面開啟()
    End Sub

    ''' <summary>
    ''' Reloads the labels for H208 and rebuilds all three lists, including the detail list that
    ''' Load does not build.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs) Handles 語轉扭_bt.Click

        介面 = "H208"

        語言轉換讀取()
        Set_清單1()
        Set_清單2()
        Set_清單()

    End Sub

    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        ' Disabling and then re-enabling Timer1 restarts its interval, so the idle countdown
        ' starts over along with timeNow.
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    Private Sub 明細_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 明細_dgv.MouseUp

        ' A single-cell selection, or one made without Ctrl or Shift, clears 已超出 so a fresh
        ' selection can be summed again. An empty selection sets it, and the status bar then shows 0.
        If 明細_dgv.SelectedCells.Count = 1 OrElse (ModifierKeys And (Keys.Control Or Keys.Shift)) = Keys.None Then
            已超出 = False
        End If
        If 明細_dgv.SelectedCells.Count > 0 Then
            ' Only column 9 (金額) is summed. Thousands separators are dropped before Val, which would
            ' otherwise stop at the first comma. For example, "1,234,567" becomes "1234567", and
            ' 1234567 plus 250 shows as "Total : 1,234,817".
            If 明細_dgv.SelectedCells(0).ColumnIndex = 9 Then
                ' 已超出 set means the last selection was empty. The total stays at 0 until a plain
                ' click or a single-cell selection clears it.
                If 已超出 = False Then
                    Dim 加總要素 As Double = 0
                    For 選取序號 = 0 To 明細_dgv.SelectedCells.Count - 1
                        Dim 數值文字 As String = ""
                        Dim 原始文字 As String = 明細_dgv.Rows(明細_dgv.SelectedCells(選取序號).RowIndex).Cells(明細_dgv.SelectedCells(選取序號).ColumnIndex).Value

                        ' The first character is always kept, so a leading minus sign survives,
                        ' and later commas are skipped. An empty cell adds 0 through Val.
                        For 字元位置 = 1 To Len(原始文字)
                            '去除千分位符號
                            If 字元位置 = 1 Then
                                數值文字 = Microsoft.VisualBasic.Left(原始文字, 字元位置)
                            ElseIf Mid(原始文字, 字元位置, 1) = "," Then

                            Else
                                數值文字 = 數值文字 & Mid(原始文字, 字元位置, 1)
                            End If
                        Next
                        加總要素 = 加總要素 + Val(數值文字)
                    Next
                    ' The "#,##0" format rounds to a whole number, for example 1234.6 shows as
                    ' "Total : 1,235".
                    HX_VALMELOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(加總要素, "#,##0")
                Else
                    HX_VALMELOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(0, "#,##0")
                End If
            End If
        Else
            已超出 = True
            HX_VALMELOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(0, "#,##0")
        End If

    End Sub

    ''' <summary>
    ''' Recomputes every row's amount as the 表頭(26) column times the 表頭(15) column, for example 3 ×
    ''' 1200 = 3600, and totals the amounts. The total is formatted only after the loop, because Val
    ''' would stop at the first thousands separator. 總金額計算 then works from the formatted total.
    ''' </summary>
    Private Sub 明細_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 明細_dgv.CellContentClick
        總金額_tb.Text = "0"
        For 行數 As Integer = 0 To 明細_dgv.Rows.Count - 1
            明細_dgv.Rows(行數).Cells(表頭(27)).Value = 明細_dgv.Rows(行數).Cells(表頭(26)).Value * 明細_dgv.Rows(行數).Cells(表頭(15)).Value
            總金額_tb.Text = Val(總金額_tb.Text) + 明細_dgv.Rows(行數).Cells(表頭(27)).Value
        Next
        總金額_tb.Text = Format(Val(總金額_tb.Text), "#,##0")
        總金額計算()
    End Sub

    Private Sub 明細_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 明細_dgv.CellClick
        ' Clicks on the header row (index -1) are ignored.
        If e.RowIndex = -1 Then Exit Sub

        ' The group code and part-number rule of the clicked row are passed to the image query
        ' through PA1 and PA2. If several images match, the last one read stays in the box. If
        ' none match, the previous picture is not cleared.
        PA1 = 明細_dgv.Rows(e.RowIndex).Cells("群組碼").Value
        PA2 = 明細_dgv.Rows(e.RowIndex).Cells("料號原則").Value

        SQL_物料圖庫_圖檔讀取()

        While dr.Read
            Dim array() = New Byte() {}
            Dim mstream As System.IO.MemoryStream
            array = dr("圖檔")
            mstream = New System.IO.MemoryStream(array)
            物料圖檔_pb.Image = Bitmap.FromStream(mstream)
        End While
        conn.Close()

        物料圖檔_pb.SizeMode = PictureBoxSizeMode.Zoom

    End Sub

    ''' <summary>
    ''' Reads the header by fixed column positions of 已核准_dgv: 0 is the order number, 1 the supplier
    ''' code, 2 the need date, 3 the location, 10 the picture code, 11 the verification code, and
    ''' 13–15 the discount and tax. Reordering the grid's columns breaks this mapping.
    ''' </summary>
    Private Sub 已核准_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 已核准_dgv.CellContentClick
        If e.RowIndex = -1 Then Exit Sub

        採購單號_tb.Text = 已核准_dgv.Item(0, e.RowIndex).Value.ToString
        折扣比_tb.Text = 已核准_dgv.Item(13, e.RowIndex).Value.ToString
        稅金計算_ch.Checked = 已核准_dgv.Item(14, e.RowIndex).Value
        稅金比_tb.Text = 已核准_dgv.Item(15, e.RowIndex).Value.ToString

        核對員_tb.Text = 已核准_dgv.Item(4, e.RowIndex).Value.ToString
        核對日期_tb.Text = 已核准_dgv.Item(5, e.RowIndex).Value.ToString
        詢價員_tb.Text = 已核准_dgv.Item(6, e.RowIndex).Value.ToString
        尋價日期_tb.Text = 已核准_dgv.Item(7, e.RowIndex).Value.ToString

        驗證碼1_tb.Text = 已核准_dgv.Item(11, e.RowIndex).Value.ToString
        審核日期1_tb.Text = 已核准_dgv.Item("一級核准核准日期", e.RowIndex).Value.ToString
        審核日期2_tb.Text = 已核准_dgv.Item("核准日期", e.RowIndex).Value.ToString

        採購人員_tb.Text = 已核准_dgv.Item("採購員", e.RowIndex).Value.ToString
        採購日期_tb.Text = 已核准_dgv.Item("採購日期", e.RowIndex).Value.ToString

        ' The company is chosen from a 3- or 8-character prefix of the order number. Any other
        ' prefix leaves the previous company text.
        If Microsoft.VisualBasic.Left(採購單號_tb.Text, 3) = "HXI" Then
            選擇公司_cb.Text = "Northwind Manufacturing"
        ElseIf Microsoft.VisualBasic.Left(採購單號_tb.Text, 8) = "VALMELOR" Then
            選擇公司_cb.Text = "Fabrikam Building Group"
        End If

        供應商編碼_tb.Text = 已核准_dgv.Item(1, e.RowIndex).Value.ToString
        conn.Close()
        ' The supplier code goes through PA1. When the returned company name matches an item in
        ' 廠商_cb, setting its Text can raise SelectedIndexChanged, which refills the address and
        ' contact boxes.
        PA1 = 供應商編碼_tb.Text
        SQL_建築物料採購單生成_供應商資料一()
        If dr.Read Then
            廠商_cb.Text = dr.Item("公司名")
            conn.Close()
        End If
        conn.Close()

        驗證碼_tb.Text = 已核准_dgv.Item(11, e.RowIndex).Value.ToString
        圖片編碼_tb.Text = 已核准_dgv.Item(10, e.RowIndex).Value.ToString
        使用地點_tb.Text = 已核准_dgv.Item(3, e.RowIndex).Value.ToString
        需求日期_dtp.Value = 已核准_dgv.Item(2, e.RowIndex).Value

        ' The first-level signature is looked up by its file number. The box is cleared first, so
        ' an order with no stored signature shows none.
        PA1 = 已核准_dgv.Item("一級核准簽名檔編號", e.RowIndex).Value.ToString
        SQL_主管簽名檔管理_圖片流水號()

        簽名檔1_pb.Image = Nothing
        While dr.Read = True
            Dim array() = New Byte() {}
            Dim mstream As System.IO.MemoryStream
            array = dr("簽名檔圖片")
            mstream = New System.IO.MemoryStream(array)
            簽名檔1_pb.Image = Bitmap.FromStream(mstream)
        End While
        conn.Close()

        簽名檔1_pb.SizeMode = PictureBoxSizeMode.Zoom

        ' The detail list is refreshed only after 採購單號_tb and the other header fields hold the
        ' chosen order.
        Set_清單()

        '清空QRCODE
        Dim 舊圖1 As Image = QRCode_pb.Image
        ' The old bitmaps are kept in locals and disposed only after the boxes stop referencing
        ' them, which releases their GDI resources.
        Dim 舊圖2 As Image = QRCode2_pb.Image
        QRCode_pb.Image = Nothing
        QRCode2_pb.Image = Nothing
        If 舊圖1 IsNot Nothing Then 舊圖1.Dispose()
        If 舊圖2 IsNot Nothing Then 舊圖2.Dispose()

        'QRCODE設定-------------------------------------------------------------------------
        QRCode_pb.Image = New Bitmap(QRCode_pb.Width, QRCode_pb.Height)
        QRCode2_pb.Image = New Bitmap(QRCode2_pb.Width, QRCode2_pb.Height)

        Dim QRCode_pb_P1 As Graphics = Graphics.FromImage(QRCode_pb.Image)
        Dim QRCode_pb_P2 As Graphics = Graphics.FromImage(QRCode2_pb.Image)

        ' Both codes encode 驗證碼1_tb, which holds the same column 11 value as 驗證碼_tb. The first
        ' code is drawn at size 14 from the origin into the hidden box, the second at size 4
        ' offset by 1,1. The Graphics objects are disposed once drawing ends, and Zoom scales each
        ' bitmap to its box.
        QRCODE.Type = Types.QRCode
        QRCODE.QRQuitZone = 0
        '要輸入的資料，設定條碼大小
        QRCODE.QRWriteBar(驗證碼1_tb.Text, 0, 0, 14, QRCode_pb_P1)

        QRCODE.Type = Types.QRCode
        QRCODE.QRQuitZone = 0
        '要輸入的資料，設定條碼大小
        QRCODE.QRWriteBar(驗證碼1_tb.Text, 1, 1, 4, QRCode_pb_P2)
        QRCode_pb_P1.Dispose()
        QRCode_pb_P2.Dispose()

        QRCode_pb.SizeMode = PictureBoxSizeMode.Zoom
        QRCode2_pb.SizeMode = PictureBoxSizeMode.Zoom
        '-----------------------------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' Uses the same column positions as the approved grid but skips the approval dates, buyer,
    ''' first signature loading and QR drawing. The QR images from an earlier approved-row click
    ''' therefore remain. Writing 圖片編碼_tb still loads the second signature.
    ''' </summary>
    Private Sub 已作廢_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 已作廢_dgv.CellContentClick
        If e.RowIndex = -1 Then Exit Sub

        採購單號_tb.Text = 已作廢_dgv.Item(0, e.RowIndex).Value.ToString
        折扣比_tb.Text = 已作廢_dgv.Item(13, e.RowIndex).Value.ToString
        稅金計算_ch.Checked = 已作廢_dgv.Item(14, e.RowIndex).Value
        稅金比_tb.Text = 已作廢_dgv.Item(15, e.RowIndex).Value.ToString

        核對員_tb.Text = 已作廢_dgv.Item(4, e.RowIndex).Value.ToString
        核對日期_tb.Text = 已作廢_dgv.Item(5, e.RowIndex).Value.ToString
        詢價員_tb.Text = 已作廢_dgv.Item(6, e.RowIndex).Value.ToString
        尋價日期_tb.Text = 已作廢_dgv.Item(7, e.RowIndex).Value.ToString

        If Microsoft.VisualBasic.Left(採購單號_tb.Text, 3) = "HXI" Then
            選擇公司_cb.Text = "Northwind Manufacturing"
        ElseIf Microsoft.VisualBasic.Left(採購單號_tb.Text, 8) = "VALMELOR" Then
            選擇公司_cb.Text = "Fabrikam Building Group"
        End If

        簽名檔1_pb.Image = Nothing
        供應商編碼_tb.Text = 已作廢_dgv.Item(1, e.RowIndex).Value.ToString
        conn.Close()
        PA1 = 供應商編碼_tb.Text

        SQL_建築物料採購單生成_供應商資料一()
        If dr.Read Then
            廠商_cb.Text = dr.Item("公司名")
            conn.Close()
        End If
        conn.Close()

        驗證碼_tb.Text = 已作廢_dgv.Item(11, e.RowIndex).Value.ToString
        圖片編碼_tb.Text = 已作廢_dgv.Item(10, e.RowIndex).Value.ToString
        使用地點_tb.Text = 已作廢_dgv.Item(3, e.RowIndex).Value.ToString
        需求日期_dtp.Value = 已作廢_dgv.Item(2, e.RowIndex).Value

        Set_清單()

    End Sub

    ''' <summary>
    ''' Fetches the supplier's details by company name. When no row matches, the address and contact
    ''' boxes keep their old values.
    ''' </summary>
    Private Sub 廠商_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 廠商_cb.SelectedIndexChanged
        PA1 = 廠商_cb.Text

        SQL_建築物料採購單生成_供應商資料二()
        If dr.Read Then
            供應商編碼_tb.Text = dr.Item("供應商編碼")
            地址_tb.Text = dr.Item("公司地址")
            電話_tb.Text = dr.Item("公司電話1")
            郵件_tb.Text = dr.Item("聯繫人1郵箱")
            傳真_tb.Text = dr.Item("公司傳真1")
        End If
        conn.Close()
    End Sub

    ''' <summary>
    ''' Runs whenever a row click writes 圖片編碼_tb, loading the second-level signature stored under
    ''' that code. The box is cleared first.
    ''' </summary>
    Private Sub 圖片編碼_tb_TextChanged(sender As Object, e As EventArgs) Handles 圖片編碼_tb.TextChanged
        PA1 = 圖片編碼_tb.Text
        SQL_主管簽名檔管理_圖片流水號()
        簽名檔2_pb.Image = Nothing
        While dr.Read = True
            Dim array() = New Byte() {}
            Dim mstream As System.IO.MemoryStream
            array = dr("簽名檔圖片")
            mstream = New System.IO.MemoryStream(array)
            簽名檔2_pb.Image = Bitmap.FromStream(mstream)
        End While
        conn.Close()
        簽名檔2_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    ''' <summary>
    ''' These click handlers make the three checkboxes behave as one exclusive choice. Each saves
    ''' the choice through MyModule1 and redraws the detail list.
    ''' </summary>
    Private Sub 小間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 小間距1_ch.Click
        小間距1_ch.Checked = True
        中間距1_ch.Checked = False
        大間距1_ch.Checked = False
        MyModule1.間距設定存檔_1()
        Set_清單()
    End Sub

    Private Sub 中間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中間距1_ch.Click
        小間距1_ch.Checked = False
        中間距1_ch.Checked = True
        大間距1_ch.Checked = False
        MyModule1.間距設定存檔_2()
        Set_清單()
    End Sub

    Private Sub 大間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 大間距1_ch.Click
        小間距1_ch.Checked = False
        中間距1_ch.Checked = False
        大間距1_ch.Checked = True
        MyModule1.間距設定存檔_3()
        Set_清單()
    End Sub

    ''' <summary>
    ''' The picture is handed to the enlarged-view dialog through the shared 圖片傳遞 variable. An empty
    ''' box does nothing.
    ''' </summary>
    Private Sub 物料圖檔_pb_Click(sender As Object, e As EventArgs) Handles 物料圖檔_pb.Click
        If IsNothing(物料圖檔_pb.Image) Then
            Exit Sub
        Else
            圖片傳遞 = 物料圖檔_pb.Image
            圖片放大視窗.ShowDialog()
        End If
    End Sub

    Private Sub 詳細資料2_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 詳細資料2_ch.Click
        If 詳細資料2_ch.Checked = True Then
            詳細資料2_ch.Checked = True
        Else
            詳細資料2_ch.Checked = False
        End If

        ' Toggling detail mode only takes effect through the list redraw.
        Set_清單()
    End Sub


End Class
