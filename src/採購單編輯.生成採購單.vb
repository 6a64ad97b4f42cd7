' A purchase-order form lets the user pick either a requisition row, to start a new order, or an
' existing order row, to edit it; either click loads supplier and detail data, and the generate
' button saves the result. The shared flag 採購選擇 links the two halves: a requisition click sets "A"
' and an order click sets "B", and 生成採購單_bt_Click picks the insert or update path from it. Data
' moves through shared fields such as PA1 and NU1, which are assigned before each SQL_ routine is
' called; query results are then read from dr and the connection is closed with conn.Close.
' Discount and tax edits recompute totals through 總金額計算, and a chart shows the price history of
' the selected material number.
Imports System.IO.Ports
Imports System.IO
Partial Public Class 採購單編輯
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hold columns 0, 3 and 4 of the last clicked requisition row; 確定新增 passes them on as PA6, PA4
    ''' and PA5 when inserting the order header.
    ''' </summary>
    Dim QQQ1 As String
    Dim QQQ2 As String
    Dim QQQ3 As String

    ''' <summary>
    ''' "A" after a requisition click and "B" after an order click; while it is still empty, the
    ''' generate button does nothing.
    ''' </summary>
    Dim 採購選擇 As String
    ''' <summary>
    ''' Message texts for MsgBox; this code uses indexes 0, 1, 4, 5 and 10.
    ''' </summary>
    Dim 對話框(10) As String

    Friend WithEvents 稅金比_tb As TextBox
    Friend WithEvents 稅金計算_ch As CheckBox
    Friend WithEvents 折扣比_tb As TextBox
    Friend WithEvents 傳真_tb As TextBox
    Friend WithEvents 供應商編碼_tb As TextBox
    Friend WithEvents 廠商_cb As ComboBox
    Friend WithEvents 明細_dgv As DataGridView
    Friend WithEvents 選擇公司_cb As ComboBox
    Friend WithEvents 需求日期_dtp As DateTimePicker
    Friend WithEvents 使用地點_tb As TextBox
    Friend WithEvents 採購單號_tb As TextBox
    Friend WithEvents 電話_tb As TextBox
    Friend WithEvents 地址_tb As TextBox
    Friend WithEvents 郵件_tb As TextBox
    Friend WithEvents 請購單_dgv As DataGridView
    Friend WithEvents 採購單_dgv As DataGridView
    Friend WithEvents 物料圖2_pb As PictureBox
    Friend WithEvents 物料圖1_pb As PictureBox
    Friend WithEvents 核對日期_tb As TextBox
    Friend WithEvents 核對員_tb As TextBox
    Friend WithEvents 尋價日期_tb As TextBox
    Friend WithEvents 詢價員_tb As TextBox
    Friend WithEvents 類別管理_cb As ComboBox
    Friend WithEvents 供應商簡稱_tb As TextBox
    Friend WithEvents 大間距_ch As CheckBox
    Friend WithEvents 中間距_ch As CheckBox
    Friend WithEvents 小間距_ch As CheckBox
    Friend WithEvents 料號1_tb As TextBox
    Friend WithEvents 料號_dgv As DataGridView

    Private Sub 明細_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 明細_dgv.CellClick
        ' A header-row click (index -1) skips the image and chart refresh, but 價格 still runs
        ' afterwards.
        If e.RowIndex = -1 Then
        Else
            物料圖2_pb.Image = Nothing
            物料圖1_pb.Image = Nothing
            ' PA2 is the key the image query uses; if the reader returns several rows, the loop
            ' keeps only the last image.
            PA2 = 明細_dgv.Rows(e.RowIndex).Cells("料號原則").Value ' 某筆 料號
            SQL_物料圖庫_圖檔讀取一()
            Do While dr.Read
                Dim imgByte() As Byte = {}
                imgByte = dr("圖檔")
                Dim ms As New MemoryStream(imgByte)
                物料圖1_pb.Image = System.Drawing.Bitmap.FromStream(ms)
            Loop
            conn.Close()
            物料圖1_pb.SizeMode = PictureBoxSizeMode.Zoom ' 圖片縮放模式
            料號1_tb.Text = 明細_dgv("料號", e.RowIndex).Value.ToString
            品名_tb.Text = 明細_dgv(表頭(12), e.RowIndex).Value.ToString
            ' The comparison data and chart are rebuilt only while the history panel is open.
            If 歷史單價_P.Visible = True Then
                Set_料號比價()
                繪圖()
            End If
        End If
        價格()
    End Sub

    Private Sub 明細_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 明細_dgv.CellContentClick
        總金額計算()
        價格()
    End Sub

    ''' <summary>
    ''' A requisition click starts a new order: the company can be chosen, discount resets to 0, tax
    ''' to 10 with tax on, and the order number is cleared because a fresh one is generated at save.
    ''' </summary>
    Private Sub 請購單_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 請購單_dgv.CellContentClick
        選擇公司_cb.Enabled = True
        採購選擇 = "A"
        If e.RowIndex = -1 Then
        Else
            QQQ1 = 請購單_dgv.Item(0, e.RowIndex).Value.ToString
            QQQ2 = 請購單_dgv.Item(3, e.RowIndex).Value.ToString
            QQQ3 = 請購單_dgv.Item(4, e.RowIndex).Value.ToString
            ' A blank 用途 leaves the location empty; otherwise the location reads 用途, a dash, then
            ' the warehouse name.
            If 請購單_dgv.Rows(e.RowIndex).Cells("用途").Value.ToString = "" Then
                使用地點_tb.Text = ""
            Else
                使用地點_tb.Text = 請購單_dgv.Rows(e.RowIndex).Cells("用途").Value.ToString & "-" & 請購單_dgv.Rows(e.RowIndex).Cells("倉名").Value
            End If
            折扣比_tb.Text = "0"
            稅金比_tb.Text = "10"
            稅金計算_ch.Checked = True
            採購單號_tb.Text = ""
        End If
        ' Runs even for a header click, so the detail list reloads in every case.
        Set_明細清單()
    End Sub

    ''' <summary>
    ''' An existing order is locked to its company, because the company is inferred from the
    ''' order-number prefix.
    ''' </summary>
    Private Sub 採購單_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 採購單_dgv.CellContentClick
        ' PA is the same shared field that 類別管理_cb sets to the supplier short code before loading
        ' the supplier list.
        PA = ""
        廠商清空()
        選擇公司_cb.Enabled = False
        採購選擇 = "B"
        If e.RowIndex = -1 Then
        Else
            採購單號_tb.Text = 採購單_dgv.Item(0, e.RowIndex).Value.ToString
            折扣比_tb.Text = 採購單_dgv.Item(13, e.RowIndex).Value.ToString
            稅金比_tb.Text = 採購單_dgv.Item(15, e.RowIndex).Value.ToString
            稅金計算_ch.Checked = 採購單_dgv.Item(14, e.RowIndex).Value
            核對員_tb.Text = 採購單_dgv.Item(4, e.RowIndex).Value.ToString
            核對日期_tb.Text = 採購單_dgv.Item(5, e.RowIndex).Value.ToString
            詢價員_tb.Text = 採購單_dgv.Item(6, e.RowIndex).Value.ToString
            尋價日期_tb.Text = 採購單_dgv.Item(7, e.RowIndex).Value.ToString

            ' Prefixes match those built in 生成新的採購訂單: the first 3 characters "HXI" or the first 8
            ' "VALMELOR". Any other prefix leaves the combo unchanged.
            If Microsoft.VisualBasic.Left(採購單號_tb.Text, 3) = "HXI" Then
                選擇公司_cb.Text = "Contoso Manufacturing Co"
            ElseIf Microsoft.VisualBasic.Left(採購單號_tb.Text, 8) = "VALMELOR" Then
                選擇公司_cb.Text = "Fabrikam Trading Co"
            End If

            供應商編碼_tb.Text = 採購單_dgv.Item(1, e.RowIndex).Value.ToString
            ' Closes any open connection before the supplier lookup reopens it.
            conn.Close()
            PA1 = 供應商編碼_tb.Text
            ' Looks up the company name by the supplier code held in PA1.
            SQL_建築物料採購單生成_供應商資料一()
            If dr.Read Then
                廠商_cb.Text = dr("公司名")
                conn.Close()
            End If
            conn.Close()

            使用地點_tb.Text = 採購單_dgv.Item(3, e.RowIndex).Value.ToString
            需求日期_dtp.Value = 採購單_dgv.Item(2, e.RowIndex).Value

            Set_明細清單()
            歷史單價_P.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' DTP1 is the eight-digit yyyyMMdd form embedded in new order numbers. DTP and DTP2 use
    ''' slashes.
    ''' </summary>
    Private Sub Set_日期格式轉換()
        DTP = Format(Today, "yyyy/MM/dd") '某日
        DTP1 = Format(Today, "yyyyMMdd") '某日文字格式
        DTP2 = Format(需求日期_dtp.Value, "yyyy/MM/dd") '某日
    End Sub

    ''' <summary>
    ''' Maps a category to its short code and then uses that code, through PA, to reload the
    ''' supplier choices.
    ''' </summary>
    Private Sub 類別管理_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 類別管理_cb.SelectedIndexChanged
        PA20 = 類別管理_cb.Text
        SQL_供應商類別管理_查詢()
        If dr.Read Then
            供應商簡稱_tb.Text = dr("編碼").ToString
        Else
            供應商簡稱_tb.Text = ""
        End If
        PA = 供應商簡稱_tb.Text
        廠商_cb_下拉表單資料載入()
    End Sub

    ''' <summary>
    ''' Filling 供應商編碼_tb here also fires its TextChanged handler, which reloads list 3.
    ''' </summary>
    Private Sub 廠商_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 廠商_cb.SelectedIndexChanged
        PA1 = 廠商_cb.Text
        SQL_建築物料採購單生成_供應商資料二()
        If dr.Read Then
            地址_tb.Text = dr("公司地址")
            電話_tb.Text = dr("公司電話1")
            郵件_tb.Text = dr("聯繫人1郵箱")
            傳真_tb.Text = dr("公司傳真1")
            供應商編碼_tb.Text = dr("供應商編碼")
        End If
        conn.Close()
    End Sub

    Private Sub 供應商編碼_tb_TextChanged(sender As Object, e As EventArgs) Handles 供應商編碼_tb.TextChanged
        Set_清單3()
    End Sub

    ''' <summary>
    ''' Acts only when an order number is loaded.
    ''' </summary>
    Private Sub 清空供應商_bt_Click(sender As Object, e As EventArgs) Handles 清空供應商_bt.Click
        If 採購單號_tb.Text = "" Then
        Else
            SQL_採購單供應商_清空()
            MsgBox(對話框(5), MsgBoxStyle.OkOnly)
        End If
    End Sub

    Private Sub 折扣比_tb_TextChanged(sender As Object, e As EventArgs) Handles 折扣比_tb.TextChanged
        總金額計算()
    End Sub

    Private Sub 稅金計算_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 稅金計算_ch.CheckedChanged
        總金額計算()
    End Sub

    Private Sub 稅金比_tb_TextChanged(sender As Object, e As EventArgs) Handles 稅金比_tb.TextChanged
        總金額計算()
    End Sub

    Private Sub 全部選擇_bt_Click(sender As Object, e As EventArgs) Handles 全部選擇_bt.Click
        ' Column 表頭(28) is the checkbox that 確定新增 tests to choose which rows to convert.
        For I = 0 To 明細_dgv.Rows.Count - 1
            明細_dgv.Rows(I).Cells(表頭(28)).Value = True
        Next I
    End Sub

    Private Sub 全部取消_bt_Click(sender As Object, e As EventArgs) Handles 全部取消_bt.Click
        For I = 0 To 明細_dgv.Rows.Count - 1
            明細_dgv.Rows(I).Cells(表頭(28)).Value = False
        Next I
    End Sub

    Private Sub 生成採購單_bt_Click(sender As Object, e As EventArgs) Handles 生成採購單_bt.Click
        ' Any other value, including the initial empty string, ignores the click.
        If 採購選擇 = "A" Then
            生成新的採購訂單()
        ElseIf 採購選擇 = "B" Then
            修改的採購單存檔()
        End If
    End Sub

    Private Sub 生成新的採購訂單()
        ' The number is built as prefix-C-yyyyMMdd-NNN. It tries n = 1, 2, … and zero-pads to
        ' three digits, for example 7 gives "-007", 42 gives "-042" and 123 gives "-123".
        If 選擇公司_cb.Text = "Contoso Manufacturing Co" Then
            Set_日期格式轉換()
            Dim n As Integer
            For n = 1 To 999
                Dim i As Integer = 0 + n
                If i < 10 Then '判斷i值的大小.
                    採購單號_tb.Text = "HXI-C-" & DTP1 & "-00" & i
                ElseIf i > 9 And i < 100 Then
                    採購單號_tb.Text = "HXI-C-" & DTP1 & "-0" & i
                ElseIf i > 99 Then
                    採購單號_tb.Text = "HXI-C-" & DTP1 & "-" & i
                End If
                PA1 = 採購單號_tb.Text
                ' Checks whether the candidate number in PA1 already exists; a hit moves on to the
                ' next n.
                SQL_採購單控制表_單號最後一筆()
                If dr.Read Then
                Else
                    ' No match: setting n to 999 ends the For loop, so the textbox keeps this free
                    ' number.
                    n = 999
                    conn.Close()
                End If
                conn.Close()
            Next
            確定新增()
        ElseIf 選擇公司_cb.Text = "Fabrikam Trading Co" Then
            Set_日期格式轉換()
            Dim n As Integer
            For n = 1 To 999
                Dim i As Integer = 0 + n
                If i < 10 Then '判斷i值的大小.
                    採購單號_tb.Text = "VALMELOR-C-" & DTP1 & "-00" & i
                ElseIf i > 9 And i < 100 Then
                    採購單號_tb.Text = "VALMELOR-C-" & DTP1 & "-0" & i
                ElseIf i > 99 Then
                    採購單號_tb.Text = "VALMELOR-C-" & DTP1 & "-" & i
                End If
                PA1 = 採購單號_tb.Text
                SQL_採購單控制表_單號最後一筆()
                If dr.Read Then
                Else
                    n = 999
                    conn.Close()
                End If
                conn.Close()
            Next
            確定新增()
        End If
    End Sub

    ''' <summary>
    ''' Edit path: updates the order header, then every detail row whether checked or not, then
    ''' refreshes the lists.
    ''' </summary>
    Private Sub 修改的採購單存檔()
        If 廠商_cb.Text = "" Then
            ' A blank supplier name blocks the save.
            MsgBox(對話框(5), MsgBoxStyle.OkOnly)

        Else
            Set_日期格式轉換()
            PA1 = 供應商編碼_tb.Text
            PA2 = 使用地點_tb.Text
            PA3 = 折扣比_tb.Text
            BL1 = 稅金計算_ch.Checked
            PA4 = 稅金比_tb.Text
            PA5 = 採購單號_tb.Text
            SQL_採購單控制表_編輯()
            conn.Close()

            ' 資料數 and 進度條 advance the progress bar once per row.
            For I = 0 To 明細_dgv.Rows.Count - 1

                資料數 = 明細_dgv.Rows.Count
                MyModule1.進度條()


                PA6 = 明細_dgv.Rows(I).Cells(表頭(14)).Value '項次
                PA7 = 明細_dgv.Rows(I).Cells(表頭(26)).Value  '需求數量
                PA8 = 明細_dgv.Rows(I).Cells(表頭(15)).Value  '採購單價
                PA9 = 明細_dgv.Rows(I).Cells(表頭(16)).Value ' 金額
                PA10 = 明細_dgv.Rows(I).Cells("項次").Value ' 項次
                ' PA4 is reused for the row key here; the header update above has already used its
                ' tax value.
                PA4 = 明細_dgv.Rows(I).Cells("KEY").Value ' 群組編碼
                SQL_採購單明細表_修改()
                conn.Close()
            Next I

            Set_清單1()
            Set_清單2()
            MsgBox(對話框(4), MsgBoxStyle.OkOnly)
            ' The progress bar and counter are reset so the next run starts from zero.
            HX_VALMELOR_ERP_SYS.ToolStripProgressBar1.Value = 0 '測試
            最終數 = 0
        End If

    End Sub


    ''' <summary>
    ''' Inserts the order header, marks the requisition as converted, then inserts only the checked
    ''' detail rows.
    ''' </summary>
    Private Sub 確定新增()
        Set_日期格式轉換()

        ' Needs an order number, a supplier code and at least one detail row.
        If 採購單號_tb.Text = "" Or 供應商編碼_tb.Text = "" Or 明細_dgv.Rows.Count = 0 Then
            MsgBox(對話框(0), MsgBoxStyle.OkOnly) '-有異常
        Else
            '採購單編號生成以自動生成為準
            PA1 = 採購單號_tb.Text  '採購單號
            PA2 = 供應商編碼_tb.Text  '供應商編碼
            PA3 = 使用地點_tb.Text
            PA4 = QQQ2
            PA5 = QQQ3
            PA6 = QQQ1
            PA7 = 折扣比_tb.Text
            BL1 = 稅金計算_ch.Checked
            PA8 = 稅金比_tb.Text
            ' Both calls run with the same PA values, so the order header and the requisition
            ' conversion use one set of inputs.
            SQL_採購單控制表_新增()
            SQL_請購單控制表_轉採修改()
            conn.Close()


            For I = 0 To 明細_dgv.Rows.Count - 1

                資料數 = 明細_dgv.Rows.Count
                MyModule1.進度條()

                ' Unchecked rows are skipped. PA2–PA8 are overwritten with row values because the
                ' header calls above have consumed them.
                If 明細_dgv.Rows(I).Cells(表頭(28)).Value = True Then
                    PA9 = 明細_dgv.Rows(I).Cells(表頭(28)).Value   '確定轉採

                    PA2 = 明細_dgv.Rows(I).Cells(表頭(18)).Value  '需求數量結餘
                    PA3 = 明細_dgv.Rows(I).Cells("項次").Value '項次
                    PA4 = 明細_dgv.Rows(I).Cells(表頭(12)).Value '品名
                    PA5 = 明細_dgv.Rows(I).Cells(表頭(13)).Value '單位
                    PA6 = 明細_dgv.Rows(I).Cells(表頭(14)).Value '項次
                    NU1 = 明細_dgv.Rows(I).Cells(表頭(15)).Value '單價
                    PA8 = 明細_dgv.Rows(I).Cells(表頭(16)).Value '金額

                    '—————————————將項目編碼抓出-
                    PA10 = 明細_dgv.Rows(I).Cells(表頭(26)).Value '採購數量
                    PA11 = 明細_dgv.Rows(I).Cells("群組碼").Value  ' 群組碼
                    PA12 = 明細_dgv.Rows(I).Cells("料號原則").Value ' 料號原則
                    PA13 = 明細_dgv.Rows(I).Cells("料號").Value ' 料號編碼

                    ' Each row is first marked converted in the requisition detail and then added
                    ' as a purchase-order line.
                    SQL_請購單明細表_轉採修改()
                    SQL_採購單明細表_新增()
                    conn.Close()
                End If
            Next I

            Set_清單1()
            Set_清單2()
            MsgBox(對話框(1), MsgBoxStyle.OkOnly)
            HX_VALMELOR_ERP_SYS.ToolStripProgressBar1.Value = 0 '測試
            最終數 = 0
        End If
    End Sub

    Private Sub 料號_bt_Click(sender As Object, e As EventArgs) Handles 料號_bt.Click
        ' Runs before the empty check, so the comparison data reloads even when no material number
        ' is selected.
        Set_料號比價()
        If 料號1_tb.Text = "" Then
            MsgBox(對話框(10), MsgBoxStyle.OkOnly)
        Else
            If 歷史單價_P.Visible = True Then
                歷史單價_P.Visible = False
            Else
                歷史單價_P.Visible = True
                繪圖()

            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds one column series named after the item and one line series with a "_1" suffix; both
    ''' get the same points, x from 表頭(134) and y from 表頭(26). With both boxes checked there are two
    ''' series, and with neither there are none.
    ''' </summary>
    Private Sub 繪圖()


        Chart1.Series.Clear() '清除所有數據序列
        ' Clearing first means repeated calls never try to add a series whose name already exists.
        Chart1.ChartAreas(0).AxisX.Minimum = 0
        If 品名_tb.Text = "" Then
            Exit Sub
        End If
        If 折線圖_ch.Checked = True Then
            Chart1.Series.Add(品名_tb.Text & "_1")
            Chart1.Series(品名_tb.Text & "_1").ChartType = DataVisualization.Charting.SeriesChartType.Line '指定為折線圖
            Chart1.Series(品名_tb.Text & "_1").IsVisibleInLegend = False
        End If
        If 長條圖_ch.Checked = True Then
            Chart1.Series.Add(品名_tb.Text)
            Chart1.Series(品名_tb.Text).ChartType = DataVisualization.Charting.SeriesChartType.Column '指定為長條圖
        End If

        For 資料 = 0 To 料號_dgv.Rows.Count - 1
            If 長條圖_ch.Checked = True Then
                Chart1.Series(品名_tb.Text).Points.AddXY(料號_dgv.Rows(資料).Cells(表頭(134)).Value.ToString, 料號_dgv.Rows(資料).Cells(表頭(26)).Value.ToString)
            End If
            If 折線圖_ch.Checked = True Then
                Chart1.Series(品名_tb.Text & "_1").Points.AddXY(料號_dgv.Rows(資料).Cells(表頭(134)).Value.ToString, 料號_dgv.Rows(資料).Cells(表頭(26)).Value.ToString)
            End If
        Next
    End Sub
    ''' <summary>
    ''' The three spacing boxes act as one radio group on Click; each saves its setting and reloads
    ''' the detail list.
    ''' </summary>
    Private Sub 小間距_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 小間距_ch.Click

        小間距_ch.Checked = True
        中間距_ch.Checked = False
        大間距_ch.Checked = False

        MyModule1.間距設定存檔_1()

        Set_明細清單()
    End Sub

    Private Sub 中間距_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中間距_ch.Click

        小間距_ch.Checked = False
        中間距_ch.Checked = True
        大間距_ch.Checked = False

        MyModule1.間距設定存檔_2()

        Set_明細清單()
    End Sub

    Private Sub 大間距_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 大間距_ch.Click

        小間距_ch.Checked = False
        中間距_ch.Checked = False
        大間距_ch.Checked = True

        MyModule1.間距設定存檔_3()

        Set_明細清單()
    End Sub

    Private Sub 物料圖1_pb_Click(sender As Object, e As EventArgs) Handles 物料圖1_pb.Click
        ' Opens the enlarged view only when an image is loaded, passing it through 圖片傳遞.
        If IsNothing(物料圖1_pb.Image) Then
        Else
            圖片傳遞 = 物料圖1_pb.Image
            圖片放大視窗.ShowDialog()
        End If

    End Sub

    Private Sub 詳細資料2_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 詳細資料2_ch.Click
        If 詳細資料2_ch.Checked = True Then
            詳細資料2_ch.Checked = True
        Else
            詳細資料2_ch.Checked = False
        End If
        ' Each click reloads the detail list.
        Set_明細清單()
    End Sub

End Class
