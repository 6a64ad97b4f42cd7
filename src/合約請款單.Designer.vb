Partial Class 合約請款單
    Inherits System.Windows.Forms.Form

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label10 = New Label()
        Me.工程期1_ch = New ComboBox()
        Me.Label11 = New Label()
        Me.合約編號1_cb = New ComboBox()
        Me.Label7 = New Label()
        Me.關鍵字搜尋_tb = New TextBox()
        Me.合約_dgv = New DataGridView()
        Me.Label372 = New Label()
        Me.客戶名稱_tb = New ComboBox()
        Me.Label375 = New Label()
        Me.工程名稱_中_tb = New TextBox()
        Me.工程名稱_英_tb = New TextBox()
        Me.Label378 = New Label()
        Me.Label2 = New Label()
        Me.合約編號_tb = New TextBox()
        Me.Label19 = New Label()
        Me.明細選項_bt = New TextBox()
        Me.刪除資料_bt = New Button()
        Me.新增資料_bt = New Button()
        Me.金額6_und = New NumericUpDown()
        Me.工程款6_nud = New NumericUpDown()
        Me.NUD2 = New NumericUpDown()
        Me.NUD1 = New NumericUpDown()
        Me.NUD3 = New NumericUpDown()
        Me.金額5_und = New NumericUpDown()
        Me.金額4_und = New NumericUpDown()
        Me.金額3_und = New NumericUpDown()
        Me.金額2_und = New NumericUpDown()
        Me.金額1_und = New NumericUpDown()
        Me.工程款5_nud = New NumericUpDown()
        Me.工程款4_nud = New NumericUpDown()
        Me.工程款3_nud = New NumericUpDown()
        Me.工程款1_nud = New NumericUpDown()
        Me.工程款2_nud = New NumericUpDown()
        Me.稅額顯示_lb = New Label()
        Me.CH2 = New CheckBox()
        Me.CH1 = New CheckBox()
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
        Me.Label390 = New Label()
        Me.Label389 = New Label()
        Me.Label1 = New Label()
        Me.Label3 = New Label()
        Me.Label4 = New Label()
        Me.Label5 = New Label()
        Me.附錄編號_tb = New TextBox()
        Me.合約附錄_dgv = New DataGridView()
        Me.NUD6 = New NumericUpDown()
        Me.NUD5 = New NumericUpDown()
        Me.NUD4 = New NumericUpDown()
        Me.Label6 = New Label()
        Me.Label8 = New Label()
        Me.Label9 = New Label()
        Me.Label12 = New Label()
        Me.Label20 = New Label()
        Me.Label13 = New Label()
        Me.Label23 = New Label()
        Me.Label24 = New Label()
        Me.Label15 = New Label()
        Me.Label14 = New Label()
        Me.Label16 = New Label()
        Me.Label17 = New Label()
        Me.Label18 = New Label()
        Me.Label25 = New Label()
        Me.ANUD3 = New NumericUpDown()
        Me.ANUD2 = New NumericUpDown()
        Me.ANUD1 = New NumericUpDown()
        Me.Label26 = New Label()
        Me.Label27 = New Label()
        Me.Label28 = New Label()
        Me.ANUD5 = New NumericUpDown()
        Me.ANUD4 = New NumericUpDown()
        Me.Label29 = New Label()
        Me.Label30 = New Label()
        Me.BNUD5 = New NumericUpDown()
        Me.BNUD4 = New NumericUpDown()
        Me.Label31 = New Label()
        Me.Label32 = New Label()
        Me.BNUD3 = New NumericUpDown()
        Me.BNUD2 = New NumericUpDown()
        Me.BNUD1 = New NumericUpDown()
        Me.Label33 = New Label()
        Me.Label34 = New Label()
        Me.Label35 = New Label()
        Me.Label36 = New Label()
        Me.Label37 = New Label()
        Me.請款單_dgv = New DataGridView()
        Me.Panel1 = New Panel()
        Me.甲方_tb = New TextBox()
        Me.J2_PB = New PictureBox()
        Me.JCS_PB = New PictureBox()
        Me.DTP1 = New DateTimePicker()
        Me.PictureBox2 = New PictureBox()
        Me.PictureBox1 = New PictureBox()
        Me.報價總表_dgv = New DataGridView()
        Me.其他意見_tb = New TextBox()
        Me.Label39 = New Label()
        Me.比例_nud = New NumericUpDown()
        Me.Label38 = New Label()
        Me.Label40 = New Label()
        Me.請款單號_tb = New TextBox()
        Me.Label41 = New Label()
        Me.請款期數_cb = New ComboBox()
        Me.請款內容_tb = New TextBox()
        Me.Label42 = New Label()
        Me.稅金_nud = New NumericUpDown()
        Me.Label43 = New Label()
        Me.請款總額_nud = New NumericUpDown()
        Me.Label44 = New Label()
        Me.請款金額_nud = New NumericUpDown()
        Me.Label45 = New Label()
        Me.Label414 = New Label()
        Me.申請日期_dtp = New DateTimePicker()
        Me.付款期限_cb = New ComboBox()
        Me.Label46 = New Label()
        Me.Label22 = New Label()
        Me.存檔_tb = New Button()
        Me.主頁明細_ch = New CheckBox()
        Me.報告移交單_ch = New CheckBox()
        Me.視窗2_pl = New Panel()
        Me.Panel3 = New Panel()
        Me.B46_tb = New TextBox()
        Me.B45_tb = New TextBox()
        Me.B44_tb = New TextBox()
        Me.B43_tb = New TextBox()
        Me.B42_tb = New TextBox()
        Me.B40_tb = New TextBox()
        Me.B41_tb = New TextBox()
        Me.B39_tb = New TextBox()
        Me.B38_tb = New TextBox()
        Me.B37_tb = New TextBox()
        Me.B36_tb = New TextBox()
        Me.B35_tb = New TextBox()
        Me.B34_tb = New TextBox()
        Me.B33_tb = New TextBox()
        Me.B32_tb = New TextBox()
        Me.B29_tb = New TextBox()
        Me.B28_tb = New TextBox()
        Me.B27_tb = New TextBox()
        Me.B26_tb = New TextBox()
        Me.B25_tb = New TextBox()
        Me.B24_tb = New TextBox()
        Me.B31_tb = New TextBox()
        Me.B23_tb = New TextBox()
        Me.B22_tb = New TextBox()
        Me.B30_tb = New TextBox()
        Me.TextBox12 = New TextBox()
        Me.TextBox11 = New TextBox()
        Me.TextBox10 = New TextBox()
        Me.TextBox9 = New TextBox()
        Me.TextBox8 = New TextBox()
        Me.TextBox7 = New TextBox()
        Me.B21_tb = New TextBox()
        Me.B20_tb = New TextBox()
        Me.B19_tb = New TextBox()
        Me.B18_tb = New TextBox()
        Me.B17_tb = New TextBox()
        Me.B16_tb = New TextBox()
        Me.B15_tb = New TextBox()
        Me.B14_tb = New TextBox()
        Me.B13_tb = New TextBox()
        Me.B12_tb = New TextBox()
        Me.B11_tb = New TextBox()
        Me.B10_tb = New TextBox()
        Me.B09_tb = New TextBox()
        Me.B08_tb = New TextBox()
        Me.B07_tb = New TextBox()
        Me.B06_tb = New TextBox()
        Me.B05_tb = New TextBox()
        Me.B04_tb = New TextBox()
        Me.B03_tb = New TextBox()
        Me.B02_tb = New TextBox()
        Me.B01_tb = New TextBox()
        Me.A01_lb = New Label()
        Me.Label55 = New Label()
        Me.CanceL2_bt = New Button()
        Me.縮放2_bt = New Button()
        Me.報告移交_bt = New Button()
        Me.列印_bt = New Button()
        Me.刪除_bt = New Button()
        Me.存檔_bt = New Button()
        Me.開新的請款單_bt = New Button()
        Me.SOP3_P = New PictureBox()
        Me.SOP4_P = New PictureBox()
        Me.SOP7_P = New PictureBox()
        Me.SOP5_P = New PictureBox()
        Me.SOP6_P = New PictureBox()
        Me.查詢_bt = New Button()
        Me.主頁_ch = New CheckBox()
        Me.請款單_ch = New CheckBox()
        Me.新版_ch = New CheckBox()
        CType(Me.合約_dgv, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.金額6_und, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.工程款6_nud, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.金額5_und, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.金額4_und, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.金額3_und, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.金額2_und, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.金額1_und, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.工程款5_nud, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.工程款4_nud, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.工程款3_nud, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.工程款1_nud, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.工程款2_nud, ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.第1期_dgv, ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.第2期_dgv, ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.第3期_dgv, ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        CType(Me.第4期_dgv, ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        CType(Me.第5期_dgv, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.合約附錄_dgv, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD6, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD5, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ANUD3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ANUD2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ANUD1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ANUD5, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ANUD4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BNUD5, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BNUD4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BNUD3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BNUD2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BNUD1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.請款單_dgv, ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.J2_PB, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JCS_PB, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.報價總表_dgv, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.比例_nud, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.稅金_nud, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.請款總額_nud, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.請款金額_nud, ComponentModel.ISupportInitialize).BeginInit()
        Me.視窗2_pl.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.SOP3_P, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SOP4_P, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SOP7_P, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SOP5_P, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SOP6_P, ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = SystemColors.Control
        Me.Label10.Font = New Font("微軟正黑體", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(136, Byte))
        Me.Label10.Location = New Point(97, 131)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New Size(55, 16)
        Me.Label10.TabIndex = 1429
        Me.Label10.Text = "工程期數"
        Me.Label10.TextAlign = ContentAlignment.MiddleCenter
        '
        '工程期1_ch
        '
        Me.工程期1_ch.DropDownStyle = ComboBoxStyle.DropDownList
        Me.工程期1_ch.ForeColor = Color.Blue
        Me.工程期1_ch.FormattingEnabled = True
        Me.工程期1_ch.Items.AddRange(New Object() {"", "第一期", "第二期", "第三期", "第四期", "第五期", "第六期", "第七期", "第八期", "第九期", "第十期"})
        Me.工程期1_ch.Location = New Point(154, 127)
        Me.工程期1_ch.Name = "工程期1_ch"
        Me.工程期1_ch.Size = New Size(74, 24)
        Me.工程期1_ch.TabIndex = 1428
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = SystemColors.Control
        Me.Label11.Font = New Font("微軟正黑體", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(136, Byte))
        Me.Label11.Location = New Point(5, 31)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New Size(31, 16)
        Me.Label11.TabIndex = 1427
        Me.Label11.Text = "甲方"
        Me.Label11.TextAlign = ContentAlignment.MiddleCenter
        '
        '合約編號1_cb
        '
        Me.合約編號1_cb.DropDownStyle = ComboBoxStyle.DropDownList
        Me.合約編號1_cb.ForeColor = Color.Blue
        Me.合約編號1_cb.FormattingEnabled = True
        Me.合約編號1_cb.Items.AddRange(New Object() {"", "第一期", "第二期", "第三期", "第四期", "第五期", "第六期", "第七期", "第八期", "第九期", "第十期"})
        Me.合約編號1_cb.Location = New Point(37, 27)
        Me.合約編號1_cb.Name = "合約編號1_cb"
        Me.合約編號1_cb.Size = New Size(155, 24)
        Me.合約編號1_cb.TabIndex = 1426
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New Font("微軟正黑體", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(136, Byte))
        Me.Label7.Location = New Point(4, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New Size(67, 16)
        Me.Label7.TabIndex = 1424
        Me.Label7.Text = "關鍵字搜尋"
        Me.Label7.TextAlign = ContentAlignment.MiddleCenter
        '
        '關鍵字搜尋_tb
        '
        Me.關鍵字搜尋_tb.Location = New Point(73, 2)
        Me.關鍵字搜尋_tb.Name = "關鍵字搜尋_tb"
        Me.關鍵字搜尋_tb.Size = New Size(119, 23)
        Me.關鍵字搜尋_tb.TabIndex = 1423
        '
        '合約_dgv
        '
        DataGridViewCellStyle1.BackColor = Color.FromArgb(CByte(192), CByte(255), CByte(192))
        Me.合約_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.合約_dgv.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        Me.合約_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.合約_dgv.BackgroundColor = Color.White
        Me.合約_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.合約_dgv.Location = New Point(4, 52)
        Me.合約_dgv.Name = "合約_dgv"
        Me.合約_dgv.RowHeadersWidth = 5
        Me.合約_dgv.RowTemplate.Height = 24
        Me.合約_dgv.Size = New Size(232, 623)
        Me.合約_dgv.TabIndex = 1422
        '
        'Label372
        '
        Me.Label372.AutoSize = True
        Me.Label372.Font = New Font("微軟正黑體", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(136, Byte))
        Me.Label372.ForeColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Me.Label372.Location = New Point(467, 49)
        Me.Label372.Name = "Label372"
        Me.Label372.Size = New Size(55, 16)
        Me.Label372.TabIndex = 1459
        Me.Label372.Text = "客戶名稱"
        Me.Label372.TextAlign = ContentAlignment.MiddleCenter
        '
        '客戶名稱_tb
        '
        Me.客戶名稱_tb.FormattingEnabled = True
        Me.客戶名稱_tb.Location = New Point(529, 45)
        Me.客戶名稱_tb.Name = "客戶名稱_tb"
        Me.客戶名稱_tb.Size = New Size(390, 24)
        Me.客戶名稱_tb.TabIndex = 1460
        '
        'Label375
        '
        Me.Label375.AutoSize = True
        Me.Label375.Font = New Font("微軟正黑體", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(136, Byte))
        Me.Label375.ForeColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Me.Label375.Location = New Point(242, 74)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New Size(87, 16)
        Me.Label375.TabIndex = 1455
        Me.Label375.Text = "工程名稱(中文)"
        Me.Label375.TextAlign = ContentAlignment.MiddleCenter
        '
        '工程名稱_中_tb
        '
        Me.工程名稱_中_tb.Location = New Point(336, 71)
        Me.工程名稱_中_tb.Name = "工程名稱_中_tb"
        Me.工程名稱_中_tb.Size = New Size(583, 23)
        Me.工程名稱_中_tb.TabIndex = 1456
        '
        '工程名稱_英_tb
        '
        Me.工程名稱_英_tb.Location = New Point(336, 95)
        Me.工程名稱_英_tb.Name = "工程名稱_英_tb"
        Me.工程名稱_英_tb.Size = New Size(583, 23)
        Me.工程名稱_英_tb.TabIndex = 1458
        '
        'Label378
        '
        Me.Label378.AutoSize = True
        Me.Label378.Font = New Font("微軟正黑體", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(136, Byte))
        Me.Label378.ForeColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Me.Label378.Location = New Point(242, 98)
        Me.Label378.Name = "Label378"
        Me.Label378.Size = New Size(87, 16)
        Me.Label378.TabIndex = 1457
        Me.Label378.Text = "工程名稱(英文)"
        Me.Label378.TextAlign = ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = SystemColors.Control
        Me.Label2.Font = New Font("微軟正黑體", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.Location = New Point(241, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New Size(88, 16)
        Me.Label2.TabIndex = 1454
        Me.Label2.Text = "合   約    編    號"
        Me.Label2.TextAlign = ContentAlignment.MiddleCenter
        '
        '合約編號_tb
        '
        Me.合約編號_tb.Enabled = False
        Me.合約編號_tb.Location = New Point(336, 46)
        Me.合約編號_tb.Name = "合約編號_tb"
        Me.合約編號_tb.Size = New Size(125, 23)
        Me.合約編號_tb.TabIndex = 1453
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New Font("微軟正黑體", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(136, Byte))
        Me.Label19.Location = New Point(687, 209)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New Size(235, 16)
        Me.Label19.TabIndex = 1489
        Me.Label19.Text = "打完比例後，請按左鍵或右鍵金額才會計算"
        Me.Label19.TextAlign = ContentAlignment.MiddleCenter
        '
        '明細選項_bt
        '
        Me.明細選項_bt.Enabled = False
        Me.明細選項_bt.Location = New Point(492, 203)
        Me.明細選項_bt.Name = "明細選項_bt"
        Me.明細選項_bt.Size = New Size(46, 23)
        Me.明細選項_bt.TabIndex = 1488
        '
        '刪除資料_bt
        '
        Me.刪除資料_bt.ForeColor = Color.Red
        Me.刪除資料_bt.Location = New Point(613, 201)
        Me.刪除資料_bt.Name = "刪除資料_bt"
        Me.刪除資料_bt.Size = New Size(75, 26)
        Me.刪除資料_bt.TabIndex = 1487
        Me.刪除資料_bt.Text = "刪除資料"
        Me.刪除資料_bt.UseVisualStyleBackColor = True
        '
        '新增資料_bt
        '
        Me.新增資料_bt.ForeColor = Color.Blue
        Me.新增資料_bt.Location = New Point(538, 201)
        Me.新增資料_bt.Name = "新增資料_bt"
        Me.新增資料_bt.Size = New Size(75, 26)
        Me.新增資料_bt.TabIndex = 1486
        Me.新增資料_bt.Text = "新增資料"
        Me.新增資料_bt.UseVisualStyleBackColor = True
        '
        '金額6_und
        '
        Me.金額6_und.Enabled = False
        Me.金額6_und.Location = New Point(815, 177)
        Me.金額6_und.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.金額6_und.Name = "金額6_und"
        Me.金額6_und.Size = New Size(105, 23)
        Me.金額6_und.TabIndex = 1484
        Me.金額6_und.TextAlign = HorizontalAlignment.Right
        Me.金額6_und.ThousandsSeparator = True
        '
        '工程款6_nud
        '
        Me.工程款6_nud.Enabled = False
        Me.工程款6_nud.Location = New Point(774, 177)
        Me.工程款6_nud.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.工程款6_nud.Name = "工程款6_nud"
        Me.工程款6_nud.Size = New Size(40, 23)
        Me.工程款6_nud.TabIndex = 1483
        Me.工程款6_nud.TextAlign = HorizontalAlignment.Right
        Me.工程款6_nud.ThousandsSeparator = True
        Me.工程款6_nud.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'NUD2
        '
        Me.NUD2.Enabled = False
        Me.NUD2.Location = New Point(597, 124)
        Me.NUD2.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.NUD2.Name = "NUD2"
        Me.NUD2.Size = New Size(105, 23)
        Me.NUD2.TabIndex = 1463
        Me.NUD2.TextAlign = HorizontalAlignment.Right
        Me.NUD2.ThousandsSeparator = True
        '
        'NUD1
        '
        Me.NUD1.Enabled = False
        Me.NUD1.Location = New Point(370, 124)
        Me.NUD1.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.NUD1.Name = "NUD1"
        Me.NUD1.Size = New Size(105, 23)
        Me.NUD1.TabIndex = 1462
        Me.NUD1.TextAlign = HorizontalAlignment.Right
        Me.NUD1.ThousandsSeparator = True
        '
        'NUD3
        '
        Me.NUD3.Location = New Point(816, 124)
        Me.NUD3.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.NUD3.Name = "NUD3"
        Me.NUD3.Size = New Size(103, 23)
        Me.NUD3.TabIndex = 1464
        Me.NUD3.TextAlign = HorizontalAlignment.Right
        Me.NUD3.ThousandsSeparator = True
        '
        '金額5_und
        '
        Me.金額5_und.Enabled = False
        Me.金額5_und.Location = New Point(815, 153)
        Me.金額5_und.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.金額5_und.Name = "金額5_und"
        Me.金額5_und.Size = New Size(105, 23)
        Me.金額5_und.TabIndex = 1479
        Me.金額5_und.TextAlign = HorizontalAlignment.Right
        Me.金額5_und.ThousandsSeparator = True
        '
        '金額4_und
        '
        Me.金額4_und.Enabled = False
        Me.金額4_und.Location = New Point(586, 177)
        Me.金額4_und.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.金額4_und.Name = "金額4_und"
        Me.金額4_und.Size = New Size(105, 23)
        Me.金額4_und.TabIndex = 1478
        Me.金額4_und.TextAlign = HorizontalAlignment.Right
        Me.金額4_und.ThousandsSeparator = True
        '
        '金額3_und
        '
        Me.金額3_und.Enabled = False
        Me.金額3_und.Location = New Point(586, 153)
        Me.金額3_und.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.金額3_und.Name = "金額3_und"
        Me.金額3_und.Size = New Size(105, 23)
        Me.金額3_und.TabIndex = 1477
        Me.金額3_und.TextAlign = HorizontalAlignment.Right
        Me.金額3_und.ThousandsSeparator = True
        '
        '金額2_und
        '
        Me.金額2_und.Enabled = False
        Me.金額2_und.Location = New Point(356, 177)
        Me.金額2_und.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.金額2_und.Name = "金額2_und"
        Me.金額2_und.Size = New Size(105, 23)
        Me.金額2_und.TabIndex = 1476
        Me.金額2_und.TextAlign = HorizontalAlignment.Right
        Me.金額2_und.ThousandsSeparator = True
        '
        '金額1_und
        '
        Me.金額1_und.Enabled = False
        Me.金額1_und.Location = New Point(356, 153)
        Me.金額1_und.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.金額1_und.Name = "金額1_und"
        Me.金額1_und.Size = New Size(105, 23)
        Me.金額1_und.TabIndex = 1475
        Me.金額1_und.TextAlign = HorizontalAlignment.Right
        Me.金額1_und.ThousandsSeparator = True
        '
        '工程款5_nud
        '
        Me.工程款5_nud.Location = New Point(774, 153)
        Me.工程款5_nud.Name = "工程款5_nud"
        Me.工程款5_nud.Size = New Size(40, 23)
        Me.工程款5_nud.TabIndex = 1474
        Me.工程款5_nud.TextAlign = HorizontalAlignment.Right
        Me.工程款5_nud.ThousandsSeparator = True
        Me.工程款5_nud.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        '工程款4_nud
        '
        Me.工程款4_nud.Location = New Point(545, 177)
        Me.工程款4_nud.Name = "工程款4_nud"
        Me.工程款4_nud.Size = New Size(40, 23)
        Me.工程款4_nud.TabIndex = 1473
        Me.工程款4_nud.TextAlign = HorizontalAlignment.Right
        Me.工程款4_nud.ThousandsSeparator = True
        Me.工程款4_nud.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        '工程款3_nud
        '
        Me.工程款3_nud.Location = New Point(545, 153)
        Me.工程款3_nud.Name = "工程款3_nud"
        Me.工程款3_nud.Size = New Size(40, 23)
        Me.工程款3_nud.TabIndex = 1472
        Me.工程款3_nud.TextAlign = HorizontalAlignment.Right
        Me.工程款3_nud.ThousandsSeparator = True
        Me.工程款3_nud.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        '工程款1_nud
        '
        Me.工程款1_nud.Location = New Point(315, 153)
        Me.工程款1_nud.Name = "工程款1_nud"
        Me.工程款1_nud.Size = New Size(40, 23)
        Me.工程款1_nud.TabIndex = 1470
        Me.工程款1_nud.TextAlign = HorizontalAlignment.Right
        Me.工程款1_nud.ThousandsSeparator = True
        Me.工程款1_nud.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        '工程款2_nud
        '
        Me.工程款2_nud.Location = New Point(315, 177)
        Me.工程款2_nud.Name = "工程款2_nud"
        Me.工程款2_nud.Size = New Size(40, 23)
        Me.工程款2_nud.TabIndex = 1471
        Me.工程款2_nud.TextAlign = HorizontalAlignment.Right
        Me.工程款2_nud.ThousandsSeparator = True
        Me.工程款2_nud.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        '稅額顯示_lb
        '
        Me.稅額顯示_lb.AutoSize = True
        Me.稅額顯示_lb.ForeColor = Color.Green
        Me.稅額顯示_lb.Location = New Point(480, 127)
        Me.稅額顯示_lb.Name = "稅額顯示_lb"
        Me.稅額顯示_lb.Size = New Size(120, 16)
        Me.稅額顯示_lb.TabIndex = 1461
        Me.稅額顯示_lb.Text = "PPN 10%稅額 = Rp. "
        '
        'CH2
        '
        Me.CH2.AutoSize = True
        Me.CH2.ForeColor = Color.Green
        Me.CH2.Location = New Point(709, 126)
        Me.CH2.Name = "CH2"
        Me.CH2.Size = New Size(111, 20)
        Me.CH2.TabIndex = 1481
        Me.CH2.Text = "工程總價 = Rp. "
        Me.CH2.UseVisualStyleBackColor = True
        '
        'CH1
        '
        Me.CH1.AutoSize = True
        Me.CH1.ForeColor = Color.Green
        Me.CH1.Location = New Point(240, 126)
        Me.CH1.Name = "CH1"
        Me.CH1.Size = New Size(135, 20)
        Me.CH1.TabIndex = 1480
        Me.CH1.Text = "分項工程報價 = Rp. "
        Me.CH1.UseVisualStyleBackColor = True
        '
        'Label386
        '
        Me.Label386.AutoSize = True
        Me.Label386.ForeColor = Color.Green
        Me.Label386.Location = New Point(695, 155)
        Me.Label386.Name = "Label386"
        Me.Label386.Size = New Size(79, 16)
        Me.Label386.TabIndex = 1469
        Me.Label386.Text = "第五期工程款"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = Color.Green
        Me.Label21.Location = New Point(696, 179)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New Size(79, 16)
        Me.Label21.TabIndex = 1482
        Me.Label21.Text = "工程款    總數"
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        Me.TabControl2.Appearance = TabAppearance.Buttons
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Controls.Add(Me.TabPage8)
        Me.TabControl2.Controls.Add(Me.TabPage9)
        Me.TabControl2.Location = New Point(237, 203)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New Size(690, 228)
        Me.TabControl2.TabIndex = 1485
        '
        'TabPage5
        '
        Me.TabPage5.BorderStyle = BorderStyle.Fixed3D
        Me.TabPage5.Controls.Add(Me.第1期_dgv)
        Me.TabPage5.Location = New Point(4, 28)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New Padding(3)
        Me.TabPage5.Size = New Size(682, 196)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "第一期"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        '第1期_dgv
        '
        DataGridViewCellStyle2.BackColor = Color.FromArgb(CByte(192), CByte(255), CByte(192))
        Me.第1期_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.第1期_dgv.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        Me.第1期_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.第1期_dgv.BackgroundColor = Color.White
        Me.第1期_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.第1期_dgv.Location = New Point(1, 1)
        Me.第1期_dgv.Name = "第1期_dgv"
        Me.第1期_dgv.RowHeadersWidth = 5
        Me.第1期_dgv.RowTemplate.Height = 24
        Me.第1期_dgv.Size = New Size(675, 190)
        Me.第1期_dgv.TabIndex = 1038
        '
        'TabPage6
        '
        Me.TabPage6.BorderStyle = BorderStyle.Fixed3D
        Me.TabPage6.Controls.Add(Me.第2期_dgv)
        Me.TabPage6.Location = New Point(4, 28)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New Padding(3)
        Me.TabPage6.Size = New Size(682, 196)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "第二期"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        '第2期_dgv
        '
        DataGridViewCellStyle3.BackColor = Color.FromArgb(CByte(192), CByte(255), CByte(192))
        Me.第2期_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.第2期_dgv.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        Me.第2期_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.第2期_dgv.BackgroundColor = Color.White
        Me.第2期_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.第2期_dgv.Location = New Point(1, 1)
        Me.第2期_dgv.Name = "第2期_dgv"
        Me.第2期_dgv.RowHeadersWidth = 5
        Me.第2期_dgv.RowTemplate.Height = 24
        Me.第2期_dgv.Size = New Size(675, 190)
        Me.第2期_dgv.TabIndex = 1039
        '
        'TabPage7
        '
        Me.TabPage7.BorderStyle = BorderStyle.Fixed3D
        Me.TabPage7.Controls.Add(Me.第3期_dgv)
        Me.TabPage7.Location = New Point(4, 28)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New Padding(3)
        Me.TabPage7.Size = New Size(682, 196)
        Me.TabPage7.TabIndex = 2
        Me.TabPage7.Text = "第三期"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        '第3期_dgv
        '
        DataGridViewCellStyle4.BackColor = Color.FromArgb(CByte(192), CByte(255), CByte(192))
        Me.第3期_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.第3期_dgv.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        Me.第3期_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.第3期_dgv.BackgroundColor = Color.White
        Me.第3期_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.第3期_dgv.Location = New Point(1, 1)
        Me.第3期_dgv.Name = "第3期_dgv"
        Me.第3期_dgv.RowHeadersWidth = 5
        Me.第3期_dgv.RowTemplate.Height = 24
        Me.第3期_dgv.Size = New Size(675, 190)
        Me.第3期_dgv.TabIndex = 1040
        '
        'TabPage8
        '
        Me.TabPage8.BorderStyle = BorderStyle.Fixed3D
        Me.TabPage8.Controls.Add(Me.第4期_dgv)
        Me.TabPage8.Location = New Point(4, 28)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New Padding(3)
        Me.TabPage8.Size = New Size(682, 196)
        Me.TabPage8.TabIndex = 3
        Me.TabPage8.Text = "第四期"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        '第4期_dgv
        '
        DataGridViewCellStyle5.BackColor = Color.FromArgb(CByte(192), CByte(255), CByte(192))
        Me.第4期_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.第4期_dgv.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        Me.第4期_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.第4期_dgv.BackgroundColor = Color.White
        Me.第4期_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.第4期_dgv.Location = New Point(1, 1)
        Me.第4期_dgv.Name = "第4期_dgv"
        Me.第4期_dgv.RowHeadersWidth = 5
        Me.第4期_dgv.RowTemplate.Height = 24
        Me.第4期_dgv.Size = New Size(675, 190)
        Me.第4期_dgv.TabIndex = 1041
        '
        'TabPage9
        '
        Me.TabPage9.BorderStyle = BorderStyle.Fixed3D
        Me.TabPage9.Controls.Add(Me.第5期_dgv)
        Me.TabPage9.Location = New Point(4, 28)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New Padding(3)
        Me.TabPage9.Size = New Size(682, 196)
        Me.TabPage9.TabIndex = 4
        Me.TabPage9.Text = "第五期"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        '第5期_dgv
        '
        DataGridViewCellStyle6.BackColor = Color.FromArgb(CByte(192), CByte(255), CByte(192))
        Me.第5期_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.第5期_dgv.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        Me.第5期_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.第5期_dgv.BackgroundColor = Color.White
        Me.第5期_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.第5期_dgv.Location = New Point(1, 1)
        Me.第5期_dgv.Name = "第5期_dgv"
        Me.第5期_dgv.RowHeadersWidth = 5
        Me.第5期_dgv.RowTemplate.Height = 24
        Me.第5期_dgv.Size = New Size(675, 190)
        Me.第5期_dgv.TabIndex = 1042
        '
        'Label388
        '
        Me.Label388.AutoSize = True
        Me.Label388.ForeColor = Color.Green
        Me.Label388.Location = New Point(466, 157)
        Me.Label388.Name = "Label388"
        Me.Label388.Size = New Size(79, 16)
        Me.Label388.TabIndex = 1467
        Me.Label388.Text = "第三期工程款"
        '
        'Label387
        '
        Me.Label387.AutoSize = True
        Me.Label387.ForeColor = Color.Green
        Me.Label387.Location = New Point(466, 180)
        Me.Label387.Name = "Label387"
        Me.Label387.Size = New Size(79, 16)
        Me.Label387.TabIndex = 1468
        Me.Label387.Text = "第四期工程款"
        '
        'Label390
        '
        Me.Label390.AutoSize = True
        Me.Label390.ForeColor = Color.Green
        Me.Label390.Location = New Point(237, 157)
        Me.Label390.Name = "Label390"
        Me.Label390.Size = New Size(79, 16)
        Me.Label390.TabIndex = 1465
        Me.Label390.Text = "第一期工程款"
        '
        'Label389
        '
        Me.Label389.AutoSize = True
        Me.Label389.ForeColor = Color.Green
        Me.Label389.Location = New Point(237, 181)
        Me.Label389.Name = "Label389"
        Me.Label389.Size = New Size(79, 16)
        Me.Label389.TabIndex = 1466
        Me.Label389.Text = "第二期工程款"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New Font("微軟正黑體", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.Location = New Point(236, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New Size(692, 16)
        Me.Label1.TabIndex = 1490
        Me.Label1.Text = "_________________________________________________________________________________________________________________________________________"
        Me.Label1.TextAlign = ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New Font("微軟正黑體", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.Location = New Point(236, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New Size(692, 16)
        Me.Label3.TabIndex = 1491
        Me.Label3.Text = "_________________________________________________________________________________________________________________________________________"
        Me.Label3.TextAlign = ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New Font("微軟正黑體", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(136, Byte))
        Me.Label4.Location = New Point(234, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New Size(692, 16)
        Me.Label4.TabIndex = 1492
        Me.Label4.Text = "_________________________________________________________________________________________________________________________________________"
        Me.Label4.TextAlign = ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = SystemColors.Control
        Me.Label5.Font = New Font("微軟正黑體", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(136, Byte))
        Me.Label5.Location = New Point(471, 434)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New Size(100, 16)
        Me.Label5.TabIndex = 1501
        Me.Label5.Text = "附     錄     編     號"
        Me.Label5.TextAlign = ContentAlignment.MiddleCenter
        '
        '附錄編號_tb
        '
        Me.附錄編號_tb.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.附錄編號_tb.Enabled = False
        Me.附錄編號_tb.Location = New Point(578, 431)
        Me.附錄編號_tb.Name = "附錄編號_tb"
        Me.附錄編號_tb.Size = New Size(109, 23)
        Me.附錄編號_tb.TabIndex = 1493
        '
        '合約附錄_dgv
        '
        DataGridViewCellStyle7.BackColor = Color.FromArgb(CByte(192), CByte(255), CByte(192))
        Me.合約附錄_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.合約附錄_dgv.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.合約附錄_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.合約附錄_dgv.BackgroundColor = Color.White
        Me.合約附錄_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.合約附錄_dgv.Location = New Point(240, 431)
        Me.合約附錄_dgv.Name = "合約附錄_dgv"
        Me.合約附錄_dgv.RowHeadersWidth = 5
        Me.合約附錄_dgv.RowTemplate.Height = 24
        Me.合約附錄_dgv.Size = New Size(228, 98)
        Me.合約附錄_dgv.TabIndex = 1500
        '
        'NUD6
        '
        Me.NUD6.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.NUD6.Location = New Point(814, 505)
        Me.NUD6.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.NUD6.Minimum = New Decimal(New Integer() {1316134912, 2328, 0, -2147483648})
        Me.NUD6.Name = "NUD6"
        Me.NUD6.Size = New Size(106, 23)
        Me.NUD6.TabIndex = 1498
        Me.NUD6.TextAlign = HorizontalAlignment.Right
        Me.NUD6.ThousandsSeparator = True
        '
        'NUD5
        '
        Me.NUD5.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.NUD5.Location = New Point(814, 480)
        Me.NUD5.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.NUD5.Minimum = New Decimal(New Integer() {1316134912, 2328, 0, -2147483648})
        Me.NUD5.Name = "NUD5"
        Me.NUD5.Size = New Size(106, 23)
        Me.NUD5.TabIndex = 1496
        Me.NUD5.TextAlign = HorizontalAlignment.Right
        Me.NUD5.ThousandsSeparator = True
        '
        'NUD4
        '
        Me.NUD4.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.NUD4.Location = New Point(814, 455)
        Me.NUD4.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.NUD4.Minimum = New Decimal(New Integer() {1316134912, 2328, 0, -2147483648})
        Me.NUD4.Name = "NUD4"
        Me.NUD4.Size = New Size(106, 23)
        Me.NUD4.TabIndex = 1494
        Me.NUD4.TextAlign = HorizontalAlignment.Right
        Me.NUD4.ThousandsSeparator = True
        '
        'Label6
        '
        Me.Label6.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = Color.Green
        Me.Label6.Location = New Point(474, 482)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New Size(338, 16)
        Me.Label6.TabIndex = 1497
        Me.Label6.Text = "2、追加/追减金額(含税)         Additional/Reduction Amount :"
        '
        'Label8
        '
        Me.Label8.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = Color.Green
        Me.Label8.Location = New Point(474, 457)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New Size(340, 16)
        Me.Label8.TabIndex = 1495
        Me.Label8.Text = "1、原合约金額(含税)                       Original Contract Amount : "
        '
        'Label9
        '
        Me.Label9.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = Color.Green
        Me.Label9.Location = New Point(474, 507)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New Size(340, 16)
        Me.Label9.TabIndex = 1499
        Me.Label9.Text = "3、結算總金額(含税)                        Total Settlement Amount : "
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New Point(830, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New Size(73, 16)
        Me.Label12.TabIndex = 1720
        Me.Label12.Text = "SOP7 - 保固"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New Point(697, 6)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New Size(73, 16)
        Me.Label20.TabIndex = 1719
        Me.Label20.Text = "SOP6 - 驗收"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New Point(542, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New Size(73, 16)
        Me.Label13.TabIndex = 1718
        Me.Label13.Text = "SOP5 - 施工"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New Point(411, 5)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New Size(73, 16)
        Me.Label23.TabIndex = 1717
        Me.Label23.Text = "SOP4 - 到料"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New Point(277, 5)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New Size(73, 16)
        Me.Label24.TabIndex = 1716
        Me.Label24.Text = "SOP3 - 收訂"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New Point(830, 21)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New Size(54, 16)
        Me.Label15.TabIndex = 1715
        Me.Label15.Text = "Jaminan"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New Point(697, 21)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New Size(51, 16)
        Me.Label14.TabIndex = 1714
        Me.Label14.Text = "Inspeksi"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New Point(542, 21)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New Size(109, 16)
        Me.Label16.TabIndex = 1713
        Me.Label16.Text = "Konstruksi Dimulai"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New Point(411, 21)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New Size(70, 16)
        Me.Label17.TabIndex = 1712
        Me.Label17.Text = "Bahan Tiba"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New Point(277, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New Size(87, 16)
        Me.Label18.TabIndex = 1711
        Me.Label18.Text = "Ambil Setoran"
        '
        'Label25
        '
        Me.Label25.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label25.AutoSize = True
        Me.Label25.Font = New Font("微軟正黑體", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(136, Byte))
        Me.Label25.Location = New Point(234, 518)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New Size(692, 16)
        Me.Label25.TabIndex = 1722
        Me.Label25.Text = "_________________________________________________________________________________________________________________________________________"
        Me.Label25.TextAlign = ContentAlignment.MiddleCenter
        '
        'ANUD3
        '
        Me.ANUD3.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.ANUD3.Location = New Point(436, 603)
        Me.ANUD3.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.ANUD3.Minimum = New Decimal(New Integer() {1316134912, 2328, 0, -2147483648})
        Me.ANUD3.Name = "ANUD3"
        Me.ANUD3.Size = New Size(105, 23)
        Me.ANUD3.TabIndex = 1727
        Me.ANUD3.TextAlign = HorizontalAlignment.Right
        Me.ANUD3.ThousandsSeparator = True
        '
        'ANUD2
        '
        Me.ANUD2.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.ANUD2.Location = New Point(436, 578)
        Me.ANUD2.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.ANUD2.Minimum = New Decimal(New Integer() {1316134912, 2328, 0, -2147483648})
        Me.ANUD2.Name = "ANUD2"
        Me.ANUD2.Size = New Size(105, 23)
        Me.ANUD2.TabIndex = 1725
        Me.ANUD2.TextAlign = HorizontalAlignment.Right
        Me.ANUD2.ThousandsSeparator = True
        '
        'ANUD1
        '
        Me.ANUD1.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.ANUD1.Location = New Point(436, 553)
        Me.ANUD1.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.ANUD1.Minimum = New Decimal(New Integer() {1316134912, 2328, 0, -2147483648})
        Me.ANUD1.Name = "ANUD1"
        Me.ANUD1.Size = New Size(105, 23)
        Me.ANUD1.TabIndex = 1723
        Me.ANUD1.TextAlign = HorizontalAlignment.Right
        Me.ANUD1.ThousandsSeparator = True
        '
        'Label26
        '
        Me.Label26.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        Me.Label26.Location = New Point(242, 581)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New Size(195, 16)
        Me.Label26.TabIndex = 1726
        Me.Label26.Text = "結算金額    (Settlement amount)："
        '
        'Label27
        '
        Me.Label27.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        Me.Label27.Location = New Point(242, 556)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New Size(194, 16)
        Me.Label27.TabIndex = 1724
        Me.Label27.Text = "合約金額        (Contract amount)："
        '
        'Label28
        '
        Me.Label28.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        Me.Label28.Location = New Point(242, 606)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New Size(195, 16)
        Me.Label28.TabIndex = 1728
        Me.Label28.Text = "實際追加減                       (Add to)："
        '
        'ANUD5
        '
        Me.ANUD5.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.ANUD5.Location = New Point(436, 653)
        Me.ANUD5.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.ANUD5.Minimum = New Decimal(New Integer() {1316134912, 2328, 0, -2147483648})
        Me.ANUD5.Name = "ANUD5"
        Me.ANUD5.Size = New Size(105, 23)
        Me.ANUD5.TabIndex = 1731
        Me.ANUD5.TextAlign = HorizontalAlignment.Right
        Me.ANUD5.ThousandsSeparator = True
        '
        'ANUD4
        '
        Me.ANUD4.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.ANUD4.Location = New Point(436, 628)
        Me.ANUD4.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.ANUD4.Minimum = New Decimal(New Integer() {1316134912, 2328, 0, -2147483648})
        Me.ANUD4.Name = "ANUD4"
        Me.ANUD4.Size = New Size(105, 23)
        Me.ANUD4.TabIndex = 1729
        Me.ANUD4.TextAlign = HorizontalAlignment.Right
        Me.ANUD4.ThousandsSeparator = True
        '
        'Label29
        '
        Me.Label29.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        Me.Label29.Location = New Point(242, 631)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New Size(196, 16)
        Me.Label29.TabIndex = 1730
        Me.Label29.Text = "已請款                        (Requested)："
        '
        'Label30
        '
        Me.Label30.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        Me.Label30.Location = New Point(242, 656)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New Size(190, 16)
        Me.Label30.TabIndex = 1732
        Me.Label30.Text = "剩餘款                        (Remaining) :"
        '
        'BNUD5
        '
        Me.BNUD5.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.BNUD5.Location = New Point(814, 653)
        Me.BNUD5.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.BNUD5.Minimum = New Decimal(New Integer() {1316134912, 2328, 0, -2147483648})
        Me.BNUD5.Name = "BNUD5"
        Me.BNUD5.Size = New Size(105, 23)
        Me.BNUD5.TabIndex = 1741
        Me.BNUD5.TextAlign = HorizontalAlignment.Right
        Me.BNUD5.ThousandsSeparator = True
        '
        'BNUD4
        '
        Me.BNUD4.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.BNUD4.Location = New Point(814, 628)
        Me.BNUD4.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.BNUD4.Minimum = New Decimal(New Integer() {1316134912, 2328, 0, -2147483648})
        Me.BNUD4.Name = "BNUD4"
        Me.BNUD4.Size = New Size(105, 23)
        Me.BNUD4.TabIndex = 1739
        Me.BNUD4.TextAlign = HorizontalAlignment.Right
        Me.BNUD4.ThousandsSeparator = True
        '
        'Label31
        '
        Me.Label31.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        Me.Label31.Location = New Point(587, 632)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New Size(225, 16)
        Me.Label31.TabIndex = 1740
        Me.Label31.Text = "Final Acceptance                          驗收款 : "
        '
        'Label32
        '
        Me.Label32.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        Me.Label32.ImageAlign = ContentAlignment.TopLeft
        Me.Label32.Location = New Point(587, 656)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New Size(226, 16)
        Me.Label32.TabIndex = 1742
        Me.Label32.Text = "Assure                                              保留款 : "
        '
        'BNUD3
        '
        Me.BNUD3.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.BNUD3.Location = New Point(814, 603)
        Me.BNUD3.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.BNUD3.Minimum = New Decimal(New Integer() {1316134912, 2328, 0, -2147483648})
        Me.BNUD3.Name = "BNUD3"
        Me.BNUD3.Size = New Size(105, 23)
        Me.BNUD3.TabIndex = 1737
        Me.BNUD3.TextAlign = HorizontalAlignment.Right
        Me.BNUD3.ThousandsSeparator = True
        '
        'BNUD2
        '
        Me.BNUD2.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.BNUD2.Location = New Point(814, 578)
        Me.BNUD2.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.BNUD2.Minimum = New Decimal(New Integer() {1316134912, 2328, 0, -2147483648})
        Me.BNUD2.Name = "BNUD2"
        Me.BNUD2.Size = New Size(105, 23)
        Me.BNUD2.TabIndex = 1735
        Me.BNUD2.TextAlign = HorizontalAlignment.Right
        Me.BNUD2.ThousandsSeparator = True
        '
        'BNUD1
        '
        Me.BNUD1.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.BNUD1.Location = New Point(814, 553)
        Me.BNUD1.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.BNUD1.Minimum = New Decimal(New Integer() {1316134912, 2328, 0, -2147483648})
        Me.BNUD1.Name = "BNUD1"
        Me.BNUD1.Size = New Size(105, 23)
        Me.BNUD1.TabIndex = 1733
        Me.BNUD1.TextAlign = HorizontalAlignment.Right
        Me.BNUD1.ThousandsSeparator = True
        '
        'Label33
        '
        Me.Label33.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        Me.Label33.Location = New Point(587, 581)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New Size(225, 16)
        Me.Label33.TabIndex = 1736
        Me.Label33.Text = "Material Cost Application  材料到貨款 : "
        '
        'Label34
        '
        Me.Label34.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        Me.Label34.Location = New Point(587, 556)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New Size(224, 16)
        Me.Label34.TabIndex = 1734
        Me.Label34.Text = "Prepayments                                 預付款 : "
        '
        'Label35
        '
        Me.Label35.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        Me.Label35.Location = New Point(587, 606)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New Size(225, 16)
        Me.Label35.TabIndex = 1738
        Me.Label35.Text = "Installation Fee Application   施工請款 : "
        '
        'Label36
        '
        Me.Label36.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        Me.Label36.Location = New Point(587, 534)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New Size(31, 16)
        Me.Label36.TabIndex = 1743
        Me.Label36.Text = "其中"
        '
        'Label37
        '
        Me.Label37.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        Me.Label37.Location = New Point(242, 534)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New Size(31, 16)
        Me.Label37.TabIndex = 1744
        Me.Label37.Text = "主要"
        '
        '請款單_dgv
        '
        DataGridViewCellStyle8.BackColor = Color.FromArgb(CByte(192), CByte(255), CByte(192))
        Me.請款單_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.請款單_dgv.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.請款單_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.請款單_dgv.BackgroundColor = Color.White
        Me.請款單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.請款單_dgv.Location = New Point(925, 3)
        Me.請款單_dgv.Name = "請款單_dgv"
        Me.請款單_dgv.RowHeadersWidth = 5
        Me.請款單_dgv.RowTemplate.Height = 24
        Me.請款單_dgv.Size = New Size(417, 278)
        Me.請款單_dgv.TabIndex = 1745
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.甲方_tb)
        Me.Panel1.Controls.Add(Me.J2_PB)
        Me.Panel1.Controls.Add(Me.JCS_PB)
        Me.Panel1.Controls.Add(Me.DTP1)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.報價總表_dgv)
        Me.Panel1.Controls.Add(Me.工程期1_ch)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Location = New Point(700, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New Size(543, 157)
        Me.Panel1.TabIndex = 1746
        Me.Panel1.Visible = False
        '
        '甲方_tb
        '
        Me.甲方_tb.Enabled = False
        Me.甲方_tb.Location = New Point(233, 128)
        Me.甲方_tb.Name = "甲方_tb"
        Me.甲方_tb.Size = New Size(125, 23)
        Me.甲方_tb.TabIndex = 1671
        '
        'J2_PB
        '
        Me.J2_PB.BorderStyle = BorderStyle.FixedSingle
        Me.J2_PB.Image = My.Resources.Resources.J2LOG01
        Me.J2_PB.Location = New Point(339, 65)
        Me.J2_PB.Name = "J2_PB"
        Me.J2_PB.Size = New Size(193, 61)
        Me.J2_PB.TabIndex = 1670
        Me.J2_PB.TabStop = False
        '
        'JCS_PB
        '
        Me.JCS_PB.BorderStyle = BorderStyle.FixedSingle
        Me.JCS_PB.Image = My.Resources.Resources.JCSLOG01
        Me.JCS_PB.Location = New Point(338, 2)
        Me.JCS_PB.Name = "JCS_PB"
        Me.JCS_PB.Size = New Size(193, 61)
        Me.JCS_PB.TabIndex = 1669
        Me.JCS_PB.TabStop = False
        '
        'DTP1
        '
        Me.DTP1.CustomFormat = "yyyy/MM/dd"
        Me.DTP1.Format = DateTimePickerFormat.Custom
        Me.DTP1.Location = New Point(4, 128)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New Size(87, 23)
        Me.DTP1.TabIndex = 1668
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = BorderStyle.FixedSingle
        Me.PictureBox2.Image = My.Resources.Resources.PGSLOGO01
        Me.PictureBox2.Location = New Point(143, 65)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New Size(193, 61)
        Me.PictureBox2.TabIndex = 1436
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = BorderStyle.FixedSingle
        Me.PictureBox1.Image = My.Resources.Resources.HXLOGO01
        Me.PictureBox1.Location = New Point(143, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New Size(193, 61)
        Me.PictureBox1.TabIndex = 1435
        Me.PictureBox1.TabStop = False
        '
        '報價總表_dgv
        '
        DataGridViewCellStyle9.BackColor = Color.FromArgb(CByte(192), CByte(255), CByte(192))
        Me.報價總表_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.報價總表_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.報價總表_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.報價總表_dgv.Location = New Point(4, 2)
        Me.報價總表_dgv.Name = "報價總表_dgv"
        Me.報價總表_dgv.RowHeadersWidth = 5
        Me.報價總表_dgv.RowTemplate.Height = 24
        Me.報價總表_dgv.Size = New Size(137, 124)
        Me.報價總表_dgv.TabIndex = 1065
        '
        '其他意見_tb
        '
        Me.其他意見_tb.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.其他意見_tb.Location = New Point(925, 562)
        Me.其他意見_tb.Multiline = True
        Me.其他意見_tb.Name = "其他意見_tb"
        Me.其他意見_tb.ScrollBars = ScrollBars.Vertical
        Me.其他意見_tb.Size = New Size(417, 114)
        Me.其他意見_tb.TabIndex = 1747
        '
        'Label39
        '
        Me.Label39.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label39.AutoSize = True
        Me.Label39.Font = New Font("微軟正黑體", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(136, Byte))
        Me.Label39.Location = New Point(928, 548)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New Size(362, 16)
        Me.Label39.TabIndex = 1748
        Me.Label39.Text = "籌建辦審批意見： Komentar Penyetuju Kantor Konstruksi Umum "
        Me.Label39.TextAlign = ContentAlignment.MiddleCenter
        '
        '比例_nud
        '
        Me.比例_nud.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.比例_nud.DecimalPlaces = 2
        Me.比例_nud.Location = New Point(1213, 339)
        Me.比例_nud.Name = "比例_nud"
        Me.比例_nud.Size = New Size(55, 23)
        Me.比例_nud.TabIndex = 1750
        Me.比例_nud.TextAlign = HorizontalAlignment.Right
        Me.比例_nud.ThousandsSeparator = True
        '
        'Label38
        '
        Me.Label38.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = Color.Black
        Me.Label38.Location = New Point(1181, 342)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New Size(31, 16)
        Me.Label38.TabIndex = 1749
        Me.Label38.Text = "比例"
        '
        'Label40
        '
        Me.Label40.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = SystemColors.Control
        Me.Label40.Font = New Font("微軟正黑體", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(136, Byte))
        Me.Label40.Location = New Point(926, 343)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New Size(55, 16)
        Me.Label40.TabIndex = 1752
        Me.Label40.Text = "請款單號"
        Me.Label40.TextAlign = ContentAlignment.MiddleCenter
        '
        '請款單號_tb
        '
        Me.請款單號_tb.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.請款單號_tb.Enabled = False
        Me.請款單號_tb.Location = New Point(983, 339)
        Me.請款單號_tb.Name = "請款單號_tb"
        Me.請款單號_tb.Size = New Size(94, 23)
        Me.請款單號_tb.TabIndex = 1751
        '
        'Label41
        '
        Me.Label41.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label41.AutoSize = True
        Me.Label41.Font = New Font("微軟正黑體", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(136, Byte))
        Me.Label41.ForeColor = Color.Black
        Me.Label41.Location = New Point(1078, 342)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New Size(55, 16)
        Me.Label41.TabIndex = 1753
        Me.Label41.Text = "請款期數"
        Me.Label41.TextAlign = ContentAlignment.MiddleCenter
        '
        '請款期數_cb
        '
        Me.請款期數_cb.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.請款期數_cb.DropDownStyle = ComboBoxStyle.DropDownList
        Me.請款期數_cb.FormattingEnabled = True
        Me.請款期數_cb.Items.AddRange(New Object() {"", "一", "二", "三", "四", "五"})
        Me.請款期數_cb.Location = New Point(1132, 338)
        Me.請款期數_cb.Name = "請款期數_cb"
        Me.請款期數_cb.Size = New Size(48, 24)
        Me.請款期數_cb.TabIndex = 1754
        '
        '請款內容_tb
        '
        Me.請款內容_tb.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.請款內容_tb.Location = New Point(925, 454)
        Me.請款內容_tb.Multiline = True
        Me.請款內容_tb.Name = "請款內容_tb"
        Me.請款內容_tb.ScrollBars = ScrollBars.Vertical
        Me.請款內容_tb.Size = New Size(417, 91)
        Me.請款內容_tb.TabIndex = 1755
        '
        'Label42
        '
        Me.Label42.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label42.AutoSize = True
        Me.Label42.Font = New Font("微軟正黑體", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(136, Byte))
        Me.Label42.Location = New Point(928, 436)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New Size(193, 16)
        Me.Label42.TabIndex = 1756
        Me.Label42.Text = "本次請款內容： Deskripsi Tagihan"
        Me.Label42.TextAlign = ContentAlignment.MiddleCenter
        '
        '稅金_nud
        '
        Me.稅金_nud.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.稅金_nud.Location = New Point(1302, 339)
        Me.稅金_nud.Name = "稅金_nud"
        Me.稅金_nud.Size = New Size(40, 23)
        Me.稅金_nud.TabIndex = 1758
        Me.稅金_nud.TextAlign = HorizontalAlignment.Right
        Me.稅金_nud.ThousandsSeparator = True
        Me.稅金_nud.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label43
        '
        Me.Label43.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = Color.Black
        Me.Label43.Location = New Point(1270, 342)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New Size(31, 16)
        Me.Label43.TabIndex = 1757
        Me.Label43.Text = "稅金"
        '
        '請款總額_nud
        '
        Me.請款總額_nud.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.請款總額_nud.Location = New Point(1200, 364)
        Me.請款總額_nud.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.請款總額_nud.Minimum = New Decimal(New Integer() {1316134912, 2328, 0, -2147483648})
        Me.請款總額_nud.Name = "請款總額_nud"
        Me.請款總額_nud.Size = New Size(142, 23)
        Me.請款總額_nud.TabIndex = 1759
        Me.請款總額_nud.TextAlign = HorizontalAlignment.Right
        Me.請款總額_nud.ThousandsSeparator = True
        '
        'Label44
        '
        Me.Label44.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = Color.Black
        Me.Label44.Location = New Point(1143, 368)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New Size(55, 16)
        Me.Label44.TabIndex = 1760
        Me.Label44.Text = "含稅總額"
        '
        '請款金額_nud
        '
        Me.請款金額_nud.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.請款金額_nud.Location = New Point(983, 364)
        Me.請款金額_nud.Maximum = New Decimal(New Integer() {1316134912, 2328, 0, 0})
        Me.請款金額_nud.Minimum = New Decimal(New Integer() {1316134912, 2328, 0, -2147483648})
        Me.請款金額_nud.Name = "請款金額_nud"
        Me.請款金額_nud.Size = New Size(142, 23)
        Me.請款金額_nud.TabIndex = 1761
        Me.請款金額_nud.TextAlign = HorizontalAlignment.Right
        Me.請款金額_nud.ThousandsSeparator = True
        '
        'Label45
        '
        Me.Label45.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = Color.Black
        Me.Label45.Location = New Point(926, 368)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New Size(55, 16)
        Me.Label45.TabIndex = 1762
        Me.Label45.Text = "未稅總額"
        '
        'Label414
        '
        Me.Label414.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label414.AutoSize = True
        Me.Label414.ForeColor = Color.Black
        Me.Label414.Location = New Point(1173, 394)
        Me.Label414.Name = "Label414"
        Me.Label414.Size = New Size(55, 16)
        Me.Label414.TabIndex = 1764
        Me.Label414.Text = "申請日期"
        '
        '申請日期_dtp
        '
        Me.申請日期_dtp.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.申請日期_dtp.CustomFormat = "yyyy/MM/dd"
        Me.申請日期_dtp.Format = DateTimePickerFormat.Custom
        Me.申請日期_dtp.Location = New Point(1231, 390)
        Me.申請日期_dtp.Name = "申請日期_dtp"
        Me.申請日期_dtp.Size = New Size(111, 23)
        Me.申請日期_dtp.TabIndex = 1763
        '
        '付款期限_cb
        '
        Me.付款期限_cb.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.付款期限_cb.FormattingEnabled = True
        Me.付款期限_cb.Items.AddRange(New Object() {"", "1 DAY (天)", "2 DAY (天)", "3 DAY (天)", "4 DAY (天)", "5 DAY (天)", "6 DAY (天)", "7 DAY (天)", "8 DAY (天)", "9 DAY (天)", "10 DAY (天)", "11 DAY (天)", "12 DAY (天)", "13 DAY (天)", "14 DAY (天)", "15 DAY (天)"})
        Me.付款期限_cb.Location = New Point(983, 389)
        Me.付款期限_cb.Name = "付款期限_cb"
        Me.付款期限_cb.Size = New Size(184, 24)
        Me.付款期限_cb.TabIndex = 1766
        '
        'Label46
        '
        Me.Label46.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label46.AutoSize = True
        Me.Label46.Font = New Font("微軟正黑體", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(136, Byte))
        Me.Label46.ForeColor = Color.Black
        Me.Label46.Location = New Point(926, 393)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New Size(55, 16)
        Me.Label46.TabIndex = 1765
        Me.Label46.Text = "付款期限"
        Me.Label46.TextAlign = ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.Label22.AutoSize = True
        Me.Label22.Font = New Font("微軟正黑體", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(136, Byte))
        Me.Label22.Location = New Point(918, 319)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New Size(427, 16)
        Me.Label22.TabIndex = 1771
        Me.Label22.Text = "____________________________________________________________________________________"
        Me.Label22.TextAlign = ContentAlignment.MiddleCenter
        '
        '存檔_tb
        '
        Me.存檔_tb.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.存檔_tb.Font = New Font("微軟正黑體", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(136, Byte))
        Me.存檔_tb.ForeColor = Color.Green
        Me.存檔_tb.Location = New Point(815, 427)
        Me.存檔_tb.Name = "存檔_tb"
        Me.存檔_tb.Size = New Size(105, 25)
        Me.存檔_tb.TabIndex = 1772
        Me.存檔_tb.Text = "明細存檔"
        Me.存檔_tb.UseVisualStyleBackColor = True
        '
        '主頁明細_ch
        '
        Me.主頁明細_ch.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.主頁明細_ch.AutoSize = True
        Me.主頁明細_ch.Location = New Point(1010, 415)
        Me.主頁明細_ch.Name = "主頁明細_ch"
        Me.主頁明細_ch.Size = New Size(74, 20)
        Me.主頁明細_ch.TabIndex = 1773
        Me.主頁明細_ch.Text = "主頁明細"
        Me.主頁明細_ch.UseVisualStyleBackColor = True
        '
        '報告移交單_ch
        '
        Me.報告移交單_ch.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.報告移交單_ch.AutoSize = True
        Me.報告移交單_ch.Location = New Point(1192, 415)
        Me.報告移交單_ch.Name = "報告移交單_ch"
        Me.報告移交單_ch.Size = New Size(86, 20)
        Me.報告移交單_ch.TabIndex = 1774
        Me.報告移交單_ch.Text = "報告移交單"
        Me.報告移交單_ch.UseVisualStyleBackColor = True
        '
        '視窗2_pl
        '
        Me.視窗2_pl.BackColor = Color.White
        Me.視窗2_pl.BorderStyle = BorderStyle.FixedSingle
        Me.視窗2_pl.Controls.Add(Me.Panel3)
        Me.視窗2_pl.Controls.Add(Me.Label55)
        Me.視窗2_pl.Controls.Add(Me.CanceL2_bt)
        Me.視窗2_pl.Location = New Point(74, 2)
        Me.視窗2_pl.Name = "視窗2_pl"
        Me.視窗2_pl.Size = New Size(650, 645)
        Me.視窗2_pl.TabIndex = 1776
        '
        'Panel3
        '
        Me.Panel3.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.Panel3.BackColor = Color.LightGray
        Me.Panel3.BorderStyle = BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.B46_tb)
        Me.Panel3.Controls.Add(Me.B45_tb)
        Me.Panel3.Controls.Add(Me.B44_tb)
        Me.Panel3.Controls.Add(Me.B43_tb)
        Me.Panel3.Controls.Add(Me.B42_tb)
        Me.Panel3.Controls.Add(Me.B40_tb)
        Me.Panel3.Controls.Add(Me.B41_tb)
        Me.Panel3.Controls.Add(Me.B39_tb)
        Me.Panel3.Controls.Add(Me.B38_tb)
        Me.Panel3.Controls.Add(Me.B37_tb)
        Me.Panel3.Controls.Add(Me.B36_tb)
        Me.Panel3.Controls.Add(Me.B35_tb)
        Me.Panel3.Controls.Add(Me.B34_tb)
        Me.Panel3.Controls.Add(Me.B33_tb)
        Me.Panel3.Controls.Add(Me.B32_tb)
        Me.Panel3.Controls.Add(Me.B29_tb)
        Me.Panel3.Controls.Add(Me.B28_tb)
        Me.Panel3.Controls.Add(Me.B27_tb)
        Me.Panel3.Controls.Add(Me.B26_tb)
        Me.Panel3.Controls.Add(Me.B25_tb)
        Me.Panel3.Controls.Add(Me.B24_tb)
        Me.Panel3.Controls.Add(Me.B31_tb)
        Me.Panel3.Controls.Add(Me.B23_tb)
        Me.Panel3.Controls.Add(Me.B22_tb)
        Me.Panel3.Controls.Add(Me.B30_tb)
        Me.Panel3.Controls.Add(Me.TextBox12)
        Me.Panel3.Controls.Add(Me.TextBox11)
        Me.Panel3.Controls.Add(Me.TextBox10)
        Me.Panel3.Controls.Add(Me.TextBox9)
        Me.Panel3.Controls.Add(Me.TextBox8)
        Me.Panel3.Controls.Add(Me.TextBox7)
        Me.Panel3.Controls.Add(Me.B21_tb)
        Me.Panel3.Controls.Add(Me.B20_tb)
        Me.Panel3.Controls.Add(Me.B19_tb)
        Me.Panel3.Controls.Add(Me.B18_tb)
        Me.Panel3.Controls.Add(Me.B17_tb)
        Me.Panel3.Controls.Add(Me.B16_tb)
        Me.Panel3.Controls.Add(Me.B15_tb)
        Me.Panel3.Controls.Add(Me.B14_tb)
        Me.Panel3.Controls.Add(Me.B13_tb)
        Me.Panel3.Controls.Add(Me.B12_tb)
        Me.Panel3.Controls.Add(Me.B11_tb)
        Me.Panel3.Controls.Add(Me.B10_tb)
        Me.Panel3.Controls.Add(Me.B09_tb)
        Me.Panel3.Controls.Add(Me.B08_tb)
        Me.Panel3.Controls.Add(Me.B07_tb)
        Me.Panel3.Controls.Add(Me.B06_tb)
        Me.Panel3.Controls.Add(Me.B05_tb)
        Me.Panel3.Controls.Add(Me.B04_tb)
        Me.Panel3.Controls.Add(Me.B03_tb)
        Me.Panel3.Controls.Add(Me.B02_tb)
        Me.Panel3.Controls.Add(Me.B01_tb)
        Me.Panel3.Controls.Add(Me.A01_lb)
        Me.Panel3.Location = New Point(3, 28)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New Size(643, 613)
        Me.Panel3.TabIndex = 1367
        '
        'B46_tb
        '
        Me.B46_tb.BackColor = Color.LightGray
        Me.B46_tb.BorderStyle = BorderStyle.None
        Me.B46_tb.Enabled = False
        Me.B46_tb.Location = New Point(10, 487)
        Me.B46_tb.Name = "B46_tb"
        Me.B46_tb.Size = New Size(90, 16)
        Me.B46_tb.TabIndex = 1805
        Me.B46_tb.Text = "pertama ini." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'B45_tb
        '
        Me.B45_tb.BackColor = Color.LightGray
        Me.B45_tb.BorderStyle = BorderStyle.None
        Me.B45_tb.Enabled = False
        Me.B45_tb.Location = New Point(340, 465)
        Me.B45_tb.Name = "B45_tb"
        Me.B45_tb.Size = New Size(299, 16)
        Me.B45_tb.TabIndex = 1804
        Me.B45_tb.Text = "hari sejak ditandatangani berita acara serah terima " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'B44_tb
        '
        Me.B44_tb.BackColor = Color.LightGray
        Me.B44_tb.BorderStyle = BorderStyle.None
        Me.B44_tb.ForeColor = Color.Red
        Me.B44_tb.Location = New Point(297, 465)
        Me.B44_tb.Name = "B44_tb"
        Me.B44_tb.Size = New Size(44, 16)
        Me.B44_tb.TabIndex = 1803
        Me.B44_tb.Text = "180"
        Me.B44_tb.TextAlign = HorizontalAlignment.Center
        '
        'B43_tb
        '
        Me.B43_tb.BackColor = Color.LightGray
        Me.B43_tb.BorderStyle = BorderStyle.None
        Me.B43_tb.ForeColor = Color.Red
        Me.B43_tb.Location = New Point(352, 586)
        Me.B43_tb.Name = "B43_tb"
        Me.B43_tb.Size = New Size(287, 16)
        Me.B43_tb.TabIndex = 1802
        Me.B43_tb.Text = "PT. EXAMPLE CONTRACTOR"
        '
        'B42_tb
        '
        Me.B42_tb.BackColor = Color.LightGray
        Me.B42_tb.BorderStyle = BorderStyle.None
        Me.B42_tb.ForeColor = Color.Red
        Me.B42_tb.Location = New Point(10, 586)
        Me.B42_tb.Name = "B42_tb"
        Me.B42_tb.Size = New Size(316, 16)
        Me.B42_tb.TabIndex = 1801
        Me.B42_tb.Text = "PT. EXAMPLE CLIENT"
        '
        'B40_tb
        '
        Me.B40_tb.BackColor = Color.LightGray
        Me.B40_tb.BorderStyle = BorderStyle.None
        Me.B40_tb.Enabled = False
        Me.B40_tb.Location = New Point(10, 564)
        Me.B40_tb.Name = "B40_tb"
        Me.B40_tb.Size = New Size(206, 16)
        Me.B40_tb.TabIndex = 1800
        Me.B40_tb.Text = "Pihak Kesatu (I)"
        Me.B40_tb.TextAlign = HorizontalAlignment.Center
        '
        'B41_tb
        '
        Me.B41_tb.BackColor = Color.LightGray
        Me.B41_tb.BorderStyle = BorderStyle.None
        Me.B41_tb.Enabled = False
        Me.B41_tb.Location = New Point(352, 564)
        Me.B41_tb.Name = "B41_tb"
        Me.B41_tb.Size = New Size(206, 16)
        Me.B41_tb.TabIndex = 1799
        Me.B41_tb.Text = "Pihak Kedua (II)"
        Me.B41_tb.TextAlign = HorizontalAlignment.Center
        '
        'B39_tb
        '
        Me.B39_tb.BackColor = Color.LightGray
        Me.B39_tb.BorderStyle = BorderStyle.None
        Me.B39_tb.Enabled = False
        Me.B39_tb.Location = New Point(433, 542)
        Me.B39_tb.Name = "B39_tb"
        Me.B39_tb.Size = New Size(206, 16)
        Me.B39_tb.TabIndex = 1798
        Me.B39_tb.Text = "Yang Melakukan Pekerjaan,"
        Me.B39_tb.TextAlign = HorizontalAlignment.Center
        '
        'B38_tb
        '
        Me.B38_tb.BackColor = Color.LightGray
        Me.B38_tb.BorderStyle = BorderStyle.None
        Me.B38_tb.ForeColor = Color.Red
        Me.B38_tb.Location = New Point(595, 520)
        Me.B38_tb.Name = "B38_tb"
        Me.B38_tb.Size = New Size(44, 16)
        Me.B38_tb.TabIndex = 1797
        Me.B38_tb.Text = "2022"
        Me.B38_tb.TextAlign = HorizontalAlignment.Center
        '
        'B37_tb
        '
        Me.B37_tb.BackColor = Color.LightGray
        Me.B37_tb.BorderStyle = BorderStyle.None
        Me.B37_tb.ForeColor = Color.Red
        Me.B37_tb.Location = New Point(552, 520)
        Me.B37_tb.Name = "B37_tb"
        Me.B37_tb.Size = New Size(44, 16)
        Me.B37_tb.TabIndex = 1796
        Me.B37_tb.Text = "Nov"
        Me.B37_tb.TextAlign = HorizontalAlignment.Center
        '
        'B36_tb
        '
        Me.B36_tb.BackColor = Color.LightGray
        Me.B36_tb.BorderStyle = BorderStyle.None
        Me.B36_tb.ForeColor = Color.Red
        Me.B36_tb.Location = New Point(522, 520)
        Me.B36_tb.Name = "B36_tb"
        Me.B36_tb.Size = New Size(31, 16)
        Me.B36_tb.TabIndex = 1795
        Me.B36_tb.Text = "7"
        Me.B36_tb.TextAlign = HorizontalAlignment.Center
        '
        'B35_tb
        '
        Me.B35_tb.BackColor = Color.LightGray
        Me.B35_tb.BorderStyle = BorderStyle.None
        Me.B35_tb.ForeColor = Color.Red
        Me.B35_tb.Location = New Point(433, 520)
        Me.B35_tb.Name = "B35_tb"
        Me.B35_tb.Size = New Size(90, 16)
        Me.B35_tb.TabIndex = 1794
        Me.B35_tb.Text = "Majalengka"
        Me.B35_tb.TextAlign = HorizontalAlignment.Center
        '
        'B34_tb
        '
        Me.B34_tb.BackColor = Color.LightGray
        Me.B34_tb.BorderStyle = BorderStyle.None
        Me.B34_tb.Enabled = False
        Me.B34_tb.Location = New Point(10, 511)
        Me.B34_tb.Name = "B34_tb"
        Me.B34_tb.Size = New Size(252, 16)
        Me.B34_tb.TabIndex = 1793
        Me.B34_tb.Text = "Demikian Berita Acara ini dibuat."
        '
        'B33_tb
        '
        Me.B33_tb.BackColor = Color.LightGray
        Me.B33_tb.BorderStyle = BorderStyle.None
        Me.B33_tb.Enabled = False
        Me.B33_tb.Location = New Point(10, 465)
        Me.B33_tb.Name = "B33_tb"
        Me.B33_tb.Size = New Size(288, 16)
        Me.B33_tb.TabIndex = 1792
        Me.B33_tb.Text = "Pihak kedua (II) memberikan masa garansi selama" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'B32_tb
        '
        Me.B32_tb.BackColor = Color.LightGray
        Me.B32_tb.BorderStyle = BorderStyle.None
        Me.B32_tb.Enabled = False
        Me.B32_tb.Location = New Point(10, 427)
        Me.B32_tb.Multiline = True
        Me.B32_tb.Name = "B32_tb"
        Me.B32_tb.Size = New Size(629, 39)
        Me.B32_tb.TabIndex = 1791
        Me.B32_tb.Text = "Pihak kesatu (I) telah memeriksa hasil pekerjaan Pihak kedua (II)  yang telah sele" & "sai dikerjakan sesuai dengan kontrak."
        '
        'B29_tb
        '
        Me.B29_tb.BackColor = Color.LightGray
        Me.B29_tb.BorderStyle = BorderStyle.None
        Me.B29_tb.ForeColor = Color.Red
        Me.B29_tb.Location = New Point(261, 352)
        Me.B29_tb.Name = "B29_tb"
        Me.B29_tb.Size = New Size(44, 16)
        Me.B29_tb.TabIndex = 1790
        Me.B29_tb.Text = "2022"
        Me.B29_tb.TextAlign = HorizontalAlignment.Center
        '
        'B28_tb
        '
        Me.B28_tb.BackColor = Color.LightGray
        Me.B28_tb.BorderStyle = BorderStyle.None
        Me.B28_tb.ForeColor = Color.Red
        Me.B28_tb.Location = New Point(218, 352)
        Me.B28_tb.Name = "B28_tb"
        Me.B28_tb.Size = New Size(44, 16)
        Me.B28_tb.TabIndex = 1789
        Me.B28_tb.Text = "Nov"
        Me.B28_tb.TextAlign = HorizontalAlignment.Center
        '
        'B27_tb
        '
        Me.B27_tb.BackColor = Color.LightGray
        Me.B27_tb.BorderStyle = BorderStyle.None
        Me.B27_tb.ForeColor = Color.Red
        Me.B27_tb.Location = New Point(188, 352)
        Me.B27_tb.Name = "B27_tb"
        Me.B27_tb.Size = New Size(31, 16)
        Me.B27_tb.TabIndex = 1788
        Me.B27_tb.Text = "7"
        Me.B27_tb.TextAlign = HorizontalAlignment.Center
        '
        'B26_tb
        '
        Me.B26_tb.BackColor = Color.LightGray
        Me.B26_tb.BorderStyle = BorderStyle.None
        Me.B26_tb.ForeColor = Color.Red
        Me.B26_tb.Location = New Point(261, 330)
        Me.B26_tb.Name = "B26_tb"
        Me.B26_tb.Size = New Size(44, 16)
        Me.B26_tb.TabIndex = 1787
        Me.B26_tb.Text = "2022"
        Me.B26_tb.TextAlign = HorizontalAlignment.Center
        '
        'B25_tb
        '
        Me.B25_tb.BackColor = Color.LightGray
        Me.B25_tb.BorderStyle = BorderStyle.None
        Me.B25_tb.ForeColor = Color.Red
        Me.B25_tb.Location = New Point(218, 330)
        Me.B25_tb.Name = "B25_tb"
        Me.B25_tb.Size = New Size(44, 16)
        Me.B25_tb.TabIndex = 1786
        Me.B25_tb.Text = "Nov"
        Me.B25_tb.TextAlign = HorizontalAlignment.Center
        '
        'B24_tb
        '
        Me.B24_tb.BackColor = Color.LightGray
        Me.B24_tb.BorderStyle = BorderStyle.None
        Me.B24_tb.ForeColor = Color.Red
        Me.B24_tb.Location = New Point(188, 330)
        Me.B24_tb.Name = "B24_tb"
        Me.B24_tb.Size = New Size(31, 16)
        Me.B24_tb.TabIndex = 1785
        Me.B24_tb.Text = "7"
        Me.B24_tb.TextAlign = HorizontalAlignment.Center
        '
        'B31_tb
        '
        Me.B31_tb.BackColor = Color.LightGray
        Me.B31_tb.BorderStyle = BorderStyle.None
        Me.B31_tb.ForeColor = Color.Red
        Me.B31_tb.Location = New Point(188, 396)
        Me.B31_tb.Name = "B31_tb"
        Me.B31_tb.Size = New Size(451, 16)
        Me.B31_tb.TabIndex = 1784
        Me.B31_tb.Text = "Penagihan Invoice Pelunasan 95%"
        '
        'B23_tb
        '
        Me.B23_tb.BackColor = Color.LightGray
        Me.B23_tb.BorderStyle = BorderStyle.None
        Me.B23_tb.ForeColor = Color.Red
        Me.B23_tb.Location = New Point(188, 308)
        Me.B23_tb.Name = "B23_tb"
        Me.B23_tb.Size = New Size(451, 16)
        Me.B23_tb.TabIndex = 1783
        Me.B23_tb.Text = " Instalasi line di gedung 2"
        '
        'B22_tb
        '
        Me.B22_tb.BackColor = Color.LightGray
        Me.B22_tb.BorderStyle = BorderStyle.None
        Me.B22_tb.ForeColor = Color.Red
        Me.B22_tb.Location = New Point(188, 286)
        Me.B22_tb.Name = "B22_tb"
        Me.B22_tb.Size = New Size(451, 16)
        Me.B22_tb.TabIndex = 1782
        Me.B22_tb.Text = "VALMELOR-RENRAVEL-220220"
        '
        'B30_tb
        '
        Me.B30_tb.BackColor = Color.LightGray
        Me.B30_tb.BorderStyle = BorderStyle.None
        Me.B30_tb.ForeColor = Color.Red
        Me.B30_tb.Location = New Point(188, 374)
        Me.B30_tb.Name = "B30_tb"
        Me.B30_tb.Size = New Size(451, 16)
        Me.B30_tb.TabIndex = 1781
        Me.B30_tb.Text = "PT. EXAMPLE CLIENT"
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = Color.LightGray
        Me.TextBox12.BorderStyle = BorderStyle.None
        Me.TextBox12.Enabled = False
        Me.TextBox12.Location = New Point(172, 396)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New Size(17, 16)
        Me.TextBox12.TabIndex = 1780
        Me.TextBox12.Text = " : "
        Me.TextBox12.TextAlign = HorizontalAlignment.Center
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = Color.LightGray
        Me.TextBox11.BorderStyle = BorderStyle.None
        Me.TextBox11.Enabled = False
        Me.TextBox11.Location = New Point(172, 374)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New Size(17, 16)
        Me.TextBox11.TabIndex = 1779
        Me.TextBox11.Text = " : "
        Me.TextBox11.TextAlign = HorizontalAlignment.Center
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = Color.LightGray
        Me.TextBox10.BorderStyle = BorderStyle.None
        Me.TextBox10.Enabled = False
        Me.TextBox10.Location = New Point(172, 352)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New Size(17, 16)
        Me.TextBox10.TabIndex = 1778
        Me.TextBox10.Text = " : "
        Me.TextBox10.TextAlign = HorizontalAlignment.Center
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = Color.LightGray
        Me.TextBox9.BorderStyle = BorderStyle.None
        Me.TextBox9.Enabled = False
        Me.TextBox9.Location = New Point(172, 330)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New Size(17, 16)
        Me.TextBox9.TabIndex = 1777
        Me.TextBox9.Text = " : "
        Me.TextBox9.TextAlign = HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = Color.LightGray
        Me.TextBox8.BorderStyle = BorderStyle.None
        Me.TextBox8.Enabled = False
        Me.TextBox8.Location = New Point(172, 308)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New Size(17, 16)
        Me.TextBox8.TabIndex = 1776
        Me.TextBox8.Text = " : "
        Me.TextBox8.TextAlign = HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = Color.LightGray
        Me.TextBox7.BorderStyle = BorderStyle.None
        Me.TextBox7.Enabled = False
        Me.TextBox7.Location = New Point(172, 286)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New Size(17, 16)
        Me.TextBox7.TabIndex = 1775
        Me.TextBox7.Text = " : "
        Me.TextBox7.TextAlign = HorizontalAlignment.Center
        '
        'B21_tb
        '
        Me.B21_tb.BackColor = Color.LightGray
        Me.B21_tb.BorderStyle = BorderStyle.None
        Me.B21_tb.Enabled = False
        Me.B21_tb.Location = New Point(10, 396)
        Me.B21_tb.Name = "B21_tb"
        Me.B21_tb.Size = New Size(163, 16)
        Me.B21_tb.TabIndex = 1774
        Me.B21_tb.Text = "Tujuan"
        '
        'B20_tb
        '
        Me.B20_tb.BackColor = Color.LightGray
        Me.B20_tb.BorderStyle = BorderStyle.None
        Me.B20_tb.Enabled = False
        Me.B20_tb.Location = New Point(10, 374)
        Me.B20_tb.Name = "B20_tb"
        Me.B20_tb.Size = New Size(163, 16)
        Me.B20_tb.TabIndex = 1773
        Me.B20_tb.Text = "Lokasi Pekerjaan"
        '
        'B19_tb
        '
        Me.B19_tb.BackColor = Color.LightGray
        Me.B19_tb.BorderStyle = BorderStyle.None
        Me.B19_tb.Enabled = False
        Me.B19_tb.Location = New Point(10, 352)
        Me.B19_tb.Name = "B19_tb"
        Me.B19_tb.Size = New Size(163, 16)
        Me.B19_tb.TabIndex = 1772
        Me.B19_tb.Text = "Batas Akhir Masa Garansi"
        '
        'B18_tb
        '
        Me.B18_tb.BackColor = Color.LightGray
        Me.B18_tb.BorderStyle = BorderStyle.None
        Me.B18_tb.Enabled = False
        Me.B18_tb.Location = New Point(10, 330)
        Me.B18_tb.Name = "B18_tb"
        Me.B18_tb.Size = New Size(163, 16)
        Me.B18_tb.TabIndex = 1771
        Me.B18_tb.Text = "Tanggal Selesai Pekerjaan"
        '
        'B17_tb
        '
        Me.B17_tb.BackColor = Color.LightGray
        Me.B17_tb.BorderStyle = BorderStyle.None
        Me.B17_tb.Enabled = False
        Me.B17_tb.Location = New Point(10, 308)
        Me.B17_tb.Name = "B17_tb"
        Me.B17_tb.Size = New Size(163, 16)
        Me.B17_tb.TabIndex = 1770
        Me.B17_tb.Text = "Uraian Pekerjaan"
        '
        'B16_tb
        '
        Me.B16_tb.BackColor = Color.LightGray
        Me.B16_tb.BorderStyle = BorderStyle.None
        Me.B16_tb.Enabled = False
        Me.B16_tb.Location = New Point(10, 286)
        Me.B16_tb.Name = "B16_tb"
        Me.B16_tb.Size = New Size(163, 16)
        Me.B16_tb.TabIndex = 1769
        Me.B16_tb.Text = "No Kontrak"
        '
        'B15_tb
        '
        Me.B15_tb.BackColor = Color.LightGray
        Me.B15_tb.BorderStyle = BorderStyle.None
        Me.B15_tb.Enabled = False
        Me.B15_tb.Location = New Point(10, 257)
        Me.B15_tb.Name = "B15_tb"
        Me.B15_tb.Size = New Size(396, 16)
        Me.B15_tb.TabIndex = 1768
        Me.B15_tb.Text = "Yang selanjutnya disebut sebagai Pihak Kedua (II)"
        Me.B15_tb.TextAlign = HorizontalAlignment.Center
        '
        'B14_tb
        '
        Me.B14_tb.BackColor = Color.LightGray
        Me.B14_tb.BorderStyle = BorderStyle.None
        Me.B14_tb.ForeColor = Color.Red
        Me.B14_tb.Location = New Point(140, 203)
        Me.B14_tb.Multiline = True
        Me.B14_tb.Name = "B14_tb"
        Me.B14_tb.Size = New Size(499, 47)
        Me.B14_tb.TabIndex = 1767
        Me.B14_tb.Text = "Jl. Sample Raya No. 1, Example Business Park, Example City"
        '
        'B13_tb
        '
        Me.B13_tb.BackColor = Color.LightGray
        Me.B13_tb.BorderStyle = BorderStyle.None
        Me.B13_tb.Enabled = False
        Me.B13_tb.Location = New Point(10, 203)
        Me.B13_tb.Name = "B13_tb"
        Me.B13_tb.Size = New Size(131, 16)
        Me.B13_tb.TabIndex = 1766
        Me.B13_tb.Text = "Alamat perusahaan : "
        Me.B13_tb.TextAlign = HorizontalAlignment.Right
        '
        'B12_tb
        '
        Me.B12_tb.BackColor = Color.LightGray
        Me.B12_tb.BorderStyle = BorderStyle.None
        Me.B12_tb.ForeColor = Color.Red
        Me.B12_tb.Location = New Point(140, 174)
        Me.B12_tb.Name = "B12_tb"
        Me.B12_tb.Size = New Size(499, 16)
        Me.B12_tb.TabIndex = 1765
        Me.B12_tb.Text = "PT. EXAMPLE CONTRACTOR"
        '
        'B11_tb
        '
        Me.B11_tb.BackColor = Color.LightGray
        Me.B11_tb.BorderStyle = BorderStyle.None
        Me.B11_tb.Enabled = False
        Me.B11_tb.Location = New Point(10, 174)
        Me.B11_tb.Name = "B11_tb"
        Me.B11_tb.Size = New Size(131, 16)
        Me.B11_tb.TabIndex = 1764
        Me.B11_tb.Text = "Perusahaan : "
        Me.B11_tb.TextAlign = HorizontalAlignment.Right
        '
        'B10_tb
        '
        Me.B10_tb.BackColor = Color.LightGray
        Me.B10_tb.BorderStyle = BorderStyle.None
        Me.B10_tb.Enabled = False
        Me.B10_tb.Location = New Point(10, 145)
        Me.B10_tb.Name = "B10_tb"
        Me.B10_tb.Size = New Size(396, 16)
        Me.B10_tb.TabIndex = 1763
        Me.B10_tb.Text = "Yang selanjutnya disebut sebagai Pihak Kesatu (I)"
        Me.B10_tb.TextAlign = HorizontalAlignment.Center
        '
        'B09_tb
        '
        Me.B09_tb.BackColor = Color.LightGray
        Me.B09_tb.BorderStyle = BorderStyle.None
        Me.B09_tb.ForeColor = Color.Red
        Me.B09_tb.Location = New Point(140, 91)
        Me.B09_tb.Multiline = True
        Me.B09_tb.Name = "B09_tb"
        Me.B09_tb.Size = New Size(499, 47)
        Me.B09_tb.TabIndex = 1762
        Me.B09_tb.Text = "Jl. Example Street No. 2, Sample Town"
        '
        'B08_tb
        '
        Me.B08_tb.BackColor = Color.LightGray
        Me.B08_tb.BorderStyle = BorderStyle.None
        Me.B08_tb.Enabled = False
        Me.B08_tb.Location = New Point(10, 91)
        Me.B08_tb.Name = "B08_tb"
        Me.B08_tb.Size = New Size(131, 16)
        Me.B08_tb.TabIndex = 1761
        Me.B08_tb.Text = "Alamat perusahaan : "
        Me.B08_tb.TextAlign = HorizontalAlignment.Right
        '
        'B07_tb
        '
        Me.B07_tb.BackColor = Color.LightGray
        Me.B07_tb.BorderStyle = BorderStyle.None
        Me.B07_tb.ForeColor = Color.Red
        Me.B07_tb.Location = New Point(140, 62)
        Me.B07_tb.Name = "B07_tb"
        Me.B07_tb.Size = New Size(499, 16)
        Me.B07_tb.TabIndex = 1760
        Me.B07_tb.Text = "PT. EXAMPLE CLIENT"
        '
        'B06_tb
        '
        Me.B06_tb.BackColor = Color.LightGray
        Me.B06_tb.BorderStyle = BorderStyle.None
        Me.B06_tb.Enabled = False
        Me.B06_tb.Location = New Point(10, 62)
        Me.B06_tb.Name = "B06_tb"
        Me.B06_tb.Size = New Size(131, 16)
        Me.B06_tb.TabIndex = 1759
        Me.B06_tb.Text = "Perusahaan : "
        Me.B06_tb.TextAlign = HorizontalAlignment.Right
        '
        'B05_tb
        '
        Me.B05_tb.BackColor = Color.LightGray
        Me.B05_tb.BorderStyle = BorderStyle.None
        Me.B05_tb.Enabled = False
        Me.B05_tb.Location = New Point(215, 33)
        Me.B05_tb.Name = "B05_tb"
        Me.B05_tb.Size = New Size(424, 16)
        Me.B05_tb.TabIndex = 1758
        Me.B05_tb.Text = ", telah diterbitkan berita acara pekerjaan antara kami yang diwakilkan :"
        Me.B05_tb.TextAlign = HorizontalAlignment.Center
        '
        'B04_tb
        '
        Me.B04_tb.BackColor = Color.LightGray
        Me.B04_tb.BorderStyle = BorderStyle.None
        Me.B04_tb.ForeColor = Color.Red
        Me.B04_tb.Location = New Point(172, 33)
        Me.B04_tb.Name = "B04_tb"
        Me.B04_tb.Size = New Size(44, 16)
        Me.B04_tb.TabIndex = 1757
        Me.B04_tb.Text = "2022"
        Me.B04_tb.TextAlign = HorizontalAlignment.Center
        '
        'B03_tb
        '
        Me.B03_tb.BackColor = Color.LightGray
        Me.B03_tb.BorderStyle = BorderStyle.None
        Me.B03_tb.ForeColor = Color.Red
        Me.B03_tb.Location = New Point(129, 33)
        Me.B03_tb.Name = "B03_tb"
        Me.B03_tb.Size = New Size(44, 16)
        Me.B03_tb.TabIndex = 1756
        Me.B03_tb.Text = "Nov"
        Me.B03_tb.TextAlign = HorizontalAlignment.Center
        '
        'B02_tb
        '
        Me.B02_tb.BackColor = Color.LightGray
        Me.B02_tb.BorderStyle = BorderStyle.None
        Me.B02_tb.ForeColor = Color.Red
        Me.B02_tb.Location = New Point(99, 33)
        Me.B02_tb.Name = "B02_tb"
        Me.B02_tb.Size = New Size(31, 16)
        Me.B02_tb.TabIndex = 1755
        Me.B02_tb.Text = "7"
        Me.B02_tb.TextAlign = HorizontalAlignment.Center
        '
        'B01_tb
        '
        Me.B01_tb.BackColor = Color.LightGray
        Me.B01_tb.BorderStyle = BorderStyle.None
        Me.B01_tb.Enabled = False
        Me.B01_tb.Location = New Point(10, 33)
        Me.B01_tb.Name = "B01_tb"
        Me.B01_tb.Size = New Size(90, 16)
        Me.B01_tb.TabIndex = 1754
        Me.B01_tb.Text = "Pada hari ini ,"
        Me.B01_tb.TextAlign = HorizontalAlignment.Center
        '
        'A01_lb
        '
        Me.A01_lb.AutoSize = True
        Me.A01_lb.BackColor = Color.LightGray
        Me.A01_lb.Font = New Font("微軟正黑體", 14.25!, FontStyle.Underline, GraphicsUnit.Point, CType(136, Byte))
        Me.A01_lb.Location = New Point(140, 1)
        Me.A01_lb.Name = "A01_lb"
        Me.A01_lb.Size = New Size(374, 24)
        Me.A01_lb.TabIndex = 1753
        Me.A01_lb.Text = "BERITA ACARA SERAH TERIMA PERTAMA"
        Me.A01_lb.TextAlign = ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New Point(5, 7)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New Size(67, 16)
        Me.Label55.TabIndex = 1375
        Me.Label55.Text = "報告轉移單"
        '
        'CanceL2_bt
        '
        Me.CanceL2_bt.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Me.CanceL2_bt.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(128))
        Me.CanceL2_bt.Font = New Font("微軟正黑體", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(136, Byte))
        Me.CanceL2_bt.ForeColor = Color.Black
        Me.CanceL2_bt.Location = New Point(618, 2)
        Me.CanceL2_bt.Name = "CanceL2_bt"
        Me.CanceL2_bt.Size = New Size(26, 26)
        Me.CanceL2_bt.TabIndex = 1374
        Me.CanceL2_bt.Text = "X"
        Me.CanceL2_bt.UseVisualStyleBackColor = False
        '
        '縮放2_bt
        '
        Me.縮放2_bt.BackgroundImage = My.Resources.Resources.ZOOM01
        Me.縮放2_bt.BackgroundImageLayout = ImageLayout.Zoom
        Me.縮放2_bt.Font = New Font("微軟正黑體", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(136, Byte))
        Me.縮放2_bt.ForeColor = Color.Blue
        Me.縮放2_bt.Location = New Point(193, 26)
        Me.縮放2_bt.Name = "縮放2_bt"
        Me.縮放2_bt.Size = New Size(39, 26)
        Me.縮放2_bt.TabIndex = 1777
        Me.縮放2_bt.UseVisualStyleBackColor = True
        '
        '報告移交_bt
        '
        Me.報告移交_bt.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.報告移交_bt.BackgroundImage = My.Resources.Resources.reports
        Me.報告移交_bt.BackgroundImageLayout = ImageLayout.Zoom
        Me.報告移交_bt.ForeColor = Color.Green
        Me.報告移交_bt.Location = New Point(1091, 282)
        Me.報告移交_bt.Name = "報告移交_bt"
        Me.報告移交_bt.Size = New Size(83, 48)
        Me.報告移交_bt.TabIndex = 1775
        Me.報告移交_bt.UseVisualStyleBackColor = True
        '
        '列印_bt
        '
        Me.列印_bt.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.列印_bt.BackgroundImage = My.Resources.Resources.print
        Me.列印_bt.BackgroundImageLayout = ImageLayout.Zoom
        Me.列印_bt.ForeColor = Color.Green
        Me.列印_bt.Location = New Point(1175, 282)
        Me.列印_bt.Name = "列印_bt"
        Me.列印_bt.Size = New Size(83, 48)
        Me.列印_bt.TabIndex = 1770
        Me.列印_bt.UseVisualStyleBackColor = True
        '
        '刪除_bt
        '
        Me.刪除_bt.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.刪除_bt.BackgroundImage = My.Resources.Resources.GarbageEmpty
        Me.刪除_bt.BackgroundImageLayout = ImageLayout.Zoom
        Me.刪除_bt.ForeColor = Color.Red
        Me.刪除_bt.Location = New Point(1259, 282)
        Me.刪除_bt.Name = "刪除_bt"
        Me.刪除_bt.Size = New Size(83, 48)
        Me.刪除_bt.TabIndex = 1769
        Me.刪除_bt.UseVisualStyleBackColor = True
        '
        '存檔_bt
        '
        Me.存檔_bt.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.存檔_bt.BackgroundImage = My.Resources.Resources.SAVER
        Me.存檔_bt.BackgroundImageLayout = ImageLayout.Zoom
        Me.存檔_bt.ForeColor = Color.Green
        Me.存檔_bt.Location = New Point(1007, 282)
        Me.存檔_bt.Name = "存檔_bt"
        Me.存檔_bt.Size = New Size(83, 48)
        Me.存檔_bt.TabIndex = 1768
        Me.存檔_bt.UseVisualStyleBackColor = True
        '
        '開新的請款單_bt
        '
        Me.開新的請款單_bt.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.開新的請款單_bt.BackgroundImage = My.Resources.Resources.New_Folder
        Me.開新的請款單_bt.BackgroundImageLayout = ImageLayout.Zoom
        Me.開新的請款單_bt.ForeColor = Color.Blue
        Me.開新的請款單_bt.Location = New Point(923, 282)
        Me.開新的請款單_bt.Name = "開新的請款單_bt"
        Me.開新的請款單_bt.Size = New Size(83, 48)
        Me.開新的請款單_bt.TabIndex = 1767
        Me.開新的請款單_bt.UseVisualStyleBackColor = True
        '
        'SOP3_P
        '
        Me.SOP3_P.BackgroundImageLayout = ImageLayout.Stretch
        Me.SOP3_P.Location = New Point(245, 6)
        Me.SOP3_P.Name = "SOP3_P"
        Me.SOP3_P.Size = New Size(30, 30)
        Me.SOP3_P.TabIndex = 1706
        Me.SOP3_P.TabStop = False
        '
        'SOP4_P
        '
        Me.SOP4_P.BackgroundImageLayout = ImageLayout.Stretch
        Me.SOP4_P.Location = New Point(379, 6)
        Me.SOP4_P.Name = "SOP4_P"
        Me.SOP4_P.Size = New Size(30, 30)
        Me.SOP4_P.TabIndex = 1707
        Me.SOP4_P.TabStop = False
        '
        'SOP7_P
        '
        Me.SOP7_P.BackgroundImageLayout = ImageLayout.Stretch
        Me.SOP7_P.Location = New Point(798, 6)
        Me.SOP7_P.Name = "SOP7_P"
        Me.SOP7_P.Size = New Size(30, 30)
        Me.SOP7_P.TabIndex = 1710
        Me.SOP7_P.TabStop = False
        '
        'SOP5_P
        '
        Me.SOP5_P.BackgroundImageLayout = ImageLayout.Stretch
        Me.SOP5_P.Location = New Point(510, 6)
        Me.SOP5_P.Name = "SOP5_P"
        Me.SOP5_P.Size = New Size(30, 30)
        Me.SOP5_P.TabIndex = 1708
        Me.SOP5_P.TabStop = False
        '
        'SOP6_P
        '
        Me.SOP6_P.BackgroundImageLayout = ImageLayout.Stretch
        Me.SOP6_P.Location = New Point(665, 6)
        Me.SOP6_P.Name = "SOP6_P"
        Me.SOP6_P.Size = New Size(30, 30)
        Me.SOP6_P.TabIndex = 1709
        Me.SOP6_P.TabStop = False
        '
        '查詢_bt
        '
        Me.查詢_bt.BackgroundImage = My.Resources.Resources.下載
        Me.查詢_bt.BackgroundImageLayout = ImageLayout.Zoom
        Me.查詢_bt.Font = New Font("微軟正黑體", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(136, Byte))
        Me.查詢_bt.Location = New Point(194, 0)
        Me.查詢_bt.Name = "查詢_bt"
        Me.查詢_bt.Size = New Size(40, 26)
        Me.查詢_bt.TabIndex = 1425
        Me.查詢_bt.UseVisualStyleBackColor = True
        '
        '主頁_ch
        '
        Me.主頁_ch.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.主頁_ch.AutoSize = True
        Me.主頁_ch.Checked = True
        Me.主頁_ch.CheckState = CheckState.Checked
        Me.主頁_ch.Location = New Point(927, 415)
        Me.主頁_ch.Name = "主頁_ch"
        Me.主頁_ch.Size = New Size(50, 20)
        Me.主頁_ch.TabIndex = 1778
        Me.主頁_ch.Text = "主頁"
        Me.主頁_ch.UseVisualStyleBackColor = True
        '
        '請款單_ch
        '
        Me.請款單_ch.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.請款單_ch.AutoSize = True
        Me.請款單_ch.Checked = True
        Me.請款單_ch.CheckState = CheckState.Checked
        Me.請款單_ch.Location = New Point(1105, 415)
        Me.請款單_ch.Name = "請款單_ch"
        Me.請款單_ch.Size = New Size(62, 20)
        Me.請款單_ch.TabIndex = 1779
        Me.請款單_ch.Text = "請款單"
        Me.請款單_ch.UseVisualStyleBackColor = True
        '
        '新版_ch
        '
        Me.新版_ch.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Me.新版_ch.AutoSize = True
        Me.新版_ch.Checked = True
        Me.新版_ch.CheckState = CheckState.Checked
        Me.新版_ch.Location = New Point(1296, 415)
        Me.新版_ch.Name = "新版_ch"
        Me.新版_ch.Size = New Size(50, 20)
        Me.新版_ch.TabIndex = 1780
        Me.新版_ch.Text = "新版"
        Me.新版_ch.UseVisualStyleBackColor = True
        '
        '合約請款單
        '
        Me.AutoScaleDimensions = New SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(1349, 681)
        Me.Controls.Add(Me.視窗2_pl)
        Me.Controls.Add(Me.新版_ch)
        Me.Controls.Add(Me.請款單_ch)
        Me.Controls.Add(Me.主頁_ch)
        Me.Controls.Add(Me.合約_dgv)
        Me.Controls.Add(Me.縮放2_bt)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.報告移交_bt)
        Me.Controls.Add(Me.報告移交單_ch)
        Me.Controls.Add(Me.存檔_tb)
        Me.Controls.Add(Me.列印_bt)
        Me.Controls.Add(Me.刪除_bt)
        Me.Controls.Add(Me.存檔_bt)
        Me.Controls.Add(Me.開新的請款單_bt)
        Me.Controls.Add(Me.付款期限_cb)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label414)
        Me.Controls.Add(Me.申請日期_dtp)
        Me.Controls.Add(Me.請款金額_nud)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.請款總額_nud)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.稅金_nud)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.請款內容_tb)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.請款單號_tb)
        Me.Controls.Add(Me.比例_nud)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.其他意見_tb)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.請款單_dgv)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.BNUD5)
        Me.Controls.Add(Me.BNUD4)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.BNUD3)
        Me.Controls.Add(Me.BNUD2)
        Me.Controls.Add(Me.BNUD1)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.ANUD5)
        Me.Controls.Add(Me.ANUD4)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.ANUD3)
        Me.Controls.Add(Me.ANUD2)
        Me.Controls.Add(Me.ANUD1)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.SOP3_P)
        Me.Controls.Add(Me.SOP4_P)
        Me.Controls.Add(Me.SOP7_P)
        Me.Controls.Add(Me.SOP5_P)
        Me.Controls.Add(Me.SOP6_P)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.附錄編號_tb)
        Me.Controls.Add(Me.合約附錄_dgv)
        Me.Controls.Add(Me.NUD6)
        Me.Controls.Add(Me.NUD5)
        Me.Controls.Add(Me.NUD4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.明細選項_bt)
        Me.Controls.Add(Me.刪除資料_bt)
        Me.Controls.Add(Me.新增資料_bt)
        Me.Controls.Add(Me.金額6_und)
        Me.Controls.Add(Me.工程款6_nud)
        Me.Controls.Add(Me.NUD2)
        Me.Controls.Add(Me.NUD1)
        Me.Controls.Add(Me.NUD3)
        Me.Controls.Add(Me.金額5_und)
        Me.Controls.Add(Me.金額4_und)
        Me.Controls.Add(Me.金額3_und)
        Me.Controls.Add(Me.金額2_und)
        Me.Controls.Add(Me.金額1_und)
        Me.Controls.Add(Me.工程款5_nud)
        Me.Controls.Add(Me.工程款4_nud)
        Me.Controls.Add(Me.工程款3_nud)
        Me.Controls.Add(Me.工程款1_nud)
        Me.Controls.Add(Me.工程款2_nud)
        Me.Controls.Add(Me.稅額顯示_lb)
        Me.Controls.Add(Me.CH2)
        Me.Controls.Add(Me.CH1)
        Me.Controls.Add(Me.Label386)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TabControl2)
        Me.Controls.Add(Me.Label388)
        Me.Controls.Add(Me.Label387)
        Me.Controls.Add(Me.Label390)
        Me.Controls.Add(Me.Label389)
        Me.Controls.Add(Me.Label372)
        Me.Controls.Add(Me.客戶名稱_tb)
        Me.Controls.Add(Me.Label375)
        Me.Controls.Add(Me.工程名稱_中_tb)
        Me.Controls.Add(Me.工程名稱_英_tb)
        Me.Controls.Add(Me.Label378)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.合約編號_tb)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.合約編號1_cb)
        Me.Controls.Add(Me.查詢_bt)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.關鍵字搜尋_tb)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.請款期數_cb)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.主頁明細_ch)
        Me.Font = New Font("微軟正黑體", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(136, Byte))
        Me.Margin = New Padding(3, 4, 3, 4)
        Me.Name = "合約請款單"
        Me.Text = "合約請款單"
        CType(Me.合約_dgv, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.金額6_und, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.工程款6_nud, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD3, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.金額5_und, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.金額4_und, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.金額3_und, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.金額2_und, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.金額1_und, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.工程款5_nud, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.工程款4_nud, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.工程款3_nud, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.工程款1_nud, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.工程款2_nud, ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        CType(Me.第1期_dgv, ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        CType(Me.第2期_dgv, ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        CType(Me.第3期_dgv, ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        CType(Me.第4期_dgv, ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        CType(Me.第5期_dgv, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.合約附錄_dgv, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD6, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD5, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD4, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ANUD3, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ANUD2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ANUD1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ANUD5, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ANUD4, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BNUD5, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BNUD4, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BNUD3, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BNUD2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BNUD1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.請款單_dgv, ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.J2_PB, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JCS_PB, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.報價總表_dgv, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.比例_nud, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.稅金_nud, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.請款總額_nud, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.請款金額_nud, ComponentModel.ISupportInitialize).EndInit()
        Me.視窗2_pl.ResumeLayout(False)
        Me.視窗2_pl.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.SOP3_P, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SOP4_P, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SOP7_P, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SOP5_P, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SOP6_P, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
