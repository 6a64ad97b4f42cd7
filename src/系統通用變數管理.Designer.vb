Partial Public Class 系統通用變數管理
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.系統通用變數_tab = New System.Windows.Forms.TabPage()
        Me.系統預言設定_tab = New System.Windows.Forms.TabPage()
        Me.系統閒置時間控制_gb = New System.Windows.Forms.GroupBox()
        Me.第一段閒置時間_lb = New System.Windows.Forms.Label()
        Me.時間1_tb = New System.Windows.Forms.TextBox()
        Me.秒1_lb = New System.Windows.Forms.Label()
        Me.第二段閒置時間_lb = New System.Windows.Forms.Label()
        Me.時間2_tb = New System.Windows.Forms.TextBox()
        Me.秒2_lb = New System.Windows.Forms.Label()
        Me.閒置時間修改_bt = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.密碼重設天數_lb = New System.Windows.Forms.Label()
        Me.密碼重設天數_tb = New System.Windows.Forms.TextBox()
        Me.天_lb = New System.Windows.Forms.Label()
        Me.行政採購簽核二級金額基數_lb = New System.Windows.Forms.Label()
        Me.NUP_1 = New System.Windows.Forms.NumericUpDown()
        Me.行政簽核_tb = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.建築採購簽核二級金額基數_lb = New System.Windows.Forms.Label()
        Me.NUP_2 = New System.Windows.Forms.NumericUpDown()
        Me.建築簽核_tb = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.比例1_lb = New System.Windows.Forms.Label()
        Me.NUP_3 = New System.Windows.Forms.NumericUpDown()
        Me.比例2_lb = New System.Windows.Forms.Label()
        Me.NUP_4 = New System.Windows.Forms.NumericUpDown()
        Me.比例3_lb = New System.Windows.Forms.Label()
        Me.NUP_5 = New System.Windows.Forms.NumericUpDown()
        Me.修改_bt = New System.Windows.Forms.Button()
        Me.特別功能_bt = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.伺服器_lb = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MAX_nud = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.重新讀取_bt = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.伺服器狀態_dgv = New System.Windows.Forms.DataGridView()
        Me.資料庫清單1_dgv = New System.Windows.Forms.DataGridView()
        Me.LOG檔截斷3_bt = New System.Windows.Forms.Button()
        Me.工程圖片資料庫管理_dgv = New System.Windows.Forms.DataGridView()
        Me.圖片資料庫名稱_lb = New System.Windows.Forms.Label()
        Me.圖片資料庫名稱_tb = New System.Windows.Forms.TextBox()
        Me.是否可用_ch = New System.Windows.Forms.CheckBox()
        Me.圖片資料庫管理修改_bt = New System.Windows.Forms.Button()
        Me.工程文件資料庫管理_dgv = New System.Windows.Forms.DataGridView()
        Me.文件資料庫名稱_lb = New System.Windows.Forms.Label()
        Me.文件資料庫名稱_tb = New System.Windows.Forms.TextBox()
        Me.是否可用1_ch = New System.Windows.Forms.CheckBox()
        Me.文件資料庫管理修改_bt = New System.Windows.Forms.Button()
        Me.語言_dgv = New System.Windows.Forms.DataGridView()
        Me.語轉扭_bt = New System.Windows.Forms.Button()
        Me.系統介面_lb = New System.Windows.Forms.Label()
        Me.介面_dgv = New System.Windows.Forms.DataGridView()
        Me.介面控件_lb = New System.Windows.Forms.Label()
        Me.控件_dgv = New System.Windows.Forms.DataGridView()
        Me.內容_dgv = New System.Windows.Forms.DataGridView()
        Me.介面_tb = New System.Windows.Forms.TextBox()
        Me.控件_tb = New System.Windows.Forms.TextBox()
        Me.語言_lb = New System.Windows.Forms.Label()
        Me.語言_tb = New System.Windows.Forms.TextBox()
        Me.內容設定_lb = New System.Windows.Forms.Label()
        Me.內容設定_tb = New System.Windows.Forms.TextBox()
        Me.語言修改_bt = New System.Windows.Forms.Button()
        Me.翻譯_bt = New System.Windows.Forms.Button()
        Me.刪除_bt = New System.Windows.Forms.Button()
        Me.介面控件2_lb = New System.Windows.Forms.Label()
        Me.介面2_tb = New System.Windows.Forms.TextBox()
        Me.控件2_tb = New System.Windows.Forms.TextBox()
        Me.Update_bt = New System.Windows.Forms.Button()
        Me.文字提醒_lb = New System.Windows.Forms.Label()
        Me.系統介面1_lb = New System.Windows.Forms.Label()
        Me.介面1_dgv = New System.Windows.Forms.DataGridView()
        Me.介面控件1_lb = New System.Windows.Forms.Label()
        Me.控件1_dgv = New System.Windows.Forms.DataGridView()
        Me.內容1_dgv = New System.Windows.Forms.DataGridView()
        Me.介面1_tb = New System.Windows.Forms.TextBox()
        Me.控件1_tb = New System.Windows.Forms.TextBox()
        Me.語言1_lb = New System.Windows.Forms.Label()
        Me.語言1_tb = New System.Windows.Forms.TextBox()
        Me.內容設定1_lb = New System.Windows.Forms.Label()
        Me.內容設定1_tb = New System.Windows.Forms.TextBox()
        Me.文字提醒1_lb = New System.Windows.Forms.Label()
        Me.介面_pb = New System.Windows.Forms.PictureBox()
        Me.編碼原則_pb = New System.Windows.Forms.PictureBox()
        Me.檔案名稱_lb = New System.Windows.Forms.Label()
        Me.檔案名稱_tb = New System.Windows.Forms.TextBox()
        Me.檔案讀取_tb = New System.Windows.Forms.TextBox()
        Me.圖檔入系統_bt = New System.Windows.Forms.Button()
        Me.圖檔修改_bt = New System.Windows.Forms.Button()
        Me.圖檔刪除_bt = New System.Windows.Forms.Button()
        Me.讀取料夾路徑_bt = New System.Windows.Forms.Button()
        Me.伺服器FTP文件夾_lb = New System.Windows.Forms.Label()
        Me.FTP資料夾_wb = New System.Windows.Forms.WebBrowser()
        Me.文字_lb = New System.Windows.Forms.Label()
        Me.本機資料夾_wb = New System.Windows.Forms.WebBrowser()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.重新整理_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.等待翻譯_tim = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.NUP_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUP_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUP_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUP_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUP_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MAX_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.伺服器狀態_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.資料庫清單1_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.工程圖片資料庫管理_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.工程文件資料庫管理_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介面_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.控件_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.內容_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介面1_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.控件1_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.內容1_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介面_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.編碼原則_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.系統通用變數_tab.SuspendLayout()
        Me.系統預言設定_tab.SuspendLayout()
        Me.系統閒置時間控制_gb.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.系統通用變數_tab)
        Me.TabControl1.Controls.Add(Me.系統預言設定_tab)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.TabIndex = 1
        '
        '系統通用變數_tab
        '
        Me.系統通用變數_tab.Controls.Add(Me.系統閒置時間控制_gb)
        Me.系統通用變數_tab.Controls.Add(Me.Panel1)
        Me.系統通用變數_tab.Controls.Add(Me.Panel2)
        Me.系統通用變數_tab.Controls.Add(Me.工程圖片資料庫管理_dgv)
        Me.系統通用變數_tab.Controls.Add(Me.圖片資料庫名稱_lb)
        Me.系統通用變數_tab.Controls.Add(Me.圖片資料庫名稱_tb)
        Me.系統通用變數_tab.Controls.Add(Me.是否可用_ch)
        Me.系統通用變數_tab.Controls.Add(Me.圖片資料庫管理修改_bt)
        Me.系統通用變數_tab.Controls.Add(Me.工程文件資料庫管理_dgv)
        Me.系統通用變數_tab.Controls.Add(Me.文件資料庫名稱_lb)
        Me.系統通用變數_tab.Controls.Add(Me.文件資料庫名稱_tb)
        Me.系統通用變數_tab.Controls.Add(Me.是否可用1_ch)
        Me.系統通用變數_tab.Controls.Add(Me.文件資料庫管理修改_bt)
        Me.系統通用變數_tab.Controls.Add(Me.語言_dgv)
        Me.系統通用變數_tab.Controls.Add(Me.語轉扭_bt)
        Me.系統通用變數_tab.Padding = New System.Windows.Forms.Padding(3)
        Me.系統通用變數_tab.Location = New System.Drawing.Point(4, 25)
        Me.系統通用變數_tab.Name = "系統通用變數_tab"
        Me.系統通用變數_tab.Size = New System.Drawing.Size(1352, 771)
        Me.系統通用變數_tab.TabIndex = 2
        Me.系統通用變數_tab.Text = "系統通用變數管理"
        Me.系統通用變數_tab.UseVisualStyleBackColor = True
        '
        '系統預言設定_tab
        '
        Me.系統預言設定_tab.Controls.Add(Me.系統介面_lb)
        Me.系統預言設定_tab.Controls.Add(Me.介面_dgv)
        Me.系統預言設定_tab.Controls.Add(Me.介面控件_lb)
        Me.系統預言設定_tab.Controls.Add(Me.控件_dgv)
        Me.系統預言設定_tab.Controls.Add(Me.內容_dgv)
        Me.系統預言設定_tab.Controls.Add(Me.介面_tb)
        Me.系統預言設定_tab.Controls.Add(Me.控件_tb)
        Me.系統預言設定_tab.Controls.Add(Me.語言_lb)
        Me.系統預言設定_tab.Controls.Add(Me.語言_tb)
        Me.系統預言設定_tab.Controls.Add(Me.內容設定_lb)
        Me.系統預言設定_tab.Controls.Add(Me.內容設定_tb)
        Me.系統預言設定_tab.Controls.Add(Me.語言修改_bt)
        Me.系統預言設定_tab.Controls.Add(Me.翻譯_bt)
        Me.系統預言設定_tab.Controls.Add(Me.刪除_bt)
        Me.系統預言設定_tab.Controls.Add(Me.介面控件2_lb)
        Me.系統預言設定_tab.Controls.Add(Me.介面2_tb)
        Me.系統預言設定_tab.Controls.Add(Me.控件2_tb)
        Me.系統預言設定_tab.Controls.Add(Me.Update_bt)
        Me.系統預言設定_tab.Controls.Add(Me.文字提醒_lb)
        Me.系統預言設定_tab.Controls.Add(Me.系統介面1_lb)
        Me.系統預言設定_tab.Controls.Add(Me.介面1_dgv)
        Me.系統預言設定_tab.Controls.Add(Me.介面控件1_lb)
        Me.系統預言設定_tab.Controls.Add(Me.控件1_dgv)
        Me.系統預言設定_tab.Controls.Add(Me.內容1_dgv)
        Me.系統預言設定_tab.Controls.Add(Me.介面1_tb)
        Me.系統預言設定_tab.Controls.Add(Me.控件1_tb)
        Me.系統預言設定_tab.Controls.Add(Me.語言1_lb)
        Me.系統預言設定_tab.Controls.Add(Me.語言1_tb)
        Me.系統預言設定_tab.Controls.Add(Me.內容設定1_lb)
        Me.系統預言設定_tab.Controls.Add(Me.內容設定1_tb)
        Me.系統預言設定_tab.Controls.Add(Me.文字提醒1_lb)
        Me.系統預言設定_tab.Controls.Add(Me.介面_pb)
        Me.系統預言設定_tab.Controls.Add(Me.編碼原則_pb)
        Me.系統預言設定_tab.Controls.Add(Me.檔案名稱_lb)
        Me.系統預言設定_tab.Controls.Add(Me.檔案名稱_tb)
        Me.系統預言設定_tab.Controls.Add(Me.檔案讀取_tb)
        Me.系統預言設定_tab.Controls.Add(Me.圖檔入系統_bt)
        Me.系統預言設定_tab.Controls.Add(Me.圖檔修改_bt)
        Me.系統預言設定_tab.Controls.Add(Me.圖檔刪除_bt)
        Me.系統預言設定_tab.Controls.Add(Me.讀取料夾路徑_bt)
        Me.系統預言設定_tab.Controls.Add(Me.伺服器FTP文件夾_lb)
        Me.系統預言設定_tab.Controls.Add(Me.FTP資料夾_wb)
        Me.系統預言設定_tab.Controls.Add(Me.文字_lb)
        Me.系統預言設定_tab.Controls.Add(Me.本機資料夾_wb)
        Me.系統預言設定_tab.Padding = New System.Windows.Forms.Padding(3)
        Me.系統預言設定_tab.Location = New System.Drawing.Point(4, 25)
        Me.系統預言設定_tab.Name = "系統預言設定_tab"
        Me.系統預言設定_tab.Size = New System.Drawing.Size(1352, 771)
        Me.系統預言設定_tab.TabIndex = 3
        Me.系統預言設定_tab.Text = "系統語言設定"
        Me.系統預言設定_tab.UseVisualStyleBackColor = True
        '
        '系統閒置時間控制_gb
        '
        Me.系統閒置時間控制_gb.Controls.Add(Me.第一段閒置時間_lb)
        Me.系統閒置時間控制_gb.Controls.Add(Me.時間1_tb)
        Me.系統閒置時間控制_gb.Controls.Add(Me.秒1_lb)
        Me.系統閒置時間控制_gb.Controls.Add(Me.第二段閒置時間_lb)
        Me.系統閒置時間控制_gb.Controls.Add(Me.時間2_tb)
        Me.系統閒置時間控制_gb.Controls.Add(Me.秒2_lb)
        Me.系統閒置時間控制_gb.Controls.Add(Me.閒置時間修改_bt)
        Me.系統閒置時間控制_gb.Location = New System.Drawing.Point(10, 10)
        Me.系統閒置時間控制_gb.Name = "系統閒置時間控制_gb"
        Me.系統閒置時間控制_gb.Size = New System.Drawing.Size(420, 140)
        Me.系統閒置時間控制_gb.TabIndex = 4
        Me.系統閒置時間控制_gb.Text = "系統閒置時間控制"
        Me.第一段閒置時間_lb.Location = New System.Drawing.Point(15, 30) : Me.第一段閒置時間_lb.Name = "第一段閒置時間_lb" : Me.第一段閒置時間_lb.Size = New System.Drawing.Size(150, 20) : Me.第一段閒置時間_lb.TabIndex = 5 : Me.第一段閒置時間_lb.Text = "第一段閒置時間"
        Me.時間1_tb.Location = New System.Drawing.Point(170, 27) : Me.時間1_tb.Name = "時間1_tb" : Me.時間1_tb.Size = New System.Drawing.Size(120, 25) : Me.時間1_tb.TabIndex = 6
        Me.秒1_lb.Location = New System.Drawing.Point(295, 30) : Me.秒1_lb.Name = "秒1_lb" : Me.秒1_lb.Size = New System.Drawing.Size(40, 20) : Me.秒1_lb.TabIndex = 7 : Me.秒1_lb.Text = "秒"
        Me.第二段閒置時間_lb.Location = New System.Drawing.Point(15, 65) : Me.第二段閒置時間_lb.Name = "第二段閒置時間_lb" : Me.第二段閒置時間_lb.Size = New System.Drawing.Size(150, 20) : Me.第二段閒置時間_lb.TabIndex = 8 : Me.第二段閒置時間_lb.Text = "第二段閒置時間"
        Me.時間2_tb.Location = New System.Drawing.Point(170, 62) : Me.時間2_tb.Name = "時間2_tb" : Me.時間2_tb.Size = New System.Drawing.Size(120, 25) : Me.時間2_tb.TabIndex = 9
        Me.秒2_lb.Location = New System.Drawing.Point(295, 65) : Me.秒2_lb.Name = "秒2_lb" : Me.秒2_lb.Size = New System.Drawing.Size(40, 20) : Me.秒2_lb.TabIndex = 10 : Me.秒2_lb.Text = "秒"
        Me.閒置時間修改_bt.Location = New System.Drawing.Point(170, 97) : Me.閒置時間修改_bt.Name = "閒置時間修改_bt" : Me.閒置時間修改_bt.Size = New System.Drawing.Size(120, 30) : Me.閒置時間修改_bt.TabIndex = 11 : Me.閒置時間修改_bt.Text = "修改"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.密碼重設天數_lb)
        Me.Panel1.Controls.Add(Me.密碼重設天數_tb)
        Me.Panel1.Controls.Add(Me.天_lb)
        Me.Panel1.Controls.Add(Me.行政採購簽核二級金額基數_lb)
        Me.Panel1.Controls.Add(Me.NUP_1)
        Me.Panel1.Controls.Add(Me.行政簽核_tb)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.建築採購簽核二級金額基數_lb)
        Me.Panel1.Controls.Add(Me.NUP_2)
        Me.Panel1.Controls.Add(Me.建築簽核_tb)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.比例1_lb)
        Me.Panel1.Controls.Add(Me.NUP_3)
        Me.Panel1.Controls.Add(Me.比例2_lb)
        Me.Panel1.Controls.Add(Me.NUP_4)
        Me.Panel1.Controls.Add(Me.比例3_lb)
        Me.Panel1.Controls.Add(Me.NUP_5)
        Me.Panel1.Controls.Add(Me.修改_bt)
        Me.Panel1.Controls.Add(Me.特別功能_bt)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(10, 160)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(420, 330)
        Me.Panel1.TabIndex = 12
        Me.Label8.Location = New System.Drawing.Point(10, 8) : Me.Label8.Name = "Label8" : Me.Label8.Size = New System.Drawing.Size(200, 20) : Me.Label8.TabIndex = 13 : Me.Label8.Text = "系統預設值"
        Me.密碼重設天數_lb.Location = New System.Drawing.Point(10, 40) : Me.密碼重設天數_lb.Name = "密碼重設天數_lb" : Me.密碼重設天數_lb.Size = New System.Drawing.Size(170, 20) : Me.密碼重設天數_lb.TabIndex = 14 : Me.密碼重設天數_lb.Text = "密碼重設天數"
        Me.密碼重設天數_tb.Location = New System.Drawing.Point(185, 37) : Me.密碼重設天數_tb.Name = "密碼重設天數_tb" : Me.密碼重設天數_tb.Size = New System.Drawing.Size(110, 25) : Me.密碼重設天數_tb.TabIndex = 15
        Me.天_lb.Location = New System.Drawing.Point(300, 40) : Me.天_lb.Name = "天_lb" : Me.天_lb.Size = New System.Drawing.Size(30, 20) : Me.天_lb.TabIndex = 16 : Me.天_lb.Text = "天"
        Me.行政採購簽核二級金額基數_lb.Location = New System.Drawing.Point(10, 75) : Me.行政採購簽核二級金額基數_lb.Name = "行政採購簽核二級金額基數_lb" : Me.行政採購簽核二級金額基數_lb.Size = New System.Drawing.Size(170, 20) : Me.行政採購簽核二級金額基數_lb.TabIndex = 17 : Me.行政採購簽核二級金額基數_lb.Text = "行政採購簽核二級金額基數"
        Me.NUP_1.Location = New System.Drawing.Point(185, 72) : Me.NUP_1.Name = "NUP_1" : Me.NUP_1.Size = New System.Drawing.Size(110, 25) : Me.NUP_1.TabIndex = 18 : Me.NUP_1.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0}) : Me.NUP_1.ThousandsSeparator = True
        Me.行政簽核_tb.Location = New System.Drawing.Point(300, 72) : Me.行政簽核_tb.Name = "行政簽核_tb" : Me.行政簽核_tb.Size = New System.Drawing.Size(90, 25) : Me.行政簽核_tb.TabIndex = 19 : Me.行政簽核_tb.ReadOnly = True
        Me.Label9.Location = New System.Drawing.Point(392, 75) : Me.Label9.Name = "Label9" : Me.Label9.Size = New System.Drawing.Size(24, 20) : Me.Label9.TabIndex = 20 : Me.Label9.Text = "元"
        Me.建築採購簽核二級金額基數_lb.Location = New System.Drawing.Point(10, 110) : Me.建築採購簽核二級金額基數_lb.Name = "建築採購簽核二級金額基數_lb" : Me.建築採購簽核二級金額基數_lb.Size = New System.Drawing.Size(170, 20) : Me.建築採購簽核二級金額基數_lb.TabIndex = 21 : Me.建築採購簽核二級金額基數_lb.Text = "建築採購簽核二級金額基數"
        Me.NUP_2.Location = New System.Drawing.Point(185, 107) : Me.NUP_2.Name = "NUP_2" : Me.NUP_2.Size = New System.Drawing.Size(110, 25) : Me.NUP_2.TabIndex = 22 : Me.NUP_2.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0}) : Me.NUP_2.ThousandsSeparator = True
        Me.建築簽核_tb.Location = New System.Drawing.Point(300, 107) : Me.建築簽核_tb.Name = "建築簽核_tb" : Me.建築簽核_tb.Size = New System.Drawing.Size(90, 25) : Me.建築簽核_tb.TabIndex = 23 : Me.建築簽核_tb.ReadOnly = True
        Me.Label10.Location = New System.Drawing.Point(392, 110) : Me.Label10.Name = "Label10" : Me.Label10.Size = New System.Drawing.Size(24, 20) : Me.Label10.TabIndex = 24 : Me.Label10.Text = "元"
        Me.Label11.Location = New System.Drawing.Point(10, 145) : Me.Label11.Name = "Label11" : Me.Label11.Size = New System.Drawing.Size(200, 20) : Me.Label11.TabIndex = 25 : Me.Label11.Text = "比例設定"
        Me.比例1_lb.Location = New System.Drawing.Point(10, 175) : Me.比例1_lb.Name = "比例1_lb" : Me.比例1_lb.Size = New System.Drawing.Size(170, 20) : Me.比例1_lb.TabIndex = 26 : Me.比例1_lb.Text = "比例1"
        Me.NUP_3.Location = New System.Drawing.Point(185, 172) : Me.NUP_3.Name = "NUP_3" : Me.NUP_3.Size = New System.Drawing.Size(110, 25) : Me.NUP_3.TabIndex = 27 : Me.NUP_3.DecimalPlaces = 2 : Me.NUP_3.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.比例2_lb.Location = New System.Drawing.Point(10, 210) : Me.比例2_lb.Name = "比例2_lb" : Me.比例2_lb.Size = New System.Drawing.Size(170, 20) : Me.比例2_lb.TabIndex = 28 : Me.比例2_lb.Text = "比例2"
        Me.NUP_4.Location = New System.Drawing.Point(185, 207) : Me.NUP_4.Name = "NUP_4" : Me.NUP_4.Size = New System.Drawing.Size(110, 25) : Me.NUP_4.TabIndex = 29 : Me.NUP_4.DecimalPlaces = 2 : Me.NUP_4.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.比例3_lb.Location = New System.Drawing.Point(10, 245) : Me.比例3_lb.Name = "比例3_lb" : Me.比例3_lb.Size = New System.Drawing.Size(170, 20) : Me.比例3_lb.TabIndex = 30 : Me.比例3_lb.Text = "比例3"
        Me.NUP_5.Location = New System.Drawing.Point(185, 242) : Me.NUP_5.Name = "NUP_5" : Me.NUP_5.Size = New System.Drawing.Size(110, 25) : Me.NUP_5.TabIndex = 31 : Me.NUP_5.DecimalPlaces = 2 : Me.NUP_5.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.修改_bt.Location = New System.Drawing.Point(185, 285) : Me.修改_bt.Name = "修改_bt" : Me.修改_bt.Size = New System.Drawing.Size(100, 30) : Me.修改_bt.TabIndex = 32 : Me.修改_bt.Text = "修改"
        Me.特別功能_bt.Location = New System.Drawing.Point(290, 285) : Me.特別功能_bt.Name = "特別功能_bt" : Me.特別功能_bt.Size = New System.Drawing.Size(110, 30) : Me.特別功能_bt.TabIndex = 33 : Me.特別功能_bt.Text = "特別功能"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.伺服器_lb)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.MAX_nud)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.重新讀取_bt)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.伺服器狀態_dgv)
        Me.Panel2.Controls.Add(Me.資料庫清單1_dgv)
        Me.Panel2.Controls.Add(Me.LOG檔截斷3_bt)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(440, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(890, 480)
        Me.Panel2.TabIndex = 34
        Me.伺服器_lb.Location = New System.Drawing.Point(10, 8) : Me.伺服器_lb.Name = "伺服器_lb" : Me.伺服器_lb.Size = New System.Drawing.Size(150, 20) : Me.伺服器_lb.TabIndex = 35 : Me.伺服器_lb.Text = "伺服器狀態"
        Me.Label1.Location = New System.Drawing.Point(170, 8) : Me.Label1.Name = "Label1" : Me.Label1.Size = New System.Drawing.Size(120, 20) : Me.Label1.TabIndex = 36 : Me.Label1.Text = "圖片伺服器上限"
        Me.MAX_nud.Location = New System.Drawing.Point(295, 5) : Me.MAX_nud.Name = "MAX_nud" : Me.MAX_nud.Size = New System.Drawing.Size(100, 25) : Me.MAX_nud.TabIndex = 37 : Me.MAX_nud.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0}) : Me.MAX_nud.Value = New Decimal(New Integer() {10240, 0, 0, 0})
        Me.Label3.Location = New System.Drawing.Point(400, 8) : Me.Label3.Name = "Label3" : Me.Label3.Size = New System.Drawing.Size(40, 20) : Me.Label3.TabIndex = 38 : Me.Label3.Text = "MB"
        Me.重新讀取_bt.Location = New System.Drawing.Point(450, 3) : Me.重新讀取_bt.Name = "重新讀取_bt" : Me.重新讀取_bt.Size = New System.Drawing.Size(100, 30) : Me.重新讀取_bt.TabIndex = 39 : Me.重新讀取_bt.Text = "重新讀取"
        Me.Label12.Location = New System.Drawing.Point(640, 8) : Me.Label12.Name = "Label12" : Me.Label12.Size = New System.Drawing.Size(240, 20) : Me.Label12.TabIndex = 40 : Me.Label12.Text = "資料庫清單"
        '
        '伺服器狀態_dgv
        '
        Me.伺服器狀態_dgv.AllowUserToAddRows = False
        Me.伺服器狀態_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.伺服器狀態_dgv.BackgroundColor = System.Drawing.Color.White
        Me.伺服器狀態_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.伺服器狀態_dgv.RowHeadersWidth = 25
        Me.伺服器狀態_dgv.Location = New System.Drawing.Point(10, 40)
        Me.伺服器狀態_dgv.Name = "伺服器狀態_dgv"
        Me.伺服器狀態_dgv.Size = New System.Drawing.Size(620, 430)
        Me.伺服器狀態_dgv.TabIndex = 41
        '
        '資料庫清單1_dgv
        '
        Me.資料庫清單1_dgv.AllowUserToAddRows = False
        Me.資料庫清單1_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.資料庫清單1_dgv.BackgroundColor = System.Drawing.Color.White
        Me.資料庫清單1_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.資料庫清單1_dgv.RowHeadersWidth = 25
        Me.資料庫清單1_dgv.Location = New System.Drawing.Point(640, 40)
        Me.資料庫清單1_dgv.Name = "資料庫清單1_dgv"
        Me.資料庫清單1_dgv.Size = New System.Drawing.Size(240, 390)
        Me.資料庫清單1_dgv.TabIndex = 42
        Me.LOG檔截斷3_bt.Location = New System.Drawing.Point(640, 440) : Me.LOG檔截斷3_bt.Name = "LOG檔截斷3_bt" : Me.LOG檔截斷3_bt.Size = New System.Drawing.Size(240, 30) : Me.LOG檔截斷3_bt.TabIndex = 43 : Me.LOG檔截斷3_bt.Text = "LOG檔截斷"
        '
        '工程圖片資料庫管理_dgv
        '
        Me.工程圖片資料庫管理_dgv.AllowUserToAddRows = False
        Me.工程圖片資料庫管理_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.工程圖片資料庫管理_dgv.BackgroundColor = System.Drawing.Color.White
        Me.工程圖片資料庫管理_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.工程圖片資料庫管理_dgv.RowHeadersWidth = 25
        Me.工程圖片資料庫管理_dgv.Location = New System.Drawing.Point(440, 500)
        Me.工程圖片資料庫管理_dgv.Name = "工程圖片資料庫管理_dgv"
        Me.工程圖片資料庫管理_dgv.Size = New System.Drawing.Size(250, 190)
        Me.工程圖片資料庫管理_dgv.TabIndex = 44
        Me.圖片資料庫名稱_lb.Location = New System.Drawing.Point(700, 500) : Me.圖片資料庫名稱_lb.Name = "圖片資料庫名稱_lb" : Me.圖片資料庫名稱_lb.Size = New System.Drawing.Size(180, 20) : Me.圖片資料庫名稱_lb.TabIndex = 45 : Me.圖片資料庫名稱_lb.Text = "圖片資料庫名稱"
        Me.圖片資料庫名稱_tb.Location = New System.Drawing.Point(700, 525) : Me.圖片資料庫名稱_tb.Name = "圖片資料庫名稱_tb" : Me.圖片資料庫名稱_tb.Size = New System.Drawing.Size(180, 25) : Me.圖片資料庫名稱_tb.TabIndex = 46
        Me.是否可用_ch.Location = New System.Drawing.Point(700, 560) : Me.是否可用_ch.Name = "是否可用_ch" : Me.是否可用_ch.Size = New System.Drawing.Size(120, 24) : Me.是否可用_ch.TabIndex = 47 : Me.是否可用_ch.Text = "是否可用" : Me.是否可用_ch.AutoSize = True
        Me.圖片資料庫管理修改_bt.Location = New System.Drawing.Point(700, 595) : Me.圖片資料庫管理修改_bt.Name = "圖片資料庫管理修改_bt" : Me.圖片資料庫管理修改_bt.Size = New System.Drawing.Size(100, 30) : Me.圖片資料庫管理修改_bt.TabIndex = 48 : Me.圖片資料庫管理修改_bt.Text = "修改"
        '
        '工程文件資料庫管理_dgv
        '
        Me.工程文件資料庫管理_dgv.AllowUserToAddRows = False
        Me.工程文件資料庫管理_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.工程文件資料庫管理_dgv.BackgroundColor = System.Drawing.Color.White
        Me.工程文件資料庫管理_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.工程文件資料庫管理_dgv.RowHeadersWidth = 25
        Me.工程文件資料庫管理_dgv.Location = New System.Drawing.Point(890, 500)
        Me.工程文件資料庫管理_dgv.Name = "工程文件資料庫管理_dgv"
        Me.工程文件資料庫管理_dgv.Size = New System.Drawing.Size(250, 190)
        Me.工程文件資料庫管理_dgv.TabIndex = 49
        Me.文件資料庫名稱_lb.Location = New System.Drawing.Point(1150, 500) : Me.文件資料庫名稱_lb.Name = "文件資料庫名稱_lb" : Me.文件資料庫名稱_lb.Size = New System.Drawing.Size(180, 20) : Me.文件資料庫名稱_lb.TabIndex = 50 : Me.文件資料庫名稱_lb.Text = "文件資料庫名稱"
        Me.文件資料庫名稱_tb.Location = New System.Drawing.Point(1150, 525) : Me.文件資料庫名稱_tb.Name = "文件資料庫名稱_tb" : Me.文件資料庫名稱_tb.Size = New System.Drawing.Size(180, 25) : Me.文件資料庫名稱_tb.TabIndex = 51
        Me.是否可用1_ch.Location = New System.Drawing.Point(1150, 560) : Me.是否可用1_ch.Name = "是否可用1_ch" : Me.是否可用1_ch.Size = New System.Drawing.Size(120, 24) : Me.是否可用1_ch.TabIndex = 52 : Me.是否可用1_ch.Text = "是否可用" : Me.是否可用1_ch.AutoSize = True
        Me.文件資料庫管理修改_bt.Location = New System.Drawing.Point(1150, 595) : Me.文件資料庫管理修改_bt.Name = "文件資料庫管理修改_bt" : Me.文件資料庫管理修改_bt.Size = New System.Drawing.Size(100, 30) : Me.文件資料庫管理修改_bt.TabIndex = 53 : Me.文件資料庫管理修改_bt.Text = "修改"
        '
        '語言_dgv
        '
        Me.語言_dgv.AllowUserToAddRows = False
        Me.語言_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.語言_dgv.BackgroundColor = System.Drawing.Color.White
        Me.語言_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.語言_dgv.RowHeadersWidth = 25
        Me.語言_dgv.Visible = False
        Me.語言_dgv.Location = New System.Drawing.Point(10, 500)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.Size = New System.Drawing.Size(300, 190)
        Me.語言_dgv.TabIndex = 54
        Me.語轉扭_bt.Location = New System.Drawing.Point(320, 500) : Me.語轉扭_bt.Name = "語轉扭_bt" : Me.語轉扭_bt.Size = New System.Drawing.Size(25, 25) : Me.語轉扭_bt.TabIndex = 55 : Me.語轉扭_bt.Text = "L"
        Me.系統介面_lb.Location = New System.Drawing.Point(10, 8) : Me.系統介面_lb.Name = "系統介面_lb" : Me.系統介面_lb.Size = New System.Drawing.Size(200, 20) : Me.系統介面_lb.TabIndex = 56 : Me.系統介面_lb.Text = "系統介面"
        '
        '介面_dgv
        '
        Me.介面_dgv.AllowUserToAddRows = False
        Me.介面_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.介面_dgv.BackgroundColor = System.Drawing.Color.White
        Me.介面_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.介面_dgv.RowHeadersWidth = 25
        Me.介面_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.介面_dgv.Location = New System.Drawing.Point(10, 30)
        Me.介面_dgv.Name = "介面_dgv"
        Me.介面_dgv.Size = New System.Drawing.Size(200, 310)
        Me.介面_dgv.TabIndex = 57
        Me.介面控件_lb.Location = New System.Drawing.Point(220, 8) : Me.介面控件_lb.Name = "介面控件_lb" : Me.介面控件_lb.Size = New System.Drawing.Size(250, 20) : Me.介面控件_lb.TabIndex = 58 : Me.介面控件_lb.Text = "介面控件"
        '
        '控件_dgv
        '
        Me.控件_dgv.AllowUserToAddRows = False
        Me.控件_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.控件_dgv.BackgroundColor = System.Drawing.Color.White
        Me.控件_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.控件_dgv.RowHeadersWidth = 25
        Me.控件_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.控件_dgv.Location = New System.Drawing.Point(220, 30)
        Me.控件_dgv.Name = "控件_dgv"
        Me.控件_dgv.Size = New System.Drawing.Size(250, 310)
        Me.控件_dgv.TabIndex = 59
        '
        '內容_dgv
        '
        Me.內容_dgv.AllowUserToAddRows = False
        Me.內容_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.內容_dgv.BackgroundColor = System.Drawing.Color.White
        Me.內容_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.內容_dgv.RowHeadersWidth = 25
        Me.內容_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.內容_dgv.Location = New System.Drawing.Point(480, 30)
        Me.內容_dgv.Name = "內容_dgv"
        Me.內容_dgv.Size = New System.Drawing.Size(450, 130)
        Me.內容_dgv.TabIndex = 60
        Me.介面_tb.Location = New System.Drawing.Point(480, 170) : Me.介面_tb.Name = "介面_tb" : Me.介面_tb.Size = New System.Drawing.Size(120, 25) : Me.介面_tb.TabIndex = 61
        Me.控件_tb.Location = New System.Drawing.Point(605, 170) : Me.控件_tb.Name = "控件_tb" : Me.控件_tb.Size = New System.Drawing.Size(325, 25) : Me.控件_tb.TabIndex = 62
        Me.語言_lb.Location = New System.Drawing.Point(480, 205) : Me.語言_lb.Name = "語言_lb" : Me.語言_lb.Size = New System.Drawing.Size(60, 20) : Me.語言_lb.TabIndex = 63 : Me.語言_lb.Text = "語言"
        Me.語言_tb.Location = New System.Drawing.Point(545, 202) : Me.語言_tb.Name = "語言_tb" : Me.語言_tb.Size = New System.Drawing.Size(150, 25) : Me.語言_tb.TabIndex = 64
        Me.內容設定_lb.Location = New System.Drawing.Point(480, 235) : Me.內容設定_lb.Name = "內容設定_lb" : Me.內容設定_lb.Size = New System.Drawing.Size(120, 20) : Me.內容設定_lb.TabIndex = 65 : Me.內容設定_lb.Text = "內容設定"
        Me.內容設定_tb.Location = New System.Drawing.Point(480, 258) : Me.內容設定_tb.Name = "內容設定_tb" : Me.內容設定_tb.Size = New System.Drawing.Size(450, 50) : Me.內容設定_tb.TabIndex = 66 : Me.內容設定_tb.Multiline = True
        Me.語言修改_bt.Location = New System.Drawing.Point(480, 312) : Me.語言修改_bt.Name = "語言修改_bt" : Me.語言修改_bt.Size = New System.Drawing.Size(90, 28) : Me.語言修改_bt.TabIndex = 67 : Me.語言修改_bt.Text = "修改"
        Me.翻譯_bt.Location = New System.Drawing.Point(575, 312) : Me.翻譯_bt.Name = "翻譯_bt" : Me.翻譯_bt.Size = New System.Drawing.Size(90, 28) : Me.翻譯_bt.TabIndex = 68 : Me.翻譯_bt.Text = "翻譯"
        Me.刪除_bt.Location = New System.Drawing.Point(670, 312) : Me.刪除_bt.Name = "刪除_bt" : Me.刪除_bt.Size = New System.Drawing.Size(90, 28) : Me.刪除_bt.TabIndex = 69 : Me.刪除_bt.Text = "刪除"
        Me.介面控件2_lb.Location = New System.Drawing.Point(940, 8) : Me.介面控件2_lb.Name = "介面控件2_lb" : Me.介面控件2_lb.Size = New System.Drawing.Size(250, 20) : Me.介面控件2_lb.TabIndex = 70 : Me.介面控件2_lb.Text = "介面控件"
        Me.介面2_tb.Location = New System.Drawing.Point(940, 30) : Me.介面2_tb.Name = "介面2_tb" : Me.介面2_tb.Size = New System.Drawing.Size(150, 25) : Me.介面2_tb.TabIndex = 71
        Me.控件2_tb.Location = New System.Drawing.Point(940, 60) : Me.控件2_tb.Name = "控件2_tb" : Me.控件2_tb.Size = New System.Drawing.Size(250, 25) : Me.控件2_tb.TabIndex = 72
        Me.Update_bt.Location = New System.Drawing.Point(940, 90) : Me.Update_bt.Name = "Update_bt" : Me.Update_bt.Size = New System.Drawing.Size(100, 30) : Me.Update_bt.TabIndex = 73 : Me.Update_bt.Text = "Update"
        Me.文字提醒_lb.Location = New System.Drawing.Point(940, 130) : Me.文字提醒_lb.Name = "文字提醒_lb" : Me.文字提醒_lb.Size = New System.Drawing.Size(390, 40) : Me.文字提醒_lb.TabIndex = 74 : Me.文字提醒_lb.Text = "修改介面或控件名稱後按Update"
        Me.系統介面1_lb.Location = New System.Drawing.Point(10, 350) : Me.系統介面1_lb.Name = "系統介面1_lb" : Me.系統介面1_lb.Size = New System.Drawing.Size(200, 20) : Me.系統介面1_lb.TabIndex = 75 : Me.系統介面1_lb.Text = "系統介面"
        '
        '介面1_dgv
        '
        Me.介面1_dgv.AllowUserToAddRows = False
        Me.介面1_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.介面1_dgv.BackgroundColor = System.Drawing.Color.White
        Me.介面1_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.介面1_dgv.RowHeadersWidth = 25
        Me.介面1_dgv.Location = New System.Drawing.Point(10, 372)
        Me.介面1_dgv.Name = "介面1_dgv"
        Me.介面1_dgv.Size = New System.Drawing.Size(200, 320)
        Me.介面1_dgv.TabIndex = 76
        Me.介面控件1_lb.Location = New System.Drawing.Point(220, 350) : Me.介面控件1_lb.Name = "介面控件1_lb" : Me.介面控件1_lb.Size = New System.Drawing.Size(250, 20) : Me.介面控件1_lb.TabIndex = 77 : Me.介面控件1_lb.Text = "介面控件"
        '
        '控件1_dgv
        '
        Me.控件1_dgv.AllowUserToAddRows = False
        Me.控件1_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.控件1_dgv.BackgroundColor = System.Drawing.Color.White
        Me.控件1_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.控件1_dgv.RowHeadersWidth = 25
        Me.控件1_dgv.Location = New System.Drawing.Point(220, 372)
        Me.控件1_dgv.Name = "控件1_dgv"
        Me.控件1_dgv.Size = New System.Drawing.Size(250, 320)
        Me.控件1_dgv.TabIndex = 78
        '
        '內容1_dgv
        '
        Me.內容1_dgv.AllowUserToAddRows = False
        Me.內容1_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.內容1_dgv.BackgroundColor = System.Drawing.Color.White
        Me.內容1_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.內容1_dgv.RowHeadersWidth = 25
        Me.內容1_dgv.Location = New System.Drawing.Point(480, 372)
        Me.內容1_dgv.Name = "內容1_dgv"
        Me.內容1_dgv.Size = New System.Drawing.Size(300, 120)
        Me.內容1_dgv.TabIndex = 79
        Me.介面1_tb.Location = New System.Drawing.Point(480, 500) : Me.介面1_tb.Name = "介面1_tb" : Me.介面1_tb.Size = New System.Drawing.Size(120, 25) : Me.介面1_tb.TabIndex = 80
        Me.控件1_tb.Location = New System.Drawing.Point(605, 500) : Me.控件1_tb.Name = "控件1_tb" : Me.控件1_tb.Size = New System.Drawing.Size(175, 25) : Me.控件1_tb.TabIndex = 81
        Me.語言1_lb.Location = New System.Drawing.Point(480, 533) : Me.語言1_lb.Name = "語言1_lb" : Me.語言1_lb.Size = New System.Drawing.Size(60, 20) : Me.語言1_lb.TabIndex = 82 : Me.語言1_lb.Text = "語言"
        Me.語言1_tb.Location = New System.Drawing.Point(545, 530) : Me.語言1_tb.Name = "語言1_tb" : Me.語言1_tb.Size = New System.Drawing.Size(150, 25) : Me.語言1_tb.TabIndex = 83
        Me.內容設定1_lb.Location = New System.Drawing.Point(480, 560) : Me.內容設定1_lb.Name = "內容設定1_lb" : Me.內容設定1_lb.Size = New System.Drawing.Size(120, 20) : Me.內容設定1_lb.TabIndex = 84 : Me.內容設定1_lb.Text = "內容設定"
        Me.內容設定1_tb.Location = New System.Drawing.Point(480, 582) : Me.內容設定1_tb.Name = "內容設定1_tb" : Me.內容設定1_tb.Size = New System.Drawing.Size(300, 50) : Me.內容設定1_tb.TabIndex = 85 : Me.內容設定1_tb.Multiline = True : Me.內容設定1_tb.ReadOnly = True
        Me.文字提醒1_lb.Location = New System.Drawing.Point(480, 640) : Me.文字提醒1_lb.Name = "文字提醒1_lb" : Me.文字提醒1_lb.Size = New System.Drawing.Size(300, 20) : Me.文字提醒1_lb.TabIndex = 86 : Me.文字提醒1_lb.Text = "僅供查閱"
        Me.介面_pb.Location = New System.Drawing.Point(790, 372) : Me.介面_pb.Name = "介面_pb" : Me.介面_pb.Size = New System.Drawing.Size(270, 200) : Me.介面_pb.TabIndex = 87 : Me.介面_pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.編碼原則_pb.Location = New System.Drawing.Point(480, 665) : Me.編碼原則_pb.Name = "編碼原則_pb" : Me.編碼原則_pb.Size = New System.Drawing.Size(300, 95) : Me.編碼原則_pb.TabIndex = 88 : Me.編碼原則_pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle : Me.編碼原則_pb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.檔案名稱_lb.Location = New System.Drawing.Point(790, 583) : Me.檔案名稱_lb.Name = "檔案名稱_lb" : Me.檔案名稱_lb.Size = New System.Drawing.Size(80, 20) : Me.檔案名稱_lb.TabIndex = 89 : Me.檔案名稱_lb.Text = "檔案名稱"
        Me.檔案名稱_tb.Location = New System.Drawing.Point(875, 580) : Me.檔案名稱_tb.Name = "檔案名稱_tb" : Me.檔案名稱_tb.Size = New System.Drawing.Size(250, 25) : Me.檔案名稱_tb.TabIndex = 90 : Me.檔案名稱_tb.AllowDrop = True
        Me.檔案讀取_tb.Location = New System.Drawing.Point(1130, 580) : Me.檔案讀取_tb.Name = "檔案讀取_tb" : Me.檔案讀取_tb.Size = New System.Drawing.Size(200, 25) : Me.檔案讀取_tb.TabIndex = 91
        Me.圖檔入系統_bt.Location = New System.Drawing.Point(790, 615) : Me.圖檔入系統_bt.Name = "圖檔入系統_bt" : Me.圖檔入系統_bt.Size = New System.Drawing.Size(100, 30) : Me.圖檔入系統_bt.TabIndex = 92 : Me.圖檔入系統_bt.Text = "圖檔入系統"
        Me.圖檔修改_bt.Location = New System.Drawing.Point(895, 615) : Me.圖檔修改_bt.Name = "圖檔修改_bt" : Me.圖檔修改_bt.Size = New System.Drawing.Size(100, 30) : Me.圖檔修改_bt.TabIndex = 93 : Me.圖檔修改_bt.Text = "圖檔修改"
        Me.圖檔刪除_bt.Location = New System.Drawing.Point(1000, 615) : Me.圖檔刪除_bt.Name = "圖檔刪除_bt" : Me.圖檔刪除_bt.Size = New System.Drawing.Size(100, 30) : Me.圖檔刪除_bt.TabIndex = 94 : Me.圖檔刪除_bt.Text = "圖檔刪除"
        Me.讀取料夾路徑_bt.Location = New System.Drawing.Point(1105, 615) : Me.讀取料夾路徑_bt.Name = "讀取料夾路徑_bt" : Me.讀取料夾路徑_bt.Size = New System.Drawing.Size(130, 30) : Me.讀取料夾路徑_bt.TabIndex = 95 : Me.讀取料夾路徑_bt.Text = "讀取資料夾路徑"
        Me.伺服器FTP文件夾_lb.Location = New System.Drawing.Point(950, 175) : Me.伺服器FTP文件夾_lb.Name = "伺服器FTP文件夾_lb" : Me.伺服器FTP文件夾_lb.Size = New System.Drawing.Size(380, 20) : Me.伺服器FTP文件夾_lb.TabIndex = 96 : Me.伺服器FTP文件夾_lb.Text = "伺服器FTP文件夾"
        Me.FTP資料夾_wb.Location = New System.Drawing.Point(950, 197) : Me.FTP資料夾_wb.Name = "FTP資料夾_wb" : Me.FTP資料夾_wb.Size = New System.Drawing.Size(380, 143) : Me.FTP資料夾_wb.TabIndex = 97
        Me.文字_lb.Location = New System.Drawing.Point(1065, 350) : Me.文字_lb.Name = "文字_lb" : Me.文字_lb.Size = New System.Drawing.Size(265, 20) : Me.文字_lb.TabIndex = 98 : Me.文字_lb.Text = "本機資料夾"
        Me.本機資料夾_wb.Location = New System.Drawing.Point(1065, 372) : Me.本機資料夾_wb.Name = "本機資料夾_wb" : Me.本機資料夾_wb.Size = New System.Drawing.Size(265, 200) : Me.本機資料夾_wb.TabIndex = 99
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.重新整理_tsm})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(139, 28)
        '
        '重新整理_tsm
        '
        Me.重新整理_tsm.Name = "重新整理_tsm"
        Me.重新整理_tsm.Size = New System.Drawing.Size(138, 24)
        Me.重新整理_tsm.Text = "重新整理"
        '
        '等待翻譯_tim
        '
        Me.等待翻譯_tim.Interval = 1000
        Me.ContextMenuStrip1.ResumeLayout(False)
        '
        '系統通用變數管理
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 800)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Name = "系統通用變數管理"
        Me.Text = "系統通用變數管理"
        CType(Me.NUP_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUP_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUP_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUP_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUP_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MAX_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.伺服器狀態_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.資料庫清單1_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.工程圖片資料庫管理_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.工程文件資料庫管理_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介面_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.控件_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.內容_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介面1_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.控件1_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.內容1_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介面_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.編碼原則_pb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.系統閒置時間控制_gb.ResumeLayout(False)
        Me.系統閒置時間控制_gb.PerformLayout()
        Me.系統預言設定_tab.ResumeLayout(False)
        Me.系統預言設定_tab.PerformLayout()
        Me.系統通用變數_tab.ResumeLayout(False)
        Me.系統通用變數_tab.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
