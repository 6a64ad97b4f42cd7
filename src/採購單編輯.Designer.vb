<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 採購單編輯
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents 價錢_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 全部取消_bt As System.Windows.Forms.Button
    Friend WithEvents 全部選擇_bt As System.Windows.Forms.Button
    Friend WithEvents 單價_rb As System.Windows.Forms.RadioButton
    Friend WithEvents 已生未核准的採購單_lb As System.Windows.Forms.Label
    Friend WithEvents 文字_lb As System.Windows.Forms.Label
    Friend WithEvents 日期_rb As System.Windows.Forms.RadioButton
    Friend WithEvents 核准請購未生成_lb As System.Windows.Forms.Label
    Friend WithEvents 簡稱_lb As System.Windows.Forms.Label
    Friend WithEvents 總金額_lb As System.Windows.Forms.Label
    Friend WithEvents 語言_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 選擇公司_lb As System.Windows.Forms.Label
    Friend WithEvents 生成採購單_bt As System.Windows.Forms.Button
    Friend WithEvents 清空供應商_bt As System.Windows.Forms.Button
    Friend WithEvents 料號_bt As System.Windows.Forms.Button
    Friend WithEvents 列印成詢價單_bt As System.Windows.Forms.Button
    Friend WithEvents 語轉扭_bt As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 重新整理_tsm As System.Windows.Forms.ToolStripMenuItem

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me.歷史單價_P = New System.Windows.Forms.Panel()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.長條圖_ch = New System.Windows.Forms.CheckBox()
        Me.折線圖_ch = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.品名_tb = New System.Windows.Forms.TextBox()
        Me.最新單價_dgv = New System.Windows.Forms.DataGridView()
        Me.詳細資料2_ch = New System.Windows.Forms.CheckBox()
        Me.稅金比_tb = New System.Windows.Forms.TextBox()
        Me.稅金計算_ch = New System.Windows.Forms.CheckBox()
        Me.折扣比_tb = New System.Windows.Forms.TextBox()
        Me.傳真_tb = New System.Windows.Forms.TextBox()
        Me.供應商編碼_tb = New System.Windows.Forms.TextBox()
        Me.廠商_cb = New System.Windows.Forms.ComboBox()
        Me.明細_dgv = New System.Windows.Forms.DataGridView()
        Me.選擇公司_cb = New System.Windows.Forms.ComboBox()
        Me.需求日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.使用地點_tb = New System.Windows.Forms.TextBox()
        Me.採購單號_tb = New System.Windows.Forms.TextBox()
        Me.電話_tb = New System.Windows.Forms.TextBox()
        Me.地址_tb = New System.Windows.Forms.TextBox()
        Me.郵件_tb = New System.Windows.Forms.TextBox()
        Me.請購單_dgv = New System.Windows.Forms.DataGridView()
        Me.採購單_dgv = New System.Windows.Forms.DataGridView()
        Me.物料圖2_pb = New System.Windows.Forms.PictureBox()
        Me.物料圖1_pb = New System.Windows.Forms.PictureBox()
        Me.核對日期_tb = New System.Windows.Forms.TextBox()
        Me.核對員_tb = New System.Windows.Forms.TextBox()
        Me.尋價日期_tb = New System.Windows.Forms.TextBox()
        Me.詢價員_tb = New System.Windows.Forms.TextBox()
        Me.類別管理_cb = New System.Windows.Forms.ComboBox()
        Me.供應商簡稱_tb = New System.Windows.Forms.TextBox()
        Me.大間距_ch = New System.Windows.Forms.CheckBox()
        Me.中間距_ch = New System.Windows.Forms.CheckBox()
        Me.小間距_ch = New System.Windows.Forms.CheckBox()
        Me.料號1_tb = New System.Windows.Forms.TextBox()
        Me.料號_dgv = New System.Windows.Forms.DataGridView()
        Me.稅金金額_tb = New System.Windows.Forms.TextBox()
        Me.折扣金額_tb = New System.Windows.Forms.TextBox()
        Me.總金額_tb = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.價錢_dgv = New System.Windows.Forms.DataGridView()
        Me.全部取消_bt = New System.Windows.Forms.Button()
        Me.全部選擇_bt = New System.Windows.Forms.Button()
        Me.單價_rb = New System.Windows.Forms.RadioButton()
        Me.已生未核准的採購單_lb = New System.Windows.Forms.Label()
        Me.文字_lb = New System.Windows.Forms.Label()
        Me.日期_rb = New System.Windows.Forms.RadioButton()
        Me.核准請購未生成_lb = New System.Windows.Forms.Label()
        Me.簡稱_lb = New System.Windows.Forms.Label()
        Me.總金額_lb = New System.Windows.Forms.Label()
        Me.語言_dgv = New System.Windows.Forms.DataGridView()
        Me.選擇公司_lb = New System.Windows.Forms.Label()
        Me.生成採購單_bt = New System.Windows.Forms.Button()
        Me.清空供應商_bt = New System.Windows.Forms.Button()
        Me.料號_bt = New System.Windows.Forms.Button()
        Me.列印成詢價單_bt = New System.Windows.Forms.Button()
        Me.語轉扭_bt = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.重新整理_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.歷史單價_P.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.最新單價_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.明細_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.請購單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.採購單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.物料圖2_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.物料圖1_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.料號_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.價錢_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.重新整理_tsm})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.重新整理_tsm.Name = "重新整理_tsm"
        Me.重新整理_tsm.Text = "重新整理"
        Me.歷史單價_P.Location = New System.Drawing.Point(350, 210)
        Me.歷史單價_P.Size = New System.Drawing.Size(960, 480)
        Me.歷史單價_P.Controls.Add(Me.品名_tb)
        Me.歷史單價_P.Controls.Add(Me.長條圖_ch)
        Me.歷史單價_P.Controls.Add(Me.折線圖_ch)
        Me.歷史單價_P.Controls.Add(Me.Chart1)
        Me.歷史單價_P.Controls.Add(Me.料號_dgv)
        Me.歷史單價_P.Name = "歷史單價_P"
        Me.歷史單價_P.TabIndex = 0
        Me.歷史單價_P.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.歷史單價_P.Visible = False
        Me.Chart1.Location = New System.Drawing.Point(10, 40)
        Me.Chart1.Size = New System.Drawing.Size(600, 425)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.TabIndex = 1
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.長條圖_ch.Location = New System.Drawing.Point(316, 8)
        Me.長條圖_ch.Size = New System.Drawing.Size(90, 23)
        Me.長條圖_ch.Name = "長條圖_ch"
        Me.長條圖_ch.TabIndex = 2
        Me.長條圖_ch.Text = "長條圖"
        Me.長條圖_ch.UseVisualStyleBackColor = True
        Me.長條圖_ch.Checked = True
        Me.折線圖_ch.Location = New System.Drawing.Point(412, 8)
        Me.折線圖_ch.Size = New System.Drawing.Size(90, 23)
        Me.折線圖_ch.Name = "折線圖_ch"
        Me.折線圖_ch.TabIndex = 3
        Me.折線圖_ch.Text = "折線圖"
        Me.折線圖_ch.UseVisualStyleBackColor = True
        Me.Panel3.Location = New System.Drawing.Point(350, 700)
        Me.Panel3.Size = New System.Drawing.Size(960, 45)
        Me.Panel3.Controls.Add(Me.折扣比_tb)
        Me.Panel3.Controls.Add(Me.折扣金額_tb)
        Me.Panel3.Controls.Add(Me.稅金計算_ch)
        Me.Panel3.Controls.Add(Me.稅金比_tb)
        Me.Panel3.Controls.Add(Me.稅金金額_tb)
        Me.Panel3.Controls.Add(Me.總金額_lb)
        Me.Panel3.Controls.Add(Me.總金額_tb)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.TabIndex = 4
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.品名_tb.Location = New System.Drawing.Point(10, 8)
        Me.品名_tb.Size = New System.Drawing.Size(300, 23)
        Me.品名_tb.Name = "品名_tb"
        Me.品名_tb.TabIndex = 5
        Me.最新單價_dgv.Location = New System.Drawing.Point(1320, 570)
        Me.最新單價_dgv.Size = New System.Drawing.Size(170, 90)
        Me.最新單價_dgv.Name = "最新單價_dgv"
        Me.最新單價_dgv.TabIndex = 6
        Me.最新單價_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.最新單價_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.最新單價_dgv.RowTemplate.Height = 24
        Me.最新單價_dgv.Visible = False
        Me.詳細資料2_ch.Location = New System.Drawing.Point(744, 10)
        Me.詳細資料2_ch.Size = New System.Drawing.Size(90, 23)
        Me.詳細資料2_ch.Name = "詳細資料2_ch"
        Me.詳細資料2_ch.TabIndex = 7
        Me.詳細資料2_ch.Text = "詳細資料2"
        Me.詳細資料2_ch.UseVisualStyleBackColor = True
        Me.稅金比_tb.Location = New System.Drawing.Point(318, 10)
        Me.稅金比_tb.Size = New System.Drawing.Size(60, 23)
        Me.稅金比_tb.Name = "稅金比_tb"
        Me.稅金比_tb.TabIndex = 8
        Me.稅金計算_ch.Location = New System.Drawing.Point(222, 10)
        Me.稅金計算_ch.Size = New System.Drawing.Size(90, 23)
        Me.稅金計算_ch.Name = "稅金計算_ch"
        Me.稅金計算_ch.TabIndex = 9
        Me.稅金計算_ch.Text = "稅金計算"
        Me.稅金計算_ch.UseVisualStyleBackColor = True
        Me.折扣比_tb.Location = New System.Drawing.Point(10, 10)
        Me.折扣比_tb.Size = New System.Drawing.Size(60, 23)
        Me.折扣比_tb.Name = "折扣比_tb"
        Me.折扣比_tb.TabIndex = 10
        Me.傳真_tb.Location = New System.Drawing.Point(802, 105)
        Me.傳真_tb.Size = New System.Drawing.Size(140, 23)
        Me.傳真_tb.Name = "傳真_tb"
        Me.傳真_tb.TabIndex = 11
        Me.供應商編碼_tb.Location = New System.Drawing.Point(934, 75)
        Me.供應商編碼_tb.Size = New System.Drawing.Size(100, 23)
        Me.供應商編碼_tb.Name = "供應商編碼_tb"
        Me.供應商編碼_tb.TabIndex = 12
        Me.廠商_cb.Location = New System.Drawing.Point(678, 75)
        Me.廠商_cb.Size = New System.Drawing.Size(250, 23)
        Me.廠商_cb.Name = "廠商_cb"
        Me.廠商_cb.TabIndex = 13
        Me.廠商_cb.FormattingEnabled = True
        Me.明細_dgv.Location = New System.Drawing.Point(350, 210)
        Me.明細_dgv.Size = New System.Drawing.Size(960, 480)
        Me.明細_dgv.Name = "明細_dgv"
        AddHandler Me.明細_dgv.DataBindingComplete, AddressOf 補圖片欄
        Me.明細_dgv.TabIndex = 14
        Me.明細_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.明細_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.明細_dgv.RowTemplate.Height = 24
        Me.明細_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.選擇公司_cb.Location = New System.Drawing.Point(446, 45)
        Me.選擇公司_cb.Size = New System.Drawing.Size(200, 23)
        Me.選擇公司_cb.Name = "選擇公司_cb"
        Me.選擇公司_cb.TabIndex = 15
        Me.選擇公司_cb.FormattingEnabled = True
        Me.選擇公司_cb.Items.AddRange(New Object() {"Contoso Manufacturing Co", "Fabrikam Trading Co"})
        Me.需求日期_dtp.Location = New System.Drawing.Point(838, 45)
        Me.需求日期_dtp.Size = New System.Drawing.Size(140, 23)
        Me.需求日期_dtp.Name = "需求日期_dtp"
        Me.需求日期_dtp.TabIndex = 16
        Me.使用地點_tb.Location = New System.Drawing.Point(984, 45)
        Me.使用地點_tb.Size = New System.Drawing.Size(250, 23)
        Me.使用地點_tb.Name = "使用地點_tb"
        Me.使用地點_tb.TabIndex = 17
        Me.採購單號_tb.Location = New System.Drawing.Point(652, 45)
        Me.採購單號_tb.Size = New System.Drawing.Size(180, 23)
        Me.採購單號_tb.Name = "採購單號_tb"
        Me.採購單號_tb.TabIndex = 18
        Me.電話_tb.Location = New System.Drawing.Point(656, 105)
        Me.電話_tb.Size = New System.Drawing.Size(140, 23)
        Me.電話_tb.Name = "電話_tb"
        Me.電話_tb.TabIndex = 19
        Me.地址_tb.Location = New System.Drawing.Point(350, 105)
        Me.地址_tb.Size = New System.Drawing.Size(300, 23)
        Me.地址_tb.Name = "地址_tb"
        Me.地址_tb.TabIndex = 20
        Me.郵件_tb.Location = New System.Drawing.Point(948, 105)
        Me.郵件_tb.Size = New System.Drawing.Size(200, 23)
        Me.郵件_tb.Name = "郵件_tb"
        Me.郵件_tb.TabIndex = 21
        Me.請購單_dgv.Location = New System.Drawing.Point(10, 35)
        Me.請購單_dgv.Size = New System.Drawing.Size(330, 380)
        Me.請購單_dgv.Name = "請購單_dgv"
        Me.請購單_dgv.TabIndex = 22
        Me.請購單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.請購單_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.請購單_dgv.RowTemplate.Height = 24
        Me.請購單_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.採購單_dgv.Location = New System.Drawing.Point(10, 445)
        Me.採購單_dgv.Size = New System.Drawing.Size(330, 440)
        Me.採購單_dgv.Name = "採購單_dgv"
        Me.採購單_dgv.TabIndex = 23
        Me.採購單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.採購單_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.採購單_dgv.RowTemplate.Height = 24
        Me.採購單_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.物料圖2_pb.Location = New System.Drawing.Point(1320, 390)
        Me.物料圖2_pb.Size = New System.Drawing.Size(170, 170)
        Me.物料圖2_pb.Name = "物料圖2_pb"
        Me.物料圖2_pb.TabIndex = 24
        Me.物料圖2_pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.物料圖1_pb.Location = New System.Drawing.Point(1320, 210)
        Me.物料圖1_pb.Size = New System.Drawing.Size(170, 170)
        Me.物料圖1_pb.Name = "物料圖1_pb"
        Me.物料圖1_pb.TabIndex = 25
        Me.物料圖1_pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.核對日期_tb.Location = New System.Drawing.Point(668, 135)
        Me.核對日期_tb.Size = New System.Drawing.Size(100, 23)
        Me.核對日期_tb.Name = "核對日期_tb"
        Me.核對日期_tb.TabIndex = 26
        Me.核對員_tb.Location = New System.Drawing.Point(562, 135)
        Me.核對員_tb.Size = New System.Drawing.Size(100, 23)
        Me.核對員_tb.Name = "核對員_tb"
        Me.核對員_tb.TabIndex = 27
        Me.尋價日期_tb.Location = New System.Drawing.Point(456, 135)
        Me.尋價日期_tb.Size = New System.Drawing.Size(100, 23)
        Me.尋價日期_tb.Name = "尋價日期_tb"
        Me.尋價日期_tb.TabIndex = 28
        Me.詢價員_tb.Location = New System.Drawing.Point(350, 135)
        Me.詢價員_tb.Size = New System.Drawing.Size(100, 23)
        Me.詢價員_tb.Name = "詢價員_tb"
        Me.詢價員_tb.TabIndex = 29
        Me.類別管理_cb.Location = New System.Drawing.Point(446, 75)
        Me.類別管理_cb.Size = New System.Drawing.Size(140, 23)
        Me.類別管理_cb.Name = "類別管理_cb"
        Me.類別管理_cb.TabIndex = 30
        Me.類別管理_cb.FormattingEnabled = True
        Me.供應商簡稱_tb.Location = New System.Drawing.Point(592, 75)
        Me.供應商簡稱_tb.Size = New System.Drawing.Size(80, 23)
        Me.供應商簡稱_tb.Name = "供應商簡稱_tb"
        Me.供應商簡稱_tb.TabIndex = 31
        Me.大間距_ch.Location = New System.Drawing.Point(456, 10)
        Me.大間距_ch.Size = New System.Drawing.Size(90, 23)
        Me.大間距_ch.Name = "大間距_ch"
        Me.大間距_ch.TabIndex = 32
        Me.大間距_ch.Text = "大間距"
        Me.大間距_ch.UseVisualStyleBackColor = True
        Me.中間距_ch.Location = New System.Drawing.Point(552, 10)
        Me.中間距_ch.Size = New System.Drawing.Size(90, 23)
        Me.中間距_ch.Name = "中間距_ch"
        Me.中間距_ch.TabIndex = 33
        Me.中間距_ch.Text = "中間距"
        Me.中間距_ch.UseVisualStyleBackColor = True
        Me.小間距_ch.Location = New System.Drawing.Point(648, 10)
        Me.小間距_ch.Size = New System.Drawing.Size(90, 23)
        Me.小間距_ch.Name = "小間距_ch"
        Me.小間距_ch.TabIndex = 34
        Me.小間距_ch.Text = "小間距"
        Me.小間距_ch.UseVisualStyleBackColor = True
        Me.小間距_ch.Checked = True
        Me.料號1_tb.Location = New System.Drawing.Point(774, 135)
        Me.料號1_tb.Size = New System.Drawing.Size(140, 23)
        Me.料號1_tb.Name = "料號1_tb"
        Me.料號1_tb.TabIndex = 35
        Me.料號_dgv.Location = New System.Drawing.Point(620, 40)
        Me.料號_dgv.Size = New System.Drawing.Size(325, 425)
        Me.料號_dgv.Name = "料號_dgv"
        Me.料號_dgv.TabIndex = 36
        Me.料號_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.料號_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.料號_dgv.RowTemplate.Height = 24
        Me.稅金金額_tb.Location = New System.Drawing.Point(384, 10)
        Me.稅金金額_tb.Size = New System.Drawing.Size(140, 23)
        Me.稅金金額_tb.Name = "稅金金額_tb"
        Me.稅金金額_tb.TabIndex = 37
        Me.折扣金額_tb.Location = New System.Drawing.Point(76, 10)
        Me.折扣金額_tb.Size = New System.Drawing.Size(140, 23)
        Me.折扣金額_tb.Name = "折扣金額_tb"
        Me.折扣金額_tb.TabIndex = 38
        Me.總金額_tb.Location = New System.Drawing.Point(626, 10)
        Me.總金額_tb.Size = New System.Drawing.Size(140, 23)
        Me.總金額_tb.Name = "總金額_tb"
        Me.總金額_tb.TabIndex = 39
        Me.Label4.Location = New System.Drawing.Point(1088, 10)
        Me.Label4.Size = New System.Drawing.Size(400, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "Label4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.價錢_dgv.Location = New System.Drawing.Point(1320, 670)
        Me.價錢_dgv.Size = New System.Drawing.Size(170, 90)
        Me.價錢_dgv.Name = "價錢_dgv"
        Me.價錢_dgv.TabIndex = 41
        Me.價錢_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.價錢_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.價錢_dgv.RowTemplate.Height = 24
        Me.價錢_dgv.Visible = False
        Me.全部取消_bt.Location = New System.Drawing.Point(486, 170)
        Me.全部取消_bt.Size = New System.Drawing.Size(130, 30)
        Me.全部取消_bt.Name = "全部取消_bt"
        Me.全部取消_bt.TabIndex = 42
        Me.全部取消_bt.Text = "全部取消"
        Me.全部取消_bt.UseVisualStyleBackColor = True
        Me.全部選擇_bt.Location = New System.Drawing.Point(350, 170)
        Me.全部選擇_bt.Size = New System.Drawing.Size(130, 30)
        Me.全部選擇_bt.Name = "全部選擇_bt"
        Me.全部選擇_bt.TabIndex = 43
        Me.全部選擇_bt.Text = "全部選擇"
        Me.全部選擇_bt.UseVisualStyleBackColor = True
        Me.單價_rb.Location = New System.Drawing.Point(916, 10)
        Me.單價_rb.Size = New System.Drawing.Size(80, 23)
        Me.單價_rb.Name = "單價_rb"
        Me.單價_rb.TabIndex = 44
        Me.單價_rb.Text = "單價"
        Me.單價_rb.UseVisualStyleBackColor = True
        Me.已生未核准的採購單_lb.Location = New System.Drawing.Point(10, 420)
        Me.已生未核准的採購單_lb.Size = New System.Drawing.Size(330, 23)
        Me.已生未核准的採購單_lb.Name = "已生未核准的採購單_lb"
        Me.已生未核准的採購單_lb.TabIndex = 45
        Me.已生未核准的採購單_lb.Text = "已生未核准的採購單"
        Me.已生未核准的採購單_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.文字_lb.Location = New System.Drawing.Point(840, 10)
        Me.文字_lb.Size = New System.Drawing.Size(70, 23)
        Me.文字_lb.Name = "文字_lb"
        Me.文字_lb.TabIndex = 46
        Me.文字_lb.Text = "文字"
        Me.文字_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.日期_rb.Location = New System.Drawing.Point(1002, 10)
        Me.日期_rb.Size = New System.Drawing.Size(80, 23)
        Me.日期_rb.Name = "日期_rb"
        Me.日期_rb.TabIndex = 47
        Me.日期_rb.Text = "日期"
        Me.日期_rb.UseVisualStyleBackColor = True
        Me.核准請購未生成_lb.Location = New System.Drawing.Point(10, 10)
        Me.核准請購未生成_lb.Size = New System.Drawing.Size(330, 23)
        Me.核准請購未生成_lb.Name = "核准請購未生成_lb"
        Me.核准請購未生成_lb.TabIndex = 48
        Me.核准請購未生成_lb.Text = "核准請購未生成"
        Me.核准請購未生成_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.簡稱_lb.Location = New System.Drawing.Point(350, 75)
        Me.簡稱_lb.Size = New System.Drawing.Size(90, 23)
        Me.簡稱_lb.Name = "簡稱_lb"
        Me.簡稱_lb.TabIndex = 49
        Me.簡稱_lb.Text = "簡稱"
        Me.簡稱_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.總金額_lb.Location = New System.Drawing.Point(530, 10)
        Me.總金額_lb.Size = New System.Drawing.Size(90, 23)
        Me.總金額_lb.Name = "總金額_lb"
        Me.總金額_lb.TabIndex = 50
        Me.總金額_lb.Text = "總金額"
        Me.總金額_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.語言_dgv.Location = New System.Drawing.Point(1320, 770)
        Me.語言_dgv.Size = New System.Drawing.Size(170, 90)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.TabIndex = 51
        Me.語言_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.語言_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.語言_dgv.RowTemplate.Height = 24
        Me.語言_dgv.Visible = False
        Me.選擇公司_lb.Location = New System.Drawing.Point(350, 45)
        Me.選擇公司_lb.Size = New System.Drawing.Size(90, 23)
        Me.選擇公司_lb.Name = "選擇公司_lb"
        Me.選擇公司_lb.TabIndex = 52
        Me.選擇公司_lb.Text = "選擇公司"
        Me.選擇公司_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.生成採購單_bt.Location = New System.Drawing.Point(622, 170)
        Me.生成採購單_bt.Size = New System.Drawing.Size(130, 30)
        Me.生成採購單_bt.Name = "生成採購單_bt"
        Me.生成採購單_bt.TabIndex = 53
        Me.生成採購單_bt.Text = "生成採購單"
        Me.生成採購單_bt.UseVisualStyleBackColor = True
        Me.清空供應商_bt.Location = New System.Drawing.Point(1040, 75)
        Me.清空供應商_bt.Size = New System.Drawing.Size(130, 30)
        Me.清空供應商_bt.Name = "清空供應商_bt"
        Me.清空供應商_bt.TabIndex = 54
        Me.清空供應商_bt.Text = "清空供應商"
        Me.清空供應商_bt.UseVisualStyleBackColor = True
        Me.料號_bt.Location = New System.Drawing.Point(920, 135)
        Me.料號_bt.Size = New System.Drawing.Size(100, 30)
        Me.料號_bt.Name = "料號_bt"
        Me.料號_bt.TabIndex = 55
        Me.料號_bt.Text = "料號"
        Me.料號_bt.UseVisualStyleBackColor = True
        Me.列印成詢價單_bt.Location = New System.Drawing.Point(758, 170)
        Me.列印成詢價單_bt.Size = New System.Drawing.Size(130, 30)
        Me.列印成詢價單_bt.Name = "列印成詢價單_bt"
        Me.列印成詢價單_bt.TabIndex = 56
        Me.列印成詢價單_bt.Text = "列印成詢價單"
        Me.列印成詢價單_bt.UseVisualStyleBackColor = True
        Me.語轉扭_bt.Location = New System.Drawing.Point(350, 10)
        Me.語轉扭_bt.Size = New System.Drawing.Size(100, 30)
        Me.語轉扭_bt.Name = "語轉扭_bt"
        Me.語轉扭_bt.TabIndex = 57
        Me.語轉扭_bt.Text = "語轉扭"
        Me.語轉扭_bt.UseVisualStyleBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1500, 900)
        Me.Controls.Add(Me.核准請購未生成_lb)
        Me.Controls.Add(Me.請購單_dgv)
        Me.Controls.Add(Me.已生未核准的採購單_lb)
        Me.Controls.Add(Me.採購單_dgv)
        Me.Controls.Add(Me.語轉扭_bt)
        Me.Controls.Add(Me.大間距_ch)
        Me.Controls.Add(Me.中間距_ch)
        Me.Controls.Add(Me.小間距_ch)
        Me.Controls.Add(Me.詳細資料2_ch)
        Me.Controls.Add(Me.文字_lb)
        Me.Controls.Add(Me.單價_rb)
        Me.Controls.Add(Me.日期_rb)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.選擇公司_lb)
        Me.Controls.Add(Me.選擇公司_cb)
        Me.Controls.Add(Me.採購單號_tb)
        Me.Controls.Add(Me.需求日期_dtp)
        Me.Controls.Add(Me.使用地點_tb)
        Me.Controls.Add(Me.簡稱_lb)
        Me.Controls.Add(Me.類別管理_cb)
        Me.Controls.Add(Me.供應商簡稱_tb)
        Me.Controls.Add(Me.廠商_cb)
        Me.Controls.Add(Me.供應商編碼_tb)
        Me.Controls.Add(Me.清空供應商_bt)
        Me.Controls.Add(Me.地址_tb)
        Me.Controls.Add(Me.電話_tb)
        Me.Controls.Add(Me.傳真_tb)
        Me.Controls.Add(Me.郵件_tb)
        Me.Controls.Add(Me.詢價員_tb)
        Me.Controls.Add(Me.尋價日期_tb)
        Me.Controls.Add(Me.核對員_tb)
        Me.Controls.Add(Me.核對日期_tb)
        Me.Controls.Add(Me.料號1_tb)
        Me.Controls.Add(Me.料號_bt)
        Me.Controls.Add(Me.全部選擇_bt)
        Me.Controls.Add(Me.全部取消_bt)
        Me.Controls.Add(Me.生成採購單_bt)
        Me.Controls.Add(Me.列印成詢價單_bt)
        Me.Controls.Add(Me.歷史單價_P)
        Me.Controls.Add(Me.明細_dgv)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.物料圖1_pb)
        Me.Controls.Add(Me.物料圖2_pb)
        Me.Controls.Add(Me.最新單價_dgv)
        Me.Controls.Add(Me.價錢_dgv)
        Me.Controls.Add(Me.語言_dgv)
        Me.Name = "採購單編輯"
        Me.Text = "建築物料採購單生成"
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.最新單價_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.明細_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.請購單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.採購單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.物料圖2_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.物料圖1_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.料號_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.價錢_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.歷史單價_P.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
