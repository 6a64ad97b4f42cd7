' Runs a contract quotation review form inside the main ERP window. Load sizes and resets the
' controls, and Shown fills the contract lists, the template and the defaults. A click on a
' contract row copies that row into the edit controls, then reloads the five stage grids, the
' trial-sheet lists and the quotation summary, coefficient and detail grids. Shared values such as
' 選取位置 and the PA-series fields are assigned just before the calls that follow them, so each
' assignment must stay right before its call. Cell events on the quotation grids record the
' clicked cell, show a material image or rerun the totals.
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Management
Partial Public Class 合約報價單審核
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the entry controls to defaults. The stage percentages are 30/40/20/5/5, which sum to
    ''' 100, with a duration of 180 and page count 16. It then reloads the drop-down lists, keeps
    ''' the earlier contract type when it still exists, and empties all five stage grids.
    ''' </summary>
    Private Sub 預設資料1()
        工程地點_tb.Text = ""
        工程名稱_中_tb.Text = ""
        工程名稱_英_tb.Text = ""
        負責人_B_cb.Text = ""

        CH2.Checked = True
        立約日期_dtp.Value = Today
        我司地址_tb.Text = "Block 7, Sample Industrial Estate, Example Village, Example Regency – Example Province"
        廠區_中文_tb.Text = ""
        NUD3.Value = 0
        工程款1_nud.Value = 30
        工程款2_nud.Value = 40
        工程款3_nud.Value = 20
        工程款4_nud.Value = 5
        工程款5_nud.Value = 5
        工期_nud.Value = 180
        最末頁_cb.Text = "16"
        最高扣款_英_bt.Text = "5 (five)%."
        逾期_bt.Text = "0.0005% (萬分之五)"
        頁數_bt.Text = "16"
        最高扣款_bt.Text = "5% (百分之五)"
        逾期_英_bt.Text = "0.0005% (null point null null null five percent)"

        ' The contract type is captured before the lists are reloaded, because the reload can
        ' replace the combo box items and its text.
        Dim 原合約種類 As String = 合約種類_cb.Text
        Call Set_合約清單()
        合約種類下拉清單讀取()
        客戶名稱下拉清單讀取()
        我司負責人下拉清單讀取()

        ' FindStringExact returns -1 when the earlier type is no longer in the list, so the
        ' selection falls back to the first item.
        Dim 原位置 As Integer = 合約種類_cb.FindStringExact(原合約種類)
        合約種類_cb.SelectedIndex = If(原位置 >= 0, 原位置, 0)

        第1期_dgv.DataSource = Nothing
        ' Each stage grid is unbound before its dataset is cleared, so the grid does not keep
        ' showing the cleared rows. The same pair repeats for stages 1 to 5.
        ds7.Clear()

        第2期_dgv.DataSource = Nothing
        ds8.Clear()

        第3期_dgv.DataSource = Nothing
        ds9.Clear()

        第4期_dgv.DataSource = Nothing
        ds10.Clear()

        第5期_dgv.DataSource = Nothing
        ds11.Clear()

    End Sub


    ''' <summary>
    ''' Attaches the form as a maximized MDI child of the main window, loads the screen text for
    ''' interface H401 and sets the initial input modes and totals.
    ''' </summary>
    Private Sub 合約報價單審核_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.MdiParent = HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized  '設定本體視窗狀態 (隨父視窗開啟)
        Me.AutoScroll = True '卷軸
        介面 = "H401"
        Call 語言轉換讀取()
        Me.KeyPreview = True

        Me.合約編號2_tb.Enabled = False
        Me.合約編號3_tb.Enabled = False

        CH1.Checked = False
        CH2.Checked = True

        NUD1.Enabled = False
        NUD3.Enabled = True

        直接輸入_ch.Checked = True
        使用計算機_ch.Checked = False
        SQL2 = ""

        ' 登入人級別 goes through CInt, so it must hold a numeric string. Level 4 or higher disables
        ' the contract-stop box, and level 3 or lower enables it.
        If CInt(登入人級別) > 3 Then
            合約停止_ch.Enabled = False
        Else
            合約停止_ch.Enabled = True
        End If

        縮放1_bt.PerformClick()

        不再動作1 = True

        ' The grid, anchor and 空間3 geometry is recorded once at load. SizeChanged later refreshes
        ' the same values.
        AA1 = 合約_dgv.Location.X
        AA2 = 錨點2.Location.X


        BB2 = 空間3.Location.Y

        AA3 = 空間3.Size.Width
        BB3 = 空間3.Size.Height

        ' These grid sizes are stored only here. Unlike AA1 to BB3, SizeChanged does not refresh
        ' them.
        OX1 = 報價係數_dgv.Size.Width
        OY1 = 報價係數_dgv.Size.Height
        OY2 = 報價明細表_dgv.Size.Height

        預估工資總成本_tb.Text = "0"
        預估材料總成本_tb.Text = "0"
        預估工資總報價_tb.Text = "0"
        預估材料總報價_tb.Text = "0"
        預估利潤_tb.Text = "0"
        總成本_tb.Text = "0"
        總報價_tb.Text = "0"
        利潤比1_tb.Text = "0 %"
        利潤比2_tb.Text = "0 %"
        利潤比3_tb.Text = "0 %"
        利潤比4_tb.Text = "0 %"

        ' Fonts are applied last, after every control has its initial state.
        Call 合約報價單_Siz()

    End Sub

    ''' <summary>
    ''' Reapplies the fonts, then recaptures the grid, anchor and 空間3 positions after every resize.
    ''' </summary>
    Private Sub 合約報價單_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged

        Call 合約報價單_Siz()

        AA1 = 合約_dgv.Location.X
        AA2 = 錨點2.Location.X

        BB2 = 空間3.Location.Y

        ' The size of 空間3 is retaken only while the contract grid is hidden, and its width is
        ' reduced by the grid-to-anchor distance. For example, width 1200 with AA1 20 and AA2 320
        ' gives 1200 − 300 = 900.
        If 合約_dgv.Visible = False Then
            AA3 = 空間3.Size.Width
            BB3 = 空間3.Size.Height

            AA3 -= (AA2 - AA1)

        End If


    End Sub


    ''' <summary>
    ''' The contract grid always uses a fixed 7.6 pt font. The three quotation grids follow the main
    ''' window's font spinner, so a new spinner value takes effect on the next load or resize.
    ''' </summary>
    Private Sub 合約報價單_Siz()

        SQL_Module.MyModule1.清單字體大小調整()


        合約_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7.6)
        報價係數_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
        報價總表_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
        報價明細表_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)


    End Sub

    ''' <summary>
    ''' Fills the contract list, the group codes and the party conditions first. It then loads the
    ''' template and the defaults, so the default step runs on filled lists.
    ''' </summary>
    Private Sub 合約報價單_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Call Set_合約清單()

        Call 群組編碼_cb_下拉表單資料載入()

        Call 甲方條件下拉清單讀取()

        PA = "範本"
        Call Set_合約範例()

        Call 預設資料()

    End Sub

    ''' <summary>
    ''' Restores the main window to Normal and calls 虛擬桌面開啟 after this form closes.
    ''' </summary>
    Private Sub 合約報價單_Closing(sender As Object, e As EventArgs) Handles Me.Closed

        HX_VALMELOR_ERP_SYS.WindowState = FormWindowState.Normal

        SQL_Module.MyModule1.虛擬桌面開啟()

    End Sub


    ''' <summary>
    ''' Any mouse move or key press resets the idle counter. Switching the main window's Timer1 off
    ''' and on again restarts its interval from zero.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Copies the selected contract row (選取位置) into the form and reloads every dependent list and
    ''' grid. 選取位置 must be set before this runs.
    ''' </summary>
    Private Sub 合約讀取()

        試算表_cb.Items.Clear()
        試算表_cb.Text = "試算表1"

        表號_tb.Text = "B01"


        Call 合約種類下拉清單讀取()
        Call 客戶名稱下拉清單讀取()
        Call 我司負責人下拉清單讀取()


        ' A contract number whose first 7 characters are MIVETRO keeps that prefix. Any other
        ' number, including an empty one, gets VALMELOR.
        If Microsoft.VisualBasic.Left(合約_dgv.Item("合約編號", 選取位置).Value.ToString, 7) = "MIVETRO" Then
            合約編號_cb.Text = "MIVETRO"
        Else
            合約編號_cb.Text = "VALMELOR"
        End If

        合約編號1_tb.Text = 合約_dgv.Item("約號甲方", 選取位置).Value.ToString
        合約編號2_tb.Text = 合約_dgv.Item("約號排序", 選取位置).Value.ToString
        合約編號3_tb.Text = 合約_dgv.Item("約號尾序", 選取位置).Value.ToString
        報價說明_tb.Text = 合約_dgv.Item("報價說明", 選取位置).Value.ToString
        客戶名稱_tb.Text = 合約_dgv.Item("客戶名稱", 選取位置).Value.ToString
        負責人_A_cb.Text = 合約_dgv.Item("負責人A", 選取位置).Value.ToString
        工程地點_tb.Text = 合約_dgv.Item("工程地點", 選取位置).Value.ToString
        客戶地址_tb.Text = 合約_dgv.Item("客戶地址", 選取位置).Value.ToString
        工程名稱_中_tb.Text = 合約_dgv.Item("工程名稱_中", 選取位置).Value.ToString


        工程名稱_英_tb.Text = 合約_dgv.Item("工程名稱_英", 選取位置).Value.ToString
        負責人_B_cb.Text = 合約_dgv.Item("負責人B", 選取位置).Value.ToString
        我司地址_tb.Text = 合約_dgv.Item("我司地址", 選取位置).Value.ToString


        CH2.Checked = True
        ' Numeric and date cells are assigned without conversion, so each cell must hold a value
        ' inside the receiving control's range.
        NUD3.Value = 合約_dgv.Item("工程總價", 選取位置).Value
        工程款1_nud.Value = 合約_dgv.Item("第一期比例", 選取位置).Value
        工程款2_nud.Value = 合約_dgv.Item("第二期比例", 選取位置).Value
        工程款3_nud.Value = 合約_dgv.Item("第三期比例", 選取位置).Value
        工程款4_nud.Value = 合約_dgv.Item("第四期比例", 選取位置).Value
        工程款5_nud.Value = 合約_dgv.Item("第五期比例", 選取位置).Value
        工期_nud.Value = 合約_dgv.Item("工期", 選取位置).Value

        逾期_bt.Text = 合約_dgv.Item("逾期_中", 選取位置).Value.ToString
        最高扣款_bt.Text = 合約_dgv.Item("最高扣罰_中", 選取位置).Value.ToString

        逾期_英_bt.Text = 合約_dgv.Item("逾期_英", 選取位置).Value.ToString
        最高扣款_英_bt.Text = 合約_dgv.Item("最高扣罰_英", 選取位置).Value.ToString
        減價_bt.Text = 合約_dgv.Item("減價", 選取位置).Value.ToString

        廠區_中文_tb.Text = 合約_dgv.Item("工程廠區", 選取位置).Value.ToString
        最末頁_cb.Text = 合約_dgv.Item("頁數", 選取位置).Value.ToString

        立約日期_dtp.Value = 合約_dgv.Item("立約日期", 選取位置).Value
        合約種類_cb.Text = 合約_dgv.Item("合約種類", 選取位置).Value.ToString
        合約停止_ch.Checked = 合約_dgv.Item("合約停止", 選取位置).Value
        圖片庫 = 合約_dgv.Item("簽回檔圖庫", 選取位置).Value.ToString
        簽回檔 = 合約_dgv.Item("簽回", 選取位置).Value

        ' PA is built as prefix-甲方 排序-尾序. For example, VALMELOR, A1, 003 and 02 give "VALMELOR-A1
        ' 003-02".
        PA = 合約編號_cb.Text & "-" & 合約編號1_tb.Text & " " & 合約編號2_tb.Text & "-" & 合約編號3_tb.Text

        '合約範圍----------------------------------------------
        PA1 = "1"
        ' PA1 is set to the stage number before each of the five stage loaders, so each call must
        ' directly follow its own assignment.
        Call Set_合約明細1()
        PA1 = "2"
        Call Set_合約明細2()
        PA1 = "3"
        Call Set_合約明細3()
        PA1 = "4"
        Call Set_合約明細4()
        PA1 = "5"
        Call Set_合約明細5()
        '-------------------------------------------------------

        合約編號_tb.Text = 合約_dgv.Item("合約編號", 選取位置).Value.ToString

        '登入PA設定為合約編號
        PA = 合約_dgv.Item("合約編號", 選取位置).Value.ToString

        '偵測是否有合約試算資料
        SQL_合約試算分表查詢()
        ' The trial-sheet query runs once only to test whether any row exists. The connection is
        ' then closed and the query rerun, so the loop lists the sheets from the first row.
        If dr.Read Then
            試算表_cb.Items.Clear()
            conn.Close()
            SQL_合約試算分表查詢()
            While dr.Read
                試算表_cb.Items.Add(dr.Item("試算表"))
            End While
            conn.Close()

            試算表_cb.SelectedIndex = 0
            表號_tb.Text = "B01"
            ' B01 is assigned before the control-table query, which repeats the same
            ' test-then-rerun pattern for the floor/loop list.
            PA2 = 表號_tb.Text

            SQL_合約試算控制表查詢()
            If dr.Read Then
                樓層_迴路_cb.Items.Clear()
                conn.Close()
                SQL_合約試算控制表查詢()

                While dr.Read
                    樓層_迴路_cb.Items.Add(dr.Item("樓層/迴路"))
                End While
                conn.Close()
                樓層_迴路_cb.SelectedIndex = 0
                表頭_tb.Text = "A01"
                ' When floor/loop rows exist, the first one is selected with header A01 before the
                ' control table loads. Otherwise the list and header are emptied first.
                Call Set_合約試算控制表_查詢()

            Else

                樓層_迴路_cb.Items.Clear()
                表頭_tb.Text = ""
                Call Set_合約試算控制表_查詢()
            End If

            conn.Close()

        Else
            ' With no trial sheet yet, one is inserted using the defaults set at the top of this
            ' method: sheet 試算表1, number B01.
            conn.Close()
            PA1 = 試算表_cb.Text
            PA2 = 表號_tb.Text
            SQL_合約試算分表_新增()
        End If
        conn.Close()
        '合約內容----------------------------------------------
        報價單合約編號_tb.Text = 合約_dgv.Item("合約編號", 選取位置).Value.ToString
        報價單客戶名稱_cb.Text = 合約_dgv.Item("客戶名稱", 選取位置).Value.ToString
        報價工程名稱_中_tb.Text = 合約_dgv.Item("工程名稱_中", 選取位置).Value.ToString
        報價工程名稱_英_tb.Text = 合約_dgv.Item("工程名稱_英", 選取位置).Value.ToString
        報價單立約日期_dtp.Value = 合約_dgv.Item("立約日期", 選取位置).Value.ToString

        ' PA is switched back to the plain contract number before the summary, coefficient and
        ' detail loaders. The summary totals are recalculated only after all three have loaded.
        PA = 合約編號_tb.Text
        Call Set_合約報價總表()
        Call Set_合約報價係數()
        Call Set_合約報價明細表()
        Call 報價總表_dgv_自動計算()
        If 報價明細表_dgv.Rows.Count = 0 Then
            For ia = 1 To 3
            Next
        End If

    End Sub

    ''' <summary>
    ''' A header click (row -1) skips loading, but the two zoom buttons are still toggled.
    ''' </summary>
    Private Sub 合約_dgv_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 合約_dgv.CellClick

        If e.RowIndex = -1 Then
        Else

            選取位置 = e.RowIndex
            Call 合約讀取()
        End If

        縮放2_bt.PerformClick()
        縮放1_bt.PerformClick()

    End Sub

    Private Sub 試算表_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 試算表_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        Else
            ' The calculator dialog opens only in calculator mode and only for columns 2 to 39. A
            ' numeric result is written into the cell and the sheet is recalculated.
            If 直接輸入_ch.Checked = False And 使用計算機_ch.Checked = True Then
                If e.ColumnIndex > 1 And e.ColumnIndex < 40 Then
                    計算機.ShowDialog()
                    If IsNumeric(PA30) Then
                        試算表_dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = PA30
                        Call 試算表計算()
                    End If
                End If
            End If
            料號1_tb.Text = 試算表_dgv.Rows(e.RowIndex).Cells("料號").Value.ToString

            ' Reverses the material code, takes the characters from the 6th on, then reverses it
            ' back, which drops the last five characters. For example, "ABC-12345" gives "ABC-",
            ' and a code shorter than six characters gives "".
            PA2 = StrReverse(Microsoft.VisualBasic.Mid(StrReverse(試算表_dgv.Rows(e.RowIndex).Cells("料號").Value.ToString), 6, 50))

            Call SQL_物料圖庫_圖檔讀取一()
            ' Each returned image replaces the previous one, so the last row read is the one
            ' shown.
            While dr.Read
                Dim data2() As Byte = New Byte(-1) {}
                data2 = CType(dr("圖檔"), Byte())
                Dim mstream As New System.IO.MemoryStream(data2)
                物料圖_pb.Image = System.Drawing.Image.FromStream(mstream)
            End While
            conn.Close()
            物料圖_pb.SizeMode = PictureBoxSizeMode.Zoom
        End If
    End Sub

    Private Sub 報價係數_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價係數_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        Else
            係數流水號_tb.Text = 報價係數_dgv.Rows(e.RowIndex).Cells("流水號").Value.ToString
            係數合約號_tb.Text = 報價係數_dgv.Rows(e.RowIndex).Cells("合約號碼").Value.ToString
        End If
    End Sub

    Private Sub 報價總表_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價總表_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        Else
            ' Stores the clicked row so the double-click handler can fall back to it.
            DGV位置1.Value = e.RowIndex
            總表流水_tb.Text = 報價總表_dgv.Rows(e.RowIndex).Cells("流水號").Value.ToString
            選擇項3_tb.Text = 報價總表_dgv.Rows(e.RowIndex).Cells("排序").Value.ToString

            DGV_X = e.ColumnIndex
            DGV_Y = e.RowIndex
            ' For columns 4 to 6, 寫入資料 mode shows the coordinates in X_3/Y_3. In any other mode, a
            ' DBNull cell is set to 0.
            If DGV_X = 4 Or DGV_X = 5 Or DGV_X = 6 Then
                If 目前選擇 = "寫入資料" Then
                    X_3_tb.Text = e.ColumnIndex
                    Y_3_tb.Text = e.RowIndex
                Else
                    If IsDBNull(報價總表_dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                        報價總表_dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
                    End If
                End If
            End If

        End If

    End Sub

    Private Sub 報價明細表_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價明細表_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        Else

            DGV位置2.Value = e.RowIndex
            明細表流水_tb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("流水號").Value.ToString
            選擇項2_tb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("排序").Value.ToString
            ITEM3_cb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("ITEM").Value.ToString
            單位2_tb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("UNIT").Value.ToString
            料號_tb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("料號").Value.ToString
            申請數_nud.Value = 報價明細表_dgv.Rows(e.RowIndex).Cells("QTY").Value.ToString

            物料圖1_pb.Image = Nothing
            ' The picture is cleared first, and an image is looked up only when 料號原則 is non-empty.
            ' This way a row without one shows no earlier image.
            If 報價明細表_dgv.Rows(e.RowIndex).Cells("料號原則").Value.ToString = "" Then
                '無須設定
            Else
                PA2 = 報價明細表_dgv.Rows(e.RowIndex).Cells("料號原則").Value.ToString

                Call SQL_物料圖庫_圖檔讀取一()
                While dr.Read
                    Dim data3() As Byte = New Byte(-1) {}
                    data3 = CType(dr("圖檔"), Byte())
                    Dim mstream As New System.IO.MemoryStream(data3)
                    物料圖1_pb.Image = System.Drawing.Image.FromStream(mstream)
                End While
                conn.Close()
                物料圖1_pb.SizeMode = PictureBoxSizeMode.Zoom
            End If

            DGV_X = e.ColumnIndex
            DGV_Y = e.RowIndex

            ' Columns 4 to 6 and 8 to 17 take the same coordinate or zero handling as the summary
            ' grid. Column 7 is excluded.
            If DGV_X = 4 Or DGV_X = 5 Or DGV_X = 6 Or DGV_X = 8 Or DGV_X = 9 Or DGV_X = 10 Or
                DGV_X = 11 Or DGV_X = 12 Or DGV_X = 13 Or DGV_X = 14 Or DGV_X = 15 Or DGV_X = 16 Or DGV_X = 17 Then
                If 目前選擇 = "寫入資料" Then
                    X_2_tb.Text = e.ColumnIndex
                    Y_2_tb.Text = e.RowIndex
                Else
                    If IsDBNull(報價明細表_dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                        報價明細表_dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
                    End If
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Switches to the detail tab and selects the first detail row whose DESCRIPTION equals the
    ''' summary row's.
    ''' </summary>
    Private Sub 報價總表_dgv_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價總表_dgv.CellDoubleClick
        If e.RowIndex = -1 Then
            Exit Sub
        Else
            連動編號_tb.Text = 報價總表_dgv.Rows(e.RowIndex).Cells("明細連動").Value.ToString
            TabControl1.SelectedTab = 工程合約報價明細_tc

            Dim ib As Boolean
            For ia = 0 To 報價明細表_dgv.Rows.Count - 1
                If 報價總表_dgv.Rows(e.RowIndex).Cells("DESCRIPTION").Value.ToString = 報價明細表_dgv.Rows(ia).Cells("DESCRIPTION").Value.ToString Then
                    報價明細表_dgv.CurrentCell = 報價明細表_dgv.Rows(ia).Cells(1)
                    ib = True
                    Exit For
                Else
                    ib = False
                End If
            Next
            ' With no match, the saved detail position is clamped to the last row; for example, 12
            ' with 10 rows becomes 9. It is applied only when above 0, so row 0 is never
            ' reselected here.
            If ib = False Then
                If DGV位置2.Value >= 報價明細表_dgv.Rows.Count Then
                    DGV位置2.Value = 報價明細表_dgv.Rows.Count - 1
                End If
                If DGV位置2.Value > 0 Then
                    報價明細表_dgv.CurrentCell = 報價明細表_dgv.Rows(DGV位置2.Value).Cells(1)
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Ending an edit in the summary grid recalculates the summary only while 啟動運算 is True.
    ''' </summary>
    Private Sub 報價總表_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 報價總表_dgv.CellEndEdit
        If 啟動運算 = True Then
            Call 報價總表_dgv_自動計算()
        End If


    End Sub

    ''' <summary>
    ''' The material display and detail totals are recalculated before the summary totals, in that
    ''' order.
    ''' </summary>
    Private Sub 報價明細表_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 報價明細表_dgv.CellEndEdit
        If 啟動運算 = True Then
            Call 報價明細表_dgv_物料顯示()
            Call 報價明細表_dgv_自動計算()
            Call 報價總表_dgv_自動計算()
        End If


    End Sub

    ''' <summary>
    ''' Bound to CellEnter, so the sheet is recalculated on every cell entry, not only after an
    ''' edit.
    ''' </summary>
    Private Sub 試算表_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 試算表_dgv.CellEnter
        Call 試算表計算()
    End Sub
End Class
