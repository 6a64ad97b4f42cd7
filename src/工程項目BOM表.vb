Imports System.IO
Partial Public Class 工程項目BOM表

    ''' <summary>
    ''' Runs once as the form loads. It docks the form as a maximized child of the main window, then
    ''' restores the saved row-spacing choice. It fills the group-code, group-name and contract
    ''' combo boxes from the shared reader dr, closing conn after each query so the next helper can
    ''' reuse it. Finally it loads the project list.
    ''' </summary>
    Private Sub 工程項目BOM表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = My.Forms.HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        介面 = "工程項目BOM表"
        SQL_電腦預設值.SQL_清單欄位查詢()
        ' When no saved settings row exists, the three spacing boxes keep their designer state.
        If Acdr.Read Then
            小間距_ch.Checked = Acdr("L_1_1")
            中間距_ch.Checked = Acdr("L_2_1")
            大間距_ch.Checked = Acdr("L_3_1")
        End If
        Access1.Close()
        SQL_跨介面共用.SQL_群組碼_下拉清單()
        群組編碼_cb.Items.Clear()
        While dr.Read()
            群組編碼_cb.Items.Add(dr("群組碼").ToString)
        End While
        conn.Close()
        SQL_倉儲系統管理.SQL_群組碼_語轉_下拉清單()
        新群組1_cb.Items.Clear()
        While dr.Read()
            新群組1_cb.Items.Add(dr("群組").ToString)
        End While
        conn.Close()
        SQL_業務系統管理.SQL合約條件讀取()
        合約編號1_cb.Items.Clear()
        合約編號1_cb.Items.Add("")
        While dr.Read()
            合約編號1_cb.Items.Add(dr("約號甲方"))
        End While
        conn.Close()
        Set_BOM表控制()
    End Sub

    Private Sub 工程項目BOM表_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The font is set here rather than in Load so it applies to the grids as they are first
        ' displayed.
        BOM表控制_dgv.RowsDefaultCellStyle.Font = New Drawing.Font("微軟正黑體", 7.6F)
        BOM表明細_dgv.RowsDefaultCellStyle.Font = New Drawing.Font("微軟正黑體", 7.6F)
        主項目_tb.Focus()
    End Sub

    Private Sub 工程項目BOM表_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        SQL_Module.MyModule1.虛擬桌面開啟()
    End Sub

    ''' <summary>
    ''' Any mouse or key activity counts as use. Turning Timer1 off and on restarts its interval, so
    ''' the idle countdown begins again from zero.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove, Me.KeyPress, Me.KeyDown
        timeNow = 0
        My.Forms.HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        My.Forms.HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' A widened contract list keeps reaching to the quotation grid when the window is resized.
    ''' </summary>
    Private Sub 工程項目BOM表_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' The extra 400 matches the widening done by 縮放2_bt. A resize keeps the wide list reaching
        ' just short of the quotation grid, with a 4-pixel gap.
        If 放大 = True And 合約_dgv IsNot Nothing Then
            合約_dgv.Width = 報價明細表_dgv.Left - 合約_dgv.Left - 4 + 400
        End If
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' The BOM tab is reloaded on every visit, so projects created from quotations show up at
        ' once. The contract list is loaded only the first time, while it is still empty.
        If TabControl1.SelectedTab Is 工程項目BOM表_tp Then
            Set_BOM表控制()
        ElseIf 合約_dgv.Rows.Count = 0 Then
            Set_合約清單()
        End If
    End Sub

#Region "BOM表"
    ''' <summary>
    ''' Rebinds the project list from a fresh DataSet. The serial column stays bound for the click
    ''' handlers but is hidden from view.
    ''' </summary>
    Private Sub Set_BOM表控制()
        Dim ds As New DataSet
        BOM表控制_dgv.DataSource = Nothing
        BOM表控制_dgv.ColumnHeadersHeight = 25
        SQL_業務系統管理.SQL_BOM表控制查詢()
        da.Fill(ds)
        BOM表控制_dgv.DataSource = ds.Tables(0)
        conn.Close()
        BOM表控制_dgv.Columns("流水號").Visible = False
    End Sub

    ''' <summary>
    ''' Reloads the lines of the project whose serial the caller stored in PA just before the call.
    ''' The detail selection fields are cleared because the row they pointed at may no longer exist
    ''' after the reload.
    ''' </summary>
    Private Sub Set_BOM表明細()
        Dim ds As New DataSet
        BOM表明細_dgv.DataSource = Nothing
        BOM表明細_dgv.ColumnHeadersHeight = 25
        BOM表明細_dgv.AllowUserToAddRows = False
        SQL_工程系統管理.SQL_工程項目BOM表_明細查詢(PA)
        da.Fill(ds)
        BOM表明細_dgv.DataSource = ds.Tables(0)
        conn.Close()
        BOM表明細_dgv.Columns("流水號").Visible = False
        ' 料號原則 is filled from the material data and is only used to look up a picture, so it is
        ' not editable here.
        BOM表明細_dgv.Columns("料號原則").ReadOnly = True
        BOM表明細_dgv.Columns("項目").FillWeight = 300
        明細流水_tb.Text = ""
        選擇項1_tb.Text = ""
    End Sub

    Private Sub BOM表控制_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles BOM表控制_dgv.CellClick
        ' Row index -1 is the header row; clicking it only sorts the grid.
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        主項目_tb.Text = BOM表控制_dgv.Rows(e.RowIndex).Cells("項目").Value.ToString
        項目流水_tb.Text = BOM表控制_dgv.Rows(e.RowIndex).Cells("流水號").Value.ToString
        ' The chosen project becomes current: its serial is kept in 項目流水_tb, which the save,
        ' delete and add handlers check before acting.
        PA = 項目流水_tb.Text
        Call Set_BOM表明細()
    End Sub

    ''' <summary>
    ''' Makes the clicked line the target of the modify and delete buttons. Its 項次 is kept so a
    ''' modify can write the same position back.
    ''' </summary>
    Private Sub BOM表明細_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles BOM表明細_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        明細流水_tb.Text = BOM表明細_dgv.Rows(e.RowIndex).Cells("流水號").Value.ToString
        選擇項1_tb.Text = BOM表明細_dgv.Rows(e.RowIndex).Cells("項次").Value.ToString
        項目_tb.Text = BOM表明細_dgv.Rows(e.RowIndex).Cells("項目").Value.ToString
        物料圖1_pb.Image = Nothing

        ' The picture is already cleared, so a line without 料號原則 shows no image.
        If BOM表明細_dgv.Rows(e.RowIndex).Cells("料號原則").Value.ToString = "" Then
            Exit Sub
        Else
            PA2 = BOM表明細_dgv.Rows(e.RowIndex).Cells("料號原則").Value.ToString
            SQL_物料圖庫_圖檔讀取一()
            ' If the lookup returns several rows, each replaces the last, so the final image is
            ' the one shown.
            While dr.Read()
                Dim img2 As Byte() = New Byte() {}
                img2 = DirectCast(dr("圖檔"), Byte())
                Dim stream As New System.IO.MemoryStream(img2)
                物料圖1_pb.Image = System.Drawing.Bitmap.FromStream(stream)
            End While
            conn.Close()
            物料圖1_pb.SizeMode = PictureBoxSizeMode.Zoom
        End If
    End Sub

    Private Sub 新建_bt_Click(sender As Object, e As EventArgs) Handles 新建_bt.Click
        ' A blank name is rejected before anything is written.
        If 主項目_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "請先輸入主項目!!", "Silakan masukkan item utama terlebih dahulu!!"))
            Exit Sub
        End If
        SQL_工程系統管理.SQL_工程項目BOM表_控制新增(主項目_tb.Text)
        conn.Close()
        ' The new project becomes the current one.
        SQL_工程系統管理.SQL_工程項目BOM表_控制最後一筆()
        If dr.Read Then 項目流水_tb.Text = dr("流水號").ToString
        conn.Close()
        Set_BOM表控制()
        PA = 項目流水_tb.Text
        Set_BOM表明細()
    End Sub

    ''' <summary>
    ''' Saves the project name and every line as edited in the grid.
    ''' </summary>
    Private Sub 存檔_bt_Click(sender As Object, e As EventArgs) Handles 存檔_bt.Click
        If 項目流水_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "請先選擇主項目!!", "Silakan pilih item utama terlebih dahulu!!"))
            Exit Sub
        End If
        ' EndEdit commits a cell still being typed in. Without it, the last edit would be missing
        ' from the values read below.
        BOM表明細_dgv.EndEdit()
        SQL_工程系統管理.SQL_工程項目BOM表_控制修改(項目流水_tb.Text, 主項目_tb.Text)
        conn.Close()
        ' The project name is written first, then every grid line, and both lists are reloaded so
        ' the screen shows what was stored.
        BOM表明細存檔()
        Set_BOM表控制()
        PA = 項目流水_tb.Text
        Set_BOM表明細()
        MsgBox(If(系統語言 = "繁體中文", "存檔完成!!", "Arsip selesai!!"))
    End Sub

    Private Sub BOM表明細存檔()
        ' Each line is written back in full from the grid. Val turns blank or non-numeric 項次 and
        ' 數量 into 0 instead of failing.
        For i As Integer = 0 To BOM表明細_dgv.Rows.Count - 1
            Dim 列 As DataGridViewRow = BOM表明細_dgv.Rows(i)
            SQL_工程系統管理.SQL_工程項目BOM表_明細修改(列.Cells("流水號").Value.ToString, Val(列.Cells("項次").Value.ToString), 列.Cells("項目").Value.ToString,
                                                列.Cells("單位").Value.ToString, Val(列.Cells("數量").Value.ToString), 列.Cells("料號").Value.ToString)
            conn.Close()
        Next
    End Sub

    Private Sub 刪除專案_bt_Click(sender As Object, e As EventArgs) Handles 刪除專案_bt.Click
        If 項目流水_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "請先選擇主項目!!", "Silakan pilih item utama terlebih dahulu!!"))
            Exit Sub
        End If
        ' Nothing is deleted unless the user answers Yes.
        If MsgBox(If(系統語言 = "繁體中文", "確定刪除 " & 主項目_tb.Text & " ?", "Hapus " & 主項目_tb.Text & " ?"), MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        SQL_工程系統管理.SQL_工程項目BOM表_控制刪除(項目流水_tb.Text)
        ' The project selection is cleared so later actions cannot target the deleted serial.
        conn.Close()
        項目流水_tb.Text = ""
        主項目_tb.Text = ""
        Set_BOM表控制()
        ' The detail grid is unbound rather than reloaded, since there is no current project left
        ' to query.
        BOM表明細_dgv.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' The next 項次 of the current project: one past the highest in the grid.
    ''' </summary>
    Private Function 下一項次() As Integer
        ' Reads the grid, not the database, so it is correct only while the grid shows the current
        ' project's stored lines. For example, 項次 values 1, 2 and 5 give 6, and an empty grid
        ' gives 1.
        Dim 最大 As Integer = 0
        For i As Integer = 0 To BOM表明細_dgv.Rows.Count - 1
            最大 = Math.Max(最大, CInt(Val(BOM表明細_dgv.Rows(i).Cells("項次").Value.ToString)))
        Next
        Return 最大 + 1
    End Function

    ''' <summary>
    ''' Shared guard for the handlers that need a current project. It shows the message itself, so
    ''' callers only exit.
    ''' </summary>
    Private Function 已選主項目() As Boolean
        If 項目流水_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "請先選擇主項目!!", "Silakan pilih item utama terlebih dahulu!!"))
            Return False
        End If
        Return True
    End Function

    Private Sub 選擇材料新增到明細表_bt_Click(sender As Object, e As EventArgs) Handles 選擇材料新增到明細表_bt.Click
        If 已選主項目() = False Then Exit Sub
        ' Ticked spec rows (Pilih, with their own quantity) are added together; without any, the
        ' single material in 料號_tb is added with 申請數_nud.
        Dim 項次 As Integer = 下一項次()
        ' The Pilih column exists only after a material with a known spec table has been clicked.
        If 物料規格_dgv.Columns.Contains("Pilih") Then
            For i As Integer = 0 To 物料規格_dgv.Rows.Count - 1
                ' An unset check cell holds DBNull, which is tested first so the comparison with
                ' True never sees it.
                If 物料規格_dgv.Rows(i).Cells("Pilih").Value IsNot DBNull.Value AndAlso 物料規格_dgv.Rows(i).Cells("Pilih").Value = True Then
                    明細表新增(物料規格_dgv.Rows(i).Cells("Nomor_Bagian").Value.ToString, Val(物料規格_dgv.Rows(i).Cells("申請數 Terapkan").Value.ToString), 項次)
                    項次 += 1
                End If
            Next
        End If
        ' Inserts go to the database while the grid is unchanged, so 下一項次 still returns the
        ' starting value. Equality therefore means no ticked row was added. For example, a start
        ' of 4 with two ticked rows leaves 項次 at 6, not 4, and the single-material branch is
        ' skipped.
        If 項次 = 下一項次() Then
            If 料號_tb.Text = "" Then
                MsgBox(If(系統語言 = "繁體中文", "沒有選擇物料!!", "Tidak ada bahan yang dipilih!!"))
                Exit Sub
            End If
            明細表新增(料號_tb.Text, 申請數_nud.Value, 項次)
        End If
        PA = 項目流水_tb.Text
        Set_BOM表明細()
    End Sub

    ''' <summary>
    ''' Name and unit come from the material row selected in the material list. With none selected,
    ''' the name in 項目_tb is used and the unit is left blank. The unit is read by column position 5,
    ''' so it depends on the list query's column order.
    ''' </summary>
    Private Sub 明細表新增(ByVal 料號 As String, ByVal 數量 As Double, ByVal 項次 As Integer)
        Dim 品名 As String = 項目_tb.Text
        Dim 單位 As String = ""
        If 物料清單_dgv.CurrentRow IsNot Nothing Then
            品名 = 物料清單_dgv.CurrentRow.Cells("Pernyataan_Prinsip").Value.ToString
            單位 = 物料清單_dgv.CurrentRow.Cells(5).Value.ToString
        End If
        SQL_工程系統管理.SQL_工程項目BOM表_明細新增(項目流水_tb.Text, 項次, 品名, 單位, 數量, 料號)
        conn.Close()
    End Sub

    Private Sub 修改明細表上的材料指定_bt_Click(sender As Object, e As EventArgs) Handles 修改明細表上的材料指定_bt.Click
        ' Both a target line and a material must be chosen before anything is saved.
        If 明細流水_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "請先選擇要修改的資料是哪一筆!!", "Silakan pilih data mana yang akan dimodifikasi terlebih dahulu!!"))
            Exit Sub
        End If
        If 料號_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "沒有選擇物料!!", "Tidak ada bahan yang dipilih!!"))
            Exit Sub
        End If
        ' Pending grid edits are saved first. The chosen line is then overwritten with the form's
        ' name, quantity and material, so these values replace any grid edit made on that line.
        BOM表明細_dgv.EndEdit()
        BOM表明細存檔()
        Dim 單位 As String = ""
        If 物料清單_dgv.CurrentRow IsNot Nothing Then 單位 = 物料清單_dgv.CurrentRow.Cells(5).Value.ToString
        SQL_工程系統管理.SQL_工程項目BOM表_明細修改(明細流水_tb.Text, Val(選擇項1_tb.Text), 項目_tb.Text, 單位, 申請數_nud.Value, 料號_tb.Text)
        conn.Close()
        PA = 項目流水_tb.Text
        Set_BOM表明細()
    End Sub

    Private Sub 新增資料2_bt_Click(sender As Object, e As EventArgs) Handles 新增資料2_bt.Click
        If 已選主項目() = False Then Exit Sub
        ' Grid edits are saved before asking, so the reload at the end does not discard them.
        BOM表明細_dgv.EndEdit()
        BOM表明細存檔()
        If 系統語言 = "繁體中文" Then
            PA20 = InputBox("請輸入要新增幾行空白欄未!! (請輸入數字)!!")
        Else
            PA20 = InputBox("PHarap masukkan beberapa bidang kosong untuk ditambahkan!! (Silakan masukkan nomor)")
        End If
        ' Cancel or an empty answer is not numeric and stops here.
        If IsNumeric(PA20) = False Then
            MsgBox(If(系統語言 = "繁體中文", "你輸入的不是數字!!", "yang kamu masukkan bukan angka!!"))
            Exit Sub
        End If
        Dim 項次 As Integer = 下一項次()
        ' CInt rounds non-integer answers, so 2.6 gives 3 rows. Zero or a negative count adds
        ' none. Each blank row gets the next free 項次.
        For i As Integer = 1 To CInt(PA20)
            SQL_工程系統管理.SQL_工程項目BOM表_明細新增(項目流水_tb.Text, 項次, 項目_tb.Text, "", 0, "")
            conn.Close()
            項次 += 1
        Next
        PA = 項目流水_tb.Text
        Set_BOM表明細()
    End Sub

    Private Sub 總表選擇刪除1_bt_Click(sender As Object, e As EventArgs) Handles 總表選擇刪除1_bt.Click
        If 明細流水_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "請先選擇要刪除的資料是哪一筆!!", "Silakan pilih data mana yang akan dihapus terlebih dahulu!!"))
            Exit Sub
        End If
        ' Other edits are saved before the delete, since the reload at the end would otherwise
        ' lose them.
        BOM表明細_dgv.EndEdit()
        BOM表明細存檔()
        SQL_工程系統管理.SQL_工程項目BOM表_明細刪除(明細流水_tb.Text)
        conn.Close()
        PA = 項目流水_tb.Text
        Set_BOM表明細()
    End Sub

    ''' <summary>
    ''' Shows or hides the 項次 column, as in the quotation's detail list.
    ''' </summary>
    Private Sub 排序2_bt_Click(sender As Object, e As EventArgs) Handles 排序2_bt.Click
        ' With no rows there is nothing to reveal, so the toggle is skipped.
        If BOM表明細_dgv.Rows.Count > 0 Then
            BOM表明細_dgv.Columns("項次").Visible = Not BOM表明細_dgv.Columns("項次").Visible
        End If
    End Sub

    Private Sub 翻譯_bt_Click(sender As Object, e As EventArgs) Handles 翻譯_bt.Click
        開始翻譯(主項目_tb.Text, 等待翻譯_tim)
    End Sub

    Private Sub 翻譯1_bt_Click(sender As Object, e As EventArgs) Handles 翻譯1_bt.Click
        開始翻譯(項目_tb.Text, 等待翻譯1_tim)
    End Sub

    ''' <summary>
    ''' 讀取翻譯 returns Nothing while there is no result. In that case the field keeps its text and the
    ''' timer keeps polling.
    ''' </summary>
    Private Sub 等待翻譯_tim_Tick(sender As Object, e As EventArgs) Handles 等待翻譯_tim.Tick
        Dim 譯 As String = 讀取翻譯(等待翻譯_tim, TW_ch, IN_ch)
        If 譯 IsNot Nothing Then 主項目_tb.Text = 譯
    End Sub

    Private Sub 等待翻譯1_tim_Tick(sender As Object, e As EventArgs) Handles 等待翻譯1_tim.Tick
        Dim 譯 As String = 讀取翻譯(等待翻譯1_tim, TW_ch, IN_ch)
        If 譯 IsNot Nothing Then 項目_tb.Text = 譯
    End Sub

    ''' <summary>
    ''' TW_ch and IN_ch behave as a pair of options: ticking one unticks the other.
    ''' </summary>
    Private Sub TW_ch_Click(sender As Object, e As EventArgs) Handles TW_ch.Click
        IN_ch.Checked = False
    End Sub

    Private Sub IN_ch_Click(sender As Object, e As EventArgs) Handles IN_ch.Click
        TW_ch.Checked = False
    End Sub
#End Region

#Region "物料選擇"
    Private Sub 群組編碼_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 群組編碼_cb.SelectedIndexChanged
        群組碼_tb.Text = 群組編碼_cb.Text
        ' Each group change reloads the material list for that group.
        Set_清單1()
    End Sub

    Private Sub 新群組1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 新群組1_cb.SelectedIndexChanged
        ' The chosen group name is turned into its group code. When the code matches a combo
        ' entry, the combo selects it, and the handler above then loads the materials. PA is
        ' emptied afterwards.
        PA = 新群組1_cb.Text
        SQL_群組碼_語轉_選擇()
        If dr.Read Then
            群組編碼_cb.Text = dr.Item("群組碼").ToString
        End If
        conn.Close()
        PA = ""
    End Sub

    Private Sub 搜尋_bt_Click(sender As Object, e As EventArgs) Handles 搜尋_bt.Click
        ' The group code is offered as the default keyword. Cancel returns an empty string, which
        ' stops the search.
        PA = InputBox(If(系統語言 = "繁體中文", "請輸入物料關鍵字", "Masukkan kata kunci bahan"), , 群組碼_tb.Text)
        If PA = "" Then Exit Sub
        Set_清單1(True)
    End Sub

    ''' <summary>
    ''' Materials of the chosen group (群組碼_tb), or matching the keyword in PA when 搜尋 is set.
    ''' Row height follows the spacing boxes.
    ''' </summary>
    Private Sub Set_清單1(Optional ByVal 搜尋 As Boolean = False)
        Dim ds As New DataSet
        物料清單_dgv.DataSource = Nothing
        物料清單_dgv.ColumnHeadersHeight = 25
        ' Large spacing takes precedence, then medium; small or none gives 25-pixel rows.
        ' RowTemplate is set before binding so the new rows take the height.
        If 大間距_ch.Checked Then
            物料清單_dgv.RowTemplate.Height = 75
        ElseIf 中間距_ch.Checked Then
            物料清單_dgv.RowTemplate.Height = 45
        Else
            物料清單_dgv.RowTemplate.Height = 25
        End If
        PA1 = 群組碼_tb.Text
        ' The unit column is named by 表頭(16), which only screens that read their texts set.
        If 表頭(16) = "" Then 表頭(16) = "單位"
        ' The connection is opened here rather than inside the list helpers. CmdSet_For_DGV is
        ' then run on the chosen command before filling.
        ConnOpen()
        If 搜尋 Then
            SQL_跨介面共用.SQL_建築物料請購單申請_物料清單三()
        Else
            SQL_跨介面共用.SQL_建築物料請購單申請_物料清單一()
        End If
        CmdSet_For_DGV()
        da.Fill(ds)
        物料清單_dgv.DataSource = ds.Tables(0)
        conn.Close()
        物料清單_dgv.Columns(0).Visible = False
        物料清單_dgv.Columns(3).Visible = False
        物料清單_dgv.Columns(4).Visible = False
        物料清單_dgv.Columns(1).Visible = 詳細資料2_ch.Checked
        物料清單_dgv.PerformLayout()
        ' Zoom fits each material picture into the fixed row height without cropping.
        If 物料清單_dgv.Columns.Contains("圖檔") Then
            CType(物料清單_dgv.Columns("圖檔"), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Zoom
        End If
    End Sub

    Private Sub 詳細資料2_ch_Click(sender As Object, e As EventArgs) Handles 詳細資料2_ch.Click
        ' Column 1 exists only once the list is bound, so the check avoids touching an unbound
        ' grid.
        If 物料清單_dgv.Columns.Count > 1 Then 物料清單_dgv.Columns(1).Visible = 詳細資料2_ch.Checked
    End Sub

    ''' <summary>
    ''' The three spacing boxes act as one choice. Each click stores the choice and reloads the list
    ''' if a group is already chosen.
    ''' </summary>
    Private Sub 小間距_ch_Click(sender As Object, e As EventArgs) Handles 小間距_ch.Click
        小間距_ch.Checked = True
        中間距_ch.Checked = False
        大間距_ch.Checked = False
        SQL_Module.MyModule1.間距設定存檔_1()
        If 群組碼_tb.Text <> "" Then Set_清單1()
    End Sub

    Private Sub 中間距_ch_Click(sender As Object, e As EventArgs) Handles 中間距_ch.Click
        小間距_ch.Checked = False
        中間距_ch.Checked = True
        大間距_ch.Checked = False
        SQL_Module.MyModule1.間距設定存檔_2()
        If 群組碼_tb.Text <> "" Then Set_清單1()
    End Sub

    Private Sub 大間距_ch_Click(sender As Object, e As EventArgs) Handles 大間距_ch.Click
        小間距_ch.Checked = False
        中間距_ch.Checked = False
        大間距_ch.Checked = True
        SQL_Module.MyModule1.間距設定存檔_3()
        If 群組碼_tb.Text <> "" Then Set_清單1()
    End Sub

    Private Sub 物料清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料清單_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        ' Column 1 is read by position and placed in PA before the picture lookup. Group and 料號原則
        ' go into PA1 and PA2.
        PA = 物料清單_dgv.Item(1, e.RowIndex).Value.ToString
        PA1 = 物料清單_dgv.Rows(e.RowIndex).Cells("群組碼").Value
        PA2 = 物料清單_dgv.Rows(e.RowIndex).Cells("料號原則").Value
        項目_tb.Text = 物料清單_dgv.Rows(e.RowIndex).Cells("Pernyataan_Prinsip").Value.ToString

        物料圖1_pb.Image = Nothing
        Call SQL_跨介面共用.SQL_物料圖庫_圖檔讀取()
        ' As in the detail grid, the last returned image is the one kept.
        While dr.Read
            Dim i1 As New MemoryStream(CType(dr("圖檔"), Byte()))
            物料圖1_pb.Image = Bitmap.FromStream(i1)
        End While
        conn.Close()
        物料圖1_pb.SizeMode = PictureBoxSizeMode.Zoom

        Call SQL_跨介面共用.SQL_建築物料請購單申請_物料規格讀取()
        ' If no spec row is found, KKK2 keeps its earlier value, and the spec grid is built from
        ' that.
        If dr.Read Then
            KKK2 = dr("規格庫編號")
            PA3 = dr("規格庫抬頭指定")
            PA4 = dr("群組碼")
        End If
        conn.Close()

        Call SQL_跨介面共用.SQL_規格庫抬頭讀取()
        ' The eight spec header values are stored in the shared fields AAA1 to AAA8 and are not
        ' used further in this form.
        If dr.Read Then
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

        Dim ds_reg1 As New DataSet
        物料規格_dgv.DataSource = Nothing
        物料規格_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料規格_dgv.ColumnHeadersHeight = 25
        物料規格_dgv.AllowUserToAddRows = False
        物料規格_dgv.RowTemplate.Height = 20
        ' SQLB03 to SQLB08 show spec columns 4 to 6 up to 4 to 11.
        Dim 欄數 As Integer
        ' An unlisted KKK2 leaves the spec grid unbound, so ticking and quantity entry are
        ' unavailable for that material. For example, SQLB05 sets 欄數 to 5 and shows columns 4 to
        ' 8.
        Select Case KKK2
            Case "SQLB03" : Call SQL_跨介面共用.SQL_物料規格_SQLB03() : 欄數 = 3
            Case "SQLB04" : Call SQL_跨介面共用.SQL_物料規格_SQLB04() : 欄數 = 4
            Case "SQLB05" : Call SQL_跨介面共用.SQL_物料規格_SQLB05() : 欄數 = 5
            Case "SQLB06" : Call SQL_跨介面共用.SQL_物料規格_SQLB06() : 欄數 = 6
            Case "SQLB07" : Call SQL_跨介面共用.SQL_物料規格_SQLB07() : 欄數 = 7
            Case "SQLB08" : Call SQL_跨介面共用.SQL_物料規格_SQLB08() : 欄數 = 8
            Case Else : Exit Sub
        End Select
        da.Fill(ds_reg1)
        物料規格_dgv.DataSource = ds_reg1.Tables(0)
        conn.Close()
        料號1_tb.Text = ""

        物料規格_dgv.Columns(0).Visible = False
        物料規格_dgv.Columns(1).Visible = False
        物料規格_dgv.Columns(3).Visible = False
        物料規格_dgv.Columns(2).Width = 17
        ' Columns 12 to 15 are always hidden, whatever the spec table.
        For i As Integer = 12 To 15
            物料規格_dgv.Columns(i).Visible = False
        Next
        ' The visible spec columns share a total FillWeight of 640.
        For i As Integer = 4 To 11
            物料規格_dgv.Columns(i).Visible = (i < 4 + 欄數)
            ' For 5 columns each gets 128, and for 3 each gets about 213.3. The shown columns
            ' therefore fill the same overall width.
            If i < 4 + 欄數 Then 物料規格_dgv.Columns(i).FillWeight = 640 / 欄數
        Next
        物料規格_dgv.PerformLayout()
        物料規格_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        ' Columns 0 to 11 become read-only. EditOnEnter starts editing on entry only in the cells
        ' left editable.
        For i = 0 To 11
            物料規格_dgv.Columns(i).ReadOnly = True
        Next
        ' Rows are numbered from 1, and each starts with quantity 0 and unticked, so adding from
        ' the spec grid begins with nothing selected.
        For j = 0 To 物料規格_dgv.Rows.Count - 1
            物料規格_dgv.Rows(j).Cells("No").Value = j + 1
            物料規格_dgv.Rows(j).Cells("申請數 Terapkan").Value = 0
            物料規格_dgv.Rows(j).Cells("Pilih").Value = False
        Next
    End Sub

    ''' <summary>
    ''' The clicked spec row's part number becomes the single material used when nothing is ticked,
    ''' and by the modify button.
    ''' </summary>
    Private Sub 物料規格_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料規格_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        料號1_tb.Text = 物料規格_dgv.Rows(e.RowIndex).Cells("Nomor_Bagian").Value.ToString
        料號_tb.Text = 物料規格_dgv.Rows(e.RowIndex).Cells("Nomor_Bagian").Value.ToString
    End Sub

    ''' <summary>
    ''' Rechecks every row on each cell entry: a positive quantity ticks Pilih, anything else is reset
    ''' to "0" with Pilih cleared.
    ''' </summary>
    Private Sub 物料規格_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 物料規格_dgv.CellEnter
        ' Runs for every row each time any cell is entered. One bad row can show its message on
        ' each entry until it is corrected. For example, "3" ticks Pilih, "0" or "-2" reset to
        ' "0", and "abc" warns and resets.
        For i = 0 To 物料規格_dgv.Rows.Count - 1
            If IsNumeric(物料規格_dgv.Rows(i).Cells("申請數 Terapkan").Value) = False Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("欄位輸入必須為數值!!")
                Else
                    MsgBox("Input bidang harus numerik!!")
                End If
                物料規格_dgv.Rows(i).Cells("申請數 Terapkan").Value = "0"
                物料規格_dgv.Rows(i).Cells("Pilih").Value = False
            ElseIf Val(物料規格_dgv.Rows(i).Cells("申請數 Terapkan").Value) > 0 Then
                物料規格_dgv.Rows(i).Cells("Pilih").Value = True
            Else
                物料規格_dgv.Rows(i).Cells("申請數 Terapkan").Value = "0"
                物料規格_dgv.Rows(i).Cells("Pilih").Value = False
            End If
        Next
    End Sub
#End Region

#Region "報價單資料轉BOM表"
    Private Sub Set_合約清單()
        Dim ds1 As New DataSet
        合約_dgv.DataSource = Nothing
        合約_dgv.ColumnHeadersHeight = 25
        合約_dgv.AllowUserToAddRows = False
        ' The chosen contract number and an empty second value are placed in the shared fields
        ' before the list query runs.
        PA46 = 合約編號1_cb.Text
        PA47 = ""
        SQL_業務系統管理.SQL_合約清單()
        da.Fill(ds1)
        合約_dgv.DataSource = ds1.Tables(0)
        conn.Close()
        For Each c As DataGridViewColumn In 合約_dgv.Columns
            ' Only the contract number and project columns are shown. The project column is hidden
            ' again below unless the list is widened.
            c.Visible = (c.Name = "合約編號" Or c.Name = "工程")
        Next
        合約_dgv.Columns("合約編號").FillWeight = 160
        合約_dgv.Columns("工程").FillWeight = 300
        合約_dgv.Columns("工程").Visible = 放大
        合約_dgv.PerformLayout()
    End Sub

    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        PA = 關鍵字搜尋_tb.Text
        Set_合約清單()
    End Sub

    Private Sub 合約編號1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 合約編號1_cb.SelectedIndexChanged
        PA = 關鍵字搜尋_tb.Text
        Set_合約清單()
    End Sub

    ''' <summary>
    ''' Toggles the contract list between normal and 400 pixels wider. 放大 records the state so
    ''' SizeChanged and Set_合約清單 follow it.
    ''' </summary>
    Private Sub 縮放2_bt_Click(sender As Object, e As EventArgs) Handles 縮放2_bt.Click
        Dim Bigger As Integer, Smaller As Integer
        Bigger = 合約_dgv.Size.Width
        Smaller = 合約_dgv.Size.Height
        If 放大 = True Then
            合約_dgv.Size = New Point((Bigger - 400), (Smaller))
            放大 = False
        Else
            合約_dgv.Size = New Point(Bigger + 400, Smaller)
            放大 = True
        End If
        If 合約_dgv.Columns.Contains("工程") Then 合約_dgv.Columns("工程").Visible = 放大
        合約_dgv.PerformLayout()
        合約_dgv.BringToFront()
    End Sub

    Private Sub 合約_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 合約_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        合約編號_tb.Text = 合約_dgv.Rows(e.RowIndex).Cells("合約編號").Value.ToString
        Call Set_報價明細表()
        ' After a contract is picked, a widened list shrinks back so it no longer covers the
        ' quotation grid.
        If 放大 = True Then
            縮放2_bt.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' The quotation lines of the chosen contract, with a 選擇 column for picking the lines that go
    ''' into a BOM.
    ''' </summary>
    Private Sub Set_報價明細表()
        Dim ds As New DataSet
        報價明細表_dgv.DataSource = Nothing
        報價明細表_dgv.ColumnHeadersHeight = 25
        PA = 合約編號_tb.Text
        SQL_業務系統管理.SQL_合約報價明細表()
        da.Fill(ds)
        conn.Close()
        ' The 選擇 flag exists only in this table and is never saved.
        Dim 表 As DataTable = ds.Tables(0)
        表.Columns.Add("選擇", GetType(Boolean)).DefaultValue = False
        表.Columns("選擇").SetOrdinal(0)
        ' DefaultValue is set after the column is added, so existing rows would hold DBNull.
        ' Setting each to False lets CBool read them later without failing.
        For Each r As DataRow In 表.Rows
            r("選擇") = False
        Next
        報價明細表_dgv.DataSource = 表
        For Each c As DataGridViewColumn In 報價明細表_dgv.Columns
            ' Only these seven columns are shown. All others stay bound but hidden.
            c.Visible = {"選擇", "排序", "ITEM", "DESCRIPTION", "UNIT", "QTY", "料號"}.Contains(c.Name)
        Next
        報價明細表_dgv.Columns("DESCRIPTION").FillWeight = 300
        報價明細表_dgv.PerformLayout()
        選取主項_tb.Text = ""
    End Sub

    ''' <summary>
    ''' With 開始選擇 ticked a click toggles the line's 選擇 flag (selected lines in light green);
    ''' otherwise the clicked line becomes the BOM's main item.
    ''' </summary>
    Private Sub 報價明細表_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價明細表_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        ' The clicked row index is stored in DGV位置2.
        DGV位置2.Value = e.RowIndex
        If 開始選擇_ch.Checked = True Then
            ' CBool turns the flag into True or False, so one click selects the line and the next
            ' one deselects it.
            Dim 選 As Boolean = Not CBool(報價明細表_dgv.Rows(e.RowIndex).Cells("選擇").Value)
            報價明細表_dgv.Rows(e.RowIndex).Cells("選擇").Value = 選
            報價明細表_dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = If(選, Color.LightGreen, Color.White)
        Else
            選取主項_tb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("DESCRIPTION").Value.ToString
            選擇項2_tb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("排序").Value.ToString
        End If
    End Sub

    Private Sub 報價明細表_dgv_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 報價明細表_dgv.RowPostPaint
        ' Draws a gray line along the bottom pixel of each row. It runs from the row-header edge
        ' to the right end of the visible columns, shifted by the horizontal scroll. For example,
        ' a 41-pixel header, 500 pixels of columns and a scroll of 100 give a line from 41 to 441.
        Using myBrush As New Pen(Color.DarkGray, 1.0!)
        Dim intRowHdrsWidth As Integer = If(報價明細表_dgv.RowHeadersVisible, 報價明細表_dgv.RowHeadersWidth, 0)
        Dim intRowBoundsTop As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
        Dim intGridColumnsWidth As Integer = intRowHdrsWidth + 報價明細表_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 報價明細表_dgv.HorizontalScrollingOffset
        e.Graphics.DrawLine(myBrush, intRowHdrsWidth, intRowBoundsTop, intGridColumnsWidth, intRowBoundsTop)
        myBrush.Dispose()
        End Using
    End Sub

    ''' <summary>
    ''' Clears every flag and highlight and leaves selection mode. The transfer calls this when it
    ''' finishes.
    ''' </summary>
    Private Sub 取消選取_bt_Click(sender As Object, e As EventArgs) Handles 取消選取_bt.Click
        For i As Integer = 0 To 報價明細表_dgv.Rows.Count - 1
            報價明細表_dgv.Rows(i).Cells("選擇").Value = False
            報價明細表_dgv.Rows(i).DefaultCellStyle.BackColor = Color.White
        Next
        選取主項_tb.Text = ""
        開始選擇_ch.Checked = False
    End Sub

    ''' <summary>
    ''' Makes a BOM project named after the chosen main item and reads the selected quotation lines
    ''' into it.
    ''' </summary>
    Private Sub 準備讀取_bt_Click(sender As Object, e As EventArgs) Handles 準備讀取_bt.Click
        ' The main-item name comes from a normal click on a quotation line, so a blank name stops
        ' the transfer.
        If 選取主項_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "請先選擇主項目!!", "Silakan pilih item utama terlebih dahulu!!"))
            Exit Sub
        End If
        報價明細轉BOM(True)
    End Sub

    ''' <summary>
    ''' Adds the selected quotation lines to the BOM project chosen on the BOM tab.
    ''' </summary>
    Private Sub 選擇存檔_bt_Click(sender As Object, e As EventArgs) Handles 選擇存檔_bt.Click
        ' When adding to an existing project, one must already be chosen on the BOM tab.
        If 已選主項目() = False Then Exit Sub
        報價明細轉BOM(False)
    End Sub

    ''' <summary>
    ''' Collects the flagged quotation lines in grid order. A new project numbers them from 1. An
    ''' existing project continues after the highest 項次 in the detail grid. For example, a grid
    ''' ending at 4 with three lines selected gives 5, 6 and 7. The name, unit, quantity and
    ''' material are copied from each line.
    ''' </summary>
    Private Sub 報價明細轉BOM(ByVal 新專案 As Boolean)
        Dim 選取 As New List(Of DataGridViewRow)
        For Each r As DataGridViewRow In 報價明細表_dgv.Rows
            If CBool(r.Cells("選擇").Value) Then 選取.Add(r)
        Next
        If 選取.Count = 0 Then
            MsgBox(If(系統語言 = "繁體中文", "沒有選擇資料!!", "No Data Selected!!"))
            Exit Sub
        End If
        Dim 項次 As Integer = 1
        ' As in 新建_bt, the new serial is taken from the last control row, assumed to be the one
        ' just inserted.
        If 新專案 Then
            SQL_工程系統管理.SQL_工程項目BOM表_控制新增(選取主項_tb.Text)
            conn.Close()
            SQL_工程系統管理.SQL_工程項目BOM表_控制最後一筆()
            If dr.Read Then 項目流水_tb.Text = dr("流水號").ToString
            conn.Close()
            主項目_tb.Text = 選取主項_tb.Text
        Else
            項次 = 下一項次()
        End If
        For i As Integer = 0 To 選取.Count - 1
            SQL_工程系統管理.SQL_工程項目BOM表_明細新增(項目流水_tb.Text, 項次 + i, 選取(i).Cells("DESCRIPTION").Value.ToString, 選取(i).Cells("UNIT").Value.ToString,
                                                Val(選取(i).Cells("QTY").Value.ToString), 選取(i).Cells("料號").Value.ToString)
            conn.Close()
        Next
        取消選取_bt.PerformClick()
        ' Switching to the BOM tab runs the tab handler, which reloads the project list. The new
        ' project's lines are then loaded below.
        TabControl1.SelectedTab = 工程項目BOM表_tp
        PA = 項目流水_tb.Text
        Set_BOM表明細()
    End Sub
#End Region
End Class
