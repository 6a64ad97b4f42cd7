' Drives the contract quotation form: loading fills many dropdowns and grids from SQL helper calls
' that leave results in shared fields, and each loader closes `conn` once it has read them. `Load`
' sets the window and permissions and records baseline layout coordinates. `Shown` loads the data,
' then `預設資料` resets the inputs. `SizeChanged` keeps those coordinates current and reapplies
' fonts. Mouse and key events restart the main window's idle timer.
Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the five DataSets backs one installment grid, from ds7 for 第1期 to ds11 for 第5期. They
    ''' are cleared, not replaced, whenever a grid is unbound.
    ''' </summary>
    Private ReadOnly ds7 As DataSet
    Private ReadOnly ds8 As DataSet
    Private ReadOnly ds9 As DataSet
    Private ReadOnly ds10 As DataSet
    Private ReadOnly ds11 As DataSet

    ''' <summary>
    ''' The grid is unbound and ds11 cleared first, because `Fill` appends rows to a table it has
    ''' already filled. The column indexes below assume the query returns at least six columns.
    ''' Columns 0 and 1 are hidden, and only columns 3 and 4 stay editable.
    ''' </summary>
    Private Sub Set_合約明細5()
        第5期_dgv.DataSource = Nothing
        ds11.Clear()
        第5期_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        第5期_dgv.ColumnHeadersHeight = 25
        第5期_dgv.AllowUserToAddRows = False
        SQL_業務系統管理.SQL_合約明細讀取()
        da.Fill(ds11)
        第5期_dgv.DataSource = ds11.Tables(0)
        conn.Close()
        第5期_dgv.Columns(0).Visible = False
        第5期_dgv.Columns(1).Visible = False
        第5期_dgv.Columns(2).FillWeight = 20
        第5期_dgv.Columns(3).FillWeight = 140
        第5期_dgv.Columns(4).FillWeight = 20
        第5期_dgv.Columns(5).FillWeight = 50
        第5期_dgv.Columns(2).ReadOnly = True
        第5期_dgv.Columns(5).ReadOnly = True
        第5期_dgv.Columns(2).DefaultCellStyle.Format = "#,##0"
        第5期_dgv.Columns(4).DefaultCellStyle.Format = "#,##0.00"
        第5期_dgv.Columns(5).DefaultCellStyle.Format = "#,##0"
        第5期_dgv.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        第5期_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
    End Sub
    ''' <summary>
    ''' Every dropdown loader below follows the same pattern: it empties the items, adds one column
    ''' from each returned row, then closes `conn`.
    ''' </summary>
    Private Sub 係數表下拉清單1()
        SQL_業務系統管理.SQL_合約係數表下拉1()
        係數項目_cb.Items.Clear()
        Do While dr.Read = True
            係數項目_cb.Items.Add(dr.Item("項目"))
        Loop
        conn.Close()
    End Sub
    Private Sub 係數表下拉清單2()
        SQL_業務系統管理.SQL_合約係數表下拉2()
        係數單位_cb.Items.Clear()
        Do While dr.Read = True
            係數單位_cb.Items.Add(dr.Item("單位"))
        Loop
        conn.Close()
    End Sub
    ''' <summary>
    ''' `PA` must hold the current contract number before the query call. The query reads it from
    ''' that shared field, not from a parameter.
    ''' </summary>
    Private Sub 合約試算分下拉清單()
        PA = 合約編號_tb.Text
        SQL_業務系統管理.SQL_合約試算分表查詢()
        試算表_cb.Items.Clear()
        Do While dr.Read = True
            試算表_cb.Items.Add(dr.Item("試算表"))
        Loop
        conn.Close()
    End Sub
    ''' <summary>
    ''' Both `PA` and `PA2` are set before the query, from the contract number and table number
    ''' boxes.
    ''' </summary>
    Private Sub 合約試算控制下拉清單()
        PA = 合約編號_tb.Text
        PA2 = 表號_tb.Text
        SQL_業務系統管理.SQL_合約試算控制表查詢()
        樓層_迴路_cb.Items.Clear()
        Do While dr.Read = True
            樓層_迴路_cb.Items.Add(dr.Item("樓層/迴路"))
        Loop
        conn.Close()
    End Sub
    Private Sub 群組碼_cb_語轉_下拉表單資料載入()
        SQL_倉儲系統管理.SQL_群組碼_語轉_下拉清單()
        新群組1_cb.Items.Clear()
        Do While dr.Read = True
            新群組1_cb.Items.Add(dr.Item("群組"))
        Loop
        conn.Close()
    End Sub
    Private Sub 群組編碼_cb_下拉表單資料載入()
        SQL_跨介面共用.SQL_群組碼_下拉清單()
        群組編碼_cb.Items.Clear()
        Do While dr.Read = True
            群組編碼_cb.Items.Add(dr.Item("群組碼"))
        Loop
        conn.Close()
    End Sub
    Private Sub 合約種類下拉清單讀取()
        SQL_業務系統管理.SQL_合約種類讀取()
        合約種類_cb.Items.Clear()
        Do While dr.Read = True
            合約種類_cb.Items.Add(dr.Item("中"))
        Loop
        conn.Close()
    End Sub
    Private Sub 客戶名稱下拉清單讀取()
        SQL_業務系統管理.SQL_客戶名稱讀取()
        客戶名稱_tb.Items.Clear()
        Do While dr.Read = True
            客戶名稱_tb.Items.Add(dr.Item("客戶名稱"))
        Loop
        conn.Close()
    End Sub
    Private Sub 我司負責人下拉清單讀取()
        SQL_業務系統管理.SQL負責人B讀取()
        負責人_B_cb.Items.Clear()
        Do While dr.Read = True
            負責人_B_cb.Items.Add(dr.Item("負責人B"))
        Loop
        conn.Close()
    End Sub
    ''' <summary>
    ''' Each of the three combos starts with a blank item, so a user can pick "no selection". They
    ''' then all get the same column from every row.
    ''' </summary>
    Private Sub 甲方條件下拉清單讀取()
        SQL_業務系統管理.SQL合約條件讀取()
        合約編號1_cb.Items.Clear()
        合約編號1_cb.Items.Add("")
        合約編號2_cb.Items.Clear()
        合約編號2_cb.Items.Add("")
        甲方_cb.Items.Clear()
        甲方_cb.Items.Add("")
        Do While dr.Read = True
            合約編號1_cb.Items.Add(dr.Item("約號甲方"))
            合約編號2_cb.Items.Add(dr.Item("約號甲方"))
            甲方_cb.Items.Add(dr.Item("約號甲方"))
        Loop
        conn.Close()
    End Sub
    ''' <summary>
    ''' Restores a blank new contract. The five payment percentages add up to 100 (30+40+20+5+5).
    ''' The contract type, customer and owner lists are then reloaded, and every installment grid is
    ''' emptied. Setting `SelectedIndex` to 0 needs at least one contract type row; on an empty
    ''' combo it raises ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub 預設資料()
        合約種類_cb.Text = ""
        合約種類_tb.Text = ""
        客戶名稱_tb.Text = ""
        負責人_A_cb.Text = ""
        工程地點_tb.Text = ""
        客戶地址_tb.Text = ""
        工程名稱_中_tb.Text = ""
        工程名稱_英_tb.Text = ""
        負責人_B_cb.Text = ""
        CH2.Checked = True
        立約日期_dtp.Value = Today
        我司地址_tb.Text = "Example Business Park Block 7, Floor 2, Sample District, Sample City"
        廠區_中文_tb.Text = ""
        NUD3.Value = 0
        工程款1_nud.Value = 30
        工程款2_nud.Value = 40
        工程款3_nud.Value = 20
        工程款4_nud.Value = 5
        工程款5_nud.Value = 5
        工期_nud.Value = 180
        最高扣款_英_bt.Text = "5 (five)%."
        逾期_bt.Text = "0.0005% (萬分之五)"
        頁數_bt.Text = "16"
        最高扣款_bt.Text = "5% (百分之五)"
        逾期_英_bt.Text = "0.0005% (null point null null null five percent)"
        Set_合約清單()
        合約種類下拉清單讀取()
        客戶名稱下拉清單讀取()
        我司負責人下拉清單讀取()
        合約種類_cb.SelectedIndex = 0
        第1期_dgv.DataSource = Nothing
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
    ''' Works like `預設資料`, but leaves the customer name, customer address and contract type input
    ''' alone, and also resets `最末頁_cb`.
    ''' </summary>
    Private Sub 預設資料1()
        工程地點_tb.Text = ""
        工程名稱_中_tb.Text = ""
        工程名稱_英_tb.Text = ""
        負責人_B_cb.Text = ""
        CH2.Checked = True
        立約日期_dtp.Value = Today
        我司地址_tb.Text = "Example Business Park Block 7, Floor 2, Sample District, Sample City"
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
        ' The contract type text is saved before the reload, because the reload clears the combo's
        ' items.
        Dim 原合約種類 As String = 合約種類_cb.Text
        Set_合約清單()
        合約種類下拉清單讀取()
        客戶名稱下拉清單讀取()
        我司負責人下拉清單讀取()
        ' `FindStringExact` returns -1 when the saved text is gone. For example, if the saved type
        ' now sits at index 3, the selection goes back to 3. If it is missing, index 0 is used.
        Dim 原位置 As Integer = 合約種類_cb.FindStringExact(原合約種類)
        合約種類_cb.SelectedIndex = If(原位置 >= 0, 原位置, 0)
        第1期_dgv.DataSource = Nothing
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
    ''' Restricted controls depend on the login level number: above 5, contract stop and delete are
    ''' disabled. Above 3, the currency checkboxes are hidden. So level 4 can delete but cannot see
    ''' currencies, and level 6 gets both restrictions. `CInt` throws if the level text is not
    ''' numeric.
    ''' </summary>
    Private Sub 合約報價單_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = HX_VALMELOR_ERP_SYS
        WindowState = FormWindowState.Maximized
        AutoScroll = True
        介面 = "H401"
        語言轉換讀取()
        ' With `KeyPreview` on, the form's `KeyPress` handler runs even while a child control has
        ' focus. This lets typing anywhere reset the idle timer.
        KeyPreview = True
        合約編號2_tb.Enabled = False
        合約編號3_tb.Enabled = False
        CH1.Checked = False
        CH2.Checked = True
        NUD1.Enabled = False
        NUD3.Enabled = True
        合約_lb.Text = "合約"
        小間距_ch.Checked = True
        視窗1_pl.Visible = False
        視窗2_pl.Visible = False
        視窗3_pl.Visible = False
        視窗4_pl.Visible = False
        直接輸入_ch.Checked = True
        物料_p.Visible = False
        BOM_p.Visible = True
        合約_p.Visible = False
        使用計算機_ch.Checked = False
        SQL2 = ""
        ' Mono generates a bound list's columns again when its handle is made (its page first shown),
        ' which would undo the formatting done after binding, so these lists' handles are made first.
        For Each 清單 As DataGridView In {報價明細表_dgv, 報價係數_dgv, 報價係數1_dgv, 試算表_dgv}
            清單.Handle.ToString()
        Next
        If CInt(登入人級別) > 5 Then
            合約停止_ch.Enabled = False
            刪除合約_bt.Enabled = False
        Else
            合約停止_ch.Enabled = True
            刪除合約_bt.Enabled = True
        End If
        縮放1_bt.PerformClick()
        物料清單_dgv.BringToFront()
        Panel1.SendToBack()
        縮放_bt.PerformClick()
        不再動作1 = True
        ' These are baseline positions and sizes, taken after the zoom buttons have run.
        ' `SizeChanged` refreshes them later.
        A1 = 空間1.Location.X
        A2 = 錨點1.Location.X
        B2 = 空間2.Location.Y
        A3 = 空間2.Size.Width
        B3 = 空間2.Size.Height
        AA1 = 合約_dgv.Location.X
        AA2 = 錨點2.Location.X
        BB2 = 空間3.Location.Y
        AA3 = 空間3.Size.Width
        BB3 = 空間3.Size.Height
        OX1 = 報價係數_dgv.Size.Width
        OY1 = 報價係數_dgv.Size.Height
        OY2 = 報價明細表_dgv.Size.Height
        中文大寫3_ch.Checked = False
        中文小寫3_ch.Checked = True
        ' The combo gets 21 items: a blank, then the numerals one to twenty. This makes each
        ' item's index equal to its numeral, for example index 5 is 五.
        ITEM4_cb.Items.Clear()
        ITEM4_cb.Items.Add("")
        ITEM4_cb.Items.Add("一")
        ITEM4_cb.Items.Add("二")
        ITEM4_cb.Items.Add("三")
        ITEM4_cb.Items.Add("四")
        ITEM4_cb.Items.Add("五")
        ITEM4_cb.Items.Add("六")
        ITEM4_cb.Items.Add("七")
        ITEM4_cb.Items.Add("八")
        ITEM4_cb.Items.Add("九")
        ITEM4_cb.Items.Add("十")
        ITEM4_cb.Items.Add("十一")
        ITEM4_cb.Items.Add("十二")
        ITEM4_cb.Items.Add("十三")
        ITEM4_cb.Items.Add("十四")
        ITEM4_cb.Items.Add("十五")
        ITEM4_cb.Items.Add("十六")
        ITEM4_cb.Items.Add("十七")
        ITEM4_cb.Items.Add("十八")
        ITEM4_cb.Items.Add("十九")
        ITEM4_cb.Items.Add("二十")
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
        未折價前_tb.Text = "0"
        報價小計_tb.Text = "0"
        折讓比例_nud.Value = CDec("0")
        歸零位數_nud.Value = CDec("0")
        稅前歸零_ch.Checked = False
        稅後歸零_ch.Checked = False
        歸零數_tb.Visible = False
        ' The first checked currency in this order wins. If none is checked, `幣別` keeps whatever
        ' value it already had.
        If 美金_ch.Checked = True Then
            幣別 = " (USD)"
        ElseIf 台幣_ch.Checked = True Then
            幣別 = " (TWD)"
        ElseIf 人民幣_ch.Checked = True Then
            幣別 = " (RMB)"
        ElseIf 印尼盾_ch.Checked = True Then
            幣別 = " (RP)"
        End If
        If CInt(登入人級別) > 3 Then
            美金_ch.Visible = False
            台幣_ch.Visible = False
            人民幣_ch.Visible = False
            印尼盾_ch.Visible = False
        End If
        合約報價單_Siz()
    End Sub
    ''' <summary>
    ''' The width is recomputed only while the panel or grid is hidden, minus the gap between its
    ''' anchor and its left edge. For example, A1=100, A2=160 and a 800-wide `空間2` give A3=740. The
    ''' heights are stored unchanged.
    ''' </summary>
    Private Sub 合約報價單_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        合約報價單_Siz()
        A1 = 空間1.Location.X
        A2 = 錨點1.Location.X
        B2 = 空間2.Location.Y
        AA1 = 合約_dgv.Location.X
        AA2 = 錨點2.Location.X
        BB2 = 空間3.Location.Y
        If 空間1.Visible = False Then
            A3 = 空間2.Size.Width
            B3 = 空間2.Size.Height
            A3 -= (A2 - A1)
        End If
        If 合約_dgv.Visible = False Then
            AA3 = 空間3.Size.Width
            BB3 = 空間3.Size.Height
            AA3 -= (AA2 - AA1)
        End If
    End Sub
    ''' <summary>
    ''' Runs on `Load` and on every resize, so it applies the shared font adjustment first and then
    ''' gives these grids a fixed 7.6-point row font. This replaces any row font set elsewhere.
    ''' </summary>
    Private Sub 合約報價單_Siz()
        MyModule1.清單字體大小調整()
        合約_dgv.RowsDefaultCellStyle.Font = New Drawing.Font("微軟正黑體", 7.6F)
        合約1_dgv.RowsDefaultCellStyle.Font = New Drawing.Font("微軟正黑體", 7.6F)
        報價係數_dgv.RowsDefaultCellStyle.Font = New Drawing.Font("微軟正黑體", 7.6F)
        報價總表_dgv.RowsDefaultCellStyle.Font = New Drawing.Font("微軟正黑體", 7.6F)
        報價明細表_dgv.RowsDefaultCellStyle.Font = New Drawing.Font("微軟正黑體", 7.6F)
        BOM表控制_dgv.RowsDefaultCellStyle.Font = New Drawing.Font("微軟正黑體", 7.6F)
        BOM表明細_dgv.RowsDefaultCellStyle.Font = New Drawing.Font("微軟正黑體", 7.6F)
        報價明細表1_dgv.RowsDefaultCellStyle.Font = New Drawing.Font("微軟正黑體", 7.6F)
        報價明細表2_dgv.RowsDefaultCellStyle.Font = New Drawing.Font("微軟正黑體", 7.6F)
    End Sub
    ''' <summary>
    ''' The order matters at the end: `PA` is set to the template key right before `Set_合約範例` reads
    ''' it. `預設資料` runs after the data loads and reloads the contract list and dropdowns again.
    ''' </summary>
    Private Sub 合約報價單_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Set_合約清單1()
        Set_合約清單()
        群組碼_cb_語轉_下拉表單資料載入()
        群組編碼_cb_下拉表單資料載入()
        係數表下拉清單1()
        係數表下拉清單2()
        甲方條件下拉清單讀取()
        Set_BOM表控制()
        新群組1_cb.SelectedIndex = 0
        PA = "範本"
        Set_合約範例()
        預設資料()
        Set_合約文件圖庫資料庫狀態()
    End Sub
    ''' <summary>
    ''' The main window is returned to normal size when this maximized child closes.
    ''' </summary>
    Private Sub 合約報價單_Closing(sender As Object, e As EventArgs) Handles Me.FormClosing
        HX_VALMELOR_ERP_SYS.WindowState = FormWindowState.Normal
        MyModule1.虛擬桌面開啟()
    End Sub
    ''' <summary>
    ''' `MouseMove` fires only while the pointer is over the form's own surface, not over its child
    ''' controls. Turning the timer off and back on restarts its interval from zero.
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
End Class
