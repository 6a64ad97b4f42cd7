Partial Class 採購單歷史檔案
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.驗證碼1_tb = New System.Windows.Forms.TextBox()
        Me.尋價日期_tb = New System.Windows.Forms.TextBox()
        Me.詢價員_tb = New System.Windows.Forms.TextBox()
        Me.核對日期_tb = New System.Windows.Forms.TextBox()
        Me.核對員_tb = New System.Windows.Forms.TextBox()
        Me.稅金比_tb = New System.Windows.Forms.TextBox()
        Me.稅金金額_tb = New System.Windows.Forms.TextBox()
        Me.稅金計算_ch = New System.Windows.Forms.CheckBox()
        Me.折扣金額_tb = New System.Windows.Forms.TextBox()
        Me.折扣比_tb = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.傳真_tb = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.圖片編碼_tb = New System.Windows.Forms.TextBox()
        Me.驗證碼_tb = New System.Windows.Forms.TextBox()
        Me.圖片編碼_lb = New System.Windows.Forms.Label()
        Me.驗證碼_lb = New System.Windows.Forms.Label()
        Me.簽名檔2_pb = New System.Windows.Forms.PictureBox()
        Me.已作廢_lb = New System.Windows.Forms.Label()
        Me.已作廢_dgv = New System.Windows.Forms.DataGridView()
        Me.總金額_tb = New System.Windows.Forms.TextBox()
        Me.總金額_lb = New System.Windows.Forms.Label()
        Me.供應商編碼_tb = New System.Windows.Forms.TextBox()
        Me.廠商_cb = New System.Windows.Forms.ComboBox()
        Me.明細_dgv = New System.Windows.Forms.DataGridView()
        Me.選擇公司_lb = New System.Windows.Forms.Label()
        Me.選擇公司_cb = New System.Windows.Forms.ComboBox()
        Me.需求日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.使用地點_tb = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.採購單號_tb = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.電話_tb = New System.Windows.Forms.TextBox()
        Me.地址_tb = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.郵件_tb = New System.Windows.Forms.TextBox()
        Me.已核准_lb = New System.Windows.Forms.Label()
        Me.已核准_dgv = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.QRCode_pb = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.重新整理_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.物料圖檔_pb = New System.Windows.Forms.PictureBox()
        Me.確認列印_bt = New System.Windows.Forms.Button()
        Me.語言_dgv = New System.Windows.Forms.DataGridView()
        Me.QRCode2_pb = New System.Windows.Forms.PictureBox()
        Me.一級簽核_lb = New System.Windows.Forms.Label()
        Me.二級簽核_lb = New System.Windows.Forms.Label()
        Me.簽名檔1_pb = New System.Windows.Forms.PictureBox()
        Me.審核日期1_tb = New System.Windows.Forms.TextBox()
        Me.審核日期2_tb = New System.Windows.Forms.TextBox()
        Me.明細1_dgv = New System.Windows.Forms.DataGridView()
        Me.系統語言_cb = New System.Windows.Forms.ComboBox()
        Me.採購人員_tb = New System.Windows.Forms.TextBox()
        Me.採購日期_tb = New System.Windows.Forms.TextBox()
        Me.語轉扭_bt = New System.Windows.Forms.Button()
        Me.小間距1_ch = New System.Windows.Forms.CheckBox()
        Me.中間距1_ch = New System.Windows.Forms.CheckBox()
        Me.大間距1_ch = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.詳細資料2_ch = New System.Windows.Forms.CheckBox()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.簽名檔2_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.已作廢_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.明細_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.已核准_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QRCode_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.物料圖檔_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QRCode2_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.簽名檔1_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.明細1_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.重新整理_tsm})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.重新整理_tsm.Name = "重新整理_tsm"
        Me.重新整理_tsm.Text = "重新整理"
        Me.驗證碼1_tb.Location = New System.Drawing.Point(1148, 105)
        Me.驗證碼1_tb.Size = New System.Drawing.Size(90, 23)
        Me.驗證碼1_tb.Name = "驗證碼1_tb"
        Me.驗證碼1_tb.TabIndex = 0
        Me.尋價日期_tb.Location = New System.Drawing.Point(860, 105)
        Me.尋價日期_tb.Size = New System.Drawing.Size(90, 23)
        Me.尋價日期_tb.Name = "尋價日期_tb"
        Me.尋價日期_tb.TabIndex = 1
        Me.詢價員_tb.Location = New System.Drawing.Point(764, 105)
        Me.詢價員_tb.Size = New System.Drawing.Size(90, 23)
        Me.詢價員_tb.Name = "詢價員_tb"
        Me.詢價員_tb.TabIndex = 2
        Me.核對日期_tb.Location = New System.Drawing.Point(1052, 105)
        Me.核對日期_tb.Size = New System.Drawing.Size(90, 23)
        Me.核對日期_tb.Name = "核對日期_tb"
        Me.核對日期_tb.TabIndex = 3
        Me.核對員_tb.Location = New System.Drawing.Point(956, 105)
        Me.核對員_tb.Size = New System.Drawing.Size(90, 23)
        Me.核對員_tb.Name = "核對員_tb"
        Me.核對員_tb.TabIndex = 4
        Me.稅金比_tb.Location = New System.Drawing.Point(740, 580)
        Me.稅金比_tb.Size = New System.Drawing.Size(60, 23)
        Me.稅金比_tb.Name = "稅金比_tb"
        Me.稅金比_tb.TabIndex = 5
        Me.稅金金額_tb.Location = New System.Drawing.Point(806, 580)
        Me.稅金金額_tb.Size = New System.Drawing.Size(140, 23)
        Me.稅金金額_tb.Name = "稅金金額_tb"
        Me.稅金金額_tb.TabIndex = 6
        Me.稅金計算_ch.Location = New System.Drawing.Point(644, 580)
        Me.稅金計算_ch.Size = New System.Drawing.Size(90, 23)
        Me.稅金計算_ch.Name = "稅金計算_ch"
        Me.稅金計算_ch.TabIndex = 7
        Me.稅金計算_ch.Text = "稅金計算"
        Me.稅金計算_ch.UseVisualStyleBackColor = True
        Me.折扣金額_tb.Location = New System.Drawing.Point(442, 580)
        Me.折扣金額_tb.Size = New System.Drawing.Size(140, 23)
        Me.折扣金額_tb.Name = "折扣金額_tb"
        Me.折扣金額_tb.TabIndex = 8
        Me.折扣比_tb.Location = New System.Drawing.Point(376, 580)
        Me.折扣比_tb.Size = New System.Drawing.Size(60, 23)
        Me.折扣比_tb.Name = "折扣比_tb"
        Me.折扣比_tb.TabIndex = 9
        Me.Label12.Location = New System.Drawing.Point(588, 580)
        Me.Label12.Size = New System.Drawing.Size(50, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 10
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Text = "PPN %"
        Me.傳真_tb.Location = New System.Drawing.Point(376, 105)
        Me.傳真_tb.Size = New System.Drawing.Size(120, 23)
        Me.傳真_tb.Name = "傳真_tb"
        Me.傳真_tb.TabIndex = 11
        Me.Label11.Location = New System.Drawing.Point(320, 580)
        Me.Label11.Size = New System.Drawing.Size(50, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 12
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Text = "DISC %"
        Me.圖片編碼_tb.Location = New System.Drawing.Point(580, 40)
        Me.圖片編碼_tb.Size = New System.Drawing.Size(200, 23)
        Me.圖片編碼_tb.Name = "圖片編碼_tb"
        Me.圖片編碼_tb.TabIndex = 13
        Me.驗證碼_tb.Location = New System.Drawing.Point(580, 10)
        Me.驗證碼_tb.Size = New System.Drawing.Size(200, 23)
        Me.驗證碼_tb.Name = "驗證碼_tb"
        Me.驗證碼_tb.TabIndex = 14
        Me.圖片編碼_lb.Location = New System.Drawing.Point(490, 40)
        Me.圖片編碼_lb.Size = New System.Drawing.Size(90, 23)
        Me.圖片編碼_lb.Name = "圖片編碼_lb"
        Me.圖片編碼_lb.TabIndex = 15
        Me.圖片編碼_lb.Text = "圖片編碼"
        Me.圖片編碼_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.驗證碼_lb.Location = New System.Drawing.Point(490, 10)
        Me.驗證碼_lb.Size = New System.Drawing.Size(90, 23)
        Me.驗證碼_lb.Name = "驗證碼_lb"
        Me.驗證碼_lb.TabIndex = 16
        Me.驗證碼_lb.Text = "驗證碼"
        Me.驗證碼_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.簽名檔2_pb.Location = New System.Drawing.Point(170, 38)
        Me.簽名檔2_pb.Size = New System.Drawing.Size(150, 120)
        Me.簽名檔2_pb.Name = "簽名檔2_pb"
        Me.簽名檔2_pb.TabIndex = 17
        Me.簽名檔2_pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.已作廢_lb.Location = New System.Drawing.Point(10, 460)
        Me.已作廢_lb.Size = New System.Drawing.Size(300, 23)
        Me.已作廢_lb.Name = "已作廢_lb"
        Me.已作廢_lb.TabIndex = 18
        Me.已作廢_lb.Text = "已作廢"
        Me.已作廢_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.已作廢_dgv.Location = New System.Drawing.Point(10, 485)
        Me.已作廢_dgv.Size = New System.Drawing.Size(300, 400)
        Me.已作廢_dgv.Name = "已作廢_dgv"
        Me.已作廢_dgv.TabIndex = 19
        Me.已作廢_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.已作廢_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.已作廢_dgv.RowTemplate.Height = 24
        Me.已作廢_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.總金額_tb.Location = New System.Drawing.Point(1048, 580)
        Me.總金額_tb.Size = New System.Drawing.Size(140, 23)
        Me.總金額_tb.Name = "總金額_tb"
        Me.總金額_tb.TabIndex = 20
        Me.總金額_lb.Location = New System.Drawing.Point(952, 580)
        Me.總金額_lb.Size = New System.Drawing.Size(90, 23)
        Me.總金額_lb.Name = "總金額_lb"
        Me.總金額_lb.TabIndex = 21
        Me.總金額_lb.Text = "總金額"
        Me.總金額_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.供應商編碼_tb.Location = New System.Drawing.Point(576, 75)
        Me.供應商編碼_tb.Size = New System.Drawing.Size(100, 23)
        Me.供應商編碼_tb.Name = "供應商編碼_tb"
        Me.供應商編碼_tb.TabIndex = 22
        Me.廠商_cb.Location = New System.Drawing.Point(320, 75)
        Me.廠商_cb.Size = New System.Drawing.Size(250, 23)
        Me.廠商_cb.Name = "廠商_cb"
        Me.廠商_cb.TabIndex = 23
        Me.廠商_cb.FormattingEnabled = True
        Me.明細_dgv.Location = New System.Drawing.Point(320, 140)
        Me.明細_dgv.Size = New System.Drawing.Size(950, 430)
        Me.明細_dgv.Name = "明細_dgv"
        AddHandler Me.明細_dgv.DataBindingComplete, AddressOf 補圖片欄
        Me.明細_dgv.TabIndex = 24
        Me.明細_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.明細_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.明細_dgv.RowTemplate.Height = 24
        Me.明細_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.選擇公司_lb.Location = New System.Drawing.Point(320, 45)
        Me.選擇公司_lb.Size = New System.Drawing.Size(90, 23)
        Me.選擇公司_lb.Name = "選擇公司_lb"
        Me.選擇公司_lb.TabIndex = 25
        Me.選擇公司_lb.Text = "選擇公司"
        Me.選擇公司_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.選擇公司_cb.Location = New System.Drawing.Point(416, 45)
        Me.選擇公司_cb.Size = New System.Drawing.Size(220, 23)
        Me.選擇公司_cb.Name = "選擇公司_cb"
        Me.選擇公司_cb.TabIndex = 26
        Me.選擇公司_cb.FormattingEnabled = True
        Me.選擇公司_cb.Items.AddRange(New Object() {"Northwind Manufacturing", "Fabrikam Building Group"})
        Me.需求日期_dtp.Location = New System.Drawing.Point(980, 45)
        Me.需求日期_dtp.Size = New System.Drawing.Size(140, 23)
        Me.需求日期_dtp.Name = "需求日期_dtp"
        Me.需求日期_dtp.TabIndex = 27
        Me.Label8.Location = New System.Drawing.Point(904, 45)
        Me.Label8.Size = New System.Drawing.Size(70, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 28
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Text = "需求日期"
        Me.使用地點_tb.Location = New System.Drawing.Point(1202, 45)
        Me.使用地點_tb.Size = New System.Drawing.Size(200, 23)
        Me.使用地點_tb.Name = "使用地點_tb"
        Me.使用地點_tb.TabIndex = 29
        Me.Label5.Location = New System.Drawing.Point(1126, 45)
        Me.Label5.Size = New System.Drawing.Size(70, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 30
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Text = "使用地點"
        Me.採購單號_tb.Location = New System.Drawing.Point(718, 45)
        Me.採購單號_tb.Size = New System.Drawing.Size(180, 23)
        Me.採購單號_tb.Name = "採購單號_tb"
        Me.採購單號_tb.TabIndex = 31
        Me.Label2.Location = New System.Drawing.Point(642, 45)
        Me.Label2.Size = New System.Drawing.Size(70, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 32
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Text = "採購單號"
        Me.電話_tb.Location = New System.Drawing.Point(1100, 75)
        Me.電話_tb.Size = New System.Drawing.Size(120, 23)
        Me.電話_tb.Name = "電話_tb"
        Me.電話_tb.TabIndex = 33
        Me.地址_tb.Location = New System.Drawing.Point(738, 75)
        Me.地址_tb.Size = New System.Drawing.Size(300, 23)
        Me.地址_tb.Name = "地址_tb"
        Me.地址_tb.TabIndex = 34
        Me.Label3.Location = New System.Drawing.Point(682, 75)
        Me.Label3.Size = New System.Drawing.Size(50, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 35
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Text = "地址"
        Me.郵件_tb.Location = New System.Drawing.Point(558, 105)
        Me.郵件_tb.Size = New System.Drawing.Size(200, 23)
        Me.郵件_tb.Name = "郵件_tb"
        Me.郵件_tb.TabIndex = 36
        Me.已核准_lb.Location = New System.Drawing.Point(10, 10)
        Me.已核准_lb.Size = New System.Drawing.Size(300, 23)
        Me.已核准_lb.Name = "已核准_lb"
        Me.已核准_lb.TabIndex = 37
        Me.已核准_lb.Text = "已核准"
        Me.已核准_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.已核准_dgv.Location = New System.Drawing.Point(10, 35)
        Me.已核准_dgv.Size = New System.Drawing.Size(300, 420)
        Me.已核准_dgv.Name = "已核准_dgv"
        Me.已核准_dgv.TabIndex = 38
        Me.已核准_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.已核准_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.已核准_dgv.RowTemplate.Height = 24
        Me.已核准_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Label1.Location = New System.Drawing.Point(1044, 75)
        Me.Label1.Size = New System.Drawing.Size(50, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 39
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Text = "電話"
        Me.Label6.Location = New System.Drawing.Point(320, 105)
        Me.Label6.Size = New System.Drawing.Size(50, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 40
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Text = "傳真"
        Me.Label7.Location = New System.Drawing.Point(502, 105)
        Me.Label7.Size = New System.Drawing.Size(50, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 41
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Text = "郵件"
        Me.QRCode_pb.Location = New System.Drawing.Point(790, 10)
        Me.QRCode_pb.Size = New System.Drawing.Size(150, 150)
        Me.QRCode_pb.Name = "QRCode_pb"
        Me.QRCode_pb.TabIndex = 42
        Me.QRCode_pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.物料圖檔_pb.Location = New System.Drawing.Point(1280, 140)
        Me.物料圖檔_pb.Size = New System.Drawing.Size(210, 210)
        Me.物料圖檔_pb.Name = "物料圖檔_pb"
        Me.物料圖檔_pb.TabIndex = 43
        Me.物料圖檔_pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.確認列印_bt.Location = New System.Drawing.Point(956, 10)
        Me.確認列印_bt.Size = New System.Drawing.Size(130, 30)
        Me.確認列印_bt.Name = "確認列印_bt"
        Me.確認列印_bt.TabIndex = 44
        Me.確認列印_bt.Text = "確認列印"
        Me.確認列印_bt.UseVisualStyleBackColor = True
        Me.語言_dgv.Location = New System.Drawing.Point(1280, 490)
        Me.語言_dgv.Size = New System.Drawing.Size(210, 100)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.TabIndex = 45
        Me.語言_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.語言_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.語言_dgv.RowTemplate.Height = 24
        Me.語言_dgv.Visible = False
        Me.QRCode2_pb.Location = New System.Drawing.Point(490, 75)
        Me.QRCode2_pb.Size = New System.Drawing.Size(90, 90)
        Me.QRCode2_pb.Name = "QRCode2_pb"
        Me.QRCode2_pb.TabIndex = 46
        Me.QRCode2_pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.一級簽核_lb.Location = New System.Drawing.Point(10, 10)
        Me.一級簽核_lb.Size = New System.Drawing.Size(150, 23)
        Me.一級簽核_lb.Name = "一級簽核_lb"
        Me.一級簽核_lb.TabIndex = 47
        Me.一級簽核_lb.Text = "一級簽核"
        Me.一級簽核_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.二級簽核_lb.Location = New System.Drawing.Point(170, 10)
        Me.二級簽核_lb.Size = New System.Drawing.Size(150, 23)
        Me.二級簽核_lb.Name = "二級簽核_lb"
        Me.二級簽核_lb.TabIndex = 48
        Me.二級簽核_lb.Text = "二級簽核"
        Me.二級簽核_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.簽名檔1_pb.Location = New System.Drawing.Point(10, 38)
        Me.簽名檔1_pb.Size = New System.Drawing.Size(150, 120)
        Me.簽名檔1_pb.Name = "簽名檔1_pb"
        Me.簽名檔1_pb.TabIndex = 49
        Me.簽名檔1_pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.審核日期1_tb.Location = New System.Drawing.Point(10, 165)
        Me.審核日期1_tb.Size = New System.Drawing.Size(150, 23)
        Me.審核日期1_tb.Name = "審核日期1_tb"
        Me.審核日期1_tb.TabIndex = 50
        Me.審核日期2_tb.Location = New System.Drawing.Point(170, 165)
        Me.審核日期2_tb.Size = New System.Drawing.Size(150, 23)
        Me.審核日期2_tb.Name = "審核日期2_tb"
        Me.審核日期2_tb.TabIndex = 51
        Me.明細1_dgv.Location = New System.Drawing.Point(1280, 360)
        Me.明細1_dgv.Size = New System.Drawing.Size(210, 120)
        Me.明細1_dgv.Name = "明細1_dgv"
        AddHandler Me.明細1_dgv.DataBindingComplete, AddressOf 補圖片欄
        Me.明細1_dgv.TabIndex = 52
        Me.明細1_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.明細1_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.明細1_dgv.RowTemplate.Height = 24
        Me.明細1_dgv.Visible = False
        Me.系統語言_cb.Location = New System.Drawing.Point(810, 10)
        Me.系統語言_cb.Size = New System.Drawing.Size(140, 23)
        Me.系統語言_cb.Name = "系統語言_cb"
        Me.系統語言_cb.TabIndex = 53
        Me.系統語言_cb.FormattingEnabled = True
        Me.系統語言_cb.Items.AddRange(New Object() {"繁體中文", "English", "Indonesian"})
        Me.採購人員_tb.Location = New System.Drawing.Point(330, 38)
        Me.採購人員_tb.Size = New System.Drawing.Size(150, 23)
        Me.採購人員_tb.Name = "採購人員_tb"
        Me.採購人員_tb.TabIndex = 54
        Me.採購日期_tb.Location = New System.Drawing.Point(330, 68)
        Me.採購日期_tb.Size = New System.Drawing.Size(150, 23)
        Me.採購日期_tb.Name = "採購日期_tb"
        Me.採購日期_tb.TabIndex = 55
        Me.語轉扭_bt.Location = New System.Drawing.Point(320, 10)
        Me.語轉扭_bt.Size = New System.Drawing.Size(100, 30)
        Me.語轉扭_bt.Name = "語轉扭_bt"
        Me.語轉扭_bt.TabIndex = 56
        Me.語轉扭_bt.Text = "語轉扭"
        Me.語轉扭_bt.UseVisualStyleBackColor = True
        Me.小間距1_ch.Location = New System.Drawing.Point(426, 10)
        Me.小間距1_ch.Size = New System.Drawing.Size(90, 23)
        Me.小間距1_ch.Name = "小間距1_ch"
        Me.小間距1_ch.TabIndex = 57
        Me.小間距1_ch.Text = "小間距1"
        Me.小間距1_ch.UseVisualStyleBackColor = True
        Me.小間距1_ch.Checked = True
        Me.中間距1_ch.Location = New System.Drawing.Point(522, 10)
        Me.中間距1_ch.Size = New System.Drawing.Size(90, 23)
        Me.中間距1_ch.Name = "中間距1_ch"
        Me.中間距1_ch.TabIndex = 58
        Me.中間距1_ch.Text = "中間距1"
        Me.中間距1_ch.UseVisualStyleBackColor = True
        Me.大間距1_ch.Location = New System.Drawing.Point(618, 10)
        Me.大間距1_ch.Size = New System.Drawing.Size(90, 23)
        Me.大間距1_ch.Name = "大間距1_ch"
        Me.大間距1_ch.TabIndex = 59
        Me.大間距1_ch.Text = "大間距1"
        Me.大間距1_ch.UseVisualStyleBackColor = True
        Me.Panel1.Location = New System.Drawing.Point(320, 615)
        Me.Panel1.Size = New System.Drawing.Size(950, 270)
        Me.Panel1.Controls.Add(Me.一級簽核_lb)
        Me.Panel1.Controls.Add(Me.簽名檔1_pb)
        Me.Panel1.Controls.Add(Me.審核日期1_tb)
        Me.Panel1.Controls.Add(Me.二級簽核_lb)
        Me.Panel1.Controls.Add(Me.簽名檔2_pb)
        Me.Panel1.Controls.Add(Me.審核日期2_tb)
        Me.Panel1.Controls.Add(Me.採購人員_tb)
        Me.Panel1.Controls.Add(Me.採購日期_tb)
        Me.Panel1.Controls.Add(Me.驗證碼_lb)
        Me.Panel1.Controls.Add(Me.驗證碼_tb)
        Me.Panel1.Controls.Add(Me.圖片編碼_lb)
        Me.Panel1.Controls.Add(Me.圖片編碼_tb)
        Me.Panel1.Controls.Add(Me.QRCode2_pb)
        Me.Panel1.Controls.Add(Me.QRCode_pb)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.TabIndex = 60
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.詳細資料2_ch.Location = New System.Drawing.Point(714, 10)
        Me.詳細資料2_ch.Size = New System.Drawing.Size(90, 23)
        Me.詳細資料2_ch.Name = "詳細資料2_ch"
        Me.詳細資料2_ch.TabIndex = 61
        Me.詳細資料2_ch.Text = "詳細資料2"
        Me.詳細資料2_ch.UseVisualStyleBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1500, 900)
        Me.Controls.Add(Me.已核准_lb)
        Me.Controls.Add(Me.已核准_dgv)
        Me.Controls.Add(Me.已作廢_lb)
        Me.Controls.Add(Me.已作廢_dgv)
        Me.Controls.Add(Me.語轉扭_bt)
        Me.Controls.Add(Me.小間距1_ch)
        Me.Controls.Add(Me.中間距1_ch)
        Me.Controls.Add(Me.大間距1_ch)
        Me.Controls.Add(Me.詳細資料2_ch)
        Me.Controls.Add(Me.系統語言_cb)
        Me.Controls.Add(Me.確認列印_bt)
        Me.Controls.Add(Me.選擇公司_lb)
        Me.Controls.Add(Me.選擇公司_cb)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.採購單號_tb)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.需求日期_dtp)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.使用地點_tb)
        Me.Controls.Add(Me.廠商_cb)
        Me.Controls.Add(Me.供應商編碼_tb)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.地址_tb)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.電話_tb)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.傳真_tb)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.郵件_tb)
        Me.Controls.Add(Me.詢價員_tb)
        Me.Controls.Add(Me.尋價日期_tb)
        Me.Controls.Add(Me.核對員_tb)
        Me.Controls.Add(Me.核對日期_tb)
        Me.Controls.Add(Me.驗證碼1_tb)
        Me.Controls.Add(Me.明細_dgv)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.折扣比_tb)
        Me.Controls.Add(Me.折扣金額_tb)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.稅金計算_ch)
        Me.Controls.Add(Me.稅金比_tb)
        Me.Controls.Add(Me.稅金金額_tb)
        Me.Controls.Add(Me.總金額_lb)
        Me.Controls.Add(Me.總金額_tb)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.物料圖檔_pb)
        Me.Controls.Add(Me.明細1_dgv)
        Me.Controls.Add(Me.語言_dgv)
        Me.Name = "採購單歷史檔案"
        Me.Text = "建築物料採購單一覽表"
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.簽名檔2_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.已作廢_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.明細_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.已核准_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QRCode_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.物料圖檔_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QRCode2_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.簽名檔1_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.明細1_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
