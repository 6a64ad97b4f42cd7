' Shows a maximized MDI board of warehouse document lines filtered by status, along with images of
' the item on the clicked row. Eight filter controls each store a SQL WHERE fragment in KKKK and
' call Set_清單. Set_清單 copies the fragment to 全域變數.PA1, runs the shared query, binds the result and
' lays out the columns. The three spacing boxes choose the row height and also call Set_清單. On
' load, labels are translated from a language table, the saved spacing is restored and the 510
' open flag is set; closing clears the flag. Queries go through shared objects da, dr, conn and
' Acdr, and the code closes conn or Access1 after each use.
Imports System.ComponentModel
Imports System.IO

Public Class 倉儲單據狀態看板
    ''' <summary>
    ''' ds12 lives as long as the form and is cleared before each language load, unlike the fresh
    ''' local DataSet that Set_清單 builds on every call.
    ''' </summary>
    Private ReadOnly ds12 As New DataSet
    ''' <summary>
    ''' KKKK holds the WHERE fragment for the active filter; it is set only by the eight filter
    ''' click handlers and read only by Set_清單.
    ''' </summary>
    Dim KKKK As String
    ''' <summary>
    ''' Rebuilds the list from scratch: it unbinds, picks the row height, runs the query with the
    ''' current filter, binds table 0 and then styles columns by position. The result must therefore
    ''' have at least 19 columns, in the order the settings below assume.
    ''' </summary>
    Private Sub Set_清單()
        Dim ds As New DataSet
        清單_dgv.DataSource = Nothing
        ds.Clear()
        清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '自動調整欄寬
        清單_dgv.ColumnHeadersHeight = 40
        清單_dgv.AllowUserToAddRows = False
        ' Only an exact one-of-three combination sets a height. For example, only 中間距 checked
        ' gives 45, while none checked or two checked leaves the RowTemplate height as it was.
        If 小間距_ch.Checked = False And 中間距_ch.Checked = False And 大間距_ch.Checked = True Then
            清單_dgv.RowTemplate.Height = 75 '＋界面格行高
        ElseIf 小間距_ch.Checked = False And 中間距_ch.Checked = True And 大間距_ch.Checked = False Then
            清單_dgv.RowTemplate.Height = 45 '＋界面格行高
        ElseIf 小間距_ch.Checked = True And 中間距_ch.Checked = False And 大間距_ch.Checked = False Then
            清單_dgv.RowTemplate.Height = 25 '＋界面格行高
        End If
        全域變數.PA1 = KKKK
        SQL_倉儲系統管理.SQL_倉儲單據狀態看板_清單()
        ' Fill uses the shared da adapter after the query call, and conn is closed right after
        ' binding.
        da.Fill(ds)
        清單_dgv.DataSource = ds.Tables(0)
        conn.Close()
        清單_dgv.Columns(0).Visible = False              '欄寬設定
        清單_dgv.Columns(1).FillWeight = 120           '欄寬設定
        清單_dgv.Columns(2).FillWeight = 110            '欄寬設定
        清單_dgv.Columns(3).FillWeight = 190            '欄寬設定
        清單_dgv.Columns(4).FillWeight = 75           '欄寬設定
        清單_dgv.Columns(5).FillWeight = 70           '欄寬設定
        清單_dgv.Columns(6).FillWeight = 140         '欄寬設定
        清單_dgv.Columns(7).FillWeight = 60           '欄寬設定
        清單_dgv.Columns(8).FillWeight = 140         '欄寬設定
        清單_dgv.Columns(9).FillWeight = 100         '欄寬設定
        清單_dgv.Columns(10).FillWeight = 85            '欄寬設定
        清單_dgv.Columns(11).FillWeight = 100            '欄寬設定
        清單_dgv.Columns(12).FillWeight = 85            '欄寬設定
        清單_dgv.Columns(13).FillWeight = 100            '欄寬設定
        清單_dgv.Columns(14).FillWeight = 85            '欄寬設定
        清單_dgv.Columns(15).FillWeight = 100            '欄寬設定
        清單_dgv.Columns(16).FillWeight = 100            '欄寬設定
        清單_dgv.Columns(17).Visible = False            '欄寬設定
        清單_dgv.Columns(18).Visible = False            '欄寬設定

        清單_dgv.Columns(4).DefaultCellStyle.Format = "#,##0"
        清單_dgv.Columns(5).DefaultCellStyle.Format = "#,##0"

        清單_dgv.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter        '格式設定置中
        清單_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter        '格式設定置中

        清單_dgv.Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter        '欄位抬頭置中
        清單_dgv.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter        '欄位抬頭置中

        清單_dgv.Columns(0).Frozen = True
        清單_dgv.Columns(1).Frozen = True
        清單_dgv.Columns(2).Frozen = True
        清單_dgv.Columns(3).Frozen = True
        清單_dgv.Columns(4).Frozen = True
        清單_dgv.Columns(5).Frozen = True
    End Sub
    ''' <summary>
    ''' Loads the language table into the reused ds12 and binds it to 語言_dgv, which 語言轉換讀取 then
    ''' scans by its 控件 and 內容 columns.
    ''' </summary>
    Private Sub Set_語言()
        語言_dgv.DataSource = Nothing
        ds12.Clear()
        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '自動調整欄寬
        語言_dgv.ColumnHeadersHeight = 25
        語言_dgv.AllowUserToAddRows = False

        SQL_跨介面共用.SQL_系統語言導入()
        da.Fill(ds12)
        語言_dgv.DataSource = ds12.Tables(0)
        conn.Close()   '但需用conn.close()
    End Sub
    ''' <summary>
    ''' Scans every language row and copies 內容 to the control or 表頭 slot whose key equals 控件. A key
    ''' with no matching row keeps its current text, and a key that appears twice takes the later
    ''' row's value.
    ''' </summary>
    Private Sub 語言轉換讀取()
        Set_語言()
        conn.Close()   '但需用conn.close()
        For I = 0 To 語言_dgv.Rows.Count - 1 Step 1
            If 語言_dgv("控件", I).Value.ToString = "倉儲單據狀態看板" Then
                Me.Text = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "指定出庫未審核_bt" Then
                指定出庫未審核_bt.Text = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "指定出庫已作廢_bt" Then
                指定出庫已作廢_bt.Text = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "指定出庫未出庫_bt" Then
                指定出庫未出庫_bt.Text = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "指定入庫未入庫_tb" Then
                指定入庫未入庫_tb.Text = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "領料出庫未審核_bt" Then
                領料出庫未審核_bt.Text = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "領料出庫已作廢_bt" Then
                領料出庫已作廢_bt.Text = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "領料出庫未出庫_bt" Then
                領料出庫未出庫_bt.Text = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "退料入庫未入庫_bt" Then
                退料入庫未入庫_bt.Text = 語言_dgv("內容", I).Value.ToString
            End If
            ' 表頭 entries are addressed by fixed index, so each index here must match the one used
            ' wherever that header text is read.
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_品名" Then
                表頭(12) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_備註" Then
                表頭(14) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_採購單號" Then
                表頭(24) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_入庫" Then
                表頭(45) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_出庫" Then
                表頭(46) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_倉儲單號" Then
                表頭(47) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_指定倉庫" Then
                表頭(48) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_狀態" Then
                表頭(71) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_申請人" Then
                表頭(19) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_申請日期" Then
                表頭(20) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_核准人" Then
                表頭(21) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_核准日期" Then
                表頭(22) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_倉庫作業" Then
                表頭(72) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_作業日期" Then
                表頭(73) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_指定入倉" Then
                表頭(74) = 語言_dgv("內容", I).Value.ToString
            End If
            If 語言_dgv("控件", I).Value.ToString = "清單_dgv_使用工地" Then
                表頭(75) = 語言_dgv("內容", I).Value.ToString
            End If

        Next
    End Sub
    ''' <summary>
    ''' 介面 is set before 語言轉換讀取 runs. Load itself never fills the list, so the grid stays empty
    ''' until a filter control or spacing box is clicked.
    ''' </summary>
    Private Sub 倉儲單據狀態看板_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        ' Marks form 510 as open; the Closed handler resets the flag.
        H(510) = True
        介面 = "H510"
        語言轉換讀取()
        SQL_電腦預設值.SQL_清單欄位查詢()
        ' If the settings query returns no row, the three spacing boxes keep their designer
        ' states.
        If Acdr.Read Then
            小間距_ch.Checked = Acdr("L_1_1")
            中間距_ch.Checked = Acdr("L_2_1")
            大間距_ch.Checked = Acdr("L_3_1")
        End If
        Access1.Close()
        ' Row font size follows the main window's 字體_NUD value and is reapplied on every resize.
        MyModule1.清單字體大小調整()
        清單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
    End Sub
    Private Sub 倉儲單據狀態看板_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        MyModule1.清單字體大小調整()
        清單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
    End Sub
    ''' <summary>
    ''' Clears the open flag set on load and reopens the virtual desktop view.
    ''' </summary>
    Private Sub 倉儲單據狀態看板_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        H(510) = False
        SQL_Module.MyModule1.虛擬桌面開啟()
    End Sub
    ''' <summary>
    ''' Reapplies the language texts, then reloads the list with whatever filter is current in KKKK.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs) Handles 語轉扭_bt.Click
        介面 = "H510"
        語言轉換讀取()
        Set_清單()
    End Sub
    ''' <summary>
    ''' Any mouse movement resets the idle counter and restarts the main window's Timer1; toggling
    ''' Enabled off and on restarts its interval.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Same idle reset as the mouse handler, triggered by key presses.
    ''' </summary>
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Draws a 2-pixel blue line under a row whenever its column 1 value differs from the next
    ''' row's, which separates runs of consecutive rows sharing a column 1 value. The last row is
    ''' skipped because it has no next row.
    ''' </summary>
    Private Sub 清單_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 清單_dgv.RowPostPaint
        Using bp0 As New Pen(Color.Blue, 2)
        If e.RowIndex = 清單_dgv.Rows.Count - 1 Then
            Exit Sub
        Else
            If 清單_dgv.Item(1, e.RowIndex).Value.ToString = 清單_dgv.Item(1, e.RowIndex + 1).Value.ToString Then
            Else
                ' The line spans from the right edge of the row headers to the end of the visible
                ' columns. For example, with headers 40 wide, visible columns totalling 1000 and a
                ' scroll offset of 200, it runs from x 40 to x 840 along the row's bottom pixel.
                Dim G As Integer = IIf(清單_dgv.RowHeadersVisible, 清單_dgv.RowHeadersWidth, 0)
                Dim Y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
                Dim W As Integer = G + 清單_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 清單_dgv.HorizontalScrollingOffset
                e.Graphics.DrawLine(bp0, G, Y, W, Y)
            End If
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Clicking a data cell clears both pictures and reloads them for that row. The 料號原則 value goes
    ''' into PA2 for the first image, and the 圖檔編號 value goes into PA3 for the second.
    ''' </summary>
    Private Sub 清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub '取得的資料行有負一出現 (誤抓欄位名稱) 所以要剃除
        圖片檔1_pb.Image = Nothing '讓圖片該日期不顯示圖片
        圖片檔2_pb.Image = Nothing '讓圖片該日期不顯示圖片

        '----------------------------------------------------抓出品名的原則編號------------------------------------------
        PA2 = 清單_dgv.Rows(e.RowIndex).Cells("料號原則").Value
        SQL_跨介面共用.SQL_物料圖庫_圖檔讀取一()
        ' Each returned row replaces the picture, so with several rows the last one is shown, and
        ' with none the box stays empty.
        While dr.Read
            Dim DBImage() As Byte = New Byte() {}           '連接資料庫 讀取相片的器件
            DBImage = DirectCast(dr("圖檔"), Byte())

            Dim ms As MemoryStream = New MemoryStream(DBImage)              '內存檔  三個建立相片要的參數
            圖片檔1_pb.Image = Image.FromStream(ms)                         '從參數建立相片檔
        End While
        conn.Close()

        圖片檔1_pb.SizeMode = PictureBoxSizeMode.Zoom
        '----------------------------------------------------抓出品名的原則編號------------------------------------------
        PA3 = 清單_dgv.Rows(e.RowIndex).Cells("圖檔編號").Value
        SQL_跨介面共用.SQL_物料圖庫_圖檔讀取二()
        ' Same replacement rule as the first picture: the last row wins, and no rows leaves the
        ' box empty.
        While dr.Read
            Dim DBImage_2() As Byte = New Byte() {}           '連接資料庫 讀取相片的器件
            DBImage_2 = DirectCast(dr("圖檔"), Byte())

            Dim ms_2 As MemoryStream = New MemoryStream(DBImage_2)              '內存檔  三個建立相片要的參數
            圖片檔2_pb.Image = Image.FromStream(ms_2)                         '從參數建立相片檔
        End While
        conn.Close()

        圖片檔2_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    ''' <summary>
    ''' Each filter control disables itself and enables the other seven, so the disabled one marks
    ''' the active filter. It then stores its WHERE fragment and reloads the list.
    ''' </summary>
    Private Sub 指定出庫未審核_bt_Click(sender As Object, e As EventArgs) Handles 指定出庫未審核_bt.Click
        指定出庫未審核_bt.Enabled = False
        指定出庫已作廢_bt.Enabled = True
        指定出庫未出庫_bt.Enabled = True
        指定入庫未入庫_tb.Enabled = True
        領料出庫未審核_bt.Enabled = True
        領料出庫已作廢_bt.Enabled = True
        領料出庫未出庫_bt.Enabled = True
        退料入庫未入庫_bt.Enabled = True
        ' LIKE N'' without a wildcard matches only an empty string, so this selects 指定出庫 lines
        ' with no reviewer and no warehouse action yet.
        KKKK = "(倉儲明細表.狀態 LIKE N'指定出庫') AND (倉儲明細表.審核人 LIKE N'') AND (倉儲明細表.倉庫作業 LIKE N'')"
        Set_清單()
    End Sub

    Private Sub 指定出庫已作廢_bt_Click(sender As Object, e As EventArgs) Handles 指定出庫已作廢_bt.Click
        指定出庫未審核_bt.Enabled = True
        指定出庫已作廢_bt.Enabled = False
        指定出庫未出庫_bt.Enabled = True
        指定入庫未入庫_tb.Enabled = True
        領料出庫未審核_bt.Enabled = True
        領料出庫已作廢_bt.Enabled = True
        領料出庫未出庫_bt.Enabled = True
        退料入庫未入庫_bt.Enabled = True
        ' The pattern 作廢% matches a reviewer value that starts with 作廢, which marks voided
        ' documents.
        KKKK = "(倉儲明細表.狀態 LIKE N'指定出庫') AND (倉儲明細表.審核人 LIKE N'作廢%') AND (倉儲明細表.倉庫作業 LIKE N'')"
        Set_清單()
    End Sub

    Private Sub 指定出庫未出庫_bt_Click(sender As Object, e As EventArgs) Handles 指定出庫未出庫_bt.Click
        指定出庫未審核_bt.Enabled = True
        指定出庫已作廢_bt.Enabled = True
        指定出庫未出庫_bt.Enabled = False
        指定入庫未入庫_tb.Enabled = True
        領料出庫未審核_bt.Enabled = True
        領料出庫已作廢_bt.Enabled = True
        領料出庫未出庫_bt.Enabled = True
        退料入庫未入庫_bt.Enabled = True
        ' Selects lines whose reviewer is non-empty and does not start with 作廢, and which have no
        ' warehouse action yet.
        KKKK = "(倉儲明細表.狀態 LIKE N'指定出庫') AND (倉儲明細表.審核人 NOT LIKE N'作廢%') AND (倉儲明細表.倉庫作業 LIKE N'') AND (倉儲明細表.審核人 NOT LIKE N'')"
        Set_清單()
    End Sub

    Private Sub 指定入庫未入庫_tb_Click(sender As Object, e As EventArgs) Handles 指定入庫未入庫_tb.Click
        指定出庫未審核_bt.Enabled = True
        指定出庫已作廢_bt.Enabled = True
        指定出庫未出庫_bt.Enabled = True
        指定入庫未入庫_tb.Enabled = False
        領料出庫未審核_bt.Enabled = True
        領料出庫已作廢_bt.Enabled = True
        領料出庫未出庫_bt.Enabled = True
        退料入庫未入庫_bt.Enabled = True
        ' Inbound filters check only 狀態 and an empty 倉庫作業, with no reviewer condition.
        KKKK = "(倉儲明細表.狀態 LIKE N'指定入庫') AND (倉儲明細表.倉庫作業 LIKE N'')"
        Set_清單()
    End Sub

    Private Sub 領料出庫未審核_bt_Click(sender As Object, e As EventArgs) Handles 領料出庫未審核_bt.Click
        指定出庫未審核_bt.Enabled = True
        指定出庫已作廢_bt.Enabled = True
        指定出庫未出庫_bt.Enabled = True
        指定入庫未入庫_tb.Enabled = True
        領料出庫未審核_bt.Enabled = False
        領料出庫已作廢_bt.Enabled = True
        領料出庫未出庫_bt.Enabled = True
        退料入庫未入庫_bt.Enabled = True
        ' The same three-way reviewer split as the 指定出庫 filters, applied to 領料出庫.
        KKKK = "(倉儲明細表.狀態 LIKE N'領料出庫') AND (倉儲明細表.審核人 LIKE N'') AND (倉儲明細表.倉庫作業 LIKE N'')"
        Set_清單()
    End Sub

    Private Sub 領料出庫已作廢_bt_Click(sender As Object, e As EventArgs) Handles 領料出庫已作廢_bt.Click
        指定出庫未審核_bt.Enabled = True
        指定出庫已作廢_bt.Enabled = True
        指定出庫未出庫_bt.Enabled = True
        指定入庫未入庫_tb.Enabled = True
        領料出庫未審核_bt.Enabled = True
        領料出庫已作廢_bt.Enabled = False
        領料出庫未出庫_bt.Enabled = True
        退料入庫未入庫_bt.Enabled = True
        KKKK = "(倉儲明細表.狀態 LIKE N'領料出庫') AND (倉儲明細表.審核人 LIKE N'作廢%') AND (倉儲明細表.倉庫作業 LIKE N'')"
        Set_清單()
    End Sub

    Private Sub 領料出庫未出庫_bt_Click(sender As Object, e As EventArgs) Handles 領料出庫未出庫_bt.Click
        指定出庫未審核_bt.Enabled = True
        指定出庫已作廢_bt.Enabled = True
        指定出庫未出庫_bt.Enabled = True
        指定入庫未入庫_tb.Enabled = True
        領料出庫未審核_bt.Enabled = True
        領料出庫已作廢_bt.Enabled = True
        領料出庫未出庫_bt.Enabled = False
        退料入庫未入庫_bt.Enabled = True
        KKKK = "(倉儲明細表.狀態 LIKE N'領料出庫') AND (倉儲明細表.審核人 NOT LIKE N'作廢%') AND (倉儲明細表.倉庫作業 LIKE N'') AND (倉儲明細表.審核人 NOT LIKE N'')"
        Set_清單()
    End Sub

    Private Sub 退料入庫未入庫_bt_Click(sender As Object, e As EventArgs) Handles 退料入庫未入庫_bt.Click
        指定出庫未審核_bt.Enabled = True
        指定出庫已作廢_bt.Enabled = True
        指定出庫未出庫_bt.Enabled = True
        指定入庫未入庫_tb.Enabled = True
        領料出庫未審核_bt.Enabled = True
        領料出庫已作廢_bt.Enabled = True
        領料出庫未出庫_bt.Enabled = True
        退料入庫未入庫_bt.Enabled = False
        KKKK = "(倉儲明細表.狀態 LIKE N'退料入庫') AND (倉儲明細表.倉庫作業 LIKE N'')"
        Set_清單()
    End Sub

    ''' <summary>
    ''' Handles Click rather than CheckedChanged, so setting Checked here does not re-enter the
    ''' handler. The three boxes act as one exclusive choice: the choice is saved and the list
    ''' reloads with the new row height.
    ''' </summary>
    Private Sub 小間距_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 小間距_ch.Click
        小間距_ch.Checked = True
        中間距_ch.Checked = False
        大間距_ch.Checked = False
        ' Saves through the _1 routine; the middle and large boxes use _2 and _3.
        MyModule1.間距設定存檔_1()      '存上次設定值
        Set_清單()
    End Sub
    Private Sub 中間距_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中間距_ch.Click
        小間距_ch.Checked = False
        中間距_ch.Checked = True
        大間距_ch.Checked = False
        MyModule1.間距設定存檔_2()      '存上次設定值
        Set_清單()
    End Sub
    Private Sub 大間距_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 大間距_ch.Click
        小間距_ch.Checked = False
        中間距_ch.Checked = False
        大間距_ch.Checked = True
        MyModule1.間距設定存檔_3()      '存上次設定值
        Set_清單()
    End Sub

End Class
