Partial Class 合約文件簽回存檔
    Inherits System.Windows.Forms.Form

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
        Me.合約_dgv = New DataGridView()
        Me.縮放2_bt = New Button()
        Me.Label11 = New Label()
        Me.合約編號1_cb = New ComboBox()
        Me.查詢_bt = New Button()
        Me.Label7 = New Label()
        Me.關鍵字搜尋_tb = New TextBox()
        Me.垂直翻轉1_bt = New Button()
        Me.水平翻轉1_bt = New Button()
        Me.逆時鐘90度旋轉1_bt = New Button()
        Me.順時鐘90度旋轉1_bt = New Button()
        Me.圖片清單1_dgv = New DataGridView()
        Me.圖片1_pb = New PictureBox()
        Me.垂直翻轉2_bt = New Button()
        Me.水平翻轉2_bt = New Button()
        Me.逆時鐘90度旋轉2_bt = New Button()
        Me.順時鐘90度旋轉2_bt = New Button()
        Me.圖片清單2_dgv = New DataGridView()
        Me.圖片2_pb = New PictureBox()
        Me.垂直翻轉3_bt = New Button()
        Me.水平翻轉3_bt = New Button()
        Me.逆時鐘90度旋轉3_bt = New Button()
        Me.順時鐘90度旋轉3_bt = New Button()
        Me.圖片清單3_dgv = New DataGridView()
        Me.圖片3_pb = New PictureBox()
        Me.垂直翻轉4_bt = New Button()
        Me.水平翻轉4_bt = New Button()
        Me.逆時鐘90度旋轉4_bt = New Button()
        Me.順時鐘90度旋轉4_bt = New Button()
        Me.圖片清單4_dgv = New DataGridView()
        Me.圖片4_pb = New PictureBox()
        Me.垂直翻轉5_bt = New Button()
        Me.水平翻轉5_bt = New Button()
        Me.逆時鐘90度旋轉5_bt = New Button()
        Me.順時鐘90度旋轉5_bt = New Button()
        Me.圖片清單5_dgv = New DataGridView()
        Me.圖片5_pb = New PictureBox()
        Me.Label1 = New Label()
        Me.Label2 = New Label()
        Me.Label3 = New Label()
        Me.Label4 = New Label()
        Me.Label5 = New Label()
        Me.客戶名稱_tb = New ComboBox()
        Me.Label375 = New Label()
        Me.工程名稱_中_tb = New TextBox()
        Me.工程名稱_英_tb = New TextBox()
        Me.Label378 = New Label()
        Me.Label6 = New Label()
        Me.合約編號_tb = New TextBox()
        Me.Label372 = New Label()
        Me.Label8 = New Label()
        Me.Label9 = New Label()
        Me.Panel1 = New Panel()
        Me.總表編輯_bt = New Button()
        Me.導成圖片_bt = New Button()
        Me.刪除圖片_bt = New Button()
        Me.文件號_tb = New TextBox()
        Me.視窗2_pl = New Panel()
        Me.Panel3 = New Panel()
        Me.圖檔入系統_bt = New Button()
        Me.檔案名稱_tb = New TextBox()
        Me.伺服器FTP文件夾_lb = New Label()
        Me.伺服器_wb = New WebBrowser()
        Me.電腦_lb = New Label()
        Me.本機_wb = New WebBrowser()
        Me.讀取資料夾路徑_bt = New Button()
        Me.日報表編輯_lb = New Label()
        Me.CanceL2_bt = New Button()
        Me.保固簽回_ch = New CheckBox()
        Me.驗收簽回_ch = New CheckBox()
        Me.請款簽回_ch = New CheckBox()
        Me.合約簽回_ch = New CheckBox()
        Me.報價簽回_ch = New CheckBox()
        Me.簽回檔圖庫_tb = New TextBox()
        Me.FolderBrowserDialog1 = New FolderBrowserDialog()
        Me.階段_tb = New TextBox()
        Me.Panel2 = New Panel()
        Me.圖庫清單_dgv = New DataGridView()
        Me.副檔名_tb = New TextBox()
        Me.SaveFileDialog1 = New SaveFileDialog()
        Me.檔案路徑_tb = New TextBox()
        Me.TabControl1 = New TabControl()
        Me.TabPage1 = New TabPage()
        Me.TabPage2 = New TabPage()
        Me.Label10 = New Label()
        Me.圖片6_pb = New PictureBox()
        Me.圖片清單6_dgv = New DataGridView()
        Me.順時鐘90度旋轉6_bt = New Button()
        Me.逆時鐘90度旋轉6_bt = New Button()
        Me.水平翻轉6_bt = New Button()
        Me.垂直翻轉6_bt = New Button()
        Me.其他文件_ch = New CheckBox()
        Me.Panel1.SuspendLayout()
        Me.視窗2_pl.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.合約_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖片清單1_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖片1_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖片清單2_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖片2_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖片清單3_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖片3_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖片清單4_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖片4_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖片清單5_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖片5_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖庫清單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖片6_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖片清單6_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.合約_dgv.Location = New Point(5, 40)
        Me.合約_dgv.Size = New Size(250, 640)
        Me.合約_dgv.Name = "合約_dgv"
        Me.合約_dgv.TabIndex = 0
        Me.合約_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.合約_dgv.RowHeadersVisible = False
        Me.縮放2_bt.Location = New Point(8, 8)
        Me.縮放2_bt.Size = New Size(100, 22)
        Me.縮放2_bt.Name = "縮放2_bt"
        Me.縮放2_bt.TabIndex = 1
        Me.縮放2_bt.Text = "<>"
        Me.Label11.Location = New Point(114, 11)
        Me.Label11.AutoSize = True
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "甲方簡稱"
        Me.合約編號1_cb.Location = New Point(230, 8)
        Me.合約編號1_cb.Size = New Size(120, 22)
        Me.合約編號1_cb.Name = "合約編號1_cb"
        Me.合約編號1_cb.TabIndex = 3
        Me.查詢_bt.Location = New Point(356, 8)
        Me.查詢_bt.Size = New Size(100, 22)
        Me.查詢_bt.Name = "查詢_bt"
        Me.查詢_bt.TabIndex = 4
        Me.查詢_bt.Text = "查詢"
        Me.Label7.Location = New Point(462, 11)
        Me.Label7.AutoSize = True
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "關鍵字搜尋"
        Me.關鍵字搜尋_tb.Location = New Point(578, 8)
        Me.關鍵字搜尋_tb.Size = New Size(120, 22)
        Me.關鍵字搜尋_tb.Name = "關鍵字搜尋_tb"
        Me.關鍵字搜尋_tb.TabIndex = 6
        Me.垂直翻轉1_bt.Location = New Point(269, 232)
        Me.垂直翻轉1_bt.Size = New Size(58, 24)
        Me.垂直翻轉1_bt.Name = "垂直翻轉1_bt"
        Me.垂直翻轉1_bt.TabIndex = 7
        Me.垂直翻轉1_bt.Text = "↕"
        Me.水平翻轉1_bt.Location = New Point(207, 232)
        Me.水平翻轉1_bt.Size = New Size(58, 24)
        Me.水平翻轉1_bt.Name = "水平翻轉1_bt"
        Me.水平翻轉1_bt.TabIndex = 8
        Me.水平翻轉1_bt.Text = "↔"
        Me.逆時鐘90度旋轉1_bt.Location = New Point(145, 232)
        Me.逆時鐘90度旋轉1_bt.Size = New Size(58, 24)
        Me.逆時鐘90度旋轉1_bt.Name = "逆時鐘90度旋轉1_bt"
        Me.逆時鐘90度旋轉1_bt.TabIndex = 9
        Me.逆時鐘90度旋轉1_bt.Text = "↺90"
        Me.順時鐘90度旋轉1_bt.Location = New Point(83, 232)
        Me.順時鐘90度旋轉1_bt.Size = New Size(58, 24)
        Me.順時鐘90度旋轉1_bt.Name = "順時鐘90度旋轉1_bt"
        Me.順時鐘90度旋轉1_bt.TabIndex = 10
        Me.順時鐘90度旋轉1_bt.Text = "↻90"
        Me.圖片清單1_dgv.Location = New Point(8, 22)
        Me.圖片清單1_dgv.Size = New Size(70, 205)
        Me.圖片清單1_dgv.Name = "圖片清單1_dgv"
        AddHandler Me.圖片清單1_dgv.DataBindingComplete, AddressOf 補圖片欄
        Me.圖片清單1_dgv.TabIndex = 11
        Me.圖片清單1_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.圖片清單1_dgv.RowHeadersVisible = False
        Me.圖片1_pb.Location = New Point(83, 22)
        Me.圖片1_pb.Size = New Size(245, 205)
        Me.圖片1_pb.Name = "圖片1_pb"
        Me.圖片1_pb.TabIndex = 12
        Me.圖片1_pb.BorderStyle = BorderStyle.FixedSingle
        Me.圖片1_pb.SizeMode = PictureBoxSizeMode.Zoom
        Me.圖片1_pb.TabStop = False
        Me.垂直翻轉2_bt.Location = New Point(599, 232)
        Me.垂直翻轉2_bt.Size = New Size(58, 24)
        Me.垂直翻轉2_bt.Name = "垂直翻轉2_bt"
        Me.垂直翻轉2_bt.TabIndex = 13
        Me.垂直翻轉2_bt.Text = "↕"
        Me.水平翻轉2_bt.Location = New Point(537, 232)
        Me.水平翻轉2_bt.Size = New Size(58, 24)
        Me.水平翻轉2_bt.Name = "水平翻轉2_bt"
        Me.水平翻轉2_bt.TabIndex = 14
        Me.水平翻轉2_bt.Text = "↔"
        Me.逆時鐘90度旋轉2_bt.Location = New Point(475, 232)
        Me.逆時鐘90度旋轉2_bt.Size = New Size(58, 24)
        Me.逆時鐘90度旋轉2_bt.Name = "逆時鐘90度旋轉2_bt"
        Me.逆時鐘90度旋轉2_bt.TabIndex = 15
        Me.逆時鐘90度旋轉2_bt.Text = "↺90"
        Me.順時鐘90度旋轉2_bt.Location = New Point(413, 232)
        Me.順時鐘90度旋轉2_bt.Size = New Size(58, 24)
        Me.順時鐘90度旋轉2_bt.Name = "順時鐘90度旋轉2_bt"
        Me.順時鐘90度旋轉2_bt.TabIndex = 16
        Me.順時鐘90度旋轉2_bt.Text = "↻90"
        Me.圖片清單2_dgv.Location = New Point(338, 22)
        Me.圖片清單2_dgv.Size = New Size(70, 205)
        Me.圖片清單2_dgv.Name = "圖片清單2_dgv"
        AddHandler Me.圖片清單2_dgv.DataBindingComplete, AddressOf 補圖片欄
        Me.圖片清單2_dgv.TabIndex = 17
        Me.圖片清單2_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.圖片清單2_dgv.RowHeadersVisible = False
        Me.圖片2_pb.Location = New Point(413, 22)
        Me.圖片2_pb.Size = New Size(245, 205)
        Me.圖片2_pb.Name = "圖片2_pb"
        Me.圖片2_pb.TabIndex = 18
        Me.圖片2_pb.BorderStyle = BorderStyle.FixedSingle
        Me.圖片2_pb.SizeMode = PictureBoxSizeMode.Zoom
        Me.圖片2_pb.TabStop = False
        Me.垂直翻轉3_bt.Location = New Point(929, 232)
        Me.垂直翻轉3_bt.Size = New Size(58, 24)
        Me.垂直翻轉3_bt.Name = "垂直翻轉3_bt"
        Me.垂直翻轉3_bt.TabIndex = 19
        Me.垂直翻轉3_bt.Text = "↕"
        Me.水平翻轉3_bt.Location = New Point(867, 232)
        Me.水平翻轉3_bt.Size = New Size(58, 24)
        Me.水平翻轉3_bt.Name = "水平翻轉3_bt"
        Me.水平翻轉3_bt.TabIndex = 20
        Me.水平翻轉3_bt.Text = "↔"
        Me.逆時鐘90度旋轉3_bt.Location = New Point(805, 232)
        Me.逆時鐘90度旋轉3_bt.Size = New Size(58, 24)
        Me.逆時鐘90度旋轉3_bt.Name = "逆時鐘90度旋轉3_bt"
        Me.逆時鐘90度旋轉3_bt.TabIndex = 21
        Me.逆時鐘90度旋轉3_bt.Text = "↺90"
        Me.順時鐘90度旋轉3_bt.Location = New Point(743, 232)
        Me.順時鐘90度旋轉3_bt.Size = New Size(58, 24)
        Me.順時鐘90度旋轉3_bt.Name = "順時鐘90度旋轉3_bt"
        Me.順時鐘90度旋轉3_bt.TabIndex = 22
        Me.順時鐘90度旋轉3_bt.Text = "↻90"
        Me.圖片清單3_dgv.Location = New Point(668, 22)
        Me.圖片清單3_dgv.Size = New Size(70, 205)
        Me.圖片清單3_dgv.Name = "圖片清單3_dgv"
        AddHandler Me.圖片清單3_dgv.DataBindingComplete, AddressOf 補圖片欄
        Me.圖片清單3_dgv.TabIndex = 23
        Me.圖片清單3_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.圖片清單3_dgv.RowHeadersVisible = False
        Me.圖片3_pb.Location = New Point(743, 22)
        Me.圖片3_pb.Size = New Size(245, 205)
        Me.圖片3_pb.Name = "圖片3_pb"
        Me.圖片3_pb.TabIndex = 24
        Me.圖片3_pb.BorderStyle = BorderStyle.FixedSingle
        Me.圖片3_pb.SizeMode = PictureBoxSizeMode.Zoom
        Me.圖片3_pb.TabStop = False
        Me.垂直翻轉4_bt.Location = New Point(269, 494)
        Me.垂直翻轉4_bt.Size = New Size(58, 24)
        Me.垂直翻轉4_bt.Name = "垂直翻轉4_bt"
        Me.垂直翻轉4_bt.TabIndex = 25
        Me.垂直翻轉4_bt.Text = "↕"
        Me.水平翻轉4_bt.Location = New Point(207, 494)
        Me.水平翻轉4_bt.Size = New Size(58, 24)
        Me.水平翻轉4_bt.Name = "水平翻轉4_bt"
        Me.水平翻轉4_bt.TabIndex = 26
        Me.水平翻轉4_bt.Text = "↔"
        Me.逆時鐘90度旋轉4_bt.Location = New Point(145, 494)
        Me.逆時鐘90度旋轉4_bt.Size = New Size(58, 24)
        Me.逆時鐘90度旋轉4_bt.Name = "逆時鐘90度旋轉4_bt"
        Me.逆時鐘90度旋轉4_bt.TabIndex = 27
        Me.逆時鐘90度旋轉4_bt.Text = "↺90"
        Me.順時鐘90度旋轉4_bt.Location = New Point(83, 494)
        Me.順時鐘90度旋轉4_bt.Size = New Size(58, 24)
        Me.順時鐘90度旋轉4_bt.Name = "順時鐘90度旋轉4_bt"
        Me.順時鐘90度旋轉4_bt.TabIndex = 28
        Me.順時鐘90度旋轉4_bt.Text = "↻90"
        Me.圖片清單4_dgv.Location = New Point(8, 284)
        Me.圖片清單4_dgv.Size = New Size(70, 205)
        Me.圖片清單4_dgv.Name = "圖片清單4_dgv"
        AddHandler Me.圖片清單4_dgv.DataBindingComplete, AddressOf 補圖片欄
        Me.圖片清單4_dgv.TabIndex = 29
        Me.圖片清單4_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.圖片清單4_dgv.RowHeadersVisible = False
        Me.圖片4_pb.Location = New Point(83, 284)
        Me.圖片4_pb.Size = New Size(245, 205)
        Me.圖片4_pb.Name = "圖片4_pb"
        Me.圖片4_pb.TabIndex = 30
        Me.圖片4_pb.BorderStyle = BorderStyle.FixedSingle
        Me.圖片4_pb.SizeMode = PictureBoxSizeMode.Zoom
        Me.圖片4_pb.TabStop = False
        Me.垂直翻轉5_bt.Location = New Point(599, 494)
        Me.垂直翻轉5_bt.Size = New Size(58, 24)
        Me.垂直翻轉5_bt.Name = "垂直翻轉5_bt"
        Me.垂直翻轉5_bt.TabIndex = 31
        Me.垂直翻轉5_bt.Text = "↕"
        Me.水平翻轉5_bt.Location = New Point(537, 494)
        Me.水平翻轉5_bt.Size = New Size(58, 24)
        Me.水平翻轉5_bt.Name = "水平翻轉5_bt"
        Me.水平翻轉5_bt.TabIndex = 32
        Me.水平翻轉5_bt.Text = "↔"
        Me.逆時鐘90度旋轉5_bt.Location = New Point(475, 494)
        Me.逆時鐘90度旋轉5_bt.Size = New Size(58, 24)
        Me.逆時鐘90度旋轉5_bt.Name = "逆時鐘90度旋轉5_bt"
        Me.逆時鐘90度旋轉5_bt.TabIndex = 33
        Me.逆時鐘90度旋轉5_bt.Text = "↺90"
        Me.順時鐘90度旋轉5_bt.Location = New Point(413, 494)
        Me.順時鐘90度旋轉5_bt.Size = New Size(58, 24)
        Me.順時鐘90度旋轉5_bt.Name = "順時鐘90度旋轉5_bt"
        Me.順時鐘90度旋轉5_bt.TabIndex = 34
        Me.順時鐘90度旋轉5_bt.Text = "↻90"
        Me.圖片清單5_dgv.Location = New Point(338, 284)
        Me.圖片清單5_dgv.Size = New Size(70, 205)
        Me.圖片清單5_dgv.Name = "圖片清單5_dgv"
        AddHandler Me.圖片清單5_dgv.DataBindingComplete, AddressOf 補圖片欄
        Me.圖片清單5_dgv.TabIndex = 35
        Me.圖片清單5_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.圖片清單5_dgv.RowHeadersVisible = False
        Me.圖片5_pb.Location = New Point(413, 284)
        Me.圖片5_pb.Size = New Size(245, 205)
        Me.圖片5_pb.Name = "圖片5_pb"
        Me.圖片5_pb.TabIndex = 36
        Me.圖片5_pb.BorderStyle = BorderStyle.FixedSingle
        Me.圖片5_pb.SizeMode = PictureBoxSizeMode.Zoom
        Me.圖片5_pb.TabStop = False
        Me.Label1.Location = New Point(8, 4)
        Me.Label1.Size = New Size(200, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "報價"
        Me.Label2.Location = New Point(338, 4)
        Me.Label2.Size = New Size(200, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "合約"
        Me.Label3.Location = New Point(668, 4)
        Me.Label3.Size = New Size(200, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "請款"
        Me.Label4.Location = New Point(8, 266)
        Me.Label4.Size = New Size(200, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "驗收"
        Me.Label5.Location = New Point(338, 266)
        Me.Label5.Size = New Size(200, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "保固"
        Me.客戶名稱_tb.Location = New Point(366, 6)
        Me.客戶名稱_tb.Size = New Size(120, 22)
        Me.客戶名稱_tb.Name = "客戶名稱_tb"
        Me.客戶名稱_tb.TabIndex = 42
        Me.Label375.Location = New Point(250, 9)
        Me.Label375.AutoSize = True
        Me.Label375.Name = "Label375"
        Me.Label375.TabIndex = 43
        Me.Label375.Text = "客戶名稱"
        Me.工程名稱_中_tb.Location = New Point(608, 6)
        Me.工程名稱_中_tb.Size = New Size(120, 22)
        Me.工程名稱_中_tb.Name = "工程名稱_中_tb"
        Me.工程名稱_中_tb.TabIndex = 44
        Me.工程名稱_英_tb.Location = New Point(850, 6)
        Me.工程名稱_英_tb.Size = New Size(120, 22)
        Me.工程名稱_英_tb.Name = "工程名稱_英_tb"
        Me.工程名稱_英_tb.TabIndex = 45
        Me.Label378.Location = New Point(492, 9)
        Me.Label378.AutoSize = True
        Me.Label378.Name = "Label378"
        Me.Label378.TabIndex = 46
        Me.Label378.Text = "工程名稱 中"
        Me.Label6.Location = New Point(734, 9)
        Me.Label6.AutoSize = True
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "工程名稱 英"
        Me.合約編號_tb.Location = New Point(124, 6)
        Me.合約編號_tb.Size = New Size(120, 22)
        Me.合約編號_tb.Name = "合約編號_tb"
        Me.合約編號_tb.TabIndex = 48
        Me.Label372.Location = New Point(8, 9)
        Me.Label372.AutoSize = True
        Me.Label372.Name = "Label372"
        Me.Label372.TabIndex = 49
        Me.Label372.Text = "合約編號"
        Me.Label8.Location = New Point(376, 37)
        Me.Label8.AutoSize = True
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "文件號"
        Me.Label9.Location = New Point(8, 37)
        Me.Label9.AutoSize = True
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "簽回檔圖庫"
        Me.Panel1.Dock = DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.TabIndex = 52
        Me.總表編輯_bt.Location = New Point(704, 8)
        Me.總表編輯_bt.Size = New Size(100, 22)
        Me.總表編輯_bt.Name = "總表編輯_bt"
        Me.總表編輯_bt.TabIndex = 53
        Me.總表編輯_bt.Text = "總表編輯"
        Me.導成圖片_bt.Location = New Point(618, 34)
        Me.導成圖片_bt.Size = New Size(100, 22)
        Me.導成圖片_bt.Name = "導成圖片_bt"
        Me.導成圖片_bt.TabIndex = 54
        Me.導成圖片_bt.Text = "導成圖片"
        Me.刪除圖片_bt.Location = New Point(724, 34)
        Me.刪除圖片_bt.Size = New Size(100, 22)
        Me.刪除圖片_bt.Name = "刪除圖片_bt"
        Me.刪除圖片_bt.TabIndex = 55
        Me.刪除圖片_bt.Text = "刪除圖片"
        Me.文件號_tb.Location = New Point(492, 34)
        Me.文件號_tb.Size = New Size(120, 22)
        Me.文件號_tb.Name = "文件號_tb"
        Me.文件號_tb.TabIndex = 56
        Me.視窗2_pl.Location = New Point(300, 120)
        Me.視窗2_pl.Size = New Size(420, 320)
        Me.視窗2_pl.Name = "視窗2_pl"
        Me.視窗2_pl.TabIndex = 57
        Me.視窗2_pl.BorderStyle = BorderStyle.FixedSingle
        Me.視窗2_pl.Visible = False
        Me.Panel3.Dock = DockStyle.Top
        Me.Panel3.Size = New Size(900, 30)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.TabIndex = 58
        Me.Panel3.BackColor = Color.SteelBlue
        Me.圖檔入系統_bt.Location = New Point(840, 454)
        Me.圖檔入系統_bt.Size = New Size(150, 24)
        Me.圖檔入系統_bt.Name = "圖檔入系統_bt"
        Me.圖檔入系統_bt.TabIndex = 59
        Me.圖檔入系統_bt.Text = "圖檔入系統"
        Me.檔案名稱_tb.Location = New Point(8, 455)
        Me.檔案名稱_tb.Size = New Size(240, 22)
        Me.檔案名稱_tb.Name = "檔案名稱_tb"
        Me.檔案名稱_tb.TabIndex = 60
        Me.檔案名稱_tb.AllowDrop = True
        Me.伺服器FTP文件夾_lb.Location = New Point(505, 8)
        Me.伺服器FTP文件夾_lb.Size = New Size(200, 16)
        Me.伺服器FTP文件夾_lb.Name = "伺服器FTP文件夾_lb"
        Me.伺服器FTP文件夾_lb.TabIndex = 61
        Me.伺服器FTP文件夾_lb.Text = "伺服器FTP文件夾"
        Me.伺服器FTP文件夾_lb.AutoSize = True
        Me.伺服器_wb.Location = New Point(505, 26)
        Me.伺服器_wb.Size = New Size(490, 420)
        Me.伺服器_wb.Name = "伺服器_wb"
        Me.伺服器_wb.TabIndex = 62
        Me.伺服器_wb.MinimumSize = New Size(20, 20)
        Me.電腦_lb.Location = New Point(8, 8)
        Me.電腦_lb.Size = New Size(200, 16)
        Me.電腦_lb.Name = "電腦_lb"
        Me.電腦_lb.TabIndex = 63
        Me.電腦_lb.Text = "電腦"
        Me.電腦_lb.AutoSize = True
        Me.本機_wb.Location = New Point(8, 26)
        Me.本機_wb.Size = New Size(490, 420)
        Me.本機_wb.Name = "本機_wb"
        Me.本機_wb.TabIndex = 64
        Me.本機_wb.MinimumSize = New Size(20, 20)
        Me.讀取資料夾路徑_bt.Location = New Point(680, 454)
        Me.讀取資料夾路徑_bt.Size = New Size(150, 24)
        Me.讀取資料夾路徑_bt.Name = "讀取資料夾路徑_bt"
        Me.讀取資料夾路徑_bt.TabIndex = 65
        Me.讀取資料夾路徑_bt.Text = "讀取資料夾路徑"
        Me.日報表編輯_lb.Location = New Point(8, 8)
        Me.日報表編輯_lb.Size = New Size(200, 16)
        Me.日報表編輯_lb.Name = "日報表編輯_lb"
        Me.日報表編輯_lb.TabIndex = 66
        Me.日報表編輯_lb.Text = "合約文件圖庫資料庫"
        Me.日報表編輯_lb.AutoSize = True
        Me.CanceL2_bt.Location = New Point(380, 3)
        Me.CanceL2_bt.Size = New Size(30, 24)
        Me.CanceL2_bt.Name = "CanceL2_bt"
        Me.CanceL2_bt.TabIndex = 67
        Me.CanceL2_bt.Text = "X"
        Me.保固簽回_ch.Location = New Point(392, 485)
        Me.保固簽回_ch.Size = New Size(90, 22)
        Me.保固簽回_ch.Name = "保固簽回_ch"
        Me.保固簽回_ch.TabIndex = 68
        Me.保固簽回_ch.Text = "保固簽回"
        Me.驗收簽回_ch.Location = New Point(296, 485)
        Me.驗收簽回_ch.Size = New Size(90, 22)
        Me.驗收簽回_ch.Name = "驗收簽回_ch"
        Me.驗收簽回_ch.TabIndex = 69
        Me.驗收簽回_ch.Text = "驗收簽回"
        Me.請款簽回_ch.Location = New Point(200, 485)
        Me.請款簽回_ch.Size = New Size(90, 22)
        Me.請款簽回_ch.Name = "請款簽回_ch"
        Me.請款簽回_ch.TabIndex = 70
        Me.請款簽回_ch.Text = "請款簽回"
        Me.合約簽回_ch.Location = New Point(104, 485)
        Me.合約簽回_ch.Size = New Size(90, 22)
        Me.合約簽回_ch.Name = "合約簽回_ch"
        Me.合約簽回_ch.TabIndex = 71
        Me.合約簽回_ch.Text = "合約簽回"
        Me.報價簽回_ch.Location = New Point(8, 485)
        Me.報價簽回_ch.Size = New Size(90, 22)
        Me.報價簽回_ch.Name = "報價簽回_ch"
        Me.報價簽回_ch.TabIndex = 72
        Me.報價簽回_ch.Text = "報價簽回"
        Me.簽回檔圖庫_tb.Location = New Point(124, 34)
        Me.簽回檔圖庫_tb.Size = New Size(120, 22)
        Me.簽回檔圖庫_tb.Name = "簽回檔圖庫_tb"
        Me.簽回檔圖庫_tb.TabIndex = 73
        Me.階段_tb.Location = New Point(250, 34)
        Me.階段_tb.Size = New Size(120, 22)
        Me.階段_tb.Name = "階段_tb"
        Me.階段_tb.TabIndex = 74
        Me.Panel2.Location = New Point(260, 40)
        Me.Panel2.Size = New Size(1010, 62)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.TabIndex = 75
        Me.圖庫清單_dgv.Location = New Point(5, 35)
        Me.圖庫清單_dgv.Size = New Size(410, 280)
        Me.圖庫清單_dgv.Name = "圖庫清單_dgv"
        Me.圖庫清單_dgv.TabIndex = 76
        Me.圖庫清單_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.圖庫清單_dgv.RowHeadersVisible = False
        Me.副檔名_tb.Location = New Point(252, 455)
        Me.副檔名_tb.Size = New Size(60, 22)
        Me.副檔名_tb.Name = "副檔名_tb"
        Me.副檔名_tb.TabIndex = 77
        Me.檔案路徑_tb.Location = New Point(316, 455)
        Me.檔案路徑_tb.Size = New Size(360, 22)
        Me.檔案路徑_tb.Name = "檔案路徑_tb"
        Me.檔案路徑_tb.TabIndex = 78
        Me.TabControl1.Location = New Point(260, 106)
        Me.TabControl1.Size = New Size(1010, 574)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.TabIndex = 79
        Me.TabPage1.Location = New Point(8, 2000)
        Me.TabPage1.Visible = False
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "簽回文件"
        Me.TabPage2.Location = New Point(8, 2000)
        Me.TabPage2.Visible = False
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "圖檔入系統"
        Me.Label10.Location = New Point(668, 266)
        Me.Label10.Size = New Size(200, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 80
        Me.Label10.Text = "其他"
        Me.圖片6_pb.Location = New Point(743, 284)
        Me.圖片6_pb.Size = New Size(245, 205)
        Me.圖片6_pb.Name = "圖片6_pb"
        Me.圖片6_pb.TabIndex = 81
        Me.圖片6_pb.BorderStyle = BorderStyle.FixedSingle
        Me.圖片6_pb.SizeMode = PictureBoxSizeMode.Zoom
        Me.圖片6_pb.TabStop = False
        Me.圖片清單6_dgv.Location = New Point(668, 284)
        Me.圖片清單6_dgv.Size = New Size(70, 205)
        Me.圖片清單6_dgv.Name = "圖片清單6_dgv"
        AddHandler Me.圖片清單6_dgv.DataBindingComplete, AddressOf 補圖片欄
        Me.圖片清單6_dgv.TabIndex = 82
        Me.圖片清單6_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.圖片清單6_dgv.RowHeadersVisible = False
        Me.順時鐘90度旋轉6_bt.Location = New Point(743, 494)
        Me.順時鐘90度旋轉6_bt.Size = New Size(58, 24)
        Me.順時鐘90度旋轉6_bt.Name = "順時鐘90度旋轉6_bt"
        Me.順時鐘90度旋轉6_bt.TabIndex = 83
        Me.順時鐘90度旋轉6_bt.Text = "↻90"
        Me.逆時鐘90度旋轉6_bt.Location = New Point(805, 494)
        Me.逆時鐘90度旋轉6_bt.Size = New Size(58, 24)
        Me.逆時鐘90度旋轉6_bt.Name = "逆時鐘90度旋轉6_bt"
        Me.逆時鐘90度旋轉6_bt.TabIndex = 84
        Me.逆時鐘90度旋轉6_bt.Text = "↺90"
        Me.水平翻轉6_bt.Location = New Point(867, 494)
        Me.水平翻轉6_bt.Size = New Size(58, 24)
        Me.水平翻轉6_bt.Name = "水平翻轉6_bt"
        Me.水平翻轉6_bt.TabIndex = 85
        Me.水平翻轉6_bt.Text = "↔"
        Me.垂直翻轉6_bt.Location = New Point(929, 494)
        Me.垂直翻轉6_bt.Size = New Size(58, 24)
        Me.垂直翻轉6_bt.Name = "垂直翻轉6_bt"
        Me.垂直翻轉6_bt.TabIndex = 86
        Me.垂直翻轉6_bt.Text = "↕"
        Me.其他文件_ch.Location = New Point(488, 485)
        Me.其他文件_ch.Size = New Size(90, 22)
        Me.其他文件_ch.Name = "其他文件_ch"
        Me.其他文件_ch.TabIndex = 87
        Me.其他文件_ch.Text = "其他文件"
        '
        '合約文件簽回存檔
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New Size(1280, 690)
        Me.Panel1.Controls.Add(Me.其他文件_ch)
        Me.Panel1.Controls.Add(Me.保固簽回_ch)
        Me.Panel1.Controls.Add(Me.驗收簽回_ch)
        Me.Panel1.Controls.Add(Me.請款簽回_ch)
        Me.Panel1.Controls.Add(Me.合約簽回_ch)
        Me.Panel1.Controls.Add(Me.報價簽回_ch)
        Me.Panel1.Controls.Add(Me.圖檔入系統_bt)
        Me.Panel1.Controls.Add(Me.讀取資料夾路徑_bt)
        Me.Panel1.Controls.Add(Me.檔案路徑_tb)
        Me.Panel1.Controls.Add(Me.副檔名_tb)
        Me.Panel1.Controls.Add(Me.檔案名稱_tb)
        Me.Panel1.Controls.Add(Me.伺服器_wb)
        Me.Panel1.Controls.Add(Me.伺服器FTP文件夾_lb)
        Me.Panel1.Controls.Add(Me.本機_wb)
        Me.Panel1.Controls.Add(Me.電腦_lb)
        Me.視窗2_pl.Controls.Add(Me.圖庫清單_dgv)
        Me.視窗2_pl.Controls.Add(Me.Panel3)
        Me.Panel3.Controls.Add(Me.CanceL2_bt)
        Me.Panel3.Controls.Add(Me.日報表編輯_lb)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label372)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label378)
        Me.Panel2.Controls.Add(Me.Label375)
        Me.Panel2.Controls.Add(Me.刪除圖片_bt)
        Me.Panel2.Controls.Add(Me.導成圖片_bt)
        Me.Panel2.Controls.Add(Me.文件號_tb)
        Me.Panel2.Controls.Add(Me.階段_tb)
        Me.Panel2.Controls.Add(Me.簽回檔圖庫_tb)
        Me.Panel2.Controls.Add(Me.工程名稱_英_tb)
        Me.Panel2.Controls.Add(Me.工程名稱_中_tb)
        Me.Panel2.Controls.Add(Me.客戶名稱_tb)
        Me.Panel2.Controls.Add(Me.合約編號_tb)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabPage1.Controls.Add(Me.垂直翻轉6_bt)
        Me.TabPage1.Controls.Add(Me.水平翻轉6_bt)
        Me.TabPage1.Controls.Add(Me.逆時鐘90度旋轉6_bt)
        Me.TabPage1.Controls.Add(Me.順時鐘90度旋轉6_bt)
        Me.TabPage1.Controls.Add(Me.圖片6_pb)
        Me.TabPage1.Controls.Add(Me.圖片清單6_dgv)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.垂直翻轉5_bt)
        Me.TabPage1.Controls.Add(Me.水平翻轉5_bt)
        Me.TabPage1.Controls.Add(Me.逆時鐘90度旋轉5_bt)
        Me.TabPage1.Controls.Add(Me.順時鐘90度旋轉5_bt)
        Me.TabPage1.Controls.Add(Me.圖片5_pb)
        Me.TabPage1.Controls.Add(Me.圖片清單5_dgv)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.垂直翻轉4_bt)
        Me.TabPage1.Controls.Add(Me.水平翻轉4_bt)
        Me.TabPage1.Controls.Add(Me.逆時鐘90度旋轉4_bt)
        Me.TabPage1.Controls.Add(Me.順時鐘90度旋轉4_bt)
        Me.TabPage1.Controls.Add(Me.圖片4_pb)
        Me.TabPage1.Controls.Add(Me.圖片清單4_dgv)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.垂直翻轉3_bt)
        Me.TabPage1.Controls.Add(Me.水平翻轉3_bt)
        Me.TabPage1.Controls.Add(Me.逆時鐘90度旋轉3_bt)
        Me.TabPage1.Controls.Add(Me.順時鐘90度旋轉3_bt)
        Me.TabPage1.Controls.Add(Me.圖片3_pb)
        Me.TabPage1.Controls.Add(Me.圖片清單3_dgv)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.垂直翻轉2_bt)
        Me.TabPage1.Controls.Add(Me.水平翻轉2_bt)
        Me.TabPage1.Controls.Add(Me.逆時鐘90度旋轉2_bt)
        Me.TabPage1.Controls.Add(Me.順時鐘90度旋轉2_bt)
        Me.TabPage1.Controls.Add(Me.圖片2_pb)
        Me.TabPage1.Controls.Add(Me.圖片清單2_dgv)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.垂直翻轉1_bt)
        Me.TabPage1.Controls.Add(Me.水平翻轉1_bt)
        Me.TabPage1.Controls.Add(Me.逆時鐘90度旋轉1_bt)
        Me.TabPage1.Controls.Add(Me.順時鐘90度旋轉1_bt)
        Me.TabPage1.Controls.Add(Me.圖片1_pb)
        Me.TabPage1.Controls.Add(Me.圖片清單1_dgv)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.視窗2_pl)
        Me.Controls.Add(Me.總表編輯_bt)
        Me.Controls.Add(Me.關鍵字搜尋_tb)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.查詢_bt)
        Me.Controls.Add(Me.合約編號1_cb)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.縮放2_bt)
        Me.Controls.Add(Me.合約_dgv)
        Me.Name = "合約文件簽回存檔"
        Me.Text = "合約文件簽回存檔"
        CType(Me.合約_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖片清單1_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖片1_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖片清單2_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖片2_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖片清單3_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖片3_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖片清單4_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖片4_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖片清單5_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖片5_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖庫清單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖片6_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖片清單6_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.視窗2_pl.ResumeLayout(False)
        Me.視窗2_pl.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
