' Runs the purchase-requisition approval form. It fills captions, list headers (表頭) and message
' texts (對話框) from the rows of 語言_dgv. It shows one of three lists, chosen by three radio buttons:
' not yet approved, approved, or voided. Clicking a row copies its key columns into the shared PA,
' PA1 and PA2 values and fills the header fields, then the detail grid supplies the item number,
' the warehouse and a material image. Approval sends the requisition number and user name to the
' SQL layer, then rebuilds all three lists.
Imports System.IO

Partial Public Class 請購單核准
    Inherits Form

    ''' <summary>
    ''' Every row of 語言_dgv is tested against every key, and a matching row writes its 內容 text into
    ''' the control or array slot named by its 控件 value. If two rows share a key, the later row
    ''' wins. A key with no row leaves the current text unchanged. Each 控件 and 內容 cell must hold a
    ''' value, because .Value.ToString is called on it.
    ''' </summary>
    Private Sub 語言轉換讀取()
        Set_語言()
        ' conn is closed after Set_語言 and before the grid rows are scanned.
        conn.Close()
        Dim tEnd As Integer
        ' With an empty grid tEnd is -1, so the loop runs 0 To -1 and does nothing. With 40 rows
        ' it visits rows 0 through 39.
        tEnd = 語言_dgv.Rows.Count - 1
        For i As Integer = 0 To tEnd
            If 語言_dgv.Item("控件", i).Value.ToString = "建築物料請購單核准" Then
                Me.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "請購單核准_bt" Then
                請購單核准_bt.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "請購單號_lb" Then
                請購單號_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "申請人_lb" Then
                申請人_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "申請日期_lb" Then
                申請日期_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "選擇_lb" Then
                選擇_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "項次_lb" Then
                項次_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "請購單作廢_bt" Then
                請購單作廢_bt.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "存檔_bt" Then
                存檔_bt.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "指定倉庫_lb" Then
                指定倉庫_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "倉庫級別_lb" Then
                倉庫級別_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "倉庫編號_lb" Then
                倉庫編號_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "未審核_rb" Then
                未審核_rb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "已作廢_rb" Then
                已作廢_rb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "已作廢_lb" Then
                已作廢_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "未審核_lb" Then
                未審核_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "已審核_rb" Then
                已審核_rb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "已審核_lb" Then
                已審核_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "確認列印_bt" Then
                確認列印_bt.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "重新整理_tsm" Then
                重新整理_tsm.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "請購單核准_tsm" Then
                請購單核准_tsm.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "請購單作廢_tsm" Then
                請購單作廢_tsm.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "存檔_tsm" Then
                存檔_tsm.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "需求日期_lb" Then
                需求日期_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            ' This key sets the button here and the menu item in the next test, so one row labels
            ' both.
            If 語言_dgv.Item("控件", i).Value.ToString = "刪除請購單上點選資料_tsm" Then
                刪除請購單上點選資料_bt.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If

            If 語言_dgv.Item("控件", i).Value.ToString = "刪除請購單上點選資料_tsm" Then
                刪除請購單上點選資料_tsm.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "合約號_lb" Then
                合約號_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            ' Slots 11 to 17 hold the detail grid header texts. 表頭(17) is later used as a column
            ' name to read the warehouse from 請購明細_dgv, so its text must match that grid's column
            ' name.
            If 語言_dgv.Item("控件", i).Value.ToString = "請購明細_dgv_項次" Then
                表頭(11) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "請購明細_dgv_品名" Then
                表頭(12) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "請購明細_dgv_規格" Then
                表頭(13) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "請購明細_dgv_備註" Then
                表頭(14) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "請購明細_dgv_數量" Then
                表頭(15) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "請購明細_dgv_單位" Then
                表頭(16) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "請購明細_dgv_用途" Then
                表頭(17) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            ' Slots 18 to 22 hold the header texts of the requisition lists.
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_單號" Then
                表頭(18) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_申請人" Then
                表頭(19) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_申請日期" Then
                表頭(20) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_核准人" Then
                表頭(21) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_核准日期" Then
                表頭(22) = 語言_dgv.Item("內容", i).Value.ToString
            End If


            ' The 合約號_lb key is tested a second time, so the same row also fills 表頭(134).
            If 語言_dgv.Item("控件", i).Value.ToString = "合約號_lb" Then
                表頭(134) = 語言_dgv.Item("內容", i).Value.ToString
            End If

            ' Keys 對話框1 through 對話框9 map to 對話框(0) through 對話框(8). The approval button uses slots
            ' 0 to 2.
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框1" Then
                對話框(0) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框2" Then
                對話框(1) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框3" Then
                對話框(2) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框4" Then
                對話框(3) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框5" Then
                對話框(4) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框6" Then
                對話框(5) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框7" Then
                對話框(6) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框8" Then
                對話框(7) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框9" Then
                對話框(8) = 語言_dgv.Item("內容", i).Value.ToString
            End If

        Next
    End Sub

    Private Sub 請購單核准_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        ' H(202) stays True while the form is open, and the Closed handler resets it. 介面 is set
        ' before 語言轉換讀取 runs.
        H(202) = True
        介面 = "H202"
        語言轉換讀取()
        '--------------------------------------------------------------------------------------------------------
        未審核_rb.Checked = True
        未審核_lb.Visible = True
        未核准_dgv.Visible = True
        已作廢_lb.Visible = False
        作廢清單_dgv.Visible = False
        已核准_dgv.Visible = False

        請購單號_tb.Enabled = False
        申請人_tb.Enabled = False
        項次_tb.Enabled = False
        倉庫編號_tb.Enabled = False
        倉庫級別_tb.Enabled = False
        申請日期_dtp.Enabled = False
        確認列印_bt.Enabled = False
        已審核_lb.Visible = False
        需求日期_dtp.Format = DateTimePickerFormat.Custom
        需求日期_dtp.CustomFormat = " "
        系統語言_cb.Text = "Indonesian"
        ' Only the first row the reader returns sets the three spacing checkboxes. Access1 is
        ' closed whether or not a row was read.
        Call SQL_電腦預設值.SQL_清單欄位查詢()
        If Acdr.Read Then
            小間距_ch.Checked = Acdr.Item("L_1_1")
            中間距_ch.Checked = Acdr.Item("L_2_1")
            大間距_ch.Checked = Acdr.Item("L_3_1")
        End If
        Access1.Close()

        ' Translations are loaded first, then the warehouse dropdown and the three lists. After
        ' that, the row fonts are sized from the main form's 字體_NUD value.
        Call ComboBox1下拉表單資料載入()
        Set_清單1()
        Set_清單2()
        Set_清單3()
        清單字體大小調整()
        作廢清單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
        未核准_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
        已核准_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
        請購明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)

    End Sub

    ''' <summary>
    ''' Clears the open flag set in Load before the desktop is reopened.
    ''' </summary>
    Private Sub 請購單核准_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        H(202) = False
        虛擬桌面開啟()
    End Sub

    ''' <summary>
    ''' Reapplies list sizing and every grid's row font on each resize, using the current 字體_NUD
    ''' value.
    ''' </summary>
    Private Sub 請購單核准_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        清單字體大小調整()
        作廢清單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
        未核准_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
        已核准_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
        請購明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
    End Sub

    ''' <summary>
    ''' Sets 介面 again and rereads the texts, then rebuilds the requisition lists so they pick up the
    ''' new captions.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs) Handles 語轉扭_bt.Click
        介面 = "H202"
        語言轉換讀取()
        Call Set_請購單清單()
        Call Set_請購單清單1()
        Set_清單1()
        Set_清單2()
        Set_清單3()
    End Sub

    ''' <summary>
    ''' Any mouse move resets the idle counter to 0. Turning Timer1 off and on again restarts its
    ''' interval from zero.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Same reset as the mouse handler, triggered by a key press.
    ''' </summary>
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' A click on the header row (RowIndex -1) fills nothing, but the delete button after the If is
    ''' still enabled.
    ''' </summary>
    Private Sub 未核准_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 未核准_dgv.CellClick
        If e.RowIndex = -1 Then
        Else
            ' Columns 0 to 2 of the clicked row are put into the shared PA, PA1 and PA2 before
            ' 作業選擇 and the applicant query run.
            PA = 未核准_dgv.Item(0, e.RowIndex).Value.ToString
            PA1 = 未核准_dgv.Item(1, e.RowIndex).Value.ToString
            PA2 = 未核准_dgv.Item(2, e.RowIndex).Value.ToString

            零用金選擇 = True
            審核_tb.Text = 未核准_dgv.Item(3, e.RowIndex).Value.ToString
            合約號_tb.Text = 未核准_dgv.Item(6, e.RowIndex).Value.ToString

            備註_tb.Text = 未核准_dgv.Item("備註", e.RowIndex).Value.ToString
            作業選擇()
            ' Only the first returned row fills the applicant's department, section, group and
            ' level. With no row, the old values stay.
            SQL_請採購系統管理.SQL_請購單審核_申請人資料()
            If dr.Read Then
                申請人部門_tb.Text = dr.Item("部門")
                申請人課別_tb.Text = dr.Item("課別")
                申請人組別_tb.Text = dr.Item("組別")
                申請人級別_tb.Text = dr.Item("級別")
            End If
            ' Val turns the login level text into a number. "5" gives 5 and enables approve and
            ' void, "8" disables them, and non-numeric text gives 0, which enables them.
            If Val(登入人級別) <= 7 Then
                請購單核准_bt.Enabled = True
                請購單作廢_bt.Enabled = True
            Else
                請購單核准_bt.Enabled = False
                請購單作廢_bt.Enabled = False
            End If
            ' If the detail grid has rows, the warehouse comes from the first row's 表頭(17) column.
            ' If it is empty, the dropdown is reloaded and the warehouse number and level are
            ' cleared.
            If 請購明細_dgv.Rows.Count > 0 Then
                指定倉庫_cb.Text = 請購明細_dgv.Rows(0).Cells(表頭(17)).Value.ToString
            Else
                Call ComboBox1下拉表單資料載入()
                倉庫編號_tb.Text = ""
                倉庫級別_tb.Text = ""
            End If
            ' Column 5 holds the required date. Empty text blanks the picker with a single-space
            ' custom format. Otherwise CDate parses the text under the current culture settings.
            If 未核准_dgv.Item(5, e.RowIndex).Value.ToString = "" Then
                需求日期_dtp.Format = DateTimePickerFormat.Custom
                需求日期_dtp.CustomFormat = " "
            Else
                需求日期_dtp.Format = DateTimePickerFormat.Short
                需求日期_dtp.Value = CDate(未核准_dgv.Item(5, e.RowIndex).Value.ToString)
            End If


            ' Printing is allowed only when column 3, shown in 審核_tb, is not empty.
            If 審核_tb.Text = "" Then
                確認列印_bt.Enabled = False
            Else
                確認列印_bt.Enabled = True
            End If
        End If

        刪除請購單上點選資料_bt.Enabled = True

    End Sub

    ''' <summary>
    ''' Same flow as the unapproved list, but there is no applicant lookup and no level check.
    ''' Afterwards the approve and delete buttons are always disabled, even for a header click,
    ''' while the void button keeps its state.
    ''' </summary>
    Private Sub 已核准_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 已核准_dgv.CellClick
        If e.RowIndex = -1 Then
        Else
            PA = 已核准_dgv.Item(0, e.RowIndex).Value.ToString
            PA1 = 已核准_dgv.Item(1, e.RowIndex).Value.ToString
            PA2 = 已核准_dgv.Item(2, e.RowIndex).Value.ToString

            零用金選擇 = True
            審核_tb.Text = 已核准_dgv.Item(3, e.RowIndex).Value.ToString
            合約號_tb.Text = 已核准_dgv.Item(6, e.RowIndex).Value.ToString


            備註_tb.Text = 已核准_dgv.Item("備註", e.RowIndex).Value.ToString
            作業選擇()
            If 請購明細_dgv.Rows.Count > 0 Then
                指定倉庫_cb.Text = 請購明細_dgv.Rows(0).Cells(表頭(17)).Value.ToString
            Else
                Call ComboBox1下拉表單資料載入()
                倉庫編號_tb.Text = ""
                倉庫級別_tb.Text = ""
            End If
            If 已核准_dgv.Item(5, e.RowIndex).Value.ToString = "" Then
                需求日期_dtp.Format = DateTimePickerFormat.Custom
                需求日期_dtp.CustomFormat = " "
            Else
                需求日期_dtp.Format = DateTimePickerFormat.Short
                需求日期_dtp.Value = CDate(已核准_dgv.Item(5, e.RowIndex).Value.ToString)
            End If

            If 審核_tb.Text = "" Then
                確認列印_bt.Enabled = False
            Else
                確認列印_bt.Enabled = True
            End If
        End If
        請購單核准_bt.Enabled = False
        刪除請購單上點選資料_bt.Enabled = False

    End Sub

    ''' <summary>
    ''' The voided list sets 零用金選擇 to False, unlike the other two lists. It disables delete and
    ''' leaves the approve and void buttons unchanged.
    ''' </summary>
    Private Sub 作廢清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 作廢清單_dgv.CellClick
        If e.RowIndex = -1 Then
        Else
            PA = 作廢清單_dgv.Item(0, e.RowIndex).Value.ToString
            PA1 = 作廢清單_dgv.Item(1, e.RowIndex).Value.ToString
            PA2 = 作廢清單_dgv.Item(2, e.RowIndex).Value.ToString

            零用金選擇 = False
            審核_tb.Text = 作廢清單_dgv.Item(3, e.RowIndex).Value.ToString
            合約號_tb.Text = 作廢清單_dgv.Item(6, e.RowIndex).Value.ToString

            備註_tb.Text = 作廢清單_dgv.Item("備註", e.RowIndex).Value.ToString
            作業選擇()
            If 請購明細_dgv.Rows.Count > 0 Then
                指定倉庫_cb.Text = 請購明細_dgv.Rows(0).Cells(表頭(17)).Value.ToString
            Else
                Call ComboBox1下拉表單資料載入()
                倉庫編號_tb.Text = ""
                倉庫級別_tb.Text = ""
            End If
            If 作廢清單_dgv.Item(5, e.RowIndex).Value.ToString = "" Then
                需求日期_dtp.Format = DateTimePickerFormat.Custom
                需求日期_dtp.CustomFormat = " "
            Else
                需求日期_dtp.Format = DateTimePickerFormat.Short
                需求日期_dtp.Value = CDate(作廢清單_dgv.Item(5, e.RowIndex).Value.ToString)
            End If
            If 審核_tb.Text = "" Then
                確認列印_bt.Enabled = False
            Else
                確認列印_bt.Enabled = True
            End If
        End If
        刪除請購單上點選資料_bt.Enabled = False

    End Sub

    ''' <summary>
    ''' Header clicks exit early. A data row overwrites PA1 and PA2 with its 群組碼 and 群組原則 values,
    ''' replacing the values copied from the list row, before the image query runs.
    ''' </summary>
    Private Sub 請購明細_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 請購明細_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        項次_tb.Text = 請購明細_dgv.Item(1, e.RowIndex).Value.ToString
        指定倉庫_cb.Text = 請購明細_dgv.Rows(e.RowIndex).Cells(表頭(17)).Value
        PA1 = 請購明細_dgv.Rows(e.RowIndex).Cells("群組碼").Value
        PA2 = 請購明細_dgv.Rows(e.RowIndex).Cells("群組原則").Value
        SQL_跨介面共用.SQL_物料圖庫_圖檔讀取()
        Dim 圖檔 As Byte()
        Dim 圖檔串流 As MemoryStream
        ' Each returned row replaces the image, so the last row is the one shown. With no rows,
        ' the previous image stays.
        While dr.Read
            圖檔 = dr.Item("圖檔")
            圖檔串流 = New MemoryStream(圖檔)
            物料圖_pb.Image = Image.FromStream(圖檔串流)
        End While
        ' conn is closed only after the reader has been fully read.
        conn.Close()
        物料圖_pb.SizeMode = PictureBoxSizeMode.Zoom


    End Sub

    ''' <summary>
    ''' PA6 carries the selected warehouse name into the lookup. Only the first match fills the
    ''' level and number, and no match leaves them as they were.
    ''' </summary>
    Private Sub 指定倉庫_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 指定倉庫_cb.SelectedIndexChanged
        PA6 = 指定倉庫_cb.Text
        SQL_跨介面共用.SQL_指定倉儲_資料讀取()
        If dr.Read Then
            倉庫級別_tb.Text = dr.Item("倉級")
            倉庫編號_tb.Text = dr.Item("倉名編號")
        End If
        conn.Close()
    End Sub
    ''' <summary>
    ''' Each radio handler acts only when its own button becomes checked. It unchecks the other two,
    ''' shows its own list and label, and clears the detail grid and the number, applicant and item
    ''' fields. The other buttons' handlers fire too, but they do nothing because those buttons are
    ''' now unchecked.
    ''' </summary>
    Private Sub 未審核_rb_CheckedChanged(sender As Object, e As EventArgs) Handles 未審核_rb.CheckedChanged
        If 未審核_rb.Checked = True Then
            未審核_rb.Checked = True
            已作廢_rb.Checked = False
            已審核_rb.Checked = False
            未審核_lb.Visible = True
            未核准_dgv.Visible = True
            已作廢_lb.Visible = False
            作廢清單_dgv.Visible = False
            已核准_dgv.Visible = False
            已審核_lb.Visible = False
            請購明細_dgv.DataSource = Nothing
            請購單號_tb.Text = ""
            申請人_tb.Text = ""
            項次_tb.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the unapproved handler, but shows the voided list and label instead.
    ''' </summary>
    Private Sub 已作廢_rb_CheckedChanged(sender As Object, e As EventArgs) Handles 已作廢_rb.CheckedChanged
        If 已作廢_rb.Checked = True Then
            未審核_rb.Checked = False
            已作廢_rb.Checked = True
            已審核_rb.Checked = False
            未審核_lb.Visible = False
            未核准_dgv.Visible = False
            已作廢_lb.Visible = True
            作廢清單_dgv.Visible = True
            ' Mono generates a bound list's columns again when it is first shown, so the list is bound
            ' again once it is shown, which hides its hidden columns again.
            Set_清單3()
            已核准_dgv.Visible = False
            已審核_lb.Visible = False
            請購明細_dgv.DataSource = Nothing
            請購單號_tb.Text = ""
            申請人_tb.Text = ""
            項次_tb.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the other handlers, but shows the approved list and label.
    ''' </summary>
    Private Sub 已審核_rb_CheckedChanged(sender As Object, e As EventArgs) Handles 已審核_rb.CheckedChanged
        If 已審核_rb.Checked = True Then
            未審核_rb.Checked = False
            已作廢_rb.Checked = False
            已審核_rb.Checked = True
            未審核_lb.Visible = False
            未核准_dgv.Visible = False
            已作廢_lb.Visible = False
            作廢清單_dgv.Visible = False
            已核准_dgv.Visible = True
            Set_清單2() ' bound again once shown, as 作廢清單_dgv above
            已審核_lb.Visible = True
            請購明細_dgv.DataSource = Nothing
            請購單號_tb.Text = ""
            申請人_tb.Text = ""
            項次_tb.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Set_日期格式轉換 runs before any check. An empty requisition number shows 對話框(0) and stops.
    ''' </summary>
    Private Sub 請購單核准_bt_Click(sender As Object, e As EventArgs) Handles 請購單核准_bt.Click
        Set_日期格式轉換()
        If 請購單號_tb.Text = "" Then
            MsgBox(對話框(0))
            Exit Sub
        End If
        ' PA and PA1 carry the requisition number and the current user name into the approval
        ' query.
        PA = 請購單號_tb.Text
        PA1 = gUserName
        SQL_請採購系統管理.SQL_建築物料請購單核准_請購單核准()
        conn.Close()
        ' The message is built as 對話框(1), then the number, then 對話框(2). The number is read before
        ' the field is cleared below.
        MsgBox(對話框(1) & 請購單號_tb.Text & 對話框(2))
        請購單號_tb.Text = ""
        申請人_tb.Text = ""
        請購明細_dgv.DataSource = Nothing

        ' All three lists are rebuilt after the approval, so each reflects the updated state.
        Set_清單1()
        Set_清單2()
        Set_清單3()
    End Sub
End Class
