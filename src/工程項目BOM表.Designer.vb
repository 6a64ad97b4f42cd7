Partial Class 工程項目BOM表

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.工程項目BOM表_tp = New System.Windows.Forms.TabPage()
        Me.報價單資料轉BOM表_tp = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.主項目_tb = New System.Windows.Forms.TextBox()
        Me.新建_bt = New System.Windows.Forms.Button()
        Me.存檔_bt = New System.Windows.Forms.Button()
        Me.刪除專案_bt = New System.Windows.Forms.Button()
        Me.翻譯_bt = New System.Windows.Forms.Button()
        Me.TW_ch = New System.Windows.Forms.CheckBox()
        Me.IN_ch = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.項目_tb = New System.Windows.Forms.TextBox()
        Me.翻譯1_bt = New System.Windows.Forms.Button()
        Me.新增資料2_bt = New System.Windows.Forms.Button()
        Me.總表選擇刪除1_bt = New System.Windows.Forms.Button()
        Me.排序2_bt = New System.Windows.Forms.Button()
        Me.BOM表控制_dgv = New System.Windows.Forms.DataGridView()
        Me.BOM表明細_dgv = New System.Windows.Forms.DataGridView()
        Me.空間1 = New System.Windows.Forms.Panel()
        Me.群組編碼_lb = New System.Windows.Forms.Label()
        Me.新群組1_cb = New System.Windows.Forms.ComboBox()
        Me.群組編碼_cb = New System.Windows.Forms.ComboBox()
        Me.搜尋_bt = New System.Windows.Forms.Button()
        Me.小間距_ch = New System.Windows.Forms.CheckBox()
        Me.中間距_ch = New System.Windows.Forms.CheckBox()
        Me.大間距_ch = New System.Windows.Forms.CheckBox()
        Me.詳細資料2_ch = New System.Windows.Forms.CheckBox()
        Me.物料清單_dgv = New System.Windows.Forms.DataGridView()
        Me.物料規格_dgv = New System.Windows.Forms.DataGridView()
        Me.物料圖1_pb = New System.Windows.Forms.PictureBox()
        Me.料號_lb = New System.Windows.Forms.Label()
        Me.料號_tb = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.料號1_tb = New System.Windows.Forms.TextBox()
        Me.申請數_lb = New System.Windows.Forms.Label()
        Me.申請數_nud = New System.Windows.Forms.NumericUpDown()
        Me.選擇材料新增到明細表_bt = New System.Windows.Forms.Button()
        Me.修改明細表上的材料指定_bt = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.項目流水_tb = New System.Windows.Forms.TextBox()
        Me.明細流水_tb = New System.Windows.Forms.TextBox()
        Me.選擇項1_tb = New System.Windows.Forms.TextBox()
        Me.選擇項2_tb = New System.Windows.Forms.TextBox()
        Me.選擇項3_tb = New System.Windows.Forms.TextBox()
        Me.群組碼_tb = New System.Windows.Forms.TextBox()
        Me.X_2_tb = New System.Windows.Forms.TextBox()
        Me.Y_2_tb = New System.Windows.Forms.TextBox()
        Me.X_3_tb = New System.Windows.Forms.TextBox()
        Me.Y_3_tb = New System.Windows.Forms.TextBox()
        Me.DGV位置1 = New System.Windows.Forms.NumericUpDown()
        Me.DGV位置2 = New System.Windows.Forms.NumericUpDown()
        Me.語言_dgv = New System.Windows.Forms.DataGridView()
        Me.範例文本_dgv = New System.Windows.Forms.DataGridView()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.關鍵字搜尋_tb = New System.Windows.Forms.TextBox()
        Me.查詢_bt = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.合約編號1_cb = New System.Windows.Forms.ComboBox()
        Me.縮放2_bt = New System.Windows.Forms.Button()
        Me.合約_dgv = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.合約編號_tb = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.選取主項_tb = New System.Windows.Forms.TextBox()
        Me.開始選擇_ch = New System.Windows.Forms.CheckBox()
        Me.選擇存檔_bt = New System.Windows.Forms.Button()
        Me.準備讀取_bt = New System.Windows.Forms.Button()
        Me.取消選取_bt = New System.Windows.Forms.Button()
        Me.報價明細表_dgv = New System.Windows.Forms.DataGridView()
        Me.等待翻譯_tim = New System.Windows.Forms.Timer(Me.components)
        Me.等待翻譯1_tim = New System.Windows.Forms.Timer(Me.components)
        CType(Me.BOM表控制_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BOM表明細_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.物料清單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.物料規格_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.物料圖1_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.申請數_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV位置1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV位置2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.範例文本_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.合約_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.報價明細表_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.工程項目BOM表_tp.SuspendLayout()
        Me.報價單資料轉BOM表_tp.SuspendLayout()
        Me.空間1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        'TabControl1
        Me.TabControl1.Controls.Add(Me.工程項目BOM表_tp)
        Me.TabControl1.Controls.Add(Me.報價單資料轉BOM表_tp)
        Me.TabControl1.Location = New System.Drawing.Point(3, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(1274, 714)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '工程項目BOM表_tp
        Me.工程項目BOM表_tp.Controls.Add(Me.Label1)
        Me.工程項目BOM表_tp.Controls.Add(Me.主項目_tb)
        Me.工程項目BOM表_tp.Controls.Add(Me.新建_bt)
        Me.工程項目BOM表_tp.Controls.Add(Me.存檔_bt)
        Me.工程項目BOM表_tp.Controls.Add(Me.刪除專案_bt)
        Me.工程項目BOM表_tp.Controls.Add(Me.翻譯_bt)
        Me.工程項目BOM表_tp.Controls.Add(Me.TW_ch)
        Me.工程項目BOM表_tp.Controls.Add(Me.IN_ch)
        Me.工程項目BOM表_tp.Controls.Add(Me.Label2)
        Me.工程項目BOM表_tp.Controls.Add(Me.項目_tb)
        Me.工程項目BOM表_tp.Controls.Add(Me.翻譯1_bt)
        Me.工程項目BOM表_tp.Controls.Add(Me.新增資料2_bt)
        Me.工程項目BOM表_tp.Controls.Add(Me.總表選擇刪除1_bt)
        Me.工程項目BOM表_tp.Controls.Add(Me.排序2_bt)
        Me.工程項目BOM表_tp.Controls.Add(Me.BOM表控制_dgv)
        Me.工程項目BOM表_tp.Controls.Add(Me.BOM表明細_dgv)
        Me.工程項目BOM表_tp.Controls.Add(Me.空間1)
        Me.工程項目BOM表_tp.Controls.Add(Me.Panel1)
        Me.工程項目BOM表_tp.Location = New System.Drawing.Point(4, 25)
        Me.工程項目BOM表_tp.Name = "工程項目BOM表_tp"
        Me.工程項目BOM表_tp.Size = New System.Drawing.Size(1266, 685)
        Me.工程項目BOM表_tp.TabIndex = 1
        Me.工程項目BOM表_tp.Text = "工程項目BOM表"
        Me.工程項目BOM表_tp.UseVisualStyleBackColor = True
        '報價單資料轉BOM表_tp
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.Label7)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.關鍵字搜尋_tb)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.查詢_bt)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.Label40)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.合約編號1_cb)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.縮放2_bt)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.合約_dgv)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.Label3)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.合約編號_tb)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.Label4)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.選取主項_tb)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.開始選擇_ch)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.選擇存檔_bt)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.準備讀取_bt)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.取消選取_bt)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.報價明細表_dgv)
        Me.報價單資料轉BOM表_tp.Location = New System.Drawing.Point(4, 25)
        Me.報價單資料轉BOM表_tp.Name = "報價單資料轉BOM表_tp"
        Me.報價單資料轉BOM表_tp.Size = New System.Drawing.Size(1266, 685)
        Me.報價單資料轉BOM表_tp.TabIndex = 2
        Me.報價單資料轉BOM表_tp.Text = "報價單資料轉BOM表"
        Me.報價單資料轉BOM表_tp.UseVisualStyleBackColor = True
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "BOM項目"
        '主項目_tb
        Me.主項目_tb.Location = New System.Drawing.Point(70, 5)
        Me.主項目_tb.Name = "主項目_tb"
        Me.主項目_tb.Size = New System.Drawing.Size(200, 23)
        Me.主項目_tb.TabIndex = 4
        '新建_bt
        Me.新建_bt.Location = New System.Drawing.Point(275, 3)
        Me.新建_bt.Name = "新建_bt"
        Me.新建_bt.Size = New System.Drawing.Size(60, 28)
        Me.新建_bt.TabIndex = 5
        Me.新建_bt.Text = "新建"
        Me.新建_bt.UseVisualStyleBackColor = True
        '存檔_bt
        Me.存檔_bt.Location = New System.Drawing.Point(340, 3)
        Me.存檔_bt.Name = "存檔_bt"
        Me.存檔_bt.Size = New System.Drawing.Size(60, 28)
        Me.存檔_bt.TabIndex = 6
        Me.存檔_bt.Text = "存檔"
        Me.存檔_bt.UseVisualStyleBackColor = True
        '刪除專案_bt
        Me.刪除專案_bt.Location = New System.Drawing.Point(405, 3)
        Me.刪除專案_bt.Name = "刪除專案_bt"
        Me.刪除專案_bt.Size = New System.Drawing.Size(80, 28)
        Me.刪除專案_bt.TabIndex = 7
        Me.刪除專案_bt.Text = "刪除專案"
        Me.刪除專案_bt.UseVisualStyleBackColor = True
        '翻譯_bt
        Me.翻譯_bt.Location = New System.Drawing.Point(490, 3)
        Me.翻譯_bt.Name = "翻譯_bt"
        Me.翻譯_bt.Size = New System.Drawing.Size(60, 28)
        Me.翻譯_bt.TabIndex = 8
        Me.翻譯_bt.Text = "翻譯"
        Me.翻譯_bt.UseVisualStyleBackColor = True
        'TW_ch
        Me.TW_ch.AutoSize = True
        Me.TW_ch.Location = New System.Drawing.Point(555, 6)
        Me.TW_ch.Name = "TW_ch"
        Me.TW_ch.Size = New System.Drawing.Size(45, 20)
        Me.TW_ch.TabIndex = 9
        Me.TW_ch.Text = "TW"
        Me.TW_ch.UseVisualStyleBackColor = True
        Me.TW_ch.Checked = True
        Me.TW_ch.CheckState = System.Windows.Forms.CheckState.Checked
        'IN_ch
        Me.IN_ch.AutoSize = True
        Me.IN_ch.Location = New System.Drawing.Point(605, 6)
        Me.IN_ch.Name = "IN_ch"
        Me.IN_ch.Size = New System.Drawing.Size(45, 20)
        Me.IN_ch.TabIndex = 10
        Me.IN_ch.Text = "IN"
        Me.IN_ch.UseVisualStyleBackColor = True
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(340, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 16)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "明細項目"
        '項目_tb
        Me.項目_tb.Location = New System.Drawing.Point(400, 33)
        Me.項目_tb.Name = "項目_tb"
        Me.項目_tb.Size = New System.Drawing.Size(300, 23)
        Me.項目_tb.TabIndex = 12
        '翻譯1_bt
        Me.翻譯1_bt.Location = New System.Drawing.Point(705, 31)
        Me.翻譯1_bt.Name = "翻譯1_bt"
        Me.翻譯1_bt.Size = New System.Drawing.Size(60, 28)
        Me.翻譯1_bt.TabIndex = 13
        Me.翻譯1_bt.Text = "翻譯"
        Me.翻譯1_bt.UseVisualStyleBackColor = True
        '新增資料2_bt
        Me.新增資料2_bt.Location = New System.Drawing.Point(770, 31)
        Me.新增資料2_bt.Name = "新增資料2_bt"
        Me.新增資料2_bt.Size = New System.Drawing.Size(60, 28)
        Me.新增資料2_bt.TabIndex = 14
        Me.新增資料2_bt.Text = "新增"
        Me.新增資料2_bt.UseVisualStyleBackColor = True
        '總表選擇刪除1_bt
        Me.總表選擇刪除1_bt.Location = New System.Drawing.Point(835, 31)
        Me.總表選擇刪除1_bt.Name = "總表選擇刪除1_bt"
        Me.總表選擇刪除1_bt.Size = New System.Drawing.Size(60, 28)
        Me.總表選擇刪除1_bt.TabIndex = 15
        Me.總表選擇刪除1_bt.Text = "刪除"
        Me.總表選擇刪除1_bt.UseVisualStyleBackColor = True
        '排序2_bt
        Me.排序2_bt.Location = New System.Drawing.Point(5, 33)
        Me.排序2_bt.Name = "排序2_bt"
        Me.排序2_bt.Size = New System.Drawing.Size(60, 28)
        Me.排序2_bt.TabIndex = 16
        Me.排序2_bt.Text = "排序"
        Me.排序2_bt.UseVisualStyleBackColor = True
        'BOM表控制_dgv
        Me.BOM表控制_dgv.Location = New System.Drawing.Point(5, 62)
        Me.BOM表控制_dgv.Name = "BOM表控制_dgv"
        Me.BOM表控制_dgv.Size = New System.Drawing.Size(330, 618)
        Me.BOM表控制_dgv.TabIndex = 17
        Me.BOM表控制_dgv.AllowUserToAddRows = False
        Me.BOM表控制_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.BOM表控制_dgv.BackgroundColor = System.Drawing.Color.White
        Me.BOM表控制_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.BOM表控制_dgv.RowHeadersWidth = 5
        Me.BOM表控制_dgv.RowTemplate.Height = 24
        Me.BOM表控制_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BOM表控制_dgv.ReadOnly = True
        Me.BOM表控制_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        'BOM表明細_dgv
        Me.BOM表明細_dgv.Location = New System.Drawing.Point(340, 62)
        Me.BOM表明細_dgv.Name = "BOM表明細_dgv"
        Me.BOM表明細_dgv.Size = New System.Drawing.Size(555, 618)
        Me.BOM表明細_dgv.TabIndex = 18
        Me.BOM表明細_dgv.AllowUserToAddRows = False
        Me.BOM表明細_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.BOM表明細_dgv.BackgroundColor = System.Drawing.Color.White
        Me.BOM表明細_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.BOM表明細_dgv.RowHeadersWidth = 5
        Me.BOM表明細_dgv.RowTemplate.Height = 24
        Me.BOM表明細_dgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '空間1
        Me.空間1.Controls.Add(Me.群組編碼_lb)
        Me.空間1.Controls.Add(Me.新群組1_cb)
        Me.空間1.Controls.Add(Me.群組編碼_cb)
        Me.空間1.Controls.Add(Me.搜尋_bt)
        Me.空間1.Controls.Add(Me.小間距_ch)
        Me.空間1.Controls.Add(Me.中間距_ch)
        Me.空間1.Controls.Add(Me.大間距_ch)
        Me.空間1.Controls.Add(Me.詳細資料2_ch)
        Me.空間1.Controls.Add(Me.物料清單_dgv)
        Me.空間1.Controls.Add(Me.物料規格_dgv)
        Me.空間1.Controls.Add(Me.物料圖1_pb)
        Me.空間1.Controls.Add(Me.料號_lb)
        Me.空間1.Controls.Add(Me.料號_tb)
        Me.空間1.Controls.Add(Me.Label32)
        Me.空間1.Controls.Add(Me.料號1_tb)
        Me.空間1.Controls.Add(Me.申請數_lb)
        Me.空間1.Controls.Add(Me.申請數_nud)
        Me.空間1.Controls.Add(Me.選擇材料新增到明細表_bt)
        Me.空間1.Controls.Add(Me.修改明細表上的材料指定_bt)
        Me.空間1.Location = New System.Drawing.Point(900, 3)
        Me.空間1.Name = "空間1"
        Me.空間1.Size = New System.Drawing.Size(362, 677)
        Me.空間1.TabIndex = 19
        Me.空間1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.空間1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '群組編碼_lb
        Me.群組編碼_lb.AutoSize = True
        Me.群組編碼_lb.Location = New System.Drawing.Point(3, 6)
        Me.群組編碼_lb.Name = "群組編碼_lb"
        Me.群組編碼_lb.Size = New System.Drawing.Size(31, 16)
        Me.群組編碼_lb.TabIndex = 20
        Me.群組編碼_lb.Text = "群組"
        '新群組1_cb
        Me.新群組1_cb.Location = New System.Drawing.Point(40, 3)
        Me.新群組1_cb.Name = "新群組1_cb"
        Me.新群組1_cb.Size = New System.Drawing.Size(140, 24)
        Me.新群組1_cb.TabIndex = 21
        '群組編碼_cb
        Me.群組編碼_cb.Location = New System.Drawing.Point(185, 3)
        Me.群組編碼_cb.Name = "群組編碼_cb"
        Me.群組編碼_cb.Size = New System.Drawing.Size(80, 24)
        Me.群組編碼_cb.TabIndex = 22
        '搜尋_bt
        Me.搜尋_bt.Location = New System.Drawing.Point(270, 2)
        Me.搜尋_bt.Name = "搜尋_bt"
        Me.搜尋_bt.Size = New System.Drawing.Size(80, 28)
        Me.搜尋_bt.TabIndex = 23
        Me.搜尋_bt.Text = "搜尋"
        Me.搜尋_bt.UseVisualStyleBackColor = True
        '小間距_ch
        Me.小間距_ch.AutoSize = True
        Me.小間距_ch.Location = New System.Drawing.Point(3, 32)
        Me.小間距_ch.Name = "小間距_ch"
        Me.小間距_ch.Size = New System.Drawing.Size(40, 20)
        Me.小間距_ch.TabIndex = 24
        Me.小間距_ch.Text = "小"
        Me.小間距_ch.UseVisualStyleBackColor = True
        Me.小間距_ch.Checked = True
        Me.小間距_ch.CheckState = System.Windows.Forms.CheckState.Checked
        '中間距_ch
        Me.中間距_ch.AutoSize = True
        Me.中間距_ch.Location = New System.Drawing.Point(50, 32)
        Me.中間距_ch.Name = "中間距_ch"
        Me.中間距_ch.Size = New System.Drawing.Size(40, 20)
        Me.中間距_ch.TabIndex = 25
        Me.中間距_ch.Text = "中"
        Me.中間距_ch.UseVisualStyleBackColor = True
        '大間距_ch
        Me.大間距_ch.AutoSize = True
        Me.大間距_ch.Location = New System.Drawing.Point(97, 32)
        Me.大間距_ch.Name = "大間距_ch"
        Me.大間距_ch.Size = New System.Drawing.Size(40, 20)
        Me.大間距_ch.TabIndex = 26
        Me.大間距_ch.Text = "大"
        Me.大間距_ch.UseVisualStyleBackColor = True
        '詳細資料2_ch
        Me.詳細資料2_ch.AutoSize = True
        Me.詳細資料2_ch.Location = New System.Drawing.Point(150, 32)
        Me.詳細資料2_ch.Name = "詳細資料2_ch"
        Me.詳細資料2_ch.Size = New System.Drawing.Size(75, 20)
        Me.詳細資料2_ch.TabIndex = 27
        Me.詳細資料2_ch.Text = "詳細資料"
        Me.詳細資料2_ch.UseVisualStyleBackColor = True
        '物料清單_dgv
        Me.物料清單_dgv.Location = New System.Drawing.Point(3, 56)
        Me.物料清單_dgv.Name = "物料清單_dgv"
        AddHandler Me.物料清單_dgv.DataBindingComplete, AddressOf 補圖片欄
        Me.物料清單_dgv.Size = New System.Drawing.Size(352, 230)
        Me.物料清單_dgv.TabIndex = 28
        Me.物料清單_dgv.AllowUserToAddRows = False
        Me.物料清單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.物料清單_dgv.BackgroundColor = System.Drawing.Color.White
        Me.物料清單_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.物料清單_dgv.RowHeadersWidth = 5
        Me.物料清單_dgv.RowTemplate.Height = 24
        Me.物料清單_dgv.ReadOnly = True
        Me.物料清單_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '物料規格_dgv
        Me.物料規格_dgv.Location = New System.Drawing.Point(3, 290)
        Me.物料規格_dgv.Name = "物料規格_dgv"
        Me.物料規格_dgv.Size = New System.Drawing.Size(352, 200)
        Me.物料規格_dgv.TabIndex = 29
        Me.物料規格_dgv.AllowUserToAddRows = False
        Me.物料規格_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.物料規格_dgv.BackgroundColor = System.Drawing.Color.White
        Me.物料規格_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.物料規格_dgv.RowHeadersWidth = 5
        Me.物料規格_dgv.RowTemplate.Height = 24
        '物料圖1_pb
        Me.物料圖1_pb.Location = New System.Drawing.Point(3, 495)
        Me.物料圖1_pb.Name = "物料圖1_pb"
        Me.物料圖1_pb.Size = New System.Drawing.Size(120, 120)
        Me.物料圖1_pb.TabIndex = 30
        Me.物料圖1_pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.物料圖1_pb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '料號_lb
        Me.料號_lb.AutoSize = True
        Me.料號_lb.Location = New System.Drawing.Point(128, 498)
        Me.料號_lb.Name = "料號_lb"
        Me.料號_lb.Size = New System.Drawing.Size(31, 16)
        Me.料號_lb.TabIndex = 31
        Me.料號_lb.Text = "料號"
        '料號_tb
        Me.料號_tb.Location = New System.Drawing.Point(190, 495)
        Me.料號_tb.Name = "料號_tb"
        Me.料號_tb.Size = New System.Drawing.Size(165, 23)
        Me.料號_tb.TabIndex = 32
        Me.料號_tb.ReadOnly = True
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(128, 524)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(55, 16)
        Me.Label32.TabIndex = 33
        Me.Label32.Text = "規格料號"
        '料號1_tb
        Me.料號1_tb.Location = New System.Drawing.Point(190, 521)
        Me.料號1_tb.Name = "料號1_tb"
        Me.料號1_tb.Size = New System.Drawing.Size(165, 23)
        Me.料號1_tb.TabIndex = 34
        Me.料號1_tb.ReadOnly = True
        '申請數_lb
        Me.申請數_lb.AutoSize = True
        Me.申請數_lb.Location = New System.Drawing.Point(128, 550)
        Me.申請數_lb.Name = "申請數_lb"
        Me.申請數_lb.Size = New System.Drawing.Size(31, 16)
        Me.申請數_lb.TabIndex = 35
        Me.申請數_lb.Text = "數量"
        '申請數_nud
        Me.申請數_nud.Location = New System.Drawing.Point(190, 547)
        Me.申請數_nud.Name = "申請數_nud"
        Me.申請數_nud.Size = New System.Drawing.Size(90, 23)
        Me.申請數_nud.TabIndex = 36
        Me.申請數_nud.DecimalPlaces = 2
        Me.申請數_nud.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        '選擇材料新增到明細表_bt
        Me.選擇材料新增到明細表_bt.Location = New System.Drawing.Point(128, 575)
        Me.選擇材料新增到明細表_bt.Name = "選擇材料新增到明細表_bt"
        Me.選擇材料新增到明細表_bt.Size = New System.Drawing.Size(227, 28)
        Me.選擇材料新增到明細表_bt.TabIndex = 37
        Me.選擇材料新增到明細表_bt.Text = "選擇材料新增到明細表"
        Me.選擇材料新增到明細表_bt.UseVisualStyleBackColor = True
        '修改明細表上的材料指定_bt
        Me.修改明細表上的材料指定_bt.Location = New System.Drawing.Point(128, 606)
        Me.修改明細表上的材料指定_bt.Name = "修改明細表上的材料指定_bt"
        Me.修改明細表上的材料指定_bt.Size = New System.Drawing.Size(227, 28)
        Me.修改明細表上的材料指定_bt.TabIndex = 38
        Me.修改明細表上的材料指定_bt.Text = "修改明細表上的材料指定"
        Me.修改明細表上的材料指定_bt.UseVisualStyleBackColor = True
        'Panel1
        Me.Panel1.Controls.Add(Me.項目流水_tb)
        Me.Panel1.Controls.Add(Me.明細流水_tb)
        Me.Panel1.Controls.Add(Me.選擇項1_tb)
        Me.Panel1.Controls.Add(Me.選擇項2_tb)
        Me.Panel1.Controls.Add(Me.選擇項3_tb)
        Me.Panel1.Controls.Add(Me.群組碼_tb)
        Me.Panel1.Controls.Add(Me.X_2_tb)
        Me.Panel1.Controls.Add(Me.Y_2_tb)
        Me.Panel1.Controls.Add(Me.X_3_tb)
        Me.Panel1.Controls.Add(Me.Y_3_tb)
        Me.Panel1.Controls.Add(Me.DGV位置1)
        Me.Panel1.Controls.Add(Me.DGV位置2)
        Me.Panel1.Controls.Add(Me.語言_dgv)
        Me.Panel1.Controls.Add(Me.範例文本_dgv)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(10, 10)
        Me.Panel1.TabIndex = 39
        Me.Panel1.Visible = False
        '項目流水_tb
        Me.項目流水_tb.Location = New System.Drawing.Point(0, 0)
        Me.項目流水_tb.Name = "項目流水_tb"
        Me.項目流水_tb.Size = New System.Drawing.Size(10, 23)
        Me.項目流水_tb.TabIndex = 40
        '明細流水_tb
        Me.明細流水_tb.Location = New System.Drawing.Point(0, 0)
        Me.明細流水_tb.Name = "明細流水_tb"
        Me.明細流水_tb.Size = New System.Drawing.Size(10, 23)
        Me.明細流水_tb.TabIndex = 41
        '選擇項1_tb
        Me.選擇項1_tb.Location = New System.Drawing.Point(0, 0)
        Me.選擇項1_tb.Name = "選擇項1_tb"
        Me.選擇項1_tb.Size = New System.Drawing.Size(10, 23)
        Me.選擇項1_tb.TabIndex = 42
        '選擇項2_tb
        Me.選擇項2_tb.Location = New System.Drawing.Point(0, 0)
        Me.選擇項2_tb.Name = "選擇項2_tb"
        Me.選擇項2_tb.Size = New System.Drawing.Size(10, 23)
        Me.選擇項2_tb.TabIndex = 43
        '選擇項3_tb
        Me.選擇項3_tb.Location = New System.Drawing.Point(0, 0)
        Me.選擇項3_tb.Name = "選擇項3_tb"
        Me.選擇項3_tb.Size = New System.Drawing.Size(10, 23)
        Me.選擇項3_tb.TabIndex = 44
        '群組碼_tb
        Me.群組碼_tb.Location = New System.Drawing.Point(0, 0)
        Me.群組碼_tb.Name = "群組碼_tb"
        Me.群組碼_tb.Size = New System.Drawing.Size(10, 23)
        Me.群組碼_tb.TabIndex = 45
        'X_2_tb
        Me.X_2_tb.Location = New System.Drawing.Point(0, 0)
        Me.X_2_tb.Name = "X_2_tb"
        Me.X_2_tb.Size = New System.Drawing.Size(10, 23)
        Me.X_2_tb.TabIndex = 46
        'Y_2_tb
        Me.Y_2_tb.Location = New System.Drawing.Point(0, 0)
        Me.Y_2_tb.Name = "Y_2_tb"
        Me.Y_2_tb.Size = New System.Drawing.Size(10, 23)
        Me.Y_2_tb.TabIndex = 47
        'X_3_tb
        Me.X_3_tb.Location = New System.Drawing.Point(0, 0)
        Me.X_3_tb.Name = "X_3_tb"
        Me.X_3_tb.Size = New System.Drawing.Size(10, 23)
        Me.X_3_tb.TabIndex = 48
        'Y_3_tb
        Me.Y_3_tb.Location = New System.Drawing.Point(0, 0)
        Me.Y_3_tb.Name = "Y_3_tb"
        Me.Y_3_tb.Size = New System.Drawing.Size(10, 23)
        Me.Y_3_tb.TabIndex = 49
        'DGV位置1
        Me.DGV位置1.Location = New System.Drawing.Point(0, 0)
        Me.DGV位置1.Name = "DGV位置1"
        Me.DGV位置1.Size = New System.Drawing.Size(10, 23)
        Me.DGV位置1.TabIndex = 50
        Me.DGV位置1.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        'DGV位置2
        Me.DGV位置2.Location = New System.Drawing.Point(0, 0)
        Me.DGV位置2.Name = "DGV位置2"
        Me.DGV位置2.Size = New System.Drawing.Size(10, 23)
        Me.DGV位置2.TabIndex = 51
        Me.DGV位置2.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        '語言_dgv
        Me.語言_dgv.Location = New System.Drawing.Point(0, 0)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.Size = New System.Drawing.Size(10, 10)
        Me.語言_dgv.TabIndex = 52
        Me.語言_dgv.AllowUserToAddRows = False
        Me.語言_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.語言_dgv.BackgroundColor = System.Drawing.Color.White
        Me.語言_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.語言_dgv.RowHeadersWidth = 5
        Me.語言_dgv.RowTemplate.Height = 24
        '範例文本_dgv
        Me.範例文本_dgv.Location = New System.Drawing.Point(0, 0)
        Me.範例文本_dgv.Name = "範例文本_dgv"
        Me.範例文本_dgv.Size = New System.Drawing.Size(10, 10)
        Me.範例文本_dgv.TabIndex = 53
        Me.範例文本_dgv.AllowUserToAddRows = False
        Me.範例文本_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.範例文本_dgv.BackgroundColor = System.Drawing.Color.White
        Me.範例文本_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.範例文本_dgv.RowHeadersWidth = 5
        Me.範例文本_dgv.RowTemplate.Height = 24
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 16)
        Me.Label7.TabIndex = 54
        Me.Label7.Text = "關鍵字搜尋"
        '關鍵字搜尋_tb
        Me.關鍵字搜尋_tb.Location = New System.Drawing.Point(75, 2)
        Me.關鍵字搜尋_tb.Name = "關鍵字搜尋_tb"
        Me.關鍵字搜尋_tb.Size = New System.Drawing.Size(115, 23)
        Me.關鍵字搜尋_tb.TabIndex = 55
        '查詢_bt
        Me.查詢_bt.Location = New System.Drawing.Point(194, 0)
        Me.查詢_bt.Name = "查詢_bt"
        Me.查詢_bt.Size = New System.Drawing.Size(40, 28)
        Me.查詢_bt.TabIndex = 56
        Me.查詢_bt.Text = "查詢"
        Me.查詢_bt.UseVisualStyleBackColor = True
        'Label40
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(5, 31)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(31, 16)
        Me.Label40.TabIndex = 57
        Me.Label40.Text = "甲方"
        '合約編號1_cb
        Me.合約編號1_cb.Location = New System.Drawing.Point(40, 28)
        Me.合約編號1_cb.Name = "合約編號1_cb"
        Me.合約編號1_cb.Size = New System.Drawing.Size(150, 24)
        Me.合約編號1_cb.TabIndex = 58
        '縮放2_bt
        Me.縮放2_bt.Location = New System.Drawing.Point(193, 28)
        Me.縮放2_bt.Name = "縮放2_bt"
        Me.縮放2_bt.Size = New System.Drawing.Size(39, 28)
        Me.縮放2_bt.TabIndex = 59
        Me.縮放2_bt.Text = "<>"
        Me.縮放2_bt.UseVisualStyleBackColor = True
        '合約_dgv
        Me.合約_dgv.Location = New System.Drawing.Point(4, 58)
        Me.合約_dgv.Name = "合約_dgv"
        Me.合約_dgv.Size = New System.Drawing.Size(232, 622)
        Me.合約_dgv.TabIndex = 60
        Me.合約_dgv.AllowUserToAddRows = False
        Me.合約_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.合約_dgv.BackgroundColor = System.Drawing.Color.White
        Me.合約_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.合約_dgv.RowHeadersWidth = 5
        Me.合約_dgv.RowTemplate.Height = 24
        Me.合約_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.合約_dgv.ReadOnly = True
        Me.合約_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(245, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 16)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = "合約編號"
        '合約編號_tb
        Me.合約編號_tb.Location = New System.Drawing.Point(305, 5)
        Me.合約編號_tb.Name = "合約編號_tb"
        Me.合約編號_tb.Size = New System.Drawing.Size(200, 23)
        Me.合約編號_tb.TabIndex = 62
        Me.合約編號_tb.ReadOnly = True
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(515, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 16)
        Me.Label4.TabIndex = 63
        Me.Label4.Text = "選取主項"
        '選取主項_tb
        Me.選取主項_tb.Location = New System.Drawing.Point(575, 5)
        Me.選取主項_tb.Name = "選取主項_tb"
        Me.選取主項_tb.Size = New System.Drawing.Size(200, 23)
        Me.選取主項_tb.TabIndex = 64
        Me.選取主項_tb.ReadOnly = True
        '開始選擇_ch
        Me.開始選擇_ch.AutoSize = True
        Me.開始選擇_ch.Location = New System.Drawing.Point(785, 7)
        Me.開始選擇_ch.Name = "開始選擇_ch"
        Me.開始選擇_ch.Size = New System.Drawing.Size(75, 20)
        Me.開始選擇_ch.TabIndex = 65
        Me.開始選擇_ch.Text = "開始選擇"
        Me.開始選擇_ch.UseVisualStyleBackColor = True
        '選擇存檔_bt
        Me.選擇存檔_bt.Location = New System.Drawing.Point(865, 3)
        Me.選擇存檔_bt.Name = "選擇存檔_bt"
        Me.選擇存檔_bt.Size = New System.Drawing.Size(80, 28)
        Me.選擇存檔_bt.TabIndex = 66
        Me.選擇存檔_bt.Text = "選擇存檔"
        Me.選擇存檔_bt.UseVisualStyleBackColor = True
        '準備讀取_bt
        Me.準備讀取_bt.Location = New System.Drawing.Point(950, 3)
        Me.準備讀取_bt.Name = "準備讀取_bt"
        Me.準備讀取_bt.Size = New System.Drawing.Size(80, 28)
        Me.準備讀取_bt.TabIndex = 67
        Me.準備讀取_bt.Text = "準備讀取"
        Me.準備讀取_bt.UseVisualStyleBackColor = True
        '取消選取_bt
        Me.取消選取_bt.Location = New System.Drawing.Point(1035, 3)
        Me.取消選取_bt.Name = "取消選取_bt"
        Me.取消選取_bt.Size = New System.Drawing.Size(80, 28)
        Me.取消選取_bt.TabIndex = 68
        Me.取消選取_bt.Text = "取消選取"
        Me.取消選取_bt.UseVisualStyleBackColor = True
        '報價明細表_dgv
        Me.報價明細表_dgv.Location = New System.Drawing.Point(245, 34)
        Me.報價明細表_dgv.Name = "報價明細表_dgv"
        Me.報價明細表_dgv.Size = New System.Drawing.Size(1015, 646)
        Me.報價明細表_dgv.TabIndex = 69
        Me.報價明細表_dgv.AllowUserToAddRows = False
        Me.報價明細表_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.報價明細表_dgv.BackgroundColor = System.Drawing.Color.White
        Me.報價明細表_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.報價明細表_dgv.RowHeadersWidth = 5
        Me.報價明細表_dgv.RowTemplate.Height = 24
        Me.報價明細表_dgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.報價明細表_dgv.ReadOnly = True
        '等待翻譯_tim
        Me.等待翻譯_tim.Interval = 500
        '等待翻譯1_tim
        Me.等待翻譯1_tim.Interval = 500
        '
        '工程項目BOM表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1280, 720)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.KeyPreview = True
        Me.Name = "工程項目BOM表"
        Me.Text = "工程項目BOM表"
        CType(Me.BOM表控制_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BOM表明細_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.物料清單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.物料規格_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.物料圖1_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.申請數_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV位置1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV位置2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.範例文本_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.合約_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.報價明細表_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControl1.PerformLayout()
        Me.工程項目BOM表_tp.ResumeLayout(False)
        Me.工程項目BOM表_tp.PerformLayout()
        Me.報價單資料轉BOM表_tp.ResumeLayout(False)
        Me.報價單資料轉BOM表_tp.PerformLayout()
        Me.空間1.ResumeLayout(False)
        Me.空間1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
