Partial Class 營運成本收支單一覽表
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.重新讀取ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.已核准的營運成本收支單_lb = New System.Windows.Forms.Label()
        Me.開始日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.到_lb = New System.Windows.Forms.Label()
        Me.結束日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.中間日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.當日_bt = New System.Windows.Forms.Button()
        Me.當月_bt = New System.Windows.Forms.Button()
        Me.上個月_bt = New System.Windows.Forms.Button()
        Me.下個月_bt = New System.Windows.Forms.Button()
        Me.會計月_ch = New System.Windows.Forms.CheckBox()
        Me.一般月_ch = New System.Windows.Forms.CheckBox()
        Me.明細_rb = New System.Windows.Forms.RadioButton()
        Me.彙總_rb = New System.Windows.Forms.RadioButton()
        Me.支付單列印成EXCEL_bt = New System.Windows.Forms.Button()
        Me.單據彙總_dgv = New System.Windows.Forms.DataGridView()
        Me.營運成本收支單號_lb = New System.Windows.Forms.Label()
        Me.收支單號_tb = New System.Windows.Forms.TextBox()
        Me.申請人_lb = New System.Windows.Forms.Label()
        Me.申請人_tb = New System.Windows.Forms.TextBox()
        Me.日期_lb = New System.Windows.Forms.Label()
        Me.申請日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.審核人_lb = New System.Windows.Forms.Label()
        Me.審核人_tb = New System.Windows.Forms.TextBox()
        Me.日期1_lb = New System.Windows.Forms.Label()
        Me.審核日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.驗證碼_lb = New System.Windows.Forms.Label()
        Me.驗證碼_tb = New System.Windows.Forms.TextBox()
        Me.圖片編碼_lb = New System.Windows.Forms.Label()
        Me.圖片編碼_tb = New System.Windows.Forms.TextBox()
        Me.簽名圖_pb = New System.Windows.Forms.PictureBox()
        Me.明細_dgv = New System.Windows.Forms.DataGridView()
        Me.財務彙總_dgv = New System.Windows.Forms.DataGridView()
        Me.台幣_lb = New System.Windows.Forms.Label()
        Me.台幣零用金_tb = New System.Windows.Forms.TextBox()
        Me.支票_lb = New System.Windows.Forms.Label()
        Me.台幣支票_tb = New System.Windows.Forms.TextBox()
        Me.現金_lb = New System.Windows.Forms.Label()
        Me.台幣現金_tb = New System.Windows.Forms.TextBox()
        Me.支出_lb = New System.Windows.Forms.Label()
        Me.台幣支出_tb = New System.Windows.Forms.TextBox()
        Me.餘_lb = New System.Windows.Forms.Label()
        Me.台幣現金餘額_tb = New System.Windows.Forms.TextBox()
        Me.人民幣零用金_lb = New System.Windows.Forms.Label()
        Me.人民幣零用金_tb = New System.Windows.Forms.TextBox()
        Me.支票1_lb = New System.Windows.Forms.Label()
        Me.人民幣支票_tb = New System.Windows.Forms.TextBox()
        Me.現金1_lb = New System.Windows.Forms.Label()
        Me.人民幣現金_tb = New System.Windows.Forms.TextBox()
        Me.支出1_lb = New System.Windows.Forms.Label()
        Me.人民幣支出_tb = New System.Windows.Forms.TextBox()
        Me.餘1_lb = New System.Windows.Forms.Label()
        Me.人民幣現金餘額_tb = New System.Windows.Forms.TextBox()
        Me.美金_lb = New System.Windows.Forms.Label()
        Me.美金_tb = New System.Windows.Forms.TextBox()
        Me.支票2_lb = New System.Windows.Forms.Label()
        Me.美金支票_tb = New System.Windows.Forms.TextBox()
        Me.現金2_lb = New System.Windows.Forms.Label()
        Me.美金現金_tb = New System.Windows.Forms.TextBox()
        Me.支出2_lb = New System.Windows.Forms.Label()
        Me.美金支出_tb = New System.Windows.Forms.TextBox()
        Me.餘2_lb = New System.Windows.Forms.Label()
        Me.美金餘額_tb = New System.Windows.Forms.TextBox()
        Me.印尼_lb = New System.Windows.Forms.Label()
        Me.印尼盾_tb = New System.Windows.Forms.TextBox()
        Me.支票3_lb = New System.Windows.Forms.Label()
        Me.印尼支票_tb = New System.Windows.Forms.TextBox()
        Me.現金3_lb = New System.Windows.Forms.Label()
        Me.印尼現金_tb = New System.Windows.Forms.TextBox()
        Me.支出3_lb = New System.Windows.Forms.Label()
        Me.印尼支出_tb = New System.Windows.Forms.TextBox()
        Me.餘3_lb = New System.Windows.Forms.Label()
        Me.印尼餘額_tb = New System.Windows.Forms.TextBox()
        Me.語言_dgv = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.單據彙總_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.簽名圖_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.明細_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.財務彙總_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.重新讀取ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(125, 26)
        Me.重新讀取ToolStripMenuItem.Name = "重新讀取ToolStripMenuItem"
        Me.重新讀取ToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.重新讀取ToolStripMenuItem.Text = "重新讀取"
        Me.已核准的營運成本收支單_lb.AutoSize = True
        Me.已核准的營運成本收支單_lb.Location = New System.Drawing.Point(10, 12)
        Me.已核准的營運成本收支單_lb.Name = "已核准的營運成本收支單_lb"
        Me.已核准的營運成本收支單_lb.TabIndex = 0
        Me.已核准的營運成本收支單_lb.Text = "已核准的營運成本收支單"
        Me.開始日期_dtp.Location = New System.Drawing.Point(10, 35)
        Me.開始日期_dtp.Name = "開始日期_dtp"
        Me.開始日期_dtp.Size = New System.Drawing.Size(110, 22)
        Me.開始日期_dtp.TabIndex = 1
        Me.到_lb.AutoSize = True
        Me.到_lb.Location = New System.Drawing.Point(125, 39)
        Me.到_lb.Name = "到_lb"
        Me.到_lb.TabIndex = 2
        Me.到_lb.Text = "到"
        Me.結束日期_dtp.Location = New System.Drawing.Point(145, 35)
        Me.結束日期_dtp.Name = "結束日期_dtp"
        Me.結束日期_dtp.Size = New System.Drawing.Size(110, 22)
        Me.結束日期_dtp.TabIndex = 3
        Me.中間日期_dtp.Location = New System.Drawing.Point(260, 35)
        Me.中間日期_dtp.Name = "中間日期_dtp"
        Me.中間日期_dtp.Size = New System.Drawing.Size(110, 22)
        Me.中間日期_dtp.TabIndex = 4
        Me.當日_bt.Location = New System.Drawing.Point(380, 34)
        Me.當日_bt.Name = "當日_bt"
        Me.當日_bt.Size = New System.Drawing.Size(70, 25)
        Me.當日_bt.TabIndex = 5
        Me.當日_bt.UseVisualStyleBackColor = True
        Me.當日_bt.Text = "當日"
        Me.當月_bt.Location = New System.Drawing.Point(455, 34)
        Me.當月_bt.Name = "當月_bt"
        Me.當月_bt.Size = New System.Drawing.Size(70, 25)
        Me.當月_bt.TabIndex = 6
        Me.當月_bt.UseVisualStyleBackColor = True
        Me.當月_bt.Text = "當月"
        Me.上個月_bt.Location = New System.Drawing.Point(530, 34)
        Me.上個月_bt.Name = "上個月_bt"
        Me.上個月_bt.Size = New System.Drawing.Size(70, 25)
        Me.上個月_bt.TabIndex = 7
        Me.上個月_bt.UseVisualStyleBackColor = True
        Me.上個月_bt.Text = "上個月"
        Me.下個月_bt.Location = New System.Drawing.Point(605, 34)
        Me.下個月_bt.Name = "下個月_bt"
        Me.下個月_bt.Size = New System.Drawing.Size(70, 25)
        Me.下個月_bt.TabIndex = 8
        Me.下個月_bt.UseVisualStyleBackColor = True
        Me.下個月_bt.Text = "下個月"
        Me.會計月_ch.AutoSize = True
        Me.會計月_ch.Location = New System.Drawing.Point(690, 38)
        Me.會計月_ch.Name = "會計月_ch"
        Me.會計月_ch.TabIndex = 9
        Me.會計月_ch.UseVisualStyleBackColor = True
        Me.會計月_ch.Text = "會計月"
        Me.一般月_ch.AutoSize = True
        Me.一般月_ch.Location = New System.Drawing.Point(770, 38)
        Me.一般月_ch.Name = "一般月_ch"
        Me.一般月_ch.TabIndex = 10
        Me.一般月_ch.UseVisualStyleBackColor = True
        Me.一般月_ch.Text = "一般月"
        Me.明細_rb.AutoSize = True
        Me.明細_rb.Location = New System.Drawing.Point(860, 38)
        Me.明細_rb.Name = "明細_rb"
        Me.明細_rb.TabIndex = 11
        Me.明細_rb.UseVisualStyleBackColor = True
        Me.明細_rb.Text = "明細"
        Me.彙總_rb.AutoSize = True
        Me.彙總_rb.Location = New System.Drawing.Point(930, 38)
        Me.彙總_rb.Name = "彙總_rb"
        Me.彙總_rb.TabIndex = 12
        Me.彙總_rb.UseVisualStyleBackColor = True
        Me.彙總_rb.Text = "彙總"
        Me.支付單列印成EXCEL_bt.Location = New System.Drawing.Point(1010, 32)
        Me.支付單列印成EXCEL_bt.Name = "支付單列印成EXCEL_bt"
        Me.支付單列印成EXCEL_bt.Size = New System.Drawing.Size(160, 28)
        Me.支付單列印成EXCEL_bt.TabIndex = 13
        Me.支付單列印成EXCEL_bt.UseVisualStyleBackColor = True
        Me.支付單列印成EXCEL_bt.Text = "支付單列印成EXCEL"
        Me.單據彙總_dgv.Location = New System.Drawing.Point(10, 70)
        Me.單據彙總_dgv.Name = "單據彙總_dgv"
        Me.單據彙總_dgv.Size = New System.Drawing.Size(330, 620)
        Me.單據彙總_dgv.TabIndex = 14
        Me.單據彙總_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.單據彙總_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.單據彙總_dgv.RowTemplate.Height = 24
        Me.營運成本收支單號_lb.AutoSize = True
        Me.營運成本收支單號_lb.Location = New System.Drawing.Point(350, 74)
        Me.營運成本收支單號_lb.Name = "營運成本收支單號_lb"
        Me.營運成本收支單號_lb.TabIndex = 15
        Me.營運成本收支單號_lb.Text = "營運成本收支單號"
        Me.收支單號_tb.Location = New System.Drawing.Point(470, 70)
        Me.收支單號_tb.Name = "收支單號_tb"
        Me.收支單號_tb.Size = New System.Drawing.Size(160, 22)
        Me.收支單號_tb.TabIndex = 16
        Me.申請人_lb.AutoSize = True
        Me.申請人_lb.Location = New System.Drawing.Point(650, 74)
        Me.申請人_lb.Name = "申請人_lb"
        Me.申請人_lb.TabIndex = 17
        Me.申請人_lb.Text = "申請人"
        Me.申請人_tb.Location = New System.Drawing.Point(710, 70)
        Me.申請人_tb.Name = "申請人_tb"
        Me.申請人_tb.Size = New System.Drawing.Size(120, 22)
        Me.申請人_tb.TabIndex = 18
        Me.日期_lb.AutoSize = True
        Me.日期_lb.Location = New System.Drawing.Point(840, 74)
        Me.日期_lb.Name = "日期_lb"
        Me.日期_lb.TabIndex = 19
        Me.日期_lb.Text = "日期"
        Me.申請日期_dtp.Location = New System.Drawing.Point(890, 70)
        Me.申請日期_dtp.Name = "申請日期_dtp"
        Me.申請日期_dtp.Size = New System.Drawing.Size(120, 22)
        Me.申請日期_dtp.TabIndex = 20
        Me.審核人_lb.AutoSize = True
        Me.審核人_lb.Location = New System.Drawing.Point(650, 102)
        Me.審核人_lb.Name = "審核人_lb"
        Me.審核人_lb.TabIndex = 21
        Me.審核人_lb.Text = "審核人"
        Me.審核人_tb.Location = New System.Drawing.Point(710, 98)
        Me.審核人_tb.Name = "審核人_tb"
        Me.審核人_tb.Size = New System.Drawing.Size(120, 22)
        Me.審核人_tb.TabIndex = 22
        Me.日期1_lb.AutoSize = True
        Me.日期1_lb.Location = New System.Drawing.Point(840, 102)
        Me.日期1_lb.Name = "日期1_lb"
        Me.日期1_lb.TabIndex = 23
        Me.日期1_lb.Text = "日期"
        Me.審核日期_dtp.Location = New System.Drawing.Point(890, 98)
        Me.審核日期_dtp.Name = "審核日期_dtp"
        Me.審核日期_dtp.Size = New System.Drawing.Size(120, 22)
        Me.審核日期_dtp.TabIndex = 24
        Me.驗證碼_lb.AutoSize = True
        Me.驗證碼_lb.Location = New System.Drawing.Point(350, 102)
        Me.驗證碼_lb.Name = "驗證碼_lb"
        Me.驗證碼_lb.TabIndex = 25
        Me.驗證碼_lb.Text = "驗證碼"
        Me.驗證碼_tb.Location = New System.Drawing.Point(470, 98)
        Me.驗證碼_tb.Name = "驗證碼_tb"
        Me.驗證碼_tb.Size = New System.Drawing.Size(160, 22)
        Me.驗證碼_tb.TabIndex = 26
        Me.圖片編碼_lb.AutoSize = True
        Me.圖片編碼_lb.Location = New System.Drawing.Point(350, 130)
        Me.圖片編碼_lb.Name = "圖片編碼_lb"
        Me.圖片編碼_lb.TabIndex = 27
        Me.圖片編碼_lb.Text = "圖片編碼"
        Me.圖片編碼_tb.Location = New System.Drawing.Point(470, 126)
        Me.圖片編碼_tb.Name = "圖片編碼_tb"
        Me.圖片編碼_tb.Size = New System.Drawing.Size(160, 22)
        Me.圖片編碼_tb.TabIndex = 28
        Me.簽名圖_pb.Location = New System.Drawing.Point(1030, 68)
        Me.簽名圖_pb.Name = "簽名圖_pb"
        Me.簽名圖_pb.Size = New System.Drawing.Size(160, 100)
        Me.簽名圖_pb.TabIndex = 29
        Me.簽名圖_pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.簽名圖_pb.TabStop = False
        Me.明細_dgv.Location = New System.Drawing.Point(350, 175)
        Me.明細_dgv.Name = "明細_dgv"
        Me.明細_dgv.Size = New System.Drawing.Size(1000, 340)
        Me.明細_dgv.TabIndex = 30
        Me.明細_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.明細_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.明細_dgv.RowTemplate.Height = 24
        Me.財務彙總_dgv.Location = New System.Drawing.Point(350, 175)
        Me.財務彙總_dgv.Name = "財務彙總_dgv"
        Me.財務彙總_dgv.Size = New System.Drawing.Size(1000, 340)
        Me.財務彙總_dgv.TabIndex = 31
        Me.財務彙總_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.財務彙總_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.財務彙總_dgv.RowTemplate.Height = 24
        Me.台幣_lb.Location = New System.Drawing.Point(350, 534)
        Me.台幣_lb.Name = "台幣_lb"
        Me.台幣_lb.Size = New System.Drawing.Size(80, 15)
        Me.台幣_lb.TabIndex = 32
        Me.台幣_lb.Text = "台幣零用金"
        Me.台幣零用金_tb.Location = New System.Drawing.Point(435, 530)
        Me.台幣零用金_tb.Name = "台幣零用金_tb"
        Me.台幣零用金_tb.Size = New System.Drawing.Size(110, 22)
        Me.台幣零用金_tb.TabIndex = 33
        Me.支票_lb.Location = New System.Drawing.Point(550, 534)
        Me.支票_lb.Name = "支票_lb"
        Me.支票_lb.Size = New System.Drawing.Size(80, 15)
        Me.支票_lb.TabIndex = 34
        Me.支票_lb.Text = "支票"
        Me.台幣支票_tb.Location = New System.Drawing.Point(635, 530)
        Me.台幣支票_tb.Name = "台幣支票_tb"
        Me.台幣支票_tb.Size = New System.Drawing.Size(110, 22)
        Me.台幣支票_tb.TabIndex = 35
        Me.現金_lb.Location = New System.Drawing.Point(750, 534)
        Me.現金_lb.Name = "現金_lb"
        Me.現金_lb.Size = New System.Drawing.Size(80, 15)
        Me.現金_lb.TabIndex = 36
        Me.現金_lb.Text = "現金"
        Me.台幣現金_tb.Location = New System.Drawing.Point(835, 530)
        Me.台幣現金_tb.Name = "台幣現金_tb"
        Me.台幣現金_tb.Size = New System.Drawing.Size(110, 22)
        Me.台幣現金_tb.TabIndex = 37
        Me.支出_lb.Location = New System.Drawing.Point(950, 534)
        Me.支出_lb.Name = "支出_lb"
        Me.支出_lb.Size = New System.Drawing.Size(80, 15)
        Me.支出_lb.TabIndex = 38
        Me.支出_lb.Text = "支出"
        Me.台幣支出_tb.Location = New System.Drawing.Point(1035, 530)
        Me.台幣支出_tb.Name = "台幣支出_tb"
        Me.台幣支出_tb.Size = New System.Drawing.Size(110, 22)
        Me.台幣支出_tb.TabIndex = 39
        Me.餘_lb.Location = New System.Drawing.Point(1150, 534)
        Me.餘_lb.Name = "餘_lb"
        Me.餘_lb.Size = New System.Drawing.Size(80, 15)
        Me.餘_lb.TabIndex = 40
        Me.餘_lb.Text = "餘"
        Me.台幣現金餘額_tb.Location = New System.Drawing.Point(1235, 530)
        Me.台幣現金餘額_tb.Name = "台幣現金餘額_tb"
        Me.台幣現金餘額_tb.Size = New System.Drawing.Size(110, 22)
        Me.台幣現金餘額_tb.TabIndex = 41
        Me.人民幣零用金_lb.Location = New System.Drawing.Point(350, 564)
        Me.人民幣零用金_lb.Name = "人民幣零用金_lb"
        Me.人民幣零用金_lb.Size = New System.Drawing.Size(80, 15)
        Me.人民幣零用金_lb.TabIndex = 42
        Me.人民幣零用金_lb.Text = "人民幣零用金"
        Me.人民幣零用金_tb.Location = New System.Drawing.Point(435, 560)
        Me.人民幣零用金_tb.Name = "人民幣零用金_tb"
        Me.人民幣零用金_tb.Size = New System.Drawing.Size(110, 22)
        Me.人民幣零用金_tb.TabIndex = 43
        Me.支票1_lb.Location = New System.Drawing.Point(550, 564)
        Me.支票1_lb.Name = "支票1_lb"
        Me.支票1_lb.Size = New System.Drawing.Size(80, 15)
        Me.支票1_lb.TabIndex = 44
        Me.支票1_lb.Text = "支票"
        Me.人民幣支票_tb.Location = New System.Drawing.Point(635, 560)
        Me.人民幣支票_tb.Name = "人民幣支票_tb"
        Me.人民幣支票_tb.Size = New System.Drawing.Size(110, 22)
        Me.人民幣支票_tb.TabIndex = 45
        Me.現金1_lb.Location = New System.Drawing.Point(750, 564)
        Me.現金1_lb.Name = "現金1_lb"
        Me.現金1_lb.Size = New System.Drawing.Size(80, 15)
        Me.現金1_lb.TabIndex = 46
        Me.現金1_lb.Text = "現金"
        Me.人民幣現金_tb.Location = New System.Drawing.Point(835, 560)
        Me.人民幣現金_tb.Name = "人民幣現金_tb"
        Me.人民幣現金_tb.Size = New System.Drawing.Size(110, 22)
        Me.人民幣現金_tb.TabIndex = 47
        Me.支出1_lb.Location = New System.Drawing.Point(950, 564)
        Me.支出1_lb.Name = "支出1_lb"
        Me.支出1_lb.Size = New System.Drawing.Size(80, 15)
        Me.支出1_lb.TabIndex = 48
        Me.支出1_lb.Text = "支出"
        Me.人民幣支出_tb.Location = New System.Drawing.Point(1035, 560)
        Me.人民幣支出_tb.Name = "人民幣支出_tb"
        Me.人民幣支出_tb.Size = New System.Drawing.Size(110, 22)
        Me.人民幣支出_tb.TabIndex = 49
        Me.餘1_lb.Location = New System.Drawing.Point(1150, 564)
        Me.餘1_lb.Name = "餘1_lb"
        Me.餘1_lb.Size = New System.Drawing.Size(80, 15)
        Me.餘1_lb.TabIndex = 50
        Me.餘1_lb.Text = "餘"
        Me.人民幣現金餘額_tb.Location = New System.Drawing.Point(1235, 560)
        Me.人民幣現金餘額_tb.Name = "人民幣現金餘額_tb"
        Me.人民幣現金餘額_tb.Size = New System.Drawing.Size(110, 22)
        Me.人民幣現金餘額_tb.TabIndex = 51
        Me.美金_lb.Location = New System.Drawing.Point(350, 594)
        Me.美金_lb.Name = "美金_lb"
        Me.美金_lb.Size = New System.Drawing.Size(80, 15)
        Me.美金_lb.TabIndex = 52
        Me.美金_lb.Text = "美金零用金"
        Me.美金_tb.Location = New System.Drawing.Point(435, 590)
        Me.美金_tb.Name = "美金_tb"
        Me.美金_tb.Size = New System.Drawing.Size(110, 22)
        Me.美金_tb.TabIndex = 53
        Me.支票2_lb.Location = New System.Drawing.Point(550, 594)
        Me.支票2_lb.Name = "支票2_lb"
        Me.支票2_lb.Size = New System.Drawing.Size(80, 15)
        Me.支票2_lb.TabIndex = 54
        Me.支票2_lb.Text = "支票"
        Me.美金支票_tb.Location = New System.Drawing.Point(635, 590)
        Me.美金支票_tb.Name = "美金支票_tb"
        Me.美金支票_tb.Size = New System.Drawing.Size(110, 22)
        Me.美金支票_tb.TabIndex = 55
        Me.現金2_lb.Location = New System.Drawing.Point(750, 594)
        Me.現金2_lb.Name = "現金2_lb"
        Me.現金2_lb.Size = New System.Drawing.Size(80, 15)
        Me.現金2_lb.TabIndex = 56
        Me.現金2_lb.Text = "現金"
        Me.美金現金_tb.Location = New System.Drawing.Point(835, 590)
        Me.美金現金_tb.Name = "美金現金_tb"
        Me.美金現金_tb.Size = New System.Drawing.Size(110, 22)
        Me.美金現金_tb.TabIndex = 57
        Me.支出2_lb.Location = New System.Drawing.Point(950, 594)
        Me.支出2_lb.Name = "支出2_lb"
        Me.支出2_lb.Size = New System.Drawing.Size(80, 15)
        Me.支出2_lb.TabIndex = 58
        Me.支出2_lb.Text = "支出"
        Me.美金支出_tb.Location = New System.Drawing.Point(1035, 590)
        Me.美金支出_tb.Name = "美金支出_tb"
        Me.美金支出_tb.Size = New System.Drawing.Size(110, 22)
        Me.美金支出_tb.TabIndex = 59
        Me.餘2_lb.Location = New System.Drawing.Point(1150, 594)
        Me.餘2_lb.Name = "餘2_lb"
        Me.餘2_lb.Size = New System.Drawing.Size(80, 15)
        Me.餘2_lb.TabIndex = 60
        Me.餘2_lb.Text = "餘"
        Me.美金餘額_tb.Location = New System.Drawing.Point(1235, 590)
        Me.美金餘額_tb.Name = "美金餘額_tb"
        Me.美金餘額_tb.Size = New System.Drawing.Size(110, 22)
        Me.美金餘額_tb.TabIndex = 61
        Me.印尼_lb.Location = New System.Drawing.Point(350, 624)
        Me.印尼_lb.Name = "印尼_lb"
        Me.印尼_lb.Size = New System.Drawing.Size(80, 15)
        Me.印尼_lb.TabIndex = 62
        Me.印尼_lb.Text = "印尼盾零用金"
        Me.印尼盾_tb.Location = New System.Drawing.Point(435, 620)
        Me.印尼盾_tb.Name = "印尼盾_tb"
        Me.印尼盾_tb.Size = New System.Drawing.Size(110, 22)
        Me.印尼盾_tb.TabIndex = 63
        Me.支票3_lb.Location = New System.Drawing.Point(550, 624)
        Me.支票3_lb.Name = "支票3_lb"
        Me.支票3_lb.Size = New System.Drawing.Size(80, 15)
        Me.支票3_lb.TabIndex = 64
        Me.支票3_lb.Text = "支票"
        Me.印尼支票_tb.Location = New System.Drawing.Point(635, 620)
        Me.印尼支票_tb.Name = "印尼支票_tb"
        Me.印尼支票_tb.Size = New System.Drawing.Size(110, 22)
        Me.印尼支票_tb.TabIndex = 65
        Me.現金3_lb.Location = New System.Drawing.Point(750, 624)
        Me.現金3_lb.Name = "現金3_lb"
        Me.現金3_lb.Size = New System.Drawing.Size(80, 15)
        Me.現金3_lb.TabIndex = 66
        Me.現金3_lb.Text = "現金"
        Me.印尼現金_tb.Location = New System.Drawing.Point(835, 620)
        Me.印尼現金_tb.Name = "印尼現金_tb"
        Me.印尼現金_tb.Size = New System.Drawing.Size(110, 22)
        Me.印尼現金_tb.TabIndex = 67
        Me.支出3_lb.Location = New System.Drawing.Point(950, 624)
        Me.支出3_lb.Name = "支出3_lb"
        Me.支出3_lb.Size = New System.Drawing.Size(80, 15)
        Me.支出3_lb.TabIndex = 68
        Me.支出3_lb.Text = "支出"
        Me.印尼支出_tb.Location = New System.Drawing.Point(1035, 620)
        Me.印尼支出_tb.Name = "印尼支出_tb"
        Me.印尼支出_tb.Size = New System.Drawing.Size(110, 22)
        Me.印尼支出_tb.TabIndex = 69
        Me.餘3_lb.Location = New System.Drawing.Point(1150, 624)
        Me.餘3_lb.Name = "餘3_lb"
        Me.餘3_lb.Size = New System.Drawing.Size(80, 15)
        Me.餘3_lb.TabIndex = 70
        Me.餘3_lb.Text = "餘"
        Me.印尼餘額_tb.Location = New System.Drawing.Point(1235, 620)
        Me.印尼餘額_tb.Name = "印尼餘額_tb"
        Me.印尼餘額_tb.Size = New System.Drawing.Size(110, 22)
        Me.印尼餘額_tb.TabIndex = 71
        Me.語言_dgv.Location = New System.Drawing.Point(1300, 670)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.Size = New System.Drawing.Size(40, 20)
        Me.語言_dgv.TabIndex = 72
        Me.語言_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.語言_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.語言_dgv.RowTemplate.Height = 24
        Me.單據彙總_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.語言_dgv.Visible = False
        Me.簽名圖_pb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.開始日期_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.結束日期_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.中間日期_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.申請日期_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.審核日期_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.一般月_ch.Checked = True
        '
        '營運成本收支單一覽表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 700)
        Me.Controls.Add(Me.語言_dgv)
        Me.Controls.Add(Me.印尼餘額_tb)
        Me.Controls.Add(Me.餘3_lb)
        Me.Controls.Add(Me.印尼支出_tb)
        Me.Controls.Add(Me.支出3_lb)
        Me.Controls.Add(Me.印尼現金_tb)
        Me.Controls.Add(Me.現金3_lb)
        Me.Controls.Add(Me.印尼支票_tb)
        Me.Controls.Add(Me.支票3_lb)
        Me.Controls.Add(Me.印尼盾_tb)
        Me.Controls.Add(Me.印尼_lb)
        Me.Controls.Add(Me.美金餘額_tb)
        Me.Controls.Add(Me.餘2_lb)
        Me.Controls.Add(Me.美金支出_tb)
        Me.Controls.Add(Me.支出2_lb)
        Me.Controls.Add(Me.美金現金_tb)
        Me.Controls.Add(Me.現金2_lb)
        Me.Controls.Add(Me.美金支票_tb)
        Me.Controls.Add(Me.支票2_lb)
        Me.Controls.Add(Me.美金_tb)
        Me.Controls.Add(Me.美金_lb)
        Me.Controls.Add(Me.人民幣現金餘額_tb)
        Me.Controls.Add(Me.餘1_lb)
        Me.Controls.Add(Me.人民幣支出_tb)
        Me.Controls.Add(Me.支出1_lb)
        Me.Controls.Add(Me.人民幣現金_tb)
        Me.Controls.Add(Me.現金1_lb)
        Me.Controls.Add(Me.人民幣支票_tb)
        Me.Controls.Add(Me.支票1_lb)
        Me.Controls.Add(Me.人民幣零用金_tb)
        Me.Controls.Add(Me.人民幣零用金_lb)
        Me.Controls.Add(Me.台幣現金餘額_tb)
        Me.Controls.Add(Me.餘_lb)
        Me.Controls.Add(Me.台幣支出_tb)
        Me.Controls.Add(Me.支出_lb)
        Me.Controls.Add(Me.台幣現金_tb)
        Me.Controls.Add(Me.現金_lb)
        Me.Controls.Add(Me.台幣支票_tb)
        Me.Controls.Add(Me.支票_lb)
        Me.Controls.Add(Me.台幣零用金_tb)
        Me.Controls.Add(Me.台幣_lb)
        Me.Controls.Add(Me.財務彙總_dgv)
        Me.Controls.Add(Me.明細_dgv)
        Me.Controls.Add(Me.簽名圖_pb)
        Me.Controls.Add(Me.圖片編碼_tb)
        Me.Controls.Add(Me.圖片編碼_lb)
        Me.Controls.Add(Me.驗證碼_tb)
        Me.Controls.Add(Me.驗證碼_lb)
        Me.Controls.Add(Me.審核日期_dtp)
        Me.Controls.Add(Me.日期1_lb)
        Me.Controls.Add(Me.審核人_tb)
        Me.Controls.Add(Me.審核人_lb)
        Me.Controls.Add(Me.申請日期_dtp)
        Me.Controls.Add(Me.日期_lb)
        Me.Controls.Add(Me.申請人_tb)
        Me.Controls.Add(Me.申請人_lb)
        Me.Controls.Add(Me.收支單號_tb)
        Me.Controls.Add(Me.營運成本收支單號_lb)
        Me.Controls.Add(Me.單據彙總_dgv)
        Me.Controls.Add(Me.支付單列印成EXCEL_bt)
        Me.Controls.Add(Me.彙總_rb)
        Me.Controls.Add(Me.明細_rb)
        Me.Controls.Add(Me.一般月_ch)
        Me.Controls.Add(Me.會計月_ch)
        Me.Controls.Add(Me.下個月_bt)
        Me.Controls.Add(Me.上個月_bt)
        Me.Controls.Add(Me.當月_bt)
        Me.Controls.Add(Me.當日_bt)
        Me.Controls.Add(Me.中間日期_dtp)
        Me.Controls.Add(Me.結束日期_dtp)
        Me.Controls.Add(Me.到_lb)
        Me.Controls.Add(Me.開始日期_dtp)
        Me.Controls.Add(Me.已核准的營運成本收支單_lb)
        Me.Name = "營運成本收支單一覽表"
        Me.Text = "營運成本收支單一覽表"
        CType(Me.單據彙總_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.簽名圖_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.明細_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.財務彙總_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
