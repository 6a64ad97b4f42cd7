<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 請購單核准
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

    Friend WithEvents 倉庫級別_lb As System.Windows.Forms.Label
    Friend WithEvents 倉庫級別_tb As System.Windows.Forms.TextBox
    Friend WithEvents 倉庫編號_lb As System.Windows.Forms.Label
    Friend WithEvents 倉庫編號_tb As System.Windows.Forms.TextBox
    Friend WithEvents 備註_tb As System.Windows.Forms.TextBox
    Friend WithEvents 合約號_lb As System.Windows.Forms.Label
    Friend WithEvents 合約號_tb As System.Windows.Forms.TextBox
    Friend WithEvents 審核_tb As System.Windows.Forms.TextBox
    Friend WithEvents 已作廢_lb As System.Windows.Forms.Label
    Friend WithEvents 已作廢_rb As System.Windows.Forms.RadioButton
    Friend WithEvents 已審核_lb As System.Windows.Forms.Label
    Friend WithEvents 已審核_rb As System.Windows.Forms.RadioButton
    Friend WithEvents 指定倉庫_lb As System.Windows.Forms.Label
    Friend WithEvents 未審核_lb As System.Windows.Forms.Label
    Friend WithEvents 未審核_rb As System.Windows.Forms.RadioButton
    Friend WithEvents 申請人_lb As System.Windows.Forms.Label
    Friend WithEvents 申請人級別_tb As System.Windows.Forms.TextBox
    Friend WithEvents 申請人組別_tb As System.Windows.Forms.TextBox
    Friend WithEvents 申請人課別_tb As System.Windows.Forms.TextBox
    Friend WithEvents 申請人部門_tb As System.Windows.Forms.TextBox
    Friend WithEvents 申請日期_lb As System.Windows.Forms.Label
    Friend WithEvents 確認列印_bt As System.Windows.Forms.Button
    Friend WithEvents 請購單號_lb As System.Windows.Forms.Label
    Friend WithEvents 選擇_lb As System.Windows.Forms.Label
    Friend WithEvents 需求日期_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents 需求日期_lb As System.Windows.Forms.Label
    Friend WithEvents 項次_lb As System.Windows.Forms.Label
    Friend WithEvents 項次_tb As System.Windows.Forms.TextBox
    Friend WithEvents 語轉扭_bt As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 重新整理_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 請購單核准_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 請購單作廢_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 存檔_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 刪除請購單上點選資料_tsm As System.Windows.Forms.ToolStripMenuItem

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.請購明細_dgv = New System.Windows.Forms.DataGridView()
        Me.請購明細1_dgv = New System.Windows.Forms.DataGridView()
        Me.大間距_ch = New System.Windows.Forms.CheckBox()
        Me.中間距_ch = New System.Windows.Forms.CheckBox()
        Me.小間距_ch = New System.Windows.Forms.CheckBox()
        Me.詳細資料2_ch = New System.Windows.Forms.CheckBox()
        Me.作廢清單_dgv = New System.Windows.Forms.DataGridView()
        Me.未核准_dgv = New System.Windows.Forms.DataGridView()
        Me.申請日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.請購單作廢_bt = New System.Windows.Forms.Button()
        Me.請購單核准_bt = New System.Windows.Forms.Button()
        Me.申請人_tb = New System.Windows.Forms.TextBox()
        Me.請購單號_tb = New System.Windows.Forms.TextBox()
        Me.指定倉庫_cb = New System.Windows.Forms.ComboBox()
        Me.語言_dgv = New System.Windows.Forms.DataGridView()
        Me.已核准_dgv = New System.Windows.Forms.DataGridView()
        Me.系統語言_cb = New System.Windows.Forms.ComboBox()
        Me.存檔_bt = New System.Windows.Forms.Button()
        Me.物料圖_pb = New System.Windows.Forms.PictureBox()
        Me.刪除請購單上點選資料_bt = New System.Windows.Forms.Button()
        Me.倉庫級別_lb = New System.Windows.Forms.Label()
        Me.倉庫級別_tb = New System.Windows.Forms.TextBox()
        Me.倉庫編號_lb = New System.Windows.Forms.Label()
        Me.倉庫編號_tb = New System.Windows.Forms.TextBox()
        Me.備註_tb = New System.Windows.Forms.TextBox()
        Me.合約號_lb = New System.Windows.Forms.Label()
        Me.合約號_tb = New System.Windows.Forms.TextBox()
        Me.審核_tb = New System.Windows.Forms.TextBox()
        Me.已作廢_lb = New System.Windows.Forms.Label()
        Me.已作廢_rb = New System.Windows.Forms.RadioButton()
        Me.已審核_lb = New System.Windows.Forms.Label()
        Me.已審核_rb = New System.Windows.Forms.RadioButton()
        Me.指定倉庫_lb = New System.Windows.Forms.Label()
        Me.未審核_lb = New System.Windows.Forms.Label()
        Me.未審核_rb = New System.Windows.Forms.RadioButton()
        Me.申請人_lb = New System.Windows.Forms.Label()
        Me.申請人級別_tb = New System.Windows.Forms.TextBox()
        Me.申請人組別_tb = New System.Windows.Forms.TextBox()
        Me.申請人課別_tb = New System.Windows.Forms.TextBox()
        Me.申請人部門_tb = New System.Windows.Forms.TextBox()
        Me.申請日期_lb = New System.Windows.Forms.Label()
        Me.確認列印_bt = New System.Windows.Forms.Button()
        Me.請購單號_lb = New System.Windows.Forms.Label()
        Me.選擇_lb = New System.Windows.Forms.Label()
        Me.需求日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.需求日期_lb = New System.Windows.Forms.Label()
        Me.項次_lb = New System.Windows.Forms.Label()
        Me.項次_tb = New System.Windows.Forms.TextBox()
        Me.語轉扭_bt = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.重新整理_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.請購單核准_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.請購單作廢_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.存檔_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.刪除請購單上點選資料_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.請購明細_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.請購明細1_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.作廢清單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.未核准_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.已核准_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.物料圖_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.重新整理_tsm, Me.請購單核准_tsm, Me.請購單作廢_tsm, Me.ToolStripSeparator1, Me.存檔_tsm, Me.刪除請購單上點選資料_tsm})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.重新整理_tsm.Name = "重新整理_tsm"
        Me.重新整理_tsm.Text = "重新整理"
        Me.請購單核准_tsm.Name = "請購單核准_tsm"
        Me.請購單核准_tsm.Text = "請購單核准"
        Me.請購單作廢_tsm.Name = "請購單作廢_tsm"
        Me.請購單作廢_tsm.Text = "請購單作廢"
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.存檔_tsm.Name = "存檔_tsm"
        Me.存檔_tsm.Text = "存檔"
        Me.刪除請購單上點選資料_tsm.Name = "刪除請購單上點選資料_tsm"
        Me.刪除請購單上點選資料_tsm.Text = "刪除請購單上點選資料"
        Me.請購明細_dgv.Location = New System.Drawing.Point(440, 205)
        Me.請購明細_dgv.Size = New System.Drawing.Size(880, 500)
        Me.請購明細_dgv.Name = "請購明細_dgv"
        AddHandler Me.請購明細_dgv.DataBindingComplete, AddressOf 補圖片欄
        Me.請購明細_dgv.TabIndex = 0
        Me.請購明細_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.請購明細_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.請購明細_dgv.RowTemplate.Height = 24
        Me.請購明細_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.請購明細1_dgv.Location = New System.Drawing.Point(440, 715)
        Me.請購明細1_dgv.Size = New System.Drawing.Size(880, 135)
        Me.請購明細1_dgv.Name = "請購明細1_dgv"
        AddHandler Me.請購明細1_dgv.DataBindingComplete, AddressOf 補圖片欄
        Me.請購明細1_dgv.TabIndex = 1
        Me.請購明細1_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.請購明細1_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.請購明細1_dgv.RowTemplate.Height = 24
        Me.請購明細1_dgv.Visible = False
        Me.大間距_ch.Location = New System.Drawing.Point(454, 10)
        Me.大間距_ch.Size = New System.Drawing.Size(90, 23)
        Me.大間距_ch.Name = "大間距_ch"
        Me.大間距_ch.TabIndex = 2
        Me.大間距_ch.Text = "大間距"
        Me.大間距_ch.UseVisualStyleBackColor = True
        Me.中間距_ch.Location = New System.Drawing.Point(550, 10)
        Me.中間距_ch.Size = New System.Drawing.Size(90, 23)
        Me.中間距_ch.Name = "中間距_ch"
        Me.中間距_ch.TabIndex = 3
        Me.中間距_ch.Text = "中間距"
        Me.中間距_ch.UseVisualStyleBackColor = True
        Me.小間距_ch.Location = New System.Drawing.Point(646, 10)
        Me.小間距_ch.Size = New System.Drawing.Size(90, 23)
        Me.小間距_ch.Name = "小間距_ch"
        Me.小間距_ch.TabIndex = 4
        Me.小間距_ch.Text = "小間距"
        Me.小間距_ch.UseVisualStyleBackColor = True
        Me.小間距_ch.Checked = True
        Me.詳細資料2_ch.Location = New System.Drawing.Point(742, 10)
        Me.詳細資料2_ch.Size = New System.Drawing.Size(90, 23)
        Me.詳細資料2_ch.Name = "詳細資料2_ch"
        Me.詳細資料2_ch.TabIndex = 5
        Me.詳細資料2_ch.Text = "詳細資料2"
        Me.詳細資料2_ch.UseVisualStyleBackColor = True
        Me.作廢清單_dgv.Location = New System.Drawing.Point(10, 70)
        Me.作廢清單_dgv.Size = New System.Drawing.Size(420, 780)
        Me.作廢清單_dgv.Name = "作廢清單_dgv"
        Me.作廢清單_dgv.TabIndex = 6
        Me.作廢清單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.作廢清單_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.作廢清單_dgv.RowTemplate.Height = 24
        Me.作廢清單_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.未核准_dgv.Location = New System.Drawing.Point(10, 70)
        Me.未核准_dgv.Size = New System.Drawing.Size(420, 780)
        Me.未核准_dgv.Name = "未核准_dgv"
        Me.未核准_dgv.TabIndex = 7
        Me.未核准_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.未核准_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.未核准_dgv.RowTemplate.Height = 24
        Me.未核准_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.申請日期_dtp.Location = New System.Drawing.Point(1020, 45)
        Me.申請日期_dtp.Size = New System.Drawing.Size(140, 23)
        Me.申請日期_dtp.Name = "申請日期_dtp"
        Me.申請日期_dtp.TabIndex = 8
        Me.請購單作廢_bt.Location = New System.Drawing.Point(576, 165)
        Me.請購單作廢_bt.Size = New System.Drawing.Size(130, 30)
        Me.請購單作廢_bt.Name = "請購單作廢_bt"
        Me.請購單作廢_bt.TabIndex = 9
        Me.請購單作廢_bt.Text = "請購單作廢"
        Me.請購單作廢_bt.UseVisualStyleBackColor = True
        Me.請購單核准_bt.Location = New System.Drawing.Point(440, 165)
        Me.請購單核准_bt.Size = New System.Drawing.Size(130, 30)
        Me.請購單核准_bt.Name = "請購單核准_bt"
        Me.請購單核准_bt.TabIndex = 10
        Me.請購單核准_bt.Text = "請購單核准"
        Me.請購單核准_bt.UseVisualStyleBackColor = True
        Me.申請人_tb.Location = New System.Drawing.Point(778, 45)
        Me.申請人_tb.Size = New System.Drawing.Size(140, 23)
        Me.申請人_tb.Name = "申請人_tb"
        Me.申請人_tb.TabIndex = 11
        Me.請購單號_tb.Location = New System.Drawing.Point(536, 45)
        Me.請購單號_tb.Size = New System.Drawing.Size(140, 23)
        Me.請購單號_tb.Name = "請購單號_tb"
        Me.請購單號_tb.TabIndex = 12
        Me.指定倉庫_cb.Location = New System.Drawing.Point(536, 105)
        Me.指定倉庫_cb.Size = New System.Drawing.Size(140, 23)
        Me.指定倉庫_cb.Name = "指定倉庫_cb"
        Me.指定倉庫_cb.TabIndex = 13
        Me.指定倉庫_cb.FormattingEnabled = True
        Me.語言_dgv.Location = New System.Drawing.Point(1330, 375)
        Me.語言_dgv.Size = New System.Drawing.Size(160, 100)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.TabIndex = 14
        Me.語言_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.語言_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.語言_dgv.RowTemplate.Height = 24
        Me.語言_dgv.Visible = False
        Me.已核准_dgv.Location = New System.Drawing.Point(10, 70)
        Me.已核准_dgv.Size = New System.Drawing.Size(420, 780)
        Me.已核准_dgv.Name = "已核准_dgv"
        Me.已核准_dgv.TabIndex = 15
        Me.已核准_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.已核准_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.已核准_dgv.RowTemplate.Height = 24
        Me.已核准_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.系統語言_cb.Location = New System.Drawing.Point(858, 10)
        Me.系統語言_cb.Size = New System.Drawing.Size(140, 23)
        Me.系統語言_cb.Name = "系統語言_cb"
        Me.系統語言_cb.TabIndex = 16
        Me.系統語言_cb.FormattingEnabled = True
        Me.存檔_bt.Location = New System.Drawing.Point(712, 165)
        Me.存檔_bt.Size = New System.Drawing.Size(130, 30)
        Me.存檔_bt.Name = "存檔_bt"
        Me.存檔_bt.TabIndex = 17
        Me.存檔_bt.Text = "存檔"
        Me.存檔_bt.UseVisualStyleBackColor = True
        Me.物料圖_pb.Location = New System.Drawing.Point(1330, 205)
        Me.物料圖_pb.Size = New System.Drawing.Size(160, 160)
        Me.物料圖_pb.Name = "物料圖_pb"
        Me.物料圖_pb.TabIndex = 18
        Me.物料圖_pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.刪除請購單上點選資料_bt.Location = New System.Drawing.Point(848, 165)
        Me.刪除請購單上點選資料_bt.Size = New System.Drawing.Size(220, 30)
        Me.刪除請購單上點選資料_bt.Name = "刪除請購單上點選資料_bt"
        Me.刪除請購單上點選資料_bt.TabIndex = 19
        Me.刪除請購單上點選資料_bt.Text = "刪除請購單上點選資料"
        Me.刪除請購單上點選資料_bt.UseVisualStyleBackColor = True
        Me.倉庫級別_lb.Location = New System.Drawing.Point(884, 105)
        Me.倉庫級別_lb.Size = New System.Drawing.Size(90, 23)
        Me.倉庫級別_lb.Name = "倉庫級別_lb"
        Me.倉庫級別_lb.TabIndex = 20
        Me.倉庫級別_lb.Text = "倉庫級別"
        Me.倉庫級別_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.倉庫級別_tb.Location = New System.Drawing.Point(980, 105)
        Me.倉庫級別_tb.Size = New System.Drawing.Size(100, 23)
        Me.倉庫級別_tb.Name = "倉庫級別_tb"
        Me.倉庫級別_tb.TabIndex = 21
        Me.倉庫編號_lb.Location = New System.Drawing.Point(682, 105)
        Me.倉庫編號_lb.Size = New System.Drawing.Size(90, 23)
        Me.倉庫編號_lb.Name = "倉庫編號_lb"
        Me.倉庫編號_lb.TabIndex = 22
        Me.倉庫編號_lb.Text = "倉庫編號"
        Me.倉庫編號_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.倉庫編號_tb.Location = New System.Drawing.Point(778, 105)
        Me.倉庫編號_tb.Size = New System.Drawing.Size(100, 23)
        Me.倉庫編號_tb.Name = "倉庫編號_tb"
        Me.倉庫編號_tb.TabIndex = 23
        Me.備註_tb.Location = New System.Drawing.Point(440, 135)
        Me.備註_tb.Size = New System.Drawing.Size(958, 23)
        Me.備註_tb.Name = "備註_tb"
        Me.備註_tb.TabIndex = 24
        Me.合約號_lb.Location = New System.Drawing.Point(440, 75)
        Me.合約號_lb.Size = New System.Drawing.Size(90, 23)
        Me.合約號_lb.Name = "合約號_lb"
        Me.合約號_lb.TabIndex = 25
        Me.合約號_lb.Text = "合約號"
        Me.合約號_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.合約號_tb.Location = New System.Drawing.Point(536, 75)
        Me.合約號_tb.Size = New System.Drawing.Size(140, 23)
        Me.合約號_tb.Name = "合約號_tb"
        Me.合約號_tb.TabIndex = 26
        Me.審核_tb.Location = New System.Drawing.Point(682, 75)
        Me.審核_tb.Size = New System.Drawing.Size(140, 23)
        Me.審核_tb.Name = "審核_tb"
        Me.審核_tb.TabIndex = 27
        Me.已作廢_lb.Location = New System.Drawing.Point(10, 45)
        Me.已作廢_lb.Size = New System.Drawing.Size(420, 23)
        Me.已作廢_lb.Name = "已作廢_lb"
        Me.已作廢_lb.TabIndex = 28
        Me.已作廢_lb.Text = "已作廢"
        Me.已作廢_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.已作廢_rb.Location = New System.Drawing.Point(202, 10)
        Me.已作廢_rb.Size = New System.Drawing.Size(90, 23)
        Me.已作廢_rb.Name = "已作廢_rb"
        Me.已作廢_rb.TabIndex = 29
        Me.已作廢_rb.Text = "已作廢"
        Me.已作廢_rb.UseVisualStyleBackColor = True
        Me.已審核_lb.Location = New System.Drawing.Point(10, 45)
        Me.已審核_lb.Size = New System.Drawing.Size(420, 23)
        Me.已審核_lb.Name = "已審核_lb"
        Me.已審核_lb.TabIndex = 30
        Me.已審核_lb.Text = "已審核"
        Me.已審核_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.已審核_rb.Location = New System.Drawing.Point(106, 10)
        Me.已審核_rb.Size = New System.Drawing.Size(90, 23)
        Me.已審核_rb.Name = "已審核_rb"
        Me.已審核_rb.TabIndex = 31
        Me.已審核_rb.Text = "已審核"
        Me.已審核_rb.UseVisualStyleBackColor = True
        Me.指定倉庫_lb.Location = New System.Drawing.Point(440, 105)
        Me.指定倉庫_lb.Size = New System.Drawing.Size(90, 23)
        Me.指定倉庫_lb.Name = "指定倉庫_lb"
        Me.指定倉庫_lb.TabIndex = 32
        Me.指定倉庫_lb.Text = "指定倉庫"
        Me.指定倉庫_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.未審核_lb.Location = New System.Drawing.Point(10, 45)
        Me.未審核_lb.Size = New System.Drawing.Size(420, 23)
        Me.未審核_lb.Name = "未審核_lb"
        Me.未審核_lb.TabIndex = 33
        Me.未審核_lb.Text = "未審核"
        Me.未審核_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.未審核_rb.Location = New System.Drawing.Point(10, 10)
        Me.未審核_rb.Size = New System.Drawing.Size(90, 23)
        Me.未審核_rb.Name = "未審核_rb"
        Me.未審核_rb.TabIndex = 34
        Me.未審核_rb.Text = "未審核"
        Me.未審核_rb.UseVisualStyleBackColor = True
        Me.未審核_rb.Checked = True
        Me.申請人_lb.Location = New System.Drawing.Point(682, 45)
        Me.申請人_lb.Size = New System.Drawing.Size(90, 23)
        Me.申請人_lb.Name = "申請人_lb"
        Me.申請人_lb.TabIndex = 35
        Me.申請人_lb.Text = "申請人"
        Me.申請人_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.申請人級別_tb.Location = New System.Drawing.Point(1176, 75)
        Me.申請人級別_tb.Size = New System.Drawing.Size(110, 23)
        Me.申請人級別_tb.Name = "申請人級別_tb"
        Me.申請人級別_tb.TabIndex = 36
        Me.申請人組別_tb.Location = New System.Drawing.Point(1060, 75)
        Me.申請人組別_tb.Size = New System.Drawing.Size(110, 23)
        Me.申請人組別_tb.Name = "申請人組別_tb"
        Me.申請人組別_tb.TabIndex = 37
        Me.申請人課別_tb.Location = New System.Drawing.Point(944, 75)
        Me.申請人課別_tb.Size = New System.Drawing.Size(110, 23)
        Me.申請人課別_tb.Name = "申請人課別_tb"
        Me.申請人課別_tb.TabIndex = 38
        Me.申請人部門_tb.Location = New System.Drawing.Point(828, 75)
        Me.申請人部門_tb.Size = New System.Drawing.Size(110, 23)
        Me.申請人部門_tb.Name = "申請人部門_tb"
        Me.申請人部門_tb.TabIndex = 39
        Me.申請日期_lb.Location = New System.Drawing.Point(924, 45)
        Me.申請日期_lb.Size = New System.Drawing.Size(90, 23)
        Me.申請日期_lb.Name = "申請日期_lb"
        Me.申請日期_lb.TabIndex = 40
        Me.申請日期_lb.Text = "申請日期"
        Me.申請日期_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.確認列印_bt.Location = New System.Drawing.Point(1004, 10)
        Me.確認列印_bt.Size = New System.Drawing.Size(130, 30)
        Me.確認列印_bt.Name = "確認列印_bt"
        Me.確認列印_bt.TabIndex = 41
        Me.確認列印_bt.Text = "確認列印"
        Me.確認列印_bt.UseVisualStyleBackColor = True
        Me.請購單號_lb.Location = New System.Drawing.Point(440, 45)
        Me.請購單號_lb.Size = New System.Drawing.Size(90, 23)
        Me.請購單號_lb.Name = "請購單號_lb"
        Me.請購單號_lb.TabIndex = 42
        Me.請購單號_lb.Text = "請購單號"
        Me.請購單號_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.選擇_lb.Location = New System.Drawing.Point(1086, 105)
        Me.選擇_lb.Size = New System.Drawing.Size(90, 23)
        Me.選擇_lb.Name = "選擇_lb"
        Me.選擇_lb.TabIndex = 43
        Me.選擇_lb.Text = "選擇"
        Me.選擇_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.需求日期_dtp.Location = New System.Drawing.Point(1262, 45)
        Me.需求日期_dtp.Size = New System.Drawing.Size(140, 23)
        Me.需求日期_dtp.Name = "需求日期_dtp"
        Me.需求日期_dtp.TabIndex = 44
        Me.需求日期_lb.Location = New System.Drawing.Point(1166, 45)
        Me.需求日期_lb.Size = New System.Drawing.Size(90, 23)
        Me.需求日期_lb.Name = "需求日期_lb"
        Me.需求日期_lb.TabIndex = 45
        Me.需求日期_lb.Text = "需求日期"
        Me.需求日期_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.項次_lb.Location = New System.Drawing.Point(1182, 105)
        Me.項次_lb.Size = New System.Drawing.Size(60, 23)
        Me.項次_lb.Name = "項次_lb"
        Me.項次_lb.TabIndex = 46
        Me.項次_lb.Text = "項次"
        Me.項次_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.項次_tb.Location = New System.Drawing.Point(1248, 105)
        Me.項次_tb.Size = New System.Drawing.Size(80, 23)
        Me.項次_tb.Name = "項次_tb"
        Me.項次_tb.TabIndex = 47
        Me.語轉扭_bt.Location = New System.Drawing.Point(318, 10)
        Me.語轉扭_bt.Size = New System.Drawing.Size(130, 30)
        Me.語轉扭_bt.Name = "語轉扭_bt"
        Me.語轉扭_bt.TabIndex = 48
        Me.語轉扭_bt.Text = "語轉扭"
        Me.語轉扭_bt.UseVisualStyleBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1500, 860)
        Me.Controls.Add(Me.未審核_rb)
        Me.Controls.Add(Me.已審核_rb)
        Me.Controls.Add(Me.已作廢_rb)
        Me.Controls.Add(Me.語轉扭_bt)
        Me.Controls.Add(Me.大間距_ch)
        Me.Controls.Add(Me.中間距_ch)
        Me.Controls.Add(Me.小間距_ch)
        Me.Controls.Add(Me.詳細資料2_ch)
        Me.Controls.Add(Me.系統語言_cb)
        Me.Controls.Add(Me.確認列印_bt)
        Me.Controls.Add(Me.未審核_lb)
        Me.Controls.Add(Me.已審核_lb)
        Me.Controls.Add(Me.已作廢_lb)
        Me.Controls.Add(Me.未核准_dgv)
        Me.Controls.Add(Me.已核准_dgv)
        Me.Controls.Add(Me.作廢清單_dgv)
        Me.Controls.Add(Me.請購單號_lb)
        Me.Controls.Add(Me.請購單號_tb)
        Me.Controls.Add(Me.申請人_lb)
        Me.Controls.Add(Me.申請人_tb)
        Me.Controls.Add(Me.申請日期_lb)
        Me.Controls.Add(Me.申請日期_dtp)
        Me.Controls.Add(Me.需求日期_lb)
        Me.Controls.Add(Me.需求日期_dtp)
        Me.Controls.Add(Me.合約號_lb)
        Me.Controls.Add(Me.合約號_tb)
        Me.Controls.Add(Me.審核_tb)
        Me.Controls.Add(Me.申請人部門_tb)
        Me.Controls.Add(Me.申請人課別_tb)
        Me.Controls.Add(Me.申請人組別_tb)
        Me.Controls.Add(Me.申請人級別_tb)
        Me.Controls.Add(Me.指定倉庫_lb)
        Me.Controls.Add(Me.指定倉庫_cb)
        Me.Controls.Add(Me.倉庫編號_lb)
        Me.Controls.Add(Me.倉庫編號_tb)
        Me.Controls.Add(Me.倉庫級別_lb)
        Me.Controls.Add(Me.倉庫級別_tb)
        Me.Controls.Add(Me.選擇_lb)
        Me.Controls.Add(Me.項次_lb)
        Me.Controls.Add(Me.項次_tb)
        Me.Controls.Add(Me.備註_tb)
        Me.Controls.Add(Me.請購單核准_bt)
        Me.Controls.Add(Me.請購單作廢_bt)
        Me.Controls.Add(Me.存檔_bt)
        Me.Controls.Add(Me.刪除請購單上點選資料_bt)
        Me.Controls.Add(Me.請購明細_dgv)
        Me.Controls.Add(Me.請購明細1_dgv)
        Me.Controls.Add(Me.物料圖_pb)
        Me.Controls.Add(Me.語言_dgv)
        Me.Name = "請購單核准"
        Me.Text = "建築物料請購單核准"
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.請購明細_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.請購明細1_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.作廢清單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.未核准_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.已核准_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.物料圖_pb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
End Class
