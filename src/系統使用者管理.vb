' Windows form for maintaining system user accounts: a grid lists users, clicking a row copies its
' fields and permission flags into the edit boxes and CheckBox1..CheckBox(權限數量), and the add,
' edit, permission-save and delete buttons each call a SQL_ helper and then reload the list.
' Department, division, section and group combos cascade, each narrowing the next through the
' prefix stored in PA20. Picking a title loads that title's preset permissions into a second grid.
' Each data step shares the fields conn, da, dr, ds, ds1 and PA: it calls a SQL_ helper first,
' then reads dr or fills from da, then closes conn. Password masking, row spacing and Excel export
' are driven from the same list grid.
Partial Public Class 系統使用者管理
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of these CheckedChanged handlers has an empty body, so ticking a box runs no code here;
    ''' the boxes change only through 權限勾選, Set_格式設定 and 新增_bt_Click.
    ''' </summary>
    Private Sub CheckBox89_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox89.CheckedChanged

    End Sub

    Private Sub CheckBox24_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox24.CheckedChanged

    End Sub

    Private Sub CheckBox23_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox23.CheckedChanged

    End Sub

    Private Sub CheckBox103_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox103.CheckedChanged

    End Sub

    Private Sub CheckBox102_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox102.CheckedChanged

    End Sub

    Private Sub CheckBox101_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox101.CheckedChanged

    End Sub

    Private Sub CheckBox100_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox100.CheckedChanged

    End Sub

    Private Sub CheckBox99_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox99.CheckedChanged

    End Sub

    Private Sub CheckBox98_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox98.CheckedChanged

    End Sub

    Private Sub CheckBox66_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox66.CheckedChanged

    End Sub

    Private Sub CheckBox65_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox65.CheckedChanged

    End Sub

    Private Sub CheckBox64_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox64.CheckedChanged

    End Sub

    Private Sub CheckBox63_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox63.CheckedChanged

    End Sub

    Private Sub CheckBox62_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox62.CheckedChanged

    End Sub

    Private Sub CheckBox61_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox61.CheckedChanged

    End Sub

    Private Sub CheckBox60_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox60.CheckedChanged

    End Sub

    Private Sub CheckBox59_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox59.CheckedChanged

    End Sub

    Private Sub CheckBox58_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox58.CheckedChanged

    End Sub

    Private Sub CheckBox57_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox57.CheckedChanged

    End Sub

    Private Sub CheckBox56_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox56.CheckedChanged

    End Sub

    Private Sub CheckBox55_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox55.CheckedChanged

    End Sub

    Private Sub CheckBox54_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox54.CheckedChanged

    End Sub

    Private Sub CheckBox53_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox53.CheckedChanged

    End Sub

    Private Sub CheckBox52_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox52.CheckedChanged

    End Sub

    Private Sub CheckBox51_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox51.CheckedChanged

    End Sub

    Private Sub CheckBox50_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox50.CheckedChanged

    End Sub

    Private Sub CheckBox49_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox49.CheckedChanged

    End Sub

    Private Sub CheckBox48_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox48.CheckedChanged

    End Sub

    Private Sub CheckBox47_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox47.CheckedChanged

    End Sub

    Private Sub CheckBox46_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox46.CheckedChanged

    End Sub

    Private Sub CheckBox86_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox86.CheckedChanged

    End Sub

    Private Sub CheckBox85_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox85.CheckedChanged

    End Sub

    Private Sub CheckBox71_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox71.CheckedChanged

    End Sub

    Private Sub CheckBox70_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox70.CheckedChanged

    End Sub

    Private Sub CheckBox69_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox69.CheckedChanged

    End Sub

    Private Sub CheckBox68_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox68.CheckedChanged

    End Sub

    Private Sub CheckBox67_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox67.CheckedChanged

    End Sub

    Private Sub Set_權限清單()
        預設權限_dgv.DataSource = Nothing
        ' ds1 is cleared so the following Fill replaces the previous title's preset rows instead
        ' of appending to them.
        ds1.Clear()
        '----顯示設定----
        預設權限_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        預設權限_dgv.ColumnHeadersHeight = 25
        '取消自動最後一列
        預設權限_dgv.AllowUserToAddRows = False
        預設權限_dgv.RowTemplate.Height = 35
        SQL_系統權限預設表_單一讀取()
        ' The SQL_ helper called just before is expected to leave da ready; conn is closed once
        ' the table is bound.
        da.Fill(ds1)
        預設權限_dgv.DataSource = ds1.Tables(0)
        conn.Close()
    End Sub
    Private Sub Set_使用者清單()
        清單_dgv.DataSource = Nothing
        ' ds is cleared first because Fill appends rows; without it every reload would duplicate
        ' the list.
        ds.Clear()
        '----顯示設定----
        清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        清單_dgv.ColumnHeadersHeight = 25

        '取消自動最後一列
        清單_dgv.AllowUserToAddRows = False
        清單_dgv.RowTemplate.Height = 35
        ' RowTemplate.Height only affects rows created afterwards, which is why the spacing
        ' buttons reload the list. Only an exact single tick picks a height, for example 中 alone
        ' gives 45; any other combination keeps the 35 set above.
        If 小間距1_ch.Checked = False And 中間距1_ch.Checked = False And 大間距1_ch.Checked = True Then
            清單_dgv.RowTemplate.Height = 75
        ElseIf 小間距1_ch.Checked = False And 中間距1_ch.Checked = True And 大間距1_ch.Checked = False Then
            清單_dgv.RowTemplate.Height = 45
        ElseIf 小間距1_ch.Checked = True And 中間距1_ch.Checked = False And 大間距1_ch.Checked = False Then
            清單_dgv.RowTemplate.Height = 25
        End If
        SQL_系統使用者管理_使用者清單()
        da.Fill(ds)
        清單_dgv.DataSource = ds.Tables(0)
        conn.Close()

        ' Column formatting must follow the binding, because the columns indexed in Set_grid exist
        ' only after DataSource is set.
        Set_grid()

    End Sub
    ''' <summary>
    ''' Relies on a fixed column order from the list query: columns 0 to 11 are user fields, with 1,
    ''' 2 and 8 hidden, and the permission flags start at column 12.
    ''' </summary>
    Private Sub Set_grid()
        清單_dgv.Columns(0).FillWeight = 100
        清單_dgv.Columns(1).Visible = False
        清單_dgv.Columns(2).Visible = False
        清單_dgv.Columns(3).FillWeight = 80
        清單_dgv.Columns(4).FillWeight = 80
        清單_dgv.Columns(5).FillWeight = 70
        清單_dgv.Columns(6).FillWeight = 50
        清單_dgv.Columns(7).FillWeight = 150
        清單_dgv.Columns(8).Visible = False
        清單_dgv.Columns(9).FillWeight = 40
        清單_dgv.Columns(10).FillWeight = 80
        清單_dgv.Columns(11).FillWeight = 80
        ' With 權限數量 = 103 this hides columns 12 through 114, so the permission flags stay out of
        ' view but remain readable by 權限勾選.
        For i As Integer = 0 To 權限數量 - 1 Step 1
            清單_dgv.Columns(12 + i).Visible = False
        Next
        清單_dgv.PerformLayout()
        ' Hidden mode is identified by 顯示密碼_bt being enabled. The mask is written into the bound
        ' table itself, so real passwords return only by reloading the list, and CellClick copies
        ' 密碼 only when 隱藏密碼_bt is enabled.
        If 顯示密碼_bt.Enabled = True And 隱藏密碼_bt.Enabled = False Then
            For i As Integer = 0 To 清單_dgv.Rows.Count - 1
                清單_dgv.Item(2, i).Value = "**********"
            Next
        End If

        For i As Integer = 0 To 清單_dgv.Rows.Count - 1 Step 1
            ' Colours rows by the two-character 級別 code; 04 and 05 share light blue, and any other
            ' value keeps the default background.
            If 清單_dgv.Rows(i).Cells("級別").Value.ToString = "01" Then
                清單_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
            ElseIf 清單_dgv.Rows(i).Cells("級別").Value.ToString = "02" Then
                清單_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGreen
            ElseIf 清單_dgv.Rows(i).Cells("級別").Value.ToString = "03" Then
                清單_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
            ElseIf 清單_dgv.Rows(i).Cells("級別").Value.ToString = "04" Then
                清單_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightBlue
            ElseIf 清單_dgv.Rows(i).Cells("級別").Value.ToString = "05" Then
                清單_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightBlue
            End If
        Next
    End Sub
    Private Sub Set_格式設定()
        隱藏密碼_bt.Enabled = False

        ' The permission boxes are found by name with a recursive search; a missing CheckBoxN
        ' makes Find return an empty array and the (0) index throw.
        For i As Integer = 1 To 權限數量
            Dim cb As CheckBox = CType(Controls.Find("CheckBox" + i.ToString, True)(0), CheckBox)
            cb.Checked = False

        Next
    End Sub

    Private Sub ComboBox2下拉表單資料載入()
        '------------------級別複合查詢

        SQL_系統使用者管理_下拉清單_職稱()

        級別_cb.Items.Clear()
        職稱_cb.Items.Clear()
        ' 職稱 and 級別 are added in lockstep from the same row, so an index in one combo refers to
        ' the same record in the other; the two SelectedIndexChanged handlers depend on this.
        While dr.Read()

            職稱_cb.Items.Add(dr("職稱"))
            級別_cb.Items.Add(dr("級別"))

        End While

        conn.Close()

    End Sub
    Private Sub ComboBox1下拉表單資料載入()
        '------------------部門複合查詢
        SQL_系統使用者管理_下拉清單_部門()

        部門_cb.Items.Clear()
        While dr.Read
            部門_cb.Items.Add(dr("部門"))
        End While
        conn.Close()
    End Sub
    ''' <summary>
    ''' The cascade prefixes lengthen by one character per level: one character of the department
    ''' selects divisions, two of the division select sections, three of the section select groups.
    ''' Left returns the whole text if it is shorter and "" when it is empty.
    ''' </summary>
    Private Sub ComboBox5下拉表單資料載入()
        '------------------處別複合查詢
        PA20 = Microsoft.VisualBasic.Left(部門_cb.Text, 1)

        SQL_系統使用者管理_下拉清單_處別()

        處別_cb.Items.Clear()
        While dr.Read()
            處別_cb.Items.Add(dr("處"))
        End While
        conn.Close()
    End Sub
    Private Sub ComboBox3下拉表單資料載入()
        '----------------------課別複合查詢
        PA20 = Microsoft.VisualBasic.Left(處別_cb.Text, 2)
        SQL_系統使用者管理_下拉清單_課別()

        課別_cb.Items.Clear()
        While dr.Read()
            課別_cb.Items.Add(dr("課別"))
        End While
        conn.Close()

    End Sub
    Private Sub ComboBox4下拉表單資料載入()
        '----------------------組別複合查詢
        PA20 = Microsoft.VisualBasic.Left(課別_cb.Text, 3)
        SQL_系統使用者管理_下拉清單_組別()

        組別_cb.Items.Clear()
        While dr.Read()
            組別_cb.Items.Add(dr("組別"))
        End While
        conn.Close()
    End Sub

    Private Sub 系統使用者管理_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Opens inside the main MDI window, maximized, with scrolling for the wide layout.
        Me.MdiParent = HX_VALMELOR_ERP_SYS
        WindowState = FormWindowState.Maximized
        AutoScroll = True

        SQL_清單欄位查詢()

        ' Restores the saved row-spacing choice before the list is first loaded, so Set_使用者清單
        ' picks the matching height.
        If Acdr.Read Then
            小間距1_ch.Checked = Acdr.Item("L_1_1")
            中間距1_ch.Checked = Acdr.Item("L_2_1")
            大間距1_ch.Checked = Acdr.Item("L_3_1")
        End If
        Access1.Close()

        ' An empty PA makes the first load unfiltered.
        PA = ""

        '載入時的狀態設置
        '新增區狀態
        確認新增_bt.Enabled = False
        級別_cb.Visible = False
        預設權限_dgv.Visible = False

        '手動資料狀態
        姓名_tb.Enabled = False
        帳號_tb.Enabled = False
        密碼_tb.Enabled = False

        '編輯狀態
        修改_bt.Enabled = False

        ' At load every combo text is still empty, so the prefix-driven division, section and
        ' group queries run with an empty PA20.
        ComboBox1下拉表單資料載入()
        ComboBox2下拉表單資料載入()
        ComboBox3下拉表單資料載入()
        ComboBox4下拉表單資料載入()
        ComboBox5下拉表單資料載入()

        '設定為開啟時的情況
        Set_格式設定()

        '清單內容載入
        Set_使用者清單()

        '連動調整重顯示的項目
        Set_grid()

        ' The font is set after the list is bound, taking its size from the main window's
        ' font-size control.
        MyModule1.清單字體大小調整()

        清單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))

    End Sub

    Private Sub 系統使用者管理_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Closing this form hands control back to the desktop view through MyModule1.
        MyModule1.虛擬桌面開啟()
    End Sub

    ''' <summary>Ticks CheckBox1..CheckBox(權限數量) from the CC## cells of a list row.</summary>
    Private Sub 權限勾選(ByVal 列 As DataGridViewRow)
        ' HH pads to two digits: i = 7 reads column CC07, i = 12 reads CC12, and i = 103 reads
        ' CC103. A row from either grid works, as long as it has every CC column up to 權限數量; CBool
        ' on a DBNull cell throws.
        For i As Integer = 1 To 權限數量
            HH = If(i < 10, "0" & i, i.ToString)
            Dim cb As CheckBox = CType(Controls.Find("CheckBox" & i.ToString, True)(0), CheckBox)
            cb.Checked = CBool(列.Cells("CC" & HH).Value)
        Next
    End Sub

    Private Sub 完成訊息(ByVal 中文 As String, ByVal 英文 As String)
        ' Any language setting other than exactly 繁體中文 gets the English text.
        If 系統語言 = "繁體中文" Then
            MsgBox(中文)
        Else
            MsgBox(英文)
        End If
    End Sub

    ''' <summary>The most specific unit chosen (組, 課, 處, 部門), else the title, filters the list.</summary>
    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        ' The first non-empty text wins, from group up to department and then title; for example
        ' an empty group and a section of "X" filter by "X".
        PA = 組別_cb.Text
        If PA = "" Then PA = 課別_cb.Text
        If PA = "" Then PA = 處別_cb.Text
        If PA = "" Then PA = 部門_cb.Text
        If PA = "" Then PA = 職稱_cb.Text
        Set_使用者清單()
        ' PA is cleared after the reload so later reloads (add, save, delete, spacing) show the
        ' full list again.
        PA = ""
    End Sub

    ''' <summary>
    ''' Editing is switched off so a save cannot target the previously selected account, and all
    ''' permission boxes start unticked.
    ''' </summary>
    Private Sub 新增_bt_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        帳號_tb.Text = "" : 密碼_tb.Text = "" : 姓名_tb.Text = "" : NAS帳號_tb.Text = "" : NAS密碼_tb.Text = ""
        帳號_tb.Enabled = True
        密碼_tb.Enabled = True
        姓名_tb.Enabled = True
        確認新增_bt.Enabled = True
        修改_bt.Enabled = False
        For i As Integer = 1 To 權限數量
            CType(Controls.Find("CheckBox" & i.ToString, True)(0), CheckBox).Checked = False
        Next
        帳號_tb.Focus()
    End Sub

    Private Sub 確認新增_bt_Click(sender As Object, e As EventArgs) Handles 確認新增_bt.Click
        ' All three fields must be filled before the existence check; NAS fields may stay empty.
        If 帳號_tb.Text = "" Or 密碼_tb.Text = "" Or 姓名_tb.Text = "" Then
            完成訊息("帳號、密碼、姓名不可空白!!", "Account, password and name are required!!")
            Exit Sub
        End If
        SQL_系統使用者管理_帳號查詢()
        ' A row from the account lookup means a duplicate; conn is closed before leaving so the
        ' next query starts from a closed connection.
        If dr.Read Then
            conn.Close()
            完成訊息("帳號已存在!!", "The account already exists!!")
            Exit Sub
        End If
        conn.Close()
        SQL_系統使用者管理_新增()
        conn.Close()
        確認新增_bt.Enabled = False
        帳號_tb.Enabled = False
        修改_bt.Enabled = True
        ' After the insert both the department list and the user list are reloaded, and the new
        ' account stays in the boxes for further edits.
        ComboBox1下拉表單資料載入()
        Set_使用者清單()
        完成訊息("新增完成!!", "Added!!")
    End Sub

    Private Sub 修改_bt_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click
        ' 帳號_tb is filled only by a row click or a completed add, so an empty box means no account
        ' is selected.
        If 帳號_tb.Text = "" Then
            完成訊息("沒有選擇資料!!", "No Data Selected!!")
            Exit Sub
        End If
        SQL_系統使用者管理_修改()
        conn.Close()
        Set_使用者清單()
        完成訊息("存檔完成!!", "Save complete!!")
    End Sub

    ''' <summary>Saves the ticked permissions of the selected account.</summary>
    Private Sub 修改1_bt_Click(sender As Object, e As EventArgs) Handles 修改1_bt.Click
        If 帳號_tb.Text = "" Then
            完成訊息("沒有選擇資料!!", "No Data Selected!!")
            Exit Sub
        End If
        SQL_系統使用者管理_權限修改()
        conn.Close()
        Set_使用者清單()
        完成訊息("存檔完成!!", "Save complete!!")
    End Sub

    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If 帳號_tb.Text = "" Then
            完成訊息("沒有選擇資料!!", "No Data Selected!!")
            Exit Sub
        End If
        ' Only OK proceeds; Cancel or closing the box leaves the account untouched.
        If MsgBox(If(系統語言 = "繁體中文", "確定要刪除該筆資料!!", "Delete this account?!!"), vbOKCancel) <> vbOK Then Exit Sub
        SQL_系統使用者管理_刪除()
        conn.Close()
        帳號_tb.Text = "" : 密碼_tb.Text = "" : 姓名_tb.Text = "" : NAS帳號_tb.Text = "" : NAS密碼_tb.Text = ""
        修改_bt.Enabled = False
        Set_使用者清單()
        完成訊息("刪除完成!!", "Delete complete!!")
    End Sub

    ''' <summary>
    ''' Shows the row in the boxes and its permissions in the checkboxes. The password box is filled
    ''' only while passwords are shown; left empty (or a title with no preset), a save keeps the stored value.
    ''' </summary>
    Private Sub 清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單_dgv.CellClick
        ' A header click reports row -1 and is ignored.
        If e.RowIndex = -1 Then Exit Sub
        Dim 列 As DataGridViewRow = 清單_dgv.Rows(e.RowIndex)
        帳號_tb.Text = 列.Cells("帳號").Value.ToString
        密碼_tb.Text = If(隱藏密碼_bt.Enabled, 列.Cells("密碼").Value.ToString, "")
        姓名_tb.Text = 列.Cells("姓名").Value.ToString
        部門_cb.Text = 列.Cells("部門").Value.ToString
        處別_cb.Text = 列.Cells("處別").Value.ToString
        課別_cb.Text = 列.Cells("課別").Value.ToString
        組別_cb.Text = 列.Cells("組別").Value.ToString
        職稱_cb.SelectedIndex = 職稱_cb.FindStringExact(列.Cells("職稱").Value.ToString)
        NAS帳號_tb.Text = 列.Cells("NAS帳號").Value.ToString
        NAS密碼_tb.Text = 列.Cells("NAS密碼").Value.ToString
        權限勾選(列)
        帳號_tb.Enabled = False
        密碼_tb.Enabled = True
        姓名_tb.Enabled = True
        確認新增_bt.Enabled = False
        修改_bt.Enabled = True
    End Sub

    ''' <summary>Draws a blue line under the last user of each department.</summary>
    Private Sub 清單_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 清單_dgv.RowPostPaint
        ' The last row has no next row to compare with, so it never gets a separator.
        If e.RowIndex = 清單_dgv.Rows.Count - 1 Then Exit Sub
        ' A line is drawn wherever the department changes between neighbouring rows, so groups
        ' look right only when the list arrives ordered by department.
        If 清單_dgv.Item("部門", e.RowIndex).Value.ToString <> 清單_dgv.Item("部門", e.RowIndex + 1).Value.ToString Then
            ' The line starts after the row headers and ends at the right edge of the visible
            ' columns, shifted left by the horizontal scroll so it follows the cells.
            Dim intX As Integer = If(清單_dgv.RowHeadersVisible, 清單_dgv.RowHeadersWidth, 0)
            Dim intY As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim intEndX As Integer = intX + 清單_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 清單_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(New Pen(Color.Blue, 2), intX, intY, intEndX, intY)
        End If
    End Sub

    Private Sub 部門_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 部門_cb.SelectedIndexChanged
        ComboBox5下拉表單資料載入()
    End Sub

    Private Sub 處別_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 處別_cb.SelectedIndexChanged
        ComboBox3下拉表單資料載入()
    End Sub

    Private Sub 課別_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 課別_cb.SelectedIndexChanged
        ComboBox4下拉表單資料載入()
    End Sub

    ''' <summary>職稱 and 級別 were filled from the same rows, so one index selects both; the title's preset is shown.</summary>
    Private Sub 職稱_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 職稱_cb.SelectedIndexChanged
        級別_cb.SelectedIndex = 職稱_cb.SelectedIndex
        預設權限_dgv.Visible = True
        ' The preset grid is shown and refilled for the newly selected title.
        Set_權限清單()
    End Sub

    ''' <summary>
    ''' Setting an index to the value it already has raises no event, so the two combos' mutual
    ''' updates stop after one round.
    ''' </summary>
    Private Sub 級別_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 級別_cb.SelectedIndexChanged
        職稱_cb.SelectedIndex = 級別_cb.SelectedIndex
    End Sub

    ''' <summary>Ticks the boxes from the chosen title's preset; 修改1_bt or 確認新增_bt then saves them.</summary>
    Private Sub 指定預設權限_bt_Click(sender As Object, e As EventArgs) Handles 指定預設權限_bt.Click
        ' Only the first preset row is applied; an empty preset grid is reported instead of
        ' indexing row 0.
        If 預設權限_dgv.Rows.Count = 0 Then
            完成訊息("沒有預設權限資料!!", "No default permissions for this title!!")
            Exit Sub
        End If
        權限勾選(預設權限_dgv.Rows(0))
    End Sub

    ''' <summary>
    ''' The enabled state of the two password buttons is the mode flag that Set_grid and CellClick
    ''' read.
    ''' </summary>
    Private Sub 顯示密碼_bt_Click(sender As Object, e As EventArgs) Handles 顯示密碼_bt.Click
        顯示密碼_bt.Enabled = False
        隱藏密碼_bt.Enabled = True
        ' Reloading restores the real passwords, since masking overwrote them in the table; the
        ' column is then shown because Set_grid hides it.
        Set_使用者清單()
        清單_dgv.Columns(2).Visible = True
    End Sub

    ''' <summary>
    ''' The password box is cleared so a shown password does not stay on screen, and the reload
    ''' masks the column again.
    ''' </summary>
    Private Sub 隱藏密碼_bt_Click(sender As Object, e As EventArgs) Handles 隱藏密碼_bt.Click
        顯示密碼_bt.Enabled = True
        隱藏密碼_bt.Enabled = False
        密碼_tb.Text = ""
        Set_使用者清單()
    End Sub

    ''' <summary>
    ''' The three spacing boxes behave like radio buttons: the click sets its own box, clears the
    ''' others, saves the choice and reloads so new rows use the new height.
    ''' </summary>
    Private Sub 小間距1_ch_Click(sender As Object, e As EventArgs) Handles 小間距1_ch.Click
        小間距1_ch.Checked = True
        中間距1_ch.Checked = False
        大間距1_ch.Checked = False
        MyModule1.間距設定存檔_1()
        Set_使用者清單()
    End Sub

    Private Sub 中間距1_ch_Click(sender As Object, e As EventArgs) Handles 中間距1_ch.Click
        小間距1_ch.Checked = False
        中間距1_ch.Checked = True
        大間距1_ch.Checked = False
        MyModule1.間距設定存檔_2()
        Set_使用者清單()
    End Sub

    Private Sub 大間距1_ch_Click(sender As Object, e As EventArgs) Handles 大間距1_ch.Click
        小間距1_ch.Checked = False
        中間距1_ch.Checked = False
        大間距1_ch.Checked = True
        MyModule1.間距設定存檔_3()
        Set_使用者清單()
    End Sub

    ''' <summary>Writes the visible columns of the list into a new Excel sheet and shows it.</summary>
    Private Sub 導出_bt_Click(sender As Object, e As EventArgs) Handles 導出_bt.Click
        ' Exports visible columns only, with headers in row 1 and data from row 2. 資料寬度 counts
        ' only visible columns, so grid columns 0 and 3 visible become Excel columns 1 and 2;
        ' masked passwords are exported as shown.
        xlApp = New Microsoft.Office.Interop.Excel.Application
        Dim 活頁簿 As Microsoft.Office.Interop.Excel.Workbook = xlApp.Workbooks.Add()
        xlSheet = CType(活頁簿.Worksheets(1), Microsoft.Office.Interop.Excel.Worksheet)
        資料寬度 = 0
        For Each 欄 As DataGridViewColumn In 清單_dgv.Columns
            If 欄.Visible Then
                資料寬度 += 1
                xlSheet.Cells(1, 資料寬度).Value = 欄.HeaderText
                For 資料長度 = 0 To 清單_dgv.Rows.Count - 1
                    xlSheet.Cells(資料長度 + 2, 資料寬度).Value = 清單_dgv.Item(欄.Index, 資料長度).Value.ToString
                Next
            End If
        Next
        ' The workbook is shown unsaved, leaving saving to the user in Excel.
        xlApp.Visible = True
    End Sub
End Class
