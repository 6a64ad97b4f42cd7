Partial Class 合約報價單
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        ds4 = New DataSet
        ds5 = New DataSet
        ds6 = New DataSet
        ds7 = New DataSet
        ds8 = New DataSet
        ds9 = New DataSet
        ds10 = New DataSet
        ds11 = New DataSet
        ds12 = New DataSet
        ds13 = New DataSet
        ds14 = New DataSet
        ds15 = New DataSet
        ds16 = New DataSet
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        InitializeComponentPart1()
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart1()
        Me.Y_2_tb = New System.Windows.Forms.TextBox()
        Me.X_2_tb = New System.Windows.Forms.TextBox()
        Me.空間2 = New System.Windows.Forms.Panel()
        Me.合約停止_ch = New System.Windows.Forms.CheckBox()
        Me.列印成EXCEL_bt = New System.Windows.Forms.Button()
        Me.工材分離_ch = New System.Windows.Forms.CheckBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.合約編號清單_bt = New System.Windows.Forms.Button()
        Me.工程期1_ch = New System.Windows.Forms.ComboBox()
        Me.縮放_bt = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.合約編號_tb = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.建立合約資料_tc = New System.Windows.Forms.TabPage()
        Me.新增資料1_bt = New System.Windows.Forms.Button()
        Me.排序1_bt = New System.Windows.Forms.Button()
        Me.總表選擇刪除_bt = New System.Windows.Forms.Button()
        Me.總表編輯_bt = New System.Windows.Forms.Button()
        Me.報價總表存檔_bt = New System.Windows.Forms.Button()
        Me.錨點2 = New System.Windows.Forms.TextBox()
        Me.縮放1_bt = New System.Windows.Forms.Button()
        Me.空間3 = New System.Windows.Forms.Panel()
        Me.視窗2_pl = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.報價明細表1_dgv = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.等於_bt = New System.Windows.Forms.Button()
        Me.NUD_03 = New System.Windows.Forms.NumericUpDown()
        Me.清除_bt = New System.Windows.Forms.Button()
        Me.NUD_01 = New System.Windows.Forms.NumericUpDown()
        Me.小數點_bt = New System.Windows.Forms.Button()
        Me.倒退_bt = New System.Windows.Forms.Button()
        Me.計算1_ch = New System.Windows.Forms.ComboBox()
        Me.b0_bt = New System.Windows.Forms.Button()
        Me.Y_3_tb = New System.Windows.Forms.TextBox()
        Me.b9_bt = New System.Windows.Forms.Button()
        Me.NUD_02 = New System.Windows.Forms.NumericUpDown()
        Me.b8_bt = New System.Windows.Forms.Button()
        Me.X_3_tb = New System.Windows.Forms.TextBox()
        Me.b7_bt = New System.Windows.Forms.Button()
        Me.b6_bt = New System.Windows.Forms.Button()
        Me.選擇_lb = New System.Windows.Forms.Label()
        Me.b5_bt = New System.Windows.Forms.Button()
        Me.b4_bt = New System.Windows.Forms.Button()
        Me.b3_bt = New System.Windows.Forms.Button()
        Me.b2_bt = New System.Windows.Forms.Button()
        Me.b1_bt = New System.Windows.Forms.Button()
        Me.除_bt = New System.Windows.Forms.Button()
        Me.乘_bt = New System.Windows.Forms.Button()
        Me.減_bt = New System.Windows.Forms.Button()
        Me.加_bt = New System.Windows.Forms.Button()
        Me.座標_lb = New System.Windows.Forms.Label()
        Me.結果_tb = New System.Windows.Forms.TextBox()
        Me.文字資料輸入1_bt = New System.Windows.Forms.Button()
        Me.計算式_tb = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.數值1_tb = New System.Windows.Forms.TextBox()
        Me.數值2_tb = New System.Windows.Forms.TextBox()
        Me.選擇項_tb = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.合計項_cb = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.單位_tb = New System.Windows.Forms.TextBox()
        Me.備註_tb = New System.Windows.Forms.TextBox()
        Me.內容_tb = New System.Windows.Forms.TextBox()
        Me.數字1_ch = New System.Windows.Forms.CheckBox()
        Me.中文小寫1_ch = New System.Windows.Forms.CheckBox()
        Me.中文大寫1_ch = New System.Windows.Forms.CheckBox()
        Me.ITEM1_cb = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CanceL2_bt = New System.Windows.Forms.Button()
        Me.報價總表_dgv = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label379 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.工程期_ch = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.最末頁_cb = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.合約編號3_tb = New System.Windows.Forms.TextBox()
        Me.合約編號2_tb = New System.Windows.Forms.TextBox()
        Me.明細選項_bt = New System.Windows.Forms.TextBox()
        Me.合約編號1_tb = New System.Windows.Forms.TextBox()
        Me.刪除資料_bt = New System.Windows.Forms.Button()
        Me.合約編號_cb = New System.Windows.Forms.ComboBox()
        Me.新增資料_bt = New System.Windows.Forms.Button()
        Me.自動讀取_bt = New System.Windows.Forms.Button()
        Me.Label397 = New System.Windows.Forms.Label()
        Me.手動輸入_bt = New System.Windows.Forms.Button()
        Me.金額6_und = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.工程款6_nud = New System.Windows.Forms.NumericUpDown()
        Me.最高扣款_bt = New System.Windows.Forms.TextBox()
        Me.合約種類_tb = New System.Windows.Forms.TextBox()
        Me.NUD2 = New System.Windows.Forms.NumericUpDown()
        Me.NUD1 = New System.Windows.Forms.NumericUpDown()
        Me.Label372 = New System.Windows.Forms.Label()
        Me.Label394 = New System.Windows.Forms.Label()
        Me.客戶名稱_tb = New System.Windows.Forms.ComboBox()
        Me.Label396 = New System.Windows.Forms.Label()
        Me.Label373 = New System.Windows.Forms.Label()
        Me.NUD3 = New System.Windows.Forms.NumericUpDown()
        Me.Label374 = New System.Windows.Forms.Label()
        Me.合約種類_cb = New System.Windows.Forms.ComboBox()
        Me.Label375 = New System.Windows.Forms.Label()
        Me.逾期_bt = New System.Windows.Forms.TextBox()
        Me.工程名稱_中_tb = New System.Windows.Forms.TextBox()
        Me.Label395 = New System.Windows.Forms.Label()
        Me.客戶地址_tb = New System.Windows.Forms.TextBox()
        Me.Label393 = New System.Windows.Forms.Label()
        Me.金額5_und = New System.Windows.Forms.NumericUpDown()
        Me.Label380 = New System.Windows.Forms.Label()
        Me.工程地點_tb = New System.Windows.Forms.TextBox()
        Me.Label406 = New System.Windows.Forms.Label()
        Me.金額4_und = New System.Windows.Forms.NumericUpDown()
        Me.逾期_英_bt = New System.Windows.Forms.TextBox()
        Me.Label376 = New System.Windows.Forms.Label()
        Me.合約1_dgv = New System.Windows.Forms.DataGridView()
        Me.合約_ch = New System.Windows.Forms.CheckBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.合約編號2_cb = New System.Windows.Forms.ComboBox()
        Me.合約編號_1_tb = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.關鍵字搜尋1_tb = New System.Windows.Forms.TextBox()
        Me.查詢1_bt = New System.Windows.Forms.Button()
        Me.詳細資料_ch = New System.Windows.Forms.CheckBox()
        Me.詳細資料1_ch = New System.Windows.Forms.CheckBox()
        Me.詳細資料2_ch = New System.Windows.Forms.CheckBox()
        Me.全部取消_bt = New System.Windows.Forms.Button()
        Me.全部選擇_bt = New System.Windows.Forms.Button()
        Me.選取資料新增到明細表_bt = New System.Windows.Forms.Button()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.詳細資料3_ch = New System.Windows.Forms.CheckBox()
        Me.發送_bt = New System.Windows.Forms.Button()
        Me.主管_dgv = New System.Windows.Forms.DataGridView()
        Me.轉移_ch = New System.Windows.Forms.CheckBox()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.折讓比例_nud = New System.Windows.Forms.NumericUpDown()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.報價小計_tb = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.報價說明_tb = New System.Windows.Forms.TextBox()
        Me.未折價前_tb = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.歸零位數_nud = New System.Windows.Forms.NumericUpDown()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.稅後歸零_ch = New System.Windows.Forms.CheckBox()
        Me.稅前歸零_ch = New System.Windows.Forms.CheckBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.甲方_cb = New System.Windows.Forms.ComboBox()
        Me.折價計算_bt = New System.Windows.Forms.Button()
        Me.歸零數_tb = New System.Windows.Forms.TextBox()
        Me.印尼盾_ch = New System.Windows.Forms.CheckBox()
        Me.人民幣_ch = New System.Windows.Forms.CheckBox()
        Me.美金_ch = New System.Windows.Forms.CheckBox()
        Me.台幣_ch = New System.Windows.Forms.CheckBox()
        Me.存檔_bt = New System.Windows.Forms.Button()
        Me.使用計算機_ch = New System.Windows.Forms.CheckBox()
        Me.直接輸入_ch = New System.Windows.Forms.CheckBox()
        Me.材料加入1_bt = New System.Windows.Forms.Button()
        Me.修改樓層_迴圈_bt = New System.Windows.Forms.Button()
        Me.新增物件_bt = New System.Windows.Forms.Button()
        Me.料號_lb = New System.Windows.Forms.Label()
        Me.樓層_迴路_cb = New System.Windows.Forms.ComboBox()
        Me.料號1_tb = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.修改試算表名稱_bt = New System.Windows.Forms.Button()
        Me.新增試算表_bt = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.試算表_cb = New System.Windows.Forms.ComboBox()
        Me.試算表_dgv = New System.Windows.Forms.DataGridView()
        Me.物料圖_pb = New System.Windows.Forms.PictureBox()
        Me.空間1 = New System.Windows.Forms.Panel()
        Me.群組編碼_lb = New System.Windows.Forms.Label()
        Me.搜尋_bt = New System.Windows.Forms.Button()
        Me.小間距_ch = New System.Windows.Forms.CheckBox()
        Me.中間距_ch = New System.Windows.Forms.CheckBox()
        Me.新群組1_cb = New System.Windows.Forms.ComboBox()
        Me.物料規格_dgv = New System.Windows.Forms.DataGridView()
        Me.大間距_ch = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.選擇項3_tb = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.選擇項2_tb = New System.Windows.Forms.TextBox()
        Me.DGV位置2 = New System.Windows.Forms.NumericUpDown()
        Me.DGV位置1 = New System.Windows.Forms.NumericUpDown()
        Me.明細表流水_tb = New System.Windows.Forms.TextBox()
        Me.總表流水_tb = New System.Windows.Forms.TextBox()
        Me.係數合約號_tb = New System.Windows.Forms.TextBox()
        Me.係數流水號_tb = New System.Windows.Forms.TextBox()
        Me.群組編碼_cb = New System.Windows.Forms.ComboBox()
        Me.語言_dgv = New System.Windows.Forms.DataGridView()
        Me.存檔比較_dgv = New System.Windows.Forms.DataGridView()
        Me.範例文本_dgv = New System.Windows.Forms.DataGridView()
        Me.群組碼_tb = New System.Windows.Forms.TextBox()
        Me.表號_tb = New System.Windows.Forms.TextBox()
        Me.表頭_tb = New System.Windows.Forms.TextBox()
        Me.試算控制表_dgv = New System.Windows.Forms.DataGridView()
        Me.物料清單_dgv = New System.Windows.Forms.DataGridView()
        Me.錨點1 = New System.Windows.Forms.TextBox()
        Me.總表範例_bt = New System.Windows.Forms.Button()
        Me.鍵盤鎖定1_ch = New System.Windows.Forms.CheckBox()
        Me.連動編號_tb = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.數量_tb = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.合約改版_bt = New System.Windows.Forms.Button()
        Me.視窗4_pl = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.CanceL4_bt = New System.Windows.Forms.Button()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.合約編號3_n_tb = New System.Windows.Forms.TextBox()
        Me.工期_nud = New System.Windows.Forms.NumericUpDown()
        Me.金額3_und = New System.Windows.Forms.NumericUpDown()
        Me.最高扣款_英_bt = New System.Windows.Forms.TextBox()
        Me.Label414 = New System.Windows.Forms.Label()
        Me.Label391 = New System.Windows.Forms.Label()
        Me.金額2_und = New System.Windows.Forms.NumericUpDown()
        Me.Label403 = New System.Windows.Forms.Label()
        Me.選擇公司_cb = New System.Windows.Forms.ComboBox()
        Me.負責人_B_cb = New System.Windows.Forms.ComboBox()
        Me.金額1_und = New System.Windows.Forms.NumericUpDown()
        Me.Label407 = New System.Windows.Forms.Label()
        Me.立約日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Label410 = New System.Windows.Forms.Label()
        Me.工程款5_nud = New System.Windows.Forms.NumericUpDown()
        Me.Label408 = New System.Windows.Forms.Label()
        Me.Label377 = New System.Windows.Forms.Label()
        Me.Label405 = New System.Windows.Forms.Label()
        Me.工程款4_nud = New System.Windows.Forms.NumericUpDown()
        Me.減價_bt = New System.Windows.Forms.TextBox()
        Me.頁數_bt = New System.Windows.Forms.TextBox()
        Me.Label409 = New System.Windows.Forms.Label()
        Me.Label399 = New System.Windows.Forms.Label()
        Me.負責人_A_cb = New System.Windows.Forms.ComboBox()
        Me.我司地址_tb = New System.Windows.Forms.TextBox()
        Me.工程名稱_英_tb = New System.Windows.Forms.TextBox()
        Me.工程款3_nud = New System.Windows.Forms.NumericUpDown()
        Me.Label404 = New System.Windows.Forms.Label()
        Me.Label413 = New System.Windows.Forms.Label()
        Me.Label412 = New System.Windows.Forms.Label()
        Me.Label400 = New System.Windows.Forms.Label()
        Me.工程款1_nud = New System.Windows.Forms.NumericUpDown()
        Me.Label378 = New System.Windows.Forms.Label()
        Me.廠區_中文_tb = New System.Windows.Forms.TextBox()
        Me.工程款2_nud = New System.Windows.Forms.NumericUpDown()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label382 = New System.Windows.Forms.Label()
        Me.稅額顯示_lb = New System.Windows.Forms.Label()
        Me.CH2 = New System.Windows.Forms.CheckBox()
        Me.CH1 = New System.Windows.Forms.CheckBox()
        Me.Label402 = New System.Windows.Forms.Label()
        Me.Label392 = New System.Windows.Forms.Label()
        Me.Label381 = New System.Windows.Forms.Label()
        Me.Label386 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.第1期_dgv = New System.Windows.Forms.DataGridView()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.第2期_dgv = New System.Windows.Forms.DataGridView()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.第3期_dgv = New System.Windows.Forms.DataGridView()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.第4期_dgv = New System.Windows.Forms.DataGridView()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.第5期_dgv = New System.Windows.Forms.DataGridView()
        Me.Label388 = New System.Windows.Forms.Label()
        Me.Label387 = New System.Windows.Forms.Label()
        Me.Label390 = New System.Windows.Forms.Label()
        Me.Label389 = New System.Windows.Forms.Label()
        Me.Label411 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.查詢_bt = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.關鍵字搜尋_tb = New System.Windows.Forms.TextBox()
        Me.刪除合約_bt = New System.Windows.Forms.Button()
        Me.合約_dgv = New System.Windows.Forms.DataGridView()
        Me.存檔_tb = New System.Windows.Forms.Button()
        Me.工程合約報價明細_tc = New System.Windows.Forms.TabPage()
        Me.規格顯示修改_bt = New System.Windows.Forms.Button()
        Me.單位2_tb = New System.Windows.Forms.TextBox()
        Me.工資_ch = New System.Windows.Forms.CheckBox()
        Me.材料_ch = New System.Windows.Forms.CheckBox()
        Me.ITEM3_cb = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.申請數_nud = New System.Windows.Forms.NumericUpDown()
        Me.申請數_lb = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.料號_tb = New System.Windows.Forms.TextBox()
        Me.修改明細表上的材料指定_bt = New System.Windows.Forms.Button()
        Me.選擇材料新增到明細表_bt = New System.Windows.Forms.Button()
        Me.新增資料2_bt = New System.Windows.Forms.Button()
        Me.總表選擇刪除1_bt = New System.Windows.Forms.Button()
        Me.明細表編輯_bt = New System.Windows.Forms.Button()
        Me.報價明細表存檔_bt = New System.Windows.Forms.Button()
        Me.排序2_bt = New System.Windows.Forms.Button()
        Me.視窗1_pl = New System.Windows.Forms.Panel()
        Me.物料群組_Panel = New System.Windows.Forms.Panel()
        Me.複製係數範本_tb = New System.Windows.Forms.Button()
        Me.係數項目新增_bt = New System.Windows.Forms.Button()
        Me.係數項目刪除_bt = New System.Windows.Forms.Button()
        Me.係數項目修改_bt = New System.Windows.Forms.Button()
        Me.係數單位_cb = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.係數項目_cb = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.係數_nup = New System.Windows.Forms.NumericUpDown()
        Me.Cancel1_bt = New System.Windows.Forms.Button()
        Me.合約_lb = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.係數範本_tb = New System.Windows.Forms.Button()
        Me.報價係數_dgv = New System.Windows.Forms.DataGridView()
        Me.報價單立約日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.報價單合約編號_tb = New System.Windows.Forms.TextBox()
        Me.報價工程名稱_英_tb = New System.Windows.Forms.TextBox()
        Me.報價工程名稱_中_tb = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.報價單客戶名稱_cb = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.編輯係數_bt = New System.Windows.Forms.Button()
        Me.報價明細表_dgv = New System.Windows.Forms.DataGridView()
        Me.利潤表_ch = New System.Windows.Forms.CheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.物料圖1_pb = New System.Windows.Forms.PictureBox()
        Me.工程合約試算表_tc = New System.Windows.Forms.TabPage()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.刪除1_bt = New System.Windows.Forms.Button()
        Me.係數_nud = New System.Windows.Forms.NumericUpDown()
        Me.合約編號2_n_tb = New System.Windows.Forms.TextBox()
        Me.合約編號1_n_tb = New System.Windows.Forms.TextBox()
        Me.合約編號_n_cb = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.合約編號3_o_tb = New System.Windows.Forms.TextBox()
        Me.合約編號2_o_tb = New System.Windows.Forms.TextBox()
        Me.合約編號1_o_tb = New System.Windows.Forms.TextBox()
        Me.合約編號_o_cb = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.複製轉移_bt = New System.Windows.Forms.Button()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.歷史單價_tb = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.最後採購日_tb = New System.Windows.Forms.TextBox()
        Me.帶上歷史單價_ch = New System.Windows.Forms.CheckBox()
        Me.縮放2_bt = New System.Windows.Forms.Button()
        Me.視窗3_pl = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.報價係數1_dgv = New System.Windows.Forms.DataGridView()
        Me.座標1_lb = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.鍵盤鎖定2_ch = New System.Windows.Forms.CheckBox()
        Me.等於1_bt = New System.Windows.Forms.Button()
        Me.NUD_06 = New System.Windows.Forms.NumericUpDown()
        Me.清除1_bt = New System.Windows.Forms.Button()
        Me.NUD_04 = New System.Windows.Forms.NumericUpDown()
        Me.小數點1_bt = New System.Windows.Forms.Button()
        Me.倒退1_bt = New System.Windows.Forms.Button()
        Me.計算2_ch = New System.Windows.Forms.ComboBox()
        Me.A0_bt = New System.Windows.Forms.Button()
        Me.A9_bt = New System.Windows.Forms.Button()
        Me.NUD_05 = New System.Windows.Forms.NumericUpDown()
        Me.A8_bt = New System.Windows.Forms.Button()
        Me.A7_bt = New System.Windows.Forms.Button()
        Me.A6_bt = New System.Windows.Forms.Button()
        Me.選擇1_lb = New System.Windows.Forms.Label()
        Me.A5_bt = New System.Windows.Forms.Button()
        Me.A4_bt = New System.Windows.Forms.Button()
        Me.A3_bt = New System.Windows.Forms.Button()
        Me.A2_bt = New System.Windows.Forms.Button()
        Me.A1_bt = New System.Windows.Forms.Button()
        Me.除1_bt = New System.Windows.Forms.Button()
        Me.乘1_bt = New System.Windows.Forms.Button()
        Me.減1_bt = New System.Windows.Forms.Button()
        Me.加1_bt = New System.Windows.Forms.Button()
        Me.文字資料輸入2_bt = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.選擇項1_tb = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.合計項1_cb = New System.Windows.Forms.ComboBox()
        Me.單位1_tb = New System.Windows.Forms.TextBox()
        Me.備註1_tb = New System.Windows.Forms.TextBox()
        Me.內容1_tb = New System.Windows.Forms.TextBox()
        Me.數字2_ch = New System.Windows.Forms.CheckBox()
        Me.中文小寫2_ch = New System.Windows.Forms.CheckBox()
        Me.中文大寫2_ch = New System.Windows.Forms.CheckBox()
        Me.ITEM2_cb = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.結果1_tb = New System.Windows.Forms.TextBox()
        Me.計算式1_tb = New System.Windows.Forms.TextBox()
        Me.數值3_tb = New System.Windows.Forms.TextBox()
        Me.數值4_tb = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.CanceL3_bt = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.合約編號1_cb = New System.Windows.Forms.ComboBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.物料_ch = New System.Windows.Forms.CheckBox()
        Me.BOM_ch = New System.Windows.Forms.CheckBox()
        Me.BOM_p = New System.Windows.Forms.Panel()
        Me.物料_p = New System.Windows.Forms.Panel()
        Me.BOM表明細_dgv = New System.Windows.Forms.DataGridView()
        Me.BOM表控制_dgv = New System.Windows.Forms.DataGridView()
        Me.項目流水_tb = New System.Windows.Forms.TextBox()
        Me.中文小寫3_ch = New System.Windows.Forms.CheckBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.主項目_tb = New System.Windows.Forms.TextBox()
        Me.中文大寫3_ch = New System.Windows.Forms.CheckBox()
        Me.ITEM4_cb = New System.Windows.Forms.ComboBox()
        Me.BOM新增到明細表_bt = New System.Windows.Forms.Button()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.利潤比1_tb = New System.Windows.Forms.TextBox()
        Me.預估利潤_tb = New System.Windows.Forms.TextBox()
        Me.預估材料總報價_tb = New System.Windows.Forms.TextBox()
        Me.預估工資總報價_tb = New System.Windows.Forms.TextBox()
        Me.預估材料總成本_tb = New System.Windows.Forms.TextBox()
        Me.預估工資總成本_tb = New System.Windows.Forms.TextBox()
        Me.利潤比3_tb = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.總報價_tb = New System.Windows.Forms.TextBox()
        Me.總成本_tb = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.利潤比2_tb = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.利潤比4_tb = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.彙總存檔_bt = New System.Windows.Forms.Button()
        Me.查閱文件_bt = New System.Windows.Forms.Button()
        Me.改版_ch = New System.Windows.Forms.CheckBox()
        Me.新建_ch = New System.Windows.Forms.CheckBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.啟用批量選擇_ch = New System.Windows.Forms.CheckBox()
        Me.圖庫清單_dgv = New System.Windows.Forms.DataGridView()
        Me.合約_p = New System.Windows.Forms.Panel()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.報價明細表2_dgv = New System.Windows.Forms.DataGridView()
        CType(Me.合約_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.報價明細表1_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.金額6_und, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.工程款6_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.金額5_und, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.金額4_und, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.工期_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.金額3_und, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.金額2_und, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.金額1_und, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.工程款5_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.工程款4_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.工程款3_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.工程款1_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.工程款2_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.第1期_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.第2期_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.第3期_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.第4期_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.第5期_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.報價總表_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.歸零位數_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.折讓比例_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.報價係數1_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.係數_nup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.報價係數_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.報價明細表_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.申請數_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.物料圖1_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.係數_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.試算表_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.物料圖_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.主管_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖庫清單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV位置2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV位置1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.存檔比較_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.範例文本_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.試算控制表_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BOM表明細_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BOM表控制_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.報價明細表2_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.合約1_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.物料規格_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.物料清單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.空間2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.建立合約資料_tc.SuspendLayout()
        Me.視窗2_pl.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.空間3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.工程合約報價明細_tc.SuspendLayout()
        Me.視窗3_pl.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.視窗1_pl.SuspendLayout()
        Me.物料群組_Panel.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.工程合約試算表_tc.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.空間1.SuspendLayout()
        Me.BOM_p.SuspendLayout()
        Me.合約_p.SuspendLayout()
        Me.物料_p.SuspendLayout()
        Me.視窗4_pl.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.空間1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.空間1.Location = New System.Drawing.Point(0, 0)
        Me.空間1.Name = "空間1"
        Me.空間1.Size = New System.Drawing.Size(480, 1041)
        Me.空間1.TabIndex = 2000
        Me.錨點1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.錨點1.TabStop = False
        Me.錨點1.Location = New System.Drawing.Point(481, 0)
        Me.錨點1.Name = "錨點1"
        Me.錨點1.Size = New System.Drawing.Size(3, 23)
        Me.錨點1.TabIndex = 2001
        Me.空間2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.空間2.Location = New System.Drawing.Point(485, 0)
        Me.空間2.Name = "空間2"
        Me.空間2.Size = New System.Drawing.Size(1429, 1041)
        Me.空間2.TabIndex = 2002
        Me.物料_ch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.物料_ch.BackgroundImage = My.Resources.Resources.BADD02
        Me.物料_ch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.物料_ch.Location = New System.Drawing.Point(1560, 5)
        Me.物料_ch.Name = "物料_ch"
        Me.物料_ch.Size = New System.Drawing.Size(59, 20)
        Me.物料_ch.TabIndex = 2003
        Me.物料_ch.Text = "           "
        Me.存檔_tb.Location = New System.Drawing.Point(251, 38)
        Me.存檔_tb.Name = "存檔_tb"
        Me.存檔_tb.Size = New System.Drawing.Size(60, 24)
        Me.存檔_tb.TabIndex = 2004
        Me.存檔_tb.Text = "存檔"
        Me.存檔_tb.UseVisualStyleBackColor = True
        Me.刪除合約_bt.Location = New System.Drawing.Point(314, 38)
        Me.刪除合約_bt.Name = "刪除合約_bt"
        Me.刪除合約_bt.Size = New System.Drawing.Size(75, 24)
        Me.刪除合約_bt.TabIndex = 2005
        Me.刪除合約_bt.Text = "刪除合約"
        Me.刪除合約_bt.UseVisualStyleBackColor = True
        Me.合約改版_bt.Location = New System.Drawing.Point(392, 38)
        Me.合約改版_bt.Name = "合約改版_bt"
        Me.合約改版_bt.Size = New System.Drawing.Size(75, 24)
        Me.合約改版_bt.TabIndex = 2006
        Me.合約改版_bt.Text = "合約改版"
        Me.合約改版_bt.UseVisualStyleBackColor = True
        Me.列印成EXCEL_bt.Location = New System.Drawing.Point(918, 5)
        Me.列印成EXCEL_bt.Name = "列印成EXCEL_bt"
        Me.列印成EXCEL_bt.Size = New System.Drawing.Size(100, 24)
        Me.列印成EXCEL_bt.TabIndex = 2007
        Me.列印成EXCEL_bt.Text = "列印成EXCEL"
        Me.列印成EXCEL_bt.UseVisualStyleBackColor = True
        Me.查閱文件_bt.Location = New System.Drawing.Point(1021, 5)
        Me.查閱文件_bt.Name = "查閱文件_bt"
        Me.查閱文件_bt.Size = New System.Drawing.Size(75, 24)
        Me.查閱文件_bt.TabIndex = 2008
        Me.查閱文件_bt.Text = "查閱文件"
        Me.查閱文件_bt.UseVisualStyleBackColor = True
        Me.彙總存檔_bt.Location = New System.Drawing.Point(1099, 5)
        Me.彙總存檔_bt.Name = "彙總存檔_bt"
        Me.彙總存檔_bt.Size = New System.Drawing.Size(75, 24)
        Me.彙總存檔_bt.TabIndex = 2009
        Me.彙總存檔_bt.Text = "彙總存檔"
        Me.彙總存檔_bt.UseVisualStyleBackColor = True
        Me.視窗4_pl.BackColor = System.Drawing.Color.White
        Me.視窗4_pl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.視窗4_pl.Location = New System.Drawing.Point(700, 200)
        Me.視窗4_pl.Name = "視窗4_pl"
        Me.視窗4_pl.Size = New System.Drawing.Size(332, 222)
        Me.視窗4_pl.TabIndex = 2010
        Me.BOM_p.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BOM_p.Location = New System.Drawing.Point(0, 0)
        Me.BOM_p.Name = "BOM_p"
        Me.BOM_p.Size = New System.Drawing.Size(480, 1041)
        Me.BOM_p.TabIndex = 2011
        Me.合約_p.Dock = System.Windows.Forms.DockStyle.Fill
        Me.合約_p.Location = New System.Drawing.Point(0, 0)
        Me.合約_p.Name = "合約_p"
        Me.合約_p.Size = New System.Drawing.Size(480, 1041)
        Me.合約_p.TabIndex = 2012
        Me.物料_p.Dock = System.Windows.Forms.DockStyle.Fill
        Me.物料_p.Location = New System.Drawing.Point(0, 0)
        Me.物料_p.Name = "物料_p"
        Me.物料_p.Size = New System.Drawing.Size(480, 1041)
        Me.物料_p.TabIndex = 2013
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(3, 8)
        Me.Label53.Name = "Label53"
        Me.Label53.TabIndex = 2014
        Me.Label53.Text = "ITEM"
        Me.ITEM4_cb.Location = New System.Drawing.Point(40, 4)
        Me.ITEM4_cb.Name = "ITEM4_cb"
        Me.ITEM4_cb.Size = New System.Drawing.Size(60, 24)
        Me.ITEM4_cb.TabIndex = 2015
        Me.中文大寫3_ch.AutoSize = True
        Me.中文大寫3_ch.Location = New System.Drawing.Point(105, 6)
        Me.中文大寫3_ch.Name = "中文大寫3_ch"
        Me.中文大寫3_ch.TabIndex = 2016
        Me.中文大寫3_ch.Text = "中文大寫"
        Me.中文大寫3_ch.UseVisualStyleBackColor = True
        Me.中文小寫3_ch.AutoSize = True
        Me.中文小寫3_ch.Location = New System.Drawing.Point(185, 6)
        Me.中文小寫3_ch.Name = "中文小寫3_ch"
        Me.中文小寫3_ch.TabIndex = 2017
        Me.中文小寫3_ch.Text = "中文小寫"
        Me.中文小寫3_ch.UseVisualStyleBackColor = True
        Me.BOM新增到明細表_bt.Location = New System.Drawing.Point(300, 2)
        Me.BOM新增到明細表_bt.Name = "BOM新增到明細表_bt"
        Me.BOM新增到明細表_bt.Size = New System.Drawing.Size(170, 28)
        Me.BOM新增到明細表_bt.TabIndex = 2018
        Me.BOM新增到明細表_bt.Text = "BOM新增到明細表"
        Me.BOM新增到明細表_bt.UseVisualStyleBackColor = True
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(3, 38)
        Me.Label51.Name = "Label51"
        Me.Label51.TabIndex = 2019
        Me.Label51.Text = "主項目"
        Me.主項目_tb.ReadOnly = True
        Me.主項目_tb.Location = New System.Drawing.Point(52, 35)
        Me.主項目_tb.Name = "主項目_tb"
        Me.主項目_tb.Size = New System.Drawing.Size(250, 23)
        Me.主項目_tb.TabIndex = 2020
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(308, 38)
        Me.Label52.Name = "Label52"
        Me.Label52.TabIndex = 2021
        Me.Label52.Text = "流水號"
        Me.項目流水_tb.ReadOnly = True
        Me.項目流水_tb.Location = New System.Drawing.Point(360, 35)
        Me.項目流水_tb.Name = "項目流水_tb"
        Me.項目流水_tb.Size = New System.Drawing.Size(110, 23)
        Me.項目流水_tb.TabIndex = 2022
        Me.BOM表控制_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BOM表控制_dgv.Location = New System.Drawing.Point(3, 64)
        Me.BOM表控制_dgv.Name = "BOM表控制_dgv"
        Me.BOM表控制_dgv.Size = New System.Drawing.Size(470, 300)
        Me.BOM表控制_dgv.TabIndex = 2023
        Me.BOM表控制_dgv.AllowUserToAddRows = False
        Me.BOM表控制_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.BOM表控制_dgv.BackgroundColor = System.Drawing.Color.White
        Me.BOM表控制_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.BOM表控制_dgv.RowHeadersWidth = 5
        Me.BOM表控制_dgv.RowTemplate.Height = 24
        Me.BOM表明細_dgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BOM表明細_dgv.Location = New System.Drawing.Point(3, 370)
        Me.BOM表明細_dgv.Name = "BOM表明細_dgv"
        Me.BOM表明細_dgv.Size = New System.Drawing.Size(470, 660)
        Me.BOM表明細_dgv.TabIndex = 2024
        Me.BOM表明細_dgv.AllowUserToAddRows = False
        Me.BOM表明細_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.BOM表明細_dgv.BackgroundColor = System.Drawing.Color.White
        Me.BOM表明細_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.BOM表明細_dgv.RowHeadersWidth = 5
        Me.BOM表明細_dgv.RowTemplate.Height = 24
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(3, 8)
        Me.Label75.Name = "Label75"
        Me.Label75.TabIndex = 2025
        Me.Label75.Text = "關鍵字"
        Me.關鍵字搜尋1_tb.Location = New System.Drawing.Point(50, 5)
        Me.關鍵字搜尋1_tb.Name = "關鍵字搜尋1_tb"
        Me.關鍵字搜尋1_tb.Size = New System.Drawing.Size(140, 23)
        Me.關鍵字搜尋1_tb.TabIndex = 2026
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(195, 8)
        Me.Label76.Name = "Label76"
        Me.Label76.TabIndex = 2027
        Me.Label76.Text = "甲方"
        Me.合約編號2_cb.Location = New System.Drawing.Point(228, 4)
        Me.合約編號2_cb.Name = "合約編號2_cb"
        Me.合約編號2_cb.Size = New System.Drawing.Size(80, 24)
        Me.合約編號2_cb.TabIndex = 2028
        Me.查詢1_bt.Location = New System.Drawing.Point(312, 2)
        Me.查詢1_bt.Name = "查詢1_bt"
        Me.查詢1_bt.Size = New System.Drawing.Size(60, 28)
        Me.查詢1_bt.TabIndex = 2029
        Me.查詢1_bt.Text = "查詢"
        Me.查詢1_bt.UseVisualStyleBackColor = True
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(3, 38)
        Me.Label77.Name = "Label77"
        Me.Label77.TabIndex = 2030
        Me.Label77.Text = "合約編號"
        Me.合約編號_1_tb.ReadOnly = True
        Me.合約編號_1_tb.Location = New System.Drawing.Point(60, 35)
        Me.合約編號_1_tb.Name = "合約編號_1_tb"
        Me.合約編號_1_tb.Size = New System.Drawing.Size(250, 23)
        Me.合約編號_1_tb.TabIndex = 2031
        Me.合約1_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.合約1_dgv.Location = New System.Drawing.Point(3, 64)
        Me.合約1_dgv.Name = "合約1_dgv"
        Me.合約1_dgv.Size = New System.Drawing.Size(470, 300)
        Me.合約1_dgv.TabIndex = 2032
        Me.合約1_dgv.AllowUserToAddRows = False
        Me.合約1_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.合約1_dgv.BackgroundColor = System.Drawing.Color.White
        Me.合約1_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.合約1_dgv.RowHeadersWidth = 5
        Me.合約1_dgv.RowTemplate.Height = 24
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(3, 372)
        Me.Label78.Name = "Label78"
        Me.Label78.TabIndex = 2033
        Me.Label78.Text = "報價明細"
        Me.全部選擇_bt.Location = New System.Drawing.Point(70, 367)
        Me.全部選擇_bt.Name = "全部選擇_bt"
        Me.全部選擇_bt.Size = New System.Drawing.Size(80, 28)
        Me.全部選擇_bt.TabIndex = 2034
        Me.全部選擇_bt.Text = "全部選擇"
        Me.全部選擇_bt.UseVisualStyleBackColor = True
        Me.全部取消_bt.Location = New System.Drawing.Point(153, 367)
        Me.全部取消_bt.Name = "全部取消_bt"
        Me.全部取消_bt.Size = New System.Drawing.Size(80, 28)
        Me.全部取消_bt.TabIndex = 2035
        Me.全部取消_bt.Text = "全部取消"
        Me.全部取消_bt.UseVisualStyleBackColor = True
        Me.選取資料新增到明細表_bt.Location = New System.Drawing.Point(236, 367)
        Me.選取資料新增到明細表_bt.Name = "選取資料新增到明細表_bt"
        Me.選取資料新增到明細表_bt.Size = New System.Drawing.Size(190, 28)
        Me.選取資料新增到明細表_bt.TabIndex = 2036
        Me.選取資料新增到明細表_bt.Text = "選取資料新增到明細表"
        Me.選取資料新增到明細表_bt.UseVisualStyleBackColor = True
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(3, 402)
        Me.Label74.Name = "Label74"
        Me.Label74.TabIndex = 2037
        Me.Label74.Text = "顯示"
        Me.詳細資料_ch.AutoSize = True
        Me.詳細資料_ch.Location = New System.Drawing.Point(40, 400)
        Me.詳細資料_ch.Name = "詳細資料_ch"
        Me.詳細資料_ch.TabIndex = 2038
        Me.詳細資料_ch.Text = "單價"
        Me.詳細資料_ch.UseVisualStyleBackColor = True
        Me.詳細資料1_ch.AutoSize = True
        Me.詳細資料1_ch.Location = New System.Drawing.Point(100, 400)
        Me.詳細資料1_ch.Name = "詳細資料1_ch"
        Me.詳細資料1_ch.TabIndex = 2039
        Me.詳細資料1_ch.Text = "工料分析"
        Me.詳細資料1_ch.UseVisualStyleBackColor = True
        Me.詳細資料3_ch.AutoSize = True
        Me.詳細資料3_ch.Location = New System.Drawing.Point(185, 400)
        Me.詳細資料3_ch.Name = "詳細資料3_ch"
        Me.詳細資料3_ch.TabIndex = 2040
        Me.詳細資料3_ch.Text = "規格"
        Me.詳細資料3_ch.UseVisualStyleBackColor = True
        Me.報價明細表2_dgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.報價明細表2_dgv.Location = New System.Drawing.Point(3, 425)
        Me.報價明細表2_dgv.Name = "報價明細表2_dgv"
        Me.報價明細表2_dgv.Size = New System.Drawing.Size(470, 605)
        Me.報價明細表2_dgv.TabIndex = 2041
        Me.報價明細表2_dgv.AllowUserToAddRows = False
        Me.報價明細表2_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.報價明細表2_dgv.BackgroundColor = System.Drawing.Color.White
        Me.報價明細表2_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.報價明細表2_dgv.RowHeadersWidth = 5
        Me.報價明細表2_dgv.RowTemplate.Height = 24
        Me.群組編碼_lb.AutoSize = True
        Me.群組編碼_lb.Location = New System.Drawing.Point(3, 8)
        Me.群組編碼_lb.Name = "群組編碼_lb"
        Me.群組編碼_lb.TabIndex = 2042
        Me.群組編碼_lb.Text = "群組"
        Me.新群組1_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.新群組1_cb.Location = New System.Drawing.Point(40, 4)
        Me.新群組1_cb.Name = "新群組1_cb"
        Me.新群組1_cb.Size = New System.Drawing.Size(200, 24)
        Me.新群組1_cb.TabIndex = 2043
        Me.群組編碼_cb.Location = New System.Drawing.Point(245, 4)
        Me.群組編碼_cb.Name = "群組編碼_cb"
        Me.群組編碼_cb.Size = New System.Drawing.Size(80, 24)
        Me.群組編碼_cb.TabIndex = 2044
        Me.搜尋_bt.Location = New System.Drawing.Point(330, 2)
        Me.搜尋_bt.Name = "搜尋_bt"
        Me.搜尋_bt.Size = New System.Drawing.Size(60, 28)
        Me.搜尋_bt.TabIndex = 2045
        Me.搜尋_bt.Text = "搜尋"
        Me.搜尋_bt.UseVisualStyleBackColor = True
        Me.小間距_ch.AutoSize = True
        Me.小間距_ch.Location = New System.Drawing.Point(3, 34)
        Me.小間距_ch.Name = "小間距_ch"
        Me.小間距_ch.TabIndex = 2046
        Me.小間距_ch.Text = "小間距"
        Me.小間距_ch.UseVisualStyleBackColor = True
        Me.中間距_ch.AutoSize = True
        Me.中間距_ch.Location = New System.Drawing.Point(70, 34)
        Me.中間距_ch.Name = "中間距_ch"
        Me.中間距_ch.TabIndex = 2047
        Me.中間距_ch.Text = "中間距"
        Me.中間距_ch.UseVisualStyleBackColor = True
        Me.大間距_ch.AutoSize = True
        Me.大間距_ch.Location = New System.Drawing.Point(137, 34)
        Me.大間距_ch.Name = "大間距_ch"
        Me.大間距_ch.TabIndex = 2048
        Me.大間距_ch.Text = "大間距"
        Me.大間距_ch.UseVisualStyleBackColor = True
        Me.物料清單_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.物料清單_dgv.Location = New System.Drawing.Point(3, 58)
        Me.物料清單_dgv.Name = "物料清單_dgv"
        AddHandler Me.物料清單_dgv.DataBindingComplete, AddressOf 補圖片欄
        Me.物料清單_dgv.Size = New System.Drawing.Size(470, 480)
        Me.物料清單_dgv.TabIndex = 2049
        Me.物料清單_dgv.AllowUserToAddRows = False
        Me.物料清單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.物料清單_dgv.BackgroundColor = System.Drawing.Color.White
        Me.物料清單_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.物料清單_dgv.RowHeadersWidth = 5
        Me.物料清單_dgv.RowTemplate.Height = 24
        Me.物料規格_dgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.物料規格_dgv.Location = New System.Drawing.Point(3, 542)
        Me.物料規格_dgv.Name = "物料規格_dgv"
        Me.物料規格_dgv.Size = New System.Drawing.Size(470, 488)
        Me.物料規格_dgv.TabIndex = 2050
        Me.物料規格_dgv.AllowUserToAddRows = False
        Me.物料規格_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.物料規格_dgv.BackgroundColor = System.Drawing.Color.White
        Me.物料規格_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.物料規格_dgv.RowHeadersWidth = 5
        Me.物料規格_dgv.RowTemplate.Height = 24
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(1429, 1041)
        Me.TabControl1.TabIndex = 2051
        Me.建立合約資料_tc.AutoScroll = True
        Me.建立合約資料_tc.Location = New System.Drawing.Point(4, 25)
        Me.建立合約資料_tc.Name = "建立合約資料_tc"
        Me.建立合約資料_tc.Size = New System.Drawing.Size(1421, 1012)
        Me.建立合約資料_tc.TabIndex = 2052
        Me.建立合約資料_tc.Text = "工程合約 / 報價總表"
        Me.建立合約資料_tc.Padding = New System.Windows.Forms.Padding(3)
        Me.建立合約資料_tc.UseVisualStyleBackColor = True
        Me.工程合約報價明細_tc.Location = New System.Drawing.Point(4, 25)
        Me.工程合約報價明細_tc.Name = "工程合約報價明細_tc"
        Me.工程合約報價明細_tc.Size = New System.Drawing.Size(1421, 1012)
        Me.工程合約報價明細_tc.TabIndex = 2053
        Me.工程合約報價明細_tc.Text = "報價明細表"
        Me.工程合約報價明細_tc.Padding = New System.Windows.Forms.Padding(3)
        Me.工程合約報價明細_tc.UseVisualStyleBackColor = True
        Me.工程合約試算表_tc.Location = New System.Drawing.Point(4, 25)
        Me.工程合約試算表_tc.Name = "工程合約試算表_tc"
        Me.工程合約試算表_tc.Size = New System.Drawing.Size(1421, 1012)
        Me.工程合約試算表_tc.TabIndex = 2054
        Me.工程合約試算表_tc.Text = "試算表"
        Me.工程合約試算表_tc.Padding = New System.Windows.Forms.Padding(3)
        Me.工程合約試算表_tc.UseVisualStyleBackColor = True
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 2055
        Me.Label7.Text = "關鍵字"
        Me.關鍵字搜尋_tb.Location = New System.Drawing.Point(50, 7)
        Me.關鍵字搜尋_tb.Name = "關鍵字搜尋_tb"
        Me.關鍵字搜尋_tb.Size = New System.Drawing.Size(120, 23)
        Me.關鍵字搜尋_tb.TabIndex = 2056
        Me.查詢_bt.Location = New System.Drawing.Point(173, 5)
        Me.查詢_bt.Name = "查詢_bt"
        Me.查詢_bt.Size = New System.Drawing.Size(55, 28)
        Me.查詢_bt.TabIndex = 2057
        Me.查詢_bt.Text = "查詢"
        Me.查詢_bt.UseVisualStyleBackColor = True
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(232, 10)
        Me.Label40.Name = "Label40"
        Me.Label40.TabIndex = 2058
        Me.Label40.Text = "甲方"
        Me.合約編號1_cb.Location = New System.Drawing.Point(265, 6)
        Me.合約編號1_cb.Name = "合約編號1_cb"
        Me.合約編號1_cb.Size = New System.Drawing.Size(70, 24)
        Me.合約編號1_cb.TabIndex = 2059
        Me.工程期1_ch.Items.AddRange(New Object() {"", "第一期", "第二期", "第三期", "第四期", "第五期", "第六期", "第七期", "第八期", "第九期", "第十期"})
        Me.工程期1_ch.Location = New System.Drawing.Point(338, 6)
        Me.工程期1_ch.Name = "工程期1_ch"
        Me.工程期1_ch.Size = New System.Drawing.Size(80, 24)
        Me.工程期1_ch.TabIndex = 2060
        Me.縮放1_bt.Location = New System.Drawing.Point(422, 5)
        Me.縮放1_bt.Name = "縮放1_bt"
        Me.縮放1_bt.Size = New System.Drawing.Size(70, 28)
        Me.縮放1_bt.TabIndex = 2061
        Me.縮放1_bt.Text = "合約清單"
        Me.縮放1_bt.UseVisualStyleBackColor = True
        Me.縮放2_bt.Location = New System.Drawing.Point(495, 5)
        Me.縮放2_bt.Name = "縮放2_bt"
        Me.縮放2_bt.Size = New System.Drawing.Size(50, 28)
        Me.縮放2_bt.TabIndex = 2062
        Me.縮放2_bt.Text = "放大"
        Me.縮放2_bt.UseVisualStyleBackColor = True
        Me.縮放_bt.Location = New System.Drawing.Point(548, 5)
        Me.縮放_bt.Name = "縮放_bt"
        Me.縮放_bt.Size = New System.Drawing.Size(70, 28)
        Me.縮放_bt.TabIndex = 2063
        Me.縮放_bt.Text = "側邊欄"
        Me.縮放_bt.UseVisualStyleBackColor = True
        Me.合約編號清單_bt.Location = New System.Drawing.Point(622, 5)
        Me.合約編號清單_bt.Name = "合約編號清單_bt"
        Me.合約編號清單_bt.Size = New System.Drawing.Size(120, 28)
        Me.合約編號清單_bt.TabIndex = 2064
        Me.合約編號清單_bt.Text = "合約編號清單"
        Me.合約編號清單_bt.UseVisualStyleBackColor = True
        Me.人民幣_ch.AutoSize = True
        Me.人民幣_ch.Location = New System.Drawing.Point(856, 1)
        Me.人民幣_ch.Name = "人民幣_ch"
        Me.人民幣_ch.TabIndex = 2065
        Me.人民幣_ch.Text = "人民幣"
        Me.人民幣_ch.UseVisualStyleBackColor = True
        Me.印尼盾_ch.AutoSize = True
        Me.印尼盾_ch.Checked = True
        Me.印尼盾_ch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.印尼盾_ch.Location = New System.Drawing.Point(856, 21)
        Me.印尼盾_ch.Name = "印尼盾_ch"
        Me.印尼盾_ch.TabIndex = 2066
        Me.印尼盾_ch.Text = "印尼盾"
        Me.印尼盾_ch.UseVisualStyleBackColor = True
        Me.合約停止_ch.AutoSize = True
        Me.合約停止_ch.Location = New System.Drawing.Point(3, 40)
        Me.合約停止_ch.Name = "合約停止_ch"
        Me.合約停止_ch.TabIndex = 2067
        Me.合約停止_ch.Text = "合約停止"
        Me.合約停止_ch.UseVisualStyleBackColor = True
        Me.工材分離_ch.AutoSize = True
        Me.工材分離_ch.Location = New System.Drawing.Point(80, 40)
        Me.工材分離_ch.Name = "工材分離_ch"
        Me.工材分離_ch.TabIndex = 2068
        Me.工材分離_ch.Text = "工材分離"
        Me.工材分離_ch.UseVisualStyleBackColor = True
        Me.鍵盤鎖定1_ch.AutoSize = True
        Me.鍵盤鎖定1_ch.Location = New System.Drawing.Point(157, 40)
        Me.鍵盤鎖定1_ch.Name = "鍵盤鎖定1_ch"
        Me.鍵盤鎖定1_ch.TabIndex = 2069
        Me.鍵盤鎖定1_ch.Text = "鍵盤鎖定 (F1)"
        Me.鍵盤鎖定1_ch.UseVisualStyleBackColor = True
        Me.新增資料1_bt.Location = New System.Drawing.Point(470, 37)
        Me.新增資料1_bt.Name = "新增資料1_bt"
        Me.新增資料1_bt.Size = New System.Drawing.Size(80, 26)
        Me.新增資料1_bt.TabIndex = 2070
        Me.新增資料1_bt.Text = "新增資料"
        Me.新增資料1_bt.UseVisualStyleBackColor = True
        Me.總表編輯_bt.Location = New System.Drawing.Point(553, 37)
        Me.總表編輯_bt.Name = "總表編輯_bt"
        Me.總表編輯_bt.Size = New System.Drawing.Size(80, 26)
        Me.總表編輯_bt.TabIndex = 2071
        Me.總表編輯_bt.Text = "總表編輯"
        Me.總表編輯_bt.UseVisualStyleBackColor = True
        Me.總表選擇刪除_bt.Location = New System.Drawing.Point(636, 37)
        Me.總表選擇刪除_bt.Name = "總表選擇刪除_bt"
        Me.總表選擇刪除_bt.Size = New System.Drawing.Size(80, 26)
        Me.總表選擇刪除_bt.TabIndex = 2072
        Me.總表選擇刪除_bt.Text = "選擇刪除"
        Me.總表選擇刪除_bt.UseVisualStyleBackColor = True
        Me.排序1_bt.Location = New System.Drawing.Point(719, 37)
        Me.排序1_bt.Name = "排序1_bt"
        Me.排序1_bt.Size = New System.Drawing.Size(60, 26)
        Me.排序1_bt.TabIndex = 2073
        Me.排序1_bt.Text = "排序"
        Me.排序1_bt.UseVisualStyleBackColor = True
        Me.報價總表存檔_bt.Location = New System.Drawing.Point(782, 37)
        Me.報價總表存檔_bt.Name = "報價總表存檔_bt"
        Me.報價總表存檔_bt.Size = New System.Drawing.Size(100, 26)
        Me.報價總表存檔_bt.TabIndex = 2074
        Me.報價總表存檔_bt.Text = "報價總表存檔"
        Me.報價總表存檔_bt.UseVisualStyleBackColor = True
        Me.ProgressBar1.Location = New System.Drawing.Point(888, 40)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(200, 18)
        Me.ProgressBar1.TabIndex = 2075
        Me.歸零數_tb.Visible = False
        Me.歸零數_tb.Location = New System.Drawing.Point(1092, 38)
        Me.歸零數_tb.Name = "歸零數_tb"
        Me.歸零數_tb.Size = New System.Drawing.Size(60, 23)
        Me.歸零數_tb.TabIndex = 2076
        Me.視窗2_pl.BackColor = System.Drawing.Color.White
        Me.視窗2_pl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.視窗2_pl.Location = New System.Drawing.Point(123, 58)
        Me.視窗2_pl.Name = "視窗2_pl"
        Me.視窗2_pl.Size = New System.Drawing.Size(900, 440)
        Me.視窗2_pl.TabIndex = 2077
        Me.合約_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.合約_dgv.Location = New System.Drawing.Point(3, 66)
        Me.合約_dgv.Name = "合約_dgv"
        Me.合約_dgv.Size = New System.Drawing.Size(150, 940)
        Me.合約_dgv.TabIndex = 2078
        Me.合約_dgv.AllowUserToAddRows = False
        Me.合約_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.合約_dgv.BackgroundColor = System.Drawing.Color.White
        Me.合約_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.合約_dgv.RowHeadersWidth = 5
        Me.合約_dgv.RowTemplate.Height = 24
        Me.錨點2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.錨點2.TabStop = False
        Me.錨點2.Location = New System.Drawing.Point(155, 66)
        Me.錨點2.Name = "錨點2"
        Me.錨點2.Size = New System.Drawing.Size(2, 23)
        Me.錨點2.TabIndex = 2079
        Me.空間3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.空間3.Location = New System.Drawing.Point(158, 66)
        Me.空間3.Name = "空間3"
        Me.空間3.Size = New System.Drawing.Size(1265, 946)
        Me.空間3.TabIndex = 2080
        Me.座標_lb.AutoSize = True
        Me.座標_lb.Location = New System.Drawing.Point(5, 6)
        Me.座標_lb.Name = "座標_lb"
        Me.座標_lb.TabIndex = 2081
        Me.座標_lb.Text = "讀取資料"
        Me.X_3_tb.Location = New System.Drawing.Point(90, 3)
        Me.X_3_tb.Name = "X_3_tb"
        Me.X_3_tb.Size = New System.Drawing.Size(40, 23)
        Me.X_3_tb.TabIndex = 2082
        Me.Y_3_tb.Location = New System.Drawing.Point(133, 3)
        Me.Y_3_tb.Name = "Y_3_tb"
        Me.Y_3_tb.Size = New System.Drawing.Size(40, 23)
        Me.Y_3_tb.TabIndex = 2083
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(180, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 2084
        Me.Label16.Text = "選擇行"
        Me.選擇項_tb.Location = New System.Drawing.Point(230, 3)
        Me.選擇項_tb.Name = "選擇項_tb"
        Me.選擇項_tb.Size = New System.Drawing.Size(50, 23)
        Me.選擇項_tb.TabIndex = 2085
        Me.CanceL2_bt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CanceL2_bt.Location = New System.Drawing.Point(868, 2)
        Me.CanceL2_bt.Name = "CanceL2_bt"
        Me.CanceL2_bt.Size = New System.Drawing.Size(26, 26)
        Me.CanceL2_bt.TabIndex = 2086
        Me.CanceL2_bt.Text = "X"
        Me.CanceL2_bt.UseVisualStyleBackColor = True
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Location = New System.Drawing.Point(3, 32)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(440, 400)
        Me.Panel3.TabIndex = 2087
        Me.報價明細表1_dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.報價明細表1_dgv.Location = New System.Drawing.Point(0, 0)
        Me.報價明細表1_dgv.Name = "報價明細表1_dgv"
        Me.報價明細表1_dgv.Size = New System.Drawing.Size(436, 396)
        Me.報價明細表1_dgv.TabIndex = 2088
        Me.報價明細表1_dgv.AllowUserToAddRows = False
        Me.報價明細表1_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.報價明細表1_dgv.BackgroundColor = System.Drawing.Color.White
        Me.報價明細表1_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.報價明細表1_dgv.RowHeadersWidth = 5
        Me.報價明細表1_dgv.RowTemplate.Height = 24
        Me.GroupBox1.Location = New System.Drawing.Point(448, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(220, 404)
        Me.GroupBox1.TabIndex = 2089
        Me.GroupBox1.Text = "計算機"
        Me.選擇_lb.AutoSize = True
        Me.選擇_lb.Location = New System.Drawing.Point(8, 22)
        Me.選擇_lb.Name = "選擇_lb"
        Me.選擇_lb.TabIndex = 2090
        Me.選擇_lb.Text = "寫入"
        Me.NUD_01.DecimalPlaces = 2
        Me.NUD_01.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.NUD_01.Minimum = New Decimal(New Integer() {-727379968, 232, 0, System.Int32.MinValue})
        Me.NUD_01.ThousandsSeparator = True
        Me.NUD_01.Location = New System.Drawing.Point(8, 42)
        Me.NUD_01.Name = "NUD_01"
        Me.NUD_01.Size = New System.Drawing.Size(200, 23)
        Me.NUD_01.TabIndex = 2091
        Me.NUD_02.DecimalPlaces = 2
        Me.NUD_02.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.NUD_02.Minimum = New Decimal(New Integer() {-727379968, 232, 0, System.Int32.MinValue})
        Me.NUD_02.ThousandsSeparator = True
        Me.NUD_02.Location = New System.Drawing.Point(8, 68)
        Me.NUD_02.Name = "NUD_02"
        Me.NUD_02.Size = New System.Drawing.Size(200, 23)
        Me.NUD_02.TabIndex = 2092
        Me.NUD_03.DecimalPlaces = 2
        Me.NUD_03.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.NUD_03.Minimum = New Decimal(New Integer() {-727379968, 232, 0, System.Int32.MinValue})
        Me.NUD_03.ThousandsSeparator = True
        Me.NUD_03.Location = New System.Drawing.Point(8, 94)
        Me.NUD_03.Name = "NUD_03"
        Me.NUD_03.Size = New System.Drawing.Size(200, 23)
        Me.NUD_03.TabIndex = 2093
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(8, 124)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 2094
        Me.Label24.Text = "算式"
        Me.計算1_ch.Location = New System.Drawing.Point(50, 120)
        Me.計算1_ch.Name = "計算1_ch"
        Me.計算1_ch.Size = New System.Drawing.Size(40, 24)
        Me.計算1_ch.TabIndex = 2095
        Me.數值1_tb.Location = New System.Drawing.Point(95, 121)
        Me.數值1_tb.Name = "數值1_tb"
        Me.數值1_tb.Size = New System.Drawing.Size(55, 23)
        Me.數值1_tb.TabIndex = 2096
        Me.數值2_tb.Location = New System.Drawing.Point(153, 121)
        Me.數值2_tb.Name = "數值2_tb"
        Me.數值2_tb.Size = New System.Drawing.Size(55, 23)
        Me.數值2_tb.TabIndex = 2097
        Me.計算式_tb.Location = New System.Drawing.Point(8, 148)
        Me.計算式_tb.Name = "計算式_tb"
        Me.計算式_tb.Size = New System.Drawing.Size(40, 23)
        Me.計算式_tb.TabIndex = 2098
        Me.結果_tb.Location = New System.Drawing.Point(50, 148)
        Me.結果_tb.Name = "結果_tb"
        Me.結果_tb.Size = New System.Drawing.Size(158, 23)
        Me.結果_tb.TabIndex = 2099
        Me.b7_bt.Location = New System.Drawing.Point(8, 178)
        Me.b7_bt.Name = "b7_bt"
        Me.b7_bt.Size = New System.Drawing.Size(48, 40)
        Me.b7_bt.TabIndex = 2100
        Me.b7_bt.Text = "7"
        Me.b7_bt.UseVisualStyleBackColor = True
        Me.b8_bt.Location = New System.Drawing.Point(58, 178)
        Me.b8_bt.Name = "b8_bt"
        Me.b8_bt.Size = New System.Drawing.Size(48, 40)
        Me.b8_bt.TabIndex = 2101
        Me.b8_bt.Text = "8"
        Me.b8_bt.UseVisualStyleBackColor = True
        Me.b9_bt.Location = New System.Drawing.Point(108, 178)
        Me.b9_bt.Name = "b9_bt"
        Me.b9_bt.Size = New System.Drawing.Size(48, 40)
        Me.b9_bt.TabIndex = 2102
        Me.b9_bt.Text = "9"
        Me.b9_bt.UseVisualStyleBackColor = True
        Me.除_bt.Location = New System.Drawing.Point(158, 178)
        Me.除_bt.Name = "除_bt"
        Me.除_bt.Size = New System.Drawing.Size(48, 40)
        Me.除_bt.TabIndex = 2103
        Me.除_bt.Text = "/"
        Me.除_bt.UseVisualStyleBackColor = True
        Me.b4_bt.Location = New System.Drawing.Point(8, 220)
        Me.b4_bt.Name = "b4_bt"
        Me.b4_bt.Size = New System.Drawing.Size(48, 40)
        Me.b4_bt.TabIndex = 2104
        Me.b4_bt.Text = "4"
        Me.b4_bt.UseVisualStyleBackColor = True
        Me.b5_bt.Location = New System.Drawing.Point(58, 220)
        Me.b5_bt.Name = "b5_bt"
        Me.b5_bt.Size = New System.Drawing.Size(48, 40)
        Me.b5_bt.TabIndex = 2105
        Me.b5_bt.Text = "5"
        Me.b5_bt.UseVisualStyleBackColor = True
        Me.b6_bt.Location = New System.Drawing.Point(108, 220)
        Me.b6_bt.Name = "b6_bt"
        Me.b6_bt.Size = New System.Drawing.Size(48, 40)
        Me.b6_bt.TabIndex = 2106
        Me.b6_bt.Text = "6"
        Me.b6_bt.UseVisualStyleBackColor = True
        Me.乘_bt.Location = New System.Drawing.Point(158, 220)
        Me.乘_bt.Name = "乘_bt"
        Me.乘_bt.Size = New System.Drawing.Size(48, 40)
        Me.乘_bt.TabIndex = 2107
        Me.乘_bt.Text = "X"
        Me.乘_bt.UseVisualStyleBackColor = True
        Me.b1_bt.Location = New System.Drawing.Point(8, 262)
        Me.b1_bt.Name = "b1_bt"
        Me.b1_bt.Size = New System.Drawing.Size(48, 40)
        Me.b1_bt.TabIndex = 2108
        Me.b1_bt.Text = "1"
        Me.b1_bt.UseVisualStyleBackColor = True
        Me.b2_bt.Location = New System.Drawing.Point(58, 262)
        Me.b2_bt.Name = "b2_bt"
        Me.b2_bt.Size = New System.Drawing.Size(48, 40)
        Me.b2_bt.TabIndex = 2109
        Me.b2_bt.Text = "2"
        Me.b2_bt.UseVisualStyleBackColor = True
        Me.b3_bt.Location = New System.Drawing.Point(108, 262)
        Me.b3_bt.Name = "b3_bt"
        Me.b3_bt.Size = New System.Drawing.Size(48, 40)
        Me.b3_bt.TabIndex = 2110
        Me.b3_bt.Text = "3"
        Me.b3_bt.UseVisualStyleBackColor = True
        Me.減_bt.Location = New System.Drawing.Point(158, 262)
        Me.減_bt.Name = "減_bt"
        Me.減_bt.Size = New System.Drawing.Size(48, 40)
        Me.減_bt.TabIndex = 2111
        Me.減_bt.Text = "-"
        Me.減_bt.UseVisualStyleBackColor = True
        Me.b0_bt.Location = New System.Drawing.Point(8, 304)
        Me.b0_bt.Name = "b0_bt"
        Me.b0_bt.Size = New System.Drawing.Size(48, 40)
        Me.b0_bt.TabIndex = 2112
        Me.b0_bt.Text = "0"
        Me.b0_bt.UseVisualStyleBackColor = True
        Me.小數點_bt.Location = New System.Drawing.Point(58, 304)
        Me.小數點_bt.Name = "小數點_bt"
        Me.小數點_bt.Size = New System.Drawing.Size(48, 40)
        Me.小數點_bt.TabIndex = 2113
        Me.小數點_bt.Text = "."
        Me.小數點_bt.UseVisualStyleBackColor = True
        Me.倒退_bt.Location = New System.Drawing.Point(108, 304)
        Me.倒退_bt.Name = "倒退_bt"
        Me.倒退_bt.Size = New System.Drawing.Size(48, 40)
        Me.倒退_bt.TabIndex = 2114
        Me.倒退_bt.Text = "←"
        Me.倒退_bt.UseVisualStyleBackColor = True
        Me.加_bt.Location = New System.Drawing.Point(158, 304)
        Me.加_bt.Name = "加_bt"
        Me.加_bt.Size = New System.Drawing.Size(48, 40)
        Me.加_bt.TabIndex = 2115
        Me.加_bt.Text = "+"
        Me.加_bt.UseVisualStyleBackColor = True
        Me.清除_bt.Location = New System.Drawing.Point(8, 348)
        Me.清除_bt.Name = "清除_bt"
        Me.清除_bt.Size = New System.Drawing.Size(98, 40)
        Me.清除_bt.TabIndex = 2116
        Me.清除_bt.Text = "AC"
        Me.清除_bt.UseVisualStyleBackColor = True
        Me.等於_bt.Location = New System.Drawing.Point(110, 348)
        Me.等於_bt.Name = "等於_bt"
        Me.等於_bt.Size = New System.Drawing.Size(98, 40)
        Me.等於_bt.TabIndex = 2117
        Me.等於_bt.Text = "="
        Me.等於_bt.UseVisualStyleBackColor = True
        Me.GroupBox2.Location = New System.Drawing.Point(672, 28)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(222, 404)
        Me.GroupBox2.TabIndex = 2118
        Me.GroupBox2.Text = "文字資料"
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(8, 22)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 2119
        Me.Label25.Text = "ITEM"
        Me.ITEM1_cb.Location = New System.Drawing.Point(50, 19)
        Me.ITEM1_cb.Name = "ITEM1_cb"
        Me.ITEM1_cb.Size = New System.Drawing.Size(70, 24)
        Me.ITEM1_cb.TabIndex = 2120
        Me.中文大寫1_ch.AutoSize = True
        Me.中文大寫1_ch.Location = New System.Drawing.Point(8, 46)
        Me.中文大寫1_ch.Name = "中文大寫1_ch"
        Me.中文大寫1_ch.TabIndex = 2121
        Me.中文大寫1_ch.Text = "大寫"
        Me.中文大寫1_ch.UseVisualStyleBackColor = True
        Me.中文小寫1_ch.AutoSize = True
        Me.中文小寫1_ch.Location = New System.Drawing.Point(70, 46)
        Me.中文小寫1_ch.Name = "中文小寫1_ch"
        Me.中文小寫1_ch.TabIndex = 2122
        Me.中文小寫1_ch.Text = "小寫"
        Me.中文小寫1_ch.UseVisualStyleBackColor = True
        Me.數字1_ch.AutoSize = True
        Me.數字1_ch.Location = New System.Drawing.Point(132, 46)
        Me.數字1_ch.Name = "數字1_ch"
        Me.數字1_ch.TabIndex = 2123
        Me.數字1_ch.Text = "數字"
        Me.數字1_ch.UseVisualStyleBackColor = True
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(8, 72)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 2124
        Me.Label23.Text = "DESCRIPTION"
        Me.內容_tb.Multiline = True
        Me.內容_tb.Location = New System.Drawing.Point(8, 90)
        Me.內容_tb.Name = "內容_tb"
        Me.內容_tb.Size = New System.Drawing.Size(206, 60)
        Me.內容_tb.TabIndex = 2125
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(8, 156)
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 2126
        Me.Label31.Text = "合計項"
        Me.合計項_cb.Items.AddRange(New Object() {"", "合 計 Total", "稅金 10% Tax", "稅金 11% Tax", "管理費 0%", "管理費 1%", "管理費 2%", "管理費 3%", "管理費 4%", "管理費 5%", "管理費 6%", "管理費 7%", "管理費 8%", "管理費 9%", "管理費 10%", "總計 Grand Total"})
        Me.合計項_cb.Location = New System.Drawing.Point(60, 153)
        Me.合計項_cb.Name = "合計項_cb"
        Me.合計項_cb.Size = New System.Drawing.Size(154, 24)
        Me.合計項_cb.TabIndex = 2127
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(8, 184)
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 2128
        Me.Label30.Text = "UNIT"
        Me.單位_tb.Location = New System.Drawing.Point(60, 181)
        Me.單位_tb.Name = "單位_tb"
        Me.單位_tb.Size = New System.Drawing.Size(154, 23)
        Me.單位_tb.TabIndex = 2129
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(8, 212)
        Me.Label43.Name = "Label43"
        Me.Label43.TabIndex = 2130
        Me.Label43.Text = "QTY"
        Me.數量_tb.Location = New System.Drawing.Point(60, 209)
        Me.數量_tb.Name = "數量_tb"
        Me.數量_tb.Size = New System.Drawing.Size(154, 23)
        Me.數量_tb.TabIndex = 2131
        Me.數量_tb.Text = "1"
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(8, 240)
        Me.Label44.Name = "Label44"
        Me.Label44.TabIndex = 2132
        Me.Label44.Text = "REMARKS"
        Me.備註_tb.Multiline = True
        Me.備註_tb.Location = New System.Drawing.Point(8, 258)
        Me.備註_tb.Name = "備註_tb"
        Me.備註_tb.Size = New System.Drawing.Size(206, 50)
        Me.備註_tb.TabIndex = 2133
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(8, 314)
        Me.Label45.Name = "Label45"
        Me.Label45.TabIndex = 2134
        Me.Label45.Text = "明細連動"
        Me.連動編號_tb.Location = New System.Drawing.Point(70, 311)
        Me.連動編號_tb.Name = "連動編號_tb"
        Me.連動編號_tb.Size = New System.Drawing.Size(144, 23)
        Me.連動編號_tb.TabIndex = 2135
        Me.文字資料輸入1_bt.Location = New System.Drawing.Point(8, 348)
        Me.文字資料輸入1_bt.Name = "文字資料輸入1_bt"
        Me.文字資料輸入1_bt.Size = New System.Drawing.Size(206, 40)
        Me.文字資料輸入1_bt.TabIndex = 2136
        Me.文字資料輸入1_bt.Text = "文字資料輸入"
        Me.文字資料輸入1_bt.UseVisualStyleBackColor = True
        Me.Panel2.AutoScroll = True
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(706, 880)
        Me.Panel2.TabIndex = 2137
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(0, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2138
        Me.Label2.Text = "約號"
        Me.合約編號_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.合約編號_cb.Items.AddRange(New Object() {"MIVETRO", "VALMELOR"})
        Me.合約編號_cb.Location = New System.Drawing.Point(38, 20)
        Me.合約編號_cb.Name = "合約編號_cb"
        Me.合約編號_cb.Size = New System.Drawing.Size(62, 24)
        Me.合約編號_cb.TabIndex = 2139
        Me.合約編號1_tb.Location = New System.Drawing.Point(101, 20)
        Me.合約編號1_tb.Name = "合約編號1_tb"
        Me.合約編號1_tb.Size = New System.Drawing.Size(50, 23)
        Me.合約編號1_tb.TabIndex = 2140
        Me.合約編號2_tb.MaxLength = 6
        Me.合約編號2_tb.Location = New System.Drawing.Point(152, 20)
        Me.合約編號2_tb.Name = "合約編號2_tb"
        Me.合約編號2_tb.Size = New System.Drawing.Size(65, 23)
        Me.合約編號2_tb.TabIndex = 2141
        Me.合約編號3_tb.Location = New System.Drawing.Point(218, 20)
        Me.合約編號3_tb.Name = "合約編號3_tb"
        Me.合約編號3_tb.Size = New System.Drawing.Size(35, 23)
        Me.合約編號3_tb.TabIndex = 2142
        Me.工程期_ch.Items.AddRange(New Object() {"", "第一期", "第二期", "第三期", "第四期", "第五期", "第六期", "第七期", "第八期", "第九期", "第十期"})
        Me.工程期_ch.Location = New System.Drawing.Point(257, 20)
        Me.工程期_ch.Name = "工程期_ch"
        Me.工程期_ch.Size = New System.Drawing.Size(60, 24)
        Me.工程期_ch.TabIndex = 2143
        Me.合約編號_tb.ReadOnly = True
        Me.合約編號_tb.Location = New System.Drawing.Point(320, 20)
        Me.合約編號_tb.Name = "合約編號_tb"
        Me.合約編號_tb.Size = New System.Drawing.Size(200, 23)
        Me.合約編號_tb.TabIndex = 2144
        Me.手動輸入_bt.Location = New System.Drawing.Point(524, 18)
        Me.手動輸入_bt.Name = "手動輸入_bt"
        Me.手動輸入_bt.Size = New System.Drawing.Size(78, 27)
        Me.手動輸入_bt.TabIndex = 2145
        Me.手動輸入_bt.Text = "手動輸入"
        Me.手動輸入_bt.UseVisualStyleBackColor = True
        Me.自動讀取_bt.Location = New System.Drawing.Point(605, 18)
        Me.自動讀取_bt.Name = "自動讀取_bt"
        Me.自動讀取_bt.Size = New System.Drawing.Size(78, 27)
        Me.自動讀取_bt.TabIndex = 2146
        Me.自動讀取_bt.Text = "自動讀取"
        Me.自動讀取_bt.UseVisualStyleBackColor = True
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(0, 48)
        Me.Label41.Name = "Label41"
        Me.Label41.TabIndex = 2147
        Me.Label41.Text = ""
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(60, 48)
        Me.Label42.Name = "Label42"
        Me.Label42.TabIndex = 2148
        Me.Label42.Text = ""
        Me.Label379.AutoSize = True
        Me.Label379.Location = New System.Drawing.Point(120, 48)
        Me.Label379.Name = "Label379"
        Me.Label379.TabIndex = 2149
        Me.Label379.Text = ""
        Me.Label397.AutoSize = True
        Me.Label397.Location = New System.Drawing.Point(180, 48)
        Me.Label397.Name = "Label397"
        Me.Label397.TabIndex = 2150
        Me.Label397.Text = ""
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(240, 48)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 2151
        Me.Label19.Text = ""
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(380, 48)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 2152
        Me.Label15.Text = "最末頁"
        Me.最末頁_cb.Location = New System.Drawing.Point(430, 44)
        Me.最末頁_cb.Name = "最末頁_cb"
        Me.最末頁_cb.Size = New System.Drawing.Size(60, 24)
        Me.最末頁_cb.TabIndex = 2153
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(495, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 2154
        Me.Label20.Text = "頁"
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(-2, 456)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 2155
        Me.新增資料_bt.Location = New System.Drawing.Point(450, 466)
        Me.新增資料_bt.Name = "新增資料_bt"
        Me.新增資料_bt.Size = New System.Drawing.Size(75, 24)
        Me.新增資料_bt.TabIndex = 2156
        Me.新增資料_bt.Text = "新增細項"
        Me.新增資料_bt.UseVisualStyleBackColor = True
        Me.刪除資料_bt.Location = New System.Drawing.Point(528, 466)
        Me.刪除資料_bt.Name = "刪除資料_bt"
        Me.刪除資料_bt.Size = New System.Drawing.Size(75, 24)
        Me.刪除資料_bt.TabIndex = 2157
        Me.刪除資料_bt.Text = "刪除細項"
        Me.刪除資料_bt.UseVisualStyleBackColor = True
        Me.明細選項_bt.Location = New System.Drawing.Point(606, 467)
        Me.明細選項_bt.Name = "明細選項_bt"
        Me.明細選項_bt.Size = New System.Drawing.Size(76, 23)
        Me.明細選項_bt.TabIndex = 2158
        Me.金額6_und.Enabled = False
        Me.金額6_und.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.金額6_und.ThousandsSeparator = True
        Me.金額6_und.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.金額6_und.Location = New System.Drawing.Point(577, 440)
        Me.金額6_und.Name = "金額6_und"
        Me.金額6_und.Size = New System.Drawing.Size(105, 23)
        Me.金額6_und.TabIndex = 2159
        Me.預估材料總報價_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.預估材料總報價_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.預估材料總報價_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.預估材料總報價_tb.Location = New System.Drawing.Point(1006, 902)
        Me.預估材料總報價_tb.Name = "預估材料總報價_tb"
        Me.預估材料總報價_tb.Size = New System.Drawing.Size(90, 16)
        Me.預估材料總報價_tb.TabIndex = 2160
        Me.利潤比1_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.利潤比1_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.利潤比1_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.利潤比1_tb.Location = New System.Drawing.Point(1205, 883)
        Me.利潤比1_tb.Name = "利潤比1_tb"
        Me.利潤比1_tb.Size = New System.Drawing.Size(55, 16)
        Me.利潤比1_tb.TabIndex = 2161
        Me.Label57.AutoSize = True
        Me.Label57.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label57.Location = New System.Drawing.Point(1101, 902)
        Me.Label57.Name = "Label57"
        Me.Label57.TabIndex = 2162
        Me.Label57.Text = "利         潤         比 :"
        Me.利潤比2_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.利潤比2_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.利潤比2_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.利潤比2_tb.Location = New System.Drawing.Point(1205, 902)
        Me.利潤比2_tb.Name = "利潤比2_tb"
        Me.利潤比2_tb.Size = New System.Drawing.Size(55, 16)
        Me.利潤比2_tb.TabIndex = 2163
        Me.Label58.AutoSize = True
        Me.Label58.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label58.Location = New System.Drawing.Point(715, 922)
        Me.Label58.Name = "Label58"
        Me.Label58.TabIndex = 2164
        Me.Label58.Text = "總              成本 :"
        Me.總成本_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.總成本_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.總成本_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.總成本_tb.Location = New System.Drawing.Point(812, 922)
        Me.總成本_tb.Name = "總成本_tb"
        Me.總成本_tb.Size = New System.Drawing.Size(90, 16)
        Me.總成本_tb.TabIndex = 2165
        Me.Label59.AutoSize = True
        Me.Label59.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label59.Location = New System.Drawing.Point(910, 922)
        Me.Label59.Name = "Label59"
        Me.Label59.TabIndex = 2166
        Me.Label59.Text = "總              報價 :"
        Me.總報價_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.總報價_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.總報價_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.總報價_tb.Location = New System.Drawing.Point(1006, 922)
        Me.總報價_tb.Name = "總報價_tb"
        Me.總報價_tb.Size = New System.Drawing.Size(90, 16)
        Me.總報價_tb.TabIndex = 2167
        Me.Label60.AutoSize = True
        Me.Label60.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label60.Location = New System.Drawing.Point(1101, 922)
        Me.Label60.Name = "Label60"
        Me.Label60.TabIndex = 2168
        Me.Label60.Text = "利         潤         比 :"
        Me.利潤比3_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.利潤比3_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.利潤比3_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.利潤比3_tb.Location = New System.Drawing.Point(1205, 922)
        Me.利潤比3_tb.Name = "利潤比3_tb"
        Me.利潤比3_tb.Size = New System.Drawing.Size(55, 16)
        Me.利潤比3_tb.TabIndex = 2169
        Me.預估利潤_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.預估利潤_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.預估利潤_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.預估利潤_tb.Location = New System.Drawing.Point(1006, 941)
        Me.預估利潤_tb.Name = "預估利潤_tb"
        Me.預估利潤_tb.Size = New System.Drawing.Size(90, 16)
        Me.預估利潤_tb.TabIndex = 2170
        Me.Label63.AutoSize = True
        Me.Label63.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label63.Location = New System.Drawing.Point(1101, 941)
        Me.Label63.Name = "Label63"
        Me.Label63.TabIndex = 2171
        Me.Label63.Text = "折  讓  後  利  潤  比 :"
        Me.利潤比4_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.利潤比4_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.利潤比4_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.利潤比4_tb.Location = New System.Drawing.Point(1205, 941)
        Me.利潤比4_tb.Name = "利潤比4_tb"
        Me.利潤比4_tb.Size = New System.Drawing.Size(55, 16)
        Me.利潤比4_tb.TabIndex = 2172
        Me.Label64.AutoSize = True
        Me.Label64.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label64.Location = New System.Drawing.Point(715, 862)
        Me.Label64.Name = "Label64"
        Me.Label64.TabIndex = 2173
        Me.Label64.Text = "預估成本"
        Me.Label67.AutoSize = True
        Me.Label67.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label67.Location = New System.Drawing.Point(910, 862)
        Me.Label67.Name = "Label67"
        Me.Label67.TabIndex = 2174
        Me.Label67.Text = "預估報價"
        Me.Label68.AutoSize = True
        Me.Label68.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label68.Location = New System.Drawing.Point(1101, 862)
        Me.Label68.Name = "Label68"
        Me.Label68.TabIndex = 2175
        Me.Label68.Text = "利潤"
        Me.Label69.AutoSize = True
        Me.Label69.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label69.Location = New System.Drawing.Point(1262, 883)
        Me.Label69.Name = "Label69"
        Me.Label69.TabIndex = 2176
        Me.Label69.Text = ""
        Me.Label70.AutoSize = True
        Me.Label70.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label70.Location = New System.Drawing.Point(1262, 902)
        Me.Label70.Name = "Label70"
        Me.Label70.TabIndex = 2177
        Me.Label70.Text = ""
        Me.Label71.AutoSize = True
        Me.Label71.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label71.Location = New System.Drawing.Point(1262, 922)
        Me.Label71.Name = "Label71"
        Me.Label71.TabIndex = 2178
        Me.Label71.Text = ""
        Me.空間1.Controls.Add(Me.BOM_p)
        Me.空間1.Controls.Add(Me.合約_p)
        Me.空間1.Controls.Add(Me.物料_p)
        Me.BOM_p.Controls.Add(Me.Label53)
        Me.BOM_p.Controls.Add(Me.ITEM4_cb)
        Me.BOM_p.Controls.Add(Me.中文大寫3_ch)
        Me.BOM_p.Controls.Add(Me.中文小寫3_ch)
        Me.BOM_p.Controls.Add(Me.BOM新增到明細表_bt)
        Me.BOM_p.Controls.Add(Me.Label51)
        Me.BOM_p.Controls.Add(Me.主項目_tb)
        Me.BOM_p.Controls.Add(Me.Label52)
        Me.BOM_p.Controls.Add(Me.項目流水_tb)
        Me.BOM_p.Controls.Add(Me.BOM表控制_dgv)
        Me.BOM_p.Controls.Add(Me.BOM表明細_dgv)
        Me.合約_p.Controls.Add(Me.Label75)
        Me.合約_p.Controls.Add(Me.關鍵字搜尋1_tb)
        Me.合約_p.Controls.Add(Me.Label76)
        Me.合約_p.Controls.Add(Me.合約編號2_cb)
        Me.合約_p.Controls.Add(Me.查詢1_bt)
        Me.合約_p.Controls.Add(Me.Label77)
        Me.合約_p.Controls.Add(Me.合約編號_1_tb)
        Me.合約_p.Controls.Add(Me.合約1_dgv)
        Me.合約_p.Controls.Add(Me.Label78)
        Me.合約_p.Controls.Add(Me.全部選擇_bt)
        Me.合約_p.Controls.Add(Me.全部取消_bt)
        Me.合約_p.Controls.Add(Me.選取資料新增到明細表_bt)
        Me.合約_p.Controls.Add(Me.Label74)
        Me.合約_p.Controls.Add(Me.詳細資料_ch)
        Me.合約_p.Controls.Add(Me.詳細資料1_ch)
        Me.合約_p.Controls.Add(Me.詳細資料3_ch)
        Me.合約_p.Controls.Add(Me.報價明細表2_dgv)
        Me.物料_p.Controls.Add(Me.群組編碼_lb)
        Me.物料_p.Controls.Add(Me.新群組1_cb)
        Me.物料_p.Controls.Add(Me.群組編碼_cb)
        Me.物料_p.Controls.Add(Me.搜尋_bt)
        Me.物料_p.Controls.Add(Me.小間距_ch)
        Me.物料_p.Controls.Add(Me.中間距_ch)
        Me.物料_p.Controls.Add(Me.大間距_ch)
        Me.物料_p.Controls.Add(Me.物料清單_dgv)
        Me.物料_p.Controls.Add(Me.物料規格_dgv)
        Me.空間2.Controls.Add(Me.TabControl1)
        Me.TabControl1.Controls.Add(Me.建立合約資料_tc)
        Me.TabControl1.Controls.Add(Me.工程合約報價明細_tc)
        Me.TabControl1.Controls.Add(Me.工程合約試算表_tc)
        Me.建立合約資料_tc.Controls.Add(Me.Label7)
        Me.建立合約資料_tc.Controls.Add(Me.關鍵字搜尋_tb)
        Me.建立合約資料_tc.Controls.Add(Me.查詢_bt)
        Me.建立合約資料_tc.Controls.Add(Me.Label40)
        Me.建立合約資料_tc.Controls.Add(Me.合約編號1_cb)
        Me.建立合約資料_tc.Controls.Add(Me.工程期1_ch)
        Me.建立合約資料_tc.Controls.Add(Me.縮放1_bt)
        Me.建立合約資料_tc.Controls.Add(Me.縮放2_bt)
        Me.建立合約資料_tc.Controls.Add(Me.縮放_bt)
        Me.建立合約資料_tc.Controls.Add(Me.合約編號清單_bt)
        Me.建立合約資料_tc.Controls.Add(Me.發送_bt)
        Me.建立合約資料_tc.Controls.Add(Me.美金_ch)
        Me.建立合約資料_tc.Controls.Add(Me.台幣_ch)
        Me.建立合約資料_tc.Controls.Add(Me.人民幣_ch)
        Me.建立合約資料_tc.Controls.Add(Me.印尼盾_ch)
        Me.建立合約資料_tc.Controls.Add(Me.合約停止_ch)
        Me.建立合約資料_tc.Controls.Add(Me.工材分離_ch)
        Me.建立合約資料_tc.Controls.Add(Me.鍵盤鎖定1_ch)
        Me.建立合約資料_tc.Controls.Add(Me.新增資料1_bt)
        Me.建立合約資料_tc.Controls.Add(Me.總表編輯_bt)
        Me.建立合約資料_tc.Controls.Add(Me.總表選擇刪除_bt)
        Me.建立合約資料_tc.Controls.Add(Me.排序1_bt)
        Me.建立合約資料_tc.Controls.Add(Me.報價總表存檔_bt)
        Me.建立合約資料_tc.Controls.Add(Me.ProgressBar1)
        Me.建立合約資料_tc.Controls.Add(Me.歸零數_tb)
        Me.建立合約資料_tc.Controls.Add(Me.視窗2_pl)
        Me.建立合約資料_tc.Controls.Add(Me.合約_dgv)
        Me.建立合約資料_tc.Controls.Add(Me.錨點2)
        Me.建立合約資料_tc.Controls.Add(Me.空間3)
        Me.視窗2_pl.Controls.Add(Me.座標_lb)
        Me.視窗2_pl.Controls.Add(Me.X_3_tb)
        Me.視窗2_pl.Controls.Add(Me.Y_3_tb)
        Me.視窗2_pl.Controls.Add(Me.Label16)
        Me.視窗2_pl.Controls.Add(Me.選擇項_tb)
        Me.視窗2_pl.Controls.Add(Me.CanceL2_bt)
        Me.視窗2_pl.Controls.Add(Me.Panel3)
        Me.視窗2_pl.Controls.Add(Me.GroupBox1)
        Me.視窗2_pl.Controls.Add(Me.GroupBox2)
        Me.Panel3.Controls.Add(Me.報價明細表1_dgv)
        Me.GroupBox1.Controls.Add(Me.選擇_lb)
        Me.GroupBox1.Controls.Add(Me.NUD_01)
        Me.GroupBox1.Controls.Add(Me.NUD_02)
        Me.GroupBox1.Controls.Add(Me.NUD_03)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.計算1_ch)
        Me.GroupBox1.Controls.Add(Me.數值1_tb)
        Me.GroupBox1.Controls.Add(Me.數值2_tb)
        Me.GroupBox1.Controls.Add(Me.計算式_tb)
        Me.GroupBox1.Controls.Add(Me.結果_tb)
        Me.GroupBox1.Controls.Add(Me.b7_bt)
        Me.GroupBox1.Controls.Add(Me.b8_bt)
        Me.GroupBox1.Controls.Add(Me.b9_bt)
        Me.GroupBox1.Controls.Add(Me.除_bt)
        Me.GroupBox1.Controls.Add(Me.b4_bt)
        Me.GroupBox1.Controls.Add(Me.b5_bt)
        Me.GroupBox1.Controls.Add(Me.b6_bt)
        Me.GroupBox1.Controls.Add(Me.乘_bt)
        Me.GroupBox1.Controls.Add(Me.b1_bt)
        Me.GroupBox1.Controls.Add(Me.b2_bt)
        Me.GroupBox1.Controls.Add(Me.b3_bt)
        Me.GroupBox1.Controls.Add(Me.減_bt)
        Me.GroupBox1.Controls.Add(Me.b0_bt)
        Me.GroupBox1.Controls.Add(Me.小數點_bt)
        Me.GroupBox1.Controls.Add(Me.倒退_bt)
        Me.GroupBox1.Controls.Add(Me.加_bt)
        Me.GroupBox1.Controls.Add(Me.清除_bt)
        Me.GroupBox1.Controls.Add(Me.等於_bt)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.ITEM1_cb)
        Me.GroupBox2.Controls.Add(Me.中文大寫1_ch)
        Me.GroupBox2.Controls.Add(Me.中文小寫1_ch)
        Me.GroupBox2.Controls.Add(Me.數字1_ch)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.內容_tb)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.合計項_cb)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.單位_tb)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.數量_tb)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Controls.Add(Me.備註_tb)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Controls.Add(Me.連動編號_tb)
        Me.GroupBox2.Controls.Add(Me.文字資料輸入1_bt)
        Me.空間3.Controls.Add(Me.Panel2)
        Me.空間3.Controls.Add(Me.報價總表_dgv)
        Me.空間3.Controls.Add(Me.TabControl3)
        Me.空間3.Controls.Add(Me.Label54)
        Me.空間3.Controls.Add(Me.預估工資總成本_tb)
        Me.空間3.Controls.Add(Me.Label55)
        Me.空間3.Controls.Add(Me.預估材料總成本_tb)
        Me.空間3.Controls.Add(Me.Label62)
        Me.空間3.Controls.Add(Me.預估工資總報價_tb)
        Me.空間3.Controls.Add(Me.Label61)
        Me.空間3.Controls.Add(Me.Label65)
        Me.空間3.Controls.Add(Me.Label66)
        Me.空間3.Controls.Add(Me.預估材料總報價_tb)
        Me.空間3.Controls.Add(Me.利潤比1_tb)
        Me.空間3.Controls.Add(Me.Label57)
        Me.空間3.Controls.Add(Me.利潤比2_tb)
        Me.空間3.Controls.Add(Me.Label58)
        Me.空間3.Controls.Add(Me.總成本_tb)
        Me.空間3.Controls.Add(Me.Label59)
        Me.空間3.Controls.Add(Me.總報價_tb)
        Me.空間3.Controls.Add(Me.Label60)
        Me.空間3.Controls.Add(Me.利潤比3_tb)
        Me.空間3.Controls.Add(Me.預估利潤_tb)
        Me.空間3.Controls.Add(Me.Label63)
        Me.空間3.Controls.Add(Me.利潤比4_tb)
        Me.空間3.Controls.Add(Me.Label64)
        Me.空間3.Controls.Add(Me.Label67)
        Me.空間3.Controls.Add(Me.Label68)
        Me.空間3.Controls.Add(Me.Label69)
        Me.空間3.Controls.Add(Me.Label70)
        Me.空間3.Controls.Add(Me.Label71)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label35)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Controls.Add(Me.合約編號_cb)
        Me.Panel2.Controls.Add(Me.合約編號1_tb)
        Me.Panel2.Controls.Add(Me.合約編號2_tb)
        Me.Panel2.Controls.Add(Me.合約編號3_tb)
        Me.Panel2.Controls.Add(Me.工程期_ch)
        Me.Panel2.Controls.Add(Me.合約編號_tb)
        Me.Panel2.Controls.Add(Me.手動輸入_bt)
        Me.Panel2.Controls.Add(Me.自動讀取_bt)
        Me.Panel2.Controls.Add(Me.Label41)
        Me.Panel2.Controls.Add(Me.Label42)
        Me.Panel2.Controls.Add(Me.Label379)
        Me.Panel2.Controls.Add(Me.Label397)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.最末頁_cb)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label372)
        Me.Panel2.Controls.Add(Me.Label394)
        Me.Panel2.Controls.Add(Me.Label396)
        Me.Panel2.Controls.Add(Me.Label373)
        Me.Panel2.Controls.Add(Me.Label374)
        Me.Panel2.Controls.Add(Me.Label375)
        Me.Panel2.Controls.Add(Me.Label395)
        Me.Panel2.Controls.Add(Me.Label393)
        Me.Panel2.Controls.Add(Me.Label380)
        Me.Panel2.Controls.Add(Me.Label406)
        Me.Panel2.Controls.Add(Me.Label376)
        Me.Panel2.Controls.Add(Me.Label414)
        Me.Panel2.Controls.Add(Me.Label391)
        Me.Panel2.Controls.Add(Me.Label403)
        Me.Panel2.Controls.Add(Me.Label407)
        Me.Panel2.Controls.Add(Me.Label410)
        Me.Panel2.Controls.Add(Me.Label408)
        Me.Panel2.Controls.Add(Me.Label377)
        Me.Panel2.Controls.Add(Me.Label405)
        Me.Panel2.Controls.Add(Me.Label409)
        Me.Panel2.Controls.Add(Me.Label399)
        Me.Panel2.Controls.Add(Me.Label404)
        Me.Panel2.Controls.Add(Me.Label413)
        Me.Panel2.Controls.Add(Me.Label412)
        Me.Panel2.Controls.Add(Me.Label400)
        Me.Panel2.Controls.Add(Me.Label378)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.Label382)
        Me.Panel2.Controls.Add(Me.Label402)
        Me.Panel2.Controls.Add(Me.Label392)
        Me.Panel2.Controls.Add(Me.Label381)
        Me.Panel2.Controls.Add(Me.Label386)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.Label388)
        Me.Panel2.Controls.Add(Me.Label387)
        Me.Panel2.Controls.Add(Me.Label390)
        Me.Panel2.Controls.Add(Me.Label389)
        Me.Panel2.Controls.Add(Me.Label411)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.稅額顯示_lb)
        Me.Panel2.Controls.Add(Me.CH1)
        Me.Panel2.Controls.Add(Me.CH2)
        Me.Panel2.Controls.Add(Me.工程款6_nud)
        Me.Panel2.Controls.Add(Me.最高扣款_bt)
        Me.Panel2.Controls.Add(Me.合約種類_tb)
        Me.Panel2.Controls.Add(Me.NUD2)
        Me.Panel2.Controls.Add(Me.NUD1)
        Me.Panel2.Controls.Add(Me.客戶名稱_tb)
        Me.Panel2.Controls.Add(Me.NUD3)
        Me.Panel2.Controls.Add(Me.合約種類_cb)
        Me.Panel2.Controls.Add(Me.逾期_bt)
        Me.Panel2.Controls.Add(Me.工程名稱_中_tb)
        Me.Panel2.Controls.Add(Me.客戶地址_tb)
        Me.Panel2.Controls.Add(Me.金額5_und)
        Me.Panel2.Controls.Add(Me.工程地點_tb)
        Me.Panel2.Controls.Add(Me.金額4_und)
        Me.Panel2.Controls.Add(Me.逾期_英_bt)
        Me.Panel2.Controls.Add(Me.工期_nud)
        Me.Panel2.Controls.Add(Me.金額3_und)
        Me.Panel2.Controls.Add(Me.最高扣款_英_bt)
        Me.Panel2.Controls.Add(Me.金額2_und)
        Me.Panel2.Controls.Add(Me.選擇公司_cb)
        Me.Panel2.Controls.Add(Me.負責人_B_cb)
        Me.Panel2.Controls.Add(Me.金額1_und)
        Me.Panel2.Controls.Add(Me.立約日期_dtp)
        Me.Panel2.Controls.Add(Me.工程款5_nud)
        Me.Panel2.Controls.Add(Me.工程款4_nud)
        Me.Panel2.Controls.Add(Me.減價_bt)
        Me.Panel2.Controls.Add(Me.頁數_bt)
        Me.Panel2.Controls.Add(Me.負責人_A_cb)
        Me.Panel2.Controls.Add(Me.我司地址_tb)
        Me.Panel2.Controls.Add(Me.工程名稱_英_tb)
        Me.Panel2.Controls.Add(Me.工程款3_nud)
        Me.Panel2.Controls.Add(Me.工程款1_nud)
        Me.Panel2.Controls.Add(Me.廠區_中文_tb)
        Me.Panel2.Controls.Add(Me.工程款2_nud)
        Me.Panel2.Controls.Add(Me.新增資料_bt)
        Me.Panel2.Controls.Add(Me.刪除資料_bt)
        Me.Panel2.Controls.Add(Me.明細選項_bt)
        Me.Panel2.Controls.Add(Me.TabControl2)
        Me.Panel2.Controls.Add(Me.金額6_und)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 2179
        Me.Label6.Text = "合約編號"
        Me.報價單合約編號_tb.ReadOnly = True
        Me.報價單合約編號_tb.Location = New System.Drawing.Point(60, 5)
        Me.報價單合約編號_tb.Name = "報價單合約編號_tb"
        Me.報價單合約編號_tb.Size = New System.Drawing.Size(180, 23)
        Me.報價單合約編號_tb.TabIndex = 2180
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(245, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 2181
        Me.Label8.Text = "客戶名稱"
        Me.報價單客戶名稱_cb.Location = New System.Drawing.Point(302, 4)
        Me.報價單客戶名稱_cb.Name = "報價單客戶名稱_cb"
        Me.報價單客戶名稱_cb.Size = New System.Drawing.Size(260, 24)
        Me.報價單客戶名稱_cb.TabIndex = 2182
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(566, 8)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 2183
        Me.Label26.Text = "立約日期"
        Me.報價單立約日期_dtp.CustomFormat = "yyyy/MM/dd"
        Me.報價單立約日期_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.報價單立約日期_dtp.Location = New System.Drawing.Point(623, 5)
        Me.報價單立約日期_dtp.Name = "報價單立約日期_dtp"
        Me.報價單立約日期_dtp.Size = New System.Drawing.Size(111, 23)
        Me.報價單立約日期_dtp.TabIndex = 2184
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 2185
        Me.Label9.Text = "工程名稱"
        Me.報價工程名稱_中_tb.Location = New System.Drawing.Point(60, 33)
        Me.報價工程名稱_中_tb.Name = "報價工程名稱_中_tb"
        Me.報價工程名稱_中_tb.Size = New System.Drawing.Size(400, 23)
        Me.報價工程名稱_中_tb.TabIndex = 2186
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(465, 36)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 2187
        Me.Label27.Text = "Project"
        Me.報價工程名稱_英_tb.Location = New System.Drawing.Point(515, 33)
        Me.報價工程名稱_英_tb.Name = "報價工程名稱_英_tb"
        Me.報價工程名稱_英_tb.Size = New System.Drawing.Size(400, 23)
        Me.報價工程名稱_英_tb.TabIndex = 2188
        Me.明細表編輯_bt.Location = New System.Drawing.Point(3, 62)
        Me.明細表編輯_bt.Name = "明細表編輯_bt"
        Me.明細表編輯_bt.Size = New System.Drawing.Size(80, 26)
        Me.明細表編輯_bt.TabIndex = 2189
        Me.明細表編輯_bt.Text = "明細表編輯"
        Me.明細表編輯_bt.UseVisualStyleBackColor = True
        Me.報價明細表存檔_bt.Location = New System.Drawing.Point(86, 62)
        Me.報價明細表存檔_bt.Name = "報價明細表存檔_bt"
        Me.報價明細表存檔_bt.Size = New System.Drawing.Size(100, 26)
        Me.報價明細表存檔_bt.TabIndex = 2190
        Me.報價明細表存檔_bt.Text = "報價明細表存檔"
        Me.報價明細表存檔_bt.UseVisualStyleBackColor = True
        Me.新增資料2_bt.Location = New System.Drawing.Point(189, 62)
        Me.新增資料2_bt.Name = "新增資料2_bt"
        Me.新增資料2_bt.Size = New System.Drawing.Size(80, 26)
        Me.新增資料2_bt.TabIndex = 2191
        Me.新增資料2_bt.Text = "新增資料"
        Me.新增資料2_bt.UseVisualStyleBackColor = True
        Me.總表選擇刪除1_bt.Location = New System.Drawing.Point(272, 62)
        Me.總表選擇刪除1_bt.Name = "總表選擇刪除1_bt"
        Me.總表選擇刪除1_bt.Size = New System.Drawing.Size(80, 26)
        Me.總表選擇刪除1_bt.TabIndex = 2192
        Me.總表選擇刪除1_bt.Text = "選擇刪除"
        Me.總表選擇刪除1_bt.UseVisualStyleBackColor = True
        Me.排序2_bt.Location = New System.Drawing.Point(355, 62)
        Me.排序2_bt.Name = "排序2_bt"
        Me.排序2_bt.Size = New System.Drawing.Size(60, 26)
        Me.排序2_bt.TabIndex = 2193
        Me.排序2_bt.Text = "排序"
        Me.排序2_bt.UseVisualStyleBackColor = True
        Me.編輯係數_bt.Location = New System.Drawing.Point(418, 62)
        Me.編輯係數_bt.Name = "編輯係數_bt"
        Me.編輯係數_bt.Size = New System.Drawing.Size(80, 26)
        Me.編輯係數_bt.TabIndex = 2194
        Me.編輯係數_bt.Text = "編輯係數"
        Me.編輯係數_bt.UseVisualStyleBackColor = True
        Me.規格顯示修改_bt.Location = New System.Drawing.Point(501, 62)
        Me.規格顯示修改_bt.Name = "規格顯示修改_bt"
        Me.規格顯示修改_bt.Size = New System.Drawing.Size(100, 26)
        Me.規格顯示修改_bt.TabIndex = 2195
        Me.規格顯示修改_bt.Text = "規格顯示修改"
        Me.規格顯示修改_bt.UseVisualStyleBackColor = True
        Me.利潤表_ch.AutoSize = True
        Me.利潤表_ch.Location = New System.Drawing.Point(690, 66)
        Me.利潤表_ch.Name = "利潤表_ch"
        Me.利潤表_ch.TabIndex = 2196
        Me.利潤表_ch.Text = "利潤表"
        Me.利潤表_ch.UseVisualStyleBackColor = True
        Me.工資_ch.AutoSize = True
        Me.工資_ch.Location = New System.Drawing.Point(760, 66)
        Me.工資_ch.Name = "工資_ch"
        Me.工資_ch.TabIndex = 2197
        Me.工資_ch.Text = "工資"
        Me.工資_ch.UseVisualStyleBackColor = True
        Me.材料_ch.AutoSize = True
        Me.材料_ch.Location = New System.Drawing.Point(820, 66)
        Me.材料_ch.Name = "材料_ch"
        Me.材料_ch.TabIndex = 2198
        Me.材料_ch.Text = "材料"
        Me.材料_ch.UseVisualStyleBackColor = True
        Me.詳細資料2_ch.AutoSize = True
        Me.詳細資料2_ch.Location = New System.Drawing.Point(880, 66)
        Me.詳細資料2_ch.Name = "詳細資料2_ch"
        Me.詳細資料2_ch.TabIndex = 2199
        Me.詳細資料2_ch.Text = "詳細資料"
        Me.詳細資料2_ch.UseVisualStyleBackColor = True
        Me.啟用批量選擇_ch.AutoSize = True
        Me.啟用批量選擇_ch.Location = New System.Drawing.Point(970, 66)
        Me.啟用批量選擇_ch.Name = "啟用批量選擇_ch"
        Me.啟用批量選擇_ch.TabIndex = 2200
        Me.啟用批量選擇_ch.Text = "啟用批量選擇"
        Me.啟用批量選擇_ch.UseVisualStyleBackColor = True
        Me.視窗3_pl.BackColor = System.Drawing.Color.White
        Me.視窗3_pl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.視窗3_pl.Location = New System.Drawing.Point(123, 58)
        Me.視窗3_pl.Name = "視窗3_pl"
        Me.視窗3_pl.Size = New System.Drawing.Size(900, 440)
        Me.視窗3_pl.TabIndex = 2201
        Me.視窗1_pl.BackColor = System.Drawing.Color.White
        Me.視窗1_pl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.視窗1_pl.Location = New System.Drawing.Point(123, 58)
        Me.視窗1_pl.Name = "視窗1_pl"
        Me.視窗1_pl.Size = New System.Drawing.Size(460, 420)
        Me.視窗1_pl.TabIndex = 2202
        Me.報價明細表_dgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.報價明細表_dgv.Location = New System.Drawing.Point(3, 92)
        Me.報價明細表_dgv.Name = "報價明細表_dgv"
        Me.報價明細表_dgv.Size = New System.Drawing.Size(1100, 915)
        Me.報價明細表_dgv.TabIndex = 2203
        Me.報價明細表_dgv.AllowUserToAddRows = False
        Me.報價明細表_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.報價明細表_dgv.BackgroundColor = System.Drawing.Color.White
        Me.報價明細表_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.報價明細表_dgv.RowHeadersWidth = 5
        Me.報價明細表_dgv.RowTemplate.Height = 24
        Me.Panel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Location = New System.Drawing.Point(1107, 92)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(310, 560)
        Me.Panel5.TabIndex = 2204
        Me.物料圖1_pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.物料圖1_pb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.物料圖1_pb.Location = New System.Drawing.Point(3, 3)
        Me.物料圖1_pb.Name = "物料圖1_pb"
        Me.物料圖1_pb.Size = New System.Drawing.Size(300, 200)
        Me.物料圖1_pb.TabIndex = 2205
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(3, 212)
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 2206
        Me.Label32.Text = "料號"
        Me.料號_tb.Location = New System.Drawing.Point(60, 209)
        Me.料號_tb.Name = "料號_tb"
        Me.料號_tb.Size = New System.Drawing.Size(240, 23)
        Me.料號_tb.TabIndex = 2207
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(3, 240)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 2208
        Me.Label22.Text = "ITEM"
        Me.ITEM3_cb.Location = New System.Drawing.Point(60, 237)
        Me.ITEM3_cb.Name = "ITEM3_cb"
        Me.ITEM3_cb.Size = New System.Drawing.Size(100, 24)
        Me.ITEM3_cb.TabIndex = 2209
        Me.申請數_lb.AutoSize = True
        Me.申請數_lb.Location = New System.Drawing.Point(3, 268)
        Me.申請數_lb.Name = "申請數_lb"
        Me.申請數_lb.TabIndex = 2210
        Me.申請數_lb.Text = "QTY"
        Me.申請數_nud.DecimalPlaces = 2
        Me.申請數_nud.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.申請數_nud.ThousandsSeparator = True
        Me.申請數_nud.Location = New System.Drawing.Point(60, 265)
        Me.申請數_nud.Name = "申請數_nud"
        Me.申請數_nud.Size = New System.Drawing.Size(100, 23)
        Me.申請數_nud.TabIndex = 2211
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(165, 268)
        Me.Label33.Name = "Label33"
        Me.Label33.TabIndex = 2212
        Me.Label33.Text = "UNIT"
        Me.單位2_tb.Location = New System.Drawing.Point(205, 265)
        Me.單位2_tb.Name = "單位2_tb"
        Me.單位2_tb.Size = New System.Drawing.Size(95, 23)
        Me.單位2_tb.TabIndex = 2213
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(3, 296)
        Me.Label49.Name = "Label49"
        Me.Label49.TabIndex = 2214
        Me.Label49.Text = "最後採購日"
        Me.最後採購日_tb.ReadOnly = True
        Me.最後採購日_tb.Location = New System.Drawing.Point(80, 293)
        Me.最後採購日_tb.Name = "最後採購日_tb"
        Me.最後採購日_tb.Size = New System.Drawing.Size(220, 23)
        Me.最後採購日_tb.TabIndex = 2215
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(3, 324)
        Me.Label50.Name = "Label50"
        Me.Label50.TabIndex = 2216
        Me.Label50.Text = "歷史單價"
        Me.歷史單價_tb.ReadOnly = True
        Me.歷史單價_tb.Location = New System.Drawing.Point(80, 321)
        Me.歷史單價_tb.Name = "歷史單價_tb"
        Me.歷史單價_tb.Size = New System.Drawing.Size(220, 23)
        Me.歷史單價_tb.TabIndex = 2217
        Me.帶上歷史單價_ch.AutoSize = True
        Me.帶上歷史單價_ch.Location = New System.Drawing.Point(3, 350)
        Me.帶上歷史單價_ch.Name = "帶上歷史單價_ch"
        Me.帶上歷史單價_ch.TabIndex = 2218
        Me.帶上歷史單價_ch.Text = "帶上歷史單價"
        Me.帶上歷史單價_ch.UseVisualStyleBackColor = True
        Me.選擇材料新增到明細表_bt.Location = New System.Drawing.Point(3, 376)
        Me.選擇材料新增到明細表_bt.Name = "選擇材料新增到明細表_bt"
        Me.選擇材料新增到明細表_bt.Size = New System.Drawing.Size(297, 30)
        Me.選擇材料新增到明細表_bt.TabIndex = 2219
        Me.選擇材料新增到明細表_bt.Text = "選擇材料新增到明細表"
        Me.選擇材料新增到明細表_bt.UseVisualStyleBackColor = True
        Me.修改明細表上的材料指定_bt.Location = New System.Drawing.Point(3, 410)
        Me.修改明細表上的材料指定_bt.Name = "修改明細表上的材料指定_bt"
        Me.修改明細表上的材料指定_bt.Size = New System.Drawing.Size(297, 30)
        Me.修改明細表上的材料指定_bt.TabIndex = 2220
        Me.修改明細表上的材料指定_bt.Text = "修改明細表上的材料指定"
        Me.修改明細表上的材料指定_bt.UseVisualStyleBackColor = True
        Me.座標1_lb.AutoSize = True
        Me.座標1_lb.Location = New System.Drawing.Point(5, 6)
        Me.座標1_lb.Name = "座標1_lb"
        Me.座標1_lb.TabIndex = 2221
        Me.座標1_lb.Text = "讀取資料"
        Me.X_2_tb.Location = New System.Drawing.Point(90, 3)
        Me.X_2_tb.Name = "X_2_tb"
        Me.X_2_tb.Size = New System.Drawing.Size(40, 23)
        Me.X_2_tb.TabIndex = 2222
        Me.Y_2_tb.Location = New System.Drawing.Point(133, 3)
        Me.Y_2_tb.Name = "Y_2_tb"
        Me.Y_2_tb.Size = New System.Drawing.Size(40, 23)
        Me.Y_2_tb.TabIndex = 2223
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(180, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 2224
        Me.Label13.Text = "選擇行"
        Me.選擇項1_tb.Location = New System.Drawing.Point(230, 3)
        Me.選擇項1_tb.Name = "選擇項1_tb"
        Me.選擇項1_tb.Size = New System.Drawing.Size(50, 23)
        Me.選擇項1_tb.TabIndex = 2225
        Me.CanceL3_bt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CanceL3_bt.Location = New System.Drawing.Point(868, 2)
        Me.CanceL3_bt.Name = "CanceL3_bt"
        Me.CanceL3_bt.Size = New System.Drawing.Size(26, 26)
        Me.CanceL3_bt.TabIndex = 2226
        Me.CanceL3_bt.Text = "X"
        Me.CanceL3_bt.UseVisualStyleBackColor = True
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Location = New System.Drawing.Point(3, 32)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(440, 400)
        Me.Panel4.TabIndex = 2227
        Me.報價係數1_dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.報價係數1_dgv.Location = New System.Drawing.Point(0, 0)
        Me.報價係數1_dgv.Name = "報價係數1_dgv"
        Me.報價係數1_dgv.Size = New System.Drawing.Size(436, 396)
        Me.報價係數1_dgv.TabIndex = 2228
        Me.報價係數1_dgv.AllowUserToAddRows = False
        Me.報價係數1_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.報價係數1_dgv.BackgroundColor = System.Drawing.Color.White
        Me.報價係數1_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.報價係數1_dgv.RowHeadersWidth = 5
        Me.報價係數1_dgv.RowTemplate.Height = 24
        Me.GroupBox4.Location = New System.Drawing.Point(448, 28)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(220, 404)
        Me.GroupBox4.TabIndex = 2229
        Me.GroupBox4.Text = "計算機"
        Me.選擇1_lb.AutoSize = True
        Me.選擇1_lb.Location = New System.Drawing.Point(8, 22)
        Me.選擇1_lb.Name = "選擇1_lb"
        Me.選擇1_lb.TabIndex = 2230
        Me.選擇1_lb.Text = "寫入"
        Me.鍵盤鎖定2_ch.AutoSize = True
        Me.鍵盤鎖定2_ch.Location = New System.Drawing.Point(100, 20)
        Me.鍵盤鎖定2_ch.Name = "鍵盤鎖定2_ch"
        Me.鍵盤鎖定2_ch.TabIndex = 2231
        Me.鍵盤鎖定2_ch.Text = "鍵盤鎖定 (F1)"
        Me.鍵盤鎖定2_ch.UseVisualStyleBackColor = True
        Me.NUD_04.DecimalPlaces = 2
        Me.NUD_04.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.NUD_04.Minimum = New Decimal(New Integer() {-727379968, 232, 0, System.Int32.MinValue})
        Me.NUD_04.ThousandsSeparator = True
        Me.NUD_04.Location = New System.Drawing.Point(8, 42)
        Me.NUD_04.Name = "NUD_04"
        Me.NUD_04.Size = New System.Drawing.Size(200, 23)
        Me.NUD_04.TabIndex = 2232
        Me.NUD_05.DecimalPlaces = 2
        Me.NUD_05.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.NUD_05.Minimum = New Decimal(New Integer() {-727379968, 232, 0, System.Int32.MinValue})
        Me.NUD_05.ThousandsSeparator = True
        Me.NUD_05.Location = New System.Drawing.Point(8, 68)
        Me.NUD_05.Name = "NUD_05"
        Me.NUD_05.Size = New System.Drawing.Size(200, 23)
        Me.NUD_05.TabIndex = 2233
        Me.NUD_06.DecimalPlaces = 2
        Me.NUD_06.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.NUD_06.Minimum = New Decimal(New Integer() {-727379968, 232, 0, System.Int32.MinValue})
        Me.NUD_06.ThousandsSeparator = True
        Me.NUD_06.Location = New System.Drawing.Point(8, 94)
        Me.NUD_06.Name = "NUD_06"
        Me.NUD_06.Size = New System.Drawing.Size(200, 23)
        Me.NUD_06.TabIndex = 2234
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(8, 124)
        Me.Label36.Name = "Label36"
        Me.Label36.TabIndex = 2235
        Me.Label36.Text = "算式"
        Me.計算2_ch.Location = New System.Drawing.Point(50, 120)
        Me.計算2_ch.Name = "計算2_ch"
        Me.計算2_ch.Size = New System.Drawing.Size(40, 24)
        Me.計算2_ch.TabIndex = 2236
        Me.數值3_tb.Location = New System.Drawing.Point(95, 121)
        Me.數值3_tb.Name = "數值3_tb"
        Me.數值3_tb.Size = New System.Drawing.Size(55, 23)
        Me.數值3_tb.TabIndex = 2237
        Me.數值4_tb.Location = New System.Drawing.Point(153, 121)
        Me.數值4_tb.Name = "數值4_tb"
        Me.數值4_tb.Size = New System.Drawing.Size(55, 23)
        Me.數值4_tb.TabIndex = 2238
        Me.計算式1_tb.Location = New System.Drawing.Point(8, 148)
        Me.計算式1_tb.Name = "計算式1_tb"
        Me.計算式1_tb.Size = New System.Drawing.Size(40, 23)
        Me.計算式1_tb.TabIndex = 2239
        Me.結果1_tb.Location = New System.Drawing.Point(50, 148)
        Me.結果1_tb.Name = "結果1_tb"
        Me.結果1_tb.Size = New System.Drawing.Size(158, 23)
        Me.結果1_tb.TabIndex = 2240
        Me.A7_bt.Location = New System.Drawing.Point(8, 178)
        Me.A7_bt.Name = "A7_bt"
        Me.A7_bt.Size = New System.Drawing.Size(48, 40)
        Me.A7_bt.TabIndex = 2241
        Me.A7_bt.Text = "7"
        Me.A7_bt.UseVisualStyleBackColor = True
        Me.A8_bt.Location = New System.Drawing.Point(58, 178)
        Me.A8_bt.Name = "A8_bt"
        Me.A8_bt.Size = New System.Drawing.Size(48, 40)
        Me.A8_bt.TabIndex = 2242
        Me.A8_bt.Text = "8"
        Me.A8_bt.UseVisualStyleBackColor = True
        Me.A9_bt.Location = New System.Drawing.Point(108, 178)
        Me.A9_bt.Name = "A9_bt"
        Me.A9_bt.Size = New System.Drawing.Size(48, 40)
        Me.A9_bt.TabIndex = 2243
        Me.A9_bt.Text = "9"
        Me.A9_bt.UseVisualStyleBackColor = True
        Me.除1_bt.Location = New System.Drawing.Point(158, 178)
        Me.除1_bt.Name = "除1_bt"
        Me.除1_bt.Size = New System.Drawing.Size(48, 40)
        Me.除1_bt.TabIndex = 2244
        Me.除1_bt.Text = "/"
        Me.除1_bt.UseVisualStyleBackColor = True
        Me.A4_bt.Location = New System.Drawing.Point(8, 220)
        Me.A4_bt.Name = "A4_bt"
        Me.A4_bt.Size = New System.Drawing.Size(48, 40)
        Me.A4_bt.TabIndex = 2245
        Me.A4_bt.Text = "4"
        Me.A4_bt.UseVisualStyleBackColor = True
        Me.A5_bt.Location = New System.Drawing.Point(58, 220)
        Me.A5_bt.Name = "A5_bt"
        Me.A5_bt.Size = New System.Drawing.Size(48, 40)
        Me.A5_bt.TabIndex = 2246
        Me.A5_bt.Text = "5"
        Me.A5_bt.UseVisualStyleBackColor = True
        Me.A6_bt.Location = New System.Drawing.Point(108, 220)
        Me.A6_bt.Name = "A6_bt"
        Me.A6_bt.Size = New System.Drawing.Size(48, 40)
        Me.A6_bt.TabIndex = 2247
        Me.A6_bt.Text = "6"
        Me.A6_bt.UseVisualStyleBackColor = True
        Me.乘1_bt.Location = New System.Drawing.Point(158, 220)
        Me.乘1_bt.Name = "乘1_bt"
        Me.乘1_bt.Size = New System.Drawing.Size(48, 40)
        Me.乘1_bt.TabIndex = 2248
        Me.乘1_bt.Text = "X"
        Me.乘1_bt.UseVisualStyleBackColor = True
        Me.A1_bt.Location = New System.Drawing.Point(8, 262)
        Me.A1_bt.Name = "A1_bt"
        Me.A1_bt.Size = New System.Drawing.Size(48, 40)
        Me.A1_bt.TabIndex = 2249
        Me.A1_bt.Text = "1"
        Me.A1_bt.UseVisualStyleBackColor = True
        Me.A2_bt.Location = New System.Drawing.Point(58, 262)
        Me.A2_bt.Name = "A2_bt"
        Me.A2_bt.Size = New System.Drawing.Size(48, 40)
        Me.A2_bt.TabIndex = 2250
        Me.A2_bt.Text = "2"
        Me.A2_bt.UseVisualStyleBackColor = True
        Me.A3_bt.Location = New System.Drawing.Point(108, 262)
        Me.A3_bt.Name = "A3_bt"
        Me.A3_bt.Size = New System.Drawing.Size(48, 40)
        Me.A3_bt.TabIndex = 2251
        Me.A3_bt.Text = "3"
        Me.A3_bt.UseVisualStyleBackColor = True
        Me.減1_bt.Location = New System.Drawing.Point(158, 262)
        Me.減1_bt.Name = "減1_bt"
        Me.減1_bt.Size = New System.Drawing.Size(48, 40)
        Me.減1_bt.TabIndex = 2252
        Me.減1_bt.Text = "-"
        Me.減1_bt.UseVisualStyleBackColor = True
        Me.A0_bt.Location = New System.Drawing.Point(8, 304)
        Me.A0_bt.Name = "A0_bt"
        Me.A0_bt.Size = New System.Drawing.Size(48, 40)
        Me.A0_bt.TabIndex = 2253
        Me.A0_bt.Text = "0"
        Me.A0_bt.UseVisualStyleBackColor = True
        Me.小數點1_bt.Location = New System.Drawing.Point(58, 304)
        Me.小數點1_bt.Name = "小數點1_bt"
        Me.小數點1_bt.Size = New System.Drawing.Size(48, 40)
        Me.小數點1_bt.TabIndex = 2254
        Me.小數點1_bt.Text = "."
        Me.小數點1_bt.UseVisualStyleBackColor = True
        Me.倒退1_bt.Location = New System.Drawing.Point(108, 304)
        Me.倒退1_bt.Name = "倒退1_bt"
        Me.倒退1_bt.Size = New System.Drawing.Size(48, 40)
        Me.倒退1_bt.TabIndex = 2255
        Me.倒退1_bt.Text = "←"
        Me.倒退1_bt.UseVisualStyleBackColor = True
        Me.加1_bt.Location = New System.Drawing.Point(158, 304)
        Me.加1_bt.Name = "加1_bt"
        Me.加1_bt.Size = New System.Drawing.Size(48, 40)
        Me.加1_bt.TabIndex = 2256
        Me.加1_bt.Text = "+"
        Me.加1_bt.UseVisualStyleBackColor = True
        Me.清除1_bt.Location = New System.Drawing.Point(8, 348)
        Me.清除1_bt.Name = "清除1_bt"
        Me.清除1_bt.Size = New System.Drawing.Size(98, 40)
        Me.清除1_bt.TabIndex = 2257
        Me.清除1_bt.Text = "AC"
        Me.清除1_bt.UseVisualStyleBackColor = True
        Me.等於1_bt.Location = New System.Drawing.Point(110, 348)
        Me.等於1_bt.Name = "等於1_bt"
        Me.等於1_bt.Size = New System.Drawing.Size(98, 40)
        Me.等於1_bt.TabIndex = 2258
        Me.等於1_bt.Text = "="
        Me.等於1_bt.UseVisualStyleBackColor = True
        Me.GroupBox3.Location = New System.Drawing.Point(672, 28)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(222, 404)
        Me.GroupBox3.TabIndex = 2259
        Me.GroupBox3.Text = "文字資料"
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(8, 22)
        Me.Label38.Name = "Label38"
        Me.Label38.TabIndex = 2260
        Me.Label38.Text = "ITEM"
        Me.ITEM2_cb.Location = New System.Drawing.Point(50, 19)
        Me.ITEM2_cb.Name = "ITEM2_cb"
        Me.ITEM2_cb.Size = New System.Drawing.Size(70, 24)
        Me.ITEM2_cb.TabIndex = 2261
        Me.中文大寫2_ch.AutoSize = True
        Me.中文大寫2_ch.Location = New System.Drawing.Point(8, 46)
        Me.中文大寫2_ch.Name = "中文大寫2_ch"
        Me.中文大寫2_ch.TabIndex = 2262
        Me.中文大寫2_ch.Text = "大寫"
        Me.中文大寫2_ch.UseVisualStyleBackColor = True
        Me.中文小寫2_ch.AutoSize = True
        Me.中文小寫2_ch.Location = New System.Drawing.Point(70, 46)
        Me.中文小寫2_ch.Name = "中文小寫2_ch"
        Me.中文小寫2_ch.TabIndex = 2263
        Me.中文小寫2_ch.Text = "小寫"
        Me.中文小寫2_ch.UseVisualStyleBackColor = True
        Me.數字2_ch.AutoSize = True
        Me.數字2_ch.Location = New System.Drawing.Point(132, 46)
        Me.數字2_ch.Name = "數字2_ch"
        Me.數字2_ch.TabIndex = 2264
        Me.數字2_ch.Text = "數字"
        Me.數字2_ch.UseVisualStyleBackColor = True
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(8, 72)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 2265
        Me.Label17.Text = "DESCRIPTION"
        Me.內容1_tb.Multiline = True
        Me.內容1_tb.Location = New System.Drawing.Point(8, 90)
        Me.內容1_tb.Name = "內容1_tb"
        Me.內容1_tb.Size = New System.Drawing.Size(206, 80)
        Me.內容1_tb.TabIndex = 2266
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 178)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 2267
        Me.Label14.Text = "合計項"
        Me.合計項1_cb.Items.AddRange(New Object() {"", "合 計 Total", "稅金 10% Tax", "稅金 11% Tax", "管理費 0%", "管理費 1%", "管理費 2%", "管理費 3%", "管理費 4%", "管理費 5%", "管理費 6%", "管理費 7%", "管理費 8%", "管理費 9%", "管理費 10%", "總計 Grand Total"})
        Me.合計項1_cb.Location = New System.Drawing.Point(60, 175)
        Me.合計項1_cb.Name = "合計項1_cb"
        Me.合計項1_cb.Size = New System.Drawing.Size(154, 24)
        Me.合計項1_cb.TabIndex = 2268
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 206)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 2269
        Me.Label18.Text = "UNIT"
        Me.單位1_tb.Location = New System.Drawing.Point(60, 203)
        Me.單位1_tb.Name = "單位1_tb"
        Me.單位1_tb.Size = New System.Drawing.Size(154, 23)
        Me.單位1_tb.TabIndex = 2270
        Me.備註1_tb.Multiline = True
        Me.備註1_tb.Location = New System.Drawing.Point(8, 252)
        Me.備註1_tb.Name = "備註1_tb"
        Me.備註1_tb.Size = New System.Drawing.Size(206, 80)
        Me.備註1_tb.TabIndex = 2271
        Me.文字資料輸入2_bt.Location = New System.Drawing.Point(8, 348)
        Me.文字資料輸入2_bt.Name = "文字資料輸入2_bt"
        Me.文字資料輸入2_bt.Size = New System.Drawing.Size(206, 40)
        Me.文字資料輸入2_bt.TabIndex = 2272
        Me.文字資料輸入2_bt.Text = "文字資料輸入"
        Me.文字資料輸入2_bt.UseVisualStyleBackColor = True
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(5, 6)
        Me.Label37.Name = "Label37"
        Me.Label37.TabIndex = 2273
        Me.Label37.Text = "報價係數"
        Me.合約_lb.AutoSize = True
        Me.合約_lb.Location = New System.Drawing.Point(80, 6)
        Me.合約_lb.Name = "合約_lb"
        Me.合約_lb.TabIndex = 2274
        Me.合約_lb.Text = "合約"
        Me.Cancel1_bt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Cancel1_bt.Location = New System.Drawing.Point(428, 2)
        Me.Cancel1_bt.Name = "Cancel1_bt"
        Me.Cancel1_bt.Size = New System.Drawing.Size(26, 26)
        Me.Cancel1_bt.TabIndex = 2275
        Me.Cancel1_bt.Text = "X"
        Me.Cancel1_bt.UseVisualStyleBackColor = True
        Me.報價係數_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.報價係數_dgv.Location = New System.Drawing.Point(3, 32)
        Me.報價係數_dgv.Name = "報價係數_dgv"
        Me.報價係數_dgv.Size = New System.Drawing.Size(452, 230)
        Me.報價係數_dgv.TabIndex = 2276
        Me.報價係數_dgv.AllowUserToAddRows = False
        Me.報價係數_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.報價係數_dgv.BackgroundColor = System.Drawing.Color.White
        Me.報價係數_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.報價係數_dgv.RowHeadersWidth = 5
        Me.報價係數_dgv.RowTemplate.Height = 24
        Me.物料群組_Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.物料群組_Panel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.物料群組_Panel.Location = New System.Drawing.Point(3, 266)
        Me.物料群組_Panel.Name = "物料群組_Panel"
        Me.物料群組_Panel.Size = New System.Drawing.Size(452, 148)
        Me.物料群組_Panel.TabIndex = 2277
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(5, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 2278
        Me.Label10.Text = "項目"
        Me.係數項目_cb.Location = New System.Drawing.Point(50, 5)
        Me.係數項目_cb.Name = "係數項目_cb"
        Me.係數項目_cb.Size = New System.Drawing.Size(160, 24)
        Me.係數項目_cb.TabIndex = 2279
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(215, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 2280
        Me.Label11.Text = "係數"
        Me.係數_nup.DecimalPlaces = 2
        Me.係數_nup.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.係數_nup.Location = New System.Drawing.Point(255, 5)
        Me.係數_nup.Name = "係數_nup"
        Me.係數_nup.Size = New System.Drawing.Size(80, 23)
        Me.係數_nup.TabIndex = 2281
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(340, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 2282
        Me.Label12.Text = "單位"
        Me.係數單位_cb.Location = New System.Drawing.Point(375, 5)
        Me.係數單位_cb.Name = "係數單位_cb"
        Me.係數單位_cb.Size = New System.Drawing.Size(68, 24)
        Me.係數單位_cb.TabIndex = 2283
        Me.係數項目新增_bt.Location = New System.Drawing.Point(5, 40)
        Me.係數項目新增_bt.Name = "係數項目新增_bt"
        Me.係數項目新增_bt.Size = New System.Drawing.Size(100, 30)
        Me.係數項目新增_bt.TabIndex = 2284
        Me.係數項目新增_bt.Text = "新增"
        Me.係數項目新增_bt.UseVisualStyleBackColor = True
        Me.係數項目修改_bt.Location = New System.Drawing.Point(110, 40)
        Me.係數項目修改_bt.Name = "係數項目修改_bt"
        Me.係數項目修改_bt.Size = New System.Drawing.Size(100, 30)
        Me.係數項目修改_bt.TabIndex = 2285
        Me.係數項目修改_bt.Text = "修改"
        Me.係數項目修改_bt.UseVisualStyleBackColor = True
        Me.係數項目刪除_bt.Location = New System.Drawing.Point(215, 40)
        Me.係數項目刪除_bt.Name = "係數項目刪除_bt"
        Me.係數項目刪除_bt.Size = New System.Drawing.Size(100, 30)
        Me.係數項目刪除_bt.TabIndex = 2286
        Me.係數項目刪除_bt.Text = "刪除"
        Me.係數項目刪除_bt.UseVisualStyleBackColor = True
        Me.係數範本_tb.Location = New System.Drawing.Point(5, 80)
        Me.係數範本_tb.Name = "係數範本_tb"
        Me.係數範本_tb.Size = New System.Drawing.Size(150, 30)
        Me.係數範本_tb.TabIndex = 2287
        Me.係數範本_tb.Text = "係數範本"
        Me.係數範本_tb.UseVisualStyleBackColor = True
        Me.複製係數範本_tb.Location = New System.Drawing.Point(160, 80)
        Me.複製係數範本_tb.Name = "複製係數範本_tb"
        Me.複製係數範本_tb.Size = New System.Drawing.Size(150, 30)
        Me.複製係數範本_tb.TabIndex = 2288
        Me.複製係數範本_tb.Text = "複製係數範本"
        Me.複製係數範本_tb.UseVisualStyleBackColor = True
        Me.工程合約報價明細_tc.Controls.Add(Me.Label6)
        Me.工程合約報價明細_tc.Controls.Add(Me.報價單合約編號_tb)
        Me.工程合約報價明細_tc.Controls.Add(Me.Label8)
        Me.工程合約報價明細_tc.Controls.Add(Me.報價單客戶名稱_cb)
        Me.工程合約報價明細_tc.Controls.Add(Me.Label26)
        Me.工程合約報價明細_tc.Controls.Add(Me.報價單立約日期_dtp)
        Me.工程合約報價明細_tc.Controls.Add(Me.Label9)
        Me.工程合約報價明細_tc.Controls.Add(Me.報價工程名稱_中_tb)
        Me.工程合約報價明細_tc.Controls.Add(Me.Label27)
        Me.工程合約報價明細_tc.Controls.Add(Me.報價工程名稱_英_tb)
        Me.工程合約報價明細_tc.Controls.Add(Me.明細表編輯_bt)
        Me.工程合約報價明細_tc.Controls.Add(Me.報價明細表存檔_bt)
        Me.工程合約報價明細_tc.Controls.Add(Me.新增資料2_bt)
        Me.工程合約報價明細_tc.Controls.Add(Me.總表選擇刪除1_bt)
        Me.工程合約報價明細_tc.Controls.Add(Me.排序2_bt)
        Me.工程合約報價明細_tc.Controls.Add(Me.編輯係數_bt)
        Me.工程合約報價明細_tc.Controls.Add(Me.規格顯示修改_bt)
        Me.工程合約報價明細_tc.Controls.Add(Me.利潤表_ch)
        Me.工程合約報價明細_tc.Controls.Add(Me.工資_ch)
        Me.工程合約報價明細_tc.Controls.Add(Me.材料_ch)
        Me.工程合約報價明細_tc.Controls.Add(Me.視窗1_pl)
        Me.工程合約報價明細_tc.Controls.Add(Me.報價明細表_dgv)
        Me.工程合約報價明細_tc.Controls.Add(Me.Panel5)
        Me.Panel5.Controls.Add(Me.物料圖1_pb)
        Me.Panel5.Controls.Add(Me.Label32)
        Me.Panel5.Controls.Add(Me.料號_tb)
        Me.Panel5.Controls.Add(Me.Label22)
        Me.Panel5.Controls.Add(Me.ITEM3_cb)
        Me.Panel5.Controls.Add(Me.申請數_lb)
        Me.Panel5.Controls.Add(Me.申請數_nud)
        Me.Panel5.Controls.Add(Me.Label33)
        Me.Panel5.Controls.Add(Me.單位2_tb)
        Me.Panel5.Controls.Add(Me.Label49)
        Me.Panel5.Controls.Add(Me.最後採購日_tb)
        Me.Panel5.Controls.Add(Me.Label50)
        Me.Panel5.Controls.Add(Me.歷史單價_tb)
        Me.Panel5.Controls.Add(Me.帶上歷史單價_ch)
        Me.Panel5.Controls.Add(Me.選擇材料新增到明細表_bt)
        Me.Panel5.Controls.Add(Me.修改明細表上的材料指定_bt)
        Me.視窗3_pl.Controls.Add(Me.座標1_lb)
        Me.視窗3_pl.Controls.Add(Me.X_2_tb)
        Me.視窗3_pl.Controls.Add(Me.Y_2_tb)
        Me.視窗3_pl.Controls.Add(Me.Label13)
        Me.視窗3_pl.Controls.Add(Me.選擇項1_tb)
        Me.視窗3_pl.Controls.Add(Me.CanceL3_bt)
        Me.視窗3_pl.Controls.Add(Me.Panel4)
        Me.視窗3_pl.Controls.Add(Me.GroupBox4)
        Me.視窗3_pl.Controls.Add(Me.GroupBox3)
        Me.Panel4.Controls.Add(Me.報價係數1_dgv)
        Me.GroupBox4.Controls.Add(Me.選擇1_lb)
        Me.GroupBox4.Controls.Add(Me.鍵盤鎖定2_ch)
        Me.GroupBox4.Controls.Add(Me.NUD_04)
        Me.GroupBox4.Controls.Add(Me.NUD_05)
        Me.GroupBox4.Controls.Add(Me.NUD_06)
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.計算2_ch)
        Me.GroupBox4.Controls.Add(Me.數值3_tb)
        Me.GroupBox4.Controls.Add(Me.數值4_tb)
        Me.GroupBox4.Controls.Add(Me.計算式1_tb)
        Me.GroupBox4.Controls.Add(Me.結果1_tb)
        Me.GroupBox4.Controls.Add(Me.A7_bt)
        Me.GroupBox4.Controls.Add(Me.A8_bt)
        Me.GroupBox4.Controls.Add(Me.A9_bt)
        Me.GroupBox4.Controls.Add(Me.除1_bt)
        Me.GroupBox4.Controls.Add(Me.A4_bt)
        Me.GroupBox4.Controls.Add(Me.A5_bt)
        Me.GroupBox4.Controls.Add(Me.A6_bt)
        Me.GroupBox4.Controls.Add(Me.乘1_bt)
        Me.GroupBox4.Controls.Add(Me.A1_bt)
        Me.GroupBox4.Controls.Add(Me.A2_bt)
        Me.GroupBox4.Controls.Add(Me.A3_bt)
        Me.GroupBox4.Controls.Add(Me.減1_bt)
        Me.GroupBox4.Controls.Add(Me.A0_bt)
        Me.GroupBox4.Controls.Add(Me.小數點1_bt)
        Me.GroupBox4.Controls.Add(Me.倒退1_bt)
        Me.GroupBox4.Controls.Add(Me.加1_bt)
        Me.GroupBox4.Controls.Add(Me.清除1_bt)
        Me.GroupBox4.Controls.Add(Me.等於1_bt)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.ITEM2_cb)
        Me.GroupBox3.Controls.Add(Me.中文大寫2_ch)
        Me.GroupBox3.Controls.Add(Me.中文小寫2_ch)
        Me.GroupBox3.Controls.Add(Me.數字2_ch)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.內容1_tb)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.合計項1_cb)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.單位1_tb)
        Me.GroupBox3.Controls.Add(Me.備註1_tb)
        Me.GroupBox3.Controls.Add(Me.文字資料輸入2_bt)
        Me.視窗1_pl.Controls.Add(Me.Label37)
        Me.視窗1_pl.Controls.Add(Me.合約_lb)
        Me.視窗1_pl.Controls.Add(Me.Cancel1_bt)
        Me.視窗1_pl.Controls.Add(Me.報價係數_dgv)
        Me.視窗1_pl.Controls.Add(Me.物料群組_Panel)
        Me.物料群組_Panel.Controls.Add(Me.Label10)
        Me.物料群組_Panel.Controls.Add(Me.係數項目_cb)
        Me.物料群組_Panel.Controls.Add(Me.Label11)
        Me.物料群組_Panel.Controls.Add(Me.係數_nup)
        Me.物料群組_Panel.Controls.Add(Me.Label12)
        Me.物料群組_Panel.Controls.Add(Me.係數單位_cb)
        Me.物料群組_Panel.Controls.Add(Me.係數項目新增_bt)
        Me.物料群組_Panel.Controls.Add(Me.係數項目修改_bt)
        Me.物料群組_Panel.Controls.Add(Me.係數項目刪除_bt)
        Me.物料群組_Panel.Controls.Add(Me.係數範本_tb)
        Me.物料群組_Panel.Controls.Add(Me.複製係數範本_tb)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 2289
        Me.Label1.Text = "試算表"
        Me.試算表_cb.Location = New System.Drawing.Point(55, 4)
        Me.試算表_cb.Name = "試算表_cb"
        Me.試算表_cb.Size = New System.Drawing.Size(160, 24)
        Me.試算表_cb.TabIndex = 2290
        Me.新增試算表_bt.Location = New System.Drawing.Point(220, 2)
        Me.新增試算表_bt.Name = "新增試算表_bt"
        Me.新增試算表_bt.Size = New System.Drawing.Size(90, 28)
        Me.新增試算表_bt.TabIndex = 2291
        Me.新增試算表_bt.Text = "新增試算表"
        Me.新增試算表_bt.UseVisualStyleBackColor = True
        Me.修改試算表名稱_bt.Location = New System.Drawing.Point(313, 2)
        Me.修改試算表名稱_bt.Name = "修改試算表名稱_bt"
        Me.修改試算表名稱_bt.Size = New System.Drawing.Size(110, 28)
        Me.修改試算表名稱_bt.TabIndex = 2292
        Me.修改試算表名稱_bt.Text = "修改試算表名稱"
        Me.修改試算表名稱_bt.UseVisualStyleBackColor = True
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(430, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 2293
        Me.Label3.Text = "樓層/迴路"
        Me.樓層_迴路_cb.Location = New System.Drawing.Point(495, 4)
        Me.樓層_迴路_cb.Name = "樓層_迴路_cb"
        Me.樓層_迴路_cb.Size = New System.Drawing.Size(160, 24)
        Me.樓層_迴路_cb.TabIndex = 2294
        Me.新增物件_bt.Location = New System.Drawing.Point(660, 2)
        Me.新增物件_bt.Name = "新增物件_bt"
        Me.新增物件_bt.Size = New System.Drawing.Size(90, 28)
        Me.新增物件_bt.TabIndex = 2295
        Me.新增物件_bt.Text = "新增物件"
        Me.新增物件_bt.UseVisualStyleBackColor = True
        Me.修改樓層_迴圈_bt.Location = New System.Drawing.Point(753, 2)
        Me.修改樓層_迴圈_bt.Name = "修改樓層_迴圈_bt"
        Me.修改樓層_迴圈_bt.Size = New System.Drawing.Size(120, 28)
        Me.修改樓層_迴圈_bt.TabIndex = 2296
        Me.修改樓層_迴圈_bt.Text = "修改樓層/迴路"
        Me.修改樓層_迴圈_bt.UseVisualStyleBackColor = True
        Me.料號_lb.AutoSize = True
        Me.料號_lb.Location = New System.Drawing.Point(3, 40)
        Me.料號_lb.Name = "料號_lb"
        Me.料號_lb.TabIndex = 2297
        Me.料號_lb.Text = "料號"
        Me.料號1_tb.Location = New System.Drawing.Point(55, 36)
        Me.料號1_tb.Name = "料號1_tb"
        Me.料號1_tb.Size = New System.Drawing.Size(200, 23)
        Me.料號1_tb.TabIndex = 2298
        Me.材料加入1_bt.Location = New System.Drawing.Point(260, 34)
        Me.材料加入1_bt.Name = "材料加入1_bt"
        Me.材料加入1_bt.Size = New System.Drawing.Size(90, 28)
        Me.材料加入1_bt.TabIndex = 2299
        Me.材料加入1_bt.Text = "材料加入"
        Me.材料加入1_bt.UseVisualStyleBackColor = True
        Me.存檔_bt.Location = New System.Drawing.Point(353, 34)
        Me.存檔_bt.Name = "存檔_bt"
        Me.存檔_bt.Size = New System.Drawing.Size(70, 28)
        Me.存檔_bt.TabIndex = 2300
        Me.存檔_bt.Text = "存檔"
        Me.存檔_bt.UseVisualStyleBackColor = True
        Me.總表範例_bt.Location = New System.Drawing.Point(426, 34)
        Me.總表範例_bt.Name = "總表範例_bt"
        Me.總表範例_bt.Size = New System.Drawing.Size(90, 28)
        Me.總表範例_bt.TabIndex = 2301
        Me.總表範例_bt.Text = "總表範例"
        Me.總表範例_bt.UseVisualStyleBackColor = True
        Me.直接輸入_ch.AutoSize = True
        Me.直接輸入_ch.Location = New System.Drawing.Point(615, 38)
        Me.直接輸入_ch.Name = "直接輸入_ch"
        Me.直接輸入_ch.TabIndex = 2302
        Me.直接輸入_ch.Text = "直接輸入"
        Me.直接輸入_ch.UseVisualStyleBackColor = True
        Me.使用計算機_ch.AutoSize = True
        Me.使用計算機_ch.Location = New System.Drawing.Point(695, 38)
        Me.使用計算機_ch.Name = "使用計算機_ch"
        Me.使用計算機_ch.TabIndex = 2303
        Me.使用計算機_ch.Text = "使用計算機"
        Me.使用計算機_ch.UseVisualStyleBackColor = True
        Me.刪除1_bt.Location = New System.Drawing.Point(519, 34)
        Me.刪除1_bt.Name = "刪除1_bt"
        Me.刪除1_bt.Size = New System.Drawing.Size(90, 28)
        Me.刪除1_bt.TabIndex = 2304
        Me.刪除1_bt.Text = "刪除物料"
        Me.刪除1_bt.UseVisualStyleBackColor = True
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(790, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 2305
        Me.Label4.Text = "係數 %"
        Me.係數_nud.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.係數_nud.Location = New System.Drawing.Point(840, 36)
        Me.係數_nud.Name = "係數_nud"
        Me.係數_nud.Size = New System.Drawing.Size(70, 23)
        Me.係數_nud.TabIndex = 2306
        Me.試算表_dgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.試算表_dgv.Location = New System.Drawing.Point(3, 66)
        Me.試算表_dgv.Name = "試算表_dgv"
        Me.試算表_dgv.Size = New System.Drawing.Size(1100, 940)
        Me.試算表_dgv.TabIndex = 2307
        Me.試算表_dgv.AllowUserToAddRows = False
        Me.試算表_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.試算表_dgv.BackgroundColor = System.Drawing.Color.White
        Me.試算表_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.試算表_dgv.RowHeadersWidth = 5
        Me.試算表_dgv.RowTemplate.Height = 24
        Me.物料圖_pb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.物料圖_pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.物料圖_pb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.物料圖_pb.Location = New System.Drawing.Point(1107, 66)
        Me.物料圖_pb.Name = "物料圖_pb"
        Me.物料圖_pb.Size = New System.Drawing.Size(310, 230)
        Me.物料圖_pb.TabIndex = 2308
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Visible = False
        Me.Panel1.Location = New System.Drawing.Point(1107, 300)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(310, 700)
        Me.Panel1.TabIndex = 2309
        Me.主管_dgv.Location = New System.Drawing.Point(3, 3)
        Me.主管_dgv.Name = "主管_dgv"
        Me.主管_dgv.Size = New System.Drawing.Size(300, 60)
        Me.主管_dgv.TabIndex = 2310
        Me.主管_dgv.AllowUserToAddRows = False
        Me.主管_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.主管_dgv.BackgroundColor = System.Drawing.Color.White
        Me.主管_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.主管_dgv.RowHeadersWidth = 5
        Me.主管_dgv.RowTemplate.Height = 24
        Me.圖庫清單_dgv.Location = New System.Drawing.Point(3, 67)
        Me.圖庫清單_dgv.Name = "圖庫清單_dgv"
        Me.圖庫清單_dgv.Size = New System.Drawing.Size(300, 60)
        Me.圖庫清單_dgv.TabIndex = 2311
        Me.圖庫清單_dgv.AllowUserToAddRows = False
        Me.圖庫清單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.圖庫清單_dgv.BackgroundColor = System.Drawing.Color.White
        Me.圖庫清單_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.圖庫清單_dgv.RowHeadersWidth = 5
        Me.圖庫清單_dgv.RowTemplate.Height = 24
        Me.語言_dgv.Location = New System.Drawing.Point(3, 131)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.Size = New System.Drawing.Size(300, 60)
        Me.語言_dgv.TabIndex = 2312
        Me.語言_dgv.AllowUserToAddRows = False
        Me.語言_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.語言_dgv.BackgroundColor = System.Drawing.Color.White
        Me.語言_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.語言_dgv.RowHeadersWidth = 5
        Me.語言_dgv.RowTemplate.Height = 24
        Me.存檔比較_dgv.Location = New System.Drawing.Point(3, 195)
        Me.存檔比較_dgv.Name = "存檔比較_dgv"
        Me.存檔比較_dgv.Size = New System.Drawing.Size(300, 60)
        Me.存檔比較_dgv.TabIndex = 2313
        Me.存檔比較_dgv.AllowUserToAddRows = False
        Me.存檔比較_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.存檔比較_dgv.BackgroundColor = System.Drawing.Color.White
        Me.存檔比較_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.存檔比較_dgv.RowHeadersWidth = 5
        Me.存檔比較_dgv.RowTemplate.Height = 24
        Me.範例文本_dgv.Location = New System.Drawing.Point(3, 259)
        Me.範例文本_dgv.Name = "範例文本_dgv"
        Me.範例文本_dgv.Size = New System.Drawing.Size(300, 60)
        Me.範例文本_dgv.TabIndex = 2314
        Me.範例文本_dgv.AllowUserToAddRows = False
        Me.範例文本_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.範例文本_dgv.BackgroundColor = System.Drawing.Color.White
        Me.範例文本_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.範例文本_dgv.RowHeadersWidth = 5
        Me.範例文本_dgv.RowTemplate.Height = 24
        Me.試算控制表_dgv.Location = New System.Drawing.Point(3, 323)
        Me.試算控制表_dgv.Name = "試算控制表_dgv"
        Me.試算控制表_dgv.Size = New System.Drawing.Size(300, 60)
        Me.試算控制表_dgv.TabIndex = 2315
        Me.試算控制表_dgv.AllowUserToAddRows = False
        Me.試算控制表_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.試算控制表_dgv.BackgroundColor = System.Drawing.Color.White
        Me.試算控制表_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.試算控制表_dgv.RowHeadersWidth = 5
        Me.試算控制表_dgv.RowTemplate.Height = 24
        Me.PictureBox1.Location = New System.Drawing.Point(3, 390)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(145, 60)
        Me.PictureBox1.TabIndex = 2316
        Me.PictureBox2.Location = New System.Drawing.Point(153, 390)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(145, 60)
        Me.PictureBox2.TabIndex = 2317
        Me.DGV位置1.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.DGV位置1.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.DGV位置1.Location = New System.Drawing.Point(3, 455)
        Me.DGV位置1.Name = "DGV位置1"
        Me.DGV位置1.Size = New System.Drawing.Size(145, 23)
        Me.DGV位置1.TabIndex = 2318
        Me.DGV位置2.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.DGV位置2.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.DGV位置2.Location = New System.Drawing.Point(153, 455)
        Me.DGV位置2.Name = "DGV位置2"
        Me.DGV位置2.Size = New System.Drawing.Size(145, 23)
        Me.DGV位置2.TabIndex = 2319
        Me.選擇項2_tb.Location = New System.Drawing.Point(3, 485)
        Me.選擇項2_tb.Name = "選擇項2_tb"
        Me.選擇項2_tb.Size = New System.Drawing.Size(97, 23)
        Me.選擇項2_tb.TabIndex = 2320
        Me.選擇項3_tb.Location = New System.Drawing.Point(103, 485)
        Me.選擇項3_tb.Name = "選擇項3_tb"
        Me.選擇項3_tb.Size = New System.Drawing.Size(97, 23)
        Me.選擇項3_tb.TabIndex = 2321
        Me.明細表流水_tb.Location = New System.Drawing.Point(203, 485)
        Me.明細表流水_tb.Name = "明細表流水_tb"
        Me.明細表流水_tb.Size = New System.Drawing.Size(97, 23)
        Me.明細表流水_tb.TabIndex = 2322
        Me.總表流水_tb.Location = New System.Drawing.Point(3, 511)
        Me.總表流水_tb.Name = "總表流水_tb"
        Me.總表流水_tb.Size = New System.Drawing.Size(97, 23)
        Me.總表流水_tb.TabIndex = 2323
        Me.係數合約號_tb.Location = New System.Drawing.Point(103, 511)
        Me.係數合約號_tb.Name = "係數合約號_tb"
        Me.係數合約號_tb.Size = New System.Drawing.Size(97, 23)
        Me.係數合約號_tb.TabIndex = 2324
        Me.係數流水號_tb.Location = New System.Drawing.Point(203, 511)
        Me.係數流水號_tb.Name = "係數流水號_tb"
        Me.係數流水號_tb.Size = New System.Drawing.Size(97, 23)
        Me.係數流水號_tb.TabIndex = 2325
        Me.群組碼_tb.Location = New System.Drawing.Point(3, 537)
        Me.群組碼_tb.Name = "群組碼_tb"
        Me.群組碼_tb.Size = New System.Drawing.Size(97, 23)
        Me.群組碼_tb.TabIndex = 2326
        Me.表號_tb.Location = New System.Drawing.Point(103, 537)
        Me.表號_tb.Name = "表號_tb"
        Me.表號_tb.Size = New System.Drawing.Size(97, 23)
        Me.表號_tb.TabIndex = 2327
        Me.表頭_tb.Location = New System.Drawing.Point(203, 537)
        Me.表頭_tb.Name = "表頭_tb"
        Me.表頭_tb.Size = New System.Drawing.Size(97, 23)
        Me.表頭_tb.TabIndex = 2328
        Me.Panel6.Location = New System.Drawing.Point(0, 30)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(330, 190)
        Me.Panel6.TabIndex = 2329
        Me.改版_ch.AutoSize = True
        Me.改版_ch.Location = New System.Drawing.Point(5, 22)
        Me.改版_ch.Name = "改版_ch"
        Me.改版_ch.TabIndex = 2330
        Me.改版_ch.Text = "舊報價單 [改版]，舊合約編號停用"
        Me.改版_ch.UseVisualStyleBackColor = True
        Me.轉移_ch.AutoSize = True
        Me.轉移_ch.Location = New System.Drawing.Point(5, 41)
        Me.轉移_ch.Name = "轉移_ch"
        Me.轉移_ch.TabIndex = 2331
        Me.轉移_ch.Text = "合約編號 [轉移] 到新的編號"
        Me.轉移_ch.UseVisualStyleBackColor = True
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(1, 120)
        Me.Label48.Name = "Label48"
        Me.Label48.TabIndex = 2332
        Me.Label48.Text = "新版合約編號"
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(1, 148)
        Me.Label73.Name = "Label73"
        Me.Label73.TabIndex = 2333
        Me.Label73.Text = ""
        Me.複製轉移_bt.Location = New System.Drawing.Point(100, 146)
        Me.複製轉移_bt.Name = "複製轉移_bt"
        Me.複製轉移_bt.Size = New System.Drawing.Size(216, 30)
        Me.複製轉移_bt.TabIndex = 2334
        Me.複製轉移_bt.Text = "複製轉移"
        Me.複製轉移_bt.UseVisualStyleBackColor = True
        Me.工程合約試算表_tc.Controls.Add(Me.Label1)
        Me.工程合約試算表_tc.Controls.Add(Me.試算表_cb)
        Me.工程合約試算表_tc.Controls.Add(Me.新增試算表_bt)
        Me.工程合約試算表_tc.Controls.Add(Me.修改試算表名稱_bt)
        Me.工程合約試算表_tc.Controls.Add(Me.Label3)
        Me.工程合約試算表_tc.Controls.Add(Me.樓層_迴路_cb)
        Me.工程合約試算表_tc.Controls.Add(Me.新增物件_bt)
        Me.工程合約試算表_tc.Controls.Add(Me.修改樓層_迴圈_bt)
        Me.工程合約試算表_tc.Controls.Add(Me.料號_lb)
        Me.工程合約試算表_tc.Controls.Add(Me.料號1_tb)
        Me.工程合約試算表_tc.Controls.Add(Me.材料加入1_bt)
        Me.工程合約試算表_tc.Controls.Add(Me.存檔_bt)
        Me.工程合約試算表_tc.Controls.Add(Me.總表範例_bt)
        Me.工程合約試算表_tc.Controls.Add(Me.直接輸入_ch)
        Me.工程合約試算表_tc.Controls.Add(Me.使用計算機_ch)
        Me.工程合約試算表_tc.Controls.Add(Me.刪除1_bt)
        Me.工程合約試算表_tc.Controls.Add(Me.Label4)
        Me.工程合約試算表_tc.Controls.Add(Me.係數_nud)
        Me.工程合約試算表_tc.Controls.Add(Me.試算表_dgv)
        Me.工程合約試算表_tc.Controls.Add(Me.物料圖_pb)
        Me.工程合約試算表_tc.Controls.Add(Me.Panel1)
        Me.Panel1.Controls.Add(Me.主管_dgv)
        Me.Panel1.Controls.Add(Me.圖庫清單_dgv)
        Me.Panel1.Controls.Add(Me.語言_dgv)
        Me.Panel1.Controls.Add(Me.存檔比較_dgv)
        Me.Panel1.Controls.Add(Me.範例文本_dgv)
        Me.Panel1.Controls.Add(Me.試算控制表_dgv)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.DGV位置1)
        Me.Panel1.Controls.Add(Me.DGV位置2)
        Me.Panel1.Controls.Add(Me.選擇項2_tb)
        Me.Panel1.Controls.Add(Me.選擇項3_tb)
        Me.Panel1.Controls.Add(Me.明細表流水_tb)
        Me.Panel1.Controls.Add(Me.總表流水_tb)
        Me.Panel1.Controls.Add(Me.係數合約號_tb)
        Me.Panel1.Controls.Add(Me.係數流水號_tb)
        Me.Panel1.Controls.Add(Me.群組碼_tb)
        Me.Panel1.Controls.Add(Me.表號_tb)
        Me.Panel1.Controls.Add(Me.表頭_tb)
        Me.視窗4_pl.Controls.Add(Me.Label56)
        Me.視窗4_pl.Controls.Add(Me.CanceL4_bt)
        Me.視窗4_pl.Controls.Add(Me.Panel6)
        Me.Panel6.Controls.Add(Me.新建_ch)
        Me.Panel6.Controls.Add(Me.Label72)
        Me.Panel6.Controls.Add(Me.Label47)
        Me.Panel6.Controls.Add(Me.Label46)
        Me.Panel6.Controls.Add(Me.合約編號_o_cb)
        Me.Panel6.Controls.Add(Me.合約編號1_o_tb)
        Me.Panel6.Controls.Add(Me.合約編號2_o_tb)
        Me.Panel6.Controls.Add(Me.合約編號3_o_tb)
        Me.Panel6.Controls.Add(Me.合約編號_n_cb)
        Me.Panel6.Controls.Add(Me.合約編號1_n_tb)
        Me.Panel6.Controls.Add(Me.合約編號2_n_tb)
        Me.Panel6.Controls.Add(Me.合約編號3_n_tb)
        Me.Panel6.Controls.Add(Me.改版_ch)
        Me.Panel6.Controls.Add(Me.轉移_ch)
        Me.Panel6.Controls.Add(Me.Label48)
        Me.Panel6.Controls.Add(Me.Label73)
        Me.Panel6.Controls.Add(Me.複製轉移_bt)
        Me.Controls.Add(Me.物料_ch)
        Me.建立合約資料_tc.Controls.Add(Me.存檔_tb)
        Me.建立合約資料_tc.Controls.Add(Me.刪除合約_bt)
        Me.建立合約資料_tc.Controls.Add(Me.合約改版_bt)
        Me.建立合約資料_tc.Controls.Add(Me.列印成EXCEL_bt)
        Me.建立合約資料_tc.Controls.Add(Me.查閱文件_bt)
        Me.建立合約資料_tc.Controls.Add(Me.彙總存檔_bt)
    End Sub

End Class
