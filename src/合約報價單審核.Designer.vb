Partial Class 合約報價單審核
    Inherits System.Windows.Forms.Form

    Public Sub New()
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
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label390 = New Label()
        Me.Label389 = New Label()
        Me.Label411 = New Label()
        Me.Label29 = New Label()
        Me.Label35 = New Label()
        Me.Label34 = New Label()
        Me.預估工資總報價_tb = New TextBox()
        Me.報價總表_dgv = New DataGridView()
        Me.預估材料總成本_tb = New TextBox()
        Me.Label54 = New Label()
        Me.預估工資總成本_tb = New TextBox()
        Me.Label55 = New Label()
        Me.Label65 = New Label()
        Me.Label62 = New Label()
        Me.Label66 = New Label()
        Me.Label61 = New Label()
        Me.工程合約報價明細_tc = New TabPage()
        Me.報價係數_dgv = New DataGridView()
        Me.報價單立約日期_dtp = New DateTimePicker()
        Me.Label27 = New Label()
        Me.Label26 = New Label()
        Me.報價單合約編號_tb = New TextBox()
        Me.報價工程名稱_英_tb = New TextBox()
        Me.報價工程名稱_中_tb = New TextBox()
        Me.Label9 = New Label()
        Me.Label8 = New Label()
        Me.報價單客戶名稱_cb = New ComboBox()
        Me.Label6 = New Label()
        Me.報價明細表_dgv = New DataGridView()
        Me.Panel5 = New Panel()
        Me.Label22 = New Label()
        Me.Label33 = New Label()
        Me.工資_ch = New CheckBox()
        Me.料號_tb = New TextBox()
        Me.單位2_tb = New TextBox()
        Me.Label32 = New Label()
        Me.申請數_lb = New Label()
        Me.ITEM3_cb = New ComboBox()
        Me.申請數_nud = New NumericUpDown()
        Me.利潤表_ch = New CheckBox()
        Me.材料_ch = New CheckBox()
        Me.物料圖1_pb = New PictureBox()
        Me.工程合約試算表_tc = New TabPage()
        Me.Label4 = New Label()
        Me.刪除1_bt = New Button()
        Me.係數_nud = New NumericUpDown()
        Me.存檔_bt = New Button()
        Me.使用計算機_ch = New CheckBox()
        Me.直接輸入_ch = New CheckBox()
        Me.材料加入1_bt = New Button()
        Me.修改樓層_迴圈_bt = New Button()
        Me.新增物件_bt = New Button()
        Me.料號_lb = New Label()
        Me.樓層_迴路_cb = New ComboBox()
        Me.料號1_tb = New TextBox()
        Me.Label3 = New Label()
        Me.修改試算表名稱_bt = New Button()
        Me.新增試算表_bt = New Button()
        Me.Label1 = New Label()
        Me.試算表_cb = New ComboBox()
        Me.試算表_dgv = New DataGridView()
        Me.物料圖_pb = New PictureBox()
        Me.Panel1 = New Panel()
        Me.項目流水_tb = New TextBox()
        Me.選擇項3_tb = New TextBox()
        Me.連動編號_tb = New TextBox()
        Me.PictureBox2 = New PictureBox()
        Me.PictureBox1 = New PictureBox()
        Me.合約改版_bt = New Button()
        Me.選擇項2_tb = New TextBox()
        Me.DGV位置2 = New NumericUpDown()
        Me.DGV位置1 = New NumericUpDown()
        Me.明細表流水_tb = New TextBox()
        Me.總表流水_tb = New TextBox()
        Me.Y_2_tb = New TextBox()
        Me.Y_3_tb = New TextBox()
        Me.係數合約號_tb = New TextBox()
        Me.Label43 = New Label()
        Me.係數流水號_tb = New TextBox()
        Me.群組編碼_cb = New ComboBox()
        Me.X_2_tb = New TextBox()
        Me.語言_dgv = New DataGridView()
        Me.X_3_tb = New TextBox()
        Me.存檔比較_dgv = New DataGridView()
        Me.範例文本_dgv = New DataGridView()
        Me.群組碼_tb = New TextBox()
        Me.表號_tb = New TextBox()
        Me.表頭_tb = New TextBox()
        Me.試算控制表_dgv = New DataGridView()
        Me.ProgressBar1 = New ProgressBar()
        Me.存檔_tb = New Button()
        Me.合約停止_ch = New CheckBox()
        Me.放行_bt = New Button()
        Me.詳細資料2_ch = New CheckBox()
        Me.詳細資料3_ch = New CheckBox()
        Me.Label41 = New Label()
        Me.合約編號清單_bt = New Button()
        Me.工程期1_ch = New ComboBox()
        Me.Label40 = New Label()
        Me.合約編號1_cb = New ComboBox()
        Me.Label2 = New Label()
        Me.合約編號_tb = New TextBox()
        Me.TabControl1 = New TabControl()
        Me.建立合約資料_tc = New TabPage()
        Me.列印成EXCEL_bt = New Button()
        Me.縮放2_bt = New Button()
        Me.合約_dgv = New DataGridView()
        Me.錨點2 = New TextBox()
        Me.縮放1_bt = New Button()
        Me.查詢_bt = New Button()
        Me.關鍵字搜尋_tb = New TextBox()
        Me.Label53 = New Label()
        Me.Label7 = New Label()
        Me.工材分離_ch = New CheckBox()
        Me.空間3 = New Panel()
        Me.利潤比4_tb = New TextBox()
        Me.Label71 = New Label()
        Me.Label70 = New Label()
        Me.Label69 = New Label()
        Me.Label68 = New Label()
        Me.Label67 = New Label()
        Me.Label64 = New Label()
        Me.Label63 = New Label()
        Me.利潤比3_tb = New TextBox()
        Me.Label60 = New Label()
        Me.總報價_tb = New TextBox()
        Me.總成本_tb = New TextBox()
        Me.Label58 = New Label()
        Me.Label59 = New Label()
        Me.利潤比2_tb = New TextBox()
        Me.Label57 = New Label()
        Me.利潤比1_tb = New TextBox()
        Me.報價說明_tb = New TextBox()
        Me.預估利潤_tb = New TextBox()
        Me.Label39 = New Label()
        Me.預估材料總報價_tb = New TextBox()
        Me.Panel2 = New Panel()
        Me.Label42 = New Label()
        Me.Label379 = New Label()
        Me.工程期_ch = New ComboBox()
        Me.Label19 = New Label()
        Me.Label15 = New Label()
        Me.最末頁_cb = New ComboBox()
        Me.Label20 = New Label()
        Me.合約編號3_tb = New TextBox()
        Me.合約編號2_tb = New TextBox()
        Me.明細選項_bt = New TextBox()
        Me.合約編號1_tb = New TextBox()
        Me.合約編號_cb = New ComboBox()
        Me.Label397 = New Label()
        Me.金額6_und = New NumericUpDown()
        Me.Label5 = New Label()
        Me.工程款6_nud = New NumericUpDown()
        Me.最高扣款_bt = New TextBox()
        Me.合約種類_tb = New TextBox()
        Me.NUD2 = New NumericUpDown()
        Me.NUD1 = New NumericUpDown()
        Me.Label372 = New Label()
        Me.Label394 = New Label()
        Me.客戶名稱_tb = New ComboBox()
        Me.Label396 = New Label()
        Me.Label373 = New Label()
        Me.NUD3 = New NumericUpDown()
        Me.Label374 = New Label()
        Me.合約種類_cb = New ComboBox()
        Me.Label375 = New Label()
        Me.逾期_bt = New TextBox()
        Me.工程名稱_中_tb = New TextBox()
        Me.Label395 = New Label()
        Me.客戶地址_tb = New TextBox()
        Me.Label393 = New Label()
        Me.金額5_und = New NumericUpDown()
        Me.Label380 = New Label()
        Me.工程地點_tb = New TextBox()
        Me.Label406 = New Label()
        Me.金額4_und = New NumericUpDown()
        Me.逾期_英_bt = New TextBox()
        Me.Label376 = New Label()
        Me.工期_nud = New NumericUpDown()
        Me.金額3_und = New NumericUpDown()
        Me.最高扣款_英_bt = New TextBox()
        Me.Label414 = New Label()
        Me.Label391 = New Label()
        Me.金額2_und = New NumericUpDown()
        Me.Label403 = New Label()
        Me.選擇公司_cb = New ComboBox()
        Me.負責人_B_cb = New ComboBox()
        Me.金額1_und = New NumericUpDown()
        Me.Label407 = New Label()
        Me.立約日期_dtp = New DateTimePicker()
        Me.Label410 = New Label()
        Me.工程款5_nud = New NumericUpDown()
        Me.Label408 = New Label()
        Me.Label377 = New Label()
        Me.Label405 = New Label()
        Me.工程款4_nud = New NumericUpDown()
        Me.減價_bt = New TextBox()
        Me.頁數_bt = New TextBox()
        Me.Label409 = New Label()
        Me.Label399 = New Label()
        Me.負責人_A_cb = New ComboBox()
        Me.我司地址_tb = New TextBox()
        Me.工程名稱_英_tb = New TextBox()
        Me.工程款3_nud = New NumericUpDown()
        Me.Label404 = New Label()
        Me.Label413 = New Label()
        Me.Label412 = New Label()
        Me.Label400 = New Label()
        Me.工程款1_nud = New NumericUpDown()
        Me.Label378 = New Label()
        Me.廠區_中文_tb = New TextBox()
        Me.工程款2_nud = New NumericUpDown()
        Me.Label28 = New Label()
        Me.Label382 = New Label()
        Me.稅額顯示_lb = New Label()
        Me.CH2 = New CheckBox()
        Me.CH1 = New CheckBox()
        Me.Label402 = New Label()
        Me.Label392 = New Label()
        Me.Label381 = New Label()
        Me.Label386 = New Label()
        Me.Label21 = New Label()
        Me.TabControl2 = New TabControl()
        Me.TabPage5 = New TabPage()
        Me.第1期_dgv = New DataGridView()
        Me.TabPage6 = New TabPage()
        Me.第2期_dgv = New DataGridView()
        Me.TabPage7 = New TabPage()
        Me.第3期_dgv = New DataGridView()
        Me.TabPage8 = New TabPage()
        Me.第4期_dgv = New DataGridView()
        Me.TabPage9 = New TabPage()
        Me.第5期_dgv = New DataGridView()
        Me.Label388 = New Label()
        Me.Label387 = New Label()
        Me.工程合約報價明細_tc.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.工程合約試算表_tc.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.建立合約資料_tc.SuspendLayout()
        Me.空間3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        CType(Me.報價總表_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.報價係數_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.報價明細表_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.申請數_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.物料圖1_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.係數_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.試算表_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.物料圖_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV位置2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV位置1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.存檔比較_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.範例文本_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.試算控制表_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.合約_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SuspendLayout()
        Me.Label390.Location = New Point(8, 67)
        Me.Label390.AutoSize = True
        Me.Label390.Name = "Label390"
        Me.Label390.TabIndex = 0
        Me.Label390.Text = "預估工資總報價"
        Me.Label389.Location = New Point(492, 67)
        Me.Label389.AutoSize = True
        Me.Label389.Name = "Label389"
        Me.Label389.TabIndex = 1
        Me.Label389.Text = "預估材料總成本"
        Me.Label411.Location = New Point(492, 39)
        Me.Label411.AutoSize = True
        Me.Label411.Name = "Label411"
        Me.Label411.TabIndex = 2
        Me.Label411.Text = "預估工資總成本"
        Me.Label29.Location = New Point(250, 39)
        Me.Label29.AutoSize = True
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "報價單立約日期"
        Me.Label35.Location = New Point(8, 11)
        Me.Label35.AutoSize = True
        Me.Label35.Name = "Label35"
        Me.Label35.TabIndex = 4
        Me.Label35.Text = "報價單合約編號"
        Me.Label34.Location = New Point(8, 39)
        Me.Label34.AutoSize = True
        Me.Label34.Name = "Label34"
        Me.Label34.TabIndex = 5
        Me.Label34.Text = "報價工程名稱 英"
        Me.預估工資總報價_tb.Location = New Point(124, 64)
        Me.預估工資總報價_tb.Size = New Size(120, 22)
        Me.預估工資總報價_tb.Name = "預估工資總報價_tb"
        Me.預估工資總報價_tb.TabIndex = 6
        Me.報價總表_dgv.Location = New Point(305, 240)
        Me.報價總表_dgv.Size = New Size(680, 140)
        Me.報價總表_dgv.Name = "報價總表_dgv"
        Me.報價總表_dgv.TabIndex = 7
        Me.報價總表_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.報價總表_dgv.RowHeadersVisible = False
        Me.預估材料總成本_tb.Location = New Point(608, 64)
        Me.預估材料總成本_tb.Size = New Size(120, 22)
        Me.預估材料總成本_tb.Name = "預估材料總成本_tb"
        Me.預估材料總成本_tb.TabIndex = 8
        Me.Label54.Location = New Point(492, 11)
        Me.Label54.AutoSize = True
        Me.Label54.Name = "Label54"
        Me.Label54.TabIndex = 9
        Me.Label54.Text = "報價工程名稱 中"
        Me.預估工資總成本_tb.Location = New Point(608, 36)
        Me.預估工資總成本_tb.Size = New Size(120, 22)
        Me.預估工資總成本_tb.Name = "預估工資總成本_tb"
        Me.預估工資總成本_tb.TabIndex = 10
        Me.Label55.Location = New Point(250, 11)
        Me.Label55.AutoSize = True
        Me.Label55.Name = "Label55"
        Me.Label55.TabIndex = 11
        Me.Label55.Text = "報價單客戶名稱"
        Me.Label65.Location = New Point(250, 179)
        Me.Label65.AutoSize = True
        Me.Label65.Name = "Label65"
        Me.Label65.TabIndex = 12
        Me.Label65.Text = "料號"
        Me.Label62.Location = New Point(492, 179)
        Me.Label62.AutoSize = True
        Me.Label62.Name = "Label62"
        Me.Label62.TabIndex = 13
        Me.Label62.Text = "單位2"
        Me.Label66.Location = New Point(8, 207)
        Me.Label66.AutoSize = True
        Me.Label66.Name = "Label66"
        Me.Label66.TabIndex = 14
        Me.Label66.Text = "ITEM3"
        Me.Label61.Location = New Point(250, 207)
        Me.Label61.AutoSize = True
        Me.Label61.Name = "Label61"
        Me.Label61.TabIndex = 15
        Me.Label61.Text = "申請數"
        Me.工程合約報價明細_tc.Location = New Point(8, 2000)
        Me.工程合約報價明細_tc.Visible = False
        Me.工程合約報價明細_tc.Name = "工程合約報價明細_tc"
        Me.工程合約報價明細_tc.Text = "工程合約報價明細"
        Me.報價係數_dgv.Location = New Point(0, 240)
        Me.報價係數_dgv.Size = New Size(300, 140)
        Me.報價係數_dgv.Name = "報價係數_dgv"
        Me.報價係數_dgv.TabIndex = 16
        Me.報價係數_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.報價係數_dgv.RowHeadersVisible = False
        Me.報價單立約日期_dtp.Location = New Point(366, 36)
        Me.報價單立約日期_dtp.Size = New Size(120, 22)
        Me.報價單立約日期_dtp.Name = "報價單立約日期_dtp"
        Me.報價單立約日期_dtp.TabIndex = 17
        Me.報價單立約日期_dtp.Format = DateTimePickerFormat.Custom
        Me.報價單立約日期_dtp.CustomFormat = "yyyy/MM/dd"
        Me.Label27.Location = New Point(8, 179)
        Me.Label27.AutoSize = True
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 18
        Me.Label27.Text = "群組編碼"
        Me.Label26.Location = New Point(492, 123)
        Me.Label26.AutoSize = True
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 19
        Me.Label26.Text = "利潤比4"
        Me.報價單合約編號_tb.Location = New Point(124, 8)
        Me.報價單合約編號_tb.Size = New Size(120, 22)
        Me.報價單合約編號_tb.Name = "報價單合約編號_tb"
        Me.報價單合約編號_tb.TabIndex = 20
        Me.報價工程名稱_英_tb.Location = New Point(124, 36)
        Me.報價工程名稱_英_tb.Size = New Size(120, 22)
        Me.報價工程名稱_英_tb.Name = "報價工程名稱_英_tb"
        Me.報價工程名稱_英_tb.TabIndex = 21
        Me.報價工程名稱_中_tb.Location = New Point(608, 8)
        Me.報價工程名稱_中_tb.Size = New Size(120, 22)
        Me.報價工程名稱_中_tb.Name = "報價工程名稱_中_tb"
        Me.報價工程名稱_中_tb.TabIndex = 22
        Me.Label9.Location = New Point(250, 123)
        Me.Label9.AutoSize = True
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "利潤比3"
        Me.Label8.Location = New Point(8, 123)
        Me.Label8.AutoSize = True
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "總報價"
        Me.報價單客戶名稱_cb.Location = New Point(366, 8)
        Me.報價單客戶名稱_cb.Size = New Size(120, 22)
        Me.報價單客戶名稱_cb.Name = "報價單客戶名稱_cb"
        Me.報價單客戶名稱_cb.TabIndex = 25
        Me.Label6.Location = New Point(492, 95)
        Me.Label6.AutoSize = True
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "總成本"
        Me.報價明細表_dgv.Location = New Point(0, 385)
        Me.報價明細表_dgv.Size = New Size(860, 195)
        Me.報價明細表_dgv.Name = "報價明細表_dgv"
        Me.報價明細表_dgv.TabIndex = 27
        Me.報價明細表_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.報價明細表_dgv.RowHeadersVisible = False
        Me.Panel5.Dock = DockStyle.Top
        Me.Panel5.Size = New Size(900, 235)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.TabIndex = 28
        Me.Label22.Location = New Point(250, 95)
        Me.Label22.AutoSize = True
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 29
        Me.Label22.Text = "利潤比2"
        Me.Label33.Location = New Point(250, 67)
        Me.Label33.AutoSize = True
        Me.Label33.Name = "Label33"
        Me.Label33.TabIndex = 30
        Me.Label33.Text = "利潤比1"
        Me.工資_ch.Location = New Point(356, 148)
        Me.工資_ch.Size = New Size(100, 22)
        Me.工資_ch.Name = "工資_ch"
        Me.工資_ch.TabIndex = 31
        Me.工資_ch.Text = "工資"
        Me.料號_tb.Location = New Point(366, 176)
        Me.料號_tb.Size = New Size(120, 22)
        Me.料號_tb.Name = "料號_tb"
        Me.料號_tb.TabIndex = 32
        Me.單位2_tb.Location = New Point(608, 176)
        Me.單位2_tb.Size = New Size(120, 22)
        Me.單位2_tb.Name = "單位2_tb"
        Me.單位2_tb.TabIndex = 33
        Me.Label32.Location = New Point(8, 151)
        Me.Label32.AutoSize = True
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 34
        Me.Label32.Text = "預估利潤"
        Me.申請數_lb.Location = New Point(482, 204)
        Me.申請數_lb.AutoSize = True
        Me.申請數_lb.Name = "申請數_lb"
        Me.申請數_lb.TabIndex = 35
        Me.申請數_lb.Text = "申請數"
        Me.ITEM3_cb.Location = New Point(124, 204)
        Me.ITEM3_cb.Size = New Size(120, 22)
        Me.ITEM3_cb.Name = "ITEM3_cb"
        Me.ITEM3_cb.TabIndex = 36
        Me.申請數_nud.Location = New Point(366, 204)
        Me.申請數_nud.Size = New Size(110, 22)
        Me.申請數_nud.Name = "申請數_nud"
        Me.申請數_nud.TabIndex = 37
        Me.申請數_nud.Maximum = New Decimal(New Integer() {1215752191, 0, 0, 0})
        Me.申請數_nud.ThousandsSeparator = True
        Me.利潤表_ch.Location = New Point(250, 148)
        Me.利潤表_ch.Size = New Size(100, 22)
        Me.利潤表_ch.Name = "利潤表_ch"
        Me.利潤表_ch.TabIndex = 38
        Me.利潤表_ch.Text = "利潤表"
        Me.材料_ch.Location = New Point(462, 148)
        Me.材料_ch.Size = New Size(100, 22)
        Me.材料_ch.Name = "材料_ch"
        Me.材料_ch.TabIndex = 39
        Me.材料_ch.Text = "材料"
        Me.物料圖1_pb.Location = New Point(865, 385)
        Me.物料圖1_pb.Size = New Size(115, 115)
        Me.物料圖1_pb.Name = "物料圖1_pb"
        Me.物料圖1_pb.TabIndex = 40
        Me.物料圖1_pb.BorderStyle = BorderStyle.FixedSingle
        Me.物料圖1_pb.SizeMode = PictureBoxSizeMode.Zoom
        Me.物料圖1_pb.TabStop = False
        Me.工程合約試算表_tc.Location = New Point(8, 2000)
        Me.工程合約試算表_tc.Visible = False
        Me.工程合約試算表_tc.Name = "工程合約試算表_tc"
        Me.工程合約試算表_tc.Text = "工程合約試算表"
        Me.Label4.Location = New Point(588, 11)
        Me.Label4.AutoSize = True
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "係數"
        Me.刪除1_bt.Location = New Point(432, 64)
        Me.刪除1_bt.Size = New Size(100, 22)
        Me.刪除1_bt.Name = "刪除1_bt"
        Me.刪除1_bt.TabIndex = 42
        Me.刪除1_bt.Text = "刪除1"
        Me.係數_nud.Location = New Point(704, 8)
        Me.係數_nud.Size = New Size(110, 22)
        Me.係數_nud.Name = "係數_nud"
        Me.係數_nud.TabIndex = 43
        Me.係數_nud.Maximum = New Decimal(New Integer() {1215752191, 0, 0, 0})
        Me.係數_nud.ThousandsSeparator = True
        Me.係數_nud.DecimalPlaces = 2
        Me.存檔_bt.Location = New Point(326, 64)
        Me.存檔_bt.Size = New Size(100, 22)
        Me.存檔_bt.Name = "存檔_bt"
        Me.存檔_bt.TabIndex = 44
        Me.存檔_bt.Text = "存檔"
        Me.使用計算機_ch.Location = New Point(220, 64)
        Me.使用計算機_ch.Size = New Size(100, 22)
        Me.使用計算機_ch.Name = "使用計算機_ch"
        Me.使用計算機_ch.TabIndex = 45
        Me.使用計算機_ch.Text = "使用計算機"
        Me.直接輸入_ch.Location = New Point(114, 64)
        Me.直接輸入_ch.Size = New Size(100, 22)
        Me.直接輸入_ch.Name = "直接輸入_ch"
        Me.直接輸入_ch.TabIndex = 46
        Me.直接輸入_ch.Text = "直接輸入"
        Me.材料加入1_bt.Location = New Point(8, 64)
        Me.材料加入1_bt.Size = New Size(100, 22)
        Me.材料加入1_bt.Name = "材料加入1_bt"
        Me.材料加入1_bt.TabIndex = 47
        Me.材料加入1_bt.Text = "材料加入1"
        Me.修改樓層_迴圈_bt.Location = New Point(356, 36)
        Me.修改樓層_迴圈_bt.Size = New Size(100, 22)
        Me.修改樓層_迴圈_bt.Name = "修改樓層_迴圈_bt"
        Me.修改樓層_迴圈_bt.TabIndex = 48
        Me.修改樓層_迴圈_bt.Text = "修改樓層 迴圈"
        Me.新增物件_bt.Location = New Point(250, 36)
        Me.新增物件_bt.Size = New Size(100, 22)
        Me.新增物件_bt.Name = "新增物件_bt"
        Me.新增物件_bt.TabIndex = 49
        Me.新增物件_bt.Text = "新增物件"
        Me.料號_lb.Location = New Point(830, 36)
        Me.料號_lb.AutoSize = True
        Me.料號_lb.Name = "料號_lb"
        Me.料號_lb.TabIndex = 50
        Me.料號_lb.Text = "料號"
        Me.樓層_迴路_cb.Location = New Point(124, 36)
        Me.樓層_迴路_cb.Size = New Size(120, 22)
        Me.樓層_迴路_cb.Name = "樓層_迴路_cb"
        Me.樓層_迴路_cb.TabIndex = 51
        Me.料號1_tb.Location = New Point(704, 36)
        Me.料號1_tb.Size = New Size(120, 22)
        Me.料號1_tb.Name = "料號1_tb"
        Me.料號1_tb.TabIndex = 52
        Me.Label3.Location = New Point(8, 39)
        Me.Label3.AutoSize = True
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 53
        Me.Label3.Text = "樓層 迴路"
        Me.修改試算表名稱_bt.Location = New Point(356, 8)
        Me.修改試算表名稱_bt.Size = New Size(100, 22)
        Me.修改試算表名稱_bt.Name = "修改試算表名稱_bt"
        Me.修改試算表名稱_bt.TabIndex = 54
        Me.修改試算表名稱_bt.Text = "修改試算表名稱"
        Me.新增試算表_bt.Location = New Point(250, 8)
        Me.新增試算表_bt.Size = New Size(100, 22)
        Me.新增試算表_bt.Name = "新增試算表_bt"
        Me.新增試算表_bt.TabIndex = 55
        Me.新增試算表_bt.Text = "新增試算表"
        Me.Label1.Location = New Point(588, 39)
        Me.Label1.AutoSize = True
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 56
        Me.Label1.Text = "料號1"
        Me.試算表_cb.Location = New Point(124, 8)
        Me.試算表_cb.Size = New Size(120, 22)
        Me.試算表_cb.Name = "試算表_cb"
        Me.試算表_cb.TabIndex = 57
        Me.試算表_dgv.Location = New Point(205, 100)
        Me.試算表_dgv.Size = New Size(655, 480)
        Me.試算表_dgv.Name = "試算表_dgv"
        Me.試算表_dgv.TabIndex = 58
        Me.試算表_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.試算表_dgv.RowHeadersVisible = False
        Me.物料圖_pb.Location = New Point(865, 100)
        Me.物料圖_pb.Size = New Size(115, 115)
        Me.物料圖_pb.Name = "物料圖_pb"
        Me.物料圖_pb.TabIndex = 59
        Me.物料圖_pb.BorderStyle = BorderStyle.FixedSingle
        Me.物料圖_pb.SizeMode = PictureBoxSizeMode.Zoom
        Me.物料圖_pb.TabStop = False
        Me.Panel1.Dock = DockStyle.Top
        Me.Panel1.Size = New Size(900, 95)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.TabIndex = 60
        Me.項目流水_tb.Location = New Point(458, 2000)
        Me.項目流水_tb.Size = New Size(80, 20)
        Me.項目流水_tb.Name = "項目流水_tb"
        Me.項目流水_tb.Visible = False
        Me.項目流水_tb.TabIndex = 61
        Me.選擇項3_tb.Location = New Point(1538, 2000)
        Me.選擇項3_tb.Size = New Size(80, 20)
        Me.選擇項3_tb.Name = "選擇項3_tb"
        Me.選擇項3_tb.Visible = False
        Me.選擇項3_tb.TabIndex = 62
        Me.連動編號_tb.Location = New Point(1178, 2000)
        Me.連動編號_tb.Size = New Size(80, 20)
        Me.連動編號_tb.Name = "連動編號_tb"
        Me.連動編號_tb.Visible = False
        Me.連動編號_tb.TabIndex = 63
        Me.PictureBox2.Location = New Point(760, 36)
        Me.PictureBox2.Size = New Size(60, 22)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabIndex = 64
        Me.PictureBox2.BorderStyle = BorderStyle.FixedSingle
        Me.PictureBox2.SizeMode = PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabStop = False
        Me.PictureBox1.Location = New Point(694, 36)
        Me.PictureBox1.Size = New Size(60, 22)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabIndex = 65
        Me.PictureBox1.BorderStyle = BorderStyle.FixedSingle
        Me.PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabStop = False
        Me.合約改版_bt.Location = New Point(598, 204)
        Me.合約改版_bt.Size = New Size(100, 22)
        Me.合約改版_bt.Name = "合約改版_bt"
        Me.合約改版_bt.TabIndex = 66
        Me.合約改版_bt.Text = "合約改版"
        Me.選擇項2_tb.Location = New Point(188, 2000)
        Me.選擇項2_tb.Size = New Size(80, 20)
        Me.選擇項2_tb.Name = "選擇項2_tb"
        Me.選擇項2_tb.Visible = False
        Me.選擇項2_tb.TabIndex = 67
        Me.DGV位置2.Location = New Point(368, 2000)
        Me.DGV位置2.Size = New Size(80, 20)
        Me.DGV位置2.Name = "DGV位置2"
        Me.DGV位置2.Visible = False
        Me.DGV位置2.TabIndex = 68
        Me.DGV位置2.Maximum = New Decimal(New Integer() {1215752191, 0, 0, 0})
        Me.DGV位置2.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.DGV位置2.ThousandsSeparator = True
        Me.DGV位置1.Location = New Point(1268, 2000)
        Me.DGV位置1.Size = New Size(80, 20)
        Me.DGV位置1.Name = "DGV位置1"
        Me.DGV位置1.Visible = False
        Me.DGV位置1.TabIndex = 69
        Me.DGV位置1.Maximum = New Decimal(New Integer() {1215752191, 0, 0, 0})
        Me.DGV位置1.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.DGV位置1.ThousandsSeparator = True
        Me.明細表流水_tb.Location = New Point(1358, 2000)
        Me.明細表流水_tb.Size = New Size(80, 20)
        Me.明細表流水_tb.Name = "明細表流水_tb"
        Me.明細表流水_tb.Visible = False
        Me.明細表流水_tb.TabIndex = 70
        Me.總表流水_tb.Location = New Point(8, 2000)
        Me.總表流水_tb.Size = New Size(80, 20)
        Me.總表流水_tb.Name = "總表流水_tb"
        Me.總表流水_tb.Visible = False
        Me.總表流水_tb.TabIndex = 71
        Me.Y_2_tb.Location = New Point(98, 2000)
        Me.Y_2_tb.Size = New Size(80, 20)
        Me.Y_2_tb.Name = "Y_2_tb"
        Me.Y_2_tb.Visible = False
        Me.Y_2_tb.TabIndex = 72
        Me.Y_3_tb.Location = New Point(1448, 2000)
        Me.Y_3_tb.Size = New Size(80, 20)
        Me.Y_3_tb.Name = "Y_3_tb"
        Me.Y_3_tb.Visible = False
        Me.Y_3_tb.TabIndex = 73
        Me.係數合約號_tb.Location = New Point(278, 2000)
        Me.係數合約號_tb.Size = New Size(80, 20)
        Me.係數合約號_tb.Name = "係數合約號_tb"
        Me.係數合約號_tb.Visible = False
        Me.係數合約號_tb.TabIndex = 74
        Me.Label43.Location = New Point(8, 11)
        Me.Label43.AutoSize = True
        Me.Label43.Name = "Label43"
        Me.Label43.TabIndex = 75
        Me.Label43.Text = "試算表"
        Me.係數流水號_tb.Location = New Point(908, 2000)
        Me.係數流水號_tb.Size = New Size(80, 20)
        Me.係數流水號_tb.Name = "係數流水號_tb"
        Me.係數流水號_tb.Visible = False
        Me.係數流水號_tb.TabIndex = 76
        Me.群組編碼_cb.Location = New Point(124, 176)
        Me.群組編碼_cb.Size = New Size(120, 22)
        Me.群組編碼_cb.Name = "群組編碼_cb"
        Me.群組編碼_cb.TabIndex = 77
        Me.X_2_tb.Location = New Point(998, 2000)
        Me.X_2_tb.Size = New Size(80, 20)
        Me.X_2_tb.Name = "X_2_tb"
        Me.X_2_tb.Visible = False
        Me.X_2_tb.TabIndex = 78
        Me.語言_dgv.Location = New Point(728, 2000)
        Me.語言_dgv.Size = New Size(80, 20)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.Visible = False
        Me.語言_dgv.TabIndex = 79
        Me.語言_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.語言_dgv.RowHeadersVisible = False
        Me.X_3_tb.Location = New Point(818, 2000)
        Me.X_3_tb.Size = New Size(80, 20)
        Me.X_3_tb.Name = "X_3_tb"
        Me.X_3_tb.Visible = False
        Me.X_3_tb.TabIndex = 80
        Me.存檔比較_dgv.Location = New Point(638, 2000)
        Me.存檔比較_dgv.Size = New Size(80, 20)
        Me.存檔比較_dgv.Name = "存檔比較_dgv"
        Me.存檔比較_dgv.Visible = False
        Me.存檔比較_dgv.TabIndex = 81
        Me.存檔比較_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.存檔比較_dgv.RowHeadersVisible = False
        Me.範例文本_dgv.Location = New Point(548, 2000)
        Me.範例文本_dgv.Size = New Size(80, 20)
        Me.範例文本_dgv.Name = "範例文本_dgv"
        Me.範例文本_dgv.Visible = False
        Me.範例文本_dgv.TabIndex = 82
        Me.範例文本_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.範例文本_dgv.RowHeadersVisible = False
        Me.群組碼_tb.Location = New Point(1088, 2000)
        Me.群組碼_tb.Size = New Size(80, 20)
        Me.群組碼_tb.Name = "群組碼_tb"
        Me.群組碼_tb.Visible = False
        Me.群組碼_tb.TabIndex = 83
        Me.表號_tb.Location = New Point(462, 8)
        Me.表號_tb.Size = New Size(120, 22)
        Me.表號_tb.Name = "表號_tb"
        Me.表號_tb.TabIndex = 84
        Me.表頭_tb.Location = New Point(462, 36)
        Me.表頭_tb.Size = New Size(120, 22)
        Me.表頭_tb.Name = "表頭_tb"
        Me.表頭_tb.TabIndex = 85
        Me.試算控制表_dgv.Location = New Point(0, 100)
        Me.試算控制表_dgv.Size = New Size(200, 480)
        Me.試算控制表_dgv.Name = "試算控制表_dgv"
        Me.試算控制表_dgv.TabIndex = 86
        Me.試算控制表_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.試算控制表_dgv.RowHeadersVisible = False
        Me.ProgressBar1.Location = New Point(568, 36)
        Me.ProgressBar1.Size = New Size(120, 22)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.TabIndex = 87
        Me.存檔_tb.Location = New Point(356, 36)
        Me.存檔_tb.Size = New Size(100, 22)
        Me.存檔_tb.Name = "存檔_tb"
        Me.存檔_tb.TabIndex = 88
        Me.存檔_tb.Text = "明細存檔"
        Me.存檔_tb.Text = "存檔"
        Me.合約停止_ch.Location = New Point(714, 344)
        Me.合約停止_ch.Size = New Size(100, 22)
        Me.合約停止_ch.Name = "合約停止_ch"
        Me.合約停止_ch.TabIndex = 89
        Me.合約停止_ch.Text = "合約停止"
        Me.放行_bt.Location = New Point(250, 36)
        Me.放行_bt.Size = New Size(100, 22)
        Me.放行_bt.Name = "放行_bt"
        Me.放行_bt.TabIndex = 90
        Me.放行_bt.Text = "放行"
        Me.詳細資料2_ch.Location = New Point(568, 148)
        Me.詳細資料2_ch.Size = New Size(100, 22)
        Me.詳細資料2_ch.Name = "詳細資料2_ch"
        Me.詳細資料2_ch.TabIndex = 91
        Me.詳細資料2_ch.Text = "詳細資料2"
        Me.詳細資料3_ch.Location = New Point(674, 148)
        Me.詳細資料3_ch.Size = New Size(100, 22)
        Me.詳細資料3_ch.Name = "詳細資料3_ch"
        Me.詳細資料3_ch.TabIndex = 92
        Me.詳細資料3_ch.Text = "詳細資料3"
        Me.Label41.Location = New Point(250, 11)
        Me.Label41.AutoSize = True
        Me.Label41.Name = "Label41"
        Me.Label41.TabIndex = 93
        Me.Label41.Text = "工程期"
        Me.合約編號清單_bt.Location = New Point(840, 8)
        Me.合約編號清單_bt.Size = New Size(100, 22)
        Me.合約編號清單_bt.Name = "合約編號清單_bt"
        Me.合約編號清單_bt.TabIndex = 94
        Me.合約編號清單_bt.Text = "合約編號清單"
        Me.工程期1_ch.Location = New Point(366, 8)
        Me.工程期1_ch.Size = New Size(120, 22)
        Me.工程期1_ch.Name = "工程期1_ch"
        Me.工程期1_ch.TabIndex = 95
        Me.工程期1_ch.DropDownStyle = ComboBoxStyle.DropDownList
        Me.工程期1_ch.Items.AddRange(New Object() {"", "第一期", "第二期", "第三期", "第四期", "第五期", "第六期", "第七期", "第八期", "第九期", "第十期"})
        Me.Label40.Location = New Point(8, 11)
        Me.Label40.AutoSize = True
        Me.Label40.Name = "Label40"
        Me.Label40.TabIndex = 96
        Me.Label40.Text = "甲方簡稱"
        Me.合約編號1_cb.Location = New Point(124, 8)
        Me.合約編號1_cb.Size = New Size(120, 22)
        Me.合約編號1_cb.Name = "合約編號1_cb"
        Me.合約編號1_cb.TabIndex = 97
        Me.合約編號1_cb.DropDownStyle = ComboBoxStyle.DropDownList
        Me.合約編號1_cb.Items.AddRange(New Object() {"", "第一期", "第二期", "第三期", "第四期", "第五期", "第六期", "第七期", "第八期", "第九期", "第十期"})
        Me.Label2.Location = New Point(8, 39)
        Me.Label2.AutoSize = True
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 98
        Me.Label2.Text = "合約編號"
        Me.合約編號_tb.Location = New Point(124, 36)
        Me.合約編號_tb.Size = New Size(120, 22)
        Me.合約編號_tb.Name = "合約編號_tb"
        Me.合約編號_tb.TabIndex = 99
        Me.TabControl1.Dock = DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.TabIndex = 100
        Me.建立合約資料_tc.Location = New Point(8, 2000)
        Me.建立合約資料_tc.Visible = False
        Me.建立合約資料_tc.Name = "建立合約資料_tc"
        Me.建立合約資料_tc.Text = "建立合約資料"
        Me.列印成EXCEL_bt.Location = New Point(462, 36)
        Me.列印成EXCEL_bt.Size = New Size(100, 22)
        Me.列印成EXCEL_bt.Name = "列印成EXCEL_bt"
        Me.列印成EXCEL_bt.TabIndex = 101
        Me.列印成EXCEL_bt.Text = "列印成EXCEL"
        Me.縮放2_bt.Location = New Point(1052, 8)
        Me.縮放2_bt.Size = New Size(100, 22)
        Me.縮放2_bt.Name = "縮放2_bt"
        Me.縮放2_bt.TabIndex = 102
        Me.縮放2_bt.Text = "縮放2"
        Me.合約_dgv.Location = New Point(5, 70)
        Me.合約_dgv.Size = New Size(250, 610)
        Me.合約_dgv.Name = "合約_dgv"
        Me.合約_dgv.TabIndex = 103
        Me.合約_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.合約_dgv.RowHeadersVisible = False
        Me.錨點2.Location = New Point(260, 70)
        Me.錨點2.Size = New Size(10, 20)
        Me.錨點2.Name = "錨點2"
        Me.錨點2.TabIndex = 104
        Me.錨點2.Visible = False
        Me.縮放1_bt.Location = New Point(946, 8)
        Me.縮放1_bt.Size = New Size(100, 22)
        Me.縮放1_bt.Name = "縮放1_bt"
        Me.縮放1_bt.TabIndex = 105
        Me.縮放1_bt.Text = "縮放1"
        Me.查詢_bt.Location = New Point(734, 8)
        Me.查詢_bt.Size = New Size(100, 22)
        Me.查詢_bt.Name = "查詢_bt"
        Me.查詢_bt.TabIndex = 106
        Me.查詢_bt.Text = "查詢"
        Me.關鍵字搜尋_tb.Location = New Point(608, 8)
        Me.關鍵字搜尋_tb.Size = New Size(120, 22)
        Me.關鍵字搜尋_tb.Name = "關鍵字搜尋_tb"
        Me.關鍵字搜尋_tb.TabIndex = 107
        Me.Label53.Location = New Point(492, 11)
        Me.Label53.AutoSize = True
        Me.Label53.Name = "Label53"
        Me.Label53.TabIndex = 108
        Me.Label53.Text = "關鍵字搜尋"
        Me.Label7.Location = New Point(8, 2000)
        Me.Label7.Visible = False
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 109
        Me.Label7.Text = ""
        Me.工材分離_ch.Location = New Point(780, 148)
        Me.工材分離_ch.Size = New Size(100, 22)
        Me.工材分離_ch.Name = "工材分離_ch"
        Me.工材分離_ch.TabIndex = 110
        Me.工材分離_ch.Text = "工材分離"
        Me.空間3.Location = New Point(260, 70)
        Me.空間3.Size = New Size(1000, 610)
        Me.空間3.Name = "空間3"
        Me.空間3.TabIndex = 111
        Me.利潤比4_tb.Location = New Point(608, 120)
        Me.利潤比4_tb.Size = New Size(120, 22)
        Me.利潤比4_tb.Name = "利潤比4_tb"
        Me.利潤比4_tb.TabIndex = 112
        Me.Label71.Location = New Point(8, 95)
        Me.Label71.AutoSize = True
        Me.Label71.Name = "Label71"
        Me.Label71.TabIndex = 113
        Me.Label71.Text = "預估材料總報價"
        Me.Label70.Location = New Point(8, 2000)
        Me.Label70.Visible = False
        Me.Label70.Name = "Label70"
        Me.Label70.TabIndex = 114
        Me.Label70.Text = ""
        Me.Label69.Location = New Point(8, 2000)
        Me.Label69.Visible = False
        Me.Label69.Name = "Label69"
        Me.Label69.TabIndex = 115
        Me.Label69.Text = ""
        Me.Label68.Location = New Point(8, 2000)
        Me.Label68.Visible = False
        Me.Label68.Name = "Label68"
        Me.Label68.TabIndex = 116
        Me.Label68.Text = ""
        Me.Label67.Location = New Point(8, 2000)
        Me.Label67.Visible = False
        Me.Label67.Name = "Label67"
        Me.Label67.TabIndex = 117
        Me.Label67.Text = ""
        Me.Label64.Location = New Point(8, 2000)
        Me.Label64.Visible = False
        Me.Label64.Name = "Label64"
        Me.Label64.TabIndex = 118
        Me.Label64.Text = ""
        Me.Label63.Location = New Point(8, 2000)
        Me.Label63.Visible = False
        Me.Label63.Name = "Label63"
        Me.Label63.TabIndex = 119
        Me.Label63.Text = ""
        Me.利潤比3_tb.Location = New Point(366, 120)
        Me.利潤比3_tb.Size = New Size(120, 22)
        Me.利潤比3_tb.Name = "利潤比3_tb"
        Me.利潤比3_tb.TabIndex = 120
        Me.Label60.Location = New Point(8, 2000)
        Me.Label60.Visible = False
        Me.Label60.Name = "Label60"
        Me.Label60.TabIndex = 121
        Me.Label60.Text = ""
        Me.總報價_tb.Location = New Point(124, 120)
        Me.總報價_tb.Size = New Size(120, 22)
        Me.總報價_tb.Name = "總報價_tb"
        Me.總報價_tb.TabIndex = 122
        Me.總成本_tb.Location = New Point(608, 92)
        Me.總成本_tb.Size = New Size(120, 22)
        Me.總成本_tb.Name = "總成本_tb"
        Me.總成本_tb.TabIndex = 123
        Me.Label58.Location = New Point(8, 2000)
        Me.Label58.Visible = False
        Me.Label58.Name = "Label58"
        Me.Label58.TabIndex = 124
        Me.Label58.Text = ""
        Me.Label59.Location = New Point(8, 2000)
        Me.Label59.Visible = False
        Me.Label59.Name = "Label59"
        Me.Label59.TabIndex = 125
        Me.Label59.Text = ""
        Me.利潤比2_tb.Location = New Point(366, 92)
        Me.利潤比2_tb.Size = New Size(120, 22)
        Me.利潤比2_tb.Name = "利潤比2_tb"
        Me.利潤比2_tb.TabIndex = 126
        Me.Label57.Location = New Point(8, 2000)
        Me.Label57.Visible = False
        Me.Label57.Name = "Label57"
        Me.Label57.TabIndex = 127
        Me.Label57.Text = ""
        Me.利潤比1_tb.Location = New Point(366, 64)
        Me.利潤比1_tb.Size = New Size(120, 22)
        Me.利潤比1_tb.Name = "利潤比1_tb"
        Me.利潤比1_tb.TabIndex = 128
        Me.報價說明_tb.Location = New Point(366, 232)
        Me.報價說明_tb.Size = New Size(120, 22)
        Me.報價說明_tb.Name = "報價說明_tb"
        Me.報價說明_tb.TabIndex = 129
        Me.預估利潤_tb.Location = New Point(124, 148)
        Me.預估利潤_tb.Size = New Size(120, 22)
        Me.預估利潤_tb.Name = "預估利潤_tb"
        Me.預估利潤_tb.TabIndex = 130
        Me.Label39.Location = New Point(8, 2000)
        Me.Label39.Visible = False
        Me.Label39.Name = "Label39"
        Me.Label39.TabIndex = 131
        Me.Label39.Text = ""
        Me.預估材料總報價_tb.Location = New Point(124, 92)
        Me.預估材料總報價_tb.Size = New Size(120, 22)
        Me.預估材料總報價_tb.Name = "預估材料總報價_tb"
        Me.預估材料總報價_tb.TabIndex = 132
        Me.Panel2.Dock = DockStyle.Top
        Me.Panel2.Size = New Size(900, 345)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.TabIndex = 133
        Me.Label42.Location = New Point(250, 235)
        Me.Label42.AutoSize = True
        Me.Label42.Name = "Label42"
        Me.Label42.TabIndex = 134
        Me.Label42.Text = "報價說明"
        Me.Label379.Location = New Point(492, 39)
        Me.Label379.AutoSize = True
        Me.Label379.Name = "Label379"
        Me.Label379.TabIndex = 135
        Me.Label379.Text = "工程期"
        Me.工程期_ch.Location = New Point(608, 36)
        Me.工程期_ch.Size = New Size(120, 22)
        Me.工程期_ch.Name = "工程期_ch"
        Me.工程期_ch.TabIndex = 136
        Me.工程期_ch.Items.AddRange(New Object() {"", "第一期", "第二期", "第三期", "第四期", "第五期", "第六期", "第七期", "第八期", "第九期", "第十期"})
        Me.Label19.Location = New Point(8, 235)
        Me.Label19.AutoSize = True
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 137
        Me.Label19.Text = "最末頁"
        Me.Label15.Location = New Point(250, 39)
        Me.Label15.AutoSize = True
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 138
        Me.Label15.Text = "約號尾序"
        Me.最末頁_cb.Location = New Point(124, 232)
        Me.最末頁_cb.Size = New Size(120, 22)
        Me.最末頁_cb.Name = "最末頁_cb"
        Me.最末頁_cb.TabIndex = 139
        Me.Label20.Location = New Point(8, 39)
        Me.Label20.AutoSize = True
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 140
        Me.Label20.Text = "約號排序"
        Me.合約編號3_tb.Location = New Point(366, 36)
        Me.合約編號3_tb.Size = New Size(120, 22)
        Me.合約編號3_tb.Name = "合約編號3_tb"
        Me.合約編號3_tb.TabIndex = 141
        Me.合約編號2_tb.Location = New Point(124, 36)
        Me.合約編號2_tb.Size = New Size(120, 22)
        Me.合約編號2_tb.Name = "合約編號2_tb"
        Me.合約編號2_tb.TabIndex = 142
        Me.明細選項_bt.Location = New Point(588, 344)
        Me.明細選項_bt.Size = New Size(120, 22)
        Me.明細選項_bt.Name = "明細選項_bt"
        Me.明細選項_bt.TabIndex = 143
        Me.合約編號1_tb.Location = New Point(608, 8)
        Me.合約編號1_tb.Size = New Size(120, 22)
        Me.合約編號1_tb.Name = "合約編號1_tb"
        Me.合約編號1_tb.TabIndex = 144
        Me.合約編號_cb.Location = New Point(124, 8)
        Me.合約編號_cb.Size = New Size(120, 22)
        Me.合約編號_cb.Name = "合約編號_cb"
        Me.合約編號_cb.TabIndex = 145
        Me.合約編號_cb.Items.AddRange(New Object() {"MIVETRO", "VALMELOR"})
        Me.Label397.Location = New Point(472, 347)
        Me.Label397.AutoSize = True
        Me.Label397.Name = "Label397"
        Me.Label397.TabIndex = 146
        Me.Label397.Text = "明細選項"
        Me.金額6_und.Location = New Point(356, 344)
        Me.金額6_und.Size = New Size(110, 22)
        Me.金額6_und.Name = "金額6_und"
        Me.金額6_und.TabIndex = 147
        Me.金額6_und.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.金額6_und.TextAlign = HorizontalAlignment.Right
        Me.金額6_und.ThousandsSeparator = True
        Me.金額6_und.Enabled = False
        Me.Label5.Location = New Point(492, 11)
        Me.Label5.AutoSize = True
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 148
        Me.Label5.Text = "約號甲方"
        Me.工程款6_nud.Location = New Point(820, 288)
        Me.工程款6_nud.Size = New Size(110, 22)
        Me.工程款6_nud.Name = "工程款6_nud"
        Me.工程款6_nud.TabIndex = 149
        Me.工程款6_nud.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.工程款6_nud.TextAlign = HorizontalAlignment.Right
        Me.工程款6_nud.ThousandsSeparator = True
        Me.工程款6_nud.Enabled = False
        Me.最高扣款_bt.Location = New Point(608, 176)
        Me.最高扣款_bt.Size = New Size(120, 22)
        Me.最高扣款_bt.Name = "最高扣款_bt"
        Me.最高扣款_bt.TabIndex = 150
        Me.合約種類_tb.Location = New Point(366, 64)
        Me.合約種類_tb.Size = New Size(120, 22)
        Me.合約種類_tb.Name = "合約種類_tb"
        Me.合約種類_tb.TabIndex = 151
        Me.NUD2.Location = New Point(124, 260)
        Me.NUD2.Size = New Size(110, 22)
        Me.NUD2.Name = "NUD2"
        Me.NUD2.TabIndex = 152
        Me.NUD2.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.NUD2.TextAlign = HorizontalAlignment.Right
        Me.NUD2.ThousandsSeparator = True
        Me.NUD2.Enabled = False
        Me.NUD1.Location = New Point(820, 232)
        Me.NUD1.Size = New Size(110, 22)
        Me.NUD1.Name = "NUD1"
        Me.NUD1.TabIndex = 153
        Me.NUD1.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.NUD1.TextAlign = HorizontalAlignment.Right
        Me.NUD1.ThousandsSeparator = True
        Me.Label372.Location = New Point(8, 11)
        Me.Label372.AutoSize = True
        Me.Label372.Name = "Label372"
        Me.Label372.TabIndex = 154
        Me.Label372.Text = "公司"
        Me.Label394.Location = New Point(240, 347)
        Me.Label394.AutoSize = True
        Me.Label394.Name = "Label394"
        Me.Label394.TabIndex = 155
        Me.Label394.Text = "金額6"
        Me.客戶名稱_tb.Location = New Point(608, 64)
        Me.客戶名稱_tb.Size = New Size(120, 22)
        Me.客戶名稱_tb.Name = "客戶名稱_tb"
        Me.客戶名稱_tb.TabIndex = 156
        Me.Label396.Location = New Point(704, 291)
        Me.Label396.AutoSize = True
        Me.Label396.Name = "Label396"
        Me.Label396.TabIndex = 157
        Me.Label396.Text = "工程款6"
        Me.Label373.Location = New Point(492, 179)
        Me.Label373.AutoSize = True
        Me.Label373.Name = "Label373"
        Me.Label373.TabIndex = 158
        Me.Label373.Text = "最高扣款"
        Me.NUD3.Location = New Point(356, 260)
        Me.NUD3.Size = New Size(110, 22)
        Me.NUD3.Name = "NUD3"
        Me.NUD3.TabIndex = 159
        Me.NUD3.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.NUD3.TextAlign = HorizontalAlignment.Right
        Me.NUD3.ThousandsSeparator = True
        Me.Label374.Location = New Point(250, 67)
        Me.Label374.AutoSize = True
        Me.Label374.Name = "Label374"
        Me.Label374.TabIndex = 160
        Me.Label374.Text = "合約種類"
        Me.合約種類_cb.Location = New Point(124, 64)
        Me.合約種類_cb.Size = New Size(120, 22)
        Me.合約種類_cb.Name = "合約種類_cb"
        Me.合約種類_cb.TabIndex = 161
        Me.Label375.Location = New Point(8, 263)
        Me.Label375.AutoSize = True
        Me.Label375.Name = "Label375"
        Me.Label375.TabIndex = 162
        Me.Label375.Text = "稅額"
        Me.逾期_bt.Location = New Point(124, 176)
        Me.逾期_bt.Size = New Size(120, 22)
        Me.逾期_bt.Name = "逾期_bt"
        Me.逾期_bt.TabIndex = 163
        Me.工程名稱_中_tb.Location = New Point(124, 120)
        Me.工程名稱_中_tb.Size = New Size(120, 22)
        Me.工程名稱_中_tb.Name = "工程名稱_中_tb"
        Me.工程名稱_中_tb.TabIndex = 164
        Me.Label395.Location = New Point(704, 235)
        Me.Label395.AutoSize = True
        Me.Label395.Name = "Label395"
        Me.Label395.TabIndex = 165
        Me.Label395.Text = "未稅金額"
        Me.客戶地址_tb.Location = New Point(124, 92)
        Me.客戶地址_tb.Size = New Size(120, 22)
        Me.客戶地址_tb.Name = "客戶地址_tb"
        Me.客戶地址_tb.TabIndex = 166
        Me.Label393.Location = New Point(492, 67)
        Me.Label393.AutoSize = True
        Me.Label393.Name = "Label393"
        Me.Label393.TabIndex = 167
        Me.Label393.Text = "客戶名稱"
        Me.金額5_und.Location = New Point(124, 344)
        Me.金額5_und.Size = New Size(110, 22)
        Me.金額5_und.Name = "金額5_und"
        Me.金額5_und.TabIndex = 168
        Me.金額5_und.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.金額5_und.TextAlign = HorizontalAlignment.Right
        Me.金額5_und.ThousandsSeparator = True
        Me.Label380.Location = New Point(240, 263)
        Me.Label380.AutoSize = True
        Me.Label380.Name = "Label380"
        Me.Label380.TabIndex = 169
        Me.Label380.Text = "含稅總價"
        Me.工程地點_tb.Location = New Point(608, 120)
        Me.工程地點_tb.Size = New Size(120, 22)
        Me.工程地點_tb.Name = "工程地點_tb"
        Me.工程地點_tb.TabIndex = 170
        Me.Label406.Location = New Point(8, 67)
        Me.Label406.AutoSize = True
        Me.Label406.Name = "Label406"
        Me.Label406.TabIndex = 171
        Me.Label406.Text = "合約種類"
        Me.金額4_und.Location = New Point(820, 316)
        Me.金額4_und.Size = New Size(110, 22)
        Me.金額4_und.Name = "金額4_und"
        Me.金額4_und.TabIndex = 172
        Me.金額4_und.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.金額4_und.TextAlign = HorizontalAlignment.Right
        Me.金額4_und.ThousandsSeparator = True
        Me.逾期_英_bt.Location = New Point(366, 176)
        Me.逾期_英_bt.Size = New Size(120, 22)
        Me.逾期_英_bt.Name = "逾期_英_bt"
        Me.逾期_英_bt.TabIndex = 173
        Me.Label376.Location = New Point(8, 179)
        Me.Label376.AutoSize = True
        Me.Label376.Name = "Label376"
        Me.Label376.TabIndex = 174
        Me.Label376.Text = "逾期"
        Me.工期_nud.Location = New Point(850, 148)
        Me.工期_nud.Size = New Size(110, 22)
        Me.工期_nud.Name = "工期_nud"
        Me.工期_nud.TabIndex = 175
        Me.工期_nud.Maximum = New Decimal(New Integer() {1215752191, 0, 0, 0})
        Me.工期_nud.ThousandsSeparator = True
        Me.金額3_und.Location = New Point(588, 316)
        Me.金額3_und.Size = New Size(110, 22)
        Me.金額3_und.Name = "金額3_und"
        Me.金額3_und.TabIndex = 176
        Me.金額3_und.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.金額3_und.TextAlign = HorizontalAlignment.Right
        Me.金額3_und.ThousandsSeparator = True
        Me.最高扣款_英_bt.Location = New Point(124, 204)
        Me.最高扣款_英_bt.Size = New Size(120, 22)
        Me.最高扣款_英_bt.Name = "最高扣款_英_bt"
        Me.最高扣款_英_bt.TabIndex = 177
        Me.Label414.Location = New Point(8, 123)
        Me.Label414.AutoSize = True
        Me.Label414.Name = "Label414"
        Me.Label414.TabIndex = 178
        Me.Label414.Text = "工程名稱 中"
        Me.Label391.Location = New Point(8, 95)
        Me.Label391.AutoSize = True
        Me.Label391.Name = "Label391"
        Me.Label391.TabIndex = 179
        Me.Label391.Text = "客戶地址"
        Me.金額2_und.Location = New Point(356, 316)
        Me.金額2_und.Size = New Size(110, 22)
        Me.金額2_und.Name = "金額2_und"
        Me.金額2_und.TabIndex = 180
        Me.金額2_und.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.金額2_und.TextAlign = HorizontalAlignment.Right
        Me.金額2_und.ThousandsSeparator = True
        Me.Label403.Location = New Point(8, 347)
        Me.Label403.AutoSize = True
        Me.Label403.Name = "Label403"
        Me.Label403.TabIndex = 181
        Me.Label403.Text = "金額5"
        Me.選擇公司_cb.Location = New Point(366, 8)
        Me.選擇公司_cb.Size = New Size(120, 22)
        Me.選擇公司_cb.Name = "選擇公司_cb"
        Me.選擇公司_cb.TabIndex = 182
        Me.選擇公司_cb.Items.AddRange(New Object() {"NORTHWIND WORKS", "SOUTHBAY TRADING"})
        Me.負責人_B_cb.Location = New Point(608, 92)
        Me.負責人_B_cb.Size = New Size(120, 22)
        Me.負責人_B_cb.Name = "負責人_B_cb"
        Me.負責人_B_cb.TabIndex = 183
        Me.金額1_und.Location = New Point(124, 316)
        Me.金額1_und.Size = New Size(110, 22)
        Me.金額1_und.Name = "金額1_und"
        Me.金額1_und.TabIndex = 184
        Me.金額1_und.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.金額1_und.TextAlign = HorizontalAlignment.Right
        Me.金額1_und.ThousandsSeparator = True
        Me.Label407.Location = New Point(492, 123)
        Me.Label407.AutoSize = True
        Me.Label407.Name = "Label407"
        Me.Label407.TabIndex = 185
        Me.Label407.Text = "工程地點"
        Me.立約日期_dtp.Location = New Point(608, 148)
        Me.立約日期_dtp.Size = New Size(120, 22)
        Me.立約日期_dtp.Name = "立約日期_dtp"
        Me.立約日期_dtp.TabIndex = 186
        Me.立約日期_dtp.Format = DateTimePickerFormat.Custom
        Me.立約日期_dtp.CustomFormat = "yyyy/MM/dd"
        Me.Label410.Location = New Point(704, 319)
        Me.Label410.AutoSize = True
        Me.Label410.Name = "Label410"
        Me.Label410.TabIndex = 187
        Me.Label410.Text = "金額4"
        Me.工程款5_nud.Location = New Point(588, 288)
        Me.工程款5_nud.Size = New Size(110, 22)
        Me.工程款5_nud.Name = "工程款5_nud"
        Me.工程款5_nud.TabIndex = 188
        Me.工程款5_nud.TextAlign = HorizontalAlignment.Right
        Me.工程款5_nud.ThousandsSeparator = True
        Me.工程款5_nud.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.工程款5_nud.ThousandsSeparator = True
        Me.工程款5_nud.DecimalPlaces = 2
        Me.Label408.Location = New Point(250, 179)
        Me.Label408.AutoSize = True
        Me.Label408.Name = "Label408"
        Me.Label408.TabIndex = 189
        Me.Label408.Text = "逾期(英)"
        Me.Label377.Location = New Point(734, 151)
        Me.Label377.AutoSize = True
        Me.Label377.Name = "Label377"
        Me.Label377.TabIndex = 190
        Me.Label377.Text = "工期"
        Me.Label405.Location = New Point(472, 319)
        Me.Label405.AutoSize = True
        Me.Label405.Name = "Label405"
        Me.Label405.TabIndex = 191
        Me.Label405.Text = "金額3"
        Me.工程款4_nud.Location = New Point(356, 288)
        Me.工程款4_nud.Size = New Size(110, 22)
        Me.工程款4_nud.Name = "工程款4_nud"
        Me.工程款4_nud.TabIndex = 192
        Me.工程款4_nud.TextAlign = HorizontalAlignment.Right
        Me.工程款4_nud.ThousandsSeparator = True
        Me.工程款4_nud.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.工程款4_nud.ThousandsSeparator = True
        Me.工程款4_nud.DecimalPlaces = 2
        Me.減價_bt.Location = New Point(366, 204)
        Me.減價_bt.Size = New Size(120, 22)
        Me.減價_bt.Name = "減價_bt"
        Me.減價_bt.TabIndex = 193
        Me.頁數_bt.Location = New Point(608, 204)
        Me.頁數_bt.Size = New Size(120, 22)
        Me.頁數_bt.Name = "頁數_bt"
        Me.頁數_bt.TabIndex = 194
        Me.Label409.Location = New Point(8, 207)
        Me.Label409.AutoSize = True
        Me.Label409.Name = "Label409"
        Me.Label409.TabIndex = 195
        Me.Label409.Text = "最高扣款(英)"
        Me.Label399.Location = New Point(240, 319)
        Me.Label399.AutoSize = True
        Me.Label399.Name = "Label399"
        Me.Label399.TabIndex = 196
        Me.Label399.Text = "金額2"
        Me.負責人_A_cb.Location = New Point(366, 92)
        Me.負責人_A_cb.Size = New Size(120, 22)
        Me.負責人_A_cb.Name = "負責人_A_cb"
        Me.負責人_A_cb.TabIndex = 197
        Me.我司地址_tb.Location = New Point(366, 148)
        Me.我司地址_tb.Size = New Size(120, 22)
        Me.我司地址_tb.Name = "我司地址_tb"
        Me.我司地址_tb.TabIndex = 198
        Me.工程名稱_英_tb.Location = New Point(366, 120)
        Me.工程名稱_英_tb.Size = New Size(120, 22)
        Me.工程名稱_英_tb.Name = "工程名稱_英_tb"
        Me.工程名稱_英_tb.TabIndex = 199
        Me.工程款3_nud.Location = New Point(124, 288)
        Me.工程款3_nud.Size = New Size(110, 22)
        Me.工程款3_nud.Name = "工程款3_nud"
        Me.工程款3_nud.TabIndex = 200
        Me.工程款3_nud.TextAlign = HorizontalAlignment.Right
        Me.工程款3_nud.ThousandsSeparator = True
        Me.工程款3_nud.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.工程款3_nud.ThousandsSeparator = True
        Me.工程款3_nud.DecimalPlaces = 2
        Me.Label404.Location = New Point(250, 11)
        Me.Label404.AutoSize = True
        Me.Label404.Name = "Label404"
        Me.Label404.TabIndex = 201
        Me.Label404.Text = "選擇公司"
        Me.Label413.Location = New Point(492, 95)
        Me.Label413.AutoSize = True
        Me.Label413.Name = "Label413"
        Me.Label413.TabIndex = 202
        Me.Label413.Text = "負責人 B"
        Me.Label412.Location = New Point(8, 319)
        Me.Label412.AutoSize = True
        Me.Label412.Name = "Label412"
        Me.Label412.TabIndex = 203
        Me.Label412.Text = "金額1"
        Me.Label400.Location = New Point(492, 151)
        Me.Label400.AutoSize = True
        Me.Label400.Name = "Label400"
        Me.Label400.TabIndex = 204
        Me.Label400.Text = "立約日期"
        Me.工程款1_nud.Location = New Point(704, 260)
        Me.工程款1_nud.Size = New Size(110, 22)
        Me.工程款1_nud.Name = "工程款1_nud"
        Me.工程款1_nud.TabIndex = 205
        Me.工程款1_nud.TextAlign = HorizontalAlignment.Right
        Me.工程款1_nud.ThousandsSeparator = True
        Me.工程款1_nud.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.工程款1_nud.ThousandsSeparator = True
        Me.工程款1_nud.DecimalPlaces = 2
        Me.Label378.Location = New Point(472, 291)
        Me.Label378.AutoSize = True
        Me.Label378.Name = "Label378"
        Me.Label378.TabIndex = 206
        Me.Label378.Text = "工程款5"
        Me.廠區_中文_tb.Location = New Point(124, 148)
        Me.廠區_中文_tb.Size = New Size(120, 22)
        Me.廠區_中文_tb.Name = "廠區_中文_tb"
        Me.廠區_中文_tb.TabIndex = 207
        Me.工程款2_nud.Location = New Point(820, 260)
        Me.工程款2_nud.Size = New Size(110, 22)
        Me.工程款2_nud.Name = "工程款2_nud"
        Me.工程款2_nud.TabIndex = 208
        Me.工程款2_nud.TextAlign = HorizontalAlignment.Right
        Me.工程款2_nud.ThousandsSeparator = True
        Me.工程款2_nud.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.工程款2_nud.ThousandsSeparator = True
        Me.工程款2_nud.DecimalPlaces = 2
        Me.Label28.Location = New Point(240, 291)
        Me.Label28.AutoSize = True
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 209
        Me.Label28.Text = "工程款4"
        Me.Label382.Location = New Point(250, 207)
        Me.Label382.AutoSize = True
        Me.Label382.Name = "Label382"
        Me.Label382.TabIndex = 210
        Me.Label382.Text = "減價"
        Me.稅額顯示_lb.Location = New Point(472, 260)
        Me.稅額顯示_lb.AutoSize = True
        Me.稅額顯示_lb.Name = "稅額顯示_lb"
        Me.稅額顯示_lb.TabIndex = 211
        Me.稅額顯示_lb.Text = "PPN 10%稅額 = Rp. "
        Me.CH2.Location = New Point(598, 232)
        Me.CH2.Size = New Size(100, 22)
        Me.CH2.Name = "CH2"
        Me.CH2.TabIndex = 212
        Me.CH2.Text = "工程總價 = Rp. "
        Me.CH1.Location = New Point(492, 232)
        Me.CH1.Size = New Size(100, 22)
        Me.CH1.Name = "CH1"
        Me.CH1.TabIndex = 213
        Me.CH1.Text = "分項工程報價 = Rp. "
        Me.Label402.Location = New Point(492, 207)
        Me.Label402.AutoSize = True
        Me.Label402.Name = "Label402"
        Me.Label402.TabIndex = 214
        Me.Label402.Text = "頁數"
        Me.Label392.Location = New Point(250, 95)
        Me.Label392.AutoSize = True
        Me.Label392.Name = "Label392"
        Me.Label392.TabIndex = 215
        Me.Label392.Text = "負責人 A"
        Me.Label381.Location = New Point(250, 151)
        Me.Label381.AutoSize = True
        Me.Label381.Name = "Label381"
        Me.Label381.TabIndex = 216
        Me.Label381.Text = "我司地址"
        Me.Label386.Location = New Point(250, 123)
        Me.Label386.AutoSize = True
        Me.Label386.Name = "Label386"
        Me.Label386.TabIndex = 217
        Me.Label386.Text = "工程名稱 英"
        Me.Label21.Location = New Point(8, 291)
        Me.Label21.AutoSize = True
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 218
        Me.Label21.Text = "工程款3"
        Me.TabControl2.Location = New Point(0, 350)
        Me.TabControl2.Size = New Size(985, 230)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.TabIndex = 219
        Me.TabPage5.Location = New Point(8, 2000)
        Me.TabPage5.Visible = False
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "第一期"
        Me.第1期_dgv.Dock = DockStyle.Fill
        Me.第1期_dgv.Name = "第1期_dgv"
        Me.第1期_dgv.TabIndex = 220
        Me.第1期_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.第1期_dgv.RowHeadersVisible = False
        Me.TabPage6.Location = New Point(8, 2000)
        Me.TabPage6.Visible = False
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Text = "第二期"
        Me.第2期_dgv.Dock = DockStyle.Fill
        Me.第2期_dgv.Name = "第2期_dgv"
        Me.第2期_dgv.TabIndex = 221
        Me.第2期_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.第2期_dgv.RowHeadersVisible = False
        Me.TabPage7.Location = New Point(8, 2000)
        Me.TabPage7.Visible = False
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Text = "第三期"
        Me.第3期_dgv.Dock = DockStyle.Fill
        Me.第3期_dgv.Name = "第3期_dgv"
        Me.第3期_dgv.TabIndex = 222
        Me.第3期_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.第3期_dgv.RowHeadersVisible = False
        Me.TabPage8.Location = New Point(8, 2000)
        Me.TabPage8.Visible = False
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Text = "第四期"
        Me.第4期_dgv.Dock = DockStyle.Fill
        Me.第4期_dgv.Name = "第4期_dgv"
        Me.第4期_dgv.TabIndex = 223
        Me.第4期_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.第4期_dgv.RowHeadersVisible = False
        Me.TabPage9.Location = New Point(8, 2000)
        Me.TabPage9.Visible = False
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Text = "第五期"
        Me.第5期_dgv.Dock = DockStyle.Fill
        Me.第5期_dgv.Name = "第5期_dgv"
        Me.第5期_dgv.TabIndex = 224
        Me.第5期_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.第5期_dgv.RowHeadersVisible = False
        Me.Label388.Location = New Point(588, 263)
        Me.Label388.AutoSize = True
        Me.Label388.Name = "Label388"
        Me.Label388.TabIndex = 225
        Me.Label388.Text = "工程款1"
        Me.Label387.Location = New Point(8, 151)
        Me.Label387.AutoSize = True
        Me.Label387.Name = "Label387"
        Me.Label387.TabIndex = 226
        Me.Label387.Text = "廠區 中文"
        '
        '合約報價單審核
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New Size(1280, 690)
        Me.工程合約報價明細_tc.Controls.Add(Me.物料圖1_pb)
        Me.工程合約報價明細_tc.Controls.Add(Me.報價明細表_dgv)
        Me.工程合約報價明細_tc.Controls.Add(Me.報價總表_dgv)
        Me.工程合約報價明細_tc.Controls.Add(Me.報價係數_dgv)
        Me.工程合約報價明細_tc.Controls.Add(Me.Panel5)
        Me.Panel5.Controls.Add(Me.Label39)
        Me.Panel5.Controls.Add(Me.Label57)
        Me.Panel5.Controls.Add(Me.Label59)
        Me.Panel5.Controls.Add(Me.Label58)
        Me.Panel5.Controls.Add(Me.Label60)
        Me.Panel5.Controls.Add(Me.Label63)
        Me.Panel5.Controls.Add(Me.Label64)
        Me.Panel5.Controls.Add(Me.Label67)
        Me.Panel5.Controls.Add(Me.Label68)
        Me.Panel5.Controls.Add(Me.Label69)
        Me.Panel5.Controls.Add(Me.Label70)
        Me.Panel5.Controls.Add(Me.Label71)
        Me.Panel5.Controls.Add(Me.Label32)
        Me.Panel5.Controls.Add(Me.Label33)
        Me.Panel5.Controls.Add(Me.Label22)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.Label26)
        Me.Panel5.Controls.Add(Me.Label27)
        Me.Panel5.Controls.Add(Me.Label61)
        Me.Panel5.Controls.Add(Me.Label66)
        Me.Panel5.Controls.Add(Me.Label62)
        Me.Panel5.Controls.Add(Me.Label65)
        Me.Panel5.Controls.Add(Me.Label55)
        Me.Panel5.Controls.Add(Me.Label54)
        Me.Panel5.Controls.Add(Me.Label34)
        Me.Panel5.Controls.Add(Me.Label35)
        Me.Panel5.Controls.Add(Me.Label29)
        Me.Panel5.Controls.Add(Me.Label411)
        Me.Panel5.Controls.Add(Me.Label389)
        Me.Panel5.Controls.Add(Me.Label390)
        Me.Panel5.Controls.Add(Me.合約改版_bt)
        Me.Panel5.Controls.Add(Me.申請數_lb)
        Me.Panel5.Controls.Add(Me.申請數_nud)
        Me.Panel5.Controls.Add(Me.ITEM3_cb)
        Me.Panel5.Controls.Add(Me.單位2_tb)
        Me.Panel5.Controls.Add(Me.料號_tb)
        Me.Panel5.Controls.Add(Me.群組編碼_cb)
        Me.Panel5.Controls.Add(Me.工材分離_ch)
        Me.Panel5.Controls.Add(Me.詳細資料3_ch)
        Me.Panel5.Controls.Add(Me.詳細資料2_ch)
        Me.Panel5.Controls.Add(Me.材料_ch)
        Me.Panel5.Controls.Add(Me.工資_ch)
        Me.Panel5.Controls.Add(Me.利潤表_ch)
        Me.Panel5.Controls.Add(Me.預估利潤_tb)
        Me.Panel5.Controls.Add(Me.利潤比4_tb)
        Me.Panel5.Controls.Add(Me.利潤比3_tb)
        Me.Panel5.Controls.Add(Me.總報價_tb)
        Me.Panel5.Controls.Add(Me.總成本_tb)
        Me.Panel5.Controls.Add(Me.利潤比2_tb)
        Me.Panel5.Controls.Add(Me.預估材料總報價_tb)
        Me.Panel5.Controls.Add(Me.預估材料總成本_tb)
        Me.Panel5.Controls.Add(Me.利潤比1_tb)
        Me.Panel5.Controls.Add(Me.預估工資總報價_tb)
        Me.Panel5.Controls.Add(Me.預估工資總成本_tb)
        Me.Panel5.Controls.Add(Me.報價單立約日期_dtp)
        Me.Panel5.Controls.Add(Me.報價工程名稱_英_tb)
        Me.Panel5.Controls.Add(Me.報價工程名稱_中_tb)
        Me.Panel5.Controls.Add(Me.報價單客戶名稱_cb)
        Me.Panel5.Controls.Add(Me.報價單合約編號_tb)
        Me.工程合約試算表_tc.Controls.Add(Me.物料圖_pb)
        Me.工程合約試算表_tc.Controls.Add(Me.試算表_dgv)
        Me.工程合約試算表_tc.Controls.Add(Me.試算控制表_dgv)
        Me.工程合約試算表_tc.Controls.Add(Me.Panel1)
        Me.Panel1.Controls.Add(Me.Label43)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.刪除1_bt)
        Me.Panel1.Controls.Add(Me.存檔_bt)
        Me.Panel1.Controls.Add(Me.使用計算機_ch)
        Me.Panel1.Controls.Add(Me.直接輸入_ch)
        Me.Panel1.Controls.Add(Me.材料加入1_bt)
        Me.Panel1.Controls.Add(Me.料號_lb)
        Me.Panel1.Controls.Add(Me.料號1_tb)
        Me.Panel1.Controls.Add(Me.表頭_tb)
        Me.Panel1.Controls.Add(Me.修改樓層_迴圈_bt)
        Me.Panel1.Controls.Add(Me.新增物件_bt)
        Me.Panel1.Controls.Add(Me.樓層_迴路_cb)
        Me.Panel1.Controls.Add(Me.係數_nud)
        Me.Panel1.Controls.Add(Me.表號_tb)
        Me.Panel1.Controls.Add(Me.修改試算表名稱_bt)
        Me.Panel1.Controls.Add(Me.新增試算表_bt)
        Me.Panel1.Controls.Add(Me.試算表_cb)
        Me.TabControl1.Controls.Add(Me.建立合約資料_tc)
        Me.TabControl1.Controls.Add(Me.工程合約報價明細_tc)
        Me.TabControl1.Controls.Add(Me.工程合約試算表_tc)
        Me.建立合約資料_tc.Controls.Add(Me.TabControl2)
        Me.建立合約資料_tc.Controls.Add(Me.Panel2)
        Me.空間3.Controls.Add(Me.TabControl1)
        Me.Panel2.Controls.Add(Me.Label387)
        Me.Panel2.Controls.Add(Me.Label388)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.Label386)
        Me.Panel2.Controls.Add(Me.Label381)
        Me.Panel2.Controls.Add(Me.Label392)
        Me.Panel2.Controls.Add(Me.Label402)
        Me.Panel2.Controls.Add(Me.Label382)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.Label378)
        Me.Panel2.Controls.Add(Me.Label400)
        Me.Panel2.Controls.Add(Me.Label412)
        Me.Panel2.Controls.Add(Me.Label413)
        Me.Panel2.Controls.Add(Me.Label404)
        Me.Panel2.Controls.Add(Me.Label399)
        Me.Panel2.Controls.Add(Me.Label409)
        Me.Panel2.Controls.Add(Me.Label405)
        Me.Panel2.Controls.Add(Me.Label377)
        Me.Panel2.Controls.Add(Me.Label408)
        Me.Panel2.Controls.Add(Me.Label410)
        Me.Panel2.Controls.Add(Me.Label407)
        Me.Panel2.Controls.Add(Me.Label403)
        Me.Panel2.Controls.Add(Me.Label391)
        Me.Panel2.Controls.Add(Me.Label414)
        Me.Panel2.Controls.Add(Me.Label376)
        Me.Panel2.Controls.Add(Me.Label406)
        Me.Panel2.Controls.Add(Me.Label380)
        Me.Panel2.Controls.Add(Me.Label393)
        Me.Panel2.Controls.Add(Me.Label395)
        Me.Panel2.Controls.Add(Me.Label375)
        Me.Panel2.Controls.Add(Me.Label374)
        Me.Panel2.Controls.Add(Me.Label373)
        Me.Panel2.Controls.Add(Me.Label396)
        Me.Panel2.Controls.Add(Me.Label394)
        Me.Panel2.Controls.Add(Me.Label372)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label397)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label379)
        Me.Panel2.Controls.Add(Me.Label42)
        Me.Panel2.Controls.Add(Me.合約停止_ch)
        Me.Panel2.Controls.Add(Me.明細選項_bt)
        Me.Panel2.Controls.Add(Me.金額6_und)
        Me.Panel2.Controls.Add(Me.金額5_und)
        Me.Panel2.Controls.Add(Me.金額4_und)
        Me.Panel2.Controls.Add(Me.金額3_und)
        Me.Panel2.Controls.Add(Me.金額2_und)
        Me.Panel2.Controls.Add(Me.金額1_und)
        Me.Panel2.Controls.Add(Me.工程款6_nud)
        Me.Panel2.Controls.Add(Me.工程款5_nud)
        Me.Panel2.Controls.Add(Me.工程款4_nud)
        Me.Panel2.Controls.Add(Me.工程款3_nud)
        Me.Panel2.Controls.Add(Me.工程款2_nud)
        Me.Panel2.Controls.Add(Me.工程款1_nud)
        Me.Panel2.Controls.Add(Me.稅額顯示_lb)
        Me.Panel2.Controls.Add(Me.NUD3)
        Me.Panel2.Controls.Add(Me.NUD2)
        Me.Panel2.Controls.Add(Me.NUD1)
        Me.Panel2.Controls.Add(Me.CH2)
        Me.Panel2.Controls.Add(Me.CH1)
        Me.Panel2.Controls.Add(Me.報價說明_tb)
        Me.Panel2.Controls.Add(Me.最末頁_cb)
        Me.Panel2.Controls.Add(Me.頁數_bt)
        Me.Panel2.Controls.Add(Me.減價_bt)
        Me.Panel2.Controls.Add(Me.最高扣款_英_bt)
        Me.Panel2.Controls.Add(Me.最高扣款_bt)
        Me.Panel2.Controls.Add(Me.逾期_英_bt)
        Me.Panel2.Controls.Add(Me.逾期_bt)
        Me.Panel2.Controls.Add(Me.工期_nud)
        Me.Panel2.Controls.Add(Me.立約日期_dtp)
        Me.Panel2.Controls.Add(Me.我司地址_tb)
        Me.Panel2.Controls.Add(Me.廠區_中文_tb)
        Me.Panel2.Controls.Add(Me.工程地點_tb)
        Me.Panel2.Controls.Add(Me.工程名稱_英_tb)
        Me.Panel2.Controls.Add(Me.工程名稱_中_tb)
        Me.Panel2.Controls.Add(Me.負責人_B_cb)
        Me.Panel2.Controls.Add(Me.負責人_A_cb)
        Me.Panel2.Controls.Add(Me.客戶地址_tb)
        Me.Panel2.Controls.Add(Me.客戶名稱_tb)
        Me.Panel2.Controls.Add(Me.合約種類_tb)
        Me.Panel2.Controls.Add(Me.合約種類_cb)
        Me.Panel2.Controls.Add(Me.工程期_ch)
        Me.Panel2.Controls.Add(Me.合約編號3_tb)
        Me.Panel2.Controls.Add(Me.合約編號2_tb)
        Me.Panel2.Controls.Add(Me.合約編號1_tb)
        Me.Panel2.Controls.Add(Me.選擇公司_cb)
        Me.Panel2.Controls.Add(Me.合約編號_cb)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Controls.Add(Me.TabPage8)
        Me.TabControl2.Controls.Add(Me.TabPage9)
        Me.TabPage5.Controls.Add(Me.第1期_dgv)
        Me.TabPage6.Controls.Add(Me.第2期_dgv)
        Me.TabPage7.Controls.Add(Me.第3期_dgv)
        Me.TabPage8.Controls.Add(Me.第4期_dgv)
        Me.TabPage9.Controls.Add(Me.第5期_dgv)
        Me.Controls.Add(Me.空間3)
        Me.Controls.Add(Me.錨點2)
        Me.Controls.Add(Me.合約_dgv)
        Me.Controls.Add(Me.群組碼_tb)
        Me.Controls.Add(Me.範例文本_dgv)
        Me.Controls.Add(Me.存檔比較_dgv)
        Me.Controls.Add(Me.X_3_tb)
        Me.Controls.Add(Me.語言_dgv)
        Me.Controls.Add(Me.X_2_tb)
        Me.Controls.Add(Me.係數流水號_tb)
        Me.Controls.Add(Me.係數合約號_tb)
        Me.Controls.Add(Me.Y_3_tb)
        Me.Controls.Add(Me.Y_2_tb)
        Me.Controls.Add(Me.總表流水_tb)
        Me.Controls.Add(Me.明細表流水_tb)
        Me.Controls.Add(Me.DGV位置1)
        Me.Controls.Add(Me.DGV位置2)
        Me.Controls.Add(Me.選擇項2_tb)
        Me.Controls.Add(Me.連動編號_tb)
        Me.Controls.Add(Me.選擇項3_tb)
        Me.Controls.Add(Me.項目流水_tb)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.列印成EXCEL_bt)
        Me.Controls.Add(Me.存檔_tb)
        Me.Controls.Add(Me.放行_bt)
        Me.Controls.Add(Me.合約編號_tb)
        Me.Controls.Add(Me.縮放2_bt)
        Me.Controls.Add(Me.縮放1_bt)
        Me.Controls.Add(Me.合約編號清單_bt)
        Me.Controls.Add(Me.查詢_bt)
        Me.Controls.Add(Me.關鍵字搜尋_tb)
        Me.Controls.Add(Me.工程期1_ch)
        Me.Controls.Add(Me.合約編號1_cb)
        Me.Name = "合約報價單審核"
        Me.Text = "合約報價單審核"
        CType(Me.報價總表_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.報價係數_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.報價明細表_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.申請數_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.物料圖1_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.係數_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.試算表_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.物料圖_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV位置2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV位置1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.存檔比較_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.範例文本_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.試算控制表_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.合約_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.金額6_und, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.工程款6_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.金額5_und, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.金額4_und, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.工期_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.金額3_und, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.金額2_und, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.金額1_und, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.工程款5_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.工程款4_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.工程款3_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.工程款1_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.工程款2_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.第1期_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.第2期_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.第3期_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.第4期_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.第5期_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.工程合約報價明細_tc.ResumeLayout(False)
        Me.工程合約報價明細_tc.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.工程合約試算表_tc.ResumeLayout(False)
        Me.工程合約試算表_tc.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.建立合約資料_tc.ResumeLayout(False)
        Me.建立合約資料_tc.PerformLayout()
        Me.空間3.ResumeLayout(False)
        Me.空間3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
