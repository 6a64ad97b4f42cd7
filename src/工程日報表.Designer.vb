Partial Class 工程日報表

    Public Sub New()
        InitializeComponent()
        ds8 = New DataSet
        對話框 = New String(30) {}
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.工程執行主管_lb = New System.Windows.Forms.Label()
        Me.工程執行主管_cb = New System.Windows.Forms.ComboBox()
        Me.報表日期_lb = New System.Windows.Forms.Label()
        Me.報工日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.上一天_bt = New System.Windows.Forms.Button()
        Me.今天_bt = New System.Windows.Forms.Button()
        Me.下一天_bt = New System.Windows.Forms.Button()
        Me.上午_lb = New System.Windows.Forms.Label()
        Me.上午_cb = New System.Windows.Forms.ComboBox()
        Me.天氣_lb = New System.Windows.Forms.Label()
        Me.天氣_cb = New System.Windows.Forms.ComboBox()
        Me.語轉扭_bt = New System.Windows.Forms.Button()
        Me.甲方_lb = New System.Windows.Forms.Label()
        Me.合約編號1_cb = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.項目_tb = New System.Windows.Forms.TextBox()
        Me.翻譯1_bt = New System.Windows.Forms.Button()
        Me.下午_lb = New System.Windows.Forms.Label()
        Me.下午_cb = New System.Windows.Forms.ComboBox()
        Me.天氣1_lb = New System.Windows.Forms.Label()
        Me.天氣1_cb = New System.Windows.Forms.ComboBox()
        Me.TW_ch = New System.Windows.Forms.CheckBox()
        Me.IN_ch = New System.Windows.Forms.CheckBox()
        Me.Cancel_ch = New System.Windows.Forms.CheckBox()
        Me.新增項目_bt = New System.Windows.Forms.Button()
        Me.新建_bt = New System.Windows.Forms.Button()
        Me.完工_bt = New System.Windows.Forms.Button()
        Me.刪除專案_bt = New System.Windows.Forms.Button()
        Me.編碼_tb = New System.Windows.Forms.TextBox()
        Me.編碼1_tb = New System.Windows.Forms.TextBox()
        Me.編碼2_tb = New System.Windows.Forms.TextBox()
        Me.控制表流水_tb = New System.Windows.Forms.TextBox()
        Me.選擇項_tb = New System.Windows.Forms.TextBox()
        Me.選擇項1_tb = New System.Windows.Forms.TextBox()
        Me.選擇項3_tb = New System.Windows.Forms.TextBox()
        Me.語言_dgv = New System.Windows.Forms.DataGridView()
        Me.清單_dgv = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.已建檔_ch = New System.Windows.Forms.CheckBox()
        Me.翻譯_bt = New System.Windows.Forms.Button()
        Me.存檔_bt = New System.Windows.Forms.Button()
        Me.工作內容_tb = New System.Windows.Forms.TextBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.編號1_lb = New System.Windows.Forms.Label()
        Me.項目1_lb = New System.Windows.Forms.Label()
        Me.流水1_tb = New System.Windows.Forms.Label()
        Me.說明1_lb = New System.Windows.Forms.Label()
        Me.圖片清單1_dgv = New System.Windows.Forms.DataGridView()
        Me.圖片1_pb = New System.Windows.Forms.PictureBox()
        Me.順時鐘90度旋轉1_bt = New System.Windows.Forms.Button()
        Me.逆時鐘90度旋轉1_bt = New System.Windows.Forms.Button()
        Me.水平翻轉1_bt = New System.Windows.Forms.Button()
        Me.垂直翻轉1_bt = New System.Windows.Forms.Button()
        Me.編號2_lb = New System.Windows.Forms.Label()
        Me.項目2_lb = New System.Windows.Forms.Label()
        Me.流水2_tb = New System.Windows.Forms.Label()
        Me.說明2_lb = New System.Windows.Forms.Label()
        Me.圖片清單2_dgv = New System.Windows.Forms.DataGridView()
        Me.圖片2_pb = New System.Windows.Forms.PictureBox()
        Me.順時鐘90度旋轉2_bt = New System.Windows.Forms.Button()
        Me.逆時鐘90度旋轉2_bt = New System.Windows.Forms.Button()
        Me.水平翻轉2_bt = New System.Windows.Forms.Button()
        Me.垂直翻轉2_bt = New System.Windows.Forms.Button()
        Me.編號3_lb = New System.Windows.Forms.Label()
        Me.項目3_lb = New System.Windows.Forms.Label()
        Me.流水3_tb = New System.Windows.Forms.Label()
        Me.說明3_lb = New System.Windows.Forms.Label()
        Me.圖片清單3_dgv = New System.Windows.Forms.DataGridView()
        Me.圖片3_pb = New System.Windows.Forms.PictureBox()
        Me.順時鐘90度旋轉3_bt = New System.Windows.Forms.Button()
        Me.逆時鐘90度旋轉3_bt = New System.Windows.Forms.Button()
        Me.水平翻轉3_bt = New System.Windows.Forms.Button()
        Me.垂直翻轉3_bt = New System.Windows.Forms.Button()
        Me.編號4_lb = New System.Windows.Forms.Label()
        Me.項目4_lb = New System.Windows.Forms.Label()
        Me.流水4_tb = New System.Windows.Forms.Label()
        Me.說明4_lb = New System.Windows.Forms.Label()
        Me.圖片清單4_dgv = New System.Windows.Forms.DataGridView()
        Me.圖片4_pb = New System.Windows.Forms.PictureBox()
        Me.順時鐘90度旋轉4_bt = New System.Windows.Forms.Button()
        Me.逆時鐘90度旋轉4_bt = New System.Windows.Forms.Button()
        Me.水平翻轉4_bt = New System.Windows.Forms.Button()
        Me.垂直翻轉4_bt = New System.Windows.Forms.Button()
        Me.上一頁_bt = New System.Windows.Forms.Button()
        Me.目前頁數_lb = New System.Windows.Forms.Label()
        Me.目前頁數_nud = New System.Windows.Forms.NumericUpDown()
        Me.頁數_lb = New System.Windows.Forms.Label()
        Me.下一頁_bt = New System.Windows.Forms.Button()
        Me.視窗2_pl = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.日報表編輯_lb = New System.Windows.Forms.Label()
        Me.CanceL2_bt = New System.Windows.Forms.Button()
        Me.編號_lb = New System.Windows.Forms.Label()
        Me.項目_lb = New System.Windows.Forms.Label()
        Me.進度流水號_tb = New System.Windows.Forms.TextBox()
        Me.圖片庫_tb = New System.Windows.Forms.TextBox()
        Me.電腦_lb = New System.Windows.Forms.Label()
        Me.讀取資料夾路徑_bt = New System.Windows.Forms.Button()
        Me.檔案路徑_tb = New System.Windows.Forms.TextBox()
        Me.伺服器FTP文件夾_lb = New System.Windows.Forms.Label()
        Me.本機_wb = New System.Windows.Forms.WebBrowser()
        Me.伺服器_wb = New System.Windows.Forms.WebBrowser()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.檔案名稱_tb = New System.Windows.Forms.TextBox()
        Me.副檔名_tb = New System.Windows.Forms.TextBox()
        Me.圖檔入系統_bt = New System.Windows.Forms.Button()
        Me.刪除圖片_bt = New System.Windows.Forms.Button()
        Me.圖片清單_dgv = New System.Windows.Forms.DataGridView()
        Me.圖片_pb = New System.Windows.Forms.PictureBox()
        Me.圖庫清單_dgv = New System.Windows.Forms.DataGridView()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.等待翻譯_tim = New System.Windows.Forms.Timer(Me.components)
        Me.等待翻譯1_tim = New System.Windows.Forms.Timer(Me.components)
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.清單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        CType(Me.圖片清單1_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖片1_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖片清單2_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖片2_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖片清單3_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖片3_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖片清單4_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖片4_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.目前頁數_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖片清單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖片_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖庫清單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.視窗2_pl.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        'Panel1
        Me.Panel1.Controls.Add(Me.工程執行主管_lb)
        Me.Panel1.Controls.Add(Me.工程執行主管_cb)
        Me.Panel1.Controls.Add(Me.報表日期_lb)
        Me.Panel1.Controls.Add(Me.報工日期_dtp)
        Me.Panel1.Controls.Add(Me.上一天_bt)
        Me.Panel1.Controls.Add(Me.今天_bt)
        Me.Panel1.Controls.Add(Me.下一天_bt)
        Me.Panel1.Controls.Add(Me.上午_lb)
        Me.Panel1.Controls.Add(Me.上午_cb)
        Me.Panel1.Controls.Add(Me.天氣_lb)
        Me.Panel1.Controls.Add(Me.天氣_cb)
        Me.Panel1.Controls.Add(Me.語轉扭_bt)
        Me.Panel1.Controls.Add(Me.甲方_lb)
        Me.Panel1.Controls.Add(Me.合約編號1_cb)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.項目_tb)
        Me.Panel1.Controls.Add(Me.翻譯1_bt)
        Me.Panel1.Controls.Add(Me.下午_lb)
        Me.Panel1.Controls.Add(Me.下午_cb)
        Me.Panel1.Controls.Add(Me.天氣1_lb)
        Me.Panel1.Controls.Add(Me.天氣1_cb)
        Me.Panel1.Controls.Add(Me.TW_ch)
        Me.Panel1.Controls.Add(Me.IN_ch)
        Me.Panel1.Controls.Add(Me.Cancel_ch)
        Me.Panel1.Controls.Add(Me.新增項目_bt)
        Me.Panel1.Controls.Add(Me.新建_bt)
        Me.Panel1.Controls.Add(Me.完工_bt)
        Me.Panel1.Controls.Add(Me.刪除專案_bt)
        Me.Panel1.Controls.Add(Me.編碼_tb)
        Me.Panel1.Controls.Add(Me.編碼1_tb)
        Me.Panel1.Controls.Add(Me.編碼2_tb)
        Me.Panel1.Controls.Add(Me.控制表流水_tb)
        Me.Panel1.Controls.Add(Me.選擇項_tb)
        Me.Panel1.Controls.Add(Me.選擇項1_tb)
        Me.Panel1.Controls.Add(Me.選擇項3_tb)
        Me.Panel1.Controls.Add(Me.語言_dgv)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1280, 92)
        Me.Panel1.TabIndex = 0
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        '工程執行主管_lb
        Me.工程執行主管_lb.AutoSize = True
        Me.工程執行主管_lb.Location = New System.Drawing.Point(5, 8)
        Me.工程執行主管_lb.Name = "工程執行主管_lb"
        Me.工程執行主管_lb.Size = New System.Drawing.Size(79, 16)
        Me.工程執行主管_lb.TabIndex = 1
        Me.工程執行主管_lb.Text = "工程執行主管"
        '工程執行主管_cb
        Me.工程執行主管_cb.Location = New System.Drawing.Point(95, 5)
        Me.工程執行主管_cb.Name = "工程執行主管_cb"
        Me.工程執行主管_cb.Size = New System.Drawing.Size(150, 24)
        Me.工程執行主管_cb.TabIndex = 2
        '報表日期_lb
        Me.報表日期_lb.AutoSize = True
        Me.報表日期_lb.Location = New System.Drawing.Point(255, 8)
        Me.報表日期_lb.Name = "報表日期_lb"
        Me.報表日期_lb.Size = New System.Drawing.Size(55, 16)
        Me.報表日期_lb.TabIndex = 3
        Me.報表日期_lb.Text = "報表日期"
        '報工日期_dtp
        Me.報工日期_dtp.Location = New System.Drawing.Point(315, 5)
        Me.報工日期_dtp.Name = "報工日期_dtp"
        Me.報工日期_dtp.Size = New System.Drawing.Size(120, 23)
        Me.報工日期_dtp.TabIndex = 4
        Me.報工日期_dtp.CustomFormat = "yyyy/MM/dd"
        Me.報工日期_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        '上一天_bt
        Me.上一天_bt.Location = New System.Drawing.Point(440, 3)
        Me.上一天_bt.Name = "上一天_bt"
        Me.上一天_bt.Size = New System.Drawing.Size(60, 28)
        Me.上一天_bt.TabIndex = 5
        Me.上一天_bt.Text = "上一天"
        Me.上一天_bt.UseVisualStyleBackColor = True
        '今天_bt
        Me.今天_bt.Location = New System.Drawing.Point(503, 3)
        Me.今天_bt.Name = "今天_bt"
        Me.今天_bt.Size = New System.Drawing.Size(60, 28)
        Me.今天_bt.TabIndex = 6
        Me.今天_bt.Text = "今天"
        Me.今天_bt.UseVisualStyleBackColor = True
        '下一天_bt
        Me.下一天_bt.Location = New System.Drawing.Point(566, 3)
        Me.下一天_bt.Name = "下一天_bt"
        Me.下一天_bt.Size = New System.Drawing.Size(60, 28)
        Me.下一天_bt.TabIndex = 7
        Me.下一天_bt.Text = "下一天"
        Me.下一天_bt.UseVisualStyleBackColor = True
        '上午_lb
        Me.上午_lb.AutoSize = True
        Me.上午_lb.Location = New System.Drawing.Point(640, 8)
        Me.上午_lb.Name = "上午_lb"
        Me.上午_lb.Size = New System.Drawing.Size(55, 16)
        Me.上午_lb.TabIndex = 8
        Me.上午_lb.Text = "上午開工"
        '上午_cb
        Me.上午_cb.Location = New System.Drawing.Point(700, 5)
        Me.上午_cb.Name = "上午_cb"
        Me.上午_cb.Size = New System.Drawing.Size(90, 24)
        Me.上午_cb.TabIndex = 9
        '天氣_lb
        Me.天氣_lb.AutoSize = True
        Me.天氣_lb.Location = New System.Drawing.Point(800, 8)
        Me.天氣_lb.Name = "天氣_lb"
        Me.天氣_lb.Size = New System.Drawing.Size(55, 16)
        Me.天氣_lb.TabIndex = 10
        Me.天氣_lb.Text = "上午天氣"
        '天氣_cb
        Me.天氣_cb.Location = New System.Drawing.Point(860, 5)
        Me.天氣_cb.Name = "天氣_cb"
        Me.天氣_cb.Size = New System.Drawing.Size(100, 24)
        Me.天氣_cb.TabIndex = 11
        Me.天氣_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '語轉扭_bt
        Me.語轉扭_bt.Location = New System.Drawing.Point(1180, 3)
        Me.語轉扭_bt.Name = "語轉扭_bt"
        Me.語轉扭_bt.Size = New System.Drawing.Size(90, 28)
        Me.語轉扭_bt.TabIndex = 12
        Me.語轉扭_bt.Text = "語言切換"
        Me.語轉扭_bt.UseVisualStyleBackColor = True
        '甲方_lb
        Me.甲方_lb.AutoSize = True
        Me.甲方_lb.Location = New System.Drawing.Point(5, 36)
        Me.甲方_lb.Name = "甲方_lb"
        Me.甲方_lb.Size = New System.Drawing.Size(31, 16)
        Me.甲方_lb.TabIndex = 13
        Me.甲方_lb.Text = "工地"
        '合約編號1_cb
        Me.合約編號1_cb.Location = New System.Drawing.Point(95, 33)
        Me.合約編號1_cb.Name = "合約編號1_cb"
        Me.合約編號1_cb.Size = New System.Drawing.Size(150, 24)
        Me.合約編號1_cb.TabIndex = 14
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(255, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 16)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "項目"
        '項目_tb
        Me.項目_tb.Location = New System.Drawing.Point(315, 33)
        Me.項目_tb.Name = "項目_tb"
        Me.項目_tb.Size = New System.Drawing.Size(250, 23)
        Me.項目_tb.TabIndex = 16
        '翻譯1_bt
        Me.翻譯1_bt.Location = New System.Drawing.Point(570, 31)
        Me.翻譯1_bt.Name = "翻譯1_bt"
        Me.翻譯1_bt.Size = New System.Drawing.Size(60, 28)
        Me.翻譯1_bt.TabIndex = 17
        Me.翻譯1_bt.Text = "翻譯"
        Me.翻譯1_bt.UseVisualStyleBackColor = True
        '下午_lb
        Me.下午_lb.AutoSize = True
        Me.下午_lb.Location = New System.Drawing.Point(640, 36)
        Me.下午_lb.Name = "下午_lb"
        Me.下午_lb.Size = New System.Drawing.Size(55, 16)
        Me.下午_lb.TabIndex = 18
        Me.下午_lb.Text = "下午開工"
        '下午_cb
        Me.下午_cb.Location = New System.Drawing.Point(700, 33)
        Me.下午_cb.Name = "下午_cb"
        Me.下午_cb.Size = New System.Drawing.Size(90, 24)
        Me.下午_cb.TabIndex = 19
        '天氣1_lb
        Me.天氣1_lb.AutoSize = True
        Me.天氣1_lb.Location = New System.Drawing.Point(800, 36)
        Me.天氣1_lb.Name = "天氣1_lb"
        Me.天氣1_lb.Size = New System.Drawing.Size(55, 16)
        Me.天氣1_lb.TabIndex = 20
        Me.天氣1_lb.Text = "下午天氣"
        '天氣1_cb
        Me.天氣1_cb.Location = New System.Drawing.Point(860, 33)
        Me.天氣1_cb.Name = "天氣1_cb"
        Me.天氣1_cb.Size = New System.Drawing.Size(100, 24)
        Me.天氣1_cb.TabIndex = 21
        Me.天氣1_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        'TW_ch
        Me.TW_ch.AutoSize = True
        Me.TW_ch.Location = New System.Drawing.Point(970, 35)
        Me.TW_ch.Name = "TW_ch"
        Me.TW_ch.Size = New System.Drawing.Size(45, 20)
        Me.TW_ch.TabIndex = 22
        Me.TW_ch.Text = "TW"
        Me.TW_ch.UseVisualStyleBackColor = True
        Me.TW_ch.Checked = True
        Me.TW_ch.CheckState = System.Windows.Forms.CheckState.Checked
        'IN_ch
        Me.IN_ch.AutoSize = True
        Me.IN_ch.Location = New System.Drawing.Point(1020, 35)
        Me.IN_ch.Name = "IN_ch"
        Me.IN_ch.Size = New System.Drawing.Size(45, 20)
        Me.IN_ch.TabIndex = 23
        Me.IN_ch.Text = "IN"
        Me.IN_ch.UseVisualStyleBackColor = True
        'Cancel_ch
        Me.Cancel_ch.AutoSize = True
        Me.Cancel_ch.Location = New System.Drawing.Point(1070, 35)
        Me.Cancel_ch.Name = "Cancel_ch"
        Me.Cancel_ch.Size = New System.Drawing.Size(65, 20)
        Me.Cancel_ch.TabIndex = 24
        Me.Cancel_ch.Text = "Cancel"
        Me.Cancel_ch.UseVisualStyleBackColor = True
        '新增項目_bt
        Me.新增項目_bt.Location = New System.Drawing.Point(95, 59)
        Me.新增項目_bt.Name = "新增項目_bt"
        Me.新增項目_bt.Size = New System.Drawing.Size(75, 28)
        Me.新增項目_bt.TabIndex = 25
        Me.新增項目_bt.Text = "新增項目"
        Me.新增項目_bt.UseVisualStyleBackColor = True
        '新建_bt
        Me.新建_bt.Location = New System.Drawing.Point(175, 59)
        Me.新建_bt.Name = "新建_bt"
        Me.新建_bt.Size = New System.Drawing.Size(75, 28)
        Me.新建_bt.TabIndex = 26
        Me.新建_bt.Text = "修改項目"
        Me.新建_bt.UseVisualStyleBackColor = True
        '完工_bt
        Me.完工_bt.Location = New System.Drawing.Point(255, 59)
        Me.完工_bt.Name = "完工_bt"
        Me.完工_bt.Size = New System.Drawing.Size(75, 28)
        Me.完工_bt.TabIndex = 27
        Me.完工_bt.Text = "完工"
        Me.完工_bt.UseVisualStyleBackColor = True
        '刪除專案_bt
        Me.刪除專案_bt.Location = New System.Drawing.Point(335, 59)
        Me.刪除專案_bt.Name = "刪除專案_bt"
        Me.刪除專案_bt.Size = New System.Drawing.Size(75, 28)
        Me.刪除專案_bt.TabIndex = 28
        Me.刪除專案_bt.Text = "刪除項目"
        Me.刪除專案_bt.UseVisualStyleBackColor = True
        '編碼_tb
        Me.編碼_tb.Location = New System.Drawing.Point(0, 0)
        Me.編碼_tb.Name = "編碼_tb"
        Me.編碼_tb.Size = New System.Drawing.Size(10, 23)
        Me.編碼_tb.TabIndex = 29
        Me.編碼_tb.Visible = False
        '編碼1_tb
        Me.編碼1_tb.Location = New System.Drawing.Point(0, 0)
        Me.編碼1_tb.Name = "編碼1_tb"
        Me.編碼1_tb.Size = New System.Drawing.Size(10, 23)
        Me.編碼1_tb.TabIndex = 30
        Me.編碼1_tb.Visible = False
        '編碼2_tb
        Me.編碼2_tb.Location = New System.Drawing.Point(0, 0)
        Me.編碼2_tb.Name = "編碼2_tb"
        Me.編碼2_tb.Size = New System.Drawing.Size(10, 23)
        Me.編碼2_tb.TabIndex = 31
        Me.編碼2_tb.Visible = False
        '控制表流水_tb
        Me.控制表流水_tb.Location = New System.Drawing.Point(0, 0)
        Me.控制表流水_tb.Name = "控制表流水_tb"
        Me.控制表流水_tb.Size = New System.Drawing.Size(10, 23)
        Me.控制表流水_tb.TabIndex = 32
        Me.控制表流水_tb.Visible = False
        '選擇項_tb
        Me.選擇項_tb.Location = New System.Drawing.Point(0, 0)
        Me.選擇項_tb.Name = "選擇項_tb"
        Me.選擇項_tb.Size = New System.Drawing.Size(10, 23)
        Me.選擇項_tb.TabIndex = 33
        Me.選擇項_tb.Visible = False
        '選擇項1_tb
        Me.選擇項1_tb.Location = New System.Drawing.Point(0, 0)
        Me.選擇項1_tb.Name = "選擇項1_tb"
        Me.選擇項1_tb.Size = New System.Drawing.Size(10, 23)
        Me.選擇項1_tb.TabIndex = 34
        Me.選擇項1_tb.Visible = False
        '選擇項3_tb
        Me.選擇項3_tb.Location = New System.Drawing.Point(0, 0)
        Me.選擇項3_tb.Name = "選擇項3_tb"
        Me.選擇項3_tb.Size = New System.Drawing.Size(10, 23)
        Me.選擇項3_tb.TabIndex = 35
        Me.選擇項3_tb.Visible = False
        '語言_dgv
        Me.語言_dgv.Location = New System.Drawing.Point(0, 0)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.Size = New System.Drawing.Size(10, 10)
        Me.語言_dgv.TabIndex = 36
        Me.語言_dgv.AllowUserToAddRows = False
        Me.語言_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.語言_dgv.BackgroundColor = System.Drawing.Color.White
        Me.語言_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.語言_dgv.RowHeadersWidth = 5
        Me.語言_dgv.RowTemplate.Height = 24
        Me.語言_dgv.Visible = False
        '清單_dgv
        Me.清單_dgv.Location = New System.Drawing.Point(3, 95)
        Me.清單_dgv.Name = "清單_dgv"
        Me.清單_dgv.Size = New System.Drawing.Size(420, 620)
        Me.清單_dgv.TabIndex = 37
        Me.清單_dgv.AllowUserToAddRows = False
        Me.清單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.清單_dgv.BackgroundColor = System.Drawing.Color.White
        Me.清單_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.清單_dgv.RowHeadersWidth = 5
        Me.清單_dgv.RowTemplate.Height = 24
        Me.清單_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.清單_dgv.ReadOnly = True
        Me.清單_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        'Panel2
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.已建檔_ch)
        Me.Panel2.Controls.Add(Me.翻譯_bt)
        Me.Panel2.Controls.Add(Me.存檔_bt)
        Me.Panel2.Controls.Add(Me.工作內容_tb)
        Me.Panel2.Location = New System.Drawing.Point(426, 95)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(850, 150)
        Me.Panel2.TabIndex = 38
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 16)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "工作說明"
        '已建檔_ch
        Me.已建檔_ch.AutoSize = True
        Me.已建檔_ch.Location = New System.Drawing.Point(80, 3)
        Me.已建檔_ch.Name = "已建檔_ch"
        Me.已建檔_ch.Size = New System.Drawing.Size(62, 20)
        Me.已建檔_ch.TabIndex = 40
        Me.已建檔_ch.Text = "已建檔"
        Me.已建檔_ch.UseVisualStyleBackColor = True
        Me.已建檔_ch.AutoCheck = False
        '翻譯_bt
        Me.翻譯_bt.Location = New System.Drawing.Point(160, 0)
        Me.翻譯_bt.Name = "翻譯_bt"
        Me.翻譯_bt.Size = New System.Drawing.Size(60, 28)
        Me.翻譯_bt.TabIndex = 41
        Me.翻譯_bt.Text = "翻譯"
        Me.翻譯_bt.UseVisualStyleBackColor = True
        '存檔_bt
        Me.存檔_bt.Location = New System.Drawing.Point(760, 0)
        Me.存檔_bt.Name = "存檔_bt"
        Me.存檔_bt.Size = New System.Drawing.Size(85, 28)
        Me.存檔_bt.TabIndex = 42
        Me.存檔_bt.Text = "存檔"
        Me.存檔_bt.UseVisualStyleBackColor = True
        Me.存檔_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '工作內容_tb
        Me.工作內容_tb.Location = New System.Drawing.Point(3, 28)
        Me.工作內容_tb.Name = "工作內容_tb"
        Me.工作內容_tb.Size = New System.Drawing.Size(842, 118)
        Me.工作內容_tb.TabIndex = 43
        Me.工作內容_tb.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.工作內容_tb.Multiline = True
        Me.工作內容_tb.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        'SplitContainer1
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer1.Location = New System.Drawing.Point(426, 248)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Size = New System.Drawing.Size(850, 440)
        Me.SplitContainer1.TabIndex = 44
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer1.SplitterDistance = 218
        'SplitContainer2
        Me.SplitContainer2.Panel1.Controls.Add(Me.編號1_lb)
        Me.SplitContainer2.Panel1.Controls.Add(Me.項目1_lb)
        Me.SplitContainer2.Panel1.Controls.Add(Me.流水1_tb)
        Me.SplitContainer2.Panel1.Controls.Add(Me.說明1_lb)
        Me.SplitContainer2.Panel1.Controls.Add(Me.圖片清單1_dgv)
        Me.SplitContainer2.Panel1.Controls.Add(Me.圖片1_pb)
        Me.SplitContainer2.Panel1.Controls.Add(Me.順時鐘90度旋轉1_bt)
        Me.SplitContainer2.Panel1.Controls.Add(Me.逆時鐘90度旋轉1_bt)
        Me.SplitContainer2.Panel1.Controls.Add(Me.水平翻轉1_bt)
        Me.SplitContainer2.Panel1.Controls.Add(Me.垂直翻轉1_bt)
        Me.SplitContainer2.Panel2.Controls.Add(Me.編號2_lb)
        Me.SplitContainer2.Panel2.Controls.Add(Me.項目2_lb)
        Me.SplitContainer2.Panel2.Controls.Add(Me.流水2_tb)
        Me.SplitContainer2.Panel2.Controls.Add(Me.說明2_lb)
        Me.SplitContainer2.Panel2.Controls.Add(Me.圖片清單2_dgv)
        Me.SplitContainer2.Panel2.Controls.Add(Me.圖片2_pb)
        Me.SplitContainer2.Panel2.Controls.Add(Me.順時鐘90度旋轉2_bt)
        Me.SplitContainer2.Panel2.Controls.Add(Me.逆時鐘90度旋轉2_bt)
        Me.SplitContainer2.Panel2.Controls.Add(Me.水平翻轉2_bt)
        Me.SplitContainer2.Panel2.Controls.Add(Me.垂直翻轉2_bt)
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Size = New System.Drawing.Size(850, 218)
        Me.SplitContainer2.TabIndex = 45
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.SplitterDistance = 423
        'SplitContainer3
        Me.SplitContainer3.Panel1.Controls.Add(Me.編號3_lb)
        Me.SplitContainer3.Panel1.Controls.Add(Me.項目3_lb)
        Me.SplitContainer3.Panel1.Controls.Add(Me.流水3_tb)
        Me.SplitContainer3.Panel1.Controls.Add(Me.說明3_lb)
        Me.SplitContainer3.Panel1.Controls.Add(Me.圖片清單3_dgv)
        Me.SplitContainer3.Panel1.Controls.Add(Me.圖片3_pb)
        Me.SplitContainer3.Panel1.Controls.Add(Me.順時鐘90度旋轉3_bt)
        Me.SplitContainer3.Panel1.Controls.Add(Me.逆時鐘90度旋轉3_bt)
        Me.SplitContainer3.Panel1.Controls.Add(Me.水平翻轉3_bt)
        Me.SplitContainer3.Panel1.Controls.Add(Me.垂直翻轉3_bt)
        Me.SplitContainer3.Panel2.Controls.Add(Me.編號4_lb)
        Me.SplitContainer3.Panel2.Controls.Add(Me.項目4_lb)
        Me.SplitContainer3.Panel2.Controls.Add(Me.流水4_tb)
        Me.SplitContainer3.Panel2.Controls.Add(Me.說明4_lb)
        Me.SplitContainer3.Panel2.Controls.Add(Me.圖片清單4_dgv)
        Me.SplitContainer3.Panel2.Controls.Add(Me.圖片4_pb)
        Me.SplitContainer3.Panel2.Controls.Add(Me.順時鐘90度旋轉4_bt)
        Me.SplitContainer3.Panel2.Controls.Add(Me.逆時鐘90度旋轉4_bt)
        Me.SplitContainer3.Panel2.Controls.Add(Me.水平翻轉4_bt)
        Me.SplitContainer3.Panel2.Controls.Add(Me.垂直翻轉4_bt)
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Size = New System.Drawing.Size(850, 218)
        Me.SplitContainer3.TabIndex = 46
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.SplitterDistance = 423
        '編號1_lb
        Me.編號1_lb.AutoSize = True
        Me.編號1_lb.Location = New System.Drawing.Point(3, 3)
        Me.編號1_lb.Name = "編號1_lb"
        Me.編號1_lb.Size = New System.Drawing.Size(40, 16)
        Me.編號1_lb.TabIndex = 47
        '項目1_lb
        Me.項目1_lb.AutoSize = True
        Me.項目1_lb.Location = New System.Drawing.Point(50, 3)
        Me.項目1_lb.Name = "項目1_lb"
        Me.項目1_lb.Size = New System.Drawing.Size(250, 16)
        Me.項目1_lb.TabIndex = 48
        '流水1_tb
        Me.流水1_tb.AutoSize = True
        Me.流水1_tb.Location = New System.Drawing.Point(310, 3)
        Me.流水1_tb.Name = "流水1_tb"
        Me.流水1_tb.Size = New System.Drawing.Size(100, 16)
        Me.流水1_tb.TabIndex = 49
        '說明1_lb
        Me.說明1_lb.AutoSize = True
        Me.說明1_lb.Location = New System.Drawing.Point(3, 21)
        Me.說明1_lb.Name = "說明1_lb"
        Me.說明1_lb.Size = New System.Drawing.Size(410, 16)
        Me.說明1_lb.TabIndex = 50
        '圖片清單1_dgv
        Me.圖片清單1_dgv.Location = New System.Drawing.Point(3, 40)
        Me.圖片清單1_dgv.Name = "圖片清單1_dgv"
        AddHandler Me.圖片清單1_dgv.DataBindingComplete, AddressOf 補圖片欄
        Me.圖片清單1_dgv.Size = New System.Drawing.Size(90, 172)
        Me.圖片清單1_dgv.TabIndex = 51
        Me.圖片清單1_dgv.AllowUserToAddRows = False
        Me.圖片清單1_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.圖片清單1_dgv.BackgroundColor = System.Drawing.Color.White
        Me.圖片清單1_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.圖片清單1_dgv.RowHeadersWidth = 5
        Me.圖片清單1_dgv.RowTemplate.Height = 24
        Me.圖片清單1_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.圖片清單1_dgv.ReadOnly = True
        Me.圖片清單1_dgv.ColumnHeadersVisible = False
        '圖片1_pb
        Me.圖片1_pb.Location = New System.Drawing.Point(96, 40)
        Me.圖片1_pb.Name = "圖片1_pb"
        Me.圖片1_pb.Size = New System.Drawing.Size(320, 142)
        Me.圖片1_pb.TabIndex = 52
        Me.圖片1_pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.圖片1_pb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.圖片1_pb.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '順時鐘90度旋轉1_bt
        Me.順時鐘90度旋轉1_bt.Location = New System.Drawing.Point(96, 186)
        Me.順時鐘90度旋轉1_bt.Name = "順時鐘90度旋轉1_bt"
        Me.順時鐘90度旋轉1_bt.Size = New System.Drawing.Size(40, 28)
        Me.順時鐘90度旋轉1_bt.TabIndex = 53
        Me.順時鐘90度旋轉1_bt.Text = "↻"
        Me.順時鐘90度旋轉1_bt.UseVisualStyleBackColor = True
        Me.順時鐘90度旋轉1_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '逆時鐘90度旋轉1_bt
        Me.逆時鐘90度旋轉1_bt.Location = New System.Drawing.Point(139, 186)
        Me.逆時鐘90度旋轉1_bt.Name = "逆時鐘90度旋轉1_bt"
        Me.逆時鐘90度旋轉1_bt.Size = New System.Drawing.Size(40, 28)
        Me.逆時鐘90度旋轉1_bt.TabIndex = 54
        Me.逆時鐘90度旋轉1_bt.Text = "↺"
        Me.逆時鐘90度旋轉1_bt.UseVisualStyleBackColor = True
        Me.逆時鐘90度旋轉1_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '水平翻轉1_bt
        Me.水平翻轉1_bt.Location = New System.Drawing.Point(182, 186)
        Me.水平翻轉1_bt.Name = "水平翻轉1_bt"
        Me.水平翻轉1_bt.Size = New System.Drawing.Size(40, 28)
        Me.水平翻轉1_bt.TabIndex = 55
        Me.水平翻轉1_bt.Text = "⇆"
        Me.水平翻轉1_bt.UseVisualStyleBackColor = True
        Me.水平翻轉1_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '垂直翻轉1_bt
        Me.垂直翻轉1_bt.Location = New System.Drawing.Point(225, 186)
        Me.垂直翻轉1_bt.Name = "垂直翻轉1_bt"
        Me.垂直翻轉1_bt.Size = New System.Drawing.Size(40, 28)
        Me.垂直翻轉1_bt.TabIndex = 56
        Me.垂直翻轉1_bt.Text = "⇅"
        Me.垂直翻轉1_bt.UseVisualStyleBackColor = True
        Me.垂直翻轉1_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '編號2_lb
        Me.編號2_lb.AutoSize = True
        Me.編號2_lb.Location = New System.Drawing.Point(3, 3)
        Me.編號2_lb.Name = "編號2_lb"
        Me.編號2_lb.Size = New System.Drawing.Size(40, 16)
        Me.編號2_lb.TabIndex = 57
        '項目2_lb
        Me.項目2_lb.AutoSize = True
        Me.項目2_lb.Location = New System.Drawing.Point(50, 3)
        Me.項目2_lb.Name = "項目2_lb"
        Me.項目2_lb.Size = New System.Drawing.Size(250, 16)
        Me.項目2_lb.TabIndex = 58
        '流水2_tb
        Me.流水2_tb.AutoSize = True
        Me.流水2_tb.Location = New System.Drawing.Point(310, 3)
        Me.流水2_tb.Name = "流水2_tb"
        Me.流水2_tb.Size = New System.Drawing.Size(100, 16)
        Me.流水2_tb.TabIndex = 59
        '說明2_lb
        Me.說明2_lb.AutoSize = True
        Me.說明2_lb.Location = New System.Drawing.Point(3, 21)
        Me.說明2_lb.Name = "說明2_lb"
        Me.說明2_lb.Size = New System.Drawing.Size(410, 16)
        Me.說明2_lb.TabIndex = 60
        '圖片清單2_dgv
        Me.圖片清單2_dgv.Location = New System.Drawing.Point(3, 40)
        Me.圖片清單2_dgv.Name = "圖片清單2_dgv"
        AddHandler Me.圖片清單2_dgv.DataBindingComplete, AddressOf 補圖片欄
        Me.圖片清單2_dgv.Size = New System.Drawing.Size(90, 172)
        Me.圖片清單2_dgv.TabIndex = 61
        Me.圖片清單2_dgv.AllowUserToAddRows = False
        Me.圖片清單2_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.圖片清單2_dgv.BackgroundColor = System.Drawing.Color.White
        Me.圖片清單2_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.圖片清單2_dgv.RowHeadersWidth = 5
        Me.圖片清單2_dgv.RowTemplate.Height = 24
        Me.圖片清單2_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.圖片清單2_dgv.ReadOnly = True
        Me.圖片清單2_dgv.ColumnHeadersVisible = False
        '圖片2_pb
        Me.圖片2_pb.Location = New System.Drawing.Point(96, 40)
        Me.圖片2_pb.Name = "圖片2_pb"
        Me.圖片2_pb.Size = New System.Drawing.Size(320, 142)
        Me.圖片2_pb.TabIndex = 62
        Me.圖片2_pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.圖片2_pb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.圖片2_pb.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '順時鐘90度旋轉2_bt
        Me.順時鐘90度旋轉2_bt.Location = New System.Drawing.Point(96, 186)
        Me.順時鐘90度旋轉2_bt.Name = "順時鐘90度旋轉2_bt"
        Me.順時鐘90度旋轉2_bt.Size = New System.Drawing.Size(40, 28)
        Me.順時鐘90度旋轉2_bt.TabIndex = 63
        Me.順時鐘90度旋轉2_bt.Text = "↻"
        Me.順時鐘90度旋轉2_bt.UseVisualStyleBackColor = True
        Me.順時鐘90度旋轉2_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '逆時鐘90度旋轉2_bt
        Me.逆時鐘90度旋轉2_bt.Location = New System.Drawing.Point(139, 186)
        Me.逆時鐘90度旋轉2_bt.Name = "逆時鐘90度旋轉2_bt"
        Me.逆時鐘90度旋轉2_bt.Size = New System.Drawing.Size(40, 28)
        Me.逆時鐘90度旋轉2_bt.TabIndex = 64
        Me.逆時鐘90度旋轉2_bt.Text = "↺"
        Me.逆時鐘90度旋轉2_bt.UseVisualStyleBackColor = True
        Me.逆時鐘90度旋轉2_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '水平翻轉2_bt
        Me.水平翻轉2_bt.Location = New System.Drawing.Point(182, 186)
        Me.水平翻轉2_bt.Name = "水平翻轉2_bt"
        Me.水平翻轉2_bt.Size = New System.Drawing.Size(40, 28)
        Me.水平翻轉2_bt.TabIndex = 65
        Me.水平翻轉2_bt.Text = "⇆"
        Me.水平翻轉2_bt.UseVisualStyleBackColor = True
        Me.水平翻轉2_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '垂直翻轉2_bt
        Me.垂直翻轉2_bt.Location = New System.Drawing.Point(225, 186)
        Me.垂直翻轉2_bt.Name = "垂直翻轉2_bt"
        Me.垂直翻轉2_bt.Size = New System.Drawing.Size(40, 28)
        Me.垂直翻轉2_bt.TabIndex = 66
        Me.垂直翻轉2_bt.Text = "⇅"
        Me.垂直翻轉2_bt.UseVisualStyleBackColor = True
        Me.垂直翻轉2_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '編號3_lb
        Me.編號3_lb.AutoSize = True
        Me.編號3_lb.Location = New System.Drawing.Point(3, 3)
        Me.編號3_lb.Name = "編號3_lb"
        Me.編號3_lb.Size = New System.Drawing.Size(40, 16)
        Me.編號3_lb.TabIndex = 67
        '項目3_lb
        Me.項目3_lb.AutoSize = True
        Me.項目3_lb.Location = New System.Drawing.Point(50, 3)
        Me.項目3_lb.Name = "項目3_lb"
        Me.項目3_lb.Size = New System.Drawing.Size(250, 16)
        Me.項目3_lb.TabIndex = 68
        '流水3_tb
        Me.流水3_tb.AutoSize = True
        Me.流水3_tb.Location = New System.Drawing.Point(310, 3)
        Me.流水3_tb.Name = "流水3_tb"
        Me.流水3_tb.Size = New System.Drawing.Size(100, 16)
        Me.流水3_tb.TabIndex = 69
        '說明3_lb
        Me.說明3_lb.AutoSize = True
        Me.說明3_lb.Location = New System.Drawing.Point(3, 21)
        Me.說明3_lb.Name = "說明3_lb"
        Me.說明3_lb.Size = New System.Drawing.Size(410, 16)
        Me.說明3_lb.TabIndex = 70
        '圖片清單3_dgv
        Me.圖片清單3_dgv.Location = New System.Drawing.Point(3, 40)
        Me.圖片清單3_dgv.Name = "圖片清單3_dgv"
        AddHandler Me.圖片清單3_dgv.DataBindingComplete, AddressOf 補圖片欄
        Me.圖片清單3_dgv.Size = New System.Drawing.Size(90, 172)
        Me.圖片清單3_dgv.TabIndex = 71
        Me.圖片清單3_dgv.AllowUserToAddRows = False
        Me.圖片清單3_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.圖片清單3_dgv.BackgroundColor = System.Drawing.Color.White
        Me.圖片清單3_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.圖片清單3_dgv.RowHeadersWidth = 5
        Me.圖片清單3_dgv.RowTemplate.Height = 24
        Me.圖片清單3_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.圖片清單3_dgv.ReadOnly = True
        Me.圖片清單3_dgv.ColumnHeadersVisible = False
        '圖片3_pb
        Me.圖片3_pb.Location = New System.Drawing.Point(96, 40)
        Me.圖片3_pb.Name = "圖片3_pb"
        Me.圖片3_pb.Size = New System.Drawing.Size(320, 142)
        Me.圖片3_pb.TabIndex = 72
        Me.圖片3_pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.圖片3_pb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.圖片3_pb.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '順時鐘90度旋轉3_bt
        Me.順時鐘90度旋轉3_bt.Location = New System.Drawing.Point(96, 186)
        Me.順時鐘90度旋轉3_bt.Name = "順時鐘90度旋轉3_bt"
        Me.順時鐘90度旋轉3_bt.Size = New System.Drawing.Size(40, 28)
        Me.順時鐘90度旋轉3_bt.TabIndex = 73
        Me.順時鐘90度旋轉3_bt.Text = "↻"
        Me.順時鐘90度旋轉3_bt.UseVisualStyleBackColor = True
        Me.順時鐘90度旋轉3_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '逆時鐘90度旋轉3_bt
        Me.逆時鐘90度旋轉3_bt.Location = New System.Drawing.Point(139, 186)
        Me.逆時鐘90度旋轉3_bt.Name = "逆時鐘90度旋轉3_bt"
        Me.逆時鐘90度旋轉3_bt.Size = New System.Drawing.Size(40, 28)
        Me.逆時鐘90度旋轉3_bt.TabIndex = 74
        Me.逆時鐘90度旋轉3_bt.Text = "↺"
        Me.逆時鐘90度旋轉3_bt.UseVisualStyleBackColor = True
        Me.逆時鐘90度旋轉3_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '水平翻轉3_bt
        Me.水平翻轉3_bt.Location = New System.Drawing.Point(182, 186)
        Me.水平翻轉3_bt.Name = "水平翻轉3_bt"
        Me.水平翻轉3_bt.Size = New System.Drawing.Size(40, 28)
        Me.水平翻轉3_bt.TabIndex = 75
        Me.水平翻轉3_bt.Text = "⇆"
        Me.水平翻轉3_bt.UseVisualStyleBackColor = True
        Me.水平翻轉3_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '垂直翻轉3_bt
        Me.垂直翻轉3_bt.Location = New System.Drawing.Point(225, 186)
        Me.垂直翻轉3_bt.Name = "垂直翻轉3_bt"
        Me.垂直翻轉3_bt.Size = New System.Drawing.Size(40, 28)
        Me.垂直翻轉3_bt.TabIndex = 76
        Me.垂直翻轉3_bt.Text = "⇅"
        Me.垂直翻轉3_bt.UseVisualStyleBackColor = True
        Me.垂直翻轉3_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '編號4_lb
        Me.編號4_lb.AutoSize = True
        Me.編號4_lb.Location = New System.Drawing.Point(3, 3)
        Me.編號4_lb.Name = "編號4_lb"
        Me.編號4_lb.Size = New System.Drawing.Size(40, 16)
        Me.編號4_lb.TabIndex = 77
        '項目4_lb
        Me.項目4_lb.AutoSize = True
        Me.項目4_lb.Location = New System.Drawing.Point(50, 3)
        Me.項目4_lb.Name = "項目4_lb"
        Me.項目4_lb.Size = New System.Drawing.Size(250, 16)
        Me.項目4_lb.TabIndex = 78
        '流水4_tb
        Me.流水4_tb.AutoSize = True
        Me.流水4_tb.Location = New System.Drawing.Point(310, 3)
        Me.流水4_tb.Name = "流水4_tb"
        Me.流水4_tb.Size = New System.Drawing.Size(100, 16)
        Me.流水4_tb.TabIndex = 79
        '說明4_lb
        Me.說明4_lb.AutoSize = True
        Me.說明4_lb.Location = New System.Drawing.Point(3, 21)
        Me.說明4_lb.Name = "說明4_lb"
        Me.說明4_lb.Size = New System.Drawing.Size(410, 16)
        Me.說明4_lb.TabIndex = 80
        '圖片清單4_dgv
        Me.圖片清單4_dgv.Location = New System.Drawing.Point(3, 40)
        Me.圖片清單4_dgv.Name = "圖片清單4_dgv"
        AddHandler Me.圖片清單4_dgv.DataBindingComplete, AddressOf 補圖片欄
        Me.圖片清單4_dgv.Size = New System.Drawing.Size(90, 172)
        Me.圖片清單4_dgv.TabIndex = 81
        Me.圖片清單4_dgv.AllowUserToAddRows = False
        Me.圖片清單4_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.圖片清單4_dgv.BackgroundColor = System.Drawing.Color.White
        Me.圖片清單4_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.圖片清單4_dgv.RowHeadersWidth = 5
        Me.圖片清單4_dgv.RowTemplate.Height = 24
        Me.圖片清單4_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.圖片清單4_dgv.ReadOnly = True
        Me.圖片清單4_dgv.ColumnHeadersVisible = False
        '圖片4_pb
        Me.圖片4_pb.Location = New System.Drawing.Point(96, 40)
        Me.圖片4_pb.Name = "圖片4_pb"
        Me.圖片4_pb.Size = New System.Drawing.Size(320, 142)
        Me.圖片4_pb.TabIndex = 82
        Me.圖片4_pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.圖片4_pb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.圖片4_pb.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '順時鐘90度旋轉4_bt
        Me.順時鐘90度旋轉4_bt.Location = New System.Drawing.Point(96, 186)
        Me.順時鐘90度旋轉4_bt.Name = "順時鐘90度旋轉4_bt"
        Me.順時鐘90度旋轉4_bt.Size = New System.Drawing.Size(40, 28)
        Me.順時鐘90度旋轉4_bt.TabIndex = 83
        Me.順時鐘90度旋轉4_bt.Text = "↻"
        Me.順時鐘90度旋轉4_bt.UseVisualStyleBackColor = True
        Me.順時鐘90度旋轉4_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '逆時鐘90度旋轉4_bt
        Me.逆時鐘90度旋轉4_bt.Location = New System.Drawing.Point(139, 186)
        Me.逆時鐘90度旋轉4_bt.Name = "逆時鐘90度旋轉4_bt"
        Me.逆時鐘90度旋轉4_bt.Size = New System.Drawing.Size(40, 28)
        Me.逆時鐘90度旋轉4_bt.TabIndex = 84
        Me.逆時鐘90度旋轉4_bt.Text = "↺"
        Me.逆時鐘90度旋轉4_bt.UseVisualStyleBackColor = True
        Me.逆時鐘90度旋轉4_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '水平翻轉4_bt
        Me.水平翻轉4_bt.Location = New System.Drawing.Point(182, 186)
        Me.水平翻轉4_bt.Name = "水平翻轉4_bt"
        Me.水平翻轉4_bt.Size = New System.Drawing.Size(40, 28)
        Me.水平翻轉4_bt.TabIndex = 85
        Me.水平翻轉4_bt.Text = "⇆"
        Me.水平翻轉4_bt.UseVisualStyleBackColor = True
        Me.水平翻轉4_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '垂直翻轉4_bt
        Me.垂直翻轉4_bt.Location = New System.Drawing.Point(225, 186)
        Me.垂直翻轉4_bt.Name = "垂直翻轉4_bt"
        Me.垂直翻轉4_bt.Size = New System.Drawing.Size(40, 28)
        Me.垂直翻轉4_bt.TabIndex = 86
        Me.垂直翻轉4_bt.Text = "⇅"
        Me.垂直翻轉4_bt.UseVisualStyleBackColor = True
        Me.垂直翻轉4_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '上一頁_bt
        Me.上一頁_bt.Location = New System.Drawing.Point(426, 691)
        Me.上一頁_bt.Name = "上一頁_bt"
        Me.上一頁_bt.Size = New System.Drawing.Size(70, 28)
        Me.上一頁_bt.TabIndex = 87
        Me.上一頁_bt.Text = "上一頁"
        Me.上一頁_bt.UseVisualStyleBackColor = True
        Me.上一頁_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '目前頁數_lb
        Me.目前頁數_lb.AutoSize = True
        Me.目前頁數_lb.Location = New System.Drawing.Point(502, 696)
        Me.目前頁數_lb.Name = "目前頁數_lb"
        Me.目前頁數_lb.Size = New System.Drawing.Size(19, 16)
        Me.目前頁數_lb.TabIndex = 88
        Me.目前頁數_lb.Text = "頁"
        Me.目前頁數_lb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '目前頁數_nud
        Me.目前頁數_nud.Location = New System.Drawing.Point(525, 692)
        Me.目前頁數_nud.Name = "目前頁數_nud"
        Me.目前頁數_nud.Size = New System.Drawing.Size(60, 23)
        Me.目前頁數_nud.TabIndex = 89
        Me.目前頁數_nud.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.目前頁數_nud.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.目前頁數_nud.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '頁數_lb
        Me.頁數_lb.AutoSize = True
        Me.頁數_lb.Location = New System.Drawing.Point(590, 696)
        Me.頁數_lb.Name = "頁數_lb"
        Me.頁數_lb.Size = New System.Drawing.Size(30, 16)
        Me.頁數_lb.TabIndex = 90
        Me.頁數_lb.Text = "/ 1"
        Me.頁數_lb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '下一頁_bt
        Me.下一頁_bt.Location = New System.Drawing.Point(630, 691)
        Me.下一頁_bt.Name = "下一頁_bt"
        Me.下一頁_bt.Size = New System.Drawing.Size(70, 28)
        Me.下一頁_bt.TabIndex = 91
        Me.下一頁_bt.Text = "下一頁"
        Me.下一頁_bt.UseVisualStyleBackColor = True
        Me.下一頁_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '視窗2_pl
        Me.視窗2_pl.Controls.Add(Me.Panel3)
        Me.視窗2_pl.Controls.Add(Me.編號_lb)
        Me.視窗2_pl.Controls.Add(Me.項目_lb)
        Me.視窗2_pl.Controls.Add(Me.進度流水號_tb)
        Me.視窗2_pl.Controls.Add(Me.圖片庫_tb)
        Me.視窗2_pl.Controls.Add(Me.電腦_lb)
        Me.視窗2_pl.Controls.Add(Me.讀取資料夾路徑_bt)
        Me.視窗2_pl.Controls.Add(Me.檔案路徑_tb)
        Me.視窗2_pl.Controls.Add(Me.伺服器FTP文件夾_lb)
        Me.視窗2_pl.Controls.Add(Me.本機_wb)
        Me.視窗2_pl.Controls.Add(Me.伺服器_wb)
        Me.視窗2_pl.Controls.Add(Me.Label2)
        Me.視窗2_pl.Controls.Add(Me.檔案名稱_tb)
        Me.視窗2_pl.Controls.Add(Me.副檔名_tb)
        Me.視窗2_pl.Controls.Add(Me.圖檔入系統_bt)
        Me.視窗2_pl.Controls.Add(Me.刪除圖片_bt)
        Me.視窗2_pl.Controls.Add(Me.圖片清單_dgv)
        Me.視窗2_pl.Controls.Add(Me.圖片_pb)
        Me.視窗2_pl.Controls.Add(Me.圖庫清單_dgv)
        Me.視窗2_pl.Location = New System.Drawing.Point(300, 100)
        Me.視窗2_pl.Name = "視窗2_pl"
        Me.視窗2_pl.Size = New System.Drawing.Size(700, 520)
        Me.視窗2_pl.TabIndex = 92
        Me.視窗2_pl.Visible = False
        Me.視窗2_pl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.視窗2_pl.BackColor = System.Drawing.Color.WhiteSmoke
        'Panel3
        Me.Panel3.Controls.Add(Me.日報表編輯_lb)
        Me.Panel3.Controls.Add(Me.CanceL2_bt)
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(698, 30)
        Me.Panel3.TabIndex = 93
        Me.Panel3.BackColor = System.Drawing.Color.SteelBlue
        '日報表編輯_lb
        Me.日報表編輯_lb.AutoSize = True
        Me.日報表編輯_lb.Location = New System.Drawing.Point(5, 6)
        Me.日報表編輯_lb.Name = "日報表編輯_lb"
        Me.日報表編輯_lb.Size = New System.Drawing.Size(100, 16)
        Me.日報表編輯_lb.TabIndex = 94
        Me.日報表編輯_lb.Text = "日報表圖片編輯"
        Me.日報表編輯_lb.ForeColor = System.Drawing.Color.White
        'CanceL2_bt
        Me.CanceL2_bt.Location = New System.Drawing.Point(664, 2)
        Me.CanceL2_bt.Name = "CanceL2_bt"
        Me.CanceL2_bt.Size = New System.Drawing.Size(30, 28)
        Me.CanceL2_bt.TabIndex = 95
        Me.CanceL2_bt.Text = "X"
        Me.CanceL2_bt.UseVisualStyleBackColor = True
        '編號_lb
        Me.編號_lb.AutoSize = True
        Me.編號_lb.Location = New System.Drawing.Point(5, 36)
        Me.編號_lb.Name = "編號_lb"
        Me.編號_lb.Size = New System.Drawing.Size(40, 16)
        Me.編號_lb.TabIndex = 96
        '項目_lb
        Me.項目_lb.AutoSize = True
        Me.項目_lb.Location = New System.Drawing.Point(60, 36)
        Me.項目_lb.Name = "項目_lb"
        Me.項目_lb.Size = New System.Drawing.Size(330, 16)
        Me.項目_lb.TabIndex = 97
        '進度流水號_tb
        Me.進度流水號_tb.Location = New System.Drawing.Point(400, 33)
        Me.進度流水號_tb.Name = "進度流水號_tb"
        Me.進度流水號_tb.Size = New System.Drawing.Size(120, 23)
        Me.進度流水號_tb.TabIndex = 98
        Me.進度流水號_tb.ReadOnly = True
        '圖片庫_tb
        Me.圖片庫_tb.Location = New System.Drawing.Point(525, 33)
        Me.圖片庫_tb.Name = "圖片庫_tb"
        Me.圖片庫_tb.Size = New System.Drawing.Size(168, 23)
        Me.圖片庫_tb.TabIndex = 99
        Me.圖片庫_tb.ReadOnly = True
        '電腦_lb
        Me.電腦_lb.AutoSize = True
        Me.電腦_lb.Location = New System.Drawing.Point(5, 62)
        Me.電腦_lb.Name = "電腦_lb"
        Me.電腦_lb.Size = New System.Drawing.Size(31, 16)
        Me.電腦_lb.TabIndex = 100
        Me.電腦_lb.Text = "電腦"
        '讀取資料夾路徑_bt
        Me.讀取資料夾路徑_bt.Location = New System.Drawing.Point(45, 58)
        Me.讀取資料夾路徑_bt.Name = "讀取資料夾路徑_bt"
        Me.讀取資料夾路徑_bt.Size = New System.Drawing.Size(100, 28)
        Me.讀取資料夾路徑_bt.TabIndex = 101
        Me.讀取資料夾路徑_bt.Text = "讀取資料夾"
        Me.讀取資料夾路徑_bt.UseVisualStyleBackColor = True
        '檔案路徑_tb
        Me.檔案路徑_tb.Location = New System.Drawing.Point(150, 60)
        Me.檔案路徑_tb.Name = "檔案路徑_tb"
        Me.檔案路徑_tb.Size = New System.Drawing.Size(195, 23)
        Me.檔案路徑_tb.TabIndex = 102
        Me.檔案路徑_tb.ReadOnly = True
        '伺服器FTP文件夾_lb
        Me.伺服器FTP文件夾_lb.AutoSize = True
        Me.伺服器FTP文件夾_lb.Location = New System.Drawing.Point(355, 62)
        Me.伺服器FTP文件夾_lb.Name = "伺服器FTP文件夾_lb"
        Me.伺服器FTP文件夾_lb.Size = New System.Drawing.Size(103, 16)
        Me.伺服器FTP文件夾_lb.TabIndex = 103
        Me.伺服器FTP文件夾_lb.Text = "伺服器FTP文件夾"
        '本機_wb
        Me.本機_wb.Location = New System.Drawing.Point(5, 88)
        Me.本機_wb.Name = "本機_wb"
        Me.本機_wb.Size = New System.Drawing.Size(340, 200)
        Me.本機_wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.本機_wb.TabIndex = 104
        '伺服器_wb
        Me.伺服器_wb.Location = New System.Drawing.Point(355, 88)
        Me.伺服器_wb.Name = "伺服器_wb"
        Me.伺服器_wb.Size = New System.Drawing.Size(340, 200)
        Me.伺服器_wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.伺服器_wb.TabIndex = 105
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 296)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 16)
        Me.Label2.TabIndex = 106
        Me.Label2.Text = "檔案名稱"
        '檔案名稱_tb
        Me.檔案名稱_tb.Location = New System.Drawing.Point(70, 293)
        Me.檔案名稱_tb.Name = "檔案名稱_tb"
        Me.檔案名稱_tb.Size = New System.Drawing.Size(200, 23)
        Me.檔案名稱_tb.TabIndex = 107
        Me.檔案名稱_tb.AllowDrop = True
        '副檔名_tb
        Me.副檔名_tb.Location = New System.Drawing.Point(275, 293)
        Me.副檔名_tb.Name = "副檔名_tb"
        Me.副檔名_tb.Size = New System.Drawing.Size(70, 23)
        Me.副檔名_tb.TabIndex = 108
        '圖檔入系統_bt
        Me.圖檔入系統_bt.Location = New System.Drawing.Point(355, 291)
        Me.圖檔入系統_bt.Name = "圖檔入系統_bt"
        Me.圖檔入系統_bt.Size = New System.Drawing.Size(110, 28)
        Me.圖檔入系統_bt.TabIndex = 109
        Me.圖檔入系統_bt.Text = "圖檔入系統"
        Me.圖檔入系統_bt.UseVisualStyleBackColor = True
        '刪除圖片_bt
        Me.刪除圖片_bt.Location = New System.Drawing.Point(470, 291)
        Me.刪除圖片_bt.Name = "刪除圖片_bt"
        Me.刪除圖片_bt.Size = New System.Drawing.Size(100, 28)
        Me.刪除圖片_bt.TabIndex = 110
        Me.刪除圖片_bt.Text = "刪除圖片"
        Me.刪除圖片_bt.UseVisualStyleBackColor = True
        '圖片清單_dgv
        Me.圖片清單_dgv.Location = New System.Drawing.Point(5, 322)
        Me.圖片清單_dgv.Name = "圖片清單_dgv"
        AddHandler Me.圖片清單_dgv.DataBindingComplete, AddressOf 補圖片欄
        Me.圖片清單_dgv.Size = New System.Drawing.Size(150, 190)
        Me.圖片清單_dgv.TabIndex = 111
        Me.圖片清單_dgv.AllowUserToAddRows = False
        Me.圖片清單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.圖片清單_dgv.BackgroundColor = System.Drawing.Color.White
        Me.圖片清單_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.圖片清單_dgv.RowHeadersWidth = 5
        Me.圖片清單_dgv.RowTemplate.Height = 24
        Me.圖片清單_dgv.ReadOnly = True
        Me.圖片清單_dgv.ColumnHeadersVisible = False
        '圖片_pb
        Me.圖片_pb.Location = New System.Drawing.Point(160, 322)
        Me.圖片_pb.Name = "圖片_pb"
        Me.圖片_pb.Size = New System.Drawing.Size(330, 190)
        Me.圖片_pb.TabIndex = 112
        Me.圖片_pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.圖片_pb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '圖庫清單_dgv
        Me.圖庫清單_dgv.Location = New System.Drawing.Point(495, 322)
        Me.圖庫清單_dgv.Name = "圖庫清單_dgv"
        Me.圖庫清單_dgv.Size = New System.Drawing.Size(200, 190)
        Me.圖庫清單_dgv.TabIndex = 113
        Me.圖庫清單_dgv.AllowUserToAddRows = False
        Me.圖庫清單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.圖庫清單_dgv.BackgroundColor = System.Drawing.Color.White
        Me.圖庫清單_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.圖庫清單_dgv.RowHeadersWidth = 5
        Me.圖庫清單_dgv.RowTemplate.Height = 24
        Me.圖庫清單_dgv.ReadOnly = True
        'FolderBrowserDialog1
        '等待翻譯_tim
        Me.等待翻譯_tim.Interval = 500
        '等待翻譯1_tim
        Me.等待翻譯1_tim.Interval = 500
        '
        '工程日報表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1280, 720)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.清單_dgv)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.上一頁_bt)
        Me.Controls.Add(Me.目前頁數_lb)
        Me.Controls.Add(Me.目前頁數_nud)
        Me.Controls.Add(Me.頁數_lb)
        Me.Controls.Add(Me.下一頁_bt)
        Me.Controls.Add(Me.視窗2_pl)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.KeyPreview = True
        Me.Name = "工程日報表"
        Me.Text = "工程日報表"
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.清單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖片清單1_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖片1_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖片清單2_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖片2_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖片清單3_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖片3_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖片清單4_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖片4_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.目前頁數_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖片清單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖片_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖庫清單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.視窗2_pl.ResumeLayout(False)
        Me.視窗2_pl.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
