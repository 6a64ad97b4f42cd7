Partial Public Class 物料轉倉申請
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the search filter built by 查詢_tsm_Click. It is passed on through PA10 and cleared once
    ''' the stock list has reloaded.
    ''' </summary>
    Private KKKJJ2 As String
    ''' <summary>
    ''' DTP and DTP1 are set by Set_日期格式轉換. EDR and ESTR hold the number and the text of the next
    ''' serial from 新增指定出庫流水號, and ESTR is sent as PA3 when a row is added.
    ''' </summary>
    Private DTP As String, DTP1 As String, EDR As Integer, ESTR As String
    Private ReadOnly 對話框(14) As String
    Private ReadOnly ds12 As New DataSet

    Friend WithEvents 倉名編號2_tb As TextBox
    Friend WithEvents 倉級2_tb As TextBox
    Friend WithEvents 圖片檔1_pb As PictureBox
    Friend WithEvents 倉儲單號_tb As TextBox
    Friend WithEvents 倉名編號1_tb As TextBox
    Friend WithEvents 倉級1_tb As TextBox
    Friend WithEvents 品名_tb As TextBox
    Friend WithEvents A8_tb As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents A7_tb As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents A6_tb As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents A5_tb As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents A4_tb As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents A3_tb As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents A2_tb As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents A1_tb As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents 倉儲單號1_tb As TextBox
    Friend WithEvents 品名確認_tb As TextBox
    Friend WithEvents 選擇_tb As TextBox
    Friend WithEvents 批量操作_ch As CheckBox
    Friend WithEvents 可申請_tb As TextBox
    Friend WithEvents 申請數_nud As NumericUpDown
    Friend WithEvents 料號_tb As TextBox

    ''' <summary>
    ''' Every row is rechecked, not just the clicked one. If the amount in 表頭(83) exceeds the
    ''' available amount in 表頭(81), the row gets a message, a "0" and no tick. For example, 12
    ''' against 10 is reset. A positive amount within range ticks the row, and 0 leaves its tick
    ''' unchanged.
    ''' </summary>
    Private Sub 庫存_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 庫存_dgv.CellContentClick
        For I As Integer = 0 To 庫存_dgv.Rows.Count - 1 Step +1
            If 庫存_dgv.Rows(I).Cells(表頭(83)).Value.ToString <> "" Then
                If 庫存_dgv.Rows(I).Cells(表頭(83)).Value <= 庫存_dgv.Rows(I).Cells(表頭(81)).Value Then
                    If 庫存_dgv.Rows(I).Cells(表頭(83)).Value > 0 Then
                        庫存_dgv.Rows(I).Cells(表頭(44)).Value = True
                    End If
                Else
                    MsgBox(對話框(0))
                    庫存_dgv.Rows(I).Cells(表頭(83)).Value = "0"
                    庫存_dgv.Rows(I).Cells(表頭(44)).Value = False
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' A data-row click fills the detail panel. A header click (row -1) skips it but still runs the
    ''' batch-mode enabling below.
    ''' </summary>
    Private Sub 庫存_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 庫存_dgv.CellClick
        If e.RowIndex <> -1 Then
            料號_tb.Text = 庫存_dgv.Rows(e.RowIndex).Cells(表頭(77)).Value
            可申請_tb.Text = 庫存_dgv.Rows(e.RowIndex).Cells(表頭(81)).Value
            可申請_tb.Text = Format(Val(可申請_tb.Text), "###0")
            申請數_nud.Value = 0
            圖片檔1_pb.Image = Nothing
            ' The image query reads PA2 and fills the shared reader. If several images come back,
            ' the last one read is the one shown.
            PA2 = 庫存_dgv.Rows(e.RowIndex).Cells("料號原則").Value
            SQL_物料圖庫_圖檔讀取一()
            While dr.Read()
                Dim dt() As Byte = {}
                Dim str As Byte() = dr("圖檔")
                Dim img As New System.IO.MemoryStream(str)
                圖片檔1_pb.Image = System.Drawing.Image.FromStream(img)
            End While
            conn.Close()
            圖片檔1_pb.SizeMode = PictureBoxSizeMode.Zoom

            ' The labels are cleared first, so a type with no header row falls back to the plain
            ' names A1 to A8 instead of keeping the previous row's labels.
            AAA1 = ""
            AAA2 = ""
            AAA3 = ""
            AAA4 = ""
            AAA5 = ""
            AAA6 = ""
            AAA7 = ""
            AAA8 = ""
            PA3 = 庫存_dgv.Rows(e.RowIndex).Cells("規格庫抬頭指定").Value
            SQL_規格庫抬頭讀取()
            If dr.Read() Then
                AAA1 = dr("A1")
                AAA2 = dr("A2")
                AAA3 = dr("A3")
                AAA4 = dr("A4")
                AAA5 = dr("A5")
                AAA6 = dr("A6")
                AAA7 = dr("A7")
                AAA8 = dr("A8")
            End If
            conn.Close()
            ' An empty label shows its field name. The labels are not in order: Label17-Label12
            ' take A1-A6, Label8 takes A7 and Label9 takes A8.
            If AAA1 = "" Then
                Label17.Text = "A1"
            Else
                Label17.Text = AAA1
            End If
            If AAA2 = "" Then
                Label16.Text = "A2"
            Else
                Label16.Text = AAA2
            End If
            If AAA3 = "" Then
                Label15.Text = "A3"
            Else
                Label15.Text = AAA3
            End If
            If AAA4 = "" Then
                Label14.Text = "A4"
            Else
                Label14.Text = AAA4
            End If
            If AAA5 = "" Then
                Label13.Text = "A5"
            Else
                Label13.Text = AAA5
            End If
            If AAA6 = "" Then
                Label12.Text = "A6"
            Else
                Label12.Text = AAA6
            End If
            If AAA7 = "" Then
                Label8.Text = "A7"
            Else
                Label8.Text = AAA7
            End If
            If AAA8 = "" Then
                Label9.Text = "A8"
            Else
                Label9.Text = AAA8
            End If
            A1_tb.Text = 庫存_dgv.Rows(e.RowIndex).Cells("A1").Value
            A2_tb.Text = 庫存_dgv.Rows(e.RowIndex).Cells("A2").Value
            A3_tb.Text = 庫存_dgv.Rows(e.RowIndex).Cells("A3").Value
            A4_tb.Text = 庫存_dgv.Rows(e.RowIndex).Cells("A4").Value
            A5_tb.Text = 庫存_dgv.Rows(e.RowIndex).Cells("A5").Value
            A6_tb.Text = 庫存_dgv.Rows(e.RowIndex).Cells("A6").Value
            A7_tb.Text = 庫存_dgv.Rows(e.RowIndex).Cells("A7").Value
            A8_tb.Text = 庫存_dgv.Rows(e.RowIndex).Cells("A8").Value
            品名_tb.Text = 庫存_dgv.Rows(e.RowIndex).Cells(表頭(12)).Value

            格式控制1()
        End If
        ' In batch mode the per-row amounts come from column 表頭(83), so the single quantity box is
        ' disabled.
        If 批量操作_ch.Checked = True Then
            申請數_nud.Enabled = False
        Else
            申請數_nud.Enabled = True
        End If
        ' In batch mode any click on a data row flips its tick, whichever column is clicked.
        If 批量操作_ch.Checked = True AndAlso e.RowIndex <> -1 Then
            If 庫存_dgv.Item(表頭(44), e.RowIndex).Value = True Then
                庫存_dgv.Item(表頭(44), e.RowIndex).Value = False
            Else
                庫存_dgv.Item(表頭(44), e.RowIndex).Value = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' The clicked row's 資料流水號 and name go into the confirmation boxes, and its image replaces the
    ''' current one.
    ''' </summary>
    Private Sub 出庫明細_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 出庫明細_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        選擇_tb.Text = 出庫明細_dgv.Rows(e.RowIndex).Cells("資料流水號").Value
        品名確認_tb.Text = 出庫明細_dgv.Rows(e.RowIndex).Cells(表頭(12)).Value

        圖片檔1_pb.Image = Nothing
        PA2 = 出庫明細_dgv.Rows(e.RowIndex).Cells("料號原則").Value
        SQL_物料圖庫_圖檔讀取一()
        While dr.Read()
            Dim dt() As Byte = {}
            Dim str As Byte() = dr("圖檔")
            Dim img As New System.IO.MemoryStream(str)
            圖片檔1_pb.Image = System.Drawing.Image.FromStream(img)
        End While
        conn.Close()
        圖片檔1_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    ''' <summary>
    ''' Picking a slip fills both slip boxes and both warehouse boxes and clears the earlier choice.
    ''' If a warehouse text selects a list item, the SelectedIndexChanged handlers below run.
    ''' </summary>
    Private Sub 出庫單據_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 出庫單據_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        倉儲單號_tb.Text = 出庫單據_dgv.Rows(e.RowIndex).Cells(表頭(47)).Value
        倉儲單號1_tb.Text = 出庫單據_dgv.Rows(e.RowIndex).Cells(表頭(47)).Value
        指定倉庫_cb.Text = 出庫單據_dgv.Rows(e.RowIndex).Cells(表頭(85)).Value
        當前倉庫_cb.Text = 出庫單據_dgv.Rows(e.RowIndex).Cells(表頭(84)).Value
        選擇_tb.Text = ""
        品名確認_tb.Text = ""
        ' The detail list is reloaded for the newly chosen slip.
        Set_清單2()
    End Sub
    ''' <summary>
    ''' The source warehouse sets PA6 for the lookup. If no row is found, the level and number boxes
    ''' keep their old text. The stock list is reloaded either way.
    ''' </summary>
    Private Sub 當前倉庫_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 當前倉庫_cb.SelectedIndexChanged
        PA6 = 當前倉庫_cb.Text
        SQL_指定倉儲_資料讀取()
        If dr.Read() Then
            倉級1_tb.Text = dr("倉級")
            倉名編號1_tb.Text = dr("倉名編號")
        End If
        conn.Close()
        Set_清單()
    End Sub
    ''' <summary>
    ''' The target warehouse only fills its level and number boxes. Nothing is reloaded.
    ''' </summary>
    Private Sub 指定倉庫_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 指定倉庫_cb.SelectedIndexChanged
        PA6 = 指定倉庫_cb.Text
        SQL_指定倉儲_資料讀取()
        If dr.Read() Then
            倉級2_tb.Text = dr("倉級")
            倉名編號2_tb.Text = dr("倉名編號")
        End If
        conn.Close()
    End Sub
    ''' <summary>
    ''' The request may not exceed the available amount. For example, with 50 available, 51 shows
    ''' the message and resets to 0. An empty box reads as 0, so any positive value is refused then.
    ''' </summary>
    Private Sub 申請數_nud_ValueChanged(sender As Object, e As EventArgs) Handles 申請數_nud.ValueChanged
        If 申請數_nud.Value > Val(可申請_tb.Text) Then
            MsgBox(對話框(1) & 可申請_tb.Text & 對話框(2))
            申請數_nud.Value = 0
        End If
    End Sub
    ''' <summary>
    ''' A slip must be chosen first. Single mode adds the selected part with the box quantity, and
    ''' batch mode adds each ticked row with its 表頭(83) amount. In both modes 存檔 runs before
    ''' anything is added.
    ''' </summary>
    Private Sub 選定內容加入指定入庫申請單_bt_Click(sender As Object, e As EventArgs) Handles 選定內容加入指定入庫申請單_bt.Click
        If 倉儲單號_tb.Text = "" Then
            MsgBox(對話框(5))
            Exit Sub
        End If
        If 批量操作_ch.Checked = False Then
            ' A zero quantity only shows a message, and nothing is saved.
            If 申請數_nud.Value = "0" Then
                MsgBox(對話框(14))
            Else
                存檔()
                PA1 = 倉儲單號_tb.Text
                PA2 = 料號_tb.Text
                ' The check uses the slip (PA1) and the part (PA2). If a row comes back, the part
                ' is already on this slip and is skipped without a message.
                SQL_倉儲明細表_確認單據是否申請()
                If dr.Read() Then
                    conn.Close()
                Else
                    Set_日期格式轉換()
                    新增指定出庫流水號()
                    ' PA3 is the new serial, PA4 the slip, PA5 and PA6 the source level and
                    ' number, PA7 the amount and PA8 the target warehouse number.
                    PA3 = ESTR
                    PA4 = 倉儲單號_tb.Text
                    PA5 = 倉級1_tb.Text
                    PA6 = 倉名編號1_tb.Text
                    PA7 = 申請數_nud.Value
                    PA8 = 倉名編號2_tb.Text
                    SQL_倉儲指定出庫申請_倉儲明細表_新增()
                    conn.Close()
                End If
            End If
        Else
            存檔()
            Set_日期格式轉換()
            ' Batch mode checks each row's tick. The date is set once before the loop, and a new
            ' serial is taken for each insert.
            For I As Integer = 0 To 庫存_dgv.Rows.Count - 1 Step +1
                資料數 = 庫存_dgv.Rows.Count
                MyModule1.進度條()
                If 庫存_dgv.Rows(I).Cells(表頭(44)).Value = True Then
                    PA1 = 倉儲單號_tb.Text
                    PA2 = 庫存_dgv.Rows(I).Cells(表頭(77)).Value
                    SQL_倉儲明細表_確認單據是否申請()
                    If dr.Read() Then
                        conn.Close()
                    Else
                        新增指定出庫流水號()
                        PA3 = ESTR
                        PA4 = 倉儲單號_tb.Text
                        PA5 = 倉級1_tb.Text
                        PA6 = 倉名編號1_tb.Text
                        PA7 = 庫存_dgv.Rows(I).Cells(表頭(83)).Value
                        PA8 = 倉名編號2_tb.Text
                        SQL_倉儲指定出庫申請_倉儲明細表_新增()
                        conn.Close()
                    End If
                End If
            Next
        End If
        ' PA10 is cleared so that the reloads below run without a search filter or leftover text
        ' from 存檔.
        PA10 = ""
        Set_清單()
        Set_清單2()
        ' The shared progress bar and counter are reset so they do not affect other lists.
        HX_VALMELOR_ERP_SYS.ToolStripProgressBar1.Value = 0
        最終數 = 0
    End Sub
    ''' <summary>
    ''' DTP uses slashes, as in yyyy/MM/dd. DTP1 is the same date as eight digits with no
    ''' separators.
    ''' </summary>
    Private Sub Set_日期格式轉換()
        DTP = Format(Today, "yyyy/MM/dd")
        DTP1 = Format(Today, "yyyyMMdd")
    End Sub
    ''' <summary>
    ''' These handlers run on Click. Each makes its three boxes act as one choice, saves it for this
    ''' machine and reloads the list. The plain boxes drive Set_清單, and the boxes suffixed 1 drive
    ''' Set_清單2.
    ''' </summary>
    Private Sub 小間距_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 小間距_ch.Click
        小間距_ch.Checked = True
        中間距_ch.Checked = False
        大間距_ch.Checked = False
        MyModule1.間距設定存檔_1()
        Set_清單()
    End Sub
    Private Sub 中間距_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中間距_ch.Click
        小間距_ch.Checked = False
        中間距_ch.Checked = True
        大間距_ch.Checked = False
        MyModule1.間距設定存檔_2()
        Set_清單()
    End Sub
    Private Sub 大間距_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 大間距_ch.Click
        小間距_ch.Checked = False
        中間距_ch.Checked = False
        大間距_ch.Checked = True
        MyModule1.間距設定存檔_3()
        Set_清單()
    End Sub
    Private Sub 小間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 小間距1_ch.Click
        小間距1_ch.Checked = True
        中間距1_ch.Checked = False
        大間距1_ch.Checked = False
        MyModule1.間距設定存檔_4()
        Set_清單2()
    End Sub
    Private Sub 中間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中間距1_ch.Click
        小間距1_ch.Checked = False
        中間距1_ch.Checked = True
        大間距1_ch.Checked = False
        MyModule1.間距設定存檔_5()
        Set_清單2()
    End Sub
    Private Sub 大間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 大間距1_ch.Click
        小間距1_ch.Checked = False
        中間距1_ch.Checked = False
        大間距1_ch.Checked = True
        MyModule1.間距設定存檔_6()
        Set_清單2()
    End Sub
    ''' <summary>
    ''' The last stored serial's rightmost 9 characters are read as a number, and 1 is added. Zeros
    ''' are padded to nine digits after "WH". For example, "WH000000041" gives "WH000000042", and no
    ''' record at all gives "WH000000001".
    ''' </summary>
    Private Sub 新增指定出庫流水號()
        SQL_倉儲明細表_最後一筆資料()
        If dr.Read() Then
            EDR = Double.Parse(Microsoft.VisualBasic.Strings.Right(dr("資料流水號").ToString, 9))
        Else
            EDR = 0
        End If
        conn.Close()
        EDR += 1
        If EDR < 10 Then
            ESTR = "WH00000000" & EDR
        ElseIf EDR > 9 And EDR < 100 Then
            ESTR = "WH0000000" & EDR
        ElseIf EDR > 99 And EDR < 1000 Then
            ESTR = "WH000000" & EDR
        ElseIf EDR > 999 And EDR < 10000 Then
            ESTR = "WH00000" & EDR
        ElseIf EDR > 9999 And EDR < 100000 Then
            ESTR = "WH0000" & EDR
        ElseIf EDR > 99999 And EDR < 1000000 Then
            ESTR = "WH000" & EDR
        ElseIf EDR > 999999 And EDR < 10000000 Then
            ESTR = "WH00" & EDR
        ElseIf EDR > 9999999 And EDR < 100000000 Then
            ESTR = "WH0" & EDR
        ElseIf EDR > 99999999 Then
            ESTR = "WH" & EDR
        End If
    End Sub
    ''' <summary>
    ''' Each detail row gets the target warehouse number (PA10), keyed by its 資料流水號 (PA11). One
    ''' update is sent per row, and the connection is closed after each.
    ''' </summary>
    Private Sub 存檔()
        For I As Integer = 0 To 出庫明細_dgv.Rows.Count - 1 Step +1
            資料數 = 出庫明細_dgv.Rows.Count
            MyModule1.進度條()
            PA10 = 倉名編號2_tb.Text
            PA11 = 出庫明細_dgv.Rows(I).Cells("資料流水號").Value
            SQL_倉儲明細表_備註修改()
            conn.Close()
        Next
        HX_VALMELOR_ERP_SYS.ToolStripProgressBar1.Value = 0
        最終數 = 0
    End Sub
#Region "圖片放大"
    ''' <summary>
    ''' The picture opens enlarged in a dialog only when one is loaded.
    ''' </summary>
    Private Sub 圖片檔1_pb_Click(sender As Object, e As EventArgs) Handles 圖片檔1_pb.Click
        If IsNothing(圖片檔1_pb.Image) Then Exit Sub
        圖片傳遞 = 圖片檔1_pb.Image
        圖片放大視窗.ShowDialog()
    End Sub
#End Region
    ''' <summary>
    ''' The refresh reloads the stock list, reapplies the formatting and then reloads the other
    ''' list.
    ''' </summary>
    Private Sub 重新整理_tsm_Click(sender As Object, e As EventArgs) Handles 重新整理_tsm.Click
        Set_清單()
        格式控制1()
        Set_清單1()
    End Sub
    ''' <summary>
    ''' The search text is used for one stock-list reload only. Single quotes are doubled so the
    ''' text stays inside the N'...' literal, for example O'Ring becomes O''Ring. It matches any
    ''' part of the warehouse name, group code, product name or part number. Empty input gives '%%',
    ''' which matches every non-null value.
    ''' </summary>
    Private Sub 查詢_tsm_Click(sender As Object, e As EventArgs) Handles 查詢_tsm.Click
        PA = InputBox(對話框(3))
        Dim 查詢字 As String = Replace(PA, "'", "''")
        KKKJJ2 = " AND (倉儲分區控制表.倉名 LIKE N'%" & 查詢字 & "%' OR 物料規格表.群組碼 LIKE N'%" & 查詢字 & "%' OR 物料資訊控制表.品名 LIKE N'%" & 查詢字 & "%' OR 倉儲明細表.料號 LIKE N'%" & 查詢字 & "%') "
        PA10 = KKKJJ2
        Set_清單()
        KKKJJ2 = ""
        PA = ""
        PA10 = ""
    End Sub
End Class
