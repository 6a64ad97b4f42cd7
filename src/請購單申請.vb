Imports System.IO

Partial Public Class 請購單申請
    Inherits System.Windows.Forms.Form

    ''' <summary>Messages read from 對話框1..對話框10.</summary>
    Dim 對話框(9) As String
    ''' <summary>
    ''' Scratch text for one line's combined specification while Set_請購單清單 runs; it is reset to
    ''' empty for every row.
    ''' </summary>
    Dim 物料規格 As String
    ''' <summary>Spec query (SQLB03..SQLB08) and unit of the material last clicked in 物料清單_dgv.</summary>
    Dim KKK2 As String
    ''' <summary>
    ''' 物料單位, 物料原則 and 物料群組 are set only by 物料清單_dgv_CellClick and go into every line that
    ''' 新增_bt_Click adds, so they describe the material last clicked until the next click.
    ''' </summary>
    Dim 物料單位 As String
    Dim 物料原則 As String
    Dim 物料群組 As String

#Region "清單讀取"
    ''' <summary>
    ''' The grid is only the lookup table that 語言轉換讀取 scans right after this call.
    ''' </summary>
    Private Sub Set_語言()
        Dim ds As New DataSet
        語言_dgv.DataSource = Nothing
        語言_dgv.AllowUserToAddRows = False
        SQL_跨介面共用.SQL_系統語言導入()
        da.Fill(ds)
        語言_dgv.DataSource = ds.Tables(0)
        conn.Close()
    End Sub

    ''' <summary>
    ''' A 控件 key that names a control sets its text; the list headers go to 表頭(11..22) and 表頭(134) (starting
    ''' from their Chinese names), the messages to 對話框(0..9).
    ''' </summary>
    Private Sub 語言轉換讀取()
        Set_語言()
        ' 表頭鍵 and 預設 are parallel arrays: index k maps key 表頭鍵(k) to 表頭(11 + k), with default
        ' 預設(k). For example, "請購明細_dgv_規格" is index 2, so it sets 表頭(13), the column name through
        ' which Set_請購單清單 reads and writes the specification.
        Dim 表頭鍵() As String = {"請購明細_dgv_項次", "請購明細_dgv_品名", "請購明細_dgv_規格", "請購明細_dgv_備註", "請購明細_dgv_數量",
                                 "請購明細_dgv_單位", "請購明細_dgv_用途", "清單_dgv_單號", "清單_dgv_申請人", "清單_dgv_申請日期", "清單_dgv_核准人", "清單_dgv_核准日期"}
        Dim 預設() As String = {"項次", "品名", "規格", "備註", "數量", "單位", "用途", "單號", "申請人", "申請日期", "核准人", "核准日期"}
        ' Defaults are written before the scan, so a key missing from the language rows leaves the
        ' Chinese header and not an earlier language's text.
        For k As Integer = 0 To 11
            表頭(11 + k) = 預設(k)
        Next
        表頭(134) = "合約號"
        For i As Integer = 0 To 語言_dgv.Rows.Count - 1
            Dim 鍵 As String = 語言_dgv.Item("控件", i).Value.ToString
            Dim 內容 As String = 語言_dgv.Item("內容", i).Value.ToString
            If 鍵 = "建築物料請購單申請" Then Me.Text = 內容
            ' Find with True also searches nested containers; only the first control with that
            ' name gets the text.
            Dim 控件() As Control = Me.Controls.Find(鍵, True)
            If 控件.Length > 0 Then 控件(0).Text = 內容
            Dim k As Integer = Array.IndexOf(表頭鍵, 鍵)
            If k >= 0 Then 表頭(11 + k) = 內容
            If 鍵 = "合約號_lb" Then 表頭(134) = 內容
            ' Mid from position 4 takes what follows the three-character prefix, so "對話框7" gives 7
            ' and fills 對話框(6). Val of text that is not a number gives 0, so such keys are
            ' skipped, as are numbers above 10.
            If 鍵.StartsWith("對話框") AndAlso Val(Mid(鍵, 4)) >= 1 AndAlso Val(Mid(鍵, 4)) <= 10 Then 對話框(Val(Mid(鍵, 4)) - 1) = 內容
        Next
    End Sub

    ''' <summary>Lines of the requisition in 請購單號_tb, with the spec parts A1..A8 joined into the 規格 column.</summary>
    Private Sub Set_請購單清單()
        ' The grid is unbound first so that its columns are rebuilt from the new table.
        Dim ds As New DataSet
        請購明細_dgv.DataSource = Nothing
        請購明細_dgv.AllowUserToAddRows = False
        ' The largest checked size wins, and with no box checked the height is 25. The template
        ' only shapes rows created by the binding below, so it is set first.
        If 大間距_ch.Checked Then
            請購明細_dgv.RowTemplate.Height = 65
        ElseIf 中間距_ch.Checked Then
            請購明細_dgv.RowTemplate.Height = 35
        Else
            請購明細_dgv.RowTemplate.Height = 25
        End If
        PA = 請購單號_tb.Text
        SQL_請採購系統管理.SQL_建築物料請購單核准_請購單清單()
        da.Fill(ds)
        請購明細_dgv.DataSource = ds.Tables(0)
        conn.Close()
        請購明細_dgv.Columns(0).Visible = False
        ' Columns are hidden by position, so the result must have at least 20 columns or this loop
        ' throws.
        For c As Integer = 8 To 19
            請購明細_dgv.Columns(c).Visible = False
        Next
        請購明細_dgv.PerformLayout()
        請購明細_dgv.Columns(5).DefaultCellStyle.Format = "#,##0"
        ' A 21st column is taken to be 圖檔, and the cast expects an image column.
        If 請購明細_dgv.Columns.Count > 20 Then
            Dim 圖 As DataGridViewImageColumn = 請購明細_dgv.Columns("圖檔")
            圖.ImageLayout = DataGridViewImageCellLayout.Zoom
        End If
        For i As Integer = 0 To 請購明細_dgv.Rows.Count - 1
            ' The array is new for each line. When no label row is read, the labels stay Nothing,
            ' and with details on a part such as 30mm comes out as "=30mm".
            Dim 抬頭(7) As String
            PA3 = 請購明細_dgv.Rows(i).Cells("規格庫抬頭指定").Value.ToString
            SQL_跨介面共用.SQL_規格庫抬頭讀取()
            If dr.Read Then
                For k As Integer = 0 To 7
                    抬頭(k) = dr("A" & (k + 1)).ToString
                Next
            End If
            conn.Close()
            物料規格 = ""
            ' k = 0 reads the specification column itself, named by 表頭(13), which holds the first
            ' part; k = 1 to 7 read A2 to A8. Parts 30mm, empty and steel with labels Width, Type
            ' and Grade give "30mm、steel", or "Width=30mm、Grade=steel" with 詳細資料2_ch checked.
            For k As Integer = 0 To 7
                ' ToString turns a DBNull cell into an empty string, so null parts are skipped
                ' like empty ones.
                Dim 值 As String = 請購明細_dgv.Rows(i).Cells(If(k = 0, 表頭(13), "A" & (k + 1))).Value.ToString
                If 值 <> "" Then
                    If 詳細資料2_ch.Checked Then 值 = 抬頭(k) & "=" & 值
                    物料規格 = If(物料規格 = "", 值, 物料規格 & "、" & 值)
                End If
            Next
            請購明細_dgv.Rows(i).Cells(表頭(13)).Value = 物料規格
        Next
        請購明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
    End Sub

    ''' <summary>
    ''' Each caller first runs one of the SQL_建築物料請購單申請_物料清單 methods. This method then calls
    ''' ConnOpen and CmdSet_For_DGV before da.Fill, so that order must be kept.
    ''' </summary>
    Private Sub Set_物料清單()
        Dim ds As New DataSet
        物料清單_dgv.DataSource = Nothing
        物料清單_dgv.AllowUserToAddRows = False
        ConnOpen()
        CmdSet_For_DGV()
        da.Fill(ds)
        物料清單_dgv.DataSource = ds.Tables(0)
        conn.Close()
        物料清單_dgv.Columns(3).Visible = False
        物料清單_dgv.Columns(4).Visible = False
        If 物料清單_dgv.Columns.Contains("圖檔") Then
            Dim 圖 As DataGridViewImageColumn = 物料清單_dgv.Columns("圖檔")
            圖.ImageLayout = DataGridViewImageCellLayout.Zoom
        End If
    End Sub

    ''' <summary>Spec grid of the material rule PA / group PA4, through the query KKK2 names.</summary>
    Private Sub Set_物料規格()
        Dim ds As New DataSet
        物料規格_dgv.DataSource = Nothing
        物料規格_dgv.AllowUserToAddRows = False
        物料規格_dgv.RowTemplate.Height = If(大間距1_ch.Checked, 65, If(中間距1_ch.Checked, 35, 25))
        ' An empty or unknown KKK2 exits here with the grid already unbound, so the grid shows
        ' nothing.
        Select Case KKK2
            Case "SQLB03" : SQL_跨介面共用.SQL_物料規格_SQLB03()
            Case "SQLB04" : SQL_跨介面共用.SQL_物料規格_SQLB04()
            Case "SQLB05" : SQL_跨介面共用.SQL_物料規格_SQLB05()
            Case "SQLB06" : SQL_跨介面共用.SQL_物料規格_SQLB06()
            Case "SQLB07" : SQL_跨介面共用.SQL_物料規格_SQLB07()
            Case "SQLB08" : SQL_跨介面共用.SQL_物料規格_SQLB08()
            Case Else : Exit Sub
        End Select
        da.Fill(ds)
        物料規格_dgv.DataSource = ds.Tables(0)
        conn.Close()
        For Each 名 As String In {"群組碼", "料號原則", "圖檔編號", "Pilih", "原則說明", "Nomor_Bagian"}
            If 物料規格_dgv.Columns.Contains(名) Then 物料規格_dgv.Columns(名).Visible = False
        Next
        ' SQLB03 shows the spec columns 4 to 6, SQLB08 the columns 4 to 11.
        For c As Integer = 4 To 11
            物料規格_dgv.Columns(c).Visible = c <= Val(Mid(KKK2, 5)) + 3
            物料規格_dgv.Columns(c).ReadOnly = True
        Next
        物料規格_dgv.PerformLayout()
        物料規格_dgv.Columns(2).ReadOnly = True
        物料規格_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        ' Each reload numbers No from 1 and zeroes the amounts. 新增_bt_Click reloads after
        ' inserting, so amounts already added cannot be added twice.
        For j As Integer = 0 To 物料規格_dgv.Rows.Count - 1
            物料規格_dgv.Rows(j).Cells("No").Value = j + 1
            物料規格_dgv.Rows(j).Cells("申請數 Terapkan").Value = 0
        Next
    End Sub
#End Region

    ''' <summary>
    ''' DTP is yyyy/MM/dd-HH:mm:ss and DTP1 is the compact date used in new requisition numbers.
    ''' DTP2 stays empty while the need-date picker shows the blank custom format " ".
    ''' </summary>
    Private Sub Set_日期格式轉換()
        DTP = Format(Today, "yyyy/MM/dd") & "-" & Format(TimeOfDay, "HH:mm:ss")
        DTP1 = Format(Today, "yyyyMMdd")
        DTP2 = If(需求日期_dtp.CustomFormat = " ", "", Format(需求日期_dtp.Value, "yyyy/MM/dd"))
    End Sub

    ''' <summary>
    ''' Each list is cleared before it is filled, so repeated calls do not duplicate items.
    ''' </summary>
    Private Sub 下拉表單資料載入()
        SQL_跨介面共用.SQL_群組碼_下拉清單()
        群組編碼_cb.Items.Clear()
        While dr.Read
            群組編碼_cb.Items.Add(dr("群組碼"))
        End While
        conn.Close()
        SQL_倉儲系統管理.SQL_群組碼_語轉_下拉清單()
        新群組1_cb.Items.Clear()
        While dr.Read
            新群組1_cb.Items.Add(dr("群組"))
        End While
        conn.Close()
        SQL_跨介面共用.SQL_料號原則前二_下拉清單()
        物料原則一_cb.Items.Clear()
        While dr.Read
            物料原則一_cb.Items.Add(dr("原則前二"))
        End While
        conn.Close()
        SQL_跨介面共用.SQL_倉名_下拉清單()
        指定倉庫_cb.Items.Clear()
        While dr.Read
            指定倉庫_cb.Items.Add(dr("倉名"))
        End While
        conn.Close()
        合約編號_cb.Items.Clear()
        合約編號_cb.Items.AddRange(New Object() {"MIVETRO", "VALMELOR"})
    End Sub

    ''' <summary>Editing is open only for a requisition of this screen that is still pending (未審核).</summary>
    Private Sub 作業狀態()
        ' A requisition opened from 已核准 has a number but 未審核_rb is unchecked, so editing is off
        ' while 複製_bt stays on. 開立建築物料請購單_bt works only when no requisition is open.
        Dim 可編輯 As Boolean = 請購單號_tb.Text <> "" And 未審核_rb.Checked
        新增_bt.Enabled = 可編輯
        申請完成_bt.Enabled = 可編輯
        刪除_bt.Enabled = 可編輯
        刪除請購單上點選資料_bt.Enabled = 可編輯
        複製_bt.Enabled = 請購單號_tb.Text <> ""
        開立建築物料請購單_bt.Enabled = 請購單號_tb.Text = ""
    End Sub

    ''' <summary>
    ''' Language texts load first because 表頭 and 對話框 must be filled before any list, line grid or
    ''' message uses them.
    ''' </summary>
    Private Sub 請購單申請_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        H(201) = True
        介面 = "H201"
        語言轉換讀取()
        For Each t As TextBox In {請購單號_tb, 申請人_tb, 項次_tb, 倉庫編號_tb, 倉庫級別_tb, 庫存量_tb, 最大庫存量_tb, 可申請_tb, 群組碼_tb}
            t.Enabled = False
        Next
        申請日期_dtp.Enabled = False
        需求日期_dtp.Format = DateTimePickerFormat.Custom
        需求日期_dtp.CustomFormat = " "
        ' The saved row spacing is restored for both grids. When no row is read, the boxes keep
        ' their designer state.
        SQL_電腦預設值.SQL_清單欄位查詢()
        If Acdr.Read Then
            小間距_ch.Checked = Acdr.Item("L_1_1")
            中間距_ch.Checked = Acdr.Item("L_2_1")
            大間距_ch.Checked = Acdr.Item("L_3_1")
            小間距1_ch.Checked = Acdr.Item("L_1_2")
            中間距1_ch.Checked = Acdr.Item("L_2_2")
            大間距1_ch.Checked = Acdr.Item("L_3_2")
        End If
        Access1.Close()
        下拉表單資料載入()
        未審核_rb.Checked = True
        未審核_rb_Click(未審核_rb, EventArgs.Empty)
        Set_清單2()
        Set_清單3()
        Set_清單4()
        PA47 = gUserName    'the signed-in user's superiors
        Set_主管清單()
        作業狀態()
        Timer1.Enabled = True
        請購單申請_SizeChanged(Me, EventArgs.Empty)
    End Sub

    Private Sub 請購單申請_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Timer1.Enabled = False
        H(201) = False
        虛擬桌面開啟()
    End Sub

    Private Sub 請購單申請_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        清單字體大小調整()
        For Each g As DataGridView In {未核准_dgv, 已核准_dgv, 作廢清單_dgv, 請購明細_dgv, 物料清單_dgv, 物料規格_dgv}
            g.RowsDefaultCellStyle.Font = New Font("微軟正黑體", HX_VALMELOR_ERP_SYS.字體_NUD.Value)
        Next
    End Sub

    ''' <summary>
    ''' Turning Enabled off and on restarts the main form's Windows Forms timer from zero, so any
    ''' mouse move counts as activity; key presses below do the same.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    Private Sub 登入閒置控制_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>閃燈_lb blinks while a requisition is open and not yet finished.</summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' 申請完成_bt is enabled only for an open pending requisition, so the label blinks only then;
        ' in any other state it is forced hidden.
        If 請購單號_tb.Text <> "" And 申請完成_bt.Enabled Then
            閃燈_lb.Visible = Not 閃燈_lb.Visible
        Else
            閃燈_lb.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The lists and lines are rebuilt after the language reload, because the line grid is read
    ''' through column names held in 表頭.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs) Handles 語轉扭_bt.Click
        介面 = "H201"
        語言轉換讀取()
        Set_清單2()
        Set_清單3()
        Set_清單4()
        Set_請購單清單()
    End Sub

    Private Sub 重新整理_bt_Click(sender As Object, e As EventArgs) Handles 重新整理_bt.Click
        Set_清單2()
        Set_清單3()
        Set_清單4()
        Set_請購單清單()
    End Sub

#Region "清單切換與選取"
    ''' <summary>
    ''' One handler serves all three radio buttons. Clearing 請購單號_tb also fires its TextChanged
    ''' handler, so a requisition from one list never stays editable after a switch.
    ''' </summary>
    Private Sub 未審核_rb_Click(sender As Object, e As EventArgs) Handles 未審核_rb.Click, 已審核_rb.Click, 已作廢_rb.Click
        未審核_lb.Visible = 未審核_rb.Checked
        未核准_dgv.Visible = 未審核_rb.Checked
        已審核_lb.Visible = 已審核_rb.Checked
        已核准_dgv.Visible = 已審核_rb.Checked
        已作廢_lb.Visible = 已作廢_rb.Checked
        作廢清單_dgv.Visible = 已作廢_rb.Checked
        請購單號_tb.Text = ""
        申請人_tb.Text = ""
        項次_tb.Text = ""
        請購明細_dgv.DataSource = Nothing
        作業狀態()
    End Sub

    ''' <summary>Opens a requisition of any list: header, contract parts and lines.</summary>
    Private Sub 開啟請購單(ByVal 清單 As DataGridView, ByVal 列 As Integer)
        請購單號_tb.Text = 清單.Item(0, 列).Value.ToString
        申請人_tb.Text = 清單.Item(1, 列).Value.ToString
        ' For an empty or non-date cell, the application date keeps its value and the need date
        ' shows blank through the custom format " ".
        If IsDate(清單.Item(2, 列).Value.ToString) Then 申請日期_dtp.Value = CDate(清單.Item(2, 列).Value.ToString)
        If IsDate(清單.Item(5, 列).Value.ToString) Then
            需求日期_dtp.Format = DateTimePickerFormat.Short
            需求日期_dtp.Value = CDate(清單.Item(5, 列).Value.ToString)
        Else
            需求日期_dtp.Format = DateTimePickerFormat.Custom
            需求日期_dtp.CustomFormat = " "
        End If
        合約號_tb.Text = 清單.Item(6, 列).Value.ToString
        備註_tb.Text = 清單.Item("備註", 列).Value.ToString
        合約編號_cb.Text = 清單.Item("乙方", 列).Value.ToString
        合約編號1_tb.Text = 清單.Item("甲方", 列).Value.ToString
        合約編號2_tb.Text = 清單.Item("立約日", 列).Value.ToString
        合約編號3_tb.Text = 清單.Item("序號", 列).Value.ToString
        ' The lines must load before the warehouse is taken from the first line's column named by
        ' 表頭(17), 用途 by default. When that text matches an item the combo selects it, which runs
        ' 指定倉庫_cb_SelectedIndexChanged and fills 倉庫編號_tb for 新增_bt_Click.
        Set_請購單清單()
        If 請購明細_dgv.Rows.Count > 0 Then 指定倉庫_cb.Text = 請購明細_dgv.Rows(0).Cells(表頭(17)).Value.ToString
        作業狀態()
    End Sub

    ''' <summary>
    ''' A header click gives RowIndex -1 and is ignored; the three list grids differ only in the
    ''' grid passed to 開啟請購單.
    ''' </summary>
    Private Sub 未核准_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 未核准_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        開啟請購單(未核准_dgv, e.RowIndex)
    End Sub

    Private Sub 已核准_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 已核准_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        開啟請購單(已核准_dgv, e.RowIndex)
    End Sub

    Private Sub 作廢清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 作廢清單_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        開啟請購單(作廢清單_dgv, e.RowIndex)
    End Sub

    Private Sub 請購單號_tb_TextChanged(sender As Object, e As EventArgs) Handles 請購單號_tb.TextChanged
        作業狀態()
    End Sub

    ''' <summary>
    ''' Column 1 holds the line number that 刪除請購單上點選資料_bt uses.
    ''' </summary>
    Private Sub 請購明細_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 請購明細_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        項次_tb.Text = 請購明細_dgv.Item(1, e.RowIndex).Value.ToString
        PA1 = 請購明細_dgv.Rows(e.RowIndex).Cells("群組碼").Value.ToString
        PA2 = 請購明細_dgv.Rows(e.RowIndex).Cells("群組原則").Value.ToString
        顯示物料圖()
    End Sub

    ''' <summary>
    ''' All rows are read and the last one with a picture wins. When none has a picture, the box
    ''' keeps the previous image.
    ''' </summary>
    Private Sub 顯示物料圖()
        SQL_跨介面共用.SQL_物料圖庫_圖檔讀取()
        While dr.Read
            ' The MemoryStream is left open, as Image.FromStream needs for as long as the image is
            ' used.
            If Not IsDBNull(dr.Item("圖檔")) Then 物料圖_pb.Image = Image.FromStream(New MemoryStream(CType(dr.Item("圖檔"), Byte())))
        End While
        conn.Close()
        物料圖_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    Private Sub 物料圖_pb_Click(sender As Object, e As EventArgs) Handles 物料圖_pb.Click
        If IsNothing(物料圖_pb.Image) = False Then
            全域變數.圖片傳遞 = 物料圖_pb.Image
            My.Forms.圖片放大視窗.ShowDialog()
        End If
    End Sub

    Private Sub 指定倉庫_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 指定倉庫_cb.SelectedIndexChanged
        PA6 = 指定倉庫_cb.Text
        SQL_跨介面共用.SQL_指定倉儲_資料讀取()
        If dr.Read Then
            倉庫級別_tb.Text = dr.Item("倉級").ToString
            倉庫編號_tb.Text = dr.Item("倉名編號").ToString
        End If
        conn.Close()
    End Sub

    ''' <summary>The blank custom format shows no date until the picker is first opened.</summary>
    Private Sub 需求日期_dtp_MouseDown(sender As Object, e As MouseEventArgs) Handles 需求日期_dtp.MouseDown
        需求日期_dtp.Format = DateTimePickerFormat.Short
        需求日期_dtp.CustomFormat = Nothing
    End Sub
#End Region

#Region "物料選擇"
    Private Sub 群組編碼_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 群組編碼_cb.SelectedIndexChanged
        群組碼_tb.Text = 群組編碼_cb.Text
        PA1 = 群組編碼_cb.Text
        SQL_跨介面共用.SQL_建築物料請購單申請_物料清單一()
        Set_物料清單()
    End Sub

    ''' <summary>
    ''' Setting 群組編碼_cb.Text to a listed code selects it, and that combo's handler then loads the
    ''' material list.
    ''' </summary>
    Private Sub 新群組1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 新群組1_cb.SelectedIndexChanged
        PA = 新群組1_cb.Text
        SQL_群組碼_語轉_選擇()
        If dr.Read Then
            群組編碼_cb.Text = dr.Item("群組碼").ToString
        End If
        conn.Close()
        PA = ""
    End Sub

    ''' <summary>
    ''' The second rule list is refilled for the chosen prefix, and materials are listed by the
    ''' prefix alone.
    ''' </summary>
    Private Sub 物料原則一_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 物料原則一_cb.SelectedIndexChanged
        PA9 = 物料原則一_cb.Text
        SQL_跨介面共用.SQL_料號原則中段_下拉清單()
        物料原則二_cb.Items.Clear()
        While dr.Read
            物料原則二_cb.Items.Add(dr("原則中段"))
        End While
        conn.Close()
        PA1 = 物料原則一_cb.Text
        SQL_跨介面共用.SQL_建築物料請購單申請_物料清單二()
        Set_物料清單()
    End Sub

    Private Sub 物料原則二_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 物料原則二_cb.SelectedIndexChanged
        ' Segments AB and 12 give the filter AB-12.
        PA1 = 物料原則一_cb.Text & "-" & 物料原則二_cb.Text
        SQL_跨介面共用.SQL_建築物料請購單申請_物料清單二()
        Set_物料清單()
    End Sub

    Private Sub 搜尋_bt_Click(sender As Object, e As EventArgs) Handles 搜尋_bt.Click
        PA = 料號_tb.Text
        SQL_跨介面共用.SQL_建築物料請購單申請_物料清單三()
        Set_物料清單()
    End Sub

    ''' <summary>Shows the picture, reads the spec layout of the rule and fills the spec grid.</summary>
    Private Sub 物料清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料清單_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        PA1 = 物料清單_dgv.Rows(e.RowIndex).Cells("群組碼").Value.ToString
        PA2 = 物料清單_dgv.Rows(e.RowIndex).Cells("料號原則").Value.ToString
        物料單位 = 物料清單_dgv.Rows(e.RowIndex).Cells(5).Value.ToString
        物料原則 = PA2
        物料群組 = PA1
        顯示物料圖()
        PA = PA2
        ' KKK2 is cleared first, so when no rule row is read Set_物料規格 shows an empty grid and not
        ' the previous material's specs.
        KKK2 = ""
        SQL_跨介面共用.SQL_建築物料請購單申請_物料規格讀取()
        If dr.Read Then
            KKK2 = dr("規格庫編號").ToString
            PA3 = dr("規格庫抬頭指定").ToString
            PA4 = dr("群組碼").ToString
        End If
        conn.Close()
        ' This lookup runs even when no rule row was read, and PA3 then keeps its earlier value.
        ' AAA1 to AAA8 keep their old texts when no label row is read.
        SQL_跨介面共用.SQL_規格庫抬頭讀取()
        If dr.Read Then
            AAA1 = dr("A1") : AAA2 = dr("A2") : AAA3 = dr("A3") : AAA4 = dr("A4")
            AAA5 = dr("A5") : AAA6 = dr("A6") : AAA7 = dr("A7") : AAA8 = dr("A8")
        End If
        conn.Close()
        Set_物料規格()
    End Sub

    ''' <summary>Picks the part number and shows its stock, maximum stock and the amount that can still be applied for.</summary>
    Private Sub 物料規格_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料規格_dgv.CellClick
        ' Nomor_Bagian is hidden in the grid but is still read here as the part number.
        If e.RowIndex = -1 Then Exit Sub
        料號_tb.Text = 物料規格_dgv.Rows(e.RowIndex).Cells("Nomor_Bagian").Value.ToString
        PA3 = 料號_tb.Text
        SQL_跨介面共用.SQL_建築物料請購單申請_物料狀況查詢()
        ' 入庫 120 and 出庫 45 give a stock of 75, and with 最高庫存量 100 the remaining 可申請 is 25. A stock
        ' of 130 gives Max(0, -30) = 0.
        If dr.Read Then
            庫存量_tb.Text = Val(dr("入庫").ToString) - Val(dr("出庫").ToString)
            最大庫存量_tb.Text = Val(dr("最高庫存量").ToString)
        Else
            庫存量_tb.Text = "0"
            最大庫存量_tb.Text = "0"
        End If
        conn.Close()
        可申請_tb.Text = Math.Max(0, Val(最大庫存量_tb.Text) - Val(庫存量_tb.Text))
    End Sub

    ''' <summary>The requested amounts typed into the spec grid must be numbers; a row with an amount above 0 is added by 新增_bt.</summary>
    Private Sub 物料規格_dgv_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles 物料規格_dgv.CellEnter
        ' Each cell entry checks every row. "abc" shows 對話框(0) and becomes 0, while an empty cell
        ' becomes 0 without a message.
        For j As Integer = 0 To 物料規格_dgv.Rows.Count - 1
            Dim 數 As Object = 物料規格_dgv.Rows(j).Cells("申請數 Terapkan").Value
            If Not IsNumeric(數) Then
                If Convert.ToString(數) <> "" Then MsgBox(對話框(0))
                物料規格_dgv.Rows(j).Cells("申請數 Terapkan").Value = 0
            End If
        Next
    End Sub

    ''' <summary>A part with a maximum stock cannot be applied for above that maximum less the stock.</summary>
    Private Sub 申請數_nud_ValueChanged(sender As Object, e As EventArgs) Handles 申請數_nud.ValueChanged
        ' A maximum of 0 or empty means no limit. With 可申請 25, entering 30 warns and resets to 0;
        ' that reset raises the event again, but 0 passes.
        If Val(最大庫存量_tb.Text) > 0 And 申請數_nud.Value > Val(可申請_tb.Text) Then
            MsgBox(對話框(1) & 可申請_tb.Text & 對話框(2))
            申請數_nud.Value = 0
        End If
    End Sub
#End Region

#Region "請購單作業"
    ''' <summary>
    ''' Numbers from PR-&lt;DTP1&gt;-001 upward are tried, and the first that the lookup does not
    ''' read is returned: with -001 and -002 taken this gives -003. With all 999 taken the result is
    ''' an empty string.
    ''' </summary>
    Private Function 新請購單號() As String
        Set_日期格式轉換()
        For n As Integer = 1 To 999
            PA1 = "PR-" & DTP1 & "-" & Format(n, "000")
            SQL_請採購系統管理.SQL_請購單控制表_單號查詢()
            Dim 已有 As Boolean = dr.Read
            conn.Close()
            If Not 已有 Then Return PA1
        Next
        Return ""
    End Function

    ''' <summary>Creates the header of a new requisition from the contract, dates and remark on screen.</summary>
    Private Sub 開立建築物料請購單_bt_Click(sender As Object, e As EventArgs) Handles 開立建築物料請購單_bt.Click
        If 需求日期_dtp.CustomFormat = " " Or 指定倉庫_cb.Text = "" Then
            MsgBox(對話框(3))
            Exit Sub
        End If
        PA1 = 新請購單號()
        ' A missing contract number is built from its parts when 合約編號1_tb is filled: MIVETRO, X1,
        ' D and 07 give "MIVETRO-X1 D-07".
        If 合約號_tb.Text = "" And 合約編號1_tb.Text <> "" Then
            合約號_tb.Text = 合約編號_cb.Text & "-" & 合約編號1_tb.Text & " " & 合約編號2_tb.Text & "-" & 合約編號3_tb.Text
        End If
        PA2 = 合約號_tb.Text
        PA3 = 備註_tb.Text
        PA4 = 合約編號_cb.Text
        PA5 = 合約編號1_tb.Text
        PA6 = 合約編號2_tb.Text
        PA7 = 合約編號3_tb.Text
        ' PA1 keeps the new number and is shown only after the list switch below has cleared
        ' 請購單號_tb.
        SQL_請採購系統管理.SQL_請購單控制表_新增()
        conn.Close()
        未審核_rb.Checked = True
        未審核_rb_Click(未審核_rb, EventArgs.Empty)
        請購單號_tb.Text = PA1
        申請人_tb.Text = gUserName
        申請日期_dtp.Value = Today
        Set_請購單清單()
        Set_清單2()
        作業狀態()
    End Sub

    ''' <summary>Adds the spec rows that have an amount, or else the part in 料號_tb with 申請數_nud.</summary>
    Private Sub 新增_bt_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        If 請購單號_tb.Text = "" Or 倉庫編號_tb.Text = "" Then
            MsgBox(對話框(3))
            Exit Sub
        End If
        Dim 料號清單 As New List(Of String), 數量清單 As New List(Of Double)
        ' Val of a non-number gives 0, so rows with such an amount are skipped.
        For j As Integer = 0 To 物料規格_dgv.Rows.Count - 1
            If Val(物料規格_dgv.Rows(j).Cells("申請數 Terapkan").Value.ToString) > 0 Then
                料號清單.Add(物料規格_dgv.Rows(j).Cells("Nomor_Bagian").Value.ToString)
                數量清單.Add(Val(物料規格_dgv.Rows(j).Cells("申請數 Terapkan").Value.ToString))
            End If
        Next
        ' The part in 料號_tb with 申請數_nud is used only when no grid row had an amount.
        If 料號清單.Count = 0 And 料號_tb.Text <> "" And 申請數_nud.Value > 0 Then
            料號清單.Add(料號_tb.Text)
            數量清單.Add(申請數_nud.Value)
        End If
        If 料號清單.Count = 0 Then
            MsgBox(對話框(4))
            Exit Sub
        End If
        ' Numbering continues from the lines shown: with 3 lines the new ones become 04 and 05.
        Dim 項次 As Integer = 請購明細_dgv.Rows.Count
        For k As Integer = 0 To 料號清單.Count - 1
            項次 += 1
            PA1 = 請購單號_tb.Text
            PA2 = Format(項次, "00")
            PA3 = 料號清單(k)
            PA4 = 物料群組
            PA5 = 物料原則
            NU1 = 數量清單(k)
            PA6 = 物料單位
            PA7 = ""
            PA8 = 倉庫編號_tb.Text
            SQL_請採購系統管理.SQL_請購單明細表_新增()
            conn.Close()
        Next
        申請數_nud.Value = 0
        Set_物料規格()
        Set_請購單清單()
    End Sub

    Private Sub 刪除請購單上點選資料_bt_Click(sender As Object, e As EventArgs) Handles 刪除請購單上點選資料_bt.Click
        If 請購單號_tb.Text = "" Or 項次_tb.Text = "" Then
            MsgBox(對話框(4))
            Exit Sub
        End If
        PA1 = 請購單號_tb.Text
        PA2 = 項次_tb.Text
        SQL_跨介面共用.SQL_請購單明細表_指定刪除()
        conn.Close()
        ' The grid still shows the old lines. Going upward, with 02 deleted from 01 to 04, 03
        ' becomes 02 before 04 becomes 03, so no step takes a number still in use.
        For i As Integer = 0 To 請購明細_dgv.Rows.Count - 1
            Dim 舊項次 As String = 請購明細_dgv.Rows(i).Cells(1).Value.ToString
            If Val(舊項次) > Val(項次_tb.Text) Then
                PA = Format(Val(舊項次) - 1, "00")
                PA1 = 請購單號_tb.Text
                PA2 = 舊項次
                SQL_跨介面共用.SQL_請購單明細表_項次修改()
                conn.Close()
            End If
        Next
        項次_tb.Text = ""
        Set_請購單清單()
    End Sub

    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If 請購單號_tb.Text = "" Then Exit Sub
        If MsgBox(對話框(5) & 請購單號_tb.Text, MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        PA1 = 請購單號_tb.Text
        SQL_請採購系統管理.SQL_請購單控制表_刪除()
        conn.Close()
        請購單號_tb.Text = ""
        請購明細_dgv.DataSource = Nothing
        Set_清單2()
    End Sub

    ''' <summary>Copies the open requisition, lines included, into a new pending requisition of the user.</summary>
    Private Sub 複製_bt_Click(sender As Object, e As EventArgs) Handles 複製_bt.Click
        If 請購單號_tb.Text = "" Then Exit Sub
        PA = 請購單號_tb.Text
        ' PA is restored from 原單號 after 新請購單號, so the line copy gets the source number whatever
        ' the number search left in PA.
        Dim 原單號 As String = PA
        PA1 = 新請購單號()
        PA = 原單號
        PA2 = 合約號_tb.Text
        PA3 = 備註_tb.Text
        PA4 = 合約編號_cb.Text
        PA5 = 合約編號1_tb.Text
        PA6 = 合約編號2_tb.Text
        PA7 = 合約編號3_tb.Text
        SQL_請採購系統管理.SQL_請購單控制表_新增()
        conn.Close()
        SQL_請採購系統管理.SQL_請購單明細表_複製()
        conn.Close()
        未審核_rb.Checked = True
        未審核_rb_Click(未審核_rb, EventArgs.Empty)
        請購單號_tb.Text = PA1
        申請人_tb.Text = gUserName
        申請日期_dtp.Value = Today
        Set_請購單清單()
        Set_清單2()
        MsgBox(對話框(6) & PA1)
    End Sub

    ''' <summary>Saves the header and the edited lines, then closes the requisition on screen; it waits in 未核准 for approval.</summary>
    Private Sub 申請完成_bt_Click(sender As Object, e As EventArgs) Handles 申請完成_bt.Click
        If 請購單號_tb.Text = "" Then Exit Sub
        If 請購明細_dgv.Rows.Count = 0 Then
            MsgBox(對話框(4))
            Exit Sub
        End If
        Set_日期格式轉換()
        PA1 = 請購單號_tb.Text
        PA2 = 合約號_tb.Text
        PA3 = 備註_tb.Text
        SQL_請採購系統管理.SQL_請購單控制表_修改()
        conn.Close()
        ' Each line is saved through the columns named by 表頭(14), 表頭(15) and 表頭(16) (備註, 數量 and 單位
        ' by default) and keyed by column 1. A quantity that is not a number is saved as 0.
        For i As Integer = 0 To 請購明細_dgv.Rows.Count - 1
            PA1 = 請購明細_dgv.Rows(i).Cells(表頭(14)).Value.ToString
            NU1 = Val(請購明細_dgv.Rows(i).Cells(表頭(15)).Value.ToString)
            PA2 = 請購明細_dgv.Rows(i).Cells(表頭(16)).Value.ToString
            PA3 = 倉庫編號_tb.Text
            PA4 = 請購單號_tb.Text
            PA5 = 請購明細_dgv.Rows(i).Cells(1).Value.ToString
            SQL_跨介面共用.SQL_建築物料請購單申請_存檔()
            conn.Close()
        Next
        MsgBox(對話框(7) & 請購單號_tb.Text)
        請購單號_tb.Text = ""
        請購明細_dgv.DataSource = Nothing
        Set_清單2()
    End Sub
#End Region

#Region "間距與詳細資料"
    ''' <summary>
    ''' The list is reloaded because the combined text has replaced the single parts in the grid.
    ''' </summary>
    Private Sub 詳細資料2_ch_Click(sender As Object, e As EventArgs) Handles 詳細資料2_ch.Click
        Set_請購單清單()
    End Sub

    ''' <summary>
    ''' The three boxes act as one choice: the clicked box ends checked even if it was already
    ''' checked, and exactly one spacing setting is saved before the reload.
    ''' </summary>
    Private Sub 小間距_ch_Click(sender As Object, e As EventArgs) Handles 小間距_ch.Click, 中間距_ch.Click, 大間距_ch.Click
        小間距_ch.Checked = sender Is 小間距_ch
        中間距_ch.Checked = sender Is 中間距_ch
        大間距_ch.Checked = sender Is 大間距_ch
        If 小間距_ch.Checked Then MyModule1.間距設定存檔_1()
        If 中間距_ch.Checked Then MyModule1.間距設定存檔_2()
        If 大間距_ch.Checked Then MyModule1.間距設定存檔_3()
        Set_請購單清單()
    End Sub

    Private Sub 小間距1_ch_Click(sender As Object, e As EventArgs) Handles 小間距1_ch.Click, 中間距1_ch.Click, 大間距1_ch.Click
        小間距1_ch.Checked = sender Is 小間距1_ch
        中間距1_ch.Checked = sender Is 中間距1_ch
        大間距1_ch.Checked = sender Is 大間距1_ch
        If 小間距1_ch.Checked Then MyModule1.間距設定存檔_4()
        If 中間距1_ch.Checked Then MyModule1.間距設定存檔_5()
        If 大間距1_ch.Checked Then MyModule1.間距設定存檔_6()
        Set_物料規格()
    End Sub
#End Region
End Class
