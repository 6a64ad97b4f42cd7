<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 物料轉倉申請
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 重新整理_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 查詢_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 當前倉庫_lb As System.Windows.Forms.Label
    Friend WithEvents 倉級1_lb As System.Windows.Forms.Label
    Friend WithEvents 倉名編號1_lb As System.Windows.Forms.Label
    Friend WithEvents 指定倉庫_lb As System.Windows.Forms.Label
    Friend WithEvents 倉級2_lb As System.Windows.Forms.Label
    Friend WithEvents 倉名編號2_lb As System.Windows.Forms.Label
    Friend WithEvents 指定出庫單號_lb As System.Windows.Forms.Label
    Friend WithEvents 開立指定入庫單_bt As System.Windows.Forms.Button
    Friend WithEvents 指定入庫申請單建立完成_bt As System.Windows.Forms.Button
    Friend WithEvents 刪除指定出庫單_bt As System.Windows.Forms.Button
    Friend WithEvents 全部選擇_cb As System.Windows.Forms.CheckBox
    Friend WithEvents 全部取消_cb As System.Windows.Forms.CheckBox
    Friend WithEvents 料號_lb As System.Windows.Forms.Label
    Friend WithEvents 品名_lb As System.Windows.Forms.Label
    Friend WithEvents 可申請_lb As System.Windows.Forms.Label
    Friend WithEvents 申請數_lb As System.Windows.Forms.Label
    Friend WithEvents 選定內容加入指定入庫申請單_bt As System.Windows.Forms.Button
    Friend WithEvents 選擇_lb As System.Windows.Forms.Label
    Friend WithEvents 刪除選中的明細_bt As System.Windows.Forms.Button
    Friend WithEvents 文字1_lb As System.Windows.Forms.Label
    Friend WithEvents 文字2_lb As System.Windows.Forms.Label
    Friend WithEvents 文字_lb As System.Windows.Forms.Label
    Friend WithEvents 語言_dgv As System.Windows.Forms.DataGridView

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
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.重新整理_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.查詢_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.當前倉庫_lb = New System.Windows.Forms.Label()
        Me.當前倉庫_cb = New System.Windows.Forms.ComboBox()
        Me.倉級1_lb = New System.Windows.Forms.Label()
        Me.倉級1_tb = New System.Windows.Forms.TextBox()
        Me.倉名編號1_lb = New System.Windows.Forms.Label()
        Me.倉名編號1_tb = New System.Windows.Forms.TextBox()
        Me.指定倉庫_lb = New System.Windows.Forms.Label()
        Me.指定倉庫_cb = New System.Windows.Forms.ComboBox()
        Me.倉級2_lb = New System.Windows.Forms.Label()
        Me.倉級2_tb = New System.Windows.Forms.TextBox()
        Me.倉名編號2_lb = New System.Windows.Forms.Label()
        Me.倉名編號2_tb = New System.Windows.Forms.TextBox()
        Me.語轉扭_bt = New System.Windows.Forms.Button()
        Me.指定出庫單號_lb = New System.Windows.Forms.Label()
        Me.倉儲單號_tb = New System.Windows.Forms.TextBox()
        Me.倉儲單號1_tb = New System.Windows.Forms.TextBox()
        Me.開立指定入庫單_bt = New System.Windows.Forms.Button()
        Me.指定入庫申請單建立完成_bt = New System.Windows.Forms.Button()
        Me.刪除指定出庫單_bt = New System.Windows.Forms.Button()
        Me.批量操作_ch = New System.Windows.Forms.CheckBox()
        Me.全部選擇_cb = New System.Windows.Forms.CheckBox()
        Me.全部取消_cb = New System.Windows.Forms.CheckBox()
        Me.小間距_ch = New System.Windows.Forms.CheckBox()
        Me.中間距_ch = New System.Windows.Forms.CheckBox()
        Me.大間距_ch = New System.Windows.Forms.CheckBox()
        Me.庫存_dgv = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.圖片檔1_pb = New System.Windows.Forms.PictureBox()
        Me.料號_lb = New System.Windows.Forms.Label()
        Me.料號_tb = New System.Windows.Forms.TextBox()
        Me.品名_lb = New System.Windows.Forms.Label()
        Me.品名_tb = New System.Windows.Forms.TextBox()
        Me.品名確認_tb = New System.Windows.Forms.TextBox()
        Me.可申請_lb = New System.Windows.Forms.Label()
        Me.可申請_tb = New System.Windows.Forms.TextBox()
        Me.申請數_lb = New System.Windows.Forms.Label()
        Me.申請數_nud = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.A1_tb = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.A2_tb = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.A3_tb = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.A4_tb = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.A5_tb = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.A6_tb = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.A7_tb = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.A8_tb = New System.Windows.Forms.TextBox()
        Me.選定內容加入指定入庫申請單_bt = New System.Windows.Forms.Button()
        Me.選擇_lb = New System.Windows.Forms.Label()
        Me.選擇_tb = New System.Windows.Forms.TextBox()
        Me.刪除選中的明細_bt = New System.Windows.Forms.Button()
        Me.文字1_lb = New System.Windows.Forms.Label()
        Me.文字2_lb = New System.Windows.Forms.Label()
        Me.小間距1_ch = New System.Windows.Forms.CheckBox()
        Me.中間距1_ch = New System.Windows.Forms.CheckBox()
        Me.大間距1_ch = New System.Windows.Forms.CheckBox()
        Me.出庫單據_dgv = New System.Windows.Forms.DataGridView()
        Me.出庫明細_dgv = New System.Windows.Forms.DataGridView()
        Me.文字_lb = New System.Windows.Forms.Label()
        Me.語言_dgv = New System.Windows.Forms.DataGridView()
        Me.規格合併_dgv = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.庫存_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖片檔1_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.申請數_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.出庫單據_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.出庫明細_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.規格合併_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.重新整理_tsm, Me.查詢_tsm})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(125, 48)
        Me.重新整理_tsm.Name = "重新整理_tsm"
        Me.重新整理_tsm.Size = New System.Drawing.Size(124, 22)
        Me.重新整理_tsm.Text = "重新整理"
        Me.查詢_tsm.Name = "查詢_tsm"
        Me.查詢_tsm.Size = New System.Drawing.Size(124, 22)
        Me.查詢_tsm.Text = "查詢"
        Me.當前倉庫_lb.AutoSize = True
        Me.當前倉庫_lb.Location = New System.Drawing.Point(10, 14)
        Me.當前倉庫_lb.Name = "當前倉庫_lb"
        Me.當前倉庫_lb.TabIndex = 0
        Me.當前倉庫_lb.Text = "當前倉庫"
        Me.當前倉庫_cb.Location = New System.Drawing.Point(80, 10)
        Me.當前倉庫_cb.Name = "當前倉庫_cb"
        Me.當前倉庫_cb.Size = New System.Drawing.Size(160, 20)
        Me.當前倉庫_cb.TabIndex = 1
        Me.倉級1_lb.AutoSize = True
        Me.倉級1_lb.Location = New System.Drawing.Point(250, 14)
        Me.倉級1_lb.Name = "倉級1_lb"
        Me.倉級1_lb.TabIndex = 2
        Me.倉級1_lb.Text = "倉級"
        Me.倉級1_tb.Location = New System.Drawing.Point(290, 10)
        Me.倉級1_tb.Name = "倉級1_tb"
        Me.倉級1_tb.Size = New System.Drawing.Size(50, 22)
        Me.倉級1_tb.TabIndex = 3
        Me.倉名編號1_lb.AutoSize = True
        Me.倉名編號1_lb.Location = New System.Drawing.Point(350, 14)
        Me.倉名編號1_lb.Name = "倉名編號1_lb"
        Me.倉名編號1_lb.TabIndex = 4
        Me.倉名編號1_lb.Text = "倉名編號"
        Me.倉名編號1_tb.Location = New System.Drawing.Point(410, 10)
        Me.倉名編號1_tb.Name = "倉名編號1_tb"
        Me.倉名編號1_tb.Size = New System.Drawing.Size(80, 22)
        Me.倉名編號1_tb.TabIndex = 5
        Me.指定倉庫_lb.AutoSize = True
        Me.指定倉庫_lb.Location = New System.Drawing.Point(510, 14)
        Me.指定倉庫_lb.Name = "指定倉庫_lb"
        Me.指定倉庫_lb.TabIndex = 6
        Me.指定倉庫_lb.Text = "指定倉庫"
        Me.指定倉庫_cb.Location = New System.Drawing.Point(580, 10)
        Me.指定倉庫_cb.Name = "指定倉庫_cb"
        Me.指定倉庫_cb.Size = New System.Drawing.Size(160, 20)
        Me.指定倉庫_cb.TabIndex = 7
        Me.倉級2_lb.AutoSize = True
        Me.倉級2_lb.Location = New System.Drawing.Point(750, 14)
        Me.倉級2_lb.Name = "倉級2_lb"
        Me.倉級2_lb.TabIndex = 8
        Me.倉級2_lb.Text = "倉級"
        Me.倉級2_tb.Location = New System.Drawing.Point(790, 10)
        Me.倉級2_tb.Name = "倉級2_tb"
        Me.倉級2_tb.Size = New System.Drawing.Size(50, 22)
        Me.倉級2_tb.TabIndex = 9
        Me.倉名編號2_lb.AutoSize = True
        Me.倉名編號2_lb.Location = New System.Drawing.Point(850, 14)
        Me.倉名編號2_lb.Name = "倉名編號2_lb"
        Me.倉名編號2_lb.TabIndex = 10
        Me.倉名編號2_lb.Text = "倉名編號"
        Me.倉名編號2_tb.Location = New System.Drawing.Point(910, 10)
        Me.倉名編號2_tb.Name = "倉名編號2_tb"
        Me.倉名編號2_tb.Size = New System.Drawing.Size(80, 22)
        Me.倉名編號2_tb.TabIndex = 11
        Me.語轉扭_bt.Location = New System.Drawing.Point(1250, 8)
        Me.語轉扭_bt.Name = "語轉扭_bt"
        Me.語轉扭_bt.Size = New System.Drawing.Size(100, 25)
        Me.語轉扭_bt.TabIndex = 12
        Me.語轉扭_bt.UseVisualStyleBackColor = True
        Me.語轉扭_bt.Text = "語言轉換"
        Me.指定出庫單號_lb.AutoSize = True
        Me.指定出庫單號_lb.Location = New System.Drawing.Point(10, 46)
        Me.指定出庫單號_lb.Name = "指定出庫單號_lb"
        Me.指定出庫單號_lb.TabIndex = 13
        Me.指定出庫單號_lb.Text = "指定出庫單號"
        Me.倉儲單號_tb.Location = New System.Drawing.Point(100, 42)
        Me.倉儲單號_tb.Name = "倉儲單號_tb"
        Me.倉儲單號_tb.Size = New System.Drawing.Size(140, 22)
        Me.倉儲單號_tb.TabIndex = 14
        Me.倉儲單號1_tb.Location = New System.Drawing.Point(245, 42)
        Me.倉儲單號1_tb.Name = "倉儲單號1_tb"
        Me.倉儲單號1_tb.Size = New System.Drawing.Size(140, 22)
        Me.倉儲單號1_tb.TabIndex = 15
        Me.開立指定入庫單_bt.Location = New System.Drawing.Point(395, 40)
        Me.開立指定入庫單_bt.Name = "開立指定入庫單_bt"
        Me.開立指定入庫單_bt.Size = New System.Drawing.Size(130, 26)
        Me.開立指定入庫單_bt.TabIndex = 16
        Me.開立指定入庫單_bt.UseVisualStyleBackColor = True
        Me.開立指定入庫單_bt.Text = "開立指定入庫單"
        Me.指定入庫申請單建立完成_bt.Location = New System.Drawing.Point(530, 40)
        Me.指定入庫申請單建立完成_bt.Name = "指定入庫申請單建立完成_bt"
        Me.指定入庫申請單建立完成_bt.Size = New System.Drawing.Size(150, 26)
        Me.指定入庫申請單建立完成_bt.TabIndex = 17
        Me.指定入庫申請單建立完成_bt.UseVisualStyleBackColor = True
        Me.指定入庫申請單建立完成_bt.Text = "指定入庫申請單建立完成"
        Me.刪除指定出庫單_bt.Location = New System.Drawing.Point(685, 40)
        Me.刪除指定出庫單_bt.Name = "刪除指定出庫單_bt"
        Me.刪除指定出庫單_bt.Size = New System.Drawing.Size(130, 26)
        Me.刪除指定出庫單_bt.TabIndex = 18
        Me.刪除指定出庫單_bt.UseVisualStyleBackColor = True
        Me.刪除指定出庫單_bt.Text = "刪除指定出庫單"
        Me.批量操作_ch.AutoSize = True
        Me.批量操作_ch.Location = New System.Drawing.Point(830, 45)
        Me.批量操作_ch.Name = "批量操作_ch"
        Me.批量操作_ch.TabIndex = 19
        Me.批量操作_ch.UseVisualStyleBackColor = True
        Me.批量操作_ch.Text = "批量操作"
        Me.全部選擇_cb.AutoSize = True
        Me.全部選擇_cb.Location = New System.Drawing.Point(920, 45)
        Me.全部選擇_cb.Name = "全部選擇_cb"
        Me.全部選擇_cb.TabIndex = 20
        Me.全部選擇_cb.UseVisualStyleBackColor = True
        Me.全部選擇_cb.Text = "全部選擇"
        Me.全部取消_cb.AutoSize = True
        Me.全部取消_cb.Location = New System.Drawing.Point(1010, 45)
        Me.全部取消_cb.Name = "全部取消_cb"
        Me.全部取消_cb.TabIndex = 21
        Me.全部取消_cb.UseVisualStyleBackColor = True
        Me.全部取消_cb.Text = "全部取消"
        Me.小間距_ch.AutoSize = True
        Me.小間距_ch.Location = New System.Drawing.Point(1100, 45)
        Me.小間距_ch.Name = "小間距_ch"
        Me.小間距_ch.TabIndex = 22
        Me.小間距_ch.UseVisualStyleBackColor = True
        Me.小間距_ch.Text = "小間距"
        Me.中間距_ch.AutoSize = True
        Me.中間距_ch.Location = New System.Drawing.Point(1170, 45)
        Me.中間距_ch.Name = "中間距_ch"
        Me.中間距_ch.TabIndex = 23
        Me.中間距_ch.UseVisualStyleBackColor = True
        Me.中間距_ch.Text = "中間距"
        Me.大間距_ch.AutoSize = True
        Me.大間距_ch.Location = New System.Drawing.Point(1240, 45)
        Me.大間距_ch.Name = "大間距_ch"
        Me.大間距_ch.TabIndex = 24
        Me.大間距_ch.UseVisualStyleBackColor = True
        Me.大間距_ch.Text = "大間距"
        Me.庫存_dgv.Location = New System.Drawing.Point(10, 75)
        Me.庫存_dgv.Name = "庫存_dgv"
        Me.庫存_dgv.Size = New System.Drawing.Size(900, 330)
        Me.庫存_dgv.TabIndex = 25
        Me.庫存_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.庫存_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.庫存_dgv.RowTemplate.Height = 24
        Me.Panel1.Controls.Add(Me.圖片檔1_pb)
        Me.Panel1.Controls.Add(Me.料號_lb)
        Me.Panel1.Controls.Add(Me.料號_tb)
        Me.Panel1.Controls.Add(Me.品名_lb)
        Me.Panel1.Controls.Add(Me.品名_tb)
        Me.Panel1.Controls.Add(Me.品名確認_tb)
        Me.Panel1.Controls.Add(Me.可申請_lb)
        Me.Panel1.Controls.Add(Me.可申請_tb)
        Me.Panel1.Controls.Add(Me.申請數_lb)
        Me.Panel1.Controls.Add(Me.申請數_nud)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.A1_tb)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.A2_tb)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.A3_tb)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.A4_tb)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.A5_tb)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.A6_tb)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.A7_tb)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.A8_tb)
        Me.Panel1.Controls.Add(Me.選定內容加入指定入庫申請單_bt)
        Me.Panel1.Controls.Add(Me.選擇_lb)
        Me.Panel1.Controls.Add(Me.選擇_tb)
        Me.Panel1.Controls.Add(Me.刪除選中的明細_bt)
        Me.Panel1.Location = New System.Drawing.Point(920, 75)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(430, 330)
        Me.Panel1.TabIndex = 26
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.圖片檔1_pb.Location = New System.Drawing.Point(5, 5)
        Me.圖片檔1_pb.Name = "圖片檔1_pb"
        Me.圖片檔1_pb.Size = New System.Drawing.Size(180, 150)
        Me.圖片檔1_pb.TabIndex = 0
        Me.圖片檔1_pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.圖片檔1_pb.TabStop = False
        Me.料號_lb.AutoSize = True
        Me.料號_lb.Location = New System.Drawing.Point(195, 9)
        Me.料號_lb.Name = "料號_lb"
        Me.料號_lb.TabIndex = 1
        Me.料號_lb.Text = "料號"
        Me.料號_tb.Location = New System.Drawing.Point(260, 5)
        Me.料號_tb.Name = "料號_tb"
        Me.料號_tb.Size = New System.Drawing.Size(160, 22)
        Me.料號_tb.TabIndex = 2
        Me.品名_lb.AutoSize = True
        Me.品名_lb.Location = New System.Drawing.Point(195, 37)
        Me.品名_lb.Name = "品名_lb"
        Me.品名_lb.TabIndex = 3
        Me.品名_lb.Text = "品名"
        Me.品名_tb.Location = New System.Drawing.Point(260, 33)
        Me.品名_tb.Name = "品名_tb"
        Me.品名_tb.Size = New System.Drawing.Size(160, 22)
        Me.品名_tb.TabIndex = 4
        Me.品名確認_tb.Location = New System.Drawing.Point(260, 61)
        Me.品名確認_tb.Name = "品名確認_tb"
        Me.品名確認_tb.Size = New System.Drawing.Size(160, 22)
        Me.品名確認_tb.TabIndex = 5
        Me.可申請_lb.AutoSize = True
        Me.可申請_lb.Location = New System.Drawing.Point(195, 93)
        Me.可申請_lb.Name = "可申請_lb"
        Me.可申請_lb.TabIndex = 6
        Me.可申請_lb.Text = "可申請"
        Me.可申請_tb.Location = New System.Drawing.Point(260, 89)
        Me.可申請_tb.Name = "可申請_tb"
        Me.可申請_tb.Size = New System.Drawing.Size(160, 22)
        Me.可申請_tb.TabIndex = 7
        Me.申請數_lb.AutoSize = True
        Me.申請數_lb.Location = New System.Drawing.Point(195, 121)
        Me.申請數_lb.Name = "申請數_lb"
        Me.申請數_lb.TabIndex = 8
        Me.申請數_lb.Text = "申請數"
        Me.申請數_nud.Location = New System.Drawing.Point(260, 117)
        Me.申請數_nud.Name = "申請數_nud"
        Me.申請數_nud.Size = New System.Drawing.Size(160, 22)
        Me.申請數_nud.TabIndex = 9
        Me.申請數_nud.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.Label17.Location = New System.Drawing.Point(5, 165)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(60, 15)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "A1"
        Me.A1_tb.Location = New System.Drawing.Point(70, 161)
        Me.A1_tb.Name = "A1_tb"
        Me.A1_tb.Size = New System.Drawing.Size(140, 22)
        Me.A1_tb.TabIndex = 11
        Me.Label16.Location = New System.Drawing.Point(215, 165)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(60, 15)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "A2"
        Me.A2_tb.Location = New System.Drawing.Point(280, 161)
        Me.A2_tb.Name = "A2_tb"
        Me.A2_tb.Size = New System.Drawing.Size(140, 22)
        Me.A2_tb.TabIndex = 13
        Me.Label15.Location = New System.Drawing.Point(5, 193)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(60, 15)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "A3"
        Me.A3_tb.Location = New System.Drawing.Point(70, 189)
        Me.A3_tb.Name = "A3_tb"
        Me.A3_tb.Size = New System.Drawing.Size(140, 22)
        Me.A3_tb.TabIndex = 15
        Me.Label14.Location = New System.Drawing.Point(215, 193)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 15)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "A4"
        Me.A4_tb.Location = New System.Drawing.Point(280, 189)
        Me.A4_tb.Name = "A4_tb"
        Me.A4_tb.Size = New System.Drawing.Size(140, 22)
        Me.A4_tb.TabIndex = 17
        Me.Label13.Location = New System.Drawing.Point(5, 221)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 15)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "A5"
        Me.A5_tb.Location = New System.Drawing.Point(70, 217)
        Me.A5_tb.Name = "A5_tb"
        Me.A5_tb.Size = New System.Drawing.Size(140, 22)
        Me.A5_tb.TabIndex = 19
        Me.Label12.Location = New System.Drawing.Point(215, 221)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 15)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "A6"
        Me.A6_tb.Location = New System.Drawing.Point(280, 217)
        Me.A6_tb.Name = "A6_tb"
        Me.A6_tb.Size = New System.Drawing.Size(140, 22)
        Me.A6_tb.TabIndex = 21
        Me.Label8.Location = New System.Drawing.Point(5, 249)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 15)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "A7"
        Me.A7_tb.Location = New System.Drawing.Point(70, 245)
        Me.A7_tb.Name = "A7_tb"
        Me.A7_tb.Size = New System.Drawing.Size(140, 22)
        Me.A7_tb.TabIndex = 23
        Me.Label9.Location = New System.Drawing.Point(215, 249)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 15)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "A8"
        Me.A8_tb.Location = New System.Drawing.Point(280, 245)
        Me.A8_tb.Name = "A8_tb"
        Me.A8_tb.Size = New System.Drawing.Size(140, 22)
        Me.A8_tb.TabIndex = 25
        Me.選定內容加入指定入庫申請單_bt.Location = New System.Drawing.Point(5, 280)
        Me.選定內容加入指定入庫申請單_bt.Name = "選定內容加入指定入庫申請單_bt"
        Me.選定內容加入指定入庫申請單_bt.Size = New System.Drawing.Size(205, 40)
        Me.選定內容加入指定入庫申請單_bt.TabIndex = 26
        Me.選定內容加入指定入庫申請單_bt.UseVisualStyleBackColor = True
        Me.選定內容加入指定入庫申請單_bt.Text = "選定內容加入指定入庫申請單"
        Me.選擇_lb.AutoSize = True
        Me.選擇_lb.Location = New System.Drawing.Point(215, 284)
        Me.選擇_lb.Name = "選擇_lb"
        Me.選擇_lb.TabIndex = 27
        Me.選擇_lb.Text = "選擇"
        Me.選擇_tb.Location = New System.Drawing.Point(260, 280)
        Me.選擇_tb.Name = "選擇_tb"
        Me.選擇_tb.Size = New System.Drawing.Size(160, 22)
        Me.選擇_tb.TabIndex = 28
        Me.刪除選中的明細_bt.Location = New System.Drawing.Point(260, 304)
        Me.刪除選中的明細_bt.Name = "刪除選中的明細_bt"
        Me.刪除選中的明細_bt.Size = New System.Drawing.Size(160, 22)
        Me.刪除選中的明細_bt.TabIndex = 29
        Me.刪除選中的明細_bt.UseVisualStyleBackColor = True
        Me.刪除選中的明細_bt.Text = "刪除選中的明細"
        Me.文字1_lb.AutoSize = True
        Me.文字1_lb.Location = New System.Drawing.Point(10, 414)
        Me.文字1_lb.Name = "文字1_lb"
        Me.文字1_lb.TabIndex = 27
        Me.文字1_lb.Text = "指定出庫單據"
        Me.文字2_lb.AutoSize = True
        Me.文字2_lb.Location = New System.Drawing.Point(400, 414)
        Me.文字2_lb.Name = "文字2_lb"
        Me.文字2_lb.TabIndex = 28
        Me.文字2_lb.Text = "指定出庫明細"
        Me.小間距1_ch.AutoSize = True
        Me.小間距1_ch.Location = New System.Drawing.Point(1100, 412)
        Me.小間距1_ch.Name = "小間距1_ch"
        Me.小間距1_ch.TabIndex = 29
        Me.小間距1_ch.UseVisualStyleBackColor = True
        Me.小間距1_ch.Text = "小間距"
        Me.中間距1_ch.AutoSize = True
        Me.中間距1_ch.Location = New System.Drawing.Point(1170, 412)
        Me.中間距1_ch.Name = "中間距1_ch"
        Me.中間距1_ch.TabIndex = 30
        Me.中間距1_ch.UseVisualStyleBackColor = True
        Me.中間距1_ch.Text = "中間距"
        Me.大間距1_ch.AutoSize = True
        Me.大間距1_ch.Location = New System.Drawing.Point(1240, 412)
        Me.大間距1_ch.Name = "大間距1_ch"
        Me.大間距1_ch.TabIndex = 31
        Me.大間距1_ch.UseVisualStyleBackColor = True
        Me.大間距1_ch.Text = "大間距"
        Me.出庫單據_dgv.Location = New System.Drawing.Point(10, 435)
        Me.出庫單據_dgv.Name = "出庫單據_dgv"
        Me.出庫單據_dgv.Size = New System.Drawing.Size(380, 230)
        Me.出庫單據_dgv.TabIndex = 32
        Me.出庫單據_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.出庫單據_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.出庫單據_dgv.RowTemplate.Height = 24
        Me.出庫明細_dgv.Location = New System.Drawing.Point(400, 435)
        Me.出庫明細_dgv.Name = "出庫明細_dgv"
        AddHandler Me.出庫明細_dgv.DataBindingComplete, AddressOf 補圖片欄
        Me.出庫明細_dgv.Size = New System.Drawing.Size(950, 230)
        Me.出庫明細_dgv.TabIndex = 33
        Me.出庫明細_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.出庫明細_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.出庫明細_dgv.RowTemplate.Height = 24
        Me.文字_lb.AutoSize = True
        Me.文字_lb.Location = New System.Drawing.Point(10, 672)
        Me.文字_lb.Name = "文字_lb"
        Me.文字_lb.TabIndex = 34
        Me.文字_lb.Text = ""
        Me.語言_dgv.Location = New System.Drawing.Point(1200, 690)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.Size = New System.Drawing.Size(60, 20)
        Me.語言_dgv.TabIndex = 35
        Me.語言_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.語言_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.語言_dgv.RowTemplate.Height = 24
        Me.規格合併_dgv.Location = New System.Drawing.Point(1270, 690)
        Me.規格合併_dgv.Name = "規格合併_dgv"
        Me.規格合併_dgv.Size = New System.Drawing.Size(60, 20)
        Me.規格合併_dgv.TabIndex = 36
        Me.規格合併_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.規格合併_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.規格合併_dgv.RowTemplate.Height = 24
        Me.庫存_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.語言_dgv.Visible = False
        Me.規格合併_dgv.Visible = False
        Me.圖片檔1_pb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.當前倉庫_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.指定倉庫_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        '物料轉倉申請
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 720)
        Me.Controls.Add(Me.規格合併_dgv)
        Me.Controls.Add(Me.語言_dgv)
        Me.Controls.Add(Me.文字_lb)
        Me.Controls.Add(Me.出庫明細_dgv)
        Me.Controls.Add(Me.出庫單據_dgv)
        Me.Controls.Add(Me.大間距1_ch)
        Me.Controls.Add(Me.中間距1_ch)
        Me.Controls.Add(Me.小間距1_ch)
        Me.Controls.Add(Me.文字2_lb)
        Me.Controls.Add(Me.文字1_lb)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.庫存_dgv)
        Me.Controls.Add(Me.大間距_ch)
        Me.Controls.Add(Me.中間距_ch)
        Me.Controls.Add(Me.小間距_ch)
        Me.Controls.Add(Me.全部取消_cb)
        Me.Controls.Add(Me.全部選擇_cb)
        Me.Controls.Add(Me.批量操作_ch)
        Me.Controls.Add(Me.刪除指定出庫單_bt)
        Me.Controls.Add(Me.指定入庫申請單建立完成_bt)
        Me.Controls.Add(Me.開立指定入庫單_bt)
        Me.Controls.Add(Me.倉儲單號1_tb)
        Me.Controls.Add(Me.倉儲單號_tb)
        Me.Controls.Add(Me.指定出庫單號_lb)
        Me.Controls.Add(Me.語轉扭_bt)
        Me.Controls.Add(Me.倉名編號2_tb)
        Me.Controls.Add(Me.倉名編號2_lb)
        Me.Controls.Add(Me.倉級2_tb)
        Me.Controls.Add(Me.倉級2_lb)
        Me.Controls.Add(Me.指定倉庫_cb)
        Me.Controls.Add(Me.指定倉庫_lb)
        Me.Controls.Add(Me.倉名編號1_tb)
        Me.Controls.Add(Me.倉名編號1_lb)
        Me.Controls.Add(Me.倉級1_tb)
        Me.Controls.Add(Me.倉級1_lb)
        Me.Controls.Add(Me.當前倉庫_cb)
        Me.Controls.Add(Me.當前倉庫_lb)
        Me.Name = "物料轉倉申請"
        Me.Text = "物料轉倉申請"
        CType(Me.庫存_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖片檔1_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.申請數_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.出庫單據_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.出庫明細_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.規格合併_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
