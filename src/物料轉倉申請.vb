' A form for warehouse transfer requests. The user picks a source and a target warehouse, opens a
' numbered slip, fills it with stock lines, and can delete single lines or the whole slip.
' Database work goes through routines in SQL_跨介面共用. The slip number is placed in PA1 before each
' call, and results come back through the shared conn, da and dr objects, so each caller closes
' conn afterwards. The enabled state of the buttons tracks whether a slip is open: opening one
' locks the warehouse pickers, finishing or deleting it unlocks them, and closing the form while a
' slip is still open deletes that slip.
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Management

Partial Public Class 物料轉倉申請
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the eight label/textbox pairs is greyed out while its label still shows its
    ''' placeholder text (A1 to A8) and enabled once the label holds anything else. The label
    ''' numbers do not run in order: Label17 pairs with A1_tb, Label8 with A7_tb and Label9 with
    ''' A8_tb.
    ''' </summary>
    Private Sub 格式控制1()
        If Label17.Text = "A1" Then
            Label17.Enabled = False
            A1_tb.Enabled = False
        Else
            Label17.Enabled = True
            A1_tb.Enabled = True
        End If
        If Label16.Text = "A2" Then
            Label16.Enabled = False
            A2_tb.Enabled = False
        Else
            Label16.Enabled = True
            A2_tb.Enabled = True
        End If
        If Label15.Text = "A3" Then
            Label15.Enabled = False
            A3_tb.Enabled = False
        Else
            Label15.Enabled = True
            A3_tb.Enabled = True
        End If
        If Label14.Text = "A4" Then
            Label14.Enabled = False
            A4_tb.Enabled = False
        Else
            Label14.Enabled = True
            A4_tb.Enabled = True
        End If
        If Label13.Text = "A5" Then
            Label13.Enabled = False
            A5_tb.Enabled = False
        Else
            Label13.Enabled = True
            A5_tb.Enabled = True
        End If
        If Label12.Text = "A6" Then
            Label12.Enabled = False
            A6_tb.Enabled = False
        Else
            Label12.Enabled = True
            A6_tb.Enabled = True
        End If
        If Label8.Text = "A7" Then
            Label8.Enabled = False
            A7_tb.Enabled = False
        Else
            Label8.Enabled = True
            A7_tb.Enabled = True
        End If
        If Label9.Text = "A8" Then
            Label9.Enabled = False
            A8_tb.Enabled = False
        Else
            Label9.Enabled = True
            A8_tb.Enabled = True
        End If
    End Sub

    Private Sub Set_語言()
        語言_dgv.DataSource = Nothing
        ' Clearing ds12 before Fill means a repeat call, such as from the language button,
        ' replaces the earlier rows instead of adding to them.
        ds12.Clear()
        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        語言_dgv.ColumnHeadersHeight = 25

        語言_dgv.AllowUserToAddRows = False
        ' This shared routine prepares da. Fill then uses it, and conn is closed afterwards.
        Call SQL_跨介面共用.SQL_系統語言導入()
        da.Fill(ds12)
        語言_dgv.DataSource = ds12.Tables(0)
        conn.Close()
    End Sub
    ''' <summary>
    ''' Each row of 語言_dgv pairs a key in the 控件 column with display text in 內容. Every row is
    ''' checked against every key, so if a key appears in several rows, the last matching row wins.
    ''' Values go to control captions, the 表頭 header array or the 對話框 message array.
    ''' </summary>
    Private Sub 語言轉換讀取()
        Set_語言()
        conn.Close()

        ' AllowUserToAddRows is False in Set_語言, so Rows.Count counts only loaded rows and the
        ' loop never reads the blank placeholder row.
        For i As Integer = 0 To 語言_dgv.Rows.Count - 1 Step +1
            If 語言_dgv.Item("控件", i).Value.ToString = "倉儲指定出庫申請" Then
                Me.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "當前倉庫_lb" Then
                當前倉庫_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "指定倉庫_lb" Then
                指定倉庫_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            ' The single key 倉級_lb sets both the source and target labels. 倉名編號_lb does the same
            ' below.
            If 語言_dgv.Item("控件", i).Value.ToString = "倉級_lb" Then
                倉級1_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "倉級_lb" Then
                倉級2_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "倉名編號_lb" Then
                倉名編號1_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "倉名編號_lb" Then
                倉名編號2_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "批量操作_ch" Then
                批量操作_ch.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "品名_lb" Then
                品名_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "料號_lb" Then
                料號_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "品名_lb" Then
                品名_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "可申請_lb" Then
                可申請_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "申請數_lb" Then
                申請數_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "指定出庫單號_lb" Then
                指定出庫單號_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "選擇_lb" Then
                選擇_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "重新整理_tsm" Then
                重新整理_tsm.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "查詢_tsm" Then
                查詢_tsm.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If

            If 語言_dgv.Item("控件", i).Value.ToString = "開立指定入庫單_tsm" Then
                開立指定入庫單_bt.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "選定內容加入指定入庫申請單_tsm" Then
                選定內容加入指定入庫申請單_bt.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "指定入庫申請單建立完成_tsm" Then
                指定入庫申請單建立完成_bt.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "刪除指定出庫單_tsm" Then
                刪除指定出庫單_bt.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "全部選擇_tsm" Then
                全部選擇_cb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "全部取消_tsm" Then
                全部取消_cb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "刪除選中的明細_tsm" Then
                刪除選中的明細_bt.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            ' This key also sets the same button as the _tsm key above, so whichever row comes
            ' later decides the caption.
            If 語言_dgv.Item("控件", i).Value.ToString = "選定內容加入指定入庫申請單_bt" Then
                選定內容加入指定入庫申請單_bt.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            ' 表頭 entries are used elsewhere as column keys in 庫存_dgv: 44 is the tick column, 81
            ' the claimable quantity and 83 the requested quantity. They must match the column
            ' names the grid actually carries, or the cell lookups in the select-all and clear-all
            ' handlers fail.
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_品名" Then
                表頭(12) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_規格" Then
                表頭(13) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_備註" Then
                表頭(14) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_單位" Then
                表頭(16) = 語言_dgv.Item("內容", i).Value.ToString
            End If


            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_選擇" Then
                表頭(44) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_入庫" Then
                表頭(45) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_出庫" Then
                表頭(46) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_倉儲單號" Then
                表頭(47) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_指定倉庫" Then
                表頭(48) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_最低庫存" Then
                表頭(65) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_類別" Then
                表頭(76) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_料號" Then
                表頭(77) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_庫存" Then
                表頭(78) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_未入庫" Then
                表頭(79) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_未出庫" Then
                表頭(80) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_可領用" Then
                表頭(81) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_進度條" Then
                表頭(82) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_申請數" Then
                表頭(83) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_出貨定點" Then
                表頭(84) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_收貨地點" Then
                表頭(85) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            ' 對話框(0) to (14) hold message text for the MsgBox prompts. Slots 10 to 13 are also
            ' joined into 文字_lb after loading.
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
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框10" Then
                對話框(9) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框11" Then
                對話框(10) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框12" Then
                對話框(11) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框13" Then
                對話框(12) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框14" Then
                對話框(13) = 語言_dgv.Item("內容", i).Value.ToString
            End If

            If 語言_dgv.Item("控件", i).Value.ToString = "文字1_lb" Then
                文字1_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "文字2_lb" Then
                文字2_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框15" Then
                對話框(14) = 語言_dgv.Item("內容", i).Value.ToString
            End If
        Next

    End Sub
    ''' <summary>
    ''' Load order matters here. The language text comes first so that 表頭 and 對話框 are filled before
    ''' the dropdowns, the grids and 文字_lb use them.
    ''' </summary>
    Private Sub 倉儲指定出庫_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        分母 = 100
        分段1 = 0.1
        分段2 = 0.09
        分段3 = 0.3
        分段4 = 0.29
        進度條後墜 = " %"
        ' Puts the form inside the main MDI window, maximised, with scrolling.
        MdiParent = HX_VALMELOR_ERP_SYS      '開啟子視窗至mdi內
        WindowState = FormWindowState.Maximized
        AutoScroll = True
        ' Marks this screen as open. The Closed handler clears the same flag.
        H(503) = True
        介面 = "H503"
        語言轉換讀取()
        ' SQL_清單欄位查詢 leaves the reader Acdr open. Only the first row is read, to set the six
        ' spacing checkboxes. If there is no row, they keep their designer values.
        Call SQL_電腦預設值.SQL_清單欄位查詢()
        If Acdr.Read = True Then
            小間距_ch.Checked = Acdr("L_1_1")
            中間距_ch.Checked = Acdr("L_2_1")
            大間距_ch.Checked = Acdr("L_3_1")
            小間距1_ch.Checked = Acdr("L_1_2")
            中間距1_ch.Checked = Acdr("L_2_2")
            大間距1_ch.Checked = Acdr("L_3_2")
        End If
        ' Closes the connection behind Acdr.
        Access1.Close()
        倉儲單號1_tb.Visible = False
        倉儲單號_tb.Enabled = False
        品名確認_tb.Visible = False
        選擇_tb.Enabled = False
        開立指定入庫單_bt.Enabled = True
        指定入庫申請單建立完成_bt.Enabled = False
        料號_tb.Enabled = False
        可申請_tb.Enabled = False
        規格合併_dgv.Visible = False
        PA10 = ""
        Call 當前倉庫_cb_下拉表單資料載入()
        Call 指定倉庫_cb_下拉表單資料載入()
        ' When 倉儲倉級3 is "1", the first source warehouse is selected, which requires the dropdown
        ' to hold at least one item. Otherwise Set_清單 is called directly.
        If 倉儲倉級3 = "1" Then
            當前倉庫_cb.SelectedIndex = 0
        Else
            Call Set_清單()
        End If

        Call 格式控制1()
        Call Set_清單1()
        文字_lb.Text = 對話框(10) + vbCrLf + 對話框(11) + vbCrLf + 對話框(12) + vbCrLf + 對話框(13)
        ' Row fonts are reapplied after the shared resize routine, using the size chosen in the
        ' main window's 字體_NUD. SizeChanged repeats the same three lines.
        Call MyModule1.清單字體大小調整()
        庫存_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
        出庫單據_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
        出庫明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
    End Sub

    Private Sub 倉儲指定出庫_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        Call MyModule1.清單字體大小調整()
        庫存_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
        出庫單據_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
        出庫明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
    End Sub

    ''' <summary>
    ''' 開立指定入庫單_bt is disabled only between opening a slip and finishing or deleting it. So this
    ''' branch removes the slip header and its detail rows only when the form closes mid-edit.
    ''' </summary>
    Private Sub 倉儲指定出庫_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        H(503) = False
        Call MyModule1.虛擬桌面開啟()
        If 開立指定入庫單_bt.Enabled = False Then
            PA1 = 倉儲單號_tb.Text
            Call SQL_跨介面共用.SQL_倉儲明細執行單號_刪除()
            Call SQL_跨介面共用.SQL_倉儲明細表_刪除()
            conn.Close()
        End If
    End Sub
    '載入===================================================================
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs) Handles 語轉扭_bt.Click
        介面 = "H503"
        ' Reloading the language updates 表頭, so all three grids are rebuilt to pick up the new
        ' column headers.
        Call 語言轉換讀取()
        Call Set_清單()
        Call Set_清單1()
        Call Set_清單2()
        文字_lb.Text = 對話框(10) + vbCrLf + 對話框(11) + vbCrLf + 對話框(12) + vbCrLf + 對話框(13)
    End Sub
    ''' <summary>
    ''' Any mouse movement resets the idle counter. Turning Timer1 off and on again restarts its
    ''' interval, which postpones the automatic logout.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove '開啟自動登出計時器
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress '開啟自動登出計時器
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub
    Private Sub 開立指定入庫單_bt_Click(sender As Object, e As EventArgs) Handles 開立指定入庫單_bt.Click
        ' The two warehouses must both be chosen and must differ. Otherwise message 4 is shown and
        ' no slip is created.
        If 當前倉庫_cb.Text = "" Or 指定倉庫_cb.Text = "" Or 當前倉庫_cb.Text = 指定倉庫_cb.Text Then
            MsgBox(對話框(4))
        Else
            ' Called before the loop, which builds each candidate number from DTP1.
            Call Set_日期格式轉換()
            ' Tries sequence numbers 1 to 999 in the form WH-<DTP1>-nnn, zero-padded to three
            ' digits: 7 becomes 007 and 42 becomes 042. Each candidate is checked against existing
            ' slips. For example, if 001 and 002 exist, the loop stops at 003.
            For i As Integer = 0 + 1 To 999 Step +1
                NUM1 = 0 + i
                If NUM1 < 10 Then
                    倉儲單號_tb.Text = "WH-" & DTP1 & "-" & "00" & CType(NUM1, String)
                ElseIf NUM1 > 9 And NUM1 < 100 Then
                    倉儲單號_tb.Text = "WH-" & DTP1 & "-" & "0" & CType(NUM1, String)
                ElseIf NUM1 > 99 Then
                    倉儲單號_tb.Text = "WH-" & DTP1 & "-" & CType(NUM1, String)
                End If
                conn.Close()

                PA1 = 倉儲單號_tb.Text
                Call SQL_跨介面共用.SQL_倉儲明細執行單號_執行單號驗證()
                If dr.Read = True Then

                Else
                    ' Setting i to 999 makes Next step it to 1000, which ends the loop. The free
                    ' number just found stays in 倉儲單號_tb.
                    i = 999 '此為打針停止之針孔
                    conn.Close()
                End If
                conn.Close()
            Next
            倉儲單號1_tb.Text = 倉儲單號_tb.Text
            ''*********************SQL*****************************
            PA1 = 倉儲單號_tb.Text
            ' Saves the slip header with the new number. The pickers and the open button are then
            ' locked so that every detail line belongs to this slip.
            Call SQL_跨介面共用.SQL_倉儲明細執行單號_新增()
            conn.Close()
            當前倉庫_cb.Enabled = False
            指定倉庫_cb.Enabled = False
            開立指定入庫單_bt.Enabled = False
            指定入庫申請單建立完成_bt.Enabled = True
            出庫單據_dgv.Enabled = False
        End If
        ' Runs on both branches, including when the warehouse check failed.
        Call Set_清單2()    '當按下開立入庫單時，這是會跑出SQL出庫明細，但是因為在SQL新增完之後ACCESS還是停留在清空的狀態，所以要重新讀一次顯示
    End Sub

    ''' <summary>
    ''' Deletes the header and all detail rows of the slip number currently in 倉儲單號_tb, only after
    ''' the user confirms with OK. The form then returns to the no-slip-open state.
    ''' </summary>
    Private Sub 刪除指定出庫單_bt_Click(sender As Object, e As EventArgs) Handles 刪除指定出庫單_bt.Click
        Dim msgbox1 As MsgBoxResult = MsgBox(對話框(8), MsgBoxStyle.OkCancel)
        If msgbox1 = MsgBoxResult.Ok Then
            PA1 = 倉儲單號_tb.Text
            Call SQL_跨介面共用.SQL_倉儲明細執行單號_刪除()
            Call SQL_跨介面共用.SQL_倉儲明細表_刪除()
            conn.Close()
            MsgBox(對話框(9))
            Call 當前倉庫_cb_下拉表單資料載入()
            Call 指定倉庫_cb_下拉表單資料載入()
            當前倉庫_cb.Enabled = True
            指定倉庫_cb.Enabled = True
            開立指定入庫單_bt.Enabled = True
            指定入庫申請單建立完成_bt.Enabled = False
            出庫單據_dgv.Enabled = True
            Call Set_清單1()
        End If
    End Sub

    ''' <summary>
    ''' Makes no database call. The slip stays saved as it is, and because the open button is
    ''' re-enabled, closing the form afterwards no longer deletes it.
    ''' </summary>
    Private Sub 指定入庫申請單建立完成_bt_Click(sender As Object, e As EventArgs) Handles 指定入庫申請單建立完成_bt.Click

        Call 當前倉庫_cb_下拉表單資料載入()
        Call 指定倉庫_cb_下拉表單資料載入()
        當前倉庫_cb.Enabled = True
        指定倉庫_cb.Enabled = True
        開立指定入庫單_bt.Enabled = True
        指定入庫申請單建立完成_bt.Enabled = False
        出庫單據_dgv.Enabled = True
        MsgBox(對話框(6))
        Call Set_清單1()
    End Sub
    '無CONN======================================================
    Private Sub 全部選擇_cb_CheckedChanged(sender As Object, e As EventArgs) Handles 全部選擇_cb.Click
        For i As Integer = 0 To 庫存_dgv.Rows.Count - 1 Step +1
            If 庫存_dgv.Rows(i).Cells(表頭(81)).Value = 0 Then
            Else
                庫存_dgv.Rows(i).Cells(表頭(44)).Value = True
                庫存_dgv.Rows(i).Cells(表頭(83)).Value = 庫存_dgv.Rows(i).Cells(表頭(81)).Value
            End If
        Next
    End Sub

    ''' <summary>
    ''' Unticks every row and sets each requested quantity to 0.
    ''' </summary>
    Private Sub 全部取消_cb_CheckedChanged(sender As Object, e As EventArgs) Handles 全部取消_cb.Click
        For i As Integer = 0 To 庫存_dgv.Rows.Count - 1 Step +1
            庫存_dgv.Rows(i).Cells(表頭(44)).Value = False
            庫存_dgv.Rows(i).Cells(表頭(83)).Value = 0
        Next
    End Sub

    Private Sub 刪除選中的明細_bt_Click(sender As Object, e As EventArgs) Handles 刪除選中的明細_bt.Click
        ' When the detail grid has exactly one row, message 7 is shown and nothing is deleted.
        If 出庫明細_dgv.Rows.Count = 1 Then
            MsgBox(對話框(7))
        Else
            Dim msgbox1 As MsgBoxResult = MsgBox(對話框(8), MsgBoxStyle.OkCancel)   '詢問是否刪除
            If msgbox1 = MsgBoxResult.Ok Then
                ' The delete key comes from 選擇_tb, which is disabled at load, so the user cannot
                ' type into it directly.
                PA1 = 選擇_tb.Text
                Call SQL_跨介面共用.SQL_倉儲明細表_刪除二()
                conn.Close()
                MsgBox(對話框(9))
                Call Set_清單2()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws a 2-pixel blue line under a row when its column-2 value differs from the next row's,
    ''' which visually separates runs of equal values. For values A, A, B, the line falls under the
    ''' second row.
    ''' </summary>
    Private Sub 庫存_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 庫存_dgv.RowPostPaint
        Using lineColor As New Pen(Color.Blue, 2)
        ' The last row has no next row to compare with, so no line is drawn under it.
        If e.RowIndex = 庫存_dgv.Rows.Count - 1 Then
            Exit Sub
        Else
            If 庫存_dgv.Item(2, e.RowIndex).Value.ToString = 庫存_dgv.Item(2, e.RowIndex + 1).Value.ToString Then
            Else
                Dim RowHeadersWidth As Integer = IIf(庫存_dgv.RowHeadersVisible, 庫存_dgv.RowHeadersWidth, 0)
                ' y is the bottom pixel of the row, so the line sits on the border with the next
                ' row.
                Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1

                ' The line ends at the right edge of the visible columns, shifted left by the
                ' horizontal scroll offset so it scrolls with the cells.
                Dim x As Integer = RowHeadersWidth + 庫存_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 庫存_dgv.HorizontalScrollingOffset

                e.Graphics.DrawLine(lineColor, RowHeadersWidth, y, x, y)
            End If
        End If
        End Using
    End Sub

End Class
